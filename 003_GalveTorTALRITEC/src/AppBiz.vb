Option Explicit On
Option Strict On
Option Infer Off

Imports GrapeCity.ActiveReports
Imports System.Drawing.Printing

Imports GalveTor.Collections
Imports GalveTor.GsData
Imports GalveTor.GsIO
Imports GalveTor.Share
Imports GalveTor.Win.Forms

Imports OleDb


Partial Public Class AppBiz

#Region " AppBiz独自共通関数 "

    ''' <summary>
    ''' Builds a combo-box source from an enum: one row per distinct value, with -1 always left out
    ''' and 0 left out when pZeroJogaiFlg is set. Rows follow the order Enum.GetValues returns. The
    ''' returned DefaultView is unsorted and unfiltered.
    ''' </summary>
    Friend Shared Function ComboSourceForEnum(ByVal pEnumType As Type _
                                                 , ByVal pAttributeDisplayFlg As Boolean _
                                                 , ByVal pCodeDisplayFlg As Boolean _
                                                 , ByVal pZeroJogaiFlg As Boolean _
                                                 ) As DataView
        Dim _datatable As New DataTable()
        ' Kb holds the numeric value, Name holds the display text, and KbName holds the text a
        ' combo box shows. KbName is either Name alone or the code followed by Name.
        _datatable.Columns.Add("Kb", GetType(Integer))
        _datatable.Columns.Add("Name", GetType(String))
        _datatable.Columns.Add("KbName", GetType(String))

        Dim _Values As Array = System.Enum.GetValues(pEnumType)
        For Each _CodeValue As Object In _Values
            ' This is Nothing when the member carries no EnumStringAttribute. In that case the
            ' Name fallback below is used even if pAttributeDisplayFlg is set.
            Dim _CodeName() As String = GsAttribute.EnumStringAttribute.GetValues(DirectCast(_CodeValue, System.Enum))
            Dim _datarow As DataRow = _datatable.NewRow

            ' A value of -1 is never turned into a row, whatever the flags are.
            If CInt(_CodeValue) <> -1 Then
                If pZeroJogaiFlg AndAlso CInt(_CodeValue) = 0 Then
                    '0除外
                    Continue For
                End If

                _datarow("Kb") = CInt(_CodeValue)
                ' Only the first attribute string is shown; any further strings on the member are
                ' ignored here.
                If pAttributeDisplayFlg AndAlso _CodeName IsNot Nothing Then
                    _datarow("Name") = _CodeName(0)
                Else
                    ' The fallback is the member's own identifier. Where several members share one
                    ' value, GetName may return any one of them.
                    _datarow("Name") = [System].Enum.GetName(_CodeValue.GetType(), _CodeValue)
                End If

                If pCodeDisplayFlg Then
                    ' When the code is wanted but Name is empty, KbName is left as DBNull rather
                    ' than showing a bare code.
                    If Not String.IsNullOrEmpty(Convert.ToString(_datarow("Name"))) Then
                        ' For example, Kb 3 with Name "Foo" gives "3：Foo", joined by a full-width
                        ' colon.
                        _datarow("KbName") = String.Format("{0}：{1}", _datarow("Kb"), _datarow("Name"))
                    End If
                Else
                    _datarow("KbName") = _datarow("Name")
                End If

                ' Enum.GetValues yields one entry per member, so aliases repeat a value. Only the
                ' first row for a given Kb is kept, and later members with the same value are
                ' dropped.
                If _datatable.Select(String.Format("Kb = {0}", CInt(_CodeValue))).Length = 0 Then
                    _datatable.Rows.Add(_datarow)
                End If
            End If
        Next
        ' AcceptChanges marks every row Unchanged, so the table starts with no pending edits when
        ' a control binds to it.
        _datatable.AcceptChanges()
        Return _datatable.DefaultView
    End Function

#End Region

#Region "AppBiz.Data関連"
    '================================================================================
    '　ローカル作業用データセット
    '================================================================================
    Friend Shared ReadOnly Property AppSet As System.Data.DataSet
        Get
            'データセットを使用したデータ入・出力を行う場合は当プロパティを使用する
            If AppProperty.WorkDataSet Is Nothing Then
                ' The DataSet is created lazily on first read and named after the assembly. All
                ' later reads return this same shared instance until AppProperty.WorkDataSet is
                ' replaced.
                AppProperty.WorkDataSet = New System.Data.DataSet(My.Application.Info.AssemblyName)
            End If
            Return AppProperty.WorkDataSet
        End Get
    End Property
    ''' <summary>
    ''' コレクションデータをデータセットに登録する
    ''' </summary>
    ''' <param name="pCollectDT">コレクションデータテーブル</param>
    ''' <param name="pDataSet">作業用データセット</param>
    Friend Shared Sub RedistryDataTableForDataSet(ByVal pCollectDT As CollectionEx, ByVal pDataSet As DataSet)
        ' Each item is cast straight to DataTable, so the collection must hold only DataTables,
        ' such as the one GetMasterTables returns.
        Dim _DT_e As DataTable
        For Each _ColItem As CollectionItem In pCollectDT
            _DT_e = DirectCast(_ColItem.Item, DataTable)
            ' Any table already registered under the same name is removed first. This replaces it,
            ' because Tables.Add throws on a duplicate name.
            If pDataSet.Tables.Contains(_DT_e.TableName) Then
                pDataSet.Tables.Remove(_DT_e.TableName)
            End If
            ' A DataTable can belong to only one DataSet. Adding a table that already sits in
            ' another DataSet raises an ArgumentException.
            pDataSet.Tables.Add(_DT_e)
        Next
    End Sub

    ''' <summary>1度だけDBから読み込んだマスタデータをキャッシュする</summary>
    Friend Shared Property AppCalcSet As System.Data.DataSet = New System.Data.DataSet(GetType(AppBiz).Name)

#End Region

#Region "Appbiz.AppConfig関連"
    ''' <summary>アプリケーション(ローカルユーザー)共通情報を保存します。</summary>
    Friend Shared Sub ApplicationSettingsSave()
        '設定情報を保存する
        My.MySettings.Default.Save()
    End Sub

    ''' <summary>アプリケーションの更新を確認した日時を保存します。</summary>
    Friend Shared Sub NotificationCheckDateOnlySave()
        ' Reload discards any unsaved in-memory setting changes and reads the stored values again.
        ' As a result, Save below writes only the new notification date on top of what was stored.
        With My.MySettings.Default
            '### 他の担当箇所のデータを保存しない為に再度読込
            .Reload()
            '### 日付を上書き
            .TALRITEC_LAST_NOTIFICATION_DATE = Date.Now
            '設定情報を保存する
            .Save()
        End With
    End Sub
#End Region


#Region " ActiveReports印刷処理 "

    ''' <summary>
    ''' Keeps the assigned printer only if it offers the report's paper kind. Otherwise PrinterName
    ''' is set to an empty string.
    ''' </summary>
    Public Shared Sub PageSetting(ByVal pReport As SectionReport)
        Dim _ps As PaperSize
        'プリンタで使用可能な用紙サイズか確認する
        For Each _ps In pReport.Document.Printer.PaperSizes
            If _ps.Kind = pReport.PageSettings.PaperKind Then
                ' A match means the printer supports the paper, so the method leaves the printer
                ' setting unchanged.
                Exit Sub
            End If
        Next
        pReport.Document.Printer.PrinterName = String.Empty
    End Sub

    ''' <summary>
    ''' 指定セクションのTextBoxを初期化します（デザイン時のサンプル値を消去）
    ''' </summary>
    Friend Shared Sub ReportTextBoxClear(ByVal ParamArray pSections As SectionReportModel.Section())
        For Each s As SectionReportModel.Section In pSections
            For Each c As SectionReportModel.ARControl In s.Controls
                ' Only TextBox controls are cleared. Labels, lines and other controls keep their
                ' design-time content.
                If TypeOf c Is SectionReportModel.TextBox Then DirectCast(c, SectionReportModel.TextBox).Value = String.Empty
            Next
        Next
    End Sub

    ''' <summary>
    ''' 指定セクションのTextBoxにフィールドをマッピングします（コントロール名から"TextBox"を除いたものがフィールド名）
    ''' </summary>
    Friend Shared Sub ReportFieldsMapping(ByVal ParamArray pSections As SectionReportModel.Section())
        For Each s As SectionReportModel.Section In pSections
            ' A fresh mapping is built for each section, so only controls inside that section are
            ' mapped to fields.
            Dim mapping As New CollectionEx
            For Each c As SectionReportModel.ARControl In s.Controls
                ' Every occurrence of "TextBox" is removed from the control name and the result is
                ' trimmed. For example, "KingakuTextBox" yields the field name "Kingaku". Two
                ' controls that reduce to the same name in one section both go into the mapping.
                If TypeOf c Is SectionReportModel.TextBox Then mapping.Add(Trim(c.Name.Replace("TextBox", String.Empty)), c.Name)
            Next
            ShareMethods.DataFieldsMapping(s.Controls, mapping)
        Next
    End Sub

    ''' <summary>
    ''' 帳票のデータソースを作成します（ZEROの場合は空白とし、指定の順に並べます）
    ''' </summary>
    ''' <param name="pDataSourceCollection">帳票に渡されたデータセット（テーブル名がキー）</param>
    ''' <param name="pTableName">帳票の明細とするテーブル名。無い場合は Nothing を返します</param>
    Friend Shared Function CreateReportDataSource(ByVal pDataSourceCollection As Dictionary(Of String, DataView), ByVal pTableName As String, ByVal pSort As String) As DataView
        ' Nothing is returned when there is no collection or no entry for pTableName. Callers must
        ' handle that case before binding.
        If pDataSourceCollection Is Nothing OrElse Not pDataSourceCollection.ContainsKey(pTableName) Then Return Nothing

        ' ToTable copies the view's visible rows into a new table. Blanking zeros below therefore
        ' leaves the caller's source data untouched.
        Dim targetTable As DataTable = pDataSourceCollection(pTableName).ToTable
        For Each row As DataRow In targetTable.Rows
            ' Only Decimal columns are examined, and each of their cells must hold a value,
            ' because CDec of DBNull raises InvalidCastException. A 0 becomes DBNull so the report
            ' prints a blank.
            For Each col As DataColumn In targetTable.Columns
                ' ZEROの場合は空白とする
                If col.DataType Is GetType(Decimal) AndAlso CDec(row(col.ColumnName)) = 0 Then row(col.ColumnName) = DBNull.Value
            Next
        Next
        ' AcceptChanges clears the Modified state left by blanking zeros, so the report sees plain
        ' rows.
        targetTable.AcceptChanges()
        ' pSort uses DataView sort syntax, such as "DataNo ASC". An empty string leaves the rows
        ' in their table order.
        targetTable.DefaultView.Sort = pSort
        Return targetTable.DefaultView
    End Function

