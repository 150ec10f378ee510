Option Strict Off
Option Explicit On

Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document

Partial Public Class Z01R03_3
    Inherits GrapeCity.ActiveReports.SectionReport


    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Z01R03_3))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.LabelReportTitle = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBoxKentouKasho = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPutDateTime = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label39 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.TextBoxPointName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxKajuShubetsuName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxJointPointName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxKaju = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHanryokuK = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPF_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPB_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFU_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFD_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBU_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBD_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPF_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPB_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFU_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFD_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBU_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBD_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPF_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPB_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFU_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFD_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBU_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBD_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPF_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPB_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFU_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFD_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBU_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBD_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPF_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPB_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFU_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFD_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBU_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBD_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPF_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPB_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFU_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFD_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBU_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBD_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.TextBoxPageNo = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.SubReport1 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.LabelSubTitle2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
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
        Me.Label23 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label29 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label30 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label31 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label32 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label33 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label34 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label35 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label36 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label37 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.Label42 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label43 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label44 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label41 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label40 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label45 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label46 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label47 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label48 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label49 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label50 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label51 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.LabelSubTitle1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.Label38 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBox1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox26 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox27 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox28 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox13 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox14 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox15 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox16 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox29 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox17 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox18 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox19 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox20 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox21 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox30 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox22 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox23 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox24 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox25 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox37 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox38 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox39 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox40 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox41 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox42 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxBikou = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.GroupHeader2 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.GroupFooter2 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        CType(Me.LabelReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxKentouKasho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPutDateTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPointName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxKajuShubetsuName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxJointPointName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxKaju, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHanryokuK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPF_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPB_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFU_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFD_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBU_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBD_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPF_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPB_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFU_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFD_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBU_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBD_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPF_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPB_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFU_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFD_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBU_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBD_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPF_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPB_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFU_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFD_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBU_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBD_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPF_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPB_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFU_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFD_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBU_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBD_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPF_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPB_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFU_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFD_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBU_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBD_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPageNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelSubTitle2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelSubTitle1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBikou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.LabelReportTitle, Me.Label1, Me.TextBoxKentouKasho, Me.TextBoxPutDateTime, Me.Label39})
        Me.PageHeader.Height = 0.5905512!
        Me.PageHeader.Name = "PageHeader"
        '
        'LabelReportTitle
        '
        Me.LabelReportTitle.Height = 0.3149606!
        Me.LabelReportTitle.HyperLink = Nothing
        Me.LabelReportTitle.Left = 0.07874016!
        Me.LabelReportTitle.Name = "LabelReportTitle"
        Me.LabelReportTitle.Style = "font-family: メイリオ; font-size: 9.75pt; ddo-char-set: 128"
        Me.LabelReportTitle.Text = "{0}．荷重集計表"
        Me.LabelReportTitle.Top = 0!
        Me.LabelReportTitle.Width = 3.937008!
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
        Me.TextBoxPutDateTime.Left = 14.48819!
        Me.TextBoxPutDateTime.Name = "TextBoxPutDateTime"
        Me.TextBoxPutDateTime.OutputFormat = resources.GetString("TextBoxPutDateTime.OutputFormat")
        Me.TextBoxPutDateTime.Style = "text-align: right; vertical-align: middle"
        Me.TextBoxPutDateTime.Text = "9999/99/99 99:99:99"
        Me.TextBoxPutDateTime.Top = 0!
        Me.TextBoxPutDateTime.Width = 1.181102!
        '
        'Label39
        '
        Me.Label39.Height = 0.1968504!
        Me.Label39.HyperLink = Nothing
        Me.Label39.Left = 13.85827!
        Me.Label39.Name = "Label39"
        Me.Label39.Style = "font-size: 8.25pt; font-weight: normal; text-align: right; vertical-align: middle" & _
    "; ddo-char-set: 128"
        Me.Label39.Text = "DateTime:"
        Me.Label39.Top = 0!
        Me.Label39.Width = 0.6299213!
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxPointName, Me.TextBoxKajuShubetsuName, Me.TextBoxJointPointName, Me.TextBoxKaju, Me.TextBoxHanryokuK, Me.TextBoxPF_1, Me.TextBoxPB_1, Me.TextBoxVFU_1, Me.TextBoxVFD_1, Me.TextBoxVBU_1, Me.TextBoxVBD_1, Me.TextBoxPF_2, Me.TextBoxPB_2, Me.TextBoxVFU_2, Me.TextBoxVFD_2, Me.TextBoxVBU_2, Me.TextBoxVBD_2, Me.TextBoxPF_3, Me.TextBoxPB_3, Me.TextBoxVFU_3, Me.TextBoxVFD_3, Me.TextBoxVBU_3, Me.TextBoxVBD_3, Me.TextBoxPF_4, Me.TextBoxPB_4, Me.TextBoxVFU_4, Me.TextBoxVFD_4, Me.TextBoxVBU_4, Me.TextBoxVBD_4, Me.TextBoxPF_5, Me.TextBoxPB_5, Me.TextBoxVFU_5, Me.TextBoxVFD_5, Me.TextBoxVBU_5, Me.TextBoxVBD_5, Me.TextBoxPF_6, Me.TextBoxPB_6, Me.TextBoxVFU_6, Me.TextBoxVFD_6, Me.TextBoxVBU_6, Me.TextBoxVBD_6})
        Me.Detail.Height = 0.2362205!
        Me.Detail.Name = "Detail"
        '
        'TextBoxPointName
        '
        Me.TextBoxPointName.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPointName.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPointName.CanGrow = False
        Me.TextBoxPointName.Height = 0.2362205!
        Me.TextBoxPointName.Left = 0.07874012!
        Me.TextBoxPointName.MultiLine = False
        Me.TextBoxPointName.Name = "TextBoxPointName"
        Me.TextBoxPointName.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: center; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxPointName.Text = "1"
        Me.TextBoxPointName.Top = 0!
        Me.TextBoxPointName.Width = 0.3149606!
        '
        'TextBoxKajuShubetsuName
        '
        Me.TextBoxKajuShubetsuName.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxKajuShubetsuName.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxKajuShubetsuName.CanGrow = False
        Me.TextBoxKajuShubetsuName.Height = 0.2362205!
        Me.TextBoxKajuShubetsuName.Left = 0.3937008!
        Me.TextBoxKajuShubetsuName.MultiLine = False
        Me.TextBoxKajuShubetsuName.Name = "TextBoxKajuShubetsuName"
        Me.TextBoxKajuShubetsuName.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: center; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxKajuShubetsuName.Text = "VFU"
        Me.TextBoxKajuShubetsuName.Top = 0!
        Me.TextBoxKajuShubetsuName.Width = 0.3937008!
        '
        'TextBoxJointPointName
        '
        Me.TextBoxJointPointName.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxJointPointName.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxJointPointName.CanGrow = False
        Me.TextBoxJointPointName.Height = 0.2362205!
        Me.TextBoxJointPointName.Left = 0.7874016!
        Me.TextBoxJointPointName.MultiLine = False
        Me.TextBoxJointPointName.Name = "TextBoxJointPointName"
        Me.TextBoxJointPointName.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: center; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxJointPointName.Text = "1"
        Me.TextBoxJointPointName.Top = 0!
        Me.TextBoxJointPointName.Width = 0.3149607!
        '
        'TextBoxKaju
        '
        Me.TextBoxKaju.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxKaju.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxKaju.CanGrow = False
        Me.TextBoxKaju.Height = 0.2362205!
        Me.TextBoxKaju.Left = 1.102362!
        Me.TextBoxKaju.MultiLine = False
        Me.TextBoxKaju.Name = "TextBoxKaju"
        Me.TextBoxKaju.OutputFormat = resources.GetString("TextBoxKaju.OutputFormat")
        Me.TextBoxKaju.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxKaju.Text = "999.99"
        Me.TextBoxKaju.Top = 0!
        Me.TextBoxKaju.Width = 0.3937008!
        '
        'TextBoxHanryokuK
        '
        Me.TextBoxHanryokuK.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHanryokuK.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHanryokuK.CanGrow = False
        Me.TextBoxHanryokuK.Height = 0.2362205!
        Me.TextBoxHanryokuK.Left = 1.496063!
        Me.TextBoxHanryokuK.MultiLine = False
        Me.TextBoxHanryokuK.Name = "TextBoxHanryokuK"
        Me.TextBoxHanryokuK.OutputFormat = resources.GetString("TextBoxHanryokuK.OutputFormat")
        Me.TextBoxHanryokuK.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxHanryokuK.Text = "999.999"
        Me.TextBoxHanryokuK.Top = 0!
        Me.TextBoxHanryokuK.Width = 0.3937008!
        '
        'TextBoxPF_1
        '
        Me.TextBoxPF_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_1.CanGrow = False
        Me.TextBoxPF_1.Height = 0.2362205!
        Me.TextBoxPF_1.Left = 1.889764!
        Me.TextBoxPF_1.MultiLine = False
        Me.TextBoxPF_1.Name = "TextBoxPF_1"
        Me.TextBoxPF_1.OutputFormat = resources.GetString("TextBoxPF_1.OutputFormat")
        Me.TextBoxPF_1.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxPF_1.Text = "999.999"
        Me.TextBoxPF_1.Top = 0!
        Me.TextBoxPF_1.Width = 0.3740157!
        '
        'TextBoxPB_1
        '
        Me.TextBoxPB_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_1.CanGrow = False
        Me.TextBoxPB_1.Height = 0.2362205!
        Me.TextBoxPB_1.Left = 2.26378!
        Me.TextBoxPB_1.MultiLine = False
        Me.TextBoxPB_1.Name = "TextBoxPB_1"
        Me.TextBoxPB_1.OutputFormat = resources.GetString("TextBoxPB_1.OutputFormat")
        Me.TextBoxPB_1.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxPB_1.Text = "999.999"
        Me.TextBoxPB_1.Top = 0!
        Me.TextBoxPB_1.Width = 0.3740157!
        '
        'TextBoxVFU_1
        '
        Me.TextBoxVFU_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_1.CanGrow = False
        Me.TextBoxVFU_1.Height = 0.2362205!
        Me.TextBoxVFU_1.Left = 2.637795!
        Me.TextBoxVFU_1.MultiLine = False
        Me.TextBoxVFU_1.Name = "TextBoxVFU_1"
        Me.TextBoxVFU_1.OutputFormat = resources.GetString("TextBoxVFU_1.OutputFormat")
        Me.TextBoxVFU_1.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxVFU_1.Text = "999.999"
        Me.TextBoxVFU_1.Top = 0!
        Me.TextBoxVFU_1.Width = 0.3740157!
        '
        'TextBoxVFD_1
        '
        Me.TextBoxVFD_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_1.CanGrow = False
        Me.TextBoxVFD_1.Height = 0.2362205!
        Me.TextBoxVFD_1.Left = 3.011811!
        Me.TextBoxVFD_1.MultiLine = False
        Me.TextBoxVFD_1.Name = "TextBoxVFD_1"
        Me.TextBoxVFD_1.OutputFormat = resources.GetString("TextBoxVFD_1.OutputFormat")
        Me.TextBoxVFD_1.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxVFD_1.Text = "999.999"
        Me.TextBoxVFD_1.Top = 0!
        Me.TextBoxVFD_1.Width = 0.3740157!
        '
        'TextBoxVBU_1
        '
        Me.TextBoxVBU_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_1.CanGrow = False
        Me.TextBoxVBU_1.Height = 0.2362205!
        Me.TextBoxVBU_1.Left = 3.385827!
        Me.TextBoxVBU_1.MultiLine = False
        Me.TextBoxVBU_1.Name = "TextBoxVBU_1"
        Me.TextBoxVBU_1.OutputFormat = resources.GetString("TextBoxVBU_1.OutputFormat")
        Me.TextBoxVBU_1.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxVBU_1.Text = "999.999"
        Me.TextBoxVBU_1.Top = 0!
        Me.TextBoxVBU_1.Width = 0.3740157!
        '
        'TextBoxVBD_1
        '
        Me.TextBoxVBD_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_1.CanGrow = False
        Me.TextBoxVBD_1.Height = 0.2362205!
        Me.TextBoxVBD_1.Left = 3.759843!
        Me.TextBoxVBD_1.MultiLine = False
        Me.TextBoxVBD_1.Name = "TextBoxVBD_1"
        Me.TextBoxVBD_1.OutputFormat = resources.GetString("TextBoxVBD_1.OutputFormat")
        Me.TextBoxVBD_1.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxVBD_1.Text = "999.999"
        Me.TextBoxVBD_1.Top = 0!
        Me.TextBoxVBD_1.Width = 0.3740157!
        '
        'TextBoxPF_2
        '
        Me.TextBoxPF_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_2.CanGrow = False
        Me.TextBoxPF_2.Height = 0.2362205!
        Me.TextBoxPF_2.Left = 4.133859!
        Me.TextBoxPF_2.MultiLine = False
        Me.TextBoxPF_2.Name = "TextBoxPF_2"
        Me.TextBoxPF_2.OutputFormat = resources.GetString("TextBoxPF_2.OutputFormat")
        Me.TextBoxPF_2.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxPF_2.Text = "999.999"
        Me.TextBoxPF_2.Top = 0!
        Me.TextBoxPF_2.Width = 0.3740157!
        '
        'TextBoxPB_2
        '
        Me.TextBoxPB_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_2.CanGrow = False
        Me.TextBoxPB_2.Height = 0.2362205!
        Me.TextBoxPB_2.Left = 4.507874!
        Me.TextBoxPB_2.MultiLine = False
        Me.TextBoxPB_2.Name = "TextBoxPB_2"
        Me.TextBoxPB_2.OutputFormat = resources.GetString("TextBoxPB_2.OutputFormat")
        Me.TextBoxPB_2.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxPB_2.Text = "999.999"
        Me.TextBoxPB_2.Top = 0!
        Me.TextBoxPB_2.Width = 0.3740157!
        '
        'TextBoxVFU_2
        '
        Me.TextBoxVFU_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_2.CanGrow = False
        Me.TextBoxVFU_2.Height = 0.2362205!
        Me.TextBoxVFU_2.Left = 4.88189!
        Me.TextBoxVFU_2.MultiLine = False
        Me.TextBoxVFU_2.Name = "TextBoxVFU_2"
        Me.TextBoxVFU_2.OutputFormat = resources.GetString("TextBoxVFU_2.OutputFormat")
        Me.TextBoxVFU_2.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxVFU_2.Text = "999.999"
        Me.TextBoxVFU_2.Top = 0!
        Me.TextBoxVFU_2.Width = 0.3740157!
        '
        'TextBoxVFD_2
        '
        Me.TextBoxVFD_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_2.CanGrow = False
        Me.TextBoxVFD_2.Height = 0.2362205!
        Me.TextBoxVFD_2.Left = 5.255906!
        Me.TextBoxVFD_2.MultiLine = False
        Me.TextBoxVFD_2.Name = "TextBoxVFD_2"
        Me.TextBoxVFD_2.OutputFormat = resources.GetString("TextBoxVFD_2.OutputFormat")
        Me.TextBoxVFD_2.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxVFD_2.Text = "999.999"
        Me.TextBoxVFD_2.Top = 0!
        Me.TextBoxVFD_2.Width = 0.3740157!
        '
        'TextBoxVBU_2
        '
        Me.TextBoxVBU_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_2.CanGrow = False
        Me.TextBoxVBU_2.Height = 0.2362205!
        Me.TextBoxVBU_2.Left = 5.629921!
        Me.TextBoxVBU_2.MultiLine = False
        Me.TextBoxVBU_2.Name = "TextBoxVBU_2"
        Me.TextBoxVBU_2.OutputFormat = resources.GetString("TextBoxVBU_2.OutputFormat")
        Me.TextBoxVBU_2.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxVBU_2.Text = "999.999"
        Me.TextBoxVBU_2.Top = 0!
        Me.TextBoxVBU_2.Width = 0.3740157!
        '
        'TextBoxVBD_2
        '
        Me.TextBoxVBD_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_2.CanGrow = False
        Me.TextBoxVBD_2.Height = 0.2362205!
        Me.TextBoxVBD_2.Left = 6.003937!
        Me.TextBoxVBD_2.MultiLine = False
        Me.TextBoxVBD_2.Name = "TextBoxVBD_2"
        Me.TextBoxVBD_2.OutputFormat = resources.GetString("TextBoxVBD_2.OutputFormat")
        Me.TextBoxVBD_2.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxVBD_2.Text = "999.999"
        Me.TextBoxVBD_2.Top = 0!
        Me.TextBoxVBD_2.Width = 0.3740157!
        '
        'TextBoxPF_3
        '
        Me.TextBoxPF_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_3.CanGrow = False
        Me.TextBoxPF_3.Height = 0.2362205!
        Me.TextBoxPF_3.Left = 6.377953!
        Me.TextBoxPF_3.MultiLine = False
        Me.TextBoxPF_3.Name = "TextBoxPF_3"
        Me.TextBoxPF_3.OutputFormat = resources.GetString("TextBoxPF_3.OutputFormat")
        Me.TextBoxPF_3.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxPF_3.Text = "999.999"
        Me.TextBoxPF_3.Top = 0!
        Me.TextBoxPF_3.Width = 0.3740157!
        '
        'TextBoxPB_3
        '
        Me.TextBoxPB_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_3.CanGrow = False
        Me.TextBoxPB_3.Height = 0.2362205!
        Me.TextBoxPB_3.Left = 6.751969!
        Me.TextBoxPB_3.MultiLine = False
        Me.TextBoxPB_3.Name = "TextBoxPB_3"
        Me.TextBoxPB_3.OutputFormat = resources.GetString("TextBoxPB_3.OutputFormat")
        Me.TextBoxPB_3.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxPB_3.Text = "999.999"
        Me.TextBoxPB_3.Top = 0!
        Me.TextBoxPB_3.Width = 0.3740157!
        '
        'TextBoxVFU_3
        '
        Me.TextBoxVFU_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_3.CanGrow = False
        Me.TextBoxVFU_3.Height = 0.2362205!
        Me.TextBoxVFU_3.Left = 7.125985!
        Me.TextBoxVFU_3.MultiLine = False
        Me.TextBoxVFU_3.Name = "TextBoxVFU_3"
        Me.TextBoxVFU_3.OutputFormat = resources.GetString("TextBoxVFU_3.OutputFormat")
        Me.TextBoxVFU_3.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxVFU_3.Text = "999.999"
        Me.TextBoxVFU_3.Top = 0!
        Me.TextBoxVFU_3.Width = 0.3740157!
        '
        'TextBoxVFD_3
        '
        Me.TextBoxVFD_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_3.CanGrow = False
        Me.TextBoxVFD_3.Height = 0.2362205!
        Me.TextBoxVFD_3.Left = 7.5!
        Me.TextBoxVFD_3.MultiLine = False
        Me.TextBoxVFD_3.Name = "TextBoxVFD_3"
        Me.TextBoxVFD_3.OutputFormat = resources.GetString("TextBoxVFD_3.OutputFormat")
        Me.TextBoxVFD_3.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxVFD_3.Text = "999.999"
        Me.TextBoxVFD_3.Top = 0!
        Me.TextBoxVFD_3.Width = 0.3740157!
        '
        'TextBoxVBU_3
        '
        Me.TextBoxVBU_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_3.CanGrow = False
        Me.TextBoxVBU_3.Height = 0.2362205!
        Me.TextBoxVBU_3.Left = 7.874016!
        Me.TextBoxVBU_3.MultiLine = False
        Me.TextBoxVBU_3.Name = "TextBoxVBU_3"
        Me.TextBoxVBU_3.OutputFormat = resources.GetString("TextBoxVBU_3.OutputFormat")
        Me.TextBoxVBU_3.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxVBU_3.Text = "999.999"
        Me.TextBoxVBU_3.Top = 0!
        Me.TextBoxVBU_3.Width = 0.3740157!
        '
        'TextBoxVBD_3
        '
        Me.TextBoxVBD_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_3.CanGrow = False
        Me.TextBoxVBD_3.Height = 0.2362205!
        Me.TextBoxVBD_3.Left = 8.248032!
        Me.TextBoxVBD_3.MultiLine = False
        Me.TextBoxVBD_3.Name = "TextBoxVBD_3"
        Me.TextBoxVBD_3.OutputFormat = resources.GetString("TextBoxVBD_3.OutputFormat")
        Me.TextBoxVBD_3.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxVBD_3.Text = "999.999"
        Me.TextBoxVBD_3.Top = 0!
        Me.TextBoxVBD_3.Width = 0.3740157!
        '
        'TextBoxPF_4
        '
        Me.TextBoxPF_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_4.CanGrow = False
        Me.TextBoxPF_4.Height = 0.2362205!
        Me.TextBoxPF_4.Left = 8.622047!
        Me.TextBoxPF_4.MultiLine = False
        Me.TextBoxPF_4.Name = "TextBoxPF_4"
        Me.TextBoxPF_4.OutputFormat = resources.GetString("TextBoxPF_4.OutputFormat")
        Me.TextBoxPF_4.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxPF_4.Text = "999.999"
        Me.TextBoxPF_4.Top = 0!
        Me.TextBoxPF_4.Width = 0.3740157!
        '
        'TextBoxPB_4
        '
        Me.TextBoxPB_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_4.CanGrow = False
        Me.TextBoxPB_4.Height = 0.2362205!
        Me.TextBoxPB_4.Left = 8.996063!
        Me.TextBoxPB_4.MultiLine = False
        Me.TextBoxPB_4.Name = "TextBoxPB_4"
        Me.TextBoxPB_4.OutputFormat = resources.GetString("TextBoxPB_4.OutputFormat")
        Me.TextBoxPB_4.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxPB_4.Text = "999.999"
        Me.TextBoxPB_4.Top = 0!
        Me.TextBoxPB_4.Width = 0.3740157!
        '
        'TextBoxVFU_4
        '
        Me.TextBoxVFU_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_4.CanGrow = False
        Me.TextBoxVFU_4.Height = 0.2362205!
        Me.TextBoxVFU_4.Left = 9.370079!
        Me.TextBoxVFU_4.MultiLine = False
        Me.TextBoxVFU_4.Name = "TextBoxVFU_4"
        Me.TextBoxVFU_4.OutputFormat = resources.GetString("TextBoxVFU_4.OutputFormat")
        Me.TextBoxVFU_4.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxVFU_4.Text = "999.999"
        Me.TextBoxVFU_4.Top = 0!
        Me.TextBoxVFU_4.Width = 0.3740157!
        '
        'TextBoxVFD_4
        '
        Me.TextBoxVFD_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_4.CanGrow = False
        Me.TextBoxVFD_4.Height = 0.2362205!
        Me.TextBoxVFD_4.Left = 9.744095!
        Me.TextBoxVFD_4.MultiLine = False
        Me.TextBoxVFD_4.Name = "TextBoxVFD_4"
        Me.TextBoxVFD_4.OutputFormat = resources.GetString("TextBoxVFD_4.OutputFormat")
        Me.TextBoxVFD_4.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxVFD_4.Text = "999.999"
        Me.TextBoxVFD_4.Top = 0!
        Me.TextBoxVFD_4.Width = 0.3740157!
        '
        'TextBoxVBU_4
        '
        Me.TextBoxVBU_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_4.CanGrow = False
        Me.TextBoxVBU_4.Height = 0.2362205!
        Me.TextBoxVBU_4.Left = 10.11811!
        Me.TextBoxVBU_4.MultiLine = False
        Me.TextBoxVBU_4.Name = "TextBoxVBU_4"
        Me.TextBoxVBU_4.OutputFormat = resources.GetString("TextBoxVBU_4.OutputFormat")
        Me.TextBoxVBU_4.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxVBU_4.Text = "999.999"
        Me.TextBoxVBU_4.Top = 0!
        Me.TextBoxVBU_4.Width = 0.3740157!
        '
        'TextBoxVBD_4
        '
        Me.TextBoxVBD_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_4.CanGrow = False
        Me.TextBoxVBD_4.Height = 0.2362205!
        Me.TextBoxVBD_4.Left = 10.49213!
        Me.TextBoxVBD_4.MultiLine = False
        Me.TextBoxVBD_4.Name = "TextBoxVBD_4"
        Me.TextBoxVBD_4.OutputFormat = resources.GetString("TextBoxVBD_4.OutputFormat")
        Me.TextBoxVBD_4.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxVBD_4.Text = "999.999"
        Me.TextBoxVBD_4.Top = 0!
        Me.TextBoxVBD_4.Width = 0.3740157!
        '
        'TextBoxPF_5
        '
        Me.TextBoxPF_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_5.CanGrow = False
        Me.TextBoxPF_5.Height = 0.2362205!
        Me.TextBoxPF_5.Left = 10.86614!
        Me.TextBoxPF_5.MultiLine = False
        Me.TextBoxPF_5.Name = "TextBoxPF_5"
        Me.TextBoxPF_5.OutputFormat = resources.GetString("TextBoxPF_5.OutputFormat")
        Me.TextBoxPF_5.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxPF_5.Text = "999.999"
        Me.TextBoxPF_5.Top = 0!
        Me.TextBoxPF_5.Width = 0.3740157!
        '
        'TextBoxPB_5
        '
        Me.TextBoxPB_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_5.CanGrow = False
        Me.TextBoxPB_5.Height = 0.2362205!
        Me.TextBoxPB_5.Left = 11.24016!
        Me.TextBoxPB_5.MultiLine = False
        Me.TextBoxPB_5.Name = "TextBoxPB_5"
        Me.TextBoxPB_5.OutputFormat = resources.GetString("TextBoxPB_5.OutputFormat")
        Me.TextBoxPB_5.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxPB_5.Text = "999.999"
        Me.TextBoxPB_5.Top = 0!
        Me.TextBoxPB_5.Width = 0.3740157!
        '
        'TextBoxVFU_5
        '
        Me.TextBoxVFU_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_5.CanGrow = False
        Me.TextBoxVFU_5.Height = 0.2362205!
        Me.TextBoxVFU_5.Left = 11.61417!
        Me.TextBoxVFU_5.MultiLine = False
        Me.TextBoxVFU_5.Name = "TextBoxVFU_5"
        Me.TextBoxVFU_5.OutputFormat = resources.GetString("TextBoxVFU_5.OutputFormat")
        Me.TextBoxVFU_5.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxVFU_5.Text = "999.999"
        Me.TextBoxVFU_5.Top = 0!
        Me.TextBoxVFU_5.Width = 0.3740157!
        '
        'TextBoxVFD_5
        '
        Me.TextBoxVFD_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_5.CanGrow = False
        Me.TextBoxVFD_5.Height = 0.2362205!
        Me.TextBoxVFD_5.Left = 11.98819!
        Me.TextBoxVFD_5.MultiLine = False
        Me.TextBoxVFD_5.Name = "TextBoxVFD_5"
        Me.TextBoxVFD_5.OutputFormat = resources.GetString("TextBoxVFD_5.OutputFormat")
        Me.TextBoxVFD_5.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxVFD_5.Text = "999.999"
        Me.TextBoxVFD_5.Top = 0!
        Me.TextBoxVFD_5.Width = 0.3740157!
        '
        'TextBoxVBU_5
        '
        Me.TextBoxVBU_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_5.CanGrow = False
        Me.TextBoxVBU_5.Height = 0.2362205!
        Me.TextBoxVBU_5.Left = 12.36221!
        Me.TextBoxVBU_5.MultiLine = False
        Me.TextBoxVBU_5.Name = "TextBoxVBU_5"
        Me.TextBoxVBU_5.OutputFormat = resources.GetString("TextBoxVBU_5.OutputFormat")
        Me.TextBoxVBU_5.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxVBU_5.Text = "999.999"
        Me.TextBoxVBU_5.Top = 0!
        Me.TextBoxVBU_5.Width = 0.3740157!
        '
        'TextBoxVBD_5
        '
        Me.TextBoxVBD_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_5.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_5.CanGrow = False
        Me.TextBoxVBD_5.Height = 0.2362205!
        Me.TextBoxVBD_5.Left = 12.73622!
        Me.TextBoxVBD_5.MultiLine = False
        Me.TextBoxVBD_5.Name = "TextBoxVBD_5"
        Me.TextBoxVBD_5.OutputFormat = resources.GetString("TextBoxVBD_5.OutputFormat")
        Me.TextBoxVBD_5.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxVBD_5.Text = "999.999"
        Me.TextBoxVBD_5.Top = 0!
        Me.TextBoxVBD_5.Width = 0.3740157!
        '
        'TextBoxPF_6
        '
        Me.TextBoxPF_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_6.CanGrow = False
        Me.TextBoxPF_6.Height = 0.2362205!
        Me.TextBoxPF_6.Left = 13.11024!
        Me.TextBoxPF_6.MultiLine = False
        Me.TextBoxPF_6.Name = "TextBoxPF_6"
        Me.TextBoxPF_6.OutputFormat = resources.GetString("TextBoxPF_6.OutputFormat")
        Me.TextBoxPF_6.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxPF_6.Text = "999.999"
        Me.TextBoxPF_6.Top = 5.960464E-08!
        Me.TextBoxPF_6.Width = 0.3740158!
        '
        'TextBoxPB_6
        '
        Me.TextBoxPB_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_6.CanGrow = False
        Me.TextBoxPB_6.Height = 0.2362205!
        Me.TextBoxPB_6.Left = 13.48425!
        Me.TextBoxPB_6.MultiLine = False
        Me.TextBoxPB_6.Name = "TextBoxPB_6"
        Me.TextBoxPB_6.OutputFormat = resources.GetString("TextBoxPB_6.OutputFormat")
        Me.TextBoxPB_6.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxPB_6.Text = "999.999"
        Me.TextBoxPB_6.Top = 5.960464E-08!
        Me.TextBoxPB_6.Width = 0.3740158!
        '
        'TextBoxVFU_6
        '
        Me.TextBoxVFU_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_6.CanGrow = False
        Me.TextBoxVFU_6.Height = 0.2362205!
        Me.TextBoxVFU_6.Left = 13.85826!
        Me.TextBoxVFU_6.MultiLine = False
        Me.TextBoxVFU_6.Name = "TextBoxVFU_6"
        Me.TextBoxVFU_6.OutputFormat = resources.GetString("TextBoxVFU_6.OutputFormat")
        Me.TextBoxVFU_6.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxVFU_6.Text = "999.999"
        Me.TextBoxVFU_6.Top = 5.960464E-08!
        Me.TextBoxVFU_6.Width = 0.3740158!
        '
        'TextBoxVFD_6
        '
        Me.TextBoxVFD_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_6.CanGrow = False
        Me.TextBoxVFD_6.Height = 0.2362205!
        Me.TextBoxVFD_6.Left = 14.23228!
        Me.TextBoxVFD_6.MultiLine = False
        Me.TextBoxVFD_6.Name = "TextBoxVFD_6"
        Me.TextBoxVFD_6.OutputFormat = resources.GetString("TextBoxVFD_6.OutputFormat")
        Me.TextBoxVFD_6.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxVFD_6.Text = "999.999"
        Me.TextBoxVFD_6.Top = 5.960464E-08!
        Me.TextBoxVFD_6.Width = 0.3740158!
        '
        'TextBoxVBU_6
        '
        Me.TextBoxVBU_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_6.CanGrow = False
        Me.TextBoxVBU_6.Height = 0.2362205!
        Me.TextBoxVBU_6.Left = 14.6063!
        Me.TextBoxVBU_6.MultiLine = False
        Me.TextBoxVBU_6.Name = "TextBoxVBU_6"
        Me.TextBoxVBU_6.OutputFormat = resources.GetString("TextBoxVBU_6.OutputFormat")
        Me.TextBoxVBU_6.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxVBU_6.Text = "999.999"
        Me.TextBoxVBU_6.Top = 5.960464E-08!
        Me.TextBoxVBU_6.Width = 0.3740158!
        '
        'TextBoxVBD_6
        '
        Me.TextBoxVBD_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_6.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_6.CanGrow = False
        Me.TextBoxVBD_6.Height = 0.2362205!
        Me.TextBoxVBD_6.Left = 14.98032!
        Me.TextBoxVBD_6.MultiLine = False
        Me.TextBoxVBD_6.Name = "TextBoxVBD_6"
        Me.TextBoxVBD_6.OutputFormat = resources.GetString("TextBoxVBD_6.OutputFormat")
        Me.TextBoxVBD_6.Style = "font-family: MS UI Gothic; font-size: 6pt; text-align: right; vertical-align: middle;" & _
    " ddo-char-set: 128"
        Me.TextBoxVBD_6.Text = "999.999"
        Me.TextBoxVBD_6.Top = 0!
        Me.TextBoxVBD_6.Width = 0.3740158!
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
        Me.TextBoxPageNo.Left = 15.27559!
        Me.TextBoxPageNo.Name = "TextBoxPageNo"
        Me.TextBoxPageNo.Style = "text-align: right; vertical-align: middle"
        Me.TextBoxPageNo.Text = "99"
        Me.TextBoxPageNo.Top = 0!
        Me.TextBoxPageNo.Width = 0.3937007!
        '
        'SubReport1
        '
        Me.SubReport1.CloseBorder = False
        Me.SubReport1.Height = 0.1968504!
        Me.SubReport1.Left = 0!
        Me.SubReport1.Name = "SubReport1"
        Me.SubReport1.Report = Nothing
        Me.SubReport1.ReportName = "SubReport1"
        Me.SubReport1.Top = 0.3393701!
        Me.SubReport1.Width = 15.52638!
        '
        'LabelSubTitle2
        '
        Me.LabelSubTitle2.Height = 0.3149606!
        Me.LabelSubTitle2.HyperLink = Nothing
        Me.LabelSubTitle2.Left = 0.1968504!
        Me.LabelSubTitle2.Name = "LabelSubTitle2"
        Me.LabelSubTitle2.Style = "font-family: メイリオ; font-size: 9.75pt; vertical-align: bottom; ddo-char-set: 128"
        Me.LabelSubTitle2.Text = "{0}ー2．V吊荷重集計表"
        Me.LabelSubTitle2.Top = 0.02440945!
        Me.LabelSubTitle2.Width = 1.968504!
        '
        'Label2
        '
        Me.Label2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Height = 0.5905512!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.07874016!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label2.Text = "載" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "荷" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "点"
        Me.Label2.Top = 0.3228347!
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
        Me.Label3.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label3.Text = "荷重振分"
        Me.Label3.Top = 0.3228347!
        Me.Label3.Width = 0.7086614!
        '
        'Label4
        '
        Me.Label4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Height = 0.1968504!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 0.3937008!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label4.Text = "種別"
        Me.Label4.Top = 0.7165354!
        Me.Label4.Width = 0.3937008!
        '
        'Label5
        '
        Me.Label5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Height = 0.1968504!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0.7874016!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label5.Text = "節点"
        Me.Label5.Top = 0.7165354!
        Me.Label5.Width = 0.3149606!
        '
        'Label6
        '
        Me.Label6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Height = 0.5905512!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 1.102362!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label6.Text = "荷重" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kN]"
        Me.Label6.Top = 0.3228347!
        Me.Label6.Width = 0.3937008!
        '
        'Label7
        '
        Me.Label7.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label7.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label7.Height = 0.5905512!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 1.496063!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label7.Text = "反力" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "係数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kN]"
        Me.Label7.Top = 0.3228347!
        Me.Label7.Width = 0.393701!
        '
        'Label8
        '
        Me.Label8.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label8.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label8.Height = 0.3937008!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 1.889764!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label8.Text = "荷重点１（節点）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kN]"
        Me.Label8.Top = 0.3228347!
        Me.Label8.Width = 2.244094!
        '
        'Label9
        '
        Me.Label9.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label9.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label9.Height = 0.1968504!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 1.889764!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label9.Text = "PF"
        Me.Label9.Top = 0.7165354!
        Me.Label9.Width = 0.3740157!
        '
        'Label10
        '
        Me.Label10.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Height = 0.1968504!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 2.637795!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label10.Text = "VFU"
        Me.Label10.Top = 0.7165354!
        Me.Label10.Width = 0.3740157!
        '
        'Label11
        '
        Me.Label11.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label11.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label11.Height = 0.1968504!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 3.011811!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label11.Text = "VFD"
        Me.Label11.Top = 0.7165354!
        Me.Label11.Width = 0.3740157!
        '
        'Label12
        '
        Me.Label12.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label12.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label12.Height = 0.1968504!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 3.385827!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label12.Text = "VBU"
        Me.Label12.Top = 0.7165354!
        Me.Label12.Width = 0.3740157!
        '
        'Label13
        '
        Me.Label13.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label13.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label13.Height = 0.1968504!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 3.759843!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label13.Text = "VBD"
        Me.Label13.Top = 0.7165354!
        Me.Label13.Width = 0.3740157!
        '
        'Label14
        '
        Me.Label14.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label14.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label14.Height = 0.3937008!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 4.133859!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label14.Text = "荷重点２（節点）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kN]"
        Me.Label14.Top = 0.3228347!
        Me.Label14.Width = 2.244094!
        '
        'Label15
        '
        Me.Label15.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label15.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label15.Height = 0.1968504!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 4.133859!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label15.Text = "PF"
        Me.Label15.Top = 0.7165354!
        Me.Label15.Width = 0.3740157!
        '
        'Label16
        '
        Me.Label16.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label16.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label16.Height = 0.1968504!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 4.88189!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label16.Text = "VFU"
        Me.Label16.Top = 0.7165354!
        Me.Label16.Width = 0.3740157!
        '
        'Label17
        '
        Me.Label17.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label17.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label17.Height = 0.1968504!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 5.255906!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label17.Text = "VFD"
        Me.Label17.Top = 0.7165354!
        Me.Label17.Width = 0.3740157!
        '
        'Label18
        '
        Me.Label18.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label18.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label18.Height = 0.1968504!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 5.629921!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label18.Text = "VBU"
        Me.Label18.Top = 0.7165354!
        Me.Label18.Width = 0.3740157!
        '
        'Label19
        '
        Me.Label19.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label19.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label19.Height = 0.1968504!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 6.003937!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label19.Text = "VBD"
        Me.Label19.Top = 0.7165354!
        Me.Label19.Width = 0.3740157!
        '
        'Label20
        '
        Me.Label20.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label20.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label20.Height = 0.3937008!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 6.377953!
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label20.Text = "荷重点３（節点）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kN]"
        Me.Label20.Top = 0.3228347!
        Me.Label20.Width = 2.244094!
        '
        'Label21
        '
        Me.Label21.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label21.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label21.Height = 0.1968504!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 6.377953!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label21.Text = "PF"
        Me.Label21.Top = 0.7165354!
        Me.Label21.Width = 0.3740157!
        '
        'Label22
        '
        Me.Label22.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label22.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label22.Height = 0.1968504!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 7.125985!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label22.Text = "VFU"
        Me.Label22.Top = 0.7165354!
        Me.Label22.Width = 0.3740157!
        '
        'Label23
        '
        Me.Label23.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label23.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label23.Height = 0.1968504!
        Me.Label23.HyperLink = Nothing
        Me.Label23.Left = 7.5!
        Me.Label23.Name = "Label23"
        Me.Label23.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label23.Text = "VFD"
        Me.Label23.Top = 0.7165354!
        Me.Label23.Width = 0.3740157!
        '
        'Label24
        '
        Me.Label24.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label24.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label24.Height = 0.1968504!
        Me.Label24.HyperLink = Nothing
        Me.Label24.Left = 7.874016!
        Me.Label24.Name = "Label24"
        Me.Label24.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label24.Text = "VBU"
        Me.Label24.Top = 0.7165354!
        Me.Label24.Width = 0.3740157!
        '
        'Label25
        '
        Me.Label25.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label25.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label25.Height = 0.1968504!
        Me.Label25.HyperLink = Nothing
        Me.Label25.Left = 8.248032!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label25.Text = "VBD"
        Me.Label25.Top = 0.7165354!
        Me.Label25.Width = 0.3740157!
        '
        'Label26
        '
        Me.Label26.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label26.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label26.Height = 0.3937008!
        Me.Label26.HyperLink = Nothing
        Me.Label26.Left = 8.622047!
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label26.Text = "荷重点４（節点）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kN]"
        Me.Label26.Top = 0.3228347!
        Me.Label26.Width = 2.244094!
        '
        'Label27
        '
        Me.Label27.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label27.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label27.Height = 0.1968504!
        Me.Label27.HyperLink = Nothing
        Me.Label27.Left = 8.622047!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label27.Text = "PF"
        Me.Label27.Top = 0.7165354!
        Me.Label27.Width = 0.3740157!
        '
        'Label28
        '
        Me.Label28.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label28.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label28.Height = 0.1968504!
        Me.Label28.HyperLink = Nothing
        Me.Label28.Left = 9.370079!
        Me.Label28.Name = "Label28"
        Me.Label28.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label28.Text = "VFU"
        Me.Label28.Top = 0.7165354!
        Me.Label28.Width = 0.3740157!
        '
        'Label29
        '
        Me.Label29.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label29.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label29.Height = 0.1968504!
        Me.Label29.HyperLink = Nothing
        Me.Label29.Left = 9.744095!
        Me.Label29.Name = "Label29"
        Me.Label29.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label29.Text = "VFD"
        Me.Label29.Top = 0.7165354!
        Me.Label29.Width = 0.3740157!
        '
        'Label30
        '
        Me.Label30.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label30.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label30.Height = 0.1968504!
        Me.Label30.HyperLink = Nothing
        Me.Label30.Left = 10.11811!
        Me.Label30.Name = "Label30"
        Me.Label30.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label30.Text = "VBU"
        Me.Label30.Top = 0.7165354!
        Me.Label30.Width = 0.3740157!
        '
        'Label31
        '
        Me.Label31.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label31.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label31.Height = 0.1968504!
        Me.Label31.HyperLink = Nothing
        Me.Label31.Left = 10.49213!
        Me.Label31.Name = "Label31"
        Me.Label31.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label31.Text = "VBD"
        Me.Label31.Top = 0.7165354!
        Me.Label31.Width = 0.3740157!
        '
        'Label32
        '
        Me.Label32.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label32.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label32.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label32.Height = 0.3937008!
        Me.Label32.HyperLink = Nothing
        Me.Label32.Left = 10.86614!
        Me.Label32.Name = "Label32"
        Me.Label32.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label32.Text = "荷重点５（節点）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kN]"
        Me.Label32.Top = 0.3228347!
        Me.Label32.Width = 2.244094!
        '
        'Label33
        '
        Me.Label33.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label33.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label33.Height = 0.1968504!
        Me.Label33.HyperLink = Nothing
        Me.Label33.Left = 10.86614!
        Me.Label33.Name = "Label33"
        Me.Label33.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label33.Text = "PF"
        Me.Label33.Top = 0.7165354!
        Me.Label33.Width = 0.3740157!
        '
        'Label34
        '
        Me.Label34.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label34.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label34.Height = 0.1968504!
        Me.Label34.HyperLink = Nothing
        Me.Label34.Left = 11.61417!
        Me.Label34.Name = "Label34"
        Me.Label34.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label34.Text = "VFU"
        Me.Label34.Top = 0.7165354!
        Me.Label34.Width = 0.3740157!
        '
        'Label35
        '
        Me.Label35.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label35.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label35.Height = 0.1968504!
        Me.Label35.HyperLink = Nothing
        Me.Label35.Left = 11.98819!
        Me.Label35.Name = "Label35"
        Me.Label35.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label35.Text = "VFD"
        Me.Label35.Top = 0.7165354!
        Me.Label35.Width = 0.3740157!
        '
        'Label36
        '
        Me.Label36.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label36.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label36.Height = 0.1968504!
        Me.Label36.HyperLink = Nothing
        Me.Label36.Left = 12.36221!
        Me.Label36.Name = "Label36"
        Me.Label36.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label36.Text = "VBU"
        Me.Label36.Top = 0.7165354!
        Me.Label36.Width = 0.3740157!
        '
        'Label37
        '
        Me.Label37.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label37.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label37.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label37.Height = 0.1968504!
        Me.Label37.HyperLink = Nothing
        Me.Label37.Left = 12.73622!
        Me.Label37.Name = "Label37"
        Me.Label37.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label37.Text = "VBD"
        Me.Label37.Top = 0.7165354!
        Me.Label37.Width = 0.3740157!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Height = 0!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Label42
        '
        Me.Label42.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label42.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label42.Height = 0.1968504!
        Me.Label42.HyperLink = Nothing
        Me.Label42.Left = 2.26378!
        Me.Label42.Name = "Label42"
        Me.Label42.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label42.Text = "PB"
        Me.Label42.Top = 0.7165354!
        Me.Label42.Width = 0.3740157!
        '
        'Label43
        '
        Me.Label43.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label43.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label43.Height = 0.1968504!
        Me.Label43.HyperLink = Nothing
        Me.Label43.Left = 4.507874!
        Me.Label43.Name = "Label43"
        Me.Label43.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label43.Text = "PB"
        Me.Label43.Top = 0.7165354!
        Me.Label43.Width = 0.3740157!
        '
        'Label44
        '
        Me.Label44.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label44.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label44.Height = 0.1968504!
        Me.Label44.HyperLink = Nothing
        Me.Label44.Left = 6.751969!
        Me.Label44.Name = "Label44"
        Me.Label44.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label44.Text = "PB"
        Me.Label44.Top = 0.7165354!
        Me.Label44.Width = 0.3740157!
        '
        'Label41
        '
        Me.Label41.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label41.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label41.Height = 0.1968504!
        Me.Label41.HyperLink = Nothing
        Me.Label41.Left = 8.996063!
        Me.Label41.Name = "Label41"
        Me.Label41.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label41.Text = "PB"
        Me.Label41.Top = 0.7165354!
        Me.Label41.Width = 0.3740157!
        '
        'Label40
        '
        Me.Label40.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label40.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label40.Height = 0.1968504!
        Me.Label40.HyperLink = Nothing
        Me.Label40.Left = 11.24016!
        Me.Label40.Name = "Label40"
        Me.Label40.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label40.Text = "PB"
        Me.Label40.Top = 0.7165354!
        Me.Label40.Width = 0.3740157!
        '
        'Label45
        '
        Me.Label45.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label45.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label45.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label45.Height = 0.3937007!
        Me.Label45.HyperLink = Nothing
        Me.Label45.Left = 13.11024!
        Me.Label45.Name = "Label45"
        Me.Label45.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label45.Text = "荷重点6（節点）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kN]"
        Me.Label45.Top = 0.3228347!
        Me.Label45.Width = 2.244095!
        '
        'Label46
        '
        Me.Label46.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label46.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label46.Height = 0.1968504!
        Me.Label46.HyperLink = Nothing
        Me.Label46.Left = 13.11024!
        Me.Label46.Name = "Label46"
        Me.Label46.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label46.Text = "PF"
        Me.Label46.Top = 0.7165354!
        Me.Label46.Width = 0.3740158!
        '
        'Label47
        '
        Me.Label47.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label47.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label47.Height = 0.1968504!
        Me.Label47.HyperLink = Nothing
        Me.Label47.Left = 13.48425!
        Me.Label47.Name = "Label47"
        Me.Label47.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label47.Text = "PB"
        Me.Label47.Top = 0.7165354!
        Me.Label47.Width = 0.3740158!
        '
        'Label48
        '
        Me.Label48.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label48.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label48.Height = 0.1968504!
        Me.Label48.HyperLink = Nothing
        Me.Label48.Left = 13.85826!
        Me.Label48.Name = "Label48"
        Me.Label48.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label48.Text = "VFU"
        Me.Label48.Top = 0.7165354!
        Me.Label48.Width = 0.3740158!
        '
        'Label49
        '
        Me.Label49.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label49.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label49.Height = 0.1968504!
        Me.Label49.HyperLink = Nothing
        Me.Label49.Left = 14.23228!
        Me.Label49.Name = "Label49"
        Me.Label49.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label49.Text = "VFD"
        Me.Label49.Top = 0.7165354!
        Me.Label49.Width = 0.3740158!
        '
        'Label50
        '
        Me.Label50.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label50.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label50.Height = 0.1968504!
        Me.Label50.HyperLink = Nothing
        Me.Label50.Left = 14.6063!
        Me.Label50.Name = "Label50"
        Me.Label50.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label50.Text = "VBU"
        Me.Label50.Top = 0.7165354!
        Me.Label50.Width = 0.3740158!
        '
        'Label51
        '
        Me.Label51.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label51.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label51.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label51.Height = 0.1968504!
        Me.Label51.HyperLink = Nothing
        Me.Label51.Left = 14.98031!
        Me.Label51.Name = "Label51"
        Me.Label51.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label51.Text = "VBD"
        Me.Label51.Top = 0.7165354!
        Me.Label51.Width = 0.3740158!
        '
        'LabelSubTitle1
        '
        Me.LabelSubTitle1.Height = 0.3149606!
        Me.LabelSubTitle1.HyperLink = Nothing
        Me.LabelSubTitle1.Left = 0.1968504!
        Me.LabelSubTitle1.Name = "LabelSubTitle1"
        Me.LabelSubTitle1.Style = "font-family: メイリオ; font-size: 9.75pt; vertical-align: bottom; ddo-char-set: 128"
        Me.LabelSubTitle1.Text = "{0}ー1．荷重点（節点）に掛かる荷重集計表"
        Me.LabelSubTitle1.Top = 0!
        Me.LabelSubTitle1.Width = 3.937008!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.SubReport1, Me.LabelSubTitle2})
        Me.GroupFooter1.Height = 0.5511811!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Label38
        '
        Me.Label38.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label38.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label38.Height = 0.2362205!
        Me.Label38.HyperLink = Nothing
        Me.Label38.Left = 0.07874016!
        Me.Label38.Name = "Label38"
        Me.Label38.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: r" & _
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.Label38.Text = "荷重点合計："
        Me.Label38.Top = 0!
        Me.Label38.Width = 1.811024!
        '
        'TextBox1
        '
        Me.TextBox1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox1.CanGrow = False
        Me.TextBox1.DataField = "PF_1"
        Me.TextBox1.DistinctField = ""
        Me.TextBox1.Height = 0.2362205!
        Me.TextBox1.Left = 1.889764!
        Me.TextBox1.MultiLine = False
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.OutputFormat = resources.GetString("TextBox1.OutputFormat")
        Me.TextBox1.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 6pt; te" & _
    "xt-align: right; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox1.SummaryGroup = "GroupHeader1"
        Me.TextBox1.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.Group
        Me.TextBox1.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.TextBox1.Text = "999.999"
        Me.TextBox1.Top = 0!
        Me.TextBox1.Width = 0.3740157!
        '
        'TextBox26
        '
        Me.TextBox26.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox26.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox26.CanGrow = False
        Me.TextBox26.DataField = "PB_1"
        Me.TextBox26.DistinctField = ""
        Me.TextBox26.Height = 0.2362205!
        Me.TextBox26.Left = 2.26378!
        Me.TextBox26.MultiLine = False
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.OutputFormat = resources.GetString("TextBox26.OutputFormat")
        Me.TextBox26.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 6pt; te" & _
    "xt-align: right; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox26.SummaryGroup = "GroupHeader1"
        Me.TextBox26.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.Group
        Me.TextBox26.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.TextBox26.Text = "999.999"
        Me.TextBox26.Top = 0!
        Me.TextBox26.Width = 0.3740157!
        '
        'TextBox2
        '
        Me.TextBox2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox2.CanGrow = False
        Me.TextBox2.DataField = "VFU_1"
        Me.TextBox2.Height = 0.2362205!
        Me.TextBox2.Left = 2.637795!
        Me.TextBox2.MultiLine = False
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.OutputFormat = resources.GetString("TextBox2.OutputFormat")
        Me.TextBox2.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox2.Text = "999.999"
        Me.TextBox2.Top = 0!
        Me.TextBox2.Width = 0.3740157!
        '
        'TextBox3
        '
        Me.TextBox3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox3.CanGrow = False
        Me.TextBox3.DataField = "VFD_1"
        Me.TextBox3.Height = 0.2362205!
        Me.TextBox3.Left = 3.011811!
        Me.TextBox3.MultiLine = False
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.OutputFormat = resources.GetString("TextBox3.OutputFormat")
        Me.TextBox3.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox3.Text = "999.999"
        Me.TextBox3.Top = 0!
        Me.TextBox3.Width = 0.3740157!
        '
        'TextBox4
        '
        Me.TextBox4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox4.CanGrow = False
        Me.TextBox4.DataField = "VBU_1"
        Me.TextBox4.Height = 0.2362205!
        Me.TextBox4.Left = 3.385827!
        Me.TextBox4.MultiLine = False
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.OutputFormat = resources.GetString("TextBox4.OutputFormat")
        Me.TextBox4.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox4.Text = "999.999"
        Me.TextBox4.Top = 0!
        Me.TextBox4.Width = 0.3740157!
        '
        'TextBox5
        '
        Me.TextBox5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox5.CanGrow = False
        Me.TextBox5.DataField = "VBD_1"
        Me.TextBox5.Height = 0.2362205!
        Me.TextBox5.Left = 3.759843!
        Me.TextBox5.MultiLine = False
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.OutputFormat = resources.GetString("TextBox5.OutputFormat")
        Me.TextBox5.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox5.Text = "999.999"
        Me.TextBox5.Top = 0!
        Me.TextBox5.Width = 0.3740157!
        '
        'TextBox6
        '
        Me.TextBox6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox6.CanGrow = False
        Me.TextBox6.DataField = "PF_2"
        Me.TextBox6.Height = 0.2362205!
        Me.TextBox6.Left = 4.133859!
        Me.TextBox6.MultiLine = False
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.OutputFormat = resources.GetString("TextBox6.OutputFormat")
        Me.TextBox6.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox6.Text = "999.999"
        Me.TextBox6.Top = 0!
        Me.TextBox6.Width = 0.3740157!
        '
        'TextBox27
        '
        Me.TextBox27.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox27.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox27.CanGrow = False
        Me.TextBox27.DataField = "PB_2"
        Me.TextBox27.Height = 0.2362205!
        Me.TextBox27.Left = 4.507874!
        Me.TextBox27.MultiLine = False
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.OutputFormat = resources.GetString("TextBox27.OutputFormat")
        Me.TextBox27.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox27.Text = "999.999"
        Me.TextBox27.Top = 0!
        Me.TextBox27.Width = 0.3740157!
        '
        'TextBox7
        '
        Me.TextBox7.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox7.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox7.CanGrow = False
        Me.TextBox7.DataField = "VFU_2"
        Me.TextBox7.Height = 0.2362205!
        Me.TextBox7.Left = 4.88189!
        Me.TextBox7.MultiLine = False
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.OutputFormat = resources.GetString("TextBox7.OutputFormat")
        Me.TextBox7.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox7.Text = "999.999"
        Me.TextBox7.Top = 0!
        Me.TextBox7.Width = 0.3740157!
        '
        'TextBox8
        '
        Me.TextBox8.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox8.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox8.CanGrow = False
        Me.TextBox8.DataField = "VFD_2"
        Me.TextBox8.Height = 0.2362205!
        Me.TextBox8.Left = 5.255906!
        Me.TextBox8.MultiLine = False
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.OutputFormat = resources.GetString("TextBox8.OutputFormat")
        Me.TextBox8.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox8.Text = "999.999"
        Me.TextBox8.Top = 0!
        Me.TextBox8.Width = 0.3740157!
        '
        'TextBox9
        '
        Me.TextBox9.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox9.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox9.CanGrow = False
        Me.TextBox9.DataField = "VBU_2"
        Me.TextBox9.Height = 0.2362205!
        Me.TextBox9.Left = 5.629921!
        Me.TextBox9.MultiLine = False
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.OutputFormat = resources.GetString("TextBox9.OutputFormat")
        Me.TextBox9.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox9.Text = "999.999"
        Me.TextBox9.Top = 0!
        Me.TextBox9.Width = 0.3740157!
        '
        'TextBox10
        '
        Me.TextBox10.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox10.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox10.CanGrow = False
        Me.TextBox10.DataField = "VBD_2"
        Me.TextBox10.Height = 0.2362205!
        Me.TextBox10.Left = 6.003937!
        Me.TextBox10.MultiLine = False
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.OutputFormat = resources.GetString("TextBox10.OutputFormat")
        Me.TextBox10.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox10.Text = "999.999"
        Me.TextBox10.Top = 0!
        Me.TextBox10.Width = 0.3740157!
        '
        'TextBox11
        '
        Me.TextBox11.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox11.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox11.CanGrow = False
        Me.TextBox11.DataField = "PF_3"
        Me.TextBox11.Height = 0.2362205!
        Me.TextBox11.Left = 6.377953!
        Me.TextBox11.MultiLine = False
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.OutputFormat = resources.GetString("TextBox11.OutputFormat")
        Me.TextBox11.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox11.Text = "999.999"
        Me.TextBox11.Top = 0!
        Me.TextBox11.Width = 0.3740157!
        '
        'TextBox28
        '
        Me.TextBox28.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox28.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox28.CanGrow = False
        Me.TextBox28.DataField = "PB_3"
        Me.TextBox28.Height = 0.2362205!
        Me.TextBox28.Left = 6.751969!
        Me.TextBox28.MultiLine = False
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.OutputFormat = resources.GetString("TextBox28.OutputFormat")
        Me.TextBox28.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox28.Text = "999.999"
        Me.TextBox28.Top = 0!
        Me.TextBox28.Width = 0.3740157!
        '
        'TextBox12
        '
        Me.TextBox12.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox12.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox12.CanGrow = False
        Me.TextBox12.DataField = "VFU_3"
        Me.TextBox12.Height = 0.2362205!
        Me.TextBox12.Left = 7.125985!
        Me.TextBox12.MultiLine = False
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.OutputFormat = resources.GetString("TextBox12.OutputFormat")
        Me.TextBox12.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox12.Text = "999.999"
        Me.TextBox12.Top = 0!
        Me.TextBox12.Width = 0.3740157!
        '
        'TextBox13
        '
        Me.TextBox13.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox13.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox13.CanGrow = False
        Me.TextBox13.DataField = "VFD_3"
        Me.TextBox13.Height = 0.2362205!
        Me.TextBox13.Left = 7.5!
        Me.TextBox13.MultiLine = False
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.OutputFormat = resources.GetString("TextBox13.OutputFormat")
        Me.TextBox13.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox13.Text = "999.999"
        Me.TextBox13.Top = 0!
        Me.TextBox13.Width = 0.3740157!
        '
        'TextBox14
        '
        Me.TextBox14.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox14.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox14.CanGrow = False
        Me.TextBox14.DataField = "VBU_3"
        Me.TextBox14.Height = 0.2362205!
        Me.TextBox14.Left = 7.874016!
        Me.TextBox14.MultiLine = False
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.OutputFormat = resources.GetString("TextBox14.OutputFormat")
        Me.TextBox14.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox14.Text = "999.999"
        Me.TextBox14.Top = 0!
        Me.TextBox14.Width = 0.3740157!
        '
        'TextBox15
        '
        Me.TextBox15.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox15.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox15.CanGrow = False
        Me.TextBox15.DataField = "VBD_3"
        Me.TextBox15.Height = 0.2362205!
        Me.TextBox15.Left = 8.248032!
        Me.TextBox15.MultiLine = False
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.OutputFormat = resources.GetString("TextBox15.OutputFormat")
        Me.TextBox15.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox15.Text = "999.999"
        Me.TextBox15.Top = 0!
        Me.TextBox15.Width = 0.3740157!
        '
        'TextBox16
        '
        Me.TextBox16.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox16.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox16.CanGrow = False
        Me.TextBox16.DataField = "PF_4"
        Me.TextBox16.Height = 0.2362205!
        Me.TextBox16.Left = 8.622047!
        Me.TextBox16.MultiLine = False
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.OutputFormat = resources.GetString("TextBox16.OutputFormat")
        Me.TextBox16.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox16.Text = "999.999"
        Me.TextBox16.Top = 0!
        Me.TextBox16.Width = 0.3740157!
        '
        'TextBox29
        '
        Me.TextBox29.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox29.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox29.CanGrow = False
        Me.TextBox29.DataField = "PB_4"
        Me.TextBox29.Height = 0.2362205!
        Me.TextBox29.Left = 8.996063!
        Me.TextBox29.MultiLine = False
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.OutputFormat = resources.GetString("TextBox29.OutputFormat")
        Me.TextBox29.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox29.Text = "999.999"
        Me.TextBox29.Top = 0!
        Me.TextBox29.Width = 0.3740157!
        '
        'TextBox17
        '
        Me.TextBox17.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox17.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox17.CanGrow = False
        Me.TextBox17.DataField = "VFU_4"
        Me.TextBox17.Height = 0.2362205!
        Me.TextBox17.Left = 9.370079!
        Me.TextBox17.MultiLine = False
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.OutputFormat = resources.GetString("TextBox17.OutputFormat")
        Me.TextBox17.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox17.Text = "999.999"
        Me.TextBox17.Top = 0!
        Me.TextBox17.Width = 0.3740157!
        '
        'TextBox18
        '
        Me.TextBox18.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox18.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox18.CanGrow = False
        Me.TextBox18.DataField = "VFD_4"
        Me.TextBox18.Height = 0.2362205!
        Me.TextBox18.Left = 9.744095!
        Me.TextBox18.MultiLine = False
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.OutputFormat = resources.GetString("TextBox18.OutputFormat")
        Me.TextBox18.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox18.Text = "999.999"
        Me.TextBox18.Top = 0!
        Me.TextBox18.Width = 0.3740157!
        '
        'TextBox19
        '
        Me.TextBox19.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox19.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox19.CanGrow = False
        Me.TextBox19.DataField = "VBU_4"
        Me.TextBox19.Height = 0.2362205!
        Me.TextBox19.Left = 10.11811!
        Me.TextBox19.MultiLine = False
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.OutputFormat = resources.GetString("TextBox19.OutputFormat")
        Me.TextBox19.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox19.Text = "999.999"
        Me.TextBox19.Top = 0!
        Me.TextBox19.Width = 0.3740157!
        '
        'TextBox20
        '
        Me.TextBox20.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox20.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox20.CanGrow = False
        Me.TextBox20.DataField = "VBD_4"
        Me.TextBox20.Height = 0.2362205!
        Me.TextBox20.Left = 10.49213!
        Me.TextBox20.MultiLine = False
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.OutputFormat = resources.GetString("TextBox20.OutputFormat")
        Me.TextBox20.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox20.Text = "999.999"
        Me.TextBox20.Top = 0!
        Me.TextBox20.Width = 0.3740157!
        '
        'TextBox21
        '
        Me.TextBox21.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox21.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox21.CanGrow = False
        Me.TextBox21.DataField = "PF_5"
        Me.TextBox21.Height = 0.2362205!
        Me.TextBox21.Left = 10.86614!
        Me.TextBox21.MultiLine = False
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.OutputFormat = resources.GetString("TextBox21.OutputFormat")
        Me.TextBox21.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox21.Text = "999.999"
        Me.TextBox21.Top = 0!
        Me.TextBox21.Width = 0.3740157!
        '
        'TextBox30
        '
        Me.TextBox30.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox30.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox30.CanGrow = False
        Me.TextBox30.DataField = "PB_5"
        Me.TextBox30.Height = 0.2362205!
        Me.TextBox30.Left = 11.24016!
        Me.TextBox30.MultiLine = False
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.OutputFormat = resources.GetString("TextBox30.OutputFormat")
        Me.TextBox30.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox30.Text = "999.999"
        Me.TextBox30.Top = 0!
        Me.TextBox30.Width = 0.3740157!
        '
        'TextBox22
        '
        Me.TextBox22.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox22.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox22.CanGrow = False
        Me.TextBox22.DataField = "VFU_5"
        Me.TextBox22.Height = 0.2362205!
        Me.TextBox22.Left = 11.61417!
        Me.TextBox22.MultiLine = False
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.OutputFormat = resources.GetString("TextBox22.OutputFormat")
        Me.TextBox22.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox22.Text = "999.999"
        Me.TextBox22.Top = 0!
        Me.TextBox22.Width = 0.3740157!
        '
        'TextBox23
        '
        Me.TextBox23.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox23.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox23.CanGrow = False
        Me.TextBox23.DataField = "VFD_5"
        Me.TextBox23.Height = 0.2362205!
        Me.TextBox23.Left = 11.98819!
        Me.TextBox23.MultiLine = False
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.OutputFormat = resources.GetString("TextBox23.OutputFormat")
        Me.TextBox23.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox23.Text = "999.999"
        Me.TextBox23.Top = 0!
        Me.TextBox23.Width = 0.3740157!
        '
        'TextBox24
        '
        Me.TextBox24.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox24.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox24.CanGrow = False
        Me.TextBox24.DataField = "VBU_5"
        Me.TextBox24.Height = 0.2362205!
        Me.TextBox24.Left = 12.36221!
        Me.TextBox24.MultiLine = False
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.OutputFormat = resources.GetString("TextBox24.OutputFormat")
        Me.TextBox24.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox24.Text = "999.999"
        Me.TextBox24.Top = 0!
        Me.TextBox24.Width = 0.3740157!
        '
        'TextBox25
        '
        Me.TextBox25.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox25.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox25.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox25.CanGrow = False
        Me.TextBox25.DataField = "VBD_5"
        Me.TextBox25.Height = 0.2362205!
        Me.TextBox25.Left = 12.73622!
        Me.TextBox25.MultiLine = False
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.OutputFormat = resources.GetString("TextBox25.OutputFormat")
        Me.TextBox25.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox25.Text = "999.999"
        Me.TextBox25.Top = 0!
        Me.TextBox25.Width = 0.3740157!
        '
        'TextBox37
        '
        Me.TextBox37.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox37.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox37.CanGrow = False
        Me.TextBox37.DataField = "PF_6"
        Me.TextBox37.Height = 0.2362205!
        Me.TextBox37.Left = 13.11024!
        Me.TextBox37.MultiLine = False
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.OutputFormat = resources.GetString("TextBox37.OutputFormat")
        Me.TextBox37.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox37.Text = "999.999"
        Me.TextBox37.Top = 5.960464E-08!
        Me.TextBox37.Width = 0.3740158!
        '
        'TextBox38
        '
        Me.TextBox38.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox38.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox38.CanGrow = False
        Me.TextBox38.DataField = "PB_6"
        Me.TextBox38.Height = 0.2362205!
        Me.TextBox38.Left = 13.48425!
        Me.TextBox38.MultiLine = False
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.OutputFormat = resources.GetString("TextBox38.OutputFormat")
        Me.TextBox38.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox38.Text = "999.999"
        Me.TextBox38.Top = 5.960464E-08!
        Me.TextBox38.Width = 0.3740158!
        '
        'TextBox39
        '
        Me.TextBox39.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox39.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox39.CanGrow = False
        Me.TextBox39.DataField = "VFU_6"
        Me.TextBox39.Height = 0.2362205!
        Me.TextBox39.Left = 13.85826!
        Me.TextBox39.MultiLine = False
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.OutputFormat = resources.GetString("TextBox39.OutputFormat")
        Me.TextBox39.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox39.Text = "999.999"
        Me.TextBox39.Top = 5.960464E-08!
        Me.TextBox39.Width = 0.3740158!
        '
        'TextBox40
        '
        Me.TextBox40.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox40.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox40.CanGrow = False
        Me.TextBox40.DataField = "VFD_6"
        Me.TextBox40.Height = 0.2362205!
        Me.TextBox40.Left = 14.23228!
        Me.TextBox40.MultiLine = False
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.OutputFormat = resources.GetString("TextBox40.OutputFormat")
        Me.TextBox40.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox40.Text = "999.999"
        Me.TextBox40.Top = 5.960464E-08!
        Me.TextBox40.Width = 0.3740158!
        '
        'TextBox41
        '
        Me.TextBox41.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox41.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox41.CanGrow = False
        Me.TextBox41.DataField = "VBU_6"
        Me.TextBox41.Height = 0.2362205!
        Me.TextBox41.Left = 14.6063!
        Me.TextBox41.MultiLine = False
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.OutputFormat = resources.GetString("TextBox41.OutputFormat")
        Me.TextBox41.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox41.Text = "999.999"
        Me.TextBox41.Top = 5.960464E-08!
        Me.TextBox41.Width = 0.3740158!
        '
        'TextBox42
        '
        Me.TextBox42.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox42.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox42.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox42.CanGrow = False
        Me.TextBox42.DataField = "VBD_6"
        Me.TextBox42.Height = 0.2362205!
        Me.TextBox42.Left = 14.98032!
        Me.TextBox42.MultiLine = False
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.OutputFormat = resources.GetString("TextBox42.OutputFormat")
        Me.TextBox42.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" & _
    "ht; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox42.Text = "999.999"
        Me.TextBox42.Top = 0!
        Me.TextBox42.Width = 0.3740158!
        '
        'TextBoxBikou
        '
        Me.TextBoxBikou.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.CanGrow = False
        Me.TextBoxBikou.Height = 0.5905512!
        Me.TextBoxBikou.Left = 0.07874008!
        Me.TextBoxBikou.Name = "TextBoxBikou"
        Me.TextBoxBikou.Padding = New GrapeCity.ActiveReports.PaddingEx(5, 5, 0, 0)
        Me.TextBoxBikou.Style = "font-family: メイリオ; font-size: 6.75pt; text-align: left; vertical-align: top; ddo-ch" & _
    "ar-set: 128"
        Me.TextBoxBikou.Text = "備考" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※ 腕金形状が「舟形」である場合、節点１(先端)へ振り分け" & _
    "られた荷重は1/2ずつ若(F)、老(B)が受け持ちます。"
        Me.TextBoxBikou.Top = 0.2362205!
        Me.TextBoxBikou.Width = 15.27559!
        '
        'GroupHeader2
        '
        Me.GroupHeader2.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label14, Me.Label20, Me.Label26, Me.Label32, Me.Label42, Me.Label10, Me.Label11, Me.Label12, Me.Label13, Me.Label15, Me.Label43, Me.Label16, Me.Label17, Me.Label18, Me.Label19, Me.Label21, Me.Label44, Me.Label22, Me.Label23, Me.Label24, Me.Label25, Me.Label27, Me.Label41, Me.Label28, Me.Label29, Me.Label30, Me.Label31, Me.Label33, Me.Label40, Me.Label34, Me.Label35, Me.Label36, Me.Label37, Me.Label45, Me.Label46, Me.Label47, Me.Label48, Me.Label49, Me.Label50, Me.Label51, Me.LabelSubTitle1})
        Me.GroupHeader2.Height = 0.9133859!
        Me.GroupHeader2.Name = "GroupHeader2"
        '
        'GroupFooter2
        '
        Me.GroupFooter2.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label38, Me.TextBox1, Me.TextBox26, Me.TextBox2, Me.TextBox3, Me.TextBox4, Me.TextBox5, Me.TextBox6, Me.TextBox27, Me.TextBox7, Me.TextBox8, Me.TextBox9, Me.TextBox10, Me.TextBox11, Me.TextBox28, Me.TextBox12, Me.TextBox13, Me.TextBox14, Me.TextBox15, Me.TextBox16, Me.TextBox29, Me.TextBox17, Me.TextBox18, Me.TextBox19, Me.TextBox20, Me.TextBox21, Me.TextBox30, Me.TextBox22, Me.TextBox23, Me.TextBox24, Me.TextBox25, Me.TextBox37, Me.TextBox38, Me.TextBox39, Me.TextBox40, Me.TextBox41, Me.TextBox42, Me.TextBoxBikou})
        Me.GroupFooter2.Height = 0.9055118!
        Me.GroupFooter2.Name = "GroupFooter2"
        '
        'Z01R03_3
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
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
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter2)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; color: Black; fo" & _
            "nt-family: ""ＭＳ ゴシック""; ddo-char-set: 186; font-size: 8pt", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; font-family: ""メイリオ""; ddo-char-set: 186", "He" & _
            "ading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold; font-style: inherit; font-family: ""メイリオ""; ddo" & _
            "-char-set: 186", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-weight: bold; font-family: ""メイリオ""; ddo-char-set: 186; font-size: 8pt", "Heading3" & _
            "", "Normal"))
        CType(Me.LabelReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxKentouKasho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPutDateTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPointName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxKajuShubetsuName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxJointPointName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxKaju, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHanryokuK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPF_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPB_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFU_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFD_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBU_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBD_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPF_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPB_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFU_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFD_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBU_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBD_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPF_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPB_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFU_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFD_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBU_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBD_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPF_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPB_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFU_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFD_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBU_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBD_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPF_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPB_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFU_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFD_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBU_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBD_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPF_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPB_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFU_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFD_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBU_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBD_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPageNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelSubTitle2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelSubTitle1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBikou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub


End Class
