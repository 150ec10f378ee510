' Fills linked child cells automatically from a lookup table once a parent cell's value is known.
' ChildCell describes one link: which cell to fill, which public property of that cell receives
' the value, which source column supplies it, and an optional fallback text for a failed lookup.
' SearchManager holds the list of links, a DataView search source and the key column.
' ChildValueSearchSet runs the flow: GetSearchRows filters the source on the key, GetChildValues
' chooses a value for each usable link from the first hit (or empty or fallback text), and
' ChildValueSearchSetCore writes each value by reflection into the matching cell of the given row
' and records the hit row. SearchManagerConverter shows a manager in the property grid as an
' expandable summary with a fixed property order.
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.MultiRow.InputMan
Imports System.Reflection
Imports GalveTor.Collections
Imports System.ComponentModel
Imports GalveTor.Drawing.Design
Imports GalveTor.Share.Editors
Imports GalveTor.Share
Namespace Win.Forms.GSMultiRow.InputMan

    ''' <summary>
    ''' 子セルへの値のセット方法の為のクラス2012.12.20
    ''' </summary>
    ''' <remarks></remarks>
    ''' <version>Ver.G/NH-001 2012.11.22</version>
    Public Class ChildCell

        ''' <summary>Cell値セットの際利用する標準のプロパティ名です。</summary>
        Private Const CHILD_CONTROL_DEFAULT_PROPERTY As String = "Value"

#Region "内部のみで使用可能 2012.09.06"
        ''' <summary>
        ''' Binding時に指定するFlagです。
        ''' </summary>
        ''' <remarks></remarks>
#End Region
        ''' <summary>
        ''' Limits property lookup to public instance members, both when listing candidate names and
        ''' when validating ChildCellDisplayProperty.
        ''' </summary>
        Friend Const PROPERTYNAME_BINDING_FLAGS As BindingFlags = BindingFlags.Instance Or BindingFlags.Public

#Region "ChildCellDisplayPropertyの取り得る型 2012.09.06"
        ''' <summary>
        ''' ChildCellDisplayPropertyで指定可能なプロパティの型です。
        ''' </summary>
        ''' <remarks>リスト順に優先度、標準利用順位有り</remarks>
#End Region
        ''' <summary>
        ''' Property types that are offered for ChildCellDisplayProperty, passed to
        ''' GetDesignationTypeProperty when the candidate list is built.
        ''' </summary>
        Friend ReadOnly ChildCellDisplayPropertyTypes As Type() = {GetType(String), GetType([Object])}

