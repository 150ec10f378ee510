' Shared helpers that locate, check and load Jet database master tables and hold the application's
' shared DataSet in AppProperty.WorkDataSet. GetMasterDataList turns the feature flags into (file
' name, table name) pairs and stores the matching names in AppProperty.StDMInfo. CheckMasterData
' and GetMasterTables both take that list: the first offers to restore missing files from a backup
' folder, and the second loads each listed table into a CollectionEx. RegistryDataTableForAppSet
' can then move those tables into a DataSet such as AppSet. Folder paths are joined to file names
' with no separator added.
Imports System.IO
Imports GalveTor.GsData.GsOleDb

Namespace Share


    ''' <summary>
    ''' アプリケーションのトランザクションを管理するクラスです。
    ''' </summary>
    ''' <remarks></remarks>
    Public Class Business


        ''' <summary>
        ''' アプリケーション登録済みDataSetです。
        ''' </summary>
        ''' <remarks>DataSetがNothingの場合、DataSetを生成します。</remarks>
        Public Shared Property AppSet As DataSet
            Get
                ' The DataSet is created on the first read and named after the assembly, so
                ' callers never get Nothing from AppSet.
                If AppProperty.WorkDataSet Is Nothing Then


                    AppProperty.WorkDataSet = New DataSet(My.Application.Info.AssemblyName)
                End If

                Return (AppProperty.WorkDataSet)
            End Get

            Set(ByVal value As DataSet)
                ' The value is stored as given. Assigning Nothing drops every registered table,
                ' and the next read creates a new, empty DataSet.
                AppProperty.WorkDataSet = value
            End Set
        End Property

        ''' <summary>
        ''' 業務のDataTableをAppSetに登録する処理です。
        ''' </summary>
        ''' <param name="pCollectDT">処理対象DataTableコレクション</param>
        ''' <param name="pDataSet">業務で使うDataSet</param>
        ''' <remarks></remarks>
        Public Shared Sub RegistryDataTableForAppSet(ByVal pCollectDT As GalveTor.Collections.CollectionEx, ByVal pDataSet As DataSet)

            Dim dt As DataTable


            ' Each item's Item must hold a DataTable, or the cast throws InvalidCastException. A
            ' table that still belongs to another DataSet makes Tables.Add throw
            ' ArgumentException.
            For Each tCellItem As GalveTor.Collections.CollectionItem In pCollectDT
                dt = CType(tCellItem.Item, DataTable)
                ' A table with the same name is removed first, so reloading replaces the older
                ' copy. Without this, Add would throw DuplicateNameException.
                If pDataSet.Tables.Contains(dt.TableName) Then
                    pDataSet.Tables.Remove(dt.TableName)
                End If
                pDataSet.Tables.Add(dt)
            Next
        End Sub

        ''' <summary>
        ''' 接続文字列を生成する処理です。
        ''' </summary>
        ''' <param name="pStrJetProvider">JETプロバイダ文字列</param>
        ''' <param name="pTALRITECDataDir">PLCデータのフォルダパス</param>
        ''' <param name="pDBName">データベース名</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function GetConnectionString(ByVal pStrJetProvider As String, ByVal pTALRITECDataDir As String, ByVal pDBName As String) As String

            Dim tStrConnection As String


            ' The parts are joined with no separator, so pTALRITECDataDir must end with a path
            ' separator. For example, "C:\Data\" and "Wire.mdb" give a path ending in
            ' "C:\Data\Wire.mdb".
            tStrConnection = String.Format("{0}{1}{2}", pStrJetProvider, pTALRITECDataDir, pDBName)

            Return (tStrConnection)
        End Function

        ''' <summary>
        ''' 接続文字列を生成する処理です。
        ''' </summary>
        ''' <param name="pStrJetProvider">JETプロバイダ文字列</param>
        ''' <param name="pTALRITECDataDir">PLCデータのフォルダパス</param>
        ''' <param name="pDBName">データベース名</param>
        ''' <param name="pPassword">パスワード</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function GetConnectionString(ByVal pStrJetProvider As String, ByVal pTALRITECDataDir As String, ByVal pDBName As String, ByVal pPassword As String) As String

            Dim tStrConnection As String


            ' The password text follows the database name after a single semicolon. The provider
            ' reads it as the next connection-string segment, so it must carry its own keyword.
            ' For example, "C:\Data\" plus "TowerBuzai.mdb" and "p" gives a string ending in
            ' "C:\Data\TowerBuzai.mdb;p".
            tStrConnection = String.Format("{0}{1}{2};{3}", pStrJetProvider, pTALRITECDataDir, pDBName, pPassword)

            Return (tStrConnection)
        End Function

        ''' <summary>処理毎のマスタデータリスト</summary>
        ''' <param name="pStrJetProvider">JetProvider</param>
        ''' <param name="pTALRITECDataDir">PLCデータフォルダパス</param>
        ''' <param name="pFlgKinsenSekou">結線図Flg</param>
        ''' <param name="pFlgEnsenSekou">鉛線図Flg</param>
        ''' <param name="pFlgWire">えい線Flg</param>
        ''' <param name="pFlgPowerLine">送電線Flg</param>
        ''' <returns>List(Of KeyValuePair(Of String, String))</returns>
        ''' <remarks></remarks>
        Public Shared Function GetMasterDataList(ByVal pStrJetProvider As String,
                                                 ByVal pTALRITECDataDir As String,
                                                 ByVal pFlgKinsenSekou As Boolean,
                                                 ByVal pFlgEnsenSekou As Boolean,
                                                 ByVal pFlgWire As Boolean,
                                                 ByVal pFlgPowerLine As Boolean) As List(Of KeyValuePair(Of String, String))

            Dim tStDMInfo As AppProperty.StructDMConst


            ' Each call builds a new StructDMConst. Name fields for masters whose flag is False
            ' keep whatever this constructor gives them, and are not carried over from an earlier
            ' call.
            tStDMInfo = New AppProperty.StructDMConst(My.Application.GetType.Name)

            tStDMInfo._JET_PROVIDER = pStrJetProvider
            tStDMInfo._TALRITEC_DIR = pTALRITECDataDir


            ' Key is the .mdb file name and Value is the table name. A file appears once for each
            ' of its tables. For example, flags True, False, True, False give (KinsenSekou.mdb,
            ' Master), (KinsenSekou.mdb, KinsenSekou), (Wire.mdb, WireData), in that fixed order.
            ' All flags False give an empty list.
            Dim tDBList As New List(Of KeyValuePair(Of String, String))

            '結線図マスタ
            If pFlgKinsenSekou = True Then

                ' The struct fields repeat the same literals as the list entries below. Both must
                ' change together, or StDMInfo and the loaded tables will name different files.
                tStDMInfo._DM_KINSENSEKOU = "KinsenSekou.mdb"
                tStDMInfo._DT_KINSENSEKOU = "KinsenSekou"
                tStDMInfo._DT_KINSENSEKOU_MASTER = "Master"

                tDBList.Add(New KeyValuePair(Of String, String)("KinsenSekou.mdb", "Master"))
                tDBList.Add(New KeyValuePair(Of String, String)("KinsenSekou.mdb", "KinsenSekou"))
            End If
            '鉛線図マスタ
            If pFlgEnsenSekou = True Then

                tStDMInfo._DM_ENSENSEKOU = "EnsenSekou.mdb"
                tStDMInfo._DT_ENSENSEKOU = "EnsenSekou"
                tStDMInfo._DT_ENSENSEKOU_MASTER = "Master"

                tDBList.Add(New KeyValuePair(Of String, String)("EnsenSekou.mdb", "Master"))
                tDBList.Add(New KeyValuePair(Of String, String)("EnsenSekou.mdb", "EnsenSekou"))
            End If
            'えい線マスタ
            If pFlgWire = True Then

                tStDMInfo._DM_WIRE = "Wire.mdb"
                tStDMInfo._DT_WIRE = "WireData"

                tDBList.Add(New KeyValuePair(Of String, String)("Wire.mdb", "WireData"))
            End If
            '送電線マスタ
            If pFlgPowerLine = True Then

                tStDMInfo._DM_POWER_LINE = "PowerLine.mdb"
                tStDMInfo._DT_POWER_LINE = "PowerLineData"

                tDBList.Add(New KeyValuePair(Of String, String)("PowerLine.mdb", "PowerLineData"))
            End If

            '辞書登録
            AppProperty.StDMInfo = tStDMInfo

            ' The returned list and the StDMInfo stored just above describe the same selection.
            ' Each call overwrites the StDMInfo left by the previous call.
            Return tDBList
        End Function

        ''' <summary>処理毎のマスタデータリスト</summary>
        ''' <param name="pStrJetProvider">JetProvider</param>
        ''' <param name="pTALRITECDataDir">PLCデータフォルダパス</param>
        ''' <param name="pFlgKinsenSekou">結線図Flg</param>
        ''' <param name="pFlgEnsenSekou">鉛線図Flg</param>
        ''' <param name="pFlgWire">えい線Flg</param>
        ''' <param name="pFlgPowerLine">送電線Flg</param>
        ''' <returns>List(Of KeyValuePair(Of String, String))</returns>
        ''' <remarks></remarks>
        Public Shared Function GetMasterDataList(ByVal pStrJetProvider As String,
                                                 ByVal pTALRITECDataDir As String,
                                                 ByVal pFlgKinsenSekou As Boolean,
                                                 ByVal pFlgEnsenSekou As Boolean,
                                                 ByVal pFlgWire As Boolean,
                                                 ByVal pFlgPowerLine As Boolean,
                                                 ByVal pFlgTowerBuzai As Boolean) As List(Of KeyValuePair(Of String, String))

            Dim tStDMInfo As AppProperty.StructDMConst


            ' This overload matches the six-parameter one, with one addition. pFlgTowerBuzai adds
            ' a single file that holds three tables.
            tStDMInfo = New AppProperty.StructDMConst(My.Application.GetType.Name)

            tStDMInfo._JET_PROVIDER = pStrJetProvider
            tStDMInfo._TALRITEC_DIR = pTALRITECDataDir


            Dim tDBList As New List(Of KeyValuePair(Of String, String))

            '結線図マスタ
            If pFlgKinsenSekou = True Then

                tStDMInfo._DM_KINSENSEKOU = "KinsenSekou.mdb"
                tStDMInfo._DT_KINSENSEKOU = "KinsenSekou"
                tStDMInfo._DT_KINSENSEKOU_MASTER = "Master"

                tDBList.Add(New KeyValuePair(Of String, String)("KinsenSekou.mdb", "Master"))
                tDBList.Add(New KeyValuePair(Of String, String)("KinsenSekou.mdb", "KinsenSekou"))
            End If
            '鉛線図マスタ
            If pFlgEnsenSekou = True Then

                tStDMInfo._DM_ENSENSEKOU = "EnsenSekou.mdb"
                tStDMInfo._DT_ENSENSEKOU = "EnsenSekou"
                tStDMInfo._DT_ENSENSEKOU_MASTER = "Master"

                tDBList.Add(New KeyValuePair(Of String, String)("EnsenSekou.mdb", "Master"))
                tDBList.Add(New KeyValuePair(Of String, String)("EnsenSekou.mdb", "EnsenSekou"))
            End If
            'えい線マスタ
            If pFlgWire = True Then

                tStDMInfo._DM_WIRE = "Wire.mdb"
                tStDMInfo._DT_WIRE = "WireData"

                tDBList.Add(New KeyValuePair(Of String, String)("Wire.mdb", "WireData"))
            End If
            '送電線マスタ
            If pFlgPowerLine = True Then

                tStDMInfo._DM_POWER_LINE = "PowerLine.mdb"
                tStDMInfo._DT_POWER_LINE = "PowerLineData"

                tDBList.Add(New KeyValuePair(Of String, String)("PowerLine.mdb", "PowerLineData"))
            End If
            '鉄塔部材（マスタ）
            If pFlgTowerBuzai = True Then

                ' TowerBuzai.mdb yields three list entries. The overload of GetMasterTables that
                ' takes a password opens this file with that password.
                tStDMInfo._DM_TOWER_BUZAI = "TowerBuzai.mdb"
                tStDMInfo._DT_BUZAI_DATA_ANGLE = "BuzaiDataAngle"
                tStDMInfo._DT_BOLT_DATA = "BoltData"
                tStDMInfo._DT_ZAISHITSU_DATA = "ZaishitsuData"

                tDBList.Add(New KeyValuePair(Of String, String)("TowerBuzai.mdb", "BuzaiDataAngle"))
                tDBList.Add(New KeyValuePair(Of String, String)("TowerBuzai.mdb", "BoltData"))
                tDBList.Add(New KeyValuePair(Of String, String)("TowerBuzai.mdb", "ZaishitsuData"))
            End If

            '辞書登録
            AppProperty.StDMInfo = tStDMInfo

            Return tDBList
        End Function

        ''' <summary>マスタテーブルの取得</summary>
        ''' <param name="pStrJetProvider">JetProvider</param>
        ''' <param name="pTALRITECDataDir">PLCデータフォルダパス</param>
        ''' <param name="pDBList">処理毎のマスタデータリスト１</param>
        ''' <returns>CollectionEx</returns>
        ''' <remarks></remarks>
        Public Shared Function GetMasterTables(ByVal pStrJetProvider As String,
                                               ByVal pTALRITECDataDir As String,
                                               ByVal pDBList As List(Of KeyValuePair(Of String, String))) As GalveTor.Collections.CollectionEx

            ' The work runs in two passes. Every listed file is checked for existence before any
            ' connection opens, so a missing file fails the whole call before any table is loaded.
            Dim tConnect As OleDb.OleDbConnection
            Dim tCollect As New GalveTor.Collections.CollectionEx()
            Dim tMasterTable As DataTable
            Dim tDirInfo As DirectoryInfo
            Dim tStrMasterName As String
            Dim tStrTableName As String


            ' The Catch only rethrows with Throw, which keeps the original exception and stack
            ' trace for the caller.
            Try

                tConnect = Nothing
                '対象DBがフォルダに存在するかをチェック列
                tDirInfo = New DirectoryInfo(pTALRITECDataDir)
                ' Repeated keys are checked once per entry. KinsenSekou.mdb is looked up twice
                ' when its flag is set.
                For Each tCellItem1 As KeyValuePair(Of String, String) In pDBList
                    '対象DBが存在するかのチェックフラグ
                    tStrMasterName = tCellItem1.Key
                    Dim tFlgCheck As Boolean = False
                    ' The directory is listed again for each entry. GetFiles throws
                    ' DirectoryNotFoundException if pTALRITECDataDir does not exist.
                    For Each tFile As System.IO.FileInfo In tDirInfo.GetFiles()

                        'ファイルが存在する場合、フラグを立て、ループから抜ける
                        If tStrMasterName = System.IO.Path.GetFileName(tFile.FullName) Then
                            ' Only the file name part is compared with the key, and the comparison
                            ' is exact, so subfolders are never searched.
                            tFlgCheck = True
                            Exit For
                        End If
                    Next

                    'ファイルが存在しない場合、例外を発生する
                    If tFlgCheck = False Then

                        Dim tMessage As String
                        tMessage = String.Format("{0}に必須ファイル：{1}が見つかりません。", pTALRITECDataDir, tStrMasterName)
                        ' The message names the folder and the missing file. No connection has
                        ' been opened yet at this point.
                        Throw New FileNotFoundException(tMessage)
                    End If
                Next

                For Each tCellItem2 As KeyValuePair(Of String, String) In pDBList


                    ' A separate connection is made for each list entry. A file with several
                    ' tables is therefore opened once per table.
                    tConnect = New OleDb.OleDbConnection(GetConnectionString(pStrJetProvider, pTALRITECDataDir, tCellItem2.Key))

                    tMasterTable = Nothing
                    ' The name is "file_table", for example "Wire.mdb_WireData". This keeps tables
                    ' from the same file distinct. The name is passed as the name for the loaded
                    ' table.
                    tStrTableName = String.Format("{0}_{1}", tCellItem2.Key, tCellItem2.Value)

                    Using tAdap = New OleDBAdapter(tConnect)
                        Try

                            tAdap.Open()

                            ' The Value is spliced into the SQL unquoted. It must be a plain table
                            ' identifier like those GetMasterDataList supplies.
                            tMasterTable = tAdap.SelectToDataTable(String.Format("SELECT * FROM {0}", tCellItem2.Value), tStrTableName)
                            ' The collection key is the loaded table's own TableName, which is
                            ' what RegistryDataTableForAppSet later matches on.
                            tCollect.Add(tMasterTable, tMasterTable.TableName)
                        Finally

                            ' Close runs in Finally, so the connection is closed even when Open or
                            ' the query throws. The exception then continues to the outer Catch.
                            tAdap.Close()
                        End Try
                    End Using
                Next
            Catch ex As Exception
                Throw
            End Try

            ' An empty pDBList skips both passes and returns an empty collection.
            Return tCollect
        End Function

        ''' <summary>マスタテーブルの取得</summary>
        ''' <param name="pStrJetProvider">JetProvider</param>
        ''' <param name="pTALRITECDataDir">PLCデータフォルダパス</param>
        ''' <param name="pDBList">処理毎のマスタデータリスト１</param>
        ''' <returns>CollectionEx</returns>
        ''' <remarks></remarks>
        Public Shared Function GetMasterTables(ByVal pStrJetProvider As String,
                                               ByVal pTALRITECDataDir As String,
                                               ByVal pDBList As List(Of KeyValuePair(Of String, String)),
                                               ByVal pPassword As String) As GalveTor.Collections.CollectionEx

            Dim tConnect As OleDb.OleDbConnection
            Dim tCollect As New GalveTor.Collections.CollectionEx()
            Dim tMasterTable As DataTable
            Dim tDirInfo As DirectoryInfo
            Dim tStrMasterName As String
            Dim tStrTableName As String


            Try

                tConnect = Nothing
                '対象DBがフォルダに存在するかをチェック列
                tDirInfo = New DirectoryInfo(pTALRITECDataDir)
                ' The existence check is the same as in the overload without a password.
                For Each tCellItem1 As KeyValuePair(Of String, String) In pDBList
                    '対象DBが存在するかのチェックフラグ
                    tStrMasterName = tCellItem1.Key
                    Dim tFlgCheck As Boolean = False
                    For Each tFile As System.IO.FileInfo In tDirInfo.GetFiles()

                        'ファイルが存在する場合、フラグを立て、ループから抜ける
                        If tStrMasterName = System.IO.Path.GetFileName(tFile.FullName) Then
                            tFlgCheck = True
                            Exit For
                        End If
                    Next

                    'ファイルが存在しない場合、例外を発生する
                    If tFlgCheck = False Then

                        Dim tMessage As String
                        tMessage = String.Format("{0}に必須ファイル：{1}が見つかりません。", pTALRITECDataDir, tStrMasterName)
                        Throw New FileNotFoundException(tMessage)
                    End If
                Next

                For Each tCellItem2 As KeyValuePair(Of String, String) In pDBList
                    ' Only TowerBuzai.mdb gets the password. For example, the list [(Wire.mdb,
                    ' WireData), (TowerBuzai.mdb, BoltData)] opens Wire.mdb without a password and
                    ' TowerBuzai.mdb with pPassword appended.
                    Select Case tCellItem2.Key
                        Case "TowerBuzai.mdb"
                            tConnect = New OleDb.OleDbConnection(GetConnectionString(pStrJetProvider, pTALRITECDataDir, tCellItem2.Key, pPassword))
                        Case Else
                            tConnect = New OleDb.OleDbConnection(GetConnectionString(pStrJetProvider, pTALRITECDataDir, tCellItem2.Key))
                    End Select

                    tMasterTable = Nothing
                    tStrTableName = String.Format("{0}_{1}", tCellItem2.Key, tCellItem2.Value)

                    Using tAdap = New OleDBAdapter(tConnect)
                        Try

                            tAdap.Open()

                            ' The naming and loading steps match the overload without a password.
                            ' Table names become keys such as "TowerBuzai.mdb_BoltData".
                            tMasterTable = tAdap.SelectToDataTable(String.Format("SELECT * FROM {0}", tCellItem2.Value), tStrTableName)
                            tCollect.Add(tMasterTable, tMasterTable.TableName)
                        Finally

                            ' The connection is closed whether or not the query succeeded, before
                            ' the next entry is processed.
                            tAdap.Close()
                        End Try
                    End Using
                Next
            Catch ex As Exception
                Throw
            End Try

            ' Failures reach the caller through the rethrow above. A normal return means every
            ' listed table was loaded.
            Return tCollect
        End Function

        ''' <summary>
        ''' Checks each listed file under pStrTALRITECPass and offers to copy a missing one from
        ''' pStrBackUpPass. Returns False when the user declines, the backup is absent or any step
        ''' throws, and True only when every file exists or was restored. Both paths are joined to
        ''' the file name with no separator, so each must end with one.
        ''' </summary>
        Public Shared Function CheckMasterData(ByVal pDBList As List(Of KeyValuePair(Of String, String)), ByVal pStrTALRITECPass As String, ByVal pStrBackUpPass As String) As Boolean

            Dim tConnect As OleDb.OleDbConnection
            Dim tCollect As New GalveTor.Collections.CollectionEx()
            Dim tStrFullPath As String
            Dim tStrMasterName As String

            ' Any exception in the loop, including the rewrapped ones below, ends in the last
            ' Catch. That Catch shows a message box and returns False, so this method does not
            ' throw to its caller.
            Try
                tConnect = Nothing

                ' Entries are handled in list order. After one missing file is restored, the loop
                ' moves on. A later entry for the same file then finds it present and does not
                ' prompt again.
                For Each tCellItem As KeyValuePair(Of String, String) In pDBList
                    '対象ファイルが存在するかのチェックフラグ
                    tStrMasterName = tCellItem.Key
                    Dim tFlgCheckFile As Boolean = False
                    tStrFullPath = pStrTALRITECPass & tCellItem.Key
                    ' File.Exists returns False rather than throwing for an unreadable or
                    ' malformed path. Such a path is treated as a missing file.
                    If System.IO.File.Exists(tStrFullPath) = True Then
                        tFlgCheckFile = True
                    Else

                        If tFlgCheckFile = False Then
                            Dim tMessage As String
                            tMessage = String.Format("{0}に必須ファイル：{1}が見つかりません。バックアップから復元しますか？", pStrTALRITECPass, tStrMasterName)
                            ' The user is asked once for each missing file. The message box blocks
                            ' until they answer.
                            Dim result As DialogResult = MessageBox.Show(tMessage, "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                            If result = DialogResult.Yes Then
                                Dim sourceFileFull As String = pStrBackUpPass & tStrMasterName
                                ' Source and destination share the file name. Only the folder
                                ' prefix differs.
                                Dim destFileFull As String = pStrTALRITECPass & tStrMasterName
                                'バックアップファイルが存在するかどうかの判断
                                If System.IO.File.Exists(sourceFileFull) = False Then
                                    Dim tStrErrMes As String
                                    tStrErrMes = String.Format("{0}にバックアップファイル{1}が見つからないので復元できません。プログラムを終了します。", pStrTALRITECPass, tCellItem.Key)
                                    MessageBox.Show(tStrErrMes, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    ' The method returns False without checking the remaining
                                    ' entries. Nothing has been copied for this file.
                                    Return False
                                End If

                                ' CreateDirectory does nothing when the folder already exists.
                                ' Here it makes sure a missing target folder is created before the
                                ' copy.
                                Try
                                    'ディレクトリが存在しない場合は作成する
                                    System.IO.Directory.CreateDirectory(pStrTALRITECPass)
                                Catch ex As UnauthorizedAccessException
                                    ' Each Catch replaces the exception with a new Exception
                                    ' carrying only a Japanese message. The outer handler shows
                                    ' that message, and the original exception is not attached.
                                    Throw New Exception("呼び出し元に、必要なアクセス許可がありません。")
                                Catch ex As ArgumentNullException
                                    Throw New Exception("ファイルパスが null です。")
                                Catch ex As System.IO.PathTooLongException
                                    ' PathTooLongException and DirectoryNotFoundException derive
                                    ' from IOException, and ArgumentNullException derives from
                                    ' ArgumentException. The specific Catch clauses must stay
                                    ' ahead of their base types, or they would never be reached.
                                    Throw New Exception("指定したパス、ファイル名、またはその両方がシステム定義の最大長を超えています。Windows ベースのプラットフォームの場合、パスの長さは 248 文字未満、ファイル名の長さは 260 文字未満である必要があります。")
                                Catch ex As System.IO.DirectoryNotFoundException
                                    Throw New Exception("指定したパスが無効です (割り当てられていないドライブであるなど)。")
                                Catch ex As System.NotSupportedException
                                    Throw New Exception("パスに、ドライブのラベル ('C:\') の一部ではないコロン文字 (:) が含まれています。")
                                Catch ex As System.IO.IOException
                                    Throw New Exception("パスで指定したディレクトリは読み取り専用です。")
                                Catch ex As System.ArgumentException
                                    Throw New Exception("パスが、長さが 0 の文字列であるか、空白しか含んでいないか、無効な文字を 1 つ以上含んでいます。またはpath の先頭文字がコロン (:) か、またはコロン文字のみが含まれています。")
                                End Try

                                ' File.Copy is called without overwrite, so it throws IOException
                                ' if the destination exists. Here the destination was just found
                                ' to be missing.
                                Try
                                    'ファイルをコピーする
                                    System.IO.File.Copy(sourceFileFull, destFileFull)
                                Catch ex As System.UnauthorizedAccessException
                                    Throw New Exception("呼び出し元に、必要なアクセス許可がありません。")
                                Catch ex As System.ArgumentNullException
                                    Throw New Exception("ファイルパスが null です。")
                                Catch ex As System.IO.PathTooLongException
                                    Throw New Exception("指定したパス、ファイル名、またはその両方がシステム定義の最大長を超えています。たとえば、Windows ベースのプラットフォームの場合、パスの長さは 248 文字未満、ファイル名の長さは 260 文字未満である必要があります。")
                                Catch ex As System.IO.DirectoryNotFoundException
                                    Throw New Exception("指定したパスが無効です (割り当てられていないドライブであるなど)。")
                                Catch ex As System.IO.FileNotFoundException
                                    Throw New Exception("ファイルは見つかりませんでした。")
                                Catch ex As System.IO.IOException
                                    Throw New Exception("コピー時にエラーが発生しました。")
                                Catch ex As System.NotSupportedException
                                    Throw New Exception("ファイル名の形式が無効です。")
                                Catch ex As System.ArgumentException
                                    Throw New Exception("ファイル名が、長さが 0 の文字列であるか、空白しか含んでいないか、無効な文字を 1 つ以上含んでいます。")
                                End Try

                            Else
                                ' The user declined the restore, so the method ends with False and
                                ' the remaining entries are not examined.
                                Dim tStrErrMes As String
                                tStrErrMes = String.Format("{0}に必須ファイル：{1}がないのでプログラムを終了します。", pStrTALRITECPass, tStrMasterName)
                                MessageBox.Show(tStrErrMes, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return False
                            End If
                        End If

                    End If
                Next
            Catch ex As Exception
                ' ex.ToString shows the exception type, its message and the stack trace in the
                ' dialog.
                MessageBox.Show(ex.ToString, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try

            ' This is reached only when every entry was found or restored. An empty pDBList also
            ' returns True.
            Return True
        End Function
    End Class
End Namespace
