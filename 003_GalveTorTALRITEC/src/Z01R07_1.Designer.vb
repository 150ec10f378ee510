<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Z01R07_1
    Inherits GrapeCity.ActiveReports.SectionReport

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing as boolean)
        MyBase.Dispose(disposing)
    End Sub


    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    'メモ: 以下のプロシージャは、Windows フォームデザイナで必要です。
    'Windows フォームデザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Z01R07_1))
Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
Me.LabelReportTitle = New GrapeCity.ActiveReports.SectionReportModel.Label
Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label
Me.TextBoxKentouKasho = New GrapeCity.ActiveReports.SectionReportModel.TextBox
Me.TextBoxPutDateTime = New GrapeCity.ActiveReports.SectionReportModel.TextBox
Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label
Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail
Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
Me.TextBoxPageNo = New GrapeCity.ActiveReports.SectionReportModel.TextBox
Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader
Me.LabelSubTitle1 = New GrapeCity.ActiveReports.SectionReportModel.Label
Me.SubReport1 = New GrapeCity.ActiveReports.SectionReportModel.SubReport
Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter
Me.GroupHeader2 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader
Me.LabelSubTitle2 = New GrapeCity.ActiveReports.SectionReportModel.Label
Me.SubReport2 = New GrapeCity.ActiveReports.SectionReportModel.SubReport
Me.LabelSubTitle3 = New GrapeCity.ActiveReports.SectionReportModel.Label
Me.SubReport3 = New GrapeCity.ActiveReports.SectionReportModel.SubReport
Me.GroupFooter2 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter
Me.GroupHeader3 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader
Me.LabelSubTitle4 = New GrapeCity.ActiveReports.SectionReportModel.Label
Me.SubReport4 = New GrapeCity.ActiveReports.SectionReportModel.SubReport
Me.GroupFooter3 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter
Me.GroupHeader4 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader
Me.GroupFooter4 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter
CType(Me.LabelReportTitle,System.ComponentModel.ISupportInitialize).BeginInit
CType(Me.Label1,System.ComponentModel.ISupportInitialize).BeginInit
CType(Me.TextBoxKentouKasho,System.ComponentModel.ISupportInitialize).BeginInit
CType(Me.TextBoxPutDateTime,System.ComponentModel.ISupportInitialize).BeginInit
CType(Me.Label24,System.ComponentModel.ISupportInitialize).BeginInit
CType(Me.TextBoxPageNo,System.ComponentModel.ISupportInitialize).BeginInit
CType(Me.LabelSubTitle1,System.ComponentModel.ISupportInitialize).BeginInit
CType(Me.LabelSubTitle2,System.ComponentModel.ISupportInitialize).BeginInit
CType(Me.LabelSubTitle3,System.ComponentModel.ISupportInitialize).BeginInit
CType(Me.LabelSubTitle4,System.ComponentModel.ISupportInitialize).BeginInit
CType(Me,System.ComponentModel.ISupportInitialize).BeginInit
'
'PageHeader
'
Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.LabelReportTitle, Me.Label1, Me.TextBoxKentouKasho, Me.TextBoxPutDateTime, Me.Label24})
Me.PageHeader.Height = 0.6102362!
Me.PageHeader.Name = "PageHeader"
'
'LabelReportTitle
'
Me.LabelReportTitle.Height = 0.3149606!
Me.LabelReportTitle.HyperLink = Nothing
Me.LabelReportTitle.Left = 0.07874016!
Me.LabelReportTitle.Name = "LabelReportTitle"
Me.LabelReportTitle.Style = "font-family: メイリオ; font-size: 9.75pt; ddo-char-set: 128"
Me.LabelReportTitle.Text = "{0}．腕金主材曲げ検討"
Me.LabelReportTitle.Top = 0!
Me.LabelReportTitle.Width = 1.968504!
'
'Label1
'
Me.Label1.Height = 0.2362205!
Me.Label1.HyperLink = Nothing
Me.Label1.Left = 0.07874016!
Me.Label1.Name = "Label1"
Me.Label1.Style = "font-family: メイリオ; font-size: 9.75pt; text-align: right; ddo-char-set: 128"
Me.Label1.Text = "検討箇所："
Me.Label1.Top = 0.3149607!
Me.Label1.Width = 0.7874014!
'
'TextBoxKentouKasho
'
Me.TextBoxKentouKasho.CanGrow = false
Me.TextBoxKentouKasho.Height = 0.2362205!
Me.TextBoxKentouKasho.Left = 0.8661417!
Me.TextBoxKentouKasho.MultiLine = false
Me.TextBoxKentouKasho.Name = "TextBoxKentouKasho"
Me.TextBoxKentouKasho.Padding = New GrapeCity.ActiveReports.PaddingEx(1,0,0,0)
Me.TextBoxKentouKasho.Style = "font-family: メイリオ; font-size: 9.75pt; ddo-char-set: 128"
Me.TextBoxKentouKasho.Text = "L側（左）:【 1L 】　C:【 C1アーム 】"
Me.TextBoxKentouKasho.Top = 0.3149607!
Me.TextBoxKentouKasho.Width = 5.905513!
'
'TextBoxPutDateTime
'
Me.TextBoxPutDateTime.CanGrow = false
Me.TextBoxPutDateTime.Height = 0.1968504!
Me.TextBoxPutDateTime.Left = 14.48819!
Me.TextBoxPutDateTime.Name = "TextBoxPutDateTime"
Me.TextBoxPutDateTime.OutputFormat = resources.GetString("TextBoxPutDateTime.OutputFormat")
Me.TextBoxPutDateTime.Style = "text-align: right; vertical-align: middle"
Me.TextBoxPutDateTime.Text = "9999/99/99 99:99:99"
Me.TextBoxPutDateTime.Top = 0!
Me.TextBoxPutDateTime.Width = 1.181102!
'
'Label24
'
Me.Label24.Height = 0.1968504!
Me.Label24.HyperLink = Nothing
Me.Label24.Left = 13.85827!
Me.Label24.Name = "Label24"
Me.Label24.Style = "font-size: 8.25pt; font-weight: normal; text-align: right; vertical-align: midd"& _ 
    "le; ddo-char-set: 128"
