<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.ComponentModel.ToolboxItem(True)> _
Partial Public Class MrPowerLineMainteBox
    Inherits GrapeCity.Win.MultiRow.Template

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim rowHeaderCellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim stackedHeaderCellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle12 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle13 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle14 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle15 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle16 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle17 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle18 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle19 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle20 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle21 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle22 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim messageSectionCellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim threeDBorder1 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Me.ColumnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.CornerHeaderCell2 = New GrapeCity.Win.MultiRow.CornerHeaderCell()
        Me.ColumnHeaderCell1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell2 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell3 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell4 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell5 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell6 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell7 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell8 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell9 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell10 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell11 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell12 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.RowHeaderCell1 = New GrapeCity.Win.MultiRow.RowHeaderCell()
        Me.GcTextBoxCellExShubetsu = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx(False)
        Me.GcNumberCellSize = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.GcNumberCell1 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.GcNumberCell2 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.GcNumberCell3 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.GcNumberCell4 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.GcNumberCell5 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.GcNumberCell6 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.GcNumberCell7 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.GcNumberCell8 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.ColumnFooterSection1 = New GrapeCity.Win.MultiRow.ColumnFooterSection()
        Me.LabelCellMessage = New GrapeCity.Win.MultiRow.LabelCell()
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).BackColor = System.Drawing.Color.Transparent
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.RowHeaderCell1)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcTextBoxCellExShubetsu)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCellSize)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCell1)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCell2)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCell3)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCell4)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCell5)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCell6)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCell7)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCell8)
        Me.Row.Height = 27
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Width = 870
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.CornerHeaderCell2)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell1)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell2)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell3)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell4)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell5)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell6)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell7)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell8)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell9)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell10)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell11)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell12)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Height = 50
        Me.ColumnHeaderSection1.Name = "ColumnHeaderSection1"
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Width = 870
        Me.CornerHeaderCell2.Location = New System.Drawing.Point(0, 0)
        Me.CornerHeaderCell2.Name = "CornerHeaderCell2"
        Me.CornerHeaderCell2.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.CornerHeaderCell2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.CornerHeaderCell2.Size = New System.Drawing.Size(35, 50)
        rowHeaderCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CornerHeaderCell2.Style = rowHeaderCellStyle1
        Me.CornerHeaderCell2.TabIndex = 0
        Me.ColumnHeaderCell1.Location = New System.Drawing.Point(35, 0)
        Me.ColumnHeaderCell1.Name = "ColumnHeaderCell1"
        Me.ColumnHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell1.Size = New System.Drawing.Size(140, 50)
        cellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell1.Style = cellStyle4
        Me.ColumnHeaderCell1.TabIndex = 1
        Me.ColumnHeaderCell1.Value = "種別"
        Me.ColumnHeaderCell2.Location = New System.Drawing.Point(175, 0)
        Me.ColumnHeaderCell2.Name = "ColumnHeaderCell2"
        Me.ColumnHeaderCell2.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell2.Size = New System.Drawing.Size(85, 50)
        cellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell2.Style = cellStyle5
        Me.ColumnHeaderCell2.TabIndex = 2
        Me.ColumnHeaderCell2.Value = "サイズ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(公称断面積)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[mm²]"
        Me.ColumnHeaderCell3.Location = New System.Drawing.Point(260, 0)
        Me.ColumnHeaderCell3.Name = "ColumnHeaderCell3"
        Me.ColumnHeaderCell3.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell3.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell3.Size = New System.Drawing.Size(200, 25)
        cellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell3.Style = cellStyle6
        Me.ColumnHeaderCell3.TabIndex = 3
        Me.ColumnHeaderCell3.Value = "弾性係数(E)"
        Me.ColumnHeaderCell4.Location = New System.Drawing.Point(260, 25)
        Me.ColumnHeaderCell4.Name = "ColumnHeaderCell4"
        Me.ColumnHeaderCell4.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell4.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell4.Size = New System.Drawing.Size(100, 25)
        cellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell4.Style = cellStyle7
        Me.ColumnHeaderCell4.TabIndex = 4
        Me.ColumnHeaderCell4.Value = "[kN/mm²]"
        Me.ColumnHeaderCell5.Location = New System.Drawing.Point(360, 25)
        Me.ColumnHeaderCell5.Name = "ColumnHeaderCell5"
        Me.ColumnHeaderCell5.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell5.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell5.Size = New System.Drawing.Size(100, 25)
        cellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell5.Style = cellStyle8
        Me.ColumnHeaderCell5.TabIndex = 5
        Me.ColumnHeaderCell5.Value = "[kgf/mm²]×10³"
        Me.ColumnHeaderCell6.Location = New System.Drawing.Point(460, 0)
        Me.ColumnHeaderCell6.Name = "ColumnHeaderCell6"
        Me.ColumnHeaderCell6.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell6.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell6.Size = New System.Drawing.Size(85, 50)
        cellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell6.Style = cellStyle1
        Me.ColumnHeaderCell6.TabIndex = 6
        Me.ColumnHeaderCell6.Value = "線膨張係数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(α)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[℃⁻¹]×10⁻⁶"
        Me.ColumnHeaderCell7.Location = New System.Drawing.Point(545, 0)
        Me.ColumnHeaderCell7.Name = "ColumnHeaderCell7"
        Me.ColumnHeaderCell7.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell7.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell7.Size = New System.Drawing.Size(85, 50)
        cellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell7.Style = cellStyle2
        Me.ColumnHeaderCell7.TabIndex = 7
        Me.ColumnHeaderCell7.Value = "合成計算" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "断面積" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[mm²]"
        Me.ColumnHeaderCell8.Location = New System.Drawing.Point(630, 0)
        Me.ColumnHeaderCell8.Name = "ColumnHeaderCell8"
        Me.ColumnHeaderCell8.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell8.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell8.Size = New System.Drawing.Size(60, 50)
        cellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell8.Style = cellStyle3
        Me.ColumnHeaderCell8.TabIndex = 8
        Me.ColumnHeaderCell8.Value = "外径" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[mm]"
        Me.ColumnHeaderCell9.Location = New System.Drawing.Point(690, 0)
        Me.ColumnHeaderCell9.Name = "ColumnHeaderCell9"
        Me.ColumnHeaderCell9.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell9.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell9.Size = New System.Drawing.Size(60, 50)
        cellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell9.Style = cellStyle9
        Me.ColumnHeaderCell9.TabIndex = 9
        Me.ColumnHeaderCell9.Value = "単位重量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kg/m]"
        Me.ColumnHeaderCell10.Location = New System.Drawing.Point(750, 0)
        Me.ColumnHeaderCell10.Name = "ColumnHeaderCell10"
        Me.ColumnHeaderCell10.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell10.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell10.Size = New System.Drawing.Size(120, 25)
        stackedHeaderCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        stackedHeaderCellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell10.Style = stackedHeaderCellStyle1
        Me.ColumnHeaderCell10.TabIndex = 10
        Me.ColumnHeaderCell10.Value = "抗張荷重(力)"
        Me.ColumnHeaderCell11.Location = New System.Drawing.Point(750, 25)
        Me.ColumnHeaderCell11.Name = "ColumnHeaderCell11"
        Me.ColumnHeaderCell11.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell11.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell11.Size = New System.Drawing.Size(60, 25)
        cellStyle21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle21.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell11.Style = cellStyle21
        Me.ColumnHeaderCell11.TabIndex = 11
        Me.ColumnHeaderCell11.Value = "[kN]"
        Me.ColumnHeaderCell12.Location = New System.Drawing.Point(810, 25)
        Me.ColumnHeaderCell12.Name = "ColumnHeaderCell12"
        Me.ColumnHeaderCell12.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell12.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell12.Size = New System.Drawing.Size(60, 25)
        cellStyle22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle22.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell12.Style = cellStyle22
        Me.ColumnHeaderCell12.TabIndex = 12
        Me.ColumnHeaderCell12.Value = "[kgf]"
        Me.RowHeaderCell1.Location = New System.Drawing.Point(0, 0)
        Me.RowHeaderCell1.Name = "RowHeaderCell1"
        Me.RowHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.RowHeaderCell1.Size = New System.Drawing.Size(35, 27)
        cellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RowHeaderCell1.Style = cellStyle14
        Me.RowHeaderCell1.TabIndex = 0
        '
        'GcTextBoxCellExShubetsu
        '
        Me.GcTextBoxCellExShubetsu.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcTextBoxCellExShubetsu.DropDown.AllowDrop = False
        Me.GcTextBoxCellExShubetsu.Format = "H^Ｔ"
        Me.GcTextBoxCellExShubetsu.Location = New System.Drawing.Point(35, 0)
        Me.GcTextBoxCellExShubetsu.MaxLength = 10
        Me.GcTextBoxCellExShubetsu.Name = "GcTextBoxCellExShubetsu"
        Me.GcTextBoxCellExShubetsu.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.GcTextBoxCellExShubetsu.Size = New System.Drawing.Size(140, 26)
        cellStyle15.BackColor = System.Drawing.Color.White
        cellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle15.Format = ""
        cellStyle15.ImeMode = System.Windows.Forms.ImeMode.[On]
        cellStyle15.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.GcTextBoxCellExShubetsu.Style = cellStyle15
        Me.GcTextBoxCellExShubetsu.TabIndex = 1
        '
        'GcNumberCellSize
        '
        Me.GcNumberCellSize.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcNumberCellSize.DropDown.AllowDrop = False
        Me.GcNumberCellSize.Fields.DecimalPart.MaxDigits = 0
        Me.GcNumberCellSize.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellSize.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellSize.Location = New System.Drawing.Point(175, 0)
        Me.GcNumberCellSize.MaxValue = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.GcNumberCellSize.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.GcNumberCellSize.Name = "GcNumberCellSize"
        Me.GcNumberCellSize.PopUpCalculator.AllowPopUp = False
        Me.GcNumberCellSize.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellSize.Size = New System.Drawing.Size(85, 26)
        Me.GcNumberCellSize.Spin.AllowSpin = False
        cellStyle10.BackColor = System.Drawing.Color.White
        cellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle10.ImeMode = System.Windows.Forms.ImeMode.Disable
        cellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellSize.Style = cellStyle10
        Me.GcNumberCellSize.TabIndex = 2
        '
        'GcNumberCell1
        '
        Me.GcNumberCell1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcNumberCell1.DropDown.AllowDrop = False
        Me.GcNumberCell1.Fields.DecimalPart.MaxDigits = 2
        Me.GcNumberCell1.Fields.DecimalPart.MinDigits = 2
        Me.GcNumberCell1.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCell1.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell1.Location = New System.Drawing.Point(260, 0)
        Me.GcNumberCell1.MaxValue = New Decimal(New Integer() {40000, 0, 0, 131072})
        Me.GcNumberCell1.MinValue = New Decimal(New Integer() {1000, 0, 0, 131072})
        Me.GcNumberCell1.Name = "GcNumberCell1"
        Me.GcNumberCell1.PopUpCalculator.AllowPopUp = False
        Me.GcNumberCell1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCell1.Size = New System.Drawing.Size(100, 26)
        Me.GcNumberCell1.Spin.AllowSpin = False
        cellStyle11.BackColor = System.Drawing.Color.White
        cellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle11.ImeMode = System.Windows.Forms.ImeMode.Disable
        cellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell1.Style = cellStyle11
        Me.GcNumberCell1.TabIndex = 3
        '
        'GcNumberCell2
        '
        Me.GcNumberCell2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcNumberCell2.DropDown.AllowDrop = False
        Me.GcNumberCell2.Fields.DecimalPart.MaxDigits = 2
        Me.GcNumberCell2.Fields.DecimalPart.MinDigits = 2
        Me.GcNumberCell2.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCell2.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell2.Location = New System.Drawing.Point(360, 0)
        Me.GcNumberCell2.MaxValue = New Decimal(New Integer() {40, 0, 0, 0})
        Me.GcNumberCell2.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.GcNumberCell2.Name = "GcNumberCell2"
        Me.GcNumberCell2.PopUpCalculator.AllowPopUp = False
        Me.GcNumberCell2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCell2.Size = New System.Drawing.Size(100, 26)
        Me.GcNumberCell2.Spin.AllowSpin = False
        cellStyle12.BackColor = System.Drawing.Color.White
        cellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle12.ImeMode = System.Windows.Forms.ImeMode.Disable
        cellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell2.Style = cellStyle12
        Me.GcNumberCell2.TabIndex = 4
        '
        'GcNumberCell3
        '
        Me.GcNumberCell3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcNumberCell3.DropDown.AllowDrop = False
        Me.GcNumberCell3.Fields.DecimalPart.MaxDigits = 2
        Me.GcNumberCell3.Fields.DecimalPart.MinDigits = 2
        Me.GcNumberCell3.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCell3.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell3.Location = New System.Drawing.Point(460, 0)
        Me.GcNumberCell3.MaxValue = New Decimal(New Integer() {40, 0, 0, 0})
        Me.GcNumberCell3.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.GcNumberCell3.Name = "GcNumberCell3"
        Me.GcNumberCell3.PopUpCalculator.AllowPopUp = False
        Me.GcNumberCell3.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCell3.Size = New System.Drawing.Size(85, 26)
        Me.GcNumberCell3.Spin.AllowSpin = False
        cellStyle13.BackColor = System.Drawing.Color.White
        cellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle13.ImeMode = System.Windows.Forms.ImeMode.Disable
        cellStyle13.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell3.Style = cellStyle13
        Me.GcNumberCell3.TabIndex = 5
        '
        'GcNumberCell4
        '
        Me.GcNumberCell4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcNumberCell4.DropDown.AllowDrop = False
        Me.GcNumberCell4.Fields.DecimalPart.MaxDigits = 3
        Me.GcNumberCell4.Fields.DecimalPart.MinDigits = 3
        Me.GcNumberCell4.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCell4.Fields.IntegerPart.MaxDigits = 25
        Me.GcNumberCell4.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell4.Location = New System.Drawing.Point(545, 0)
        Me.GcNumberCell4.MaxValue = New Decimal(New Integer() {200000, 0, 0, 131072})
        Me.GcNumberCell4.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.GcNumberCell4.Name = "GcNumberCell4"
        Me.GcNumberCell4.PopUpCalculator.AllowPopUp = False
        Me.GcNumberCell4.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCell4.Size = New System.Drawing.Size(85, 26)
        Me.GcNumberCell4.Spin.AllowSpin = False
        cellStyle16.BackColor = System.Drawing.Color.White
        cellStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle16.ImeMode = System.Windows.Forms.ImeMode.Disable
        cellStyle16.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell4.Style = cellStyle16
        Me.GcNumberCell4.TabIndex = 6
        '
        'GcNumberCell5
        '
        Me.GcNumberCell5.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcNumberCell5.DropDown.AllowDrop = False
        Me.GcNumberCell5.Fields.DecimalPart.MaxDigits = 2
        Me.GcNumberCell5.Fields.DecimalPart.MinDigits = 2
        Me.GcNumberCell5.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCell5.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell5.Location = New System.Drawing.Point(630, 0)
        Me.GcNumberCell5.MaxValue = New Decimal(New Integer() {70, 0, 0, 0})
        Me.GcNumberCell5.MinValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.GcNumberCell5.Name = "GcNumberCell5"
        Me.GcNumberCell5.PopUpCalculator.AllowPopUp = False
        Me.GcNumberCell5.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCell5.Size = New System.Drawing.Size(60, 26)
        Me.GcNumberCell5.Spin.AllowSpin = False
        cellStyle17.BackColor = System.Drawing.Color.White
        cellStyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle17.ImeMode = System.Windows.Forms.ImeMode.Disable
        cellStyle17.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell5.Style = cellStyle17
        Me.GcNumberCell5.TabIndex = 7
        '
        'GcNumberCell6
        '
        Me.GcNumberCell6.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcNumberCell6.DropDown.AllowDrop = False
        Me.GcNumberCell6.Fields.DecimalPart.MaxDigits = 5
        Me.GcNumberCell6.Fields.DecimalPart.MinDigits = 5
        Me.GcNumberCell6.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCell6.Fields.IntegerPart.MaxDigits = 23
        Me.GcNumberCell6.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell6.Location = New System.Drawing.Point(690, 0)
        Me.GcNumberCell6.MaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.GcNumberCell6.MinValue = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.GcNumberCell6.Name = "GcNumberCell6"
        Me.GcNumberCell6.PopUpCalculator.AllowPopUp = False
        Me.GcNumberCell6.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCell6.Size = New System.Drawing.Size(60, 26)
        Me.GcNumberCell6.Spin.AllowSpin = False
        cellStyle18.BackColor = System.Drawing.Color.White
        cellStyle18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle18.ImeMode = System.Windows.Forms.ImeMode.Disable
        cellStyle18.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell6.Style = cellStyle18
        Me.GcNumberCell6.TabIndex = 8
        '
        'GcNumberCell7
        '
        Me.GcNumberCell7.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcNumberCell7.DropDown.AllowDrop = False
        Me.GcNumberCell7.Fields.DecimalPart.MaxDigits = 3
        Me.GcNumberCell7.Fields.DecimalPart.MinDigits = 3
        Me.GcNumberCell7.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCell7.Fields.IntegerPart.MaxDigits = 23
        Me.GcNumberCell7.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell7.Location = New System.Drawing.Point(750, 0)
        Me.GcNumberCell7.MaxValue = New Decimal(New Integer() {500, 0, 0, 0})
        Me.GcNumberCell7.MinValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.GcNumberCell7.Name = "GcNumberCell7"
        Me.GcNumberCell7.PopUpCalculator.AllowPopUp = False
        Me.GcNumberCell7.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCell7.Size = New System.Drawing.Size(60, 26)
        Me.GcNumberCell7.Spin.AllowSpin = False
        cellStyle19.BackColor = System.Drawing.Color.White
        cellStyle19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle19.ImeMode = System.Windows.Forms.ImeMode.Disable
        cellStyle19.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell7.Style = cellStyle19
        Me.GcNumberCell7.TabIndex = 9
        '
        'GcNumberCell8
        '
        Me.GcNumberCell8.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcNumberCell8.DropDown.AllowDrop = False
        Me.GcNumberCell8.Fields.DecimalPart.MaxDigits = 0
        Me.GcNumberCell8.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCell8.Fields.IntegerPart.MaxDigits = 23
        Me.GcNumberCell8.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell8.Location = New System.Drawing.Point(810, 0)
        Me.GcNumberCell8.MaxValue = New Decimal(New Integer() {50000, 0, 0, 0})
        Me.GcNumberCell8.MinValue = New Decimal(New Integer() {500, 0, 0, 0})
        Me.GcNumberCell8.Name = "GcNumberCell8"
        Me.GcNumberCell8.PopUpCalculator.AllowPopUp = False
        Me.GcNumberCell8.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCell8.Size = New System.Drawing.Size(60, 26)
        Me.GcNumberCell8.Spin.AllowSpin = False
        cellStyle20.BackColor = System.Drawing.Color.White
        cellStyle20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle20.ImeMode = System.Windows.Forms.ImeMode.Disable
        cellStyle20.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell8.Style = cellStyle20
        Me.GcNumberCell8.TabIndex = 10
        '
        'ColumnFooterSection1
        '
        CType(Me.ColumnFooterSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellMessage)
        CType(Me.ColumnFooterSection1, GrapeCity.Win.MultiRow.Section).Height = 22
        Me.ColumnFooterSection1.Name = "ColumnFooterSection1"
        CType(Me.ColumnFooterSection1, GrapeCity.Win.MultiRow.Section).Width = 870
        '
        'LabelCellMessage
        '
        Me.LabelCellMessage.Location = New System.Drawing.Point(0, 0)
        Me.LabelCellMessage.Name = "LabelCellMessage"
        Me.LabelCellMessage.Size = New System.Drawing.Size(870, 22)
        messageSectionCellStyle1.BackColor = System.Drawing.SystemColors.Info
        threeDBorder1.ThreeDEffect = GrapeCity.Win.MultiRow.ThreeDEffect.Raised
        messageSectionCellStyle1.Border = threeDBorder1
        messageSectionCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        messageSectionCellStyle1.ImeMode = System.Windows.Forms.ImeMode.Off
        messageSectionCellStyle1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        messageSectionCellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.LabelCellMessage.Style = messageSectionCellStyle1
        Me.LabelCellMessage.TabIndex = 0
        '
        'MrPowerLineMainteBox
        '
        Me.ColumnFooters.AddRange(New GrapeCity.Win.MultiRow.ColumnFooterSection() {Me.ColumnFooterSection1})
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.ColumnHeaderSection1})
        Me.Height = 99
        Me.Width = 870

    End Sub

    Friend WithEvents ColumnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents CornerHeaderCell2 As GrapeCity.Win.MultiRow.CornerHeaderCell
    Friend WithEvents ColumnHeaderCell1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell2 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell3 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell4 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell5 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell6 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell7 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell8 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell9 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell10 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell11 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell12 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents RowHeaderCell1 As GrapeCity.Win.MultiRow.RowHeaderCell
    Friend WithEvents GcTextBoxCellExShubetsu As GalveTor.Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx
    Friend WithEvents GcNumberCellSize As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents GcNumberCell1 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents GcNumberCell2 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents GcNumberCell3 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents GcNumberCell4 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents GcNumberCell5 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents GcNumberCell6 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents GcNumberCell7 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents GcNumberCell8 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents ColumnFooterSection1 As GrapeCity.Win.MultiRow.ColumnFooterSection
    Friend WithEvents LabelCellMessage As GrapeCity.Win.MultiRow.LabelCell
End Class
