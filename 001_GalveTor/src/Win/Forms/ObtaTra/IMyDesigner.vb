Namespace Win.Forms.ObtaTra
  ''' <summary>
  ''' デザイン上の拡張プロパティー&amp;メソッド(自コライブラリ内で完結)
  ''' </summary>
  ''' <remarks></remarks>
  Public Interface IMyDesigner
    ''' <summary>デザイン時のMarginとPaddingのLine表示</summary>
    Property DesignTimeMarginAndPaddingLineVisible As Boolean
    ''' <summary>デザイン時の枠線色</summary>
    Property DesignTimeMarginLineColor As Color
    ''' <summary>デザイン時の中枠線色</summary>
    Property DesignTimePaddingLineColor As Color
  End Interface
End Namespace