Me.Label24.Text = "DateTime:"
Me.Label24.Top = 0!
Me.Label24.Width = 0.6299213!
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
Me.TextBoxPageNo.CanGrow = false
Me.TextBoxPageNo.Height = 0.1968504!
Me.TextBoxPageNo.Left = 15.27559!
Me.TextBoxPageNo.Name = "TextBoxPageNo"
Me.TextBoxPageNo.Style = "text-align: right; vertical-align: middle"
Me.TextBoxPageNo.Text = "99"
Me.TextBoxPageNo.Top = 0!
Me.TextBoxPageNo.Width = 0.3937007!
'
'GroupHeader1
'
Me.GroupHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.LabelSubTitle1, Me.SubReport1})
Me.GroupHeader1.Height = 0.515748!
Me.GroupHeader1.Name = "GroupHeader1"
'
'LabelSubTitle1
'
Me.LabelSubTitle1.Height = 0.3149606!
Me.LabelSubTitle1.HyperLink = Nothing
Me.LabelSubTitle1.Left = 0.07874012!
Me.LabelSubTitle1.Name = "LabelSubTitle1"
Me.LabelSubTitle1.Style = "font-family: メイリオ; font-size: 9.75pt; ddo-char-set: 128"
Me.LabelSubTitle1.Text = "{0}－{1}．軸力表"
Me.LabelSubTitle1.Top = 0!
Me.LabelSubTitle1.Width = 1.968504!
'
'SubReport1
'
Me.SubReport1.CloseBorder = false
Me.SubReport1.Height = 0.1968504!
Me.SubReport1.Left = 0!
Me.SubReport1.Name = "SubReport1"
Me.SubReport1.Report = Nothing
Me.SubReport1.ReportName = "SubReport1"
Me.SubReport1.Top = 0.3149607!
Me.SubReport1.Width = 15.74803!
'
'GroupFooter1
'
Me.GroupFooter1.Height = 0!
Me.GroupFooter1.Name = "GroupFooter1"
'
'GroupHeader2
'
Me.GroupHeader2.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.LabelSubTitle2, Me.SubReport2})
Me.GroupHeader2.Height = 0.7874016!
Me.GroupHeader2.Name = "GroupHeader2"
'
'LabelSubTitle2
'
Me.LabelSubTitle2.Height = 0.3149606!
Me.LabelSubTitle2.HyperLink = Nothing
Me.LabelSubTitle2.Left = 0.07874016!
Me.LabelSubTitle2.Name = "LabelSubTitle2"
Me.LabelSubTitle2.Style = "font-family: メイリオ; font-size: 9.75pt; ddo-char-set: 128"
Me.LabelSubTitle2.Text = "{0}－{1}．軸力表（V吊荷重）"
Me.LabelSubTitle2.Top = 0.2755906!
Me.LabelSubTitle2.Width = 1.968504!
'
'SubReport2
'
Me.SubReport2.CloseBorder = false
Me.SubReport2.Height = 0.1968504!
Me.SubReport2.Left = 2.235174E-08!
Me.SubReport2.Name = "SubReport2"
Me.SubReport2.Report = Nothing
Me.SubReport2.ReportName = "SubReport2"
Me.SubReport2.Top = 0.5905513!
Me.SubReport2.Width = 15.74803!
'
'LabelSubTitle3
'
Me.LabelSubTitle3.Height = 0.3149606!
Me.LabelSubTitle3.HyperLink = Nothing
Me.LabelSubTitle3.Left = 0.07874012!
Me.LabelSubTitle3.Name = "LabelSubTitle3"
Me.LabelSubTitle3.Style = "font-family: メイリオ; font-size: 9.75pt; ddo-char-set: 128"
Me.LabelSubTitle3.Text = "{0}－{1}．軸力集計表"
Me.LabelSubTitle3.Top = 0!
Me.LabelSubTitle3.Width = 1.968504!
'
'SubReport3
'
Me.SubReport3.CloseBorder = false
Me.SubReport3.Height = 0.1968504!
Me.SubReport3.Left = 0!
Me.SubReport3.Name = "SubReport3"
Me.SubReport3.Report = Nothing
Me.SubReport3.ReportName = "SubReport3"
Me.SubReport3.Top = 0.3149607!
Me.SubReport3.Width = 15.74803!
'
'GroupFooter2
'
Me.GroupFooter2.Height = 0!
Me.GroupFooter2.Name = "GroupFooter2"
'
'GroupHeader3
'
Me.GroupHeader3.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.LabelSubTitle3, Me.SubReport3})
Me.GroupHeader3.Height = 0.515748!
Me.GroupHeader3.Name = "GroupHeader3"
Me.GroupHeader3.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.Before
'
'LabelSubTitle4
'
Me.LabelSubTitle4.Height = 0.3149606!
Me.LabelSubTitle4.HyperLink = Nothing
Me.LabelSubTitle4.Left = 0.07874016!
Me.LabelSubTitle4.Name = "LabelSubTitle4"
Me.LabelSubTitle4.Style = "font-family: メイリオ; font-size: 9.75pt; ddo-char-set: 128"
Me.LabelSubTitle4.Text = "{0}－{1}．腕金主材曲げ検討表"
Me.LabelSubTitle4.Top = 0.2755906!
Me.LabelSubTitle4.Width = 2.086614!
'
'SubReport4
'
Me.SubReport4.CloseBorder = false
Me.SubReport4.Height = 0.1968504!
Me.SubReport4.Left = 2.235174E-08!
Me.SubReport4.Name = "SubReport4"
Me.SubReport4.Report = Nothing
Me.SubReport4.ReportName = "SubReport4"
Me.SubReport4.Top = 0.5905513!
Me.SubReport4.Width = 15.74803!
'
'GroupFooter3
'
Me.GroupFooter3.Height = 0!
Me.GroupFooter3.Name = "GroupFooter3"
'
'GroupHeader4
'
Me.GroupHeader4.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.LabelSubTitle4, Me.SubReport4})
Me.GroupHeader4.Height = 0.7874016!
Me.GroupHeader4.Name = "GroupHeader4"
'
'GroupFooter4
'
Me.GroupFooter4.Height = 0!
Me.GroupFooter4.Name = "GroupFooter4"
'
'Z01R07_1
'
Me.MasterReport = false
Me.PageSettings.DefaultPaperSize = false
Me.PageSettings.Margins.Bottom = 0.3937008!
Me.PageSettings.Margins.Left = 0.3937008!
Me.PageSettings.Margins.Right = 0.3937008!
Me.PageSettings.Margins.Top = 0.3937008!
Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
Me.PageSettings.PaperHeight = 16.53543!
Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A3
Me.PageSettings.PaperWidth = 11.69291!
Me.PrintWidth = 15.74803!
Me.Sections.Add(Me.PageHeader)
Me.Sections.Add(Me.GroupHeader1)
Me.Sections.Add(Me.GroupHeader2)
Me.Sections.Add(Me.GroupHeader3)
Me.Sections.Add(Me.GroupHeader4)
Me.Sections.Add(Me.Detail)
Me.Sections.Add(Me.GroupFooter4)
Me.Sections.Add(Me.GroupFooter3)
Me.Sections.Add(Me.GroupFooter2)
Me.Sections.Add(Me.GroupFooter1)
Me.Sections.Add(Me.PageFooter)
Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; color: Black; fo"& _ 
            "nt-family: ""ＭＳ ゴシック""; ddo-char-set: 186; font-size: 8pt", "Normal"))
Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; font-family: ""メイリオ""; ddo-char-set: 186", "He"& _ 
            "ading1", "Normal"))
Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold; font-style: inherit; font-family: ""メイリオ""; ddo-"& _ 
            "char-set: 186", "Heading2", "Normal"))
Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-weight: bold; font-family: ""メイリオ""; ddo-char-set: 186; font-size: 8pt", "Headi"& _ 
            "ng3", "Normal"))
