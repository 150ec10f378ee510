Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel
Imports System.Drawing
Partial Public Class Z01R07_2
    Inherits GrapeCity.ActiveReports.SectionReport

    '備　　考：  このプロシージャはデザイナで必要です。 修正
    '            デザイナを使用して変更できます。コード エディタを使用しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Z01R07_2))
        Me.TextBoxK_HBC_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HBC_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_HBC_3.CanGrow = false
        Me.TextBoxK_HBC_3.Height = 0.1968504!
        Me.TextBoxK_HBC_3.Left = 8.937796!
        Me.TextBoxK_HBC_3.MultiLine = false
        Me.TextBoxK_HBC_3.Name = "TextBoxK_HBC_3"
        Me.TextBoxK_HBC_3.OutputFormat = resources.GetString("TextBoxK_HBC_3.OutputFormat")
        Me.TextBoxK_HBC_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_HBC_3.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; ver" & _
            "tical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_HBC_3.Text = "-999.99"
        Me.TextBoxK_HBC_3.Top = 0.8267717!
        Me.TextBoxK_HBC_3.Width = 0.3346457!
        Me.TextBoxK_HBT_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HBT_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_HBT_3.CanGrow = false
        Me.TextBoxK_HBT_3.Height = 0.1968504!
        Me.TextBoxK_HBT_3.Left = 9.27244!
        Me.TextBoxK_HBT_3.MultiLine = false
        Me.TextBoxK_HBT_3.Name = "TextBoxK_HBT_3"
        Me.TextBoxK_HBT_3.OutputFormat = resources.GetString("TextBoxK_HBT_3.OutputFormat")
        Me.TextBoxK_HBT_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_HBT_3.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; ver" & _
            "tical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_HBT_3.Text = "-999.99"
        Me.TextBoxK_HBT_3.Top = 0.8267716!
        Me.TextBoxK_HBT_3.Width = 0.3346457!
        Me.TextBoxK_PB_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_PB_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_PB_3.CanGrow = false
        Me.TextBoxK_PB_3.Height = 0.1968504!
        Me.TextBoxK_PB_3.Left = 9.60709!
        Me.TextBoxK_PB_3.MultiLine = false
        Me.TextBoxK_PB_3.Name = "TextBoxK_PB_3"
        Me.TextBoxK_PB_3.OutputFormat = resources.GetString("TextBoxK_PB_3.OutputFormat")
        Me.TextBoxK_PB_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_PB_3.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; ver" & _
            "tical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_PB_3.Text = "-999.99"
        Me.TextBoxK_PB_3.Top = 0.8267718!
        Me.TextBoxK_PB_3.Width = 0.3346457!
        Me.TextBoxK_VBU_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VBU_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_VBU_3.CanGrow = false
        Me.TextBoxK_VBU_3.Height = 0.1968504!
        Me.TextBoxK_VBU_3.Left = 9.941732!
        Me.TextBoxK_VBU_3.MultiLine = false
        Me.TextBoxK_VBU_3.Name = "TextBoxK_VBU_3"
        Me.TextBoxK_VBU_3.OutputFormat = resources.GetString("TextBoxK_VBU_3.OutputFormat")
        Me.TextBoxK_VBU_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VBU_3.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; ver" & _
            "tical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VBU_3.Text = "-999.99"
        Me.TextBoxK_VBU_3.Top = 0.8267717!
        Me.TextBoxK_VBU_3.Width = 0.3346457!
        Me.TextBoxK_VBD_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VBD_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_VBD_3.CanGrow = false
        Me.TextBoxK_VBD_3.Height = 0.1968504!
        Me.TextBoxK_VBD_3.Left = 10.27638!
        Me.TextBoxK_VBD_3.MultiLine = false
        Me.TextBoxK_VBD_3.Name = "TextBoxK_VBD_3"
        Me.TextBoxK_VBD_3.OutputFormat = resources.GetString("TextBoxK_VBD_3.OutputFormat")
        Me.TextBoxK_VBD_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VBD_3.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; ver" & _
            "tical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VBD_3.Text = "-999.99"
        Me.TextBoxK_VBD_3.Top = 0.8267717!
        Me.TextBoxK_VBD_3.Width = 0.3346457!
        Me.TextBoxK_HBC_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HBC_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_HBC_4.CanGrow = false
        Me.TextBoxK_HBC_4.Height = 0.1968504!
        Me.TextBoxK_HBC_4.Left = 10.61102!
        Me.TextBoxK_HBC_4.MultiLine = false
        Me.TextBoxK_HBC_4.Name = "TextBoxK_HBC_4"
        Me.TextBoxK_HBC_4.OutputFormat = resources.GetString("TextBoxK_HBC_4.OutputFormat")
        Me.TextBoxK_HBC_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_HBC_4.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; ver" & _
            "tical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_HBC_4.Text = "-999.99"
        Me.TextBoxK_HBC_4.Top = 0.8267717!
        Me.TextBoxK_HBC_4.Width = 0.3346457!
        Me.TextBoxK_HBT_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HBT_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_HBT_4.CanGrow = false
        Me.TextBoxK_HBT_4.Height = 0.1968504!
        Me.TextBoxK_HBT_4.Left = 10.94567!
        Me.TextBoxK_HBT_4.MultiLine = false
        Me.TextBoxK_HBT_4.Name = "TextBoxK_HBT_4"
        Me.TextBoxK_HBT_4.OutputFormat = resources.GetString("TextBoxK_HBT_4.OutputFormat")
        Me.TextBoxK_HBT_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_HBT_4.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; ver" & _
            "tical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_HBT_4.Text = "-999.99"
        Me.TextBoxK_HBT_4.Top = 0.8267717!
        Me.TextBoxK_HBT_4.Width = 0.3346457!
        Me.TextBoxK_PB_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_PB_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_PB_4.CanGrow = false
        Me.TextBoxK_PB_4.Height = 0.1968504!
        Me.TextBoxK_PB_4.Left = 11.28032!
        Me.TextBoxK_PB_4.MultiLine = false
        Me.TextBoxK_PB_4.Name = "TextBoxK_PB_4"
        Me.TextBoxK_PB_4.OutputFormat = resources.GetString("TextBoxK_PB_4.OutputFormat")
        Me.TextBoxK_PB_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_PB_4.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; ver" & _
            "tical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_PB_4.Text = "-999.99"
        Me.TextBoxK_PB_4.Top = 0.8267718!
        Me.TextBoxK_PB_4.Width = 0.3346457!
        Me.TextBoxK_VBU_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VBU_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_VBU_4.CanGrow = false
        Me.TextBoxK_VBU_4.Height = 0.1968504!
        Me.TextBoxK_VBU_4.Left = 11.61496!
        Me.TextBoxK_VBU_4.MultiLine = false
        Me.TextBoxK_VBU_4.Name = "TextBoxK_VBU_4"
        Me.TextBoxK_VBU_4.OutputFormat = resources.GetString("TextBoxK_VBU_4.OutputFormat")
        Me.TextBoxK_VBU_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VBU_4.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; ver" & _
            "tical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VBU_4.Text = "-999.99"
        Me.TextBoxK_VBU_4.Top = 0.8267717!
        Me.TextBoxK_VBU_4.Width = 0.3346457!
        Me.TextBoxK_VBD_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VBD_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_VBD_4.CanGrow = false
        Me.TextBoxK_VBD_4.Height = 0.1968504!
        Me.TextBoxK_VBD_4.Left = 11.9496!
        Me.TextBoxK_VBD_4.MultiLine = false
        Me.TextBoxK_VBD_4.Name = "TextBoxK_VBD_4"
        Me.TextBoxK_VBD_4.OutputFormat = resources.GetString("TextBoxK_VBD_4.OutputFormat")
        Me.TextBoxK_VBD_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VBD_4.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; ver" & _
            "tical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VBD_4.Text = "-999.99"
        Me.TextBoxK_VBD_4.Top = 0.8267717!
        Me.TextBoxK_VBD_4.Width = 0.3346457!
        Me.TextBoxK_HBC_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HBC_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_HBC_5.CanGrow = false
        Me.TextBoxK_HBC_5.Height = 0.1968504!
        Me.TextBoxK_HBC_5.Left = 12.28425!
        Me.TextBoxK_HBC_5.MultiLine = false
        Me.TextBoxK_HBC_5.Name = "TextBoxK_HBC_5"
        Me.TextBoxK_HBC_5.OutputFormat = resources.GetString("TextBoxK_HBC_5.OutputFormat")
        Me.TextBoxK_HBC_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_HBC_5.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; ver" & _
            "tical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_HBC_5.Text = "-999.99"
        Me.TextBoxK_HBC_5.Top = 0.8267717!
        Me.TextBoxK_HBC_5.Width = 0.3346457!
        Me.TextBoxK_HBT_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HBT_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_HBT_5.CanGrow = false
        Me.TextBoxK_HBT_5.Height = 0.1968504!
        Me.TextBoxK_HBT_5.Left = 12.61811!
        Me.TextBoxK_HBT_5.MultiLine = false
        Me.TextBoxK_HBT_5.Name = "TextBoxK_HBT_5"
        Me.TextBoxK_HBT_5.OutputFormat = resources.GetString("TextBoxK_HBT_5.OutputFormat")
        Me.TextBoxK_HBT_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_HBT_5.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; ver" & _
            "tical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_HBT_5.Text = "-999.99"
        Me.TextBoxK_HBT_5.Top = 0.8267717!
        Me.TextBoxK_HBT_5.Width = 0.3346457!
        Me.TextBoxK_PB_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_PB_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_PB_5.CanGrow = false
        Me.TextBoxK_PB_5.Height = 0.1968504!
        Me.TextBoxK_PB_5.Left = 12.95276!
        Me.TextBoxK_PB_5.MultiLine = false
        Me.TextBoxK_PB_5.Name = "TextBoxK_PB_5"
        Me.TextBoxK_PB_5.OutputFormat = resources.GetString("TextBoxK_PB_5.OutputFormat")
        Me.TextBoxK_PB_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_PB_5.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; ver" & _
            "tical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_PB_5.Text = "-999.99"
        Me.TextBoxK_PB_5.Top = 0.8267718!
        Me.TextBoxK_PB_5.Width = 0.3346457!
        Me.TextBoxK_VBU_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VBU_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_VBU_5.CanGrow = false
        Me.TextBoxK_VBU_5.Height = 0.1968504!
        Me.TextBoxK_VBU_5.Left = 13.2874!
        Me.TextBoxK_VBU_5.MultiLine = false
        Me.TextBoxK_VBU_5.Name = "TextBoxK_VBU_5"
        Me.TextBoxK_VBU_5.OutputFormat = resources.GetString("TextBoxK_VBU_5.OutputFormat")
        Me.TextBoxK_VBU_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VBU_5.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; ver" & _
            "tical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VBU_5.Text = "-999.99"
        Me.TextBoxK_VBU_5.Top = 0.8267717!
        Me.TextBoxK_VBU_5.Width = 0.3346457!
        Me.TextBoxK_VBD_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VBD_5.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VBD_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_VBD_5.CanGrow = false
        Me.TextBoxK_VBD_5.Height = 0.1968504!
        Me.TextBoxK_VBD_5.Left = 13.62204!
        Me.TextBoxK_VBD_5.MultiLine = false
        Me.TextBoxK_VBD_5.Name = "TextBoxK_VBD_5"
        Me.TextBoxK_VBD_5.OutputFormat = resources.GetString("TextBoxK_VBD_5.OutputFormat")
        Me.TextBoxK_VBD_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VBD_5.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; ver" & _
            "tical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VBD_5.Text = "-999.99"
        Me.TextBoxK_VBD_5.Top = 0.8267717!
        Me.TextBoxK_VBD_5.Width = 0.3346457!
        Me.TextBoxK_HBC_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HBC_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_HBC_6.CanGrow = false
        Me.TextBoxK_HBC_6.Height = 0.1968504!
        Me.TextBoxK_HBC_6.Left = 13.95669!
        Me.TextBoxK_HBC_6.MultiLine = false
        Me.TextBoxK_HBC_6.Name = "TextBoxK_HBC_6"
        Me.TextBoxK_HBC_6.OutputFormat = resources.GetString("TextBoxK_HBC_6.OutputFormat")
        Me.TextBoxK_HBC_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_HBC_6.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; ver" & _
            "tical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_HBC_6.Text = "-999.99"
        Me.TextBoxK_HBC_6.Top = 0.8267716!
        Me.TextBoxK_HBC_6.Width = 0.3346457!
        Me.TextBoxK_HBT_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_HBT_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_HBT_6.CanGrow = false
        Me.TextBoxK_HBT_6.Height = 0.1968504!
        Me.TextBoxK_HBT_6.Left = 14.29055!
        Me.TextBoxK_HBT_6.MultiLine = false
        Me.TextBoxK_HBT_6.Name = "TextBoxK_HBT_6"
        Me.TextBoxK_HBT_6.OutputFormat = resources.GetString("TextBoxK_HBT_6.OutputFormat")
        Me.TextBoxK_HBT_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_HBT_6.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; ver" & _
            "tical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_HBT_6.Text = "-999.99"
        Me.TextBoxK_HBT_6.Top = 0.8267716!
        Me.TextBoxK_HBT_6.Width = 0.3346457!
        Me.TextBoxK_PB_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_PB_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_PB_6.CanGrow = false
        Me.TextBoxK_PB_6.Height = 0.1968504!
        Me.TextBoxK_PB_6.Left = 14.62519!
        Me.TextBoxK_PB_6.MultiLine = false
        Me.TextBoxK_PB_6.Name = "TextBoxK_PB_6"
        Me.TextBoxK_PB_6.OutputFormat = resources.GetString("TextBoxK_PB_6.OutputFormat")
        Me.TextBoxK_PB_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_PB_6.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; ver" & _
            "tical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_PB_6.Text = "-999.99"
        Me.TextBoxK_PB_6.Top = 0.8267716!
        Me.TextBoxK_PB_6.Width = 0.3346457!
        Me.TextBoxK_VBU_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VBU_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_VBU_6.CanGrow = false
        Me.TextBoxK_VBU_6.Height = 0.1968504!
        Me.TextBoxK_VBU_6.Left = 14.95984!
        Me.TextBoxK_VBU_6.MultiLine = false
        Me.TextBoxK_VBU_6.Name = "TextBoxK_VBU_6"
        Me.TextBoxK_VBU_6.OutputFormat = resources.GetString("TextBoxK_VBU_6.OutputFormat")
        Me.TextBoxK_VBU_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VBU_6.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; ver" & _
            "tical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VBU_6.Text = "-999.99"
        Me.TextBoxK_VBU_6.Top = 0.8267716!
        Me.TextBoxK_VBU_6.Width = 0.3346457!
        Me.TextBoxK_VBD_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VBD_6.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VBD_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_VBD_6.CanGrow = false
        Me.TextBoxK_VBD_6.Height = 0.1968504!
        Me.TextBoxK_VBD_6.Left = 15.29448!
        Me.TextBoxK_VBD_6.MultiLine = false
        Me.TextBoxK_VBD_6.Name = "TextBoxK_VBD_6"
        Me.TextBoxK_VBD_6.OutputFormat = resources.GetString("TextBoxK_VBD_6.OutputFormat")
        Me.TextBoxK_VBD_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VBD_6.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; ver" & _
            "tical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VBD_6.Text = "-999.99"
        Me.TextBoxK_VBD_6.Top = 0.8267716!
        Me.TextBoxK_VBD_6.Width = 0.3346457!
        Me.ReportFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxBikou})
        Me.ReportFooter1.Height = 0.6299213!
        Me.ReportFooter1.Name = "ReportFooter1"
        Me.TextBoxBikou.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.CanGrow = false
        Me.TextBoxBikou.Height = 0.5905512!
        Me.TextBoxBikou.Left = 0.07874016!
        Me.TextBoxBikou.Name = "TextBoxBikou"
        Me.TextBoxBikou.Padding = New GrapeCity.ActiveReports.PaddingEx(5, 5, 0, 0)
        Me.TextBoxBikou.Style = "font-family: メイリオ; font-size: 6.75pt; text-align: left; vertical-align: top; ddo-char-s" & _
            "et: 128"
        Me.TextBoxBikou.Text = "備考" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※ 単位応力係数はセクションごとの値を示す。"
        Me.TextBoxBikou.Top = 0!
        Me.TextBoxBikou.Width = 15.5504!
        Me.PageHeader.Height = 0!
        Me.PageHeader.Name = "PageHeader"
        Me.PageFooter.Height = 0!
        Me.PageFooter.Name = "PageFooter"
        Me.MasterReport = false
        Me.PageSettings.DefaultPaperSize = false
        Me.PageSettings.Margins.Bottom = 0.3937008!
        Me.PageSettings.Margins.Left = 0.3937008!
        Me.PageSettings.Margins.Right = 0.3937008!
        Me.PageSettings.Margins.Top = 0.3937008!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 23.38583!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A2
        Me.PageSettings.PaperWidth = 16.53543!
        Me.PrintWidth = 15.74803!
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; color: Black; font-fami" & _
                    "ly: ""ＭＳ ゴシック""; ddo-char-set: 186; font-size: 8pt", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; font-family: ""メイリオ""; ddo-char-set: 186", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold; font-style: inherit; font-family: ""メイリオ""; ddo-ch" & _
                    "ar-set: 186", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-weight: bold; font-family: ""メイリオ""; ddo-char-set: 186; font-size: 8pt", "Heading3", "Normal"))
        CType(Me.TextBoxDivNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAH_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAH_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAH_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAH_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAH_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAP_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAP_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAP_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAP_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAP_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAH_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAP_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAV_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAV_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAV_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAV_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAV_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAV_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFC_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFT_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBC_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBT_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPF_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPB_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFU_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFD_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBU_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBD_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFC_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFT_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBC_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBT_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPF_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPB_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFU_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFD_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBU_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBD_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFC_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFT_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBC_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBT_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPF_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPB_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFU_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFD_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBU_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBD_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFC_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFT_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBC_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBT_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPF_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPB_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFU_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFD_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBU_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBD_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFC_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFT_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBC_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBT_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPF_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPB_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFU_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFD_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBU_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBD_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFC_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFT_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBC_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBT_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPF_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPB_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFU_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFD_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBU_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBD_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HFC_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HFT_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_PF_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VFU_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VFD_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HFC_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HFT_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_PF_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VFU_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VFD_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HFC_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HFT_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_PF_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VFU_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VFD_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label68, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HFC_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HFT_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_PF_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VFU_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VFD_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HFC_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HFT_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label78, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_PF_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label79, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VFU_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VFD_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HFC_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HFT_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_PF_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VFU_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VFD_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HBC_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HBT_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_PB_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VBU_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VBD_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HBC_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HBT_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_PB_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VBU_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VBD_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HBC_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HBT_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_PB_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VBU_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VBD_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HBC_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HBT_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_PB_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VBU_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VBD_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HBC_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HBT_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_PB_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VBU_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VBD_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HBC_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HBT_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_PB_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VBU_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VBD_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBikou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
