' A panel that replaces the standard BorderStyle with its own MyBorderStyle and paints that border
' itself in OnPaint. It uses two cached pens, one ButtonShadow gray and one white. Setting
' MyBorderStyle rebuilds the pens in the widths the chosen style needs, turns the native border
' off and repaints. Resizing also repaints, so the lines follow the new edges. PanelExDesigner's
' glyph reads MyBorderStyle through IMyBorderStyle and draws a dashed frame at design time when
' the style is None. Dispose releases both pens.
Imports System.ComponentModel.Design
Imports System.ComponentModel
Imports GrapeCity.Win.Common
Imports System.Security.Permissions
Imports GalveTor.Win.Forms.ObtaTra

Namespace Win.Forms.ObtaTra
    ''' <summary>
    ''' パネルに境界線機能を追加します
    ''' </summary>
    ''' <remarks></remarks>
    <Designer(GetType(GalveTor.Win.Forms.Design.PanelExDesigner)), ToolboxItem(True), System.Diagnostics.DebuggerStepThrough()> _
    Public Class PanelEx
        Inherits PanelExBase
        Implements IMyBorderStyle

        Public Sub New()
            MyBase.New()
        End Sub

#Region "プロパティ、フィールド"
        ''' <summary>
        ''' The initial pens match the Single and Inset widths. MyBorderStyle replaces them when a
        ''' style is chosen, so OnPaint never creates pens.
        ''' </summary>
        Private BorderColorPen As Pen = New Pen(System.Drawing.SystemColors.ButtonShadow, 1)
        Private BorderWhitePen As Pen = New Pen(Color.White, 3)
#End Region

