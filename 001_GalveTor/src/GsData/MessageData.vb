' Wraps one row of the message notification table and turns its columns into what a message box
' needs: caption, text, buttons, icon, box type, and the error dialog and exit settings. Either
' public-facing constructor checks that the row belongs to the table named "Msg_Schema.xml" and
' stores the fill-in strings. It then calls InitializeProperty once, which copies and validates
' every column, so a bad row fails at construction. After that the properties only hand back
' fields, except Caption and Message, which are built on each read. The two shared factories skip
' the table and build a fallback error message for a code that has no row.
Imports GalveTor.Win.Forms

Namespace GsData
''' <summary>
''' メッセージ通知テーブルデータのロジックレイヤークラスです。
''' </summary>
''' <remarks>原則、外部からのインスタンス生成を許容しません。
'''          想定する使用方法としてはManagerオブジェクトからの提供です。</remarks>
Friend NotInheritable Class MessageData

    ''' <summary>
    ''' Source row. It stays Nothing for instances built by the shared factories, which never read
    ''' it.
    ''' </summary>
    Private MessageRow As DataRow = Nothing
    Private _Code As String = String.Empty
    Private _Message As String = String.Empty
    ''' <summary>
    ''' Fill-in strings for the {n} placeholders of the stored message. They may be Nothing or
    ''' empty, and in that case Message returns the text unformatted.
    ''' </summary>
    Private _MessageItems As String() = Nothing
    ''' <summary>
    ''' These initial values hold until InitializeProperty overwrites them. Instances from the
    ''' factories keep OK and None for buttons and icon.
    ''' </summary>
    Private _Buttons As MessageBoxButtons = MessageBoxButtons.OK
    Private _Icon As MessageBoxIcon = MessageBoxIcon.None
    Private _MessageBoxType As EnumMessageBoxType = EnumMessageBoxType.IsMessageBox
    ''' <summary>
    ''' Nullable, but after any constructor finishes it always holds a value, set either by
    ''' InitializeProperty or by the private constructor.
    ''' </summary>
    Private _ErrorDialogType As MessageBoxError.EnumDialogType? = Nothing
    Private _ErrorExitType As MessageBoxError.EnumExitType? = Nothing


#Region " コンストラクタ "

    ''' <summary>
    ''' 指定されたメッセージ通知テーブルデータを保有する新しいインスタンスを構築します。
    ''' </summary>
    ''' <param name="pRow">メッセージ通知テーブルデータを指定します。</param>
    ''' <param name="pArgs">メッセージに充当する文字列を指定します。</param>
    Friend Sub New(ByVal pRow As DataRow, _
                   ByVal pArgs() As String)
        Try
            If pRow Is Nothing Then Throw New ArgumentNullException("引数を Null とする事は出来ません。")
            ' Only rows whose owning DataTable is named exactly "Msg_Schema.xml" are accepted. A
            ' row from any other table raises ArgumentException before anything is stored.
            If pRow.Table.TableName <> "Msg_Schema.xml" Then Throw New ArgumentException("メッセージ通知テーブルのデータをセットしてください。")

            Me.MessageRow = pRow
            ' A Nothing array is allowed here and makes Message return the stored text without
            ' formatting.
            Me._MessageItems = pArgs

            ' Must run after MessageRow is set, because it reads every column from that row.
            Me.InitializeProperty()

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 指定されたメッセージ通知テーブルデータを保有する新しいインスタンスを構築します。
    ''' </summary>
    ''' <param name="pRowView">メッセージ通知テーブルデータを指定します。</param>
    ''' <param name="pArgs">メッセージに充当する文字列を指定します。</param>
    Friend Sub New(ByVal pRowView As DataRowView, _
                   ByVal pArgs() As String)
        Try
            If pRowView Is Nothing Then Throw New ArgumentNullException("引数を Null とする事は出来ません。")
            ' Same check as the DataRow overload, made on the row under the view. Only that row is
            ' kept, not the view.
            If pRowView.Row.Table.TableName <> "Msg_Schema.xml" Then Throw New ArgumentException("メッセージ通知テーブルのデータをセットしてください。")

            Me.MessageRow = pRowView.Row
            Me._MessageItems = pArgs

            Me.InitializeProperty()

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 例外ハンドリング処理が伴うようにメッセージインスタンスを構築します。
    ''' </summary>
    Private Sub New()

        ' Used only by the shared factories. It marks the message as an error box whose dialog
        ' takes the exit path with application exit, while Buttons and Icon keep their field
        ' defaults of OK and None.
        Me._MessageBoxType = EnumMessageBoxType.IsMessageBoxError
        Me._ErrorDialogType = Win.Forms.MessageBoxError.EnumDialogType.IsExit
        Me._ErrorExitType = Win.Forms.MessageBoxError.EnumExitType.IsApplicationExit

    End Sub

#End Region

