' Validates input on Windows Forms containers and MultiRow grids, and compares data rows read from
' storage with master tables. CheckData walks a container's descendants in tab order. It sends
' each grid to the cell path and each control that implements both IInputCheck and IHelpMessage to
' the control path. Both paths read an InputCheckProcess value to choose a required-value check, a
' length or range check, both, or handler-only checking. Events before and after each stage let
' handlers replace the built-in check, supply their own exception or stop the run, and any
' exception ends the run with a shown message and False. The Shared
' fncReadDataCheckExistOrDataChanged overloads find the master row by the key columns listed for
' an EnumMasterKind and compare the remaining listed columns; when the row is missing or differs
' they show a warning, clear the bound editors and return True.
Imports System.Windows.Forms

Namespace Win.Forms.GsCheck
    ''' <summary>
    ''' An instance holds the event subscriptions and remembers the last container and grid it
    ''' checked, so handlers must be attached to the same instance whose CheckData is called. The
    ''' data-comparison functions are Shared and the three column-list classes are nested, so they
    ''' need no instance.
    ''' </summary>
    Public Class CommonInputCheck

#Region "定数宣言"

        ''' <summary>拡張プロパティの定数（拡張プロパティ名）</summary>
        ''' <remarks>※このプロパティカテゴリは入力チェック用です</remarks>
        Friend Const PROPERTY_CATEGORY_INPUT_CHECK As String = "MyPropertyInputCheck"

        ''' <summary>拡張プロパティの定数（拡張プロパティキー名）</summary>
        Friend Const PROPERTY_NAME_IN_INPUTCHECK_INTERFACE As String = "InputCheckProcess"

        ''' <summary>最大Whileループ回数</summary>
        Friend Const MAX_WHILE_COUNT As Integer = 200

#End Region
#Region "共通チェック動作(定義)"

        ''' <summary>
        ''' Chooses the message in ThrowExceptionProcess for an empty required field. IsInput gives
        ''' E01001 and IsSelect gives E01004. IsNone is not matched and falls to the default,
        ''' E01001. Text, number, date and search editors pass IsInput, and combo boxes pass
        ''' IsSelect.
        ''' </summary>
        Private Enum EnumInputNoneType
            IsNone = 0
            IsInput = 1
            IsSelect = 2
        End Enum

#End Region
#Region "イベント用デリゲート(定義)"

        ''' <summary>コントロールのチェック前イベント用デリゲート</summary>
        ''' <param name="sender">コントロール</param>
        ''' <param name="e">独自ハンドリングイベントパラメータ</param>
        Public Delegate Sub ControlBeforeCheckEventHandler(ByVal sender As Object, ByVal e As CheckEventArgs)

        ''' <summary>コントロールのチェック後イベント用デリゲート</summary>
        ''' <param name="sender">コントロール</param>
        ''' <param name="e">独自ハンドリングイベントパラメータ</param>
        Public Delegate Sub ControlAfterCheckEventHandler(ByVal sender As Object, ByVal e As CheckEventArgs)

        ''' <summary>セルのチェック前イベント用デリゲート</summary>
        ''' <param name="sender">コントロール</param>
        ''' <param name="e">独自ハンドリングイベントパラメータ</param>
        Public Delegate Sub CellBeforeCheckEventHandler(ByVal sender As Object, ByVal e As CheckCellEventArgs)

        ''' <summary>セルのチェック後イベント用デリゲート</summary>
        ''' <param name="sender">コントロール</param>
        ''' <param name="e">独自ハンドリングイベントパラメータ</param>
        Public Delegate Sub CellAfterCheckEventHandler(ByVal sender As Object, ByVal e As CheckCellEventArgs)

#End Region
#Region "イベント定義"

        ''' <summary>コントロールのチェック前イベント</summary>
        Public Event ControlBeforeCheck As ControlBeforeCheckEventHandler

        ''' <summary>コントロールのチェック後イベント</summary>
        Public Event ControlAfterCheck As ControlAfterCheckEventHandler

        ''' <summary>セルのチェック前イベント</summary>
        Public Event CellBeforeCheck As CellBeforeCheckEventHandler

        ''' <summary>セルのチェック後イベント</summary>
        Public Event CellAfterCheck As CellAfterCheckEventHandler

        ''' <summary>チェック中のイベント</summary>
        Public Event GridCheckInProcess(ByVal sender As Object, ByVal e As CheckProcessEventArgs)

        ''' <summary>チェック終了のイベント</summary>
        Public Event GridCheckOutProcess(ByVal sender As Object, ByVal e As CheckProcessEventArgs)

