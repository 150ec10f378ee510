' Extends IHelpMessage with the MultiRow Cell that the help text describes.
Imports GrapeCity.Win.MultiRow
Namespace Win.Forms.GsHelp
  Public Interface IHelpMessageCell
    Inherits IHelpMessage
    Property TargetCell As Cell
  End Interface
End Namespace
