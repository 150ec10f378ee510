''' <summary>
''' Declares an empty public class that holds no fields, methods or state.
''' </summary>
Public Class Z01001T_02bk

End Class
