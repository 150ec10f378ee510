Namespace Share
    ''' <summary>
    ''' 共通定数クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class Constant

#Region "プロット定数"
        ''' <summary>
        ''' インチ⇒人寸換算係数
        ''' </summary>
        ''' <remarks></remarks>
        Public Const IC_KK As Single = 2.54

        ''' <summary>
        ''' F19の精度が低い為、ローカルで再定義する
        ''' </summary>
        ''' <remarks></remarks>
        Public Const PI As Decimal = 3.14159265358979323846D

        ''' <summary>
        ''' 標準重力加速度
        ''' </summary>
        ''' <remarks></remarks>
        Public Const SI_KK As Decimal = 9.80665D

        ''' <summary>
        ''' 0度
        ''' </summary>
        ''' <remarks></remarks>
        Public Const DEG0 As Decimal = 0

        ''' <summary>
        ''' 45度
        ''' </summary>
        ''' <remarks></remarks>
        Public Const DEG45 As Decimal = 45

        ''' <summary>
        ''' 90度
        ''' </summary>
        ''' <remarks></remarks>
        Public Const DEG90 As Decimal = 90

        ''' <summary>
        ''' 135度
        ''' </summary>
        ''' <remarks></remarks>
        Public Const DEG135 As Decimal = 135

        ''' <summary>
        ''' 　180度
        ''' </summary>
        ''' <remarks></remarks>
        Public Const DEG180 As Decimal = 180

        ''' <summary>
        ''' 　225度
        ''' </summary>
        ''' <remarks></remarks>
        Public Const DEG225 As Decimal = 225

        ''' <summary>
        ''' 　270度
        ''' </summary>
        ''' <remarks></remarks>
        Public Const DEG270 As Decimal = 270

        ''' <summary>
        ''' 　315度
        ''' </summary>
        ''' <remarks></remarks>
        Public Const DEG315 As Decimal = 315

        ''' <summary>
        ''' 　360度
        ''' </summary>
        ''' <remarks></remarks>
        Public Const DEG360 As Decimal = 360
#End Region

#Region "グリッドカラー定数"
        ''' <summary>グリッド背景色</summary>
        Public Shared ReadOnly COLOR_GRID_BACK As Color = System.Drawing.SystemColors.InactiveCaptionText
        ''' <summary>グリッド色交互</summary>
        Public Shared ReadOnly COLOR_GRID_ALTER_ROW As Color = System.Drawing.Color.AliceBlue
        ''' <summary>グリッド色</summary>
        Public Shared ReadOnly COLOR_GRID_DEFAULT_ROW As Color = System.Drawing.Color.LightBlue
        ''' <summary>グリッドセル選択色</summary>
        Public Shared ReadOnly COLOR_GRID_SELECTION_CELL As Color = System.Drawing.Color.MediumTurquoise
        ''' <summary>グリッドフォーカス色(左上)</summary>
        Public Shared ReadOnly COLOR_GRID_SELECTION_FOR As Color = System.Drawing.Color.Black
        ''' <summary>グリッドフォーカス色(右下ペン先)</summary>
        Public Shared ReadOnly COLOR_GRID_HIGHLIGHT_FOR As Color = System.Drawing.Color.Blue
        ''' <summary>読み取り専用セル色</summary>
        Public Shared ReadOnly COLOR_GRID_READONLY_CELL As Color = System.Drawing.SystemColors.Info
        ''' <summary>使用不可のセル色</summary>
        Public Shared ReadOnly COLOR_GRID_DISABLED_CELL As Color = System.Drawing.SystemColors.Control
        ''' <summary>編集可能セル色</summary>
        Public Shared ReadOnly COLOR_GRID_EDIT_CELL As Color = System.Drawing.SystemColors.Window
#End Region

#Region "Tower追加定数"
        ''' <summary>保存ファイルのデフォルトディレクトリパス</summary>
        ''' <remarks></remarks>
        Public Shared ReadOnly SAVE_FILE_DEFAULT_DIRECTRY_PATH As String =
            System.IO.Path.Combine(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "TALRITECSeries")
#End Region


#Region "アップデーターゲートウェイ"
        ''' <summary>本番用</summary>
        Public Shared ReadOnly Property PROGRAM_UPDATE_CHECK_URL As String
            Get
                ' The production update-check address is read from the project's settings through
                ' My.Settings, so it can differ between deployments without a rebuild, unlike the
                ' development address below, which is fixed at compile time. Because this is a
                ' property getter and not a shared ReadOnly field, the setting is read again on
                ' every access, so callers always see whatever value the settings object holds at
                ' that moment.
                Return My.Settings.PROGRAM_UPDATE_CHECK_URL
            End Get
        End Property
        ''' <summary>開発用</summary>
        Public Shared ReadOnly DEBUG_PROGRAM_UPDATE_CHECK_URL As String = "https://update-dev.example/source/check/ProgramInfo.php"
#End Region

#Region "通知ゲートウェイ"
        ''' <summary>本番用</summary>
        Public Shared ReadOnly Property NOTIFICATION_URL As String
            Get
                ' Follows the same pattern as the update-check property: the production
                ' notification address comes from My.Settings and is read on every access, while
                ' its development counterpart below is a compile-time literal. The paired
                ' production and development members under one region let calling code choose
                ' between the two addresses; nothing in this class makes that choice.
                Return My.Settings.NOTIFICATION_URL
            End Get
        End Property
        ''' <summary>開発用</summary>
        Public Shared ReadOnly DEBUG_NOTIFICATION_URL As String = "https://update-dev.example/source/check/NotificationInfo.php"
#End Region


    End Class
End Namespace
