' Describes help content for an input item: its name, supplementary text, a ValueScope range, and
' an auto-built or overriding range message.
Imports GrapeCity.Win.MultiRow
Namespace Win.Forms.GsHelp
  Public Interface IHelpMessage
    '項目名
    Property ItemName As String
    '補足情報欄
    Property ExplaintText As String
    '入力範囲
    Property Scope As ValueScope
    '範囲メッセージ(自動生成はReadOnly)
    ReadOnly Property AutoCreateLimitMessage As String
    '範囲メッセージ(上書きの必要がある場合にしてください.任意項目.)
    Property OverWriteLimitMessage As String
  End Interface
End Namespace
