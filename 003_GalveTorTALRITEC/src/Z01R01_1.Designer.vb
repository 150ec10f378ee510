Imports Gslsn14.Data
Imports Gslsn14.Report
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Z01R01_1
    Inherits GrapeCity.ActiveReports.SectionReport

    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Z01R01_1))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
        Me.LabelReportTitle = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.TextBoxKentouKasho = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxPutDateTime = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail
        Me.TextBoxSectionText1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxDivLength_Ls1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxSokumenZaiFlgText1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
        Me.TextBoxPageNo = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader
        Me.LabelSubTitle1 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.TextBoxPanelNo = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxPanelWidth_Bu = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxPanelWidth_Bd = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.TextBoxPanelHeight_H = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Picture1 = New GrapeCity.ActiveReports.SectionReportModel.Picture
        Me.LabelSubTitle2 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.LabelArmLength_L = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.LabelArmTopWidth_Ad = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.TextBoxArmTypeName = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxKTypeName = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxArmLength_L = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.TextBoxArmTopWidth_Ad = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.LabelArmTopWidth_Ad_m = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.TextBoxKSuiheiTypeName = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Picture2 = New GrapeCity.ActiveReports.SectionReportModel.Picture
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label21 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.TextBoxDivideCount = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxSectionText2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxDivLength_Ls2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxSokumenZaiFlgText2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxSectionText3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxDivLength_Ls3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxSokumenZaiFlgText3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxSectionText4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxDivLength_Ls4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxSokumenZaiFlgText4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxSectionText5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxDivLength_Ls5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBoxSokumenZaiFlgText5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.LabelArmHeight_Gh = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.LabelArmTopHeight_Ah = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.TextBoxArmHeight_Gh = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.LabelArmHeight_Gh_m = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.TextBoxArmTopHeight_Ah = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.LabelArmTopHeight_Ah_m = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.LabelArmTopWidth_Aw = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.TextBoxArmTopWidth_Aw = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.LabelArmTopWidth_Aw_m = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.LabelVHeight_Vh = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.TextBoxVHeight_Vh = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.LabelVHeight_Vh_m = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.LabelVGaishiTypeName = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.TextBoxVGaishiTypeName = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter
        Me.SubReport1 = New GrapeCity.ActiveReports.SectionReportModel.SubReport
        Me.LabelSubTitle3 = New GrapeCity.ActiveReports.SectionReportModel.Label
        CType(Me.LabelReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxKentouKasho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPutDateTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSectionText1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxDivLength_Ls1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSokumenZaiFlgText1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPageNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelSubTitle1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPanelNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPanelWidth_Bu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPanelWidth_Bd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPanelHeight_H, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelSubTitle2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelArmLength_L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelArmTopWidth_Ad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxArmTypeName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxKTypeName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxArmLength_L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxArmTopWidth_Ad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelArmTopWidth_Ad_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxKSuiheiTypeName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxDivideCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSectionText2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxDivLength_Ls2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSokumenZaiFlgText2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSectionText3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxDivLength_Ls3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSokumenZaiFlgText3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSectionText4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxDivLength_Ls4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSokumenZaiFlgText4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSectionText5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxDivLength_Ls5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSokumenZaiFlgText5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelArmHeight_Gh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelArmTopHeight_Ah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxArmHeight_Gh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelArmHeight_Gh_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxArmTopHeight_Ah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelArmTopHeight_Ah_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelArmTopWidth_Aw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxArmTopWidth_Aw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelArmTopWidth_Aw_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelVHeight_Vh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVHeight_Vh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelVHeight_Vh_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelVGaishiTypeName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVGaishiTypeName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelSubTitle3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.LabelReportTitle, Me.Label1, Me.TextBoxKentouKasho, Me.TextBoxPutDateTime, Me.Label24})
        Me.PageHeader.Height = 0.6299213!
        Me.PageHeader.Name = "PageHeader"
        '
        'LabelReportTitle
        '
        Me.LabelReportTitle.Height = 0.3149606!
        Me.LabelReportTitle.HyperLink = Nothing
        Me.LabelReportTitle.Left = 0.07874016!
        Me.LabelReportTitle.Name = "LabelReportTitle"
        Me.LabelReportTitle.Style = "font-family: メイリオ; font-size: 9.75pt; ddo-char-set: 128"
        Me.LabelReportTitle.Text = "{0}．検討条件"
        Me.LabelReportTitle.Top = 0.0!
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
        Me.TextBoxKentouKasho.CanGrow = False
        Me.TextBoxKentouKasho.Height = 0.2362205!
        Me.TextBoxKentouKasho.Left = 0.8661417!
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
        Me.Label24.Style = "font-size: 8.25pt; font-weight: normal; text-align: right; vertical-align: middle" & _
            "; ddo-char-set: 128"
        Me.Label24.Text = "DateTime:"
        Me.Label24.Top = 0.0!
        Me.Label24.Width = 0.6692914!
        '
        'Detail
        '
        Me.Detail.Height = 0.0!
        Me.Detail.Name = "Detail"
        '
        'TextBoxSectionText1
        '
        Me.TextBoxSectionText1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSectionText1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSectionText1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSectionText1.CanGrow = False
        Me.TextBoxSectionText1.Height = 0.1968504!
        Me.TextBoxSectionText1.Left = 0.07874032!
        Me.TextBoxSectionText1.MultiLine = False
        Me.TextBoxSectionText1.Name = "TextBoxSectionText1"
        Me.TextBoxSectionText1.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxSectionText1.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: center; vertical-align: middle; d" & _
            "do-char-set: 128"
        Me.TextBoxSectionText1.Text = "1-2"
        Me.TextBoxSectionText1.Top = 3.370866!
        Me.TextBoxSectionText1.Width = 0.7874016!
        '
        'TextBoxDivLength_Ls1
        '
        Me.TextBoxDivLength_Ls1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDivLength_Ls1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDivLength_Ls1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDivLength_Ls1.CanGrow = False
        Me.TextBoxDivLength_Ls1.Height = 0.1968504!
        Me.TextBoxDivLength_Ls1.Left = 0.8661419!
        Me.TextBoxDivLength_Ls1.MultiLine = False
        Me.TextBoxDivLength_Ls1.Name = "TextBoxDivLength_Ls1"
        Me.TextBoxDivLength_Ls1.OutputFormat = resources.GetString("TextBoxDivLength_Ls1.OutputFormat")
        Me.TextBoxDivLength_Ls1.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxDivLength_Ls1.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: right; vertical-align: middle; d" & _
            "do-char-set: 128"
        Me.TextBoxDivLength_Ls1.Text = "99.999"
        Me.TextBoxDivLength_Ls1.Top = 3.370866!
        Me.TextBoxDivLength_Ls1.Width = 0.984252!
        '
        'TextBoxSokumenZaiFlgText1
        '
        Me.TextBoxSokumenZaiFlgText1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSokumenZaiFlgText1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSokumenZaiFlgText1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSokumenZaiFlgText1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSokumenZaiFlgText1.CanGrow = False
        Me.TextBoxSokumenZaiFlgText1.Height = 0.1968504!
        Me.TextBoxSokumenZaiFlgText1.Left = 1.850394!
        Me.TextBoxSokumenZaiFlgText1.MultiLine = False
        Me.TextBoxSokumenZaiFlgText1.Name = "TextBoxSokumenZaiFlgText1"
        Me.TextBoxSokumenZaiFlgText1.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxSokumenZaiFlgText1.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: center; vertical-align: middle; d" & _
            "do-char-set: 128"
        Me.TextBoxSokumenZaiFlgText1.Text = "●"
        Me.TextBoxSokumenZaiFlgText1.Top = 3.370866!
        Me.TextBoxSokumenZaiFlgText1.Width = 0.984252!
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
        Me.TextBoxPageNo.Width = 0.3937005!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.LabelSubTitle1, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.TextBoxPanelNo, Me.TextBoxPanelWidth_Bu, Me.TextBoxPanelWidth_Bd, Me.Label12, Me.Label13, Me.TextBoxPanelHeight_H, Me.Label14, Me.Picture1, Me.LabelSubTitle2, Me.Label8, Me.Label9, Me.LabelArmLength_L, Me.LabelArmTopWidth_Ad, Me.TextBoxArmTypeName, Me.TextBoxKTypeName, Me.TextBoxArmLength_L, Me.Label15, Me.TextBoxArmTopWidth_Ad, Me.LabelArmTopWidth_Ad_m, Me.Label2, Me.TextBoxKSuiheiTypeName, Me.Picture2, Me.Label17, Me.Label18, Me.Label19, Me.Label20, Me.Label21, Me.TextBoxDivideCount, Me.TextBoxSectionText1, Me.TextBoxDivLength_Ls1, Me.TextBoxSokumenZaiFlgText1, Me.TextBoxSectionText2, Me.TextBoxDivLength_Ls2, Me.TextBoxSokumenZaiFlgText2, Me.TextBoxSectionText3, Me.TextBoxDivLength_Ls3, Me.TextBoxSokumenZaiFlgText3, Me.TextBoxSectionText4, Me.TextBoxDivLength_Ls4, Me.TextBoxSokumenZaiFlgText4, Me.TextBoxSectionText5, Me.TextBoxDivLength_Ls5, Me.TextBoxSokumenZaiFlgText5, Me.LabelArmHeight_Gh, Me.LabelArmTopHeight_Ah, Me.TextBoxArmHeight_Gh, Me.LabelArmHeight_Gh_m, Me.TextBoxArmTopHeight_Ah, Me.LabelArmTopHeight_Ah_m, Me.LabelArmTopWidth_Aw, Me.TextBoxArmTopWidth_Aw, Me.LabelArmTopWidth_Aw_m, Me.LabelVHeight_Vh, Me.TextBoxVHeight_Vh, Me.LabelVHeight_Vh_m, Me.LabelVGaishiTypeName, Me.TextBoxVGaishiTypeName})
        Me.GroupHeader1.Height = 4.409449!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'LabelSubTitle1
        '
        Me.LabelSubTitle1.Height = 0.3149606!
        Me.LabelSubTitle1.HyperLink = Nothing
        Me.LabelSubTitle1.Left = 0.07874016!
        Me.LabelSubTitle1.Name = "LabelSubTitle1"
        Me.LabelSubTitle1.Style = "font-family: メイリオ; font-size: 9.75pt; ddo-char-set: 128"
        Me.LabelSubTitle1.Text = "{0}－１．取付パネル寸法"
        Me.LabelSubTitle1.Top = 0.0!
        Me.LabelSubTitle1.Width = 1.968504!
        '
        'Label3
        '
        Me.Label3.Height = 0.1968504!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.07874014!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: right; ddo-char-set: 128"
        Me.Label3.Text = "取付パネル№："
        Me.Label3.Top = 0.3149606!
        Me.Label3.Width = 0.984252!
        '
        'Label4
        '
        Me.Label4.Height = 0.1968504!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 0.07874016!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: right; ddo-char-set: 128"
        Me.Label4.Text = "パネル幅 Bu："
        Me.Label4.Top = 0.5118111!
        Me.Label4.Width = 0.984252!
        '
        'Label5
        '
        Me.Label5.Height = 0.1968504!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0.07874014!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: right; ddo-char-set: 128"
        Me.Label5.Text = "パネル幅 Bd："
        Me.Label5.Top = 0.7086614!
        Me.Label5.Width = 0.9842519!
        '
        'Label6
        '
        Me.Label6.Height = 0.1968504!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 0.07874016!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: right; ddo-char-set: 128"
        Me.Label6.Text = "パネル高 H："
        Me.Label6.Top = 0.9055115!
        Me.Label6.Width = 0.9842519!
        '
        'TextBoxPanelNo
        '
        Me.TextBoxPanelNo.CanGrow = False
        Me.TextBoxPanelNo.Height = 0.1968504!
        Me.TextBoxPanelNo.Left = 1.062992!
        Me.TextBoxPanelNo.MultiLine = False
        Me.TextBoxPanelNo.Name = "TextBoxPanelNo"
        Me.TextBoxPanelNo.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxPanelNo.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: center; vertical-align: middle; d" & _
            "do-char-set: 128"
        Me.TextBoxPanelNo.Text = "30"
        Me.TextBoxPanelNo.Top = 0.3149607!
        Me.TextBoxPanelNo.Width = 0.9842521!
        '
        'TextBoxPanelWidth_Bu
        '
        Me.TextBoxPanelWidth_Bu.CanGrow = False
        Me.TextBoxPanelWidth_Bu.Height = 0.1968504!
        Me.TextBoxPanelWidth_Bu.Left = 1.062992!
        Me.TextBoxPanelWidth_Bu.MultiLine = False
        Me.TextBoxPanelWidth_Bu.Name = "TextBoxPanelWidth_Bu"
        Me.TextBoxPanelWidth_Bu.OutputFormat = resources.GetString("TextBoxPanelWidth_Bu.OutputFormat")
        Me.TextBoxPanelWidth_Bu.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxPanelWidth_Bu.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: right; vertical-align: middle; d" & _
            "do-char-set: 128"
        Me.TextBoxPanelWidth_Bu.Text = "99.999"
        Me.TextBoxPanelWidth_Bu.Top = 0.511811!
        Me.TextBoxPanelWidth_Bu.Width = 0.5905512!
        '
        'TextBoxPanelWidth_Bd
        '
        Me.TextBoxPanelWidth_Bd.CanGrow = False
        Me.TextBoxPanelWidth_Bd.Height = 0.1968504!
        Me.TextBoxPanelWidth_Bd.Left = 1.062992!
        Me.TextBoxPanelWidth_Bd.MultiLine = False
        Me.TextBoxPanelWidth_Bd.Name = "TextBoxPanelWidth_Bd"
        Me.TextBoxPanelWidth_Bd.OutputFormat = resources.GetString("TextBoxPanelWidth_Bd.OutputFormat")
        Me.TextBoxPanelWidth_Bd.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxPanelWidth_Bd.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: right; vertical-align: middle; d" & _
            "do-char-set: 128"
        Me.TextBoxPanelWidth_Bd.Text = "99.999"
        Me.TextBoxPanelWidth_Bd.Top = 0.7086615!
        Me.TextBoxPanelWidth_Bd.Width = 0.5905512!
        '
        'Label12
        '
        Me.Label12.Height = 0.1968504!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 1.653543!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: center; ddo-char-set: 128"
        Me.Label12.Text = "[m]"
        Me.Label12.Top = 0.511811!
        Me.Label12.Width = 0.3937007!
        '
        'Label13
        '
        Me.Label13.Height = 0.1968504!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 1.653544!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: center; ddo-char-set: 128"
        Me.Label13.Text = "[m]"
        Me.Label13.Top = 0.7086615!
        Me.Label13.Width = 0.3937007!
        '
        'TextBoxPanelHeight_H
        '
        Me.TextBoxPanelHeight_H.CanGrow = False
        Me.TextBoxPanelHeight_H.Height = 0.1968504!
        Me.TextBoxPanelHeight_H.Left = 1.062992!
        Me.TextBoxPanelHeight_H.MultiLine = False
        Me.TextBoxPanelHeight_H.Name = "TextBoxPanelHeight_H"
        Me.TextBoxPanelHeight_H.OutputFormat = resources.GetString("TextBoxPanelHeight_H.OutputFormat")
        Me.TextBoxPanelHeight_H.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxPanelHeight_H.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: right; vertical-align: middle; d" & _
            "do-char-set: 128"
        Me.TextBoxPanelHeight_H.Text = "99.999"
        Me.TextBoxPanelHeight_H.Top = 0.9055122!
        Me.TextBoxPanelHeight_H.Width = 0.5905511!
        '
        'Label14
        '
        Me.Label14.Height = 0.1968504!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 1.653543!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: center; ddo-char-set: 128"
        Me.Label14.Text = "[m]"
        Me.Label14.Top = 0.9055122!
        Me.Label14.Width = 0.3937007!
        '
        'Picture1
        '
        Me.Picture1.Height = 2.165354!
        Me.Picture1.ImageData = Nothing
        Me.Picture1.Left = 3.149606!
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Top = 0.03937008!
        Me.Picture1.Width = 3.937008!
        '
        'LabelSubTitle2
        '
        Me.LabelSubTitle2.Height = 0.3149606!
        Me.LabelSubTitle2.HyperLink = Nothing
        Me.LabelSubTitle2.Left = 0.07874016!
        Me.LabelSubTitle2.Name = "LabelSubTitle2"
        Me.LabelSubTitle2.Style = "font-family: メイリオ; font-size: 9.75pt; ddo-char-set: 128"
        Me.LabelSubTitle2.Text = "{0}－２．腕金構造"
        Me.LabelSubTitle2.Top = 1.230315!
        Me.LabelSubTitle2.Width = 1.968504!
        '
        'Label8
        '
        Me.Label8.Height = 0.1968504!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 0.1720473!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: right; ddo-char-set: 128"
        Me.Label8.Text = "腕金形状："
        Me.Label8.Top = 1.505906!
        Me.Label8.Width = 1.141732!
        '
        'Label9
        '
        Me.Label9.Height = 0.1968504!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 0.1720472!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: right; ddo-char-set: 128"
        Me.Label9.Text = "結構タイプ："
        Me.Label9.Top = 1.702756!
        Me.Label9.Width = 1.141732!
        '
        'LabelArmLength_L
        '
        Me.LabelArmLength_L.Height = 0.1968504!
        Me.LabelArmLength_L.HyperLink = Nothing
        Me.LabelArmLength_L.Left = 0.1720473!
        Me.LabelArmLength_L.Name = "LabelArmLength_L"
        Me.LabelArmLength_L.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: right; ddo-char-set: 128"
        Me.LabelArmLength_L.Text = "腕金長 AL："
        Me.LabelArmLength_L.Top = 2.096457!
        Me.LabelArmLength_L.Width = 1.141732!
        '
        'LabelArmTopWidth_Ad
        '
        Me.LabelArmTopWidth_Ad.Height = 0.1968504!
        Me.LabelArmTopWidth_Ad.HyperLink = Nothing
        Me.LabelArmTopWidth_Ad.Left = 0.1720471!
        Me.LabelArmTopWidth_Ad.Name = "LabelArmTopWidth_Ad"
        Me.LabelArmTopWidth_Ad.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: right; ddo-char-set: 128"
        Me.LabelArmTopWidth_Ad.Text = "腕金先端幅 Ad："
        Me.LabelArmTopWidth_Ad.Top = 2.293307!
        Me.LabelArmTopWidth_Ad.Width = 1.141732!
        '
        'TextBoxArmTypeName
        '
        Me.TextBoxArmTypeName.CanGrow = False
        Me.TextBoxArmTypeName.Height = 0.1968504!
        Me.TextBoxArmTypeName.Left = 1.31378!
        Me.TextBoxArmTypeName.MultiLine = False
        Me.TextBoxArmTypeName.Name = "TextBoxArmTypeName"
        Me.TextBoxArmTypeName.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxArmTypeName.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: left; vertical-align: middle; dd" & _
            "o-char-set: 128"
        Me.TextBoxArmTypeName.Text = "舟形"
        Me.TextBoxArmTypeName.Top = 1.505906!
        Me.TextBoxArmTypeName.Width = 0.9842521!
        '
        'TextBoxKTypeName
        '
        Me.TextBoxKTypeName.CanGrow = False
        Me.TextBoxKTypeName.Height = 0.1968504!
        Me.TextBoxKTypeName.Left = 1.31378!
        Me.TextBoxKTypeName.MultiLine = False
        Me.TextBoxKTypeName.Name = "TextBoxKTypeName"
        Me.TextBoxKTypeName.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxKTypeName.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: left; vertical-align: middle; dd" & _
            "o-char-set: 128"
        Me.TextBoxKTypeName.Text = "シングルW"
        Me.TextBoxKTypeName.Top = 1.702756!
        Me.TextBoxKTypeName.Width = 1.968504!
        '
        'TextBoxArmLength_L
        '
        Me.TextBoxArmLength_L.CanGrow = False
        Me.TextBoxArmLength_L.Height = 0.1968504!
        Me.TextBoxArmLength_L.Left = 1.31378!
        Me.TextBoxArmLength_L.MultiLine = False
        Me.TextBoxArmLength_L.Name = "TextBoxArmLength_L"
        Me.TextBoxArmLength_L.OutputFormat = resources.GetString("TextBoxArmLength_L.OutputFormat")
        Me.TextBoxArmLength_L.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxArmLength_L.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: right; vertical-align: middle; d" & _
            "do-char-set: 128"
        Me.TextBoxArmLength_L.Text = "99.999"
        Me.TextBoxArmLength_L.Top = 2.096457!
        Me.TextBoxArmLength_L.Width = 0.5905511!
        '
        'Label15
        '
        Me.Label15.Height = 0.1968504!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 1.904331!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: center; ddo-char-set: 128"
        Me.Label15.Text = "[m]"
        Me.Label15.Top = 2.096457!
        Me.Label15.Width = 0.3937007!
        '
        'TextBoxArmTopWidth_Ad
        '
        Me.TextBoxArmTopWidth_Ad.CanGrow = False
        Me.TextBoxArmTopWidth_Ad.Height = 0.1968504!
        Me.TextBoxArmTopWidth_Ad.Left = 1.31378!
        Me.TextBoxArmTopWidth_Ad.MultiLine = False
        Me.TextBoxArmTopWidth_Ad.Name = "TextBoxArmTopWidth_Ad"
        Me.TextBoxArmTopWidth_Ad.OutputFormat = resources.GetString("TextBoxArmTopWidth_Ad.OutputFormat")
        Me.TextBoxArmTopWidth_Ad.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxArmTopWidth_Ad.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: right; vertical-align: middle; d" & _
            "do-char-set: 128"
        Me.TextBoxArmTopWidth_Ad.Text = "99.999"
        Me.TextBoxArmTopWidth_Ad.Top = 2.293307!
        Me.TextBoxArmTopWidth_Ad.Width = 0.5905511!
        '
        'LabelArmTopWidth_Ad_m
        '
        Me.LabelArmTopWidth_Ad_m.Height = 0.1968504!
        Me.LabelArmTopWidth_Ad_m.HyperLink = Nothing
        Me.LabelArmTopWidth_Ad_m.Left = 1.904332!
        Me.LabelArmTopWidth_Ad_m.Name = "LabelArmTopWidth_Ad_m"
        Me.LabelArmTopWidth_Ad_m.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: center; ddo-char-set: 128"
        Me.LabelArmTopWidth_Ad_m.Text = "[m]"
        Me.LabelArmTopWidth_Ad_m.Top = 2.293307!
        Me.LabelArmTopWidth_Ad_m.Width = 0.3937007!
        '
        'Label2
        '
        Me.Label2.Height = 0.1968504!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.1720472!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: right; ddo-char-set: 128"
        Me.Label2.Text = "平面水平材："
        Me.Label2.Top = 1.899606!
        Me.Label2.Width = 1.141732!
        '
        'TextBoxKSuiheiTypeName
        '
        Me.TextBoxKSuiheiTypeName.CanGrow = False
        Me.TextBoxKSuiheiTypeName.Height = 0.1968504!
        Me.TextBoxKSuiheiTypeName.Left = 1.31378!
        Me.TextBoxKSuiheiTypeName.MultiLine = False
        Me.TextBoxKSuiheiTypeName.Name = "TextBoxKSuiheiTypeName"
        Me.TextBoxKSuiheiTypeName.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxKSuiheiTypeName.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: left; vertical-align: middle; dd" & _
            "o-char-set: 128"
        Me.TextBoxKSuiheiTypeName.Text = "水平材あり"
        Me.TextBoxKSuiheiTypeName.Top = 1.899606!
        Me.TextBoxKSuiheiTypeName.Width = 0.9842521!
        '
        'Picture2
        '
        Me.Picture2.Height = 1.574803!
        Me.Picture2.ImageData = Nothing
        Me.Picture2.Left = 3.149606!
        Me.Picture2.Name = "Picture2"
        Me.Picture2.Top = 2.583465!
        Me.Picture2.Width = 3.937008!
        '
        'Label17
        '
        Me.Label17.Height = 0.1968504!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 0.07874016!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "font-family: メイリオ; font-size: 9.75pt; ddo-char-set: 128"
        Me.Label17.Text = "【 腕金分割寸法 】"
        Me.Label17.Top = 2.930709!
        Me.Label17.Width = 1.968504!
        '
        'Label18
        '
        Me.Label18.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label18.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label18.Height = 0.1968504!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 0.07874016!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cen" & _
            "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label18.Text = "セクション"
        Me.Label18.Top = 3.174016!
        Me.Label18.Width = 0.7874016!
        '
        'Label19
        '
        Me.Label19.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label19.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label19.Height = 0.1968504!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 0.8661419!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cen" & _
            "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label19.Text = "分割長 Ls [m]"
        Me.Label19.Top = 3.174016!
        Me.Label19.Width = 0.984252!
        '
        'Label20
        '
        Me.Label20.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label20.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label20.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label20.Height = 0.1968504!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 1.850394!
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cen" & _
            "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label20.Text = "側面材あり"
        Me.Label20.Top = 3.174016!
        Me.Label20.Width = 0.984252!
        '
        'Label21
        '
        Me.Label21.Height = 0.1968504!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 2.047244!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: right; ddo-char-set: 128"
        Me.Label21.Text = "分割数："
        Me.Label21.Top = 2.930709!
        Me.Label21.Width = 0.5905512!
        '
        'TextBoxDivideCount
        '
        Me.TextBoxDivideCount.CanGrow = False
        Me.TextBoxDivideCount.Height = 0.1968504!
        Me.TextBoxDivideCount.Left = 2.637795!
        Me.TextBoxDivideCount.MultiLine = False
        Me.TextBoxDivideCount.Name = "TextBoxDivideCount"
        Me.TextBoxDivideCount.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxDivideCount.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: center; vertical-align: middle; d" & _
            "do-char-set: 128"
        Me.TextBoxDivideCount.Text = "5"
        Me.TextBoxDivideCount.Top = 2.930709!
        Me.TextBoxDivideCount.Width = 0.1968504!
        '
        'TextBoxSectionText2
        '
        Me.TextBoxSectionText2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSectionText2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSectionText2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSectionText2.CanGrow = False
        Me.TextBoxSectionText2.Height = 0.1968504!
        Me.TextBoxSectionText2.Left = 0.07874041!
        Me.TextBoxSectionText2.MultiLine = False
        Me.TextBoxSectionText2.Name = "TextBoxSectionText2"
        Me.TextBoxSectionText2.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxSectionText2.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: center; vertical-align: middle; d" & _
            "do-char-set: 128"
        Me.TextBoxSectionText2.Text = "1-2"
        Me.TextBoxSectionText2.Top = 3.567717!
        Me.TextBoxSectionText2.Width = 0.7874014!
        '
        'TextBoxDivLength_Ls2
        '
        Me.TextBoxDivLength_Ls2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDivLength_Ls2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDivLength_Ls2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDivLength_Ls2.CanGrow = False
        Me.TextBoxDivLength_Ls2.Height = 0.1968504!
        Me.TextBoxDivLength_Ls2.Left = 0.866142!
        Me.TextBoxDivLength_Ls2.MultiLine = False
        Me.TextBoxDivLength_Ls2.Name = "TextBoxDivLength_Ls2"
        Me.TextBoxDivLength_Ls2.OutputFormat = resources.GetString("TextBoxDivLength_Ls2.OutputFormat")
        Me.TextBoxDivLength_Ls2.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxDivLength_Ls2.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: right; vertical-align: middle; d" & _
            "do-char-set: 128"
        Me.TextBoxDivLength_Ls2.Text = "99.999"
        Me.TextBoxDivLength_Ls2.Top = 3.567717!
        Me.TextBoxDivLength_Ls2.Width = 0.9842521!
        '
        'TextBoxSokumenZaiFlgText2
        '
        Me.TextBoxSokumenZaiFlgText2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSokumenZaiFlgText2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSokumenZaiFlgText2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSokumenZaiFlgText2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSokumenZaiFlgText2.CanGrow = False
        Me.TextBoxSokumenZaiFlgText2.Height = 0.1968504!
        Me.TextBoxSokumenZaiFlgText2.Left = 1.850394!
        Me.TextBoxSokumenZaiFlgText2.MultiLine = False
        Me.TextBoxSokumenZaiFlgText2.Name = "TextBoxSokumenZaiFlgText2"
        Me.TextBoxSokumenZaiFlgText2.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxSokumenZaiFlgText2.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: center; vertical-align: middle; d" & _
            "do-char-set: 128"
        Me.TextBoxSokumenZaiFlgText2.Text = "●"
        Me.TextBoxSokumenZaiFlgText2.Top = 3.567717!
        Me.TextBoxSokumenZaiFlgText2.Width = 0.9842521!
        '
        'TextBoxSectionText3
        '
        Me.TextBoxSectionText3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSectionText3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSectionText3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSectionText3.CanGrow = False
        Me.TextBoxSectionText3.Height = 0.1968504!
        Me.TextBoxSectionText3.Left = 0.07874038!
        Me.TextBoxSectionText3.MultiLine = False
        Me.TextBoxSectionText3.Name = "TextBoxSectionText3"
        Me.TextBoxSectionText3.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxSectionText3.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: center; vertical-align: middle; d" & _
            "do-char-set: 128"
        Me.TextBoxSectionText3.Text = "1-2"
        Me.TextBoxSectionText3.Top = 3.764567!
        Me.TextBoxSectionText3.Width = 0.7874014!
        '
        'TextBoxDivLength_Ls3
        '
        Me.TextBoxDivLength_Ls3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDivLength_Ls3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDivLength_Ls3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDivLength_Ls3.CanGrow = False
        Me.TextBoxDivLength_Ls3.Height = 0.1968504!
        Me.TextBoxDivLength_Ls3.Left = 0.8661419!
        Me.TextBoxDivLength_Ls3.MultiLine = False
        Me.TextBoxDivLength_Ls3.Name = "TextBoxDivLength_Ls3"
        Me.TextBoxDivLength_Ls3.OutputFormat = resources.GetString("TextBoxDivLength_Ls3.OutputFormat")
        Me.TextBoxDivLength_Ls3.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxDivLength_Ls3.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: right; vertical-align: middle; d" & _
            "do-char-set: 128"
        Me.TextBoxDivLength_Ls3.Text = "99.999"
        Me.TextBoxDivLength_Ls3.Top = 3.764567!
        Me.TextBoxDivLength_Ls3.Width = 0.9842521!
        '
        'TextBoxSokumenZaiFlgText3
        '
        Me.TextBoxSokumenZaiFlgText3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSokumenZaiFlgText3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSokumenZaiFlgText3.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSokumenZaiFlgText3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSokumenZaiFlgText3.CanGrow = False
        Me.TextBoxSokumenZaiFlgText3.Height = 0.1968504!
        Me.TextBoxSokumenZaiFlgText3.Left = 1.850394!
        Me.TextBoxSokumenZaiFlgText3.MultiLine = False
        Me.TextBoxSokumenZaiFlgText3.Name = "TextBoxSokumenZaiFlgText3"
        Me.TextBoxSokumenZaiFlgText3.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxSokumenZaiFlgText3.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: center; vertical-align: middle; d" & _
            "do-char-set: 128"
        Me.TextBoxSokumenZaiFlgText3.Text = "●"
        Me.TextBoxSokumenZaiFlgText3.Top = 3.764567!
        Me.TextBoxSokumenZaiFlgText3.Width = 0.9842521!
        '
        'TextBoxSectionText4
        '
        Me.TextBoxSectionText4.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSectionText4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSectionText4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSectionText4.CanGrow = False
        Me.TextBoxSectionText4.Height = 0.1968504!
        Me.TextBoxSectionText4.Left = 0.07874041!
        Me.TextBoxSectionText4.MultiLine = False
        Me.TextBoxSectionText4.Name = "TextBoxSectionText4"
        Me.TextBoxSectionText4.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxSectionText4.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: center; vertical-align: middle; d" & _
            "do-char-set: 128"
        Me.TextBoxSectionText4.Text = "1-2"
        Me.TextBoxSectionText4.Top = 3.961418!
        Me.TextBoxSectionText4.Width = 0.7874014!
        '
        'TextBoxDivLength_Ls4
        '
        Me.TextBoxDivLength_Ls4.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDivLength_Ls4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDivLength_Ls4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDivLength_Ls4.CanGrow = False
        Me.TextBoxDivLength_Ls4.Height = 0.1968504!
        Me.TextBoxDivLength_Ls4.Left = 0.8661419!
        Me.TextBoxDivLength_Ls4.MultiLine = False
        Me.TextBoxDivLength_Ls4.Name = "TextBoxDivLength_Ls4"
        Me.TextBoxDivLength_Ls4.OutputFormat = resources.GetString("TextBoxDivLength_Ls4.OutputFormat")
        Me.TextBoxDivLength_Ls4.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxDivLength_Ls4.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: right; vertical-align: middle; d" & _
            "do-char-set: 128"
        Me.TextBoxDivLength_Ls4.Text = "99.999"
        Me.TextBoxDivLength_Ls4.Top = 3.961418!
        Me.TextBoxDivLength_Ls4.Width = 0.9842521!
        '
        'TextBoxSokumenZaiFlgText4
        '
        Me.TextBoxSokumenZaiFlgText4.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSokumenZaiFlgText4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSokumenZaiFlgText4.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSokumenZaiFlgText4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSokumenZaiFlgText4.CanGrow = False
        Me.TextBoxSokumenZaiFlgText4.Height = 0.1968504!
        Me.TextBoxSokumenZaiFlgText4.Left = 1.850394!
        Me.TextBoxSokumenZaiFlgText4.MultiLine = False
        Me.TextBoxSokumenZaiFlgText4.Name = "TextBoxSokumenZaiFlgText4"
        Me.TextBoxSokumenZaiFlgText4.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxSokumenZaiFlgText4.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: center; vertical-align: middle; d" & _
            "do-char-set: 128"
        Me.TextBoxSokumenZaiFlgText4.Text = "●"
        Me.TextBoxSokumenZaiFlgText4.Top = 3.961418!
        Me.TextBoxSokumenZaiFlgText4.Width = 0.9842521!
        '
        'TextBoxSectionText5
        '
        Me.TextBoxSectionText5.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSectionText5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSectionText5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSectionText5.CanGrow = False
        Me.TextBoxSectionText5.Height = 0.1968504!
        Me.TextBoxSectionText5.Left = 0.07874038!
        Me.TextBoxSectionText5.MultiLine = False
        Me.TextBoxSectionText5.Name = "TextBoxSectionText5"
        Me.TextBoxSectionText5.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxSectionText5.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: center; vertical-align: middle; d" & _
            "do-char-set: 128"
        Me.TextBoxSectionText5.Text = "1-2"
        Me.TextBoxSectionText5.Top = 4.158267!
        Me.TextBoxSectionText5.Width = 0.7874014!
        '
        'TextBoxDivLength_Ls5
        '
        Me.TextBoxDivLength_Ls5.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDivLength_Ls5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDivLength_Ls5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDivLength_Ls5.CanGrow = False
        Me.TextBoxDivLength_Ls5.Height = 0.1968504!
        Me.TextBoxDivLength_Ls5.Left = 0.8661419!
        Me.TextBoxDivLength_Ls5.MultiLine = False
        Me.TextBoxDivLength_Ls5.Name = "TextBoxDivLength_Ls5"
        Me.TextBoxDivLength_Ls5.OutputFormat = resources.GetString("TextBoxDivLength_Ls5.OutputFormat")
        Me.TextBoxDivLength_Ls5.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxDivLength_Ls5.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: right; vertical-align: middle; d" & _
            "do-char-set: 128"
        Me.TextBoxDivLength_Ls5.Text = "99.999"
        Me.TextBoxDivLength_Ls5.Top = 4.158267!
        Me.TextBoxDivLength_Ls5.Width = 0.9842521!
        '
        'TextBoxSokumenZaiFlgText5
        '
        Me.TextBoxSokumenZaiFlgText5.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSokumenZaiFlgText5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSokumenZaiFlgText5.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSokumenZaiFlgText5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSokumenZaiFlgText5.CanGrow = False
        Me.TextBoxSokumenZaiFlgText5.Height = 0.1968504!
        Me.TextBoxSokumenZaiFlgText5.Left = 1.850394!
        Me.TextBoxSokumenZaiFlgText5.MultiLine = False
        Me.TextBoxSokumenZaiFlgText5.Name = "TextBoxSokumenZaiFlgText5"
        Me.TextBoxSokumenZaiFlgText5.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxSokumenZaiFlgText5.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: center; vertical-align: middle; d" & _
            "do-char-set: 128"
        Me.TextBoxSokumenZaiFlgText5.Text = "●"
        Me.TextBoxSokumenZaiFlgText5.Top = 4.158267!
        Me.TextBoxSokumenZaiFlgText5.Width = 0.9842521!
        '
        'LabelArmHeight_Gh
        '
        Me.LabelArmHeight_Gh.Height = 0.1968504!
        Me.LabelArmHeight_Gh.HyperLink = Nothing
        Me.LabelArmHeight_Gh.Left = 0.1720471!
        Me.LabelArmHeight_Gh.Name = "LabelArmHeight_Gh"
        Me.LabelArmHeight_Gh.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: right; ddo-char-set: 128"
        Me.LabelArmHeight_Gh.Text = "腕金跳上り高 Gh："
        Me.LabelArmHeight_Gh.Top = 2.293307!
        Me.LabelArmHeight_Gh.Width = 1.141732!
        '
        'LabelArmTopHeight_Ah
        '
        Me.LabelArmTopHeight_Ah.Height = 0.1968504!
        Me.LabelArmTopHeight_Ah.HyperLink = Nothing
        Me.LabelArmTopHeight_Ah.Left = 0.1720479!
        Me.LabelArmTopHeight_Ah.Name = "LabelArmTopHeight_Ah"
        Me.LabelArmTopHeight_Ah.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: right; ddo-char-set: 128"
        Me.LabelArmTopHeight_Ah.Text = "腕金支持点高 Ah："
        Me.LabelArmTopHeight_Ah.Top = 2.687008!
        Me.LabelArmTopHeight_Ah.Width = 1.141732!
        '
        'TextBoxArmHeight_Gh
        '
        Me.TextBoxArmHeight_Gh.CanGrow = False
        Me.TextBoxArmHeight_Gh.Height = 0.1968504!
        Me.TextBoxArmHeight_Gh.Left = 1.31378!
        Me.TextBoxArmHeight_Gh.MultiLine = False
        Me.TextBoxArmHeight_Gh.Name = "TextBoxArmHeight_Gh"
        Me.TextBoxArmHeight_Gh.OutputFormat = resources.GetString("TextBoxArmHeight_Gh.OutputFormat")
        Me.TextBoxArmHeight_Gh.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxArmHeight_Gh.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: right; vertical-align: middle; d" & _
            "do-char-set: 128"
        Me.TextBoxArmHeight_Gh.Text = "99.999"
        Me.TextBoxArmHeight_Gh.Top = 2.293307!
        Me.TextBoxArmHeight_Gh.Width = 0.5905511!
        '
        'LabelArmHeight_Gh_m
        '
        Me.LabelArmHeight_Gh_m.Height = 0.1968504!
        Me.LabelArmHeight_Gh_m.HyperLink = Nothing
        Me.LabelArmHeight_Gh_m.Left = 1.904331!
        Me.LabelArmHeight_Gh_m.Name = "LabelArmHeight_Gh_m"
        Me.LabelArmHeight_Gh_m.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: center; ddo-char-set: 128"
        Me.LabelArmHeight_Gh_m.Text = "[m]"
        Me.LabelArmHeight_Gh_m.Top = 2.293307!
        Me.LabelArmHeight_Gh_m.Width = 0.3937007!
        '
        'TextBoxArmTopHeight_Ah
        '
        Me.TextBoxArmTopHeight_Ah.CanGrow = False
        Me.TextBoxArmTopHeight_Ah.Height = 0.1968504!
        Me.TextBoxArmTopHeight_Ah.Left = 1.31378!
        Me.TextBoxArmTopHeight_Ah.MultiLine = False
        Me.TextBoxArmTopHeight_Ah.Name = "TextBoxArmTopHeight_Ah"
        Me.TextBoxArmTopHeight_Ah.OutputFormat = resources.GetString("TextBoxArmTopHeight_Ah.OutputFormat")
        Me.TextBoxArmTopHeight_Ah.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxArmTopHeight_Ah.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: right; vertical-align: middle; d" & _
            "do-char-set: 128"
        Me.TextBoxArmTopHeight_Ah.Text = "99.999"
        Me.TextBoxArmTopHeight_Ah.Top = 2.687008!
        Me.TextBoxArmTopHeight_Ah.Width = 0.5905511!
        '
        'LabelArmTopHeight_Ah_m
        '
        Me.LabelArmTopHeight_Ah_m.Height = 0.1968504!
        Me.LabelArmTopHeight_Ah_m.HyperLink = Nothing
        Me.LabelArmTopHeight_Ah_m.Left = 1.904333!
        Me.LabelArmTopHeight_Ah_m.Name = "LabelArmTopHeight_Ah_m"
        Me.LabelArmTopHeight_Ah_m.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: center; ddo-char-set: 128"
        Me.LabelArmTopHeight_Ah_m.Text = "[m]"
        Me.LabelArmTopHeight_Ah_m.Top = 2.687008!
        Me.LabelArmTopHeight_Ah_m.Width = 0.3937007!
        '
        'LabelArmTopWidth_Aw
        '
        Me.LabelArmTopWidth_Aw.Height = 0.1968504!
        Me.LabelArmTopWidth_Aw.HyperLink = Nothing
        Me.LabelArmTopWidth_Aw.Left = 0.1720479!
        Me.LabelArmTopWidth_Aw.Name = "LabelArmTopWidth_Aw"
        Me.LabelArmTopWidth_Aw.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: right; ddo-char-set: 128"
        Me.LabelArmTopWidth_Aw.Text = "腕金支持点幅 Aw："
        Me.LabelArmTopWidth_Aw.Top = 2.490158!
        Me.LabelArmTopWidth_Aw.Width = 1.141732!
        '
        'TextBoxArmTopWidth_Aw
        '
        Me.TextBoxArmTopWidth_Aw.CanGrow = False
        Me.TextBoxArmTopWidth_Aw.Height = 0.1968504!
        Me.TextBoxArmTopWidth_Aw.Left = 1.31378!
        Me.TextBoxArmTopWidth_Aw.MultiLine = False
        Me.TextBoxArmTopWidth_Aw.Name = "TextBoxArmTopWidth_Aw"
        Me.TextBoxArmTopWidth_Aw.OutputFormat = resources.GetString("TextBoxArmTopWidth_Aw.OutputFormat")
        Me.TextBoxArmTopWidth_Aw.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxArmTopWidth_Aw.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: right; vertical-align: middle; d" & _
            "do-char-set: 128"
        Me.TextBoxArmTopWidth_Aw.Text = "99.999"
        Me.TextBoxArmTopWidth_Aw.Top = 2.490158!
        Me.TextBoxArmTopWidth_Aw.Width = 0.5905511!
        '
        'LabelArmTopWidth_Aw_m
        '
        Me.LabelArmTopWidth_Aw_m.Height = 0.1968504!
        Me.LabelArmTopWidth_Aw_m.HyperLink = Nothing
        Me.LabelArmTopWidth_Aw_m.Left = 1.904333!
        Me.LabelArmTopWidth_Aw_m.Name = "LabelArmTopWidth_Aw_m"
        Me.LabelArmTopWidth_Aw_m.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: center; ddo-char-set: 128"
        Me.LabelArmTopWidth_Aw_m.Text = "[m]"
        Me.LabelArmTopWidth_Aw_m.Top = 2.490158!
        Me.LabelArmTopWidth_Aw_m.Width = 0.3937007!
        '
        'LabelVHeight_Vh
        '
        Me.LabelVHeight_Vh.Height = 0.1968504!
        Me.LabelVHeight_Vh.HyperLink = Nothing
        Me.LabelVHeight_Vh.Left = 0.1720474!
        Me.LabelVHeight_Vh.Name = "LabelVHeight_Vh"
        Me.LabelVHeight_Vh.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: right; ddo-char-set: 128"
        Me.LabelVHeight_Vh.Text = "V吊高 Vh："
        Me.LabelVHeight_Vh.Top = 2.490158!
        Me.LabelVHeight_Vh.Width = 1.141732!
        '
        'TextBoxVHeight_Vh
        '
        Me.TextBoxVHeight_Vh.CanGrow = False
        Me.TextBoxVHeight_Vh.Height = 0.1968504!
        Me.TextBoxVHeight_Vh.Left = 1.31378!
        Me.TextBoxVHeight_Vh.MultiLine = False
        Me.TextBoxVHeight_Vh.Name = "TextBoxVHeight_Vh"
        Me.TextBoxVHeight_Vh.OutputFormat = resources.GetString("TextBoxVHeight_Vh.OutputFormat")
        Me.TextBoxVHeight_Vh.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxVHeight_Vh.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: right; vertical-align: middle; d" & _
            "do-char-set: 128"
        Me.TextBoxVHeight_Vh.Text = "99.999"
        Me.TextBoxVHeight_Vh.Top = 2.490158!
        Me.TextBoxVHeight_Vh.Width = 0.5905511!
        '
        'LabelVHeight_Vh_m
        '
        Me.LabelVHeight_Vh_m.Height = 0.1968504!
        Me.LabelVHeight_Vh_m.HyperLink = Nothing
        Me.LabelVHeight_Vh_m.Left = 1.904332!
        Me.LabelVHeight_Vh_m.Name = "LabelVHeight_Vh_m"
        Me.LabelVHeight_Vh_m.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: center; ddo-char-set: 128"
        Me.LabelVHeight_Vh_m.Text = "[m]"
        Me.LabelVHeight_Vh_m.Top = 2.490158!
        Me.LabelVHeight_Vh_m.Width = 0.3937007!
        '
        'LabelVGaishiTypeName
        '
        Me.LabelVGaishiTypeName.Height = 0.1968504!
        Me.LabelVGaishiTypeName.HyperLink = Nothing
        Me.LabelVGaishiTypeName.Left = 0.1720474!
        Me.LabelVGaishiTypeName.Name = "LabelVGaishiTypeName"
        Me.LabelVGaishiTypeName.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: right; ddo-char-set: 128"
        Me.LabelVGaishiTypeName.Text = "V吊がいしタイプ："
        Me.LabelVGaishiTypeName.Top = 2.288189!
        Me.LabelVGaishiTypeName.Width = 1.141732!
        '
        'TextBoxVGaishiTypeName
        '
        Me.TextBoxVGaishiTypeName.CanGrow = False
        Me.TextBoxVGaishiTypeName.Height = 0.1968504!
        Me.TextBoxVGaishiTypeName.Left = 1.31378!
        Me.TextBoxVGaishiTypeName.MultiLine = False
        Me.TextBoxVGaishiTypeName.Name = "TextBoxVGaishiTypeName"
        Me.TextBoxVGaishiTypeName.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxVGaishiTypeName.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: left; vertical-align: middle; dd" & _
            "o-char-set: 128"
        Me.TextBoxVGaishiTypeName.Text = "懸垂がいし"
        Me.TextBoxVGaishiTypeName.Top = 2.288189!
        Me.TextBoxVGaishiTypeName.Width = 1.968504!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.SubReport1, Me.LabelSubTitle3})
        Me.GroupFooter1.Height = 0.511811!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'SubReport1
        '
        Me.SubReport1.CloseBorder = False
        Me.SubReport1.Height = 0.1968504!
        Me.SubReport1.Left = 0.0!
        Me.SubReport1.Name = "SubReport1"
        Me.SubReport1.Report = Nothing
        Me.SubReport1.ReportName = "SubReport1"
        Me.SubReport1.Top = 0.3149607!
        Me.SubReport1.Width = 7.401575!
        '
        'LabelSubTitle3
        '
        Me.LabelSubTitle3.Height = 0.3149606!
        Me.LabelSubTitle3.HyperLink = Nothing
        Me.LabelSubTitle3.Left = 0.07874016!
        Me.LabelSubTitle3.Name = "LabelSubTitle3"
        Me.LabelSubTitle3.Style = "font-family: メイリオ; font-size: 9.75pt; ddo-char-set: 128"
        Me.LabelSubTitle3.Text = "{0}－３．部材、ボルト構成"
        Me.LabelSubTitle3.Top = 0.0!
        Me.LabelSubTitle3.Width = 1.968504!
        '
        'Z01R01_1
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
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; color: Black; fon" & _
                    "t-family: ""ＭＳ ゴシック""; ddo-char-set: 186; font-size: 8pt", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; font-family: ""メイリオ""; ddo-char-set: 186", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold; font-style: inherit; font-family: ""メイリオ""; ddo-ch" & _
                    "ar-set: 186", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-weight: bold; font-family: ""メイリオ""; ddo-char-set: 186; font-size: 8pt", "Heading3", "Normal"))
        CType(Me.LabelReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxKentouKasho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPutDateTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSectionText1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxDivLength_Ls1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSokumenZaiFlgText1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPageNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelSubTitle1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPanelNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPanelWidth_Bu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPanelWidth_Bd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPanelHeight_H, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelSubTitle2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelArmLength_L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelArmTopWidth_Ad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxArmTypeName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxKTypeName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxArmLength_L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxArmTopWidth_Ad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelArmTopWidth_Ad_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxKSuiheiTypeName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxDivideCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSectionText2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxDivLength_Ls2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSokumenZaiFlgText2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSectionText3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxDivLength_Ls3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSokumenZaiFlgText3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSectionText4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxDivLength_Ls4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSokumenZaiFlgText4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSectionText5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxDivLength_Ls5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSokumenZaiFlgText5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelArmHeight_Gh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelArmTopHeight_Ah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxArmHeight_Gh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelArmHeight_Gh_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxArmTopHeight_Ah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelArmTopHeight_Ah_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelArmTopWidth_Aw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxArmTopWidth_Aw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelArmTopWidth_Aw_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelVHeight_Vh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVHeight_Vh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelVHeight_Vh_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelVGaishiTypeName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVGaishiTypeName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelSubTitle3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Private WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents LabelReportTitle As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxKentouKasho As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPutDateTime As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxPageNo As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents LabelSubTitle1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents LabelSubTitle2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents LabelArmLength_L As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents LabelArmTopWidth_Ad As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxPanelNo As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPanelWidth_Bu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPanelWidth_Bd As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxPanelHeight_H As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxArmTypeName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxKTypeName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxArmLength_L As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxArmTopWidth_Ad As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents LabelArmTopWidth_Ad_m As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxSectionText1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxDivLength_Ls1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxSokumenZaiFlgText1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label21 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxDivideCount As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Picture1 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture2 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents SubReport1 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents LabelSubTitle3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxKSuiheiTypeName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxSectionText2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxDivLength_Ls2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxSokumenZaiFlgText2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxSectionText3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxDivLength_Ls3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxSokumenZaiFlgText3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxSectionText4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxDivLength_Ls4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxSokumenZaiFlgText4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxSectionText5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxDivLength_Ls5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxSokumenZaiFlgText5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents LabelArmHeight_Gh As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents LabelArmTopHeight_Ah As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxArmHeight_Gh As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents LabelArmHeight_Gh_m As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxArmTopHeight_Ah As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents LabelArmTopHeight_Ah_m As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents LabelArmTopWidth_Aw As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxArmTopWidth_Aw As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents LabelArmTopWidth_Aw_m As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents LabelVHeight_Vh As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxVHeight_Vh As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents LabelVHeight_Vh_m As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents LabelVGaishiTypeName As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxVGaishiTypeName As GrapeCity.ActiveReports.SectionReportModel.TextBox
End Class
