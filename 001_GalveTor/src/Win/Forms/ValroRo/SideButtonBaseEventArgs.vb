' Defines two event argument types that carry the SideButtonBase an event concerns. One adds it to
' plain EventArgs; the other adds it to MouseEventArgs, so handlers also get the button, click
' count, position and wheel delta.
Imports GrapeCity.Win.Editors

Namespace Win.Forms.ValroRo
''' <summary>
''' DateのEventArgs
''' </summary>
Public Class SideButtonBaseEventArgs
    Inherits EventArgs

    Private _SideButtonBase As SideButtonBase = Nothing

    Public Sub New(ByVal pSideButtonBase As SideButtonBase)
        Me._SideButtonBase = pSideButtonBase
    End Sub

    ''' <summary>
    ''' 操作対象となったSideButtonBase
    ''' </summary>
    Public ReadOnly Property SideButtonBase() As SideButtonBase
        Get
            Return Me._SideButtonBase
        End Get
    End Property

End Class

Public Class SideButtonBaseMouseEventArgs
    Inherits MouseEventArgs

    Private _SideButtonBase As SideButtonBase = Nothing

    ''' <summary>
    ''' The first five arguments go unchanged to the MouseEventArgs constructor; only the side
    ''' button is kept here.
    ''' </summary>
    Public Sub New(ByVal pButton As MouseButtons, ByVal pClicks As Integer, ByVal pX As Integer, ByVal pY As Integer, ByVal pDelta As Integer, ByVal pSideButtonBase As SideButtonBase)
        MyBase.New(pButton, pClicks, pX, pY, pDelta)
        Me._SideButtonBase = pSideButtonBase
    End Sub

    ''' <summary>
    ''' 操作対象となったSideButtonBase
    ''' </summary>
    Public ReadOnly Property SideButtonBase() As SideButtonBase
        Get
            Return Me._SideButtonBase
        End Get
    End Property

End Class
End Namespace
