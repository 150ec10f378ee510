' Extends the standard button to suppress clicks triggered by the Enter key, make drawing of the
' focus rectangle follow a designer flag, and ignore clicks while a chosen BackgroundWorker is
' busy. It also pushes help text into a separate TargetControl. OnMouseEnter saves the target's
' text and shows the message from HelpMessage.CreateMessage. OnMouseLeave puts the saved text
' back, but only if the target still shows that message. OnEnter writes the message and also
' stores it as the saved text, and OnLeave clears the target. These four handlers share
' TargetControlMessageStock, so the order in which focus and mouse events arrive decides what text
' is restored.
Imports System.ComponentModel

Namespace Win.Forms.ObtaTra
<ToolboxItem(False)> _
Public Class ButtonExBase
    Inherits Button
    Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl

#Region "自己定義"
    ''' <summary>
    ''' When True, OnPreviewKeyDown marks Enter as an input key, so the button does not turn Enter
    ''' into a click and KeyDown receives it instead.
    ''' </summary>
    Private _IsClickEventIsNotGeneratedByEnterKey As Boolean = False
    Private _MyShowFocusCues As Boolean = True
    ''' <summary>
    ''' While this worker reports IsBusy, OnClick returns before the base class runs, so Click
    ''' handlers are skipped.
    ''' </summary>
    Private _CurrentWorker As BackgroundWorker = Nothing
    Private _ExplaintText As String = String.Empty
    Private _ControlName As String = String.Empty
    Private _OverWriteLimitMessage As String = String.Empty
    Private _TargetControl As Control = Nothing
#End Region

    Protected Friend Sub New()
    End Sub

