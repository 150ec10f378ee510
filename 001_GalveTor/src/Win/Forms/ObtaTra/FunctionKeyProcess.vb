' Settings object for ButtonFunctionEx: which function key triggers its automatic click, and
' whether FunctionKeyDown is raised first. Through FunctionKeyProcessConverter it appears in the
' designer as an expandable property.
Imports System
Imports System.ComponentModel

Namespace Win.Forms.ObtaTra
Public Class FunctionKeyProcess

#Region "プロパティ"

    ''' <summary>
    ''' クリックイベントを発生させるファンクションキーを指定します
    ''' </summary>
    Public Enum FunctionKeysEnum
        ''' <summary>
        ''' Each value equals the matching System.Windows.Forms.Keys code, with None as zero, which
        ''' lets ButtonFunctionEx compare this enum directly with a Keys value.
        ''' </summary>
        None = 0
        F1 = &H70
        F2 = &H71
        F3 = &H72
        F4 = &H73
        F5 = &H74
        F6 = &H75
        F7 = &H76
        F8 = &H77
        F9 = &H78
        F10 = &H79
        F11 = &H7A
        F12 = &H7B
        F13 = &H7C
        F14 = &H7D
        F15 = &H7E
        F16 = &H7F
        F17 = &H80
        F18 = &H81
        F19 = &H82
        F20 = &H83
        F21 = &H84
        F22 = &H85
        F23 = &H86
        F24 = &H87
    End Enum

    Private _AutoClickFunctionKeyType As FunctionKeysEnum = FunctionKeysEnum.None

    <Description("ファンクションキーを指定するとそのキーが押下された時にClickイベントが発生します。" & vbCrLf & _
                 "※ParentFormのKeyDownに依存する為、「ParentForm.KeyPreview=True」である必要があります。")> _
    Public Property AutoClickFunctionKeyType() As FunctionKeysEnum
        Get
            Return _AutoClickFunctionKeyType
        End Get
        Set(value As FunctionKeysEnum)
            _AutoClickFunctionKeyType = value
        End Set
    End Property

    ''' <summary>
    ''' Any key other than None is written to designer code; None is the default and is omitted.
    ''' </summary>
    Private Function ShouldSerializeAutoClickFunctionKeyType() As Boolean
        Return _AutoClickFunctionKeyType <> FunctionKeysEnum.None
    End Function

    Protected Sub ResetAutoClickFunctionKeyType()
        _AutoClickFunctionKeyType = FunctionKeysEnum.None
    End Sub

    ''' <summary>
    ''' Backing field for CanFunctionKeyRaiseEvent; its False default matches the DefaultValue
    ''' attribute, so only True is serialized.
    ''' </summary>
    Private _CanFunctionKeyDown As Boolean = False

    ''' <summary>
    ''' ファンクションキー押下時にイベントを発生させるかどうかを指定します
    ''' </summary>
    <DefaultValue(False) _
    , Description("AutoClickFunctionKeyTypeで指定されたKeyが押された時にイベントを発生させるかどうかを指定します。" & _
    vbCrLf & "※ParentFormのKeyDownに依存する為、「ParentForm.KeyPreview=True」である必要があります。" & _
    vbCrLf & "　イベントはClickイベントの前に発生します。")> _
    Public Property CanFunctionKeyRaiseEvent As Boolean
        Get
            Return _CanFunctionKeyDown
        End Get
        Set(value As Boolean)
            _CanFunctionKeyDown = value
        End Set
    End Property

#End Region

End Class
End Namespace
