Imports NUnit.Framework
Imports GalveTor.Share.AppProperty

''' <summary>
''' 緊線施工データ一覧 (DlgKinsenSekouSC) がテンプレートで記録を並べるテストです。
''' </summary>
<TestFixture>
Public Class DlgKinsenSekouSCTest

    <Test>
    Public Sub New_記録を一覧に並べ利用可否を印しOKで選んだ記録を返す()
        ' The DataSet tables are named as the database file name, an underscore and the table
        ' name, matching the names set on StructDMConst here.
        Dim st As New StructDMConst("test") With {._DM_KINSENSEKOU = "KinsenSekou.mdb", ._DT_KINSENSEKOU_MASTER = "Master", ._DT_KINSENSEKOU = "KinsenSekou"}
        Dim ds As New DataSet
        Dim master = ds.Tables.Add("KinsenSekou.mdb_Master")
        master.Columns.Add("Key", GetType(Integer))
        master.Columns.Add("ControlCode", GetType(String))
        master.Columns.Add("LineName", GetType(String))
        master.Rows.Add(1, "A", "甲線")
        master.Rows.Add(2, "B", "乙線")
        ' Detail rows are tied to master rows by ControlCode and ordered by No. Their gaishi
        ' values decide whether a line is usable.
        Dim detail = ds.Tables.Add("KinsenSekou.mdb_KinsenSekou")
        detail.Columns.Add("ControlCode", GetType(String))
        detail.Columns.Add("No", GetType(Integer))
        detail.Columns.Add("gaishi", GetType(String))
        ' 甲線: 1,0,1 → 両端が耐張で利用可、乙線: 1,0 → 利用不可
        detail.Rows.Add("A", 1, "1") : detail.Rows.Add("A", 2, "0") : detail.Rows.Add("A", 3, "1")
        detail.Rows.Add("B", 1, "1") : detail.Rows.Add("B", 2, "0")

        ' Key 2 belongs to the second master row, so that row must be selected when the dialog
        ' opens.
        Using dlg As New DlgKinsenSekouSC(ds, st, "2", ToolsEnum.EnumLineNameStatusCheckType.IsTSStatusCheck1)
            Dim grid = CType(dlg.Controls.Find("GcMultiRowEx1", True)(0), GrapeCity.Win.MultiRow.GcMultiRow)
            Assert.That(grid.Rows.Count, [Is].EqualTo(2))
            Assert.That(grid.Rows(0).Cells("LabelCellPowerLineNo").Value.ToString, [Is].EqualTo("1"))
            Assert.That(grid.Rows(0).Cells("LabelCellPowerLineName").Value, [Is].EqualTo("甲線"))
            ' A usable line shows a check mark, and an unusable one shows an empty value.
            Assert.That(grid.Rows(0).Cells("LabelCellAvailable").Value, [Is].EqualTo("✔"))
            Assert.That(grid.Rows(1).Cells("LabelCellPowerLineName").Value, [Is].EqualTo("乙線"))
            Assert.That(Convert.ToString(grid.Rows(1).Cells("LabelCellAvailable").Value), [Is].Empty)
            ' 渡した Key の行が選ばれている
            Assert.That(grid.SelectedRows(0).Index, [Is].EqualTo(1))

            ' 利用不可の行では OK しても閉じず、利用可の行では選んだ記録を返す
            dlg.Show()
            Dim ok = CType(dlg.Controls.Find("ButtonFunctionExOK", True)(0), Button)
            ' The selected row is still the unusable 乙線, so OK must leave DialogResult at None and
            ' keep the dialog open.
            ok.PerformClick()
            Assert.That(dlg.DialogResult, [Is].EqualTo(DialogResult.None))
            ' The selection is moved to the usable row before OK is pressed again.
            grid.Rows(1).Selected = False
            grid.Rows(0).Selected = True
            ok.PerformClick()
            Assert.That(dlg.DialogResult, [Is].EqualTo(DialogResult.OK))
            ' The returned line name and control code must come from the chosen master row.
            Assert.That(dlg.LineName, [Is].EqualTo("甲線"))
            Assert.That(dlg.ControlCd, [Is].EqualTo("A"))
        End Using
    End Sub

End Class
