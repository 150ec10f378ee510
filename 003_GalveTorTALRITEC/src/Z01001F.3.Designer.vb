Partial Class Z01001F
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim ButtonFunctionEx4_FunctionKeyProcess1 As GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess = New GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess
        Dim ButtonFunctionEx2_FunctionKeyProcess1 As GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess = New GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess
        Dim ButtonFunctionEx1_FunctionKeyProcess1 As GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess = New GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess
        Dim ButtonFunctionEx6_FunctionKeyProcess1 As GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess = New GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess
        Dim ButtonFunctionEx5_FunctionKeyProcess1 As GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess = New GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess
        Dim ButtonFunctionEx7_FunctionKeyProcess1 As GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess = New GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess
        '
        'ButtonFunctionEx3
        '
        Me.ButtonFunctionEx3.TabIndex = 0
        Me.ButtonFunctionEx3.TabStop = False
        Me.ButtonFunctionEx3.Text = "F7 戻る"
        Me.ButtonFunctionEx3.UseVisualStyleBackColor = True
        '
        'ButtonFunctionEx4
        '
        Me.ButtonFunctionEx4.ControlName = "キャンセルボタン"
        Me.ButtonFunctionEx4.CurrentWorker = Nothing
        Me.ButtonFunctionEx4.Enabled = False
        Me.ButtonFunctionEx4.ExplaintText = "現在行っている入力データを破棄して、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "最初の処理へ戻ります。"
        ButtonFunctionEx4_FunctionKeyProcess1.AutoClickFunctionKeyType = CType(122, GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess.FunctionKeysEnum)
        ButtonFunctionEx4_FunctionKeyProcess1.CanFunctionKeyRaiseEvent = True
        Me.ButtonFunctionEx4.FunctionKeyProcess = ButtonFunctionEx4_FunctionKeyProcess1
        Me.ButtonFunctionEx4.Location = New System.Drawing.Point(180, 13)
        Me.ButtonFunctionEx4.Name = "ButtonFunctionEx4"
        Me.ButtonFunctionEx4.Scope = Nothing
        Me.ButtonFunctionEx4.Size = New System.Drawing.Size(80, 26)
        Me.ButtonFunctionEx4.TabIndex = 2
        Me.ButtonFunctionEx4.TabStop = False
        Me.ButtonFunctionEx4.Text = "F11 ｷｬﾝｾﾙ"
        Me.ButtonFunctionEx4.UseVisualStyleBackColor = True
        '
        'ButtonFunctionEx2
        '
        Me.ButtonFunctionEx2.ControlName = "次へボタン"
        Me.ButtonFunctionEx2.CurrentWorker = Nothing
        Me.ButtonFunctionEx2.Enabled = False
        Me.ButtonFunctionEx2.ExplaintText = "次の処理画面へ進みます。"
        ButtonFunctionEx2_FunctionKeyProcess1.AutoClickFunctionKeyType = CType(119, GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess.FunctionKeysEnum)
        ButtonFunctionEx2_FunctionKeyProcess1.CanFunctionKeyRaiseEvent = True
        Me.ButtonFunctionEx2.FunctionKeyProcess = ButtonFunctionEx2_FunctionKeyProcess1
        Me.ButtonFunctionEx2.Location = New System.Drawing.Point(94, 13)
        Me.ButtonFunctionEx2.Name = "ButtonFunctionEx2"
        Me.ButtonFunctionEx2.Scope = Nothing
        Me.ButtonFunctionEx2.Size = New System.Drawing.Size(80, 26)
        Me.ButtonFunctionEx2.TabIndex = 1
        Me.ButtonFunctionEx2.TabStop = False
        Me.ButtonFunctionEx2.Text = "F8 次へ"
        Me.ButtonFunctionEx2.UseVisualStyleBackColor = True
        '
        'ButtonFunctionEx1
        '
        Me.ButtonFunctionEx1.ControlName = "終了ボタン"
        Me.ButtonFunctionEx1.CurrentWorker = Nothing
        Me.ButtonFunctionEx1.ExplaintText = "プログラムを終了します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※保存していないデータは破棄されます。"
        ButtonFunctionEx1_FunctionKeyProcess1.AutoClickFunctionKeyType = CType(123, GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess.FunctionKeysEnum)
        ButtonFunctionEx1_FunctionKeyProcess1.CanFunctionKeyRaiseEvent = True
        Me.ButtonFunctionEx1.FunctionKeyProcess = ButtonFunctionEx1_FunctionKeyProcess1
        Me.ButtonFunctionEx1.Location = New System.Drawing.Point(266, 13)
        Me.ButtonFunctionEx1.Name = "ButtonFunctionEx1"
        Me.ButtonFunctionEx1.Scope = Nothing
        Me.ButtonFunctionEx1.Size = New System.Drawing.Size(80, 26)
        Me.ButtonFunctionEx1.TabIndex = 3
        Me.ButtonFunctionEx1.TabStop = False
        Me.ButtonFunctionEx1.Text = "F12 終了"
        Me.ButtonFunctionEx1.UseVisualStyleBackColor = True
        '
        'GroupBoxAppCommand
        '
        Me.GroupBoxAppCommand.Controls.Add(Me.ButtonFunctionEx6)
        Me.GroupBoxAppCommand.Controls.Add(Me.ButtonFunctionEx5)
        Me.GroupBoxAppCommand.Location = New System.Drawing.Point(440, 591)
        Me.GroupBoxAppCommand.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxAppCommand.Name = "GroupBoxAppCommand"
        Me.GroupBoxAppCommand.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxAppCommand.Size = New System.Drawing.Size(181, 47)
        Me.GroupBoxAppCommand.TabIndex = 5
        Me.GroupBoxAppCommand.TabStop = False
        '
        'ButtonFunctionEx6
        '
        Me.ButtonFunctionEx6.ControlName = "入力データ保存ボタン"
        Me.ButtonFunctionEx6.CurrentWorker = Nothing
        Me.ButtonFunctionEx6.ExplaintText = "入力データを任意の場所へ保存します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※ファイル保存画面が表示されますので" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ファイル名を付け" & _
                                        "て保存して下さい。"
        ButtonFunctionEx6_FunctionKeyProcess1.AutoClickFunctionKeyType = CType(117, GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess.FunctionKeysEnum)
        ButtonFunctionEx6_FunctionKeyProcess1.CanFunctionKeyRaiseEvent = True
        Me.ButtonFunctionEx6.FunctionKeyProcess = ButtonFunctionEx6_FunctionKeyProcess1
        Me.ButtonFunctionEx6.Location = New System.Drawing.Point(94, 13)
        Me.ButtonFunctionEx6.Name = "ButtonFunctionEx6"
        Me.ButtonFunctionEx6.Scope = Nothing
        Me.ButtonFunctionEx6.Size = New System.Drawing.Size(80, 26)
        Me.ButtonFunctionEx6.TabIndex = 1
        Me.ButtonFunctionEx6.TabStop = False
        Me.ButtonFunctionEx6.Text = "F6 保存"
        Me.ButtonFunctionEx6.UseVisualStyleBackColor = True
        '
        'ButtonFunctionEx5
        '
        Me.ButtonFunctionEx5.ControlName = "データ読込ボタン"
        Me.ButtonFunctionEx5.CurrentWorker = Nothing
        Me.ButtonFunctionEx5.ExplaintText = "入力データの保存ファイルを読み込みます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※ファイル選択画面が表示されますので" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "保存データファイ" & _
                                        "ルを選択して下さい。"
        ButtonFunctionEx5_FunctionKeyProcess1.AutoClickFunctionKeyType = CType(116, GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess.FunctionKeysEnum)
        ButtonFunctionEx5_FunctionKeyProcess1.CanFunctionKeyRaiseEvent = True
        Me.ButtonFunctionEx5.FunctionKeyProcess = ButtonFunctionEx5_FunctionKeyProcess1
        Me.ButtonFunctionEx5.Location = New System.Drawing.Point(8, 13)
        Me.ButtonFunctionEx5.Name = "ButtonFunctionEx5"
        Me.ButtonFunctionEx5.Scope = Nothing
        Me.ButtonFunctionEx5.Size = New System.Drawing.Size(80, 26)
        Me.ButtonFunctionEx5.TabIndex = 0
        Me.ButtonFunctionEx5.TabStop = False
        Me.ButtonFunctionEx5.Text = "F5 読込"
        Me.ButtonFunctionEx5.UseVisualStyleBackColor = True
        '
        'GroupBoxOutputTaniChange
        '
        Me.GroupBoxOutputTaniChange.Controls.Add(Me.ButtonFunctionEx7)
        Me.GroupBoxOutputTaniChange.Location = New System.Drawing.Point(10, 591)
        Me.GroupBoxOutputTaniChange.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxOutputTaniChange.Name = "GroupBoxOutputTaniChange"
        Me.GroupBoxOutputTaniChange.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxOutputTaniChange.Size = New System.Drawing.Size(99, 47)
        Me.GroupBoxOutputTaniChange.TabIndex = 4
        Me.GroupBoxOutputTaniChange.TabStop = False
        Me.GroupBoxOutputTaniChange.Text = "[ 出力 ]"
        '
        'ButtonFunctionEx7
        '
        Me.ButtonFunctionEx7.ControlName = "印刷ボタン"
        Me.ButtonFunctionEx7.CurrentWorker = Nothing
        Me.ButtonFunctionEx7.Enabled = False
        Me.ButtonFunctionEx7.ExplaintText = "計算書を作成してプレビューします。"
        ButtonFunctionEx7_FunctionKeyProcess1.AutoClickFunctionKeyType = CType(113, GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess.FunctionKeysEnum)
        ButtonFunctionEx7_FunctionKeyProcess1.CanFunctionKeyRaiseEvent = True
        Me.ButtonFunctionEx7.FunctionKeyProcess = ButtonFunctionEx7_FunctionKeyProcess1
        Me.ButtonFunctionEx7.Location = New System.Drawing.Point(8, 13)
        Me.ButtonFunctionEx7.Name = "ButtonFunctionEx7"
        Me.ButtonFunctionEx7.Scope = Nothing
        Me.ButtonFunctionEx7.Size = New System.Drawing.Size(80, 26)
        Me.ButtonFunctionEx7.TabIndex = 0
        Me.ButtonFunctionEx7.TabStop = False
        Me.ButtonFunctionEx7.Text = "F2 印刷"
        Me.ButtonFunctionEx7.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.ItemSize = New System.Drawing.Size(180, 26)
        Me.TabControl1.Location = New System.Drawing.Point(10, 120)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(976, 465)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBoxInputBaseDataAndDivLength)
        Me.TabPage1.Location = New System.Drawing.Point(4, 30)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(968, 431)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "1.取付パネル及び腕金構造入力"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.PictureBoxBuzaiLen)
        Me.GroupBox4.Controls.Add(Me.PictureBoxPanelAndArmLen)
        Me.GroupBox4.Location = New System.Drawing.Point(597, 15)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox4.Size = New System.Drawing.Size(363, 408)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "[ 参考図 ]"
        '
        'PictureBoxBuzaiLen
        '
        Me.PictureBoxBuzaiLen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxBuzaiLen.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBoxBuzaiLen.Image = My.Resources.Resources.BuzaiLength_L
        Me.PictureBoxBuzaiLen.Location = New System.Drawing.Point(5, 228)
        Me.PictureBoxBuzaiLen.Name = "PictureBoxBuzaiLen"
        Me.PictureBoxBuzaiLen.Size = New System.Drawing.Size(353, 175)
        Me.PictureBoxBuzaiLen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxBuzaiLen.TabIndex = 0
        Me.PictureBoxBuzaiLen.TabStop = False
        '
        'PictureBoxPanelAndArmLen
        '
        Me.PictureBoxPanelAndArmLen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxPanelAndArmLen.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBoxPanelAndArmLen.Image = My.Resources.Resources.PanelAndArmLength_Funa_L
        Me.PictureBoxPanelAndArmLen.Location = New System.Drawing.Point(5, 15)
        Me.PictureBoxPanelAndArmLen.Name = "PictureBoxPanelAndArmLen"
        Me.PictureBoxPanelAndArmLen.Size = New System.Drawing.Size(353, 217)
        Me.PictureBoxPanelAndArmLen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxPanelAndArmLen.TabIndex = 0
        Me.PictureBoxPanelAndArmLen.TabStop = False
        '
        'GroupBoxInputBaseDataAndDivLength
        '
        Me.GroupBoxInputBaseDataAndDivLength.Controls.Add(Me.TableLayoutPanel4)
        Me.GroupBoxInputBaseDataAndDivLength.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBoxInputBaseDataAndDivLength.Controls.Add(Me.TableLayoutPanel6)
        Me.GroupBoxInputBaseDataAndDivLength.Controls.Add(Me.GroupBoxOption1)
        Me.GroupBoxInputBaseDataAndDivLength.Location = New System.Drawing.Point(8, 16)
        Me.GroupBoxInputBaseDataAndDivLength.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxInputBaseDataAndDivLength.Name = "GroupBoxInputBaseDataAndDivLength"
        Me.GroupBoxInputBaseDataAndDivLength.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxInputBaseDataAndDivLength.Size = New System.Drawing.Size(579, 407)
        Me.GroupBoxInputBaseDataAndDivLength.TabIndex = 0
        Me.GroupBoxInputBaseDataAndDivLength.TabStop = False
        Me.GroupBoxInputBaseDataAndDivLength.Text = "[ パネル寸法及び腕金構造入力 ]"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 4
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.GcNumberExDivideCount, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LabelEx20, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LabelExArmDivideCount, 0, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(382, 155)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 3
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(181, 23)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'LabelEx20
        '
        Me.LabelEx20.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelEx20.Location = New System.Drawing.Point(151, 1)
        Me.LabelEx20.Margin = New System.Windows.Forms.Padding(1)
        Me.LabelEx20.Name = "LabelEx20"
        Me.LabelEx20.Size = New System.Drawing.Size(30, 20)
        Me.LabelEx20.TabIndex = 2
        Me.LabelEx20.Text = "[割]"
        Me.LabelEx20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelExArmDivideCount
        '
        Me.LabelExArmDivideCount.Location = New System.Drawing.Point(0, 0)
        Me.LabelExArmDivideCount.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelExArmDivideCount.Name = "LabelExArmDivideCount"
        Me.LabelExArmDivideCount.Size = New System.Drawing.Size(80, 22)
        Me.LabelExArmDivideCount.TabIndex = 0
        Me.LabelExArmDivideCount.Text = "腕金分割数"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.GcComboBoxExKType, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.GcComboBoxExKSuiheiType, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.GcTextBoxExPanelNo, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GcComboBoxExArmType, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.LabelEx8, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LabelExArmType, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.LabelExKSuiheiType, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.LabelExKType, 0, 4)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(9, 28)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 8
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(230, 93)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'LabelEx8
        '
        Me.LabelEx8.Location = New System.Drawing.Point(0, 0)
        Me.LabelEx8.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelEx8.Name = "LabelEx8"
        Me.LabelEx8.Size = New System.Drawing.Size(110, 22)
        Me.LabelEx8.TabIndex = 0
        Me.LabelEx8.Text = "取付パネル№"
        '
        'LabelExArmType
        '
        Me.LabelExArmType.Location = New System.Drawing.Point(0, 23)
        Me.LabelExArmType.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelExArmType.Name = "LabelExArmType"
        Me.LabelExArmType.Size = New System.Drawing.Size(110, 22)
        Me.LabelExArmType.TabIndex = 2
        Me.LabelExArmType.Text = "腕金形状"
        '
        'LabelExKSuiheiType
        '
        Me.LabelExKSuiheiType.Location = New System.Drawing.Point(0, 69)
        Me.LabelExKSuiheiType.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelExKSuiheiType.Name = "LabelExKSuiheiType"
        Me.LabelExKSuiheiType.Size = New System.Drawing.Size(110, 22)
        Me.LabelExKSuiheiType.TabIndex = 6
        Me.LabelExKSuiheiType.Text = "平面水平材"
        '
        'LabelExKType
        '
        Me.LabelExKType.Location = New System.Drawing.Point(0, 46)
        Me.LabelExKType.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelExKType.Name = "LabelExKType"
        Me.LabelExKType.Size = New System.Drawing.Size(110, 22)
        Me.LabelExKType.TabIndex = 4
        Me.LabelExKType.Text = "結構タイプ"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 4
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.LabelEx19, 2, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.LabelEx18, 2, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.GcNumberExArmTopWidth_Ad, 1, 12)
        Me.TableLayoutPanel6.Controls.Add(Me.LabelEx9, 2, 10)
        Me.TableLayoutPanel6.Controls.Add(Me.LabelEx7, 2, 12)
        Me.TableLayoutPanel6.Controls.Add(Me.GcNumberExArmLength_L, 1, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.GcNumberExArmTopHeight_Ah, 1, 16)
        Me.TableLayoutPanel6.Controls.Add(Me.GcNumberExPanelHeight_H, 1, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.LabelExArmTopWidth_Ad, 0, 12)
        Me.TableLayoutPanel6.Controls.Add(Me.GcNumberExArmTopWidth_Aw, 1, 14)
        Me.TableLayoutPanel6.Controls.Add(Me.GcNumberExVHeight_Vh, 1, 10)
        Me.TableLayoutPanel6.Controls.Add(Me.LabelExPanelHeight_H, 0, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.LabelEx17, 2, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.LabelExArmLength_L, 0, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.GcNumberExPanelWidth_Bd, 1, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.LabelExArmTopHeigth_Ah, 0, 16)
        Me.TableLayoutPanel6.Controls.Add(Me.LabelEx16, 2, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.LabelExArmTopWidth_Aw, 0, 14)
        Me.TableLayoutPanel6.Controls.Add(Me.LabelExVHeigth_Vh, 0, 10)
        Me.TableLayoutPanel6.Controls.Add(Me.GcNumberExPanelWidth_Bu, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.LabelExPanelWidth_Bd, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.LabelEx5, 2, 14)
        Me.TableLayoutPanel6.Controls.Add(Me.LabelEx6, 2, 16)
        Me.TableLayoutPanel6.Controls.Add(Me.LabelExVGaishiType, 0, 8)
        Me.TableLayoutPanel6.Controls.Add(Me.GcComboBoxExVGaishiType, 1, 8)
        Me.TableLayoutPanel6.Controls.Add(Me.LabelExPanelWidth_Bu, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.LabelExArmHeigth_Gh, 0, 18)
        Me.TableLayoutPanel6.Controls.Add(Me.GcNumberExArmHeight_Gh, 1, 18)
        Me.TableLayoutPanel6.Controls.Add(Me.LabelEx4, 2, 18)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(11, 132)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 20
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(220, 231)
        Me.TableLayoutPanel6.TabIndex = 1
        '
        'LabelEx19
        '
        Me.LabelEx19.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelEx19.Location = New System.Drawing.Point(181, 70)
        Me.LabelEx19.Margin = New System.Windows.Forms.Padding(1)
        Me.LabelEx19.Name = "LabelEx19"
        Me.LabelEx19.Size = New System.Drawing.Size(38, 20)
        Me.LabelEx19.TabIndex = 11
        Me.LabelEx19.Text = "[m]"
        Me.LabelEx19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEx18
        '
        Me.LabelEx18.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelEx18.Location = New System.Drawing.Point(181, 47)
        Me.LabelEx18.Margin = New System.Windows.Forms.Padding(1)
        Me.LabelEx18.Name = "LabelEx18"
        Me.LabelEx18.Size = New System.Drawing.Size(38, 20)
        Me.LabelEx18.TabIndex = 8
        Me.LabelEx18.Text = "[m]"
        Me.LabelEx18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEx9
        '
        Me.LabelEx9.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelEx9.Location = New System.Drawing.Point(181, 116)
        Me.LabelEx9.Margin = New System.Windows.Forms.Padding(1)
        Me.LabelEx9.Name = "LabelEx9"
        Me.LabelEx9.Size = New System.Drawing.Size(38, 20)
        Me.LabelEx9.TabIndex = 16
        Me.LabelEx9.Text = "[m]"
        Me.LabelEx9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEx7
        '
        Me.LabelEx7.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelEx7.Location = New System.Drawing.Point(181, 139)
        Me.LabelEx7.Margin = New System.Windows.Forms.Padding(1)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.Size = New System.Drawing.Size(38, 20)
        Me.LabelEx7.TabIndex = 19
        Me.LabelEx7.Text = "[m]"
        Me.LabelEx7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelExArmTopWidth_Ad
        '
        Me.LabelExArmTopWidth_Ad.Location = New System.Drawing.Point(0, 138)
        Me.LabelExArmTopWidth_Ad.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelExArmTopWidth_Ad.Name = "LabelExArmTopWidth_Ad"
        Me.LabelExArmTopWidth_Ad.Size = New System.Drawing.Size(110, 22)
        Me.LabelExArmTopWidth_Ad.TabIndex = 17
        Me.LabelExArmTopWidth_Ad.Text = "腕金先端幅 Ad"
        '
        'LabelExPanelHeight_H
        '
        Me.LabelExPanelHeight_H.Location = New System.Drawing.Point(0, 46)
        Me.LabelExPanelHeight_H.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelExPanelHeight_H.Name = "LabelExPanelHeight_H"
        Me.LabelExPanelHeight_H.Size = New System.Drawing.Size(110, 22)
        Me.LabelExPanelHeight_H.TabIndex = 6
        Me.LabelExPanelHeight_H.Text = "パネル高 H"
        '
        'LabelEx17
        '
        Me.LabelEx17.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelEx17.Location = New System.Drawing.Point(181, 24)
        Me.LabelEx17.Margin = New System.Windows.Forms.Padding(1)
        Me.LabelEx17.Name = "LabelEx17"
        Me.LabelEx17.Size = New System.Drawing.Size(38, 20)
        Me.LabelEx17.TabIndex = 5
        Me.LabelEx17.Text = "[m]"
        Me.LabelEx17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelExArmLength_L
        '
        Me.LabelExArmLength_L.Location = New System.Drawing.Point(0, 69)
        Me.LabelExArmLength_L.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelExArmLength_L.Name = "LabelExArmLength_L"
        Me.LabelExArmLength_L.Size = New System.Drawing.Size(110, 22)
        Me.LabelExArmLength_L.TabIndex = 9
        Me.LabelExArmLength_L.Text = "腕金長さ AL"
        '
        'LabelExArmTopHeigth_Ah
        '
        Me.LabelExArmTopHeigth_Ah.Location = New System.Drawing.Point(0, 184)
        Me.LabelExArmTopHeigth_Ah.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelExArmTopHeigth_Ah.Name = "LabelExArmTopHeigth_Ah"
        Me.LabelExArmTopHeigth_Ah.Size = New System.Drawing.Size(110, 22)
        Me.LabelExArmTopHeigth_Ah.TabIndex = 23
        Me.LabelExArmTopHeigth_Ah.Text = "腕金支持点高 Ah"
        '
        'LabelEx16
        '
        Me.LabelEx16.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelEx16.Location = New System.Drawing.Point(181, 1)
        Me.LabelEx16.Margin = New System.Windows.Forms.Padding(1)
        Me.LabelEx16.Name = "LabelEx16"
        Me.LabelEx16.Size = New System.Drawing.Size(38, 20)
        Me.LabelEx16.TabIndex = 2
        Me.LabelEx16.Text = "[m]"
        Me.LabelEx16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelExArmTopWidth_Aw
        '
        Me.LabelExArmTopWidth_Aw.Location = New System.Drawing.Point(0, 161)
        Me.LabelExArmTopWidth_Aw.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelExArmTopWidth_Aw.Name = "LabelExArmTopWidth_Aw"
        Me.LabelExArmTopWidth_Aw.Size = New System.Drawing.Size(110, 22)
        Me.LabelExArmTopWidth_Aw.TabIndex = 20
        Me.LabelExArmTopWidth_Aw.Text = "腕金支持点幅 Aw"
        '
        'LabelExVHeigth_Vh
        '
        Me.LabelExVHeigth_Vh.Location = New System.Drawing.Point(0, 115)
        Me.LabelExVHeigth_Vh.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelExVHeigth_Vh.Name = "LabelExVHeigth_Vh"
        Me.LabelExVHeigth_Vh.Size = New System.Drawing.Size(110, 22)
        Me.LabelExVHeigth_Vh.TabIndex = 14
        Me.LabelExVHeigth_Vh.Text = "V吊高 Vh"
        '
        'LabelExPanelWidth_Bd
        '
        Me.LabelExPanelWidth_Bd.Location = New System.Drawing.Point(0, 23)
        Me.LabelExPanelWidth_Bd.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelExPanelWidth_Bd.Name = "LabelExPanelWidth_Bd"
        Me.LabelExPanelWidth_Bd.Size = New System.Drawing.Size(110, 22)
        Me.LabelExPanelWidth_Bd.TabIndex = 3
        Me.LabelExPanelWidth_Bd.Text = "パネル幅 Bd"
        '
        'LabelEx5
        '
        Me.LabelEx5.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelEx5.Location = New System.Drawing.Point(181, 162)
        Me.LabelEx5.Margin = New System.Windows.Forms.Padding(1)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.Size = New System.Drawing.Size(38, 20)
        Me.LabelEx5.TabIndex = 22
        Me.LabelEx5.Text = "[m]"
        Me.LabelEx5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEx6
        '
        Me.LabelEx6.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelEx6.Location = New System.Drawing.Point(181, 185)
        Me.LabelEx6.Margin = New System.Windows.Forms.Padding(1)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.Size = New System.Drawing.Size(38, 20)
        Me.LabelEx6.TabIndex = 25
        Me.LabelEx6.Text = "[m]"
        Me.LabelEx6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelExVGaishiType
        '
        Me.LabelExVGaishiType.Location = New System.Drawing.Point(0, 92)
        Me.LabelExVGaishiType.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelExVGaishiType.Name = "LabelExVGaishiType"
        Me.LabelExVGaishiType.Size = New System.Drawing.Size(110, 22)
        Me.LabelExVGaishiType.TabIndex = 12
        Me.LabelExVGaishiType.Text = "V吊がいしタイプ"
        '
        'LabelExPanelWidth_Bu
        '
        Me.LabelExPanelWidth_Bu.Location = New System.Drawing.Point(0, 0)
        Me.LabelExPanelWidth_Bu.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelExPanelWidth_Bu.Name = "LabelExPanelWidth_Bu"
        Me.LabelExPanelWidth_Bu.Size = New System.Drawing.Size(110, 22)
        Me.LabelExPanelWidth_Bu.TabIndex = 0
        Me.LabelExPanelWidth_Bu.Text = "パネル幅 Bu"
        '
        'LabelExArmHeigth_Gh
        '
        Me.LabelExArmHeigth_Gh.Location = New System.Drawing.Point(0, 207)
        Me.LabelExArmHeigth_Gh.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelExArmHeigth_Gh.Name = "LabelExArmHeigth_Gh"
        Me.LabelExArmHeigth_Gh.Size = New System.Drawing.Size(110, 22)
        Me.LabelExArmHeigth_Gh.TabIndex = 26
        Me.LabelExArmHeigth_Gh.Text = "腕金跳上り高 Gh"
        '
        'LabelEx4
        '
        Me.LabelEx4.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelEx4.Location = New System.Drawing.Point(181, 208)
        Me.LabelEx4.Margin = New System.Windows.Forms.Padding(1)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.Size = New System.Drawing.Size(38, 20)
        Me.LabelEx4.TabIndex = 28
        Me.LabelEx4.Text = "[m]"
        Me.LabelEx4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Location = New System.Drawing.Point(4, 30)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(968, 431)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "2.腕金部材・ボルト入力"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox6.Controls.Add(Me.GcMultiRowEx2)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBox6.Size = New System.Drawing.Size(952, 417)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "[ 腕金部材及びボルト入力 ]"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 7
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.LabelEx3, 4, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LabelEx1, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LabelEx2, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.GcTextBoxExDisplayArmTypeName, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.GcTextBoxExDisplayDivideCount, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.ButtonExSankouBuzaiFugoShow, 6, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(5, 18)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(942, 25)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'LabelEx3
        '
        Me.LabelEx3.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx3.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelEx3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelEx3.Location = New System.Drawing.Point(381, 1)
        Me.LabelEx3.Margin = New System.Windows.Forms.Padding(1)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.Size = New System.Drawing.Size(38, 20)
        Me.LabelEx3.TabIndex = 4
        Me.LabelEx3.Text = "[割]"
        Me.LabelEx3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEx1
        '
        Me.LabelEx1.Location = New System.Drawing.Point(0, 0)
    End Sub

End Class
