' Text box that keeps characters not representable in Shift_JIS out of its text while
' IsNonShiftJISCharRemove is on and the box is enabled and not read-only. Two paths apply the same
' removal. A Format handler on each Text data binding cleans values coming from the data source
' before they are shown, and OnTextChanged cleans typed or pasted text, rewrites Text and moves
' the caret. The Format handler is attached and detached by watching
' DataBindings.CollectionChanging, so Text bindings added after construction are covered too.
' Exceptions in either path are caught and passed to DebugMessage instead of propagating.
Imports System.ComponentModel
Imports GalveTor.Collections
Imports GalveTor.Share

Namespace Win.Forms.ValroRo
<ToolboxItem(True)> _
<LicenseProvider(GetType(LicenseProvider))> _
Public Class GcTextBoxEx
    Inherits GcTextBoxExBase
    Implements INonShiftJISManaged

    ''' <summary>
    ''' Defaults to True; the ShouldSerialize and Reset members below keep the designer in step with
    ''' this default.
    ''' </summary>
    Private _IsNonShiftJISCharRemove As Boolean = True

    Public Sub New()
        MyBase.New()
        MyInitialize()
    End Sub

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
        MyInitialize()
    End Sub
    Private Sub MyInitialize()
        '================================================================
        ' Bind の Format イベントにて処理を行う.
        '================================================================
        ' コレクションが新規変更された時に発生するイベントハンドラの「CollectionChangeAction」属性により処理を分ける.
        RemoveHandler Me.DataBindings.CollectionChanging, AddressOf DataBindings_CollectionChanging
        ' Removing before adding leaves a single subscription even if this runs more than once.
        AddHandler Me.DataBindings.CollectionChanging, AddressOf DataBindings_CollectionChanging
    End Sub
    ''' <summary>
    ''' コレクションが新規変更された時に発生するイベントハンドラ.
    ''' </summary>
    ''' <param name="sender">コレクション</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks>「CollectionChangeAction」属性に応じて処理を実行.</remarks>
    Private Sub DataBindings_CollectionChanging(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
        Dim target As Binding = Nothing

        Select Case e.Action
            ' CollectionChanging fires before the change, so e.Element is the binding about to be
            ' added. Only Text bindings get the handler, and remove-then-add keeps it to one per
            ' binding even if the same binding is added twice.
            Case CollectionChangeAction.Add
                target = CType(e.Element, Binding)
                ' プロパティ名称が [Text] の場合処理を実行.
                If target.PropertyName = "Text" Then
                    ' 二重登録とならない様にリムーブ後アドレスハンドラ.
                    RemoveHandler target.Format, AddressOf Binding_Format
                    AddHandler target.Format, AddressOf Binding_Format
                End If
            Case CollectionChangeAction.Remove
                target = CType(e.Element, Binding)
                ' プロパティ名称が [Text] の場合処理を実行.
                If target.PropertyName = "Text" Then
                    RemoveHandler target.Format, AddressOf Binding_Format
                End If
            ' Refresh detaches the handler from every Text binding and attaches nothing back.
            Case CollectionChangeAction.Refresh
                For Each target In Me.DataBindings
                    ' プロパティ名称が [Text] の場合処理を実行.
                    If target.PropertyName = "Text" Then
                        RemoveHandler target.Format, AddressOf Binding_Format
                    End If
                Next
        End Select
    End Sub
    ''' <summary>
    ''' バインドデータ変換イベントの新規設定.
    ''' </summary>
    ''' <param name="sender">バインド型変数</param>
    ''' <param name="e">コンバートイベント引数</param>
    ''' <remarks>渡されたオブジェクトの値に対してShift_JISに変換できない文字を
    ''' RemoveNonShiftJISCharsメソッドにて置き換えて新規設定.</remarks>
    Private Sub Binding_Format(ByVal sender As Object, ByVal e As System.Windows.Forms.ConvertEventArgs)
        Dim pPrevValue As String = String.Empty

        ' Format runs as a value flows from the data source to the control, so only the displayed
        ' text is cleaned and nothing is written back here.
        Try
            ' 値の取得
            If Me.IsNonShiftJISCharRemove AndAlso _
                Not Me.ReadOnly AndAlso _
                Me.Enabled Then
                ' Convert.ToString turns Nothing or DBNull into an empty string. e.Value is
                ' replaced by a string only when cleaning changed it; otherwise the original
                ' object of whatever type is kept.
                pPrevValue = ShareMethods.RemoveNonShiftJISChars(Convert.ToString(e.Value))
                ' 取得値が変換後の値と違ったなら.
                If Convert.ToString(e.Value) <> pPrevValue Then
                    ' 値の退避.
                    e.Value = pPrevValue
                End If
            End If
        Catch ex As Exception
            ' Any exception is swallowed, leaving e.Value as it stood at that point.
            DebugMessage(System.Reflection.MethodBase.GetCurrentMethod().Name, Convert.ToString(e.Value), pPrevValue)
        End Try
    End Sub

    ''' <summary>
    ''' Shift_JISに対応していない文字を扱う場合に有効にします。
    ''' 基本的に True を使用して下さい。
    ''' </summary>
    ''' <remarks>Shift_JISでエンコードできない文字を置き換える場合に有効にします。</remarks>
    <Browsable(True)> _
    <Category("MyProperty")> _
    <Description("Shift_JIS で表現できない文字を許容しない場合は True を設定します。")> _
    Public Property IsNonShiftJISCharRemove() As Boolean Implements INonShiftJISManaged.IsNonShiftJISCharRemove
        Get
            Return _IsNonShiftJISCharRemove
        End Get
        Set(ByVal value As Boolean)
            _IsNonShiftJISCharRemove = value
        End Set
    End Property

    Private Function ShouldSerializeIsNonShiftJISCharRemove() As Boolean
        ' The designer writes this property only when it is False.
        Return _IsNonShiftJISCharRemove <> True
    End Function
    Protected Sub ResetIsNonShiftJISCharRemove()
        ' Reset restores the True default, matching ShouldSerialize above.
        _IsNonShiftJISCharRemove = True
    End Sub
    ''' <summary>
    ''' テキストプロパティ変更時に発生
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks>Shift_JISでエンコードできない文字を置き換える</remarks>
    Protected Overrides Sub OnTextChanged(ByVal e As System.EventArgs)
        Const cSTRSUBSTITUTION As String = "（？）"
        ' Text before cleaning, kept for the comparison and for DebugMessage.
        Dim pOriginalValue As String = Me.Text
        Dim pPreviousValue As String = String.Empty
        Dim pChgValueFlag As Boolean = False
        Dim pTemp As String = String.Empty
        Dim pCurrentPosition As Integer = 0
        Dim pNonShiftJISChars As List(Of CharInfo)
        ' ループカウンタの定義.
        Dim idw As Integer

        Try
            If Me.IsNonShiftJISCharRemove AndAlso _
                Not Me.ReadOnly AndAlso _
                Me.Enabled Then
                ' 置き換えデータの取得.
                pPreviousValue = ShareMethods.RemoveNonShiftJISChars(pOriginalValue)
                ' 値に変更が有る場合.
                If pOriginalValue <> pPreviousValue Then
                    pChgValueFlag = True

                    ' 変換対象文字列の長さを取得
                    pNonShiftJISChars = ShareMethods.GetNonShiftJisStrings(pOriginalValue, MyBase.SelectionStart)
                    ' Walks the segments in order, summing lengths. A non-Shift_JIS segment adds
                    ' its length. The walk stops at the segment flagged as the caret position,
                    ' adding that segment's length first only if it is non-Shift_JIS. Shift_JIS
                    ' segments before the caret add nothing.
                    For idw = 0 To (pNonShiftJISChars.Count - 1)
                        If pNonShiftJISChars.Item(idw).ShiftJisFlag = False AndAlso _
                            pNonShiftJISChars.Item(idw).CurrentFlag = True Then
                            ' Shift_JIS文字列に存在せず、現在の入力位置にある文字列の場合
                            pCurrentPosition += pNonShiftJISChars.Item(idw).Value.Length
                            Exit For
                        ElseIf pNonShiftJISChars.Item(idw).ShiftJisFlag = False AndAlso _
                                pNonShiftJISChars.Item(idw).CurrentFlag = False Then
                            ' Shift_JIS文字列に存在せず、現在の入力値より左にある文字列の場合
                            pCurrentPosition += pNonShiftJISChars.Item(idw).Value.Length
                        ElseIf pNonShiftJISChars.Item(idw).ShiftJisFlag = True AndAlso _
                                pNonShiftJISChars.Item(idw).CurrentFlag = True Then
                            ' Shift_JIS文字列に存在し、現在の入力位置にある文字列の場合
                            ' 本来考慮すべきは現在の入力位置より左に置換対象となる Unicode 文字があった場合だが
                            ' その状況は起きえないため考慮外とする
                            Exit For
                        End If
                    Next

                    ' The sum is clamped to the cleaned length; example: segments of length 1
                    ' before the caret and 2 at the caret give 3, and with cleaned text of length
                    ' 2 the caret goes to 2.
                    Select Case True
                        Case pCurrentPosition >= 0 AndAlso _
                             pCurrentPosition <= pPreviousValue.Length
                            pTemp = pPreviousValue

                        Case Else
                            pCurrentPosition = pPreviousValue.Length
                            pTemp = pPreviousValue
                    End Select

                    ' Setting Text raises TextChanged and re-enters this method; the inner pass
                    ' rewrites only if the cleaned text still differs from its own cleaning. Both
                    ' passes call the base, so subscribers see two TextChanged events for one
                    ' cleaned edit.
                    Me.Text = pTemp
                    ' Clearing the selection first keeps the caret position set next from
                    ' extending an existing selection.
                    Me.Select(0, 0)
                    Me.SelectionStart = pCurrentPosition
                End If
            End If
        Catch ex As Exception
            ' Exceptions are swallowed, and the base TextChanged still runs below.
            DebugMessage(System.Reflection.MethodBase.GetCurrentMethod().Name, pOriginalValue, pPreviousValue)
        End Try
        MyBase.OnTextChanged(e)
    End Sub

    ''' <summary>
    ''' Builds a multi-line note from the control name, the method name and the text before and
    ''' after cleaning.
    ''' </summary>
    Private Sub DebugMessage(ByVal pMethodsName As String, ByVal pBeforeValue As String, ByVal pAfterValue As String)
        Dim pDebugMessage As String = String.Empty

        pDebugMessage &= String.Format("{0}.{1}：独自テキスト改変処理に失敗しました。★デバッグメモ★", Me.Name, pMethodsName) & System.Environment.NewLine
        pDebugMessage &= String.Format("　BeforeValue：{0}", pBeforeValue) & System.Environment.NewLine
        pDebugMessage &= String.Format("　AfterValue ：{0}", pAfterValue) & System.Environment.NewLine & System.Environment.NewLine
    End Sub
End Class
End Namespace
