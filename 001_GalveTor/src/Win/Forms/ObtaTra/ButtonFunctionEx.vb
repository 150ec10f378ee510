' A button that clicks itself when a chosen function key is pressed on the form that contains it.
' Each visibility change runs OnVisibleChanged, which finds the top-level Form and moves the
' KeyDown subscription to it. The handler maps Shift+F1 through F12 to F13 through F24 and
' compares the result with FunctionKeyProcess.AutoClickFunctionKeyType. On a match it may raise
' FunctionKeyDown and then calls PerformClick, which still passes the busy-worker check in
' ButtonExBase.OnClick.
Imports System.ComponentModel

Namespace Win.Forms.ObtaTra
''' <summary>
''' 指定したファンクションキーを押すと自動的に Click が発生します
''' </summary>
<ToolboxItem(True)> _
Public Class ButtonFunctionEx
    Inherits ButtonExBase

#Region "イベント"
    ''' <summary>
    ''' FunctionKeyDown 時に発生します
    ''' </summary>
    ''' <remarks>
    ''' ※ParentFormのKeyDownに依存する為、「ParentForm.KeyPreview=True」である必要があります。
    ''' </remarks>
    <Description("Functionキー押下時に発生します。" & vbCrLf & _
                 "※ParentFormのKeyDownに依存する為、「ParentForm.KeyPreview=True」である必要があります。") _
    , Category("MyEvent")> _
    Public Event FunctionKeyDown As FunctionKeyDownEventHandler
    Public Delegate Sub FunctionKeyDownEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
#End Region

#Region "自己定義"
    Private MyParentForm As Form = Nothing
    Private _FunctionKeyProcess As FunctionKeyProcess = Nothing
#End Region

#Region "プロパティ"

    ''' <summary>
    ''' FunctionKey押下時の処理に関する設定を行います。
    ''' </summary>
    <Category("MyProperty") _
    , Description("FunctionKey押下時の処理に関する設定を行います。") _
    , TypeConverter(GetType(GalveTor.Win.Forms.ObtaTra.FunctionKeyProcessConverter))> _
    Public Property FunctionKeyProcess() As FunctionKeyProcess
        Get
            ' Created on first read, so the getter never returns Nothing; the key handler and
            ' ShouldSerializeFunctionKeyProcess both depend on this.
            If _FunctionKeyProcess Is Nothing Then _FunctionKeyProcess = New FunctionKeyProcess
            Return _FunctionKeyProcess
        End Get
        Set(value As FunctionKeyProcess)
            _FunctionKeyProcess = value
        End Set
    End Property

    Private Function ShouldSerializeFunctionKeyProcess() As Boolean
        ' Compares against a fresh default instance (None, False), so the setting is serialized
        ' only when at least one of the two values differs from its default.
        Dim inst As New FunctionKeyProcess
        If inst.AutoClickFunctionKeyType = Me.FunctionKeyProcess.AutoClickFunctionKeyType AndAlso
           inst.CanFunctionKeyRaiseEvent = Me.FunctionKeyProcess.CanFunctionKeyRaiseEvent Then
            Return False
        End If
        Return True
    End Function

    Protected Sub ResetFunctionKeyProcess()
        _FunctionKeyProcess = New FunctionKeyProcess
    End Sub
#End Region

