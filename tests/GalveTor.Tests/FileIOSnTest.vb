Imports NUnit.Framework
Imports GalveTor.GsIO

''' <summary>
''' FileIOSn のバイナリ（BinaryFormatter）と XML（XmlSerializer）の保存・読込の往復と、保存する型でないファイルを読まないことのテストです。
''' </summary>
<TestFixture>
Public Class FileIOSnTest

    ''' <summary>
    ''' Each test gets its own temporary directory, created in SetUp and deleted together with its
    ''' contents in TearDown.
    ''' </summary>
    Private _Dir As String

    <SetUp>
    Public Sub SetUp()
        ' A GUID in the "N" format (32 hex digits, no hyphens) keeps repeated or parallel runs
        ' from sharing a folder.
        _Dir = IO.Path.Combine(IO.Path.GetTempPath(), "GalveTorTests_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(_Dir)
    End Sub

    <TearDown>
    Public Sub TearDown()
        IO.Directory.Delete(_Dir, True)
    End Sub

    <Test>
    Public Sub バイナリ保存と読込で入力データが戻る()
        Dim ds As New DataSet("InputData")
        Dim dt As DataTable = ds.Tables.Add("InputBase")
        dt.Columns.Add("DataNo", GetType(Integer))
        dt.Columns.Add("LineName", GetType(String))
        dt.Columns.Add("ArmLength", GetType(Decimal))
        ' The value 5.125 has three decimal places, so the round trip must keep the Decimal exact;
        ' a non-ASCII string is checked at the same time.
        dt.Rows.Add(1, "○○線", 5.125D)
        Dim path As String = IO.Path.Combine(_Dir, "input.dat")

        Assert.That(FileIOSn.SaveToBinaryFile(ds, path), [Is].True)
        ' OpenFromBinaryFile returns Object, so the caller casts it to the type that was saved.
        Dim loaded As DataSet = DirectCast(FileIOSn.OpenFromBinaryFile(path), DataSet)

        Assert.That(loaded.Tables("InputBase").Rows(0).ItemArray, [Is].EqualTo(New Object() {1, "○○線", 5.125D}))
    End Sub

    <Test>
    Public Sub 保存する型でないバイナリファイルは読み込まない()
        Dim path As String = IO.Path.Combine(_Dir, "other.dat")
        ' Saving a different serializable object still succeeds. The type is checked only when
        ' reading, where the file is rejected with SerializationException.
        Assert.That(FileIOSn.SaveToBinaryFile(New List(Of String) From {"入力データではありません"}, path), [Is].True)
        Assert.Throws(Of Runtime.Serialization.SerializationException)(Sub() FileIOSn.OpenFromBinaryFile(path))
    End Sub

    <Test>
    Public Sub XML保存と読込で値が戻る()
        Dim scope As New Win.Forms.ValueScope With {.MinValue = 2D, .MaxValue = 999.5D}
        Dim path As String = IO.Path.Combine(_Dir, "scope.xml")

        Assert.That(FileIOSn.SaveToXMLFile(scope, path), [Is].True)
        ' Unlike the binary form, XML reading needs the target type passed in. MinValue 2 and
        ' MaxValue 999.5 must come back unchanged.
        Dim loaded As Win.Forms.ValueScope = DirectCast(FileIOSn.OpenFromXMLFile(path, GetType(Win.Forms.ValueScope)), Win.Forms.ValueScope)

        Assert.That(loaded.MinValue, [Is].EqualTo(2D))
        Assert.That(loaded.MaxValue, [Is].EqualTo(999.5D))
    End Sub

End Class
