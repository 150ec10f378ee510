Partial Public Class Z01R07_2
    Inherits GrapeCity.ActiveReports.SectionReport

    'メモ: 以下のプロシージャは ActiveReports デザイナで必要です。
    'ActiveReports デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Z01R07_2))
        Me.Label29.Width = 0.3346457!
        Me.Label30.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label30.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label30.Height = 0.1968504!
        Me.Label30.HyperLink = Nothing
        Me.Label30.Left = 6.594489!
        Me.Label30.Name = "Label30"
        Me.Label30.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label30.Text = "AV"
        Me.Label30.Top = 0.2362205!
        Me.Label30.Width = 0.6692914!
        Me.Label31.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label31.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label31.Height = 0.1968504!
        Me.Label31.HyperLink = Nothing
        Me.Label31.Left = 6.594489!
        Me.Label31.Name = "Label31"
        Me.Label31.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label31.Text = "VU"
        Me.Label31.Top = 0.4330709!
        Me.Label31.Width = 0.3346457!
        Me.Label32.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label32.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label32.Height = 0.1968504!
        Me.Label32.HyperLink = Nothing
        Me.Label32.Left = 6.929134!
        Me.Label32.Name = "Label32"
        Me.Label32.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label32.Text = "VD"
        Me.Label32.Top = 0.4330709!
        Me.Label32.Width = 0.3346457!
        Me.TextBoxK_HFC_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HFC_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HFC_1.CanGrow = False
        Me.TextBoxK_HFC_1.Height = 0.1968504!
        Me.TextBoxK_HFC_1.Left = 5.590551!
        Me.TextBoxK_HFC_1.MultiLine = False
        Me.TextBoxK_HFC_1.Name = "TextBoxK_HFC_1"
        Me.TextBoxK_HFC_1.OutputFormat = resources.GetString("TextBoxK_HFC_1.OutputFormat")
        Me.TextBoxK_HFC_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_HFC_1.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" &
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_HFC_1.Text = "-999.99"
        Me.TextBoxK_HFC_1.Top = 0.6299213!
        Me.TextBoxK_HFC_1.Width = 0.3346457!
        Me.TextBoxK_HFT_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HFT_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HFT_1.CanGrow = False
        Me.TextBoxK_HFT_1.Height = 0.1968504!
        Me.TextBoxK_HFT_1.Left = 5.925197!
        Me.TextBoxK_HFT_1.MultiLine = False
        Me.TextBoxK_HFT_1.Name = "TextBoxK_HFT_1"
        Me.TextBoxK_HFT_1.OutputFormat = resources.GetString("TextBoxK_HFT_1.OutputFormat")
        Me.TextBoxK_HFT_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_HFT_1.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" &
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_HFT_1.Text = "-999.99"
        Me.TextBoxK_HFT_1.Top = 0.6299211!
        Me.TextBoxK_HFT_1.Width = 0.3346457!
        Me.TextBoxK_PF_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_PF_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_PF_1.CanGrow = False
        Me.TextBoxK_PF_1.Height = 0.1968504!
        Me.TextBoxK_PF_1.Left = 6.26063!
        Me.TextBoxK_PF_1.MultiLine = False
        Me.TextBoxK_PF_1.Name = "TextBoxK_PF_1"
        Me.TextBoxK_PF_1.OutputFormat = resources.GetString("TextBoxK_PF_1.OutputFormat")
        Me.TextBoxK_PF_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_PF_1.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" &
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_PF_1.Text = "-999.99"
        Me.TextBoxK_PF_1.Top = 0.6299213!
        Me.TextBoxK_PF_1.Width = 0.3346457!
        Me.TextBoxK_VFU_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFU_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFU_1.CanGrow = False
        Me.TextBoxK_VFU_1.Height = 0.1968504!
        Me.TextBoxK_VFU_1.Left = 6.595276!
        Me.TextBoxK_VFU_1.MultiLine = False
        Me.TextBoxK_VFU_1.Name = "TextBoxK_VFU_1"
        Me.TextBoxK_VFU_1.OutputFormat = resources.GetString("TextBoxK_VFU_1.OutputFormat")
        Me.TextBoxK_VFU_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VFU_1.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" &
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VFU_1.Text = "-999.99"
        Me.TextBoxK_VFU_1.Top = 0.6299213!
        Me.TextBoxK_VFU_1.Width = 0.3346457!
        Me.TextBoxK_VFD_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_1.CanGrow = False
        Me.TextBoxK_VFD_1.Height = 0.1968504!
        Me.TextBoxK_VFD_1.Left = 6.929922!
        Me.TextBoxK_VFD_1.MultiLine = False
        Me.TextBoxK_VFD_1.Name = "TextBoxK_VFD_1"
        Me.TextBoxK_VFD_1.OutputFormat = resources.GetString("TextBoxK_VFD_1.OutputFormat")
        Me.TextBoxK_VFD_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VFD_1.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" &
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VFD_1.Text = "-999.99"
        Me.TextBoxK_VFD_1.Top = 0.6299213!
        Me.TextBoxK_VFD_1.Width = 0.3346457!
        Me.Label35.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label35.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label35.Height = 0.1968504!
        Me.Label35.HyperLink = Nothing
        Me.Label35.Left = 7.26378!
        Me.Label35.Name = "Label35"
        Me.Label35.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label35.Text = "荷重点 2 [kN]"
        Me.Label35.Top = 0.03937008!
        Me.Label35.Width = 1.673228!
        Me.Label36.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label36.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label36.Height = 0.1968504!
        Me.Label36.HyperLink = Nothing
        Me.Label36.Left = 7.26378!
        Me.Label36.Name = "Label36"
        Me.Label36.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label36.Text = "AH"
        Me.Label36.Top = 0.2362205!
        Me.Label36.Width = 0.6692914!
        Me.Label37.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label37.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label37.Height = 0.1968504!
        Me.Label37.HyperLink = Nothing
        Me.Label37.Left = 7.264567!
        Me.Label37.Name = "Label37"
        Me.Label37.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label37.Text = "HC"
        Me.Label37.Top = 0.4330708!
        Me.Label37.Width = 0.3346457!
        Me.Label38.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label38.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label38.Height = 0.1968504!
        Me.Label38.HyperLink = Nothing
        Me.Label38.Left = 7.599213!
        Me.Label38.Name = "Label38"
        Me.Label38.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label38.Text = "HT"
        Me.Label38.Top = 0.4330709!
        Me.Label38.Width = 0.3346457!
        Me.Label41.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label41.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label41.Height = 0.3937008!
        Me.Label41.HyperLink = Nothing
        Me.Label41.Left = 7.933859!
        Me.Label41.Name = "Label41"
        Me.Label41.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label41.Text = "AP"
        Me.Label41.Top = 0.2362205!
        Me.Label41.Width = 0.3346457!
        Me.Label42.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label42.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label42.Height = 0.1968504!
        Me.Label42.HyperLink = Nothing
        Me.Label42.Left = 8.268503!
        Me.Label42.Name = "Label42"
        Me.Label42.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label42.Text = "AV"
        Me.Label42.Top = 0.2362205!
        Me.Label42.Width = 0.6692914!
        Me.Label43.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label43.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label43.Height = 0.1968504!
        Me.Label43.HyperLink = Nothing
        Me.Label43.Left = 8.268503!
        Me.Label43.Name = "Label43"
        Me.Label43.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label43.Text = "VU"
        Me.Label43.Top = 0.4330709!
        Me.Label43.Width = 0.3346457!
        Me.Label44.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label44.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label44.Height = 0.1968504!
        Me.Label44.HyperLink = Nothing
        Me.Label44.Left = 8.603149!
        Me.Label44.Name = "Label44"
        Me.Label44.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label44.Text = "VD"
        Me.Label44.Top = 0.4330709!
        Me.Label44.Width = 0.3346457!
        Me.TextBoxK_HFC_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HFC_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HFC_2.CanGrow = False
        Me.TextBoxK_HFC_2.Height = 0.1968504!
        Me.TextBoxK_HFC_2.Left = 7.264567!
        Me.TextBoxK_HFC_2.MultiLine = False
        Me.TextBoxK_HFC_2.Name = "TextBoxK_HFC_2"
        Me.TextBoxK_HFC_2.OutputFormat = resources.GetString("TextBoxK_HFC_2.OutputFormat")
        Me.TextBoxK_HFC_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_HFC_2.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" &
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_HFC_2.Text = "-999.99"
        Me.TextBoxK_HFC_2.Top = 0.6299213!
        Me.TextBoxK_HFC_2.Width = 0.3346457!
        Me.TextBoxK_HFT_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HFT_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HFT_2.CanGrow = False
        Me.TextBoxK_HFT_2.Height = 0.1968504!
        Me.TextBoxK_HFT_2.Left = 7.599213!
        Me.TextBoxK_HFT_2.MultiLine = False
        Me.TextBoxK_HFT_2.Name = "TextBoxK_HFT_2"
        Me.TextBoxK_HFT_2.OutputFormat = resources.GetString("TextBoxK_HFT_2.OutputFormat")
        Me.TextBoxK_HFT_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_HFT_2.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" &
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_HFT_2.Text = "-999.99"
        Me.TextBoxK_HFT_2.Top = 0.6299214!
        Me.TextBoxK_HFT_2.Width = 0.3346457!
        Me.TextBoxK_PF_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_PF_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_PF_2.CanGrow = False
        Me.TextBoxK_PF_2.Height = 0.1968504!
        Me.TextBoxK_PF_2.Left = 7.933859!
        Me.TextBoxK_PF_2.MultiLine = False
        Me.TextBoxK_PF_2.Name = "TextBoxK_PF_2"
        Me.TextBoxK_PF_2.OutputFormat = resources.GetString("TextBoxK_PF_2.OutputFormat")
        Me.TextBoxK_PF_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_PF_2.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" &
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_PF_2.Text = "-999.99"
        Me.TextBoxK_PF_2.Top = 0.6299211!
        Me.TextBoxK_PF_2.Width = 0.3346457!
        Me.TextBoxK_VFU_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFU_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFU_2.CanGrow = False
        Me.TextBoxK_VFU_2.Height = 0.1968504!
        Me.TextBoxK_VFU_2.Left = 8.268503!
        Me.TextBoxK_VFU_2.MultiLine = False
        Me.TextBoxK_VFU_2.Name = "TextBoxK_VFU_2"
        Me.TextBoxK_VFU_2.OutputFormat = resources.GetString("TextBoxK_VFU_2.OutputFormat")
        Me.TextBoxK_VFU_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VFU_2.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" &
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VFU_2.Text = "-999.99"
        Me.TextBoxK_VFU_2.Top = 0.6299213!
        Me.TextBoxK_VFU_2.Width = 0.3346457!
        Me.TextBoxK_VFD_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_2.CanGrow = False
        Me.TextBoxK_VFD_2.Height = 0.1968504!
        Me.TextBoxK_VFD_2.Left = 8.603149!
        Me.TextBoxK_VFD_2.MultiLine = False
        Me.TextBoxK_VFD_2.Name = "TextBoxK_VFD_2"
        Me.TextBoxK_VFD_2.OutputFormat = resources.GetString("TextBoxK_VFD_2.OutputFormat")
        Me.TextBoxK_VFD_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VFD_2.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" &
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VFD_2.Text = "-999.99"
        Me.TextBoxK_VFD_2.Top = 0.6299213!
        Me.TextBoxK_VFD_2.Width = 0.3346457!
        Me.Label47.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label47.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label47.Height = 0.1968504!
        Me.Label47.HyperLink = Nothing
        Me.Label47.Left = 8.937008!
        Me.Label47.Name = "Label47"
        Me.Label47.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label47.Text = "荷重点 3 [kN]"
        Me.Label47.Top = 0.03937008!
        Me.Label47.Width = 1.673228!
        Me.Label48.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label48.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label48.Height = 0.1968504!
        Me.Label48.HyperLink = Nothing
        Me.Label48.Left = 8.937796!
        Me.Label48.Name = "Label48"
        Me.Label48.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label48.Text = "AH"
        Me.Label48.Top = 0.2362205!
        Me.Label48.Width = 0.6692914!
        Me.Label49.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label49.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label49.Height = 0.1968504!
        Me.Label49.HyperLink = Nothing
        Me.Label49.Left = 8.937786!
        Me.Label49.Name = "Label49"
        Me.Label49.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label49.Text = "HC"
        Me.Label49.Top = 0.433071!
        Me.Label49.Width = 0.3346457!
        Me.Label50.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label50.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label50.Height = 0.1968504!
        Me.Label50.HyperLink = Nothing
        Me.Label50.Left = 9.27244!
        Me.Label50.Name = "Label50"
        Me.Label50.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label50.Text = "HT"
        Me.Label50.Top = 0.4330709!
        Me.Label50.Width = 0.3346457!
        Me.Label53.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label53.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label53.Height = 0.3937008!
        Me.Label53.HyperLink = Nothing
        Me.Label53.Left = 9.607086!
        Me.Label53.Name = "Label53"
        Me.Label53.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label53.Text = "AP"
        Me.Label53.Top = 0.2362205!
        Me.Label53.Width = 0.3346457!
        Me.Label54.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label54.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label54.Height = 0.1968504!
        Me.Label54.HyperLink = Nothing
        Me.Label54.Left = 9.941732!
        Me.Label54.Name = "Label54"
        Me.Label54.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label54.Text = "AV"
        Me.Label54.Top = 0.2362205!
        Me.Label54.Width = 0.6692914!
        Me.Label55.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label55.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label55.Height = 0.1968504!
        Me.Label55.HyperLink = Nothing
        Me.Label55.Left = 9.941732!
        Me.Label55.Name = "Label55"
        Me.Label55.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label55.Text = "VU"
        Me.Label55.Top = 0.433071!
        Me.Label55.Width = 0.3346457!
        Me.Label56.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label56.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label56.Height = 0.1968504!
        Me.Label56.HyperLink = Nothing
        Me.Label56.Left = 10.27638!
        Me.Label56.Name = "Label56"
        Me.Label56.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label56.Text = "VD"
        Me.Label56.Top = 0.433071!
        Me.Label56.Width = 0.3346457!
        Me.TextBoxK_HFC_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HFC_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HFC_3.CanGrow = False
        Me.TextBoxK_HFC_3.Height = 0.1968504!
        Me.TextBoxK_HFC_3.Left = 8.937786!
        Me.TextBoxK_HFC_3.MultiLine = False
        Me.TextBoxK_HFC_3.Name = "TextBoxK_HFC_3"
        Me.TextBoxK_HFC_3.OutputFormat = resources.GetString("TextBoxK_HFC_3.OutputFormat")
        Me.TextBoxK_HFC_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_HFC_3.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" &
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_HFC_3.Text = "-999.99"
        Me.TextBoxK_HFC_3.Top = 0.6299213!
        Me.TextBoxK_HFC_3.Width = 0.3346457!
        Me.TextBoxK_HFT_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HFT_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HFT_3.CanGrow = False
        Me.TextBoxK_HFT_3.Height = 0.1968504!
        Me.TextBoxK_HFT_3.Left = 9.27244!
        Me.TextBoxK_HFT_3.MultiLine = False
        Me.TextBoxK_HFT_3.Name = "TextBoxK_HFT_3"
        Me.TextBoxK_HFT_3.OutputFormat = resources.GetString("TextBoxK_HFT_3.OutputFormat")
        Me.TextBoxK_HFT_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_HFT_3.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" &
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_HFT_3.Text = "-999.99"
        Me.TextBoxK_HFT_3.Top = 0.6299213!
        Me.TextBoxK_HFT_3.Width = 0.3346457!
        Me.TextBoxK_PF_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_PF_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_PF_3.CanGrow = False
        Me.TextBoxK_PF_3.Height = 0.1968504!
        Me.TextBoxK_PF_3.Left = 9.607086!
        Me.TextBoxK_PF_3.MultiLine = False
        Me.TextBoxK_PF_3.Name = "TextBoxK_PF_3"
        Me.TextBoxK_PF_3.OutputFormat = resources.GetString("TextBoxK_PF_3.OutputFormat")
        Me.TextBoxK_PF_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_PF_3.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" &
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_PF_3.Text = "-999.99"
        Me.TextBoxK_PF_3.Top = 0.6299211!
        Me.TextBoxK_PF_3.Width = 0.3346457!
        Me.TextBoxK_VFU_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFU_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFU_3.CanGrow = False
        Me.TextBoxK_VFU_3.Height = 0.1968504!
        Me.TextBoxK_VFU_3.Left = 9.941732!
        Me.TextBoxK_VFU_3.MultiLine = False
        Me.TextBoxK_VFU_3.Name = "TextBoxK_VFU_3"
        Me.TextBoxK_VFU_3.OutputFormat = resources.GetString("TextBoxK_VFU_3.OutputFormat")
        Me.TextBoxK_VFU_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VFU_3.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" &
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VFU_3.Text = "-999.99"
        Me.TextBoxK_VFU_3.Top = 0.6299213!
        Me.TextBoxK_VFU_3.Width = 0.3346457!
        Me.TextBoxK_VFD_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_3.CanGrow = False
        Me.TextBoxK_VFD_3.Height = 0.1968504!
        Me.TextBoxK_VFD_3.Left = 10.27638!
        Me.TextBoxK_VFD_3.MultiLine = False
        Me.TextBoxK_VFD_3.Name = "TextBoxK_VFD_3"
        Me.TextBoxK_VFD_3.OutputFormat = resources.GetString("TextBoxK_VFD_3.OutputFormat")
        Me.TextBoxK_VFD_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VFD_3.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" &
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VFD_3.Text = "-999.99"
        Me.TextBoxK_VFD_3.Top = 0.6299213!
        Me.TextBoxK_VFD_3.Width = 0.3346457!
        Me.Label59.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label59.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label59.Height = 0.1968504!
        Me.Label59.HyperLink = Nothing
        Me.Label59.Left = 10.61024!
        Me.Label59.Name = "Label59"
        Me.Label59.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label59.Text = "荷重点 4 [kN]"
        Me.Label59.Top = 0.03937008!
        Me.Label59.Width = 1.673228!
        Me.Label60.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label60.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label60.Height = 0.1968504!
        Me.Label60.HyperLink = Nothing
        Me.Label60.Left = 10.61102!
        Me.Label60.Name = "Label60"
        Me.Label60.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label60.Text = "AH"
        Me.Label60.Top = 0.2362206!
        Me.Label60.Width = 0.6692914!
        Me.Label61.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label61.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label61.Height = 0.1968504!
        Me.Label61.HyperLink = Nothing
        Me.Label61.Left = 10.61102!
        Me.Label61.Name = "Label61"
        Me.Label61.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label61.Text = "HC"
        Me.Label61.Top = 0.4330709!
        Me.Label61.Width = 0.3346457!
        Me.Label62.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label62.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label62.Height = 0.1968504!
        Me.Label62.HyperLink = Nothing
        Me.Label62.Left = 10.94567!
        Me.Label62.Name = "Label62"
        Me.Label62.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label62.Text = "HT"
        Me.Label62.Top = 0.4330709!
        Me.Label62.Width = 0.3346457!
        Me.Label65.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label65.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label65.Height = 0.3937008!
        Me.Label65.HyperLink = Nothing
        Me.Label65.Left = 11.28032!
        Me.Label65.Name = "Label65"
        Me.Label65.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label65.Text = "AP"
        Me.Label65.Top = 0.2362205!
        Me.Label65.Width = 0.3346457!
        Me.Label66.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label66.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label66.Height = 0.1968504!
        Me.Label66.HyperLink = Nothing
        Me.Label66.Left = 11.61496!
        Me.Label66.Name = "Label66"
        Me.Label66.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label66.Text = "AV"
        Me.Label66.Top = 0.2362205!
        Me.Label66.Width = 0.6692914!
        Me.Label67.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label67.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label67.Height = 0.1968504!
        Me.Label67.HyperLink = Nothing
        Me.Label67.Left = 11.61496!
        Me.Label67.Name = "Label67"
        Me.Label67.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label67.Text = "VU"
        Me.Label67.Top = 0.4330709!
        Me.Label67.Width = 0.3346457!
        Me.Label68.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label68.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label68.Height = 0.1968504!
        Me.Label68.HyperLink = Nothing
        Me.Label68.Left = 11.94961!
        Me.Label68.Name = "Label68"
        Me.Label68.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label68.Text = "VD"
        Me.Label68.Top = 0.4330709!
        Me.Label68.Width = 0.3346457!
        Me.TextBoxK_HFC_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HFC_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HFC_4.CanGrow = False
        Me.TextBoxK_HFC_4.Height = 0.1968504!
        Me.TextBoxK_HFC_4.Left = 10.61102!
        Me.TextBoxK_HFC_4.MultiLine = False
        Me.TextBoxK_HFC_4.Name = "TextBoxK_HFC_4"
        Me.TextBoxK_HFC_4.OutputFormat = resources.GetString("TextBoxK_HFC_4.OutputFormat")
        Me.TextBoxK_HFC_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_HFC_4.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" &
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_HFC_4.Text = "-999.99"
        Me.TextBoxK_HFC_4.Top = 0.6299212!
        Me.TextBoxK_HFC_4.Width = 0.3346457!
        Me.TextBoxK_HFT_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HFT_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HFT_4.CanGrow = False
        Me.TextBoxK_HFT_4.Height = 0.1968504!
        Me.TextBoxK_HFT_4.Left = 10.94567!
        Me.TextBoxK_HFT_4.MultiLine = False
        Me.TextBoxK_HFT_4.Name = "TextBoxK_HFT_4"
        Me.TextBoxK_HFT_4.OutputFormat = resources.GetString("TextBoxK_HFT_4.OutputFormat")
        Me.TextBoxK_HFT_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_HFT_4.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" &
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_HFT_4.Text = "-999.99"
        Me.TextBoxK_HFT_4.Top = 0.6299212!
        Me.TextBoxK_HFT_4.Width = 0.3346457!
        Me.TextBoxK_PF_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_PF_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_PF_4.CanGrow = False
        Me.TextBoxK_PF_4.Height = 0.1968504!
        Me.TextBoxK_PF_4.Left = 11.28032!
        Me.TextBoxK_PF_4.MultiLine = False
        Me.TextBoxK_PF_4.Name = "TextBoxK_PF_4"
        Me.TextBoxK_PF_4.OutputFormat = resources.GetString("TextBoxK_PF_4.OutputFormat")
        Me.TextBoxK_PF_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_PF_4.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" &
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_PF_4.Text = "-999.99"
        Me.TextBoxK_PF_4.Top = 0.6299211!
        Me.TextBoxK_PF_4.Width = 0.3346457!
        Me.TextBoxK_VFU_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFU_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFU_4.CanGrow = False
        Me.TextBoxK_VFU_4.Height = 0.1968504!
        Me.TextBoxK_VFU_4.Left = 11.61496!
        Me.TextBoxK_VFU_4.MultiLine = False
        Me.TextBoxK_VFU_4.Name = "TextBoxK_VFU_4"
        Me.TextBoxK_VFU_4.OutputFormat = resources.GetString("TextBoxK_VFU_4.OutputFormat")
        Me.TextBoxK_VFU_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VFU_4.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" &
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VFU_4.Text = "-999.99"
        Me.TextBoxK_VFU_4.Top = 0.6299213!
        Me.TextBoxK_VFU_4.Width = 0.3346457!
        Me.TextBoxK_VFD_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_4.CanGrow = False
        Me.TextBoxK_VFD_4.Height = 0.1968504!
        Me.TextBoxK_VFD_4.Left = 11.94961!
        Me.TextBoxK_VFD_4.MultiLine = False
        Me.TextBoxK_VFD_4.Name = "TextBoxK_VFD_4"
        Me.TextBoxK_VFD_4.OutputFormat = resources.GetString("TextBoxK_VFD_4.OutputFormat")
        Me.TextBoxK_VFD_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VFD_4.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" &
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VFD_4.Text = "-999.99"
        Me.TextBoxK_VFD_4.Top = 0.6299213!
        Me.TextBoxK_VFD_4.Width = 0.3346457!
        Me.Label72.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label72.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label72.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label72.Height = 0.1968504!
        Me.Label72.HyperLink = Nothing
        Me.Label72.Left = 12.28346!
        Me.Label72.Name = "Label72"
        Me.Label72.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" &
    "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label72.Text = "荷重点 5 [kN]"
        Me.Label72.Top = 0.03937008!
        Me.Label72.Width = 1.673228!
        Me.Label73.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label73.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label73.Height = 0.1968504!

    End Sub

End Class
