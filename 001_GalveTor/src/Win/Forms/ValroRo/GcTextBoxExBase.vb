' Extends the base GcTextBox so that its side buttons report through this control's own Inner
' events, supplies help-message text to a separate display control, and ties side-button Enabled
' to ReadOnly. Each constructor uses reflection to attach a handler to the SideButtons
' collection's non-public CollectionChanged event. On Add that handler wires the button's Click,
' MouseDown and MouseUp events, plus SpinUp and SpinDown for spin buttons, and on Remove it
' unwires them. The relay handlers wrap the originating button in SideButtonBaseEventArgs or
' SideButtonBaseMouseEventArgs and raise the matching Inner event with the text box as sender.
' OnEnter writes the generated help message into TargetControl, and OnLeave clears it unless focus
' has moved into TargetControl.
Option Strict On
Option Explicit On
Imports System.ComponentModel

Namespace Win.Forms.ValroRo

    ''' <summary>
    ''' GrapeCity.Win.Editors.GcTextBox 専用
    ''' ( LinkedMultiRowEx 内で利用可能となるGcTextBoxについては、TextBoxExクラスで実装する )
    ''' </summary>
    <ToolboxItem(False)>
    Public Class GcTextBoxExBase
        Inherits GrapeCity.Win.Editors.GcTextBox
        Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl, GalveTor.Win.Forms.GsCheck.IInputCheck

        '-----------------------------------------------------------------------
        'SideButtonBase Event
        '-----------------------------------------------------------------------
        ''' <summary>
        ''' SideButtonsに登録されているSideButtonBaseがクリックされた場合に発生します。
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        <Description("SideButtonsに登録されているSideButtonBaseがクリックされた場合に発生します。")>
        <Category("MyEvent")>
        Public Event InnerSideButtonBaseClick(ByVal sender As Object, ByVal e As GalveTor.Win.Forms.ValroRo.SideButtonBaseEventArgs)
        ''' <summary>
        ''' SideButtonsに登録されているSideButtonBaseからマウスボタンが離された場合に発生します。
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        <Description("SideButtonsに登録されているSideButtonBaseからマウスボタンが離された場合に発生します。")>
        <Category("MyEvent")>
        Public Event InnerSideButtonBaseMouseUp(ByVal sender As Object, ByVal e As GalveTor.Win.Forms.ValroRo.SideButtonBaseMouseEventArgs)
        ''' <summary>
        ''' SideButtonsに登録されているSideButtonBaseがマウスボタンで押された場合に発生します。
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        <Description("SideButtonsに登録されているSideButtonBaseがマウスボタンで押された場合に発生します。")>
        <Category("MyEvent")>
        Public Event InnerSideButtonBaseMouseDown(ByVal sender As Object, ByVal e As GalveTor.Win.Forms.ValroRo.SideButtonBaseMouseEventArgs)
        '-----------------------------------------------------------------------
        'SpinButton Event
        '-----------------------------------------------------------------------
        ''' <summary>
        ''' SideButtonsに登録されているSpinButtonの上矢印が押された場合に発生します。
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        <Description("SideButtonsに登録されているSpinButtonの上矢印が押された場合に発生します。")>
        <Category("MyEvent")>
        Public Event InnerSpinButtonSpinUp(ByVal sender As Object, ByVal e As GalveTor.Win.Forms.ValroRo.SideButtonBaseEventArgs)
        ''' <summary>
        ''' SideButtonsに登録されているSpinButtonの下矢印が押された場合に発生します。
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        <Description("SideButtonsに登録されているSpinButtonの下矢印が押された場合に発生します。")>
        <Category("MyEvent")>
        Public Event InnerSpinButtonSpinDown(ByVal sender As Object, ByVal e As GalveTor.Win.Forms.ValroRo.SideButtonBaseEventArgs)

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <remarks></remarks>
        Protected Friend Sub New()
            ' The base constructor runs first so that SideButtons exists before the collection
            ' handler is attached.
            MyBase.New()
            Call InitializeCustomEvent()
        End Sub
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <remarks></remarks>
        Protected Friend Sub New(ByVal container As System.ComponentModel.IContainer)
            ' The container overload keeps the same order: base construction first, then the
            ' collection hook.
            MyBase.New(CType(container, System.ComponentModel.IContainer))
            Call InitializeCustomEvent()
        End Sub
        ''' <summary>
        ''' 各種イベントの登録
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub InitializeCustomEvent()
            ' Exceptions from the reflection calls are rethrown unchanged, so a failed hook makes
            ' construction fail.
            Try
                ' With no SideButtons collection there is nothing to observe, and no button events
                ' are relayed.
                If (Not Me.SideButtons Is Nothing) Then
                    ' Instance Or NonPublic serves both lookups, because the collection's
                    ' CollectionChanged event is not public and SideButtonCollectionHandler is
                    ' Private. The collection type must declare that event; otherwise GetEvent
                    ' returns Nothing and a later statement throws.
                    Dim methodInf As System.Reflection.BindingFlags = System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic
                    '[SideButtonCollection]
                    'CollectionChanged イベントを格納する[EventInfo] 
                    Dim eventInf As System.Reflection.EventInfo = Me.SideButtons.GetType().GetEvent("CollectionChanged", methodInf)
                    '[SideButtonCollection]
                    'CollectionChanged (BindingList)より取得した[EventInfo]から
                    'イベント名を抽出し、あらかじめ定義しておいた(移譲先の)メソッドをバインドする
                    Dim d As System.Delegate = System.Delegate.CreateDelegate(eventInf.EventHandlerType, Me, GetType(GcTextBoxExBase).GetMethod("SideButtonCollectionHandler", methodInf))
                    '[SideButtonCollection]
                    'CollectionChanged に登録する
                    Dim addHandler_SideButtonBaseCollection As System.Reflection.MethodInfo = eventInf.GetAddMethod(True)
                    ' GetAddMethod(True) returns the event's non-public add accessor. Invoking it
                    ' on SideButtons with a delegate bound to Me has the effect AddHandler would
                    ' have; the delegate's (Object, CollectionChangeEventArgs) signature matches
                    ' the handler.
                    addHandler_SideButtonBaseCollection.Invoke(Me.SideButtons, New Object() {d})
                End If
            Catch ex As Exception
                Throw
            End Try
        End Sub
        '-----------------------------------------------------------------------
        'Properties
        '-----------------------------------------------------------------------
        Private _AllowSideButtonLinkReadOnly As Boolean = True
        ''' <summary>
        ''' ReadOnlyにSideButtons.Enabled（SideButtonBase）を連動させるかどうかを設定します。
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <Category("MyProperty")>
        <DefaultValue(True)>
        <Description("ReadOnlyにSideButtons.Enabledを連動させるかどうかを指定します。")>
        Public Property AllowSideButtonLinkReadOnly As Boolean
            Get
                Return Me._AllowSideButtonLinkReadOnly
            End Get
            Set(ByVal value As Boolean)
                ' Turning linking on applies the current state at once, so with ReadOnly = True
                ' every side button is disabled; turning it off leaves each button's Enabled as it
                ' was.
                If (value) Then
                    Call SideButtonsEnabledChange(Not Me.ReadOnly)
                End If
                ' The flag is stored after the sync, and OnReadOnlyChanged reads it for all later
                ' changes.
                Me._AllowSideButtonLinkReadOnly = value
            End Set
        End Property
        '---------------------------------------------------------------------------------------------
        'Scope Property(非表示・廃止)
        ''' <summary>
        ''' 文字列を表示する（非表示・廃止）
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <Browsable(False)>
        Public ReadOnly Property AutoCreateLimitMessage() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.AutoCreateLimitMessage
            Get
                ' Computed on every read by GsHelp.HelpMessage.GetScopeString from this control,
                ' so it has no backing field; Browsable(False) hides it from the property grid.
                Return GsHelp.HelpMessage.GetScopeString(Me)
            End Get
        End Property