#Region "リンクされる子セル 2012.09.06"
        Private _ChildCell As GrapeCity.Win.MultiRow.Cell = Nothing
        ''' <summary>
        ''' 連動先セルを取得設定します。
        ''' </summary>
        ''' <remarks></remarks>
        ''' <version>Ver.G/NH-001 2012.11.22</version>
#End Region
#Region "このプロパティは表示される為、編集すると反映されないと思われてしまうので削除 2012.09.20"
        ''' <summary>
        ''' A link is usable only when its cell, target property and source column are all set.
        ''' GetChildValues skips links that return False here.
        ''' </summary>
        <Category("検索連動の条件を満たしているかどうか")> _
        Public ReadOnly Property IsSearch() As Boolean
            Get
                If Me.ChildCell Is Nothing Then
                    Return False
                End If
                If String.IsNullOrEmpty(Me.ChildCellDisplayProperty) Then
                    Return False
                End If
                If String.IsNullOrEmpty(Me.DisplayMember) Then
                    Return False
                End If
                Return True
            End Get
        End Property
#End Region
        ''' <summary>
        ''' ChildCellで指定可能なプロパティの一覧です。
        ''' </summary>
        ''' <remarks></remarks>
        ''' <value></value>
        <Browsable(False)> _
        Friend ReadOnly Property ChildCellPropertyNames() As List(Of String)
            Get
                Dim propertyList As List(Of String) = Nothing
                propertyList = ShareMethods.GetDesignationTypeProperty(Me.ChildCell, Me.ChildCellDisplayPropertyTypes, PROPERTYNAME_BINDING_FLAGS)
                ' An empty result is returned as Nothing rather than an empty list, so callers
                ' must check for Nothing before enumerating.
                If propertyList.Count = 0 Then
                    Return Nothing
                End If
                Return propertyList
            End Get
        End Property
        ''' <summary>
        ''' コレクションエディタにて表示される文字列です。
        ''' </summary>
        ''' <remarks></remarks>
        ''' <version>Ver.G/NH-001 2012.11.22</version>
#Region "表示を追求すると機能的な項目も支障をきたす為次期以降で対応"
#End Region
        ''' <summary>
        ''' Label shown in the collection editor. For example, a cell named Code1 with property
        ''' Value and no DisplayMember is shown as "Code1.Value, [None]".
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        <Browsable(False)> _
        Public ReadOnly Property Name() As String
            Get
                Dim res As String = String.Empty
                If Me.ChildCell Is Nothing Then
                    res = "[None]"
                    Return res
                End If
                Dim cellName As String = Me.ChildCell.Name
                Dim propertyName As String = "[None]"
                Dim fieldName As String = "[None]"
                If String.IsNullOrEmpty(Me.ChildCellDisplayProperty) = False Then
                    propertyName = Me.ChildCellDisplayProperty
                End If
                If String.IsNullOrEmpty(Me.DisplayMember) = False Then
                    fieldName = Me.DisplayMember
                End If
                ''形式未定につき暫定法形式
                res = String.Format("{0}.{1}, {2}", cellName, propertyName, fieldName)
                Return res
            End Get
        End Property
        <Category("Cell")> _
        Public Property ChildCell() As GrapeCity.Win.MultiRow.Cell
            Get
                Return _ChildCell
            End Get
            Set(ByVal value As GrapeCity.Win.MultiRow.Cell)
                ' The cases are tested in order. Nothing clears the link and its target property.
                ' A search cell that already lists this link throws an exception, and otherwise
                ' falls through to the plain assignment below without touching the target
                ' property.
                Select Case True
                    Case value Is Nothing
                        _ChildCell = value
                        'nothingセット＝プロパティ消去
                        Me.ResetChildCellDisplayProperty()
                        Return
                    Case TypeOf value Is GcSearchCellEx
                        Dim gc As GcSearchCellEx = CType(value, GcSearchCellEx)
                        If gc.ChildValueSearch.ChildCells.Contains(Me) Then
                            '自分を追加しようとしている場合
                            Throw New ArgumentException("自身を子セルとして追加する事は出来ません。", "value")
                        End If
                    ' A different ordinary cell is stored first, because the
                    ' ChildCellDisplayProperty setter validates against ChildCell. The setter then
                    ' throws if the new cell has no public Value property.
                    Case Not _ChildCell Is value
                        _ChildCell = value
                        '非初期消去
                        Me.ChildCellDisplayProperty = CHILD_CONTROL_DEFAULT_PROPERTY
                        Return
                End Select

                ' Reached when a search cell passes the self-check, or when the same cell is
                ' assigned again; ChildCellDisplayProperty is kept unchanged in both cases.
                _ChildCell = value
            End Set
        End Property
        Private Function ShouldSerializeChildCell() As Boolean
            If _ChildCell Is Nothing Then
                Return False
            End If
            Return True
        End Function
        Protected Sub ResetChildCell()
            _ChildCell = Nothing
        End Sub

