Imports NUnit.Framework
Imports GalveTor.Win.Forms

''' <summary>
''' 検討条件データ選択（Z01000F）と部材・ボルト・材質初期値設定（Z01098F）を入力データで開き、ボタンを押すテストです。
''' </summary>
<TestFixture>
Public Class FormTest

    <Test>
    Public Sub Z01000F_新規で次の検討Noを返す()
        Dim data As InputData = NewArmInput()
        ' Adds a second set of data to the input, so the list shows 2 rows and a new entry should
        ' get number 3.
        AppBiz.CreateInputBaseTableInitializeData(data, FormsEnum.FormMode.IsNew)
        Using f As New Z01000F(data)
            f.Show()
            ' Lets the form's load and shown handlers run before the grid is read.
            Application.DoEvents()
            ' 検討データ 2 件が一覧に並び、2 件目が読込中
            Assert.That(f.GcMultiRowEx1.Rows.Count, [Is].EqualTo(2))
            f.ButtonFunctionEx2.PerformClick()
            Assert.That(f.DialogResult, [Is].EqualTo(DialogResult.OK))
            Assert.That(f.ResultMode, [Is].EqualTo(FormsEnum.FormMode.IsNew))
            Assert.That(f.ResultDataNo, [Is].EqualTo(3))
        End Using
    End Sub

    <Test>
    Public Sub Z01098F_規定値に戻すで許容安全率を戻す()
        Dim data As InputData = NewArmInput()
        Dim safe As DataRow = data.ClassSettingTable.Select("SettingType = 'SettingKyoyouSafeRitsu'")(0)
        ' Changed away from its default, so the reset below has something to undo.
        safe("Number1") = 1.5D
        Using f As New Z01098F(data)
            f.Show()
            Application.DoEvents()
            Assert.That(f.GcMultiRowEx6.Rows(0).Cells(f.Z01098T_031.GcNumberCellExNumber1.Name).Value, [Is].EqualTo(1.5D))
            ' 有効座屈長さ係数（Z01098T_02）の一覧にも係数が出る
            Assert.That(f.GcMultiRowEx5.Rows(0).Cells(f.Z01098T_021.GcNumberCellExNumber1.Name).Value, [Is].EqualTo(0.9D))
            ' The reset must update both the data table and the grid; the next two assertions
            ' check each one.
            f.ButtonFunctionEx1.PerformClick()
            Assert.That(data.ClassSettingTable.Select("SettingType = 'SettingKyoyouSafeRitsu'")(0)("Number1"), [Is].EqualTo(1D))
            Assert.That(f.GcMultiRowEx6.Rows(0).Cells(f.Z01098T_031.GcNumberCellExNumber1.Name).Value, [Is].EqualTo(1D))
        End Using
    End Sub

End Class
