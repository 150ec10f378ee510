' Holds the application's fixed settings: the identifier and file naming for saved input, table
' and database names, defaults for new data, count limits and default factors. All members are
' shared, and each is a compile-time constant except the default save path, which is computed once
' when the class is first used. Several integer defaults hold the numbers of AppBiz enum members
' and must stay equal to them.
Imports GalveTor.CyriLin
Imports GalveTor.GsIO

Public Class AppConst

  Friend Const APPLICATION_SHIKIBETSU_NUMBER As String = "Z-1"

  ''' <summary>
  ''' This cannot be Const because it calls a method; the argument is the identifier, an underscore
  ''' and the assembly name, for example "Z-1_MyApp".
  ''' </summary>
  Friend Shared ReadOnly APPLICATION_DEFAULT_SAVE_PATH As String = FileIOSn.GetSaveFileDefaultPath(
      $"{AppConst.APPLICATION_SHIKIBETSU_NUMBER}_{My.Application.Info.AssemblyName}")

  Friend Const EXTENSION_INPUT_DATA As String = "armex"
  ''' <summary>
  ''' {0} is a composite-format placeholder, and the suffix repeats EXTENSION_INPUT_DATA, which is
  ''' kept without its dot.
  ''' </summary>
  Friend Const DEFAULT_INPUT_DATA_FILE_NAME As String = "鉄塔腕金強度検討_{0}.armex"

  ''' <summary>
  ''' These names are Public while the rest of the class is Friend, so they are visible outside the
  ''' assembly.
  ''' </summary>
  Public Const TB_NAME_MASTER As String = "Master"
  Public Const TB_NAME_DATA As String = "Data"
  Public Const DM_TOWER_BUZAI As String = "TowerBuzai"
  Public Const DT_TOWER_BUZAI As String = "BuzaiDataAngle"
  Public Const DT_TOWER_BOLT As String = "BoltData"
  Public Const DT_TOWER_ZAISHITSU As String = "ZaishitsuData"
  Public Const DB_TOWER_BUZAI As String = "TowerBuzai.mdb"

  ''' <summary>
  ''' Equals EnumArmPositionType.IsHonsen (2); the integer defaults after it are 1 and match IsL,
  ''' IsGasshou, IsSingleWarlen, IsSuiheiExists and IsKensui.
  ''' </summary>
  Friend Const DEFAULT_ARM_POSITION_TYPE As Integer = 2 ' 腕金位置区分（本線）

  Friend Const DEFAULT_LR_TYPE As Integer = 1 ' Ｌ区分

  Friend Const DEFAULT_ARM_TYPE As Integer = 1 ' 腕金の形状区分

  Friend Const DEFAULT_K_TYPE As Integer = 1 ' 腕金用鋼材／Kタイプ区分

  Friend Const DEFAULT_K_SUIHEI_TYPE As Integer = 1 ' K水平材タイプ区分

  Friend Const DEFAULT_VGAISHI_TYPE As Integer = 1

  ''' <summary>
  ''' Matches EnumDivideInputType.IsCalculation; the default divide count of 2 that follows lies
  ''' within the 1 to 6 range of MIN_DIVIDE_COUNT and MAX_DIVIDE_COUNT.
  ''' </summary>
  Friend Const DEFAULT_DIVIDE_INPUT_TYPE As Integer = 1

  ''' <summary>既定の分割数</summary>
  Friend Const DEFAULT_DIVIDE_COUNT As Integer = 2

  ''' <summary>既定の山形鋼寸法区分</summary>
  Friend Const DEFAULT_ANGLE_SIZE_KB As ToolsEnum.EnumInchOrMiliSizeType = ToolsEnum.EnumInchOrMiliSizeType.IsMiliSize

  ''' <summary>
  ''' Typed as a ToolsEnum member rather than an integer, so it cannot drift from that enum's
  ''' values.
  ''' </summary>
  Friend Const DEFAULT_BOLT_ZAISHITSU_KB As ToolsEnum.EnumZaishitsuType = ToolsEnum.EnumZaishitsuType.IsKyoudoKb

  ''' <summary>既定のクラス図データ名</summary>
  Friend Const DEFAULT_CLASS_PROJECT_NAME As String = "新規データファイル"

  Friend Const DEFAULT_BASE_CHUSHAKU As String = "新規検討データ"

  ''' <summary>分割数 最小値</summary>
  Friend Const MIN_DIVIDE_COUNT As Integer = 1

  ''' <summary>分割数 最大値</summary>
  Friend Const MAX_DIVIDE_COUNT As Integer = 6

  ''' <summary>主材 最大値</summary>
  Friend Const MAX_MF_BUZAI_COUNT As Integer = 2

  ''' <summary>吊/支材 最大値</summary>
  Friend Const MAX_FF_BUZAI_COUNT As Integer = 7

  ''' <summary>平面材 最大値</summary>
  Friend Const MAX_PF_BUZAI_COUNT As Integer = 8

  Friend Const MAX_BOLT_COUNT As Integer = 10

  'データテーブルの定数
  Friend Const DT_INPUT_BASE_DATA As String = "DT_InputBaseData"
  Friend Const DT_INPUT_DIVIDE_LENGTH_DATA As String = "DT_InputDivideLengthData"
  Friend Const DT_INPUT_BUZAI_DATA As String = "DT_InputBuzaiData"
  Friend Const DT_INPUT_LOAD_POINT_DATA As String = "DT_InputLoadPointData"
  Friend Const DT_INPUT_NEJIRI_SIZE_DATA As String = "DT_InputNejiriSizetData"
  ''' <summary>
  ''' Result tables come in parallel sets: many have a V variant, and the axial force and stress
  ''' totals also have a VSum variant.
  ''' </summary>
  Friend Const DT_RESULT_STRENGE_EXAMINATION As String = "DT_ResultStrengeExamination"
  Friend Const DT_RESULT_MOMENT_EXAMINATION As String = "DT_ResultMomentExamination"
  Friend Const DT_RESULT_TOP_KAJU_FURIWAKE As String = "DT_ResultTopKajuFuriwake"
  Friend Const DT_RESULT_JOINT_KAJU_FURIWAKE As String = "DT_ResultJointKajuFuriwake"
  Friend Const DT_RESULT_MIDDLE_KAJU_FURIWAKE As String = "DT_ResultMiddleKajuFuriwake"
  Friend Const DT_RESULT_KAJU_FURIWAKE_SHUKEI As String = "DT_ResultKajuFuriwakeShukei"
  Friend Const DT_RESULT_KAJU_FURIWAKE_V As String = "DT_ResultVKajuFuriwake"
  Friend Const DT_RESULT_KAJU_FURIWAKE_SHUKEI_V As String = "DT_ResultVKajuFuriwakeShukei"
  Friend Const DT_RESULT_TANI_OURYOKU_K As String = "DT_ResultTaniOuryokuK"
  Friend Const DT_RESULT_TANI_OURYOKU_K_V As String = "DT_ResultTaniOuryokuKV"
  Friend Const DT_RESULT_JIKURYOKU_SHUKEI As String = "DT_ResultJikuryokuShukei"
  Friend Const DT_RESULT_JIKURYOKU_SHUKEI_V As String = "DT_ResultJikuryokuShukeiV"
  Friend Const DT_RESULT_JIKURYOKU_SHUKEI_VSUM As String = "DT_ResultJikuryokuShukeiVSum"
  Friend Const DT_RESULT_BUZAI_LENGTH As String = "DT_ResultBuzaiLength"
  Friend Const DT_RESULT_OURYOKU As String = "DT_ResultOuryoku"
  Friend Const DT_RESULT_OURYOKU_V As String = "DT_ResultOuryokuV"
  Friend Const DT_RESULT_OURYOKU_VSUM As String = "DT_ResultOuryokuVSum"
  Friend Const DT_RESULT_DOC_TITLE_LIST As String = "DT_ResultDocumentTitleList"

  ''' <summary>
  ''' 0.9 equals the EnumDecimal figure on IsArmMainZai and IsArmSubZai in EnumYukouZakutsuKType.
  ''' </summary>
  Friend Const DEFAULT_YUKOU_ZAKUTSU_K As Decimal = 0.9D
  Friend Const DEFAULT_KYOYOU_SAFE_RITSU As Decimal = 1D

End Class
