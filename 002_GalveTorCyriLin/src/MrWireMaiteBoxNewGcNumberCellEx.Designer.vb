<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MrWireMaiteBoxNewGcNumberCellEx
    Inherits GrapeCity.Win.MultiRow.Template

    'テンプレートがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim ThreeDBorder1 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle12 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle13 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim DropDownButton1 As GrapeCity.Win.MultiRow.InputMan.DropDownButton = New GrapeCity.Win.MultiRow.InputMan.DropDownButton()
        Dim CellStyle14 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ValueScope1 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim CellStyle15 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ValueScope2 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim CellStyle16 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ValueScope3 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim CellStyle17 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ValueScope4 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim CellStyle18 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ValueScope5 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim CellStyle19 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ValueScope6 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim CellStyle20 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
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
        Me.ColumnFooterSection1 = New GrapeCity.Win.MultiRow.ColumnFooterSection()
        Me.LabelCellMessage = New GrapeCity.Win.MultiRow.LabelCell()
        Me.RowHeaderCell1 = New GrapeCity.Win.MultiRow.RowHeaderCell()
        Me.GcTextBoxCellExShubetsu = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx(False)
        Me.GcComboBoxCellExLineCategory = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx(False)
        Me.GcNumberCell1 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCell2 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCell3 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCell4 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCell5 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCell6 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        CType(Me.GcComboBoxCellExLineCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Row.Cells.Add(Me.RowHeaderCell1)
        Me.Row.Cells.Add(Me.GcTextBoxCellExShubetsu)
        Me.Row.Cells.Add(Me.GcComboBoxCellExLineCategory)
        Me.Row.Cells.Add(Me.GcNumberCell1)
        Me.Row.Cells.Add(Me.GcNumberCell2)
        Me.Row.Cells.Add(Me.GcNumberCell3)
        Me.Row.Cells.Add(Me.GcNumberCell4)
        Me.Row.Cells.Add(Me.GcNumberCell5)
        Me.Row.Cells.Add(Me.GcNumberCell6)
        Me.Row.Height = 27
        Me.Row.Width = 870
        '
        'ColumnHeaderSection1
        '
        Me.ColumnHeaderSection1.Cells.Add(Me.CornerHeaderCell2)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell1)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell2)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell3)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell4)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell5)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell7)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell8)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell9)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell6)
        Me.ColumnHeaderSection1.Height = 50
        Me.ColumnHeaderSection1.Name = "ColumnHeaderSection1"
        Me.ColumnHeaderSection1.Width = 870
        '
        'CornerHeaderCell2
        '
        Me.CornerHeaderCell2.Location = New System.Drawing.Point(0, 0)
        Me.CornerHeaderCell2.Name = "CornerHeaderCell2"
        Me.CornerHeaderCell2.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.[Disable]
        Me.CornerHeaderCell2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.CornerHeaderCell2.Size = New System.Drawing.Size(35, 50)
        CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CornerHeaderCell2.Style = CellStyle1
        Me.CornerHeaderCell2.TabIndex = 0
        '
        'ColumnHeaderCell1
        '
        Me.ColumnHeaderCell1.Location = New System.Drawing.Point(35, 0)
        Me.ColumnHeaderCell1.Name = "ColumnHeaderCell1"
        Me.ColumnHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.[Disable]
        Me.ColumnHeaderCell1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell1.Size = New System.Drawing.Size(255, 50)
        CellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell1.Style = CellStyle2
        Me.ColumnHeaderCell1.TabIndex = 1
        Me.ColumnHeaderCell1.ToolTipText = "半角15文字まで"
        Me.ColumnHeaderCell1.Value = "種別"
        '
        'ColumnHeaderCell2
        '
        Me.ColumnHeaderCell2.Location = New System.Drawing.Point(290, 0)
        Me.ColumnHeaderCell2.Name = "ColumnHeaderCell2"
        Me.ColumnHeaderCell2.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.[Disable]
        Me.ColumnHeaderCell2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell2.Size = New System.Drawing.Size(70, 50)
        CellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell2.Style = CellStyle3
        Me.ColumnHeaderCell2.TabIndex = 2
        Me.ColumnHeaderCell2.Value = "線種"
        '
        'ColumnHeaderCell3
        '
        Me.ColumnHeaderCell3.Location = New System.Drawing.Point(360, 0)
        Me.ColumnHeaderCell3.Name = "ColumnHeaderCell3"
        Me.ColumnHeaderCell3.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.[Disable]
        Me.ColumnHeaderCell3.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell3.Size = New System.Drawing.Size(85, 50)
        CellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell3.Style = CellStyle4
        Me.ColumnHeaderCell3.TabIndex = 3
        Me.ColumnHeaderCell3.ToolTipText = "1.0～90.0まで"
        Me.ColumnHeaderCell3.Value = "径" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[mm]"
        '
        'ColumnHeaderCell4
        '
        Me.ColumnHeaderCell4.Location = New System.Drawing.Point(445, 0)
        Me.ColumnHeaderCell4.Name = "ColumnHeaderCell4"
        Me.ColumnHeaderCell4.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.[Disable]
        Me.ColumnHeaderCell4.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell4.Size = New System.Drawing.Size(85, 50)
        CellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell4.Style = CellStyle5
        Me.ColumnHeaderCell4.TabIndex = 4
        Me.ColumnHeaderCell4.ToolTipText = "0.000～9.000まで"
        Me.ColumnHeaderCell4.Value = "上層素線径" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[mm]"
        '
        'ColumnHeaderCell5
        '
        Me.ColumnHeaderCell5.Location = New System.Drawing.Point(530, 0)
        Me.ColumnHeaderCell5.Name = "ColumnHeaderCell5"
        Me.ColumnHeaderCell5.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.[Disable]
        Me.ColumnHeaderCell5.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell5.Size = New System.Drawing.Size(85, 50)
        CellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell5.Style = CellStyle6
        Me.ColumnHeaderCell5.TabIndex = 5
        Me.ColumnHeaderCell5.ToolTipText = "3.00～4500.00まで"
        Me.ColumnHeaderCell5.Value = "計算断面積" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[mm" & Global.Microsoft.VisualBasic.ChrW(178) & "]"
        '
        'ColumnHeaderCell7
        '
        Me.ColumnHeaderCell7.Location = New System.Drawing.Point(700, 0)
        Me.ColumnHeaderCell7.Name = "ColumnHeaderCell7"
        Me.ColumnHeaderCell7.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.[Disable]
        Me.ColumnHeaderCell7.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell7.Size = New System.Drawing.Size(170, 25)
        CellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell7.Style = CellStyle7
        Me.ColumnHeaderCell7.TabIndex = 6
        Me.ColumnHeaderCell7.Value = "切断荷重"
        '
        'ColumnHeaderCell8
        '
        Me.ColumnHeaderCell8.Location = New System.Drawing.Point(700, 25)
        Me.ColumnHeaderCell8.Name = "ColumnHeaderCell8"
        Me.ColumnHeaderCell8.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.[Disable]
        Me.ColumnHeaderCell8.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell8.Size = New System.Drawing.Size(85, 25)
        CellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell8.Style = CellStyle8
        Me.ColumnHeaderCell8.TabIndex = 7
        Me.ColumnHeaderCell8.ToolTipText = "5.000～4000.000まで"
        Me.ColumnHeaderCell8.Value = "[kN]"
        '
        'ColumnHeaderCell9
        '
        Me.ColumnHeaderCell9.Location = New System.Drawing.Point(785, 25)
        Me.ColumnHeaderCell9.Name = "ColumnHeaderCell9"
        Me.ColumnHeaderCell9.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.[Disable]
        Me.ColumnHeaderCell9.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell9.Size = New System.Drawing.Size(85, 25)
        CellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell9.Style = CellStyle9
        Me.ColumnHeaderCell9.TabIndex = 8
        Me.ColumnHeaderCell9.ToolTipText = "0.500～400.000まで"
        Me.ColumnHeaderCell9.Value = "[tf]"
        '
        'ColumnHeaderCell6
        '
        Me.ColumnHeaderCell6.Location = New System.Drawing.Point(615, 0)
        Me.ColumnHeaderCell6.Name = "ColumnHeaderCell6"
        Me.ColumnHeaderCell6.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.[Disable]
        Me.ColumnHeaderCell6.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell6.Size = New System.Drawing.Size(85, 50)
        CellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell6.Style = CellStyle10
        Me.ColumnHeaderCell6.TabIndex = 9
        Me.ColumnHeaderCell6.ToolTipText = "0.0100～40.0000まで"
        Me.ColumnHeaderCell6.Value = "単位重量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kg/m]"
        '
        'ColumnFooterSection1
        '
        Me.ColumnFooterSection1.Cells.Add(Me.LabelCellMessage)
        Me.ColumnFooterSection1.Height = 22
        Me.ColumnFooterSection1.Name = "ColumnFooterSection1"
        Me.ColumnFooterSection1.Width = 870
        '
        'LabelCellMessage
        '
        Me.LabelCellMessage.Location = New System.Drawing.Point(0, 0)
        Me.LabelCellMessage.Name = "LabelCellMessage"
        Me.LabelCellMessage.Size = New System.Drawing.Size(870, 22)
        CellStyle11.BackColor = System.Drawing.SystemColors.Info
        ThreeDBorder1.ThreeDEffect = GrapeCity.Win.MultiRow.ThreeDEffect.Inset
        CellStyle11.Border = ThreeDBorder1
        CellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle11.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle11.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.LabelCellMessage.Style = CellStyle11
        Me.LabelCellMessage.TabIndex = 0
        '
        'RowHeaderCell1
        '
        Me.RowHeaderCell1.Location = New System.Drawing.Point(0, 0)
        Me.RowHeaderCell1.Name = "RowHeaderCell1"
        Me.RowHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.[Disable]
        Me.RowHeaderCell1.Size = New System.Drawing.Size(35, 27)
        CellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RowHeaderCell1.Style = CellStyle12
        Me.RowHeaderCell1.TabIndex = 0
        '
        'GcTextBoxCellExShubetsu
        '
        Me.GcTextBoxCellExShubetsu.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcTextBoxCellExShubetsu.CellName = "種別"
        Me.GcTextBoxCellExShubetsu.DropDown.AllowDrop = False
        Me.GcTextBoxCellExShubetsu.Format = "^Ｔ"
        Me.GcTextBoxCellExShubetsu.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNone
        Me.GcTextBoxCellExShubetsu.Location = New System.Drawing.Point(35, 0)
        Me.GcTextBoxCellExShubetsu.MaxLength = 15
        Me.GcTextBoxCellExShubetsu.Name = "GcTextBoxCellExShubetsu"
        Me.GcTextBoxCellExShubetsu.Scope = Nothing
        Me.GcTextBoxCellExShubetsu.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.GcTextBoxCellExShubetsu.Size = New System.Drawing.Size(255, 26)
        CellStyle13.BackColor = System.Drawing.Color.White
        CellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle13.Format = ""
        CellStyle13.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle13.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.GcTextBoxCellExShubetsu.Style = CellStyle13
        Me.GcTextBoxCellExShubetsu.TabIndex = 1
        Me.GcTextBoxCellExShubetsu.TargetCell = Me.LabelCellMessage
        '
        'GcComboBoxCellExLineCategory
        '
        Me.GcComboBoxCellExLineCategory.CellName = "線種"
        Me.GcComboBoxCellExLineCategory.DropDown.AllowResize = False
        Me.GcComboBoxCellExLineCategory.DropDown.AutoDropDown = True
        Me.GcComboBoxCellExLineCategory.DropDown.AutoWidth = True
        Me.GcComboBoxCellExLineCategory.Ellipsis = GrapeCity.Win.Editors.EllipsisMode.EllipsisEnd
        Me.GcComboBoxCellExLineCategory.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNone
        Me.GcComboBoxCellExLineCategory.Location = New System.Drawing.Point(290, 0)
        Me.GcComboBoxCellExLineCategory.Name = "GcComboBoxCellExLineCategory"
        Me.GcComboBoxCellExLineCategory.Scope = Nothing
        Me.GcComboBoxCellExLineCategory.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(CType((((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton) Or System.Windows.Forms.Keys.Back) Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys), "ApplyRecommendedValue")})
        Me.GcComboBoxCellExLineCategory.SideButtons.Add(DropDownButton1)
        Me.GcComboBoxCellExLineCategory.Size = New System.Drawing.Size(70, 26)
        Me.GcComboBoxCellExLineCategory.Spin.AllowSpin = False
        CellStyle14.BackColor = System.Drawing.Color.White
        CellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle14.SelectionForeColor = System.Drawing.Color.Black
        CellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.GcComboBoxCellExLineCategory.Style = CellStyle14
        Me.GcComboBoxCellExLineCategory.TabIndex = 2
        Me.GcComboBoxCellExLineCategory.TargetCell = Me.LabelCellMessage
        '
        'GcNumberCell1
        '
        Me.GcNumberCell1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCell1.CellName = "径[mm]"
        Me.GcNumberCell1.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCell1.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCell1.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCell1.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.NoneStyle
        Me.GcNumberCell1.Fields.DecimalPart.MaxDigits = 1
        Me.GcNumberCell1.Fields.DecimalPart.MinDigits = 1
        Me.GcNumberCell1.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCell1.Fields.IntegerPart.MaxDigits = 2
        Me.GcNumberCell1.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell1.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
        Me.GcNumberCell1.Location = New System.Drawing.Point(360, 1)
        Me.GcNumberCell1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CancelInput
        Me.GcNumberCell1.MaxValue = New Decimal(New Integer() {90, 0, 0, 0})
        Me.GcNumberCell1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCell1.Name = "GcNumberCell1"
        ValueScope1.MaxValue = New Decimal(New Integer() {90, 0, 0, 0})
        ValueScope1.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.GcNumberCell1.Scope = ValueScope1
        Me.GcNumberCell1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(CType((((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton) Or System.Windows.Forms.Keys.Back) Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys), "ApplyRecommendedValue")})
        Me.GcNumberCell1.Size = New System.Drawing.Size(85, 26)
        Me.GcNumberCell1.Spin.AllowSpin = False
        CellStyle15.BackColor = System.Drawing.Color.White
        CellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle15.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle15.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell1.Style = CellStyle15
        Me.GcNumberCell1.TabIndex = 9
        Me.GcNumberCell1.TargetCell = Me.LabelCellMessage
        '
        'GcNumberCell2
        '
        Me.GcNumberCell2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCell2.CellName = "上層素線径[mm]"
        Me.GcNumberCell2.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCell2.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCell2.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCell2.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.NoneStyle
        Me.GcNumberCell2.Fields.DecimalPart.MaxDigits = 3
        Me.GcNumberCell2.Fields.DecimalPart.MinDigits = 3
        Me.GcNumberCell2.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCell2.Fields.IntegerPart.MaxDigits = 1
        Me.GcNumberCell2.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell2.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
        Me.GcNumberCell2.Location = New System.Drawing.Point(445, 1)
        Me.GcNumberCell2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CancelInput
        Me.GcNumberCell2.MaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.GcNumberCell2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCell2.Name = "GcNumberCell2"
        ValueScope2.MaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        ValueScope2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCell2.Scope = ValueScope2
        Me.GcNumberCell2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(CType((((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton) Or System.Windows.Forms.Keys.Back) Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys), "ApplyRecommendedValue")})
        Me.GcNumberCell2.Size = New System.Drawing.Size(85, 26)
        Me.GcNumberCell2.Spin.AllowSpin = False
        CellStyle16.BackColor = System.Drawing.Color.White
        CellStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle16.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle16.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell2.Style = CellStyle16
        Me.GcNumberCell2.TabIndex = 10
        Me.GcNumberCell2.TargetCell = Me.LabelCellMessage
        '
        'GcNumberCell3
        '
        Me.GcNumberCell3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCell3.CellName = "計算断面積[mm" & Global.Microsoft.VisualBasic.ChrW(178) & "]"
        Me.GcNumberCell3.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCell3.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCell3.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCell3.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.NoneStyle
        Me.GcNumberCell3.Fields.DecimalPart.MaxDigits = 2
        Me.GcNumberCell3.Fields.DecimalPart.MinDigits = 2
        Me.GcNumberCell3.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCell3.Fields.IntegerPart.MaxDigits = 4
        Me.GcNumberCell3.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell3.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
        Me.GcNumberCell3.Location = New System.Drawing.Point(530, 1)
        Me.GcNumberCell3.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CancelInput
        Me.GcNumberCell3.MaxValue = New Decimal(New Integer() {4500, 0, 0, 0})
        Me.GcNumberCell3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCell3.Name = "GcNumberCell3"
        ValueScope3.MaxValue = New Decimal(New Integer() {4500, 0, 0, 0})
        ValueScope3.MinValue = New Decimal(New Integer() {3, 0, 0, 0})
        Me.GcNumberCell3.Scope = ValueScope3
        Me.GcNumberCell3.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(CType((((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton) Or System.Windows.Forms.Keys.Back) Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys), "ApplyRecommendedValue")})
        Me.GcNumberCell3.Size = New System.Drawing.Size(85, 26)
        Me.GcNumberCell3.Spin.AllowSpin = False
        CellStyle17.BackColor = System.Drawing.Color.White
        CellStyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle17.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle17.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell3.Style = CellStyle17
        Me.GcNumberCell3.TabIndex = 11
        Me.GcNumberCell3.TargetCell = Me.LabelCellMessage
        '
        'GcNumberCell4
        '
        Me.GcNumberCell4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCell4.CellName = "単位重量[kg/m]"
        Me.GcNumberCell4.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCell4.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCell4.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCell4.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.NoneStyle
        Me.GcNumberCell4.Fields.DecimalPart.MaxDigits = 4
        Me.GcNumberCell4.Fields.DecimalPart.MinDigits = 4
        Me.GcNumberCell4.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCell4.Fields.IntegerPart.MaxDigits = 2
        Me.GcNumberCell4.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell4.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
        Me.GcNumberCell4.Location = New System.Drawing.Point(615, 1)
        Me.GcNumberCell4.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CancelInput
        Me.GcNumberCell4.MaxValue = New Decimal(New Integer() {40, 0, 0, 0})
        Me.GcNumberCell4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCell4.Name = "GcNumberCell4"
        ValueScope4.MaxValue = New Decimal(New Integer() {40, 0, 0, 0})
        ValueScope4.MinValue = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.GcNumberCell4.Scope = ValueScope4
        Me.GcNumberCell4.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(CType((((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton) Or System.Windows.Forms.Keys.Back) Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys), "ApplyRecommendedValue")})
        Me.GcNumberCell4.Size = New System.Drawing.Size(85, 26)
        Me.GcNumberCell4.Spin.AllowSpin = False
        CellStyle18.BackColor = System.Drawing.Color.White
        CellStyle18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle18.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle18.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell4.Style = CellStyle18
        Me.GcNumberCell4.TabIndex = 12
        Me.GcNumberCell4.TargetCell = Me.LabelCellMessage
        '
        'GcNumberCell5
        '
        Me.GcNumberCell5.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCell5.CellName = "切断荷重[kN]"
        Me.GcNumberCell5.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCell5.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCell5.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCell5.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.NoneStyle
        Me.GcNumberCell5.Fields.DecimalPart.MaxDigits = 3
        Me.GcNumberCell5.Fields.DecimalPart.MinDigits = 3
        Me.GcNumberCell5.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCell5.Fields.IntegerPart.MaxDigits = 4
        Me.GcNumberCell5.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell5.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
        Me.GcNumberCell5.Location = New System.Drawing.Point(700, 1)
        Me.GcNumberCell5.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CancelInput
        Me.GcNumberCell5.MaxValue = New Decimal(New Integer() {4000, 0, 0, 0})
        Me.GcNumberCell5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCell5.Name = "GcNumberCell5"
        ValueScope5.MaxValue = New Decimal(New Integer() {4000, 0, 0, 0})
        ValueScope5.MinValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.GcNumberCell5.Scope = ValueScope5
        Me.GcNumberCell5.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(CType((((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton) Or System.Windows.Forms.Keys.Back) Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys), "ApplyRecommendedValue")})
        Me.GcNumberCell5.Size = New System.Drawing.Size(85, 26)
        Me.GcNumberCell5.Spin.AllowSpin = False
        CellStyle19.BackColor = System.Drawing.Color.White
        CellStyle19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle19.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle19.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell5.Style = CellStyle19
        Me.GcNumberCell5.TabIndex = 13
        Me.GcNumberCell5.TargetCell = Me.LabelCellMessage
        '
        'GcNumberCell6
        '
        Me.GcNumberCell6.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCell6.CellName = "切断荷重[tf]"
        Me.GcNumberCell6.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCell6.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCell6.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCell6.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.NoneStyle
        Me.GcNumberCell6.Fields.DecimalPart.MaxDigits = 3
        Me.GcNumberCell6.Fields.DecimalPart.MinDigits = 3
        Me.GcNumberCell6.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCell6.Fields.IntegerPart.MaxDigits = 3
        Me.GcNumberCell6.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell6.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
        Me.GcNumberCell6.Location = New System.Drawing.Point(785, 1)
        Me.GcNumberCell6.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CancelInput
        Me.GcNumberCell6.MaxValue = New Decimal(New Integer() {400, 0, 0, 0})
        Me.GcNumberCell6.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCell6.Name = "GcNumberCell6"
        ValueScope6.MaxValue = New Decimal(New Integer() {400, 0, 0, 0})
        ValueScope6.MinValue = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.GcNumberCell6.Scope = ValueScope6
        Me.GcNumberCell6.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(CType((((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton) Or System.Windows.Forms.Keys.Back) Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys), "ApplyRecommendedValue")})
        Me.GcNumberCell6.Size = New System.Drawing.Size(85, 26)
        Me.GcNumberCell6.Spin.AllowSpin = False
        CellStyle20.BackColor = System.Drawing.Color.White
        CellStyle20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle20.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle20.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell6.Style = CellStyle20
        Me.GcNumberCell6.TabIndex = 14
        Me.GcNumberCell6.TargetCell = Me.LabelCellMessage
        '
        'MrWireMaiteBoxNewGcNumberCellEx
        '
        Me.ColumnFooters.AddRange(New GrapeCity.Win.MultiRow.ColumnFooterSection() {Me.ColumnFooterSection1})
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.ColumnHeaderSection1})
        Me.Height = 99
        Me.Width = 870
        CType(Me.GcComboBoxCellExLineCategory, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ColumnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents CornerHeaderCell2 As GrapeCity.Win.MultiRow.CornerHeaderCell
    Friend WithEvents ColumnHeaderCell1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell2 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell3 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell4 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell5 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell7 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell8 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell9 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell6 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnFooterSection1 As GrapeCity.Win.MultiRow.ColumnFooterSection
    Friend WithEvents RowHeaderCell1 As GrapeCity.Win.MultiRow.RowHeaderCell
    Friend WithEvents GcTextBoxCellExShubetsu As GalveTor.Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx
    Friend WithEvents GcComboBoxCellExLineCategory As GalveTor.Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx
    Friend WithEvents LabelCellMessage As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents GcNumberCell1 As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCell2 As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCell3 As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCell4 As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCell5 As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCell6 As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx

End Class
