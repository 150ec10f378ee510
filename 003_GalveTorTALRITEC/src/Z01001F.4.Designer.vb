Partial Class Z01001F
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim DragDropReorderingSetting1 As GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting = New GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting()
        Dim DragDropReorderingSetting2 As GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting = New GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting()
        Dim DragDropReorderingSetting3 As GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting = New GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting()
        Dim DragDropReorderingSetting4 As GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting = New GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting()
        Dim DragDropReorderingSetting5 As GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting = New GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting()
        Dim ControlMappingCollectionItem1 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Dim ControlMappingCollectionItem2 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Dim ControlMappingCollectionItem3 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Dim ControlMappingCollectionItem4 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Dim ControlMappingCollectionItem5 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Dim ControlMappingCollectionItem6 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Dim ControlMappingCollectionItem7 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Dim ControlMappingCollectionItem8 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Dim ControlMappingCollectionItem9 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Dim ControlMappingCollectionItem10 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Dim ControlMappingCollectionItem11 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Dim ControlMappingCollectionItem12 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Dim ControlMappingCollectionItem13 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Dim ControlMappingCollectionItem14 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Dim ControlMappingCollectionItem15 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Dim ControlMappingCollectionItem16 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Dim ControlMappingCollectionItem17 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Dim ControlMappingCollectionItem18 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Dim ControlMappingCollectionItem19 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Dim ControlMappingCollectionItem20 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Dim ControlMappingCollectionItem21 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Dim ControlMappingCollectionItem22 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Dim ControlMappingCollectionItem23 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Dim ControlMappingCollectionItem24 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Dim ControlMappingCollectionItem25 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Dim ControlMappingCollectionItem26 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Dim ControlMappingCollectionItem27 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Me.LabelEx1.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(80, 22)
        Me.LabelEx1.TabIndex = 0
        Me.LabelEx1.Text = "腕金形状"
        Me.LabelEx2.Location = New System.Drawing.Point(200, 0)
        Me.LabelEx2.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(80, 22)
        Me.LabelEx2.TabIndex = 2
        Me.LabelEx2.Text = "腕金分割数"
        Me.GcTextBoxExDisplayArmTypeName.BackColor = System.Drawing.SystemColors.Info
        Me.GcTextBoxExDisplayArmTypeName.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.GcTextBoxExDisplayArmTypeName.Ellipsis = GrapeCity.Win.Editors.EllipsisMode.EllipsisEnd
        Me.GcTextBoxExDisplayArmTypeName.Location = New System.Drawing.Point(80, 0)
        Me.GcTextBoxExDisplayArmTypeName.Margin = New System.Windows.Forms.Padding(0)
        Me.GcTextBoxExDisplayArmTypeName.Name = "GcTextBoxExDisplayArmTypeName"
        Me.GcTextBoxExDisplayArmTypeName.ReadOnly = True
        Me.GcTextBoxExDisplayArmTypeName.Scope = Nothing
        Me.GcShortcut1.SetShortcuts(Me.GcTextBoxExDisplayArmTypeName, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.GcTextBoxExDisplayArmTypeName}, New String() {"ShortcutClear"}))
        Me.GcTextBoxExDisplayArmTypeName.Size = New System.Drawing.Size(120, 22)
        Me.GcTextBoxExDisplayArmTypeName.TabIndex = 1
        Me.GcTextBoxExDisplayDivideCount.BackColor = System.Drawing.SystemColors.Info
        Me.GcTextBoxExDisplayDivideCount.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.GcTextBoxExDisplayDivideCount.Ellipsis = GrapeCity.Win.Editors.EllipsisMode.EllipsisEnd
        Me.GcTextBoxExDisplayDivideCount.Location = New System.Drawing.Point(280, 0)
        Me.GcTextBoxExDisplayDivideCount.Margin = New System.Windows.Forms.Padding(0)
        Me.GcTextBoxExDisplayDivideCount.Name = "GcTextBoxExDisplayDivideCount"
        Me.GcTextBoxExDisplayDivideCount.ReadOnly = True
        Me.GcTextBoxExDisplayDivideCount.Scope = Nothing
        Me.GcTextBoxExDisplayDivideCount.Size = New System.Drawing.Size(100, 22)
        Me.GcTextBoxExDisplayDivideCount.TabIndex = 3
        Me.ButtonExSankouBuzaiFugoShow.CurrentWorker = Nothing
        Me.ButtonExSankouBuzaiFugoShow.Location = New System.Drawing.Point(842, 0)
        Me.ButtonExSankouBuzaiFugoShow.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonExSankouBuzaiFugoShow.Name = "ButtonExSankouBuzaiFugoShow"
        Me.ButtonExSankouBuzaiFugoShow.Scope = Nothing
        Me.ButtonExSankouBuzaiFugoShow.Size = New System.Drawing.Size(100, 22)
        Me.ButtonExSankouBuzaiFugoShow.TabIndex = 5
        Me.ButtonExSankouBuzaiFugoShow.Text = "部材符号図"
        Me.ButtonExSankouBuzaiFugoShow.UseVisualStyleBackColor = True
        Me.GcMultiRowEx2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GcMultiRowEx2.DragDropFileExtensionFormat = Nothing
        Me.GcMultiRowEx2.DragDropReorderingSetting = DragDropReorderingSetting1
        Me.GcMultiRowEx2.Location = New System.Drawing.Point(5, 52)
        Me.GcMultiRowEx2.Name = "GcMultiRowEx2"
        Me.GcMultiRowEx2.Scope = Nothing
        Me.GcMultiRowEx2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GcMultiRowEx2.Size = New System.Drawing.Size(942, 360)
        Me.GcMultiRowEx2.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.GcMultiRowEx2.TabIndex = 1
        Me.GcMultiRowEx2.TargetControl = Me.GcTextBoxExSystemInfoMessage
        Me.GcMultiRowEx2.Template = Me.Z01001T_021
        Me.GcMultiRowEx2.Text = "GcMultiRowEx2"
        Me.TabPage3.Controls.Add(Me.GroupBox9)
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Location = New System.Drawing.Point(4, 30)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(968, 431)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "3.腕金載荷荷重値入力"
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.GroupBox9.Controls.Add(Me.PictureBoxInputLoadPoint)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox9.Size = New System.Drawing.Size(440, 210)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "[ 載荷点位置選択（ポイントをクリック） ]"
        Me.PictureBoxInputLoadPoint.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxInputLoadPoint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBoxInputLoadPoint.Location = New System.Drawing.Point(5, 15)
        Me.PictureBoxInputLoadPoint.Name = "PictureBoxInputLoadPoint"
        Me.PictureBoxInputLoadPoint.Size = New System.Drawing.Size(430, 190)
        Me.PictureBoxInputLoadPoint.TabIndex = 4
        Me.PictureBoxInputLoadPoint.TabStop = False
        Me.GroupBox8.Controls.Add(Me.ButtonExKinshaturikanaguSunpouzu)
        Me.GroupBox8.Controls.Add(Me.GcMultiRowEx3)
        Me.GroupBox8.Controls.Add(Me.GroupBox1)
        Me.GroupBox8.Location = New System.Drawing.Point(458, 6)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox8.Size = New System.Drawing.Size(502, 417)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "[ 荷重値及び接点間寸法入力 ]"
        Me.ButtonExKinshaturikanaguSunpouzu.CurrentWorker = Nothing
        Me.ButtonExKinshaturikanaguSunpouzu.Location = New System.Drawing.Point(367, 382)
        Me.ButtonExKinshaturikanaguSunpouzu.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonExKinshaturikanaguSunpouzu.Name = "ButtonExKinshaturikanaguSunpouzu"
        Me.ButtonExKinshaturikanaguSunpouzu.Scope = Nothing
        Me.ButtonExKinshaturikanaguSunpouzu.Size = New System.Drawing.Size(110, 26)
        Me.ButtonExKinshaturikanaguSunpouzu.TabIndex = 6
        Me.ButtonExKinshaturikanaguSunpouzu.Text = "金車吊金具寸法図"
        Me.ButtonExKinshaturikanaguSunpouzu.UseVisualStyleBackColor = True
        Me.GcMultiRowEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GcMultiRowEx3.DragDropFileExtensionFormat = Nothing
        Me.GcMultiRowEx3.DragDropReorderingSetting = DragDropReorderingSetting2
        Me.GcMultiRowEx3.Location = New System.Drawing.Point(5, 15)
        Me.GcMultiRowEx3.Name = "GcMultiRowEx3"
        Me.GcMultiRowEx3.Scope = Nothing
        Me.GcMultiRowEx3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GcMultiRowEx3.Size = New System.Drawing.Size(492, 220)
        Me.GcMultiRowEx3.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.GcMultiRowEx3.TabIndex = 0
        Me.GcMultiRowEx3.TargetControl = Me.GcTextBoxExSystemInfoMessage
        Me.GcMultiRowEx3.Template = Me.Z01001T_031
        Me.GcMultiRowEx3.Text = "GcMultiRowEx3"
        Me.GroupBox1.Controls.Add(Me.GcMultiRowEx3N)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 252)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(327, 156)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "[ ねじりせん断力考慮（金車吊金具使用時） ]"
        Me.GcMultiRowEx3N.Dock = System.Windows.Forms.DockStyle.Left
        Me.GcMultiRowEx3N.DragDropFileExtensionFormat = Nothing
        Me.GcMultiRowEx3N.DragDropReorderingSetting = DragDropReorderingSetting3
        Me.GcMultiRowEx3N.Location = New System.Drawing.Point(5, 15)
        Me.GcMultiRowEx3N.Name = "GcMultiRowEx3N"
        Me.GcMultiRowEx3N.Scope = Nothing
        Me.GcMultiRowEx3N.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GcMultiRowEx3N.Size = New System.Drawing.Size(317, 136)
        Me.GcMultiRowEx3N.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.GcMultiRowEx3N.TabIndex = 0
        Me.GcMultiRowEx3N.TargetControl = Me.GcTextBoxExSystemInfoMessage
        Me.GcMultiRowEx3N.Template = Me.Z01001T_03N1
        Me.GcMultiRowEx3N.Text = "GcMultiRowEx3N"
        Me.GroupBox7.Controls.Add(Me.PictureBoxGridCellImages)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 224)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox7.Size = New System.Drawing.Size(440, 199)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "[ 参考図 ]"
        Me.PictureBoxGridCellImages.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxGridCellImages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBoxGridCellImages.Image = My.Resources.Resources.LoadPoints_Arm_L
        Me.PictureBoxGridCellImages.Location = New System.Drawing.Point(5, 15)
        Me.PictureBoxGridCellImages.Name = "PictureBoxGridCellImages"
        Me.PictureBoxGridCellImages.Size = New System.Drawing.Size(430, 179)
        Me.PictureBoxGridCellImages.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxGridCellImages.TabIndex = 1
        Me.PictureBoxGridCellImages.TabStop = False
        Me.TabPage4.Controls.Add(Me.GroupBox11)
        Me.TabPage4.Controls.Add(Me.GroupBox10)
        Me.TabPage4.Location = New System.Drawing.Point(4, 30)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(968, 431)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "4.腕金強度検討結果"
        Me.TabPage4.UseVisualStyleBackColor = True
        Me.GroupBox11.Controls.Add(Me.GcMultiRowEx5)
        Me.GroupBox11.Location = New System.Drawing.Point(8, 261)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox11.Size = New System.Drawing.Size(821, 163)
        Me.GroupBox11.TabIndex = 1
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "[ 腕金主材曲げ検討結果 ]"
        Me.GcMultiRowEx5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcMultiRowEx5.DragDropFileExtensionFormat = Nothing
        Me.GcMultiRowEx5.DragDropReorderingSetting = DragDropReorderingSetting4
        Me.GcMultiRowEx5.Location = New System.Drawing.Point(5, 15)
        Me.GcMultiRowEx5.Name = "GcMultiRowEx5"
        Me.GcMultiRowEx5.Scope = Nothing
        Me.GcMultiRowEx5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GcMultiRowEx5.Size = New System.Drawing.Size(811, 143)
        Me.GcMultiRowEx5.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.GcMultiRowEx5.TabIndex = 0
        Me.GcMultiRowEx5.TargetControl = Me.GcTextBoxExSystemInfoMessage
        Me.GcMultiRowEx5.Template = Me.A14001T_051
        Me.GcMultiRowEx5.Text = "GcMultiRowEx4"
        Me.GroupBox10.Controls.Add(Me.GcMultiRowEx4)
        Me.GroupBox10.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox10.Size = New System.Drawing.Size(952, 254)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "[ 部材強度検討結果 ]"
        Me.GcMultiRowEx4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcMultiRowEx4.DragDropFileExtensionFormat = Nothing
        Me.GcMultiRowEx4.DragDropReorderingSetting = DragDropReorderingSetting5
        Me.GcMultiRowEx4.Location = New System.Drawing.Point(5, 15)
        Me.GcMultiRowEx4.Name = "GcMultiRowEx4"
        Me.GcMultiRowEx4.Scope = Nothing
        Me.GcMultiRowEx4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GcMultiRowEx4.Size = New System.Drawing.Size(942, 234)
        Me.GcMultiRowEx4.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.GcMultiRowEx4.TabIndex = 0
        Me.GcMultiRowEx4.TargetControl = Me.GcTextBoxExSystemInfoMessage
        Me.GcMultiRowEx4.Template = Me.A14001T_041
        Me.GcMultiRowEx4.Text = "GcMultiRowEx4"
        Me.GroupBoxSystemInfoMessage.Controls.Add(Me.GcTextBoxExSystemInfoMessage)
        Me.GroupBoxSystemInfoMessage.Location = New System.Drawing.Point(688, 8)
        Me.GroupBoxSystemInfoMessage.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxSystemInfoMessage.Name = "GroupBoxSystemInfoMessage"
        Me.GroupBoxSystemInfoMessage.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxSystemInfoMessage.Size = New System.Drawing.Size(296, 104)
        Me.GroupBoxSystemInfoMessage.TabIndex = 2
        Me.GroupBoxSystemInfoMessage.TabStop = False
        Me.GroupBoxSystemInfoMessage.Text = "[ メッセージ ]"
        Me.GroupBoxInputBaseHeader.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBoxInputBaseHeader.Location = New System.Drawing.Point(10, 8)
        Me.GroupBoxInputBaseHeader.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxInputBaseHeader.Name = "GroupBoxInputBaseHeader"
        Me.GroupBoxInputBaseHeader.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxInputBaseHeader.Size = New System.Drawing.Size(609, 104)
        Me.GroupBoxInputBaseHeader.TabIndex = 0
        Me.GroupBoxInputBaseHeader.TabStop = False
        Me.GroupBoxInputBaseHeader.Text = "[ 検討条件データ基本情報入力 ]"
        Me.TableLayoutPanel1.ColumnCount = 7
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LabelExProjectName, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelExLineName, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelExTowerNo, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.GcTextBoxExProjectName, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GcTextBoxExLineName, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GcTextBoxExTowerNo, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelExArmPositionType, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelExLRType, 4, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelExTowerTypeName, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelExDefaultAngleKb, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelExDefaultBoltKb, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.GcTextBoxExTowerTypeName, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.GcComboBoxExDefaultAngleKb, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.GcComboBoxExDefaultBoltKb, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.GcComboBoxExExamArmPositionType, 5, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.GcComboBoxExExamLRType, 5, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.GcTextBoxExArmPositionName, 6, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.GcTextBoxExLRName, 6, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelExChushaku, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GcTextBoxExChushaku, 5, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(5, 15)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 8
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(599, 84)
        Me.TableLayoutPanel1.TabIndex = 0
        Me.LabelExProjectName.Location = New System.Drawing.Point(0, 0)
        Me.LabelExProjectName.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelExProjectName.Name = "LabelExProjectName"
        Me.LabelExProjectName.Size = New System.Drawing.Size(70, 20)
        Me.LabelExProjectName.TabIndex = 0
        Me.LabelExProjectName.Text = "件名"
        Me.LabelExLineName.Location = New System.Drawing.Point(0, 21)
        Me.LabelExLineName.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelExLineName.Name = "LabelExLineName"
        Me.LabelExLineName.Size = New System.Drawing.Size(70, 20)
        Me.LabelExLineName.TabIndex = 2
        Me.LabelExLineName.Text = "線路名"
        Me.LabelExTowerNo.Location = New System.Drawing.Point(0, 42)
        Me.LabelExTowerNo.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelExTowerNo.Name = "LabelExTowerNo"
        Me.LabelExTowerNo.Size = New System.Drawing.Size(70, 20)
        Me.LabelExTowerNo.TabIndex = 4
        Me.LabelExTowerNo.Text = "鉄塔番号"
        Me.LabelExArmPositionType.Location = New System.Drawing.Point(340, 42)
        Me.LabelExArmPositionType.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelExArmPositionType.Name = "LabelExArmPositionType"
        Me.LabelExArmPositionType.Size = New System.Drawing.Size(70, 20)
        Me.LabelExArmPositionType.TabIndex = 14
        Me.LabelExArmPositionType.Text = "検討腕金"
        Me.LabelExLRType.Location = New System.Drawing.Point(340, 63)
        Me.LabelExLRType.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelExLRType.Name = "LabelExLRType"
        Me.LabelExLRType.Size = New System.Drawing.Size(70, 20)
        Me.LabelExLRType.TabIndex = 17
        Me.LabelExLRType.Text = "検討回線"
        Me.LabelExTowerTypeName.Location = New System.Drawing.Point(0, 63)
        Me.LabelExTowerTypeName.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelExTowerTypeName.Name = "LabelExTowerTypeName"
        Me.LabelExTowerTypeName.Size = New System.Drawing.Size(70, 20)
        Me.LabelExTowerTypeName.TabIndex = 6
        Me.LabelExTowerTypeName.Text = "鉄塔型"
        Me.LabelExDefaultAngleKb.Location = New System.Drawing.Point(150, 42)
        Me.LabelExDefaultAngleKb.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelExDefaultAngleKb.Name = "LabelExDefaultAngleKb"
        Me.LabelExDefaultAngleKb.Size = New System.Drawing.Size(70, 20)
        Me.LabelExDefaultAngleKb.TabIndex = 8
        Me.LabelExDefaultAngleKb.Text = "山形鋼区分"
        Me.LabelExDefaultBoltKb.Location = New System.Drawing.Point(150, 63)
        Me.LabelExDefaultBoltKb.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelExDefaultBoltKb.Name = "LabelExDefaultBoltKb"
        Me.LabelExDefaultBoltKb.Size = New System.Drawing.Size(70, 20)
        Me.LabelExDefaultBoltKb.TabIndex = 10
        Me.LabelExDefaultBoltKb.Text = "ボルト区分"
        Me.LabelExChushaku.Location = New System.Drawing.Point(340, 0)
        Me.LabelExChushaku.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelExChushaku.Name = "LabelExChushaku"
        Me.TableLayoutPanel1.SetRowSpan(Me.LabelExChushaku, 3)
        Me.LabelExChushaku.Size = New System.Drawing.Size(70, 41)
        Me.LabelExChushaku.TabIndex = 12
        Me.LabelExChushaku.Text = "注釈"
        Me.ControlMappingBaseData1.DataSource = Nothing
        ControlMappingCollectionItem1.Control = Me.GcTextBoxExChushaku
        ControlMappingCollectionItem1.DataMember = "Chushaku"
        ControlMappingCollectionItem1.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem1.PropertyName = "Text"
        ControlMappingCollectionItem2.Control = Me.GcComboBoxExExamArmPositionType
        ControlMappingCollectionItem2.DataMember = "ArmPositionType"
        ControlMappingCollectionItem2.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem2.PropertyName = "SelectedValue"
        ControlMappingCollectionItem3.Control = Me.GcComboBoxExExamLRType
        ControlMappingCollectionItem3.DataMember = "LRType"
        ControlMappingCollectionItem3.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem3.PropertyName = "SelectedValue"
        ControlMappingCollectionItem4.Control = Me.GcTextBoxExArmPositionName
        ControlMappingCollectionItem4.DataMember = "ArmPositionName"
        ControlMappingCollectionItem4.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem4.PropertyName = "Text"
        ControlMappingCollectionItem5.Control = Me.GcTextBoxExLRName
        ControlMappingCollectionItem5.DataMember = "LRName"
        ControlMappingCollectionItem5.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem5.PropertyName = "Text"
        Me.ControlMappingBaseData1.MappingList.Add(ControlMappingCollectionItem1)
        Me.ControlMappingBaseData1.MappingList.Add(ControlMappingCollectionItem2)
        Me.ControlMappingBaseData1.MappingList.Add(ControlMappingCollectionItem3)
        Me.ControlMappingBaseData1.MappingList.Add(ControlMappingCollectionItem4)
        Me.ControlMappingBaseData1.MappingList.Add(ControlMappingCollectionItem5)
        Me.ControlMappingClassInfo.DataSource = Nothing
        ControlMappingCollectionItem6.Control = Me.GcTextBoxExProjectName
        ControlMappingCollectionItem6.DataMember = "ProjectName"
        ControlMappingCollectionItem6.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem6.PropertyName = "Text"
        ControlMappingCollectionItem7.Control = Me.GcTextBoxExLineName
        ControlMappingCollectionItem7.DataMember = "LineName"
        ControlMappingCollectionItem7.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem7.PropertyName = "Text"
        ControlMappingCollectionItem8.Control = Me.GcTextBoxExTowerNo
        ControlMappingCollectionItem8.DataMember = "TowerNo"
        ControlMappingCollectionItem8.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem8.PropertyName = "Text"
        ControlMappingCollectionItem9.Control = Me.GcTextBoxExTowerTypeName
        ControlMappingCollectionItem9.DataMember = "TowerTypeName"
        ControlMappingCollectionItem9.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem9.PropertyName = "Text"
        ControlMappingCollectionItem10.Control = Me.GcComboBoxExDefaultAngleKb
        ControlMappingCollectionItem10.DataMember = "DefaultAngleKb"
        ControlMappingCollectionItem10.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem10.PropertyName = "SelectedValue"
        ControlMappingCollectionItem11.Control = Me.GcComboBoxExDefaultBoltKb
        ControlMappingCollectionItem11.DataMember = "DefaultBoltKb"
        ControlMappingCollectionItem11.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem11.PropertyName = "SelectedValue"
        Me.ControlMappingClassInfo.MappingList.Add(ControlMappingCollectionItem6)
        Me.ControlMappingClassInfo.MappingList.Add(ControlMappingCollectionItem7)
        Me.ControlMappingClassInfo.MappingList.Add(ControlMappingCollectionItem8)
        Me.ControlMappingClassInfo.MappingList.Add(ControlMappingCollectionItem9)
        Me.ControlMappingClassInfo.MappingList.Add(ControlMappingCollectionItem10)
        Me.ControlMappingClassInfo.MappingList.Add(ControlMappingCollectionItem11)
        Me.ControlMappingBaseData2.DataSource = Nothing
        ControlMappingCollectionItem12.Control = Me.GcTextBoxExPanelNo
        ControlMappingCollectionItem12.DataMember = "PanelNo"
        ControlMappingCollectionItem12.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem12.PropertyName = "Text"
        ControlMappingCollectionItem13.Control = Me.GcNumberExPanelWidth_Bu
        ControlMappingCollectionItem13.DataMember = "PanelWidth_Bu"
        ControlMappingCollectionItem13.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem13.PropertyName = "Value"
        ControlMappingCollectionItem14.Control = Me.GcNumberExPanelWidth_Bd
        ControlMappingCollectionItem14.DataMember = "PanelWidth_Bd"
        ControlMappingCollectionItem14.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem14.PropertyName = "Value"
        ControlMappingCollectionItem15.Control = Me.GcNumberExPanelHeight_H
        ControlMappingCollectionItem15.DataMember = "PanelHeight_H"
        ControlMappingCollectionItem15.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem15.PropertyName = "Value"
        ControlMappingCollectionItem16.Control = Me.GcComboBoxExArmType
        ControlMappingCollectionItem16.DataMember = "ArmType"
        ControlMappingCollectionItem16.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem16.PropertyName = "SelectedValue"
        ControlMappingCollectionItem17.Control = Me.GcComboBoxExKType
        ControlMappingCollectionItem17.DataMember = "KType"
        ControlMappingCollectionItem17.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem17.PropertyName = "SelectedValue"
        ControlMappingCollectionItem18.Control = Me.GcNumberExArmLength_L
        ControlMappingCollectionItem18.DataMember = "ArmLength_L"
        ControlMappingCollectionItem18.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem18.PropertyName = "Value"
        ControlMappingCollectionItem19.Control = Me.GcNumberExArmTopWidth_Ad
        ControlMappingCollectionItem19.DataMember = "ArmTopWidth_Ad"
        ControlMappingCollectionItem19.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem19.PropertyName = "Value"
        ControlMappingCollectionItem20.Control = Me.GcNumberExDivideCount
        ControlMappingCollectionItem20.DataMember = "DivCount"
        ControlMappingCollectionItem20.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem20.PropertyName = "Value"
        ControlMappingCollectionItem21.Control = Me.GroupBoxOption1
        ControlMappingCollectionItem21.DataMember = "DivInputHouhouKb"
        ControlMappingCollectionItem21.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem21.PropertyName = "SelectedOptionValue"
        ControlMappingCollectionItem22.Control = Me.GcComboBoxExKSuiheiType
        ControlMappingCollectionItem22.DataMember = "KSuiheiType"
        ControlMappingCollectionItem22.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem22.PropertyName = "SelectedValue"
        ControlMappingCollectionItem23.Control = Me.GcNumberExArmHeight_Gh
        ControlMappingCollectionItem23.DataMember = "ArmHeight_Gh"
        ControlMappingCollectionItem23.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem23.PropertyName = "Value"
        ControlMappingCollectionItem24.Control = Me.GcNumberExArmTopHeight_Ah
        ControlMappingCollectionItem24.DataMember = "ArmTopHeight_Ah"
        ControlMappingCollectionItem24.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem24.PropertyName = "Value"
        ControlMappingCollectionItem25.Control = Me.GcNumberExArmTopWidth_Aw
        ControlMappingCollectionItem25.DataMember = "ArmTopWidth_Aw"
        ControlMappingCollectionItem25.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem25.PropertyName = "Value"
        ControlMappingCollectionItem26.Control = Me.GcComboBoxExVGaishiType
        ControlMappingCollectionItem26.DataMember = "VGaishiType"
        ControlMappingCollectionItem26.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem26.PropertyName = "SelectedValue"
        ControlMappingCollectionItem27.Control = Me.GcNumberExVHeight_Vh
        ControlMappingCollectionItem27.DataMember = "VHeight_Vh"
        ControlMappingCollectionItem27.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem27.PropertyName = "Value"
        Me.ControlMappingBaseData2.MappingList.Add(ControlMappingCollectionItem12)
        Me.ControlMappingBaseData2.MappingList.Add(ControlMappingCollectionItem13)
        Me.ControlMappingBaseData2.MappingList.Add(ControlMappingCollectionItem14)
        Me.ControlMappingBaseData2.MappingList.Add(ControlMappingCollectionItem15)
        Me.ControlMappingBaseData2.MappingList.Add(ControlMappingCollectionItem16)
        Me.ControlMappingBaseData2.MappingList.Add(ControlMappingCollectionItem17)
        Me.ControlMappingBaseData2.MappingList.Add(ControlMappingCollectionItem18)
        Me.ControlMappingBaseData2.MappingList.Add(ControlMappingCollectionItem19)
        Me.ControlMappingBaseData2.MappingList.Add(ControlMappingCollectionItem20)
        Me.ControlMappingBaseData2.MappingList.Add(ControlMappingCollectionItem21)
        Me.ControlMappingBaseData2.MappingList.Add(ControlMappingCollectionItem22)
        Me.ControlMappingBaseData2.MappingList.Add(ControlMappingCollectionItem23)
        Me.ControlMappingBaseData2.MappingList.Add(ControlMappingCollectionItem24)
        Me.ControlMappingBaseData2.MappingList.Add(ControlMappingCollectionItem25)
        Me.ControlMappingBaseData2.MappingList.Add(ControlMappingCollectionItem26)
        Me.ControlMappingBaseData2.MappingList.Add(ControlMappingCollectionItem27)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(994, 672)
        Me.Controls.Add(Me.PanelContents)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Z01001F"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "[ 鉄塔腕金部材強度検討 ]"
        CType(Me.GcTextBoxExChushaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcTextBoxExSystemInfoMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcComboBoxExExamArmPositionType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcComboBoxExExamLRType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcTextBoxExArmPositionName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcTextBoxExLRName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcTextBoxExProjectName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcTextBoxExLineName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcTextBoxExTowerNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcTextBoxExTowerTypeName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcComboBoxExDefaultAngleKb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcComboBoxExDefaultBoltKb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcTextBoxExPanelNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcNumberExPanelWidth_Bu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcNumberExPanelWidth_Bd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcNumberExPanelHeight_H, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcComboBoxExArmType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcComboBoxExKType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcNumberExArmLength_L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcNumberExArmTopWidth_Ad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcNumberExDivideCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxOption1.ResumeLayout(False)
        Me.GroupBoxOption1.PerformLayout()
        CType(Me.GcMultiRowEx1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcComboBoxExKSuiheiType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcNumberExArmHeight_Gh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcNumberExArmTopHeight_Ah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcNumberExArmTopWidth_Aw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcComboBoxExVGaishiType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcNumberExVHeight_Vh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.PanelContents.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBoxAppCommand.ResumeLayout(False)
        Me.GroupBoxOutputTaniChange.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.PictureBoxBuzaiLen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPanelAndArmLen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxInputBaseDataAndDivLength.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.GcTextBoxExDisplayArmTypeName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcTextBoxExDisplayDivideCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcMultiRowEx2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        CType(Me.PictureBoxInputLoadPoint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        CType(Me.GcMultiRowEx3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.GcMultiRowEx3N, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.PictureBoxGridCellImages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        CType(Me.GcMultiRowEx5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        CType(Me.GcMultiRowEx4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSystemInfoMessage.ResumeLayout(False)
        Me.GroupBoxInputBaseHeader.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
