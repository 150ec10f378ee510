' Draws a rectangle's border one side at a time onto a Graphics, and each side can have its own
' color and style. The public DrawMyBorder skips any side whose color equals Color.Empty and calls
' the Friend side routines in the order top, right, bottom, left; the shorter overload gives all
' four sides one color and style. Each side routine reads two shared pens, a colored one and a
' white one, and picks its line coordinates from the style. None and Single draw one line, Inset
' and Outset draw a colored and a white line side by side, and the Double styles move the inner
' line two pixels in. Both pens are static fields created on first use and reused by every call.
Imports System.Drawing.Drawing2D
Imports System.ComponentModel


Namespace Win.Forms

    ''' <summary>
    ''' ボーダー描画拡張クラス
    ''' </summary>
    Public Class ControlPaintEx


        ''' <summary>
        ''' One Pen instance shared by every border drawing call; it is created on the first read of
        ''' CurrentColorPen and afterwards only reconfigured, never replaced.
        ''' </summary>
        Private Shared _CurrentColorPen As Pen = Nothing

        ''' <summary>
        ''' Returns the shared colored pen after setting its dash style, color and width, so a
        ''' caller must finish with the returned pen before the next read reconfigures the same
        ''' object. For example, a read with None and Red gives a dashed red 1-pixel pen, and a
        ''' later read with Single and Blue turns that same object into a solid blue pen.
        ''' </summary>
        Private Shared ReadOnly Property CurrentColorPen(ByVal pStyle As GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum, ByVal pColor As Color) As Pen
            Get

                If _CurrentColorPen Is Nothing Then
                    _CurrentColorPen = New Pen(pColor, 1)
                End If

                ' Only None gets a dashed colored pen; Single, Inset, InsetDouble, Outset,
                ' OutsetDouble and any other value get a solid one.
                Select Case pStyle
                    Case GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.None
                        _CurrentColorPen.DashStyle = Drawing2D.DashStyle.Dash
                    Case Else
                        _CurrentColorPen.DashStyle = Drawing2D.DashStyle.Solid
                End Select

                ' Color and width are set on every read because the shared instance may still hold
                ' the settings of the previous caller.
                _CurrentColorPen.Color = pColor
                _CurrentColorPen.Width = 1

                Return _CurrentColorPen
            End Get
        End Property

        ''' <summary>
        ''' Shared white pen for the second line of the two-line styles, created on the first read
        ''' of CurrentWhitePen; its dash style is never set, so it keeps the Pen default.
        ''' </summary>
        Private Shared _CurrentWhitePen As Pen = Nothing

        ''' <summary>
        ''' Returns Nothing for None and Single, which draw only with the colored pen, and returns
        ''' the shared white 1-pixel pen for every other style. The side routines read it
        ''' unconditionally but pass it to DrawLine only in the two-line branches.
        ''' </summary>
        Private Shared ReadOnly Property CurrentWhitePen(ByVal pStyle As GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum) As Pen
            Get

                If _CurrentWhitePen Is Nothing Then
                    _CurrentWhitePen = New Pen(Color.White, 1)
                End If

                ' The white pen is created above even when this branch returns Nothing, so a first
                ' call with None still allocates it.
                If pStyle = GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.None _
                OrElse pStyle = GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.Single Then
                    Return Nothing
                End If

                ' Only the width is reset here; the color stays white because it is set only at
                ' creation.
                _CurrentWhitePen.Width = 1

                Return _CurrentWhitePen
            End Get
        End Property


#Region " パブリック関数 "

