<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgWireMainteBox
    Inherits GalveTor.CyriLin.MainteBoxBaseEx

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DragDropReorderingSetting17 As New Global.GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting()
        Dim FieldControlMappingCollectionItem1 As New Global.GalveTor.GsData.IxneLia.FieldControlMappingCollectionItem()
        Dim FunctionKeyProcess5 As New Global.GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess()
        Dim FunctionKeyProcess6 As New Global.GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess()
        Dim FunctionKeyProcess7 As New Global.GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess()
        Dim FunctionKeyProcess8 As New Global.GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess()
        Me.GcTextBoxExSearchText = New GalveTor.Win.Forms.ValroRo.GcTextBoxEx(Me.components)
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.FieldConditionMapping1 = New GalveTor.GsData.IxneLia.FieldConditionMapping()
        Me.GroupBoxEx1 = New GalveTor.Win.Forms.ObtaTra.GroupBoxEx()
        Me.GroupBoxEx3 = New GalveTor.Win.Forms.ObtaTra.GroupBoxEx()
        Me.ButtonEx2 = New GalveTor.Win.Forms.ObtaTra.ButtonEx()
        Me.ButtonEx1 = New GalveTor.Win.Forms.ObtaTra.ButtonEx()
        Me.GroupBoxEx2 = New GalveTor.Win.Forms.ObtaTra.GroupBoxEx()
        Me.ButtonFunctionEx4 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.ButtonFunctionEx3 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.ButtonFunctionEx2 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.ButtonFunctionEx1 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.GcMultiRowEx1 = New GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx()
        Me.MrWireMaiteBoxNewGcNumberCellEx1 = New GalveTor.CyriLin.MrWireMaiteBoxNewGcNumberCellEx()
        Me.MrWireMainteBox1 = New GalveTor.CyriLin.MrWireMainteBox()
        CType(Me.GcTextBoxExSearchText, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxEx1.SuspendLayout()
        Me.GroupBoxEx3.SuspendLayout()
        Me.GroupBoxEx2.SuspendLayout()
        CType(Me.GcMultiRowEx1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GcTextBoxExSearchText
        '
        Me.GcTextBoxExSearchText.AcceptsCrLf = CType(1, GrapeCity.Win.Editors.CrLfMode)
        Me.GcTextBoxExSearchText.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.GcTextBoxExSearchText.Format = "^Ｔ"
        Me.GcTextBoxExSearchText.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.GcTextBoxExSearchText.Location = New System.Drawing.Point(9, 19)
        Me.GcTextBoxExSearchText.Name = "GcTextBoxExSearchText"
        Me.GcTextBoxExSearchText.Scope = Nothing
        Me.GcTextBoxExSearchText.Size = New System.Drawing.Size(248, 22)
        Me.GcTextBoxExSearchText.TabIndex = 0
        FieldControlMappingCollectionItem1.Condition = Global.GalveTor.GsData.IxneLia.ConditionEnum.EnumCondition.IsKeyWordMatch
        FieldControlMappingCollectionItem1.Control = Me.GcTextBoxExSearchText
        FieldControlMappingCollectionItem1.ControlValuePropertyName = "Text"
        FieldControlMappingCollectionItem1.FieldName = New String() {"種別+SenshuTypeName"}
        Me.FieldConditionMapping1.FieldControlMappingList.Add(FieldControlMappingCollectionItem1)
        '
        'GroupBoxEx1
        '
        Me.GroupBoxEx1.Controls.Add(Me.GcTextBoxExSearchText)
        Me.GroupBoxEx1.Location = New System.Drawing.Point(14, 12)
        Me.GroupBoxEx1.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxEx1.Name = "GroupBoxEx1"
        Me.GroupBoxEx1.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxEx1.Size = New System.Drawing.Size(901, 49)
        Me.GroupBoxEx1.TabIndex = 4
        Me.GroupBoxEx1.TabStop = False
        Me.GroupBoxEx1.Text = "[ 検索条件(種別線種) ]"
        '
        'GroupBoxEx3
        '
        Me.GroupBoxEx3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxEx3.Controls.Add(Me.ButtonEx2)
        Me.GroupBoxEx3.Controls.Add(Me.ButtonEx1)
        Me.GroupBoxEx3.Location = New System.Drawing.Point(721, 456)
        Me.GroupBoxEx3.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxEx3.Name = "GroupBoxEx3"
        Me.GroupBoxEx3.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxEx3.Size = New System.Drawing.Size(194, 54)
        Me.GroupBoxEx3.TabIndex = 6
        Me.GroupBoxEx3.TabStop = False
        '
        'ButtonEx2
        '
        Me.ButtonEx2.CurrentWorker = Nothing
        Me.ButtonEx2.Location = New System.Drawing.Point(100, 18)
        Me.ButtonEx2.Name = "ButtonEx2"
        Me.ButtonEx2.Scope = Nothing
        Me.ButtonEx2.Size = New System.Drawing.Size(85, 26)
        Me.ButtonEx2.TabIndex = 1
        Me.ButtonEx2.Text = "終了"
        Me.ButtonEx2.UseVisualStyleBackColor = True
        '
        'ButtonEx1
        '
        Me.ButtonEx1.CurrentWorker = Nothing
        Me.ButtonEx1.Location = New System.Drawing.Point(9, 18)
        Me.ButtonEx1.Name = "ButtonEx1"
        Me.ButtonEx1.Scope = Nothing
        Me.ButtonEx1.Size = New System.Drawing.Size(85, 26)
        Me.ButtonEx1.TabIndex = 0
        Me.ButtonEx1.Text = "保存"
        Me.ButtonEx1.UseVisualStyleBackColor = True
        '
        'GroupBoxEx2
        '
        Me.GroupBoxEx2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxEx2.Controls.Add(Me.ButtonFunctionEx4)
        Me.GroupBoxEx2.Controls.Add(Me.ButtonFunctionEx3)
        Me.GroupBoxEx2.Controls.Add(Me.ButtonFunctionEx2)
        Me.GroupBoxEx2.Controls.Add(Me.ButtonFunctionEx1)
        Me.GroupBoxEx2.Controls.Add(Me.GcMultiRowEx1)
        Me.GroupBoxEx2.Location = New System.Drawing.Point(14, 69)
        Me.GroupBoxEx2.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxEx2.Name = "GroupBoxEx2"
        Me.GroupBoxEx2.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxEx2.Size = New System.Drawing.Size(901, 379)
        Me.GroupBoxEx2.TabIndex = 5
        Me.GroupBoxEx2.TabStop = False
        Me.GroupBoxEx2.Text = "[ ワイヤ・ロープデータ入力 ]"
        '
        'ButtonFunctionEx4
        '
        Me.ButtonFunctionEx4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonFunctionEx4.CurrentWorker = Nothing
        FunctionKeyProcess5.AutoClickFunctionKeyType = Global.GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess.FunctionKeysEnum.F8
        FunctionKeyProcess5.CanFunctionKeyRaiseEvent = True
        Me.ButtonFunctionEx4.FunctionKeyProcess = FunctionKeyProcess5
        Me.ButtonFunctionEx4.Location = New System.Drawing.Point(281, 345)
        Me.ButtonFunctionEx4.Name = "ButtonFunctionEx4"
        Me.ButtonFunctionEx4.Scope = Nothing
        Me.ButtonFunctionEx4.Size = New System.Drawing.Size(85, 26)
        Me.ButtonFunctionEx4.TabIndex = 5
        Me.ButtonFunctionEx4.Text = "編集取消(&F8)"
        Me.ButtonFunctionEx4.UseVisualStyleBackColor = True
        '
        'ButtonFunctionEx3
        '
        Me.ButtonFunctionEx3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonFunctionEx3.CurrentWorker = Nothing
        FunctionKeyProcess6.AutoClickFunctionKeyType = Global.GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess.FunctionKeysEnum.F7
        FunctionKeyProcess6.CanFunctionKeyRaiseEvent = True
        Me.ButtonFunctionEx3.FunctionKeyProcess = FunctionKeyProcess6
        Me.ButtonFunctionEx3.Location = New System.Drawing.Point(190, 345)
        Me.ButtonFunctionEx3.Name = "ButtonFunctionEx3"
        Me.ButtonFunctionEx3.Scope = Nothing
        Me.ButtonFunctionEx3.Size = New System.Drawing.Size(85, 26)
        Me.ButtonFunctionEx3.TabIndex = 4
        Me.ButtonFunctionEx3.Text = "行削除(&F7)"
        Me.ButtonFunctionEx3.UseVisualStyleBackColor = True
        '
        'ButtonFunctionEx2
        '
        Me.ButtonFunctionEx2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonFunctionEx2.CurrentWorker = Nothing
        FunctionKeyProcess7.AutoClickFunctionKeyType = Global.GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess.FunctionKeysEnum.F6
        FunctionKeyProcess7.CanFunctionKeyRaiseEvent = True
        Me.ButtonFunctionEx2.FunctionKeyProcess = FunctionKeyProcess7
        Me.ButtonFunctionEx2.Location = New System.Drawing.Point(99, 345)
        Me.ButtonFunctionEx2.Name = "ButtonFunctionEx2"
        Me.ButtonFunctionEx2.Scope = Nothing
        Me.ButtonFunctionEx2.Size = New System.Drawing.Size(85, 26)
        Me.ButtonFunctionEx2.TabIndex = 3
        Me.ButtonFunctionEx2.Text = "行複写(&F6)"
        Me.ButtonFunctionEx2.UseVisualStyleBackColor = True
        '
        'ButtonFunctionEx1
        '
        Me.ButtonFunctionEx1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonFunctionEx1.CurrentWorker = Nothing
        FunctionKeyProcess8.AutoClickFunctionKeyType = Global.GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess.FunctionKeysEnum.F5
        FunctionKeyProcess8.CanFunctionKeyRaiseEvent = True
        Me.ButtonFunctionEx1.FunctionKeyProcess = FunctionKeyProcess8
        Me.ButtonFunctionEx1.Location = New System.Drawing.Point(8, 345)
        Me.ButtonFunctionEx1.Name = "ButtonFunctionEx1"
        Me.ButtonFunctionEx1.Scope = Nothing
        Me.ButtonFunctionEx1.Size = New System.Drawing.Size(85, 26)
        Me.ButtonFunctionEx1.TabIndex = 2
        Me.ButtonFunctionEx1.Text = "行追加(&F5)"
        Me.ButtonFunctionEx1.UseVisualStyleBackColor = True
        '
        'GcMultiRowEx1
        '
        Me.GcMultiRowEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GcMultiRowEx1.DragDropFileExtensionFormat = Nothing
        Me.GcMultiRowEx1.DragDropReorderingSetting = DragDropReorderingSetting17
        Me.GcMultiRowEx1.Location = New System.Drawing.Point(5, 15)
        Me.GcMultiRowEx1.Name = "GcMultiRowEx1"
        Me.GcMultiRowEx1.Scope = Nothing
        Me.GcMultiRowEx1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GcMultiRowEx1.Size = New System.Drawing.Size(891, 323)
        Me.GcMultiRowEx1.SplitMode = CType(0, GrapeCity.Win.MultiRow.SplitMode)
        Me.GcMultiRowEx1.TabIndex = 1
        Me.GcMultiRowEx1.Template = Me.MrWireMaiteBoxNewGcNumberCellEx1
        Me.GcMultiRowEx1.Text = "GcMultiRowEx1"
        '
        'DlgWireMainteBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(929, 524)
        Me.Controls.Add(Me.GroupBoxEx1)
        Me.Controls.Add(Me.GroupBoxEx3)
        Me.Controls.Add(Me.GroupBoxEx2)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MaximizeBox = False
        Me.Name = "DlgWireMainteBox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ワイヤ・ロープデータメンテナンス:Wire.mdb"
        CType(Me.GcTextBoxExSearchText, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxEx1.ResumeLayout(False)
        Me.GroupBoxEx3.ResumeLayout(False)
        Me.GroupBoxEx2.ResumeLayout(False)
        CType(Me.GcMultiRowEx1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBoxEx1 As GalveTor.Win.Forms.ObtaTra.GroupBoxEx
    Friend WithEvents GcTextBoxExSearchText As GalveTor.Win.Forms.ValroRo.GcTextBoxEx
    Friend WithEvents GroupBoxEx3 As GalveTor.Win.Forms.ObtaTra.GroupBoxEx
    Friend WithEvents ButtonEx2 As GalveTor.Win.Forms.ObtaTra.ButtonEx
    Friend WithEvents ButtonEx1 As GalveTor.Win.Forms.ObtaTra.ButtonEx
    Friend WithEvents GroupBoxEx2 As GalveTor.Win.Forms.ObtaTra.GroupBoxEx
    Friend WithEvents ButtonFunctionEx4 As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents ButtonFunctionEx3 As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents ButtonFunctionEx2 As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents ButtonFunctionEx1 As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents GcMultiRowEx1 As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx
    Friend WithEvents MrWireMainteBox1 As GalveTor.CyriLin.MrWireMainteBox
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents FieldConditionMapping1 As GalveTor.GsData.IxneLia.FieldConditionMapping
    Friend WithEvents MrWireMaiteBoxNewGcNumberCellEx1 As GalveTor.CyriLin.MrWireMaiteBoxNewGcNumberCellEx
End Class