#Region "子セルへ値をセットする際参照するProperty 2012.09.06"
        Private _ChildCellDisplayProperty As String = Nothing
        ''' <summary>
        ''' 子セルに値をセットする際に使用するプロパティを取得設定します。
        ''' </summary>
        ''' <remarks></remarks>
        ''' <version>Ver.G/NH-001 2012.11.22</version>
#End Region
        <Editor(GetType(ChildCellDisplayPropertyEditor), GetType(System.Drawing.Design.UITypeEditor))> _
        <Category("Cell")> _
        Public Property ChildCellDisplayProperty() As String
            Get
                Return _ChildCellDisplayProperty
            End Get
            Set(ByVal value As String)
                ' An empty or Nothing value is always accepted, which clears the target. Any other
                ' name requires ChildCell to be set and to expose that name as a public instance
                ' property.
                Select Case True
                    Case String.IsNullOrEmpty(value)
                        _ChildCellDisplayProperty = value
                    Case Me.ChildCell Is Nothing
                        Throw New ArgumentException("ChildCellプロパティがNullの為、プロパティは存在しません。" + System.Environment.NewLine + "ChildCellプロパティを選択してください。")
                    Case ShareMethods.IsPropertyIsObjectMember(Me.ChildCell, value, PROPERTYNAME_BINDING_FLAGS)
                        _ChildCellDisplayProperty = value
                    Case Else
                        Throw New ArgumentException("引数の型は無効です。")
                End Select
            End Set
        End Property
        ''' <summary>
        ''' The designer writes the target property only when it is non-empty;
        ''' ResetChildCellDisplayProperty bypasses the setter's validation.
        ''' </summary>
        Private Function ShouldSerializeChildCellDisplayProperty() As Boolean
            If String.IsNullOrEmpty(_ChildCellDisplayProperty) = True Then
                Return False
            End If
            Return True
        End Function
        Protected Sub ResetChildCellDisplayProperty()
            _ChildCellDisplayProperty = Nothing
        End Sub


#Region "紐付くセルから設定されたDataFieldの取得 2012.12.20"
        Private _DisplayMember As String = String.Empty
        ''' <summary>
        ''' 子セルにDataSetDataFieldセルに設定された自身の値を一致条件としたレコードの値をセットします。
        ''' </summary>
        ''' <remarks></remarks>
        ''' <version>Ver.G/NH-001 2012.11.22</version>
#End Region
        ''' <summary>
        ''' DisplayMember names the search-source column whose value, taken from the hit row, is
        ''' written into the child cell. It is not checked against the source when it is set.
        ''' </summary>
        <Category("Source")> _
        Public Property DisplayMember() As String
            Get
                Return _DisplayMember
            End Get
            Set(ByVal value As String)
                _DisplayMember = value
            End Set
        End Property
        Private Function ShouldSerializeDisplayMember() As Boolean
            If String.IsNullOrEmpty(_DisplayMember) Then
                Return False
            End If
            Return True
        End Function
        Protected Sub ResetDisplayMember()
            _DisplayMember = String.Empty
        End Sub

#Region "検索に失敗した場合の置換値 2012.09.06"
        Private _NonMatchString As String = String.Empty
        ''' <summary>
        ''' 検索に失敗した際の設定値です。
        ''' </summary>
        ''' <remarks>検索に失敗することが子セルの設定に影響しないケースがない為必須</remarks>
        ''' <version>Ver.G/NH-001 2012.11.22</version>
#End Region
        ''' <summary>
        ''' When non-empty, this fallback takes priority over the manager-wide NonMatchString for
        ''' this link only.
        ''' </summary>
        <Category("Source")> _
        Public Property NonMatchString() As String
            Get
                Return _NonMatchString
            End Get
            Set(ByVal value As String)
                _NonMatchString = value
            End Set
        End Property
        Friend Function ShouldSerializeNonMatchString() As Boolean
            If String.IsNullOrEmpty(_NonMatchString) Then
                Return False
            End If
            Return True
        End Function
        Protected Sub ResetNonMatchString()
            _NonMatchString = String.Empty
        End Sub


    End Class

#Region "全てのロジックはこのクラスに移植されます 2012.09.06"
    ''' <summary>
    ''' 自身の値が入力された場合に子セルへ自動で値をセットするコレクションを標準として持ちます。
    ''' </summary>
    ''' <remarks></remarks>
    ''' <version>Ver.G/NH-001 2012.11.22</version>
#End Region
    ''' <summary>
    ''' Owns the link list and the search settings. The Search mode gates IsSearch, and
    ''' ChildValueSearchSet can run a search even when the mode is IsNone.
    ''' </summary>
    Public Class SearchManager
        Public Enum EnumSearchMode
            ''' <summary>
            ''' 何もしません。
            ''' </summary>
            ''' <remarks></remarks>
            IsNone = 0
            ''' <summary>
            ''' 自身の値をキーとした結果を子セルへセットします。
            ''' </summary>
            ''' <remarks></remarks>
            IsAutoView = 1
        End Enum
        Public Sub New()

        End Sub

        ''' <summary>
        ''' 検索連動の条件を満たしているかどうかを取得します。
        ''' </summary>
        ''' <remarks></remarks>
        <Browsable(False)> _
        Public ReadOnly Property IsSearch() As Boolean
            Get
                ' Automatic fill requires AutoView mode, at least one link, a search source and a
                ' key column. Whether each individual link is usable is checked later in
                ' GetChildValues.
                If Me.Search <> EnumSearchMode.IsAutoView Then
                    Return False
                End If
                If Me.ChildCells.Count = 0 Then
                    Return False
                End If
                Dim hasNonSearchChild As Boolean = False
                For Each item As ChildCell In Me.ChildCells
                    If Not item.IsSearch Then
                        hasNonSearchChild = True
                        Exit For
                    End If
                Next
                If Me.SearchSource Is Nothing Then
                    Return False
                End If
                If String.IsNullOrEmpty(Me.ValueMember) Then
                    Return False
                End If
                Return True
            End Get
        End Property

