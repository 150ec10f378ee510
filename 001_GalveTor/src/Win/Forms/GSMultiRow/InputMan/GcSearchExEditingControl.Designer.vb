Namespace Win.Forms.GSMultiRow.InputMan
Partial Class GcSearchExEditingControl
    Inherits GrapeCity.Win.MultiRow.InputMan.GcTextBoxEditingControl

End Class
End Namespace
