<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgCaluculator
    Inherits GalveTor.Win.Forms.TaniHenkanCalculatorBoxBase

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
        Me.GcComboBoxExHenkanJoukenKb = New GalveTor.Win.Forms.ValroRo.GcComboBoxEx(Me.components)
        Me.DropDownButton1 = New GrapeCity.Win.Editors.DropDownButton()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.GcNumberEx1 = New GalveTor.Win.Forms.ValroRo.GcNumberEx(Me.components)
        Me.DropDownButton2 = New GrapeCity.Win.Editors.DropDownButton()
        Me.GcNumberEx2 = New GalveTor.Win.Forms.ValroRo.GcNumberEx(Me.components)
        Me.GroupBoxEx1.SuspendLayout()
        CType(Me.GcComboBoxExHenkanJoukenKb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcNumberEx1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcNumberEx2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBoxEx1
        '
        Me.GroupBoxEx1.Controls.Add(Me.GcNumberEx2)
        Me.GroupBoxEx1.Controls.Add(Me.GcNumberEx1)
        Me.GroupBoxEx1.Controls.Add(Me.GcComboBoxExHenkanJoukenKb)
        Me.GroupBoxEx1.Controls.SetChildIndex(Me.LabelEx3, 0)
        Me.GroupBoxEx1.Controls.SetChildIndex(Me.LabelEx2, 0)
        Me.GroupBoxEx1.Controls.SetChildIndex(Me.LabelEx1, 0)
        Me.GroupBoxEx1.Controls.SetChildIndex(Me.LabelExTaniAfter, 0)
        Me.GroupBoxEx1.Controls.SetChildIndex(Me.LabelExTaniBefore, 0)
        Me.GroupBoxEx1.Controls.SetChildIndex(Me.GcComboBoxExHenkanJoukenKb, 0)
        Me.GroupBoxEx1.Controls.SetChildIndex(Me.GcNumberEx1, 0)
        Me.GroupBoxEx1.Controls.SetChildIndex(Me.GcNumberEx2, 0)
        '
        'LabelExTaniBefore
        '
        Me.LabelExTaniBefore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelExTaniAfter
        '
        Me.LabelExTaniAfter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GcComboBoxExHenkanJoukenKb
        '
        Me.GcComboBoxExHenkanJoukenKb.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.GcComboBoxExHenkanJoukenKb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GcComboBoxExHenkanJoukenKb.ListHeaderPane.Height = 19
        Me.GcComboBoxExHenkanJoukenKb.Location = New System.Drawing.Point(86, 21)
        Me.GcComboBoxExHenkanJoukenKb.Name = "GcComboBoxExHenkanJoukenKb"
        Me.GcShortcut1.SetShortcuts(Me.GcComboBoxExHenkanJoukenKb, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Enter Or System.Windows.Forms.Keys.Control}, New Object() {Me.GcComboBoxExHenkanJoukenKb, Me.GcComboBoxExHenkanJoukenKb}, New String() {"ShortcutClear", "ApplyRecommendedValue"}))
        Me.GcComboBoxExHenkanJoukenKb.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton1})
        Me.GcComboBoxExHenkanJoukenKb.Size = New System.Drawing.Size(227, 20)
        Me.GcComboBoxExHenkanJoukenKb.TabIndex = 1
        '
        'DropDownButton1
        '
        Me.DropDownButton1.Name = "DropDownButton1"
        '
        'GcNumberEx1
        '
        Me.GcNumberEx1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcNumberEx1.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.GcNumberEx1.Fields.DecimalPart.MaxDigits = 3
        Me.GcNumberEx1.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberEx1.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberEx1.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberEx1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GcNumberEx1.Location = New System.Drawing.Point(86, 43)
        Me.GcNumberEx1.Name = "GcNumberEx1"
        Me.GcShortcut1.SetShortcuts(Me.GcNumberEx1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.Enter Or System.Windows.Forms.Keys.Control}, New Object() {Me.GcNumberEx1, Me.GcNumberEx1, Me.GcNumberEx1, Me.GcNumberEx1}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.GcNumberEx1.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton2})
        Me.GcNumberEx1.Size = New System.Drawing.Size(227, 20)
        Me.GcNumberEx1.TabIndex = 2
        '
        'DropDownButton2
        '
        Me.DropDownButton2.Name = "DropDownButton2"
        '
        'GcNumberEx2
        '
        Me.GcNumberEx2.BackColor = System.Drawing.SystemColors.Info
        Me.GcNumberEx2.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.GcNumberEx2.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberEx2.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberEx2.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberEx2.Location = New System.Drawing.Point(86, 65)
        Me.GcNumberEx2.Name = "GcNumberEx2"
        Me.GcNumberEx2.ReadOnly = True
        Me.GcNumberEx2.Size = New System.Drawing.Size(227, 20)
        Me.GcNumberEx2.TabIndex = 2
        '
        'DlgCaluculator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(383, 144)
        Me.Name = "DlgCaluculator"
        Me.GroupBoxEx1.ResumeLayout(False)
        CType(Me.GcComboBoxExHenkanJoukenKb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcNumberEx1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcNumberEx2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GcComboBoxExHenkanJoukenKb As GalveTor.Win.Forms.ValroRo.GcComboBoxEx
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents DropDownButton1 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents GcNumberEx1 As GalveTor.Win.Forms.ValroRo.GcNumberEx
    Friend WithEvents DropDownButton2 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents GcNumberEx2 As GalveTor.Win.Forms.ValroRo.GcNumberEx

End Class
