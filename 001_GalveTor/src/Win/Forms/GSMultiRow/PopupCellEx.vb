' Extends the MultiRow PopupCell with a second value member and with help-message settings.
' PopupValueMember2 names a public instance property of the popup; it is checked against the
' current Popup on every assignment and is edited in the designer through PopupValueMember2Editor.
' Assigning a different Popup falls back to "Tag" when the new popup lacks the chosen member. When
' editing starts, the name is pushed into PopupCellExEditingControl, and Text2 is cleared when
' editing ends. On enter and leave, HelpMessage.SetHelpMessage is called with the resolved cell
' and True or False, and Clone carries all custom settings to the copy.
Imports GalveTor.Win.Forms.GsHelp
Imports GalveTor.Win.Forms.GsCheck
Imports GalveTor.Win.Forms.GSMultiRow
Imports GalveTor.Share
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.Editors
Namespace Win.Forms.GSMultiRow

	<System.ComponentModel.LicenseProvider(GetType(System.ComponentModel.LicenseProvider))> _
	Public Class PopupCellEx : Inherits PopupCell : Implements IHelpMessageCell
#Region "固有プロパティ"
		''' <summary>
		''' Same public-instance flags are passed to every membership check of PopupValueMember2,
		''' here and in the editing control.
		''' </summary>
		Public Const POPUP_BINDING_FLAGS As System.Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public
		Public Const POPUPVALUEMEMBER2_DEFAULTVALUE As String = "Tag"
		''' <summary>
		''' Tag is a public instance property of both Form and CommonDialog, so the default suits
		''' either popup kind.
		''' </summary>
		Private _PopupValueMember2 As String = POPUPVALUEMEMBER2_DEFAULTVALUE
		<System.ComponentModel.Editor(GetType(GalveTor.Drawing.Design.PopupValueMember2Editor), GetType(System.Drawing.Design.UITypeEditor))> _
		<System.ComponentModel.Description("System.Windows.Forms.Formのどのメンバの値をPopupCellのサブ値として取得するかを設定します。")> _
		<System.ComponentModel.Category("MyProperty")> _
		<System.ComponentModel.DefaultValue(POPUPVALUEMEMBER2_DEFAULTVALUE)> Public Property PopupValueMember2() As String
			Get
				Return _PopupValueMember2
			End Get
			Set(ByVal value As String)
				' Validation uses the Popup already assigned, so Popup must be set before a
				' non-default member name, or ArgumentException is thrown.
				If ShareMethods.IsPropertyIsObjectMember(Me.Popup, value, POPUP_BINDING_FLAGS) Then
					_PopupValueMember2 = value
				Else
					Throw New System.ArgumentException("引数の型は無効です。", Reflection.MethodBase.GetCurrentMethod().Name)
				End If
			End Set
		End Property


#End Region

#Region "IHelpMessageCell"
		<System.ComponentModel.Browsable(False)> _
		Public ReadOnly Property AutoCreateLimitMessage() As String Implements IHelpMessageCell.AutoCreateLimitMessage
			Get
				' Computed on every read from this cell, never stored; hidden from the property
				' grid.
				Return HelpMessage.GetScopeString(Me)
			End Get
		End Property
		Private _ExplaintText As String = String.Empty
		''' <summary>
		''' 入力内容の説明などを取得/設定します。
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		<System.ComponentModel.Description("入力内容の説明などを取得/設定します。")> _
		<System.ComponentModel.Category("MyPropertyHelp")> _
		<System.ComponentModel.DefaultValue("")> _
Public Property ExplaintText() As String Implements IHelpMessageCell.ExplaintText
			Get
				Return _ExplaintText
			End Get
			Set(ByVal value As String)
				_ExplaintText = value
			End Set
		End Property
		Private _CellName As String = String.Empty
		''' <summary>
		''' 項目の用途を表す名称を取得/設定します。
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		<System.ComponentModel.Description("項目の用途を表す名称を取得/設定します。")> _
		<System.ComponentModel.Category("MyPropertyHelp")> _
		<System.ComponentModel.DefaultValue("")> _
