Partial Public Class Z01R04_1
	Inherits GrapeCity.ActiveReports.SectionReport

	'メモ: 以下のプロシージャは Active Reports デザイナーで必要です。
	'Active Reports デザイナーを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart4()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Z01R04_1))
		Me.Label10.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label10.Height = 0.5511811!
		Me.Label10.HyperLink = Nothing
		Me.Label10.Left = 2.440945!
		Me.Label10.Name = "Label10"
		Me.Label10.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label10.Text = "水平縦荷重 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AP （載荷点）"
		Me.Label10.Top = 0.1968504!
		Me.Label10.Width = 1.535433!
		Me.Label37.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label37.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label37.Height = 0.1574803!
		Me.Label37.HyperLink = Nothing
		Me.Label37.Left = 2.18504!
		Me.Label37.Name = "Label37"
		Me.Label37.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label37.Text = "6"
		Me.Label37.Top = 0.7480313!
		Me.Label37.Width = 0.2559055!
		Me.Label11.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label11.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label11.Height = 0.1574803!
		Me.Label11.HyperLink = Nothing
		Me.Label11.Left = 2.440944!
		Me.Label11.Name = "Label11"
		Me.Label11.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label11.Text = "1"
		Me.Label11.Top = 0.7480316!
		Me.Label11.Width = 0.2559055!
		Me.Label12.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label12.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label12.Height = 0.1574803!
		Me.Label12.HyperLink = Nothing
		Me.Label12.Left = 2.696851!
		Me.Label12.Name = "Label12"
		Me.Label12.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label12.Text = "2"
		Me.Label12.Top = 0.7480316!
		Me.Label12.Width = 0.2559055!
		Me.Label13.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label13.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label13.Height = 0.1574803!
		Me.Label13.HyperLink = Nothing
		Me.Label13.Left = 2.952755!
		Me.Label13.Name = "Label13"
		Me.Label13.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label13.Text = "3"
		Me.Label13.Top = 0.7480316!
		Me.Label13.Width = 0.2559055!
		Me.Label14.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label14.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label14.Height = 0.1574803!
		Me.Label14.HyperLink = Nothing
		Me.Label14.Left = 3.208662!
		Me.Label14.Name = "Label14"
		Me.Label14.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label14.Text = "4"
		Me.Label14.Top = 0.7480316!
		Me.Label14.Width = 0.2559055!
		Me.Label15.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label15.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label15.Height = 0.1574803!
		Me.Label15.HyperLink = Nothing
		Me.Label15.Left = 3.464566!
		Me.Label15.Name = "Label15"
		Me.Label15.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label15.Text = "5"
		Me.Label15.Top = 0.7480316!
		Me.Label15.Width = 0.2559055!
		Me.Label43.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label43.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label43.Height = 0.1574803!
		Me.Label43.HyperLink = Nothing
		Me.Label43.Left = 3.720473!
		Me.Label43.Name = "Label43"
		Me.Label43.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label43.Text = "6"
		Me.Label43.Top = 0.7480316!
		Me.Label43.Width = 0.2559055!
		Me.Label16.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label16.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label16.Height = 0.5511811!
		Me.Label16.HyperLink = Nothing
		Me.Label16.Left = 3.976378!
		Me.Label16.Name = "Label16"
		Me.Label16.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label16.Text = "垂直荷重 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AV （載荷点）"
		Me.Label16.Top = 0.1968504!
		Me.Label16.Width = 1.535433!
		Me.Label17.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label17.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label17.Height = 0.1574803!
		Me.Label17.HyperLink = Nothing
		Me.Label17.Left = 3.976377!
		Me.Label17.Name = "Label17"
		Me.Label17.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label17.Text = "1"
		Me.Label17.Top = 0.7480316!
		Me.Label17.Width = 0.2559055!
		Me.Label18.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label18.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label18.Height = 0.1574803!
		Me.Label18.HyperLink = Nothing
		Me.Label18.Left = 4.232284!
		Me.Label18.Name = "Label18"
		Me.Label18.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label18.Text = "2"
		Me.Label18.Top = 0.7480316!
		Me.Label18.Width = 0.2559055!
		Me.Label19.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label19.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label19.Height = 0.1574803!
		Me.Label19.HyperLink = Nothing
		Me.Label19.Left = 4.48819!
		Me.Label19.Name = "Label19"
		Me.Label19.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label19.Text = "3"
		Me.Label19.Top = 0.7480316!
		Me.Label19.Width = 0.2559055!
		Me.Label20.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label20.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label20.Height = 0.1574803!
		Me.Label20.HyperLink = Nothing
		Me.Label20.Left = 4.744094!
		Me.Label20.Name = "Label20"
		Me.Label20.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label20.Text = "4"
		Me.Label20.Top = 0.7480316!
		Me.Label20.Width = 0.2559055!
		Me.Label21.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label21.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label21.Height = 0.1574803!
		Me.Label21.HyperLink = Nothing
		Me.Label21.Left = 5.0!
		Me.Label21.Name = "Label21"
		Me.Label21.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label21.Text = "5"
		Me.Label21.Top = 0.7480316!
		Me.Label21.Width = 0.2559055!
		Me.Label44.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label44.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label44.Height = 0.1574803!
		Me.Label44.HyperLink = Nothing
		Me.Label44.Left = 5.255906!
		Me.Label44.Name = "Label44"
		Me.Label44.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label44.Text = "6"
		Me.Label44.Top = 0.7480313!
		Me.Label44.Width = 0.2559055!
		Me.Label38.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label38.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label38.Height = 0.5905512!
		Me.Label38.HyperLink = Nothing
		Me.Label38.Left = 5.511811!
		Me.Label38.Name = "Label38"
		Me.Label38.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label38.Text = "位" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "置"
		Me.Label38.Top = 0!
		Me.Label38.Width = 0.2559055!
		Me.Label39.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label39.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label39.Height = 0.1574803!
		Me.Label39.HyperLink = Nothing
		Me.Label39.Left = 5.511811!
		Me.Label39.Name = "Label39"
		Me.Label39.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label39.Text = "F"
		Me.Label39.Top = 0.5905512!
		Me.Label39.Width = 0.2559055!
		Me.Label40.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label40.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
		Me.Label40.Height = 0.1574803!
		Me.Label40.HyperLink = Nothing
		Me.Label40.Left = 5.51181!
		Me.Label40.Name = "Label40"
		Me.Label40.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label40.Text = "B"
		Me.Label40.Top = 0.7480316!
		Me.Label40.Width = 0.2559055!
		Me.Label22.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label22.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label22.Height = 0.3937008!
		Me.Label22.HyperLink = Nothing
		Me.Label22.Left = 5.767717!
		Me.Label22.Name = "Label22"
		Me.Label22.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label22.Text = "水平横荷重 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "HC [kN]"
		Me.Label22.Top = 0!
		Me.Label22.Width = 1.889764!
		Me.Label26.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label26.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label26.Height = 0.1968504!
		Me.Label26.HyperLink = Nothing
		Me.Label26.Left = 5.767717!
		Me.Label26.Name = "Label26"
		Me.Label26.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label26.Text = "1"
		Me.Label26.Top = 0.3937008!
		Me.Label26.Width = 0.3149606!
		Me.Label27.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label27.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label27.Height = 0.1968504!
		Me.Label27.HyperLink = Nothing
		Me.Label27.Left = 6.082677!
		Me.Label27.Name = "Label27"
		Me.Label27.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label27.Text = "2"
		Me.Label27.Top = 0.3937009!
		Me.Label27.Width = 0.3149606!
		Me.Label28.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label28.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label28.Height = 0.1968504!
		Me.Label28.HyperLink = Nothing
		Me.Label28.Left = 6.397638!
		Me.Label28.Name = "Label28"
		Me.Label28.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label28.Text = "3"
		Me.Label28.Top = 0.3937008!
		Me.Label28.Width = 0.3149606!
		Me.Label29.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label29.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label29.Height = 0.1968504!
		Me.Label29.HyperLink = Nothing
		Me.Label29.Left = 6.712599!
		Me.Label29.Name = "Label29"
		Me.Label29.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label29.Text = "4"
		Me.Label29.Top = 0.3937008!
		Me.Label29.Width = 0.3149606!
		Me.Label30.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label30.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label30.Height = 0.1968504!
		Me.Label30.HyperLink = Nothing
		Me.Label30.Left = 7.02756!
		Me.Label30.Name = "Label30"
		Me.Label30.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label30.Text = "5"
		Me.Label30.Top = 0.3937008!
		Me.Label30.Width = 0.3149606!
		Me.TextBoxK_HFC_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.TextBoxK_HFC_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.TextBoxK_HFC_1.CanGrow = False
		Me.TextBoxK_HFC_1.Height = 0.1574803!
		Me.TextBoxK_HFC_1.Left = 5.767718!
		Me.TextBoxK_HFC_1.MultiLine = False
		Me.TextBoxK_HFC_1.Name = "TextBoxK_HFC_1"
		Me.TextBoxK_HFC_1.OutputFormat = resources.GetString("TextBoxK_HFC_1.OutputFormat")
		Me.TextBoxK_HFC_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
		Me.TextBoxK_HFC_1.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; " & _
			"text-align: right; vertical-align: middle; ddo-char-set: 128"
		Me.TextBoxK_HFC_1.Text = "-999.99"
		Me.TextBoxK_HFC_1.Top = 0.5905512!
		Me.TextBoxK_HFC_1.Width = 0.3149606!
		Me.TextBoxK_HFC_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.TextBoxK_HFC_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.TextBoxK_HFC_2.CanGrow = False
		Me.TextBoxK_HFC_2.Height = 0.1574803!
		Me.TextBoxK_HFC_2.Left = 6.082677!
		Me.TextBoxK_HFC_2.MultiLine = False
		Me.TextBoxK_HFC_2.Name = "TextBoxK_HFC_2"
		Me.TextBoxK_HFC_2.OutputFormat = resources.GetString("TextBoxK_HFC_2.OutputFormat")
		Me.TextBoxK_HFC_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
		Me.TextBoxK_HFC_2.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; " & _
			"text-align: right; vertical-align: middle; ddo-char-set: 128"
		Me.TextBoxK_HFC_2.Text = "99.99"
		Me.TextBoxK_HFC_2.Top = 0.5905512!
		Me.TextBoxK_HFC_2.Width = 0.3149606!
		Me.TextBoxK_HFC_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.TextBoxK_HFC_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.TextBoxK_HFC_3.CanGrow = False
		Me.TextBoxK_HFC_3.Height = 0.1574803!
		Me.TextBoxK_HFC_3.Left = 6.397638!
		Me.TextBoxK_HFC_3.MultiLine = False
		Me.TextBoxK_HFC_3.Name = "TextBoxK_HFC_3"
		Me.TextBoxK_HFC_3.OutputFormat = resources.GetString("TextBoxK_HFC_3.OutputFormat")
		Me.TextBoxK_HFC_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
		Me.TextBoxK_HFC_3.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; " & _
			"text-align: right; vertical-align: middle; ddo-char-set: 128"
		Me.TextBoxK_HFC_3.Text = "99.99"
		Me.TextBoxK_HFC_3.Top = 0.5905512!
		Me.TextBoxK_HFC_3.Width = 0.3149606!
		Me.TextBoxK_HFC_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.TextBoxK_HFC_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.TextBoxK_HFC_4.CanGrow = False
		Me.TextBoxK_HFC_4.Height = 0.1574803!
		Me.TextBoxK_HFC_4.Left = 6.712599!
		Me.TextBoxK_HFC_4.MultiLine = False
		Me.TextBoxK_HFC_4.Name = "TextBoxK_HFC_4"
		Me.TextBoxK_HFC_4.OutputFormat = resources.GetString("TextBoxK_HFC_4.OutputFormat")
		Me.TextBoxK_HFC_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
		Me.TextBoxK_HFC_4.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; " & _
			"text-align: right; vertical-align: middle; ddo-char-set: 128"
		Me.TextBoxK_HFC_4.Text = "99.99"
		Me.TextBoxK_HFC_4.Top = 0.5905512!
		Me.TextBoxK_HFC_4.Width = 0.3149606!
		Me.TextBoxK_HFC_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.TextBoxK_HFC_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.TextBoxK_HFC_5.CanGrow = False
		Me.TextBoxK_HFC_5.Height = 0.1574803!
		Me.TextBoxK_HFC_5.Left = 7.02756!
		Me.TextBoxK_HFC_5.MultiLine = False
		Me.TextBoxK_HFC_5.Name = "TextBoxK_HFC_5"
		Me.TextBoxK_HFC_5.OutputFormat = resources.GetString("TextBoxK_HFC_5.OutputFormat")
		Me.TextBoxK_HFC_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
		Me.TextBoxK_HFC_5.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; " & _
			"text-align: right; vertical-align: middle; ddo-char-set: 128"
		Me.TextBoxK_HFC_5.Text = "99.99"
		Me.TextBoxK_HFC_5.Top = 0.5905512!
		Me.TextBoxK_HFC_5.Width = 0.3149606!
		Me.TextBoxK_HBC_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.TextBoxK_HBC_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
		Me.TextBoxK_HBC_1.CanGrow = False
		Me.TextBoxK_HBC_1.Height = 0.1574803!
		Me.TextBoxK_HBC_1.Left = 5.767716!
		Me.TextBoxK_HBC_1.MultiLine = False
		Me.TextBoxK_HBC_1.Name = "TextBoxK_HBC_1"
		Me.TextBoxK_HBC_1.OutputFormat = resources.GetString("TextBoxK_HBC_1.OutputFormat")
		Me.TextBoxK_HBC_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
		Me.TextBoxK_HBC_1.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; " & _
			"text-align: right; vertical-align: middle; ddo-char-set: 128"
		Me.TextBoxK_HBC_1.Text = "-999.99"
		Me.TextBoxK_HBC_1.Top = 0.7480316!
		Me.TextBoxK_HBC_1.Width = 0.3149606!
		Me.TextBoxK_HBC_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.TextBoxK_HBC_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
		Me.TextBoxK_HBC_2.CanGrow = False
		Me.TextBoxK_HBC_2.Height = 0.1574803!
		Me.TextBoxK_HBC_2.Left = 6.082673!
		Me.TextBoxK_HBC_2.MultiLine = False
		Me.TextBoxK_HBC_2.Name = "TextBoxK_HBC_2"
		Me.TextBoxK_HBC_2.OutputFormat = resources.GetString("TextBoxK_HBC_2.OutputFormat")
		Me.TextBoxK_HBC_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
		Me.TextBoxK_HBC_2.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; " & _
			"text-align: right; vertical-align: middle; ddo-char-set: 128"
		Me.TextBoxK_HBC_2.Text = "99.99"
		Me.TextBoxK_HBC_2.Top = 0.7480316!
		Me.TextBoxK_HBC_2.Width = 0.3149606!
		Me.TextBoxK_HBC_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.TextBoxK_HBC_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
		Me.TextBoxK_HBC_3.CanGrow = False
		Me.TextBoxK_HBC_3.Height = 0.1574803!
		Me.TextBoxK_HBC_3.Left = 6.397636!
		Me.TextBoxK_HBC_3.MultiLine = False
		Me.TextBoxK_HBC_3.Name = "TextBoxK_HBC_3"
		Me.TextBoxK_HBC_3.OutputFormat = resources.GetString("TextBoxK_HBC_3.OutputFormat")
		Me.TextBoxK_HBC_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
		Me.TextBoxK_HBC_3.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; " & _
			"text-align: right; vertical-align: middle; ddo-char-set: 128"
		Me.TextBoxK_HBC_3.Text = "99.99"
		Me.TextBoxK_HBC_3.Top = 0.7480316!
		Me.TextBoxK_HBC_3.Width = 0.3149606!
		Me.TextBoxK_HBC_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.TextBoxK_HBC_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
		Me.TextBoxK_HBC_4.CanGrow = False
		Me.TextBoxK_HBC_4.Height = 0.1574803!
		Me.TextBoxK_HBC_4.Left = 6.712601!
		Me.TextBoxK_HBC_4.MultiLine = False
		Me.TextBoxK_HBC_4.Name = "TextBoxK_HBC_4"
		Me.TextBoxK_HBC_4.OutputFormat = resources.GetString("TextBoxK_HBC_4.OutputFormat")
		Me.TextBoxK_HBC_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
		Me.TextBoxK_HBC_4.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; " & _
			"text-align: right; vertical-align: middle; ddo-char-set: 128"
		Me.TextBoxK_HBC_4.Text = "99.99"
		Me.TextBoxK_HBC_4.Top = 0.7480316!
		Me.TextBoxK_HBC_4.Width = 0.3149606!
		Me.TextBoxK_HBC_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.TextBoxK_HBC_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
		Me.TextBoxK_HBC_5.CanGrow = False
		Me.TextBoxK_HBC_5.Height = 0.1574803!
		Me.TextBoxK_HBC_5.Left = 7.027554!
		Me.TextBoxK_HBC_5.MultiLine = False
		Me.TextBoxK_HBC_5.Name = "TextBoxK_HBC_5"
		Me.TextBoxK_HBC_5.OutputFormat = resources.GetString("TextBoxK_HBC_5.OutputFormat")
		Me.TextBoxK_HBC_5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
		Me.TextBoxK_HBC_5.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; " & _
			"text-align: right; vertical-align: middle; ddo-char-set: 128"
		Me.TextBoxK_HBC_5.Text = "99.99"
		Me.TextBoxK_HBC_5.Top = 0.7480316!
		Me.TextBoxK_HBC_5.Width = 0.3149606!
		Me.Label31.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label31.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label31.Height = 0.3937008!
		Me.Label31.HyperLink = Nothing
		Me.Label31.Left = 7.657481!
		Me.Label31.Name = "Label31"
		Me.Label31.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label31.Text = "水平横荷重 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "HT [kN]"
		Me.Label31.Top = 0!
		Me.Label31.Width = 1.889764!
		Me.Label49.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label49.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label49.Height = 0.3937008!
		Me.Label49.HyperLink = Nothing
		Me.Label49.Left = 9.547245!
		Me.Label49.Name = "Label49"
		Me.Label49.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label49.Text = "水平縦荷重 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AP [kN]"
		Me.Label49.Top = 0!
		Me.Label49.Width = 1.889764!
		Me.Label55.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label55.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label55.Height = 0.3937008!
		Me.Label55.HyperLink = Nothing
		Me.Label55.Left = 11.43701!
		Me.Label55.Name = "Label55"
		Me.Label55.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label55.Text = "垂直荷重 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VU [kN]"
		Me.Label55.Top = 0!
		Me.Label55.Width = 1.889764!
		Me.Label61.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label61.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label61.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label61.Height = 0.3937008!
		Me.Label61.HyperLink = Nothing
		Me.Label61.Left = 13.32677!
		Me.Label61.Name = "Label61"
		Me.Label61.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label61.Text = "垂直荷重 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VD [kN]"
		Me.Label61.Top = 0!
		Me.Label61.Width = 1.889764!
		Me.Label45.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label45.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label45.Height = 0.1968504!
		Me.Label45.HyperLink = Nothing
		Me.Label45.Left = 7.34252!
		Me.Label45.Name = "Label45"
		Me.Label45.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label45.Text = "6"
		Me.Label45.Top = 0.3937008!
		Me.Label45.Width = 0.3149606!
		Me.TextBoxK_HFC_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.TextBoxK_HFC_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.TextBoxK_HFC_6.CanGrow = False
		Me.TextBoxK_HFC_6.Height = 0.1574803!
		Me.TextBoxK_HFC_6.Left = 7.34252!
		Me.TextBoxK_HFC_6.MultiLine = False
		Me.TextBoxK_HFC_6.Name = "TextBoxK_HFC_6"
		Me.TextBoxK_HFC_6.OutputFormat = resources.GetString("TextBoxK_HFC_6.OutputFormat")
		Me.TextBoxK_HFC_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
		Me.TextBoxK_HFC_6.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; " & _
			"text-align: right; vertical-align: middle; ddo-char-set: 128"
		Me.TextBoxK_HFC_6.Text = "99.99"
		Me.TextBoxK_HFC_6.Top = 0.5905512!
		Me.TextBoxK_HFC_6.Width = 0.3149606!
		Me.TextBoxK_HBC_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.TextBoxK_HBC_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
		Me.TextBoxK_HBC_6.CanGrow = False
		Me.TextBoxK_HBC_6.Height = 0.1574803!
		Me.TextBoxK_HBC_6.Left = 7.342513!
		Me.TextBoxK_HBC_6.MultiLine = False
		Me.TextBoxK_HBC_6.Name = "TextBoxK_HBC_6"
		Me.TextBoxK_HBC_6.OutputFormat = resources.GetString("TextBoxK_HBC_6.OutputFormat")
		Me.TextBoxK_HBC_6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
		Me.TextBoxK_HBC_6.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; " & _
			"text-align: right; vertical-align: middle; ddo-char-set: 128"
		Me.TextBoxK_HBC_6.Text = "99.99"
		Me.TextBoxK_HBC_6.Top = 0.7480314!
		Me.TextBoxK_HBC_6.Width = 0.3149606!
		Me.Label32.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label32.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label32.Height = 0.1968504!
		Me.Label32.HyperLink = Nothing
		Me.Label32.Left = 7.657481!
		Me.Label32.Name = "Label32"
		Me.Label32.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label32.Text = "1"
		Me.Label32.Top = 0.3937008!
		Me.Label32.Width = 0.3149606!
		Me.Label33.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label33.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label33.Height = 0.1968504!
		Me.Label33.HyperLink = Nothing
		Me.Label33.Left = 7.972442!
		Me.Label33.Name = "Label33"
		Me.Label33.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label33.Text = "2"
		Me.Label33.Top = 0.3937008!
		Me.Label33.Width = 0.3149606!
		Me.Label34.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label34.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label34.Height = 0.1968504!
		Me.Label34.HyperLink = Nothing
		Me.Label34.Left = 8.287402!
		Me.Label34.Name = "Label34"
		Me.Label34.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label34.Text = "3"
		Me.Label34.Top = 0.3937008!
		Me.Label34.Width = 0.3149606!
		Me.Label35.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label35.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label35.Height = 0.1968504!
		Me.Label35.HyperLink = Nothing
		Me.Label35.Left = 8.602363!
		Me.Label35.Name = "Label35"
		Me.Label35.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label35.Text = "4"
		Me.Label35.Top = 0.3937008!
		Me.Label35.Width = 0.3149606!
		Me.Label36.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label36.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.Label36.Height = 0.1968504!
		Me.Label36.HyperLink = Nothing
		Me.Label36.Left = 8.917323!
		Me.Label36.Name = "Label36"
		Me.Label36.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-alig" & _
			"n: center; vertical-align: middle; ddo-char-set: 128"
		Me.Label36.Text = "5"
		Me.Label36.Top = 0.3937008!
		Me.Label36.Width = 0.3149606!
		Me.TextBoxK_HFT_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.TextBoxK_HFT_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.TextBoxK_HFT_1.CanGrow = False
		Me.TextBoxK_HFT_1.Height = 0.1574803!
		Me.TextBoxK_HFT_1.Left = 7.657483!
		Me.TextBoxK_HFT_1.MultiLine = False
		Me.TextBoxK_HFT_1.Name = "TextBoxK_HFT_1"
		Me.TextBoxK_HFT_1.OutputFormat = resources.GetString("TextBoxK_HFT_1.OutputFormat")
		Me.TextBoxK_HFT_1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
		Me.TextBoxK_HFT_1.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; " & _
			"text-align: right; vertical-align: middle; ddo-char-set: 128"
		Me.TextBoxK_HFT_1.Text = "-999.99"
		Me.TextBoxK_HFT_1.Top = 0.5905511!
		Me.TextBoxK_HFT_1.Width = 0.3149606!
		Me.TextBoxK_HFT_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.TextBoxK_HFT_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.TextBoxK_HFT_2.CanGrow = False
		Me.TextBoxK_HFT_2.Height = 0.1574803!
		Me.TextBoxK_HFT_2.Left = 7.972442!
		Me.TextBoxK_HFT_2.MultiLine = False
		Me.TextBoxK_HFT_2.Name = "TextBoxK_HFT_2"
		Me.TextBoxK_HFT_2.OutputFormat = resources.GetString("TextBoxK_HFT_2.OutputFormat")
		Me.TextBoxK_HFT_2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
		Me.TextBoxK_HFT_2.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; " & _
			"text-align: right; vertical-align: middle; ddo-char-set: 128"
		Me.TextBoxK_HFT_2.Text = "99.99"
		Me.TextBoxK_HFT_2.Top = 0.5905511!
		Me.TextBoxK_HFT_2.Width = 0.3149606!
		Me.TextBoxK_HFT_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.TextBoxK_HFT_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.TextBoxK_HFT_3.CanGrow = False
		Me.TextBoxK_HFT_3.Height = 0.1574803!
		Me.TextBoxK_HFT_3.Left = 8.287402!
		Me.TextBoxK_HFT_3.MultiLine = False
		Me.TextBoxK_HFT_3.Name = "TextBoxK_HFT_3"
		Me.TextBoxK_HFT_3.OutputFormat = resources.GetString("TextBoxK_HFT_3.OutputFormat")
		Me.TextBoxK_HFT_3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
		Me.TextBoxK_HFT_3.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; " & _
			"text-align: right; vertical-align: middle; ddo-char-set: 128"
		Me.TextBoxK_HFT_3.Text = "99.99"
		Me.TextBoxK_HFT_3.Top = 0.5905511!
		Me.TextBoxK_HFT_3.Width = 0.3149606!
		Me.TextBoxK_HFT_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.TextBoxK_HFT_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
		Me.TextBoxK_HFT_4.CanGrow = False
		Me.TextBoxK_HFT_4.Height = 0.1574803!
		Me.TextBoxK_HFT_4.Left = 8.602363!
		Me.TextBoxK_HFT_4.MultiLine = False
		Me.TextBoxK_HFT_4.Name = "TextBoxK_HFT_4"
		Me.TextBoxK_HFT_4.OutputFormat = resources.GetString("TextBoxK_HFT_4.OutputFormat")
		Me.TextBoxK_HFT_4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
		Me.TextBoxK_HFT_4.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25pt; " & _
			"text-align: right; vertical-align: middle; ddo-char-set: 128"
		Me.TextBoxK_HFT_4.Text = "99.99"
	End Sub

End Class