#Region " DrawMyBorder "
        ''' <summary>
        ''' コントロールのボーダーを描画します。
        ''' </summary>
        ''' <param name="pGraphics"></param>
        ''' <param name="pBounds"></param>
        ''' <param name="pLeftColor"></param>
        ''' <param name="pLeftStyle"></param>
        ''' <param name="pTopColor"></param>
        ''' <param name="pTopStyle"></param>
        ''' <param name="pRightColor"></param>
        ''' <param name="pRightStyle"></param>
        ''' <param name="pBottomColor"></param>
        ''' <param name="pBottomStyle"></param>
        ''' <remarks></remarks>
        Public Shared Sub DrawMyBorder(ByVal pGraphics As Graphics, ByVal pBounds As Rectangle, _
                                       ByVal pLeftColor As Color, ByVal pLeftStyle As GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum, _
                                       ByVal pTopColor As Color, ByVal pTopStyle As GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum, _
                                       ByVal pRightColor As Color, ByVal pRightStyle As GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum, _
                                       ByVal pBottomColor As Color, ByVal pBottomStyle As GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum)

            ' A side is drawn only when its color differs from Color.Empty, so Color.Empty
            ' suppresses that side whatever its style; Color.Transparent does not equal
            ' Color.Empty and still goes through the drawing call. The order top, right, bottom,
            ' left decides which line is drawn last where two sides touch.
            If pTopColor <> Color.Empty Then
                DrawMyBorderTopLine(pGraphics, pBounds, pTopColor, pTopStyle)
            End If

            If pRightColor <> Color.Empty Then
                DrawMyBorderRightLine(pGraphics, pBounds, pRightColor, pRightStyle)
            End If

            If pBottomColor <> Color.Empty Then
                DrawMyBorderBottomLine(pGraphics, pBounds, pBottomColor, pBottomStyle)
            End If

            If pLeftColor <> Color.Empty Then
                DrawMyBorderLeftLine(pGraphics, pBounds, pLeftColor, pLeftStyle)
            End If

        End Sub

        ''' <summary>
        ''' コントロールのボーダーを描画します。
        ''' </summary>
        ''' <param name="pGraphics"></param>
        ''' <param name="pBounds"></param>
        ''' <param name="pColor"></param>
        ''' <param name="pStyle"></param>
        ''' <remarks></remarks>
        Public Shared Sub DrawMyBorder(ByVal pGraphics As Graphics, ByVal pBounds As Rectangle, _
                                      ByVal pColor As Color, ByVal pStyle As GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum)

            ' Forwards one color and style to all four sides, so passing Color.Empty here draws
            ' nothing at all.
            DrawMyBorder(pGraphics, pBounds, _
                         pColor, pStyle, _
                         pColor, pStyle, _
                         pColor, pStyle, _
                         pColor, pStyle)

        End Sub
#End Region

#End Region

#Region " クラス関数 "

