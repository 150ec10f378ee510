Namespace Win.Forms.ObtaTra
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyBorderDialog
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GroupBoxBasePattern = New System.Windows.Forms.GroupBox()
        Me.ButtonPattern10 = New System.Windows.Forms.Button()
        Me.ButtonPattern5 = New System.Windows.Forms.Button()
        Me.ButtonPattern9 = New System.Windows.Forms.Button()
        Me.ButtonPattern4 = New System.Windows.Forms.Button()
        Me.ButtonPattern8 = New System.Windows.Forms.Button()
        Me.ButtonPattern3 = New System.Windows.Forms.Button()
        Me.ButtonPattern7 = New System.Windows.Forms.Button()
        Me.ButtonPattern2 = New System.Windows.Forms.Button()
        Me.ButtonPattern6 = New System.Windows.Forms.Button()
        Me.ButtonPattern1 = New System.Windows.Forms.Button()
        Me.DataGridViewLineType = New System.Windows.Forms.DataGridView()
        Me.ColumnLineTypeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnLineTypePicture = New System.Windows.Forms.DataGridViewImageColumn()
        Me.GroupBoxPreview = New System.Windows.Forms.GroupBox()
        Me.PanelPreview = New System.Windows.Forms.Panel()
        Me.PanelDemo = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PropertyGridColorType = New System.Windows.Forms.PropertyGrid()
        Me.GroupBoxLineType = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBoxBasePattern.SuspendLayout()
        CType(Me.DataGridViewLineType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxPreview.SuspendLayout()
        Me.PanelPreview.SuspendLayout()
        Me.PanelDemo.SuspendLayout()
        Me.GroupBoxLineType.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(278, 208)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(171, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(79, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK(&O)"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(88, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(80, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル(&C)"
        '
        'GroupBoxBasePattern
        '
        Me.GroupBoxBasePattern.Controls.Add(Me.ButtonPattern10)
        Me.GroupBoxBasePattern.Controls.Add(Me.ButtonPattern5)
        Me.GroupBoxBasePattern.Controls.Add(Me.ButtonPattern9)
        Me.GroupBoxBasePattern.Controls.Add(Me.ButtonPattern4)
        Me.GroupBoxBasePattern.Controls.Add(Me.ButtonPattern8)
        Me.GroupBoxBasePattern.Controls.Add(Me.ButtonPattern3)
        Me.GroupBoxBasePattern.Controls.Add(Me.ButtonPattern7)
        Me.GroupBoxBasePattern.Controls.Add(Me.ButtonPattern2)
        Me.GroupBoxBasePattern.Controls.Add(Me.ButtonPattern6)
        Me.GroupBoxBasePattern.Controls.Add(Me.ButtonPattern1)
        Me.GroupBoxBasePattern.Location = New System.Drawing.Point(12, 15)
        Me.GroupBoxBasePattern.Name = "GroupBoxBasePattern"
        Me.GroupBoxBasePattern.Size = New System.Drawing.Size(91, 184)
        Me.GroupBoxBasePattern.TabIndex = 1
        Me.GroupBoxBasePattern.TabStop = False
        Me.GroupBoxBasePattern.Text = "基本パタン"
        '
        'ButtonPattern10
        '
        Me.ButtonPattern10.Location = New System.Drawing.Point(49, 150)
        Me.ButtonPattern10.Name = "ButtonPattern10"
        Me.ButtonPattern10.Size = New System.Drawing.Size(29, 29)
        Me.ButtonPattern10.TabIndex = 8
        Me.ButtonPattern10.UseVisualStyleBackColor = False
        '
        'ButtonPattern5
        '
        Me.ButtonPattern5.Location = New System.Drawing.Point(13, 150)
        Me.ButtonPattern5.Name = "ButtonPattern5"
        Me.ButtonPattern5.Size = New System.Drawing.Size(29, 29)
        Me.ButtonPattern5.TabIndex = 8
        Me.ButtonPattern5.UseVisualStyleBackColor = False
        '
        'ButtonPattern9
        '
        Me.ButtonPattern9.Location = New System.Drawing.Point(49, 117)
        Me.ButtonPattern9.Name = "ButtonPattern9"
        Me.ButtonPattern9.Size = New System.Drawing.Size(29, 29)
        Me.ButtonPattern9.TabIndex = 8
        Me.ButtonPattern9.UseVisualStyleBackColor = False
        '
        'ButtonPattern4
        '
        Me.ButtonPattern4.Location = New System.Drawing.Point(13, 117)
        Me.ButtonPattern4.Name = "ButtonPattern4"
        Me.ButtonPattern4.Size = New System.Drawing.Size(29, 29)
        Me.ButtonPattern4.TabIndex = 8
        Me.ButtonPattern4.UseVisualStyleBackColor = False
        '
        'ButtonPattern8
        '
        Me.ButtonPattern8.Location = New System.Drawing.Point(49, 82)
        Me.ButtonPattern8.Name = "ButtonPattern8"
        Me.ButtonPattern8.Size = New System.Drawing.Size(29, 29)
        Me.ButtonPattern8.TabIndex = 8
        Me.ButtonPattern8.UseVisualStyleBackColor = False
        '
        'ButtonPattern3
        '
        Me.ButtonPattern3.Location = New System.Drawing.Point(13, 82)
        Me.ButtonPattern3.Name = "ButtonPattern3"
        Me.ButtonPattern3.Size = New System.Drawing.Size(29, 29)
        Me.ButtonPattern3.TabIndex = 8
        Me.ButtonPattern3.UseVisualStyleBackColor = False
        '
        'ButtonPattern7
        '
        Me.ButtonPattern7.Location = New System.Drawing.Point(49, 49)
        Me.ButtonPattern7.Name = "ButtonPattern7"
        Me.ButtonPattern7.Size = New System.Drawing.Size(29, 29)
        Me.ButtonPattern7.TabIndex = 8
        Me.ButtonPattern7.UseVisualStyleBackColor = False
        '
        'ButtonPattern2
        '
        Me.ButtonPattern2.Location = New System.Drawing.Point(13, 49)
        Me.ButtonPattern2.Name = "ButtonPattern2"
        Me.ButtonPattern2.Size = New System.Drawing.Size(29, 29)
        Me.ButtonPattern2.TabIndex = 8
        Me.ButtonPattern2.UseVisualStyleBackColor = False
        '
        'ButtonPattern6
        '
        Me.ButtonPattern6.Location = New System.Drawing.Point(49, 16)
        Me.ButtonPattern6.Name = "ButtonPattern6"
        Me.ButtonPattern6.Size = New System.Drawing.Size(29, 29)
        Me.ButtonPattern6.TabIndex = 8
        Me.ButtonPattern6.UseVisualStyleBackColor = False
        '
        'ButtonPattern1
        '
        Me.ButtonPattern1.Location = New System.Drawing.Point(13, 16)
        Me.ButtonPattern1.Name = "ButtonPattern1"
        Me.ButtonPattern1.Size = New System.Drawing.Size(29, 29)
        Me.ButtonPattern1.TabIndex = 8
        Me.ButtonPattern1.UseVisualStyleBackColor = False
        '
        'DataGridViewLineType
        '
        Me.DataGridViewLineType.AllowUserToAddRows = False
        Me.DataGridViewLineType.AllowUserToDeleteRows = False
        Me.DataGridViewLineType.AllowUserToResizeColumns = False
        Me.DataGridViewLineType.AllowUserToResizeRows = False
        Me.DataGridViewLineType.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewLineType.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridViewLineType.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridViewLineType.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewLineType.ColumnHeadersVisible = False
        Me.DataGridViewLineType.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnLineTypeName, Me.ColumnLineTypePicture})
        Me.DataGridViewLineType.GridColor = System.Drawing.Color.White
        Me.DataGridViewLineType.Location = New System.Drawing.Point(10, 18)
        Me.DataGridViewLineType.MultiSelect = False
        Me.DataGridViewLineType.Name = "DataGridViewLineType"
        Me.DataGridViewLineType.ReadOnly = True
        Me.DataGridViewLineType.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        Me.DataGridViewLineType.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewLineType.RowTemplate.Height = 21
        Me.DataGridViewLineType.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridViewLineType.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewLineType.Size = New System.Drawing.Size(160, 130)
        Me.DataGridViewLineType.TabIndex = 3
        '
        'ColumnLineTypeName
        '
        Me.ColumnLineTypeName.HeaderText = "線種名"
        Me.ColumnLineTypeName.Name = "ColumnLineTypeName"
        Me.ColumnLineTypeName.ReadOnly = True
        Me.ColumnLineTypeName.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ColumnLineTypeName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnLineTypeName.Width = 80
        '
        'ColumnLineTypePicture
        '
        Me.ColumnLineTypePicture.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnLineTypePicture.HeaderText = "線スタイル"
        Me.ColumnLineTypePicture.Name = "ColumnLineTypePicture"
        Me.ColumnLineTypePicture.ReadOnly = True
        Me.ColumnLineTypePicture.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'GroupBoxPreview
        '
        Me.GroupBoxPreview.Controls.Add(Me.PanelPreview)
        Me.GroupBoxPreview.Controls.Add(Me.Label2)
        Me.GroupBoxPreview.Location = New System.Drawing.Point(295, 15)
        Me.GroupBoxPreview.Name = "GroupBoxPreview"
        Me.GroupBoxPreview.Size = New System.Drawing.Size(154, 184)
        Me.GroupBoxPreview.TabIndex = 3
        Me.GroupBoxPreview.TabStop = False
        Me.GroupBoxPreview.Text = "プレビュー"
        '
        'PanelPreview
        '
        Me.PanelPreview.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelPreview.Controls.Add(Me.PanelDemo)
        Me.PanelPreview.Location = New System.Drawing.Point(12, 63)
        Me.PanelPreview.Name = "PanelPreview"
        Me.PanelPreview.Size = New System.Drawing.Size(130, 110)
        Me.PanelPreview.TabIndex = 0
        '
        'PanelDemo
        '
        Me.PanelDemo.Controls.Add(Me.Label1)
        Me.PanelDemo.Location = New System.Drawing.Point(14, 14)
        Me.PanelDemo.Name = "PanelDemo"
        Me.PanelDemo.Size = New System.Drawing.Size(100, 80)
        Me.PanelDemo.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(33, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 12)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Text"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 36)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "下の図の中またはボタンを" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "クリックして、罫線を引く位置" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "を指定してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'PropertyGridColorType
        '
        Me.PropertyGridColorType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PropertyGridColorType.HelpVisible = False
        Me.PropertyGridColorType.LineColor = System.Drawing.Color.White
        Me.PropertyGridColorType.Location = New System.Drawing.Point(10, 157)
        Me.PropertyGridColorType.Name = "PropertyGridColorType"
        Me.PropertyGridColorType.PropertySort = System.Windows.Forms.PropertySort.NoSort
        Me.PropertyGridColorType.Size = New System.Drawing.Size(160, 18)
        Me.PropertyGridColorType.TabIndex = 5
        Me.PropertyGridColorType.ToolbarVisible = False
        '
        'GroupBoxLineType
        '
        Me.GroupBoxLineType.Controls.Add(Me.DataGridViewLineType)
        Me.GroupBoxLineType.Controls.Add(Me.PropertyGridColorType)
        Me.GroupBoxLineType.Location = New System.Drawing.Point(109, 15)
        Me.GroupBoxLineType.Name = "GroupBoxLineType"
        Me.GroupBoxLineType.Size = New System.Drawing.Size(180, 184)
        Me.GroupBoxLineType.TabIndex = 7
        Me.GroupBoxLineType.TabStop = False
        Me.GroupBoxLineType.Text = "線種"
        '
        'MyBorderDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(461, 243)
        Me.Controls.Add(Me.GroupBoxLineType)
        Me.Controls.Add(Me.GroupBoxPreview)
        Me.Controls.Add(Me.GroupBoxBasePattern)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MyBorderDialog"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "罫線"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBoxBasePattern.ResumeLayout(False)
        CType(Me.DataGridViewLineType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxPreview.ResumeLayout(False)
        Me.GroupBoxPreview.PerformLayout()
        Me.PanelPreview.ResumeLayout(False)
        Me.PanelDemo.ResumeLayout(False)
        Me.PanelDemo.PerformLayout()
        Me.GroupBoxLineType.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBoxBasePattern As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxPreview As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewLineType As System.Windows.Forms.DataGridView
    Friend WithEvents ColumnLineTypeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnLineTypePicture As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents PanelDemo As System.Windows.Forms.Panel
    Friend WithEvents PropertyGridColorType As System.Windows.Forms.PropertyGrid
    Friend WithEvents GroupBoxLineType As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelPreview As System.Windows.Forms.Panel
    Friend WithEvents ButtonPattern1 As System.Windows.Forms.Button
    Friend WithEvents ButtonPattern10 As System.Windows.Forms.Button
    Friend WithEvents ButtonPattern5 As System.Windows.Forms.Button
    Friend WithEvents ButtonPattern9 As System.Windows.Forms.Button
    Friend WithEvents ButtonPattern4 As System.Windows.Forms.Button
    Friend WithEvents ButtonPattern8 As System.Windows.Forms.Button
    Friend WithEvents ButtonPattern3 As System.Windows.Forms.Button
    Friend WithEvents ButtonPattern7 As System.Windows.Forms.Button
    Friend WithEvents ButtonPattern2 As System.Windows.Forms.Button
    Friend WithEvents ButtonPattern6 As System.Windows.Forms.Button

End Class
End Namespace
