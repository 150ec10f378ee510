' Three event-argument classes that all implement ICheckEventArgs, so a handler can read and set
' the same check fields through that interface whatever the concrete type. These fields are
' CheckEnd, CheckShorizumi, a read-only CheckEventType, CustomCheckEx and CheckUseStatus.
' CheckEventArgs and CheckCellEventArgs take the check type in their constructor, and
' CheckCellEventArgs also passes a row index, a cell index and a cell name to its CellEventArgs
' base. CheckProcessEventArgs has no such constructor, and its CheckShorizumi and CheckEventType
' members are Private, so they can be reached only through the interface.
Imports GrapeCity.Win.MultiRow

Namespace Win.Forms.GsCheck


#Region " CheckProcessEventArgs "


''' <summary>
''' マルチチェック汎用イベントパラメータ
''' </summary>
Public Class CheckProcessEventArgs

    Inherits System.EventArgs
    Implements ICheckEventArgs 'ver8.0.0 追加

#Region " メンバー変数 "
    ''' <summary>
    ''' 処理を終了する場合、Trueを設定 
    ''' </summary>
    Private _CheckEnd As Boolean = False
#End Region

#Region " プロパティ "
    ''' <summary>
    ''' 処理を終了する場合、Trueを設定 
    ''' </summary>
    Public Property CheckEnd() As Boolean Implements ICheckEventArgs.CheckEnd 'ver8.0.0 プロパティ型修正
        Get
            Return _CheckEnd
        End Get
        Set(ByVal Value As Boolean)
            ' The flag starts False and keeps whatever value was set last; nothing in this class
            ' resets it.
            _CheckEnd = Value
        End Set
    End Property

    ''' <summary>
    ''' チェック処理済みの場合、True
    ''' </summary>
    Private Property CheckShorizumi() As Boolean Implements ICheckEventArgs.CheckShorizumi 'ver8.0.0 追加
        Get
            ' This member is Private, so callers reach it only through an ICheckEventArgs
            ' reference.
            Return _CheckShorizumi
        End Get
        Set(ByVal value As Boolean)
            _CheckShorizumi = value
        End Set
    End Property
    Private _CheckShorizumi As Boolean = False

    ''' <summary>
    ''' チェックタイプ
    ''' </summary>
    Private ReadOnly Property CheckEventType As EnumCheckProcessType Implements ICheckEventArgs.CheckEventType 'ver8.0.0 追加
        Get
            Return _CheckEventType
        End Get
    End Property
    ''' <summary>
    ''' Nothing in this class assigns this field, so CheckEventType here always returns IsNone.
    ''' </summary>
    Private _CheckEventType As EnumCheckProcessType = EnumCheckProcessType.IsNone

    ''' <summary>
    ''' チェックイベント毎に発生した個別情報を保持する場合に使用
    ''' </summary>
    Public Property CustomCheckEx As Exception = Nothing Implements ICheckEventArgs.CustomCheckEx
    ''' <summary>
    ''' チェックイベント毎に発生した個別情報を保持する場合に使用
    ''' </summary>
    Public Property CheckUseStatus As Object = Nothing Implements ICheckEventArgs.CheckUseStatus

#End Region
End Class

#End Region


#Region " CheckEventArgs "

''' <summary>
''' 汎用チェックイベント用パラメータ
''' </summary>
Public Class CheckEventArgs

    Inherits System.EventArgs
    Implements ICheckEventArgs 'ver8.0.0 追加


    Public Sub New(ByVal pCheckEventType As EnumCheckProcessType)
        ' The check type is fixed here; the property has no setter, so it cannot change
        ' afterwards.
        _CheckEventType = pCheckEventType
    End Sub


#Region " メンバー変数 "
    ''' <summary>
    ''' 処理を終了する場合、Trueを設定 
    ''' </summary>
    Private _CheckEnd As Boolean = False
#End Region

