' Provides design-time support for two panel controls. After the host calls Initialize, each
' designer fetches the component-change, selection and behavior services and registers an Adorner
' that holds one glyph. The glyph paints a dashed AppWorkspace frame over the control when the
' control shows no border of its own. The glyph listens to ComponentChanged and invalidates its
' adorner only when the related control's border property (MyBorderStyle or Border) changes, so
' the frame appears or disappears right after an edit. PanelMyBorderExDesigner also offers a
' designer verb that edits Border through a dialog inside a transaction, and that edit in turn
' repaints its glyph.
Imports System.ComponentModel.Design
Imports System.ComponentModel
Imports System.Security.Permissions
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.Design.Behavior


Namespace Win.Forms.Design

#Region "PanelEx用のDesigner"
    ''' <summary>
    ''' Both designers carry a FullTrust demand, so every caller must hold full trust before the
    ''' designer is used.
    ''' </summary>
    <PermissionSet(SecurityAction.Demand, Name:="FullTrust")> _
    Friend Class PanelExDesigner
        Inherits PanelExBaseDesigner

#Region "プロパティ、フィールド"
        ''' <summary>
        ''' Owned by this designer: it is created in InitializeMyBorderStyleNoneAdorner and removed
        ''' from the BehaviorService in Dispose.
        ''' </summary>
        Private MyBorderStyleNoneAdorner As Adorner = Nothing
        ''' <summary>
        ''' These are filled in by InitializeServices and handed on to the glyph.
        ''' BehaviorManageService must be non-null for the adorner to be registered at all.
        ''' </summary>
        Private ComponentChangeService As IComponentChangeService = Nothing
        Private SelectionService As ISelectionService = Nothing
        Private BehaviorManageService As BehaviorService = Nothing
#End Region

#Region "定数"
#End Region

#Region "コンストラクタ"
        Sub New()
            MyBase.New(False)
        End Sub
#End Region

#Region "メソッド"
        ''' <summary>
        ''' コンポーネントの初期化
        ''' </summary>
        ''' <remarks></remarks>
        Public Overrides Sub InitializeNewComponent(ByVal defaultValues As System.Collections.IDictionary)
            MyBase.InitializeNewComponent(defaultValues)
        End Sub

        Public Overrides Sub Initialize(ByVal component As System.ComponentModel.IComponent)
            ' Base initialization runs first so that Component and GetService are usable. The
            ' services are then fetched before the adorner is built, because
            ' InitializeMyBorderStyleNoneAdorner reads all three service fields.
            MyBase.Initialize(component)
            InitializeServices()
            InitializeMyBorderStyleNoneAdorner()
        End Sub

        Private Sub InitializeServices()
            Try
                ' TryCast leaves a field as Nothing when the host does not provide that service,
                ' instead of throwing.
                ComponentChangeService = TryCast([GetService](GetType(IComponentChangeService)), IComponentChangeService)
                SelectionService = TryCast([GetService](GetType(ISelectionService)), ISelectionService)
                BehaviorManageService = TryCast(Me.GetService(GetType(BehaviorService)), BehaviorService)
            Catch ex As Exception
                Dim msg As String = "サービスの初期化に失敗しました。"
            End Try
        End Sub


        Private Sub InitializeMyBorderStyleNoneAdorner()
            Try
                ' The field is assigned before Adorners.Add so that Dispose can find it. If
                ' BehaviorManageService is Nothing, Add throws, the catch ends the method and no
                ' glyph is shown.
                MyBorderStyleNoneAdorner = New Adorner()
                BehaviorManageService.Adorners.Add(MyBorderStyleNoneAdorner)
                ' The glyph receives this adorner so it can invalidate just this adorner when the
                ' border style changes.
                MyBorderStyleNoneAdorner.Glyphs.Add(New MyBorderStyleNoneGlyph(BehaviorManageService, ComponentChangeService, SelectionService, Me, MyBorderStyleNoneAdorner))
            Catch ex As Exception
                Dim msg As String = "MyBorderStyleNoneAdornerの初期化に失敗しました。"
            End Try
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                ' Both checks cover the case where initialization stopped early. Removing the
                ' adorner stops the BehaviorService from painting the glyph after the designer is
                ' gone.
                If Not BehaviorManageService Is Nothing AndAlso Not MyBorderStyleNoneAdorner Is Nothing Then
                    BehaviorManageService.Adorners.Remove(MyBorderStyleNoneAdorner)
                End If
            End If

            MyBase.Dispose(disposing)
        End Sub

