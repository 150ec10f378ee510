' Lays out an ActiveReports section report of load-point rows, optionally joined with per-point
' size data from a second view. The constructor stores the base row, the view collection, a
' starting page number, a title number and an output time, then picks left or right images from
' LRType, clears every text box and builds the data source. SetDataSource copies the load-point
' view into a table, blanks zero decimals and adds four columns, which it fills from the size view
' by PointName. Assigning DataSource raises DataSourceChanged, which binds the Detail controls.
' DataInitialize then fills titles and shows or hides the size columns, while PageStart and
' ReportEnd keep page numbers running on from the starting page.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel
Imports GalveTor.Collections
Imports GalveTor.GsData
Imports GalveTor.Share

Public Class Z01R02_1

#Region " 宣言 "

    Private _BaseRow As DataRow = Nothing
    ''' <summary>
    ''' Views keyed by name; only the keys DT_InputLoadPointData and DT_InputNejiriSizetData are
    ''' read.
    ''' </summary>
    Private _CollectDataSource As Dictionary(Of String, DataView) = Nothing
    Private _MainSource As DataView = Nothing
    Private _NejiriSource As DataView = Nothing
    Friend ReadOnly Property OutPutDateTime As DateTime = Nothing
    Friend ReadOnly Property CurrentPageNumber As Integer = 0
    Friend ReadOnly Property TitleNo As Integer = 0

#End Region
#Region " イニシャライザ "

    Friend Sub New(ByVal pBase As DataRow, ByVal pDataSourceCollection As Dictionary(Of String, DataView), ByVal pArmImage As Image, _
                   ByVal pStartPageNo As Integer, ByVal pMaxPageNo As Integer, ByVal pTitleNo As Integer, ByVal pOutPutDateTime As DateTime)
        ' This call is required by the designer.
        InitializeComponent()
        _BaseRow = pBase
        _CollectDataSource = pDataSourceCollection
        ' The constructor writes the backing fields of the ReadOnly auto-properties, so callers
        ' can only read these values.
        _CurrentPageNumber = pStartPageNo
        _TitleNo = pTitleNo
        _OutPutDateTime = pOutPutDateTime

        Picture1.Image = pArmImage
        Picture1.SizeMode = SizeModes.Clip
        ' LRType 1 selects the left-hand images and 2 the right-hand ones; any other value leaves
        ' Picture2 and Picture3 as designed.
        Select Case CType(_BaseRow.Item("LRType"), Integer)
            Case 1
                Picture2.Image = My.Resources.ML_Arm_L
                Picture2.SizeMode = SizeModes.Clip
                Picture3.Image = My.Resources.KajuFugo_L
                Picture3.SizeMode = SizeModes.Clip
            Case 2
                Picture2.Image = My.Resources.ML_Arm_R
                Picture2.SizeMode = SizeModes.Clip
                Picture3.Image = My.Resources.KajuFugo_R
                Picture3.SizeMode = SizeModes.Clip
        End Select

        ControlsInitialize()
        ' Text boxes are cleared before the data source is set, so DataSourceChanged binds
        ' controls that already hold no designer text.
        SetDataSource()

    End Sub
