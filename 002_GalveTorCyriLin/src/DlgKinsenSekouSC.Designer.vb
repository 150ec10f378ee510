<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgKinsenSekouSC
    Inherits GalveTor.Win.Forms.SearchBoxBase

#Region " Windows フォーム デザイナで生成されたコード "

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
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
        Dim FieldControlMappingCollectionItem1 As GalveTor.GsData.IxneLia.FieldControlMappingCollectionItem = New GalveTor.GsData.IxneLia.FieldControlMappingCollectionItem()
        Dim FieldControlMappingCollectionItem2 As GalveTor.GsData.IxneLia.FieldControlMappingCollectionItem = New GalveTor.GsData.IxneLia.FieldControlMappingCollectionItem()
        Dim DragDropReorderingSetting1 As GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting = New GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting()
        Me.GcTextBoxExNoText = New GalveTor.Win.Forms.ValroRo.GcTextBoxEx(Me.components)
        Me.GcTextBoxExNameText = New GalveTor.Win.Forms.ValroRo.GcTextBoxEx(Me.components)
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.FieldConditionMapping1 = New GalveTor.GsData.IxneLia.FieldConditionMapping()
        Me.GcMultiRowEx1 = New GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx()
        Me.MrKinSenSekouScNew1 = New GalveTor.CyriLin.MrKinSenSekouScNew()
        Me.MrKinsenSekouSC1 = New GalveTor.CyriLin.MrKinsenSekouSC()
        Me.GroupBoxExSearch.SuspendLayout()
        CType(Me.GcTextBoxExNoText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcTextBoxExNameText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcMultiRowEx1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonFunctionExOK
        '
        Me.ButtonFunctionExOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonFunctionExOK.Location = New System.Drawing.Point(134, 335)
        Me.ButtonFunctionExOK.TabIndex = 3
        '
        'ButtonFunctionExCancel
        '
        Me.ButtonFunctionExCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonFunctionExCancel.Location = New System.Drawing.Point(225, 335)
        Me.ButtonFunctionExCancel.TabIndex = 4
        '
        'GroupBoxExSearch
        '
        Me.GroupBoxExSearch.Controls.Add(Me.GcTextBoxExNoText)
        Me.GroupBoxExSearch.Controls.Add(Me.GcTextBoxExNameText)
        Me.GroupBoxExSearch.Size = New System.Drawing.Size(420, 50)
        Me.GroupBoxExSearch.Text = "[ 検索条件 (Key/線路名) ]"
        '
        'GcTextBoxExNoText
        '
        Me.GcTextBoxExNoText.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcTextBoxExNoText.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.GcTextBoxExNoText.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.GcTextBoxExNoText.Ellipsis = GrapeCity.Win.Editors.EllipsisMode.EllipsisEnd
        Me.GcTextBoxExNoText.Format = "9"
        Me.GcTextBoxExNoText.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GcTextBoxExNoText.Location = New System.Drawing.Point(6, 19)
        Me.GcTextBoxExNoText.MaxLength = 19
        Me.GcTextBoxExNoText.Name = "GcTextBoxExNoText"
        Me.GcTextBoxExNoText.Scope = Nothing
        Me.GcTextBoxExNoText.Size = New System.Drawing.Size(60, 20)
        Me.GcTextBoxExNoText.TabIndex = 1
        '
        'GcTextBoxExNameText
        '
        Me.GcTextBoxExNameText.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcTextBoxExNameText.Ellipsis = GrapeCity.Win.Editors.EllipsisMode.EllipsisEnd
        Me.GcTextBoxExNameText.Format = "^Ｔ"
        Me.GcTextBoxExNameText.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.GcTextBoxExNameText.Location = New System.Drawing.Point(72, 19)
        Me.GcTextBoxExNameText.Name = "GcTextBoxExNameText"
        Me.GcTextBoxExNameText.Scope = Nothing
        Me.GcShortcut1.SetShortcuts(Me.GcTextBoxExNameText, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.GcTextBoxExNameText}, New String() {"ShortcutClear"}))
        Me.GcTextBoxExNameText.Size = New System.Drawing.Size(264, 20)
        Me.GcTextBoxExNameText.TabIndex = 2
        '
        'FieldConditionMapping1
        '
        FieldControlMappingCollectionItem1.Control = Me.GcTextBoxExNoText
        FieldControlMappingCollectionItem1.ControlValuePropertyName = "Text"
        FieldControlMappingCollectionItem1.FieldName = New String() {"Key"}
        FieldControlMappingCollectionItem2.Condition = GalveTor.GsData.IxneLia.ConditionEnum.EnumCondition.IsKeyWordMatch
        FieldControlMappingCollectionItem2.Control = Me.GcTextBoxExNameText
        FieldControlMappingCollectionItem2.ControlValuePropertyName = "Text"
        FieldControlMappingCollectionItem2.FieldName = New String() {"LineName"}
        Me.FieldConditionMapping1.FieldControlMappingList.Add(FieldControlMappingCollectionItem1)
        Me.FieldConditionMapping1.FieldControlMappingList.Add(FieldControlMappingCollectionItem2)
        '
        'GcMultiRowEx1
        '
        Me.GcMultiRowEx1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GcMultiRowEx1.DragDropFileExtensionFormat = Nothing
        Me.GcMultiRowEx1.DragDropReorderingSetting = DragDropReorderingSetting1
        Me.GcMultiRowEx1.Location = New System.Drawing.Point(13, 69)
        Me.GcMultiRowEx1.Name = "GcMultiRowEx1"
        Me.GcMultiRowEx1.Scope = Nothing
        Me.GcMultiRowEx1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GcMultiRowEx1.Size = New System.Drawing.Size(419, 260)
        Me.GcMultiRowEx1.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.GcMultiRowEx1.TabIndex = 1
        Me.GcMultiRowEx1.Template = Me.MrKinSenSekouScNew1
        Me.GcMultiRowEx1.Text = "GcMultiRowEx1"
        '
        'DlgKinsenSekouSC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(444, 373)
        Me.Controls.Add(Me.GcMultiRowEx1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgKinsenSekouSC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "緊線施工データ一覧：KinsenSekou.mdb"
        Me.Controls.SetChildIndex(Me.GroupBoxExSearch, 0)
        Me.Controls.SetChildIndex(Me.ButtonFunctionExOK, 0)
        Me.Controls.SetChildIndex(Me.ButtonFunctionExCancel, 0)
        Me.Controls.SetChildIndex(Me.GcMultiRowEx1, 0)
        Me.GroupBoxExSearch.ResumeLayout(False)
        CType(Me.GcTextBoxExNoText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcTextBoxExNameText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcMultiRowEx1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcMultiRowEx1 As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx
    Friend WithEvents FieldConditionMapping1 As GalveTor.GsData.IxneLia.FieldConditionMapping
    Friend WithEvents GcTextBoxExNoText As GalveTor.Win.Forms.ValroRo.GcTextBoxEx
    Friend WithEvents GcTextBoxExNameText As GalveTor.Win.Forms.ValroRo.GcTextBoxEx
    Friend WithEvents MrKinsenSekouSC1 As GalveTor.CyriLin.MrKinsenSekouSC
    Friend WithEvents MrKinSenSekouScNew1 As GalveTor.CyriLin.MrKinSenSekouScNew

End Class
