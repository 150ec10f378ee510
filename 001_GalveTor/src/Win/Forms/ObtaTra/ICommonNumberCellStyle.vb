' Lets a numeric control or cell hold one of the shared enumNumberCtrlStyle presets.
Namespace Win.Forms.ObtaTra
  Public Interface ICommonNumberCellStyle
    ''' <summary>数値用のスタイル(値は一度スタイルの値を取得してから各プロパティーに内部で設定する必要がある)</summary>
    Property PCommonNumberCtrlStyle As enumNumberCtrlStyle
  End Interface
End Namespace
