' Extends the MultiRow text cell so that characters Shift_JIS cannot represent are removed at
' three points: when the value is formatted for display, when edited text is parsed back, and
' while typing in the editing control named by EditType. InitializeEditingControl copies the
' cell's flag to that control and TerminateEditingControl resets it afterward. Removal is done by
' ShareMethods.RemoveNonShiftJISChars; if it throws, the value is left as it was. Help messages,
' TargetCell validation, cloning and the input-check type work as in the check-box cell.
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.MultiRow.InputMan
Imports GalveTor.Share
Imports GalveTor.Win.Forms.ValroRo
Imports GalveTor.Win.Forms.GsHelp
Imports GalveTor.Win.Forms.GsCheck

Namespace Win.Forms.GSMultiRow.InputMan
    <System.ComponentModel.LicenseProvider(GetType(System.ComponentModel.LicenseProvider))> _
    Public Class GcTextBoxCellEx : Inherits GcTextBoxCell
        Implements IHelpMessageCell, INonShiftJISManaged, IInputCheck

#Region " Variables "
        ''' <summary>
        ''' True by default, so stripping is on unless turned off; the ShouldSerialize and Reset
        ''' methods below treat True as the default.
        ''' </summary>
        Private _IsNonShiftJISCharRemove As Boolean = True
        Private _ExplaintText As String = String.Empty
        Private _CellName As String = String.Empty
        Private _OverWriteLimitMessage As String = String.Empty
        Private _TargetCell As GrapeCity.Win.MultiRow.Cell = Nothing
#End Region

#Region " Constructor "
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal initialization As Boolean)
            MyBase.New(initialization)
        End Sub
#End Region

