' Design-time drop-down editors that let a property grid user pick the name of a public instance
' property from the control held by a mapping item. EditValue gets IWindowsFormsEditorService,
' builds a nested TreeView, fills it by reflection from the item's Control, subscribes to its
' NodeMouseClick, and blocks in DropDownControl until the drop-down closes. It then takes the
' tree's SelectedValue as the new value. The service is kept in a field so the click handler,
' which runs during DropDownControl, can close the drop-down when a leaf is left-clicked.
' ControlValuePropertyNameEditor edits ControlValuePropertyName of a
' FieldControlMappingCollectionItem; PropertyNameEditor does the same for PropertyName of a
' ControlMappingCollectionItem.
Option Explicit On
Option Strict On

Imports System
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing
Imports System.Drawing.Design
Imports System.Windows.Forms
Imports System.Windows.Forms.Design
Imports System.Reflection

Imports GalveTor.GsData.IxneLia
Imports GalveTor.Share


Namespace Drawing.Design

    ''' <summary>
    ''' ユーザーインターフェイスタイプエディタ基幹クラス
    ''' </summary>
    Public Class ControlValuePropertyNameEditor
        Inherits UITypeEditor
        Implements IDisposable

#Region " Private Field "

        ''' <summary>
        ''' Set on each EditValue call and read by the NodeMouseClick handler; it keeps the last
        ''' service after the edit ends.
        ''' </summary>
        Private WindowsFormsEditorService As IWindowsFormsEditorService = Nothing

#End Region

#Region " Property "

        ''' <summary>
        ''' ドロップダウンコントロールのリサイズ許可
        ''' </summary>
        Public Overrides ReadOnly Property IsDropDownResizable() As Boolean
            Get
                ' Lets the user resize the drop-down with a grip, beyond the tree's starting 200 x
                ' 250 size.
                Return True
            End Get
        End Property

#End Region

#Region " Method "

        ''' <summary>
        ''' スタイルの取得
        ''' </summary>
        ''' <param name="context">システム内のコンテキスト情報を提供する System.ComponentModel.ITypeDescriptorContext インターフェイス</param>
        ''' <returns>UITypeEditorEditStyle</returns>
        Public Overrides Function GetEditStyle(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.Drawing.Design.UITypeEditorEditStyle
            '結果を返す
            Return UITypeEditorEditStyle.DropDown
        End Function

        ''' <summary>
        ''' 値を編集するユーザー インターフェイス (UI) を使用して値を編集します。
        ''' </summary>
        ''' <param name="context">システム内のコンテキスト情報を提供する System.ComponentModel.ITypeDescriptorContext インターフェイス</param>
        ''' <param name="provider">このエディタがそのユーザー インターフェイス (UI) を作成する際に使用するサービス</param>
        ''' <param name="value">編集する値</param>
        ''' <returns>Object</returns>
        Public Overrides Function EditValue(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal provider As System.IServiceProvider, ByVal value As Object) As Object

            ' IWindowsFormsEditorService を取得する
            WindowsFormsEditorService = CType(provider.GetService(GetType(IWindowsFormsEditorService)), IWindowsFormsEditorService)

            ' When the provider offers no editor service, no tree is shown and the incoming value
            ' passes through unchanged.
            If WindowsFormsEditorService IsNot Nothing Then

                Dim oEditor As New ControlValuePropertyNameUIEditor
                With oEditor
                    '初期化
                    Dim oItem As GsData.IxneLia.FieldControlMappingCollectionItem = Nothing
                    ' The editor expects to edit a property of FieldControlMappingCollectionItem;
                    ' any other instance type makes this CType throw InvalidCastException.
                    oItem = CType(context.Instance, GsData.IxneLia.FieldControlMappingCollectionItem)
                    ' Filling the tree also preselects the node that matches the item's current
                    ' ControlValuePropertyName, so the drop-down opens on the current choice.
                    .InitializeList(oItem)

                    'クリックイベントを登録する
                    RemoveHandler .NodeMouseClick, AddressOf ControlValuePropertyNameUIEditor_NodeMouseClick
                    ' Removing the handler first keeps a single subscription, so one click cannot
                    ' call CloseDropDown twice through this editor.
                    AddHandler .NodeMouseClick, AddressOf ControlValuePropertyNameUIEditor_NodeMouseClick

                    'ドロップダウンする
                    WindowsFormsEditorService.DropDownControl(CType(oEditor, Control))

                    '選択された値を取得する
                    If Not String.IsNullOrEmpty(.SelectedValue) Then
                        ' An empty SelectedValue keeps the original value; because the tree starts
                        ' from the item's current name, closing without choosing returns that
                        ' name.
                        value = .SelectedValue
                    End If
                End With
                ' The tree is created for each edit and disposed after its value has been read.
                ' UITypeEditor.EditValue, called next, returns the value it is given.
                oEditor.Dispose()

            End If

            '結果を返す
            Return MyBase.EditValue(context, provider, value)
        End Function
        ''' <summary>
        ''' Closes the drop-down only on a left click on a leaf, which is a property node. Clicking
        ''' the "InstancePublicProperty" root, which has children, leaves the drop-down open for
        ''' expanding and collapsing.
        ''' </summary>
        Private Sub ControlValuePropertyNameUIEditor_NodeMouseClick(sender As Object, e As System.Windows.Forms.TreeNodeMouseClickEventArgs)

            If WindowsFormsEditorService IsNot Nothing Then
                If e.Button = System.Windows.Forms.MouseButtons.Left AndAlso e.Node IsNot Nothing AndAlso e.Node.Nodes.Count = 0 Then
                    WindowsFormsEditorService.CloseDropDown()
                End If
            End If
        End Sub

#End Region

#Region " Dispose "

        ''' <summary>
        ''' 破棄処理（派生先にて実装）
        ''' </summary>
        ''' <param name="disposing">破棄中なのかどうか</param>
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            ' No resources are held, so disposing only marks the flag; derived classes add their
            ' release code in this branch.
            If Not Me.disposedValue Then
                '派生先にて、解放処理を実装する
            End If
            Me.disposedValue = True
        End Sub

        ''' <summary>
        ''' 破棄処理（TreeViewは破棄しない）
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
            '例外が発生する可能性がある終了処理を行う場合、Finalize メソッドにコードを追加します
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
        ''' <summary>
        ''' Becomes True on the first Dispose; later calls just set it again.
        ''' </summary>
        Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

