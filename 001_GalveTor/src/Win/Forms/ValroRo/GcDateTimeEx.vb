' Extends the base date-time editor with help text shown in a separate control, an input-check
' mode stored for IInputCheck, and an optional link that keeps the drop-down's AllowDrop equal to
' Not ReadOnly. On Enter, the text from HelpMessage.CreateMessage is written into TargetControl.
' On Leave, that text is cleared unless focus moved into TargetControl, which then gets the shared
' TargetControl_Leave handler. The link is applied at three points: when it is switched on, when
' ReadOnly is set through this class, and when DropDown is read.
Imports System.ComponentModel
Imports GalveTor.Share
Imports GalveTor.GsData
Imports GalveTor.Win.Forms.GsCheck
Imports GalveTor.Win.Forms.GsHelp

Namespace Win.Forms.ValroRo

#Region "GcDateTimeEx"

    <LicenseProvider(GetType(LicenseProvider))>
    Public Class GcDateTimeEx
        Inherits GrapeCity.Win.Editors.GcDateTime
        Implements IHelpMessageControl, IInputCheck

        Public Sub New()
            Call MyIntialize()
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            ' The container overload lets a designer's components collection own the control and
            ' dispose it with the form; both constructors then run MyIntialize.
            MyBase.New(container)

            Call MyIntialize()
        End Sub

        Private Sub MyIntialize()

        End Sub

        <Category("MyProperty"),
         Description("ReadOnlyにDropDown.AllowDropDownを連動させるかどうかを指定します。"),
         DefaultValue(True)>
        Public Property AllowDropDownLinkReadOnly As Boolean
            Get
                Return _AllowDropDownLinkReadOnly
            End Get
            Set(value As Boolean)
                ' Switching the link on syncs AllowDrop at once, e.g. ReadOnly True gives
                ' AllowDrop False; switching it off leaves AllowDrop as it was.
                If value Then
                    MyBase.DropDown.AllowDrop = Not Me.ReadOnly
                End If
                _AllowDropDownLinkReadOnly = value
            End Set
        End Property
        Private _AllowDropDownLinkReadOnly As Boolean = True

#Region "IHelpMessageControl する場合"

        <Browsable(False)>
        Public ReadOnly Property AutoCreateLimitMessage As String Implements GsHelp.IHelpMessageControl.AutoCreateLimitMessage
            Get
                ' Computed on each read from HelpMessage.GetScopeString and hidden from the
                ' property grid, so it is never stored.
                Return HelpMessage.GetScopeString(Me)
            End Get
        End Property

        <Description("入力内容の説明などを取得/設定します。"),
         Category("MyPropertyHelp"),
         DefaultValue(""),
         Editor(GetType(System.ComponentModel.Design.MultilineStringEditor), GetType(System.Drawing.Design.UITypeEditor))>
        Public Property ExplaintText As String = String.Empty Implements GsHelp.IHelpMessageControl.ExplaintText

        <Description("項目の用途を表す名称を取得/設定します。"),
         Category("MyPropertyHelp"),
         DefaultValue("")>
        Public Property ControlName As String Implements GsHelp.IHelpMessageControl.ItemName
            Get
                Return _ControlName
            End Get
            Set(value As String)
                _ControlName = value
            End Set
        End Property
        Private _ControlName As String = String.Empty

        <Description("何らかの制限を通知する為の文字列を取得/設定します。指定した場合自動生成される範囲より優先されます。"),
         Category("MyPropertyHelp"),
         DefaultValue(""),
         Editor(GetType(System.ComponentModel.Design.MultilineStringEditor), GetType(System.Drawing.Design.UITypeEditor))>
        Public Property OverWriteLimitMessage As String = String.Empty Implements GsHelp.IHelpMessageControl.OverWriteLimitMessage

        ''' <summary>
        ''' No range is kept here: the getter returns Nothing and the setter discards its value.
        ''' </summary>
        <Browsable(False),
         EditorBrowsable(EditorBrowsableState.Never)>
        Public Property Scope As ValueScope Implements GsHelp.IHelpMessageControl.Scope
            Get
                Return Nothing
            End Get
            Set(value As ValueScope)

                '未対応
            End Set
        End Property

        <Description("生成したヘルプメッセージを実際に表示させるコントロールを取得/設定します。"),
         Category("MyPropertyHelp")>
        Public Property TargetControl As Control = Nothing Implements GsHelp.IHelpMessageControl.TargetControl

        ''' <summary>
        ''' Designer hooks matched by name: TargetControl is written to generated code only when
        ''' set, and Reset in the property grid clears it.
        ''' </summary>
        Private Function ShouldSerializeTargetControl() As Boolean
            Return Not TargetControl Is Nothing
        End Function

        Protected Sub ResetTargetControl()
            Me.TargetControl = Nothing
        End Sub

#End Region

        ''' <summary>
        ''' Declared with Overloads, this shadows the base ReadOnly, so the AllowDrop sync runs only
        ''' when the control is used through a GcDateTimeEx reference; a base-typed reference
        ''' bypasses it.
        ''' </summary>
        Public Overloads Property [ReadOnly] As Boolean
            Get
                Return MyBase.ReadOnly
            End Get
            Set(value As Boolean)

                MyBase.ReadOnly = value

                If AllowDropDownLinkReadOnly Then
                    MyBase.DropDown.AllowDrop = Not MyBase.ReadOnly
                End If

            End Set
        End Property

        Public Overloads ReadOnly Property DropDown As GrapeCity.Win.Editors.DropDown
            Get

                ' Only the case ReadOnly True with AllowDrop True is corrected here, giving
                ' AllowDrop False; an editable control with AllowDrop False is left alone.
                If AllowDropDownLinkReadOnly AndAlso MyBase.DropDown.AllowDrop AndAlso Me.ReadOnly = MyBase.DropDown.AllowDrop Then
                    MyBase.DropDown.AllowDrop = Not Me.ReadOnly
                End If

                Return MyBase.DropDown
            End Get
        End Property

        Protected Overrides Sub OnEnter(e As EventArgs)

            Try

                If Not Me.TargetControl Is Nothing Then

                    ' The help text is filled before MyBase.OnEnter raises Enter, and an exception
                    ' from CreateMessage propagates and skips the base call.
                    Me.TargetControl.Text = HelpMessage.CreateMessage(Me)
                End If

            Catch ex As Exception

                Throw

            End Try

            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)

            Try

                If Not Me.TargetControl Is Nothing Then

                    ' When focus went into the help target itself, its text is kept; removing the
                    ' handler before adding it leaves one subscription no matter how often this
                    ' runs.
                    If Me.TargetControl.Focused Then
                        RemoveHandler Me.TargetControl.Leave, AddressOf GsHelp.HelpMessage.TargetControl_Leave
                        AddHandler Me.TargetControl.Leave, AddressOf GsHelp.HelpMessage.TargetControl_Leave
                    Else
                        Me.TargetControl.Text = String.Empty 'フォーカスが移ればクリアする

                    End If

                End If

            Catch ex As Exception

                Throw

            End Try

            MyBase.OnLeave(e)
        End Sub

#Region "Inputcheck"

        ''' <summary>
        ''' Only stored for IInputCheck; nothing in this class reads it.
        ''' </summary>
        <Description("入力値チェックの実行タイプを取得/設定します。"),
         Category("MyPropertyInputCheck"),
         DefaultValue(EnumCheckProcessType.IsNone)>
        Public Property InputCheckProcess As EnumCheckProcessType = EnumCheckProcessType.IsNone Implements IInputCheck.InputCheckProcess

#End Region

    End Class

#End Region

End Namespace
