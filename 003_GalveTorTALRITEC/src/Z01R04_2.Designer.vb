Partial Public Class Z01R04_2
    Inherits GrapeCity.ActiveReports.SectionReport

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Z01R04_2))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.LabelReportTitle = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBoxKentouKasho = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPutDateTime = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.LabelSubTitle1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.TextBoxDummy1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxBuzaiNo = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label41 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label42 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBoxHFC_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHFC_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHFC_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHFC_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHFC_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHBC_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHBC_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHBC_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHBC_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHBC_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHFC_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHBC_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHFT_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHFT_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHFT_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHFT_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHFT_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHBT_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHBT_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHBT_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHBT_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHBT_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHFT_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHBT_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPFC_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPFC_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPFC_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPFC_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPFC_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPBC_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPBC_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPBC_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPBC_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPBC_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPFC_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPBC_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPFT_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPFT_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPFT_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPFT_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPFT_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPBT_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPBT_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPBT_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPBT_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPBT_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPFT_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPBT_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFC_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBC_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFC_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFC_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFC_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFC_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBC_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBC_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBC_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBC_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFC_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBC_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFT_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFT_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFT_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFT_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFT_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBT_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBT_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBT_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBT_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBT_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFT_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBT_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxSum_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxSum_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxSum_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxSum_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxShubetsuKbName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.TextBoxPageNo = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label23 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label38 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label22 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label29 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label30 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label31 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label49 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label55 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label61 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label32 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label33 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label34 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label35 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label36 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label50 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label51 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label52 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label53 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label54 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label56 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label57 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label58 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label59 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label60 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label62 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label63 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label64 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label65 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label66 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label80 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label83 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label84 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.TextBoxBikou = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.GroupHeader2 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.GroupFooter2 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        CType(Me.LabelReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxKentouKasho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPutDateTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelSubTitle1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxDummy1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBuzaiNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHFC_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHFC_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHFC_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHFC_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHFC_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHBC_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHBC_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHBC_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHBC_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHBC_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHFC_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHBC_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHFT_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHFT_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHFT_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHFT_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHFT_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHBT_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHBT_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHBT_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHBT_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHBT_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHFT_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHBT_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPFC_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPFC_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPFC_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPFC_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPFC_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPBC_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPBC_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPBC_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPBC_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPBC_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPFC_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPBC_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPFT_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPFT_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPFT_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPFT_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPFT_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPBT_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPBT_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPBT_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPBT_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPBT_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPFT_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPBT_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFC_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBC_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFC_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFC_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFC_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFC_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBC_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBC_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBC_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBC_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFC_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBC_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFT_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFT_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFT_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFT_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFT_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBT_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBT_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBT_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBT_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBT_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFT_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBT_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSum_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSum_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSum_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSum_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxShubetsuKbName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPageNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label83, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label84, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBikou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.LabelReportTitle, Me.Label1, Me.TextBoxKentouKasho, Me.TextBoxPutDateTime, Me.Label24, Me.LabelSubTitle1})
        Me.PageHeader.Height = 0.9015748!
        Me.PageHeader.Name = "PageHeader"
        '
        'LabelReportTitle
        '
        Me.LabelReportTitle.Height = 0.3149606!
        Me.LabelReportTitle.HyperLink = Nothing
        Me.LabelReportTitle.Left = 0.07874016!
        Me.LabelReportTitle.Name = "LabelReportTitle"
        Me.LabelReportTitle.Style = "font-family: メイリオ; font-size: 9.75pt; ddo-char-set: 128"
        Me.LabelReportTitle.Text = "{0}．腕金応力表"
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
        Me.TextBoxKentouKasho.Left = 0.8661418!
        Me.TextBoxKentouKasho.MultiLine = False
        Me.TextBoxKentouKasho.Name = "TextBoxKentouKasho"
        Me.TextBoxKentouKasho.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 0, 0)
        Me.TextBoxKentouKasho.Style = "font-family: メイリオ; font-size: 9.75pt; ddo-char-set: 128"
        Me.TextBoxKentouKasho.Text = "L側（左）:【 1L 】　C:【 C1アーム 】"
        Me.TextBoxKentouKasho.Top = 0.6299213!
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
        Me.TextBoxPutDateTime.Top = 0.0!
        Me.TextBoxPutDateTime.Width = 1.181102!
        '
        'Label24
        '
        Me.Label24.Height = 0.1968504!
        Me.Label24.HyperLink = Nothing
        Me.Label24.Left = 13.85827!
        Me.Label24.Name = "Label24"
        Me.Label24.Style = "font-size: 8.25pt; font-weight: normal; text-align: right; vertical-align: middl" & _
    "e; ddo-char-set: 128"
        Me.Label24.Text = "DateTime:"
        Me.Label24.Top = 0.0!
        Me.Label24.Width = 0.6299213!
        '
        'LabelSubTitle1
        '
        Me.LabelSubTitle1.Height = 0.3149606!
        Me.LabelSubTitle1.HyperLink = Nothing
        Me.LabelSubTitle1.Left = 0.07874016!
        Me.LabelSubTitle1.Name = "LabelSubTitle1"
        Me.LabelSubTitle1.Style = "font-family: メイリオ; font-size: 9.75pt; ddo-char-set: 128"
        Me.LabelSubTitle1.Text = "{0}－２．応力集計表"
        Me.LabelSubTitle1.Top = 0.3149607!
        Me.LabelSubTitle1.Width = 1.968504!
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxDummy1, Me.TextBoxBuzaiNo, Me.Label41, Me.Label42, Me.TextBoxHFC_1, Me.TextBoxHFC_2, Me.TextBoxHFC_3, Me.TextBoxHFC_4, Me.TextBoxHFC_5, Me.TextBoxHBC_1, Me.TextBoxHBC_2, Me.TextBoxHBC_3, Me.TextBoxHBC_4, Me.TextBoxHBC_5, Me.TextBoxHFC_6, Me.TextBoxHBC_6, Me.TextBoxHFT_1, Me.TextBoxHFT_2, Me.TextBoxHFT_3, Me.TextBoxHFT_4, Me.TextBoxHFT_5, Me.TextBoxHBT_1, Me.TextBoxHBT_2, Me.TextBoxHBT_3, Me.TextBoxHBT_4, Me.TextBoxHBT_5, Me.TextBoxHFT_6, Me.TextBoxHBT_6, Me.TextBoxPFC_1, Me.TextBoxPFC_2, Me.TextBoxPFC_3, Me.TextBoxPFC_4, Me.TextBoxPFC_5, Me.TextBoxPBC_1, Me.TextBoxPBC_2, Me.TextBoxPBC_3, Me.TextBoxPBC_4, Me.TextBoxPBC_5, Me.TextBoxPFC_6, Me.TextBoxPBC_6, Me.TextBoxPFT_1, Me.TextBoxPFT_2, Me.TextBoxPFT_3, Me.TextBoxPFT_4, Me.TextBoxPFT_5, Me.TextBoxPBT_1, Me.TextBoxPBT_2, Me.TextBoxPBT_3, Me.TextBoxPBT_4, Me.TextBoxPBT_5, Me.TextBoxPFT_6, Me.TextBoxPBT_6, Me.TextBoxVFC_1, Me.TextBoxVBC_1, Me.TextBoxVFC_2, Me.TextBoxVFC_3, Me.TextBoxVFC_4, Me.TextBoxVFC_5, Me.TextBoxVBC_2, Me.TextBoxVBC_3, Me.TextBoxVBC_4, Me.TextBoxVBC_5, Me.TextBoxVFC_6, Me.TextBoxVBC_6, Me.TextBoxVFT_1, Me.TextBoxVFT_2, Me.TextBoxVFT_3, Me.TextBoxVFT_4, Me.TextBoxVFT_5, Me.TextBoxVBT_1, Me.TextBoxVBT_2, Me.TextBoxVBT_3, Me.TextBoxVBT_4, Me.TextBoxVBT_5, Me.TextBoxVFT_6, Me.TextBoxVBT_6, Me.TextBoxSum_1, Me.TextBoxSum_2, Me.TextBoxSum_3, Me.TextBoxSum_4})
        Me.Detail.Height = 0.3937008!
        Me.Detail.Name = "Detail"
        '
        'TextBoxDummy1
        '
        Me.TextBoxDummy1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDummy1.CanGrow = False
        Me.TextBoxDummy1.Height = 0.3937008!
        Me.TextBoxDummy1.Left = 0.07874014!
        Me.TextBoxDummy1.MultiLine = False
        Me.TextBoxDummy1.Name = "TextBoxDummy1"
        Me.TextBoxDummy1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxDummy1.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: center; vertical-align: middle; " & _
    "ddo-char-set: 128"
        Me.TextBoxDummy1.Text = Nothing
        Me.TextBoxDummy1.Top = 0.0!
        Me.TextBoxDummy1.Width = 0.433071!
        '
        'TextBoxBuzaiNo
        '
        Me.TextBoxBuzaiNo.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzaiNo.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzaiNo.CanGrow = False
        Me.TextBoxBuzaiNo.Height = 0.3937008!
        Me.TextBoxBuzaiNo.Left = 0.5118111!
        Me.TextBoxBuzaiNo.Name = "TextBoxBuzaiNo"
        Me.TextBoxBuzaiNo.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxBuzaiNo.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: center; vertical-align: middle; " & _
    "ddo-char-set: 128"
        Me.TextBoxBuzaiNo.Text = "1-2"
        Me.TextBoxBuzaiNo.Top = 0.0!
        Me.TextBoxBuzaiNo.Width = 0.3937008!
        '
        'Label41
        '
        Me.Label41.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label41.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label41.Height = 0.1968504!
        Me.Label41.HyperLink = Nothing
        Me.Label41.Left = 0.9055119!
        Me.Label41.Name = "Label41"
        Me.Label41.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label41.Text = "F"
        Me.Label41.Top = 0.0!
        Me.Label41.Width = 0.2755905!
        '
        'Label42
        '
        Me.Label42.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label42.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.Label42.Height = 0.1968504!
        Me.Label42.HyperLink = Nothing
        Me.Label42.Left = 0.9055119!
        Me.Label42.Name = "Label42"
        Me.Label42.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label42.Text = "B"
        Me.Label42.Top = 0.1968504!
        Me.Label42.Width = 0.2755905!
        '
        'TextBoxHFC_1
        '
        Me.TextBoxHFC_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_1.CanGrow = False
        Me.TextBoxHFC_1.Height = 0.1968504!
        Me.TextBoxHFC_1.Left = 1.181102!
        Me.TextBoxHFC_1.MultiLine = False
        Me.TextBoxHFC_1.Name = "TextBoxHFC_1"
        Me.TextBoxHFC_1.OutputFormat = resources.GetString("TextBoxHFC_1.OutputFormat")
        Me.TextBoxHFC_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFC_1.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; " & _
    "ddo-char-set: 128"
        Me.TextBoxHFC_1.Text = "-999.9"
        Me.TextBoxHFC_1.Top = 0.0!
        Me.TextBoxHFC_1.Width = 0.3543307!
        '
        'TextBoxHFC_2
        '
        Me.TextBoxHFC_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_2.CanGrow = False
        Me.TextBoxHFC_2.Height = 0.1968504!
        Me.TextBoxHFC_2.Left = 1.535433!
        Me.TextBoxHFC_2.MultiLine = False
        Me.TextBoxHFC_2.Name = "TextBoxHFC_2"
        Me.TextBoxHFC_2.OutputFormat = resources.GetString("TextBoxHFC_2.OutputFormat")
        Me.TextBoxHFC_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFC_2.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; " & _
    "ddo-char-set: 128"
        Me.TextBoxHFC_2.Text = "-999.9"
        Me.TextBoxHFC_2.Top = 0.0!
        Me.TextBoxHFC_2.Width = 0.3543305!
        '
        'TextBoxHFC_3
        '
        Me.TextBoxHFC_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_3.CanGrow = False
        Me.TextBoxHFC_3.Height = 0.1968504!
        Me.TextBoxHFC_3.Left = 1.889763!
        Me.TextBoxHFC_3.MultiLine = False
        Me.TextBoxHFC_3.Name = "TextBoxHFC_3"
        Me.TextBoxHFC_3.OutputFormat = resources.GetString("TextBoxHFC_3.OutputFormat")
        Me.TextBoxHFC_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFC_3.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; " & _
    "ddo-char-set: 128"
        Me.TextBoxHFC_3.Text = "-999.9"
        Me.TextBoxHFC_3.Top = 0.0!
        Me.TextBoxHFC_3.Width = 0.354331!
        '
        'TextBoxHFC_4
        '
        Me.TextBoxHFC_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_4.CanGrow = False
        Me.TextBoxHFC_4.Height = 0.1968504!
        Me.TextBoxHFC_4.Left = 2.244094!
        Me.TextBoxHFC_4.MultiLine = False
        Me.TextBoxHFC_4.Name = "TextBoxHFC_4"
        Me.TextBoxHFC_4.OutputFormat = resources.GetString("TextBoxHFC_4.OutputFormat")
        Me.TextBoxHFC_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFC_4.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; " & _
    "ddo-char-set: 128"
        Me.TextBoxHFC_4.Text = "-999.9"
        Me.TextBoxHFC_4.Top = 0.0!
        Me.TextBoxHFC_4.Width = 0.3543305!
        '
        'TextBoxHFC_5
        '
        Me.TextBoxHFC_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_5.CanGrow = False
        Me.TextBoxHFC_5.Height = 0.1968504!
        Me.TextBoxHFC_5.Left = 2.598425!
        Me.TextBoxHFC_5.MultiLine = False
        Me.TextBoxHFC_5.Name = "TextBoxHFC_5"
        Me.TextBoxHFC_5.OutputFormat = resources.GetString("TextBoxHFC_5.OutputFormat")
        Me.TextBoxHFC_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFC_5.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; " & _
    "ddo-char-set: 128"
        Me.TextBoxHFC_5.Text = "-999.9"
        Me.TextBoxHFC_5.Top = 0.0!
        Me.TextBoxHFC_5.Width = 0.3543305!
        '
        'TextBoxHBC_1
        '
        Me.TextBoxHBC_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBC_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBC_1.CanGrow = False
        Me.TextBoxHBC_1.Height = 0.1968504!
        Me.TextBoxHBC_1.Left = 1.181102!
        Me.TextBoxHBC_1.MultiLine = False
        Me.TextBoxHBC_1.Name = "TextBoxHBC_1"
        Me.TextBoxHBC_1.OutputFormat = resources.GetString("TextBoxHBC_1.OutputFormat")
        Me.TextBoxHBC_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBC_1.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; " & _
    "ddo-char-set: 128"
        Me.TextBoxHBC_1.Text = "-999.9"
        Me.TextBoxHBC_1.Top = 0.1968504!
        Me.TextBoxHBC_1.Width = 0.354331!
        '
        'TextBoxHBC_2
        '
        Me.TextBoxHBC_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBC_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBC_2.CanGrow = False
        Me.TextBoxHBC_2.Height = 0.1968504!
        Me.TextBoxHBC_2.Left = 1.535433!
        Me.TextBoxHBC_2.MultiLine = False
        Me.TextBoxHBC_2.Name = "TextBoxHBC_2"
        Me.TextBoxHBC_2.OutputFormat = resources.GetString("TextBoxHBC_2.OutputFormat")
        Me.TextBoxHBC_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBC_2.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; " & _
    "ddo-char-set: 128"
        Me.TextBoxHBC_2.Text = "-999.9"
        Me.TextBoxHBC_2.Top = 0.1968504!
        Me.TextBoxHBC_2.Width = 0.354331!
        '
        'TextBoxHBC_3
        '
        Me.TextBoxHBC_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBC_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBC_3.CanGrow = False
        Me.TextBoxHBC_3.Height = 0.1968504!
        Me.TextBoxHBC_3.Left = 1.889764!
        Me.TextBoxHBC_3.MultiLine = False
        Me.TextBoxHBC_3.Name = "TextBoxHBC_3"
        Me.TextBoxHBC_3.OutputFormat = resources.GetString("TextBoxHBC_3.OutputFormat")
        Me.TextBoxHBC_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBC_3.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; " & _
    "ddo-char-set: 128"
        Me.TextBoxHBC_3.Text = "-999.9"
        Me.TextBoxHBC_3.Top = 0.1968504!
        Me.TextBoxHBC_3.Width = 0.354331!
        '
        'TextBoxHBC_4
        '
        Me.TextBoxHBC_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBC_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBC_4.CanGrow = False
        Me.TextBoxHBC_4.Height = 0.1968504!
        Me.TextBoxHBC_4.Left = 2.244094!
        Me.TextBoxHBC_4.MultiLine = False
        Me.TextBoxHBC_4.Name = "TextBoxHBC_4"
        Me.TextBoxHBC_4.OutputFormat = resources.GetString("TextBoxHBC_4.OutputFormat")
        Me.TextBoxHBC_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBC_4.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; " & _
    "ddo-char-set: 128"
        Me.TextBoxHBC_4.Text = "-999.9"
        Me.TextBoxHBC_4.Top = 0.1968504!
        Me.TextBoxHBC_4.Width = 0.354331!
        '
        'TextBoxHBC_5
        '
        Me.TextBoxHBC_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBC_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBC_5.CanGrow = False
        Me.TextBoxHBC_5.Height = 0.1968504!
        Me.TextBoxHBC_5.Left = 2.598425!
        Me.TextBoxHBC_5.MultiLine = False
        Me.TextBoxHBC_5.Name = "TextBoxHBC_5"
        Me.TextBoxHBC_5.OutputFormat = resources.GetString("TextBoxHBC_5.OutputFormat")
        Me.TextBoxHBC_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBC_5.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; " & _
    "ddo-char-set: 128"
        Me.TextBoxHBC_5.Text = "-999.9"
        Me.TextBoxHBC_5.Top = 0.1968504!
        Me.TextBoxHBC_5.Width = 0.354331!
        '
        'TextBoxHFC_6
        '
        Me.TextBoxHFC_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_6.CanGrow = False
        Me.TextBoxHFC_6.Height = 0.1968504!
        Me.TextBoxHFC_6.Left = 2.952756!
        Me.TextBoxHFC_6.MultiLine = False
        Me.TextBoxHFC_6.Name = "TextBoxHFC_6"
        Me.TextBoxHFC_6.OutputFormat = resources.GetString("TextBoxHFC_6.OutputFormat")
        Me.TextBoxHFC_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFC_6.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; " & _
    "ddo-char-set: 128"
        Me.TextBoxHFC_6.Text = "-999.9"
        Me.TextBoxHFC_6.Top = 0.0!
        Me.TextBoxHFC_6.Width = 0.3543305!
        '
        'TextBoxHBC_6
        '
        Me.TextBoxHBC_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBC_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBC_6.CanGrow = False
        Me.TextBoxHBC_6.Height = 0.1968504!
        Me.TextBoxHBC_6.Left = 2.952756!
        Me.TextBoxHBC_6.MultiLine = False
        Me.TextBoxHBC_6.Name = "TextBoxHBC_6"
        Me.TextBoxHBC_6.OutputFormat = resources.GetString("TextBoxHBC_6.OutputFormat")
        Me.TextBoxHBC_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBC_6.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; " & _
    "ddo-char-set: 128"
        Me.TextBoxHBC_6.Text = "-999.9"
        Me.TextBoxHBC_6.Top = 0.1968504!
        Me.TextBoxHBC_6.Width = 0.354331!
        '
        'TextBoxHFT_1
        '
        Me.TextBoxHFT_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_1.CanGrow = False
        Me.TextBoxHFT_1.Height = 0.1968504!
        Me.TextBoxHFT_1.Left = 3.307087!
        Me.TextBoxHFT_1.MultiLine = False
        Me.TextBoxHFT_1.Name = "TextBoxHFT_1"
        Me.TextBoxHFT_1.OutputFormat = resources.GetString("TextBoxHFT_1.OutputFormat")
        Me.TextBoxHFT_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFT_1.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; " & _
    "ddo-char-set: 128"
        Me.TextBoxHFT_1.Text = "-999.9"
        Me.TextBoxHFT_1.Top = 0.0!
        Me.TextBoxHFT_1.Width = 0.3543305!
        '
        'TextBoxHFT_2
        '
        Me.TextBoxHFT_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_2.CanGrow = False
        Me.TextBoxHFT_2.Height = 0.1968504!
        Me.TextBoxHFT_2.Left = 3.661418!
        Me.TextBoxHFT_2.MultiLine = False
        Me.TextBoxHFT_2.Name = "TextBoxHFT_2"
        Me.TextBoxHFT_2.OutputFormat = resources.GetString("TextBoxHFT_2.OutputFormat")
        Me.TextBoxHFT_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFT_2.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; " & _
    "ddo-char-set: 128"
        Me.TextBoxHFT_2.Text = "-999.9"
        Me.TextBoxHFT_2.Top = 0.0!
        Me.TextBoxHFT_2.Width = 0.3543305!
        '
        'TextBoxHFT_3
        '
        Me.TextBoxHFT_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_3.CanGrow = False
        Me.TextBoxHFT_3.Height = 0.1968504!
        Me.TextBoxHFT_3.Left = 4.015748!
        Me.TextBoxHFT_3.MultiLine = False
        Me.TextBoxHFT_3.Name = "TextBoxHFT_3"
        Me.TextBoxHFT_3.OutputFormat = resources.GetString("TextBoxHFT_3.OutputFormat")
        Me.TextBoxHFT_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFT_3.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; " & _
    "ddo-char-set: 128"
        Me.TextBoxHFT_3.Text = "-999.9"
        Me.TextBoxHFT_3.Top = 0.0!
        Me.TextBoxHFT_3.Width = 0.354331!
        '
        'TextBoxHFT_4
        '
        Me.TextBoxHFT_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_4.CanGrow = False
        Me.TextBoxHFT_4.Height = 0.1968504!
        Me.TextBoxHFT_4.Left = 4.370078!
        Me.TextBoxHFT_4.MultiLine = False
        Me.TextBoxHFT_4.Name = "TextBoxHFT_4"
        Me.TextBoxHFT_4.OutputFormat = resources.GetString("TextBoxHFT_4.OutputFormat")
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub
End Class
