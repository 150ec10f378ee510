Partial Public Class Z01R07_2_1
    Inherits GrapeCity.ActiveReports.SectionReport

#Region "レポートデザイナーで生成されたコード"

    'メモ: 以下のプロシージャはレポート デザイナーで必要です。
    'レポート デザイナーを使用して変更できます。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Z01R07_2_1))
        Me.TextBoxHBT_6.Left = 11.61418!
        Me.TextBoxHBT_6.MultiLine = False
        Me.TextBoxHBT_6.Name = "TextBoxHBT_6"
        Me.TextBoxHBT_6.OutputFormat = resources.GetString("TextBoxHBT_6.OutputFormat")
        Me.TextBoxHBT_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBT_6.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle;" &
    " ddo-char-set: 128"
        Me.TextBoxHBT_6.Text = "-999.9"
        Me.TextBoxHBT_6.Top = 0.1968504!
        Me.TextBoxHBT_6.Width = 0.3543307!
        '
        'TextBoxPFC_6
        '
        Me.TextBoxPFC_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPFC_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPFC_6.CanGrow = False
        Me.TextBoxPFC_6.Height = 0.1968502!
        Me.TextBoxPFC_6.Left = 11.9685!
        Me.TextBoxPFC_6.MultiLine = False
        Me.TextBoxPFC_6.Name = "TextBoxPFC_6"
        Me.TextBoxPFC_6.OutputFormat = resources.GetString("TextBoxPFC_6.OutputFormat")
        Me.TextBoxPFC_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPFC_6.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle;" &
    " ddo-char-set: 128"
        Me.TextBoxPFC_6.Text = "-999.9"
        Me.TextBoxPFC_6.Top = 7.450581E-09!
        Me.TextBoxPFC_6.Width = 0.3543307!
        '
        'TextBoxPBC_6
        '
        Me.TextBoxPBC_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPBC_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxPBC_6.CanGrow = False
        Me.TextBoxPBC_6.Height = 0.1968502!
        Me.TextBoxPBC_6.Left = 11.9685!
        Me.TextBoxPBC_6.MultiLine = False
        Me.TextBoxPBC_6.Name = "TextBoxPBC_6"
        Me.TextBoxPBC_6.OutputFormat = resources.GetString("TextBoxPBC_6.OutputFormat")
        Me.TextBoxPBC_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPBC_6.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle;" &
    " ddo-char-set: 128"
        Me.TextBoxPBC_6.Text = "-999.9"
        Me.TextBoxPBC_6.Top = 0.1968504!
        Me.TextBoxPBC_6.Width = 0.3543307!
        '
        'TextBoxPFT_6
        '
        Me.TextBoxPFT_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPFT_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPFT_6.CanGrow = False
        Me.TextBoxPFT_6.Height = 0.1968502!
        Me.TextBoxPFT_6.Left = 12.32283!
        Me.TextBoxPFT_6.MultiLine = False
        Me.TextBoxPFT_6.Name = "TextBoxPFT_6"
        Me.TextBoxPFT_6.OutputFormat = resources.GetString("TextBoxPFT_6.OutputFormat")
        Me.TextBoxPFT_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPFT_6.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle;" &
    " ddo-char-set: 128"
        Me.TextBoxPFT_6.Text = "-999.9"
        Me.TextBoxPFT_6.Top = 7.450581E-09!
        Me.TextBoxPFT_6.Width = 0.3543307!
        '
        'TextBoxPBT_6
        '
        Me.TextBoxPBT_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPBT_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxPBT_6.CanGrow = False
        Me.TextBoxPBT_6.Height = 0.1968502!
        Me.TextBoxPBT_6.Left = 12.32282!
        Me.TextBoxPBT_6.MultiLine = False
        Me.TextBoxPBT_6.Name = "TextBoxPBT_6"
        Me.TextBoxPBT_6.OutputFormat = resources.GetString("TextBoxPBT_6.OutputFormat")
        Me.TextBoxPBT_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPBT_6.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle;" &
    " ddo-char-set: 128"
        Me.TextBoxPBT_6.Text = "-999.9"
        Me.TextBoxPBT_6.Top = 0.1968504!
        Me.TextBoxPBT_6.Width = 0.3543307!
        '
        'TextBoxVFC_6
        '
        Me.TextBoxVFC_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFC_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFC_6.CanGrow = False
        Me.TextBoxVFC_6.Height = 0.1968502!
        Me.TextBoxVFC_6.Left = 12.67716!
        Me.TextBoxVFC_6.MultiLine = False
        Me.TextBoxVFC_6.Name = "TextBoxVFC_6"
        Me.TextBoxVFC_6.OutputFormat = resources.GetString("TextBoxVFC_6.OutputFormat")
        Me.TextBoxVFC_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFC_6.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle;" &
    " ddo-char-set: 128"
        Me.TextBoxVFC_6.Text = "-999.9"
        Me.TextBoxVFC_6.Top = 7.450581E-09!
        Me.TextBoxVFC_6.Width = 0.3543307!
        '
        'TextBoxVFT_6
        '
        Me.TextBoxVFT_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFT_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFT_6.CanGrow = False
        Me.TextBoxVFT_6.Height = 0.1968502!
        Me.TextBoxVFT_6.Left = 13.0315!
        Me.TextBoxVFT_6.MultiLine = False
        Me.TextBoxVFT_6.Name = "TextBoxVFT_6"
        Me.TextBoxVFT_6.OutputFormat = resources.GetString("TextBoxVFT_6.OutputFormat")
        Me.TextBoxVFT_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFT_6.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle;" &
    " ddo-char-set: 128"
        Me.TextBoxVFT_6.Text = "-999.9"
        Me.TextBoxVFT_6.Top = 7.450581E-09!
        Me.TextBoxVFT_6.Width = 0.3543307!
        '
        'TextBoxVBC_6
        '
        Me.TextBoxVBC_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBC_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBC_6.CanGrow = False
        Me.TextBoxVBC_6.Height = 0.1968504!
        Me.TextBoxVBC_6.Left = 12.67716!
        Me.TextBoxVBC_6.MultiLine = False
        Me.TextBoxVBC_6.Name = "TextBoxVBC_6"
        Me.TextBoxVBC_6.OutputFormat = resources.GetString("TextBoxVBC_6.OutputFormat")
        Me.TextBoxVBC_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBC_6.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle;" &
    " ddo-char-set: 128"
        Me.TextBoxVBC_6.Text = "-999.9"
        Me.TextBoxVBC_6.Top = 0.1968504!
        Me.TextBoxVBC_6.Width = 0.3543307!
        '
        'TextBoxVBT_6
        '
        Me.TextBoxVBT_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBT_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBT_6.CanGrow = False
        Me.TextBoxVBT_6.Height = 0.1968504!
        Me.TextBoxVBT_6.Left = 13.03148!
        Me.TextBoxVBT_6.MultiLine = False
        Me.TextBoxVBT_6.Name = "TextBoxVBT_6"
        Me.TextBoxVBT_6.OutputFormat = resources.GetString("TextBoxVBT_6.OutputFormat")
        Me.TextBoxVBT_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBT_6.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle;" &
    " ddo-char-set: 128"
        Me.TextBoxVBT_6.Text = "-999.9"
        Me.TextBoxVBT_6.Top = 0.1968504!
        Me.TextBoxVBT_6.Width = 0.3543307!
        '
        'TextBoxSum_1
        '
        Me.TextBoxSum_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSum_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSum_1.CanGrow = False
        Me.TextBoxSum_1.Height = 0.1968503!
        Me.TextBoxSum_1.Left = 13.38583!
        Me.TextBoxSum_1.MultiLine = False
        Me.TextBoxSum_1.Name = "TextBoxSum_1"
        Me.TextBoxSum_1.OutputFormat = resources.GetString("TextBoxSum_1.OutputFormat")
        Me.TextBoxSum_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxSum_1.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" &
    "ht; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxSum_1.Text = "-999.9"
        Me.TextBoxSum_1.Top = 3.72529E-09!
        Me.TextBoxSum_1.Width = 0.3937008!
        '
        'TextBoxSum_2
        '
        Me.TextBoxSum_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSum_2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSum_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSum_2.CanGrow = False
        Me.TextBoxSum_2.Height = 0.1968503!
        Me.TextBoxSum_2.Left = 13.77953!
        Me.TextBoxSum_2.MultiLine = False
        Me.TextBoxSum_2.Name = "TextBoxSum_2"
        Me.TextBoxSum_2.OutputFormat = resources.GetString("TextBoxSum_2.OutputFormat")
        Me.TextBoxSum_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxSum_2.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" &
    "ht; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxSum_2.Text = "-999.9"
        Me.TextBoxSum_2.Top = 3.72529E-09!
        Me.TextBoxSum_2.Width = 0.3937008!
        '
        'TextBoxSum_3
        '
        Me.TextBoxSum_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSum_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxSum_3.CanGrow = False
        Me.TextBoxSum_3.Height = 0.1968505!
        Me.TextBoxSum_3.Left = 13.38582!
        Me.TextBoxSum_3.MultiLine = False
        Me.TextBoxSum_3.Name = "TextBoxSum_3"
        Me.TextBoxSum_3.OutputFormat = resources.GetString("TextBoxSum_3.OutputFormat")
        Me.TextBoxSum_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxSum_3.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" &
    "ht; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxSum_3.Text = "-999.9"
        Me.TextBoxSum_3.Top = 0.1968504!
        Me.TextBoxSum_3.Width = 0.3937008!
        '
        'TextBoxSum_4
        '
        Me.TextBoxSum_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSum_4.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSum_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxSum_4.CanGrow = False
        Me.TextBoxSum_4.Height = 0.1968505!
        Me.TextBoxSum_4.Left = 13.77952!
        Me.TextBoxSum_4.MultiLine = False
        Me.TextBoxSum_4.Name = "TextBoxSum_4"
        Me.TextBoxSum_4.OutputFormat = resources.GetString("TextBoxSum_4.OutputFormat")
        Me.TextBoxSum_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxSum_4.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: rig" &
    "ht; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxSum_4.Text = "-999.9"
        Me.TextBoxSum_4.Top = 0.1968504!
        Me.TextBoxSum_4.Width = 0.3937008!
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label25, Me.Label54, Me.Label21, Me.Label22, Me.Label23, Me.Label26, Me.Label29, Me.Label1, Me.Label2, Me.Label30, Me.Label31, Me.Label32, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.Label17, Me.Label18, Me.Label19, Me.Label20, Me.Label24, Me.Label27, Me.Label34, Me.Label35, Me.Label36, Me.Label37, Me.Label38, Me.Label39, Me.Label40, Me.Label41, Me.Label42, Me.Label43, Me.Label44, Me.Label45, Me.Label46, Me.Label47, Me.Label48, Me.Label49, Me.Label50, Me.Label51, Me.Label52, Me.Label53, Me.Label55, Me.Label56, Me.Label57, Me.Label58, Me.Label59, Me.Label60, Me.Label61, Me.Label62, Me.Label63, Me.Label64, Me.Label84, Me.Label87, Me.Label88})
        Me.ReportHeader1.Height = 0.6299215!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'Label25
        '
        Me.Label25.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label25.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label25.Height = 0.5905513!
        Me.Label25.HyperLink = Nothing
        Me.Label25.Left = 0.07874016!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label25.Text = "セクション"
        Me.Label25.Top = 0.03937008!
        Me.Label25.Width = 0.2755906!
        '
        'Label54
        '
        Me.Label54.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label54.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label54.Height = 0.5905513!
        Me.Label54.HyperLink = Nothing
        Me.Label54.Left = 0.3543307!
        Me.Label54.Name = "Label54"
        Me.Label54.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label54.Text = "位" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "置"
        Me.Label54.Top = 0.03937008!
        Me.Label54.Width = 0.2755906!
        '
        'Label21
        '
        Me.Label21.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label21.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label21.Height = 0.1968504!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 0.6299213!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label21.Text = "荷重点 1 [kN]"
        Me.Label21.Top = 0.03937008!
        Me.Label21.Width = 2.125984!
        '
        'Label22
        '
        Me.Label22.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label22.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label22.Height = 0.1968504!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 0.6299213!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label22.Text = "AH"
        Me.Label22.Top = 0.2362205!
        Me.Label22.Width = 0.7086605!
        '
        'Label23
        '
        Me.Label23.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label23.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label23.Height = 0.1968504!
        Me.Label23.HyperLink = Nothing
        Me.Label23.Left = 0.6299213!
        Me.Label23.Name = "Label23"
        Me.Label23.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label23.Text = "HC"
        Me.Label23.Top = 0.4330708!
        Me.Label23.Width = 0.3543307!
        '
        'Label26
        '
        Me.Label26.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label26.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label26.Height = 0.1968504!
        Me.Label26.HyperLink = Nothing
        Me.Label26.Left = 0.9842513!
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label26.Text = "HT"
        Me.Label26.Top = 0.4330708!
        Me.Label26.Width = 0.3543307!
        '
        'Label29
        '
        Me.Label29.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label29.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label29.Height = 0.1968504!
        Me.Label29.HyperLink = Nothing
        Me.Label29.Left = 1.338583!
        Me.Label29.Name = "Label29"
        Me.Label29.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label29.Text = "AP"
        Me.Label29.Top = 0.2362205!
        Me.Label29.Width = 0.7086616!
        '
        'Label1
        '
        Me.Label1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label1.Height = 0.1968504!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 1.338583!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label1.Text = "PC"
        Me.Label1.Top = 0.4330709!
        Me.Label1.Width = 0.3543307!
        '
        'Label2
        '
        Me.Label2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Height = 0.1968504!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 1.692913!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label2.Text = "PT"
        Me.Label2.Top = 0.4330709!
        Me.Label2.Width = 0.3543307!
        '
        'Label30
        '
        Me.Label30.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label30.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label30.Height = 0.1968504!
        Me.Label30.HyperLink = Nothing
        Me.Label30.Left = 2.047244!
        Me.Label30.Name = "Label30"
        Me.Label30.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label30.Text = "AV"
        Me.Label30.Top = 0.2362205!
        Me.Label30.Width = 0.7086614!
        '
        'Label31
        '
        Me.Label31.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label31.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label31.Height = 0.1968504!
        Me.Label31.HyperLink = Nothing
        Me.Label31.Left = 2.047244!
        Me.Label31.Name = "Label31"
        Me.Label31.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label31.Text = "VC"
        Me.Label31.Top = 0.433071!
        Me.Label31.Width = 0.3543307!
        '
        'Label32
        '
        Me.Label32.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label32.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label32.Height = 0.1968504!
        Me.Label32.HyperLink = Nothing
        Me.Label32.Left = 2.401575!
        Me.Label32.Name = "Label32"
        Me.Label32.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label32.Text = "VT"
        Me.Label32.Top = 0.433071!
        Me.Label32.Width = 0.3543307!
        '
        'Label3
        '
        Me.Label3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Height = 0.1968504!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 2.755906!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label3.Text = "荷重点 2 [kN]"
        Me.Label3.Top = 0.03937008!
        Me.Label3.Width = 2.125984!
        '
        'Label4
        '
        Me.Label4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Height = 0.1968504!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 2.755906!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label4.Text = "AH"
        Me.Label4.Top = 0.2362205!
        Me.Label4.Width = 0.7086604!
        '
        'Label5
        '
        Me.Label5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Height = 0.1968504!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 2.755906!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label5.Text = "HC"
        Me.Label5.Top = 0.4330707!
        Me.Label5.Width = 0.3543307!
        '
        'Label6
        '
        Me.Label6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Height = 0.1968504!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 3.110236!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label6.Text = "HT"
        Me.Label6.Top = 0.4330707!
        Me.Label6.Width = 0.3543307!
        '
        'Label7
        '
        Me.Label7.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label7.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label7.Height = 0.1968504!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 3.464567!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label7.Text = "AP"
        Me.Label7.Top = 0.2362205!
        Me.Label7.Width = 0.7086618!
        '
        'Label8
        '
        Me.Label8.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label8.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label8.Height = 0.1968504!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 3.464567!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label8.Text = "PC"
        Me.Label8.Top = 0.4330709!
        Me.Label8.Width = 0.3543307!
        '
        'Label9
        '
        Me.Label9.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label9.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label9.Height = 0.1968504!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 3.818897!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label9.Text = "PT"
        Me.Label9.Top = 0.4330709!
        Me.Label9.Width = 0.3543307!
        '
        'Label10
        '
        Me.Label10.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Height = 0.1968504!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 4.173228!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label10.Text = "AV"
        Me.Label10.Top = 0.2362205!
        Me.Label10.Width = 0.7086611!
        '
        'Label11
        '
        Me.Label11.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label11.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label11.Height = 0.1968504!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 4.173228!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label11.Text = "VC"
        Me.Label11.Top = 0.433071!
        Me.Label11.Width = 0.3543307!
        '
        'Label12
        '
        Me.Label12.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label12.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label12.Height = 0.1968504!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 4.52756!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label12.Text = "VT"
        Me.Label12.Top = 0.433071!
        Me.Label12.Width = 0.3543307!
        '
        'Label13
        '
        Me.Label13.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label13.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label13.Height = 0.1968504!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 4.88189!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label13.Text = "荷重点 3 [kN]"
        Me.Label13.Top = 0.03937008!
        Me.Label13.Width = 2.125984!
        '
        'Label14
        '
        Me.Label14.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label14.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label14.Height = 0.1968504!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 4.88189!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label14.Text = "AH"
        Me.Label14.Top = 0.2362205!
        Me.Label14.Width = 0.7086604!
        '
        'Label15
        '
        Me.Label15.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label15.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label15.Height = 0.1968504!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 4.88189!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label15.Text = "HC"
        Me.Label15.Top = 0.4330707!
        Me.Label15.Width = 0.3543307!
        '
        'Label16
        '
        Me.Label16.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label16.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label16.Height = 0.1968504!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 5.23622!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label16.Text = "HT"
        Me.Label16.Top = 0.4330707!
        Me.Label16.Width = 0.3543307!
        '
        'Label17
        '
        Me.Label17.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label17.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label17.Height = 0.1968504!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 5.590551!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label17.Text = "AP"
        Me.Label17.Top = 0.2362205!
        Me.Label17.Width = 0.7086618!
        '
        'Label18
        '
        Me.Label18.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label18.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label18.Height = 0.1968504!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 5.590551!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label18.Text = "PC"
        Me.Label18.Top = 0.4330709!
        Me.Label18.Width = 0.3543307!
        '
        'Label19
        '
        Me.Label19.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label19.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label19.Height = 0.1968504!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 5.944881!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label19.Text = "PT"
        Me.Label19.Top = 0.4330709!
        Me.Label19.Width = 0.3543307!
        '
        'Label20
        '
        Me.Label20.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label20.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label20.Height = 0.1968504!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 6.299212!
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label20.Text = "AV"
        Me.Label20.Top = 0.2362205!
        Me.Label20.Width = 0.7086611!
        '
        'Label24
        '
        Me.Label24.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label24.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label24.Height = 0.1968504!
        Me.Label24.HyperLink = Nothing
        Me.Label24.Left = 6.299212!
        Me.Label24.Name = "Label24"
        Me.Label24.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label24.Text = "VC"
        Me.Label24.Top = 0.433071!
        Me.Label24.Width = 0.3543307!
        '
        'Label27
        '
        Me.Label27.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label27.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label27.Height = 0.1968504!
        Me.Label27.HyperLink = Nothing
        Me.Label27.Left = 6.653544!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label27.Text = "VT"
        Me.Label27.Top = 0.433071!
        Me.Label27.Width = 0.3543307!
        '
        'Label34
        '
        Me.Label34.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label34.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label34.Height = 0.1968504!
        Me.Label34.HyperLink = Nothing
        Me.Label34.Left = 7.007874!
        Me.Label34.Name = "Label34"
        Me.Label34.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label34.Text = "荷重点 4 [kN]"
        Me.Label34.Top = 0.03937008!
        Me.Label34.Width = 2.125984!
        '
        'Label35
        '
        Me.Label35.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label35.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label35.Height = 0.1968504!
        Me.Label35.HyperLink = Nothing
        Me.Label35.Left = 7.007874!
        Me.Label35.Name = "Label35"
        Me.Label35.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label35.Text = "AH"
        Me.Label35.Top = 0.2362205!
        Me.Label35.Width = 0.7086604!
        '
        'Label36
        '
        Me.Label36.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label36.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label36.Height = 0.1968504!
        Me.Label36.HyperLink = Nothing
        Me.Label36.Left = 7.007874!
        Me.Label36.Name = "Label36"
        Me.Label36.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label36.Text = "HC"
        Me.Label36.Top = 0.4330707!
        Me.Label36.Width = 0.3543307!
        '
        'Label37
        '
        Me.Label37.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label37.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label37.Height = 0.1968504!
        Me.Label37.HyperLink = Nothing
        Me.Label37.Left = 7.362205!
        Me.Label37.Name = "Label37"
        Me.Label37.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label37.Text = "HT"
        Me.Label37.Top = 0.4330707!
        Me.Label37.Width = 0.3543307!
        '
        'Label38
        '
        Me.Label38.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label38.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label38.Height = 0.1968504!
        Me.Label38.HyperLink = Nothing
        Me.Label38.Left = 7.716537!
        Me.Label38.Name = "Label38"
        Me.Label38.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label38.Text = "AP"
        Me.Label38.Top = 0.2362205!
        Me.Label38.Width = 0.7086618!
        '
        'Label39
        '
        Me.Label39.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label39.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label39.Height = 0.1968504!
        Me.Label39.HyperLink = Nothing
        Me.Label39.Left = 7.716537!
        Me.Label39.Name = "Label39"
        Me.Label39.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
    "enter; vertical-align: middle; ddo-char-set: 128"

    End Sub

#End Region

End Class