Public Property CellName() As String Implements IHelpMessageCell.ItemName
			Get
				Return _CellName
			End Get
			Set(ByVal value As String)
				_CellName = value
			End Set
		End Property
		Private _OverWriteLimitMessage As String = String.Empty
		''' <summary>
		''' 何らかの制限を通知するためのメッセージを取得/設定します。指定した場合自動生成される範囲より優先されます。
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		<System.ComponentModel.Description("何らかの制限を通知するためのメッセージを取得/設定します。指定した場合自動生成される範囲より優先されます。")> _
		<System.ComponentModel.Category("MyPropertyHelp")> _
		<System.ComponentModel.DefaultValue("")> _
		Public Property OverWriteLimitMessage() As String Implements IHelpMessageCell.OverWriteLimitMessage
			Get
				Return _OverWriteLimitMessage
			End Get
			Set(ByVal value As String)
				_OverWriteLimitMessage = value
			End Set
		End Property
		<System.ComponentModel.Browsable(False)> _
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
Public Overloads Property Scope() As ValueScope Implements IHelpMessageCell.Scope
			Get
				' Scope is inert on this cell: reads give Nothing and writes are discarded, and it
				' is hidden from the designer and from IntelliSense.
				Return Nothing
			End Get
			Set(ByVal value As ValueScope)
				'no code
			End Set
		End Property
		Private _TargetCell As Cell = Nothing
		''' <summary>
		''' 生成したヘルプメッセージを実際に表示させるセルを取得/設定します。
		''' RowSection以外のセルを指定してください。
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		<System.ComponentModel.Description("生成したヘルプメッセージを実際に表示させるセルを取得/設定します。RowSection以外のセルを指定してください。")> _
		<System.ComponentModel.Category("MyPropertyHelp")> _
		Public Overloads Property TargetCell() As Cell Implements IHelpMessageCell.TargetCell
			Get
				Return _TargetCell
			End Get
			Set(ByVal value As Cell)
				' Only cells whose section type is exactly Row are refused; Nothing is allowed and
				' clears the target.
				If (value IsNot Nothing AndAlso value.Section IsNot Nothing AndAlso value.Section.GetType Is GetType(Row)) Then
					Throw New ArgumentException("Rowセクションのセルを指定する事はできません。", "value")
				End If
				_TargetCell = value
			End Set
		End Property
		''' <summary>
		''' Designer convention pair: TargetCell is serialized only while set, and Reset returns it
		''' to Nothing.
		''' </summary>
		Private Overloads Function ShouldSerializeTargetCell() As Boolean
			Return TargetCell IsNot Nothing
		End Function
		Protected Overloads Sub ResetTargetCell()
			Me.TargetCell = Nothing
		End Sub

#End Region

#Region "プロパティ"
		Public Overrides ReadOnly Property EditType() As System.Type
			Get
				' Makes the grid create PopupCellExEditingControl, which InitializeEditingControl
				' and TerminateEditingControl below rely on.
				Return GetType(PopupCellExEditingControl)
			End Get
		End Property
		Public Shadows Property Popup() As Object
			Get
				Return MyBase.Popup
			End Get
			Set(ByVal value As Object)
				' Reassigning the same popup skips the member check entirely.
				If (Not Object.Equals(Me.Popup, value)) Then
					If (Not ShareMethods.IsPropertyIsObjectMember(value, Me.PopupValueMember2, POPUP_BINDING_FLAGS)) Then
						' Example: a member "Code" with a new popup lacking Code resets to "Tag";
						' this runs before MyBase.Popup changes, so the setter checks "Tag"
						' against the previous popup.
						Me.PopupValueMember2 = POPUPVALUEMEMBER2_DEFAULTVALUE
					End If
				End If
				MyBase.Popup = value
			End Set
		End Property
#End Region

#Region "イベント"
		Protected Overrides Sub OnEnter(ByVal e As CellEventArgs)
			' Enter passes True and leave passes False for the same resolved cell, so help is
			' shown and then withdrawn.
			Dim helpCell As Cell = GcMultiRowExBase.GetCell(Me.GcMultiRow, e)
			' ヘルプメッセージ初期化イベントを呼び出す。
			GalveTor.Win.Forms.GsHelp.HelpMessage.SetHelpMessage(helpCell, True)
			MyBase.OnEnter(e)
		End Sub
		Protected Overrides Sub OnLeave(ByVal e As CellEventArgs)
			Dim helpCell As Cell = GcMultiRowExBase.GetCell(Me.GcMultiRow, e)
			GalveTor.Win.Forms.GsHelp.HelpMessage.SetHelpMessage(helpCell, False)
			MyBase.OnLeave(e)
		End Sub
#End Region

#Region "オーバーライド関数"
		''' <summary>
		''' クローンする。
		''' </summary>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Overrides Function Clone() As Object
			' TargetCell is copied as a reference, not cloned, and PopupValueMember2 goes through
			' the validating setter against the Popup the base clone carries.
			Dim c As PopupCellEx = CType(MyBase.Clone(), PopupCellEx)
			c.ExplaintText = Me.ExplaintText
			c.CellName = Me.CellName
			c.OverWriteLimitMessage = Me.OverWriteLimitMessage
			c.TargetCell = Me.TargetCell
			c.PopupValueMember2 = Me.PopupValueMember2
			Return c
		End Function
		Protected Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal formattedValue As Object, ByVal style As CellStyle)
			' Runs the base first so the grid's EditingControl exists before its member name is
			' set.
			MyBase.InitializeEditingControl(rowIndex, formattedValue, style)
			Dim editControl As PopupCellExEditingControl = TryCast(MyBase.GcMultiRow.EditingControl, PopupCellExEditingControl)
			' The control's setter re-validates the name against the control's own Popup.
			editControl.PopupValueMember2 = Me.PopupValueMember2

		End Sub
		Protected Overrides Sub TerminateEditingControl(ByVal rowIndex As Integer)
			Dim editControl As PopupCellExEditingControl = TryCast(MyBase.GcMultiRow.EditingControl, PopupCellExEditingControl)
			' Cleared before the base tears down editing, so a later edit does not see the
			' previous second value.
			editControl.Text2 = String.Empty

			MyBase.TerminateEditingControl(rowIndex)
		End Sub

#End Region

#Region "要実装"

#End Region
	End Class
End Namespace
