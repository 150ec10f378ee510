Namespace Win.Forms.ObtaTra
  ''' <summary>
  ''' 枠線の種類を実装したコントロールで提供しているコントロール種類の実装.
  ''' </summary>
  ''' <remarks></remarks>
  Public Interface IMyBorderStyle
    ''' <summary>
    ''' 枠線の種類
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property MyBorderStyle As MyBorderStyleEnum
  End Interface
End Namespace