#Region " プライベート・InitializeProperty "

    ''' <summary>
    ''' プロパティの初期化をします。
    ''' </summary>
    ''' <remarks>オブジェクト生成時にのみ呼び出されます。</remarks>
    Private Sub InitializeProperty()

        ' Each column is assigned through an implicit conversion and then checked with
        ' Enum.IsDefined. A number outside the enum raises InvalidCastException, and the first bad
        ' column, in the order read here, stops construction.
        Me._MessageBoxType = Me.MessageRow.Item("MessageBoxType")
        If [Enum].IsDefined(GetType(EnumMessageBoxType), Me.MessageBoxType) = False Then
            Throw New System.InvalidCastException("値は EnumMessageBoxType列挙体の要素の一つではありません。")
        End If


        Me._Code = Me.MessageRow.Item("MessageCd").ToString
        ' Every ";" in the stored code becomes a line break, so a code such as "E01;A" appears as
        ' two lines both in Code and in the caption.
        Me._Code = Me._Code.Replace(";", System.Environment.NewLine)

        Me._Message = Me.MessageRow.Item("Message").ToString

        Me._Buttons = Me.MessageRow.Item("MessageButton")
        If [Enum].IsDefined(GetType(MessageBoxButtons), Me.Buttons) = False Then
            Throw New System.InvalidCastException("値は MessageBoxButtons列挙体の要素の一つではありません。")
        End If

        Me._Icon = Me.MessageRow.Item("MessageIcon")
        If [Enum].IsDefined(GetType(MessageBoxIcon), Me.Icon) = False Then
            Throw New System.InvalidCastException("値は MessageBoxIcon列挙体の要素の一つではありません。")
        End If

        ' Passing the nullable to IsDefined boxes the plain enum value it holds, so the check
        ' tests the number read from the row.
        Me._ErrorDialogType = CType(Me.MessageRow.Item("ErrorDialogType"), MessageBoxError.EnumDialogType)
        If [Enum].IsDefined(GetType(Win.Forms.MessageBoxError.EnumDialogType), Me.ErrorDialogType) = False Then
            Throw New System.InvalidCastException("値は EnumDialogType列挙体の要素の一つではありません。")
        End If

        Me._ErrorExitType = CType(Me.MessageRow.Item("ErrorExitType"), MessageBoxError.EnumExitType)
        If [Enum].IsDefined(GetType(Win.Forms.MessageBoxError.EnumExitType), Me.ErrorExitType) = False Then
            Throw New System.InvalidCastException("値は EnumExitType列挙体の要素の一つではありません。")
        End If

    End Sub

#End Region

#Region " パブリック・プロパティ・Code "

    ''' <summary>
    ''' メッセージコードを取得するを取得します。
    ''' </summary>
    ''' <value>メッセージコードを取得します。</value>
    ''' <returns>メッセージコードを返します。</returns>
    Public ReadOnly Property Code() As String
        Get
            Return Me._Code
        End Get
    End Property

#End Region

#Region " パブリック・プロパティ・Caption "

    ''' <summary>
    ''' メッセージボックスのキャプション部分に表示する内容を取得します。
    ''' </summary>
    ''' <value></value>
    ''' <returns>メッセージボックスのキャプション部分に表示する内容を返します。</returns>
    Public ReadOnly Property Caption() As String
        Get
            Dim pCaption As String = String.Empty

            ' An empty or Nothing code, as from the parameterless factory, gives the bare caption
            ' "システムエラー" with no code appended.
            If String.IsNullOrEmpty(Me.Code) = True Then
                pCaption = "システムエラー"
            Else
                ' The first letter of the code picks the caption word, and an unknown letter falls
                ' back to "システムエラー". For example, code "W010" gives "警告：W010" and "X1" gives
                ' "システムエラー：X1".
                Select Case True
                    Case Me.Code.StartsWith("W") : pCaption = "警告"
                    Case Me.Code.StartsWith("E") : pCaption = "エラー"
                    Case Me.Code.StartsWith("F") : pCaption = "システムエラー"
                    Case Me.Code.StartsWith("C") : pCaption = "確認"
                    Case Me.Code.StartsWith("I") : pCaption = "情報"
                    Case Else : pCaption = "システムエラー"
                End Select
            End If

            If String.IsNullOrEmpty(Me.Code) = True Then
                Return pCaption
            Else
                Return String.Format("{0}：{1}", pCaption, Me.Code) 'caption対応
            End If
        End Get
    End Property
#End Region

