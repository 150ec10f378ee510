<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Z01R06_2
    Inherits GrapeCity.ActiveReports.SectionReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: 以下のプロシージャは Active Reports デザイナで必要です。
    'Active Reports デザイナを使用して変更できます。
    'コード エディタを使用して変更しないでください。
    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Z01R06_2))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.LabelReportTitle = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBoxKentouKasho = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPutDateTime = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.LabelSubTitle1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.TextBoxBuzaiGroupType = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxBuzaiGroupTypeName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxSection_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxSection_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxSection_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxSection_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxSection_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxSection_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxLSection_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxLSection_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxLSection_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxLSection_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxLSection_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxLSection_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.TextBoxPageNo = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.TextBoxBikou = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        CType(Me.LabelReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxKentouKasho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPutDateTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelSubTitle1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBuzaiGroupType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBuzaiGroupTypeName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSection_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSection_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSection_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSection_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSection_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSection_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxLSection_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxLSection_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxLSection_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxLSection_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxLSection_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxLSection_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPageNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBikou, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TextBoxKentouKasho.Width = 4.134646!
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
        Me.TextBoxPutDateTime.Top = 0!
        Me.TextBoxPutDateTime.Width = 1.181102!
        '
        'Label24
        '
        Me.Label24.Height = 0.1968504!
        Me.Label24.HyperLink = Nothing
        Me.Label24.Left = 5.511811!
        Me.Label24.Name = "Label24"
        Me.Label24.Style = "font-size: 8.25pt; font-weight: normal; text-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.Label24.Text = "DateTime:"
        Me.Label24.Top = 0!
        Me.Label24.Width = 0.6299213!
        '
        'LabelSubTitle1
        '
        Me.LabelSubTitle1.Height = 0.3149606!
        Me.LabelSubTitle1.HyperLink = Nothing
        Me.LabelSubTitle1.Left = 0.07874015!
        Me.LabelSubTitle1.Name = "LabelSubTitle1"
        Me.LabelSubTitle1.Style = "font-family: メイリオ; font-size: 9.75pt; ddo-char-set: 128"
        Me.LabelSubTitle1.Text = "{0}－２．腕金部材長さ計算表"
        Me.LabelSubTitle1.Top = 0.3149607!
        Me.LabelSubTitle1.Width = 1.968504!
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxBuzaiGroupType, Me.TextBoxBuzaiGroupTypeName, Me.TextBoxSection_1, Me.TextBoxSection_2, Me.TextBoxSection_3, Me.TextBoxSection_4, Me.TextBoxSection_5, Me.TextBoxSection_6, Me.TextBoxLSection_1, Me.TextBoxLSection_2, Me.TextBoxLSection_3, Me.TextBoxLSection_4, Me.TextBoxLSection_5, Me.TextBoxLSection_6})
        Me.Detail.Height = 0.2362205!
        Me.Detail.Name = "Detail"
        '
        'TextBoxBuzaiGroupType
        '
        Me.TextBoxBuzaiGroupType.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzaiGroupType.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzaiGroupType.CanGrow = False
        Me.TextBoxBuzaiGroupType.Height = 0.2362205!
        Me.TextBoxBuzaiGroupType.Left = 0.07874016!
        Me.TextBoxBuzaiGroupType.MultiLine = False
        Me.TextBoxBuzaiGroupType.Name = "TextBoxBuzaiGroupType"
        Me.TextBoxBuzaiGroupType.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxBuzaiGroupType.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxBuzaiGroupType.Text = "1"
        Me.TextBoxBuzaiGroupType.Top = 0!
        Me.TextBoxBuzaiGroupType.Width = 0.3937008!
        '
        'TextBoxBuzaiGroupTypeName
        '
        Me.TextBoxBuzaiGroupTypeName.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzaiGroupTypeName.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzaiGroupTypeName.CanGrow = False
        Me.TextBoxBuzaiGroupTypeName.Height = 0.2362205!
        Me.TextBoxBuzaiGroupTypeName.Left = 0.472441!
        Me.TextBoxBuzaiGroupTypeName.MultiLine = False
        Me.TextBoxBuzaiGroupTypeName.Name = "TextBoxBuzaiGroupTypeName"
        Me.TextBoxBuzaiGroupTypeName.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxBuzaiGroupTypeName.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxBuzaiGroupTypeName.Text = "主材"
        Me.TextBoxBuzaiGroupTypeName.Top = 0!
        Me.TextBoxBuzaiGroupTypeName.Width = 0.9842521!
        '
        'TextBoxSection_1
        '
        Me.TextBoxSection_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSection_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSection_1.CanGrow = False
        Me.TextBoxSection_1.Height = 0.2362205!
        Me.TextBoxSection_1.Left = 1.456693!
        Me.TextBoxSection_1.MultiLine = False
        Me.TextBoxSection_1.Name = "TextBoxSection_1"
        Me.TextBoxSection_1.OutputFormat = resources.GetString("TextBoxSection_1.OutputFormat")
        Me.TextBoxSection_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxSection_1.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxSection_1.Text = "99.999"
        Me.TextBoxSection_1.Top = 0!
        Me.TextBoxSection_1.Width = 0.472441!
        '
        'TextBoxSection_2
        '
        Me.TextBoxSection_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSection_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSection_2.CanGrow = False
        Me.TextBoxSection_2.Height = 0.2362205!
        Me.TextBoxSection_2.Left = 1.929134!
        Me.TextBoxSection_2.MultiLine = False
        Me.TextBoxSection_2.Name = "TextBoxSection_2"
        Me.TextBoxSection_2.OutputFormat = resources.GetString("TextBoxSection_2.OutputFormat")
        Me.TextBoxSection_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxSection_2.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxSection_2.Text = "99.999"
        Me.TextBoxSection_2.Top = 0!
        Me.TextBoxSection_2.Width = 0.472441!
        '
        'TextBoxSection_3
        '
        Me.TextBoxSection_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSection_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSection_3.CanGrow = False
        Me.TextBoxSection_3.Height = 0.2362205!
        Me.TextBoxSection_3.Left = 2.401575!
        Me.TextBoxSection_3.MultiLine = False
        Me.TextBoxSection_3.Name = "TextBoxSection_3"
        Me.TextBoxSection_3.OutputFormat = resources.GetString("TextBoxSection_3.OutputFormat")
        Me.TextBoxSection_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxSection_3.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxSection_3.Text = "99.999"
        Me.TextBoxSection_3.Top = 0!
        Me.TextBoxSection_3.Width = 0.472441!
        '
        'TextBoxSection_4
        '
        Me.TextBoxSection_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSection_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSection_4.CanGrow = False
        Me.TextBoxSection_4.Height = 0.2362205!
        Me.TextBoxSection_4.Left = 2.874016!
        Me.TextBoxSection_4.MultiLine = False
        Me.TextBoxSection_4.Name = "TextBoxSection_4"
        Me.TextBoxSection_4.OutputFormat = resources.GetString("TextBoxSection_4.OutputFormat")
        Me.TextBoxSection_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxSection_4.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxSection_4.Text = "99.999"
        Me.TextBoxSection_4.Top = 0!
        Me.TextBoxSection_4.Width = 0.472441!
        '
        'TextBoxSection_5
        '
        Me.TextBoxSection_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSection_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSection_5.CanGrow = False
        Me.TextBoxSection_5.Height = 0.2362205!
        Me.TextBoxSection_5.Left = 3.346457!
        Me.TextBoxSection_5.MultiLine = False
        Me.TextBoxSection_5.Name = "TextBoxSection_5"
        Me.TextBoxSection_5.OutputFormat = resources.GetString("TextBoxSection_5.OutputFormat")
        Me.TextBoxSection_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxSection_5.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxSection_5.Text = "99.999"
        Me.TextBoxSection_5.Top = 0!
        Me.TextBoxSection_5.Width = 0.472441!
        '
        'TextBoxSection_6
        '
        Me.TextBoxSection_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSection_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSection_6.CanGrow = False
        Me.TextBoxSection_6.Height = 0.2362205!
        Me.TextBoxSection_6.Left = 3.818898!
        Me.TextBoxSection_6.MultiLine = False
        Me.TextBoxSection_6.Name = "TextBoxSection_6"
        Me.TextBoxSection_6.OutputFormat = resources.GetString("TextBoxSection_6.OutputFormat")
        Me.TextBoxSection_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxSection_6.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxSection_6.Text = "99.999"
        Me.TextBoxSection_6.Top = 0!
        Me.TextBoxSection_6.Width = 0.472441!
        '
        'TextBoxLSection_1
        '
        Me.TextBoxLSection_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxLSection_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxLSection_1.CanGrow = False
        Me.TextBoxLSection_1.Height = 0.2362205!
        Me.TextBoxLSection_1.Left = 4.291339!
        Me.TextBoxLSection_1.MultiLine = False
        Me.TextBoxLSection_1.Name = "TextBoxLSection_1"
        Me.TextBoxLSection_1.OutputFormat = resources.GetString("TextBoxLSection_1.OutputFormat")
        Me.TextBoxLSection_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxLSection_1.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxLSection_1.Text = "9999"
        Me.TextBoxLSection_1.Top = 0!
        Me.TextBoxLSection_1.Width = 0.472441!
        '
        'TextBoxLSection_2
        '
        Me.TextBoxLSection_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxLSection_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxLSection_2.CanGrow = False
        Me.TextBoxLSection_2.Height = 0.2362205!
        Me.TextBoxLSection_2.Left = 4.76378!
        Me.TextBoxLSection_2.MultiLine = False
        Me.TextBoxLSection_2.Name = "TextBoxLSection_2"
        Me.TextBoxLSection_2.OutputFormat = resources.GetString("TextBoxLSection_2.OutputFormat")
        Me.TextBoxLSection_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxLSection_2.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxLSection_2.Text = "9999"
        Me.TextBoxLSection_2.Top = 0!
        Me.TextBoxLSection_2.Width = 0.472441!
        '
        'TextBoxLSection_3
        '
        Me.TextBoxLSection_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxLSection_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxLSection_3.CanGrow = False
        Me.TextBoxLSection_3.Height = 0.2362205!
        Me.TextBoxLSection_3.Left = 5.236221!
        Me.TextBoxLSection_3.MultiLine = False
        Me.TextBoxLSection_3.Name = "TextBoxLSection_3"
        Me.TextBoxLSection_3.OutputFormat = resources.GetString("TextBoxLSection_3.OutputFormat")
        Me.TextBoxLSection_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxLSection_3.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxLSection_3.Text = "9999"
        Me.TextBoxLSection_3.Top = 0!
        Me.TextBoxLSection_3.Width = 0.472441!
        '
        'TextBoxLSection_4
        '
        Me.TextBoxLSection_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxLSection_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxLSection_4.CanGrow = False
        Me.TextBoxLSection_4.Height = 0.2362205!
        Me.TextBoxLSection_4.Left = 5.708662!
        Me.TextBoxLSection_4.MultiLine = False
        Me.TextBoxLSection_4.Name = "TextBoxLSection_4"
        Me.TextBoxLSection_4.OutputFormat = resources.GetString("TextBoxLSection_4.OutputFormat")
        Me.TextBoxLSection_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxLSection_4.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxLSection_4.Text = "9999"
        Me.TextBoxLSection_4.Top = 0!
        Me.TextBoxLSection_4.Width = 0.472441!
        '
        'TextBoxLSection_5
        '
        Me.TextBoxLSection_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxLSection_5.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxLSection_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxLSection_5.CanGrow = False
        Me.TextBoxLSection_5.Height = 0.2362205!
        Me.TextBoxLSection_5.Left = 6.181103!
        Me.TextBoxLSection_5.MultiLine = False
        Me.TextBoxLSection_5.Name = "TextBoxLSection_5"
        Me.TextBoxLSection_5.OutputFormat = resources.GetString("TextBoxLSection_5.OutputFormat")
        Me.TextBoxLSection_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxLSection_5.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxLSection_5.Text = "9999"
        Me.TextBoxLSection_5.Top = 0!
        Me.TextBoxLSection_5.Width = 0.472441!
        '
        'TextBoxLSection_6
        '
        Me.TextBoxLSection_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxLSection_6.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxLSection_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxLSection_6.CanGrow = False
        Me.TextBoxLSection_6.Height = 0.2362205!
        Me.TextBoxLSection_6.Left = 6.653543!
        Me.TextBoxLSection_6.MultiLine = False
        Me.TextBoxLSection_6.Name = "TextBoxLSection_6"
        Me.TextBoxLSection_6.OutputFormat = resources.GetString("TextBoxLSection_6.OutputFormat")
        Me.TextBoxLSection_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxLSection_6.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxLSection_6.Text = "9999"
        Me.TextBoxLSection_6.Top = 0!
        Me.TextBoxLSection_6.Width = 0.472441!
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
        Me.TextBoxPageNo.Top = 0!
        Me.TextBoxPageNo.Width = 0.3937007!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label25, Me.Label16, Me.Label17, Me.Label2, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label18, Me.Label11, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label19})
        Me.GroupHeader1.Height = 0.3937008!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Label25
        '
        Me.Label25.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label25.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label25.Height = 0.1968504!
        Me.Label25.HyperLink = Nothing
        Me.Label25.Left = 0.07874012!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label25.Text = "部材種別"
        Me.Label25.Top = 0!
        Me.Label25.Width = 1.377953!
        '
        'Label16
        '
        Me.Label16.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label16.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label16.Height = 0.1968504!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 0.07874019!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label16.Text = "材"
        Me.Label16.Top = 0.1968504!
        Me.Label16.Width = 0.3937008!
        '
        'Label17
        '
        Me.Label17.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label17.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label17.Height = 0.1968504!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 0.472441!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label17.Text = "種別"
        Me.Label17.Top = 0.1968504!
        Me.Label17.Width = 0.9842521!
        '
        'Label2
        '
        Me.Label2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Height = 0.1968504!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 1.456693!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label2.Text = "部材長さ[m]"
        Me.Label2.Top = 0!
        Me.Label2.Width = 2.834646!
        '
        'Label4
        '
        Me.Label4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Height = 0.1968504!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 1.456693!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label4.Text = "1"
        Me.Label4.Top = 0.1968504!
        Me.Label4.Width = 0.472441!
        '
        'Label5
        '
        Me.Label5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Height = 0.1968504!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 1.929134!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label5.Text = "2"
        Me.Label5.Top = 0.1968504!
        Me.Label5.Width = 0.472441!
        '
        'Label6
        '
        Me.Label6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Height = 0.1968504!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 2.401575!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label6.Text = "3"
        Me.Label6.Top = 0.1968504!
        Me.Label6.Width = 0.472441!
        '
        'Label7
        '
        Me.Label7.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label7.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label7.Height = 0.1968504!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 2.874016!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label7.Text = "4"
        Me.Label7.Top = 0.1968504!
        Me.Label7.Width = 0.472441!
        '
        'Label8
        '
        Me.Label8.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label8.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label8.Height = 0.1968504!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 3.346457!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label8.Text = "5"
        Me.Label8.Top = 0.1968504!
        Me.Label8.Width = 0.472441!
        '
        'Label9
        '
        Me.Label9.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label9.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label9.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label9.Height = 0.1968504!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 4.291339!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label9.Text = "部材長 L [cm] ※5cm単位切上"
        Me.Label9.Top = 0!
        Me.Label9.Width = 2.834646!
        '
        'Label18
        '
        Me.Label18.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label18.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label18.Height = 0.1968504!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 3.818898!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label18.Text = "6"
        Me.Label18.Top = 0.1968504!
        Me.Label18.Width = 0.472441!
        '
        'Label11
        '
        Me.Label11.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label11.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label11.Height = 0.1968504!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 4.291339!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label11.Text = "1"
        Me.Label11.Top = 0.1968504!
        Me.Label11.Width = 0.472441!
        '
        'Label12
        '
        Me.Label12.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label12.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label12.Height = 0.1968504!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 4.76378!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label12.Text = "2"
        Me.Label12.Top = 0.1968504!
        Me.Label12.Width = 0.472441!
        '
        'Label13
        '
        Me.Label13.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label13.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label13.Height = 0.1968504!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 5.236221!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label13.Text = "3"
        Me.Label13.Top = 0.1968504!
        Me.Label13.Width = 0.472441!
        '
        'Label14
        '
        Me.Label14.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label14.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label14.Height = 0.1968504!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 5.708662!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label14.Text = "4"
        Me.Label14.Top = 0.1968504!
        Me.Label14.Width = 0.472441!
        '
        'Label15
        '
        Me.Label15.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label15.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label15.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label15.Height = 0.1968504!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 6.181103!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label15.Text = "5"
        Me.Label15.Top = 0.1968504!
        Me.Label15.Width = 0.472441!
        '
        'Label19
        '
        Me.Label19.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label19.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label19.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label19.Height = 0.1968504!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 6.653544!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label19.Text = "6"
        Me.Label19.Top = 0.1968504!
        Me.Label19.Width = 0.472441!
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
        Me.TextBoxBikou.Style = "font-family: メイリオ; font-size: 6.75pt; text-align: left; vertical-align: top; ddo-char-set: 128"
        Me.TextBoxBikou.Text = "備考" & ChrW(13) & ChrW(10) & "※ セクションごとに算出した値です。" & ChrW(13) & ChrW(10) & "※ 平衡（P）による値は考慮していません。" & ChrW(13) & ChrW(10) & "※ 強度検討に用いる値のため、実際の部材長とは異なります。"
        Me.TextBoxBikou.Top = 0!
        Me.TextBoxBikou.Width = 7.048032!
        '
        'Z01R06_2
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; color: Black; font-family: ""ＭＳ ゴシック""; ddo-char-set: 186; font-size: 8pt", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; font-family: ""メイリオ""; ddo-char-set: 186", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold; font-style: inherit; font-family: ""メイリオ""; ddo-char-set: 186", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-weight: bold; font-family: ""メイリオ""; ddo-char-set: 186; font-size: 8pt", "Heading3", "Normal"))
        CType(Me.LabelReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxKentouKasho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPutDateTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelSubTitle1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBuzaiGroupType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBuzaiGroupTypeName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSection_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSection_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSection_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSection_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSection_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSection_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxLSection_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxLSection_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxLSection_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxLSection_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxLSection_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxLSection_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPageNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBikou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents LabelReportTitle As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxKentouKasho As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPutDateTime As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxBuzaiGroupType As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxBikou As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPageNo As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxBuzaiGroupTypeName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxSection_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxSection_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxSection_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxSection_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxSection_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxLSection_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxLSection_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxLSection_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxLSection_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxLSection_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents LabelSubTitle1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxSection_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxLSection_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