#End Region

    Private Sub SetDataSource()

        If _CollectDataSource Is Nothing Then Return

        Dim dt As DataTable = Nothing
        Dim nejiriDt As DataTable = Nothing

        ' Keys are handled in the dictionary's enumeration order, and the size branch writes into
        ' dt, so the load-point entry must come first.
        For Each pair As KeyValuePair(Of String, DataView) In _CollectDataSource

            Select Case pair.Key

                Case "DT_InputLoadPointData"

                    dt = pair.Value.ToTable

                    ' When a PointNo 0 row exists and its LoadSelectedFlg is False, the table's
                    ' first row is deleted.
                    Dim removedra() As DataRow = dt.Select("PointNo = 0")
                    If removedra.Count > 0 AndAlso Not CType(removedra(0)("LoadSelectedFlg"), Boolean) Then
                        dt.Rows.Item(0).Delete()
                    End If

                    For Each dr As DataRow In dt.Rows
                        For Each dc As DataColumn In dt.Columns
                            Select Case True
                                Case dc.DataType Is GetType(Decimal)           '数値の場合は0をNullに変換する
                                    ' A decimal 0 becomes DBNull so the report prints a blank
                                    ' cell; for example, 0 prints as empty while 12.5 prints
                                    ' unchanged.
                                    If dr(dc.ColumnName) Is DBNull.Value OrElse dr(dc.ColumnName) Is Nothing OrElse CType(dr(dc.ColumnName), Decimal) = 0 Then dr(dc.ColumnName) = DBNull.Value
                            End Select
                        Next
                    Next

                    ' These columns are added without a type and so hold strings; they stay DBNull
                    ' for any point that has no size row.
                    dt.Columns.Add("NejiriSelectedFlg")
                    dt.Columns.Add("NejiriSelectedFlgCheck")
                    dt.Columns.Add("gSize")
                    dt.Columns.Add("sSize")
                    ' Commits the deletion and the blanked values, so every remaining row is
                    ' Unchanged before the view is handed to the report.
                    dt.AcceptChanges()

                    ' This assignment raises DataSourceChanged, which applies the field mapping.
                    Me.DataSource = dt.DefaultView

                Case "DT_InputNejiriSizetData"

                    nejiriDt = pair.Value.ToTable

                    Dim pointName As String = String.Empty

                    For Each dr As DataRow In nejiriDt.Rows
                        For Each dc As DataColumn In nejiriDt.Columns
                            Select Case True
                                Case dc.DataType Is GetType(Decimal)           '数値の場合は0をNullに変換する
                                    If dr(dc.ColumnName) Is DBNull.Value OrElse dr(dc.ColumnName) Is Nothing OrElse CType(dr(dc.ColumnName), Decimal) = 0 Then dr(dc.ColumnName) = DBNull.Value
                            End Select
                        Next

                        pointName = CType(dr("PointName"), String)

                        ' Every load-point row whose PointName matches is updated, so duplicate
                        ' names all receive the same size values.
                        For Each targetdr As DataRow In dt.Rows

                            If CType(targetdr("PointName"), String) = pointName Then

                                targetdr("NejiriSelectedFlg") = dr("NejiriSelectedFlg")

                                ' A DBNull flag leaves the check column untouched; a true flag
                                ' shows a check mark and a false one clears it.
                                If targetdr("NejiriSelectedFlg") IsNot DBNull.Value Then
                                    If CType(targetdr("NejiriSelectedFlg"), Boolean) Then
                                        targetdr("NejiriSelectedFlgCheck") = "✔"
                                    Else
                                        targetdr("NejiriSelectedFlgCheck") = DBNull.Value
                                    End If
                                End If

                                targetdr("gSize") = dr("gSize")
                                targetdr("sSize") = dr("sSize")

                            End If


                        Next

                    Next

                    dt.AcceptChanges()
                    nejiriDt.AcceptChanges()

            End Select
        Next

    End Sub

    ''' <summary>
    ''' Maps data column names to Detail text-box names; DataSourceChanged passes the map to
    ''' ShareMethods.DataFieldsMapping.
    ''' </summary>
    Private Function GetReportFieldMapping() As CollectionEx

        Dim map As New CollectionEx
        With map
            .Add("PointName", Me.TextBoxLoadPointName.Name)
            .Add("PointFBTypeName", Me.TextBoxFBTypeName.Name)
            .Add("DivLength_ML", Me.TextBoxMiddleLength_ML.Name)
            .Add("SuiheiKaju_Hc", Me.TextBoxSuiheiKaju_Hc.Name)
            .Add("SuiheiKaju_Ha", Me.TextBoxSuiheiKaju_Ha.Name)
            .Add("SuiheiKaju_P", Me.TextBoxSuiheiKaju_P.Name)
            .Add("SuichokuKaju_Vc", Me.TextBoxSuichokuKaju_Vc.Name)
            .Add("SuichokuKaju_Va", Me.TextBoxSuichokuKaju_Va.Name)
            .Add("NejiriSelectedFlgCheck", Me.TextBoxNejiriFlg.Name)
            .Add("sSize", Me.TextBoxsSize.Name)
            .Add("gSize", Me.TextBoxgSize.Name)
        End With

        Return map
    End Function

    Private Sub ControlsInitialize()

        ' Each of the four sections is scanned, and only TextBox controls are cleared; labels keep
        ' their designer text.
        For Each contr As ARControl In Me.PageHeader.Controls
            Select Case True
                Case TypeOf contr Is TextBox
                    CType(contr, TextBox).Value = String.Empty
            End Select
        Next

        For Each contr As ARControl In Me.GroupHeader1.Controls
            Select Case True
                Case TypeOf contr Is TextBox
                    CType(contr, TextBox).Value = String.Empty
            End Select
        Next

        For Each contr As ARControl In Me.GroupHeader2.Controls
            Select Case True
                Case TypeOf contr Is TextBox
                    CType(contr, TextBox).Value = String.Empty
            End Select
        Next

        For Each contr As ARControl In Me.Detail.Controls
            Select Case True
                Case TypeOf contr Is TextBox
                    CType(contr, TextBox).Value = String.Empty
            End Select
        Next

    End Sub

    Private Sub A14R02_1_PageEnd(sender As Object, e As EventArgs) Handles Me.PageEnd

        Try


        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try

    End Sub

    Private Sub A14R02_1_PageStart(sender As Object, e As EventArgs) Handles Me.PageStart

        Try

            ' The printed number is the starting offset plus the engine's PageNumber; for example,
            ' a start of 3 on the second page prints 5.
            Me.TextBoxPageNo.Value = _CurrentPageNumber + PageNumber
            With Me.TextBoxPageNo
                .SummaryFunc = SummaryFunc.Sum
                .SummaryRunning = SummaryRunning.All
                .SummaryType = SummaryType.None
            End With

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try

    End Sub

    Private Sub A14R02_1_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart

        Try
            ' AppBiz.PageSetting receives the report before any data is read.
            AppBiz.PageSetting(Me)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try

    End Sub

    Private Sub A14R01_1_ReportEnd(sender As Object, e As EventArgs) Handles Me.ReportEnd
        Try
            ' Advances the stored page number by the pages this run produced; for example, a start
            ' of 3 with 4 pages leaves 7, which a caller can read through CurrentPageNumber.
            _CurrentPageNumber = _CurrentPageNumber + PageNumber
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub GroupFooter1_Format(sender As Object, e As EventArgs) Handles GroupFooter1.Format
        Try


        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub A14R02_1_DataInitialize(sender As Object, e As EventArgs) Handles Me.DataInitialize
        Try

            Me.TextBoxPutDateTime.Value = _OutPutDateTime
            ' The designer label texts act as format templates with a placeholder filled by the
            ' title number, converted to text and uppercased; the formatted text replaces the
            ' template.
            Me.LabelReportTitle.Text = String.Format(Me.LabelReportTitle.Text, StrConv(CType(_TitleNo, String), VbStrConv.Uppercase))
            Me.LabelSubTitle1.Text = String.Format(Me.LabelSubTitle1.Text, StrConv(CType(_TitleNo, String), VbStrConv.Uppercase))
            Me.LabelSubTitle2.Text = String.Format(Me.LabelSubTitle2.Text, StrConv(CType(_TitleNo, String), VbStrConv.Uppercase))
            ' The document name follows the formatted title.
            Me.Document.Name = Me.LabelReportTitle.Text

            ' The location text comes from AppBiz.CreateKentouKashoString applied to the base row.
            Me.TextBoxKentouKasho.Value = AppBiz.CreateKentouKashoString(_BaseRow)

            Dim isNejiri As Boolean = False
            ' One row with a true NejiriSelectedFlg is enough to show all the size labels and
            ' boxes; when no row has one, all of them are hidden.
            For Each currentDrv As DataRowView In CType(Me.DataSource, DataView)
                ' The flag is stored as a string, and CType converts "True" or "False" to Boolean;
                ' a DBNull value is skipped.
                If Not currentDrv("NejiriSelectedFlg") Is DBNull.Value AndAlso CType(currentDrv("NejiriSelectedFlg"), Boolean) Then
                    isNejiri = True
                End If
            Next

            If isNejiri Then
                Me.LabelNejiri.Visible = True
                Me.LabelNejiriFlg.Visible = True
                Me.LabelgsSize.Visible = True
                Me.LabelsSize.Visible = True
                Me.LabelgSize.Visible = True
                Me.TextBoxNejiriFlg.Visible = True
                Me.TextBoxsSize.Visible = True
                Me.TextBoxgSize.Visible = True
            Else
                Me.LabelNejiri.Visible = False
                Me.LabelNejiriFlg.Visible = False
                Me.LabelgsSize.Visible = False
                Me.LabelsSize.Visible = False
                Me.LabelgSize.Visible = False
                Me.TextBoxNejiriFlg.Visible = False
                Me.TextBoxsSize.Visible = False
                Me.TextBoxgSize.Visible = False
            End If


        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub A14R02_1_DataSourceChanged(sender As Object, e As EventArgs) Handles Me.DataSourceChanged
        Try
            ' The mapping runs only for a non-null source, so clearing DataSource leaves the
            ' bindings as they were.
            If Me.DataSource IsNot Nothing Then
                ShareMethods.DataFieldsMapping(Me.Detail.Controls, GetReportFieldMapping)
            End If

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

End Class
