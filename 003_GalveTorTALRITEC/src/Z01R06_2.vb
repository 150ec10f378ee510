' Builds a section report from a dictionary of data views, for rows grouped by BuzaiCategory and
' BuzaiGroupType. The constructor stores the base row, title number, output time and starting page
' offset, then blanks the header and detail text boxes. It then picks the "DT_ResultBuzaiLength"
' view, rounds and blanks its decimal values, and binds it. The binding raises DataSourceChanged,
' which maps detail text boxes to columns. Report events later fill in titles and page numbers and
' add this run's page count to the page offset.
Imports GrapeCity.ActiveReports.SectionReportModel
Imports GalveTor.GsData
Imports GalveTor.Share
Imports GalveTor.Collections

Public Class Z01R06_2
    Private _BaseRow As DataRow = Nothing
    Private _CollectDataSource As Dictionary(Of String, DataView) = Nothing
    Private _MainSource As DataView = Nothing
    Private _OutPutDateTime As Date = Nothing
    ''' <summary>
    ''' Page offset that starts at the value the caller passes and grows by this report's page count
    ''' at ReportEnd.
    ''' </summary>
    Private _CurrentPageNumber As Integer = 0
    Private _TitleNo As Integer = 0

    Friend ReadOnly Property OutPutDateTime() As Date
        Get
            Return _OutPutDateTime
        End Get
    End Property

    ''' <summary>
    ''' Read after the report runs, this gives the last page number so far, which can serve as the
    ''' start offset for a following report.
    ''' </summary>
    Friend ReadOnly Property CurrentPageNumber() As Integer
        Get
            Return _CurrentPageNumber
        End Get
    End Property

    Friend ReadOnly Property TitleNo() As Integer
        Get
            Return _TitleNo
        End Get
    End Property

    ''' <summary>
    ''' この帳票をインスタンス化します
    ''' </summary>
    ''' <param name="pBase">印刷対象のベース情報が格納されているレコードを指定します。</param>
    ''' <param name="pDataSourceCollection">印刷対象のデータセットを指定します。複数のデータセットをディクショナリで受け渡し</param>
    ''' <remarks></remarks>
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
        _CurrentPageNumber = pStartPageNo
        _TitleNo = pTitleNo
        _OutPutDateTime = pOutPutDateTime

        ' Text boxes are blanked before binding, so values placed by later report events are not
        ' overwritten.
        ControlsInitialize()
        ' Assigning Me.DataSource inside this call raises DataSourceChanged, which runs the field
        ' mapping.
        SetDataSource()
    End Sub
    ''' <summary>
    ''' データソースをセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetDataSource()
        ' With no dictionary the report gets no data source and no field mapping.
        If _CollectDataSource Is Nothing Then Exit Sub

        Dim targetTable As DataTable = Nothing

        ' Only the "DT_ResultBuzaiLength" entry is used and any other key is ignored. Dictionary
        ' keys are unique, so the data source is set at most once.
        For Each kvp As KeyValuePair(Of String, DataView) In _CollectDataSource
            Select Case kvp.Key
                Case "DT_ResultBuzaiLength"
                    ' ToTable works on a copy, so the rounding below does not change the caller's
                    ' view.
                    targetTable = kvp.Value.ToTable
                    For Each row As DataRow In targetTable.Rows
                        For Each col As DataColumn In targetTable.Columns
                            Select Case True
                                Case col.DataType Is GetType(Decimal)
                                    Select Case True
                                        ' This case comes first, so a name such as "LSection_1" is
                                        ' left unrounded even though it also contains "Section_".
                                        ' A name such as "Section_2" falls through to the
                                        ' rounding.
                                        Case col.ColumnName.Contains("LSection_")
                                        Case col.ColumnName.Contains("Section_")
                                            ' Rounds to 3 decimal places in MathSn's IsRoundUp
                                            ' mode.
                                            row(col.ColumnName) = MathSn.Round(ConvertSn.ToDecimalEx(row(col.ColumnName)), 3, MathSn.EnumRoundType.IsRoundUp)
                                    End Select
                                    ' ZEROの場合は空白とする
                                    If Not IsDBNull(row(col.ColumnName)) AndAlso CDec(row(col.ColumnName)) = 0 Then row(col.ColumnName) = DBNull.Value
                                ' Columns that are not Decimal keep their values, including zeros.
                                Case Else
                            End Select
                        Next
                    Next
                    ' コミット
                    targetTable.AcceptChanges()
                    ' フィルタ設定とソート
                    targetTable.DefaultView.RowFilter = String.Format("BuzaiCategory <> {0}", 58)
                    targetTable.DefaultView.Sort = "BuzaiCategory, BuzaiGroupType ASC"
                    Me.DataSource = targetTable.DefaultView
                Case Else
            End Select
        Next
    End Sub
    ''' <summary>
    ''' 指定帳票フィールドの一覧を取得します
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>このメソッドでは実装例として、明細部に存在するTextBoxフィールドの対応テキストを返します</remarks>
    Private Function GetReportFieldMapping() As CollectionEx
        ' Each key is the control name with "TextBox" removed, and each value is the full control
        ' name. For example, "TextBoxBuzaiName" gives the key "BuzaiName".
        Dim result As New CollectionEx
        Dim targetField As String = String.Empty
        With result
            For Each c As GrapeCity.ActiveReports.SectionReportModel.ARControl In Me.Detail.Controls
                Select Case True
                    Case TypeOf c Is GrapeCity.ActiveReports.SectionReportModel.TextBox
                        Dim txt As GrapeCity.ActiveReports.SectionReportModel.TextBox = DirectCast(c, GrapeCity.ActiveReports.SectionReportModel.TextBox)
                        targetField = Trim(txt.Name.Replace("TextBox", String.Empty))
                        .Add(targetField, txt.Name)
                    Case Else
                End Select
            Next
        End With
        Return result
    End Function
    ''' <summary>
    ''' 初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ControlsInitialize()
        ' Only TextBox controls in these three sections are cleared, so labels keep their designer
        ' text.
        For Each c As GrapeCity.ActiveReports.SectionReportModel.ARControl In Me.PageHeader.Controls
            Select Case True
                Case TypeOf c Is GrapeCity.ActiveReports.SectionReportModel.TextBox
                    DirectCast(c, GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = String.Empty
                Case Else
            End Select
        Next
        For Each c As GrapeCity.ActiveReports.SectionReportModel.ARControl In Me.GroupHeader1.Controls
            Select Case True
                Case TypeOf c Is GrapeCity.ActiveReports.SectionReportModel.TextBox
                    DirectCast(c, GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = String.Empty
                Case Else
            End Select
        Next
        For Each c As GrapeCity.ActiveReports.SectionReportModel.ARControl In Me.Detail.Controls
            Select Case True
                Case TypeOf c Is GrapeCity.ActiveReports.SectionReportModel.TextBox
                    DirectCast(c, GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = String.Empty
                Case Else
            End Select
        Next
    End Sub

#Region " レポートイベント "
    Private Sub A14R06_2_PageEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PageEnd
        Try
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub A14R06_2_PageStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PageStart
        Try
            ' Printed page number is offset plus this report's page number. For example, a start
            ' of 10 on page 1 prints 11.
            Me.TextBoxPageNo.Value = _CurrentPageNumber + Me.PageNumber
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub A14R06_2_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            AppBiz.PageSetting(Me)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub A14R06_2_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        Try
            ' For example, a start of 10 and a 3-page run leave 13 for CurrentPageNumber.
            _CurrentPageNumber += Me.PageNumber
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

#End Region

#Region " セクションイベント "
    Private Sub GroupFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter1.Format
        Try
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

#End Region

#Region "データセットイベント"
    Private Sub A14R06_2_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataInitialize
        Try
            Me.TextBoxPutDateTime.Value = _OutPutDateTime
            ' The designer text is used as a format string with TitleNo filled into its
            ' placeholder.
            Me.LabelReportTitle.Text = String.Format(Me.LabelReportTitle.Text _
                                                   , StrConv(CStr(_TitleNo), VbStrConv.Uppercase))

            Me.LabelSubTitle1.Text = String.Format(Me.LabelSubTitle1.Text _
                                                   , StrConv(CStr(_TitleNo), VbStrConv.Uppercase))

            ' The document gets the formatted title as its name.
            Me.Document.Name = Me.LabelReportTitle.Text

            ' Location text is built from the base row given to the constructor.
            Me.TextBoxKentouKasho.Value = AppBiz.CreateKentouKashoString(_BaseRow)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub A14R06_2_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataSourceChanged
        Try
            ' Mapping runs only once a source is bound. ShareMethods.DataFieldsMapping receives
            ' the detail controls and the name collection.
            If Me.DataSource IsNot Nothing Then
                ' フィールドマッピング
                Dim cl As CollectionEx = GetReportFieldMapping()
                ShareMethods.DataFieldsMapping(Me.Detail.Controls, cl)
            End If
        Catch ex As Exception
            ' Errors in these event handlers are shown through MyMessage rather than passed to the
            ' caller.
            MyMessage.MessageShow(ex)
        End Try
    End Sub

#End Region
End Class
