' Two event-argument types that each carry a pair of strings: BeforeAfterTextEventArgs holds a
' before text and an after text, and SearchEventArgs holds a name and a control name. Each value
' is set once in the constructor and then read through a read-only property.
Namespace Win.Forms
    Public Class BeforeAfterTextEventArgs
        Inherits EventArgs

        Public Sub New(ByVal pBeforeText As String, ByVal pAfterText As String)
            MyBase.New()

            ' The arguments are stored as given. A Nothing argument replaces the String.Empty
            ' field default, so the matching property then returns Nothing.
            _BeforeText = pBeforeText
            _AfterText = pAfterText
        End Sub

        Public ReadOnly Property BeforeText() As String
            Get
                Return _BeforeText
            End Get
        End Property
        Private _BeforeText As String = String.Empty

        Public ReadOnly Property AfterText() As String
            Get
                Return _AfterText
            End Get
        End Property
        Private _AfterText As String = String.Empty
    End Class
    Public Class SearchEventArgs
        Inherits EventArgs

        Public Sub New(ByVal pName As String, ByVal pControlName As String)
            MyBase.New()

            _Name = pName
            _ControlName = pControlName
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return _Name
            End Get
        End Property
        Private _Name As String = String.Empty

        Public ReadOnly Property ControlName() As String
            Get
                Return _ControlName
            End Get
        End Property
        Private _ControlName As String = String.Empty
    End Class

End Namespace
