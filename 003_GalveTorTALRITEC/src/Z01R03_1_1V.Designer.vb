<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Z01R03_1_1V
    Inherits GrapeCity.ActiveReports.SectionReport

    'See http://bit.ly/ARInheritance for important information on inheriting from the ActiveReports Base Class.
    'NOTE:  Please do not modify the Dispose method.  It is required for the ActiveReports Designer.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'NOTE:  The following procedure is required for the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Private WithEvents TextBoxPointName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Z01R03_1_1V))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail
        Me.TextBoxPointName = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxTopFlg = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxHc = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxHa = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxP = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxVc = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxVa = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
        Me.ReportHeader1 = New GrapeCity.ActiveReports.SectionReportModel.ReportHeader
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.ReportFooter1 = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter
        Me.TextBoxBikou = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        CType(Me.TextBoxPointName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxTopFlg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBikou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Height = 0.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxPointName, Me.TextBoxTopFlg, Me.TextBoxHc, Me.TextBoxHa, Me.TextBoxP, Me.TextBoxVc, Me.TextBoxVa})
        Me.Detail.Height = 0.1968508!
        Me.Detail.Name = "Detail"
        '
        'TextBoxPointName
        '
        Me.TextBoxPointName.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPointName.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPointName.CanGrow = False
        Me.TextBoxPointName.Height = 0.1968504!
        Me.TextBoxPointName.Left = 0.07874016!
        Me.TextBoxPointName.MultiLine = False
        Me.TextBoxPointName.Name = "TextBoxPointName"
        Me.TextBoxPointName.Style = "text-align: center; vertical-align: middle"
        Me.TextBoxPointName.Text = "1"
        Me.TextBoxPointName.Top = 3.576279E-07!
        Me.TextBoxPointName.Width = 0.472441!
        '
        'TextBoxTopFlg
        '
        Me.TextBoxTopFlg.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxTopFlg.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxTopFlg.CanGrow = False
        Me.TextBoxTopFlg.Height = 0.19685!
        Me.TextBoxTopFlg.Left = 0.551181!
        Me.TextBoxTopFlg.MultiLine = False
        Me.TextBoxTopFlg.Name = "TextBoxTopFlg"
        Me.TextBoxTopFlg.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: center; vertical-align: middle; d" & _
            "do-char-set: 128"
        Me.TextBoxTopFlg.Text = "○"
        Me.TextBoxTopFlg.Top = 0!
        Me.TextBoxTopFlg.Width = 0.472441!
        '
        'TextBoxHc
        '
        Me.TextBoxHc.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHc.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHc.CanGrow = False
        Me.TextBoxHc.Height = 0.1968504!
        Me.TextBoxHc.Left = 1.023622!
        Me.TextBoxHc.MultiLine = False
        Me.TextBoxHc.Name = "TextBoxHc"
        Me.TextBoxHc.OutputFormat = resources.GetString("TextBoxHc.OutputFormat")
        Me.TextBoxHc.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHc.Style = "text-align: right; vertical-align: middle"
        Me.TextBoxHc.Text = "999.99"
        Me.TextBoxHc.Top = 3.576279E-07!
        Me.TextBoxHc.Width = 1.259843!
        '
        'TextBoxHa
        '
        Me.TextBoxHa.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHa.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHa.CanGrow = False
        Me.TextBoxHa.Height = 0.1968504!
        Me.TextBoxHa.Left = 2.283465!
        Me.TextBoxHa.MultiLine = False
        Me.TextBoxHa.Name = "TextBoxHa"
        Me.TextBoxHa.OutputFormat = resources.GetString("TextBoxHa.OutputFormat")
        Me.TextBoxHa.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHa.Style = "text-align: right; vertical-align: middle"
        Me.TextBoxHa.Text = "999.99"
        Me.TextBoxHa.Top = 0!
        Me.TextBoxHa.Width = 1.259843!
        '
        'TextBoxP
        '
        Me.TextBoxP.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxP.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxP.CanGrow = False
        Me.TextBoxP.Height = 0.1968504!
        Me.TextBoxP.Left = 3.543307!
        Me.TextBoxP.MultiLine = False
        Me.TextBoxP.Name = "TextBoxP"
        Me.TextBoxP.OutputFormat = resources.GetString("TextBoxP.OutputFormat")
        Me.TextBoxP.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxP.Style = "text-align: right; vertical-align: middle"
        Me.TextBoxP.Text = "999.99"
        Me.TextBoxP.Top = 0!
        Me.TextBoxP.Width = 1.259843!
        '
        'TextBoxVc
        '
        Me.TextBoxVc.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVc.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVc.CanGrow = False
        Me.TextBoxVc.Height = 0.1968504!
        Me.TextBoxVc.Left = 4.80315!
        Me.TextBoxVc.MultiLine = False
        Me.TextBoxVc.Name = "TextBoxVc"
        Me.TextBoxVc.OutputFormat = resources.GetString("TextBoxVc.OutputFormat")
        Me.TextBoxVc.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVc.Style = "text-align: right; vertical-align: middle"
        Me.TextBoxVc.Text = "999.99"
        Me.TextBoxVc.Top = 0!
        Me.TextBoxVc.Width = 1.259843!
        '
        'TextBoxVa
        '
        Me.TextBoxVa.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVa.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVa.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVa.CanGrow = False
        Me.TextBoxVa.Height = 0.1968504!
        Me.TextBoxVa.Left = 6.062993!
        Me.TextBoxVa.MultiLine = False
        Me.TextBoxVa.Name = "TextBoxVa"
        Me.TextBoxVa.OutputFormat = resources.GetString("TextBoxVa.OutputFormat")
        Me.TextBoxVa.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVa.Style = "text-align: right; vertical-align: middle"
        Me.TextBoxVa.Text = "999.99"
        Me.TextBoxVa.Top = 8.9407E-08!
        Me.TextBoxVa.Width = 1.259843!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label8, Me.Label10, Me.Label13, Me.Label1, Me.Label14, Me.Label16})
        Me.ReportHeader1.Height = 0.6397638!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'Label2
        '
        Me.Label2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Height = 0.5905511!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.07874016!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: ce" & _
            "nter; vertical-align: middle; ddo-char-set: 128"
        Me.Label2.Text = "V吊" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "載荷点"
        Me.Label2.Top = 0.03937008!
        Me.Label2.Width = 0.472441!
        '
        'Label3
        '
        Me.Label3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Height = 0.5905511!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.5511811!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: ce" & _
            "nter; vertical-align: middle; ddo-char-set: 128"
        Me.Label3.Text = "先端" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "位置"
        Me.Label3.Top = 0.03937008!
        Me.Label3.Width = 0.472441!
        '
        'Label4
        '
        Me.Label4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Height = 0.1968504!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 1.023623!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: ce" & _
            "nter; vertical-align: middle; ddo-char-set: 128"
        Me.Label4.Text = "V吊荷重（ 入力値 ）"
        Me.Label4.Top = 0.03937008!
        Me.Label4.Width = 6.299212!
        '
        'Label5
        '
        Me.Label5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Height = 0.1968504!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 1.023623!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: ce" & _
            "nter; vertical-align: middle; ddo-char-set: 128"
        Me.Label5.Text = "水平横荷重 AH [kN]"
        Me.Label5.Top = 0.2362204!
        Me.Label5.Width = 2.519684!
        '
        'Label6
        '
        Me.Label6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Height = 0.1968504!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 1.023623!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: ce" & _
            "nter; vertical-align: middle; ddo-char-set: 128"
        Me.Label6.Text = "Hc"
        Me.Label6.Top = 0.4330708!
        Me.Label6.Width = 1.259843!
        '
        'Label8
        '
        Me.Label8.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label8.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label8.Height = 0.1968504!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 2.283465!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: ce" & _
            "nter; vertical-align: middle; ddo-char-set: 128"
        Me.Label8.Text = "Ha"
        Me.Label8.Top = 0.4330709!
        Me.Label8.Width = 1.259843!
        '
        'Label10
        '
        Me.Label10.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Height = 0.1968504!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 3.543307!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: ce" & _
            "nter; vertical-align: middle; ddo-char-set: 128"
        Me.Label10.Text = "水平縦荷重 AP [kN]"
        Me.Label10.Top = 0.2362205!
        Me.Label10.Width = 1.259843!
        '
        'Label13
        '
        Me.Label13.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label13.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label13.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label13.Height = 0.1968504!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 4.80315!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: ce" & _
            "nter; vertical-align: middle; ddo-char-set: 128"
        Me.Label13.Text = "垂直荷重 AV [kN]"
        Me.Label13.Top = 0.2362205!
        Me.Label13.Width = 2.519685!
        '
        'Label1
        '
        Me.Label1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label1.Height = 0.1968504!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 3.543307!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: ce" & _
            "nter; vertical-align: middle; ddo-char-set: 128"
        Me.Label1.Text = "P"
        Me.Label1.Top = 0.4330709!
        Me.Label1.Width = 1.259842!
        '
        'Label14
        '
        Me.Label14.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label14.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label14.Height = 0.1968504!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 4.80315!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: ce" & _
            "nter; vertical-align: middle; ddo-char-set: 128"
        Me.Label14.Text = "Vc"
        Me.Label14.Top = 0.4330709!
        Me.Label14.Width = 1.259843!
        '
        'Label16
        '
        Me.Label16.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label16.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label16.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label16.Height = 0.1968504!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 6.062992!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: ce" & _
            "nter; vertical-align: middle; ddo-char-set: 128"
        Me.Label16.Text = "Va"
        Me.Label16.Top = 0.4330709!
        Me.Label16.Width = 1.259843!
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxBikou})
        Me.ReportFooter1.Height = 0.6692914!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'TextBoxBikou
        '
        Me.TextBoxBikou.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.CanGrow = False
        Me.TextBoxBikou.Height = 0.6299213!
        Me.TextBoxBikou.Left = 0.07874016!
        Me.TextBoxBikou.Name = "TextBoxBikou"
        Me.TextBoxBikou.Padding = New GrapeCity.ActiveReports.PaddingEx(3, 3, 3, 3)
        Me.TextBoxBikou.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: left; vertical-align: top; ddo-" & _
            "char-set: 128"
        Me.TextBoxBikou.Text = "備考" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※ V吊がいし選択が長幹がいしの場合、荷重は" & _
            "各V吊載荷点に1/2ずつ振り分けられます。"
        Me.TextBoxBikou.Top = 0!
        Me.TextBoxBikou.Width = 7.244094!
        '
        'Z01R03_1_1V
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
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; color: Black; f" & _
            "ont-family: ""ＭＳ ゴシック""; ddo-char-set: 186; font-size: 8pt", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; font-family: ""MS UI Gothic""; ddo-char-set: 1" & _
            "28", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold; font-style: inherit; font-family: ""MS UI Gothi" & _
            "c""; ddo-char-set: 128", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold; ddo-char-set: 128", "Heading3", "Normal"))
        CType(Me.TextBoxPointName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxTopFlg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBikou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents TextBoxTopFlg As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxHc As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxHa As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxP As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVc As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVa As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents ReportHeader1 As GrapeCity.ActiveReports.SectionReportModel.ReportHeader
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents ReportFooter1 As GrapeCity.ActiveReports.SectionReportModel.ReportFooter
    Private WithEvents TextBoxBikou As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