#End Region


#Region " 強度計算での制約事項定義 "

#Region "master data file exists confirm"
    ''' <summary>
    ''' Stores in AppProperty.StDMInfo the folder, provider, database file and table names used for
    ''' master data. It also returns the three master tables as (file name, table name) pairs, all
    ''' from TowerBuzai.mdb.
    ''' </summary>
    Friend Shared Function GetMasterDataList() As List(Of KeyValuePair(Of String, String))
        Dim _List As New List(Of KeyValuePair(Of String, String))
        ' This is the type name of the My.Application object, not the assembly name from
        ' My.Application.Info.
        Dim _AssemblyName As String = My.Application.GetType.Name

        ' マスタデータのアクセスに際しては共通のインフォメーション作成
        AppProperty.StDMInfo = New AppProperty.StructDMConst(_AssemblyName) _
                               With {._TALRITEC_DIR = My.Settings.PLCDATA_DIR, _
                                     ._JET_PROVIDER = My.Settings.JET_PROVIDER, _
                                     ._DM_TOWER_BUZAI = "TowerBuzai.mdb", _
                                     ._DT_BUZAI_DATA_ANGLE = "BuzaiDataAngle", _
                                     ._DT_BOLT_DATA = "BoltData", _
                                     ._DT_ZAISHITSU_DATA = "ZaishitsuData"}

        ' Each pair holds the file name in Key and the table name in Value. GetMasterTables relies
        ' on that layout.
        _List.Add(New KeyValuePair(Of String, String)("TowerBuzai.mdb", "BuzaiDataAngle"))
        _List.Add(New KeyValuePair(Of String, String)("TowerBuzai.mdb", "BoltData"))
        _List.Add(New KeyValuePair(Of String, String)("TowerBuzai.mdb", "ZaishitsuData"))

        Return _List

    End Function

    ''' <summary>
    ''' Runs in two passes. The first checks that every listed file exists, so nothing is read
    ''' unless all files are present. The second reads each table into a DataTable and returns them
    ''' keyed by table name.
    ''' </summary>
    Friend Shared Function GetMasterTables(ByVal pDBList As List(Of KeyValuePair(Of String, String))) As CollectionEx

        Dim _ColEx As New CollectionEx

        Dim _preConnection As OleDbConnection = Nothing
        Try
            ' PLCDATA フォルダの存在チェック（失敗すれば例外が落ちる）
            ' MasterDataList リストの全データが存在するかチェックする
            Dim _diTALRITEC As New IO.DirectoryInfo(My.Settings.PLCDATA_DIR)

            Dim _strDBFullName As String
            Dim _IsExists As Boolean
            For Each _Val As KeyValuePair(Of String, String) In pDBList
                _strDBFullName = _Val.Key
                _IsExists = False

                ' GetFiles raises DirectoryNotFoundException when PLCDATA_DIR does not exist. The
                ' folder listing is read again for every entry in pDBList.
                For Each _fi As IO.FileInfo In _diTALRITEC.GetFiles()
                    ' The file name must match exactly. Under the default binary comparison, a
                    ' file whose name differs only in letter case counts as missing.
                    If _strDBFullName = IO.Path.GetFileName(_fi.FullName) Then
                        _IsExists = True
                        Exit For
                    End If
                Next

                If _IsExists = False Then
                    Dim _sgsErr As String = String.Format("{0}に必須ファイル：{1}が見つかりません。", My.Settings.PLCDATA_DIR, _strDBFullName)
                    ' The first missing file stops the method with a FileNotFoundException whose
                    ' message names the folder and the file.
                    Throw New System.IO.FileNotFoundException(_sgsErr)
                End If
            Next

            ' テーブル項目をキャッシュしないと２回目以降遅くなるので一旦コネクションを開く
            Dim _strConnectin As String
            For Each _Val As KeyValuePair(Of String, String) In pDBList

                ' コネクションの作成
                _strConnectin = AppProperty.GetConnectionString(_Val.Key)
                ' JET_PROVIDER_SECURITY is appended after a semicolon, so it must itself be valid
                ' connection-string syntax.
                _strConnectin = String.Format("{0};{1}", _strConnectin, My.Settings.JET_PROVIDER_SECURITY)
                _preConnection = New OleDbConnection(_strConnectin)

                ' マスターデータの取得
                Dim _DT As DataTable = Nothing
                ' Tables are keyed as "file_table". For example, "TowerBuzai.mdb" and "BoltData"
                ' give "TowerBuzai.mdb_BoltData", which is also the DataTable's TableName.
                Dim _strTableName As String = String.Format("{0}_{1}", _Val.Key, _Val.Value)
                Using _OleDBAdapter As New GsData.GsOleDb.OleDBAdapter(_preConnection)
                    Try
                        _OleDBAdapter.Open()

                        ' Any "]" is stripped from the table name and Nothing becomes empty, so
                        ' the bracketed identifier stays closed.
                        _DT = _OleDBAdapter.SelectToDataTable( _
                                        String.Format("SELECT * FROM [{0}]", If(_Val.Value, String.Empty).Replace("]", String.Empty)), _
                                        _strTableName)

                        ' コレクションへの登録（マスターテーブルの登録）
                        _ColEx.Add(_DT, _DT.TableName)

                    Finally
                        ' Close runs even when the query fails, and the exception then propagates
                        ' to the caller.
                        _OleDBAdapter.Close()
                    End Try
                End Using
            Next
        Catch Exp As System.Exception
            ' Throw without an argument re-raises the original exception with its stack trace
            ' intact.
            Throw
        End Try

        ' Each item is a DataTable, which is what RedistryDataTableForDataSet expects.
        Return _ColEx

    End Function
