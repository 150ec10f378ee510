' A check box that can hide its dotted focus rectangle and that writes a generated help message
' into another control, TargetControl, while the pointer is over it or while it has focus.
' HelpMessage.CreateMessage builds that message from this control, reading the item name,
' explanation and override text that this class stores for the IHelpMessageControl interface.
' Mouse enter saves the target's current text before replacing it, and mouse leave puts that text
' back only if the target still shows this control's message. Focus enter writes the message
' without saving anything, and focus leave empties the target.
Imports System.ComponentModel

Namespace Win.Forms.ObtaTra

    ''' <summary>
    ''' Hidden from the toolbox; the constructor is Protected Friend, so instances come only from
    ''' derived classes or from code in this assembly.
    ''' </summary>
    <ToolboxItem(False)> _
    Public Class CheckBoxExBase
        Inherits System.Windows.Forms.CheckBox
        Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl

        Protected Friend Sub New()
        End Sub

#Region " Constructor "

        Private _MyShowFocusCues As Boolean = False

        ''' <summary>
        ''' フォーカス枠(点線枠)を表示するかどうかを指定します。
        ''' </summary>
        ''' <value>フォーカス枠(点線枠)を表示する場合は True、表示しない場合は False。規定値は False。</value>
        <Description("フォーカス枠(点線枠)を表示するかどうかを指定します。"), Category("MyProperty")> _
        <DefaultValue(False)> _
        Public Property MyShowFocusCues() As Boolean
            Get
                Return _MyShowFocusCues
            End Get
            Set(ByVal value As Boolean)
                _MyShowFocusCues = value
            End Set
        End Property

        ''' <summary>
        ''' 上記メンバーを公開するため、ShowFocusCuesをオーバーライド
        ''' </summary>
        Protected Overrides ReadOnly Property ShowFocusCues() As Boolean
            Get
                ' Windows Forms reads ShowFocusCues when it decides whether to draw the focus
                ' rectangle. Routing it to MyShowFocusCues lets the designer switch the rectangle
                ' on; with the default False it stays hidden even when the check box has keyboard
                ' focus.
                Return MyShowFocusCues
            End Get
        End Property

#End Region

#Region " IHelpMessageControl "

        ''' <summary>
        ''' 自動生成された制限に関する文字列を取得します。
        ''' 設定は出来ません。
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        <Browsable(False)> _
        Public ReadOnly Property AutoCreateLimitMessage() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.AutoCreateLimitMessage
            Get
                ' Computed on every read by passing this control to HelpMessage.GetScopeString,
                ' with nothing cached.
                Return GalveTor.Win.Forms.GsHelp.HelpMessage.GetScopeString(CType(Me, System.Windows.Forms.Control))
            End Get
        End Property

        ''' <summary>
        ''' コントロールの説明用の文字列を設定、取得します。
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        <Category("MyPropertyHelp")> _
        <Description("入力内容の説明などを取得/設定します。")> _
        <Editor(GetType(System.ComponentModel.Design.MultilineStringEditor), GetType(System.Drawing.Design.UITypeEditor))> _
        <DefaultValue("")> _
        Public Property ExplaintText() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.ExplaintText
            Get
                Return _ExplaintText
            End Get
            Set(ByVal value As String)
                _ExplaintText = value
            End Set
        End Property
        Private _ExplaintText As String = String.Empty

        ''' <summary>
        ''' 項目名を設定、取得します。
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        <Category("MyPropertyHelp")> _
        <DefaultValue("")> _
        <Description("項目の用途を表す名称を取得/設定します。")> _
        Public Property ControlName() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.ItemName
            Get
                Return _ControlName
            End Get
            Set(ByVal value As String)
                _ControlName = value
            End Set
        End Property
        Private _ControlName As String = String.Empty

        ''' <summary>
        ''' 自動生成された制限に関する文字列を上書きする為に使用します。
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        <Category("MyPropertyHelp")> _
        <Description("何らかの制限を通知する為の文字列を取得/設定します。指定した場合自動生成される範囲より優先されます。")> _
        <Editor(GetType(System.ComponentModel.Design.MultilineStringEditor), GetType(System.Drawing.Design.UITypeEditor))> _
        <DefaultValue("")> _
        Public Property OverWriteLimitMessage() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.OverWriteLimitMessage
            Get
                Return _OverWriteLimitMessage
            End Get
            Set(ByVal value As String)
                _OverWriteLimitMessage = value
            End Set
        End Property
        Private _OverWriteLimitMessage As String = String.Empty

        ''' <summary>
        ''' Scope always reads as Nothing and drops any assignment, and it is hidden from both the
        ''' property grid and IntelliSense.
        ''' </summary>
        <Browsable(False)> _
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Property Scope() As ValueScope Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.Scope
            Get
                Return Nothing
            End Get
            Set(ByVal value As ValueScope)
            End Set
        End Property

        <Category("MyPropertyHelp")> _
        <Description("生成したヘルプメッセージを実際に表示させるコントロールを取得/設定します。")> _
        Public Property TargetControl() As System.Windows.Forms.Control Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.TargetControl
            Get
                Return _TargetControl
            End Get
            Set(ByVal value As System.Windows.Forms.Control)
                _TargetControl = value
            End Set
        End Property
        ''' <summary>
        ''' Designer pair found by naming convention: TargetControl is written to the designer code
        ''' only when one is set, and Reset in the property grid clears it to Nothing.
        ''' </summary>
        Private Function ShouldSerializeTargetControl() As Boolean
            Return TargetControl IsNot Nothing
        End Function
        Protected Sub ResetTargetControl()
            TargetControl = Nothing
        End Sub

        Private _TargetControl As System.Windows.Forms.Control = Nothing

