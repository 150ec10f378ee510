Namespace Share
    ''' <summary>
    ''' A plain holder: the fields are public and unchecked, so each flag holds whatever the caller
    ''' sets.
    ''' </summary>
    Public Class CharInfo
        ''' <summary>
        ''' テーマを保持する
        ''' </summary>
        ''' <remarks></remarks>
        Public Value As String
        ''' <summary>
        ''' ダブルバイト文字であればTrue、シングルバイト文字であればFalseが入るフラグ
        ''' </summary>
        ''' <remarks></remarks>
        Public ShiftJisFlag As Boolean
        ''' <summary>
        ''' 現在のテーマであればTrue
        ''' </summary>
        ''' <remarks></remarks>
        Public CurrentFlag As Boolean

    End Class
End Namespace