#Region "連動先セルコレクション 2012.09.06"
        Private _ChildCells As List(Of ChildCell) = Nothing
        ''' <summary>
        ''' 検索設定されているValue値に応じて子セルに値をセットするリストです。
        ''' </summary>
        ''' <remarks></remarks>
        ''' <version>Ver.G/NH-001 2012.11.22</version>
#End Region
        <Description("検索値の自動設定の対象となる子セルのリストを設定します。")> _
        <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Content)> _
        Public ReadOnly Property ChildCells() As List(Of ChildCell)
            Get
                ' The list is created lazily, so ChildCells never returns Nothing. Its contents,
                ' rather than the list reference, are serialized by the designer.
                If _ChildCells Is Nothing Then
                    _ChildCells = New List(Of ChildCell)
                End If
                Return _ChildCells
            End Get
        End Property
        Private Function ShouldSerializeChildCells() As Boolean
            If _ChildCells Is Nothing _
            OrElse _ChildCells.Count = 0 Then
                Return False
            End If
            Return True
        End Function
        Protected Sub ResetChildCells()
            _ChildCells = New List(Of ChildCell)
        End Sub

#Region "連動先すべてで一致すると位置した場合にセットされる文字列 2012.11.22"
        Private _NonMatchString As String = String.Empty
        ''' <summary>
        ''' 検索に失敗した際の設定値です。
        ''' </summary>
        ''' <remarks>検索に失敗することが子セルの設定に影響しないケースがある為任意</remarks>
        ''' <version>Ver.G/NH-001 2012.11.22</version>
#End Region
        <Description("検索値の自動設定の対象となる子セルのリストを設定します。" & vbCrLf & _
                     "ChildCellsプロパティにおいてCell個別に値が設定されている場合はそちらが優先されます。")> _
        Public Property NonMatchString() As String
            Get
                Return _NonMatchString
            End Get
            Set(ByVal value As String)
                _NonMatchString = value
            End Set
        End Property
        Private Function ShouldSerializeNonMatchString() As Boolean
            If String.IsNullOrEmpty(_NonMatchString) = True Then
                Return False
            End If
            Return True
        End Function
        Protected Sub ResetNonMatchString()
            _NonMatchString = String.Empty
        End Sub


#Region "検索対象となるデータソース 2012.09.06"
        Private _SearchSource As Object = Nothing
        ''' <summary>
        ''' 検索に使用するデータソースを取得設定します。
        ''' </summary>
        ''' <remarks></remarks>
        ''' <version>Ver.G/NH-001 2012.11.22</version>
#End Region
        <Description("本プロパティにセット可能なのは DataTable 及び DataViewです。デザイナセット出来ないためデザイン時はReadOnlyとしています。")> _
        <TypeConverter(GetType(StringConverter))> _
        <[ReadOnly](True)> _
        Public Property SearchSource() As Object
            Get
                Return _SearchSource
            End Get
            Set(ByVal value As Object)
                ' Assigning a different object clears LastHitRecord before the type check runs.
                ' Assigning a DataTable also clears it every time, because the stored value is a
                ' new DataView wrapper, not the table itself.
                If value Is _SearchSource = False Then
                    Me._LastHitRecord = Nothing
                End If
                Select Case True
                    Case TypeOf value Is DataView
                        _SearchSource = value
                    Case TypeOf value Is DataTable
                        ' A DataTable is wrapped in a new DataView, so SearchSource returns a
                        ' DataView whenever it is set. GetSearchRows casts to DataView based on
                        ' this.
                        _SearchSource = New DataView(CType(value, DataTable))
                    Case value Is Nothing
                        _SearchSource = value
                    Case Else
                        '定義不能
                        Throw New ArgumentException("指定可能なのは DataTable 及び DataView のみです。")
                End Select
            End Set
        End Property

#Region "検索対象フィールドの取得 2011 2.23"
        Private _ValueMember As String = String.Empty
        ''' <summary>
        ''' 検索対象フィールドを取得設定します。
        ''' </summary>
        ''' <remarks></remarks>
        ''' <version>Ver.G/NH-001 2012.11.22</version>
