<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MrMessageMainteBox
    Inherits GrapeCity.Win.MultiRow.Template

    'UserControl は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle13 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle12 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim DropDownButton1 As GrapeCity.Win.MultiRow.InputMan.DropDownButton = New GrapeCity.Win.MultiRow.InputMan.DropDownButton
        Dim CellStyle14 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim DropDownButton2 As GrapeCity.Win.MultiRow.InputMan.DropDownButton = New GrapeCity.Win.MultiRow.InputMan.DropDownButton
        Dim CellStyle15 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim DropDownButton3 As GrapeCity.Win.MultiRow.InputMan.DropDownButton = New GrapeCity.Win.MultiRow.InputMan.DropDownButton
        Dim CellStyle16 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim DropDownButton4 As GrapeCity.Win.MultiRow.InputMan.DropDownButton = New GrapeCity.Win.MultiRow.InputMan.DropDownButton
        Dim CellStyle17 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim DropDownButton5 As GrapeCity.Win.MultiRow.InputMan.DropDownButton = New GrapeCity.Win.MultiRow.InputMan.DropDownButton
        Dim CellStyle18 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Me.ColumnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.ColumnHeaderCell1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.CornerHeaderCell1 = New GrapeCity.Win.MultiRow.CornerHeaderCell()
        Me.ColumnHeaderCell2 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell3 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell4 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell5 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell6 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell7 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell8 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.RowHeaderCell1 = New GrapeCity.Win.MultiRow.RowHeaderCell()
        Me.LabelCellCheckStatus = New GrapeCity.Win.MultiRow.LabelCell()
        Me.GcTextBoxCellExMessageCd = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx(False)
        Me.GcTextBoxCellExMessage = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx(False)
        Me.GcComboBoxCellExMessageButton = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx(False)
        Me.GcComboBoxCellExMessageIcon = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx(False)
        Me.GcComboBoxCellExMessageBoxType = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx(False)
        Me.GcComboBoxCellExErrorDialogType = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx(False)
        Me.GcComboBoxCellExErrorExitType = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx(False)
        CType(Me.GcComboBoxCellExMessageButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcComboBoxCellExMessageIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcComboBoxCellExMessageBoxType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcComboBoxCellExErrorDialogType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcComboBoxCellExErrorExitType, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Row
        '
        Me.Row.BackColor = System.Drawing.Color.Transparent
        Me.Row.Cells.Add(Me.RowHeaderCell1)
        Me.Row.Cells.Add(Me.GcTextBoxCellExMessageCd)
        Me.Row.Cells.Add(Me.GcTextBoxCellExMessage)
        Me.Row.Cells.Add(Me.GcComboBoxCellExMessageButton)
        Me.Row.Cells.Add(Me.GcComboBoxCellExMessageIcon)
        Me.Row.Cells.Add(Me.GcComboBoxCellExMessageBoxType)
        Me.Row.Cells.Add(Me.GcComboBoxCellExErrorDialogType)
        Me.Row.Cells.Add(Me.GcComboBoxCellExErrorExitType)
        Me.Row.Cells.Add(Me.LabelCellCheckStatus)
        Me.Row.Height = 27
        Me.Row.Width = 849
        '
        'ColumnHeaderSection1
        '
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell1)
        Me.ColumnHeaderSection1.Cells.Add(Me.CornerHeaderCell1)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell2)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell3)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell4)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell5)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell6)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell7)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell8)
        Me.ColumnHeaderSection1.Height = 26
        Me.ColumnHeaderSection1.Name = "ColumnHeaderSection1"
        Me.ColumnHeaderSection1.Width = 849
        '
        'ColumnHeaderCell1
        '
        Me.ColumnHeaderCell1.Location = New System.Drawing.Point(35, 0)
        Me.ColumnHeaderCell1.Name = "ColumnHeaderCell1"
        Me.ColumnHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.Horizontal
        Me.ColumnHeaderCell1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell1.Size = New System.Drawing.Size(60, 26)
        CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell1.Style = CellStyle1
        Me.ColumnHeaderCell1.TabIndex = 0
        Me.ColumnHeaderCell1.Value = "MsgCode"
        '
        'CornerHeaderCell1
        '
        Me.CornerHeaderCell1.Location = New System.Drawing.Point(0, 0)
        Me.CornerHeaderCell1.Name = "CornerHeaderCell1"
        Me.CornerHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.CornerHeaderCell1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.CornerHeaderCell1.Size = New System.Drawing.Size(35, 26)
        CellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CornerHeaderCell1.Style = CellStyle11
        Me.CornerHeaderCell1.TabIndex = 1
        '
        'ColumnHeaderCell2
        '
        Me.ColumnHeaderCell2.Location = New System.Drawing.Point(95, 0)
        Me.ColumnHeaderCell2.Name = "ColumnHeaderCell2"
        Me.ColumnHeaderCell2.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.Horizontal
        Me.ColumnHeaderCell2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell2.Size = New System.Drawing.Size(244, 26)
        CellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell2.Style = CellStyle2
        Me.ColumnHeaderCell2.TabIndex = 2
        Me.ColumnHeaderCell2.Value = "Message（内容)"
        '
        'ColumnHeaderCell3
        '
        Me.ColumnHeaderCell3.Location = New System.Drawing.Point(339, 0)
        Me.ColumnHeaderCell3.Name = "ColumnHeaderCell3"
        Me.ColumnHeaderCell3.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.Horizontal
        Me.ColumnHeaderCell3.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell3.Size = New System.Drawing.Size(90, 26)
        CellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell3.Style = CellStyle3
        Me.ColumnHeaderCell3.TabIndex = 3
        Me.ColumnHeaderCell3.Value = "Button型"
        '
        'ColumnHeaderCell4
        '
        Me.ColumnHeaderCell4.Location = New System.Drawing.Point(429, 0)
        Me.ColumnHeaderCell4.Name = "ColumnHeaderCell4"
        Me.ColumnHeaderCell4.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.Horizontal
        Me.ColumnHeaderCell4.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell4.Size = New System.Drawing.Size(90, 26)
        CellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell4.Style = CellStyle4
        Me.ColumnHeaderCell4.TabIndex = 4
        Me.ColumnHeaderCell4.Value = "Icon型"
        '
        'ColumnHeaderCell5
        '
        Me.ColumnHeaderCell5.Location = New System.Drawing.Point(519, 0)
        Me.ColumnHeaderCell5.Name = "ColumnHeaderCell5"
        Me.ColumnHeaderCell5.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.Horizontal
        Me.ColumnHeaderCell5.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell5.Size = New System.Drawing.Size(90, 26)
        CellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell5.Style = CellStyle5
        Me.ColumnHeaderCell5.TabIndex = 5
        Me.ColumnHeaderCell5.Value = "MsgBox型"
        '
        'ColumnHeaderCell6
        '
        Me.ColumnHeaderCell6.Location = New System.Drawing.Point(609, 0)
        Me.ColumnHeaderCell6.Name = "ColumnHeaderCell6"
        Me.ColumnHeaderCell6.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.Horizontal
        Me.ColumnHeaderCell6.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell6.Size = New System.Drawing.Size(90, 26)
        CellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell6.Style = CellStyle6
        Me.ColumnHeaderCell6.TabIndex = 6
        Me.ColumnHeaderCell6.Value = "Error型"
        '
        'ColumnHeaderCell7
        '
        Me.ColumnHeaderCell7.Location = New System.Drawing.Point(699, 0)
        Me.ColumnHeaderCell7.Name = "ColumnHeaderCell7"
        Me.ColumnHeaderCell7.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.Horizontal
        Me.ColumnHeaderCell7.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell7.Size = New System.Drawing.Size(90, 26)
        CellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell7.Style = CellStyle7
        Me.ColumnHeaderCell7.TabIndex = 7
        Me.ColumnHeaderCell7.Value = "Exit型"
        '
        'ColumnHeaderCell8
        '
        Me.ColumnHeaderCell8.Location = New System.Drawing.Point(789, 0)
        Me.ColumnHeaderCell8.Name = "ColumnHeaderCell8"
        Me.ColumnHeaderCell8.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.Horizontal
        Me.ColumnHeaderCell8.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell8.Size = New System.Drawing.Size(60, 26)
        CellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell8.Style = CellStyle8
        Me.ColumnHeaderCell8.TabIndex = 8
        Me.ColumnHeaderCell8.Value = "状態"
        '
        'RowHeaderCell1
        '
        Me.RowHeaderCell1.Location = New System.Drawing.Point(0, 0)
        Me.RowHeaderCell1.Name = "RowHeaderCell1"
        Me.RowHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.RowHeaderCell1.Size = New System.Drawing.Size(35, 27)
        CellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RowHeaderCell1.Style = CellStyle10
        Me.RowHeaderCell1.TabIndex = 0
        '
        'LabelCellCheckStatus
        '
        Me.LabelCellCheckStatus.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EllipsisEnd
        Me.LabelCellCheckStatus.Location = New System.Drawing.Point(789, 0)
        Me.LabelCellCheckStatus.Name = "LabelCellCheckStatus"
        Me.LabelCellCheckStatus.Size = New System.Drawing.Size(60, 26)
        CellStyle13.BackColor = System.Drawing.SystemColors.Info
        CellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle13.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle13.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.LabelCellCheckStatus.Style = CellStyle13
        Me.LabelCellCheckStatus.TabIndex = 8
        '
        'GcTextBoxCellExMessageCd
        '
        Me.GcTextBoxCellExMessageCd.Location = New System.Drawing.Point(35, 0)
        Me.GcTextBoxCellExMessageCd.Name = "GcTextBoxCellExMessageCd"
        Me.GcTextBoxCellExMessageCd.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.GcTextBoxCellExMessageCd.Size = New System.Drawing.Size(60, 26)
        CellStyle9.BackColor = System.Drawing.Color.White
        CellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.GcTextBoxCellExMessageCd.Style = CellStyle9
        Me.GcTextBoxCellExMessageCd.TabIndex = 1
        '
        'GcTextBoxCellExMessage
        '
        Me.GcTextBoxCellExMessage.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcTextBoxCellExMessage.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcTextBoxCellExMessage.Ellipsis = GrapeCity.Win.Editors.EllipsisMode.EllipsisEnd
        Me.GcTextBoxCellExMessage.Location = New System.Drawing.Point(95, 0)
        Me.GcTextBoxCellExMessage.Name = "GcTextBoxCellExMessage"
        Me.GcTextBoxCellExMessage.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.GcTextBoxCellExMessage.Size = New System.Drawing.Size(244, 26)
        CellStyle12.BackColor = System.Drawing.Color.White
        CellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.GcTextBoxCellExMessage.Style = CellStyle12
        Me.GcTextBoxCellExMessage.TabIndex = 2
        '
        'GcComboBoxCellExMessageButton
        '
        Me.GcComboBoxCellExMessageButton.Ellipsis = GrapeCity.Win.Editors.EllipsisMode.EllipsisEnd
        Me.GcComboBoxCellExMessageButton.Location = New System.Drawing.Point(339, 0)
        Me.GcComboBoxCellExMessageButton.Name = "GcComboBoxCellExMessageButton"
        Me.GcComboBoxCellExMessageButton.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcComboBoxCellExMessageButton.SideButtons.Add(DropDownButton1)
        Me.GcComboBoxCellExMessageButton.Size = New System.Drawing.Size(90, 26)
        CellStyle14.BackColor = System.Drawing.Color.White
        CellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle14.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle14.SelectionForeColor = System.Drawing.Color.Black
        CellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.GcComboBoxCellExMessageButton.Style = CellStyle14
        Me.GcComboBoxCellExMessageButton.TabIndex = 3
        '
        'GcComboBoxCellExMessageIcon
        '
        Me.GcComboBoxCellExMessageIcon.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcComboBoxCellExMessageIcon.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcComboBoxCellExMessageIcon.Ellipsis = GrapeCity.Win.Editors.EllipsisMode.EllipsisEnd
        Me.GcComboBoxCellExMessageIcon.Location = New System.Drawing.Point(429, 0)
        Me.GcComboBoxCellExMessageIcon.Name = "GcComboBoxCellExMessageIcon"
        Me.GcComboBoxCellExMessageIcon.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcComboBoxCellExMessageIcon.SideButtons.Add(DropDownButton2)
        Me.GcComboBoxCellExMessageIcon.Size = New System.Drawing.Size(90, 26)
        CellStyle15.BackColor = System.Drawing.Color.White
        CellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle15.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle15.SelectionForeColor = System.Drawing.Color.Black
        CellStyle15.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.GcComboBoxCellExMessageIcon.Style = CellStyle15
        Me.GcComboBoxCellExMessageIcon.TabIndex = 4
        '
        'GcComboBoxCellExMessageBoxType
        '
        Me.GcComboBoxCellExMessageBoxType.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcComboBoxCellExMessageBoxType.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcComboBoxCellExMessageBoxType.Ellipsis = GrapeCity.Win.Editors.EllipsisMode.EllipsisEnd
        Me.GcComboBoxCellExMessageBoxType.Location = New System.Drawing.Point(519, 0)
        Me.GcComboBoxCellExMessageBoxType.Name = "GcComboBoxCellExMessageBoxType"
        Me.GcComboBoxCellExMessageBoxType.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcComboBoxCellExMessageBoxType.SideButtons.Add(DropDownButton3)
        Me.GcComboBoxCellExMessageBoxType.Size = New System.Drawing.Size(90, 26)
        CellStyle16.BackColor = System.Drawing.Color.White
        CellStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle16.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle16.SelectionForeColor = System.Drawing.Color.Black
        CellStyle16.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.GcComboBoxCellExMessageBoxType.Style = CellStyle16
        Me.GcComboBoxCellExMessageBoxType.TabIndex = 5
        '
        'GcComboBoxCellExErrorDialogType
        '
        Me.GcComboBoxCellExErrorDialogType.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcComboBoxCellExErrorDialogType.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcComboBoxCellExErrorDialogType.Ellipsis = GrapeCity.Win.Editors.EllipsisMode.EllipsisEnd
        Me.GcComboBoxCellExErrorDialogType.Location = New System.Drawing.Point(609, 0)
        Me.GcComboBoxCellExErrorDialogType.Name = "GcComboBoxCellExErrorDialogType"
        Me.GcComboBoxCellExErrorDialogType.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcComboBoxCellExErrorDialogType.SideButtons.Add(DropDownButton4)
        Me.GcComboBoxCellExErrorDialogType.Size = New System.Drawing.Size(90, 26)
        CellStyle17.BackColor = System.Drawing.Color.White
        CellStyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle17.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle17.SelectionForeColor = System.Drawing.Color.Black
        CellStyle17.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.GcComboBoxCellExErrorDialogType.Style = CellStyle17
        Me.GcComboBoxCellExErrorDialogType.TabIndex = 6
        '
        'GcComboBoxCellExErrorExitType
        '
        Me.GcComboBoxCellExErrorExitType.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcComboBoxCellExErrorExitType.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcComboBoxCellExErrorExitType.Ellipsis = GrapeCity.Win.Editors.EllipsisMode.EllipsisEnd
        Me.GcComboBoxCellExErrorExitType.Location = New System.Drawing.Point(699, 0)
        Me.GcComboBoxCellExErrorExitType.Name = "GcComboBoxCellExErrorExitType"
        Me.GcComboBoxCellExErrorExitType.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcComboBoxCellExErrorExitType.SideButtons.Add(DropDownButton5)
        Me.GcComboBoxCellExErrorExitType.Size = New System.Drawing.Size(90, 26)
        CellStyle18.BackColor = System.Drawing.Color.White
        CellStyle18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle18.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle18.SelectionForeColor = System.Drawing.Color.Black
        CellStyle18.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.GcComboBoxCellExErrorExitType.Style = CellStyle18
        Me.GcComboBoxCellExErrorExitType.TabIndex = 7
        '
        'MrMessageMainteBox
        '
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.ColumnHeaderSection1})
        Me.Height = 53
        Me.Width = 849
        CType(Me.GcComboBoxCellExMessageButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcComboBoxCellExMessageIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcComboBoxCellExMessageBoxType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcComboBoxCellExErrorDialogType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcComboBoxCellExErrorExitType, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ColumnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents ColumnHeaderCell1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents CornerHeaderCell1 As GrapeCity.Win.MultiRow.CornerHeaderCell
    Friend WithEvents ColumnHeaderCell2 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell3 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents RowHeaderCell1 As GrapeCity.Win.MultiRow.RowHeaderCell
    Friend WithEvents GcTextBoxCellExMessageCd As GalveTor.Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx
    Friend WithEvents GcTextBoxCellExMessage As GalveTor.Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx
    Friend WithEvents GcComboBoxCellExMessageButton As GalveTor.Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx
    Friend WithEvents GcComboBoxCellExMessageIcon As GalveTor.Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx
    Friend WithEvents GcComboBoxCellExMessageBoxType As GalveTor.Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx
    Friend WithEvents GcComboBoxCellExErrorDialogType As GalveTor.Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx
    Friend WithEvents GcComboBoxCellExErrorExitType As GalveTor.Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx
    Friend WithEvents ColumnHeaderCell4 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell5 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell6 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell7 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents LabelCellCheckStatus As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents ColumnHeaderCell8 As GrapeCity.Win.MultiRow.ColumnHeaderCell

End Class
