' Gives a property grid a drop-down for picking a child control's display property, returned as a
' string. EditValue gets the editor service and builds a nested TreeView from the edited instance,
' which must be a SearchManager, a ChildControl or a ButtonPopUpEx. It shows the tree as a
' drop-down and returns the text of the leaf the user picked. The tree has one root node with the
' sorted property names as leaves, and the current value is preselected by node name. A left click
' on a leaf both records the value inside the tree and makes the outer editor close the drop-down,
' which lets DropDownControl return so SelectedValue can be read.
Option Strict On
Option Explicit On
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing.Design
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.Design

Imports GalveTor.Win.Forms


Namespace Drawing.Design

    ''' <summary>
    ''' [箇条書き]
    ''' ・ValuePropertyPropertyEditor を実装する
    ''' </summary>
    ''' <remarks></remarks>
    Public Class ChildControlDisplayPropertyEditor : Inherits UITypeEditor
        Implements IDisposable
#Region "Member Variable"
        ''' <summary>
        ''' Service captured by the latest EditValue call; the click handler uses it to close the
        ''' drop-down, and it stays Nothing until EditValue runs in a host that offers the service.
        ''' </summary>
        Private WindowsFormsEditorService As IWindowsFormsEditorService
#End Region
#Region "Constructor & Destructor"
        Sub New()
            MyBase.New()
            WindowsFormsEditorService = Nothing
        End Sub
#End Region
#Region "Properties"
        ''' <summary>
        ''' True lets the user resize the drop-down from the tree's initial 200 by 250 size.
        ''' </summary>
        Public Overrides ReadOnly Property IsDropDownResizable As Boolean
            Get
                Return True
            End Get
        End Property
#End Region
#Region "Methods"
        Public Overrides Function GetEditStyle(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.Drawing.Design.UITypeEditorEditStyle
            ' DropDown makes the property grid show an arrow button and call EditValue, which then
            ' hosts the tree inside the grid's drop-down area.
            Return UITypeEditorEditStyle.DropDown
        End Function
        Public Overrides Function EditValue(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal provider As System.IServiceProvider, ByVal value As Object) As Object

            ' When the provider offers no IWindowsFormsEditorService, the If below is skipped and
            ' value comes back unchanged.
            WindowsFormsEditorService = CType(provider.GetService(GetType(IWindowsFormsEditorService)), IWindowsFormsEditorService)

            If (WindowsFormsEditorService IsNot Nothing) Then
                ' The Using block disposes the tree after SelectedValue has been read, so each
                ' edit builds a fresh tree from the instance's current state.
                Using columnNameUIEditor As New ChildControlDisplayPropertyUIEditor
                Dim instance As Object = context.Instance
                ' Select Case (True) runs the first Case whose condition is True; a null instance
                ' reaches the first Case and gets ArgumentNullException rather than falling
                ' through to Case Else.
                Select Case (True)
                    Case (instance Is Nothing)
                        Throw New ArgumentNullException("引数をNullとすることはできません。")
                        Exit Select
                    Case (TypeOf instance Is ValroRo.SearchManager)
                        columnNameUIEditor.InitializeList(CType(instance, ValroRo.SearchManager))
                        Exit Select
                    Case (TypeOf instance Is ValroRo.ChildControl)
                        columnNameUIEditor.InitializeList(CType(instance, ValroRo.ChildControl))
                        Exit Select
                    Case (TypeOf instance Is ObtaTra.ButtonPopUpEx)
                        columnNameUIEditor.InitializeList(CType(instance, ObtaTra.ButtonPopUpEx))
                        Exit Select
                    Case Else
                        ' Any instance outside the three handled types ends the edit with
                        ' ArgumentException before the drop-down opens.
                        Throw New ArgumentException(String.Format("引数の型は [{0}]もしくは[{1}] である必要があります。", GetType(ValroRo.SearchManager).Name, GetType(ValroRo.ChildControl).Name))
                        Exit Select
                End Select
                ' Removing before adding keeps a single subscription, so one leaf click closes the
                ' drop-down once.
                RemoveHandler columnNameUIEditor.NodeMouseClick, AddressOf PropertyNameUIEditor_NodeMouseClick
                AddHandler columnNameUIEditor.NodeMouseClick, AddressOf PropertyNameUIEditor_NodeMouseClick
                ' DropDownControl blocks until CloseDropDown is called or the user dismisses the
                ' drop-down, so the lines after it see the finished choice.
                WindowsFormsEditorService.DropDownControl(columnNameUIEditor)
                ' An empty selection keeps the incoming value; otherwise the chosen leaf text, or
                ' the current value InitializeList preloaded, becomes the result.
                If (String.IsNullOrEmpty(columnNameUIEditor.SelectedValue) = False) Then
                    value = columnNameUIEditor.SelectedValue
                End If
                End Using
            End If

            ' UITypeEditor.EditValue returns the value it is given, so the result is either the
            ' original value or the chosen text.
            Return MyBase.EditValue(context, provider, value)
        End Function
        Private Sub PropertyNameUIEditor_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs)
            If (WindowsFormsEditorService IsNot Nothing) Then
                ' Only a left click on a node without children closes the drop-down; clicking a
                ' root that has leaves just expands or collapses it and leaves the list open.
                If (e.Button = Windows.Forms.MouseButtons.Left) AndAlso (e.Node IsNot Nothing) AndAlso (e.Node.Nodes.Count = 0) Then
                    WindowsFormsEditorService.CloseDropDown()
                End If
            End If
        End Sub