#End Region
        <Description("親セルの入力値で検索するソースのフィールド名を指定します。")> _
        Public Property ValueMember() As String
            Get
                Return _ValueMember
            End Get
            Set(ByVal value As String)
                _ValueMember = value
            End Set
        End Property
        Private Function ShouldSerializeValueMember() As Boolean
            If String.IsNullOrEmpty(ValueMember) = True Then
                Return False
            End If
            Return True
        End Function
        ''' <summary>
        ''' Nothing and String.Empty are treated alike by IsSearch and ShouldSerializeValueMember,
        ''' so either value disables the search.
        ''' </summary>
        Protected Sub ResetValueMember()
            'プロパティ設定ダイアログから外す為Nothingにしておく
            ValueMember = Nothing
        End Sub


#Region "AutoViewを実行する設定の取得 2012.09.06"
        Private _Search As EnumSearchMode = EnumSearchMode.IsNone
        ''' <summary>
        ''' AutoViewを実行する設定を取得設定します。
        ''' </summary>
        ''' <remarks></remarks>
        ''' <version>Ver.G/NH-001 2012.11.22</version>
#End Region
        <Description("子セルの値の検索方法を指定します。")> _
        Public Property Search() As EnumSearchMode
            Get
                Return _Search
            End Get
            Set(ByVal value As EnumSearchMode)
                _Search = value
            End Set
        End Property
        ''' <summary>
        ''' Only a mode other than IsNone is written by the designer, which matches the field's
        ''' default.
        ''' </summary>
        Private Function ShouldSerializeSearch() As Boolean
            Return Not Search = EnumSearchMode.IsNone
        End Function
        Protected Sub ResetSearch()
            Search = EnumSearchMode.IsNone
        End Sub

        ''' <summary>該当「セルの検索機能」を有効化するかどうか</summary>
        Private _SearchWithGcMultiRowDataSourceChanged As Boolean = True

