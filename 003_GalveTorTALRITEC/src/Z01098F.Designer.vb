<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Z01098F
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DragDropReorderingSetting1 As GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting = New GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting()
        Dim DragDropReorderingSetting2 As GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting = New GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting()
        Dim DragDropReorderingSetting3 As GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting = New GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting()
        Dim DragDropReorderingSetting4 As GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting = New GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting()
        Dim DragDropReorderingSetting5 As GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting = New GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting()
        Dim DragDropReorderingSetting6 As GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting = New GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting()
        Me.PanelContents = New System.Windows.Forms.Panel()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.ButtonFunctionExAccept = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.ButtonFunctionExClose = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.ButtonFunctionEx1 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GcMultiRowEx3 = New GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx()
        Me.Z01098T_011 = New GalveTor.TALRITEC.Z01098T_01()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GcMultiRowEx1 = New GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.GcMultiRowEx6 = New GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx()
        Me.Z01098T_031 = New GalveTor.TALRITEC.Z01098T_03()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GcMultiRowEx5 = New GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx()
        Me.Z01098T_021 = New GalveTor.TALRITEC.Z01098T_02()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GcMultiRowEx4 = New GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GcMultiRowEx2 = New GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GcComboBoxExDefaultBoltKb = New GalveTor.Win.Forms.ValroRo.GcComboBoxEx(Me.components)
        Me.DropDownButton4 = New GrapeCity.Win.Editors.DropDownButton()
        Me.GcComboBoxExDefaultAngleKb = New GalveTor.Win.Forms.ValroRo.GcComboBoxEx(Me.components)
        Me.DropDownButton3 = New GrapeCity.Win.Editors.DropDownButton()
        Me.LabelExDefaultAngleKb = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelEx1 = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.PanelContents.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.GcMultiRowEx3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.GcMultiRowEx1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        CType(Me.GcMultiRowEx6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.GcMultiRowEx5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.GcMultiRowEx4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.GcMultiRowEx2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.GcComboBoxExDefaultBoltKb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcComboBoxExDefaultAngleKb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelContents
        '
        Me.PanelContents.Controls.Add(Me.GroupBox7)
        Me.PanelContents.Controls.Add(Me.GroupBox4)
        Me.PanelContents.Controls.Add(Me.GroupBox2)
        Me.PanelContents.Controls.Add(Me.GroupBox8)
        Me.PanelContents.Controls.Add(Me.GroupBox6)
        Me.PanelContents.Controls.Add(Me.GroupBox5)
        Me.PanelContents.Controls.Add(Me.GroupBox3)
        Me.PanelContents.Controls.Add(Me.GroupBox1)
        Me.PanelContents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelContents.Location = New System.Drawing.Point(0, 0)
        Me.PanelContents.Name = "PanelContents"
        Me.PanelContents.Padding = New System.Windows.Forms.Padding(5)
        Me.PanelContents.Size = New System.Drawing.Size(759, 572)
        Me.PanelContents.TabIndex = 0
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.ButtonFunctionExAccept)
        Me.GroupBox7.Controls.Add(Me.ButtonFunctionExClose)
        Me.GroupBox7.Controls.Add(Me.ButtonFunctionEx1)
        Me.GroupBox7.Location = New System.Drawing.Point(385, 507)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox7.Size = New System.Drawing.Size(361, 51)
        Me.GroupBox7.TabIndex = 6
        Me.GroupBox7.TabStop = False
        '
        'ButtonFunctionExAccept
        '
        Me.ButtonFunctionExAccept.CurrentWorker = Nothing
        Me.ButtonFunctionExAccept.Location = New System.Drawing.Point(187, 18)
        Me.ButtonFunctionExAccept.Name = "ButtonFunctionExAccept"
        Me.ButtonFunctionExAccept.Scope = Nothing
        Me.ButtonFunctionExAccept.Size = New System.Drawing.Size(80, 25)
        Me.ButtonFunctionExAccept.TabIndex = 0
        Me.ButtonFunctionExAccept.Text = "適用"
        Me.ButtonFunctionExAccept.UseVisualStyleBackColor = True
        '
        'ButtonFunctionExClose
        '
        Me.ButtonFunctionExClose.CurrentWorker = Nothing
        Me.ButtonFunctionExClose.Location = New System.Drawing.Point(273, 18)
        Me.ButtonFunctionExClose.Name = "ButtonFunctionExClose"
        Me.ButtonFunctionExClose.Scope = Nothing
        Me.ButtonFunctionExClose.Size = New System.Drawing.Size(80, 25)
        Me.ButtonFunctionExClose.TabIndex = 0
        Me.ButtonFunctionExClose.Text = "閉じる"
        Me.ButtonFunctionExClose.UseVisualStyleBackColor = True
        '
        'ButtonFunctionEx1
        '
        Me.ButtonFunctionEx1.CurrentWorker = Nothing
        Me.ButtonFunctionEx1.Location = New System.Drawing.Point(8, 18)
        Me.ButtonFunctionEx1.Name = "ButtonFunctionEx1"
        Me.ButtonFunctionEx1.Scope = Nothing
        Me.ButtonFunctionEx1.Size = New System.Drawing.Size(100, 25)
        Me.ButtonFunctionEx1.TabIndex = 0
        Me.ButtonFunctionEx1.Text = "規定値に戻す"
        Me.ButtonFunctionEx1.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.GcMultiRowEx3)
        Me.GroupBox4.Location = New System.Drawing.Point(14, 230)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox4.Size = New System.Drawing.Size(361, 160)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "[ ボルト材質設定 ]"
        '
        'GcMultiRowEx3
        '
        Me.GcMultiRowEx3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcMultiRowEx3.DragDropFileExtensionFormat = Nothing
        Me.GcMultiRowEx3.DragDropReorderingSetting = DragDropReorderingSetting1
        Me.GcMultiRowEx3.Location = New System.Drawing.Point(5, 15)
        Me.GcMultiRowEx3.Name = "GcMultiRowEx3"
        Me.GcMultiRowEx3.Scope = Nothing
        Me.GcMultiRowEx3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GcMultiRowEx3.Size = New System.Drawing.Size(351, 140)
        Me.GcMultiRowEx3.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.GcMultiRowEx3.TabIndex = 0
        Me.GcMultiRowEx3.Template = Me.Z01098T_011
        Me.GcMultiRowEx3.Text = "GcMultiRowEx2"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GcMultiRowEx1)
        Me.GroupBox2.Location = New System.Drawing.Point(385, 63)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox2.Size = New System.Drawing.Size(361, 159)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "[ 部材材質設定 ]"
        '
        'GcMultiRowEx1
        '
        Me.GcMultiRowEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcMultiRowEx1.DragDropFileExtensionFormat = Nothing
        Me.GcMultiRowEx1.DragDropReorderingSetting = DragDropReorderingSetting2
        Me.GcMultiRowEx1.Location = New System.Drawing.Point(5, 15)
        Me.GcMultiRowEx1.Name = "GcMultiRowEx1"
        Me.GcMultiRowEx1.Scope = Nothing
        Me.GcMultiRowEx1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GcMultiRowEx1.Size = New System.Drawing.Size(351, 139)
        Me.GcMultiRowEx1.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.GcMultiRowEx1.TabIndex = 0
        Me.GcMultiRowEx1.Template = Me.Z01098T_011
        Me.GcMultiRowEx1.Text = "GcMultiRowEx1"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.GcMultiRowEx6)
        Me.GroupBox8.Location = New System.Drawing.Point(385, 402)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox8.Size = New System.Drawing.Size(361, 103)
        Me.GroupBox8.TabIndex = 5
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "[ 許容安全率の設定 ]"
        '
        'GcMultiRowEx6
        '
        Me.GcMultiRowEx6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcMultiRowEx6.DragDropFileExtensionFormat = Nothing
        Me.GcMultiRowEx6.DragDropReorderingSetting = DragDropReorderingSetting3
        Me.GcMultiRowEx6.Location = New System.Drawing.Point(5, 15)
        Me.GcMultiRowEx6.Name = "GcMultiRowEx6"
        Me.GcMultiRowEx6.Scope = Nothing
        Me.GcMultiRowEx6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GcMultiRowEx6.Size = New System.Drawing.Size(351, 83)
        Me.GcMultiRowEx6.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.GcMultiRowEx6.TabIndex = 0
        Me.GcMultiRowEx6.Template = Me.Z01098T_031
        Me.GcMultiRowEx6.Text = "GcMultiRowEx2"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.GcMultiRowEx5)
        Me.GroupBox6.Location = New System.Drawing.Point(385, 230)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox6.Size = New System.Drawing.Size(361, 160)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "[ 有効座屈長さ係数の設定 ]"
        '
        'GcMultiRowEx5
        '
        Me.GcMultiRowEx5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcMultiRowEx5.DragDropFileExtensionFormat = Nothing
        Me.GcMultiRowEx5.DragDropReorderingSetting = DragDropReorderingSetting4
        Me.GcMultiRowEx5.Location = New System.Drawing.Point(5, 15)
        Me.GcMultiRowEx5.Name = "GcMultiRowEx5"
        Me.GcMultiRowEx5.Scope = Nothing
        Me.GcMultiRowEx5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GcMultiRowEx5.Size = New System.Drawing.Size(351, 140)
        Me.GcMultiRowEx5.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.GcMultiRowEx5.TabIndex = 0
        Me.GcMultiRowEx5.Template = Me.Z01098T_021
        Me.GcMultiRowEx5.Text = "GcMultiRowEx2"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GcMultiRowEx4)
        Me.GroupBox5.Location = New System.Drawing.Point(14, 398)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox5.Size = New System.Drawing.Size(361, 160)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "[ ボルト強度区分設定 ]"
        '
        'GcMultiRowEx4
        '
        Me.GcMultiRowEx4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcMultiRowEx4.DragDropFileExtensionFormat = Nothing
        Me.GcMultiRowEx4.DragDropReorderingSetting = DragDropReorderingSetting5
        Me.GcMultiRowEx4.Location = New System.Drawing.Point(5, 15)
        Me.GcMultiRowEx4.Name = "GcMultiRowEx4"
        Me.GcMultiRowEx4.Scope = Nothing
        Me.GcMultiRowEx4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GcMultiRowEx4.Size = New System.Drawing.Size(351, 140)
        Me.GcMultiRowEx4.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.GcMultiRowEx4.TabIndex = 0
        Me.GcMultiRowEx4.Template = Me.Z01098T_011
        Me.GcMultiRowEx4.Text = "GcMultiRowEx2"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GcMultiRowEx2)
        Me.GroupBox3.Location = New System.Drawing.Point(14, 62)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox3.Size = New System.Drawing.Size(361, 160)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "[ ボルト材質設定（ウィット） ]"
        '
        'GcMultiRowEx2
        '
        Me.GcMultiRowEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcMultiRowEx2.DragDropFileExtensionFormat = Nothing
        Me.GcMultiRowEx2.DragDropReorderingSetting = DragDropReorderingSetting6
        Me.GcMultiRowEx2.Location = New System.Drawing.Point(5, 15)
        Me.GcMultiRowEx2.Name = "GcMultiRowEx2"
        Me.GcMultiRowEx2.Scope = Nothing
        Me.GcMultiRowEx2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GcMultiRowEx2.Size = New System.Drawing.Size(351, 140)
        Me.GcMultiRowEx2.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.GcMultiRowEx2.TabIndex = 0
        Me.GcMultiRowEx2.Template = Me.Z01098T_011
        Me.GcMultiRowEx2.Text = "GcMultiRowEx2"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 12)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(732, 42)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "[ 設定基本データ ]"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GcComboBoxExDefaultBoltKb, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GcComboBoxExDefaultAngleKb, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelExDefaultAngleKb, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelEx1, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(5, 15)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(722, 22)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'GcComboBoxExDefaultBoltKb
        '
        Me.GcComboBoxExDefaultBoltKb.BackColor = System.Drawing.SystemColors.Info
        Me.GcComboBoxExDefaultBoltKb.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.GcComboBoxExDefaultBoltKb.DropDown.AllowDrop = False
        Me.GcComboBoxExDefaultBoltKb.ListHeaderPane.Height = 19
        Me.GcComboBoxExDefaultBoltKb.Location = New System.Drawing.Point(280, 0)
        Me.GcComboBoxExDefaultBoltKb.Margin = New System.Windows.Forms.Padding(0)
        Me.GcComboBoxExDefaultBoltKb.Name = "GcComboBoxExDefaultBoltKb"
        Me.GcComboBoxExDefaultBoltKb.ReadOnly = True
        Me.GcComboBoxExDefaultBoltKb.Scope = Nothing
        Me.GcComboBoxExDefaultBoltKb.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton4})
        Me.GcComboBoxExDefaultBoltKb.Size = New System.Drawing.Size(120, 20)
        Me.GcComboBoxExDefaultBoltKb.TabIndex = 2
        '
        'DropDownButton4
        '
        Me.DropDownButton4.Name = "DropDownButton4"
        '
        'GcComboBoxExDefaultAngleKb
        '
        Me.GcComboBoxExDefaultAngleKb.BackColor = System.Drawing.SystemColors.Info
        Me.GcComboBoxExDefaultAngleKb.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.GcComboBoxExDefaultAngleKb.DropDown.AllowDrop = False
        Me.GcComboBoxExDefaultAngleKb.ListHeaderPane.Height = 19
        Me.GcComboBoxExDefaultAngleKb.Location = New System.Drawing.Point(80, 0)
        Me.GcComboBoxExDefaultAngleKb.Margin = New System.Windows.Forms.Padding(0)
        Me.GcComboBoxExDefaultAngleKb.Name = "GcComboBoxExDefaultAngleKb"
        Me.GcComboBoxExDefaultAngleKb.ReadOnly = True
        Me.GcComboBoxExDefaultAngleKb.Scope = Nothing
        Me.GcComboBoxExDefaultAngleKb.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton3})
        Me.GcComboBoxExDefaultAngleKb.Size = New System.Drawing.Size(120, 20)
        Me.GcComboBoxExDefaultAngleKb.TabIndex = 1
        '
        'DropDownButton3
        '
        Me.DropDownButton3.Name = "DropDownButton3"
        '
        'LabelExDefaultAngleKb
        '
        Me.LabelExDefaultAngleKb.Location = New System.Drawing.Point(0, 0)
        Me.LabelExDefaultAngleKb.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelExDefaultAngleKb.Name = "LabelExDefaultAngleKb"
        Me.LabelExDefaultAngleKb.Size = New System.Drawing.Size(80, 20)
        Me.LabelExDefaultAngleKb.TabIndex = 1
        Me.LabelExDefaultAngleKb.Text = "山形鋼区分"
        '
        'LabelEx1
        '
        Me.LabelEx1.Location = New System.Drawing.Point(200, 0)
        Me.LabelEx1.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(80, 20)
        Me.LabelEx1.TabIndex = 1
        Me.LabelEx1.Text = "ボルト区分"
        '
        'Z01098F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(759, 572)
        Me.Controls.Add(Me.PanelContents)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Z01098F"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "[ 部材・ボルト・材質初期値設定 ]"
        Me.PanelContents.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.GcMultiRowEx3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.GcMultiRowEx1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        CType(Me.GcMultiRowEx6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.GcMultiRowEx5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.GcMultiRowEx4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.GcMultiRowEx2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.GcComboBoxExDefaultBoltKb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcComboBoxExDefaultAngleKb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelContents As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelExDefaultAngleKb As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents LabelEx1 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents GcComboBoxExDefaultBoltKb As GalveTor.Win.Forms.ValroRo.GcComboBoxEx
    Friend WithEvents DropDownButton4 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents GcComboBoxExDefaultAngleKb As GalveTor.Win.Forms.ValroRo.GcComboBoxEx
    Friend WithEvents DropDownButton3 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents GcMultiRowEx1 As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx
    Friend WithEvents GcMultiRowEx2 As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx
    Friend WithEvents Z01098T_011 As GalveTor.TALRITEC.Z01098T_01
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GcMultiRowEx3 As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx
    Friend WithEvents Z01098T_021 As GalveTor.TALRITEC.Z01098T_02
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GcMultiRowEx4 As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GcMultiRowEx5 As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonFunctionEx1 As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents ButtonFunctionExAccept As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents ButtonFunctionExClose As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GcMultiRowEx6 As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx
    Friend WithEvents Z01098T_031 As GalveTor.TALRITEC.Z01098T_03
End Class
