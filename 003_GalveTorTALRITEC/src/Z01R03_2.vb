' Prints a load-setting report for a tower from a set of named DataViews, using an ActiveReports
' section report. The constructor stores its inputs, clears the text boxes and reshapes the
' supplied tables: one becomes this report's detail source, and another is shared by two
' subreports. ReportStart builds the subreports from that shared source, and the group header
' Format events attach them, so SetDataSource must run first. DataInitialize fills the title, date
' and remark text. The page events number pages from a supplied offset, and ReportEnd disposes the
' subreports and advances that offset for the caller.
Imports GalveTor.GsData
Imports GalveTor.Share
Imports GalveTor.Collections

''' <summary>
''' 別紙3 荷重設定表 塔体用
''' </summary>
''' <remarks></remarks>
Partial Public Class Z01R03_2

#Region "変数"

    ''' <summary>
    ''' 基本テーブル行
    ''' </summary>
    ''' <remarks></remarks>
    Private _BaseRow As DataRow

    ''' <summary>
    ''' データソースコレクション
    ''' </summary>
    ''' <remarks></remarks>
    Private _CollectDataSource As Dictionary(Of String, DataView)

    ''' <summary>
    ''' メインソース
    ''' </summary>
    ''' <remarks></remarks>
    Private _MainSource As DataView

    ''' <summary>
    ''' 別紙3：荷重設定表 １．
    ''' </summary>
    ''' <remarks></remarks>
    Private _A14R3_1_1 As GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' 別紙3：荷重設定表 １． データソース
    ''' </summary>
    ''' <remarks></remarks>
    Private _A14R3_1_1Source As DataView

    ''' <summary>
    ''' 別紙3：荷重設定表 ２．
    ''' </summary>
    ''' <remarks></remarks>
    Private _A14R3_1_2 As GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' 別紙3：荷重設定表 ２． データソース
    ''' </summary>
    ''' <remarks></remarks>
    Private _A14R3_1_2Source As DataView

    ''' <summary>
    ''' 帳票出力日時
    ''' </summary>
    ''' <remarks></remarks>
    Private _OutPutDateTime As Date

    ''' <summary>
    ''' ページ番号
    ''' </summary>
    ''' <remarks></remarks>
    Private _CurrentPageNumber As Integer

    ''' <summary>
    ''' 項番
    ''' </summary>
    ''' <remarks></remarks>
    Private _TitleNo As Integer

#End Region