#Region "GcMultiRow.DataSourceChanged時点にて自動で反映機能を起動する設定 20130514"
        ''' <summary>
        ''' GcMultiRow.DataSourceChanged発生時にセルの検索機能を実行するかどうかを指定します。
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
#End Region
        <Description("GcMultiRow.DataSourceChangedイベント発生時にセルの検索機能を実行するかどうかを指定します。")> _
        <Category("MyProperty")> _
        Public Property SearchWithGcMultiRowDataSourceChanged() As Boolean
            Get
                Return _SearchWithGcMultiRowDataSourceChanged
            End Get
            Set(ByVal value As Boolean)
                _SearchWithGcMultiRowDataSourceChanged = value
            End Set
        End Property

        ''' <summary>
        ''' Because the default is True, the setting is serialized only when it has been switched
        ''' off.
        ''' </summary>
        Private Function ShouldSerializeSearchWithGcMultiRowDataSourceChanged() As Boolean
            Return Not _SearchWithGcMultiRowDataSourceChanged
        End Function

        Protected Sub ResetSearchWithGcMultiRowDataSourceChanged()
            _SearchWithGcMultiRowDataSourceChanged = True
        End Sub

        Private _LastHitRecord As DataRow = Nothing
        ''' <summary>
        ''' 前回の検索に引っかかり実際に表示されていた内容をSetします。
        ''' </summary>
        ''' <remarks></remarks>
        ''' <version>Ver.G/NH-001 2012.11.22</version>
        <Browsable(False)> _
        Public ReadOnly Property LastHitRecord() As DataRow
            Get
                Return _LastHitRecord
            End Get
        End Property

#Region "検索値に連動して表示される子セルへのセット値と該当レコード 2012.09.06"
        ''' <summary>
        ''' 子セルへセットすべき値を取得します。
        ''' </summary>
        ''' <returns>子セルと、子セルへセットすべき値と、検索値に該当するレコードのキーバリュー(Key=ChildCell, Item=object)</returns>
        ''' <remarks></remarks>
        ''' <version>Ver.G/NH-001 2012.11.22</version>
#End Region
        ''' <summary>
        ''' Returns one entry per usable link, keyed by the ChildCell. Each item is a two-element
        ''' array holding the value to set and the source DataRow, or Nothing when no row was hit.
        ''' </summary>
        Friend Function GetChildValues(ByVal pSearchString As String) As CollectionEx
            Try

                Dim searchHs As DataRow() = Me.GetSearchRows(pSearchString)

#Region "実際に子セルに設定する値群と該当レコードを蓄積するコレクション 2012.09.06"
                Dim reCol As CollectionEx = New CollectionEx
#End Region

                Dim valueAndRecord As Object() = New Object(1) {}

                'Hit行1つに制限
                For Each item As ChildCell In Me.ChildCells
                    ' A new array is created for each link; if one array were reused, every entry
                    ' in the collection would reference the same pair and end up with the last
                    ' link's values.
                    valueAndRecord = New Object(1) {}
                    If item.IsSearch = True Then
                        Select Case True
                            ' Empty search text is checked first, so clearing the parent clears
                            ' each usable child to an empty string, regardless of what the source
                            ' contains.
                            Case String.IsNullOrEmpty(pSearchString)
                                'StringEmpty時初期化
                                valueAndRecord(0) = String.Empty
                                valueAndRecord(1) = Nothing
                                reCol.Add(valueAndRecord, item)
                            ' When there is no hit, the link's own fallback is used if it is
                            ' non-empty, otherwise the manager's. For example, with a link
                            ' fallback of "" and a manager fallback of "-", the child receives
                            ' "-".
                            Case searchHs.Count = 0
                                'Hitなしiteratorで初期化
                                'NonMatchString考慮
                                If String.IsNullOrEmpty(item.NonMatchString) Then
                                    '定義なし
                                    valueAndRecord(0) = Me.NonMatchString
                                    valueAndRecord(1) = Nothing
                                    reCol.Add(valueAndRecord, item)
                                Else
                                    '定義あり
                                    valueAndRecord(0) = item.NonMatchString
                                    valueAndRecord(1) = Nothing
                                    reCol.Add(valueAndRecord, item)
                                End If
                            Case Else
                                ' Only the first matching row is used, even when several rows
                                ' match; the value is read from the link's DisplayMember column.
                                valueAndRecord(0) = searchHs(0)(item.DisplayMember)
                                valueAndRecord(1) = searchHs(0)
                                reCol.Add(valueAndRecord, item)

                        End Select
                    End If
                Next
                Return reCol
            Catch ex As Exception
                Throw
            End Try
        End Function

#Region "検索ソースから検索する値に一致するDataRowの配列を取得します 2012.12.20"
        ''' <summary>
        ''' 検索ソースから検索する値に一致するDataRowの配列を取得します。
        ''' </summary>
        ''' <remarks>現在の仕様では同時に設定可能な子セル、検索ソースが一定でない為、全体の整合性を鑑み返却値はNothing対象とする</remarks>
        ''' <version>Ver.G/NH-001 2012.11.22</version>
