' Design-time support for panel controls that draws helper lines over the design surface and adds
' a smart-tag panel. Initialize first fetches the change, selection and behavior services. It then
' builds an Adorner that holds a MarginAndPaddingGlyph and, unless the designer was built with
' False, a second Adorner that holds a BorderStyleNoneGlyph; each glyph receives the same services
' and this designer. Each glyph listens to ComponentChanged and invalidates only its own adorner
' when a property it draws changes, so the behavior service calls its Paint again. The smart tag
' edits those same properties through MarginAndPaddingActionList, and Dispose takes both adorners
' back out of the behavior service.
Option Explicit On
Option Infer Off
Option Strict On

Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Security.Permissions
Imports System.Windows.Forms.Design
Imports System.Windows.Forms.Design.Behavior
Imports GalveTor.Win.Forms.ObtaTra

Namespace Win.Forms.Design

#Region " PanelExBaseDesigner "

    ''' <summary>
    ''' Derives from ParentControlDesigner, so the designed panel can hold child controls dropped
    ''' onto it on the design surface.
    ''' </summary>
    <PermissionSet(SecurityAction.Demand, Name:="FullTrust")> _
    Friend Class PanelExBaseDesigner
        Inherits ParentControlDesigner


        ''' <summary>
        ''' Keeps the exact adorner instances this designer created, so Dispose can remove those
        ''' same objects from the behavior service.
        ''' </summary>
        Private MarginAndPaddingAdorner As Adorner = Nothing
        Private BorderStyleNoneAdorner As Adorner = Nothing
        'サービス
        Private ComponentChangeService As IComponentChangeService = Nothing
        ''' <summary>
        ''' Filled by InitializeServices. TryCast turns a missing or differently typed service into
        ''' Nothing, so any user of these fields may see Nothing.
        ''' </summary>
        Private SelectionService As ISelectionService = Nothing
        Private BehaviorManageService As BehaviorService = Nothing

        'BorderStyleManager 空白線描画
        Private ReadOnly BorderStyleNoneLinePaint As Boolean = True

        ''' <summary>
        ''' インスタンス生成
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' インスタンス生成
        ''' </summary>
        ''' <param name="pBorderStyleNoneLine"></param>
        ''' <remarks></remarks>
        Public Sub New(ByVal pBorderStyleNoneLine As Boolean)
            MyBase.New()
            ' A ReadOnly field can be set only in a constructor. False here stops
            ' InitializeBorderStyleNoneAdorner from creating the dashed-outline adorner; the
            ' parameterless constructor leaves it True.
            Me.BorderStyleNoneLinePaint = pBorderStyleNoneLine
        End Sub

        ''' <summary>
        ''' デザイン エクスペリエンスで使用される新しいコンポーネントの既定値を初期化します。
        ''' </summary>
        ''' <param name="defaultValues">デフォルト値を含む IDictionary。</param>
        Public Overrides Sub InitializeNewComponent(ByVal defaultValues As IDictionary)
            MyBase.InitializeNewComponent(defaultValues)

        End Sub

        ''' <summary>
        ''' The order matters. The base call attaches the component, so GetService and Component
        ''' work afterwards. The services must be fetched before either adorner is built, because
        ''' both initializers add to BehaviorManageService and pass the services to the glyph
        ''' constructors.
        ''' </summary>
        Public Overrides Sub Initialize(ByVal component As System.ComponentModel.IComponent)
            MyBase.Initialize(component)

            'サービスの初期化
            InitializeServices()

            'アドーナーの初期化
            InitializeMarginAndPaddingAdorner()
            InitializeBorderStyleNoneAdorner()

        End Sub

        ''' <summary>
        ''' Any exception thrown during the lookups is caught, so Initialize still goes on to the
        ''' adorner setup.
        ''' </summary>
        Private Sub InitializeServices()
            Try
                ComponentChangeService = TryCast(GetService(GetType(IComponentChangeService)), IComponentChangeService)
                SelectionService = TryCast(GetService(GetType(ISelectionService)), ISelectionService)
                BehaviorManageService = TryCast(GetService(GetType(BehaviorService)), BehaviorService)
            Catch ex As Exception
                Dim ErrString As String = "サービスの初期化に失敗しました。"
            End Try
        End Sub

        ''' <summary>
        ''' Margin及びPaddingを視覚的に表すアドーナーの初期化
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub InitializeMarginAndPaddingAdorner()
            Try
                'アドーナー 初期化
                MarginAndPaddingAdorner = New Adorner
                ' If BehaviorManageService is Nothing, this Add throws and the catch absorbs it.
                ' No glyph is attached, and the designer still loads without the margin and
                ' padding lines. The glyph gets this designer so it can reach the designed
                ' control, and gets its own adorner so it can invalidate just that adorner.
                BehaviorManageService.Adorners.Add(MarginAndPaddingAdorner)

                'デグリフ　初期化
                '生成したグリフをアドーナーに追加する
                MarginAndPaddingAdorner.Glyphs.Add(New MarginAndPaddingGlyph(BehaviorManageService, ComponentChangeService, SelectionService, Me, Me.MarginAndPaddingAdorner))

            Catch ex As Exception
                Dim ErrString As String = "MarginAndPaddinAdornerの初期化に失敗しました。"
            End Try
        End Sub

        ''' <summary>
        ''' BorderStyle.None時の線を描画するアドーナーの初期化
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub InitializeBorderStyleNoneAdorner()
            Try
                ' With the flag False the block is skipped entirely and BorderStyleNoneAdorner
                ' stays Nothing, so Dispose has nothing to remove for it.
                If BorderStyleNoneLinePaint = True Then
                    'アドーナー 初期化
                    BorderStyleNoneAdorner = New Adorner
                    BehaviorManageService.Adorners.Add(BorderStyleNoneAdorner)

                    'デグリフ　初期化
                    '生成したグリフをアドーナーに追加する
                    BorderStyleNoneAdorner.Glyphs.Add(New BorderStyleNoneGlyph(BehaviorManageService, ComponentChangeService, SelectionService, Me, BorderStyleNoneAdorner))
                End If

            Catch ex As Exception
                Dim ErrString As String = "BorderStyleNoneAdornerの初期化に失敗しました。"
            End Try
        End Sub

        Private _ActionLists As DesignerActionListCollection = Nothing
        ''' <summary>
        ''' デザイナのスマートタグに表示する ActionList のリストを取得します。
        ''' </summary>
        Public Overrides ReadOnly Property ActionLists() As DesignerActionListCollection
            Get
                ' Built on first access and cached, so later smart-tag requests reuse the same
                ' action list instance.
                If _ActionLists Is Nothing Then
                    _ActionLists = New DesignerActionListCollection
                    _ActionLists.Add(New MarginAndPaddingActionList(Me.Component))
                End If

                Return _ActionLists
            End Get
        End Property

        ''' <summary>
        ''' プロジェクトのコンテナからコントロールを削除するときにアプリケーションによって呼び出されます。
        ''' </summary>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            ' The adorners belong to the behavior service, not to this designer, so they are
            ' removed here to stop their glyphs from painting. The Nothing checks cover services
            ' or adorners that were never set up.
            If disposing = True AndAlso Me.BehaviorManageService IsNot Nothing Then

                If MarginAndPaddingAdorner IsNot Nothing Then
                    Me.BehaviorManageService.Adorners.Remove(Me.MarginAndPaddingAdorner)
                End If

                If BorderStyleNoneAdorner IsNot Nothing Then
                    Me.BehaviorManageService.Adorners.Remove(Me.BorderStyleNoneAdorner)
                End If

            End If
            ' The base disposal runs on both paths. When disposing is False, the behavior service
            ' is left untouched.
            MyBase.Dispose(disposing)
        End Sub

#Region " MarginAndPaddingGlyph "

        ''' <summary>
        ''' Margin及びPaddingを視覚的に表すグリフ
        ''' </summary>
        ''' <remarks></remarks>
        Friend Class MarginAndPaddingGlyph
            Inherits Glyph

            '呼び出し元コンストラクタ変数
            Private ComponentChangeService As IComponentChangeService = Nothing
            Private FSelectionService As ISelectionService = Nothing
            Private BehaviorManageService As BehaviorService = Nothing
            Private FRelatedDesigner As IDesigner = Nothing
            Private FMarginAndPaddingAdorner As Adorner = Nothing

            '作業変数
            Private RelatedControl As Control = Nothing

            ''' <summary>
            ''' インスタンス生成
            ''' </summary>
            Public Sub New(ByVal behaviorService As BehaviorService, ByVal changeService As IComponentChangeService, ByVal selectionService As ISelectionService, ByVal relatedDesigner As IDesigner, ByVal marginAndPaddingAdorner As Adorner)
                ' The Glyph base gets no Behavior, so this glyph adds no mouse handling of its
                ' own; GetHitTest likewise returns Nothing.
                MyBase.New(Nothing)

                'SERVICE
                Me.BehaviorManageService = behaviorService
                Me.ComponentChangeService = changeService
                Me.FSelectionService = selectionService

                Me.FRelatedDesigner = relatedDesigner
                Me.FMarginAndPaddingAdorner = marginAndPaddingAdorner
                ' RelatedControl is Nothing when the designed component is not a Control, and both
                ' bounds properties then return an empty rectangle.
                Me.RelatedControl = TryCast(relatedDesigner.Component, Control)

                '変更を検知するイベントを設定する
                RemoveHandler Me.ComponentChangeService.ComponentChanged, AddressOf ChangeService_ComponentChanged
                AddHandler Me.ComponentChangeService.ComponentChanged, AddressOf ChangeService_ComponentChanged
                ' When the designed component is disposed, this lambda unsubscribes the handler,
                ' so the change service stops calling into the glyph.
                AddHandler Me.FRelatedDesigner.Component.Disposed, Sub() RemoveHandler Me.ComponentChangeService.ComponentChanged, AddressOf ChangeService_ComponentChanged
            End Sub

            ''' <summary>
            ''' Grows the control's rectangle in adorner-window coordinates outward by its Margin. A
            ''' control at (10,20) sized 100×50 with Margin 3 on every side gives (7,17) sized
            ''' 106×56, the outer dashed line that Paint draws.
            ''' </summary>
            Public Overrides ReadOnly Property Bounds() As Rectangle
                Get
                    Dim control As Control = Me.RelatedControl
                    If control Is Nothing Then
                        Return New Rectangle(0, 0, 0, 0)
                    End If

                    Dim adornerBounds As Rectangle = Me.BehaviorManageService.ControlRectInAdornerWindow(Me.RelatedControl)
                    Return New Rectangle(adornerBounds.Left - control.Margin.Left, adornerBounds.Top - control.Margin.Top, adornerBounds.Width + (control.Margin.Left + control.Margin.Right), adornerBounds.Height + (control.Margin.Top + control.Margin.Bottom))
                End Get
            End Property

            ''' <summary>
            ''' Shrinks the same rectangle inward by Padding. With Padding 5 on every side,
            ''' (10,20,100,50) becomes (15,25,90,40); padding wider than the control gives a
            ''' negative width or height.
            ''' </summary>
            Public ReadOnly Property PaddingBounds() As Rectangle
                Get
                    Dim control As Control = Me.RelatedControl
                    If control Is Nothing Then
                        Return New Rectangle(0, 0, 0, 0)
                    End If

                    Dim adornerBounds As Rectangle = Me.BehaviorManageService.ControlRectInAdornerWindow(Me.RelatedControl)
                    Return New Rectangle(adornerBounds.Left + control.Padding.Left, adornerBounds.Top + control.Padding.Top, adornerBounds.Width - (control.Padding.Left + control.Padding.Right), adornerBounds.Height - (control.Padding.Top + control.Padding.Bottom))
                End Get
            End Property


            Public ReadOnly Property DesignTimeMarginAndPaddingLineVisible() As Boolean
                Get
                    ' False for any control that does not implement IMyDesigner, so Paint draws
                    ' nothing for such controls. AndAlso stops DirectCast from running in that
                    ' case.
                    Return TryCast(Me.RelatedControl, IMyDesigner) IsNot Nothing AndAlso _
                    DirectCast(Me.RelatedControl, IMyDesigner).DesignTimeMarginAndPaddingLineVisible
                End Get
            End Property


            Public ReadOnly Property DesignTimeMarginLineColor() As Color
                Get
                    ' Both color getters fall back to SystemColors.Control for controls without
                    ' IMyDesigner. Paint never reaches these getters for such controls, because
                    ' the visibility check is already False.
                    If TryCast(Me.RelatedControl, IMyDesigner) Is Nothing Then
                        Return SystemColors.Control
                    End If

                    Return DirectCast(Me.RelatedControl, IMyDesigner).DesignTimeMarginLineColor
                End Get
            End Property

            Public ReadOnly Property DesignTimePaddingLineColor() As Color
                Get
                    If TryCast(Me.RelatedControl, IMyDesigner) Is Nothing Then
                        Return SystemColors.Control
                    End If

                    Return DirectCast(Me.RelatedControl, IMyDesigner).DesignTimePaddingLineColor
                End Get
            End Property

            Private Sub ChangeService_ComponentChanged(ByVal sender As Object, ByVal e As ComponentChangedEventArgs)

                ' Changes to other components, and notifications without a Member, are ignored.
                ' For the five listed properties the glyph invalidates its adorner, and the
                ' repaint reads the current values.
                If ReferenceEquals(e.Component, Me.RelatedControl) AndAlso e.Member IsNot Nothing Then
                    Select Case e.Member.Name
                        Case "Margin", "Padding", _
                        "DesignTimeMarginAndPaddingLineVisible", "DesignTimeMarginLineColor", "DesignTimePaddingLineColor"
                            Me.FMarginAndPaddingAdorner.Invalidate()
                    End Select
                End If

            End Sub

            ''' <summary>
            ''' Draws the margin outline first and the padding outline second, both dashed, each in
            ''' its own color read from the control at paint time.
            ''' </summary>
            Public Overrides Sub Paint(ByVal e As System.Windows.Forms.PaintEventArgs)
                'デザイン時枠表示の場合
                If Me.DesignTimeMarginAndPaddingLineVisible = True Then
                    Dim r As Rectangle = Me.Bounds
                    ControlPaint.DrawBorder(e.Graphics, r, Me.DesignTimeMarginLineColor, ButtonBorderStyle.Dashed)

                    Dim p As Rectangle = Me.PaddingBounds
                    ControlPaint.DrawBorder(e.Graphics, p, Me.DesignTimePaddingLineColor, ButtonBorderStyle.Dashed)
                End If
            End Sub

            Public Overrides Function GetHitTest(ByVal p As Point) As Cursor
                ' Returning Nothing means the glyph never claims the mouse, so clicks and drags
                ' over these lines go to the normal selection handling.
                Return Nothing
            End Function
        End Class

