Imports System.IO
Imports NUnit.Framework
Imports GalveTor.Share
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Export.Pdf.Section

''' <summary>
''' 帳票（Z01R*）のテストです。検定処理の結果を印刷順に各帳票で出力し、PDF の文字に結果の値と、
''' 帳票から帳票へ続くページ番号があることを確かめます。
''' </summary>
<TestFixture>
Public Class ReportTest

    ''' <summary>
    ''' Both fields are set by each test before Views or any report is built. Views reads the
    ''' current data number and the division count from _Data and the result tables from _Exam.
    ''' </summary>
    Private _Data As InputData
    Private _Exam As ExaminationData

    ''' <summary>帳票ごとの新しいビュー（帳票がビューに RowFilter を掛けるため）。入力は検討中のデータだけ。</summary>
    Private Function Views() As Dictionary(Of String, DataView)
        ' A new dictionary of new DataViews is made on every call, because a report sets RowFilter
        ' on the views it receives and a shared view would carry that filter into the next report.
        ' Result tables are unfiltered. Input tables are limited to the current data number; for
        ' example, data number 1 gives the filter "DataNo = 1".
        Dim result As New Dictionary(Of String, DataView)
        For Each t As DataTable In _Exam.CalcDataSet.Tables
            result(t.TableName) = New DataView(t)
        Next
        Dim filter As String = String.Format("DataNo = {0}", _Data.CurrentDataNo)
        For Each t As DataTable In {_Data.InputBuzaiDataTable, _Data.InputLoadPointDataTable, _Data.InputNejiriSizeDataTable}
            result(t.TableName) = New DataView(t, filter, Nothing, DataViewRowState.CurrentRows)
        Next
        ' Division lengths are also cut at the division count. With DivCount 2 the filter reads
        ' "DataNo = n AND DivNo <= 2", so initialised rows beyond the used divisions stay hidden.
        result(_Data.InputBuzaiDivLengthDataTable.TableName) = New DataView(_Data.InputBuzaiDivLengthDataTable, filter & " AND DivNo <= " & CInt(_Data.GetCurrentBaseDataRow("DivCount")), Nothing, DataViewRowState.CurrentRows)
        Return result
    End Function

    ''' <summary>帳票を実行して PDF に出力し、ページごとの文字（pdftotext）を pPages に加えます。この帳票の文字を返します。</summary>
    Private Function Print(pReport As SectionReport, pPages As List(Of String)) As String
        ' The report must be run before export, because its Document holds pages only after Run.
        ' Every call writes to the same temporary PDF path and overwrites it.
        pReport.Run()
        Dim pdf As String = Path.Combine(Path.GetTempPath(), "ReportTest.pdf")
        Call New PdfExport().Export(pReport.Document, pdf)
        ' -layout keeps column positions, so values stay on their printed lines for the regex
        ' checks. "-" sends the text to standard output, which is redirected and read as UTF-8.
        Dim psi As New ProcessStartInfo("pdftotext", String.Format("-layout ""{0}"" -", pdf)) With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8}
        Dim output As String
        Using p = Process.Start(psi)
            ' Output is read to the end before WaitForExit, so the child is not left blocked on a
            ' full pipe.
            output = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
        End Using
        ' pdftotext separates pages with form feeds, ChrW(12).
        Dim pages As String() = output.Split(ChrW(12))
        ' Only as many pieces as the report has pages are kept, so text after the last form feed
        ' is not counted as a page.
        pPages.AddRange(pages.Take(pReport.Document.Pages.Count))
        Return output
    End Function

    <Test>
    Public Sub 検定結果を印刷順に出力_値とページ番号が続く()
        ' 帳票のイベントで起きた例外のダイアログ（MyMessage.MessageShow）は閉じて記録する
        Dim closer As New DialogAnswerer(Sub(f) f.Close())

        _Data = NewTipLoadInput()
        ' 主材の節点間 M1（節点 1 から 0.75 m）の F・B に鉛直荷重 Vc = 10: 主材曲げ検討の対象になる
        For Each fb In {AppBiz.EnumPointFBType.IsFore, AppBiz.EnumPointFBType.IsBack}
            ' AddLoad returns the new row, so its DivLength_ML can be set to 0.75 in place.
            AddLoad(_Data, "M1", fb, AppBiz.EnumLoadPointType.IsJointMiddlePoint, 10D)("DivLength_ML") = 0.75D
        Next
        ' 先端（節点 1）のねじれ: 継手ボルト間隔 g 4.5、s 6
        Dim nejiri As DataRow = _Data.InputNejiriSizeDataTable.NewRow
        ShareMethods.DataRowDefaultValue(nejiri)
        nejiri("DataNo") = _Data.CurrentDataNo : nejiri("PointName") = "1" : nejiri("gSize") = 4.5D : nejiri("sSize") = 6D : nejiri("NejiriSelectedFlg") = True
        _Data.InputNejiriSizeDataTable.Rows.Add(nejiri)
        _Exam = New ExaminationData
        _Exam.ExaminationRun(_Data)

        Dim base As DataRow = _Data.GetCurrentBaseDataRow
        Dim d As New Date(2024, 5, 1, 10, 0, 0)
        Dim pages As New List(Of String)
        ' The fixed date d keeps the printed timestamp predictable. Each following report gets the
        ' previous report's CurrentPageNumber as its start, so page numbers run on across reports.
        Dim r01 As New Z01R01_1(base, Views(), 0, 0, 1, d)
        Dim t01 As String = Print(r01, pages)
        Dim r02 As New Z01R02_1(base, Views(), Nothing, r01.CurrentPageNumber, 0, 2, d)
        Dim t02 As String = Print(r02, pages)
        Dim r03 As New Z01R03_2(base, Views(), r02.CurrentPageNumber, 0, 3, d)
        Dim t03 As String = Print(r03, pages)
        Dim r03V As New Z01R03_2V(base, Views(), r03.CurrentPageNumber, 0, 3, d)
        Print(r03V, pages)
        Dim r033 As New Z01R03_3(base, Views(), r03V.CurrentPageNumber, 0, 4, d)
        Dim t033 As String = Print(r033, pages)
        Dim r041 As New Z01R04_1(base, Views(), r033.CurrentPageNumber, 0, 5, d)
        Dim t041 As String = Print(r041, pages)
        Dim r042 As New Z01R04_2(base, Views(), r041.CurrentPageNumber, 0, 5, d)
        Dim t042 As String = Print(r042, pages)
        Dim r041V As New Z01R04_1V(base, Views(), r042.CurrentPageNumber, 0, 5, d)
        Print(r041V, pages)
        Dim r042V As New Z01R04_2V(base, Views(), r041V.CurrentPageNumber, 0, 5, d)
        Print(r042V, pages)
        Dim r061 As New Z01R06_1(base, Views(), r042V.CurrentPageNumber, 0, 6, d)
        Dim t061 As String = Print(r061, pages)
        Dim r062 As New Z01R06_2(base, Views(), r061.CurrentPageNumber, 0, 6, d)
        Dim t062 As String = Print(r062, pages)
        Dim r07 As New Z01R07_1(base, Views(), r062.CurrentPageNumber, 0, 7, d)
        Dim t07 As String = Print(r07, pages)
        ' The answerer is disposed before asserting, so dialogs stop being captured at this point.
        closer.Dispose()

        Assert.That(closer.Captions, [Is].Empty)
        ' ページ番号は帳票から帳票へ続き、各ページの下に 1 行で出る
        Assert.That(r07.CurrentPageNumber, [Is].EqualTo(pages.Count))
        For i As Integer = 0 To pages.Count - 1
            ' (?m) makes ^ and $ match per line. Each page needs a line holding only spaces and
            ' its own number i+1.
            Assert.That(pages(i), Does.Match("(?m)^ +" & (i + 1) & "\s*$"), "page " & (i + 1))
        Next
        ' 検討条件: 部材長 155 cm の主材、分割 2。部材は入力画面と同じく表示する部材だけ（舟形に無い吊/支平面材【SPS】は出ない）
        Assert.That(t01, Does.Contain("1．検討条件").And.Contain("L75×6").And.Contain("155").And.Not.Contain("SPS"))
        ' 載荷条件: ねじれの g・s（帳票では文字の欄）も欄の書式 "99.99" で
        Assert.That(t02, Does.Contain("2．載荷条件").And.Contain("4.50").And.Contain("6.00"))
        ' 荷重振分: 先端 Vc 30 を F・B へ 15.0 ずつ、M1 の 10 を節点 1・2 へ 5.168 / 4.833
        Assert.That(t03, Does.Contain("3．荷重振分表").And.Contain("30").And.Contain("15.0").And.Contain("5.168").And.Contain("4.833"))
        Assert.That(t033, Does.Contain("4．荷重集計表").And.Contain("荷重点合計").And.Contain("15.0"))
        ' 応力: 節点 1 の荷重 15 + 5.168 = 20.17（見出し）に主材 AV 3.31 で 66.8、吊材 3.41 で 68.8
        Assert.That(t041, Does.Contain("5－１．応力表").And.Contain("20.17").And.Contain("3.31").And.Contain("66.8").And.Contain("68.8"))
        Assert.That(t042, Does.Contain("5－２．応力集計表").And.Contain("66.8"))
        ' 値は各欄の書式（OutputFormat）で: 単位応力係数 3.311823 は "99.99" の欄に 3.31、出力日時は yyyy/MM/dd HH:mm:ss
        Assert.That(t061, Does.Contain("6－１．単位応力係数表").And.Contain("3.31").And.Not.Contain("3.311").And.Contain("2024/05/01 10:00:00"))
        Assert.That(t062, Does.Contain("6－２．腕金部材長さ計算表").And.Contain("1.553").And.Contain("180"))
        ' 主材曲げ: M1 の軸力 66.8 と安全率 1.11 / 0.26、レポートヘッダーの荷重 20.17 / 4.83
        Dim moment As DataRow() = _Exam.CalcDataSet.Tables("DT_ResultMomentExamination").Select("PointName = 'M1'", "FBType")
        ' The rows are ordered by FBType, so the two display strings are compared in that order.
        Assert.That(moment.Select(Function(r) r("DisplaySafe_C")), [Is].EqualTo({"0.26", "1.11"}))
        Assert.That(t07, Does.Contain("7．腕金主材曲げ検討").And.Contain("66.8").And.Contain("1.11").And.Contain("0.26").And.Contain("20.17").And.Contain("4.83"))
    End Sub

    <Test>
    Public Sub 検討条件_分割寸法のセクションは節点の区間で出る()
        _Data = NewTipLoadInput()
        _Exam = New ExaminationData
        _Exam.ExaminationRun(_Data)
        ' Now is enough here because no timestamp is asserted.
        Dim t As String = Print(New Z01R01_1(_Data.GetCurrentBaseDataRow, Views(), 0, 0, 1, Now), New List(Of String))
        ' 分割長の表: セクション（節点の区間）と分割長
        Assert.That(t, Does.Match("(?m)^ *1-2 +1\.500").And.Match("(?m)^ *2-3 +1\.500"))
    End Sub

    <Test>
    Public Sub 載荷条件_空の荷重欄があっても出力する()
        Dim closer As New DialogAnswerer(Sub(f) f.Close())
        _Data = NewTipLoadInput()
        _Exam = New ExaminationData
        _Exam.ExaminationRun(_Data)
        ' 検定の後、先端の荷重行の Hc を消した（空欄）まま印刷する
        _Data.InputLoadPointDataTable.Select("PointName = '1'")(0)("SuiheiKaju_Hc") = DBNull.Value
        Dim t As String = Print(New Z01R02_1(_Data.GetCurrentBaseDataRow, Views(), Nothing, 0, 0, 2, Now), New List(Of String))
        closer.Dispose()
        Assert.That(closer.Captions, [Is].Empty)
        Assert.That(t, Does.Contain("2．載荷条件").And.Contain("30"))
    End Sub

End Class
