''' <summary>
''' Declares a public class that has no members and holds no state.
''' </summary>
Public Class Z01000T_01

End Class
