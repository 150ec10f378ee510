' Extends the MultiRow grid with drag-and-drop row reordering, acceptance of dropped files
' filtered by extension, help text shown in a separate control, lookup handling for GcSearchCellEx
' cells, numeric checks on GcNumberCellEx input and paste, and cursor movement that can skip
' read-only or disabled cells. Reordering runs from OnMouseDown, which starts DoDragDrop with the
' pressed Row, through OnDragOver and OnSectionPainting to OnDragDrop or OnDragLeave. These share
' _DropDistinationRowIndex, where -1 means no target. Each GcSearchCellEx keeps
' ValueBeforeEditing, which is refreshed on cell enter and end edit and compared during validating
' and end edit to decide which events to raise. The first lookup over all rows runs when the data
' source changes, or is held in GcSearchCellExAllSearchStandby until the grid becomes visible.
Option Explicit On

Imports System.IO
Imports System.ComponentModel
Imports GrapeCity.Win.MultiRow

Namespace Win.Forms.GSMultiRow

    ''' <summary>
    ''' MultiRowの基となるクラスです。
    ''' </summary>
    ''' <remarks></remarks>
    <ToolboxItem(False)> _
    Public Class GcMultiRowExBase
        Inherits GrapeCity.Win.MultiRow.GcMultiRow
        Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl


#Region " フィールドの定義 "

        '----------------------------------------------------------------------
        ' MultiRow起動時検索項目の検索開始実行フラグ（初期値：False）
        '----------------------------------------------------------------------
        Private GcSearchCellExAllSearchStandby As Boolean = False

        '----------------------------------------------------------------------
        ' ReorderPointLinePenSize初期値
        '----------------------------------------------------------------------
        Private ReorderPointLinePenSize As Integer = 1

#End Region

#Region " Event定義 "

        ''' <summary>
        ''' Raised from PopupButton_Click, which OnEditingControlShowing attaches to every child of
        ''' a popup editing control that is not a TextBox. The event data carries the current cell
        ''' position and the editing control, not the button that was clicked.
        ''' </summary>
        <Description("PopupCell及びその派生のButtonがクリックされた時に発生します。")> _
        <Category("MyEvent")> _
        Public Event PopupCellButtonClick(ByVal sender As Object, ByVal e As PopupCellButtonEventArgs)

        ''' <summary>
        ''' Forwarded unchanged from the PopupWindowClosed event of a PopupCellExEditingControl.
        ''' Only the sender is replaced, by this grid.
        ''' </summary>
        <Description("PopupWindowが閉じられた時に結果通知として発生します。" & vbNewLine & _
                     "※「Popup=Formインスタンス」がセットされている場合のみ発生します。「Popup=Type」及び「Popup=CommonDialog」の場合は発生しません。" & vbNewLine & _
                     "　「Popup.DialogResult=OK or Yes」以外の場合も変更値を格納して発生します。e.DialogResultより判断して値を使用してください。")> _
        <Category("MyEvent")> _
        Public Event PopupCellResultNotification(ByVal sender As Object, ByVal e As PopupCellValueEventArgs)

        ''' <summary>
        ''' Raised for side buttons of both GcTextBoxEditingControl and GcDateTimeEditingControl,
        ''' because both are wired to GcTextCell_SideButtonClick.
        ''' </summary>
        <Description("GcTextBoxCell及びその派生のSideButtonがクリックされた時に発生します。" + vbNewLine & _
                     "派生例> GcSearchCellEx")> _
        <Category("MyEvent")> _
        Public Event GcTextBoxCellSideButtonClick(ByVal sender As Object, ByVal e As GcTextBoxSideButtonEventArgs)

        '----------------------------------------------------------------------
        ' GcSearchCellExの編集モード前後の値が異なる場合に発生するイベント
        '----------------------------------------------------------------------
        <Category("MyEvent"), _
         Description("GcSearchCellExが編集モードに入る前と値の検証時で異なる値となっている場合に発生します。")> _
        Public Event GcSearchCellExDifferentFromTextBeforeTheEditing(ByVal sender As Object, ByVal e As CellBeforeAfterTextEventArgs)

        '----------------------------------------------------------------------
        ' GcSearchCellExの編集モード前後の値が異なる場合に確定した場合に発生するイベント
        '----------------------------------------------------------------------
        <Category("MyEvent"), _
         Description("GcSearchCellExが編集モードに入る前と値の検証時で異なる値となり確定された場合に発生します。")> _
        Public Event GcSearchCellExDifferentFromTextBeforeTheEdited(ByVal sender As Object, ByVal e As CellBeforeAfterTextEventArgs)

        ''' <summary>
        ''' Raised only when the search cell's text differs from ValueBeforeEditing, is not empty,
        ''' and GetSearchRows returns zero rows. An empty value never counts as a miss. On the
        ''' validating path it is raised only while an editing control exists.
        ''' </summary>
        <Description("GcSearchCellExで検索処理が実行されたが検索にヒットする情報が存在しなかった場合に発生します。")> _
        <Category("MyEvent")> _
        Public Event GcSearchCellExSearchIsNotMatch(ByVal sender As Object, ByVal e As GcMultiRowExBaseEventArgs)

        '----------------------------------------------------------------------
        ' EditingControlShowing拡張イベント
        '----------------------------------------------------------------------
        <Description("セルを編集するためのコントロールが表示されるときに発生します。" + vbNewLine + _
                     "※本イベントは EditingControlShowingイベント の拡張イベントです。")> _
        <Category("MyEvent")> _
        Public Event EditingControlShowingEx(ByVal sender As Object, ByVal e As CustomEditingControlShowingEventArgs)

        '----------------------------------------------------------------------
        ' EditingControlShowingイベント
        '----------------------------------------------------------------------
        <Description("セルを編集するためのコントロールが表示されるときに発生します。" + vbNewLine + _
                     "※本イベントではなく拡張された EditingControlShowingEx を使用してください。")> _
        <Obsolete("拡張された EditingControlShowingEx を使用してください。")> _
        Public Shadows Event EditingControlShowing(ByVal sender As Object, ByVal e As GrapeCity.Win.MultiRow.EditingControlShowingEventArgs)

        ''' <summary>
        ''' Raised by OnDragDrop when a row to select could be chosen, and by OnDragLeave every
        ''' time, with Cancel True and row and cell index -1. After a drop, Cancel is True only when
        ''' the row to select equals the source row index.
        ''' </summary>
        <Description("「ReorderingFlag = True」の場合、処理が完了したときに発生します。ドラッグしたまま領域外へ出た場合、Cancel = Trueで返ります。")> _
        <Category("MyEvent")> _
        Public Event ReorderingCompleted(ByVal sender As Object, ByVal e As GrapeCity.Win.MultiRow.CellCancelEventArgs)

#End Region

#Region " コンストラクタ "

        ''' <summary>
        ''' Protected Friend, so only code in this assembly or a derived class can create the grid.
        ''' OnNewCellPositionNeeded also casts the instance to GcMultiRowEx.
        ''' </summary>
        Protected Friend Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Property定義 "

        ''' <summary>
        ''' Defaults to True. OnCellMouseClick reads it to decide whether a single click on a
        ''' GcComboBoxCellEx opens its list.
        ''' </summary>
        Private _ComboBoxCellMouseClickShowDropDown As Boolean = True

        <Description("ComboBoxCellへのMouseClick時にDropDownを行うかどうかを指定します。")> _
        <Category("MyProperty")> _
        Public Property ComboBoxCellMouseClickShowDropDown() As Boolean
            Get
                Return Me._ComboBoxCellMouseClickShowDropDown
            End Get
            Set(value As Boolean)
                Me._ComboBoxCellMouseClickShowDropDown = value
            End Set
        End Property
        ''' <summary>
        ''' The designer finds ShouldSerialize and Reset methods by name. Because this returns True
        ''' only when the flag is False, Designer.vb gets a line only when the default True has been
        ''' changed.
        ''' </summary>
        Private Function ShouldSerializeComboBoxCellMouseClickShowDropDown() As Boolean

            Return Not Me._ComboBoxCellMouseClickShowDropDown

        End Function
        ''' <summary>
        ''' Restores True, the value for which ShouldSerialize reports that nothing needs to be
        ''' saved.
        ''' </summary>
        Protected Sub ResetComboBoxCellMouseClickShowDropDown()

            Me._ComboBoxCellMouseClickShowDropDown = True

        End Sub

        ''' <summary>
        ''' Holds the DragDropReordering switch and the drop line colour. Every drag override and
        ''' OnSectionPainting checks DragDropReordering first and otherwise passes straight to the
        ''' base behaviour.
        ''' </summary>
        Private _DragDropReorderingSetting As New GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting()

        <Description("ドラッグ＆ドロップでのMultiRow.Row入れ替え動作を設定します。")> _
        <Category("MyProperty")> _
        Public Property DragDropReorderingSetting As GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting
            Get
                Return Me._DragDropReorderingSetting
            End Get
            Set(value As GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting)
                Me._DragDropReorderingSetting = value
            End Set
        End Property

        ''' <summary>
        ''' Drop target row. OnDragOver sets it to the hovered section index, or to RowCount for a
        ''' drop past the last row. OnSectionPainting draws a line above that row, or below the last
        ''' row when the value equals RowCount. OnDragDrop uses it to pick the row to select. It
        ''' returns to -1 after a drop that selected a row and on drag leave.
        ''' </summary>
        Private _DropDistinationRowIndex As Integer = -1

        ''' <summary>
        ''' Accepted file extensions for OnDragEnter. Nothing or an empty array accepts any file.
        ''' Entries are compared exactly and case-sensitively with Path.GetExtension, which keeps
        ''' the leading dot, so ".csv" matches "a.csv" but "csv" or ".CSV" does not.
        ''' </summary>
        Private _DragDropFileExtensionFormat As String() = Nothing

        ''' <summary>
        ''' AllowDrop=True としたときの受け入れ可能ファイル拡張子を設定、取得します。
        ''' </summary>
        <Description("AllowDrop=Trueとしたときの受け入れ可能ファイル拡張子を設定、取得します。"), _
         DefaultValue(True), _
         Category("MyProperty")> _
        Public Property DragDropFileExtensionFormat As String()
            Get
                Return Me._DragDropFileExtensionFormat
            End Get
            Set(value As String())
                Me._DragDropFileExtensionFormat = value
            End Set
        End Property
        ''' <summary>
        ''' PropertyGridの値変更があったとき、Designer.vb に記述される初期化処理（クリア処理）を可能にします。
        ''' </summary>
        Private Function ShouldSerializeDragDropFileExtensionFormat() As String()

            Return Me._DragDropFileExtensionFormat

        End Function
        ''' <summary>
        ''' Designer.vb の初期化処理（クリア処理）を実行します。
        ''' </summary>
        Protected Sub ResetDragDropFileExtensionFormat()

            ' Nothing means OnDragEnter accepts files of any extension.
            Me._DragDropFileExtensionFormat = Nothing

        End Sub

        ''' <summary>
        ''' 初フォーカス時の現在描画中のセルの「名前」を取得する
        ''' </summary>
        ''' <value>「名前」を返します。</value>
        <Browsable(False)> _
        Public ReadOnly Property FirstDisplayedCurrentOnCellName As String
            Get
                ' Returns the name of the template row cell that is visible, selectable and lowest
                ' in TabIndex, with ties broken by the lower CellIndex through
                ' KeyValuePairOfComparisonAsc. For example, cells A (TabIndex 2), B (TabIndex 0,
                ' not Selectable) and C (TabIndex 1) give "C". The template, not a live row, is
                ' read, so per-row visibility changes are not seen. The result is an empty string
                ' when there is no Template or no candidate cell.
                Dim tName As String = String.Empty
                Dim tSortList As List(Of KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell))
                Dim tCell As GrapeCity.Win.MultiRow.Cell
                Dim tPair As KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell)

                If Me.Template IsNot Nothing Then
                    tSortList = New List(Of KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell))
                    ' Template.Row is cast to Section so that its Cells collection can be
                    ' enumerated like a live row's.
                    For Each tCell In DirectCast(Me.Template.Row, GrapeCity.Win.MultiRow.Section).Cells
                        If tCell.Visible Then
                            ' A visible but non-selectable cell cannot become the current cell, so
                            ' it is left out of the candidate list.
                            If Not tCell.Selectable Then Continue For
                            tSortList.Add(New KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell)(tCell.TabIndex, tCell))
                        End If
                    Next
                    '----------------------------------------------------------
                    ' TabIndexの昇順に並び替える
                    '----------------------------------------------------------
                    tSortList.Sort(AddressOf KeyValuePairOfComparisonAsc)
                    ' The loop exits on its first pass, so it only takes the head of the sorted
                    ' list when the list is not empty.
                    For Each tPair In tSortList
                        tName = tPair.Value.Name
                        Exit For
                    Next
                End If

                '----------------------------------------------------------------------------
                ' SortList.Count 0 の場合は 固定のNew直後の空文字を返します。
                '----------------------------------------------------------------------------
                Return tName

            End Get
        End Property

        ''' <summary>
        ''' Defaults to True. OnNewCellPositionNeeded reads it. When True, a move that lands on a
        ''' read-only or disabled cell is redirected. When False, no cell is skipped.
        ''' </summary>
        Private _MoveCellIsReadOnlyExculudeFlag As Boolean = True

        ''' <summary>
        ''' セル移動の際、ReadOnly=Trueに設定されているセルを除外するかどうかを設定、取得します。
        ''' </summary>
        <Description("セル移動の際、ReadOnly=Trueに設定されているセルを除外するかどうかを設定、取得します。"),
         Category("MyProperty"),
         DefaultValue(True)>
        Public Property MoveCellIsReadOnlyExculudeFlag As Boolean
            Get
                Return Me._MoveCellIsReadOnlyExculudeFlag
            End Get
            Set(value As Boolean)
                Me._MoveCellIsReadOnlyExculudeFlag = value
            End Set
        End Property
        ''' <summary>
        ''' Only a False value is written to Designer.vb, matching the default True.
        ''' </summary>
        Private Function ShouldSerializeMoveCellIsReadOnlyExculudeFlag() As Boolean

            Return Not Me._MoveCellIsReadOnlyExculudeFlag

        End Function
        Protected Sub ResetMoveCellIsReadOnlyExculudeFlag()

            Me._MoveCellIsReadOnlyExculudeFlag = True

        End Sub

        ''' <summary>
        ''' Attributeに応じて自動生成されるコントロール毎の制約メッセージ。
        ''' </summary>
        <Browsable(False)> _
        Public ReadOnly Property AutoCreateLimitMessage() As String Implements GsHelp.IHelpMessage.AutoCreateLimitMessage
            Get
                ' Built on demand by GsHelp.HelpMessage.GetScopeString from this grid, so the text
                ' follows the control's current settings rather than a stored value.
                Return GsHelp.HelpMessage.GetScopeString(DirectCast(Me, Control))
            End Get
        End Property

        ''' <summary>
        ''' Empty by default, matching DefaultValue(""), so the designer writes nothing until text
        ''' is entered.
        ''' </summary>
        Private _ExplaintText As String = String.Empty

        ''' <summary>
        ''' 入力内容の説明などを取得/設定します。
        ''' </summary>
        ''' <value>入力内容の説明などを示す文字列。</value>
        ''' <remarks>マルチラインエディターを開くことで改行なども含めた複数行の文字列を設定することが出来ます。</remarks>
        <DefaultValue(""), _
         Editor(GetType(System.ComponentModel.Design.MultilineStringEditor), _
                GetType(System.Drawing.Design.UITypeEditor)), _
         Category("MyPropertyHelp"), _
         Description("入力内容の説明などを取得/設定します。")> _
        Public Property ExplaintText() As String Implements GsHelp.IHelpMessage.ExplaintText
            Get
                Return Me._ExplaintText
            End Get
            Set(value As String)
                Me._ExplaintText = value
            End Set
        End Property


        ''' <summary>
        ''' Backs ControlName, which implements IHelpMessage.ItemName, so callers using the
        ''' interface see the value under the name ItemName.
        ''' </summary>
        Private _ControlName As String = String.Empty

        ''' <summary>
        ''' 項目の用途を表す名称を取得/設定します。
        ''' </summary>
        <Description("項目の用途を表す名称を取得/設定します。"),
            Category("MyPropertyHelp"),
            DefaultValue("")>
        Public Property ControlName As String Implements GsHelp.IHelpMessage.ItemName
            Get
                Return Me._ControlName
            End Get
            Set(value As String)
                Me._ControlName = value
            End Set
        End Property

        ''' <summary>
        ''' Empty by default. Its own description says it takes priority over the generated range
        ''' text.
        ''' </summary>
        Private _OverWriteLimitMessage As String = String.Empty

        ''' <summary>
        ''' 何らかの制限を通知する為の文字列を取得/設定します。指定した場合自動生成される範囲より優先されます。
        ''' </summary>
        <Description("何らかの制限を通知する為の文字列を取得/設定します。指定した場合自動生成される範囲より優先されます。"), _
         Category("MyPropertyHelp"), _
         DefaultValue(""), _
         Editor(GetType(System.ComponentModel.Design.MultilineStringEditor), _
                GetType(System.Drawing.Design.UITypeEditor))> _
        Public Property OverWriteLimitMessage() As String Implements GsHelp.IHelpMessage.OverWriteLimitMessage
            Get
                Return Me._OverWriteLimitMessage
            End Get
            Set(value As String)
                Me._OverWriteLimitMessage = value
            End Set
        End Property

        <Browsable(False), _
         EditorBrowsable(EditorBrowsableState.Never)> _
        Public Property Scope As ValueScope Implements GsHelp.IHelpMessage.Scope
            Get
                Return Nothing
            End Get
            Set(value As ValueScope)

            End Set
        End Property

        ''' <summary>
        ''' Help output target. When it is set, OnEnter writes the grid's help text into its Text,
        ''' OnCellEnter writes per-cell help, and OnLeave either clears that text or defers clearing
        ''' to the target's own Leave.
        ''' </summary>
        Private _TargetControl As Control = Nothing

        ''' <summary>
        ''' 生成したヘルプメッセージを実際に表示させるコントロールを取得/設定します。
        ''' </summary>
        <Category("MyPropertyHelp"), _
         Description("生成したヘルプメッセージを実際に表示させるコントロールを取得/設定します。")> _
        Public Property TargetControl As Control Implements GsHelp.IHelpMessageControl.TargetControl
            Get
                Return Me._TargetControl
            End Get
            Set(value As Control)
                Me._TargetControl = value
            End Set
        End Property
        ''' <summary>
        ''' PropertyGridの値変更があったとき、Designer.vb に記述される初期化処理（クリア処理）を可能にします。
        ''' </summary>
        Private Function ShouldSerializeTargetControl() As Boolean

            ' The designer writes a TargetControl assignment only when a control has been chosen.
            Return (Not Me.TargetControl Is Nothing)

        End Function
        ''' <summary>
        ''' Designer.vb の初期化処理（クリア処理）を実行します。
        ''' </summary>
        Protected Sub ResetTargetControl()

            ' Goes through the property, so any later change to the setter also applies to a
            ' designer reset.
            Me.TargetControl = Nothing

        End Sub

#End Region

#Region " イベント定義 "

        ''' <summary>
        ''' PopupWindow表示用Subボタンがクリックされた時発生するパブリックイベントをキックします。
        ''' </summary>
        ''' <param name="sender">発生元コントロールのインスタンスを返します。</param>
        ''' <param name="e">イベントパラメータを返します。
        ''' </param>
        ''' <remarks>
        ''' PopupCellの場合は自身からPopupボタンのクリックイベントを拾ってPopupButtonClickEventへ引き渡します。
        ''' </remarks>
        Private Sub PopupButton_Click(sender As Object, e As EventArgs)

            ' The event data takes the position from CurrentCellPosition and the control from
            ' EditingControl. The sender, the clicked child control, is not passed on.
            Dim tEventData As New PopupCellButtonEventArgs( _
                                           Me.CurrentCellPosition, _
                                           DirectCast(Me.EditingControl, Control))

            RaiseEvent PopupCellButtonClick(Me, tEventData)

        End Sub

        ''' <summary>
        ''' Popup処理ウィンドウが終了した時呼ばれ、PopupCellResultNotificationをキックします。
        ''' </summary>
        ''' <param name="sender">発生元コントロールのインスタンスを返します。</param>
        ''' <param name="e">イベントパラメータを返します。</param>
        Private Sub PopupWindowClosed(ByVal sender As Object, _
                          ByVal e As PopupCellValueEventArgs)

            ' Subscribers receive the popup's own event data, including its DialogResult,
            ' unchanged.
            RaiseEvent PopupCellResultNotification(Me, e)

        End Sub

        ''' <summary>
        ''' GcTextBoxCetのSideButtonがクリックされた時に発生する汎用イベント
        ''' 派生例> GcSearchCellEx
        ''' </summary>
        ''' <param name="sender">SideButtonクラスをDirectCast(Object → SideButtonBase)して取得。必要なメンバーは更にDirectCastして取得します。</param>
        ''' <param name="e">GcTextBoxSideButtonEventArgsクラスのパラメータを返します。</param>
        ''' <remarks></remarks>
        Private Sub GcTextCell_SideButtonClick(sender As Object, e As EventArgs)

            '--------------------------------------------
            ' 実行するActionのセットが必要な場合は
            ' 派生先でこのPrivateメソッドは使用せず
            ' 自身のClass内で自らがセットしてください。
            '--------------------------------------------
            Dim tItemName As String = String.Empty

            ' ItemName is read only when the current cell implements IHelpMessage. For any other
            ' cell the item name stays an empty string.
            If GalveTor.Share.ShareMethods.IsImplementsInterface(Me.CurrentCell, GetType(GsHelp.IHelpMessage)) Then
                tItemName = DirectCast(Me.CurrentCell, GsHelp.IHelpMessage).ItemName
            End If

            ' The sender is cast to SideButtonBase, so this handler expects to be attached only to
            ' side buttons, as the EditingControlAddEvent overloads do. The row and cell index
            ' come from CurrentCell, not from the button.
            Dim tEventData As New GcTextBoxSideButtonEventArgs( _
                                                                Me.CurrentCell.Name, _
                                                                tItemName, _
                                                                Me.EditingControl, _
                                                                DirectCast(sender, GrapeCity.Win.Editors.SideButtonBase), _
                                                                Me.CurrentCell.RowIndex, _
                                                                Me.CurrentCell.CellIndex _
                                                               )
            '-------------------------------------
            ' parameter値をセットしキックする。
            '-------------------------------------
            RaiseEvent GcTextBoxCellSideButtonClick(Me, tEventData)

        End Sub


