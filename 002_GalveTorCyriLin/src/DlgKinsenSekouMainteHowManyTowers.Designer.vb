<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgKinsenSekouMainteHowManyTowers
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgKinsenSekouMainteHowManyTowers))
        Dim ValueScope1 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Me.lblExp = New System.Windows.Forms.Label()
        Me.GcNumberExKisuu = New GalveTor.Win.Forms.ValroRo.GcNumberEx(Me.components)
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        CType(Me.GcNumberExKisuu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblExp
        '
        resources.ApplyResources(Me.lblExp, "lblExp")
        Me.lblExp.Name = "lblExp"
        '
        'GcNumberExKisuu
        '
        Me.GcNumberExKisuu.ControlName = "鉄塔基数"
        Me.GcNumberExKisuu.Fields.DecimalPart.MaxDigits = 0
        Me.GcNumberExKisuu.Fields.IntegerPart.MinDigits = 1
        resources.ApplyResources(Me.GcNumberExKisuu, "GcNumberExKisuu")
        Me.GcNumberExKisuu.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNoneAndScope
        Me.GcNumberExKisuu.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.GcNumberExKisuu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberExKisuu.Name = "GcNumberExKisuu"
        ValueScope1.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        ValueScope1.MinValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.GcNumberExKisuu.Scope = ValueScope1
        '
        'GcShortcut1
        '
        Me.GcShortcut1.SetShortcuts(Me.GcNumberExKisuu, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, (System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter)}, New Object() {Me.GcNumberExKisuu, Me.GcNumberExKisuu, Me.GcNumberExKisuu, Me.GcNumberExKisuu}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.btnOk, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'btnOk
        '
        resources.ApplyResources(Me.btnOk, "btnOk")
        Me.btnOk.Name = "btnOk"
        '
        'btnCancel
        '
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Name = "btnCancel"
        '
        'DlgKinsenSekouMainteHowManyTowers
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.GcNumberExKisuu)
        Me.Controls.Add(Me.lblExp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgKinsenSekouMainteHowManyTowers"
        Me.ShowIcon = False
        CType(Me.GcNumberExKisuu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblExp As System.Windows.Forms.Label
    Friend WithEvents GcNumberExKisuu As GalveTor.Win.Forms.ValroRo.GcNumberEx
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
