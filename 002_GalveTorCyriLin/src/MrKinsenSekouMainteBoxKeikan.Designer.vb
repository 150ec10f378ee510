<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MrKinsenSekouMainteBoxKeikan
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CellStyleKeikanCornerRow As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyleKeikanCornerCol As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyleKeikanCol As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyleKeikan As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ShadowBorder6 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ValueScope2 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim CellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ValueScope3 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Me.ColumnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.ColumnHeaderCell13 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell14 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell2 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell11 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.CornerHeaderCell2 = New GrapeCity.Win.MultiRow.CornerHeaderCell()
        Me.RowHeaderCell1 = New GrapeCity.Win.MultiRow.RowHeaderCell()
        Me.ColumnFooterSection1 = New GrapeCity.Win.MultiRow.ColumnFooterSection()
        Me.LabelCellMessage = New GrapeCity.Win.MultiRow.LabelCell()
        Me.GcTextBoxCellExKeikan = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx(False)
        Me.GcNumberCellSpan = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCellHeight = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.Row.Cells.Add(Me.RowHeaderCell1)
        Me.Row.Cells.Add(Me.GcTextBoxCellExKeikan)
        Me.Row.Cells.Add(Me.GcNumberCellSpan)
        Me.Row.Cells.Add(Me.GcNumberCellHeight)
        Me.Row.Height = 27
        Me.Row.Width = 235
        '
        'ColumnHeaderSection1
        '
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell13)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell14)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell2)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell11)
        Me.ColumnHeaderSection1.Cells.Add(Me.CornerHeaderCell2)
        Me.ColumnHeaderSection1.Height = 56
        Me.ColumnHeaderSection1.Name = "ColumnHeaderSection1"
        Me.ColumnHeaderSection1.Width = 235
        '
        'ColumnHeaderCell13
        '
        Me.ColumnHeaderCell13.Location = New System.Drawing.Point(125, 20)
        Me.ColumnHeaderCell13.Name = "ColumnHeaderCell13"
        Me.ColumnHeaderCell13.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell13.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell13.Size = New System.Drawing.Size(55, 36)
        CellStyleKeikanCornerRow.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyleKeikanCornerRow.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell13.Style = CellStyleKeikanCornerRow
        Me.ColumnHeaderCell13.TabIndex = 0
        Me.ColumnHeaderCell13.Value = "径間長" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "S[m]"
        '
        'ColumnHeaderCell14
        '
        Me.ColumnHeaderCell14.Location = New System.Drawing.Point(180, 20)
        Me.ColumnHeaderCell14.Name = "ColumnHeaderCell14"
        Me.ColumnHeaderCell14.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell14.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell14.Size = New System.Drawing.Size(55, 36)
        CellStyleKeikanCornerCol.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyleKeikanCornerCol.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell14.Style = CellStyleKeikanCornerCol
        Me.ColumnHeaderCell14.TabIndex = 1
        Me.ColumnHeaderCell14.Value = "高低差" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "H[m]"
        '
        'ColumnHeaderCell2
        '
        Me.ColumnHeaderCell2.Location = New System.Drawing.Point(35, 0)
        Me.ColumnHeaderCell2.Name = "ColumnHeaderCell2"
        Me.ColumnHeaderCell2.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell2.Size = New System.Drawing.Size(200, 20)
        CellStyleKeikanCol.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyleKeikanCol.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell2.Style = CellStyleKeikanCol
        Me.ColumnHeaderCell2.TabIndex = 5
        Me.ColumnHeaderCell2.Value = "線　路　条　件"
        '
        'ColumnHeaderCell11
        '
        Me.ColumnHeaderCell11.Location = New System.Drawing.Point(35, 20)
        Me.ColumnHeaderCell11.Name = "ColumnHeaderCell11"
        Me.ColumnHeaderCell11.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell11.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell11.Size = New System.Drawing.Size(90, 36)
        CellStyleKeikan.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyleKeikan.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell11.Style = CellStyleKeikan
        Me.ColumnHeaderCell11.TabIndex = 13
        Me.ColumnHeaderCell11.Value = "区間"
        '
        'CornerHeaderCell2
        '
        Me.CornerHeaderCell2.Location = New System.Drawing.Point(0, 0)
        Me.CornerHeaderCell2.Name = "CornerHeaderCell2"
        Me.CornerHeaderCell2.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.CornerHeaderCell2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.CornerHeaderCell2.Size = New System.Drawing.Size(35, 56)
        CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CornerHeaderCell2.Style = CellStyle1
        Me.CornerHeaderCell2.TabIndex = 20
        '
        'RowHeaderCell1
        '
        Me.RowHeaderCell1.Location = New System.Drawing.Point(0, -1)
        Me.RowHeaderCell1.Name = "RowHeaderCell1"
        Me.RowHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.RowHeaderCell1.Size = New System.Drawing.Size(35, 27)
        CellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RowHeaderCell1.Style = CellStyle3
        Me.RowHeaderCell1.TabIndex = 3
        '
        'ColumnFooterSection1
        '
        Me.ColumnFooterSection1.Cells.Add(Me.LabelCellMessage)
        Me.ColumnFooterSection1.Height = 22
        Me.ColumnFooterSection1.Name = "ColumnFooterSection1"
        Me.ColumnFooterSection1.Width = 235
        '
        'LabelCellMessage
        '
        Me.LabelCellMessage.Location = New System.Drawing.Point(0, 0)
        Me.LabelCellMessage.Name = "LabelCellMessage"
        Me.LabelCellMessage.Size = New System.Drawing.Size(235, 22)
        CellStyle6.BackColor = System.Drawing.SystemColors.Info
        ShadowBorder6.ThreeDEffect = GrapeCity.Win.MultiRow.ThreeDEffect.Lowered
        CellStyle6.Border = ShadowBorder6
        CellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle6.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle6.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.LabelCellMessage.Style = CellStyle6
        Me.LabelCellMessage.TabIndex = 0
        '
        'GcTextBoxCellExKeikan
        '
        Me.GcTextBoxCellExKeikan.CellName = "区間"
        Me.GcTextBoxCellExKeikan.Location = New System.Drawing.Point(35, 0)
        Me.GcTextBoxCellExKeikan.Name = "GcTextBoxCellExKeikan"
        Me.GcTextBoxCellExKeikan.ReadOnly = True
        Me.GcTextBoxCellExKeikan.Scope = Nothing
        Me.GcTextBoxCellExKeikan.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.GcTextBoxCellExKeikan.Size = New System.Drawing.Size(90, 27)
        CellStyle2.BackColor = System.Drawing.SystemColors.Info
        Me.GcTextBoxCellExKeikan.Style = CellStyle2
        Me.GcTextBoxCellExKeikan.TabIndex = 1
        Me.GcTextBoxCellExKeikan.TabStop = False
        Me.GcTextBoxCellExKeikan.TargetCell = Me.LabelCellMessage
        '
        'GcNumberCellSpan
        '
        Me.GcNumberCellSpan.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCellSpan.CellName = "S"
        Me.GcNumberCellSpan.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellSpan.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellSpan.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellSpan.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.NoneStyle
        Me.GcNumberCellSpan.Fields.DecimalPart.MaxDigits = 1
        Me.GcNumberCellSpan.Fields.DecimalPart.MinDigits = 1
        Me.GcNumberCellSpan.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCellSpan.Fields.IntegerPart.MaxDigits = 4
        Me.GcNumberCellSpan.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellSpan.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNoneAndScope
        Me.GcNumberCellSpan.Location = New System.Drawing.Point(125, 0)
        Me.GcNumberCellSpan.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.GcNumberCellSpan.MaxValue = New Decimal(New Integer() {99999, 0, 0, 65536})
        Me.GcNumberCellSpan.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellSpan.Name = "GcNumberCellSpan"
        ValueScope2.MaxValue = New Decimal(New Integer() {20000, 0, 0, 65536})
        ValueScope2.MinValue = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.GcNumberCellSpan.Scope = ValueScope2
        Me.GcNumberCellSpan.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys), "ApplyRecommendedValue")})
        Me.GcNumberCellSpan.Size = New System.Drawing.Size(55, 27)
        Me.GcNumberCellSpan.Spin.AllowSpin = False
        CellStyle7.BackColor = System.Drawing.Color.White
        CellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle7.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellSpan.Style = CellStyle7
        Me.GcNumberCellSpan.TabIndex = 3
        Me.GcNumberCellSpan.TargetCell = Me.LabelCellMessage
        '
        'GcNumberCellHeight
        '
        Me.GcNumberCellHeight.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCellHeight.CellName = "H"
        Me.GcNumberCellHeight.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellHeight.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellHeight.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellHeight.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.NoneStyle
        Me.GcNumberCellHeight.Fields.DecimalPart.MaxDigits = 1
        Me.GcNumberCellHeight.Fields.DecimalPart.MinDigits = 1
        Me.GcNumberCellHeight.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCellHeight.Fields.IntegerPart.MaxDigits = 3
        Me.GcNumberCellHeight.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellHeight.Location = New System.Drawing.Point(180, 0)
        Me.GcNumberCellHeight.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.GcNumberCellHeight.MaxValue = New Decimal(New Integer() {9999, 0, 0, 65536})
        Me.GcNumberCellHeight.MinValue = New Decimal(New Integer() {9999, 0, 0, -2147418112})
        Me.GcNumberCellHeight.Name = "GcNumberCellHeight"
        ValueScope3.MaxValue = New Decimal(New Integer() {5000, 0, 0, 65536})
        ValueScope3.MinValue = New Decimal(New Integer() {5000, 0, 0, -2147418112})
        Me.GcNumberCellHeight.Scope = ValueScope3
        Me.GcNumberCellHeight.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys), "ApplyRecommendedValue")})
        Me.GcNumberCellHeight.Size = New System.Drawing.Size(55, 27)
        Me.GcNumberCellHeight.Spin.AllowSpin = False
        CellStyle8.BackColor = System.Drawing.Color.White
        CellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle8.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellHeight.Style = CellStyle8
        Me.GcNumberCellHeight.TabIndex = 6
        Me.GcNumberCellHeight.TargetCell = Me.LabelCellMessage
        '
        'MrKinsenSekouMainteBoxKeikan
        '
        Me.ColumnFooters.AddRange(New GrapeCity.Win.MultiRow.ColumnFooterSection() {Me.ColumnFooterSection1})
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.ColumnHeaderSection1})
        Me.Height = 105
        Me.Width = 235

    End Sub
    Friend WithEvents ColumnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents ColumnHeaderCell13 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell14 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell2 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell11 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents CornerHeaderCell2 As GrapeCity.Win.MultiRow.CornerHeaderCell
    Friend WithEvents RowHeaderCell1 As GrapeCity.Win.MultiRow.RowHeaderCell
    Friend WithEvents ColumnFooterSection1 As GrapeCity.Win.MultiRow.ColumnFooterSection
    Friend WithEvents LabelCellMessage As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents GcTextBoxCellExKeikan As GalveTor.Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx
    Friend WithEvents GcNumberCellSpan As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCellHeight As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx

End Class
