Imports System.IO
Imports System.Threading
Imports NUnit.Framework
Imports GrapeCity.ActiveReports.Export.Pdf.Section

''' <summary>
''' 主画面（Z01001F）の保存・読込・検討データ選択・印刷のテストです。MainFormTest と同じ手順で入力した検討データを
''' F6 でファイルへ保存し、新規で消してから F5 で読み込み、F2 で計算書のビューアを開きます。
''' ファイル選択画面・メッセージ・検討データ選択画面・ビューアはテストが答えます。
''' </summary>
<TestFixture, Apartment(ApartmentState.STA)>
Public Class MainFormFileTest

    ''' <summary>
    ''' One temp path shared by every test here; each test deletes or overwrites it before use.
    ''' </summary>
    Private ReadOnly _File As String = Path.Combine(Path.GetTempPath(), "MainFormFileTest.armex")

    ''' <summary>ファイル選択画面（Mono の FileDialog）のファイル名欄にパスを入れて確定します。</summary>
    Private Shared Sub AnswerFileDialog(pDialog As Form, pPath As String)
        ' Single fails unless the dialog has exactly one editable drop-down combo, which is the
        ' file name box.
        pDialog.Controls.OfType(Of ComboBox).Single(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = pPath
        pDialog.AcceptButton.PerformClick()
    End Sub

    ''' <summary>F5 でファイルを読み込み、検討データ選択画面で呼び出します。選択画面の検討データの数を返します。</summary>
    Private Function Load(pForm As Z01001F) As Integer
        Dim count As Integer = 0
        ' Any dialog that is not Z01000F is taken to be the file dialog and gets _File.
        Using New DialogAnswerer(Sub(d)
                                     If TypeOf d Is Z01000F Then
                                         ' The row count is read before ButtonFunctionEx4 is
                                         ' pressed, while the list is still on screen.
                                         count = CType(d, Z01000F).GcMultiRowEx1.Rows.Count
                                         CType(d, Z01000F).ButtonFunctionEx4.PerformClick()
                                     Else
                                         AnswerFileDialog(d, _File)
                                     End If
                                 End Sub)
            pForm.ButtonFunctionEx5.PerformClick()
        End Using
        Return count
    End Function

    ''' <summary>確定し F8 で検討結果まで進みます（NOT O.K の案内は閉じる）。検討結果の各行を返します。</summary>
    Private Function Calculate(pForm As Z01001F) As List(Of Object())
        ' Each dialog shown while calculating, such as the NOT O.K notice, is simply closed.
        Using New DialogAnswerer(Sub(d) d.Close())
            pForm.ButtonExCalcTypeKakutei.PerformClick()
            ' F8 is pressed three times after the confirm button, the same number of steps as
            ' needed to reach the result grids.
            pForm.ButtonFunctionEx2.PerformClick()
            pForm.ButtonFunctionEx2.PerformClick()
            pForm.ButtonFunctionEx2.PerformClick()
        End Using
        Return ResultRows(pForm)
    End Function

    ''' <summary>検討結果（部材強度・主材曲げ）の各行</summary>
    Private Shared Function ResultRows(pForm As Z01001F) As List(Of Object())
        ' Rows of GcMultiRowEx4 come first, then GcMultiRowEx5, each as the ItemArray of its bound
        ' DataRow, so two results compare value by value in a fixed order.
        Return pForm.GcMultiRowEx4.Rows.Concat(pForm.GcMultiRowEx5.Rows).Select(Function(r) CType(r.DataBoundItem, DataRowView).Row.ItemArray).ToList()
    End Function

    ''' <summary>MainFormTest と同じ腕金・部材・荷重を入れて検討結果まで進めた主画面。pV なら V吊用で、V吊荷重の行（1～2）にも Vc 30。</summary>
    Private Function ShowResults(Optional pV As Boolean = False) As Z01001F
        ' The form is returned undisposed; each caller wraps it in Using or hands it to
        ' PrintToText, which disposes it.
        Dim f As Z01001F = ShowMainForm()
        Using New DialogAnswerer(Sub(d) d.Close())
            MainFormTest.ConfirmHeader(f)
            If pV Then f.GcComboBoxExKType.SelectedValue = CInt(AppBiz.EnumKType.IsSuspenV)
            MainFormTest.InputArm(f)
            MainFormTest.InputMembers(f)
            f.ButtonFunctionEx2.PerformClick()
            ' In V mode, Vc 30 is typed into row 0 of GcMultiRowEx3, and InputLoads is then told
            ' to start at row 1.
            If pV Then MainFormTest.TypeCell(f.GcMultiRowEx3, 0, f.Z01001T_031.GcNumberCellExSuichokuKajuZ_Vc.Name, "30")
            MainFormTest.InputLoads(f, If(pV, 1, 0))
            f.ButtonFunctionEx2.PerformClick()
        End Using
        Return f
    End Function

    <Test>
    Public Sub 保存_新規_読込で同じ入力と検討結果に戻る()
        Using f As Z01001F = ShowResults()
            Dim results As List(Of Object()) = ResultRows(f)
            ' The file is deleted first, so the Exists check proves the save created it.
            File.Delete(_File)
            Using New DialogAnswerer(Sub(d) AnswerFileDialog(d, _File))
                f.ButtonFunctionEx6.PerformClick()
            End Using
            Assert.That(File.Exists(_File), [Is].True)

            ' 新規: 確認（C00107）の後、基本情報は空
            Using closer As New DialogAnswerer(Sub(d) d.DialogResult = DialogResult.Yes)
                f.ToolStripMenuItemNewData.PerformClick()
                ' Single also asserts that exactly one dialog appeared during the reset.
                Assert.That(closer.Captions.Single(), Does.EndWith("C00107"))
            End Using
            Assert.That({f.GcTextBoxExLineName.Text, f.GcTextBoxExTowerNo.Text}, [Is].EqualTo({"", ""}))
            Assert.That(f.GcNumberExArmLength_L.Value, [Is].EqualTo(0D))
            ' ButtonFunctionEx7 is disabled while no results exist, and enabled again after the
            ' reload and calculation.
            Assert.That(f.ButtonFunctionEx7.Enabled, [Is].False)

            Assert.That(Load(f), [Is].EqualTo(1))
            Assert.That({f.GcTextBoxExLineName.Text, f.GcTextBoxExTowerNo.Text}, [Is].EqualTo({"Line-A", "12"}))
            ' Recalculating from the reloaded data must give exactly the rows recorded before the
            ' save.
            Assert.That(Calculate(f), [Is].EqualTo(results))
            Assert.That(f.ButtonFunctionEx7.Enabled, [Is].True)
        End Using
    End Sub

    <Test>
    Public Sub 検討データ選択で複写した検討データも保存される()
        Using f As Z01001F = ShowResults()
            Dim results As List(Of Object()) = ResultRows(f)
            ' 検討データ 1 を複写（F7）すると、複写した検討データ 2 の基本情報入力に戻る
            Using New DialogAnswerer(Sub(d) CType(d, Z01000F).ButtonFunctionEx3.PerformClick())
                ' The handler assumes the only dialog is Z01000F and presses its copy button, F7.
                f.ToolStripMenuItemSelectInputBaseData.PerformClick()
            End Using
            Assert.That(f.GroupBoxInputBaseHeader.Enabled, [Is].True)
            ' The comment is changed only on the copy, so after reloading it shows which data is
            ' current.
            MainFormTest.Type(f, f.GcTextBoxExChushaku, "複写した検討データ")

            File.Delete(_File)
            Using New DialogAnswerer(Sub(d) AnswerFileDialog(d, _File))
                f.ButtonFunctionEx6.PerformClick()
            End Using
            Using New DialogAnswerer(Sub(d) d.DialogResult = DialogResult.Yes)
                f.ToolStripMenuItemNewData.PerformClick()
            End Using
            ' 読み込むと検討データは 2 つ、読込中の複写した検討データを呼び出すと元と同じ検討結果になる
            Assert.That(Load(f), [Is].EqualTo(2))
            Assert.That(f.GcTextBoxExChushaku.Text, [Is].EqualTo("複写した検討データ"))
            ' The copy carries the same inputs, so its results equal the original ones.
            Assert.That(Calculate(f), [Is].EqualTo(results))
        End Using
    End Sub

    <Test>
    Public Sub 検討データ選択の一覧は打ち込んだ注釈を示す()
        Dim listed As String = Nothing
        Using f As Z01001F = ShowMainForm()
            MainFormTest.Type(f, f.GcTextBoxExChushaku, "打ち込んだ注釈")
            Using New DialogAnswerer(Sub(d)
                                         Dim z As Z01000F = CType(d, Z01000F)
                                         ' Single fails unless the list has exactly one row; its
                                         ' 備考 cell must hold the comment typed on the main form.
                                         listed = CStr(z.GcMultiRowEx1.Rows.Single().Cells(z.Z01000T_011.LabelCellBikou.Name).Value)
                                         ' ButtonFunctionEx5 is pressed after the cell is read,
                                         ' which ends the selection screen.
                                         z.ButtonFunctionEx5.PerformClick()
                                     End Sub)
                f.ToolStripMenuItemSelectInputBaseData.PerformClick()
            End Using
        End Using
        Assert.That(listed, [Is].EqualTo("打ち込んだ注釈"))
    End Sub

    <Test>
    Public Sub 入力データでないファイルの読込はE08007で断る()
        ' Plain text is written so the file exists but cannot be read as input data.
        File.WriteAllText(_File, "入力データではありません")
        Using f As Z01001F = ShowMainForm(), closer As New DialogAnswerer(Sub(d)
                                                                             ' A dialog that has any ComboBox is treated as the
                                                                             ' file dialog; anything else, such as the error
                                                                             ' message, is closed.
                                                                             If d.Controls.OfType(Of ComboBox).Any() Then AnswerFileDialog(d, _File) Else d.Close()
                                                                         End Sub)
            f.ButtonFunctionEx5.PerformClick()
            Assert.That(closer.Captions.Last(), Does.EndWith("E08007"))
            ' The project name stays at the new-file default, showing that nothing from the bad
            ' file was loaded.
            Assert.That(f.GcTextBoxExProjectName.Text, [Is].EqualTo("新規データファイル"))
        End Using
    End Sub

    ''' <summary>F2 で計算書のビューアを開き、その文書を PDF にした文字を返します。pPrinted があれば、最後のページを見たまま印刷します。</summary>
    Private Function PrintToText(pForm As Z01001F, Optional pPrinted As Printing.PreviewPrintController = Nothing) As String
        Dim text As String = Nothing
        ' The Using disposes the form passed in, so callers must not use it afterwards.
        Using f As Z01001F = pForm, closer As New DialogAnswerer(Sub(d)
                                                                       ' 印刷ダイアログは範囲「すべて」のまま OK
                                                                       If d.Controls.Find("Viewer1", True).Length = 0 Then d.AcceptButton.PerformClick() : Return
                                                                       ' ビューアの文書を PDF にして文字を読み、最後のページを見たまま印刷して閉じる
                                                                       Dim viewer = CType(d.Controls.Find("Viewer1", True).Single(), GrapeCity.ActiveReports.Viewer.Win.Viewer)
                                                                       Dim pdf As String = Path.ChangeExtension(_File, "pdf")
                                                                       Call New PdfExport().Export(viewer.Document, pdf)
                                                                       text = ReadPdfText(pdf)
                                                                       If pPrinted IsNot Nothing Then
                                                                           ' The viewer is moved to the last page before
                                                                           ' printing, so the page-count check shows that range
                                                                           ' "すべて" prints every page and not just the current
                                                                           ' one.
                                                                           viewer.CurrentPage = viewer.Document.Pages.Count
                                                                           ' PreviewPrintController renders pages into memory
                                                                           ' for GetPreviewPageInfo instead of sending them to
                                                                           ' a printer.
                                                                           viewer.Document.Printer.PrintController = pPrinted
                                                                           viewer.Toolbar.ToolStrip.Items("tsbPrint").PerformClick()
                                                                       End If
                                                                       d.Close()
                                                                   End Sub)
            f.ButtonFunctionEx7.PerformClick()
            ' The first recorded caption must be the viewer window, so no message box came before
            ' it.
            Assert.That(closer.Captions(0), Does.StartWith("鉄塔腕金強度検討_"))
        End Using
        Return text
    End Function

    <Test>
    Public Sub F2で全帳票のページを印刷順にビューアへ出す()
        Dim printed As New Printing.PreviewPrintController
        Dim text As String = PrintToText(ShowResults(), printed)
        ' 各帳票の題名が印刷順に並び、ページ番号は 1 から続く（V吊荷重が無いので V吊の帳票は無い）
        Dim titles As String() = {"1．検討条件", "2．載荷条件", "3．荷重振分表", "4．荷重集計表", "5－１．応力表", "5－２．応力集計表", "6－１．単位応力係数表", "6－２．腕金部材長さ計算表", "7．腕金主材曲げ検討"}
        ' Each IndexOf must be 0 or more, so every title is present, and the sequence must be
        ' ascending, so they appear in print order.
        Assert.That(titles.Select(Function(t) text.IndexOf(t)), [Is].Ordered.And.All.GreaterThanOrEqualTo(0))
        ' PDF の文字は各欄の文字のまま読める（半角は半角の幅）：日時は秒まで、3－２の欄の値は離れる
        Assert.That(text, Does.Match("DateTime: +\d{4}/\d\d/\d\d \d\d:\d\d:\d\d").And.Match("M1-2 +1\.552 +10\.00"))
        Assert.That(text, Does.Not.Contain("V吊荷重振分表").And.Not.Contain("V吊荷重集計表").And.Not.Contain("軸力表（V吊荷重）"))
        ' pdftotext separates pages with form feed (char 12); blank pieces such as the trailing
        ' one are dropped.
        Dim pages As String() = text.Split(ChrW(12)).Where(Function(p) p.Trim().Length > 0).ToArray()
        For i As Integer = 0 To pages.Length - 1
            ' Each page must contain a line holding only its number, indented with spaces,
            ' counting up from 1.
            Assert.That(pages(i), Does.Match("(?m)^ +" & (i + 1) & "\s*$"), "page " & (i + 1))
        Next
        ' 範囲「すべて」の印刷は全ページ
        Assert.That(printed.GetPreviewPageInfo().Length, [Is].EqualTo(pages.Length))
    End Sub

    ''' <summary>
    ''' V吊荷重があれば V吊の帳票も番号順に出す。V吊荷重集計表（4ー2）の表には荷重集計表（4ー1）の見出しを出さない。
    ''' </summary>
    <Test>
    Public Sub F2でV吊荷重の帳票を番号順にビューアへ出す()
        Dim text As String = PrintToText(ShowResults(True))
        Dim titles As String() = {"3ー1．節点荷重振分表", "3ー3．V吊荷重振分表", "4ー1．荷重点（節点）に掛かる荷重集計表", "4ー2．V吊荷重集計表",
                                  "5－１．応力表", "5－２．応力集計表", "5－3．応力表（V吊荷重）", "5－4．応力集計表（V吊荷重）", "6－１．単位応力係数表"}
        Assert.That(titles.Select(Function(t) text.IndexOf(t)), [Is].Ordered.And.All.GreaterThanOrEqualTo(0))
        ' Cuts out the text from the 4ー2 title up to the 5－１ title, so only sheet 4ー2 is searched.
        Dim sheet42 As String = text.Substring(text.IndexOf(titles(3)), text.IndexOf(titles(4)) - text.IndexOf(titles(3)))
        ' "{0}" would be a heading placeholder left unformatted.
        Assert.That(sheet42, Does.Not.Contain("荷重点（節点）に掛かる荷重集計表").And.Not.Contain("{0}"))
    End Sub

    ''' <summary>PDF の文字（pdftotext、ページは改ページ文字で区切られる）</summary>
    Private Shared Function ReadPdfText(pPdf As String) As String
        ' -layout keeps columns apart with spaces, which the "M1-2 +1\.552" style regexes need.
        Dim psi As New ProcessStartInfo("pdftotext", String.Format("-layout ""{0}"" -", pPdf)) With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8}
        Using p = Process.Start(psi)
            Dim output As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output
        End Using
    End Function

End Class
