Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Windows.Forms
Imports System.Xml.Serialization

Imports GalveTor.GsAttribute
Imports GalveTor.Share

Namespace GsIO

    ''' <summary>
    ''' ファイル関連入出力共通クラス（SN）
    ''' </summary>
    ''' <remarks></remarks>
    Public Class FileIOSn

#Region " 定数ファイル種類 "

        ''' <summary>
        ''' These extension constants have no leading dot, while the EnumFileExtensions attributes
        ''' below include it, so a dot must be added when one of these is joined to a file name.
        ''' </summary>
        Public Const EXTENSION_EXCEPTION_OUTPUTDATA As String = "plcdbg" 'システム例外出力データ
        Public Const EXTENSION_MESSAGE_DATA As String = "plcmsg" 'メッセージデータ
        Public Const EXTENSION_TEXT As String = "txt" 'テキスト拡張子
        Public Const EXTENSION_CSV As String = "csv" 'CSV拡張子
        Public Const EXTENSION_XML As String = "xml" 'XML拡張子
        Public Const EXTENSION_MDB As String = "mdb" 'ACCESS（JET）データベース
        'メッセージカタログ（ディレクトリ／スキーマファイル／データファイル）
        Public Const MESSAGE_DIR As String = "MsgCatalog" 'ディレクトリ名、スキーマファイル名
        Public Const MESSAGE_SCHEMA As String = "Msg_Schema.xml" 'スキーマファイル名
        Public Const MESSAGE_DATA As String = "Msg_Data.xml" 'データファイル名
        ''' <summary>
        ''' Standard file name for the message data table; its suffix matches
        ''' EXTENSION_MESSAGE_DATA.
        ''' </summary>
        Public Const MESSAGE_DT As String = "Msg_Table.plcmsg" 'データテーブル標準ファイル名

#End Region

#Region " ファイル入出力結果 "

        ''' <summary>
        ''' Result of the dialog-driven load and save wrappers. IsNone is only the starting value:
        ''' every path through those wrappers replaces it with IsOK, IsCancel or IsError.
        ''' </summary>
        Public Enum EnumFileSOResult
            IsNone   'なし
            IsOK     '保存完了
            IsCancel '保存中止
            IsError  'エラー
        End Enum

#End Region

