' Builds a printable report that stacks up to four sub-reports, one per group header, from a
' dictionary of named DataViews. The constructor clears the text boxes and then runs
' SetDataSource, which copies each recognized view into its own table, blanks Decimal zeros and
' records whether any bending row needs the torsion layout. That must happen before ReportStart,
' which builds the sub-report instances from those views and that flag. Each GroupHeaderN Format
' handler hands one instance to its SubReport control, DataInitialize fills titles and hides the
' second group when there is no V data, and ReportEnd disposes the instances and adds the pages
' printed to the starting page number.
Imports DD = GrapeCity.ActiveReports.SectionReportModel
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GalveTor.GsData

''' <summary>
''' 腕金主材曲げ検討表
''' </summary>
Partial Public Class Z01R07_1

    ''' <summary>基データ テーブル T_柱形状リスト より取得した柱頭によるアクティブ行</summary>
    Private _BaseRow As DataRow = Nothing

    ''' <summary>データソースコレクション</summary>
    Private _CollectDataSource As Dictionary(Of String, DataView) = Nothing

    Private _MainSource As DataView = Nothing

    ''' <summary>軸力表・仮　レポートインスタンス</summary>
    Private _A14R7_1 As SectionReport = Nothing

    ''' <summary>検討箇所 軸力表・仮　データソース</summary>
    Private _A14R7_1Source As DataView = Nothing

    ''' <summary>軸力表（V吊り荷重）レポートインスタンス</summary>
    Private _A14R7_1V As SectionReport = Nothing

    ''' <summary>検討箇所 軸力表（V吊り荷重）データソース</summary>
    Private _A14R7_1VSource As DataView = Nothing

    ''' <summary>軸力集計表 仮　レポートインスタンス</summary>
    Private _A14R7_2 As SectionReport = Nothing

    ''' <summary>検討箇所 軸力集計表 仮　データソース</summary>
    Private _A14R7_2Source As DataView = Nothing

    ''' <summary>腕金主材曲げ検討表 仮　レポートインスタンス</summary>
    Private _A14R7_3 As SectionReport = Nothing

    ''' <summary>検討箇所 腕金主材曲げ検討結果データソース</summary>
    Private _A14R7_3Source As DataView = Nothing

    ''' <summary>主材根気において明細が捩り荷重の場合は追加のレポートを利用する：True</summary>
    Private boolNejiriFlg As Boolean = False

    ''' <summary>
    ''' Shown in TextBoxPutDateTime during DataInitialize; it is passed in rather than read from the
    ''' clock, so every page carries the same stamp.
    ''' </summary>
    Private _OutPutDateTime As DateTime = Nothing
    Friend ReadOnly Property OutPutDateTime() As DateTime
        Get
            Return _OutPutDateTime
        End Get
    End Property

    ''' <summary>
    ''' Starts as the page offset given to the constructor. After ReportEnd it holds that offset
    ''' plus this report's page count. For example, a start of 10 and three pages ends at 13, which
    ''' is what the CurrentPageNumber property then returns.
    ''' </summary>
    Private _CurrentPageNumber As Integer = 0
    Friend ReadOnly Property CurrentPageNumber() As Integer
        Get
            Return _CurrentPageNumber
        End Get
    End Property

    ''' <summary>
    ''' Converted to text and substituted as the first placeholder in the report title and in each
    ''' subtitle label during DataInitialize.
    ''' </summary>
    Private _TitleNo As Integer = 0
    Friend ReadOnly Property TitleNo() As Integer
        Get
            Return _TitleNo
        End Get
    End Property
       
    ''' <summary>コンストラクタ</summary>
    Friend Sub New(ByVal pBase As DataRow, ByVal pDataSourceCollection As Dictionary(Of String, DataView), ByVal pStartPageNo As Integer, ByVal pMaxPageNo As Integer,
                   ByVal pTitleNo As Integer, ByVal pOutPutDateTime As DateTime)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _BaseRow = pBase
        ' Only SetDataSource reads this collection. If it is Nothing, every sub-report source
        ' stays Nothing and the torsion flag stays False.
        _CollectDataSource = pDataSourceCollection
        _CurrentPageNumber = pStartPageNo
        _TitleNo = pTitleNo
        _OutPutDateTime = pOutPutDateTime

        ''コントロール表示初期化
        ControlsInitialize()

        ''データソース設定
        SetDataSource()
    End Sub

    ''' <summary>ページ終了時処理(PageEnd)</summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub A14R07_1_PageEnd(ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles Me.PageEnd
        Try

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub '--- PageEnd イベントプロシージャ終わり

    ''' <summary>ページ開始時処理(PageStart)</summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub A14R07_1_PageStart(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles Me.PageStart
        Try
            ' Adds the report's own page counter to the offset. With a start of 10, the first page
            ' prints 11, the second 12.
            TextBoxPageNo.Value = _CurrentPageNumber + PageNumber
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub '--- PageStart イベントプロシージャ終わり

    ''' <summary>レポート処理開始時処理(ReportStart)</summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub A14R07_1_ReportStart(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
    Handles Me.ReportStart
        ' Runs after the constructor, so every source field and the torsion flag are already final
        ' here. A source left Nothing by a missing dictionary key is still passed to its
        ' sub-report constructor.
        Try
            ''プリンタ設定　(A3)
            AppBiz.PageSetting(Me)

            ''レポートインスタンス作成
            _A14R7_1 = New Z01R07_2(_A14R7_1Source)

            ' Created even when its source is Nothing; in that case DataInitialize hides the group
            ' that would show it.
            _A14R7_1V = New Z01R07_2(_A14R7_1VSource)

            _A14R7_2 = New Z01R07_2_1(_A14R7_2Source)

            ' Chosen once per report instance. The flag is set in SetDataSource and never reset,
            ' so a single torsion row switches the whole fourth sub-report to Z01R07_3Q.
            If boolNejiriFlg = True Then
                _A14R7_3 = New Z01R07_3Q(_A14R7_3Source)
            Else
                _A14R7_3 = New Z01R07_3(_A14R7_3Source)
            End If

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub '--- ReportStart イベントプロシージャ終わり

    ''' <summary>レポート処理終了時処理(ReportEnd)</summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub A14R07_1_ReportEnd(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) _
    Handles Me.ReportEnd
        ' Each instance is checked before disposal because ReportStart may have stopped partway on
        ' a caught exception, leaving later fields Nothing. Setting each to Nothing stops a second
        ' ReportEnd from disposing it twice. After disposal, the page total is folded into
        ' _CurrentPageNumber.
        Try
            ''レポートインスタンス破棄
            If _A14R7_1 IsNot Nothing Then
                _A14R7_1.Dispose()
                _A14R7_1 = Nothing
            End If
            If _A14R7_1V IsNot Nothing Then
                _A14R7_1V.Dispose()
                _A14R7_1V = Nothing
            End If
            If _A14R7_2 IsNot Nothing Then
                _A14R7_2.Dispose()
                _A14R7_2 = Nothing
            End If
            If _A14R7_3 IsNot Nothing Then
                _A14R7_3.Dispose()
                _A14R7_3 = Nothing
            End If

            ''最終ページ番号退避
            _CurrentPageNumber += PageNumber

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub '--- ReportEnd イベントプロシージャ終わり

    ''' <summary>サブレポート出力イベント</summary>
    Private Sub GroupHeader1_Format(sender As Object, e As EventArgs) Handles GroupHeader1.Format
        Try
            ' Assigns the instance built in ReportStart; if ReportStart failed, this hands Nothing
            ' to the control.
            Me.SubReport1.Report = _A14R7_1

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub
    ''' <summary>サブレポート出力イベント</summary>
    Private Sub GroupHeader2_Format(sender As Object, e As EventArgs) Handles GroupHeader2.Format
        Try
            Me.SubReport2.Report = _A14R7_1V
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>サブレポート出力イベント</summary>
    Private Sub GroupHeader3_Format(sender As Object, e As EventArgs) Handles GroupHeader3.Format
        Try
            Me.SubReport3.Report = _A14R7_2
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub
    ''' <summary>サブレポート出力イベント</summary>
    Private Sub GroupHeader4_Format(sender As Object, e As EventArgs) Handles GroupHeader4.Format
        Try
            Me.SubReport4.Report = _A14R7_3
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>設定されたデータセット時におこるイベント。(DataInitialize)</summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub A14R07_1_DataInitialize(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Me.DataInitialize
        Try

            ' The V source is Nothing when the collection had no "DT_ResultJikuryokuShukeiV" key.
            ' Then the remaining three subtitles are numbered 1, 2, 3 and group 2 is hidden;
            ' otherwise all four are numbered 1 to 4. For example, with TitleNo 2 and no V data,
            ' LabelSubTitle3 gets 2 and 2. Each label's design-time text is the format template
            ' and is overwritten by the result.
            If _A14R7_1VSource Is Nothing Then
                LabelSubTitle1.Text = String.Format(LabelSubTitle1.Text, StrConv(_TitleNo, VbStrConv.Uppercase), 1)
                LabelSubTitle3.Text = String.Format(LabelSubTitle3.Text, StrConv(_TitleNo, VbStrConv.Uppercase), 2)
                LabelSubTitle4.Text = String.Format(LabelSubTitle4.Text, StrConv(_TitleNo, VbStrConv.Uppercase), 3)
                GroupHeader2.Visible = False
                GroupFooter2.Visible = False
            Else
                LabelSubTitle1.Text = String.Format(LabelSubTitle1.Text, StrConv(_TitleNo, VbStrConv.Uppercase), 1)
                LabelSubTitle2.Text = String.Format(LabelSubTitle2.Text, StrConv(_TitleNo, VbStrConv.Uppercase), 2)
                LabelSubTitle3.Text = String.Format(LabelSubTitle3.Text, StrConv(_TitleNo, VbStrConv.Uppercase), 3)
                LabelSubTitle4.Text = String.Format(LabelSubTitle4.Text, StrConv(_TitleNo, VbStrConv.Uppercase), 4)
                GroupHeader2.Visible = True
                GroupFooter2.Visible = True
            End If
            ' This text box was emptied by ControlsInitialize and is refilled here from the
            ' constructor argument.
            TextBoxPutDateTime.Value = _OutPutDateTime

            ' The formatted title also becomes the document name. The location text box is then
            ' built from the base row passed to the constructor.
            LabelReportTitle.Text = String.Format(LabelReportTitle.Text, StrConv(_TitleNo, VbStrConv.Uppercase))
            Document.Name = LabelReportTitle.Text

            ''検討箇所作成
            TextBoxKentouKasho.Value = AppBiz.CreateKentouKashoString(_BaseRow)

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>データ行単位処理開始時処理(DataSourceChanged)</summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub A14R07_1_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Me.DataSourceChanged
        Try

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>データソース設定</summary>
    Private Sub SetDataSource()
        ''データ設定
        If _CollectDataSource Is Nothing Then Exit Sub
        ' One table variable is reused across cases; each case replaces it with a fresh copy made
        ' by ToTable, so the caller's views are not edited.
        Dim dt As DataTable = Nothing
        Dim dr As DataRow
        Dim dc As DataColumn

        ' Keys matching none of the four cases are ignored. There is no Try here, so a conversion
        ' error propagates out of the constructor.
        For Each dsName As KeyValuePair(Of String, DataView) In _CollectDataSource
            Select Case dsName.Key
                ' Every Decimal cell equal to zero becomes DBNull so it prints blank. For example,
                ' 0.00 is cleared while 0.001 stays. Columns of other numeric types keep their
                ' zeros.
                Case "DT_ResultJikuryokuShukei"
                    '軸力表－仮
                    dt = dsName.Value.ToTable()

                    ''空行に「０」が入る場合があるため、表示を非表示に修正
                    For Each dr In dt.Rows
                        For Each dc In dt.Columns
                            Select Case True
                                Case dc.DataType Is GetType(Decimal) AndAlso Not IsDBNull(dr.Item(dc.ColumnName)) AndAlso CDec(dr.Item(dc.ColumnName)) = 0
                                    dr.Item(dc.ColumnName) = DBNull.Value
                            End Select
                        Next
                    Next
                    ' Commits the blanking so the rows read as unchanged before the table's
                    ' default view is stored.
                    dt.AcceptChanges()

                    _A14R7_1Source = dt.DefaultView

                ' Same zero blanking as the first case. If this key is absent, the field stays
                ' Nothing and drives the three-section layout in DataInitialize.
                Case "DT_ResultJikuryokuShukeiV"
                    '軸力表（V吊り荷重）
                    dt = dsName.Value.ToTable()

                    ''空行に「０」が入る場合があるため、表示を非表示に修正
                    For Each dr In dt.Rows
                        For Each dc In dt.Columns
                            Select Case True
                                Case dc.DataType Is GetType(Decimal) AndAlso Not IsDBNull(dr.Item(dc.ColumnName)) AndAlso CDec(dr.Item(dc.ColumnName)) = 0
                                    dr.Item(dc.ColumnName) = DBNull.Value
                            End Select
                        Next
                    Next
                    dt.AcceptChanges()

                    _A14R7_1VSource = dt.DefaultView
                ' Same zero blanking; the result feeds the third sub-report.
                Case "DT_ResultJikuryokuShukeiVSum"
                    '軸力集計表
                    dt = dsName.Value.ToTable()

                    ''空行に「０」が入る場合があるため、表示を非表示に修正
                    For Each dr In dt.Rows
                        For Each dc In dt.Columns
                            Select Case True
                                Case dc.DataType Is GetType(Decimal) AndAlso Not IsDBNull(dr.Item(dc.ColumnName)) AndAlso CDec(dr.Item(dc.ColumnName)) = 0
                                    dr.Item(dc.ColumnName) = DBNull.Value
                            End Select
                        Next
                    Next
                    dt.AcceptChanges()

                    _A14R7_2Source = dt.DefaultView
                ' Same zero blanking, then a scan for rows needing the torsion layout.
                Case "DT_ResultMomentExamination"
                    '主材曲げ検討表
                    dt = dsName.Value.ToTable()
                    ''空行に「０」が入る場合があるため、表示を非表示に修正
                    For Each dr In dt.Rows
                        For Each dc In dt.Columns
                            Select Case True
                                Case dc.DataType Is GetType(Decimal) AndAlso Not IsDBNull(dr.Item(dc.ColumnName)) AndAlso CDec(dr.Item(dc.ColumnName)) = 0
                                    dr.Item(dc.ColumnName) = DBNull.Value
                            End Select
                        Next
                    Next
                    dt.AcceptChanges()

                    _A14R7_3Source = dt.DefaultView

                    '捩りレポート使用するかどうか。。
                    For Each dr In dt.Rows
                        If CBool(dr("NejiriFlg")) = True Then
                            boolNejiriFlg = True
                        End If
                    Next
            End Select
        Next
    End Sub

    ''' <summary>コントロール表示初期化</summary>
    Private Sub ControlsInitialize()

        ' Only text boxes are emptied; labels keep their design-time text, which DataInitialize
        ' later uses as String.Format templates. Page header and group headers 1 to 4 are handled
        ' alike, one loop each.
        For Each child As DD.ARControl In PageHeader.Controls
            Select Case True
                Case TypeOf child Is DD.TextBox
                    CType(child, DD.TextBox).Value = String.Empty
            End Select
        Next

        For Each child As DD.ARControl In GroupHeader1.Controls

            Select Case True
                Case TypeOf child Is DD.TextBox
                    CType(child, DD.TextBox).Value = String.Empty
            End Select
        Next

        For Each child As DD.ARControl In GroupHeader2.Controls

            Select Case True
                Case TypeOf child Is DD.TextBox
                    CType(child, DD.TextBox).Value = String.Empty
            End Select
        Next

        For Each child As DD.ARControl In GroupHeader3.Controls

            Select Case True
                Case TypeOf child Is DD.TextBox
                    CType(child, DD.TextBox).Value = String.Empty
            End Select
        Next

        For Each child As DD.ARControl In GroupHeader4.Controls

            Select Case True
                Case TypeOf child Is DD.TextBox
                    CType(child, DD.TextBox).Value = String.Empty
            End Select
        Next
    End Sub

End Class
