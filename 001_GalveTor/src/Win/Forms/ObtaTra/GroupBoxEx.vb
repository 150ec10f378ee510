' Group box that turns on double buffering and ResizeRedraw when constructed and lets the designer
' switch both through MyDoubleBuffered. GroupBoxEx is the toolbox-visible subclass and adds only a
' constructor.
Option Explicit On
Option Infer Off
Option Strict On

Namespace Win.Forms.ObtaTra

    <System.ComponentModel.ToolboxItem(True)> _
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class GroupBoxEx
        Inherits GroupBoxExBase

        Public Sub New()

        End Sub

    End Class
    ''' <summary>
    ''' GroupBoxExBase
    ''' </summary>
    ''' <remarks></remarks>
    <System.ComponentModel.ToolboxItem(False)> _
    Public Class GroupBoxExBase
        Inherits System.Windows.Forms.GroupBox

        Private _OrgResizeRedrawFlg As Boolean = False
        Private _myDoubleBuffered As Boolean = True

        Public Sub New()
            MyBase.New()
            ' Saves the style value in force before this constructor changes it, so switching
            ' MyDoubleBuffered off restores that value instead of forcing False.
            _OrgResizeRedrawFlg = Me.GetStyle(System.Windows.Forms.ControlStyles.ResizeRedraw)
            Me.SetStyle(System.Windows.Forms.ControlStyles.ResizeRedraw, True)
            Me.DoubleBuffered = True
        End Sub

        <System.ComponentModel.DefaultValue(True)> _
        <System.ComponentModel.Description("ダブルバッファリングを有効にします。")> _
        <System.ComponentModel.Category("MyProperty")> _
        Public Property MyDoubleBuffered() As Boolean
            Get
                ' Returns the live DoubleBuffered value rather than a field, so it always matches
                ' what the constructor or the setter last applied.
                Return Me.DoubleBuffered
            End Get
            Set(ByVal value As Boolean)
                If value = True Then
                    'ResizeはWin7のAeroでのちらつき（わずかにアニメーションが発生している？）
                    ' Dobule~を有効化の場合に自動設定する動作が、有効になると発生（OSの仕様？）
                    'なので、ダブルバッファリング有効化の場合、先にResizeRedrawを設定する
                    Me.SetStyle(System.Windows.Forms.ControlStyles.ResizeRedraw, value)
                Else
                    Me.SetStyle(System.Windows.Forms.ControlStyles.ResizeRedraw, _OrgResizeRedrawFlg)

                End If
                Me.DoubleBuffered = value
            End Set
        End Property

    End Class


End Namespace
