' Radio button that supplies help text to another control. It implements IHelpMessageControl, so
' HelpMessage.CreateMessage can take the control itself, and it writes the resulting message into
' TargetControl's Text. On mouse hover it saves the target's previous text and puts it back
' afterwards; on focus entry it writes the message, and on focus exit it empties the target. Scope
' is a hidden stub, and TargetControl's serialization and reset follow the designer's
' ShouldSerialize and Reset naming convention.
Option Explicit On
Option Infer Off
Option Strict On

Imports System.ComponentModel
Imports GalveTor.Win.Forms.GsHelp

Namespace Win.Forms.ObtaTra

    <System.ComponentModel.ToolboxItem(False)> _
    Public Class RadioButtonExBase
        Inherits System.Windows.Forms.RadioButton
        Implements IHelpMessageControl

        Protected Friend Sub New()
            MyBase.New()
        End Sub

        <Browsable(False)> _
        Public ReadOnly Property AutoCreateLimitMessage() As String Implements IHelpMessageControl.AutoCreateLimitMessage
            Get
                Return HelpMessage.GetScopeString(Me)
            End Get
        End Property

        Private _ExplaintText As String = String.Empty
        <Description("入力内容の説明などを取得/設定します。")> _
        <System.ComponentModel.Category("MyPropertyHelp")> _
        <System.ComponentModel.DefaultValue("")> _
        <System.ComponentModel.Editor(GetType(System.ComponentModel.Design.MultilineStringEditor), GetType(System.Drawing.Design.UITypeEditor))> _
        Public Property ExplaintText() As String Implements IHelpMessageControl.ExplaintText
            Get
                Return _ExplaintText
            End Get
            Set(ByVal value As String)
                _ExplaintText = value
            End Set
        End Property

        Private _ControlName As String = String.Empty
        <System.ComponentModel.DefaultValue("")> _
        <System.ComponentModel.Category("MyPropertyHelp")> _
        <Description("項目の用途を表す名称を取得/設定します。")> _
        Public Property ControlName() As String Implements IHelpMessageControl.ItemName
            Get
                Return _ControlName
            End Get
            Set(ByVal value As String)
                _ControlName = value
            End Set
        End Property

        Private _OverWriteLimitMessage As String = String.Empty
        <System.ComponentModel.DefaultValue("")> _
        <Description("何らかの制限を通知する為の文字列を取得/設定します。指定した場合自動生成される範囲より優先されます。")> _
        <System.ComponentModel.Category("MyPropertyHelp")> _
        <System.ComponentModel.Editor(GetType(System.ComponentModel.Design.MultilineStringEditor), GetType(System.Drawing.Design.UITypeEditor))> _
        Public Property OverWriteLimitMessage() As String Implements IHelpMessageControl.OverWriteLimitMessage
            Get
                Return _OverWriteLimitMessage
            End Get
            Set(ByVal value As String)
                _OverWriteLimitMessage = value
            End Set
        End Property

        <EditorBrowsable(EditorBrowsableState.Never)> _
        <Browsable(False)> _
        Public Property Scope() As ValueScope Implements IHelpMessageControl.Scope
            Get
                Return Nothing
            End Get
            Set(ByVal value As ValueScope)
            End Set
        End Property

        Private _TargetControl As Control = Nothing
        <Description("生成したヘルプメッセージを実際に表示させるコントロールを取得/設定します。")> _
        <System.ComponentModel.Category("MyPropertyHelp")> _
        Public Property TargetControl() As Control Implements IHelpMessageControl.TargetControl
            Get
                Return _TargetControl
            End Get
            Set(ByVal value As Control)
                _TargetControl = value
            End Set
        End Property

        'コードシリアライズの制御
        Private Function ShouldSerializeTargetControl() As Boolean
            ' The designer finds this method by its name, so TargetControl is written to generated
            ' code only when it is set.
            Return Not (TargetControl Is Nothing)
        End Function

        'デザイナの「リセット」のサポート
        Protected Sub ResetTargetControl()
            ' Also found by name, which lets Reset in the property grid clear the target.
            TargetControl = Nothing
        End Sub

        Private TargetControlMessageStock As String = String.Empty
        Protected Overrides Sub OnMouseEnter(ByVal e As System.EventArgs)

            Try
                If TargetControl IsNot Nothing Then
                    ' Saves the target's current text before replacing it, so OnMouseLeave can put
                    ' it back. The base call comes afterwards, so MouseEnter handlers already see
                    ' the help text.
                    TargetControlMessageStock = TargetControl.Text
                    TargetControl.Text = HelpMessage.CreateMessage(Me)
                End If
            Catch ex As Exception
                Throw
            End Try
            MyBase.OnMouseEnter(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As System.EventArgs)
            Try
                If TargetControl IsNot Nothing Then
                    ' Restores the text only if the target still shows this control's message; if
                    ' something else changed the text during the hover, it is left alone. For
                    ' example, a target showing "Ready" shows the message on hover and "Ready"
                    ' again on leave.
                    If TargetControl.Text = HelpMessage.CreateMessage(Me) Then
                        TargetControl.Text = TargetControlMessageStock
                    End If
                End If
            Catch ex As Exception
                Throw
            End Try
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
            Try
                If TargetControl IsNot Nothing Then
                    ' Focus entry shows the message without saving the old text, so a later
                    ' OnMouseLeave restores whatever was saved at the last hover.
                    TargetControl.Text = HelpMessage.CreateMessage(Me)
                End If
            Catch ex As Exception
                Throw
            End Try
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
            Try
                If TargetControl IsNot Nothing Then
                    ' Focus exit always empties the target instead of restoring saved text.
                    TargetControl.Text = String.Empty
                End If
            Catch ex As Exception
                Throw
            End Try
            MyBase.OnLeave(e)
        End Sub
    End Class


End Namespace