#End Region
#Region "クラス内変数の宣言"

        ''' <summary>
        ''' Root of the most recent container run. It is set at the start of CheckData and used as
        ''' the container whose GetNextControl drives tab-order traversal.
        ''' </summary>
        Private _Continer As Control = Nothing
        ''' <summary>
        ''' Grid of the most recent cell check. CheckDataCellCore replaces it for each grid,
        ''' including grids met inside a container run, so after such a run it holds the last grid
        ''' visited.
        ''' </summary>
        Private _GcGrid As GrapeCity.Win.MultiRow.GcMultiRow = Nothing

#End Region
#Region "プロパティ"

        Private Property Continer As Control
            Get
                Return _Continer
            End Get
            Set(ByVal value As Control)
                _Continer = value
            End Set
        End Property

        Private Property GcGrid As GrapeCity.Win.MultiRow.GcMultiRow
            Get
                Return _GcGrid
            End Get
            Set(ByVal value As GrapeCity.Win.MultiRow.GcMultiRow)
                _GcGrid = value
            End Set
        End Property

#End Region
#Region "一括チェック処理"

        ''' <summary>コンテナ内のコントロールのチェック処理</summary>
        ''' <param name="pContiner">Controlコンテナ</param>
        ''' <returns>True:エラーなし,False:エラーあり</returns>
        ''' <remarks></remarks>
        Public Function CheckData(ByVal pContiner As Control) As Boolean
            ' Checks every eligible control under the container with no target list. Every control
            ' that tab traversal reaches is a candidate, subject only to the interface test and
            ' the control's own settings.
            Return Me.CheckData(pContiner, Nothing, False)
        End Function

        ''' <summary>コンテナ内のコントロールのチェック処理</summary>
        ''' <param name="pContiner">Controlコンテナ</param>
        ''' <returns>True:エラーなし,False:エラーあり</returns>
        ''' <remarks></remarks>
        Public Function CheckData(ByVal pContiner As Control, ByVal pTaishouControls() As Control, ByVal pTaishouFlg As Boolean) As Boolean
            Dim CheckProcessName As String = PROPERTY_NAME_IN_INPUTCHECK_INTERFACE
            Dim CheckProcessType As EnumCheckProcessType = EnumCheckProcessType.IsNone

            Dim pSortedList As SortedList(Of Integer, Control) = Nothing

            Try

                ' A grid cannot be the root, because its cells are reached only through
                ' CheckDataCellCore and its Rows, not through GetNextControl. The exception is
                ' caught below, shown to the user, and the call returns False.
                If TypeOf pContiner Is GrapeCity.Win.MultiRow.GcMultiRow Then
                    Throw New Exception("「pContiner」にはMultiRowコントロールは指定できません。")
                End If

                Continer = pContiner

                '対象コントロールのリスト作成
                pSortedList = New SortedList(Of Integer, Control)

                ' Collects descendants in tab order, keyed by traversal step and already filtered
                ' by pTaishouControls and pTaishouFlg. It throws when no starting control exists,
                ' and that exception lands in the Catch. Keys can skip numbers where controls were
                ' filtered out, e.g. 0, 1, 3, but SortedList still enumerates them in traversal
                ' order.
                Me.CreateSortedList(Me.Continer, pSortedList, pTaishouControls, pTaishouFlg)
                For Each kvp As KeyValuePair(Of Integer, Control) In pSortedList

                    ' Any grid goes to the cell path whether or not it implements the check
                    ' interfaces. Its cells are filtered later by CreateSortedListCore. A failing
                    ' grid ends the container run, so controls after it in tab order are not
                    ' checked.
                    If TypeOf kvp.Value Is GrapeCity.Win.MultiRow.GcMultiRow Then
                        If Me.CheckDataCellCore(DirectCast(kvp.Value, GrapeCity.Win.MultiRow.GcMultiRow)) = False Then
                            Return False
                        End If
                        Continue For
                    End If
                    '独自インターフェースチェック
                    If Me.IsTaishouCheck(kvp.Value, EnumIncludeCheckType.IsInterfaceIn) Then
                        ' Returns at the first control whose handler set CheckEnd. A failed
                        ' built-in check throws InputErrorException instead, and a handler's
                        ' CustomCheckEx is rethrown; both end in the Catch below.
                        If Me.CheckDataControl(kvp.Value) = False Then
                            Return False
                        End If
                    End If

                Next
            Catch ex As Exception
                ' Every failure is shown to the user here and reported as False, so callers of
                ' CheckData never receive an exception. This covers the root-is-grid error, a
                ' missing first control, an InputErrorException from a built-in check and a
                ' handler's CustomCheckEx.
                GalveTor.GsData.MyMessage.MessageShow(ex)
                Return False
            End Try

            ' Reached only after every collected grid and every qualifying control passed all of
            ' its stages.
            Return True
        End Function

        ''' <summary>コンテナ内のコントロールのチェック処理</summary>
        ''' <param name="pControl">Controlコントロール</param>
        ''' <returns>True:エラーなし,False:エラーあり</returns>
        ''' <remarks></remarks>
        Private Function CheckDataControl(ByVal pControl As Control) As Boolean
            Dim CheckProcessName As String = PROPERTY_NAME_IN_INPUTCHECK_INTERFACE
            Dim CheckProcessType As EnumCheckProcessType = EnumCheckProcessType.IsNone

            Dim PropertyValue As Object
            Dim eventArgsInputNone As CheckEventArgs = Nothing
            Dim eventArgsInputScope As CheckEventArgs = Nothing

            Dim eventArgsCustomCheckOnly As CheckEventArgs = Nothing
            Dim pReadOnly As Object = Nothing

            ' ReadOnly is looked up by name, so any control type can reach this point. Only the
            ' type and value of the lookup result decide what happens next.
            pReadOnly = GalveTor.Share.ShareMethods.GetPropertyValueIsObjectMember(pControl, "ReadOnly")
            ' The control is checked only when it is enabled and the ReadOnly lookup gives a
            ' Boolean False. A True value, a result that is not a Boolean, or a disabled control
            ' skips every stage, and the method returns True with no events raised.
            If TypeOf pReadOnly Is Boolean AndAlso Not CBool(pReadOnly) AndAlso pControl.Enabled Then

                'ReadOnlyプロパティが無い場合は処理不要
                CheckProcessType = EnumCheckProcessType.IsNone

                '拡張プロパティ継承クラスか確認
                PropertyValue = GalveTor.Share.ShareMethods.GetPropertyValueIsObjectMember(pControl, CheckProcessName)
                ' Any value that is not an EnumCheckProcessType leaves CheckProcessType at IsNone.
                ' Then neither Select below matches and the control passes without events.
                If TypeOf PropertyValue Is EnumCheckProcessType Then
                    CheckProcessType = DirectCast(PropertyValue, EnumCheckProcessType)
                End If

                ' Handler-only mode: both events fire with one shared args object and no built-in
                ' check runs. The control fails only when a handler sets CustomCheckEx, which is
                ' thrown, or CheckEnd, which returns False.
                If CheckProcessType = EnumCheckProcessType.IsCustomCheckOnly Then
                    '独自チェックイベント処理
                    eventArgsCustomCheckOnly = New CheckEventArgs(EnumCheckProcessType.IsCustomCheckOnly)
                    RaiseEvent ControlBeforeCheck(pControl, eventArgsCustomCheckOnly)
                    ' CustomCheckEx is tested before CheckEnd. When a handler sets both, the
                    ' exception wins and the user sees its message, instead of the run stopping
                    ' without one.
                    If eventArgsCustomCheckOnly.CustomCheckEx IsNot Nothing Then
                        Throw eventArgsCustomCheckOnly.CustomCheckEx
                    End If
                    If eventArgsCustomCheckOnly.CheckEnd Then
                        Return False
                    End If
                    ' The After event fires only if Before neither supplied an exception nor asked
                    ' to stop. Handlers can still fail the control here with the same two flags.
                    RaiseEvent ControlAfterCheck(pControl, eventArgsCustomCheckOnly)
                    If eventArgsCustomCheckOnly.CustomCheckEx IsNot Nothing Then
                        Throw eventArgsCustomCheckOnly.CustomCheckEx
                    End If
                    If eventArgsCustomCheckOnly.CheckEnd Then
                        Return False
                    End If
                Else
                    ' For IsInputNoneAndScope both Selects match and run in order: the required
                    ' stage first, then the range stage. An empty field throws out of the required
                    ' stage, so the range stage never runs for it.
                    Select Case CheckProcessType
                        Case EnumCheckProcessType.IsInputNone, EnumCheckProcessType.IsInputNoneAndScope
                            ' The args carry IsInputNone even in the combined mode, so handlers
                            ' can tell which stage is being raised. A new args object for each
                            ' stage keeps flags set during the required stage from reaching the
                            ' range stage.
                            eventArgsInputNone = New CheckEventArgs(EnumCheckProcessType.IsInputNone)
                            '未入力チェックイベント処理
                            RaiseEvent ControlBeforeCheck(pControl, eventArgsInputNone)
                            If eventArgsInputNone.CustomCheckEx IsNot Nothing Then
                                Throw eventArgsInputNone.CustomCheckEx
                            End If
                            If eventArgsInputNone.CheckEnd Then
                                ' CheckEnd stops the whole run quietly. False travels back through
                                ' CheckData without any message being shown.
                                Return False
                            End If
                            ' A Before handler that did its own required check sets CheckShorizumi
                            ' to skip the built-in one. Otherwise the built-in check runs and the
                            ' flag is set to True, so After handlers see the stage as done either
                            ' way.
                            If eventArgsInputNone.CheckShorizumi = False Then
                                'イベントハンドリングされてなければ未入力チェック処理
                                Me.InputNoneCheckCore(pControl)
                                eventArgsInputNone.CheckShorizumi = True
                            End If
                            RaiseEvent ControlAfterCheck(pControl, eventArgsInputNone)
                            If eventArgsInputNone.CustomCheckEx IsNot Nothing Then
                                Throw eventArgsInputNone.CustomCheckEx
                            End If
                            If eventArgsInputNone.CheckEnd Then
                                Return False
                            End If

                    End Select
                    Select Case CheckProcessType
                        Case EnumCheckProcessType.IsInputScope, EnumCheckProcessType.IsInputNoneAndScope
                            ' The range stage follows the same sequence as the required stage,
                            ' using its own args marked IsInputScope.
                            eventArgsInputScope = New CheckEventArgs(EnumCheckProcessType.IsInputScope)

                            '入力範囲チェックイベント処理
                            RaiseEvent ControlBeforeCheck(pControl, eventArgsInputScope)
                            If eventArgsInputScope.CustomCheckEx IsNot Nothing Then
                                Throw eventArgsInputScope.CustomCheckEx
                            End If
                            If eventArgsInputScope.CheckEnd Then
                                Return False
                            End If
                            If eventArgsInputScope.CheckShorizumi = False Then
                                'イベントハンドリングされてなければ入力範囲チェック処理
                                Me.InputScopeCheckCore(pControl)
                                eventArgsInputScope.CheckShorizumi = True
                            End If
                            RaiseEvent ControlAfterCheck(pControl, eventArgsInputScope)
                            If eventArgsInputScope.CustomCheckEx IsNot Nothing Then
                                Throw eventArgsInputScope.CustomCheckEx
                            End If
                            If eventArgsInputScope.CheckEnd Then
                                Return False
                            End If
                    End Select
                End If

            End If

            ' Reached when all stages passed, or when the control was skipped for being read-only,
            ' disabled or without a usable check type.
            Return True
        End Function

        ''' <summary>コンテナ内のコントロールのチェック処理</summary>
        ''' <param name="pGrid">Gridコントロール</param>
        ''' <returns>True:エラーなし,False:エラーあり</returns>
        ''' <remarks></remarks>
        Public Function CheckData(ByVal pGrid As GrapeCity.Win.MultiRow.GcMultiRow) As Boolean

            ' Entry point for a single grid. Unlike the container overload it does no tab
            ' traversal of other controls and accepts a grid directly.
            Try
                ' Errors arrive as exceptions and are shown here; a handler's CheckEnd also gives False.
                If Me.CheckDataCellCore(pGrid) = False Then Return False
            Catch ex As Exception
                GalveTor.GsData.MyMessage.MessageShow(ex)
                Return False
            End Try

            Return True
        End Function

        ''' <summary>コンテナ内のコントロールのチェック処理</summary>
        ''' <param name="pGrid">Gridコントロール</param>
        ''' <returns>True:エラーなし,False:エラーあり</returns>
        ''' <remarks></remarks>
        Private Function CheckDataCellCore(ByVal pGrid As GrapeCity.Win.MultiRow.GcMultiRow) As Boolean

            Dim pSection As GrapeCity.Win.MultiRow.Section = Nothing
            Dim pSortedList As SortedList(Of Integer, GrapeCity.Win.MultiRow.Cell) = Nothing
            Dim pDic As Dictionary(Of GrapeCity.Win.MultiRow.Section, SortedList(Of Integer, GrapeCity.Win.MultiRow.Cell)) = Nothing
            Dim pCell As GrapeCity.Win.MultiRow.Cell
            Dim kvp As KeyValuePair(Of GrapeCity.Win.MultiRow.Section, SortedList(Of Integer, GrapeCity.Win.MultiRow.Cell))
            Dim kvpList As KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell)
            Dim eventArgsCheckProcess As CheckProcessEventArgs

            ' One args instance is shared by GridCheckInProcess and GridCheckOutProcess, so
            ' anything a handler stores on it in the first event is still there in the second.
            ' CheckEnd set at the start returns False before any cell is checked.
            eventArgsCheckProcess = New CheckProcessEventArgs

            Me.GcGrid = pGrid

            '対象セクションのタブオーダー順にしたセクションセルリストの作成
            pDic = New Dictionary(Of GrapeCity.Win.MultiRow.Section, SortedList(Of Integer, GrapeCity.Win.MultiRow.Cell))
            ' Builds one tab-ordered list of template cells per section. Column headers that are
            ' visible, selectable and not read-only come first, then the row template, then
            ' footers that meet the same three conditions.
            Me.CreateSortedList(Me.GcGrid, pDic)

            'チェック中
            RaiseEvent GridCheckInProcess(pGrid, eventArgsCheckProcess)
            If eventArgsCheckProcess.CustomCheckEx IsNot Nothing Then
                Throw eventArgsCheckProcess.CustomCheckEx
            End If
            If eventArgsCheckProcess.CheckEnd Then
                'CheckEnd:True,終了は呼び出し元に戻す
                Return False
            End If
            ' The lists hold template cells, so each cell is found again by name in the live
            ' section before it is checked. Values are therefore read from the grid's actual
            ' sections and rows, not from the template.
            For Each kvp In pDic

                pCell = Nothing

                ' The template header's Index selects the live ColumnHeaders entry at the same
                ' position.
                If TypeOf kvp.Key Is GrapeCity.Win.MultiRow.ColumnHeaderSection Then
                    pSection = pGrid.ColumnHeaders(kvp.Key.Index)
                    pSortedList = kvp.Value

                    For Each kvpList In pSortedList
                        pCell = pSection.Cells.Item(kvpList.Value.Name)
                        '入力チェック
                        If Me.CheckDataCell(pCell) = False Then Return False
                    Next

                ElseIf TypeOf kvp.Key Is GrapeCity.Win.MultiRow.Row Then
                    pSortedList = kvp.Value

                    ' Every live row is checked against the same list of names, one row after
                    ' another. With rows 0 and 1 and cells A (TabIndex 0) and B (TabIndex 1), the
                    ' order is 0.A, 0.B, 1.A, 1.B. The first failing cell ends the whole grid
                    ' check.
                    For Each pSection In pGrid.Rows
                        For Each kvpList In pSortedList
                            pCell = pSection.Cells.Item(kvpList.Value.Name)
                            '入力チェック
                            If Me.CheckDataCell(pCell) = False Then Return False
                        Next
                    Next

                ElseIf TypeOf kvp.Key Is GrapeCity.Win.MultiRow.ColumnFooterSection Then
                    ' Footers are matched by Index like headers and checked only after all rows
                    ' have passed.
                    pSection = pGrid.ColumnFooters(kvp.Key.Index)
                    pSortedList = kvp.Value

                    For Each kvpList In pSortedList
                        pCell = pSection.Cells.Item(kvpList.Value.Name)
                        '入力チェック
                        If Me.CheckDataCell(pCell) = False Then Return False
                    Next

                End If
            Next

            'チェック終了
            RaiseEvent GridCheckOutProcess(pGrid, eventArgsCheckProcess)
            If eventArgsCheckProcess.CustomCheckEx IsNot Nothing Then
                Throw eventArgsCheckProcess.CustomCheckEx
            End If
            If eventArgsCheckProcess.CheckEnd Then
                'CheckEnd:True,終了は呼び出し元に戻す
                Return False
            End If

            ' True only when every listed cell passed and neither grid event supplied an exception
            ' or asked to stop.
            Return True
        End Function

        ''' <summary>GridのCellのチェック処理</summary>
        ''' <param name="pCell">Cellセル</param>
        ''' <returns>True:エラーなし,False:エラーあり</returns>
        ''' <remarks></remarks>
        Private Function CheckDataCell(ByVal pCell As GrapeCity.Win.MultiRow.Cell) As Boolean

            Dim CheckProcessName As String = PROPERTY_NAME_IN_INPUTCHECK_INTERFACE
            Dim CheckProcessType As EnumCheckProcessType = EnumCheckProcessType.IsNone

            Dim PropertyValue As Object
            Dim eventArgsInputNone As CheckCellEventArgs = Nothing
            Dim eventArgsInputScope As CheckCellEventArgs = Nothing

            Dim eventArgsCustomCheckOnly As CheckCellEventArgs = Nothing

            ' Unlike the control path, ReadOnly and Enabled are read directly from the Cell, with
            ' no lookup by name. A read-only or disabled cell passes without raising any event.
            If pCell.ReadOnly = False AndAlso pCell.Enabled Then

                '拡張プロパティ継承クラスか確認
                PropertyValue = GalveTor.Share.ShareMethods.GetPropertyValueIsObjectMember(pCell, CheckProcessName)
                ' A value that is not an EnumCheckProcessType leaves the type at IsNone, so the
                ' cell passes without events.
                If TypeOf PropertyValue Is EnumCheckProcessType Then
                    CheckProcessType = DirectCast(PropertyValue, EnumCheckProcessType)
                End If

                If CheckProcessType = EnumCheckProcessType.IsCustomCheckOnly Then
                    '独自チェックイベント処理
                    eventArgsCustomCheckOnly = New CheckCellEventArgs(pCell.RowIndex, pCell.CellIndex, pCell.Name, EnumCheckProcessType.IsCustomCheckOnly)
                    RaiseEvent CellBeforeCheck(pCell.GcMultiRow, eventArgsCustomCheckOnly)
                    If eventArgsCustomCheckOnly.CustomCheckEx IsNot Nothing Then
                        Throw eventArgsCustomCheckOnly.CustomCheckEx
                    End If
                    If eventArgsCustomCheckOnly.CheckEnd Then
                        Return False
                    End If
                    RaiseEvent CellAfterCheck(pCell.GcMultiRow, eventArgsCustomCheckOnly)
                    If eventArgsCustomCheckOnly.CustomCheckEx IsNot Nothing Then
                        Throw eventArgsCustomCheckOnly.CustomCheckEx
                    End If
                    If eventArgsCustomCheckOnly.CheckEnd Then
                        Return False
                    End If
                Else
                    ' Same two-stage order as CheckDataControl: required check first, then range
                    ' check. Each stage has its own args and the same handling of CustomCheckEx,
                    ' CheckEnd and CheckShorizumi.
                    Select Case CheckProcessType
                        Case EnumCheckProcessType.IsInputNone, EnumCheckProcessType.IsInputNoneAndScope
                            eventArgsInputNone = New CheckCellEventArgs(pCell.RowIndex, pCell.CellIndex, pCell.Name, EnumCheckProcessType.IsInputNone)

                            '未入力チェックイベント処理
                            RaiseEvent CellBeforeCheck(pCell.GcMultiRow, eventArgsInputNone)
                            If eventArgsInputNone.CustomCheckEx IsNot Nothing Then
                                Throw eventArgsInputNone.CustomCheckEx
                            End If
                            If eventArgsInputNone.CheckEnd Then
                                Return False
                            End If
                            If eventArgsInputNone.CheckShorizumi = False Then
                                'イベントハンドリングされてなければ未入力チェック処理
                                Me.InputNoneCheckCore(pCell)
                                eventArgsInputNone.CheckShorizumi = True
                            End If
                            RaiseEvent CellAfterCheck(pCell.GcMultiRow, eventArgsInputNone)
                            If eventArgsInputNone.CustomCheckEx IsNot Nothing Then
                                Throw eventArgsInputNone.CustomCheckEx
                            End If
                            If eventArgsInputNone.CheckEnd Then
                                Return False
                            End If

                    End Select
                    Select Case CheckProcessType
                        Case EnumCheckProcessType.IsInputScope, EnumCheckProcessType.IsInputNoneAndScope
                            eventArgsInputScope = New CheckCellEventArgs(pCell.RowIndex, pCell.CellIndex, pCell.Name, EnumCheckProcessType.IsInputScope)

                            '入力範囲チェックイベント処理
                            RaiseEvent CellBeforeCheck(pCell.GcMultiRow, eventArgsInputScope)
                            If eventArgsInputScope.CustomCheckEx IsNot Nothing Then
                                Throw eventArgsInputScope.CustomCheckEx
                            End If
                            If eventArgsInputScope.CheckEnd Then
                                Return False
                            End If
                            If eventArgsInputScope.CheckShorizumi = False Then
                                'イベントハンドリングされてなければ入力範囲チェック処理
                                Me.InputScopeCheckCore(pCell)
                                eventArgsInputScope.CheckShorizumi = True
                            End If
                            RaiseEvent CellAfterCheck(pCell.GcMultiRow, eventArgsInputScope)
                            If eventArgsInputScope.CustomCheckEx IsNot Nothing Then
                                Throw eventArgsInputScope.CustomCheckEx
                            End If
                            If eventArgsInputScope.CheckEnd Then
                                Return False
                            End If
                    End Select
                End If

            End If

            Return True

        End Function

#End Region
#Region "コントロール取得メソッド"

        ''' <summary>フォーカス取得可能でかつ独自インターフェースを継承している最初のコントロールの取得</summary>
        ''' <param name="pContiner">Controlコンテナ</param>
        ''' <param name="pIncludeType">含めるタイプ</param>
        ''' <returns>最初にフォーカス取得可能でかつ独自インターフェースを継承しているコントロール</returns>
        ''' <remarks></remarks>
        Private Function GetFirstControl(ByVal pContiner As Control, ByVal pIncludeType As EnumIncludeCheckType) As Control
            Return Me.GetFirstControl(pContiner, pIncludeType, Nothing, False)
        End Function

        ''' <summary>フォーカス取得可能でかつ独自インターフェースを継承している最初のコントロールの取得</summary>
        ''' <param name="pContiner">Controlコンテナ</param>
        ''' <param name="pIncludeType">含めるタイプ</param>
        ''' <returns>最初にフォーカス取得可能でかつ独自インターフェースを継承しているコントロール</returns>
        ''' <remarks></remarks>
        Private Function GetFirstControl(ByVal pContiner As Control, ByVal pIncludeType As EnumIncludeCheckType, ByVal pTaishouControls() As Control, ByVal pTaishouFlg As Boolean) As Control
            Dim fControl As Control = Nothing
            Dim Limit As Integer = 0

            '最初の単一コントロール取得
            fControl = pContiner
            Limit = 0
            ' A missing container yields Nothing, which makes CreateSortedList throw its exception
            ' about the starting control.
            If pContiner Is Nothing Then
                Return Nothing
            End If
            ' Steps forward through the container's tab order, starting from the container itself,
            ' until a control passes IsTaishouCheck.
            While True
                'フォーカス可能なコントロールを取得
                fControl = pContiner.GetNextControl(fControl, True)
                ' Nothing means tab order ran out before any control matched.
                If fControl Is Nothing Then
                    Return fControl
                End If
                '親と等しければ対象なし
                If fControl.Equals(pContiner) Then
                    Return Nothing
                End If
                '独自インターフェースを継承しているか確認
                If Me.IsTaishouCheck(fControl, pIncludeType, pTaishouControls, pTaishouFlg) Then
                    Exit While
                End If
                ' After 201 failed tests the loop gives up and returns the control it visited
                ' last, even though that control did not pass the test.
                If Limit >= MAX_WHILE_COUNT Then
                    'ループ上限に達したら強制的に抜ける
                    Exit While
                End If
                Limit = Limit + 1
            End While
            Return fControl

        End Function

        ''' <summary>独自インターフェースを継承しているかの確認処理</summary>
        ''' <param name="pControl">Controlコントロール</param>
        ''' <param name="pIncludeType">含めるタイプ</param>
        ''' <returns>True:継承している,False:継承していない</returns>
        ''' <remarks></remarks>
        Private Function IsTaishouCheck(ByVal pControl As Control, ByVal pIncludeType As EnumIncludeCheckType) As Boolean
            ' Short form without a target list. CheckData and the public Input*Check entry points
            ' use it, since no inclusion or exclusion applies there.
            Return Me.IsTaishouCheck(pControl, pIncludeType, Nothing, False)
        End Function

        ''' <summary>独自インターフェースを継承しているかの確認処理</summary>
        ''' <param name="pControl">Controlコントロール</param>
        ''' <param name="pIncludeType">含めるタイプ</param>
        ''' <returns>True:継承している,False:継承していない</returns>
        ''' <remarks></remarks>
        Private Function IsTaishouCheck(ByVal pControl As Control, ByVal pIncludeType As EnumIncludeCheckType, ByVal pTaishouControls() As Control, ByVal pTaishouFlg As Boolean) As Boolean

            ' A Nothing control never qualifies.
            If pControl Is Nothing Then
                Return False
            End If
            ' A non-empty pTaishouControls turns on filtering. An empty array or Nothing skips
            ' straight to the type test below.
            If Not pTaishouControls Is Nothing AndAlso pTaishouControls.Count > 0 Then
                Dim pList As List(Of Control) = New List(Of Control)(pTaishouControls)
                Dim pParentList As List(Of Control) = New List(Of Control)
                ' Collects ancestors up to, but not including, the first Form. A listed Panel
                ' therefore covers every control nested inside it.
                Me.CreateParentControlList(pControl, pParentList)
                ' Exclusion mode: a control is rejected when it or any ancestor is in the list.
                ' With the list {Panel1}, a TextBox inside Panel1 is rejected, while one outside
                ' Panel1 goes on to the type test.
                If Not pTaishouFlg Then
                    If pTaishouControls.Contains(pControl) Then
                        Return False
                    End If
                    ' FindAll keeps listed controls that are also ancestors of pControl, so a
                    ' count above zero means some ancestor is listed.
                    If pList.FindAll(AddressOf pParentList.Contains).Count > 0 Then
                        Return False
                    End If
                ElseIf pTaishouFlg = True Then
                    If Not pList.Contains(pControl) Then
                        If pList.FindAll(AddressOf pParentList.Contains).Count = 0 Then
                            Return False
                        End If
                    End If
                End If
            End If

            ' Type test after filtering. IsInterfaceIn needs both interfaces, IsControl accepts
            ' anything that is not a grid, and IsMultiRow accepts only grids. A value not listed,
            ' such as the IsNone that CreateSortedList passes, accepts every control.
            Select Case pIncludeType
                Case EnumIncludeCheckType.IsInterfaceIn
                    '独自インターフェースを継承しているもので且つ
                    '状態のカテゴリインターフェースを継承しているもの
                    If GalveTor.Share.ShareMethods.IsImplementsInterface(pControl, GetType(IInputCheck)) AndAlso _
                        GalveTor.Share.ShareMethods.IsImplementsInterface(pControl, GetType(GalveTor.Win.Forms.GsHelp.IHelpMessage)) Then
                        Return True
                    End If
                Case EnumIncludeCheckType.IsControl
                    'Controlならコントロール
                    If Not TypeOf pControl Is GrapeCity.Win.MultiRow.GcMultiRow Then
                        Return True
                    End If
                Case EnumIncludeCheckType.IsMultiRow
                    'multirowならコントロール
                    If TypeOf pControl Is GrapeCity.Win.MultiRow.GcMultiRow Then
                        Return True
                    End If
                Case EnumIncludeCheckType.IsContiner
                    'コンテナ
                    If pControl.Controls Is Nothing AndAlso pControl.Controls.Count > 0 Then
                        Return True
                    End If
                Case Else
                    Return True
            End Select
            Return False

        End Function

        ''' <summary>独自インターフェースを継承しているかの確認処理</summary>
        ''' <param name="pCell">Controlセル</param>
        ''' <param name="pIncludeType">含めるタイプ</param>
        ''' <returns>True:継承している,False:継承していない</returns>
        ''' <remarks></remarks>
        Private Function IsTaishouCheck(ByVal pCell As GrapeCity.Win.MultiRow.Cell, ByVal pIncludeType As EnumIncludeCheckType) As Boolean
            ' Counterpart for cells: only IsInterfaceIn can return True, and every other include
            ' type returns False.
            If pCell Is Nothing Then
                Return False
            End If
            Select Case pIncludeType
                Case EnumIncludeCheckType.IsInterfaceIn
                    '独自インターフェースを継承しているもので且つ
                    '状態のカテゴリインターフェースを継承しているもの
                    If GalveTor.Share.ShareMethods.IsImplementsInterface(pCell, GetType(IInputCheck)) AndAlso _
                        GalveTor.Share.ShareMethods.IsImplementsInterface(pCell, GetType(GalveTor.Win.Forms.GsHelp.IHelpMessage)) Then
                        Return True
                    End If
                Case Else
            End Select

            Return False

        End Function

        ''' <summary>
        ''' Appends each ancestor recursively, nearest first, and stops at a Form or at the top of
        ''' the parent chain. pControl must not be Nothing, because its Parent is read without a
        ''' check.
        ''' </summary>
        Private Sub CreateParentControlList(ByVal pControl As Control, ByRef pParentList As List(Of Control))
            If pControl.Parent IsNot Nothing AndAlso Not TypeOf pControl.Parent Is Form Then
                pParentList.Add(pControl.Parent)
                Me.CreateParentControlList(pControl.Parent, pParentList)
            End If
        End Sub

        ''' <summary>コントロールに対するタブオーダー順のリストを作成します</summary>
        ''' <param name="pContiner">Controlコンテナ</param>
        ''' <param name="pSortedList">タブオーダー順のSortedList</param>
        ''' <remarks></remarks>
        Private Sub CreateSortedList(ByVal pContiner As Control, ByRef pSortedList As SortedList(Of Integer, Control), ByVal pTaishouCountrols() As Control, ByVal pTaishouFlg As Boolean)
            Dim Limit As Integer = 0
            ' The starting control is found with IsNone, so the first control that passes only the
            ' target-list filter starts the list, whatever its type.
            Dim fControl As Control = Me.GetFirstControl(pContiner, EnumIncludeCheckType.IsNone, pTaishouCountrols, pTaishouFlg)
            Dim nControl As Control = Nothing

            ' No starting control is treated as an error. CheckData catches the exception, shows
            ' it and returns False.
            If fControl Is Nothing Then
                '開始コントロールが取得できなければ例外発生
                Throw New Exception("タブオーダー開始コントロールが取得できませんでした。")
            End If

            ' The loop ends when traversal returns to the first control, when it runs out
            ' (Nothing), or at the iteration cap.
            While Not fControl.Equals(nControl)

                ' First pass: the starting control always gets key 0, and traversal continues from
                ' it.
                If nControl Is Nothing AndAlso Limit = 0 Then
                    pSortedList.Add(Limit, fControl)
                    nControl = pContiner.GetNextControl(fControl, True)
                ElseIf nControl Is Nothing Then
                    Exit While
                Else
                    ' Later controls are added only if they pass the same target-list filter. Keys
                    ' are step counts, so filtered-out controls leave gaps, e.g. 0, 1, 3, 4.
                    ' Because each step's key is unique, SortedList.Add never sees a repeated key.
                    If Me.IsTaishouCheck(nControl, EnumIncludeCheckType.IsNone, pTaishouCountrols, pTaishouFlg) Then
                        pSortedList.Add(Limit, nControl)
                    End If
                    nControl = pContiner.GetNextControl(nControl, True)
                End If

                ' The cap stops traversal after the step whose counter is 200.
                If Limit >= MAX_WHILE_COUNT Then
                    Exit While
                End If
                Limit = Limit + 1
            End While

        End Sub

        ''' <summary>セルに対するタブオーダー順のリストを作成します</summary>
        ''' <param name="pGrid">Controlコンテナ</param>
        ''' <param name="pSortedList">タブオーダー順のSortedList</param>
        ''' <remarks></remarks>
        Private Sub CreateSortedList(ByVal pGrid As GrapeCity.Win.MultiRow.GcMultiRow, ByRef pSortedList As Dictionary(Of GrapeCity.Win.MultiRow.Section, SortedList(Of Integer, GrapeCity.Win.MultiRow.Cell)))
            Dim pColumnHeaderSection As GrapeCity.Win.MultiRow.Section
            Dim pColumnFooterSection As GrapeCity.Win.MultiRow.Section
            Dim pSortedListCells As SortedList(Of Integer, GrapeCity.Win.MultiRow.Cell) = Nothing

            ' Header sections come from the template, not from the live grid. A header that is
            ' hidden, not selectable or read-only gets no list and is never checked.
            For Each pColumnHeaderSection In pGrid.Template.ColumnHeaders
                If pColumnHeaderSection.Visible AndAlso pColumnHeaderSection.Selectable AndAlso Not pColumnHeaderSection.ReadOnly Then
                    pSortedListCells = New SortedList(Of Integer, GrapeCity.Win.MultiRow.Cell)
                    '対象セクションのタブオーダー順にしたセルリストの作成
                    Me.CreateSortedListCore(pColumnHeaderSection, pSortedListCells)
                    pSortedList.Add(pColumnHeaderSection, pSortedListCells)
                End If
            Next

            ' The row template is always added, whatever its own settings, because every live row
            ' is checked against its list of names.
            pSortedListCells = New SortedList(Of Integer, GrapeCity.Win.MultiRow.Cell)
            '対象セクションのタブオーダー順にしたセルリストの作成
            Me.CreateSortedListCore(pGrid.Template.Row, pSortedListCells)
            pSortedList.Add(pGrid.Template.Row, pSortedListCells)

            ' Footers are admitted under the same three conditions as headers, and are checked
            ' after the rows because they are added last.
            For Each pColumnFooterSection In pGrid.Template.ColumnFooters
                If pColumnFooterSection.Visible AndAlso pColumnFooterSection.Selectable AndAlso Not pColumnFooterSection.ReadOnly Then
                    pSortedListCells = New SortedList(Of Integer, GrapeCity.Win.MultiRow.Cell)
                    '対象セクションのタブオーダー順にしたセルリストの作成
                    Me.CreateSortedListCore(pColumnFooterSection, pSortedListCells)
                    pSortedList.Add(pColumnFooterSection, pSortedListCells)
                End If
            Next

        End Sub

        ''' <summary>
        ''' Builds the check list for one section. Label cells are skipped, and only cells
        ''' implementing both IInputCheck and IHelpMessage are collected, each keyed by its
        ''' TabIndex.
        ''' </summary>
        Private Sub CreateSortedListCore(ByVal pSection As GrapeCity.Win.MultiRow.Section, ByRef pSortedList As SortedList(Of Integer, GrapeCity.Win.MultiRow.Cell))
            Dim wkList As List(Of KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell)) = New List(Of KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell))
            For Each pCell As GrapeCity.Win.MultiRow.Cell In pSection.Cells
                ' This branch is empty on purpose: label cells are excluded before the interface
                ' test.
                If TypeOf pCell Is GrapeCity.Win.MultiRow.LabelCell Then
                ElseIf GalveTor.Share.ShareMethods.IsImplementsInterface(pCell, GetType(IInputCheck)) AndAlso _
                    GalveTor.Share.ShareMethods.IsImplementsInterface(pCell, GetType(GalveTor.Win.Forms.GsHelp.IHelpMessage)) Then
                    wkList.Add(New KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell)(pCell.TabIndex, pCell))
                End If
            Next

            ' Sorts by TabIndex, then by CellIndex, before insertion. SortedList.Add rejects a
            ' repeated key, so the cells checked in one section are expected to have distinct
            ' TabIndex values.
            wkList.Sort(AddressOf Me.KeyValuePairOfComparisonAsc)
            For Each kvp As KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell) In wkList
                pSortedList.Add(kvp.Key, kvp.Value)
            Next
        End Sub

