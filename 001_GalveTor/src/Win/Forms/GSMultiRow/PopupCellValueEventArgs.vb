' Event arguments reporting the result of a popup cell: the related editing control, two result
' values and the dialog result. Three constructors identify the cell by row and cell index, by
' scope and section, or by a CellPosition. Each constructor stores all four results, and read-only
' properties return them unchanged.
Imports GrapeCity.Win.MultiRow
Imports GalveTor.Win.Forms.ValroRo
Namespace Win.Forms.GSMultiRow
    Public Class PopupCellValueEventArgs : Inherits CellEventArgs

#Region " Variables "
        Private _EditControl As System.Windows.Forms.Control = Nothing
        Private _Value As Object = Nothing
        Private _Value2 As Object = Nothing
        ''' <summary>
        ''' The None initializer is always overwritten, since every constructor assigns the passed
        ''' result.
        ''' </summary>
        Private _DialogResult As System.Windows.Forms.DialogResult = DialogResult.None
#End Region

#Region " Constructor "
        Public Sub New(ByVal pRowIndex As Integer, _
                       ByVal pCellIndex As Integer, _
                       ByVal pCellName As String, _
                       ByVal pEditCtrl As System.Windows.Forms.Control, _
                       ByVal pResultValue As Object, _
                       ByVal pResultValue2 As Object, _
                       ByVal pResult As System.Windows.Forms.DialogResult)
            MyBase.New(pRowIndex, pCellIndex, pCellName)
            Me._EditControl = pEditCtrl
            Me._Value = pResultValue
            Me._Value2 = pResultValue2
            Me._DialogResult = pResult
        End Sub

        Public Sub New(ByVal pScope As CellScope, _
                       ByVal pSectionIndex As Integer, _
                       ByVal pCellIndex As Integer, _
                       ByVal pCellName As String, _
                       ByVal pEditCtrl As System.Windows.Forms.Control, _
                       ByVal pResultValue As Object, _
                       ByVal pResultValue2 As Object, _
                       ByVal pResult As System.Windows.Forms.DialogResult)
            MyBase.New(pScope, pSectionIndex, pCellIndex, pCellName)
            Me._EditControl = pEditCtrl
            Me._Value = pResultValue
            Me._Value2 = pResultValue2
            Me._DialogResult = pResult
        End Sub

        Public Sub New(ByVal pCellPosition As CellPosition, _
                       ByVal pEditCtrl As System.Windows.Forms.Control, _
                       ByVal pResultValue As Object, _
                       ByVal pResultValue2 As Object, _
                       ByVal pResult As System.Windows.Forms.DialogResult)
            ' Unpacks the CellPosition into the same base constructor as the scope-based overload.
            MyBase.New(pCellPosition.Scope, pCellPosition.SectionIndex, pCellPosition.CellIndex, pCellPosition.CellName)
            Me._EditControl = pEditCtrl
            Me._Value = pResultValue
            Me._Value2 = pResultValue2
            Me._DialogResult = pResult
        End Sub
#End Region

#Region " Properties "
        Public ReadOnly Property EditControl() As System.Windows.Forms.Control
            Get
                Return Me._EditControl
            End Get
        End Property

        ''' <summary>
        ''' Returned as the Object passed in, so callers cast it to the type they expect; Value2
        ''' works the same way.
        ''' </summary>
        Public ReadOnly Property Value() As Object
            Get
                Return Me._Value
            End Get
        End Property

        Public ReadOnly Property Value2() As Object
            Get
                Return Me._Value2
            End Get
        End Property

        Public ReadOnly Property DialogResult() As System.Windows.Forms.DialogResult
            Get
                Return Me._DialogResult
            End Get
        End Property
#End Region

    End Class
End Namespace
