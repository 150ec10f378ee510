' Defines event-argument classes for an extended GcMultiRow grid, plus a toolbox-visible grid
' class. GcMultiRowExBaseEventArgs carries a name, the cell name, the editing control and the row
' and cell indexes, all fixed at construction. Its subclasses add before and after text, a cancel
' flag forwarded to a wrapped CancelEventArgs, or a side button. GcMultiRowEx only derives from
' GcMultiRowExBase and adds designer attributes.
Imports System.Windows.Forms
Imports System.ComponentModel

Namespace Win.Forms.GSMultiRow
    ''' <summary>
    ''' Common, read-only event data; every value is set once by the constructor and exposed
    ''' unchanged.
    ''' </summary>
    Public Class GcMultiRowExBaseEventArgs
        Inherits EventArgs

        Private _Name As String = String.Empty
        Private _CellName As String = String.Empty
        Private _EditingControl As Control = Nothing
        ''' <summary>
        ''' -1 is only the field default; the constructor always overwrites both indexes with the
        ''' caller's values.
        ''' </summary>
        Private _RowIndex As Integer = -1
        Private _CellIndex As Integer = -1

        Public Sub New(ByVal pName As String, _
                       ByVal pCellName As String, _
                       ByVal pEditControl As Control, _
                       ByVal pRowIndex As Integer, _
                       ByVal pCellIndex As Integer)

            MyBase.New()
            _Name = pName
            _CellName = pCellName
            ' Only the reference is stored, so handlers get the same control object the caller
            ' passed in.
            _EditingControl = pEditControl
            _RowIndex = pRowIndex
            _CellIndex = pCellIndex
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return _Name
            End Get
        End Property

        Public ReadOnly Property CellName() As String
            Get
                Return _CellName
            End Get
        End Property

        Public ReadOnly Property EditingControl() As Control
            Get
                Return _EditingControl
            End Get
        End Property

        Public ReadOnly Property RowIndex() As Integer
            Get
                Return _RowIndex
            End Get
        End Property

        Public ReadOnly Property CellIndex() As Integer
            Get
                Return _CellIndex
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Adds the cell text before and after a change, stored exactly as passed, including Nothing.
    ''' </summary>
    Public Class CellBeforeAfterTextEventArgs
        Inherits GcMultiRowExBaseEventArgs

        Private _BeforeText As String = String.Empty
        Private _AfterText As String = String.Empty

        Public Sub New(ByVal pName As String, _
                       ByVal pCellName As String, _
                       ByVal pEditControl As Control, _
                       ByVal pBeforeText As String, _
                       ByVal pAfterText As String, _
                       ByVal pRowIndex As Integer, _
                       ByVal pCellIndex As Integer)
            MyBase.New(pName, pCellName, pEditControl, pRowIndex, pCellIndex)
            InitializeProperty(pBeforeText, pAfterText)
        End Sub

        Private Sub InitializeProperty(ByVal pBeforeText As String, ByVal pAfterText As String)
            _BeforeText = pBeforeText
            _AfterText = pAfterText
        End Sub

        Public ReadOnly Property BeforeText() As String
            Get
                Return _BeforeText
            End Get
        End Property


        Public ReadOnly Property AfterText() As String
            Get
                Return _AfterText
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wraps a CancelEventArgs instead of copying its flag, so a handler that sets Cancel changes
    ''' the caller's original object.
    ''' </summary>
    Public Class CellCancelEventArgs
        Inherits GcMultiRowExBaseEventArgs

        Private _CancelEventArgsData As CancelEventArgs = Nothing

        Public Sub New(ByVal pName As String, _
                       ByVal pCellName As String, _
                       ByVal pEditControl As Control, _
                       ByVal pCancelEventArgs As CancelEventArgs, _
                       ByVal pRowIndex As Integer, _
                       ByVal pCellIndex As Integer)
            MyBase.New(pName, pCellName, pEditControl, pRowIndex, pCellIndex)
            InitializeProperty(pCancelEventArgs)
        End Sub

        Private Sub InitializeProperty(ByVal pCancelEventArgs As CancelEventArgs)
            _CancelEventArgsData = pCancelEventArgs
        End Sub

        Public Property Cancel() As Boolean
            Get
                ' If the wrapped CancelEventArgs was Nothing, reading or writing Cancel raises a
                ' NullReferenceException.
                Return _CancelEventArgsData.Cancel
            End Get
            Set(ByVal Value As Boolean)
                _CancelEventArgsData.Cancel = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Adds the GrapeCity editor side button passed by the caller, held as a reference.
    ''' </summary>
    Public Class GcTextBoxSideButtonEventArgs
        Inherits GcMultiRowExBaseEventArgs

        Private _SideButton As GrapeCity.Win.Editors.SideButtonBase = Nothing

        Public Sub New(ByVal pName As String, _
                       ByVal pCellName As String, _
                       ByVal pEditControl As Control, _
                       ByVal pSideButton As GrapeCity.Win.Editors.SideButtonBase, _
                       ByVal pRowIndex As Integer, _
                       ByVal pCellIndex As Integer)
            MyBase.New(pName, pCellName, pEditControl, pRowIndex, pCellIndex)
            _SideButton = pSideButton
        End Sub

        Public ReadOnly Property SideButton() As GrapeCity.Win.Editors.SideButtonBase
            Get
                Return _SideButton
            End Get
        End Property
    End Class


    ''' <summary>
    ''' ToolboxItem(True) lets the designer list this grid in the toolbox. The class adds nothing
    ''' beyond a constructor that calls the base one.
    ''' </summary>
    <LicenseProvider(GetType(System.ComponentModel.LicenseProvider)), _
    ToolboxItem(True)> _
    Public Class GcMultiRowEx
        Inherits GcMultiRowExBase

        Public Sub New()
            MyBase.New()
        End Sub

    End Class
End Namespace