#Region " パブリック・プロパティ・Message "

    ''' <summary>
    ''' メッセージを取得するを取得します。
    ''' </summary>
    ''' <value>メッセージを取得します。</value>
    ''' <returns>メッセージを返します。</returns>
    Public ReadOnly Property Message() As String
        Get
            ' With items, the stored text is used as a format string. For example, "{0}を入力してください。"
            ' with items {"氏名"} returns "氏名を入力してください。". Without items, the text is returned
            ' exactly as stored, braces included.
            If Me.MessageItems Is Nothing OrElse Me.MessageItems.Count = 0 Then
                Return Me._Message
            Else
                Return String.Format(Me._Message, Me.MessageItems)
            End If
        End Get
    End Property

#End Region

#Region " パブリック・プロパティ・MessageItems "

    ''' <summary>
    ''' メッセージに充当する項目を取得します。
    ''' </summary>
    ''' <value>メッセージに充当する項目を取得します。</value>
    ''' <returns>メッセージに充当する項目を返します。</returns>
    Public ReadOnly Property MessageItems() As String()
        Get
            Return Me._MessageItems
        End Get
    End Property

#End Region

#Region " パブリック・プロパティ・Buttons "

    ''' <summary>
    ''' メッセージボックスに表示するボタンの組み合わせを取得します。
    ''' </summary>
    ''' <value>メッセージボックスに表示するボタンの組み合わせを取得します。</value>
    ''' <returns>メッセージボックスに表示するボタンの組み合わせを返します。</returns>
    Public ReadOnly Property Buttons() As MessageBoxButtons
        Get
            Return Me._Buttons
        End Get
    End Property

#End Region

#Region " パブリック・プロパティ・Icon "

    ''' <summary>
    ''' メッセージで使用するアイコンを取得します。
    ''' </summary>
    ''' <value>メッセージで使用するアイコンを取得します。</value>
    ''' <returns>メッセージで使用するアイコンを返します。</returns>
    Public ReadOnly Property Icon() As MessageBoxIcon
        Get
            Return Me._Icon
        End Get
    End Property

#End Region

#Region " パブリック・プロパティ・MessageBoxType "

    ''' <summary>
    ''' メッセージボックスの種別を取得します。
    ''' </summary>
    ''' <value>メッセージボックスの種別を取得します。</value>
    ''' <returns>メッセージボックスの種別を返します。</returns>
    Public ReadOnly Property MessageBoxType() As EnumMessageBoxType
        Get
            Return Me._MessageBoxType
        End Get
    End Property

#End Region

#Region " パブリック・プロパティ・ErrorDialogType "

    ''' <summary>
    ''' MessageBoxErrorのメッセージ後処理方法を取得します。
    ''' </summary>
    ''' <value>
    ''' MessageBoxErrorのメッセージ後処理方法を取得します。
    ''' </value>
    ''' <returns>
    ''' MessageBoxErrorのメッセージ後処理方法を返します。
    ''' </returns>
    Public ReadOnly Property ErrorDialogType() As Win.Forms.MessageBoxError.EnumDialogType?
        Get
            Return Me._ErrorDialogType
        End Get
    End Property
#End Region

#Region " パブリック・プロパティ・ErrorExitType "

    ''' <summary>
    ''' MessageBoxErrorのアプリケーション終了時のクリーンアップ方法を取得します。
    ''' </summary>
    ''' <value>MessageBoxErrorのアプリケーション終了時のクリーンアップ方法を取得します。</value>
    ''' <returns>MessageBoxErrorのアプリケーション終了時のクリーンアップ方法を返します。</returns>
    Public ReadOnly Property ErrorExitType() As Win.Forms.MessageBoxError.EnumExitType?
        Get
            Return Me._ErrorExitType
        End Get
    End Property
#End Region

#Region "定型メッセージとはことなるメッセージを返す処理"

    ''' <summary>
    ''' 該当のメッセージコードが存在しない場合に返すメッセージを作成します<br/>
    ''' 定型メッセージとは異質の動作ですのでこのプロジェクト内の使用のみに限定します
    ''' </summary>
    ''' <returns>メッセージオブジェクトを返します。</returns>
    Friend Shared Function GetUnidentifiableExceptionData() As MessageData
        ' No row is read here, so InitializeProperty is skipped and the private constructor's
        ' error-box settings apply. With an empty code, Caption is just "システムエラー".
        Dim pData As New MessageData

        pData._Code = String.Empty
        pData._Message = "予期せぬ例外が発生しました。"

        Return pData

    End Function


    ''' <summary>
    ''' 該当のメッセージコードが存在しない場合に返すメッセージを作成します<br/>
    ''' 定型メッセージとは異質の動作ですのでこのプロジェクト内の使用のみに限定します
    ''' </summary>
    ''' <returns>メッセージオブジェクトを返します。</returns>
    Friend Shared Function GetUnidentifiableExceptionData(ByVal pCode As String) As MessageData
        ' The code is kept as given, so "E999" gives the caption "エラー：E999". MessageItems stays
        ' Nothing, so Message returns this text without a second formatting pass, even if the code
        ' contains braces.
        Dim pData As New MessageData

        pData._Code = pCode
        pData._Message = String.Format("コード「{0}」に該当するエラーメッセージが見つかりませんでした。", pCode)

        Return pData

    End Function

#End Region

End Class
End Namespace