#Region "プロパティ"
    ''' <summary>
    ''' Enterキー押下でClickEventが発生しないようにするかどうかを設定します。
    ''' </summary> 
    ''' <remarks>
    ''' ※本来のEnterキーの能力は失われ、KeyDownイベント等が発生するようになります。
    ''' </remarks>
    <Category("MyProperty") _
    , Description("Enterキー押下でClickEventが発生しないようにするかどうかを設定します。" & vbCrLf & _
                  "※本来のEnterキーの能力は失われ、KeyDownイベント等が発生するようになります。") _
    , DefaultValue(False)> _
    Public Property IsClickEventIsNotGeneratedByEnterKey() As Boolean
        Get
            Return _IsClickEventIsNotGeneratedByEnterKey
        End Get
        Set(value As Boolean)
            _IsClickEventIsNotGeneratedByEnterKey = value
        End Set
    End Property

    ''' <summary>
    ''' フォーカス枠(点線枠)を表示するかどうかを指定します。
    ''' </summary>
    <Category("MyProperty") _
    , Description("フォーカス枠(点線枠)を表示するかどうかを指定します。") _
    , DefaultValue(True)> _
    Public Property MyShowFocusCues() As Boolean
        Get
            Return _MyShowFocusCues
        End Get
        Set(value As Boolean)
            _MyShowFocusCues = value
        End Set
    End Property

    ''' <summary>
    ''' BackGroundWorker.IsBusy において Click を処理させたくない場合対象となる BackGroundWorker のインスタンスを設定してください。
    ''' </summary>
    <Category("MyProperty") _
    , Description("BackGroundWorker.IsBusy において Click を処理させたくない場合対象となる BackGroundWorker のインスタンスを設定してください。")> _
    Public Property CurrentWorker() As BackgroundWorker
        Get
            Return _CurrentWorker
        End Get
        Set(value As BackgroundWorker)
            _CurrentWorker = value
        End Set
    End Property

    ''' <summary>
    ''' フォーカスを持ったときに枠線を表示するかどうか
    ''' </summary>
    Protected Overrides ReadOnly Property ShowFocusCues() As Boolean
        Get
            ' Returning the designer flag here, instead of the system setting, is what makes
            ' MyShowFocusCues decide whether the dotted focus rectangle is drawn.
            Return Me.MyShowFocusCues
        End Get
    End Property

#Region "HelpMessage"
    ''' <summary>
    ''' 自動生成された規制の為の文字列を取得します。
    ''' </summary>
    <Browsable(False)> _
    Public ReadOnly Property AutoCreateLimitMessage() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.AutoCreateLimitMessage
        Get
            ' Recomputed by HelpMessage.GetScopeString on every read; nothing is cached on the
            ' control.
            Return GalveTor.Win.Forms.GsHelp.HelpMessage.GetScopeString(Me)
        End Get
    End Property

    ''' <summary>
    ''' 入力内容の説明などを取得/設定します。
    ''' </summary>
    <Category("MyPropertyHelp") _
    , Description("入力内容の説明などを取得/設定します。") _
    , DefaultValue("") _
    , Editor(GetType(System.ComponentModel.Design.MultilineStringEditor), GetType(System.Drawing.Design.UITypeEditor))> _
    Public Property ExplaintText() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.ExplaintText
        Get
            Return _ExplaintText
        End Get
        Set(value As String)
            _ExplaintText = value
        End Set
    End Property

    ''' <summary>
    ''' 項目の用途を表す名称を取得/設定します。
    ''' </summary>
    <Category("MyPropertyHelp") _
    , Description("項目の用途を表す名称を取得/設定します。") _
    , DefaultValue("")> _
    Public Property ControlName() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.ItemName
        Get
            Return _ControlName
        End Get
        Set(value As String)
            _ControlName = value
        End Set
    End Property

    ''' <summary>
    ''' 何らかの制限を通知する為の文字列を取得/設定します。指定した場合自動生成される範囲より優先されます。
    ''' </summary>
    <Category("MyPropertyHelp") _
    , Description("何らかの制限を通知する為の文字列を取得/設定します。指定した場合自動生成される範囲より優先されます。") _
    , DefaultValue("") _
    , Editor(GetType(System.ComponentModel.Design.MultilineStringEditor), GetType(System.Drawing.Design.UITypeEditor))> _
    Public Property OverWriteLimitMessage() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.OverWriteLimitMessage
        Get
            Return _OverWriteLimitMessage
        End Get
        Set(value As String)
            _OverWriteLimitMessage = value
        End Set
    End Property

    ''' <summary>
    ''' 範囲を取得/設定します。
    ''' </summary>
    <Browsable(False) _
    , EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Property Scope() As ValueScope Implements GsHelp.IHelpMessageControl.Scope
        Get 'ここには何も記述しないこと
            ' Because the getter always returns Nothing and the setter stores nothing, Scope holds
            ' no state for this control.
            Return Nothing
        End Get
        Set(value As ValueScope)
            'ここには何も記述しないこと
            'AutoCreateは外部からの命令に依らずに規制下限情報を取得する必要がある為 @Scopeは使用しない
        End Set
    End Property

    ''' <summary>
    ''' 生成したヘルプメッセージを実際に表示させるコントロールを取得/設定します。
    ''' </summary>
    <Description("生成したヘルプメッセージを実際に表示させるコントロールを取得/設定します。") _
    , Category("MyPropertyHelp")> _
    Public Property TargetControl() As Control Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.TargetControl
        Get
            Return _TargetControl
        End Get
        Set(value As Control)
            _TargetControl = value
        End Set
    End Property

    ''' <summary>
    ''' The designer calls this ShouldSerialize/Reset pair by name, so TargetControl is written to
    ''' designer code only when it is set, and the Reset menu item clears it.
    ''' </summary>
    Private Function ShouldSerializeTargetControl() As Boolean
        Return TargetControl IsNot Nothing
    End Function

    Protected Sub ResetTargetControl()
        TargetControl = Nothing
    End Sub

#End Region
#End Region

    ''' <summary>
    ''' Holds the target's text between mouse enter and leave. OnEnter overwrites it with the help
    ''' message, so a hover that ends while the button has focus leaves the help message showing
    ''' instead of the older text.
    ''' </summary>
    Private TargetControlMessageStock As String = String.Empty

