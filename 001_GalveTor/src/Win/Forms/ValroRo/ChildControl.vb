' Holds one designer-configured pairing of a child control with the name of one of its public
' properties and a source field name, for use by a search control. Setting the control c clears
' the stored property name whenever the control changes. The property name can only be set once c
' is assigned and the name exists on that control, so c has to be restored before
' ChildControlDisplayProperty. IsSearch reports whether all three pieces are filled in, and Name
' renders them as one string for list display. The ShouldSerialize and Reset methods keep empty
' values out of designer-generated code.
Imports System.Drawing.Design
Imports System.ComponentModel
Imports GalveTor.Share

Namespace Win.Forms.ValroRo
  Public Class ChildControl

#Region " Field "
    Private Const CHILD_CONTROL_DEFAULT_PROPERTY As String = "Tag"

    ''' <summary>
    ''' プロパティ設定時のBindingFlags
    ''' </summary>
    Friend Const PROPERTYNAME_BINDING_FLAGS As Reflection.BindingFlags = Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance

    ''' <summary>
    ''' 検索対象となる子コントロールのプロパティの型配列を返します。 
    ''' </summary>
    Friend ReadOnly ChildControlDisplayPropertyTypes() As Type = {GetType(String), GetType(Object)}

    '子 Control
    Private _ChildControl As Windows.Forms.Control = Nothing
    '子 Control のコントロールの値を表す表示プロパティ
    Private _ChildControlDisplayProperty As String = Nothing
    '値のセット元となる連携先コントロールのプロパティ値を設定
    Private _DisplayMember As String = String.Empty

    Private _NonMatchString As String = String.Empty

#End Region

