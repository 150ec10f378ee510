' Base application exception that carries an error code and an array of message items alongside
' the standard Exception data. The code is either passed as a string or taken from a
' MessageEnum.EnumMessage value through EnumStringAttribute.GetValue. Every constructor except the
' serialization one sends its values through InitializeProperty. GetObjectData writes the values
' under the keys "ErrorCode" and "MessageItems", and the protected constructor reads them back by
' the same keys.
Imports System.Runtime.Serialization
Imports System.Security.Permissions
Imports GalveTor.GsData
Imports GalveTor.GsAttribute

Namespace CustomException
    <Serializable()> _
    Public Class MyException
        Inherits Exception
        '-------------------------------------------------------------------------------
        '   情報を持つプロパティ
        '-------------------------------------------------------------------------------
        Public ReadOnly Property ErrorCode() As String
            Get
                Return _errorCode
            End Get
        End Property
        Public ReadOnly Property MessageItems() As String()
            Get
                ' The stored array itself is returned, so a caller that changes its elements
                ' changes what this exception holds.
                Return _messageItems
            End Get
        End Property
        '-------------------------------------------------------------------------------
        '   メンバー変数
        '-------------------------------------------------------------------------------
        Private _errorCode As String = String.Empty
        ''' <summary>
        ''' Stays Nothing when a caller passes Nothing for the items.
        ''' </summary>
        Private _messageItems As String() = Nothing
        '-------------------------------------------------------------------------------
        '   コンストラクタ & デストラクタ
        '-------------------------------------------------------------------------------
        Protected Sub New(ByVal pInfo As SerializationInfo, ByVal pContext As StreamingContext)
            MyBase.New(pInfo, pContext)
            ' The keys must match the ones written in GetObjectData, or deserialization fails to
            ' find the values.
            _errorCode = pInfo.GetString("ErrorCode")
            _messageItems = CType(pInfo.GetValue("MessageItems", GetType(String())), String())
        End Sub
        ''' <summary>
        ''' No message is given, so the base Exception supplies its default Message text.
        ''' </summary>
        Public Sub New(ByVal pCode As String, ByVal pMsgItems() As String)
            Call InitializeProperty(pCode, pMsgItems)
        End Sub
        Public Sub New(ByVal pCode As String, ByVal pMsgItems() As String, ByVal pMessage As String)
            MyBase.New(pMessage)
            Call InitializeProperty(pCode, pMsgItems)
        End Sub
        Public Sub New(ByVal pCode As String, ByVal pMsgItems() As String, ByVal pMessage As String, ByVal pInnerException As Exception)
            MyBase.New(pMessage, pInnerException)
            Call InitializeProperty(pCode, pMsgItems)
        End Sub
        Public Sub New(ByVal pEnmMsg As MessageEnum.EnumMessage, ByVal pMsgItems() As String)
            ' The code is the value GetValue returns for the enum value at index 0.
            Call InitializeProperty(EnumStringAttribute.GetValue(pEnmMsg, 0), pMsgItems)
        End Sub
        Public Sub New(ByVal pEnmMsg As MessageEnum.EnumMessage, ByVal pMsgItems() As String, ByVal pMessage As String)
            MyBase.New(pMessage)
            Call InitializeProperty(EnumStringAttribute.GetValue(pEnmMsg, 0), pMsgItems)
        End Sub
        Public Sub New(ByVal pEnmMsg As MessageEnum.EnumMessage, ByVal pMsgItems() As String, ByVal pMessage As String, ByVal pInnerException As Exception)
            MyBase.New(pMessage, pInnerException)
            Call InitializeProperty(EnumStringAttribute.GetValue(pEnmMsg, 0), pMsgItems)
        End Sub
        Private Sub InitializeProperty(ByVal pCode As String, ByVal pMsgItems() As String)
            If String.IsNullOrEmpty(pCode) Then

            End If
            ' An empty or Nothing code is stored just as it is given.
            _errorCode = pCode
            _messageItems = pMsgItems
        End Sub
        '-------------------------------------------------------------------------------
        '   シリアル化オーバーライド
        '-------------------------------------------------------------------------------
        <SecurityPermission(SecurityAction.Demand, SerializationFormatter:=True)> _
        Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' For example, code "E001" with items {"Name"} is stored under these two keys before
            ' the base adds its own fields.
            info.AddValue("ErrorCode", Me.ErrorCode)
            info.AddValue("MessageItems", Me.MessageItems)
            MyBase.GetObjectData(info, context)
        End Sub
    End Class


End Namespace
