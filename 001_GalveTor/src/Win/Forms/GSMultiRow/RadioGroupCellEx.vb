' Extends the MultiRow RadioGroupCell with help-message settings and an input-check mode. The help
' properties implement IHelpMessageCell: the limit text is computed from the cell, while the
' explanation, item name, override message and target cell are stored as given. InputCheckProcess
' implements IInputCheck and defaults to IsNone. Clone copies all these settings to the new cell
' so copied templates keep them.
Imports GalveTor.Win.Forms.GsHelp
Imports GalveTor.Win.Forms.GsCheck
Imports GalveTor.Win.Forms.GSMultiRow
Imports GalveTor.Share
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.Editors
Namespace Win.Forms.GSMultiRow
	<System.ComponentModel.LicenseProvider(GetType(System.ComponentModel.LicenseProvider))> _
	Public Class RadioGroupCellEx : Inherits RadioGroupCell : Implements IHelpMessageCell, IInputCheck
#Region "IHelpMessageCell"
		<System.ComponentModel.Browsable(False)> _
		Public ReadOnly Property AutoCreateLimitMessage() As String Implements IHelpMessageCell.AutoCreateLimitMessage
			Get
				' Calculated fresh on each read and hidden from the property grid.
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
		''' <summary>
		''' Exposed to IHelpMessageCell as ItemName although the property itself is called CellName.
		''' </summary>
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
		''' <summary>
		''' Per the description, a non-empty value here takes precedence over the automatically
		''' generated limit text.
		''' </summary>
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
				' This cell keeps no scope: reads always give Nothing and assignments are ignored.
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
				' Refuses cells whose section type is exactly Row; Nothing is accepted and clears
				' the target.
				If (value IsNot Nothing AndAlso value.Section IsNot Nothing AndAlso value.Section.GetType Is GetType(Row)) Then
					Throw New ArgumentException("Rowセクションのセルを指定する事はできません。", "value")
				End If
				_TargetCell = value
			End Set
		End Property
		''' <summary>
		''' Designer serializes TargetCell only while it is set; ResetTargetCell clears it.
		''' </summary>
		Private Overloads Function ShouldSerializeTargetCell() As Boolean
			Return TargetCell IsNot Nothing
		End Function
		Protected Overloads Sub ResetTargetCell()
			Me.TargetCell = Nothing
		End Sub

#End Region

#Region "オーバーライド関数"
		''' <summary>
		''' クローンする。
		''' </summary>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Overrides Function Clone() As Object
			Dim c As RadioGroupCellEx = Nothing

			' Custom settings are copied after the base clone; TargetCell is shared by reference
			' between original and copy.
			c = CType(MyBase.Clone(), RadioGroupCellEx)
			c.ExplaintText = Me.ExplaintText
			c.CellName = Me.CellName
			c.OverWriteLimitMessage = Me.OverWriteLimitMessage
			c.TargetCell = Me.TargetCell
			'#IInputCheck
			c.InputCheckProcess = Me.InputCheckProcess
			Return c
		End Function
#End Region
#Region "IInputCheck"
		''' <summary>
		''' IsNone is both the field's initial value and the DefaultValue, so the designer writes
		''' this property only when it is changed.
		''' </summary>
		Private _InputCheckProcess As EnumCheckProcessType = EnumCheckProcessType.IsNone
		''' <summary>
		''' 入力値チェックの実行タイプを取得/設定します。
		''' </summary>
		<System.ComponentModel.Description("入力値チェックの実行タイプを取得/設定します。")> _
		<System.ComponentModel.Category("MyPropertyInputCheck")> _
		<System.ComponentModel.DefaultValue(EnumCheckProcessType.IsNone)> _
Public Property InputCheckProcess() As EnumCheckProcessType Implements IInputCheck.InputCheckProcess
			Get
				Return _InputCheckProcess
			End Get
			Set(ByVal value As EnumCheckProcessType)
				_InputCheckProcess = value
			End Set
		End Property
#End Region

	End Class
End Namespace
