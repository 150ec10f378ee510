' Editing control that, for a Form popup, reads two properties of the form when it closes and
' reports them. Whenever Popup changes, FormClosed is hooked if the form has a property named by
' PopupValueMember2; CommonDialog and Type popups are never hooked. On close, the PopupValueMember
' and PopupValueMember2 properties are read by reflection, the second is kept as a string in
' Text2, and PopupWindowClosed is raised with the grid position, both values and the form's
' DialogResult. PopupCellEx sets PopupValueMember2 when editing starts and clears Text2 when it
' ends.
Imports GalveTor.Win.Forms.GsHelp
Imports GalveTor.Win.Forms.GsCheck
Imports GalveTor.Win.Forms.GSMultiRow
Imports GalveTor.Share
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.Editors
Imports System.Reflection
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Namespace Win.Forms.GSMultiRow

	<System.ComponentModel.LicenseProvider(GetType(System.ComponentModel.LicenseProvider))> _
	Public Class PopupCellExEditingControl : Inherits PopupEditingControl
#Region "定数・変数"

#Region "IInputCheck"
		Public Const POPUPVALUEMEMBER2_DEFAULTVALUE As String = "Tag"
		Private _PopupValueMember2 As String = POPUPVALUEMEMBER2_DEFAULTVALUE
#End Region
		''' <summary>
		''' Raised only from PopupFormClosed, after Text2 has already been updated.
		''' </summary>
		Public Event PopupWindowClosed(sender As Object, e As GalveTor.Win.Forms.GSMultiRow.PopupCellValueEventArgs)

#End Region
#Region "IInputCheck"
		<System.ComponentModel.DefaultValue(PopupCellExEditingControl.POPUPVALUEMEMBER2_DEFAULTVALUE)> Public Property PopupValueMember2() As String
			Get
				Return _PopupValueMember2
			End Get
			Set(ByVal value As String)
				' Checked against this control's Popup with the cell's flags; names not found
				' there raise ArgumentException.
				If GalveTor.Share.ShareMethods.IsPropertyIsObjectMember(Me.Popup, value, PopupCellEx.POPUP_BINDING_FLAGS) Then
					_PopupValueMember2 = value
				Else
					Throw New ArgumentException("引数の型は無効です。", MethodBase.GetCurrentMethod().Name)
				End If
			End Set
		End Property
		Private _Text2 As String = String.Empty
		<System.ComponentModel.DefaultValue("")> _
		Public Property Text2() As String
			Get
				Return _Text2
			End Get
			Set(ByVal value As String)
				' No validation; PopupFormClosed and PopupCellEx.TerminateEditingControl are its
				' writers here.
				_Text2 = value
			End Set
		End Property
#End Region
#Region "イベント"
		Private Sub PopupFormClosed(ByVal sender As Object, ByVal e As System.EventArgs)
			' Without an owning grid, neither value is read and PopupWindowClosed is not raised.
			If GcMultiRow Is Nothing Then
				Exit Sub
			End If
			Dim frm As Form = DirectCast(sender, Form)
			' GetProperty(String) matches public properties by name on the form's runtime type.
			Dim myProperty As PropertyInfo = frm.GetType.GetProperty(Me.PopupValueMember)
			Dim myProperty2 As PropertyInfo = frm.GetType.GetProperty(PopupValueMember2)
			Dim resultValue As Object = Nothing
			Dim resultValue2 As Object = Nothing
			resultValue = myProperty.GetValue(frm, Nothing)
			resultValue2 = myProperty2.GetValue(frm, Nothing)
			' Example: a Tag holding 42 gives Text2 "42"; a null value gives Nothing rather than
			' an empty string.
			If resultValue2 Is Nothing Then
				Me.Text2 = Nothing
			Else
				Me.Text2 = resultValue2.ToString
			End If
#Region "独自イベント発火"
			Dim args As New PopupCellValueEventArgs(GcMultiRow.CurrentCellPosition, Me, resultValue, resultValue2, frm.DialogResult)
			RaiseEvent PopupWindowClosed(Me, args)
#End Region
		End Sub
		Protected Overrides Sub OnPopupChanged(ByVal e As System.EventArgs)
			MyBase.OnPopupChanged(e)
			' Every popup assignment re-evaluates whether the close handler should be attached.
			AddPopupFormCloseEvent(Me.Popup)
		End Sub
#End Region
#Region "関数"
		Private Sub AddPopupFormCloseEvent(ByVal pValue As Object)
			Dim frm As System.Windows.Forms.Form = Nothing
			Dim myProperty As PropertyInfo = Nothing

			' First matching case wins; for a value matching none, myProperty stays Nothing and
			' nothing is attached.
			Select Case True
				Case TypeOf (pValue) Is Form
					frm = CType(pValue, Form)
					' A Form without a property of that name is left unhooked.
					myProperty = frm.GetType.GetProperty(PopupValueMember2)
				Case TypeOf (pValue) Is System.Windows.Forms.CommonDialog
					Exit Sub
				Case TypeOf (pValue) Is System.Type
					Exit Sub
			End Select
			If myProperty IsNot Nothing Then
				' Removing first keeps one subscription when the same form is assigned again.
				RemoveHandler frm.FormClosed, AddressOf PopupFormClosed
				AddHandler frm.FormClosed, AddressOf PopupFormClosed
			End If
		End Sub
#End Region
#Region "要実装"

#End Region
	End Class

End Namespace