#Region " DrawMyBorderTopLine / RightLine / BottomLine / LeftLine "

        ''' <summary>
        ''' Draws the top side on the row y = pBounds.Y and, for two-line styles, a second line one
        ''' or two rows below it. The outer line starts at the left edge and stops two pixels short
        ''' of the right edge, which leaves the last column to the right side. The style decides
        ''' which pen draws the outer line.
        ''' </summary>
        Friend Shared Sub DrawMyBorderTopLine(ByVal pGraphics As Graphics, ByVal pBounds As Rectangle, ByVal pColor As Color, ByVal pStyle As GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum)

            Dim LColorPen As Pen = Nothing
            LColorPen = CurrentColorPen(pStyle, pColor)

            Dim LWhitePen As Pen = Nothing
            ' This is Nothing for None and Single; those branches below never use it.
            LWhitePen = CurrentWhitePen(pStyle)

            Dim LStartX As Integer = 0
            Dim LEndX As Integer = 0
            Dim LStartY As Integer = 0
            Dim LEndY As Integer = 0

            ' There is no Case Else, so a style value not listed below draws nothing for this
            ' side.
            Select Case pStyle
                Case GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.None
                    ' None and Single share these coordinates and differ only in the pen's dash
                    ' style. With bounds (0, 0, 100, 30) the line runs from (0, 0) to (98, 0); x =
                    ' 99 belongs to the right side.
                    LStartX = pBounds.X      '開始X座標
                    LStartY = pBounds.Y      '開始Y座標
                    LEndX = pBounds.X + pBounds.Width - 2      '終点X座標
                    LEndY = pBounds.Y      '終点Y座標

                    pGraphics.DrawLine(LColorPen, LStartX, LStartY, LEndX, LEndY)

                Case GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.Single
                    LStartX = pBounds.X      '開始X座標
                    LStartY = pBounds.Y      '開始Y座標
                    LEndX = pBounds.X + pBounds.Width - 2      '終点X座標
                    LEndY = pBounds.Y      '終点Y座標

                    pGraphics.DrawLine(LColorPen, LStartX, LStartY, LEndX, LEndY)

                ' Inset draws the colored line on the outer row and the white line on the row just
                ' inside it.
                Case GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.Inset
                    LStartX = pBounds.X      '開始X座標
                    LStartY = pBounds.Y      '開始Y座標
                    LEndX = pBounds.X + pBounds.Width - 2      '終点X座標
                    LEndY = pBounds.Y      '終点Y座標

                    pGraphics.DrawLine(LColorPen, LStartX, LStartY, LEndX, LEndY)

                    ' The inner line is shortened by one pixel at each end: with bounds (0, 0,
                    ' 100, 30) it runs from (1, 1) to (97, 1).
                    LStartX = pBounds.X + 1      '開始X座標
                    LStartY = pBounds.Y + 1      '開始Y座標
                    LEndX = pBounds.X + pBounds.Width - 3      '終点X座標
                    LEndY = pBounds.Y + 1      '終点Y座標

                    pGraphics.DrawLine(LWhitePen, LStartX, LStartY, LEndX, LEndY)

                ' InsetDouble keeps the same outer colored line but puts the white line two rows
                ' in, which leaves the row between them undrawn.
                Case GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.InsetDouble
                    LStartX = pBounds.X      '開始X座標
                    LStartY = pBounds.Y      '開始Y座標
                    LEndX = pBounds.X + pBounds.Width - 2      '終点X座標
                    LEndY = pBounds.Y      '終点Y座標

                    pGraphics.DrawLine(LColorPen, LStartX, LStartY, LEndX, LEndY)

                    ' With bounds (0, 0, 100, 30) the inner line runs from (2, 2) to (96, 2), two
                    ' pixels in from each end.
                    LStartX = pBounds.X + 2      '開始X座標
                    LStartY = pBounds.Y + 2      '開始Y座標
                    LEndX = pBounds.X + pBounds.Width - 4      '終点X座標
                    LEndY = pBounds.Y + 2      '終点Y座標

                    pGraphics.DrawLine(LWhitePen, LStartX, LStartY, LEndX, LEndY)

                ' Outset uses the same coordinates as Inset with the pens swapped: white outside,
                ' colored inside.
                Case GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.Outset
                    LStartX = pBounds.X      '開始X座標
                    LStartY = pBounds.Y      '開始Y座標
                    LEndX = pBounds.X + pBounds.Width - 2      '終点X座標
                    LEndY = pBounds.Y      '終点Y座標

                    pGraphics.DrawLine(LWhitePen, LStartX, LStartY, LEndX, LEndY)

                    LStartX = pBounds.X + 1      '開始X座標
                    LStartY = pBounds.Y + 1      '開始Y座標
                    LEndX = pBounds.X + pBounds.Width - 3      '終点X座標
                    LEndY = pBounds.Y + 1      '終点Y座標

                    pGraphics.DrawLine(LColorPen, LStartX, LStartY, LEndX, LEndY)

                ' OutsetDouble mirrors InsetDouble with the pens swapped: a white outer row and a
                ' colored line two rows in.
                Case GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.OutsetDouble
                    LStartX = pBounds.X      '開始X座標
                    LStartY = pBounds.Y      '開始Y座標
                    LEndX = pBounds.X + pBounds.Width - 2      '終点X座標
                    LEndY = pBounds.Y      '終点Y座標

                    pGraphics.DrawLine(LWhitePen, LStartX, LStartY, LEndX, LEndY)

                    LStartX = pBounds.X + 2      '開始X座標
                    LStartY = pBounds.Y + 2      '開始Y座標
                    LEndX = pBounds.X + pBounds.Width - 4      '終点X座標
                    LEndY = pBounds.Y + 2      '終点Y座標

                    pGraphics.DrawLine(LColorPen, LStartX, LStartY, LEndX, LEndY)

            End Select

        End Sub

        ''' <summary>
        ''' Draws the right side on the column x = pBounds.X + pBounds.Width - 1, from top to
        ''' bottom. For Inset and InsetDouble the white line is the outer one here, the reverse of
        ''' the top side, and Outset is reversed too. So the colored and white lines swap places
        ''' between the top and left sides and the right and bottom sides.
        ''' </summary>
        Friend Shared Sub DrawMyBorderRightLine(ByVal pGraphics As Graphics, ByVal pBounds As Rectangle, ByVal pColor As Color, ByVal pStyle As GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum)

            Dim LColorPen As Pen = Nothing
            LColorPen = CurrentColorPen(pStyle, pColor)

            Dim LWhitePen As Pen = Nothing
            LWhitePen = CurrentWhitePen(pStyle)

            Dim LStartX As Integer = 0
            Dim LEndX As Integer = 0
            Dim LStartY As Integer = 0
            Dim LEndY As Integer = 0

            Select Case pStyle
                Case GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.None
                    ' With bounds (0, 0, 100, 30) the line runs from (99, 0) to (99, 28). It
                    ' starts on the top row, where the top side stopped at x = 98, and ends one
                    ' short of the bottom row y = 29.
                    LStartX = pBounds.X + pBounds.Width - 1      '開始X座標
                    LStartY = pBounds.Y      '開始Y座標
                    LEndX = pBounds.X + pBounds.Width - 1      '終点X座標
                    LEndY = pBounds.Y + pBounds.Height - 2      '終点Y座標

                    pGraphics.DrawLine(LColorPen, LStartX, LStartY, LEndX, LEndY)

                Case GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.Single
                    LStartX = pBounds.X + pBounds.Width - 1      '開始X座標
                    LStartY = pBounds.Y      '開始Y座標
                    LEndX = pBounds.X + pBounds.Width - 1      '終点X座標
                    LEndY = pBounds.Y + pBounds.Height - 2      '終点Y座標

                    pGraphics.DrawLine(LColorPen, LStartX, LStartY, LEndX, LEndY)

                ' The outer white line is at x = 99 and the inner colored line at x = 98, both
                ' from y = 0 to y = 28 for bounds (0, 0, 100, 30); the inner line is not shortened
                ' at the top.
                Case GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.Inset
                    LStartX = pBounds.X + pBounds.Width - 1      '開始X座標
                    LStartY = pBounds.Y      '開始Y座標
                    LEndX = pBounds.X + pBounds.Width - 1      '終点X座標
                    LEndY = pBounds.Y + pBounds.Height - 2      '終点Y座標

                    pGraphics.DrawLine(LWhitePen, LStartX, LStartY, LEndX, LEndY)

                    LStartX = pBounds.X + pBounds.Width - 2      '開始X座標
                    LStartY = pBounds.Y      '開始Y座標
                    LEndX = pBounds.X + pBounds.Width - 2      '終点X座標
                    LEndY = pBounds.Y + pBounds.Height - 2      '終点Y座標

                    pGraphics.DrawLine(LColorPen, LStartX, LStartY, LEndX, LEndY)

                ' The double styles run the outer line the full height, down to y = pBounds.Y +
                ' pBounds.Height - 1, unlike the single-line, Inset and Outset cases.
                Case GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.InsetDouble
                    LStartX = pBounds.X + pBounds.Width - 1      '開始X座標
                    LStartY = pBounds.Y      '開始Y座標
                    LEndX = pBounds.X + pBounds.Width - 1      '終点X座標
                    LEndY = pBounds.Y + pBounds.Height - 1      '終点Y座標

                    pGraphics.DrawLine(LWhitePen, LStartX, LStartY, LEndX, LEndY)

                    ' The inner line sits three columns in from the right edge. With bounds (0, 0,
                    ' 100, 30) it runs from (97, 2) to (97, 27), just past the end of the top
                    ' side's inner line at x = 96.
                    LStartX = pBounds.X + pBounds.Width - 3     '開始X座標
                    LStartY = pBounds.Y + 2      '開始Y座標
                    LEndX = pBounds.X + pBounds.Width - 3     '終点X座標
                    LEndY = pBounds.Y + pBounds.Height - 3      '終点Y座標

                    pGraphics.DrawLine(LColorPen, LStartX, LStartY, LEndX, LEndY)

                ' Outset on the right side puts the colored line outside and the white one inside,
                ' the reverse of the top side's Outset.
                Case GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.Outset
                    LStartX = pBounds.X + pBounds.Width - 1      '開始X座標
                    LStartY = pBounds.Y      '開始Y座標
                    LEndX = pBounds.X + pBounds.Width - 1      '終点X座標
                    LEndY = pBounds.Y + pBounds.Height - 2      '終点Y座標

                    pGraphics.DrawLine(LColorPen, LStartX, LStartY, LEndX, LEndY)

                    LStartX = pBounds.X + pBounds.Width - 2     '開始X座標
                    LStartY = pBounds.Y      '開始Y座標
                    LEndX = pBounds.X + pBounds.Width - 2     '終点X座標
                    LEndY = pBounds.Y + pBounds.Height - 2      '終点Y座標

                    pGraphics.DrawLine(LWhitePen, LStartX, LStartY, LEndX, LEndY)

                ' OutsetDouble uses the same coordinates as InsetDouble, with a colored outer line
                ' and a white inner line.
                Case GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.OutsetDouble
                    LStartX = pBounds.X + pBounds.Width - 1      '開始X座標
                    LStartY = pBounds.Y      '開始Y座標
                    LEndX = pBounds.X + pBounds.Width - 1      '終点X座標
                    LEndY = pBounds.Y + pBounds.Height - 1      '終点Y座標

                    pGraphics.DrawLine(LColorPen, LStartX, LStartY, LEndX, LEndY)

                    LStartX = pBounds.X + pBounds.Width - 3     '開始X座標
                    LStartY = pBounds.Y + 2      '開始Y座標
                    LEndX = pBounds.X + pBounds.Width - 3     '終点X座標
                    LEndY = pBounds.Y + pBounds.Height - 3      '終点Y座標

                    pGraphics.DrawLine(LWhitePen, LStartX, LStartY, LEndX, LEndY)

            End Select

        End Sub

        ''' <summary>
        ''' Draws the bottom side on the row y = pBounds.Y + pBounds.Height - 1, from right to left.
        ''' As on the right side, the Inset styles draw white outside and colored inside, and the
        ''' Outset styles do the reverse.
        ''' </summary>
        Friend Shared Sub DrawMyBorderBottomLine(ByVal pGraphics As Graphics, ByVal pBounds As Rectangle, ByVal pColor As Color, ByVal pStyle As GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum)

            Dim LColorPen As Pen = Nothing
            LColorPen = CurrentColorPen(pStyle, pColor)

            Dim LWhitePen As Pen = Nothing
            LWhitePen = CurrentWhitePen(pStyle)

            Dim LStartX As Integer = 0
            Dim LEndX As Integer = 0
            Dim LStartY As Integer = 0
            Dim LEndY As Integer = 0

            Select Case pStyle
                Case GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.None
                    ' With bounds (0, 0, 100, 30) the line runs from (99, 29) to (1, 29), which
                    ' leaves x = 0 to the left side; the left side is drawn after this one.
                    LStartX = pBounds.X + pBounds.Width - 1     '開始X座標
                    LStartY = pBounds.Y + pBounds.Height - 1     '開始Y座標
                    LEndX = pBounds.X + 1      '終点X座標
                    LEndY = pBounds.Y + pBounds.Height - 1      '終点Y座標

                    pGraphics.DrawLine(LColorPen, LStartX, LStartY, LEndX, LEndY)

                Case GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.Single
                    LStartX = pBounds.X + pBounds.Width - 1     '開始X座標
                    LStartY = pBounds.Y + pBounds.Height - 1     '開始Y座標
                    LEndX = pBounds.X + 1      '終点X座標
                    LEndY = pBounds.Y + pBounds.Height - 1      '終点Y座標

                    pGraphics.DrawLine(LColorPen, LStartX, LStartY, LEndX, LEndY)

                ' For Inset and Outset both lines run all the way to x = pBounds.X. With bounds
                ' (0, 0, 100, 30) the outer line runs from (99, 29) to (0, 29) and the inner one
                ' from (98, 28) to (0, 28).
                Case GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.Inset
                    LStartX = pBounds.X + pBounds.Width - 1     '開始X座標
                    LStartY = pBounds.Y + pBounds.Height - 1     '開始Y座標
                    LEndX = pBounds.X       '終点X座標
                    LEndY = pBounds.Y + pBounds.Height - 1      '終点Y座標

                    pGraphics.DrawLine(LWhitePen, LStartX, LStartY, LEndX, LEndY)

                    LStartX = pBounds.X + pBounds.Width - 2     '開始X座標
                    LStartY = pBounds.Y + pBounds.Height - 2     '開始Y座標
                    LEndX = pBounds.X       '終点X座標
                    LEndY = pBounds.Y + pBounds.Height - 2      '終点Y座標

                    pGraphics.DrawLine(LColorPen, LStartX, LStartY, LEndX, LEndY)

                ' InsetDouble draws a full-width white outer row and puts the colored inner row
                ' two rows up.
                Case GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.InsetDouble
                    LStartX = pBounds.X + pBounds.Width - 1     '開始X座標
                    LStartY = pBounds.Y + pBounds.Height - 1     '開始Y座標
                    LEndX = pBounds.X       '終点X座標
                    LEndY = pBounds.Y + pBounds.Height - 1      '終点Y座標

                    pGraphics.DrawLine(LWhitePen, LStartX, LStartY, LEndX, LEndY)

                    ' With bounds (0, 0, 100, 30) the inner line runs from (97, 27) to (2, 27),
                    ' meeting the right side's inner line at (97, 27).
                    LStartX = pBounds.X + pBounds.Width - 3     '開始X座標
                    LStartY = pBounds.Y + pBounds.Height - 3     '開始Y座標
                    LEndX = pBounds.X + 2       '終点X座標
                    LEndY = pBounds.Y + pBounds.Height - 3      '終点Y座標

                    pGraphics.DrawLine(LColorPen, LStartX, LStartY, LEndX, LEndY)

                ' Outset reverses Inset's pens: a colored outer row and a white inner row.
                Case GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.Outset
                    LStartX = pBounds.X + pBounds.Width - 1     '開始X座標
                    LStartY = pBounds.Y + pBounds.Height - 1     '開始Y座標
                    LEndX = pBounds.X       '終点X座標
                    LEndY = pBounds.Y + pBounds.Height - 1      '終点Y座標

                    pGraphics.DrawLine(LColorPen, LStartX, LStartY, LEndX, LEndY)

                    LStartX = pBounds.X + pBounds.Width - 2     '開始X座標
                    LStartY = pBounds.Y + pBounds.Height - 2     '開始Y座標
                    LEndX = pBounds.X       '終点X座標
                    LEndY = pBounds.Y + pBounds.Height - 2      '終点Y座標

                    pGraphics.DrawLine(LWhitePen, LStartX, LStartY, LEndX, LEndY)

                ' OutsetDouble uses InsetDouble's coordinates, with a colored outer line and a
                ' white inner line.
                Case GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.OutsetDouble
                    LStartX = pBounds.X + pBounds.Width - 1     '開始X座標
                    LStartY = pBounds.Y + pBounds.Height - 1     '開始Y座標
                    LEndX = pBounds.X       '終点X座標
                    LEndY = pBounds.Y + pBounds.Height - 1      '終点Y座標

                    pGraphics.DrawLine(LColorPen, LStartX, LStartY, LEndX, LEndY)

                    LStartX = pBounds.X + pBounds.Width - 3     '開始X座標
                    LStartY = pBounds.Y + pBounds.Height - 3     '開始Y座標
                    LEndX = pBounds.X + 2       '終点X座標
                    LEndY = pBounds.Y + pBounds.Height - 3      '終点Y座標

                    pGraphics.DrawLine(LWhitePen, LStartX, LStartY, LEndX, LEndY)

            End Select

        End Sub

        ''' <summary>
        ''' Draws the left side on the column x = pBounds.X, from bottom to top; it is the last side
        ''' DrawMyBorder draws. Like the top side, the Inset styles draw colored outside and white
        ''' inside, and the Outset styles do the reverse.
        ''' </summary>
        Friend Shared Sub DrawMyBorderLeftLine(ByVal pGraphics As Graphics, ByVal pBounds As Rectangle, ByVal pColor As Color, ByVal pStyle As GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum)

            Dim LColorPen As Pen = Nothing
            LColorPen = CurrentColorPen(pStyle, pColor)

            Dim LWhitePen As Pen = Nothing
            LWhitePen = CurrentWhitePen(pStyle)

            Dim LStartX As Integer = 0
            Dim LEndX As Integer = 0
            Dim LStartY As Integer = 0
            Dim LEndY As Integer = 0

            Select Case pStyle
                Case GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.None
                    ' With bounds (0, 0, 100, 30) the line runs from (0, 29) to (0, 1); (0, 0) is
                    ' left to the top side. So for None and Single, each of the four corners is an
                    ' endpoint of exactly one side.
                    LStartX = pBounds.X      '開始X座標
                    LStartY = pBounds.Y + pBounds.Height - 1     '開始Y座標
                    LEndX = pBounds.X      '終点X座標
                    LEndY = pBounds.Y + 1      '終点Y座標

                    pGraphics.DrawLine(LColorPen, LStartX, LStartY, LEndX, LEndY)

                Case GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.Single
                    LStartX = pBounds.X      '開始X座標
                    LStartY = pBounds.Y + pBounds.Height - 1     '開始Y座標
                    LEndX = pBounds.X      '終点X座標
                    LEndY = pBounds.Y + 1      '終点Y座標

                    pGraphics.DrawLine(LColorPen, LStartX, LStartY, LEndX, LEndY)

                ' For Inset and Outset the outer line starts one row higher, at y = 28 for bounds
                ' (0, 0, 100, 30), because the bottom side's outer line already reaches x = 0 on
                ' row 29.
                Case GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.Inset
                    LStartX = pBounds.X      '開始X座標
                    LStartY = pBounds.Y + pBounds.Height - 2      '開始Y座標
                    LEndX = pBounds.X      '終点X座標
                    LEndY = pBounds.Y + 1      '終点Y座標

                    pGraphics.DrawLine(LColorPen, LStartX, LStartY, LEndX, LEndY)

                    ' With bounds (0, 0, 100, 30) the inner line runs from (1, 27) to (1, 1),
                    ' ending where the top side's inner line starts.
                    LStartX = pBounds.X + 1       '開始X座標
                    LStartY = pBounds.Y + pBounds.Height - 3      '開始Y座標
                    LEndX = pBounds.X + 1       '終点X座標
                    LEndY = pBounds.Y + 1      '終点Y座標

                    pGraphics.DrawLine(LWhitePen, LStartX, LStartY, LEndX, LEndY)

                ' InsetDouble keeps Inset's outer colored column and moves the white line two
                ' columns in.
                Case GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.InsetDouble
                    LStartX = pBounds.X      '開始X座標
                    LStartY = pBounds.Y + pBounds.Height - 2      '開始Y座標
                    LEndX = pBounds.X      '終点X座標
                    LEndY = pBounds.Y + 1      '終点Y座標

                    pGraphics.DrawLine(LColorPen, LStartX, LStartY, LEndX, LEndY)

                    ' With bounds (0, 0, 100, 30) the inner line runs from (2, 26) to (2, 2),
                    ' ending one row above the bottom side's inner row y = 27.
                    LStartX = pBounds.X + 2      '開始X座標
                    LStartY = pBounds.Y + pBounds.Height - 4     '開始Y座標
                    LEndX = pBounds.X + 2       '終点X座標
                    LEndY = pBounds.Y + 2      '終点Y座標

                    pGraphics.DrawLine(LWhitePen, LStartX, LStartY, LEndX, LEndY)

                ' Outset reverses Inset's pens: a white outer column and a colored inner column.
                Case GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.Outset
                    LStartX = pBounds.X      '開始X座標
                    LStartY = pBounds.Y + pBounds.Height - 2      '開始Y座標
                    LEndX = pBounds.X      '終点X座標
                    LEndY = pBounds.Y + 1      '終点Y座標

                    pGraphics.DrawLine(LWhitePen, LStartX, LStartY, LEndX, LEndY)

                    LStartX = pBounds.X + 1      '開始X座標
                    LStartY = pBounds.Y + pBounds.Height - 3      '開始Y座標
                    LEndX = pBounds.X + 1       '終点X座標
                    LEndY = pBounds.Y + 1      '終点Y座標

                    pGraphics.DrawLine(LColorPen, LStartX, LStartY, LEndX, LEndY)

                ' OutsetDouble uses InsetDouble's coordinates, with a white outer line and a
                ' colored inner line.
                Case GalveTor.Win.Forms.ObtaTra.MyBorderStyleEnum.OutsetDouble
                    LStartX = pBounds.X      '開始X座標
                    LStartY = pBounds.Y + pBounds.Height - 2     '開始Y座標
                    LEndX = pBounds.X      '終点X座標
                    LEndY = pBounds.Y + 1      '終点Y座標

                    pGraphics.DrawLine(LWhitePen, LStartX, LStartY, LEndX, LEndY)

                    LStartX = pBounds.X + 2      '開始X座標
                    LStartY = pBounds.Y + pBounds.Height - 4      '開始Y座標
                    LEndX = pBounds.X + 2       '終点X座標
                    LEndY = pBounds.Y + 2      '終点Y座標

                    pGraphics.DrawLine(LColorPen, LStartX, LStartY, LEndX, LEndY)

            End Select

        End Sub

#End Region
#End Region


    End Class

End Namespace