#Region "プロパティ"

    ''' <summary>帳票出力日時</summary>
    Friend ReadOnly Property OutPutDateTime() As Date
        Get
            Return _OutPutDateTime
        End Get
    End Property

    ''' <summary>ページ番号</summary>
    Friend ReadOnly Property CurrentPageNumber() As Integer
        Get
            ' Before the run this holds the offset passed to the constructor; after ReportEnd it
            ' also includes this report's pages, so a caller can hand it to the next report as its
            ' start.
            Return _CurrentPageNumber
        End Get
    End Property

    ''' <summary>項番</summary>
    Friend ReadOnly Property TitleNo() As Integer
        Get
            Return _TitleNo
        End Get
    End Property

#End Region

#Region "コンストラクタ"

    ''' <summary>
    ''' 別紙3 荷重設定表　塔体用
    ''' </summary>
    ''' <param name="pBase">基本(下部工形状データソース)</param>
    ''' <param name="pDataSourceCollection">帳票用データソースコレクション</param>
    ''' <param name="pStartPageNo">開始ページ番号</param>
    ''' <param name="pMaxPageNo">総ページ数(ちょうふく対応の場合に設定する)</param>
    ''' <param name="pTitleNo">項番</param>
    ''' <param name="pOutPutDateTime">出力日時</param>
    ''' <remarks></remarks>
    Friend Sub New(pBase As DataRow, pDataSourceCollection As Dictionary(Of String, DataView), ByVal pStartPageNo As Integer, pMaxPageNo As Integer, pTitleNo As Integer, pOutPutDateTime As Date)
        MyBase.New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        Me._BaseRow = pBase
        Me._CollectDataSource = pDataSourceCollection
        ' pStartPageNo works as an offset, not the first printed number: PageStart adds the
        ' report's own page number, so 10 prints 11 on the first page.
        Me._CurrentPageNumber = pStartPageNo
        Me._TitleNo = pTitleNo
        Me._OutPutDateTime = pOutPutDateTime

        ' 初期設定
        Me.ControlsInitialize()

        ' データソースセット
        Me.SetDataSource()

    End Sub

    ''' <summary>
    ''' データソースセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetDataSource()

        ' With no collection, DataSource and both subreport sources stay Nothing, so
        ' DataInitialize hides the detail sections and the subreports get no data.
        If (Me._CollectDataSource Is Nothing) Then
            Exit Sub
        End If

        '荷重(1本の橋脚でメインは5つ)
        '上部工 -> 主梁 -> 塔体
        '         |-> 主梁 -> 塔体
        '         |-> 主梁 -> 塔体
        '         |-> 副梁 -> 塔体
        '         |-> 副梁 -> 塔体
        'その中にはL,Rがある
        'Ｙ軸 主梁について,塔体について調べる
        'Ｘ軸 上記の組む合わせについて調べる

        Dim dataSourceTemp As DataTable = Nothing

        For Each pair As KeyValuePair(Of String, DataView) In Me._CollectDataSource

            Select Case pair.Key

                ' Both keys get the same treatment, each on a ToTable copy, so the caller's
                ' DataView is not changed.
                Case "DT_ResultTopKajuFuriwake", "DT_ResultJointKajuFuriwake" '別紙3：荷重設定表  1.2.

                    dataSourceTemp = pair.Value.ToTable

                    '頂部フラグテキスト列追加
                    Dim columnTopFlagText As DataColumn = dataSourceTemp.Columns.Add("TopFlgText", GetType(System.String))
                    columnTopFlagText.DefaultValue = String.Empty

                    For Each targetRow As DataRow In dataSourceTemp.Rows

                        ' Only a PointName that reads as the number 1 gets the mark; for example
                        ' "1" is marked, while "2" or a non-numeric name is not.
                        If (IsNumeric(targetRow("PointName"))) Then
                            If (CInt(Convert.ToString(targetRow("PointName"))) = 1) Then
                                targetRow("TopFlgText") = "●"
                            End If
                        End If

                        ' Decimal zeros become DBNull so they print as blanks; for example a PF of
                        ' 0.0 shows nothing, while 12.5 is kept.
                        For Each targetColumn As DataColumn In dataSourceTemp.Columns
                            If (targetColumn.DataType Is GetType(Decimal)) Then
                                If (Not IsDBNull(targetRow(targetColumn.ColumnName)) AndAlso CDec(targetRow(targetColumn.ColumnName)) = 0.0D) Then
                                    targetRow(targetColumn.ColumnName) = DBNull.Value
                                End If
                            End If
                        Next
                    Next

                    'データソース設定
                    dataSourceTemp.AcceptChanges()
                    ' Both subreports bind to one view; if both keys are present, whichever is
                    ' enumerated later replaces the earlier one.
                    Me._A14R3_1_1Source = dataSourceTemp.DefaultView
                    Me._A14R3_1_2Source = dataSourceTemp.DefaultView

                Case "DT_ResultMiddleKajuFuriwake"

                    ' The middle table becomes this report's own detail source through DataSource
                    ' below.
                    dataSourceTemp = pair.Value.ToTable

                    '結合用列追加
                    dataSourceTemp.Columns.Add("JointPointName_R1_Share", GetType(Int32))
                    dataSourceTemp.Columns.Add("JointPointName_R2_Share", GetType(Int32))
                    dataSourceTemp.Columns.Add("DivLength_LS_Share", GetType(Decimal))
                    dataSourceTemp.Columns.Add("DivLength_ML_Share", GetType(Decimal))

                    '頂部設定
                    Dim topTargets As New List(Of DataRow)
                    ' The upper bound is evaluated once, so rows appended inside this loop are not
                    ' visited again.
                    For row As Integer = 0 To dataSourceTemp.Rows.Count - 1
                        Dim targetRow As DataRow = dataSourceTemp.Rows(row)
                        '頂部行またはL,R断面の結果が重複している行の場合、頂部の値を閉じる(検討対象をR1側として設定する。)
                        If (Not String.Equals(Convert.ToString(targetRow("JointPointName_R1_P")), Convert.ToString(targetRow("JointPointName_R1_V"))) OrElse
                            Not String.Equals(Convert.ToString(targetRow("JointPointName_R2_P")), Convert.ToString(targetRow("JointPointName_R2_V")))) Then
                            ' The Share column was just added and is empty on original rows, so
                            ' each row reaching here passes this check.
                            If (String.IsNullOrEmpty(Convert.ToString(targetRow("JointPointName_R1_Share")))) Then
                                ' The copy is taken before any zeroing, so it starts with both the
                                ' P and the V loads.
                                dataSourceTemp.Rows.Add(targetRow.ItemArray)
                                Dim closeRow As DataRow = dataSourceTemp.Rows(dataSourceTemp.Rows.Count - 1)
                                For Each targetColumn As DataColumn In dataSourceTemp.Columns
                                    Select Case (True)
                                        ' Contains also matches the _R1 and _R2 columns. V-side
                                        ' loads are cleared on the original, and P-side loads are
                                        ' cleared on the copy.
                                        Case (targetColumn.ColumnName.Contains("VFU") OrElse
                                              targetColumn.ColumnName.Contains("VFD") OrElse
                                              targetColumn.ColumnName.Contains("VBU") OrElse
                                              targetColumn.ColumnName.Contains("VBD"))
                                            targetRow(targetColumn.ColumnName) = 0D
                                            Continue For
                                        Case (targetColumn.ColumnName.Contains("PF") OrElse
                                              targetColumn.ColumnName.Contains("PB"))
                                            closeRow(targetColumn.ColumnName) = 0D
                                        ' In the Share columns, the original takes its _P value
                                        ' and the copy takes its _V value.
                                        Case (targetColumn.ColumnName.Contains("JointPointName_R1_Share"))
                                            '共有処理
                                            targetRow(targetColumn.ColumnName) = targetRow("JointPointName_R1_P")
                                            closeRow(targetColumn.ColumnName) = closeRow("JointPointName_R1_V")
                                        Case (targetColumn.ColumnName.Contains("JointPointName_R2_Share"))
                                            '共有処理
                                            targetRow(targetColumn.ColumnName) = targetRow("JointPointName_R2_P")
                                            closeRow(targetColumn.ColumnName) = closeRow("JointPointName_R2_V")
                                        Case (targetColumn.ColumnName.Contains("DivLength_LS_Share"))
                                            '共有処理
                                            targetRow(targetColumn.ColumnName) = targetRow("DivLength_LS_P")
                                            closeRow(targetColumn.ColumnName) = closeRow("DivLength_LS_V")
                                        Case (targetColumn.ColumnName.Contains("DivLength_ML_Share"))
                                            '共有処理
                                            targetRow(targetColumn.ColumnName) = targetRow("DivLength_ML_P")
                                            closeRow(targetColumn.ColumnName) = closeRow("DivLength_ML_V")
                                    End Select
                                Next
                                ' The Share columns are already filled for this pair, so the
                                ' default assignment below is skipped.
                                Continue For
                            End If
                        End If
                        ' Rows whose P and V names match print once, with P-side values.
                        targetRow("JointPointName_R1_Share") = targetRow("JointPointName_R1_P")
                        targetRow("JointPointName_R2_Share") = targetRow("JointPointName_R2_P")
                        targetRow("DivLength_LS_Share") = targetRow("DivLength_LS_P")
                        targetRow("DivLength_ML_Share") = targetRow("DivLength_ML_P")
                    Next

                    ' This pass covers the appended copies too, so the loads zeroed above print
                    ' blank.
                    For Each targetRow As DataRow In dataSourceTemp.Rows
                        For Each targetColumn As DataColumn In dataSourceTemp.Columns
                            If (targetColumn.DataType Is GetType(Decimal)) Then
                                If (Not IsDBNull(targetRow(targetColumn.ColumnName)) AndAlso CDec(targetRow(targetColumn.ColumnName)) = 0.0D) Then
                                    targetRow(targetColumn.ColumnName) = DBNull.Value
                                End If
                            End If
                        Next
                    Next

                    'データソース設定
                    dataSourceTemp.AcceptChanges()
                    ' An empty table leaves DataSource Nothing, and DataInitialize then hides
                    ' GroupHeader3, Detail and GroupFooter3.
                    If (0 < dataSourceTemp.Rows.Count) Then
                        ' Rows whose ML share was zero were turned into DBNull above; the filter
                        ' keeps the rows with a non-zero ML share. A copy keeps the original's
                        ' JointPointName_R1_P and PointName, so the sort places it right next to
                        ' its original.
                        dataSourceTemp.DefaultView.RowFilter = String.Format("DivLength_ML_Share <> 0")
                        dataSourceTemp.DefaultView.Sort = "JointPointName_R1_P, PointName"
                        ' Setting DataSource raises DataSourceChanged, and that handler binds the
                        ' detail fields.
                        Me.DataSource = dataSourceTemp.DefaultView
                    End If
            End Select
        Next
    End Sub

    ''' <summary>
    ''' レポートフィールドマッピング生成
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetReportFieldMapping() As CollectionEx

        ' Keys are data column names and values are Detail TextBox names. ML2 is bound to its
        ' column directly, with no Share column.
        Dim result As New CollectionEx
        With result

            .Add("PointName", Me.TextBoxPointName.Name)
            .Add("DivLength_LS_Share", Me.TextBoxLs.Name)
            .Add("DivLength_ML_Share", Me.TextBoxML1.Name)
            .Add("DivLength_ML2", Me.TextBoxML2.Name)
            .Add("JointPointName_R1_Share", Me.TextBoxJointPointName_R1.Name)
            .Add("JointPointName_R2_Share", Me.TextBoxJointPointName_R2.Name)
            .Add("PF", Me.TextBoxPF.Name)
            .Add("PF_R1", Me.TextBoxPF_R1.Name)
            .Add("PF_R2", Me.TextBoxPF_R2.Name)
            .Add("PB", Me.TextBoxPB.Name)
            .Add("PB_R1", Me.TextBoxPB_R1.Name)
            .Add("PB_R2", Me.TextBoxPB_R2.Name)
            .Add("VFU", Me.TextBoxVFU.Name)
            .Add("VFU_R1", Me.TextBoxVFU_R1.Name)
            .Add("VFU_R2", Me.TextBoxVFU_R2.Name)
            .Add("VFD", Me.TextBoxVFD.Name)
            .Add("VFD_R1", Me.TextBoxVFD_R1.Name)
            .Add("VFD_R2", Me.TextBoxVFD_R2.Name)
            .Add("VBU", Me.TextBoxVBU.Name)
            .Add("VBU_R1", Me.TextBoxVBU_R1.Name)
            .Add("VBU_R2", Me.TextBoxVBU_R2.Name)
            .Add("VBD", Me.TextBoxVBD.Name)
            .Add("VBD_R1", Me.TextBoxVBD_R1.Name)
            .Add("VBD_R2", Me.TextBoxVBD_R2.Name)

        End With

        Return result

    End Function

    ''' <summary>
    ''' コントロール初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ControlsInitialize()

        ' Clears the values of the header and detail text boxes before any data or event code
        ' writes to them.
        For Each targetControl As GrapeCity.ActiveReports.SectionReportModel.ARControl In Me.PageHeader.Controls
            Select Case (True)
                Case TypeOf targetControl Is GrapeCity.ActiveReports.SectionReportModel.TextBox
                    DirectCast(targetControl, GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = String.Empty
            End Select
        Next

        For Each targetControl As GrapeCity.ActiveReports.SectionReportModel.ARControl In Me.Detail.Controls
            Select Case (True)
                Case TypeOf targetControl Is GrapeCity.ActiveReports.SectionReportModel.TextBox
                    DirectCast(targetControl, GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = String.Empty
            End Select
        Next

    End Sub

    ''' <summary>
    ''' ページ終了イベント
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベントデータを格納しているオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub A14R03_2_PageEnd(sender As Object, e As EventArgs) Handles Me.PageEnd
        Try


        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' ページ開始イベント
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベントデータを格納しているオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub A14R03_2_PageStart(sender As Object, e As EventArgs) Handles Me.PageStart
        Try
            ' The start offset plus the report's own page number; for example, offset 10 on page 3
            ' prints 13.
            Me.TextBoxPageNo.Value = Me._CurrentPageNumber + Me.PageNumber
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' レポートスタート
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベントデータを格納しているオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub A14R03_2_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart

        Try
            ' The subreports are built here from the sources SetDataSource prepared; a source
            ' stays Nothing if no top or joint table was supplied.
            Call AppBiz.PageSetting(Me)

            Me._A14R3_1_1 = New Z01R03_1_1(Me._A14R3_1_1Source)
            Me._A14R3_1_2 = New Z01R03_1_2(Me._A14R3_1_2Source)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try


    End Sub

    ''' <summary>
    ''' レポートエンドイベント
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベントデータを格納しているオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub A14R03_2_ReportEnd(sender As Object, e As EventArgs) Handles Me.ReportEnd
        Try
            ' The subreports are created per run in ReportStart, so they are disposed and cleared
            ' here.
            If (Me._A14R3_1_1 IsNot Nothing) Then
                Me._A14R3_1_1.Dispose()
                Me._A14R3_1_1 = Nothing
            End If
            If (Me._A14R3_1_2 IsNot Nothing) Then
                Me._A14R3_1_2.Dispose()
                Me._A14R3_1_2 = Nothing
            End If

            ' Adds the pages printed, so CurrentPageNumber becomes the next report's offset; for
            ' example, 10 plus 3 pages gives 13.
            Me._CurrentPageNumber += PageNumber

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 別紙3：荷重設定表 1
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベントデータを格納しているオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub GroupHeader1_Format(sender As Object, e As EventArgs) Handles GroupHeader1.Format
        Try
            ' Attaches the subreport built in ReportStart each time the group header is formatted.
            Me.SubReport1.Report = Me._A14R3_1_1
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 別紙3：荷重設定表 2
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベントデータを格納しているオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub GroupHeader2_Format(sender As Object, e As EventArgs) Handles GroupHeader2.Format
        Try
            Me.SubReport2.Report = Me._A14R3_1_2
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' データ初期化
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベントデータを格納しているオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub A14R03_2_DataInitialize(sender As Object, e As EventArgs) Handles Me.DataInitialize
        Try
            '日時
            Me.TextBoxPutDateTime.Value = Me._OutPutDateTime

            ' The designer text holds a format placeholder, which is filled with the title number;
            ' the subtitles below use the same pattern.
            Me.LabelReportTitle.Text = String.Format(Me.LabelReportTitle.Text, StrConv(CStr(Me._TitleNo), VbStrConv.Uppercase)) '項番
            Me.LabelSubTitle1.Text = String.Format(Me.LabelSubTitle1.Text, StrConv(CStr(Me._TitleNo), VbStrConv.Uppercase)) '項番
            Me.LabelSubTitle2.Text = String.Format(Me.LabelSubTitle2.Text, StrConv(CStr(Me._TitleNo), VbStrConv.Uppercase)) '項番
            ' The document takes the formatted title as its name.
            Me.Document.Name = Me.LabelReportTitle.Text

            ' The remark shows the count plus one; for example, a DivCount of 4 gives 5.
            Dim i塔体の分割数 As Integer = CInt(Me._BaseRow("DivCount"))
            Me.TextBoxBikou.Text = String.Format(Me.TextBoxBikou.Text, i塔体の分割数 + 1)

            '検討箇所設定
            Me.TextBoxKentouKasho.Value = AppBiz.CreateKentouKashoString(Me._BaseRow)

            ' With no detail source, the sections that would print it are hidden, so only the
            ' header and the subreports remain.
            If (Me.DataSource Is Nothing) Then
                Me.GroupHeader3.Visible = False
                Me.Detail.Visible = False
                Me.GroupFooter3.Visible = False
            End If

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' データソース設定イベント
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベントデータを格納しているオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub A14R03_2_DataSourceChanged(sender As Object, e As EventArgs) Handles Me.DataSourceChanged
        Try
            If (Me.DataSource IsNot Nothing) Then

                ' The mapping is applied to the Detail controls only; the header text boxes are
                ' filled in DataInitialize instead.
                ShareMethods.DataFieldsMapping(Me.Detail.Controls, Me.GetReportFieldMapping)

            End If
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

#End Region

End Class
