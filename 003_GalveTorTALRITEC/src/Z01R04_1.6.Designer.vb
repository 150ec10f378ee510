Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

Partial Public Class Z01R04_1
    Inherits GrapeCity.ActiveReports.SectionReport

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Z01R04_1))
        Me.TextBoxK_VFU_6.Width = 0.3149606!
        Me.TextBoxK_VBU_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VBU_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_VBU_6.CanGrow = False
        Me.TextBoxK_VBU_6.Height = 0.1574803!
        Me.TextBoxK_VBU_6.Left = 13.01181!
        Me.TextBoxK_VBU_6.MultiLine = False
        Me.TextBoxK_VBU_6.Name = "TextBoxK_VBU_6"
        Me.TextBoxK_VBU_6.OutputFormat = resources.GetString("TextBoxK_VBU_6.OutputFormat")
        Me.TextBoxK_VBU_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VBU_6.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; te"& _
            "xt-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VBU_6.Text = "99.99"
        Me.TextBoxK_VBU_6.Top = 0.7480314!
        Me.TextBoxK_VBU_6.Width = 0.3149606!
        Me.Label62.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label62.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label62.Height = 0.1968504!
        Me.Label62.HyperLink = Nothing
        Me.Label62.Left = 13.32677!
        Me.Label62.Name = "Label62"
        Me.Label62.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cent"& _
            "er; vertical-align: middle; ddo-char-set: 128"
        Me.Label62.Text = "1"
        Me.Label62.Top = 0.3937008!
        Me.Label62.Width = 0.3149606!
        Me.Label63.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label63.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label63.Height = 0.1968504!
        Me.Label63.HyperLink = Nothing
        Me.Label63.Left = 13.64173!
        Me.Label63.Name = "Label63"
        Me.Label63.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cent"& _
            "er; vertical-align: middle; ddo-char-set: 128"
        Me.Label63.Text = "2"
        Me.Label63.Top = 0.3937008!
        Me.Label63.Width = 0.3149606!
        Me.Label64.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label64.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label64.Height = 0.1968504!
        Me.Label64.HyperLink = Nothing
        Me.Label64.Left = 13.9567!
        Me.Label64.Name = "Label64"
        Me.Label64.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cent"& _
            "er; vertical-align: middle; ddo-char-set: 128"
        Me.Label64.Text = "3"
        Me.Label64.Top = 0.3937008!
        Me.Label64.Width = 0.3149606!
        Me.Label65.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label65.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label65.Height = 0.1968504!
        Me.Label65.HyperLink = Nothing
        Me.Label65.Left = 14.27165!
        Me.Label65.Name = "Label65"
        Me.Label65.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cent"& _
            "er; vertical-align: middle; ddo-char-set: 128"
        Me.Label65.Text = "4"
        Me.Label65.Top = 0.3937008!
        Me.Label65.Width = 0.3149606!
        Me.Label66.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label66.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label66.Height = 0.1968504!
        Me.Label66.HyperLink = Nothing
        Me.Label66.Left = 14.58662!
        Me.Label66.Name = "Label66"
        Me.Label66.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cent"& _
            "er; vertical-align: middle; ddo-char-set: 128"
        Me.Label66.Text = "5"
        Me.Label66.Top = 0.3937008!
        Me.Label66.Width = 0.3149606!
        Me.TextBoxK_VFD_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_1.CanGrow = False
        Me.TextBoxK_VFD_1.Height = 0.1574803!
        Me.TextBoxK_VFD_1.Left = 13.32677!
        Me.TextBoxK_VFD_1.MultiLine = False
        Me.TextBoxK_VFD_1.Name = "TextBoxK_VFD_1"
        Me.TextBoxK_VFD_1.OutputFormat = resources.GetString("TextBoxK_VFD_1.OutputFormat")
        Me.TextBoxK_VFD_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VFD_1.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; te"& _
            "xt-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VFD_1.Text = "-999.99"
        Me.TextBoxK_VFD_1.Top = 0.5905511!
        Me.TextBoxK_VFD_1.Width = 0.3149606!
        Me.TextBoxK_VFD_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_2.CanGrow = False
        Me.TextBoxK_VFD_2.Height = 0.1574803!
        Me.TextBoxK_VFD_2.Left = 13.64173!
        Me.TextBoxK_VFD_2.MultiLine = False
        Me.TextBoxK_VFD_2.Name = "TextBoxK_VFD_2"
        Me.TextBoxK_VFD_2.OutputFormat = resources.GetString("TextBoxK_VFD_2.OutputFormat")
        Me.TextBoxK_VFD_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VFD_2.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; te"& _
            "xt-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VFD_2.Text = "99.99"
        Me.TextBoxK_VFD_2.Top = 0.5905511!
        Me.TextBoxK_VFD_2.Width = 0.3149606!
        Me.TextBoxK_VFD_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_3.CanGrow = False
        Me.TextBoxK_VFD_3.Height = 0.1574803!
        Me.TextBoxK_VFD_3.Left = 13.9567!
        Me.TextBoxK_VFD_3.MultiLine = False
        Me.TextBoxK_VFD_3.Name = "TextBoxK_VFD_3"
        Me.TextBoxK_VFD_3.OutputFormat = resources.GetString("TextBoxK_VFD_3.OutputFormat")
        Me.TextBoxK_VFD_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VFD_3.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; te"& _
            "xt-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VFD_3.Text = "99.99"
        Me.TextBoxK_VFD_3.Top = 0.5905511!
        Me.TextBoxK_VFD_3.Width = 0.3149606!
        Me.TextBoxK_VFD_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_4.CanGrow = False
        Me.TextBoxK_VFD_4.Height = 0.1574803!
        Me.TextBoxK_VFD_4.Left = 14.27165!
        Me.TextBoxK_VFD_4.MultiLine = False
        Me.TextBoxK_VFD_4.Name = "TextBoxK_VFD_4"
        Me.TextBoxK_VFD_4.OutputFormat = resources.GetString("TextBoxK_VFD_4.OutputFormat")
        Me.TextBoxK_VFD_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VFD_4.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; te"& _
            "xt-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VFD_4.Text = "99.99"
        Me.TextBoxK_VFD_4.Top = 0.5905511!
        Me.TextBoxK_VFD_4.Width = 0.3149606!
        Me.TextBoxK_VFD_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_5.CanGrow = False
        Me.TextBoxK_VFD_5.Height = 0.1574803!
        Me.TextBoxK_VFD_5.Left = 14.58662!
        Me.TextBoxK_VFD_5.MultiLine = False
        Me.TextBoxK_VFD_5.Name = "TextBoxK_VFD_5"
        Me.TextBoxK_VFD_5.OutputFormat = resources.GetString("TextBoxK_VFD_5.OutputFormat")
        Me.TextBoxK_VFD_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VFD_5.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; te"& _
            "xt-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VFD_5.Text = "99.99"
        Me.TextBoxK_VFD_5.Top = 0.5905512!
        Me.TextBoxK_VFD_5.Width = 0.3149606!
        Me.TextBoxK_VBD_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VBD_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_VBD_1.CanGrow = False
        Me.TextBoxK_VBD_1.Height = 0.1574803!
        Me.TextBoxK_VBD_1.Left = 13.32677!
        Me.TextBoxK_VBD_1.MultiLine = False
        Me.TextBoxK_VBD_1.Name = "TextBoxK_VBD_1"
        Me.TextBoxK_VBD_1.OutputFormat = resources.GetString("TextBoxK_VBD_1.OutputFormat")
        Me.TextBoxK_VBD_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VBD_1.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; te"& _
            "xt-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VBD_1.Text = "-999.99"
        Me.TextBoxK_VBD_1.Top = 0.7480316!
        Me.TextBoxK_VBD_1.Width = 0.3149606!
        Me.TextBoxK_VBD_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VBD_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_VBD_2.CanGrow = False
        Me.TextBoxK_VBD_2.Height = 0.1574803!
        Me.TextBoxK_VBD_2.Left = 13.64172!
        Me.TextBoxK_VBD_2.MultiLine = False
        Me.TextBoxK_VBD_2.Name = "TextBoxK_VBD_2"
        Me.TextBoxK_VBD_2.OutputFormat = resources.GetString("TextBoxK_VBD_2.OutputFormat")
        Me.TextBoxK_VBD_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VBD_2.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; te"& _
            "xt-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VBD_2.Text = "99.99"
        Me.TextBoxK_VBD_2.Top = 0.7480316!
        Me.TextBoxK_VBD_2.Width = 0.3149606!
        Me.TextBoxK_VBD_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VBD_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_VBD_3.CanGrow = False
        Me.TextBoxK_VBD_3.Height = 0.1574803!
        Me.TextBoxK_VBD_3.Left = 13.95669!
        Me.TextBoxK_VBD_3.MultiLine = False
        Me.TextBoxK_VBD_3.Name = "TextBoxK_VBD_3"
        Me.TextBoxK_VBD_3.OutputFormat = resources.GetString("TextBoxK_VBD_3.OutputFormat")
        Me.TextBoxK_VBD_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VBD_3.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; te"& _
            "xt-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VBD_3.Text = "99.99"
        Me.TextBoxK_VBD_3.Top = 0.7480316!
        Me.TextBoxK_VBD_3.Width = 0.3149606!
        Me.TextBoxK_VBD_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VBD_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_VBD_4.CanGrow = False
        Me.TextBoxK_VBD_4.Height = 0.1574803!
        Me.TextBoxK_VBD_4.Left = 14.27164!
        Me.TextBoxK_VBD_4.MultiLine = False
        Me.TextBoxK_VBD_4.Name = "TextBoxK_VBD_4"
        Me.TextBoxK_VBD_4.OutputFormat = resources.GetString("TextBoxK_VBD_4.OutputFormat")
        Me.TextBoxK_VBD_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VBD_4.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; te"& _
            "xt-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VBD_4.Text = "99.99"
        Me.TextBoxK_VBD_4.Top = 0.7480316!
        Me.TextBoxK_VBD_4.Width = 0.3149606!
        Me.TextBoxK_VBD_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VBD_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_VBD_5.CanGrow = False
        Me.TextBoxK_VBD_5.Height = 0.1574803!
        Me.TextBoxK_VBD_5.Left = 14.5866!
        Me.TextBoxK_VBD_5.MultiLine = False
        Me.TextBoxK_VBD_5.Name = "TextBoxK_VBD_5"
        Me.TextBoxK_VBD_5.OutputFormat = resources.GetString("TextBoxK_VBD_5.OutputFormat")
        Me.TextBoxK_VBD_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VBD_5.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; te"& _
            "xt-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VBD_5.Text = "99.99"
        Me.TextBoxK_VBD_5.Top = 0.7480316!
        Me.TextBoxK_VBD_5.Width = 0.3149606!
        Me.Label67.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label67.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label67.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label67.Height = 0.1968504!
        Me.Label67.HyperLink = Nothing
        Me.Label67.Left = 14.90158!
        Me.Label67.Name = "Label67"
        Me.Label67.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cent"& _
            "er; vertical-align: middle; ddo-char-set: 128"
        Me.Label67.Text = "6"
        Me.Label67.Top = 0.3937008!
        Me.Label67.Width = 0.3149606!
        Me.TextBoxK_VFD_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_6.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_6.CanGrow = False
        Me.TextBoxK_VFD_6.Height = 0.1574803!
        Me.TextBoxK_VFD_6.Left = 14.90158!
        Me.TextBoxK_VFD_6.MultiLine = False
        Me.TextBoxK_VFD_6.Name = "TextBoxK_VFD_6"
        Me.TextBoxK_VFD_6.OutputFormat = resources.GetString("TextBoxK_VFD_6.OutputFormat")
        Me.TextBoxK_VFD_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VFD_6.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; te"& _
            "xt-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VFD_6.Text = "99.99"
        Me.TextBoxK_VFD_6.Top = 0.5905512!
        Me.TextBoxK_VFD_6.Width = 0.3149606!
        Me.TextBoxK_VBD_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VBD_6.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VBD_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_VBD_6.CanGrow = False
        Me.TextBoxK_VBD_6.Height = 0.1574803!
        Me.TextBoxK_VBD_6.Left = 14.90155!
        Me.TextBoxK_VBD_6.MultiLine = False
        Me.TextBoxK_VBD_6.Name = "TextBoxK_VBD_6"
        Me.TextBoxK_VBD_6.OutputFormat = resources.GetString("TextBoxK_VBD_6.OutputFormat")
        Me.TextBoxK_VBD_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VBD_6.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; te"& _
            "xt-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VBD_6.Text = "99.99"
        Me.TextBoxK_VBD_6.Top = 0.7480314!
        Me.TextBoxK_VBD_6.Width = 0.3149606!
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxBikou})
        Me.GroupFooter1.Height = 0.6299213!
        Me.GroupFooter1.Name = "GroupFooter1"
        Me.TextBoxBikou.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.CanGrow = False
        Me.TextBoxBikou.Height = 0.5905512!
        Me.TextBoxBikou.Left = 0.07874016!
        Me.TextBoxBikou.Name = "TextBoxBikou"
        Me.TextBoxBikou.Padding = New GrapeCity.ActiveReports.PaddingEx(5, 5, 0, 0)
        Me.TextBoxBikou.Style = "font-family: メイリオ; font-size: 6.75pt; text-align: left; vertical-align: top; ddo-cha"& _
            "r-set: 128"
        Me.TextBoxBikou.Text = "備考" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.TextBoxBikou.Top = 0!
        Me.TextBoxBikou.Width = 15.1378!
        Me.GroupHeader2.CanGrow = False
        Me.GroupHeader2.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxShubetsuKbName})
        Me.GroupHeader2.DataField = "ShubetsuKb"
        Me.GroupHeader2.Height = 0.1968504!
        Me.GroupHeader2.Name = "GroupHeader2"
        Me.GroupHeader2.RepeatStyle = GrapeCity.ActiveReports.SectionReportModel.RepeatStyle.OnPageIncludeNoDetail
        Me.GroupHeader2.UnderlayNext = True
        Me.GroupFooter2.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line1})
        Me.GroupFooter2.Height = 0!
        Me.GroupFooter2.Name = "GroupFooter2"
        Me.Line1.Height = 0!
        Me.Line1.Left = 0.07874016!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0!
        Me.Line1.Visible = False
        Me.Line1.Width = 0.4330709!
        Me.Line1.X1 = 0.07874016!
        Me.Line1.X2 = 0.511811!
        Me.Line1.Y1 = 0!
        Me.Line1.Y2 = 0!
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.3937007!
        Me.PageSettings.Margins.Left = 0.3937008!
        Me.PageSettings.Margins.Right = 0.3937008!
        Me.PageSettings.Margins.Top = 0.3937007!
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; font-family: ""メイリオ""; ddo-char-set: 186", "H" & _
                    "eading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold; font-style: inherit; font-family: ""メイリオ""; ddo" & _
                    "-char-set: 186", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-weight: bold; ddo-char-set: 128; font-size: 8pt", "Heading3", "Normal"))
        CType(Me.LabelReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxKentouKasho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPutDateTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelSubTitle1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxDummy1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBuzaiNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAH_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAH_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAH_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAH_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAH_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAH_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAP_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAP_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAP_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAP_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAP_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAP_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAV_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAV_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAV_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAV_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAV_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxAV_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFC_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFC_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFC_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFC_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFC_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBC_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBC_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBC_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBC_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBC_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFC_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBC_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFT_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFT_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFT_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFT_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFT_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBT_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBT_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBT_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBT_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBT_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFT_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBT_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPF_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPB_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPF_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPF_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPF_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPF_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPB_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPB_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPB_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPB_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPF_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPB_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFU_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBU_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFU_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFU_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFU_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFU_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBU_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBU_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBU_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBU_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFU_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBU_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFD_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFD_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFD_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFD_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFD_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBD_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBD_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBD_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBD_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBD_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFD_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBD_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxShubetsuKbName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPageNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HFC_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HFC_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HFC_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HFC_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HFC_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HBC_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HBC_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HBC_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HBC_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HBC_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HFC_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HBC_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HFT_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HFT_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HFT_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HFT_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HFT_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HBT_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HBT_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HBT_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HBT_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HBT_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HFT_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_HBT_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_PF_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_PB_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_PF_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_PF_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_PF_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_PF_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_PB_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_PB_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_PB_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_PB_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_PF_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_PB_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VFU_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VFU_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VFU_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VFU_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VFU_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VBU_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VBU_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VBU_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VBU_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VBU_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VFU_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VBU_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VFD_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VFD_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VFD_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VFD_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VFD_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VBD_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VBD_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VBD_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VBD_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VBD_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VFD_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxK_VBD_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBikou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

End Class
