' A fixed-size label, 70 by 20 pixels with centred text, that keeps AutoSize switched off and can
' hold a reference to a child control; colour and required-item handling come from LabelExBase.
Imports System.ComponentModel
Namespace Win.Forms.ObtaTra
    <ToolboxItem(True), DebuggerStepThrough()> _
    Public Class LabelEx
        Inherits LabelExBase

        Sub New()
            MyBase.New()

            InitializeMyBaseProperty()

        End Sub

        Private Sub InitializeMyBaseProperty()
            ' Written to MyBase because the overridden AutoSize setter below discards values.
            MyBase.AutoSize = False
            Me.Size = New System.Drawing.Size(70, 20)
            MyBase.TextAlign = ContentAlignment.MiddleCenter
        End Sub

        ''' <summary>
        ''' 子コントロールを設定します。
        ''' </summary>
        ''' <remarks></remarks>
        <Category("MyProperty")> _
        <Description("子コントロールを設定します。")> _
        Public Property ChildControl() As System.Windows.Forms.Control
            Get
                Return _ChildControl
            End Get
            Set(ByVal value As System.Windows.Forms.Control)
                _ChildControl = value
            End Set
        End Property
        Private _ChildControl As System.Windows.Forms.Control = Nothing

        ''' <summary>
        ''' The designer writes ChildControl only when one is set; Reset clears it to Nothing. No
        ''' code here reads the reference.
        ''' </summary>
        Private Function ShouldSerializeChildControl() As Boolean
            Return _ChildControl IsNot Nothing
        End Function

        Protected Sub ResetChildControl()
            ChildControl = Nothing
        End Sub

        ''' <summary>
        ''' AutoSize always reads False, ignores assignments and is hidden from the grid and
        ''' IntelliSense, so the size set in the constructor stays in force.
        ''' </summary>
        <Browsable(False)> _
        <DefaultValue(False)> _
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Property AutoSize() As Boolean
            Get
                Return False
            End Get
            Set(ByVal value As Boolean)
            End Set
        End Property

        ''' <summary>
        ''' The DefaultValue matches the constructor's MiddleCenter, so the designer writes
        ''' TextAlign only when it has been changed.
        ''' </summary>
        <DefaultValue(ContentAlignment.MiddleCenter)> _
        Public Overrides Property TextAlign() As ContentAlignment
            Get
                Return MyBase.TextAlign
            End Get
            Set(ByVal value As ContentAlignment)
                MyBase.TextAlign = value
            End Set
        End Property

    End Class
End Namespace
