Partial Class Z01R07_2_1
    Inherits GrapeCity.ActiveReports.SectionReport

    'メモ: 以下のプロシージャは ActiveReports デザイナで必要です。
    'デザイナを使用して変更できます。
    'コード エディタを使用して変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Z01R07_2_1))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.TextBoxDivNo = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label33 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBoxHFC_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHFT_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHBC_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHBT_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPFC_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPBC_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPFT_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFC_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPBT_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBC_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFT_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBT_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHFC_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHBC_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHFT_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHBT_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPFC_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPBC_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPFT_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPBT_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFC_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFT_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBC_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBT_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHFC_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHFT_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHBC_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHBT_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPFC_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPBC_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPFT_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPBT_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFC_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFT_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBC_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBT_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHFC_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHFT_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHBC_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHBT_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPFC_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPBC_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPFT_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPBT_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFC_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFT_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBC_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBT_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHFC_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHFT_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHBC_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHBT_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPFC_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPBC_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPFT_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPBT_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFC_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFT_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBC_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBT_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHFC_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHFT_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHBC_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHBT_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPFC_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPBC_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPFT_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPBT_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFC_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFT_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBC_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBT_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxSum_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxSum_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxSum_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxSum_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.ReportHeader1 = New GrapeCity.ActiveReports.SectionReportModel.ReportHeader()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label54 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label21 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label22 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label23 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label29 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label30 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label31 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label32 = New GrapeCity.ActiveReports.SectionReportModel.Label()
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
        Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label34 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label35 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label36 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label37 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label38 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label39 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label40 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label41 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label42 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label43 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label44 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label45 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label46 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label47 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label48 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label49 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label50 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label51 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label52 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label53 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label55 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label56 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label57 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label58 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label59 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label60 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label61 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label62 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label63 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label64 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label84 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label87 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label88 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.ReportFooter1 = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter()
        Me.TextBoxBikou = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        CType(Me.TextBoxDivNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHFC_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHFT_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHBC_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHBT_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPFC_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPBC_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPFT_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFC_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPBT_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBC_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFT_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBT_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHFC_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHBC_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHFT_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHBT_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPFC_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPBC_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPFT_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPBT_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFC_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFT_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBC_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBT_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHFC_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHFT_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHBC_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHBT_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPFC_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPBC_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPFT_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPBT_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFC_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFT_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBC_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBT_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHFC_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHFT_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHBC_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHBT_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPFC_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPBC_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPFT_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPBT_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFC_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFT_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBC_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBT_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHFC_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHFT_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHBC_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHBT_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPFC_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPBC_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPFT_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPBT_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFC_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFT_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBC_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBT_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHFC_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHFT_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHBC_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHBT_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPFC_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPBC_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPFT_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPBT_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFC_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFT_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBC_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBT_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSum_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSum_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSum_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSum_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label84, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label87, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label88, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBikou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxDivNo, Me.Label28, Me.Label33, Me.TextBoxHFC_1, Me.TextBoxHFT_1, Me.TextBoxHBC_1, Me.TextBoxHBT_1, Me.TextBoxPFC_1, Me.TextBoxPBC_1, Me.TextBoxPFT_1, Me.TextBoxVFC_1, Me.TextBoxPBT_1, Me.TextBoxVBC_1, Me.TextBoxVFT_1, Me.TextBoxVBT_1, Me.TextBoxHFC_2, Me.TextBoxHBC_2, Me.TextBoxHFT_2, Me.TextBoxHBT_2, Me.TextBoxPFC_2, Me.TextBoxPBC_2, Me.TextBoxPFT_2, Me.TextBoxPBT_2, Me.TextBoxVFC_2, Me.TextBoxVFT_2, Me.TextBoxVBC_2, Me.TextBoxVBT_2, Me.TextBoxHFC_3, Me.TextBoxHFT_3, Me.TextBoxHBC_3, Me.TextBoxHBT_3, Me.TextBoxPFC_3, Me.TextBoxPBC_3, Me.TextBoxPFT_3, Me.TextBoxPBT_3, Me.TextBoxVFC_3, Me.TextBoxVFT_3, Me.TextBoxVBC_3, Me.TextBoxVBT_3, Me.TextBoxHFC_4, Me.TextBoxHFT_4, Me.TextBoxHBC_4, Me.TextBoxHBT_4, Me.TextBoxPFC_4, Me.TextBoxPBC_4, Me.TextBoxPFT_4, Me.TextBoxPBT_4, Me.TextBoxVFC_4, Me.TextBoxVFT_4, Me.TextBoxVBC_4, Me.TextBoxVBT_4, Me.TextBoxHFC_5, Me.TextBoxHFT_5, Me.TextBoxHBC_5, Me.TextBoxHBT_5, Me.TextBoxPFC_5, Me.TextBoxPBC_5, Me.TextBoxPFT_5, Me.TextBoxPBT_5, Me.TextBoxVFC_5, Me.TextBoxVFT_5, Me.TextBoxVBC_5, Me.TextBoxVBT_5, Me.TextBoxHFC_6, Me.TextBoxHFT_6, Me.TextBoxHBC_6, Me.TextBoxHBT_6, Me.TextBoxPFC_6, Me.TextBoxPBC_6, Me.TextBoxPFT_6, Me.TextBoxPBT_6, Me.TextBoxVFC_6, Me.TextBoxVFT_6, Me.TextBoxVBC_6, Me.TextBoxVBT_6, Me.TextBoxSum_1, Me.TextBoxSum_2, Me.TextBoxSum_3, Me.TextBoxSum_4})
        Me.Detail.Height = 0.3937009!
        Me.Detail.Name = "Detail"
        '
        'TextBoxDivNo
        '
        Me.TextBoxDivNo.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDivNo.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDivNo.CanGrow = False
        Me.TextBoxDivNo.Height = 0.3937009!
        Me.TextBoxDivNo.Left = 0.0787406!
        Me.TextBoxDivNo.MultiLine = False
        Me.TextBoxDivNo.Name = "TextBoxDivNo"
        Me.TextBoxDivNo.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxDivNo.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: center; vertical-align: middle; ddo-c" & _
    "har-set: 128"
        Me.TextBoxDivNo.Text = "1"
        Me.TextBoxDivNo.Top = -5.960464E-08!
        Me.TextBoxDivNo.Width = 0.2755905!
        '
        'Label28
        '
        Me.Label28.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label28.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label28.Height = 0.1968504!
        Me.Label28.HyperLink = Nothing
        Me.Label28.Left = 0.3543305!
        Me.Label28.Name = "Label28"
        Me.Label28.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-al" & _
    "ign: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label28.Text = "F"
        Me.Label28.Top = 0.0!
        Me.Label28.Width = 0.2755905!
        '
        'Label33
        '
        Me.Label33.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label33.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.Label33.Height = 0.1968504!
        Me.Label33.HyperLink = Nothing
        Me.Label33.Left = 0.3543307!
        Me.Label33.Name = "Label33"
        Me.Label33.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-al" & _
    "ign: center; vertical-align: middle; ddo-char-set: 128"
        Me.Label33.Text = "B"
        Me.Label33.Top = 0.1968504!
        Me.Label33.Width = 0.2755905!
        '
        'TextBoxHFC_1
        '
        Me.TextBoxHFC_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_1.CanGrow = False
        Me.TextBoxHFC_1.Height = 0.1968504!
        Me.TextBoxHFC_1.Left = 0.6299211!
        Me.TextBoxHFC_1.MultiLine = False
        Me.TextBoxHFC_1.Name = "TextBoxHFC_1"
        Me.TextBoxHFC_1.OutputFormat = resources.GetString("TextBoxHFC_1.OutputFormat")
        Me.TextBoxHFC_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFC_1.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: mi" & _
    "ddle; ddo-char-set: 128"
        Me.TextBoxHFC_1.Text = "-999.9"
        Me.TextBoxHFC_1.Top = 0.0!
        Me.TextBoxHFC_1.Width = 0.3543307!
        '
        'TextBoxHFT_1
        '
        Me.TextBoxHFT_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_1.CanGrow = False
        Me.TextBoxHFT_1.Height = 0.1968504!
        Me.TextBoxHFT_1.Left = 0.9842511!
        Me.TextBoxHFT_1.MultiLine = False
        Me.TextBoxHFT_1.Name = "TextBoxHFT_1"
        Me.TextBoxHFT_1.OutputFormat = resources.GetString("TextBoxHFT_1.OutputFormat")
        Me.TextBoxHFT_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFT_1.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: mi" & _
    "ddle; ddo-char-set: 128"
        Me.TextBoxHFT_1.Text = "-999.9"
        Me.TextBoxHFT_1.Top = 5.960464E-08!
        Me.TextBoxHFT_1.Width = 0.3543305!
        '
        'TextBoxHBC_1
        '
        Me.TextBoxHBC_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBC_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBC_1.CanGrow = False
        Me.TextBoxHBC_1.Height = 0.1968504!
        Me.TextBoxHBC_1.Left = 0.6299213!
        Me.TextBoxHBC_1.MultiLine = False
        Me.TextBoxHBC_1.Name = "TextBoxHBC_1"
        Me.TextBoxHBC_1.OutputFormat = resources.GetString("TextBoxHBC_1.OutputFormat")
        Me.TextBoxHBC_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBC_1.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: mi" & _
    "ddle; ddo-char-set: 128"
        Me.TextBoxHBC_1.Text = "-999.9"
        Me.TextBoxHBC_1.Top = 0.1968504!
        Me.TextBoxHBC_1.Width = 0.3543307!
        '
        'TextBoxHBT_1
        '
        Me.TextBoxHBT_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBT_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBT_1.CanGrow = False
        Me.TextBoxHBT_1.Height = 0.1968504!
        Me.TextBoxHBT_1.Left = 0.9842513!
        Me.TextBoxHBT_1.MultiLine = False
        Me.TextBoxHBT_1.Name = "TextBoxHBT_1"
        Me.TextBoxHBT_1.OutputFormat = resources.GetString("TextBoxHBT_1.OutputFormat")
        Me.TextBoxHBT_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBT_1.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: mi" & _
    "ddle; ddo-char-set: 128"
        Me.TextBoxHBT_1.Text = "-999.9"
        Me.TextBoxHBT_1.Top = 0.1968504!
        Me.TextBoxHBT_1.Width = 0.3543307!
        '
        'TextBoxPFC_1
        '
        Me.TextBoxPFC_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPFC_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPFC_1.CanGrow = False
        Me.TextBoxPFC_1.Height = 0.1968504!
        Me.TextBoxPFC_1.Left = 1.338582!
        Me.TextBoxPFC_1.MultiLine = False
        Me.TextBoxPFC_1.Name = "TextBoxPFC_1"
        Me.TextBoxPFC_1.OutputFormat = resources.GetString("TextBoxPFC_1.OutputFormat")
        Me.TextBoxPFC_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPFC_1.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: mi" & _
    "ddle; ddo-char-set: 128"
        Me.TextBoxPFC_1.Text = "-999.9"
        Me.TextBoxPFC_1.Top = 0.0!
        Me.TextBoxPFC_1.Width = 0.3543307!
        '
        'TextBoxPBC_1
        '
        Me.TextBoxPBC_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPBC_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxPBC_1.CanGrow = False
        Me.TextBoxPBC_1.Height = 0.1968504!
        Me.TextBoxPBC_1.Left = 1.338583!
        Me.TextBoxPBC_1.MultiLine = False
        Me.TextBoxPBC_1.Name = "TextBoxPBC_1"
        Me.TextBoxPBC_1.OutputFormat = resources.GetString("TextBoxPBC_1.OutputFormat")
        Me.TextBoxPBC_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPBC_1.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: mi" & _
    "ddle; ddo-char-set: 128"
        Me.TextBoxPBC_1.Text = "-999.9"
        Me.TextBoxPBC_1.Top = 0.1968504!
        Me.TextBoxPBC_1.Width = 0.3543307!
        '
        'TextBoxPFT_1
        '
        Me.TextBoxPFT_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPFT_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPFT_1.CanGrow = False
        Me.TextBoxPFT_1.Height = 0.1968504!
        Me.TextBoxPFT_1.Left = 1.692913!
        Me.TextBoxPFT_1.MultiLine = False
        Me.TextBoxPFT_1.Name = "TextBoxPFT_1"
        Me.TextBoxPFT_1.OutputFormat = resources.GetString("TextBoxPFT_1.OutputFormat")
        Me.TextBoxPFT_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPFT_1.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: mi" & _
    "ddle; ddo-char-set: 128"
        Me.TextBoxPFT_1.Text = "-999.9"
        Me.TextBoxPFT_1.Top = 0.0!
        Me.TextBoxPFT_1.Width = 0.3543307!
        '
        'TextBoxVFC_1
        '
        Me.TextBoxVFC_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFC_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFC_1.CanGrow = False
        Me.TextBoxVFC_1.Height = 0.1968504!
        Me.TextBoxVFC_1.Left = 2.047245!
        Me.TextBoxVFC_1.MultiLine = False
        Me.TextBoxVFC_1.Name = "TextBoxVFC_1"
        Me.TextBoxVFC_1.OutputFormat = resources.GetString("TextBoxVFC_1.OutputFormat")
        Me.TextBoxVFC_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFC_1.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: mi" & _
    "ddle; ddo-char-set: 128"
        Me.TextBoxVFC_1.Text = "-999.9"
        Me.TextBoxVFC_1.Top = 0.0!
        Me.TextBoxVFC_1.Width = 0.3543307!
        '
        'TextBoxPBT_1
        '
        Me.TextBoxPBT_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPBT_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxPBT_1.CanGrow = False
        Me.TextBoxPBT_1.Height = 0.1968504!
        Me.TextBoxPBT_1.Left = 1.692914!
        Me.TextBoxPBT_1.MultiLine = False
        Me.TextBoxPBT_1.Name = "TextBoxPBT_1"
        Me.TextBoxPBT_1.OutputFormat = resources.GetString("TextBoxPBT_1.OutputFormat")
        Me.TextBoxPBT_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPBT_1.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: mi" & _
    "ddle; ddo-char-set: 128"
        Me.TextBoxPBT_1.Text = "-999.9"
        Me.TextBoxPBT_1.Top = 0.1968504!
        Me.TextBoxPBT_1.Width = 0.3543307!
        '
        'TextBoxVBC_1
        '
        Me.TextBoxVBC_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBC_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBC_1.CanGrow = False
        Me.TextBoxVBC_1.Height = 0.1968504!
        Me.TextBoxVBC_1.Left = 2.047247!
        Me.TextBoxVBC_1.MultiLine = False
        Me.TextBoxVBC_1.Name = "TextBoxVBC_1"
        Me.TextBoxVBC_1.OutputFormat = resources.GetString("TextBoxVBC_1.OutputFormat")
        Me.TextBoxVBC_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBC_1.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: mi" & _
    "ddle; ddo-char-set: 128"
        Me.TextBoxVBC_1.Text = "-999.9"
        Me.TextBoxVBC_1.Top = 0.1968504!
        Me.TextBoxVBC_1.Width = 0.3543307!
        '
        'TextBoxVFT_1
        '
        Me.TextBoxVFT_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFT_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFT_1.CanGrow = False
        Me.TextBoxVFT_1.Height = 0.1968504!
        Me.TextBoxVFT_1.Left = 2.401575!
        Me.TextBoxVFT_1.MultiLine = False
        Me.TextBoxVFT_1.Name = "TextBoxVFT_1"
        Me.TextBoxVFT_1.OutputFormat = resources.GetString("TextBoxVFT_1.OutputFormat")
        Me.TextBoxVFT_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFT_1.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: mi" & _
    "ddle; ddo-char-set: 128"
        Me.TextBoxVFT_1.Text = "-999.9"
        Me.TextBoxVFT_1.Top = 0.0!
        Me.TextBoxVFT_1.Width = 0.3543307!
        '
        'TextBoxVBT_1
        '
        Me.TextBoxVBT_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBT_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBT_1.CanGrow = False
        Me.TextBoxVBT_1.Height = 0.1968504!
        Me.TextBoxVBT_1.Left = 2.401575!
        Me.TextBoxVBT_1.MultiLine = False
        Me.TextBoxVBT_1.Name = "TextBoxVBT_1"
        Me.TextBoxVBT_1.OutputFormat = resources.GetString("TextBoxVBT_1.OutputFormat")
        Me.TextBoxVBT_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBT_1.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: mi" & _
    "ddle; ddo-char-set: 128"
        Me.TextBoxVBT_1.Text = "-999.9"
        Me.TextBoxVBT_1.Top = 0.1968504!
        Me.TextBoxVBT_1.Width = 0.3543307!
        '
        'TextBoxHFC_2
        '
        Me.TextBoxHFC_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_2.CanGrow = False
        Me.TextBoxHFC_2.Height = 0.1968504!
        Me.TextBoxHFC_2.Left = 2.755906!
        Me.TextBoxHFC_2.MultiLine = False
        Me.TextBoxHFC_2.Name = "TextBoxHFC_2"
        Me.TextBoxHFC_2.OutputFormat = resources.GetString("TextBoxHFC_2.OutputFormat")
        Me.TextBoxHFC_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFC_2.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: mi" & _
    "ddle; ddo-char-set: 128"
        Me.TextBoxHFC_2.Text = "-999.9"
        Me.TextBoxHFC_2.Top = 0.0!
        Me.TextBoxHFC_2.Width = 0.3543307!
        '
        'TextBoxHBC_2
        '
        Me.TextBoxHBC_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBC_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBC_2.CanGrow = False
        Me.TextBoxHBC_2.Height = 0.1968504!
        Me.TextBoxHBC_2.Left = 2.755906!
        Me.TextBoxHBC_2.MultiLine = False
        Me.TextBoxHBC_2.Name = "TextBoxHBC_2"
        Me.TextBoxHBC_2.OutputFormat = resources.GetString("TextBoxHBC_2.OutputFormat")
        Me.TextBoxHBC_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBC_2.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: mi" & _
    "ddle; ddo-char-set: 128"
        Me.TextBoxHBC_2.Text = "-999.9"
        Me.TextBoxHBC_2.Top = 0.1968504!
        Me.TextBoxHBC_2.Width = 0.3543307!
        '
        'TextBoxHFT_2
        '
        Me.TextBoxHFT_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_2.CanGrow = False
        Me.TextBoxHFT_2.Height = 0.1968504!
        Me.TextBoxHFT_2.Left = 3.110236!
        Me.TextBoxHFT_2.MultiLine = False
        Me.TextBoxHFT_2.Name = "TextBoxHFT_2"
        Me.TextBoxHFT_2.OutputFormat = resources.GetString("TextBoxHFT_2.OutputFormat")
        Me.TextBoxHFT_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFT_2.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: mi" & _
    "ddle; ddo-char-set: 128"
        Me.TextBoxHFT_2.Text = "-999.9"
        Me.TextBoxHFT_2.Top = 5.960464E-08!
        Me.TextBoxHFT_2.Width = 0.3543307!
        '
        'TextBoxHBT_2
        '
        Me.TextBoxHBT_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBT_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBT_2.CanGrow = False
        Me.TextBoxHBT_2.Height = 0.1968504!
        Me.TextBoxHBT_2.Left = 3.110238!
        Me.TextBoxHBT_2.MultiLine = False
        Me.TextBoxHBT_2.Name = "TextBoxHBT_2"
        Me.TextBoxHBT_2.OutputFormat = resources.GetString("TextBoxHBT_2.OutputFormat")
        Me.TextBoxHBT_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBT_2.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: mi" & _
    "ddle; ddo-char-set: 128"
        Me.TextBoxHBT_2.Text = "-999.9"
        Me.TextBoxHBT_2.Top = 0.1968504!
        Me.TextBoxHBT_2.Width = 0.3543307!
        '
        'TextBoxPFC_2
        '
        Me.TextBoxPFC_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPFC_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPFC_2.CanGrow = False
        Me.TextBoxPFC_2.Height = 0.1968504!
        Me.TextBoxPFC_2.Left = 3.464567!
        Me.TextBoxPFC_2.MultiLine = False
        Me.TextBoxPFC_2.Name = "TextBoxPFC_2"
        Me.TextBoxPFC_2.OutputFormat = resources.GetString("TextBoxPFC_2.OutputFormat")
        Me.TextBoxPFC_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPFC_2.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: mi" & _
    "ddle; ddo-char-set: 128"
        Me.TextBoxPFC_2.Text = "-999.9"
        Me.TextBoxPFC_2.Top = 0.0!
        Me.TextBoxPFC_2.Width = 0.3543307!
        '
        'TextBoxPBC_2
        '
        Me.TextBoxPBC_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPBC_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxPBC_2.CanGrow = False
        Me.TextBoxPBC_2.Height = 0.1968504!
        Me.TextBoxPBC_2.Left = 3.464565!
        Me.TextBoxPBC_2.MultiLine = False
        Me.TextBoxPBC_2.Name = "TextBoxPBC_2"
        Me.TextBoxPBC_2.OutputFormat = resources.GetString("TextBoxPBC_2.OutputFormat")
        Me.TextBoxPBC_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPBC_2.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: mi" & _
    "ddle; ddo-char-set: 128"
        Me.TextBoxPBC_2.Text = "-999.9"
        Me.TextBoxPBC_2.Top = 0.1968504!
        Me.TextBoxPBC_2.Width = 0.3543307!
        '
        'TextBoxPFT_2
        '
        Me.TextBoxPFT_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPFT_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPFT_2.CanGrow = False
        Me.TextBoxPFT_2.Height = 0.1968504!
        Me.TextBoxPFT_2.Left = 3.818897!
        Me.TextBoxPFT_2.MultiLine = False
        Me.TextBoxPFT_2.Name = "TextBoxPFT_2"
        Me.TextBoxPFT_2.OutputFormat = resources.GetString("TextBoxPFT_2.OutputFormat")
        Me.TextBoxPFT_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPFT_2.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: mi" & _
    "ddle; ddo-char-set: 128"
        Me.TextBoxPFT_2.Text = "-999.9"
        Me.TextBoxPFT_2.Top = 0.0!
        Me.TextBoxPFT_2.Width = 0.3543307!
        '
        'TextBoxPBT_2
        '
        Me.TextBoxPBT_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPBT_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxPBT_2.CanGrow = False
        Me.TextBoxPBT_2.Height = 0.1968504!
        Me.TextBoxPBT_2.Left = 3.818895!
        Me.TextBoxPBT_2.MultiLine = False
        Me.TextBoxPBT_2.Name = "TextBoxPBT_2"
        Me.TextBoxPBT_2.OutputFormat = resources.GetString("TextBoxPBT_2.OutputFormat")
        Me.TextBoxPBT_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPBT_2.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: mi" & _
    "ddle; ddo-char-set: 128"
        Me.TextBoxPBT_2.Text = "-999.9"
        Me.TextBoxPBT_2.Top = 0.1968504!
        Me.TextBoxPBT_2.Width = 0.3543307!
        '
        'TextBoxVFC_2
        '
        Me.TextBoxVFC_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
