' Lets a control store whether checking applies, as an enumCheckORNone value.
Namespace Win.Forms.ObtaTra
  Public Interface ICheckOrNoneCheck
    Property PCheckOrNone As enumCheckORNone
  End Interface
End Namespace
