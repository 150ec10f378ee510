Partial Public Class Z01R07_3Q
    Inherits GrapeCity.ActiveReports.SectionReport

    'メモ: 以下のプロシージャは ActiveReports デザイナで必要です。
    'ActiveReports デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Z01R07_3Q))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.TextBoxPointName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxFBTypeName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxDivLength_LS_P = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxDivLength_ML_P = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_H = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_P = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxK_V = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxM_Mp = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxM_Mv = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxM_SigmaM = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxM_Mh = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxNejiriSendan_Mqp = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxJikuryoku_Nc = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxJikuryoku_Nt = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxNejiriSendan_Mqv = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxBuzaiSize = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxBuzaiZaishitsu = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxBuzaiLength_Lk = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxBuzai_r = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxBuzai_Lk_r = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxBuzai_Omega = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxBuzaiDanmenK = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxBuzaiDanmenseki = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxDanmenA_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxTau_Alpha = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxSigma_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxSigma_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxSigma_3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxSigma_C = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxSigma_T = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxOuryokudo_CaC = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxOuryokudo_CaT = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxDisplaySafe_C = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxDisplaySafe_T = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxStrengeError = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.ReportHeader1 = New GrapeCity.ActiveReports.SectionReportModel.ReportHeader()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label44 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label43 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label23 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label21 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label22 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label29 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label42 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label45 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label30 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label31 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label32 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label33 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label34 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label35 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label36 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label37 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label38 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label39 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label40 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label41 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.ReportFooter1 = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter()
        Me.TextBoxBikou = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label46 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.PictureSigma = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.PictureTau = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.PictureMqv = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.PictureMqp = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        CType(Me.TextBoxPointName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxFBTypeName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxDivLength_LS_P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxDivLength_ML_P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_H, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxK_V, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxM_Mp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxM_Mv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxM_SigmaM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxM_Mh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxNejiriSendan_Mqp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxJikuryoku_Nc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxJikuryoku_Nt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxNejiriSendan_Mqv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBuzaiSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBuzaiZaishitsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBuzaiLength_Lk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBuzai_r, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBuzai_Lk_r, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBuzai_Omega, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBuzaiDanmenK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBuzaiDanmenseki, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxDanmenA_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxTau_Alpha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSigma_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSigma_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSigma_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSigma_C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxSigma_T, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxOuryokudo_CaC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxOuryokudo_CaT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxDisplaySafe_C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxDisplaySafe_T, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxStrengeError, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBikou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureSigma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureTau, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureMqv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureMqp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Height = 0!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxPointName, Me.TextBoxFBTypeName, Me.TextBoxDivLength_LS_P, Me.TextBoxDivLength_ML_P, Me.TextBoxK_H, Me.TextBoxK_P, Me.TextBoxK_V, Me.TextBoxM_Mp, Me.TextBoxM_Mv, Me.TextBoxM_SigmaM, Me.TextBoxM_Mh, Me.TextBoxNejiriSendan_Mqp, Me.TextBoxJikuryoku_Nc, Me.TextBoxJikuryoku_Nt, Me.TextBoxNejiriSendan_Mqv, Me.TextBoxBuzaiSize, Me.TextBoxBuzaiZaishitsu, Me.TextBoxBuzaiLength_Lk, Me.TextBoxBuzai_r, Me.TextBoxBuzai_Lk_r, Me.TextBoxBuzai_Omega, Me.TextBoxBuzaiDanmenK, Me.TextBoxBuzaiDanmenseki, Me.TextBoxDanmenA_2, Me.TextBoxTau_Alpha, Me.TextBoxSigma_1, Me.TextBoxSigma_2, Me.TextBoxSigma_3, Me.TextBoxSigma_C, Me.TextBoxSigma_T, Me.TextBoxOuryokudo_CaC, Me.TextBoxOuryokudo_CaT, Me.TextBoxDisplaySafe_C, Me.TextBoxDisplaySafe_T, Me.TextBoxStrengeError})
        Me.Detail.Height = 0.2362205!
        Me.Detail.Name = "Detail"
        '
        'TextBoxPointName
        '
        Me.TextBoxPointName.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPointName.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPointName.CanGrow = False
        Me.TextBoxPointName.Height = 0.2362205!
        Me.TextBoxPointName.Left = 0.07874018!
        Me.TextBoxPointName.MultiLine = False
        Me.TextBoxPointName.Name = "TextBoxPointName"
        Me.TextBoxPointName.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPointName.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: center; vertical-align: middle; d" & _
    "do-char-set: 128"
        Me.TextBoxPointName.Text = "K1"
        Me.TextBoxPointName.Top = 0!
        Me.TextBoxPointName.Width = 0.3937007!
        '
        'TextBoxFBTypeName
        '
        Me.TextBoxFBTypeName.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxFBTypeName.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxFBTypeName.CanGrow = False
        Me.TextBoxFBTypeName.Height = 0.2362205!
        Me.TextBoxFBTypeName.Left = 0.472441!
        Me.TextBoxFBTypeName.MultiLine = False
        Me.TextBoxFBTypeName.Name = "TextBoxFBTypeName"
        Me.TextBoxFBTypeName.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxFBTypeName.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: center; vertical-align: middle; d" & _
    "do-char-set: 128"
        Me.TextBoxFBTypeName.Text = "若番（F）"
        Me.TextBoxFBTypeName.Top = 0!
        Me.TextBoxFBTypeName.Width = 0.5905511!
        '
        'TextBoxDivLength_LS_P
        '
        Me.TextBoxDivLength_LS_P.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDivLength_LS_P.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDivLength_LS_P.CanGrow = False
        Me.TextBoxDivLength_LS_P.Height = 0.2362205!
        Me.TextBoxDivLength_LS_P.Left = 1.062992!
        Me.TextBoxDivLength_LS_P.MultiLine = False
        Me.TextBoxDivLength_LS_P.Name = "TextBoxDivLength_LS_P"
        Me.TextBoxDivLength_LS_P.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxDivLength_LS_P.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: center; vertical-align: middle; d" & _
    "do-char-set: 128"
        Me.TextBoxDivLength_LS_P.Text = "9999"
        Me.TextBoxDivLength_LS_P.Top = 0!
        Me.TextBoxDivLength_LS_P.Width = 0.4330709!
        '
        'TextBoxDivLength_ML_P
        '
        Me.TextBoxDivLength_ML_P.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDivLength_ML_P.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDivLength_ML_P.CanGrow = False
        Me.TextBoxDivLength_ML_P.Height = 0.2362205!
        Me.TextBoxDivLength_ML_P.Left = 1.496063!
        Me.TextBoxDivLength_ML_P.MultiLine = False
        Me.TextBoxDivLength_ML_P.Name = "TextBoxDivLength_ML_P"
        Me.TextBoxDivLength_ML_P.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxDivLength_ML_P.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: center; vertical-align: middle; d" & _
    "do-char-set: 128"
        Me.TextBoxDivLength_ML_P.Text = "9999"
        Me.TextBoxDivLength_ML_P.Top = 0!
        Me.TextBoxDivLength_ML_P.Width = 0.4330709!
        '
        'TextBoxK_H
        '
        Me.TextBoxK_H.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_H.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_H.CanGrow = False
        Me.TextBoxK_H.Height = 0.2362205!
        Me.TextBoxK_H.Left = 1.929134!
        Me.TextBoxK_H.MultiLine = False
        Me.TextBoxK_H.Name = "TextBoxK_H"
        Me.TextBoxK_H.OutputFormat = resources.GetString("TextBoxK_H.OutputFormat")
        Me.TextBoxK_H.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_H.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxK_H.Text = "-999.99"
        Me.TextBoxK_H.Top = 0!
        Me.TextBoxK_H.Width = 0.4330709!
        '
        'TextBoxK_P
        '
        Me.TextBoxK_P.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_P.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_P.CanGrow = False
        Me.TextBoxK_P.Height = 0.2362205!
        Me.TextBoxK_P.Left = 2.362205!
        Me.TextBoxK_P.MultiLine = False
        Me.TextBoxK_P.Name = "TextBoxK_P"
        Me.TextBoxK_P.OutputFormat = resources.GetString("TextBoxK_P.OutputFormat")
        Me.TextBoxK_P.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_P.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxK_P.Text = "-999.99"
        Me.TextBoxK_P.Top = 0!
        Me.TextBoxK_P.Width = 0.4330709!
        '
        'TextBoxK_V
        '
        Me.TextBoxK_V.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_V.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_V.CanGrow = False
        Me.TextBoxK_V.Height = 0.2362205!
        Me.TextBoxK_V.Left = 2.795276!
        Me.TextBoxK_V.MultiLine = False
        Me.TextBoxK_V.Name = "TextBoxK_V"
        Me.TextBoxK_V.OutputFormat = resources.GetString("TextBoxK_V.OutputFormat")
        Me.TextBoxK_V.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_V.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxK_V.Text = "-999.99"
        Me.TextBoxK_V.Top = 0!
        Me.TextBoxK_V.Width = 0.4330709!
        '
        'TextBoxM_Mp
        '
        Me.TextBoxM_Mp.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxM_Mp.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxM_Mp.CanGrow = False
        Me.TextBoxM_Mp.Height = 0.2362205!
        Me.TextBoxM_Mp.Left = 3.661417!
        Me.TextBoxM_Mp.MultiLine = False
        Me.TextBoxM_Mp.Name = "TextBoxM_Mp"
        Me.TextBoxM_Mp.OutputFormat = resources.GetString("TextBoxM_Mp.OutputFormat")
        Me.TextBoxM_Mp.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxM_Mp.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxM_Mp.Text = "999.999"
        Me.TextBoxM_Mp.Top = 0.00000000372529!
        Me.TextBoxM_Mp.Width = 0.4330709!
        '
        'TextBoxM_Mv
        '
        Me.TextBoxM_Mv.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxM_Mv.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxM_Mv.CanGrow = False
        Me.TextBoxM_Mv.Height = 0.2362205!
        Me.TextBoxM_Mv.Left = 4.094489!
        Me.TextBoxM_Mv.MultiLine = False
        Me.TextBoxM_Mv.Name = "TextBoxM_Mv"
        Me.TextBoxM_Mv.OutputFormat = resources.GetString("TextBoxM_Mv.OutputFormat")
        Me.TextBoxM_Mv.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxM_Mv.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxM_Mv.Text = "999.999"
        Me.TextBoxM_Mv.Top = 0!
        Me.TextBoxM_Mv.Width = 0.4330709!
        '
        'TextBoxM_SigmaM
        '
        Me.TextBoxM_SigmaM.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxM_SigmaM.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxM_SigmaM.CanGrow = False
        Me.TextBoxM_SigmaM.Height = 0.2362205!
        Me.TextBoxM_SigmaM.Left = 4.527559!
        Me.TextBoxM_SigmaM.MultiLine = False
        Me.TextBoxM_SigmaM.Name = "TextBoxM_SigmaM"
        Me.TextBoxM_SigmaM.OutputFormat = resources.GetString("TextBoxM_SigmaM.OutputFormat")
        Me.TextBoxM_SigmaM.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxM_SigmaM.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxM_SigmaM.Text = "99999.999"
        Me.TextBoxM_SigmaM.Top = 0!
        Me.TextBoxM_SigmaM.Width = 0.4330709!
        '
        'TextBoxM_Mh
        '
        Me.TextBoxM_Mh.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxM_Mh.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxM_Mh.CanGrow = False
        Me.TextBoxM_Mh.Height = 0.2362205!
        Me.TextBoxM_Mh.Left = 3.228347!
        Me.TextBoxM_Mh.MultiLine = False
        Me.TextBoxM_Mh.Name = "TextBoxM_Mh"
        Me.TextBoxM_Mh.OutputFormat = resources.GetString("TextBoxM_Mh.OutputFormat")
        Me.TextBoxM_Mh.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxM_Mh.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxM_Mh.Text = "999.999"
        Me.TextBoxM_Mh.Top = 0!
        Me.TextBoxM_Mh.Width = 0.4330709!
        '
        'TextBoxNejiriSendan_Mqp
        '
        Me.TextBoxNejiriSendan_Mqp.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxNejiriSendan_Mqp.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxNejiriSendan_Mqp.CanGrow = False
        Me.TextBoxNejiriSendan_Mqp.Height = 0.2362205!
        Me.TextBoxNejiriSendan_Mqp.Left = 4.96063!
        Me.TextBoxNejiriSendan_Mqp.MultiLine = False
        Me.TextBoxNejiriSendan_Mqp.Name = "TextBoxNejiriSendan_Mqp"
        Me.TextBoxNejiriSendan_Mqp.OutputFormat = resources.GetString("TextBoxNejiriSendan_Mqp.OutputFormat")
        Me.TextBoxNejiriSendan_Mqp.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxNejiriSendan_Mqp.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxNejiriSendan_Mqp.Text = "999.999"
        Me.TextBoxNejiriSendan_Mqp.Top = 0!
        Me.TextBoxNejiriSendan_Mqp.Width = 0.4330709!
        '
        'TextBoxJikuryoku_Nc
        '
        Me.TextBoxJikuryoku_Nc.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxJikuryoku_Nc.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxJikuryoku_Nc.CanGrow = False
        Me.TextBoxJikuryoku_Nc.Height = 0.2362205!
        Me.TextBoxJikuryoku_Nc.Left = 5.826772!
        Me.TextBoxJikuryoku_Nc.MultiLine = False
        Me.TextBoxJikuryoku_Nc.Name = "TextBoxJikuryoku_Nc"
        Me.TextBoxJikuryoku_Nc.OutputFormat = resources.GetString("TextBoxJikuryoku_Nc.OutputFormat")
        Me.TextBoxJikuryoku_Nc.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxJikuryoku_Nc.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxJikuryoku_Nc.Text = "-999.9"
        Me.TextBoxJikuryoku_Nc.Top = 0!
        Me.TextBoxJikuryoku_Nc.Width = 0.4330709!
        '
        'TextBoxJikuryoku_Nt
        '
        Me.TextBoxJikuryoku_Nt.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxJikuryoku_Nt.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxJikuryoku_Nt.CanGrow = False
        Me.TextBoxJikuryoku_Nt.Height = 0.2362205!
        Me.TextBoxJikuryoku_Nt.Left = 6.259843!
        Me.TextBoxJikuryoku_Nt.MultiLine = False
        Me.TextBoxJikuryoku_Nt.Name = "TextBoxJikuryoku_Nt"
        Me.TextBoxJikuryoku_Nt.OutputFormat = resources.GetString("TextBoxJikuryoku_Nt.OutputFormat")
        Me.TextBoxJikuryoku_Nt.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxJikuryoku_Nt.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxJikuryoku_Nt.Text = "-999.9"
        Me.TextBoxJikuryoku_Nt.Top = 0!
        Me.TextBoxJikuryoku_Nt.Width = 0.4330709!
        '
        'TextBoxNejiriSendan_Mqv
        '
        Me.TextBoxNejiriSendan_Mqv.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxNejiriSendan_Mqv.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxNejiriSendan_Mqv.CanGrow = False
        Me.TextBoxNejiriSendan_Mqv.Height = 0.2362205!
        Me.TextBoxNejiriSendan_Mqv.Left = 5.393701!
        Me.TextBoxNejiriSendan_Mqv.MultiLine = False
        Me.TextBoxNejiriSendan_Mqv.Name = "TextBoxNejiriSendan_Mqv"
        Me.TextBoxNejiriSendan_Mqv.OutputFormat = resources.GetString("TextBoxNejiriSendan_Mqv.OutputFormat")
        Me.TextBoxNejiriSendan_Mqv.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxNejiriSendan_Mqv.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxNejiriSendan_Mqv.Text = "999.999"
        Me.TextBoxNejiriSendan_Mqv.Top = 0!
        Me.TextBoxNejiriSendan_Mqv.Width = 0.4330709!
        '
        'TextBoxBuzaiSize
        '
        Me.TextBoxBuzaiSize.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzaiSize.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzaiSize.CanGrow = False
        Me.TextBoxBuzaiSize.Height = 0.2362205!
        Me.TextBoxBuzaiSize.Left = 6.692914!
        Me.TextBoxBuzaiSize.MultiLine = False
        Me.TextBoxBuzaiSize.Name = "TextBoxBuzaiSize"
        Me.TextBoxBuzaiSize.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxBuzaiSize.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: center; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxBuzaiSize.Text = "L150×10"
        Me.TextBoxBuzaiSize.Top = 0!
        Me.TextBoxBuzaiSize.Width = 0.6299207!
        '
        'TextBoxBuzaiZaishitsu
        '
        Me.TextBoxBuzaiZaishitsu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzaiZaishitsu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzaiZaishitsu.CanGrow = False
        Me.TextBoxBuzaiZaishitsu.Height = 0.2362205!
        Me.TextBoxBuzaiZaishitsu.Left = 7.322832!
        Me.TextBoxBuzaiZaishitsu.MultiLine = False
        Me.TextBoxBuzaiZaishitsu.Name = "TextBoxBuzaiZaishitsu"
        Me.TextBoxBuzaiZaishitsu.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxBuzaiZaishitsu.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: center; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxBuzaiZaishitsu.Text = "SS400"
        Me.TextBoxBuzaiZaishitsu.Top = 0!
        Me.TextBoxBuzaiZaishitsu.Width = 0.472441!
        '
        'TextBoxBuzaiLength_Lk
        '
        Me.TextBoxBuzaiLength_Lk.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzaiLength_Lk.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzaiLength_Lk.CanGrow = False
        Me.TextBoxBuzaiLength_Lk.Height = 0.2362205!
        Me.TextBoxBuzaiLength_Lk.Left = 7.795275!
        Me.TextBoxBuzaiLength_Lk.MultiLine = False
        Me.TextBoxBuzaiLength_Lk.Name = "TextBoxBuzaiLength_Lk"
        Me.TextBoxBuzaiLength_Lk.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxBuzaiLength_Lk.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: center; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxBuzaiLength_Lk.Text = "9999"
        Me.TextBoxBuzaiLength_Lk.Top = 0!
        Me.TextBoxBuzaiLength_Lk.Width = 0.3937007!
        '
        'TextBoxBuzai_r
        '
        Me.TextBoxBuzai_r.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzai_r.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzai_r.CanGrow = False
        Me.TextBoxBuzai_r.Height = 0.2362205!
        Me.TextBoxBuzai_r.Left = 8.18897!
        Me.TextBoxBuzai_r.MultiLine = False
        Me.TextBoxBuzai_r.Name = "TextBoxBuzai_r"
        Me.TextBoxBuzai_r.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxBuzai_r.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: center; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxBuzai_r.Text = "99.99"
        Me.TextBoxBuzai_r.Top = 0!
        Me.TextBoxBuzai_r.Width = 0.3937036!
        '
        'TextBoxBuzai_Lk_r
        '
        Me.TextBoxBuzai_Lk_r.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzai_Lk_r.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzai_Lk_r.CanGrow = False
        Me.TextBoxBuzai_Lk_r.Height = 0.2362205!
        Me.TextBoxBuzai_Lk_r.Left = 8.582674!
        Me.TextBoxBuzai_Lk_r.MultiLine = False
        Me.TextBoxBuzai_Lk_r.Name = "TextBoxBuzai_Lk_r"
        Me.TextBoxBuzai_Lk_r.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxBuzai_Lk_r.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: center; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxBuzai_Lk_r.Text = "9999"
        Me.TextBoxBuzai_Lk_r.Top = 0!
        Me.TextBoxBuzai_Lk_r.Width = 0.3937007!
        '
        'TextBoxBuzai_Omega
        '
        Me.TextBoxBuzai_Omega.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzai_Omega.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzai_Omega.CanGrow = False
        Me.TextBoxBuzai_Omega.Height = 0.2362205!
        Me.TextBoxBuzai_Omega.Left = 8.976377!
        Me.TextBoxBuzai_Omega.MultiLine = False
        Me.TextBoxBuzai_Omega.Name = "TextBoxBuzai_Omega"
        Me.TextBoxBuzai_Omega.OutputFormat = resources.GetString("TextBoxBuzai_Omega.OutputFormat")
        Me.TextBoxBuzai_Omega.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxBuzai_Omega.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxBuzai_Omega.Text = "9.99"
        Me.TextBoxBuzai_Omega.Top = 0!
        Me.TextBoxBuzai_Omega.Width = 0.3937003!
        '
        'TextBoxBuzaiDanmenK
        '
        Me.TextBoxBuzaiDanmenK.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzaiDanmenK.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzaiDanmenK.CanGrow = False
        Me.TextBoxBuzaiDanmenK.Height = 0.2362205!
        Me.TextBoxBuzaiDanmenK.Left = 9.370077!
        Me.TextBoxBuzaiDanmenK.MultiLine = False
        Me.TextBoxBuzaiDanmenK.Name = "TextBoxBuzaiDanmenK"
        Me.TextBoxBuzaiDanmenK.OutputFormat = resources.GetString("TextBoxBuzaiDanmenK.OutputFormat")
        Me.TextBoxBuzaiDanmenK.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxBuzaiDanmenK.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxBuzaiDanmenK.Text = "99.99"
        Me.TextBoxBuzaiDanmenK.Top = 0!
        Me.TextBoxBuzaiDanmenK.Width = 0.3937013!
        '
        'TextBoxBuzaiDanmenseki
        '
        Me.TextBoxBuzaiDanmenseki.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzaiDanmenseki.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBuzaiDanmenseki.CanGrow = False
        Me.TextBoxBuzaiDanmenseki.Height = 0.2362205!
        Me.TextBoxBuzaiDanmenseki.Left = 9.763779!
        Me.TextBoxBuzaiDanmenseki.MultiLine = False
        Me.TextBoxBuzaiDanmenseki.Name = "TextBoxBuzaiDanmenseki"
        Me.TextBoxBuzaiDanmenseki.OutputFormat = resources.GetString("TextBoxBuzaiDanmenseki.OutputFormat")
        Me.TextBoxBuzaiDanmenseki.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxBuzaiDanmenseki.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxBuzaiDanmenseki.Text = "99.99"
        Me.TextBoxBuzaiDanmenseki.Top = 0!
        Me.TextBoxBuzaiDanmenseki.Width = 0.3937003!
        '
        'TextBoxDanmenA_2
        '
        Me.TextBoxDanmenA_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDanmenA_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDanmenA_2.CanGrow = False
        Me.TextBoxDanmenA_2.Height = 0.2362205!
        Me.TextBoxDanmenA_2.Left = 10.15748!
        Me.TextBoxDanmenA_2.MultiLine = False
        Me.TextBoxDanmenA_2.Name = "TextBoxDanmenA_2"
        Me.TextBoxDanmenA_2.OutputFormat = resources.GetString("TextBoxDanmenA_2.OutputFormat")
        Me.TextBoxDanmenA_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxDanmenA_2.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxDanmenA_2.Text = "99.99"
        Me.TextBoxDanmenA_2.Top = 0!
        Me.TextBoxDanmenA_2.Width = 0.3937003!
        '
        'TextBoxTau_Alpha
        '
        Me.TextBoxTau_Alpha.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxTau_Alpha.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxTau_Alpha.CanGrow = False
        Me.TextBoxTau_Alpha.Height = 0.2362205!
        Me.TextBoxTau_Alpha.Left = 10.55118!
        Me.TextBoxTau_Alpha.MultiLine = False
        Me.TextBoxTau_Alpha.Name = "TextBoxTau_Alpha"
        Me.TextBoxTau_Alpha.OutputFormat = resources.GetString("TextBoxTau_Alpha.OutputFormat")
        Me.TextBoxTau_Alpha.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxTau_Alpha.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxTau_Alpha.Text = "999.9"
        Me.TextBoxTau_Alpha.Top = 0!
        Me.TextBoxTau_Alpha.Width = 0.4330709!
        '
        'TextBoxSigma_1
        '
        Me.TextBoxSigma_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSigma_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSigma_1.CanGrow = False
        Me.TextBoxSigma_1.Height = 0.2362205!
        Me.TextBoxSigma_1.Left = 10.98425!
        Me.TextBoxSigma_1.MultiLine = False
        Me.TextBoxSigma_1.Name = "TextBoxSigma_1"
        Me.TextBoxSigma_1.OutputFormat = resources.GetString("TextBoxSigma_1.OutputFormat")
        Me.TextBoxSigma_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxSigma_1.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxSigma_1.Text = "999.9"
        Me.TextBoxSigma_1.Top = 0!
        Me.TextBoxSigma_1.Width = 0.4330709!
        '
        'TextBoxSigma_2
        '
        Me.TextBoxSigma_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSigma_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSigma_2.CanGrow = False
        Me.TextBoxSigma_2.Height = 0.2362205!
        Me.TextBoxSigma_2.Left = 11.41732!
        Me.TextBoxSigma_2.MultiLine = False
        Me.TextBoxSigma_2.Name = "TextBoxSigma_2"
        Me.TextBoxSigma_2.OutputFormat = resources.GetString("TextBoxSigma_2.OutputFormat")
        Me.TextBoxSigma_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxSigma_2.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxSigma_2.Text = "999.9"
        Me.TextBoxSigma_2.Top = 0.00000000372529!
        Me.TextBoxSigma_2.Width = 0.4330742!
        '
        'TextBoxSigma_3
        '
        Me.TextBoxSigma_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSigma_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSigma_3.CanGrow = False
        Me.TextBoxSigma_3.Height = 0.2362205!
        Me.TextBoxSigma_3.Left = 11.8504!
        Me.TextBoxSigma_3.MultiLine = False
        Me.TextBoxSigma_3.Name = "TextBoxSigma_3"
        Me.TextBoxSigma_3.OutputFormat = resources.GetString("TextBoxSigma_3.OutputFormat")
        Me.TextBoxSigma_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxSigma_3.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxSigma_3.Text = "999.9"
        Me.TextBoxSigma_3.Top = 0.000000007450581!
        Me.TextBoxSigma_3.Width = 0.4330732!
        '
        'TextBoxSigma_C
        '
        Me.TextBoxSigma_C.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSigma_C.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSigma_C.CanGrow = False
        Me.TextBoxSigma_C.Height = 0.2362205!
        Me.TextBoxSigma_C.Left = 12.28347!
        Me.TextBoxSigma_C.MultiLine = False
        Me.TextBoxSigma_C.Name = "TextBoxSigma_C"
        Me.TextBoxSigma_C.OutputFormat = resources.GetString("TextBoxSigma_C.OutputFormat")
        Me.TextBoxSigma_C.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxSigma_C.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxSigma_C.Text = "999.9"
        Me.TextBoxSigma_C.Top = 0.000000007450581!
        Me.TextBoxSigma_C.Width = 0.4330704!
        '
        'TextBoxSigma_T
        '
        Me.TextBoxSigma_T.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSigma_T.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSigma_T.CanGrow = False
        Me.TextBoxSigma_T.Height = 0.2362205!
        Me.TextBoxSigma_T.Left = 12.71654!
        Me.TextBoxSigma_T.MultiLine = False
        Me.TextBoxSigma_T.Name = "TextBoxSigma_T"
        Me.TextBoxSigma_T.OutputFormat = resources.GetString("TextBoxSigma_T.OutputFormat")
        Me.TextBoxSigma_T.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxSigma_T.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxSigma_T.Text = "999.9"
        Me.TextBoxSigma_T.Top = 0.000000007450581!
        Me.TextBoxSigma_T.Width = 0.433077!
        '
        'TextBoxOuryokudo_CaC
        '
        Me.TextBoxOuryokudo_CaC.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxOuryokudo_CaC.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxOuryokudo_CaC.CanGrow = False
        Me.TextBoxOuryokudo_CaC.Height = 0.2362205!
        Me.TextBoxOuryokudo_CaC.Left = 13.14961!
        Me.TextBoxOuryokudo_CaC.MultiLine = False
        Me.TextBoxOuryokudo_CaC.Name = "TextBoxOuryokudo_CaC"
        Me.TextBoxOuryokudo_CaC.OutputFormat = resources.GetString("TextBoxOuryokudo_CaC.OutputFormat")
        Me.TextBoxOuryokudo_CaC.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxOuryokudo_CaC.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxOuryokudo_CaC.Text = "999.9"
        Me.TextBoxOuryokudo_CaC.Top = 0!
        Me.TextBoxOuryokudo_CaC.Width = 0.4330747!
        '
        'TextBoxOuryokudo_CaT
        '
        Me.TextBoxOuryokudo_CaT.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxOuryokudo_CaT.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxOuryokudo_CaT.CanGrow = False
        Me.TextBoxOuryokudo_CaT.Height = 0.2362205!
        Me.TextBoxOuryokudo_CaT.Left = 13.5827!
        Me.TextBoxOuryokudo_CaT.MultiLine = False
        Me.TextBoxOuryokudo_CaT.Name = "TextBoxOuryokudo_CaT"
        Me.TextBoxOuryokudo_CaT.OutputFormat = resources.GetString("TextBoxOuryokudo_CaT.OutputFormat")
        Me.TextBoxOuryokudo_CaT.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxOuryokudo_CaT.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxOuryokudo_CaT.Text = "999.9"
        Me.TextBoxOuryokudo_CaT.Top = -0.0000000000000002220446!
        Me.TextBoxOuryokudo_CaT.Width = 0.4330738!
        '
        'TextBoxDisplaySafe_C
        '
        Me.TextBoxDisplaySafe_C.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDisplaySafe_C.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDisplaySafe_C.CanGrow = False
        Me.TextBoxDisplaySafe_C.Height = 0.2362205!
        Me.TextBoxDisplaySafe_C.Left = 14.01576!
        Me.TextBoxDisplaySafe_C.MultiLine = False
        Me.TextBoxDisplaySafe_C.Name = "TextBoxDisplaySafe_C"
        Me.TextBoxDisplaySafe_C.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxDisplaySafe_C.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxDisplaySafe_C.Text = "9.99"
        Me.TextBoxDisplaySafe_C.Top = 0.00000000372529!
        Me.TextBoxDisplaySafe_C.Width = 0.4330633!
        '
        'TextBoxDisplaySafe_T
        '
        Me.TextBoxDisplaySafe_T.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDisplaySafe_T.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxDisplaySafe_T.CanGrow = False
        Me.TextBoxDisplaySafe_T.Height = 0.2362205!
        Me.TextBoxDisplaySafe_T.Left = 14.44882!
        Me.TextBoxDisplaySafe_T.MultiLine = False
        Me.TextBoxDisplaySafe_T.Name = "TextBoxDisplaySafe_T"
        Me.TextBoxDisplaySafe_T.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxDisplaySafe_T.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo" & _
    "-char-set: 128"
        Me.TextBoxDisplaySafe_T.Text = "999"
        Me.TextBoxDisplaySafe_T.Top = 0!
        Me.TextBoxDisplaySafe_T.Width = 0.4330776!
        '
        'TextBoxStrengeError
        '
        Me.TextBoxStrengeError.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxStrengeError.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxStrengeError.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxStrengeError.CanGrow = False
        Me.TextBoxStrengeError.Height = 0.2362205!
        Me.TextBoxStrengeError.Left = 14.88189!
        Me.TextBoxStrengeError.MultiLine = False
        Me.TextBoxStrengeError.Name = "TextBoxStrengeError"
        Me.TextBoxStrengeError.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxStrengeError.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: center; v" & _
    "ertical-align: middle; ddo-char-set: 128"
        Me.TextBoxStrengeError.Text = "OK or NOT OK"
        Me.TextBoxStrengeError.Top = 0!
        Me.TextBoxStrengeError.Width = 0.7086614!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0!
        Me.PageFooter.Name = "PageFooter"
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label25, Me.Label24, Me.Label1, Me.Label10, Me.Label2, Me.Label3, Me.Label11, Me.Label44, Me.Label5, Me.Label6, Me.Label12, Me.Label4, Me.Label8, Me.Label9, Me.Label14, Me.Label7, Me.Label13, Me.Label43, Me.Label15, Me.Label16, Me.Label17, Me.Label18, Me.Label19, Me.Label23, Me.Label20, Me.Label21, Me.Label22, Me.Label26, Me.Label27, Me.Label28, Me.Label29, Me.Label42, Me.Label45, Me.Label30, Me.Label31, Me.Label32, Me.Label33, Me.Label34, Me.Label35, Me.Label36, Me.Label37, Me.Label38, Me.Label39, Me.Label40, Me.Label41})
        Me.ReportHeader1.Height = 0.8267716!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'Label25
        '
        Me.Label25.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label25.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label25.Height = 0.3937007!
        Me.Label25.HyperLink = Nothing
        Me.Label25.Left = 0.07874012!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label25.Text = "検討位置"
        Me.Label25.Top = 0.03937008!
        Me.Label25.Width = 0.9842521!
        '
        'Label24
        '
        Me.Label24.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label24.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label24.Height = 0.3937007!
        Me.Label24.HyperLink = Nothing
        Me.Label24.Left = 0.07874016!
        Me.Label24.Name = "Label24"
        Me.Label24.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label24.Text = "載荷点"
        Me.Label24.Top = 0.4330709!
        Me.Label24.Width = 0.3937007!
        '
        'Label1
        '
        Me.Label1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label1.Height = 0.3937007!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.472441!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label1.Text = "位置"
        Me.Label1.Top = 0.4330709!
        Me.Label1.Width = 0.5905513!
        '
        'Label10
        '
        Me.Label10.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Height = 0.3937007!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 1.062992!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label10.Text = "寸法" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[cm]"
        Me.Label10.Top = 0.03937008!
        Me.Label10.Width = 0.8661421!
        '
        'Label2
        '
        Me.Label2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Height = 0.3937008!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 1.062992!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label2.Text = "Ls"
        Me.Label2.Top = 0.4330709!
        Me.Label2.Width = 0.4330709!
        '
        'Label3
        '
        Me.Label3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Height = 0.3937008!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 1.496063!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label3.Text = "ML"
        Me.Label3.Top = 0.4330709!
        Me.Label3.Width = 0.4330709!
        '
        'Label11
        '
        Me.Label11.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label11.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label11.Height = 0.3937007!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 1.929134!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label11.Text = "荷重" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kN]"
        Me.Label11.Top = 0.03937008!
        Me.Label11.Width = 1.299212!
        '
        'Label44
        '
        Me.Label44.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label44.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label44.Height = 0.3937008!
        Me.Label44.HyperLink = Nothing
        Me.Label44.Left = 1.929134!
        Me.Label44.Name = "Label44"
        Me.Label44.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label44.Text = "Hc"
        Me.Label44.Top = 0.4330709!
        Me.Label44.Width = 0.4330709!
        '
        'Label5
        '
        Me.Label5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Height = 0.3937008!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 2.362205!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label5.Text = "Pc"
        Me.Label5.Top = 0.4330709!
        Me.Label5.Width = 0.4330709!
        '
        'Label6
        '
        Me.Label6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Height = 0.3937008!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 2.795276!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label6.Text = "Vc"
        Me.Label6.Top = 0.4330709!
        Me.Label6.Width = 0.4330709!
        '
        'Label12
        '
        Me.Label12.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label12.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label12.Height = 0.3937007!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 3.228346!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label12.Text = "荷重モーメント" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kN・cm]"
        Me.Label12.Top = 0.03937011!
        Me.Label12.Width = 1.732284!
        '
        'Label4
        '
        Me.Label4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Height = 0.3937008!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 3.228347!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label4.Text = "Mh"
        Me.Label4.Top = 0.4330709!
        Me.Label4.Width = 0.4330709!
        '
        'Label8
        '
        Me.Label8.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label8.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label8.Height = 0.3937008!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 3.661417!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label8.Text = "Mp"
        Me.Label8.Top = 0.4330709!
        Me.Label8.Width = 0.4330709!
        '
        'Label9
        '
        Me.Label9.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label9.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label9.Height = 0.3937008!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 4.094489!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label9.Text = "Mv"
        Me.Label9.Top = 0.4330709!
        Me.Label9.Width = 0.4330709!
        '
        'Label14
        '
        Me.Label14.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label14.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label14.Height = 0.3937008!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 4.527559!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label14.Text = "ΣM"
        Me.Label14.Top = 0.4330709!
        Me.Label14.Width = 0.4330709!
        '
        'Label7
        '
        Me.Label7.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label7.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label7.Height = 0.3937007!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 4.96063!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label7.Text = "ねじりせん断" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kN・cm]"
        Me.Label7.Top = 0.03937008!
        Me.Label7.Width = 0.8724406!
        '
        'Label13
        '
        Me.Label13.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label13.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label13.Height = 0.3937008!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 4.96063!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label13.Text = "Mqp" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※1"
        Me.Label13.Top = 0.4330709!
        Me.Label13.Width = 0.4330709!
        '
        'Label43
        '
        Me.Label43.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label43.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label43.Height = 0.3937008!
        Me.Label43.HyperLink = Nothing
        Me.Label43.Left = 5.393701!
        Me.Label43.Name = "Label43"
        Me.Label43.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label43.Text = "Mqv" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※2"
        Me.Label43.Top = 0.4330709!
        Me.Label43.Width = 0.4330709!
        '
        'Label15
        '
        Me.Label15.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label15.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label15.Height = 0.3937008!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 5.826772!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label15.Text = "軸力" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kN]"
        Me.Label15.Top = 0.03937008!
        Me.Label15.Width = 0.8661417!
        '
        'Label16
        '
        Me.Label16.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label16.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label16.Height = 0.3937008!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 5.826772!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label16.Text = "Nc"
        Me.Label16.Top = 0.4330709!
        Me.Label16.Width = 0.4330709!
        '
        'Label17
        '
        Me.Label17.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label17.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label17.Height = 0.3937008!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 6.259843!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label17.Text = "Nt"
        Me.Label17.Top = 0.4330709!
        Me.Label17.Width = 0.4330709!
        '
        'Label18
        '
        Me.Label18.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label18.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label18.Height = 0.1968504!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 6.692914!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label18.Text = "部材"
        Me.Label18.Top = 0.03937008!
        Me.Label18.Width = 3.858268!
        '
        'Label19
        '
        Me.Label19.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label19.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label19.Height = 0.5905512!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 6.692914!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label19.Text = "部材サイズ"
        Me.Label19.Top = 0.2362205!
        Me.Label19.Width = 0.6299213!
        '
        'Label23
        '
        Me.Label23.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label23.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label23.Height = 0.5905513!
        Me.Label23.HyperLink = Nothing
        Me.Label23.Left = 7.322835!
        Me.Label23.Name = "Label23"
        Me.Label23.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label23.Text = "材質"
        Me.Label23.Top = 0.2362205!
        Me.Label23.Width = 0.4724407!
        '
        'Label20
        '
        Me.Label20.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label20.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label20.Height = 0.5905512!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 7.795276!
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label20.Text = "部材長" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lk" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[cm]"
        Me.Label20.Top = 0.2362205!
        Me.Label20.Width = 0.3937008!
        '
        'Label21
        '
        Me.Label21.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label21.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label21.Height = 0.5905512!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 8.188977!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label21.Text = "回転" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "半径" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "r" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[c" & _
    "m]"
        Me.Label21.Top = 0.2362205!
        Me.Label21.Width = 0.3937008!
        '
        'Label22
        '
        Me.Label22.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label22.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label22.Height = 0.5905512!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 8.582678!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label22.Text = "Lk/r"
        Me.Label22.Top = 0.2362205!
        Me.Label22.Width = 0.3937008!
        '
        'Label26
        '
        Me.Label26.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label26.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label26.Height = 0.5905512!
        Me.Label26.HyperLink = Nothing
        Me.Label26.Left = 8.976378!
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label26.Text = "座屈" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "係数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ω"
        Me.Label26.Top = 0.2362205!
        Me.Label26.Width = 0.3937008!
        '
        'Label27
        '
        Me.Label27.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label27.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label27.Height = 0.5905512!
        Me.Label27.HyperLink = Nothing
        Me.Label27.Left = 9.370079!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label27.Text = "断面" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "係数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Z " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[cm" & _
    "³]"
        Me.Label27.Top = 0.2362205!
        Me.Label27.Width = 0.3937008!
        '
        'Label28
        '
        Me.Label28.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label28.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label28.Height = 0.5905512!
        Me.Label28.HyperLink = Nothing
        Me.Label28.Left = 9.763781!
        Me.Label28.Name = "Label28"
        Me.Label28.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label28.Text = "断面積" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[cm" & _
    "²]"
        Me.Label28.Top = 0.2362205!
        Me.Label28.Width = 0.3937008!
        '
        'Label29
        '
        Me.Label29.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label29.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label29.Height = 0.5905512!
        Me.Label29.HyperLink = Nothing
        Me.Label29.Left = 10.15748!
        Me.Label29.Name = "Label29"
        Me.Label29.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label29.Text = "断面積" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A´ " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[cm" & _
    "²]"
        Me.Label29.Top = 0.2362205!
        Me.Label29.Width = 0.3937008!
        '
        'Label42
        '
        Me.Label42.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label42.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label42.Height = 0.3937007!
        Me.Label42.HyperLink = Nothing
        Me.Label42.Left = 10.55118!
        Me.Label42.Name = "Label42"
        Me.Label42.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label42.Text = "応力度算出" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kN/cm²]"
        Me.Label42.Top = 0.03937008!
        Me.Label42.Width = 2.598426!
        '
        'Label45
        '
        Me.Label45.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label45.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label45.Height = 0.3937007!
        Me.Label45.HyperLink = Nothing
        Me.Label45.Left = 10.55118!
        Me.Label45.Name = "Label45"
        Me.Label45.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label45.Text = "тa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※3"
        Me.Label45.Top = 0.4330709!
        Me.Label45.Width = 0.4330709!
        '
        'Label30
        '
        Me.Label30.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label30.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label30.Height = 0.3937008!
        Me.Label30.HyperLink = Nothing
        Me.Label30.Left = 10.98425!
        Me.Label30.Name = "Label30"
        Me.Label30.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label30.Text = "σ1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ω・Nc/A"
        Me.Label30.Top = 0.4330709!
        Me.Label30.Width = 0.4330709!
        '
        'Label31
        '
        Me.Label31.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label31.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label31.Height = 0.3937008!
        Me.Label31.HyperLink = Nothing
        Me.Label31.Left = 11.41732!
        Me.Label31.Name = "Label31"
        Me.Label31.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label31.Text = "σ2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nt/A´"
        Me.Label31.Top = 0.4330709!
        Me.Label31.Width = 0.4330709!
        '
        'Label32
        '
        Me.Label32.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label32.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label32.Height = 0.3937008!
        Me.Label32.HyperLink = Nothing
        Me.Label32.Left = 11.85039!
        Me.Label32.Name = "Label32"
        Me.Label32.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label32.Text = "σ3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ΣM/Z"
        Me.Label32.Top = 0.4330709!
        Me.Label32.Width = 0.4330709!
        '
        'Label33
        '
        Me.Label33.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label33.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label33.Height = 0.3937008!
        Me.Label33.HyperLink = Nothing
        Me.Label33.Left = 12.28347!
        Me.Label33.Name = "Label33"
        Me.Label33.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label33.Text = "σc" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※4"
        Me.Label33.Top = 0.4330709!
        Me.Label33.Width = 0.4330709!
        '
        'Label34
        '
        Me.Label34.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label34.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label34.Height = 0.3937008!
        Me.Label34.HyperLink = Nothing
        Me.Label34.Left = 12.71654!
        Me.Label34.Name = "Label34"
        Me.Label34.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label34.Text = "σt" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "σ2+σ3"
        Me.Label34.Top = 0.4330709!
        Me.Label34.Width = 0.4330709!
        '
        'Label35
        '
        Me.Label35.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label35.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label35.Height = 0.3937007!
        Me.Label35.HyperLink = Nothing
        Me.Label35.Left = 13.1496!
        Me.Label35.Name = "Label35"
        Me.Label35.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label35.Text = "許容応力度" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kN/cm²]"
        Me.Label35.Top = 0.03937008!
        Me.Label35.Width = 0.866148!
        '
        'Label36
        '
        Me.Label36.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label36.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label36.Height = 0.3937008!
        Me.Label36.HyperLink = Nothing
        Me.Label36.Left = 13.1496!
        Me.Label36.Name = "Label36"
        Me.Label36.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label36.Text = "σcaC"
        Me.Label36.Top = 0.4330709!
        Me.Label36.Width = 0.4330709!
        '
        'Label37
        '
        Me.Label37.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label37.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label37.Height = 0.3937008!
        Me.Label37.HyperLink = Nothing
        Me.Label37.Left = 13.58267!
        Me.Label37.Name = "Label37"
        Me.Label37.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label37.Text = "σcaT"
        Me.Label37.Top = 0.4330709!
        Me.Label37.Width = 0.4330709!
        '
        'Label38
        '
        Me.Label38.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label38.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label38.Height = 0.3937007!
        Me.Label38.HyperLink = Nothing
        Me.Label38.Left = 14.01575!
        Me.Label38.Name = "Label38"
        Me.Label38.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label38.Text = "裕度"
        Me.Label38.Top = 0.03937009!
        Me.Label38.Width = 0.8661304!
        '
        'Label39
        '
        Me.Label39.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label39.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label39.Height = 0.3937008!
        Me.Label39.HyperLink = Nothing
        Me.Label39.Left = 14.01575!
        Me.Label39.Name = "Label39"
        Me.Label39.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label39.Text = "圧縮" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "σcaC/σc"
        Me.Label39.Top = 0.4330709!
        Me.Label39.Width = 0.4330709!
        '
        'Label40
        '
        Me.Label40.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label40.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label40.Height = 0.3937008!
        Me.Label40.HyperLink = Nothing
        Me.Label40.Left = 14.44881!
        Me.Label40.Name = "Label40"
        Me.Label40.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label40.Text = "引張" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "σcaT/σt"
        Me.Label40.Top = 0.4330709!
        Me.Label40.Width = 0.4330709!
        '
        'Label41
        '
        Me.Label41.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label41.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label41.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label41.Height = 0.7874016!
        Me.Label41.HyperLink = Nothing
        Me.Label41.Left = 14.88189!
        Me.Label41.Name = "Label41"
        Me.Label41.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label41.Text = "判定"
        Me.Label41.Top = 0.03937008!
        Me.Label41.Width = 0.7086614!
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxBikou, Me.PictureSigma, Me.PictureTau, Me.Label46, Me.PictureMqv, Me.PictureMqp})
        Me.ReportFooter1.Height = 1.082284!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'TextBoxBikou
        '
        Me.TextBoxBikou.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.CanGrow = False
        Me.TextBoxBikou.Height = 1.023622!
        Me.TextBoxBikou.Left = 0.07874016!
        Me.TextBoxBikou.Name = "TextBoxBikou"
        Me.TextBoxBikou.Padding = New GrapeCity.ActiveReports.PaddingEx(5, 5, 0, 0)
        Me.TextBoxBikou.Style = "font-family: メイリオ; font-size: 6.75pt; text-align: left; vertical-align: top; ddo-cha" & _
    "r-set: 128"
        Me.TextBoxBikou.Text = "備考" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※1                                    ※2                                                          ※3                                    ※4"
        Me.TextBoxBikou.Top = 0!
        Me.TextBoxBikou.Width = 15.51181!
        '
        'Label46
        '
        Me.Label46.Height = 0.2708662!
        Me.Label46.HyperLink = Nothing
        Me.Label46.Left = 0.3688977!
        Me.Label46.Name = "Label46"
        Me.Label46.Style = "font-family: メイリオ; font-size: 6.75pt; ddo-char-set: 128"
        Me.Label46.Text = "t：山形鋼の板厚" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F：山形鋼のフランジ幅" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label46.Top = 0.6641732!
        Me.Label46.Width = 1.058268!
        '
        'PictureSigma
        '
        Me.PictureSigma.Height = 0.2358268!
        Me.PictureSigma.ImageData = CType(resources.GetObject("PictureSigma.ImageData"), System.IO.Stream)
        Me.PictureSigma.Left = 4.94567!
        Me.PictureSigma.Name = "PictureSigma"
        Me.PictureSigma.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.PictureSigma.Top = 0.2212599!
        Me.PictureSigma.Width = 1.102362!
        '
        'PictureTau
        '
        Me.PictureTau.Height = 0.3444882!
        Me.PictureTau.HyperLink = Nothing
        Me.PictureTau.ImageData = CType(resources.GetObject("PictureTau.ImageData"), System.IO.Stream)
        Me.PictureTau.Left = 3.641732!
        Me.PictureTau.Name = "PictureTau"
        Me.PictureTau.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.PictureTau.Top = 0.2125984!
        Me.PictureTau.Width = 0.8610236!
        '
        'PictureMqv
        '
        Me.PictureMqv.Height = 0.3444882!
        Me.PictureMqv.HyperLink = Nothing
        Me.PictureMqv.ImageData = CType(resources.GetObject("PictureMqv.ImageData"), System.IO.Stream)
        Me.PictureMqv.Left = 1.624016!
        Me.PictureMqv.Name = "PictureMqv"
        Me.PictureMqv.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.PictureMqv.Top = 0.2212599!
        Me.PictureMqv.Width = 1.500787!
        '
        'PictureMqp
        '
        Me.PictureMqp.Height = 0.3444882!
        Me.PictureMqp.HyperLink = Nothing
        Me.PictureMqp.ImageData = CType(resources.GetObject("PictureMqp.ImageData"), System.IO.Stream)
        Me.PictureMqp.Left = 0.3196851!
        Me.PictureMqp.Name = "PictureMqp"
        Me.PictureMqp.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.PictureMqp.Top = 0.2212599!
        Me.PictureMqp.Width = 0.9102361!
        '
        'Z01R07_3Q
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
        Me.PrintWidth = 15.7937!
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; color: Black; font-family:" & _
            " ""ＭＳ ゴシック""; ddo-char-set: 186; font-size: 8pt", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; font-family: ""MS UI Gothic""; ddo-char-set: 128", "He" & _
            "ading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold; font-style: inherit; font-family: ""MS UI Gothic""; ddo-c" & _
            "har-set: 128", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold; ddo-char-set: 128", "Heading3", "Normal"))
        CType(Me.TextBoxPointName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxFBTypeName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxDivLength_LS_P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxDivLength_ML_P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_H, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_V, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxM_Mp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxM_Mv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxM_SigmaM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxM_Mh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxNejiriSendan_Mqp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxJikuryoku_Nc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxJikuryoku_Nt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxNejiriSendan_Mqv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBuzaiSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBuzaiZaishitsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBuzaiLength_Lk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBuzai_r, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBuzai_Lk_r, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBuzai_Omega, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBuzaiDanmenK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBuzaiDanmenseki, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxDanmenA_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxTau_Alpha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSigma_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSigma_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSigma_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSigma_C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSigma_T, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxOuryokudo_CaC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxOuryokudo_CaT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxDisplaySafe_C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxDisplaySafe_T, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxStrengeError, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBikou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureSigma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureTau, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureMqv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureMqp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
