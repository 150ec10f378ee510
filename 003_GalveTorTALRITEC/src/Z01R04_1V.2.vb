Option Explicit On

Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

Partial Public Class Z01R04_1V
    Inherits GrapeCity.ActiveReports.SectionReport

    '''<summary>
    '''デザイナで必要です。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Z01R04_1V))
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
        Me.TextBoxPF_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPB_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPF_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPF_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPF_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPF_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPB_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPB_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPB_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPB_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPF_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPB_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFU_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBU_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFU_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFU_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFU_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFU_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBU_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBU_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBU_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBU_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFU_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBU_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFD_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFD_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFD_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFD_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFD_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBD_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBD_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBD_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBD_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBD_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFD_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBD_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.TextBoxPageNo = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label23 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label37 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label43 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label21 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label44 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label38 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label39 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label40 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label22 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label29 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label30 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBoxK_HFC_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_HFC_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_HFC_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_HFC_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_HFC_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_HBC_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_HBC_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_HBC_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_HBC_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_HBC_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label31 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label49 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label55 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label61 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label45 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBoxK_HFC_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_HBC_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label32 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label33 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label34 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label35 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label36 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBoxK_HFT_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_HFT_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_HFT_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_HFT_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_HFT_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_HBT_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_HBT_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_HBT_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_HBT_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_HBT_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label46 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBoxK_HFT_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_HBT_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label50 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBoxK_PF_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_PB_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label51 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label52 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label53 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label54 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBoxK_PF_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_PF_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_PF_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_PF_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_PB_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_PB_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_PB_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_PB_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label47 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBoxK_PF_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_PB_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label56 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label57 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label58 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label59 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label60 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBoxK_VFU_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_VFU_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_VFU_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_VFU_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_VFU_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_VBU_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_VBU_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_VBU_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_VBU_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_VBU_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label48 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBoxK_VFU_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_VBU_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label62 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label63 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label64 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label65 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label66 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBoxK_VFD_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_VFD_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_VFD_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_VFD_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_VFD_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_VBD_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_VBD_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_VBD_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_VBD_4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_VBD_5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label67 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBoxK_VFD_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_VBD_6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.TextBoxBikou = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.GroupHeader2 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.TextBoxShubetsuKbName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.GroupFooter2 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        CType(Me.LabelReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxKentouKasho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPutDateTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelSubTitle1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxDummy1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBuzaiNo, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.TextBoxPF_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPB_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPF_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPF_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPF_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPF_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPB_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPB_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPB_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPB_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPF_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPB_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFU_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBU_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFU_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFU_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFU_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFU_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBU_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBU_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBU_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBU_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFU_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBU_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFD_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFD_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFD_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFD_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFD_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBD_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBD_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBD_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBD_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBD_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFD_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBD_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPageNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_HFC_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_HFC_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_HFC_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_HFC_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_HFC_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_HBC_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_HBC_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_HBC_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_HBC_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_HBC_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_HFC_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_HBC_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_HFT_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_HFT_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_HFT_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_HFT_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_HFT_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_HBT_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_HBT_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_HBT_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_HBT_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_HBT_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_HFT_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_HBT_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_PF_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_PB_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_PF_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_PF_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_PF_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_PF_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_PB_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_PB_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_PB_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_PB_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_PF_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_PB_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_VFU_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_VFU_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_VFU_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_VFU_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_VFU_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_VBU_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_VBU_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_VBU_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_VBU_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_VBU_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_VFU_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_VBU_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_VFD_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_VFD_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_VFD_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_VFD_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_VFD_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_VBD_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_VBD_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_VBD_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_VBD_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_VBD_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_VFD_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_VBD_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBikou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxShubetsuKbName, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TextBoxKentouKasho.Left = 0.8661417!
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
        Me.LabelSubTitle1.Text = "{0}－3．応力表（V吊荷重）"
        Me.LabelSubTitle1.Top = 0.3149606!
        Me.LabelSubTitle1.Width = 1.968504!
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxDummy1, Me.TextBoxBuzaiNo, Me.TextBoxAH_1, Me.TextBoxAH_2, Me.TextBoxAH_3, Me.TextBoxAH_4, Me.TextBoxAH_5, Me.TextBoxAH_6, Me.TextBoxAP_1, Me.TextBoxAP_2, Me.TextBoxAP_3, Me.TextBoxAP_4, Me.TextBoxAP_5, Me.TextBoxAP_6, Me.TextBoxAV_1, Me.TextBoxAV_2, Me.TextBoxAV_3, Me.TextBoxAV_4, Me.TextBoxAV_5, Me.TextBoxAV_6, Me.Label41, Me.Label42, Me.TextBoxHFC_1, Me.TextBoxHFC_2, Me.TextBoxHFC_3, Me.TextBoxHFC_4, Me.TextBoxHFC_5, Me.TextBoxHBC_1, Me.TextBoxHBC_2, Me.TextBoxHBC_3, Me.TextBoxHBC_4, Me.TextBoxHBC_5, Me.TextBoxHFC_6, Me.TextBoxHBC_6, Me.TextBoxHFT_1, Me.TextBoxHFT_2, Me.TextBoxHFT_3, Me.TextBoxHFT_4, Me.TextBoxHFT_5, Me.TextBoxHBT_1, Me.TextBoxHBT_2, Me.TextBoxHBT_3, Me.TextBoxHBT_4, Me.TextBoxHBT_5, Me.TextBoxHFT_6, Me.TextBoxHBT_6, Me.TextBoxPF_1, Me.TextBoxPB_1, Me.TextBoxPF_2, Me.TextBoxPF_3, Me.TextBoxPF_4, Me.TextBoxPF_5, Me.TextBoxPB_2, Me.TextBoxPB_3, Me.TextBoxPB_4, Me.TextBoxPB_5, Me.TextBoxPF_6, Me.TextBoxPB_6, Me.TextBoxVFU_1, Me.TextBoxVBU_1, Me.TextBoxVFU_2, Me.TextBoxVFU_3, Me.TextBoxVFU_4, Me.TextBoxVFU_5, Me.TextBoxVBU_2, Me.TextBoxVBU_3, Me.TextBoxVBU_4, Me.TextBoxVBU_5, Me.TextBoxVFU_6, Me.TextBoxVBU_6, Me.TextBoxVFD_1, Me.TextBoxVFD_2, Me.TextBoxVFD_3, Me.TextBoxVFD_4, Me.TextBoxVFD_5, Me.TextBoxVBD_1, Me.TextBoxVBD_2, Me.TextBoxVBD_3, Me.TextBoxVBD_4, Me.TextBoxVBD_5, Me.TextBoxVFD_6, Me.TextBoxVBD_6})
        Me.Detail.Height = 0.3102362!
        Me.Detail.Name = "Detail"
        '
        'TextBoxDummy1
        '
        Me.TextBoxDummy1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDummy1.CanGrow = False
        Me.TextBoxDummy1.Height = 0.3149606!
        Me.TextBoxDummy1.Left = 0.07874016!
        Me.TextBoxDummy1.MultiLine = False
        Me.TextBoxDummy1.Name = "TextBoxDummy1"
        Me.TextBoxDummy1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxDummy1.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: center; vertical-align: mi" & _
    "ddle; ddo-char-set: 128"
        Me.TextBoxDummy1.Text = Nothing
        Me.TextBoxDummy1.Top = 0.0!
        Me.TextBoxDummy1.Width = 0.4330709!
        '
        'TextBoxBuzaiNo
        '
        Me.TextBoxBuzaiNo.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzaiNo.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzaiNo.CanGrow = False
        Me.TextBoxBuzaiNo.Height = 0.3149606!
        Me.TextBoxBuzaiNo.Left = 0.5118111!
        Me.TextBoxBuzaiNo.Name = "TextBoxBuzaiNo"
        Me.TextBoxBuzaiNo.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxBuzaiNo.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: center; vertical-align: mi" & _
    "ddle; ddo-char-set: 128"
        Me.TextBoxBuzaiNo.Text = "1-2"
        Me.TextBoxBuzaiNo.Top = 0.0!
        Me.TextBoxBuzaiNo.Width = 0.3937007!
        '
        'TextBoxAH_1
        '
        Me.TextBoxAH_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAH_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAH_1.CanGrow = False
        Me.TextBoxAH_1.Height = 0.3149606!
        Me.TextBoxAH_1.Left = 0.9055119!
        Me.TextBoxAH_1.MultiLine = False
        Me.TextBoxAH_1.Name = "TextBoxAH_1"
        Me.TextBoxAH_1.OutputFormat = resources.GetString("TextBoxAH_1.OutputFormat")
        Me.TextBoxAH_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAH_1.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxAH_1.Text = "99.99"
        Me.TextBoxAH_1.Top = 0.0!
        Me.TextBoxAH_1.Width = 0.2559055!
        '
        'TextBoxAH_2
        '
        Me.TextBoxAH_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAH_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAH_2.CanGrow = False
        Me.TextBoxAH_2.Height = 0.3149606!
        Me.TextBoxAH_2.Left = 1.161417!
        Me.TextBoxAH_2.MultiLine = False
        Me.TextBoxAH_2.Name = "TextBoxAH_2"
        Me.TextBoxAH_2.OutputFormat = resources.GetString("TextBoxAH_2.OutputFormat")
        Me.TextBoxAH_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAH_2.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxAH_2.Text = "99.99"
        Me.TextBoxAH_2.Top = 0.0!
        Me.TextBoxAH_2.Width = 0.2559055!
        '
        'TextBoxAH_3
        '
        Me.TextBoxAH_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAH_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAH_3.CanGrow = False
        Me.TextBoxAH_3.Height = 0.3149606!
        Me.TextBoxAH_3.Left = 1.417323!
        Me.TextBoxAH_3.MultiLine = False
        Me.TextBoxAH_3.Name = "TextBoxAH_3"
        Me.TextBoxAH_3.OutputFormat = resources.GetString("TextBoxAH_3.OutputFormat")
        Me.TextBoxAH_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAH_3.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxAH_3.Text = "99.99"
        Me.TextBoxAH_3.Top = 0.0!
        Me.TextBoxAH_3.Width = 0.2559055!
        '
        'TextBoxAH_4
        '
        Me.TextBoxAH_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAH_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAH_4.CanGrow = False
        Me.TextBoxAH_4.Height = 0.3149606!
        Me.TextBoxAH_4.Left = 1.673229!
        Me.TextBoxAH_4.MultiLine = False
        Me.TextBoxAH_4.Name = "TextBoxAH_4"
        Me.TextBoxAH_4.OutputFormat = resources.GetString("TextBoxAH_4.OutputFormat")
        Me.TextBoxAH_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAH_4.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxAH_4.Text = "99.99"
        Me.TextBoxAH_4.Top = 0.0!
        Me.TextBoxAH_4.Width = 0.2559055!
        '
        'TextBoxAH_5
        '
        Me.TextBoxAH_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAH_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAH_5.CanGrow = False
        Me.TextBoxAH_5.Height = 0.3149606!
        Me.TextBoxAH_5.Left = 1.929134!
        Me.TextBoxAH_5.MultiLine = False
        Me.TextBoxAH_5.Name = "TextBoxAH_5"
        Me.TextBoxAH_5.OutputFormat = resources.GetString("TextBoxAH_5.OutputFormat")
        Me.TextBoxAH_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAH_5.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxAH_5.Text = "99.99"
        Me.TextBoxAH_5.Top = 0.0!
        Me.TextBoxAH_5.Width = 0.2559055!
        '
        'TextBoxAH_6
        '
        Me.TextBoxAH_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAH_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAH_6.CanGrow = False
        Me.TextBoxAH_6.Height = 0.3149606!
        Me.TextBoxAH_6.Left = 2.18504!
        Me.TextBoxAH_6.MultiLine = False
        Me.TextBoxAH_6.Name = "TextBoxAH_6"
        Me.TextBoxAH_6.OutputFormat = resources.GetString("TextBoxAH_6.OutputFormat")
        Me.TextBoxAH_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAH_6.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxAH_6.Text = "99.99"
        Me.TextBoxAH_6.Top = 0.0!
        Me.TextBoxAH_6.Width = 0.2559055!
        '
        'TextBoxAP_1
        '
        Me.TextBoxAP_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAP_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAP_1.CanGrow = False
        Me.TextBoxAP_1.Height = 0.3149606!
        Me.TextBoxAP_1.Left = 2.440945!
        Me.TextBoxAP_1.MultiLine = False
        Me.TextBoxAP_1.Name = "TextBoxAP_1"
        Me.TextBoxAP_1.OutputFormat = resources.GetString("TextBoxAP_1.OutputFormat")
        Me.TextBoxAP_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAP_1.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: mid" & _
    "dle; ddo-char-set: 128"
        Me.TextBoxAP_1.Text = "99.99"
        Me.TextBoxAP_1.Top = 0.0!
        Me.TextBoxAP_1.Width = 0.2559055!
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()

    End Sub
End Class
