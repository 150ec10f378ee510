Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing.Design
Imports System.Windows.Forms.Design
Imports NUnit.Framework
Imports GalveTor.GsData.IxneLia
Imports GalveTor.Win.Forms.GSMultiRow
Imports GalveTor.Win.Forms.ObtaTra
Imports GalveTor.Win.Forms.ValroRo

''' <summary>
''' 001 の設計時エディタとデザイナを、フォームデザイナ（IDE）の代わりの最小のホストで動かすテストです。
''' エディタはプロパティの Editor 属性から、デザイナはコントロールの Designer 属性から取ります。
''' ドロップダウンではツリーのノードを左クリックし、そのノードの名前がプロパティに入ることを見ます。
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class DesignEditorsTest

    ''' <summary>
    ''' プロパティグリッドの代わり: 編集中のインスタンスを示し、エディタのコントロールをドロップダウンに
    ''' 表示して Pick と同じ名前のノードを左クリックします。ダイアログはそのまま表示します。
    ''' </summary>
    Private Class EditorHost
        Implements ITypeDescriptorContext, IWindowsFormsEditorService

        ''' <summary>
        ''' Edit reads the property from Instance and writes it back there. Pick is the node name to
        ''' click in the drop-down, or Nothing to close without choosing.
        ''' </summary>
        Public ReadOnly Property Instance As Object Implements ITypeDescriptorContext.Instance
        Public ReadOnly Property Pick As String
        ''' <summary>
        ''' Closed is set only by CloseDropDown, so it records whether the editor asked to close the
        ''' drop-down while the simulated click was being handled.
        ''' </summary>
        Public Property Closed As Boolean

        Public Sub New(pInstance As Object, pPick As String)
            Instance = pInstance
            Pick = pPick
        End Sub

        ''' <summary>属性で宣言されたエディタでプロパティを編集して書き戻し、エディタの編集スタイルを返します。</summary>
        Public Function Edit(propertyName As String) As UITypeEditorEditStyle
            ' The property and its editor are both found through TypeDescriptor, so the Editor
            ' attribute on the property decides which UITypeEditor runs. The property must declare
            ' one.
            Dim prop As PropertyDescriptor = TypeDescriptor.GetProperties(Instance)(propertyName)
            Dim editor As UITypeEditor = DirectCast(prop.GetEditor(GetType(UITypeEditor)), UITypeEditor)
            ' The host passes itself both as the type descriptor context and as the service
            ' provider. The editor therefore obtains the IWindowsFormsEditorService from
            ' GetService and calls DropDownControl or ShowDialog on this same object.
            Dim value As Object = editor.EditValue(Me, Me, prop.GetValue(Instance))
            ' For a read-only property the value returned by the editor is dropped, so only
            ' changes the editor made to the existing object remain.
            If Not prop.IsReadOnly Then prop.SetValue(Instance, value)
            ' The edit style is read after editing, so a test checks both what the editor did and
            ' whether it declares itself DropDown or Modal.
            Return editor.GetEditStyle(Me)
        End Function

        Public Function GetService(serviceType As Type) As Object Implements IServiceProvider.GetService
            ' Only the editor service is offered, and every other service request returns Nothing.
            Return If(serviceType Is GetType(IWindowsFormsEditorService), Me, Nothing)
        End Function

        Public Sub DropDownControl(control As Control) Implements IWindowsFormsEditorService.DropDownControl
            ' With no Pick the method returns at once, as if the user closed the drop-down without
            ' choosing, so the editor keeps the value it was given.
            If Pick Is Nothing Then Return ' 何も選ばずに閉じる
            ' The control is placed in a borderless form sized to it, so it has a window handle
            ' and a layout before it is clicked.
            Using dropDown As New Form With {.FormBorderStyle = FormBorderStyle.None, .ShowInTaskbar = False, .ClientSize = control.Size}
                dropDown.Controls.Add(control)
                dropDown.Show()
                ' The drop-down control must be a TreeView. Find searches every level and the
                ' first match is taken, so Pick must name an existing node.
                Dim tree As TreeView = DirectCast(control, TreeView)
                Dim node As TreeNode = tree.Nodes.Find(Pick, True)(0)
                ' 本物のドロップダウンは CloseDropDown まで待つ。ここではクリックの中で閉じる要求が来る
                node.EnsureVisible()
                ' DoEvents lets the form show and the tree lay out, so node.Bounds is valid before
                ' the click point is computed.
                Application.DoEvents()
                ' lParam packs the client point as y in the high 16 bits and x in the low 16 bits,
                ' and the 2-pixel offset puts the point inside the node. A node at Left 19 and Top
                ' 0 gives (2 << 16) Or 21 = 131093.
                Dim at As New IntPtr(((node.Bounds.Top + 2) << 16) Or (node.Bounds.Left + 2))
                ' The messages are WM_LBUTTONDOWN, with MK_LBUTTON in wParam, and WM_LBUTTONUP.
                ' They are delivered straight into the tree's WndProc, so the click is handled
                ' synchronously without a real mouse.
                SendMessage(tree, &H201, New IntPtr(1), at)
                SendMessage(tree, &H202, IntPtr.Zero, at)
                ' The control is removed before the Using block disposes the form, because
                ' disposing a form also disposes its child controls, and this control belongs to
                ' the editor.
                dropDown.Controls.Remove(control)
            End Using
        End Sub

        Public Sub CloseDropDown() Implements IWindowsFormsEditorService.CloseDropDown
            Closed = True
        End Sub

        ''' <summary>
        ''' Dialogs are really shown modally; the Application.Idle handler added in SetUp fills them
        ''' in and closes them.
        ''' </summary>
        Public Function ShowDialog(dialog As Form) As DialogResult Implements IWindowsFormsEditorService.ShowDialog
            Return dialog.ShowDialog()
        End Function

        ''' <summary>
        ''' Container and PropertyDescriptor stay Nothing, and OnComponentChanging always allows the
        ''' change.
        ''' </summary>
        Public ReadOnly Property Container As IContainer Implements ITypeDescriptorContext.Container
        Public ReadOnly Property PropertyDescriptor As PropertyDescriptor Implements ITypeDescriptorContext.PropertyDescriptor

        Public Function OnComponentChanging() As Boolean Implements ITypeDescriptorContext.OnComponentChanging
            Return True
        End Function

        Public Sub OnComponentChanged() Implements ITypeDescriptorContext.OnComponentChanged
        End Sub
    End Class

    ''' <summary>
    ''' フォームデザイナの代わり: パネルのサイトとなり、デザイナが求めるホスト（トランザクション）と
    ''' 変更通知のサービスを出し、通知された変更のメンバ名を残します。
    ''' </summary>
    Private Class DesignerHost
        Inherits ServiceContainer
        Implements ISite, IDesignerHost, IComponentChangeService

        ''' <summary>
        ''' Changed collects member names in notification order, keeping duplicates. Tests compare
        ''' it either as an exact list or ignoring order.
        ''' </summary>
        Public ReadOnly Changed As New List(Of String)
        ''' <summary>
        ''' Only the most recent transaction is kept, so a test can check whether the designer
        ''' committed it.
        ''' </summary>
        Public Property LastTransaction As Transaction
        Public ReadOnly Property Component As IComponent Implements ISite.Component
        Public Property Name As String Implements ISite.Name

        ''' <summary>
        ''' Both services are registered on this object before panel.Site is set. A designer created
        ''' afterwards therefore finds IDesignerHost and IComponentChangeService through the site's
        ''' GetService, which ServiceContainer supplies.
        ''' </summary>
        Public Sub New(panel As Control)
            Component = panel
            AddService(GetType(IDesignerHost), Me)
            AddService(GetType(IComponentChangeService), Me)
            ' Setting Site also makes the panel report DesignMode as True, because
            ' Control.DesignMode is read from its site.
            panel.Site = Me
        End Sub

        Public Function CreateTransaction(description As String) As DesignerTransaction Implements IDesignerHost.CreateTransaction
            ' Each call replaces the previously kept transaction.
            LastTransaction = New Transaction(description)
            Return LastTransaction
        End Function

        Public Sub OnComponentChanged(component As Object, member As MemberDescriptor, oldValue As Object, newValue As Object) Implements IComponentChangeService.OnComponentChanged
            ' Only the member's name is kept; the component and the old and new values are
            ' ignored.
            Changed.Add(member.Name)
        End Sub

        Public Sub OnComponentChanging(component As Object, member As MemberDescriptor) Implements IComponentChangeService.OnComponentChanging
        End Sub

        ''' <summary>
        ''' DesignMode is the only site or host property given a value. The others stay at their
        ''' defaults, and none of the declared events is ever raised by this class.
        ''' </summary>
        Public ReadOnly Property DesignMode As Boolean = True Implements ISite.DesignMode
        Public ReadOnly Property Container As IContainer Implements ISite.Container, IDesignerHost.Container
        Public ReadOnly Property InTransaction As Boolean Implements IDesignerHost.InTransaction
        Public ReadOnly Property Loading As Boolean Implements IDesignerHost.Loading
        Public ReadOnly Property RootComponent As IComponent Implements IDesignerHost.RootComponent
        Public ReadOnly Property RootComponentClassName As String Implements IDesignerHost.RootComponentClassName
        Public ReadOnly Property TransactionDescription As String Implements IDesignerHost.TransactionDescription
        Public Event Activated As EventHandler Implements IDesignerHost.Activated
        Public Event Deactivated As EventHandler Implements IDesignerHost.Deactivated
        Public Event LoadComplete As EventHandler Implements IDesignerHost.LoadComplete
        Public Event TransactionClosed As DesignerTransactionCloseEventHandler Implements IDesignerHost.TransactionClosed
        Public Event TransactionClosing As DesignerTransactionCloseEventHandler Implements IDesignerHost.TransactionClosing
        Public Event TransactionOpened As EventHandler Implements IDesignerHost.TransactionOpened
        Public Event TransactionOpening As EventHandler Implements IDesignerHost.TransactionOpening
        Public Event ComponentAdded As ComponentEventHandler Implements IComponentChangeService.ComponentAdded
        Public Event ComponentAdding As ComponentEventHandler Implements IComponentChangeService.ComponentAdding
        Public Event ComponentChanged As ComponentChangedEventHandler Implements IComponentChangeService.ComponentChanged
        Public Event ComponentChanging As ComponentChangingEventHandler Implements IComponentChangeService.ComponentChanging
        Public Event ComponentRemoved As ComponentEventHandler Implements IComponentChangeService.ComponentRemoved
        Public Event ComponentRemoving As ComponentEventHandler Implements IComponentChangeService.ComponentRemoving
        Public Event ComponentRename As ComponentRenameEventHandler Implements IComponentChangeService.ComponentRename

        Public Sub Activate() Implements IDesignerHost.Activate
        End Sub

        Public Sub DestroyComponent(component As IComponent) Implements IDesignerHost.DestroyComponent
        End Sub

        ''' <summary>
        ''' Creating components and looking up designers are not supported by this host, and both
        ''' return Nothing.
        ''' </summary>
        Public Function CreateComponent(componentClass As Type) As IComponent Implements IDesignerHost.CreateComponent
            Return Nothing
        End Function

        Public Function CreateComponent(componentClass As Type, name As String) As IComponent Implements IDesignerHost.CreateComponent
            Return Nothing
        End Function

        Public Function CreateTransaction() As DesignerTransaction Implements IDesignerHost.CreateTransaction
            ' The parameterless overload delegates to the named one, so LastTransaction is set in
            ' both cases.
            Return CreateTransaction(Nothing)
        End Function

        Public Function GetDesigner(component As IComponent) As IDesigner Implements IDesignerHost.GetDesigner
            Return Nothing
        End Function

        Public Function GetTypeOf(typeName As String) As Type Implements IDesignerHost.GetType
            ' Type names are resolved with Type.GetType alone, so only types found by that lookup
            ' are returned.
            Return Type.GetType(typeName)
        End Function
    End Class

    ''' <summary>ホストのトランザクション: 確定されたかどうかは DesignerTransaction.Committed で読みます。</summary>
    Private Class Transaction
        Inherits DesignerTransaction

        Public Sub New(description As String)
            MyBase.New(description)
        End Sub

        ''' <summary>
        ''' Commit and Cancel add no side effects here. The base DesignerTransaction.Commit still
        ''' sets Committed, which the verb test reads.
        ''' </summary>
        Protected Overrides Sub OnCommit()
        End Sub

        Protected Overrides Sub OnCancel()
        End Sub
    End Class

    <SetUp>
    Public Sub SetUp()
        ' The Idle handler is added for each test. A MyBorderDialog opened by an editor or a verb
        ' is then filled in as soon as the message loop inside its ShowDialog goes idle.
        AddHandler Application.Idle, AddressOf PickBorder
    End Sub

    <TearDown>
    Public Sub TearDown()
        ' Removing the handler keeps handlers from piling up across tests, since the event is
        ' shared by the whole application.
        RemoveHandler Application.Idle, AddressOf PickBorder
    End Sub

    ''' <summary>開いた罫線ダイアログで線種 Single の行を選び、「全辺」のパタンを押して OK で閉じます。</summary>
    Private Shared Sub PickBorder(sender As Object, e As EventArgs)
        ' ToList takes a snapshot, because clicking OK closes the dialog and changes
        ' Application.OpenForms while the loop is running. Only visible dialogs are handled.
        For Each dialog As MyBorderDialog In Application.OpenForms.OfType(Of MyBorderDialog)().Where(Function(f) f.Visible).ToList()
            ' Controls are looked up by name anywhere in the dialog, so these names must match the
            ' control names in MyBorderDialog.
            Dim lineTypes As DataGridView = DirectCast(dialog.Controls.Find("DataGridViewLineType", True)(0), DataGridView)
            ' Mono の DataGridView は表示の時に現在セルを先頭行へ戻すので、ダイアログが初めに選ぶ行を選び直す
            lineTypes.CurrentCell = lineTypes(0, 1)
            ' Pressing the second pattern button and then OK is what makes the border tests see
            ' Single on the top and left edges.
            DirectCast(dialog.Controls.Find("ButtonPattern2", True)(0), Button).PerformClick()
            DirectCast(dialog.Controls.Find("OK_Button", True)(0), Button).PerformClick()
        Next
    End Sub

    ''' <summary>属性のエディタで propertyName を編集し、ドロップダウンで pick を選んで閉じたことを確かめます。</summary>
    Private Shared Sub EditAndPick(instance As Object, propertyName As String, pick As String)
        Dim host As New EditorHost(instance, pick)
        ' Edit runs the editor and DropDownControl synchronously. By the time it returns, Closed
        ' and the written-back value can already be checked.
        Assert.That(host.Edit(propertyName), [Is].EqualTo(UITypeEditorEditStyle.DropDown))
        Assert.That(host.Closed, [Is].True, "葉ノードのクリックでドロップダウンが閉じる")
        ' The value is read back through the property descriptor, which confirms that the picked
        ' node's name reached the property and not only the editor's return value.
        Assert.That(TypeDescriptor.GetProperties(instance)(propertyName).GetValue(instance), [Is].EqualTo(pick))
    End Sub

    Private Shared Sub SendMessage(target As Control, msg As Integer, wParam As IntPtr, lParam As IntPtr)
        ' Control.WndProc is protected, so it is invoked by reflection on the target. Reading
        ' Handle first creates the window if it does not exist yet.
        Dim m As Message = Message.Create(target.Handle, msg, wParam, lParam)
        GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, New Object() {m})
    End Sub

    <Test>
    Public Sub ChildCellDisplayPropertyEditor_子セルのプロパティを選ぶ()
        ' The ChildCell link gets a text box cell as its child, so the editor has a cell whose
        ' property names it can list; "Name" is expected among the nodes.
        Dim link As New InputMan.ChildCell With {.ChildCell = New InputMan.GcTextBoxCellEx()}
        EditAndPick(link, "ChildCellDisplayProperty", "Name")
    End Sub

    <Test>
    Public Sub ChildControlDisplayPropertyEditor_子コントロールのプロパティを選ぶ()
        ' Each owner gets a TextBox as its child control, so the editor lists the TextBox's
        ' properties and "Text" can be clicked.
        EditAndPick(New ChildControl With {.c = New TextBox()}, "ChildControlDisplayProperty", "Text")
        EditAndPick(New SearchManager With {.ChildControl = New TextBox()}, "ChildControlDisplayProperty", "Text")
        EditAndPick(New ButtonPopUpEx With {.PopUpChildControl = New TextBox()}, "PopUpChildControlDisplayProperty", "Text")
    End Sub

    <Test>
    Public Sub LinkControlDisplayPropertyEditor_連携元コントロールのプロパティを選ぶ()
        EditAndPick(New LinkControl With {.d = New TextBox()}, "LinkControlDisplayProperty", "Text")
    End Sub

    <Test>
    Public Sub ControlValuePropertyNameEditor_コントロールの値のプロパティを選ぶ()
        EditAndPick(New FieldControlMappingCollectionItem With {.Control = New TextBox()}, "ControlValuePropertyName", "Text")
    End Sub

    <Test>
    Public Sub PropertyNameEditor_バインドするプロパティを選ぶ()
        EditAndPick(New ControlMappingCollectionItem With {.Control = New TextBox()}, "PropertyName", "Text")
    End Sub

    <Test>
    Public Sub PopupValueMember2Editor_ポップアップのサブ値のメンバを選ぶ()
        Dim cell As New PopupCellEx()
        ' The popup is a plain Form, whose properties, including Text, become the choices in the
        ' tree.
        cell.Popup = New Form()
        EditAndPick(cell, "PopupValueMember2", "Text")
    End Sub

    <Test>
    Public Sub PopupValueMember2Editor_ポップアップが未設定なら空の一覧を出し値はそのまま()
        Dim cell As New PopupCellEx()
        ' The editor is called directly with no Pick, so the drop-down returns at once. With no
        ' popup set, the value passed in ("Tag" here) must come back unchanged.
        Dim editor As UITypeEditor = DirectCast(TypeDescriptor.GetProperties(cell)("PopupValueMember2").GetEditor(GetType(UITypeEditor)), UITypeEditor)
        Dim host As New EditorHost(cell, Nothing)
        Assert.That(editor.EditValue(host, host, cell.PopupValueMember2), [Is].EqualTo("Tag"))
    End Sub

    <Test>
    Public Sub MyBorderEditor_ダイアログで選んだ罫線がパネルに入る()
        Using panel As New PanelMyBorderEx()
            ' No pick is needed because the Border editor is modal; the Idle handler fills in the
            ' dialog and presses OK inside ShowDialog.
            Assert.That(New EditorHost(panel, Nothing).Edit("Border"), [Is].EqualTo(UITypeEditorEditStyle.Modal))
            Assert.That(panel.Border.TopStyle, [Is].EqualTo(MyBorderStyleEnum.Single))
            Assert.That(panel.Border.LeftStyle, [Is].EqualTo(MyBorderStyleEnum.Single))
        End Using
    End Sub

    ''' <summary>PanelExBase そのもの（PanelExBaseDesigner を使う）はコンストラクタが派生先向けなので、派生して置きます。</summary>
    Private Class PlainPanel
        Inherits PanelExBase
    End Class

    ''' <summary>
    ''' Each case pairs a panel type with the designer class its Designer attribute should resolve
    ''' to, compared by type name only.
    ''' </summary>
    <TestCase(GetType(PlainPanel), "PanelExBaseDesigner")>
    <TestCase(GetType(PanelEx), "PanelExDesigner")>
    <TestCase(GetType(PanelMyBorderEx), "PanelMyBorderExDesigner")>
    Public Sub PanelExBaseDesigner_スマートタグでMarginとPaddingを設定する(panelType As Type, designerName As String)
        Using panel As Control = DirectCast(Activator.CreateInstance(panelType), Control)
            ' The host is built before the designer, so the panel already has a site with both
            ' services when Initialize runs.
            Dim host As New DesignerHost(panel)
            Using designer As IDesigner = TypeDescriptor.CreateDesigner(panel, GetType(IDesigner))
                Assert.That(designer.GetType().Name, [Is].EqualTo(designerName))
                designer.Initialize(panel)
                ' Only the first action list is used. Every property item on it is set by type
                ' (Padding 7, Color Green, Boolean True), and items of other types are left alone.
                Dim list As DesignerActionList = DirectCast(designer, ComponentDesigner).ActionLists(0)
                For Each item As DesignerActionPropertyItem In list.GetSortedActionItems().OfType(Of DesignerActionPropertyItem)()
                    ' The property is looked up on the action list itself, so the list's setters
                    ' must carry each value to the panel and report the change to the host.
                    Dim prop As PropertyDescriptor = TypeDescriptor.GetProperties(list)(item.MemberName)
                    Select Case prop.PropertyType
                        Case GetType(Padding) : prop.SetValue(list, New Padding(7))
                        Case GetType(Color) : prop.SetValue(list, Color.Green)
                        Case GetType(Boolean) : prop.SetValue(list, True)
                    End Select
                Next
            End Using
            ' The panel must implement IMyDesigner, whose design-time line colours and visibility
            ' the action list is expected to have set.
            Dim shown As IMyDesigner = DirectCast(panel, IMyDesigner)
            Assert.That({panel.Margin, panel.Padding}, [Is].EqualTo({New Padding(7), New Padding(7)}))
            Assert.That({shown.DesignTimeMarginLineColor, shown.DesignTimePaddingLineColor}, [Is].EqualTo({Color.Green, Color.Green}))
            Assert.That(shown.DesignTimeMarginAndPaddingLineVisible, [Is].True)
            ' EquivalentTo ignores order, so each of the five names must be reported exactly once,
            ' in any order.
            Assert.That(host.Changed, [Is].EquivalentTo({"DesignTimeMarginAndPaddingLineVisible", "Margin", "DesignTimeMarginLineColor", "Padding", "DesignTimePaddingLineColor"}))
        End Using
    End Sub

    <Test>
    Public Sub PanelMyBorderExDesigner_罫線の動詞でダイアログの罫線をパネルに入れる()
        Using panel As New PanelMyBorderEx()
            Dim host As New DesignerHost(panel)
            Using designer As IDesigner = TypeDescriptor.CreateDesigner(panel, GetType(IDesigner))
                designer.Initialize(panel)
                ' The designer must offer exactly one verb, and invoking it opens the border
                ' dialog, which the Idle handler fills in.
                Assert.That(designer.Verbs.Cast(Of DesignerVerb).Select(Function(v) v.Text), [Is].EqualTo({"罫線"}))
                designer.Verbs(0).Invoke()
            End Using
            Assert.That(panel.Border.TopStyle, [Is].EqualTo(MyBorderStyleEnum.Single))
            ' Exactly one Border change notification is expected, and the change must be made
            ' inside a transaction that the designer committed.
            Assert.That(host.Changed, [Is].EqualTo({"Border"}))
            Assert.That(host.LastTransaction.Committed, [Is].True)
        End Using
    End Sub

End Class
