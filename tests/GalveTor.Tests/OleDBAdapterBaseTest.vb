Imports NUnit.Framework
Imports GalveTor.GsData.GsOleDb

''' <summary>
''' OleDBAdapterBase の SQL 文組み立て（マスタ保存の INSERT/UPDATE/DELETE の元）のテストです。
''' </summary>
<TestFixture>
Public Class OleDBAdapterBaseTest

    ''' <summary>
    ''' The table has one row, with Key 1 and a value containing a single quote. AcceptChanges marks
    ''' the row Unchanged and fixes its Original version, which the key test reads later.
    ''' </summary>
    Private Function CreateTable() As DataTable
        Dim dt As New DataTable("WireData")
        dt.Columns.Add("Key", GetType(Integer))
        dt.Columns.Add("種別", GetType(String))
        dt.Columns.Add("径", GetType(Decimal))
        dt.PrimaryKey = {dt.Columns("Key")}
        dt.Rows.Add(1, "O'Brien", 12.5D)
        dt.AcceptChanges()
        Return dt
    End Function

    <Test>
    Public Sub SQLValueConverter_値の型ごとにSQL表記へ変換する()
        ' Both Nothing and DBNull become NULL. Strings are quoted with each inner quote doubled,
        ' so a'b becomes 'a''b'. Numbers and booleans appear as plain text.
        Assert.That(OleDBAdapterBase.SQLValueConverter(DBNull.Value), [Is].EqualTo("NULL"))
        Assert.That(OleDBAdapterBase.SQLValueConverter(Nothing), [Is].EqualTo("NULL"))
        Assert.That(OleDBAdapterBase.SQLValueConverter("a'b"), [Is].EqualTo("'a''b'"))
        Assert.That(OleDBAdapterBase.SQLValueConverter(True), [Is].EqualTo("True"))
        Assert.That(OleDBAdapterBase.SQLValueConverter(7), [Is].EqualTo("7"))
    End Sub

    <Test>
    Public Sub CreateInsertSQL_除外列を除き値を並べる()
        Dim dt = CreateTable()
        Dim row = dt.Rows.Add(2, "B", 3.2D)
        ' Key is excluded, so only the two remaining columns appear, in brackets. The decimal 3.2
        ' is written without quotes.
        Dim sql = OleDBAdapterBase.CreateInsertSQL(row, "WireData", {dt.Columns("Key")})
        Assert.That(sql, [Is].EqualTo("INSERT INTO WireData ([種別],[径]) VALUES ('B',3.2)"))
        ' The table overload gives one statement, not two: the Unchanged row with Key 1 is skipped
        ' and only the Added row is written.
        Assert.That(OleDBAdapterBase.CreateInsertSQL(dt, "WireData", {dt.Columns("Key")}), [Is].EqualTo({sql}))
    End Sub

    <Test>
    Public Sub CreateKeyFieldSQL_元の値でキー条件を作る()
        Dim dt = CreateTable()
        ' After the edit, the Current value is 9 but the Original value is still 1. Asking for
        ' DataRowVersion.Original therefore gives the WHERE clause with 1.
        dt.Rows(0)("Key") = 9
        Dim where = OleDBAdapterBase.CreateKeyFieldSQL(dt.Rows(0), " WHERE ", dt.PrimaryKey, DataRowVersion.Original)
        Assert.That(where, [Is].EqualTo(" WHERE [Key] = 1"))
    End Sub

End Class
