' 代替部品（stand-in）: GrapeCity ActiveReports の PDF 出力 (GrapeCity.ActiveReports.Export.Pdf.Section, .Export.Pdf.Page, .Rendering.IO, .Extensibility.Rendering) の代わり。プロジェクトの呼び出し側から書いたもので、使われる型とメンバーだけを持ちます。
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Document.Section

Namespace GrapeCity.ActiveReports.Export.Pdf.Section

    Public Enum PdfVersion
        PdfVersion13
        Ver1_6
    End Enum

    Public Enum DisplayMode
        [Default]
        _Default = [Default]
    End Enum

    Public Class PdfExportOptions
        Public Property Application As String
        Public Property Author As String
        Public Property Subject As String
        Public Property Title As String
        Public Property DisplayTitle As Boolean
        ''' <summary>
        ''' The PDF writer never reads DisplayMode, unlike ActiveReports, where it sets how the
        ''' viewer opens the document.
        ''' </summary>
        Public Property DisplayMode As DisplayMode
    End Class

    Public Class PdfExportException
        Inherits Exception

        Public Sub New(message As String, inner As Exception)
            MyBase.New(message, inner)
        End Sub
    End Class

    ''' <summary>
    ''' ドキュメントを PDF に書き出します。各ページは絵（JPEG）として描き、その上に見えない文字
    ''' （CJK フォント、Identity-H、ToUnicode 付き）を重ねるので、文字は検索や取り出しもできます。
    ''' 文字の幅は全角 1 em、半角（ASCII・半角カナ）0.5 em です。
    ''' </summary>
    Public Class PdfExport
        Inherits Component

        Friend Const Dpi As Single = 200

        Public ReadOnly Property Options As New PdfExportOptions
        Public Property Version As PdfVersion
        Public Property Pagination As Boolean

        Public Sub Export(document As SectionDocument, filePath As String)
            Dim data As Byte()
            Try
                data = Build(document)
            Catch ex As Exception
                Throw New PdfExportException(ex.Message, ex)
            End Try
            File.WriteAllBytes(filePath, data)
        End Sub

        ''' <summary>
        ''' ActiveReports writes text, lines and images as PDF drawing with its fonts embedded, but
        ''' this stub puts each page in as one 200 dpi JPEG and lays invisible text (render mode 3)
        ''' over it, naming a font it does not embed.
        ''' </summary>
        Private Function Build(document As SectionDocument) As Byte()
            Dim pdf As New PdfWriter(If(Version = PdfVersion.Ver1_6, "1.6", "1.3"))
            Dim pages = document.Pages.ToList()
            ' 1: カタログ, 2: ページの木, 3-6: フォント, 7: 文書情報, 8 から: ページごとに (ページ, 内容, 絵)
            pdf.Add(String.Format("<< /Type /Catalog /Pages 2 0 R{0} >>", If(Options.DisplayTitle, " /ViewerPreferences << /DisplayDocTitle true >>", "")))
            pdf.Add(String.Format("<< /Type /Pages /Count {0} /Kids [{1}] >>", pages.Count, String.Join(" ", pages.Select(Function(p, i) $"{8 + i * 3} 0 R"))))
            pdf.Add("<< /Type /Font /Subtype /Type0 /BaseFont /NotoSansCJKjp-Regular /Encoding /Identity-H /DescendantFonts [4 0 R] /ToUnicode 6 0 R >>")
            pdf.Add("<< /Type /Font /Subtype /CIDFontType2 /BaseFont /NotoSansCJKjp-Regular /CIDSystemInfo << /Registry (Adobe) /Ordering (Identity) /Supplement 0 >> /FontDescriptor 5 0 R /DW 1000 /W [32 126 500 65377 65439 500] /CIDToGIDMap /Identity >>")
            pdf.Add("<< /Type /FontDescriptor /FontName /NotoSansCJKjp-Regular /Flags 4 /FontBBox [0 -120 1000 880] /ItalicAngle 0 /Ascent 880 /Descent -120 /CapHeight 700 /StemV 80 >>")
            pdf.AddStream("", Encoding.ASCII.GetBytes(ToUnicodeCMap()))
            pdf.Add(String.Format("<< /Title {0} /Author {1} /Subject {2} /Creator {3} /Producer (GrapeCity.ActiveReports stand-in) >>",
                                  PdfString(Options.Title), PdfString(Options.Author), PdfString(Options.Subject), PdfString(Options.Application)))
            For i = 0 To pages.Count - 1
                Dim page = pages(i)
                Dim w = page.Width * 72, h = page.Height * 72
                Dim content As New StringBuilder
                content.AppendFormat(CultureInfo.InvariantCulture, "q {0:0.##} 0 0 {1:0.##} 0 0 cm /Im0 Do Q{2}", w, h, vbLf)
                For Each t In page.Items.OfType(Of PageText)()
                    content.AppendFormat(CultureInfo.InvariantCulture, "BT 3 Tr /F0 {0:0.##} Tf 1 0 0 1 {1:0.##} {2:0.##} Tm <{3}> Tj ET{4}",
                                         t.FontSize, t.Bounds.X * 72, h - (t.Bounds.Y + t.Bounds.Height / 2) * 72 - t.FontSize / 3,
                                         String.Concat(t.Text.Replace(vbCr, "").Replace(vbLf, " ").Select(Function(c) AscW(c).ToString("X4"))), vbLf)
                Next
                pdf.Add(String.Format(CultureInfo.InvariantCulture, "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 {0:0.##} {1:0.##}] /Resources << /Font << /F0 3 0 R >> /XObject << /Im0 {2} 0 R >> >> /Contents {3} 0 R >>",
                                      w, h, 10 + i * 3, 9 + i * 3))
                pdf.AddStream("", Encoding.ASCII.GetBytes(content.ToString))
                Using bmp = page.ToBitmap(Dpi), jpeg As New MemoryStream
                    bmp.Save(jpeg, ImageFormat.Jpeg)
                    pdf.AddStream(String.Format(" /Type /XObject /Subtype /Image /Width {0} /Height {1} /ColorSpace /DeviceRGB /BitsPerComponent 8 /Filter /DCTDecode",
                                                bmp.Width, bmp.Height), jpeg.ToArray)
                End Using
            Next
            Return pdf.Finish(1, 7)
        End Function

        ''' <summary>文字コード (UTF-16) をそのまま CID とするので、CID から Unicode への対応は恒等です。</summary>
        Private Shared Function ToUnicodeCMap() As String
            Dim sb As New StringBuilder("/CIDInit /ProcSet findresource begin 12 dict begin begincmap /CIDSystemInfo << /Registry (Adobe) /Ordering (UCS) /Supplement 0 >> def /CMapName /Adobe-Identity-UCS def /CMapType 2 def" & vbLf &
                                        "1 begincodespacerange <0000> <FFFF> endcodespacerange" & vbLf)
            For hi = 0 To 255 Step 64
                sb.Append("64 beginbfrange" & vbLf)
                For k = hi To hi + 63
                    sb.AppendFormat("<{0:X2}00> <{0:X2}FF> <{0:X2}00>{1}", k, vbLf)
                Next
                sb.Append("endbfrange" & vbLf)
            Next
            Return sb.Append("endcmap CMapName currentdict /CMap defineresource pop end end").ToString
        End Function

        ''' <summary>PDF の文字列（UTF-16BE、BOM 付きの 16 進）</summary>
        Private Shared Function PdfString(s As String) As String
            Return "<FEFF" & String.Concat(If(s, "").Select(Function(c) AscW(c).ToString("X4"))) & ">"
        End Function
    End Class

    ''' <summary>PDF のオブジェクトを番号順に書き、最後に相互参照表を付けます。</summary>
    Friend Class PdfWriter
        Private ReadOnly _out As New MemoryStream
        Private ReadOnly _offsets As New List(Of Long)

        Friend Sub New(version As String)
            Write("%PDF-" & version & vbLf & "%" & ChrW(&HE2) & ChrW(&HE3) & ChrW(&HCF) & ChrW(&HD3) & vbLf)
        End Sub

        Private Sub Write(s As String)
            Dim b = Encoding.GetEncoding("ISO-8859-1").GetBytes(s)
            _out.Write(b, 0, b.Length)
        End Sub

        Friend Sub Add(body As String)
            _offsets.Add(_out.Position)
            Write(String.Format("{0} 0 obj{1}{2}{1}endobj{1}", _offsets.Count, vbLf, body))
        End Sub

        Friend Sub AddStream(dict As String, data As Byte())
            _offsets.Add(_out.Position)
            Write(String.Format("{0} 0 obj{1}<<{2} /Length {3} >>{1}stream{1}", _offsets.Count, vbLf, dict, data.Length))
            _out.Write(data, 0, data.Length)
            Write(vbLf & "endstream" & vbLf & "endobj" & vbLf)
        End Sub

        Friend Function Finish(root As Integer, info As Integer) As Byte()
            Dim xref = _out.Position
            Dim sb As New StringBuilder
            sb.AppendFormat("xref{0}0 {1}{0}0000000000 65535 f {0}", vbLf, _offsets.Count + 1)
            For Each o In _offsets
                sb.AppendFormat("{0:0000000000} 00000 n {1}", o, vbLf)
            Next
            sb.AppendFormat("trailer{0}<< /Size {1} /Root {2} 0 R /Info {3} 0 R >>{0}startxref{0}{4}{0}%%EOF{0}", vbLf, _offsets.Count + 1, root, info, xref)
            Write(sb.ToString)
            Return _out.ToArray
        End Function
    End Class

End Namespace

Namespace GrapeCity.ActiveReports.Extensibility.Rendering

    Public Interface IRenderingExtension
    End Interface

End Namespace

Namespace GrapeCity.ActiveReports.Export.Pdf.Page

    ''' <summary>ページレポートの PDF 出力。PageDocument.Render に渡されるだけです。</summary>
    Public Class PdfRenderingExtension
        Implements Extensibility.Rendering.IRenderingExtension
    End Class

End Namespace

Namespace GrapeCity.ActiveReports.Rendering.IO

    Public MustInherit Class StreamProvider
    End Class

    ''' <summary>出力先のフォルダーと主なファイル名</summary>
    Public Class FileStreamProvider
        Inherits StreamProvider

        Friend ReadOnly Directory As DirectoryInfo
        Friend ReadOnly PrimaryName As String

        Public Sub New(dir As DirectoryInfo, primaryName As String)
            Directory = dir
            Me.PrimaryName = primaryName
        End Sub
    End Class

End Namespace
