<System.ComponentModel.ToolboxItem(True)> _
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NotificationListTemplate
    Inherits GrapeCity.Win.MultiRow.Template


    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Me.ColumnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.ColumnHeaderCell1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.LinkLabelCell1 = New GrapeCity.Win.MultiRow.LinkLabelCell()
        Me.Row.Cells.Add(Me.LinkLabelCell1)
        Me.Row.Height = 42
        Me.Row.Width = 400
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell1)
        Me.ColumnHeaderSection1.Height = 21
        Me.ColumnHeaderSection1.Name = "ColumnHeaderSection1"
        Me.ColumnHeaderSection1.Width = 400
        '
        'ColumnHeaderCell1
        '
        Me.ColumnHeaderCell1.Enabled = False
        Me.ColumnHeaderCell1.Location = New System.Drawing.Point(0, 0)
        Me.ColumnHeaderCell1.Name = "ColumnHeaderCell1"
        Me.ColumnHeaderCell1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell1.Size = New System.Drawing.Size(400, 21)
        CellStyle1.DisabledForeColor = System.Drawing.Color.Black
        CellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell1.Style = CellStyle1
        Me.ColumnHeaderCell1.TabIndex = 0
        Me.ColumnHeaderCell1.Value = "内　容"
        '
        'LinkLabelCell1
        '
        Me.LinkLabelCell1.DataField = "message"
        Me.LinkLabelCell1.Location = New System.Drawing.Point(0, 0)
        Me.LinkLabelCell1.Name = "LinkLabelCell1"
        Me.LinkLabelCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.Both
        Me.LinkLabelCell1.Selectable = False
        Me.LinkLabelCell1.Size = New System.Drawing.Size(400, 42)
        CellStyle2.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle2.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle2.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.LinkLabelCell1.Style = CellStyle2
        Me.LinkLabelCell1.TabIndex = 0
        '
        'NotificationListTemplate
        '
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.ColumnHeaderSection1})
        Me.Height = 63
        Me.Width = 400

    End Sub
    Private ColumnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Private ColumnHeaderCell1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Private WithEvents LinkLabelCell1 As GrapeCity.Win.MultiRow.LinkLabelCell
End Class
