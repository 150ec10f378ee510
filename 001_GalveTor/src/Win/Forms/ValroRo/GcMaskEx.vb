' Extends the base masked editor with the same help-text cycle used by the list box and date
' editors, plus an IInputCheck mode that is stored but not read here. Entering fills TargetControl
' from HelpMessage.CreateMessage. Leaving clears it, except when focus landed on TargetControl, in
' which case that control's Leave is wired to the shared HelpMessage.TargetControl_Leave.
Imports System.ComponentModel
Imports GalveTor.Share
Imports GalveTor.GsData
Imports GalveTor.Win.Forms.GsCheck
Imports GalveTor.Win.Forms.GsHelp

Namespace Win.Forms.ValroRo

#Region "GcMaskEx"

    <LicenseProvider(GetType(LicenseProvider))>
    Public Class GcMaskEx
        Inherits GrapeCity.Win.Editors.GcMask
        Implements IHelpMessageControl, IInputCheck

        Public Sub New()
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            ' Lets a designer's component container own the control so it is disposed along with
            ' the form.
            MyBase.New(container)

        End Sub

#Region "IHelpMessageControl する場合"

        <Browsable(False)>
        Public ReadOnly Property AutoCreateLimitMessage As String Implements GsHelp.IHelpMessageControl.AutoCreateLimitMessage
            Get
                ' Read-only and recalculated each time from GetScopeString; hidden from the grid,
                ' so nothing is persisted.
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
        ''' Kept to satisfy IHelpMessageControl: it always yields Nothing, ignores assignments, and
        ''' is hidden from both the designer and code completion.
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
        ''' Found by name by the designer: the target is serialized only when assigned, and Reset
        ''' returns it to Nothing.
        ''' </summary>
        Private Function ShouldSerializeTargetControl() As Boolean
            Return Not TargetControl Is Nothing
        End Function

        Protected Sub ResetTargetControl()
            Me.TargetControl = Nothing
        End Sub

#End Region


        Protected Overrides Sub OnEnter(e As EventArgs)

            Try

                If Not Me.TargetControl Is Nothing Then

                    ' A failure while building the message is rethrown unchanged, so
                    ' MyBase.OnEnter and the Enter event are skipped in that case.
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

                    ' Focus inside the help target keeps its text; detaching before attaching
                    ' means the shared Leave handler is subscribed at most once per target.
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
        ''' IsNone by default and matched by DefaultValue, so an unchanged value is left out of
        ''' designer code.
        ''' </summary>
        <Description("入力値チェックの実行タイプを取得/設定します。"),
         Category("MyPropertyInputCheck"),
         DefaultValue(EnumCheckProcessType.IsNone)>
        Public Property InputCheckProcess As EnumCheckProcessType = EnumCheckProcessType.IsNone Implements IInputCheck.InputCheckProcess


#End Region

    End Class

#End Region

End Namespace
