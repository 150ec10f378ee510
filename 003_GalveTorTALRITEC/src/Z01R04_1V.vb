' Prints a section report from the "DT_ResultOuryokuV" view of a caller-supplied data collection,
' ordered by ShubetsuKb then UniqueID. The page header is filled from a base record, a title
' number and an output timestamp. The constructor stores these inputs, clears the design-time
' sample text and sets the data source. ReportStart then applies page settings, DataInitialize
' fills the titles and header, and DataSourceChanged maps fields to the two group headers and the
' detail. Page numbers continue from a starting offset, and ReportEnd advances that offset so a
' caller can read CurrentPageNumber afterwards and pass it as the start of the next report.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports GalveTor.GsData

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Z01R04_1V
    Inherits GrapeCity.ActiveReports.SectionReport

    Friend WithEvents TextBoxPB_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFU_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBU_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFU_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFU_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFU_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFU_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBU_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBU_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBU_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBU_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFU_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBU_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFD_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFD_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFD_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFD_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFD_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBD_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBD_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBD_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBD_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBD_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFD_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBD_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxShubetsuKbName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxBikou As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPageNo As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' Read only in DataInitialize, where AppBiz.CreateKentouKashoString turns it into the header
    ''' text.
    ''' </summary>
    Dim _BaseRow As DataRow
    Dim _CollectDataSource As Dictionary(Of String, DataView)
    Dim _OutPutDateTime As DateTime
    ''' <summary>
    ''' While the report runs, this is the number of pages printed before it; after ReportEnd it is
    ''' the last page number this report reached.
    ''' </summary>
    Dim _CurrentPageNumber As Integer
    ''' <summary>
    ''' Substituted into the format placeholders of the title and subtitle label texts in
    ''' DataInitialize.
    ''' </summary>
    Dim _TitleNo As Integer

    ''' <summary>印刷時ページ番号</summary>
    Friend ReadOnly Property CurrentPageNumber() As Integer
        Get
            ' This is a useful continuation value only after ReportEnd has run; before that it
            ' still equals the constructor's start value.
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
        ' Treated as an offset, so each page shows this value plus the report's own page number.
        _CurrentPageNumber = pStartPageNo
        _TitleNo = pTitleNo
        _OutPutDateTime = pOutPutDateTime

        ' 初期化（デザイン時のサンプル値を消去）
        AppBiz.ReportTextBoxClear(Me.PageHeader, Me.GroupHeader1, Me.GroupHeader2, Me.Detail)
        ' 種別区分ごとにグループ化するため種別区分順とする
        Me.DataSource = AppBiz.CreateReportDataSource(_CollectDataSource, "DT_ResultOuryokuV", "ShubetsuKb, UniqueID")
    End Sub

#Region " レポートイベント "
    Private Sub A14RR04_1V_PageStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PageStart
        Try
            ' For example, with a start value of 3, the first page of this report shows 4 and its
            ' fifth page shows 8.
            Me.TextBoxPageNo.Value = _CurrentPageNumber + Me.PageNumber
        Catch ex As Exception
            ' The exception goes to MyMessage.MessageShow and is not rethrown, and every handler
            ' here follows this same pattern.
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub A14RR04_1V_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            AppBiz.PageSetting(Me)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub A14RR04_1V_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        ' Continuing the example, a start of 3 and a five-page run leave 8 here, which
        ' CurrentPageNumber then returns.
        Try
            ''最終ページ番号退避
            _CurrentPageNumber += Me.PageNumber
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub
#End Region

#Region "データセットイベント"
    Private Sub A14RR04_1V_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataInitialize
        Try
            Me.TextBoxPutDateTime.Value = _OutPutDateTime
            ' Each label's design-time Text serves as the composite format string. The formatted
            ' result overwrites that Text, so the placeholder is used up after the first call.
            Me.LabelReportTitle.Text = String.Format(Me.LabelReportTitle.Text, StrConv(CStr(_TitleNo), VbStrConv.Uppercase))
            Me.LabelSubTitle1.Text = String.Format(Me.LabelSubTitle1.Text, StrConv(CStr(_TitleNo), VbStrConv.Uppercase))
            ' This relies on the already formatted title, so it must stay after the line that
            ' formats it; otherwise the document name would carry the raw format string.
            Me.Document.Name = Me.LabelReportTitle.Text

            Me.TextBoxKentouKasho.Value = AppBiz.CreateKentouKashoString(_BaseRow)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub A14RR04_1V_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataSourceChanged
        ' Mapping runs only when a data source is present. Assigning Nothing leaves the earlier
        ' mapping in place.
        Try
            ' フィールドマッピング（荷重はグループヘッダ、種別名は種別グループヘッダ、応力は明細）
            If Me.DataSource IsNot Nothing Then AppBiz.ReportFieldsMapping(Me.GroupHeader1, Me.GroupHeader2, Me.Detail)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub
#End Region

End Class
