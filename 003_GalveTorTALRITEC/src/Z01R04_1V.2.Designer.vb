Partial Public Class Z01R04_1V
    Inherits GrapeCity.ActiveReports.SectionReport

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Z01R04_1V))
        Me.TextBoxAP_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAP_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAP_2.CanGrow = False
        Me.TextBoxAP_2.Height = 0.3149606!
        Me.TextBoxAP_2.Left = 2.696851!
        Me.TextBoxAP_2.MultiLine = False
        Me.TextBoxAP_2.Name = "TextBoxAP_2"
        Me.TextBoxAP_2.OutputFormat = resources.GetString("TextBoxAP_2.OutputFormat")
        Me.TextBoxAP_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAP_2.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxAP_2.Text = "99.99"
        Me.TextBoxAP_2.Top = 0.0!
        Me.TextBoxAP_2.Width = 0.2559055!
        '
        'TextBoxAP_3
        '
        Me.TextBoxAP_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAP_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAP_3.CanGrow = False
        Me.TextBoxAP_3.Height = 0.3149606!
        Me.TextBoxAP_3.Left = 2.952756!
        Me.TextBoxAP_3.MultiLine = False
        Me.TextBoxAP_3.Name = "TextBoxAP_3"
        Me.TextBoxAP_3.OutputFormat = resources.GetString("TextBoxAP_3.OutputFormat")
        Me.TextBoxAP_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAP_3.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxAP_3.Text = "99.99"
        Me.TextBoxAP_3.Top = 0.0!
        Me.TextBoxAP_3.Width = 0.2559055!
        '
        'TextBoxAP_4
        '
        Me.TextBoxAP_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAP_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAP_4.CanGrow = False
        Me.TextBoxAP_4.Height = 0.3149606!
        Me.TextBoxAP_4.Left = 3.208662!
        Me.TextBoxAP_4.MultiLine = False
        Me.TextBoxAP_4.Name = "TextBoxAP_4"
        Me.TextBoxAP_4.OutputFormat = resources.GetString("TextBoxAP_4.OutputFormat")
        Me.TextBoxAP_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAP_4.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxAP_4.Text = "99.99"
        Me.TextBoxAP_4.Top = 0.0!
        Me.TextBoxAP_4.Width = 0.2559055!
        '
        'TextBoxAP_5
        '
        Me.TextBoxAP_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAP_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAP_5.CanGrow = False
        Me.TextBoxAP_5.Height = 0.3149606!
        Me.TextBoxAP_5.Left = 3.464567!
        Me.TextBoxAP_5.MultiLine = False
        Me.TextBoxAP_5.Name = "TextBoxAP_5"
        Me.TextBoxAP_5.OutputFormat = resources.GetString("TextBoxAP_5.OutputFormat")
        Me.TextBoxAP_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAP_5.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxAP_5.Text = "99.99"
        Me.TextBoxAP_5.Top = 0.0!
        Me.TextBoxAP_5.Width = 0.2559055!
        '
        'TextBoxAP_6
        '
        Me.TextBoxAP_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAP_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAP_6.CanGrow = False
        Me.TextBoxAP_6.Height = 0.3149606!
        Me.TextBoxAP_6.Left = 3.720473!
        Me.TextBoxAP_6.MultiLine = False
        Me.TextBoxAP_6.Name = "TextBoxAP_6"
        Me.TextBoxAP_6.OutputFormat = resources.GetString("TextBoxAP_6.OutputFormat")
        Me.TextBoxAP_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAP_6.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxAP_6.Text = "99.99"
        Me.TextBoxAP_6.Top = 0.0!
        Me.TextBoxAP_6.Width = 0.2559055!
        '
        'TextBoxAV_1
        '
        Me.TextBoxAV_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_1.CanGrow = False
        Me.TextBoxAV_1.Height = 0.3149606!
        Me.TextBoxAV_1.Left = 3.976378!
        Me.TextBoxAV_1.MultiLine = False
        Me.TextBoxAV_1.Name = "TextBoxAV_1"
        Me.TextBoxAV_1.OutputFormat = resources.GetString("TextBoxAV_1.OutputFormat")
        Me.TextBoxAV_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAV_1.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxAV_1.Text = "99.99"
        Me.TextBoxAV_1.Top = 0.0!
        Me.TextBoxAV_1.Width = 0.2559055!
        '
        'TextBoxAV_2
        '
        Me.TextBoxAV_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_2.CanGrow = False
        Me.TextBoxAV_2.Height = 0.3149606!
        Me.TextBoxAV_2.Left = 4.232284!
        Me.TextBoxAV_2.MultiLine = False
        Me.TextBoxAV_2.Name = "TextBoxAV_2"
        Me.TextBoxAV_2.OutputFormat = resources.GetString("TextBoxAV_2.OutputFormat")
        Me.TextBoxAV_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAV_2.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxAV_2.Text = "99.99"
        Me.TextBoxAV_2.Top = 0.0!
        Me.TextBoxAV_2.Width = 0.2559055!
        '
        'TextBoxAV_3
        '
        Me.TextBoxAV_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_3.CanGrow = False
        Me.TextBoxAV_3.Height = 0.3149606!
        Me.TextBoxAV_3.Left = 4.48819!
        Me.TextBoxAV_3.MultiLine = False
        Me.TextBoxAV_3.Name = "TextBoxAV_3"
        Me.TextBoxAV_3.OutputFormat = resources.GetString("TextBoxAV_3.OutputFormat")
        Me.TextBoxAV_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAV_3.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxAV_3.Text = "99.99"
        Me.TextBoxAV_3.Top = 0.0!
        Me.TextBoxAV_3.Width = 0.2559055!
        '
        'TextBoxAV_4
        '
        Me.TextBoxAV_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_4.CanGrow = False
        Me.TextBoxAV_4.Height = 0.3149606!
        Me.TextBoxAV_4.Left = 4.744095!
        Me.TextBoxAV_4.MultiLine = False
        Me.TextBoxAV_4.Name = "TextBoxAV_4"
        Me.TextBoxAV_4.OutputFormat = resources.GetString("TextBoxAV_4.OutputFormat")
        Me.TextBoxAV_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAV_4.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxAV_4.Text = "99.99"
        Me.TextBoxAV_4.Top = 0.0!
        Me.TextBoxAV_4.Width = 0.2559055!
        '
        'TextBoxAV_5
        '
        Me.TextBoxAV_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_5.CanGrow = False
        Me.TextBoxAV_5.Height = 0.3149606!
        Me.TextBoxAV_5.Left = 4.999999!
        Me.TextBoxAV_5.MultiLine = False
        Me.TextBoxAV_5.Name = "TextBoxAV_5"
        Me.TextBoxAV_5.OutputFormat = resources.GetString("TextBoxAV_5.OutputFormat")
        Me.TextBoxAV_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAV_5.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxAV_5.Text = "99.99"
        Me.TextBoxAV_5.Top = 0.0!
        Me.TextBoxAV_5.Width = 0.2559055!
        '
        'TextBoxAV_6
        '
        Me.TextBoxAV_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_6.CanGrow = False
        Me.TextBoxAV_6.Height = 0.3149606!
        Me.TextBoxAV_6.Left = 5.255905!
        Me.TextBoxAV_6.MultiLine = False
        Me.TextBoxAV_6.Name = "TextBoxAV_6"
        Me.TextBoxAV_6.OutputFormat = resources.GetString("TextBoxAV_6.OutputFormat")
        Me.TextBoxAV_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAV_6.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxAV_6.Text = "99.99"
        Me.TextBoxAV_6.Top = 0.0!
        Me.TextBoxAV_6.Width = 0.2559055!
        '
        'Label41
        '
        Me.Label41.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label41.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label41.Height = 0.1574803!
        Me.Label41.HyperLink = Nothing
        Me.Label41.Left = 5.511809!
        Me.Label41.Name = "Label41"
        Me.Label41.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
            "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label41.Text = "F"
        Me.Label41.Top = 0.0!
        Me.Label41.Width = 0.2559055!
        '
        'Label42
        '
        Me.Label42.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label42.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.Label42.Height = 0.1574803!
        Me.Label42.HyperLink = Nothing
        Me.Label42.Left = 5.511809!
        Me.Label42.Name = "Label42"
        Me.Label42.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
            "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label42.Text = "B"
        Me.Label42.Top = 0.1574803!
        Me.Label42.Width = 0.2559055!
        '
        'TextBoxHFC_1
        '
        Me.TextBoxHFC_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_1.CanGrow = False
        Me.TextBoxHFC_1.Height = 0.1574803!
        Me.TextBoxHFC_1.Left = 5.767716!
        Me.TextBoxHFC_1.MultiLine = False
        Me.TextBoxHFC_1.Name = "TextBoxHFC_1"
        Me.TextBoxHFC_1.OutputFormat = resources.GetString("TextBoxHFC_1.OutputFormat")
        Me.TextBoxHFC_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFC_1.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxHFC_1.Text = "-999.9"
        Me.TextBoxHFC_1.Top = 0.0!
        Me.TextBoxHFC_1.Width = 0.3149606!
        '
        'TextBoxHFC_2
        '
        Me.TextBoxHFC_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_2.CanGrow = False
        Me.TextBoxHFC_2.Height = 0.1574803!
        Me.TextBoxHFC_2.Left = 6.082676!
        Me.TextBoxHFC_2.MultiLine = False
        Me.TextBoxHFC_2.Name = "TextBoxHFC_2"
        Me.TextBoxHFC_2.OutputFormat = resources.GetString("TextBoxHFC_2.OutputFormat")
        Me.TextBoxHFC_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFC_2.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxHFC_2.Text = "-999.9"
        Me.TextBoxHFC_2.Top = 1.192093E-07!
        Me.TextBoxHFC_2.Width = 0.3149606!
        '
        'TextBoxHFC_3
        '
        Me.TextBoxHFC_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_3.CanGrow = False
        Me.TextBoxHFC_3.Height = 0.1574803!
        Me.TextBoxHFC_3.Left = 6.397637!
        Me.TextBoxHFC_3.MultiLine = False
        Me.TextBoxHFC_3.Name = "TextBoxHFC_3"
        Me.TextBoxHFC_3.OutputFormat = resources.GetString("TextBoxHFC_3.OutputFormat")
        Me.TextBoxHFC_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFC_3.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxHFC_3.Text = "-999.9"
        Me.TextBoxHFC_3.Top = 0.0!
        Me.TextBoxHFC_3.Width = 0.3149606!
        '
        'TextBoxHFC_4
        '
        Me.TextBoxHFC_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_4.CanGrow = False
        Me.TextBoxHFC_4.Height = 0.1574803!
        Me.TextBoxHFC_4.Left = 6.712599!
        Me.TextBoxHFC_4.MultiLine = False
        Me.TextBoxHFC_4.Name = "TextBoxHFC_4"
        Me.TextBoxHFC_4.OutputFormat = resources.GetString("TextBoxHFC_4.OutputFormat")
        Me.TextBoxHFC_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFC_4.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxHFC_4.Text = "-999.9"
        Me.TextBoxHFC_4.Top = 0.0!
        Me.TextBoxHFC_4.Width = 0.3149606!
        '
        'TextBoxHFC_5
        '
        Me.TextBoxHFC_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_5.CanGrow = False
        Me.TextBoxHFC_5.Height = 0.1574803!
        Me.TextBoxHFC_5.Left = 7.027561!
        Me.TextBoxHFC_5.MultiLine = False
        Me.TextBoxHFC_5.Name = "TextBoxHFC_5"
        Me.TextBoxHFC_5.OutputFormat = resources.GetString("TextBoxHFC_5.OutputFormat")
        Me.TextBoxHFC_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFC_5.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxHFC_5.Text = "-999.9"
        Me.TextBoxHFC_5.Top = 0.0!
        Me.TextBoxHFC_5.Width = 0.3149606!
        '
        'TextBoxHBC_1
        '
        Me.TextBoxHBC_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBC_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBC_1.CanGrow = False
        Me.TextBoxHBC_1.Height = 0.1574803!
        Me.TextBoxHBC_1.Left = 5.767715!
        Me.TextBoxHBC_1.MultiLine = False
        Me.TextBoxHBC_1.Name = "TextBoxHBC_1"
        Me.TextBoxHBC_1.OutputFormat = resources.GetString("TextBoxHBC_1.OutputFormat")
        Me.TextBoxHBC_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBC_1.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxHBC_1.Text = "-999.9"
        Me.TextBoxHBC_1.Top = 0.1574803!
        Me.TextBoxHBC_1.Width = 0.3149606!
        '
        'TextBoxHBC_2
        '
        Me.TextBoxHBC_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBC_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBC_2.CanGrow = False
        Me.TextBoxHBC_2.Height = 0.1574803!
        Me.TextBoxHBC_2.Left = 6.082675!
        Me.TextBoxHBC_2.MultiLine = False
        Me.TextBoxHBC_2.Name = "TextBoxHBC_2"
        Me.TextBoxHBC_2.OutputFormat = resources.GetString("TextBoxHBC_2.OutputFormat")
        Me.TextBoxHBC_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBC_2.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxHBC_2.Text = "-999.9"
        Me.TextBoxHBC_2.Top = 0.1574804!
        Me.TextBoxHBC_2.Width = 0.3149606!
        '
        'TextBoxHBC_3
        '
        Me.TextBoxHBC_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBC_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBC_3.CanGrow = False
        Me.TextBoxHBC_3.Height = 0.1574803!
        Me.TextBoxHBC_3.Left = 6.397637!
        Me.TextBoxHBC_3.MultiLine = False
        Me.TextBoxHBC_3.Name = "TextBoxHBC_3"
        Me.TextBoxHBC_3.OutputFormat = resources.GetString("TextBoxHBC_3.OutputFormat")
        Me.TextBoxHBC_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBC_3.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxHBC_3.Text = "-999.9"
        Me.TextBoxHBC_3.Top = 0.1574803!
        Me.TextBoxHBC_3.Width = 0.3149606!
        '
        'TextBoxHBC_4
        '
        Me.TextBoxHBC_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBC_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBC_4.CanGrow = False
        Me.TextBoxHBC_4.Height = 0.1574803!
        Me.TextBoxHBC_4.Left = 6.712598!
        Me.TextBoxHBC_4.MultiLine = False
        Me.TextBoxHBC_4.Name = "TextBoxHBC_4"
        Me.TextBoxHBC_4.OutputFormat = resources.GetString("TextBoxHBC_4.OutputFormat")
        Me.TextBoxHBC_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBC_4.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxHBC_4.Text = "-999.9"
        Me.TextBoxHBC_4.Top = 0.1574803!
        Me.TextBoxHBC_4.Width = 0.3149606!
        '
        'TextBoxHBC_5
        '
        Me.TextBoxHBC_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBC_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBC_5.CanGrow = False
        Me.TextBoxHBC_5.Height = 0.1574803!
        Me.TextBoxHBC_5.Left = 7.027555!
        Me.TextBoxHBC_5.MultiLine = False
        Me.TextBoxHBC_5.Name = "TextBoxHBC_5"
        Me.TextBoxHBC_5.OutputFormat = resources.GetString("TextBoxHBC_5.OutputFormat")
        Me.TextBoxHBC_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBC_5.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxHBC_5.Text = "-999.9"
        Me.TextBoxHBC_5.Top = 0.1574803!
        Me.TextBoxHBC_5.Width = 0.3149606!
        '
        'TextBoxHFC_6
        '
        Me.TextBoxHFC_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_6.CanGrow = False
        Me.TextBoxHFC_6.Height = 0.1574803!
        Me.TextBoxHFC_6.Left = 7.342521!
        Me.TextBoxHFC_6.MultiLine = False
        Me.TextBoxHFC_6.Name = "TextBoxHFC_6"
        Me.TextBoxHFC_6.OutputFormat = resources.GetString("TextBoxHFC_6.OutputFormat")
        Me.TextBoxHFC_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFC_6.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxHFC_6.Text = "-999.9"
        Me.TextBoxHFC_6.Top = 0.0!
        Me.TextBoxHFC_6.Width = 0.3149606!
        '
        'TextBoxHBC_6
        '
        Me.TextBoxHBC_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBC_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBC_6.CanGrow = False
        Me.TextBoxHBC_6.Height = 0.1574803!
        Me.TextBoxHBC_6.Left = 7.342521!
        Me.TextBoxHBC_6.MultiLine = False
        Me.TextBoxHBC_6.Name = "TextBoxHBC_6"
        Me.TextBoxHBC_6.OutputFormat = resources.GetString("TextBoxHBC_6.OutputFormat")
        Me.TextBoxHBC_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBC_6.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxHBC_6.Text = "-999.9"
        Me.TextBoxHBC_6.Top = 0.1574804!
        Me.TextBoxHBC_6.Width = 0.3149606!
        '
        'TextBoxHFT_1
        '
        Me.TextBoxHFT_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_1.CanGrow = False
        Me.TextBoxHFT_1.Height = 0.1574803!
        Me.TextBoxHFT_1.Left = 7.657478!
        Me.TextBoxHFT_1.MultiLine = False
        Me.TextBoxHFT_1.Name = "TextBoxHFT_1"
        Me.TextBoxHFT_1.OutputFormat = resources.GetString("TextBoxHFT_1.OutputFormat")
        Me.TextBoxHFT_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFT_1.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxHFT_1.Text = "-999.9"
        Me.TextBoxHFT_1.Top = 0.0!
        Me.TextBoxHFT_1.Width = 0.3149606!
        '
        'TextBoxHFT_2
        '
        Me.TextBoxHFT_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_2.CanGrow = False
        Me.TextBoxHFT_2.Height = 0.1574803!
        Me.TextBoxHFT_2.Left = 7.972444!
        Me.TextBoxHFT_2.MultiLine = False
        Me.TextBoxHFT_2.Name = "TextBoxHFT_2"
        Me.TextBoxHFT_2.OutputFormat = resources.GetString("TextBoxHFT_2.OutputFormat")
        Me.TextBoxHFT_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFT_2.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxHFT_2.Text = "-999.9"
        Me.TextBoxHFT_2.Top = 0.0!
        Me.TextBoxHFT_2.Width = 0.3149606!
        '
        'TextBoxHFT_3
        '
        Me.TextBoxHFT_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_3.CanGrow = False
        Me.TextBoxHFT_3.Height = 0.1574803!
        Me.TextBoxHFT_3.Left = 8.287404!
        Me.TextBoxHFT_3.MultiLine = False
        Me.TextBoxHFT_3.Name = "TextBoxHFT_3"
        Me.TextBoxHFT_3.OutputFormat = resources.GetString("TextBoxHFT_3.OutputFormat")
        Me.TextBoxHFT_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFT_3.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxHFT_3.Text = "-999.9"
        Me.TextBoxHFT_3.Top = 0.0!
        Me.TextBoxHFT_3.Width = 0.3149606!
        '
        'TextBoxHFT_4
        '
        Me.TextBoxHFT_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_4.CanGrow = False
        Me.TextBoxHFT_4.Height = 0.1574803!
        Me.TextBoxHFT_4.Left = 8.602363!
        Me.TextBoxHFT_4.MultiLine = False
        Me.TextBoxHFT_4.Name = "TextBoxHFT_4"
        Me.TextBoxHFT_4.OutputFormat = resources.GetString("TextBoxHFT_4.OutputFormat")
        Me.TextBoxHFT_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFT_4.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxHFT_4.Text = "-999.9"
        Me.TextBoxHFT_4.Top = 0.0!
        Me.TextBoxHFT_4.Width = 0.3149606!
        '
        'TextBoxHFT_5
        '
        Me.TextBoxHFT_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_5.CanGrow = False
        Me.TextBoxHFT_5.Height = 0.1574803!
        Me.TextBoxHFT_5.Left = 8.91732!
        Me.TextBoxHFT_5.MultiLine = False
        Me.TextBoxHFT_5.Name = "TextBoxHFT_5"
        Me.TextBoxHFT_5.OutputFormat = resources.GetString("TextBoxHFT_5.OutputFormat")
        Me.TextBoxHFT_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFT_5.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxHFT_5.Text = "-999.9"
        Me.TextBoxHFT_5.Top = 0.0!
        Me.TextBoxHFT_5.Width = 0.3149606!
        '
        'TextBoxHBT_1
        '
        Me.TextBoxHBT_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBT_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBT_1.CanGrow = False
        Me.TextBoxHBT_1.Height = 0.1574803!
        Me.TextBoxHBT_1.Left = 7.657478!
        Me.TextBoxHBT_1.MultiLine = False
        Me.TextBoxHBT_1.Name = "TextBoxHBT_1"
        Me.TextBoxHBT_1.OutputFormat = resources.GetString("TextBoxHBT_1.OutputFormat")
        Me.TextBoxHBT_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBT_1.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxHBT_1.Text = "-999.9"
        Me.TextBoxHBT_1.Top = 0.1574803!
        Me.TextBoxHBT_1.Width = 0.3149606!
        '
        'TextBoxHBT_2
        '
        Me.TextBoxHBT_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBT_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBT_2.CanGrow = False
        Me.TextBoxHBT_2.Height = 0.1574803!
        Me.TextBoxHBT_2.Left = 7.972436!
        Me.TextBoxHBT_2.MultiLine = False
        Me.TextBoxHBT_2.Name = "TextBoxHBT_2"
        Me.TextBoxHBT_2.OutputFormat = resources.GetString("TextBoxHBT_2.OutputFormat")
        Me.TextBoxHBT_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBT_2.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxHBT_2.Text = "-999.9"
        Me.TextBoxHBT_2.Top = 0.1574803!
        Me.TextBoxHBT_2.Width = 0.3149606!
        '
        'TextBoxHBT_3
        '
        Me.TextBoxHBT_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBT_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBT_3.CanGrow = False
        Me.TextBoxHBT_3.Height = 0.1574803!
        Me.TextBoxHBT_3.Left = 8.287396!
        Me.TextBoxHBT_3.MultiLine = False
        Me.TextBoxHBT_3.Name = "TextBoxHBT_3"
        Me.TextBoxHBT_3.OutputFormat = resources.GetString("TextBoxHBT_3.OutputFormat")
        Me.TextBoxHBT_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBT_3.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxHBT_3.Text = "-999.9"
        Me.TextBoxHBT_3.Top = 0.1574803!
        Me.TextBoxHBT_3.Width = 0.3149606!
        '
        'TextBoxHBT_4
        '
        Me.TextBoxHBT_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBT_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBT_4.CanGrow = False
        Me.TextBoxHBT_4.Height = 0.1574803!
        Me.TextBoxHBT_4.Left = 8.602363!
        Me.TextBoxHBT_4.MultiLine = False
        Me.TextBoxHBT_4.Name = "TextBoxHBT_4"
        Me.TextBoxHBT_4.OutputFormat = resources.GetString("TextBoxHBT_4.OutputFormat")
        Me.TextBoxHBT_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBT_4.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxHBT_4.Text = "-999.9"
        Me.TextBoxHBT_4.Top = 0.1574803!
        Me.TextBoxHBT_4.Width = 0.3149606!
        '
        'TextBoxHBT_5
        '
        Me.TextBoxHBT_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBT_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBT_5.CanGrow = False
        Me.TextBoxHBT_5.Height = 0.1574803!
        Me.TextBoxHBT_5.Left = 8.91732!
        Me.TextBoxHBT_5.MultiLine = False
        Me.TextBoxHBT_5.Name = "TextBoxHBT_5"
        Me.TextBoxHBT_5.OutputFormat = resources.GetString("TextBoxHBT_5.OutputFormat")
        Me.TextBoxHBT_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBT_5.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxHBT_5.Text = "-999.9"
        Me.TextBoxHBT_5.Top = 0.1574803!
        Me.TextBoxHBT_5.Width = 0.3149606!
        '
        'TextBoxHFT_6
        '
        Me.TextBoxHFT_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_6.CanGrow = False
        Me.TextBoxHFT_6.Height = 0.1574803!
        Me.TextBoxHFT_6.Left = 9.232279!
        Me.TextBoxHFT_6.MultiLine = False
        Me.TextBoxHFT_6.Name = "TextBoxHFT_6"
        Me.TextBoxHFT_6.OutputFormat = resources.GetString("TextBoxHFT_6.OutputFormat")
        Me.TextBoxHFT_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFT_6.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxHFT_6.Text = "-999.9"
        Me.TextBoxHFT_6.Top = 0.0!
        Me.TextBoxHFT_6.Width = 0.3149606!
        '
        'TextBoxHBT_6
        '
        Me.TextBoxHBT_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBT_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBT_6.CanGrow = False
        Me.TextBoxHBT_6.Height = 0.1574803!
        Me.TextBoxHBT_6.Left = 9.232279!
        Me.TextBoxHBT_6.MultiLine = False
        Me.TextBoxHBT_6.Name = "TextBoxHBT_6"
        Me.TextBoxHBT_6.OutputFormat = resources.GetString("TextBoxHBT_6.OutputFormat")
        Me.TextBoxHBT_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBT_6.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxHBT_6.Text = "-999.9"
        Me.TextBoxHBT_6.Top = 0.1574803!
        Me.TextBoxHBT_6.Width = 0.3149606!
        '
        'TextBoxPF_1
        '
        Me.TextBoxPF_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_1.CanGrow = False
        Me.TextBoxPF_1.Height = 0.1574803!
        Me.TextBoxPF_1.Left = 9.547236!
        Me.TextBoxPF_1.Name = "TextBoxPF_1"
        Me.TextBoxPF_1.OutputFormat = resources.GetString("TextBoxPF_1.OutputFormat")
        Me.TextBoxPF_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPF_1.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxPF_1.Text = "-999.9"
        Me.TextBoxPF_1.Top = 0.0!
        Me.TextBoxPF_1.Width = 0.3149606!
        '
        'TextBoxPB_1
        '
        Me.TextBoxPB_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxPB_1.CanGrow = False
        Me.TextBoxPB_1.Height = 0.1574803!
        Me.TextBoxPB_1.Left = 9.547236!
        Me.TextBoxPB_1.Name = "TextBoxPB_1"
        Me.TextBoxPB_1.OutputFormat = resources.GetString("TextBoxPB_1.OutputFormat")
        Me.TextBoxPB_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPB_1.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxPB_1.Text = "-999.9"
        Me.TextBoxPB_1.Top = 0.1574803!
        Me.TextBoxPB_1.Width = 0.3149606!
        '
        'TextBoxPF_2
        '
        Me.TextBoxPF_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_2.CanGrow = False
        Me.TextBoxPF_2.Height = 0.1574803!
        Me.TextBoxPF_2.Left = 9.862195!
        Me.TextBoxPF_2.Name = "TextBoxPF_2"
        Me.TextBoxPF_2.OutputFormat = resources.GetString("TextBoxPF_2.OutputFormat")
        Me.TextBoxPF_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPF_2.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxPF_2.Text = "-999.9"
        Me.TextBoxPF_2.Top = 0.0!
        Me.TextBoxPF_2.Width = 0.3149606!
        '
        'TextBoxPF_3
        '
        Me.TextBoxPF_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_3.CanGrow = False
        Me.TextBoxPF_3.Height = 0.1574803!
        Me.TextBoxPF_3.Left = 10.187!
        Me.TextBoxPF_3.Name = "TextBoxPF_3"
        Me.TextBoxPF_3.OutputFormat = resources.GetString("TextBoxPF_3.OutputFormat")
        Me.TextBoxPF_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPF_3.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxPF_3.Text = "-999.9"
        Me.TextBoxPF_3.Top = 1.192093E-07!
        Me.TextBoxPF_3.Width = 0.3149606!
        '
        'TextBoxPF_4
        '
        Me.TextBoxPF_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_4.CanGrow = False
        Me.TextBoxPF_4.Height = 0.1574803!
        Me.TextBoxPF_4.Left = 10.50196!
        Me.TextBoxPF_4.Name = "TextBoxPF_4"
        Me.TextBoxPF_4.OutputFormat = resources.GetString("TextBoxPF_4.OutputFormat")
        Me.TextBoxPF_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPF_4.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxPF_4.Text = "-999.9"
        Me.TextBoxPF_4.Top = 0.0!
        Me.TextBoxPF_4.Width = 0.3149606!
        '
        'TextBoxPF_5
        '
        Me.TextBoxPF_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_5.CanGrow = False
        Me.TextBoxPF_5.Height = 0.1574803!
        Me.TextBoxPF_5.Left = 10.81692!
        Me.TextBoxPF_5.Name = "TextBoxPF_5"
        Me.TextBoxPF_5.OutputFormat = resources.GetString("TextBoxPF_5.OutputFormat")
        Me.TextBoxPF_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPF_5.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: middl" & _
            "e; ddo-char-set: 128"
        Me.TextBoxPF_5.Text = "-999.9"
        Me.TextBoxPF_5.Top = 0.0!
        Me.TextBoxPF_5.Width = 0.3149606!
        '
        'TextBoxPB_2
        '
        Me.TextBoxPB_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxPB_2.CanGrow = False
        Me.TextBoxPB_2.Height = 0.1574803!

    End Sub

End Class
