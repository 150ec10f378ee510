Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.MultiRow.Design
Imports GrapeCity.Win.MultiRow.InputMan
Imports GrapeCity.Win.MultiRow.InputMan.Design

Imports GalveTor.Win.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgKinsenSekouMainteBox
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
        Dim FunctionKeyProcess1 As GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess = New GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess()
        Dim FunctionKeyProcess2 As GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess = New GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess()
        Dim FunctionKeyProcess3 As GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess = New GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess()
        Dim FunctionKeyProcess4 As GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess = New GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess()
        Dim DragDropReorderingSetting1 As GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting = New GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting()
        Dim ControlMappingCollectionItem4 As GalveTor.GsData.IxneLia.ControlMappingCollectionItem = New GalveTor.GsData.IxneLia.ControlMappingCollectionItem()
        Dim DragDropReorderingSetting2 As GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting = New GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting()
        Me.GcTextBoxExLineName = New GalveTor.Win.Forms.ValroRo.GcTextBoxEx(Me.components)
        Me.GroupBoxEx1 = New GalveTor.Win.Forms.ObtaTra.GroupBoxEx()
        Me.LabelEx1 = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.GroupBoxEx2 = New GalveTor.Win.Forms.ObtaTra.GroupBoxEx()
        Me.ButtonFunctionEx5 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.ButtonFunctionEx7 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.ButtonFunctionEx4 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.ButtonFunctionEx3 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.ButtonFunctionEx2 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.ButtonFunctionEx1 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.GcMultiRowEx1 = New GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx()
        Me.MrKinsenSekouMainteBox1 = New GalveTor.CyriLin.MrKinsenSekouMainteBox()
        Me.GroupBoxEx3 = New GalveTor.Win.Forms.ObtaTra.GroupBoxEx()
        Me.ButtonEx3 = New GalveTor.Win.Forms.ObtaTra.ButtonEx()
        Me.ButtonEx2 = New GalveTor.Win.Forms.ObtaTra.ButtonEx()
        Me.ButtonEx1 = New GalveTor.Win.Forms.ObtaTra.ButtonEx()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.ControlMapping1 = New GalveTor.GsData.IxneLia.ControlMapping()
        Me.GroupBoxEx4 = New GalveTor.Win.Forms.ObtaTra.GroupBoxEx()
        Me.ButtonFunctionEx6 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.GcMultiRowEx2 = New GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx()
        Me.MrKinsenSekouMainteBoxKeikan1 = New GalveTor.CyriLin.MrKinsenSekouMainteBoxKeikan()
        CType(Me.GcTextBoxExLineName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxEx1.SuspendLayout()
        Me.GroupBoxEx2.SuspendLayout()
        CType(Me.GcMultiRowEx1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxEx3.SuspendLayout()
        Me.GroupBoxEx4.SuspendLayout()
        CType(Me.GcMultiRowEx2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GcTextBoxExLineName
        '
        Me.GcTextBoxExLineName.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcTextBoxExLineName.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.GcTextBoxExLineName.ControlName = "線路名"
        Me.GcTextBoxExLineName.DropDown.AllowDrop = False
        Me.GcTextBoxExLineName.Ellipsis = GrapeCity.Win.Editors.EllipsisMode.EllipsisEnd
        Me.GcTextBoxExLineName.Format = "^Ｔ"
        Me.GcTextBoxExLineName.HighlightText = True
        Me.GcTextBoxExLineName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.GcTextBoxExLineName.Location = New System.Drawing.Point(79, 15)
        Me.GcTextBoxExLineName.MaxLength = 60
        Me.GcTextBoxExLineName.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.[Char]
        Me.GcTextBoxExLineName.Name = "GcTextBoxExLineName"
        Me.GcTextBoxExLineName.Scope = Nothing
        Me.GcShortcut1.SetShortcuts(Me.GcTextBoxExLineName, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.GcTextBoxExLineName}, New String() {"ShortcutClear"}))
        Me.GcTextBoxExLineName.Size = New System.Drawing.Size(405, 22)
        Me.GcTextBoxExLineName.TabIndex = 1
        '
        'GroupBoxEx1
        '
        Me.GroupBoxEx1.Controls.Add(Me.GcTextBoxExLineName)
        Me.GroupBoxEx1.Controls.Add(Me.LabelEx1)
        Me.GroupBoxEx1.Location = New System.Drawing.Point(14, 12)
        Me.GroupBoxEx1.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxEx1.Name = "GroupBoxEx1"
        Me.GroupBoxEx1.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxEx1.Size = New System.Drawing.Size(492, 46)
        Me.GroupBoxEx1.TabIndex = 0
        Me.GroupBoxEx1.TabStop = False
        Me.GroupBoxEx1.Text = "[ 線路名入力 ]"
        '
        'LabelEx1
        '
        Me.LabelEx1.Location = New System.Drawing.Point(8, 15)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(70, 22)
        Me.LabelEx1.TabIndex = 0
        Me.LabelEx1.Text = "線路名"
        '
        'GroupBoxEx2
        '
        Me.GroupBoxEx2.Controls.Add(Me.ButtonFunctionEx5)
        Me.GroupBoxEx2.Controls.Add(Me.ButtonFunctionEx7)
        Me.GroupBoxEx2.Controls.Add(Me.ButtonFunctionEx4)
        Me.GroupBoxEx2.Controls.Add(Me.ButtonFunctionEx3)
        Me.GroupBoxEx2.Controls.Add(Me.ButtonFunctionEx2)
        Me.GroupBoxEx2.Controls.Add(Me.ButtonFunctionEx1)
        Me.GroupBoxEx2.Controls.Add(Me.GcMultiRowEx1)
        Me.GroupBoxEx2.Location = New System.Drawing.Point(14, 69)
        Me.GroupBoxEx2.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxEx2.Name = "GroupBoxEx2"
        Me.GroupBoxEx2.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxEx2.Size = New System.Drawing.Size(735, 454)
        Me.GroupBoxEx2.TabIndex = 1
        Me.GroupBoxEx2.TabStop = False
        Me.GroupBoxEx2.Text = "[ 鉄塔条件 ]"
        '
        'ButtonFunctionEx5
        '
        Me.ButtonFunctionEx5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonFunctionEx5.CurrentWorker = Nothing
        Me.ButtonFunctionEx5.Location = New System.Drawing.Point(554, 420)
        Me.ButtonFunctionEx5.Name = "ButtonFunctionEx5"
        Me.ButtonFunctionEx5.Scope = Nothing
        Me.ButtonFunctionEx5.Size = New System.Drawing.Size(85, 26)
        Me.ButtonFunctionEx5.TabIndex = 6
        Me.ButtonFunctionEx5.Text = "参考図"
        Me.ButtonFunctionEx5.UseVisualStyleBackColor = True
        '
        'ButtonFunctionEx7
        '
        Me.ButtonFunctionEx7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonFunctionEx7.CurrentWorker = Nothing
        Me.ButtonFunctionEx7.Location = New System.Drawing.Point(645, 420)
        Me.ButtonFunctionEx7.Name = "ButtonFunctionEx7"
        Me.ButtonFunctionEx7.Scope = Nothing
        Me.ButtonFunctionEx7.Size = New System.Drawing.Size(85, 26)
        Me.ButtonFunctionEx7.TabIndex = 7
        Me.ButtonFunctionEx7.Text = "縦断編集"
        Me.ButtonFunctionEx7.UseVisualStyleBackColor = True
        '
        'ButtonFunctionEx4
        '
        Me.ButtonFunctionEx4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonFunctionEx4.CurrentWorker = Nothing
        FunctionKeyProcess1.AutoClickFunctionKeyType = GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess.FunctionKeysEnum.F8
        FunctionKeyProcess1.CanFunctionKeyRaiseEvent = True
        Me.ButtonFunctionEx4.FunctionKeyProcess = FunctionKeyProcess1
        Me.ButtonFunctionEx4.Location = New System.Drawing.Point(278, 420)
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
        FunctionKeyProcess2.AutoClickFunctionKeyType = GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess.FunctionKeysEnum.F7
        FunctionKeyProcess2.CanFunctionKeyRaiseEvent = True
        Me.ButtonFunctionEx3.FunctionKeyProcess = FunctionKeyProcess2
        Me.ButtonFunctionEx3.Location = New System.Drawing.Point(187, 420)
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
        FunctionKeyProcess3.AutoClickFunctionKeyType = GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess.FunctionKeysEnum.F6
        FunctionKeyProcess3.CanFunctionKeyRaiseEvent = True
        Me.ButtonFunctionEx2.FunctionKeyProcess = FunctionKeyProcess3
        Me.ButtonFunctionEx2.Location = New System.Drawing.Point(96, 420)
        Me.ButtonFunctionEx2.Name = "ButtonFunctionEx2"
        Me.ButtonFunctionEx2.Scope = Nothing
        Me.ButtonFunctionEx2.Size = New System.Drawing.Size(85, 26)
        Me.ButtonFunctionEx2.TabIndex = 3
        Me.ButtonFunctionEx2.Text = "行追加(&F6)"
        Me.ButtonFunctionEx2.UseVisualStyleBackColor = True
        '
        'ButtonFunctionEx1
        '
        Me.ButtonFunctionEx1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonFunctionEx1.CurrentWorker = Nothing
        FunctionKeyProcess4.AutoClickFunctionKeyType = GalveTor.Win.Forms.ObtaTra.FunctionKeyProcess.FunctionKeysEnum.F5
        FunctionKeyProcess4.CanFunctionKeyRaiseEvent = True
        Me.ButtonFunctionEx1.FunctionKeyProcess = FunctionKeyProcess4
        Me.ButtonFunctionEx1.Location = New System.Drawing.Point(5, 420)
        Me.ButtonFunctionEx1.Name = "ButtonFunctionEx1"
        Me.ButtonFunctionEx1.Scope = Nothing
        Me.ButtonFunctionEx1.Size = New System.Drawing.Size(85, 26)
        Me.ButtonFunctionEx1.TabIndex = 2
        Me.ButtonFunctionEx1.Text = "行挿入(&F5)"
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
        Me.GcMultiRowEx1.Size = New System.Drawing.Size(725, 399)
        Me.GcMultiRowEx1.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.GcMultiRowEx1.TabIndex = 0
        Me.GcMultiRowEx1.Template = Me.MrKinsenSekouMainteBox1
        Me.GcMultiRowEx1.Text = "GcMultiRowEx1"
        '
        'GroupBoxEx3
        '
        Me.GroupBoxEx3.Controls.Add(Me.ButtonEx3)
        Me.GroupBoxEx3.Controls.Add(Me.ButtonEx2)
        Me.GroupBoxEx3.Controls.Add(Me.ButtonEx1)
        Me.GroupBoxEx3.Location = New System.Drawing.Point(737, 522)
        Me.GroupBoxEx3.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxEx3.Name = "GroupBoxEx3"
        Me.GroupBoxEx3.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxEx3.Size = New System.Drawing.Size(284, 54)
        Me.GroupBoxEx3.TabIndex = 3
        Me.GroupBoxEx3.TabStop = False
        '
        'ButtonEx3
        '
        Me.ButtonEx3.CurrentWorker = Nothing
        Me.ButtonEx3.Location = New System.Drawing.Point(191, 18)
        Me.ButtonEx3.Name = "ButtonEx3"
        Me.ButtonEx3.Scope = Nothing
        Me.ButtonEx3.Size = New System.Drawing.Size(85, 26)
        Me.ButtonEx3.TabIndex = 2
        Me.ButtonEx3.Text = "閉じる"
        Me.ButtonEx3.UseVisualStyleBackColor = True
        '
        'ButtonEx2
        '
        Me.ButtonEx2.CurrentWorker = Nothing
        Me.ButtonEx2.Location = New System.Drawing.Point(100, 18)
        Me.ButtonEx2.Name = "ButtonEx2"
        Me.ButtonEx2.Scope = Nothing
        Me.ButtonEx2.Size = New System.Drawing.Size(85, 26)
        Me.ButtonEx2.TabIndex = 1
        Me.ButtonEx2.Text = "印刷"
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
        'ControlMapping1
        '
        Me.ControlMapping1.DataSource = Nothing
        ControlMappingCollectionItem4.Control = Me.GcTextBoxExLineName
        ControlMappingCollectionItem4.DataMember = "LineName"
        ControlMappingCollectionItem4.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        ControlMappingCollectionItem4.PropertyName = "Text"
        Me.ControlMapping1.MappingList.Add(ControlMappingCollectionItem4)
        '
        'GroupBoxEx4
        '
        Me.GroupBoxEx4.Controls.Add(Me.ButtonFunctionEx6)
        Me.GroupBoxEx4.Controls.Add(Me.GcMultiRowEx2)
        Me.GroupBoxEx4.Location = New System.Drawing.Point(755, 69)
        Me.GroupBoxEx4.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxEx4.Name = "GroupBoxEx4"
        Me.GroupBoxEx4.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxEx4.Size = New System.Drawing.Size(266, 454)
        Me.GroupBoxEx4.TabIndex = 2
        Me.GroupBoxEx4.TabStop = False
        Me.GroupBoxEx4.Text = "[ 縦断条件 ]"
        '
        'ButtonFunctionEx6
        '
        Me.ButtonFunctionEx6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonFunctionEx6.CurrentWorker = Nothing
        Me.ButtonFunctionEx6.Location = New System.Drawing.Point(173, 421)
        Me.ButtonFunctionEx6.Name = "ButtonFunctionEx6"
        Me.ButtonFunctionEx6.Scope = Nothing
        Me.ButtonFunctionEx6.Size = New System.Drawing.Size(85, 26)
        Me.ButtonFunctionEx6.TabIndex = 2
        Me.ButtonFunctionEx6.Text = "鉄塔編集"
        Me.ButtonFunctionEx6.UseVisualStyleBackColor = True
        '
        'GcMultiRowEx2
        '
        Me.GcMultiRowEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GcMultiRowEx2.DragDropFileExtensionFormat = Nothing
        Me.GcMultiRowEx2.DragDropReorderingSetting = DragDropReorderingSetting2
        Me.GcMultiRowEx2.Location = New System.Drawing.Point(5, 15)
        Me.GcMultiRowEx2.Name = "GcMultiRowEx2"
        Me.GcMultiRowEx2.Scope = Nothing
        Me.GcMultiRowEx2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GcMultiRowEx2.Size = New System.Drawing.Size(256, 399)
        Me.GcMultiRowEx2.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.GcMultiRowEx2.TabIndex = 1
        Me.GcMultiRowEx2.Template = Me.MrKinsenSekouMainteBoxKeikan1
        Me.GcMultiRowEx2.Text = "GcMultiRowEx2"
        '
        'DlgKinsenSekouMainteBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(1035, 582)
        Me.Controls.Add(Me.GroupBoxEx4)
        Me.Controls.Add(Me.GroupBoxEx3)
        Me.Controls.Add(Me.GroupBoxEx2)
        Me.Controls.Add(Me.GroupBoxEx1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MaximizeBox = False
        Me.Name = "DlgKinsenSekouMainteBox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "緊線施工データメンテナンス"
        CType(Me.GcTextBoxExLineName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxEx1.ResumeLayout(False)
        Me.GroupBoxEx2.ResumeLayout(False)
        CType(Me.GcMultiRowEx1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxEx3.ResumeLayout(False)
        Me.GroupBoxEx4.ResumeLayout(False)
        CType(Me.GcMultiRowEx2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBoxEx1 As GalveTor.Win.Forms.ObtaTra.GroupBoxEx
    Friend WithEvents GroupBoxEx2 As GalveTor.Win.Forms.ObtaTra.GroupBoxEx
    Friend WithEvents GcMultiRowEx1 As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx
    Friend WithEvents MrKinsenSekouMainteBox1 As GalveTor.CyriLin.MrKinsenSekouMainteBox
    Friend WithEvents ButtonFunctionEx3 As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents ButtonFunctionEx2 As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents ButtonFunctionEx1 As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents ButtonFunctionEx4 As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents ButtonFunctionEx5 As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents GroupBoxEx3 As GalveTor.Win.Forms.ObtaTra.GroupBoxEx
    Friend WithEvents ButtonEx3 As GalveTor.Win.Forms.ObtaTra.ButtonEx
    Friend WithEvents ButtonEx2 As GalveTor.Win.Forms.ObtaTra.ButtonEx
    Friend WithEvents ButtonEx1 As GalveTor.Win.Forms.ObtaTra.ButtonEx
    Friend WithEvents LabelEx1 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents GcTextBoxExLineName As GalveTor.Win.Forms.ValroRo.GcTextBoxEx
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents ControlMapping1 As GalveTor.GsData.IxneLia.ControlMapping
    Friend WithEvents ButtonFunctionEx7 As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents GroupBoxEx4 As GalveTor.Win.Forms.ObtaTra.GroupBoxEx
    Friend WithEvents ButtonFunctionEx6 As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents GcMultiRowEx2 As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx
    Friend WithEvents MrKinsenSekouMainteBoxKeikan1 As GalveTor.CyriLin.MrKinsenSekouMainteBoxKeikan
End Class
