' Two panel controls are defined here. PanelExBase turns on resize redraw and double buffering
' when it is constructed. It remembers the resize-redraw style it started with, so turning
' MyDoubleBuffered off can restore that style. It also holds a design-time margin/padding line
' flag and two line colours (defaults Red and Blue) behind IMyDesigner, with ShouldSerialize/Reset
' pairs for the colours. PanelMyBorderEx builds on it: it creates its MyBorder on first use, draws
' each side whose style is not None before the base paint runs, and hides the inherited
' BorderStyle.
Option Explicit On
Option Strict On
Imports System.ComponentModel

Namespace Win.Forms.ObtaTra
    ''' <summary>
    ''' パネルコントロールの基本コントロール
    ''' </summary>
    ''' <remarks>パネルコントロールの基本コントロールです。</remarks>
    <Designer(GetType(GalveTor.Win.Forms.Design.PanelExBaseDesigner))> _
   <ToolboxItem(False)> _
    Public Class PanelExBase
        Inherits Panel
        Implements IMyDesigner

#Region " 変数 "
        ''' <summary>
        ''' ResizeRedraw style as it was before the constructor forced it on; the MyDoubleBuffered
        ''' setter puts this value back when buffering is switched off.
        ''' </summary>
        Dim _OrgResizeRedrawFlg As Boolean = False
#End Region

#Region " コンストラクタ "
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Protected Friend Sub New()
            MyBase.New()
            ' Must be read before the SetStyle call below, otherwise the saved value would always
            ' be True.
            _OrgResizeRedrawFlg = Me.GetStyle(ControlStyles.ResizeRedraw)
            Me.SetStyle(ControlStyles.ResizeRedraw, True)    'サイズ可変のコントロールの場合有効にしておく 
            Me.DoubleBuffered = True
        End Sub
#End Region

#Region " MyDoubleBuffered "

        ''' <summary>
        ''' チラつきを抑えます。
        ''' </summary>
        <Category("MyProperty")> _
            <DefaultValue(True)> _
            <Description("ダブルバッファリングを有効にします。")> _
         Public Overloads Property MyDoubleBuffered() As Boolean
            Get
                Return MyBase.DoubleBuffered
            End Get
            Set(ByVal value As Boolean)
                ' Enabling forces ResizeRedraw to True; disabling restores the style captured in
                ' the constructor rather than simply clearing it.
                If value Then
                    Me.SetStyle(ControlStyles.ResizeRedraw, value)    'サイズ可変のコントロールの場合有効にしておく 
                Else
                    Me.SetStyle(ControlStyles.ResizeRedraw, _OrgResizeRedrawFlg)
                End If
                ' Wraps the protected DoubleBuffered; its default of True matches what the
                ' constructor sets.
                MyBase.DoubleBuffered = value
            End Set
        End Property

#End Region

#Region " DesignetTime Information(Of Margin and Padding Line Information) "
#Region " DesignTimeMarginAndPaddingLineVisible "
        ''' <summary>
        ''' デザイン時のMargin及びPaddingラインの表示フラグ
        ''' </summary>
        Private _DesignTimeMarginAndPaddingLineVisible As Boolean = False
        ''' <summary>
        ''' Margin及びPaddingラインを表示するかどうか。(デザイナ時のみ)
        ''' </summary>
        <Category("MyDesignTimeProperty")> _
            <Description("Margin及びPadding境界線を描画するかどうかを指定します。" + vbCrLf + _
            "※境界線はデザイン時のみで実行時は表示されません。")> _
            <DefaultValue(False)> _
            <EditorBrowsable(EditorBrowsableState.Never)> _
         Public Property DesignTimeMarginAndPaddingLineVisible() As Boolean Implements IMyDesigner.DesignTimeMarginAndPaddingLineVisible
            Get
                Return Me._DesignTimeMarginAndPaddingLineVisible
            End Get
            Set(ByVal value As Boolean)
                Me._DesignTimeMarginAndPaddingLineVisible = value
            End Set
        End Property
#End Region

#Region " DesignTimeMarginLineColor "
        ''' <summary>
        ''' デザインタイムのマージンの色
        ''' </summary>
        Private _DesignTimeMarginLineColor As Color = Color.Red
        ''' <summary>
        ''' デザインタイムのマージンの色
        ''' </summary>
        <Browsable(False)> _
        <EditorBrowsable(EditorBrowsableState.Never)> _
         Public Property DesignTimeMarginLineColor() As Color Implements IMyDesigner.DesignTimeMarginLineColor
            Get
                Return Me._DesignTimeMarginLineColor
            End Get
            Set(ByVal value As Color)
                Me._DesignTimeMarginLineColor = value
            End Set
        End Property
        'シリアライズ判定関数
        Private Function ShouldSerializeDesignTimeMarginLineColor() As Boolean
            ' The designer writes this property into generated code only when this returns True,
            ' so the Red default is never emitted; keep this value equal to the field initializer
            ' and the Reset method.
            Return (Me._DesignTimeMarginLineColor <> Color.Red)
        End Function

        '色リセット関数
        Protected Sub ResetDesignTimeMarginLineColor()
            ' Paired with ShouldSerializeDesignTimeMarginLineColor; after a reset that function
            ' returns False again.
            Me._DesignTimeMarginLineColor = Color.Red
        End Sub
#End Region

#Region " DesignTimePaddingLineColor "
        ''' <summary>
        ''' デザインタイムのパディングの色
        ''' </summary>
        Private _DesignTimePaddingLineColor As Color = Color.Blue
        ''' <summary>
        ''' デザインタイムのパディングの色
        ''' </summary>
        <Browsable(False)> _
        <EditorBrowsable(EditorBrowsableState.Never)> _
         Public Property DesignTimePaddingLineColor() As Color Implements IMyDesigner.DesignTimePaddingLineColor
            Get
                Return Me._DesignTimePaddingLineColor
            End Get
            Set(ByVal value As Color)
                Me._DesignTimePaddingLineColor = value
            End Set
        End Property
        'シリアライズ判定関数
        Private Function ShouldSerializeDesignTimePaddingLineColor() As Boolean
            ' Same rule as the margin colour, with Blue as the default that is never serialized.
            Return (Me._DesignTimePaddingLineColor <> Color.Blue)
        End Function

        '色リセット関数
        Protected Sub ResetDesignTimePaddingLineColor()
            ' Must use the same colour as the field initializer and the comparison above, or a
            ' reset value would still be serialized.
            Me._DesignTimePaddingLineColor = Color.Blue
        End Sub

#End Region

#End Region

    End Class

    ''' <summary>
    ''' 罫線のスタイルを設定する事が可能なパネルコントロールクラス
    ''' </summary>
    ''' <remarks>罫線のスタイルを設定する事が可能なパネルコントロールクラスです。</remarks>
    <Designer(GetType(GalveTor.Win.Forms.Design.PanelMyBorderExDesigner))> _
    <ToolboxItem(True)> _
    <DebuggerStepThrough()>
    Public Class PanelMyBorderEx
        Inherits PanelExBase
        Implements IBorder

#Region " 罫線の設定 "
#Region " Border "
        ''' <summary>
        ''' Stays Nothing until the Border getter first runs.
        ''' </summary>
        Dim _Border As MyBorder = Nothing
        ''' <summary>
        ''' Content serialization makes the designer write the MyBorder's own properties instead of
        ''' assigning a new object, which a ReadOnly property could not accept.
        ''' </summary>
        <Category("MyProperty")> _
            <Editor(GetType(GalveTor.Drawing.Design.MyBorderEditor), GetType(System.Drawing.Design.UITypeEditor))> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
    <Description("上下左右で独立した罫線を設定します。")>
        Public ReadOnly Property Border As MyBorder Implements IBorder.Border
            Get
                ' Created on first access, so callers such as OnPaint never receive Nothing.
                If _Border Is Nothing Then
                    _Border = New MyBorder
                End If
                Return _Border
            End Get
        End Property
