' Keeps a shared table of message definitions keyed by MessageCd and shows dialogs built from it.
' GetMessageObject builds the empty schema, adds one default row per enum member, then replaces it
' with the binary catalog when that file exists, re-adding any enum codes the catalog lacks. Each
' MessageShow overload turns a code (a string, an enum attribute, a MyException or none) into
' MessageData through CreateMessageData. MessageCore then picks the standard, extended or error
' dialog from MessageBoxType, and for input errors it moves focus to the offending control or
' MultiRow cell. MessageTable must be loaded before a non-empty code is shown, because
' CreateMessageData queries it.
Namespace GsData

    ''' <summary>
    ''' メッセージコードデータ保持クラス
    ''' </summary>
    ''' <remarks>メッセージコードの表示に関するメソッドも保持</remarks>
    Public Class MyMessage

        ''' <summary>
        ''' メッセージコードデータ
        ''' </summary>
        Public Shared Property MessageTable As DataTable = Nothing

        ''' <summary>
        ''' Every member is Shared, so no instance is ever needed.
        ''' </summary>
        Private Sub New()

        End Sub

#Region "プロパティ"

#End Region

#Region "メソッド"

        ''' <summary>
        ''' メッセージの表示処理で使用することができる
        ''' </summary>
        ''' <param name="pCode">エラーコードを含んだ文字列定数</param>
        ''' <param name="pArgs">表示メッセージ内に埋め込む</param>
        Public Shared Function MessageShow(ByVal pCode As String, ByVal pArgs As String()) As System.Windows.Forms.DialogResult

            Dim _Data As MessageData = CreateMessageData(pCode, pArgs)
            Dim _Ret As Object

            ' No exception is passed, so a code whose MessageBoxType is the error dialog reaches
            ' the Case Else branch in MessageCore and shows the placeholder exception.
            _Ret = MessageCore(_Data, Nothing)
            ' MessageCore returns Nothing when MessageBoxType matches none of its cases, and that
            ' becomes DialogResult.None here. The other dialog helpers' results are accepted only
            ' if they are DialogResult values.
            If TypeOf _Ret Is System.Windows.Forms.DialogResult Then
                Return DirectCast(_Ret, System.Windows.Forms.DialogResult)
            Else
                Return System.Windows.Forms.DialogResult.None
            End If

        End Function

        ''' <summary>
        ''' MesseageShowと比べて大きな違いはない。
        ''' </summary>
        Public Shared Function MessageShowForEnum(ByVal pEnmMsg As MessageEnum.EnumMessage, ByVal pArgs As String()) As System.Windows.Forms.DialogResult

            ' Index 0 of the enum's string attribute is the message code; GetBinaryToMessageTable
            ' likewise treats _Values(0) as MessageCd.
            Dim _StrMsgCd As String = GalveTor.GsAttribute.EnumStringAttribute.GetValue(pEnmMsg, 0)

            Return MessageShow(_StrMsgCd, pArgs)

        End Function


        ''' <summary>
        ''' MyExceptionをキャッチした時に呼ばれる。
        ''' </summary>
        ''' <param name="pException">MyException</param>
        Public Shared Sub MessageShow(ByVal pException As GalveTor.CustomException.MyException)
            ' The exception itself is passed on so that the error dialog can show it together with
            ' the looked-up text.
            Dim _Data As MessageData = CreateMessageData(pException.ErrorCode, pException.MessageItems)

            MessageCore(_Data, pException)
        End Sub

        ''' <summary>
        ''' Exceptionをキャッチした時に呼ばれる。
        ''' 画面遷移する際にも画面とは切り離された場所から呼ばれる。
        ''' 呼ばれる際のコード定数はシステムエラーとして処理する
        ''' </summary>
        Public Shared Sub MessageShow(ByVal pException As System.Exception)
            Dim _Data As MessageData = Nothing

            ' A MyException caught as a plain Exception still yields its own code and items. Any
            ' other exception gets the unidentifiable-message data, because its code is Nothing.
            If TypeOf pException Is GalveTor.CustomException.MyException Then
                'MyExceptionの場合はException発生時のメッセージ定数が取得できる。
                Dim _MyException As GalveTor.CustomException.MyException = DirectCast(pException, GalveTor.CustomException.MyException)
                _Data = CreateMessageData(_MyException.ErrorCode, _MyException.MessageItems)
            Else
                '通常のExceptionの場合はメッセージ定数を持たない
                _Data = CreateMessageData(Nothing, Nothing)
            End If

            MessageCore(_Data, pException)

        End Sub


        ''' <summary>
        ''' アプリケーション上で発生したUnhandledExceptionを処理する
        ''' </summary>
        Public Shared Sub MessageShow(ByVal pUnhandledException As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs)
            ' Unhandled exceptions never carry a code, so the generic unidentifiable-message data
            ' is always used.
            Dim _Data As MessageData = CreateMessageData(Nothing, Nothing)
            MessageCore(_Data, pUnhandledException)
        End Sub

        Private Shared Function MessageCore(ByVal pData As MessageData, ByVal pException As Object) As Object
            Dim _Ret As Object = Nothing
            ' A MessageBoxType matching none of the three cases shows nothing and leaves _Ret as
            ' Nothing.
            Select Case pData.MessageBoxType
                Case EnumMessageBoxType.IsMessageBox
                    _Ret = System.Windows.Forms.MessageBox.Show(pData.Message, pData.Caption, pData.Buttons, pData.Icon)
                Case EnumMessageBoxType.IsMessageBoxEx
                    _Ret = GalveTor.Win.Forms.MessageBoxEx.Show(pData.Message, pData.Caption, pData.Buttons, pData.Icon)
                Case EnumMessageBoxType.IsMessageBoxError
                    ' The first matching TypeOf wins. MyException is tested before
                    ' System.Exception because MyException also passes the Exception test and
                    ' would otherwise lose its specific overload.
                    Select Case True
                        Case TypeOf pException Is GalveTor.CustomException.MyException
                            ' ErrorDialogType and ErrorExitType are read with .Value, so the
                            ' message row must supply both whenever the error dialog type is used.
                            _Ret = GalveTor.Win.Forms.MessageBoxError.Show( _
                                DirectCast(pException, GalveTor.CustomException.MyException), _
                                pData.Caption, pData.Message, _
                                pData.ErrorDialogType.Value, pData.ErrorExitType.Value)
                        Case TypeOf pException Is System.Exception
                            Dim _Ex As System.Exception = DirectCast(pException, System.Exception)
                            _Ret = GalveTor.Win.Forms.MessageBoxError.Show( _
                                _Ex, pData.Caption, pData.Message, _
                                pData.ErrorDialogType.Value, pData.ErrorExitType.Value)
                        Case TypeOf pException Is Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs
                            Dim _Ex As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs = DirectCast(pException, Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs)
                            _Ret = GalveTor.Win.Forms.MessageBoxError.Show( _
                                _Ex, pData.Caption, pData.Message, _
                                pData.ErrorDialogType.Value, pData.ErrorExitType.Value)

                        ' Reached when pException is Nothing, as in the code-and-arguments
                        ' MessageShow overload.
                        Case Else
                            _Ret = GalveTor.Win.Forms.MessageBoxError.Show( _
                                New System.Exception("例外種別を特定できません。"), _
                                pData.Caption, pData.Message, pData.ErrorDialogType.Value, pData.ErrorExitType.Value)
                    End Select

            End Select

            ' Runs after the dialog has returned, whatever box type was used, so focus moves to
            ' the bad input only once the user has dismissed the message.
            Select Case True
                Case TypeOf pException Is GalveTor.CustomException.InputErrorException
                    InputExceptionSettings(DirectCast(pException, GalveTor.CustomException.InputErrorException))
            End Select

            Return _Ret

        End Function

        Private Shared Sub InputExceptionSettings(ByVal pEx As GalveTor.CustomException.InputErrorException)
            Select Case pEx.TargetObjectType
                Case GalveTor.CustomException.InputErrorException.EnumTargetObjectType.IsControl
                    pEx.TargetControl.Select()
                Case GalveTor.CustomException.InputErrorException.EnumTargetObjectType.IsMultiRowCell
                    ' The grid is focused first, and then its current cell is moved to the target
                    ' cell.
                    pEx.TargetCell.GcMultiRow.Select()
                    pEx.TargetCell.GcMultiRow.CurrentCell = pEx.TargetCell
                Case GalveTor.CustomException.InputErrorException.EnumTargetObjectType.IsMultiRowCellAddress

                    Dim _MultiRow As GrapeCity.Win.MultiRow.GcMultiRow = pEx.TargetCellAddress.MultiRow
                    Dim _RowIndex As Integer = pEx.TargetCellAddress.RowIndex
                    Dim _CellIndex As Integer = pEx.TargetCellAddress.CellIndex
                    Dim _Cell As GrapeCity.Win.MultiRow.Cell = Nothing

                    Select Case True
                        ' Only the grid's existence and the row bound are checked. For example,
                        ' RowIndex 5 with RowCount 5 is skipped silently, and the cell index is
                        ' used as given.
                        Case Not _MultiRow Is Nothing _
                                AndAlso pEx.TargetCellAddress.RowIndex < _MultiRow.RowCount
                            _MultiRow.Select()
                            _Cell = _MultiRow.Rows(_RowIndex).Cells(_CellIndex)
                            _MultiRow.CurrentCell = _Cell
                    End Select

            End Select

        End Sub

        ''' <summary>
        ''' メッセージテーブルをXMLファイルから復元する
        ''' </summary>
        Private Shared Function GetXMLToMessageTable() As Boolean

            ' Returns True whenever MessageTable is set, including a table loaded earlier when the
            ' XML files are absent.
            Dim _ReturnValue As Boolean = True

            Dim _XMLSchemaPath As String = System.IO.Path.Combine(Application.StartupPath, _
                System.IO.Path.Combine("MsgCatalog", "Msg_Schema.xml"))

            Dim _XMLPath As String = System.IO.Path.Combine(Application.StartupPath, _
                System.IO.Path.Combine("MsgCatalog", "Msg_Data.xml"))

            ' Both files must exist; otherwise MessageTable keeps whatever it already held.
            If System.IO.File.Exists(_XMLSchemaPath) AndAlso System.IO.File.Exists(_XMLPath) Then
                Dim dt As New DataTable
                dt.ReadXmlSchema(_XMLSchemaPath)
                dt.ReadXml(_XMLPath)

                MessageTable = dt
            End If

            If MessageTable Is Nothing Then
                _ReturnValue = False
            End If

            Return _ReturnValue

        End Function

        ''' <summary>
        ''' メッセージテーブルをXMLファイルへ保存する
        ''' </summary>
        Public Shared Sub PutMessageDataToXML()

            Dim _XMLSchemaPath As String = System.IO.Path.Combine(Application.StartupPath, _
                System.IO.Path.Combine("MsgCatalog", "Msg_Schema.xml"))

            Dim _XMLPath As String = System.IO.Path.Combine(Application.StartupPath, _
            System.IO.Path.Combine("MsgCatalog", "Msg_Data.xml"))

            'ディレクトリーが存在しなかったらディレクトリを作成する
            If Not (System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(_XMLSchemaPath))) Then
                System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(_XMLSchemaPath))
            End If

            MessageTable.WriteXml(_XMLPath)

            MessageTable.WriteXmlSchema(_XMLSchemaPath)
        End Sub

        ''' <summary>
        ''' メッセージコードテーブルをバイナリーファイルから復元する
        ''' </summary>
        Private Shared Function GetBinaryToMessageTable() As Boolean
            Dim _ReturnValue As Boolean = True

            Dim _BinaryPath As String = System.IO.Path.Combine(Application.StartupPath, _
                System.IO.Path.Combine("MsgCatalog", "Msg_Table.plcmsg"))

            ' A missing file leaves the enum defaults built by GetMessageObject in place.
            If System.IO.File.Exists(_BinaryPath) = True Then
                Dim _Data As Object = GalveTor.GsIO.FileIOSn.OpenFromBinaryFile(_BinaryPath)
                If TypeOf _Data Is DataTable Then
                    ' The loaded table replaces the whole table, so enum defaults are discarded
                    ' and then re-added below only for codes the file lacks.
                    MessageTable = DirectCast(_Data, DataTable)

                    Dim _EnumList As Array = System.Enum.GetValues(GetType(MessageEnum.EnumMessage))
                    For Each _Enum As MessageEnum.EnumMessage In _EnumList
                        Select Case _Enum
                            Case GsData.MessageEnum.EnumMessage.IsNone
                            Case Else

                                Dim _Values() As String = GalveTor.GsAttribute.EnumStringAttribute.GetValues(_Enum)

                                Dim _Dr As DataRow = MessageTable.NewRow()
                                Dim _Dv As DataView = MessageTable.DefaultView
                                _Dv.RowFilter = String.Format("MessageCd = '{0}'", _Values(0))
                                ' A catalog row with the same MessageCd wins over the enum
                                ' default, so edited texts survive while newly added enum members
                                ' still get a row.
                                If _Dv.Count = 0 Then
                                    Dim _Index As Integer = 0
                                    For Each _Value As String In _Values
                                        ' Attribute values fill columns by position in schema
                                        ' order (MessageCd, Message, MessageButton, …). Numeric
                                        ' columns receive the strings converted to Int32.
                                        _Dr(_Index) = _Values(_Index)
                                        _Index += 1
                                    Next
                                    GalveTor.Share.ShareMethods.SetDataInfo(_Dr, GetType(MyMessage).Name)
                                    MessageTable.Rows.Add(_Dr)

                                End If
                        End Select
                    Next
                    ' Rows added here are marked unchanged, so they match the rows loaded from the
                    ' file.
                    MessageTable.AcceptChanges()
                Else
                    Throw New GalveTor.CustomException.MyException(GsData.MessageEnum.EnumMessage.E09004, Nothing)
                End If

            End If

            ' Returns False only if MessageTable is still Nothing. After GetMessageObject it has
            ' always been set.
            If MessageTable Is Nothing Then
                _ReturnValue = False
            End If

            Return _ReturnValue

        End Function


        ''' <summary>
        ''' メッセージテーブルをバイナリーファイルへ保存する
        ''' </summary>
        Public Shared Sub PutMessageDataToBinary()

            Dim _BinaryPath As String = System.IO.Path.Combine(Application.StartupPath, _
            System.IO.Path.Combine("MsgCatalog", "Msg_Table.plcmsg"))

            'ディレクトリーが存在しなかったらディレクトリを作成する
            If Not (System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(_BinaryPath))) Then
                ' The folder is created first, because saving into a missing MsgCatalog folder
                ' would fail.
                System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(_BinaryPath))
            End If

            GalveTor.GsIO.FileIOSn.SaveToBinaryFile(MessageTable, _BinaryPath)

        End Sub

        ''' <summary>
        ''' メッセージテーブルをバイナリーファイルへ保存する
        ''' </summary>
        Public Shared Sub PutMessageDataToBinary(ByVal pSaveFilePath As String)
            ' This overload creates no folder, so the target folder must already exist.
            GalveTor.GsIO.FileIOSn.SaveToBinaryFile(MessageTable, pSaveFilePath)
        End Sub


        ''' <summary>
        ''' メッセージ情報を取得する
        ''' </summary>
        Public Shared Sub GetMessageObject()
            ' Order matters: schema first, then enum defaults into the still-empty table, then the
            ' binary overlay. The Boolean result of the load is ignored.
            MessageTable = CreateMessageTableSchema()
            CreateDefaultMessageDataRow(MessageTable, GetType(MessageEnum.EnumMessage))
            GetBinaryToMessageTable()
        End Sub

        ''' <summary>
        ''' メッセージコードテーブルスキーマ生成処理
        ''' </summary>
        ''' <returns>DataTable メッセージコードテーブル</returns>
        Private Shared Function CreateMessageTableSchema() As DataTable
            ' Column order here must match the order of values in the enum's string attribute,
            ' because rows are filled by position.
            Dim _MessageTable As New DataTable("Msg_Schema.xml")

            With _MessageTable.Columns.Add("MessageCd", GetType(String))
                .DefaultValue = String.Empty
                ' MaxLength makes the table reject codes longer than six characters when they are
                ' set.
                .MaxLength = 6
            End With

            With _MessageTable.Columns.Add("Message", GetType(String))
                .DefaultValue = String.Empty
                .MaxLength = 255
            End With

            _MessageTable.Columns.Add("MessageButton", GetType(Int32)).DefaultValue = 0
            _MessageTable.Columns.Add("MessageIcon", GetType(Int32)).DefaultValue = 0
            _MessageTable.Columns.Add("MessageBoxType", GetType(Int32)).DefaultValue = 0
            _MessageTable.Columns.Add("ErrorDialogType", GetType(Int32)).DefaultValue = 0
            _MessageTable.Columns.Add("ErrorExitType", GetType(Int32)).DefaultValue = 0
            ' Timestamps have no default and stay DBNull unless SetDataInfo or the file supplies
            ' them.
            _MessageTable.Columns.Add("CrtAt", GetType(DateTime)).DefaultValue = DBNull.Value
            _MessageTable.Columns.Add("CrtBy", GetType(String)).DefaultValue = String.Empty
            _MessageTable.Columns.Add("CrtPgm", GetType(String)).DefaultValue = String.Empty
            _MessageTable.Columns.Add("UpdAt", GetType(DateTime)).DefaultValue = DBNull.Value
            _MessageTable.Columns.Add("UpdBy", GetType(String)).DefaultValue = String.Empty
            _MessageTable.Columns.Add("UpdPgm", GetType(String)).DefaultValue = String.Empty

            Return _MessageTable
        End Function

        ''' <summary>
        ''' 初期値を設定する。
        ''' </summary>
        ''' <param name="pMessageTable">MyMessage.MessageTable等を指定</param>
        ''' <param name="pEnumMessageType">MessageEnum.EnumMessage型を指定</param>
        Public Shared Sub CreateDefaultMessageDataRow(ByVal pMessageTable As DataTable, ByVal pEnumMessageType As Type)

            If pMessageTable Is Nothing Then
                Return
            End If
            ' Any existing rows stop the fill, so calling this twice never duplicates defaults.
            If pMessageTable.Rows.Count > 0 Then
                Return
            End If


            Dim _EntityList As Array = System.Enum.GetValues(pEnumMessageType)

            For Each _Entity As MessageEnum.EnumMessage In _EntityList
                Select Case _Entity
                    Case GsData.MessageEnum.EnumMessage.IsNone
                    Case Else

                        Dim _Values() As String = GalveTor.GsAttribute.EnumStringAttribute.GetValues(_Entity)

                        Dim _Dr As DataRow = pMessageTable.NewRow()
                        ' One column per attribute value; an attribute with more values than the
                        ' table has columns throws.
                        For _Index As Integer = 0 To _Values.Length - 1
                            _Dr(_Index) = _Values(_Index)
                        Next

                        GalveTor.Share.ShareMethods.SetDataInfo(_Dr, GetType(MyMessage).Name)
                        pMessageTable.Rows.Add(_Dr)

                End Select
            Next
            ' Defaults are accepted as unchanged rows, not pending additions.
            pMessageTable.AcceptChanges()
        End Sub

        ''' <summary>
        ''' メッセージデータをコードから生成する
        ''' </summary>
        Private Shared Function CreateMessageData(ByVal pCode As String, ByVal pArgs As String()) As MessageData

            Dim _DtRow() As DataRow = Nothing
            Dim _MsgData As MessageData = Nothing

            Try
                '引数がNothingの場合は特定不能のメッセージデータ
                Select Case True
                    ' Nothing and "" are treated alike and produce the unidentifiable-message data
                    ' without touching MessageTable.
                    Case String.IsNullOrEmpty(pCode)
                        _MsgData = MessageData.GetUnidentifiableExceptionData()
                    Case Else
                        ' Single quotes are doubled so the code stays one literal; for example,
                        ' A'1 becomes the filter MessageCd='A''1'.
                        _DtRow = MessageTable.Select(String.Format("MessageCd='{0}'", pCode.Replace("'", "''")))
                        Select Case True
                            Case _DtRow.Count = 0
                                ' An unknown code still keeps the code itself in the generic data.
                                _MsgData = MessageData.GetUnidentifiableExceptionData(pCode)
                            Case Else
                                ' Only the first matching row is used if MessageCd appears more
                                ' than once.
                                _MsgData = New MessageData(_DtRow(0), pArgs)
                        End Select

                End Select

                Return _MsgData

            Catch ex As Exception
                Throw
            End Try

        End Function


#End Region

    End Class

End Namespace
