' Lets a control expose its MyBorder object through a read-only property.
Namespace Win.Forms.ObtaTra
  Public Interface IBorder
    ReadOnly Property Border As MyBorder
  End Interface
End Namespace