#Region "メッセージ・ヘルプ・説明について"
#Region "Explaint"
        ''' <summary>
        ''' Explanation text exposed through the help-message interface; it starts empty to match
        ''' DefaultValue("").
        ''' </summary>
        Private _ExplaintText As String = String.Empty
        ''' <summary>
        ''' 入力内容の説明などを取得/設定します。
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <Category("MyPropertyHelp")>
        <DefaultValue("")>
        <Description("入力内容の説明などを取得/設定します。")>
        <Editor(GetType(ComponentModel.Design.MultilineStringEditor), GetType(System.Drawing.Design.UITypeEditor))>
        Public Property ExplaintText() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.ExplaintText
            Get
                Return Me._ExplaintText
            End Get
            Set(ByVal value As String)
                Me._ExplaintText = value
            End Set
        End Property
#End Region
#Region "ControlName"
        ''' <summary>
        ''' Backing field for ControlName, which fulfils the interface's ItemName member under a
        ''' different name.
        ''' </summary>
        Private _ControlName As String = String.Empty
        ''' <summary>
        ''' 項目の用途を表す名称を取得/設定します。
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <Category("MyPropertyHelp")>
        <DefaultValue("")>
        <Description("項目の用途を表す名称を取得/設定します。")>
        Public Property ControlName() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.ItemName
            Get
                Return Me._ControlName
            End Get
            Set(ByVal value As String)
                Me._ControlName = value
            End Set
        End Property
