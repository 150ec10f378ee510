Partial Class Z01001F
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Scope2 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim Scope3 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim ValueScope1 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Me.GcTextBoxExChushaku = New GalveTor.Win.Forms.ValroRo.GcTextBoxEx(Me.components)
        Me.GcTextBoxExSystemInfoMessage = New GalveTor.Win.Forms.ValroRo.GcTextBoxEx(Me.components)
        Me.GcComboBoxExExamArmPositionType = New GalveTor.Win.Forms.ValroRo.GcComboBoxEx(Me.components)
        Me.DropDownButton5 = New GrapeCity.Win.Editors.DropDownButton()
        Me.GcComboBoxExExamLRType = New GalveTor.Win.Forms.ValroRo.GcComboBoxEx(Me.components)
        Me.DropDownButton6 = New GrapeCity.Win.Editors.DropDownButton()
        Me.GcTextBoxExArmPositionName = New GalveTor.Win.Forms.ValroRo.GcTextBoxEx(Me.components)
        Me.GcTextBoxExLRName = New GalveTor.Win.Forms.ValroRo.GcTextBoxEx(Me.components)
        Me.GcTextBoxExProjectName = New GalveTor.Win.Forms.ValroRo.GcTextBoxEx(Me.components)
        Me.GcTextBoxExLineName = New GalveTor.Win.Forms.ValroRo.GcTextBoxEx(Me.components)
        Me.GcTextBoxExTowerNo = New GalveTor.Win.Forms.ValroRo.GcTextBoxEx(Me.components)
        Me.GcTextBoxExTowerTypeName = New GalveTor.Win.Forms.ValroRo.GcTextBoxEx(Me.components)
        Me.GcComboBoxExDefaultAngleKb = New GalveTor.Win.Forms.ValroRo.GcComboBoxEx(Me.components)
        Me.DropDownButton3 = New GrapeCity.Win.Editors.DropDownButton()
        Me.GcComboBoxExDefaultBoltKb = New GalveTor.Win.Forms.ValroRo.GcComboBoxEx(Me.components)
        Me.DropDownButton4 = New GrapeCity.Win.Editors.DropDownButton()
        Me.GcTextBoxExPanelNo = New GalveTor.Win.Forms.ValroRo.GcTextBoxEx(Me.components)
        Me.GcNumberExPanelWidth_Bu = New GalveTor.Win.Forms.ValroRo.GcNumberEx(Me.components)
        Me.GcNumberExPanelWidth_Bd = New GalveTor.Win.Forms.ValroRo.GcNumberEx(Me.components)
        Me.GcNumberExPanelHeight_H = New GalveTor.Win.Forms.ValroRo.GcNumberEx(Me.components)
        Me.GcComboBoxExArmType = New GalveTor.Win.Forms.ValroRo.GcComboBoxEx(Me.components)
        Me.DropDownButton1 = New GrapeCity.Win.Editors.DropDownButton()
        Me.GcComboBoxExKType = New GalveTor.Win.Forms.ValroRo.GcComboBoxEx(Me.components)
        Me.DropDownButton2 = New GrapeCity.Win.Editors.DropDownButton()
        Me.GcNumberExArmLength_L = New GalveTor.Win.Forms.ValroRo.GcNumberEx(Me.components)
        Me.GcNumberExArmTopWidth_Ad = New GalveTor.Win.Forms.ValroRo.GcNumberEx(Me.components)
        Me.GcNumberExDivideCount = New GalveTor.Win.Forms.ValroRo.GcNumberEx(Me.components)
        Me.SpinButton2 = New GrapeCity.Win.Editors.SpinButton()
        Me.GroupBoxOption1 = New GroupBoxOption()
        Me.RadioButtonExCalcDivide = New GalveTor.Win.Forms.ObtaTra.RadioButtonEx()
        Me.GcMultiRowEx1 = New GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx()
        Me.Z01001T_011 = New Z01001T_01()
        Me.RadioButtonExInputDivide = New GalveTor.Win.Forms.ObtaTra.RadioButtonEx()
        Me.GcComboBoxExKSuiheiType = New GalveTor.Win.Forms.ValroRo.GcComboBoxEx(Me.components)
        Me.DropDownButton7 = New GrapeCity.Win.Editors.DropDownButton()
        Me.GcNumberExArmHeight_Gh = New GalveTor.Win.Forms.ValroRo.GcNumberEx(Me.components)
        Me.GcNumberExArmTopHeight_Ah = New GalveTor.Win.Forms.ValroRo.GcNumberEx(Me.components)
        Me.GcNumberExArmTopWidth_Aw = New GalveTor.Win.Forms.ValroRo.GcNumberEx(Me.components)
        Me.GcComboBoxExVGaishiType = New GalveTor.Win.Forms.ValroRo.GcComboBoxEx(Me.components)
        Me.DropDownButton8 = New GrapeCity.Win.Editors.DropDownButton()
        Me.GcNumberExVHeight_Vh = New GalveTor.Win.Forms.ValroRo.GcNumberEx(Me.components)
        Me.SpinButton1 = New GrapeCity.Win.Editors.SpinButton()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItemFileGroup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemOpenFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemNewData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemSaveFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemDefaultSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemSelectInputBaseData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemEditGroup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemAllClear = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemToolGroup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemTaniTransTool = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemDMMessage = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemHelpGroup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemNotificationList = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemVersionInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelContents = New System.Windows.Forms.Panel()
        Me.ButtonExCalcTypeKakutei = New GalveTor.Win.Forms.ObtaTra.ButtonEx()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ButtonFunctionEx3 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.ButtonFunctionEx4 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.ButtonFunctionEx2 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.ButtonFunctionEx1 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.GroupBoxAppCommand = New System.Windows.Forms.GroupBox()
        Me.ButtonFunctionEx6 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.ButtonFunctionEx5 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.GroupBoxOutputTaniChange = New System.Windows.Forms.GroupBox()
        Me.ButtonFunctionEx7 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.PictureBoxBuzaiLen = New System.Windows.Forms.PictureBox()
        Me.PictureBoxPanelAndArmLen = New System.Windows.Forms.PictureBox()
        Me.GroupBoxInputBaseDataAndDivLength = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.LabelEx20 = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelExArmDivideCount = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LabelEx8 = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelExArmType = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelExKSuiheiType = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelExKType = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.LabelEx19 = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelEx18 = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelEx9 = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelEx7 = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelExArmTopWidth_Ad = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelExPanelHeight_H = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelEx17 = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelExArmLength_L = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelExArmTopHeigth_Ah = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelEx16 = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelExArmTopWidth_Aw = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelExVHeigth_Vh = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelExPanelWidth_Bd = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelEx5 = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelEx6 = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelExVGaishiType = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelExPanelWidth_Bu = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelExArmHeigth_Gh = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelEx4 = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.LabelEx3 = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelEx1 = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelEx2 = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.GcTextBoxExDisplayArmTypeName = New GalveTor.Win.Forms.ValroRo.GcTextBoxEx(Me.components)
        Me.GcTextBoxExDisplayDivideCount = New GalveTor.Win.Forms.ValroRo.GcTextBoxEx(Me.components)
        Me.ButtonExSankouBuzaiFugoShow = New GalveTor.Win.Forms.ObtaTra.ButtonEx()
        Me.GcMultiRowEx2 = New GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx()
        Me.Z01001T_021 = New Z01001T_02()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.PictureBoxInputLoadPoint = New System.Windows.Forms.PictureBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.ButtonExKinshaturikanaguSunpouzu = New GalveTor.Win.Forms.ObtaTra.ButtonEx()
        Me.GcMultiRowEx3 = New GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx()
        Me.Z01001T_031 = New Z01001T_03()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GcMultiRowEx3N = New GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx()
        Me.Z01001T_03N1 = New Z01001T_03N()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.PictureBoxGridCellImages = New System.Windows.Forms.PictureBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.GcMultiRowEx5 = New GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx()
        Me.A14001T_051 = New Z01001T_05()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.GcMultiRowEx4 = New GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx()
        Me.A14001T_041 = New Z01001T_04()
        Me.GroupBoxSystemInfoMessage = New System.Windows.Forms.GroupBox()
        Me.GroupBoxInputBaseHeader = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LabelExProjectName = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelExLineName = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelExTowerNo = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelExArmPositionType = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelExLRType = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelExTowerTypeName = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelExDefaultAngleKb = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelExDefaultBoltKb = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelExChushaku = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.ControlMappingBaseData1 = New GalveTor.GsData.IxneLia.ControlMapping()
        Me.ControlMappingClassInfo = New GalveTor.GsData.IxneLia.ControlMapping()
        Me.ControlMappingBaseData2 = New GalveTor.GsData.IxneLia.ControlMapping()
        CType(Me.GcTextBoxExChushaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcTextBoxExSystemInfoMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcComboBoxExExamArmPositionType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcComboBoxExExamLRType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcTextBoxExArmPositionName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcTextBoxExLRName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcTextBoxExProjectName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcTextBoxExLineName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcTextBoxExTowerNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcTextBoxExTowerTypeName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcComboBoxExDefaultAngleKb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcComboBoxExDefaultBoltKb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcTextBoxExPanelNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcNumberExPanelWidth_Bu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcNumberExPanelWidth_Bd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcNumberExPanelHeight_H, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcComboBoxExArmType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcComboBoxExKType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcNumberExArmLength_L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcNumberExArmTopWidth_Ad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcNumberExDivideCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxOption1.SuspendLayout()
        CType(Me.GcMultiRowEx1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcComboBoxExKSuiheiType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcNumberExArmHeight_Gh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcNumberExArmTopHeight_Ah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcNumberExArmTopWidth_Aw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcComboBoxExVGaishiType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcNumberExVHeight_Vh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.PanelContents.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBoxAppCommand.SuspendLayout()
        Me.GroupBoxOutputTaniChange.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBoxBuzaiLen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPanelAndArmLen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxInputBaseDataAndDivLength.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.GcTextBoxExDisplayArmTypeName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcTextBoxExDisplayDivideCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcMultiRowEx2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.PictureBoxInputLoadPoint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        CType(Me.GcMultiRowEx3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GcMultiRowEx3N, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.PictureBoxGridCellImages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.GcMultiRowEx5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        CType(Me.GcMultiRowEx4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSystemInfoMessage.SuspendLayout()
        Me.GroupBoxInputBaseHeader.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GcTextBoxExChushaku
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.GcTextBoxExChushaku, 2)
        Me.GcTextBoxExChushaku.ControlName = "注釈"
        Me.GcTextBoxExChushaku.ExplaintText = "検討データの注釈を入力できます。"
        Me.GcTextBoxExChushaku.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.GcTextBoxExChushaku.Location = New System.Drawing.Point(410, 0)
        Me.GcTextBoxExChushaku.Margin = New System.Windows.Forms.Padding(0)
        Me.GcTextBoxExChushaku.MaxLength = 40
        Me.GcTextBoxExChushaku.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.[Char]
        Me.GcTextBoxExChushaku.Multiline = True
        Me.GcTextBoxExChushaku.Name = "GcTextBoxExChushaku"
        Me.TableLayoutPanel1.SetRowSpan(Me.GcTextBoxExChushaku, 3)
        Me.GcTextBoxExChushaku.Scope = Nothing
        Me.GcTextBoxExChushaku.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GcTextBoxExChushaku.Size = New System.Drawing.Size(189, 41)
        Me.GcTextBoxExChushaku.TabIndex = 13
        Me.GcTextBoxExChushaku.TargetControl = Me.GcTextBoxExSystemInfoMessage
        '
        'GcTextBoxExSystemInfoMessage
        '
        Me.GcTextBoxExSystemInfoMessage.BackColor = System.Drawing.SystemColors.Info
        Me.GcTextBoxExSystemInfoMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcTextBoxExSystemInfoMessage.DropDown.AllowDrop = False
        Me.GcTextBoxExSystemInfoMessage.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GcTextBoxExSystemInfoMessage.LineSpace = 1
        Me.GcTextBoxExSystemInfoMessage.Location = New System.Drawing.Point(5, 15)
        Me.GcTextBoxExSystemInfoMessage.Multiline = True
        Me.GcTextBoxExSystemInfoMessage.Name = "GcTextBoxExSystemInfoMessage"
        Me.GcTextBoxExSystemInfoMessage.ReadOnly = True
        Me.GcTextBoxExSystemInfoMessage.Scope = Nothing
        Me.GcTextBoxExSystemInfoMessage.ScrollBarMode = GrapeCity.Win.Editors.ScrollBarMode.Automatic
        Me.GcTextBoxExSystemInfoMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GcShortcut1.SetShortcuts(Me.GcTextBoxExSystemInfoMessage, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.GcTextBoxExSystemInfoMessage}, New String() {"ShortcutClear"}))
        Me.GcTextBoxExSystemInfoMessage.Size = New System.Drawing.Size(286, 84)
        Me.GcTextBoxExSystemInfoMessage.TabIndex = 0
        Me.GcTextBoxExSystemInfoMessage.TabStop = False
        '
        'GcComboBoxExExamArmPositionType
        '
        Me.GcComboBoxExExamArmPositionType.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.GcComboBoxExExamArmPositionType.ControlName = "検討腕金"
        Me.GcComboBoxExExamArmPositionType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GcComboBoxExExamArmPositionType.Ellipsis = GrapeCity.Win.Editors.EllipsisMode.EllipsisEnd
        Me.GcComboBoxExExamArmPositionType.ExplaintText = "検討する腕金種別（GW、C）を選択します。"
        Me.GcComboBoxExExamArmPositionType.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNone
        Me.GcComboBoxExExamArmPositionType.ListHeaderPane.Height = 19
        Me.GcComboBoxExExamArmPositionType.Location = New System.Drawing.Point(410, 42)
        Me.GcComboBoxExExamArmPositionType.Margin = New System.Windows.Forms.Padding(0)
        Me.GcComboBoxExExamArmPositionType.Name = "GcComboBoxExExamArmPositionType"
        Me.GcComboBoxExExamArmPositionType.Scope = Nothing
        Me.GcComboBoxExExamArmPositionType.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton5})
        Me.GcComboBoxExExamArmPositionType.Size = New System.Drawing.Size(100, 20)
        Me.GcComboBoxExExamArmPositionType.Spin.AllowSpin = False
        Me.GcComboBoxExExamArmPositionType.TabIndex = 15
        Me.GcComboBoxExExamArmPositionType.TargetControl = Me.GcTextBoxExSystemInfoMessage
        '
        'DropDownButton5
        '
        Me.DropDownButton5.Name = "DropDownButton5"
        '
        'GcComboBoxExExamLRType
        '
        Me.GcComboBoxExExamLRType.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.GcComboBoxExExamLRType.ControlName = "検討回線"
        Me.GcComboBoxExExamLRType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GcComboBoxExExamLRType.Ellipsis = GrapeCity.Win.Editors.EllipsisMode.EllipsisEnd
        Me.GcComboBoxExExamLRType.ExplaintText = "検討する腕金位置（L、R）を選択します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※塔体を若番側から見て、左側をL、右側をRとしています。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※45度、回しアーム等は検討できません。"
        Me.GcComboBoxExExamLRType.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNone
        Me.GcComboBoxExExamLRType.ListHeaderPane.Height = 19
        Me.GcComboBoxExExamLRType.Location = New System.Drawing.Point(410, 63)
        Me.GcComboBoxExExamLRType.Margin = New System.Windows.Forms.Padding(0)
        Me.GcComboBoxExExamLRType.Name = "GcComboBoxExExamLRType"
        Me.GcComboBoxExExamLRType.Scope = Nothing
        Me.GcComboBoxExExamLRType.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton6})
        Me.GcComboBoxExExamLRType.Size = New System.Drawing.Size(100, 20)
        Me.GcComboBoxExExamLRType.Spin.AllowSpin = False
        Me.GcComboBoxExExamLRType.TabIndex = 18
        Me.GcComboBoxExExamLRType.TargetControl = Me.GcTextBoxExSystemInfoMessage
        '
        'DropDownButton6
        '
        Me.DropDownButton6.Name = "DropDownButton6"
        '
        'GcTextBoxExArmPositionName
        '
        Me.GcTextBoxExArmPositionName.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.GcTextBoxExArmPositionName.ControlName = "検討腕金名称"
        Me.GcTextBoxExArmPositionName.ExplaintText = "検討腕金で選択した種別の識別名称を入力できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※例：C1、C2...、GW等"
        Me.GcTextBoxExArmPositionName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.GcTextBoxExArmPositionName.Location = New System.Drawing.Point(510, 42)
        Me.GcTextBoxExArmPositionName.Margin = New System.Windows.Forms.Padding(0)
        Me.GcTextBoxExArmPositionName.MaxLength = 10
        Me.GcTextBoxExArmPositionName.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.[Char]
        Me.GcTextBoxExArmPositionName.Name = "GcTextBoxExArmPositionName"
        Me.GcTextBoxExArmPositionName.Scope = Nothing
        Me.GcTextBoxExArmPositionName.Size = New System.Drawing.Size(89, 20)
        Me.GcTextBoxExArmPositionName.TabIndex = 16
        Me.GcTextBoxExArmPositionName.TargetControl = Me.GcTextBoxExSystemInfoMessage
        '
        'GcTextBoxExLRName
        '
        Me.GcTextBoxExLRName.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.GcTextBoxExLRName.ControlName = "検討回線名称"
        Me.GcTextBoxExLRName.ExplaintText = "検討回線で選択した腕金位置の識別名称を入力できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※例：１L、２L...等"
        Me.GcTextBoxExLRName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.GcTextBoxExLRName.Location = New System.Drawing.Point(510, 63)
        Me.GcTextBoxExLRName.Margin = New System.Windows.Forms.Padding(0)
        Me.GcTextBoxExLRName.MaxLength = 10
        Me.GcTextBoxExLRName.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.[Char]
        Me.GcTextBoxExLRName.Name = "GcTextBoxExLRName"
        Me.GcTextBoxExLRName.Scope = Nothing
        Me.GcTextBoxExLRName.Size = New System.Drawing.Size(89, 20)
        Me.GcTextBoxExLRName.TabIndex = 19
        Me.GcTextBoxExLRName.TargetControl = Me.GcTextBoxExSystemInfoMessage
        '
        'GcTextBoxExProjectName
        '
        Me.GcTextBoxExProjectName.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.TableLayoutPanel1.SetColumnSpan(Me.GcTextBoxExProjectName, 3)
        Me.GcTextBoxExProjectName.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.GcTextBoxExProjectName.ControlName = "件名"
        Me.GcTextBoxExProjectName.DropDown.AllowDrop = False
        Me.GcTextBoxExProjectName.ExplaintText = "件名を入力します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※保存ファイル名の一部の初期値として使用されます。"
        Me.GcTextBoxExProjectName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.GcTextBoxExProjectName.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNone
        Me.GcTextBoxExProjectName.Location = New System.Drawing.Point(70, 0)
        Me.GcTextBoxExProjectName.Margin = New System.Windows.Forms.Padding(0)
        Me.GcTextBoxExProjectName.MaxLength = 40
        Me.GcTextBoxExProjectName.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.[Char]
        Me.GcTextBoxExProjectName.Name = "GcTextBoxExProjectName"
        Me.GcTextBoxExProjectName.Scope = Nothing
        Me.GcTextBoxExProjectName.Size = New System.Drawing.Size(270, 20)
        Me.GcTextBoxExProjectName.TabIndex = 1
        Me.GcTextBoxExProjectName.TargetControl = Me.GcTextBoxExSystemInfoMessage
        '
        'GcTextBoxExLineName
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.GcTextBoxExLineName, 3)
        Me.GcTextBoxExLineName.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.GcTextBoxExLineName.ControlName = "線路名"
        Me.GcTextBoxExLineName.ExplaintText = "線路名を入力します。"
        Me.GcTextBoxExLineName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.GcTextBoxExLineName.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNone
        Me.GcTextBoxExLineName.Location = New System.Drawing.Point(70, 21)
        Me.GcTextBoxExLineName.Margin = New System.Windows.Forms.Padding(0)
        Me.GcTextBoxExLineName.MaxLength = 40
        Me.GcTextBoxExLineName.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.[Char]
        Me.GcTextBoxExLineName.Name = "GcTextBoxExLineName"
        Me.GcTextBoxExLineName.Scope = Nothing
        Me.GcTextBoxExLineName.Size = New System.Drawing.Size(270, 20)
        Me.GcTextBoxExLineName.TabIndex = 3
        Me.GcTextBoxExLineName.TargetControl = Me.GcTextBoxExSystemInfoMessage
        '
        'GcTextBoxExTowerNo
        '
        Me.GcTextBoxExTowerNo.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.GcTextBoxExTowerNo.ControlName = "鉄塔番号"
        Me.GcTextBoxExTowerNo.ExplaintText = "鉄塔番号を入力します。"
        Me.GcTextBoxExTowerNo.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.GcTextBoxExTowerNo.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNone
        Me.GcTextBoxExTowerNo.Location = New System.Drawing.Point(70, 42)
        Me.GcTextBoxExTowerNo.Margin = New System.Windows.Forms.Padding(0)
        Me.GcTextBoxExTowerNo.MaxLength = 10
        Me.GcTextBoxExTowerNo.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.[Char]
        Me.GcTextBoxExTowerNo.Name = "GcTextBoxExTowerNo"
        Me.GcTextBoxExTowerNo.Scope = Nothing
        Me.GcTextBoxExTowerNo.Size = New System.Drawing.Size(80, 20)
        Me.GcTextBoxExTowerNo.TabIndex = 5
        Me.GcTextBoxExTowerNo.TargetControl = Me.GcTextBoxExSystemInfoMessage
        '
        'GcTextBoxExTowerTypeName
        '
        Me.GcTextBoxExTowerTypeName.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.GcTextBoxExTowerTypeName.ControlName = "鉄塔型"
        Me.GcTextBoxExTowerTypeName.ExplaintText = "鉄塔型を入力します。"
        Me.GcTextBoxExTowerTypeName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.GcTextBoxExTowerTypeName.Location = New System.Drawing.Point(70, 63)
        Me.GcTextBoxExTowerTypeName.Margin = New System.Windows.Forms.Padding(0)
        Me.GcTextBoxExTowerTypeName.MaxLength = 10
        Me.GcTextBoxExTowerTypeName.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.[Char]
        Me.GcTextBoxExTowerTypeName.Name = "GcTextBoxExTowerTypeName"
        Me.GcTextBoxExTowerTypeName.Scope = Nothing
        Me.GcTextBoxExTowerTypeName.Size = New System.Drawing.Size(80, 20)
        Me.GcTextBoxExTowerTypeName.TabIndex = 7
        Me.GcTextBoxExTowerTypeName.TargetControl = Me.GcTextBoxExSystemInfoMessage
        '
        'GcComboBoxExDefaultAngleKb
        '
        Me.GcComboBoxExDefaultAngleKb.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.GcComboBoxExDefaultAngleKb.ControlName = "山形鋼区分"
        Me.GcComboBoxExDefaultAngleKb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GcComboBoxExDefaultAngleKb.Ellipsis = GrapeCity.Win.Editors.EllipsisMode.EllipsisEnd
        Me.GcComboBoxExDefaultAngleKb.ExplaintText = "等辺山形鋼のサイズ区分です。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※選択された区分が初期値となります。"
        Me.GcComboBoxExDefaultAngleKb.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNone
        Me.GcComboBoxExDefaultAngleKb.ListHeaderPane.Height = 19
        Me.GcComboBoxExDefaultAngleKb.Location = New System.Drawing.Point(220, 42)
        Me.GcComboBoxExDefaultAngleKb.Margin = New System.Windows.Forms.Padding(0)
        Me.GcComboBoxExDefaultAngleKb.Name = "GcComboBoxExDefaultAngleKb"
        Me.GcComboBoxExDefaultAngleKb.Scope = Nothing
        Me.GcComboBoxExDefaultAngleKb.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton3})
        Me.GcComboBoxExDefaultAngleKb.Size = New System.Drawing.Size(120, 20)
        Me.GcComboBoxExDefaultAngleKb.Spin.AllowSpin = False
        Me.GcComboBoxExDefaultAngleKb.TabIndex = 9
        Me.GcComboBoxExDefaultAngleKb.TargetControl = Me.GcTextBoxExSystemInfoMessage
        '
        'DropDownButton3
        '
        Me.DropDownButton3.Name = "DropDownButton3"
        '
        'GcComboBoxExDefaultBoltKb
        '
        Me.GcComboBoxExDefaultBoltKb.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.GcComboBoxExDefaultBoltKb.ControlName = "ボルト区分"
        Me.GcComboBoxExDefaultBoltKb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GcComboBoxExDefaultBoltKb.Ellipsis = GrapeCity.Win.Editors.EllipsisMode.EllipsisEnd
        Me.GcComboBoxExDefaultBoltKb.ExplaintText = "ボルトの材質区分です。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※選択された区分が初期値となります。"
        Me.GcComboBoxExDefaultBoltKb.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNone
        Me.GcComboBoxExDefaultBoltKb.ListHeaderPane.Height = 19
        Me.GcComboBoxExDefaultBoltKb.Location = New System.Drawing.Point(220, 63)
        Me.GcComboBoxExDefaultBoltKb.Margin = New System.Windows.Forms.Padding(0)
        Me.GcComboBoxExDefaultBoltKb.Name = "GcComboBoxExDefaultBoltKb"
        Me.GcComboBoxExDefaultBoltKb.Scope = Nothing
        Me.GcComboBoxExDefaultBoltKb.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton4})
        Me.GcComboBoxExDefaultBoltKb.Size = New System.Drawing.Size(120, 20)
        Me.GcComboBoxExDefaultBoltKb.Spin.AllowSpin = False
        Me.GcComboBoxExDefaultBoltKb.TabIndex = 11
        Me.GcComboBoxExDefaultBoltKb.TargetControl = Me.GcTextBoxExSystemInfoMessage
        '
        'DropDownButton4
        '
        Me.DropDownButton4.Name = "DropDownButton4"
        '
        'GcTextBoxExPanelNo
        '
        Me.GcTextBoxExPanelNo.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcTextBoxExPanelNo.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.GcTextBoxExPanelNo.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.GcTextBoxExPanelNo.ControlName = "取付パネル№"
        Me.GcTextBoxExPanelNo.ExplaintText = "腕金取付パネル番号を入力できます。"
        Me.GcTextBoxExPanelNo.Format = "9"
        Me.GcTextBoxExPanelNo.Location = New System.Drawing.Point(110, 0)
        Me.GcTextBoxExPanelNo.Margin = New System.Windows.Forms.Padding(0)
        Me.GcTextBoxExPanelNo.MaxLength = 2
        Me.GcTextBoxExPanelNo.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.[Char]
        Me.GcTextBoxExPanelNo.Name = "GcTextBoxExPanelNo"
        Me.GcTextBoxExPanelNo.Scope = Nothing
        Me.GcTextBoxExPanelNo.Size = New System.Drawing.Size(70, 22)
        Me.GcTextBoxExPanelNo.TabIndex = 1
        Me.GcTextBoxExPanelNo.TargetControl = Me.GcTextBoxExSystemInfoMessage
        '
        'GcNumberExPanelWidth_Bu
        '
        Me.GcNumberExPanelWidth_Bu.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberExPanelWidth_Bu.BackColor = System.Drawing.Color.White
        Me.GcNumberExPanelWidth_Bu.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.GcNumberExPanelWidth_Bu.ControlName = "パネル幅 Bu"
        Me.GcNumberExPanelWidth_Bu.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberExPanelWidth_Bu.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.InputCommonStyle
        Me.GcNumberExPanelWidth_Bu.ExplaintText = "パネル幅 Bu [m]の値を入力します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※参考図を参照。"
        Me.GcNumberExPanelWidth_Bu.Fields.DecimalPart.MaxDigits = 3
        Me.GcNumberExPanelWidth_Bu.Fields.DecimalPart.MinDigits = 3
        Me.GcNumberExPanelWidth_Bu.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberExPanelWidth_Bu.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberExPanelWidth_Bu.Fields.IntegerPart.MaxDigits = 2
        Me.GcNumberExPanelWidth_Bu.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberExPanelWidth_Bu.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcNumberExPanelWidth_Bu.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GcNumberExPanelWidth_Bu.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
        Me.GcNumberExPanelWidth_Bu.Location = New System.Drawing.Point(110, 0)
        Me.GcNumberExPanelWidth_Bu.Margin = New System.Windows.Forms.Padding(0)
        Me.GcNumberExPanelWidth_Bu.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.GcNumberExPanelWidth_Bu.MaxValue = New Decimal(New Integer() {10000, 0, 0, 196608})
        Me.GcNumberExPanelWidth_Bu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberExPanelWidth_Bu.Name = "GcNumberExPanelWidth_Bu"
        Scope2.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        Scope2.MinValue = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.GcNumberExPanelWidth_Bu.Scope = Scope2
        Me.GcNumberExPanelWidth_Bu.Size = New System.Drawing.Size(70, 22)
        Me.GcNumberExPanelWidth_Bu.Spin.AllowSpin = False
        Me.GcNumberExPanelWidth_Bu.TabIndex = 1
        Me.GcNumberExPanelWidth_Bu.TargetControl = Me.GcTextBoxExSystemInfoMessage
        '
        'GcNumberExPanelWidth_Bd
        '
        Me.GcNumberExPanelWidth_Bd.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberExPanelWidth_Bd.BackColor = System.Drawing.Color.White
        Me.GcNumberExPanelWidth_Bd.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.GcNumberExPanelWidth_Bd.ControlName = "パネル幅 Bd"
        Me.GcNumberExPanelWidth_Bd.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberExPanelWidth_Bd.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.InputCommonStyle
        Me.GcNumberExPanelWidth_Bd.ExplaintText = "パネル幅 Bd [m]の値を入力します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※参考図を参照。"
        Me.GcNumberExPanelWidth_Bd.Fields.DecimalPart.MaxDigits = 3
        Me.GcNumberExPanelWidth_Bd.Fields.DecimalPart.MinDigits = 3
        Me.GcNumberExPanelWidth_Bd.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberExPanelWidth_Bd.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberExPanelWidth_Bd.Fields.IntegerPart.MaxDigits = 2
        Me.GcNumberExPanelWidth_Bd.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberExPanelWidth_Bd.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcNumberExPanelWidth_Bd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GcNumberExPanelWidth_Bd.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
        Me.GcNumberExPanelWidth_Bd.Location = New System.Drawing.Point(110, 23)
        Me.GcNumberExPanelWidth_Bd.Margin = New System.Windows.Forms.Padding(0)
        Me.GcNumberExPanelWidth_Bd.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.GcNumberExPanelWidth_Bd.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.GcNumberExPanelWidth_Bd.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberExPanelWidth_Bd.Name = "GcNumberExPanelWidth_Bd"
        Scope3.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        Scope3.MinValue = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.GcNumberExPanelWidth_Bd.Scope = Scope3
        Me.GcNumberExPanelWidth_Bd.Size = New System.Drawing.Size(70, 22)
        Me.GcNumberExPanelWidth_Bd.Spin.AllowSpin = False
        Me.GcNumberExPanelWidth_Bd.TabIndex = 4
        Me.GcNumberExPanelWidth_Bd.TargetControl = Me.GcTextBoxExSystemInfoMessage
        '
        'GcNumberExPanelHeight_H
        '
        Me.GcNumberExPanelHeight_H.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberExPanelHeight_H.BackColor = System.Drawing.Color.White
        Me.GcNumberExPanelHeight_H.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.GcNumberExPanelHeight_H.ControlName = "パネル高 H"
        Me.GcNumberExPanelHeight_H.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberExPanelHeight_H.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.InputCommonStyle
        Me.GcNumberExPanelHeight_H.ExplaintText = "パネル高さ H [m]の値を入力します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※参考図を参照。"
        Me.GcNumberExPanelHeight_H.Fields.DecimalPart.MaxDigits = 3
        Me.GcNumberExPanelHeight_H.Fields.DecimalPart.MinDigits = 3
        Me.GcNumberExPanelHeight_H.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberExPanelHeight_H.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberExPanelHeight_H.Fields.IntegerPart.MaxDigits = 2
        Me.GcNumberExPanelHeight_H.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberExPanelHeight_H.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcNumberExPanelHeight_H.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GcNumberExPanelHeight_H.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
        Me.GcNumberExPanelHeight_H.Location = New System.Drawing.Point(110, 46)
        Me.GcNumberExPanelHeight_H.Margin = New System.Windows.Forms.Padding(0)
        Me.GcNumberExPanelHeight_H.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.GcNumberExPanelHeight_H.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.GcNumberExPanelHeight_H.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberExPanelHeight_H.Name = "GcNumberExPanelHeight_H"
        ValueScope1.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        ValueScope1.MinValue = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.GcNumberExPanelHeight_H.Scope = ValueScope1
        Me.GcNumberExPanelHeight_H.Size = New System.Drawing.Size(70, 22)
        Me.GcNumberExPanelHeight_H.Spin.AllowSpin = False
        Me.GcNumberExPanelHeight_H.TabIndex = 7
        Me.GcNumberExPanelHeight_H.TargetControl = Me.GcTextBoxExSystemInfoMessage
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub

End Class