#End Region

#Region "イベント"
#End Region

#Region "MyBorderStyleNoneGlyph"
        ''' <summary>
        ''' 境界線なし枠の表示クラス
        ''' </summary>
        ''' <remarks></remarks>
        Friend Class MyBorderStyleNoneGlyph
            Inherits Glyph

#Region "プロパティ、フィールド"
            Private ComponentChangeService As IComponentChangeService = Nothing
            Private SelectionService As ISelectionService = Nothing
            Private BehaviorManageService As BehaviorService = Nothing
            ''' <summary>
            ''' RelatedDesigner supplies the component. RelatedControl is that component seen as a
            ''' Control, or Nothing if it is not one.
            ''' </summary>
            Private RelatedDesigner As IDesigner = Nothing
            Private MyBorderStyleNoneAdorner As Adorner = Nothing
            Private RelatedControl As Windows.Forms.Control = Nothing
#End Region

#Region "コンストラクタ"
            Sub New(ByVal behaviorService As BehaviorService, ByVal changeService As IComponentChangeService, ByVal selectionService As ISelectionService, ByVal relatedDesigner As IDesigner, ByVal myBorderStyleNoneAdorner As Adorner)
                ' No Behavior is passed, so the glyph handles no mouse input. Together with
                ' GetHitTest returning Nothing, this leaves clicks to normal selection handling.
                MyBase.New(Nothing)
                Me.BehaviorManageService = behaviorService
                Me.ComponentChangeService = changeService
                Me.SelectionService = selectionService
                Me.RelatedDesigner = relatedDesigner
                Me.MyBorderStyleNoneAdorner = myBorderStyleNoneAdorner

                Me.RelatedControl = TryCast(Me.RelatedDesigner.Component, Windows.Forms.Control)

                ' Removing before adding keeps this glyph instance subscribed at most once, since
                ' delegates built from the same instance method compare equal.
                RemoveHandler Me.ComponentChangeService.ComponentChanged, AddressOf Me.ChangeService_ComponentChanged

                AddHandler Me.ComponentChangeService.ComponentChanged, AddressOf Me.ChangeService_ComponentChanged

                ' When the component is disposed, the lambda unsubscribes so the change service
                ' stops calling this glyph. The new AddressOf delegate matches the one added
                ' above.
                AddHandler Me.RelatedDesigner.Component.Disposed, Sub() RemoveHandler Me.ComponentChangeService.ComponentChanged, AddressOf Me.ChangeService_ComponentChanged

            End Sub
#End Region

#Region "メソッド"
#End Region

#Region "プロパティ"
            ''' <summary>
            ''' 境界線なし枠の位置・大きさ
            ''' </summary>
            ''' <remarks></remarks>
            Public Overrides ReadOnly Property Bounds() As System.Drawing.Rectangle
                Get
                    Dim target As Windows.Forms.Control = Me.RelatedControl
                    ' The rectangle is recomputed on every call, so the frame follows moves and
                    ' resizes. ControlRectInAdornerWindow maps the control's rectangle into
                    ' adorner-window coordinates.
                    Dim mainRect As Rectangle = Me.BehaviorManageService.ControlRectInAdornerWindow(target)
                    Return New System.Drawing.Rectangle(mainRect.Left, mainRect.Top, mainRect.Width, mainRect.Height)
                End Get
            End Property

            ''' <summary>
            ''' 境界線の種類を取得します。
            ''' </summary>
            ''' <remarks></remarks>
            Public ReadOnly Property MyBorderStyle() As GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum
                Get
                    Dim AsMyBorderControl As GalveTor.Win.Forms.ObtaTra.IMyBorderStyle = TryCast(Me.RelatedControl, GalveTor.Win.Forms.ObtaTra.IMyBorderStyle)
                    ' A control that does not implement IMyBorderStyle is treated as borderless,
                    ' so Paint still draws the dashed frame for it.
                    If AsMyBorderControl Is Nothing Then
                        Return GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.None
                    Else
                        Return AsMyBorderControl.MyBorderStyle
                    End If
                End Get
            End Property
