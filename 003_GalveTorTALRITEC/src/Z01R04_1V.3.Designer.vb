Partial Public Class Z01R04_1V
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' デザイナ サポートに必要なメソッドです。
    ''' このメソッドの内容をコード エディタで変更しないで下さい。
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Z01R04_1V))
        Me.TextBoxPB_2.Left = 9.862195!
        Me.TextBoxPB_2.Name = "TextBoxPB_2"
        Me.TextBoxPB_2.OutputFormat = resources.GetString("TextBoxPB_2.OutputFormat")
        Me.TextBoxPB_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPB_2.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxPB_2.Text = "-999.9"
        Me.TextBoxPB_2.Top = 0.1574803!
        Me.TextBoxPB_2.Width = 0.3149606!
        '
        'TextBoxPB_3
        '
        Me.TextBoxPB_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxPB_3.CanGrow = False
        Me.TextBoxPB_3.Height = 0.1574803!
        Me.TextBoxPB_3.Left = 10.187!
        Me.TextBoxPB_3.Name = "TextBoxPB_3"
        Me.TextBoxPB_3.OutputFormat = resources.GetString("TextBoxPB_3.OutputFormat")
        Me.TextBoxPB_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPB_3.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxPB_3.Text = "-999.9"
        Me.TextBoxPB_3.Top = 0.1574804!
        Me.TextBoxPB_3.Width = 0.3149606!
        '
        'TextBoxPB_4
        '
        Me.TextBoxPB_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxPB_4.CanGrow = False
        Me.TextBoxPB_4.Height = 0.1574803!
        Me.TextBoxPB_4.Left = 10.50196!
        Me.TextBoxPB_4.Name = "TextBoxPB_4"
        Me.TextBoxPB_4.OutputFormat = resources.GetString("TextBoxPB_4.OutputFormat")
        Me.TextBoxPB_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPB_4.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxPB_4.Text = "-999.9"
        Me.TextBoxPB_4.Top = 0.1574803!
        Me.TextBoxPB_4.Width = 0.3149606!
        '
        'TextBoxPB_5
        '
        Me.TextBoxPB_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxPB_5.CanGrow = False
        Me.TextBoxPB_5.Height = 0.1574803!
        Me.TextBoxPB_5.Left = 10.81692!
        Me.TextBoxPB_5.Name = "TextBoxPB_5"
        Me.TextBoxPB_5.OutputFormat = resources.GetString("TextBoxPB_5.OutputFormat")
        Me.TextBoxPB_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPB_5.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxPB_5.Text = "999.9 C" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "999.9 T"
        Me.TextBoxPB_5.Top = 0.1574803!
        Me.TextBoxPB_5.Width = 0.3149606!
        '
        'TextBoxPF_6
        '
        Me.TextBoxPF_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_6.CanGrow = False
        Me.TextBoxPF_6.Height = 0.1574803!
        Me.TextBoxPF_6.Left = 11.12203!
        Me.TextBoxPF_6.Name = "TextBoxPF_6"
        Me.TextBoxPF_6.OutputFormat = resources.GetString("TextBoxPF_6.OutputFormat")
        Me.TextBoxPF_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPF_6.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxPF_6.Text = "-999.9"
        Me.TextBoxPF_6.Top = 5.960464E-08!
        Me.TextBoxPF_6.Width = 0.3149606!
        '
        'TextBoxPB_6
        '
        Me.TextBoxPB_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxPB_6.CanGrow = False
        Me.TextBoxPB_6.Height = 0.1574803!
        Me.TextBoxPB_6.Left = 11.12203!
        Me.TextBoxPB_6.Name = "TextBoxPB_6"
        Me.TextBoxPB_6.OutputFormat = resources.GetString("TextBoxPB_6.OutputFormat")
        Me.TextBoxPB_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPB_6.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxPB_6.Text = "999.9 C" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "999.9 T"
        Me.TextBoxPB_6.Top = 0.1574804!
        Me.TextBoxPB_6.Width = 0.3149606!
        '
        'TextBoxVFU_1
        '
        Me.TextBoxVFU_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_1.CanGrow = False
        Me.TextBoxVFU_1.Height = 0.1574803!
        Me.TextBoxVFU_1.Left = 11.43702!
        Me.TextBoxVFU_1.MultiLine = False
        Me.TextBoxVFU_1.Name = "TextBoxVFU_1"
        Me.TextBoxVFU_1.OutputFormat = resources.GetString("TextBoxVFU_1.OutputFormat")
        Me.TextBoxVFU_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFU_1.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVFU_1.Text = "-999.9"
        Me.TextBoxVFU_1.Top = 0.0!
        Me.TextBoxVFU_1.Width = 0.3149606!
        '
        'TextBoxVBU_1
        '
        Me.TextBoxVBU_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBU_1.CanGrow = False
        Me.TextBoxVBU_1.Height = 0.1574803!
        Me.TextBoxVBU_1.Left = 11.43701!
        Me.TextBoxVBU_1.MultiLine = False
        Me.TextBoxVBU_1.Name = "TextBoxVBU_1"
        Me.TextBoxVBU_1.OutputFormat = resources.GetString("TextBoxVBU_1.OutputFormat")
        Me.TextBoxVBU_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBU_1.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVBU_1.Text = "-999.9"
        Me.TextBoxVBU_1.Top = 0.1574803!
        Me.TextBoxVBU_1.Width = 0.3149606!
        '
        'TextBoxVFU_2
        '
        Me.TextBoxVFU_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_2.CanGrow = False
        Me.TextBoxVFU_2.Height = 0.1574803!
        Me.TextBoxVFU_2.Left = 11.75198!
        Me.TextBoxVFU_2.MultiLine = False
        Me.TextBoxVFU_2.Name = "TextBoxVFU_2"
        Me.TextBoxVFU_2.OutputFormat = resources.GetString("TextBoxVFU_2.OutputFormat")
        Me.TextBoxVFU_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFU_2.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVFU_2.Text = "-999.9"
        Me.TextBoxVFU_2.Top = 0.0!
        Me.TextBoxVFU_2.Width = 0.3149606!
        '
        'TextBoxVFU_3
        '
        Me.TextBoxVFU_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_3.CanGrow = False
        Me.TextBoxVFU_3.Height = 0.1574803!
        Me.TextBoxVFU_3.Left = 12.06694!
        Me.TextBoxVFU_3.MultiLine = False
        Me.TextBoxVFU_3.Name = "TextBoxVFU_3"
        Me.TextBoxVFU_3.OutputFormat = resources.GetString("TextBoxVFU_3.OutputFormat")
        Me.TextBoxVFU_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFU_3.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVFU_3.Text = "-999.9"
        Me.TextBoxVFU_3.Top = 0.0!
        Me.TextBoxVFU_3.Width = 0.3149606!
        '
        'TextBoxVFU_4
        '
        Me.TextBoxVFU_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_4.CanGrow = False
        Me.TextBoxVFU_4.Height = 0.1574803!
        Me.TextBoxVFU_4.Left = 12.38189!
        Me.TextBoxVFU_4.MultiLine = False
        Me.TextBoxVFU_4.Name = "TextBoxVFU_4"
        Me.TextBoxVFU_4.OutputFormat = resources.GetString("TextBoxVFU_4.OutputFormat")
        Me.TextBoxVFU_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFU_4.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVFU_4.Text = "-999.9"
        Me.TextBoxVFU_4.Top = 0.0!
        Me.TextBoxVFU_4.Width = 0.3149606!
        '
        'TextBoxVFU_5
        '
        Me.TextBoxVFU_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_5.CanGrow = False
        Me.TextBoxVFU_5.Height = 0.1574803!
        Me.TextBoxVFU_5.Left = 12.69686!
        Me.TextBoxVFU_5.MultiLine = False
        Me.TextBoxVFU_5.Name = "TextBoxVFU_5"
        Me.TextBoxVFU_5.OutputFormat = resources.GetString("TextBoxVFU_5.OutputFormat")
        Me.TextBoxVFU_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFU_5.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVFU_5.Text = "-999.9"
        Me.TextBoxVFU_5.Top = 0.0!
        Me.TextBoxVFU_5.Width = 0.3149606!
        '
        'TextBoxVBU_2
        '
        Me.TextBoxVBU_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBU_2.CanGrow = False
        Me.TextBoxVBU_2.Height = 0.1574803!
        Me.TextBoxVBU_2.Left = 11.75197!
        Me.TextBoxVBU_2.MultiLine = False
        Me.TextBoxVBU_2.Name = "TextBoxVBU_2"
        Me.TextBoxVBU_2.OutputFormat = resources.GetString("TextBoxVBU_2.OutputFormat")
        Me.TextBoxVBU_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBU_2.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVBU_2.Text = "-999.9"
        Me.TextBoxVBU_2.Top = 0.1574803!
        Me.TextBoxVBU_2.Width = 0.3149606!
        '
        'TextBoxVBU_3
        '
        Me.TextBoxVBU_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBU_3.CanGrow = False
        Me.TextBoxVBU_3.Height = 0.1574803!
        Me.TextBoxVBU_3.Left = 12.06693!
        Me.TextBoxVBU_3.MultiLine = False
        Me.TextBoxVBU_3.Name = "TextBoxVBU_3"
        Me.TextBoxVBU_3.OutputFormat = resources.GetString("TextBoxVBU_3.OutputFormat")
        Me.TextBoxVBU_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBU_3.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVBU_3.Text = "-999.9"
        Me.TextBoxVBU_3.Top = 0.1574803!
        Me.TextBoxVBU_3.Width = 0.3149606!
        '
        'TextBoxVBU_4
        '
        Me.TextBoxVBU_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBU_4.CanGrow = False
        Me.TextBoxVBU_4.Height = 0.1574803!
        Me.TextBoxVBU_4.Left = 12.38188!
        Me.TextBoxVBU_4.MultiLine = False
        Me.TextBoxVBU_4.Name = "TextBoxVBU_4"
        Me.TextBoxVBU_4.OutputFormat = resources.GetString("TextBoxVBU_4.OutputFormat")
        Me.TextBoxVBU_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBU_4.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVBU_4.Text = "-999.9"
        Me.TextBoxVBU_4.Top = 0.1574803!
        Me.TextBoxVBU_4.Width = 0.3149606!
        '
        'TextBoxVBU_5
        '
        Me.TextBoxVBU_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBU_5.CanGrow = False
        Me.TextBoxVBU_5.Height = 0.1574803!
        Me.TextBoxVBU_5.Left = 12.69685!
        Me.TextBoxVBU_5.MultiLine = False
        Me.TextBoxVBU_5.Name = "TextBoxVBU_5"
        Me.TextBoxVBU_5.OutputFormat = resources.GetString("TextBoxVBU_5.OutputFormat")
        Me.TextBoxVBU_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBU_5.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVBU_5.Text = "-999.9"
        Me.TextBoxVBU_5.Top = 0.1574803!
        Me.TextBoxVBU_5.Width = 0.3149606!
        '
        'TextBoxVFU_6
        '
        Me.TextBoxVFU_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_6.CanGrow = False
        Me.TextBoxVFU_6.Height = 0.1574803!
        Me.TextBoxVFU_6.Left = 13.01182!
        Me.TextBoxVFU_6.MultiLine = False
        Me.TextBoxVFU_6.Name = "TextBoxVFU_6"
        Me.TextBoxVFU_6.OutputFormat = resources.GetString("TextBoxVFU_6.OutputFormat")
        Me.TextBoxVFU_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFU_6.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVFU_6.Text = "-999.9"
        Me.TextBoxVFU_6.Top = 5.960464E-08!
        Me.TextBoxVFU_6.Width = 0.3149606!
        '
        'TextBoxVBU_6
        '
        Me.TextBoxVBU_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBU_6.CanGrow = False
        Me.TextBoxVBU_6.Height = 0.1574803!
        Me.TextBoxVBU_6.Left = 13.01181!
        Me.TextBoxVBU_6.MultiLine = False
        Me.TextBoxVBU_6.Name = "TextBoxVBU_6"
        Me.TextBoxVBU_6.OutputFormat = resources.GetString("TextBoxVBU_6.OutputFormat")
        Me.TextBoxVBU_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBU_6.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVBU_6.Text = "-999.9"
        Me.TextBoxVBU_6.Top = 0.1574804!
        Me.TextBoxVBU_6.Width = 0.3149606!
        '
        'TextBoxVFD_1
        '
        Me.TextBoxVFD_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_1.CanGrow = False
        Me.TextBoxVFD_1.Height = 0.1574803!
        Me.TextBoxVFD_1.Left = 13.32678!
        Me.TextBoxVFD_1.MultiLine = False
        Me.TextBoxVFD_1.Name = "TextBoxVFD_1"
        Me.TextBoxVFD_1.OutputFormat = resources.GetString("TextBoxVFD_1.OutputFormat")
        Me.TextBoxVFD_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFD_1.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVFD_1.Text = "-999.9"
        Me.TextBoxVFD_1.Top = 0.0!
        Me.TextBoxVFD_1.Width = 0.3149606!
        '
        'TextBoxVFD_2
        '
        Me.TextBoxVFD_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_2.CanGrow = False
        Me.TextBoxVFD_2.Height = 0.1574803!
        Me.TextBoxVFD_2.Left = 13.64174!
        Me.TextBoxVFD_2.MultiLine = False
        Me.TextBoxVFD_2.Name = "TextBoxVFD_2"
        Me.TextBoxVFD_2.OutputFormat = resources.GetString("TextBoxVFD_2.OutputFormat")
        Me.TextBoxVFD_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFD_2.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVFD_2.Text = "-999.9"
        Me.TextBoxVFD_2.Top = 0.0!
        Me.TextBoxVFD_2.Width = 0.3149606!
        '
        'TextBoxVFD_3
        '
        Me.TextBoxVFD_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_3.CanGrow = False
        Me.TextBoxVFD_3.Height = 0.1574803!
        Me.TextBoxVFD_3.Left = 13.95671!
        Me.TextBoxVFD_3.MultiLine = False
        Me.TextBoxVFD_3.Name = "TextBoxVFD_3"
        Me.TextBoxVFD_3.OutputFormat = resources.GetString("TextBoxVFD_3.OutputFormat")
        Me.TextBoxVFD_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFD_3.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVFD_3.Text = "-999.9"
        Me.TextBoxVFD_3.Top = 0.0!
        Me.TextBoxVFD_3.Width = 0.3149606!
        '
        'TextBoxVFD_4
        '
        Me.TextBoxVFD_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_4.CanGrow = False
        Me.TextBoxVFD_4.Height = 0.1574803!
        Me.TextBoxVFD_4.Left = 14.27165!
        Me.TextBoxVFD_4.MultiLine = False
        Me.TextBoxVFD_4.Name = "TextBoxVFD_4"
        Me.TextBoxVFD_4.OutputFormat = resources.GetString("TextBoxVFD_4.OutputFormat")
        Me.TextBoxVFD_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFD_4.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVFD_4.Text = "-999.9"
        Me.TextBoxVFD_4.Top = 0.0!
        Me.TextBoxVFD_4.Width = 0.3149606!
        '
        'TextBoxVFD_5
        '
        Me.TextBoxVFD_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_5.CanGrow = False
        Me.TextBoxVFD_5.Height = 0.1574803!
        Me.TextBoxVFD_5.Left = 14.58662!
        Me.TextBoxVFD_5.MultiLine = False
        Me.TextBoxVFD_5.Name = "TextBoxVFD_5"
        Me.TextBoxVFD_5.OutputFormat = resources.GetString("TextBoxVFD_5.OutputFormat")
        Me.TextBoxVFD_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFD_5.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVFD_5.Text = "-999.9"
        Me.TextBoxVFD_5.Top = 0.0!
        Me.TextBoxVFD_5.Width = 0.3149606!
        '
        'TextBoxVBD_1
        '
        Me.TextBoxVBD_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBD_1.CanGrow = False
        Me.TextBoxVBD_1.Height = 0.1574803!
        Me.TextBoxVBD_1.Left = 13.32678!
        Me.TextBoxVBD_1.MultiLine = False
        Me.TextBoxVBD_1.Name = "TextBoxVBD_1"
        Me.TextBoxVBD_1.OutputFormat = resources.GetString("TextBoxVBD_1.OutputFormat")
        Me.TextBoxVBD_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBD_1.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVBD_1.Text = "-999.9"
        Me.TextBoxVBD_1.Top = 0.1574803!
        Me.TextBoxVBD_1.Width = 0.3149606!
        '
        'TextBoxVBD_2
        '
        Me.TextBoxVBD_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBD_2.CanGrow = False
        Me.TextBoxVBD_2.Height = 0.1574803!
        Me.TextBoxVBD_2.Left = 13.64174!
        Me.TextBoxVBD_2.MultiLine = False
        Me.TextBoxVBD_2.Name = "TextBoxVBD_2"
        Me.TextBoxVBD_2.OutputFormat = resources.GetString("TextBoxVBD_2.OutputFormat")
        Me.TextBoxVBD_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBD_2.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVBD_2.Text = "-999.9"
        Me.TextBoxVBD_2.Top = 0.1574803!
        Me.TextBoxVBD_2.Width = 0.3149606!
        '
        'TextBoxVBD_3
        '
        Me.TextBoxVBD_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBD_3.CanGrow = False
        Me.TextBoxVBD_3.Height = 0.1574803!
        Me.TextBoxVBD_3.Left = 13.95671!
        Me.TextBoxVBD_3.MultiLine = False
        Me.TextBoxVBD_3.Name = "TextBoxVBD_3"
        Me.TextBoxVBD_3.OutputFormat = resources.GetString("TextBoxVBD_3.OutputFormat")
        Me.TextBoxVBD_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBD_3.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVBD_3.Text = "-999.9"
        Me.TextBoxVBD_3.Top = 0.1574803!
        Me.TextBoxVBD_3.Width = 0.3149606!
        '
        'TextBoxVBD_4
        '
        Me.TextBoxVBD_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBD_4.CanGrow = False
        Me.TextBoxVBD_4.Height = 0.1574803!
        Me.TextBoxVBD_4.Left = 14.27165!
        Me.TextBoxVBD_4.MultiLine = False
        Me.TextBoxVBD_4.Name = "TextBoxVBD_4"
        Me.TextBoxVBD_4.OutputFormat = resources.GetString("TextBoxVBD_4.OutputFormat")
        Me.TextBoxVBD_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBD_4.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVBD_4.Text = "-999.9"
        Me.TextBoxVBD_4.Top = 0.1574803!
        Me.TextBoxVBD_4.Width = 0.3149606!
        '
        'TextBoxVBD_5
        '
        Me.TextBoxVBD_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBD_5.CanGrow = False
        Me.TextBoxVBD_5.Height = 0.1574803!
        Me.TextBoxVBD_5.Left = 14.58661!
        Me.TextBoxVBD_5.MultiLine = False
        Me.TextBoxVBD_5.Name = "TextBoxVBD_5"
        Me.TextBoxVBD_5.OutputFormat = resources.GetString("TextBoxVBD_5.OutputFormat")
        Me.TextBoxVBD_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBD_5.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVBD_5.Text = "-999.9"
        Me.TextBoxVBD_5.Top = 0.1574803!
        Me.TextBoxVBD_5.Width = 0.3149606!
        '
        'TextBoxVFD_6
        '
        Me.TextBoxVFD_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_6.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_6.CanGrow = False
        Me.TextBoxVFD_6.Height = 0.1574803!
        Me.TextBoxVFD_6.Left = 14.90158!
        Me.TextBoxVFD_6.MultiLine = False
        Me.TextBoxVFD_6.Name = "TextBoxVFD_6"
        Me.TextBoxVFD_6.OutputFormat = resources.GetString("TextBoxVFD_6.OutputFormat")
        Me.TextBoxVFD_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFD_6.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVFD_6.Text = "-999.9"
        Me.TextBoxVFD_6.Top = 5.960464E-08!
        Me.TextBoxVFD_6.Width = 0.3149606!
        '
        'TextBoxVBD_6
        '
        Me.TextBoxVBD_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_6.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBD_6.CanGrow = False
        Me.TextBoxVBD_6.Height = 0.1574803!
        Me.TextBoxVBD_6.Left = 14.90156!
        Me.TextBoxVBD_6.MultiLine = False
        Me.TextBoxVBD_6.Name = "TextBoxVBD_6"
        Me.TextBoxVBD_6.OutputFormat = resources.GetString("TextBoxVBD_6.OutputFormat")
        Me.TextBoxVBD_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBD_6.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVBD_6.Text = "-999.9"
        Me.TextBoxVBD_6.Top = 0.1574804!
        Me.TextBoxVBD_6.Width = 0.3149606!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxPageNo})
        Me.PageFooter.Height = 0.1968504!
        Me.PageFooter.Name = "PageFooter"
        '
        'TextBoxPageNo
        '
        Me.TextBoxPageNo.CanGrow = False
        Me.TextBoxPageNo.Height = 0.1968504!
        Me.TextBoxPageNo.Left = 15.27559!
        Me.TextBoxPageNo.Name = "TextBoxPageNo"
        Me.TextBoxPageNo.Style = "text-align: right; vertical-align: middle"
        Me.TextBoxPageNo.Text = "99"
        Me.TextBoxPageNo.Top = 0.0!
        Me.TextBoxPageNo.Width = 0.3937007!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label2, Me.Label25, Me.Label23, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label37, Me.Label11, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label43, Me.Label16, Me.Label17, Me.Label18, Me.Label19, Me.Label20, Me.Label21, Me.Label44, Me.Label38, Me.Label39, Me.Label40, Me.Label22, Me.Label26, Me.Label27, Me.Label28, Me.Label29, Me.Label30, Me.TextBoxK_HFC_1, Me.TextBoxK_HFC_2, Me.TextBoxK_HFC_3, Me.TextBoxK_HFC_4, Me.TextBoxK_HFC_5, Me.TextBoxK_HBC_1, Me.TextBoxK_HBC_2, Me.TextBoxK_HBC_3, Me.TextBoxK_HBC_4, Me.TextBoxK_HBC_5, Me.Label31, Me.Label49, Me.Label55, Me.Label61, Me.Label45, Me.TextBoxK_HFC_6, Me.TextBoxK_HBC_6, Me.Label32, Me.Label33, Me.Label34, Me.Label35, Me.Label36, Me.TextBoxK_HFT_1, Me.TextBoxK_HFT_2, Me.TextBoxK_HFT_3, Me.TextBoxK_HFT_4, Me.TextBoxK_HFT_5, Me.TextBoxK_HBT_1, Me.TextBoxK_HBT_2, Me.TextBoxK_HBT_3, Me.TextBoxK_HBT_4, Me.TextBoxK_HBT_5, Me.Label46, Me.TextBoxK_HFT_6, Me.TextBoxK_HBT_6, Me.Label50, Me.TextBoxK_PF_1, Me.TextBoxK_PB_1, Me.Label51, Me.Label52, Me.Label53, Me.Label54, Me.TextBoxK_PF_2, Me.TextBoxK_PF_3, Me.TextBoxK_PF_4, Me.TextBoxK_PF_5, Me.TextBoxK_PB_2, Me.TextBoxK_PB_3, Me.TextBoxK_PB_4, Me.TextBoxK_PB_5, Me.Label47, Me.TextBoxK_PF_6, Me.TextBoxK_PB_6, Me.Label56, Me.Label57, Me.Label58, Me.Label59, Me.Label60, Me.TextBoxK_VFU_1, Me.TextBoxK_VFU_2, Me.TextBoxK_VFU_3, Me.TextBoxK_VFU_4, Me.TextBoxK_VFU_5, Me.TextBoxK_VBU_1, Me.TextBoxK_VBU_2, Me.TextBoxK_VBU_3, Me.TextBoxK_VBU_4, Me.TextBoxK_VBU_5, Me.Label48, Me.TextBoxK_VFU_6, Me.TextBoxK_VBU_6, Me.Label62, Me.Label63, Me.Label64, Me.Label65, Me.Label66, Me.TextBoxK_VFD_1, Me.TextBoxK_VFD_2, Me.TextBoxK_VFD_3, Me.TextBoxK_VFD_4, Me.TextBoxK_VFD_5, Me.TextBoxK_VBD_1, Me.TextBoxK_VBD_2, Me.TextBoxK_VBD_3, Me.TextBoxK_VBD_4, Me.TextBoxK_VBD_5, Me.Label67, Me.TextBoxK_VFD_6, Me.TextBoxK_VBD_6})
        Me.GroupHeader1.Height = 0.9114174!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Label2
        '
        Me.Label2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Height = 0.1968504!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.07874016!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
            "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label2.Text = "検討位置"
        Me.Label2.Top = 0.0!
        Me.Label2.Width = 0.8267716!
        '
        'Label25
        '
        Me.Label25.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label25.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label25.Height = 0.7086611!
        Me.Label25.HyperLink = Nothing
        Me.Label25.Left = 0.0787402!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
            "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label25.Text = "種別"
        Me.Label25.Top = 0.1968504!
        Me.Label25.Width = 0.4330709!
        '
        'Label23
        '
        Me.Label23.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label23.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label23.Height = 0.7086611!
        Me.Label23.HyperLink = Nothing
        Me.Label23.Left = 0.5118111!
        Me.Label23.Name = "Label23"
        Me.Label23.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
            "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label23.Text = "符" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "号"
        Me.Label23.Top = 0.1968504!
        Me.Label23.Width = 0.3937007!
        '
        'Label3
        '
        Me.Label3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Height = 0.1968504!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.9055118!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
            "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label3.Text = "単位応力係数"
        Me.Label3.Top = 0.0!
        Me.Label3.Width = 4.606298!
        '
        'Label4
        '
        Me.Label4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Height = 0.551181!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 0.9055119!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
            "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label4.Text = "水平横荷重 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AH （載荷点）"
        Me.Label4.Top = 0.1968504!
        Me.Label4.Width = 1.535433!
        '
        'Label5
        '
        Me.Label5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Height = 0.1574803!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0.9055118!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
            "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label5.Text = "1"
        Me.Label5.Top = 0.7480315!
        Me.Label5.Width = 0.2559055!
        '
        'Label6
        '
        Me.Label6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Height = 0.1574803!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 1.161417!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
            "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label6.Text = "2"
        Me.Label6.Top = 0.748032!
        Me.Label6.Width = 0.2559055!
        '
        'Label7
        '
        Me.Label7.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label7.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label7.Height = 0.1574803!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 1.417323!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
            "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label7.Text = "3"
        Me.Label7.Top = 0.748032!
        Me.Label7.Width = 0.2559055!
        '
        'Label8
        '
        Me.Label8.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label8.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label8.Height = 0.1574803!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 1.673229!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
            "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label8.Text = "4"
        Me.Label8.Top = 0.748032!
        Me.Label8.Width = 0.2559055!
        '
        'Label9
        '
        Me.Label9.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label9.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label9.Height = 0.1574803!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 1.929134!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
            "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label9.Text = "5"
        Me.Label9.Top = 0.748032!
        Me.Label9.Width = 0.2559055!
        '
        'Label10
        '
        Me.Label10.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Height = 0.551181!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 2.440946!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: cen" & _
            "ter; vertical-align: middle; ddo-char-set: 128"
        Me.Label10.Text = "水平縦荷重 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AP （載荷点）"
        Me.Label10.Top = 0.19685!
        Me.Label10.Width = 1.535433!
        '
        'Label37
        '
        Me.Label37.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label37.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label37.Height = 0.1574803!
        Me.Label37.HyperLink = Nothing
    End Sub

End Class