#End Region

    Friend Shared Function SaveToInputData(ByVal pOwner As Form, ByVal pInitializeDirectory As String, _
                                           ByVal pInputData As InputData) As DialogResult

        ' The save dialog is configured below for .armex files, whatever defaults the helper set
        ' up.
        Dim _sfd As SaveFileDialog = FileIOSn.CreateSaveTextFileDialog(String.Empty)
        Dim _dret As DialogResult = DialogResult.None
        Dim _sfn As String = Convert.ToString(pInputData.ProjectName)

        _sfd.InitialDirectory = pInitializeDirectory
        _sfd.DefaultExt = "armex"
        _sfd.Filter = String.Format("{0}|*.{1}", "ARMEXファイル", "armex")
        ' The suggested name embeds the project name. For example, project "A1" gives
        ' "鉄塔腕金強度検討_A1.armex".
        _sfd.FileName = String.Format("鉄塔腕金強度検討_{0}.armex", _sfn)
        _dret = _sfd.ShowDialog(pOwner)
        If _dret = DialogResult.OK Then
            ' The InputData object is written as a binary file. LoadToInputData reads the same
            ' format back.
            FileIOSn.SaveToBinaryFile(pInputData, _sfd.FileName)
            ' The chosen folder is only stored in memory here. It reaches disk when
            ' ApplicationSettingsSave or another settings save runs.
            My.Settings.Z1_SAVE_DIR_PATH = System.IO.Path.GetDirectoryName(_sfd.FileName)
        End If

        Return _dret
    End Function

    ''' <summary>
    ''' pTempData is replaced only when the user confirms a file. On Cancel the caller's value is
    ''' left as it was.
    ''' </summary>
    Friend Shared Function LoadToInputData(ByVal pOwner As Form, ByVal pInitializeDirectory As String, ByRef pTempData As InputData) As DialogResult

        Dim _ofd As System.Windows.Forms.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Dim _dret As DialogResult = DialogResult.None
        _ofd.InitialDirectory = pInitializeDirectory
        _ofd.DefaultExt = "armex"
        _ofd.Filter = String.Format("{0}|*.{1}", "ARMEXファイル", "armex")

        _dret = _ofd.ShowDialog(pOwner)
        If _dret = DialogResult.OK Then
            ' DirectCast raises InvalidCastException if the file deserialises to anything other
            ' than InputData.
            pTempData = DirectCast(FileIOSn.OpenFromBinaryFile(_ofd.FileName), InputData)
            My.Settings.Z1_SAVE_DIR_PATH = System.IO.Path.GetDirectoryName(_ofd.FileName)
        End If

        Return _dret
    End Function

    ''' <summary>
    ''' Describes the base (header) row of each study, keyed by DataNo. Every column has a
    ''' DefaultValue, so NewRow yields a complete row before any field is set.
    ''' </summary>
    Friend Overloads Shared Function GetInputBaseDataSchema() As DataTable
        Dim _DT As New DataTable("DT_InputBaseData")

        _DT.Columns.Add("DataNo", GetType(Integer)).DefaultValue = 0            '連番
        _DT.Columns.Add("ArmPositionType", GetType(Integer)).DefaultValue = CInt(EnumArmPositionType.IsHonsen)
        _DT.Columns.Add("ArmPositionName", GetType(String)).DefaultValue = String.Empty
        _DT.Columns.Add("LRType", GetType(Integer)).DefaultValue = CInt(EnumPointLRType.IsL)
        _DT.Columns.Add("LRName", GetType(String)).DefaultValue = String.Empty
        _DT.Columns.Add("Chushaku", GetType(String)).DefaultValue = "新規検討データ"
        _DT.Columns.Add("PanelNo", GetType(String)).DefaultValue = String.Empty
        _DT.Columns.Add("PanelWidth_Bu", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("PanelWidth_Bd", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("PanelHeight_H", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("ArmType", GetType(Integer)).DefaultValue = CInt(EnumArmTypeC.IsGasshou)
        _DT.Columns.Add("KType", GetType(Integer)).DefaultValue = CInt(EnumKType.IsSingleWarlen)
        _DT.Columns.Add("KSuiheiType", GetType(Integer)).DefaultValue = CInt(EnumKSuiheiType.IsSuiheiExists)
        _DT.Columns.Add("ArmLength_L", GetType(Decimal)).DefaultValue = Decimal.Zero

        _DT.Columns.Add("VGaishiType", GetType(Integer)).DefaultValue = CInt(EnumVGaishiType.IsKensui)

        _DT.Columns.Add("VHeight_Vh", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("ArmTopWidth_Ad", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("ArmHeight_Gh", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("ArmTopHeight_Ah", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("ArmTopWidth_Aw", GetType(Decimal)).DefaultValue = Decimal.Zero

        ' A default of 2 sections. CreateInputLoadPointDataVKaju turns this count into the range
        ' label "1～2".
        _DT.Columns.Add("DivCount", GetType(Integer)).DefaultValue = 2

        '「VGaishiType」は廃止 → 「DivInputHouhouKb」に流用することとした
        _DT.Columns.Add("DivInputHouhouKb", GetType(Integer)).DefaultValue = CInt(AppBiz.EnumDivideInputType.IsCalculation)

        '金車金物の項目追加
        _DT.Columns.Add("KinshaKanaguType", GetType(Integer)).DefaultValue = 0
        ' The KinshaKanagu and Sunpou columns default to 0 or empty, so rows created before these
        ' columns existed still receive values.
        _DT.Columns.Add("KinshaKanaguTypeName", GetType(String)).DefaultValue = String.Empty
        _DT.Columns.Add("Sunpou_g", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("Sunpou_s", GetType(Decimal)).DefaultValue = Decimal.Zero

        Return _DT
    End Function


    ''' <summary>
    ''' The per-table initialisers share one InputData. In new mode this method must run first,
    ''' because it sets CurrentDataNo, which the later initialisers read.
    ''' </summary>
    Friend Overloads Shared Sub CreateInputBaseTableInitializeData(ByVal pInputData As InputData, ByVal pFormMode As FormsEnum.FormMode)
        '戻り引数データテーブル
        Dim _DT As DataTable = pInputData.InputBaseDataTable
        Dim _DR As DataRow = Nothing            '戻り引数データテーブル用行

        ' 汎用データテーブル
        Dim _DRc As DataRow
        Dim _DTc As DataTable

        Dim _sRowFilter As String

        Select Case pFormMode
            Case FormsEnum.FormMode.IsNew
                '新規モード

                ' データ行生成
                _DR = _DT.NewRow
                ' Defaults are applied before DataNo is set, so the number assigned here is not
                ' overwritten.
                ShareMethods.DataRowDefaultValue(_DR)
                _DR("DataNo") = pInputData.GetNextDataNo
                ' CurrentDataNo is updated only in new mode. In copy mode it still points at the
                ' source study.
                pInputData.CurrentDataNo = CInt(_DR("DataNo"))
                _DT.Rows.Add(_DR)

            Case FormsEnum.FormMode.IsCopy
                '複製追加モード（複数）

                _sRowFilter = String.Format("DataNo = {0}", pInputData.CurrentDataNo)
                ' The rows are filtered through the shared DefaultView and snapshotted with
                ' ToTable. The filter is cleared straight afterwards so any bound controls see
                ' every row again.
                _DT.DefaultView.RowFilter = _sRowFilter
                _DTc = _DT.DefaultView.ToTable
                _DT.DefaultView.RowFilter = String.Empty

                ' The loop runs over the detached copy. Importing into _DT therefore cannot change
                ' the collection being enumerated.
                For Each _DRc In _DTc.Rows
                    ' データ行生成
                    _DR = DirectCast(_DRc, DataRow)

                    '連番を新しくする
                    _DR("DataNo") = pInputData.GetNextDataNo
                    ' ImportRow copies the values into _DT. Each copied row receives its own
                    ' GetNextDataNo value.
                    _DT.ImportRow(_DR)
                Next
        End Select

        ' AcceptChanges runs in every mode, including ones with no Case branch. It commits every
        ' pending row of the table, not only the rows added here.
        _DT.AcceptChanges()

    End Sub


    ''' <summary>
    ''' Describes the section-length rows of a study, one per DivNo and linked to the base row
    ''' through DataNo.
    ''' </summary>
    Friend Overloads Shared Function GetInputBuzaiDivLengthDataSchema() As DataTable
        Dim _DT As New DataTable("DT_InputDivideLengthData")

        _DT.Columns.Add("DataNo", GetType(Integer)).DefaultValue = 0           '連番
        _DT.Columns.Add("DivNo", GetType(Integer)).DefaultValue = 0            '区間番号
        _DT.Columns.Add("DivNoFrom", GetType(Integer)).DefaultValue = 0        '区間番号from
        _DT.Columns.Add("DivNoTo", GetType(Integer)).DefaultValue = 0          '区間番号to
        _DT.Columns.Add("DivLength_L", GetType(Decimal)).DefaultValue = Decimal.Zero   '区間長さ
        _DT.Columns.Add("HeimenZaiFlg", GetType(Boolean)).DefaultValue = True  '片面材有無フラグ　柱材
        _DT.Columns.Add("SokumenZaiFlg", GetType(Boolean)).DefaultValue = True '片面材有無フラグ　柱材

        Return _DT
    End Function

    ''' <summary>
    ''' Unlike the base initialiser, this method does not call AcceptChanges, so the rows it adds
    ''' stay in the Added state.
    ''' </summary>
    Friend Overloads Shared Sub CreateInputBuzaiDivLengthInitializeData(ByVal pInputData As InputData, ByVal pFormMode As FormsEnum.FormMode, ByVal pCopyDataNo As Integer)
        '戻り引数データテーブル
        Dim _DT As DataTable = pInputData.InputBuzaiDivLengthDataTable
        Dim _DR As DataRow = Nothing            '戻り引数データテーブル用行

        ' 汎用データテーブル
        Dim _DRc As DataRow
        Dim _DTc As DataTable

        Dim _sRowFilter As String

        Select Case pFormMode
            Case FormsEnum.FormMode.IsNew
                ' New mode always creates six sections, each spanning from its own number to the
                ' next. For example, _i = 3 gives DivNo 3, DivNoFrom 3 and DivNoTo 4.
                For _i As Integer = 1 To 6
                    ' データ行生成
                    _DR = _DT.NewRow
                    ShareMethods.DataRowDefaultValue(_DR)
                    ' CurrentDataNo must already hold the new study's number, which the base
                    ' initialiser assigns in new mode.
                    _DR("DataNo") = pInputData.CurrentDataNo
                    _DR("DivNo") = _i
                    _DR("DivNoFrom") = _i
                    _DR("DivNoTo") = _i + 1
                    _DT.Rows.Add(_DR)
                Next

            Case FormsEnum.FormMode.IsCopy
                '複製追加モード（複数）

                _sRowFilter = String.Format("DataNo = {0}", pCopyDataNo)
                _DT.DefaultView.RowFilter = _sRowFilter
                _DTc = _DT.DefaultView.ToTable
                _DT.DefaultView.RowFilter = String.Empty

                For Each _DRc In _DTc.Rows
                    ' データ行生成
                    _DR = DirectCast(_DRc, DataRow)
                    ' Every copied row is given the same GetMaxDataNo value, whereas the
                    ' base-table copy draws GetNextDataNo for each row.
                    _DR("DataNo") = pInputData.GetMaxDataNo
                    _DT.ImportRow(_DR)
                Next
        End Select

    End Sub


    ''' <summary>
    ''' Describes the member rows per DataNo. Each row holds the selected member and bolt codes
    ''' together with their section properties.
    ''' </summary>
    Friend Overloads Shared Function GetInputBuzaiDataSchema() As DataTable
        Dim _DT As New DataTable("DT_InputBuzaiData")

        _DT.Columns.Add("UniqueID", GetType(Integer)).DefaultValue = 0
        _DT.Columns.Add("ParallelFlg", GetType(Boolean)).DefaultValue = False
        _DT.Columns.Add("DataNo", GetType(Integer)).DefaultValue = 0
        _DT.Columns.Add("ShubetsuKb", GetType(Integer)).DefaultValue = 0        '種別区分
        _DT.Columns.Add("ShubetsuKbName", GetType(String)).DefaultValue = String.Empty
        _DT.Columns.Add("DivGroup", GetType(Integer)).DefaultValue = 0          '用語補足
        _DT.Columns.Add("ArmType", GetType(Integer)).DefaultValue = 0           '用語補足：腕金タイプ
        _DT.Columns.Add("BuzaiNo", GetType(String)).DefaultValue = String.Empty
        _DT.Columns.Add("BuzaiSize", GetType(String)).DefaultValue = String.Empty
        _DT.Columns.Add("BuzaiKb", GetType(String)).DefaultValue = String.Empty
        _DT.Columns.Add("BuzaiLength_Real", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("BuzaiLength_L", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("BuzaiZaishitsu", GetType(String)).DefaultValue = String.Empty
        _DT.Columns.Add("BuzaiZaishitsuKb", GetType(String)).DefaultValue = String.Empty
        _DT.Columns.Add("BoltSize", GetType(String)).DefaultValue = String.Empty
        _DT.Columns.Add("BoltKb", GetType(String)).DefaultValue = String.Empty
        _DT.Columns.Add("BoltHonsuu", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("BoltZaishitsu", GetType(String)).DefaultValue = String.Empty
        _DT.Columns.Add("BoltZaishitsuKb", GetType(String)).DefaultValue = String.Empty

        _DT.Columns.Add("BuzaiFrange", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("BuzaiAtsu", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("BuzaiDanmenseki", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("BuzaiDanmenK", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("BuzaiRv", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("BuzaiRxy", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("BuzaiJushin", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("BoltKoujoKei", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("BoltYukouKei", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("BoltTaniKei", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("BoltShiatsuKei", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("BoltDanmenseki_Sendan", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("BoltDanmenseki_Tension", GetType(Decimal)).DefaultValue = Decimal.Zero

        '複製だけが目的で実質利用されない項目　※全て過去で非利用
        _DT.Columns.Add("DisplayFlg", GetType(Boolean)).DefaultValue = True      '使用されていない

        _DT.Columns.Add("Display_L", GetType(String)).DefaultValue = String.Empty '使用されていない

        '計算用補足フィールド
        _DT.Columns.Add("BuzaiCd", GetType(String)).DefaultValue = String.Empty
        _DT.Columns.Add("BuzaiZaishitsuCd", GetType(String)).DefaultValue = String.Empty
        _DT.Columns.Add("BoltCd", GetType(String)).DefaultValue = String.Empty
        _DT.Columns.Add("BoltZaishitsuCd", GetType(String)).DefaultValue = String.Empty

        Return _DT
    End Function

    ''' <summary>
    ''' New mode adds no member rows. Rows appear here only through copying.
    ''' </summary>
    Friend Overloads Shared Sub CreateInputBuzaiDataInitializeData(ByVal pInputData As InputData, ByVal pFormMode As FormsEnum.FormMode, ByVal pCopyDataNo As Integer)
        '戻り引数データテーブル
        Dim _DT As DataTable = pInputData.InputBuzaiDataTable
        Dim _DR As DataRow = Nothing            '戻り引数データテーブル用行

        ' 汎用データテーブル
        Dim _DRc As DataRow
        Dim _DTc As DataTable

        Dim _sRowFilter As String

        Select Case pFormMode
            Case FormsEnum.FormMode.IsNew
                Return

            ' Copies every member row of pCopyDataNo and stamps each copy with GetMaxDataNo, the
            ' same way the section-length table does.
            Case FormsEnum.FormMode.IsCopy
                '複製追加モード（複数）

                '基本作成パターン：データ項目の転記
                _sRowFilter = String.Format("DataNo = {0}", pCopyDataNo)
                _DT.DefaultView.RowFilter = _sRowFilter
                _DTc = _DT.DefaultView.ToTable
                _DT.DefaultView.RowFilter = String.Empty

                For Each _DRc In _DTc.Rows
                    ' データ行生成
                    _DR = DirectCast(_DRc, DataRow)
                    _DR("DataNo") = pInputData.GetMaxDataNo
                    _DT.ImportRow(_DR)
                Next
        End Select

    End Sub


    ''' <summary>
    ''' Describes the load-point rows per DataNo. X and Y are integer columns, so coordinates are
    ''' stored as whole numbers.
    ''' </summary>
    Friend Overloads Shared Function GetInputLoadPointDataSchema() As DataTable
        Dim _DT As New DataTable("DT_InputLoadPointData")

        _DT.Columns.Add("DataNo", GetType(Integer)).DefaultValue = 0                '連番
        _DT.Columns.Add("PointFBType", GetType(Integer)).DefaultValue = 0           '取得データのＦＢタイプ
        _DT.Columns.Add("PointFBTypeName", GetType(String)).DefaultValue = String.Empty '取得データのＦＢタイプ
        _DT.Columns.Add("PointLRType", GetType(Integer)).DefaultValue = 0         '取得データのＬＲタイプ
        _DT.Columns.Add("PointNo", GetType(Integer)).DefaultValue = 0               '地組結果の節点 B1 B2 等
        _DT.Columns.Add("PointName", GetType(String)).DefaultValue = String.Empty
        _DT.Columns.Add("PointType", GetType(Integer)).DefaultValue = 0
        _DT.Columns.Add("DivLength_ML", GetType(Decimal)).DefaultValue = 0
        _DT.Columns.Add("SuiheiKaju_Hc", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("SuiheiKaju_Ha", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("SuiheiKaju_P", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("SuichokuKaju_Vc", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("SuichokuKaju_Va", GetType(Decimal)).DefaultValue = Decimal.Zero
        _DT.Columns.Add("LoadSelectedFlg", GetType(Boolean)).DefaultValue = False
        _DT.Columns.Add("LoadPointFlg", GetType(Boolean)).DefaultValue = False
        _DT.Columns.Add("X", GetType(Integer)).DefaultValue = 0      '荷重を求めるの必要な数値項目
        _DT.Columns.Add("Y", GetType(Integer)).DefaultValue = 0      '荷重を求めるの必要な数値項目

        Return _DT
    End Function

    ''' <summary>
    ''' Describes the joint-point size rows per DataNo. These rows carry g and s dimensions instead
    ''' of loads.
    ''' </summary>
    Friend Overloads Shared Function GetInputNejiriSizeDataSchema() As DataTable
        Dim _DT As New DataTable("DT_InputNejiriSizetData")

        _DT.Columns.Add("DataNo", GetType(Integer)).DefaultValue = 0                '連番
        _DT.Columns.Add("PointFBType", GetType(Integer)).DefaultValue = 0           '取得データのＦＢタイプ
        _DT.Columns.Add("PointFBTypeName", GetType(String)).DefaultValue = String.Empty '取得データのＦＢタイプ
        _DT.Columns.Add("PointLRType", GetType(Integer)).DefaultValue = 0         '取得データのＬＲタイプ
        _DT.Columns.Add("PointNo", GetType(Integer)).DefaultValue = 0               '地組結果の節点 B1 B2 等
        _DT.Columns.Add("PointName", GetType(String)).DefaultValue = String.Empty
        _DT.Columns.Add("PointType", GetType(Integer)).DefaultValue = 0
        _DT.Columns.Add("gSize", GetType(Decimal)).DefaultValue = 0                 '継手ボルト間隔用g
        _DT.Columns.Add("sSize", GetType(Decimal)).DefaultValue = 0                 '継手ボルト間隔用s
        _DT.Columns.Add("NejiriSelectedFlg", GetType(Boolean)).DefaultValue = False

        Return _DT
    End Function

    ''' <summary>
    ''' Adds one load-point row per tower point for the current study, with both selection flags
    ''' switched on.
    ''' </summary>
    Friend Overloads Shared Sub CreateInputLoadPointDataInitializeData(ByVal pInputData As InputData, ByVal pTwPoint As TALRITEC.TowerPainting.TowerPoint, ByVal pOverlayFBType As AppBiz.EnumPointFBType)
        '戻り引数データテーブル
        Dim _DT As DataTable = pInputData.InputLoadPointDataTable
        Dim _DR As DataRow = Nothing            '戻り引数データテーブル用行

        Dim _FBType As AppBiz.EnumPointFBType
        _DR = _DT.NewRow
        _FBType = pTwPoint.FBType

        ' A caller-supplied FB type other than IsNone overrides the point's own FB type. The
        ' stored code and its display name both follow the override.
        If pOverlayFBType <> EnumPointFBType.IsNone Then
            _FBType = pOverlayFBType
        End If

        ShareMethods.DataRowDefaultValue(_DR)
        _DR("DataNo") = pInputData.CurrentDataNo
        _DR("PointFBType") = CInt(_FBType)
        ' The display name is the first EnumStringAttribute string of the FB type actually used.
        _DR("PointFBTypeName") = GsAttribute.EnumStringAttribute.GetValue(_FBType, 0)
        _DR("PointLRType") = CInt(pTwPoint.LRType)
        _DR("PointNo") = pTwPoint.PointNo
        _DR("PointName") = pTwPoint.PointName
        _DR("PointType") = CInt(pTwPoint.LoadPointType)
        _DR("LoadSelectedFlg") = True
        _DR("LoadPointFlg") = True
        ' RealPoint is read through Value, which raises InvalidOperationException when the point
        ' has no real position.
        _DR("X") = pTwPoint.RealPoint.Value.X
        _DR("Y") = pTwPoint.RealPoint.Value.Y
        _DT.Rows.Add(_DR)

    End Sub

    Friend Overloads Shared Sub CreateInputMaGeSizeDataInitializeData(ByVal pInputData As InputData, ByVal pTwPoint As TALRITEC.TowerPainting.TowerPoint, ByVal pOverlayFBType As AppBiz.EnumPointFBType)
        '戻り引数データテーブル
        Dim _DT As DataTable = pInputData.InputNejiriSizeDataTable
        Dim _DTLoad As DataTable = pInputData.InputLoadPointDataTable
        Dim _DR As DataRow = Nothing            '戻り引数データテーブル用行

        ' Only joint middle points produce a row. Any other point type leaves the table unchanged.
        If pTwPoint.LoadPointType = EnumLoadPointType.IsJointMiddlePoint Then
            Dim _FBType As AppBiz.EnumPointFBType
            _DR = _DT.NewRow
            _FBType = pTwPoint.FBType

            ' This applies the same override as in CreateInputLoadPointDataInitializeData, so both
            ' tables record the same FB type for a point.
            If pOverlayFBType <> EnumPointFBType.IsNone Then
                _FBType = pOverlayFBType
            End If

            ShareMethods.DataRowDefaultValue(_DR)
            _DR("DataNo") = pInputData.CurrentDataNo
            _DR("PointFBType") = CInt(_FBType)
            _DR("PointFBTypeName") = GsAttribute.EnumStringAttribute.GetValue(_FBType, 0)
            _DR("PointLRType") = CInt(pTwPoint.LRType)
            _DR("PointNo") = pTwPoint.PointNo
            _DR("PointName") = pTwPoint.PointName
            _DR("PointType") = CInt(pTwPoint.LoadPointType)
            _DR("NejiriSelectedFlg") = True
            _DT.Rows.Add(_DR)
        End If

    End Sub

    ''' <summary>
    ''' Adds the single V-suspension load row for the current study. This row is tied to no tower
    ''' point and covers the whole section range.
    ''' </summary>
    Friend Shared Sub CreateInputLoadPointDataVKaju(ByVal pInputData As InputData)

        Dim _DivStartNum As Integer = 1
        ' Reads DivCount from the base row of CurrentDataNo. If no such row exists, indexing the
        ' empty Select result raises IndexOutOfRangeException.
        Dim _DivEndNum As Integer = CInt(pInputData.InputBaseDataTable.Select(String.Format("DataNo = {0}", pInputData.CurrentDataNo))(0)("DivCount"))           '区間数

        ' The label spans from section 1 to DivCount. For example, a DivCount of 4 gives "1～4".
        Dim _ID_Name As String = String.Format("{0}～{1}", _DivStartNum, _DivEndNum)
        Dim _DT As DataTable = pInputData.InputLoadPointDataTable
        Dim _DR As DataRow = _DT.NewRow
        Dim _DataTypeName As String = "V吊荷重"

        ShareMethods.DataRowDefaultValue(_DR)
        _DR("DataNo") = pInputData.CurrentDataNo
        ' The FB type, LR type and PointNo are all set to none or 0, because this row stands for
        ' no single tower point. PointType IsVKajuPoint identifies it instead.
        _DR("PointFBType") = CInt(EnumPointFBType.IsNone)
        _DR("PointFBTypeName") = _DataTypeName
        _DR("PointLRType") = CInt(EnumPointLRType.IsNone)
        _DR("PointNo") = 0
        _DR("PointName") = _ID_Name
        _DR("PointType") = CInt(EnumLoadPointType.IsVKajuPoint)
        _DR("LoadSelectedFlg") = True
        _DR("LoadPointFlg") = True
        _DR("X") = 0                            'その他「荷重を求める」に必要なパラメータ
        _DR("Y") = 0                            'その他「荷重を求める」に必要なパラメータ
        _DT.Rows.Add(_DR)
    End Sub

#End Region

End Class