#Region " Property "

    ''' <summary>
    ''' 検索時により対象のデータに連携を行うべきかを表すプロパティ
    ''' </summary>
    <Category("検索連動の条件を満たしているかどうか")> _
    Public ReadOnly Property IsSearch() As Boolean
      Get
        '必要キーが空の場合は処理を行わない
        If Me.c Is Nothing Then Return False

        '連携元値が空の場合は処理を行わない
        If String.IsNullOrEmpty(Me.ChildControlDisplayProperty) Then Return False

        '連携元値が空の場合は処理を行わない
        If String.IsNullOrEmpty(Me.DisplayMember) Then Return False

        ' Reached only when c, ChildControlDisplayProperty and DisplayMember are all set; an empty
        ' string counts the same as Nothing.
        Return True
      End Get
    End Property

    <Browsable(False)> _
    Friend ReadOnly Property ChildControlPropertyNames() As List(Of String)
      Get
        Dim retLists As List(Of String) = Nothing
        ' Asks the shared helper for the public instance properties of c whose types match
        ' ChildControlDisplayPropertyTypes, that is String or Object.
        retLists = ShareMethods.GetDesignationTypeProperty(Me.c, ChildControlDisplayPropertyTypes, PROPERTYNAME_BINDING_FLAGS)
        ' An empty result is returned as Nothing, so callers must test for Nothing rather than for
        ' an empty list.
        If retLists.Count = 0 Then
          Return Nothing
        Else
          Return retLists
        End If
      End Get
    End Property

    ''' <summary>
    ''' デバッガリストに表示される文字列を編静する為のプロパティ
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)> _
    <Browsable(False)> _
    Public ReadOnly Property Name() As String
      Get
        Dim retStr As String = String.Empty

        If Me.c Is Nothing Then
          retStr = "[None]"
        Else
          Dim ControlName As String = Me.c.Name
          Dim ChildCDP As String = "[None]"
          Dim DisplayMemberStr As String = "[None]"

          If Not String.IsNullOrEmpty(Me.ChildControlDisplayProperty) Then
            ChildCDP = Me.ChildControlDisplayProperty
          End If

          If Not String.IsNullOrEmpty(Me.DisplayMember) Then
            DisplayMemberStr = Me.DisplayMember
          End If
          ' For example, a control named txtCode with display property Text and no DisplayMember
          ' gives "txtCode.Text, [None]".
          retStr = String.Format("{0}.{1}, {2}", ControlName, ChildCDP, DisplayMemberStr)
        End If

        Return retStr
      End Get
    End Property

    ''' <summary>
    ''' 子コントロール
    ''' </summary>
    <Category("Control")> _
    Public Property c() As Windows.Forms.Control
      Get
        Return _ChildControl
      End Get
      Set(ByVal value As Windows.Forms.Control)
        ' Select Case True runs only the first branch whose condition is True, so the order of
        ' these checks matters.
        Select Case True
          Case value Is Nothing
            '子コントロールがNothingの場合表示用プロパティ名もNothingにする
            _ChildControl = value
            Me.ResetChildControlDisplayProperty()

          Case TypeOf value Is GcSearch2Ex
            With DirectCast(value, GcSearch2Ex)
              ' Rejects a search control whose SearchValue.ChildControls already contains this
              ' entry, since the control would then be its own child.
              If .SearchValue.ChildControls.Contains(Me) Then
                Throw New ArgumentException("自身を子コントロールとして追加する事は出来ません。", "value")
              End If
            End With
            ' The old property name is kept only when the same search control is assigned again.
            If _ChildControl IsNot value Then
              Me.ResetChildControlDisplayProperty()
            End If
            _ChildControl = value

          ' Any other new control replaces the old one and clears the property name, because that
          ' name may not exist on the new control.
          Case _ChildControl IsNot value
            _ChildControl = value
            Me.ResetChildControlDisplayProperty()

          ' Reassigning the same ordinary control keeps the stored property name.
          Case Else
            _ChildControl = value
        End Select
      End Set
    End Property
    Private Function ShouldSerializeChildControl() As Boolean
      Return (Me.c IsNot Nothing)
    End Function
    ''' <summary>
    ''' Clears only the field and leaves ChildControlDisplayProperty as it is; assigning c = Nothing
    ''' clears both.
    ''' </summary>
    Protected Sub ResetChildControl()
      _ChildControl = Nothing
    End Sub

    ''' <summary>
    ''' 親コントロールの入力値の値を子コントロールの検索条件に追加する場合、検索の為の値のセット対象となる子コントロールのプロパティ名
    ''' </summary>
    <Category("Control"), _
     Editor(GetType(Drawing.Design.ChildControlDisplayPropertyEditor), GetType(System.Drawing.Design.UITypeEditor))> _
    Public Property ChildControlDisplayProperty() As String
      Get
        Return _ChildControlDisplayProperty
      End Get
      Set(ByVal value As String)
        ' The empty check comes first, so the name can be cleared even when no control is
        ' assigned.
        Select Case True
          Case String.IsNullOrEmpty(value)
            '文字列がNullの時
            _ChildControlDisplayProperty = value

          ' Setting a name before c is assigned throws, which is why c must be restored first.
          Case Me.c Is Nothing
            Throw New ArgumentException("ChildControlプロパティがNullの為、プロパティは存在しません。" & _
                                        Environment.NewLine & "ChildControlプロパティを選択してください。")

          ' A name is accepted only if the shared helper finds it among the public instance
          ' members of c; any other name throws.
          Case ShareMethods.IsPropertyIsObjectMember(Me.c, value, PROPERTYNAME_BINDING_FLAGS)
            '子コントロールが選択されている時
            _ChildControlDisplayProperty = value

          Case Else
            '存在しない名称
            Throw New ArgumentException("引数の型は無効です。")
        End Select
      End Set
    End Property
    Private Function ShouldSerializeChildControlDisplayProperty() As Boolean
      Return Not String.IsNullOrEmpty(_ChildControlDisplayProperty)
    End Function
    Protected Sub ResetChildControlDisplayProperty()
      _ChildControlDisplayProperty = Nothing
    End Sub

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
      Return Not String.IsNullOrEmpty(_DisplayMember)
    End Function
    Protected Sub ResetDisplayMember()
      _DisplayMember = String.Empty
    End Sub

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
      Return Not String.IsNullOrEmpty(_NonMatchString)
    End Function
    Protected Sub ResetNonMatchString()
      _NonMatchString = String.Empty
    End Sub

#End Region

  End Class
End Namespace
