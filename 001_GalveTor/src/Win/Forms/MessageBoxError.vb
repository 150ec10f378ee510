' Builds and runs a modal error dialog for Windows Forms that shows an exception and returns a
' choice (continue or exit) to the caller. Callers go through a shared Show overload: it first
' normalises the dialog and exit enums, then builds the form, shows it and disposes it. The
' constructor fills the message, the title, the exception-chain text and the collapsible details
' box, and sizes the form before it is shown. Once visible, the dialog can auto-save a serialized
' error record, and the Save button can write one to a file the user picks. Exceptions raised
' inside the dialog itself go into a lazily created list and are often also appended to the
' details text.
Option Strict On

Imports GalveTor.Share
Imports System.Reflection
Imports System.Runtime.Serialization.Formatters.Binary

Namespace Win.Forms
''' <summary>
''' Error用Dialogクラス
''' </summary>
''' <remarks>
''' 使用後にDisposeをコール
''' </remarks>
Partial Public Class MessageBoxError

#Region "フィールド"

    'Unhandle時のデータ
    Private ReadOnly UnhandledExceptionData As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs
    '通常Exception時のデータ
    Private ReadOnly ExceptionData As Exception

    ''' <summary>
    ''' Caption passed by the caller; when empty, the exception's Source becomes the window title
    ''' instead.
    ''' </summary>
    Private ReadOnly MyCaption As String 'キャプション
    ''' <summary>
    ''' Extra caller text, placed under the message heading of the details text.
    ''' </summary>
    Private ReadOnly MyMessage As String 'メッセージ

    ''' <summary>
    ''' Set to IsException or IsUnhandledExceptionEventArgs depending on which public constructor
    ''' was used.
    ''' </summary>
    Private ReadOnly SupplementType As EnumSupplementType '補助データ種別
    Private ReadOnly DialogType As EnumDialogType 'ダイアログ種別
    Private ReadOnly ExitType As EnumExitType

    ''' <summary>
    ''' Collapsed size: the full designer size with the client area cut off from the details text
    ''' box's top edge downward.
    ''' </summary>
    Private ReadOnly SizeDefault As Size '基本サイズ
    ''' <summary>
    ''' Expanded size: the form's size as laid out by the designer, read before any shrinking.
    ''' </summary>
    Private ReadOnly SizeDetailsOpen As Size '詳細表示用
    ''' <summary>
    ''' Value handed back by ShowDialog; only the Continue and Exit button handlers set it, so it
    ''' stays at 0 if the form closes any other way.
    ''' </summary>
    Private _Result As EnumDialogResult
    Private ReadOnly _IsExceptionDataExist As Boolean
    ''' <summary>
    ''' Collects exceptions that the dialog's own methods catch and swallow, so they can be passed
    ''' on to ExceptionOutPutData.
    ''' </summary>
    Private _MessageBoxErrorInnerExceptions As List(Of Exception)

#End Region

#Region "内部列挙型定義"
    ''' <summary>
    ''' ダイアログで表示する内容列挙体
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum EnumDialogType
        '汎用
        <GalveTor.GsAttribute.EnumString("続行、終了選択型", "※指定しない場合のデフォルト。")> IsNone = 0
        '限定
        <GalveTor.GsAttribute.EnumString("続行専用型", "※通常は使用しない。")> IsContinue = 1
        ''' <summary>
        ''' The two string arguments of each attribute are a display name and a usage note.
        ''' </summary>
        <GalveTor.GsAttribute.EnumString("終了専用型", "※処理の続行が不可能な場合に使用。")> IsExit = 2
    End Enum
    ''' <summary>
    ''' ダイアログ戻り値列挙体
    ''' </summary>
    ''' <remarks>
    ''' 戻り値として呼び出し元のアクションを指定する。
    ''' </remarks>
    Public Enum EnumDialogResult
        ''' <summary>
        ''' Tied to EnumDialogType.IsContinue, so continuing returns 1. The exit results (10, 20,
        ''' 30) lie outside the range of the dialog-type values.
        ''' </summary>
        IsContinue = EnumDialogType.IsContinue '続行
        IsExit = 10 '処理の終了のみ

        ''' <summary>
        ''' Returned when the dialog closes itself and then calls Application.Exit.
        ''' </summary>
        IsApplicationExit = 20 '処理の終了、プロセスの終了（Obsolete対応）
        IsEnvironmentExit = 30 '処理の終了、プロセスの終了（最終手段）
    End Enum

    ''' <summary>
    ''' Chooses what the Exit button does after the result is set; see ButtonClose_Click.
    ''' </summary>
    Public Enum EnumExitType
        '処理の終了
        <GalveTor.GsAttribute.EnumString("動作なし", "ダイアログでは終了をコールしない。呼び出し元で処理する。")> IsNone = 0
        '限定
        <GalveTor.GsAttribute.EnumString("アプリケーション終了(特殊)", "ダイアログ内でEnvironment.Exitをコールする。※通常は使用しない。")> IsEnvironmentExit = 1
        <GalveTor.GsAttribute.EnumString("アプリケーション終了(通常)", "ダイアログ内でApplication.Exitをコールする。")> IsApplicationExit = 2
    End Enum

    ''' <summary>
    ''' Records which constructor path built the dialog.
    ''' </summary>
    Public Enum EnumSupplementType
        IsException = 1
        IsUnhandledExceptionEventArgs = 100
    End Enum


    ''' <summary>
    ''' Returned to callers by the private ShowDialog after the modal loop ends.
    ''' </summary>
    Private Property Result() As EnumDialogResult
        Get
            Return _Result
        End Get
        Set(ByVal value As EnumDialogResult)
            _Result = value
        End Set
    End Property

    Private ReadOnly Property IsExceptionDataExist() As Boolean
        Get
            Return _IsExceptionDataExist
        End Get
    End Property

    ''' <summary>
    ''' Creates the list on first use, so every catch block can call Add without a null check.
    ''' </summary>
    Private ReadOnly Property MessageBoxErrorInnerExceptions() As List(Of Exception)
        Get
            If _MessageBoxErrorInnerExceptions Is Nothing Then
                _MessageBoxErrorInnerExceptions = New List(Of Exception)
            End If
            Return _MessageBoxErrorInnerExceptions
        End Get
    End Property

