' A section report whose detail rows come from one filtered summary table and whose second summary
' table is shown as a subreport in group footer 1. The constructor stores the base row, the keyed
' data views, the starting page number, the title number and the output time, then blanks the
' controls and builds both data sources. Setting DataSource raises DataSourceChanged, which binds
' the Detail text boxes to columns by name. ReportStart builds the subreport from the second
' table, GroupFooter1_Format attaches it, and ReportEnd disposes it and adds the printed pages to
' the running page counter.
Option Strict On
Option Explicit On

Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel
Imports GalveTor
Imports GalveTor.GsData
Imports GalveTor.Share

Partial Public Class Z01R03_3
    Inherits GrapeCity.ActiveReports.SectionReport

    Private WithEvents TextBoxPageNo As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label41 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label40 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label42 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label43 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label44 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxPB_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPB_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPB_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPB_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPB_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox26 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox27 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox28 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox29 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox30 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxBikou As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPF_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxPB_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVFU_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVFD_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVBU_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxVBD_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label45 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label46 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label47 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label48 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label49 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label50 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label51 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBox37 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox38 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox39 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox40 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox41 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox42 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents LabelSubTitle1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents SubReport1 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents LabelSubTitle2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents GroupHeader2 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooter2 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter

    ''' <summary>
    ''' Row passed to AppBiz.CreateKentouKashoString in DataInitialize to fill TextBoxKentouKasho.
    ''' </summary>
    Private _BaseRow As DataRow = Nothing
    ''' <summary>
    ''' Views keyed by table name; SetDataSource reads only two keys and ignores any others.
    ''' </summary>
    Private _CollectDataSource As Dictionary(Of String, DataView) = Nothing
    ''' <summary>
    ''' Subreport instance, created in ReportStart and disposed and cleared in ReportEnd.
    ''' </summary>
    Private _A14R3_3V As Z01R03_3V = Nothing
    ''' <summary>
    ''' Stays Nothing when the collection has no "DT_ResultVKajuFuriwakeShukei" entry, and
    ''' DataInitialize then hides group header and footer 1.
    ''' </summary>
    Private _A14R3_3VSource As DataView = Nothing

    ''' <summary>帳票出力日時フィールド</summary>
    Private _OutPutDateTime As Date = Nothing
    ''' <summary>印刷時ページ番号</summary>
    Private _CurrentPageNumber As Integer = 0
    ''' <summary>タイトルNo</summary>
    Private _TitleNo As Integer = 0

    ''' <summary>帳票出力日時</summary>
    Friend ReadOnly Property OutPutDateTime() As Date
        Get
            Return _OutPutDateTime
        End Get
    End Property

    ''' <summary>印刷時ページ番号</summary>
    Friend ReadOnly Property CurrentPageNumber() As Integer
        Get
            ' After ReportEnd this holds the start value plus the pages this report printed, e.g.
            ' start 4 and 3 pages gives 7.
            Return _CurrentPageNumber
        End Get
    End Property

    ''' <summary>タイトルNo</summary>
    Friend ReadOnly Property TitleNo() As Integer
        Get
            Return _TitleNo
        End Get
    End Property


    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub New(ByVal pBase As DataRow, ByVal pDataSourceCollection As Dictionary(Of String, DataView),
                   ByVal pStartPageNo As Integer, ByVal pMaxPageNo As Integer, ByVal pTitleNo As Integer, ByVal pOutPutDateTime As Date)

        ' Must run first, because ControlsInitialize and SetDataSource walk the controls that it
        ' creates.
        Me.InitializeComponent()
        Me._BaseRow = pBase
        Me._CollectDataSource = pDataSourceCollection
        ' Pages printed before this report; PageStart adds the report's own PageNumber to it.
        Me._CurrentPageNumber = pStartPageNo
        Me._TitleNo = pTitleNo
        Me._OutPutDateTime = pOutPutDateTime

        ' 外観を初期化する
        Me.ControlsInitialize()
        ' データソースを設定する
        Me.SetDataSource()

    End Sub

    ''' <summary>
    ''' データソースを設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetDataSource()

        ' Without a collection neither source is set, so the report has no DataSource and the
        ' subreport source stays Nothing.
        If Me._CollectDataSource Is Nothing Then Return

        Dim _tToPrDt As DataTable = Nothing
        For Each _DataSource In Me._CollectDataSource
            Select Case _DataSource.Key
                Case "DT_ResultKajuFuriwakeShukei"
                    ' The filter is set on the passed view itself, so ToTable below copies only
                    ' the rows that pass it.
                    _DataSource.Value.RowFilter =
                        String.Format("KajuShubetsu NOT IN({0},{1},{2},{3},{4})", 90, 1, 2, 3, 4)
                    ' ToTable gives a new table, so the blanking and the name column below leave
                    ' the source view's table unchanged.
                    _tToPrDt = _DataSource.Value.ToTable()
                    With _tToPrDt
                        ' Filled per row from KajuShubetsu in the loop below.
                        .Columns.Add("KajuShubetsuName", GetType(String)).DefaultValue = String.Empty
                        For Each _toPrRw As DataRow In _tToPrDt.Rows
                            For Each _clmn As DataColumn In _tToPrDt.Columns
                                Select Case True
                                    ' Zero decimals become DBNull so they print blank, e.g. 0
                                    ' prints as an empty cell and 12.5 prints as is.
                                    Case _clmn.DataType Is GetType(Decimal)
                                        If 0 = CDec(_toPrRw.Item(_clmn.ColumnName)) Then
                                            _toPrRw.Item(_clmn.ColumnName) = DBNull.Value
                                        End If
                                    ' Select Case True takes the first true case, so this branch
                                    ' runs only when KajuShubetsu is not a Decimal column.
                                    Case _clmn.ColumnName = "KajuShubetsu"
                                        Dim _KajuShubetsu As AppBiz.EnumKajuShubetsuType

                                        ' The cell is converted to an integer and cast to the
                                        ' enum, and the printed name is the enum's string
                                        ' attribute read by GetValue with index 0.
                                        _KajuShubetsu = CType(GalveTor.Share.ConvertSn.ToInt32Ex(_toPrRw.Item(_clmn.ColumnName)), AppBiz.EnumKajuShubetsuType)
                                        _toPrRw.Item("KajuShubetsuName") = GalveTor.GsAttribute.EnumStringAttribute.GetValue(_KajuShubetsu, 0)

                                End Select
                            Next
                        Next
                    End With
                    ' Commits the edits so every row is Unchanged before its view is handed on.
                    _tToPrDt.AcceptChanges()
                    ' Assigning DataSource raises DataSourceChanged, which maps the Detail text
                    ' boxes to this table's columns.
                    Me.DataSource = _tToPrDt.DefaultView

                ' Same filter, zero blanking and name column as above, but the result feeds the
                ' subreport instead of the main DataSource.
                Case "DT_ResultVKajuFuriwakeShukei"
                    _DataSource.Value.RowFilter =
                        String.Format("KajuShubetsu NOT IN({0},{1},{2},{3},{4})", 90, 1, 2, 3, 4)
                    _tToPrDt = _DataSource.Value.ToTable()
                    With _tToPrDt
                        .Columns.Add("KajuShubetsuName", GetType(String)).DefaultValue = String.Empty
                        For Each _toPrRw As DataRow In _tToPrDt.Rows
                            For Each _clmn As DataColumn In _tToPrDt.Columns
                                Select Case True
                                    Case _clmn.DataType Is GetType(Decimal)
                                        If 0 = CDec(_toPrRw.Item(_clmn.ColumnName)) Then
                                            _toPrRw.Item(_clmn.ColumnName) = DBNull.Value
                                        End If
                                    Case _clmn.ColumnName = "KajuShubetsu"
                                        Dim _KajuShubetsu As AppBiz.EnumKajuShubetsuType

                                        _KajuShubetsu = CType(GalveTor.Share.ConvertSn.ToInt32Ex(_toPrRw.Item(_clmn.ColumnName)), AppBiz.EnumKajuShubetsuType)
                                        _toPrRw.Item("KajuShubetsuName") = GalveTor.GsAttribute.EnumStringAttribute.GetValue(_KajuShubetsu, 0)

                                End Select
                            Next
                        Next
                    End With
                    _tToPrDt.AcceptChanges()
                    ' Read in ReportStart to build the subreport and in DataInitialize to decide
                    ' whether group 1 shows.
                    Me._A14R3_3VSource = _tToPrDt.DefaultView


            End Select
        Next
    End Sub

    ''' <summary>
    ''' フィールドマッピングを返します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetReportFieldMapping() As GalveTor.Collections.CollectionEx
        ' Maps each Detail text box's name without "TextBox" to its full name, e.g. TextBoxPB_1
        ' gives key "PB_1" and value "TextBoxPB_1"; labels and other controls are skipped.
        Dim _mapping As New GalveTor.Collections.CollectionEx()
        With _mapping
            For Each _ctl As ARControl In Me.Detail.Controls
                Select Case True
                    Case TypeOf _ctl Is TextBox
                        Dim _txtBox As TextBox = DirectCast(_ctl, TextBox)
                        Dim _shortName As String = Trim(_txtBox.Name.Replace("TextBox", String.Empty))
                        .Add(_shortName, _txtBox.Name)
                    Case Else
                End Select
            Next
        End With

        Return _mapping
    End Function

    ''' <summary>
    ''' 外観を初期化する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ControlsInitialize()

        ' PageHeaderのコントロールのValue
        For Each _ctl As ARControl In Me.PageHeader.Controls
            ' Clears design-time text so that unbound or empty boxes print nothing.
            Select Case True
                Case TypeOf _ctl Is TextBox
                    DirectCast(_ctl, TextBox).Value = String.Empty
            End Select
        Next
        ' Detailのコントロールのvalue
        For Each _ctl As ARControl In Me.Detail.Controls
            Select Case True
                Case TypeOf _ctl Is TextBox
                    DirectCast(_ctl, TextBox).Value = String.Empty
            End Select
        Next
        ' GroupFooter2のコントロールの集計設定
        For Each _ctl As ARControl In Me.GroupFooter2.Controls
            Select Case True
                ' Every footer text box except TextBoxBikou becomes a subtotal of its field,
                ' summed over the group that GroupHeader2 starts and reset at each new group.
                Case TypeOf _ctl Is TextBox AndAlso _ctl IsNot Me.TextBoxBikou
                    With DirectCast(_ctl, TextBox)
                        .Value = String.Empty
                        .SummaryFunc = SummaryFunc.Sum
                        .SummaryGroup = Me.GroupHeader2.Name
                        .SummaryRunning = SummaryRunning.Group
                        .SummaryType = SummaryType.SubTotal
                    End With
            End Select
        Next
    End Sub

    Private Sub A14R03_3_PageEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PageEnd
        Try

        Catch ex As Exception
            ' メッセージ表示
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The printed number is the start offset plus the page within this report, e.g. start 4 on its
    ''' second page prints 6.
    ''' </summary>
    Private Sub A14R03_3_PageStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PageStart
        Try
            'ページ番号セット
            Me.TextBoxPageNo.Value = Me._CurrentPageNumber + Me.PageNumber

        Catch ex As Exception
            ' メッセージ表示
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub A14R03_3_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            AppBiz.PageSetting(Me)
            ' Built per run so that ReportEnd can dispose it after printing.
            Me._A14R3_3V = New Z01R03_3V(Me._A14R3_3VSource)
        Catch ex As Exception
            ' メッセージ表示
            MyMessage.MessageShow(ex)
        End Try
    End Sub


    Private Sub A14R03_3_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        Try
            If Me._A14R3_3V IsNot Nothing Then
                Me._A14R3_3V.Dispose()
                Me._A14R3_3V = Nothing
            End If
            ' Adds this run's page count so CurrentPageNumber reports the total including these
            ' pages.
            Me._CurrentPageNumber += Me.PageNumber

        Catch ex As Exception
            ' メッセージ表示
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub GroupFooter2_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter2.BeforePrint

    End Sub

    ''' <summary>
    ''' Attaches the subreport built in ReportStart each time group footer 1 is formatted.
    ''' </summary>
    Private Sub GroupFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter1.Format

        Try
            SubReport1.Report = Me._A14R3_3V
        Catch ex As Exception
            ' メッセージ表示
            MyMessage.MessageShow(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Zero subtotals are blanked like the zero detail cells, e.g. a sum of 0 prints empty and 3.2
    ''' prints as is; TextBoxBikou is skipped because it holds no sum.
    ''' </summary>
    Private Sub GroupFooter2_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter2.Format

        Try
            For Each _ctl As ARControl In DirectCast(sender, GroupFooter).Controls
                Select Case True
                    Case TypeOf _ctl Is TextBox AndAlso _ctl IsNot Me.TextBoxBikou
                        With DirectCast(_ctl, TextBox)
                            If 0 = ConvertSn.ToDecimalEx(.Value) Then
                                .Value = String.Empty
                            End If
                        End With
                End Select
            Next

        Catch ex As Exception
            ' メッセージ表示
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Title labels hold a format placeholder that is replaced with the title number; StrConv
    ''' Uppercase leaves the digits as they are, so 3 gives "3".
    ''' </summary>
    Private Sub A14R03_3_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataInitialize
        Try
            Me.TextBoxPutDateTime.Value = _OutPutDateTime
            Me.LabelReportTitle.Text = String.Format(Me.LabelReportTitle.Text, StrConv(CStr(_TitleNo), VbStrConv.Uppercase))
            Me.LabelSubTitle1.Text = String.Format(Me.LabelSubTitle1.Text, StrConv(CStr(_TitleNo), VbStrConv.Uppercase))
            Me.LabelSubTitle2.Text = String.Format(Me.LabelSubTitle2.Text, StrConv(CStr(_TitleNo), VbStrConv.Uppercase))
            ' The document takes the formatted title as its name.
            Me.Document.Name = Me.LabelReportTitle.Text
            Me.TextBoxKentouKasho.Value = AppBiz.CreateKentouKashoString(Me._BaseRow)
            ' With no second source there is no subreport, so the group section that holds it is
            ' hidden.
            If Me._A14R3_3VSource Is Nothing Then
                Me.GroupHeader1.Visible = False
                Me.GroupFooter1.Visible = False
            End If
        Catch ex As Exception
            ' メッセージ表示
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub A14R03_3_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataSourceChanged
        Try
            ' Runs only for a non-null source, passing the Detail controls and the name mapping to
            ' ShareMethods.DataFieldsMapping.
            If DataSource IsNot Nothing Then
                ShareMethods.DataFieldsMapping(Me.Detail.Controls, Me.GetReportFieldMapping())
            End If

        Catch ex As Exception
            ' メッセージ表示
            MyMessage.MessageShow(ex)
        End Try
    End Sub

End Class