#Region " Properties "

        ' TextBoxExEditingControl を利用する
        Public Overrides ReadOnly Property EditType() As System.Type
            Get
                ' MultiRow creates an editing control of this type for the cell, which lets
                ' InitializeEditingControl cast it and filters text while the user types.
                Return GetType(GcTextBoxExEditingControl)
            End Get
        End Property

        ''' <summary>
        ''' Shift_JIS で表現できない文字を許容しない場合は True を設定します。
        ''' </summary>
        ''' <remarks>NonShiftJISCharcter にはデフォルトに True を設定します。</remarks>
        <System.ComponentModel.Category("MyProperty")> _
        <System.ComponentModel.Description("Shift_JIS で表現できない文字を許容しない場合は True を設定します。")> _
        <System.ComponentModel.Browsable(False)> _
        Public Property IsNonShiftJISCharRemove() As Boolean Implements INonShiftJISManaged.IsNonShiftJISCharRemove
            Get
                Return Me._IsNonShiftJISCharRemove
            End Get
            Set(ByVal value As Boolean)
                Me._IsNonShiftJISCharRemove = value
            End Set
        End Property
        'ShouldSerializeメソッド
        Private Function ShouldSerializeIsNonShiftJISCharRemove() As Boolean
            ' Persisted only when False, the non-default value; TerminateEditingControl uses the
            ' same test to decide whether to reset the control.
            Return Not (Me._IsNonShiftJISCharRemove)
        End Function
        Protected Sub ResetIsNonShiftJISCharRemove()
            ' Restores the default True directly on the field.
            Me._IsNonShiftJISCharRemove = True
        End Sub

        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property AutoCreateLimitMessage() As String Implements IHelpMessageCell.AutoCreateLimitMessage
            Get
                ' Computed again on every read and never stored; hidden from the property grid.
                Return HelpMessage.GetScopeString(Me)
            End Get
        End Property

        <System.ComponentModel.Category("MyPropertyHelp")> _
        <System.ComponentModel.Description("入力内容の説明などを取得/設定します。")> _
        <System.ComponentModel.DefaultValue("")> _
        Public Property ExplaintText() As String Implements IHelpMessageCell.ExplaintText
            Get
                Return Me._ExplaintText
            End Get
            Set(ByVal value As String)
                Me._ExplaintText = value
            End Set
        End Property

        <System.ComponentModel.Category("MyPropertyHelp")> _
        <System.ComponentModel.Description("項目の用途を表す名称を取得/設定します。")> _
        <System.ComponentModel.DefaultValue("")> _
        Public Property CellName() As String Implements IHelpMessageCell.ItemName
            Get
                Return Me._CellName
            End Get
            Set(ByVal value As String)
                Me._CellName = value
            End Set
        End Property

        <System.ComponentModel.Category("MyPropertyHelp")> _
        <System.ComponentModel.Description("何らかの制限を通知するためのメッセージを取得/設定します。指定した場合自動生成される範囲より優先されます。")> _
        <System.ComponentModel.DefaultValue("")> _
        Public Property OverWriteLimitMessage() As String Implements IHelpMessageCell.OverWriteLimitMessage
            Get
                Return Me._OverWriteLimitMessage
            End Get
            Set(ByVal value As String)
                Me._OverWriteLimitMessage = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)> _
        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
        Public Shadows Property Scope() As ValueScope Implements IHelpMessageCell.Scope
            Get
                ' Always Nothing, and the setter discards its value; this satisfies the interface
                ' while being hidden from the grid and code completion.
                Return Nothing
            End Get
            Set(ByVal value As ValueScope)
                '未定義
            End Set
        End Property

        <System.ComponentModel.Category("MyPropertyHelp")> _
        <System.ComponentModel.Description("生成したヘルプメッセージを実際に表示させるセルを取得/設定します。RowSection以外のセルを指定してください。")> _
        Public Property TargetCell() As GrapeCity.Win.MultiRow.Cell Implements GalveTor.Win.Forms.GsHelp.IHelpMessageCell.TargetCell
            Get
                Return Me._TargetCell
            End Get
            Set(ByVal value As GrapeCity.Win.MultiRow.Cell)
                ' Nothing and cells without a section are accepted; only a section whose exact
                ' runtime type is Row is rejected.
                If Not (value Is Nothing) Then
                    If Not value.Section Is Nothing Then
                        If value.Section.GetType Is GetType(GrapeCity.Win.MultiRow.Row) Then
                            Throw New ArgumentException("Rowセクションのセルを指定する事はできません。", "value")
                        End If
                    End If
                End If
                Me._TargetCell = value
            End Set
        End Property
        'ShouldSerializeメソッド
        Private Function ShouldSerializeTargetCell() As Boolean
            ' The target is persisted only when it is set.
            Return Not (Me.TargetCell Is Nothing)
        End Function
        Protected Sub ResetTargetCell()
            Me.TargetCell = Nothing
        End Sub

#End Region

#Region " Event "
        Protected Overrides Sub OnEnter(ByVal e As GrapeCity.Win.MultiRow.CellEventArgs)

            Dim sourceCell As GrapeCity.Win.MultiRow.Cell = GcMultiRowExBase.GetCell(Me.GcMultiRow, e)
            ' Help is set before the base OnEnter so base handlers already see it; OnLeave clears
            ' it the same way.
            HelpMessage.SetHelpMessage(sourceCell, True)

            MyBase.OnEnter(e)
        End Sub
        Protected Overrides Sub OnLeave(ByVal e As GrapeCity.Win.MultiRow.CellEventArgs)

            Dim sourceCell As GrapeCity.Win.MultiRow.Cell = GcMultiRowExBase.GetCell(Me.GcMultiRow, e)
            HelpMessage.SetHelpMessage(sourceCell, False)

            MyBase.OnLeave(e)
        End Sub
#End Region

