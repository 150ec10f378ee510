' 代替部品（stand-in）: GrapeCity MultiRow の操作（IAction と選択・編集・コンポーネントの操作）の代わり。プロジェクトの呼び出し側から書いたもの。
Namespace GrapeCity.Win.MultiRow

    ''' <summary>グリッドに対する1つの操作</summary>
    Public Interface IAction
        ReadOnly Property DisplayName As String
        Function CanExecute(target As GcMultiRow) As Boolean
        Sub Execute(target As GcMultiRow)
    End Interface

    ''' <summary>名前と2つの処理から作る操作</summary>
    Friend Class DelegateAction
        Implements IAction

        Private ReadOnly _Name As String
        Private ReadOnly _CanExecute As Func(Of GcMultiRow, Boolean)
        Private ReadOnly _Execute As Action(Of GcMultiRow)

        Friend Sub New(pName As String, pCanExecute As Func(Of GcMultiRow, Boolean), pExecute As Action(Of GcMultiRow))
            _Name = pName
            _CanExecute = pCanExecute
            _Execute = pExecute
        End Sub

        Public ReadOnly Property DisplayName As String Implements IAction.DisplayName
            Get
                Return _Name
            End Get
        End Property

        Public Function CanExecute(target As GcMultiRow) As Boolean Implements IAction.CanExecute
            Return _CanExecute(target)
        End Function

        Public Sub Execute(target As GcMultiRow) Implements IAction.Execute
            If _CanExecute(target) Then _Execute(target)
        End Sub
    End Class

    ''' <summary>セル選択の操作</summary>
    Public NotInheritable Class SelectionActions
        Private Sub New()
        End Sub

        ''' <summary>タブ順で次のセルへ移ります（最後のセルからは最初のセルへ）。</summary>
        Public Shared ReadOnly Property MoveToNextCell As IAction = New DelegateAction("次のセルへ移動",
            Function(g) g.CurrentCell IsNot Nothing,
            Sub(g) g.MoveByKey(MoveStatus.MoveToNextCell))

        ''' <summary>タブ順で前のセルへ移ります（最初のセルからは最後のセルへ）。</summary>
        Public Shared ReadOnly Property MoveToPreviousCell As IAction = New DelegateAction("前のセルへ移動",
            Function(g) g.CurrentCell IsNot Nothing,
            Sub(g) g.MoveByKey(MoveStatus.MoveToPreviousCell))
    End Class

    ''' <summary>
    ''' 表示モードごとの、キーと操作の割り当て。既定は Enter（編集するモードでは Tab も）が次のセル、
    ''' Shift+Enter（同じく Shift+Tab も）が前のセルです。割り当てのない Tab はフォームの次のコントロールへ移ります。
    ''' </summary>
    Public Class ShortcutKeyManager
        Private ReadOnly _Map As New Dictionary(Of ViewMode, Dictionary(Of Keys, IAction))

        Friend Sub New()
            For Each m As ViewMode In [Enum].GetValues(GetType(ViewMode))
                Me.Register(m, SelectionActions.MoveToNextCell, Keys.Enter)
                Me.Register(m, SelectionActions.MoveToPreviousCell, Keys.Shift Or Keys.Enter)
                If m = ViewMode.ListBox OrElse m = ViewMode.Display Then Continue For
                Me.Register(m, SelectionActions.MoveToNextCell, Keys.Tab)
                Me.Register(m, SelectionActions.MoveToPreviousCell, Keys.Shift Or Keys.Tab)
            Next
        End Sub

        Public Sub Register(viewMode As ViewMode, action As IAction, keys As Keys)
            If Not _Map.ContainsKey(viewMode) Then _Map(viewMode) = New Dictionary(Of Keys, IAction)
            _Map(viewMode)(keys) = action
        End Sub

        Public Sub Unregister(viewMode As ViewMode, keys As Keys)
            If _Map.ContainsKey(viewMode) Then _Map(viewMode).Remove(keys)
        End Sub

        Friend Function Find(pViewMode As ViewMode, pKeys As Keys) As IAction
            Dim a As IAction = Nothing
            If _Map.ContainsKey(pViewMode) Then _Map(pViewMode).TryGetValue(pKeys, a)
            Return a
        End Function
    End Class

    ''' <summary>グリッドの外のコントロールへの操作</summary>
    Public NotInheritable Class ComponentActions
        Private Sub New()
        End Sub

        ''' <summary>フォームのタブ順で次のコントロールへフォーカスを移します。</summary>
        Public Shared ReadOnly Property SelectNextControl As IAction = New DelegateAction("次のコントロールへ移動",
            Function(g) g.Parent IsNot Nothing,
            Sub(g) g.Parent.SelectNextControl(g, True, True, True, True))
    End Class

    ''' <summary>編集の操作</summary>
    Public NotInheritable Class EditingActions
        Private Sub New()
        End Sub

        ''' <summary>現在のセルを編集状態にしてドロップダウンを開きます。</summary>
        Public Shared ReadOnly Property ShowDropDown As IAction = New DelegateAction("ドロップダウンを開く",
            Function(g) g.CurrentCell IsNot Nothing,
            Sub(g) g.ShowDropDownCore())
    End Class

End Namespace
