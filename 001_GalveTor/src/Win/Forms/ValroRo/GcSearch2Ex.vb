' Text box that saves its text as a snapshot when it gets focus, compares that snapshot with the
' text at validation, and on a change fills display properties of child controls from rows found
' through a SearchManager2 keyed by this text and its link controls. The snapshot is retaken in
' OnEnter, OnValidated and whenever the control becomes visible, so each Validating compares
' against the value of the current editing session. OnValidating raises
' DifferentFromTextBeforeTheEditing first. It may then cancel focus loss when no row matches, and
' raises SearchIsNotMatch and finally DifferentFromTextBeforeTheEdited. The class handles that
' last event itself and pushes the new text into the child controls through
' ChildValueSearchSetCore. IsExistMatchRecord throws when the manager returns no row array, and
' that exception passes out of OnValidating unchanged.
Imports System.ComponentModel
Imports GalveTor.Share

Namespace Win.Forms.ValroRo
<ToolboxItem(True)> _
<LicenseProvider(GetType(LicenseProvider))> _
Public Class GcSearch2Ex
    Inherits GcTextBoxExBase
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
    End Sub

    ''' <summary>
    ''' Raised last in OnValidating whenever the text differs from the snapshot, even when focus
    ''' loss was cancelled; this class subscribes to it itself to refresh the child controls.
    ''' </summary>
    <Category("MyEvent")> _
    <Description("Enter時とValidating時で値が異なっている場合に発生します。")> _
    Public Event DifferentFromTextBeforeTheEdited(ByVal sender As Object, ByVal e As BeforeAfterTextEventArgs)

    ''' <summary>
    ''' Raised first in OnValidating on a change, before any match check, and carries no data.
    ''' </summary>
    <Category("MyEvent")> _
    <Description("Enter時とValidating時で値が異なっている場合に値が変更されようとしていることを通知する為に発生します。")> _
    Public Event DifferentFromTextBeforeTheEditing(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' Raised when the text changed, search values are present and no row matches, whether or not
    ''' focus is then kept.
    ''' </summary>
    <Category("MyEvent")> _
    <Description("検索結果が不一致となった場合に発生します。")> _
    Public Event SearchIsNotMatch(ByVal sender As Object, ByVal e As SearchEventArgs)

    ''' <summary>
    ''' Enterイベントによって退避された Text プロパティ既存値を保持する文字列フィールド定義
    ''' </summary>
    Private TextBeforeTheEditing As String = Nothing

    ''' <summary>
    ''' Backing field created on the first read of SearchValue, so the property never returns
    ''' Nothing.
    ''' </summary>
    Private _SearchValue As SearchManager2 = Nothing

    ''' <summary>
    ''' Read-only with Content serialization, so the designer writes the settings into the existing
    ''' instance instead of assigning a new one.
    ''' </summary>
    <Category("MyProperty")> _
    <Description("検索連動させる連携コントロール、子コントロール及びそのソースの設定を行います。" & vbCrLf & _
                 "ChildControl.ChildControlDisplayPropertyに対するバインドを行っている場合は「DataSourceUpdateMode=OnPropertyChanged」で" & vbCrLf & _
                 "バインドを行ってください。それ以外の場合正しく値が反映されません。" & vbCrLf & _
                 "※決め事として Binding.WriteValue を内部でコールしません。")> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
    <TypeConverter(GetType(SearchManager2Converter))> _
    Public ReadOnly Property SearchValue() As SearchManager2
        Get
            If _SearchValue Is Nothing Then
                _SearchValue = New SearchManager2
            End If
            Return _SearchValue
        End Get
    End Property
    ''' <summary>
    ''' このコンポーネントの後ろにフォーカスがあった場合 Enter 時に Text プロパティの値を退避
    ''' </summary>
    ''' <param name="e">イベント引数</param>
    ''' <remarks>フォーカス移動時（Enter 時）に値を退避</remarks>
    Protected Overrides Sub OnEnter(ByVal e As EventArgs)
        ' The snapshot is taken before the base Enter runs, so Enter handlers already see the
        ' saved value.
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
            ' The base runs first so Validating subscribers can cancel, and then nothing below
            ' happens; otherwise the text is compared with String.Compare, which ranks Nothing
            ' below any string, so before the first snapshot even an empty text counts as changed.
            MyBase.OnValidating(e)

            ' フォーカス変更キャンセルされてない場合.
            If Not e.Cancel Then
                '================================================================================================
                ' Cancel はされていないがフォーカス変更時に値が以前とは異なる場合 DifferentFromTextBeforeTheEditing イベント発生させる.
                '================================================================================================
                Dim pIsSearch As Boolean = String.Compare(TextBeforeTheEditing, Me.Text) <> 0
                ' Enter 時と Validating 時とで値が異なっている場合にイベント発生.
                If pIsSearch Then
                    ' イベント発生.
                    RaiseEvent DifferentFromTextBeforeTheEditing(Me, EventArgs.Empty)
                End If
                ' True only when some search value is present, IsSearch is True and no row
                ' matches; AndAlso short-circuits, so IsExistMatchRecord, which can throw, runs
                ' only after the first two tests pass.
                Dim FocusChange As Boolean = False

                '★FocusChange の条件
                '　Text ・・・ ﾃｷｽﾄ値が存在するか.
                '　SearchValue.IsSearch ・・・ IsSearchが True かつ 子コントロールが存在するか.
                '　IsExistMatchRecord() ・・・ 渡されたパラメータを元にマッチするレコードが取得できることを確認するメソッド.
                If Not SearchManager2.IsAllSearchValueIsNullOrEmpty(Me.Text, Me.SearchValue.LinkControls) AndAlso Me.SearchValue.IsSearch AndAlso Not IsExistMatchRecord() Then
                    FocusChange = True
                End If

                '★FocusChange の条件
                '　FocusChange ・・・ IsExistMatchRecord() が False の条件を指す.
                '
                '＊ 以下の場合に Cancel=False(フォーカス移動)
                '　連携コントロール上にフォーカスがある場合
                '　 ↓
                '　IsExistMatchRecord が True，または IsNonMatchFocusChange が True.
                '
                '　上記以外の場合 Cancel=True(フォーカス変更キャンセル).
                If FocusChange Then
                    ' The deepest active control of the top-level form decides whether leaving is
                    ' allowed; CType requires TopLevelControl to be a Form, and any other control
                    ' type throws InvalidCastException.
                    Dim LowestLevelActiveControl As Control = ShareMethods.GetLowestLevelActiveControl(CType(Me.TopLevelControl, Form))  'トップレベルコントロール上の最下層(最前面)コントロールを取得。
                    Dim blnContains As Boolean = False

                    ' Focus moving onto one of the link controls is never cancelled here, even
                    ' when no row matches.
                    blnContains = SearchManager2.IsLinkControlContains(LowestLevelActiveControl, Me.SearchValue.LinkControls)    '連携コントロールであれば True。

                    If blnContains = False Then 'フォーカスがあるコントロールが、連携コントロールでない場合…
                        ' Example: no match, focus going to an unrelated button,
                        ' IsNonMatchFocusChange False gives Cancel True and focus stays; the same
                        ' case with IsNonMatchFocusChange True lets focus go.
                        If Me.SearchValue.IsNonMatchFocusChange = False Then 'コントロールが非マッチ後にフォーカス変更できない場合
                            e.Cancel = True
                        End If
                    End If
                End If
                '================================================================================================================================================================================
                ' Cancel はされていないがフォーカス変更時に値が以前とは異なっており子コントロールの該当レコードが存在しない場合 SearchIsNotMatch イベント発生させる.
                '=================================================================================================================================================================================
                ' Enter 時と Validating 時とで値が異なっている かつ 該当レコードが存在しない場合
                If pIsSearch Then
                    ' SearchIsNotMatch depends on FocusChange rather than e.Cancel, so it also
                    ' fires when focus was allowed to leave.
                    If FocusChange Then
                        ' イベント引数
                        Dim idsa As New SearchEventArgs(Me.Name, MyBase.ControlName)
                        ' イベント発生
                        RaiseEvent SearchIsNotMatch(Me, idsa)
                    End If
                End If
                '================================================================================
                ' Cancel はされておらずフォーカス変更時に Enter からの値が変更されていた場合に DifferentFromTextBeforeTheEdited イベント発生させる.
                '================================================================================
                ' Enter 時と Validating 時とで値が異なっている場合
                If pIsSearch Then
                    ' イベント引数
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
        ' Validated is only raised when Validating was not cancelled, so after a cancel the Enter
        ' snapshot stays and the next Validating still sees the change.
        MyBase.OnValidated(e)
        BeforeValueEndEdit()
    End Sub

    Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
        MyBase.OnVisibleChanged(e)
        ' Becoming visible makes the current text the baseline, so text assigned while hidden is
        ' not reported as an edit later.
        If Me.Visible Then
            BeforeValueEndEdit()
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
        ' In IsNone mode the core runs with the mode temporarily set to IsAutoView, and the
        ' Finally restores IsNone even if the core throws; any other mode is used as it is.
        If Me.SearchValue.Search = SearchManager2.EnumSearchMode.IsNone Then
            Dim row As DataRow = Nothing
            Try
                Me.SearchValue.Search = SearchManager2.EnumSearchMode.IsAutoView
                row = Me.ChildValueSearchSetCore(pSearchText)
            Finally
                Me.SearchValue.Search = SearchManager2.EnumSearchMode.IsNone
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
        ' Returns Nothing without touching any child when IsSearch is False. Each item from
        ' GetChildValues pairs a ChildControl key with an array whose slot 0 is the display value
        ' and slot 1 is a DataRow or Nothing.
        Dim pSearchManager As SearchManager2 = Me.SearchValue
        Dim pValues As Collections.CollectionEx = Nothing 'コレクション型（仮） System.Arrayが格納されている。
        Dim pCC As ChildControl         'ChildControlクラス（仮）
        Dim pV As String = String.Empty 'リストからコントロールプロパティにセットする値
        Dim pValuesArray As Array = Nothing 'コレクション型（仮） 1コントロール分の値が格納されている。
        Dim pRow As DataRow = Nothing
        Dim pCOb As Control = Nothing   'ChildControlクラス.Control（仮）

        Try
            If pSearchManager.IsSearch Then
                pValues = pSearchManager.GetChildValues(pSearchText, Me.SearchValue.LinkControls)
                For Each iv As Collections.CollectionItem In pValues
                    pValuesArray = CType(iv.Item, Array) 'object型を配列へキャスト
                    ' A DBNull display value is written as an empty string.
                    pV = If(IsDBNull(pValuesArray.GetValue(0)), String.Empty, CStr(pValuesArray.GetValue(0))) '表示値の取得
                    'Rowが存在し取得出来ていなければ Row を取得()
                    If pValuesArray.GetValue(1) IsNot Nothing Then
                        ' Only the first non-Nothing row is kept for the return value; example:
                        ' items carrying Nothing, R1 and R2 return R1.
                        If pRow Is Nothing Then
                            pRow = CType(pValuesArray.GetValue(1), DataRow)
                        End If
                    End If
                    pCC = CType(iv.Key, ChildControl) '対象コントロール取得
                    pCOb = pCC.c

                    ' The display property is found by name on the runtime type of that object; a
                    ' name with no such public property leaves that child unchanged, and because a
                    ' String is passed, a property of another type makes SetValue throw.
                    Dim pPI As Reflection.PropertyInfo = pCOb.GetType.GetProperty(pCC.ChildControlDisplayProperty)
                    If pPI IsNot Nothing Then
                        pPI.SetValue(pCOb, pV, Nothing)
                    End If
                Next
                ' Nothing comes back when no item carried a row, including when the collection is
                ' empty.
                Return pRow
            End If
        Catch ex As Exception
            Throw
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' 指定したパラメータを元にマッチするレコードが取得できることを確認するメソッド
    ''' </summary>
    ''' <returns>マッチするレコードが取得できるか</returns>
    Public Function IsExistMatchRecord() As Boolean
        Dim rows() As DataRow = Nothing
        Try
            ' The search uses this text plus the link controls. A Nothing array means the search
            ' conditions were not met and raises InvalidOperationException, an empty array means
            ' no match, and anything else means a match. CBool(1) is True, so both tests are plain
            ' truth checks.
            rows = Me.SearchValue.GetSearchRows(Me.Text, Me.SearchValue.LinkControls)
            '取得される行配列が Nothing であれば
            If CBool(1) = CBool(rows Is Nothing) Then
                Throw New InvalidOperationException("SearchManager2の検索条件を満たしていない為処理を実行できませんでした。")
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
    End Sub
End Class
End Namespace
