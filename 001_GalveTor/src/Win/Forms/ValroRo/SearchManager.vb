' Configures and runs a lookup that fills a child control from a DataTable or DataView. The text
' typed into a parent control is matched against the ValueMember column, and the DisplayMember
' value of the first matching row becomes the child's value. IsSearch allows a lookup only when
' Search is IsAutoView and ChildControl, SearchSource, ValueMember and DisplayMember are all set.
' GetChildValue calls GetSearchRows and packs the display text and matched row together with
' ChildControl, falling back to NonMatchString when nothing matches. Assigning ChildControl resets
' or defaults ChildControlDisplayProperty, which is checked against the control's properties, so
' the control must be set first.
Imports System.ComponentModel
Imports GalveTor.Share

Namespace Win.Forms.ValroRo

  Public Class SearchManager

    Private Const CHILD_CONTROL_DEFAULT_PROPERTY As String = "Tag"

    ''' <summary>
    ''' プロパティ設定時のBindingFlags
    ''' </summary>
    Friend Const PROPERTYNAME_BINDING_FLAGS As Reflection.BindingFlags = Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance

    ''' <summary>
    ''' 検索対象となる子コントロールのプロパティの型配列を返します。
    ''' </summary>
    Friend ReadOnly ChildControlDisplayPropertyTypes() As Type = {GetType(String), GetType(Object)}

#Region " フィールド "

    ''' <summary>
    ''' IsNone turns the lookup off and is the default; IsAutoView is the only mode in which
    ''' IsSearch can be True.
    ''' </summary>
    Public Enum EnumSearchMode
      IsNone
      IsAutoView
    End Enum

    Private _Search As EnumSearchMode = EnumSearchMode.IsNone
    '子 Control
    Private _ChildControl As Control = Nothing
    '子 Control のコントロールの値を表す表示プロパティ

    Private _ChildControlDisplayProperty As String = Nothing
    '検索元となる値
    Private _SearchSource As Object = Nothing
    '値のセット元となる連携先コントロールのプロパティ値を設定
    Private _ValueMember As String = String.Empty
    '子コントロールにコントロールの値を表す値を設定
    Private _DisplayMember As String = String.Empty
    ' 一致する値ががなかった場合の文言
    Private _NonMatchString As String = String.Empty
    '検索時に一致する項目がなかったときに遷移を許可するか
    Private _IsNonMatchFocusChange As Boolean = False

#End Region