#Region "境界線プロパティ"
        ''' <summary>
        ''' コントロールの境界線を取得または設定します。
        ''' </summary>
        ''' <remarks></remarks>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        <Browsable(False)> _
        <ObsoleteAttribute("BorderStyleプロパティは無効です。MyBorderStyleプロパティを使用してください。", True)> _
        Public Overloads Property BorderStyle() As BorderStyle
            Get
                ' BorderStyle is hidden from the property grid and IntelliSense, and Obsolete with
                ' True makes any code using it on PanelEx fail to compile. Reads return the base
                ' value, which MyBorderStyle keeps at None, and writes are ignored.
                Return MyBase.BorderStyle
            End Get
            Set(ByVal value As BorderStyle)
                'ドットでマークされなくす為のオーバーライド
                '使われない様に、Obsoleteにする
            End Set
        End Property

        ''' <summary>
        ''' None is also the value that ShouldSerializeMyBorderStyle treats as the default.
        ''' </summary>
        Private _MyBorderStyle As MyBorderStyleEnum = MyBorderStyleEnum.None
        ''' <summary>
        ''' コントロールの境界線を取得または設定します。
        ''' </summary>
        ''' <remarks></remarks>
        <Category("MyProperty"), Description("コントロールの境界線を設定します。")> _
        Public Property MyBorderStyle() As MyBorderStyleEnum Implements IMyBorderStyle.MyBorderStyle
            Get
                Return Me._MyBorderStyle
            End Get
            Set(ByVal value As MyBorderStyleEnum)
                Me._MyBorderStyle = value
                ' Each case disposes the pens it replaces before creating new ones. Single
                ' replaces only the gray pen because its drawing never uses the white one, and
                ' None keeps whatever pens already exist.
                Select Case value
                    Case MyBorderStyleEnum.Single
                        BorderColorPen.Dispose()
                        BorderColorPen = New Pen(System.Drawing.SystemColors.ButtonShadow, 1)
                    Case MyBorderStyleEnum.Inset
                        BorderColorPen.Dispose()
                        BorderWhitePen.Dispose()
                        BorderColorPen = New Pen(System.Drawing.SystemColors.ButtonShadow, 1)
                        BorderWhitePen = New Pen(Color.White, 3)
                    Case MyBorderStyleEnum.InsetDouble
                        BorderColorPen.Dispose()
                        BorderWhitePen.Dispose()
                        BorderColorPen = New Pen(System.Drawing.SystemColors.ButtonShadow, 1)
                        BorderWhitePen = New Pen(Color.White, 1)
                    Case MyBorderStyleEnum.Outset
                        BorderColorPen.Dispose()
                        BorderWhitePen.Dispose()
                        ' Outset uses a 3-pixel gray pen and a 1-pixel white one, the reverse of
                        ' Inset.
                        BorderColorPen = New Pen(System.Drawing.SystemColors.ButtonShadow, 3)
                        BorderWhitePen = New Pen(Color.White, 1)
                    Case MyBorderStyleEnum.OutsetDouble
                        BorderColorPen.Dispose()
                        BorderWhitePen.Dispose()
                        BorderColorPen = New Pen(System.Drawing.SystemColors.ButtonShadow, 1)
                        BorderWhitePen = New Pen(Color.White, 1)
                    Case MyBorderStyleEnum.None
                        'Pen作成は不要
                    Case Else
                        '落とし穴のためのインサート
                End Select
                ' Keeps the native border off so that only the lines drawn in OnPaint appear, then
                ' invalidates so the new style is painted.
                MyBase.BorderStyle = System.Windows.Forms.BorderStyle.None
                Me.Invalidate()
            End Set
        End Property
        ''' <summary>
        ''' デフォルト値を設定する場合、プロパティにShouldSerializeプレフィックスを付けたメソッドを作成します。
        ''' 返却するブール値がTrueの場合は値を保存します。
        ''' Falseの場合、リソース内に値を設定するコードの作成を抑制します。 
        ''' </summary>
        ''' <returns>保持しているプロパティがデフォルトの設定かを返却します。</returns>
        ''' <remarks></remarks>
        Private Function ShouldSerializeMyBorderStyle() As Boolean
            ' The designer writes MyBorderStyle into generated code only when it differs from
            ' None.
            Return Not Me.MyBorderStyle.Equals(MyBorderStyleEnum.None)
        End Function
        ''' <summary>
        ''' 設定されているプロパティの状態をナルまたはデフォルトに戻します。処理コードの自動作成機能を利用する場合、プロパティにRestプレフィックスを付けたメソッドを作成します。
        ''' この場合、対象周辺のプロパティ作成のコードはInitializeComponentに追加されずに、コンストラクタの一番下部に追加されます。
        ''' </summary>
        ''' <remarks></remarks>
        Protected Overridable Sub ResetMyBorderStyle()
            ' Assigns through the setter, so the pens, the native border and the repaint are
            ' handled as for any other assignment.
            Me.MyBorderStyle = MyBorderStyleEnum.None
        End Sub

        ''' <summary>
        ''' MyBorderStyleに応じた罫線を描画コントロールに適用します。
        ''' </summary>
        ''' <remarks></remarks>
        <System.Diagnostics.DebuggerStepThrough()> _
        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            ' Base painting runs first so the border lines are drawn on top of the panel's own
            ' content.
            MyBase.OnPaint(e)
            Select Case MyBorderStyle
                Case MyBorderStyleEnum.Single
                    ' Width and height are reduced by one because DrawRectangle covers width+1
                    ' pixels. On a 100x50 client area this rectangle ends at x=99 and y=49, the
                    ' last visible column and row.
                    Dim BorderSingle As New Rectangle(0, 0, Me.ClientRectangle.Width - 1, Me.ClientRectangle.Height - 1)
                    e.Graphics.DrawRectangle(BorderColorPen, BorderSingle)
                Case MyBorderStyleEnum.Inset
                    Dim BorderInsetWhite As New Rectangle(0, 0, Me.ClientRectangle.Width - 1, Me.ClientRectangle.Height - 1)
                    e.Graphics.DrawRectangle(BorderWhitePen, BorderInsetWhite)
                    Dim BorderInsetGray As New Rectangle(0, 0, Me.ClientRectangle.Width - 2, Me.ClientRectangle.Height - 2)
                    ' The gray frame is one pixel smaller and drawn second, so it covers part of
                    ' the 3-pixel white frame. With a width of 100, white stays visible at x=99,
                    ' just right of the gray line at x=98.
                    e.Graphics.DrawRectangle(BorderColorPen, BorderInsetGray)
                Case MyBorderStyleEnum.InsetDouble
                    ' Draws two nested frames: the outer one gray at top and left and white at
                    ' bottom and right, the inner one two pixels in with the colors swapped. For a
                    ' width of 100, the outer right edge is x=99 and the inner right edge is x=97.
                    e.Graphics.DrawLine(BorderColorPen, 0, 0, Me.ClientRectangle.Width - 2, 0)
                    e.Graphics.DrawLine(BorderColorPen, 0, 0, 0, Me.ClientRectangle.Height - 2)
                    e.Graphics.DrawLine(BorderWhitePen, 0, Me.ClientRectangle.Height - 1, Me.ClientRectangle.Width - 1, Me.ClientRectangle.Height - 1)
                    e.Graphics.DrawLine(BorderWhitePen, Me.ClientRectangle.Width - 1, 0, Me.ClientRectangle.Width - 1, Me.ClientRectangle.Height - 1)
                    e.Graphics.DrawLine(BorderWhitePen, 2, 2, Me.ClientRectangle.Width - 4, 2)
                    e.Graphics.DrawLine(BorderWhitePen, 2, 2, 2, Me.ClientRectangle.Height - 4)
                    e.Graphics.DrawLine(BorderColorPen, 2, Me.ClientRectangle.Height - 3, Me.ClientRectangle.Width - 3, Me.ClientRectangle.Height - 3)
                    e.Graphics.DrawLine(BorderColorPen, Me.ClientRectangle.Width - 3, 2, Me.ClientRectangle.Width - 3, Me.ClientRectangle.Height - 3)
                Case MyBorderStyleEnum.Outset
                    Dim BorderOutsetGray As New Rectangle(0, 0, Me.ClientRectangle.Width - 1, Me.ClientRectangle.Height - 1)
                    ' Outset reverses Inset: the 3-pixel gray frame goes first and the 1-pixel
                    ' white frame, one pixel smaller, goes on top.
                    e.Graphics.DrawRectangle(BorderColorPen, BorderOutsetGray)
                    Dim BorderOutsetWhite As New Rectangle(0, 0, Me.ClientRectangle.Width - 2, Me.ClientRectangle.Height - 2)
                    e.Graphics.DrawRectangle(BorderWhitePen, BorderOutsetWhite)
                Case MyBorderStyleEnum.OutsetDouble
                    ' Same geometry as InsetDouble, with the gray and white pens exchanged.
                    e.Graphics.DrawLine(BorderWhitePen, 0, 0, Me.ClientRectangle.Width - 2, 0)
                    e.Graphics.DrawLine(BorderWhitePen, 0, 0, 0, Me.ClientRectangle.Height - 2)
                    e.Graphics.DrawLine(BorderColorPen, 0, Me.ClientRectangle.Height - 1, Me.ClientRectangle.Width - 1, Me.ClientRectangle.Height - 1)
                    e.Graphics.DrawLine(BorderColorPen, Me.ClientRectangle.Width - 1, 0, Me.ClientRectangle.Width - 1, Me.ClientRectangle.Height - 1)
                    e.Graphics.DrawLine(BorderColorPen, 2, 2, Me.ClientRectangle.Width - 4, 2)
                    e.Graphics.DrawLine(BorderColorPen, 2, 2, 2, Me.ClientRectangle.Height - 4)
                    e.Graphics.DrawLine(BorderWhitePen, 2, Me.ClientRectangle.Height - 3, Me.ClientRectangle.Width - 3, Me.ClientRectangle.Height - 3)
                    e.Graphics.DrawLine(BorderWhitePen, Me.ClientRectangle.Width - 3, 2, Me.ClientRectangle.Width - 3, Me.ClientRectangle.Height - 3)
                Case MyBorderStyleEnum.None
                    '枠線なし 表示なし
                Case Else
                    '落とし穴のためのインサート
            End Select
        End Sub
#End Region

#Region "境界線イベント"
        Private Sub PanelEx_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
            ' Repaints the whole control on resize so the lines drawn at Width-1 and Height-1 move
            ' to the new edges.
            Me.Invalidate()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                ' The pens are GDI+ objects owned by this control and are released only on an
                ' explicit Dispose, not on the finalizer path.
                BorderColorPen.Dispose()
                BorderWhitePen.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

#End Region

    End Class
End Namespace
#Region "追加"

#End Region
