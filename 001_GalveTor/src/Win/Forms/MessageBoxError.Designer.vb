Namespace Win.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MessageBoxError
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
        Me.MessageLabel1 = New System.Windows.Forms.Label
        Me.MessageLabel2 = New System.Windows.Forms.Label
        Me.ErrorTypeLabel = New System.Windows.Forms.Label
        Me.SaveButton = New System.Windows.Forms.Button
        Me.ExitButton = New System.Windows.Forms.Button
        Me.ContinueButton = New System.Windows.Forms.Button
        Me.DetailsMessageButton = New System.Windows.Forms.Button
        Me.IconPictureBox = New System.Windows.Forms.PictureBox
        Me.DetailsTextBox = New System.Windows.Forms.TextBox
        CType(Me.IconPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MessageLabel1
        '
        Me.MessageLabel1.Location = New System.Drawing.Point(64, 11)
        Me.MessageLabel1.Name = "MessageLabel1"
        Me.MessageLabel1.Size = New System.Drawing.Size(360, 50)
        Me.MessageLabel1.TabIndex = 14
        Me.MessageLabel1.Text = "アプリケーションのコンポーネントで、例外が発生しました。[続行]をクリックすると、アプリケ" & _
            "ーションはこのエラーを無視し、続行しようとします。[終了]をクリックすると、アプリケーション" & _
            "は直ちに終了します。"
        '
        'MessageLabel2
        '
        Me.MessageLabel2.ForeColor = System.Drawing.Color.Red
        Me.MessageLabel2.Location = New System.Drawing.Point(64, 105)
        Me.MessageLabel2.Name = "MessageLabel2"
        Me.MessageLabel2.Size = New System.Drawing.Size(360, 28)
        Me.MessageLabel2.TabIndex = 18
        Me.MessageLabel2.Text = "保存をクリックし、保存されたファイルを管理者に送付してください。"
        Me.MessageLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ErrorTypeLabel
        '
        Me.ErrorTypeLabel.AutoEllipsis = True
        Me.ErrorTypeLabel.Location = New System.Drawing.Point(64, 67)
        Me.ErrorTypeLabel.Name = "ErrorTypeLabel"
        Me.ErrorTypeLabel.Size = New System.Drawing.Size(360, 30)
        Me.ErrorTypeLabel.TabIndex = 17
        Me.ErrorTypeLabel.Text = "Error Type"
        '
        'SaveButton
        '
        Me.SaveButton.Location = New System.Drawing.Point(104, 136)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(88, 23)
        Me.SaveButton.TabIndex = 11
        Me.SaveButton.Text = "保存(&A)"
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(344, 136)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(88, 23)
        Me.ExitButton.TabIndex = 16
        Me.ExitButton.Text = "終了(&Q)"
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'ContinueButton
        '
        Me.ContinueButton.Location = New System.Drawing.Point(248, 136)
        Me.ContinueButton.Name = "ContinueButton"
        Me.ContinueButton.Size = New System.Drawing.Size(88, 23)
        Me.ContinueButton.TabIndex = 15
        Me.ContinueButton.Text = "続行(&C)"
        Me.ContinueButton.UseVisualStyleBackColor = True
        '
        'DetailsMessageButton
        '
        Me.DetailsMessageButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DetailsMessageButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DetailsMessageButton.Location = New System.Drawing.Point(8, 136)
        Me.DetailsMessageButton.Name = "DetailsMessageButton"
        Me.DetailsMessageButton.Size = New System.Drawing.Size(88, 23)
        Me.DetailsMessageButton.TabIndex = 10
        Me.DetailsMessageButton.Text = "詳細(&D)"
        Me.DetailsMessageButton.UseVisualStyleBackColor = True
        '
        'IconPictureBox
        '
        Me.IconPictureBox.Location = New System.Drawing.Point(16, 16)
        Me.IconPictureBox.Name = "IconPictureBox"
        Me.IconPictureBox.Size = New System.Drawing.Size(32, 32)
        Me.IconPictureBox.TabIndex = 13
        Me.IconPictureBox.TabStop = False
        '
        'DetailsTextBox
        '
        Me.DetailsTextBox.Location = New System.Drawing.Point(9, 167)
        Me.DetailsTextBox.Multiline = True
        Me.DetailsTextBox.Name = "DetailsTextBox"
        Me.DetailsTextBox.ReadOnly = True
        Me.DetailsTextBox.Size = New System.Drawing.Size(422, 153)
        Me.DetailsTextBox.TabIndex = 19
        Me.DetailsTextBox.WordWrap = False
        '
        'MessageBoxError
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 328)
        Me.ControlBox = False
        Me.Controls.Add(Me.DetailsTextBox)
        Me.Controls.Add(Me.MessageLabel2)
        Me.Controls.Add(Me.ErrorTypeLabel)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.ContinueButton)
        Me.Controls.Add(Me.DetailsMessageButton)
        Me.Controls.Add(Me.MessageLabel1)
        Me.Controls.Add(Me.IconPictureBox)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MessageBoxError"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MessageBoxError"
        CType(Me.IconPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents ErrorTypeLabel As System.Windows.Forms.Label
    Private WithEvents SaveButton As System.Windows.Forms.Button
    Private WithEvents ExitButton As System.Windows.Forms.Button
    Private WithEvents ContinueButton As System.Windows.Forms.Button
    Private WithEvents DetailsMessageButton As System.Windows.Forms.Button
    Private WithEvents IconPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents DetailsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MessageLabel2 As System.Windows.Forms.Label
    Friend WithEvents MessageLabel1 As System.Windows.Forms.Label

End Class
End Namespace
