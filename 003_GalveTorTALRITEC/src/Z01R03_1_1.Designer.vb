Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Z01R03_1_1
    Inherits SectionReport

    'リポートは、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader

    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail

    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter

    'メモ: 以下のプロシージャは ActiveReports デザイナで必要です。
    'デザイナを使用して変更できます。
    '修正しないで下さい。コード エディタを使って修正しないで下さい。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Z01R03_1_1))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.TextBoxPointName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxTopFlg = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHcF = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHcB = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHaF = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHaB = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPF = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPB = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVcF = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVcB = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVaF = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVaB = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.TextBoxBikou = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.ReportHeader1 = New GrapeCity.ActiveReports.SectionReportModel.ReportHeader()
        Me.ReportFooter1 = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPointName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxTopFlg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHcF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHcB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHaF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHaB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVcF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVcB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVaF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVaB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBikou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Height = 0!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label2
        '
        Me.Label2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Height = 0.5905512!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.07874016!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cent" & _
            "er; vertical-align: middle; ddo-char-set: 128"
        Me.Label2.Text = "載荷点"
        Me.Label2.Top = 0.03937008!
        Me.Label2.Width = 0.472441!
        '
        'Label3
        '
        Me.Label3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Height = 0.5905512!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.5511811!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cent" & _
            "er; vertical-align: middle; ddo-char-set: 128"
        Me.Label3.Text = "先端" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "位置"
        Me.Label3.Top = 0.03937008!
        Me.Label3.Width = 0.472441!
        '
        'Label4
        '
        Me.Label4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Height = 0.1968504!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 1.023622!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cent" & _
            "er; vertical-align: middle; ddo-char-set: 128"
        Me.Label4.Text = "載荷荷重（ 入力値 ）"
        Me.Label4.Top = 0.03937008!
        Me.Label4.Width = 6.299212!
        '
        'Label5
        '
        Me.Label5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Height = 0.1968504!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 1.023622!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cent" & _
            "er; vertical-align: middle; ddo-char-set: 128"
        Me.Label5.Text = "水平横荷重 AH [kN]"
        Me.Label5.Top = 0.2362204!
        Me.Label5.Width = 2.519685!
        '
        'Label6
        '
        Me.Label6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Height = 0.1968504!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 1.023622!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cent" & _
            "er; vertical-align: middle; ddo-char-set: 128"
        Me.Label6.Text = "HcF"
        Me.Label6.Top = 0.4330708!
        Me.Label6.Width = 0.6299213!
        '
        'Label7
        '
        Me.Label7.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label7.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label7.Height = 0.1968504!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 1.653544!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cent" & _
            "er; vertical-align: middle; ddo-char-set: 128"
        Me.Label7.Text = "HcB"
        Me.Label7.Top = 0.4330708!
        Me.Label7.Width = 0.6299213!
        '
        'Label8
        '
        Me.Label8.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label8.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label8.Height = 0.1968504!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 2.283465!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cent" & _
            "er; vertical-align: middle; ddo-char-set: 128"
        Me.Label8.Text = "HaF"
        Me.Label8.Top = 0.4330708!
        Me.Label8.Width = 0.6299213!
        '
        'Label9
        '
        Me.Label9.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label9.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label9.Height = 0.1968504!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 2.913386!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cent" & _
            "er; vertical-align: middle; ddo-char-set: 128"
        Me.Label9.Text = "HaB"
        Me.Label9.Top = 0.4330708!
        Me.Label9.Width = 0.6299213!
        '
        'Label10
        '
        Me.Label10.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Height = 0.1968504!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 3.543307!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cent" & _
            "er; vertical-align: middle; ddo-char-set: 128"
        Me.Label10.Text = "水平縦荷重 AP [kN]"
        Me.Label10.Top = 0.2362204!
        Me.Label10.Width = 1.259843!
        '
        'Label11
        '
        Me.Label11.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label11.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label11.Height = 0.1968504!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 3.543308!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cent" & _
            "er; vertical-align: middle; ddo-char-set: 128"
        Me.Label11.Text = "PF"
        Me.Label11.Top = 0.4330708!
        Me.Label11.Width = 0.6299213!
        '
        'Label12
        '
        Me.Label12.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label12.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label12.Height = 0.1968504!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 4.173229!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cent" & _
            "er; vertical-align: middle; ddo-char-set: 128"
        Me.Label12.Text = "PB"
        Me.Label12.Top = 0.4330708!
        Me.Label12.Width = 0.6299213!
        '
        'Label13
        '
        Me.Label13.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label13.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label13.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label13.Height = 0.1968504!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 4.80315!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cent" & _
            "er; vertical-align: middle; ddo-char-set: 128"
        Me.Label13.Text = "垂直荷重 AV [kN]"
        Me.Label13.Top = 0.2362204!
        Me.Label13.Width = 2.519685!
        '
        'Label14
        '
        Me.Label14.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label14.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label14.Height = 0.1968504!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 4.80315!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cent" & _
            "er; vertical-align: middle; ddo-char-set: 128"
        Me.Label14.Text = "VcF"
        Me.Label14.Top = 0.4330708!
        Me.Label14.Width = 0.6299213!
        '
        'Label15
        '
        Me.Label15.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label15.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label15.Height = 0.1968504!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 5.433071!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cent" & _
            "er; vertical-align: middle; ddo-char-set: 128"
        Me.Label15.Text = "VcB"
        Me.Label15.Top = 0.4330708!
        Me.Label15.Width = 0.6299213!
        '
        'Label16
        '
        Me.Label16.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label16.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label16.Height = 0.1968504!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 6.062993!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cent" & _
            "er; vertical-align: middle; ddo-char-set: 128"
        Me.Label16.Text = "VaF"
        Me.Label16.Top = 0.4330708!
        Me.Label16.Width = 0.6299213!
        '
        'Label17
        '
        Me.Label17.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label17.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label17.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label17.Height = 0.1968504!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 6.692914!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: cent" & _
            "er; vertical-align: middle; ddo-char-set: 128"
        Me.Label17.Text = "VaB"
        Me.Label17.Top = 0.4330708!
        Me.Label17.Width = 0.6299213!
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxPointName, Me.TextBoxTopFlg, Me.TextBoxHcF, Me.TextBoxHcB, Me.TextBoxHaF, Me.TextBoxHaB, Me.TextBoxPF, Me.TextBoxPB, Me.TextBoxVcF, Me.TextBoxVcB, Me.TextBoxVaF, Me.TextBoxVaB})
        Me.Detail.Height = 0.1968504!
        Me.Detail.Name = "Detail"
        '
        'TextBoxPointName
        '
        Me.TextBoxPointName.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPointName.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPointName.CanGrow = False
        Me.TextBoxPointName.Height = 0.1968504!
        Me.TextBoxPointName.Left = 0.07874016!
        Me.TextBoxPointName.MultiLine = False
        Me.TextBoxPointName.Name = "TextBoxPointName"
        Me.TextBoxPointName.Style = "text-align: center; vertical-align: middle"
        Me.TextBoxPointName.Text = "1"
        Me.TextBoxPointName.Top = 3.576279E-07!
        Me.TextBoxPointName.Width = 0.472441!
        '
        'TextBoxTopFlg
        '
        Me.TextBoxTopFlg.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxTopFlg.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxTopFlg.CanGrow = False
        Me.TextBoxTopFlg.Height = 0.19685!
        Me.TextBoxTopFlg.Left = 0.5511811!
        Me.TextBoxTopFlg.MultiLine = False
        Me.TextBoxTopFlg.Name = "TextBoxTopFlg"
        Me.TextBoxTopFlg.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: center; vertical-align: middle;" & _
            " ddo-char-set: 128"
        Me.TextBoxTopFlg.Text = "○"
        Me.TextBoxTopFlg.Top = 0!
        Me.TextBoxTopFlg.Width = 0.472441!
        '
        'TextBoxHcF
        '
        Me.TextBoxHcF.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHcF.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHcF.CanGrow = False
        Me.TextBoxHcF.Height = 0.19685!
        Me.TextBoxHcF.Left = 1.023622!
        Me.TextBoxHcF.MultiLine = False
        Me.TextBoxHcF.Name = "TextBoxHcF"
        Me.TextBoxHcF.OutputFormat = resources.GetString("TextBoxHcF.OutputFormat")
        Me.TextBoxHcF.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHcF.Style = "text-align: right; vertical-align: middle"
        Me.TextBoxHcF.Text = "999.99"
        Me.TextBoxHcF.Top = 3.576279E-07!
        Me.TextBoxHcF.Width = 0.6299213!
        '
        'TextBoxHcB
        '
        Me.TextBoxHcB.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHcB.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHcB.CanGrow = False
        Me.TextBoxHcB.Height = 0.19685!
        Me.TextBoxHcB.Left = 1.653544!
        Me.TextBoxHcB.MultiLine = False
        Me.TextBoxHcB.Name = "TextBoxHcB"
        Me.TextBoxHcB.OutputFormat = resources.GetString("TextBoxHcB.OutputFormat")
        Me.TextBoxHcB.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHcB.Style = "text-align: right; vertical-align: middle"
        Me.TextBoxHcB.Text = "999.99"
        Me.TextBoxHcB.Top = 0!
        Me.TextBoxHcB.Width = 0.6299213!
        '
        'TextBoxHaF
        '
        Me.TextBoxHaF.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHaF.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHaF.CanGrow = False
        Me.TextBoxHaF.Height = 0.19685!
        Me.TextBoxHaF.Left = 2.283465!
        Me.TextBoxHaF.MultiLine = False
        Me.TextBoxHaF.Name = "TextBoxHaF"
        Me.TextBoxHaF.OutputFormat = resources.GetString("TextBoxHaF.OutputFormat")
        Me.TextBoxHaF.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHaF.Style = "text-align: right; vertical-align: middle"
        Me.TextBoxHaF.Text = "999.99"
        Me.TextBoxHaF.Top = 3.576279E-07!
        Me.TextBoxHaF.Width = 0.6299213!
        '
        'TextBoxHaB
        '
        Me.TextBoxHaB.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHaB.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHaB.CanGrow = False
        Me.TextBoxHaB.Height = 0.19685!
        Me.TextBoxHaB.Left = 2.913386!
        Me.TextBoxHaB.MultiLine = False
        Me.TextBoxHaB.Name = "TextBoxHaB"
        Me.TextBoxHaB.OutputFormat = resources.GetString("TextBoxHaB.OutputFormat")
        Me.TextBoxHaB.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHaB.Style = "text-align: right; vertical-align: middle"
        Me.TextBoxHaB.Text = "999.99"
        Me.TextBoxHaB.Top = 0!
        Me.TextBoxHaB.Width = 0.6299213!
        '
        'TextBoxPF
        '
        Me.TextBoxPF.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF.CanGrow = False
        Me.TextBoxPF.Height = 0.19685!
        Me.TextBoxPF.Left = 3.543307!
        Me.TextBoxPF.MultiLine = False
        Me.TextBoxPF.Name = "TextBoxPF"
        Me.TextBoxPF.OutputFormat = resources.GetString("TextBoxPF.OutputFormat")
        Me.TextBoxPF.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPF.Style = "text-align: right; vertical-align: middle"
        Me.TextBoxPF.Text = "999.99"
        Me.TextBoxPF.Top = 3.576279E-07!
        Me.TextBoxPF.Width = 0.6299213!
        '
        'TextBoxPB
        '
        Me.TextBoxPB.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB.CanGrow = False
        Me.TextBoxPB.Height = 0.19685!
        Me.TextBoxPB.Left = 4.173228!
        Me.TextBoxPB.MultiLine = False
        Me.TextBoxPB.Name = "TextBoxPB"
        Me.TextBoxPB.OutputFormat = resources.GetString("TextBoxPB.OutputFormat")
        Me.TextBoxPB.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPB.Style = "text-align: right; vertical-align: middle"
        Me.TextBoxPB.Text = "999.99"
        Me.TextBoxPB.Top = 0!
        Me.TextBoxPB.Width = 0.6299213!
        '
        'TextBoxVcF
        '
        Me.TextBoxVcF.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVcF.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVcF.CanGrow = False
        Me.TextBoxVcF.Height = 0.19685!
        Me.TextBoxVcF.Left = 4.803151!
        Me.TextBoxVcF.MultiLine = False
        Me.TextBoxVcF.Name = "TextBoxVcF"
        Me.TextBoxVcF.OutputFormat = resources.GetString("TextBoxVcF.OutputFormat")
        Me.TextBoxVcF.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVcF.Style = "text-align: right; vertical-align: middle"
        Me.TextBoxVcF.Text = "999.99"
        Me.TextBoxVcF.Top = 3.576279E-07!
        Me.TextBoxVcF.Width = 0.6299213!
        '
        'TextBoxVcB
        '
        Me.TextBoxVcB.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVcB.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVcB.CanGrow = False
        Me.TextBoxVcB.Height = 0.19685!
        Me.TextBoxVcB.Left = 5.433071!
        Me.TextBoxVcB.MultiLine = False
        Me.TextBoxVcB.Name = "TextBoxVcB"
        Me.TextBoxVcB.OutputFormat = resources.GetString("TextBoxVcB.OutputFormat")
        Me.TextBoxVcB.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVcB.Style = "text-align: right; vertical-align: middle"
        Me.TextBoxVcB.Text = "999.99"
        Me.TextBoxVcB.Top = 0!
        Me.TextBoxVcB.Width = 0.6299213!
        '
        'TextBoxVaF
        '
        Me.TextBoxVaF.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVaF.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVaF.CanGrow = False
        Me.TextBoxVaF.Height = 0.19685!
        Me.TextBoxVaF.Left = 6.062993!
        Me.TextBoxVaF.MultiLine = False
        Me.TextBoxVaF.Name = "TextBoxVaF"
        Me.TextBoxVaF.OutputFormat = resources.GetString("TextBoxVaF.OutputFormat")
        Me.TextBoxVaF.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVaF.Style = "text-align: right; vertical-align: middle"
        Me.TextBoxVaF.Text = "999.99"
        Me.TextBoxVaF.Top = 3.576279E-07!
        Me.TextBoxVaF.Width = 0.6299213!
        '
        'TextBoxVaB
        '
        Me.TextBoxVaB.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVaB.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVaB.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVaB.CanGrow = False
        Me.TextBoxVaB.Height = 0.19685!
        Me.TextBoxVaB.Left = 6.692914!
        Me.TextBoxVaB.MultiLine = False
        Me.TextBoxVaB.Name = "TextBoxVaB"
        Me.TextBoxVaB.OutputFormat = resources.GetString("TextBoxVaB.OutputFormat")
        Me.TextBoxVaB.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVaB.Style = "text-align: right; vertical-align: middle"
        Me.TextBoxVaB.Text = "999.99"
        Me.TextBoxVaB.Top = 0!
        Me.TextBoxVaB.Width = 0.6299213!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0!
        Me.PageFooter.Name = "PageFooter"
        '
        'TextBoxBikou
        '
        Me.TextBoxBikou.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.CanGrow = False
        Me.TextBoxBikou.Height = 0.6299213!
        Me.TextBoxBikou.Left = 0.07874016!
        Me.TextBoxBikou.Name = "TextBoxBikou"
        Me.TextBoxBikou.Padding = New GrapeCity.ActiveReports.PaddingEx(3, 3, 3, 3)
        Me.TextBoxBikou.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: left; vertical-align: top; ddo-char" & _
            "-set: 128"
        Me.TextBoxBikou.Text = "備考" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※ F は Fore（若番）、B は Back（老番）を表します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※ " & _
            "腕金形状が舟形である場合、先端の荷重は F に表示されます。"
        Me.TextBoxBikou.Top = 0!
        Me.TextBoxBikou.Width = 7.244094!
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.Label17})
        Me.ReportHeader1.Height = 0.6299213!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxBikou})
        Me.ReportFooter1.Height = 0.6692914!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'Z01R03_1_1
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.3937008!
        Me.PageSettings.Margins.Left = 0.3937008!
        Me.PageSettings.Margins.Right = 0.3937008!
        Me.PageSettings.Margins.Top = 0.3937008!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 7.401575!
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; color: Black; font-fam" & _
                    "ily: ""ＭＳ ゴシック""; ddo-char-set: 186; font-size: 8pt", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; font-family: ""メイリオ""; ddo-char-set: 186", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold; font-style: inherit; font-family: ""メイリオ""; ddo-char" & _
                    "-set: 186", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-weight: bold; font-size: 8pt; font-family: ""メイリオ""; ddo-char-set: 186", "He" & _
                    "ading3", "Normal"))
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.TextBoxPointName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxTopFlg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHcF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHcB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHaF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHaB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVcF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVcB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVaF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVaB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBikou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxPointName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxTopFlg As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxHcF As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxHcB As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxHaF As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxHaB As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPF As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPB As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVcF As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVcB As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVaF As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVaB As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxBikou As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents ReportHeader1 As GrapeCity.ActiveReports.SectionReportModel.ReportHeader
    Private WithEvents ReportFooter1 As GrapeCity.ActiveReports.SectionReportModel.ReportFooter

End Class
