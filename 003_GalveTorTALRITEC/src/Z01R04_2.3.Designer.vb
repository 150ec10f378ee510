Partial Public Class Z01R04_2
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    '''     InitializeComponent
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Z01R04_2))

        Me.TextBoxVFC_6.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxVFC_6.Text = "-999.9"
        Me.TextBoxVFC_6.Top = 0.0!
        Me.TextBoxVFC_6.Width = 0.354331!
        Me.TextBoxVBC_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBC_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBC_6.CanGrow = False
        Me.TextBoxVBC_6.Height = 0.1968504!
        Me.TextBoxVBC_6.Left = 11.45669!
        Me.TextBoxVBC_6.MultiLine = False
        Me.TextBoxVBC_6.Name = "TextBoxVBC_6"
        Me.TextBoxVBC_6.OutputFormat = resources.GetString("TextBoxVBC_6.OutputFormat")
        Me.TextBoxVBC_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBC_6.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo-char-" &
        "set: 128"
        Me.TextBoxVBC_6.Text = "-999.9"
        Me.TextBoxVBC_6.Top = 0.1968504!
        Me.TextBoxVBC_6.Width = 0.354332!
        Me.TextBoxVFT_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFT_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFT_1.CanGrow = False
        Me.TextBoxVFT_1.Height = 0.1968504!
        Me.TextBoxVFT_1.Left = 11.81103!
        Me.TextBoxVFT_1.MultiLine = False
        Me.TextBoxVFT_1.Name = "TextBoxVFT_1"
        Me.TextBoxVFT_1.OutputFormat = resources.GetString("TextBoxVFT_1.OutputFormat")
        Me.TextBoxVFT_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFT_1.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo-char-" &
        "set: 128"
        Me.TextBoxVFT_1.Text = "-999.9"
        Me.TextBoxVFT_1.Top = 0.0!
        Me.TextBoxVFT_1.Width = 0.354331!
        Me.TextBoxVFT_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFT_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFT_2.CanGrow = False
        Me.TextBoxVFT_2.Height = 0.1968504!
        Me.TextBoxVFT_2.Left = 12.16536!
        Me.TextBoxVFT_2.MultiLine = False
        Me.TextBoxVFT_2.Name = "TextBoxVFT_2"
        Me.TextBoxVFT_2.OutputFormat = resources.GetString("TextBoxVFT_2.OutputFormat")
        Me.TextBoxVFT_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFT_2.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo-char-" &
        "set: 128"
        Me.TextBoxVFT_2.Text = "-999.9"
        Me.TextBoxVFT_2.Top = 0.0!
        Me.TextBoxVFT_2.Width = 0.354331!
        Me.TextBoxVFT_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFT_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFT_3.CanGrow = False
        Me.TextBoxVFT_3.Height = 0.1968504!
        Me.TextBoxVFT_3.Left = 12.51969!
        Me.TextBoxVFT_3.MultiLine = False
        Me.TextBoxVFT_3.Name = "TextBoxVFT_3"
        Me.TextBoxVFT_3.OutputFormat = resources.GetString("TextBoxVFT_3.OutputFormat")
        Me.TextBoxVFT_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFT_3.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo-char-" &
        "set: 128"
        Me.TextBoxVFT_3.Text = "-999.9"
        Me.TextBoxVFT_3.Top = 0.0!
        Me.TextBoxVFT_3.Width = 0.3543301!
        Me.TextBoxVFT_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFT_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFT_4.CanGrow = False
        Me.TextBoxVFT_4.Height = 0.1968504!
        Me.TextBoxVFT_4.Left = 12.87401!
        Me.TextBoxVFT_4.MultiLine = False
        Me.TextBoxVFT_4.Name = "TextBoxVFT_4"
        Me.TextBoxVFT_4.OutputFormat = resources.GetString("TextBoxVFT_4.OutputFormat")
        Me.TextBoxVFT_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFT_4.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo-char-" &
        "set: 128"
        Me.TextBoxVFT_4.Text = "-999.9"
        Me.TextBoxVFT_4.Top = 0.0!
        Me.TextBoxVFT_4.Width = 0.354332!
        Me.TextBoxVFT_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFT_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFT_5.CanGrow = False
        Me.TextBoxVFT_5.Height = 0.1968504!
        Me.TextBoxVFT_5.Left = 13.22835!
        Me.TextBoxVFT_5.MultiLine = False
        Me.TextBoxVFT_5.Name = "TextBoxVFT_5"
        Me.TextBoxVFT_5.OutputFormat = resources.GetString("TextBoxVFT_5.OutputFormat")
        Me.TextBoxVFT_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFT_5.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo-char-" &
        "set: 128"
        Me.TextBoxVFT_5.Text = "-999.9"
        Me.TextBoxVFT_5.Top = 0.0!
        Me.TextBoxVFT_5.Width = 0.3543301!
        Me.TextBoxVBT_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBT_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBT_1.CanGrow = False
        Me.TextBoxVBT_1.Height = 0.1968504!
        Me.TextBoxVBT_1.Left = 11.81103!
        Me.TextBoxVBT_1.MultiLine = False
        Me.TextBoxVBT_1.Name = "TextBoxVBT_1"
        Me.TextBoxVBT_1.OutputFormat = resources.GetString("TextBoxVBT_1.OutputFormat")
        Me.TextBoxVBT_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBT_1.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo-char-" &
        "set: 128"
        Me.TextBoxVBT_1.Text = "-999.9"
        Me.TextBoxVBT_1.Top = 0.1968504!
        Me.TextBoxVBT_1.Width = 0.3543301!
        Me.TextBoxVBT_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBT_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBT_2.CanGrow = False
        Me.TextBoxVBT_2.Height = 0.1968504!
        Me.TextBoxVBT_2.Left = 12.16536!
        Me.TextBoxVBT_2.MultiLine = False
        Me.TextBoxVBT_2.Name = "TextBoxVBT_2"
        Me.TextBoxVBT_2.OutputFormat = resources.GetString("TextBoxVBT_2.OutputFormat")
        Me.TextBoxVBT_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBT_2.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo-char-" &
        "set: 128"
        Me.TextBoxVBT_2.Text = "-999.9"
        Me.TextBoxVBT_2.Top = 0.1968504!
        Me.TextBoxVBT_2.Width = 0.354332!
        Me.TextBoxVBT_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBT_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBT_3.CanGrow = False
        Me.TextBoxVBT_3.Height = 0.1968504!
        Me.TextBoxVBT_3.Left = 12.51969!
        Me.TextBoxVBT_3.MultiLine = False
        Me.TextBoxVBT_3.Name = "TextBoxVBT_3"
        Me.TextBoxVBT_3.OutputFormat = resources.GetString("TextBoxVBT_3.OutputFormat")
        Me.TextBoxVBT_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBT_3.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo-char-" &
        "set: 128"
        Me.TextBoxVBT_3.Text = "-999.9"
        Me.TextBoxVBT_3.Top = 0.1968504!
        Me.TextBoxVBT_3.Width = 0.354332!
        Me.TextBoxVBT_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBT_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBT_4.CanGrow = False
        Me.TextBoxVBT_4.Height = 0.1968504!
        Me.TextBoxVBT_4.Left = 12.87401!
        Me.TextBoxVBT_4.MultiLine = False
        Me.TextBoxVBT_4.Name = "TextBoxVBT_4"
        Me.TextBoxVBT_4.OutputFormat = resources.GetString("TextBoxVBT_4.OutputFormat")
        Me.TextBoxVBT_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBT_4.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo-char-" &
        "set: 128"
        Me.TextBoxVBT_4.Text = "-999.9"
        Me.TextBoxVBT_4.Top = 0.1968504!
        Me.TextBoxVBT_4.Width = 0.3543301!
        Me.TextBoxVBT_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBT_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBT_5.CanGrow = False
        Me.TextBoxVBT_5.Height = 0.1968504!
        Me.TextBoxVBT_5.Left = 13.22834!
        Me.TextBoxVBT_5.MultiLine = False
        Me.TextBoxVBT_5.Name = "TextBoxVBT_5"
        Me.TextBoxVBT_5.OutputFormat = resources.GetString("TextBoxVBT_5.OutputFormat")
        Me.TextBoxVBT_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBT_5.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo-char-" &
        "set: 128"
        Me.TextBoxVBT_5.Text = "-999.9"
        Me.TextBoxVBT_5.Top = 0.1968504!
        Me.TextBoxVBT_5.Width = 0.354332!
        Me.TextBoxVFT_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFT_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFT_6.CanGrow = False
        Me.TextBoxVFT_6.Height = 0.1968504!
        Me.TextBoxVFT_6.Left = 13.58268!
        Me.TextBoxVFT_6.MultiLine = False
        Me.TextBoxVFT_6.Name = "TextBoxVFT_6"
        Me.TextBoxVFT_6.OutputFormat = resources.GetString("TextBoxVFT_6.OutputFormat")
        Me.TextBoxVFT_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFT_6.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo-char-" &
        "set: 128"
        Me.TextBoxVFT_6.Text = "-999.9"
        Me.TextBoxVFT_6.Top = 0.0!
        Me.TextBoxVFT_6.Width = 0.3543301!
        Me.TextBoxVBT_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBT_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxVBT_6.CanGrow = False
        Me.TextBoxVBT_6.Height = 0.1968504!
        Me.TextBoxVBT_6.Left = 13.58267!
        Me.TextBoxVBT_6.MultiLine = False
        Me.TextBoxVBT_6.Name = "TextBoxVBT_6"
        Me.TextBoxVBT_6.OutputFormat = resources.GetString("TextBoxVBT_6.OutputFormat")
        Me.TextBoxVBT_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBT_6.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical-align: middle; ddo-char-" &
        "set: 128"
        Me.TextBoxVBT_6.Text = "-999.9"
        Me.TextBoxVBT_6.Top = 0.1968504!
        Me.TextBoxVBT_6.Width = 0.354332!
        Me.TextBoxSum_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSum_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSum_1.CanGrow = False
        Me.TextBoxSum_1.Height = 0.1968504!
        Me.TextBoxSum_1.Left = 13.937!
        Me.TextBoxSum_1.MultiLine = False
        Me.TextBoxSum_1.Name = "TextBoxSum_1"
        Me.TextBoxSum_1.OutputFormat = resources.GetString("TextBoxSum_1.OutputFormat")
        Me.TextBoxSum_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxSum_1.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical" &
        "-align: middle; ddo-char-set: 128"
        Me.TextBoxSum_1.Text = "-999.9"
        Me.TextBoxSum_1.Top = 0.0!
        Me.TextBoxSum_1.Width = 0.3740177!
        Me.TextBoxSum_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSum_2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSum_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSum_2.CanGrow = False
        Me.TextBoxSum_2.Height = 0.1968504!
        Me.TextBoxSum_2.Left = 14.31102!
        Me.TextBoxSum_2.MultiLine = False
        Me.TextBoxSum_2.Name = "TextBoxSum_2"
        Me.TextBoxSum_2.OutputFormat = resources.GetString("TextBoxSum_2.OutputFormat")
        Me.TextBoxSum_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxSum_2.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical" &
        "-align: middle; ddo-char-set: 128"
        Me.TextBoxSum_2.Text = "-999.9"
        Me.TextBoxSum_2.Top = 0.0!
        Me.TextBoxSum_2.Width = 0.3740177!
        Me.TextBoxSum_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSum_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxSum_3.CanGrow = False
        Me.TextBoxSum_3.Height = 0.1968504!
        Me.TextBoxSum_3.Left = 13.937!
        Me.TextBoxSum_3.MultiLine = False
        Me.TextBoxSum_3.Name = "TextBoxSum_3"
        Me.TextBoxSum_3.OutputFormat = resources.GetString("TextBoxSum_3.OutputFormat")
        Me.TextBoxSum_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxSum_3.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical" &
        "-align: middle; ddo-char-set: 128"
        Me.TextBoxSum_3.Text = "-999.9"
        Me.TextBoxSum_3.Top = 0.1968504!
        Me.TextBoxSum_3.Width = 0.3740177!
        Me.TextBoxSum_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSum_4.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxSum_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxSum_4.CanGrow = False
        Me.TextBoxSum_4.Height = 0.1968504!
        Me.TextBoxSum_4.Left = 14.31102!
        Me.TextBoxSum_4.MultiLine = False
        Me.TextBoxSum_4.Name = "TextBoxSum_4"
        Me.TextBoxSum_4.OutputFormat = resources.GetString("TextBoxSum_4.OutputFormat")
        Me.TextBoxSum_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxSum_4.Style = "background-color: Ivory; font-family: ＭＳ ゴシック; font-size: 6pt; text-align: right; vertical" &
        "-align: middle; ddo-char-set: 128"
        Me.TextBoxSum_4.Text = "-999.9"
        Me.TextBoxSum_4.Top = 0.1968504!
        Me.TextBoxSum_4.Width = 0.3740177!
        Me.TextBoxShubetsuKbName.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxShubetsuKbName.CanGrow = False
        Me.TextBoxShubetsuKbName.Height = 0.1968504!
        Me.TextBoxShubetsuKbName.Left = 0.07874016!
        Me.TextBoxShubetsuKbName.MultiLine = False
        Me.TextBoxShubetsuKbName.Name = "TextBoxShubetsuKbName"
        Me.TextBoxShubetsuKbName.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxShubetsuKbName.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: center; vertical-align: middle; ddo-cha" &
        "r-set: 128"
        Me.TextBoxShubetsuKbName.Text = "主材"
        Me.TextBoxShubetsuKbName.Top = 0.0!
        Me.TextBoxShubetsuKbName.Width = 0.4330709!
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxPageNo})
        Me.PageFooter.Name = "PageFooter"
        Me.TextBoxPageNo.CanGrow = False
        Me.TextBoxPageNo.Height = 0.1968504!
        Me.TextBoxPageNo.Left = 15.27559!
        Me.TextBoxPageNo.Name = "TextBoxPageNo"
        Me.TextBoxPageNo.Style = "text-align: right; vertical-align: middle"
        Me.TextBoxPageNo.Text = "99"
        Me.TextBoxPageNo.Top = 0.0!
        Me.TextBoxPageNo.Width = 0.3937007!
        Me.GroupHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label2, Me.Label25, Me.Label23, Me.Label38, Me.Label22, Me.Label26, Me.Label27, Me.Label28, Me.Label29, Me.Label30, Me.Label31, Me.Label49, Me.Label3, Me.Label55, Me.Label61, Me.Label9, Me.Label32, Me.Label33, Me.Label34, Me.Label35, Me.Label36, Me.Label10, Me.Label50, Me.Label51, Me.Label52, Me.Label53, Me.Label54, Me.Label11, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label12, Me.Label56, Me.Label57, Me.Label58, Me.Label59, Me.Label60, Me.Label13, Me.Label62, Me.Label63, Me.Label64, Me.Label65, Me.Label66, Me.Label14, Me.Label80, Me.Label83, Me.Label84})
        Me.GroupHeader1.Height = 0.5905512!
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.Label2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Height = 0.1968504!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.07874016!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label2.Text = "検討位置"
        Me.Label2.Top = 8.881784E-16!
        Me.Label2.Width = 0.8267716!
        Me.Label25.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label25.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label25.Height = 0.3937008!
        Me.Label25.HyperLink = Nothing
        Me.Label25.Left = 0.07874016!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label25.Text = "種別"
        Me.Label25.Top = 0.1968504!
        Me.Label25.Width = 0.4330709!
        Me.Label23.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label23.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label23.Height = 0.3937008!
        Me.Label23.HyperLink = Nothing
        Me.Label23.Left = 0.5118111!
        Me.Label23.Name = "Label23"
        Me.Label23.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label23.Text = "符" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "号"
        Me.Label23.Top = 0.1968504!
        Me.Label23.Width = 0.3937008!
        Me.Label38.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label38.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label38.Height = 0.5905512!
        Me.Label38.HyperLink = Nothing
        Me.Label38.Left = 0.9055119!
        Me.Label38.Name = "Label38"
        Me.Label38.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label38.Text = "位" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "置"
        Me.Label38.Top = 0.0!
        Me.Label38.Width = 0.2755905!
        Me.Label22.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label22.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label22.Height = 0.3937008!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 1.181103!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label22.Text = "水平横荷重 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "HC [kN]"
        Me.Label22.Top = 0.0!
        Me.Label22.Width = 2.125984!
        Me.Label26.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label26.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label26.Height = 0.1968504!
        Me.Label26.HyperLink = Nothing
        Me.Label26.Left = 1.181103!
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label26.Text = "1"
        Me.Label26.Top = 0.3937008!
        Me.Label26.Width = 0.3543307!
        Me.Label27.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label27.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label27.Height = 0.1968504!
        Me.Label27.HyperLink = Nothing
        Me.Label27.Left = 1.535434!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label27.Text = "2"
        Me.Label27.Top = 0.3937008!
        Me.Label27.Width = 0.3543316!
        Me.Label28.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label28.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label28.Height = 0.1968504!
        Me.Label28.HyperLink = Nothing
        Me.Label28.Left = 1.889764!
        Me.Label28.Name = "Label28"
        Me.Label28.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label28.Text = "3"
        Me.Label28.Top = 0.3937008!
        Me.Label28.Width = 0.3543307!
        Me.Label29.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label29.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label29.Height = 0.1968504!
        Me.Label29.HyperLink = Nothing
        Me.Label29.Left = 2.244095!
        Me.Label29.Name = "Label29"
        Me.Label29.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label29.Text = "4"
        Me.Label29.Top = 0.3937008!
        Me.Label29.Width = 0.3543307!
        Me.Label30.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label30.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label30.Height = 0.1968504!
        Me.Label30.HyperLink = Nothing
        Me.Label30.Left = 2.598425!
        Me.Label30.Name = "Label30"
        Me.Label30.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label30.Text = "5"
        Me.Label30.Top = 0.3937008!
        Me.Label30.Width = 0.3543307!
        Me.Label31.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label31.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label31.Height = 0.3937008!
        Me.Label31.HyperLink = Nothing
        Me.Label31.Left = 3.307087!
        Me.Label31.Name = "Label31"
        Me.Label31.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label31.Text = "水平横荷重 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "HT [kN]"
        Me.Label31.Top = 0.0!
        Me.Label31.Width = 2.125984!
        Me.Label49.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label49.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label49.Height = 0.3937008!
        Me.Label49.HyperLink = Nothing
        Me.Label49.Left = 5.433071!
        Me.Label49.Name = "Label49"
        Me.Label49.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label49.Text = "水平縦荷重 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "APC [kN]"
        Me.Label49.Top = 0.0!
        Me.Label49.Width = 2.125984!
        Me.Label3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Height = 0.3937008!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 7.559056!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label3.Text = "水平縦荷重 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "APT [kN]"
        Me.Label3.Top = 0.0!
        Me.Label3.Width = 2.125984!
        Me.Label55.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label55.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label55.Height = 0.3937008!
        Me.Label55.HyperLink = Nothing
        Me.Label55.Left = 9.68504!
        Me.Label55.Name = "Label55"
        Me.Label55.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label55.Text = "垂直荷重 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VC [kN]"
        Me.Label55.Top = 0.0!
        Me.Label55.Width = 2.125984!
        Me.Label61.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label61.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label61.Height = 0.3937008!
        Me.Label61.HyperLink = Nothing
        Me.Label61.Left = 11.81102!
        Me.Label61.Name = "Label61"
        Me.Label61.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label61.Text = "垂直荷重 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VT [kN]"
        Me.Label61.Top = 0.0!
        Me.Label61.Width = 2.125984!
        Me.Label9.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label9.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label9.Height = 0.1968504!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 2.952756!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label9.Text = "6"
        Me.Label9.Top = 0.3937008!
        Me.Label9.Width = 0.3543307!
        Me.Label32.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label32.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label32.Height = 0.1968504!
        Me.Label32.HyperLink = Nothing
        Me.Label32.Left = 3.307087!
        Me.Label32.Name = "Label32"
        Me.Label32.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label32.Text = "1"
        Me.Label32.Top = 0.3937008!
        Me.Label32.Width = 0.3543307!
        Me.Label33.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label33.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label33.Height = 0.1968504!
        Me.Label33.HyperLink = Nothing
        Me.Label33.Left = 3.661417!
        Me.Label33.Name = "Label33"
        Me.Label33.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label33.Text = "2"
        Me.Label33.Top = 0.3937008!
        Me.Label33.Width = 0.3543307!
        Me.Label34.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label34.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label34.Height = 0.1968504!
        Me.Label34.HyperLink = Nothing
        Me.Label34.Left = 4.015749!
        Me.Label34.Name = "Label34"
        Me.Label34.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label34.Text = "3"
        Me.Label34.Top = 0.3937008!
        Me.Label34.Width = 0.3543307!
        Me.Label35.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label35.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label35.Height = 0.1968504!
        Me.Label35.HyperLink = Nothing
        Me.Label35.Left = 4.370079!
        Me.Label35.Name = "Label35"
        Me.Label35.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label35.Text = "4"
        Me.Label35.Top = 0.3937008!
        Me.Label35.Width = 0.3543307!
        Me.Label36.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label36.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label36.Height = 0.1968504!
        Me.Label36.HyperLink = Nothing
        Me.Label36.Left = 4.724411!
        Me.Label36.Name = "Label36"
        Me.Label36.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label36.Text = "5"
        Me.Label36.Top = 0.3937008!
        Me.Label36.Width = 0.3543307!
        Me.Label10.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Height = 0.1968504!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 5.078741!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label10.Text = "6"
        Me.Label10.Top = 0.3937008!
        Me.Label10.Width = 0.3543307!
        Me.Label50.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label50.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label50.Height = 0.1968504!
        Me.Label50.HyperLink = Nothing
        Me.Label50.Left = 5.433071!
        Me.Label50.Name = "Label50"
        Me.Label50.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label50.Text = "1"
        Me.Label50.Top = 0.3937008!
        Me.Label50.Width = 0.3543307!
        Me.Label51.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label51.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label51.Height = 0.1968504!
        Me.Label51.HyperLink = Nothing
        Me.Label51.Left = 5.787411!
        Me.Label51.Name = "Label51"
        Me.Label51.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label51.Text = "2"
        Me.Label51.Top = 0.3937008!
        Me.Label51.Width = 0.3543307!
        Me.Label52.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label52.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label52.Height = 0.1968504!
        Me.Label52.HyperLink = Nothing
        Me.Label52.Left = 6.141741!
        Me.Label52.Name = "Label52"
        Me.Label52.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label52.Text = "3"
        Me.Label52.Top = 0.3937008!
        Me.Label52.Width = 0.3543307!
        Me.Label53.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label53.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label53.Height = 0.1968504!
        Me.Label53.HyperLink = Nothing
        Me.Label53.Left = 6.496071!
        Me.Label53.Name = "Label53"
        Me.Label53.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label53.Text = "4"
        Me.Label53.Top = 0.3937008!
        Me.Label53.Width = 0.3543307!
        Me.Label54.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label54.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label54.Height = 0.1968504!
        Me.Label54.HyperLink = Nothing
        Me.Label54.Left = 6.850402!
        Me.Label54.Name = "Label54"
        Me.Label54.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label54.Text = "5"
        Me.Label54.Top = 0.3937008!
        Me.Label54.Width = 0.3543307!
        Me.Label11.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label11.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label11.Height = 0.1968504!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 7.204725!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label11.Text = "6"
        Me.Label11.Top = 0.3937008!
        Me.Label11.Width = 0.3543307!
        Me.Label4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Height = 0.1968504!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 7.559056!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align: c" &
        "enter; vertical-align: middle; ddo-char-set: 128"
        Me.Label4.Text = "1"
        Me.Label4.Top = 0.3937008!
        Me.Label4.Width = 0.3543307!
        Me.Label5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Height = 0.1968504!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 7.913396!
        Me.Label5.Name = "Label5"
    End Sub

End Class
