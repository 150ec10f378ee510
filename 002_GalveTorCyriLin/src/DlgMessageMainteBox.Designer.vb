<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgMessageMainteBox
    Inherits GalveTor.CyriLin.MainteBoxBaseEx

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.components = New System.ComponentModel.Container()
        Dim FieldControlMappingCollectionItem1 As GalveTor.GsData.IxneLia.FieldControlMappingCollectionItem = New GalveTor.GsData.IxneLia.FieldControlMappingCollectionItem()
        Dim FunctionKeyProcess1 As GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess = New GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess()
        Dim FunctionKeyProcess2 As GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess = New GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess()
        Dim FunctionKeyProcess3 As GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess = New GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess()
        Dim FunctionKeyProcess4 As GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess = New GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess()
        Me.GroupBoxEx1 = New GalveTor.Win.Forms.ObtaTra.GroupBoxEx()
        Me.LabelEx1 = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.GcTextBoxExMessageCd = New GalveTor.Win.Forms.ValroRo.GcTextBoxEx(Me.components)
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.ButtonFunctionExSaveDataAndSaveToBinary = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.ButtonFunctionExExit = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.ButtonFunctionExSaveDataAndSaveToBinary2 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.GcMultiRowEx1 = New GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx()
        Me.MrMessageMainteBox1 = New GalveTor.CyriLin.MrMessageMainteBox()
        Me.ButtonFunctionEx1 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.ButtonFunctionEx2 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.ButtonFunctionEx3 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.ButtonFunctionEx4 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.ButtonFunctionExEnumCodeOutput = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.GroupBoxEx2 = New GalveTor.Win.Forms.ObtaTra.GroupBoxEx()
        Me.RadioButtonEx3 = New GalveTor.Win.Forms.ObtaTra.RadioButtonEx()
        Me.RadioButtonEx2 = New GalveTor.Win.Forms.ObtaTra.RadioButtonEx()
        Me.RadioButtonEx1 = New GalveTor.Win.Forms.ObtaTra.RadioButtonEx()
        Me.GroupBoxEx3 = New GalveTor.Win.Forms.ObtaTra.GroupBoxEx()
        Me.FieldConditionMapping1 = New GalveTor.GsData.IxneLia.FieldConditionMapping()
        CType(Me.GcTextBoxExMessageCd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxEx1.SuspendLayout()
        CType(Me.GcMultiRowEx1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxEx2.SuspendLayout()
        Me.GroupBoxEx3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxEx1
        '
        Me.GroupBoxEx1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxEx1.Controls.Add(Me.GcTextBoxExMessageCd)
        Me.GroupBoxEx1.Controls.Add(Me.LabelEx1)
        Me.GroupBoxEx1.Location = New System.Drawing.Point(14, 12)
        Me.GroupBoxEx1.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxEx1.Name = "GroupBoxEx1"
        Me.GroupBoxEx1.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxEx1.Size = New System.Drawing.Size(866, 46)
        Me.GroupBoxEx1.TabIndex = 0
        Me.GroupBoxEx1.TabStop = False
        Me.GroupBoxEx1.Text = "[ 検索条件 ]"
        '
        'LabelEx1
        '
        Me.LabelEx1.Location = New System.Drawing.Point(8, 15)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(80, 20)
        Me.LabelEx1.TabIndex = 0
        Me.LabelEx1.Text = "MSG_CODE"
        '
        'GcTextBoxExMessageCd
        '
        Me.GcTextBoxExMessageCd.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcTextBoxExMessageCd.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.GcTextBoxExMessageCd.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.GcTextBoxExMessageCd.Format = "A9"
        Me.GcTextBoxExMessageCd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GcTextBoxExMessageCd.Location = New System.Drawing.Point(89, 15)
        Me.GcTextBoxExMessageCd.MaxLength = 6
        Me.GcTextBoxExMessageCd.Name = "GcTextBoxExMessageCd"
        Me.GcTextBoxExMessageCd.Scope = Nothing
        Me.GcShortcut1.SetShortcuts(Me.GcTextBoxExMessageCd, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {CType(Me.GcTextBoxExMessageCd, Object)}, New String() {"ShortcutClear"}))
        Me.GcTextBoxExMessageCd.Size = New System.Drawing.Size(100, 20)
        Me.GcTextBoxExMessageCd.TabIndex = 1
        '
        'GcShortcut1
        '
        Me.GcShortcut1.BlockKeyMessage = False
        '
        'ButtonFunctionExSaveDataAndSaveToBinary
        '
        Me.ButtonFunctionExSaveDataAndSaveToBinary.CurrentWorker = Nothing
        Me.ButtonFunctionExSaveDataAndSaveToBinary.Location = New System.Drawing.Point(134, 17)
        Me.ButtonFunctionExSaveDataAndSaveToBinary.Name = "ButtonFunctionExSaveDataAndSaveToBinary"
        Me.ButtonFunctionExSaveDataAndSaveToBinary.Scope = Nothing
        Me.ButtonFunctionExSaveDataAndSaveToBinary.Size = New System.Drawing.Size(85, 26)
        Me.ButtonFunctionExSaveDataAndSaveToBinary.TabIndex = 2
        Me.ButtonFunctionExSaveDataAndSaveToBinary.Text = "保存"
        Me.ButtonFunctionExSaveDataAndSaveToBinary.UseVisualStyleBackColor = True
        '
        'ButtonFunctionExExit
        '
        Me.ButtonFunctionExExit.CurrentWorker = Nothing
        Me.ButtonFunctionExExit.Location = New System.Drawing.Point(225, 17)
        Me.ButtonFunctionExExit.Name = "ButtonFunctionExExit"
        Me.ButtonFunctionExExit.Scope = Nothing
        Me.ButtonFunctionExExit.Size = New System.Drawing.Size(85, 26)
        Me.ButtonFunctionExExit.TabIndex = 2
        Me.ButtonFunctionExExit.Text = "閉じる"
        Me.ButtonFunctionExExit.UseVisualStyleBackColor = True
        '
        'ButtonFunctionExSaveDataAndSaveToBinary2
        '
        Me.ButtonFunctionExSaveDataAndSaveToBinary2.CurrentWorker = Nothing
        Me.ButtonFunctionExSaveDataAndSaveToBinary2.Location = New System.Drawing.Point(8, 17)
        Me.ButtonFunctionExSaveDataAndSaveToBinary2.Name = "ButtonFunctionExSaveDataAndSaveToBinary2"
        Me.ButtonFunctionExSaveDataAndSaveToBinary2.Scope = Nothing
        Me.ButtonFunctionExSaveDataAndSaveToBinary2.Size = New System.Drawing.Size(120, 26)
        Me.ButtonFunctionExSaveDataAndSaveToBinary2.TabIndex = 3
        Me.ButtonFunctionExSaveDataAndSaveToBinary2.Text = "名前を付けて保存"
        Me.ButtonFunctionExSaveDataAndSaveToBinary2.UseVisualStyleBackColor = True
        '
        'GcMultiRowEx1
        '
        Me.GcMultiRowEx1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GcMultiRowEx1.DragDropFileExtensionFormat = Nothing
        Me.GcMultiRowEx1.DragDropReorderingSetting = New GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting
        Me.GcMultiRowEx1.FreezeLines = New GrapeCity.Win.MultiRow.FreezeLines(New GrapeCity.Win.MultiRow.Line(CType(6, GrapeCity.Win.MultiRow.LineStyle), System.Drawing.Color.DimGray))
        Me.GcMultiRowEx1.Location = New System.Drawing.Point(12, 66)
        Me.GcMultiRowEx1.Name = "GcMultiRowEx1"
        Me.GcMultiRowEx1.Scope = Nothing
        Me.GcMultiRowEx1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GcMultiRowEx1.Size = New System.Drawing.Size(870, 256)
        Me.GcMultiRowEx1.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.GcMultiRowEx1.TabIndex = 1
        Me.GcMultiRowEx1.Template = Me.MrMessageMainteBox1
        Me.GcMultiRowEx1.Text = "GcMultiRowEx1"
        '
        'ButtonFunctionEx1
        '
        Me.ButtonFunctionEx1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonFunctionEx1.CurrentWorker = Nothing
        FunctionKeyProcess1.AutoClickFunctionKeyType = GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess.FunctionKeysEnum.F5
        FunctionKeyProcess1.CanFunctionKeyRaiseEvent = True
        Me.ButtonFunctionEx1.FunctionKeyProcess = FunctionKeyProcess1
        Me.ButtonFunctionEx1.Location = New System.Drawing.Point(12, 328)
        Me.ButtonFunctionEx1.Name = "ButtonFunctionEx1"
        Me.ButtonFunctionEx1.Scope = Nothing
        Me.ButtonFunctionEx1.Size = New System.Drawing.Size(85, 26)
        Me.ButtonFunctionEx1.TabIndex = 2
        Me.ButtonFunctionEx1.Text = "行追加(&F5)"
        Me.ButtonFunctionEx1.UseVisualStyleBackColor = True
        '
        'ButtonFunctionEx2
        '
        Me.ButtonFunctionEx2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonFunctionEx2.CurrentWorker = Nothing
        FunctionKeyProcess2.AutoClickFunctionKeyType = GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess.FunctionKeysEnum.F6
        FunctionKeyProcess2.CanFunctionKeyRaiseEvent = True
        Me.ButtonFunctionEx2.FunctionKeyProcess = FunctionKeyProcess2
        Me.ButtonFunctionEx2.Location = New System.Drawing.Point(103, 328)
        Me.ButtonFunctionEx2.Name = "ButtonFunctionEx2"
        Me.ButtonFunctionEx2.Scope = Nothing
        Me.ButtonFunctionEx2.Size = New System.Drawing.Size(85, 26)
        Me.ButtonFunctionEx2.TabIndex = 2
        Me.ButtonFunctionEx2.Text = "行複写(&F6)"
        Me.ButtonFunctionEx2.UseVisualStyleBackColor = True
        '
        'ButtonFunctionEx3
        '
        Me.ButtonFunctionEx3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonFunctionEx3.CurrentWorker = Nothing
        FunctionKeyProcess3.AutoClickFunctionKeyType = GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess.FunctionKeysEnum.F7
        FunctionKeyProcess3.CanFunctionKeyRaiseEvent = True
        Me.ButtonFunctionEx3.FunctionKeyProcess = FunctionKeyProcess3
        Me.ButtonFunctionEx3.Location = New System.Drawing.Point(194, 328)
        Me.ButtonFunctionEx3.Name = "ButtonFunctionEx3"
        Me.ButtonFunctionEx3.Scope = Nothing
        Me.ButtonFunctionEx3.Size = New System.Drawing.Size(85, 26)
        Me.ButtonFunctionEx3.TabIndex = 2
        Me.ButtonFunctionEx3.Text = "行削除(&F7)"
        Me.ButtonFunctionEx3.UseVisualStyleBackColor = True
        '
        'ButtonFunctionEx4
        '
        Me.ButtonFunctionEx4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonFunctionEx4.CurrentWorker = Nothing
        FunctionKeyProcess4.AutoClickFunctionKeyType = GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess.FunctionKeysEnum.F8
        FunctionKeyProcess4.CanFunctionKeyRaiseEvent = True
        Me.ButtonFunctionEx4.FunctionKeyProcess = FunctionKeyProcess4
        Me.ButtonFunctionEx4.Location = New System.Drawing.Point(285, 328)
        Me.ButtonFunctionEx4.Name = "ButtonFunctionEx4"
        Me.ButtonFunctionEx4.Scope = Nothing
        Me.ButtonFunctionEx4.Size = New System.Drawing.Size(85, 26)
        Me.ButtonFunctionEx4.TabIndex = 2
        Me.ButtonFunctionEx4.Text = "編集取消(&F8)"
        Me.ButtonFunctionEx4.UseVisualStyleBackColor = True
        '
        'ButtonFunctionExEnumCodeOutput
        '
        Me.ButtonFunctionExEnumCodeOutput.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonFunctionExEnumCodeOutput.CurrentWorker = Nothing
        Me.ButtonFunctionExEnumCodeOutput.Location = New System.Drawing.Point(186, 18)
        Me.ButtonFunctionExEnumCodeOutput.Name = "ButtonFunctionExEnumCodeOutput"
        Me.ButtonFunctionExEnumCodeOutput.Scope = Nothing
        Me.ButtonFunctionExEnumCodeOutput.Size = New System.Drawing.Size(85, 26)
        Me.ButtonFunctionExEnumCodeOutput.TabIndex = 2
        Me.ButtonFunctionExEnumCodeOutput.Text = "出力"
        Me.ButtonFunctionExEnumCodeOutput.UseVisualStyleBackColor = True
        '
        'GroupBoxEx2
        '
        Me.GroupBoxEx2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxEx2.Controls.Add(Me.RadioButtonEx3)
        Me.GroupBoxEx2.Controls.Add(Me.RadioButtonEx2)
        Me.GroupBoxEx2.Controls.Add(Me.RadioButtonEx1)
        Me.GroupBoxEx2.Controls.Add(Me.ButtonFunctionExEnumCodeOutput)
        Me.GroupBoxEx2.Location = New System.Drawing.Point(12, 360)
        Me.GroupBoxEx2.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxEx2.Name = "GroupBoxEx2"
        Me.GroupBoxEx2.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxEx2.Size = New System.Drawing.Size(277, 51)
        Me.GroupBoxEx2.TabIndex = 3
        Me.GroupBoxEx2.TabStop = False
        Me.GroupBoxEx2.Text = "[ 列挙値記述出力 ]"
        '
        'RadioButtonEx3
        '
        Me.RadioButtonEx3.AutoSize = True
        Me.RadioButtonEx3.Location = New System.Drawing.Point(114, 23)
        Me.RadioButtonEx3.Name = "RadioButtonEx3"
        Me.RadioButtonEx3.Scope = Nothing
        Me.RadioButtonEx3.Size = New System.Drawing.Size(59, 16)
        Me.RadioButtonEx3.TabIndex = 3
        Me.RadioButtonEx3.Text = "選択中"
        Me.RadioButtonEx3.UseVisualStyleBackColor = True
        '
        'RadioButtonEx2
        '
        Me.RadioButtonEx2.AutoSize = True
        Me.RadioButtonEx2.Location = New System.Drawing.Point(61, 23)
        Me.RadioButtonEx2.Name = "RadioButtonEx2"
        Me.RadioButtonEx2.Scope = Nothing
        Me.RadioButtonEx2.Size = New System.Drawing.Size(47, 16)
        Me.RadioButtonEx2.TabIndex = 3
        Me.RadioButtonEx2.Text = "差分"
        Me.RadioButtonEx2.UseVisualStyleBackColor = True
        '
        'RadioButtonEx1
        '
        Me.RadioButtonEx1.AutoSize = True
        Me.RadioButtonEx1.Checked = True
        Me.RadioButtonEx1.Location = New System.Drawing.Point(8, 23)
        Me.RadioButtonEx1.Name = "RadioButtonEx1"
        Me.RadioButtonEx1.Scope = Nothing
        Me.RadioButtonEx1.Size = New System.Drawing.Size(47, 16)
        Me.RadioButtonEx1.TabIndex = 3
        Me.RadioButtonEx1.TabStop = True
        Me.RadioButtonEx1.Text = "全て"
        Me.RadioButtonEx1.UseVisualStyleBackColor = True
        '
        'GroupBoxEx3
        '
        Me.GroupBoxEx3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxEx3.Controls.Add(Me.ButtonFunctionExSaveDataAndSaveToBinary2)
        Me.GroupBoxEx3.Controls.Add(Me.ButtonFunctionExSaveDataAndSaveToBinary)
        Me.GroupBoxEx3.Controls.Add(Me.ButtonFunctionExExit)
        Me.GroupBoxEx3.Location = New System.Drawing.Point(564, 360)
        Me.GroupBoxEx3.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxEx3.Name = "GroupBoxEx3"
        Me.GroupBoxEx3.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxEx3.Size = New System.Drawing.Size(316, 51)
        Me.GroupBoxEx3.TabIndex = 4
        Me.GroupBoxEx3.TabStop = False
        '
        'FieldConditionMapping1
        '
        FieldControlMappingCollectionItem1.Condition = GalveTor.GsData.IxneLia.ConditionEnum.EnumCondition.IsEqual
        FieldControlMappingCollectionItem1.Control = Me.GcTextBoxExMessageCd
        FieldControlMappingCollectionItem1.ControlValuePropertyName = "Text"
        FieldControlMappingCollectionItem1.FieldName = New String() {"MessageCd"}
        Me.FieldConditionMapping1.FieldControlMappingList.Add(FieldControlMappingCollectionItem1)
        '
        'DlgMessageMainteBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(894, 423)
        Me.Controls.Add(Me.GroupBoxEx3)
        Me.Controls.Add(Me.GroupBoxEx2)
        Me.Controls.Add(Me.ButtonFunctionEx4)
        Me.Controls.Add(Me.ButtonFunctionEx3)
        Me.Controls.Add(Me.ButtonFunctionEx2)
        Me.Controls.Add(Me.ButtonFunctionEx1)
        Me.Controls.Add(Me.GcMultiRowEx1)
        Me.Controls.Add(Me.GroupBoxEx1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "DlgMessageMainteBox"
        Me.Text = "PLCメッセージメンテナンス：MyMessage.MessageTable"
        CType(Me.GcTextBoxExMessageCd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxEx1.ResumeLayout(False)
        CType(Me.GcMultiRowEx1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxEx2.ResumeLayout(False)
        Me.GroupBoxEx2.PerformLayout()
        Me.GroupBoxEx3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBoxEx1 As GalveTor.Win.Forms.ObtaTra.GroupBoxEx
    Friend WithEvents LabelEx1 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents GcTextBoxExMessageCd As GalveTor.Win.Forms.ValroRo.GcTextBoxEx
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcMultiRowEx1 As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx
    Friend WithEvents ButtonFunctionEx1 As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents ButtonFunctionEx2 As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents ButtonFunctionEx3 As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents ButtonFunctionEx4 As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents ButtonFunctionExSaveDataAndSaveToBinary As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents ButtonFunctionExExit As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents ButtonFunctionExEnumCodeOutput As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents GroupBoxEx2 As GalveTor.Win.Forms.ObtaTra.GroupBoxEx
    Friend WithEvents GroupBoxEx3 As GalveTor.Win.Forms.ObtaTra.GroupBoxEx
    Friend WithEvents RadioButtonEx3 As GalveTor.Win.Forms.ObtaTra.RadioButtonEx
    Friend WithEvents RadioButtonEx2 As GalveTor.Win.Forms.ObtaTra.RadioButtonEx
    Friend WithEvents RadioButtonEx1 As GalveTor.Win.Forms.ObtaTra.RadioButtonEx
    Friend WithEvents MrMessageMainteBox1 As GalveTor.CyriLin.MrMessageMainteBox
    Friend WithEvents FieldConditionMapping1 As GalveTor.GsData.IxneLia.FieldConditionMapping
    Friend WithEvents ButtonFunctionExSaveDataAndSaveToBinary2 As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx

End Class
