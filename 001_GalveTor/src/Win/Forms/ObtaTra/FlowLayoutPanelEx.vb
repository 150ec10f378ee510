' Toolbox-visible flow layout panel. Its base is hidden from the toolbox, is tied by type name to
' the standard PanelDesigner, and otherwise adds nothing to FlowLayoutPanel.
Option Explicit On
Option Infer Off
Option Strict On

Namespace Win.Forms.ObtaTra

    <System.ComponentModel.ToolboxItem(True)> _
	Public Class FlowLayoutPanelEx
		Inherits FlowLayoutPanelExBase

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

    <System.ComponentModel.Designer("System.Windows.Forms.Design.PanelDesigner, System.Design"), _
     System.ComponentModel.ToolboxItem(False)> _
    Public Class FlowLayoutPanelExBase
        Inherits System.Windows.Forms.FlowLayoutPanel

        Protected Friend Sub New()
            MyBase.New()
        End Sub
    End Class

End Namespace