#Region " Override Event ( Shift_JIS文字セットチェック ) "

        ''' <summary>
        ''' DebuggerStepThrough keeps the debugger from stepping into this method.
        ''' </summary>
        <System.Diagnostics.DebuggerStepThrough()> _
        Protected Overrides Sub OnCellFormatting(ByVal e As GrapeCity.Win.MultiRow.CellFormattingEventArgs)

            ' Shift_JIS 文字セット 削除チェックを行う場合
            If Me.IsNonShiftJISCharRemove = True Then

                Dim isError As Boolean = False
                Dim isResultChange As Boolean = False
                Dim resultValue As String = String.Empty

                ' Convert.ToString turns Nothing into an empty string. e.Value is replaced only
                ' when stripping changes the text, so a value with nothing to remove keeps its
                ' original object and type. Example: "AB" followed by one character Shift_JIS
                ' cannot represent is shown as "AB".
                Try

                    ' Shift_JIS で変換できない文字を削除
                    resultValue = ShareMethods.RemoveNonShiftJISChars(Convert.ToString(e.Value))

                    ' 更新前と更新後の内容が異なる場合、「文字列が変更された」とみなす
                    If Convert.ToString(e.Value) <> resultValue Then
                        isResultChange = True
                    End If

                Catch ex As Exception
                    ' 変換できなかった場合、無視
                    ' （オリジナルのデータでcommitEditを通過した以上影響はないと考える）
                    ' シリアライズされた値は変換ができない場合もある
                    isError = True

                    ' 確認用
                    DebugMessage("OnCellFormatting", Convert.ToString(e.Value), resultValue)
                End Try

                ' エラーが無い場合
                If isError = False Then

                    ' 文字列が変更された場合
                    If isResultChange = True Then

                        e.Value = resultValue

                    End If
                End If


            End If

            ' MyBase.OnCellFormatting 呼び出し
            MyBase.OnCellFormatting(e)

        End Sub

#End Region

#Region " Override Event ( Shift_JIS文字セットチェック ) "

        ''' <summary>
        ''' Strips only when the flag is True and the edited text differs from the value last
        ''' formatted for this cell, so a value committed again unchanged keeps its characters.
        ''' Example: formatted "abc" and edited "abc" skip stripping. Any exception, including one
        ''' from GetFormattedValue, leaves e.Value as it was parsed. The base is called in every
        ''' case, after any replacement, so it receives the cleaned text.
        ''' </summary>
        Protected Overrides Sub OnCellParsing(ByVal e As GrapeCity.Win.MultiRow.CellParsingEventArgs)

            Dim isError As Boolean = False
            Dim isResultChange As Boolean = False
            Dim prevValue As String = String.Empty
            Dim currValue As String = String.Empty
            Dim resultValue As String = String.Empty

            Try

                ' 直前に確定していた表示値を取得
                prevValue = Convert.ToString(Me.GcMultiRow.GetFormattedValue(e.RowIndex, e.CellIndex))
                ' 編集済み値を取得
                currValue = Convert.ToString(e.Value)

                ' 確定されていた表示値と編集中の値が異なる時かつ Shift_JIS で表現できない文字を削除する場合（ErrorコードMSG7の発生タイミングに対して）
                If prevValue <> currValue AndAlso Me.IsNonShiftJISCharRemove = True Then

                    ' Shift_JIS で変換できない文字を削除
                    resultValue = ShareMethods.RemoveNonShiftJISChars(currValue)

                    ' 更新前と更新後の内容が異なる場合、「文字列が変更された」とみなす
                    If currValue <> resultValue Then
                        isResultChange = True
                    End If

                End If

            Catch ex As Exception
                ' 変換できなかった場合、無視
                ' （オリジナルのデータでcommitEditを通過した以上影響はないと考える）
                ' シリアライズされた値は変換ができない場合もある
                isError = True
            End Try

            ' エラーが無い場合
            If isError = False Then
                ' 文字列が変更された場合
                If isResultChange = True Then

                    e.Value = resultValue

                End If
            End If

            ' MyBase.OnCellParsing 呼び出し
            MyBase.OnCellParsing(e)

        End Sub

#End Region

