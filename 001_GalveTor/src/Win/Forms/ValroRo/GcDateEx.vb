' Extends the GrapeCity date editor with the same ReadOnly-to-drop-down link and help-text
' handling, here reaching AllowDrop on MyBase.DropDown without a cast. Both constructors run
' MyIntialize. While the link is on, ReadOnly, AllowDropDownLinkReadOnly and the DropDown getter
' each keep AllowDrop equal to Not ReadOnly. On focus entry, text from HelpMessage.CreateMessage
' goes into TargetControl. On leave that text is cleared unless TargetControl took the focus. The
' help strings and InputCheckProcess are stored for HelpMessage and IInputCheck readers.
Imports GrapeCity.Win.Editors
Imports GalveTor.Win.Forms.GsCheck

Namespace Win.Forms.ValroRo
<System.ComponentModel.LicenseProvider(GetType(System.ComponentModel.LicenseProvider))> _
Public Class GcDateEx
    Inherits GrapeCity.Win.Editors.GcDate
    Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl
    Implements GalveTor.Win.Forms.GsCheck.IInputCheck


    '本クラスに追加されているプロパティ
    Private _AllowDropDownLinkReadOnly As Boolean = True
    ''' <summary>
    ''' These start as empty strings, so HelpMessage reads never get Nothing from the getters before
    ''' a value is set.
    ''' </summary>
    Private _ExplaintText As String = String.Empty
    Private _ControlName As String = String.Empty
    Private _OverWriteLimitMessage As String = String.Empty
    Private _TargetControl As System.Windows.Forms.Control = Nothing
    ''' <summary>
    ''' The default IsNone agrees with the DefaultValue attribute, so an unchanged value is not
    ''' serialized.
    ''' </summary>
    Private _InputCheckProcess As GalveTor.Win.Forms.GsCheck.EnumCheckProcessType = EnumCheckProcessType.IsNone


    Public Sub New()
        MyBase.New()
        ' Both constructors go through MyIntialize, so setup added there runs whichever
        ' constructor the designer or code uses.
        Me.MyIntialize()

    End Sub
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
        Me.MyIntialize()
    End Sub

    Private Sub MyIntialize()

    End Sub

    ''' <summary>
    ''' ReadOnlyにDropDown.AllowDropDownを連動させるかどうかを指定します。
    ''' </summary>
    <System.ComponentModel.DefaultValue(True), _
    System.ComponentModel.Category("MyProperty"), _
    System.ComponentModel.Description("ReadOnlyにDropDown.AllowDropDownを連動させるかどうかを指定します。")> _
    Public Property AllowDropDownLinkReadOnly() As Boolean
        Get
            Return Me._AllowDropDownLinkReadOnly
        End Get
        Set(ByVal value As Boolean)
            ' Enabling the link applies it at once: ReadOnly True gives AllowDrop False. Disabling
            ' it leaves AllowDrop as it stands.
            If value = True Then
                'ベースDropDown指定されている場合はReadOnly必要なし。
                MyBase.DropDown.AllowDrop = Not Me.ReadOnly
            End If

            Me._AllowDropDownLinkReadOnly = value
        End Set
    End Property

    ''' <summary>
    ''' 範囲が自動生成される場合の際の範囲の説明文を返します。
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property AutoCreateLimitMessage() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.AutoCreateLimitMessage
        Get
            ' The range description comes from HelpMessage.GetScopeString, applied to this
            ' control.
            Return GalveTor.Win.Forms.GsHelp.HelpMessage.GetScopeString(Me)
        End Get
    End Property

    ''' <summary>
    ''' 入力内容の説明などを取得/設定します。
    ''' </summary>
    <System.ComponentModel.Editor(GetType(System.ComponentModel.Design.MultilineStringEditor), _
    GetType(System.Drawing.Design.UITypeEditor)), _
    System.ComponentModel.Category("MyPropertyHelp"), _
    System.ComponentModel.Description("入力内容の説明などを取得/設定します。"), _
    System.ComponentModel.DefaultValue("")> _
    Public Property ExplaintText() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.ExplaintText
        Get
            Return Me._ExplaintText
        End Get
        Set(ByVal Value As String)
            Me._ExplaintText = Value
        End Set
    End Property

    ''' <summary>
    ''' 項目の用途を表す名称を取得/設定します。
    ''' </summary>
    <System.ComponentModel.DefaultValue(""), _
    System.ComponentModel.Description("項目の用途を表す名称を取得/設定します。"), _
    System.ComponentModel.Category("MyPropertyHelp")> _
    Public Property ControlName() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.ItemName
        Get
            Return Me._ControlName
        End Get
        Set(ByVal Value As String)
            Me._ControlName = Value
        End Set
    End Property

    ''' <summary>
    ''' 何らかの制限を通知する為の文字列を取得/設定します。指定した場合自動生成される範囲より優先されます。
    ''' </summary>
    <System.ComponentModel.Editor(GetType(System.ComponentModel.Design.MultilineStringEditor), _
    GetType(System.Drawing.Design.UITypeEditor)), _
    System.ComponentModel.Category("MyPropertyHelp"), _
    System.ComponentModel.Description("何らかの制限を通知する為の文字列を取得/設定します。指定した場合自動生成される範囲より優先されます。"), _
    System.ComponentModel.DefaultValue("")> _
    Public Property OverWriteLimitMessage() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.OverWriteLimitMessage
        Get
            Return Me._OverWriteLimitMessage
        End Get
        Set(ByVal Value As String)
            Me._OverWriteLimitMessage = Value
        End Set
    End Property

    ''' <summary>
    ''' Satisfies IHelpMessageControl.Scope with no backing value: the getter returns Nothing and
    ''' the setter ignores its argument.
    ''' </summary>
    <System.ComponentModel.Browsable(False), _
    System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Overloads Property Scope() As ValueScope Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.Scope
        Get
            Return Nothing
        End Get
        Set(ByVal value As ValueScope)
        End Set
    End Property

    ''' <summary>
    ''' 生成したヘルプメッセージを実際に表示させるコントロールを取得/設定します。
    ''' </summary>
    <System.ComponentModel.Description("生成したヘルプメッセージを実際に表示させるコントロールを取得/設定します。"), _
    System.ComponentModel.Category("MyPropertyHelp")> _
    Public Property TargetControl() As System.Windows.Forms.Control Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.TargetControl
        Get
            Return Me._TargetControl
        End Get
        Set(ByVal Value As System.Windows.Forms.Control)
            Me._TargetControl = Value
        End Set
    End Property
    ''' <summary>
    ''' The designer writes TargetControl only when it is set; ResetTargetControl sets it back to
    ''' Nothing.
    ''' </summary>
    Private Function ShouldSerializeTargetControl() As Boolean
        If Me.TargetControl Is Nothing Then

            Return False
        End If
        Return True
    End Function
    Protected Sub ResetTargetControl()
        Me.TargetControl = Nothing
    End Sub

    ''' <summary>
    ''' Shadows the base ReadOnly by name. A caller typed as GcDate bypasses this setter, and with
    ''' it the AllowDrop update.
    ''' </summary>
    Public Overloads Property [ReadOnly]() As Boolean
        Get
            Return MyBase.ReadOnly
        End Get
        Set(ByVal value As Boolean)
            MyBase.ReadOnly = value
            'ベースDropDown指定されている場合はReadOnly必要なし。
            If (Me.AllowDropDownLinkReadOnly = True) Then
                ' Uses the base value read back after the assignment. For example, ReadOnly False
                ' with the link on reopens the drop-down.
                MyBase.DropDown.AllowDrop = Not MyBase.ReadOnly
            End If
        End Set
    End Property


    ''' <summary>
    ''' GrapeCityの場合はデフォルトDropDownが前提の為ReadOnlyと連携設定時に不都合が生じる
    ''' </summary>
    Public Overloads ReadOnly Property [DropDown]() As GrapeCity.Win.Editors.DropDown
        Get
            ' Only closes the drop-down. When ReadOnly is True but AllowDrop is still True,
            ' AllowDrop becomes False. A closed drop-down is never reopened here.
            If Me.AllowDropDownLinkReadOnly Then
                If MyBase.DropDown.AllowDrop Then
                    If Me.ReadOnly = MyBase.DropDown.AllowDrop Then
                        MyBase.DropDown.AllowDrop = Not Me.ReadOnly
                    End If
                End If
            End If
            Return MyBase.DropDown
        End Get
    End Property

    Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
        Try
            If Me.TargetControl IsNot Nothing Then
                ' Filling TargetControl before base OnEnter means Enter subscribers already see
                ' the new message.
                Me.TargetControl.Text = GalveTor.Win.Forms.GsHelp.HelpMessage.CreateMessage(Me)
            End If

        Catch ex As Exception
            Throw
        End Try
        MyBase.OnEnter(e)
    End Sub

    Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
        Try
            If Me.TargetControl IsNot Nothing Then
                ' If the user moved into the help target itself, the text stays and
                ' HelpMessage.TargetControl_Leave is attached once. Remove-then-add prevents
                ' duplicate subscriptions.
                If Me.TargetControl.Focused Then
                    RemoveHandler Me.TargetControl.Leave, AddressOf GalveTor.Win.Forms.GsHelp.HelpMessage.TargetControl_Leave
                    AddHandler Me.TargetControl.Leave, AddressOf GalveTor.Win.Forms.GsHelp.HelpMessage.TargetControl_Leave
                Else
                    ' Any other focus change clears the help target's text.
                    Me.TargetControl.Text = String.Empty
                End If
            End If

        Catch ex As Exception
            Throw
        End Try
        MyBase.OnLeave(e)
    End Sub

    ''' <summary>
    ''' 入力値チェックの実行タイプを取得/設定します。
    ''' </summary>
    <System.ComponentModel.Description("入力値チェックの実行タイプを取得/設定します。"), _
    System.ComponentModel.Category("MyPropertyInputCheck"), _
    System.ComponentModel.DefaultValue(EnumCheckProcessType.IsNone)> _
    Public Property InputCheckProcess() As EnumCheckProcessType Implements GsCheck.IInputCheck.InputCheckProcess
        Get
            Return _InputCheckProcess
        End Get
        Set(ByVal value As EnumCheckProcessType)
            ' Only stored here; the IInputCheck consumer decides what each mode triggers.
            _InputCheckProcess = value
        End Set
    End Property

End Class

End Namespace
