' Holds the settings for looking up a search string in a DataView and filling child controls from
' the first matching row. The source, key column, search mode and fallback text are set in the
' designer or in code. Linked controls add extra equality conditions on their own columns.
' GetChildValues calls GetSearchRows, which builds a filter only while IsSearch holds. For each
' searching child it then picks either an empty value, the fallback text, or the DisplayMember of
' the first row. The shared helpers test whether every input is empty and whether a control is
' already listed.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Linq
Imports GrapeCity.Win.Editors

Namespace Win.Forms.ValroRo
''' <summary>
''' The converter makes the property grid show this object expandable, under a one-line summary.
''' </summary>
<System.ComponentModel.TypeConverter(GetType(SearchManager2Converter))> _
Public Class SearchManager2

#Region "Enumなど値"
    ''' <summary>
    ''' 検索モード
    ''' </summary>
    Public Enum EnumSearchMode
        ''' <summary>
        ''' 公開においては該当操作は行わない
        ''' </summary>
        IsNone

        ''' <summary>
        ''' 子セルのセル位置を最自動表示にする
        ''' </summary>
        IsAutoView

    End Enum
#End Region



#Region "プロパティ"
    ''' <summary>
    ''' True only when all four hold: Search is IsAutoView, there is at least one child,
    ''' SearchSource is set, and ValueMember is non-empty. GetSearchRows builds no filter otherwise.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property IsSearch As Boolean
        Get
            If Me.Search <> SearchManager2.EnumSearchMode.IsAutoView Then
                Return False
            End If

            If Me.ChildControls.Count = 0 Then
                Return False
            End If

            Dim NoHaveDisplayMember = False
            For Each _ChildControl As ChildControl In Me.ChildControls
                If _ChildControl.IsSearch = False Then
                    NoHaveDisplayMember = True
                    Exit For
                End If
            Next

            If Me.SearchSource Is Nothing Then
                Return False
            End If

            If String.IsNullOrEmpty(Me.ValueMember) = True Then
                Return False
            End If


            Return True
        End Get
    End Property

#End Region

#Region "リンクコントロールプロパティ"


    ''' <summary>
    ''' Created on first read, so callers never see Nothing. Content visibility makes the designer
    ''' add items into this list, since the property has no setter.
    ''' </summary>
    Private _LinkControls As List(Of LinkControl) = Nothing
    ''' <summary>
    ''' 連携するコントロールを取得する
    ''' </summary>
    <Description("連携するコントロールのリストを設定します。"), _
    System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property LinkControls() As List(Of LinkControl)
        Get
            If _LinkControls Is Nothing Then
                _LinkControls = New List(Of LinkControl)
            End If
            Return _LinkControls
        End Get
    End Property
    ''' <summary>
    ''' Nothing or an empty list is not serialized; ResetLinkControls replaces the list with a new
    ''' empty one.
    ''' </summary>
    Private Function ShouldSerializeLinkControls() As Boolean
        If (_LinkControls Is Nothing OrElse _LinkControls.Count = 0) Then
            Return False
        Else
            Return True
        End If
    End Function
    Protected Sub ResetLinkControls()
        _LinkControls = New List(Of LinkControl)
    End Sub

#End Region

