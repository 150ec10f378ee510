Imports NUnit.Framework
Imports GalveTor.GsAttribute
Imports GalveTor.Collections
Imports GalveTor.GsData

''' <summary>
''' 列挙体の補足データ（EnumString/EnumDecimal 属性）と順序付きキーコレクション（CollectionEx）のテストです。
''' </summary>
<TestFixture>
Public Class AttributeCollectionTest

    ''' <summary>
    ''' The test expects GetValues to return the whole string array declared on an enum member.
    ''' GetValue picks one element by index and gives Nothing when the index is past the end, as
    ''' index 5 is on IsXML. Both give Nothing for a member that carries no attribute.
    ''' </summary>
    <Test>
    Public Sub EnumStringAttribute_メッセージとファイル種別の補足データを読む()
        Dim values() As String = EnumStringAttribute.GetValues(MessageEnum.EnumMessage.E01001)
        ' コード、本文、ボタン、アイコン、種別、ダイアログ種別、終了種別の順
        Assert.That(values, [Is].EqualTo({"E01001", "{0}が入力されていません。", "0", "48", "1", "0", "2"}))
        Assert.That(EnumStringAttribute.GetValue(GsIO.FileIOSn.EnumFileExtensions.IsPLCDBG, 0), [Is].EqualTo(".plcdbg"))
        Assert.That(EnumStringAttribute.GetValue(GsIO.FileIOSn.EnumFileExtensions.IsXML, 5), [Is].Null)
        ' 属性のない要素は Nothing
        Assert.That(EnumStringAttribute.GetValues(GsIO.FileIOSn.EnumFileSOResult.IsOK), [Is].Null)
        ' EnumDecimalAttribute works the same way with Decimal values: index 0 of kgf_To_kN is
        ' expected to be 0.001, and IsDegreesMoment carries the single value 3600.
        Assert.That(EnumDecimalAttribute.GetValue(Share.ConvertSn.EnumTaniTransType.kgf_To_kN, 0), [Is].EqualTo(0.001D))
        Assert.That(EnumDecimalAttribute.GetValues(Share.ConvertSn.EnumDegreesType.IsDegreesMoment), [Is].EqualTo({3600D}))
    End Sub

    <Test>
    Public Sub CollectionEx_追加順を保ちキーで引く()
        ' Items are added as (item, key), and a key may be any object, including a bare Object
        ' that can only match by reference.
        Dim col As New CollectionEx
        Dim keyObj As New Object
        col.Add("Wire.mdb_WireData", "b")
        col.Add("PowerLine.mdb_PowerLineData", "a")
        col.Add(123, keyObj)
        Assert.That(col.Count, [Is].EqualTo(3))
        ' Keys lists the keys in insertion order, not sorted, which is why "b" comes before "a".
        Assert.That(col.Keys, [Is].EqualTo(New List(Of Object) From {"b", "a", keyObj}))
        ' Indexing by key returns the CollectionItem wrapper, so .Item is read from it. An Integer
        ' argument selects by position, so col(0) is the first item added. An unknown key gives
        ' Nothing instead of throwing.
        Assert.That(col("a").Item, [Is].EqualTo("PowerLine.mdb_PowerLineData"))
        Assert.That(col(keyObj).Item, [Is].EqualTo(123))
        Assert.That(col(0).Key, [Is].EqualTo("b"))
        Assert.That(col("none"), [Is].Null)
        Dim items As New List(Of Object)
        ' Enumeration yields CollectionItem objects in the same insertion order as Keys.
        For Each ci As CollectionItem In col
            items.Add(ci.Item)
        Next
        Assert.That(items, [Is].EqualTo(New Object() {"Wire.mdb_WireData", "PowerLine.mdb_PowerLineData", 123}))
        ' A second Add under an existing key ("a") is expected to throw ArgumentException instead
        ' of replacing the item.
        Assert.Throws(Of ArgumentException)(Sub() col.Add("x", "a"))
    End Sub

End Class
