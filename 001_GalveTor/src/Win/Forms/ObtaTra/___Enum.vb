Namespace Win.Forms.ObtaTra
  ''' <summary>
  ''' 枠線の種類
  ''' </summary>
  ''' <remarks></remarks>
  Public Enum MyBorderStyleEnum
    ''' <summary>None</summary>
    None = 0
    ''' <summary>Single</summary>
    [Single] = 5
    ''' <summary>Inset</summary>
    Inset = 10
    ''' <summary>InsetDouble</summary>
    InsetDouble = 15
    ''' <summary>Outset</summary>
    Outset = 30
    ''' <summary>OutsetDouble</summary>
    OutsetDouble = 35
  End Enum

  ''' <summary>
  ''' RegExPプロパティがCheck時に必要な場合に必要なenum.使用しない場合はException
  ''' </summary>
  ''' <remarks></remarks>
  Public Enum enumCheckORNone
    ''' <summary>チェックなし</summary>
    NoCheck = 0
    ''' <summary>チェックあり</summary>
    [Check] = 1
  End Enum

  ''' <summary>
  ''' 数値形コントロールで共通で使用するEnum
  ''' </summary>
  ''' <remarks></remarks>
  Public Enum enumNumberCtrlStyle
    ''' <summary>指定なし</summary>
    NoneStyle = 0
    ''' <summary>入力コントロール共通のスタイル</summary>
    InputCommonStyle = 1
    ''' <summary>表示専用コントロール共通のスタイル</summary>
    ReadOnlycommonStyle = 2
  End Enum
End Namespace