#End Region

#Region " オーバーライドイベント定義 "

        ''' <summary>
        ''' 現在のコントロールにおけるマウスダウンが発生したとき発生します。
        ''' </summary>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub OnMouseDown(e As System.Windows.Forms.MouseEventArgs)

            ' When reordering is on, a single left-button press on hit type 3 starts DoDragDrop
            ' with that Row. DoDragDrop runs modally until the drop or cancel, so OnDragOver,
            ' OnDragDrop or OnDragLeave all run before MyBase.OnMouseDown below.
            If Me.DragDropReorderingSetting.DragDropReordering Then
                Dim tHitInfo As GrapeCity.Win.MultiRow.HitTestInfo = Me.HitTest(e.X, e.Y)

                If e.Clicks <= 1 AndAlso
                   System.Windows.Forms.Control.MouseButtons = System.Windows.Forms.MouseButtons.Left AndAlso
                   tHitInfo.Type = CType(3, GrapeCity.Win.MultiRow.HitTestType) Then

                    ' AllowDrop must be True for the grid to receive drag events for its own drag.
                    ' OnDragDrop and OnDragLeave set it back to False.
                    Me.AllowDrop = True

                    ' The data object is the Row instance itself. OnDragDrop reads it back with
                    ' GetData(GetType(Row)) and takes its Index as the source.
                    Me.DoDragDrop(Me.Rows(tHitInfo.SectionIndex), DragDropEffects.Move)

                End If
            End If

            ' Runs only after any drag started above has finished, so base mouse-down handling
            ' sees the grid after the move.
            MyBase.OnMouseDown(e)

        End Sub

        ''' <summary>
        ''' マウスダウン時ドラッグ中にアニメーションを行うサブルーチン。
        ''' </summary>
        ''' <param name="drgevent"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub OnDragOver(drgevent As System.Windows.Forms.DragEventArgs)

            ' DragEventArgs X and Y are screen coordinates, so they are converted with
            ' PointToClient before HitTest.
            If Me.DragDropReorderingSetting.DragDropReordering Then
                Dim tPos As Point = Me.PointToClient(New Point(drgevent.X, drgevent.Y))
                Dim tHitInfo As GrapeCity.Win.MultiRow.HitTestInfo = Me.HitTest(tPos.X, tPos.Y)
                Dim tFirstDisplayedRowPosition As GrapeCity.Win.MultiRow.CellPosition
                Dim tCurrentRowIndex As Integer = 0

                ' Move is offered for every hit type while reordering, including the scroll areas.
                drgevent.Effect = DragDropEffects.Move

                Select Case tHitInfo.Type
                    ' Over hit type 3 the hovered section becomes the drop target. OnDragDrop
                    ' selects by this value, and OnSectionPainting draws the line above it.
                    Case CType(3, GrapeCity.Win.MultiRow.HitTestType)

                        '----------------------------------------------------------------------------------
                        ' Dropで使用するTargetRowIndexをDragOver時も使用、設定する
                        '----------------------------------------------------------------------------------
                        Me._DropDistinationRowIndex = tHitInfo.SectionIndex

                    ' Over hit type 0 the target becomes RowCount, one past the last index.
                    ' OnSectionPainting turns this into a thicker line under the last row.
                    Case CType(0, GrapeCity.Win.MultiRow.HitTestType)

                        '----------------------------------------------------------------------------------
                        ' MultiRow.Rows の最終位置にドロップする処理
                        '----------------------------------------------------------------------------------
                        Me._DropDistinationRowIndex = Me.RowCount

                    ' Hit type 4 scrolls one row down per DragOver and stops at the last row. For
                    ' example, with RowCount 10, a first displayed row 5 becomes 6, and 9 stays 9.
                    ' The drop target is left unchanged.
                    Case CType(4, GrapeCity.Win.MultiRow.HitTestType)
                        '----------------------------------------------------------------------------------
                        ' 表示位置を1行下へスクロールする
                        '----------------------------------------------------------------------------------

                        tFirstDisplayedRowPosition = Me.FirstDisplayedCellPosition

                        If tFirstDisplayedRowPosition.RowIndex < Me.RowCount - 1 Then
                            tCurrentRowIndex = tFirstDisplayedRowPosition.RowIndex + 1
                        Else
                            tCurrentRowIndex = tFirstDisplayedRowPosition.RowIndex
                        End If

                        Me.FirstDisplayedCellPosition = New GrapeCity.Win.MultiRow.CellPosition(tCurrentRowIndex, tFirstDisplayedRowPosition.CellIndex)

                    ' Hit type 1 scrolls one row up per DragOver. Row 5 becomes 4, and row 0 exits
                    ' at once without scrolling.
                    Case CType(1, GrapeCity.Win.MultiRow.HitTestType)
                        '----------------------------------------------------------------------------------
                        ' 表示位置を1行上へスクロールする
                        '----------------------------------------------------------------------------------

                        tFirstDisplayedRowPosition = Me.FirstDisplayedCellPosition

                        If tFirstDisplayedRowPosition.RowIndex = 0 Then Exit Select
                        ' IIf evaluates both branches and returns Object, which is converted
                        ' implicitly to Integer here. A negative first row would give 0.
                        tCurrentRowIndex = IIf(tFirstDisplayedRowPosition.RowIndex < 0, 0, tFirstDisplayedRowPosition.RowIndex - 1)

                        Me.FirstDisplayedCellPosition = _
                            New GrapeCity.Win.MultiRow.CellPosition( _
                                tCurrentRowIndex, _
                                tFirstDisplayedRowPosition.CellIndex)

                End Select
                '-----------------------------------------------------------------------
                ' MultiRow境界セル単位でアニメーションを行う為Invalidate
                '-----------------------------------------------------------------------
                Me.Invalidate()

            End If

            ' Called whether or not reordering is on, so DragOver subscribers still run after the
            ' effect and target have been set.
            MyBase.OnDragOver(drgevent)

        End Sub

        ''' <summary>
        ''' ドロップした時の処理
        ''' </summary>
        ''' <param name="drgevent"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub OnDragDrop(drgevent As System.Windows.Forms.DragEventArgs)

            ' When reordering is on and the source row differs from the hit section, the row is
            ' moved by copying it to the target and then removing the original. Unbound grids copy
            ' cell values. A DataTable or DataView source copies the DataRow and keeps its
            ' RowState. Afterwards the row to select is chosen from the source and target indexes,
            ' and ReorderingCompleted is raised.
            If Me.DragDropReorderingSetting.DragDropReordering Then
                Dim tCancelEventArgs As GrapeCity.Win.MultiRow.CellCancelEventArgs = Nothing
                Dim tClientPoint As Point = Me.PointToClient(New Point(drgevent.X, drgevent.Y))
                Dim tHitInfo As GrapeCity.Win.MultiRow.HitTestInfo = Me.HitTest(New Point(tClientPoint.X, tClientPoint.Y))
                ' The dragged Row placed into the data object by OnMouseDown is read back here.
                Dim tDropSourceRow As GrapeCity.Win.MultiRow.Row = DirectCast(drgevent.Data.GetData(GetType(GrapeCity.Win.MultiRow.Row)), GrapeCity.Win.MultiRow.Row)
                ' The source index is saved before the move, because inserting and removing rows
                ' changes Index. The selection step at the end compares against this saved value.
                Dim tDropSourceRowIndex As Integer = tDropSourceRow.Index
                Dim tSelectRowIndex As Integer = -1
                Dim tType As Type
                Dim tTempAddRow As Object()
                Dim tIndex As Integer
                Dim tAddDataRow As System.Data.DataRow
                Dim tOriginalDataRow As System.Data.DataRow
                Dim tTableObject As System.Data.DataTable

                '-----------------------------------------------------------------------------------------------------------------
                ' 移動元と移動先が異なる場合のみ処理を行う
                '-----------------------------------------------------------------------------------------------------------------
                If tDropSourceRow.Index <> tHitInfo.SectionIndex Then

                    '-----------------------------------------------------------------------------------------------------------------
                    ' DataBindの有、無、利用タイプを取得する
                    '-----------------------------------------------------------------------------------------------------------------
                    tType = Me.IsEnableDataBindOfType

                    ' Select Case compares Type objects. Case Nothing matches when
                    ' IsEnableDataBindOfType found neither a DataTable nor a DataView, and that
                    ' case is handled as an unbound grid.
                    Select Case tType

                        ' An unbound grid cannot move a row directly, so a new row is built from
                        ' the source row's cell values and the source row is removed afterwards.
                        Case Nothing

                            '-----------------------------------------------------------------------------------------------------------------
                            ' DataBind無し
                            '-----------------------------------------------------------------------------------------------------------------

                            ReDim tTempAddRow(tDropSourceRow.Cells.Count)

                            ' Values are copied in cell index order, which is the order
                            ' Rows.Insert and Rows.Add assign them to the new row's cells.
                            For tIndex = 0 To tDropSourceRow.Cells.Count - 1

                                tTempAddRow(tIndex) = tDropSourceRow.Cells(tIndex).Value

                            Next

                            '-----------------------------------------------------------------------------------------------------------------
                            ' 選択された行移動・挿入処理
                            '-----------------------------------------------------------------------------------------------------------------
                            If Not tHitInfo.SectionIndex = -1 Then
                                ' Insert shifts rows at and after the hit index down by one. For
                                ' example, moving source 5 to target 2 inserts at 2, the source
                                ' row becomes index 6, and it is removed by reference below. The
                                ' newly selected row is taken from the last DragOver target.
                                Me.Rows.Insert(tHitInfo.SectionIndex, tTempAddRow)
                                Me.Rows(Me._DropDistinationRowIndex).Selected = True
                            Else
                                ' A hit index of -1 means the drop was outside any row, so the
                                ' copy is appended and the last row is selected.
                                Me.Rows.Add(tTempAddRow)
                                Me.Rows(Me.RowCount - 1).Selected = True
                            End If

                            ' The removal is by reference through the row's owning grid, so the
                            ' index shift caused by the insert above does not matter.
                            tDropSourceRow.GcMultiRow.Rows.Remove(tDropSourceRow)

                        ' For a bound grid the move is done on the underlying DataTable, and the
                        ' grid follows through binding.
                        Case GetType(System.Data.DataTable), GetType(System.Data.DataView)
                            '-----------------------------------------------------------------------------------------------------------------
                            ' DataBind有
                            '-----------------------------------------------------------------------------------------------------------------
                            tTableObject = Nothing

                            '-----------------------------------------------------------------------------------------------------------------
                            ' 移動・挿入元行情報の取得
                            '-----------------------------------------------------------------------------------------------------------------
                            tOriginalDataRow = DirectCast(tDropSourceRow.DataBoundItem, System.Data.DataRowView).Row

                            '-----------------------------------------------------------------------------------------------------------------
                            ' DataTable取得処理
                            '-----------------------------------------------------------------------------------------------------------------
                            Select Case tType

                                Case GetType(System.Data.DataTable)

                                    ' A DataTable source is used as it is.
                                    tTableObject = DirectCast(Me.DataSource, System.Data.DataTable)

                                Case GetType(System.Data.DataView)

                                    ' For a DataView the row is moved in its Table. If the view
                                    ' has a Sort, that sort, not the insert position, decides
                                    ' where the row appears.
                                    tTableObject = DirectCast(Me.DataSource, System.Data.DataView).Table

                            End Select

                            '-----------------------------------------------------------------------------------------------------------------
                            ' 移動・挿入先行情報の作成・取得
                            '-----------------------------------------------------------------------------------------------------------------
                            tAddDataRow = tTableObject.NewRow

                            ' NewRow gives a row with the table's schema. Every column is copied
                            ' by name from the original, including key columns, before the
                            ' original is removed.
                            For Each tD_Column As System.Data.DataColumn In tTableObject.Columns

                                tAddDataRow(tD_Column.ColumnName) = tOriginalDataRow(tD_Column.ColumnName)

                            Next

                            '-----------------------------------------------------------------------------------------------------------------
                            ' 特定の位置に移動する。
                            '-----------------------------------------------------------------------------------------------------------------

                            Dim tA As Boolean = True

                            ' tA is always True, so this test is simply whether the hit section
                            ' index is not -1.
                            If tA = (Not (tHitInfo.SectionIndex = -1)) Then

                                ' InsertAt places the copy at the hit index in the table's row
                                ' collection. The original is removed after this, as in the
                                ' unbound case.
                                tTableObject.Rows.InsertAt(tAddDataRow, tHitInfo.SectionIndex)

                                '-----------------------------------------------------------------------
                                ' State再設定
                                '-----------------------------------------------------------------------
                                tAddDataRow.AcceptChanges()
                                ' AcceptChanges makes the new row Unchanged, which SetAdded and
                                ' SetModified require. The original state is then put back, so a
                                ' Modified source stays Modified and an Added source stays Added.
                                ' Unchanged stays Unchanged, and the move alone does not look like
                                ' an edit to later change tracking.
                                Select Case tOriginalDataRow.RowState
                                    Case DataRowState.Added
                                        tAddDataRow.SetAdded()
                                    Case DataRowState.Modified
                                        tAddDataRow.SetModified()
                                End Select

                            Else

                                '-----------------------------------------------------------------------------------------------------------------
                                ' 末尾に移動する。
                                '-----------------------------------------------------------------------------------------------------------------
                                tTableObject.Rows.Add(tAddDataRow)

                                '-----------------------------------------------------------------------
                                ' State再設定
                                '-----------------------------------------------------------------------
                                tAddDataRow.AcceptChanges()
                                '-----------------------------------------------------------------------
                                ' 移動元のRowStateを維持する為。
                                '-----------------------------------------------------------------------
                                Select Case tOriginalDataRow.RowState
                                    ' Same state restoration as the insert branch. For example, an
                                    ' Added original gives an Added copy, so a later update still
                                    ' inserts it instead of treating it as existing.
                                    Case DataRowState.Added
                                        tAddDataRow.SetAdded()
                                    Case DataRowState.Modified
                                        tAddDataRow.SetModified()
                                End Select

                            End If

                            '-----------------------------------------------------------------------------------------------------------------
                            ' 元の行は削除する。
                            '-----------------------------------------------------------------------------------------------------------------
                            tTableObject.Rows.Remove(tOriginalDataRow)

                    End Select

                End If

                '-----------------------------------------------------------------------------------------------------------------
                ' アニメーション削除（Invalidate）
                '-----------------------------------------------------------------------------------------------------------------
                Me.AllowDrop = False
                ' The repaint clears the drop line once the target index is reset below. AllowDrop
                ' returns to False so the grid accepts no drops outside a drag it started itself.
                Me.Invalidate()

                '-----------------------------------------------------------------------
                ' 置き換え行の決定
                '-----------------------------------------------------------------------
                Select Case True

                    ' When a row moves up, the target index already points at the moved row. For
                    ' example, source 6 and target 2 select 2. The Min keeps the index within
                    ' RowCount - 1, which covers a target of RowCount.
                    Case tDropSourceRowIndex > Me._DropDistinationRowIndex

                        ' A target of -1 gives -1 here, so no row is selected and no event is
                        ' raised.
                        tSelectRowIndex = Math.Min(Me._DropDistinationRowIndex, Me.RowCount - 1)

                    Case tDropSourceRowIndex < Me._DropDistinationRowIndex

                        ' When a row moves down, removing the source shifts rows up by one, so the
                        ' target minus one is selected. For example, source 1 and target 4 select
                        ' 3. With 5 rows and a target of RowCount 5, row 4 is selected.
                        tSelectRowIndex = Math.Max(Me._DropDistinationRowIndex - 1, 0)

                    Case Else

                        ' Source and target are the same, so the selection returns to the source
                        ' row and Cancel is set below.
                        tSelectRowIndex = tDropSourceRowIndex

                End Select

                ' Runs only when a row was chosen. Otherwise _DropDistinationRowIndex is not reset
                ' here and ReorderingCompleted is not raised.
                If tSelectRowIndex >= 0 Then

                    ' The current cell moves to the first tab-order cell of the template on the
                    ' chosen row, by name from FirstDisplayedCurrentOnCellName.
                    Me.CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(tSelectRowIndex, Me.FirstDisplayedCurrentOnCellName)

                    ' The event data is built from the position that was actually applied, so
                    ' handlers receive the row and cell that are now current.
                    tCancelEventArgs = New GrapeCity.Win.MultiRow.CellCancelEventArgs( _
                                            GrapeCity.Win.MultiRow.CellScope.Row, _
                                            Me.CurrentCellPosition.RowIndex, _
                                            Me.CurrentCellPosition.CellIndex, _
                                            Me.CurrentCellPosition.CellName)

                    Me._DropDistinationRowIndex = -1

                    ' Cancel True tells handlers that the drop produced no net move.
                    If tSelectRowIndex = tDropSourceRowIndex Then tCancelEventArgs.Cancel = True

                    RaiseEvent ReorderingCompleted(Me, tCancelEventArgs)

                End If

            End If

            MyBase.OnDragDrop(drgevent)

        End Sub

        ''' <summary>
        ''' マウスがコントロールから出たときに発生
        ''' </summary>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub OnDragLeave(e As System.EventArgs)

            ' Leaving the grid during a reorder ends it as cancelled. The target is cleared, the
            ' line is repainted away, and ReorderingCompleted is raised with scope cast from -1,
            ' row and cell -1, and no cell name.
            Dim tCancelEventArgs As GrapeCity.Win.MultiRow.CellCancelEventArgs = Nothing

            If Me.DragDropReorderingSetting.DragDropReordering Then
                ' A further drop is no longer accepted once the pointer has left during a reorder.
                Me.AllowDrop = False

                Me.Invalidate()

                Me._DropDistinationRowIndex = -1

                tCancelEventArgs = _
                        New GrapeCity.Win.MultiRow.CellCancelEventArgs( _
                                CType(-1, GrapeCity.Win.MultiRow.CellScope), -1, -1, Nothing)

                '------------------------------------------------------
                '必ずCancel
                '------------------------------------------------------
                tCancelEventArgs.Cancel = True

                RaiseEvent ReorderingCompleted(Me, tCancelEventArgs)

            End If

            ' Called in every case, so DragLeave subscribers also run after the cancel event.
            MyBase.OnDragLeave(e)

        End Sub

        ''' <summary>
        ''' Drag発動時
        ''' </summary>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub OnSectionPainting(e As GrapeCity.Win.MultiRow.SectionPaintingEventArgs)

            ' For the target row, the section is painted fully here, a line of pen width 1 is
            ' drawn on its top edge in DropDistinationPointLineColor, and Handled is set so base
            ' painting does not redraw over it. When the target equals RowCount, the last row gets
            ' a width 2 line on its bottom edge and Handled is left False.
            If Me.DragDropReorderingSetting.DragDropReordering Then
                Dim tPen As Pen = Nothing
                If e.Scope = GrapeCity.Win.MultiRow.CellScope.Row Then

                    If e.SectionIndex = Me._DropDistinationRowIndex Then

                        e.PaintSectionBackground(e.SectionBounds)
                        e.PaintSectionBorder(e.SectionBounds)
                        e.PaintCells(e.SectionBounds)

                        ' ReorderPointLinePenSize starts at 1 and is not changed anywhere in this
                        ' class, so the line above a row is 1 pixel wide.
                        tPen = New Pen(Me.DragDropReorderingSetting.DropDistinationPointLineColor, Me.ReorderPointLinePenSize)

                        e.Graphics.DrawLine(tPen, e.SectionBounds.Left, e.SectionBounds.Top, e.SectionBounds.Right, e.SectionBounds.Top)

                        e.Handled = True

                    ElseIf Me._DropDistinationRowIndex = Me.RowCount AndAlso _
                           e.SectionIndex = Me._DropDistinationRowIndex - 1 Then

                        e.PaintSectionBackground(e.SectionBounds)
                        e.PaintSectionBorder(e.SectionBounds)
                        e.PaintCells(e.SectionBounds)

                        ' The end-of-list line is one pixel thicker than the above-row line.
                        tPen = New Pen(Me.DragDropReorderingSetting.DropDistinationPointLineColor, Me.ReorderPointLinePenSize + 1)

                        e.Graphics.DrawLine(tPen, e.SectionBounds.Left, e.SectionBounds.Bottom, e.SectionBounds.Right, e.SectionBounds.Bottom)

                    End If

                End If

            End If

            MyBase.OnSectionPainting(e)

        End Sub


        ''' <summary>
        ''' フォーカスがコントロールを取得したとき発生
        ''' </summary>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub OnEnter(e As System.EventArgs)

            ' On focus entry, the help text for the whole grid is written into TargetControl
            ' before base Enter runs, so Enter subscribers already see it.
            Try

                If Not Me.TargetControl Is Nothing Then
                    Dim tHelpMSG As String = GsHelp.HelpMessage.CreateMessage(DirectCast(Me, Control))

                    Me.TargetControl.Text = tHelpMSG

                End If

            Catch ex As Exception

                ' Throw without an operand rethrows the caught exception with its original stack
                ' trace.
                Throw

            End Try

            MyBase.OnEnter(e)

        End Sub

        ''' <summary>
        ''' フォーカスがコントロールを失ったとき発生
        ''' </summary>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub OnLeave(e As System.EventArgs)

            ' When focus has moved into TargetControl, the text is left in place, and the shared
            ' TargetControl_Leave handler is attached so it can clear the text later. Removing
            ' before adding keeps a single subscription over repeated leaves.
            Try

                If Not Me.TargetControl Is Nothing Then
                    If Me.TargetControl.Focused Then
                        '------------------------------------------------------------------
                        ' TargetControlがフォーカスを持つ場合はTargetControlのLeave時に情報を消す
                        '------------------------------------------------------------------

                        RemoveHandler Me.TargetControl.Leave, AddressOf GalveTor.Win.Forms.GsHelp.HelpMessage.TargetControl_Leave

                        AddHandler Me.TargetControl.Leave, AddressOf GalveTor.Win.Forms.GsHelp.HelpMessage.TargetControl_Leave

                    Else
                        '------------------------------------------------------------------
                        ' それ以外の場合は情報を消す
                        '------------------------------------------------------------------

                        Me.TargetControl.Text = String.Empty

                    End If
                End If

            Catch ex As Exception

                Throw

            End Try

            MyBase.OnLeave(e)

        End Sub

        ''' <summary>
        ''' On every current-cell change, a GcSearchCellEx has its ValueBeforeEditing resynced to
        ''' its present value, so a value set by code is not later reported as a user edit. Then the
        ''' entered cell's help text is sent to TargetControl.
        ''' </summary>
        Protected Overrides Sub OnCellEnter(e As GrapeCity.Win.MultiRow.CellEventArgs)
            Try

                '-----------------------------------------------------------------------------
                '　アクティブセルの移動によりCurrentCellが更新されOnCellEnter()が発生する。
                '-----------------------------------------------------------------------------
                If Me.CurrentCell IsNot Nothing AndAlso
                   TypeOf Me.CurrentCell Is InputMan.GcSearchCellEx Then

                    '-----------------------------------------------------------------------------------
                    ' 動的に値を変更された時を考慮し現在の値を直前の値に格納し直す
                    '-----------------------------------------------------------------------------------
                    Dim tCell As InputMan.GcSearchCellEx = DirectCast(Me.CurrentCell, InputMan.GcSearchCellEx)

                    ' Convert.ToString turns Nothing or DBNull into an empty string, and VB string
                    ' <> treats Nothing and "" as equal, so an empty cell with no saved text is
                    ' not rewritten.
                    If tCell.ValueBeforeEditing <> Convert.ToString(Me.CurrentCell.Value) Then

                        tCell.ValueBeforeEditing = Convert.ToString(Me.CurrentCell.Value)

                    End If

                End If

                If Me.TargetControl IsNot Nothing Then

                    ' The cell is found by row index and name, which expects a row-scope event.
                    ' Header and footer cells would not match this lookup.
                    Dim tCell As GrapeCity.Win.MultiRow.Cell = Me.Rows(e.RowIndex).Cells(e.CellName)

                    ' Called with the specific cell, so the help text describes that cell instead
                    ' of the grid.
                    GsHelp.HelpMessage.SetHelpMessage(tCell, True, Me.TargetControl)

                End If

            Catch ex As Exception

                Throw
            End Try

            MyBase.OnCellEnter(e)

        End Sub

        ''' <summary>
        ''' After the base call raises its event, an extended event is raised with the same control
        ''' and style plus the current cell and its row and cell index, which fall back to -1 when
        ''' there is no current row or cell.
        ''' </summary>
        Protected Overrides Sub OnEditingControlShowing(e As GrapeCity.Win.MultiRow.EditingControlShowingEventArgs)

            '----------------------------------------------------------------------------------
            ' 継承する独自コントロールで追加したイベントが削除されないよう
            ' Baseの前にイベントを付与する
            '----------------------------------------------------------------------------------
            Me.EditingControlAddEvent(e.Control)

            MyBase.OnEditingControlShowing(e)

            '-----------------------------------------------------------------------
            ' Rowの決定
            '-----------------------------------------------------------------------
            Dim tRowIndex As Integer = -1
            ' CurrentRow can be Nothing while the editor is shown, so the row index stays -1 in
            ' that case.
            If Me.CurrentRow IsNot Nothing Then
                tRowIndex = Me.CurrentRow.Index
            End If

            '-----------------------------------------------------------------------
            ' Cellの決定
            '-----------------------------------------------------------------------
            Dim tCellIndex As Integer = -1
            ' The same guard for CurrentCell, so the cell index also falls back to -1.
            If Me.CurrentCell IsNot Nothing Then
                tCellIndex = Me.CurrentCell.CellIndex
            End If

            '-----------------------------------------------------------------------
            ' 拡張イベント引数値するためにパラメータを準備
            '-----------------------------------------------------------------------
            Dim tEventData As New CustomEditingControlShowingEventArgs( _
                                         e.Control, _
                                         e.CellStyle, _
                                         Me.CurrentCell, _
                                         tRowIndex, _
                                         tCellIndex _
                                    )

            ' Raised after base handling, so EditingControlShowingEx handlers run after handlers
            ' of the base event.
            RaiseEvent EditingControlShowingEx(Me, tEventData)


        End Sub

        ''' <summary>
        ''' The base is called first so that the new binding is in place before the first lookup
        ''' runs over every row.
        ''' </summary>
        Protected Overrides Sub OnDataSourceChanged(e As EventArgs)

            MyBase.OnDataSourceChanged(e)

            If Me.DataSource IsNot Nothing AndAlso Me.Template IsNot Nothing Then

                ' When the form is already visible, the lookup runs now. Otherwise, for example
                ' when data is bound in a form constructor before Show, the standby flag defers it
                ' to OnVisibleChanged.
                If Me.TopLevelControl IsNot Nothing AndAlso Me.TopLevelControl.Visible Then
                    Me.GcSearchCellExAllSearchStandby = False

                    Me.GcSearchCellExAllSearchStart()

                Else

                    Me.GcSearchCellExAllSearchStandby = True

                End If
            End If

        End Sub

        ''' <summary>
        ''' GcSearchCellEx及びGcSearchCellExより派生する独自コントロールの処理
        ''' </summary>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub OnCellEndEdit(e As GrapeCity.Win.MultiRow.CellEndEditEventArgs)

            ' The base is called first, so CellEndEdit subscribers run before the search-cell
            ' events raised below.
            MyBase.OnCellEndEdit(e)

            ' Only the current cell is checked. End edit on any other cell type does nothing
            ' further here.
            If TypeOf Me.CurrentCell Is InputMan.GcSearchCellEx Then

                Dim tCell As InputMan.GcSearchCellEx = DirectCast(Me.CurrentCell, InputMan.GcSearchCellEx)

                ' Runs the lookup and raises the before/after events. ValueBeforeEditing is
                ' updated only afterwards, so that pass still compares against the text saved at
                ' cell entry.
                Me.GcSearchCellExCellEndEditAction(e, tCell)

                '-------------------------------------------------------------------------------
                ' Key操作による編集モードの終了時編集モードに入る前の値を再設定する
                '-------------------------------------------------------------------------------

                If tCell.ValueBeforeEditing <> Convert.ToString(Me.CurrentCell.Value) Then

                    ' After end edit the committed value becomes the new baseline, so the next
                    ' edit compares against it.
                    tCell.ValueBeforeEditing = Convert.ToString(Me.CurrentCell.Value)

                End If

            End If

        End Sub

        ''' <summary>
        ''' GcSearchCelと独自コントロールの値検証処理
        ''' </summary>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub OnCellValidating(e As GrapeCity.Win.MultiRow.CellValidatingEventArgs)

            ' The base runs first, then the search-cell check, which may set e.Cancel, and then
            ' the numeric range check for GcNumberCellEx, which may also cancel.
            MyBase.OnCellValidating(e)

            If TypeOf Me.CurrentCell Is InputMan.GcSearchCellEx Then

                Dim tCell As InputMan.GcSearchCellEx = DirectCast(Me.CurrentCell, InputMan.GcSearchCellEx)

                Me.GcSearchCellExCellValidatingAction(e, tCell)


            End If


            '===============================================================
            ' 数値項目 範囲チェック
            '===============================================================
            '   入力値：100（最大値）
            '　入力最大桁数：キー操作・ClipBoard内容共に小数点以下２桁目以降を入力された場合
            '　入力をキャンセルする
            '===============================================================

            Try
                ' A new CommonInputCheck is created each time validation runs.
                Dim tInputCheck As New GalveTor.Win.Forms.GsCheck.CommonInputCheck
                Dim tNumberCell As Cell = Me.CurrentCell

                If TypeOf (Me.CurrentCell) Is GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx AndAlso
                   CType(tNumberCell, GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx).EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check AndAlso
                   (Not DirectCast(tNumberCell, GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx).ReadOnly) Then
                    Dim tInputType As Decimal = Nothing
                    ' Decimal.TryParse uses the current culture. Text that does not parse, such as
                    ' an empty string, skips the range check.
                    If Decimal.TryParse(Convert.ToString(e.FormattedValue), tInputType) Then
                        Dim tNumberText As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx = DirectCast(tNumberCell, GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx)
                        Dim tMaxDigits As Integer

                        '--------------------------------------------
                        ' 0の場合はチェックしない。
                        '--------------------------------------------
                        If tInputType <> 0 Then

                            ' The cell's maximum decimal places go to the check together with
                            ' Scope.MinValue and Scope.MaxValue.
                            tMaxDigits = tNumberText.Fields.DecimalPart.MaxDigits

                            ' Any exception from this check is handled by the Catch below, which
                            ' shows it and cancels validation.
                            tInputCheck.InputScopeCheckForFromToType( _
                                                        tNumberCell, _
                                                        tNumberText.CellName, _
                                                        tInputType, _
                                                        tNumberText.Scope.MinValue, _
                                                        tNumberText.Scope.MaxValue, _
                                                        tMaxDigits)

                        End If

                    End If
                End If
            Catch ex As Exception

                ' The error is shown, the editor text is selected so it can be retyped, and Cancel
                ' keeps focus on the cell.
                GalveTor.GsData.MyMessage.MessageShow(ex)

                If Me.CurrentCell.GcMultiRow.EditingControl IsNot Nothing Then
                    ' The editing control is cast to GcNumberEditingControl, the editor type used
                    ' by number cells.
                    DirectCast(Me.CurrentCell.GcMultiRow.EditingControl, GrapeCity.Win.MultiRow.InputMan.GcNumberEditingControl).SelectAll()
                End If

                e.Cancel = True

            End Try
        End Sub

        ''' <summary>
        ''' Runs the lookup deferred by OnDataSourceChanged once, on the first time this grid
        ''' becomes visible, and then clears the flag so later visibility changes do not repeat it.
        ''' </summary>
        Protected Overrides Sub OnVisibleChanged(e As EventArgs)

            MyBase.OnVisibleChanged(e)

            If Me.Visible AndAlso Me.GcSearchCellExAllSearchStandby Then
                Me.GcSearchCellExAllSearchStart()

                Me.GcSearchCellExAllSearchStandby = False
            End If
        End Sub

        ''' <summary>
        ''' The base runs first, then a click on a row-scope GcComboBoxCellEx runs the ShowDropDown
        ''' editing action, so the list opens on one click. Exceptions in this step are caught and
        ''' discarded, and the click otherwise stays as the base left it.
        ''' </summary>
        Protected Overrides Sub OnCellMouseClick(e As GrapeCity.Win.MultiRow.CellMouseEventArgs)
            MyBase.OnCellMouseClick(e)

            Try
                If e.Scope <> GrapeCity.Win.MultiRow.CellScope.Row Then Exit Sub

                If Me.ComboBoxCellMouseClickShowDropDown AndAlso
                   TypeOf DirectCast(Me, GrapeCity.Win.MultiRow.GcMultiRow).Rows(e.RowIndex).Cells(e.CellName) Is GalveTor.Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx Then

                    GrapeCity.Win.MultiRow.EditingActions.ShowDropDown.Execute(DirectCast(Me, GrapeCity.Win.MultiRow.GcMultiRow))

                End If

            Catch ex As Exception

            End Try
        End Sub

