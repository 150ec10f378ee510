Imports GalveTor.Share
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
