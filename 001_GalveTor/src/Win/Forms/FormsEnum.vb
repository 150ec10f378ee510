' Holds the nested FormMode enumeration. IsNone is its first member and has the value 0, so it is
' the value of any FormMode variable that was never assigned.
Namespace Win.Forms

    ''' <summary>
    ''' フォーム関連Enum
    ''' </summary>
    ''' <remarks></remarks>
    Public Class FormsEnum

#Region " 画面状態モード "

        ''' <summary>
        ''' 画面状態モード
        ''' </summary>
        ''' <remarks></remarks>
        Public Enum FormMode
            IsNone
            IsNew
            IsEdit
            IsCopy
            IsRead
            IsDelete
        End Enum

#End Region

    End Class

End Namespace