#End Region
#Region "未入力チェック処理"

        ''' <summary>未入力チェック</summary>
        ''' <param name="pControl">コントロール</param>
        ''' <remarks>独自インターフェースを継承しているもの</remarks>
        Public Sub InputNoneCheck(ByVal pControl As Control)
            ' Public entry for checking one control directly. It applies the interface test but
            ' ignores ReadOnly, Enabled and the InputCheckProcess setting, raises no events, and
            ' lets InputErrorException reach the caller instead of showing a message.
            If Me.IsTaishouCheck(pControl, EnumIncludeCheckType.IsInterfaceIn) Then
                '未入力チェック処理
                Me.InputNoneCheckCore(pControl)
            End If
        End Sub

        ''' <summary>コントロールの未入力のチェック処理</summary>
        ''' <param name="pControl">Controlコントロール</param>
        ''' <remarks>独自インターフェースを継承しているもの</remarks>
        Private Sub InputNoneCheckCore(ByVal pControl As Control)
            ' Dispatches on the editor type, and the message names the editor by its ControlName.
            ' A control of any type not listed here is not checked and passes silently.
            If TypeOf pControl Is GalveTor.Win.Forms.ValroRo.GcTextBoxEx Then
                With DirectCast(pControl, GalveTor.Win.Forms.ValroRo.GcTextBoxEx)
                    '入力チェック
                    Me.InputNoneCheckOfType(pControl, .ControlName, .Text, EnumInputNoneType.IsInput)
                End With
            ElseIf TypeOf pControl Is GalveTor.Win.Forms.ValroRo.GcComboBoxEx Then
                With DirectCast(pControl, GalveTor.Win.Forms.ValroRo.GcComboBoxEx)
                    ' Simple and DropDown styles check the typed Text. DropDownList checks
                    ' SelectedValue instead, choosing the overload by the value's runtime type.
                    Select Case .DropDownStyle
                        Case ComboBoxStyle.Simple
                            Me.InputNoneCheckOfType(pControl, .ControlName, .Text, EnumInputNoneType.IsSelect)
                        Case ComboBoxStyle.DropDown
                            Me.InputNoneCheckOfType(pControl, .ControlName, .Text, EnumInputNoneType.IsSelect)
                        Case ComboBoxStyle.DropDownList
                            ' Numeric values choose the overload. The Decimal overload rejects
                            ' only exactly 0, while the Long and Integer overloads reject 0 or
                            ' below. SelectedValue -1 held as an Integer fails with E01004, but -1
                            ' held as a Decimal passes.
                            If IsNumeric(.SelectedValue) Then
                                If TypeOf .SelectedValue Is Decimal Then
                                    Me.InputNoneCheckOfType(pControl, .ControlName, CDec(.SelectedValue), EnumInputNoneType.IsSelect)
                                ElseIf TypeOf .SelectedValue Is Long Then
                                    Me.InputNoneCheckOfType(pControl, .ControlName, CLng(.SelectedValue), EnumInputNoneType.IsSelect)
                                Else
                                    ' Any other numeric form, including a numeric string such as
                                    ' "12", goes through CInt. Fractions are rounded to the
                                    ' nearest even integer, so 2.5 becomes 2, and a value outside
                                    ' Integer range makes CInt throw OverflowException.
                                    Me.InputNoneCheckOfType(pControl, .ControlName, CInt(.SelectedValue), EnumInputNoneType.IsSelect)
                                End If
                            Else
                                ' Values that are not numeric, including Nothing, are tested as
                                ' strings. Convert.ToString(Nothing) gives an empty string, which
                                ' counts as not selected.
                                Me.InputNoneCheckOfType(pControl, .ControlName, Convert.ToString(.SelectedValue), EnumInputNoneType.IsSelect)
                            End If
                    End Select
                End With
            ElseIf TypeOf pControl Is GalveTor.Win.Forms.ValroRo.GcNumberEx Then
                With DirectCast(pControl, GalveTor.Win.Forms.ValroRo.GcNumberEx)
                    ' Number editors treat 0 as not entered, because the converted value goes to
                    ' the Decimal overload, which rejects exactly 0. A negative number passes this
                    ' stage.
                    Me.InputNoneCheckOfType(pControl, .ControlName, GalveTor.Share.ConvertSn.ToDecimalEx(.Value), EnumInputNoneType.IsInput)
                End With
            ElseIf TypeOf pControl Is GalveTor.Win.Forms.ValroRo.GcDateEx Then
                With DirectCast(pControl, GalveTor.Win.Forms.ValroRo.GcDateEx)
                    ' Date editors go to the Date? overload, where a missing value is the error.
                    Me.InputNoneCheckOfType(pControl, .ControlName, .Value, EnumInputNoneType.IsInput)
                End With
            ElseIf TypeOf pControl Is GalveTor.Win.Forms.ValroRo.GcDateTimeEx Then
                With DirectCast(pControl, GalveTor.Win.Forms.ValroRo.GcDateTimeEx)
                    Me.InputNoneCheckOfType(pControl, .ControlName, .Value, EnumInputNoneType.IsInput)
                End With
            ElseIf TypeOf pControl Is GalveTor.Win.Forms.ValroRo.GcSearchEx Then
                With DirectCast(pControl, GalveTor.Win.Forms.ValroRo.GcSearchEx)
                    '入力チェック
                    Me.InputNoneCheckOfType(pControl, .ControlName, .Text, EnumInputNoneType.IsInput)
                End With
            End If

        End Sub

        ''' <summary>未入力チェック</summary>
        ''' <param name="pCell">セル</param>
        ''' <remarks>独自インターフェースを継承しているもの</remarks>
        Public Sub InputNoneCheck(ByVal pCell As GrapeCity.Win.MultiRow.Cell)
            ' Public entry for checking one cell. It applies the cell interface test but not
            ' ReadOnly, Enabled or the check type, raises no events, and lets InputErrorException
            ' reach the caller.
            If Me.IsTaishouCheck(pCell, EnumIncludeCheckType.IsInterfaceIn) Then
                '未入力チェック処理
                Me.InputNoneCheckCore(pCell)
            End If
        End Sub

        ''' <summary>コントロールの未入力のチェック処理</summary>
        ''' <param name="pCell">Cellセル</param>
        ''' <remarks>独自インターフェースを継承しているもの</remarks>
        Private Sub InputNoneCheckCore(ByVal pCell As GrapeCity.Win.MultiRow.Cell)

            ' Cell values are read through the base Cell.Value and then converted, and the message
            ' names the cell by its CellName. Cell types not listed pass silently.
            If TypeOf pCell Is GalveTor.Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx Then
                With DirectCast(pCell, GalveTor.Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx)
                    '入力チェック
                    Me.InputNoneCheckOfType(pCell, .CellName, Convert.ToString(DirectCast(pCell, GrapeCity.Win.MultiRow.Cell).Value), EnumInputNoneType.IsInput)
                End With
            ElseIf TypeOf pCell Is GalveTor.Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx Then
                With DirectCast(pCell, GalveTor.Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx)
                    ' Only DropDown and DropDownList combo cells are checked, both by the string
                    ' form of Value. Any other style passes.
                    Select Case .DropDownStyle
                        Case GrapeCity.Win.MultiRow.MultiRowComboBoxStyle.DropDown
                            Me.InputNoneCheckOfType(pCell, .CellName, Convert.ToString(DirectCast(pCell, GrapeCity.Win.MultiRow.Cell).Value), EnumInputNoneType.IsSelect)
                        Case GrapeCity.Win.MultiRow.MultiRowComboBoxStyle.DropDownList
                            Me.InputNoneCheckOfType(pCell, .CellName, Convert.ToString(DirectCast(pCell, GrapeCity.Win.MultiRow.Cell).Value), EnumInputNoneType.IsSelect)
                    End Select
                End With
            ElseIf TypeOf pCell Is GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx Then
                With DirectCast(pCell, GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx)
                    ' As with number editors, a cell value that converts to 0 counts as not
                    ' entered.
                    Me.InputNoneCheckOfType(pCell, .CellName, GalveTor.Share.ConvertSn.ToDecimalEx(DirectCast(pCell, GrapeCity.Win.MultiRow.Cell).Value), EnumInputNoneType.IsInput)
                End With
            ElseIf TypeOf pCell Is GalveTor.Win.Forms.GSMultiRow.InputMan.GcDateTimeCellEx Then
                With DirectCast(pCell, GalveTor.Win.Forms.GSMultiRow.InputMan.GcDateTimeCellEx)
                    ' DirectCast to Date? accepts a boxed Date or Nothing. Any other type in
                    ' Value, such as a String, makes the cast throw InvalidCastException, which
                    ' the run then reports.
                    Me.InputNoneCheckOfType(pCell, .CellName, DirectCast(DirectCast(pCell, GrapeCity.Win.MultiRow.Cell).Value, Date?), EnumInputNoneType.IsInput)
                End With
            ElseIf TypeOf pCell Is GalveTor.Win.Forms.GSMultiRow.InputMan.GcSearchCellEx Then
                With DirectCast(pCell, GalveTor.Win.Forms.GSMultiRow.InputMan.GcSearchCellEx)
                    '入力チェック
                    Me.InputNoneCheckOfType(pCell, .CellName, Convert.ToString(DirectCast(pCell, GrapeCity.Win.MultiRow.Cell).Value), EnumInputNoneType.IsInput)
                End With
            End If

        End Sub

        ''' <summary>コントロールの未入力のチェック処理</summary>
        ''' <param name="pSender">コントロール</param>
        ''' <param name="pName">名称</param>
        ''' <param name="pValue">値</param>
        ''' <remarks>独自インターフェースを継承しているもの</remarks>
        Private Sub InputNoneCheckOfType(ByVal pSender As Object, ByVal pName As String, ByVal pValue As String, ByVal pInputNoneType As EnumInputNoneType)
            ' Nothing or an empty string counts as missing. Whitespace-only text passes this
            ' stage.
            If String.IsNullOrEmpty(pValue) Then

                'エラー発生
                Me.ThrowExceptionProcess(pSender, pName, pInputNoneType)
            End If
        End Sub

        ''' <summary>コントロールの未入力のチェック処理</summary>
        ''' <param name="pSender">コントロール</param>
        ''' <param name="pName">名称</param>
        ''' <param name="pValue">値</param>
        ''' <remarks>独自インターフェースを継承しているもの</remarks>
        Private Sub InputNoneCheckOfType(ByVal pSender As Object, ByVal pName As String, ByVal pValue As Decimal, ByVal pInputNoneType As EnumInputNoneType)
            ' Only exactly zero is missing; negative and positive decimals both pass.
            If pValue = 0 Then
                'エラー発生
                Me.ThrowExceptionProcess(pSender, pName, pInputNoneType)
            End If
        End Sub

        ''' <summary>コントロールの未入力のチェック処理</summary>
        ''' <param name="pSender">コントロール</param>
        ''' <param name="pName">名称</param>
        ''' <param name="pValue">値</param>
        ''' <remarks>独自インターフェースを継承しているもの</remarks>
        Private Sub InputNoneCheckOfType(ByVal pSender As Object, ByVal pName As String, ByVal pValue As Integer, ByVal pInputNoneType As EnumInputNoneType)
            ' Zero or below is missing: 0 and -1 fail, 1 passes.
            Dim pDummyValue As Integer = pValue
            Select Case pDummyValue
                Case Is <= 0
                    'エラー発生
                    Me.ThrowExceptionProcess(pSender, pName, pInputNoneType)
            End Select
        End Sub

        ''' <summary>コントロールの未入力のチェック処理</summary>
        ''' <param name="pSender">コントロール</param>
        ''' <param name="pName">名称</param>
        ''' <param name="pValue">値</param>
        ''' <remarks>独自インターフェースを継承しているもの</remarks>
        Private Sub InputNoneCheckOfType(ByVal pSender As Object, ByVal pName As String, ByVal pValue As Long, ByVal pInputNoneType As EnumInputNoneType)
            ' Same rule as the Integer overload for Long values: zero or below fails.
            Dim pDummyValue As Long = pValue
            Select Case pDummyValue
                Case Is <= 0
                    'エラー発生
                    Me.ThrowExceptionProcess(pSender, pName, pInputNoneType)
            End Select
        End Sub

        ''' <summary>コントロールの未入力のチェック処理</summary>
        ''' <param name="pSender">コントロール</param>
        ''' <param name="pName">名称</param>
        ''' <param name="pValue">値</param>
        ''' <remarks>独自インターフェースを継承しているもの</remarks>
        Private Sub InputNoneCheckOfType(ByVal pSender As Object, ByVal pName As String, ByVal pValue As Date?, ByVal pInputNoneType As EnumInputNoneType)
            ' Fails when no value is present, or when the value's Convert.ToString form does not
            ' parse back as a Date.
            Dim pDummyValue As Date = New Date
            If Not pValue.HasValue OrElse Not Date.TryParse(Convert.ToString(pValue), pDummyValue) Then
                'エラー発生
                Me.ThrowExceptionProcess(pSender, pName, pInputNoneType)
            End If
        End Sub

        ''' <summary>
        ''' Always throws. pInputNoneType picks the message key, pName is the single message
        ''' argument, and pSender travels with the exception.
        ''' </summary>
        Private Sub ThrowExceptionProcess(ByVal pSender As Object, ByVal pName As String, ByVal pInputNoneType As EnumInputNoneType)
            Select Case pInputNoneType
                Case EnumInputNoneType.IsInput
                    Throw New GalveTor.CustomException.InputErrorException(GalveTor.GsData.MessageEnum.EnumMessage.E01001, New String() {pName}, pSender)
                Case EnumInputNoneType.IsSelect
                    Throw New GalveTor.CustomException.InputErrorException(GalveTor.GsData.MessageEnum.EnumMessage.E01004, New String() {pName}, pSender)
                Case Else
                    Throw New GalveTor.CustomException.InputErrorException(GalveTor.GsData.MessageEnum.EnumMessage.E01001, New String() {pName}, pSender)
            End Select

        End Sub
#End Region
#Region "入力範囲チェック処理"

        ''' <summary>コントロールの入力範囲チェック</summary>
        ''' <param name="pControl">コントロール</param>
        ''' <remarks></remarks>
        Public Sub InputScopeCheck(ByVal pControl As Control)
            ' Public entry for a range check on one control. It applies only the interface test
            ' and lets InputErrorException reach the caller.
            If Me.IsTaishouCheck(pControl, EnumIncludeCheckType.IsInterfaceIn) Then
                '入力範囲チェック処理
                Me.InputScopeCheckCore(pControl)
            End If
        End Sub

        ''' <summary>コントロールの入力範囲チェック</summary>
        ''' <param name="pControl">コントロール</param>
        ''' <remarks></remarks>
        Public Sub InputScopeCheck(ByVal pControl As Control, ByVal pStrValue As String)
            If Me.IsTaishouCheck(pControl, EnumIncludeCheckType.IsInterfaceIn) Then
                '入力範囲チェック処理
                Me.InputScopeCheckCore(pControl)
            End If
        End Sub

        ''' <summary>コントロールの入力範囲チェック</summary>
        ''' <param name="pControl">Controlコントロール</param>
        ''' <remarks></remarks>
        Private Sub InputScopeCheckCore(ByVal pControl As Control)

            Dim DecMaxScopeValue As Decimal = 0
            Dim DecMinScopeValue As Decimal = 0
            Dim maxDigit As Integer = 0

            ' Text editors compare their text length, measured in the editor's MaxLengthUnit,
            ' against MaxLength.
            If TypeOf pControl Is GalveTor.Win.Forms.ValroRo.GcTextBoxEx Then
                With DirectCast(pControl, GalveTor.Win.Forms.ValroRo.GcTextBoxEx)
                    Me.InputScopeCheckForCharType(pControl, .ControlName, .Text, .MaxLength, .MaxLengthUnit)
                End With
            ElseIf TypeOf pControl Is GalveTor.Win.Forms.ValroRo.GcComboBoxEx Then
                With DirectCast(pControl, GalveTor.Win.Forms.ValroRo.GcComboBoxEx)
                    ' Only DropDown combos are length-checked. Simple and DropDownList have empty
                    ' cases and pass.
                    Select Case .DropDownStyle
                        Case ComboBoxStyle.Simple
                        Case ComboBoxStyle.DropDown
                            Me.InputScopeCheckForCharType(pControl, .ControlName, .Text, .MaxLength, .MaxLengthUnit)
                        Case ComboBoxStyle.DropDownList
                    End Select
                End With
            ElseIf TypeOf pControl Is GalveTor.Win.Forms.ValroRo.GcNumberEx Then
                With DirectCast(pControl, GalveTor.Win.Forms.ValroRo.GcNumberEx)

                    ' The limits come from the editor's Scope. The digit count is the larger of
                    ' the decimal part's MinDigits and MaxDigits and only sets how many decimals
                    ' the message shows; MinDigits 0 and MaxDigits 2 give 2.
                    DecMinScopeValue = .Scope.MinValue
                    DecMaxScopeValue = .Scope.MaxValue
                    maxDigit = System.Math.Max(.Fields.DecimalPart.MinDigits, .Fields.DecimalPart.MaxDigits)
                    Me.InputScopeCheckForFromToType(pControl, .ControlName, GalveTor.Share.ConvertSn.ToDecimalEx(.Value), DecMinScopeValue, DecMaxScopeValue, maxDigit)
                End With
            ElseIf TypeOf pControl Is GalveTor.Win.Forms.ValroRo.GcDateEx Then
                With DirectCast(pControl, GalveTor.Win.Forms.ValroRo.GcDateEx)
                    ' MinDate and MaxDate bound the value, and the empty string fills the format
                    ' parameter.
                    Me.InputScopeCheckForFromToType(pControl, .ControlName, .Value, .MinDate, .MaxDate, String.Empty)
                End With
            ElseIf TypeOf pControl Is GalveTor.Win.Forms.ValroRo.GcDateTimeEx Then
                With DirectCast(pControl, GalveTor.Win.Forms.ValroRo.GcDateTimeEx)
                    Me.InputScopeCheckForFromToType(pControl, .ControlName, .Value, .MinDate, .MaxDate, String.Empty)
                End With
            ElseIf TypeOf pControl Is GalveTor.Win.Forms.ValroRo.GcSearchEx Then
                With DirectCast(pControl, GalveTor.Win.Forms.ValroRo.GcSearchEx)
                    Me.InputScopeCheckForCharType(pControl, .ControlName, .Text, .MaxLength, .MaxLengthUnit)
                End With
            End If

        End Sub

        ''' <summary>セルの入力範囲チェック</summary>
        ''' <param name="pCell">セル</param>
        ''' <remarks></remarks>
        Public Sub InputScopeCheck(ByVal pCell As GrapeCity.Win.MultiRow.Cell)
            ' Public entry for a range check on one cell. It applies only the cell interface test.
            If Me.IsTaishouCheck(pCell, EnumIncludeCheckType.IsInterfaceIn) Then
                '入力範囲チェック処理
                Me.InputScopeCheckCore(pCell)
            End If
        End Sub

        ''' <summary>コントロールの入力範囲チェック</summary>
        ''' <param name="pCell">Cellセル</param>
        ''' <remarks></remarks>
        Private Sub InputScopeCheckCore(ByVal pCell As GrapeCity.Win.MultiRow.Cell)
            Dim DecMaxScopeValue As Decimal = 0
            Dim DecMinScopeValue As Decimal = 0
            Dim maxDigit As Integer = 0

            If TypeOf pCell Is GalveTor.Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx Then
                With DirectCast(pCell, GalveTor.Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx)
                    ' Text cells are measured from the string form of Value, in the cell's
                    ' MaxLengthUnit.
                    Me.InputScopeCheckForCharType(pCell, .CellName, Convert.ToString(DirectCast(pCell, GrapeCity.Win.MultiRow.Cell).Value), .MaxLength, .MaxLengthUnit)
                End With
            ElseIf TypeOf pCell Is GalveTor.Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx Then
                With DirectCast(pCell, GalveTor.Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx)
                    ' Only DropDown combo cells are length-checked; DropDownList and any other
                    ' style pass.
                    Select Case .DropDownStyle
                        Case GrapeCity.Win.MultiRow.MultiRowComboBoxStyle.DropDown
                            Me.InputScopeCheckForCharType(pCell, .CellName, Convert.ToString(DirectCast(pCell, GrapeCity.Win.MultiRow.Cell).Value), .MaxLength, .MaxLengthUnit)
                        Case GrapeCity.Win.MultiRow.MultiRowComboBoxStyle.DropDownList
                    End Select
                End With
            ElseIf TypeOf pCell Is GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx Then
                With DirectCast(pCell, GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx)

                    ' Number cells use the same Scope limits and digit rule as number editors.
                    DecMinScopeValue = .Scope.MinValue
                    DecMaxScopeValue = .Scope.MaxValue
                    maxDigit = System.Math.Max(.Fields.DecimalPart.MinDigits, .Fields.DecimalPart.MaxDigits)
                    Me.InputScopeCheckForFromToType(pCell, .CellName, GalveTor.Share.ConvertSn.ToDecimalEx(DirectCast(pCell, GrapeCity.Win.MultiRow.Cell).Value), DecMinScopeValue, DecMaxScopeValue, maxDigit)
                End With
            ElseIf TypeOf pCell Is GalveTor.Win.Forms.GSMultiRow.InputMan.GcDateTimeCellEx Then
                With DirectCast(pCell, GalveTor.Win.Forms.GSMultiRow.InputMan.GcDateTimeCellEx)
                    ' The cell's MinDate and MaxDate bound the value. The same Date? cast rule
                    ' applies as in the required check, so a Value of another type throws.
                    Me.InputScopeCheckForFromToType(pCell, .CellName, DirectCast(DirectCast(pCell, GrapeCity.Win.MultiRow.Cell).Value, Date?), .MinDate, .MaxDate, String.Empty)
                End With
            ElseIf TypeOf pCell Is GalveTor.Win.Forms.GSMultiRow.InputMan.GcSearchCellEx Then
                With DirectCast(pCell, GalveTor.Win.Forms.GSMultiRow.InputMan.GcSearchCellEx)
                    Me.InputScopeCheckForCharType(pCell, .CellName, Convert.ToString(DirectCast(pCell, GrapeCity.Win.MultiRow.Cell).Value), .MaxLength, .MaxLengthUnit)
                End With
            End If

        End Sub

        ''' <summary>コントロールの入力範囲チェック</summary>
        ''' <param name="pSender">コントロール</param>
        ''' <param name="pName">名称</param>
        ''' <param name="pValue">値</param>
        ''' <param name="pMaxLength">最大値</param>
        ''' <param name="pUnitType">制御単位タイプ</param>
        ''' <remarks>独自インターフェースを継承しているもの</remarks>
        Private Sub InputScopeCheckForCharType(ByVal pSender As Object, ByVal pName As String, ByVal pValue As String, ByVal pMaxLength As Integer, ByVal pUnitType As GrapeCity.Win.Editors.LengthUnit)

            ' Empty text is not a length error; emptiness belongs to the required check.
            If Not String.IsNullOrEmpty(pValue) Then

                Dim pTxtLen As Integer
                Dim pMaxLen As Integer

                pMaxLen = pMaxLength
                ' ShareMethods.GetTextLength measures the text in the given unit, so the same text
                ' can count differently under Byte and Char.
                pTxtLen = GalveTor.Share.ShareMethods.GetTextLength(pValue, pUnitType)
                Dim StrMaxLen As String = String.Empty

                Select Case pUnitType
                    Case GrapeCity.Win.Editors.LengthUnit.Byte
                        ' For the Byte unit, the hint shows MaxLength as the half-width count and
                        ' half of it, rounded up, as the full-width count. MaxLength 9 shows 9 and
                        ' 5.
                        StrMaxLen = String.Format("【入力可能文字数：半角{0}、全角{1}文字】{2}※サロゲートペア、シフトJIS以外の文字は２バイト以上でカウントされます。", pMaxLength, Math.Ceiling(CDec(pMaxLength) / 2D), Environment.NewLine)
                    Case GrapeCity.Win.Editors.LengthUnit.Char
                        StrMaxLen = String.Format("【入力可能文字数：半全角{0}文字】{1}※サロゲートペア、シフトJIS以外の文字は２文字以上としてカウントされます。", pMaxLength, Environment.NewLine)
                    Case GrapeCity.Win.Editors.LengthUnit.TextElement
                        StrMaxLen = String.Format("【入力可能文字数：半全角{0}文字】", pMaxLength)
                    ' Any other unit leaves the hint empty, but the length is still checked.
                    Case Else
                End Select

                ' Fails only when the measured length exceeds the maximum: 10 of 10 passes and 11
                ' fails. With pMaxLength 0, any non-empty text fails.
                If pMaxLen < pTxtLen Then
                    Throw New GalveTor.CustomException.InputErrorException(GalveTor.GsData.MessageEnum.EnumMessage.E02002, New String() {Environment.NewLine, StrMaxLen}, pSender)
                End If
            End If

        End Sub

        ''' <summary>コントロールの入力範囲チェック処理</summary>
        ''' <param name="pSender">コントロール</param>
        ''' <param name="pName">名称</param>
        ''' <param name="pValue">値</param>
        ''' <param name="pMinValue">最小値</param>
        ''' <param name="pMaxValue">最大値</param>
        ''' <param name="pDigit">小数点桁数</param>
        ''' <remarks>独自インターフェースを継承しているもの</remarks>
        Public Sub InputScopeCheckForFromToType(ByVal pSender As Object, ByVal pName As String, ByVal pValue As Decimal, ByVal pMinValue As Decimal, ByVal pMaxValue As Decimal, ByVal pDigit As Integer)

            ' Public, so callers can range-check any decimal against their own limits and get the
            ' same InputErrorException with message E02002.
            Dim StrMinValue As String = String.Empty
            Dim StrMaxValue As String = String.Empty
            Dim StrMsg As String = String.Empty

            ' The range includes both ends: with Min 0 and Max 100, the values 0 and 100 pass and
            ' 100.01 fails. The empty Then branch is the passing case.
            If pMinValue <= pValue AndAlso pMaxValue >= pValue Then
            Else

                ' Both limits use fixed-point format with pDigit decimals, so pDigit 2 shows 0 and
                ' 1000 as 0.00 and 1000.00.
                StrMinValue = pMinValue.ToString(String.Format("F{0}", pDigit))
                StrMaxValue = pMaxValue.ToString(String.Format("F{0}", pDigit))

                StrMsg = String.Format("【入力範囲：{0} ～ {1}】", StrMinValue, StrMaxValue)

                '範囲外エラー発生
                Throw New GalveTor.CustomException.InputErrorException(GalveTor.GsData.MessageEnum.EnumMessage.E02002, New String() {Environment.NewLine, StrMsg}, pSender)
            End If

        End Sub

        ''' <summary>コントロールの入力範囲チェック処理</summary>
        ''' <param name="pSender">コントロール</param>
        ''' <param name="pName">名称</param>
        ''' <param name="pValue">値</param>
        ''' <param name="pMinValue">最小値</param>
        ''' <param name="pMaxValue">最大値</param>
        ''' <param name="pFormat">フォーマット</param>
        ''' <remarks>独自インターフェースを継承しているもの</remarks>
        Private Sub InputScopeCheckForFromToType(ByVal pSender As Object, ByVal pName As String, ByVal pValue As Date?, ByVal pMinValue As Date?, ByVal pMaxValue As Date?, ByVal pFormat As String)
            ' A missing date passes; emptiness belongs to the required check.
            If pValue.HasValue Then
                Dim StrMsg As String = String.Empty
                Dim mMinValue As Date?
                Dim mMaxValue As Date?
                mMinValue = pMinValue
                mMaxValue = pMaxValue
                ' A missing bound means no limit on that side, so it is replaced by Date.MinValue
                ' or Date.MaxValue.
                If Not mMinValue.HasValue Then
                    mMinValue = Date.MinValue
                End If
                If Not mMaxValue.HasValue Then
                    mMaxValue = Date.MaxValue
                End If
                ' The range includes both ends: the value fails only when it is strictly before
                ' the minimum or strictly after the maximum.
                If (mMinValue > pValue OrElse mMaxValue < pValue) = True Then
                    ' Bounds are shown in the default string form of Date under the current
                    ' culture, including any Date.MinValue or Date.MaxValue that stands in for a
                    ' missing bound.
                    StrMsg = String.Format("【入力範囲：{0} ～ {1}】", mMinValue, mMaxValue)
                    Throw New GalveTor.CustomException.InputErrorException(GalveTor.GsData.MessageEnum.EnumMessage.E02002, New String() {Environment.NewLine, StrMsg}, pSender)
                End If
            End If

        End Sub
#End Region
#Region "ソートアルゴリズム"

        ''' <summary>KeyValuePairの昇順ソートアルゴリズム</summary>
        ''' <param name="pA">比較元</param>
        ''' <param name="pB">比較対象</param>
        ''' <returns>評価値</returns>
        ''' <remarks></remarks>
        Private Function KeyValuePairOfComparisonAsc(ByVal pA As KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell), _
                                                     ByVal pB As KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell)) As Integer

            ' Sort comparison used by CreateSortedListCore. It orders by the key, which is
            ' TabIndex, and breaks ties by CellIndex: (1, cell 5) comes before (1, cell 7), and
            ' both come after (0, any cell).
            If pA.Key > pB.Key Then
                Return 1
            ElseIf pA.Key < pB.Key Then
                Return -1
            Else
                If pA.Value.CellIndex > pB.Value.CellIndex Then
                    Return 1
                ElseIf pA.Value.CellIndex < pB.Value.CellIndex Then
                    Return -1
                Else
                    Return 0
                End If
            End If
        End Function

        ''' <summary>KeyValuePairの降順ソートアルゴリズム</summary>
        ''' <param name="pA">比較元</param>
        ''' <param name="pB">比較対象</param>
        ''' <returns>評価値</returns>
        ''' <remarks></remarks>
        Private Function KeyValuePairOfComparisonDesc(ByVal pA As KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell), _
                                                      ByVal pB As KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell)) As Integer

            If pA.Key > pB.Key Then
                Return -1
            ElseIf pA.Key < pB.Key Then
                Return 1
            Else
                If pA.Value.CellIndex > pB.Value.CellIndex Then
                    Return -1
                ElseIf pA.Value.CellIndex < pB.Value.CellIndex Then
                    Return 1
                Else
                    Return 0
                End If
            End If
        End Function
#End Region
#Region "データ比較共通関数(定義)"

        ''' <summary>
        ''' 取得したデータとマスターデータの同一主キーのデータと比較して同じかどうか判断する(開発事業所用)
        ''' </summary>
        ''' <param name="pDrReadData">読込対象データ行(DataRow)</param>
        ''' <param name="pDtMaster">マスターデータ(DataTable)</param>
        ''' <param name="pEnumMaster">データのマスターテーブル種別(EnumMaster)</param>
        ''' <param name="pControlMapping">GsControlMapping</param>
        ''' <param name="pFlgRead">読込時の場合True</param>
        ''' <returns>True:存在しない,False:存在する</returns>
        ''' <remarks></remarks>
        Public Shared Function fncReadDataCheckExistOrDataChanged(ByVal pDrReadData As DataRow, ByVal pDtMaster As DataTable, ByVal pEnumMaster As EnumMasterKind, ByVal pControlMapping As GalveTor.GsData.IxneLia.ControlMapping, ByVal pFlgRead As Boolean) As Boolean
            Dim flgMatch As Boolean = False
            Dim pListPrimaryKeyColName As List(Of String) = Nothing
            Dim pListExcept As List(Of String) = Nothing
            Dim pStrMessage As String = String.Empty
            Dim pClassAllFields As clsMstAllFields = New clsMstAllFields
            Dim pListMasterAllFields As List(Of String) = Nothing

            ' Only PowerLine, Wire, LinerPlate, HokyouRing, Buzai, Kasagi and NTTower are
            ' compared. Kinsen, Ensen and their detail kinds fall through and return False, the
            ' result that otherwise means the row was found unchanged.
            Select Case pEnumMaster

                Case EnumMasterKind.PowerLine, EnumMasterKind.Wire, EnumMasterKind.LinerPlate, EnumMasterKind.HokyouRing, EnumMasterKind.Buzai, EnumMasterKind.Kasagi, EnumMasterKind.NTTower
                    '渡されたテーブル種別に応じた情報を取得
                    Call subMasterCheckDataReady(pEnumMaster, pListPrimaryKeyColName, pListExcept, pListMasterAllFields, pStrMessage)
                    '読み込んだデータとマスターデータの一致チェック(取得・破棄)
                    flgMatch = fncReadDataCheckExistOrDataChanged(pDrReadData, pDtMaster, pListPrimaryKeyColName, pListExcept, pListMasterAllFields, pStrMessage, pControlMapping, pFlgRead)
            End Select

            Return flgMatch

        End Function

        ''' <summary>
        ''' 取得したデータとマスターデータの同一主キーのデータと比較して同じかどうか判断する(開発事業所用)
        ''' </summary>
        ''' <param name="pDrReadDataMaster">読込対象Masterデータ行(DataRow)</param>
        ''' <param name="pDtReadDataDetail">読込対象Detailデータテーブル(DataTable)</param>
        ''' <param name="pDtMaster">マスターデータ(DataTable)</param>
        ''' <param name="pDtDetail">マスターデータDetail(DataTable)</param>
        ''' <param name="pEnumMaster">データのマスターテーブル種別(EnumMaster)</param>
        ''' <param name="pControlMapping">GsControlMapping</param>
        ''' <param name="pFlgRead">読込時の場合True</param>
        ''' <returns>True:存在しない,False:存在する</returns>
        ''' <remarks></remarks>
        Public Shared Function fncReadDataCheckExistOrDataChanged(ByVal pDrReadDataMaster As DataRow, ByVal pDtReadDataDetail As DataTable, ByVal pDtMaster As DataTable, ByVal pDtDetail As DataTable, ByVal pEnumMaster As EnumMasterKind, ByVal pControlMapping As GalveTor.GsData.IxneLia.ControlMapping, ByVal pFlgRead As Boolean) As Boolean
            Dim pListPrimaryKeyColName As List(Of String) = New List(Of String)
            Dim pListExcept As List(Of String) = New List(Of String)
            Dim pClassAllFields As clsMstAllFields = New clsMstAllFields
            Dim pListMasterAllFields As List(Of String) = New List(Of String)
            Dim pStrMessage As String = String.Empty
            Dim flgMatch As Boolean = False
            Dim strWHERE As String
            Dim wkCnt As Integer
            Dim viewDtDetail As DataView
            Dim wkColName As String
            Dim wkDetailTblEnum As EnumMasterKind

            ' Loads the key, excluded and compared column lists and the display name for the
            ' master kind. Because the parameters are ByRef, the empty lists created above are
            ' replaced by the prepared ones.
            Call subMasterCheckDataReady(pEnumMaster, pListPrimaryKeyColName, pListExcept, pListMasterAllFields, pStrMessage)

            strWHERE = String.Empty
            wkCnt = 0
            ' Builds a RowFilter from the read master row's key values. Each value is written as a
            ' quoted literal with embedded single quotes doubled, so a quote in a value cannot end
            ' the literal early.
            For Each wkColName In pListPrimaryKeyColName
                If wkCnt = 0 Then
                    strWHERE = String.Format("{0} = '{1}' ", wkColName, Convert.ToString(pDrReadDataMaster(wkColName)).Replace("'", "''"))
                Else
                    strWHERE = String.Format("AND {0} = '{1}' ", wkColName, Convert.ToString(pDrReadDataMaster(wkColName)).Replace("'", "''"))
                End If
                wkCnt = wkCnt + 1
            Next

            ' The filter is set on the caller's DefaultView, so it stays applied to pDtMaster
            ' after this call returns. ToTable then hands the nested check a separate table
            ' holding only the matching rows.
            viewDtDetail = pDtMaster.DefaultView
            viewDtDetail.RowFilter = strWHERE
            '読み込んだデータとマスターデータの一致チェック(取得・破棄)
            flgMatch = fncReadDataCheckExistOrDataChanged(pDrReadDataMaster, viewDtDetail.ToTable, pListPrimaryKeyColName, pListExcept, pListMasterAllFields, pStrMessage, pControlMapping, pFlgRead)

            ' Details are compared only when the master row exists and is unchanged.
            If flgMatch = False Then
                ' The master kind picks the detail kind and a filter on the read master's
                ' ControlCode.
                Select Case pEnumMaster
                    Case EnumMasterKind.Kinsen
                        wkDetailTblEnum = EnumMasterKind.KinsenDetail
                        strWHERE = String.Format("{0} = '{1}'", "ControlCode", Convert.ToString(pDrReadDataMaster("ControlCode")).Replace("'", "''"))
                    Case EnumMasterKind.Ensen
                        wkDetailTblEnum = EnumMasterKind.EnsenDetail
                        strWHERE = String.Format("{0} = '{1}'", "ControlCode", Convert.ToString(pDrReadDataMaster("ControlCode")).Replace("'", "''"))
                End Select
                viewDtDetail = pDtDetail.DefaultView
                viewDtDetail.RowFilter = strWHERE

                ' Row counts must agree before values are compared. Five read detail rows against
                ' four filtered master detail rows counts as changed at once, without any value
                ' comparison.
                If pDtReadDataDetail.Rows.Count = viewDtDetail.Count Then
                    ' Switches the column lists and display name to the detail kind before the
                    ' detail rows are compared.
                    Call subMasterCheckDataReady(wkDetailTblEnum, pListPrimaryKeyColName, pListExcept, pListMasterAllFields, pStrMessage)

                    ' Each read detail row is looked up by ControlCode and No in the filtered
                    ' detail table. The first row that is missing or differs ends the loop with
                    ' True.
                    For Each pDrReadDataDlg As DataRow In pDtReadDataDetail.Rows
                        '読み込んだデータとマスターデータの一致チェック(取得・破棄)
                        flgMatch = fncReadDataCheckExistOrDataChanged(pDrReadDataDlg, viewDtDetail.ToTable, pListPrimaryKeyColName, pListExcept, pListMasterAllFields, pStrMessage, pControlMapping, pFlgRead)

                        ' Leaving at the first True keeps that result; otherwise the final row's
                        ' False stands.
                        If flgMatch = True Then
                            Exit For
                        End If
                    Next
                Else
                    '更新されていますメッセージ表示
                    Dim StrWord As String = String.Empty
                    ' The first message argument depends on whether the check runs on reading or
                    ' on input.
                    If pFlgRead Then
                        StrWord = "読込んだ"
                    Else
                        StrWord = "入力している"
                    End If
                    ' pStrMessage still holds the master kind's name here, because the detail
                    ' lists and name are loaded only when the counts agree.
                    GalveTor.GsData.MyMessage.MessageShow(GalveTor.GsAttribute.EnumStringAttribute.GetValue(GalveTor.GsData.MessageEnum.EnumMessage.W00502, 0), New String() {StrWord, pStrMessage, Environment.NewLine})

                    ' A count mismatch is reported as changed data.
                    flgMatch = True
                End If
            End If

            ' On True, the mapped editors are reset: search and text boxes are cleared, number
            ' editors are set to 0 and combos are deselected. The type tests use GetType Is, so
            ' subclasses and other control types are left untouched. pControlMapping must not be
            ' Nothing on this path.
            If flgMatch Then
                For Each map As GalveTor.GsData.IxneLia.ControlMappingCollectionItem In pControlMapping.MappingList
                    Select Case True
                        Case map.Control.GetType Is GetType(GalveTor.Win.Forms.ValroRo.GcSearchEx)
                            DirectCast(map.Control, GalveTor.Win.Forms.ValroRo.GcSearchEx).Clear()
                        Case map.Control.GetType Is GetType(GalveTor.Win.Forms.ValroRo.GcNumberEx)
                            DirectCast(map.Control, GalveTor.Win.Forms.ValroRo.GcNumberEx).Value = Decimal.Zero
                        Case map.Control.GetType Is GetType(GalveTor.Win.Forms.ValroRo.GcTextBoxEx)
                            DirectCast(map.Control, GalveTor.Win.Forms.ValroRo.GcTextBoxEx).Clear()
                        Case map.Control.GetType Is GetType(GalveTor.Win.Forms.ValroRo.GcComboBoxEx)
                            DirectCast(map.Control, GalveTor.Win.Forms.ValroRo.GcComboBoxEx).SelectedIndex = -1
                    End Select
                Next
            End If

            Return flgMatch

        End Function

        ''' <summary>
        ''' 取得したデータとマスターデータの同一主キーのデータと比較して同じかどうか判断する
        ''' </summary>
        ''' <param name="pDrReadData">読込対象データ行(DataRow)</param>
        ''' <param name="pDtMaster">マスターデータ(DataTable)</param>
        ''' <param name="pEnumMaster">データのマスターテーブル種別(EnumMaster)</param>
        ''' <param name="pListControl">List(Of Control)</param>
        ''' <param name="pFlgRead">読込時の場合True</param>
        ''' <returns>True:存在しない,False:存在する</returns>
        ''' <remarks></remarks>
        Public Shared Function fncReadDataCheckExistOrDataChanged(ByVal pDrReadData As DataRow, ByVal pDtMaster As DataTable, ByVal pEnumMaster As EnumMasterKind, ByVal pListControl As List(Of Control), ByVal pFlgRead As Boolean) As Boolean
            Dim flgMatch As Boolean = False
            Dim pListPrimaryKeyColName As List(Of String) = Nothing
            Dim pListExcept As List(Of String) = Nothing
            Dim pStrMessage As String = String.Empty
            Dim pClassAllFields As clsMstAllFields = New clsMstAllFields
            Dim pListMasterAllFields As List(Of String) = Nothing

            '渡されたテーブル種別に応じた情報を取得
            Call subMasterCheckDataReady(pEnumMaster, pListPrimaryKeyColName, pListExcept, pListMasterAllFields, pStrMessage)
            '読み込んだデータとマスターデータの一致チェック(取得・破棄)
            flgMatch = fncReadDataCheckExistOrDataChanged(pDrReadData, pDtMaster, pListPrimaryKeyColName, pListExcept, pListMasterAllFields, pStrMessage, pListControl, pFlgRead)

            Return flgMatch

        End Function

        ''' <summary>
        ''' 取得したデータとマスターデータの同一主キーのデータと比較して同じかどうか判断する(開発事業所用)
        ''' </summary>
        ''' <param name="pDrReadDataMaster">読込対象Masterデータ行(DataRow)</param>
        ''' <param name="pDtReadDataDetail">読込対象Detailデータテーブル(DataTable)</param>
        ''' <param name="pDtMaster">マスターデータ(DataTable)</param>
        ''' <param name="pDtDetail">マスターデータDetail(DataTable)</param>
        ''' <param name="pEnumMaster">データのマスターテーブル種別(EnumMaster)</param>
        ''' <param name="pListControl">List(Of Control)</param>
        ''' <param name="pFlgRead">読込時の場合True</param>
        ''' <returns>True:存在しない,False:存在する</returns>
        ''' <remarks></remarks>
        Public Shared Function fncReadDataCheckExistOrDataChanged(ByVal pDrReadDataMaster As DataRow, ByVal pDtReadDataDetail As DataTable, ByVal pDtMaster As DataTable, ByVal pDtDetail As DataTable, ByVal pEnumMaster As EnumMasterKind, ByVal pListControl As List(Of Control), ByVal pFlgRead As Boolean) As Boolean
            Dim pListPrimaryKeyColName As List(Of String) = New List(Of String)
            Dim pListExcept As List(Of String) = New List(Of String)
            Dim pClassAllFields As clsMstAllFields = New clsMstAllFields
            Dim pListMasterAllFields As List(Of String) = New List(Of String)
            Dim pStrMessage As String = String.Empty
            Dim flgMatch As Boolean = False
            Dim strWHERE As String
            Dim wkCnt As Integer
            Dim viewDtDetail As DataView
            Dim wkColName As String
            Dim wkDetailTblEnum As EnumMasterKind
            Dim wkMessage As String = String.Empty

            ' The message word is chosen up front for the count-mismatch warning below.
            If pFlgRead Then
                wkMessage = "読込んだ"
            Else
                wkMessage = "入力している"
            End If

            ' Loads the lists and display name for the master kind, replacing the empty lists
            ' created above.
            Call subMasterCheckDataReady(pEnumMaster, pListPrimaryKeyColName, pListExcept, pListMasterAllFields, pStrMessage)

            strWHERE = String.Empty
            wkCnt = 0
            For Each wkColName In pListPrimaryKeyColName
                If wkCnt = 0 Then
                    strWHERE = String.Format("{0} = '{1}' ", wkColName, Convert.ToString(pDrReadDataMaster(wkColName)).Replace("'", "''"))
                Else
                    strWHERE = String.Format("AND {0} = '{1}' ", wkColName, Convert.ToString(pDrReadDataMaster(wkColName)).Replace("'", "''"))
                End If
                wkCnt = wkCnt + 1
            Next

            ' As in the mapping overload, this filter stays on the caller's pDtMaster.DefaultView,
            ' and ToTable passes on only the matching rows.
            viewDtDetail = pDtMaster.DefaultView
            viewDtDetail.RowFilter = strWHERE
            '読み込んだデータとマスターデータの一致チェック(取得・破棄)
            flgMatch = fncReadDataCheckExistOrDataChanged(pDrReadDataMaster, viewDtDetail.ToTable, pListPrimaryKeyColName, pListExcept, pListMasterAllFields, pStrMessage, pListControl, pFlgRead)

            If flgMatch = False Then
                Select Case pEnumMaster
                    Case EnumMasterKind.Kinsen
                        wkDetailTblEnum = EnumMasterKind.KinsenDetail
                        strWHERE = String.Format("{0} = '{1}'", "ControlCode", Convert.ToString(pDrReadDataMaster("ControlCode")).Replace("'", "''"))
                    Case EnumMasterKind.Ensen
                        wkDetailTblEnum = EnumMasterKind.EnsenDetail
                        strWHERE = String.Format("{0} = '{1}'", "ControlCode", Convert.ToString(pDrReadDataMaster("ControlCode")).Replace("'", "''"))
                End Select
                ' This filter also stays on the caller's pDtDetail.DefaultView after return.
                viewDtDetail = pDtDetail.DefaultView
                viewDtDetail.RowFilter = strWHERE

                ' Row counts must match before any detail values are compared, just as in the
                ' mapping-based overload.
                If pDtReadDataDetail.Rows.Count = viewDtDetail.Count Then
                    Call subMasterCheckDataReady(wkDetailTblEnum, pListPrimaryKeyColName, pListExcept, pListMasterAllFields, pStrMessage)

                    For Each pDrReadDataDlg As DataRow In pDtReadDataDetail.Rows
                        '読み込んだデータとマスターデータの一致チェック(取得・破棄)
                        flgMatch = fncReadDataCheckExistOrDataChanged(pDrReadDataDlg, viewDtDetail.ToTable, pListPrimaryKeyColName, pListExcept, pListMasterAllFields, pStrMessage, pListControl, pFlgRead)

                        If flgMatch = True Then
                            Exit For
                        End If
                    Next
                Else
                    '更新されていますメッセージ表示
                    GalveTor.GsData.MyMessage.MessageShow(GalveTor.GsAttribute.EnumStringAttribute.GetValue(GalveTor.GsData.MessageEnum.EnumMessage.W00502, 0), New String() {wkMessage, pStrMessage, Environment.NewLine})

                    ' A count mismatch is reported as changed data.
                    flgMatch = True
                End If
            End If

            ' Resets only SearchEx, NumberEx, TextBoxEx and ComboBoxEx editors whose exact type
            ' matches. pListControl must not be Nothing on this path.
            If flgMatch Then
                For Each cControl As Control In pListControl
                    Select Case True
                        Case cControl.GetType Is GetType(GalveTor.Win.Forms.ValroRo.GcSearchEx)
                            DirectCast(cControl, GalveTor.Win.Forms.ValroRo.GcSearchEx).Clear()
                        Case cControl.GetType Is GetType(GalveTor.Win.Forms.ValroRo.GcNumberEx)
                            DirectCast(cControl, GalveTor.Win.Forms.ValroRo.GcNumberEx).Value = Decimal.Zero
                        Case cControl.GetType Is GetType(GalveTor.Win.Forms.ValroRo.GcTextBoxEx)
                            DirectCast(cControl, GalveTor.Win.Forms.ValroRo.GcTextBoxEx).Clear()
                        Case cControl.GetType Is GetType(GalveTor.Win.Forms.ValroRo.GcComboBoxEx)
                            DirectCast(cControl, GalveTor.Win.Forms.ValroRo.GcComboBoxEx).SelectedIndex = -1
                    End Select
                Next
            End If

            Return flgMatch

        End Function

        ''' <summary>
        ''' 取得したデータとマスターデータの同一主キーのデータと比較して同じかどうか判断する
        ''' </summary>
        ''' <param name="pDrReadData">読込対象データ行(DataRow)</param>
        ''' <param name="pDtMaster">マスターデータ(DataTable)</param>
        ''' <param name="pListPrimaryKeyColName">Listプライマリーキーのカラム名称</param>
        ''' <param name="pListExcept">List(String)</param>
        ''' <param name="pListMasterAllFields">list(String)</param>
        ''' <param name="pStrMessage">String</param>
        ''' <param name="pControlMapping">GcControlMapping</param>
        ''' <param name="pFlgRead">読込時の場合True</param>
        ''' <returns>True:存在しない,False:存在する</returns>
        ''' <remarks></remarks>
        Public Shared Function fncReadDataCheckExistOrDataChanged(ByVal pDrReadData As DataRow, ByVal pDtMaster As DataTable, ByVal pListPrimaryKeyColName As List(Of String), ByVal pListExcept As List(Of String), ByVal pListMasterAllFields As List(Of String), ByVal pStrMessage As String, ByVal pControlMapping As GalveTor.GsData.IxneLia.ControlMapping, ByVal pFlgRead As Boolean) As Boolean
            Dim flgMatch As Boolean = False

            ' Runs the core comparison, then resets the editors bound in pControlMapping if the
            ' row is missing or changed.
            flgMatch = fncReadDataCheckExistOrDataChanged(pDrReadData, pDtMaster, pListPrimaryKeyColName, pListExcept, pListMasterAllFields, pStrMessage, pFlgRead)

            If flgMatch Then
                For Each map As GalveTor.GsData.IxneLia.ControlMappingCollectionItem In pControlMapping.MappingList
                    Select Case True
                        Case map.Control.GetType Is GetType(GalveTor.Win.Forms.ValroRo.GcSearchEx)
                            DirectCast(map.Control, GalveTor.Win.Forms.ValroRo.GcSearchEx).Clear()
                        Case map.Control.GetType Is GetType(GalveTor.Win.Forms.ValroRo.GcNumberEx)
                            DirectCast(map.Control, GalveTor.Win.Forms.ValroRo.GcNumberEx).Value = Decimal.Zero
                        Case map.Control.GetType Is GetType(GalveTor.Win.Forms.ValroRo.GcTextBoxEx)
                            DirectCast(map.Control, GalveTor.Win.Forms.ValroRo.GcTextBoxEx).Clear()
                        Case map.Control.GetType Is GetType(GalveTor.Win.Forms.ValroRo.GcComboBoxEx)
                            DirectCast(map.Control, GalveTor.Win.Forms.ValroRo.GcComboBoxEx).SelectedIndex = -1
                    End Select
                Next
            End If

            Return flgMatch
        End Function

        ''' <summary>
        ''' 取得したデータとマスターデータの同一主キーのデータと比較して同じかどうか判断する
        ''' </summary>
        ''' <param name="pDrReadData">読込対象データ行(DataRow)</param>
        ''' <param name="pDtMaster">マスターデータ(DataTable)</param>
        ''' <param name="pListPrimaryKeyColName">Listプライマリーキーのカラム名称</param>
        ''' <param name="pListExcept">List(String)</param>
        ''' <param name="pListMasterAllFields">list(String)</param>
        ''' <param name="pStrMessage">String</param>
        ''' <param name="pListControl">List(Of Control)</param>
        ''' <param name="pFlgRead">読込時の場合True</param>
        ''' <returns>True:存在しない,False:存在する</returns>
        ''' <remarks></remarks>
        Public Shared Function fncReadDataCheckExistOrDataChanged(ByVal pDrReadData As DataRow, ByVal pDtMaster As DataTable, ByVal pListPrimaryKeyColName As List(Of String), ByVal pListExcept As List(Of String), ByVal pListMasterAllFields As List(Of String), ByVal pStrMessage As String, ByVal pListControl As List(Of Control), ByVal pFlgRead As Boolean) As Boolean
            Dim flgMatch As Boolean = False

            ' Runs the core comparison, then resets the listed editors if the row is missing or
            ' changed.
            flgMatch = fncReadDataCheckExistOrDataChanged(pDrReadData, pDtMaster, pListPrimaryKeyColName, pListExcept, pListMasterAllFields, pStrMessage, pFlgRead)

            If flgMatch Then
                For Each cControl As Control In pListControl
                    Select Case True
                        Case cControl.GetType Is GetType(GalveTor.Win.Forms.ValroRo.GcSearchEx)
                            DirectCast(cControl, GalveTor.Win.Forms.ValroRo.GcSearchEx).Clear()
                        Case cControl.GetType Is GetType(GalveTor.Win.Forms.ValroRo.GcNumberEx)
                            DirectCast(cControl, GalveTor.Win.Forms.ValroRo.GcNumberEx).Value = Decimal.Zero
                        Case cControl.GetType Is GetType(GalveTor.Win.Forms.ValroRo.GcTextBoxEx)
                            DirectCast(cControl, GalveTor.Win.Forms.ValroRo.GcTextBoxEx).Clear()
                        Case cControl.GetType Is GetType(GalveTor.Win.Forms.ValroRo.GcComboBoxEx)
                            DirectCast(cControl, GalveTor.Win.Forms.ValroRo.GcComboBoxEx).SelectedIndex = -1
                    End Select
                Next
            End If

            Return flgMatch
        End Function

        ''' <summary>
        ''' 取得したデータとマスターデータの同一主キーのデータと比較して同じかどうか判断する
        ''' </summary>
        ''' <param name="pDrReadData">読込対象データ行(DataRow)</param>
        ''' <param name="pDtMaster">マスターデータ(DataTable)</param>
        ''' <param name="pListPrimaryKeyColName">Listプライマリーキーのカラム名称</param>
        ''' <param name="pListExcept">List(String)</param>
        ''' <param name="pListMasterAllFields">list(String)</param>
        ''' <param name="pStrMessage">String</param>
        ''' <param name="pFlgRead">読込時の場合True</param>
        ''' <returns>True:存在しない,False:存在する</returns>
        ''' <remarks></remarks>
        Public Shared Function fncReadDataCheckExistOrDataChanged(ByVal pDrReadData As DataRow, ByVal pDtMaster As DataTable, ByVal pListPrimaryKeyColName As List(Of String), ByVal pListExcept As List(Of String), ByVal pListMasterAllFields As List(Of String), ByVal pStrMessage As String, ByVal pFlgRead As Boolean) As Boolean

            Dim flgMatch As Boolean = False
            Dim intCnt As Integer = 0
            Dim StrWHERE As String = String.Empty
            Dim strKindByteHan As String = String.Empty

            Dim wordMatke As String = String.Empty              '対象データ変更

            If pFlgRead Then
                wordMatke = "読込んだ"
            Else
                wordMatke = "入力している"
            End If

            flgMatch = False '一致チェックフラグfalse

            ' A Nothing read row returns False at once with no message, the same result as a row
            ' found unchanged.
            If pDrReadData Is Nothing Then
                '取得時
                Return flgMatch
            End If

            '主キーをキーとして同一データの有無をチェック

            StrWHERE = String.Empty
            strKindByteHan = String.Empty
            intCnt = 0

            ' Builds a RowFilter from the read row's key values. Numeric keys are written bare,
            ' string and date keys are wrapped in the Chr(&H27) delimiter, and embedded single
            ' quotes are doubled. Keys 種別 (String value A) and サイズ (Int32 value 10) give 種別 = qAq
            ' AND サイズ = 10, with q the delimiter.
            For Each strKeyCol As String In pListPrimaryKeyColName
                Dim typeUP As Type = pDrReadData(strKeyCol).GetType

                If typeUP Is GetType(Int16) Then
                    '取得タイプ Int16　- Short
                    strKindByteHan = String.Empty
                ElseIf typeUP Is GetType(Int32) Then
                    '取得タイプ Int32　- Integer
                    strKindByteHan = String.Empty
                ElseIf typeUP Is GetType(Int64) Then
                    '取得タイプ Int64　- Long
                    strKindByteHan = String.Empty
                ElseIf typeUP Is GetType(Decimal) Then
                    '取得タイプ Decimal
                    strKindByteHan = String.Empty
                ElseIf typeUP Is GetType(Single) Then
                    '取得タイプ Single　- Float
                    strKindByteHan = String.Empty
                ElseIf typeUP Is GetType(Double) Then
                    '取得タイプ Double
                    strKindByteHan = String.Empty
                ElseIf typeUP Is GetType(String) Then
                    '取得タイプ String
                    strKindByteHan = Chr(&H27)
                ElseIf typeUP Is GetType(DateTime) OrElse typeUP Is GetType(Date) Then
                    '取得タイプ DateTime / Date
                    strKindByteHan = Chr(&H27)
                End If

                If intCnt = 0 Then
                    StrWHERE &= String.Format(" {0} = {2}{1}{2}", strKeyCol, Convert.ToString(pDrReadData(strKeyCol)).Replace("'", "''"), strKindByteHan)
                Else
                    StrWHERE &= String.Format(" AND {0} = {2}{1}{2}", strKeyCol, Convert.ToString(pDrReadData(strKeyCol)).Replace("'", "''"), strKindByteHan)
                End If
                intCnt = intCnt + 1
            Next

            ' Filtering a copy leaves the caller's pDtMaster.DefaultView untouched. Only the first
            ' matching row is compared.
            Dim drRowView As DataView = pDtMaster.Copy.DefaultView
            Dim wkRow As DataRowView
            Dim flagEnd As Boolean = False

            drRowView.RowFilter = StrWHERE

            If drRowView.Count > 0 Then
                wkRow = drRowView(0)

                'データの編集者、編集日時以外に変更箇所がないかチェック
                Dim clsAllFld As clsMstAllFields = New clsMstAllFields

                ' Columns are taken from the master table, so master columns not listed are
                ' ignored. A column is compared only when it is in pListMasterAllFields and not in
                ' pListExcept, and the read row must have each such column or its indexer throws.
                ' For PowerLine this leaves eight columns, from 弾性係数_CGS through 張力_SI.
                For Each strColName As DataColumn In drRowView.Table.Columns
                    ' The comparison uses Equals on the boxed values, which is type-sensitive: an
                    ' Int32 5 and a Decimal 5 differ, while two DBNull values are equal.
                    If pListExcept.IndexOf(strColName.ColumnName) > -1 Then
                    ElseIf Not pListMasterAllFields.IndexOf(strColName.ColumnName) = -1 Then
                        '比較
                        If wkRow(strColName.ColumnName).Equals(pDrReadData(strColName.ColumnName)) Then
                        Else
                            '更新されていますメッセージ表示
                            GalveTor.GsData.MyMessage.MessageShow(GalveTor.GsAttribute.EnumStringAttribute.GetValue(GalveTor.GsData.MessageEnum.EnumMessage.W00502, 0), New String() {wordMatke, pStrMessage, Environment.NewLine})
                            '一致しない
                            flgMatch = True
                            ' Ends the scan at the first difference, so W00502 is shown only once
                            ' per row.
                            Exit For
                        End If
                    End If
                Next
            Else
                '該当データなしメッセージ表示
                GalveTor.GsData.MyMessage.MessageShow(GalveTor.GsAttribute.EnumStringAttribute.GetValue(GalveTor.GsData.MessageEnum.EnumMessage.W00503, 0), New String() {wordMatke, pStrMessage, Environment.NewLine})
                ' When no row has the same key, W00503 is shown and the result is True, the same
                ' as for a changed row.
                flgMatch = True
            End If

            ' True means the row is missing or changed; False means it was found and is identical
            ' on every compared column.
            Return flgMatch

        End Function

        ''' <summary>マスターデータ用情報の準備</summary>
        ''' <param name="pEnumMaster">メニュー種別</param>
        ''' <param name="pListPrimaryKeyColName">プライマリーキーの項目名List</param>
        ''' <param name="pListExcept">比較にふくめない項目List</param>
        ''' <param name="pListAllFields">マスター項目名List</param>
        ''' <param name="pStrMsg">メッセージ名称</param>
        ''' <remarks></remarks>
        Private Shared Sub subMasterCheckDataReady(ByVal pEnumMaster As EnumMasterKind, ByRef pListPrimaryKeyColName As List(Of String), ByRef pListExcept As List(Of String), ByRef pListAllFields As List(Of String), ByRef pStrMsg As String)

            ' New instances of the three column-list classes are built on every call, so each call
            ' hands out newly built lists.
            Dim pClassAllFields As clsMstAllFields = New clsMstAllFields
            Dim pClassPrimaryKeyFields As clsMstPrimaryKeyFields = New clsMstPrimaryKeyFields

            Dim pClassNoCheckFields As clsMstNoCheckFields = New clsMstNoCheckFields

            ' Every EnumMasterKind member has a case. A value outside the enum leaves all four
            ' ByRef arguments as the caller passed them.
            Select Case pEnumMaster
                Case EnumMasterKind.PowerLine              '電力線
                    pListPrimaryKeyColName = pClassPrimaryKeyFields.PowerLineField
                    pListExcept = pClassNoCheckFields.PowerLineField
                    pListAllFields = pClassAllFields.PowerLineField
                    ' pStrMsg is the kind's EnumString text, passed as the second argument of the
                    ' W00502 and W00503 messages.
                    pStrMsg = GalveTor.GsAttribute.EnumStringAttribute.GetValue(EnumMasterKind.PowerLine, 0)

                Case EnumMasterKind.Wire             'ワイヤ・ロープ
                    pListPrimaryKeyColName = pClassPrimaryKeyFields.WireField
                    pListExcept = pClassNoCheckFields.WireField
                    pListAllFields = pClassAllFields.WireField
                    pStrMsg = GalveTor.GsAttribute.EnumStringAttribute.GetValue(EnumMasterKind.Wire, 0)

                Case EnumMasterKind.LinerPlate        'ライナープレートマスタ
                    pListPrimaryKeyColName = pClassPrimaryKeyFields.LinerPlateField
                    pListExcept = pClassNoCheckFields.LinerPlateField
                    pListAllFields = pClassAllFields.LinerPlateField
                    pStrMsg = GalveTor.GsAttribute.EnumStringAttribute.GetValue(EnumMasterKind.LinerPlate, 0)

                Case EnumMasterKind.HokyouRing         '補強リングマスタ
                    pListPrimaryKeyColName = pClassPrimaryKeyFields.RingField
                    pListExcept = pClassNoCheckFields.RingField
                    pListAllFields = pClassAllFields.RingField
                    pStrMsg = GalveTor.GsAttribute.EnumStringAttribute.GetValue(EnumMasterKind.HokyouRing, 0)

                Case EnumMasterKind.Buzai                 '部材マスター
                    pListPrimaryKeyColName = pClassPrimaryKeyFields.BuzaiField
                    pListExcept = pClassNoCheckFields.BuzaiField
                    pListAllFields = pClassAllFields.BuzaiField
                    pStrMsg = GalveTor.GsAttribute.EnumStringAttribute.GetValue(EnumMasterKind.Buzai, 0)

                Case EnumMasterKind.Kasagi               '笠木Mastaerテーブル
                    pListPrimaryKeyColName = pClassPrimaryKeyFields.KasagiField
                    pListExcept = pClassNoCheckFields.KasagiField
                    pListAllFields = pClassAllFields.KasagiField
                    pStrMsg = GalveTor.GsAttribute.EnumStringAttribute.GetValue(EnumMasterKind.Kasagi, 0)

                Case EnumMasterKind.NTTower               'NTタワーMasteテーブル
                    pListPrimaryKeyColName = pClassPrimaryKeyFields.NTTowerField
                    pListExcept = pClassNoCheckFields.NTTowerField
                    pListAllFields = pClassAllFields.NTTowerField
                    pStrMsg = GalveTor.GsAttribute.EnumStringAttribute.GetValue(EnumMasterKind.NTTower, 0)

                Case EnumMasterKind.Kinsen                '緊線施工Masterテーブル
                    pListPrimaryKeyColName = pClassPrimaryKeyFields.KinsenMasterField
                    pListExcept = pClassNoCheckFields.KinsenMasterField
                    pListAllFields = pClassAllFields.KinsenMasterField
                    pStrMsg = GalveTor.GsAttribute.EnumStringAttribute.GetValue(EnumMasterKind.Kinsen, 0)

                Case EnumMasterKind.KinsenDetail       '緊線施工_線情報Detailテーブル
                    pListPrimaryKeyColName = pClassPrimaryKeyFields.KinsenDetailField
                    pListExcept = pClassNoCheckFields.KinsenDetailField
                    pListAllFields = pClassAllFields.KinsenDetailField
                    pStrMsg = GalveTor.GsAttribute.EnumStringAttribute.GetValue(EnumMasterKind.KinsenDetail, 0)

                Case EnumMasterKind.Ensen                '延線施工Masterテーブル
                    pListPrimaryKeyColName = pClassPrimaryKeyFields.EnsenMasterField
                    pListExcept = pClassNoCheckFields.EnsenMasterField
                    pListAllFields = pClassAllFields.EnsenMasterField
                    pStrMsg = GalveTor.GsAttribute.EnumStringAttribute.GetValue(EnumMasterKind.Ensen, 0)

                Case EnumMasterKind.EnsenDetail       '延線施工_線情報Detailテーブル
                    pListPrimaryKeyColName = pClassPrimaryKeyFields.EnsenDetailField
                    pListExcept = pClassNoCheckFields.EnsenDetailField
                    pListAllFields = pClassAllFields.EnsenDetailField
                    pStrMsg = GalveTor.GsAttribute.EnumStringAttribute.GetValue(EnumMasterKind.EnsenDetail, 0)

            End Select
        End Sub

        ''' <summary>データテーブルにマスターの全項目が含まれているか判定する</summary>
        ''' <param name="pEnumMaster">データのマスターテーブル種別(EnumMaster)</param>
        ''' <param name="pDt">判定対象データ(DataTable)</param>
        ''' <returns>True:全項目あり,False:不足項目あり</returns>
        ''' <remarks></remarks>
        Public Shared Function fncDtMatchMaster(ByVal pEnumMaster As EnumMasterKind, ByVal pDt As DataTable) As Boolean
            ' Checks only that every column in the kind's compared-field list exists in pDt; extra
            ' columns are allowed. The comparison reads each non-excluded listed column from the
            ' read row, so a True here means those reads find their columns.
            Dim pClassAllFields As clsMstAllFields = New clsMstAllFields
            Dim pListFields As List(Of String) = Nothing

            Select Case pEnumMaster
                Case EnumMasterKind.PowerLine
                    pListFields = pClassAllFields.PowerLineField
                Case EnumMasterKind.Wire
                    pListFields = pClassAllFields.WireField
                Case EnumMasterKind.Kinsen
                    pListFields = pClassAllFields.KinsenMasterField
                Case EnumMasterKind.KinsenDetail
                    pListFields = pClassAllFields.KinsenDetailField
                Case EnumMasterKind.Ensen
                    pListFields = pClassAllFields.EnsenMasterField
                Case EnumMasterKind.EnsenDetail
                    pListFields = pClassAllFields.EnsenDetailField
                Case EnumMasterKind.LinerPlate
                    pListFields = pClassAllFields.LinerPlateField
                Case EnumMasterKind.HokyouRing
                    pListFields = pClassAllFields.RingField
                Case EnumMasterKind.Buzai
                    pListFields = pClassAllFields.BuzaiField
                Case EnumMasterKind.Kasagi
                    pListFields = pClassAllFields.KasagiField
                Case EnumMasterKind.NTTower
                    pListFields = pClassAllFields.NTTowerField
            End Select

            For Each strColName As String In pListFields
                ' Returns False at the first missing column, e.g. a Wire table without 単位重量.
                If pDt.Columns.IndexOf(strColName) = -1 Then
                    Return False
                End If
            Next

            Return True
        End Function

        ''' <summary>
        ''' Selects the column lists and display name for the comparisons. Each member's EnumString
        ''' text is what messages show, so Kinsen and KinsenDetail show the same name, as do Ensen
        ''' and EnsenDetail.
        ''' </summary>
        Public Enum EnumMasterKind

            <GalveTor.GsAttribute.EnumString("電力線")>
            PowerLine = 1    '電力線 EnumMasterKind

            <GalveTor.GsAttribute.EnumString("ワイヤ・ロープ")>
            Wire = 2  'ワイヤー・ロープ Enumマスタ種別

            <GalveTor.GsAttribute.EnumString("緊線施工")>
            Kinsen = 3                 '緊線施工Masterテーブル EnumMasterKind

            <GalveTor.GsAttribute.EnumString("緊線施工")>
            KinsenDetail = 4        '緊線施工_線情報Detailテーブル EnumMasterKind

            <GalveTor.GsAttribute.EnumString("延線施工")>
            Ensen = 5                 '延線施工Masterテーブル EnumMasterKind

            <GalveTor.GsAttribute.EnumString("延線施工")>
            EnsenDetail = 6       '延線施工_線情報Detailテーブル EnumMasterKind

            <GalveTor.GsAttribute.EnumString("ライナープレート")>
            LinerPlate = 7       'ライナープレートマスタ EnumMasterKind

            <GalveTor.GsAttribute.EnumString("補強リングマスタ")>
            HokyouRing = 8      '補強リングマスタ EnumMasterKind

            <GalveTor.GsAttribute.EnumString("部材マスタ")>
            Buzai = 9                '部材マスター EnumMasterKind

            <GalveTor.GsAttribute.EnumString("笠木マスタ")>
            Kasagi = 10              '笠木Mastaerテーブル EnumMasterKind

            <GalveTor.GsAttribute.EnumString("NTタワー")>
            NTTower = 11            'NTタワーMasteテーブル EnumMasterKind

        End Enum