#End Region

#Region "イベント"
            Private Sub ChangeService_ComponentChanged(ByVal sender As Object, ByVal e As ComponentChangedEventArgs)
                ' Skips changes to other components, whole-component changes that carry no Member,
                ' and other properties. Only a MyBorderStyle edit on this control repaints the
                ' adorner.
                If Object.ReferenceEquals(e.Component, RelatedControl) AndAlso e.Member IsNot Nothing AndAlso e.Member.Name = "MyBorderStyle" Then
                    MyBorderStyleNoneAdorner.Invalidate()
                End If
            End Sub

            Public Overrides Sub Paint(ByVal pe As System.Windows.Forms.PaintEventArgs)
                ' Only a control whose style is None gets the dashed design-time frame. Styles
                ' such as Single draw their own lines, so nothing is added for them.
                If Me.MyBorderStyle = GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.None Then
                    ControlPaint.DrawBorder(pe.Graphics, Bounds, SystemColors.AppWorkspace, ButtonBorderStyle.Dashed)
                End If
            End Sub
#End Region

#Region "GetHitTest"
            Public Overrides Function GetHitTest(ByVal p As System.Drawing.Point) As System.Windows.Forms.Cursor
                ' Returning Nothing means the glyph claims no point, leaving the cursor and hit
                ' testing to the control underneath and to other glyphs.
                Return Nothing
            End Function
#End Region

        End Class
#End Region

    End Class
#End Region

#Region "PanelMyBorderEx用のDesigner"
    <PermissionSet(SecurityAction.Demand, Name:="FullTrust")> _
   Friend Class PanelMyBorderExDesigner
        Inherits PanelExBaseDesigner

#Region "プロパティ、フィールド"
        ''' <summary>
        ''' These fields play the same roles as in PanelExDesigner, but serve BorderNoneGlyph and
        ''' the IBorder-based Border property.
        ''' </summary>
        Private BorderNoneAdorner As Adorner = Nothing
        Private ComponentChangeService As IComponentChangeService = Nothing
        Private SelectionService As ISelectionService = Nothing
        Private BehaviorManageService As BehaviorService = Nothing
#End Region

#Region "定数"
#End Region

#Region "コンストラクタ"
        Sub New()
            MyBase.New(False)
        End Sub
#End Region

#Region "メソッド"
        ''' <summary>
        ''' コンポーネントの初期化
        ''' </summary>
        ''' <remarks></remarks>
        Public Overrides Sub InitializeNewComponent(ByVal defaultValues As System.Collections.IDictionary)
            MyBase.InitializeNewComponent(defaultValues)
        End Sub

        Public Overrides Sub Initialize(ByVal component As System.ComponentModel.IComponent)
            ' Same order as PanelExDesigner.Initialize: the base first, then the services, then
            ' the adorner that depends on them.
            MyBase.Initialize(component)
            InitializeServices()
            InitializeBorderNoneAdorner()
        End Sub

        Private Sub InitializeServices()
            Try
                ComponentChangeService = TryCast([GetService](GetType(IComponentChangeService)), IComponentChangeService)
                SelectionService = TryCast([GetService](GetType(ISelectionService)), ISelectionService)
                BehaviorManageService = TryCast(Me.GetService(GetType(BehaviorService)), BehaviorService)
            Catch ex As Exception
                Dim msg As String = "サービスの初期化に失敗しました。"
            End Try
        End Sub

        Private Sub InitializeBorderNoneAdorner()
            Try
                BorderNoneAdorner = New Adorner()
                ' If the behavior service is missing, Add throws and no BorderNoneGlyph is
                ' registered. Dispose then skips removal because BehaviorManageService is Nothing.
                BehaviorManageService.Adorners.Add(BorderNoneAdorner)
                BorderNoneAdorner.Glyphs.Add(New BorderNoneGlyph(BehaviorManageService, ComponentChangeService, SelectionService, Me, BorderNoneAdorner))
            Catch ex As Exception
                Dim msg As String = "BorderNoneAdornerの初期化に失敗しました。"
            End Try
        End Sub
#End Region