#Region " シリアライズバイナリファイル保存 "

        ''' <summary>
        ''' シリアライズバイナリファイル保存ファイルを保存
        ''' </summary>
        ''' <param name="pOwner"></param>
        ''' <param name="pObj"></param>
        ''' <param name="pSfDialog"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function SaveToBinaryFile(ByVal pOwner As Form _
                                                , ByVal pObj As Object _
                                                , ByVal pSfDialog As SaveFileDialog) _
                                                As EnumFileSOResult
            SaveToBinaryFile = EnumFileSOResult.IsNone
            ' Any dialog result other than OK, including closing the dialog, counts as IsCancel,
            ' and nothing is written.
            If pSfDialog.ShowDialog(pOwner) = Windows.Forms.DialogResult.OK Then
                ' The chosen path goes to the path overload. An exception it raises is not caught
                ' here, so it reaches the caller instead of becoming IsError.
                Dim lblnReturn As Boolean = SaveToBinaryFile(pObj, pSfDialog.FileName)
                If lblnReturn = True Then
                    SaveToBinaryFile = EnumFileSOResult.IsOK
                Else
                    SaveToBinaryFile = EnumFileSOResult.IsError
                End If
            Else
                SaveToBinaryFile = EnumFileSOResult.IsCancel
            End If
        End Function
        ''' <summary>
        ''' シリアライズバイナリファイル保存ファイルを保存
        ''' </summary>
        ''' <param name="pObj"></param>
        ''' <param name="pSaveFileFullName"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function SaveToBinaryFile(ByVal pObj As Object _
                                                , ByVal pSaveFileFullName As String) _
                                                As Boolean

            ' Success is assumed up front and is cleared only in the Catch below.
            SaveToBinaryFile = True

            ' FileMode.Create creates the file or empties an existing one before serialization
            ' starts. If serialization then fails, the file keeps only what was written before the
            ' failure.
            Using lFS As New System.IO.FileStream(pSaveFileFullName _
                                                  , FileMode.Create _
                                                  , FileAccess.Write)
                ' BinaryFormatter needs every object in the graph of pObj to be marked
                ' serializable; otherwise Serialize throws a SerializationException.
                Dim lBF As New BinaryFormatter
                Try
                    lBF.Serialize(lFS, pObj)
                Catch lEx As Exception
                    ' The flag is cleared and the exception is rethrown, so callers see the
                    ' original exception.
                    SaveToBinaryFile = False
                    Throw
                Finally
                    lFS.Close()
                End Try

            End Using
        End Function

#End Region

#Region " シリアライズバイナリファイル読込 "

        ''' <summary>
        ''' ファイルを開く（バイナリファイル）
        ''' </summary>
        ''' <param name="pOwner"></param>
        ''' <param name="pOfDialog"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overloads Shared Function OpenFromBinaryFile(ByVal pOwner As Form _
                                                            , ByVal pOfDialog As OpenFileDialog _
                                                            , ByRef pResultObject As Object) _
                                                            As EnumFileSOResult

            ' pResultObject is written only when the dialog returns OK; on cancel it keeps
            ' whatever the caller passed in.
            OpenFromBinaryFile = EnumFileSOResult.IsNone
            If pOfDialog.ShowDialog(pOwner) = Windows.Forms.DialogResult.OK Then
                pResultObject = OpenFromBinaryFile(pOfDialog.FileName)
                ' The path overload rethrows read errors, so IsError here comes only from a stream
                ' that deserializes to Nothing.
                If Not pResultObject Is Nothing Then
                    OpenFromBinaryFile = EnumFileSOResult.IsOK
                Else
                    OpenFromBinaryFile = EnumFileSOResult.IsError
                End If
            Else
                OpenFromBinaryFile = EnumFileSOResult.IsCancel
            End If

        End Function
        Public Overloads Shared Function OpenFromBinaryFile(ByVal pLoadFileFullName As String) As Object
            OpenFromBinaryFile = Nothing
            ' Because of FileMode.Open, a missing file throws FileNotFoundException here, before
            ' the Try, and it goes straight to the caller.
            Using lFS As New System.IO.FileStream(pLoadFileFullName, FileMode.Open, FileAccess.Read)
                ' The binder limits which types may be rebuilt from the stream; see
                ' SaveDataBinder.
                Dim lBF As New BinaryFormatter With {.Binder = New SaveDataBinder}
                Try
                    ' The Finally block still runs before the deserialized object is returned.
                    Return lBF.Deserialize(lFS)
                Catch lEx As Exception
                    Throw
                Finally
                    lFS.Close()
                End Try
            End Using
        End Function

        ''' <summary>
        ''' 本システムが保存する型（入力データ・データテーブル等）のみ復元し、他の型のファイルは読み込まない
        ''' </summary>
        Private Class SaveDataBinder
            Inherits System.Runtime.Serialization.SerializationBinder
            ''' <summary>
            ''' BindToType is consulted for each type recorded in the stream. DataSet, DataTable and
            ''' Version are matched by full type name alone, so "System.Data.DataTable" binds to the
            ''' loaded DataTable type whatever assembly version the stream names.
            ''' </summary>
            Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
                For Each lType As Type In New Type() {GetType(DataSet), GetType(DataTable), GetType(Version)}
                    If typeName = lType.FullName Then Return lType
                Next
                '入力データ（GalveTorTALRITEC）は既定の解決
                If typeName = "GalveTor.TALRITEC.InputData" AndAlso assemblyName.StartsWith("GalveTorTALRITEC,") Then Return Nothing
                ' Any other type, including a member type inside InputData that is not listed
                ' above, stops the whole load with this exception.
                Throw New System.Runtime.Serialization.SerializationException(String.Format("読み込めない型です。（{0}）", typeName))
            End Function
        End Class
#End Region

