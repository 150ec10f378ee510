Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel
Imports GrapeCity.ActiveReports.Data
Imports GrapeCity.ActiveReports.Controls


Partial Public Class Z01R07_2
    Inherits GrapeCity.ActiveReports.SectionReport


#Region "InitializeComponentPart5"

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Z01R07_2))
        Me.Label73.HyperLink = Nothing
        Me.Label73.Left = 12.28425!
        Me.Label73.Name = "Label73"
        Me.Label73.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label73.Text = "AH"
        Me.Label73.Top = 0.2362205!
        Me.Label73.Width = 0.6692914!
        Me.Label74.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label74.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label74.Height = 0.1968504!
        Me.Label74.HyperLink = Nothing
        Me.Label74.Left = 12.28425!
        Me.Label74.Name = "Label74"
        Me.Label74.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label74.Text = "HC"
        Me.Label74.Top = 0.4330709!
        Me.Label74.Width = 0.3346457!
        Me.Label75.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label75.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label75.Height = 0.1968504!
        Me.Label75.HyperLink = Nothing
        Me.Label75.Left = 12.61811!
        Me.Label75.Name = "Label75"
        Me.Label75.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label75.Text = "HT"
        Me.Label75.Top = 0.433071!
        Me.Label75.Width = 0.3346457!
        Me.TextBoxK_HFC_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HFC_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HFC_5.CanGrow = False
        Me.TextBoxK_HFC_5.Height = 0.1968504!
        Me.TextBoxK_HFC_5.Left = 12.28425!
        Me.TextBoxK_HFC_5.MultiLine = False
        Me.TextBoxK_HFC_5.Name = "TextBoxK_HFC_5"
        Me.TextBoxK_HFC_5.OutputFormat = resources.GetString("TextBoxK_HFC_5.OutputFormat")
        Me.TextBoxK_HFC_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_HFC_5.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" & _
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_HFC_5.Text = "-999.99"
        Me.TextBoxK_HFC_5.Top = 0.6299212!
        Me.TextBoxK_HFC_5.Width = 0.3346457!
        Me.TextBoxK_HFT_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HFT_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HFT_5.CanGrow = False
        Me.TextBoxK_HFT_5.Height = 0.1968504!
        Me.TextBoxK_HFT_5.Left = 12.61811!
        Me.TextBoxK_HFT_5.MultiLine = False
        Me.TextBoxK_HFT_5.Name = "TextBoxK_HFT_5"
        Me.TextBoxK_HFT_5.OutputFormat = resources.GetString("TextBoxK_HFT_5.OutputFormat")
        Me.TextBoxK_HFT_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_HFT_5.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" & _
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_HFT_5.Text = "-999.99"
        Me.TextBoxK_HFT_5.Top = 0.6299213!
        Me.TextBoxK_HFT_5.Width = 0.3346457!
        Me.Label78.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label78.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label78.Height = 0.3937008!
        Me.Label78.HyperLink = Nothing
        Me.Label78.Left = 12.95276!
        Me.Label78.Name = "Label78"
        Me.Label78.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label78.Text = "AP"
        Me.Label78.Top = 0.2362205!
        Me.Label78.Width = 0.3346457!
        Me.TextBoxK_PF_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_PF_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_PF_5.CanGrow = False
        Me.TextBoxK_PF_5.Height = 0.1968504!
        Me.TextBoxK_PF_5.Left = 12.95276!
        Me.TextBoxK_PF_5.MultiLine = False
        Me.TextBoxK_PF_5.Name = "TextBoxK_PF_5"
        Me.TextBoxK_PF_5.OutputFormat = resources.GetString("TextBoxK_PF_5.OutputFormat")
        Me.TextBoxK_PF_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_PF_5.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" & _
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_PF_5.Text = "-999.99"
        Me.TextBoxK_PF_5.Top = 0.6299211!
        Me.TextBoxK_PF_5.Width = 0.3346457!
        Me.Label79.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label79.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label79.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label79.Height = 0.1968504!
        Me.Label79.HyperLink = Nothing
        Me.Label79.Left = 13.2874!
        Me.Label79.Name = "Label79"
        Me.Label79.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label79.Text = "AV"
        Me.Label79.Top = 0.2362205!
        Me.Label79.Width = 0.6692914!
        Me.Label80.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label80.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label80.Height = 0.1968504!
        Me.Label80.HyperLink = Nothing
        Me.Label80.Left = 13.2874!
        Me.Label80.Name = "Label80"
        Me.Label80.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label80.Text = "VU"
        Me.Label80.Top = 0.4330709!
        Me.Label80.Width = 0.3346457!
        Me.Label81.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label81.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label81.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label81.Height = 0.1968504!
        Me.Label81.HyperLink = Nothing
        Me.Label81.Left = 13.62205!
        Me.Label81.Name = "Label81"
        Me.Label81.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label81.Text = "VD"
        Me.Label81.Top = 0.4330709!
        Me.Label81.Width = 0.3346457!
        Me.TextBoxK_VFU_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFU_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFU_5.CanGrow = False
        Me.TextBoxK_VFU_5.Height = 0.1968504!
        Me.TextBoxK_VFU_5.Left = 13.2874!
        Me.TextBoxK_VFU_5.MultiLine = False
        Me.TextBoxK_VFU_5.Name = "TextBoxK_VFU_5"
        Me.TextBoxK_VFU_5.OutputFormat = resources.GetString("TextBoxK_VFU_5.OutputFormat")
        Me.TextBoxK_VFU_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VFU_5.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" & _
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VFU_5.Text = "-999.99"
        Me.TextBoxK_VFU_5.Top = 0.6299212!
        Me.TextBoxK_VFU_5.Width = 0.3346457!
        Me.TextBoxK_VFD_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_5.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_5.CanGrow = False
        Me.TextBoxK_VFD_5.Height = 0.1968504!
        Me.TextBoxK_VFD_5.Left = 13.62205!
        Me.TextBoxK_VFD_5.MultiLine = False
        Me.TextBoxK_VFD_5.Name = "TextBoxK_VFD_5"
        Me.TextBoxK_VFD_5.OutputFormat = resources.GetString("TextBoxK_VFD_5.OutputFormat")
        Me.TextBoxK_VFD_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VFD_5.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" & _
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VFD_5.Text = "-999.99"
        Me.TextBoxK_VFD_5.Top = 0.6299212!
        Me.TextBoxK_VFD_5.Width = 0.3346457!
        Me.Label45.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label45.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label45.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label45.Height = 0.1968504!
        Me.Label45.HyperLink = Nothing
        Me.Label45.Left = 13.95591!
        Me.Label45.Name = "Label45"
        Me.Label45.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label45.Text = "荷重点 6 [kN]"
        Me.Label45.Top = 0.03937008!
        Me.Label45.Width = 1.673229!
        Me.Label46.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label46.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label46.Height = 0.1968504!
        Me.Label46.HyperLink = Nothing
        Me.Label46.Left = 13.95669!
        Me.Label46.Name = "Label46"
        Me.Label46.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label46.Text = "AH"
        Me.Label46.Top = 0.2362205!
        Me.Label46.Width = 0.6692914!
        Me.Label51.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label51.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label51.Height = 0.1968504!
        Me.Label51.HyperLink = Nothing
        Me.Label51.Left = 13.95669!
        Me.Label51.Name = "Label51"
        Me.Label51.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label51.Text = "HC"
        Me.Label51.Top = 0.4330709!
        Me.Label51.Width = 0.3346457!
        Me.Label52.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label52.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label52.Height = 0.1968504!
        Me.Label52.HyperLink = Nothing
        Me.Label52.Left = 14.29055!
        Me.Label52.Name = "Label52"
        Me.Label52.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label52.Text = "HT"
        Me.Label52.Top = 0.433071!
        Me.Label52.Width = 0.3346457!
        Me.TextBoxK_HFC_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HFC_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HFC_6.CanGrow = False
        Me.TextBoxK_HFC_6.Height = 0.1968504!
        Me.TextBoxK_HFC_6.Left = 13.95669!
        Me.TextBoxK_HFC_6.MultiLine = False
        Me.TextBoxK_HFC_6.Name = "TextBoxK_HFC_6"
        Me.TextBoxK_HFC_6.OutputFormat = resources.GetString("TextBoxK_HFC_6.OutputFormat")
        Me.TextBoxK_HFC_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_HFC_6.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" & _
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_HFC_6.Text = "-999.99"
        Me.TextBoxK_HFC_6.Top = 0.6299212!
        Me.TextBoxK_HFC_6.Width = 0.3346457!
        Me.TextBoxK_HFT_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HFT_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HFT_6.CanGrow = False
        Me.TextBoxK_HFT_6.Height = 0.1968504!
        Me.TextBoxK_HFT_6.Left = 14.29055!
        Me.TextBoxK_HFT_6.MultiLine = False
        Me.TextBoxK_HFT_6.Name = "TextBoxK_HFT_6"
        Me.TextBoxK_HFT_6.OutputFormat = resources.GetString("TextBoxK_HFT_6.OutputFormat")
        Me.TextBoxK_HFT_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_HFT_6.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" & _
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_HFT_6.Text = "-999.99"
        Me.TextBoxK_HFT_6.Top = 0.6299213!
        Me.TextBoxK_HFT_6.Width = 0.3346457!
        Me.Label57.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label57.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label57.Height = 0.3937007!
        Me.Label57.HyperLink = Nothing
        Me.Label57.Left = 14.62519!
        Me.Label57.Name = "Label57"
        Me.Label57.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label57.Text = "AP"
        Me.Label57.Top = 0.2362205!
        Me.Label57.Width = 0.3346457!
        Me.TextBoxK_PF_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_PF_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_PF_6.CanGrow = False
        Me.TextBoxK_PF_6.Height = 0.1968504!
        Me.TextBoxK_PF_6.Left = 14.62519!
        Me.TextBoxK_PF_6.MultiLine = False
        Me.TextBoxK_PF_6.Name = "TextBoxK_PF_6"
        Me.TextBoxK_PF_6.OutputFormat = resources.GetString("TextBoxK_PF_6.OutputFormat")
        Me.TextBoxK_PF_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_PF_6.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" & _
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_PF_6.Text = "-999.99"
        Me.TextBoxK_PF_6.Top = 0.6299211!
        Me.TextBoxK_PF_6.Width = 0.3346457!
        Me.Label58.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label58.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label58.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label58.Height = 0.1968504!
        Me.Label58.HyperLink = Nothing
        Me.Label58.Left = 14.95984!
        Me.Label58.Name = "Label58"
        Me.Label58.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label58.Text = "AV"
        Me.Label58.Top = 0.2362205!
        Me.Label58.Width = 0.6692914!
        Me.Label63.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label63.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label63.Height = 0.1968504!
        Me.Label63.HyperLink = Nothing
        Me.Label63.Left = 14.95984!
        Me.Label63.Name = "Label63"
        Me.Label63.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label63.Text = "VU"
        Me.Label63.Top = 0.4330709!
        Me.Label63.Width = 0.3346457!
        Me.Label64.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label64.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label64.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label64.Height = 0.1968504!
        Me.Label64.HyperLink = Nothing
        Me.Label64.Left = 15.29449!
        Me.Label64.Name = "Label64"
        Me.Label64.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label64.Text = "VD"
        Me.Label64.Top = 0.4330709!
        Me.Label64.Width = 0.3346457!
        Me.TextBoxK_VFU_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFU_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFU_6.CanGrow = False
        Me.TextBoxK_VFU_6.Height = 0.1968504!
        Me.TextBoxK_VFU_6.Left = 14.95984!
        Me.TextBoxK_VFU_6.MultiLine = False
        Me.TextBoxK_VFU_6.Name = "TextBoxK_VFU_6"
        Me.TextBoxK_VFU_6.OutputFormat = resources.GetString("TextBoxK_VFU_6.OutputFormat")
        Me.TextBoxK_VFU_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VFU_6.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" & _
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VFU_6.Text = "-999.99"
        Me.TextBoxK_VFU_6.Top = 0.6299212!
        Me.TextBoxK_VFU_6.Width = 0.3346457!
        Me.TextBoxK_VFD_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_6.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_6.CanGrow = False
        Me.TextBoxK_VFD_6.Height = 0.1968504!
        Me.TextBoxK_VFD_6.Left = 15.29449!
        Me.TextBoxK_VFD_6.MultiLine = False
        Me.TextBoxK_VFD_6.Name = "TextBoxK_VFD_6"
        Me.TextBoxK_VFD_6.OutputFormat = resources.GetString("TextBoxK_VFD_6.OutputFormat")
        Me.TextBoxK_VFD_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VFD_6.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" & _
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VFD_6.Text = "-999.99"
        Me.TextBoxK_VFD_6.Top = 0.6299212!
        Me.TextBoxK_VFD_6.Width = 0.3346457!
        Me.Label11.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label11.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label11.Height = 0.1968504!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 2.007874!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label11.Text = "1"
        Me.Label11.Top = 0.8267717!
        Me.Label11.Width = 0.2755906!
        Me.Label12.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label12.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label12.Height = 0.1968504!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 2.283464!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label12.Text = "2"
        Me.Label12.Top = 0.8267717!
        Me.Label12.Width = 0.2755906!
        Me.Label13.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label13.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label13.Height = 0.1968504!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 2.559055!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label13.Text = "3"
        Me.Label13.Top = 0.8267717!
        Me.Label13.Width = 0.2755906!
        Me.Label14.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label14.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label14.Height = 0.1968504!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 2.834646!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label14.Text = "4"
        Me.Label14.Top = 0.8267717!
        Me.Label14.Width = 0.2755906!
        Me.Label15.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label15.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label15.Height = 0.1968504!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 3.110236!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label15.Text = "5"
        Me.Label15.Top = 0.8267717!
        Me.Label15.Width = 0.2755906!
        Me.Label39.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label39.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label39.Height = 0.1968504!
        Me.Label39.HyperLink = Nothing
        Me.Label39.Left = 3.385827!
        Me.Label39.Name = "Label39"
        Me.Label39.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label39.Text = "6"
        Me.Label39.Top = 0.8267716!
        Me.Label39.Width = 0.2755906!
        Me.Label16.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label16.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label16.Height = 0.1968504!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 3.661418!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label16.Text = "1"
        Me.Label16.Top = 0.8267717!
        Me.Label16.Width = 0.2755906!
        Me.Label17.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label17.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label17.Height = 0.1968504!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 3.937008!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label17.Text = "2"
        Me.Label17.Top = 0.8267717!
        Me.Label17.Width = 0.2755906!
        Me.Label18.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label18.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label18.Height = 0.1968504!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 4.212599!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label18.Text = "3"
        Me.Label18.Top = 0.8267717!
        Me.Label18.Width = 0.2755906!
        Me.Label19.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label19.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label19.Height = 0.1968504!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 4.488191!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label19.Text = "4"
        Me.Label19.Top = 0.8267717!
        Me.Label19.Width = 0.2755906!
        Me.Label20.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label20.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label20.Height = 0.1968504!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 4.76378!
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label20.Text = "5"
        Me.Label20.Top = 0.8267717!
        Me.Label20.Width = 0.2755906!
        Me.Label34.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label34.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label34.Height = 0.1968504!
        Me.Label34.HyperLink = Nothing
        Me.Label34.Left = 5.039371!
        Me.Label34.Name = "Label34"
        Me.Label34.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label34.Text = "6"
        Me.Label34.Top = 0.8267717!
        Me.Label34.Width = 0.2755906!
        Me.Label24.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label24.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.Label24.Height = 0.1968504!
        Me.Label24.HyperLink = Nothing
        Me.Label24.Left = 5.315748!
        Me.Label24.Name = "Label24"
        Me.Label24.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
    ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label24.Text = "B"
        Me.Label24.Top = 0.8267717!
        Me.Label24.Width = 0.2755905!
        Me.TextBoxK_HBC_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HBC_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_HBC_1.CanGrow = False
        Me.TextBoxK_HBC_1.Height = 0.1968504!
        Me.TextBoxK_HBC_1.Left = 5.591338!
        Me.TextBoxK_HBC_1.MultiLine = False
        Me.TextBoxK_HBC_1.Name = "TextBoxK_HBC_1"
        Me.TextBoxK_HBC_1.OutputFormat = resources.GetString("TextBoxK_HBC_1.OutputFormat")
        Me.TextBoxK_HBC_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_HBC_1.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" & _
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_HBC_1.Text = "-999.99"
        Me.TextBoxK_HBC_1.Top = 0.8267717!
        Me.TextBoxK_HBC_1.Width = 0.3346457!
        Me.TextBoxK_HBT_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HBT_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_HBT_1.CanGrow = False
        Me.TextBoxK_HBT_1.Height = 0.1968504!
        Me.TextBoxK_HBT_1.Left = 5.925197!
        Me.TextBoxK_HBT_1.MultiLine = False
        Me.TextBoxK_HBT_1.Name = "TextBoxK_HBT_1"
        Me.TextBoxK_HBT_1.OutputFormat = resources.GetString("TextBoxK_HBT_1.OutputFormat")
        Me.TextBoxK_HBT_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_HBT_1.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" & _
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_HBT_1.Text = "-999.99"
        Me.TextBoxK_HBT_1.Top = 0.8267717!
        Me.TextBoxK_HBT_1.Width = 0.3346457!
        Me.TextBoxK_PB_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_PB_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_PB_1.CanGrow = False
        Me.TextBoxK_PB_1.Height = 0.1968504!
        Me.TextBoxK_PB_1.Left = 6.26063!
        Me.TextBoxK_PB_1.MultiLine = False
        Me.TextBoxK_PB_1.Name = "TextBoxK_PB_1"
        Me.TextBoxK_PB_1.OutputFormat = resources.GetString("TextBoxK_PB_1.OutputFormat")
        Me.TextBoxK_PB_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_PB_1.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" & _
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_PB_1.Text = "-999.99"
        Me.TextBoxK_PB_1.Top = 0.8267717!
        Me.TextBoxK_PB_1.Width = 0.3346457!
        Me.TextBoxK_VBU_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VBU_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_VBU_1.CanGrow = False
        Me.TextBoxK_VBU_1.Height = 0.1968504!
        Me.TextBoxK_VBU_1.Left = 6.595276!
        Me.TextBoxK_VBU_1.MultiLine = False
        Me.TextBoxK_VBU_1.Name = "TextBoxK_VBU_1"
        Me.TextBoxK_VBU_1.OutputFormat = resources.GetString("TextBoxK_VBU_1.OutputFormat")
        Me.TextBoxK_VBU_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VBU_1.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" & _
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VBU_1.Text = "-999.99"
        Me.TextBoxK_VBU_1.Top = 0.8267717!
        Me.TextBoxK_VBU_1.Width = 0.3346457!
        Me.TextBoxK_VBD_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VBD_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_VBD_1.CanGrow = False
        Me.TextBoxK_VBD_1.Height = 0.1968504!
        Me.TextBoxK_VBD_1.Left = 6.929917!
        Me.TextBoxK_VBD_1.MultiLine = False
        Me.TextBoxK_VBD_1.Name = "TextBoxK_VBD_1"
        Me.TextBoxK_VBD_1.OutputFormat = resources.GetString("TextBoxK_VBD_1.OutputFormat")
        Me.TextBoxK_VBD_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VBD_1.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" & _
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VBD_1.Text = "-999.99"
        Me.TextBoxK_VBD_1.Top = 0.8267717!
        Me.TextBoxK_VBD_1.Width = 0.3346457!
        Me.TextBoxK_HBC_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HBC_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_HBC_2.CanGrow = False
        Me.TextBoxK_HBC_2.Height = 0.1968504!
        Me.TextBoxK_HBC_2.Left = 7.264567!
        Me.TextBoxK_HBC_2.MultiLine = False
        Me.TextBoxK_HBC_2.Name = "TextBoxK_HBC_2"
        Me.TextBoxK_HBC_2.OutputFormat = resources.GetString("TextBoxK_HBC_2.OutputFormat")
        Me.TextBoxK_HBC_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_HBC_2.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" & _
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_HBC_2.Text = "-999.99"
        Me.TextBoxK_HBC_2.Top = 0.8267717!
        Me.TextBoxK_HBC_2.Width = 0.3346457!
        Me.TextBoxK_HBT_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HBT_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_HBT_2.CanGrow = False
        Me.TextBoxK_HBT_2.Height = 0.1968504!
        Me.TextBoxK_HBT_2.Left = 7.599213!
        Me.TextBoxK_HBT_2.MultiLine = False
        Me.TextBoxK_HBT_2.Name = "TextBoxK_HBT_2"
        Me.TextBoxK_HBT_2.OutputFormat = resources.GetString("TextBoxK_HBT_2.OutputFormat")
        Me.TextBoxK_HBT_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_HBT_2.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" & _
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_HBT_2.Text = "-999.99"
        Me.TextBoxK_HBT_2.Top = 0.8267717!
        Me.TextBoxK_HBT_2.Width = 0.3346457!
        Me.TextBoxK_PB_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_PB_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_PB_2.CanGrow = False
        Me.TextBoxK_PB_2.Height = 0.1968504!
        Me.TextBoxK_PB_2.Left = 7.933855!
        Me.TextBoxK_PB_2.MultiLine = False
        Me.TextBoxK_PB_2.Name = "TextBoxK_PB_2"
        Me.TextBoxK_PB_2.OutputFormat = resources.GetString("TextBoxK_PB_2.OutputFormat")
        Me.TextBoxK_PB_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_PB_2.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" & _
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_PB_2.Text = "-999.99"
        Me.TextBoxK_PB_2.Top = 0.8267718!
        Me.TextBoxK_PB_2.Width = 0.3346457!
        Me.TextBoxK_VBU_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VBU_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_VBU_2.CanGrow = False
        Me.TextBoxK_VBU_2.Height = 0.1968504!
        Me.TextBoxK_VBU_2.Left = 8.268503!
        Me.TextBoxK_VBU_2.MultiLine = False
        Me.TextBoxK_VBU_2.Name = "TextBoxK_VBU_2"
        Me.TextBoxK_VBU_2.OutputFormat = resources.GetString("TextBoxK_VBU_2.OutputFormat")
        Me.TextBoxK_VBU_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VBU_2.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" & _
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VBU_2.Text = "-999.99"
        Me.TextBoxK_VBU_2.Top = 0.8267717!
        Me.TextBoxK_VBU_2.Width = 0.3346457!
        Me.TextBoxK_VBD_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VBD_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_VBD_2.CanGrow = False
        Me.TextBoxK_VBD_2.Height = 0.1968504!
        Me.TextBoxK_VBD_2.Left = 8.603155!
        Me.TextBoxK_VBD_2.MultiLine = False
        Me.TextBoxK_VBD_2.Name = "TextBoxK_VBD_2"
        Me.TextBoxK_VBD_2.OutputFormat = resources.GetString("TextBoxK_VBD_2.OutputFormat")
        Me.TextBoxK_VBD_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VBD_2.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: r" & _
    "ight; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VBD_2.Text = "-999.99"
        Me.TextBoxK_VBD_2.Top = 0.8267717!
        Me.TextBoxK_VBD_2.Width = 0.3346457!
    End Sub

#End Region

End Class
