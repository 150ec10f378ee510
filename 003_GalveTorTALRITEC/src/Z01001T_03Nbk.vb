' Declares a toolbox-visible GrapeCity MultiRow template that runs designer initialization when
' constructed.
Imports GrapeCity.Win.MultiRow

<System.ComponentModel.ToolboxItem(True)> _
Partial Public Class Z01001T_03Nbk
	Inherits GrapeCity.Win.MultiRow.Template

	Public Sub New()
		MyBase.New()

		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()

	End Sub

End Class
