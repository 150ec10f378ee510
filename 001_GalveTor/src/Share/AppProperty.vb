Imports System.Drawing

Imports GalveTor.Collections
Imports GalveTor.GsData

Namespace Share

    ''' <summary>
    ''' アプリケーションプロパティクラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class AppProperty

#Region " コンストラクタ "

        ''' <summary>
        ''' Runs once, before the first access to any shared member of AppProperty. An exception
        ''' from loading the message object is shown through MyMessage.MessageShow and not rethrown,
        ''' so type initialization still completes.
        ''' </summary>
        Shared Sub New()

            Try
                Call MyMessage.GetMessageObject()

            Catch lExcept As Exception
                MyMessage.MessageShow(lExcept)
            End Try

        End Sub

#End Region

#Region " 共通インスタンス化/解放 "

        ''' <summary>
        ''' Set only by AppSharedNew.
        ''' </summary>
        Private Shared _SharedNewFlg As Boolean = False

        ''' <summary>
        ''' Sets _SharedNewFlg. Like any shared member access, the first call also triggers the
        ''' shared constructor above.
        ''' </summary>
        Public Shared Sub AppSharedNew()
            _SharedNewFlg = True

        End Sub


#End Region

#Region " ワークデータセット "

        ''' <summary>
        ''' Shared across the whole application. The setter stores the reference it is given, so
        ''' every caller works on that one DataSet instance.
        ''' </summary>
        Private Shared _WorkDataSet As DataSet = Nothing

        ''' <summary>
        ''' ワーク用データセット
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property WorkDataSet As DataSet
            Get
                Return _WorkDataSet
            End Get
            Set(ByVal pWorkDataSet As DataSet)
                _WorkDataSet = pWorkDataSet
            End Set
        End Property

#End Region

#Region " 現在日時 "

        ''' <summary>
        ''' Captured when the type is initialized.
        ''' </summary>
        Private Shared _NowDate As DateTime = Now

        ''' <summary>
        ''' 現在日時
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property NowDate As DateTime
            Get
                ' The stored value is kept only while its calendar day matches today's; on the
                ' first read after the day changes, it is replaced by the current time. For
                ' example, a value stored at 23:50 is still returned at 23:59, but a read at 00:05
                ' the next day returns 00:05. A value set for another day is therefore overwritten
                ' on the next read.
                If _NowDate.ToString("yyyy/MM/dd") <> Now.ToString("yyyy/MM/dd") Then
                    _NowDate = Now
                End If
                Return _NowDate
            End Get
            Set(ByVal pNowDate As DateTime)
                _NowDate = pNowDate
            End Set
        End Property

#End Region

#Region " システム名称 "

        ''' <summary>
        ''' Taken from My.User.Name when the type is initialized; the setter can replace it.
        ''' </summary>
        Private Shared _UserName As String = My.User.Name

        ''' <summary>
        ''' 運用者ユーザ名
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property UserName As String
            Get
                Return _UserName
            End Get
            Set(ByVal pUserName As String)
                _UserName = pUserName
            End Set
        End Property

#End Region

#Region " アプリケーション管理データベース定数 "

        ''' <summary>
        ''' Holds the directory, provider text, database names and table names that
        ''' GetConnectionString and other callers read.
        ''' </summary>
        Public Structure StructDMConst

#Region " コンストラクタ "

            ''' <summary>
            ''' Sets every string member to String.Empty, whereas a default-initialized instance,
            ''' such as _StDMInfo before it is assigned, leaves them Nothing.
            ''' </summary>
            Public Sub New(ByVal pAppTypeName As String)
                _APPTYPENAME = pAppTypeName
                _TALRITEC_DIR = String.Empty
                _JET_PROVIDER = String.Empty
                _DM_KINSENSEKOU = String.Empty
                _DM_ENSENSEKOU = String.Empty
                _DM_POWER_LINE = String.Empty
                _DM_WIRE = String.Empty
                _DM_PANZA = String.Empty
                _DM_TOWER_BUZAI = String.Empty
                _DT_KINSENSEKOU = String.Empty
                _DT_KINSENSEKOU_MASTER = String.Empty
                _DT_ENSENSEKOU = String.Empty
                _DT_ENSENSEKOU_MASTER = String.Empty
                _DT_PANZA = String.Empty
                _DT_PANZA_MASTER = String.Empty
                _DT_POWER_LINE = String.Empty
                _DT_WIRE = String.Empty
                _DT_BUZAI_DATA_ANGLE = String.Empty
                _DT_BOLT_DATA = String.Empty
                _DT_ZAISHITSU_DATA = String.Empty
            End Sub

#End Region

