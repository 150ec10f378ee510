Imports System.Threading
Imports NUnit.Framework
Imports GalveTor.Share
Imports GrapeCity.Win.MultiRow

''' <summary>
''' 緊線施工データのメンテナンスのテストです。一覧（DlgKinsenSekouMainteTopBox）の「新規」から基数の入力
''' （DlgKinsenSekouMainteHowManyTowers）、記録の編集（DlgKinsenSekouMainteBox）と参考図、印刷のプレビューへ
''' プログラムがつなぐとおりに進みます。
''' </summary>
<TestFixture, Apartment(ApartmentState.STA)>
Public Class KinsenSekouMainteTest

    <Test>
    Public Sub 新規_基数分の鉄塔で記録を作り_線路名の重複と径間の未入力を知らせ_保存して参考図と印刷を開く()
        ' The copied folder is kept so that the end of the test can reload from it and see what
        ' was saved.
        Dim dir As String = LoadMasters()
        ' The dialogs run inside the script action, so their observations are kept in these
        ' variables and checked after the dialogs close.
        Dim figureOpened, suspenLocked As Boolean
        Dim printed As GrapeCity.ActiveReports.Document.SectionDocument = Nothing
        ' The script chooses its steps by the type of each form that appears. Any other form gets
        ' the default answer.
        Dim script As New DialogAnswerer(
            Sub(f)
                Select Case True
                    Case TypeOf f Is DlgKinsenSekouMainteHowManyTowers
                        ' Three towers give three tower rows and two span rows.
                        Find(Of GrapeCity.Win.Editors.GcNumber)(f, "GcNumberExKisuu").Value = 3D
                        Click(f, "btnOk")
                    Case TypeOf f Is DlgKinsenSekouMainteBox
                        Dim towers = Find(Of GcMultiRow)(f, "GcMultiRowEx1"), spans = Find(Of GcMultiRow)(f, "GcMultiRowEx2")
                        For i As Integer = 0 To 2
                            SetCells(towers.Rows(i), "GcTextBoxCellExTowerNo", "NO" & (i + 1), "GcNumberCellL1", 3D, "GcNumberCellL2", 2.5D)
                        Next
                        SetCells(towers.Rows(1), "GcComboBoxCellExGaishiType", 0)               '2 基目は懸垂（一覧の区分 Kb）
                        ' Whether I1 is read-only is recorded right after the middle tower is set
                        ' to suspension.
                        suspenLocked = towers.Rows(1).Cells("GcNumberCellI1").ReadOnly
                        Find(Of Control)(f, "GcTextBoxExLineName").Text = "見本線"         '出荷データにある線路名
                        ' The first save uses a line name that already exists, and the second is
                        ' missing span lengths. These produce the first two codes checked later.
                        Click(f, "ButtonEx1")
                        Find(Of Control)(f, "GcTextBoxExLineName").Text = "試験線"
                        Click(f, "ButtonEx1")                                           '径間長が未入力
                        SetCells(spans.Rows(0), "GcNumberCellSpan", 300D, "GcNumberCellHeight", 5D)
                        ' Two spans join the three towers: 300 with a height of 5, and 280 with a
                        ' height of -3.
                        SetCells(spans.Rows(1), "GcNumberCellSpan", 280D, "GcNumberCellHeight", -3D)
                        ' This third save passes the checks, and its confirmation and completion
                        ' codes follow the two error codes.
                        Click(f, "ButtonEx1")
                        towers.CurrentCell = towers.Rows(0).Cells("GcNumberCellL1")
                        Click(f, "ButtonFunctionEx5")                                   '参考図
                        ' OpenUp is read right after the reference figure button is clicked.
                        figureOpened = DlgTettouJyoukenZu.OpenUp
                        Click(f, "ButtonEx2")                                           '印刷
                        Click(f, "ButtonEx3")
                    Case TypeOf f Is ReportViewer
                        ' The report document is kept before the viewer is closed, so its name and
                        ' page count can be checked afterwards.
                        printed = Find(Of GrapeCity.ActiveReports.Viewer.Win.Viewer)(f, "Viewer1").Document
                        f.Close()
                    Case Else
                        DialogAnswerer.AnswerDefault(f)
                End Select
            End Sub)

        Using script
            Using top As New DlgKinsenSekouMainteTopBox(AppProperty.StDMInfo)
                top.Show()
                Click(top, "ButtonFunctionEx3")                                         '新規
                ' After a new record is saved, the list must be read again so that it holds both
                ' the existing line and the new one.
                Dim names = Find(Of GcMultiRow)(top, "GcMultiRowEx1").Rows.Cast(Of Row).Select(Function(r) r.Cells("LabelCellLineName").Value)
                Assert.That(names, [Is].EqualTo({"見本線", "試験線"}))
            End Using
            ' The codes must appear in exactly this order: duplicate name, missing input, then
            ' confirmation and completion of the save.
            Assert.That(script.Codes, [Is].EqualTo({"E01114", "E01001", "C00103", "I00004"}))
        End Using
        Assert.That(suspenLocked, [Is].True)
        Assert.That(figureOpened, [Is].True)
        Assert.That(printed.Name, [Is].EqualTo("緊線施工データ"))
        Assert.That(printed.Pages.Count, [Is].EqualTo(1))

        ' 保存した 3 基（両端は耐張、中は懸垂）を読み直し、緊線施工データ一覧から選べる
        LoadMasters(dir)
        Using sc As New DlgKinsenSekouSC(Business.AppSet, AppProperty.StDMInfo, "2")
            sc.Show()
            Click(sc, "ButtonFunctionExOK")
            Assert.That(sc.LineName, [Is].EqualTo("試験線"))
            ' The status code 101 has one digit per tower: tension, suspension, tension.
            Assert.That(sc.TSStatusCd, [Is].EqualTo("101"))
        End Using
    End Sub

    ''' <summary>
    ''' The test runs once for Change on the first row and once for New. Both paths must behave the
    ''' same after a failed reload.
    ''' </summary>
    <TestCase("ButtonFunctionEx2"), TestCase("ButtonFunctionEx3")>
    Public Sub 変更と新規_保存のあと一覧の読み直しに失敗しても_一覧をまた表示する(ByVal pButton As String)
        Dim dir As String = LoadMasters()
        Dim script As New DialogAnswerer(
            Sub(f)
                Select Case True
                    Case TypeOf f Is DlgKinsenSekouMainteHowManyTowers
                        Find(Of GrapeCity.Win.Editors.GcNumber)(f, "GcNumberExKisuu").Value = 2D
                        Click(f, "btnOk")
                    Case TypeOf f Is DlgKinsenSekouMainteBox
                        For i As Integer = 0 To 1
                            SetCells(Find(Of GcMultiRow)(f, "GcMultiRowEx1").Rows(i), "GcTextBoxCellExTowerNo", "NO" & (i + 1), "GcNumberCellL1", 3D, "GcNumberCellL2", 2.5D)
                        Next
                        SetCells(Find(Of GcMultiRow)(f, "GcMultiRowEx2").Rows(0), "GcNumberCellSpan", 300D, "GcNumberCellHeight", 5D)
                        Find(Of Control)(f, "GcTextBoxExLineName").Text = "変更線"
                        Click(f, "ButtonEx1")                                           '保存
                        ' The database is renamed after the save, so reading the list again
                        ' afterwards cannot open it.
                        IO.File.Move(dir & "KinsenSekou.mdb", dir & "KinsenSekou.bak")    'データベースが開けなくなる
                        Click(f, "ButtonEx3")                                           '閉じる
                    Case Else
                        DialogAnswerer.AnswerDefault(f)
                End Select
            End Sub)
        Using script
            Using top As New DlgKinsenSekouMainteTopBox(AppProperty.StDMInfo)
                top.Show()
                Click(top, pButton)                                                     '変更（先頭の行）または新規
                ' Only the first two codes are fixed. Any messages from the failed reload come
                ' after them and are not checked.
                Assert.That(script.Codes.Take(2), [Is].EqualTo({"C00103", "I00004"}))
                ' The list dialog must be shown again even though it could not be refreshed.
                Assert.That(top.Visible, [Is].True)
            End Using
        End Using
    End Sub

End Class
