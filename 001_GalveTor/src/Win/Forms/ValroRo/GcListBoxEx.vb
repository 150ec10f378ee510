' Extends the base list box with help text. Entering the control writes HelpMessage.CreateMessage
' output into TargetControl. Leaving clears it unless focus moved into TargetControl, which then
' receives the shared TargetControl_Leave handler. Unlike the date and number editors, it has no
' input-check mode and only a parameterless constructor.
Imports System.ComponentModel
Imports GalveTor.Share
Imports GalveTor.GsData
Imports GalveTor.Win.Forms.GsHelp

Namespace Win.Forms.ValroRo

#Region "GcListBoxEx"

    <LicenseProvider(GetType(LicenseProvider))>
    Public Class GcListBoxEx
        Inherits GrapeCity.Win.Editors.GcListBox
        Implements IHelpMessageControl


        Public Sub New()
        End Sub

#Region "IHelpMessageControl する場合"

        <Browsable(False)>
        Public ReadOnly Property AutoCreateLimitMessage As String Implements GsHelp.IHelpMessageControl.AutoCreateLimitMessage
            Get
                ' Recomputed on every read through HelpMessage.GetScopeString; not browsable, so
                ' the designer never shows or saves it.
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
        ''' Reads give Nothing and writes are dropped, and the attributes keep it out of the
        ''' property grid and code completion.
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
        ''' A ShouldSerialize/Reset pair located by the designer through naming; an unset
        ''' TargetControl produces no generated code.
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

                    ' Set before the base OnEnter so Enter handlers on this list box already see
                    ' the help text.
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

                    ' If the user clicked into the help display, its text is kept and its own
                    ' Leave is handed to the shared handler; the remove-then-add pair prevents
                    ' duplicate subscriptions from stacking up.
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

            ' The base OnLeave runs last, after the help target has been updated, so Leave
            ' subscribers see the cleared or kept text.
            MyBase.OnLeave(e)
        End Sub

    End Class

#End Region

End Namespace
