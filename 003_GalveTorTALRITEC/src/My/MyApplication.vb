' Runs the application's startup, network-change, shutdown and unhandled-exception events, and
' adds a startup check built around the gshsck.FrmHsck form. Startup first sets where exception
' data is auto-saved, shows the check form without blocking and starts a 10-second timer, then
' sets up shared app state and the common data set. The first tick either stops the timer, when
' IstFrmHaspCheck holds an undisposed form, or shows EH004 and ends the process. Unhandled load
' failures for a file whose name contains "gshsck" end the app with codes EH001 to EH003; all
' other exceptions go to MyMessage.MessageShow.
Imports System.IO
Imports OleDb
Imports System.Text
Imports GalveTor.Share.Business
Imports GalveTor.Share
Imports gshsck.FrmHsck
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports GalveTor.GsData
Imports GalveTor.Win.Forms

Namespace My

    Partial Friend Class MyApplication

#Region "HaspKey制御"

        ''' <summary>
        ''' タイマー
        ''' </summary>
        ''' <remarks></remarks>
        Private _Tmr As System.Windows.Forms.Timer

        ''' <summary>
        ''' HaspKey制御処理
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub HaspCheckProcess()

            '' HaspKeyチェックフォームを非同期でShow
            Dim ChkFrm As New gshsck.FrmHsck(CType(Attribute.GetCustomAttribute(Assembly.GetExecutingAssembly(), GetType(GuidAttribute)), GuidAttribute).Value)
            ' Show is non-modal, so startup continues while the check form runs. The assembly must
            ' carry a GuidAttribute, since its Value is read with no check for Nothing.
            ChkFrm.Show()

            '' タイマー設定
            _Tmr = New System.Windows.Forms.Timer
            ' 10000 ms gives the check form 10 seconds before CheckTmr_Tick decides whether
            ' startup may go on.
            _Tmr.Interval = 10000
            AddHandler _Tmr.Tick, AddressOf CheckTmr_Tick
            _Tmr.Start()
        End Sub

#End Region