#End Region
#Region " BorderStyleの隠蔽 "
        ''' <summary>
        ''' Obsolete with the error flag makes compiling against this property through this type
        ''' fail. The setter discards any value, and the getter still reports the base setting.
        ''' </summary>
        <Browsable(False)>
        <Obsolete("BorderStyleプロパティは無効です。Borderプロパティを使用してください。", True)>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Property BorderStyle As BorderStyle
            Get
                ' Shadows hides only the member reached through this type; a reference typed as
                ' Panel still reaches the base BorderStyle.
                Return MyBase.BorderStyle
            End Get
            Set(ByVal value As BorderStyle)
            End Set
        End Property
#End Region

        ''' <summary>
        ''' 罫線を描画します。
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            '上罫線 
            If Border.TopStyle <> MyBorderStyleEnum.None Then
                ' Each side is tested and drawn on its own, so any mix of styled and None sides
                ' works; all four draw against the full client rectangle.
                ControlPaintEx.DrawMyBorderTopLine(e.Graphics, Me.ClientRectangle, Me.Border.TopColor, Me.Border.TopStyle)
            End If
            '右罫線 
            If Border.RightStyle <> MyBorderStyleEnum.None Then
                ' Right side, drawn after the top, so where two lines meet at a corner the later
                ' side is drawn over the earlier one.
                ControlPaintEx.DrawMyBorderRightLine(e.Graphics, Me.ClientRectangle, Me.Border.RightColor, Me.Border.RightStyle)
            End If
            '下罫線 
            If Border.BottomStyle <> MyBorderStyleEnum.None Then
                ' Bottom side, skipped when its style is None.
                ControlPaintEx.DrawMyBorderBottomLine(e.Graphics, Me.ClientRectangle, Me.Border.BottomColor, Me.Border.BottomStyle)
            End If
            '左罫線 
            If Border.LeftStyle <> MyBorderStyleEnum.None Then
                ' Left side, drawn last of the four.
                ControlPaintEx.DrawMyBorderLeftLine(e.Graphics, Me.ClientRectangle, Me.Border.LeftColor, Me.Border.LeftStyle)
            End If

            ' Because the Paint event is raised here, after the borders are drawn, any Paint
            ' handler draws on top of them.
            MyBase.OnPaint(e)   'イベントの重複を避けるため、最後に呼び出す 
        End Sub

#End Region

    End Class
End Namespace
