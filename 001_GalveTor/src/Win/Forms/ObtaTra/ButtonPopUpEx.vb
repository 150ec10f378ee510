' A button bound to a popup Form. Setting PopUpForm subscribes to that form's Shown and
' FormClosing events. When the form closes with OK or Yes, reflection reads the form property
' named by PopUpValueMember into PopUpValue. It also reads the property named by
' PopUpDisplayMember and writes it into the PopUpChildControl property named by
' PopUpChildControlDisplayProperty. Names are accepted only if they appear in the lists built by
' ShareMethods.GetDesignationTypeProperty. The form events are then forwarded as PopUpFormShown
' and PopUpFormClosing.
Imports System.Reflection
Imports System.ComponentModel
Imports GalveTor.Share

Namespace Win.Forms.ObtaTra
<ToolboxItem(True)> _
Public Class ButtonPopUpEx
    Inherits ButtonExBase

#Region "定数"

    Private Const CHILD_CONTROL_DEFAULT_PROPERTY As String = "Tag"
    ''' <summary>
    ''' Restricts both the candidate lists and the name check to public instance properties.
    ''' </summary>
    Friend Const PROPERTYNAME_BINDING_FLAGS As BindingFlags = BindingFlags.Public Or BindingFlags.Instance

#End Region

#Region "内部定数"

    ''' <summary>
    ''' Passed as the type filter whenever candidate property names are collected from the popup
    ''' form or the child control.
    ''' </summary>
    Friend ReadOnly DisplayPropertyTypes() As Type = {GetType(String), GetType(Object)}

#End Region

#Region "イベント"

    ''' <summary>
    ''' ポップアップフォーム表示時の通知を行います
    ''' </summary>
    Public Event PopUpFormShown As PopUpFormShownEventHandler
    Public Delegate Sub PopUpFormShownEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' ポップアップフォーム終了時の通知を行います
    ''' </summary>
    Public Event PopUpFormClosing As PopUpFormClosingEventHandler
    Public Delegate Sub PopUpFormClosingEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

#End Region

#Region "自己定義"

    Private _PopUpForm As Form = Nothing
    Private _PopUpValueMember As String = String.Empty
    Private _PopUpDisplayMember As String = String.Empty
    Private _PopUpValue As Object = Nothing
    Private _PopUpChildControl As Control = Nothing
    Private _PopUpChildControlDisplayProperty As String = String.Empty

#End Region

#Region "フォーム参照プロパティ"

    ''' <summary>
    ''' 開くフォームを設定します。
    ''' </summary>
    <Category("ポップアップフォーム")> _
    <Browsable(False)> _
    Public Property PopUpForm() As Form
        Get
            Return _PopUpForm
        End Get
        Set(value As Form)
            ' Unhooking before reassigning stops a replaced form from driving this button. It also
            ' keeps a single subscription when the same form is assigned again.
            If _PopUpForm IsNot Nothing Then
                RemoveHandler _PopUpForm.Shown, AddressOf OnPopUpShown
                RemoveHandler _PopUpForm.FormClosing, AddressOf OnPopUpClosing
            End If
            _PopUpForm = value
            If _PopUpForm IsNot Nothing Then
                AddHandler _PopUpForm.Shown, AddressOf OnPopUpShown
                AddHandler _PopUpForm.FormClosing, AddressOf OnPopUpClosing
            End If
        End Set
    End Property

#End Region

