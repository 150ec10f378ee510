' Holds one designer-configured link from a source control to a field name: the control d, the
' name of one of its public properties, and ValueMember. Once IsLink confirms all three are set,
' LinkValue reads that property from d by reflection and returns it as text. Changing d to a new
' ordinary control clears the stored property name. The property name can only be set while d is
' assigned and exposes a property of that name, so d must be restored first. Name renders the link
' as one string for list display.
Imports System.Drawing.Design
Imports System.ComponentModel
Imports GalveTor.Share

Namespace Win.Forms.ValroRo

  Public Class LinkControl

#Region " Field "
    Private Const LINK_CONTROL_DEFAULT_PROPERTY As String = "Tag"

    ''' <summary>
    ''' プロパティ設定時のBindingFlags
    ''' </summary>
    Friend Const PROPERTYNAME_BINDING_FLAGS As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public

    ''' <summary>
    ''' インテリセンスの対象になるプロパティの型配列を返します。
    ''' </summary>
    Friend ReadOnly LinkControlDisplayPropertyTypes() As Type = {GetType(String), GetType(Object)}

    '連携元コントロール
    Private _LinkControl As Windows.Forms.Control = Nothing
    '連携元のコントロールの値を表す表示プロパティ
    Private _LinkControlDisplayProperty As String = Nothing
    '値のセット元となる連携先コントロールのプロパティ値を設定
    Private _ValueMember As String = String.Empty

#End Region