#Region "イベント"
        Private _Verbs As DesignerVerbCollection = Nothing

        Public Overrides ReadOnly Property Verbs() As System.ComponentModel.Design.DesignerVerbCollection
            Get
                ' The collection is built once and cached, so every read returns the same
                ' collection holding the single border verb.
                If _Verbs Is Nothing Then
                    _Verbs = New DesignerVerbCollection
                    ' The verb appears in the designer's context menu and runs
                    ' ContextItemBorder_Click.
                    _Verbs.Add(New DesignerVerb("罫線", New EventHandler(AddressOf ContextItemBorder_Click)))
                End If

                Return _Verbs
            End Get
        End Property

        Private Sub ContextItemBorder_Click(ByVal sender As Object, ByVal e As EventArgs)
            Try
                Dim host As IDesignerHost = DirectCast(Me.GetService(GetType(IDesignerHost)), IDesignerHost)
                Dim tran As DesignerTransaction = Nothing
                Dim changeService As IComponentChangeService = DirectCast(Me.GetService(GetType(IComponentChangeService)), IComponentChangeService)
                ' The transaction groups the changing and changed notifications below into one
                ' undoable step. It is committed whether or not the dialog was accepted.
                tran = host.CreateTransaction("BorderChange")

                ' Target is the designed control seen as IBorder. If the control does not
                ' implement IBorder, the later member accesses fail and the catch ends the edit.
                Dim Target As GalveTor.Win.Forms.ObtaTra.IBorder = TryCast(Me.Control, GalveTor.Win.Forms.ObtaTra.IBorder)
                Dim props As System.ComponentModel.PropertyDescriptorCollection = TypeDescriptor.GetProperties(Target)
                Dim BorderProp As PropertyDescriptor = props.Find("Border", False)
                ' This is announced before the dialog opens, so the designer can record the Border
                ' state as it was before the edit.
                changeService.OnComponentChanging(Target, BorderProp)
                Using Dialog As New GalveTor.Win.Forms.ObtaTra.MyBorderDialog()
                    ' PropertyClone is first called with the control's Border and then the
                    ' dialog's CurrentBorderStyle. After OK the same call runs with the arguments
                    ' swapped; Cancel skips that second call.
                    GalveTor.Drawing.Design.MyBorderEditor.PropertyClone(Target.Border, Dialog.CurrentBorderStyle)
                    Dim PopUpResult As DialogResult = DialogResult.None
                    PopUpResult = Dialog.ShowDialog()
                    If PopUpResult = DialogResult.OK Then
                        GalveTor.Drawing.Design.MyBorderEditor.PropertyClone(Dialog.CurrentBorderStyle, Target.Border)
                    End If
                End Using
                ' This is raised even after Cancel. Its Border member name is what makes
                ' BorderNoneGlyph invalidate its adorner, and Target.Border is reported as the new
                ' value with no old value.
                changeService.OnComponentChanged(Target, BorderProp, Nothing, Target.Border)
                tran.Commit()
            Catch ex As Exception
                Dim msg As String = "罫線の設定ダイアログの初期化に失敗しました。"
            End Try
        End Sub
#End Region

#Region "Dispose"
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not BehaviorManageService Is Nothing AndAlso Not BorderNoneAdorner Is Nothing Then
                    ' Keeps the BehaviorService from painting BorderNoneGlyph once this designer
                    ' is disposed.
                    BehaviorManageService.Adorners.Remove(BorderNoneAdorner)
                End If
            End If

            MyBase.Dispose(disposing)
        End Sub
#End Region

#Region "BorderNoneGlyph"
        ''' <summary>
        ''' 全ての罫線が存在しない場合の表示クラス
        ''' </summary>
        ''' <remarks></remarks>
        Friend Class BorderNoneGlyph
            Inherits Glyph

#Region "プロパティ、フィールド"
            Private ComponentChangeService As IComponentChangeService = Nothing
            Private SelectionService As ISelectionService = Nothing
            Private BehaviorManageService As BehaviorService = Nothing
            Private RelatedDesigner As IDesigner = Nothing
            Private BorderNoneAdorner As Adorner = Nothing
            Private RelatedControl As Windows.Forms.Control = Nothing
#End Region