#End Region

#Region "初期化とオーバーロード"
    ''' <summary>
    ''' コンストラクタ（通常Exception）
    ''' </summary>
    Public Sub New(ByVal pExc As Exception, ByVal pCaption As String, ByVal pMessage As String, ByVal pDialogType As EnumDialogType _
                   , ByVal pExitType As EnumExitType)
        ' Plain exceptions carry no UnhandledExceptionEventArgs, so Nothing is passed in that
        ' slot.
        Me.New(pExc, Nothing, EnumSupplementType.IsException, pCaption, pMessage, pDialogType, pExitType)
    End Sub

    ''' <summary>
    ''' コンストラクタ（UnhandledException）
    ''' </summary>
    Public Sub New(ByVal pUnhandledExc As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs, ByVal pCaption As String, ByVal pMessage As String, ByVal pDialogType As EnumDialogType _
                   , ByVal pExitType As EnumExitType)
        ' The wrapped exception becomes ExceptionData and the event args are kept as well; the
        ' details text then gets the "(UnhandleException Catch)" marker.
        Me.New(pUnhandledExc.Exception, pUnhandledExc, EnumSupplementType.IsUnhandledExceptionEventArgs, pCaption, pMessage, pDialogType, pExitType)
    End Sub

    Private Sub New(ByVal pExc As Exception, ByVal pUnhandledExc As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs _
                    , ByVal pSupplementType As EnumSupplementType, ByVal pCaption As String, ByVal pMessage As String _
                    , ByVal pDialogType As EnumDialogType, ByVal pExitType As EnumExitType)
        ' Must run first: the size calculations below read Size, ClientSize and
        ' DetailsTextBox.Top, and those come from the designer layout.
        Me.InitializeComponent()
        Me.ExceptionData = pExc
        Me.UnhandledExceptionData = pUnhandledExc
        Me.SupplementType = pSupplementType
        Me.MyCaption = pCaption
        Me.MyMessage = pMessage
        Me.DialogType = pDialogType
        Me.ExitType = pExitType
        ' The message setup branches on this flag, so a Nothing exception gives the "unknown
        ' exception" layout rather than a NullReferenceException.
        Me._IsExceptionDataExist = pExc IsNot Nothing
        '詳細表示用は全体、基本サイズは詳細テキストボックスより上
        Me.SizeDetailsOpen = Me.Size
        ' Worked example: Height 400, ClientSize.Height 361 and DetailsTextBox.Top 150 give 400 -
        ' (361 - 150) = 189. The form then ends just above the details box.
        Me.SizeDefault = New Size(Me.Width, Me.Height - (Me.ClientSize.Height - Me.DetailsTextBox.Top))
        ' Wired by hand, not with Handles; it marks Alt+F4 as handled whenever this handler
        ' receives the key.
        AddHandler Me.KeyDown, AddressOf MessageBoxError_KeyDown
        ' Runs after both sizes are computed, because InitializeSettings applies SizeDefault.
        Me.InitializeSettings()
        ' Runs last so that, in debug mode, its label text and Continue visibility override what
        ' InitializeSettings chose.
        Me.DebugSettings()
    End Sub

    ''' <summary>
    ''' 初期設定
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub InitializeSettings()
        'アイコンの設定
        Me.IconSettings()
        'StartPositionを指定
        Me.StartPosition = FormStartPosition.CenterScreen
        ' Keeps the dialog above other windows, including the form that raised the error.
        Me.TopMost = True

        Me.DetailOpenButtonSettings()
        '初期状態
        Me.Size = Me.SizeDefault

        'Dialog種別によるボタンの表示/非表示設定
        Select Case Me.DialogType
            Case EnumDialogType.IsNone
                'なにもしない
            Case EnumDialogType.IsContinue
                ' Continue-only: the Exit button is hidden and Continue moves into its spot so the
                ' single button sits where Exit was.
                Me.ExitButton.Visible = False
                Me.ContinueButton.Location = Me.ExitButton.Location
            ' Exit-only: Continue is hidden and Exit keeps its designer position.
            Case EnumDialogType.IsExit
                Me.ContinueButton.Visible = False
        End Select

        'ダイアログのメッセージ設定
        Me.DialogMessageSettings()
        'TextBoxのスクロールバー設定
        Me.DetailTextBoxScrollBarSettings()
    End Sub

    ''' <summary>
    ''' ダイアログアイコン設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub IconSettings()
        Try
            'アイコン更新
            Dim myBmp As New Bitmap(32, 32)
            ' Paints the 32x32 system error icon onto a bitmap; the Graphics object is disposed
            ' here, but the bitmap stays alive as the picture box image.
            Using g As Graphics = Graphics.FromImage(myBmp)
                g.DrawIcon(System.Drawing.SystemIcons.Error, 0, 0)
            End Using
            Me.IconPictureBox.Image = myBmp
        Catch ex As Exception
            MessageBoxErrorInnerExceptions.Add(ex)
        End Try
    End Sub


    ''' <summary>
    ''' 詳細ボタンの設定を行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DetailOpenButtonSettings()
        ' Draws a small arrow bitmap, 13x4 pixels. Rows of 7, 5 and 3 pixels plus a one-point tip
        ' form a downward-pointing triangle, which the details click handler flips vertically.
        Try
            '描画領域
            Dim DrawRect As New Bitmap(13, 4)

            'インスタンス化後必ず破棄
            Using Ava As New Pen(Color.Black, 1), g As Graphics = Graphics.FromImage(DrawRect)
                '描画実行
                g.DrawLine(Ava, 3, 0, 9, 0)
                g.DrawLine(Ava, 4, 1, 8, 1)
                g.DrawLine(Ava, 5, 2, 7, 2)
                g.DrawLine(Ava, 6, 3, 6, 3.1F)
            End Using

            'ボタン設定
            Me.DetailsMessageButton.ImageAlign = ContentAlignment.MiddleLeft
            ' The bitmap is not disposed because the button keeps it as its image.
            Me.DetailsMessageButton.Image = DrawRect
        Catch ex As Exception
            MessageBoxErrorInnerExceptions.Add(ex)
        End Try
    End Sub

    ''' <summary>
    ''' ダイアログのメッセージを設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DialogMessageSettings()
        Try

            ' Title rule: use the caller's caption; if it is empty or Nothing, use
            ' ExceptionData.Source.
            If IsExceptionDataExist Then
                If String.IsNullOrEmpty(MyCaption) Then
                    Me.Text = Me.ExceptionData.Source
                Else
                    Me.Text = MyCaption
                End If

                'メイン文字列
                Select Case Me.DialogType
                    Case EnumDialogType.IsNone
                        Me.MessageLabel1.Text = "アプリケーションのコンポーネントで、例外が発生しました。[続行]をクリックすると、"
                        Me.MessageLabel1.Text &= "アプリケーションはこのエラーを無視し、続行しようとします。[終了]をクリックすると、アプリケーションは直ちに終了します。"
                    Case EnumDialogType.IsContinue
                        Me.MessageLabel1.Text = "アプリケーションのコンポーネントで、例外が発生しました。"
                        Me.MessageLabel1.Text &= "[続行]をクリックすると、アプリケーションはそのまま続行します。"
                    Case EnumDialogType.IsExit
                        Me.MessageLabel1.Text = "アプリケーションのコンポーネントで、例外が発生しました。アプリケーションを続行する事が出来ません。"
                        Me.MessageLabel1.Text &= "[終了]をクリックすると、アプリケーションは直ちに終了します。"
                End Select
                '例外の種類
                Me.ErrorTypeLabel.Text = Me.ExceptionData.GetType.ToString
                ' Set only on the UnhandledExceptionEventArgs path; it is printed in front of the
                ' exception type in the details text.
                Dim unHandleText As String = String.Empty
                If Me.UnhandledExceptionData IsNot Nothing Then
                    unHandleText = "(UnhandleException Catch)"
                End If
                'ExceptionData文字列にはぎだす
                Dim Caption As String = String.Empty

                ' Composite format template. {0}{1} hold the unhandled marker and type, {2} the
                ' chain from ExceptionList, {3} the caller message, {4} the exception Message and
                ' {5} its StackTrace.
                Caption &= "-------------------- 例外の種別 --------------------" & Environment.NewLine
                Caption &= "{0}{1}" & Environment.NewLine
                Caption &= "-------------------- ExceptionTrace --------------------" & Environment.NewLine
                Caption &= "{2}" & Environment.NewLine
                Caption &= "-------------------- メッセージ --------------------" & Environment.NewLine
                Caption &= "{3}" & Environment.NewLine
                Caption &= "-------------------- StackTrace --------------------" & Environment.NewLine
                Caption &= "{4}" & Environment.NewLine
                Caption &= Environment.NewLine
                Caption &= "{5}" & Environment.NewLine

                ' Caller text enters only as format arguments, so braces inside MyMessage or
                ' Message do not disturb the format.
                Caption = String.Format(Caption, unHandleText, Me.ExceptionData.GetType, _
                                        Me.ExceptionList(Me.ExceptionData), Me.MyMessage, Me.ExceptionData.Message, Me.ExceptionData.StackTrace)

                Dim detailStr As String = String.Empty

                'ReflectionTargetInvocationExceptionは内包情報から対象の処理領域を把握する
                If TypeOf Me.ExceptionData Is Reflection.TargetInvocationException AndAlso Me.ExceptionData.InnerException IsNot Nothing Then

                    ' For a TargetInvocationException the useful location is inside the invoked
                    ' code, so the first inner exception's message and trace are added.
                    Dim inEx As Exception = Me.ExceptionData.InnerException

                    detailStr &= Environment.NewLine
                    detailStr &= "-------------------- InnerEx.StackTrace --------------------" & Environment.NewLine
                    detailStr &= inEx.Message & Environment.NewLine
                    detailStr &= Environment.NewLine
                    detailStr &= inEx.StackTrace & Environment.NewLine

                    ' Goes at most one level deeper; exceptions nested below that get no message
                    ' or trace here, though ExceptionList still names their types.
                    If inEx.InnerException IsNot Nothing Then
                        inEx = inEx.InnerException
                        detailStr &= Environment.NewLine
                        detailStr &= inEx.Message & Environment.NewLine
                        detailStr &= Environment.NewLine
                        detailStr &= inEx.StackTrace & Environment.NewLine
                    End If
                End If

                'スタックトレースと保存先設定
                Me.DetailsTextBox.Text = String.Format("{0}{1}", Caption, detailStr)
            Else
                ' Reached only when no exception object was supplied.
                Me.Text = "未知の例外"
                Me.ErrorTypeLabel.Text = "例外を正しく処理する事が出来ませんでした。"
                ' Without an exception there is no trace to show, so the current call stack of the
                ' dialog code is shown instead.
                Me.DetailsTextBox.Text = Environment.StackTrace
            End If
        Catch ex As Exception
            MessageBoxErrorInnerExceptions.Add(ex)
        End Try
    End Sub

    ''' <summary>
    ''' テキストボックスのサイズを設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DetailTextBoxScrollBarSettings()
        Try
            'このフォームのグラフィックコンテキスト 
            Dim g As Graphics = Me.DetailsTextBox.CreateGraphics
            '描画した時の文字列の高さを求める 
            Dim myHeight As Double = g.MeasureString("Height", Me.DetailsTextBox.Font).Height * Me.DetailsTextBox.Lines.Length
            Dim myWidth As Double = 0
            'テキストボックスの各行の文字列の幅を求める 
            Dim sizeF As System.Drawing.SizeF = New SizeF
            Dim i As Integer = 0
            ' Finds the widest line as measured in the text box font.
            For i = 0 To Me.DetailsTextBox.Lines.Length - 1
                'テキストボックスの中のi行目の文字列を描画した時の幅を求める 
                sizeF = g.MeasureString(Me.DetailsTextBox.Lines(i), Me.DetailsTextBox.Font)
                'テキストボックスの中のi行目の文字列幅が テキストボックス内の全ての文字列幅の中で最大のものか調べる 
                If myWidth < sizeF.Width Then
                    myWidth = sizeF.Width
                End If
            Next
            ' Adds 10 pixels of margin before comparing with the box width.
            myWidth += 10
            g.Dispose()
            'テキストボックスの幅が文字列の幅より小さければ、横のスクロールバーが必要 
            If Me.DetailsTextBox.Height < myHeight AndAlso Me.DetailsTextBox.Width < myWidth Then
                '横縦にスクロールバーを表示する 
                Me.DetailsTextBox.ScrollBars = ScrollBars.Both
            ElseIf Me.DetailsTextBox.Height < myHeight Then
                '縦スクロールバー
                Me.DetailsTextBox.ScrollBars = ScrollBars.Vertical
            ElseIf Me.DetailsTextBox.Width < myWidth Then
                '横スクロールバー 
                Me.DetailsTextBox.ScrollBars = ScrollBars.Horizontal
            Else
                'スクロールバーが不要なのでスクロールバーを非表示にする 
                Me.DetailsTextBox.ScrollBars = ScrollBars.None
            End If
        Catch ex As Exception
            ' If measuring fails, both scroll bars are shown so that no text can be unreachable.
            MessageBoxErrorInnerExceptions.Add(ex)
            Me.DetailsTextBox.ScrollBars = ScrollBars.Both
        End Try
    End Sub

    ''' <summary>
    ''' エラーデータ自動保存処理
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub AutoExceptionDataSave()
        ' Auto-save is controlled by a shared setting on ExceptionOutPutData; when it is off, no
        ' record is built and nothing is written.
        If Not ExceptionOutPutData.IsErrorDataAutoSave Then Exit Sub

        Dim _Bin As BinaryFormatter = Nothing
        Dim OutPutData As ExceptionOutPutData = Nothing
        Dim stream As System.IO.FileStream = Nothing
        Try
            OutPutData = Me.CreateExceptionData()
            If OutPutData Is Nothing Then Exit Sub

            Dim FileName As String = String.Empty
            ' The date folder uses AppProperty.NowDate, while the file name uses the local clock
            ' from Now.
            Dim SaveDate As String = AppProperty.NowDate.ToString("yyyyMMdd")
            Dim UserName As String = AppProperty.UserName
            Dim saveTime As String = Now.ToString("HHmmss")

            ' Falls back to an ExceptionData folder under the application's startup path when the
            ' configured directory does not exist.
            If System.IO.Directory.Exists(ExceptionOutPutData.ExceptionDataAutoSaveDirPath) Then
                FileName = ExceptionOutPutData.ExceptionDataAutoSaveDirPath
            Else
                FileName = System.IO.Path.Combine(Application.StartupPath, "ExceptionData")
            End If
            ' Resulting path: base\yyyyMMdd\UserName\HHmmss.plcdbg. For example, a save at
            ' 14:05:09 writes 140509.plcdbg in that day's user folder.
            FileName = System.IO.Path.Combine(FileName, SaveDate)
            FileName = System.IO.Path.Combine(FileName, UserName)

            If Not System.IO.Directory.Exists(FileName) Then
                System.IO.Directory.CreateDirectory(FileName)
            End If
            FileName = System.IO.Path.Combine(FileName, String.Format("{0}.{1}", saveTime, "plcdbg"))
            ' FileMode.Create replaces an existing file, so two saves in the same second for the
            ' same user leave only the last one.
            stream = New System.IO.FileStream(FileName, IO.FileMode.Create, System.IO.FileAccess.Write)

            _Bin = New BinaryFormatter
            _Bin.Serialize(stream, OutPutData)

        Catch ex As Exception
            MessageBoxErrorInnerExceptions.Add(ex)
            ' Save failures are appended to the details text so the user sees them inside the
            ' dialog.
            Me.AddDialogErrorMessage(ex)
        Finally
            ' The record holds the window bitmaps, so it is disposed whether or not serialization
            ' succeeded.
            If OutPutData IsNot Nothing Then
                OutPutData.Dispose()
            End If
            If stream IsNot Nothing Then
                stream.Close()
                stream.Dispose()
            End If
        End Try
    End Sub

