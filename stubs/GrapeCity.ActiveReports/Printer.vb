' 代替部品（stand-in）: GrapeCity ActiveReports の印刷 (GrapeCity.ActiveReports.Extensibility.Printing.Printer, PrintExtension) の代わり。プロジェクトの呼び出し側から書いたもので、使われる型とメンバーだけを持ちます。
Imports System.Drawing.Printing
Imports GrapeCity.ActiveReports.Document

Namespace GrapeCity.ActiveReports.Extensibility.Printing

    ''' <summary>ドキュメントのページを印刷する PrintDocument。用紙はレポートの PageSettings から取ります。</summary>
    Public Class Printer
        Inherits PrintDocument

        Private ReadOnly _document As SectionDocument
        Private _paperSize As PaperSize
        Private _index, _last As Integer

        Friend Sub New(document As SectionDocument)
            _document = document
            ' Mono は CUPS の用紙の種類を 1/100 インチの寸法の一致でしか見分けない（A4 も A3 も Custom）ため、名前から入れます。
            If Not PrinterSettings.IsValid Then Return
            For Each p In PrinterSettings.PaperSizes.Cast(Of PaperSize).Append(PrinterSettings.DefaultPageSettings.PaperSize)
                Dim kind As PaperKind
                If p.Kind = PaperKind.Custom AndAlso [Enum].TryParse(p.PaperName, kind) Then p.RawKind = kind
            Next
        End Sub

        Public Property PaperKind As PaperKind

        Public Property PaperSize As PaperSize
            Get
                Return _paperSize
            End Get
            Set(value As PaperSize)
                _paperSize = value
                DefaultPageSettings.PaperSize = value
            End Set
        End Property

        ''' <summary>プリンターが使える用紙（プリンターが無ければ空）</summary>
        Public ReadOnly Property PaperSizes As PrinterSettings.PaperSizeCollection
            Get
                If Not PrinterSettings.IsValid Then Return New PrinterSettings.PaperSizeCollection(New PaperSize() {})
                Return PrinterSettings.PaperSizes
            End Get
        End Property

        Public Property PrinterName As String
            Get
                Return PrinterSettings.PrinterName
            End Get
            Set(value As String)
                PrinterSettings.PrinterName = value
            End Set
        End Property

        Friend Sub SetPaper(settings As SectionReportModel.PageSettings)
            PaperKind = settings.PaperKind
            PaperSize = New PaperSize(settings.PaperKind.ToString, CInt(settings.PaperWidth * 100), CInt(settings.PaperHeight * 100)) With {.RawKind = settings.PaperKind}
            DefaultPageSettings.Landscape = settings.Orientation = Document.Section.PageOrientation.Landscape
        End Sub

        Protected Overrides Sub OnBeginPrint(e As PrintEventArgs)
            Dim some = PrinterSettings.PrintRange = PrintRange.SomePages
            _index = If(some, PrinterSettings.FromPage - 1, 0)
            _last = If(some, PrinterSettings.ToPage, _document.Pages.Count) - 1
            ' 用紙の向きはページの向き（横長なら横）に従います。Mono は 1 つの用紙ですべてのページを印刷するため、印刷するページの向きがそろうときに用紙をその向きにします。
            Dim landscape = _document.Pages.Skip(_index).Take(_last - _index + 1).Select(Function(p) p.Width > p.Height).Distinct().ToList()
            If landscape.Count = 1 Then DefaultPageSettings.Landscape = landscape(0)
            MyBase.OnBeginPrint(e)
        End Sub

        ''' <summary>
        ''' PrintPage の処理（拡大など）のあとで、そのページを描きます。Mono の印刷 (PostScript) はピクセル単位の文字を
        ''' 描かないため、PDF 出力と同じくページを画像にして 1/100 インチ単位で描きます。続くページの有無は印刷範囲 (PrintRange) で決めます。
        ''' </summary>
        Protected Overrides Sub OnPrintPage(e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            e.HasMorePages = _index < _last
            If Not e.Cancel AndAlso _index < _document.Pages.Count Then
                Dim page = _document.Pages(_index)
                Using bmp = page.ToBitmap(Export.Pdf.Section.PdfExport.Dpi)
                    e.Graphics.PageUnit = GraphicsUnit.Display
                    e.Graphics.DrawImage(bmp, 0, 0, page.Width * 100, page.Height * 100)
                End Using
            End If
            _index += 1
        End Sub
    End Class

End Namespace

Namespace GrapeCity.ActiveReports

    Public Class PrintExtension

        ''' <summary>ドキュメントを印刷します。印刷ダイアログで取り消したときは False。</summary>
        Public Shared Function Print(doc As SectionDocument, showPrintDialog As Boolean, showPrintProgressDialog As Boolean, usePrintingThread As Boolean) As Boolean
            ' usePrintingThread is ignored and printing always runs on the calling thread, unlike
            ' ActiveReports, which can print on a separate thread.
            If showPrintDialog Then
                Using dlg As New PrintDialog With {.Document = doc.Printer, .AllowSomePages = True}
                    If dlg.ShowDialog() <> DialogResult.OK Then Return False
                End Using
            End If
            If Not showPrintProgressDialog Then doc.Printer.PrintController = New StandardPrintController
            doc.Printer.Print()
            Return True
        End Function
    End Class

End Namespace
