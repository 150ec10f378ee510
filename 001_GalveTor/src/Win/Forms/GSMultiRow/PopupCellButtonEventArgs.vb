' Event arguments for a popup cell button, adding the related editing control to the library's
' cell arguments. Three constructors identify the cell by row and cell index, by scope and
' section, or by a CellPosition; each stores the control, and EditControl returns it unchanged.
Imports GrapeCity.Win.MultiRow
Imports GalveTor.Win.Forms.ValroRo
Namespace Win.Forms.GSMultiRow
    Public Class PopupCellButtonEventArgs : Inherits CellEventArgs

#Region " Variables "

        ''' <summary>
        ''' Holds whatever control the caller passed, including Nothing.
        ''' </summary>
        Private _EditControl As System.Windows.Forms.Control = Nothing

#End Region

#Region " Constructor "
        Public Sub New(ByVal pRowIndex As Integer, _
                       ByVal pCellIndex As Integer, _
                       ByVal pCellName As String, _
                       ByVal pEditCtrl As System.Windows.Forms.Control)
            MyBase.New(pRowIndex, pCellIndex, pCellName)
            Me._EditControl = pEditCtrl
        End Sub

        Public Sub New(ByVal pScope As CellScope, _
                       ByVal pSectionIndex As Integer, _
                       ByVal pCellIndex As Integer, _
                       ByVal pCellName As String, _
                       ByVal pEditCtrl As System.Windows.Forms.Control)
            MyBase.New(pScope, pSectionIndex, pCellIndex, pCellName)
            Me._EditControl = pEditCtrl
        End Sub

        Public Sub New(ByVal pCellPosition As CellPosition, _
                       ByVal pEditCtrl As System.Windows.Forms.Control)
            ' Unpacks the CellPosition into the same base constructor as the scope-based overload,
            ' so both give identical arguments.
            MyBase.New(pCellPosition.Scope, pCellPosition.SectionIndex, pCellPosition.CellIndex, pCellPosition.CellName)
            Me._EditControl = pEditCtrl
        End Sub
#End Region

#Region " Properties "
        Public ReadOnly Property EditControl() As System.Windows.Forms.Control
            Get
                Return Me._EditControl
            End Get
        End Property

#End Region

    End Class
End Namespace
