Partial Public Class Z01R07_2_1
    Inherits GrapeCity.ActiveReports.SectionReport

    '''<summary>
    '''コンポーネント デザイナーに必要な初期化処理
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.Label39.Text = "PC"
        Me.Label39.Top = 0.4330709!
        Me.Label39.Width = 0.3543307!
        Me.Label40.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label40.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label40.Height = 0.1968504!
        Me.Label40.HyperLink = Nothing
        Me.Label40.Left = 8.070866!
        Me.Label40.Name = "Label40"
        Me.Label40.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label40.Text = "PT"
        Me.Label40.Top = 0.4330709!
        Me.Label40.Width = 0.3543307!
        Me.Label41.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label41.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label41.Height = 0.1968504!
        Me.Label41.HyperLink = Nothing
        Me.Label41.Left = 8.425198!
        Me.Label41.Name = "Label41"
        Me.Label41.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label41.Text = "AV"
        Me.Label41.Top = 0.2362205!
        Me.Label41.Width = 0.7086611!
        Me.Label42.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label42.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label42.Height = 0.1968504!
        Me.Label42.HyperLink = Nothing
        Me.Label42.Left = 8.425198!
        Me.Label42.Name = "Label42"
        Me.Label42.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label42.Text = "VC"
        Me.Label42.Top = 0.433071!
        Me.Label42.Width = 0.3543307!
        Me.Label43.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label43.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label43.Height = 0.1968504!
        Me.Label43.HyperLink = Nothing
        Me.Label43.Left = 8.77953!
        Me.Label43.Name = "Label43"
        Me.Label43.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label43.Text = "VT"
        Me.Label43.Top = 0.433071!
        Me.Label43.Width = 0.3543307!
        Me.Label44.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label44.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label44.Height = 0.1968504!
        Me.Label44.HyperLink = Nothing
        Me.Label44.Left = 9.133859!
        Me.Label44.Name = "Label44"
        Me.Label44.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label44.Text = "荷重点 5 [kN]"
        Me.Label44.Top = 0.03937008!
        Me.Label44.Width = 2.125984!
        Me.Label45.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label45.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label45.Height = 0.1968504!
        Me.Label45.HyperLink = Nothing
        Me.Label45.Left = 9.133859!
        Me.Label45.Name = "Label45"
        Me.Label45.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label45.Text = "AH"
        Me.Label45.Top = 0.2362205!
        Me.Label45.Width = 0.7086604!
        Me.Label46.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label46.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label46.Height = 0.1968504!
        Me.Label46.HyperLink = Nothing
        Me.Label46.Left = 9.133859!
        Me.Label46.Name = "Label46"
        Me.Label46.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label46.Text = "HC"
        Me.Label46.Top = 0.4330707!
        Me.Label46.Width = 0.3543307!
        Me.Label47.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label47.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label47.Height = 0.1968504!
        Me.Label47.HyperLink = Nothing
        Me.Label47.Left = 9.488192!
        Me.Label47.Name = "Label47"
        Me.Label47.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label47.Text = "HT"
        Me.Label47.Top = 0.4330707!
        Me.Label47.Width = 0.3543307!
        Me.Label48.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label48.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label48.Height = 0.1968504!
        Me.Label48.HyperLink = Nothing
        Me.Label48.Left = 9.842525!
        Me.Label48.Name = "Label48"
        Me.Label48.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label48.Text = "AP"
        Me.Label48.Top = 0.2362205!
        Me.Label48.Width = 0.7086618!
        Me.Label49.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label49.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label49.Height = 0.1968504!
        Me.Label49.HyperLink = Nothing
        Me.Label49.Left = 9.842525!
        Me.Label49.Name = "Label49"
        Me.Label49.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label49.Text = "PC"
        Me.Label49.Top = 0.4330709!
        Me.Label49.Width = 0.3543307!
        Me.Label50.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label50.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label50.Height = 0.1968504!
        Me.Label50.HyperLink = Nothing
        Me.Label50.Left = 10.19685!
        Me.Label50.Name = "Label50"
        Me.Label50.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label50.Text = "PT"
        Me.Label50.Top = 0.4330709!
        Me.Label50.Width = 0.3543307!
        Me.Label51.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label51.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label51.Height = 0.1968504!
        Me.Label51.HyperLink = Nothing
        Me.Label51.Left = 10.55118!
        Me.Label51.Name = "Label51"
        Me.Label51.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label51.Text = "AV"
        Me.Label51.Top = 0.2362205!
        Me.Label51.Width = 0.7086611!
        Me.Label52.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label52.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label52.Height = 0.1968504!
        Me.Label52.HyperLink = Nothing
        Me.Label52.Left = 10.55118!
        Me.Label52.Name = "Label52"
        Me.Label52.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label52.Text = "VC"
        Me.Label52.Top = 0.433071!
        Me.Label52.Width = 0.3543307!
        Me.Label53.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label53.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label53.Height = 0.1968504!
        Me.Label53.HyperLink = Nothing
        Me.Label53.Left = 10.90551!
        Me.Label53.Name = "Label53"
        Me.Label53.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label53.Text = "VT"
        Me.Label53.Top = 0.433071!
        Me.Label53.Width = 0.3543307!
        Me.Label55.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label55.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label55.Height = 0.1968504!
        Me.Label55.HyperLink = Nothing
        Me.Label55.Left = 11.25984!
        Me.Label55.Name = "Label55"
        Me.Label55.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label55.Text = "荷重点 6 [kN]"
        Me.Label55.Top = 0.03937008!
        Me.Label55.Width = 2.125984!
        Me.Label56.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label56.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label56.Height = 0.1968504!
        Me.Label56.HyperLink = Nothing
        Me.Label56.Left = 11.25984!
        Me.Label56.Name = "Label56"
        Me.Label56.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label56.Text = "AH"
        Me.Label56.Top = 0.2362205!
        Me.Label56.Width = 0.7086604!
        Me.Label57.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label57.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label57.Height = 0.1968504!
        Me.Label57.HyperLink = Nothing
        Me.Label57.Left = 11.25984!
        Me.Label57.Name = "Label57"
        Me.Label57.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label57.Text = "HC"
        Me.Label57.Top = 0.4330707!
        Me.Label57.Width = 0.3543307!
        Me.Label58.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label58.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label58.Height = 0.1968504!
        Me.Label58.HyperLink = Nothing
        Me.Label58.Left = 11.61418!
        Me.Label58.Name = "Label58"
        Me.Label58.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label58.Text = "HT"
        Me.Label58.Top = 0.4330707!
        Me.Label58.Width = 0.3543307!
        Me.Label59.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label59.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label59.Height = 0.1968504!
        Me.Label59.HyperLink = Nothing
        Me.Label59.Left = 11.96851!
        Me.Label59.Name = "Label59"
        Me.Label59.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label59.Text = "AP"
        Me.Label59.Top = 0.2362205!
        Me.Label59.Width = 0.7086618!
        Me.Label60.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label60.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label60.Height = 0.1968504!
        Me.Label60.HyperLink = Nothing
        Me.Label60.Left = 11.96851!
        Me.Label60.Name = "Label60"
        Me.Label60.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label60.Text = "PC"
        Me.Label60.Top = 0.4330709!
        Me.Label60.Width = 0.3543307!
        Me.Label61.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label61.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label61.Height = 0.1968504!
        Me.Label61.HyperLink = Nothing
        Me.Label61.Left = 12.32283!
        Me.Label61.Name = "Label61"
        Me.Label61.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label61.Text = "PT"
        Me.Label61.Top = 0.4330709!
        Me.Label61.Width = 0.3543307!
        Me.Label62.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label62.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label62.Height = 0.1968504!
        Me.Label62.HyperLink = Nothing
        Me.Label62.Left = 12.67716!
        Me.Label62.Name = "Label62"
        Me.Label62.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label62.Text = "AV"
        Me.Label62.Top = 0.2362205!
        Me.Label62.Width = 0.7086611!
        Me.Label63.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label63.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label63.Height = 0.1968504!
        Me.Label63.HyperLink = Nothing
        Me.Label63.Left = 12.67716!
        Me.Label63.Name = "Label63"
        Me.Label63.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label63.Text = "VC"
        Me.Label63.Top = 0.433071!
        Me.Label63.Width = 0.3543307!
        Me.Label64.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label64.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label64.Height = 0.1968504!
        Me.Label64.HyperLink = Nothing
        Me.Label64.Left = 13.03149!
        Me.Label64.Name = "Label64"
        Me.Label64.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label64.Text = "VT"
        Me.Label64.Top = 0.433071!
        Me.Label64.Width = 0.3543307!
        Me.Label84.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label84.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label84.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label84.Height = 0.3937008!
        Me.Label84.HyperLink = Nothing
        Me.Label84.Left = 13.38583!
        Me.Label84.Name = "Label84"
        Me.Label84.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label84.Text = "合計 [kN]"
        Me.Label84.Top = 0.03937008!
        Me.Label84.Width = 0.7874011!
        Me.Label87.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label87.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label87.Height = 0.1968504!
        Me.Label87.HyperLink = Nothing
        Me.Label87.Left = 13.38583!
        Me.Label87.Name = "Label87"
        Me.Label87.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label87.Text = "圧縮"
        Me.Label87.Top = 0.4330709!
        Me.Label87.Width = 0.3937008!
        Me.Label88.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label88.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label88.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label88.Height = 0.1968504!
        Me.Label88.HyperLink = Nothing
        Me.Label88.Left = 13.77953!
        Me.Label88.Name = "Label88"
        Me.Label88.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label88.Text = "引張"
        Me.Label88.Top = 0.4330711!
        Me.Label88.Width = 0.3937008!
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxBikou})
        Me.ReportFooter1.Height = 0.8110236!
        Me.ReportFooter1.Name = "ReportFooter1"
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
        Me.TextBoxBikou.Style = "font-family: メイリオ; font-size: 6.75pt; text-align: left; vertical-align: top; ddo" & _ 
            "-char-set: 128"
        Me.TextBoxBikou.Text = "備考" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "＜ 集計方法 ＞   [ 若番 圧縮 ] = HFC + PFC + VFC     " & _
            Global.Microsoft.VisualBasic.ChrW(12288) & "[ 老番 圧縮 ] = HBC + PBC + VBC" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            Global.Microsoft.VisualBasic.ChrW(12288) & "                    [ 若番 引張 ] = HFT + PFT + VFT        [ 老番 引張 ] = HBT + PBT + VBT" & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.TextBoxBikou.Top = 0!
        Me.TextBoxBikou.Width = 14.09449!
        '
        'PageHeader
        '
        Me.PageHeader.Height = 0!
        Me.PageHeader.Name = "PageHeader"
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0!
        Me.PageFooter.Name = "PageFooter"
        '
        'Z01R07_2_1
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.3937008!
        Me.PageSettings.Margins.Left = 0.3937008!
        Me.PageSettings.Margins.Right = 0.3937008!
        Me.PageSettings.Margins.Top = 0.3937008!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 23.38583!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A2
        Me.PageSettings.PaperWidth = 16.53543!
        Me.PrintWidth = 14.23761!
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; color: Black; font-fam" & _ 
                    "ily: ""ＭＳ ゴシック""; ddo-char-set: 186; font-size: 8pt", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; font-family: ""メイリオ""; ddo-char-set: 186", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold; font-style: inherit; font-family: ""メイリオ""; ddo-ch" & _ 
                    "ar-set: 186", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-weight: bold; font-family: ""メイリオ""; ddo-char-set: 186; font-size: 8pt", "Heading3", "Normal"))
        CType(Me.TextBoxDivNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFC_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFT_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBC_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBT_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPFC_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPBC_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPFT_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFC_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPBT_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBC_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFT_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBT_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFC_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBC_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFT_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBT_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPFC_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPBC_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPFT_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPBT_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFC_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFT_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBC_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBT_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFC_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFT_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBC_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBT_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPFC_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPBC_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPFT_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPBT_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFC_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFT_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBC_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBT_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFC_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFT_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBC_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBT_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPFC_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPBC_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPFT_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPBT_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFC_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFT_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBC_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBT_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFC_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFT_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBC_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBT_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPFC_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPBC_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPFT_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPBT_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFC_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFT_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBC_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBT_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFC_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFT_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBC_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBT_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPFC_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPBC_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPFT_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPBT_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFC_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFT_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBC_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBT_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSum_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSum_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSum_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxSum_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label84, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label88, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBikou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
