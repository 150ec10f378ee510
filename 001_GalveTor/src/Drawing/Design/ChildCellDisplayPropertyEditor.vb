' Provides a property-grid drop-down editor that lets a designer pick one of a child cell's
' property names from a tree. EditValue stores the editor service in a field, fills a nested
' TreeView from the cell being edited, shows it as a drop-down and waits. The tree records the
' chosen leaf name in SelectedValue, and the editor's click handler uses the stored service to
' close the drop-down. When the drop-down returns, a non-empty SelectedValue becomes the new
' property value.
Namespace Drawing.Design
    Public Class ChildCellDisplayPropertyEditor
        Inherits System.Drawing.Design.UITypeEditor
        Implements System.IDisposable


#Region " Variables "
        ''' <summary>
        ''' Set on each EditValue call and read by the click handler, so the handler can close the
        ''' drop-down that EditValue opened; it stays Nothing when the provider offers no such
        ''' service.
        ''' </summary>
        Private WindowsFormsEditorService As System.Windows.Forms.Design.IWindowsFormsEditorService = Nothing
#End Region

#Region " Property "
        Public Overrides ReadOnly Property IsDropDownResizable() As Boolean
            Get
                ' Lets the user resize the drop-down beyond the tree's initial 200 by 250 size.
                Return True
            End Get
        End Property
#End Region

#Region " Override の再定義 "
        Public Overrides Function GetEditStyle(context As System.ComponentModel.ITypeDescriptorContext) As System.Drawing.Design.UITypeEditorEditStyle
            Return System.Drawing.Design.UITypeEditorEditStyle.DropDown
        End Function

        ''' <summary>
        ''' context must not be Nothing, since context.Instance is read without a check. Without an
        ''' editor service, value passes through unchanged. The tree starts out holding the cell's
        ''' current ChildCellDisplayProperty as its selection, so closing the drop-down without
        ''' picking still returns that stored name when it is non-empty; for example, a stored
        ''' "Text" comes back as "Text".
        ''' </summary>
        Public Overrides Function EditValue(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal provider As System.IServiceProvider, ByVal value As Object) As Object

            WindowsFormsEditorService = DirectCast(provider.GetService(GetType(System.Windows.Forms.Design.IWindowsFormsEditorService)), System.Windows.Forms.Design.IWindowsFormsEditorService)
            If WindowsFormsEditorService IsNot Nothing Then

                Dim pListSet As ChildCellDisplayPropertyUIEditor = New ChildCellDisplayPropertyUIEditor()
                Dim pCellInstance As Object = context.Instance

                ' ChildCellDisplayPropertyUIEditor にListセットする
                pListSet.InitializeList(pCellInstance)

                ' マウスダウンした時にドロップダウンを閉じます。
                RemoveHandler pListSet.NodeMouseClick, _
                   AddressOf Me.PropertyNameUIEditor_NodeMouseClick
                ' Removing before adding keeps exactly one subscription, so a single click closes
                ' the drop-down once.
                AddHandler pListSet.NodeMouseClick, _
                   AddressOf Me.PropertyNameUIEditor_NodeMouseClick

                ' Blocks until the handler calls CloseDropDown or the drop-down is dismissed;
                ' SelectedValue is read only after this returns.
                WindowsFormsEditorService.DropDownControl(pListSet)

                If Not (String.IsNullOrEmpty(pListSet.SelectedValue)) Then
                    value = pListSet.SelectedValue
                End If
                ' Disposed only after SelectedValue has been read, because the tree exists only
                ' for this one edit.
                pListSet.Dispose()

            End If

            Return MyBase.EditValue(context, provider, value)

        End Function

#End Region

#Region " Event "

        ''' <summary>
        ''' Closes only for left clicks on leaf nodes; clicking the root "InstancePublicProperty",
        ''' which has child nodes, leaves the drop-down open so it can be expanded or collapsed.
        ''' OnNodeMouseClick in the tree applies the same conditions, so a close always goes with a
        ''' recorded selection.
        ''' </summary>
        Private Sub PropertyNameUIEditor_NodeMouseClick(ByVal sender As Object, ByVal e As TreeNodeMouseClickEventArgs)
            ' 左クリックされた場合のみ実行されるイベント

            If (Me.WindowsFormsEditorService IsNot Nothing) AndAlso _
               (e.Button = MouseButtons.Left) AndAlso _
               (e.Node IsNot Nothing) AndAlso (e.Node.Nodes.Count = 0) Then

                Me.WindowsFormsEditorService.CloseDropDown()

            End If

        End Sub

#End Region

#Region " Functions "

        Private disposedValue As Boolean

        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not disposedValue Then
            End If
            disposedValue = True
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(disposing As Boolean) に記述します。
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

#End Region