#Region " アプリケーション管理データベース定数 "

            ''' <summary>
            ''' Assigned only in the constructor and not readable from outside the structure.
            ''' </summary>
            Private Property _APPTYPENAME As String

            Public Property _TALRITEC_DIR As String
            Public Property _JET_PROVIDER As String

            Public Property _DM_KINSENSEKOU As String
            Public Property _DM_ENSENSEKOU As String
            Public Property _DM_POWER_LINE As String
            Public Property _DM_WIRE As String
            Public Property _DM_PANZA As String
            Public Property _DM_TOWER_BUZAI As String

            Public Property _DT_KINSENSEKOU As String
            Public Property _DT_KINSENSEKOU_MASTER As String
            Public Property _DT_ENSENSEKOU As String
            Public Property _DT_ENSENSEKOU_MASTER As String
            Public Property _DT_POWER_LINE As String
            Public Property _DT_WIRE As String
            Public Property _DT_PANZA As String
            Public Property _DT_PANZA_MASTER As String
            Public Property _DT_BUZAI_DATA_ANGLE As String
            Public Property _DT_BOLT_DATA As String
            Public Property _DT_ZAISHITSU_DATA As String

#End Region

        End Structure

        ''' <summary>
        ''' This is a structure value, so StDMInfo hands out a copy. To change a member, change a
        ''' local copy and assign it back through StDMInfo.
        ''' </summary>
        Private Shared _StDMInfo As StructDMConst

        Public Shared Function GetConnectionString(ByVal pDBName As String) As String
            ' The three parts are joined with no separator, so _JET_PROVIDER must already end with
            ' whatever precedes the file path, and _TALRITEC_DIR must end with a directory
            ' separator. For instance, "P;", "D\" and "Wire.mdb" give "P;D\Wire.mdb".
            Return String.Format("{0}{1}{2}", _StDMInfo._JET_PROVIDER, _StDMInfo._TALRITEC_DIR, pDBName)
        End Function

        Public Shared Property StDMInfo As StructDMConst
            Get
                Return _StDMInfo
            End Get
            Set(ByVal value As StructDMConst)
                _StDMInfo = value
            End Set
        End Property
#End Region

#Region " データテーブルコレクションをデータセットに登録する処理 "

        Public Shared Sub RedistryDataTableForDataSet(ByVal pCollectDT As CollectionEx, ByVal pDataSet As DataSet)

            Dim lDT As DataTable
            For Each lCI As CollectionItem In pCollectDT
                ' Every item must hold a DataTable, or DirectCast throws InvalidCastException.
                lDT = DirectCast(lCI.Item, DataTable)

                ' A table already registered under the same name is removed first, because
                ' Tables.Add throws DuplicateNameException on a name clash. The table from the
                ' collection therefore replaces the older one.
                If pDataSet.Tables.Contains(lDT.TableName) Then
                    pDataSet.Tables.Remove(lDT.TableName)
                End If

                ' Add also throws if lDT already belongs to a different DataSet.
                pDataSet.Tables.Add(lDT)

            Next

        End Sub

#End Region

#Region "デバッグモードフラグ"
        ''' <summary>
        ''' Starts off and changes only through IsOnDebugMode.
        ''' </summary>
        Private Shared _IsOnDebugMode As Boolean = False

        Public Shared Property IsOnDebugMode() As Boolean
            Get
                Return _IsOnDebugMode
            End Get
            Set(ByVal value As Boolean)
                _IsOnDebugMode = value
            End Set
        End Property

#End Region

#Region " 試用期間 "

        Private Shared _AppTrial_Period As Boolean = False

        ''' <summary>
        ''' 試用期間
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property AppTrial_Period As Boolean
            Get
                Return _AppTrial_Period
            End Get
            Set(ByVal value As Boolean)
                _AppTrial_Period = value
            End Set
        End Property

#End Region

#Region " アプリケーションアイコン "
        Private Shared _AppIcon As Icon = Nothing

        Public Shared Property AppIcon() As Icon
            Get
                Return _AppIcon
            End Get
            Set(ByVal value As Icon)
                _AppIcon = value
            End Set
        End Property

#End Region

#Region " AppCompanyProductNo_TALRITECSeries "

        ''' <summary>
        ''' Starts as an empty string rather than Nothing.
        ''' </summary>
        Private Shared _AppCompanyProductNo_TALRITECSeries As String = String.Empty

        ''' <summary>
        ''' PLCシリーズ名
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property AppCompanyProductNo_TALRITECSeries As String
            Get
                Return _AppCompanyProductNo_TALRITECSeries
            End Get
            Set(ByVal pAppCompanyProductNo_TALRITECSeries As String)
                _AppCompanyProductNo_TALRITECSeries = pAppCompanyProductNo_TALRITECSeries
            End Set
        End Property

#End Region

    End Class

End Namespace
