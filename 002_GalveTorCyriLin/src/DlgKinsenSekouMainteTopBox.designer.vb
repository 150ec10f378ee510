<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgKinsenSekouMainteTopBox
    Inherits MainteBoxBaseEx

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
        Dim DragDropReorderingSetting1 As GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting = New GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting()
        Dim FieldControlMappingCollectionItem1 As GalveTor.GsData.IxneLia.FieldControlMappingCollectionItem = New GalveTor.GsData.IxneLia.FieldControlMappingCollectionItem()
        Me.GcTextBoxExSearchText = New GalveTor.Win.Forms.ValroRo.GcTextBoxEx(Me.components)
        Me.FieldConditionMapping1 = New GalveTor.GsData.IxneLia.FieldConditionMapping()
        Me.GroupBoxEx2 = New GalveTor.Win.Forms.ObtaTra.GroupBoxEx()
        Me.ButtonEx1 = New GalveTor.Win.Forms.ObtaTra.ButtonEx()
        Me.GroupBoxEx1 = New GalveTor.Win.Forms.ObtaTra.GroupBoxEx()
        Me.ButtonFunctionEx3 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.ButtonFunctionEx2 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.ButtonFunctionEx1 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.GcMultiRowEx1 = New GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx()
        Me.MrKinsenSekouMainteTopBox1 = New MrKinsenSekouMainteTopBox()
        Me.GroupBoxEx3 = New GalveTor.Win.Forms.ObtaTra.GroupBoxEx()
        CType(Me.GcTextBoxExSearchText, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxEx2.SuspendLayout()
        Me.GroupBoxEx1.SuspendLayout()
        CType(Me.GcMultiRowEx1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxEx3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GcTextBoxExSearchText
        '
        Me.GcTextBoxExSearchText.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcTextBoxExSearchText.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.GcTextBoxExSearchText.Format = "^Ｔ"
        Me.GcTextBoxExSearchText.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.GcTextBoxExSearchText.Location = New System.Drawing.Point(9, 19)
        Me.GcTextBoxExSearchText.Name = "GcTextBoxExSearchText"
        Me.GcTextBoxExSearchText.Scope = Nothing
        Me.GcTextBoxExSearchText.Size = New System.Drawing.Size(248, 22)
        Me.GcTextBoxExSearchText.TabIndex = 0
        '
        'FieldConditionMapping1
        '
        FieldControlMappingCollectionItem1.Condition = GalveTor.GsData.IxneLia.ConditionEnum.EnumCondition.IsKeyWordMatch
        FieldControlMappingCollectionItem1.Control = Me.GcTextBoxExSearchText
        FieldControlMappingCollectionItem1.ControlValuePropertyName = "Text"
        FieldControlMappingCollectionItem1.FieldName = New String() {"LineName"}
        Me.FieldConditionMapping1.FieldControlMappingList.Add(FieldControlMappingCollectionItem1)
        '
        'GroupBoxEx2
        '
        Me.GroupBoxEx2.Controls.Add(Me.GcTextBoxExSearchText)
        Me.GroupBoxEx2.Location = New System.Drawing.Point(16, 12)
        Me.GroupBoxEx2.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxEx2.Name = "GroupBoxEx2"
        Me.GroupBoxEx2.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxEx2.Size = New System.Drawing.Size(416, 49)
        Me.GroupBoxEx2.TabIndex = 0
        Me.GroupBoxEx2.TabStop = False
        Me.GroupBoxEx2.Text = "[ 検索条件(線路名) ]"
        '
        'ButtonEx1
        '
        Me.ButtonEx1.CurrentWorker = Nothing
        Me.ButtonEx1.Location = New System.Drawing.Point(10, 10)
        Me.ButtonEx1.Name = "ButtonEx1"
        Me.ButtonEx1.Scope = Nothing
        Me.ButtonEx1.Size = New System.Drawing.Size(85, 26)
        Me.ButtonEx1.TabIndex = 1
        Me.ButtonEx1.Text = "終了"
        Me.ButtonEx1.UseVisualStyleBackColor = True
        '
        'GroupBoxEx1
        '
        Me.GroupBoxEx1.Controls.Add(Me.ButtonFunctionEx3)
        Me.GroupBoxEx1.Controls.Add(Me.ButtonFunctionEx2)
        Me.GroupBoxEx1.Controls.Add(Me.ButtonFunctionEx1)
        Me.GroupBoxEx1.Controls.Add(Me.GcMultiRowEx1)
        Me.GroupBoxEx1.Location = New System.Drawing.Point(16, 69)
        Me.GroupBoxEx1.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxEx1.Name = "GroupBoxEx1"
        Me.GroupBoxEx1.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxEx1.Size = New System.Drawing.Size(416, 315)
        Me.GroupBoxEx1.TabIndex = 1
        Me.GroupBoxEx1.TabStop = False
        Me.GroupBoxEx1.Text = "[ 緊線施工データ一覧 ]"
        '
        'ButtonFunctionEx3
        '
        Me.ButtonFunctionEx3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonFunctionEx3.CurrentWorker = Nothing
        Me.ButtonFunctionEx3.Location = New System.Drawing.Point(323, 281)
        Me.ButtonFunctionEx3.Name = "ButtonFunctionEx3"
        Me.ButtonFunctionEx3.Scope = Nothing
        Me.ButtonFunctionEx3.Size = New System.Drawing.Size(85, 26)
        Me.ButtonFunctionEx3.TabIndex = 3
        Me.ButtonFunctionEx3.Text = "新規"
        Me.ButtonFunctionEx3.UseVisualStyleBackColor = True
        '
        'ButtonFunctionEx2
        '
        Me.ButtonFunctionEx2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonFunctionEx2.CurrentWorker = Nothing
        Me.ButtonFunctionEx2.Location = New System.Drawing.Point(232, 281)
        Me.ButtonFunctionEx2.Name = "ButtonFunctionEx2"
        Me.ButtonFunctionEx2.Scope = Nothing
        Me.ButtonFunctionEx2.Size = New System.Drawing.Size(85, 26)
        Me.ButtonFunctionEx2.TabIndex = 2
        Me.ButtonFunctionEx2.Text = "変更/確認"
        Me.ButtonFunctionEx2.UseVisualStyleBackColor = True
        '
        'ButtonFunctionEx1
        '
        Me.ButtonFunctionEx1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonFunctionEx1.CurrentWorker = Nothing
        Me.ButtonFunctionEx1.Location = New System.Drawing.Point(141, 281)
        Me.ButtonFunctionEx1.Name = "ButtonFunctionEx1"
        Me.ButtonFunctionEx1.Scope = Nothing
        Me.ButtonFunctionEx1.Size = New System.Drawing.Size(85, 26)
        Me.ButtonFunctionEx1.TabIndex = 1
        Me.ButtonFunctionEx1.Text = "削除"
        Me.ButtonFunctionEx1.UseVisualStyleBackColor = True
        '
        'GcMultiRowEx1
        '
        Me.GcMultiRowEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GcMultiRowEx1.DragDropFileExtensionFormat = Nothing
        Me.GcMultiRowEx1.DragDropReorderingSetting = DragDropReorderingSetting1
        Me.GcMultiRowEx1.Location = New System.Drawing.Point(5, 15)
        Me.GcMultiRowEx1.Name = "GcMultiRowEx1"
        Me.GcMultiRowEx1.Scope = Nothing
        Me.GcMultiRowEx1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GcMultiRowEx1.Size = New System.Drawing.Size(406, 260)
        Me.GcMultiRowEx1.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.GcMultiRowEx1.TabIndex = 0
        Me.GcMultiRowEx1.Template = Me.MrKinsenSekouMainteTopBox1
        Me.GcMultiRowEx1.Text = "GcMultiRowEx1"
        '
        'GroupBoxEx3
        '
        Me.GroupBoxEx3.Controls.Add(Me.ButtonEx1)
        Me.GroupBoxEx3.Location = New System.Drawing.Point(329, 384)
        Me.GroupBoxEx3.Name = "GroupBoxEx3"
        Me.GroupBoxEx3.Size = New System.Drawing.Size(103, 41)
        Me.GroupBoxEx3.TabIndex = 2
        Me.GroupBoxEx3.TabStop = False
        '
        'DlgKinsenSekouMainteTopBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(444, 433)
        Me.Controls.Add(Me.GroupBoxEx3)
        Me.Controls.Add(Me.GroupBoxEx2)
        Me.Controls.Add(Me.GroupBoxEx1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MaximizeBox = False
        Me.Name = "DlgKinsenSekouMainteTopBox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "緊線施工データメンテナンス"
        CType(Me.GcTextBoxExSearchText, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxEx2.ResumeLayout(False)
        Me.GroupBoxEx1.ResumeLayout(False)
        CType(Me.GcMultiRowEx1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxEx3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBoxEx1 As GalveTor.Win.Forms.ObtaTra.GroupBoxEx
    Friend WithEvents ButtonEx1 As GalveTor.Win.Forms.ObtaTra.ButtonEx
    Friend WithEvents GcMultiRowEx1 As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx
    Friend WithEvents MrKinsenSekouMainteTopBox1 As MrKinsenSekouMainteTopBox
    Friend WithEvents ButtonFunctionEx3 As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents ButtonFunctionEx2 As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents ButtonFunctionEx1 As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents GroupBoxEx2 As GalveTor.Win.Forms.ObtaTra.GroupBoxEx
    Friend WithEvents GcTextBoxExSearchText As GalveTor.Win.Forms.ValroRo.GcTextBoxEx
    Friend WithEvents FieldConditionMapping1 As GalveTor.GsData.IxneLia.FieldConditionMapping
    Friend WithEvents GroupBoxEx3 As GalveTor.Win.Forms.ObtaTra.GroupBoxEx
End Class