#End Region
        ''' <summary>
        ''' Returns the rows whose ValueMember equals the search text within the source's current
        ''' filter. It returns Nothing when IsSearch is False, and an empty array when nothing
        ''' matches.
        ''' </summary>
        Friend Function GetSearchRows(ByVal pSearchString As String) As DataRow()
            Dim dv As DataView = Nothing
            Dim res As DataRow() = Nothing
            Try

                'DataSourceの設定
                dv = New DataView(DirectCast(Me.SearchSource, DataView).Table)
                dv.RowFilter = DirectCast(Me.SearchSource, DataView).RowFilter

                If Me.IsSearch = True Then
                    Dim column As DataColumn = dv.Table.Columns(Me.ValueMember)
                    Dim expression As String = Nothing
                    expression = ShareMethods.GetEqualExpression(dv.Table, column.ColumnName, pSearchString)
                    If String.IsNullOrEmpty(dv.RowFilter) = True Then
                        dv.RowFilter = expression
                    Else
                        ' Both parts are parenthesised so an OR in either one stays local. For
                        ' example, "A = 1 OR B = 2" combined with expression E gives "(A = 1 OR B
                        ' = 2) AND (E)".
                        dv.RowFilter = String.Format("({0}) AND ({1})", dv.RowFilter, expression)
                    End If

                    '結果、ValueMemberが一致する行
                    res = New DataRow(dv.Count - 1) {}
                    For i As Integer = 0 To dv.Count - 1
                        res(i) = dv.Item(i).Row
                    Next
                End If

                Return res

            Catch ex As Exception
                Throw
            End Try
        End Function

#Region "値が検索条件を満たしている子セルの値をセットします。基本はこれを「値が入力完了されたタイミングでセル毎に」呼ぶ 2012.09.06"
        ''' <summary>
        ''' 子セルに値をセットします。
        ''' </summary>
        ''' <remarks></remarks>
        ''' <param name="pSearchText"></param>
        ''' <param name="pOwnerMultiRow"></param>
        ''' <param name="pRowIndex"></param>
        ''' <version>Ver.G/NH-001 2012.11.22</version>
#End Region
        ''' <summary>
        ''' In IsNone mode the manager is switched to AutoView only for this call and restored in
        ''' Finally, even if the call fails. This lets callers run an explicit search without
        ''' enabling automatic fill.
        ''' </summary>
        Public Function ChildValueSearchSet(ByVal pSearchText As String, ByVal pOwnerMultiRow As GcMultiRowExBase, ByVal pRowIndex As Integer) As DataRow
            If Me.Search = EnumSearchMode.IsNone Then
                Dim res As DataRow = Nothing
                Try
                    Me.Search = EnumSearchMode.IsAutoView
                    res = Me.ChildValueSearchSetCore(pSearchText, pOwnerMultiRow, pRowIndex)
                Finally
                    Me.Search = EnumSearchMode.IsNone
                End Try
                Return res
            End If
            Return Me.ChildValueSearchSetCore(pSearchText, pOwnerMultiRow, pRowIndex)
        End Function


#Region "値が検索条件を満たしている子セルの値をセットします。基本はこれを「値が入力完了されたタイミングでセル毎に」呼ぶ 2012.09.06"
        ''' <summary>
        ''' 子セルに値をセットします。
        ''' </summary>
        ''' <remarks></remarks>
        ''' <param name="pSearchText"></param>
        ''' <param name="pOwnerMultiRow"></param>
        ''' <param name="pRowIndex"></param>
        ''' <version>Ver.G/NH-001 2012.11.22</version>
#End Region
        ''' <summary>
        ''' Returns the first hit row, or Nothing when searching is not configured, the text is
        ''' empty or nothing matched. When configuration is incomplete, no child cell is touched.
        ''' </summary>
        Friend Function ChildValueSearchSetCore(ByVal pSearchText As String, ByVal pOwnerMultiRow As GcMultiRowExBase, ByVal pRowIndex As Integer) As DataRow
            Dim revalueHs As CollectionEx = Nothing
            Dim res As DataRow = Nothing
            Try

#Region "内部のAutoView実行クラスを使用しない場合処理の中止 2012.09.06"
                Select Case True
                    Case Me.IsSearch
                        revalueHs = Me.GetChildValues(pSearchText)
                    Case Else
                        Return Nothing
                End Select
#End Region

                Dim valueRecordItem As Array = Nothing
                Dim settingValue As String = String.Empty
                Dim valueDisplayProperty As ChildCell = Nothing
                Dim targetCell As GrapeCity.Win.MultiRow.Cell = Nothing

#Region "内部のAutoView実行クラスの返すCollection展開 2012.09.06"
                For Each coll As CollectionItem In revalueHs
                    valueRecordItem = CType(coll.Item, Array)

#Region "内部のAutoView実行クラスの返すCollectionのさらにサブCollection展開 2012.09.06"
                    ' DBNull from the source becomes an empty string; any other value is converted
                    ' to String with CType before it is set.
                    If TypeOf valueRecordItem.GetValue(0) Is DBNull Then
                        settingValue = String.Empty
                    Else
                        settingValue = CType(valueRecordItem.GetValue(0), String)
                    End If
                    ' The first non-Nothing row among the entries becomes the result, and later
                    ' entries do not replace it.
                    If valueRecordItem.GetValue(1) IsNot Nothing AndAlso res Is Nothing = True Then
                        res = CType(valueRecordItem.GetValue(1), DataRow)
                    End If
                    valueDisplayProperty = CType(coll.Key, ChildCell)
