Partial Class RptKinsenSekouMain
    Inherits GrapeCity.ActiveReports.SectionReport

    'メモ: 以下のプロシージャは ActiveReports デザイナーで必要です。
    'ActiveReports デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail

    'メモ: 以下のプロシージャは ActiveReports デザイナーで必要です。
    'ActiveReports デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
        Me.lblTitle = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblLineName = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txtLineName = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.lblKisuu = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txtKisuu = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader
        Me.SubReport1 = New GrapeCity.ActiveReports.SectionReportModel.SubReport
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter
        CType(Me.lblTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLineName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLineName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblKisuu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKisuu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.lblTitle, Me.lblLineName, Me.txtLineName, Me.lblKisuu, Me.txtKisuu})
        Me.PageHeader.Height = 0.6299213!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblTitle
        '
        Me.lblTitle.Height = 0.3149606!
        Me.lblTitle.HyperLink = Nothing
        Me.lblTitle.Left = 0!
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Style = "font-family: ＭＳ 明朝; font-size: 14pt; font-weight: bold; vertical-align: middle"
        Me.lblTitle.Text = "緊線施工データ"
        Me.lblTitle.Top = 0!
        Me.lblTitle.Width = 2.755906!
        '
        'lblLineName
        '
        Me.lblLineName.Height = 0.1968504!
        Me.lblLineName.HyperLink = Nothing
        Me.lblLineName.Left = 0!
        Me.lblLineName.Name = "lblLineName"
        Me.lblLineName.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; vertical-align: middle"
        Me.lblLineName.Text = "線路名："
        Me.lblLineName.Top = 0.3543307!
        Me.lblLineName.Width = 0.6338583!
        '
        'txtLineName
        '
        Me.txtLineName.Height = 0.1968504!
        Me.txtLineName.Left = 0.6338583!
        Me.txtLineName.Name = "txtLineName"
        Me.txtLineName.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; vertical-align: middle"
        Me.txtLineName.Text = "@@@@@@@@@@"
        Me.txtLineName.Top = 0.3543307!
        Me.txtLineName.Width = 6.299212!
        '
        'lblKisuu
        '
        Me.lblKisuu.Height = 0.1968504!
        Me.lblKisuu.HyperLink = Nothing
        Me.lblKisuu.Left = 8.661417!
        Me.lblKisuu.Name = "lblKisuu"
        Me.lblKisuu.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: right; vertical-align: middle"
        Me.lblKisuu.Text = "鉄塔基数："
        Me.lblKisuu.Top = 0.3543307!
        Me.lblKisuu.Width = 0.984252!
        '
        'txtKisuu
        '
        Me.txtKisuu.Height = 0.1968504!
        Me.txtKisuu.Left = 9.645669!
        Me.txtKisuu.Name = "txtKisuu"
        Me.txtKisuu.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: right; vertical-align: middle"
        Me.txtKisuu.Text = "@@@基"
        Me.txtKisuu.Top = 0.3543307!
        Me.txtKisuu.Width = 0.917323!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.SubReport1})
        Me.GroupHeader1.Height = 0.1968504!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'SubReport1
        '
        Me.SubReport1.CloseBorder = False
        Me.SubReport1.Height = 0.1968504!
        Me.SubReport1.Left = 0!
        Me.SubReport1.Name = "SubReport1"
        Me.SubReport1.Report = Nothing
        Me.SubReport1.ReportName = "SubReport1"
        Me.SubReport1.Top = 0!
        Me.SubReport1.Width = 10.56299!
        '
        'Detail
        '
        Me.Detail.Height = 0!
        Me.Detail.Name = "Detail"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'RptKinsenSekouMain
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.3937008!
        Me.PageSettings.Margins.Left = 0.3937008!
        Me.PageSettings.Margins.Right = 0.3937008!
        Me.PageSettings.Margins.Top = 0.3937008!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 10.56299!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: " & _
                    "Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        CType(Me.lblTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLineName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLineName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblKisuu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKisuu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents lblTitle As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblLineName As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtLineName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents lblKisuu As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtKisuu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents SubReport1 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
End Class
