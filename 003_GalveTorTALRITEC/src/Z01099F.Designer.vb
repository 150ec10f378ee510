Partial Class Z01099F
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
        Me.PictureBoxSankouZu = New System.Windows.Forms.PictureBox
        CType(Me.PictureBoxSankouZu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBoxSankouZu
        '
        Me.PictureBoxSankouZu.BackColor = System.Drawing.Color.White
        Me.PictureBoxSankouZu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBoxSankouZu.Image = Global.GalveTor.TALRITEC.My.Resources.Resources.BuzaiFugouZu
        Me.PictureBoxSankouZu.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxSankouZu.Name = "PictureBoxSankouZu"
        Me.PictureBoxSankouZu.Size = New System.Drawing.Size(560, 360)
        Me.PictureBoxSankouZu.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxSankouZu.TabIndex = 0
        Me.PictureBoxSankouZu.TabStop = False
        '
        'Z01099F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 360)
        Me.Controls.Add(Me.PictureBoxSankouZu)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Z01099F"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "[ 部材符号図 ]"
        CType(Me.PictureBoxSankouZu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBoxSankouZu As System.Windows.Forms.PictureBox
End Class