#Region "IOverrides"
    Protected Overrides Sub OnPreviewKeyDown(e As System.Windows.Forms.PreviewKeyDownEventArgs)
        '' Enterにて点線を残す場合の対応
        If IsClickEventIsNotGeneratedByEnterKey AndAlso e.KeyCode = Keys.Enter Then
            ' As an input key, Enter reaches KeyDown and is not handled as the button's Enter
            ' click; with the flag off, normal processing is unchanged.
            e.IsInputKey = True
        End If

        MyBase.OnPreviewKeyDown(e)
    End Sub

    ''' <summary>
    ''' Quiklyヘルプを表示するタイミング.
    ''' 内容を更新します.
    ''' </summary>
    Protected Overrides Sub OnMouseEnter(e As System.EventArgs)
        Try
            If TargetControl IsNot Nothing Then
                ' The current text is saved before it is overwritten, so OnMouseLeave can put it
                ' back.
                TargetControlMessageStock = TargetControl.Text
                TargetControl.Text = GalveTor.Win.Forms.GsHelp.HelpMessage.CreateMessage(Me)
            End If
        Catch ex As Exception
            Throw
        End Try
        MyBase.OnMouseEnter(e)
    End Sub
    ''' <summary>
    ''' Quiklyヘルプを表示するタイミング.
    ''' 内容を更新します.
    ''' </summary>
    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        Try
            ' The message is built again and compared by value. If other code changed the target's
            ' text during the hover, that new text is kept rather than overwritten by the saved
            ' text.
            If TargetControl IsNot Nothing AndAlso TargetControl.Text = GalveTor.Win.Forms.GsHelp.HelpMessage.CreateMessage(Me) Then
                TargetControl.Text = TargetControlMessageStock
            End If
        Catch ex As Exception
            Throw
        End Try
        MyBase.OnMouseLeave(e)
    End Sub

    ''' <summary>
    ''' Help表示タイミング
    ''' </summary>
    Protected Overrides Sub OnEnter(e As System.EventArgs)
        Try
            If TargetControl IsNot Nothing Then
                TargetControl.Text = GalveTor.Win.Forms.GsHelp.HelpMessage.CreateMessage(Me)
                ' Saving the message itself, not the previous text, means a later mouse leave
                ' while focused restores the help message.
                TargetControlMessageStock = TargetControl.Text
            End If
        Catch ex As Exception
            Throw
        End Try
        MyBase.OnEnter(e)
    End Sub
    ''' <summary>
    ''' Help非表示タイミング
    ''' </summary>
    Protected Overrides Sub OnLeave(e As System.EventArgs)
        Try
            If TargetControl IsNot Nothing Then
                ' Leaving focus clears the target outright; it does not restore the saved text.
                TargetControl.Text = String.Empty
            End If
        Catch ex As Exception
            Throw
        End Try

        MyBase.OnLeave(e)
    End Sub

    Protected Overrides Sub OnClick(e As EventArgs)
        ' PerformClick also goes through OnClick, so both mouse clicks and clicks started from
        ' code are dropped while the worker is busy.
        If Me.CurrentWorker IsNot Nothing AndAlso Me.CurrentWorker.IsBusy Then
            Exit Sub
        End If

        MyBase.OnClick(e)
    End Sub
#End Region

#Region "パブリック関数"
    ''' <summary>
    ''' 複数の文字列を改行文字を挟んで1文字列にします。
    ''' </summary>
    Public Sub SetTextCombineString(pArgs As String())
        ' A Nothing array leaves Text untouched, and an empty array sets Text to empty. Every
        ' element except the last is followed by Environment.NewLine, so {"A","B","C"} becomes
        ' "A", newline, "B", newline, "C".
        If pArgs Is Nothing Then Exit Sub
        Dim tmpStr As String = String.Empty
        For i As Integer = 0 To pArgs.Count - 1
            If Not (i = pArgs.Count - 1) Then
                tmpStr = tmpStr & String.Format("{0}{1}", pArgs(i), Environment.NewLine)
            Else
                tmpStr = tmpStr & pArgs(i)
            End If
        Next
        Me.Text = tmpStr
    End Sub


#End Region

End Class
End Namespace
