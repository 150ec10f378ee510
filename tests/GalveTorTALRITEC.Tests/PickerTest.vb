Imports NUnit.Framework

''' <summary>
''' 部材・ボルト・材質の検索ダイアログ（Z01SC01/02/03）のテストです。条件を入れて一覧を絞り、OK で選んだマスタ行を返します。
''' </summary>
<TestFixture>
Public Class PickerTest

    ''' <summary>
    ''' Each test reloads the master data into AppBiz.AppSet first, so the dialogs' lists have
    ''' master rows to filter.
    ''' </summary>
    <SetUp>
    Public Sub SetUp()
        LoadMaster()
    End Sub

    ''' <summary>ダイアログを表示し、条件を入れたあと一覧の先頭行を選んで OK を押します。</summary>
    Private Sub PickFirst(form As Form, grid As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx, condition As Control, text As String, ok As Button, expectedRows As Integer)
        ' Show runs before the condition is typed so the dialog's load handlers have filled the
        ' grid, and DoEvents lets them finish. The second DoEvents lets the filter triggered by
        ' the Text change apply before the rows are counted. expectedRows confirms the filter
        ' narrowed the list. Row 0 is then selected and OK is clicked, and an OK DialogResult
        ' shows the dialog accepted that row.
        form.Show()
        Application.DoEvents()
        condition.Text = text
        Application.DoEvents()
        Assert.That(grid.Rows.Count, [Is].EqualTo(expectedRows))
        grid.Rows(0).Selected = True
        ok.PerformClick()
        Assert.That(form.DialogResult, [Is].EqualTo(DialogResult.OK))
    End Sub

    <Test>
    Public Sub Z01SC01_部材をサイズ名で探して返す()
        Using f As New Z01SC01(String.Empty, String.Empty, 2)
            ' Exactly one row matches the size name, so row 0 is that angle, and the returned
            ' properties and GetSelectedRowData read from it.
            PickFirst(f, f.GcMultiRowEx1, f.GcTextBoxExSizeName, "L75×6", f.ButtonFunctionExOK, 1)
            Assert.That(f.BuzaiCode, [Is].EqualTo("8"))
            Assert.That(f.BuzaiAtsumi, [Is].EqualTo(6D))
            Assert.That(f.GetSelectedRowData("Danmenseki"), [Is].EqualTo(8.727D))
        End Using
    End Sub

    <Test>
    Public Sub Z01SC02_ボルトを名前と材質区分で探して返す()
        Using f As New Z01SC02(String.Empty, String.Empty, 2, 2)
            ' One bolt row is expected for "M20". The returned class is asserted as 2, alongside
            ' code and effective diameter.
            PickFirst(f, f.GcMultiRowEx1, f.GcTextBoxExBoltName, "M20", f.ButtonFunctionExOK, 1)
            Assert.That(f.BoltCode, [Is].EqualTo("3"))
            Assert.That(f.BoltYukouKei, [Is].EqualTo(18.376D))
            Assert.That(f.BoltZaishitsuKb, [Is].EqualTo(2))
        End Using
    End Sub

    <Test>
    Public Sub Z01SC03_部材の材質を名前で探して返す()
        Using f As New Z01SC03(String.Empty, String.Empty, 0, True)
            ' Two material rows match "SS490", and the first is the one returned.
            PickFirst(f, f.GcMultiRowEx1, f.GcTextBoxExZaishitsuName, "SS490", f.ButtonFunctionExOK, 2)
            Assert.That(f.ZaishitsuCode, [Is].EqualTo("3"))
            Assert.That(f.ZaishitsuName, [Is].EqualTo("SS490"))
            Assert.That(f.ZaishitsuKb, [Is].EqualTo(1))
        End Using
    End Sub

End Class
