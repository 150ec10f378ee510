''' <summary>
''' Declares an empty public class with no fields, methods or behavior.
''' </summary>
Public Class Z01098T_02

End Class
