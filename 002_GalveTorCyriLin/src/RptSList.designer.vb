Partial Class RptSList
    Inherits GrapeCity.ActiveReports.SectionReport

    'メモ: 以下のプロシージャは ActiveReports デザイナーで必要です。
    'ActiveReports デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail

    'メモ: 以下のプロシージャは ActiveReports デザイナーで必要です。
    'ActiveReports デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RptSList))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail
        Me.txtTNo = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtL1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtL2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtL3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtL4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtL5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtL6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtL7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtHenshin = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtB1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtB2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtB3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtGaishi = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtCurve = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtShita = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtI1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtI2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtNoNo = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtS = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtH = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line24 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line25 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line26 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line27 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line28 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line29 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line30 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line31 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line32 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line33 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line34 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line35 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line36 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line37 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line38 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line39 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line40 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line41 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line42 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line43 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line44 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line45 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader
        Me.TextBox1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox13 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox15 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox17 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox19 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox21 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox23 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox25 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox27 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox29 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox31 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox33 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox35 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox37 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox39 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line8 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line9 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line10 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line11 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line12 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line13 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line14 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line15 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line16 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line17 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line18 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line19 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line20 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line21 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line22 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line23 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter
        CType(Me.txtTNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtL2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtL3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtL4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtL5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtL6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtL7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHenshin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtB2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtB3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGaishi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtI1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtI2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNoNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtTNo, Me.txtL1, Me.txtL2, Me.txtL3, Me.txtL4, Me.txtL5, Me.txtL6, Me.txtL7, Me.txtHenshin, Me.txtB1, Me.txtB2, Me.txtB3, Me.txtGaishi, Me.txtCurve, Me.txtShita, Me.txtI1, Me.txtI2, Me.txtNoNo, Me.txtS, Me.txtH, Me.Line24, Me.Line25, Me.Line26, Me.Line27, Me.Line28, Me.Line29, Me.Line30, Me.Line31, Me.Line32, Me.Line33, Me.Line34, Me.Line35, Me.Line36, Me.Line37, Me.Line38, Me.Line39, Me.Line40, Me.Line41, Me.Line42, Me.Line43, Me.Line44, Me.Line45})
        Me.Detail.Height = 0.84375!
        Me.Detail.Name = "Detail"
        '
        'txtTNo
        '
        Me.txtTNo.Height = 0.1968504!
        Me.txtTNo.Left = 0!
        Me.txtTNo.Name = "txtTNo"
        Me.txtTNo.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: center; vertical-align: middle"
        Me.txtTNo.Text = "@@@@@@"
        Me.txtTNo.Top = 0!
        Me.txtTNo.Width = 0.6338583!
        '
        'txtL1
        '
        Me.txtL1.Height = 0.1968504!
        Me.txtL1.Left = 0.6546916!
        Me.txtL1.Name = "txtL1"
        Me.txtL1.OutputFormat = resources.GetString("txtL1.OutputFormat")
        Me.txtL1.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: right; vertical-align: middle"
        Me.txtL1.Text = "@@@@"
        Me.txtL1.Top = 0!
        Me.txtL1.Width = 0.4251969!
        '
        'txtL2
        '
        Me.txtL2.Height = 0.1968504!
        Me.txtL2.Left = 1.104659!
        Me.txtL2.Name = "txtL2"
        Me.txtL2.OutputFormat = resources.GetString("txtL2.OutputFormat")
        Me.txtL2.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: right; vertical-align: middle"
        Me.txtL2.Text = "@@@@"
        Me.txtL2.Top = 0!
        Me.txtL2.Width = 0.4251969!
        '
        'txtL3
        '
        Me.txtL3.Height = 0.1968504!
        Me.txtL3.Left = 1.550689!
        Me.txtL3.Name = "txtL3"
        Me.txtL3.OutputFormat = resources.GetString("txtL3.OutputFormat")
        Me.txtL3.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: right; vertical-align: middle"
        Me.txtL3.Text = "@@@@"
        Me.txtL3.Top = 0!
        Me.txtL3.Width = 0.4251969!
        '
        'txtL4
        '
        Me.txtL4.Height = 0.1968504!
        Me.txtL4.Left = 2.000656!
        Me.txtL4.Name = "txtL4"
        Me.txtL4.OutputFormat = resources.GetString("txtL4.OutputFormat")
        Me.txtL4.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: right; vertical-align: middle"
        Me.txtL4.Text = "@@@@@"
        Me.txtL4.Top = 0!
        Me.txtL4.Width = 0.472441!
        '
        'txtL5
        '
        Me.txtL5.Height = 0.1968504!
        Me.txtL5.Left = 2.488353!
        Me.txtL5.Name = "txtL5"
        Me.txtL5.OutputFormat = resources.GetString("txtL5.OutputFormat")
        Me.txtL5.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: right; vertical-align: middl" & _
            "e"
        Me.txtL5.Text = "@@@@@"
        Me.txtL5.Top = 0!
        Me.txtL5.Width = 0.472441!
        '
        'txtL6
        '
        Me.txtL6.Height = 0.1968504!
        Me.txtL6.Left = 2.979987!
        Me.txtL6.Name = "txtL6"
        Me.txtL6.OutputFormat = resources.GetString("txtL6.OutputFormat")
        Me.txtL6.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: right; vertical-align: middle"
        Me.txtL6.Text = "@@@@"
        Me.txtL6.Top = 0!
        Me.txtL6.Width = 0.4251969!
        '
        'txtL7
        '
        Me.txtL7.Height = 0.1968504!
        Me.txtL7.Left = 3.427903!
        Me.txtL7.Name = "txtL7"
        Me.txtL7.OutputFormat = resources.GetString("txtL7.OutputFormat")
        Me.txtL7.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: right; vertical-align: middle"
        Me.txtL7.Text = "@@@@"
        Me.txtL7.Top = 0!
        Me.txtL7.Width = 0.4251969!
        '
        'txtHenshin
        '
        Me.txtHenshin.Height = 0.1968504!
        Me.txtHenshin.Left = 3.875328!
        Me.txtHenshin.Name = "txtHenshin"
        Me.txtHenshin.OutputFormat = resources.GetString("txtHenshin.OutputFormat")
        Me.txtHenshin.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: right; vertical-align: middle"
        Me.txtHenshin.Text = "@@@@"
        Me.txtHenshin.Top = 0!
        Me.txtHenshin.Width = 0.4251969!
        '
        'txtB1
        '
        Me.txtB1.Height = 0.1968504!
        Me.txtB1.Left = 4.323245!
        Me.txtB1.Name = "txtB1"
        Me.txtB1.OutputFormat = resources.GetString("txtB1.OutputFormat")
        Me.txtB1.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: right; vertical-align: middle"
        Me.txtB1.Text = "@@@@"
        Me.txtB1.Top = 0!
        Me.txtB1.Width = 0.4251969!
        '
        'txtB2
        '
        Me.txtB2.Height = 0.1968504!
        Me.txtB2.Left = 4.771326!
        Me.txtB2.Name = "txtB2"
        Me.txtB2.OutputFormat = resources.GetString("txtB2.OutputFormat")
        Me.txtB2.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: right; vertical-align: middle"
        Me.txtB2.Text = "@@@@"
        Me.txtB2.Top = 0!
        Me.txtB2.Width = 0.4251969!
        '
        'txtB3
        '
        Me.txtB3.Height = 0.1968504!
        Me.txtB3.Left = 5.219242!
        Me.txtB3.Name = "txtB3"
        Me.txtB3.OutputFormat = resources.GetString("txtB3.OutputFormat")
        Me.txtB3.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: right; vertical-align: middle"
        Me.txtB3.Text = "@@@@"
        Me.txtB3.Top = 0!
        Me.txtB3.Width = 0.4251969!
        '
        'txtGaishi
        '
        Me.txtGaishi.Height = 0.1968504!
        Me.txtGaishi.Left = 5.667159!
        Me.txtGaishi.Name = "txtGaishi"
        Me.txtGaishi.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: center; vertical-align: midd" & _
            "le"
        Me.txtGaishi.Text = "@"
        Me.txtGaishi.Top = 0!
        Me.txtGaishi.Width = 0.2598425!
        '
        'txtCurve
        '
        Me.txtCurve.Height = 0.1968504!
        Me.txtCurve.Left = 5.948409!
        Me.txtCurve.Name = "txtCurve"
        Me.txtCurve.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: center; vertical-align: midd" & _
            "le"
        Me.txtCurve.Text = "@"
        Me.txtCurve.Top = 0!
        Me.txtCurve.Width = 0.2598425!
        '
        'txtShita
        '
        Me.txtShita.Height = 0.1968504!
        Me.txtShita.Left = 6.229659!
        Me.txtShita.Name = "txtShita"
        Me.txtShita.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: right; vertical-align: middle"
        Me.txtShita.Text = "@@°@@′"
        Me.txtShita.Top = 0!
        Me.txtShita.Width = 0.6356628!
        '
        'txtI1
        '
        Me.txtI1.Height = 0.1968504!
        Me.txtI1.Left = 6.885909!
        Me.txtI1.Name = "txtI1"
        Me.txtI1.OutputFormat = resources.GetString("txtI1.OutputFormat")
        Me.txtI1.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: right; vertical-align: middle"
        Me.txtI1.Text = "@@@@@@"
        Me.txtI1.Top = 0!
        Me.txtI1.Width = 0.6356628!
        '
        'txtI2
        '
        Me.txtI2.Height = 0.1968504!
        Me.txtI2.Left = 7.541995!
        Me.txtI2.Name = "txtI2"
        Me.txtI2.OutputFormat = resources.GetString("txtI2.OutputFormat")
        Me.txtI2.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: right; vertical-align: middle"
        Me.txtI2.Text = "@@@@@@"
        Me.txtI2.Top = 0!
        Me.txtI2.Width = 0.6356628!
        '
        'txtNoNo
        '
        Me.txtNoNo.Height = 0.1968504!
        Me.txtNoNo.Left = 8.198245!
        Me.txtNoNo.Name = "txtNoNo"
        Me.txtNoNo.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: center; vertical-align: middl" & _
            "e"
        Me.txtNoNo.Text = "@@@@@@～@@@@@@"
        Me.txtNoNo.Top = 0!
        Me.txtNoNo.Width = 1.073163!
        '
        'txtS
        '
        Me.txtS.Height = 0.1968504!
        Me.txtS.Left = 9.291995!
        Me.txtS.Name = "txtS"
        Me.txtS.OutputFormat = resources.GetString("txtS.OutputFormat")
        Me.txtS.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: right; vertical-align: middle"
        Me.txtS.Text = "@@@@@@"
        Me.txtS.Top = 0!
        Me.txtS.Width = 0.6148295!
        '
        'txtH
        '
        Me.txtH.Height = 0.1968504!
        Me.txtH.Left = 9.927411!
        Me.txtH.Name = "txtH"
        Me.txtH.OutputFormat = resources.GetString("txtH.OutputFormat")
        Me.txtH.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: right; vertical-align: middle"
        Me.txtH.Text = "@@@@@@"
        Me.txtH.Top = 0!
        Me.txtH.Width = 0.6148295!
        '
        'Line24
        '
        Me.Line24.Height = 0!
        Me.Line24.Left = 0!
        Me.Line24.LineWeight = 2.0!
        Me.Line24.Name = "Line24"
        Me.Line24.Top = 0.1979167!
        Me.Line24.Width = 10.56299!
        Me.Line24.X1 = 0!
        Me.Line24.X2 = 10.56299!
        Me.Line24.Y1 = 0.1979167!
        Me.Line24.Y2 = 0.1979167!
        '
        'Line25
        '
        Me.Line25.Height = 0.1968504!
        Me.Line25.Left = 0!
        Me.Line25.LineWeight = 2.0!
        Me.Line25.Name = "Line25"
        Me.Line25.Top = 0!
        Me.Line25.Width = 0!
        Me.Line25.X1 = 0!
        Me.Line25.X2 = 0!
        Me.Line25.Y1 = 0!
        Me.Line25.Y2 = 0.1968504!
        '
        'Line26
        '
        Me.Line26.Height = 0.1968504!
        Me.Line26.Left = 0.65625!
        Me.Line26.LineWeight = 2.0!
        Me.Line26.Name = "Line26"
        Me.Line26.Top = 0!
        Me.Line26.Width = 0!
        Me.Line26.X1 = 0.65625!
        Me.Line26.X2 = 0.65625!
        Me.Line26.Y1 = 0!
        Me.Line26.Y2 = 0.1968504!
        '
        'Line27
        '
        Me.Line27.Height = 0.1968503!
        Me.Line27.Left = 1.104167!
        Me.Line27.LineWeight = 2.0!
        Me.Line27.Name = "Line27"
        Me.Line27.Top = 0.001017056!
        Me.Line27.Width = 0!
        Me.Line27.X1 = 1.104167!
        Me.Line27.X2 = 1.104167!
        Me.Line27.Y1 = 0.001017056!
        Me.Line27.Y2 = 0.1978674!
        '
        'Line28
        '
        Me.Line28.Height = 0.1968504!
        Me.Line28.Left = 1.555118!
        Me.Line28.LineWeight = 2.0!
        Me.Line28.Name = "Line28"
        Me.Line28.Top = 0!
        Me.Line28.Width = 0!
        Me.Line28.X1 = 1.555118!
        Me.Line28.X2 = 1.555118!
        Me.Line28.Y1 = 0!
        Me.Line28.Y2 = 0.1968504!
        '
        'Line29
        '
        Me.Line29.Height = 0.1968504!
        Me.Line29.Left = 2.003937!
        Me.Line29.LineWeight = 2.0!
        Me.Line29.Name = "Line29"
        Me.Line29.Top = 0!
        Me.Line29.Width = 0!
        Me.Line29.X1 = 2.003937!
        Me.Line29.X2 = 2.003937!
        Me.Line29.Y1 = 0!
        Me.Line29.Y2 = 0.1968504!
        '
        'Line30
        '
        Me.Line30.Height = 0.1968503!
        Me.Line30.Left = 2.492126!
        Me.Line30.LineWeight = 2.0!
        Me.Line30.Name = "Line30"
        Me.Line30.Top = 0.001017056!
        Me.Line30.Width = 0!
        Me.Line30.X1 = 2.492126!
        Me.Line30.X2 = 2.492126!
        Me.Line30.Y1 = 0.001017056!
        Me.Line30.Y2 = 0.1978674!
        '
        'Line31
        '
        Me.Line31.Height = 0.1968504!
        Me.Line31.Left = 2.984252!
        Me.Line31.LineWeight = 2.0!
        Me.Line31.Name = "Line31"
        Me.Line31.Top = 0!
        Me.Line31.Width = 0!
        Me.Line31.X1 = 2.984252!
        Me.Line31.X2 = 2.984252!
        Me.Line31.Y1 = 0!
        Me.Line31.Y2 = 0.1968504!
        '
        'Line32
        '
        Me.Line32.Height = 0.1968504!
        Me.Line32.Left = 3.429134!
        Me.Line32.LineWeight = 2.0!
        Me.Line32.Name = "Line32"
        Me.Line32.Top = 0!
        Me.Line32.Width = 0!
        Me.Line32.X1 = 3.429134!
        Me.Line32.X2 = 3.429134!
        Me.Line32.Y1 = 0!
        Me.Line32.Y2 = 0.1968504!
        '
        'Line33
        '
        Me.Line33.Height = 0.1968504!
        Me.Line33.Left = 3.877953!
        Me.Line33.LineWeight = 2.0!
        Me.Line33.Name = "Line33"
        Me.Line33.Top = 0!
        Me.Line33.Width = 0!
        Me.Line33.X1 = 3.877953!
        Me.Line33.X2 = 3.877953!
        Me.Line33.Y1 = 0!
        Me.Line33.Y2 = 0.1968504!
        '
        'Line34
        '
        Me.Line34.Height = 0.1968504!
        Me.Line34.Left = 4.326772!
        Me.Line34.LineWeight = 2.0!
        Me.Line34.Name = "Line34"
        Me.Line34.Top = 0!
        Me.Line34.Width = 0!
        Me.Line34.X1 = 4.326772!
        Me.Line34.X2 = 4.326772!
        Me.Line34.Y1 = 0!
        Me.Line34.Y2 = 0.1968504!
        '
        'Line35
        '
        Me.Line35.Height = 0.1968504!
        Me.Line35.Left = 4.775591!
        Me.Line35.LineWeight = 2.0!
        Me.Line35.Name = "Line35"
        Me.Line35.Top = 0!
        Me.Line35.Width = 0!
        Me.Line35.X1 = 4.775591!
        Me.Line35.X2 = 4.775591!
        Me.Line35.Y1 = 0!
        Me.Line35.Y2 = 0.1968504!
        '
        'Line36
        '
        Me.Line36.Height = 0.1968504!
        Me.Line36.Left = 5.21875!
        Me.Line36.LineWeight = 2.0!
        Me.Line36.Name = "Line36"
        Me.Line36.Top = 0!
        Me.Line36.Width = 0!
        Me.Line36.X1 = 5.21875!
        Me.Line36.X2 = 5.21875!
        Me.Line36.Y1 = 0!
        Me.Line36.Y2 = 0.1968504!
        '
        'Line37
        '
        Me.Line37.Height = 0.1968504!
        Me.Line37.Left = 5.669291!
        Me.Line37.LineWeight = 2.0!
        Me.Line37.Name = "Line37"
        Me.Line37.Top = 0!
        Me.Line37.Width = 0!
        Me.Line37.X1 = 5.669291!
        Me.Line37.X2 = 5.669291!
        Me.Line37.Y1 = 0!
        Me.Line37.Y2 = 0.1968504!
        '
        'Line38
        '
        Me.Line38.Height = 0.1968504!
        Me.Line38.Left = 5.952756!
        Me.Line38.LineWeight = 2.0!
        Me.Line38.Name = "Line38"
        Me.Line38.Top = 0!
        Me.Line38.Width = 0!
        Me.Line38.X1 = 5.952756!
        Me.Line38.X2 = 5.952756!
        Me.Line38.Y1 = 0!
        Me.Line38.Y2 = 0.1968504!
        '
        'Line39
        '
        Me.Line39.Height = 0.1968504!
        Me.Line39.Left = 6.232284!
        Me.Line39.LineWeight = 2.0!
        Me.Line39.Name = "Line39"
        Me.Line39.Top = 0!
        Me.Line39.Width = 0!
        Me.Line39.X1 = 6.232284!
        Me.Line39.X2 = 6.232284!
        Me.Line39.Y1 = 0!
        Me.Line39.Y2 = 0.1968504!
        '
        'Line40
        '
        Me.Line40.Height = 0.1968504!
        Me.Line40.Left = 6.889764!
        Me.Line40.LineWeight = 2.0!
        Me.Line40.Name = "Line40"
        Me.Line40.Top = 0!
        Me.Line40.Width = 0!
        Me.Line40.X1 = 6.889764!
        Me.Line40.X2 = 6.889764!
        Me.Line40.Y1 = 0!
        Me.Line40.Y2 = 0.1968504!
        '
        'Line41
        '
        Me.Line41.Height = 0.1968504!
        Me.Line41.Left = 7.541667!
        Me.Line41.LineWeight = 2.0!
        Me.Line41.Name = "Line41"
        Me.Line41.Top = 0!
        Me.Line41.Width = 0!
        Me.Line41.X1 = 7.541667!
        Me.Line41.X2 = 7.541667!
        Me.Line41.Y1 = 0!
        Me.Line41.Y2 = 0.1968504!
        '
        'Line42
        '
        Me.Line42.Height = 0.1968504!
        Me.Line42.Left = 8.200788!
        Me.Line42.LineWeight = 2.0!
        Me.Line42.Name = "Line42"
        Me.Line42.Top = 0!
        Me.Line42.Width = 0!
        Me.Line42.X1 = 8.200788!
        Me.Line42.X2 = 8.200788!
        Me.Line42.Y1 = 0!
        Me.Line42.Y2 = 0.1968504!
        '
        'Line43
        '
        Me.Line43.Height = 0.1968504!
        Me.Line43.Left = 9.291667!
        Me.Line43.LineWeight = 2.0!
        Me.Line43.Name = "Line43"
        Me.Line43.Top = 0!
        Me.Line43.Width = 0!
        Me.Line43.X1 = 9.291667!
        Me.Line43.X2 = 9.291667!
        Me.Line43.Y1 = 0!
        Me.Line43.Y2 = 0.1968504!
        '
        'Line44
        '
        Me.Line44.Height = 0.1968504!
        Me.Line44.Left = 9.929133!
        Me.Line44.LineWeight = 2.0!
        Me.Line44.Name = "Line44"
        Me.Line44.Top = 0!
        Me.Line44.Width = 0!
        Me.Line44.X1 = 9.929133!
        Me.Line44.X2 = 9.929133!
        Me.Line44.Y1 = 0!
        Me.Line44.Y2 = 0.1968504!
        '
        'Line45
        '
        Me.Line45.Height = 0.1968504!
        Me.Line45.Left = 10.55512!
        Me.Line45.LineWeight = 2.0!
        Me.Line45.Name = "Line45"
        Me.Line45.Top = 0!
        Me.Line45.Width = 0!
        Me.Line45.X1 = 10.55512!
        Me.Line45.X2 = 10.55512!
        Me.Line45.Y1 = 0!
        Me.Line45.Y2 = 0.1968504!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.CanShrink = True
        Me.GroupHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBox1, Me.TextBox3, Me.TextBox5, Me.TextBox7, Me.TextBox9, Me.TextBox11, Me.TextBox13, Me.TextBox15, Me.TextBox17, Me.TextBox19, Me.TextBox21, Me.TextBox23, Me.TextBox25, Me.TextBox27, Me.TextBox29, Me.TextBox31, Me.TextBox33, Me.TextBox35, Me.TextBox37, Me.TextBox39, Me.Line1, Me.Line2, Me.Line3, Me.Line4, Me.Line5, Me.Line6, Me.Line7, Me.Line8, Me.Line9, Me.Line10, Me.Line11, Me.Line12, Me.Line13, Me.Line14, Me.Line15, Me.Line16, Me.Line17, Me.Line18, Me.Line19, Me.Line20, Me.Line21, Me.Line22, Me.Line23})
        Me.GroupHeader1.Height = 0.6086066!
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.RepeatStyle = GrapeCity.ActiveReports.SectionReportModel.RepeatStyle.OnPage
        '
        'TextBox1
        '
        Me.TextBox1.Height = 0.1979167!
        Me.TextBox1.Left = 0!
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: center; vertical-align: midd" & _
            "le"
        Me.TextBox1.Text = "鉄塔番号"
        Me.TextBox1.Top = 0!
        Me.TextBox1.Width = 0.6354167!
        '
        'TextBox3
        '
        Me.TextBox3.Height = 0.1979167!
        Me.TextBox3.Left = 0.65625!
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: center; vertical-align: midd" & _
            "le"
        Me.TextBox3.Text = "L1(m)"
        Me.TextBox3.Top = 0!
        Me.TextBox3.Width = 0.4270833!
        '
        'TextBox5
        '
        Me.TextBox5.Height = 0.1979167!
        Me.TextBox5.Left = 1.104167!
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: center; vertical-align: midd" & _
            "le"
        Me.TextBox5.Text = "L2(m)"
        Me.TextBox5.Top = 0!
        Me.TextBox5.Width = 0.4270833!
        '
        'TextBox7
        '
        Me.TextBox7.Height = 0.1979167!
        Me.TextBox7.Left = 1.552083!
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: center; vertical-align: midd" & _
            "le"
        Me.TextBox7.Text = "L3(m)"
        Me.TextBox7.Top = 0!
        Me.TextBox7.Width = 0.4270833!
        '
        'TextBox9
        '
        Me.TextBox9.Height = 0.1968504!
        Me.TextBox9.Left = 2!
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: center; vertical-align: midd" & _
            "le"
        Me.TextBox9.Text = "L4(m)"
        Me.TextBox9.Top = 0!
        Me.TextBox9.Width = 0.472441!
        '
        'TextBox11
        '
        Me.TextBox11.Height = 0.1968504!
        Me.TextBox11.Left = 2.489583!
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: center; vertical-align: midd" & _
            "le"
        Me.TextBox11.Text = "L5(m)"
        Me.TextBox11.Top = 0!
        Me.TextBox11.Width = 0.472441!
        '
        'TextBox13
        '
        Me.TextBox13.Height = 0.1979167!
        Me.TextBox13.Left = 2.979167!
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: center; vertical-align: midd" & _
            "le"
        Me.TextBox13.Text = "L6(m)"
        Me.TextBox13.Top = 0!
        Me.TextBox13.Width = 0.4270833!
        '
        'TextBox15
        '
        Me.TextBox15.Height = 0.1979167!
        Me.TextBox15.Left = 3.427083!
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: center; vertical-align: midd" & _
            "le"
        Me.TextBox15.Text = "L7(m)"
        Me.TextBox15.Top = 0!
        Me.TextBox15.Width = 0.4270833!
        '
        'TextBox17
        '
        Me.TextBox17.Height = 0.1979167!
        Me.TextBox17.Left = 3.875!
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: center; vertical-align: midd" & _
            "le"
        Me.TextBox17.Text = "e(m)"
        Me.TextBox17.Top = 0!
        Me.TextBox17.Width = 0.4270833!
        '
        'TextBox19
        '
        Me.TextBox19.Height = 0.1979167!
        Me.TextBox19.Left = 4.322917!
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: center; vertical-align: midd" & _
            "le"
        Me.TextBox19.Text = "B1(m)"
        Me.TextBox19.Top = 0!
        Me.TextBox19.Width = 0.4270833!
        '
        'TextBox21
        '
        Me.TextBox21.Height = 0.1979167!
        Me.TextBox21.Left = 4.770833!
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: center; vertical-align: midd" & _
            "le"
        Me.TextBox21.Text = "B2(m)"
        Me.TextBox21.Top = 0!
        Me.TextBox21.Width = 0.4270833!
        '
        'TextBox23
        '
        Me.TextBox23.Height = 0.1979167!
        Me.TextBox23.Left = 5.21875!
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: center; vertical-align: midd" & _
            "le"
        Me.TextBox23.Text = "B3(m)"
        Me.TextBox23.Top = 0!
        Me.TextBox23.Width = 0.4270833!
        '
        'TextBox25
        '
        Me.TextBox25.Height = 0.1979167!
        Me.TextBox25.Left = 5.666667!
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: center; vertical-align: midd" & _
            "le"
        Me.TextBox25.Text = "*"
        Me.TextBox25.Top = 0!
        Me.TextBox25.Width = 0.2604167!
        '
        'TextBox27
        '
        Me.TextBox27.Height = 0.1979167!
        Me.TextBox27.Left = 5.947917!
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: center; vertical-align: midd" & _
            "le"
        Me.TextBox27.Text = "#"
        Me.TextBox27.Top = 0!
        Me.TextBox27.Width = 0.2604167!
        '
        'TextBox29
        '
        Me.TextBox29.Height = 0.1968504!
        Me.TextBox29.Left = 6.229167!
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: center; vertical-align: midd" & _
            "le"
        Me.TextBox29.Text = "θ(°′)"
        Me.TextBox29.Top = 0!
        Me.TextBox29.Width = 0.6338583!
        '
        'TextBox31
        '
        Me.TextBox31.Height = 0.1968504!
        Me.TextBox31.Left = 6.885417!
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: center; vertical-align: midd" & _
            "le"
        Me.TextBox31.Text = "I1(kg)"
        Me.TextBox31.Top = 0!
        Me.TextBox31.Width = 0.6338583!
        '
        'TextBox33
        '
        Me.TextBox33.Height = 0.1968504!
        Me.TextBox33.Left = 7.541667!
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: center; vertical-align: midd" & _
            "le"
        Me.TextBox33.Text = "I2(kg)"
        Me.TextBox33.Top = 0!
        Me.TextBox33.Width = 0.6338583!
        '
        'TextBox35
        '
        Me.TextBox35.Height = 0.1968504!
        Me.TextBox35.Left = 8.197917!
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: center; vertical-align: midd" & _
            "le"
        Me.TextBox35.Text = "No-No"
        Me.TextBox35.Top = 0!
        Me.TextBox35.Width = 1.074803!
        '
        'TextBox37
        '
        Me.TextBox37.Height = 0.1968504!
        Me.TextBox37.Left = 9.291667!
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: center; vertical-align: midd" & _
            "le"
        Me.TextBox37.Text = "S(m)"
        Me.TextBox37.Top = 0!
        Me.TextBox37.Width = 0.6141732!
        '
        'TextBox39
        '
        Me.TextBox39.Height = 0.1968504!
        Me.TextBox39.Left = 9.927083!
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Style = "font-family: ＭＳ 明朝; font-size: 9.75pt; text-align: center; vertical-align: midd" & _
            "le"
        Me.TextBox39.Text = "H(m)"
        Me.TextBox39.Top = 0!
        Me.TextBox39.Width = 0.6141732!
        '
        'Line1
        '
        Me.Line1.Height = 0.1968504!
        Me.Line1.Left = 0!
        Me.Line1.LineWeight = 2.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0!
        Me.Line1.Width = 0!
        Me.Line1.X1 = 0!
        Me.Line1.X2 = 0!
        Me.Line1.Y1 = 0!
        Me.Line1.Y2 = 0.1968504!
        '
        'Line2
        '
        Me.Line2.Height = 0.1968503!
        Me.Line2.Left = 0.65625!
        Me.Line2.LineWeight = 2.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.001017052!
        Me.Line2.Width = 0!
        Me.Line2.X1 = 0.65625!
        Me.Line2.X2 = 0.65625!
        Me.Line2.Y1 = 0.001017052!
        Me.Line2.Y2 = 0.1978674!
        '
        'Line3
        '
        Me.Line3.Height = 0.1968504!
        Me.Line3.Left = 1.104167!
        Me.Line3.LineWeight = 2.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0!
        Me.Line3.Width = 0!
        Me.Line3.X1 = 1.104167!
        Me.Line3.X2 = 1.104167!
        Me.Line3.Y1 = 0!
        Me.Line3.Y2 = 0.1968504!
        '
        'Line4
        '
        Me.Line4.Height = 0.1968504!
        Me.Line4.Left = 1.554167!
        Me.Line4.LineWeight = 2.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0!
        Me.Line4.Width = 0!
        Me.Line4.X1 = 1.554167!
        Me.Line4.X2 = 1.554167!
        Me.Line4.Y1 = 0!
        Me.Line4.Y2 = 0.1968504!
        '
        'Line5
        '
        Me.Line5.Height = 0.1968504!
        Me.Line5.Left = 2.004166!
        Me.Line5.LineWeight = 2.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0!
        Me.Line5.Width = 0!
        Me.Line5.X1 = 2.004166!
        Me.Line5.X2 = 2.004166!
        Me.Line5.Y1 = 0!
        Me.Line5.Y2 = 0.1968504!
        '
        'Line6
        '
        Me.Line6.Height = 0.1968504!
        Me.Line6.Left = 2.491666!
        Me.Line6.LineWeight = 2.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0!
        Me.Line6.Width = 0!
        Me.Line6.X1 = 2.491666!
        Me.Line6.X2 = 2.491666!
        Me.Line6.Y1 = 0!
        Me.Line6.Y2 = 0.1968504!
        '
        'Line7
        '
        Me.Line7.Height = 0.1968504!
        Me.Line7.Left = 2.982341!
        Me.Line7.LineWeight = 2.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0!
        Me.Line7.Width = 0!
        Me.Line7.X1 = 2.982341!
        Me.Line7.X2 = 2.982341!
        Me.Line7.Y1 = 0!
        Me.Line7.Y2 = 0.1968504!
        '
        'Line8
        '
        Me.Line8.Height = 0.1968503!
        Me.Line8.Left = 3.430257!
        Me.Line8.LineWeight = 2.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 0.001017054!
        Me.Line8.Width = 0!
        Me.Line8.X1 = 3.430257!
        Me.Line8.X2 = 3.430257!
        Me.Line8.Y1 = 0.001017054!
        Me.Line8.Y2 = 0.1978674!
        '
        'Line9
        '
        Me.Line9.Height = 0.1968504!
        Me.Line9.Left = 3.878174!
        Me.Line9.LineWeight = 2.0!
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 0!
        Me.Line9.Width = 0!
        Me.Line9.X1 = 3.878174!
        Me.Line9.X2 = 3.878174!
        Me.Line9.Y1 = 0!
        Me.Line9.Y2 = 0.1968504!
        '
        'Line10
        '
        Me.Line10.Height = 0.1968504!
        Me.Line10.Left = 4.32609!
        Me.Line10.LineWeight = 2.0!
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 0!
        Me.Line10.Width = 0!
        Me.Line10.X1 = 4.32609!
        Me.Line10.X2 = 4.32609!
        Me.Line10.Y1 = 0!
        Me.Line10.Y2 = 0.1968504!
        '
        'Line11
        '
        Me.Line11.Height = 0.1968504!
        Me.Line11.Left = 4.774007!
        Me.Line11.LineWeight = 2.0!
        Me.Line11.Name = "Line11"
        Me.Line11.Top = 0!
        Me.Line11.Width = 0!
        Me.Line11.X1 = 4.774007!
        Me.Line11.X2 = 4.774007!
        Me.Line11.Y1 = 0!
        Me.Line11.Y2 = 0.1968504!
        '
        'Line12
        '
        Me.Line12.Height = 0.1968504!
        Me.Line12.Left = 5.221924!
        Me.Line12.LineWeight = 2.0!
        Me.Line12.Name = "Line12"
        Me.Line12.Top = 0!
        Me.Line12.Width = 0!
        Me.Line12.X1 = 5.221924!
        Me.Line12.X2 = 5.221924!
        Me.Line12.Y1 = 0!
        Me.Line12.Y2 = 0.1968504!
        '
        'Line13
        '
        Me.Line13.Height = 0.1968504!
        Me.Line13.Left = 5.66984!
        Me.Line13.LineWeight = 2.0!
        Me.Line13.Name = "Line13"
        Me.Line13.Top = 0!
        Me.Line13.Width = 0!
        Me.Line13.X1 = 5.66984!
        Me.Line13.X2 = 5.66984!
        Me.Line13.Y1 = 0!
        Me.Line13.Y2 = 0.1968504!
        '
        'Line14
        '
        Me.Line14.Height = 0.1968503!
        Me.Line14.Left = 5.95109!
        Me.Line14.LineWeight = 2.0!
        Me.Line14.Name = "Line14"
        Me.Line14.Top = 0.001017056!
        Me.Line14.Width = 0!
        Me.Line14.X1 = 5.95109!
        Me.Line14.X2 = 5.95109!
        Me.Line14.Y1 = 0.001017056!
        Me.Line14.Y2 = 0.1978674!
        '
        'Line15
        '
        Me.Line15.Height = 0.1968504!
        Me.Line15.Left = 6.23234!
        Me.Line15.LineWeight = 2.0!
        Me.Line15.Name = "Line15"
        Me.Line15.Top = 0!
        Me.Line15.Width = 0!
        Me.Line15.X1 = 6.23234!
        Me.Line15.X2 = 6.23234!
        Me.Line15.Y1 = 0!
        Me.Line15.Y2 = 0.1968504!
        '
        'Line16
        '
        Me.Line16.Height = 0.1968504!
        Me.Line16.Left = 6.88859!
        Me.Line16.LineWeight = 2.0!
        Me.Line16.Name = "Line16"
        Me.Line16.Top = 0!
        Me.Line16.Width = 0!
        Me.Line16.X1 = 6.88859!
        Me.Line16.X2 = 6.88859!
        Me.Line16.Y1 = 0!
        Me.Line16.Y2 = 0.1968504!
        '
        'Line17
        '
        Me.Line17.Height = 0.1968504!
        Me.Line17.Left = 7.54484!
        Me.Line17.LineWeight = 2.0!
        Me.Line17.Name = "Line17"
        Me.Line17.Top = 0!
        Me.Line17.Width = 0!
        Me.Line17.X1 = 7.54484!
        Me.Line17.X2 = 7.54484!
        Me.Line17.Y1 = 0!
        Me.Line17.Y2 = 0.1968504!
        '
        'Line18
        '
        Me.Line18.Height = 0.1968504!
        Me.Line18.Left = 8.201092!
        Me.Line18.LineWeight = 2.0!
        Me.Line18.Name = "Line18"
        Me.Line18.Top = 0!
        Me.Line18.Width = 0!
        Me.Line18.X1 = 8.201092!
        Me.Line18.X2 = 8.201092!
        Me.Line18.Y1 = 0!
        Me.Line18.Y2 = 0.1968504!
        '
        'Line19
        '
        Me.Line19.Height = 0.1968504!
        Me.Line19.Left = 9.291339!
        Me.Line19.LineWeight = 2.0!
        Me.Line19.Name = "Line19"
        Me.Line19.Top = 0!
        Me.Line19.Width = 0!
        Me.Line19.X1 = 9.291339!
        Me.Line19.X2 = 9.291339!
        Me.Line19.Y1 = 0!
        Me.Line19.Y2 = 0.1968504!
        '
        'Line20
        '
        Me.Line20.Height = 0.1968504!
        Me.Line20.Left = 9.930259!
        Me.Line20.LineWeight = 2.0!
        Me.Line20.Name = "Line20"
        Me.Line20.Top = 0!
        Me.Line20.Width = 0!
        Me.Line20.X1 = 9.930259!
        Me.Line20.X2 = 9.930259!
        Me.Line20.Y1 = 0!
        Me.Line20.Y2 = 0.1968504!
        '
        'Line21
        '
        Me.Line21.Height = 0.1968504!
        Me.Line21.Left = 10.55526!
        Me.Line21.LineWeight = 2.0!
        Me.Line21.Name = "Line21"
        Me.Line21.Top = 0!
        Me.Line21.Width = 0!
        Me.Line21.X1 = 10.55526!
        Me.Line21.X2 = 10.55526!
        Me.Line21.Y1 = 0!
        Me.Line21.Y2 = 0.1968504!
        '
        'Line22
        '
        Me.Line22.Height = 0!
        Me.Line22.Left = 0!
        Me.Line22.LineWeight = 2.0!
        Me.Line22.Name = "Line22"
        Me.Line22.Top = 0!
        Me.Line22.Width = 10.56299!
        Me.Line22.X1 = 0!
        Me.Line22.X2 = 10.56299!
        Me.Line22.Y1 = 0!
        Me.Line22.Y2 = 0!
        '
        'Line23
        '
        Me.Line23.Height = 0!
        Me.Line23.Left = 0!
        Me.Line23.LineWeight = 2.0!
        Me.Line23.Name = "Line23"
        Me.Line23.Top = 0.2!
        Me.Line23.Width = 10.56299!
        Me.Line23.X1 = 0!
        Me.Line23.X2 = 10.56299!
        Me.Line23.Y1 = 0.2!
        Me.Line23.Y2 = 0.2!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Name = "GroupFooter1"
        Me.GroupFooter1.Visible = False
        '
        'RptSList
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10.56299!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: " & _
                    "Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtTNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtL2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtL3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtL4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtL5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtL6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtL7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHenshin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtB2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtB3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGaishi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtI1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtI2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNoNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents TextBox1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents txtTNo As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtL1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtL2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtL3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtL4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtL5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtL6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtL7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtHenshin As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtB1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox13 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox15 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox17 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox19 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox21 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtB2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtB3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtGaishi As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtCurve As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtShita As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtI1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox23 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox25 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox27 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox29 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox31 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtI2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox33 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox35 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtNoNo As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtS As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtH As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox37 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox39 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line9 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line10 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line11 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line12 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line13 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line14 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line15 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line16 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line17 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line18 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line19 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line20 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line21 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line22 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line24 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line25 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line26 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line27 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line28 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line29 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line30 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line31 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line32 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line33 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line34 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line35 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line36 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line37 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line38 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line23 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line39 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line40 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line41 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line42 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line43 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line44 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line45 As GrapeCity.ActiveReports.SectionReportModel.Line
End Class