#Region "プロパティ"


    ''' <summary>
    ''' PopUpChildControlDisplayPropertyに設定可能なプロパティ一覧を取得します
    ''' ※設定されたPopUpChildControl配下の指定された型のpublic setterを有するプロパティが対象
    ''' </summary>
    <Browsable(False)> _
    Friend ReadOnly Property ChildControlPropertyNames() As List(Of String)
        Get
            Dim propertyNames As List(Of String) = Nothing
            ' Rebuilt from the current child control on every read; an empty result is returned as
            ' Nothing rather than an empty list.
            propertyNames = ShareMethods.GetDesignationTypeProperty(Me.PopUpChildControl, DisplayPropertyTypes, PROPERTYNAME_BINDING_FLAGS)
            If propertyNames.Count = 0 Then Return Nothing
            Return propertyNames
        End Get
    End Property

    ''' <summary>
    ''' PopUpDisplayMemberに設定可能なプロパティ一覧を取得します
    ''' </summary>
    <Browsable(False)> _
    Friend ReadOnly Property PopUpPropertyNames() As List(Of String)
        Get
            Dim propertyNames As List(Of String) = Nothing
            If PopUpForm IsNot Nothing Then
                propertyNames = ShareMethods.GetDesignationTypeProperty(Me.PopUpForm, DisplayPropertyTypes, PROPERTYNAME_BINDING_FLAGS)
            End If
            If propertyNames.Count = 0 Then Return Nothing
            Return propertyNames
        End Get
    End Property

    ''' <summary>
    ''' PopUpFormのプロパティ名を取得、設定します
    ''' </summary>
    <Category("ポップアップフォーム") _
    , Description("「PopUpValue」に設定されるポップアップフォームのプロパティ名を取得、設定します。")> _
    Public Property PopUpValueMember() As String
        Get
            Return _PopUpValueMember
        End Get
        Set(value As String)
            _PopUpValueMember = value
        End Set
    End Property

    ''' <summary>
    ''' PopUpFormのプロパティ名を取得、設定します
    ''' </summary>
    <Category("ポップアップフォーム") _
    , Description("PopUpChildControl」の指定された「PopUpChildControlDisplayProperty」に設定されるポップアップフォームのプロパティ名を取得、設定します。")> _
    Public Property PopUpDisplayMember() As String
        Get
            Return _PopUpDisplayMember
        End Get
        Set(value As String)
            _PopUpDisplayMember = value
        End Set
    End Property

    ''' <summary>
    ''' PopUpForm.PopUpValueメンバの値を取得、設定します
    ''' ※ポップアップフォームの設定時にその戻り値を設定しておけば、自動的に値が戻ります(オートバインディング)
    ''' </summary>
    <Description("コントロールに関連づけられた値です。ポップアップフォームからの戻り値も設定されます。"), Category("ポップアップフォーム")> _
    Public Property PopUpValue() As Object
        Get
            Return _PopUpValue
        End Get
        Set(value As Object)
            _PopUpValue = value
        End Set
    End Property


    ''' <summary>
    ''' ポップアップフォームの戻り値 PopUpFormに連動設定するコントロールを取得または設定します
    ''' </summary>
    <Category("ポップアップフォーム") _
    , Description("ポップアップフォームの戻り値で連動させたいコントロールを設定、取得できます。")> _
    Public Property PopUpChildControl() As Control
        Get
            Return _PopUpChildControl
        End Get
        Set(value As Control)
            ' Select Case True takes the first branch that holds. Setting Nothing or a different
            ' control clears the display property name, because it may not exist on the new
            ' control. Assigning the same control again keeps it.
            Select Case True
                '値がNullならば、ShouldSerializePopUpChildControlの値はFalse
                Case value Is Nothing
                    _PopUpChildControl = value
                    'PopUpChildControlがnullになるときはPopUpChildControlDisplayPropertyもnullになるべき
                    ResetChildControlDisplayProperty()
                    '値がNullでなく設定しようとしているオブジェクトが既に設定されているものと異なるならばtrue
                Case _PopUpChildControl IsNot value
                    _PopUpChildControl = value
                    ResetChildControlDisplayProperty()
                Case Else
                    _PopUpChildControl = value
            End Select
        End Set
    End Property

    Private Function ShouldSerializePopUpChildControl() As Boolean
        Return Not _PopUpChildControl Is Nothing
    End Function

    ''' <summary>
    ''' Writes the field directly rather than through the setter, so
    ''' PopUpChildControlDisplayProperty is left as it was.
    ''' </summary>
    Protected Sub ResetPopUpChildControl()
        _PopUpChildControl = Nothing
    End Sub

    ''' <summary>
    ''' 設定したPopUpChildControlコントロールの設定対象プロパティ名を取得または設定します
    ''' ※取得は設定されている値をそのまま返し、設定時はその内容がPopUpChildControlに存在するかのcheckを行い問題無ければ設定します。
    ''' ※checkを通ればユーザによる設定の誤りによるエラーは起き得ないと考えられます。
    ''' </summary>
    <Category("ポップアップフォーム") _
    , Editor(GetType(GalveTor.Drawing.Design.ChildControlDisplayPropertyEditor), GetType(System.Drawing.Design.UITypeEditor))> _
    Public Property PopUpChildControlDisplayProperty() As String
        Get
            Return _PopUpChildControlDisplayProperty
        End Get
        Set(value As String)

            ' Nothing or empty is stored without any check, which is how the name is cleared.
            If String.IsNullOrEmpty(value) Then
                _PopUpChildControlDisplayProperty = value
                Exit Property

            ElseIf PopUpChildControl Is Nothing Then
                Throw New ArgumentException("PopUpChildControlプロパティがNullの為、プロパティは存在しません。" & Environment.NewLine & _
                                            "PopUpChildControlプロパティを選択してください。")
            End If

            '値の存在チェック。設定者によるエラーを防ぐ為。
            Select Case True
                '第一引数に指定されたインスタンスに指定された名称のプロパティが存在すればTrue
                Case ShareMethods.IsPropertyIsObjectMember( _
                     (PopUpChildControl), _
                     value, _
                     PROPERTYNAME_BINDING_FLAGS)

                    '設定可能ならば
                    _PopUpChildControlDisplayProperty = value

                Case Else

                    Throw New ArgumentException("引数の型は無効です。")

            End Select
        End Set
    End Property

    Private Function ShouldSerializeChildControlDisplayProperty() As Boolean
        Return Not String.IsNullOrEmpty(_PopUpChildControlDisplayProperty)
    End Function

    Protected Sub ResetChildControlDisplayProperty()
        ' Resets to Nothing, not String.Empty, so the getter returns Nothing afterwards.
        _PopUpChildControlDisplayProperty = Nothing
    End Sub

#End Region

#Region "メソッド"

    ''' <summary>
    ''' The handler is attached to the popup's Shown event, so sender is the popup form, not this
    ''' button.
    ''' </summary>
    Protected Overridable Sub OnPopUpShown(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent PopUpFormShown(sender, e)
    End Sub

    Protected Overridable Sub OnPopUpClosing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim T As Type = Nothing
        Dim member As PropertyInfo = Nothing
        Dim srcText As Object = Nothing

        ' Any other result (Cancel, No, None) leaves PopUpValue unchanged and srcText as Nothing.
        If PopUpForm.DialogResult = DialogResult.OK OrElse PopUpForm.DialogResult = DialogResult.Yes Then
            T = PopUpForm.GetType
            ' The name must appear in the candidate list before Type.GetProperty looks it up; the
            ' value is read with no index arguments.
            If PopUpPropertyNames.Contains(PopUpValueMember) Then
                ''"PopUpValueMember"に指定された名称のプロパティを取得
                member = T.GetProperty(PopUpValueMember)

                ''値が取得できていれば代入
                If member IsNot Nothing Then _PopUpValue = member.GetValue(PopUpForm, Nothing)
            End If

            If PopUpPropertyNames.Contains(PopUpDisplayMember) Then
                ''"PopUpDisplayMember"に指定された名称のプロパティを取得
                member = T.GetProperty(PopUpDisplayMember)
                ''値が取得できていれば値を保持
                If member IsNot Nothing Then
                    srcText = member.GetValue(PopUpForm, Nothing)
                End If
            End If

        End If

        ' This block runs only for OK or Yes and only when a child control is set, and writes
        ' srcText into the child control's chosen property.
        If PopUpChildControl IsNot Nothing AndAlso (PopUpForm.DialogResult = DialogResult.OK OrElse PopUpForm.DialogResult = DialogResult.Yes) _
            AndAlso ChildControlPropertyNames.Contains(PopUpChildControlDisplayProperty) Then
            ' If PopUpDisplayMember was not a valid candidate, srcText is still Nothing at this
            ' point, and Nothing is written into the child control's property.
            T = PopUpChildControl.GetType
            ''"PopUpChildControlDisplayProperty"に指定された名称のプロパティを取得
            member = T.GetProperty(PopUpChildControlDisplayProperty)

            ''値が取得できていれば値を代入
            If member IsNot Nothing Then
                member.SetValue(PopUpChildControl, srcText, Nothing)
            End If
        End If

        ' Forwarded after the transfer, so subscribers already see the new PopUpValue and child
        ' value. Setting e.Cancel keeps the form open, but the transfer has already happened.
        RaiseEvent PopUpFormClosing(sender, e)
    End Sub

#End Region

End Class
End Namespace
