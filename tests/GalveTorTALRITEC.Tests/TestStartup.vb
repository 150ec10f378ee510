Imports GalveTor.Share
Imports NUnit.Framework
Imports GalveTor.Win.Forms

''' <summary>
''' テスト共通: 起動処理（MyApplication_Startup）と同じ手順で、HASP キー確認の後ろにある主画面（Z01001F）を開きます。
''' </summary>
Friend Module TestStartup

    ''' <summary>
    ''' 設定、マスタデータ、バージョンダイヤログ用の値を起動時と同じく初期化し、主画面を作って表示します。
    ''' 表示時に始まる新しい通知と更新の確認 (サーバーがなければ何も出しません) が済んでから返ります。
    ''' </summary>
    Friend Function ShowMainForm() As Z01001F
        ' The steps follow the startup order: settings first, then shared properties, master data
        ' and version dialog values, all before the form is constructed.
        ShareMethods.netFunctionDebugFlag = False
        ExceptionOutPutData.IsErrorDataAutoSave = Global.GalveTor.TALRITEC.My.MySettings.Default.TALRITEC_ERROR_DATA_AUTO_SAVE
        ExceptionOutPutData.ExceptionDataAutoSaveDirPath = Global.GalveTor.TALRITEC.My.MySettings.Default.TALRITEC_ERROR_DATA_AUTO_SAVE_DIR
        AppProperty.AppSharedNew()
        LoadMaster()
        ShareMethods.subVersionDialogInitialize("Z-1", False, Global.GalveTor.TALRITEC.My.Resources.TowerInnerIcon)
        Dim f As New Z01001F
        ' 表示時の通知・更新の確認は、このスレッドで終わるまで待ちます
        UpdateCheckKit.ShowAndWaitChecks(f)
        Application.DoEvents()
        Return f
    End Function

End Module

''' <summary>
''' テスト共通: 主画面の表示時の通知・更新の確認を、初めからこの機械へ向けます（待ち受けの無いポート 9 なので、確認は何も出さずに終わります）。
''' サーバーを使うテストは UpdateCheckKit が自分のサーバーへ向け直します。
''' </summary>
<SetUpFixture>
Public Class TestSettings
    <OneTimeSetUp>
    Public Sub PointUpdateCheckAtThisMachine()
        ' This runs once before the tests it covers. It points the checks at port 9 on this
        ' machine, where nothing listens, and UpdateCheckKit re-points them for the tests that
        ' need a server.
        UpdateCheckKit.PointSettingsAt(9)
    End Sub
End Class
