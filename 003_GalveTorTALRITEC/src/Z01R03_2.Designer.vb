Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Z01R03_2
    Inherits GrapeCity.ActiveReports.SectionReport

    'メモ: 以下のプロシージャは ActiveReports デザイナで必要です。
    'デザイナを使用して変更できます。  
    'コード エディタを使用して変更しないでください。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter

    'メモ: 以下のプロシージャは ActiveReports デザイナで必要です。
    'デザイナを使用して変更できます。 
    'コード エディタを使用して変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Z01R03_2))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.LabelReportTitle = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBoxKentouKasho = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPutDateTime = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.LabelSubTitle1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.SubReport1 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.TextBoxPointName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxLs = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxML1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxML2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxJointPointName_R1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxJointPointName_R2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPF = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPF_R1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPF_R2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPB = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPB_R1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPB_R2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFU = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFU_R1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFU_R2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFD = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFD_R1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFD_R2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBU = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBU_R1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBU_R2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBD = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBD_R1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBD_R2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.TextBoxPageNo = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.SubReport2 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label21 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label22 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.GroupHeader2 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.GroupFooter2 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.TextBoxBikou = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.GroupHeader3 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.LabelSubTitle2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label23 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.GroupFooter3 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        CType(Me.LabelReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxKentouKasho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPutDateTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelSubTitle1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPointName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxLs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxML1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxML2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxJointPointName_R1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxJointPointName_R2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPF_R1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPF_R2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPB_R1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPB_R2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFU_R1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFU_R2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFD_R1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFD_R2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBU_R1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBU_R2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBD_R1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBD_R2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPageNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBikou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelSubTitle2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Label24.Style = "font-size: 8.25pt; font-weight: normal; text-align: right; vertical-align: middl" &
    "e; ddo-char-set: 128"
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
        Me.LabelSubTitle1.Style = "font-family: メイリオ; font-size: 9.75pt; vertical-align: bottom; ddo-char-set: 128"
        Me.LabelSubTitle1.Text = "{0}ー1．節点荷重振分表"
        Me.LabelSubTitle1.Top = 0.0!
        Me.LabelSubTitle1.Width = 1.968504!
        '
        'SubReport1
        '
        Me.SubReport1.CloseBorder = False
        Me.SubReport1.Height = 0.1968504!
        Me.SubReport1.Left = 0.0!
        Me.SubReport1.Name = "SubReport1"
        Me.SubReport1.Report = Nothing
        Me.SubReport1.ReportName = "SubReport1"
        Me.SubReport1.Top = 0.3444882!
        Me.SubReport1.Width = 7.362205!
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxPointName, Me.TextBoxLs, Me.TextBoxML1, Me.TextBoxML2, Me.TextBoxJointPointName_R1, Me.TextBoxJointPointName_R2, Me.TextBoxPF, Me.TextBoxPF_R1, Me.TextBoxPF_R2, Me.TextBoxPB, Me.TextBoxPB_R1, Me.TextBoxPB_R2, Me.TextBoxVFU, Me.TextBoxVFU_R1, Me.TextBoxVFU_R2, Me.TextBoxVFD, Me.TextBoxVFD_R1, Me.TextBoxVFD_R2, Me.TextBoxVBU, Me.TextBoxVBU_R1, Me.TextBoxVBU_R2, Me.TextBoxVBD, Me.TextBoxVBD_R1, Me.TextBoxVBD_R2})
        Me.Detail.Height = 0.3937008!
        Me.Detail.Name = "Detail"
        '
        'TextBoxPointName
        '
        Me.TextBoxPointName.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPointName.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPointName.CanGrow = False
        Me.TextBoxPointName.Height = 0.3937008!
        Me.TextBoxPointName.Left = 0.07874012!
        Me.TextBoxPointName.MultiLine = False
        Me.TextBoxPointName.Name = "TextBoxPointName"
        Me.TextBoxPointName.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: center; vertic" &
    "al-align: middle"
        Me.TextBoxPointName.Text = "M1"
        Me.TextBoxPointName.Top = 0.0!
        Me.TextBoxPointName.Width = 0.3149607!
        '
        'TextBoxLs
        '
        Me.TextBoxLs.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxLs.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxLs.CanGrow = False
        Me.TextBoxLs.Height = 0.3937008!
        Me.TextBoxLs.Left = 0.3937008!
        Me.TextBoxLs.MultiLine = False
        Me.TextBoxLs.Name = "TextBoxLs"
        Me.TextBoxLs.OutputFormat = resources.GetString("TextBoxLs.OutputFormat")
        Me.TextBoxLs.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxLs.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertic" &
    "al-align: middle"
        Me.TextBoxLs.Text = "99.999"
        Me.TextBoxLs.Top = 0.0!
        Me.TextBoxLs.Width = 0.472441!
        '
        'TextBoxML1
        '
        Me.TextBoxML1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxML1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxML1.CanGrow = False
        Me.TextBoxML1.Height = 0.1968504!
        Me.TextBoxML1.Left = 0.8661418!
        Me.TextBoxML1.MultiLine = False
        Me.TextBoxML1.Name = "TextBoxML1"
        Me.TextBoxML1.OutputFormat = resources.GetString("TextBoxML1.OutputFormat")
        Me.TextBoxML1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxML1.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertic" &
    "al-align: middle"
        Me.TextBoxML1.Text = "99.999"
        Me.TextBoxML1.Top = 0.0!
        Me.TextBoxML1.Width = 0.472441!
        '
        'TextBoxML2
        '
        Me.TextBoxML2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxML2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxML2.CanGrow = False
        Me.TextBoxML2.Height = 0.1968504!
        Me.TextBoxML2.Left = 0.8661418!
        Me.TextBoxML2.MultiLine = False
        Me.TextBoxML2.Name = "TextBoxML2"
        Me.TextBoxML2.OutputFormat = resources.GetString("TextBoxML2.OutputFormat")
        Me.TextBoxML2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxML2.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertic" &
    "al-align: middle"
        Me.TextBoxML2.Text = "99.999"
        Me.TextBoxML2.Top = 0.1968504!
        Me.TextBoxML2.Width = 0.4724409!
        '
        'TextBoxJointPointName_R1
        '
        Me.TextBoxJointPointName_R1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxJointPointName_R1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxJointPointName_R1.CanGrow = False
        Me.TextBoxJointPointName_R1.Height = 0.1968504!
        Me.TextBoxJointPointName_R1.Left = 1.338583!
        Me.TextBoxJointPointName_R1.MultiLine = False
        Me.TextBoxJointPointName_R1.Name = "TextBoxJointPointName_R1"
        Me.TextBoxJointPointName_R1.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: center; vertic" &
    "al-align: middle"
        Me.TextBoxJointPointName_R1.Text = "1"
        Me.TextBoxJointPointName_R1.Top = 0.0!
        Me.TextBoxJointPointName_R1.Width = 0.3149607!
        '
        'TextBoxJointPointName_R2
        '
        Me.TextBoxJointPointName_R2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxJointPointName_R2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxJointPointName_R2.CanGrow = False
        Me.TextBoxJointPointName_R2.Height = 0.1968504!
        Me.TextBoxJointPointName_R2.Left = 1.338584!
        Me.TextBoxJointPointName_R2.MultiLine = False
        Me.TextBoxJointPointName_R2.Name = "TextBoxJointPointName_R2"
        Me.TextBoxJointPointName_R2.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: center; vertic" &
    "al-align: middle"
        Me.TextBoxJointPointName_R2.Text = "2"
        Me.TextBoxJointPointName_R2.Top = 0.1968504!
        Me.TextBoxJointPointName_R2.Width = 0.3149607!
        '
        'TextBoxPF
        '
        Me.TextBoxPF.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF.CanGrow = False
        Me.TextBoxPF.Height = 0.3937008!
        Me.TextBoxPF.Left = 1.653543!
        Me.TextBoxPF.MultiLine = False
        Me.TextBoxPF.Name = "TextBoxPF"
        Me.TextBoxPF.OutputFormat = resources.GetString("TextBoxPF.OutputFormat")
        Me.TextBoxPF.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPF.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertic" &
    "al-align: middle"
        Me.TextBoxPF.Text = "999.99"
        Me.TextBoxPF.Top = 0.0!
        Me.TextBoxPF.Width = 0.4724411!
        '
        'TextBoxPF_R1
        '
        Me.TextBoxPF_R1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_R1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_R1.CanGrow = False
        Me.TextBoxPF_R1.Height = 0.1968504!
        Me.TextBoxPF_R1.Left = 2.125984!
        Me.TextBoxPF_R1.MultiLine = False
        Me.TextBoxPF_R1.Name = "TextBoxPF_R1"
        Me.TextBoxPF_R1.OutputFormat = resources.GetString("TextBoxPF_R1.OutputFormat")
        Me.TextBoxPF_R1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPF_R1.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertic" &
    "al-align: middle"
        Me.TextBoxPF_R1.Text = "999.999"
        Me.TextBoxPF_R1.Top = 0.0!
        Me.TextBoxPF_R1.Width = 0.472441!
        '
        'TextBoxPF_R2
        '
        Me.TextBoxPF_R2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_R2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_R2.CanGrow = False
        Me.TextBoxPF_R2.Height = 0.1968504!
        Me.TextBoxPF_R2.Left = 2.125984!
        Me.TextBoxPF_R2.MultiLine = False
        Me.TextBoxPF_R2.Name = "TextBoxPF_R2"
        Me.TextBoxPF_R2.OutputFormat = resources.GetString("TextBoxPF_R2.OutputFormat")
        Me.TextBoxPF_R2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPF_R2.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertic" &
    "al-align: middle"
        Me.TextBoxPF_R2.Text = "999.999"
        Me.TextBoxPF_R2.Top = 0.1968504!
        Me.TextBoxPF_R2.Width = 0.4724411!
        '
        'TextBoxPB
        '
        Me.TextBoxPB.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB.CanGrow = False
        Me.TextBoxPB.Height = 0.3937007!
        Me.TextBoxPB.Left = 2.598426!
        Me.TextBoxPB.MultiLine = False
        Me.TextBoxPB.Name = "TextBoxPB"
        Me.TextBoxPB.OutputFormat = resources.GetString("TextBoxPB.OutputFormat")
        Me.TextBoxPB.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPB.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertic" &
    "al-align: middle"
        Me.TextBoxPB.Text = "999.99"
        Me.TextBoxPB.Top = 0.0!
        Me.TextBoxPB.Width = 0.4724411!
        '
        'TextBoxPB_R1
        '
        Me.TextBoxPB_R1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_R1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_R1.CanGrow = False
        Me.TextBoxPB_R1.Height = 0.1968504!
        Me.TextBoxPB_R1.Left = 3.070866!
        Me.TextBoxPB_R1.MultiLine = False
        Me.TextBoxPB_R1.Name = "TextBoxPB_R1"
        Me.TextBoxPB_R1.OutputFormat = resources.GetString("TextBoxPB_R1.OutputFormat")
        Me.TextBoxPB_R1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPB_R1.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertic" &
    "al-align: middle"
        Me.TextBoxPB_R1.Text = "999.999"
        Me.TextBoxPB_R1.Top = 0.0!
        Me.TextBoxPB_R1.Width = 0.472441!
        '
        'TextBoxPB_R2
        '
        Me.TextBoxPB_R2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_R2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_R2.CanGrow = False
        Me.TextBoxPB_R2.Height = 0.1968504!
        Me.TextBoxPB_R2.Left = 3.070866!
        Me.TextBoxPB_R2.MultiLine = False
        Me.TextBoxPB_R2.Name = "TextBoxPB_R2"
        Me.TextBoxPB_R2.OutputFormat = resources.GetString("TextBoxPB_R2.OutputFormat")
        Me.TextBoxPB_R2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPB_R2.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertic" &
    "al-align: middle"
        Me.TextBoxPB_R2.Text = "999.999"
        Me.TextBoxPB_R2.Top = 0.1968504!
        Me.TextBoxPB_R2.Width = 0.472441!
        '
        'TextBoxVFU
        '
        Me.TextBoxVFU.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU.CanGrow = False
        Me.TextBoxVFU.Height = 0.3937007!
        Me.TextBoxVFU.Left = 3.543308!
        Me.TextBoxVFU.MultiLine = False
        Me.TextBoxVFU.Name = "TextBoxVFU"
        Me.TextBoxVFU.OutputFormat = resources.GetString("TextBoxVFU.OutputFormat")
        Me.TextBoxVFU.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFU.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertic" &
    "al-align: middle"
        Me.TextBoxVFU.Text = "999.99"
        Me.TextBoxVFU.Top = 0.0!
        Me.TextBoxVFU.Width = 0.4724411!
        '
        'TextBoxVFU_R1
        '
        Me.TextBoxVFU_R1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_R1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_R1.CanGrow = False
        Me.TextBoxVFU_R1.Height = 0.1968504!
        Me.TextBoxVFU_R1.Left = 4.015749!
        Me.TextBoxVFU_R1.MultiLine = False
        Me.TextBoxVFU_R1.Name = "TextBoxVFU_R1"
        Me.TextBoxVFU_R1.OutputFormat = resources.GetString("TextBoxVFU_R1.OutputFormat")
        Me.TextBoxVFU_R1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFU_R1.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertic" &
    "al-align: middle"
        Me.TextBoxVFU_R1.Text = "999.999"
        Me.TextBoxVFU_R1.Top = 0.0!
        Me.TextBoxVFU_R1.Width = 0.472441!
        '
        'TextBoxVFU_R2
        '
        Me.TextBoxVFU_R2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_R2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_R2.CanGrow = False
        Me.TextBoxVFU_R2.Height = 0.1968504!
        Me.TextBoxVFU_R2.Left = 4.015749!
        Me.TextBoxVFU_R2.MultiLine = False
        Me.TextBoxVFU_R2.Name = "TextBoxVFU_R2"
        Me.TextBoxVFU_R2.OutputFormat = resources.GetString("TextBoxVFU_R2.OutputFormat")
        Me.TextBoxVFU_R2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFU_R2.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertic" &
    "al-align: middle"
        Me.TextBoxVFU_R2.Text = "999.999"
        Me.TextBoxVFU_R2.Top = 0.1968504!
        Me.TextBoxVFU_R2.Width = 0.472441!
        '
        'TextBoxVFD
        '
        Me.TextBoxVFD.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD.CanGrow = False
        Me.TextBoxVFD.Height = 0.3937007!
        Me.TextBoxVFD.Left = 4.488189!
        Me.TextBoxVFD.MultiLine = False
        Me.TextBoxVFD.Name = "TextBoxVFD"
        Me.TextBoxVFD.OutputFormat = resources.GetString("TextBoxVFD.OutputFormat")
        Me.TextBoxVFD.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFD.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertic" &
    "al-align: middle"
        Me.TextBoxVFD.Text = "999.99"
        Me.TextBoxVFD.Top = 0.0!
        Me.TextBoxVFD.Width = 0.4724411!
        '
        'TextBoxVFD_R1
        '
        Me.TextBoxVFD_R1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_R1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_R1.CanGrow = False
        Me.TextBoxVFD_R1.Height = 0.1968504!
        Me.TextBoxVFD_R1.Left = 4.96063!
        Me.TextBoxVFD_R1.MultiLine = False
        Me.TextBoxVFD_R1.Name = "TextBoxVFD_R1"
        Me.TextBoxVFD_R1.OutputFormat = resources.GetString("TextBoxVFD_R1.OutputFormat")
        Me.TextBoxVFD_R1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFD_R1.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertic" &
    "al-align: middle"
        Me.TextBoxVFD_R1.Text = "999.999"
        Me.TextBoxVFD_R1.Top = 0.0!
        Me.TextBoxVFD_R1.Width = 0.472441!
        '
        'TextBoxVFD_R2
        '
        Me.TextBoxVFD_R2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_R2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_R2.CanGrow = False
        Me.TextBoxVFD_R2.Height = 0.1968504!
        Me.TextBoxVFD_R2.Left = 4.96063!
        Me.TextBoxVFD_R2.MultiLine = False
        Me.TextBoxVFD_R2.Name = "TextBoxVFD_R2"
        Me.TextBoxVFD_R2.OutputFormat = resources.GetString("TextBoxVFD_R2.OutputFormat")
        Me.TextBoxVFD_R2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFD_R2.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertic" &
    "al-align: middle"
        Me.TextBoxVFD_R2.Text = "999.999"
        Me.TextBoxVFD_R2.Top = 0.1968504!
        Me.TextBoxVFD_R2.Width = 0.472441!
        '
        'TextBoxVBU
        '
        Me.TextBoxVBU.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU.CanGrow = False
        Me.TextBoxVBU.Height = 0.3937007!
        Me.TextBoxVBU.Left = 5.433071!
        Me.TextBoxVBU.MultiLine = False
        Me.TextBoxVBU.Name = "TextBoxVBU"
        Me.TextBoxVBU.OutputFormat = resources.GetString("TextBoxVBU.OutputFormat")
        Me.TextBoxVBU.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBU.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertic" &
    "al-align: middle"
        Me.TextBoxVBU.Text = "999.99"
        Me.TextBoxVBU.Top = 0.0!
        Me.TextBoxVBU.Width = 0.4724411!
        '
        'TextBoxVBU_R1
        '
        Me.TextBoxVBU_R1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_R1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_R1.CanGrow = False
        Me.TextBoxVBU_R1.Height = 0.1968504!
        Me.TextBoxVBU_R1.Left = 5.905512!
        Me.TextBoxVBU_R1.MultiLine = False
        Me.TextBoxVBU_R1.Name = "TextBoxVBU_R1"
        Me.TextBoxVBU_R1.OutputFormat = resources.GetString("TextBoxVBU_R1.OutputFormat")
        Me.TextBoxVBU_R1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBU_R1.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertic" &
    "al-align: middle"
        Me.TextBoxVBU_R1.Text = "999.999"
        Me.TextBoxVBU_R1.Top = 0.0!
        Me.TextBoxVBU_R1.Width = 0.472441!
        '
        'TextBoxVBU_R2
        '
        Me.TextBoxVBU_R2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_R2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_R2.CanGrow = False
        Me.TextBoxVBU_R2.Height = 0.1968504!
        Me.TextBoxVBU_R2.Left = 5.905512!
        Me.TextBoxVBU_R2.MultiLine = False
        Me.TextBoxVBU_R2.Name = "TextBoxVBU_R2"
        Me.TextBoxVBU_R2.OutputFormat = resources.GetString("TextBoxVBU_R2.OutputFormat")
        Me.TextBoxVBU_R2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBU_R2.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertic" &
    "al-align: middle"
        Me.TextBoxVBU_R2.Text = "999.999"
        Me.TextBoxVBU_R2.Top = 0.1968504!
        Me.TextBoxVBU_R2.Width = 0.472441!
        '
        'TextBoxVBD
        '
        Me.TextBoxVBD.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD.CanGrow = False
        Me.TextBoxVBD.Height = 0.3937007!
        Me.TextBoxVBD.Left = 6.377954!
        Me.TextBoxVBD.MultiLine = False
        Me.TextBoxVBD.Name = "TextBoxVBD"
        Me.TextBoxVBD.OutputFormat = resources.GetString("TextBoxVBD.OutputFormat")
        Me.TextBoxVBD.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBD.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertic" &
    "al-align: middle"
        Me.TextBoxVBD.Text = "999.99"
        Me.TextBoxVBD.Top = 0.0!
        Me.TextBoxVBD.Width = 0.4724411!
        '
        'TextBoxVBD_R1
        '
        Me.TextBoxVBD_R1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_R1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_R1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_R1.CanGrow = False
        Me.TextBoxVBD_R1.Height = 0.1968504!
        Me.TextBoxVBD_R1.Left = 6.850394!
        Me.TextBoxVBD_R1.MultiLine = False
        Me.TextBoxVBD_R1.Name = "TextBoxVBD_R1"
        Me.TextBoxVBD_R1.OutputFormat = resources.GetString("TextBoxVBD_R1.OutputFormat")
        Me.TextBoxVBD_R1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBD_R1.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertic" &
    "al-align: middle"
        Me.TextBoxVBD_R1.Text = "999.999"
        Me.TextBoxVBD_R1.Top = 0.0!
        Me.TextBoxVBD_R1.Width = 0.472441!
        '
        'TextBoxVBD_R2
        '
        Me.TextBoxVBD_R2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_R2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_R2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_R2.CanGrow = False
        Me.TextBoxVBD_R2.Height = 0.1968504!
        Me.TextBoxVBD_R2.Left = 6.850394!
        Me.TextBoxVBD_R2.MultiLine = False
        Me.TextBoxVBD_R2.Name = "TextBoxVBD_R2"
        Me.TextBoxVBD_R2.OutputFormat = resources.GetString("TextBoxVBD_R2.OutputFormat")
        Me.TextBoxVBD_R2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBD_R2.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertic" &
    "al-align: middle"
        Me.TextBoxVBD_R2.Text = "999.999"
        Me.TextBoxVBD_R2.Top = 0.1968504!
        Me.TextBoxVBD_R2.Width = 0.472441!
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
        Me.SubReport2.Left = 0.0!
        Me.SubReport2.Name = "SubReport2"
        Me.SubReport2.Report = Nothing
        Me.SubReport2.ReportName = "SubReport2"
        Me.SubReport2.Top = 0.0!
        Me.SubReport2.Width = 7.362205!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0.0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Label2
        '
        Me.Label2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Height = 0.5905512!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.07874016!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; t" &
    "ext-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label2.Text = "載" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "荷" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "点"
        Me.Label2.Top = 0.3543307!
        Me.Label2.Width = 0.3149606!
        '
        'Label3
        '
        Me.Label3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Height = 0.3937008!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.3937008!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; t" &
    "ext-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label3.Text = "節点間載荷" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "位置 [m]"
        Me.Label3.Top = 0.3543307!
        Me.Label3.Width = 0.9448819!
        '
        'Label5
        '
        Me.Label5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Height = 0.1968504!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0.3937008!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; t" &
    "ext-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label5.Text = "Ls"
        Me.Label5.Top = 0.7480316!
        Me.Label5.Width = 0.472441!
        '
        'Label6
        '
        Me.Label6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Height = 0.1968504!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 0.8661418!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; t" &
    "ext-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label6.Text = "ML"
        Me.Label6.Top = 0.7480316!
        Me.Label6.Width = 0.472441!
        '
        'Label7
        '
        Me.Label7.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label7.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label7.Height = 0.5905512!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 1.338583!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; t" &
    "ext-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label7.Text = "節点"
        Me.Label7.Top = 0.3543307!
        Me.Label7.Width = 0.3149606!
        '
        'Label8
        '
        Me.Label8.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label8.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label8.Height = 0.3937008!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 1.653543!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; t" &
    "ext-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label8.Text = "PF" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kN]"
        Me.Label8.Top = 0.3543307!
        Me.Label8.Width = 0.9448819!
        '
        'Label9
        '
        Me.Label9.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label9.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label9.Height = 0.1968504!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 1.653543!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; t" &
    "ext-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label9.Text = "荷重"
        Me.Label9.Top = 0.7480316!
        Me.Label9.Width = 0.472441!
        '
        'Label10
        '
        Me.Label10.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Height = 0.1968504!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 2.125984!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; t" &
    "ext-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label10.Text = "反力"
        Me.Label10.Top = 0.7480316!
        Me.Label10.Width = 0.472441!
        '
        'Label11
        '
        Me.Label11.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label11.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label11.Height = 0.3937007!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 3.543307!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; t" &
    "ext-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label11.Text = "VFU" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kN]"
        Me.Label11.Top = 0.3543307!
        Me.Label11.Width = 0.9448814!
        '
        'Label12
        '
        Me.Label12.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label12.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label12.Height = 0.1968504!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 3.543308!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; t" &
    "ext-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label12.Text = "荷重"
        Me.Label12.Top = 0.7480316!
        Me.Label12.Width = 0.472441!
        '
        'Label13
        '
        Me.Label13.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label13.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label13.Height = 0.1968504!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 4.015749!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; t" &
    "ext-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label13.Text = "反力"
        Me.Label13.Top = 0.7480316!
        Me.Label13.Width = 0.472441!
        '
        'Label14
        '
        Me.Label14.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label14.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label14.Height = 0.3937007!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 4.48819!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; t" &
    "ext-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label14.Text = "VFD" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kN]"
        Me.Label14.Top = 0.3543308!
        Me.Label14.Width = 0.9448814!
        '
        'Label15
        '
        Me.Label15.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label15.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label15.Height = 0.1968504!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 4.48819!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; t" &
    "ext-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label15.Text = "荷重"
        Me.Label15.Top = 0.7480315!
        Me.Label15.Width = 0.472441!
        '
        'Label16
        '
        Me.Label16.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label16.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label16.Height = 0.1968504!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 4.960631!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; t" &
    "ext-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label16.Text = "反力"
        Me.Label16.Top = 0.7480315!
        Me.Label16.Width = 0.472441!
        '
        'Label17
        '
        Me.Label17.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label17.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label17.Height = 0.3937007!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 5.433072!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; t" &
    "ext-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label17.Text = "VBU" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kN]"
        Me.Label17.Top = 0.3543308!
        Me.Label17.Width = 0.9448819!
        '
        'Label18
        '
        Me.Label18.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label18.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label18.Height = 0.1968504!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 5.433072!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; t" &
    "ext-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label18.Text = "荷重"
        Me.Label18.Top = 0.7480316!
        Me.Label18.Width = 0.472441!
        '
        'Label19
        '
        Me.Label19.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label19.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label19.Height = 0.1968504!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 5.905513!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; t" &
    "ext-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label19.Text = "反力"
        Me.Label19.Top = 0.7480316!
        Me.Label19.Width = 0.472441!
        '
        'Label20
        '
        Me.Label20.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label20.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label20.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label20.Height = 0.3937007!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 6.377953!
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; t" &
    "ext-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label20.Text = "VBD" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kN]"
        Me.Label20.Top = 0.3543307!
        Me.Label20.Width = 0.9448829!
        '
        'Label21
        '
        Me.Label21.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label21.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label21.Height = 0.1968504!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 6.377953!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; t" &
    "ext-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label21.Text = "荷重"
        Me.Label21.Top = 0.7480314!
        Me.Label21.Width = 0.472441!
        '
        'Label22
        '
        Me.Label22.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label22.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label22.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label22.Height = 0.1968504!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 6.850395!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; t" &
    "ext-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label22.Text = "反力"
        Me.Label22.Top = 0.7480314!
        Me.Label22.Width = 0.472441!
        '
        'GroupHeader2
        '
        Me.GroupHeader2.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.SubReport2})
        Me.GroupHeader2.Height = 0.3149606!
        Me.GroupHeader2.Name = "GroupHeader2"
        '
        'GroupFooter2
        '
        Me.GroupFooter2.Height = 0.0!
        Me.GroupFooter2.Name = "GroupFooter2"
        '
        'TextBoxBikou
        '
        Me.TextBoxBikou.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.CanGrow = False
        Me.TextBoxBikou.Height = 0.5905512!
        Me.TextBoxBikou.Left = 0.07874016!
        Me.TextBoxBikou.Name = "TextBoxBikou"
        Me.TextBoxBikou.Padding = New GrapeCity.ActiveReports.PaddingEx(3, 3, 3, 3)
        Me.TextBoxBikou.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: left; vertical-align:" &
    " top; ddo-char-set: 128"
        Me.TextBoxBikou.Text = "備考" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※ 節点 {0} への反力は塔体取付点への作用となるため、本検討では考慮しませ" & _
    "ん。"
        Me.TextBoxBikou.Top = 0.0!
        Me.TextBoxBikou.Width = 7.244094!
        '
        'GroupHeader3
        '
        Me.GroupHeader3.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label2, Me.Label3, Me.LabelSubTitle2, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label4, Me.Label23, Me.Label25, Me.Label11, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.Label17, Me.Label18, Me.Label19, Me.Label20, Me.Label21, Me.Label22})
        Me.GroupHeader3.Height = 0.9448819!
        Me.GroupHeader3.Name = "GroupHeader3"
        '
        'LabelSubTitle2
        '
        Me.LabelSubTitle2.Height = 0.3149606!
        Me.LabelSubTitle2.HyperLink = Nothing
        Me.LabelSubTitle2.Left = 0.1968504!
        Me.LabelSubTitle2.Name = "LabelSubTitle2"
        Me.LabelSubTitle2.Style = "font-family: メイリオ; font-size: 9.75pt; vertical-align: bottom; ddo-char-" &
    "set: 128"
        Me.LabelSubTitle2.Text = "{0}－２．節点間荷重振分表"
        Me.LabelSubTitle2.Top = 0.0!
        Me.LabelSubTitle2.Width = 1.968504!
        '
        'Label4
        '
        Me.Label4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Height = 0.3937007!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 2.598426!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; t" &
    "ext-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label4.Text = "PB" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kN]"
        Me.Label4.Top = 0.3543307!
        Me.Label4.Width = 0.944882!
        '
        'Label23
        '
        Me.Label23.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label23.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label23.Height = 0.1968504!
        Me.Label23.HyperLink = Nothing
        Me.Label23.Left = 2.598426!
        Me.Label23.Name = "Label23"
        Me.Label23.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; t" &
    "ext-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label23.Text = "荷重"
        Me.Label23.Top = 0.7480313!
        Me.Label23.Width = 0.472441!
        '
        'Label25
        '
        Me.Label25.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label25.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label25.Height = 0.1968504!
        Me.Label25.HyperLink = Nothing
        Me.Label25.Left = 3.070866!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; t" &
    "ext-align: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label25.Text = "反力"
        Me.Label25.Top = 0.7480313!
        Me.Label25.Width = 0.472441!
        '
        'GroupFooter3
        '
        Me.GroupFooter3.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxBikou})
        Me.GroupFooter3.Height = 0.6299213!
        Me.GroupFooter3.Name = "GroupFooter3"
        '
        'Z01R03_2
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; color: Black; fo" &
            "nt-size: 8pt; font-family: ""ＭＳ ゴシック""; ddo-char-set: 186", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; font-family: ""メイリオ""; ddo-char-set: 186", "Head" &
            "ing1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold; font-style: inherit; font-family: ""メイリオ""; ddo-c" &
            "har-set: 186", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-weight: bold; ddo-char-set: 128; font-size: 8pt", "Heading3", "Normal"))
        CType(Me.LabelReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxKentouKasho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPutDateTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelSubTitle1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPointName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxLs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxML1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxML2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxJointPointName_R1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxJointPointName_R2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPF_R1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPF_R2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPB_R1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPB_R2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFU_R1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFU_R2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFD_R1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFD_R2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBU_R1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBU_R2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBD_R1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBD_R2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPageNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBikou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelSubTitle2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents LabelReportTitle As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxKentouKasho As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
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
    Private WithEvents Label21 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label22 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxPointName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxLs As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents GroupHeader2 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter2 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents LabelSubTitle1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents SubReport2 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents TextBoxML1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxML2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxJointPointName_R1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxJointPointName_R2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPF As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPF_R1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPF_R2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVFU As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVFU_R1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVFU_R2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVFD As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVFD_R1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVFD_R2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVBU As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVBU_R1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVBU_R2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVBD As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVBD_R1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVBD_R2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxBikou As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents GroupHeader3 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter3 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents TextBoxPageNo As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPutDateTime As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxPB As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPB_R1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPB_R2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label23 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents LabelSubTitle2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents SubReport1 As GrapeCity.ActiveReports.SectionReportModel.SubReport
End Class