#End Region

#Region " TreeView "
        ''' <summary>
        ''' ユーザーインターフェイスエディタ
        ''' </summary>
        Friend Class ControlValuePropertyNameUIEditor
            Inherits TreeView

#Region " Private Field "

            ''' <summary>
            ''' Starts as the item's current name in InitializeList and changes only when a leaf is
            ''' chosen by left click or Enter.
            ''' </summary>
            Private _SelectedValue As String = String.Empty

#End Region

#Region " Constructor "

            Public Sub New()
                MyBase.New()

                With Me
                    ' The control is borderless so it sits inside the grid's drop-down frame; 200
                    ' x 250 is the size before any user resize.
                    .BorderStyle = Windows.Forms.BorderStyle.None
                    .Size = New Size(200, 250)
                End With
            End Sub

#End Region

#Region " Property "
            ''' <summary>
            ''' 選択されたノード値
            ''' </summary>
            Public ReadOnly Property SelectedValue() As String
                Get
                    Return Me._SelectedValue
                End Get
            End Property

#End Region

#Region " Method "

            Protected Overrides Sub OnNodeMouseClick(e As System.Windows.Forms.TreeNodeMouseClickEventArgs)
                ' The base call raises NodeMouseClick, so the outer editor's close handler runs
                ' before the value is stored; both happen within the same click.
                MyBase.OnNodeMouseClick(e)

                ' Uses the same leaf test as the outer handler, so the value stored is the node
                ' whose click closes the drop-down.
                If e.Button = System.Windows.Forms.MouseButtons.Left _
                        AndAlso e.Node IsNot Nothing AndAlso e.Node.Nodes.Count = 0 Then
                    Me._SelectedValue = e.Node.Text
                End If
            End Sub
            Protected Overrides Sub OnPreviewKeyDown(e As System.Windows.Forms.PreviewKeyDownEventArgs)
                MyBase.OnPreviewKeyDown(e)

                ' Enter on a selected leaf records its text just as a click does; this method does
                ' not close the drop-down itself.
                If e.KeyCode = Keys.Enter AndAlso Me.SelectedNode IsNot Nothing AndAlso Me.SelectedNode.Nodes.Count = 0 Then
                    Me._SelectedValue = Me.SelectedNode.Text
                End If
            End Sub

            ''' <summary>
            ''' ツリーの初期化
            ''' </summary>
            ''' <param name="pMappingItem">ユーザーコントロールマッピングコレクションアイテム</param>
            Public Sub InitializeList(pMappingItem As FieldControlMappingCollectionItem)

                Dim oNode As TreeNode = Nothing
                Dim oType As Type = Nothing
                Dim oInfos() As PropertyInfo = Nothing

                ' A null item throws before any state changes.
                If pMappingItem Is Nothing Then
                    Throw New ArgumentNullException("引数をNullとすることはできません。")
                End If

                '値を設定
                Me._SelectedValue = pMappingItem.ControlValuePropertyName

                ' With no Control assigned the tree stays empty, and SelectedValue remains the
                ' item's current name.
                If pMappingItem.Control IsNot Nothing Then
                    '初期化
                    oType = pMappingItem.Control.GetType

                    'プロパティの取得
                    oInfos = oType.GetProperties(BindingFlags.Instance Or BindingFlags.Public)

                    'ツリー構成の作成
                    oNode = Me.CreateTreeNode(oInfos)

                    '構成の追加と展開
                    Me.Nodes.Add(oNode)
                    ' Expanding the root shows every property name at once.
                    oNode.Expand()

                    '選択ノードの検索
                    Dim nodes() As TreeNode = Nothing
                    If Not String.IsNullOrEmpty(Me.SelectedValue) Then
                        ' Find matches each node's Name, which CreateTreeNode sets to the property
                        ' name, and True searches below the root; the search is skipped when there
                        ' is no current name.
                        nodes = Me.Nodes.Find(Me.SelectedValue, True)
                    End If

                    If nodes IsNot Nothing AndAlso 0 < nodes.Length Then
                        ' If several nodes match, the first one found is selected; no match leaves
                        ' nothing selected.
                        Me.SelectedNode = nodes(0)
                    End If
                End If
            End Sub

            ''' <summary>
            ''' Builds one leaf per PropertyInfo, whose label and Name are both the property name,
            ''' sorts them with ShareMethods.CompareByTreeNodeName, and places them under a single
            ''' root labelled "InstancePublicProperty".
            ''' </summary>
            Private Function CreateTreeNode(pInfos() As PropertyInfo) As TreeNode

                ' The bound pInfos.Length - 1 gives exactly one slot per property. With zero
                ' properties the array is empty, and the root then becomes a leaf that a click
                ' would select.
                Dim oChildNodes As TreeNode()
                Dim oRootNode As TreeNode = Nothing
                Dim c As Integer = 0

                '構成数を設定
                oChildNodes = New TreeNode(pInfos.Length - 1) {}

                'ノード生成
                For Each oItem As PropertyInfo In pInfos
                    oChildNodes(c) = New TreeNode(oItem.Name)
                    ' Name is set as well as the text because Nodes.Find in InitializeList
                    ' searches by Name.
                    oChildNodes(c).Name = oItem.Name
                    c += 1
                Next
                'ソート
                Array.Sort(Of TreeNode)(oChildNodes, AddressOf ShareMethods.CompareByTreeNodeName)

                'ルートノード設定
                oRootNode = New TreeNode("InstancePublicProperty", oChildNodes)

                '結果を返す
                Return oRootNode
            End Function

#End Region

        End Class

#End Region

    End Class

    ''' <summary>
    ''' ユーザーインターフェイスタイプエディタ基幹クラス
    ''' </summary>
    Public Class PropertyNameEditor
        Inherits UITypeEditor
        Implements IDisposable

