<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Z01R06_1
    Inherits GrapeCity.ActiveReports.SectionReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'メモ: 以下のプロシージャは Active Reports デザイナで必要です。
    'デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Z01R06_1))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.LabelReportTitle = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBoxKentouKasho = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPutDateTime = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.LabelSubTitle1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.TextBoxDummy1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxDummy2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxAH_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxAH_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxAH_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxAH_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxAH_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxAH_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxAP_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxAP_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxAP_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxAP_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxAP_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxAP_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxAV_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxAV_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxAV_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxAV_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxAV_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxAV_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxDivNoName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.TextBoxPageNo = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.Label21 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label23 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label22 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.TextBoxBikou = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.GroupHeader2 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.TextBoxBuzaiGroupKbName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.GroupFooter2 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.GroupHeader3 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.GroupFooter3 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        CType(Me.LabelReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxKentouKasho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPutDateTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelSubTitle1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxDummy1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxDummy2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxAH_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxAH_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxAH_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxAH_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxAH_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxAH_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxAP_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxAP_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxAP_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxAP_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxAP_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxAP_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxAV_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxAV_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxAV_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxAV_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxAV_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxAV_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxDivNoName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPageNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBikou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBuzaiGroupKbName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.LabelReportTitle, Me.Label1, Me.TextBoxKentouKasho, Me.TextBoxPutDateTime, Me.Label24, Me.LabelSubTitle1})
        Me.PageHeader.Height = 0.9055118!
        Me.PageHeader.Name = "PageHeader"
        '
        'LabelReportTitle
        '
        Me.LabelReportTitle.Height = 0.3149606!
        Me.LabelReportTitle.HyperLink = Nothing
        Me.LabelReportTitle.Left = 0.07874016!
        Me.LabelReportTitle.Name = "LabelReportTitle"
        Me.LabelReportTitle.Style = "font-family: メイリオ; font-size: 9.75pt; ddo-char-set: 128"
        Me.LabelReportTitle.Text = "{0}．検討資料"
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
        Me.Label1.Top = 0.6299213!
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
        Me.TextBoxKentouKasho.Top = 0.6299213!
        Me.TextBoxKentouKasho.Width = 4.330709!
        '
        'TextBoxPutDateTime
        '
        Me.TextBoxPutDateTime.CanGrow = False
        Me.TextBoxPutDateTime.Height = 0.1968504!
        Me.TextBoxPutDateTime.Left = 6.141733!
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
        Me.Label24.Width = 0.6299213!
        '
        'LabelSubTitle1
        '
        Me.LabelSubTitle1.Height = 0.3149606!
        Me.LabelSubTitle1.HyperLink = Nothing
        Me.LabelSubTitle1.Left = 0.07874015!
        Me.LabelSubTitle1.Name = "LabelSubTitle1"
        Me.LabelSubTitle1.Style = "font-family: メイリオ; font-size: 9.75pt; ddo-char-set: 128"
        Me.LabelSubTitle1.Text = "{0}－１．単位応力係数表"
        Me.LabelSubTitle1.Top = 0.3149607!
        Me.LabelSubTitle1.Width = 1.968504!
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxDummy1, Me.TextBoxDummy2, Me.TextBoxAH_1, Me.TextBoxAH_2, Me.TextBoxAH_3, Me.TextBoxAH_4, Me.TextBoxAH_5, Me.TextBoxAH_6, Me.TextBoxAP_1, Me.TextBoxAP_2, Me.TextBoxAP_3, Me.TextBoxAP_4, Me.TextBoxAP_5, Me.TextBoxAP_6, Me.TextBoxAV_1, Me.TextBoxAV_2, Me.TextBoxAV_3, Me.TextBoxAV_4, Me.TextBoxAV_5, Me.TextBoxAV_6})
        Me.Detail.Height = 0.2362205!
        Me.Detail.Name = "Detail"
        '
        'TextBoxDummy1
        '
        Me.TextBoxDummy1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDummy1.CanGrow = False
        Me.TextBoxDummy1.Height = 0.2362205!
        Me.TextBoxDummy1.Left = 0.07874016!
        Me.TextBoxDummy1.MultiLine = False
        Me.TextBoxDummy1.Name = "TextBoxDummy1"
        Me.TextBoxDummy1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxDummy1.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: center; vertical-align: midd" & _
    "le; ddo-char-set: 128"
        Me.TextBoxDummy1.Text = Nothing
        Me.TextBoxDummy1.Top = 0.0!
        Me.TextBoxDummy1.Width = 0.2755906!
        '
        'TextBoxDummy2
        '
        Me.TextBoxDummy2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDummy2.CanGrow = False
        Me.TextBoxDummy2.Height = 0.2362205!
        Me.TextBoxDummy2.Left = 0.3543307!
        Me.TextBoxDummy2.MultiLine = False
        Me.TextBoxDummy2.Name = "TextBoxDummy2"
        Me.TextBoxDummy2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxDummy2.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: center; vertical-align: midd" & _
    "le; ddo-char-set: 128"
        Me.TextBoxDummy2.Text = Nothing
        Me.TextBoxDummy2.Top = 0.0!
        Me.TextBoxDummy2.Width = 0.7874016!
        '
        'TextBoxAH_1
        '
        Me.TextBoxAH_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAH_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAH_1.CanGrow = False
        Me.TextBoxAH_1.Height = 0.2362205!
        Me.TextBoxAH_1.Left = 1.141732!
        Me.TextBoxAH_1.MultiLine = False
        Me.TextBoxAH_1.Name = "TextBoxAH_1"
        Me.TextBoxAH_1.OutputFormat = resources.GetString("TextBoxAH_1.OutputFormat")
        Me.TextBoxAH_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAH_1.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxAH_1.Text = "99.99"
        Me.TextBoxAH_1.Top = 0.0!
        Me.TextBoxAH_1.Width = 0.3346457!
        '
        'TextBoxAH_2
        '
        Me.TextBoxAH_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAH_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAH_2.CanGrow = False
        Me.TextBoxAH_2.Height = 0.2362205!
        Me.TextBoxAH_2.Left = 1.476378!
        Me.TextBoxAH_2.MultiLine = False
        Me.TextBoxAH_2.Name = "TextBoxAH_2"
        Me.TextBoxAH_2.OutputFormat = resources.GetString("TextBoxAH_2.OutputFormat")
        Me.TextBoxAH_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAH_2.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxAH_2.Text = "99.99"
        Me.TextBoxAH_2.Top = 0.0!
        Me.TextBoxAH_2.Width = 0.3346457!
        '
        'TextBoxAH_3
        '
        Me.TextBoxAH_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAH_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAH_3.CanGrow = False
        Me.TextBoxAH_3.Height = 0.2362205!
        Me.TextBoxAH_3.Left = 1.811024!
        Me.TextBoxAH_3.MultiLine = False
        Me.TextBoxAH_3.Name = "TextBoxAH_3"
        Me.TextBoxAH_3.OutputFormat = resources.GetString("TextBoxAH_3.OutputFormat")
        Me.TextBoxAH_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAH_3.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxAH_3.Text = "99.99"
        Me.TextBoxAH_3.Top = 0.0!
        Me.TextBoxAH_3.Width = 0.3346457!
        '
        'TextBoxAH_4
        '
        Me.TextBoxAH_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAH_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAH_4.CanGrow = False
        Me.TextBoxAH_4.Height = 0.2362205!
        Me.TextBoxAH_4.Left = 2.145669!
        Me.TextBoxAH_4.MultiLine = False
        Me.TextBoxAH_4.Name = "TextBoxAH_4"
        Me.TextBoxAH_4.OutputFormat = resources.GetString("TextBoxAH_4.OutputFormat")
        Me.TextBoxAH_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAH_4.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxAH_4.Text = "99.99"
        Me.TextBoxAH_4.Top = 0.0!
        Me.TextBoxAH_4.Width = 0.3346457!
        '
        'TextBoxAH_5
        '
        Me.TextBoxAH_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAH_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAH_5.CanGrow = False
        Me.TextBoxAH_5.Height = 0.2362205!
        Me.TextBoxAH_5.Left = 2.480315!
        Me.TextBoxAH_5.MultiLine = False
        Me.TextBoxAH_5.Name = "TextBoxAH_5"
        Me.TextBoxAH_5.OutputFormat = resources.GetString("TextBoxAH_5.OutputFormat")
        Me.TextBoxAH_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAH_5.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxAH_5.Text = "99.99"
        Me.TextBoxAH_5.Top = 0.0!
        Me.TextBoxAH_5.Width = 0.3346457!
        '
        'TextBoxAH_6
        '
        Me.TextBoxAH_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAH_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAH_6.CanGrow = False
        Me.TextBoxAH_6.Height = 0.2362205!
        Me.TextBoxAH_6.Left = 2.81496!
        Me.TextBoxAH_6.MultiLine = False
        Me.TextBoxAH_6.Name = "TextBoxAH_6"
        Me.TextBoxAH_6.OutputFormat = resources.GetString("TextBoxAH_6.OutputFormat")
        Me.TextBoxAH_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAH_6.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxAH_6.Text = "99.99"
        Me.TextBoxAH_6.Top = 0.0!
        Me.TextBoxAH_6.Width = 0.3346457!
        '
        'TextBoxAP_1
        '
        Me.TextBoxAP_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAP_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAP_1.CanGrow = False
        Me.TextBoxAP_1.Height = 0.2362205!
        Me.TextBoxAP_1.Left = 3.149606!
        Me.TextBoxAP_1.MultiLine = False
        Me.TextBoxAP_1.Name = "TextBoxAP_1"
        Me.TextBoxAP_1.OutputFormat = resources.GetString("TextBoxAP_1.OutputFormat")
        Me.TextBoxAP_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAP_1.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxAP_1.Text = "99.99"
        Me.TextBoxAP_1.Top = 0.0!
        Me.TextBoxAP_1.Width = 0.3346457!
        '
        'TextBoxAP_2
        '
        Me.TextBoxAP_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAP_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAP_2.CanGrow = False
        Me.TextBoxAP_2.Height = 0.2362205!
        Me.TextBoxAP_2.Left = 3.484252!
        Me.TextBoxAP_2.MultiLine = False
        Me.TextBoxAP_2.Name = "TextBoxAP_2"
        Me.TextBoxAP_2.OutputFormat = resources.GetString("TextBoxAP_2.OutputFormat")
        Me.TextBoxAP_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAP_2.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxAP_2.Text = "99.99"
        Me.TextBoxAP_2.Top = 0.0!
        Me.TextBoxAP_2.Width = 0.3346457!
        '
        'TextBoxAP_3
        '
        Me.TextBoxAP_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAP_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAP_3.CanGrow = False
        Me.TextBoxAP_3.Height = 0.2362205!
        Me.TextBoxAP_3.Left = 3.818897!
        Me.TextBoxAP_3.MultiLine = False
        Me.TextBoxAP_3.Name = "TextBoxAP_3"
        Me.TextBoxAP_3.OutputFormat = resources.GetString("TextBoxAP_3.OutputFormat")
        Me.TextBoxAP_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAP_3.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxAP_3.Text = "99.99"
        Me.TextBoxAP_3.Top = 0.0!
        Me.TextBoxAP_3.Width = 0.3346457!
        '
        'TextBoxAP_4
        '
        Me.TextBoxAP_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAP_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAP_4.CanGrow = False
        Me.TextBoxAP_4.Height = 0.2362205!
        Me.TextBoxAP_4.Left = 4.153543!
        Me.TextBoxAP_4.MultiLine = False
        Me.TextBoxAP_4.Name = "TextBoxAP_4"
        Me.TextBoxAP_4.OutputFormat = resources.GetString("TextBoxAP_4.OutputFormat")
        Me.TextBoxAP_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAP_4.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxAP_4.Text = "99.99"
        Me.TextBoxAP_4.Top = 0.0!
        Me.TextBoxAP_4.Width = 0.3346457!
        '
        'TextBoxAP_5
        '
        Me.TextBoxAP_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAP_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAP_5.CanGrow = False
        Me.TextBoxAP_5.Height = 0.2362205!
        Me.TextBoxAP_5.Left = 4.488189!
        Me.TextBoxAP_5.MultiLine = False
        Me.TextBoxAP_5.Name = "TextBoxAP_5"
        Me.TextBoxAP_5.OutputFormat = resources.GetString("TextBoxAP_5.OutputFormat")
        Me.TextBoxAP_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAP_5.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxAP_5.Text = "99.99"
        Me.TextBoxAP_5.Top = 0.0!
        Me.TextBoxAP_5.Width = 0.3346457!
        '
        'TextBoxAP_6
        '
        Me.TextBoxAP_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAP_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAP_6.CanGrow = False
        Me.TextBoxAP_6.Height = 0.2362205!
        Me.TextBoxAP_6.Left = 4.822834!
        Me.TextBoxAP_6.MultiLine = False
        Me.TextBoxAP_6.Name = "TextBoxAP_6"
        Me.TextBoxAP_6.OutputFormat = resources.GetString("TextBoxAP_6.OutputFormat")
        Me.TextBoxAP_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAP_6.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxAP_6.Text = "99.99"
        Me.TextBoxAP_6.Top = 0.0!
        Me.TextBoxAP_6.Width = 0.3346457!
        '
        'TextBoxAV_1
        '
        Me.TextBoxAV_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_1.CanGrow = False
        Me.TextBoxAV_1.Height = 0.2362205!
        Me.TextBoxAV_1.Left = 5.15748!
        Me.TextBoxAV_1.MultiLine = False
        Me.TextBoxAV_1.Name = "TextBoxAV_1"
        Me.TextBoxAV_1.OutputFormat = resources.GetString("TextBoxAV_1.OutputFormat")
        Me.TextBoxAV_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAV_1.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxAV_1.Text = "99.99"
        Me.TextBoxAV_1.Top = 0.0!
        Me.TextBoxAV_1.Width = 0.3346457!
        '
        'TextBoxAV_2
        '
        Me.TextBoxAV_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_2.CanGrow = False
        Me.TextBoxAV_2.Height = 0.2362205!
        Me.TextBoxAV_2.Left = 5.492126!
        Me.TextBoxAV_2.MultiLine = False
        Me.TextBoxAV_2.Name = "TextBoxAV_2"
        Me.TextBoxAV_2.OutputFormat = resources.GetString("TextBoxAV_2.OutputFormat")
        Me.TextBoxAV_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAV_2.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxAV_2.Text = "99.99"
        Me.TextBoxAV_2.Top = 0.0!
        Me.TextBoxAV_2.Width = 0.3346457!
        '
        'TextBoxAV_3
        '
        Me.TextBoxAV_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_3.CanGrow = False
        Me.TextBoxAV_3.Height = 0.2362205!
        Me.TextBoxAV_3.Left = 5.826772!
        Me.TextBoxAV_3.MultiLine = False
        Me.TextBoxAV_3.Name = "TextBoxAV_3"
        Me.TextBoxAV_3.OutputFormat = resources.GetString("TextBoxAV_3.OutputFormat")
        Me.TextBoxAV_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAV_3.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxAV_3.Text = "99.99"
        Me.TextBoxAV_3.Top = 0.0!
        Me.TextBoxAV_3.Width = 0.3346457!
        '
        'TextBoxAV_4
        '
        Me.TextBoxAV_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_4.CanGrow = False
        Me.TextBoxAV_4.Height = 0.2362205!
        Me.TextBoxAV_4.Left = 6.161417!
        Me.TextBoxAV_4.MultiLine = False
        Me.TextBoxAV_4.Name = "TextBoxAV_4"
        Me.TextBoxAV_4.OutputFormat = resources.GetString("TextBoxAV_4.OutputFormat")
        Me.TextBoxAV_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAV_4.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxAV_4.Text = "99.99"
        Me.TextBoxAV_4.Top = 0.0!
        Me.TextBoxAV_4.Width = 0.3346457!
        '
        'TextBoxAV_5
        '
        Me.TextBoxAV_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_5.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_5.CanGrow = False
        Me.TextBoxAV_5.Height = 0.2362205!
        Me.TextBoxAV_5.Left = 6.496063!
        Me.TextBoxAV_5.MultiLine = False
        Me.TextBoxAV_5.Name = "TextBoxAV_5"
        Me.TextBoxAV_5.OutputFormat = resources.GetString("TextBoxAV_5.OutputFormat")
        Me.TextBoxAV_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAV_5.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxAV_5.Text = "99.99"
        Me.TextBoxAV_5.Top = 0.0!
        Me.TextBoxAV_5.Width = 0.3346457!
        '
        'TextBoxAV_6
        '
        Me.TextBoxAV_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_6.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_6.CanGrow = False
        Me.TextBoxAV_6.Height = 0.2362205!
        Me.TextBoxAV_6.Left = 6.830709!
        Me.TextBoxAV_6.MultiLine = False
        Me.TextBoxAV_6.Name = "TextBoxAV_6"
        Me.TextBoxAV_6.OutputFormat = resources.GetString("TextBoxAV_6.OutputFormat")
        Me.TextBoxAV_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAV_6.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxAV_6.Text = "99.99"
        Me.TextBoxAV_6.Top = 0.0!
        Me.TextBoxAV_6.Width = 0.3346457!
        '
        'TextBoxDivNoName
        '
        Me.TextBoxDivNoName.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDivNoName.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDivNoName.CanGrow = False
        Me.TextBoxDivNoName.Height = 0.2362205!
        Me.TextBoxDivNoName.Left = 0.07874016!
        Me.TextBoxDivNoName.MultiLine = False
        Me.TextBoxDivNoName.Name = "TextBoxDivNoName"
        Me.TextBoxDivNoName.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxDivNoName.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: center; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxDivNoName.Text = "1"
        Me.TextBoxDivNoName.Top = 0.0!
        Me.TextBoxDivNoName.Width = 0.2755905!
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
        Me.TextBoxPageNo.Left = 6.929134!
        Me.TextBoxPageNo.Name = "TextBoxPageNo"
        Me.TextBoxPageNo.Style = "text-align: right; vertical-align: middle"
        Me.TextBoxPageNo.Text = "99"
        Me.TextBoxPageNo.Top = 0.0!
        Me.TextBoxPageNo.Width = 0.3937007!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label21, Me.Label25, Me.Label2, Me.Label3, Me.Label4, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label5, Me.Label16, Me.Label23, Me.Label11, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label26, Me.Label17, Me.Label18, Me.Label19, Me.Label20, Me.Label22, Me.Label27})
        Me.GroupHeader1.Height = 0.5905512!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Label21
        '
        Me.Label21.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label21.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label21.Height = 0.5905512!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 0.07874016!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _
    " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label21.Text = "荷" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "重" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "点"
        Me.Label21.Top = 0.0!
        Me.Label21.Width = 0.2755906!
        '
        'Label25
        '
        Me.Label25.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label25.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label25.Height = 0.5905512!
        Me.Label25.HyperLink = Nothing
        Me.Label25.Left = 0.3543307!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _
    " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label25.Text = "部材" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "種類"
        Me.Label25.Top = 0.0!
        Me.Label25.Width = 0.7874016!
        '
        'Label2
        '
        Me.Label2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Height = 0.1968504!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 1.141732!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _
    " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label2.Text = "単位応力係数"
        Me.Label2.Top = 0.0!
        Me.Label2.Width = 6.023623!
        '
        'Label3
        '
        Me.Label3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Height = 0.1968504!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 1.141732!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _
    " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label3.Text = "AH"
        Me.Label3.Top = 0.1968504!
        Me.Label3.Width = 2.007874!
        '
        'Label4
        '
        Me.Label4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Height = 0.1968504!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 1.141732!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _
    " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label4.Text = "1"
        Me.Label4.Top = 0.3937008!
        Me.Label4.Width = 0.3346457!
        '
        'Label7
        '
        Me.Label7.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label7.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label7.Height = 0.1968504!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 1.476378!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _
    " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label7.Text = "2"
        Me.Label7.Top = 0.3937008!
        Me.Label7.Width = 0.3346457!
        '
        'Label8
        '
        Me.Label8.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label8.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label8.Height = 0.1968504!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 1.811024!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _
    " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label8.Text = "3"
        Me.Label8.Top = 0.3937008!
        Me.Label8.Width = 0.3346457!
        '
        'Label9
        '
        Me.Label9.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label9.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label9.Height = 0.1968504!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 2.145669!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _
    " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label9.Text = "4"
        Me.Label9.Top = 0.3937008!
        Me.Label9.Width = 0.3346457!
        '
        'Label10
        '
        Me.Label10.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Height = 0.1968504!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 2.480315!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _
    " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label10.Text = "5"
        Me.Label10.Top = 0.3937008!
        Me.Label10.Width = 0.3346457!
        '
        'Label5
        '
        Me.Label5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Height = 0.1968504!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 3.149606!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _
    " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label5.Text = "AP"
        Me.Label5.Top = 0.1968504!
        Me.Label5.Width = 2.007874!
        '
        'Label16
        '
        Me.Label16.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label16.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label16.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label16.Height = 0.1968504!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 5.15748!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _
    " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label16.Text = "AV"
        Me.Label16.Top = 0.1968504!
        Me.Label16.Width = 2.007874!
        '
        'Label23
        '
        Me.Label23.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label23.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label23.Height = 0.1968504!
        Me.Label23.HyperLink = Nothing
        Me.Label23.Left = 2.81496!
        Me.Label23.Name = "Label23"
        Me.Label23.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _
    " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label23.Text = "6"
        Me.Label23.Top = 0.3937008!
        Me.Label23.Width = 0.3346457!
        '
        'Label11
        '
        Me.Label11.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label11.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label11.Height = 0.1968504!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 3.149606!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _
    " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label11.Text = "1"
        Me.Label11.Top = 0.3937008!
        Me.Label11.Width = 0.3346457!
        '
        'Label12
        '
        Me.Label12.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label12.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label12.Height = 0.1968504!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 3.484252!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _
    " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label12.Text = "2"
        Me.Label12.Top = 0.3937008!
        Me.Label12.Width = 0.3346457!
        '
        'Label13
        '
        Me.Label13.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label13.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label13.Height = 0.1968504!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 3.818897!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _
    " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label13.Text = "3"
        Me.Label13.Top = 0.3937008!
        Me.Label13.Width = 0.3346457!
        '
        'Label14
        '
        Me.Label14.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label14.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label14.Height = 0.1968504!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 4.153543!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _
    " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label14.Text = "4"
        Me.Label14.Top = 0.3937008!
        Me.Label14.Width = 0.3346457!
        '
        'Label15
        '
        Me.Label15.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label15.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label15.Height = 0.1968504!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 4.488189!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _
    " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label15.Text = "5"
        Me.Label15.Top = 0.3937008!
        Me.Label15.Width = 0.3346457!
        '
        'Label26
        '
        Me.Label26.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label26.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label26.Height = 0.1968504!
        Me.Label26.HyperLink = Nothing
        Me.Label26.Left = 4.822834!
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _
    " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label26.Text = "6"
        Me.Label26.Top = 0.3937008!
        Me.Label26.Width = 0.3346457!
        '
        'Label17
        '
        Me.Label17.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label17.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label17.Height = 0.1968504!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 5.15748!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _
    " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label17.Text = "1"
        Me.Label17.Top = 0.3937008!
        Me.Label17.Width = 0.3346457!
        '
        'Label18
        '
        Me.Label18.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label18.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label18.Height = 0.1968504!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 5.492126!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _
    " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label18.Text = "2"
        Me.Label18.Top = 0.3937008!
        Me.Label18.Width = 0.3346457!
        '
        'Label19
        '
        Me.Label19.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label19.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label19.Height = 0.1968504!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 5.826772!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _
    " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label19.Text = "3"
        Me.Label19.Top = 0.3937008!
        Me.Label19.Width = 0.3346457!
        '
        'Label20
        '
        Me.Label20.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label20.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label20.Height = 0.1968504!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 6.161417!
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _
    " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label20.Text = "4"
        Me.Label20.Top = 0.3937008!
        Me.Label20.Width = 0.3346457!
        '
        'Label22
        '
        Me.Label22.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label22.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label22.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label22.Height = 0.1968504!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 6.496063!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _
    " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label22.Text = "5"
        Me.Label22.Top = 0.3937008!
        Me.Label22.Width = 0.3346457!
        '
        'Label27
        '
        Me.Label27.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label27.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label27.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label27.Height = 0.1968504!
        Me.Label27.HyperLink = Nothing
        Me.Label27.Left = 6.830709!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _
    " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label27.Text = "6"
        Me.Label27.Top = 0.3937008!
        Me.Label27.Width = 0.3346457!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxBikou})
        Me.GroupFooter1.Height = 0.8267716!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'TextBoxBikou
        '
        Me.TextBoxBikou.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.CanGrow = False
        Me.TextBoxBikou.Height = 0.7874016!
        Me.TextBoxBikou.Left = 0.07874016!
        Me.TextBoxBikou.Name = "TextBoxBikou"
        Me.TextBoxBikou.Padding = New GrapeCity.ActiveReports.PaddingEx(5, 5, 0, 0)
        Me.TextBoxBikou.Style = "font-family: メイリオ; font-size: 6.75pt; text-align: left; vertical-align: top; dd" & _
    "o-char-set: 128"
        Me.TextBoxBikou.Text = "備考" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※ 荷重点ごとセクション別に算出した値です。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※ APに於いて、先端、各荷重点に載荷があ" & _
    "る場合、水平材が応力材となるため、1.0としています。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※ 水平材の有無は考慮していません。"
        Me.TextBoxBikou.Top = 0.0!
        Me.TextBoxBikou.Width = 7.086614!
        '
        'GroupHeader2
        '
        Me.GroupHeader2.CanGrow = False
        Me.GroupHeader2.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxDivNoName})
        Me.GroupHeader2.DataField = "DivNo"
        Me.GroupHeader2.Height = 0.2362205!
        Me.GroupHeader2.Name = "GroupHeader2"
        Me.GroupHeader2.UnderlayNext = True
        '
        'TextBoxBuzaiGroupKbName
        '
        Me.TextBoxBuzaiGroupKbName.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzaiGroupKbName.CanGrow = False
        Me.TextBoxBuzaiGroupKbName.Height = 0.2362205!
        Me.TextBoxBuzaiGroupKbName.Left = 0.3543307!
        Me.TextBoxBuzaiGroupKbName.MultiLine = False
        Me.TextBoxBuzaiGroupKbName.Name = "TextBoxBuzaiGroupKbName"
        Me.TextBoxBuzaiGroupKbName.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxBuzaiGroupKbName.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: center; vertical-align: mi" & _
    "ddle; ddo-char-set: 128"
        Me.TextBoxBuzaiGroupKbName.Text = "吊材/支材[外]"
        Me.TextBoxBuzaiGroupKbName.Top = 0.0!
        Me.TextBoxBuzaiGroupKbName.Width = 0.7874016!
        '
        'GroupFooter2
        '
        Me.GroupFooter2.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line1})
        Me.GroupFooter2.Height = 0.0!
        Me.GroupFooter2.Name = "GroupFooter2"
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.07874012!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.0!
        Me.Line1.Visible = False
        Me.Line1.Width = 0.7874017!
        Me.Line1.X1 = 0.07874012!
        Me.Line1.X2 = 0.8661418!
        Me.Line1.Y1 = 0.0!
        Me.Line1.Y2 = 0.0!
        '
        'GroupHeader3
        '
        Me.GroupHeader3.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxBuzaiGroupKbName})
        Me.GroupHeader3.DataField = "BuzaiGroupKb"
        Me.GroupHeader3.Height = 0.2362205!
        Me.GroupHeader3.Name = "GroupHeader3"
        Me.GroupHeader3.UnderlayNext = True
        '
        'GroupFooter3
        '
        Me.GroupFooter3.Height = 0.0!
        Me.GroupFooter3.Name = "GroupFooter3"
        '
        'Z01R06_1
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
        Me.Sections.Add(Me.GroupHeader3)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter3)
        Me.Sections.Add(Me.GroupFooter2)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; color: Black; font-family: ""ＭＳ " & _
            "ゴシック""; ddo-char-set: 186; font-size: 8pt", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; font-family: ""メイリオ""; ddo-char-set: 186", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold; font-style: inherit; font-family: ""メイリオ""; ddo-char-s" & _
            "et: 186", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-weight: bold; font-family: ""メイリオ""; ddo-char-set: 186; font-size: 8pt", "Heading3", "Normal"))
        CType(Me.LabelReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxKentouKasho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPutDateTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelSubTitle1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxDummy1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxDummy2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAH_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAH_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAH_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAH_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAH_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAH_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAP_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAP_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAP_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAP_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAP_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAP_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAV_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAV_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAV_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAV_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAV_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAV_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxDivNoName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPageNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBikou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBuzaiGroupKbName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Private WithEvents LabelReportTitle As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxKentouKasho As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPutDateTime As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxPageNo As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxDivNoName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxAH_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxBikou As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label21 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents GroupHeader2 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter2 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents TextBoxBuzaiGroupKbName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxDummy1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxAH_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxAH_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxAH_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxAH_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxAP_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxAP_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxAP_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxAP_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxAP_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxAV_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxAV_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxAV_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxAV_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxAV_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label22 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents LabelSubTitle1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxDummy2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents GroupHeader3 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter3 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents TextBoxAH_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxAP_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxAV_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label23 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
