' Defines two enums, one for check modes and one for control categories, plus IInputCheck, through
' which a control reports its check mode. In both enums the nonzero members are distinct powers of
' two, from 1 to 8, and zero means none.
Namespace Win.Forms.GsCheck
  ''' <summary>入力チェックの方式</summary>
  Public Enum EnumCheckProcessType
    ''' <summary>該当なし</summary>
    IsNone = 0
    ''' <summary>カスタムのみ(チェックは汎用機構を使用しない特殊なロジックを使用)</summary>
    IsCustomCheckOnly = 1
    ''' <summary>チェックなし</summary>
    IsInputNone = 2
    ''' <summary>ScopeをV</summary>
    IsInputScope = 4
    ''' <summary>全体をV</summary>
    IsInputNoneAndScope = 8
  End Enum
  ''' <summary>
  ''' The property can be written as well as read, so callers can both query and assign a control's
  ''' check mode.
  ''' </summary>
  Public Interface IInputCheck
    ''' <summary>インターフェイス</summary>
    Property InputCheckProcess As EnumCheckProcessType
  End Interface

  ''' <summary>入力チェックの際チェック対象がインターフェイスを実装しているかだけ実装されていない入力コントロール</summary>
  Public Enum EnumIncludeCheckType
    ''' <summary>該当なし</summary>
    IsNone = 0
    ''' <summary>Interface</summary>
    IsInterfaceIn = 1
    ''' <summary>単純Control 例:ラベル</summary>
    IsControl = 2
    ''' <summary>マルチロー</summary>
    IsMultiRow = 4
    ''' <summary>コンテナ系.例:GBox</summary>
    IsContiner = 8
  End Enum
End Namespace