#Region " シリアライズXMLファイル保存 "

        ''' <summary>
        '''シリアライズXMLファイルを保存
        ''' </summary>
        ''' <param name="pOwner"></param>
        ''' <param name="pObj"></param>
        ''' <param name="pSfDialog"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function SaveToXMLFile(ByVal pOwner As Form _
                                                , ByVal pObj As Object _
                                                , ByVal pSfDialog As SaveFileDialog) _
                                                As EnumFileSOResult
            ' This follows the binary dialog wrapper's flow, but here a failure inside
            ' serialization does come back as IsError, because the path overload swallows it.
            SaveToXMLFile = EnumFileSOResult.IsNone
            If pSfDialog.ShowDialog(pOwner) = Windows.Forms.DialogResult.OK Then
                Dim lblnReturn As Boolean = SaveToXMLFile(pObj, pSfDialog.FileName)
                If lblnReturn = True Then
                    SaveToXMLFile = EnumFileSOResult.IsOK
                Else
                    SaveToXMLFile = EnumFileSOResult.IsError
                End If
            Else
                SaveToXMLFile = EnumFileSOResult.IsCancel
            End If
        End Function
        ''' <summary>
        ''' シリアライズXMLファイルを保存
        ''' </summary>
        ''' <param name="pObj"></param>
        ''' <param name="pSaveFileFullName"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function SaveToXMLFile(ByVal pObj As Object _
                                            , ByVal pSaveFileFullName As String) _
                                            As Boolean

            SaveToXMLFile = True

            ' As with the binary save, FileMode.Create empties an existing file before the
            ' XmlSerializer is built, so a later failure leaves the file empty or partly written.
            Using lFS As New System.IO.FileStream(pSaveFileFullName _
                                                  , FileMode.Create _
                                                  , FileAccess.Write)

                ' The serializer is built from the runtime type of pObj outside the Try. If pObj
                ' is Nothing, or is a type XmlSerializer cannot handle, an exception goes to the
                ' caller rather than a False result.
                Dim lXS As New XmlSerializer(pObj.GetType)
                Try
                    lXS.Serialize(lFS, pObj)
                Catch lEx As Exception
                    ' Errors during Serialize are swallowed and reported only as False.
                    SaveToXMLFile = False
                Finally
                    lFS.Close()
                End Try

            End Using
        End Function

#End Region

#Region " シリアライズXMLファイル読込 "

        ''' <summary>
        ''' ファイルを開く（XMLファイル）
        ''' </summary>
        ''' <param name="pOwner"></param>
        ''' <param name="pOfDialog"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overloads Shared Function OpenFromXMLFile(ByVal pOwner As Form _
                                                         , ByVal pOfDialog As OpenFileDialog _
                                                         , ByVal pType As Type _
                                                         , ByRef pResultObject As Object) _
                                                         As EnumFileSOResult
            OpenFromXMLFile = EnumFileSOResult.IsNone
            If pOfDialog.ShowDialog(pOwner) = Windows.Forms.DialogResult.OK Then
                ' pResultObject becomes Nothing when the file cannot be read as pType, and the
                ' check below turns that into IsError.
                pResultObject = OpenFromXMLFile(pOfDialog.FileName, pType)
                If Not pResultObject Is Nothing Then
                    OpenFromXMLFile = EnumFileSOResult.IsOK
                Else
                    OpenFromXMLFile = EnumFileSOResult.IsError
                End If
            Else
                OpenFromXMLFile = EnumFileSOResult.IsCancel
            End If
        End Function
        Public Overloads Shared Function OpenFromXMLFile(ByVal pLoadFileFullName As String _
                                                         , ByVal pType As Type) As Object
            OpenFromXMLFile = Nothing
            Using lFS As New System.IO.FileStream(pLoadFileFullName _
                                                  , FileMode.Open, FileAccess.Read)

                Dim lXS As XmlSerializer
                ' pType must match the root element in the file. Otherwise Deserialize throws, and
                ' the empty Catch below leaves the result as the Nothing set at the start.
                lXS = New XmlSerializer(pType)

                Try
                    Return (lXS.Deserialize(lFS))
                Catch lEx As Exception
                Finally
                    lFS.Close()
                End Try

            End Using

        End Function

#End Region

