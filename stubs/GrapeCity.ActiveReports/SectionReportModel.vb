' 代替部品（stand-in）: GrapeCity ActiveReports のセクションレポートの部品 (GrapeCity.ActiveReports.SectionReportModel) の代わり。プロジェクトの呼び出し側から書いたもので、使われる型とメンバーだけを持ちます。
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports System.Globalization
Imports GrapeCity.ActiveReports.Document.Section

Namespace GrapeCity.ActiveReports.SectionReportModel

    Public Enum SizeModes
        Clip
        Zoom
    End Enum

    Public Enum PictureAlignment
        TopLeft
        BottomLeft
    End Enum

    Public Enum RepeatStyle
        None
        OnPage
        OnPageIncludeNoDetail
        OnPageIncludingGroupHeader
    End Enum

    Public Enum NewPage
        None
        Before
    End Enum

    Public Enum SummaryType
        None
        SubTotal
        PageCount
    End Enum

    Public Enum SummaryRunning
        None
        Group
        All
    End Enum

    Public Enum SummaryFunc
        Sum
    End Enum

    ''' <summary>用紙の余白（インチ）</summary>
    Public Class Margins
        Public Property Top As Single = 1
        Public Property Bottom As Single = 1
        Public Property Left As Single = 1
        Public Property Right As Single = 1
    End Class

    ''' <summary>用紙の設定。PaperWidth/PaperHeight は縦置きでの寸法（インチ）で、横向きのときは入れ替えて使います。</summary>
    Public Class PageSettings
        Public ReadOnly Property Margins As New Margins
        Public Property PaperWidth As Single = 8.5
        Public Property PaperHeight As Single = 11
        Public Property PaperKind As System.Drawing.Printing.PaperKind = System.Drawing.Printing.PaperKind.Letter
        Public Property DefaultPaperSize As Boolean = True
        Public Property Orientation As PageOrientation = PageOrientation.Portrait
    End Class

    ''' <summary>レポートの部品の基底。位置と大きさはセクションの左上からのインチです。</summary>
    Public Class ARControl
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly Property Border As New Border
        Public Property Name As String
        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single
        Public Property Visible As Boolean = True
        Public Property DataField As String

        Friend Overridable ReadOnly Property Bottom As Single
            Get
                Return Top + Height
            End Get
        End Property

        ''' <summary>(x, y) に置いたセクションの中で、この部品が見せるものをページに加えます。</summary>
        Friend Overridable Sub Render(page As Page, sheet As DDCssLib.StyleSheet, x As Single, y As Single)
            RenderBorder(page, x, y)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Friend Sub RenderBorder(page As Page, x As Single, y As Single)
            Dim r As New RectangleF(x + Left, y + Top, Width, Height)
            AddLine(page, Border.TopStyle, r.Left, r.Top, r.Right, r.Top)
            AddLine(page, Border.BottomStyle, r.Left, r.Bottom, r.Right, r.Bottom)
            AddLine(page, Border.LeftStyle, r.Left, r.Top, r.Left, r.Bottom)
            AddLine(page, Border.RightStyle, r.Right, r.Top, r.Right, r.Bottom)
        End Sub

        Private Shared Sub AddLine(page As Page, style As BorderLineStyle, x1 As Single, y1 As Single, x2 As Single, y2 As Single)
            If style <> BorderLineStyle.None Then
                page.Items.Add(New PageLine With {.X1 = x1, .Y1 = y1, .X2 = x2, .Y2 = y2, .Weight = 1 / 96.0F,
                                                  .Dash = If(style = BorderLineStyle.Dot, Drawing2D.DashStyle.Dot, Drawing2D.DashStyle.Solid)})
            End If
        End Sub

        ''' <summary>Style（CSS 風）の文字をスタイルシートの Normal の上に重ね、文字としてページに加えます。</summary>
        Friend Sub RenderText(page As Page, sheet As DDCssLib.StyleSheet, x As Single, y As Single, text As String, style As String, padding As PaddingEx, foreColor As Color)
            Dim css As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each part In (sheet.Css("Normal") & ";" & style).Split(";"c)
                Dim kv = part.Split(New Char() {":"c}, 2)
                If kv.Length = 2 Then css(kv(0).Trim) = kv(1).Trim.Trim(""""c)
            Next
            Dim r As New RectangleF(x + Left, y + Top, Width, Height)
            If css.ContainsKey("background-color") Then
                page.Items.Add(New PageFill With {.Bounds = r, .Color = ColorTranslator.FromHtml(css("background-color"))})
            End If
            RenderBorder(page, x, y)
            If String.IsNullOrEmpty(text) Then Return
            Dim item As New PageText With {.Text = text, .FontName = "MS UI Gothic", .FontSize = 10, .Color = Color.Black,
                .Bounds = New RectangleF(r.X + padding.Left / 72.0F, r.Y + padding.Top / 72.0F,
                                         r.Width - (padding.Left + padding.Right) / 72.0F, r.Height - (padding.Top + padding.Bottom) / 72.0F)}
            If css.ContainsKey("font-family") Then item.FontName = css("font-family")
            If css.ContainsKey("font-size") Then item.FontSize = Single.Parse(css("font-size").Replace("pt", ""), CultureInfo.InvariantCulture)
            If css.ContainsKey("font-weight") Then item.Bold = css("font-weight") = "bold"
            If css.ContainsKey("color") Then item.Color = ColorTranslator.FromHtml(css("color"))
            If Not foreColor.IsEmpty Then item.Color = foreColor
            If css.ContainsKey("text-align") Then item.Align = If(css("text-align") = "right", StringAlignment.Far, If(css("text-align") = "center", StringAlignment.Center, StringAlignment.Near))
            If css.ContainsKey("vertical-align") Then item.VAlign = If(css("vertical-align") = "bottom", StringAlignment.Far, If(css("vertical-align") = "middle", StringAlignment.Center, StringAlignment.Near))
            page.Items.Add(item)
        End Sub
    End Class

    ''' <summary>テキストボックス。Value を入れると OutputFormat で書式化した文字を見せます（数値に変えられる文字も数値として書式化します）。</summary>
    Public Class TextBox
        Inherits ARControl

        Private _text As String
        Private _value As Object
        Private _hasValue As Boolean

        Public Property Style As String
        ''' <summary>
        ''' Rendering here always lays the text inside the fixed Width and Height, whatever CanGrow
        ''' says. ActiveReports instead lets a CanGrow text box grow taller to fit its text.
        ''' </summary>
        Public Property CanGrow As Boolean = True
        Public Property MultiLine As Boolean = True
        Public Property OutputFormat As String
        Public Property Padding As PaddingEx
        Public Property ForeColor As Color
        Public Property SummaryType As SummaryType
        Public Property SummaryRunning As SummaryRunning
        Public Property SummaryFunc As SummaryFunc
        Public Property SummaryGroup As String
        Public Property DistinctField As String

        ''' <summary>集計（SubTotal）の途中の合計</summary>
        Friend Sum As Decimal

        Public Property Text As String
            Get
                If Not _hasValue Then Return _text
                If _value Is Nothing OrElse TypeOf _value Is DBNull Then Return String.Empty
                Dim number As Double
                If Not String.IsNullOrEmpty(OutputFormat) AndAlso TypeOf _value Is String AndAlso Double.TryParse(CStr(_value), number) Then Return number.ToString(OutputFormat)
                If Not String.IsNullOrEmpty(OutputFormat) AndAlso TypeOf _value Is IFormattable Then
                    Return DirectCast(_value, IFormattable).ToString(OutputFormat, Nothing)
                End If
                Return _value.ToString
            End Get
            Set(value As String)
                _text = value
                _hasValue = False
            End Set
        End Property

        Public Property Value As Object
            Get
                Return If(_hasValue, _value, _text)
            End Get
            Set(value As Object)
                _value = value
                _hasValue = True
            End Set
        End Property

        Friend Overrides Sub Render(page As Page, sheet As DDCssLib.StyleSheet, x As Single, y As Single)
            RenderText(page, sheet, x, y, Text, Style, Padding, ForeColor)
        End Sub
    End Class

    Public Class Label
        Inherits ARControl

        Public Property Text As String
        Public Property Style As String
        ''' <summary>
        ''' Render ignores HyperLink in this stub. ActiveReports instead turns the control into a
        ''' clickable link in viewed and exported output.
        ''' </summary>
        Public Property HyperLink As String

        Friend Overrides Sub Render(page As Page, sheet As DDCssLib.StyleSheet, x As Single, y As Single)
            RenderText(page, sheet, x, y, Text, Style, Nothing, Color.Empty)
        End Sub
    End Class

    ''' <summary>線。X1/Y1/X2/Y2 はセクションの左上からのインチ、LineWeight はピクセル (1/96 インチ) です。</summary>
    Public Class Line
        Inherits ARControl

        Public Property X1 As Single
        Public Property Y1 As Single
        Public Property X2 As Single
        Public Property Y2 As Single
        Public Property LineWeight As Single = 1

        Friend Overrides ReadOnly Property Bottom As Single
            Get
                Return Math.Max(Y1, Y2)
            End Get
        End Property

        Friend Overrides Sub Render(page As Page, sheet As DDCssLib.StyleSheet, x As Single, y As Single)
            page.Items.Add(New PageLine With {.X1 = x + X1, .Y1 = y + Y1, .X2 = x + X2, .Y2 = y + Y2, .Weight = LineWeight / 96.0F})
        End Sub
    End Class

    Public Class Picture
        Inherits ARControl

        Private _imageData As Object

        Public Property Image As Image
        Public Property SizeMode As SizeModes
        ''' <summary>
        ''' As with Label, Render ignores HyperLink here.
        ''' </summary>
        Public Property HyperLink As String
        Public Property PictureAlignment As PictureAlignment

        ''' <summary>画像のバイト列（Stream）。読み込んだ画像が Image になります。</summary>
        Public Property ImageData As Object
            Get
                Return _imageData
            End Get
            Set(value As Object)
                _imageData = value
                If TypeOf value Is IO.Stream Then Image = Image.FromStream(DirectCast(value, IO.Stream))
            End Set
        End Property

        Friend Overrides Sub Render(page As Page, sheet As DDCssLib.StyleSheet, x As Single, y As Single)
            If Image IsNot Nothing Then
                page.Items.Add(New PageImage With {.Bounds = New RectangleF(x + Left, y + Top, Width, Height), .Image = Image,
                                                   .Zoom = SizeMode = SizeModes.Zoom, .AlignBottom = PictureAlignment = PictureAlignment.BottomLeft})
            End If
            RenderBorder(page, x, y)
        End Sub
    End Class

    ''' <summary>サブレポート。Report は親のセクションの中で実行され、その内容が親のページに並びます。</summary>
    Public Class SubReport
        Inherits ARControl

        Public Property Report As SectionReport
        Public Property ReportName As String
        Public Property CloseBorder As Boolean
    End Class

    Public Class ControlCollection
        Inherits Collection(Of ARControl)

        Public Sub AddRange(controls As ARControl())
            For Each c In controls
                Add(c)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As ARControl
            Get
                Return Me.FirstOrDefault(Function(c) c.Name = name)
            End Get
        End Property
    End Class

    ''' <summary>セクションの基底。高さはインチです。</summary>
    Public Class Section
        Inherits Component

        Public Event Format As EventHandler
        Public Event BeforePrint As EventHandler

        Public ReadOnly Property Controls As New ControlCollection
        Public Property Name As String
        Public Property Height As Single
        Public Property Visible As Boolean = True
        Public Property CanGrow As Boolean = True
        Public Property CanShrink As Boolean

        ''' <summary>ページで占める高さ。CanShrink のときは見えている部品の下端まで縮めます。</summary>
        Friend ReadOnly Property LayoutHeight As Single
            Get
                ' Section CanGrow is never consulted, so without CanShrink the layout height is
                ' exactly Height. ActiveReports instead stretches a CanGrow section when its
                ' controls grow.
                If Not CanShrink Then Return Height
                Return Controls.Where(Function(c) c.Visible).Select(Function(c) c.Bottom).DefaultIfEmpty(0).Max()
            End Get
        End Property

        Friend Sub RaiseFormat()
            RaiseEvent Format(Me, EventArgs.Empty)
        End Sub

        Friend Sub RaiseBeforePrint()
            RaiseEvent BeforePrint(Me, EventArgs.Empty)
        End Sub

        ''' <summary>サブレポート以外の見えている部品をページの (x, y) に描きます。</summary>
        Friend Sub Render(page As Page, sheet As DDCssLib.StyleSheet, x As Single, y As Single)
            For Each c In Controls
                If c.Visible AndAlso Not TypeOf c Is SubReport Then c.Render(page, sheet, x, y)
            Next
        End Sub
    End Class

    Public Class ReportHeader
        Inherits Section
    End Class

    Public Class ReportFooter
        Inherits Section
    End Class

    Public Class PageHeader
        Inherits Section
    End Class

    Public Class PageFooter
        Inherits Section
    End Class

    Public Class Detail
        Inherits Section
    End Class

    ''' <summary>グループヘッダー。DataField の値が変わるとグループが切り替わります（空ならレポート全体で一つ）。</summary>
    Public Class GroupHeader
        Inherits Section

        Public Property DataField As String
        Public Property RepeatStyle As RepeatStyle
        Public Property NewPage As NewPage
        Public Property UnderlayNext As Boolean
    End Class

    Public Class GroupFooter
        Inherits Section
    End Class

    Public Class SectionCollection
        Inherits Collection(Of Section)
    End Class

End Namespace