#End Region

#Region " オーバーライドイベントシミュレーション定義 "

        ''' <summary>
        ''' 数値項目（GcNumberCellEx）の値入力時　-999より４桁以上入力不可
        ''' </summary>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub OnDataError(e As GrapeCity.Win.MultiRow.DataErrorEventArgs)

            ' For the three listed exception types in context value 64, a GcNumberCellEx with its
            ' DataError check on and not read-only has the clipboard text parsed. A nonzero value
            ' is checked against the cell's range and decimal places. Since
            ' ArgumentOutOfRangeException derives from ArgumentException, the third clause alone
            ' also covers the second.
            Try

                '===============================================================
                ' 数値項目 範囲チェック
                '===============================================================
                '　入力値：-999（最小値）
                '　入力最小桁数：５桁以上入力（キャンセルされている）
                '　キャンセルせずに押し戻す処理
                '===============================================================


                ' DataError処理時のDataErrorEventArgsプロパティ内容
                '                         Exception.GetType()                         Exception.Message                                                     DataErrorContexts
                ' １回目エラー            {System.FormatException}                    入力された文字列は、この型の形式では無効です。                       Commit, 64  （表示-)
                ' ２回目エラー            {System.ArgumentOutOfRangeException}        値は最小値 -990 より大きくなければなりません。パラメーター名: Value  Commit, 64 （表示-990)
                ' ２回目値エラー          {System.ArgumentException}                  数値テキスト ボックスに表示できる値が大きすぎます。                   Commit, 64 （表示元の数値)

                If (TypeOf e.Exception Is FormatException AndAlso e.Context = CType(64, GrapeCity.Win.MultiRow.DataErrorContexts)) Or
                   (TypeOf e.Exception Is ArgumentOutOfRangeException AndAlso e.Context = CType(64, GrapeCity.Win.MultiRow.DataErrorContexts)) Or
                   (TypeOf e.Exception Is ArgumentException AndAlso e.Context = CType(64, GrapeCity.Win.MultiRow.DataErrorContexts)) Then

                    If TypeOf Me.CurrentCell Is GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx AndAlso
                       CType(Me.CurrentCell, GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx).EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check AndAlso
                       (Not DirectCast(Me.CurrentCell, GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx).ReadOnly) Then
                        ' The value checked here is the clipboard text, not the text typed in the
                        ' editor. Without text on the clipboard the string stays empty, TryParse
                        ' fails, and no check runs.
                        Dim tClipBoardObject As System.Windows.Forms.IDataObject = System.Windows.Forms.Clipboard.GetDataObject
                        Dim tNumberPasteText As String = String.Empty
                        Dim tNumberType As Decimal

                        If tClipBoardObject IsNot Nothing AndAlso tClipBoardObject.GetDataPresent(System.Windows.Forms.DataFormats.Text) Then

                            '---------------------------------------------------------------------------
                            ' DATAエラー元クリップボード内容の取得
                            '---------------------------------------------------------------------------

                            tNumberPasteText = CStr(tClipBoardObject.GetData(System.Windows.Forms.DataFormats.Text))

                        End If

                        ' CommonInputCheck is created here for the same range and digit check used
                        ' in OnCellValidating.
                        Dim tInputCheck As New GalveTor.Win.Forms.GsCheck.CommonInputCheck
                        Dim tNumberCell As Cell = Me.CurrentCell

                        If Decimal.TryParse(tNumberPasteText, tNumberType) AndAlso
                           (tNumberType <> 0) Then  '--0の場合はチェックしない--'

                            Dim tNumberText As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx = DirectCast(tNumberCell, GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx)
                            ' The larger of MinDigits and MaxDigits is used. For example,
                            ' MinDigits 2 and MaxDigits 0 give 2.
                            Dim tMaxDigits As Integer = Math.Max(tNumberText.Fields.DecimalPart.MinDigits, tNumberText.Fields.DecimalPart.MaxDigits)

                            tInputCheck.InputScopeCheckForFromToType( _
                                                        tNumberCell, _
                                                        tNumberText.CellName, _
                                                        tNumberType, _
                                                        tNumberText.Scope.MinValue, _
                                                        tNumberText.Scope.MaxValue, _
                                                        tMaxDigits)
                        End If
                    End If
                End If

            Catch ex As Exception

                ' The error is shown, and BeginEdit(True) puts the cell back into edit mode with
                ' its text selected for correction.
                GalveTor.GsData.MyMessage.MessageShow(ex)
                Me.CurrentCell.GcMultiRow.BeginEdit(True)

            End Try

            ' The base runs after this check in every case, so DataError subscribers still receive
            ' the event.
            MyBase.OnDataError(e)

        End Sub

        ''' <summary>
        ''' 数値項目（GcNumberCellEx）の値ペースト時 少数点以下３桁以上入力不可
        ''' </summary>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub OnClipboardOperating(e As GrapeCity.Win.MultiRow.ClipboardOperationEventArgs)

            ' Only paste is handled. A DropDownList combo refuses pasted text. For a
            ' GcNumberCellEx with the paste check on, text with more decimal places than allowed,
            ' or text that is not a number, is blocked.
            Try

                If e.ClipboardOperation = GrapeCity.Win.MultiRow.ClipboardOperation.Paste Then

                    '===============================================================
                    ' DropDownListのコンボボックス項目への貼り付けは行わない
                    '===============================================================
                    If TypeOf Me.CurrentCell Is GrapeCity.Win.MultiRow.InputMan.GcComboBoxCell AndAlso
                       CType(Me.CurrentCell, GrapeCity.Win.MultiRow.InputMan.GcComboBoxCell).DropDownStyle = GrapeCity.Win.MultiRow.MultiRowComboBoxStyle.DropDownList Then
                        ' Handled stops the paste. The later number-cell test checks the cell type
                        ' separately.
                        e.Handled = True
                    End If


                    '===============================================================
                    ' 数値項目 Over小数点桁数入力チェック
                    '===============================================================
                    '　入力最大桁数：ClipBoard内容が小数点以下２桁目以降を入力された場合
                    '　入力をキャンセルする
                    '===============================================================

                    If TypeOf (Me.CurrentCell) Is GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx AndAlso
                       (CType(Me.CurrentCell, GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx).EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check AndAlso
                       (Not DirectCast(Me.CurrentCell, GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx).ReadOnly)) Then

                        Dim tClipBoardObject As System.Windows.Forms.IDataObject = System.Windows.Forms.Clipboard.GetDataObject
                        Dim tNumberPasteText As String = String.Empty

                        If tClipBoardObject IsNot Nothing AndAlso tClipBoardObject.GetDataPresent(System.Windows.Forms.DataFormats.Text) Then

                            '---------------------------------------------------------------------------
                            ' クリップボード内容の取得
                            '---------------------------------------------------------------------------

                            tNumberPasteText = CStr(tClipBoardObject.GetData(System.Windows.Forms.DataFormats.Text))

                        End If


                        Dim tInputParseType As Decimal = Nothing
                        Dim tDecimalBinaryExponent As Integer = 0

                        If Decimal.TryParse(tNumberPasteText, tInputParseType) Then

                            Dim tAfterDecimalPointMaxDigits As Integer = DirectCast(Me.CurrentCell, GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx).Fields.DecimalPart.MaxDigits

                            ' The fourth element of Decimal.GetBits holds the scale in bits 16 to
                            ' 23, the count of decimal places as parsed, including trailing zeros.
                            ' For example, "3.10" has scale 2 and "3.100" has scale 3.
                            Dim tIntArrayByteDecimal As Integer() = Decimal.GetBits(tInputParseType)
                            tDecimalBinaryExponent = (tIntArrayByteDecimal(3) >> 16) And &HFF

                            ' With MaxDigits 2, pasting "3.145" (scale 3) is rejected and "3.14"
                            ' is accepted. "3.100" is also rejected because trailing zeros count.
                            If tDecimalBinaryExponent > tAfterDecimalPointMaxDigits Then

                                Dim tMSG As String
                                Dim tMaxDigitsText As String = String.Empty

                                tMaxDigitsText = Convert.ToString(DirectCast(Me.CurrentCell, GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx).Fields.DecimalPart.MaxDigits)
                                ' The message reports the allowed digit count taken from the
                                ' cell's DecimalPart.MaxDigits.
                                tMSG = String.Format("【少数点以下{0}桁まで入力可能】", tMaxDigitsText)
                                e.Handled = True
                                ' Handled is set before the throw, so the paste stays blocked. The
                                ' Catch below shows the message and reopens editing.
                                Throw New GalveTor.CustomException.InputErrorException(GalveTor.GsData.MessageEnum.EnumMessage.E02002, {Environment.NewLine, tMSG}, Me.CurrentCell)
                            End If

                        Else

                            ' Clipboard text that does not parse as a Decimal is refused without a
                            ' message.
                            e.Handled = True

                        End If

                    End If

                End If

            Catch ex As Exception

                ' All failures here, including the input error thrown above, are shown to the user
                ' instead of propagating.
                GalveTor.GsData.MyMessage.MessageShow(ex)

                Me.CurrentCell.GcMultiRow.BeginEdit(True)

            End Try

            ' The base runs after all of this, including when Handled was set.
            MyBase.OnClipboardOperating(e)

        End Sub

        ''' <summary>
        ''' マルチコントロールにマウスカーソルが入った段階で発生します。
        ''' </summary>
        ''' <param name="drgevent"></param>
        ''' <remarks>
        ''' DragDropReordering中でない場合は受け入れ可能なファイルのみCopy操作可能とします。
        ''' </remarks>
        Protected Overrides Sub OnDragEnter(drgevent As System.Windows.Forms.DragEventArgs)
            ' Applies only when reordering is off. A file drop gets Copy when the extension list
            ' is empty or any dropped file's extension is in it. For example, the list {".csv"}
            ' and files a.txt and b.csv give Copy. Rejected or non-file drags leave the method
            ' early, so MyBase.OnDragEnter and DragEnter subscribers do not run.
            If Me.DragDropReorderingSetting.DragDropReordering = False Then
                Dim tFileExtensionFormat As String()
                Dim tFilesFullPath As String()
                Dim tFileExtensionFlg As Boolean = False
                tFileExtensionFormat = Me._DragDropFileExtensionFormat
                Try
                    If drgevent.Data.GetDataPresent(DataFormats.FileDrop) Then 'ファイルのD&D

                        '------------------------------------------------------------------------------
                        ' ドラッグされているものがファイルの場合は
                        ' Copy操作可能とする
                        '------------------------------------------------------------------------------
                        tFilesFullPath = DirectCast(drgevent.Data.GetData(DataFormats.FileDrop, True), String())

                        ' With no list configured, every file drop is accepted.
                        If tFileExtensionFormat Is Nothing OrElse tFileExtensionFormat.Length = 0 Then
                            tFileExtensionFlg = True
                        Else
                            For Each tFileFullPath As String In tFilesFullPath
                                ' One matching file is enough to accept the whole drop, even when
                                ' other files do not match.
                                If tFileExtensionFormat.Contains(Path.GetExtension(tFileFullPath)) Then
                                    tFileExtensionFlg = True
                                    Exit For
                                End If
                            Next
                        End If

                        ' No file matched, so the method returns before setting an effect or
                        ' calling the base.
                        If tFileExtensionFlg = False Then
                            Exit Sub
                        End If

                        ' Copy is set before the base runs, so DragEnter subscribers see it.
                        drgevent.Effect = DragDropEffects.Copy
                    Else
                        '-- ファイル以外のドラッグは処理しない --'
                        Exit Sub

                    End If

                Catch ex As Exception

                    'AccessException：             セキュリティ上の制約によりアクセスが拒否されます。
                    'InvalidCastException：        指定した変換は、無効です。
                    'ArgumentOutOfRangeException： インデックスが配列、一覧表示、またはコレクションの境界から外れています。
                    Throw

                End Try

            End If

            ' Reached for accepted file drops and whenever reordering is on.
            MyBase.OnDragEnter(drgevent)

        End Sub

        ''' <summary>
        ''' カーソルが移動する前に発生します。
        ''' </summary>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub OnNewCellPositionNeeded(e As GrapeCity.Win.MultiRow.NewCellPositionNeededEventArgs)

            ' The instance must be a GcMultiRowEx at run time, because GetNextCellPosition and
            ' MoveCellIsReadOnlyExculudeFlag are used through this cast.
            Dim tMultiRow As GcMultiRowEx = DirectCast(Me, GcMultiRowEx)

            Dim tNextEnableCellPosition As Nullable(Of CellPosition) = Nothing

            Dim tNotFound As Boolean = True

            ' Only moves within rows are adjusted. Header and footer scopes pass to the base
            ' unchanged.
            Select Case e.Scope

                Case CellScope.Row

                    ' This is the cell the move would land on. Each case below redirects only when
                    ' it must be skipped.
                    Dim tCellItem As GrapeCity.Win.MultiRow.Cell = tMultiRow.Rows.Item(e.NewCellPosition.RowIndex).Cells.Item(e.NewCellPosition.CellIndex)

                    Select Case e.MoveStatus

                        ' Reading the test below: when MoveCellIsReadOnlyExculudeFlag is True, a
                        ' read-only or disabled target is skipped. When it is False, neither half
                        ' can be True, so no target is skipped.
                        Case CType(15, MoveStatus), CType(17, MoveStatus)

                            If (tCellItem.ReadOnly AndAlso tMultiRow.MoveCellIsReadOnlyExculudeFlag) OrElse
                               Not (tCellItem.Enabled OrElse Not tMultiRow.MoveCellIsReadOnlyExculudeFlag) Then

                                ' Move status 15 or 17 searches forward in tab order, skipping
                                ' read-only or disabled cells. When nothing is found, the cursor
                                ' stays at the current position.
                                tNextEnableCellPosition = tMultiRow.GetNextCellPosition(True, True, e.MoveStatus)

                                If tNextEnableCellPosition.HasValue = True Then
                                    e.NewCellPosition = tNextEnableCellPosition.Value
                                Else
                                    e.NewCellPosition = tMultiRow.CurrentCellPosition
                                End If

                            End If

                            ' In ViewMode 2 the cursor always stays on the current cell for these
                            ' moves, whatever was found.
                            If Me.ViewMode = CType(2, GrapeCity.Win.MultiRow.ViewMode) Then
                                e.NewCellPosition = tMultiRow.CurrentCellPosition
                            End If

                        ' Move status 12 or 14 uses the same rule but searches backward.
                        Case CType(12, MoveStatus), CType(14, MoveStatus)

                            If (tCellItem.ReadOnly AndAlso tMultiRow.MoveCellIsReadOnlyExculudeFlag) OrElse
                               Not (tCellItem.Enabled OrElse Not tMultiRow.MoveCellIsReadOnlyExculudeFlag) Then

                                ' The backward search with 12 wraps to the last-ordered cell when
                                ' it runs past the start.
                                tNextEnableCellPosition = tMultiRow.GetNextCellPosition(False, True, e.MoveStatus)

                                If tNextEnableCellPosition.HasValue = True Then
                                    e.NewCellPosition = tNextEnableCellPosition.Value
                                Else
                                    e.NewCellPosition = tMultiRow.CurrentCellPosition
                                End If

                            End If

                            ' As above, ViewMode 2 keeps the current position.
                            If Me.ViewMode = CType(2, GrapeCity.Win.MultiRow.ViewMode) Then
                                e.NewCellPosition = tMultiRow.CurrentCellPosition
                            End If

                        ' Move status 3 looks for the nearest row below whose cell with the same
                        ' name is not ReadOnly. Only ReadOnly is tested in this scan, not Enabled.
                        ' When no row qualifies, the cursor stays put.
                        Case CType(3, MoveStatus)

                            If (tCellItem.ReadOnly AndAlso tMultiRow.MoveCellIsReadOnlyExculudeFlag) OrElse
                               Not (tCellItem.Enabled OrElse Not tMultiRow.MoveCellIsReadOnlyExculudeFlag) Then

                                Dim tCellA As GrapeCity.Win.MultiRow.Cell = Nothing

                                ' All rows are walked and earlier rows are filtered by index, so
                                ' the first match is the nearest row below.
                                For Each tRow As Row In tMultiRow.Rows

                                    If tRow.Index > e.RowIndex Then

                                        tCellA = tRow.Cells(e.CellName)

                                        If Not tCellA.ReadOnly Then

                                            e.NewCellPosition = New CellPosition(tCellA.RowIndex, tCellA.CellIndex)

                                            tNotFound = False

                                            Exit For

                                        End If

                                    End If

                                Next

                                If tNotFound Then

                                    e.NewCellPosition = tMultiRow.CurrentCellPosition

                                End If
                            End If

                        ' Move status 2 is the upward counterpart. Rows are walked in reverse
                        ' through LINQ Reverse, so the first match is the nearest row above.
                        Case CType(2, MoveStatus)

                            If (tCellItem.ReadOnly AndAlso tMultiRow.MoveCellIsReadOnlyExculudeFlag) OrElse
                               Not (tCellItem.Enabled OrElse Not tMultiRow.MoveCellIsReadOnlyExculudeFlag) Then

                                Dim tCellB As GrapeCity.Win.MultiRow.Cell = Nothing

                                For Each tRow As Row In tMultiRow.Rows.Reverse

                                    If tRow.Index < e.RowIndex Then

                                        tCellB = tRow.Cells(e.CellName)

                                        If tCellB.ReadOnly = False Then

                                            e.NewCellPosition = New CellPosition(tCellB.RowIndex, tCellB.CellIndex)

                                            tNotFound = False

                                            Exit For

                                        End If

                                    End If

                                Next

                                If tNotFound Then

                                    e.NewCellPosition = tMultiRow.CurrentCellPosition

                                End If
                            End If

                        ' Move status 21 uses the same downward, same-name search as status 3.
                        Case CType(21, MoveStatus)

                            If (tCellItem.ReadOnly AndAlso tMultiRow.MoveCellIsReadOnlyExculudeFlag) OrElse
                               Not (tCellItem.Enabled OrElse Not tMultiRow.MoveCellIsReadOnlyExculudeFlag) Then

                                Dim tCellC As GrapeCity.Win.MultiRow.Cell = Nothing

                                For Each tRow As Row In tMultiRow.Rows

                                    If tRow.Index > e.RowIndex Then

                                        tCellC = tRow.Cells(e.CellName)

                                        If tCellC.ReadOnly = False Then

                                            e.NewCellPosition = New CellPosition(tCellC.RowIndex, tCellC.CellIndex)

                                            tNotFound = False

                                            Exit For

                                        End If

                                    End If

                                Next

                                If tNotFound Then

                                    e.NewCellPosition = tMultiRow.CurrentCellPosition

                                End If
                            End If

                        ' Move status 20 uses the same upward, same-name search as status 2.
                        Case CType(20, MoveStatus)

                            If (tCellItem.ReadOnly AndAlso tMultiRow.MoveCellIsReadOnlyExculudeFlag) OrElse
                               Not (tCellItem.Enabled OrElse Not tMultiRow.MoveCellIsReadOnlyExculudeFlag) Then

                                Dim tCellD As GrapeCity.Win.MultiRow.Cell = Nothing

                                For Each tRow As Row In tMultiRow.Rows.Reverse

                                    If tRow.Index < e.RowIndex Then

                                        tCellD = tRow.Cells(e.CellName)

                                        If tCellD.ReadOnly = False Then

                                            e.NewCellPosition = New CellPosition(tCellD.RowIndex, tCellD.CellIndex)

                                            tNotFound = False

                                            Exit For

                                        End If

                                    End If

                                Next

                                If tNotFound Then

                                    e.NewCellPosition = tMultiRow.CurrentCellPosition

                                End If
                            End If

                    End Select

            End Select

            ' The base receives the adjusted NewCellPosition.
            MyBase.OnNewCellPositionNeeded(e)

        End Sub