#Region " テキストファイル入出力 "

        ''' <summary>
        ''' テキストファイル保存ダイアログを作成
        ''' </summary>
        ''' <param name="pTitleEx"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function CreateSaveTextFileDialog(ByVal pTitleEx As String) As SaveFileDialog

            CreateSaveTextFileDialog = New SaveFileDialog

            ' Index 0 of the IsTEXT attribute is used as the extension and index 1 as the
            ' file-type name. With ".txt" and "テキストファイル", the filter becomes "テキストファイル|*.txt".
            Dim lstrExtension As String = EnumStringAttribute.GetValue(EnumFileExtensions.IsTEXT, 0)
            Dim lstrTypeName As String = EnumStringAttribute.GetValue(EnumFileExtensions.IsTEXT, 1)

            With CreateSaveTextFileDialog
                ' Trim drops the leading space left when pTitleEx is empty.
                .Title = Trim(String.Format("{0} ファイル名と保存先を指定して「保存」をクリックして下さい。", pTitleEx))
                .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                .Filter = String.Format("{0}|*{1}", lstrTypeName, lstrExtension)
                .FilterIndex = 0
                .DefaultExt = lstrExtension
                ' With AddExtension set, a file name typed without an extension gets DefaultExt
                ' appended.
                .AddExtension = True
            End With

        End Function

        ''' <summary>
        ''' テキストファイルを保存
        ''' </summary>
        ''' <param name="pWriteData">テキストデータ</param>
        ''' <param name="pSaveFilePath">保存先パス</param>
        ''' <param name="pFileMode">ファイルモード</param>
        ''' <remarks></remarks>
        Public Shared Sub SaveToTextFile(ByVal pWriteData As String, ByVal pSaveFilePath As String, ByVal pFileMode As IO.FileMode)

            ' pFileMode decides what happens to an existing file: FileMode.Create replaces it,
            ' FileMode.Append writes after its current end, and FileMode.CreateNew throws if the
            ' file exists.
            Using lfsWrite As New System.IO.FileStream(pSaveFilePath, pFileMode)
                Try
                    Dim lbytWriteData As Byte()
                    ' The text is written as Shift-JIS bytes with no byte order mark, so any
                    ' reader of the file must use the same encoding.
                    lbytWriteData = System.Text.Encoding.GetEncoding("shift-jis").GetBytes(pWriteData)
                    lfsWrite.Write(lbytWriteData, 0, lbytWriteData.Length)
                Finally
                    lfsWrite.Close()
                End Try
            End Using

        End Sub

#End Region

#Region " メッセージファイル入出力 "

        ''' <summary>
        ''' メッセージファイル保存ダイアログを作成
        ''' </summary>
        ''' <param name="pTitleEx"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function CreateSaveMsgFileDialog(ByVal pTitleEx As String) As SaveFileDialog

            CreateSaveMsgFileDialog = New SaveFileDialog

            ' This is built the same way as the text dialog but from the IsPLCMSG attribute, so
            ' the filter becomes "PLCメッセージファイル|*.plcmsg".
            Dim lstrExtension As String = EnumStringAttribute.GetValue(EnumFileExtensions.IsPLCMSG, 0)
            Dim lstrTypeName As String = EnumStringAttribute.GetValue(EnumFileExtensions.IsPLCMSG, 1)

            With CreateSaveMsgFileDialog
                .Title = Trim(String.Format("{0} ファイル名と保存先を指定して「保存」をクリックして下さい。", pTitleEx))
                .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                .Filter = String.Format("{0}|*{1}", lstrTypeName, lstrExtension)
                .FilterIndex = 0
                .DefaultExt = lstrExtension
                .AddExtension = True
            End With

        End Function

#End Region

#Region " 共通 ディレクトリパス取得 "

        ''' <summary>
        ''' Each member's EnumString attribute holds the extension, with its dot, first and the
        ''' display name second. The numeric values are spaced apart but only need to be distinct.
        ''' </summary>
        Public Enum EnumFileExtensions
            <EnumString(".*", "不明なファイル")> IsNone = 0
            <EnumString(".txt", "テキストファイル")> IsTEXT = 1
            <EnumString(".csv", "CSVファイル")> IsCSV = 2
            <EnumString(".xml", "XMLファイル")> IsXML = 3
            <EnumString(".mdb", "MDBファイル")> IsMDB = 110
            <EnumString(".plcmsg", "PLCメッセージファイル")> IsPLCMSG = 210
            <EnumString(".plcdbg", "PLCデバッグデータファイル")> IsPLCDBG = 220
        End Enum

        ''' <summary>
        ''' ファイル保存用共通上位ディレクトリパス取得
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function GetSaveFileDefaultPath(ByVal pSubDirName As String) As String
            ' An empty string is rejected the same way as Nothing, both with
            ' ArgumentNullException.
            If String.IsNullOrEmpty(pSubDirName) Then
                Throw New ArgumentNullException("pSubDirName", "サブディレクトリ名を Null とする事はできません。")
            End If

            ' Path.Combine inserts a separator between the base path and the subdirectory. If
            ' pSubDirName is itself a rooted path, the base is ignored and pSubDirName is
            ' returned.
            Return System.IO.Path.Combine(Constant.SAVE_FILE_DEFAULT_DIRECTRY_PATH _
                                          , pSubDirName)

        End Function

#End Region

    End Class

End Namespace
