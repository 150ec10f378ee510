' Provides a property-grid drop-down for choosing a LinkControl's display property name from a
' tree. EditValue gets the Windows Forms editor service, builds a
' LinkControlDisplayPropertyUIEditor tree from the LinkControl being edited, and shows it with
' DropDownControl, which returns once the drop-down closes. The nested tree records the chosen
' leaf text in SelectedValue on a left click or Enter. The editor's click handler closes the
' drop-down on a leaf click, and the service is kept in a field so that handler can reach it.
' After the drop-down closes, the tree is unhooked and disposed, and a non-empty SelectedValue
' replaces the edited value.
Imports System.Drawing.Design
Imports System.Windows.Forms.Design
Imports System.ComponentModel
Imports GalveTor.Win.Forms.ValroRo

Namespace Drawing.Design
    ''' <summary>
    ''' LinkControlDisplayPropertyプロパティ選択用のUITypeEditorのコンポーネント
    ''' </summary>
    ''' <remarks></remarks>
    Public Class LinkControlDisplayPropertyEditor
        Inherits System.Drawing.Design.UITypeEditor
        Implements IDisposable

        ''' <summary>
        ''' Set by each EditValue call and read by the node-click handler to close the drop-down. It
        ''' stays Nothing when the provider offers no editor service, and then the handler does
        ''' nothing.
        ''' </summary>
        Private WindowsFormsEditorService As System.Windows.Forms.Design.IWindowsFormsEditorService = Nothing

        Private disposedValue As Boolean = False

        ''' <summary>
        ''' エディタ初期化
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' すべてのオブジェクトのリサイズを許可するかどうかのフラグ
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides ReadOnly Property IsDropDownResizable() As Boolean
            Get
                ' Lets the user resize the drop-down tree from the 200 x 250 size its constructor
                ' sets.
                Return True
            End Get
        End Property

        ''' <summary>
        ''' ドロップダウン別ダイアログを開くように　Typeエディタに指示する
        ''' </summary>
        ''' <param name="context"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides Function GetEditStyle(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.Drawing.Design.UITypeEditorEditStyle
            ' DropDown makes the property grid show an arrow button and call EditValue with a
            ' drop-down service, rather than opening a modal dialog.
            Return UITypeEditorEditStyle.DropDown
        End Function

        ''' <summary>
        ''' UITypeEditor対象プロパティ値初期化
        ''' </summary>
        ''' <param name="context"></param>
        ''' <param name="provider"></param>
        ''' <param name="value"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides Function EditValue(ByVal context As ITypeDescriptorContext, ByVal provider As System.IServiceProvider, ByVal value As Object) As Object
            ' Without an IWindowsFormsEditorService the whole block is skipped, and the value
            ' passes through unchanged.
            WindowsFormsEditorService = DirectCast(provider.GetService(GetType(IWindowsFormsEditorService)), IWindowsFormsEditorService)
            If WindowsFormsEditorService IsNot Nothing Then
                '送られるプロパティがLinkControlであるか確認する
                Dim cont As Object

                Dim myType As New LinkControlDisplayPropertyUIEditor

                ' context.Instance is the object whose property is being edited. It must be a
                ' LinkControl, because the tree is filled from that control's settings.
                cont = context.Instance

                'Nullチェック
                'Nullなら例外をスロー
                Select Case cont Is Nothing
                    Case True
                        Throw New ArgumentNullException("引数をNullとすることはできません。")
                    Case False
                        Select Case TypeOf cont Is Global.GalveTor.Win.Forms.ValroRo.LinkControl
                            Case True
                                ' InitializeList also preloads SelectedValue with the current
                                ' LinkControlDisplayProperty, so closing the drop-down without
                                ' picking a leaf keeps the existing setting.
                                myType.InitializeList(CType(cont, Global.GalveTor.Win.Forms.ValroRo.LinkControl))
                            Case False
                                Throw New ArgumentException(String.Format("引数の型は {0} である必要があります。", GetType(Global.GalveTor.Win.Forms.ValroRo.LinkControl).Name))
                        End Select
                End Select

                ' Removing before adding keeps exactly one subscription of the click handler on
                ' this tree.
                RemoveHandler myType.NodeMouseClick, AddressOf PropertyNameUIEditor_NodeMouseClick
                AddHandler myType.NodeMouseClick, AddressOf PropertyNameUIEditor_NodeMouseClick
                ' Shows the tree and returns only after the drop-down has closed.
                WindowsFormsEditorService.DropDownControl(myType)
                ' An empty SelectedValue leaves value untouched. This happens, for example, when
                ' the current setting is empty and no leaf was picked.
                If String.IsNullOrEmpty(myType.SelectedValue) = False Then value = myType.SelectedValue
                RemoveHandler myType.NodeMouseClick, AddressOf PropertyNameUIEditor_NodeMouseClick
                ' The tree is created per edit, so it is unhooked and disposed here rather than
                ' kept by the editor.
                myType.Dispose()
            End If

            ' The base UITypeEditor.EditValue hands back the value it is given, so the result is
            ' the chosen name or the original value.
            Return MyBase.EditValue(context, provider, value)
        End Function

        ''' <summary>
        ''' TreeView ノードクリック時のイベントハンドラー
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub PropertyNameUIEditor_NodeMouseClick(ByVal sender As Object, ByVal e As TreeNodeMouseClickEventArgs)
            ' The checks mirror the tree's own OnNodeMouseClick, so the drop-down closes only on a
            ' click that also sets SelectedValue.
            If WindowsFormsEditorService IsNot Nothing Then
                'サービスがNullではない場合 かつ 左クリック時 かつ クリックされたNodeがNothingではない場合 
                '　かつ 対象ノードの子Nodeが0の場合
                If e.Button = System.Windows.Forms.MouseButtons.Left AndAlso _
                   e.Node IsNot Nothing AndAlso e.Node.Nodes.Count = 0 Then
                    'ドロップダウンを閉じる
                    WindowsFormsEditorService.CloseDropDown()
                End If
            End If
        End Sub

        ''' <summary>
        ''' リソースを解放する
        ''' </summary>
        ''' <remarks></remarks>
        Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
            If Not Me.disposedValue Then
            End If
            ' Disposal only records the flag; each drop-down tree is already disposed at the end
            ' of EditValue.
            Me.disposedValue = True
        End Sub

        ''' <summary>
        ''' リソースを解放する
        ''' </summary>
        ''' <remarks></remarks>
        Public Overloads Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

        ''' <summary>
        ''' プロパティエディタ
        ''' </summary>
        ''' <remarks></remarks>
        Friend Class LinkControlDisplayPropertyUIEditor
            Inherits TreeView
            ''' <summary>
            ''' Holds the text of the chosen leaf. It starts empty and is preloaded from the
            ''' LinkControl by InitializeList.
            ''' </summary>
            Private _SelectedValue As String = String.Empty

            Public Sub New()
                ' No border and a 200 x 250 starting size suit display inside the property-grid
                ' drop-down.
                Me.BorderStyle = System.Windows.Forms.BorderStyle.None
                Me.Size = New Size(200, 250)
            End Sub

            Public ReadOnly Property SelectedValue() As String
                Get
                    Return _SelectedValue
                End Get
            End Property

            Protected Overrides Sub OnNodeMouseClick(ByVal e As TreeNodeMouseClickEventArgs)
                ' The base call raises NodeMouseClick first, so the editor's handler closes the
                ' drop-down before the leaf text is stored below in the same call.
                MyBase.OnNodeMouseClick(e)
                ' Only leaves (nodes without children) are selectable. Clicking a parent node
                ' leaves SelectedValue as it was.
                If e.Button = MouseButtons.Left AndAlso _
                   e.Node IsNot Nothing AndAlso _
                   e.Node.Nodes.Count = 0 Then
                    _SelectedValue = e.Node.Text
                End If
            End Sub

            ''' <summary>
            ''' Enter records the selected leaf the same way a left click does; this override does
            ''' not close the drop-down itself.
            ''' </summary>
            Protected Overrides Sub OnPreviewKeyDown(ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
                MyBase.OnPreviewKeyDown(e)
                If e.KeyCode = Keys.Enter AndAlso _
                   SelectedNode IsNot Nothing AndAlso _
                   SelectedNode.Nodes.Count = 0 Then
                    _SelectedValue = SelectedNode.Text
                End If
            End Sub

            Public Sub InitializeList(ByVal pItem As Global.GalveTor.Win.Forms.ValroRo.LinkControl)
                Dim pInfos As System.Reflection.PropertyInfo() = Nothing
                Dim objType As Type = Nothing
                _SelectedValue = pItem.LinkControlDisplayProperty
                ' Without a linked control (d) the tree stays empty and SelectedValue stays at the
                ' current setting.
                If pItem.d IsNot Nothing Then
                    objType = pItem.d.GetType
                    pInfos = objType.GetProperties(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
                    ' The tree has a single root labelled InstancePublicProperty whose children
                    ' are the names in LinkControlPropertyNames.
                    Dim rootNode As TreeNode = CreateTreeNode(pInfos, pItem.LinkControlPropertyNames)
                    Me.Nodes.Add(rootNode)
                    ' Expanding the root shows the names at once, without the user having to open
                    ' it.
                    rootNode.Expand()
                    'プロパティ表示名の選択
                    If String.IsNullOrEmpty(SelectedValue) = False Then
                        ' Find matches on TreeNode.Name and, with True, searches all levels. Only
                        ' child nodes get a Name, so the current value is looked up among the
                        ' listed names, and a value missing from the list leaves nothing selected.
                        Dim nodeList As TreeNode() = Me.Nodes.Find(SelectedValue, True)
                        If nodeList IsNot Nothing AndAlso nodeList.Length <> 0 Then Me.SelectedNode = nodeList(0)
                    End If
                End If
            End Sub

            ''' <summary>
            ''' A Nothing list gives a root with no children, which then itself counts as a leaf. An
            ''' empty list gives a zero-length child array and the same childless root.
            ''' </summary>
            Private Function CreateTreeNode(ByVal pInfos As System.Reflection.PropertyInfo(), ByVal pNodeList As List(Of String)) As TreeNode
                Dim Node As TreeNode = Nothing
                Dim ChildNodes As TreeNode() = Nothing
                Dim i As Integer = 0

                Dim writeAbleProp As New List(Of Reflection.PropertyInfo)
                If pNodeList Is Nothing Then
                    Node = New TreeNode("InstancePublicProperty")
                Else
                    ReDim ChildNodes(pNodeList.Count - 1)

                    ' Sort reorders the given list in place with the default string comparer, so
                    ' the tree shows the names in that order.
                    pNodeList.Sort()
                    For Each itm As String In pNodeList
                        ChildNodes(i) = New TreeNode(itm)
                        ' Name is set to the text so Nodes.Find in InitializeList can locate a
                        ' leaf by its property name.
                        ChildNodes(i).Name = itm
                        i += 1
                    Next
                    Node = New TreeNode("InstancePublicProperty", ChildNodes)
                End If
                Return Node
            End Function
        End Class
    End Class
End Namespace