#Region " Override Overrides Clone メソッド "

        ''' <summary>
        ''' Also copies IsNonShiftJISCharRemove and the input-check type; TargetCell is shared by
        ''' reference and checked again by its setter.
        ''' </summary>
        Public Overrides Function Clone() As Object

            Dim cloneCell As GcTextBoxCellEx = Nothing
            cloneCell = DirectCast(MyBase.Clone, GcTextBoxCellEx)

            cloneCell.ExplaintText = Me.ExplaintText
            cloneCell.CellName = Me.CellName
            cloneCell.OverWriteLimitMessage = Me.OverWriteLimitMessage
            cloneCell.TargetCell = Me.TargetCell
            cloneCell.IsNonShiftJISCharRemove = Me.IsNonShiftJISCharRemove
            cloneCell.InputCheckProcess = Me.InputCheckProcess

            Return cloneCell
        End Function

#End Region

#Region " Override InitializeEditingControl メソッド "

        Protected Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal formattedValue As Object, ByVal style As GrapeCity.Win.MultiRow.CellStyle)
            ' Depends on EditType: if the editing control were not a GcTextBoxExEditingControl,
            ' pEditBase would be Nothing and the next line would throw.
            Dim pEditBase As GcTextBoxExEditingControl = TryCast(Me.GcMultiRow.EditingControl, GcTextBoxExEditingControl)

            ' The flag is pushed before the base initialization, so the control already carries
            ' this cell's setting while the base sets it up.
            pEditBase.IsNonShiftJISCharRemove = Me.IsNonShiftJISCharRemove
            MyBase.InitializeEditingControl(rowIndex, formattedValue, style)
        End Sub

#End Region

#Region " Override TerminateEditingControl メソッド "

        Protected Overrides Sub TerminateEditingControl(ByVal rowIndex As Integer)

            MyBase.TerminateEditingControl(rowIndex)

            Dim pEditBase As GcTextBoxExEditingControl = TryCast(Me.GcMultiRow.EditingControl, GcTextBoxExEditingControl)
            ' Runs only when this cell's flag is False. InitializeEditingControl set the control
            ' to False, so toggling returns it to True, the control's own default. The toggle
            ' assumes the control still holds the value set at initialization; with the default
            ' True, nothing is changed.
            If Me.ShouldSerializeIsNonShiftJISCharRemove Then
                pEditBase.IsNonShiftJISCharRemove = Not (pEditBase.IsNonShiftJISCharRemove)
            End If

        End Sub

#End Region

#Region " DebugMessage "

        ''' <summary>
        ''' Conditional("DEBUG") removes every call to this method from builds that do not define
        ''' DEBUG.
        ''' </summary>
        <System.Diagnostics.Conditional("DEBUG")> _
        Private Sub DebugMessage(ByVal pMethodsName As String, _
                                 ByVal pBeforeValue As String, _
                                 ByVal pAfterValue As String)

            Dim resumetext As String = String.Empty

            resumetext &= String.Format("{0}.{1}：独自テキスト改変処理に失敗しました。★デバッグメモ★", Me.Name, pMethodsName) & Environment.NewLine
            resumetext &= String.Format("　BeforeValue：{0}", pBeforeValue) & Environment.NewLine
            resumetext &= String.Format("　AfterValue ：{0}", pAfterValue) & Environment.NewLine & Environment.NewLine

        End Sub

#End Region

#Region " Property InputCheckProcess "

        <System.ComponentModel.Category("MyPropertyInputCheck"), _
         System.ComponentModel.Description("入力値チェックの実行タイプを取得/設定します。"), _
         System.ComponentModel.DefaultValue(EnumCheckProcessType.IsNone)> _
        Public Property InputCheckProcess() As EnumCheckProcessType Implements IInputCheck.InputCheckProcess
            Get
                Return _InputCheckProcess
            End Get
            Set(ByVal value As EnumCheckProcessType)
                _InputCheckProcess = value
            End Set
        End Property
        ''' <summary>
        ''' IsNone matches the DefaultValue attribute, so an unchanged setting is not persisted.
        ''' </summary>
        Private _InputCheckProcess As EnumCheckProcessType = EnumCheckProcessType.IsNone

#End Region

    End Class

End Namespace
