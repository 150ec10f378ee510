''' <summary>
''' Declares a public class that has no members, state or behavior.
''' </summary>
Public Class Z01001T_04

End Class
