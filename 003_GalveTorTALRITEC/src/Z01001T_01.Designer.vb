<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.ComponentModel.ToolboxItem(True)> _
Partial Public Class Z01001T_01
    Inherits GrapeCity.Win.MultiRow.Template

    'テンプレートがコンポーネントをクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CellStyle34 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder1 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder2 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder3 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle19 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder4 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle13 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder5 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder6 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim MathStatistics1 As GrapeCity.Win.MultiRow.MathStatistics = New GrapeCity.Win.MultiRow.MathStatistics()
        Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle12 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder8 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle17 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder7 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ValueScope1 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim CellStyle14 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle15 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Me.ColumnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.CornerHeaderCell1 = New GrapeCity.Win.MultiRow.CornerHeaderCell()
        Me.ColumnHeaderCell1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell2 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell5 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell3 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.RowHeaderCell1 = New GrapeCity.Win.MultiRow.RowHeaderCell()
        Me.LabelCellDivNo = New GrapeCity.Win.MultiRow.LabelCell()
        Me.ColumnFooterSection1 = New GrapeCity.Win.MultiRow.ColumnFooterSection()
        Me.SummaryCell1 = New GrapeCity.Win.MultiRow.SummaryCell()
        Me.HeaderCell2 = New GrapeCity.Win.MultiRow.HeaderCell()
        Me.HeaderCell1 = New GrapeCity.Win.MultiRow.HeaderCell()
        Me.LabelCell2 = New GrapeCity.Win.MultiRow.LabelCell()
        Me.GcNumberCellExBuzaiLength_L = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.CheckBoxCellExSokumenZaiFlg = New GalveTor.Win.Forms.GSMultiRow.CheckBoxCellEx()
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).BackColor = System.Drawing.Color.Transparent
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellDivNo)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCellExBuzaiLength_L)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.RowHeaderCell1)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.CheckBoxCellExSokumenZaiFlg)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCell2)
        Me.Row.Height = 23
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Width = 290
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.CornerHeaderCell1)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell1)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell2)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell5)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell3)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Height = 32
        Me.ColumnHeaderSection1.Name = "ColumnHeaderSection1"
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Width = 290
        CType(Me.CornerHeaderCell1, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.CornerHeaderCell1, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.CornerHeaderCell1, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CornerHeaderCell1.Location = New System.Drawing.Point(0, 0)
        Me.CornerHeaderCell1.Name = "CornerHeaderCell1"
        Me.CornerHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.CornerHeaderCell1.Size = New System.Drawing.Size(30, 32)
        CellStyle34.Border = ThreeDBorder1
        CellStyle34.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CornerHeaderCell1.Style = CellStyle34
        Me.CornerHeaderCell1.TabIndex = 0
        CType(Me.ColumnHeaderCell1, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell1, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell1, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell1.Location = New System.Drawing.Point(30, 0)
        Me.ColumnHeaderCell1.Name = "ColumnHeaderCell1"
        Me.ColumnHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell1.Size = New System.Drawing.Size(110, 32)
        CellStyle1.Border = ThreeDBorder2
        CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell1.Style = CellStyle1
        Me.ColumnHeaderCell1.TabIndex = 1
        Me.ColumnHeaderCell1.Value = "セクション"
        CType(Me.ColumnHeaderCell2, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell2, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell2, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell2.Location = New System.Drawing.Point(140, 0)
        Me.ColumnHeaderCell2.Name = "ColumnHeaderCell2"
        Me.ColumnHeaderCell2.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell2.Size = New System.Drawing.Size(90, 32)
        CellStyle11.Border = ThreeDBorder3
        CellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell2.Style = CellStyle11
        Me.ColumnHeaderCell2.TabIndex = 2
        Me.ColumnHeaderCell2.Value = "分割長さ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ls[m]"
        CType(Me.ColumnHeaderCell5, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell5, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell5, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell5.Location = New System.Drawing.Point(230, 0)
        Me.ColumnHeaderCell5.Name = "ColumnHeaderCell5"
        Me.ColumnHeaderCell5.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell5.Size = New System.Drawing.Size(60, 32)
        CellStyle19.Border = ThreeDBorder4
        CellStyle19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle19.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell5.Style = CellStyle19
        Me.ColumnHeaderCell5.TabIndex = 3
        Me.ColumnHeaderCell5.Value = "側面材" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "あり"
        CType(Me.ColumnHeaderCell3, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell3, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell3, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell3.Location = New System.Drawing.Point(290, 0)
        Me.ColumnHeaderCell3.Name = "ColumnHeaderCell3"
        Me.ColumnHeaderCell3.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell3.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell3.Size = New System.Drawing.Size(135, 32)
        CellStyle13.Border = ThreeDBorder5
        CellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle13.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell3.Style = CellStyle13
        Me.ColumnHeaderCell3.TabIndex = 6
        Me.RowHeaderCell1.Location = New System.Drawing.Point(0, 0)
        Me.RowHeaderCell1.Name = "RowHeaderCell1"
        Me.RowHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.RowHeaderCell1.Size = New System.Drawing.Size(30, 23)
        CellStyle7.Border = ThreeDBorder6
        CellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RowHeaderCell1.Style = CellStyle7
        Me.RowHeaderCell1.TabIndex = 0
        Me.LabelCellDivNo.Location = New System.Drawing.Point(30, 0)
        Me.LabelCellDivNo.Name = "LabelCellDivNo"
        Me.LabelCellDivNo.Size = New System.Drawing.Size(110, 23)
        CellStyle2.BackColor = System.Drawing.SystemColors.Info
        CellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle2.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCellDivNo.Style = CellStyle2
        Me.LabelCellDivNo.TabIndex = 1
        Me.LabelCellDivNo.TabStop = False
        CType(Me.ColumnFooterSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.SummaryCell1)
        CType(Me.ColumnFooterSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.HeaderCell2)
        CType(Me.ColumnFooterSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.HeaderCell1)
        CType(Me.ColumnFooterSection1, GrapeCity.Win.MultiRow.Section).Height = 20
        Me.ColumnFooterSection1.Name = "ColumnFooterSection1"
        CType(Me.ColumnFooterSection1, GrapeCity.Win.MultiRow.Section).Width = 290
        MathStatistics1.CellName = "GcNumberCellExBuzaiLength_L"
        Me.SummaryCell1.Calculation = MathStatistics1
        Me.SummaryCell1.Location = New System.Drawing.Point(100, 0)
        Me.SummaryCell1.Name = "SummaryCell1"
        Me.SummaryCell1.Size = New System.Drawing.Size(82, 20)
        CellStyle8.BackColor = System.Drawing.SystemColors.Info
        CellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle8.Format = "F3"
        CellStyle8.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.SummaryCell1.Style = CellStyle8
        Me.SummaryCell1.TabIndex = 1
        CType(Me.HeaderCell2, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.HeaderCell2, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.HeaderCell2, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HeaderCell2.Location = New System.Drawing.Point(182, 0)
        Me.HeaderCell2.Name = "HeaderCell2"
        Me.HeaderCell2.Size = New System.Drawing.Size(108, 20)
        CellStyle12.Border = ThreeDBorder8
        CellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.HeaderCell2.Style = CellStyle12
        Me.HeaderCell2.TabIndex = 2
        Me.HeaderCell2.Value = "+ (Bd/2 or Bu/2)"
        CType(Me.HeaderCell1, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.HeaderCell1, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.HeaderCell1, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HeaderCell1.Location = New System.Drawing.Point(0, 0)
        Me.HeaderCell1.Name = "HeaderCell1"
        Me.HeaderCell1.Size = New System.Drawing.Size(100, 20)
        CellStyle17.Border = ThreeDBorder7
        CellStyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle17.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.HeaderCell1.Style = CellStyle17
        Me.HeaderCell1.TabIndex = 0
        Me.HeaderCell1.Value = " 腕金長 = "
        Me.LabelCell2.Location = New System.Drawing.Point(290, 0)
        Me.LabelCell2.Name = "LabelCell2"
        Me.LabelCell2.Selectable = False
        Me.LabelCell2.Size = New System.Drawing.Size(135, 23)
        CellStyle9.BackColor = System.Drawing.SystemColors.Control
        CellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle9.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCell2.Style = CellStyle9
        Me.LabelCell2.TabIndex = 8
        Me.LabelCell2.TabStop = False
        Me.GcNumberCellExBuzaiLength_L.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCellExBuzaiLength_L.CellName = "分割部材長 L"
        Me.GcNumberCellExBuzaiLength_L.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellExBuzaiLength_L.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellExBuzaiLength_L.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellExBuzaiLength_L.ExplaintText = "腕金平面の1分割の長さを入力します。※参考図を参照。"
        Me.GcNumberCellExBuzaiLength_L.Fields.DecimalPart.MaxDigits = 3
        Me.GcNumberCellExBuzaiLength_L.Fields.DecimalPart.MinDigits = 3
        Me.GcNumberCellExBuzaiLength_L.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCellExBuzaiLength_L.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellExBuzaiLength_L.Fields.IntegerPart.MaxDigits = 5
        Me.GcNumberCellExBuzaiLength_L.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellExBuzaiLength_L.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
        Me.GcNumberCellExBuzaiLength_L.Location = New System.Drawing.Point(140, 0)
        Me.GcNumberCellExBuzaiLength_L.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CancelInput
        Me.GcNumberCellExBuzaiLength_L.MaxValue = New Decimal(New Integer() {19999, 0, 0, 196608})
        Me.GcNumberCellExBuzaiLength_L.MinValue = New Decimal(New Integer() {19999, 0, 0, -2147287040})
        Me.GcNumberCellExBuzaiLength_L.Name = "GcNumberCellExBuzaiLength_L"
        ValueScope1.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        ValueScope1.MinValue = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.GcNumberCellExBuzaiLength_L.Scope = ValueScope1
        Me.GcNumberCellExBuzaiLength_L.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellExBuzaiLength_L.Size = New System.Drawing.Size(90, 23)
        Me.GcNumberCellExBuzaiLength_L.Spin.AllowSpin = False
        CellStyle14.BackColor = System.Drawing.Color.White
        CellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle14.Format = ""
        CellStyle14.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellExBuzaiLength_L.Style = CellStyle14
        Me.GcNumberCellExBuzaiLength_L.TabIndex = 2
        Me.CheckBoxCellExSokumenZaiFlg.CellName = "側面材ありフラグ"
        Me.CheckBoxCellExSokumenZaiFlg.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxCellExSokumenZaiFlg.ExplaintText = "部材位置に側面材がない場合、チェックを外します。"
        Me.CheckBoxCellExSokumenZaiFlg.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsNone
        Me.CheckBoxCellExSokumenZaiFlg.Location = New System.Drawing.Point(230, 0)
        Me.CheckBoxCellExSokumenZaiFlg.Name = "CheckBoxCellExSokumenZaiFlg"
        Me.CheckBoxCellExSokumenZaiFlg.Scope = Nothing
        Me.CheckBoxCellExSokumenZaiFlg.Size = New System.Drawing.Size(60, 23)
        CellStyle15.BackColor = System.Drawing.SystemColors.Window
        CellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle15.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.CheckBoxCellExSokumenZaiFlg.Style = CellStyle15
        Me.CheckBoxCellExSokumenZaiFlg.TabIndex = 3
        Me.ColumnFooters.AddRange(New GrapeCity.Win.MultiRow.ColumnFooterSection() {Me.ColumnFooterSection1})
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.ColumnHeaderSection1})
        Me.Height = 75
        Me.Width = 290
    End Sub
    Friend WithEvents ColumnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents CornerHeaderCell1 As GrapeCity.Win.MultiRow.CornerHeaderCell
    Friend WithEvents ColumnHeaderCell1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell2 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents RowHeaderCell1 As GrapeCity.Win.MultiRow.RowHeaderCell
    Friend WithEvents LabelCellDivNo As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents GcNumberCellExBuzaiLength_L As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents CheckBoxCellExSokumenZaiFlg As GalveTor.Win.Forms.GSMultiRow.CheckBoxCellEx
    Friend WithEvents ColumnHeaderCell5 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnFooterSection1 As GrapeCity.Win.MultiRow.ColumnFooterSection
    Friend WithEvents HeaderCell1 As GrapeCity.Win.MultiRow.HeaderCell
    Friend WithEvents SummaryCell1 As GrapeCity.Win.MultiRow.SummaryCell
    Friend WithEvents ColumnHeaderCell3 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents HeaderCell2 As GrapeCity.Win.MultiRow.HeaderCell
    Friend WithEvents LabelCell2 As GrapeCity.Win.MultiRow.LabelCell

End Class
