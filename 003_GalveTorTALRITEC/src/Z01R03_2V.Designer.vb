<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Z01R03_2V
    Inherits GrapeCity.ActiveReports.SectionReport

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter

    ' 注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    ' Windows フォーム デザイナを使用して変更できます。  
    ' コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Z01R03_2V))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.LabelReportTitle = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBoxKentouKasho = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPutDateTime = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.LabelSubTitle1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.SubReport1 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.TextBoxPageNo = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.SubReport2 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.GroupHeader2 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.GroupFooter2 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        CType(Me.LabelReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxKentouKasho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPutDateTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelSubTitle1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPageNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.CanShrink = True
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.LabelReportTitle, Me.Label1, Me.TextBoxKentouKasho, Me.TextBoxPutDateTime, Me.Label24})
        Me.PageHeader.Height = 0.5721785!
        Me.PageHeader.Name = "PageHeader"
        '
        'LabelReportTitle
        '
        Me.LabelReportTitle.Height = 0.3149606!
        Me.LabelReportTitle.HyperLink = Nothing
        Me.LabelReportTitle.Left = 0.07874016!
        Me.LabelReportTitle.Name = "LabelReportTitle"
        Me.LabelReportTitle.Style = "font-family: メイリオ; font-size: 9.75pt; ddo-char-set: 128"
        Me.LabelReportTitle.Text = "{0}．荷重振分表"
        Me.LabelReportTitle.Top = 7.450581E-09!
        Me.LabelReportTitle.Width = 1.968504!
        '
        'Label1
        '
        Me.Label1.Height = 0.2362205!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.07874019!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-family: メイリオ; font-size: 9.75pt; text-align: right; ddo-char-set: 128"
        Me.Label1.Text = "検討箇所："
        Me.Label1.Top = 0.3149607!
        Me.Label1.Width = 0.7874014!
        '
        'TextBoxKentouKasho
        '
        Me.TextBoxKentouKasho.CanGrow = False
        Me.TextBoxKentouKasho.Height = 0.2362205!
        Me.TextBoxKentouKasho.Left = 0.8661418!
        Me.TextBoxKentouKasho.MultiLine = False
        Me.TextBoxKentouKasho.Name = "TextBoxKentouKasho"
        Me.TextBoxKentouKasho.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 0, 0)
        Me.TextBoxKentouKasho.Style = "font-family: メイリオ; font-size: 9.75pt; ddo-char-set: 128"
        Me.TextBoxKentouKasho.Text = "L側（左）:【 1L 】　C:【 C1アーム 】"
        Me.TextBoxKentouKasho.Top = 0.3149607!
        Me.TextBoxKentouKasho.Width = 5.905513!
        '
        'TextBoxPutDateTime
        '
        Me.TextBoxPutDateTime.CanGrow = False
        Me.TextBoxPutDateTime.Height = 0.1968504!
        Me.TextBoxPutDateTime.Left = 6.181103!
        Me.TextBoxPutDateTime.Name = "TextBoxPutDateTime"
        Me.TextBoxPutDateTime.OutputFormat = resources.GetString("TextBoxPutDateTime.OutputFormat")
        Me.TextBoxPutDateTime.Style = "text-align: right; vertical-align: middle"
        Me.TextBoxPutDateTime.Text = "9999/99/99 99:99:99"
        Me.TextBoxPutDateTime.Top = 0.0!
        Me.TextBoxPutDateTime.Width = 1.181102!
        '
        'Label24
        '
        Me.Label24.Height = 0.1968504!
        Me.Label24.HyperLink = Nothing
        Me.Label24.Left = 5.511811!
        Me.Label24.Name = "Label24"
        Me.Label24.Style = "font-size: 8.25pt; font-weight: normal; text-align: right; vertical-align: midd" &
    "le; ddo-char-set: 128"
        Me.Label24.Text = "DateTime:"
        Me.Label24.Top = 0.0!
        Me.Label24.Width = 0.6692914!
        '
        'LabelSubTitle1
        '
        Me.LabelSubTitle1.Height = 0.3149606!
        Me.LabelSubTitle1.HyperLink = Nothing
        Me.LabelSubTitle1.Left = 0.1968504!
        Me.LabelSubTitle1.Name = "LabelSubTitle1"
        Me.LabelSubTitle1.Style = "font-family: メイリオ; font-size: 9.75pt; vertical-align: bottom; ddo-char-set: " &
    "128"
        Me.LabelSubTitle1.Text = "{0}ー3．V吊荷重振分表"
        Me.LabelSubTitle1.Top = 0!
        Me.LabelSubTitle1.Width = 1.968504!
        '
        'SubReport1
        '
        Me.SubReport1.CloseBorder = False
        Me.SubReport1.Height = 0.1968504!
        Me.SubReport1.Left = 0!
        Me.SubReport1.Name = "SubReport1"
        Me.SubReport1.Report = Nothing
        Me.SubReport1.ReportName = "SubReport1"
        Me.SubReport1.Top = 0.3444882!
        Me.SubReport1.Width = 7.362205!
        '
        'Detail
        '
        Me.Detail.Height = 0!
        Me.Detail.Name = "Detail"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxPageNo})
        Me.PageFooter.Height = 0.1968504!
        Me.PageFooter.Name = "PageFooter"
        '
        'TextBoxPageNo
        '
        Me.TextBoxPageNo.CanGrow = False
        Me.TextBoxPageNo.Height = 0.1968504!
        Me.TextBoxPageNo.Left = 6.968504!
        Me.TextBoxPageNo.Name = "TextBoxPageNo"
        Me.TextBoxPageNo.Style = "text-align: right; vertical-align: middle"
        Me.TextBoxPageNo.Text = "99"
        Me.TextBoxPageNo.Top = 0.0!
        Me.TextBoxPageNo.Width = 0.3937006!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.SubReport1, Me.LabelSubTitle1})
        Me.GroupHeader1.Height = 0.6299213!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'SubReport2
        '
        Me.SubReport2.CloseBorder = False
        Me.SubReport2.Height = 0.1968504!
        Me.SubReport2.Left = 0!
        Me.SubReport2.Name = "SubReport2"
        Me.SubReport2.Report = Nothing
        Me.SubReport2.ReportName = "SubReport2"
        Me.SubReport2.Top = 0.0!
        Me.SubReport2.Width = 7.362205!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'GroupHeader2
        '
        Me.GroupHeader2.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.SubReport2})
        Me.GroupHeader2.Height = 0.2362205!
        Me.GroupHeader2.Name = "GroupHeader2"
        '
        'GroupFooter2
        '
        Me.GroupFooter2.Height = 0!
        Me.GroupFooter2.Name = "GroupFooter2"
        '
        'Z01R03_2V
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.3937008!
        Me.PageSettings.Margins.Left = 0.3937008!
        Me.PageSettings.Margins.Right = 0.3937008!
        Me.PageSettings.Margins.Top = 0.3937008!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 7.401575!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.GroupHeader2)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter2)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; color: Black; font-size: 8pt" &
            "; font-family: ""ＭＳ ゴシック""; ddo-char-set: 186", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; font-family: ""メイリオ""; ddo-char-set: 186", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold; font-style: inherit; font-family: ""メイリオ""; ddo-char-se" &
            "t: 186", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-weight: bold; ddo-char-set: 128; font-size: 8pt", "Heading3", "Normal"))
        CType(Me.LabelReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxKentouKasho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPutDateTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelSubTitle1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPageNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents LabelReportTitle As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxKentouKasho As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents GroupHeader2 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter2 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents LabelSubTitle1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents SubReport1 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents SubReport2 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents TextBoxPageNo As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPutDateTime As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
