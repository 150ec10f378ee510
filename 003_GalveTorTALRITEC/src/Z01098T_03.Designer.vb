<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Z01098T_03
    Inherits GrapeCity.Win.MultiRow.Template

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'コンポーネント デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャはコンポーネント デザイナーで必要です。
    'コンポーネント デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder1 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder2 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder3 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder4 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ValueScope1 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim CellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Me.ColumnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.CornerHeaderCell1 = New GrapeCity.Win.MultiRow.CornerHeaderCell()
        Me.ColumnHeaderCell1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell2 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.RowHeaderCell1 = New GrapeCity.Win.MultiRow.RowHeaderCell()
        Me.LabelCellName1 = New GrapeCity.Win.MultiRow.LabelCell()
        Me.GcNumberCellExNumber1 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).BackColor = System.Drawing.Color.Transparent
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellName1)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.RowHeaderCell1)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCellExNumber1)
        Me.Row.Height = 27
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Width = 330
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.CornerHeaderCell1)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell1)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell2)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Height = 32
        Me.ColumnHeaderSection1.Name = "ColumnHeaderSection1"
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Width = 330
        Me.CornerHeaderCell1.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.CornerHeaderCell1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.CornerHeaderCell1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        CType(Me.CornerHeaderCell1, GrapeCity.Win.MultiRow.Cell).Location = New System.Drawing.Point(0, 0)
        CType(Me.CornerHeaderCell1, GrapeCity.Win.MultiRow.Cell).Name = "CornerHeaderCell1"
        CType(Me.CornerHeaderCell1, GrapeCity.Win.MultiRow.Cell).ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.CornerHeaderCell1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        CType(Me.CornerHeaderCell1, GrapeCity.Win.MultiRow.Cell).Size = New System.Drawing.Size(30, 32)
        CellStyle1.Border = ThreeDBorder1
        CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CType(Me.CornerHeaderCell1, GrapeCity.Win.MultiRow.Cell).Style = CellStyle1
        CType(Me.CornerHeaderCell1, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        Me.ColumnHeaderCell1.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        CType(Me.ColumnHeaderCell1, GrapeCity.Win.MultiRow.Cell).Location = New System.Drawing.Point(30, 0)
        CType(Me.ColumnHeaderCell1, GrapeCity.Win.MultiRow.Cell).Name = "ColumnHeaderCell1"
        CType(Me.ColumnHeaderCell1, GrapeCity.Win.MultiRow.Cell).ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        CType(Me.ColumnHeaderCell1, GrapeCity.Win.MultiRow.Cell).Size = New System.Drawing.Size(220, 32)
        CellStyle2.Border = ThreeDBorder2
        CellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CType(Me.ColumnHeaderCell1, GrapeCity.Win.MultiRow.Cell).Style = CellStyle2
        CType(Me.ColumnHeaderCell1, GrapeCity.Win.MultiRow.Cell).TabIndex = 1
        CType(Me.ColumnHeaderCell1, GrapeCity.Win.MultiRow.HeaderCell).Value = "設定項目"
        Me.ColumnHeaderCell2.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell2.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        CType(Me.ColumnHeaderCell2, GrapeCity.Win.MultiRow.Cell).Location = New System.Drawing.Point(250, 0)
        CType(Me.ColumnHeaderCell2, GrapeCity.Win.MultiRow.Cell).Name = "ColumnHeaderCell2"
        CType(Me.ColumnHeaderCell2, GrapeCity.Win.MultiRow.Cell).ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        CType(Me.ColumnHeaderCell2, GrapeCity.Win.MultiRow.Cell).Size = New System.Drawing.Size(80, 32)
        CellStyle3.Border = ThreeDBorder3
        CellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CType(Me.ColumnHeaderCell2, GrapeCity.Win.MultiRow.Cell).Style = CellStyle3
        CType(Me.ColumnHeaderCell2, GrapeCity.Win.MultiRow.Cell).TabIndex = 2
        CType(Me.ColumnHeaderCell2, GrapeCity.Win.MultiRow.HeaderCell).Value = "許容安全率"
        CType(Me.RowHeaderCell1, GrapeCity.Win.MultiRow.Cell).Location = New System.Drawing.Point(0, 0)
        CType(Me.RowHeaderCell1, GrapeCity.Win.MultiRow.Cell).Name = "RowHeaderCell1"
        CType(Me.RowHeaderCell1, GrapeCity.Win.MultiRow.Cell).ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        CType(Me.RowHeaderCell1, GrapeCity.Win.MultiRow.Cell).Size = New System.Drawing.Size(30, 27)
        CellStyle4.Border = ThreeDBorder4
        CellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CType(Me.RowHeaderCell1, GrapeCity.Win.MultiRow.Cell).Style = CellStyle4
        CType(Me.RowHeaderCell1, GrapeCity.Win.MultiRow.Cell).TabIndex = 0
        Me.LabelCellName1.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EllipsisEnd
        CType(Me.LabelCellName1, GrapeCity.Win.MultiRow.Cell).Location = New System.Drawing.Point(30, 0)
        CType(Me.LabelCellName1, GrapeCity.Win.MultiRow.Cell).Name = "LabelCellName1"
        CType(Me.LabelCellName1, GrapeCity.Win.MultiRow.Cell).Size = New System.Drawing.Size(220, 26)
        CellStyle5.BackColor = System.Drawing.SystemColors.Info
        CellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle5.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CType(Me.LabelCellName1, GrapeCity.Win.MultiRow.Cell).Style = CellStyle5
        CType(Me.LabelCellName1, GrapeCity.Win.MultiRow.Cell).TabIndex = 1
        CType(Me.LabelCellName1, GrapeCity.Win.MultiRow.Cell).TabStop = False
        CType(Me.GcNumberCellExNumber1, GrapeCity.Win.MultiRow.InputMan.InputManCellBase).AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        CType(Me.GcNumberCellExNumber1, GrapeCity.Win.MultiRow.InputMan.GcNumberCell).AllowDeleteToNull = True
        Me.GcNumberCellExNumber1.CellName = "許容安全率"
        CType(Me.GcNumberCellExNumber1, GrapeCity.Win.MultiRow.InputMan.GcNumberCell).DropDown.AllowDrop = False
        CType(Me.GcNumberCellExNumber1, GrapeCity.Win.MultiRow.InputMan.GcNumberCell).Fields.DecimalPart.MaxDigits = 2
        CType(Me.GcNumberCellExNumber1, GrapeCity.Win.MultiRow.InputMan.GcNumberCell).Fields.DecimalPart.MinDigits = 2
        CType(Me.GcNumberCellExNumber1, GrapeCity.Win.MultiRow.InputMan.GcNumberCell).Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        CType(Me.GcNumberCellExNumber1, GrapeCity.Win.MultiRow.InputMan.GcNumberCell).Fields.IntegerPart.MinDigits = 1
        CType(Me.GcNumberCellExNumber1, GrapeCity.Win.MultiRow.Cell).Location = New System.Drawing.Point(250, 0)
        CType(Me.GcNumberCellExNumber1, GrapeCity.Win.MultiRow.InputMan.GcNumberCell).MaxValue = New Decimal(New Integer() {99999, 0, 0, 131072})
        CType(Me.GcNumberCellExNumber1, GrapeCity.Win.MultiRow.InputMan.GcNumberCell).MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        CType(Me.GcNumberCellExNumber1, GrapeCity.Win.MultiRow.Cell).Name = "GcNumberCellExNumber1"
        CType(Me.GcNumberCellExNumber1, GrapeCity.Win.MultiRow.InputMan.GcNumberCell).PopUpCalculator.AllowPopUp = False
        ValueScope1.MaxValue = New Decimal(New Integer() {99, 0, 0, 65536})
        ValueScope1.MinValue = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.GcNumberCellExNumber1.Scope = ValueScope1
        CType(Me.GcNumberCellExNumber1, GrapeCity.Win.MultiRow.InputMan.InputManCellBase).ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        CType(Me.GcNumberCellExNumber1, GrapeCity.Win.MultiRow.Cell).Size = New System.Drawing.Size(80, 26)
        CType(CType(Me.GcNumberCellExNumber1, GrapeCity.Win.MultiRow.InputMan.GcNumberCell).Spin, GrapeCity.Win.MultiRow.InputMan.Spin).AllowSpin = False
        CellStyle6.BackColor = System.Drawing.SystemColors.Window
        CellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CType(Me.GcNumberCellExNumber1, GrapeCity.Win.MultiRow.Cell).Style = CellStyle6
        CType(Me.GcNumberCellExNumber1, GrapeCity.Win.MultiRow.Cell).TabIndex = 2
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.ColumnHeaderSection1})
        Me.Height = 59
        Me.Width = 330
    End Sub
    Friend WithEvents ColumnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents CornerHeaderCell1 As GrapeCity.Win.MultiRow.CornerHeaderCell
    Friend WithEvents ColumnHeaderCell1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents RowHeaderCell1 As GrapeCity.Win.MultiRow.RowHeaderCell
    Friend WithEvents LabelCellName1 As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents ColumnHeaderCell2 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents GcNumberCellExNumber1 As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx

End Class
