' Runs a modal dialog for editing the four edges of a MyBorder object, each edge with its own line
' style and color. The user picks a style from a grid whose rows hold the enum names and preview
' images, and picks a color through a property grid bound to a small MyColor wrapper. Clicking one
' of ten pattern buttons sets several edges at once, and clicking near an edge of the preview
' panel sets just that edge. Every change is written straight into CurrentBorderStyle and then
' repaints the preview panel. If a paint handler fails, the PaintEventError flag stops later
' painting and closes the dialog with Abort.
Namespace Win.Forms.ObtaTra
Public Class MyBorderDialog
    ''' <summary>
    ''' Serves as the "no line" color: edges whose style is None get it, the cross guide lines on
    ''' the pattern buttons use it, and the color picker starts with it.
    ''' </summary>
    Private NoneLineColor As Color = SystemColors.AppWorkspace

#Region "内部構造体"
    ''' <summary>
    ''' Wraps a single Color so the PropertyGrid has an object with a Color property to show and
    ''' edit; CurrentLineColor reads the edited value back from this wrapper.
    ''' </summary>
    Friend Class MyColor
        Private _Color As Color = Color.Empty

        Public Sub New(ByVal pDefaultColor As Color)
            ' デフォルト
            _Color = pDefaultColor
        End Sub

        Public Property Color() As Color
            Get
                Return _Color
            End Get
            Set(ByVal value As Color)
                _Color = value
            End Set
        End Property
    End Class
#End Region