#Region " プロパティ "

    <Browsable(False)> _
    Friend ReadOnly Property ChildControlPropertyNames() As List(Of String)
      Get
        Dim retLists As List(Of String) = Nothing
        ' Names of ChildControl's public instance properties whose types appear in
        ' ChildControlDisplayPropertyTypes (String or Object); an empty list is returned as
        ' Nothing.
        retLists = ShareMethods.GetDesignationTypeProperty(Me.ChildControl, ChildControlDisplayPropertyTypes, PROPERTYNAME_BINDING_FLAGS)
        If retLists.Count = 0 Then
          Return Nothing
        Else
          Return retLists
        End If
      End Get
    End Property

    ''' <summary>
    ''' 連携を行ということを意味するプロパティ
    ''' </summary>
    <Browsable(False)> _
    Public ReadOnly Property IsSearch As Boolean
      Get
        ' Every condition must hold. For example, a fully configured source and members still give
        ' False while Search is IsNone.
        If Me.Search <> EnumSearchMode.IsAutoView Then
          Return False
        End If

        '必要キーが空の場合は処理を行わない
        If Me.ChildControl Is Nothing Then Return False

        '必要キーが空の場合は処理を行わない
        If Me.SearchSource Is Nothing Then Return False

        '連携元値が空の場合は処理を行わない
        If String.IsNullOrEmpty(Me.ValueMember) Then Return False

        '連携元値が空の場合は処理を行わない
        If String.IsNullOrEmpty(Me.DisplayMember) Then Return False

        Return True
      End Get
    End Property

    <Description("子コントロールの値の検索方法を指定します。")> _
    Public Property Search() As EnumSearchMode
      Get
        Return _Search
      End Get
      Set(ByVal value As EnumSearchMode)
        _Search = value
      End Set
    End Property
    Private Function ShouldSerializeSearch() As Boolean
      '初期値以外が設定されている場合 True を返します。
      Return (Me.Search <> EnumSearchMode.IsNone)
    End Function
    Protected Sub ResetSearch()
      Me.Search = EnumSearchMode.IsNone
    End Sub

    ''' <summary> 
    ''' 検索値を自動設定させたいコントロールを指定します。
    ''' ChildControl.ChildControlDisplayPropertyに対するバインドを行っている場合は「DataSourceUpdateMode=OnPropertyChanged」で
    ''' バインドを行ってください。それ以外の場合正しく値が反映されません。
    ''' ※決め事として Binding.WriteValue を内部でコールしません。
    ''' </summary>
    <Description("検索値を自動設定させたいコントロールを指定します。" & vbNewLine & _
                 "ChildControl.ChildControlDisplayPropertyに対するバインドを行っている場合は「DataSourceUpdateMode=OnPropertyChanged」で" & vbNewLine & _
                 "バインドを行ってください。それ以外の場合正しく値が反映されません。" & vbNewLine & _
                 "※決め事として Binding.WriteValue を内部でコールしません。")> _
    Public Property ChildControl() As Control
      Get
        Return _ChildControl
      End Get
      Set(ByVal value As Control)
        ' Branches are tried top to bottom and only the first matching one runs.
        Select Case True
          Case value Is Nothing
            _ChildControl = value
            Me.ResetChildControlDisplayProperty()

          Case TypeOf value Is GcSearchEx
            ' A search control whose ChildValueSearch is this very manager would fill itself, so
            ' it is refused.
            If DirectCast(value, GcSearchEx).ChildValueSearch Is Me Then
              Throw New ArgumentException("自身を子コントロールとして追加する事は出来ません。", "value")
            End If
            ' The property name survives only when the same search control is assigned again.
            If _ChildControl IsNot value Then
              Me.ResetChildControlDisplayProperty()
            End If
            _ChildControl = value

          ' A different ordinary control gets Tag as its default property name. _ChildControl is
          ' assigned first, so the validating setter checks Tag against the new control and the
          ' usual checks apply to this default.
          Case _ChildControl IsNot value
            _ChildControl = value
            Me.ChildControlDisplayProperty = CHILD_CONTROL_DEFAULT_PROPERTY

          Case Else
            _ChildControl = value
        End Select
      End Set
    End Property
    Private Function ShouldSerializeChildControl() As Boolean
      Return (Me.ChildControl IsNot Nothing)
    End Function
    Protected Sub ResetChildControl()
      ' Goes through the property setter, so ChildControlDisplayProperty is cleared along with the
      ' control.
      Me.ChildControl = Nothing
    End Sub

    ''' <summary>
    ''' 検索値のセット対象となる子コントロールのプロパティ名を指定します。
    ''' </summary>
    <Description("検索値のセット対象となる子コントロールのプロパティ名を指定します。"), _
     Editor(GetType(Drawing.Design.ChildControlDisplayPropertyEditor), _
            GetType(System.Drawing.Design.UITypeEditor))> _
    Public Property ChildControlDisplayProperty() As String
      Get
        Return _ChildControlDisplayProperty
      End Get
      Set(ByVal value As String)
        ' Clearing is checked before the control check, so Nothing or an empty string is always
        ' accepted.
        Select Case True
          Case String.IsNullOrEmpty(value)
            '文字列がNullの時
            _ChildControlDisplayProperty = value

          ' A name can only be set after ChildControl; otherwise this throws.
          Case Me.ChildControl Is Nothing
            Throw New ArgumentException("ChildControlプロパティがNullの為、プロパティは存在しません。" & _
                                        Environment.NewLine & "ChildControlプロパティを選択してください。")

          ' A name must both exist on the control and appear in the String- or Object-typed list
          ' from ChildControlPropertyNames. Existing names of other types throw the invalid-type
          ' error, and unknown names throw the not-found error.
          Case ShareMethods.IsPropertyIsObjectMember(Me.ChildControl, value, PROPERTYNAME_BINDING_FLAGS)
            '子コントロールが選択されている時
            If ChildControlPropertyNames.Contains(value) Then
              _ChildControlDisplayProperty = value
            Else
              Throw New ArgumentException("引数の型は無効です。")
            End If

          Case Else
            '存在しない名称
            Throw New ArgumentException("指定されたプロパティは存在しません。")
        End Select
      End Set
    End Property
    Private Function ShouldSerializeChildControlDisplayProperty() As Boolean
      Return Not String.IsNullOrEmpty(Me.ChildControlDisplayProperty)
    End Function
    Protected Sub ResetChildControlDisplayProperty()
      _ChildControlDisplayProperty = Nothing
    End Sub

    ''' <summary>
    ''' 本プロパティにセット可能なのは DataTable 及び DataViewです。デザイナセット出来ないためデザイン時はReadOnlyとしています。
    ''' </summary>
    <Description("本プロパティにセット可能なのは DataTable 及び DataViewです。デザイナセット出来ないためデザイン時はReadOnlyとしています。"), _
     [ReadOnly](True), _
     TypeConverter(GetType(StringConverter))> _
    Public Property SearchSource() As Object
      Get
        Return _SearchSource
      End Get
      Set(ByVal value As Object)
        ' Only a DataView or Nothing is ever stored; a DataTable is wrapped in a new DataView over
        ' it, so GetSearchRows can cast the value to DataView.
        Select Case True
          Case TypeOf value Is DataView
            _SearchSource = DirectCast(value, DataView)

          Case TypeOf value Is DataTable
            _SearchSource = New DataView(DirectCast(value, DataTable))

          Case value Is Nothing
            _SearchSource = value

          ' Any other type, such as a DataSet or a list, throws.
          Case Else
            Throw New ArgumentException("指定可能なのは DataTable 及び DataView のみです。")
        End Select
      End Set
    End Property

    ''' <summary>
    ''' 親コントロールの入力値で検索するソースのフィールド名を指定します。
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
      Return Not String.IsNullOrEmpty(Me.ValueMember)
    End Function
    Protected Sub ResetValueMember()
      ' Reset stores Nothing while the field starts as String.Empty; IsSearch and
      ' ShouldSerializeValueMember treat both the same.
      Me.ValueMember = Nothing
    End Sub

    ''' <summary>
    ''' 子コントロールの値として検索するソースのフィールド名を指定します。
    ''' </summary>
    <Description("子コントロールの値として検索するソースのフィールド名を指定します。")> _
    Public Property DisplayMember() As String
      Get
        Return _DisplayMember
      End Get
      Set(ByVal value As String)
        _DisplayMember = value
      End Set
    End Property

    Private Function ShouldSerializeDisplayMemver() As Boolean
      Return Not String.IsNullOrEmpty(Me.DisplayMember)
    End Function
    Protected Sub ResetDisplayMember()
      Me.DisplayMember = Nothing
    End Sub

    ''' <summary>
    ''' 子コントロールの値となる項目がヒットしなかった場合にセットされる文字列を指定します。
    ''' </summary>
    <Description("子コントロールの値となる項目がヒットしなかった場合にセットされる文字列を指定します。")> _
    Public Property NonMatchString() As String
      Get
        Return _NonMatchString
      End Get
      Set(ByVal value As String)
        _NonMatchString = value
      End Set
    End Property
    Private Function ShouldSerializeNonMatchString() As Boolean
      Return Not String.IsNullOrEmpty(Me.NonMatchString)
    End Function

    Protected Sub ResetNonMatchString()
      Me.NonMatchString = String.Empty
    End Sub

    ''' <summary>
    ''' 検索時に一致する項目がなかったときにフォーカス移動を許可するかどうかを指定します。
    ''' 必須指定などの場合に利用してください。
    ''' </summary>
    <Description("検索時に一致する項目がなかったときにフォーカス移動を許可するかどうかを指定します。"), _
     Category("MyProperty")> _
    Public Property IsNonMatchFocusChange() As Boolean
      Get
        Return _IsNonMatchFocusChange
      End Get
      Set(ByVal value As Boolean)
        _IsNonMatchFocusChange = value
      End Set
    End Property
    Private Function ShouldSerializeIsNonMatchFocusChange() As Boolean
      ' Only True is serialized, since False is the field's initial value.
      Return Me._IsNonMatchFocusChange
    End Function
    Protected Sub ResetIsNonMatchFocusChange()
      _IsNonMatchFocusChange = False
    End Sub

#End Region

#Region " 一致するデータの取得 "
    ''' <summary>
    ''' Builds a two-element array of display text and matching row, then adds it together with
    ''' ChildControl to a new collection. Unsearchable or unparsable input gives an empty string and
    ''' Nothing, and no match gives NonMatchString and Nothing. For example, ValueMember Code of
    ''' type Int32, DisplayMember Name and input "12" matching a row whose Name is Apple give
    ''' ("Apple", row).
    ''' </summary>
    Friend Function GetChildValue(ByVal pSearchString As String) As Collections.CollectionEx
      Dim ret As New Collections.CollectionEx
      Dim tmpObj(1) As Object
      Try
        Dim tmpRows As DataRow() = Me.GetSearchRows(pSearchString)
        Select Case True
          Case tmpRows Is Nothing
            tmpObj(0) = String.Empty
            tmpObj(1) = Nothing

          Case tmpRows.Count = 0
            tmpObj(0) = Me.NonMatchString
            tmpObj(1) = Nothing

          ' When several rows match, only the first one is used.
          Case Else
            tmpObj(0) = tmpRows(0).Item(Me.DisplayMember).ToString
            tmpObj(1) = tmpRows(0)
        End Select

        ret.Add(tmpObj, Me.ChildControl)
        Return ret

      Catch ex As Exception
        ' Errors from the lookup, such as a DisplayMember that is not a column, reach the caller
        ' unchanged.
        Throw
      End Try

    End Function

    '子コントロールに入力されている値に一致する値が存在するかを探します。
    Friend Function GetSearchRows(ByVal pSearchString As String) As DataRow()
      Dim DstStr As String = String.Empty
      Dim retRows As DataRow() = Nothing
      ' The cast holds because SearchSource only ever holds a DataView or Nothing. When it is
      ' Nothing, IsSearch is False and tmpDv is never used.
      Dim tmpDv As DataView = DirectCast(Me.SearchSource, DataView)

      retRows = Nothing
      Try
        If Not Me.IsSearch Then
        Else
          ' ValueMember must name a column of the view's table.
          Dim dtColumn As DataColumn = tmpDv.Table.Columns(Me.ValueMember)
          Dim strWhere As String = Nothing

          ' Int16, Int32, Int64 and Decimal columns are parsed first, so text like "ab" returns
          ' Nothing instead of reaching the filter expression. Other column types, strings
          ' included, go straight to the shared helper. For example, "70000" against an Int16
          ' column is out of range, fails to parse and returns Nothing.
          Select Case True
            Case dtColumn.DataType Is GetType(Int16)
              Dim res As Int16 = 0
              If Not Int16.TryParse(pSearchString, res) Then
                Return retRows
              End If

            Case dtColumn.DataType Is GetType(Int32)
              Dim res As Int32 = 0
              If Not Int32.TryParse(pSearchString, res) Then
                Return retRows
              End If

            Case dtColumn.DataType Is GetType(Int64)
              Dim res As Int64 = 0
              If Not Int64.TryParse(pSearchString, res) Then
                Return retRows
              End If

            Case dtColumn.DataType Is GetType(Decimal)
              Dim res As Decimal = 0
              If Not Decimal.TryParse(pSearchString, res) Then
                Return retRows
              End If
          End Select

          ' The shared helper builds the equality filter from the table, column name and raw input
          ' text.
          strWhere = ShareMethods.GetEqualExpression(tmpDv.Table, dtColumn.ColumnName, pSearchString)

          ' ToTable copies the view with its row filter and sort applied, so the rows returned
          ' belong to that copy, not to the source table.
          retRows = tmpDv.ToTable.Select(strWhere)
        End If
        Return retRows

      Catch ex As Exception
        Throw
      End Try
    End Function

#End Region

  End Class
End Namespace
