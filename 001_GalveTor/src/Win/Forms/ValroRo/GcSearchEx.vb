' Text box that saves its text as a snapshot on entry, after validation and when shown, and at
' Validating compares that snapshot with the current text to decide whether to refresh one child
' control's display property from a SearchManager keyed by this text. Alongside the snapshot it
' keeps a proposed value. ProposedValueEndEdit records that value whenever the text has moved away
' from the snapshot, so an edit that is made and then reverted still counts as a change.
' OnValidating raises DifferentFromTextBeforeTheEditing, then clears or keeps the child, may
' cancel focus loss when no row matches, and raises SearchIsNotMatch and
' DifferentFromTextBeforeTheEdited. The class handles the last event itself and writes the child
' through ChildValueSearchSetCore.
Imports System.ComponentModel

Namespace Win.Forms.ValroRo
<LicenseProvider(GetType(LicenseProvider)),  _
ToolboxItem(True)> _
Public Class GcSearchEx
    Inherits GcTextBoxExBase
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
    End Sub

    ''' <summary>
    ''' Raised last in OnValidating on a change, also when focus loss was cancelled; the class's own
    ''' handler writes the new text to the child control.
    ''' </summary>
    <Category("MyEvent")> _
    <Description("Enter時とValidating時で値が異なっている場合に発生します。")> _
    Public Event DifferentFromTextBeforeTheEdited(ByVal sender As Object, ByVal e As BeforeAfterTextEventArgs)

    ''' <summary>
    ''' Raised first in OnValidating on a change, before the match check, with no data.
    ''' </summary>
    <Category("MyEvent")> _
    <Description("Enter時とValidating時で値が異なっている場合に値が変更されようとしていることを通知する為に発生します。")> _
    Public Event DifferentFromTextBeforeTheEditing(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' Raised only when the text changed and focus loss was cancelled because no row matched.
    ''' </summary>
    <Category("MyEvent")> _
    <Description("検索結果が不一致となった場合に発生します。")> _
    Public Event SearchIsNotMatch(ByVal sender As Object, ByVal e As SearchEventArgs)

    ''' <summary>
    ''' 編集開始時のテキスト値保持用メンバー 2009/07/23
    ''' </summary>
    ''' <remarks>ValueChangedEventArgs.ProposedValue に設定できないためクラスメンバーに記憶</remarks>
    Private TextProposedTheEditing As String = Nothing
    ''' <summary>
    ''' True while a proposed value that differs from the snapshot is pending; BeforeValueEndEdit
    ''' clears it, and OnVisibleChanged leaves it set.
    ''' </summary>
    Private TextProposedTheEditingFlg As Boolean = False

    ''' <summary>
    ''' Enterイベントによって退避された Text プロパティ既存値を保持する文字列フィールド定義
    ''' </summary>
    Private TextBeforeTheEditing As String = Nothing

    ''' <summary>
    ''' Created on the first read of ChildValueSearch, so the property never returns Nothing.
    ''' </summary>
    Private _ChildValueSearch As SearchManager = Nothing

    <Category("MyProperty")> _
    <Description("検索連動させる子コントロール及びそのソースの設定を行います。" & vbCrLf & _
                 "ChildControl.ChildControlDisplayPropertyに対するバインドを行っている場合は「DataSourceUpdateMode=OnPropertyChanged」で" & vbCrLf & _
                 "バインドを行ってください。それ以外の場合正しく値が反映されません。" & vbCrLf & _
                 "※決め事として Binding.WriteValue を内部でコールしません。")> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
    <TypeConverter(GetType(SearchManagerConverter))> _
    Public ReadOnly Property ChildValueSearch() As SearchManager
        Get
            If _ChildValueSearch Is Nothing Then
                _ChildValueSearch = New SearchManager
            End If
            Return _ChildValueSearch
        End Get
    End Property
    ''' <summary>
    ''' このコンポーネントの後ろにフォーカスがあった場合 Enter 時に Text プロパティの値を退避
    ''' </summary>
    ''' <param name="e">イベント引数</param>
    ''' <remarks>フォーカス移動時（Enter 時）に値を退避</remarks>
    Protected Overrides Sub OnEnter(ByVal e As EventArgs)
        ' The snapshot and the proposal reset happen before the base Enter runs.
        Try
            BeforeValueEndEdit()
        Catch ex As Exception
            Throw
        End Try
        MyBase.OnEnter(e)
    End Sub
    ''' <summary>
    ''' 自動実行を行わない場合、検索実行し結果を表示
    ''' </summary>
    ''' <param name="e">イベント引数</param>
    ''' <remarks>フォーカス移動時（Validating時）に検索結果を表示</remarks>
    Protected Overrides Sub OnValidating(ByVal e As CancelEventArgs)
        Try
            ' The base runs first so Validating subscribers can cancel, skipping everything below;
            ' String.Compare ranks Nothing below any string, so before the first snapshot an empty
            ' text still counts as changed.
            MyBase.OnValidating(e)

            ' フォーカス変更キャンセルされてない場合.
            If Not e.Cancel Then
                '================================================================================================
                ' Cancel はされていないがフォーカス変更時に値が以前とは異なる場合 DifferentFromTextBeforeTheEditing イベント発生させる.
                '================================================================================================
                Dim blnIsSearch As Boolean = String.Compare(TextBeforeTheEditing, Me.Text) <> 0
                ' 変更後の値を覚えている場合
                If Not blnIsSearch And TextProposedTheEditingFlg Then
                    ' 記憶している値を採用
                    blnIsSearch = True
                    ' Example: Enter with "A", ProposedValueEndEdit while the text is "B", text
                    ' typed back to "A" by Validating; Compare gives 0 but the flag is set, so the
                    ' change counts and "B" becomes the before value, giving event arguments ("B",
                    ' "A").
                    Me.TextBeforeTheEditing = Me.TextProposedTheEditing
                End If
                ' Enter 時と Validating(又は ValueChanged) 時とで値が異なっている場合にイベント発生
                If blnIsSearch Then
                    ' イベント発生
                    RaiseEvent DifferentFromTextBeforeTheEditing(Me, EventArgs.Empty)
                ElseIf Not Me.ChildValueSearch.ChildControl Is Nothing AndAlso String.IsNullOrEmpty(Me.Text) AndAlso Me.ChildValueSearch.IsSearch Then
                    ' Unchanged empty text with searching on clears the child's display property
                    ' by reflection; a child type without that property is skipped.
                    Dim pProp As Reflection.PropertyInfo = Me.ChildValueSearch.ChildControl.GetType.GetProperty(Me.ChildValueSearch.ChildControlDisplayProperty)
                    If Not pProp Is Nothing Then
                        pProp.SetValue(Me.ChildValueSearch.ChildControl, String.Empty, Nothing)
                    End If
                End If
                '==============================================
                ' Cancel はされていないがフォーカスが移動してない場合
                '==============================================
                If Me.ChildValueSearch.IsSearch AndAlso Not String.IsNullOrEmpty(Me.Text) AndAlso Not IsExistMatchRecord() AndAlso Not Me.ChildValueSearch.IsNonMatchFocusChange Then
                    ' Cancels only for non-empty text with searching on, no matching row and
                    ' IsNonMatchFocusChange False, and this runs even when the text did not
                    ' change. AndAlso skips IsExistMatchRecord for empty text. The block starts
                    ' with Cancel False, so a True Cancel below can only come from here.
                    e.Cancel = True
                End If
                '================================================================================================================================================================================
                ' Cancel はされていないがフォーカス変更時に値が以前とは異なっており子コントロールの該当レコードが存在しない場合 SearchIsNotMatch イベント発生させる.
                '=================================================================================================================================================================================
                ' Enter 時と Validating(又は ValueChanged) 時とで値が異なっている かつ フォーカス変更がキャンセルされた場合
                If blnIsSearch AndAlso e.Cancel Then
                    ' SearchEventArgs イベント引数
                    Dim idsa As New SearchEventArgs(Me.Name, MyBase.ControlName)
                    ' イベント発生
                    RaiseEvent SearchIsNotMatch(Me, idsa)
                End If
                '================================================================================
                ' Cancel はされておらずフォーカス変更時に Enter からの値が変更されていた場合に DifferentFromTextBeforeTheEdited イベント発生させる.
                '================================================================================
                ' Enter 時と Validating(又は ValueChanged) 時とで値が異なっている場合
                If blnIsSearch Then
                    ' BeforeAfterTextEventArgs イベント引数
                    Dim iea As New BeforeAfterTextEventArgs(Me.TextBeforeTheEditing, _
                                                            Me.Text)
                    ' イベント発生
                    RaiseEvent DifferentFromTextBeforeTheEdited(Me, iea)
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' 自動実行を行う場合、検索実行し結果を表示
    ''' </summary>
    ''' <param name="e">イベント引数</param>
    ''' <remarks>フォーカス移動時（Validated時）に検索結果を表示</remarks>
    Protected Overrides Sub OnValidated(ByVal e As EventArgs)
        ' Validated only follows an uncancelled Validating; the new snapshot also clears any
        ' pending proposal.
        MyBase.OnValidated(e)
        BeforeValueEndEdit()
    End Sub

    Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
        MyBase.OnVisibleChanged(e)
        If Me.Visible Then
            ' Becoming visible rebases the snapshot on the current text; a pending proposal is
            ' kept, otherwise the proposal follows the snapshot.
            Me.TextBeforeTheEditing = Me.Text
            If Not Me.TextProposedTheEditingFlg Then
                Me.TextProposedTheEditing = Me.TextBeforeTheEditing
            End If
        End If
    End Sub

    ''' <summary>
    ''' 表示用子コントロールに値を設定する内部用イベントハンドラ
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks>Enter 時と Validating 時とで値が異なっていた時に子コントロールに値を設定する</remarks>
    Private Sub GcSearchEx_DifferentFromTextBeforeTheEdited(ByVal sender As System.Object, ByVal e As BeforeAfterTextEventArgs) Handles Me.DifferentFromTextBeforeTheEdited
        '================================================================
        ' Enter 時とValidating 時とで値が異なっている場合に子の読み取り専用コントロールに値を設定
        '================================================================
        ChildValueSearchSetCore(e.AfterText)
    End Sub
    ''' <summary>
    ''' 表示用子コントロールに値を設定
    ''' </summary>
    ''' <param name="pSearchText">親コントロール内の設定値</param>
    ''' <returns>検索結果の行を返す</returns>
    ''' <remarks>子コントロールに表示用の値を設定する</remarks>
    Public Function ChildValueSearchSet(ByVal pSearchText As String) As DataRow
        ' In IsNone mode the core runs with the mode set to IsAutoView, and the Finally restores
        ' IsNone even if the core throws; other modes are used unchanged.
        If Me.ChildValueSearch.Search = SearchManager.EnumSearchMode.IsNone Then
            Dim row As DataRow = Nothing
            Try
                Me.ChildValueSearch.Search = SearchManager.EnumSearchMode.IsAutoView
                row = Me.ChildValueSearchSetCore(pSearchText)
            Finally
                Me.ChildValueSearch.Search = SearchManager.EnumSearchMode.IsNone
            End Try
            Return row
        Else
            Return Me.ChildValueSearchSetCore(pSearchText)
        End If
    End Function

    ''' <summary>
    ''' 表示用子コントロールに値を設定
    ''' </summary>
    ''' <param name="pSearchText">親コントロール内の設定値</param>
    ''' <returns>検索結果の行を返す</returns>
    ''' <remarks>子コントロールに表示用の値を設定する</remarks>
    Friend Function ChildValueSearchSetCore(ByVal pSearchText As String) As DataRow
        ' Returns Nothing and leaves the child alone when IsSearch is False.
        Dim pSearchManager As SearchManager = Me.ChildValueSearch
        Dim pV As String = String.Empty
        Dim pList As Collections.CollectionEx = Nothing
        Dim pValues As Array = Nothing
        Dim pRow As DataRow = Nothing

        Try
            If pSearchManager.IsSearch Then
                ' Empty or Nothing search text writes an empty string to the child and returns
                ' Nothing without querying the manager.
                If String.IsNullOrEmpty(pSearchText) Then
                    pV = String.Empty
                    pRow = Nothing
                Else
                    pList = pSearchManager.GetChildValue(pSearchText)
                    ' Only the first item of the list is read; its array holds the display value
                    ' in slot 0 and a DataRow or Nothing in slot 1.
                    pValues = CType(pList(0).Item, Array) 'object型を配列へキャスト
                    pV = CStr(pValues.GetValue(0)) '表示値の取得
                    If pValues.GetValue(1) IsNot Nothing Then
                        pRow = CType(pValues.GetValue(1), DataRow) '行の取得
                    End If
                End If
                '子コントロールの表示プロパティに値を設定
                Dim pPI As Reflection.PropertyInfo = pSearchManager.ChildControl.GetType.GetProperty(pSearchManager.ChildControlDisplayProperty)
                ' The display property is looked up by name on the child's runtime type; a missing
                ' property leaves the child unchanged, but the row is still returned.
                If pPI IsNot Nothing Then
                    pPI.SetValue(pSearchManager.ChildControl, pV, Nothing)
                End If
            End If

            Return pRow

        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 指定したパラメータを元にマッチするレコードが取得できることを確認するメソッド
    ''' </summary>
    ''' <returns>マッチするレコードが取得できるか</returns>
    Public Function IsExistMatchRecord() As Boolean
        ' The search uses only this text. A Nothing array means the conditions were not met and
        ' throws InvalidOperationException; zero rows gives False and anything else True, with
        ' CBool(1) being True so each test is a plain truth check.
        Dim rows() As DataRow = Me.ChildValueSearch.GetSearchRows(Me.Text)
        Try
            '取得される行配列が Nothing であれば
            If CBool(1) = CBool(rows Is Nothing) Then
                Throw New InvalidOperationException("SearchManagerの検索条件を満たしていない為処理を実行できませんでした。")
                '取得される行配列の件数が 0 件であれば
            ElseIf CBool(1) = CBool(rows.Count = 0) Then
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 編集開始時のプロパティ値を保持するメソッド
    ''' </summary>
    ''' <remarks>Enter のタイミングで値を退避する</remarks>
    Public Sub BeforeValueEndEdit()
        ' Text プロパティ編集時の値を退避
        Me.TextBeforeTheEditing = Me.Text
        ' The proposal follows the snapshot and the flag clears, so a new session starts with no
        ' pending change.
        Me.TextProposedTheEditing = Me.TextBeforeTheEditing
        Me.TextProposedTheEditingFlg = False
    End Sub

    ''' <summary>
    ''' 編集確定前の新しい値を保留し作用するメソッド
    ''' </summary>
    ''' <remarks>値変更のタイミングで使う値を一時保管</remarks>
    Public Sub ProposedValueEndEdit()
        ' VB's = treats Nothing as an empty string, so with no snapshot yet an empty text records
        ' nothing; any other differing text is stored and flagged for the next Validating, and a
        ' later call overwrites it with the newer text.
        If Not Me.TextBeforeTheEditing = Me.Text Then
            Me.TextProposedTheEditingFlg = True
            Me.TextProposedTheEditing = Me.Text
        End If
    End Sub
End Class
End Namespace