#End Region

#Region " Publicメソッド定義 "

        ''' <summary>
        ''' InitRow()を使用した任意箇所からのSelect=Trueの税設置
        ''' </summary>
        ''' <param name="pPrimaryKeyCollection">GalveTor.Collections.CollectionExのPrimaryKeyコレクションを返します。</param>
        Public Sub SelectionCurrentCell(pPrimaryKeyCollection As GalveTor.Collections.CollectionEx)

            '-------------------------------------------------------
            ' 最初のSelectableなCellを選択対象とする
            '-------------------------------------------------------

            Dim tSelectedCellName As String = String.Empty
            ' Picks the first Selectable cell in the template's Cells order, not tab order, and
            ' unlike FirstDisplayedCurrentOnCellName it ignores visibility. The name stays empty
            ' when there is no Template or no selectable cell.
            Dim tCell As Cell

            If Me.Template IsNot Nothing Then
                For Each tCell In DirectCast(Me.Template.Row, GrapeCity.Win.MultiRow.Section).Cells
                    If tCell.Selectable Then
                        tSelectedCellName = tCell.Name

                        Exit For

                    End If
                Next

            End If

            ' Delegates to the overload that takes a cell name.
            Me.SelectionCurrentCell(pPrimaryKeyCollection, tSelectedCellName)

        End Sub

        ''' <summary>
        ''' InitRow()を使用した任意箇所からのSelect=Trueの税設置
        ''' </summary>
        ''' <param name="pPrimaryKeyCollection">GalveTor.Collections.CollectionExのPrimaryKeyコレクションを返します。</param>
        ''' <param name="pSelectCellName">フォーカスするCell名称を取得します。</param>
        Public Sub SelectionCurrentCell(pPrimaryKeyCollection As GalveTor.Collections.CollectionEx, pSelectCellName As String)

            ' Finds the first bound row whose DataRowView values equal every key of the collection
            ' and makes the named cell of that row current. Each key's Key is the column name and
            ' its Item the expected value, both compared as strings. For example, {Code:"A01",
            ' Branch:"2"} matches a row with Code "A01" and Branch 2.
            Dim tItem As GalveTor.Collections.CollectionItem
            Dim tRowView As DataRowView
            Dim tCount As Integer
            Dim tHitRow As GrapeCity.Win.MultiRow.Row

            '--------------------------------------------
            '　PrimaryKeyの値の列挙
            '--------------------------------------------

            Dim tKeyItem As New List(Of String)
            Dim tKey As New List(Of String)

            ' A collection of Nothing leaves the current cell unchanged.
            If pPrimaryKeyCollection Is Nothing = True Then

                'PrimaryKeyが存在しない場合は何もしない'
                Exit Sub

            End If

            ' Keys and values are converted to strings once, before the row scan.
            For Each tItem In pPrimaryKeyCollection

                tKeyItem.Add(tItem.Item.ToString)
                tKey.Add(tItem.Key.ToString)

            Next

            ' With zero keys the inner loop never runs, so no row matches and nothing is selected.
            tCount = pPrimaryKeyCollection.Count

            '--------------------------------------------
            ' MultiRow.Rowsループ制御
            '--------------------------------------------
            tHitRow = Nothing
            tRowView = Nothing
            For Each tRowObject As GrapeCity.Win.MultiRow.Row In Me.Rows

                ' The scan ends at the first row with no DataBoundItem, so rows after it are not
                ' examined.
                If tRowObject.DataBoundItem Is Nothing Then Exit For
                tRowView = DirectCast(tRowObject.DataBoundItem, DataRowView)

                ' Once a match is held, the next pass leaves the loop, so the first matching row
                ' wins.
                If tHitRow IsNot Nothing Then
                    Exit For

                Else
                    '--------------------------------------------
                    ' PrimaryKeyの件数分繰り返し
                    '--------------------------------------------
                    For tIndex As Integer = 0 To tCount - 1

                        ' Values are compared by ToString, so DBNull matches an empty key value.
                        If tRowView(tKey(tIndex)).ToString <> tKeyItem(tIndex) Then
                            '--------------------------------------------
                            ' 一件でも合致しない場合検索は中止
                            '--------------------------------------------
                            Exit For

                        Else
                            '--------------------------------------------
                            ' すべてのKeyValueが合致する行を保持する
                            '--------------------------------------------
                            If tIndex = tCount - 1 Then

                                ' A row counts as a hit only when its last key also matched, that
                                ' is, when all keys matched.
                                tHitRow = tRowObject

                            End If
                        End If
                    Next
                End If

            Next

            '--------------------------------------------
            ' 該当行があった場合セルを選択する
            '--------------------------------------------
            If tHitRow IsNot Nothing Then

                ' The named cell of the matched row becomes current, which also moves the grid's
                ' focus position.
                Me.CurrentCell = DirectCast(tHitRow, GrapeCity.Win.MultiRow.Row).Cells(pSelectCellName)

            End If


        End Sub

        ''' <summary>
        ''' 任意箇所に位置するFocusパターンをセットする場合
        ''' </summary>
        ''' <param name="pRowView">DataRowViewオブジェクトを返します。</param>
        ''' <param name="pFieldName">反映キーのカラム名称を返します。</param>
        ''' <param name="pCellName">反映先セル名称を返します。</param>
        Public Sub SelectionCurrentCell(pRowView As DataRowView, pFieldName As String, pCellName As String)

            ' Finds the first grid row whose named cell value equals, as text, the pFieldName
            ' column of pRowView, and makes that cell current. Nothing happens when pRowView is
            ' Nothing or the column does not exist.
            If pRowView Is Nothing Then Exit Sub

            If Not pRowView.Row.Table.Columns.Contains(pFieldName) Then Exit Sub

            Dim tFindValue As String = pRowView(pFieldName).ToString

            For Each tRow As GrapeCity.Win.MultiRow.Row In Me.Rows

                If tRow.Cells(pCellName).Value.ToString = tFindValue Then

                    Me.CurrentCell = tRow.Cells(pCellName)

                    ' Exits on the first match, so later rows with the same value are not
                    ' considered.
                    Exit Sub

                End If
            Next

        End Sub

#End Region

#Region " Privateメソッド定義 "

        ''' <summary>
        ''' MultiRowのTemplate.RowからGcSearchCellExを参照し
        ''' 既存項目内容を補完するための汎用共通処理
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub GcSearchCellExAllSearchStart()


            ' Only template cells that are GcSearchCellEx and have
            ' ChildValueSearch.SearchWithGcMultiRowDataSourceChanged set are collected. The lookup
            ' itself is handed to GcSearchCellExSearchStart with this list.
            Dim tCellList As New List(Of InputMan.GcSearchCellEx)
            Dim tCell As Cell

            '-----------------------------------------
            ' GcSearchCellEx項目のCell一覧を作成
            '-----------------------------------------

            For Each tCell In DirectCast(Me.Template.Row, GrapeCity.Win.MultiRow.Section).Cells
                '--------------------------------------------------------------------
                ' 型が判明しているのでSharaMethods.を使うまでもない
                '--------------------------------------------------------------------
                If TypeOf tCell Is InputMan.GcSearchCellEx AndAlso _
                 DirectCast(tCell, InputMan.GcSearchCellEx).ChildValueSearch.SearchWithGcMultiRowDataSourceChanged Then
                    tCellList.Add(DirectCast(tCell, InputMan.GcSearchCellEx))

                End If

            Next

            '-----------------------------------------
            ' GcSearchCellEx項目のCell一覧を引数に渡し処理を委譲
            '-----------------------------------------
            Me.GcSearchCellExSearchStart(tCellList)

        End Sub


        ''' <summary>
        ''' Runs the lookup for every listed search cell on every row, so the work grows as cells
        ''' times rows. Each row's cell is found by the template cell's CellIndex.
        ''' </summary>
        Private Sub GcSearchCellExSearchStart(pCells As List(Of InputMan.GcSearchCellEx))

            If pCells Is Nothing Then

                Throw New ArgumentNullException("引数 pCells を NULL とする事は出来ません。")

            End If

            ' An empty list, a missing Template or an unbound grid makes this a no-op.
            If pCells.Count = 0 Then Exit Sub
            If Me.Template Is Nothing Then Exit Sub
            If Me.DataSource Is Nothing Then Exit Sub

            '-----------------------------------------
            ' GcSearchCellEx項目のCell一覧を
            ' 行数分列挙する
            '-----------------------------------------
            Dim tCell As InputMan.GcSearchCellEx = Nothing
            Dim tValue As String = String.Empty
            Dim tIndex As Integer

            For Each tTempCell As InputMan.GcSearchCellEx In pCells

                For tIndex = 0 To Me.RowCount - 1

                    ' The cell is found by index in each row and cast back to GcSearchCellEx,
                    ' relying on the row's cell at that index having the template's type.
                    tCell = DirectCast(Me.Rows(tIndex).Cells(tTempCell.CellIndex), InputMan.GcSearchCellEx)

                    '-----------------------------------------------
                    ' Cell = NULLの時 は 空文字をセット
                    '-----------------------------------------------
                    If GalveTor.Share.ShareMethods.NullCheckForObjectValue(tCell.Value) Then
                        ' An empty value still goes through ChildValueSearchSetCore, so an empty
                        ' cell is looked up with an empty string.
                        tValue = String.Empty
                    Else
                        tValue = tCell.Value.ToString
                    End If

                    'RowIndexはdatabindと連動するIndex
                    tCell.ChildValueSearch.ChildValueSearchSetCore(tValue, Me, tIndex)

                Next

            Next


        End Sub

        ''' <summary>
        ''' When the edit was committed, the cell value is compared with ValueBeforeEditing. On a
        ''' change, DifferentFromTextBeforeTheEditing is raised, then SearchIsNotMatch when the
        ''' lookup finds nothing, then the lookup result is set and DifferentFromTextBeforeTheEdited
        ''' is raised. When the edit was cancelled, only the lookup is rerun, without events.
        ''' </summary>
        Private Sub GcSearchCellExCellEndEditAction(pEventData As GrapeCity.Win.MultiRow.CellEndEditEventArgs, pCell As InputMan.GcSearchCellEx)

            Dim tValue As String = String.Empty

            '=========================================================================
            ' 編集中にEscape等でキャンセルされた場合に値の検索を行わない。
            '=========================================================================

            If Not pEventData.EditCanceled Then

                '---------------------------------------------------------
                '　空文字検索向け
                '---------------------------------------------------------
                If Not GalveTor.Share.ShareMethods.NullCheckForObjectValue(pCell.Value) Then

                    ' Nothing is turned into an empty string, so an empty cell compares and
                    ' searches as "".
                    tValue = pCell.Value.ToString

                End If
                '---------------------------------------------------------
                ' 編集前後の値が異なるかどうか
                '---------------------------------------------------------
                Dim tIsShift As Boolean = (String.Compare(pCell.ValueBeforeEditing, tValue) <> 0)

                '-----------------------------------------------------------------------------------------------------------------
                '　編集中前と編集後の値が異なる場合の処理
                '　イベントを外部に発生させる
                '-----------------------------------------------------------------------------------------------------------------

                If tIsShift Then

                    ' String.Compare is culture-sensitive and ranks Nothing below "", so a Nothing
                    ' baseline with an empty value counts as a change, unlike the VB <> test in
                    ' OnCellEndEdit.
                    Dim tD As CellBeforeAfterTextEventArgs = Nothing

                    tD = New CellBeforeAfterTextEventArgs( _
                                                           pEventData.CellName, _
                                                           pCell.CellName, _
                                                           Me.EditingControl, _
                                                           pCell.ValueBeforeEditing, _
                                                           tValue, _
                                                           pEventData.RowIndex, _
                                                           pEventData.CellIndex
                                                          )
                    '-------------------------------------
                    ' parameter値をセットしキックする。
                    '-------------------------------------
                    RaiseEvent GcSearchCellExDifferentFromTextBeforeTheEditing(Me, tD)

                End If


                ' Despite its name, this becomes True only when the search is enabled, the value
                ' is not empty and GetSearchRows returns no rows, that is, when the lookup missed.
                Dim tSerching As Boolean = False


                If pCell.ChildValueSearch.IsSearch Then

                    '-----------------------------------------------------------------------------------------------------------------
                    '　編集後の値にあった値を検索する
                    '-----------------------------------------------------------------------------------------------------------------

                    If String.IsNullOrEmpty(tValue) = False AndAlso _
                       DirectCast(pCell.ChildValueSearch.GetSearchRows(tValue), DataRow()).Count = 0 Then
                        ' The result of GetSearchRows is cast to a DataRow array before counting,
                        ' so the search must return rows in that form.
                        tSerching = True

                    End If

                End If

                '========================================================================================================================
                ' 編集開始データ（ValueBeforeEditing）と異なる内容が設定され、検索に一致しない場合に発生するイベント
                '========================================================================================================================

                If tIsShift Then

                    ' A miss is reported only for a changed value. An unchanged value that does
                    ' not match raises nothing here.
                    If tSerching Then

                        Dim tEventData As New GcMultiRowExBaseEventArgs( _
                                                                        pEventData.CellName, pCell.CellName, Me.EditingControl, pEventData.RowIndex, pEventData.CellIndex _
                                                                       )

                        RaiseEvent GcSearchCellExSearchIsNotMatch(Me, tEventData)

                    End If

                End If


                '========================================================================================================================
                ' 編集中前と編集後の値が異なる場合に発生するイベント
                '========================================================================================================================

                If tIsShift Then

                    '-----------------------------------------------------------------------------------------------------------------
                    ' 検索結果をセットする
                    '-----------------------------------------------------------------------------------------------------------------
                    pCell.ChildValueSearch.ChildValueSearchSetCore(tValue, Me, pEventData.RowIndex)


                    ' Raised after ChildValueSearchSetCore has run for the new value, so handlers
                    ' of DifferentFromTextBeforeTheEdited run after the lookup result has been
                    ' set.
                    Dim tD As CellBeforeAfterTextEventArgs = Nothing

                    tD = New CellBeforeAfterTextEventArgs( _
                                                           pEventData.CellName, _
                                                           pCell.CellName, _
                                                           Me.EditingControl, _
                                                           pCell.ValueBeforeEditing, _
                                                           tValue, _
                                                           pEventData.RowIndex, _
                                                           pEventData.CellIndex _
                                                          )

                    RaiseEvent GcSearchCellExDifferentFromTextBeforeTheEdited(Me, tD)

                End If

            Else

                '-----------------------------------------------------------------------------------------------------------------
                ' 編集中にキャンセルした場合であっても再検索を行うようにする。
                '-----------------------------------------------------------------------------------------------------------------
                If Not GalveTor.Share.ShareMethods.NullCheckForObjectValue(pCell.Value) Then

                    ' After a cancel, the value is the one restored by the cancel, or "" when it
                    ' is empty.
                    tValue = pCell.Value.ToString

                End If

                ' The lookup is rerun even though the edit was cancelled, so anything filled from
                ' the search follows the restored value.
                pCell.ChildValueSearch.ChildValueSearchSetCore(tValue, Me, pEventData.RowIndex)

            End If

        End Sub

        ''' <summary>
        ''' The text under test comes from the cell value when no editor is open and from
        ''' e.FormattedValue while editing. A changed value raises the before/after events and the
        ''' lookup. A miss can cancel validation to keep focus and reopen the editor.
        ''' ValueBeforeEditing then takes the new text.
        ''' </summary>
        Private Sub GcSearchCellExCellValidatingAction(pEventData As GrapeCity.Win.MultiRow.CellValidatingEventArgs, pCell As InputMan.GcSearchCellEx)


            Dim tValue As String = String.Empty

            '------------------------------------------------------------
            '　空文字検索向け
            '------------------------------------------------------------
            If Me.EditingControl Is Nothing Then
                ' Without an editor, the committed cell value is the only text available.
                If Not GalveTor.Share.ShareMethods.NullCheckForObjectValue(pCell.Value) Then

                    tValue = pCell.Value.ToString

                End If

            Else
                '-----------------------------------------------------------------------------
                ' 編集中はEditingControlの値ではなくFormattedValueを使用する。
                '-----------------------------------------------------------------------------
                If Not GalveTor.Share.ShareMethods.NullCheckForObjectValue(pEventData.FormattedValue) Then

                    ' While editing, the cell value is not updated yet, so FormattedValue holds
                    ' the text that is being validated.
                    tValue = pEventData.FormattedValue.ToString

                End If

            End If

            '---------------------------------------------------------
            ' 編集前後の値が異なるかどうか
            '---------------------------------------------------------
            Dim tIsShift As Boolean = (String.Compare(pCell.ValueBeforeEditing, tValue) <> 0)

            '-----------------------------------------------------------------------------------------------------------------
            '　編集中前と編集後の値が異なる場合の処理
            '　イベントを外部に発生させる
            '-----------------------------------------------------------------------------------------------------------------

            If tIsShift Then


                Dim tD As CellBeforeAfterTextEventArgs = Nothing

                tD = New CellBeforeAfterTextEventArgs( _
                                                       pEventData.CellName, _
                                                       pCell.CellName, _
                                                       Me.EditingControl, _
                                                       pCell.ValueBeforeEditing, _
                                                       tValue, _
                                                       pEventData.RowIndex, _
                                                       pEventData.CellIndex _
                                                      )
                '-------------------------------------
                ' parameter値をセットしキックする。
                '-------------------------------------
                RaiseEvent GcSearchCellExDifferentFromTextBeforeTheEditing(Me, tD)

            End If


            Dim tSerching As Boolean = False


            If pCell.ChildValueSearch.IsSearch Then

                '============================================================================================================================
                '　編集後の値にあった値を検索する
                '============================================================================================================================

                If String.IsNullOrEmpty(tValue) = False AndAlso
                   DirectCast(pCell.ChildValueSearch.GetSearchRows(tValue), DataRow()).Count = 0 Then

                    ' Focus is kept on the cell only when IsNonMatchFocusChange is False and the
                    ' cell is editable. Read-only cells never block on a miss.
                    If pCell.IsNonMatchFocusChange = False AndAlso
                        pCell.ReadOnly = False Then
                        '-----------------------------------------------------------------------------------------------------------------
                        '　一致する行が存在しない場合はフォーカスを移動させない
                        '-----------------------------------------------------------------------------------------------------------------

                        pEventData.Cancel = True

                    End If

                    ' The miss is recorded whether or not validation was cancelled, so
                    ' SearchIsNotMatch below is raised in both cases.
                    tSerching = True

                    If Me.EditingControl Is Nothing Then

                        ' When validating ran outside edit mode, edit mode is restarted with the
                        ' text selected so the user can correct it.
                        Me.BeginEdit(True)

                    End If

                End If

            End If


            ' SearchIsNotMatch is raised only when an editing control exists at this point and the
            ' value changed.
            If Me.EditingControl IsNot Nothing Then
                If tSerching Then
                    If tIsShift Then

                        '-----------------------------------------------------------------------------------------------------------------
                        '　編集中前と編集後の値が異なり、検索に一致しなかった場合の処理
                        '-----------------------------------------------------------------------------------------------------------------

                        Dim tEventData As New GcMultiRowExBaseEventArgs( _
                                                     pEventData.CellName, _
                                                     pCell.CellName, _
                                                     Me.EditingControl, _
                                                     pEventData.RowIndex, _
                                                     pEventData.CellIndex _
                                                    )

                        RaiseEvent GcSearchCellExSearchIsNotMatch(Me, tEventData)

                    End If
                End If
            End If


            ' Both change events are raised in this pass, the Edited one even when validation was
            ' cancelled above.
            If tIsShift Then

                '-----------------------------------------------------------------------------------------------------------------
                '　編集中前と編集後の値が異なる場合の処理
                '　イベントを外部に発生させる
                '-----------------------------------------------------------------------------------------------------------------

                Dim tD As CellBeforeAfterTextEventArgs = Nothing

                tD = New CellBeforeAfterTextEventArgs( _
                                                       pEventData.CellName, _
                                                       pCell.CellName, _
                                                       Me.EditingControl, _
                                                       pCell.ValueBeforeEditing, _
                                                       tValue, _
                                                       pEventData.RowIndex, _
                                                       pEventData.CellIndex _
                                                      )

                ' Raised before ChildValueSearchSetCore below, the opposite order from the
                ' end-edit path.
                RaiseEvent GcSearchCellExDifferentFromTextBeforeTheEdited(Me, tD)

                '-----------------------------------------------------------------------------------------------------------------
                ' 検索結果をセットする
                '-----------------------------------------------------------------------------------------------------------------


                pCell.ChildValueSearch.ChildValueSearchSetCore(tValue, Me, pEventData.RowIndex)

                ' The validated text becomes the baseline, so the later end-edit pass compares
                ' against this already-reported value.
                pCell.ValueBeforeEditing = tValue

            End If

        End Sub

        ''' <summary>
        ''' Returns the type of a DataTable or DataView source so OnDragDrop can reach the
        ''' underlying DataTable. Any other source, including Nothing, returns Nothing and is
        ''' handled as unbound.
        ''' </summary>
        Private Function IsEnableDataBindOfType() As Type

            If TypeOf (DataSource) Is DataTable Then
                Return GetType(DataTable)
            ElseIf TypeOf (DataSource) Is DataView Then
                Return GetType(DataView)
            Else
                Return Nothing
            End If

        End Function

        ''' <summary>
        ''' Walks rows from the current one, wrapping at either end, for at most Rows.Count passes.
        ''' Each row's displayed, selectable cells are sorted by TabIndex. The current row yields
        ''' the cell ordered just before the current one in that sort, and other rows yield their
        ''' first qualifying cell. Forward means a descending sort. For example, in a row with
        ''' TabIndex 0, 1, 2 and the current cell at 1, the order is 2, 1, 0, so 2 is returned.
        ''' </summary>
        Public Function GetNextCellPosition(pFowerd As Boolean, pReadOnlyExculude As Boolean) As Nullable(Of CellPosition)

            If MyBase.CurrentCell Is Nothing Then Return Nothing

            Dim tSortList As List(Of KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell))
            Dim tCurrentCellRowIndex As Integer
            Dim tCurrentCellIndex As Integer
            Dim tCurrentCell As GrapeCity.Win.MultiRow.Cell

            tCurrentCellRowIndex = Me.CurrentCellPosition.RowIndex
            tCurrentCellIndex = Me.CurrentCellPosition.CellIndex
            tCurrentCell = Me.Rows(tCurrentCellRowIndex).Cells(tCurrentCellIndex)

            Dim tRowIndex As Integer = tCurrentCellRowIndex
            Dim tAddRowIndex As Integer = 1

            Dim tMoveCell As GrapeCity.Win.MultiRow.Cell = Nothing
            Dim tMoveCellIndex As Integer = 1

            ' One pass per row, so the search visits each row at most once before giving up with
            ' Nothing.
            Do While tMoveCell Is Nothing AndAlso tMoveCellIndex <= Me.Rows.Count

                tSortList = New List(Of KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell))

                For Each tCell As GrapeCity.Win.MultiRow.Cell In DirectCast(Me.Rows(tRowIndex), GrapeCity.Win.MultiRow.Section).Cells

                    ' Uses Displayed on the live row, unlike the template-based helpers, so cells
                    ' scrolled out of view are not candidates.
                    If tCell.Displayed Then

                        If Not tCell.Selectable Then Continue For

                        tSortList.Add(New KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell)(tCell.TabIndex, tCell))

                    End If

                Next
                ' The sort direction and the row step are chosen together: backward steps rows by
                ' -1, forward by +1.
                If pFowerd = False Then
                    tSortList.Sort(AddressOf KeyValuePairOfComparisonAsc)
                    tAddRowIndex = -1
                ElseIf pFowerd = True Then
                    tSortList.Sort(AddressOf KeyValuePairOfComparisonDesc)
                    tAddRowIndex = 1
                End If

                For Each tPair In tSortList

                    ' In the current row, every qualifying cell before the current one overwrites
                    ' tMoveCell, so the last one kept is the nearest in the chosen direction.
                    If tCurrentCellRowIndex = tRowIndex Then
                        '------------------------------------------------------------------------------------
                        ' 現在行は現在のセルに達した時点で終了
                        '------------------------------------------------------------------------------------
                        If tPair.Value.Equals(tCurrentCell) Then Exit For

                    Else
                        '------------------------------------------------------------------------------------
                        ' 現在行以外は目的のセルが見つかった時点で終了
                        '------------------------------------------------------------------------------------
                        If tMoveCell IsNot Nothing Then Exit For

                    End If

                    ' Cells with TabStop False are never chosen, even when they are selectable.
                    If tPair.Value.TabStop = False Then Continue For

                    '-----------------------------------------------------------------------------------
                    ' ReadOnlyExcludeがTrueの時ReadOnlyのCellにフォーカスを行わない
                    '-----------------------------------------------------------------------------------
                    If pReadOnlyExculude Then
                        If tPair.Value.ReadOnly Then Continue For
                    End If
                    tMoveCell = tPair.Value

                Next

                ' Nothing in this row qualified, so the search moves to the next row in the chosen
                ' direction.
                If tMoveCell Is Nothing Then

                    tRowIndex = tRowIndex + tAddRowIndex

                    ' Wraps from before the first row to the last one, and from past the last row
                    ' to row 0.
                    Select Case tRowIndex
                        Case Is < 0
                            tRowIndex = Me.Rows.Count - 1
                        Case Is > Me.Rows.Count - 1
                            tRowIndex = 0
                    End Select
                End If

                tMoveCellIndex += 1

            Loop

            ' Nothing means no qualifying cell was found in any row.
            If tMoveCell Is Nothing Then Return Nothing

            Return New CellPosition(tRowIndex, tMoveCell.CellIndex)

        End Function

        ''' <summary>
        ''' Builds one list of every candidate cell in the grid, in row order, with each row's cells
        ''' sorted by TabIndex and numbered consecutively. For a backward search the rows are
        ''' reversed and the sort descends. The current cell is always included when read-only cells
        ''' are excluded, so it has a number, and the first cell numbered after it is returned.
        ''' </summary>
        Public Function GetNextCellPosition(pFowerd As Boolean, pReadOnlyExculude As Boolean, pMoveKind As GrapeCity.Win.MultiRow.MoveStatus) As Nullable(Of CellPosition)

            If MyBase.CurrentCell Is Nothing Then Return Nothing

            Dim tCheckedCellYIndex As Integer
            Dim tCheckedCellXIndex As Integer

            Dim tCurrentCell As GrapeCity.Win.MultiRow.Cell

            ' The current position is read from CurrentCellPosition, and its cell object is kept
            ' for reference comparison in the loops.
            tCheckedCellYIndex = Me.CurrentCellPosition.RowIndex
            tCheckedCellXIndex = Me.CurrentCellPosition.CellIndex
            tCurrentCell = Me.Rows(tCheckedCellYIndex).Cells(tCheckedCellXIndex)

            Dim tRowCount As Integer = 0

            Dim tCurrentCellPosition As Integer = 0

            Dim tCellList As List(Of KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell))
            Dim tTempList As List(Of KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell))

            tCellList = New List(Of KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell))
            tTempList = New List(Of KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell))

            ' Backward order: rows last to first, and within a row TabIndex high to low, with
            ' CellIndex breaking ties.
            If pFowerd = False Then


                For Each tRow As GrapeCity.Win.MultiRow.Row In Me.Rows.Reverse

                    For Each tCell As GrapeCity.Win.MultiRow.Cell In tRow.Cells


                        ' When excluding, only enabled, non-read-only cells are candidates, and
                        ' the current cell is always added. Otherwise every enabled cell is a
                        ' candidate.
                        If pReadOnlyExculude Then

                            If tCell.ReadOnly = False AndAlso
                               tCell.Enabled = True Then

                                tTempList.Add(New KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell)(tCell.TabIndex, tCell))

                            ElseIf tCurrentCell Is tCell Then

                                ' Keeps the current cell in the list even when read-only or
                                ' disabled, so the search has a starting point.
                                tTempList.Add(New KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell)(tCell.TabIndex, tCell))

                            End If

                        ElseIf pReadOnlyExculude = False AndAlso
                               tCell.Enabled = True Then

                            tTempList.Add(New KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell)(tCell.TabIndex, tCell))

                        End If

                    Next

                    ' Each row is sorted on its own before being appended, so a cell's order never
                    ' crosses row boundaries.
                    tTempList.Sort(AddressOf KeyValuePairOfComparisonDesc)

                    For Each tTemp As KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell) In tTempList

                        ' The current cell's sequence number becomes the starting point. When the
                        ' cell is not in the list, it stays 0.
                        If tTemp.Value Is tCurrentCell Then

                            tCurrentCellPosition = tRowCount

                        End If

                        ' The key is replaced by the running sequence number, so later comparisons
                        ' use the flattened order instead of TabIndex.
                        tCellList.Add(New KeyValuePair(Of Integer, Cell)(tRowCount, tTemp.Value))

                        tRowCount += 1

                    Next

                    tTempList.Clear()

                Next

                ' With no candidates there is nothing to move to.
                If tCellList.Count = 0 Then Return Nothing


                ' The first entry numbered after the current cell is the next cell backward.
                For Each tCell In tCellList

                    If tCell.Key > tCurrentCellPosition Then

                        Return New CellPosition(tCell.Value.RowIndex, tCell.Value.CellIndex)

                    End If

                Next

                ' Past the end, move status 12 wraps to the first entry, which is the top of the
                ' backward order. Status 17 returns Nothing, and any other status reaches the end
                ' of the function, which returns Nothing.
                If pMoveKind = CType(12, MoveStatus) Then

                    Return New CellPosition(tCellList(0).Value.RowIndex, tCellList(0).Value.CellIndex)

                ElseIf pMoveKind = CType(17, MoveStatus) Then

                    Return Nothing

                End If

            ElseIf pFowerd = True Then

                ' Forward order: rows first to last, and within a row TabIndex low to high, with
                ' CellIndex breaking ties.
                For Each tRow As Row In Me.Rows

                    For Each tCell As GrapeCity.Win.MultiRow.Cell In tRow.Cells


                        If pReadOnlyExculude Then

                            If tCell.ReadOnly = False AndAlso
                               tCell.Enabled = True Then

                                tTempList.Add(New KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell)(tCell.TabIndex, tCell))

                            ElseIf tCurrentCell Is tCell Then

                                tTempList.Add(New KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell)(tCell.TabIndex, tCell))

                            End If

                        ElseIf pReadOnlyExculude = False AndAlso
                               tCell.Enabled = True Then

                            tTempList.Add(New KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell)(tCell.TabIndex, tCell))

                        End If

                    Next

                    ' Ascending sort makes the per-row order the forward tab order.
                    tTempList.Sort(AddressOf KeyValuePairOfComparisonAsc)

                    For Each tTemp As KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell) In tTempList

                        If tTemp.Value Is tCurrentCell Then

                            tCurrentCellPosition = tRowCount

                        End If

                        tCellList.Add(New KeyValuePair(Of Integer, Cell)(tRowCount, tTemp.Value))

                        tRowCount += 1

                    Next

                    tTempList.Clear()

                Next

                ' No candidate cells gives Nothing, as in the backward branch.
                If tCellList.Count = 0 Then Return Nothing

                For Each tCell In tCellList

                    If tCell.Key > tCurrentCellPosition Then

                        Return New CellPosition(tCell.Value.RowIndex, tCell.Value.CellIndex)

                    End If

                Next

                ' Past the last candidate, move status 15 wraps to the first entry in the grid,
                ' status 17 gives Nothing, and other statuses return Nothing.
                If pMoveKind = CType(15, MoveStatus) Then

                    Return New CellPosition(tCellList(0).Value.RowIndex, tCellList(0).Value.CellIndex)

                ElseIf pMoveKind = CType(17, MoveStatus) Then

                    Return Nothing

                End If

            End If

        End Function

        ''' <summary>
        ''' Orders by TabIndex ascending, then by CellIndex ascending. For example, (1, cell 4)
        ''' comes before (1, cell 5), which comes before (2, cell 0). Returns 0 only for the same
        ''' pair.
        ''' </summary>
        Private Function KeyValuePairOfComparisonAsc(pA As KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell), pB As KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell)) As Integer

            If pA.Key > pB.Key Then
                Return 1
            ElseIf pA.Key < pB.Key Then
                Return -1
            End If


            If pA.Value.CellIndex > pB.Value.CellIndex Then
                Return 1
            ElseIf pA.Value.CellIndex < pB.Value.CellIndex Then
                Return -1
            End If

            Return 0

        End Function

        ''' <summary>
        ''' The exact reverse of KeyValuePairOfComparisonAsc. Higher TabIndex comes first, then
        ''' higher CellIndex on ties.
        ''' </summary>
        Private Function KeyValuePairOfComparisonDesc(pA As KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell), pB As KeyValuePair(Of Integer, GrapeCity.Win.MultiRow.Cell)) As Integer

            If pA.Key > pB.Key Then
                Return -1
            ElseIf pA.Key < pB.Key Then
                Return 1
            End If


            If pA.Value.CellIndex > pB.Value.CellIndex Then
                Return -1
            ElseIf pA.Value.CellIndex < pB.Value.CellIndex Then
                Return 1
            End If

            Return 0

        End Function

#End Region

#Region " Static Function "

        ''' <summary>
        ''' Instance overloads pass this grid to the Shared versions.
        ''' </summary>
        Public Function GetCell(pEventArgs As GrapeCity.Win.MultiRow.CellEventArgs) As GrapeCity.Win.MultiRow.Cell

            Return GetCell(Me, pEventArgs)

        End Function

        Public Function GetCell(pScope As GrapeCity.Win.MultiRow.CellScope, pSectionIndex As Integer, pRowIndex As Integer, pCellIndex As Integer) As GrapeCity.Win.MultiRow.Cell

            Return GetCell(Me, pScope, pSectionIndex, pRowIndex, pCellIndex)

        End Function

        Public Shared Function GetCell(pMultiRow As GrapeCity.Win.MultiRow.GcMultiRow, pEventArgs As GrapeCity.Win.MultiRow.CellEventArgs) As GrapeCity.Win.MultiRow.Cell

            ' Unpacks the scope, section, row and cell indexes from the event data.
            Return GetCell(pMultiRow, pEventArgs.Scope, pEventArgs.SectionIndex, pEventArgs.RowIndex, pEventArgs.CellIndex)

        End Function

        ''' <summary>
        ''' The scope chooses the collection. ColumnHeader and ColumnFooter are indexed by section
        ''' index, and Row by row index, so pRowIndex is unused for headers and footers. For
        ''' example, Row scope with row 3 and cell 2 returns Rows(3).Cells(2). Any other scope
        ''' returns Nothing.
        ''' </summary>
        Public Shared Function GetCell(pMultiRow As GrapeCity.Win.MultiRow.GcMultiRow, pScope As GrapeCity.Win.MultiRow.CellScope, pSectionIndex As Integer, pRowIndex As Integer, pCellIndex As Integer) As GrapeCity.Win.MultiRow.Cell

            Dim tCell As GrapeCity.Win.MultiRow.Cell = Nothing

            Select Case pScope

                Case CellScope.ColumnHeader

                    tCell = pMultiRow.ColumnHeaders(pSectionIndex).Cells(pCellIndex)

                Case CellScope.Row

                    tCell = pMultiRow.Rows(pRowIndex).Cells(pCellIndex)

                Case CellScope.ColumnFooter

                    tCell = pMultiRow.ColumnFooters(pSectionIndex).Cells(pCellIndex)

            End Select

            Return tCell

        End Function

        ''' <summary>
        ''' Chooses the handler wiring by editing control type. The popup test comes first. Editors
        ''' of any other type get no extra handlers.
        ''' </summary>
        Private Sub EditingControlAddEvent(pEditControl As Control)

            If TypeOf pEditControl Is GrapeCity.Win.MultiRow.PopupEditingControl Then
                EditingControlAddEvent(DirectCast(pEditControl, GrapeCity.Win.MultiRow.PopupEditingControl))

            ElseIf TypeOf pEditControl Is GrapeCity.Win.MultiRow.InputMan.GcTextBoxEditingControl Then
                EditingControlAddEvent(DirectCast(pEditControl, GrapeCity.Win.MultiRow.InputMan.GcTextBoxEditingControl))

            ElseIf TypeOf pEditControl Is GrapeCity.Win.MultiRow.InputMan.GcDateTimeEditingControl Then
                EditingControlAddEvent(DirectCast(pEditControl, GrapeCity.Win.MultiRow.InputMan.GcDateTimeEditingControl))

            End If

        End Sub

        ''' <summary>
        ''' GcMultiRowをPopupCell系の場合のPopup出現関連Event付与
        ''' </summary>
        ''' <param name="pEditControl"></param>
        ''' <remarks></remarks>
        Private Sub EditingControlAddEvent(pEditControl As GrapeCity.Win.MultiRow.PopupEditingControl)

            ' Every child that is not a TextBox, the popup's buttons among them, gets
            ' PopupButton_Click. Removing before adding keeps one subscription when the same
            ' control is shown again.
            For Each tControl As Control In pEditControl.Controls
                If Not TypeOf tControl Is System.Windows.Forms.TextBox Then
                    RemoveHandler tControl.Click, AddressOf PopupButton_Click

                    AddHandler tControl.Click, AddressOf PopupButton_Click

                End If

            Next

            ' PopupCellExEditingControl also reports its window's closing, which is forwarded as
            ' PopupCellResultNotification.
            If TypeOf pEditControl Is PopupCellExEditingControl Then

                '-----------------------------------------------------------------------------------------------------
                ' 表示されたPopup処理ウィンドウが終了した時の処理
                '-----------------------------------------------------------------------------------------------------
                With DirectCast(pEditControl, PopupCellExEditingControl)

                    RemoveHandler .PopupWindowClosed, AddressOf Me.PopupWindowClosed

                    AddHandler .PopupWindowClosed,
                                        AddressOf Me.PopupWindowClosed

                End With
            End If

        End Sub

        Private Sub EditingControlAddEvent(pEditControl As GrapeCity.Win.MultiRow.InputMan.GcTextBoxEditingControl)

            ' The editor is cast to GcTextBox to reach its SideButtons. Every side button is
            ' wired, so clicks on any of them raise GcTextBoxCellSideButtonClick.
            For Each tSideButton As GrapeCity.Win.Editors.SideButtonBase In DirectCast(pEditControl, GrapeCity.Win.Editors.GcTextBox).SideButtons

                RemoveHandler tSideButton.Click, AddressOf GcTextCell_SideButtonClick

                AddHandler tSideButton.Click, AddressOf GcTextCell_SideButtonClick

            Next

        End Sub

        Private Sub EditingControlAddEvent(pEditControl As GrapeCity.Win.MultiRow.InputMan.GcDateTimeEditingControl)

            ' Date-time editors get the same side-button wiring through the GcDateTime SideButtons
            ' collection, and they raise the same event as text boxes.
            For Each tSideButton As GrapeCity.Win.Editors.SideButtonBase In DirectCast(pEditControl, GrapeCity.Win.Editors.GcDateTime).SideButtons

                RemoveHandler tSideButton.Click, AddressOf GcTextCell_SideButtonClick

                AddHandler tSideButton.Click, AddressOf GcTextCell_SideButtonClick

            Next

        End Sub

#End Region

    End Class
End Namespace