#End Region

#Region " IHelpMessageControl ハンドリング "

        ''' <summary>
        ''' Stores the target's current text in TargetControlMessageStock before overwriting it, so
        ''' OnMouseLeave can put it back; the base handler runs afterwards, so MouseEnter
        ''' subscribers already see the help text.
        ''' </summary>
        Protected Overrides Sub OnMouseEnter(ByVal e As System.EventArgs)
            '説明文を生成
            Try
                If TargetControl IsNot Nothing Then
                    TargetControlMessageStock = TargetControl.Text
                    TargetControl.Text = GalveTor.Win.Forms.GsHelp.HelpMessage.CreateMessage(CType(Me, System.Windows.Forms.Control))
                End If
            Catch ex As Exception
                Throw
            End Try

            MyBase.OnMouseEnter(e)
        End Sub

        Private TargetControlMessageStock As String = String.Empty

        Protected Overrides Sub OnMouseLeave(ByVal e As System.EventArgs)
            '説明文を削除
            Try
                If TargetControl IsNot Nothing Then
                    ' Regenerates the message and compares: if the target still shows it, the
                    ' saved text is restored; if other code changed the target's text meanwhile,
                    ' that newer text stays. Example: target shows "Ready"; entering saves "Ready"
                    ' and shows the help; leaving finds the help unchanged and puts "Ready" back.
                    If TargetControl.Text = GalveTor.Win.Forms.GsHelp.HelpMessage.CreateMessage(CType(Me, System.Windows.Forms.Control)) Then
                        TargetControl.Text = TargetControlMessageStock
                    End If
                End If
            Catch ex As Exception
                Throw
            End Try

            MyBase.OnMouseLeave(e)
        End Sub

        ''' <summary>
        ''' Focus entry writes the help message without touching TargetControlMessageStock, so a
        ''' later mouse leave restores whatever text the previous mouse enter saved.
        ''' </summary>
        Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
            '説明文を生成
            Try
                If TargetControl IsNot Nothing Then
                    TargetControl.Text = GalveTor.Win.Forms.GsHelp.HelpMessage.CreateMessage(CType(Me, System.Windows.Forms.Control))
                End If
            Catch ex As Exception
                Throw
            End Try

            MyBase.OnEnter(e)
        End Sub

        ''' <summary>
        ''' Unlike OnMouseLeave, this clears the target to an empty string rather than restoring its
        ''' earlier text.
        ''' </summary>
        Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
            '説明文を削除
            Try
                If TargetControl IsNot Nothing Then
                    TargetControl.Text = String.Empty
                End If
            Catch ex As Exception
                Throw
            End Try

            MyBase.OnLeave(e)
        End Sub
#End Region

    End Class
End Namespace
