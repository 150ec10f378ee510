' Defines the enumerations for processing results, size kinds, ground classes, curve sides, timber
' species, suspension/tension, unit conversion, wire classes, material kinds and status checks.
' Many members carry EnumString labels, and some carry EnumDecimal figures. ToolsData reads these
' attribute arguments by position to build its lookup tables, so their order is part of the
' contract.
Imports GalveTor.GsAttribute

Public Class ToolsEnum

  ''' <summary>試計算等対象のデータ処理結果</summary>
  Public Enum EnumDMProcResult

    IsNone
    IsNewData
    IsOverlayData
    IsNameEditNewData

  End Enum

  ''' <summary>インチ/ミリサイズ、サイズ区分</summary>
  Public Enum EnumInchOrMiliSizeType

    ''' <summary>
    ''' The members have no explicit values and number from 0, so IsNone is this enum's default
    ''' value.
    ''' </summary>
    <EnumString("")> IsNone

    <EnumString("インチサイズ")> IsInchSize

    <EnumString("ミリサイズ")> IsMiliSize

  End Enum

  ''' <summary>地盤種別</summary>
  Public Enum EnumJibanType As Integer

    ''' <summary>未調整</summary>
    <EnumString(""), EnumDecimal(0, 0, 0, 0)> IsNone

    ''' <summary>甲種</summary>
    <EnumString("甲種"), EnumDecimal(30, 1600, 60, 40)> IsClassKou

    ''' <summary>乙種</summary>
    <EnumString("乙種"), EnumDecimal(20, 1500, 40, 30)> IsClassOtsu

    ''' <summary>丙種</summary>
    <EnumString("丙種"), EnumDecimal(10, 1400, 20, 15)> IsClassHei

    ''' <summary>丁</summary>
    <EnumString("丁"), EnumDecimal(0, 0, 0, 0)> IsClassTei

  End Enum

  ''' <summary>Lカーブ、Rカーブの設定</summary>
  Public Enum EnumLorRType

    ''' <summary>
    ''' IsNone displays as a dash rather than empty text.
    ''' </summary>
    <EnumString("－")> IsNone

    <EnumString("L")> IsLCurve

    <EnumString("R")> IsRCurve

  End Enum

  ''' <summary>丸太（木柱）種類</summary>
  Public Enum EnumMarutaType

    ''' <summary>未調整</summary>
    <EnumString(""), EnumDecimal(0, 0, 0)> IsNone

    ''' <summary>
    ''' The EnumDecimal arguments are read as Mage, Sendan and Shiatsu in kgf/cm². Species in one
    ''' group share identical figures, e.g. 135, 15.5 and 25 for IsShinyou1 through IsShinyou8.
    ''' </summary>
    <EnumString("(針葉樹)あかまつ"), EnumDecimal(135, 15.5, 25)> IsShinyou1

    <EnumString("(針葉樹)くろまつ"), EnumDecimal(135, 15.5, 25)> IsShinyou2
    <EnumString("(針葉樹)からまつ"), EnumDecimal(135, 15.5, 25)> IsShinyou3
    <EnumString("(針葉樹)つが"), EnumDecimal(135, 15.5, 25)> IsShinyou4

    <EnumString("(針葉樹)ひば"), EnumDecimal(135, 15.5, 25)> IsShinyou5
    <EnumString("(針葉樹)ひのき"), EnumDecimal(135, 15.5, 25)> IsShinyou6
    <EnumString("(針葉樹)べいまつ"), EnumDecimal(135, 15.5, 25)> IsShinyou7
    <EnumString("(針葉樹)べいひ"), EnumDecimal(135, 15.5, 25)> IsShinyou8

    <EnumString("(針葉樹)すぎ"), EnumDecimal(105, 11.5, 20)> IsShinyou9
    <EnumString("(針葉樹)もみ"), EnumDecimal(105, 11.5, 20)> IsShinyou10
    <EnumString("(針葉樹)えぞまつ"), EnumDecimal(105, 11.5, 20)> IsShinyou11
    <EnumString("(針葉樹)とどまつ"), EnumDecimal(105, 11.5, 20)> IsShinyou12
    <EnumString("(針葉樹)べいすぎ"), EnumDecimal(105, 11.5, 20)> IsShinyou13
    <EnumString("(針葉樹)べいつが"), EnumDecimal(105, 11.5, 20)> IsShinyou14

    ''' <summary>
    ''' IsKouyou15 alone has 195, 31.5 and 45; IsKouyou16 to IsKouyou19 share 150, 22.5 and 35.
    ''' </summary>
    <EnumString("(広葉樹)かし"), EnumDecimal(195, 31.5, 45)> IsKouyou15

    <EnumString("(広葉樹)くり"), EnumDecimal(150, 22.5, 35)> IsKouyou16
    <EnumString("(広葉樹)なら"), EnumDecimal(150, 22.5, 35)> IsKouyou17
    <EnumString("(広葉樹)ぶな"), EnumDecimal(150, 22.5, 35)> IsKouyou18
    <EnumString("(広葉樹)けやき"), EnumDecimal(150, 22.5, 35)> IsKouyou19

  End Enum

  ''' <summary>懸垂耐張区分</summary>
  Public Enum EnumTensionOrSuspenType

    ''' <summary>
    ''' The explicit values put IsNone at -1, so a variable of this type left at 0 means IsSuspen,
    ''' not IsNone.
    ''' </summary>
    <EnumString("")> IsNone = -1

    ''' <summary>懸垂</summary>
    <EnumString("懸垂")> IsSuspen = 0

    ''' <summary>耐張</summary>
    <EnumString("耐張")> IsTension = 1

  End Enum

  ''' <summary>単位変換</summary>
  Public Enum EnumTransferType

    ''' <summary>
    ''' The second string is the code ToolsData stores as TransferTypeKb. ToolsData never reads
    ''' IsNone, and only the two conversion members carry the ⇒ it splits on.
    ''' </summary>
    <EnumString("", "0")> IsNone

    <EnumString("[ kgf ⇒ kN ]", "2")> IsKGFtoKN

    ''' <summary>
    ''' Its label reverses the units of IsKGFtoKN, so ToolsData derives BeforeText "[kN]" and
    ''' AfterText "[kgf]" with code 21.
    ''' </summary>
    <EnumString("[ kN ⇒ kgf ]", "21")> IsKNtoKGF

  End Enum

  ''' <summary>電線種別区分</summary>
  Public Enum EnumWireSenshuType

    <EnumString("")> IsNone

    <EnumString("A種")> IsClassA

    <EnumString("B種")> IsClassB

    <EnumString("C種")> IsClassC

    <EnumString("G種")> IsClassG

    <EnumString("特種")> IsClassSpecial

  End Enum

  ''' <summary>材質区分</summary>
  Public Enum EnumZaishitsuType

    <EnumString("")> IsNone

    <EnumString("材質区分")> IsZaishitsuKb

    <EnumString("強度区分")> IsKyoudoKb

  End Enum

  ''' <summary>データの状態を監視する種別</summary>
  Public Enum EnumLineNameStatusCheckType

    IsNone

    IsTSStatusCheck1

  End Enum

End Class
