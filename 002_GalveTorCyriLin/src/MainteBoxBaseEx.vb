''' <summary>
''' Declares an empty class with no members, fields or behaviour.
''' </summary>
Public Class MainteBoxBaseEx

End Class