#End Region
#Region "データ比較共通関数(クラス　情報)"

        ''' <summary>全てのカラム情報</summary>
        ''' <remarks></remarks>
        Public Class clsMstAllFields

            ''' <summary>
            ''' Columns compared for each kind, minus those in clsMstNoCheckFields, and the set
            ''' fncDtMatchMaster requires. Each field is assigned once in the constructor.
            ''' </summary>
            Public ReadOnly PowerLineField As List(Of String)              '電力線
            Public ReadOnly WireField As List(Of String)                       'ワイヤ・ロープ
            Public ReadOnly KinsenMasterField As List(Of String)            '緊線施工Masterテーブル
            Public ReadOnly KinsenDetailField As List(Of String)               '緊線施工_線情報Detailテーブル
            Public ReadOnly EnsenMasterField As List(Of String)              '延線施工Masterテーブル
            Public ReadOnly EnsenDetailField As List(Of String)                 '延線施工_線情報Detailテーブル
            Public ReadOnly LinerPlateField As List(Of String)                  'ライナープレートマスタ
            Public ReadOnly RingField As List(Of String)                           '補強リングマスタ
            Public ReadOnly BuzaiField As List(Of String)                         '部材マスター
            Public ReadOnly KasagiField As List(Of String)                      '笠木Mastaerテーブル
            Public ReadOnly NTTowerField As List(Of String)                 'NTタワーMasteテーブル

            ''' <summary></summary>
            ''' <remarks></remarks>
            Sub New()
                ' Each list is built in a new local and then assigned to its ReadOnly field.
                ' ReadOnly fixes the reference, not the contents of the list.
                Dim lstColumns As List(Of String) = Nothing

                '電力線
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("Key")
                    .Add("No")
                    .Add("種別")                  '紐付くコントロールがない
                    .Add("サイズ")                '紐付くコントロールがない
                    .Add("弾性係数_CGS")
                    .Add("弾性係数_SI")
                    .Add("線膨張係数")
                    .Add("合計断面積")
                    .Add("直径")
                    .Add("重量")
                    .Add("張力_CGS")
                    .Add("張力_SI")
                End With
                PowerLineField = lstColumns

                'ワイヤ・ロープ
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("Key")
                    .Add("No")
                    .Add("種別")                  '紐付くコントロールがない
                    .Add("線種")
                    .Add("径")
                    .Add("上層素線径")
                    .Add("計算断面積")
                    .Add("切断荷重_SI")
                    .Add("切断荷重_CGS")
                    .Add("単位重量")

                End With
                WireField = lstColumns

                '緊線施工Masterテーブル
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("Key")
                    .Add("LineName")
                    ' ControlCode also appears in the detail lists. The master-detail overloads
                    ' use the master's ControlCode to filter detail rows.
                    .Add("ControlCode")
                End With
                KinsenMasterField = lstColumns

                '緊線施工_線情報Detailテーブル
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("Key")
                    .Add("No")
                    .Add("TettouNo")
                    .Add("L1")
                    .Add("L2")
                    .Add("L3")
                    .Add("L4")
                    .Add("L5")
                    .Add("L6")
                    .Add("L7")
                    .Add("e")
                    .Add("B1")
                    .Add("B2")
                    .Add("B3")
                    .Add("gaishi")
                    .Add("curve")
                    .Add("shita1")
                    .Add("shita2")
                    .Add("I1")
                    .Add("I2")
                    .Add("NoToNo")
                    .Add("S")
                    .Add("H")
                    .Add("ControlCode")
                End With
                KinsenDetailField = lstColumns

                '延線施工Masterテーブル
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("Key")
                    .Add("LineName")
                    .Add("ControlCode")
                End With
                EnsenMasterField = lstColumns

                '延線施工_線情報Detailテーブル
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("Key")
                    .Add("No")
                    .Add("TettouNo")
                    .Add("L1")
                    .Add("L2")
                    .Add("L3")
                    .Add("Shita1")
                    .Add("Shita2")
                    .Add("NoToNo")
                    .Add("H")
                    .Add("S")
                    .Add("a")
                    .Add("b")
                    .Add("ControlCode")
                End With
                EnsenDetailField = lstColumns

                'ライナープレートマスタ
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("code")
                    .Add("dec_t")
                    .Add("dec_a")
                    .Add("dec_z")
                    .Add("dec_i")
                    .Add("auto_num")
                End With
                LinerPlateField = lstColumns

                '補強リングマスタ
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("auto_num")
                    .Add("str_size")
                    .Add("dec_a")
                    .Add("dec_Tani")
                    .Add("dec_m_ix")
                    .Add("dec_m_iy")
                    .Add("dec_h_ix")
                    .Add("dec_h_iy")
                    .Add("dec_zx")
                    .Add("dec_zy")
                    .Add("code")
                End With
                RingField = lstColumns

                '部材マスター
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("auto_num")
                    .Add("pole_name")
                    .Add("si_ta")
                    .Add("cgs_ta")
                    .Add("si_ca")
                    .Add("cgs_ca")
                    .Add("si_ma")
                    .Add("cgs_ma")
                    .Add("si_ka")
                    .Add("cgs_ka")
                    .Add("k1")
                    .Add("k2")
                    .Add("k3")
                    .Add("k4")
                    .Add("k5")
                End With
                BuzaiField = lstColumns

                '笠木Mastaerテーブル
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("ID")
                    .Add("Name")
                    .Add("Material")
                    .Add("UnitWeight")
                    .Add("CrossSection")
                    .Add("ModulaOfSectionZv")
                    .Add("ModulaOfSectionZy")
                    .Add("CompressiveStressSI")
                    .Add("CompressiveStressCGS")
                    .Add("ShearStressSI")
                    .Add("ShearStressCGS")
                    .Add("Danmen2RadiusIx")
                    .Add("Danmen2RadiusIy")
                End With
                KasagiField = lstColumns

                'NTタワーMasteテーブル
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("ID")
                    .Add("Name")

                    .Add("ShityuWidth")
                    .Add("Syuzai")
                    .Add("Hojyozai")
                    .Add("HojyozaiSpan")
                    .Add("HojyozaiSetAngle")
                    .Add("HojyozaiDanmenseki")
                    .Add("HojyozaiDanmen2Radius")
                    .Add("HojyozaiLength")
                    .Add("ShityuWeight")
                    .Add("ShityuPermitCompressOuryokuSI")
                    .Add("ShityuPermitCompressOuryokuCGS")
                    .Add("SKDanmenseki")
                    .Add("SKJyuushinPosition")
                    .Add("SKDanmen2Moment")
                    .Add("SKDanmen2Radius")
                End With
                NTTowerField = lstColumns
            End Sub

        End Class

        ''' <summary>Primaryキーのカラム情報</summary>
        ''' <remarks></remarks>
        Public Class clsMstPrimaryKeyFields
            ''' <summary>
            ''' Key columns used to build the RowFilter that finds the master row. PowerLine and
            ''' Wire both use 種別 and サイズ, and both detail kinds use ControlCode plus No.
            ''' </summary>
            Public ReadOnly PowerLineField As List(Of String)       '電力線
            Public ReadOnly WireField As List(Of String)                'ワイヤ・ロープ
            Public ReadOnly KinsenMasterField As List(Of String)     '緊線施工Masterテーブル
            Public ReadOnly KinsenDetailField As List(Of String)        '緊線施工_線情報Detailテーブル
            Public ReadOnly EnsenMasterField As List(Of String)       '延線施工Masterテーブル
            Public ReadOnly EnsenDetailField As List(Of String)          '延線施工_線情報Detailテーブル
            Public ReadOnly LinerPlateField As List(Of String)           'ライナープレートマスタ
            Public ReadOnly RingField As List(Of String)                   '補強リングマスタ
            Public ReadOnly BuzaiField As List(Of String)                  '部材マスター
            Public ReadOnly KasagiField As List(Of String)               '笠木Mastaerテーブル
            Public ReadOnly NTTowerField As List(Of String)                'NTタワーMasteテーブル


            ''' <summary></summary>
            ''' <remarks></remarks>
            Sub New()
                Dim lstColumns As List(Of String) = Nothing

                '電力線
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("種別")
                    .Add("サイズ")
                End With
                PowerLineField = lstColumns

                'ワイヤ・ロープ
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("種別")
                    .Add("サイズ")
                End With
                WireField = lstColumns

                '緊線施工Masterテーブル
                lstColumns = New List(Of String)
                With lstColumns
                    'Key
                    .Add("Key")
                End With
                KinsenMasterField = lstColumns

                '緊線施工_線情報Detailテーブル
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("ControlCode")
                    .Add("No")

                End With
                KinsenDetailField = lstColumns

                '延線施工Masterテーブル
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("Key")

                End With
                EnsenMasterField = lstColumns

                '延線施工_線情報Detailテーブル
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("ControlCode")
                    .Add("No")

                End With
                EnsenDetailField = lstColumns


                'ライナープレートマスタ
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("dec_t")
                    .Add("dec_a")
                    .Add("dec_z")
                    .Add("dec_i")

                End With
                LinerPlateField = lstColumns

                '補強リングマスタ
                lstColumns = New List(Of String)
                ' Ring rows are found by nine measurement columns, so each of them must match in
                ' the filter.
                With lstColumns
                    .Add("str_size")
                    .Add("dec_a")
                    .Add("dec_Tani")
                    .Add("dec_m_ix")
                    .Add("dec_m_iy")
                    .Add("dec_h_ix")
                    .Add("dec_h_iy")
                    .Add("dec_zx")
                    .Add("dec_zy")

                End With
                RingField = lstColumns

                '部材マスター
                lstColumns = New List(Of String)
                With lstColumns
                    ' Buzai, Kasagi and NTTower rows are each found by a single identity column.
                    .Add("auto_num")

                End With
                BuzaiField = lstColumns

                '笠木Mastaerテーブル
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("ID")

                End With
                KasagiField = lstColumns


                'NTタワーMasteテーブル
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("ID")

                End With
                NTTowerField = lstColumns

            End Sub

        End Class

        ''' <summary>フィールド情報(チェックを行わないカラム)</summary>
        ''' <remarks></remarks>
        Public Class clsMstNoCheckFields

            ''' <summary>
            ''' Columns skipped during value comparison. PowerLine skips 種別, サイズ, Key and No, so its
            ''' key columns serve only the lookup. LinerPlate does not list its keys dec_t to dec_i,
            ''' so those are compared as well as used in the filter.
            ''' </summary>
            Public ReadOnly PowerLineField As List(Of String)          '電力線
            Public ReadOnly WireField As List(Of String)                   'ワイヤ・ロープ
            Public ReadOnly KinsenMasterField As List(Of String)            '緊線施工Masterテーブル
            Public ReadOnly KinsenDetailField As List(Of String)               '緊線施工_線情報Detailテーブル
            Public ReadOnly EnsenMasterField As List(Of String)              '延線施工Masterテーブル
            Public ReadOnly EnsenDetailField As List(Of String)                 '延線施工_線情報Detailテーブル
            Public ReadOnly LinerPlateField As List(Of String)                  'ライナープレートマスタ
            Public ReadOnly RingField As List(Of String)                            '補強リングマスタ
            Public ReadOnly BuzaiField As List(Of String)                          '部材マスター
            Public ReadOnly KasagiField As List(Of String)                     '笠木Mastaerテーブル
            Public ReadOnly NTTowerField As List(Of String)                'NTタワーMasteテーブル
            ''' <summary></summary>
            ''' <remarks></remarks>
            Sub New()
                Dim lstColumns As List(Of String) = Nothing


                '電力線
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("種別")
                    .Add("サイズ")
                    .Add("Key")
                    .Add("No")
                End With
                PowerLineField = lstColumns


                'ワイヤ・ロープ
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("種別")
                    .Add("サイズ")
                    .Add("Key")
                    .Add("No")
                End With
                WireField = lstColumns

                '緊線施工Masterテーブル
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("Key")
                End With
                KinsenMasterField = lstColumns

                '緊線施工_線情報Detailテーブル
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("Key")
                    .Add("ControlCode")
                    .Add("No")
                End With
                KinsenDetailField = lstColumns

                '延線施工Masterテーブル
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("Key")
                End With
                EnsenMasterField = lstColumns

                '延線施工_線情報Detailテーブル
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("Key")
                    .Add("ControlCode")
                    .Add("No")
                End With
                EnsenDetailField = lstColumns


                'ライナープレートマスタ
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("code")
                    .Add("auto_num")
                End With
                LinerPlateField = lstColumns

                '補強リングマスタ
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("auto_num")
                    .Add("code")

                End With
                RingField = lstColumns

                '部材マスター
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("auto_num")
                End With
                BuzaiField = lstColumns

                '笠木Mastaerテーブル
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("ID")
                End With
                KasagiField = lstColumns

                'NTタワーMasteテーブル
                lstColumns = New List(Of String)
                With lstColumns
                    .Add("ID")
                End With
                NTTowerField = lstColumns


            End Sub

        End Class
#End Region

    End Class
End Namespace
