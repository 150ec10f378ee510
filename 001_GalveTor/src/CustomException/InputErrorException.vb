' Exception for input errors that adds, beyond the error code and message items kept by
' MyException, a record of which screen element the error refers to. Each constructor gives the
' code or message enum to the base and then passes its target to InitializeProperty.
' InitializeProperty sorts the target into one kind and stores it in the matching field. Callers
' should read TargetObjectType first, because only the property of that kind is filled in.
' Serialization only goes through the base, so the target fields are not written out, and after
' deserializing TargetObjectType is back to IsNone.
Imports System.Runtime.Serialization
Imports System.Security.Permissions
Imports GrapeCity.Win.MultiRow
Imports GalveTor.Share
Imports GalveTor.GsData
Imports GalveTor.GsAttribute

Namespace CustomException
    <Serializable()> _
    Public NotInheritable Class InputErrorException
        Inherits MyException
        ''' <summary>
        ''' The target may be Nothing, a Control, a MultiRow Cell or a StructMultiRowCellAddress;
        ''' any other object is recorded as IsUnKnown and no target field is set.
        ''' </summary>
        Public Sub New(ByVal pCode As String, ByVal pMsgItems() As String, ByVal pTargetObject As Object)
            MyBase.New(pCode, pMsgItems)
            InitializeProperty(pTargetObject)
        End Sub
        <Obsolete("とりあえず使用しないで！")>
        Public Sub New(ByVal pCode As String, ByVal pMsgItems() As String, ByVal pTargetObject As Object, ByVal pMessage As String)
            ' The explicit message goes to the base Exception, so Message returns it instead of
            ' the default text.
            MyBase.New(pCode, pMsgItems, pMessage)
            InitializeProperty(pTargetObject)
        End Sub
        <Obsolete("とりあえず使用しないで！")>
        Public Sub New(ByVal pCode As String, ByVal pMsgItems() As String, ByVal pTargetObject As Object, ByVal pMessage As String, ByVal pInnerException As Exception)
            MyBase.New(pCode, pMsgItems, pMessage, pInnerException)
            InitializeProperty(pTargetObject)
        End Sub
        ''' <summary>
        ''' The position is given as a grid plus row and cell indexes and packed into a
        ''' StructMultiRowCellAddress, so it is classified as IsMultiRowCellAddress.
        ''' </summary>
        Public Sub New(ByVal pCode As String, ByVal pMsgItems() As String, ByVal pGcMultiRow As GcMultiRow, ByVal pRowIndex As Integer, ByVal pCellIndex As Integer)
            MyBase.New(pCode, pMsgItems)
            Dim paramList As New List(Of Object) From {pGcMultiRow, pRowIndex, pCellIndex}
            ' The setters are Friend, which lets this object initializer assign them inside the
            ' assembly.
            Dim desired As New StructMultiRowCellAddress With {.MultiRow = pGcMultiRow, .RowIndex = pRowIndex, .CellIndex = pCellIndex}
            InitializeProperty(desired)
        End Sub
        ''' <summary>
        ''' Same as the string-code form, except the base works out the error code from the enum
        ''' value.
        ''' </summary>
        Public Sub New(ByVal pEnmMsg As MessageEnum.EnumMessage, ByVal pMsgItems() As String, ByVal pTargetObject As Object)
            MyBase.New(pEnmMsg, pMsgItems)
            InitializeProperty(pTargetObject)
        End Sub
        Public Sub New(ByVal pEnmMsg As MessageEnum.EnumMessage, ByVal pMsgItems() As String, ByVal pGcMultiRow As GcMultiRow, ByVal pRowIndex As Integer, ByVal pCellIndex As Integer)
            MyBase.New(pEnmMsg, pMsgItems)
            Dim paramList As New List(Of Object) From {pGcMultiRow, pRowIndex, pCellIndex}
            Dim desired As New StructMultiRowCellAddress With {.MultiRow = pGcMultiRow, .RowIndex = pRowIndex, .CellIndex = pCellIndex}
            InitializeProperty(desired)
        End Sub
        Protected Sub New(ByVal pInfo As SerializationInfo, ByVal pContext As StreamingContext)
            MyBase.New(pInfo, pContext)
        End Sub
        Private Sub InitializeProperty(ByVal pTargetObject As Object)
            ' Select Case True takes the first case that is true, so the Nothing test runs before
            ' any TypeOf check.
            Select Case True
                Case pTargetObject Is Nothing
                    _TargetObjectType = EnumTargetObjectType.IsNone
                Case TypeOf pTargetObject Is Control
                    _TargetControl = CType(pTargetObject, Control)
                    _TargetObjectType = EnumTargetObjectType.IsControl
                Case TypeOf pTargetObject Is Cell
                    _TargetCell = CType(pTargetObject, Cell)
                    _TargetObjectType = EnumTargetObjectType.IsMultiRowCell
                ' A structure passed as Object arrives boxed, and TypeOf still recognises it here.
                Case TypeOf pTargetObject Is StructMultiRowCellAddress
                    _TargetCellAddress = CType(pTargetObject, StructMultiRowCellAddress)
                    _TargetObjectType = EnumTargetObjectType.IsMultiRowCellAddress
                ' For example, a String target ends up here and every target property keeps its
                ' default.
                Case Else
                    _TargetObjectType = EnumTargetObjectType.IsUnKnown
            End Select
        End Sub
        Public ReadOnly Property TargetObjectType() As EnumTargetObjectType
            Get
                Return _TargetObjectType
            End Get
        End Property
        Public ReadOnly Property TargetControl() As Control
            Get
                Return _TargetControl
            End Get
        End Property
        Public ReadOnly Property TargetCell() As Cell
            Get
                Return _TargetCell
            End Get
        End Property
        ''' <summary>
        ''' Unless the type is IsMultiRowCellAddress, this returns the default structure: MultiRow
        ''' Nothing and both indexes 0.
        ''' </summary>
        Public ReadOnly Property TargetCellAddress() As StructMultiRowCellAddress
            Get
                Return _TargetCellAddress
            End Get
        End Property
        <SecurityPermission(SecurityAction.Demand, SerializationFormatter:=True)>
        Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' Only the base data is written; the target fields are not added to info.
            MyBase.GetObjectData(info, context)
        End Sub
        ''' <summary>
        ''' Fixed numbers give each kind a stable numeric value.
        ''' </summary>
        Public Enum EnumTargetObjectType
            IsNone = 0
            IsUnKnown = 1
            IsControl = 2
            IsMultiRowCell = 3
            IsMultiRowCellAddress = 4
        End Enum
        ''' <summary>
        ''' Outside the assembly the properties can be read but not set, so only this code can build
        ''' an address.
        ''' </summary>
        Public Structure StructMultiRowCellAddress
            Private _MultiRow As GcMultiRow
            Private _RowIndex As Integer
            Private _CellIndex As Integer
            Public Property MultiRow As GcMultiRow
                Get
                    Return _MultiRow
                End Get
                Friend Set(ByVal value As GcMultiRow)
                    _MultiRow = value
                End Set
            End Property
            Public Property RowIndex As Integer
                Get
                    Return _RowIndex
                End Get
                Friend Set(ByVal value As Integer)
                    _RowIndex = value
                End Set
            End Property
            Public Property CellIndex As Integer
                Get
                    Return _CellIndex
                End Get
                Friend Set(ByVal value As Integer)
                    _CellIndex = value
                End Set
            End Property
        End Structure
        ''' <summary>
        ''' Each field keeps its default unless InitializeProperty picks its kind.
        ''' </summary>
        Private _TargetObjectType As EnumTargetObjectType = EnumTargetObjectType.IsNone
        Private _TargetControl As Control = Nothing
        Private _TargetCell As Cell = Nothing
        Private _TargetCellAddress As StructMultiRowCellAddress = Nothing
    End Class

End Namespace
