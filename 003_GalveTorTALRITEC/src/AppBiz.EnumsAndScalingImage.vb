' Declares the integer-coded enumerations used by the arm strength inputs and results, plus one
' helper that copies an image into a new bitmap with a chosen resolution. Most members carry an
' EnumString attribute with one or more label or code strings, and a few also carry EnumDecimal
' numbers, so each integer, its text and any attached figure stay together. Several enums have
' gaps or out-of-order values, so integers stored or compared elsewhere must match these exact
' numbers. CreateScalingImage does not use the enums and keeps no state.
Option Strict On
Option Explicit On

Imports GalveTor.GsAttribute

Partial Public Class AppBiz

  Friend Enum EnumArmPositionType As Integer
    <EnumString("")> IsNone = 0
    <EnumString("GW")> IsChisen = 1
    <EnumString("C")> IsHonsen = 2
  End Enum

  Friend Enum EnumLoadPointType As Integer
    <EnumString("")> IsNone = 0
    <EnumString("接点")> IsJointPoint = 1
    <EnumString("接点間（M＃）")> IsJointMiddlePoint = 2
    <EnumString("V吊荷重")> IsVKajuPoint = 3
  End Enum

  Friend Enum EnumDivideInputType As Integer
    <EnumString("")> IsNone = 0
    <EnumString("等分割")> IsCalculation = 1
    <EnumString("寸法入力")> IsInput = 2
  End Enum

  ''' <summary>
  ''' The values are not consecutive (1, 2, 47, 36, 58), so an integer kept for this category must
  ''' be one of these numbers, not a list position; each member has a long label and a short label.
  ''' </summary>
  Friend Enum EnumBuzaiCategoryKbType As Integer
    <EnumString("")> IsNone = 0
    <EnumString("主材【 MM 】", "主材")> IsShuZai = 1
    <EnumString("吊材/支材【 SM 】", "吊/支材")> IsTuriZai = 2
    <EnumString("側面材【 SS 】", "側面材")> IsSokumenZai = 47
    <EnumString("平面材【 PS 】", "平面材")> IsHeimenZai = 36
    <EnumString("吊/支平面材【 SPS 】", "吊/支平面材")> IsTuriHeimenZai = 58
  End Enum

  Friend Enum EnumCTType As Integer
    <EnumString("")> IsNone = 0
    <EnumString("圧縮", "C")> IsCompression = 1
    <EnumString("引張", "T")> IsTension = 2
    ''' <summary>
    ''' IsCT equals IsCompression Or IsTension (1 Or 2 = 3), and its code "CT" joins the other two
    ''' codes the same way; IsUD below follows the same pattern.
    ''' </summary>
    <EnumString("圧引", "CT")> IsCT = 3
  End Enum

  ''' <summary>Ｌ区分をあらわす列挙型です。</summary>
  Friend Enum EnumPointLRType As Integer
    <EnumString("")> IsNone = 0
    <EnumString("L側（左）")> IsL = 1
    <EnumString("R側（右）")> IsR = 2
  End Enum

  ''' <summary>Ｆ・Ｂ区分をあらわす列挙型です。</summary>
  Friend Enum EnumPointFBType As Integer
    <EnumString("")> IsNone = 0
    <EnumString("B（老）")> IsBack = 1
    <EnumString("M（先端）")> IsMiddle = 2
    <EnumString("F（若）")> IsFore = 3
    <EnumString("V（描画用）")> IsVartical = 4
  End Enum

  ''' <summary>Ｕ・Ｄ区分をあらわす列挙型です。</summary>
  Friend Enum EnumUDType As Integer
    <EnumString("")> IsNone = 0
    <EnumString("上", "U")> IsUp = 1
    <EnumString("下", "D")> IsDown = 2
    <EnumString("上下", "UD")> IsUD = 3
  End Enum

  ''' <summary>腕金形状区分をあらわす列挙型です。</summary>
  Friend Enum EnumArmTypeGW As Integer
    <EnumString("")> IsNone = 0
    <EnumString("舟形(水平)")> IsGasshou = 1
    <EnumString("舟形(跳上り)")> IsHaneagari = 2
  End Enum

  ''' <summary>腕金形状区分をあらわす列挙型です。</summary>
  Friend Enum EnumArmTypeC As Integer
    <EnumString("")> IsNone = 0
    <EnumString("舟形")> IsGasshou = 1
    <EnumString("箱形(1点支持)")> IsHako = 2
    <EnumString("箱形(2点支持)")> Is2ten = 3
    <EnumString("箱形(3点支持)")> Is3ten = 4
  End Enum

  ''' <summary>腕金用鋼材／Ｋタイプ区分をあらわす列挙型です。</summary>
  Friend Enum EnumKType As Integer
    <EnumString("")> IsNone = 0
    <EnumString("ｼﾝｸﾞﾙﾜｰﾚﾝ")> IsSingleWarlen = 1
    <EnumString("ﾀﾞﾌﾞﾙﾜｰﾚﾝ")> IsDoubleWarlen = 2
    <EnumString("V吊用")> IsSuspenV = 3
  End Enum

  ''' <summary>K水平材タイプ区分をあらわす列挙型です。</summary>
  Friend Enum EnumKSuiheiType As Integer
    <EnumString("")> IsNone = 0
    <EnumString("水平材あり")> IsSuiheiExists = 1
    <EnumString("水平材なし")> IsSuiheiNotExists = 2
  End Enum

  ''' <summary>V吊がいし区分をあらわす列挙型です。</summary>
  Friend Enum EnumVGaishiType As Integer
    <EnumString("")> IsNone = 0
    <EnumString("懸垂がいし")> IsKensui = 1
    <EnumString("長幹がいし")> IsChokan = 2
  End Enum

  ''' <summary>金車金具区分をあらわす列挙型です。</summary>
  Friend Enum EnumKinshaKanaguType As Integer
    <EnumString("")> IsNone = 0
    <EnumString("小型")> IsSmallType = 1
    ''' <summary>
    ''' The values skip 2, so converting the integer 2 to this type gives a value that matches no
    ''' member.
    ''' </summary>
    <EnumString("大型")> IsBigType = 3
  End Enum

  ''' <summary>座屈K区分をあらわす列挙型です。</summary>
  Friend Enum EnumYukouZakutsuKType As Integer
    ''' <summary>
    ''' IsArmMainZai and IsArmSubZai both carry 0.9, the same figure as
    ''' AppConst.DEFAULT_YUKOU_ZAKUTSU_K, and the other two named members carry 1.0.
    ''' </summary>
    <EnumDecimal(0)> <EnumString("")>
    IsNone = 0
    <EnumDecimal(0.9)> <EnumString("腕金主材")>
    IsArmMainZai = 3
    <EnumDecimal(0.9)> <EnumString("腕金主材以外")>
    IsArmSubZai = 5
    <EnumDecimal(1.0)> <EnumString("ボルト1本の応力材")>
    IsOneBoltOuryokuZai = 8
    <EnumDecimal(1.0)> <EnumString("腕金主材曲げ検討用")>
    IsArmMainZaiMageKentou = 9
  End Enum

  ''' <summary>腕金取付けボルト本数区分をあらわす列挙型です。</summary>
  Friend Enum EnumBaseBoltHonsuuType As Integer
    ''' <summary>
    ''' Each member carries two decimals: 2 and 1 below L120, 3 and 2 from L120 up, and zeros for
    ''' IsNone.
    ''' </summary>
    <EnumDecimal(0, 0)> <EnumString("")>
    IsNone = 0
    <EnumDecimal(2, 1)> <EnumString("L120未満")>
    IsL120Down = 1
    <EnumDecimal(3, 2)> <EnumString("L120以上")>
    IsL120Up = 2
  End Enum

  Friend Enum EnumCalcZakutsuOuryokuZaishitsuType As Integer
    <EnumString("")> IsNone = 0
    ''' <summary>
    ''' The values are grouped by tens (11/12, 21/22, 31/32, 42) rather than counted up.
    ''' </summary>
    <EnumString("SS41")> IsSS41 = 11
    <EnumString("SS400")> IsSS400 = 12
    <EnumString("SS50")> IsSS50 = 21
    <EnumString("SS490")> IsSS490 = 22
    <EnumString("Scr4")> IsScr4 = 31
    <EnumString("SS540")> IsSS540 = 32
    <EnumString("SH590S")> IsSH590S = 42
  End Enum

  ''' <summary>
  ''' Carries no EnumString labels, like EnumCremonaKaisekiType, EnumHanryokuFugouType and
  ''' EnumShoriMode.
  ''' </summary>
  Friend Enum EnumExaminationType As Integer
    IsNone = 0
    IsBuzaiStrenge = 1
    IsMomentStrenge = 2
  End Enum

  Friend Enum EnumShukeiHouhouType As Integer
    <EnumString("")> IsNone = 0
    ''' <summary>
    ''' The first string has a {0} placeholder for a number, and the second spells out the total; MC
    ''' takes the larger of SUM_1 and SUM_3, which are the numbers of IsSum_FC and IsSum_BC, and MT
    ''' takes the larger of SUM_2 and SUM_4 (FT and BT).
    ''' </summary>
    <EnumString("SUM_{0}", "HFC_{0} + PFC_{0} + VFC_{0}", "FC")>
    IsSum_FC = 1
    <EnumString("SUM_{0}", "HFT_{0} + PFT_{0} + VFT_{0}", "FT")>
    IsSum_FT = 2
    <EnumString("SUM_{0}", "HBC_{0} + PBC_{0} + VBC_{0}", "BC")>
    IsSum_BC = 3
    <EnumString("SUM_{0}", "HBT_{0} + PBT_{0} + VBT_{0}", "BT")>
    IsSum_BT = 4
    <EnumString("SUM_{0}", "MAX(SUM_1,SUM_3)", "MC")>
    IsMax_MC = 5
    <EnumString("SUM_{0}", "MAX(SUM_2,SUM_4)", "MT")>
    IsMax_MT = 6
  End Enum

  Friend Enum EnumKajuShubetsuType As Integer
    <EnumString("")> IsNone = 0
    <EnumString("HFC")> IsHFC = 1
    <EnumString("HFT")> IsHFT = 2
    <EnumString("HBC")> IsHBC = 3
    <EnumString("HBT")> IsHBT = 4
    <EnumString("PF")> IsPF = 5
    <EnumString("PB")> IsPB = 6
    <EnumString("P")> IsP = 7
    <EnumString("VFU")> IsVFU = 8
    <EnumString("VFD")> IsVFD = 9
    <EnumString("VBU")> IsVBU = 10
    <EnumString("VBD")> IsVBD = 11
    <EnumString("荷重振分合計")> IsSUM1 = 90
  End Enum

  Friend Enum EnumOuryokuKType As Integer
    <EnumString("")> IsNone = 0
    <EnumString("AP")> IsAP = 1
    <EnumString("AV")> IsAV = 2
    <EnumString("AH")> IsAH = 3
  End Enum

  ''' <summary>クレモナ解析区分をあらわす列挙型です。</summary>
  Friend Enum EnumCremonaKaisekiType As Integer
    IsNone = 0
    IsSingleKaiseki = 1
    IsDoubleKaiseki = 2
  End Enum

  ''' <summary>反力符号区分をあらわす列挙型です。</summary>
  Friend Enum EnumHanryokuFugouType As Integer
    ''' <summary>
    ''' There is no member for 0, so a variable of this type left at its default matches neither IsP
    ''' nor IsN.
    ''' </summary>
    IsP = 1
    IsN = 2
  End Enum

  Friend Enum EnumShoriMode As Integer
    IsNone = 0
    IsHeaderInputMode = 1
    IsKentouInputMode = 2
  End Enum

  ''' <summary>
  ''' The declared order differs from the value order; Enum.GetValues returns members sorted by
  ''' value (ShuZai 1, TuriZai 2, HeimenSuiheiZai 3 and so on), not in the order written here.
  ''' </summary>
  Friend Enum EnumZaiGroupKbType As Integer
    <EnumString("")> IsNone = 0
    <EnumString("主材")> IsShuZai = 1
    <EnumString("吊材／支材")> IsTuriZai = 2
    <EnumString("平面_斜材")> IsHeimenShaZai = 6
    <EnumString("側面_斜材")> IsSokumenShaZai = 7
    <EnumString("吊／支平面_斜材")> IsTuriHeimenShaZai = 5
    <EnumString("平面_水平材")> IsHeimenSuiheiZai = 3
    <EnumString("側面_縦材")> IsSokumenTateZai = 4
    <EnumString("吊／支平面_水平材")> IsTuriHeimenSuiheiZai = 8
    <EnumString("平面_先端水平材")> IsTopHeimeiSuiheiZai = 9
  End Enum

  ''' <summary>
  ''' Returns Nothing for a Nothing source; otherwise it makes a bitmap with the same width, height
  ''' and pixel format, sets pDpi on both axes and draws the source at its own pixel size, so only
  ''' the resolution metadata differs. For example, a 100 x 50 source with pDpi 192 gives a 100 x 50
  ''' bitmap reporting 192 DPI, about 0.52 x 0.26 inches.
  ''' </summary>
  Friend Shared Function CreateScalingImage(pResourceImage As Image, pDpi As Integer) As Image
    Dim result As Bitmap = Nothing

    If pResourceImage Is Nothing Then
      Return result
    End If

    Dim g As Graphics = Nothing

    Try
      result = New Bitmap(pResourceImage.Width, pResourceImage.Height, pResourceImage.PixelFormat)
      result.SetResolution(pDpi, pDpi)

      g = Graphics.FromImage(result)

      g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
      'スムージングモードを指定する
      g.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality

      '縮小した画像を描く
      g.DrawImage(pResourceImage, 0, 0, pResourceImage.Size.Width, pResourceImage.Size.Height)

      Return result

    Finally
      ' The Graphics is released on every exit, while the returned bitmap is left for the caller
      ' to dispose.
      If Not g Is Nothing Then
        g.Dispose()
      End If
    End Try

  End Function

End Class