#Region " IDisposable Support "

        ''' <summary>
        ''' Set on the first Dispose call so that later calls skip the disposing branch.
        ''' </summary>
        Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

        ' IDisposable
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            If Me.disposedValue = False Then
                If disposing Then
                End If
            End If
            Me.disposedValue = True
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

#End Region
#End Region

        '-----------------------------------------------------------------------
        ' ChildControlDisplayPropertyUIEditor
        '-----------------------------------------------------------------------
        Friend Class ChildControlDisplayPropertyUIEditor
            Inherits TreeView
#Region "Member Variable"
            ''' <summary>
            ''' Empty until InitializeList copies in the current property value; the outer editor
            ''' treats empty as no choice.
            ''' </summary>
            Private _SelectedValue As String = String.Empty
#End Region
#Region "Constractor"
            Public Sub New()
                MyBase.New()

                Me.BorderStyle = BorderStyle.None
                Me.Size = New Size(200, 250)

            End Sub
#End Region
#Region "Properties"
            Public ReadOnly Property SelectedValue() As String
                Get
                    Return Me._SelectedValue
                End Get
            End Property
#End Region
#Region "Methods"
            Protected Overrides Sub OnNodeMouseClick(ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs)
                ' The base call raises NodeMouseClick, and the outer handler closes the drop-down;
                ' the assignment below still runs before DropDownControl returns, because both
                ' happen within this same UI message.
                MyBase.OnNodeMouseClick(e)
                If (e.Button = Windows.Forms.MouseButtons.Left) AndAlso (e.Node IsNot Nothing) AndAlso (e.Node.Nodes.Count = 0) Then
                    Me._SelectedValue = e.Node.Text
                End If
            End Sub
            Protected Overrides Sub OnPreviewKeyDown(ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
                MyBase.OnPreviewKeyDown(e)
                ' Enter on a selected leaf records the same value a left click on it would.
                If (e.KeyCode = Keys.Enter) AndAlso (Me.SelectedNode IsNot Nothing) AndAlso (Me.SelectedNode.Nodes.Count = 0) Then
                    Me._SelectedValue = Me.SelectedNode.Text
                End If
            End Sub
            Public Sub InitializeList(ByVal pItem As ValroRo.SearchManager)
                Dim trNode As TreeNode
                Dim propInfs() As System.Reflection.PropertyInfo = Nothing
                Dim objectType As Type = Nothing

                ' Starting from the current value means that closing without a choice returns that
                ' value again; it also drives the preselection below.
                Me._SelectedValue = pItem.ChildControlDisplayProperty
                'Object Property 
                If (pItem.ChildControl IsNot Nothing) Then
                    objectType = pItem.ChildControl.GetType()
                    propInfs = objectType.GetProperties(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
                    trNode = Me.CreateTreeNode(propInfs, pItem.ChildControlPropertyNames)
                    Me.Nodes.Add(trNode)
                    trNode.Expand()
                    ' TreeNodeCollection.Find throws on an empty key, hence the guard. The search
                    ' includes child nodes and matches on Name, which CreateTreeNode sets to each
                    ' property name, so a current value "Text" finds the "Text" leaf.
                    Dim nds() As TreeNode = If(String.IsNullOrEmpty(Me.SelectedValue), Nothing, Me.Nodes.Find(Me.SelectedValue, True))
                    If (nds IsNot Nothing) AndAlso (nds.Length <> 0) Then
                        ' Only the first match is selected; a names list with duplicates would
                        ' produce several matches.
                        Me.SelectedNode = nds(0)
                    End If

                End If
            End Sub
            Public Sub InitializeList(ByVal pItem As ValroRo.ChildControl)
                Dim trNode As TreeNode
                Dim propInfs() As System.Reflection.PropertyInfo = Nothing
                Dim objectType As Type = Nothing

                ' Same steps as the SearchManager overload, with the current value taken from this
                ' ChildControl.
                Me._SelectedValue = pItem.ChildControlDisplayProperty
                'Object Property 
                If (pItem.c IsNot Nothing) Then
                    objectType = pItem.c.GetType()
                    propInfs = objectType.GetProperties(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
                    trNode = Me.CreateTreeNode(propInfs, pItem.ChildControlPropertyNames)
                    Me.Nodes.Add(trNode)
                    trNode.Expand()
                    Dim nds() As TreeNode = If(String.IsNullOrEmpty(Me.SelectedValue), Nothing, Me.Nodes.Find(Me.SelectedValue, True))
                    If (nds IsNot Nothing) AndAlso (nds.Length <> 0) Then
                        Me.SelectedNode = nds(0)
                    End If

                End If
            End Sub
            Public Sub InitializeList(ByVal pItem As GalveTor.Win.Forms.ObtaTra.ButtonPopUpEx)
                Dim trNode As TreeNode
                Dim propInfs() As System.Reflection.PropertyInfo = Nothing
                Dim objectType As Type = Nothing

                ' Same steps again, except that the current value comes from
                ' PopUpChildControlDisplayProperty and the tree is built only when
                ' PopUpChildControl is set.
                Me._SelectedValue = pItem.PopUpChildControlDisplayProperty
                'Object Property 
                If (pItem.PopUpChildControl IsNot Nothing) Then
                    objectType = pItem.PopUpChildControl.GetType()
                    propInfs = objectType.GetProperties(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
                    trNode = Me.CreateTreeNode(propInfs, pItem.ChildControlPropertyNames)
                    Me.Nodes.Add(trNode)
                    trNode.Expand()
                    Dim nds() As TreeNode = If(String.IsNullOrEmpty(Me.SelectedValue), Nothing, Me.Nodes.Find(Me.SelectedValue, True))
                    If (nds IsNot Nothing) AndAlso (nds.Length <> 0) Then
                        Me.SelectedNode = nds(0)
                    End If

                End If
            End Sub
            ''' <summary>
            ''' Builds one root node labelled InstancePublicProperty with one leaf per name in
            ''' pNodeList. A Nothing list yields a root with no children, which the click and Enter
            ''' checks then treat as a selectable leaf.
            ''' </summary>
            Private Function CreateTreeNode(ByVal pInfos() As System.Reflection.PropertyInfo, ByVal pNodeList As List(Of String)) As TreeNode
                Dim result As TreeNode = Nothing
                Dim propInfoArray() As TreeNode = Nothing
                Dim index As Integer = 0
                Dim propInfos As List(Of System.Reflection.PropertyInfo) = New List(Of System.Reflection.PropertyInfo)

                If (pNodeList Is Nothing) Then
                    result = New TreeNode("InstancePublicProperty")
                Else
                    ' Sizing to Count - 1 gives one slot per name; an empty list gives a
                    ' zero-length array and therefore a root with no children.
                    ReDim propInfoArray(pNodeList.Count - 1)
                    ' List.Sort reorders the list object it was given, so the names
                    ' {"Text","Code","Name"} appear as Code, Name, Text.
                    pNodeList.Sort()
                    For Each prop As String In pNodeList
                        propInfoArray(index) = New TreeNode(prop)
                        ' Name serves as the Find key that preselects the current value.
                        propInfoArray(index).Name = prop
                        index = index + 1
                    Next prop
                    result = New TreeNode("InstancePublicProperty", propInfoArray)
                End If
                Return result
            End Function

#End Region
        End Class

    End Class


End Namespace
