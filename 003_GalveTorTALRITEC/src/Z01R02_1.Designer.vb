<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Z01R02_1
    Inherits GrapeCity.ActiveReports.SectionReport

    'NOTE: 以下のプロシージャは、ActiveReportsデザイナで必要です。
    'ActiveReportsデザイナを使用して変更することができます。
    'コード エディタを使用して変更しないでください。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter

    'メモ: 以下のプロシージャは ActiveReports デザイナで必要です。
    'ActiveReports デザイナを使用して修正できます。
    'コード エディタを使用して修正しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Z01R02_1))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.LabelReportTitle = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBoxKentouKasho = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPutDateTime = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.TextBoxLoadPointName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxFBTypeName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxMiddleLength_ML = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxSuiheiKaju_Hc = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxSuiheiKaju_Ha = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxSuiheiKaju_P = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxSuichokuKaju_Vc = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxSuichokuKaju_Va = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxNejiriFlg = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxgSize = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxsSize = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.TextBoxPageNo = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.LabelSubTitle1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Picture1 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.GroupHeader2 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.LabelSubTitle2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.LabelNejiriFlg = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.LabelgsSize = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.LabelgSize = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.LabelsSize = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.GroupFooter2 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Picture3 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture2 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.LabelNejiri = New GrapeCity.ActiveReports.SectionReportModel.Label()
        CType(Me.LabelReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxKentouKasho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPutDateTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxLoadPointName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxFBTypeName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxMiddleLength_ML, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSuiheiKaju_Hc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSuiheiKaju_Ha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSuiheiKaju_P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSuichokuKaju_Vc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSuichokuKaju_Va, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxNejiriFlg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxgSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxsSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPageNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelSubTitle1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelSubTitle2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelNejiriFlg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelgsSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelgSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelsSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelNejiri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.LabelReportTitle, Me.Label1, Me.TextBoxKentouKasho, Me.TextBoxPutDateTime, Me.Label24})
        Me.PageHeader.Height = 0.6666667!
        Me.PageHeader.Name = "PageHeader"
        '
        'LabelReportTitle
        '
        Me.LabelReportTitle.Height = 0.3149606!
        Me.LabelReportTitle.HyperLink = Nothing
        Me.LabelReportTitle.Left = 0.07874016!
        Me.LabelReportTitle.Name = "LabelReportTitle"
        Me.LabelReportTitle.Style = "font-family: メイリオ; font-size: 9.75pt; ddo-char-set: 128"
        Me.LabelReportTitle.Text = "{0}．載荷条件"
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
        Me.Label24.Style = "font-size: 8.25pt; font-weight: normal; text-align: right; vertical-align: middle;" &
    " ddo-char-set: 128"
        Me.Label24.Text = "DateTime:"
        Me.Label24.Top = 0.0!
        Me.Label24.Width = 0.6692914!
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxLoadPointName, Me.TextBoxFBTypeName, Me.TextBoxMiddleLength_ML, Me.TextBoxSuiheiKaju_Hc, Me.TextBoxSuiheiKaju_Ha, Me.TextBoxSuiheiKaju_P, Me.TextBoxSuichokuKaju_Vc, Me.TextBoxSuichokuKaju_Va, Me.TextBoxNejiriFlg, Me.TextBoxgSize, Me.TextBoxsSize})
        Me.Detail.Height = 0.1968504!
        Me.Detail.Name = "Detail"
        '
        'TextBoxLoadPointName
        '
        Me.TextBoxLoadPointName.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxLoadPointName.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxLoadPointName.CanGrow = False
        Me.TextBoxLoadPointName.Height = 0.1968504!
        Me.TextBoxLoadPointName.Left = 0.07874016!
        Me.TextBoxLoadPointName.MultiLine = False
        Me.TextBoxLoadPointName.Name = "TextBoxLoadPointName"
        Me.TextBoxLoadPointName.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxLoadPointName.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: center; vertical-align: midd" &
    "le; ddo-char-set: 128"
        Me.TextBoxLoadPointName.Text = "M1"
        Me.TextBoxLoadPointName.Top = 0.0!
        Me.TextBoxLoadPointName.Width = 0.5905512!
        '
        'TextBoxFBTypeName
        '
        Me.TextBoxFBTypeName.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxFBTypeName.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxFBTypeName.CanGrow = False
        Me.TextBoxFBTypeName.Height = 0.1968504!
        Me.TextBoxFBTypeName.Left = 0.6692914!
        Me.TextBoxFBTypeName.MultiLine = False
        Me.TextBoxFBTypeName.Name = "TextBoxFBTypeName"
        Me.TextBoxFBTypeName.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxFBTypeName.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: center; vertical-align: midd" &
    "le; ddo-char-set: 128"
        Me.TextBoxFBTypeName.Text = "F側"
        Me.TextBoxFBTypeName.Top = 0.0!
        Me.TextBoxFBTypeName.Width = 0.7874017!
        '
        'TextBoxMiddleLength_ML
        '
        Me.TextBoxMiddleLength_ML.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxMiddleLength_ML.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxMiddleLength_ML.CanGrow = False
        Me.TextBoxMiddleLength_ML.Height = 0.1968504!
        Me.TextBoxMiddleLength_ML.Left = 1.456693!
        Me.TextBoxMiddleLength_ML.MultiLine = False
        Me.TextBoxMiddleLength_ML.Name = "TextBoxMiddleLength_ML"
        Me.TextBoxMiddleLength_ML.OutputFormat = resources.GetString("TextBoxMiddleLength_ML.OutputFormat")
        Me.TextBoxMiddleLength_ML.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxMiddleLength_ML.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertical-align: middle" &
    "; ddo-char-set: 128"
        Me.TextBoxMiddleLength_ML.Text = "99.999"
        Me.TextBoxMiddleLength_ML.Top = 0.0!
        Me.TextBoxMiddleLength_ML.Width = 0.5905514!
        '
        'TextBoxSuiheiKaju_Hc
        '
        Me.TextBoxSuiheiKaju_Hc.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSuiheiKaju_Hc.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSuiheiKaju_Hc.CanGrow = False
        Me.TextBoxSuiheiKaju_Hc.Height = 0.1968504!
        Me.TextBoxSuiheiKaju_Hc.Left = 2.047244!
        Me.TextBoxSuiheiKaju_Hc.MultiLine = False
        Me.TextBoxSuiheiKaju_Hc.Name = "TextBoxSuiheiKaju_Hc"
        Me.TextBoxSuiheiKaju_Hc.OutputFormat = resources.GetString("TextBoxSuiheiKaju_Hc.OutputFormat")
        Me.TextBoxSuiheiKaju_Hc.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxSuiheiKaju_Hc.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertical-align: middle" &
    "; ddo-char-set: 128"
        Me.TextBoxSuiheiKaju_Hc.Text = "-9999.99"
        Me.TextBoxSuiheiKaju_Hc.Top = 0.0!
        Me.TextBoxSuiheiKaju_Hc.Width = 0.5905514!
        '
        'TextBoxSuiheiKaju_Ha
        '
        Me.TextBoxSuiheiKaju_Ha.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSuiheiKaju_Ha.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSuiheiKaju_Ha.CanGrow = False
        Me.TextBoxSuiheiKaju_Ha.Height = 0.1968504!
        Me.TextBoxSuiheiKaju_Ha.Left = 2.637796!
        Me.TextBoxSuiheiKaju_Ha.MultiLine = False
        Me.TextBoxSuiheiKaju_Ha.Name = "TextBoxSuiheiKaju_Ha"
        Me.TextBoxSuiheiKaju_Ha.OutputFormat = resources.GetString("TextBoxSuiheiKaju_Ha.OutputFormat")
        Me.TextBoxSuiheiKaju_Ha.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxSuiheiKaju_Ha.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertical-align: middle" &
    "; ddo-char-set: 128"
        Me.TextBoxSuiheiKaju_Ha.Text = "-9999.99"
        Me.TextBoxSuiheiKaju_Ha.Top = 0.0!
        Me.TextBoxSuiheiKaju_Ha.Width = 0.5905514!
        '
        'TextBoxSuiheiKaju_P
        '
        Me.TextBoxSuiheiKaju_P.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSuiheiKaju_P.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSuiheiKaju_P.CanGrow = False
        Me.TextBoxSuiheiKaju_P.Height = 0.1968504!
        Me.TextBoxSuiheiKaju_P.Left = 3.228347!
        Me.TextBoxSuiheiKaju_P.MultiLine = False
        Me.TextBoxSuiheiKaju_P.Name = "TextBoxSuiheiKaju_P"
        Me.TextBoxSuiheiKaju_P.OutputFormat = resources.GetString("TextBoxSuiheiKaju_P.OutputFormat")
        Me.TextBoxSuiheiKaju_P.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxSuiheiKaju_P.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertical-align: middle" &
    "; ddo-char-set: 128"
        Me.TextBoxSuiheiKaju_P.Text = "-9999.99"
        Me.TextBoxSuiheiKaju_P.Top = 0.0!
        Me.TextBoxSuiheiKaju_P.Width = 0.5905514!
        '
        'TextBoxSuichokuKaju_Vc
        '
        Me.TextBoxSuichokuKaju_Vc.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSuichokuKaju_Vc.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSuichokuKaju_Vc.CanGrow = False
        Me.TextBoxSuichokuKaju_Vc.Height = 0.1968504!
        Me.TextBoxSuichokuKaju_Vc.Left = 3.818897!
        Me.TextBoxSuichokuKaju_Vc.MultiLine = False
        Me.TextBoxSuichokuKaju_Vc.Name = "TextBoxSuichokuKaju_Vc"
        Me.TextBoxSuichokuKaju_Vc.OutputFormat = resources.GetString("TextBoxSuichokuKaju_Vc.OutputFormat")
        Me.TextBoxSuichokuKaju_Vc.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxSuichokuKaju_Vc.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertical-align: middle" &
    "; ddo-char-set: 128"
        Me.TextBoxSuichokuKaju_Vc.Text = "-9999.99"
        Me.TextBoxSuichokuKaju_Vc.Top = 0.0!
        Me.TextBoxSuichokuKaju_Vc.Width = 0.5905514!
        '
        'TextBoxSuichokuKaju_Va
        '
        Me.TextBoxSuichokuKaju_Va.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSuichokuKaju_Va.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSuichokuKaju_Va.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSuichokuKaju_Va.CanGrow = False
        Me.TextBoxSuichokuKaju_Va.Height = 0.1968504!
        Me.TextBoxSuichokuKaju_Va.Left = 4.409449!
        Me.TextBoxSuichokuKaju_Va.MultiLine = False
        Me.TextBoxSuichokuKaju_Va.Name = "TextBoxSuichokuKaju_Va"
        Me.TextBoxSuichokuKaju_Va.OutputFormat = resources.GetString("TextBoxSuichokuKaju_Va.OutputFormat")
        Me.TextBoxSuichokuKaju_Va.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxSuichokuKaju_Va.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertical-align: middle" &
    "; ddo-char-set: 128"
        Me.TextBoxSuichokuKaju_Va.Text = "-9999.99"
        Me.TextBoxSuichokuKaju_Va.Top = 0.0!
        Me.TextBoxSuichokuKaju_Va.Width = 0.5905512!
        '
        'TextBoxNejiriFlg
        '
        Me.TextBoxNejiriFlg.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxNejiriFlg.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxNejiriFlg.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxNejiriFlg.CanGrow = False
        Me.TextBoxNejiriFlg.Height = 0.1968504!
        Me.TextBoxNejiriFlg.Left = 5.0!
        Me.TextBoxNejiriFlg.MultiLine = False
        Me.TextBoxNejiriFlg.Name = "TextBoxNejiriFlg"
        Me.TextBoxNejiriFlg.OutputFormat = resources.GetString("TextBoxNejiriFlg.OutputFormat")
        Me.TextBoxNejiriFlg.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxNejiriFlg.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: center; vertical-align: middle" &
    "; ddo-char-set: 128"
        Me.TextBoxNejiriFlg.Text = "✔"
        Me.TextBoxNejiriFlg.Top = 0.0!
        Me.TextBoxNejiriFlg.Width = 0.5905511!
        '
        'TextBoxgSize
        '
        Me.TextBoxgSize.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxgSize.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxgSize.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxgSize.CanGrow = False
        Me.TextBoxgSize.Height = 0.1968504!
        Me.TextBoxgSize.Left = 5.590551!
        Me.TextBoxgSize.MultiLine = False
        Me.TextBoxgSize.Name = "TextBoxgSize"
        Me.TextBoxgSize.OutputFormat = resources.GetString("TextBoxgSize.OutputFormat")
        Me.TextBoxgSize.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxgSize.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertical-align: middle" &
    "; ddo-char-set: 128"
        Me.TextBoxgSize.Text = "-9999.99"
        Me.TextBoxgSize.Top = 0.0!
        Me.TextBoxgSize.Width = 0.5905511!
        '
        'TextBoxsSize
        '
        Me.TextBoxsSize.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxsSize.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxsSize.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxsSize.CanGrow = False
        Me.TextBoxsSize.Height = 0.1968504!
        Me.TextBoxsSize.Left = 6.181103!
        Me.TextBoxsSize.MultiLine = False
        Me.TextBoxsSize.Name = "TextBoxsSize"
        Me.TextBoxsSize.OutputFormat = resources.GetString("TextBoxsSize.OutputFormat")
        Me.TextBoxsSize.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 0, 0)
        Me.TextBoxsSize.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertical-align: middle" &
    "; ddo-char-set: 128"
        Me.TextBoxsSize.Text = "-9999.99"
        Me.TextBoxsSize.Top = 0.0!
        Me.TextBoxsSize.Width = 0.5905511!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxPageNo})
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
        Me.GroupHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.LabelSubTitle1, Me.Picture1})
        Me.GroupHeader1.Height = 2.166667!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'LabelSubTitle1
        '
        Me.LabelSubTitle1.Height = 0.3149606!
        Me.LabelSubTitle1.HyperLink = Nothing
        Me.LabelSubTitle1.Left = 0.07874012!
        Me.LabelSubTitle1.Name = "LabelSubTitle1"
        Me.LabelSubTitle1.Style = "font-family: メイリオ; font-size: 9.75pt; ddo-char-set: 128"
        Me.LabelSubTitle1.Text = "{0}－１．載荷位置図"
        Me.LabelSubTitle1.Top = 0.0!
        Me.LabelSubTitle1.Width = 1.968504!
        '
        'Picture1
        '
        Me.Picture1.Height = 1.771654!
        Me.Picture1.ImageData = Nothing
        Me.Picture1.Left = 0.07874016!
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Top = 0.3149607!
        Me.Picture1.Width = 4.72441!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0.0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'GroupHeader2
        '
        Me.GroupHeader2.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.LabelSubTitle2, Me.Label18, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.LabelNejiriFlg, Me.LabelgsSize, Me.LabelgSize, Me.LabelsSize})
        Me.GroupHeader2.Height = 0.9166666!
        Me.GroupHeader2.Name = "GroupHeader2"
        '
        'LabelSubTitle2
        '
        Me.LabelSubTitle2.Height = 0.3149606!
        Me.LabelSubTitle2.HyperLink = Nothing
        Me.LabelSubTitle2.Left = 0.07874019!
        Me.LabelSubTitle2.Name = "LabelSubTitle2"
        Me.LabelSubTitle2.Style = "font-family: メイリオ; font-size: 9.75pt; ddo-char-set: 128"
        Me.LabelSubTitle2.Text = "{0}－２．載荷位置荷重"
        Me.LabelSubTitle2.Top = 0.0!
        Me.LabelSubTitle2.Width = 1.968504!
        '
        'Label18
        '
        Me.Label18.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label18.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label18.Height = 0.5905512!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 0.07874016!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label18.Text = "載荷点"
        Me.Label18.Top = 0.3259843!
        Me.Label18.Width = 0.5905512!
        '
        'Label3
        '
        Me.Label3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Height = 0.5905513!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.6692914!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label3.Text = "位置"
        Me.Label3.Top = 0.3259843!
        Me.Label3.Width = 0.7874014!
        '
        'Label4
        '
        Me.Label4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Height = 0.5905512!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 1.456693!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label4.Text = "寸法" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ML [m]"
        Me.Label4.Top = 0.3259843!
        Me.Label4.Width = 0.5905512!
        '
        'Label5
        '
        Me.Label5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Height = 0.1968504!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 2.047244!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label5.Text = "水平横荷重 [kN]"
        Me.Label5.Top = 0.3259842!
        Me.Label5.Width = 1.181102!
        '
        'Label6
        '
        Me.Label6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Height = 0.3937008!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 2.047245!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label6.Text = "風圧" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hc"
        Me.Label6.Top = 0.5228347!
        Me.Label6.Width = 0.5905512!
        '
        'Label7
        '
        Me.Label7.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label7.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label7.Height = 0.3937007!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 2.637795!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label7.Text = "水平角" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ha"
        Me.Label7.Top = 0.5228347!
        Me.Label7.Width = 0.5905511!
        '
        'Label8
        '
        Me.Label8.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label8.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label8.Height = 0.5905512!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 3.228347!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label8.Text = "水平縦" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "荷重 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P [kN]"
        Me.Label8.Top = 0.3259843!
        Me.Label8.Width = 0.5905512!
        '
        'Label9
        '
        Me.Label9.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label9.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label9.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label9.Height = 0.1968504!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 3.818898!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label9.Text = "垂直荷重 [kN]"
        Me.Label9.Top = 0.3259843!
        Me.Label9.Width = 1.181102!
        '
        'Label10
        '
        Me.Label10.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Height = 0.3937007!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 3.818898!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label10.Text = "重量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Vc"
        Me.Label10.Top = 0.5228347!
        Me.Label10.Width = 0.5905511!
        '
        'Label11
        '
        Me.Label11.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label11.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label11.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label11.Height = 0.3937007!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 4.409449!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label11.Text = "垂直角" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Va"
        Me.Label11.Top = 0.5228347!
        Me.Label11.Width = 0.5905511!
        '
        'LabelNejiriFlg
        '
        Me.LabelNejiriFlg.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.LabelNejiriFlg.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.LabelNejiriFlg.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.LabelNejiriFlg.Height = 0.5905511!
        Me.LabelNejiriFlg.HyperLink = Nothing
        Me.LabelNejiriFlg.Left = 5.0!
        Me.LabelNejiriFlg.Name = "LabelNejiriFlg"
        Me.LabelNejiriFlg.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.LabelNejiriFlg.Text = "ねじり" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "せん断力" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "考慮"
        Me.LabelNejiriFlg.Top = 0.3259843!
        Me.LabelNejiriFlg.Width = 0.5905509!
        '
        'LabelgsSize
        '
        Me.LabelgsSize.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.LabelgsSize.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.LabelgsSize.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.LabelgsSize.Height = 0.1968504!
        Me.LabelgsSize.HyperLink = Nothing
        Me.LabelgsSize.Left = 5.590551!
        Me.LabelgsSize.Name = "LabelgsSize"
        Me.LabelgsSize.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.LabelgsSize.Text = "金車吊金具寸法"
        Me.LabelgsSize.Top = 0.3259843!
        Me.LabelgsSize.Width = 1.181102!
        '
        'LabelgSize
        '
        Me.LabelgSize.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.LabelgSize.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.LabelgSize.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.LabelgSize.Height = 0.3937007!
        Me.LabelgSize.HyperLink = Nothing
        Me.LabelgSize.Left = 5.590551!
        Me.LabelgSize.Name = "LabelgSize"
        Me.LabelgSize.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.LabelgSize.Text = "寸法" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "g"
        Me.LabelgSize.Top = 0.5228347!
        Me.LabelgSize.Width = 0.5905509!
        '
        'LabelsSize
        '
        Me.LabelsSize.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.LabelsSize.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.LabelsSize.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.LabelsSize.Height = 0.3937007!
        Me.LabelsSize.HyperLink = Nothing
        Me.LabelsSize.Left = 6.181103!
        Me.LabelsSize.Name = "LabelsSize"
        Me.LabelsSize.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.LabelsSize.Text = "寸法" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "s"
        Me.LabelsSize.Top = 0.5228347!
        Me.LabelsSize.Width = 0.5905509!
        '
        'GroupFooter2
        '
        Me.GroupFooter2.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label12, Me.Picture3, Me.Picture2, Me.LabelNejiri})
        Me.GroupFooter2.Height = 2.283465!
        Me.GroupFooter2.Name = "GroupFooter2"
        '
        'Label12
        '
        Me.Label12.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label12.Height = 0.3937008!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 0.07874014!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-family: メイリオ; font-size: 9.75pt; text-align: left; vertical-align: bottom; dd" &
    "o-char-set: 128"
        Me.Label12.Text = "【 寸法及び荷重値入力説明図 】"
        Me.Label12.Top = -2.980232E-08!
        Me.Label12.Width = 4.92126!
        '
        'Picture3
        '
        Me.Picture3.Height = 1.811024!
        Me.Picture3.HyperLink = Nothing
        Me.Picture3.ImageData = Nothing
        Me.Picture3.Left = 2.834646!
        Me.Picture3.Name = "Picture3"
        Me.Picture3.PictureAlignment = GrapeCity.ActiveReports.SectionReportModel.PictureAlignment.BottomLeft
        Me.Picture3.Top = 0.3937008!
        Me.Picture3.Width = 4.330709!
        '
        'Picture2
        '
        Me.Picture2.Height = 1.811024!
        Me.Picture2.HyperLink = Nothing
        Me.Picture2.ImageData = Nothing
        Me.Picture2.Left = 0.07874016!
        Me.Picture2.Name = "Picture2"
        Me.Picture2.PictureAlignment = GrapeCity.ActiveReports.SectionReportModel.PictureAlignment.BottomLeft
        Me.Picture2.Top = 0.3937008!
        Me.Picture2.Width = 2.755906!
        '
        'LabelNejiri
        '
        Me.LabelNejiri.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.LabelNejiri.Height = 0.3937007!
        Me.LabelNejiri.HyperLink = Nothing
        Me.LabelNejiri.Left = 5.0!
        Me.LabelNejiri.Name = "LabelNejiri"
        Me.LabelNejiri.Style = "font-family: メイリオ; font-size: 9.75pt; text-align: left; vertical-align: bottom; dd" &
    "o-char-set: 128"
        Me.LabelNejiri.Text = ""
        Me.LabelNejiri.Top = 0.0!
        Me.LabelNejiri.Width = 1.771653!
        '
        'Z01R02_1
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
        Me.PrintWidth = 7.401576!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.GroupHeader2)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter2)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; color: Black; font-fa" &
            "mily: ""ＭＳ ゴシック""; ddo-char-set: 186; font-size: 8pt", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; font-family: ""メイリオ""; ddo-char-set: 186", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold; font-style: inherit; font-family: ""メイリオ""; ddo-char-s" &
            "et: 186", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-weight: bold; font-family: ""メイリオ""; ddo-char-set: 186; font-size: 8pt", "Heading3", "Normal"))
        CType(Me.LabelReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxKentouKasho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPutDateTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxLoadPointName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxFBTypeName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxMiddleLength_ML, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSuiheiKaju_Hc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSuiheiKaju_Ha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSuiheiKaju_P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSuichokuKaju_Vc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSuichokuKaju_Va, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxNejiriFlg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxgSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxsSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPageNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelSubTitle1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelSubTitle2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelNejiriFlg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelgsSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelgSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelsSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelNejiri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents LabelReportTitle As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxKentouKasho As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPutDateTime As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents GroupHeader2 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter2 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents TextBoxPageNo As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents LabelSubTitle1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents LabelSubTitle2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Picture1 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxLoadPointName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxFBTypeName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxMiddleLength_ML As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxSuiheiKaju_Hc As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxSuiheiKaju_Ha As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxSuiheiKaju_P As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxSuichokuKaju_Vc As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxSuichokuKaju_Va As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Picture2 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Picture3 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents LabelNejiriFlg As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxNejiriFlg As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents LabelgsSize As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents LabelgSize As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents LabelsSize As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxgSize As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxsSize As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents LabelNejiri As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