#End Region
#Region "OverWriteMessage"
        ''' <summary>
        ''' Only stored here; this class never compares it with AutoCreateLimitMessage.
        ''' </summary>
        Private _OverWriteLimitMessage As String = String.Empty
        ''' <summary>
        ''' 何らかの制限を通知する為の文字列を取得/設定します。
        ''' ※指定した場合自動生成される範囲より優先されます。
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <Category("MyPropertyHelp")>
        <DefaultValue("")>
        <Description("何らかの制限を通知する為の文字列を取得/設定します。指定した場合自動生成される範囲より優先されます。")>
        <Editor(GetType(ComponentModel.Design.MultilineStringEditor), GetType(System.Drawing.Design.UITypeEditor))>
        Public Property OverWriteLimitMessage() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.OverWriteLimitMessage
            Get
                Return Me._OverWriteLimitMessage
            End Get
            Set(ByVal value As String)
                Me._OverWriteLimitMessage = value
            End Set
        End Property
#End Region
#Region "Not Use"
        ''' <summary>
        ''' ※未来利用
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <Browsable(False)>
        <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Public Property Scope As ValueScope Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.Scope
            Get
                ' Scope keeps no state: the getter returns Nothing and the setter discards its
                ' value.
                Return Nothing
            End Get
            Set(ByVal value As ValueScope)

            End Set
        End Property ' ※未来利用