#End Region

#Region "公開メソッド定義"
    ''' <summary>
    ''' ダイアログの表示
    ''' </summary>
    ''' <param name="pExc">発生したException</param>
    ''' <param name="pCaption">ダイアログのキャプション</param>
    ''' <param name="pMessage">予備メッセージ</param>
    ''' <param name="pDialogType">ボタンの表示設定及びメッセージ表示設定</param>
    ''' <param name="pExitType">終了方法の設定</param>
    ''' <returns>ダイアログの戻り値</returns>
    ''' <remarks></remarks>
    Public Shared Function Show(ByVal pExc As Exception, ByVal pCaption As String, ByVal pMessage As String, ByVal pDialogType As EnumDialogType _
                                , ByVal pExitType As EnumExitType) As EnumDialogResult

        '改定作業
        ErrorRevise(pExc, pDialogType, pExitType)

        ' The Using block disposes the form once the modal loop returns. The call resolves to this
        ' class's private ShowDialog, so an EnumDialogResult is returned, not a DialogResult.
        Using myMsgBoxErr As New MessageBoxError(pExc, pCaption, pMessage, pDialogType, pExitType)
            Return myMsgBoxErr.ShowDialog()
        End Using
    End Function

    ''' <summary>
    ''' ダイアログの表示
    ''' </summary>
    ''' <param name="pUnhandledExc">発生したException</param>
    ''' <param name="pCaption">ダイアログのキャプション</param>
    ''' <param name="pMessage">予備メッセージ</param>
    ''' <param name="pDialogType">ボタンの表示設定及びメッセージ表示設定</param>
    ''' <param name="pExitType">終了方法の設定</param>
    ''' <returns>ダイアログの戻り値</returns>
    ''' <remarks></remarks>
    Public Shared Function Show(ByVal pUnhandledExc As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs, ByVal pCaption As String, ByVal pMessage As String, ByVal pDialogType As EnumDialogType _
                                , ByVal pExitType As EnumExitType) As EnumDialogResult

        '改定作業
        ErrorRevise(pUnhandledExc, pDialogType, pExitType)

        'インスタンス化
        Using myMsgBoxErr As New MessageBoxError(pUnhandledExc, pCaption, pMessage, pDialogType, pExitType)
            Return myMsgBoxErr.ShowDialog()
        End Using
    End Function
