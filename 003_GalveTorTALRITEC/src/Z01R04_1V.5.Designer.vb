Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

Partial Public Class Z01R04_1V
    Inherits GrapeCity.ActiveReports.SectionReport

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Z01R04_1V))
        Dim arr27 as ARControl()
        Dim padding_new31 As GrapeCity.ActiveReports.PaddingEx
        Me.TextBoxK_VBU_6.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25" & _ 
            "pt; text-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VBU_6.Text = "99.99"
        CType(Me.TextBoxK_VBU_6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.7480314!
        CType(Me.TextBoxK_VBU_6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.3149606!
        CType(Me.Label62,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.Label62,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.Label62,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1968504!
        Me.Label62.HyperLink = Nothing
        CType(Me.Label62,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 13.32677!
        CType(Me.Label62,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Label62"
        Me.Label62.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label62.Text = "1"
        CType(Me.Label62,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.3937007!
        CType(Me.Label62,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.3149606!
        CType(Me.Label63,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.Label63,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.Label63,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1968504!
        Me.Label63.HyperLink = Nothing
        CType(Me.Label63,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 13.64173!
        CType(Me.Label63,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Label63"
        Me.Label63.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label63.Text = "2"
        CType(Me.Label63,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.3937007!
        CType(Me.Label63,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.3149606!
        CType(Me.Label64,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.Label64,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.Label64,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1968504!
        Me.Label64.HyperLink = Nothing
        CType(Me.Label64,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 13.9567!
        CType(Me.Label64,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Label64"
        Me.Label64.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label64.Text = "3"
        CType(Me.Label64,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.3937007!
        CType(Me.Label64,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.3149606!
        CType(Me.Label65,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.Label65,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.Label65,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1968504!
        Me.Label65.HyperLink = Nothing
        CType(Me.Label65,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 14.27165!
        CType(Me.Label65,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Label65"
        Me.Label65.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label65.Text = "4"
        CType(Me.Label65,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.3937007!
        CType(Me.Label65,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.3149606!
        CType(Me.Label66,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.Label66,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.Label66,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1968504!
        Me.Label66.HyperLink = Nothing
        CType(Me.Label66,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 14.58662!
        CType(Me.Label66,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Label66"
        Me.Label66.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label66.Text = "5"
        CType(Me.Label66,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.3937007!
        CType(Me.Label66,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.3149606!
        CType(Me.TextBoxK_VFD_1,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.TextBoxK_VFD_1,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_1.CanGrow = false
        CType(Me.TextBoxK_VFD_1,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1574803!
        CType(Me.TextBoxK_VFD_1,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 13.32677!
        Me.TextBoxK_VFD_1.MultiLine = false
        CType(Me.TextBoxK_VFD_1,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "TextBoxK_VFD_1"
        Me.TextBoxK_VFD_1.OutputFormat = resources.GetString("TextBoxK_VFD_1.OutputFormat")
        padding_new31 = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VFD_1.Padding = padding_new31
        Me.TextBoxK_VFD_1.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25" & _ 
            "pt; text-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VFD_1.Text = "-999.99"
        CType(Me.TextBoxK_VFD_1,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.5905512!
        CType(Me.TextBoxK_VFD_1,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.3149606!
        CType(Me.TextBoxK_VFD_2,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.TextBoxK_VFD_2,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_2.CanGrow = false
        CType(Me.TextBoxK_VFD_2,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1574803!
        CType(Me.TextBoxK_VFD_2,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 13.64173!
        Me.TextBoxK_VFD_2.MultiLine = false
        CType(Me.TextBoxK_VFD_2,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "TextBoxK_VFD_2"
        Me.TextBoxK_VFD_2.OutputFormat = resources.GetString("TextBoxK_VFD_2.OutputFormat")
        padding_new31 = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VFD_2.Padding = padding_new31
        Me.TextBoxK_VFD_2.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25" & _ 
            "pt; text-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VFD_2.Text = "99.99"
        CType(Me.TextBoxK_VFD_2,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.5905512!
        CType(Me.TextBoxK_VFD_2,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.3149606!
        CType(Me.TextBoxK_VFD_3,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.TextBoxK_VFD_3,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_3.CanGrow = false
        CType(Me.TextBoxK_VFD_3,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1574803!
        CType(Me.TextBoxK_VFD_3,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 13.9567!
        Me.TextBoxK_VFD_3.MultiLine = false
        CType(Me.TextBoxK_VFD_3,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "TextBoxK_VFD_3"
        Me.TextBoxK_VFD_3.OutputFormat = resources.GetString("TextBoxK_VFD_3.OutputFormat")
        padding_new31 = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VFD_3.Padding = padding_new31
        Me.TextBoxK_VFD_3.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25" & _ 
            "pt; text-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VFD_3.Text = "99.99"
        CType(Me.TextBoxK_VFD_3,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.5905512!
        CType(Me.TextBoxK_VFD_3,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.3149606!
        CType(Me.TextBoxK_VFD_4,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.TextBoxK_VFD_4,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_4.CanGrow = false
        CType(Me.TextBoxK_VFD_4,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1574803!
        CType(Me.TextBoxK_VFD_4,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 14.27165!
        Me.TextBoxK_VFD_4.MultiLine = false
        CType(Me.TextBoxK_VFD_4,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "TextBoxK_VFD_4"
        Me.TextBoxK_VFD_4.OutputFormat = resources.GetString("TextBoxK_VFD_4.OutputFormat")
        padding_new31 = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VFD_4.Padding = padding_new31
        Me.TextBoxK_VFD_4.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25" & _ 
            "pt; text-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VFD_4.Text = "99.99"
        CType(Me.TextBoxK_VFD_4,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.5905512!
        CType(Me.TextBoxK_VFD_4,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.3149606!
        CType(Me.TextBoxK_VFD_5,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.TextBoxK_VFD_5,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_5.CanGrow = false
        CType(Me.TextBoxK_VFD_5,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1574803!
        CType(Me.TextBoxK_VFD_5,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 14.58662!
        Me.TextBoxK_VFD_5.MultiLine = false
        CType(Me.TextBoxK_VFD_5,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "TextBoxK_VFD_5"
        Me.TextBoxK_VFD_5.OutputFormat = resources.GetString("TextBoxK_VFD_5.OutputFormat")
        padding_new31 = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VFD_5.Padding = padding_new31
        Me.TextBoxK_VFD_5.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25" & _ 
            "pt; text-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VFD_5.Text = "99.99"
        CType(Me.TextBoxK_VFD_5,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.5905512!
        CType(Me.TextBoxK_VFD_5,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.3149606!
        CType(Me.TextBoxK_VBD_1,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.TextBoxK_VBD_1,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_VBD_1.CanGrow = false
        CType(Me.TextBoxK_VBD_1,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1574803!
        CType(Me.TextBoxK_VBD_1,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 13.32677!
        Me.TextBoxK_VBD_1.MultiLine = false
        CType(Me.TextBoxK_VBD_1,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "TextBoxK_VBD_1"
        Me.TextBoxK_VBD_1.OutputFormat = resources.GetString("TextBoxK_VBD_1.OutputFormat")
        padding_new31 = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VBD_1.Padding = padding_new31
        Me.TextBoxK_VBD_1.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25" & _ 
            "pt; text-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VBD_1.Text = "-999.99"
        CType(Me.TextBoxK_VBD_1,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.7480321!
        CType(Me.TextBoxK_VBD_1,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.3149606!
        CType(Me.TextBoxK_VBD_2,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.TextBoxK_VBD_2,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_VBD_2.CanGrow = false
        CType(Me.TextBoxK_VBD_2,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1574803!
        CType(Me.TextBoxK_VBD_2,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 13.64172!
        Me.TextBoxK_VBD_2.MultiLine = false
        CType(Me.TextBoxK_VBD_2,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "TextBoxK_VBD_2"
        Me.TextBoxK_VBD_2.OutputFormat = resources.GetString("TextBoxK_VBD_2.OutputFormat")
        padding_new31 = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VBD_2.Padding = padding_new31
        Me.TextBoxK_VBD_2.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25" & _ 
            "pt; text-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VBD_2.Text = "99.99"
        CType(Me.TextBoxK_VBD_2,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.7480321!
        CType(Me.TextBoxK_VBD_2,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.3149606!
        CType(Me.TextBoxK_VBD_3,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.TextBoxK_VBD_3,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_VBD_3.CanGrow = false
        CType(Me.TextBoxK_VBD_3,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1574803!
        CType(Me.TextBoxK_VBD_3,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 13.95669!
        Me.TextBoxK_VBD_3.MultiLine = false
        CType(Me.TextBoxK_VBD_3,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "TextBoxK_VBD_3"
        Me.TextBoxK_VBD_3.OutputFormat = resources.GetString("TextBoxK_VBD_3.OutputFormat")
        padding_new31 = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VBD_3.Padding = padding_new31
        Me.TextBoxK_VBD_3.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25" & _ 
            "pt; text-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VBD_3.Text = "99.99"
        CType(Me.TextBoxK_VBD_3,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.7480321!
        CType(Me.TextBoxK_VBD_3,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.3149606!
        CType(Me.TextBoxK_VBD_4,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.TextBoxK_VBD_4,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_VBD_4.CanGrow = false
        CType(Me.TextBoxK_VBD_4,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1574803!
        CType(Me.TextBoxK_VBD_4,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 14.27164!
        Me.TextBoxK_VBD_4.MultiLine = false
        CType(Me.TextBoxK_VBD_4,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "TextBoxK_VBD_4"
        Me.TextBoxK_VBD_4.OutputFormat = resources.GetString("TextBoxK_VBD_4.OutputFormat")
        padding_new31 = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VBD_4.Padding = padding_new31
        Me.TextBoxK_VBD_4.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25" & _ 
            "pt; text-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VBD_4.Text = "99.99"
        CType(Me.TextBoxK_VBD_4,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.7480321!
        CType(Me.TextBoxK_VBD_4,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.3149606!
        CType(Me.TextBoxK_VBD_5,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.TextBoxK_VBD_5,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_VBD_5.CanGrow = false
        CType(Me.TextBoxK_VBD_5,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1574803!
        CType(Me.TextBoxK_VBD_5,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 14.5866!
        Me.TextBoxK_VBD_5.MultiLine = false
        CType(Me.TextBoxK_VBD_5,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "TextBoxK_VBD_5"
        Me.TextBoxK_VBD_5.OutputFormat = resources.GetString("TextBoxK_VBD_5.OutputFormat")
        padding_new31 = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VBD_5.Padding = padding_new31
        Me.TextBoxK_VBD_5.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25" & _ 
            "pt; text-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VBD_5.Text = "99.99"
        CType(Me.TextBoxK_VBD_5,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.7480321!
        CType(Me.TextBoxK_VBD_5,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.3149606!
        CType(Me.Label67,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.Label67,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.Label67,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.Label67,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1968504!
        Me.Label67.HyperLink = Nothing
        CType(Me.Label67,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 14.90158!
        CType(Me.Label67,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Label67"
        Me.Label67.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 6.75pt; text-align:" & _ 
            " center; vertical-align: middle; ddo-char-set: 128"
        Me.Label67.Text = "6"
        CType(Me.Label67,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.3937007!
        CType(Me.Label67,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.3149606!
        CType(Me.TextBoxK_VFD_6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.TextBoxK_VFD_6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.TextBoxK_VFD_6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxK_VFD_6.CanGrow = false
        CType(Me.TextBoxK_VFD_6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1574803!
        CType(Me.TextBoxK_VFD_6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 14.90158!
        Me.TextBoxK_VFD_6.MultiLine = false
        CType(Me.TextBoxK_VFD_6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "TextBoxK_VFD_6"
        Me.TextBoxK_VFD_6.OutputFormat = resources.GetString("TextBoxK_VFD_6.OutputFormat")
        padding_new31 = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VFD_6.Padding = padding_new31
        Me.TextBoxK_VFD_6.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25" & _ 
            "pt; text-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VFD_6.Text = "99.99"
        CType(Me.TextBoxK_VFD_6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.5905512!
        CType(Me.TextBoxK_VFD_6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.3149606!
        CType(Me.TextBoxK_VBD_6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.TextBoxK_VBD_6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.TextBoxK_VBD_6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Dot
        Me.TextBoxK_VBD_6.CanGrow = false
        CType(Me.TextBoxK_VBD_6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1574803!
        CType(Me.TextBoxK_VBD_6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 14.90155!
        Me.TextBoxK_VBD_6.MultiLine = false
        CType(Me.TextBoxK_VBD_6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "TextBoxK_VBD_6"
        Me.TextBoxK_VBD_6.OutputFormat = resources.GetString("TextBoxK_VBD_6.OutputFormat")
        padding_new31 = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxK_VBD_6.Padding = padding_new31
        Me.TextBoxK_VBD_6.Style = "background-color: Ivory; color: Black; font-family: ＭＳ ゴシック; font-size: 5.25" & _ 
            "pt; text-align: right; vertical-align: middle; ddo-char-set: 128"
        Me.TextBoxK_VBD_6.Text = "99.99"
        CType(Me.TextBoxK_VBD_6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.7480314!
        CType(Me.TextBoxK_VBD_6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.3149606!
        arr27 = New GrapeCity.ActiveReports.SectionReportModel.ARControl(0){}
        arr27(0) = Me.TextBoxBikou
        Me.GroupFooter1.Controls.AddRange(arr27)
        Me.GroupFooter1.Height = 0.6299213!
        CType(Me.GroupFooter1,GrapeCity.ActiveReports.SectionReportModel.Section).Name = "GroupFooter1"
        CType(Me.TextBoxBikou,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.TextBoxBikou,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.TextBoxBikou,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        CType(Me.TextBoxBikou,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.CanGrow = false
        CType(Me.TextBoxBikou,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.5905512!
        CType(Me.TextBoxBikou,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 0.07874016!
        CType(Me.TextBoxBikou,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "TextBoxBikou"
        padding_new31 = New GrapeCity.ActiveReports.PaddingEx(5, 5, 0, 0)
        Me.TextBoxBikou.Padding = padding_new31
        Me.TextBoxBikou.Style = "font-family: メイリオ; font-size: 6.75pt; text-align: left; vertical-align: top; dd" & _ 
            "o-char-set: 128"
        Me.TextBoxBikou.Text = "備考" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        CType(Me.TextBoxBikou,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0!
        CType(Me.TextBoxBikou,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 15.1378!
        CType(Me.GroupHeader2,GrapeCity.ActiveReports.SectionReportModel.Section).CanGrow = false
        arr27 = New GrapeCity.ActiveReports.SectionReportModel.ARControl(0){}
        arr27(0) = Me.TextBoxShubetsuKbName
        Me.GroupHeader2.Controls.AddRange(arr27)
        Me.GroupHeader2.DataField = "ShubetsuKb"
        Me.GroupHeader2.Height = 0.1968504!
        CType(Me.GroupHeader2,GrapeCity.ActiveReports.SectionReportModel.Section).Name = "GroupHeader2"
        Me.GroupHeader2.RepeatStyle = GrapeCity.ActiveReports.SectionReportModel.RepeatStyle.OnPageIncludeNoDetail
        Me.GroupHeader2.UnderlayNext = true
        CType(Me.TextBoxShubetsuKbName,GrapeCity.ActiveReports.SectionReportModel.ARControl).Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxShubetsuKbName.CanGrow = false
        CType(Me.TextBoxShubetsuKbName,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1968504!
        CType(Me.TextBoxShubetsuKbName,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 0.07874018!
        Me.TextBoxShubetsuKbName.MultiLine = false
        CType(Me.TextBoxShubetsuKbName,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "TextBoxShubetsuKbName"
        padding_new31 = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxShubetsuKbName.Padding = padding_new31
        Me.TextBoxShubetsuKbName.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: center; vertical-align: mi" & _ 
            "ddle; ddo-char-set: 128"
        Me.TextBoxShubetsuKbName.Text = "主材"
        CType(Me.TextBoxShubetsuKbName,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0!
        CType(Me.TextBoxShubetsuKbName,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.4330709!
        Me.GroupFooter2.Height = 0!
        CType(Me.GroupFooter2,GrapeCity.ActiveReports.SectionReportModel.Section).Name = "GroupFooter2"
        Me.MasterReport = false
        Me.PageSettings.DefaultPaperSize = false
        Me.PageSettings.Margins.Bottom = 0.3937008!
        Me.PageSettings.Margins.Left = 0.3937008!
        Me.PageSettings.Margins.Right = 0.3937008!
        Me.PageSettings.Margins.Top = 0.3937008!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 16.53543!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A3
        Me.PageSettings.PaperWidth = 11.69291!
        Me.PrintWidth = 15.76041!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.GroupHeader2)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter2)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; color: Black; font-family: ""ＭＳ " &
                    "ゴシック""; ddo-char-set: 186; font-size: 8pt", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; font-family: ""MS UI Gothic""; ddo-char-set: 128", "Heading" &
                    "1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold; font-style: inherit; font-family: ""MS UI Gothic""; ddo-char-" &
                    "set: 128", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold; ddo-char-set: 128", "Heading3", "Normal"))
        CType(Me.LabelReportTitle,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxKentouKasho,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxPutDateTime,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label24,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LabelSubTitle1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxDummy1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxBuzaiNo,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxAH_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxAH_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxAH_3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxAH_4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxAH_5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxAH_6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxAP_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxAP_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxAP_3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxAP_4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxAP_5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxAP_6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxAV_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxAV_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxAV_3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxAV_4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxAV_5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxAV_6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label41,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label42,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxHFC_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxHFC_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxHFC_3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxHFC_4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxHFC_5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxHBC_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxHBC_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxHBC_3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxHBC_4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxHBC_5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxHFC_6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxHBC_6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxHFT_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxHFT_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxHFT_3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxHFT_4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxHFT_5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxHBT_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxHBT_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxHBT_3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxHBT_4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxHBT_5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxHFT_6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxHBT_6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxPF_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxPB_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxPF_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxPF_3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxPF_4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxPF_5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxPB_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxPB_3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxPB_4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxPB_5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxPF_6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxPB_6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxVFU_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxVBU_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxVFU_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxVFU_3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxVFU_4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxVFU_5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxVBU_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxVBU_3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxVBU_4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxVBU_5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxVFU_6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxVBU_6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxVFD_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxVFD_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxVFD_3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxVFD_4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxVFD_5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxVBD_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxVBD_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxVBD_3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxVBD_4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxVBD_5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxVFD_6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxVBD_6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxPageNo,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label25,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label23,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label7,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label8,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label9,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label10,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label37,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label11,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label12,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label13,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label14,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label15,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label43,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label16,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label17,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label18,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label19,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label20,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label21,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label44,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label38,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label39,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label40,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label22,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label26,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label27,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label28,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label29,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label30,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_HFC_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_HFC_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_HFC_3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_HFC_4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_HFC_5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_HBC_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_HBC_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_HBC_3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_HBC_4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_HBC_5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label31,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label49,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label55,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label61,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label45,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_HFC_6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_HBC_6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label32,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label33,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label34,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label35,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label36,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_HFT_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_HFT_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_HFT_3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_HFT_4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_HFT_5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_HBT_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_HBT_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_HBT_3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_HBT_4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_HBT_5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label46,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_HFT_6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_HBT_6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label50,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_PF_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_PB_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label51,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label52,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label53,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label54,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_PF_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_PF_3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_PF_4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_PF_5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_PB_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_PB_3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_PB_4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_PB_5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label47,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_PF_6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_PB_6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label56,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label57,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label58,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label59,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label60,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_VFU_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_VFU_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_VFU_3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_VFU_4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_VFU_5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_VBU_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_VBU_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_VBU_3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_VBU_4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_VBU_5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label48,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_VFU_6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_VBU_6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label62,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label63,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label64,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label65,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label66,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_VFD_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_VFD_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_VFD_3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_VFD_4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_VFD_5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_VBD_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_VBD_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_VBD_3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_VBD_4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_VBD_5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label67,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_VFD_6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxK_VBD_6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxBikou,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBoxShubetsuKbName,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me,System.ComponentModel.ISupportInitialize).EndInit
    End Sub


End Class
