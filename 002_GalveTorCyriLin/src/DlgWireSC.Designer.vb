<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgWireSC
    Inherits GalveTor.Win.Forms.SearchBoxBase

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
        Dim FieldControlMappingCollectionItem3 As GalveTor.GsData.IxneLia.FieldControlMappingCollectionItem = New GalveTor.GsData.IxneLia.FieldControlMappingCollectionItem()
        Dim FieldControlMappingCollectionItem4 As GalveTor.GsData.IxneLia.FieldControlMappingCollectionItem = New GalveTor.GsData.IxneLia.FieldControlMappingCollectionItem()
        Dim DragDropReorderingSetting3 As GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting = New GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting()
        Me.GcTextBoxExNameText = New GalveTor.Win.Forms.ValroRo.GcTextBoxEx(Me.components)
        Me.GcTextBoxExKeyText = New GalveTor.Win.Forms.ValroRo.GcTextBoxEx(Me.components)
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.FieldConditionMapping1 = New GalveTor.GsData.IxneLia.FieldConditionMapping()
        Me.GcMultiRowEx1 = New GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx()
        Me.MrWireSC1 = New GalveTor.CyriLin.MrWireSC()
        Me.GroupBoxExSearch.SuspendLayout()
        CType(Me.GcTextBoxExNameText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcTextBoxExKeyText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcMultiRowEx1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonFunctionExOK
        '
        Me.ButtonFunctionExOK.TabIndex = 3
        '
        'ButtonFunctionExCancel
        '
        Me.ButtonFunctionExCancel.TabIndex = 4
        '
        'GroupBoxExSearch
        '
        Me.GroupBoxExSearch.Controls.Add(Me.GcTextBoxExKeyText)
        Me.GroupBoxExSearch.Controls.Add(Me.GcTextBoxExNameText)
        Me.GroupBoxExSearch.Text = "[ 検索条件 (Key/種別サイズ) ]"
        '
        'GcTextBoxExNameText
        '
        Me.GcTextBoxExNameText.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcTextBoxExNameText.Ellipsis = GrapeCity.Win.Editors.EllipsisMode.EllipsisEnd
        Me.GcTextBoxExNameText.Format = "^Ｔ"
        Me.GcTextBoxExNameText.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.GcTextBoxExNameText.Location = New System.Drawing.Point(79, 18)
        Me.GcTextBoxExNameText.Name = "GcTextBoxExNameText"
        Me.GcTextBoxExNameText.Scope = Nothing
        Me.GcShortcut1.SetShortcuts(Me.GcTextBoxExNameText, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.GcTextBoxExNameText}, New String() {"ShortcutClear"}))
        Me.GcTextBoxExNameText.Size = New System.Drawing.Size(223, 20)
        Me.GcTextBoxExNameText.TabIndex = 1
        '
        'GcTextBoxExKeyText
        '
        Me.GcTextBoxExKeyText.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcTextBoxExKeyText.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.GcTextBoxExKeyText.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.GcTextBoxExKeyText.Ellipsis = GrapeCity.Win.Editors.EllipsisMode.EllipsisEnd
        Me.GcTextBoxExKeyText.Format = "9"
        Me.GcTextBoxExKeyText.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GcTextBoxExKeyText.Location = New System.Drawing.Point(6, 18)
        Me.GcTextBoxExKeyText.MaxLength = 19
        Me.GcTextBoxExKeyText.Name = "GcTextBoxExKeyText"
        Me.GcTextBoxExKeyText.Scope = Nothing
        Me.GcTextBoxExKeyText.Size = New System.Drawing.Size(67, 20)
        Me.GcTextBoxExKeyText.TabIndex = 1
        '
        'FieldConditionMapping1
        '
        FieldControlMappingCollectionItem3.Condition = GalveTor.GsData.IxneLia.ConditionEnum.EnumCondition.IsKeyWordMatch
        FieldControlMappingCollectionItem3.Control = Me.GcTextBoxExNameText
        FieldControlMappingCollectionItem3.ControlValuePropertyName = "Text"
        FieldControlMappingCollectionItem3.FieldName = New String() {"種別+SenshuText+径"}
        FieldControlMappingCollectionItem4.Control = Me.GcTextBoxExKeyText
        FieldControlMappingCollectionItem4.ControlValuePropertyName = "Text"
        FieldControlMappingCollectionItem4.FieldName = New String() {"Key"}
        Me.FieldConditionMapping1.FieldControlMappingList.Add(FieldControlMappingCollectionItem3)
        Me.FieldConditionMapping1.FieldControlMappingList.Add(FieldControlMappingCollectionItem4)
        '
        'GcMultiRowEx1
        '
        Me.GcMultiRowEx1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.GcMultiRowEx1.DragDropFileExtensionFormat = Nothing
        Me.GcMultiRowEx1.DragDropReorderingSetting = DragDropReorderingSetting3
        Me.GcMultiRowEx1.Location = New System.Drawing.Point(13, 69)
        Me.GcMultiRowEx1.Name = "GcMultiRowEx1"
        Me.GcMultiRowEx1.Scope = Nothing
        Me.GcMultiRowEx1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GcMultiRowEx1.Size = New System.Drawing.Size(319, 260)
        Me.GcMultiRowEx1.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.GcMultiRowEx1.TabIndex = 1
        Me.GcMultiRowEx1.Template = Me.MrWireSC1
        Me.GcMultiRowEx1.Text = "GcMultiRowEx1"
        '
        'DlgWireSC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(344, 373)
        Me.Controls.Add(Me.GcMultiRowEx1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgWireSC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ワイヤロープデータ一覧：Wire.mdb"
        Me.Controls.SetChildIndex(Me.GroupBoxExSearch, 0)
        Me.Controls.SetChildIndex(Me.ButtonFunctionExOK, 0)
        Me.Controls.SetChildIndex(Me.ButtonFunctionExCancel, 0)
        Me.Controls.SetChildIndex(Me.GcMultiRowEx1, 0)
        Me.GroupBoxExSearch.ResumeLayout(False)
        CType(Me.GcTextBoxExNameText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcTextBoxExKeyText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcMultiRowEx1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GcTextBoxExNameText As GalveTor.Win.Forms.ValroRo.GcTextBoxEx
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcMultiRowEx1 As Win.Forms.GSMultiRow.GcMultiRowEx
    Friend WithEvents FieldConditionMapping1 As GsData.IxneLia.FieldConditionMapping
    Friend WithEvents MrWireSC1 As MrWireSC
    Friend WithEvents GcTextBoxExKeyText As Win.Forms.ValroRo.GcTextBoxEx
End Class
