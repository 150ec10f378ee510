' A toolbox-visible checkbox that adds nothing to CheckBoxExBase.
Imports System.ComponentModel

Namespace Win.Forms.ObtaTra
<System.ComponentModel.ToolboxItem(True)> _
Public Class CheckBoxEx
    Inherits CheckBoxExBase

#Region "自己定義"


#End Region

End Class
End Namespace
