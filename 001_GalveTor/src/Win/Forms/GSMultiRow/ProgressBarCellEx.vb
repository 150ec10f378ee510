' Extends the MultiRow ProgressBarCell with a Clone override that adds no state of its own.
Imports GalveTor.Win.Forms.GsHelp
Imports GalveTor.Win.Forms.GsCheck
Imports GalveTor.Win.Forms.GSMultiRow
Imports GalveTor.Share
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.Editors
Imports System.Drawing.Design
Imports System.Windows.Forms
Namespace Win.Forms.GSMultiRow
	Public Class ProgressBarCellEx : Inherits ProgressBarCell

#Region "オーバーライド関数"
		Public Overrides Function Clone() As Object
			Dim c As ProgressBarCellEx = Nothing

			' Cast to this type so callers receive a ProgressBarCellEx copy from the base clone.
			c = CType(MyBase.Clone(), ProgressBarCellEx)
			Return c
		End Function

#End Region

#Region "要実装"

#End Region
	End Class
End Namespace
