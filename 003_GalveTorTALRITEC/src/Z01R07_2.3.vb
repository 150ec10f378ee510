' Builds a sectioned report from a DataView handed to the constructor. The constructor creates the
' controls, passes the report header and detail sections to a helper that clears their text boxes,
' and then assigns the view as the data source. That assignment raises DataSourceChanged, whose
' handler passes the same two sections to a second helper for field mapping. Because the mapping
' runs from the event, the clearing must happen before the assignment. Any exception during
' mapping is shown through a message helper instead of reaching the caller.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel
Imports System.Drawing.Printing
Imports GalveTor.GsData

Partial Public Class Z01R07_2
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Controls are declared WithEvents, so they can be named in Handles clauses. They are only
    ''' reachable from inside this partial class, and InitializeComponent must run before any of
    ''' them is used.
    ''' </summary>
    Private WithEvents TextBoxK_VFD_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_VBU_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_VBD_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label35 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label36 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label37 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label38 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label41 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label42 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label43 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label44 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Each numeric suffix from _2 to _5 has the same nine text boxes (HFC, HFT, HBC, HBT, PF, VFU,
    ''' VFD, VBU, VBD), with labels declared between the groups. Adding or renaming a suffix means
    ''' every box in that set has to change together.
    ''' </summary>
    Private WithEvents TextBoxK_HFC_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HFT_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HBC_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HBT_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_PF_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_VFU_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_VFD_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_VBU_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_VBD_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label47 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label48 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label49 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label50 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label53 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label54 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label55 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label56 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxK_HFC_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HFT_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HBC_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HBT_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_PF_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_VFU_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_VFD_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_VBU_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_VBD_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label59 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label60 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label61 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label62 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label65 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label66 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label67 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label68 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxK_HFC_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HFT_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HBC_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HBT_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_PF_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_VFU_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_VFD_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_VBU_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_VBD_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label72 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label73 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label74 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label75 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxK_HFC_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HFT_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HBC_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_HBT_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label78 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxK_PF_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label79 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label80 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label81 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxK_VFU_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_VFD_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_VBU_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_VBD_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' The report footer and TextBoxBikou are declared next to each other, but they are not passed
    ''' to either helper in the constructor or the handler. These two calls receive only the report
    ''' header and detail sections.
    ''' </summary>
    Private WithEvents ReportFooter1 As GrapeCity.ActiveReports.SectionReportModel.ReportFooter
    Private WithEvents TextBoxBikou As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' The page header and page footer are declared as fields. They are not given to the clearing
    ''' or mapping helpers either.
    ''' </summary>
    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Private WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' A separate TextBoxK_PB set runs from _1 to _5, next to the nine-box sets.
    ''' </summary>
    Private WithEvents TextBoxK_PB_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_PB_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_PB_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_PB_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_PB_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' TextBoxPB_1 through TextBoxPB_5 form another five-member set, without the K_ prefix. It is
    ''' declared in two runs, split by two labels.
    ''' </summary>
    Private WithEvents TextBoxPB_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label33 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxPB_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPB_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPB_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPB_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' These three text boxes use suffix _6, which lies outside the 1 to 5 range shared by the
    ''' other numbered sets.
    ''' </summary>
    Private WithEvents TextBoxAH_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxAP_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxAV_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label39 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label40 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label34 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label45 As GrapeCity.ActiveReports.SectionReportModel.Label

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Friend Sub New(ByVal pDataSource As DataView)

        ' この呼び出しは、Windows フォームデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で、初期化を追加します。
        AppBiz.ReportTextBoxClear(Me.ReportHeader1, Me.Detail)

        ' Assigning DataSource raises DataSourceChanged, so the mapping handler runs here, during
        ' construction. Keeping the clearing call above this line makes it act on the header and
        ' detail before mapping starts. Moving it below would run it after mapping had already
        ' touched those sections.
        Me.DataSource = pDataSource

    End Sub

    ''' <summary>
    ''' This handler runs whenever DataSource changes, not just during construction. A later
    ''' reassignment calls the mapping helper again on the same header and detail sections. The
    ''' handler gets its inputs from Me.DataSource and the two section fields, not from its
    ''' arguments.
    ''' </summary>
    Private Sub A14R07_2_DataSourceChanged(sender As Object, e As System.EventArgs) Handles Me.DataSourceChanged
        ' The Try wraps only the mapping call, so a failure there is handled here. The constructor
        ' that triggered the event does not see it.
        Try
            '-データのマッピング（荷重はレポートヘッダ、軸力は明細）
            If Me.DataSource IsNot Nothing Then AppBiz.ReportFieldsMapping(Me.ReportHeader1, Me.Detail)
        Catch ex As Exception
            ' The exception goes to MyMessage.MessageShow and is not rethrown. Construction
            ' therefore finishes and the caller gets a report object even when mapping failed.
            ' Whatever state the sections reached before the error is what remains. If DataSource
            ' is set to Nothing, the If above skips mapping and nothing reaches this line.
            MyMessage.MessageShow(ex)
        End Try
    End Sub

End Class