#Region " Property "

    ''' <summary>
    ''' 検索時により対象のデータに連携を行うべきかを表すプロパティ
    ''' </summary>
    <Category("連携の条件を満たしているかどうか")> _
    Public ReadOnly Property IsLink() As Boolean
      Get
        '必要キーが空の場合は処理を行わない
        If Me.d Is Nothing Then Return False

        '連携元値が空の場合は処理を行わない
        If String.IsNullOrEmpty(Me.LinkControlDisplayProperty) Then Return False

        '連携元値が空の場合は処理を行わない
        If String.IsNullOrEmpty(Me.ValueMember) Then Return False

        ' Reached only when d, LinkControlDisplayProperty and ValueMember are all non-empty;
        ' LinkValue relies on this check.
        Return True
      End Get
    End Property

    <Browsable(False)> _
    Friend ReadOnly Property LinkControlPropertyNames() As List(Of String)
      Get
        Dim retLists As List(Of String) = Nothing
        ' Lists the public instance properties of d whose types are among
        ' LinkControlDisplayPropertyTypes, that is String or Object.
        retLists = ShareMethods.GetDesignationTypeProperty(Me.d, LinkControlDisplayPropertyTypes, PROPERTYNAME_BINDING_FLAGS)
        ' An empty list comes back as Nothing, so callers must test for Nothing.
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
    <Browsable(False), _
     EditorBrowsable(EditorBrowsableState.Never)> _
    Public ReadOnly Property Name() As String
      Get
        Dim retStr As String = String.Empty

        If Me.d Is Nothing Then
          retStr = "[None]"
        Else
          Dim ControlName As String = Me.d.Name
          Dim LinkDP As String = "[None]"
          Dim VMember As String = "[None]"

          If Not String.IsNullOrEmpty(Me.LinkControlDisplayProperty) Then
            LinkDP = Me.LinkControlDisplayProperty
          End If

          If Not String.IsNullOrEmpty(Me.ValueMember) Then
            VMember = Me.ValueMember
          End If
          ' For example, control cmbArea with display property Text and ValueMember AreaCode gives
          ' "cmbArea.Text, AreaCode"; any missing part shows as [None].
          retStr = String.Format("{0}.{1}, {2}", ControlName, LinkDP, VMember)
        End If

        Return retStr
      End Get
    End Property

    ''' <summary>
    ''' 連携元コントロール
    ''' </summary>
    <Category("Control")> _
    Public Property d() As Windows.Forms.Control
      Get
        Return _LinkControl
      End Get
      Set(ByVal value As Windows.Forms.Control)
        ' Branches are tried in order and only the first True one runs.
        Select Case True
          Case value Is Nothing
            '連携コントロールがNothingの場合表示用プロパティ名もNothingにする
            _LinkControl = value
            Me.ResetLinkControlDisplayProperty()

          Case TypeOf value Is GcSearch2Ex
            With DirectCast(value, GcSearch2Ex)
              ' A search control that already lists this entry in SearchValue.LinkControls would
              ' link to itself, so it is rejected.
              If .SearchValue.LinkControls.Contains(Me) Then
                Throw New ArgumentException("自身を連携コントロールとして追加する事は出来ません。", "value")
              End If
            End With
            ' In this branch the stored property name is kept, even when a different search
            ' control replaces the previous one.
            _LinkControl = value

          ' Any other new control clears the property name, because that name may not exist on the
          ' new control.
          Case _LinkControl IsNot value
            _LinkControl = value
            Me.ResetLinkControlDisplayProperty()

          Case Else
            _LinkControl = value
        End Select
      End Set
    End Property
    Private Function ShouldSerializeLinkControl() As Boolean
      Return (Me.d IsNot Nothing)
    End Function
    ''' <summary>
    ''' Clears only the field and leaves the property name as it is, unlike assigning d = Nothing.
    ''' </summary>
    Protected Sub ResetLinkControl()
      _LinkControl = Nothing
    End Sub

    ''' <summary>
    ''' 連携元のコントロールの内容となる表示プロパティのプロパティ名
    ''' </summary>
    <Category("Control"),
    Editor(GetType(Drawing.Design.LinkControlDisplayPropertyEditor), GetType(System.Drawing.Design.UITypeEditor))> _
    Public Property LinkControlDisplayProperty() As String
      Get
        Return _LinkControlDisplayProperty
      End Get
      Set(ByVal value As String)
        Select Case True
          ' Checked first, so the name can be cleared without a control.
          Case String.IsNullOrEmpty(value)
            '文字列がNullの時
            _LinkControlDisplayProperty = value

          ' Assigning a name while d is Nothing throws.
          Case Me.d Is Nothing
            Throw New ArgumentException("LinkControlプロパティがNullの為、プロパティは存在しません。" & _
                                        Environment.NewLine & "LinkControlプロパティを選択してください。")

          ' Accepted only if the shared helper finds the name among the public instance members of
          ' d; unknown names fall through and throw.
          Case ShareMethods.IsPropertyIsObjectMember(Me.d, value, PROPERTYNAME_BINDING_FLAGS)
            '子コントロールが選択されている時
            _LinkControlDisplayProperty = value


          Case Else
            '存在しない名称
            Throw New ArgumentException("引数の型は無効です。")
        End Select

      End Set
    End Property
    Private Function ShouldSerializeLinkControlDisplayProperty() As Boolean
      Return Not String.IsNullOrEmpty(_LinkControlDisplayProperty)
    End Function
    Protected Sub ResetLinkControlDisplayProperty()
      _LinkControlDisplayProperty = Nothing
    End Sub

    ''' <summary>
    ''' 連携元のコントロールLinkControlDisplayPropertyのプロパティへの値
    ''' </summary>
    <Category("Control")> _
    Public ReadOnly Property LinkValue() As String
      Get
        ' Returns Nothing when the link is incomplete, when d has no public instance property of
        ' that name, or when the property's value is Nothing. Otherwise it returns the value's
        ' ToString. For example, a TextBox d with property Text holding "A01" gives "A01".
        Dim retStr As String = Nothing

        If Me.IsLink Then
          '連携元コントロールのプロパティを取得
          Dim ValueMemberProp As Reflection.PropertyInfo = Me.d.GetType.GetProperty(Me.LinkControlDisplayProperty, Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
          If ValueMemberProp IsNot Nothing Then
            Dim propValue As Object = ValueMemberProp.GetValue(Me.d, Nothing)
            If propValue IsNot Nothing Then
              retStr = propValue.ToString
            End If
          End If
        End If

        Return retStr
      End Get
    End Property

    <Category("Source")> _
    Public Property ValueMember() As String
      '連携カラム
      Get
        Return _ValueMember
      End Get
      Set(ByVal value As String)
        _ValueMember = value
      End Set
    End Property
    Private Function ShouldSerializeValueMember() As Boolean
      Return Not String.IsNullOrEmpty(_ValueMember)
    End Function
    Protected Sub ResetValueMember()
      _ValueMember = String.Empty
    End Sub

#End Region

  End Class

End Namespace
