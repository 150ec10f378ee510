Partial Public Class Z01R04_2V
  Inherits GrapeCity.ActiveReports.SectionReport

  '''<summary>
  '''必要なメソッド - デザイナーによって変更しないでください。
  '''コード エディターを使って変更しないでください。
  '''</summary>
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponentPart4()
    Me.Label6.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig"& _ 
    "n: center; vertical-align: middle; ddo-char-set: 128"
    Me.Label6.Text = "3"
    Me.Label6.Top = 0.3937007!
    Me.Label6.Width = 0.3543307!
    Me.Label7.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label7.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label7.Height = 0.1968504!
    Me.Label7.HyperLink = Nothing
    Me.Label7.Left = 8.622055!
    Me.Label7.Name = "Label7"
    Me.Label7.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig"& _ 
    "n: center; vertical-align: middle; ddo-char-set: 128"
    Me.Label7.Text = "4"
    Me.Label7.Top = 0.3937007!
    Me.Label7.Width = 0.3543307!
    Me.Label8.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label8.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label8.Height = 0.1968504!
    Me.Label8.HyperLink = Nothing
    Me.Label8.Left = 8.976389!
    Me.Label8.Name = "Label8"
    Me.Label8.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig"& _ 
    "n: center; vertical-align: middle; ddo-char-set: 128"
    Me.Label8.Text = "5"
    Me.Label8.Top = 0.3937007!
    Me.Label8.Width = 0.3543307!
    Me.Label12.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label12.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label12.Height = 0.1968504!
    Me.Label12.HyperLink = Nothing
    Me.Label12.Left = 9.330709!
    Me.Label12.Name = "Label12"
    Me.Label12.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig"& _ 
    "n: center; vertical-align: middle; ddo-char-set: 128"
    Me.Label12.Text = "6"
    Me.Label12.Top = 0.3937007!
    Me.Label12.Width = 0.3543307!
    Me.Label56.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label56.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label56.Height = 0.1968504!
    Me.Label56.HyperLink = Nothing
    Me.Label56.Left = 9.685041!
    Me.Label56.Name = "Label56"
    Me.Label56.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig"& _ 
    "n: center; vertical-align: middle; ddo-char-set: 128"
    Me.Label56.Text = "1"
    Me.Label56.Top = 0.3937007!
    Me.Label56.Width = 0.3543307!
    Me.Label57.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label57.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label57.Height = 0.1968504!
    Me.Label57.HyperLink = Nothing
    Me.Label57.Left = 10.03937!
    Me.Label57.Name = "Label57"
    Me.Label57.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig"& _ 
    "n: center; vertical-align: middle; ddo-char-set: 128"
    Me.Label57.Text = "2"
    Me.Label57.Top = 0.3937007!
    Me.Label57.Width = 0.3543307!
    Me.Label58.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label58.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label58.Height = 0.1968504!
    Me.Label58.HyperLink = Nothing
    Me.Label58.Left = 10.3937!
    Me.Label58.Name = "Label58"
    Me.Label58.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig"& _ 
    "n: center; vertical-align: middle; ddo-char-set: 128"
    Me.Label58.Text = "3"
    Me.Label58.Top = 0.3937007!
    Me.Label58.Width = 0.3543307!
    Me.Label59.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label59.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label59.Height = 0.1968504!
    Me.Label59.HyperLink = Nothing
    Me.Label59.Left = 10.74803!
    Me.Label59.Name = "Label59"
    Me.Label59.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig"& _ 
    "n: center; vertical-align: middle; ddo-char-set: 128"
    Me.Label59.Text = "4"
    Me.Label59.Top = 0.3937007!
    Me.Label59.Width = 0.3543307!
    Me.Label60.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label60.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label60.Height = 0.1968504!
    Me.Label60.HyperLink = Nothing
    Me.Label60.Left = 11.10236!
    Me.Label60.Name = "Label60"
    Me.Label60.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig"& _ 
    "n: center; vertical-align: middle; ddo-char-set: 128"
    Me.Label60.Text = "5"
    Me.Label60.Top = 0.3937007!
    Me.Label60.Width = 0.3543307!
    Me.Label13.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label13.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label13.Height = 0.1968504!
    Me.Label13.HyperLink = Nothing
    Me.Label13.Left = 11.45669!
    Me.Label13.Name = "Label13"
    Me.Label13.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig"& _ 
    "n: center; vertical-align: middle; ddo-char-set: 128"
    Me.Label13.Text = "6"
    Me.Label13.Top = 0.3937007!
    Me.Label13.Width = 0.3543307!
    Me.Label62.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label62.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label62.Height = 0.1968504!
    Me.Label62.HyperLink = Nothing
    Me.Label62.Left = 11.81102!
    Me.Label62.Name = "Label62"
    Me.Label62.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig"& _ 
    "n: center; vertical-align: middle; ddo-char-set: 128"
    Me.Label62.Text = "1"
    Me.Label62.Top = 0.3937007!
    Me.Label62.Width = 0.3543307!
    Me.Label63.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label63.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label63.Height = 0.1968504!
    Me.Label63.HyperLink = Nothing
    Me.Label63.Left = 12.16535!
    Me.Label63.Name = "Label63"
    Me.Label63.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig"& _ 
    "n: center; vertical-align: middle; ddo-char-set: 128"
    Me.Label63.Text = "2"
    Me.Label63.Top = 0.3937007!
    Me.Label63.Width = 0.3543307!
    Me.Label64.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label64.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label64.Height = 0.1968504!
    Me.Label64.HyperLink = Nothing
    Me.Label64.Left = 12.51968!
    Me.Label64.Name = "Label64"
    Me.Label64.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig"& _ 
    "n: center; vertical-align: middle; ddo-char-set: 128"
    Me.Label64.Text = "3"
    Me.Label64.Top = 0.3937007!
    Me.Label64.Width = 0.3543307!
    Me.Label65.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label65.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label65.Height = 0.1968504!
    Me.Label65.HyperLink = Nothing
    Me.Label65.Left = 12.87401!
    Me.Label65.Name = "Label65"
    Me.Label65.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig"& _ 
    "n: center; vertical-align: middle; ddo-char-set: 128"
    Me.Label65.Text = "4"
    Me.Label65.Top = 0.3937007!
    Me.Label65.Width = 0.3543307!
    Me.Label66.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label66.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label66.Height = 0.1968504!
    Me.Label66.HyperLink = Nothing
    Me.Label66.Left = 13.22835!
    Me.Label66.Name = "Label66"
    Me.Label66.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig"& _ 
    "n: center; vertical-align: middle; ddo-char-set: 128"
    Me.Label66.Text = "5"
    Me.Label66.Top = 0.3937007!
    Me.Label66.Width = 0.3543307!
    Me.Label14.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label14.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label14.Height = 0.1968504!
    Me.Label14.HyperLink = Nothing
    Me.Label14.Left = 13.58268!
    Me.Label14.Name = "Label14"
    Me.Label14.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig"& _ 
    "n: center; vertical-align: middle; ddo-char-set: 128"
    Me.Label14.Text = "6"
    Me.Label14.Top = 0.3937007!
    Me.Label14.Width = 0.3543307!
    Me.Label80.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label80.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label80.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label80.Height = 0.3937007!
    Me.Label80.HyperLink = Nothing
    Me.Label80.Left = 13.93701!
    Me.Label80.Name = "Label80"
    Me.Label80.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig"& _ 
    "n: center; vertical-align: middle; ddo-char-set: 128"
    Me.Label80.Text = "最大応力 "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[kN]"
    Me.Label80.Top = 0!
    Me.Label80.Width = 0.7480313!
    Me.Label83.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label83.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label83.Height = 0.1968504!
    Me.Label83.HyperLink = Nothing
    Me.Label83.Left = 13.93701!
    Me.Label83.Name = "Label83"
    Me.Label83.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig"& _ 
    "n: center; vertical-align: middle; ddo-char-set: 128"
    Me.Label83.Text = "圧縮"
    Me.Label83.Top = 0.3937007!
    Me.Label83.Width = 0.3740158!
    Me.Label84.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label84.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label84.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.Label84.Height = 0.1968504!
    Me.Label84.HyperLink = Nothing
    Me.Label84.Left = 14.31103!
    Me.Label84.Name = "Label84"
    Me.Label84.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig"& _ 
    "n: center; vertical-align: middle; ddo-char-set: 128"
    Me.Label84.Text = "引張"
    Me.Label84.Top = 0.3937007!
    Me.Label84.Width = 0.3740158!
    '
    'GroupFooter1
    '
    Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxBikou})
    Me.GroupFooter1.Height = 0.8110236!
    Me.GroupFooter1.Name = "GroupFooter1"
    '
    'TextBoxBikou
    '
    Me.TextBoxBikou.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.TextBoxBikou.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.TextBoxBikou.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.TextBoxBikou.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.TextBoxBikou.CanGrow = False
    Me.TextBoxBikou.Height = 0.7480315!
    Me.TextBoxBikou.Left = 0.07874016!
    Me.TextBoxBikou.Name = "TextBoxBikou"
    Me.TextBoxBikou.Padding = New GrapeCity.ActiveReports.PaddingEx(5, 5, 0, 0)
    Me.TextBoxBikou.Style = "font-family: メイリオ; font-size: 6.75pt; text-align: left; vertical-align: top; "& _ 
    "ddo-char-set: 128"
    Me.TextBoxBikou.Text = "備考"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"＜ 集計方法 ＞   [ 若番 圧縮 ] = HFC + PFC + VFC     　[ 老番 圧縮 ] = " & _ 
        "HBC + PBC + VBC"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"　                    "& _ 
        "[ 若番 引張 ] = HFT + PFT + VFT        [ 老番 引張 ] = HBT + PBT + VBT"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&""&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&""
    Me.TextBoxBikou.Top = 0!
    Me.TextBoxBikou.Width = 14.6063!
    '
    'GroupHeader2
    '
    Me.GroupHeader2.CanGrow = False
    Me.GroupHeader2.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxShubetsuKbName})
    Me.GroupHeader2.DataField = "ShubetsuKb"
    Me.GroupHeader2.Height = 0.1968504!
    Me.GroupHeader2.Name = "GroupHeader2"
    Me.GroupHeader2.RepeatStyle = GrapeCity.ActiveReports.SectionReportModel.RepeatStyle.OnPageIncludingGroupHeader
    Me.GroupHeader2.UnderlayNext = True
    '
    'TextBoxShubetsuKbName
    '
    Me.TextBoxShubetsuKbName.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.TextBoxShubetsuKbName.CanGrow = False
    Me.TextBoxShubetsuKbName.Height = 0.1968504!
    Me.TextBoxShubetsuKbName.Left = 0.07874016!
    Me.TextBoxShubetsuKbName.MultiLine = False
    Me.TextBoxShubetsuKbName.Name = "TextBoxShubetsuKbName"
    Me.TextBoxShubetsuKbName.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
    Me.TextBoxShubetsuKbName.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: center; vertical-align: mi"& _ 
    "ddle; ddo-char-set: 128"
    Me.TextBoxShubetsuKbName.Text = "主材"
    Me.TextBoxShubetsuKbName.Top = 0!
    Me.TextBoxShubetsuKbName.Width = 0.4330709!
    '
    'GroupFooter2
    '
    Me.GroupFooter2.Height = 0!
    Me.GroupFooter2.Name = "GroupFooter2"
    '
    'Z01R04_2V
    '
    Me.MasterReport = False
    Me.PageSettings.DefaultPaperSize = False
    Me.PageSettings.Margins.Bottom = 0.3937008!
    Me.PageSettings.Margins.Left = 0.3937008!
    Me.PageSettings.Margins.Right = 0.3937008!
    Me.PageSettings.Margins.Top = 0.3937008!
    Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
    Me.PageSettings.PaperHeight = 16.53543!
    Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A3
    Me.PageSettings.PaperWidth = 11.69291!
    Me.PrintWidth = 15.73958!
    Me.Sections.Add(Me.PageHeader)
    Me.Sections.Add(Me.GroupHeader1)
    Me.Sections.Add(Me.GroupHeader2)
    Me.Sections.Add(Me.Detail)
    Me.Sections.Add(Me.GroupFooter2)
    Me.Sections.Add(Me.GroupFooter1)
    Me.Sections.Add(Me.PageFooter)
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; color: Black; fo"& _ 
            "nt-family: ""ＭＳ ゴシック""; ddo-char-set: 186; font-size: 8pt", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; font-family: ""MS UI Gothic""; ddo-char-set: 1"& _ 
            "28", "Heading1", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold; font-style: inherit; font-family: ""MS UI Gothi"& _ 
            "c""; ddo-char-set: 128", "Heading2", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold; ddo-char-set: 128", "Heading3", "Normal"))
    CType(Me.LabelReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxKentouKasho, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxPutDateTime, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LabelSubTitle1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxDummy1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxBuzaiNo, System.ComponentModel.ISupportInitialize).EndInit()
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
    CType(Me.TextBoxPFC_1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxPFC_2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxPFC_3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxPFC_4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxPFC_5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxPBC_1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxPBC_2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxPBC_3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxPBC_4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxPBC_5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxPFC_6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxPBC_6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxPFT_1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxPFT_2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxPFT_3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxPFT_4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxPFT_5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxPBT_1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxPBT_2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxPBT_3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxPBT_4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxPBT_5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxPFT_6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxPBT_6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxVFC_1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxVBC_1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxVFC_2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxVFC_3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxVFC_4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxVFC_5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxVBC_2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxVBC_3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxVBC_4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxVBC_5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxVFC_6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxVBC_6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxVFT_1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxVFT_2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxVFT_3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxVFT_4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxVFT_5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxVBT_1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxVBT_2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxVBT_3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxVBT_4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxVBT_5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxVFT_6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxVBT_6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxSum_1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxSum_2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxSum_3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxSum_4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxPageNo, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label38, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label49, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label55, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label61, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label33, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label34, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label35, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label36, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label50, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label51, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label52, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label53, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label54, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label56, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label57, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label58, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label59, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label60, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label62, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label63, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label64, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label65, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label66, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label80, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label83, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label84, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxBikou, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBoxShubetsuKbName, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

  End Sub

End Class
