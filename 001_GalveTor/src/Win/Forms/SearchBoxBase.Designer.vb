Namespace Win.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SearchBoxBase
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
        Me.GroupBoxExSearch = New GalveTor.Win.Forms.ObtaTra.GroupBoxEx()
        Me.ButtonFunctionExOK = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.ButtonFunctionExCancel = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.SuspendLayout()
        '
        'GroupBoxExSearch
        '
        Me.GroupBoxExSearch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxExSearch.Location = New System.Drawing.Point(12, 12)
        Me.GroupBoxExSearch.Name = "GroupBoxExSearch"
        Me.GroupBoxExSearch.Size = New System.Drawing.Size(320, 50)
        Me.GroupBoxExSearch.TabIndex = 0
        Me.GroupBoxExSearch.TabStop = False
        Me.GroupBoxExSearch.Text = "[ 検索条件（ｷｰﾜｰﾄﾞ） ]"
        '
        'ButtonFunctionExOK
        '
        Me.ButtonFunctionExOK.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonFunctionExOK.CurrentWorker = Nothing
        Me.ButtonFunctionExOK.Location = New System.Drawing.Point(84, 335)
        Me.ButtonFunctionExOK.Name = "ButtonFunctionExOK"
        Me.ButtonFunctionExOK.Size = New System.Drawing.Size(85, 26)
        Me.ButtonFunctionExOK.TabIndex = 2
        Me.ButtonFunctionExOK.Text = "OK (&Y)"
        Me.ButtonFunctionExOK.UseVisualStyleBackColor = True
        '
        'ButtonFunctionExCancel
        '
        Me.ButtonFunctionExCancel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonFunctionExCancel.CurrentWorker = Nothing
        Me.ButtonFunctionExCancel.Location = New System.Drawing.Point(175, 335)
        Me.ButtonFunctionExCancel.Name = "ButtonFunctionExCancel"
        Me.ButtonFunctionExCancel.Size = New System.Drawing.Size(85, 26)
        Me.ButtonFunctionExCancel.TabIndex = 2
        Me.ButtonFunctionExCancel.Text = "ｷｬﾝｾﾙ (&N)"
        Me.ButtonFunctionExCancel.UseVisualStyleBackColor = True
        '
        'SearchBoxBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(344, 373)
        Me.Controls.Add(Me.ButtonFunctionExCancel)
        Me.Controls.Add(Me.ButtonFunctionExOK)
        Me.Controls.Add(Me.GroupBoxExSearch)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(350, 400)
        Me.Name = "SearchBoxBase"
        Me.Text = "SearchBoxBase"
        Me.ResumeLayout(False)

    End Sub
    Protected WithEvents ButtonFunctionExOK As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Protected WithEvents ButtonFunctionExCancel As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Protected WithEvents GroupBoxExSearch As GalveTor.Win.Forms.ObtaTra.GroupBoxEx
End Class
End Namespace