#Region " プロパティ "
    ''' <summary>
    ''' 処理を終了する場合、Trueを設定 
    ''' </summary>
    Public Property CheckEnd() As Boolean Implements ICheckEventArgs.CheckEnd
        Get
            Return _CheckEnd
        End Get
        Set(ByVal Value As Boolean)
            _CheckEnd = Value
        End Set
    End Property

    ''' <summary>
    ''' チェック処理済みの場合、True
    ''' </summary>
    Public Property CheckShorizumi() As Boolean Implements ICheckEventArgs.CheckShorizumi 'ver8.0.0 追加
        Get
            ' Unlike in CheckProcessEventArgs, this member is Public, so it can be set without
            ' going through the interface.
            Return _CheckShorizumi
        End Get
        Set(ByVal value As Boolean)
            _CheckShorizumi = value
        End Set
    End Property
    Private _CheckShorizumi As Boolean = False

    ''' <summary>
    ''' チェックタイプ
    ''' </summary>
    Public ReadOnly Property CheckEventType As EnumCheckProcessType Implements ICheckEventArgs.CheckEventType 'ver8.0.0 追加
        Get
            Return _CheckEventType
        End Get
    End Property
    ''' <summary>
    ''' The IsNone default is always replaced, because the only constructor assigns this field.
    ''' </summary>
    Private _CheckEventType As EnumCheckProcessType = EnumCheckProcessType.IsNone


    ''' <summary>
    ''' チェックイベント毎に発生した個別情報を保持する場合に使用
    ''' </summary>
    Public Property CustomCheckEx As Exception = Nothing Implements ICheckEventArgs.CustomCheckEx
    ''' <summary>
    ''' チェックイベント毎に発生した個別情報を保持する場合に使用
    ''' </summary>
    Public Property CheckUseStatus As Object = Nothing Implements ICheckEventArgs.CheckUseStatus

#End Region

End Class

#End Region


#Region " CheckCellEventArgs "

''' <summary>
''' セルチェック汎用イベント用パラメータ
''' </summary>
Public Class CheckCellEventArgs

    Inherits CellEventArgs
    Implements ICheckEventArgs 'ver8.0.0 追加


#Region " メンバー変数 "
    ''' <summary>
    ''' 処理を終了する場合、Trueを設定 
    ''' </summary>
    Private _CheckEnd As Boolean = False
#End Region

#Region " プロパティ "
    ''' <summary>
    ''' 処理を終了する場合、Trueを設定 
    ''' </summary>
    Public Property CheckEnd() As Boolean Implements ICheckEventArgs.CheckEnd
        Get
            Return _CheckEnd
        End Get
        Set(ByVal Value As Boolean)
            _CheckEnd = Value
        End Set
    End Property

    ''' <summary>
    ''' チェック処理済みの場合、True
    ''' </summary>
    Public Property CheckShorizumi() As Boolean Implements ICheckEventArgs.CheckShorizumi 'ver8.0.0 追加
        Get
            Return _CheckShorizumi
        End Get
        Set(ByVal value As Boolean)
            _CheckShorizumi = value
        End Set
    End Property
    Private _CheckShorizumi As Boolean = False

    ''' <summary>
    ''' チェックタイプ
    ''' </summary>
    Public ReadOnly Property CheckEventType As EnumCheckProcessType Implements ICheckEventArgs.CheckEventType 'ver8.0.0 追加
        Get
            Return _CheckEventType
        End Get
    End Property
    ''' <summary>
    ''' The constructor below always overwrites this IsNone default with the given check type.
    ''' </summary>
    Private _CheckEventType As EnumCheckProcessType = EnumCheckProcessType.IsNone


    ''' <summary>
    ''' チェックイベント毎に発生した個別情報を保持する場合に使用
    ''' </summary>
    Public Property CustomCheckEx As Exception = Nothing Implements ICheckEventArgs.CustomCheckEx
    ''' <summary>
    ''' チェックイベント毎に発生した個別情報を保持する場合に使用
    ''' </summary>
    Public Property CheckUseStatus As Object = Nothing Implements ICheckEventArgs.CheckUseStatus

#End Region

    ''' <summary>
    ''' The row index, cell index and cell name go to the base constructor; only the check type is
    ''' stored in this class.
    ''' </summary>
    Public Sub New(ByVal pRowIndex As Integer, ByVal pCellIndex As Integer, ByVal pCellName As String, ByVal pCheckEventType As EnumCheckProcessType)
        MyBase.New(pRowIndex, pCellIndex, pCellName)
        _CheckEventType = pCheckEventType
    End Sub
End Class

#End Region


End Namespace
