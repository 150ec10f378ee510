Partial Class Z01001F
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim ValueScope1 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim ValueScope2 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim ValueScope12 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim DragDropReoderingSetting1 As GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting = New GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting()
        Dim ValueScope3 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim ValueScope4 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim ValueScope8 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim ValueScope18 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim FunctionKeyProcess4 As GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess = New GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess()
        '
        'ComboBoxExArmType
        '
        Me.GcComboBoxExArmType.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.GcComboBoxExArmType.ControlName = "腕金形状"
        Me.GcComboBoxExArmType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GcComboBoxExArmType.Ellipsis = GrapeCity.Win.Editors.EllipsisMode.EllipsisEnd
        Me.GcComboBoxExArmType.ExplaintText = "腕金形状を選択します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※箱形の場合、先端幅が入力可能となります。"
        Me.GcComboBoxExArmType.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNone
        Me.GcComboBoxExArmType.ListHeaderPane.Height = 19
        Me.GcComboBoxExArmType.Location = New System.Drawing.Point(110, 23)
        Me.GcComboBoxExArmType.Margin = New System.Windows.Forms.Padding(0)
        Me.GcComboBoxExArmType.Name = "GcComboBoxExArmType"
        Me.GcComboBoxExArmType.Scope = Nothing
        Me.GcComboBoxExArmType.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton1})
        Me.GcComboBoxExArmType.Size = New System.Drawing.Size(120, 22)
        Me.GcComboBoxExArmType.Spin.AllowSpin = False
        Me.GcComboBoxExArmType.TabIndex = 3
        Me.GcComboBoxExArmType.TargetControl = Me.GcTextBoxExSystemInfoMessage
        '
        'DropDownButton1
        '
        Me.DropDownButton1.Name = "DropDownButton1"
        '
        'ComboBoxExKType
        '
        Me.GcComboBoxExKType.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.GcComboBoxExKType.ControlName = "結構タイプ"
        Me.GcComboBoxExKType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GcComboBoxExKType.Ellipsis = GrapeCity.Win.Editors.EllipsisMode.EllipsisEnd
        Me.GcComboBoxExKType.ExplaintText = "腕金平面の結構タイプを選択します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.GcComboBoxExKType.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNone
        Me.GcComboBoxExKType.ListHeaderPane.Height = 19
        Me.GcComboBoxExKType.Location = New System.Drawing.Point(110, 46)
        Me.GcComboBoxExKType.Margin = New System.Windows.Forms.Padding(0)
        Me.GcComboBoxExKType.Name = "GcComboBoxExKType"
        Me.GcComboBoxExKType.Scope = Nothing
        Me.GcComboBoxExKType.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton2})
        Me.GcComboBoxExKType.Size = New System.Drawing.Size(120, 22)
        Me.GcComboBoxExKType.Spin.AllowSpin = False
        Me.GcComboBoxExKType.TabIndex = 5
        Me.GcComboBoxExKType.TargetControl = Me.GcTextBoxExSystemInfoMessage
        '
        'DropDownButton2
        '
        Me.DropDownButton2.Name = "DropDownButton2"
        '
        'NumberExArmLength_L
        '
        Me.GcNumberExArmLength_L.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberExArmLength_L.BackColor = System.Drawing.Color.White
        Me.GcNumberExArmLength_L.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.GcNumberExArmLength_L.ControlName = "腕金長さ AL"
        Me.GcNumberExArmLength_L.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberExArmLength_L.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.InputCommonStyle
        Me.GcNumberExArmLength_L.ExplaintText = "腕金長さ AL [m]の値を入力します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※参考図を参照。"
        Me.GcNumberExArmLength_L.Fields.DecimalPart.MaxDigits = 3
        Me.GcNumberExArmLength_L.Fields.DecimalPart.MinDigits = 3
        Me.GcNumberExArmLength_L.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberExArmLength_L.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberExArmLength_L.Fields.IntegerPart.MaxDigits = 2
        Me.GcNumberExArmLength_L.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberExArmLength_L.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcNumberExArmLength_L.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GcNumberExArmLength_L.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
        Me.GcNumberExArmLength_L.Location = New System.Drawing.Point(110, 69)
        Me.GcNumberExArmLength_L.Margin = New System.Windows.Forms.Padding(0)
        Me.GcNumberExArmLength_L.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.GcNumberExArmLength_L.MaxValue = New Decimal(New Integer() {20, 0, 0, 0})
        Me.GcNumberExArmLength_L.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberExArmLength_L.Name = "GcNumberExArmLength_L"
        ValueScope1.MaxValue = New Decimal(New Integer() {20, 0, 0, 0})
        ValueScope1.MinValue = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.GcNumberExArmLength_L.Scope = ValueScope1
        Me.GcNumberExArmLength_L.Size = New System.Drawing.Size(70, 22)
        Me.GcNumberExArmLength_L.Spin.AllowSpin = False
        Me.GcNumberExArmLength_L.TabIndex = 10
        Me.GcNumberExArmLength_L.TargetControl = Me.GcTextBoxExSystemInfoMessage
        '
        'NumberExArmTopWidth_Ad
        '
        Me.GcNumberExArmTopWidth_Ad.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberExArmTopWidth_Ad.BackColor = System.Drawing.Color.White
        Me.GcNumberExArmTopWidth_Ad.ControlName = "腕金先端幅 Ad"
        Me.GcNumberExArmTopWidth_Ad.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberExArmTopWidth_Ad.ExplaintText = "腕金先端幅 Ad [m]の値を入力します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※参考図を参照。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※パ" & _
            "ネル幅 Bd より大きい値は入力しないで下さい。"
        Me.GcNumberExArmTopWidth_Ad.Fields.DecimalPart.MaxDigits = 3
        Me.GcNumberExArmTopWidth_Ad.Fields.DecimalPart.MinDigits = 3
        Me.GcNumberExArmTopWidth_Ad.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberExArmTopWidth_Ad.Fields.IntegerPart.MaxDigits = 2
        Me.GcNumberExArmTopWidth_Ad.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberExArmTopWidth_Ad.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcNumberExArmTopWidth_Ad.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GcNumberExArmTopWidth_Ad.Location = New System.Drawing.Point(110, 138)
        Me.GcNumberExArmTopWidth_Ad.Margin = New System.Windows.Forms.Padding(0)
        Me.GcNumberExArmTopWidth_Ad.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.GcNumberExArmTopWidth_Ad.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.GcNumberExArmTopWidth_Ad.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberExArmTopWidth_Ad.Name = "GcNumberExArmTopWidth_Ad"
        ValueScope2.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        ValueScope2.MinValue = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.GcNumberExArmTopWidth_Ad.Scope = ValueScope2
        Me.GcNumberExArmTopWidth_Ad.Size = New System.Drawing.Size(70, 22)
        Me.GcNumberExArmTopWidth_Ad.TabIndex = 18
        Me.GcNumberExArmTopWidth_Ad.TargetControl = Me.GcTextBoxExSystemInfoMessage
        '
        'NumberExDivideCount
        '
        Me.GcNumberExDivideCount.BackColor = System.Drawing.Color.White
        Me.GcNumberExDivideCount.ControlName = "腕金分割数"
        Me.GcNumberExDivideCount.DropDown.AllowDrop = False
        Me.GcNumberExDivideCount.ExplaintText = "腕金平面の分割数を入力します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※参考図を参照。"
        Me.GcNumberExDivideCount.Fields.DecimalPart.MaxDigits = 0
        Me.GcNumberExDivideCount.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberExDivideCount.Fields.IntegerPart.MaxDigits = 1
        Me.GcNumberExDivideCount.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberExDivideCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.GcNumberExDivideCount.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GcNumberExDivideCount.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
        Me.GcNumberExDivideCount.Location = New System.Drawing.Point(80, 0)
        Me.GcNumberExDivideCount.Margin = New System.Windows.Forms.Padding(0)
        Me.GcNumberExDivideCount.MaxValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.GcNumberExDivideCount.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberExDivideCount.Name = "GcNumberExDivideCount"
        ValueScope12.MaxValue = New Decimal(New Integer() {5, 0, 0, 0})
        ValueScope12.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.GcNumberExDivideCount.Scope = ValueScope12
        Me.GcNumberExDivideCount.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.SpinButton2})
        Me.GcNumberExDivideCount.Size = New System.Drawing.Size(70, 22)
        Me.GcNumberExDivideCount.Spin.Wrap = False
        Me.GcNumberExDivideCount.TabIndex = 1
        Me.GcNumberExDivideCount.TargetControl = Me.GcTextBoxExSystemInfoMessage
        '
        'SpinButton2
        '
        Me.SpinButton2.Name = "SpinButton2"
        '
        'GroupBoxOption1
        '
        Me.GroupBoxOption1.Controls.Add(Me.RadioButtonExCalcDivide)
        Me.GroupBoxOption1.Controls.Add(Me.GcMultiRowEx1)
        Me.GroupBoxOption1.Controls.Add(Me.RadioButtonExInputDivide)
        Me.GroupBoxOption1.Location = New System.Drawing.Point(247, 123)
        Me.GroupBoxOption1.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxOption1.Name = "GroupBoxOption1"
        Me.GroupBoxOption1.Options = New System.Windows.Forms.RadioButton() {Me.RadioButtonExCalcDivide, Me.RadioButtonExInputDivide}
        Me.GroupBoxOption1.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxOption1.SelectedOptionValue = CType(0, Short)
        Me.GroupBoxOption1.Size = New System.Drawing.Size(321, 238)
        Me.GroupBoxOption1.TabIndex = 2
        Me.GroupBoxOption1.TabStop = False
        Me.GroupBoxOption1.Text = "＜ 腕金分割長さ及び側面材入力 ＞"
        '
        'RadioButtonExCalcDivide
        '
        Me.RadioButtonExCalcDivide.AutoSize = True
        Me.RadioButtonExCalcDivide.Checked = True
        Me.RadioButtonExCalcDivide.ControlName = "等分割"
        Me.RadioButtonExCalcDivide.ExplaintText = "選択されている場合、部材長 L [m]は" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "腕金長さと分割数より自動計算されます。"
        Me.RadioButtonExCalcDivide.Location = New System.Drawing.Point(16, 22)
        Me.RadioButtonExCalcDivide.Name = "RadioButtonExCalcDivide"
        Me.RadioButtonExCalcDivide.Scope = Nothing
        Me.RadioButtonExCalcDivide.Size = New System.Drawing.Size(83, 16)
        Me.RadioButtonExCalcDivide.TabIndex = 0
        Me.RadioButtonExCalcDivide.TabStop = True
        Me.RadioButtonExCalcDivide.Tag = "1"
        Me.RadioButtonExCalcDivide.TargetControl = Me.GcTextBoxExSystemInfoMessage
        Me.RadioButtonExCalcDivide.Text = "[1] 等分割"
        Me.RadioButtonExCalcDivide.UseVisualStyleBackColor = True
        '
        'GcMultiRowEx1
        '
        Me.GcMultiRowEx1.ControlName = "腕金分割部材長及び結構入力"
        Me.GcMultiRowEx1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GcMultiRowEx1.DragDropFileExtensionFormat = Nothing
        Me.GcMultiRowEx1.DragDropReorderingSetting = DragDropReoderingSetting1
        Me.GcMultiRowEx1.ExplaintText = "指定された分割位置ごとに部材長 L [m]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "及び結構状態を入力します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※入力部材長のトータルと腕" & _
            "金長 L - (パネル幅 / 2)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "が一致するように入力して下さい。"
        Me.GcMultiRowEx1.Location = New System.Drawing.Point(5, 62)
        Me.GcMultiRowEx1.Name = "GcMultiRowEx1"
        Me.GcMultiRowEx1.Scope = Nothing
        Me.GcMultiRowEx1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GcMultiRowEx1.Size = New System.Drawing.Size(311, 171)
        Me.GcMultiRowEx1.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.GcMultiRowEx1.TabIndex = 2
        Me.GcMultiRowEx1.TargetControl = Me.GcTextBoxExSystemInfoMessage
        Me.GcMultiRowEx1.Template = Me.Z01001T_011
        Me.GcMultiRowEx1.Text = "GcMultiRowEx1"
        '
        'RadioButtonExInputDivide
        '
        Me.RadioButtonExInputDivide.AutoSize = True
        Me.RadioButtonExInputDivide.ControlName = "寸法入力"
        Me.RadioButtonExInputDivide.ExplaintText = "選択されている場合、分割長 L [m]は自動計算されません。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "任意入力となります。"
        Me.RadioButtonExInputDivide.Location = New System.Drawing.Point(16, 42)
        Me.RadioButtonExInputDivide.Name = "RadioButtonExInputDivide"
        Me.RadioButtonExInputDivide.Scope = Nothing
        Me.RadioButtonExInputDivide.Size = New System.Drawing.Size(95, 16)
        Me.RadioButtonExInputDivide.TabIndex = 1
        Me.RadioButtonExInputDivide.Tag = "2"
        Me.RadioButtonExInputDivide.TargetControl = Me.GcTextBoxExSystemInfoMessage
        Me.RadioButtonExInputDivide.Text = "[2] 寸法入力"
        Me.RadioButtonExInputDivide.UseVisualStyleBackColor = True
        '
        'ComboBoxExKSuiheiType
        '
        Me.GcComboBoxExKSuiheiType.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.GcComboBoxExKSuiheiType.ControlName = "平面水平材タイプ"
        Me.GcComboBoxExKSuiheiType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GcComboBoxExKSuiheiType.Ellipsis = GrapeCity.Win.Editors.EllipsisMode.EllipsisEnd
        Me.GcComboBoxExKSuiheiType.ExplaintText = "腕金平面の水平材状態を選択します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.GcComboBoxExKSuiheiType.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNone
        Me.GcComboBoxExKSuiheiType.ListHeaderPane.Height = 19
        Me.GcComboBoxExKSuiheiType.Location = New System.Drawing.Point(110, 69)
        Me.GcComboBoxExKSuiheiType.Margin = New System.Windows.Forms.Padding(0)
        Me.GcComboBoxExKSuiheiType.Name = "GcComboBoxExKSuiheiType"
        Me.GcComboBoxExKSuiheiType.Scope = Nothing
        Me.GcComboBoxExKSuiheiType.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton7})
        Me.GcComboBoxExKSuiheiType.Size = New System.Drawing.Size(120, 22)
        Me.GcComboBoxExKSuiheiType.Spin.AllowSpin = False
        Me.GcComboBoxExKSuiheiType.TabIndex = 7
        Me.GcComboBoxExKSuiheiType.TargetControl = Me.GcTextBoxExSystemInfoMessage
        '
        'DropDownButton7
        '
        Me.DropDownButton7.Name = "DropDownButton7"
        '
        'NumberExArmHeight_Gh
        '
        Me.GcNumberExArmHeight_Gh.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberExArmHeight_Gh.BackColor = System.Drawing.Color.White
        Me.GcNumberExArmHeight_Gh.ControlName = "腕金跳上り高 Gh"
        Me.GcNumberExArmHeight_Gh.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberExArmHeight_Gh.ExplaintText = "腕金跳上り高 Gh [m]の値を入力します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※参考図を参照。"
        Me.GcNumberExArmHeight_Gh.Fields.DecimalPart.MaxDigits = 3
        Me.GcNumberExArmHeight_Gh.Fields.DecimalPart.MinDigits = 3
        Me.GcNumberExArmHeight_Gh.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberExArmHeight_Gh.Fields.IntegerPart.MaxDigits = 2
        Me.GcNumberExArmHeight_Gh.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberExArmHeight_Gh.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcNumberExArmHeight_Gh.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GcNumberExArmHeight_Gh.Location = New System.Drawing.Point(110, 207)
        Me.GcNumberExArmHeight_Gh.Margin = New System.Windows.Forms.Padding(0)
        Me.GcNumberExArmHeight_Gh.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.GcNumberExArmHeight_Gh.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.GcNumberExArmHeight_Gh.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberExArmHeight_Gh.Name = "GcNumberExArmHeight_Gh"
        ValueScope3.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        ValueScope3.MinValue = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.GcNumberExArmHeight_Gh.Scope = ValueScope3
        Me.GcNumberExArmHeight_Gh.Size = New System.Drawing.Size(70, 22)
        Me.GcNumberExArmHeight_Gh.TabIndex = 27
        Me.GcNumberExArmHeight_Gh.TargetControl = Me.GcTextBoxExSystemInfoMessage
        '
        'NumberExArmTopHeight_Ah
        '
        Me.GcNumberExArmTopHeight_Ah.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberExArmTopHeight_Ah.BackColor = System.Drawing.Color.White
        Me.GcNumberExArmTopHeight_Ah.ControlName = "腕金支持点高 Ah"
        Me.GcNumberExArmTopHeight_Ah.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberExArmTopHeight_Ah.ExplaintText = "腕金支持点高 Ah [m]の値を入力します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※参考図を参照。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※パ" & _
            "ネル高 AL より大きい値は入力しないで下さい。"
        Me.GcNumberExArmTopHeight_Ah.Fields.DecimalPart.MaxDigits = 3
        Me.GcNumberExArmTopHeight_Ah.Fields.DecimalPart.MinDigits = 3
        Me.GcNumberExArmTopHeight_Ah.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberExArmTopHeight_Ah.Fields.IntegerPart.MaxDigits = 2
        Me.GcNumberExArmTopHeight_Ah.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberExArmTopHeight_Ah.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcNumberExArmTopHeight_Ah.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GcNumberExArmTopHeight_Ah.Location = New System.Drawing.Point(110, 184)
        Me.GcNumberExArmTopHeight_Ah.Margin = New System.Windows.Forms.Padding(0)
        Me.GcNumberExArmTopHeight_Ah.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.GcNumberExArmTopHeight_Ah.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.GcNumberExArmTopHeight_Ah.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberExArmTopHeight_Ah.Name = "GcNumberExArmTopHeight_Ah"
        ValueScope4.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        ValueScope4.MinValue = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.GcNumberExArmTopHeight_Ah.Scope = ValueScope4
        Me.GcNumberExArmTopHeight_Ah.Size = New System.Drawing.Size(70, 22)
        Me.GcNumberExArmTopHeight_Ah.TabIndex = 24
        Me.GcNumberExArmTopHeight_Ah.TargetControl = Me.GcTextBoxExSystemInfoMessage
        '
        'NumberExArmTopWidth_Aw
        '
        Me.GcNumberExArmTopWidth_Aw.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberExArmTopWidth_Aw.BackColor = System.Drawing.Color.White
        Me.GcNumberExArmTopWidth_Aw.ControlName = "腕金支持点幅 Aw"
        Me.GcNumberExArmTopWidth_Aw.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberExArmTopWidth_Aw.ExplaintText = "腕金支持点幅 Aw [m]の値を入力します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※参考図を参照。"
        Me.GcNumberExArmTopWidth_Aw.Fields.DecimalPart.MaxDigits = 3
        Me.GcNumberExArmTopWidth_Aw.Fields.DecimalPart.MinDigits = 3
        Me.GcNumberExArmTopWidth_Aw.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberExArmTopWidth_Aw.Fields.IntegerPart.MaxDigits = 2
        Me.GcNumberExArmTopWidth_Aw.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberExArmTopWidth_Aw.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcNumberExArmTopWidth_Aw.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GcNumberExArmTopWidth_Aw.Location = New System.Drawing.Point(110, 161)
        Me.GcNumberExArmTopWidth_Aw.Margin = New System.Windows.Forms.Padding(0)
        Me.GcNumberExArmTopWidth_Aw.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.GcNumberExArmTopWidth_Aw.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.GcNumberExArmTopWidth_Aw.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberExArmTopWidth_Aw.Name = "GcNumberExArmTopWidth_Aw"
        ValueScope8.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        ValueScope8.MinValue = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.GcNumberExArmTopWidth_Aw.Scope = ValueScope8
        Me.GcNumberExArmTopWidth_Aw.Size = New System.Drawing.Size(70, 22)
        Me.GcNumberExArmTopWidth_Aw.TabIndex = 21
        Me.GcNumberExArmTopWidth_Aw.TargetControl = Me.GcTextBoxExSystemInfoMessage
        '
        'ComboBoxExVGaishiType
        '
        Me.TableLayoutPanel6.SetColumnSpan(Me.GcComboBoxExVGaishiType, 2)
        Me.GcComboBoxExVGaishiType.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.GcComboBoxExVGaishiType.ControlName = "V吊がいしタイプ"
        Me.GcComboBoxExVGaishiType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GcComboBoxExVGaishiType.Ellipsis = GrapeCity.Win.Editors.EllipsisMode.EllipsisEnd
        Me.GcComboBoxExVGaishiType.ExplaintText = "V吊がいしの種類を選択します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.GcComboBoxExVGaishiType.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNone
        Me.GcComboBoxExVGaishiType.ListHeaderPane.Height = 19
        Me.GcComboBoxExVGaishiType.Location = New System.Drawing.Point(110, 92)
        Me.GcComboBoxExVGaishiType.Margin = New System.Windows.Forms.Padding(0)
        Me.GcComboBoxExVGaishiType.Name = "GcComboBoxExVGaishiType"
        Me.GcComboBoxExVGaishiType.Scope = Nothing
        Me.GcComboBoxExVGaishiType.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton8})
        Me.GcComboBoxExVGaishiType.Size = New System.Drawing.Size(110, 22)
        Me.GcComboBoxExVGaishiType.Spin.AllowSpin = False
        Me.GcComboBoxExVGaishiType.TabIndex = 13
        Me.GcComboBoxExVGaishiType.TargetControl = Me.GcTextBoxExSystemInfoMessage
        '
        'DropDownButton8
        '
        Me.DropDownButton8.Name = "DropDownButton8"
        '
        'NumberExVHeight_Vh
        '
        Me.GcNumberExVHeight_Vh.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberExVHeight_Vh.BackColor = System.Drawing.Color.White
        Me.GcNumberExVHeight_Vh.ControlName = "V吊高 Vh"
        Me.GcNumberExVHeight_Vh.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberExVHeight_Vh.ExplaintText = "V吊の高さ Vh [m]の値を入力します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(長幹がいし使用時のみ)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※参考図を参照。"
        Me.GcNumberExVHeight_Vh.Fields.DecimalPart.MaxDigits = 3
        Me.GcNumberExVHeight_Vh.Fields.DecimalPart.MinDigits = 3
        Me.GcNumberExVHeight_Vh.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberExVHeight_Vh.Fields.IntegerPart.MaxDigits = 2
        Me.GcNumberExVHeight_Vh.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberExVHeight_Vh.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcNumberExVHeight_Vh.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GcNumberExVHeight_Vh.Location = New System.Drawing.Point(110, 115)
        Me.GcNumberExVHeight_Vh.Margin = New System.Windows.Forms.Padding(0)
        Me.GcNumberExVHeight_Vh.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.GcNumberExVHeight_Vh.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.GcNumberExVHeight_Vh.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberExVHeight_Vh.Name = "GcNumberExVHeight_Vh"
        ValueScope18.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        ValueScope18.MinValue = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.GcNumberExVHeight_Vh.Scope = ValueScope18
        Me.GcNumberExVHeight_Vh.Size = New System.Drawing.Size(70, 22)
        Me.GcNumberExVHeight_Vh.TabIndex = 15
        Me.GcNumberExVHeight_Vh.TargetControl = Me.GcTextBoxExSystemInfoMessage
        '
        'SpinButton1
        '
        Me.SpinButton1.Name = "SpinButton1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemFileGroup, Me.ToolStripMenuItem2, Me.ToolStripMenuItemEditGroup, Me.ToolStripMenuItemToolGroup, Me.ToolStripMenuItemHelpGroup})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(994, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItemFileGroup
        '
        Me.ToolStripMenuItemFileGroup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemOpenFile, Me.ToolStripMenuItemNewData, Me.ToolStripMenuItemSaveFile, Me.ToolStripSeparator1, Me.ToolStripMenuItemPrint, Me.ToolStripSeparator2, Me.ToolStripMenuItemExit})
        Me.ToolStripMenuItemFileGroup.Name = "ToolStripMenuItemFileGroup"
        Me.ToolStripMenuItemFileGroup.Size = New System.Drawing.Size(83, 20)
        Me.ToolStripMenuItemFileGroup.Text = "ファイル(&F)"
        '
        'ToolStripMenuItemOpenFile
        '
        Me.ToolStripMenuItemOpenFile.Name = "ToolStripMenuItemOpenFile"
        Me.ToolStripMenuItemOpenFile.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItemOpenFile.Text = "読込(&O)"
        '
        'ToolStripMenuItemNewData
        '
        Me.ToolStripMenuItemNewData.Name = "ToolStripMenuItemNewData"
        Me.ToolStripMenuItemNewData.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItemNewData.Text = "新規(&N)"
        '
        'ToolStripMenuItemSaveFile
        '
        Me.ToolStripMenuItemSaveFile.Name = "ToolStripMenuItemSaveFile"
        Me.ToolStripMenuItemSaveFile.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItemSaveFile.Text = "名前を付けて保存(&S)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(181, 6)
        '
        'ToolStripMenuItemPrint
        '
        Me.ToolStripMenuItemPrint.Name = "ToolStripMenuItemPrint"
        Me.ToolStripMenuItemPrint.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItemPrint.Text = "印刷(&P)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(181, 6)
        '
        'ToolStripMenuItemExit
        '
        Me.ToolStripMenuItemExit.Name = "ToolStripMenuItemExit"
        Me.ToolStripMenuItemExit.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItemExit.Text = "終了(&X)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemDefaultSettings, Me.ToolStripSeparator4, Me.ToolStripMenuItemSelectInputBaseData})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(71, 20)
        Me.ToolStripMenuItem2.Text = "データ(&D)"
        '
        'ToolStripMenuItemDefaultSettings
        '
        Me.ToolStripMenuItemDefaultSettings.Name = "ToolStripMenuItemDefaultSettings"
        Me.ToolStripMenuItemDefaultSettings.Size = New System.Drawing.Size(238, 22)
        Me.ToolStripMenuItemDefaultSettings.Text = "部材・ボルト・材質初期値設定"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(235, 6)
        '
        'ToolStripMenuItemSelectInputBaseData
        '
        Me.ToolStripMenuItemSelectInputBaseData.Name = "ToolStripMenuItemSelectInputBaseData"
        Me.ToolStripMenuItemSelectInputBaseData.Size = New System.Drawing.Size(238, 22)
        Me.ToolStripMenuItemSelectInputBaseData.Text = "検討データ選択"
        '
        'ToolStripMenuItemEditGroup
        '
        Me.ToolStripMenuItemEditGroup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemAllClear, Me.ToolStripSeparator3, Me.ToolStripMenuItemCut, Me.ToolStripMenuItemCopy, Me.ToolStripMenuItemPaste})
        Me.ToolStripMenuItemEditGroup.Name = "ToolStripMenuItemEditGroup"
        Me.ToolStripMenuItemEditGroup.Size = New System.Drawing.Size(59, 20)
        Me.ToolStripMenuItemEditGroup.Text = "編集(&E)"
        '
        'ToolStripMenuItemAllClear
        '
        Me.ToolStripMenuItemAllClear.Name = "ToolStripMenuItemAllClear"
        Me.ToolStripMenuItemAllClear.Size = New System.Drawing.Size(178, 22)
        Me.ToolStripMenuItemAllClear.Text = "全ての入力値クリア"
        Me.ToolStripMenuItemAllClear.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(175, 6)
        Me.ToolStripSeparator3.Visible = False
        '
        'ToolStripMenuItemCut
        '
        Me.ToolStripMenuItemCut.Name = "ToolStripMenuItemCut"
        Me.ToolStripMenuItemCut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemCut.Size = New System.Drawing.Size(178, 22)
        Me.ToolStripMenuItemCut.Text = "切り取り"
        '
        'ToolStripMenuItemCopy
        '
        Me.ToolStripMenuItemCopy.Name = "ToolStripMenuItemCopy"
        Me.ToolStripMenuItemCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemCopy.Size = New System.Drawing.Size(178, 22)
        Me.ToolStripMenuItemCopy.Text = "コピー"
        '
        'ToolStripMenuItemPaste
        '
        Me.ToolStripMenuItemPaste.Name = "ToolStripMenuItemPaste"
        Me.ToolStripMenuItemPaste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemPaste.Size = New System.Drawing.Size(178, 22)
        Me.ToolStripMenuItemPaste.Text = "貼り付け"
        '
        'ToolStripMenuItemToolGroup
        '
        Me.ToolStripMenuItemToolGroup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemTaniTransTool, Me.ToolStripSeparator5, Me.ToolStripMenuItemDMMessage})
        Me.ToolStripMenuItemToolGroup.Name = "ToolStripMenuItemToolGroup"
        Me.ToolStripMenuItemToolGroup.Size = New System.Drawing.Size(71, 20)
        Me.ToolStripMenuItemToolGroup.Text = "ツール(&T)"
        '
        'ToolStripMenuItemTaniTransTool
        '
        Me.ToolStripMenuItemTaniTransTool.Name = "ToolStripMenuItemTaniTransTool"
        Me.ToolStripMenuItemTaniTransTool.Size = New System.Drawing.Size(250, 22)
        Me.ToolStripMenuItemTaniTransTool.Text = "単位変換ツール"
        Me.ToolStripMenuItemTaniTransTool.Visible = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(247, 6)
        Me.ToolStripSeparator5.Visible = False
        '
        'ToolStripMenuItemDMMessage
        '
        Me.ToolStripMenuItemDMMessage.Name = "ToolStripMenuItemDMMessage"
        Me.ToolStripMenuItemDMMessage.Size = New System.Drawing.Size(250, 22)
        Me.ToolStripMenuItemDMMessage.Text = "システムメッセージメンテナンス"
        Me.ToolStripMenuItemDMMessage.Visible = False
        '
        'ToolStripMenuItemHelpGroup
        '
        Me.ToolStripMenuItemHelpGroup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemNotificationList, Me.ToolStripMenuItemVersionInfo})
        Me.ToolStripMenuItemHelpGroup.Name = "ToolStripMenuItemHelpGroup"
        Me.ToolStripMenuItemHelpGroup.Size = New System.Drawing.Size(71, 20)
        Me.ToolStripMenuItemHelpGroup.Text = "ヘルプ(&H)"
        '
        'ToolStripMenuItemNotificationList
        '
        Me.ToolStripMenuItemNotificationList.Name = "ToolStripMenuItemNotificationList"
        Me.ToolStripMenuItemNotificationList.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItemNotificationList.Text = "通知一覧"
        '
        'ToolStripMenuItemVersionInfo
        '
        Me.ToolStripMenuItemVersionInfo.Name = "ToolStripMenuItemVersionInfo"
        Me.ToolStripMenuItemVersionInfo.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItemVersionInfo.Text = "バージョン情報(&A)"
        '
        'PanelContents
        '
        Me.PanelContents.Controls.Add(Me.ButtonExCalcTypeKakutei)
        Me.PanelContents.Controls.Add(Me.GroupBox2)
        Me.PanelContents.Controls.Add(Me.GroupBoxAppCommand)
        Me.PanelContents.Controls.Add(Me.GroupBoxOutputTaniChange)
        Me.PanelContents.Controls.Add(Me.TabControl1)
        Me.PanelContents.Controls.Add(Me.GroupBoxSystemInfoMessage)
        Me.PanelContents.Controls.Add(Me.GroupBoxInputBaseHeader)
        Me.PanelContents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelContents.Location = New System.Drawing.Point(0, 24)
        Me.PanelContents.Name = "PanelContents"
        Me.PanelContents.Padding = New System.Windows.Forms.Padding(5)
        Me.PanelContents.Size = New System.Drawing.Size(994, 648)
        Me.PanelContents.TabIndex = 1
        '
        'ButtonExCalcTypeKakutei
        '
        Me.ButtonExCalcTypeKakutei.ControlName = "確定ボタン"
        Me.ButtonExCalcTypeKakutei.CurrentWorker = Nothing
        Me.ButtonExCalcTypeKakutei.ExplaintText = "計算方法、入力単位、線路名（選択線路データ）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "を確定さ" & _
            "せ、条件入力に移行します。"
        Me.ButtonExCalcTypeKakutei.IsClickEventIsNotGeneratedByEnterKey = True
        Me.ButtonExCalcTypeKakutei.Location = New System.Drawing.Point(627, 23)
        Me.ButtonExCalcTypeKakutei.Name = "ButtonExCalcTypeKakutei"
        Me.ButtonExCalcTypeKakutei.Scope = Nothing
        Me.ButtonExCalcTypeKakutei.Size = New System.Drawing.Size(53, 83)
        Me.ButtonExCalcTypeKakutei.TabIndex = 1
        Me.ButtonExCalcTypeKakutei.Text = "確定"
        Me.ButtonExCalcTypeKakutei.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ButtonFunctionEx3)
        Me.GroupBox2.Controls.Add(Me.ButtonFunctionEx4)
        Me.GroupBox2.Controls.Add(Me.ButtonFunctionEx2)
        Me.GroupBox2.Controls.Add(Me.ButtonFunctionEx1)
        Me.GroupBox2.Location = New System.Drawing.Point(631, 591)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox2.Size = New System.Drawing.Size(355, 47)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        '
        'ButtonFunctionEx3
        '
        Me.ButtonFunctionEx3.ControlName = "戻るボタン"
        Me.ButtonFunctionEx3.CurrentWorker = Nothing
        Me.ButtonFunctionEx3.Enabled = False
        Me.ButtonFunctionEx3.ExplaintText = "前の処理画面へ戻ります。"
        FunctionKeyProcess4.AutoClickFunctionKeyType = GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess.FunctionKeysEnum.F7
        FunctionKeyProcess4.CanFunctionKeyRaiseEvent = True
        Me.ButtonFunctionEx3.FunctionKeyProcess = FunctionKeyProcess4
        Me.ButtonFunctionEx3.Location = New System.Drawing.Point(8, 13)
        Me.ButtonFunctionEx3.Name = "ButtonFunctionEx3"
        Me.ButtonFunctionEx3.Scope = Nothing
        Me.ButtonFunctionEx3.Size = New System.Drawing.Size(80, 26)
    End Sub

End Class
