<System.ComponentModel.ToolboxItem(True)> _
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MrWireMainteBox
    Inherits GrapeCity.Win.MultiRow.Template

    'Template overrides Dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Template Designer
    Private components As System.ComponentModel.IContainer

    ' メモ: 以下のプロシージャは Windows Template Designer で必要です。
    ' Windows Template Designer を使用して変更できます。  
    ' コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle12 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle13 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim DropDownButton1 As GrapeCity.Win.MultiRow.InputMan.DropDownButton = New GrapeCity.Win.MultiRow.InputMan.DropDownButton()
        Dim CellStyle14 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle15 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle16 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle17 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle18 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle19 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle20 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder1 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Me.ColumnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.CornerHeaderCell2 = New GrapeCity.Win.MultiRow.CornerHeaderCell()
        Me.ColumnHeaderCell1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell2 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell3 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell4 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell5 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell7 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell8 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell9 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell6 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.RowHeaderCell1 = New GrapeCity.Win.MultiRow.RowHeaderCell()
        Me.GcTextBoxCellExShubetsu = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx(False)
        Me.GcComboBoxCellExLineCategory = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx(False)
        Me.GcNumberCell1 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.GcNumberCell2 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.GcNumberCell3 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.GcNumberCell4 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.GcNumberCell5 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.GcNumberCell6 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.ColumnFooterSection1 = New GrapeCity.Win.MultiRow.ColumnFooterSection()
        Me.LabelCellMessage = New GrapeCity.Win.MultiRow.LabelCell()
        CType(Me.GcComboBoxCellExLineCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).BackColor = System.Drawing.Color.Transparent
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.RowHeaderCell1)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcTextBoxCellExShubetsu)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcComboBoxCellExLineCategory)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCell1)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCell2)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCell3)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCell4)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCell5)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCell6)
        Me.Row.Height = 27
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Width = 870
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.CornerHeaderCell2)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell1)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell2)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell3)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell4)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell5)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell7)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell8)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell9)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell6)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Height = 50
        Me.ColumnHeaderSection1.Name = "ColumnHeaderSection1"
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Width = 870
        Me.CornerHeaderCell2.Location = New System.Drawing.Point(0, 0)
        Me.CornerHeaderCell2.Name = "CornerHeaderCell2"
        Me.CornerHeaderCell2.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.CornerHeaderCell2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.Cell
        Me.CornerHeaderCell2.Size = New System.Drawing.Size(35, 50)
        CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CornerHeaderCell2.Style = CellStyle1
        Me.CornerHeaderCell2.TabIndex = 0
        Me.ColumnHeaderCell1.Location = New System.Drawing.Point(35, 0)
        Me.ColumnHeaderCell1.Name = "ColumnHeaderCell1"
        Me.ColumnHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.Cell
        Me.ColumnHeaderCell1.Size = New System.Drawing.Size(255, 50)
        CellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell1.Style = CellStyle2
        Me.ColumnHeaderCell1.TabIndex = 1
        Me.ColumnHeaderCell1.ToolTipText = "半角15文字まで"
        Me.ColumnHeaderCell1.Value = "種別"
        Me.ColumnHeaderCell2.Location = New System.Drawing.Point(290, 0)
        Me.ColumnHeaderCell2.Name = "ColumnHeaderCell2"
        Me.ColumnHeaderCell2.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.Cell
        Me.ColumnHeaderCell2.Size = New System.Drawing.Size(70, 50)
        CellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell2.Style = CellStyle3
        Me.ColumnHeaderCell2.TabIndex = 2
        Me.ColumnHeaderCell2.Value = "線種"
        Me.ColumnHeaderCell3.Location = New System.Drawing.Point(360, 0)
        Me.ColumnHeaderCell3.Name = "ColumnHeaderCell3"
        Me.ColumnHeaderCell3.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell3.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.Cell
        Me.ColumnHeaderCell3.Size = New System.Drawing.Size(85, 50)
        CellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell3.Style = CellStyle4
        Me.ColumnHeaderCell3.TabIndex = 3
        Me.ColumnHeaderCell3.ToolTipText = "1.0～90.0まで"
        Me.ColumnHeaderCell3.Value = "径" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[mm]"
        Me.ColumnHeaderCell4.Location = New System.Drawing.Point(445, 0)
        Me.ColumnHeaderCell4.Name = "ColumnHeaderCell4"
        Me.ColumnHeaderCell4.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell4.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.Cell
        Me.ColumnHeaderCell4.Size = New System.Drawing.Size(85, 50)
        CellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell4.Style = CellStyle5
        Me.ColumnHeaderCell4.TabIndex = 4
        Me.ColumnHeaderCell4.ToolTipText = "0.000～9.000まで"
        Me.ColumnHeaderCell4.Value = "上層素線径" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[mm]"
        Me.ColumnHeaderCell5.Location = New System.Drawing.Point(530, 0)
        Me.ColumnHeaderCell5.Name = "ColumnHeaderCell5"
        Me.ColumnHeaderCell5.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell5.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.Cell
        Me.ColumnHeaderCell5.Size = New System.Drawing.Size(85, 50)
        CellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell5.Style = CellStyle6
        Me.ColumnHeaderCell5.TabIndex = 5
        Me.ColumnHeaderCell5.ToolTipText = "3.00～4500.00まで"
        Me.ColumnHeaderCell5.Value = "計算断面積" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[mm" & Global.Microsoft.VisualBasic.ChrW(178) & "]"
        Me.ColumnHeaderCell7.Location = New System.Drawing.Point(700, 0)
        Me.ColumnHeaderCell7.Name = "ColumnHeaderCell7"
        Me.ColumnHeaderCell7.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell7.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.Cell
        Me.ColumnHeaderCell7.Size = New System.Drawing.Size(170, 25)
        CellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell7.Style = CellStyle7
        Me.ColumnHeaderCell7.TabIndex = 6
        Me.ColumnHeaderCell7.Value = "切断荷重"
        Me.ColumnHeaderCell8.Location = New System.Drawing.Point(700, 25)
        Me.ColumnHeaderCell8.Name = "ColumnHeaderCell8"
        Me.ColumnHeaderCell8.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell8.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.Cell
        Me.ColumnHeaderCell8.Size = New System.Drawing.Size(85, 25)
        CellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell8.Style = CellStyle8
        Me.ColumnHeaderCell8.TabIndex = 7
        Me.ColumnHeaderCell8.ToolTipText = "5.000～4000.000まで"
        Me.ColumnHeaderCell8.Value = "[kN]"
        Me.ColumnHeaderCell9.Location = New System.Drawing.Point(785, 25)
        Me.ColumnHeaderCell9.Name = "ColumnHeaderCell9"
        Me.ColumnHeaderCell9.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell9.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.Cell
        Me.ColumnHeaderCell9.Size = New System.Drawing.Size(85, 25)
        CellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell9.Style = CellStyle9
        Me.ColumnHeaderCell9.TabIndex = 8
        Me.ColumnHeaderCell9.ToolTipText = "0.500～400.000まで"
        Me.ColumnHeaderCell9.Value = "[tf]"
        Me.ColumnHeaderCell6.Location = New System.Drawing.Point(615, 0)
        Me.ColumnHeaderCell6.Name = "ColumnHeaderCell6"
        Me.ColumnHeaderCell6.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell6.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.Cell
        Me.ColumnHeaderCell6.Size = New System.Drawing.Size(85, 50)
        CellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell6.Style = CellStyle10
        Me.ColumnHeaderCell6.TabIndex = 9
        Me.ColumnHeaderCell6.ToolTipText = "0.0100～40.0000まで"
        Me.ColumnHeaderCell6.Value = "単位重量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kg/m]"
        Me.RowHeaderCell1.Location = New System.Drawing.Point(0, 0)
        Me.RowHeaderCell1.Name = "RowHeaderCell1"
        Me.RowHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.RowHeaderCell1.Size = New System.Drawing.Size(35, 27)
        CellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RowHeaderCell1.Style = CellStyle11
        Me.RowHeaderCell1.TabIndex = 0
        Me.GcTextBoxCellExShubetsu.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcTextBoxCellExShubetsu.DropDown.AllowDrop = False
        Me.GcTextBoxCellExShubetsu.Format = "H^Ｔ"
        Me.GcTextBoxCellExShubetsu.Location = New System.Drawing.Point(35, 0)
        Me.GcTextBoxCellExShubetsu.MaxLength = 15
        Me.GcTextBoxCellExShubetsu.Name = "GcTextBoxCellExShubetsu"
        Me.GcTextBoxCellExShubetsu.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.GcTextBoxCellExShubetsu.Size = New System.Drawing.Size(255, 26)
        CellStyle12.BackColor = System.Drawing.Color.White
        CellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle12.Format = ""
        CellStyle12.ImeMode = System.Windows.Forms.ImeMode.[On]
        CellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.GcTextBoxCellExShubetsu.Style = CellStyle12
        Me.GcTextBoxCellExShubetsu.TabIndex = 1
        CType(Me.GcComboBoxCellExLineCategory.DropDown, GrapeCity.Win.MultiRow.InputMan.DropDown).AutoDropDown = True
        Me.GcComboBoxCellExLineCategory.Ellipsis = GrapeCity.Win.Editors.EllipsisMode.EllipsisEnd
        Me.GcComboBoxCellExLineCategory.Location = New System.Drawing.Point(290, 0)
        Me.GcComboBoxCellExLineCategory.Name = "GcComboBoxCellExLineCategory"
        Me.GcComboBoxCellExLineCategory.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcComboBoxCellExLineCategory.SideButtons.Add(DropDownButton1)
        Me.GcComboBoxCellExLineCategory.Size = New System.Drawing.Size(70, 26)
        Me.GcComboBoxCellExLineCategory.Spin.AllowSpin = False
        CellStyle13.BackColor = System.Drawing.Color.White
        CellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle13.SelectionForeColor = System.Drawing.Color.Black
        CellStyle13.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.GcComboBoxCellExLineCategory.Style = CellStyle13
        Me.GcComboBoxCellExLineCategory.TabIndex = 2
        Me.GcNumberCell1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcNumberCell1.DropDown.AllowDrop = False
        Me.GcNumberCell1.Fields.DecimalPart.MaxDigits = 1
        Me.GcNumberCell1.Fields.DecimalPart.MinDigits = 1
        Me.GcNumberCell1.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCell1.Fields.IntegerPart.MaxDigits = 27
        Me.GcNumberCell1.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell1.Location = New System.Drawing.Point(360, 0)
        Me.GcNumberCell1.MaxValue = New Decimal(New Integer() {90, 0, 0, 0})
        Me.GcNumberCell1.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.GcNumberCell1.Name = "GcNumberCell1"
        Me.GcNumberCell1.PopUpCalculator.AllowPopUp = False
        Me.GcNumberCell1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCell1.Size = New System.Drawing.Size(85, 26)
        Me.GcNumberCell1.Spin.AllowSpin = False
        CellStyle14.BackColor = System.Drawing.Color.White
        CellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle14.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell1.Style = CellStyle14
        Me.GcNumberCell1.TabIndex = 3
        Me.GcNumberCell2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcNumberCell2.DropDown.AllowDrop = False
        Me.GcNumberCell2.Fields.DecimalPart.MaxDigits = 3
        Me.GcNumberCell2.Fields.DecimalPart.MinDigits = 3
        Me.GcNumberCell2.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCell2.Fields.IntegerPart.MaxDigits = 25
        Me.GcNumberCell2.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell2.Location = New System.Drawing.Point(445, 0)
        Me.GcNumberCell2.MaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.GcNumberCell2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCell2.Name = "GcNumberCell2"
        Me.GcNumberCell2.PopUpCalculator.AllowPopUp = False
        Me.GcNumberCell2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCell2.Size = New System.Drawing.Size(85, 26)
        Me.GcNumberCell2.Spin.AllowSpin = False
        CellStyle15.BackColor = System.Drawing.Color.White
        CellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle15.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle15.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell2.Style = CellStyle15
        Me.GcNumberCell2.TabIndex = 4
        Me.GcNumberCell3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcNumberCell3.DropDown.AllowDrop = False
        Me.GcNumberCell3.Fields.DecimalPart.MaxDigits = 2
        Me.GcNumberCell3.Fields.DecimalPart.MinDigits = 2
        Me.GcNumberCell3.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCell3.Fields.IntegerPart.MaxDigits = 25
        Me.GcNumberCell3.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell3.Location = New System.Drawing.Point(530, 0)
        Me.GcNumberCell3.MaxValue = New Decimal(New Integer() {4500, 0, 0, 0})
        Me.GcNumberCell3.MinValue = New Decimal(New Integer() {3, 0, 0, 0})
        Me.GcNumberCell3.Name = "GcNumberCell3"
        Me.GcNumberCell3.PopUpCalculator.AllowPopUp = False
        Me.GcNumberCell3.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCell3.Size = New System.Drawing.Size(85, 26)
        Me.GcNumberCell3.Spin.AllowSpin = False
        CellStyle16.BackColor = System.Drawing.Color.White
        CellStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle16.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle16.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell3.Style = CellStyle16
        Me.GcNumberCell3.TabIndex = 5
        Me.GcNumberCell4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcNumberCell4.DropDown.AllowDrop = False
        Me.GcNumberCell4.Fields.DecimalPart.MaxDigits = 4
        Me.GcNumberCell4.Fields.DecimalPart.MinDigits = 4
        Me.GcNumberCell4.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCell4.Fields.IntegerPart.MaxDigits = 23
        Me.GcNumberCell4.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell4.Location = New System.Drawing.Point(615, 0)
        Me.GcNumberCell4.MaxValue = New Decimal(New Integer() {40, 0, 0, 0})
        Me.GcNumberCell4.MinValue = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.GcNumberCell4.Name = "GcNumberCell4"
        Me.GcNumberCell4.PopUpCalculator.AllowPopUp = False
        Me.GcNumberCell4.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCell4.Size = New System.Drawing.Size(85, 26)
        Me.GcNumberCell4.Spin.AllowSpin = False
        CellStyle17.BackColor = System.Drawing.Color.White
        CellStyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle17.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle17.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell4.Style = CellStyle17
        Me.GcNumberCell4.TabIndex = 6
        Me.GcNumberCell5.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcNumberCell5.DropDown.AllowDrop = False
        Me.GcNumberCell5.Fields.DecimalPart.MaxDigits = 3
        Me.GcNumberCell5.Fields.DecimalPart.MinDigits = 3
        Me.GcNumberCell5.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCell5.Fields.IntegerPart.MaxDigits = 23
        Me.GcNumberCell5.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell5.Location = New System.Drawing.Point(700, 0)
        Me.GcNumberCell5.MaxValue = New Decimal(New Integer() {4000, 0, 0, 0})
        Me.GcNumberCell5.MinValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.GcNumberCell5.Name = "GcNumberCell5"
        Me.GcNumberCell5.PopUpCalculator.AllowPopUp = False
        Me.GcNumberCell5.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCell5.Size = New System.Drawing.Size(85, 26)
        Me.GcNumberCell5.Spin.AllowSpin = False
        CellStyle18.BackColor = System.Drawing.Color.White
        CellStyle18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle18.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle18.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell5.Style = CellStyle18
        Me.GcNumberCell5.TabIndex = 7
        Me.GcNumberCell6.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcNumberCell6.DropDown.AllowDrop = False
        Me.GcNumberCell6.Fields.DecimalPart.MaxDigits = 3
        Me.GcNumberCell6.Fields.DecimalPart.MinDigits = 3
        Me.GcNumberCell6.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCell6.Fields.IntegerPart.MaxDigits = 23
        Me.GcNumberCell6.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell6.Location = New System.Drawing.Point(785, 0)
        Me.GcNumberCell6.MaxValue = New Decimal(New Integer() {400, 0, 0, 0})
        Me.GcNumberCell6.MinValue = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.GcNumberCell6.Name = "GcNumberCell6"
        Me.GcNumberCell6.PopUpCalculator.AllowPopUp = False
        Me.GcNumberCell6.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCell6.Size = New System.Drawing.Size(85, 26)
        Me.GcNumberCell6.Spin.AllowSpin = False
        CellStyle19.BackColor = System.Drawing.Color.White
        CellStyle19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle19.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle19.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell6.Style = CellStyle19
        Me.GcNumberCell6.TabIndex = 8
        CType(Me.ColumnFooterSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellMessage)
        CType(Me.ColumnFooterSection1, GrapeCity.Win.MultiRow.Section).Height = 22
        Me.ColumnFooterSection1.Name = "ColumnFooterSection1"
        CType(Me.ColumnFooterSection1, GrapeCity.Win.MultiRow.Section).Width = 870
        Me.LabelCellMessage.Location = New System.Drawing.Point(0, 0)
        Me.LabelCellMessage.Name = "LabelCellMessage"
        Me.LabelCellMessage.Size = New System.Drawing.Size(870, 22)
        CellStyle20.BackColor = System.Drawing.SystemColors.Info
        ThreeDBorder1.ThreeDEffect = CType(1, GrapeCity.Win.MultiRow.ThreeDEffect)
        CellStyle20.Border = ThreeDBorder1
        CellStyle20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle20.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle20.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        CellStyle20.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.LabelCellMessage.Style = CellStyle20
        Me.LabelCellMessage.TabIndex = 0
        Me.ColumnFooters.AddRange(New GrapeCity.Win.MultiRow.ColumnFooterSection() {Me.ColumnFooterSection1})
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.ColumnHeaderSection1})
        Me.Height = 99
        Me.Width = 870
        CType(Me.GcComboBoxCellExLineCategory, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ColumnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents CornerHeaderCell2 As GrapeCity.Win.MultiRow.CornerHeaderCell
    Friend WithEvents ColumnHeaderCell1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents RowHeaderCell1 As GrapeCity.Win.MultiRow.RowHeaderCell
    Friend WithEvents GcTextBoxCellExShubetsu As GalveTor.Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx
    Friend WithEvents ColumnHeaderCell2 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell3 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell4 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell5 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell7 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell8 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell9 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell6 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents GcComboBoxCellExLineCategory As GalveTor.Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx
    Friend WithEvents GcNumberCell1 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents GcNumberCell2 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents GcNumberCell3 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents GcNumberCell4 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents GcNumberCell5 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents GcNumberCell6 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents ColumnFooterSection1 As GrapeCity.Win.MultiRow.ColumnFooterSection
    Friend WithEvents LabelCellMessage As GrapeCity.Win.MultiRow.LabelCell

End Class