#Region "メソッド"

    ''' <summary>
    ''' 対象フォームの key_down で Enter キーを消費させるようにする
    ''' </summary>
    Private Sub MyParentForm_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        ' The KeyDown handler stays attached to the form, so a disabled or hidden button has to
        ' ignore keys here.
        If Not Enabled OrElse Not Visible Then Exit Sub

        Dim tmpKeyData As Keys = ConvertFunctionKey(e)

        ' FunctionKeysEnum uses the same numeric codes as Keys, so the two compare directly. For
        ' example, Shift+F3 converts to Keys.F15 (&H7E), which equals FunctionKeysEnum.F15.
        ' Ctrl+F5 gives KeyData F5 plus the Control flag, which matches no enum value.
        If Me.FunctionKeyProcess.AutoClickFunctionKeyType = tmpKeyData Then
            If FunctionKeyProcess.CanFunctionKeyRaiseEvent Then
                ' Subscribers receive a new KeyEventArgs carrying the converted key, such as F15
                ' for Shift+F3. Setting Handled on it does not change the form's own event
                ' arguments.
                Dim tmpKeyEvent As New System.Windows.Forms.KeyEventArgs(tmpKeyData)
                RaiseEvent FunctionKeyDown(Me, tmpKeyEvent)
            End If

            ' The click happens whether or not the event was raised, and always after it.
            PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' 所属フォーム 参照を検索
    ''' </summary>
    Protected Overrides Sub OnVisibleChanged(e As System.EventArgs)

        Try
            ' Work is done only when the top-level control has changed since the last hookup, so
            ' repeated visibility toggles do not add duplicate KeyDown handlers.
            If Me.TopLevelControl IsNot MyParentForm Then
                Dim tmpParentForm As Form = Nothing

                '所属フォームが居ない場合
                '参照を解除して終了
                If (TypeOf Me.TopLevelControl Is Form) = False OrElse Me.TopLevelControl Is Nothing Then
                    tmpParentForm = Nothing
                    GoTo PARENT_FORM_CHECK
                End If

                '定義元がForm
                If (TypeOf Me.TopLevelControl Is Form) Then
                    tmpParentForm = CType(Me.TopLevelControl, Form)
                End If

PARENT_FORM_CHECK:
                ' No containing Form: unhook from the old form, if any, and forget it.
                If tmpParentForm Is Nothing Then
                    'イベントハンドラを解除して参照を破棄
                    If MyParentForm IsNot Nothing Then
                        RemoveHandler MyParentForm.KeyDown, AddressOf MyParentForm_KeyDown
                    End If
                    MyParentForm = tmpParentForm
                    Exit Try
                End If
                '解放
                If MyParentForm IsNot Nothing Then
                    RemoveHandler MyParentForm.KeyDown, AddressOf MyParentForm_KeyDown
                    MyParentForm = tmpParentForm
                    AddHandler MyParentForm.KeyDown, AddressOf MyParentForm_KeyDown
                    Exit Try
                End If

                ' First attachment, when no form was known before.
                MyParentForm = tmpParentForm

                If MyParentForm IsNot Nothing Then
                    AddHandler MyParentForm.KeyDown, AddressOf MyParentForm_KeyDown
                End If

            End If

        Catch ex As Exception
            Throw
        End Try


        MyBase.OnVisibleChanged(e)
    End Sub

    ''' <summary>
    ''' 所属フォームキーイベント引数のキーコードを Shift 押下由来なのかどうかを判断し
    ''' 区別できる場合は 押下されたファンクションキーに対応する KeyBoard Enum を返す
    ''' </summary>
    Private Function ConvertFunctionKey(pKeyEvent As System.Windows.Forms.KeyEventArgs) As Keys
        ' Modifiers must equal Shift exactly, so Ctrl+Shift+F1 is not converted and is returned as
        ' KeyData with both modifier flags.
        If pKeyEvent.Modifiers = Keys.Shift Then
            '  + ファンクションキーはF1-F12だがシフトで入力できるものをシフトつきにする
            Select Case pKeyEvent.KeyCode
                Case Keys.F1 : Return Keys.F13
                Case Keys.F2 : Return Keys.F14
                Case Keys.F3 : Return Keys.F15
                Case Keys.F4 : Return Keys.F16
                Case Keys.F5 : Return Keys.F17
                Case Keys.F6 : Return Keys.F18
                Case Keys.F7 : Return Keys.F19
                Case Keys.F8 : Return Keys.F20
                Case Keys.F9 : Return Keys.F21
                Case Keys.F10 : Return Keys.F22
                Case Keys.F11 : Return Keys.F23
                Case Keys.F12 : Return Keys.F24
            End Select
        End If
        ' Keys that are not converted, including Shift with a non-function key, are returned with
        ' their modifier flags, so they match only enum values that carry no modifiers.
        Return pKeyEvent.KeyData
    End Function

#End Region
End Class
End Namespace
