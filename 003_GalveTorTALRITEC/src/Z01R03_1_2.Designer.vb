<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Z01R03_1_2
    Inherits GrapeCity.ActiveReports.SectionReport

    'レポートは、コンポーネント デザイナー クラスでクリーンアップに使用される、
    'dispose メソッドをオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter

    'メモ: 以下のプロシージャは ActiveReports デザイナーで必要です。
    'ActiveReports デザイナーを使用して変更できます。
    'コード エディターを使用して変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Z01R03_1_2))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.TextBoxPointName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxTopFlg = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHFC = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHFT = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHBC = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxHBT = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPF = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxPB = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFU = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVFD = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBU = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBoxVBD = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.ReportHeader1 = New GrapeCity.ActiveReports.SectionReportModel.ReportHeader()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.ReportFooter1 = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter()
        Me.TextBoxBikou = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        CType(Me.TextBoxPointName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxTopFlg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHFC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHFT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHBC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxHBT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxPB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVFD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxVBD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxBikou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Height = 0!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxPointName, Me.TextBoxTopFlg, Me.TextBoxHFC, Me.TextBoxHFT, Me.TextBoxHBC, Me.TextBoxHBT, Me.TextBoxPF, Me.TextBoxPB, Me.TextBoxVFU, Me.TextBoxVFD, Me.TextBoxVBU, Me.TextBoxVBD})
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
        Me.TextBoxPointName.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: center; vertical-align: midd" &
    "le"
        Me.TextBoxPointName.Text = "1"
        Me.TextBoxPointName.Top = 0.0!
        Me.TextBoxPointName.Width = 0.472441!
        '
        'TextBoxTopFlg
        '
        Me.TextBoxTopFlg.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxTopFlg.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxTopFlg.CanGrow = False
        Me.TextBoxTopFlg.Height = 0.1968504!
        Me.TextBoxTopFlg.Left = 0.551181!
        Me.TextBoxTopFlg.MultiLine = False
        Me.TextBoxTopFlg.Name = "TextBoxTopFlg"
        Me.TextBoxTopFlg.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: center; vertical-align: midd" &
    "le; ddo-char-set: 128"
        Me.TextBoxTopFlg.Text = "○"
        Me.TextBoxTopFlg.Top = 0.0!
        Me.TextBoxTopFlg.Width = 0.472441!
        '
        'TextBoxHFC
        '
        Me.TextBoxHFC.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFC.CanGrow = False
        Me.TextBoxHFC.Height = 0.1968504!
        Me.TextBoxHFC.Left = 1.023622!
        Me.TextBoxHFC.MultiLine = False
        Me.TextBoxHFC.Name = "TextBoxHFC"
        Me.TextBoxHFC.OutputFormat = resources.GetString("TextBoxHFC.OutputFormat")
        Me.TextBoxHFC.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFC.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertical-align: mid" &
    "dle"
        Me.TextBoxHFC.Text = "999.99"
        Me.TextBoxHFC.Top = 0.0!
        Me.TextBoxHFC.Width = 0.6299213!
        '
        'TextBoxHFT
        '
        Me.TextBoxHFT.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHFT.CanGrow = False
        Me.TextBoxHFT.Height = 0.1968504!
        Me.TextBoxHFT.Left = 1.653543!
        Me.TextBoxHFT.MultiLine = False
        Me.TextBoxHFT.Name = "TextBoxHFT"
        Me.TextBoxHFT.OutputFormat = resources.GetString("TextBoxHFT.OutputFormat")
        Me.TextBoxHFT.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHFT.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertical-align: mid" &
    "dle"
        Me.TextBoxHFT.Text = "999.99"
        Me.TextBoxHFT.Top = 0.0!
        Me.TextBoxHFT.Width = 0.6299213!
        '
        'TextBoxHBC
        '
        Me.TextBoxHBC.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBC.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBC.CanGrow = False
        Me.TextBoxHBC.Height = 0.1968504!
        Me.TextBoxHBC.Left = 2.283465!
        Me.TextBoxHBC.MultiLine = False
        Me.TextBoxHBC.Name = "TextBoxHBC"
        Me.TextBoxHBC.OutputFormat = resources.GetString("TextBoxHBC.OutputFormat")
        Me.TextBoxHBC.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBC.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertical-align: mid" &
    "dle"
        Me.TextBoxHBC.Text = "999.99"
        Me.TextBoxHBC.Top = 0.0!
        Me.TextBoxHBC.Width = 0.6299213!
        '
        'TextBoxHBT
        '
        Me.TextBoxHBT.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBT.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxHBT.CanGrow = False
        Me.TextBoxHBT.Height = 0.1968504!
        Me.TextBoxHBT.Left = 2.913386!
        Me.TextBoxHBT.MultiLine = False
        Me.TextBoxHBT.Name = "TextBoxHBT"
        Me.TextBoxHBT.OutputFormat = resources.GetString("TextBoxHBT.OutputFormat")
        Me.TextBoxHBT.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxHBT.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertical-align: mid" &
    "dle"
        Me.TextBoxHBT.Text = "999.99"
        Me.TextBoxHBT.Top = 0.0!
        Me.TextBoxHBT.Width = 0.6299213!
        '
        'TextBoxPF
        '
        Me.TextBoxPF.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPF.CanGrow = False
        Me.TextBoxPF.Height = 0.1968504!
        Me.TextBoxPF.Left = 3.543307!
        Me.TextBoxPF.MultiLine = False
        Me.TextBoxPF.Name = "TextBoxPF"
        Me.TextBoxPF.OutputFormat = resources.GetString("TextBoxPF.OutputFormat")
        Me.TextBoxPF.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPF.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertical-align: mid" &
    "dle"
        Me.TextBoxPF.Text = "999.99"
        Me.TextBoxPF.Top = 0.0!
        Me.TextBoxPF.Width = 0.6299213!
        '
        'TextBoxPB
        '
        Me.TextBoxPB.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxPB.CanGrow = False
        Me.TextBoxPB.Height = 0.1968504!
        Me.TextBoxPB.Left = 4.173228!
        Me.TextBoxPB.MultiLine = False
        Me.TextBoxPB.Name = "TextBoxPB"
        Me.TextBoxPB.OutputFormat = resources.GetString("TextBoxPB.OutputFormat")
        Me.TextBoxPB.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxPB.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertical-align: mid" &
    "dle"
        Me.TextBoxPB.Text = "999.99"
        Me.TextBoxPB.Top = 0.0!
        Me.TextBoxPB.Width = 0.6299213!
        '
        'TextBoxVFU
        '
        Me.TextBoxVFU.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFU.CanGrow = False
        Me.TextBoxVFU.Height = 0.1968504!
        Me.TextBoxVFU.Left = 4.80315!
        Me.TextBoxVFU.MultiLine = False
        Me.TextBoxVFU.Name = "TextBoxVFU"
        Me.TextBoxVFU.OutputFormat = resources.GetString("TextBoxVFU.OutputFormat")
        Me.TextBoxVFU.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFU.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertical-align: mid" &
    "dle"
        Me.TextBoxVFU.Text = "999.99"
        Me.TextBoxVFU.Top = 0.0!
        Me.TextBoxVFU.Width = 0.6299213!
        '
        'TextBoxVFD
        '
        Me.TextBoxVFD.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVFD.CanGrow = False
        Me.TextBoxVFD.Height = 0.1968504!
        Me.TextBoxVFD.Left = 5.433072!
        Me.TextBoxVFD.MultiLine = False
        Me.TextBoxVFD.Name = "TextBoxVFD"
        Me.TextBoxVFD.OutputFormat = resources.GetString("TextBoxVFD.OutputFormat")
        Me.TextBoxVFD.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVFD.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertical-align: mid" &
    "dle"
        Me.TextBoxVFD.Text = "999.99"
        Me.TextBoxVFD.Top = 0.0!
        Me.TextBoxVFD.Width = 0.6299213!
        '
        'TextBoxVBU
        '
        Me.TextBoxVBU.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBU.CanGrow = False
        Me.TextBoxVBU.Height = 0.1968504!
        Me.TextBoxVBU.Left = 6.062993!
        Me.TextBoxVBU.MultiLine = False
        Me.TextBoxVBU.Name = "TextBoxVBU"
        Me.TextBoxVBU.OutputFormat = resources.GetString("TextBoxVBU.OutputFormat")
        Me.TextBoxVBU.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBU.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertical-align: mid" &
    "dle"
        Me.TextBoxVBU.Text = "999.99"
        Me.TextBoxVBU.Top = 0.0!
        Me.TextBoxVBU.Width = 0.6299213!
        '
        'TextBoxVBD
        '
        Me.TextBoxVBD.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxVBD.CanGrow = False
        Me.TextBoxVBD.Height = 0.1968504!
        Me.TextBoxVBD.Left = 6.692914!
        Me.TextBoxVBD.MultiLine = False
        Me.TextBoxVBD.Name = "TextBoxVBD"
        Me.TextBoxVBD.OutputFormat = resources.GetString("TextBoxVBD.OutputFormat")
        Me.TextBoxVBD.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.TextBoxVBD.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: right; vertical-align: mid" &
    "dle"
        Me.TextBoxVBD.Text = "999.99"
        Me.TextBoxVBD.Top = 0.0!
        Me.TextBoxVBD.Width = 0.6299213!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label13, Me.Label1, Me.Label11, Me.Label14, Me.Label15, Me.Label16, Me.Label17})
        Me.ReportHeader1.Height = 0.6299216!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'Label2
        '
        Me.Label2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Height = 0.5905511!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.07874016!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: " &
    "center; vertical-align: middle; ddo-char-set: 128"
        Me.Label2.Text = "載荷点"
        Me.Label2.Top = 0.03937008!
        Me.Label2.Width = 0.472441!
        '
        'Label3
        '
        Me.Label3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Height = 0.5905511!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.5511811!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: " &
    "center; vertical-align: middle; ddo-char-set: 128"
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
        Me.Label4.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: " &
    "center; vertical-align: middle; ddo-char-set: 128"
        Me.Label4.Text = "載荷荷重（ 振分後 ）"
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
        Me.Label5.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: " &
    "center; vertical-align: middle; ddo-char-set: 128"
        Me.Label5.Text = "水平横荷重 AH [kN]"
        Me.Label5.Top = 0.2362203!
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
        Me.Label6.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: " &
    "center; vertical-align: middle; ddo-char-set: 128"
        Me.Label6.Text = "HFC"
        Me.Label6.Top = 0.4330709!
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
        Me.Label7.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: " &
    "center; vertical-align: middle; ddo-char-set: 128"
        Me.Label7.Text = "HFT"
        Me.Label7.Top = 0.433071!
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
        Me.Label8.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: " &
    "center; vertical-align: middle; ddo-char-set: 128"
        Me.Label8.Text = "HBC"
        Me.Label8.Top = 0.433071!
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
        Me.Label9.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: " &
    "center; vertical-align: middle; ddo-char-set: 128"
        Me.Label9.Text = "HBT"
        Me.Label9.Top = 0.433071!
        Me.Label9.Width = 0.6299213!
        '
        'Label10
        '
        Me.Label10.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Height = 0.1969652!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 3.543307!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: " &
    "center; vertical-align: middle; ddo-char-set: 128"
        Me.Label10.Text = "水平縦荷重 AP [kN]"
        Me.Label10.Top = 0.2361057!
        Me.Label10.Width = 1.259842!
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
        Me.Label13.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: " &
    "center; vertical-align: middle; ddo-char-set: 128"
        Me.Label13.Text = "垂直荷重 AV [kN]"
        Me.Label13.Top = 0.2362205!
        Me.Label13.Width = 2.519685!
        '
        'Label1
        '
        Me.Label1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label1.Height = 0.1968504!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 3.543307!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: " &
    "center; vertical-align: middle; ddo-char-set: 128"
        Me.Label1.Text = "PF"
        Me.Label1.Top = 0.4330709!
        Me.Label1.Width = 0.6299213!
        '
        'Label11
        '
        Me.Label11.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label11.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label11.Height = 0.1968504!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 4.173228!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: " &
    "center; vertical-align: middle; ddo-char-set: 128"
        Me.Label11.Text = "PB"
        Me.Label11.Top = 0.4330709!
        Me.Label11.Width = 0.6299213!
        '
        'Label14
        '
        Me.Label14.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label14.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label14.Height = 0.1968504!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 4.80315!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: " &
    "center; vertical-align: middle; ddo-char-set: 128"
        Me.Label14.Text = "VFU"
        Me.Label14.Top = 0.4330712!
        Me.Label14.Width = 0.6299213!
        '
        'Label15
        '
        Me.Label15.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label15.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label15.Height = 0.1968504!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 5.433072!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: " &
    "center; vertical-align: middle; ddo-char-set: 128"
        Me.Label15.Text = "VFD"
        Me.Label15.Top = 0.4330712!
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
        Me.Label16.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: " &
    "center; vertical-align: middle; ddo-char-set: 128"
        Me.Label16.Text = "VBU"
        Me.Label16.Top = 0.4330712!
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
        Me.Label17.Style = "background-color: WhiteSmoke; font-family: メイリオ; font-size: 8.25pt; text-align: " &
    "center; vertical-align: middle; ddo-char-set: 128"
        Me.Label17.Text = "VBD"
        Me.Label17.Top = 0.4330712!
        Me.Label17.Width = 0.6299213!
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBoxBikou})
        Me.ReportFooter1.Height = 1.062992!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'TextBoxBikou
        '
        Me.TextBoxBikou.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBoxBikou.CanGrow = False
        Me.TextBoxBikou.Height = 1.023622!
        Me.TextBoxBikou.Left = 0.07874016!
        Me.TextBoxBikou.Name = "TextBoxBikou"
        Me.TextBoxBikou.Padding = New GrapeCity.ActiveReports.PaddingEx(3, 3, 3, 3)
        Me.TextBoxBikou.Style = "font-family: メイリオ; font-size: 8.25pt; text-align: left; vertical-align: top; ddo" &
    "-char-set: 128"
        Me.TextBoxBikou.Text = "備考" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※ F は" &
    " Fore（若番）、B は Back（老番）を表します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※ C は（圧縮）、T は（引張）を表します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
    "※ U は（上方向）、D は（下方向）を表します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※ 腕金形状が舟形である場合、先端の荷重は 1/2 に分解して F、B へ振り分けます。（AP荷重以" &
    "外）"
        Me.TextBoxBikou.Top = 0.0!
        Me.TextBoxBikou.Width = 7.244094!
        '
        'Z01R03_1_2
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.3937008!
        Me.PageSettings.Margins.Left = 0.3937008!
        Me.PageSettings.Margins.Right = 0.3937008!
        Me.PageSettings.Margins.Top = 0.3937008!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 7.401575!
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; color: Black; font-fam" &
            "ily: ""ＭＳ ゴシック""; ddo-char-set: 186; font-size: 8pt", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; font-family: ""MS UI Gothic""; ddo-char-set: 128", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold; font-style: inherit; font-family: ""MS UI Gothic""; dd" &
            "o-char-set: 128", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold; ddo-char-set: 128", "Heading3", "Normal"))
        CType(Me.TextBoxPointName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxTopFlg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHFT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxHBT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxPB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVFD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxVBD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxBikou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Private WithEvents TextBoxPointName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxTopFlg As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxHFC As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxHFT As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxHBC As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxHBT As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPF As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPB As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVFU As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVFD As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVBU As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVBD As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents ReportHeader1 As GrapeCity.ActiveReports.SectionReportModel.ReportHeader
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents ReportFooter1 As GrapeCity.ActiveReports.SectionReportModel.ReportFooter
    Private WithEvents TextBoxBikou As GrapeCity.ActiveReports.SectionReportModel.TextBox
End Class
