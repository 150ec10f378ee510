Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports Gslsn14

Partial Public Class Z01R07_2
    Inherits GrapeCity.ActiveReports.SectionReport

#Region " ActiveReports デザイナで生成されたコード "

    'メモ: 以下のプロシージャは ActiveReports デザイナで必要です。
    'ActiveReports デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Z01R07_2))
        '
        'TextBoxAP_6
        '
        Me.TextBoxAP_6.Width = 0.2755904!
        '
        'TextBoxAV_1
        '
        Me.TextBoxAV_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_1.CanGrow = False
        Me.TextBoxAV_1.Height = 0.3937008!
        Me.TextBoxAV_1.Left = 3.661417!
        Me.TextBoxAV_1.MultiLine = False
        Me.TextBoxAV_1.Name = "TextBoxAV_1"
        Me.TextBoxAV_1.OutputFormat = resources.GetString("TextBoxAV_1.OutputFormat")
        Me.TextBoxAV_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAV_1.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxAV_1.Text = "99.99"
        Me.TextBoxAV_1.Top = 0.0!
        Me.TextBoxAV_1.Width = 0.2755904!
        '
        'TextBoxAV_2
        '
        Me.TextBoxAV_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_2.CanGrow = False
        Me.TextBoxAV_2.Height = 0.3937008!
        Me.TextBoxAV_2.Left = 3.937008!
        Me.TextBoxAV_2.MultiLine = False
        Me.TextBoxAV_2.Name = "TextBoxAV_2"
        Me.TextBoxAV_2.OutputFormat = resources.GetString("TextBoxAV_2.OutputFormat")
        Me.TextBoxAV_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAV_2.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxAV_2.Text = "99.99"
        Me.TextBoxAV_2.Top = 5.960464E-08!
        Me.TextBoxAV_2.Width = 0.2755904!
        '
        'TextBoxAV_3
        '
        Me.TextBoxAV_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_3.CanGrow = False
        Me.TextBoxAV_3.Height = 0.3937008!
        Me.TextBoxAV_3.Left = 4.212598!
        Me.TextBoxAV_3.MultiLine = False
        Me.TextBoxAV_3.Name = "TextBoxAV_3"
        Me.TextBoxAV_3.OutputFormat = resources.GetString("TextBoxAV_3.OutputFormat")
        Me.TextBoxAV_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAV_3.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxAV_3.Text = "99.99"
        Me.TextBoxAV_3.Top = 5.960464E-08!
        Me.TextBoxAV_3.Width = 0.2755904!
        '
        'TextBoxAV_4
        '
        Me.TextBoxAV_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_4.CanGrow = False
        Me.TextBoxAV_4.Height = 0.3937008!
        Me.TextBoxAV_4.Left = 4.488189!
        Me.TextBoxAV_4.MultiLine = False
        Me.TextBoxAV_4.Name = "TextBoxAV_4"
        Me.TextBoxAV_4.OutputFormat = resources.GetString("TextBoxAV_4.OutputFormat")
        Me.TextBoxAV_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAV_4.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxAV_4.Text = "99.99"
        Me.TextBoxAV_4.Top = 5.960464E-08!
        Me.TextBoxAV_4.Width = 0.2755904!
        '
        'TextBoxAV_5
        '
        Me.TextBoxAV_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_5.CanGrow = False
        Me.TextBoxAV_5.Height = 0.3937008!
        Me.TextBoxAV_5.Left = 4.76378!
        Me.TextBoxAV_5.MultiLine = False
        Me.TextBoxAV_5.Name = "TextBoxAV_5"
        Me.TextBoxAV_5.OutputFormat = resources.GetString("TextBoxAV_5.OutputFormat")
        Me.TextBoxAV_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAV_5.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxAV_5.Text = "99.99"
        Me.TextBoxAV_5.Top = 5.960464E-08!
        Me.TextBoxAV_5.Width = 0.2755904!
        '
        'TextBoxAV_6
        '
        Me.TextBoxAV_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxAV_6.CanGrow = False
        Me.TextBoxAV_6.Height = 0.3937007!
        Me.TextBoxAV_6.Left = 5.039371!
        Me.TextBoxAV_6.MultiLine = False
        Me.TextBoxAV_6.Name = "TextBoxAV_6"
        Me.TextBoxAV_6.OutputFormat = resources.GetString("TextBoxAV_6.OutputFormat")
        Me.TextBoxAV_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxAV_6.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxAV_6.Text = "99.99"
        Me.TextBoxAV_6.Top = 0.0!
        Me.TextBoxAV_6.Width = 0.2755904!
        '
        'Label28
        '
        Me.Label28.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label28.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label28.Height = 0.1968504!
        Me.Label28.HyperLink = Nothing
        Me.Label28.Left = 5.315748!
        Me.Label28.Name = "Label28"
        Me.Label28.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
            ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label28.Text = "F"
        Me.Label28.Top = 0.0!
        Me.Label28.Width = 0.2755905!
        '
        'Label33
        '
        Me.Label33.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label33.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.Label33.Height = 0.1968504!
        Me.Label33.HyperLink = Nothing
        Me.Label33.Left = 5.315748!
        Me.Label33.Name = "Label33"
        Me.Label33.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align" & _
            ": center; vertical-align: middle; ddo-char-set: 128"
        Me.Label33.Text = "B"
        Me.Label33.Top = 0.1968504!
        Me.Label33.Width = 0.2755905!
        '
        'TextBoxHFC_1
        '
        Me.TextBoxHFC_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_1.CanGrow = False
        Me.TextBoxHFC_1.Height = 0.1968504!
        Me.TextBoxHFC_1.Left = 5.591339!
        Me.TextBoxHFC_1.MultiLine = False
        Me.TextBoxHFC_1.Name = "TextBoxHFC_1"
        Me.TextBoxHFC_1.OutputFormat = resources.GetString("TextBoxHFC_1.OutputFormat")
        Me.TextBoxHFC_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFC_1.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxHFC_1.Text = "-999.9"
        Me.TextBoxHFC_1.Top = 0.0!
        Me.TextBoxHFC_1.Width = 0.3346457!
        '
        'TextBoxHFT_1
        '
        Me.TextBoxHFT_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_1.CanGrow = False
        Me.TextBoxHFT_1.Height = 0.1968504!
        Me.TextBoxHFT_1.Left = 5.925197!
        Me.TextBoxHFT_1.MultiLine = False
        Me.TextBoxHFT_1.Name = "TextBoxHFT_1"
        Me.TextBoxHFT_1.OutputFormat = resources.GetString("TextBoxHFT_1.OutputFormat")
        Me.TextBoxHFT_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFT_1.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxHFT_1.Text = "-999.9"
        Me.TextBoxHFT_1.Top = 5.960464E-08!
        Me.TextBoxHFT_1.Width = 0.3346457!
        '
        'TextBoxHBC_1
        '
        Me.TextBoxHBC_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBC_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBC_1.CanGrow = False
        Me.TextBoxHBC_1.Height = 0.1968504!
        Me.TextBoxHBC_1.Left = 5.591339!
        Me.TextBoxHBC_1.MultiLine = False
        Me.TextBoxHBC_1.Name = "TextBoxHBC_1"
        Me.TextBoxHBC_1.OutputFormat = resources.GetString("TextBoxHBC_1.OutputFormat")
        Me.TextBoxHBC_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBC_1.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxHBC_1.Text = "-999.9"
        Me.TextBoxHBC_1.Top = 0.1968504!
        Me.TextBoxHBC_1.Width = 0.3346457!
        '
        'TextBoxHBT_1
        '
        Me.TextBoxHBT_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBT_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBT_1.CanGrow = False
        Me.TextBoxHBT_1.Height = 0.1968504!
        Me.TextBoxHBT_1.Left = 5.925197!
        Me.TextBoxHBT_1.MultiLine = False
        Me.TextBoxHBT_1.Name = "TextBoxHBT_1"
        Me.TextBoxHBT_1.OutputFormat = resources.GetString("TextBoxHBT_1.OutputFormat")
        Me.TextBoxHBT_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBT_1.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxHBT_1.Text = "-999.9"
        Me.TextBoxHBT_1.Top = 0.1968504!
        Me.TextBoxHBT_1.Width = 0.3346457!
        '
        'TextBoxPF_1
        '
        Me.TextBoxPF_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_1.CanGrow = False
        Me.TextBoxPF_1.Height = 0.1968504!
        Me.TextBoxPF_1.Left = 6.26063!
        Me.TextBoxPF_1.MultiLine = False
        Me.TextBoxPF_1.Name = "TextBoxPF_1"
        Me.TextBoxPF_1.OutputFormat = resources.GetString("TextBoxPF_1.OutputFormat")
        Me.TextBoxPF_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPF_1.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxPF_1.Text = "-999.9"
        Me.TextBoxPF_1.Top = 0.0!
        Me.TextBoxPF_1.Width = 0.3346457!
        '
        'TextBoxPB_1
        '
        Me.TextBoxPB_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxPB_1.CanGrow = False
        Me.TextBoxPB_1.Height = 0.1968504!
        Me.TextBoxPB_1.Left = 6.26063!
        Me.TextBoxPB_1.MultiLine = False
        Me.TextBoxPB_1.Name = "TextBoxPB_1"
        Me.TextBoxPB_1.OutputFormat = resources.GetString("TextBoxPB_1.OutputFormat")
        Me.TextBoxPB_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPB_1.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxPB_1.Text = "-999.9"
        Me.TextBoxPB_1.Top = 0.1968504!
        Me.TextBoxPB_1.Width = 0.3346457!
        '
        'TextBoxVFU_1
        '
        Me.TextBoxVFU_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_1.CanGrow = False
        Me.TextBoxVFU_1.Height = 0.1968504!
        Me.TextBoxVFU_1.Left = 6.595276!
        Me.TextBoxVFU_1.MultiLine = False
        Me.TextBoxVFU_1.Name = "TextBoxVFU_1"
        Me.TextBoxVFU_1.OutputFormat = resources.GetString("TextBoxVFU_1.OutputFormat")
        Me.TextBoxVFU_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFU_1.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxVFU_1.Text = "-999.9"
        Me.TextBoxVFU_1.Top = 0.0!
        Me.TextBoxVFU_1.Width = 0.3346457!
        '
        'TextBoxVFD_1
        '
        Me.TextBoxVFD_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_1.CanGrow = False
        Me.TextBoxVFD_1.Height = 0.1968504!
        Me.TextBoxVFD_1.Left = 6.929922!
        Me.TextBoxVFD_1.MultiLine = False
        Me.TextBoxVFD_1.Name = "TextBoxVFD_1"
        Me.TextBoxVFD_1.OutputFormat = resources.GetString("TextBoxVFD_1.OutputFormat")
        Me.TextBoxVFD_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFD_1.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxVFD_1.Text = "-999.9"
        Me.TextBoxVFD_1.Top = 0.0!
        Me.TextBoxVFD_1.Width = 0.3346457!
        '
        'TextBoxVBU_1
        '
        Me.TextBoxVBU_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBU_1.CanGrow = False
        Me.TextBoxVBU_1.Height = 0.1968504!
        Me.TextBoxVBU_1.Left = 6.595276!
        Me.TextBoxVBU_1.MultiLine = False
        Me.TextBoxVBU_1.Name = "TextBoxVBU_1"
        Me.TextBoxVBU_1.OutputFormat = resources.GetString("TextBoxVBU_1.OutputFormat")
        Me.TextBoxVBU_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBU_1.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxVBU_1.Text = "-999.9"
        Me.TextBoxVBU_1.Top = 0.1968504!
        Me.TextBoxVBU_1.Width = 0.3346457!
        '
        'TextBoxVBD_1
        '
        Me.TextBoxVBD_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBD_1.CanGrow = False
        Me.TextBoxVBD_1.Height = 0.1968504!
        Me.TextBoxVBD_1.Left = 6.929924!
        Me.TextBoxVBD_1.MultiLine = False
        Me.TextBoxVBD_1.Name = "TextBoxVBD_1"
        Me.TextBoxVBD_1.OutputFormat = resources.GetString("TextBoxVBD_1.OutputFormat")
        Me.TextBoxVBD_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBD_1.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxVBD_1.Text = "-999.9"
        Me.TextBoxVBD_1.Top = 0.1968504!
        Me.TextBoxVBD_1.Width = 0.3346457!
        '
        'TextBoxHFC_2
        '
        Me.TextBoxHFC_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_2.CanGrow = False
        Me.TextBoxHFC_2.Height = 0.1968504!
        Me.TextBoxHFC_2.Left = 7.264567!
        Me.TextBoxHFC_2.MultiLine = False
        Me.TextBoxHFC_2.Name = "TextBoxHFC_2"
        Me.TextBoxHFC_2.OutputFormat = resources.GetString("TextBoxHFC_2.OutputFormat")
        Me.TextBoxHFC_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFC_2.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxHFC_2.Text = "-999.9"
        Me.TextBoxHFC_2.Top = 0.0!
        Me.TextBoxHFC_2.Width = 0.3346457!
        '
        'TextBoxHFT_2
        '
        Me.TextBoxHFT_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_2.CanGrow = False
        Me.TextBoxHFT_2.Height = 0.1968504!
        Me.TextBoxHFT_2.Left = 7.599211!
        Me.TextBoxHFT_2.MultiLine = False
        Me.TextBoxHFT_2.Name = "TextBoxHFT_2"
        Me.TextBoxHFT_2.OutputFormat = resources.GetString("TextBoxHFT_2.OutputFormat")
        Me.TextBoxHFT_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFT_2.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxHFT_2.Text = "-999.9"
        Me.TextBoxHFT_2.Top = 1.490116E-07!
        Me.TextBoxHFT_2.Width = 0.3346457!
        '
        'TextBoxHBC_2
        '
        Me.TextBoxHBC_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBC_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBC_2.CanGrow = False
        Me.TextBoxHBC_2.Height = 0.1968504!
        Me.TextBoxHBC_2.Left = 7.264567!
        Me.TextBoxHBC_2.MultiLine = False
        Me.TextBoxHBC_2.Name = "TextBoxHBC_2"
        Me.TextBoxHBC_2.OutputFormat = resources.GetString("TextBoxHBC_2.OutputFormat")
        Me.TextBoxHBC_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBC_2.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxHBC_2.Text = "-999.9"
        Me.TextBoxHBC_2.Top = 0.1968504!
        Me.TextBoxHBC_2.Width = 0.3346457!
        '
        'TextBoxHBT_2
        '
        Me.TextBoxHBT_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBT_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBT_2.CanGrow = False
        Me.TextBoxHBT_2.Height = 0.1968504!
        Me.TextBoxHBT_2.Left = 7.599212!
        Me.TextBoxHBT_2.MultiLine = False
        Me.TextBoxHBT_2.Name = "TextBoxHBT_2"
        Me.TextBoxHBT_2.OutputFormat = resources.GetString("TextBoxHBT_2.OutputFormat")
        Me.TextBoxHBT_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBT_2.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxHBT_2.Text = "-999.9"
        Me.TextBoxHBT_2.Top = 0.1968505!
        Me.TextBoxHBT_2.Width = 0.3346457!
        '
        'TextBoxPF_2
        '
        Me.TextBoxPF_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_2.CanGrow = False
        Me.TextBoxPF_2.Height = 0.1968504!
        Me.TextBoxPF_2.Left = 7.933859!
        Me.TextBoxPF_2.MultiLine = False
        Me.TextBoxPF_2.Name = "TextBoxPF_2"
        Me.TextBoxPF_2.OutputFormat = resources.GetString("TextBoxPF_2.OutputFormat")
        Me.TextBoxPF_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPF_2.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxPF_2.Text = "-999.9"
        Me.TextBoxPF_2.Top = 0.0!
        Me.TextBoxPF_2.Width = 0.3346457!
        '
        'TextBoxPB_2
        '
        Me.TextBoxPB_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxPB_2.CanGrow = False
        Me.TextBoxPB_2.Height = 0.1968504!
        Me.TextBoxPB_2.Left = 7.933855!
        Me.TextBoxPB_2.MultiLine = False
        Me.TextBoxPB_2.Name = "TextBoxPB_2"
        Me.TextBoxPB_2.OutputFormat = resources.GetString("TextBoxPB_2.OutputFormat")
        Me.TextBoxPB_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPB_2.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxPB_2.Text = "-999.9"
        Me.TextBoxPB_2.Top = 0.1968504!
        Me.TextBoxPB_2.Width = 0.3346457!
        '
        'TextBoxVFU_2
        '
        Me.TextBoxVFU_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_2.CanGrow = False
        Me.TextBoxVFU_2.Height = 0.1968504!
        Me.TextBoxVFU_2.Left = 8.268503!
        Me.TextBoxVFU_2.MultiLine = False
        Me.TextBoxVFU_2.Name = "TextBoxVFU_2"
        Me.TextBoxVFU_2.OutputFormat = resources.GetString("TextBoxVFU_2.OutputFormat")
        Me.TextBoxVFU_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFU_2.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxVFU_2.Text = "-999.9"
        Me.TextBoxVFU_2.Top = 0.0!
        Me.TextBoxVFU_2.Width = 0.3346457!
        '
        'TextBoxVFD_2
        '
        Me.TextBoxVFD_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_2.CanGrow = False
        Me.TextBoxVFD_2.Height = 0.1968504!
        Me.TextBoxVFD_2.Left = 8.603146!
        Me.TextBoxVFD_2.MultiLine = False
        Me.TextBoxVFD_2.Name = "TextBoxVFD_2"
        Me.TextBoxVFD_2.OutputFormat = resources.GetString("TextBoxVFD_2.OutputFormat")
        Me.TextBoxVFD_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFD_2.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxVFD_2.Text = "-999.9"
        Me.TextBoxVFD_2.Top = 0.0!
        Me.TextBoxVFD_2.Width = 0.3346457!
        '
        'TextBoxVBU_2
        '
        Me.TextBoxVBU_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBU_2.CanGrow = False
        Me.TextBoxVBU_2.Height = 0.1968504!
        Me.TextBoxVBU_2.Left = 8.268503!
        Me.TextBoxVBU_2.MultiLine = False
        Me.TextBoxVBU_2.Name = "TextBoxVBU_2"
        Me.TextBoxVBU_2.OutputFormat = resources.GetString("TextBoxVBU_2.OutputFormat")
        Me.TextBoxVBU_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBU_2.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxVBU_2.Text = "-999.9"
        Me.TextBoxVBU_2.Top = 0.1968504!
        Me.TextBoxVBU_2.Width = 0.3346457!
        '
        'TextBoxVBD_2
        '
        Me.TextBoxVBD_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBD_2.CanGrow = False
        Me.TextBoxVBD_2.Height = 0.1968504!
        Me.TextBoxVBD_2.Left = 8.603155!
        Me.TextBoxVBD_2.MultiLine = False
        Me.TextBoxVBD_2.Name = "TextBoxVBD_2"
        Me.TextBoxVBD_2.OutputFormat = resources.GetString("TextBoxVBD_2.OutputFormat")
        Me.TextBoxVBD_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBD_2.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxVBD_2.Text = "-999.9"
        Me.TextBoxVBD_2.Top = 0.1968504!
        Me.TextBoxVBD_2.Width = 0.3346457!
        '
        'TextBoxHFC_3
        '
        Me.TextBoxHFC_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_3.CanGrow = False
        Me.TextBoxHFC_3.Height = 0.1968504!
        Me.TextBoxHFC_3.Left = 8.937796!
        Me.TextBoxHFC_3.MultiLine = False
        Me.TextBoxHFC_3.Name = "TextBoxHFC_3"
        Me.TextBoxHFC_3.OutputFormat = resources.GetString("TextBoxHFC_3.OutputFormat")
        Me.TextBoxHFC_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFC_3.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxHFC_3.Text = "-999.9"
        Me.TextBoxHFC_3.Top = 0.0!
        Me.TextBoxHFC_3.Width = 0.3346457!
        '
        'TextBoxHFT_3
        '
        Me.TextBoxHFT_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_3.CanGrow = False
        Me.TextBoxHFT_3.Height = 0.1968504!
        Me.TextBoxHFT_3.Left = 9.27244!
        Me.TextBoxHFT_3.MultiLine = False
        Me.TextBoxHFT_3.Name = "TextBoxHFT_3"
        Me.TextBoxHFT_3.OutputFormat = resources.GetString("TextBoxHFT_3.OutputFormat")
        Me.TextBoxHFT_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFT_3.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxHFT_3.Text = "-999.9"
        Me.TextBoxHFT_3.Top = 0.0!
        Me.TextBoxHFT_3.Width = 0.3346457!
        '
        'TextBoxHBC_3
        '
        Me.TextBoxHBC_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBC_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBC_3.CanGrow = False
        Me.TextBoxHBC_3.Height = 0.1968504!
        Me.TextBoxHBC_3.Left = 8.937796!
        Me.TextBoxHBC_3.MultiLine = False
        Me.TextBoxHBC_3.Name = "TextBoxHBC_3"
        Me.TextBoxHBC_3.OutputFormat = resources.GetString("TextBoxHBC_3.OutputFormat")
        Me.TextBoxHBC_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBC_3.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxHBC_3.Text = "-999.9"
        Me.TextBoxHBC_3.Top = 0.1968504!
        Me.TextBoxHBC_3.Width = 0.3346457!
        '
        'TextBoxHBT_3
        '
        Me.TextBoxHBT_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBT_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBT_3.CanGrow = False
        Me.TextBoxHBT_3.Height = 0.1968504!
        Me.TextBoxHBT_3.Left = 9.272449!
        Me.TextBoxHBT_3.MultiLine = False
        Me.TextBoxHBT_3.Name = "TextBoxHBT_3"
        Me.TextBoxHBT_3.OutputFormat = resources.GetString("TextBoxHBT_3.OutputFormat")
        Me.TextBoxHBT_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBT_3.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxHBT_3.Text = "-999.9"
        Me.TextBoxHBT_3.Top = 0.1968503!
        Me.TextBoxHBT_3.Width = 0.3346457!
        '
        'TextBoxPF_3
        '
        Me.TextBoxPF_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_3.CanGrow = False
        Me.TextBoxPF_3.Height = 0.1968504!
        Me.TextBoxPF_3.Left = 9.607086!
        Me.TextBoxPF_3.MultiLine = False
        Me.TextBoxPF_3.Name = "TextBoxPF_3"
        Me.TextBoxPF_3.OutputFormat = resources.GetString("TextBoxPF_3.OutputFormat")
        Me.TextBoxPF_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPF_3.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxPF_3.Text = "-999.9"
        Me.TextBoxPF_3.Top = 0.0!
        Me.TextBoxPF_3.Width = 0.3346457!
        '
        'TextBoxPB_3
        '
        Me.TextBoxPB_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxPB_3.CanGrow = False
        Me.TextBoxPB_3.Height = 0.1968504!
        Me.TextBoxPB_3.Left = 9.60709!
        Me.TextBoxPB_3.MultiLine = False
        Me.TextBoxPB_3.Name = "TextBoxPB_3"
        Me.TextBoxPB_3.OutputFormat = resources.GetString("TextBoxPB_3.OutputFormat")
        Me.TextBoxPB_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPB_3.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxPB_3.Text = "-999.9"
        Me.TextBoxPB_3.Top = 0.1968504!
        Me.TextBoxPB_3.Width = 0.3346457!
        '
        'TextBoxVFU_3
        '
        Me.TextBoxVFU_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU_3.CanGrow = False
        Me.TextBoxVFU_3.Height = 0.1968504!
        Me.TextBoxVFU_3.Left = 9.941732!
        Me.TextBoxVFU_3.MultiLine = False
        Me.TextBoxVFU_3.Name = "TextBoxVFU_3"
        Me.TextBoxVFU_3.OutputFormat = resources.GetString("TextBoxVFU_3.OutputFormat")
        Me.TextBoxVFU_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFU_3.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxVFU_3.Text = "-999.9"
        Me.TextBoxVFU_3.Top = 0.0!
        Me.TextBoxVFU_3.Width = 0.3346457!
        '
        'TextBoxVFD_3
        '
        Me.TextBoxVFD_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD_3.CanGrow = False
        Me.TextBoxVFD_3.Height = 0.1968504!
        Me.TextBoxVFD_3.Left = 10.27638!
        Me.TextBoxVFD_3.MultiLine = False
        Me.TextBoxVFD_3.Name = "TextBoxVFD_3"
        Me.TextBoxVFD_3.OutputFormat = resources.GetString("TextBoxVFD_3.OutputFormat")
        Me.TextBoxVFD_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFD_3.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxVFD_3.Text = "-999.9"
        Me.TextBoxVFD_3.Top = 0.0!
        Me.TextBoxVFD_3.Width = 0.3346457!
        '
        'TextBoxVBU_3
        '
        Me.TextBoxVBU_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBU_3.CanGrow = False
        Me.TextBoxVBU_3.Height = 0.1968504!
        Me.TextBoxVBU_3.Left = 9.941732!
        Me.TextBoxVBU_3.MultiLine = False
        Me.TextBoxVBU_3.Name = "TextBoxVBU_3"
        Me.TextBoxVBU_3.OutputFormat = resources.GetString("TextBoxVBU_3.OutputFormat")
        Me.TextBoxVBU_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBU_3.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxVBU_3.Text = "-999.9"
        Me.TextBoxVBU_3.Top = 0.1968504!
        Me.TextBoxVBU_3.Width = 0.3346457!
        '
        'TextBoxVBD_3
        '
        Me.TextBoxVBD_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBD_3.CanGrow = False
        Me.TextBoxVBD_3.Height = 0.1968504!
        Me.TextBoxVBD_3.Left = 10.27638!
        Me.TextBoxVBD_3.MultiLine = False
        Me.TextBoxVBD_3.Name = "TextBoxVBD_3"
        Me.TextBoxVBD_3.OutputFormat = resources.GetString("TextBoxVBD_3.OutputFormat")
        Me.TextBoxVBD_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBD_3.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxVBD_3.Text = "-999.9"
        Me.TextBoxVBD_3.Top = 0.1968504!
        Me.TextBoxVBD_3.Width = 0.3346457!
        '
        'TextBoxHFC_4
        '
        Me.TextBoxHFC_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC_4.CanGrow = False
        Me.TextBoxHFC_4.Height = 0.1968504!
        Me.TextBoxHFC_4.Left = 10.61102!
        Me.TextBoxHFC_4.MultiLine = False
        Me.TextBoxHFC_4.Name = "TextBoxHFC_4"
        Me.TextBoxHFC_4.OutputFormat = resources.GetString("TextBoxHFC_4.OutputFormat")
        Me.TextBoxHFC_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFC_4.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxHFC_4.Text = "-999.9"
        Me.TextBoxHFC_4.Top = 8.940697E-08!
        Me.TextBoxHFC_4.Width = 0.3346457!
        '
        'TextBoxHFT_4
        '
        Me.TextBoxHFT_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT_4.CanGrow = False
        Me.TextBoxHFT_4.Height = 0.1968504!
        Me.TextBoxHFT_4.Left = 10.94567!
        Me.TextBoxHFT_4.MultiLine = False
        Me.TextBoxHFT_4.Name = "TextBoxHFT_4"
        Me.TextBoxHFT_4.OutputFormat = resources.GetString("TextBoxHFT_4.OutputFormat")
        Me.TextBoxHFT_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFT_4.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxHFT_4.Text = "-999.9"
        Me.TextBoxHFT_4.Top = 1.490116E-07!
        Me.TextBoxHFT_4.Width = 0.3346457!
        '
        'TextBoxHBC_4
        '
        Me.TextBoxHBC_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBC_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBC_4.CanGrow = False
        Me.TextBoxHBC_4.Height = 0.1968504!
        Me.TextBoxHBC_4.Left = 10.61102!
        Me.TextBoxHBC_4.MultiLine = False
        Me.TextBoxHBC_4.Name = "TextBoxHBC_4"
        Me.TextBoxHBC_4.OutputFormat = resources.GetString("TextBoxHBC_4.OutputFormat")
        Me.TextBoxHBC_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBC_4.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxHBC_4.Text = "-999.9"
        Me.TextBoxHBC_4.Top = 0.1968505!
        Me.TextBoxHBC_4.Width = 0.3346457!
        '
        'TextBoxHBT_4
        '
        Me.TextBoxHBT_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBT_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxHBT_4.CanGrow = False
        Me.TextBoxHBT_4.Height = 0.1968504!
        Me.TextBoxHBT_4.Left = 10.94568!
        Me.TextBoxHBT_4.MultiLine = False
        Me.TextBoxHBT_4.Name = "TextBoxHBT_4"
        Me.TextBoxHBT_4.OutputFormat = resources.GetString("TextBoxHBT_4.OutputFormat")
        Me.TextBoxHBT_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBT_4.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxHBT_4.Text = "-999.9"
        Me.TextBoxHBT_4.Top = 0.1968505!
        Me.TextBoxHBT_4.Width = 0.3346457!
        '
        'TextBoxPF_4
        '
        Me.TextBoxPF_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF_4.CanGrow = False
        Me.TextBoxPF_4.Height = 0.1968504!
        Me.TextBoxPF_4.Left = 11.28032!
        Me.TextBoxPF_4.MultiLine = False
        Me.TextBoxPF_4.Name = "TextBoxPF_4"
        Me.TextBoxPF_4.OutputFormat = resources.GetString("TextBoxPF_4.OutputFormat")
        Me.TextBoxPF_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPF_4.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: right; vertical-align: m" & _
            "iddle; ddo-char-set: 128"
        Me.TextBoxPF_4.Text = "-999.9"
        Me.TextBoxPF_4.Top = 0.0!
        Me.TextBoxPF_4.Width = 0.3346457!

    End Sub

#End Region

End Class
