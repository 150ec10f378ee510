' 代替部品（stand-in）: GrapeCity ActiveReports のドキュメントとページ (GrapeCity.ActiveReports.Document, .Document.Section, .Data) の代わり。プロジェクトの呼び出し側から書いたもので、使われる型とメンバーだけを持ちます。
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports System.Drawing.Drawing2D

Namespace GrapeCity.ActiveReports.Document

    ''' <summary>Run の結果のページの集まり。印刷は Printer で行います。</summary>
    Public Class SectionDocument
        Inherits Component

        Private _printer As Extensibility.Printing.Printer

        Public Property Name As String = String.Empty
        Public ReadOnly Property Pages As New Section.PagesCollection

        Public ReadOnly Property Printer As Extensibility.Printing.Printer
            Get
                If _printer Is Nothing Then _printer = New Extensibility.Printing.Printer(Me)
                Return _printer
            End Get
        End Property
    End Class

    ''' <summary>ページレポートのドキュメント。代替部品ではページレポートを作らないため、作る手段がありません。</summary>
    Public Class PageDocument
        Inherits Component

        Friend Sub New()
        End Sub

        Public Sub Render(ext As Extensibility.Rendering.IRenderingExtension, sp As Rendering.IO.StreamProvider)
            ' Rendering here always throws NotSupportedException, unlike ActiveReports, where
            ' Render writes the page report through the given rendering extension and stream
            ' provider.
            Throw New NotSupportedException("ページレポートは代替部品にありません。")
        End Sub
    End Class

End Namespace

Namespace GrapeCity.ActiveReports.Document.Section

    Public Enum PageOrientation
        Portrait
        Landscape
    End Enum

    Public Class PagesCollection
        Inherits Collection(Of Page)
    End Class

    ''' <summary>1 ページが見せるもの（文字、線、塗り、画像）。位置と大きさは用紙の左上からのインチです。</summary>
    Public Class Page
        Friend ReadOnly Width, Height As Single
        Friend ReadOnly Items As New List(Of PageItem)

        Friend Sub New(width As Single, height As Single)
            Me.Width = width
            Me.Height = height
        End Sub

        ''' <summary>ピクセル単位で描きます（1 インチ = g.DpiX ピクセル）。</summary>
        Friend Sub Draw(g As Graphics)
            Dim unit = g.PageUnit
            g.PageUnit = GraphicsUnit.Pixel
            For Each item In Items
                item.Draw(g, g.DpiX)
            Next
            g.PageUnit = unit
        End Sub

        Friend Function ToBitmap(dpi As Single) As Bitmap
            Dim bmp As New Bitmap(CInt(Width * dpi), CInt(Height * dpi))
            bmp.SetResolution(dpi, dpi)
            Using g = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Draw(g)
            End Using
            Return bmp
        End Function
    End Class

    Friend MustInherit Class PageItem
        Friend MustOverride Sub Draw(g As Graphics, s As Single)

        Protected Shared Function Scale(r As RectangleF, s As Single) As RectangleF
            Return New RectangleF(r.X * s, r.Y * s, r.Width * s, r.Height * s)
        End Function
    End Class

    Friend Class PageText
        Inherits PageItem

        Friend Bounds As RectangleF
        Friend Text, FontName As String
        Friend FontSize As Single
        Friend Bold As Boolean
        Friend Color As Color
        Friend Align, VAlign As StringAlignment

        Friend Overrides Sub Draw(g As Graphics, s As Single)
            Using f As New Font(FontName, FontSize * s / 72, If(Bold, FontStyle.Bold, FontStyle.Regular), GraphicsUnit.Pixel),
                  b As New SolidBrush(Color), sf As New StringFormat With {.Alignment = Align, .LineAlignment = VAlign}
                g.DrawString(Text, f, b, Scale(Bounds, s), sf)
            End Using
        End Sub
    End Class

    Friend Class PageLine
        Inherits PageItem

        Friend X1, Y1, X2, Y2, Weight As Single
        Friend Dash As DashStyle

        Friend Overrides Sub Draw(g As Graphics, s As Single)
            Using p As New Pen(Color.Black, Math.Max(1, Weight * s)) With {.DashStyle = Dash}
                g.DrawLine(p, X1 * s, Y1 * s, X2 * s, Y2 * s)
            End Using
        End Sub
    End Class

    Friend Class PageFill
        Inherits PageItem

        Friend Bounds As RectangleF
        Friend Color As Color

        Friend Overrides Sub Draw(g As Graphics, s As Single)
            Using b As New SolidBrush(Color)
                g.FillRectangle(b, Scale(Bounds, s))
            End Using
        End Sub
    End Class

    ''' <summary>画像。Zoom は枠に合わせて縦横比のまま縮め、そうでなければ元の大きさで枠で切ります。</summary>
    Friend Class PageImage
        Inherits PageItem

        Friend Bounds As RectangleF
        Friend Image As Image
        Friend Zoom, AlignBottom As Boolean

        Friend Overrides Sub Draw(g As Graphics, s As Single)
            ' 解像度の無い画像（Mono でコードが描いた Bitmap は 0 dpi）は画面と同じ 96 dpi とします
            Dim w = Image.Width / If(Image.HorizontalResolution > 0, Image.HorizontalResolution, 96), h = Image.Height / If(Image.VerticalResolution > 0, Image.VerticalResolution, 96)
            If Zoom Then
                Dim k = Math.Min(Bounds.Width / w, Bounds.Height / h)
                w *= k
                h *= k
            End If
            Dim y = If(AlignBottom, Bounds.Bottom - h, If(Zoom, Bounds.Y + (Bounds.Height - h) / 2, Bounds.Y))
            Dim x = If(Zoom, Bounds.X + (Bounds.Width - w) / 2, Bounds.X)
            Dim clip = g.Clip
            g.SetClip(Scale(Bounds, s))
            g.DrawImage(Image, New RectangleF(x * s, y * s, w * s, h * s))
            g.Clip = clip
        End Sub
    End Class

End Namespace

Namespace GrapeCity.ActiveReports.Data

    Public Class Field
        Public Property Value As Object
    End Class

    ''' <summary>いまの行の列の値。Run が行ごとに入れ替えます。</summary>
    Public Class FieldCollection
        Private ReadOnly _fields As New Dictionary(Of String, Field)(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(name As String) As Field
            Get
                If Not _fields.ContainsKey(name) Then _fields(name) = New Field
                Return _fields(name)
            End Get
        End Property

        Friend Sub SetRow(row As DataRowView)
            For Each c As DataColumn In row.Row.Table.Columns
                Item(c.ColumnName).Value = row(c.ColumnName)
            Next
        End Sub
    End Class

End Namespace
