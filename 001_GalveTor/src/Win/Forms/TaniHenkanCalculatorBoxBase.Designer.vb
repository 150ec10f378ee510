Namespace Win.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TaniHenkanCalculatorBoxBase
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
        Me.GroupBoxEx1 = New GalveTor.Win.Forms.ObtaTra.GroupBoxEx()
        Me.ButtonFunctionEx1 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.ButtonFunctionEx2 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.LabelExTaniAfter = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelExTaniBefore = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelEx3 = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelEx2 = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelEx1 = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.GroupBoxEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxEx1
        '
        Me.GroupBoxEx1.Controls.Add(Me.LabelExTaniBefore)
        Me.GroupBoxEx1.Controls.Add(Me.LabelExTaniAfter)
        Me.GroupBoxEx1.Controls.Add(Me.LabelEx1)
        Me.GroupBoxEx1.Controls.Add(Me.LabelEx2)
        Me.GroupBoxEx1.Controls.Add(Me.LabelEx3)
        Me.GroupBoxEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBoxEx1.Location = New System.Drawing.Point(5, 5)
        Me.GroupBoxEx1.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxEx1.Name = "GroupBoxEx1"
        Me.GroupBoxEx1.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxEx1.Size = New System.Drawing.Size(373, 97)
        Me.GroupBoxEx1.TabIndex = 0
        Me.GroupBoxEx1.TabStop = False
        Me.GroupBoxEx1.Text = "[ 変換条件 ]"
        '
        'ButtonFunctionEx1
        '
        Me.ButtonFunctionEx1.CurrentWorker = Nothing
        Me.ButtonFunctionEx1.Location = New System.Drawing.Point(103, 110)
        Me.ButtonFunctionEx1.Name = "ButtonFunctionEx1"
        Me.ButtonFunctionEx1.Size = New System.Drawing.Size(85, 26)
        Me.ButtonFunctionEx1.TabIndex = 1
        Me.ButtonFunctionEx1.Text = "変換(&T)"
        Me.ButtonFunctionEx1.UseVisualStyleBackColor = True
        '
        'ButtonFunctionEx2
        '
        Me.ButtonFunctionEx2.CurrentWorker = Nothing
        Me.ButtonFunctionEx2.Location = New System.Drawing.Point(194, 110)
        Me.ButtonFunctionEx2.Name = "ButtonFunctionEx2"
        Me.ButtonFunctionEx2.Size = New System.Drawing.Size(85, 26)
        Me.ButtonFunctionEx2.TabIndex = 1
        Me.ButtonFunctionEx2.Text = "閉じる(&X)"
        Me.ButtonFunctionEx2.UseVisualStyleBackColor = True
        '
        'LabelExTaniAfter
        '
        Me.LabelExTaniAfter.BackColor = System.Drawing.Color.Transparent
        Me.LabelExTaniAfter.ForeColor = System.Drawing.Color.Black
        Me.LabelExTaniAfter.Location = New System.Drawing.Point(317, 66)
        Me.LabelExTaniAfter.Margin = New System.Windows.Forms.Padding(1)
        Me.LabelExTaniAfter.Name = "LabelExTaniAfter"
        Me.LabelExTaniAfter.Size = New System.Drawing.Size(50, 18)
        Me.LabelExTaniAfter.TabIndex = 0
        Me.LabelExTaniAfter.Text = "[@]"
        Me.LabelExTaniAfter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelExTaniBefore
        '
        Me.LabelExTaniBefore.BackColor = System.Drawing.Color.Transparent
        Me.LabelExTaniBefore.ForeColor = System.Drawing.Color.Black
        Me.LabelExTaniBefore.Location = New System.Drawing.Point(317, 44)
        Me.LabelExTaniBefore.Margin = New System.Windows.Forms.Padding(1)
        Me.LabelExTaniBefore.Name = "LabelExTaniBefore"
        Me.LabelExTaniBefore.Size = New System.Drawing.Size(50, 18)
        Me.LabelExTaniBefore.TabIndex = 0
        Me.LabelExTaniBefore.Text = "[@]"
        Me.LabelExTaniBefore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEx3
        '
        Me.LabelEx3.Location = New System.Drawing.Point(5, 65)
        Me.LabelEx3.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.Size = New System.Drawing.Size(80, 20)
        Me.LabelEx3.TabIndex = 0
        Me.LabelEx3.Text = "変換後の値"
        Me.LabelEx3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEx2
        '
        Me.LabelEx2.Location = New System.Drawing.Point(5, 43)
        Me.LabelEx2.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(80, 20)
        Me.LabelEx2.TabIndex = 0
        Me.LabelEx2.Text = "変換前の値"
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEx1
        '
        Me.LabelEx1.Location = New System.Drawing.Point(5, 21)
        Me.LabelEx1.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(80, 20)
        Me.LabelEx1.TabIndex = 0
        Me.LabelEx1.Text = "変換形式"
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TaniHenkanCalculatorBoxBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(383, 144)
        Me.Controls.Add(Me.ButtonFunctionEx2)
        Me.Controls.Add(Me.ButtonFunctionEx1)
        Me.Controls.Add(Me.GroupBoxEx1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TaniHenkanCalculatorBoxBase"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.ShowInTaskbar = False
        Me.Text = "単位変換電卓"
        Me.GroupBoxEx1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Protected WithEvents ButtonFunctionEx1 As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Protected WithEvents ButtonFunctionEx2 As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Protected WithEvents GroupBoxEx1 As GalveTor.Win.Forms.ObtaTra.GroupBoxEx
    Protected WithEvents LabelExTaniBefore As GalveTor.Win.Forms.ObtaTra.LabelEx
    Protected WithEvents LabelExTaniAfter As GalveTor.Win.Forms.ObtaTra.LabelEx
    Protected WithEvents LabelEx1 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Protected WithEvents LabelEx2 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Protected WithEvents LabelEx3 As GalveTor.Win.Forms.ObtaTra.LabelEx
End Class
End Namespace