#Region " Private Field "
        ''' <summary>
        ''' Plays the same role as in ControlValuePropertyNameEditor: EditValue writes it, and
        ''' PropertyNameUIEditor_NodeMouseClick reads it to close the drop-down.
        ''' </summary>
        Private WindowsFormsEditorService As IWindowsFormsEditorService = Nothing
#End Region

#Region " Property "

        ''' <summary>
        ''' ドロップダウンのリサイズ許可
        ''' </summary>
        Public Overrides ReadOnly Property IsDropDownResizable() As Boolean
            Get
                Return True
            End Get
        End Property

#End Region

#Region " Method "

        ''' <summary>
        ''' スタイル取得
        ''' </summary>
        ''' <param name="context">システム内のコンテキスト情報を提供する System.ComponentModel.ITypeDescriptorContext インターフェイス</param>
        ''' <returns>UITypeEditorEditStyle</returns>
        Public Overrides Function GetEditStyle(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.Drawing.Design.UITypeEditorEditStyle
            '結果を返す
            Return UITypeEditorEditStyle.DropDown
        End Function

        ''' <summary>
        ''' 値を編集するユーザー インターフェイス (UI) を使用して値を編集します。
        ''' </summary>
        ''' <param name="context">システム内のコンテキスト情報を提供する System.ComponentModel.ITypeDescriptorContext インターフェイス</param>
        ''' <param name="provider">このエディタがそのユーザー インターフェイス (UI) を作成する際に使用するサービス</param>
        ''' <param name="value">編集する値</param>
        ''' <returns>Object</returns>
        Public Overrides Function EditValue(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal provider As System.IServiceProvider, ByVal value As Object) As Object

            ' IWindowsFormsEditorService を取得する
            WindowsFormsEditorService = CType(provider.GetService(GetType(IWindowsFormsEditorService)), IWindowsFormsEditorService)

            If WindowsFormsEditorService IsNot Nothing Then

                Dim oEditor As New PropertyNameUIEditor
                With oEditor
                    '初期化
                    Dim oItem As GsData.IxneLia.ControlMappingCollectionItem = Nothing
                    ' Expects a ControlMappingCollectionItem as the edited instance; any other
                    ' type makes this cast throw.
                    oItem = CType(context.Instance, GsData.IxneLia.ControlMappingCollectionItem)
                    ' Preselects the node matching the item's current PropertyName.
                    .InitializeList(oItem)

                    'クリックイベントを登録する
                    RemoveHandler .NodeMouseClick, AddressOf PropertyNameUIEditor_NodeMouseClick
                    AddHandler .NodeMouseClick, AddressOf PropertyNameUIEditor_NodeMouseClick

                    'ドロップダウンする
                    WindowsFormsEditorService.DropDownControl(CType(oEditor, Control))

                    '選択された値を取得する
                    If Not String.IsNullOrEmpty(.SelectedValue) Then
                        ' When nothing is stored the value stays unchanged, and
                        ' UITypeEditor.EditValue hands back whatever is here.
                        value = .SelectedValue
                    End If
                End With
                ' Disposed for each edit after SelectedValue has been read.
                oEditor.Dispose()

            End If

            '結果を返す
            Return MyBase.EditValue(context, provider, value)
        End Function
        ''' <summary>
        ''' Only a left click on a leaf property node ends the drop-down; the root node and other
        ''' mouse buttons do not.
        ''' </summary>
        Private Sub PropertyNameUIEditor_NodeMouseClick(sender As Object, e As System.Windows.Forms.TreeNodeMouseClickEventArgs)

            If WindowsFormsEditorService IsNot Nothing Then
                If e.Button = System.Windows.Forms.MouseButtons.Left AndAlso e.Node IsNot Nothing AndAlso e.Node.Nodes.Count = 0 Then
                    WindowsFormsEditorService.CloseDropDown()
                End If
            End If
        End Sub

#End Region

#Region " Dispose "

        ''' <summary>
        ''' 破棄処理（派生先にて実装）
        ''' </summary>
        ''' <param name="disposing">破棄中なのかどうか</param>
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            ' Only records disposal; derived classes release their resources here.
            If Not Me.disposedValue Then
                '派生先にて、解放処理を実装する
            End If
            Me.disposedValue = True
        End Sub

        ''' <summary>
        ''' 破棄処理（TreeViewは破棄しない）
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
            '例外が発生する可能性がある終了処理を行う場合、Finalize メソッドにコードを追加します
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
        Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

#End Region

#Region " TreeView "
        ''' <summary>
        ''' ユーザーインターフェイスエディタ
        ''' </summary>
        Friend Class PropertyNameUIEditor
            Inherits TreeView

#Region " Private Field "

            ''' <summary>
            ''' Seeded from PropertyName in InitializeList and overwritten only when a leaf is
            ''' chosen.
            ''' </summary>
            Private _SelectedValue As String = String.Empty

#End Region

#Region " Constructor "

            Public Sub New()
                MyBase.New()

                With Me
                    .BorderStyle = Windows.Forms.BorderStyle.None
                    .Size = New Size(200, 250)
                End With
            End Sub

#End Region

#Region " Property "
            ''' <summary>
            ''' 選択されたノード値
            ''' </summary>
            Public ReadOnly Property SelectedValue() As String
                Get
                    Return Me._SelectedValue
                End Get
            End Property

#End Region

#Region " Method "

            Protected Overrides Sub OnNodeMouseClick(e As System.Windows.Forms.TreeNodeMouseClickEventArgs)
                ' Raises NodeMouseClick, and with it the outer close handler, before the chosen
                ' text is stored.
                MyBase.OnNodeMouseClick(e)

                If e.Button = System.Windows.Forms.MouseButtons.Left _
                        AndAlso e.Node IsNot Nothing AndAlso e.Node.Nodes.Count = 0 Then
                    Me._SelectedValue = e.Node.Text
                End If
            End Sub
            Protected Overrides Sub OnPreviewKeyDown(e As System.Windows.Forms.PreviewKeyDownEventArgs)
                MyBase.OnPreviewKeyDown(e)

                ' Enter stores the selected leaf's text without closing the drop-down itself.
                If e.KeyCode = Keys.Enter AndAlso Me.SelectedNode IsNot Nothing AndAlso Me.SelectedNode.Nodes.Count = 0 Then
                    Me._SelectedValue = Me.SelectedNode.Text
                End If
            End Sub

            ''' <summary>
            ''' ツリーの初期化
            ''' </summary>
            ''' <param name="pMappingItem">ユーザーコントロールマッピングコレクションアイテム</param>
            Public Sub InitializeList(pMappingItem As ControlMappingCollectionItem)

                Dim oNode As TreeNode = Nothing
                Dim oType As Type = Nothing
                Dim oInfos() As PropertyInfo = Nothing

                If pMappingItem Is Nothing Then
                    Throw New ArgumentNullException("引数をNullとすることはできません。")
                End If

                '値を設定
                Me._SelectedValue = pMappingItem.PropertyName

                ' Without a Control the tree is empty, and the current PropertyName remains the
                ' result.
                If pMappingItem.Control IsNot Nothing Then
                    '初期化
                    oType = pMappingItem.Control.GetType

                    'プロパティの取得
                    oInfos = oType.GetProperties(BindingFlags.Instance Or BindingFlags.Public)

                    'ツリー構成の作成
                    oNode = Me.CreateTreeNode(oInfos)

                    '構成の追加と展開
                    Me.Nodes.Add(oNode)
                    oNode.Expand()

                    '選択ノードの検索
                    Dim nodes() As TreeNode = Nothing
                    If Not String.IsNullOrEmpty(Me.SelectedValue) Then
                        ' Matches on node Name, searching every level of the tree.
                        nodes = Me.Nodes.Find(Me.SelectedValue, True)
                    End If

                    If nodes IsNot Nothing AndAlso 0 < nodes.Length Then
                        Me.SelectedNode = nodes(0)
                    End If
                End If
            End Sub

            ''' <summary>
            ''' Built the same way as the other editor's tree: sorted leaves, one per public
            ''' instance property, under an "InstancePublicProperty" root.
            ''' </summary>
            Private Function CreateTreeNode(pInfos() As PropertyInfo) As TreeNode

                Dim oChildNodes As TreeNode()
                Dim oRootNode As TreeNode = Nothing
                Dim c As Integer = 0

                '構成数を設定
                oChildNodes = New TreeNode(pInfos.Length - 1) {}

                'ノード生成
                For Each oItem As PropertyInfo In pInfos
                    oChildNodes(c) = New TreeNode(oItem.Name)
                    ' Name must equal the property name for the Nodes.Find lookup to preselect
                    ' this node.
                    oChildNodes(c).Name = oItem.Name
                    c += 1
                Next

                'ソート
                Array.Sort(Of TreeNode)(oChildNodes, AddressOf ShareMethods.CompareByTreeNodeName)

                'ルートノード設定
                oRootNode = New TreeNode("InstancePublicProperty", oChildNodes)

                '結果を返す
                Return oRootNode
            End Function

#End Region

        End Class

#End Region

    End Class
End Namespace
