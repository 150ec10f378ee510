<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Z01R01_2
    Inherits GrapeCity.ActiveReports.SectionReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Private WithEvents ReportHeader1 As GrapeCity.ActiveReports.SectionReportModel.ReportHeader
    Private WithEvents ReportFooter1 As GrapeCity.ActiveReports.SectionReportModel.ReportFooter
    Private WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxShubetsu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxBuzaiNo As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxBuzaiSize As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxBuzaiLength_L As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxBuzaiZaishitsu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxBoltSize As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxBoltHonsuu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxBoltZaishitsu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label22 As GrapeCity.ActiveReports.SectionReportModel.Label

#Region "Component Designer generated code"

    ''' <summary> 
    ''' Required method for Designer support - do not modify 
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Z01R01_2))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail
        Me.TextBoxShubetsu = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxBuzaiNo = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxBuzaiSize = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxBuzaiLength_L = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxBuzaiZaishitsu = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxBoltSize = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxBoltHonsuu = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxBoltZaishitsu = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
        Me.ReportHeader1 = New GrapeCity.ActiveReports.SectionReportModel.ReportHeader
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.ReportFooter1 = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter
        Me.Label22 = New GrapeCity.ActiveReports.SectionReportModel.Label
        CType(Me.TextBoxShubetsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBuzaiNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBuzaiSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBuzaiLength_L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBuzaiZaishitsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBoltSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBoltHonsuu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBoltZaishitsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Height = 0.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxShubetsu, Me.TextBoxBuzaiNo, Me.TextBoxBuzaiSize, Me.TextBoxBuzaiLength_L, Me.TextBoxBuzaiZaishitsu, Me.TextBoxBoltSize, Me.TextBoxBoltHonsuu, Me.TextBoxBoltZaishitsu})
        Me.Detail.Height = 0.1968504!
        Me.Detail.Name = "Detail"
        '
        'TextBoxShubetsu
        '
        Me.TextBoxShubetsu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxShubetsu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxShubetsu.CanGrow = False
        Me.TextBoxShubetsu.Height = 0.1968504!
        Me.TextBoxShubetsu.Left = 0.07874012!
        Me.TextBoxShubetsu.MultiLine = False
        Me.TextBoxShubetsu.Name = "TextBoxShubetsu"
        Me.TextBoxShubetsu.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxShubetsu.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: center; vertical-align: middle;" & _
            " ddo-char-set: 128"
        Me.TextBoxShubetsu.Text = "主材"
        Me.TextBoxShubetsu.Top = 0.0!
        Me.TextBoxShubetsu.Width = 1.574803!
        '
        'TextBoxBuzaiNo
        '
        Me.TextBoxBuzaiNo.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzaiNo.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzaiNo.CanGrow = False
        Me.TextBoxBuzaiNo.Height = 0.1968504!
        Me.TextBoxBuzaiNo.Left = 1.653543!
        Me.TextBoxBuzaiNo.MultiLine = False
        Me.TextBoxBuzaiNo.Name = "TextBoxBuzaiNo"
        Me.TextBoxBuzaiNo.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxBuzaiNo.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: center; vertical-align: middle;" & _
            " ddo-char-set: 128"
        Me.TextBoxBuzaiNo.Text = "1-2"
        Me.TextBoxBuzaiNo.Top = 0.0!
        Me.TextBoxBuzaiNo.Width = 0.5905513!
        '
        'TextBoxBuzaiSize
        '
        Me.TextBoxBuzaiSize.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzaiSize.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzaiSize.CanGrow = False
        Me.TextBoxBuzaiSize.Height = 0.1968504!
        Me.TextBoxBuzaiSize.Left = 2.244095!
        Me.TextBoxBuzaiSize.MultiLine = False
        Me.TextBoxBuzaiSize.Name = "TextBoxBuzaiSize"
        Me.TextBoxBuzaiSize.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxBuzaiSize.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: center; vertical-align: middle;" & _
            " ddo-char-set: 128"
        Me.TextBoxBuzaiSize.Text = "L150×10"
        Me.TextBoxBuzaiSize.Top = 0.0!
        Me.TextBoxBuzaiSize.Width = 0.9842519!
        '
        'TextBoxBuzaiLength_L
        '
        Me.TextBoxBuzaiLength_L.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzaiLength_L.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzaiLength_L.CanGrow = False
        Me.TextBoxBuzaiLength_L.Height = 0.1968504!
        Me.TextBoxBuzaiLength_L.Left = 3.228346!
        Me.TextBoxBuzaiLength_L.MultiLine = False
        Me.TextBoxBuzaiLength_L.Name = "TextBoxBuzaiLength_L"
        Me.TextBoxBuzaiLength_L.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxBuzaiLength_L.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: center; vertical-align: middle;" & _
            " ddo-char-set: 128"
        Me.TextBoxBuzaiLength_L.Text = "P 999"
        Me.TextBoxBuzaiLength_L.Top = 0.0!
        Me.TextBoxBuzaiLength_L.Width = 0.9842521!
        '
        'TextBoxBuzaiZaishitsu
        '
        Me.TextBoxBuzaiZaishitsu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzaiZaishitsu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzaiZaishitsu.CanGrow = False
        Me.TextBoxBuzaiZaishitsu.Height = 0.1968504!
        Me.TextBoxBuzaiZaishitsu.Left = 4.212599!
        Me.TextBoxBuzaiZaishitsu.MultiLine = False
        Me.TextBoxBuzaiZaishitsu.Name = "TextBoxBuzaiZaishitsu"
        Me.TextBoxBuzaiZaishitsu.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxBuzaiZaishitsu.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: center; vertical-align: middle;" & _
            " ddo-char-set: 128"
        Me.TextBoxBuzaiZaishitsu.Text = "SS400"
        Me.TextBoxBuzaiZaishitsu.Top = 0.0!
        Me.TextBoxBuzaiZaishitsu.Width = 0.590551!
        '
        'TextBoxBoltSize
        '
        Me.TextBoxBoltSize.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBoltSize.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBoltSize.CanGrow = False
        Me.TextBoxBoltSize.Height = 0.1968504!
        Me.TextBoxBoltSize.Left = 4.80315!
        Me.TextBoxBoltSize.MultiLine = False
        Me.TextBoxBoltSize.Name = "TextBoxBoltSize"
        Me.TextBoxBoltSize.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxBoltSize.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: center; vertical-align: middle;" & _
            " ddo-char-set: 128"
        Me.TextBoxBoltSize.Text = "M20"
        Me.TextBoxBoltSize.Top = 0.0!
        Me.TextBoxBoltSize.Width = 0.7874018!
        '
        'TextBoxBoltHonsuu
        '
        Me.TextBoxBoltHonsuu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBoltHonsuu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBoltHonsuu.CanGrow = False
        Me.TextBoxBoltHonsuu.Height = 0.1968504!
        Me.TextBoxBoltHonsuu.Left = 5.590552!
        Me.TextBoxBoltHonsuu.MultiLine = False
        Me.TextBoxBoltHonsuu.Name = "TextBoxBoltHonsuu"
        Me.TextBoxBoltHonsuu.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxBoltHonsuu.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: center; vertical-align: middle;" & _
            " ddo-char-set: 128"
        Me.TextBoxBoltHonsuu.Text = "10"
        Me.TextBoxBoltHonsuu.Top = 0.0!
        Me.TextBoxBoltHonsuu.Width = 0.5905505!
        '
        'TextBoxBoltZaishitsu
        '
        Me.TextBoxBoltZaishitsu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBoltZaishitsu.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBoltZaishitsu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBoltZaishitsu.CanGrow = False
        Me.TextBoxBoltZaishitsu.Height = 0.1968504!
        Me.TextBoxBoltZaishitsu.Left = 6.181102!
        Me.TextBoxBoltZaishitsu.MultiLine = False
        Me.TextBoxBoltZaishitsu.Name = "TextBoxBoltZaishitsu"
        Me.TextBoxBoltZaishitsu.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxBoltZaishitsu.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: center; vertical-align: middle;" & _
            " ddo-char-set: 128"
        Me.TextBoxBoltZaishitsu.Text = "6.8"
        Me.TextBoxBoltZaishitsu.Top = 0.0!
        Me.TextBoxBoltZaishitsu.Width = 0.5905505!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label18, Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9})
        Me.ReportHeader1.Height = 0.4330709!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'Label18
        '
        Me.Label18.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label18.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label18.Height = 0.3937008!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 0.07874016!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: center;" & _
            " vertical-align: middle; ddo-char-set: 128"
        Me.Label18.Text = "部材種別"
        Me.Label18.Top = 0.03937008!
        Me.Label18.Width = 1.574803!
        '
        'Label1
        '
        Me.Label1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label1.Height = 0.3937008!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 1.653543!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cen" & _
            "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label1.Text = "符号"
        Me.Label1.Top = 0.03937008!
        Me.Label1.Width = 0.5905512!
        '
        'Label2
        '
        Me.Label2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Height = 0.1968504!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 2.244095!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cen" & _
            "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label2.Text = "部材"
        Me.Label2.Top = 0.03937008!
        Me.Label2.Width = 2.559055!
        '
        'Label3
        '
        Me.Label3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Height = 0.1968504!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 2.244095!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cen" & _
            "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label3.Text = "サイズ"
        Me.Label3.Top = 0.2362205!
        Me.Label3.Width = 0.984252!
        '
        'Label4
        '
        Me.Label4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Height = 0.1968504!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 3.228346!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cen" & _
            "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label4.Text = "部材長 L [cm]"
        Me.Label4.Top = 0.2362205!
        Me.Label4.Width = 0.984252!
        '
        'Label5
        '
        Me.Label5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Height = 0.1968504!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 4.212598!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cen" & _
            "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label5.Text = "材質"
        Me.Label5.Top = 0.2362205!
        Me.Label5.Width = 0.5905512!
        '
        'Label6
        '
        Me.Label6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Height = 0.1968504!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 4.80315!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cen" & _
            "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label6.Text = "ボルト"
        Me.Label6.Top = 0.03937008!
        Me.Label6.Width = 1.968504!
        '
        'Label7
        '
        Me.Label7.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label7.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label7.Height = 0.1968504!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 4.80315!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cen" & _
            "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label7.Text = "サイズ"
        Me.Label7.Top = 0.2362205!
        Me.Label7.Width = 0.7874016!
        '
        'Label8
        '
        Me.Label8.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label8.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label8.Height = 0.1968504!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 5.590552!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cen" & _
            "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label8.Text = "本数"
        Me.Label8.Top = 0.2362205!
        Me.Label8.Width = 0.5905512!
        '
        'Label9
        '
        Me.Label9.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label9.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label9.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label9.Height = 0.1968504!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 6.181102!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cen" & _
            "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label9.Text = "材質"
        Me.Label9.Top = 0.2362205!
        Me.Label9.Width = 0.5905511!
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label22})
        Me.ReportFooter1.Height = 0.07874016!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'Label22
        '
        Me.Label22.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label22.Height = 0.07874016!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 0.07874012!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: right; ddo-char-set: 128"
        Me.Label22.Text = ""
        Me.Label22.Top = 0.0!
        Me.Label22.Width = 6.692914!
        '
        'Z01R01_2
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; color: Black; font" & _
                    "-family: ""ＭＳ ゴシック""; ddo-char-set: 186; font-size: 8pt", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; font-family: ""メイリオ""; ddo-char-set: 186", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold; font-style: inherit; font-family: ""メイリオ""; ddo-" & _
                    "char-set: 186", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-weight: bold; font-family: ""メイリオ""; ddo-char-set: 186; font-size: 8pt", "Heading3", "Normal"))
        CType(Me.TextBoxShubetsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBuzaiNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBuzaiSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBuzaiLength_L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBuzaiZaishitsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBoltSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBoltHonsuu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBoltZaishitsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

#End Region

End Class