#End Region


#Region " MarginAndPaddingActionList "

        ''' <summary>
        ''' </summary>
        ''' <remarks></remarks>
        Friend Class MarginAndPaddingActionList
            Inherits DesignerActionList

            ''' <summary>
            ''' Nothing when the component does not implement IMyDesigner. The visibility and color
            ''' getters read this field directly, so the list expects the component to implement
            ''' that interface.
            ''' </summary>
            Private FRelatedIMyDesign As IMyDesigner = Nothing

            Public Sub New(ByVal component As System.ComponentModel.IComponent)
                MyBase.New(component)
                Me.FRelatedIMyDesign = TryCast(component, IMyDesigner)
            End Sub

            Public Property DesignTimeMarginAndPaddingLineVisible() As Boolean
                Get
                    Return Me.FRelatedIMyDesign.DesignTimeMarginAndPaddingLineVisible
                End Get
                Set(ByVal value As Boolean)
                    ' Setters go through the component's PropertyDescriptor instead of assigning
                    ' directly. In the designer this raises component-change notifications, which
                    ' reach the glyphs' ComponentChanged handlers and record the edit for undo and
                    ' code serialization.
                    TypeDescriptor.GetProperties(Me.FRelatedIMyDesign)("DesignTimeMarginAndPaddingLineVisible").SetValue(Me.FRelatedIMyDesign, value)
                End Set
            End Property

            Public Property Margin() As System.Windows.Forms.Padding
                Get
                    ' Reads Margin by name through the property descriptors of the same object and
                    ' unboxes the result to Padding.
                    Return DirectCast(TypeDescriptor.GetProperties(Me.FRelatedIMyDesign)("Margin").GetValue(Me.FRelatedIMyDesign), System.Windows.Forms.Padding)
                End Get
                Set(ByVal value As System.Windows.Forms.Padding)
                    TypeDescriptor.GetProperties(Me.FRelatedIMyDesign)("Margin").SetValue(Me.FRelatedIMyDesign, value)
                End Set
            End Property

            Public Property DesignTimeMarginLineColor() As Color
                Get
                    Return Me.FRelatedIMyDesign.DesignTimeMarginLineColor
                End Get
                Set(ByVal value As Color)
                    TypeDescriptor.GetProperties(Me.FRelatedIMyDesign)("DesignTimeMarginLineColor").SetValue(Me.FRelatedIMyDesign, value)
                End Set
            End Property

            Public Property Padding() As System.Windows.Forms.Padding
                Get
                    Return DirectCast(TypeDescriptor.GetProperties(Me.FRelatedIMyDesign)("Padding").GetValue(Me.FRelatedIMyDesign), System.Windows.Forms.Padding)
                End Get
                Set(ByVal value As System.Windows.Forms.Padding)
                    TypeDescriptor.GetProperties(Me.FRelatedIMyDesign)("Padding").SetValue(Me.FRelatedIMyDesign, value)
                End Set
            End Property

            Public Property DesignTimePaddingLineColor() As Color
                Get
                    Return Me.FRelatedIMyDesign.DesignTimePaddingLineColor
                End Get
                Set(ByVal value As Color)
                    TypeDescriptor.GetProperties(Me.FRelatedIMyDesign)("DesignTimePaddingLineColor").SetValue(Me.FRelatedIMyDesign, value)
                End Set
            End Property

            ''' <summary>
            ''' Each item's member name must match a property of this action list, because the smart
            ''' tag binds every item to the list property of that name. All items share the Layout
            ''' category under one header.
            ''' </summary>
            Public Overrides Function GetSortedActionItems() As System.ComponentModel.Design.DesignerActionItemCollection
                Try
                    'ActionItemコレクションを作成
                    Dim actionItems As New DesignerActionItemCollection
                    actionItems.Add(New DesignerActionHeaderItem("配置", "Layout"))
                    actionItems.Add(New DesignerActionPropertyItem("DesignTimeMarginAndPaddingLineVisible", "Margin及びPadding境界線の表示", "Layout"))
                    actionItems.Add(New DesignerActionPropertyItem("Margin", "Marginプロパティ", "Layout"))
                    actionItems.Add(New DesignerActionPropertyItem("DesignTimeMarginLineColor", "DesignTimeMarginLineColorプロパティ", "Layout"))
                    actionItems.Add(New DesignerActionPropertyItem("Padding", "Paddingプロパティ", "Layout"))
                    actionItems.Add(New DesignerActionPropertyItem("DesignTimePaddingLineColor", "DesignTimePaddingLineColorプロパティ", "Layout"))
                    actionItems.Add(New DesignerActionTextItem("※DesignTime～ はデザイン時のみの設定です。実行時には反映されません。", "Layout"))
                    Return actionItems
                Catch ex As Exception
                    Dim Err As String = "ActionItemの取得に失敗しました。"
                    ' If building the collection fails, the base items are returned, so the smart
                    ' tag still opens.
                    Return MyBase.GetSortedActionItems
                End Try
            End Function

        End Class

#End Region



#Region " BorderStyleNoneGlyph "

        ''' <summary>
        ''' BorderStyle.None時の枠表示グリフ
        ''' </summary>
        ''' <remarks></remarks>
        Friend Class BorderStyleNoneGlyph
            Inherits Glyph

            '呼び出し元 コンストラクタ変数
            Private ComponentChangeService As IComponentChangeService = Nothing
            Private FSelectionService As ISelectionService = Nothing
            Private FBehaviorService As BehaviorService = Nothing
            Private FRelatedDesigner As IDesigner = Nothing
            Private BorderStyleNoneAdorner As Adorner = Nothing

            '作業変数
            Private RelatedControl As Control = Nothing

            ''' <summary>
            ''' インスタンス生成
            ''' </summary>
            ''' <param name="behaviorService"></param>
            ''' <param name="changeService"></param>
            ''' <param name="selectionService"></param>
            ''' <param name="relatedDesigner"></param>
            ''' <remarks></remarks>
            Public Sub New(ByVal behaviorService As BehaviorService, ByVal changeService As IComponentChangeService, ByVal selectionService As ISelectionService, ByVal relatedDesigner As IDesigner, ByVal pBorderStyleNoneAdorner As Adorner)
                MyBase.New(Nothing)
                'SERVICE
                Me.FBehaviorService = behaviorService
                Me.ComponentChangeService = changeService
                Me.FSelectionService = selectionService

                Me.FRelatedDesigner = relatedDesigner
                Me.BorderStyleNoneAdorner = pBorderStyleNoneAdorner
                Me.RelatedControl = TryCast(Me.FRelatedDesigner.Component, Control)

                '変更を検知するイベントを設定する
                RemoveHandler Me.ComponentChangeService.ComponentChanged, AddressOf ChangeService_ComponentChanged
                AddHandler Me.ComponentChangeService.ComponentChanged, AddressOf ChangeService_ComponentChanged
                ' Unsubscribes the change handler when the designed component is disposed, the
                ' same lifetime rule as the margin glyph.
                AddHandler Me.FRelatedDesigner.Component.Disposed, Sub() RemoveHandler Me.ComponentChangeService.ComponentChanged, AddressOf ChangeService_ComponentChanged
            End Sub


            ''' <summary>
            ''' The control's own rectangle in adorner-window coordinates, without margin or
            ''' padding, so the dashed line follows the control's edge.
            ''' </summary>
            Public Overrides ReadOnly Property Bounds() As Rectangle
                Get
                    Dim control As Control = Me.RelatedControl
                    Dim adornerBounds As Rectangle = Me.FBehaviorService.ControlRectInAdornerWindow(control)
                    Return New Rectangle(adornerBounds.Left, adornerBounds.Top, adornerBounds.Width, adornerBounds.Height)
                End Get
            End Property

            ''' <summary>
            ''' Controls that are not PanelExBase report None, so Paint outlines them as if they had
            ''' no border.
            ''' </summary>
            Public ReadOnly Property BorderStyle() As System.Windows.Forms.BorderStyle
                Get
                    Dim panel As PanelExBase = TryCast(Me.RelatedControl, PanelExBase)
                    If panel Is Nothing Then
                        Return System.Windows.Forms.BorderStyle.None
                    End If

                    Return panel.BorderStyle
                End Get
            End Property

            Private Sub ChangeService_ComponentChanged(ByVal sender As Object, ByVal e As ComponentChangedEventArgs)
                ' Only a BorderStyle change on this control invalidates the adorner; other members
                ' and other components are ignored.
                If ReferenceEquals(e.Component, Me.RelatedControl) Then
                    If e.Member IsNot Nothing AndAlso e.Member.Name = "BorderStyle" Then
                        Me.BorderStyleNoneAdorner.Invalidate()
                    End If
                End If
            End Sub

            Public Overrides Sub Paint(ByVal pe As PaintEventArgs)

                ' Draws a dashed outline in AppWorkspace only while the style is None, so a
                ' borderless panel stays visible on the design surface; with any real border
                ' nothing is drawn.
                If Me.BorderStyle = System.Windows.Forms.BorderStyle.None Then
                    ControlPaint.DrawBorder(pe.Graphics, Me.Bounds, SystemColors.AppWorkspace, ButtonBorderStyle.Dashed)
                End If
            End Sub

            Public Overrides Function GetHitTest(ByVal p As Point) As Cursor
                ' Like the margin glyph, it never claims the mouse.
                Return Nothing
            End Function

        End Class
#End Region

    End Class
#End Region

End Namespace
