<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Z01001T_03Nbk
	Inherits GrapeCity.Win.MultiRow.Template

	'コンポーネントは Windows フォーム デザイナで必要です。
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'テンプレートは、デザイナで使用するために必要です。
	Private components As System.ComponentModel.IContainer

	'メモ: 以下のプロシージャは、Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更してください。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim CellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
		Dim ThreeDBorder2 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
		Dim CellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
		Dim ThreeDBorder3 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
		Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
		Dim ThreeDBorder4 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
		Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
		Dim ThreeDBorder5 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
		Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
		Dim ThreeDBorder6 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
		Dim CellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
		Dim ThreeDBorder7 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
		Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
		Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
		Dim ValueScope1 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
		Dim CellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
		Dim CellStyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
		Dim CellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
		Dim ThreeDBorder1 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
		Dim ValueScope2 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
		Dim CellStyle12 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
		Dim CellStyle13 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
		Dim ThreeDBorder8 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
		Dim CellStyle14 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
		Dim ThreeDBorder9 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
		Me.ColumnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
		Me.CornerHeaderCell1 = New GrapeCity.Win.MultiRow.CornerHeaderCell()
		Me.ColumnHeaderCell1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
		Me.ColumnHeaderCell2 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
		Me.ColumnHeaderCell7 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
		Me.ColumnHeaderCell8 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
		Me.ColumnHeaderCell9 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
		Me.LabelCellKajuPointNo = New GrapeCity.Win.MultiRow.LabelCell()
		Me.LabelCellKajuPointShubetsuKbName = New GrapeCity.Win.MultiRow.LabelCell()
		Me.GcNumberCellExgSize = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
		Me.CheckBoxCellExKajuFlg = New GalveTor.Win.Forms.GSMultiRow.CheckBoxCellEx()
		Me.RowHeaderCell1 = New GrapeCity.Win.MultiRow.RowHeaderCell()
		Me.GcNumberCellExsSize = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
		Me.ColumnFooterSection1 = New GrapeCity.Win.MultiRow.ColumnFooterSection()
		Me.LabelCellInfoMessage = New GrapeCity.Win.MultiRow.LabelCell()
		Me.ColumnHeaderCell11 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
		'
		'Row
		'
		Me.Row.BackColor = System.Drawing.Color.Transparent
		Me.Row.Cells.Add(Me.LabelCellKajuPointNo)
		Me.Row.Cells.Add(Me.LabelCellKajuPointShubetsuKbName)
		Me.Row.Cells.Add(Me.GcNumberCellExgSize)
		Me.Row.Cells.Add(Me.CheckBoxCellExKajuFlg)
		Me.Row.Cells.Add(Me.RowHeaderCell1)
		Me.Row.Cells.Add(Me.GcNumberCellExsSize)
		Me.Row.Height = 27
		Me.Row.Width = 296
		'
		'ColumnHeaderSection1
		'
		Me.ColumnHeaderSection1.Cells.Add(Me.CornerHeaderCell1)
		Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell1)
		Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell2)
		Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell7)
		Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell8)
		Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell9)
		Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell11)
		Me.ColumnHeaderSection1.Height = 48
		Me.ColumnHeaderSection1.Name = "ColumnHeaderSection1"
		Me.ColumnHeaderSection1.Width = 296
		'
		'CornerHeaderCell1
		'
		Me.CornerHeaderCell1.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
		Me.CornerHeaderCell1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
		Me.CornerHeaderCell1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.CornerHeaderCell1.Location = New System.Drawing.Point(0, 0)
		Me.CornerHeaderCell1.Name = "CornerHeaderCell1"
		Me.CornerHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
		Me.CornerHeaderCell1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
		Me.CornerHeaderCell1.Size = New System.Drawing.Size(30, 48)
		CellStyle6.Border = ThreeDBorder2
		CellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.CornerHeaderCell1.Style = CellStyle6
		Me.CornerHeaderCell1.TabIndex = 0
		'
		'ColumnHeaderCell1
		'
		Me.ColumnHeaderCell1.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
		Me.ColumnHeaderCell1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
		Me.ColumnHeaderCell1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.ColumnHeaderCell1.Location = New System.Drawing.Point(60, 0)
		Me.ColumnHeaderCell1.Name = "ColumnHeaderCell1"
		Me.ColumnHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
		Me.ColumnHeaderCell1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
		Me.ColumnHeaderCell1.Size = New System.Drawing.Size(45, 48)
		CellStyle7.Border = ThreeDBorder3
		CellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
		Me.ColumnHeaderCell1.Style = CellStyle7
		Me.ColumnHeaderCell1.TabIndex = 1
		Me.ColumnHeaderCell1.Value = "載荷点" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "番号"
		'
		'ColumnHeaderCell2
		'
		Me.ColumnHeaderCell2.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
		Me.ColumnHeaderCell2.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
		Me.ColumnHeaderCell2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.ColumnHeaderCell2.Location = New System.Drawing.Point(105, 0)
		Me.ColumnHeaderCell2.Name = "ColumnHeaderCell2"
		Me.ColumnHeaderCell2.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
		Me.ColumnHeaderCell2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
		Me.ColumnHeaderCell2.Size = New System.Drawing.Size(71, 48)
		CellStyle8.Border = ThreeDBorder4
		CellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
		Me.ColumnHeaderCell2.Style = CellStyle8
		Me.ColumnHeaderCell2.TabIndex = 2
		Me.ColumnHeaderCell2.Value = "位置"
		'
		'ColumnHeaderCell7
		'
		Me.ColumnHeaderCell7.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
		Me.ColumnHeaderCell7.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
		Me.ColumnHeaderCell7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.ColumnHeaderCell7.Location = New System.Drawing.Point(30, 0)
		Me.ColumnHeaderCell7.Name = "ColumnHeaderCell7"
		Me.ColumnHeaderCell7.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
		Me.ColumnHeaderCell7.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
		Me.ColumnHeaderCell7.Size = New System.Drawing.Size(30, 48)
		CellStyle2.Border = ThreeDBorder5
		CellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
		Me.ColumnHeaderCell7.Style = CellStyle2
		Me.ColumnHeaderCell7.TabIndex = 7
		Me.ColumnHeaderCell7.Value = "考慮"
		'
		'ColumnHeaderCell8
		'
		Me.ColumnHeaderCell8.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
		Me.ColumnHeaderCell8.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
		Me.ColumnHeaderCell8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.ColumnHeaderCell8.Location = New System.Drawing.Point(176, 18)
		Me.ColumnHeaderCell8.Name = "ColumnHeaderCell8"
		Me.ColumnHeaderCell8.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
		Me.ColumnHeaderCell8.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
		Me.ColumnHeaderCell8.Size = New System.Drawing.Size(60, 30)
		CellStyle3.Border = ThreeDBorder6
		CellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
		Me.ColumnHeaderCell8.Style = CellStyle3
		Me.ColumnHeaderCell8.TabIndex = 8
		Me.ColumnHeaderCell8.Value = "寸法" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "g [m]"
		'
		'ColumnHeaderCell9
		'
		Me.ColumnHeaderCell9.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
		Me.ColumnHeaderCell9.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
		Me.ColumnHeaderCell9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.ColumnHeaderCell9.Location = New System.Drawing.Point(236, 18)
		Me.ColumnHeaderCell9.Name = "ColumnHeaderCell9"
		Me.ColumnHeaderCell9.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
		Me.ColumnHeaderCell9.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
		Me.ColumnHeaderCell9.Size = New System.Drawing.Size(60, 30)
		CellStyle4.Border = ThreeDBorder7
		CellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
		Me.ColumnHeaderCell9.Style = CellStyle4
		Me.ColumnHeaderCell9.TabIndex = 9
		Me.ColumnHeaderCell9.Value = "寸法" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "s [m]"
		'
		'LabelCellKajuPointNo
		'
		Me.LabelCellKajuPointNo.Location = New System.Drawing.Point(60, 0)
		Me.LabelCellKajuPointNo.Name = "LabelCellKajuPointNo"
		Me.LabelCellKajuPointNo.Size = New System.Drawing.Size(45, 26)
		CellStyle1.BackColor = System.Drawing.SystemColors.Info
		CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		CellStyle1.ImeMode = System.Windows.Forms.ImeMode.Off
		CellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
		Me.LabelCellKajuPointNo.Style = CellStyle1
		Me.LabelCellKajuPointNo.TabIndex = 0
		Me.LabelCellKajuPointNo.TabStop = False
		'
		'LabelCellKajuPointShubetsuKbName
		'
		Me.LabelCellKajuPointShubetsuKbName.Location = New System.Drawing.Point(105, 0)
		Me.LabelCellKajuPointShubetsuKbName.Name = "LabelCellKajuPointShubetsuKbName"
		Me.LabelCellKajuPointShubetsuKbName.Size = New System.Drawing.Size(71, 26)
		CellStyle9.BackColor = System.Drawing.SystemColors.Info
		CellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		CellStyle9.ImeMode = System.Windows.Forms.ImeMode.Off
		CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
		Me.LabelCellKajuPointShubetsuKbName.Style = CellStyle9
		Me.LabelCellKajuPointShubetsuKbName.TabIndex = 1
		Me.LabelCellKajuPointShubetsuKbName.TabStop = False
		'
		'GcNumberCellExgSize
		'
		Me.GcNumberCellExgSize.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
		Me.GcNumberCellExgSize.CellName = "水平横荷重_風圧 Hc"
		Me.GcNumberCellExgSize.DropDown.AllowDrop = False
		Me.GcNumberCellExgSize.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.ReadOnlycommonStyle
		Me.GcNumberCellExgSize.ExplaintText = "載荷点に作用する風圧荷重 Hc [kN]の値を入力します。※風圧荷重は常にLR方向作用するもの" & _
	"として、考慮します。"
		Me.GcNumberCellExgSize.Fields.DecimalPart.MaxDigits = 2
		Me.GcNumberCellExgSize.Fields.DecimalPart.MinDigits = 2
		Me.GcNumberCellExgSize.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
		Me.GcNumberCellExgSize.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
		Me.GcNumberCellExgSize.Fields.IntegerPart.MinDigits = 1
		Me.GcNumberCellExgSize.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
		Me.GcNumberCellExgSize.Location = New System.Drawing.Point(176, 0)
		Me.GcNumberCellExgSize.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CancelInput
		Me.GcNumberCellExgSize.MaxValue = New Decimal(New Integer() {99999, 0, 0, 131072})
		Me.GcNumberCellExgSize.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.GcNumberCellExgSize.Name = "GcNumberCellExgSize"
		Me.GcNumberCellExgSize.ReadOnly = True
		ValueScope1.MaxValue = New Decimal(New Integer() {99999, 0, 0, 131072})
		ValueScope1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.GcNumberCellExgSize.Scope = ValueScope1
		Me.GcNumberCellExgSize.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or Global.System.Windows.Forms.Keys.MButton Or Global.System.Windows.Forms.Keys.Back Or Global.System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
		Me.GcNumberCellExgSize.Size = New System.Drawing.Size(60, 26)
		Me.GcNumberCellExgSize.Spin.AllowSpin = False
		CellStyle5.BackColor = System.Drawing.SystemColors.Info
		CellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		CellStyle5.ImeMode = System.Windows.Forms.ImeMode.Disable
		CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
		Me.GcNumberCellExgSize.Style = CellStyle5
		Me.GcNumberCellExgSize.TabIndex = 3
		'
		'CheckBoxCellExKajuFlg
		'
		Me.CheckBoxCellExKajuFlg.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.CheckBoxCellExKajuFlg.Location = New System.Drawing.Point(30, 0)
		Me.CheckBoxCellExKajuFlg.Name = "CheckBoxCellExKajuFlg"
		Me.CheckBoxCellExKajuFlg.ReadOnly = True
		Me.CheckBoxCellExKajuFlg.Scope = Nothing
		Me.CheckBoxCellExKajuFlg.Size = New System.Drawing.Size(30, 26)
		CellStyle10.BackColor = System.Drawing.SystemColors.Info
		CellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		CellStyle10.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.CheckBoxCellExKajuFlg.Style = CellStyle10
		Me.CheckBoxCellExKajuFlg.TabIndex = 6
		Me.CheckBoxCellExKajuFlg.TabStop = False
		'
		'RowHeaderCell1
		'
		Me.RowHeaderCell1.Location = New System.Drawing.Point(0, 0)
		Me.RowHeaderCell1.Name = "RowHeaderCell1"
		Me.RowHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
		Me.RowHeaderCell1.Size = New System.Drawing.Size(30, 27)
		CellStyle11.Border = ThreeDBorder1
		CellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.RowHeaderCell1.Style = CellStyle11
		Me.RowHeaderCell1.TabIndex = 7
		'
		'GcNumberCellExsSize
		'
		Me.GcNumberCellExsSize.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
		Me.GcNumberCellExsSize.CellName = "垂直荷重_重量 Vc"
		Me.GcNumberCellExsSize.DropDown.AllowDrop = False
		Me.GcNumberCellExsSize.ExplaintText = "架渉線重量 Vc [kN]の値を入力します。"
		Me.GcNumberCellExsSize.Fields.DecimalPart.MaxDigits = 2
		Me.GcNumberCellExsSize.Fields.DecimalPart.MinDigits = 2
		Me.GcNumberCellExsSize.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
		Me.GcNumberCellExsSize.Fields.IntegerPart.MinDigits = 1
		Me.GcNumberCellExsSize.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
		Me.GcNumberCellExsSize.Location = New System.Drawing.Point(236, 0)
		Me.GcNumberCellExsSize.MaxValue = New Decimal(New Integer() {99999, 0, 0, 131072})
		Me.GcNumberCellExsSize.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.GcNumberCellExsSize.Name = "GcNumberCellExsSize"
		Me.GcNumberCellExsSize.ReadOnly = True
		ValueScope2.MaxValue = New Decimal(New Integer() {99999, 0, 0, 131072})
		ValueScope2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.GcNumberCellExsSize.Scope = ValueScope2
		Me.GcNumberCellExsSize.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or Global.System.Windows.Forms.Keys.MButton Or Global.System.Windows.Forms.Keys.Back Or Global.System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
		Me.GcNumberCellExsSize.Size = New System.Drawing.Size(60, 26)
		Me.GcNumberCellExsSize.Spin.AllowSpin = False
		CellStyle12.BackColor = System.Drawing.SystemColors.Info
		CellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		CellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
		Me.GcNumberCellExsSize.Style = CellStyle12
		Me.GcNumberCellExsSize.TabIndex = 8
		'
		'ColumnFooterSection1
		'
		Me.ColumnFooterSection1.Cells.Add(Me.LabelCellInfoMessage)
		Me.ColumnFooterSection1.Height = 38
		Me.ColumnFooterSection1.Name = "ColumnFooterSection1"
		Me.ColumnFooterSection1.Width = 296
		'
		'LabelCellInfoMessage
		'
		Me.LabelCellInfoMessage.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EllipsisEnd
		Me.LabelCellInfoMessage.Location = New System.Drawing.Point(0, 0)
		Me.LabelCellInfoMessage.Name = "LabelCellInfoMessage"
		Me.LabelCellInfoMessage.Size = New System.Drawing.Size(296, 38)
		CellStyle13.BackColor = System.Drawing.SystemColors.Info
		ThreeDBorder8.ThreeDEffect = GrapeCity.Win.MultiRow.ThreeDEffect.Raised
		CellStyle13.Border = ThreeDBorder8
		CellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		CellStyle13.ImeMode = System.Windows.Forms.ImeMode.Off
		CellStyle13.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
		CellStyle13.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
		CellStyle13.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
		CellStyle13.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
		Me.LabelCellInfoMessage.Style = CellStyle13
		Me.LabelCellInfoMessage.TabIndex = 0
		Me.LabelCellInfoMessage.TabStop = False
		'
		'ColumnHeaderCell11
		'
		Me.ColumnHeaderCell11.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
		Me.ColumnHeaderCell11.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
		Me.ColumnHeaderCell11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.ColumnHeaderCell11.Location = New System.Drawing.Point(176, 0)
		Me.ColumnHeaderCell11.Name = "ColumnHeaderCell11"
		Me.ColumnHeaderCell11.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
		Me.ColumnHeaderCell11.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
		Me.ColumnHeaderCell11.Size = New System.Drawing.Size(120, 18)
		CellStyle14.Border = ThreeDBorder9
		CellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		CellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
		Me.ColumnHeaderCell11.Style = CellStyle14
		Me.ColumnHeaderCell11.TabIndex = 10
		Me.ColumnHeaderCell11.Value = "金車吊金具寸法"
		'
		'Z01001T_03Nbk
		'
		Me.ColumnFooters.AddRange(New GrapeCity.Win.MultiRow.ColumnFooterSection() {Me.ColumnFooterSection1})
		Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.ColumnHeaderSection1})
		Me.Height = 113
		Me.Width = 296

	End Sub
	Friend WithEvents ColumnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
	Friend WithEvents CornerHeaderCell1 As GrapeCity.Win.MultiRow.CornerHeaderCell
	Friend WithEvents ColumnHeaderCell1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
	Friend WithEvents ColumnHeaderCell2 As GrapeCity.Win.MultiRow.ColumnHeaderCell
	Friend WithEvents ColumnHeaderCell7 As GrapeCity.Win.MultiRow.ColumnHeaderCell
	Friend WithEvents ColumnHeaderCell8 As GrapeCity.Win.MultiRow.ColumnHeaderCell
	Friend WithEvents ColumnHeaderCell9 As GrapeCity.Win.MultiRow.ColumnHeaderCell
	Friend WithEvents LabelCellKajuPointNo As GrapeCity.Win.MultiRow.LabelCell
	Friend WithEvents LabelCellKajuPointShubetsuKbName As GrapeCity.Win.MultiRow.LabelCell
	Friend WithEvents GcNumberCellExgSize As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
	Friend WithEvents CheckBoxCellExKajuFlg As GalveTor.Win.Forms.GSMultiRow.CheckBoxCellEx
	Friend WithEvents RowHeaderCell1 As GrapeCity.Win.MultiRow.RowHeaderCell
	Friend WithEvents GcNumberCellExsSize As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
	Friend WithEvents ColumnFooterSection1 As GrapeCity.Win.MultiRow.ColumnFooterSection
	Friend WithEvents LabelCellInfoMessage As GrapeCity.Win.MultiRow.LabelCell
	Friend WithEvents ColumnHeaderCell11 As GrapeCity.Win.MultiRow.ColumnHeaderCell

End Class
