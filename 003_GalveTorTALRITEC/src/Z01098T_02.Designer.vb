<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<System.ComponentModel.ToolboxItem(True)> _
Partial Class Z01098T_02
    Inherits GrapeCity.Win.MultiRow.Template

    'テンプレートがオーバーライドして、コンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'コンポーネント デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは、コンポーネント デザイナで必要です。
    '変更するには、コンポーネント デザイナを使用してください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
    Dim ThreeDBorder33 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
    Dim CellStyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
    Dim ThreeDBorder34 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
    Dim CellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
    Dim ThreeDBorder35 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
    Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
    Dim ThreeDBorder32 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
    Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
    Dim ValueScope1 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
    Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
    Me.ColumnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
    Me.CornerHeaderCell1 = New GrapeCity.Win.MultiRow.CornerHeaderCell()
    Me.ColumnHeaderCell1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
    Me.ColumnHeaderCell2 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
    Me.RowHeaderCell1 = New GrapeCity.Win.MultiRow.RowHeaderCell()
    Me.LabelCellName1 = New GrapeCity.Win.MultiRow.LabelCell()
    Me.GcNumberCellExNumber1 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
    '
    'Row
    '
    Me.Row.BackColor = System.Drawing.Color.Transparent
    Me.Row.Cells.Add(Me.LabelCellName1)
    Me.Row.Cells.Add(Me.RowHeaderCell1)
    Me.Row.Cells.Add(Me.GcNumberCellExNumber1)
    Me.Row.Height = 27
    Me.Row.Width = 330
    '
    'ColumnHeaderSection1
    '
    Me.ColumnHeaderSection1.Cells.Add(Me.CornerHeaderCell1)
    Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell1)
    Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell2)
    Me.ColumnHeaderSection1.Height = 32
    Me.ColumnHeaderSection1.Name = "ColumnHeaderSection1"
    Me.ColumnHeaderSection1.Width = 330
    '
    'CornerHeaderCell1
    '
    Me.CornerHeaderCell1.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
    Me.CornerHeaderCell1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
    Me.CornerHeaderCell1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.CornerHeaderCell1.Location = New System.Drawing.Point(0, 0)
    Me.CornerHeaderCell1.Name = "CornerHeaderCell1"
    Me.CornerHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
    Me.CornerHeaderCell1.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
    Me.CornerHeaderCell1.Size = New System.Drawing.Size(30, 32)
    CellStyle9.Border = ThreeDBorder33
    CellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.CornerHeaderCell1.Style = CellStyle9
    Me.CornerHeaderCell1.TabIndex = 0
    '
    'ColumnHeaderCell1
    '
    Me.ColumnHeaderCell1.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
    Me.ColumnHeaderCell1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
    Me.ColumnHeaderCell1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.ColumnHeaderCell1.Location = New System.Drawing.Point(30, 0)
    Me.ColumnHeaderCell1.Name = "ColumnHeaderCell1"
    Me.ColumnHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
    Me.ColumnHeaderCell1.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
    Me.ColumnHeaderCell1.Size = New System.Drawing.Size(220, 32)
    CellStyle10.Border = ThreeDBorder34
    CellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
    Me.ColumnHeaderCell1.Style = CellStyle10
    Me.ColumnHeaderCell1.TabIndex = 1
    Me.ColumnHeaderCell1.Value = "部材種類"
    '
    'ColumnHeaderCell2
    '
    Me.ColumnHeaderCell2.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
    Me.ColumnHeaderCell2.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
    Me.ColumnHeaderCell2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.ColumnHeaderCell2.Location = New System.Drawing.Point(250, 0)
    Me.ColumnHeaderCell2.Name = "ColumnHeaderCell2"
    Me.ColumnHeaderCell2.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
    Me.ColumnHeaderCell2.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
    Me.ColumnHeaderCell2.Size = New System.Drawing.Size(80, 32)
    CellStyle11.Border = ThreeDBorder35
    CellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
    Me.ColumnHeaderCell2.Style = CellStyle11
    Me.ColumnHeaderCell2.TabIndex = 2
    Me.ColumnHeaderCell2.Value = "係数"
    '
    'RowHeaderCell1
    '
    Me.RowHeaderCell1.Location = New System.Drawing.Point(0, 0)
    Me.RowHeaderCell1.Name = "RowHeaderCell1"
    Me.RowHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
    Me.RowHeaderCell1.Size = New System.Drawing.Size(30, 27)
    CellStyle8.Border = ThreeDBorder32
    CellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.RowHeaderCell1.Style = CellStyle8
    Me.RowHeaderCell1.TabIndex = 0
    '
    'LabelCellName1
    '
    Me.LabelCellName1.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EllipsisEnd
    Me.LabelCellName1.Location = New System.Drawing.Point(30, 0)
    Me.LabelCellName1.Name = "LabelCellName1"
    Me.LabelCellName1.Size = New System.Drawing.Size(220, 26)
    CellStyle2.BackColor = System.Drawing.SystemColors.Info
    CellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    CellStyle2.ImeMode = System.Windows.Forms.ImeMode.Off
    CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
    Me.LabelCellName1.Style = CellStyle2
    Me.LabelCellName1.TabIndex = 1
    Me.LabelCellName1.TabStop = False
    '
    'GcNumberCellExNumber1
    '
    Me.GcNumberCellExNumber1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
    Me.GcNumberCellExNumber1.AllowDeleteToNull = True
    Me.GcNumberCellExNumber1.DropDown.AllowDrop = False
    Me.GcNumberCellExNumber1.Fields.DecimalPart.MaxDigits = 2
    Me.GcNumberCellExNumber1.Fields.DecimalPart.MinDigits = 2
    Me.GcNumberCellExNumber1.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
    Me.GcNumberCellExNumber1.Fields.IntegerPart.MinDigits = 1
    Me.GcNumberCellExNumber1.Location = New System.Drawing.Point(250, 0)
    Me.GcNumberCellExNumber1.MaxValue = New Decimal(New Integer() {1, 0, 0, 0})
    Me.GcNumberCellExNumber1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
    Me.GcNumberCellExNumber1.Name = "GcNumberCellExNumber1"
    Me.GcNumberCellExNumber1.PopUpCalculator.AllowPopUp = False
    ValueScope1.MaxValue = New Decimal(New Integer() {0, 0, 0, 0})
    ValueScope1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
    Me.GcNumberCellExNumber1.Scope = ValueScope1
    Me.GcNumberCellExNumber1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry((CType(((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton) _
                    Or System.Windows.Forms.Keys.Back), System.Windows.Forms.Keys) _
                    Or System.Windows.Forms.Keys.Control), "ApplyRecommendedValue")})
    Me.GcNumberCellExNumber1.Size = New System.Drawing.Size(80, 26)
    Me.GcNumberCellExNumber1.Spin.AllowSpin = False
    CellStyle1.BackColor = System.Drawing.SystemColors.Window
    CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    CellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
    Me.GcNumberCellExNumber1.Style = CellStyle1
    Me.GcNumberCellExNumber1.TabIndex = 2
    '
    'Z01098T_02
    '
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