#End Region
#Region "TargetControl"
        ''' <summary>
        ''' The control whose Text receives the help message on Enter and is cleared on Leave; when
        ''' it is Nothing, both steps are skipped.
        ''' </summary>
        Private _TargetControl As Control = Nothing
        ''' <summary>
        ''' 生成したヘルプメッセージを実際に表示させるコントロールを取得/設定します。
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <Category("MyPropertyHelp")>
        <Description("生成したヘルプメッセージを実際に表示させるコントロールを取得/設定します。")>
        Public Property TargetControl As Control Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.TargetControl
            Get
                Return Me._TargetControl
            End Get
            Set(ByVal value As Control)
                Me._TargetControl = value
            End Set
        End Property
        ''' <summary>
        ''' Designer convention: with the ShouldSerialize prefix, the designer writes TargetControl
        ''' into generated code only when a control is assigned, since no DefaultValue attribute
        ''' covers a control reference.
        ''' </summary>
        Private Function ShouldSerializeTargetControl() As Boolean
            Return (Not Me.TargetControl Is Nothing)
        End Function
        ''' <summary>
        ''' Designer convention: the Reset prefix backs the property grid's Reset command, which
        ''' returns TargetControl to Nothing.
        ''' </summary>
        Protected Sub ResetTargetControl()
            Me.TargetControl = Nothing
        End Sub
#End Region
#End Region
        '-----------------------------------------------------------------------
        'Overrides Methods
        '-----------------------------------------------------------------------
        Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)

            Try
                If (Not Me.TargetControl Is Nothing) Then
                    ' Text is set before MyBase.OnEnter raises Enter, so Enter handlers already
                    ' see the message.
                    Me.TargetControl.Text = GalveTor.Win.Forms.GsHelp.HelpMessage.CreateMessage(Me)
                End If
            Catch
                Throw
            End Try
            MyBase.OnEnter(e)

        End Sub
        Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)

            Try
                If (Not Me.TargetControl Is Nothing) Then
                    ' Focused means focus has moved into TargetControl itself; its text is kept,
                    ' and HelpMessage.TargetControl_Leave is attached to its Leave event instead.
                    If (Me.TargetControl.Focused) Then
                        ' Removing before adding keeps one subscription, however often this
                        ' control loses focus to TargetControl.
                        RemoveHandler Me.TargetControl.Leave, AddressOf GsHelp.HelpMessage.TargetControl_Leave
                        AddHandler Me.TargetControl.Leave, AddressOf GalveTor.Win.Forms.GsHelp.HelpMessage.TargetControl_Leave
                    Else
                        ' Focus went elsewhere, so the help text is cleared.
                        Me.TargetControl.Text = String.Empty
                    End If
                End If
            Catch
                Throw
            End Try
            ' Base OnLeave raises Leave only after the help text has been handled.
            MyBase.OnLeave(e)

        End Sub
        Protected Overrides Sub OnReadOnlyChanged(ByVal e As System.EventArgs)
            ' The base call raises ReadOnlyChanged before the buttons are updated.
            MyBase.OnReadOnlyChanged(e)
            If (Me.AllowSideButtonLinkReadOnly) Then
                ' With linking on, Enabled becomes the inverse of ReadOnly: ReadOnly True disables
                ' every side button, and False enables them.
                Call SideButtonsEnabledChange(Not Me.ReadOnly)
            End If
        End Sub
        '-----------------------------------------------------------------------
        'Handlers
        '-----------------------------------------------------------------------
        ''' <summary>
        ''' [SideButtonCollection]
        ''' CollectionChanged イベントを受ける (Add,Remove のみ)
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub SideButtonCollectionHandler(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
            ' Only Add and Remove are handled; Refresh is ignored and leaves the existing button
            ' subscriptions as they are.
            Select Case e.Action
                Case System.ComponentModel.CollectionChangeAction.Add
                    ' e.Element must be a SideButtonBase, otherwise CType throws
                    ' InvalidCastException.
                    Dim _sidebutton As GrapeCity.Win.Editors.SideButtonBase = CType(e.Element, GrapeCity.Win.Editors.SideButtonBase)
                    ' True wires the new button's events to the relay handlers.
                    Call SideButtonsEventHandler(True, _sidebutton)
                    Exit Select
                Case System.ComponentModel.CollectionChangeAction.Remove
                    Dim _sidebutton As GrapeCity.Win.Editors.SideButtonBase = CType(e.Element, GrapeCity.Win.Editors.SideButtonBase)
                    ' False only unwires, so a removed button no longer raises this control's
                    ' events.
                    Call SideButtonsEventHandler(False, _sidebutton)
                    Exit Select
            End Select
        End Sub
        '-----------------------------------------------------------------------
        'SideButtons [Handlers]
        '-----------------------------------------------------------------------
        ''' <summary>
        ''' GrapeCity.Win.Editor.SideButtonでは [Click, MouseDown, MouseUpイベント] 
        ''' SpinButtonでは追加で [SpinUp, SpinDown イベント]が使用可能
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub SideButtonBase_Click(ByVal sender As Object, ByVal e As EventArgs)
            ' The button arrives as sender; it moves into the event args, and the text box becomes
            ' the sender of InnerSideButtonBaseClick.
            Dim senderEx As GrapeCity.Win.Editors.SideButtonBase = CType(sender, GrapeCity.Win.Editors.SideButtonBase)
            Dim eX As New GalveTor.Win.Forms.ValroRo.SideButtonBaseEventArgs(senderEx)
            RaiseEvent InnerSideButtonBaseClick(Me, eX)
        End Sub
        ''' <summary>
        ''' GrapeCity.Win.Editor.SideButtonでは [Click, MouseDown, MouseUpイベント] 
        ''' SpinButtonでは追加で [SpinUp, SpinDown イベント]が使用可能
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub SideButtonBase_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
            Dim senderEx As GrapeCity.Win.Editors.SideButtonBase = CType(sender, GrapeCity.Win.Editors.SideButtonBase)
            ' Button, Clicks, X, Y and Delta are copied from the original mouse args, with the
            ' button added as the last argument.
            Dim eX As New GalveTor.Win.Forms.ValroRo.SideButtonBaseMouseEventArgs(e.Button, e.Clicks, e.X, e.Y, e.Delta, senderEx)
            RaiseEvent InnerSideButtonBaseMouseUp(Me, eX)
        End Sub
        ''' <summary>
        ''' GrapeCity.Win.Editor.SideButtonでは [Click, MouseDown, MouseUpイベント] 
        ''' SpinButtonでは追加で [SpinUp, SpinDown イベント]が使用可能
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub SideButtonBase_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
            Dim senderEx As GrapeCity.Win.Editors.SideButtonBase = CType(sender, GrapeCity.Win.Editors.SideButtonBase)
            ' Same copy as in MouseUp, raised as InnerSideButtonBaseMouseDown.
            Dim eX As New GalveTor.Win.Forms.ValroRo.SideButtonBaseMouseEventArgs(e.Button, e.Clicks, e.X, e.Y, e.Delta, senderEx)
            RaiseEvent InnerSideButtonBaseMouseDown(Me, eX)
        End Sub
        ''' <summary>
        ''' GrapeCity.Win.Editor.SideButtonでは [Click, MouseDown, MouseUpイベント] 
        ''' SpinButtonでは追加で [SpinUp, SpinDown イベント]が使用可能
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub SpinButtonSpinUp(ByVal sender As Object, ByVal e As EventArgs)
            Dim senderEx As GrapeCity.Win.Editors.SideButtonBase = Nothing
            ' A SpinButton sender is used directly. Any other sender is treated as a spin button's
            ' inner part and mapped back by GetCurrentSpinButton; when no spin button owns it, the
            ' args carry Nothing.
            If (TypeOf sender Is GrapeCity.Win.Editors.SpinButton) Then
                senderEx = CType(sender, GrapeCity.Win.Editors.SpinButton)
            Else
                senderEx = Me.GetCurrentSpinButton(sender)
            End If
            Dim eX As New GalveTor.Win.Forms.ValroRo.SideButtonBaseEventArgs(senderEx)
            RaiseEvent InnerSpinButtonSpinUp(Me, eX)
        End Sub
        ''' <summary>
        ''' GrapeCity.Win.Editor.SideButtonでは [Click, MouseDown, MouseUpイベント] 
        ''' SpinButtonでは追加で [SpinUp, SpinDown イベント]が使用可能
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub SpinButtonSpinDown(ByVal sender As Object, ByVal e As EventArgs)
            Dim senderEx As GrapeCity.Win.Editors.SideButtonBase = Nothing
            ' Same sender resolution as in SpinButtonSpinUp.
            If (TypeOf sender Is GrapeCity.Win.Editors.SpinButton) Then
                senderEx = CType(sender, GrapeCity.Win.Editors.SpinButton)
            Else
                senderEx = Me.GetCurrentSpinButton(sender)
            End If

            Dim eX As New GalveTor.Win.Forms.ValroRo.SideButtonBaseEventArgs(senderEx)
            RaiseEvent InnerSpinButtonSpinDown(Me, eX)
        End Sub

        '-----------------------------------------------------------------------
        'Common Method
        '-----------------------------------------------------------------------
        ''' <summary>
        ''' SideButtons要素が追加された場合に各自登録を行う
        ''' </summary>
        ''' <param name="pAdd">Add = True, Remove = False</param>
        ''' <param name="pButton"></param>
        ''' <remarks></remarks>
        Private Sub SideButtonsEventHandler(ByVal pAdd As Boolean, ByVal pButton As GrapeCity.Win.Editors.SideButtonBase)
            ' All relay handlers are removed first, so an Add for a button that is already wired
            ' does not raise events twice, and a Remove needs no further step.
            RemoveHandler pButton.Click, AddressOf SideButtonBase_Click
            RemoveHandler pButton.MouseDown, AddressOf SideButtonBase_MouseDown
            RemoveHandler pButton.MouseUp, AddressOf SideButtonBase_MouseUp
            ' Select Case True with a single Case acts as an If: only SpinButton instances have
            ' SpinUp and SpinDown to detach.
            Select Case True
                Case TypeOf pButton Is GrapeCity.Win.Editors.SpinButton
                    Dim spin As GrapeCity.Win.Editors.SpinButton = CType(pButton, GrapeCity.Win.Editors.SpinButton)
                    RemoveHandler spin.SpinDown, AddressOf SpinButtonSpinDown
                    RemoveHandler spin.SpinUp, AddressOf SpinButtonSpinUp
            End Select

            ' Adding back after the removal leaves exactly one subscription per event.
            If (pAdd) Then
                AddHandler pButton.Click, AddressOf SideButtonBase_Click
                AddHandler pButton.MouseDown, AddressOf SideButtonBase_MouseDown
                AddHandler pButton.MouseUp, AddressOf SideButtonBase_MouseUp
                Select Case True
                    Case TypeOf pButton Is GrapeCity.Win.Editors.SpinButton
                        Dim spin As GrapeCity.Win.Editors.SpinButton = CType(pButton, GrapeCity.Win.Editors.SpinButton)
                        AddHandler spin.SpinDown, AddressOf SpinButtonSpinDown
                        AddHandler spin.SpinUp, AddressOf SpinButtonSpinUp
                End Select
            End If
        End Sub
        ''' <summary>
        ''' SideButtons要素のEnabledを切り替える
        ''' </summary>
        ''' <param name="pValue"></param>
        ''' <remarks></remarks>
        Private Sub SideButtonsEnabledChange(ByVal pValue As Boolean)
            ' Each item is cast to SideButtonBase, and every button gets the same Enabled value.
            For Each sb As GrapeCity.Win.Editors.SideButtonBase In Me.SideButtons
                sb.Enabled = pValue
            Next
        End Sub
        ''' <summary>
        ''' SideButtons内からSpinButtonを探し返す
        ''' </summary>
        ''' <param name="pFk"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function GetCurrentSpinButton(ByVal pFk As Object) As GrapeCity.Win.Editors.SpinButton
            ' DeclaredOnly limits the lookup to members declared on the item's exact runtime type,
            ' and NonPublic reaches the hidden InnerButton property.
            Const PROPERTY_ATTRIBUTES As System.Reflection.BindingFlags = _
                        System.Reflection.BindingFlags.DeclaredOnly Or _
                        System.Reflection.BindingFlags.Instance Or _
                        System.Reflection.BindingFlags.NonPublic
            Dim result As GrapeCity.Win.Editors.SpinButton
            Dim typeSideButtonBase As Type = Nothing
            Dim propInf As System.Reflection.PropertyInfo = Nothing
            For Each item As GrapeCity.Win.Editors.SideButtonBase In Me.SideButtons
                ' Only SpinButton items are probed; other side buttons are skipped.
                If (TypeOf item Is GrapeCity.Win.Editors.SpinButton) Then
                    typeSideButtonBase = Nothing
                    propInf = Nothing
                    typeSideButtonBase = item.GetType()
                    '非公開メンバの取得（※NonPublic Property）
                    'InnerButtonは生成時から確定したパラメータ（※InnerButton.Sender はボタン判別で利用可能）
                    propInf = typeSideButtonBase.GetProperty("InnerButton", PROPERTY_ATTRIBUTES)
                    ' Reference comparison: the first spin button whose InnerButton is the very
                    ' object that raised the event is returned. The runtime type must declare
                    ' InnerButton, because GetValue is called on the lookup result directly.
                    If (propInf.GetValue(item, Nothing) Is pFk) Then
                        result = CType(item, GrapeCity.Win.Editors.SpinButton)
                        Return result
                    End If
                End If
            Next
            ' No spin button owns pFk, so the caller raises its event with Nothing as the button.
            Return Nothing
        End Function
        '-----------------------------------------------------------------------
        'IInputCheck Property
        '-----------------------------------------------------------------------
        Private _InputCheckProcess As GalveTor.Win.Forms.GsCheck.EnumCheckProcessType = GsCheck.EnumCheckProcessType.IsNone
        ''' <summary>
        ''' 入力値チェックのチェック実行タイプを取得/設定します。
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <Category("MyPropertyInputCheck")>
        <DefaultValue(0)>
        <Description("入力値チェックの実行タイプを取得/設定します。")>
        Public Property InputCheckProcess As GalveTor.Win.Forms.GsCheck.EnumCheckProcessType Implements GalveTor.Win.Forms.GsCheck.IInputCheck.InputCheckProcess
            Get
                ' Starts as IsNone; this class only stores the value, for IInputCheck consumers to
                ' read.
                Return Me._InputCheckProcess
            End Get
            Set(ByVal Value As GalveTor.Win.Forms.GsCheck.EnumCheckProcessType)
                Me._InputCheckProcess = Value
            End Set
        End Property

    End Class
End Namespace
