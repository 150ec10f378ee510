' Builds a section report whose two sub-reports both show the rows of the "DT_ResultVKajuFuriwake"
' view. The constructor stores the base row, the view collection, the starting page offset, the
' title number and the output time, blanks the text boxes, and prepares the sub-report data.
' ReportStart creates the two sub-reports from that data, the group header Format events attach
' them, and ReportEnd disposes them and adds this report's pages to the offset. SetDataSource must
' therefore run before ReportStart, or the sub-reports get Nothing as their data.
Imports GrapeCity.ActiveReports

Public Class Z01R03_2V
    Private _BaseRow As DataRow = Nothing
    Private _CollectDataSource As Dictionary(Of String, DataView) = Nothing
    Private _MainSource As DataView = Nothing
    Private _A14R3_1_1V As SectionReport = Nothing
    Private _A14R3_1_1VSource As DataView = Nothing
    Private _A14R3_1_2V As SectionReport = Nothing
    Private _A14R3_1_2VSource As DataView = Nothing
    Private _OutPutDateTime As Date = Nothing
    ''' <summary>
    ''' Holds the page offset the caller passes in; after ReportEnd it holds the offset plus this
    ''' report's last page number, so the caller can read the running total through
    ''' CurrentPageNumber.
    ''' </summary>
    Private _CurrentPageNumber As Integer = 0
    Private _TitleNo As Integer = 0

    Friend ReadOnly Property OutPutDateTime As Date
        Get
            Return _OutPutDateTime
        End Get
    End Property

    Friend ReadOnly Property CurrentPageNumber As Integer
        Get
            Return _CurrentPageNumber
        End Get
    End Property

    Friend ReadOnly Property TitleNo As Integer
        Get
            Return _TitleNo
        End Get
    End Property

    ''' <summary>
    ''' ControlsInitialize runs before SetDataSource so that the data preparation is the last
    ''' constructor step. Both finish before the report engine raises ReportStart.
    ''' </summary>
    Friend Sub New(ByVal pBase As DataRow, ByVal pDataSourceCollection As Dictionary(Of String, DataView),
                   ByVal pStartPageNo As Integer, ByVal pMaxPageNo As Integer, ByVal pTitleNo As Integer, ByVal pOutPutDateTime As Date)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _BaseRow = pBase
        _CollectDataSource = pDataSourceCollection

        _CurrentPageNumber = pStartPageNo
        _TitleNo = pTitleNo

        _OutPutDateTime = pOutPutDateTime

        ControlsInitialize()
        SetDataSource()

    End Sub

    Private Sub SetDataSource()
        ' With no collection, both sub-report sources stay Nothing.
        If _CollectDataSource Is Nothing Then Return
        Dim lMainTable As DataTable = Nothing
        ' Only the "DT_ResultVKajuFuriwake" entry is used; every other key is skipped by the empty
        ' Case Else.
        For Each tmpKeyValue As KeyValuePair(Of String, DataView) In _CollectDataSource  '複数データが必要な場合再実装
            Select Case tmpKeyValue.Key
                Case "DT_ResultVKajuFuriwake"
                    '表示項目設定
                    'Z01R03_1の表示はすべてDTと同じ項目なので個別のテーブルは不要
                    lMainTable = tmpKeyValue.Value.ToTable()
                    ' ToTable gives a separate table, so the edits below do not change the
                    ' caller's view.
                    lMainTable.Columns.Add("TopFlgText", GetType(String)).DefaultValue = String.Empty
                    For Each dr As DataRow In lMainTable.Rows
                        ' Marks a row only when PointNo reads as a number that converts to 1. For
                        ' example, "1" gets "●", while "2", DBNull or text is left unmarked.
                        If IsNumeric(dr("PointNo")) AndAlso
                            CInt(Convert.ToString(dr("PointNo"))) = 1 Then
                            dr("TopFlgText") = "●"
                        End If

                        For Each tmpColumn As DataColumn In lMainTable.Columns
                            Select Case True
                                ' Decimal zeros become DBNull so the report prints a blank instead
                                ' of 0. For example, 0.00 is cleared, 2.5 is kept and an existing
                                ' DBNull is left as it is.
                                Case tmpColumn.DataType Is GetType(Decimal)
                                    If Not IsDBNull(dr.Item(tmpColumn.ColumnName)) AndAlso
                                        CType(dr.Item(tmpColumn.ColumnName), Decimal) = 0 Then
                                        dr.Item(tmpColumn.ColumnName) = DBNull.Value
                                    End If
                            End Select
                        Next
                    Next

                    ' Commits the edits so the rows are no longer flagged as modified.
                    lMainTable.AcceptChanges()
                    ' Both sub-reports get the same DataView object, so any sort or filter set on
                    ' it applies to both.
                    _A14R3_1_1VSource = lMainTable.DefaultView
                    _A14R3_1_2VSource = lMainTable.DefaultView

                Case Else
            End Select
        Next
    End Sub

    ' レポートコントロールの初期設定
    Private Sub ControlsInitialize()
        ' Clears every text box in the page header and detail so that designer text never shows
        ' where no value is later set.
        For Each lControl As GrapeCity.ActiveReports.SectionReportModel.ARControl In PageHeader.Controls
            Select Case True
                Case TypeOf (lControl) Is GrapeCity.ActiveReports.SectionReportModel.TextBox
                    CType(lControl, GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = String.Empty
            End Select
        Next

        For Each lControl As GrapeCity.ActiveReports.SectionReportModel.ARControl In Detail.Controls
            Select Case True
                Case TypeOf (lControl) Is GrapeCity.ActiveReports.SectionReportModel.TextBox
                    CType(lControl, GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = String.Empty
            End Select
        Next
    End Sub

#Region "ページイベント制御"

    Private Sub A14R03_2_PageEnd(ByVal sender As Object, ByVal e As EventArgs) Handles Me.PageEnd
        Try
        Catch ex As Exception
            ' Errors are shown as messages instead of being rethrown, so report generation carries
            ' on. The other handlers do the same.
            GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub A14R03_2_PageStart(ByVal sender As Object, ByVal e As EventArgs) Handles Me.PageStart
        Try
            ' Adds the page offset to the report's own page number. For example, with an offset of
            ' 3, the pages print 4 and 5, and ReportEnd then leaves 5 in _CurrentPageNumber.
            Me.TextBoxPageNo.Value = Me._CurrentPageNumber + Me.PageNumber

        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Applies the shared page settings first, then builds the sub-reports from the sources
    ''' prepared by SetDataSource.
    ''' </summary>
    Private Sub A14R03_2_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart
        Try
            'PDF出力時PrintWidth等の設定
            AppBiz.PageSetting(Me)
            _A14R3_1_1V = New Z01R03_1_1V(_A14R3_1_1VSource)
            _A14R3_1_2V = New Z01R03_1_2V(_A14R3_1_2VSource)
        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Releases the sub-reports created in ReportStart, then adds the last page number to the
    ''' offset so the next report can continue the numbering.
    ''' </summary>
    Private Sub A14R03_2_ReportEnd(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportEnd
        Try
            If _A14R3_1_1V IsNot Nothing Then
                _A14R3_1_1V.Dispose()
                _A14R3_1_1V = Nothing
            End If
            If _A14R3_1_2V IsNot Nothing Then
                _A14R3_1_2V.Dispose()
                _A14R3_1_2V = Nothing
            End If
            '総ページ数特定
            _CurrentPageNumber += Me.PageNumber
        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub

    '部位No(G) TitleNo[0]
    Private Sub GroupHeader1_Format(ByVal sender As Object, ByVal e As EventArgs) Handles GroupHeader1.Format
        Try
            ' Assigns the prebuilt sub-report each time this group header is formatted, instead of
            ' creating a new one.
            Me.SubReport1.Report = Me._A14R3_1_1V
        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub

    '部位名(G) TitleNo[0]
    Private Sub GroupHeader2_Format(ByVal sender As Object, ByVal e As EventArgs) Handles GroupHeader2.Format
        Try
            Me.SubReport2.Report = Me._A14R3_1_2V
        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub

    ' Z01R3_2V_データ初期化
    Private Sub A14R03_2V_DataInitialize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.DataInitialize
        Try
            '検討箇所
            Me.TextBoxPutDateTime.Value = Me._OutPutDateTime
            ' The label's designer text is used as a format string, and its placeholder is filled
            ' with the title number.
            Me.LabelReportTitle.Text = String.Format(Me.LabelReportTitle.Text, StrConv(CStr(Me._TitleNo), VbStrConv.Uppercase))
            Me.LabelSubTitle1.Text = String.Format(Me.LabelSubTitle1.Text, StrConv(CStr(Me._TitleNo), VbStrConv.Uppercase))
            ' The document name takes the formatted title.
            Me.Document.Name = Me.LabelReportTitle.Text
            '部位数
            Dim lDivCount As Integer = CType(_BaseRow("DivCount"), Integer)

            ''''''''''''''''''''
            ' タイトル部

            Me.TextBoxKentouKasho.Value = AppBiz.CreateKentouKashoString(Me._BaseRow)

            ' Hides the detail section when no data source is bound.
            If Me.DataSource Is Nothing Then
                Me.Detail.Visible = False
            End If

        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Setting a non-Nothing data source reruns SetDataSource from the stored collection, not from
    ''' the new source, and that rebuilds both sub-report sources.
    ''' </summary>
    Private Sub A14R03_2_DataSourceChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.DataSourceChanged
        Try
            If Me.DataSource Is Nothing Then
            Else
                SetDataSource()
            End If

        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub
End Class
