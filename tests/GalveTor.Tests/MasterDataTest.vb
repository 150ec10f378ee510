Imports System.IO
Imports System.Runtime.CompilerServices
Imports NUnit.Framework
Imports GalveTor.Share
Imports GalveTor.GsData.GsOleDb

''' <summary>
''' マスタデータ（PLCDATA の .mdb）の読み込み・バックアップからの復元・保存のテストです。
''' .mdb はビルドと同じく、003 が持つ PLCDATA/*.sql から sqlite3 で作ります。
''' </summary>
<TestFixture>
Public Class MasterDataTest

    ''' <summary>
    ''' These are the Jet 4.0 OLE DB prefix and password key, passed to Initialize and
    ''' GetConnectionString to build connection strings.
    ''' </summary>
    Private Const JET_PROVIDER As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source="
    Private Const JET_PROVIDER_SECURITY As String = "Jet OLEDB:Database Password="
    ''' <summary>
    ''' Each test gets a fresh temporary root containing PLCDATA and MDBBACKUP subfolders.
    ''' </summary>
    Private _Dir As String

    <SetUp>
    Public Sub SetUp()
        _Dir = Path.Combine(Path.GetTempPath(), "MasterDataTest_" & Guid.NewGuid().ToString("N"))
        ' Only the subfolders are created explicitly, because CreateDirectory also creates the
        ' missing _Dir above them.
        Directory.CreateDirectory(PlcDataDir)
        Directory.CreateDirectory(BackupDir)
    End Sub

    <TearDown>
    Public Sub TearDown()
        Directory.Delete(_Dir, True)
    End Sub

    Private ReadOnly Property PlcDataDir As String
        Get
            ' The trailing slash is required, because callers append file names directly, as in
            ' PlcDataDir & "TowerBuzai.mdb".
            Return _Dir & "/PLCDATA/"
        End Get
    End Property

    Private ReadOnly Property BackupDir As String
        Get
            Return _Dir & "/MDBBACKUP/"
        End Get
    End Property

    ''' <summary>
    ''' 003 の PLCDATA/&lt;pName&gt;.sql から pDir に .mdb を作ります。
    ''' </summary>
    Private Shared Sub MakeMdb(ByVal pName As String, ByVal pDir As String, <CallerFilePath> Optional ByVal pSource As String = "")
        ' CallerFilePath supplies this source file's path at compile time. The .sql script is
        ' found two folders up from it, in the 003 project's PLCDATA folder, so the source tree
        ' must be present when the tests run.
        Dim sql As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(pSource), "../../003_GalveTorTALRITEC/src/PLCDATA", pName & ".sql"))
        ' sqlite3 must be on PATH. It writes "<pDir><pName>.mdb" and reads the script into it, and
        ' -bail stops at the first SQL error, which the exit-code check then reports.
        Using p As Process = Process.Start(New ProcessStartInfo("sqlite3", String.Format("-bail ""{0}{1}.mdb"" "".read '{2}'""", pDir, pName, sql)) With {.UseShellExecute = False})
            p.WaitForExit()
            Assert.That(p.ExitCode, [Is].EqualTo(0))
        End Using
    End Sub

    ''' <summary>
    ''' 003 の起動時と同じ呼び方で鉄塔部材マスタを読み込みます。
    ''' </summary>
    Private Function Initialize() As Boolean
        ' Initialize always reads from the per-test folders and fills the shared Business.AppSet
        ' that the assertions inspect.
        Return ShareMethods.TALRITECDataSetInitialize(JET_PROVIDER, PlcDataDir, BackupDir, Business.AppSet, JET_PROVIDER_SECURITY, False, False, False, False, True)
    End Function

    <Test>
    Public Sub TALRITECDataSetInitialize_鉄塔部材マスタを共有DataSetに読み込む()
        MakeMdb("TowerBuzai", PlcDataDir)

        Assert.That(Initialize(), [Is].True)

        Dim ds As DataSet = Business.AppSet
        Assert.That(ds.Tables("TowerBuzai.mdb_BuzaiDataAngle").Select("SizeName = 'L100×10'")(0)("Danmenseki"), [Is].EqualTo(19D))
        Assert.That(ds.Tables("TowerBuzai.mdb_BoltData").Select("BoltName = 'M16' AND BoltZaishitsuKb = 2")(0)("Danmenseki_Tension"), [Is].EqualTo(157D))
        ' 計算（GetZaishitsuData）と材質検索（BuzaiFlg = 'True'）の絞り込み
        Dim zaishitsu As New DataView(ds.Tables("TowerBuzai.mdb_ZaishitsuData"), "BuzaiFlg = 'True' AND ZaishitsuName = 'SS400' AND HanteiMinScope < 6 AND HanteiMaxScope >= 6", Nothing, DataViewRowState.CurrentRows)
        ' With HanteiMinScope < 6 and HanteiMaxScope >= 6, exactly one SS400 row whose range
        ' covers 6 must remain.
        Assert.That(zaishitsu.Count, [Is].EqualTo(1))
        Assert.That(zaishitsu(0)("OurikiCompression"), [Is].EqualTo(154D))
    End Sub

    <Test>
    Public Sub TALRITECDataSetInitialize_無いファイルをバックアップから復元して読み込む()
        ' The file exists only in the backup folder, so Initialize finds it missing from PLCDATA
        ' and asks whether to restore it.
        MakeMdb("TowerBuzai", BackupDir)
        ' 復元するかの確認（MessageBox）に「はい」で答えます
        Using answerer As New DialogAnswerer(Sub(f) f.DialogResult = DialogResult.Yes)
            Assert.That(Initialize(), [Is].True)
            ' Only the caption of the last dialog shown is checked.
            Assert.That(answerer.Captions.Last(), [Is].EqualTo("確認"))
        End Using
        ' After the Yes answer the file exists again in PLCDATA, and its tables are loaded.
        Assert.That(File.Exists(PlcDataDir & "TowerBuzai.mdb"), [Is].True)
        Assert.That(Business.AppSet.Tables("TowerBuzai.mdb_ZaishitsuData").Rows.Count, [Is].GreaterThan(0))
    End Sub

    <Test>
    Public Sub OleDBAdapter_追加変更削除をファイルに反映する()
        MakeMdb("TowerBuzai", PlcDataDir)
        ' The same connection is used by three adapters in turn: one to read, one to write, and
        ' one to read again.
        Dim con As New OleDb.OleDbConnection(Business.GetConnectionString(JET_PROVIDER, PlcDataDir, "TowerBuzai.mdb", JET_PROVIDER_SECURITY))
        Dim sql As String = "SELECT * FROM ZaishitsuData ORDER BY [No]"
        Dim dt As DataTable
        Using adapter As New OleDBAdapter(con)
            adapter.Open()
            dt = adapter.SelectToDataTable(sql, "ZaishitsuData")
            adapter.Close()
        End Using
        ' The same single-column array holding No is passed for both key arguments of
        ' StatusExecuteNonQuery.
        Dim keys As DataColumn() = {dt.Columns("No")}
        ' The table gets one change of each kind: row 1 modified, row 2 deleted, and a new row
        ' added.
        dt.Select("No = 1")(0)("OurikiTension") = 150.5D
        dt.Select("No = 2")(0).Delete()
        Dim added As DataRow = dt.NewRow()
        added("ZaishitsuName") = "SM490"
        added("HanteiText") = "t≦16"
        added("BuzaiFlg") = True
        added("BoltFlg") = False
        added("OurikiCompression") = 204D
        ' No is left unset in the new row, so the later search finds the row by its other columns.
        dt.Rows.Add(added)

        Using adapter As New OleDBAdapter(con)
            ' Open(True) and CommitEnd bracket the write. The re-read through a fresh adapter then
            ' checks what was actually stored in the file.
            adapter.Open(True)
            adapter.StatusExecuteNonQuery(dt, "ZaishitsuData", keys, keys)
            adapter.CommitEnd()
        End Using

        Using adapter As New OleDBAdapter(con)
            adapter.Open()
            dt = adapter.SelectToDataTable(sql, "ZaishitsuData")
            adapter.Close()
        End Using
        Assert.That(dt.Select("No = 1")(0)("OurikiTension"), [Is].EqualTo(150.5D))
        Assert.That(dt.Select("No = 2").Length, [Is].EqualTo(0))
        ' Boolean columns are compared with the strings 'True' and 'False' inside Select, the same
        ' way BuzaiFlg is filtered in the first test.
        Dim rows As DataRow() = dt.Select("ZaishitsuName = 'SM490' AND BuzaiFlg = 'True' AND BoltFlg = 'False'")
        Assert.That(rows.Length, [Is].EqualTo(1))
        Assert.That(rows(0)("HanteiText"), [Is].EqualTo("t≦16"))
        Assert.That(rows(0)("OurikiCompression"), [Is].EqualTo(204D))
    End Sub

End Class
