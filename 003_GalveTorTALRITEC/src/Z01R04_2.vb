' A paged ActiveReports section report built from one base record and a dictionary of data views.
' The constructor stores the inputs, clears design-time sample text, and sets the data source to
' the "DT_ResultOuryoku" view sorted by ShubetsuKb and then UniqueID, so that groups break once
' per category. Report events then run in turn: ReportStart applies page settings,
' DataSourceChanged maps fields to the group and detail sections, DataInitialize fills the title,
' date and location text, and PageStart prints page numbers offset by the starting page. ReportEnd
' adds this report's page count to that offset, and the caller reads the result back through
' CurrentPageNumber.
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports
Imports GalveTor.GsData

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Z01R04_2
    Inherits GrapeCity.ActiveReports.SectionReport

    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents TextBoxDummy1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents GroupHeader2 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooter2 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label38 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label41 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label42 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents TextBoxPBC_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPBC_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPBC_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPBC_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPBC_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents LabelSubTitle1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents TextBoxPFT_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPFT_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPFT_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPFT_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPFT_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPBT_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPBT_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPBT_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPBT_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPBT_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxHFC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxHBC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxHFT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxHBT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPFC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPBC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPFT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPBT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label

    ''' <summary>
    ''' データソース１行分
    ''' </summary>
    ''' <remarks></remarks>
    Private _BaseRow As System.Data.DataRow

    ''' <summary>
    ''' データソース統合用
    ''' </summary>
    ''' <remarks></remarks>
    Private _CollectDataSource As Dictionary(Of String, DataView)

    ''' <summary>
    ''' 出力基準日時
    ''' </summary>
    ''' <remarks></remarks>
    Private _OutPutDateTime As DateTime

    ''' <summary>
    '''　現在出力ページ
    ''' </summary>
    ''' <remarks></remarks>
    Private _CurrentPageNumber As Integer

    ''' <summary>
    ''' 帳票タイトル種別
    ''' </summary>
    ''' <remarks>1 初回後総検査時</remarks>
    Private _TitleNo As Integer

    ''' <summary>
    ''' Only forwards to the base class; this class releases nothing of its own here.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>印刷時ページ番号</summary>
    Friend ReadOnly Property CurrentPageNumber() As Integer
        Get
            ' Before ReportEnd runs this is the starting offset; after it, the offset plus this
            ' report's pages, so read it only once the report has finished running.
            Return _CurrentPageNumber
        End Get
    End Property

    ''' <summary>
    ''' この帳票をインスタンス化します
    ''' </summary>
    ''' <param name="pBase">印刷対象のベース情報が格納されているレコードを指定します。</param>
    ''' <param name="pDataSourceCollection">印刷対象のデータセットを指定します。複数のデータセットをディクショナリで受け渡し</param>
    Friend Sub New(ByVal pBase As DataRow _
                 , ByVal pDataSourceCollection As Dictionary(Of String, DataView) _
                 , ByVal pStartPageNo As Integer _
                 , ByVal pMaxPageNo As Integer _
                 , ByVal pTitleNo As Integer _
                 , ByVal pOutPutDateTime As Date)

        ' この呼び出しは、Active Reports デザイナで必要です。
        InitializeComponent()

        _BaseRow = pBase
        _CollectDataSource = pDataSourceCollection
        ' The start value counts the pages already printed before this report, not this report's
        ' first page number; PageStart adds the running page number to it.
        _CurrentPageNumber = pStartPageNo
        _TitleNo = pTitleNo
        _OutPutDateTime = pOutPutDateTime

        ' 初期化（デザイン時のサンプル値を消去）
        AppBiz.ReportTextBoxClear(Me.PageHeader, Me.GroupHeader1, Me.GroupHeader2, Me.Detail)
        ' 種別区分ごとにグループ化するため種別区分順とする
        Me.DataSource = AppBiz.CreateReportDataSource(_CollectDataSource, "DT_ResultOuryoku", "ShubetsuKb, UniqueID")
    End Sub

#Region " レポートイベント "
    ''' <summary>
    ''' Numbering continues across several reports printed one after another, instead of restarting
    ''' at 1 for each report.
    ''' </summary>
    Private Sub A14RR04_2_PageStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PageStart
        Try
            ' For example, with pStartPageNo 3 the first page of this report shows 4 and the
            ' second shows 5.
            Me.TextBoxPageNo.Value = _CurrentPageNumber + Me.PageNumber
        Catch ex As Exception
            ' Exceptions are shown to the user and then swallowed, so a failing handler does not
            ' stop the report from running; every handler here follows the same pattern.
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub A14RR04_2_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' Runs once before any data is read, so the page settings apply to every page.
            AppBiz.PageSetting(Me)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub A14RR04_2_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        ' With a start of 3 and a two-page run, the stored value becomes 5, which the next report
        ' can take as its own start.
        Try
            ''最終ページ番号退避
            _CurrentPageNumber += Me.PageNumber
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub
#End Region

#Region "データセットイベント"
    Private Sub A14RR04_2_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataInitialize
        Try
            Me.TextBoxPutDateTime.Value = _OutPutDateTime
            ' The design-time label text is used as a format pattern; the title number, passed
            ' through StrConv upper-casing, replaces its {0} placeholder, so a title number of 1
            ' inserts "1".
            Me.LabelReportTitle.Text = String.Format(Me.LabelReportTitle.Text, StrConv(CStr(_TitleNo), VbStrConv.Uppercase))
            Me.LabelSubTitle1.Text = String.Format(Me.LabelSubTitle1.Text, StrConv(CStr(_TitleNo), VbStrConv.Uppercase))
            ' Set after formatting so that the document name matches the title as printed, not the
            ' design-time pattern.
            Me.Document.Name = Me.LabelReportTitle.Text

            ' The location text is built from the single base row, not from the detail rows of the
            ' data source.
            Me.TextBoxKentouKasho.Value = AppBiz.CreateKentouKashoString(_BaseRow)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub A14RR04_2_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataSourceChanged
        ' Assigning DataSource in the constructor raises this event; the Nothing check skips the
        ' field mapping when no data source is set.
        Try
            ' フィールドマッピング（荷重はグループヘッダ、種別名は種別グループヘッダ、応力は明細）
            If Me.DataSource IsNot Nothing Then AppBiz.ReportFieldsMapping(Me.GroupHeader1, Me.GroupHeader2, Me.Detail)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub
#End Region

End Class