#End Region

#Region "共有メソッド定義"

    ''' <summary>
    ''' 改定作業
    ''' </summary>
    ''' <param name="pExc">例外情報</param>
    ''' <param name="pDialogType">ダイアログタイプ</param>
    ''' <param name="pExitType">終了タイプ</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function ErrorRevise(ByVal pExc As Object, ByRef pDialogType As EnumDialogType, ByRef pExitType As EnumExitType) As Boolean
        'ダイアログタイプ改定作業
        If Not [Enum].IsDefined(GetType(EnumDialogType), pDialogType) Then
            ' Undefined numeric values are replaced through ByRef, so the constructor only ever
            ' receives a defined dialog type; for example, 5 becomes IsNone.
            pDialogType = EnumDialogType.IsNone
        End If
        '終了タイプ改定作業
        If Not [Enum].IsDefined(GetType(EnumExitType), pExitType) Then
            pExitType = EnumExitType.IsNone
        End If

        ' Select Case True takes the first matching type test. Both accepted types lead to True,
        ' and anything else leads to False; the Show callers ignore this value.
        Select Case True
            Case TypeOf pExc Is System.Exception
            Case TypeOf pExc Is Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs
            Case Else
                Return False
        End Select
        Return True
    End Function


    ''' <summary>
    ''' ダイアログを実際に表示する(Formを継承した場合は隠蔽する)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ShowDialog() As EnumDialogResult
        ' The base dialog's own DialogResult is discarded; only the Result chosen by the button
        ' handlers counts.
        MyBase.ShowDialog()
        Return Me.Result
    End Function
