Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GalveTor.GsData

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Z01R04_1
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' These fields are declared WithEvents, so members of the class can attach to their events
    ''' with Handles clauses. Each one is Nothing until it is assigned.
    ''' </summary>
    Friend WithEvents TextBoxAV_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label37 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label43 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label44 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' From here on, each row's sixth column is declared as its F and B value boxes followed by
    ''' their K_ boxes. The K_ boxes keep the same suffix as the value boxes they pair with.
    ''' </summary>
    Friend WithEvents TextBoxHFC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxHBC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label45 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents TextBoxK_HFC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxK_HBC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxHFT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxHBT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label46 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents TextBoxK_HFT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxK_HBT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPF_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPB_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFU_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBU_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label47 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents TextBoxK_PF_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxK_PB_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label48 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents TextBoxK_VFU_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxK_VBU_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFD_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBD_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label67 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents TextBoxK_VFD_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxK_VBD_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox

#Region "メンバー定数、変数"

    '遅延用
    Dim _BaseRow As DataRow

    'インターフェイスの参照用
    Dim _CollectDataSource As Dictionary(Of String, DataView)

    '出力日付
    Private _OutPutDateTime As DateTime

    '現在のページ番号
    Dim _CurrentPageNumber As Integer

    ''' <summary>
    ''' As an Integer field this reads 0 until something assigns it. Any code that reads it first
    ''' sees 0.
    ''' </summary>
    Private _TitleNo As Integer

#End Region

    ''' <summary>印刷時ページ番号</summary>
    Friend ReadOnly Property CurrentPageNumber() As Integer
        Get
            ' Before ReportEnd runs, this returns the start page passed to the constructor. After
            ' ReportEnd, it returns the last printed page number, so a caller can pass it on as
            ' the next report's start page.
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
        ' This must be assigned before the CreateReportDataSource call at the end of the
        ' constructor, because that call reads it.
        _CollectDataSource = pDataSourceCollection
        ' This is an offset, not the first printed number. With a start of 4, the first page shows
        ' 5, because PageStart adds the engine's one-based PageNumber to it.
        _CurrentPageNumber = pStartPageNo
        _TitleNo = pTitleNo
        _OutPutDateTime = pOutPutDateTime

        ' 初期化（デザイン時のサンプル値を消去）
        AppBiz.ReportTextBoxClear(Me.PageHeader, Me.GroupHeader1, Me.GroupHeader2, Me.Detail)
        ' 種別区分ごとにグループ化するため種別区分順とする
        Me.DataSource = AppBiz.CreateReportDataSource(_CollectDataSource, "DT_ResultOuryoku", "ShubetsuKb, UniqueID")
    End Sub

#Region " レポートイベント "
    Private Sub A14RR04_1_PageStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PageStart
        Try
            ' _CurrentPageNumber changes only in ReportEnd, so it stays fixed during rendering.
            ' With a start of 4 and three pages, the pages show 5, 6 and 7.
            Me.TextBoxPageNo.Value = _CurrentPageNumber + Me.PageNumber
        Catch ex As Exception
            ' Each handler shows the exception through MyMessage instead of rethrowing it. A
            ' failure is reported, and the handler ends without finishing its remaining steps.
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub A14RR04_1_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' This runs once, before any page is produced, so the settings apply to every page of
            ' the run.
            AppBiz.PageSetting(Me)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub A14RR04_1_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        Try
            ''最終ページ番号退避
            _CurrentPageNumber += Me.PageNumber
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub
#End Region

#Region "データセットイベント"
    Private Sub A14RR04_1_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataInitialize
        Try
            ' The output time is fixed at construction. It is not read from the clock here, so
            ' every page carries the same value.
            Me.TextBoxPutDateTime.Value = _OutPutDateTime
            ' The designed label text is used as a format string, so its placeholder receives the
            ' title number. If the text has no placeholder, the number does not appear. If a brace
            ' in it is not a valid placeholder, String.Format throws, and the exception is caught
            ' below.
            Me.LabelReportTitle.Text = String.Format(Me.LabelReportTitle.Text, StrConv(CStr(_TitleNo), VbStrConv.Uppercase))
            Me.LabelSubTitle1.Text = String.Format(Me.LabelSubTitle1.Text, StrConv(CStr(_TitleNo), VbStrConv.Uppercase))
            ' This must follow the title formatting so that the document name gets the finished
            ' title, not the raw design text.
            Me.Document.Name = Me.LabelReportTitle.Text

            ' The text is built from the base row given to the constructor, not from the rows of
            ' the data source.
            Me.TextBoxKentouKasho.Value = AppBiz.CreateKentouKashoString(_BaseRow)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub A14RR04_1_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataSourceChanged
        Try
            ' フィールドマッピング（荷重はグループヘッダ、種別名は種別グループヘッダ、応力は明細）
            If Me.DataSource IsNot Nothing Then AppBiz.ReportFieldsMapping(Me.GroupHeader1, Me.GroupHeader2, Me.Detail)
        Catch ex As Exception
            ' When mapping fails, the message is shown, and fields left unmapped keep the contents
            ' set in the constructor.
            MyMessage.MessageShow(ex)
        End Try
    End Sub
#End Region

End Class
