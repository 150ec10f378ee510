' 代替部品（stand-in）: GrapeCity InputMan (GrapeCity.Win.Editors) の GcShortcut / ShortcutCollection。プロジェクトの呼び出し側から書いたもの。
Imports System.ComponentModel

Namespace GrapeCity.Win.Editors

    ''' <summary>キーと、そのキーで実行する動作（対象と動作名）の組です。</summary>
    Public Class ShortcutCollection
        Friend ReadOnly Keys As Keys()
        Friend ReadOnly Targets As Object()
        Friend ReadOnly Actions As String()

        Public Sub New(ByVal keys As Keys(), ByVal targets As Object(), ByVal actions As String())
            Me.Keys = keys
            Me.Targets = targets
            Me.Actions = actions
        End Sub
    End Class

    ''' <summary>
    ''' コントロールにショートカットキーを割り当てる部品です。割り当てたコントロールの上でキーが押されると、
    ''' 組になった対象のエディットでその動作（"ShortcutClear"、"SetZero"、"SwitchSign" など）を実行します。
    ''' </summary>
    <ToolboxItem(True)>
    Public Class GcShortcut
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(ByVal c As IContainer)
            Me.New()
            If c IsNot Nothing Then c.Add(Me)
        End Sub

        ''' <summary>True なら、動作を実行したキーをコントロールに渡しません。</summary>
        Public Property BlockKeyMessage As Boolean = True

        Public Sub SetShortcuts(ByVal control As Control, ByVal shortcuts As ShortcutCollection)
            Dim edit As EditBase = TryCast(control, EditBase)
            If edit IsNot Nothing Then
                edit.ShortcutOwner = Me
                edit.Shortcuts = shortcuts
            Else
                AddHandler control.KeyDown, Sub(sender, e)
                                                If Run(shortcuts, e.KeyData) Then e.SuppressKeyPress = True
                                            End Sub
            End If
        End Sub

        ''' <summary>キーに割り当てた動作を実行します。実行してキーを止めるときは True を返します。</summary>
        Friend Function Run(ByVal shortcuts As ShortcutCollection, ByVal keyData As Keys) As Boolean
            Dim done As Boolean = False
            For i As Integer = 0 To shortcuts.Keys.Length - 1
                If shortcuts.Keys(i) <> keyData Then Continue For
                Dim target As EditBase = TryCast(shortcuts.Targets(i), EditBase)
                If target IsNot Nothing AndAlso target.DoShortcutAction(shortcuts.Actions(i)) Then done = True
            Next
            Return done AndAlso BlockKeyMessage
        End Function

    End Class

End Namespace