#Region "MyBorderDialogクラスで使用するプロパティ"
    ''' <summary>
    ''' Created on first read when no border was passed in. The parameterized constructor stores the
    ''' caller's instance here with no copy, so every click edits the caller's object directly, and
    ''' those edits stay whether the dialog ends with OK, Cancel or Abort.
    ''' </summary>
    Friend Property CurrentBorderStyle() As MyBorder
        Get
            If _CurrentBorderStyle Is Nothing Then
                _CurrentBorderStyle = New MyBorder
            End If
            Return _CurrentBorderStyle
        End Get
        Set(ByVal value As MyBorder)
            _CurrentBorderStyle = value
        End Set
    End Property
    Private _CurrentBorderStyle As MyBorder = Nothing

    ''' <summary>
    ''' Rebuilds the selected style from the text in column 0 of the current row. InitializeLineType
    ''' fills that column with the enum's own names, so Enum.Parse turns the text back into the
    ''' matching value. When no row is current the result is None.
    ''' </summary>
    Private ReadOnly Property CurrentLineType() As MyBorderStyleEnum
        Get
            If Me.DataGridViewLineType.CurrentRow IsNot Nothing Then
                Dim lineName As String = Me.DataGridViewLineType.CurrentRow.Cells(0).Value.ToString()
                Dim rsltLineType As MyBorderStyleEnum = CType([Enum].Parse(GetType(MyBorderStyleEnum), lineName), MyBorderStyleEnum)
                Return rsltLineType
            End If

            Return MyBorderStyleEnum.None
        End Get
    End Property

    ''' <summary>
    ''' Casts the grid's selected object to MyColor, the only type InitializeLineColor assigns to
    ''' it. Without a selected object the result falls back to the "no line" color.
    ''' </summary>
    Private ReadOnly Property CurrentLineColor() As Color
        Get
            If Me.PropertyGridColorType.SelectedObject IsNot Nothing Then
                Dim rsltLineColor As Color
                Dim myColor As MyColor = CType(Me.PropertyGridColorType.SelectedObject, MyColor)
                rsltLineColor = myColor.Color
                Return rsltLineColor
            End If

            Return NoneLineColor
        End Get
    End Property

    ''' <summary>
    ''' Dotted pen for the cross guide lines on the pattern buttons, created on first use and reused
    ''' on every later paint instead of being rebuilt each time.
    ''' </summary>
    Private ReadOnly Property PatternCrossLinePen As Pen
        Get
            If _PatternCrossLinePen Is Nothing Then
                _PatternCrossLinePen = New Pen(NoneLineColor)
                _PatternCrossLinePen.DashStyle = Drawing2D.DashStyle.Dot
            End If
            Return _PatternCrossLinePen
        End Get
    End Property
    Private _PatternCrossLinePen As Pen = Nothing

    ''' <summary>
    ''' Paintイベント中の例外発生状態を取得,設定します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property PaintEventError() As Boolean
        Get
            Return _PaintEventError
        End Get
        Set(ByVal value As Boolean)
            _PaintEventError = value
            ' Setting the flag to True ends the dialog at once with an Abort result, while setting
            ' it to False only records the value. Both paint handlers test the flag first, so once
            ' a paint has failed no further painting is tried.
            If value Then
                Me.DialogResult = Windows.Forms.DialogResult.Abort
                Me.Close()
            End If
        End Set
    End Property
    Private _PaintEventError As Boolean = False
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' MyBorderDialog クラスのインスタンスを生成します。
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        InitializeNewComponent()
    End Sub

    ''' <summary>
    ''' MyBorderDialog クラスのインスタンスを生成します。
    ''' </summary>
    ''' <param name="border">罫線情報</param>
    ''' <remarks></remarks>
    Public Sub New(ByRef border As MyBorder)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.CurrentBorderStyle = border
        ' The border is assigned before the controls are filled. InitializeComponent must already
        ' have run, because InitializeNewComponent writes into designer-created controls.
        InitializeNewComponent()
    End Sub
#End Region

#Region "処理関数"
    ''' <summary>
    ''' Fills the style grid first and then binds the color grid; neither step depends on the
    ''' other's result.
    ''' </summary>
    Private Sub InitializeNewComponent()
        ' 線種コントロール初期化
        Me.InitializeLineType()
        ' 線色選択コントロール初期化
        Me.InitializeLineColor()
    End Sub

    ''' <summary>
    ''' Adds one grid row per MyBorderStyleEnum name, with the name as text in column 0 and a
    ''' preview bitmap in the image column. Any exception here is caught, so the dialog still opens
    ''' with whatever rows were filled before the failure.
    ''' </summary>
    Private Sub InitializeLineType()
        Try
            With Me.DataGridViewLineType
                ' 画像設定
                Dim picColumn As DataGridViewImageColumn = Me.ColumnLineTypePicture
                Dim lineNames() As String = [Enum].GetNames(GetType(MyBorderStyleEnum))
                Dim linesCnt As Integer = lineNames.Length

                ' Images are bitmaps rather than icons, and a null cell value shows nothing
                ' instead of the grid's default missing-image picture.
                picColumn.ValuesAreIcons = False
                picColumn.DefaultCellStyle.NullValue = Nothing
                picColumn.ImageLayout = DataGridViewImageCellLayout.Normal
                .RowCount = linesCnt
                Dim rowIndex As Integer
                For rowIndex = 0 To linesCnt - 1
                    .Item(0, rowIndex).Value = lineNames(rowIndex)
                    ' The name is parsed back into its enum value to build the preview, so each
                    ' row's text and picture always describe the same style.
                    .Item(picColumn.Name, rowIndex).Value = Me.GetLineTypeImage(CType([Enum].Parse(GetType(MyBorderStyleEnum), lineNames(rowIndex)), MyBorderStyleEnum))
                Next
                ' Preselects the second row, which is the second name from GetNames (ordered by
                ' underlying value), so the current line type starts on that style rather than the
                ' first. With fewer than two names this throws and the catch leaves no preselected
                ' row.
                .CurrentCell = .Rows(1).Cells(0)
            End With
        Catch ex As Exception
            Dim errMsg As String = "線種コントロールの初期化に失敗しました。"
        End Try
    End Sub

    ''' <summary>
    ''' Binds a fresh MyColor holding the "no line" color, so until the user edits it the picker
    ''' yields the same color as an empty edge.
    ''' </summary>
    Private Sub InitializeLineColor()
        Try
            Me.PropertyGridColorType.SelectedObject = New MyColor(NoneLineColor)
        Catch ex As Exception
            Dim errMsg As String = "線色選択コントロールの初期化に失敗しました。"
        End Try
    End Sub

    ''' <summary>
    ''' Uses reflection to reach the PropertyGrid's non-public "GridView" field and call its
    ''' non-public MoveSplitterTo method. If the field or method is missing, the resulting exception
    ''' is caught and the grid keeps its default splitter.
    ''' </summary>
    Private Sub ColorGridSplitSettings()
        Try
            Dim sourceType As Type = Me.PropertyGridColorType.GetType()
            Dim sourceField As System.Reflection.FieldInfo = sourceType.GetField("GridView", Reflection.BindingFlags.IgnoreCase Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim gridValue As Object = sourceField.GetValue(Me.PropertyGridColorType)
            Dim gridType As Type = gridValue.GetType()
            Dim method As System.Reflection.MethodInfo = gridType.GetMethod("MoveSplitterTo", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            ' Moving the splitter to 0 pushes the name column to the left edge, so the value
            ' column with the color editor fills the grid's width.
            method.Invoke(gridValue, New Object() {0})
        Catch ex As Exception
            Dim errMsg As String = "線色選択コントロールのSplit設定に失敗しました。"
        End Try
    End Sub
#End Region

#Region "イベント"
    ''' <summary>
    ''' The splitter is adjusted here rather than in the constructor, so it runs once the dialog and
    ''' its controls have been laid out and shown.
    ''' </summary>
    Private Sub MyBorderDialog_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.ColorGridSplitSettings()
    End Sub

    ''' <summary>
    ''' Releases the shared dotted pen when the form is disposed, for example at the end of the
    ''' Using block in DialogTest.
    ''' </summary>
    Private Sub MyBorderDialog_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' PatternCrossLinePenのdispose
        If Me.PatternCrossLinePen IsNot Nothing Then
            Me.PatternCrossLinePen.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' One handler serves both buttons. The sender is compared with OK_Button, and any other sender
    ''' counts as Cancel before the form closes.
    ''' </summary>
    Private Sub OK_Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click, Cancel_Button.Click

        If sender.Equals(Me.OK_Button) Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
        Me.Close()

    End Sub

    ''' <summary>
    ''' Applies a preset pattern to all four edges. Kept edges take the current grid style and
    ''' picker color, and cleared edges get None plus the "no line" color. Pattern 1 clears all, 2
    ''' keeps all, 3 to 6 drop only top, right, bottom or left, 7 keeps top and left, 8 keeps right
    ''' and bottom, 9 keeps top and bottom, and 10 keeps right and left.
    ''' </summary>
    Private Sub ButtonPattern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPattern2.Click, ButtonPattern3.Click, ButtonPattern4.Click, ButtonPattern5.Click, ButtonPattern6.Click, ButtonPattern7.Click, ButtonPattern8.Click, ButtonPattern9.Click, ButtonPattern10.Click, ButtonPattern1.Click

        Select Case True
            Case sender.Equals(Me.ButtonPattern1)
                Me.CurrentBorderStyle.TopStyle = MyBorderStyleEnum.None
                Me.CurrentBorderStyle.TopColor = NoneLineColor
                Me.CurrentBorderStyle.RightStyle = MyBorderStyleEnum.None
                Me.CurrentBorderStyle.RightColor = NoneLineColor
                Me.CurrentBorderStyle.BottomStyle = MyBorderStyleEnum.None
                Me.CurrentBorderStyle.BottomColor = NoneLineColor
                Me.CurrentBorderStyle.LeftStyle = MyBorderStyleEnum.None
                Me.CurrentBorderStyle.LeftColor = NoneLineColor

            Case sender.Equals(Me.ButtonPattern2)
                ' CurrentLineType and CurrentLineColor are read again for every assignment,
                ' parsing the cell text each time; the selection cannot change during the handler,
                ' so all kept edges get the same values.
                Me.CurrentBorderStyle.TopStyle = Me.CurrentLineType
                Me.CurrentBorderStyle.TopColor = Me.CurrentLineColor
                Me.CurrentBorderStyle.RightStyle = Me.CurrentLineType
                Me.CurrentBorderStyle.RightColor = Me.CurrentLineColor
                Me.CurrentBorderStyle.BottomStyle = Me.CurrentLineType
                Me.CurrentBorderStyle.BottomColor = Me.CurrentLineColor
                Me.CurrentBorderStyle.LeftStyle = Me.CurrentLineType
                Me.CurrentBorderStyle.LeftColor = Me.CurrentLineColor

            Case sender.Equals(Me.ButtonPattern3)
                Me.CurrentBorderStyle.TopStyle = MyBorderStyleEnum.None
                Me.CurrentBorderStyle.TopColor = NoneLineColor
                Me.CurrentBorderStyle.RightStyle = Me.CurrentLineType
                Me.CurrentBorderStyle.RightColor = Me.CurrentLineColor
                Me.CurrentBorderStyle.BottomStyle = Me.CurrentLineType
                Me.CurrentBorderStyle.BottomColor = Me.CurrentLineColor
                Me.CurrentBorderStyle.LeftStyle = Me.CurrentLineType
                Me.CurrentBorderStyle.LeftColor = Me.CurrentLineColor

            Case sender.Equals(Me.ButtonPattern4)
                Me.CurrentBorderStyle.TopStyle = Me.CurrentLineType
                Me.CurrentBorderStyle.TopColor = Me.CurrentLineColor
                Me.CurrentBorderStyle.RightStyle = MyBorderStyleEnum.None
                Me.CurrentBorderStyle.RightColor = NoneLineColor
                Me.CurrentBorderStyle.BottomStyle = Me.CurrentLineType
                Me.CurrentBorderStyle.BottomColor = Me.CurrentLineColor
                Me.CurrentBorderStyle.LeftStyle = Me.CurrentLineType
                Me.CurrentBorderStyle.LeftColor = Me.CurrentLineColor

            Case sender.Equals(Me.ButtonPattern5)
                Me.CurrentBorderStyle.TopStyle = Me.CurrentLineType
                Me.CurrentBorderStyle.TopColor = Me.CurrentLineColor
                Me.CurrentBorderStyle.RightStyle = Me.CurrentLineType
                Me.CurrentBorderStyle.RightColor = Me.CurrentLineColor
                Me.CurrentBorderStyle.BottomStyle = MyBorderStyleEnum.None
                Me.CurrentBorderStyle.BottomColor = NoneLineColor
                Me.CurrentBorderStyle.LeftStyle = Me.CurrentLineType
                Me.CurrentBorderStyle.LeftColor = Me.CurrentLineColor

            Case sender.Equals(Me.ButtonPattern6)
                Me.CurrentBorderStyle.TopStyle = Me.CurrentLineType
                Me.CurrentBorderStyle.TopColor = Me.CurrentLineColor
                Me.CurrentBorderStyle.RightStyle = Me.CurrentLineType
                Me.CurrentBorderStyle.RightColor = Me.CurrentLineColor
                Me.CurrentBorderStyle.BottomStyle = Me.CurrentLineType
                Me.CurrentBorderStyle.BottomColor = Me.CurrentLineColor
                Me.CurrentBorderStyle.LeftStyle = MyBorderStyleEnum.None
                Me.CurrentBorderStyle.LeftColor = NoneLineColor

            Case sender.Equals(Me.ButtonPattern7)
                Me.CurrentBorderStyle.TopStyle = Me.CurrentLineType
                Me.CurrentBorderStyle.TopColor = Me.CurrentLineColor
                Me.CurrentBorderStyle.RightStyle = MyBorderStyleEnum.None
                Me.CurrentBorderStyle.RightColor = NoneLineColor
                Me.CurrentBorderStyle.BottomStyle = MyBorderStyleEnum.None
                Me.CurrentBorderStyle.BottomColor = NoneLineColor
                Me.CurrentBorderStyle.LeftStyle = Me.CurrentLineType
                Me.CurrentBorderStyle.LeftColor = Me.CurrentLineColor

            Case sender.Equals(Me.ButtonPattern8)
                Me.CurrentBorderStyle.TopStyle = MyBorderStyleEnum.None
                Me.CurrentBorderStyle.TopColor = NoneLineColor
                Me.CurrentBorderStyle.RightStyle = Me.CurrentLineType
                Me.CurrentBorderStyle.RightColor = Me.CurrentLineColor
                Me.CurrentBorderStyle.BottomStyle = Me.CurrentLineType
                Me.CurrentBorderStyle.BottomColor = Me.CurrentLineColor
                Me.CurrentBorderStyle.LeftStyle = MyBorderStyleEnum.None
                Me.CurrentBorderStyle.LeftColor = NoneLineColor

            Case sender.Equals(Me.ButtonPattern9)
                Me.CurrentBorderStyle.TopStyle = Me.CurrentLineType
                Me.CurrentBorderStyle.TopColor = Me.CurrentLineColor
                Me.CurrentBorderStyle.RightStyle = MyBorderStyleEnum.None
                Me.CurrentBorderStyle.RightColor = NoneLineColor
                Me.CurrentBorderStyle.BottomStyle = Me.CurrentLineType
                Me.CurrentBorderStyle.BottomColor = Me.CurrentLineColor
                Me.CurrentBorderStyle.LeftStyle = MyBorderStyleEnum.None
                Me.CurrentBorderStyle.LeftColor = NoneLineColor

            Case sender.Equals(Me.ButtonPattern10)
                Me.CurrentBorderStyle.TopStyle = MyBorderStyleEnum.None
                Me.CurrentBorderStyle.TopColor = NoneLineColor
                Me.CurrentBorderStyle.RightStyle = Me.CurrentLineType
                Me.CurrentBorderStyle.RightColor = Me.CurrentLineColor
                Me.CurrentBorderStyle.BottomStyle = MyBorderStyleEnum.None
                Me.CurrentBorderStyle.BottomColor = NoneLineColor
                Me.CurrentBorderStyle.LeftStyle = Me.CurrentLineType
                Me.CurrentBorderStyle.LeftColor = Me.CurrentLineColor

        End Select
        ' Only the preview panel is invalidated; its Paint handler reads the updated
        ' CurrentBorderStyle and redraws all four edges.
        Me.PanelDemo.Invalidate()
    End Sub

    ''' <summary>
    ''' Draws a fixed sketch of each pattern on its button: dotted cross guides plus an outline,
    ''' with edges drawn as black Single lines when the pattern keeps them and as None in the "no
    ''' line" color when it clears them. The sketch does not depend on the user's current style or
    ''' color.
    ''' </summary>
    Private Sub ButtonPattern_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles ButtonPattern6.Paint, ButtonPattern2.Paint, ButtonPattern10.Paint, ButtonPattern9.Paint, ButtonPattern8.Paint, ButtonPattern7.Paint, ButtonPattern5.Paint, ButtonPattern4.Paint, ButtonPattern3.Paint, ButtonPattern1.Paint

        ' MyBorderDialogコントロールがDisposeされている場合には、何もしない
        If Me.PaintEventError Then
            Return
        End If

        Try
            Dim pic As Control = CType(sender, Control)
            ' 外枠マージン
            Dim marginHeight As Integer = 5
            Dim marginWidth As Integer = 5
            ' 外枠
            Dim rectHeight As Integer = pic.ClientRectangle.Height - marginHeight * 2 - 1
            Dim rectWidth As Integer = pic.ClientRectangle.Width - marginWidth * 2 - 1
            Dim outlineRect As Rectangle = New Rectangle(marginWidth, marginHeight, rectWidth, rectHeight)
            ' ボタン背景色、基本罫線
            Dim backColor As Color = Color.Black
            Dim backBorderColor As Color = Me.NoneLineColor
            ' Integer division finds the center lines; on a 40 x 40 button the vertical guide runs
            ' at x = 20 from y = 5 to y = 34, and the horizontal guide mirrors it.
            e.Graphics.DrawLine(Me.PatternCrossLinePen, pic.Width \ 2, marginHeight, pic.Width \ 2, pic.Height - marginHeight - 1)
            e.Graphics.DrawLine(Me.PatternCrossLinePen, marginWidth, pic.Height \ 2, pic.Width - marginWidth - 1, pic.Height \ 2)

            ' Read against ButtonPattern_Click, the four color and style pairs in each call line
            ' up when taken as left, top, right, bottom. For example, pattern 3 clears only the
            ' top edge, and here only its second pair is None.
            Select Case True
                Case sender.Equals(Me.ButtonPattern1)
                    ControlPaintEx.DrawMyBorder(e.Graphics, outlineRect, backBorderColor, MyBorderStyleEnum.None)

                Case sender.Equals(Me.ButtonPattern2)
                    ControlPaintEx.DrawMyBorder(e.Graphics, outlineRect, backColor, MyBorderStyleEnum.Single)

                Case sender.Equals(Me.ButtonPattern3)
                    ControlPaintEx.DrawMyBorder(e.Graphics, outlineRect, backColor, MyBorderStyleEnum.Single, backBorderColor, MyBorderStyleEnum.None, backColor, MyBorderStyleEnum.Single, backColor, MyBorderStyleEnum.Single)

                Case sender.Equals(Me.ButtonPattern4)
                    ControlPaintEx.DrawMyBorder(e.Graphics, outlineRect, backColor, MyBorderStyleEnum.Single, backColor, MyBorderStyleEnum.Single, backBorderColor, MyBorderStyleEnum.None, backColor, MyBorderStyleEnum.Single)

                Case sender.Equals(Me.ButtonPattern5)
                    ControlPaintEx.DrawMyBorder(e.Graphics, outlineRect, backColor, MyBorderStyleEnum.Single, backColor, MyBorderStyleEnum.Single, backColor, MyBorderStyleEnum.Single, backBorderColor, MyBorderStyleEnum.None)

                Case sender.Equals(Me.ButtonPattern6)
                    ControlPaintEx.DrawMyBorder(e.Graphics, outlineRect, backBorderColor, MyBorderStyleEnum.None, backColor, MyBorderStyleEnum.Single, backColor, MyBorderStyleEnum.Single, backColor, MyBorderStyleEnum.Single)

                Case sender.Equals(Me.ButtonPattern7)
                    ControlPaintEx.DrawMyBorder(e.Graphics, outlineRect, backColor, MyBorderStyleEnum.Single, backColor, MyBorderStyleEnum.Single, backBorderColor, MyBorderStyleEnum.None, backBorderColor, MyBorderStyleEnum.None)

                Case sender.Equals(Me.ButtonPattern8)
                    ControlPaintEx.DrawMyBorder(e.Graphics, outlineRect, backBorderColor, MyBorderStyleEnum.None, backBorderColor, MyBorderStyleEnum.None, backColor, MyBorderStyleEnum.Single, backColor, MyBorderStyleEnum.Single)

                Case sender.Equals(Me.ButtonPattern9)
                    ControlPaintEx.DrawMyBorder(e.Graphics, outlineRect, backBorderColor, MyBorderStyleEnum.None, backColor, MyBorderStyleEnum.Single, backBorderColor, MyBorderStyleEnum.None, backColor, MyBorderStyleEnum.Single)

                Case sender.Equals(Me.ButtonPattern10)
                    ControlPaintEx.DrawMyBorder(e.Graphics, outlineRect, backColor, MyBorderStyleEnum.Single, backBorderColor, MyBorderStyleEnum.None, backColor, MyBorderStyleEnum.Single, backBorderColor, MyBorderStyleEnum.None)

            End Select
        Catch ex As Exception
            Dim errMsg As String = "基本パタンのボタン描画処理に失敗しました。"
            ' A failed button paint sets the flag, which closes the dialog with Abort and stops
            ' any further paint work.
            Me.PaintEventError = True
        End Try
    End Sub

    ''' <summary>
    ''' Finds which edge band of the preview panel was clicked and gives only that edge the current
    ''' style and color. A click away from every band changes nothing but still repaints the panel.
    ''' </summary>
    Private Sub PanelDemo_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelDemo.MouseClick
        Try
            Dim selectedLine As AnchorStyles = AnchorStyles.None
            selectedLine = Me.GetSelectLine(e.Location)

            Select Case selectedLine
                Case AnchorStyles.Top
                    Me.CurrentBorderStyle.TopStyle = Me.CurrentLineType
                    Me.CurrentBorderStyle.TopColor = Me.CurrentLineColor
                Case AnchorStyles.Right
                    Me.CurrentBorderStyle.RightStyle = Me.CurrentLineType
                    Me.CurrentBorderStyle.RightColor = Me.CurrentLineColor
                Case AnchorStyles.Bottom
                    Me.CurrentBorderStyle.BottomStyle = Me.CurrentLineType
                    Me.CurrentBorderStyle.BottomColor = Me.CurrentLineColor
                Case AnchorStyles.Left
                    Me.CurrentBorderStyle.LeftStyle = Me.CurrentLineType
                    Me.CurrentBorderStyle.LeftColor = Me.CurrentLineColor
            End Select
            Me.PanelDemo.Invalidate()
        Catch ex As Exception
            Dim errMsg As String = "罫線のセットに失敗しました。"
        End Try
    End Sub

    ''' <summary>
    ''' Shows a hand cursor while the pointer is over an edge band. The same hit test used for
    ''' clicks decides this, so the cursor marks exactly where a click would take effect.
    ''' </summary>
    Private Sub PanelDemo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelDemo.MouseMove
        Try
            If Me.GetSelectLine(e.Location) = AnchorStyles.None Then
                Me.Cursor = Cursors.Default
            Else
                Me.Cursor = Cursors.Hand
            End If
        Catch ex As Exception
            Dim errMsg As String = "罫線のエリア判定に失敗しました。"
        End Try
    End Sub

    ''' <summary>
    ''' Restores the default cursor on leaving the panel, since MouseMove sets the cursor on the
    ''' whole form rather than on the panel alone.
    ''' </summary>
    Private Sub PanelDemo_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelDemo.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Redraws the preview from CurrentBorderStyle, one edge at a time, each across the panel's
    ''' full client rectangle.
    ''' </summary>
    Private Sub PanelDemo_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles PanelDemo.Paint
        ' MyBorderDialogコントロールがDisposeされている場合には、何もしない
        If Me.PaintEventError Then
            Return
        End If

        Try
            ' Before each edge is drawn, a None edge has its stored color reset to the "no line"
            ' color. This changes the MyBorder object itself, so the caller also sees that color
            ' on every empty edge after the dialog has painted.
            If Me.CurrentBorderStyle.TopStyle = MyBorderStyleEnum.None Then
                Me.CurrentBorderStyle.TopColor = NoneLineColor
            End If
            ControlPaintEx.DrawMyBorderTopLine(e.Graphics, Me.PanelDemo.ClientRectangle, Me.CurrentBorderStyle.TopColor, Me.CurrentBorderStyle.TopStyle)

            If Me.CurrentBorderStyle.RightStyle = MyBorderStyleEnum.None Then
                Me.CurrentBorderStyle.RightColor = NoneLineColor
            End If
            ControlPaintEx.DrawMyBorderRightLine(e.Graphics, Me.PanelDemo.ClientRectangle, Me.CurrentBorderStyle.RightColor, Me.CurrentBorderStyle.RightStyle)

            If Me.CurrentBorderStyle.BottomStyle = MyBorderStyleEnum.None Then
                Me.CurrentBorderStyle.BottomColor = Me.NoneLineColor
            End If
            ControlPaintEx.DrawMyBorderBottomLine(e.Graphics, Me.PanelDemo.ClientRectangle, Me.CurrentBorderStyle.BottomColor, Me.CurrentBorderStyle.BottomStyle)

            If Me.CurrentBorderStyle.LeftStyle = MyBorderStyleEnum.None Then
                Me.CurrentBorderStyle.LeftColor = Me.NoneLineColor
            End If
            ControlPaintEx.DrawMyBorderLeftLine(e.Graphics, Me.PanelDemo.ClientRectangle, Me.CurrentBorderStyle.LeftColor, Me.CurrentBorderStyle.LeftStyle)
        Catch ex As Exception
            Dim errMsg As String = "プレビュー表示用パネルの描画処理に失敗しました。"
            Me.PaintEventError = True
        End Try
    End Sub

    ''' <summary>
    ''' The edges are drawn from the panel's client rectangle, so a resize must repaint the whole
    ''' panel or the old edges would remain.
    ''' </summary>
    Private Sub PanelDemo_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelDemo.SizeChanged
        ' パネル再描画
        Me.PanelDemo.Invalidate()
    End Sub

    ''' <summary>
    ''' Draws a 60 x 15 preview of one line style. Lines run from x = 10 to x = 50 with 2-pixel
    ''' pens, centered on y = 15 \ 2 = 7. The graphics object and both pens are disposed in Finally,
    ''' but the bitmap is returned to the grid cell, which keeps it.
    ''' </summary>
    Private Function GetLineTypeImage(ByVal lineType As MyBorderStyleEnum) As Image
        ' 画像
        Dim bmp As New Bitmap(60, 15)
        Dim penSize As Integer = 2
        Dim penTopRightPadding As Integer = 10
        ' 罫線の色は黒とする
        Dim linePen As New Pen(Color.White, penSize)
        Dim penBlack As New Pen(Color.Black, penSize)
        Dim gr As Graphics = Graphics.FromImage(bmp)

        Try
            Select Case lineType
                Case MyBorderStyleEnum.None
                    Dim pen As Pen = New Pen(NoneLineColor, 1)
                    pen.DashStyle = Drawing2D.DashStyle.Dash
                    ' None is drawn as a thin dashed line in the "no line" color, matching how
                    ' empty edges look in the preview panel.
                    gr.DrawLine(pen, penTopRightPadding, bmp.Height \ 2, bmp.Width - penTopRightPadding, bmp.Height \ 2)
                    pen.Dispose()
                Case MyBorderStyleEnum.Single
                    gr.DrawLine(penBlack, penTopRightPadding, bmp.Height \ 2, bmp.Width - penTopRightPadding, bmp.Height \ 2)
                Case MyBorderStyleEnum.Inset
                    gr.DrawLine(penBlack, penTopRightPadding, bmp.Height \ 2, bmp.Width - penTopRightPadding, bmp.Height \ 2)
                    ' Inset puts black at y = 7 with white just below at y = 9, while InsetDouble
                    ' moves the black line up to y = 5 for a wider gap. Outset and OutsetDouble
                    ' swap the two colors, and any style with no case here returns an empty
                    ' bitmap.
                    gr.DrawLine(linePen, penTopRightPadding, bmp.Height \ 2 + penSize, bmp.Width - penTopRightPadding, bmp.Height \ 2 + penSize)
                Case MyBorderStyleEnum.InsetDouble
                    gr.DrawLine(penBlack, penTopRightPadding, bmp.Height \ 2 - penSize, bmp.Width - penTopRightPadding, bmp.Height \ 2 - penSize)
                    gr.DrawLine(linePen, penTopRightPadding, bmp.Height \ 2 + penSize, bmp.Width - penTopRightPadding, bmp.Height \ 2 + penSize)
                Case MyBorderStyleEnum.Outset
                    gr.DrawLine(linePen, penTopRightPadding, bmp.Height \ 2, bmp.Width - penTopRightPadding, bmp.Height \ 2)
                    gr.DrawLine(penBlack, penTopRightPadding, bmp.Height \ 2 + penSize, bmp.Width - penTopRightPadding, bmp.Height \ 2 + penSize)
                Case MyBorderStyleEnum.OutsetDouble
                    gr.DrawLine(linePen, penTopRightPadding, bmp.Height \ 2 - penSize, bmp.Width - penTopRightPadding, bmp.Height \ 2 - penSize)
                    gr.DrawLine(penBlack, penTopRightPadding, bmp.Height \ 2 + penSize, bmp.Width - penTopRightPadding, bmp.Height \ 2 + penSize)
            End Select
            Return bmp
        Finally
            If gr IsNot Nothing Then
                gr.Dispose()
            End If
            If linePen IsNot Nothing Then
                linePen.Dispose()
            End If
            If penBlack IsNot Nothing Then
                penBlack.Dispose()
            End If
        End Try
    End Function

    ''' <summary>
    ''' 線を選択した領域を取得します。
    ''' </summary>
    ''' <param name="pLoc">クリック座標</param>
    ''' <returns>クリックされた辺の情報</returns>
    ''' <remarks></remarks>
    Private Function GetSelectLine(ByVal pLoc As Point) As AnchorStyles
        ' PanelDemoは正方形のため１つのSizeに対してのみ枠を判別
        Dim lineSize As Integer = 10

        With Me.PanelDemo
            ' Builds 10-pixel bands along each panel edge. Each rectangle's Width and Height are
            ' later passed as range ends rather than sizes, so the right band spans x from Width -
            ' 10 to Width; on a 100 x 100 panel that is x 90..100 and y 0..100.
            Dim lineTop As Rectangle = New Rectangle(0, 0, .Width, lineSize)
            Dim lineRight As Rectangle = New Rectangle(.Width - lineSize, 0, .Width, .Height)
            Dim lineBottom As Rectangle = New Rectangle(0, .Height - lineSize, .Width, .Height)
            Dim lineLeft As Rectangle = New Rectangle(0, 0, lineSize, .Height)

            ' The bands overlap at the corners, and the first match wins in the order top, right,
            ' bottom, left. On a 100 x 100 panel, (95, 5) returns Top, (95, 95) returns Right and
            ' (5, 95) returns Bottom.
            If Me.IsContainsValue(pLoc.X, lineTop.X, lineTop.Width) AndAlso Me.IsContainsValue(pLoc.Y, lineTop.Y, lineTop.Height) Then
                Return AnchorStyles.Top
            End If
            If Me.IsContainsValue(pLoc.X, lineRight.X, lineRight.Width) AndAlso Me.IsContainsValue(pLoc.Y, lineRight.Y, lineRight.Height) Then
                Return AnchorStyles.Right
            End If
            If Me.IsContainsValue(pLoc.X, lineBottom.X, lineBottom.Width) AndAlso Me.IsContainsValue(pLoc.Y, lineBottom.Y, lineBottom.Height) Then
                Return AnchorStyles.Bottom
            End If
            If Me.IsContainsValue(pLoc.X, lineLeft.X, lineLeft.Width) AndAlso Me.IsContainsValue(pLoc.Y, lineLeft.Y, lineLeft.Height) Then
                Return AnchorStyles.Left
            End If
        End With

        Return AnchorStyles.None
    End Function

    ''' <summary>
    ''' Tests startValue &lt;= pValue &lt;= endValue, inclusive at both ends; when startValue is
    ''' greater than endValue nothing matches and the result is False.
    ''' </summary>
    Private Function IsContainsValue(ByVal pValue As Integer, ByVal startValue As Integer, ByVal endValue As Integer) As Boolean
        Select Case pValue
            Case startValue To endValue
                Return True
        End Select

        Return False
    End Function
#End Region

#Region "テスト処理"
    ''' <summary>
    ''' MyBorderDialogのテスト実行
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub DialogTest()
        ' this Impl IDisposable
        Using dlgRedLine As New MyBorderDialog()
            ' Opens a dialog with a new, empty border, and the Using block disposes it afterwards,
            ' which also runs the Disposed handler that frees the pen.
            dlgRedLine.ShowDialog()
        End Using
    End Sub
#End Region

End Class
End Namespace
