' Provides the design-time drop-down for choosing a popup cell's second value member: the name of
' one public instance property on the cell's popup. EditValue builds the nested
' ValueMember2UIEditor tree from the PopupCellEx being edited, shows it through the editor service
' kept in a field, and returns the chosen property name. A left click on a leaf node both records
' the node text inside the tree and, through NodeMouseClick, closes the drop-down. Closing without
' such a click returns the cell's current value unchanged, because InitializeList seeds the
' selection with it.
Imports GalveTor.Win.Forms.GSMultiRow
Imports System.Windows.Forms
Imports GrapeCity.Win.MultiRow
Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.Windows.Forms.Design
Imports System.Reflection

Namespace Drawing.Design
Friend Class PopupValueMember2Editor : Inherits UITypeEditor : Implements IDisposable

#Region "変数"
	''' <summary>
	''' Set on every EditValue call and read by the NodeMouseClick handler, so the handler closes
	''' the drop-down of the service that opened it.
	''' </summary>
	Private WindowsFormsEditorService As IWindowsFormsEditorService = Nothing
	Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには
#End Region

#Region "Propertyオーバーライド"
	''' <summary>
	''' Lets the user resize the drop-down tree beyond its default 200 by 250 size.
	''' </summary>
	Public Overrides ReadOnly Property IsDropDownResizable() As Boolean
		Get
			Return True
		End Get
	End Property
#End Region

#Region "関数オーバーライド"
	Public Overrides Function GetEditStyle(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.Drawing.Design.UITypeEditorEditStyle
		Return UITypeEditorEditStyle.DropDown
	End Function
	Public Overrides Function EditValue(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal provider As System.IServiceProvider, ByVal value As Object) As Object
		' Outside a designer host the service can be Nothing; the tree is then never shown and the
		' incoming value is returned as is.
		WindowsFormsEditorService = CType(provider.GetService(GetType(IWindowsFormsEditorService)), IWindowsFormsEditorService)
		If WindowsFormsEditorService IsNot Nothing Then
			Dim ee As PopupValueMember2Editor.ValueMember2UIEditor = New PopupValueMember2Editor.ValueMember2UIEditor
			' A null instance becomes Nothing here, and InitializeList then rejects it with
			' ArgumentException.
			Dim pce As PopupCellEx = CType(context.Instance, PopupCellEx)
			ee.InitializeList(pce)
			' Removing before adding keeps the handler attached at most once.
			RemoveHandler ee.NodeMouseClick, AddressOf ValueMember2UIEditor_NodeMouseClick
			AddHandler ee.NodeMouseClick, AddressOf ValueMember2UIEditor_NodeMouseClick
			' Blocks until the drop-down closes, either by a leaf click or by the user dismissing
			' it.
			WindowsFormsEditorService.DropDownControl(ee)
			' SelectedValue starts as the cell's current PopupValueMember2, so an empty result
			' only occurs when that value was empty.
			If Not String.IsNullOrEmpty(ee.SelectedValue) Then
				value = ee.SelectedValue
			End If
			' Detaching before Dispose drops the tree's reference to this editor.
			RemoveHandler ee.NodeMouseClick, AddressOf ValueMember2UIEditor_NodeMouseClick
			ee.Dispose()
		End If
		' The base UITypeEditor returns value as passed, so this yields either the chosen name or
		' the original value.
		Return MyBase.EditValue(context, provider, value)
	End Function
#End Region

#Region "イベント処理"
	''' <summary>
	''' クリックされたイベントが葉ノードだったらクローズする。
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub ValueMember2UIEditor_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs)
		' Applies the same left-button, no-children test as ValueMember2UIEditor.OnNodeMouseClick,
		' so the drop-down closes only on the clicks that also record a value.
		If WindowsFormsEditorService IsNot Nothing Then
			If e.Button = MouseButtons.Left AndAlso e.Node IsNot Nothing Then
				If e.Node.Nodes.Count = 0 Then
					WindowsFormsEditorService.CloseDropDown()
				End If
			End If
		End If
	End Sub
#End Region

#Region "関数"
	Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
		If Not Me.disposedValue Then
			If disposing Then
			End If

		End If
		Me.disposedValue = True
	End Sub

	''' <summary>
	''' このクラスによって使用されているすべてのリソースをクリーンアップします。
	''' </summary>
	''' <remarks></remarks>
	Public Overloads Sub Dispose() Implements IDisposable.Dispose
		' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
		Dispose(True)
		GC.SuppressFinalize(Me)
	End Sub
#End Region

#Region "PopupValueMember2値選択エディタ - ValueMember2UIEditorクラス"
	''' <summary>
	''' TreeView that lists a popup type's public instance properties under one root node and
	''' remembers the text of the last leaf clicked.
	''' </summary>
	Friend Class ValueMember2UIEditor : Inherits TreeView

		Private _SelectedValue As String = String.Empty
		Public ReadOnly Property SelectedValue() As String
			Get
				Return _SelectedValue
			End Get
		End Property

#Region "コンストラクタ"
		Public Sub New()
			MyBase.New()
			Me.BorderStyle = BorderStyle.None
			Me.Size = New Size(200, 250)
		End Sub
#End Region

#Region "関数オーバーライド"
		Protected Overrides Sub OnNodeMouseClick(ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs)
			' The base call raises NodeMouseClick, which the outer editor handles, before the
			' selection is recorded below.
			MyBase.OnNodeMouseClick(e)
			If e.Button = MouseButtons.Left AndAlso e.Node IsNot Nothing Then
				' Only leaves are accepted; clicking the root, which has children, changes
				' nothing.
				If e.Node.Nodes.Count = 0 Then
					_SelectedValue = e.Node.Text
				End If
			End If
		End Sub

#End Region

#Region "要実装"
		Public Sub InitializeList(ByVal popCellEx As Object)
			Dim lineInfos As System.Reflection.PropertyInfo() = Nothing
			Dim popupType As Type = Nothing
			Dim pCell As PopupCellEx = Nothing
			Dim target As Object = Nothing
			If TypeOf popCellEx Is PopupCellEx Then
				pCell = CType(popCellEx, PopupCellEx)
			Else
				Throw New ArgumentException("有効な引数ではありません。", System.Reflection.MethodBase.GetCurrentMethod().Name)
			End If
			'取得するサブ項目にマークする。
			_SelectedValue = pCell.PopupValueMember2
			' ポップアップ項目を取得
			target = pCell.Popup
			' A Form or CommonDialog instance gives its runtime type, and a Type popup is used as
			' given. For anything else, or no popup, the list stays empty and the value is kept.
			If TypeOf target Is Form OrElse TypeOf target Is CommonDialog Then
				popupType = target.GetType
			ElseIf TypeOf target Is Type Then
				popupType = CType(target, Type)
			End If
			If popupType Is Nothing Then Return
			lineInfos = popupType.GetProperties(System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.Public)
			Dim treeNode As TreeNode = CreateTreeNode(lineInfos)
			Me.Nodes.Add(treeNode)
			treeNode.Expand()
			If Not String.IsNullOrEmpty(Me.SelectedValue) Then
				' Search covers all levels by node Name; leaves are named after their property, so
				' for example "Tag" finds the Tag leaf and selects it.
				Dim result As TreeNode() = Me.Nodes.Find(Me.SelectedValue, True)
				If (result IsNot Nothing) AndAlso (result.Length <> 0) Then
					MyBase.SelectedNode = result(0)
				End If
			End If
		End Sub

		''' <summary>
		''' Builds one leaf per property, with Text and Name both equal to the property name, sorts
		''' them with ShareMethods.CompareByTreeNodeName and puts them under a root titled
		''' "InstancePublicProperty". With no properties the array is empty and the root itself has
		''' no children.
		''' </summary>
		Private Function CreateTreeNode(ByVal pInfos As PropertyInfo()) As TreeNode
			Dim returnNode As TreeNode = Nothing
			Dim createNodes() As TreeNode = Nothing
			Dim createNodesIndex As Integer = 0
			ReDim createNodes(pInfos.Length - 1)
			For Each pInfo As PropertyInfo In pInfos
				createNodes(createNodesIndex) = New TreeNode(pInfo.Name)
				createNodes(createNodesIndex).Name = pInfo.Name
				createNodesIndex += 1
			Next
			Array.Sort(createNodes, New Comparison(Of TreeNode)(AddressOf Share.ShareMethods.CompareByTreeNodeName))
			returnNode = New TreeNode("InstancePublicProperty", createNodes)
			Return returnNode
		End Function

#End Region
	End Class

#End Region

End Class
End Namespace
