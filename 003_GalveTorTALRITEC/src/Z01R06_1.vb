' Turns a collection of DataViews into the data source of a GrapeCity section report and drives
' its page and title fields. The constructor stores its arguments, blanks the designer text boxes,
' then merges the main result view with a second view whose 吊 and 支 rows are padded, relabelled
' and placed under one V吊 division. Assigning the merged view to DataSource raises
' DataSourceChanged, which binds text boxes to columns by name. At run time DataInitialize fills
' date, titles and location, PageStart prints a running page number, and ReportEnd adds this
' report's pages to CurrentPageNumber for the caller.
Imports GrapeCity.ActiveReports.SectionReportModel
Public Class Z01R06_1

#Region "|定数定義|"
#End Region

#Region "|変数定義|"

    ''' <summary>ベース情報</summary>
    Private _BaseRow As DataRow = Nothing

    ''' <summary>DataTableコレクション</summary>
    Private _CollectDataSource As Dictionary(Of String, DataView) = Nothing

    ''' <summary>主データテーブル</summary>
    Private _MainSource As DataView = Nothing

    ''' <summary>出力日時</summary>
    Private _OutPutDateTime As Date = Nothing

    ''' <summary>現在のページ番号</summary>
    Private _CurrentPageNumber As Integer = 0

    ''' <summary>
    ''' Number substituted into the {0} placeholder of the title and subtitle labels in
    ''' DataInitialize; also exposed through TitleNo.
    ''' </summary>
    Private _TitleNo As Integer = 0

#End Region

#Region "|プロパティ定義|"
    ''' <summary>出力日時</summary>
    Friend ReadOnly Property OutPutDateTime As Date
        Get
            Return _OutPutDateTime
        End Get
    End Property
    ''' <summary>現在のページ番号</summary>
    Friend ReadOnly Property CurrentPageNumber As Integer
        Get
            ' Holds the start offset while the report runs and, after ReportEnd, the last page
            ' number reached, so a caller chaining reports can pass it as the next start page.
            Return _CurrentPageNumber
        End Get
    End Property
    ''' <summary>
    ''' レポートタイトルの数字
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property TitleNo As Integer
        Get
            Return _TitleNo
        End Get
    End Property


#End Region

#Region "|コンストラクタ|"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pBase"></param>
    ''' <param name="pDataSourceCollection"></param>
    ''' <remarks></remarks>
    Friend Sub New(ByVal pBase As DataRow, ByVal pDataSourceCollection As Dictionary(Of String, DataView), ByVal pStartPageNo As Integer, ByVal pMaxPageNo As Integer, ByVal pTitleNo As Integer, ByVal pOutPutDateTime As Date)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '引数を変数に代入する
        _BaseRow = pBase
        ' Read by SetDataSource below; entries whose keys are not one of the two recognised table
        ' names are ignored there.
        _CollectDataSource = pDataSourceCollection
        ' Page offset: PageStart adds the report's own page number to it, so passing 4 makes the
        ' first page print 5.
        _CurrentPageNumber = pStartPageNo '現在のページ番号
        _TitleNo = pTitleNo
        _OutPutDateTime = pOutPutDateTime
        'コントロール系の初期化
        ControlsInitialize()

        '//コレクションデータをセットする
        Me.SetDataSource()


    End Sub
#End Region

#Region "イベント定義"
#End Region

#Region "|フィールドデータセット|"
    ''' <summary>
    ''' フィールドデータセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetDataSource()
        '//データテーブルコレクションから使用するデータテーブルを抽出する
        If _CollectDataSource Is Nothing Then
            ' With no collection the report gets no DataSource, so the field mapping in
            ' DataSourceChanged is not triggered from here.
            Exit Sub
        End If

        ' Precondition: when the collection is present it must contain the DT_ResultTaniOuryokuK
        ' key, because MainTable is used without a Nothing check after the loop.
        Dim MainTable As DataTable = Nothing
        ' Stays Nothing when no DT_ResultTaniOuryokuKV entry exists; the merge step after the loop
        ' is then skipped.
        Dim SubTable As DataTable = Nothing
        ' Entries are handled in dictionary order; the merge happens only after the loop, so the
        ' two keys may appear in either order.
        For Each StrDataTableKey As KeyValuePair(Of String, DataView) In _CollectDataSource
            Select Case StrDataTableKey.Key
                Case "DT_ResultTaniOuryokuK" '//主テーブルとする
                    ' ToTable copies the view's visible rows into a new table, so the added
                    ' columns and null edits below leave the source view untouched.
                    MainTable = StrDataTableKey.Value.ToTable()

                    ' The same two display columns, with the same names and types, are added to
                    ' the sub table so ImportRow can carry the 吊/支 labels into this table.
                    MainTable.Columns.Add("BuzaiGroupKbName", GetType(String))
                    MainTable.Columns.Add("DivNoName", GetType(String))

                    '//ゼロはNULLにする
                    For Each DrRow As DataRow In MainTable.Rows
                        ' BuzaiGroupKb is cast through Integer to the enum so the attribute helper
                        ' can return its display text, stored in the added name column.
                        Dim IntBuzaiGroupKb As AppBiz.EnumZaiGroupKbType = CType(DrRow.Item("BuzaiGroupKb"), Integer)
                        DrRow.Item("BuzaiGroupKbName") = GalveTor.GsAttribute.EnumStringAttribute.GetValue(IntBuzaiGroupKb, 0)

                        '--区画名称
                        DrRow.Item("DivNoName") = CType(DrRow.Item("DivNo"), String)

                        ' Runs after the name columns are filled; those are String columns, so
                        ' only Decimal amount columns are affected.
                        For Each DrColumn As DataColumn In MainTable.Columns
                            Select Case True
                                ' Any Decimal cell equal to 0 becomes DBNull, so zero amounts
                                ' reach the report as empty values rather than 0.
                                Case DrColumn.DataType Is GetType(Decimal) AndAlso CType(DrRow.Item(DrColumn.ColumnName), Decimal) = 0
                                    DrRow.Item(DrColumn.ColumnName) = DBNull.Value
                            End Select
                        Next
                    Next

                    ' Commits the edits so every row is Unchanged; the sub rows are committed the
                    ' same way before they are imported.
                    MainTable.AcceptChanges()


                    ' Set again with the same key after the sub rows are imported at the end of
                    ' the method.
                    MainTable.DefaultView.Sort = "DivNo, ShubetsuKb, BuzaiGroupKb, UniqueID ASC"


                ' 吊 and 支 rows are padded so each group has an inner row (DivNo 1) and an outer
                ' row (DivNo 5), then relabelled and folded into one V吊 division before being
                ' merged into the main table.
                Case "DT_ResultTaniOuryokuKV" '//吊材、支材に使用する

                    '//該当するデータテーブルを作る
                    SubTable = StrDataTableKey.Value.ToTable()

                    SubTable.Columns.Add("BuzaiGroupKbName", GetType(String))
                    SubTable.Columns.Add("DivNoName", GetType(String))

                    '//材の種類-吊【1】/支【2】
                    Const IS_TYPE_TURI As Integer = 1
                    ' BuzaiGroupKb values used to pick 吊 (1) and 支 (2) rows; the same values are
                    ' written to ShubetsuKb and BuzaiGroupKb of placeholder rows.
                    Const IS_TYPE_SASI As Integer = 2

                    '//吊
                    Const IS_TUR_TYPE_SOTO As Integer = 5
                    ' DivNo written into placeholder rows: 1 for the inner row and 5 for the outer
                    ' row; the 支 constants below use the same pair.
                    Const IS_TUR_TYPE_UTI As Integer = 1

                    '//支
                    Const IS_SAS_TYPE_SOTO As Integer = 5
                    Const IS_SAS_TYPE_UTI As Integer = 1

                    ' Both filters run on the freshly copied table before any placeholder is
                    ' added, so the counts reflect only source rows.
                    Dim SelectBuzaiGroupTuriRows As DataRow() = SubTable.Select(String.Format("BuzaiGroupKb = {0}", CStr(IS_TYPE_TURI)))
                    Dim SelecBuzaiGroupSasilRows As DataRow() = SubTable.Select(String.Format("BuzaiGroupKb={0}", CStr(IS_TYPE_SASI)))

                    Dim AddTuriRow As DataRow = Nothing
                    Dim AddSasiRow As DataRow = Nothing

                    '//吊が存在しない場合１行目と５行目にデフォルト行を挿入する
                    Select Case SelectBuzaiGroupTuriRows.Count
                        ' No 吊 rows: add both an inner and an outer placeholder, setting only the
                        ' three key columns.
                        Case 0 '//データ行が無い
                            AddTuriRow = SubTable.NewRow '//吊(内）
                            AddTuriRow("DivNo") = IS_TUR_TYPE_UTI
                            AddTuriRow("ShubetsuKb") = IS_TYPE_TURI
                            AddTuriRow("BuzaiGroupKb") = IS_TYPE_TURI

                            SubTable.Rows.Add(AddTuriRow)

                            AddTuriRow = SubTable.NewRow '//吊(外）
                            AddTuriRow("DivNo") = IS_TUR_TYPE_SOTO
                            AddTuriRow("ShubetsuKb") = IS_TYPE_TURI
                            AddTuriRow("BuzaiGroupKb") = IS_TYPE_TURI

                            SubTable.Rows.Add(AddTuriRow)
                        Case 1  '//一行だけある
                            ' One 吊 row: if it is the inner row (DivNo 1) add the outer one,
                            ' otherwise add the inner one, so any DivNo other than 1 is treated as
                            ' outer.
                            If CType(SelectBuzaiGroupTuriRows(0).Item("DivNo"), Integer) = IS_TUR_TYPE_UTI Then     '//内があれば
                                AddTuriRow = SubTable.NewRow       '//吊(外）
                                AddTuriRow("DivNo") = IS_TUR_TYPE_SOTO
                                AddTuriRow("ShubetsuKb") = IS_TYPE_TURI
                                AddTuriRow("BuzaiGroupKb") = IS_TYPE_TURI

                                SubTable.Rows.Add(AddTuriRow)
                            Else
                                '//外があれば
                                AddTuriRow = SubTable.NewRow '//吊(内）
                                AddTuriRow("DivNo") = IS_TUR_TYPE_UTI
                                AddTuriRow("ShubetsuKb") = IS_TYPE_TURI
                                AddTuriRow("BuzaiGroupKb") = IS_TYPE_TURI

                                SubTable.Rows.Add(AddTuriRow)

                            End If

                        ' Two rows are taken to be the inner and outer pair; with three or more no
                        ' case matches and nothing is added either.
                        Case 2 '//データ行がある場合
                            '//DO NOTHING

                    End Select

                    '//支が存在しない場合１行目と５行目にデフォルト行を挿入する
                    Select Case SelecBuzaiGroupSasilRows.Count
                        ' Same padding for 支 rows using the 支 constants; e.g. a table whose only 支
                        ' row has DivNo 5 gets an added 支 row with DivNo 1.
                        Case 0 '//データ行が無い
                            AddSasiRow = SubTable.NewRow '//支(内）
                            AddSasiRow("DivNo") = IS_SAS_TYPE_UTI
                            AddSasiRow("ShubetsuKb") = IS_TYPE_SASI
                            AddSasiRow("BuzaiGroupKb") = IS_TYPE_SASI

                            SubTable.Rows.Add(AddSasiRow)

                            AddSasiRow = SubTable.NewRow '//支(外）
                            AddSasiRow("DivNo") = IS_SAS_TYPE_SOTO
                            AddSasiRow("ShubetsuKb") = IS_TYPE_SASI
                            AddSasiRow("BuzaiGroupKb") = IS_TYPE_SASI

                            SubTable.Rows.Add(AddSasiRow)
                        Case 1  '//一行だけある
                            If CType(SelecBuzaiGroupSasilRows(0).Item("DivNo"), Integer) = IS_SAS_TYPE_UTI Then     '//内があれば
                                AddSasiRow = SubTable.NewRow       '//支(外）
                                AddSasiRow("DivNo") = IS_SAS_TYPE_SOTO
                                AddSasiRow("ShubetsuKb") = IS_TYPE_SASI
                                AddSasiRow("BuzaiGroupKb") = IS_TYPE_SASI

                                SubTable.Rows.Add(AddSasiRow)
                            Else
                                '//外があれば--区分
                                AddSasiRow = SubTable.NewRow '//支(内）
                                AddSasiRow("DivNo") = IS_SAS_TYPE_UTI
                                AddSasiRow("ShubetsuKb") = IS_TYPE_SASI
                                AddSasiRow("BuzaiGroupKb") = IS_TYPE_SASI

                                SubTable.Rows.Add(AddSasiRow)
                            End If

                        Case 2 '//データ行がある場合
                            '//DO NOTHING

                    End Select

                    ' Relabelling pass over every row, source and placeholder alike; DivNo is read
                    ' here before it is overwritten with 0 further down, so the inner/outer test
                    ' must stay above that assignment.
                    For Each DrRow As DataRow In SubTable.Rows

                        Dim IntBuzaiGroupKb As AppBiz.EnumZaiGroupKbType = CType(DrRow.Item("BuzaiGroupKb"), Integer)

                        '//吊材・支材はタイトルを[外][内]とする
                        Select Case IntBuzaiGroupKb
                            ' For this group, DivNo 1 rows get the [外] suffix and +10 on
                            ' ShubetsuKb and BuzaiGroupKb; other rows get [内] and +11. Example:
                            ' ShubetsuKb 2 with DivNo 5 becomes 13, so inner and outer rows fall
                            ' into separate sort and group keys.
                            Case AppBiz.EnumZaiGroupKbType.IsShuZai
                                If CType(DrRow.Item("DivNo"), Integer) = 1 Then '//外
                                    DrRow.Item("BuzaiGroupKbName") = GalveTor.GsAttribute.EnumStringAttribute.GetValue(IntBuzaiGroupKb, 0) & "[外]"
                                    DrRow.Item("ShubetsuKb") = CType(DrRow.Item("ShubetsuKb"), Integer) + 10
                                    DrRow.Item("BuzaiGroupKb") = CType(DrRow.Item("BuzaiGroupKb"), Integer) + 10

                                Else
                                    DrRow.Item("BuzaiGroupKbName") = GalveTor.GsAttribute.EnumStringAttribute.GetValue(IntBuzaiGroupKb, 0) & "[内]"
                                    DrRow.Item("ShubetsuKb") = CType(DrRow.Item("ShubetsuKb"), Integer) + 11
                                    DrRow.Item("BuzaiGroupKb") = CType(DrRow.Item("BuzaiGroupKb"), Integer) + 11
                                End If

                            ' Same split with offsets 20 and 21: a row with ShubetsuKb 1 becomes
                            ' 21 when DivNo is 1 and 22 otherwise.
                            Case AppBiz.EnumZaiGroupKbType.IsTuriZai
                                If CType(DrRow.Item("DivNo"), Integer) = 1 Then '//外
                                    DrRow.Item("BuzaiGroupKbName") = GalveTor.GsAttribute.EnumStringAttribute.GetValue(IntBuzaiGroupKb, 0) & "[外]"
                                    DrRow.Item("ShubetsuKb") = CType(DrRow.Item("ShubetsuKb"), Integer) + 20
                                    DrRow.Item("BuzaiGroupKb") = CType(DrRow.Item("BuzaiGroupKb"), Integer) + 20
                                Else
                                    DrRow.Item("BuzaiGroupKbName") = GalveTor.GsAttribute.EnumStringAttribute.GetValue(IntBuzaiGroupKb, 0) & "[内]"
                                    DrRow.Item("ShubetsuKb") = CType(DrRow.Item("ShubetsuKb"), Integer) + 21
                                    DrRow.Item("BuzaiGroupKb") = CType(DrRow.Item("BuzaiGroupKb"), Integer) + 21
                                End If

                            ' Rows of other groups keep their keys and receive only the plain
                            ' display name.
                            Case Else

                                DrRow.Item("BuzaiGroupKbName") = GalveTor.GsAttribute.EnumStringAttribute.GetValue(IntBuzaiGroupKb, 0)

                        End Select

                        '//Ｖ吊・支材とする場合規定のカラム値に設定する
                        '--区画種類
                        DrRow.Item("DivNo") = 0
                        '--区画名称
                        Dim StrDivNoName As String = CType("V吊", String)
                        ' Every sub row now has DivNo 0 and the name V吊, so after the merge they
                        ' form one division that sorts ahead of any main row with a positive
                        ' DivNo.
                        DrRow.Item("DivNoName") = StrDivNoName


                        '//ゼロはNULLにする
                        For Each DrColumn As DataColumn In SubTable.Columns
                            Select Case True
                                ' Unlike the main-table pass, this check tests for DBNull first,
                                ' because placeholder rows may hold DBNull in their Decimal
                                ' columns.
                                Case DrColumn.DataType Is GetType(Decimal) AndAlso Not IsDBNull(DrRow.Item(DrColumn.ColumnName)) AndAlso CType(DrRow.Item(DrColumn.ColumnName), Decimal) = 0
                                    DrRow.Item(DrColumn.ColumnName) = DBNull.Value
                            End Select
                        Next

                    Next

                    ' Committed so the imported rows arrive Unchanged, like the main rows.
                    SubTable.AcceptChanges()

                    ' This view sort does not affect the merge, which walks SubTable.Rows in row
                    ' order; the final ordering comes from the main view's sort.
                    SubTable.DefaultView.Sort = "DivNo, ShubetsuKb, BuzaiGroupKb, UniqueID ASC"

            End Select
        Next

        '//DataTableに行の挿入する
        If SubTable IsNot Nothing Then
            ' ImportRow copies each row's values into the main table by column name; the copied
            ' rows then appear in the main table's DefaultView.
            For Each DrRow As DataRow In SubTable.Rows
                MainTable.ImportRow(DrRow)
            Next
        End If

        ' Re-applied after the import so the view used as DataSource orders all rows by division,
        ' then the offset ShubetsuKb and BuzaiGroupKb, then UniqueID.
        MainTable.DefaultView.Sort = "DivNo, ShubetsuKb, BuzaiGroupKb, UniqueID ASC"


        '//データソースにテーブルをセット
        Me.DataSource = MainTable.DefaultView
    End Sub


#End Region

#Region "|フィールドデータマッピング|"
    ''' <summary>
    ''' フィールドデータマッピング
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetReportFieldMapping() As GalveTor.Collections.CollectionEx
        ' Maps field key to text box name for group header 2, group header 3 and the detail
        ' section; a text box named TextBoxDivNoName would give key DivNoName, matching the column
        ' added in SetDataSource.
        Dim Columns As New GalveTor.Collections.CollectionEx

        With Columns
            '//グループヘッダ２に配置されたコントロールは区画単位のフィールドである

            '区画ヘッダ２
            Dim SectionControl As GrapeCity.ActiveReports.SectionReportModel.ARControl
            Dim StrKey As String
            Dim CtlField As GrapeCity.ActiveReports.SectionReportModel.TextBox

            For Each SectionControl In Me.GroupHeader2.Controls
                Select Case True
                    Case TypeOf SectionControl Is TextBox
                        CtlField = DirectCast(SectionControl, TextBox)
                        ' Replace removes every occurrence of "TextBox" in the name, not only a
                        ' leading one, and Trim then strips surrounding spaces.
                        StrKey = Trim(CtlField.Name.Replace("TextBox", String.Empty))
                        .Add(StrKey, CtlField.Name)
                End Select
            Next

            'グループヘッダ３
            For Each SectionControl In Me.GroupHeader3.Controls
                Select Case True
                    Case TypeOf SectionControl Is TextBox
                        CtlField = DirectCast(SectionControl, TextBox)
                        StrKey = Trim(CtlField.Name.Replace("TextBox", String.Empty))
                        .Add(StrKey, CtlField.Name)
                End Select
            Next

            '//詳細に配置されたコントロール
            For Each SectionControl In Me.Detail.Controls
                Select Case True
                    Case TypeOf SectionControl Is TextBox
                        CtlField = DirectCast(SectionControl, TextBox)
                        StrKey = Trim(CtlField.Name.Replace("TextBox", String.Empty))
                        .Add(StrKey, CtlField.Name)
                End Select
            Next

        End With

        Return Columns
    End Function
#End Region

#Region "|コントロールの初期化を行う|"
    ''' <summary>
    ''' コントロールの初期化を行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ControlsInitialize()
        '//ページヘッダー
        For Each ctl As ARControl In Me.PageHeader.Controls
            ' Blanks the text boxes of the page header, group header 1, group header 2 and detail
            ' sections before the data source is set; other control types are left as designed.
            Select Case True
                Case TypeOf ctl Is TextBox
                    DirectCast(ctl, TextBox).Value = String.Empty
            End Select
        Next

        '//ヘッダー
        For Each ctl As ARControl In Me.GroupHeader1.Controls
            Select Case True
                Case TypeOf ctl Is TextBox
                    DirectCast(ctl, TextBox).Value = String.Empty
            End Select
        Next

        '//グループヘッダー2
        For Each ctl As ARControl In Me.GroupHeader2.Controls
            Select Case True
                Case TypeOf ctl Is TextBox
                    DirectCast(ctl, TextBox).Value = String.Empty
            End Select
        Next

        '//詳細
        For Each ctl As ARControl In Me.Detail.Controls
            Select Case True
                Case TypeOf ctl Is TextBox
                    DirectCast(ctl, TextBox).Value = String.Empty
            End Select
        Next
    End Sub
#End Region

#Region "レポートイベント"

    ''' <summary>
    ''' アクティブレポートページエンドイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub A14R06_1_PageEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.PageEnd
        Try

        Catch ex As Exception
            ' Errors in these event handlers are passed to MessageShow rather than rethrown to the
            ' report engine.
            GalveTor.GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' アクティブレポートページスタートイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub A14R06_1_PageStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.PageStart
        ' PageNumber is this report's own page number, so adding the start offset gives numbering
        ' continuous across chained reports: start 4 prints 5, 6, 7 on three pages.
        Try

            '//通し頁の設定
            Me.TextBoxPageNo.Value = _CurrentPageNumber + Me.PageNumber

        Catch ex As Exception
            GalveTor.GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' アクティブレポートスタートイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub A14R06_1_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        ' Runs before data is read; AppBiz.PageSetting receives the report itself to initialise
        ' its page settings.
        Try

            '頁設定を初期化する
            Call AppBiz.PageSetting(Me)

        Catch ex As Exception
            GalveTor.GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adding the final PageNumber turns the start offset into the last page printed, e.g. start 4
    ''' with three pages leaves 7, which CurrentPageNumber then returns.
    ''' </summary>
    Private Sub A14R06_1_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportEnd
        Try
            '//通し頁の設定
            _CurrentPageNumber = _CurrentPageNumber + Me.PageNumber

        Catch ex As Exception
            GalveTor.GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub

#End Region

#Region "区分コントロールイベント"
    ''' <summary>
    ''' グループフッター１フォーマットイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GroupFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter1.Format
        Try

        Catch ex As Exception
            GalveTor.GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub

#End Region

#Region "データイベント"
    Private Sub A14R06_1_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DataInitialize
        ' Output date, titles and location text are filled here, once per run, rather than per
        ' record.
        Try

            '//出力日時を設定する
            Me.TextBoxPutDateTime.Value = _OutPutDateTime

            '//レポートタイトル設定
            Me.LabelReportTitle.Text = String.Format(Me.LabelReportTitle.Text, StrConv(CType(_TitleNo, String), VbStrConv.Uppercase, 0))
            ' Both labels' designer text is used as a format template whose {0} receives TitleNo
            ' as text; StrConv Uppercase leaves digits unchanged, so 3 gives "3". The formatted
            ' title is then also used as the document name.
            Me.LabelSubTitle1.Text = String.Format(Me.LabelSubTitle1.Text, StrConv(CType(_TitleNo, String), VbStrConv.Uppercase, 0))

            '--レポートタイトル名設定（エクセル出力対応時にレポートタイトルを命名する）
            Me.Document.Name = Me.LabelReportTitle.Text


            '//検討箇所を設定する
            Me.TextBoxKentouKasho.Value = AppBiz.CreateKentouKashoString(_BaseRow)

        Catch ex As Exception
            GalveTor.GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub
    Private Sub A14R06_1_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DataSourceChanged
        Try

            '//DataSourceがセットされている場合にフィールドマッピングを行う
            If Me.DataSource IsNot Nothing Then
                ' The field map is rebuilt whenever a non-null DataSource is assigned, as
                ' SetDataSource does in the constructor, and the same map is applied to all three
                ' sections.
                Dim Criterias As GalveTor.Collections.CollectionEx = Me.GetReportFieldMapping()
                GalveTor.Share.ShareMethods.DataFieldsMapping(Me.GroupHeader2.Controls, Criterias)
                GalveTor.Share.ShareMethods.DataFieldsMapping(Me.GroupHeader3.Controls, Criterias)
                GalveTor.Share.ShareMethods.DataFieldsMapping(Me.Detail.Controls, Criterias)

            End If

        Catch ex As Exception
            GalveTor.GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub

#End Region

End Class
