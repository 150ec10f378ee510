Namespace Collections

    ''' <summary>
    ''' 追加順を保ち、任意のオブジェクトをキーとするコレクションです。
    ''' </summary>
    Public Class CollectionEx
        Implements IEnumerable

        ''' <summary>
        ''' Keeps insertion order and serves Count, Keys, enumeration and lookup by position;
        ''' _KeyItems below points at the same CollectionItem objects for lookup by key.
        ''' </summary>
        Private ReadOnly _Items As New List(Of CollectionItem)
        Private ReadOnly _KeyItems As New Dictionary(Of Object, CollectionItem)

        ''' <summary>
        ''' 要素をキーとともに末尾に追加します。同じキーは追加できません。
        ''' </summary>
        Public Sub Add(ByVal pItem As Object, ByVal pKey As Object)
            Dim _CollectionItem As New CollectionItem With {.Item = pItem, .Key = pKey}
            ' The dictionary add runs before the list add, so a duplicate or Nothing key throws
            ' before either collection changes.
            _KeyItems.Add(pKey, _CollectionItem)
            _Items.Add(_CollectionItem)
        End Sub

        ''' <summary>
        ''' キーで要素を取得します。キーがなく整数の場合は位置（0 始まり）で取得します。どちらもない場合は Nothing を返します。
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal pKey As Object) As CollectionItem
            Get
                Dim _CollectionItem As CollectionItem = Nothing
                ' Key lookup is tried first, so an Integer that is also a stored key returns the
                ' keyed item rather than the item at that position. The Nothing check keeps
                ' TryGetValue from throwing.
                If pKey IsNot Nothing AndAlso _KeyItems.TryGetValue(pKey, _CollectionItem) Then Return _CollectionItem
                ' Only a boxed Integer is read as a position; a Long or Short falls through to
                ' Nothing. Example: with 3 items, 2 returns the third item and 3 returns Nothing.
                If TypeOf pKey Is Integer AndAlso CInt(pKey) >= 0 AndAlso CInt(pKey) < _Items.Count Then Return _Items(CInt(pKey))
                Return Nothing
            End Get
        End Property

        ''' <summary>要素数を取得します。</summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return _Items.Count
            End Get
        End Property

        ''' <summary>キーを追加順に取得します。</summary>
        Public ReadOnly Property Keys() As List(Of Object)
            Get
                ' ConvertAll builds a new list on each call, so changing it leaves the collection
                ' unchanged.
                Return _Items.ConvertAll(Function(x) x.Key)
            End Get
        End Property

        ''' <summary>要素（CollectionItem）を追加順に列挙します。</summary>
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            ' Enumeration yields CollectionItem objects, not the stored values.
            Return _Items.GetEnumerator()
        End Function

    End Class

    ''' <summary>
    ''' CollectionEx の要素（値とキー）です。
    ''' </summary>
    Public Class CollectionItem

        ''' <summary>値を取得/設定します。</summary>
        Public Property Item As Object

        ''' <summary>キーを取得/設定します。</summary>
        Public Property Key As Object

    End Class

End Namespace