#End Region

                    '子セルのプロパティに値をセット
                    targetCell = DirectCast(pOwnerMultiRow.Rows.Item(pRowIndex), Section).Cells.Item(valueDisplayProperty.ChildCell.CellIndex)
                    Dim pi As System.Reflection.PropertyInfo
                    Dim t As Type = targetCell.GetType
                    ' The property is looked up by name on the live cell's runtime type. If the
                    ' name is missing, that link is skipped without an error; otherwise the string
                    ' is assigned directly.
                    pi = t.GetProperty(valueDisplayProperty.ChildCellDisplayProperty)
                    If Not pi Is Nothing Then
                        pi.SetValue(targetCell, settingValue, Nothing)
                    End If

                Next
#End Region
                ' LastHitRecord changes only here, so it holds the row from the latest completed
                ' search, or Nothing after an empty or unmatched one.
                _LastHitRecord = res
                Return res
            Catch ex As Exception
                Throw
            End Try

        End Function

    End Class

    ''' <summary>
    ''' PropertryGridでのSearchManagerの表示をFieldのカプセル化をする。
    ''' </summary>
    ''' <remarks></remarks>
    ''' <version>Ver.G/NH-001 2012.11.22</version>
    Public Class SearchManagerConverter
        Inherits System.ComponentModel.ExpandableObjectConverter

        Public Overrides Function CanConvertTo(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal destinationType As System.Type) As Boolean
            If destinationType Is GetType(SearchManager) Then
                Return True
            End If
            Return MyBase.CanConvertTo(context, destinationType)
        End Function

        Public Overrides Function ConvertTo(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As System.Type) As Object
            ' Builds the property-grid summary. Three links in AutoView mode show
            ' "ChildCellsCount<3>, IsAutoView", and no links in IsNone mode show "Nothing,
            ' IsNone".
            If destinationType Is GetType(String) And TypeOf value Is SearchManager Then
                Dim LinkedChildrenIndexingCell As SearchManager = CType(value, SearchManager)
                If LinkedChildrenIndexingCell.ChildCells.Count = 0 Then
                    Return String.Format("Nothing, {0}", LinkedChildrenIndexingCell.Search.ToString)
                End If

                Return String.Format("ChildCellsCount<{0}>, {1}", LinkedChildrenIndexingCell.ChildCells.Count, LinkedChildrenIndexingCell.Search.ToString)
            End If
            Return MyBase.ConvertTo(context, culture, value, destinationType)
        End Function

        ''' <summary>
        ''' Conversion from text is never offered, so the summary line cannot be edited; changes are
        ''' made through the expanded sub-properties.
        ''' </summary>
        Public Overrides Function CanConvertFrom(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal sourceType As System.Type) As Boolean
            '常にFalse
            Return False
        End Function

        Public Overrides Function GetPropertiesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
            ' Expansion is offered only when the grid's descriptor is typed exactly as
            ' SearchManager, and a missing context disables it.
            If context Is Nothing OrElse context.PropertyDescriptor.PropertyType IsNot GetType(SearchManager) Then
                Return False
            End If
            Return MyBase.GetPropertiesSupported(context)
        End Function

        Public Overrides Function GetProperties(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal value As Object, ByVal attributes() As System.Attribute) As System.ComponentModel.PropertyDescriptorCollection
            If context.PropertyDescriptor.PropertyType Is GetType(SearchManager) Then
                Dim pdc As System.ComponentModel.PropertyDescriptorCollection = System.ComponentModel.TypeDescriptor.GetProperties(value, attributes)
                ' Sort places the named properties first, in this order, and any remaining
                ' properties follow them.
                Dim sorts As String() = {"ChildCells", "Search", "ValueMember", "SearchSource", "NonMatchString", "SearchWithGcMultiRowDataSourceChanged"}
                Return pdc.Sort(sorts)
            End If
            Return MyBase.GetProperties(context, value, attributes)
        End Function
    End Class
End Namespace
