Imports System.Threading
Imports NUnit.Framework
Imports GalveTor.Share
Imports GrapeCity.Win.MultiRow

''' <summary>
''' ワイヤ・電力線マスタのメンテナンス（DlgWireMainteBox, DlgPowerLineMainteBox）と、その一覧からの選択
''' （DlgWireSC, DlgPowerLineSC）のテストです。マスタは一時フォルダーの写しを使います。
''' </summary>
<TestFixture, Apartment(ApartmentState.STA)>
Public Class MasterMainteTest

    <SetUp>
    Public Sub SetUp()
        ' Each test gets a fresh copy of the masters, so a save in one test cannot change the data
        ' another test sees.
        LoadMasters()
    End Sub

    <Test>
    Public Sub ワイヤ_追加した行の重複と範囲外を知らせ_保存した行を開き直して変更し一覧から選ぶ()
        Using script As New DialogAnswerer()
            Using dlg As New DlgWireMainteBox(AppProperty.StDMInfo)
                dlg.Show()
                Dim grid = Find(Of GcMultiRow)(dlg, "GcMultiRowEx1")
                Click(dlg, "ButtonFunctionEx1")                                     '行追加
                ' The new row is the last row of the grid.
                Dim row As Row = grid.Rows(grid.RowCount - 1)
                ' 7/3.2 A種 9.6 は出荷データにある
                SetCells(row, "GcTextBoxCellExShubetsu", "7/3.2", "GcComboBoxCellExLineCategory", 1, "GcNumberCell1", 9.6D,
                         "GcNumberCell2", 3.2D, "GcNumberCell3", 56.3D, "GcNumberCell4", 0.447D, "GcNumberCell5", 63.71D, "GcNumberCell6", 6.496D)
                Click(dlg, "ButtonEx1")                                             '重複
                ' A diameter of 12 makes the row unique, but a breaking load of 500 is over the
                ' 400 limit and must be reported.
                SetCells(row, "GcNumberCell1", 12D, "GcNumberCell6", 500D)         '切断荷重[tf] は 400 まで
                Click(dlg, "ButtonEx1")
                SetCells(row, "GcNumberCell6", 6.496D)
                Click(dlg, "ButtonEx1")
            End Using

            Using dlg As New DlgWireMainteBox(AppProperty.StDMInfo)
                dlg.Show()
                ' Single fails unless exactly one row has diameter 12. This proves the earlier
                ' save wrote the row once.
                Dim row As Row = Find(Of GcMultiRow)(dlg, "GcMultiRowEx1").Rows.Cast(Of Row).Single(Function(r) CDec(r.Cells("GcNumberCell1").Value) = 12D)
                SetCells(row, "GcNumberCell4", 0.7D)
                Click(dlg, "ButtonEx1")
            End Using
            ' Each of the two successful saves adds the same confirmation and completion pair at
            ' the end of the list.
            Assert.That(script.Codes, [Is].EqualTo({"C00203", "E01003", "E02002", "C00103", "I00004", "C00103", "I00004"}))
        End Using

        ' 保存で作り直された AppSet から選ぶ
        Dim saved As DataRow = Business.AppSet.Tables("Wire.mdb_WireData").Select("[径] = 12")(0)
        Assert.That(CDec(saved("単位重量")), [Is].EqualTo(0.7D))
        Using sc As New DlgWireSC(Business.AppSet, AppProperty.StDMInfo, CStr(saved("Key")))
            sc.Show()
            Click(sc, "ButtonFunctionExOK")
            Assert.That(sc.DialogResult, [Is].EqualTo(DialogResult.OK))
            Assert.That(sc.WLKey, [Is].EqualTo(CStr(saved("Key"))))
            ' The displayed name joins type, category and diameter, followed by the area unit.
            Assert.That(sc.WLName, [Is].EqualTo("7/3.2 A種 12 [mm²]"))
        End Using
    End Sub

    <Test>
    Public Sub 電力線_複写した行の重複と範囲外を知らせ_保存した行を開き直して一覧から選ぶ()
        Using script As New DialogAnswerer()
            Using dlg As New DlgPowerLineMainteBox(AppProperty.StDMInfo)
                dlg.Show()
                Dim grid = Find(Of GcMultiRow)(dlg, "GcMultiRowEx1")
                Click(dlg, "ButtonFunctionEx2")                                     '行複写（ACSR 160）
                Click(dlg, "ButtonEx1")                                             '重複
                Dim row As Row = grid.Rows(grid.RowCount - 1)
                ' A size of 330 makes the copied row unique, but an elastic modulus of 5 is below
                ' the range of 10 to 400.
                SetCells(row, "GcNumberCellSize", 330D, "GcNumberCell1", 5D)       '弾性係数[kN/mm²] は 10～400
                Click(dlg, "ButtonEx1")
                SetCells(row, "GcNumberCell1", 80.4D)
                Click(dlg, "ButtonEx1")
            End Using
            Assert.That(script.Codes, [Is].EqualTo({"C00206", "E01003", "E02002", "C00103", "I00004"}))

            Using dlg As New DlgPowerLineMainteBox(AppProperty.StDMInfo)
                dlg.Show()
                Dim sizes = Find(Of GcMultiRow)(dlg, "GcMultiRowEx1").Rows.Cast(Of Row).Select(Function(r) CDec(r.Cells("GcNumberCellSize").Value))
                ' After reopening, the sizes are listed in ascending order, with the saved 330
                ' between 240 and 410.
                Assert.That(sizes, [Is].EqualTo({160D, 240D, 330D, 410D}))
            End Using
        End Using

        ' Key 4 is expected to be the saved row, and its name must read ACSR 330 [mm²].
        Using sc As New DlgPowerLineSC(Business.AppSet, AppProperty.StDMInfo, "4")
            sc.Show()
            Click(sc, "ButtonFunctionExOK")
            Assert.That(sc.PLKey, [Is].EqualTo("4"))
            Assert.That(sc.PLName, [Is].EqualTo("ACSR 330 [mm²]"))
        End Using
    End Sub

End Class