CType(Me.LabelReportTitle,System.ComponentModel.ISupportInitialize).EndInit
CType(Me.Label1,System.ComponentModel.ISupportInitialize).EndInit
CType(Me.TextBoxKentouKasho,System.ComponentModel.ISupportInitialize).EndInit
CType(Me.TextBoxPutDateTime,System.ComponentModel.ISupportInitialize).EndInit
CType(Me.Label24,System.ComponentModel.ISupportInitialize).EndInit
CType(Me.TextBoxPageNo,System.ComponentModel.ISupportInitialize).EndInit
CType(Me.LabelSubTitle1,System.ComponentModel.ISupportInitialize).EndInit
CType(Me.LabelSubTitle2,System.ComponentModel.ISupportInitialize).EndInit
CType(Me.LabelSubTitle3,System.ComponentModel.ISupportInitialize).EndInit
CType(Me.LabelSubTitle4,System.ComponentModel.ISupportInitialize).EndInit
CType(Me,System.ComponentModel.ISupportInitialize).EndInit

End Sub
    Private WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents GroupHeader2 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter2 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents LabelReportTitle As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxKentouKasho As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPutDateTime As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxPageNo As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents LabelSubTitle1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents SubReport1 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents LabelSubTitle3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents SubReport4 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents GroupHeader3 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents LabelSubTitle4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents GroupFooter3 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents LabelSubTitle2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents SubReport3 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents GroupHeader4 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter4 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents SubReport2 As GrapeCity.ActiveReports.SectionReportModel.SubReport
End Class