#Region "起動時"
#Region "起動処理"
        ''' <summary>
        ''' 起動処理
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub MyApplication_Startup(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

            ShareMethods.netFunctionDebugFlag = False

            '' わりこみ例外メッセージフォームの自動保存フラグ初期設定
            GalveTor.Win.Forms.ExceptionOutPutData.IsErrorDataAutoSave = My.Settings.TALRITEC_ERROR_DATA_AUTO_SAVE
            '' わりこみ例外メッセージフォームの自動保存フォルダ初期設定
            GalveTor.Win.Forms.ExceptionOutPutData.ExceptionDataAutoSaveDirPath = My.Settings.TALRITEC_ERROR_DATA_AUTO_SAVE_DIR

            '' HaspKey制御処理
            Call HaspCheckProcess()

            ' Only a False return from TALRITECDataSetInitialize cancels startup; an exception
            ' here is shown to the user, but startup is not cancelled.
            Try
                '' アプリケーション環境変数の初期設定
                AppProperty.AppSharedNew()

                '' アプリケーション共通設定テーブル読込
                If ShareMethods.TALRITECDataSetInitialize(My.Settings.JET_PROVIDER, My.Settings.PLCDATA_DIR, My.Settings.MDBBACKUP_DIR, AppSet, My.Settings.JET_PROVIDER_SECURITY, False, False, False, False, True) = False Then e.Cancel = True

                '' バージョンダイヤログ用バージョン表示等初期化メソッド
                Call ShareMethods.subVersionDialogInitialize("Z-1", False, My.Resources.TowerInnerIcon)

            Catch ex As Exception

                '' 例外が発生した場合
                Call MyMessage.MessageShow(ex)
            End Try
        End Sub
#End Region
#Region "通知メッセージリスト表示処理"
        ''' <summary>
        ''' 通知メッセージリスト表示処理
        ''' </summary>
        ''' <param name="result">通知メッセージ有無フラグ</param>
        ''' <remarks></remarks>
        Private Shared Sub MsgAct(ByVal result As Boolean)
            ' The notification list opens only when result is True, but the update check below
            ' runs either way.
            If result Then
                '' 通知メッセージリスト表示
                Using Frm As New GalveTor.CyriLin.NotificationListForm
                    Frm.ShowDialog(Form.ActiveForm)
                End Using
            End If
            '' アプリケーションのアップデートチェック
            Call ShareMethods.applicationUpdateCheck(My.Application.Info.ProductName)
        End Sub
#End Region
#End Region

#Region "ネットワーク接続状態変更時"
        ''' <summary>
        ''' ネットワーク接続状態変更時の処理
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub MyApplication_NetworkAvailabilityChanged(sender As Object, e As Microsoft.VisualBasic.Devices.NetworkAvailableEventArgs) Handles Me.NetworkAvailabilityChanged
            ' The check needs both a connection and an active form, because MsgAct uses
            ' Form.ActiveForm as the dialog owner.
            If ShareMethods.IsNetworkConnection() AndAlso Form.ActiveForm IsNot Nothing Then
                '' 通知メッセージチェック
                ShareMethods.newNotificationCheck(My.Settings.TALRITEC_LAST_NOTIFICATION_DATE, AddressOf MsgAct)
                ' The last-check date is set as soon as the check is started, whatever it finds;
                ' MsgAct is passed to newNotificationCheck as its callback.
                My.Settings.TALRITEC_LAST_NOTIFICATION_DATE = DateTime.Now
            End If
        End Sub
#End Region

#Region "終了時"
        ''' <summary>
        ''' 終了処理
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub MyApplication_Shutdown(sender As Object, e As EventArgs) Handles Me.Shutdown
            ' Saves the application settings first, then the notification-check date on its own.
            AppBiz.ApplicationSettingsSave()
            AppBiz.NotificationCheckDateOnlySave()
        End Sub
#End Region

#Region "タスクトレイアイコン通知処理(現在未実装)"
        ''' <summary>
        ''' タスクトレイアイコン通知処理(現在未実装)
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub MyApplication_StartupNextInstance(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance

        End Sub
#End Region

#Region "アプリケーション未処理例外"
        ''' <summary>
        ''' 例外時の処理
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub MyApplication_UnhandledException(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            ' If reporting the exception fails too, the Catch below falls back to a plain
            ' MessageBox holding that second exception's message.
            Try
                '' Hspキーチェック関連の例外
                If HspErrMsg(e) Then
                    ' HspErrMsg has already shown its message and set ExitApplication, so the
                    ' general exception form is skipped.
                    Exit Sub
                End If

                '' 例外が発生した場合
                Call MyMessage.MessageShow(e)

            Catch ex As Exception
                '' 予期せぬ例外対応
                Call MessageBox.Show(New StringBuilder().AppendFormat("予期せぬエラーが発生しました。開発元にお知らせください。{0}", Environment.NewLine).AppendFormat(Environment.NewLine).Append(ex.Message).ToString(), "予期せぬ例外が発生しました。", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        ''' <summary>
        ''' Hspキーチェック関連の例外
        ''' </summary>
        ''' <param name="e"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function HspErrMsg(e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) As Boolean

            '' エラーコード
            Dim errorCode As String = String.Empty
            '' ファイル名
            Dim fileName As String = String.Empty

            ' Each of the three load-failure types has its own code. For example, a
            ' FileNotFoundException whose FileName contains "gshsck" gives EH001 and ends the
            ' application.
            If TypeOf e.Exception Is FileNotFoundException Then
                '' 必要なファイルが見つかりませんでした。
                fileName = CType(e.Exception, FileNotFoundException).FileName()
                errorCode = "EH001"
            ElseIf TypeOf e.Exception Is FileLoadException Then
                '' アセンブリのロードに失敗しました。
                fileName = CType(e.Exception, FileLoadException).FileName()
                errorCode = "EH002"
            ElseIf TypeOf e.Exception Is BadImageFormatException Then
                '' アセンブリのロードに失敗しました。
                fileName = CType(e.Exception, BadImageFormatException).FileName()
                errorCode = "EH003"
            End If

            ' Any other exception type leaves fileName empty, so this test fails and the function
            ' returns False. Contains compares case-sensitively.
            If Not String.IsNullOrEmpty(fileName) AndAlso fileName.Contains("gshsck") = True Then
                '' エラーメッセージの表示
                MessageBoxEx.Show("必要なファイルが見つからない為起動できませんでした。(" + errorCode + ")" + Environment.NewLine + "　プログラムを再インストールしてください。", "必要ファイルが見つかりません。", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                '' プログラムを終了します。
                e.ExitApplication = True
                ' Returning True tells the caller the exception was handled here.
                Return True
            End If

            ' False passes the exception on to MyMessage.MessageShow.
            Return False
        End Function

#End Region

#Region "制御メソッド"

#Region "タイマーイベント"

        ''' <summary>
        ''' ログインフォームリトライ中フラグ
        ''' </summary>
        ''' <remarks></remarks>
        Private _FlagMsg As Boolean = False

        ''' <summary>
        ''' 強制終了処理タイマー処理
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub CheckTmr_Tick(sender As Object, e As EventArgs)

            ' An undisposed form in IstFrmHaspCheck means the check passed. The timer is stopped
            ' and disposed, so no further tick runs.
            If Not IsNothing(IstFrmHaspCheck) AndAlso Not IstFrmHaspCheck.IsDisposed Then
                ' Stop comes before Dispose so the handler is not called again while the timer is
                ' released.
                _Tmr.Stop()
                _Tmr.Dispose()
            Else

                '' フラグがFalse
                If _FlagMsg = False Then

                    '' フラグをTrue
                    _FlagMsg = True

                    '' 起動に失敗しました。(EH004)
                    MessageBoxEx.Show("起動に失敗しました。(EH004)", "起動エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    '' 終了処理
                    Environment.Exit(1)

                    '' フラグをFalse
                    _FlagMsg = False
                End If
            End If

        End Sub
#End Region


#End Region
    End Class

End Namespace