#Region "子コントロールプロパティ"

    ''' <summary>
    ''' Created on demand like LinkControls; only children whose IsSearch is True receive values in
    ''' GetChildValues.
    ''' </summary>
    Private _ChildControls As List(Of ChildControl) = Nothing
    ''' <summary>
    ''' 連携する値を自動入力する子コントロールのコレクションを取得する
    ''' </summary>
    <Description("検索値の自動設定の対象となる子コントロールのリストを設定します。"), _
    System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ChildControls() As List(Of ChildControl)
        Get
            If _ChildControls Is Nothing Then
                _ChildControls = New List(Of ChildControl)
            End If
            Return _ChildControls
        End Get
    End Property
    Private Function ShouldSerializeChildControls() As Boolean
        If (_ChildControls Is Nothing OrElse _ChildControls.Count = 0) Then
            Return False
        Else
            Return True
        End If
    End Function
    Protected Sub ResetChildControls()
        _ChildControls = New List(Of ChildControl)
    End Sub
#End Region

#Region "本体プロパティ"


    ''' <summary>
    ''' The shared fallback that GetChildValues uses when nothing matches and the child's own
    ''' NonMatchString is empty.
    ''' </summary>
    Private _NonMatchString As String = String.Empty

    ''' <summary>
    ''' 実行時一致する名称がなくセルが空欄になる場合にセルに記入する文字列
    ''' </summary>
    <Description("検索値の自動設定の対象となる子コントロールのリストを設定します。" & vbCrLf & _
                 "ChildControlsプロパティにおいてコントロール個別に値が設定されている場合はそちらが優先されます。")> _
    Public Property NonMatchString As String
        Get
            Return Me._NonMatchString
        End Get
        Set(ByVal value As String)
            Me._NonMatchString = value
        End Set
    End Property
    Private Function ShouldSerializeNonMatchString() As Boolean
        If String.IsNullOrEmpty(Me._NonMatchString) Then
            Return False
        End If

        Return True
    End Function
    Protected Sub ResetNonMatchString()
        Me._NonMatchString = String.Empty
    End Sub


    ''' <summary>
    ''' ReadOnly(True) affects only the property grid; code assigns this at run time.
    ''' </summary>
    Private _SearchSource As Object = Nothing
    ''' <summary>
    ''' 検索対象とするオブジェクト
    ''' </summary>
    <Description("本プロパティにセット可能なのは DataTable 及び DataViewです。デザイナセット出来ないためデザイン時はReadOnlyとしています。"), _
    System.ComponentModel.ReadOnly(True), _
    System.ComponentModel.TypeConverter(GetType(System.ComponentModel.StringConverter))> _
    Public Property SearchSource() As Object
        Get
            Return _SearchSource
        End Get
        Set(ByVal value As Object)
            ' The first True case wins. A DataView is kept and a DataTable is wrapped in a new
            ' DataView, so the stored value is always a DataView or Nothing, which GetSearchRows
            ' relies on when it casts. Nothing fails both TypeOf tests and reaches the third case.
            ' Any other value throws ArgumentException and leaves the previous source in place.
            Select Case True
                Case TypeOf value Is System.Data.DataView
                    _SearchSource = value
                Case TypeOf value Is System.Data.DataTable
                    _SearchSource = New DataView(CType(value, DataTable))

                Case value Is Nothing
                    _SearchSource = value

                Case Else
                    Throw New ArgumentException("指定可能なのは DataTable 及び DataView のみです。")
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Names the source column that the search string must equal.
    ''' </summary>
    Private _ValueMember As String = String.Empty
    ''' <summary>
    ''' 検索元に存在される値項目名
    ''' </summary>
    <Description("親コントロールの入力値で検索するソースのフィールド名を指定します。")> _
    Public Property ValueMember() As String
        Get
            Return _ValueMember
        End Get
        Set(ByVal value As String)
            _ValueMember = value
        End Set
    End Property
    Private Function ShouldSerializeValueMember() As Boolean
        If String.IsNullOrEmpty(Me.ValueMember) Then
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Resets to Nothing. ShouldSerializeValueMember and IsSearch treat Nothing and an empty string
    ''' alike.
    ''' </summary>
    Protected Sub ResetValueMember()
        Me.ValueMember = Nothing
    End Sub


    Private _Search As EnumSearchMode = EnumSearchMode.IsNone
    ''' <summary>
    ''' 親コントロールの入力値で検索する方法、及び検索値未入力時の挙動。
    ''' </summary>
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
    ''' Only a non-default mode is written by the designer.
    ''' </summary>
    Private Function ShouldSerializeSearch() As Boolean
        Return Me.Search <> EnumSearchMode.IsNone
    End Function
    Protected Sub ResetSearch()
        Me.Search = EnumSearchMode.IsNone
    End Sub


    Private _IsNonMatchFocusChange As Boolean = False
    ''' <summary>
    ''' 検索時に一致する項目がなかったときにフォーカス移動を許可するかどうか
    ''' </summary>
    <System.ComponentModel.Category("MyProperty"), Description("検索時に一致する項目がなかったときにフォーカス移動を許可するかどうかを指定します。")> _
    Public Property IsNonMatchFocusChange() As Boolean
        Get
            Return Me._IsNonMatchFocusChange
        End Get
        Set(ByVal value As Boolean)
            Me._IsNonMatchFocusChange = value
        End Set
    End Property
    ''' <summary>
    ''' Only True is written, since False is the field's initial value.
    ''' </summary>
    Private Function ShouldSerializeIsNonMatchFocusChange() As Boolean
        Return Me._IsNonMatchFocusChange
    End Function
    Protected Sub ResetIsNonMatchFocusChange()
        Me._IsNonMatchFocusChange = False
    End Sub

#End Region

    ''' <summary>
    ''' Returns one two-slot array per searching child: slot 0 holds the text to show and slot 1 the
    ''' matched DataRow or Nothing. Each array is added with its ChildControl as the second
    ''' argument.
    ''' </summary>
    Friend Function GetChildValues(ByVal pSearchString As String, _
                                   ByVal pLinkControls As List(Of LinkControl)) As GalveTor.Collections.CollectionEx
        Try
            Dim __drwArr As DataRow()
            Dim __cell_row As GalveTor.Collections.CollectionEx
            Dim __values As Object()
            __drwArr = Me.GetSearchRows(pSearchString, pLinkControls)

            __cell_row = New GalveTor.Collections.CollectionEx()
            __values = New Object(1) {}

            For Each __child As ChildControl In Me.ChildControls
                ' Object(1) declares indices 0 and 1. Each child gets a fresh pair.
                __values = New Object(1) {}
                ' Children with IsSearch False get no entry at all.
                If __child.IsSearch Then
                    Select Case True
                        ' The order of cases matters. The empty-input test comes first, so
                        ' clearing every input gives an empty string rather than the fallback
                        ' text. Count = 0 comes second, so the Else branch can index row 0 safely.
                        Case Me.IsAllSearchValueIsNullOrEmpty(pSearchString, pLinkControls)
                            '双方ともが未入力の場合
                            __values(0) = String.Empty
                            __values(1) = Nothing
                            __cell_row.Add(__values, __child)

                        Case __drwArr.Count = 0
                            'Nonメッセージを使用
                            If String.IsNullOrEmpty(__child.NonMatchString) Then
                                __values(0) = Me.NonMatchString
                                __values(1) = Nothing
                            Else
                                __values(0) = __child.NonMatchString
                                __values(1) = Nothing
                            End If
                            __cell_row.Add(__values, __child)

                        Case Else
                            ' Only the first row is used. If two rows match the search string, the
                            ' first one's DisplayMember column and that row are returned.
                            __values(0) = __drwArr(0)(__child.DisplayMember)
                            __values(1) = __drwArr(0)
                            __cell_row.Add(__values, __child)

                    End Select
                End If
            Next

            GetChildValues = __cell_row
            Exit Function
        Catch ex As Exception
            Throw
        End Try
    End Function

    Friend Function GetSearchRows(ByVal pSearchString As String, _
                                  ByVal pLinkControls As List(Of LinkControl)) As DataRow()
        ' The cast relies on the SearchSource setter, which stores only a DataView or Nothing.
        Dim DView As DataView = CType(Me.SearchSource, DataView)
        Dim __drwArrRetuen As DataRow() = Nothing
        Dim __cllBuffer1 As DataColumn = Nothing
        Dim __strBuffer As String = String.Empty
        Try

            ' When IsSearch is False no filter is built and Nothing is returned.
            If Me.IsSearch Then
                '本体コントロールの検索フィルター
                __cllBuffer1 = DView.Table.Columns(Me.ValueMember)
                ' Every condition is followed by " AND ", so the join below needs no special first
                ' or last item.
                __strBuffer = GalveTor.Share.ShareMethods.GetEqualExpression(DView.Table, Me.ValueMember, pSearchString) & " AND "

                '連携コントロールの検索フィルター
                Dim __strBuffer2 As String = String.Empty
                For Each __lnkCol As LinkControl In Me.LinkControls
                    ' Only entries with IsLink True add a condition, each on the column named by
                    ' that entry's ValueMember. An unknown column name makes the Columns lookup
                    ' return Nothing, and reading ColumnName then throws.
                    If __lnkCol.IsLink Then
                        __cllBuffer1 = DView.Table.Columns(__lnkCol.ValueMember)
                        __strBuffer2 = __strBuffer2 & GalveTor.Share.ShareMethods.GetEqualExpression(DView.Table, __cllBuffer1.ColumnName, __lnkCol.LinkValue) & " AND "
                    End If
                Next


                'フィルター文字列の結合及び整理
                __strBuffer = __strBuffer & __strBuffer2
                ' Remove drops the 4 characters " AND" at the last occurrence. For example, "<key>
                ' AND <link> AND " becomes "<key> AND <link> ", leaving only a trailing space.
                __strBuffer = __strBuffer.Remove(__strBuffer.LastIndexOf(" AND "), 4)

                ' ToTable copies the rows the view exposes into a new DataTable, so the returned
                ' rows belong to that copy, not to the source table. Select gives an empty array
                ' when nothing matches.
                __drwArrRetuen = DView.ToTable.Select(__strBuffer)

            End If

            Return __drwArrRetuen

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' True when no entry with IsLink True has a non-empty LinkValue. An empty list, or one with
    ''' only unlinked entries, also gives True.
    ''' </summary>
    Friend Shared Function LinkControlValueIsNullOrEmpty(ByVal pLinkCtrl As List(Of LinkControl)) As Boolean

        For Each __lnkCtrl As LinkControl In pLinkCtrl
            If __lnkCtrl.IsLink Then
                If String.IsNullOrEmpty(__lnkCtrl.LinkValue) = False Then
                    Return False
                End If
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' True only when the search string and every linked value are empty; GetChildValues treats
    ''' that as a cleared input.
    ''' </summary>
    Friend Shared Function IsAllSearchValueIsNullOrEmpty(ByVal pSearchString As String, ByVal pLinkControls As List(Of LinkControl)) As Boolean

        If String.IsNullOrEmpty(pSearchString) = False Then
            Return False
        End If

        If LinkControlValueIsNullOrEmpty(pLinkControls) = False Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Compares each entry's d member with pControl by reference and stops at the first hit. An
    ''' empty list gives False.
    ''' </summary>
    Friend Shared Function IsLinkControlContains(ByVal pControl As System.Windows.Forms.Control, ByVal pLinkControls As List(Of LinkControl)) As Boolean
        Dim RetValue As Boolean = False

        For Each __LinkControl In pLinkControls
            If __LinkControl.d Is pControl Then
                RetValue = True
                Exit For
            End If
        Next

        Return RetValue
    End Function

    ''' <summary>
    ''' The same reference test as IsLinkControlContains, here against each entry's c member.
    ''' </summary>
    Friend Shared Function IsChildControlContains(ByVal pControl As System.Windows.Forms.Control, ByVal pChildControls As List(Of ChildControl)) As Boolean
        Dim RetValue As Boolean = False

        For Each __ChildControl In pChildControls
            If __ChildControl.c Is pControl Then
                RetValue = True
                Exit For
            End If
        Next

        Return RetValue
    End Function

End Class
End Namespace
