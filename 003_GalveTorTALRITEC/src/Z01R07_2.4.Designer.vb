Partial Public Class Z01R07_2
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' デザイナ サポートに必要なメソッドです。このメソッドの内容を
    ''' コード エディタで変更しないでください。
    ''' </summary>
    ''' <remarks></remarks>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Z01R07_2))
        '
        'TextBoxPB_4
        '
        Me.TextBoxPB_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxPB_4.CanGrow = False
        Me.TextBoxPB_4.Height = 0.1968504!
        Me.TextBoxPB_4.Left = 11.28032!
        Me.TextBoxPB_4.MultiLine = False
        Me.TextBoxPB_4.Name = "TextBoxPB_4"
        Me.TextBoxPB_4.OutputFormat = resources.GetString("TextBoxPB_4.OutputFormat")
        Me.TextBoxPB_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPB_4.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxPB_4.Text = "-999.9"
        Me.TextBoxPB_4.Top = 0.1968504!
        Me.TextBoxPB_4.Width = 0.3346457!
        '
        'TextBoxVFU_4
        '
        Me.TextBoxVFU_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_4.CanGrow = False
        Me.TextBoxVFU_4.Height = 0.1968504!
        Me.TextBoxVFU_4.Left = 11.61496!
        Me.TextBoxVFU_4.MultiLine = False
        Me.TextBoxVFU_4.Name = "TextBoxVFU_4"
        Me.TextBoxVFU_4.OutputFormat = resources.GetString("TextBoxVFU_4.OutputFormat")
        Me.TextBoxVFU_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFU_4.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVFU_4.Text = "-999.9"
        Me.TextBoxVFU_4.Top = 0.0!
        Me.TextBoxVFU_4.Width = 0.3346457!
        '
        'TextBoxVFD_4
        '
        Me.TextBoxVFD_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_4.CanGrow = False
        Me.TextBoxVFD_4.Height = 0.1968504!
        Me.TextBoxVFD_4.Left = 11.94962!
        Me.TextBoxVFD_4.MultiLine = False
        Me.TextBoxVFD_4.Name = "TextBoxVFD_4"
        Me.TextBoxVFD_4.OutputFormat = resources.GetString("TextBoxVFD_4.OutputFormat")
        Me.TextBoxVFD_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFD_4.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVFD_4.Text = "-999.9"
        Me.TextBoxVFD_4.Top = 0.0!
        Me.TextBoxVFD_4.Width = 0.3346457!
        '
        'TextBoxVBU_4
        '
        Me.TextBoxVBU_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBU_4.CanGrow = False
        Me.TextBoxVBU_4.Height = 0.1968504!
        Me.TextBoxVBU_4.Left = 11.61496!
        Me.TextBoxVBU_4.MultiLine = False
        Me.TextBoxVBU_4.Name = "TextBoxVBU_4"
        Me.TextBoxVBU_4.OutputFormat = resources.GetString("TextBoxVBU_4.OutputFormat")
        Me.TextBoxVBU_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBU_4.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVBU_4.Text = "-999.9"
        Me.TextBoxVBU_4.Top = 0.1968504!
        Me.TextBoxVBU_4.Width = 0.3346457!
        '
        'TextBoxVBD_4
        '
        Me.TextBoxVBD_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBD_4.CanGrow = False
        Me.TextBoxVBD_4.Height = 0.1968504!
        Me.TextBoxVBD_4.Left = 11.94959!
        Me.TextBoxVBD_4.MultiLine = False
        Me.TextBoxVBD_4.Name = "TextBoxVBD_4"
        Me.TextBoxVBD_4.OutputFormat = resources.GetString("TextBoxVBD_4.OutputFormat")
        Me.TextBoxVBD_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBD_4.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVBD_4.Text = "-999.9"
        Me.TextBoxVBD_4.Top = 0.1968504!
        Me.TextBoxVBD_4.Width = 0.3346457!
        '
        'TextBoxHFC_5
        '
        Me.TextBoxHFC_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_5.CanGrow = False
        Me.TextBoxHFC_5.Height = 0.1968504!
        Me.TextBoxHFC_5.Left = 12.28425!
        Me.TextBoxHFC_5.MultiLine = False
        Me.TextBoxHFC_5.Name = "TextBoxHFC_5"
        Me.TextBoxHFC_5.OutputFormat = resources.GetString("TextBoxHFC_5.OutputFormat")
        Me.TextBoxHFC_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFC_5.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxHFC_5.Text = "-999.9"
        Me.TextBoxHFC_5.Top = 0.0!
        Me.TextBoxHFC_5.Width = 0.3346457!
        '
        'TextBoxHFT_5
        '
        Me.TextBoxHFT_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_5.CanGrow = False
        Me.TextBoxHFT_5.Height = 0.1968504!
        Me.TextBoxHFT_5.Left = 12.61811!
        Me.TextBoxHFT_5.MultiLine = False
        Me.TextBoxHFT_5.Name = "TextBoxHFT_5"
        Me.TextBoxHFT_5.OutputFormat = resources.GetString("TextBoxHFT_5.OutputFormat")
        Me.TextBoxHFT_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFT_5.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxHFT_5.Text = "-999.9"
        Me.TextBoxHFT_5.Top = 1.192093E-07!
        Me.TextBoxHFT_5.Width = 0.3346457!
        '
        'TextBoxHBC_5
        '
        Me.TextBoxHBC_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBC_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBC_5.CanGrow = False
        Me.TextBoxHBC_5.Height = 0.1968504!
        Me.TextBoxHBC_5.Left = 12.28425!
        Me.TextBoxHBC_5.MultiLine = False
        Me.TextBoxHBC_5.Name = "TextBoxHBC_5"
        Me.TextBoxHBC_5.OutputFormat = resources.GetString("TextBoxHBC_5.OutputFormat")
        Me.TextBoxHBC_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBC_5.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxHBC_5.Text = "-999.9"
        Me.TextBoxHBC_5.Top = 0.1968504!
        Me.TextBoxHBC_5.Width = 0.3346457!
        '
        'TextBoxHBT_5
        '
        Me.TextBoxHBT_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBT_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBT_5.CanGrow = False
        Me.TextBoxHBT_5.Height = 0.1968504!
        Me.TextBoxHBT_5.Left = 12.61813!
        Me.TextBoxHBT_5.MultiLine = False
        Me.TextBoxHBT_5.Name = "TextBoxHBT_5"
        Me.TextBoxHBT_5.OutputFormat = resources.GetString("TextBoxHBT_5.OutputFormat")
        Me.TextBoxHBT_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBT_5.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxHBT_5.Text = "-999.9"
        Me.TextBoxHBT_5.Top = 0.1968505!
        Me.TextBoxHBT_5.Width = 0.3346457!
        '
        'TextBoxPF_5
        '
        Me.TextBoxPF_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_5.CanGrow = False
        Me.TextBoxPF_5.Height = 0.1968504!
        Me.TextBoxPF_5.Left = 12.95276!
        Me.TextBoxPF_5.MultiLine = False
        Me.TextBoxPF_5.Name = "TextBoxPF_5"
        Me.TextBoxPF_5.OutputFormat = resources.GetString("TextBoxPF_5.OutputFormat")
        Me.TextBoxPF_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPF_5.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxPF_5.Text = "-999.9"
        Me.TextBoxPF_5.Top = 0.0!
        Me.TextBoxPF_5.Width = 0.3346457!
        '
        'TextBoxPB_5
        '
        Me.TextBoxPB_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxPB_5.CanGrow = False
        Me.TextBoxPB_5.Height = 0.1968504!
        Me.TextBoxPB_5.Left = 12.95276!
        Me.TextBoxPB_5.MultiLine = False
        Me.TextBoxPB_5.Name = "TextBoxPB_5"
        Me.TextBoxPB_5.OutputFormat = resources.GetString("TextBoxPB_5.OutputFormat")
        Me.TextBoxPB_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPB_5.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxPB_5.Text = "-999.9"
        Me.TextBoxPB_5.Top = 0.1968504!
        Me.TextBoxPB_5.Width = 0.3346457!
        '
        'TextBoxVFU_5
        '
        Me.TextBoxVFU_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_5.CanGrow = False
        Me.TextBoxVFU_5.Height = 0.1968504!
        Me.TextBoxVFU_5.Left = 13.2874!
        Me.TextBoxVFU_5.MultiLine = False
        Me.TextBoxVFU_5.Name = "TextBoxVFU_5"
        Me.TextBoxVFU_5.OutputFormat = resources.GetString("TextBoxVFU_5.OutputFormat")
        Me.TextBoxVFU_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFU_5.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVFU_5.Text = "-999.9"
        Me.TextBoxVFU_5.Top = 0.0!
        Me.TextBoxVFU_5.Width = 0.3346457!
        '
        'TextBoxVFD_5
        '
        Me.TextBoxVFD_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_5.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_5.CanGrow = False
        Me.TextBoxVFD_5.Height = 0.1968504!
        Me.TextBoxVFD_5.Left = 13.62205!
        Me.TextBoxVFD_5.MultiLine = False
        Me.TextBoxVFD_5.Name = "TextBoxVFD_5"
        Me.TextBoxVFD_5.OutputFormat = resources.GetString("TextBoxVFD_5.OutputFormat")
        Me.TextBoxVFD_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFD_5.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVFD_5.Text = "-999.9"
        Me.TextBoxVFD_5.Top = 0.0!
        Me.TextBoxVFD_5.Width = 0.3346457!
        '
        'TextBoxVBU_5
        '
        Me.TextBoxVBU_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBU_5.CanGrow = False
        Me.TextBoxVBU_5.Height = 0.1968504!
        Me.TextBoxVBU_5.Left = 13.2874!
        Me.TextBoxVBU_5.MultiLine = False
        Me.TextBoxVBU_5.Name = "TextBoxVBU_5"
        Me.TextBoxVBU_5.OutputFormat = resources.GetString("TextBoxVBU_5.OutputFormat")
        Me.TextBoxVBU_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBU_5.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVBU_5.Text = "-999.9"
        Me.TextBoxVBU_5.Top = 0.1968504!
        Me.TextBoxVBU_5.Width = 0.3346457!
        '
        'TextBoxVBD_5
        '
        Me.TextBoxVBD_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_5.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBD_5.CanGrow = False
        Me.TextBoxVBD_5.Height = 0.1968504!
        Me.TextBoxVBD_5.Left = 13.62203!
        Me.TextBoxVBD_5.MultiLine = False
        Me.TextBoxVBD_5.Name = "TextBoxVBD_5"
        Me.TextBoxVBD_5.OutputFormat = resources.GetString("TextBoxVBD_5.OutputFormat")
        Me.TextBoxVBD_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBD_5.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVBD_5.Text = "-999.9"
        Me.TextBoxVBD_5.Top = 0.1968504!
        Me.TextBoxVBD_5.Width = 0.3346457!
        '
        'TextBoxHFC_6
        '
        Me.TextBoxHFC_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_6.CanGrow = False
        Me.TextBoxHFC_6.Height = 0.1968504!
        Me.TextBoxHFC_6.Left = 13.95669!
        Me.TextBoxHFC_6.MultiLine = False
        Me.TextBoxHFC_6.Name = "TextBoxHFC_6"
        Me.TextBoxHFC_6.OutputFormat = resources.GetString("TextBoxHFC_6.OutputFormat")
        Me.TextBoxHFC_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFC_6.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxHFC_6.Text = "-999.9"
        Me.TextBoxHFC_6.Top = 0.0!
        Me.TextBoxHFC_6.Width = 0.3346457!
        '
        'TextBoxHFT_6
        '
        Me.TextBoxHFT_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_6.CanGrow = False
        Me.TextBoxHFT_6.Height = 0.1968504!
        Me.TextBoxHFT_6.Left = 14.29055!
        Me.TextBoxHFT_6.MultiLine = False
        Me.TextBoxHFT_6.Name = "TextBoxHFT_6"
        Me.TextBoxHFT_6.OutputFormat = resources.GetString("TextBoxHFT_6.OutputFormat")
        Me.TextBoxHFT_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFT_6.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxHFT_6.Text = "-999.9"
        Me.TextBoxHFT_6.Top = 1.192093E-07!
        Me.TextBoxHFT_6.Width = 0.3346457!
        '
        'TextBoxHBC_6
        '
        Me.TextBoxHBC_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBC_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBC_6.CanGrow = False
        Me.TextBoxHBC_6.Height = 0.1968504!
        Me.TextBoxHBC_6.Left = 13.95669!
        Me.TextBoxHBC_6.MultiLine = False
        Me.TextBoxHBC_6.Name = "TextBoxHBC_6"
        Me.TextBoxHBC_6.OutputFormat = resources.GetString("TextBoxHBC_6.OutputFormat")
        Me.TextBoxHBC_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBC_6.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxHBC_6.Text = "-999.9"
        Me.TextBoxHBC_6.Top = 0.1968504!
        Me.TextBoxHBC_6.Width = 0.3346457!
        '
        'TextBoxHBT_6
        '
        Me.TextBoxHBT_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBT_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBT_6.CanGrow = False
        Me.TextBoxHBT_6.Height = 0.1968504!
        Me.TextBoxHBT_6.Left = 14.29057!
        Me.TextBoxHBT_6.MultiLine = False
        Me.TextBoxHBT_6.Name = "TextBoxHBT_6"
        Me.TextBoxHBT_6.OutputFormat = resources.GetString("TextBoxHBT_6.OutputFormat")
        Me.TextBoxHBT_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBT_6.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxHBT_6.Text = "-999.9"
        Me.TextBoxHBT_6.Top = 0.1968505!
        Me.TextBoxHBT_6.Width = 0.3346457!
        '
        'TextBoxPF_6
        '
        Me.TextBoxPF_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_6.CanGrow = False
        Me.TextBoxPF_6.Height = 0.1968504!
        Me.TextBoxPF_6.Left = 14.62519!
        Me.TextBoxPF_6.MultiLine = False
        Me.TextBoxPF_6.Name = "TextBoxPF_6"
        Me.TextBoxPF_6.OutputFormat = resources.GetString("TextBoxPF_6.OutputFormat")
        Me.TextBoxPF_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPF_6.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxPF_6.Text = "-999.9"
        Me.TextBoxPF_6.Top = 0.0!
        Me.TextBoxPF_6.Width = 0.3346457!
        '
        'TextBoxPB_6
        '
        Me.TextBoxPB_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxPB_6.CanGrow = False
        Me.TextBoxPB_6.Height = 0.1968504!
        Me.TextBoxPB_6.Left = 14.62519!
        Me.TextBoxPB_6.MultiLine = False
        Me.TextBoxPB_6.Name = "TextBoxPB_6"
        Me.TextBoxPB_6.OutputFormat = resources.GetString("TextBoxPB_6.OutputFormat")
        Me.TextBoxPB_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPB_6.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxPB_6.Text = "-999.9"
        Me.TextBoxPB_6.Top = 0.1968504!
        Me.TextBoxPB_6.Width = 0.3346457!
        '
        'TextBoxVFU_6
        '
        Me.TextBoxVFU_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_6.CanGrow = False
        Me.TextBoxVFU_6.Height = 0.1968504!
        Me.TextBoxVFU_6.Left = 14.95984!
        Me.TextBoxVFU_6.MultiLine = False
        Me.TextBoxVFU_6.Name = "TextBoxVFU_6"
        Me.TextBoxVFU_6.OutputFormat = resources.GetString("TextBoxVFU_6.OutputFormat")
        Me.TextBoxVFU_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFU_6.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVFU_6.Text = "-999.9"
        Me.TextBoxVFU_6.Top = 0.0!
        Me.TextBoxVFU_6.Width = 0.3346457!
        '
        'TextBoxVFD_6
        '
        Me.TextBoxVFD_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_6.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_6.CanGrow = False
        Me.TextBoxVFD_6.Height = 0.1968504!
        Me.TextBoxVFD_6.Left = 15.29449!
        Me.TextBoxVFD_6.MultiLine = False
        Me.TextBoxVFD_6.Name = "TextBoxVFD_6"
        Me.TextBoxVFD_6.OutputFormat = resources.GetString("TextBoxVFD_6.OutputFormat")
        Me.TextBoxVFD_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFD_6.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVFD_6.Text = "-999.9"
        Me.TextBoxVFD_6.Top = 0.0!
        Me.TextBoxVFD_6.Width = 0.3346457!
        '
        'TextBoxVBU_6
        '
        Me.TextBoxVBU_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBU_6.CanGrow = False
        Me.TextBoxVBU_6.Height = 0.1968504!
        Me.TextBoxVBU_6.Left = 14.95984!
        Me.TextBoxVBU_6.MultiLine = False
        Me.TextBoxVBU_6.Name = "TextBoxVBU_6"
        Me.TextBoxVBU_6.OutputFormat = resources.GetString("TextBoxVBU_6.OutputFormat")
        Me.TextBoxVBU_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBU_6.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVBU_6.Text = "-999.9"
        Me.TextBoxVBU_6.Top = 0.1968504!
        Me.TextBoxVBU_6.Width = 0.3346457!
        '
        'TextBoxVBD_6
        '
        Me.TextBoxVBD_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_6.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBD_6.CanGrow = False
        Me.TextBoxVBD_6.Height = 0.1968504!
        Me.TextBoxVBD_6.Left = 15.29447!
        Me.TextBoxVBD_6.MultiLine = False
        Me.TextBoxVBD_6.Name = "TextBoxVBD_6"
        Me.TextBoxVBD_6.OutputFormat = resources.GetString("TextBoxVBD_6.OutputFormat")
        Me.TextBoxVBD_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBD_6.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: midd" & _
            "le; ddo-char-set: 128"
        Me.TextBoxVBD_6.Text = "-999.9"
        Me.TextBoxVBD_6.Top = 0.1968504!
        Me.TextBoxVBD_6.Width = 0.3346457!
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label25, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label40, Me.Label6, Me.Label27, Me.Label1, Me.Label21, Me.Label22, Me.Label23, Me.Label26, Me.Label29, Me.Label30, Me.Label31, Me.Label32, Me.TextBoxK_HFC_1, Me.TextBoxK_HFT_1, Me.TextBoxK_PF_1, Me.TextBoxK_VFU_1, Me.TextBoxK_VFD_1, Me.Label35, Me.Label36, Me.Label37, Me.Label38, Me.Label41, Me.Label42, Me.Label43, Me.Label44, Me.TextBoxK_HFC_2, Me.TextBoxK_HFT_2, Me.TextBoxK_PF_2, Me.TextBoxK_VFU_2, Me.TextBoxK_VFD_2, Me.Label47, Me.Label48, Me.Label49, Me.Label50, Me.Label53, Me.Label54, Me.Label55, Me.Label56, Me.TextBoxK_HFC_3, Me.TextBoxK_HFT_3, Me.TextBoxK_PF_3, Me.TextBoxK_VFU_3, Me.TextBoxK_VFD_3, Me.Label59, Me.Label60, Me.Label61, Me.Label62, Me.Label65, Me.Label66, Me.Label67, Me.Label68, Me.TextBoxK_HFC_4, Me.TextBoxK_HFT_4, Me.TextBoxK_PF_4, Me.TextBoxK_VFU_4, Me.TextBoxK_VFD_4, Me.Label72, Me.Label73, Me.Label74, Me.Label75, Me.TextBoxK_HFC_5, Me.TextBoxK_HFT_5, Me.Label78, Me.TextBoxK_PF_5, Me.Label79, Me.Label80, Me.Label81, Me.TextBoxK_VFU_5, Me.TextBoxK_VFD_5, Me.Label45, Me.Label46, Me.Label51, Me.Label52, Me.TextBoxK_HFC_6, Me.TextBoxK_HFT_6, Me.Label57, Me.TextBoxK_PF_6, Me.Label58, Me.Label63, Me.Label64, Me.TextBoxK_VFU_6, Me.TextBoxK_VFD_6, Me.Label11, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label39, Me.Label16, Me.Label17, Me.Label18, Me.Label19, Me.Label20, Me.Label34, Me.Label24, Me.TextBoxK_HBC_1, Me.TextBoxK_HBT_1, Me.TextBoxK_PB_1, Me.TextBoxK_VBU_1, Me.TextBoxK_VBD_1, Me.TextBoxK_HBC_2, Me.TextBoxK_HBT_2, Me.TextBoxK_PB_2, Me.TextBoxK_VBU_2, Me.TextBoxK_VBD_2, Me.TextBoxK_HBC_3, Me.TextBoxK_HBT_3, Me.TextBoxK_PB_3, Me.TextBoxK_VBU_3, Me.TextBoxK_VBD_3, Me.TextBoxK_HBC_4, Me.TextBoxK_HBT_4, Me.TextBoxK_PB_4, Me.TextBoxK_VBU_4, Me.TextBoxK_VBD_4, Me.TextBoxK_HBC_5, Me.TextBoxK_HBT_5, Me.TextBoxK_PB_5, Me.TextBoxK_VBU_5, Me.TextBoxK_VBD_5, Me.TextBoxK_HBC_6, Me.TextBoxK_HBT_6, Me.TextBoxK_PB_6, Me.TextBoxK_VBU_6, Me.TextBoxK_VBD_6})
        Me.ReportHeader1.Height = 1.033465!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'Label25
        '
        Me.Label25.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label25.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label25.Height = 0.9842521!
        Me.Label25.HyperLink = Nothing
        Me.Label25.Left = 0.07874016!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
            "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label25.Text = "セ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ク" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "シ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ョ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ン"
        Me.Label25.Top = 0.03937008!
        Me.Label25.Width = 0.2755905!
        '
        'Label2
        '
        Me.Label2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Height = 0.3937007!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.3543307!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
            "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label2.Text = "単位応力係数"
        Me.Label2.Top = 0.03937008!
        Me.Label2.Width = 4.96063!
        '
        'Label3
        '
        Me.Label3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Height = 0.3937008!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.3543307!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
            "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label3.Text = "AH"
        Me.Label3.Top = 0.4330708!
        Me.Label3.Width = 1.653543!
        '
        'Label4
        '
        Me.Label4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Height = 0.1968504!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 0.3543308!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
            "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label4.Text = "1"
        Me.Label4.Top = 0.826772!
        Me.Label4.Width = 0.2755905!
        '
        'Label5
        '
        Me.Label5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Height = 0.3937008!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 2.007874!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
            "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label5.Text = "AP"
        Me.Label5.Top = 0.4330709!
        Me.Label5.Width = 1.653543!
        '
        'Label7
        '
        Me.Label7.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label7.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label7.Height = 0.1968504!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 0.6299214!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
            "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label7.Text = "2"
        Me.Label7.Top = 0.8267717!
        Me.Label7.Width = 0.2755906!
        '
        'Label8
        '
        Me.Label8.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label8.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label8.Height = 0.1968504!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 0.9055118!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
            "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label8.Text = "3"
        Me.Label8.Top = 0.8267717!
        Me.Label8.Width = 0.2755906!
        '
        'Label9
        '
        Me.Label9.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label9.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label9.Height = 0.1968504!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 1.181103!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
            "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label9.Text = "4"
        Me.Label9.Top = 0.8267717!
        Me.Label9.Width = 0.2755906!
        '
        'Label10
        '
        Me.Label10.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Height = 0.1968504!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 1.456693!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
            "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label10.Text = "5"
        Me.Label10.Top = 0.8267717!
        Me.Label10.Width = 0.2755906!
        '
        'Label40
        '
        Me.Label40.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label40.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label40.Height = 0.1968504!
        Me.Label40.HyperLink = Nothing
        Me.Label40.Left = 1.732284!
        Me.Label40.Name = "Label40"
        Me.Label40.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
            "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label40.Text = "6"
        Me.Label40.Top = 0.8267716!
        Me.Label40.Width = 0.2755906!
        '
        'Label6
        '
        Me.Label6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Height = 0.3937008!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 3.661417!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
            "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label6.Text = "AV"
        Me.Label6.Top = 0.4330709!
        Me.Label6.Width = 1.653543!
        '
        'Label27
        '
        Me.Label27.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label27.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label27.Height = 0.5905512!
        Me.Label27.HyperLink = Nothing
        Me.Label27.Left = 5.314961!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
            "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label27.Text = "位" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "置"
        Me.Label27.Top = 0.03937008!
        Me.Label27.Width = 0.2755905!
        '
        'Label1
        '
        Me.Label1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label1.Height = 0.1968504!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 5.315748!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
            "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label1.Text = "F"
        Me.Label1.Top = 0.6299213!
        Me.Label1.Width = 0.2755904!
        '
        'Label21
        '
        Me.Label21.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label21.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label21.Height = 0.1968504!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 5.590552!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
            "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label21.Text = "荷重点 1 [kN]"
        Me.Label21.Top = 0.03937008!
        Me.Label21.Width = 1.673228!
        '
        'Label22
        '
        Me.Label22.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label22.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label22.Height = 0.1968504!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 5.590551!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
            "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label22.Text = "AH"
        Me.Label22.Top = 0.2362205!
        Me.Label22.Width = 0.6692914!
        '
        'Label23
        '
        Me.Label23.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label23.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label23.Height = 0.1968504!
        Me.Label23.HyperLink = Nothing
        Me.Label23.Left = 5.590551!
        Me.Label23.Name = "Label23"
        Me.Label23.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
            "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label23.Text = "HC"
        Me.Label23.Top = 0.4330709!
        Me.Label23.Width = 0.3346457!
        '
        'Label26
        '
        Me.Label26.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label26.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label26.Height = 0.1968504!
        Me.Label26.HyperLink = Nothing
        Me.Label26.Left = 5.925985!
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
            "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label26.Text = "HT"
        Me.Label26.Top = 0.4330709!
        Me.Label26.Width = 0.3346457!
        '
        'Label29
        '
        Me.Label29.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label29.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label29.Height = 0.3937008!
        Me.Label29.HyperLink = Nothing
        Me.Label29.Left = 6.259843!
        Me.Label29.Name = "Label29"
        Me.Label29.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" & _
            "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label29.Text = "AP"
        Me.Label29.Top = 0.2362205!
    End Sub

End Class
