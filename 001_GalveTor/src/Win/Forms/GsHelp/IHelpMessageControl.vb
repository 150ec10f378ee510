Namespace Win.Forms.GsHelp
  ''' <summary>
  ''' Windows Forms counterpart of IHelpMessageCell. Help text targets a Control.
  ''' </summary>
  Public Interface IHelpMessageControl
    Inherits IHelpMessage
    ''' <summary>
    ''' 対象コントロール
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property TargetControl As Control
  End Interface
End Namespace
