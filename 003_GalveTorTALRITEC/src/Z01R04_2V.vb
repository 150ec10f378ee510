' Lays out and fills a section report whose detail rows come from the "DT_ResultOuryokuVSum" view
' in a dictionary the caller supplies. The view is sorted by ShubetsuKb then UniqueID, so rows
' with the same ShubetsuKb sit together under the group headers. The constructor stores the base
' row, page offset, title number and print time, clears design-time sample text and assigns the
' data source, which in turn raises DataSourceChanged for field mapping. During the run,
' ReportStart applies page setup, DataInitialize fills the titles, print time and a text built
' from the base row, and PageStart prints page numbers that continue from the offset. ReportEnd
' advances the stored page number, so a caller can read CurrentPageNumber afterwards and start the
' next report where this one stopped.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel
Imports GalveTor.GsData

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Z01R04_2V
    Inherits GrapeCity.ActiveReports.SectionReport

#Region "ActiveReports デザイナで必要です。"

    ''' <summary>
    ''' The section fields are passed to AppBiz.ReportTextBoxClear in the constructor, and Detail is
    ''' also passed to AppBiz.ReportFieldsMapping, so renaming or removing a section means updating
    ''' those calls.
    ''' </summary>
    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents TextBoxPBC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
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
    Friend WithEvents TextBoxPFT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPBT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFC_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBC_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFC_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFC_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFC_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFC_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBC_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBC_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBC_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBC_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFT_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFT_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFT_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFT_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFT_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBT_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBT_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBT_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBT_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBT_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxSum_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxSum_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxSum_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxSum_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxBikou As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Filled on each PageStart with the page offset plus the report's own page number rather than
    ''' bound to a data field.
    ''' </summary>
    Friend WithEvents TextBoxPageNo As GrapeCity.ActiveReports.SectionReportModel.TextBox

#End Region

#Region "変数定義"

    '単一行保持用
    Private _BaseRow As DataRow

    '複数行保持用
    Private _CollectDataSource As Dictionary(Of String, DataView)

    '印刷日時
    Private _OutPutDateTime As DateTime

    'ページ数格納用
    Private _CurrentPageNumber As Integer

    'タイトルページフラグ
    Private _TitleNo As Integer

#End Region

    'セクション レポートがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Nothing of this class's own is released here; all cleanup is left to the base report.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>印刷時ページ番号</summary>
    Friend ReadOnly Property CurrentPageNumber() As Integer
        Get
            ' Before the run this is the start offset passed to the constructor; once ReportEnd
            ' has run it is the offset plus this report's page count, e.g. 5 + 3 = 8, ready to
            ' pass as pStartPageNo to the following report.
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

        ' The row and dictionary are kept as references, not copies, so changes the caller makes
        ' to them before the report runs show up in the output.
        _BaseRow = pBase
        _CollectDataSource = pDataSourceCollection
        ' Holds the number of pages printed before this report; PageStart adds to it for display
        ' and ReportEnd advances it.
        _CurrentPageNumber = pStartPageNo
        _TitleNo = pTitleNo
        _OutPutDateTime = pOutPutDateTime

        ' 初期化（デザイン時のサンプル値を消去）
        AppBiz.ReportTextBoxClear(Me.PageHeader, Me.GroupHeader1, Me.GroupHeader2, Me.Detail)
        ' 種別区分ごとにグループ化するため種別区分順とする
        Me.DataSource = AppBiz.CreateReportDataSource(_CollectDataSource, "DT_ResultOuryokuVSum", "ShubetsuKb, UniqueID")
    End Sub

#Region " レポートイベント "
    Private Sub A14RR04_2V_PageStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PageStart
        Try
            ' PageNumber counts from 1 within this report, so with a start offset of 5 the first
            ' page shows 6 and the third shows 8.
            Me.TextBoxPageNo.Value = _CurrentPageNumber + Me.PageNumber
        Catch ex As Exception
            ' Errors are shown to the user and swallowed, so a failure here leaves this page's
            ' number unset but lets the report keep rendering.
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub A14RR04_2V_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' Page setup runs here so the settings are in place before the first page is laid out.
            AppBiz.PageSetting(Me)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub A14RR04_2V_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        ' Read at the end, PageNumber is the last page of this report, so adding it moves the
        ' offset past all pages printed here; with offset 5 and 3 pages the result is 8.
        Try
            ''最終ページ番号退避
            _CurrentPageNumber += Me.PageNumber
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub
#End Region

#Region "データセットイベント"
    Private Sub A14RR04_2V_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataInitialize
        ' Values set here are in place before the first record is processed, so they appear from
        ' the first page on.
        Try
            Me.TextBoxPutDateTime.Value = _OutPutDateTime
            ' The designed label text holds a format placeholder that String.Format replaces with
            ' the title number; because Text is overwritten, the placeholder is gone after this
            ' call.
            Me.LabelReportTitle.Text = String.Format(Me.LabelReportTitle.Text, StrConv(CStr(_TitleNo), VbStrConv.Uppercase))
            Me.LabelSubTitle1.Text = String.Format(Me.LabelSubTitle1.Text, StrConv(CStr(_TitleNo), VbStrConv.Uppercase))
            ' Must follow the title formatting so that the document carries the finished title
            ' rather than the placeholder text.
            Me.Document.Name = Me.LabelReportTitle.Text

            ' Builds the text from the base row held since construction.
            Me.TextBoxKentouKasho.Value = AppBiz.CreateKentouKashoString(_BaseRow)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub A14RR04_2V_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataSourceChanged
        ' Assigning DataSource in the constructor raises this event; the null check skips mapping
        ' when there is no source, and the mapping covers only the two group headers and Detail.
        Try
            ' フィールドマッピング（荷重はグループヘッダ、種別名は種別グループヘッダ、応力は明細）
            If Me.DataSource IsNot Nothing Then AppBiz.ReportFieldsMapping(Me.GroupHeader1, Me.GroupHeader2, Me.Detail)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub
#End Region

End Class
