Imports System.IO
Imports NUnit.Framework
Imports GrapeCity.ActiveReports.Export.Pdf.Section

''' <summary>
''' 接線表 (RptSList) を実行し、そのドキュメントを PDF に出力したときのテストです。
''' </summary>
<TestFixture>
Public Class RptSListTest

    ''' <summary>接線・離隔表の列を持つ鉄塔 count 基分の表</summary>
    Private Function CreateTable(count As Integer) As DataTable
        Dim dt As New DataTable
        ' The columns match RptKinsenSekouMainTest's table plus a leading No, so the eleven
        ' Rows.Add values map in this order.
        For Each name In {"No", "TettouNo", "gaishi", "curve", "shita1", "shita2", "I1", "I2", "NoToNo", "S", "H"}
            dt.Columns.Add(name, GetType(String))
        Next
        For Each name In {"L1", "L2", "L3", "L4", "L5", "L6", "L7", "e", "B1", "B2", "B3"}
            ' 12.34 has two decimals, so the report's one-decimal format shows as "12.3" and never
            ' "12.34".
            dt.Columns.Add(name, GetType(Decimal)).DefaultValue = 12.34D
        Next
        For i = 1 To count
            ' gaishi alternates "1" for odd and "0" for even rows, so both害止 letters appear;
            ' shita1 "5" with shita2 "30" prints as 5°30′.
            dt.Rows.Add(i, "T-" & i, (i Mod 2).ToString, "2", "5", "30", "11", "22", (i - 1) & "～" & i, "7", "-3")
        Next
        Return dt
    End Function

    Private Function RunTool(tool As String, args As String) As String
        Dim psi As New ProcessStartInfo(tool, args) With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8}
        Using p = Process.Start(psi)
            Dim out = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            ' A non-zero exit fails the test with the tool's name as the message.
            Assert.That(p.ExitCode, [Is].EqualTo(0), tool)
            Return out
        End Using
    End Function

    <Test>
    Public Sub Run_行の値がページに並びPDFの文字と画像になる()
        ' 60 rows at 44 per page gives 44 rows on page 1 and 16 on page 2.
        Dim report As New RptSList(CreateTable(60))
        report.Run()
        ' 1 ページに 44 行。2 ページ目にも見出し（GroupHeader1）が繰り返されます。
        Assert.That(report.Document.Pages.Count, [Is].EqualTo(2))

        Dim pdf = Path.Combine(Path.GetTempPath(), "RptSListTest.pdf")
        Call New PdfExport().Export(report.Document, pdf)
        ' -layout keeps the column gaps that the " +" regexes below rely on; page 2 only needs
        ' plain containment.
        Dim page1 = RunTool("pdftotext", String.Format("-layout -f 1 -l 1 ""{0}"" -", pdf))
        Dim page2 = RunTool("pdftotext", String.Format("-f 2 -l 2 ""{0}"" -", pdf))
        ' "^T-1 " with its trailing space matches row 1 only, not T-10 to T-19.
        Assert.That(page1, Does.Contain("鉄塔番号").And.Match("(?m)^T-1 ").And.Contain("T-44").And.Not.Contain("T-45"))
        ' L1 は小数 1 桁、害止 0/1 は K/T、屈曲 2 は R、下向き角度は 度°分′
        Assert.That(page1, Does.Contain("12.3").And.Not.Contain("12.34").And.Match("K +R +5°30′").And.Match("T +R +5°30′"))
        Assert.That(page2, Does.Contain("鉄塔番号").And.Contain("T-45").And.Contain("T-60"))

        ' pdftoppm の絵（50 dpi、レター縦）: 1 行目の鉄塔番号の枠（左余白 1 インチ、見出しの下）に文字の点がある
        RunTool("pdftoppm", String.Format("-png -r 50 -f 1 -l 1 ""{0}"" ""{1}""", pdf, Path.ChangeExtension(pdf, Nothing)))
        ' pdftoppm names the page image prefix + "-1.png", where the prefix is the PDF path
        ' without ".pdf".
        Using png As New Bitmap(Path.ChangeExtension(pdf, Nothing) & "-1.png")
            ' US Letter is 8.5 × 11 in; at 50 dpi that is 425 × 550 pixels.
            Assert.That(png.Size, [Is].EqualTo(New Size(425, 550)))
            ' Samples a 25 × 6 pixel box. x 53–77 starts just right of the 50-pixel (1 inch)
            ' margin; y 62–67 sits below the heading.
            Dim dark = From x In Enumerable.Range(53, 25), y In Enumerable.Range(62, 6) Where png.GetPixel(x, y).GetBrightness() < 0.5
            Assert.That(dark.Count(), [Is].GreaterThan(5))
        End Using
    End Sub

End Class