#End Region

#Region "Overides定義"
#End Region

#Region "イベントプロシージャ定義(Form本体)"
    ''' <summary>
    ''' Form表示イベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MessageBoxError_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Runs once the form is visible, so the auto-save screenshots include this dialog; any
        ' failure is logged into the details text instead of escaping the event.
        Try
            '自動保存
            Me.AutoExceptionDataSave()
        Catch ex As Exception
            MessageBoxErrorInnerExceptions.Add(ex)
            Me.AddDialogErrorMessage(ex)
        End Try
    End Sub
#End Region

#Region "イベントプロシージャ定義(コントロール)"
    Private Sub MessageBoxError_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        ' Swallows Alt+F4 so the dialog cannot be dismissed by keyboard without a result.
        If e.KeyCode = Keys.F4 AndAlso e.Alt Then
            e.Handled = True
            Exit Sub
        End If
    End Sub

    Private Sub ButtonDetailsData_Click(sender As System.Object, e As System.EventArgs) Handles DetailsMessageButton.Click
        Try
            ' Flips the arrow each time, so it points down when collapsed and up when expanded.
            If Me.DetailsMessageButton.Image IsNot Nothing Then
                Me.DetailsMessageButton.Image.RotateFlip(RotateFlipType.RotateNoneFlipY)
                Me.DetailsMessageButton.Invalidate()
            End If

            ' The state is read from the current size: exactly SizeDefault means collapsed, and
            ' any other size, such as one the user resized, snaps back to SizeDefault.
            If Me.Size = Me.SizeDefault Then
                Me.Size = Me.SizeDetailsOpen
            Else
                Me.Size = Me.SizeDefault
            End If
        Catch ex As Exception
            MessageBoxErrorInnerExceptions.Add(ex)
        End Try
    End Sub

    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        Dim RecErrMsg As String = ""
        RecErrMsg &= "エラー情報の{0}を正しく行う事が出来ませんでした。" & Environment.NewLine
        RecErrMsg &= "お手数ですがエラーの詳細メッセージ及び、画面のコピーを" & Environment.NewLine
        RecErrMsg &= "メールにて送付してください。"

        'エラー情報の収集
        Dim OutPutData As ExceptionOutPutData = Me.CreateExceptionData()

        ' {0} in the message is filled with the word for the step that failed: collecting first,
        ' then saving.
        If OutPutData Is Nothing Then
            MessageBoxEx.Show(String.Format(RecErrMsg, "収集"), "エラー情報の収集に失敗しました。", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        'データ保存処理
        If Not Me.DataSave(OutPutData) Then
            ' DataSave returns False only on an exception; a cancelled file dialog counts as
            ' success and shows no warning.
            MessageBoxEx.Show(String.Format(RecErrMsg, "保存"), "エラー情報の保存に失敗しました。", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' 終了処理イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ButtonClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContinueButton.Click, ExitButton.Click
        ' One handler serves both buttons, and sender tells them apart.
        If sender Is Me.ContinueButton Then
            '継続で戻る
            Me.Result = EnumDialogResult.IsContinue
            Me.Close()
        ElseIf sender Is Me.ExitButton Then
            ' Exit behaviour follows the EnumExitType chosen when the dialog was created.
            Select Case Me.ExitType
                Case EnumExitType.IsNone
                    '終了で戻る
                    Me.Result = EnumDialogResult.IsExit
                    Me.Close()
                Case EnumExitType.IsApplicationExit
                    '終了で戻る
                    Me.Result = EnumDialogResult.IsApplicationExit
                    Me.Close()
                    ' The form closes first so ShowDialog can return IsApplicationExit, then the
                    ' message loops are asked to end.
                    Application.Exit()
                Case EnumExitType.IsEnvironmentExit
                    Me.Result = EnumDialogResult.IsEnvironmentExit
                    ' Ends the process at once with exit code 1, so no caller receives the result
                    ' set above.
                    System.Environment.Exit(1)
            End Select
        End If
    End Sub

    Private Sub DetailsTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DetailsTextBox.KeyDown
        ' Modifiers must equal Control alone, so Ctrl+Shift+A does not select all.
        If e.KeyCode = Keys.A AndAlso e.Modifiers = Keys.Control Then
            Me.DetailsTextBox.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Keeps the scroll bars correct after text changes, including text appended by
    ''' AddDialogErrorMessage.
    ''' </summary>
    Private Sub DetailsTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DetailsTextBox.TextChanged
        'スクロールバー設定
        Me.DetailTextBoxScrollBarSettings()
    End Sub

#End Region

#Region "メソッド定義"
    ''' <summary>
    ''' Returns the exception type chain, one line per exception, with the failing method name in
    ''' parentheses or "NotFound..." when TargetSite is Nothing.
    ''' </summary>
    Private Function ExceptionList(ByVal pExc As Exception) As String
        If pExc Is Nothing Then Return String.Empty

        Dim ret As String

        Try
            Dim excList As New List(Of Exception)

            Dim tmpExc As Exception = pExc
            ' Walks InnerException links from outermost to innermost; the argument is known to be
            ' non-null here, so the list holds at least one item.
            Do
                excList.Add(tmpExc)
                tmpExc = tmpExc.InnerException
            Loop While tmpExc IsNot Nothing

            Dim stackTtance As String = String.Empty
            Dim marker As String = String.Empty
            Dim targetSiteName As String = String.Empty
            For i As Integer = 0 To excList.Count - 1
                If excList.Item(i).TargetSite Is Nothing Then
                    targetSiteName = "NotFound..."
                Else
                    targetSiteName = excList.Item(i).TargetSite.Name
                End If

                stackTtance &= String.Format("{0}{1}({2})", marker, excList.Item(i).GetType.ToString, targetSiteName)
                ' A newline goes between entries but not after the last one.
                If i <> excList.Count - 1 Then
                    If i = 0 Then
                        marker = "　L_"
                    Else
                        marker = "　" & marker
                    End If
                    stackTtance &= System.Environment.NewLine
                End If
            Next
            ret = stackTtance
        Catch ex As Exception
            MessageBoxErrorInnerExceptions.Add(ex)
            ' On failure only the outer type name is returned, followed by a note that the nested
            ' structure could not be read.
            Dim tmpMsg As String = pExc.GetType.ToString & System.Environment.NewLine
            tmpMsg &= "　L_以下の例外構造取得に失敗しました。"
            ret = tmpMsg
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' エラー情報作成
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateExceptionData() As ExceptionOutPutData
        Dim ExceptionOutPutData As ExceptionOutPutData = Nothing
        Dim myBmp As Bitmap = Nothing
        Try
            ' If the record cannot be built, Nothing is returned and the callers report or skip
            ' the save.
            ExceptionOutPutData = New ExceptionOutPutData(Me.ExceptionData, MessageBoxErrorInnerExceptions)
            ' The same list instance is passed in the constructor and assigned again here.
            ExceptionOutPutData.MessageBoxErrorInnerExceptions = MessageBoxErrorInnerExceptions
        Catch ex As Exception
            Me.AddDialogErrorMessage(ex)
            Return Nothing
        End Try

        Try
            ' Captures every visible open form, this dialog included, at its current width and
            ' height.
            For Each frm As Form In Application.OpenForms
                If Not frm.Visible Then Continue For
                myBmp = New Bitmap(frm.Width, frm.Height)
                '描画実行
                frm.DrawToBitmap(myBmp, New Rectangle(0, 0, frm.Width, frm.Height))
                ExceptionOutPutData.WindowImages.Add(myBmp)
            Next
        Catch ex As ArgumentException
            ' An ArgumentException, such as from a bitmap with a zero dimension, stops the capture
            ' but keeps the record with the images taken so far.
            MessageBoxErrorInnerExceptions.Add(ex)
            Me.AddDialogErrorMessage(ex)
        Catch ex As Exception
            MessageBoxErrorInnerExceptions.Add(ex)
            Me.AddDialogErrorMessage(ex)
            ' Any other failure discards the whole record by returning Nothing.
            Return Nothing
        End Try

        Return ExceptionOutPutData

    End Function

    ''' <summary>
    ''' Asks the user for a path, serializes the record there and reports where it went. Returns
    ''' False only when an exception occurs.
    ''' </summary>
    Private Function DataSave(ByVal pExData As ExceptionOutPutData) As Boolean

        Dim saveFileRes As DialogResult
        Dim _Bin As BinaryFormatter = Nothing
        Dim _SaveFileDialog As SaveFileDialog = Nothing
        Dim stream As System.IO.FileStream = Nothing

        Try
            saveFileRes = DialogResult.Cancel

            _SaveFileDialog = New SaveFileDialog
            'SaveFileDialogのプロパティの指定
            'ダイアログボックスを閉じる前に現在のディレクトリを復元するようにする
            _SaveFileDialog.RestoreDirectory = True
            'タイトルを設定する
            _SaveFileDialog.Title = "保存先の選択及びファイルに名前を付けて保存して下さい。"
            _SaveFileDialog.AddExtension = True
            _SaveFileDialog.DefaultExt = String.Format(".{0}", "plcdbg")
            '既に存在するファイル名を指定したとき警告する
            '既定値はTrue（ファイル名入力用の時）なので指定は省略可。
            _SaveFileDialog.OverwritePrompt = True
            'ダイアログボックスを閉じる前に現在のディレクトリを復元するようにする
            _SaveFileDialog.RestoreDirectory = True
            'フィルタを設定する
            '[ファイルの種類]に表示される選択肢を指定する
            _SaveFileDialog.Filter = String.Format("{0}|*.{0}", "plcdbg")
            '[ファイルの種類]ではじめに選択されるものを指定する
            _SaveFileDialog.FilterIndex = 1


            ' Suggested name is "log" plus today's date; the dialog adds the default extension.
            _SaveFileDialog.FileName = String.Format("log{0}", Now.ToString("yyyyMMdd"))

            saveFileRes = _SaveFileDialog.ShowDialog(Me)

            ' Only OK writes a file; cancelling skips straight to the cleanup.
            If saveFileRes = DialogResult.OK Then
                ' FileMode.Create overwrites; the user has already confirmed that through
                ' OverwritePrompt.
                stream = New System.IO.FileStream(_SaveFileDialog.FileName, IO.FileMode.Create, System.IO.FileAccess.Write)
                _Bin = New BinaryFormatter
                _Bin.Serialize(stream, pExData)

                Dim tstr As String = String.Empty
                tstr &= _SaveFileDialog.FileName & "に保存されました。"
                MessageBoxEx.Show(tstr, "ファイルの保存", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBoxErrorInnerExceptions.Add(ex)
            Me.AddDialogErrorMessage(ex)
            Return False
            'エラーダイアログでエラーが発生した場合
        Finally
            ' The record is disposed here in every case, so the caller must not use it after
            ' DataSave returns.
            If pExData IsNot Nothing Then
                pExData.Dispose()
            End If
            If _SaveFileDialog IsNot Nothing Then
                _SaveFileDialog.Dispose()
            End If
            If stream IsNot Nothing Then
                stream.Close()
                stream.Dispose()
            End If
        End Try

        ' Also reached after a cancelled dialog, so True does not mean a file was written.
        Return True
    End Function
    ''' <summary>
    ''' ダイアログ内でエラーが発生した場合にダイアログにメッセージを出力する
    ''' </summary>
    ''' <param name="pExc">発生した例外</param>
    ''' <remarks></remarks>
    Private Sub AddDialogErrorMessage(ByVal pExc As Exception)
        Try
            ' A Static local in an instance method lives per dialog instance, so numbering starts
            ' at 1 for each dialog and rises only after a successful append.
            Static InstanceCounter As Integer = 1
            'Appendは追記型    インデントが入っているので以下のように 
            Dim strMsg As String = String.Empty
            strMsg &= Environment.NewLine
            strMsg &= String.Format("-------------------- DialogError{0} --------------------", InstanceCounter) & Environment.NewLine
            strMsg &= pExc.Message & Environment.NewLine & pExc.StackTrace

            Dim InEx As Exception = pExc.InnerException
            Dim tcount As Integer = 1
            ' Walks the inner chain and numbers each level from 1, adding its message and stack
            ' trace.
            Do Until InEx Is Nothing
                strMsg &= Environment.NewLine
                strMsg &= String.Format("InnerException{0}：{1}", tcount, InEx.Message) & Environment.NewLine
                strMsg &= InEx.StackTrace
                InEx = InEx.InnerException
                tcount += 1
            Loop

            ' AppendText keeps earlier content and raises TextChanged, which recomputes the scroll
            ' bars.
            Me.DetailsTextBox.AppendText(strMsg)
            InstanceCounter += 1
        Catch ex As Exception
            MessageBoxErrorInnerExceptions.Add(ex)
        End Try
    End Sub

    ''' <summary>
    ''' デバッグ設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DebugSettings()
        ' In debug mode the main message is replaced with a notice, and continuing is always
        ' allowed, even for exit-only dialogs.
        If AppProperty.IsOnDebugMode Then
            Me.MessageLabel1.Text = String.Empty
            Me.MessageLabel1.Text &= "※「Debugビルド」されているのでダイアログは常に「続行を許可」するように" & Environment.NewLine
            Me.MessageLabel1.Text &= "　構成されています。" & Environment.NewLine
            Me.MessageLabel1.Text &= "※「Releaseビルド」では例外の種類に応じては「続行は許可されない」場" & Environment.NewLine
            Me.MessageLabel1.Text &= "　合もあります。"

            ' Shows Continue at its current position; in exit-only mode that is still its designer
            ' spot next to Exit.
            Me.ContinueButton.Visible = True
        End If
    End Sub
#End Region

End Class
End Namespace