#Region "コンストラクタ"
            ''' <summary>
            ''' The wiring matches MyBorderStyleNoneGlyph. The last parameter receives this
            ''' designer's BorderNoneAdorner, despite its name.
            ''' </summary>
            Sub New(ByVal behaviorService As BehaviorService, ByVal changeService As IComponentChangeService, ByVal selectionService As ISelectionService, ByVal relatedDesigner As IDesigner, ByVal myBorderStyleNoneAdorner As Adorner)
                MyBase.New(Nothing)
                Me.BehaviorManageService = behaviorService
                Me.ComponentChangeService = changeService
                Me.SelectionService = selectionService
                Me.RelatedDesigner = relatedDesigner
                Me.BorderNoneAdorner = myBorderStyleNoneAdorner

                Me.RelatedControl = TryCast(Me.RelatedDesigner.Component, Windows.Forms.Control)

                RemoveHandler Me.ComponentChangeService.ComponentChanged, AddressOf Me.ChangeService_ComponentChanged

                AddHandler Me.ComponentChangeService.ComponentChanged, AddressOf Me.ChangeService_ComponentChanged

                AddHandler Me.RelatedDesigner.Component.Disposed, Sub() RemoveHandler Me.ComponentChangeService.ComponentChanged, AddressOf Me.ChangeService_ComponentChanged

            End Sub
#End Region

#Region "メソッド"
#End Region

#Region "プロパティ"
            ''' <summary>
            ''' 全ての罫線が存在無し時の表示・位置・大きさ
            ''' </summary>
            ''' <remarks></remarks>
            Public Overrides ReadOnly Property Bounds() As System.Drawing.Rectangle
                Get
                    Dim target As Windows.Forms.Control = Me.RelatedControl
                    ' Uses the same adorner-window mapping as MyBorderStyleNoneGlyph, so the frame
                    ' lies exactly over the control's outline.
                    Dim mainRect As Rectangle = Me.BehaviorManageService.ControlRectInAdornerWindow(target)
                    Return New System.Drawing.Rectangle(mainRect.Left, mainRect.Top, mainRect.Width, mainRect.Height)
                End Get
            End Property

            ''' <summary>
            ''' 境界線の種類を取得します。
            ''' </summary>
            ''' <remarks></remarks>
            Public ReadOnly Property Border() As GalveTor.Win.Forms.ObtaTra.MyBorder
                Get
                    Dim AsMyBorderControl As GalveTor.Win.Forms.ObtaTra.IBorder = TryCast(Me.RelatedControl, GalveTor.Win.Forms.ObtaTra.IBorder)
                    ' A control without IBorder yields Nothing here.
                    If AsMyBorderControl Is Nothing Then
                        Return Nothing
                    Else
                        Return AsMyBorderControl.Border
                    End If
                End Get
            End Property
#End Region

#Region "イベント"
            Private Sub ChangeService_ComponentChanged(ByVal sender As Object, ByVal e As ComponentChangedEventArgs)
                ' Reacts only to changes of the Border member on this control, such as the change
                ' that ContextItemBorder_Click reports.
                If Object.ReferenceEquals(e.Component, RelatedControl) AndAlso e.Member IsNot Nothing AndAlso e.Member.Name = "Border" Then
                    BorderNoneAdorner.Invalidate()
                End If
            End Sub

            Public Overrides Sub Paint(ByVal pe As System.Windows.Forms.PaintEventArgs)
                Dim NoneBorderFlag As Boolean = True
                ' The flag stays True only when all four sides are None. For example, TopStyle
                ' Single with the other sides None sets it to False, and no dashed frame is drawn.
                If Not Me.Border.TopStyle = GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.None _
                    OrElse Not Me.Border.RightStyle = GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.None _
                    OrElse Not Me.Border.BottomStyle = GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.None _
                    OrElse Not Me.Border.LeftStyle = GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.None Then
                    NoneBorderFlag = False
                End If

                If NoneBorderFlag = True Then
                    ControlPaint.DrawBorder(pe.Graphics, Bounds, SystemColors.AppWorkspace, ButtonBorderStyle.Dashed)
                End If
            End Sub
#End Region

#Region "GetHitTest"
            Public Overrides Function GetHitTest(ByVal p As System.Drawing.Point) As System.Windows.Forms.Cursor
                ' As in MyBorderStyleNoneGlyph, the glyph takes no part in hit testing.
                Return Nothing
            End Function
#End Region

        End Class
#End Region

    End Class
#End Region

End Namespace
