Imports System.IO
Imports System.Threading
Imports NUnit.Framework
Imports GrapeCity.ActiveReports.Export.Pdf.Section

''' <summary>
''' 緊線施工データ印刷 (RptKinsenSekouMain) を DlgKinsenSekouMainteBox の印刷と同じ手順で実行し、ReportViewerMixPaperSize から印刷するテストです。
''' </summary>
<TestFixture>
Public Class RptKinsenSekouMainTest

    ''' <summary>KinsenSekou テーブルの列（S, H, NoToNo は文字列で保存されます）を持つ 3 基の表</summary>
    Private Function CreateTable() As DataTable
        ' Ten string columns come first, so Rows.Add below fills them in this order and leaves the
        ' Decimal columns at their default.
        Dim dt As New DataTable
        For Each name In {"TettouNo", "gaishi", "curve", "shita1", "shita2", "I1", "I2", "NoToNo", "S", "H"}
            dt.Columns.Add(name, GetType(String))
        Next
        For Each name In {"L1", "L2", "L3", "L4", "L5", "L6", "L7", "e", "B1", "B2", "B3"}
            ' Every length column is 1.5 in every row, because the rows never set it.
            dt.Columns.Add(name, GetType(Decimal)).DefaultValue = 1.5D
        Next
        For i = 1 To 3
            ' NoToNo runs "0～1", "1～2", "2～3". H is "2.5", which the report prints with a sign as
            ' "+2.5".
            dt.Rows.Add("No." & i, "1", "0", "3", "0", "10", "20", (i - 1) & "～" & i, "150.0", "2.5")
        Next
        Return dt
    End Function

    <Test>
    Public Sub Run_線路名と基数と鉄塔の行がページに出る()
        Dim dt As DataTable = CreateTable()
        Dim document As GrapeCity.ActiveReports.Document.SectionDocument = Nothing
        ' The last argument is the tower count, which the page shows as "3基".
        Using report As New RptKinsenSekouMain(dt, "テスト幹線", dt.Rows.Count)
            report.Run()
            document = report.Document
        End Using
        ' Three rows fit on one page.
        Assert.That(document.Pages.Count, [Is].EqualTo(1))

        Dim pdf = Path.Combine(Path.GetTempPath(), "RptKinsenSekouMainTest.pdf")
        ' The PDF is read back as text, so the assertions check what is really drawn on the page
        ' and not just the report fields.
        Call New PdfExport().Export(document, pdf)
        Dim psi As New ProcessStartInfo("pdftotext", String.Format("""{0}"" -", pdf)) With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = System.Text.Encoding.UTF8}
        Dim pdfText As String
        Using p = Process.Start(psi)
            ' Reading stdout to the end before WaitForExit keeps the child from blocking on a full
            ' pipe.
            pdfText = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
        End Using
        Assert.That(pdfText, Does.Contain("緊線施工データ").And.Contain("テスト幹線").And.Contain("3基"))
        Assert.That(pdfText, Does.Contain("鉄塔番号").And.Contain("No.1").And.Contain("No.2").And.Contain("No.3").And.Contain("+2.5"))
    End Sub

    <Test, Apartment(ApartmentState.STA)>
    Public Sub ビューアから既定のプリンターへ印刷すると横向きのA4に出る()
        ' 既定のプリンター（cups-pdf）は ~/PDF へ出力します
        Dim folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Directory.CreateDirectory(folder)
        ' Files already in the folder are recorded first, so only the PDF this print creates is
        ' picked up below.
        Dim printed As New HashSet(Of String)(Directory.GetFiles(folder))
        ' A DialogAnswerer with no handler answers each dialog with its default, so the print
        ' dialog gets OK.
        Using report As New RptKinsenSekouMain(CreateTable(), "テスト幹線", 3), script As New DialogAnswerer()
            report.Run()
            Using viewer As New ReportViewerMixPaperSize(report.Document, "緊線施工データ")
                viewer.Show()
                Find(Of GrapeCity.ActiveReports.Viewer.Win.Viewer)(viewer, "Viewer1").Toolbar.ToolStrip.Items("tsbPrint").PerformClick()    '印刷ダイアログは OK
            End Using
        End Using
        Dim media As String = String.Empty
        ' Polls up to 120 times, 500 ms apart, about 60 s, because the printer writes its PDF
        ' asynchronously.
        For i As Integer = 1 To 120
            Dim pdf As String = Directory.GetFiles(folder).FirstOrDefault(Function(f) Not printed.Contains(f))
            If pdf IsNot Nothing Then media = Text.RegularExpressions.Regex.Match(File.ReadAllText(pdf), "/MediaBox \[[^\]]*\]").Value
            ' A file found without a MediaBox yet may still be being written, so polling goes on
            ' until the match succeeds. Only then is the file deleted.
            If media <> String.Empty Then File.Delete(pdf) : Exit For
            Thread.Sleep(500)
        Next
        ' A4 is 297 × 210 mm; at 72 points per inch that is 841.9 × 595.3, truncated to 841 × 595
        ' with width above height.
        Assert.That(media, [Is].EqualTo("/MediaBox [0 0 841 595]"))                                         'A4 横（1/72 インチ）
    End Sub

End Class
