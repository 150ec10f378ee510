<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Z01000F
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
        Me.components = New System.ComponentModel.Container
        Dim DragDropReorderingSetting1 As GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting = New GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting
        Me.PanelContents = New System.Windows.Forms.Panel
        Me.GroupBoxCommand = New System.Windows.Forms.GroupBox
        Me.ButtonFunctionEx2 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
        Me.ButtonFunctionEx5 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
        Me.ButtonFunctionEx4 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
        Me.ButtonFunctionEx3 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
        Me.ButtonFunctionEx1 = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
        Me.GcMultiRowEx1 = New GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx
        Me.Z01000T_011 = New GalveTor.TALRITEC.Z01000T_01
        Me.GroupBoxInputClassInfo = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanelInputClassInfo = New System.Windows.Forms.TableLayoutPanel
        Me.LabelEx1 = New GalveTor.Win.Forms.ObtaTra.LabelEx
        Me.GcTextBoxExProjectName = New GalveTor.Win.Forms.ValroRo.GcTextBoxEx(Me.components)
        Me.GcTextBoxExLineName = New GalveTor.Win.Forms.ValroRo.GcTextBoxEx(Me.components)
        Me.LabelEx2 = New GalveTor.Win.Forms.ObtaTra.LabelEx
        Me.LabelEx3 = New GalveTor.Win.Forms.ObtaTra.LabelEx
        Me.GcTextBoxExTowerNo = New GalveTor.Win.Forms.ValroRo.GcTextBoxEx(Me.components)
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.PanelContents.SuspendLayout()
        Me.GroupBoxCommand.SuspendLayout()
        CType(Me.GcMultiRowEx1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxInputClassInfo.SuspendLayout()
        Me.TableLayoutPanelInputClassInfo.SuspendLayout()
        CType(Me.GcTextBoxExProjectName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcTextBoxExLineName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcTextBoxExTowerNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelContents
        '
        Me.PanelContents.Controls.Add(Me.GroupBoxCommand)
        Me.PanelContents.Controls.Add(Me.GcMultiRowEx1)
        Me.PanelContents.Controls.Add(Me.GroupBoxInputClassInfo)
        Me.PanelContents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelContents.Location = New System.Drawing.Point(0, 0)
        Me.PanelContents.Name = "PanelContents"
        Me.PanelContents.Padding = New System.Windows.Forms.Padding(5)
        Me.PanelContents.Size = New System.Drawing.Size(594, 472)
        Me.PanelContents.TabIndex = 0
        '
        'GroupBoxCommand
        '
        Me.GroupBoxCommand.Controls.Add(Me.ButtonFunctionEx2)
        Me.GroupBoxCommand.Controls.Add(Me.ButtonFunctionEx5)
        Me.GroupBoxCommand.Controls.Add(Me.ButtonFunctionEx4)
        Me.GroupBoxCommand.Controls.Add(Me.ButtonFunctionEx3)
        Me.GroupBoxCommand.Controls.Add(Me.ButtonFunctionEx1)
        Me.GroupBoxCommand.Location = New System.Drawing.Point(10, 415)
        Me.GroupBoxCommand.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxCommand.Name = "GroupBoxCommand"
        Me.GroupBoxCommand.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxCommand.Size = New System.Drawing.Size(574, 47)
        Me.GroupBoxCommand.TabIndex = 2
        Me.GroupBoxCommand.TabStop = False
        '
        'ButtonFunctionEx2
        '
        Me.ButtonFunctionEx2.CurrentWorker = Nothing
        Me.ButtonFunctionEx2.Location = New System.Drawing.Point(228, 13)
        Me.ButtonFunctionEx2.Name = "ButtonFunctionEx2"
        Me.ButtonFunctionEx2.Scope = Nothing
        Me.ButtonFunctionEx2.Size = New System.Drawing.Size(80, 26)
        Me.ButtonFunctionEx2.TabIndex = 0
        Me.ButtonFunctionEx2.Text = "F6 新規"
        Me.ButtonFunctionEx2.UseVisualStyleBackColor = True
        '
        'ButtonFunctionEx5
        '
        Me.ButtonFunctionEx5.CurrentWorker = Nothing
        Me.ButtonFunctionEx5.Location = New System.Drawing.Point(486, 13)
        Me.ButtonFunctionEx5.Name = "ButtonFunctionEx5"
        Me.ButtonFunctionEx5.Scope = Nothing
        Me.ButtonFunctionEx5.Size = New System.Drawing.Size(80, 26)
        Me.ButtonFunctionEx5.TabIndex = 0
        Me.ButtonFunctionEx5.Text = "F12 閉じる"
        Me.ButtonFunctionEx5.UseVisualStyleBackColor = True
        '
        'ButtonFunctionEx4
        '
        Me.ButtonFunctionEx4.CurrentWorker = Nothing
        Me.ButtonFunctionEx4.Location = New System.Drawing.Point(400, 13)
        Me.ButtonFunctionEx4.Name = "ButtonFunctionEx4"
        Me.ButtonFunctionEx4.Scope = Nothing
        Me.ButtonFunctionEx4.Size = New System.Drawing.Size(80, 26)
        Me.ButtonFunctionEx4.TabIndex = 0
        Me.ButtonFunctionEx4.Text = "F8 呼出"
        Me.ButtonFunctionEx4.UseVisualStyleBackColor = True
        '
        'ButtonFunctionEx3
        '
        Me.ButtonFunctionEx3.CurrentWorker = Nothing
        Me.ButtonFunctionEx3.Location = New System.Drawing.Point(314, 13)
        Me.ButtonFunctionEx3.Name = "ButtonFunctionEx3"
        Me.ButtonFunctionEx3.Scope = Nothing
        Me.ButtonFunctionEx3.Size = New System.Drawing.Size(80, 26)
        Me.ButtonFunctionEx3.TabIndex = 0
        Me.ButtonFunctionEx3.Text = "F7 複写"
        Me.ButtonFunctionEx3.UseVisualStyleBackColor = True
        '
        'ButtonFunctionEx1
        '
        Me.ButtonFunctionEx1.CurrentWorker = Nothing
        Me.ButtonFunctionEx1.Location = New System.Drawing.Point(8, 13)
        Me.ButtonFunctionEx1.Name = "ButtonFunctionEx1"
        Me.ButtonFunctionEx1.Scope = Nothing
        Me.ButtonFunctionEx1.Size = New System.Drawing.Size(80, 26)
        Me.ButtonFunctionEx1.TabIndex = 0
        Me.ButtonFunctionEx1.Text = "F3 削除"
        Me.ButtonFunctionEx1.UseVisualStyleBackColor = True
        '
        'GcMultiRowEx1
        '
        Me.GcMultiRowEx1.DragDropFileExtensionFormat = Nothing
        Me.GcMultiRowEx1.DragDropReorderingSetting = DragDropReorderingSetting1
        Me.GcMultiRowEx1.Location = New System.Drawing.Point(10, 101)
        Me.GcMultiRowEx1.Name = "GcMultiRowEx1"
        Me.GcMultiRowEx1.Scope = Nothing
        Me.GcMultiRowEx1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GcMultiRowEx1.Size = New System.Drawing.Size(574, 308)
        Me.GcMultiRowEx1.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.GcMultiRowEx1.TabIndex = 1
        Me.GcMultiRowEx1.Template = Me.Z01000T_011
        Me.GcMultiRowEx1.Text = "GcMultiRowEx1"
        '
        'GroupBoxInputClassInfo
        '
        Me.GroupBoxInputClassInfo.Controls.Add(Me.TableLayoutPanelInputClassInfo)
        Me.GroupBoxInputClassInfo.Location = New System.Drawing.Point(10, 10)
        Me.GroupBoxInputClassInfo.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxInputClassInfo.Name = "GroupBoxInputClassInfo"
        Me.GroupBoxInputClassInfo.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxInputClassInfo.Size = New System.Drawing.Size(574, 83)
        Me.GroupBoxInputClassInfo.TabIndex = 0
        Me.GroupBoxInputClassInfo.TabStop = False
        Me.GroupBoxInputClassInfo.Text = "[ 読込みファイル情報 ]"
        '
        'TableLayoutPanelInputClassInfo
        '
        Me.TableLayoutPanelInputClassInfo.ColumnCount = 3
        Me.TableLayoutPanelInputClassInfo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanelInputClassInfo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanelInputClassInfo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanelInputClassInfo.Controls.Add(Me.LabelEx1, 0, 0)
        Me.TableLayoutPanelInputClassInfo.Controls.Add(Me.GcTextBoxExProjectName, 1, 0)
        Me.TableLayoutPanelInputClassInfo.Controls.Add(Me.GcTextBoxExLineName, 1, 2)
        Me.TableLayoutPanelInputClassInfo.Controls.Add(Me.LabelEx2, 0, 2)
        Me.TableLayoutPanelInputClassInfo.Controls.Add(Me.LabelEx3, 0, 4)
        Me.TableLayoutPanelInputClassInfo.Controls.Add(Me.GcTextBoxExTowerNo, 1, 4)
        Me.TableLayoutPanelInputClassInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanelInputClassInfo.Location = New System.Drawing.Point(5, 15)
        Me.TableLayoutPanelInputClassInfo.Name = "TableLayoutPanelInputClassInfo"
        Me.TableLayoutPanelInputClassInfo.RowCount = 6
        Me.TableLayoutPanelInputClassInfo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanelInputClassInfo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanelInputClassInfo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanelInputClassInfo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanelInputClassInfo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanelInputClassInfo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanelInputClassInfo.Size = New System.Drawing.Size(564, 63)
        Me.TableLayoutPanelInputClassInfo.TabIndex = 0
        '
        'LabelEx1
        '
        Me.LabelEx1.Location = New System.Drawing.Point(0, 0)
        Me.LabelEx1.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(80, 20)
        Me.LabelEx1.TabIndex = 0
        Me.LabelEx1.Text = "件名"
        '
        'GcTextBoxExProjectName
        '
        Me.GcTextBoxExProjectName.BackColor = System.Drawing.SystemColors.Info
        Me.TableLayoutPanelInputClassInfo.SetColumnSpan(Me.GcTextBoxExProjectName, 2)
        Me.GcTextBoxExProjectName.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.GcTextBoxExProjectName.DropDown.AllowDrop = False
        Me.GcTextBoxExProjectName.Ellipsis = GrapeCity.Win.Editors.EllipsisMode.EllipsisEnd
        Me.GcTextBoxExProjectName.Location = New System.Drawing.Point(80, 0)
        Me.GcTextBoxExProjectName.Margin = New System.Windows.Forms.Padding(0)
        Me.GcTextBoxExProjectName.Name = "GcTextBoxExProjectName"
        Me.GcTextBoxExProjectName.ReadOnly = True
        Me.GcTextBoxExProjectName.Scope = Nothing
        Me.GcShortcut1.SetShortcuts(Me.GcTextBoxExProjectName, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.GcTextBoxExProjectName}, New String() {"ShortcutClear"}))
        Me.GcTextBoxExProjectName.Size = New System.Drawing.Size(484, 20)
        Me.GcTextBoxExProjectName.TabIndex = 1
        '
        'GcTextBoxExLineName
        '
        Me.GcTextBoxExLineName.BackColor = System.Drawing.SystemColors.Info
        Me.TableLayoutPanelInputClassInfo.SetColumnSpan(Me.GcTextBoxExLineName, 2)
        Me.GcTextBoxExLineName.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.GcTextBoxExLineName.DropDown.AllowDrop = False
        Me.GcTextBoxExLineName.Ellipsis = GrapeCity.Win.Editors.EllipsisMode.EllipsisEnd
        Me.GcTextBoxExLineName.Location = New System.Drawing.Point(80, 21)
        Me.GcTextBoxExLineName.Margin = New System.Windows.Forms.Padding(0)
        Me.GcTextBoxExLineName.Name = "GcTextBoxExLineName"
        Me.GcTextBoxExLineName.ReadOnly = True
        Me.GcTextBoxExLineName.Scope = Nothing
        Me.GcTextBoxExLineName.Size = New System.Drawing.Size(484, 20)
        Me.GcTextBoxExLineName.TabIndex = 1
        '
        'LabelEx2
        '
        Me.LabelEx2.Location = New System.Drawing.Point(0, 21)
        Me.LabelEx2.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(80, 20)
        Me.LabelEx2.TabIndex = 0
        Me.LabelEx2.Text = "線路名"
        '
        'LabelEx3
        '
        Me.LabelEx3.Location = New System.Drawing.Point(0, 42)
        Me.LabelEx3.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.Size = New System.Drawing.Size(80, 20)
        Me.LabelEx3.TabIndex = 0
        Me.LabelEx3.Text = "鉄塔番号"
        '
        'GcTextBoxExTowerNo
        '
        Me.GcTextBoxExTowerNo.BackColor = System.Drawing.SystemColors.Info
        Me.GcTextBoxExTowerNo.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.GcTextBoxExTowerNo.DropDown.AllowDrop = False
        Me.GcTextBoxExTowerNo.Ellipsis = GrapeCity.Win.Editors.EllipsisMode.EllipsisEnd
        Me.GcTextBoxExTowerNo.Location = New System.Drawing.Point(80, 42)
        Me.GcTextBoxExTowerNo.Margin = New System.Windows.Forms.Padding(0)
        Me.GcTextBoxExTowerNo.Name = "GcTextBoxExTowerNo"
        Me.GcTextBoxExTowerNo.ReadOnly = True
        Me.GcTextBoxExTowerNo.Scope = Nothing
        Me.GcTextBoxExTowerNo.Size = New System.Drawing.Size(100, 20)
        Me.GcTextBoxExTowerNo.TabIndex = 1
        '
        'Z01000F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(594, 472)
        Me.Controls.Add(Me.PanelContents)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Z01000F"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "[ 検討条件データ選択 ]"
        Me.PanelContents.ResumeLayout(False)
        Me.GroupBoxCommand.ResumeLayout(False)
        CType(Me.GcMultiRowEx1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxInputClassInfo.ResumeLayout(False)
        Me.TableLayoutPanelInputClassInfo.ResumeLayout(False)
        CType(Me.GcTextBoxExProjectName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcTextBoxExLineName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcTextBoxExTowerNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelContents As System.Windows.Forms.Panel
    Friend WithEvents GroupBoxInputClassInfo As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanelInputClassInfo As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelEx1 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents LabelEx2 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents GroupBoxCommand As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonFunctionEx2 As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents ButtonFunctionEx1 As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents GcMultiRowEx1 As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx
    Friend WithEvents GcTextBoxExProjectName As GalveTor.Win.Forms.ValroRo.GcTextBoxEx
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcTextBoxExLineName As GalveTor.Win.Forms.ValroRo.GcTextBoxEx
    Friend WithEvents LabelEx3 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents GcTextBoxExTowerNo As GalveTor.Win.Forms.ValroRo.GcTextBoxEx
    Friend WithEvents Z01000T_011 As GalveTor.TALRITEC.Z01000T_01
    Friend WithEvents ButtonFunctionEx5 As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents ButtonFunctionEx4 As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents ButtonFunctionEx3 As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
End Class