#Region "View用TreeView"
        ''' <summary>
        ''' TreeView shown inside the drop-down, holding a single root node with one leaf per
        ''' property name. SelectedValue holds the last leaf chosen by left click or Enter, or the
        ''' cell's previous name if none was chosen.
        ''' </summary>
        Friend Class ChildCellDisplayPropertyUIEditor
            Inherits TreeView

            Public Sub New()
                MyBase.New

                Me.BorderStyle = System.Windows.Forms.BorderStyle.None
                Me.Size = New Size(200, 250)
            End Sub

#Region " Property "
            Private _SelectedValue As String = String.Empty
            Public ReadOnly Property SelectedValue() As String
                Get
                    Return Me._SelectedValue
                End Get
            End Property
#End Region

#Region " Event Override "
            Protected Overrides Sub OnNodeMouseClick(ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs)
                ' The base call raises NodeMouseClick to the editor's handler, and the leaf text
                ' is then stored as the selection; non-leaf nodes and other buttons leave the
                ' previous selection in place.
                MyBase.OnNodeMouseClick(e)

                If e.Button = System.Windows.Forms.MouseButtons.Left AndAlso _
                   e.Node IsNot Nothing AndAlso e.Node.Nodes.Count = 0 Then
                    Me._SelectedValue = e.Node.Text
                End If
            End Sub

            Protected Overrides Sub OnPreviewKeyDown(ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
                MyBase.OnPreviewKeyDown(e)

                ' Enter on a selected leaf records its text as the selection but does not itself
                ' close the drop-down.
                If e.KeyCode = Keys.Enter AndAlso Me.SelectedNode IsNot Nothing AndAlso _
                   Me.SelectedNode.Nodes.Count = 0 Then
                    Me._SelectedValue = Me.SelectedNode.Text
                End If
            End Sub
#End Region

#Region " Functions "
            ''' <summary>
            ''' Requires a ChildCell instance and throws ArgumentNullException or ArgumentException
            ''' otherwise. The tree is filled only when the cell's ChildCell is set and stays empty
            ''' otherwise. Example: names {"Value", "Text"} with a stored "Text" give a root with
            ''' leaves "Text" and "Value", and "Text" is preselected.
            ''' </summary>
            Public Sub InitializeList(ByVal pItem As Object)

                Dim pPropInfos As System.Reflection.PropertyInfo() = Nothing
                Dim pType As Type = Nothing
                Dim pEditCell As GalveTor.Win.Forms.GSMultiRow.InputMan.ChildCell = Nothing
                Dim pNode As System.Windows.Forms.TreeNode

                ' パラメータがNullの場合
                If pItem Is Nothing Then
                    Throw New ArgumentNullException("引数をNullとすることはできません。")
                End If

                ' 型の不正
                If Not TypeOf pItem Is GalveTor.Win.Forms.GSMultiRow.InputMan.ChildCell Then
                    Throw New ArgumentException(String.Format("引数の型は {0} である必要があります。", GetType(GalveTor.Win.Forms.ValroRo.SearchManager).Name))
                End If

                pEditCell = DirectCast(pItem, GalveTor.Win.Forms.GSMultiRow.InputMan.ChildCell)

                ' 履歴があれば、選択させる为
                Me._SelectedValue = pEditCell.ChildCellDisplayProperty

                ' ChildCell が取得できる場合
                If pEditCell.ChildCell IsNot Nothing Then
                    pType = pEditCell.ChildCell.GetType()
                    pPropInfos = pType.GetProperties(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)

                    ' 現在の プロパティ名リストを取得し、Nodeをつる为
                    pNode = Me.CreateTreeNode(pPropInfos, pEditCell.ChildCellPropertyNames)
                    Me.Nodes.Add(pNode)
                    ' Expanded so the leaves are visible as soon as the drop-down opens.
                    pNode.Expand()

                    ' 履歴があれば、選択させる为
                    Dim pNodes() As System.Windows.Forms.TreeNode = Nothing
                    If Not String.IsNullOrEmpty(Me.SelectedValue) Then
                        ' Nodes.Find matches the Name keys of nodes at any depth; only leaves get
                        ' a Name, so the root never matches, and with duplicate names the first
                        ' match is selected.
                        pNodes = Me.Nodes.Find(Me.SelectedValue, True)
                    End If
                    If pNodes IsNot Nothing AndAlso pNodes.Length <> 0 Then
                        Me.SelectedNode = pNodes(0)
                    End If

                End If

            End Sub

            ''' <summary>
            ''' TreeNodeを作成します。
            ''' </summary>
            ''' <param name="pInfos">取得するプロパティコレクション</param>
            ''' <param name="pNodeList">検索するノードの集合体</param>
            Private Function CreateTreeNode(ByVal pInfos As System.Reflection.PropertyInfo(), ByVal pNodeList As List(Of String)) As TreeNode

                ' A Nothing list yields a root with no leaves. Otherwise the passed list itself is
                ' sorted in place, and each name becomes a leaf whose Name equals its Text, which
                ' Nodes.Find in InitializeList depends on. An empty list makes ReDim produce a
                ' zero-length array, so the root again has no leaves.
                Dim pNode As System.Windows.Forms.TreeNode = Nothing
                Dim pNodes() As System.Windows.Forms.TreeNode = Nothing
                Dim pIndex As Integer = 0
                Dim pInfoList As New List(Of System.Reflection.PropertyInfo)

                ' pNodeList が null の時確認用
                If pNodeList Is Nothing Then
                    pNode = New TreeNode("InstancePublicProperty")

                Else
                    ReDim pNodes(pNodeList.Count - 1)
                    pNodeList.Sort()

                    For Each pStr As String In pNodeList
                        pNodes(pIndex) = New TreeNode(pStr)
                        pNodes(pIndex).Name = pStr
                        pIndex += 1
                    Next

                    pNode = New TreeNode("InstancePublicProperty", pNodes)
                End If

                Return pNode

            End Function

#End Region

        End Class
#End Region

    End Class
End Namespace
