Imports System.Threading
Imports NUnit.Framework
Imports GalveTor.GsData
Imports GrapeCity.Win.MultiRow

''' <summary>
''' メッセージのメンテナンス（DlgMessageMainteBox）、単位変換電卓（DlgCaluculator）、注釈の入力（dlgChuShaku）のテストです。
''' </summary>
<TestFixture, Apartment(ApartmentState.STA)>
Public Class ToolDialogsTest

    ''' <summary>ファイル選択画面（Mono の FileDialog）ならファイル名欄に pPath を入れて確定し、ほかは既定のボタンで閉じます。</summary>
    Private Shared Sub AnswerWithFile(ByVal pForm As Form, ByVal pPath As String)
        Dim name As ComboBox = pForm.Controls.OfType(Of ComboBox).FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
        ' The single-line If puts both statements after Else in the else branch. A dialog without
        ' an editable combo box is closed by its default button instead.
        If name Is Nothing Then DialogAnswerer.AnswerDefault(pForm) Else name.Text = pPath : pForm.AcceptButton.PerformClick()
    End Sub

    <Test>
    Public Sub メッセージ_内容を書き換えて保存し_編集取消しても読み直しても書き換えたメッセージで_書けない名前での保存は知らせる()
        Dim catalog As String = IO.Path.Combine(Application.StartupPath, "MsgCatalog", "Msg_Table.plcmsg")
        ' The catalog file is saved before the dialog rewrites it; Nothing means it did not exist,
        ' and the Finally block then deletes it.
        Dim backup As Byte() = If(IO.File.Exists(catalog), IO.File.ReadAllBytes(catalog), Nothing)
        MyMessage.GetMessageObject()
        Try
            ' The save-as path is under /proc, where the file cannot be written, so the save-as
            ' click must end in an error message.
            Using script As New DialogAnswerer(Sub(f) AnswerWithFile(f, "/proc/Msg_Table.plcmsg")), owner As New Form, dlg As New DlgMessageMainteBox(MyMessage.MessageTable)
                owner.Show()
                dlg.Show(owner)
                ' Single fails unless exactly one row has code I00001.
                Dim row As Row = Find(Of GcMultiRow)(dlg, "GcMultiRowEx1").Rows.Cast(Of Row).Single(Function(r) CStr(r.Cells("GcTextBoxCellExMessageCd").Value) = "I00001")
                SetCells(row, "GcTextBoxCellExMessage", "試験で登録されました。")
                Click(dlg, "ButtonFunctionExSaveDataAndSaveToBinary")
                ' Cancelling edits after the save must not bring back the old text; the table
                ' assertion below checks this.
                Click(dlg, "ButtonFunctionEx4")                                         '編集取消
                Assert.That(MyMessage.MessageTable.Select("MessageCd = 'I00001'")(0)("Message"), [Is].EqualTo("試験で登録されました。"))
                Click(dlg, "ButtonFunctionExSaveDataAndSaveToBinary2")                  '名前を付けて保存（書けない場所）
                ' Only the first three recorded codes are checked, in the order they appeared.
                Assert.That(script.Codes.Take(3), [Is].EqualTo({"C00103", "I00004", "C00107"}))
                Assert.That(script.Captions.Last(), [Does].Contain("エラー"))
            End Using
            ' Reloading from the catalog proves the new text was written to the file and not only
            ' kept in memory.
            MyMessage.GetMessageObject()
            Assert.That(MyMessage.MessageTable.Select("MessageCd = 'I00001'")(0)("Message"), [Is].EqualTo("試験で登録されました。"))
        Finally
            If backup Is Nothing Then IO.File.Delete(catalog) Else IO.File.WriteAllBytes(catalog, backup)
            ' Reloads the restored catalog so later tests see the original messages.
            MyMessage.GetMessageObject()
        End Try
    End Sub

    <Test>
    Public Sub メッセージ_選択中の行の列挙値記述を出力する()
        ' A GUID file name keeps runs from colliding in the temp folder.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "ToolDialogsTest_" & Guid.NewGuid().ToString("N") & ".txt")
        MyMessage.GetMessageObject()
        ' The dialog edits a copy, so the shared MessageTable stays unchanged.
        Using script As New DialogAnswerer(Sub(f) AnswerWithFile(f, file)), owner As New Form, dlg As New DlgMessageMainteBox(MyMessage.MessageTable.Copy)
            owner.Show()
            dlg.Show(owner)
            Dim grid As GcMultiRow = Find(Of GcMultiRow)(dlg, "GcMultiRowEx1")
            Dim row As Row = grid.Rows.Cast(Of Row).Single(Function(r) CStr(r.Cells("GcTextBoxCellExMessageCd").Value) = "I00001")
            grid.CurrentCell = row.Cells("GcTextBoxCellExMessage")
            ' Both a current cell and a selected row are set, so the "選択中" option has exactly row
            ' I00001 to export.
            row.Selected = True
            Find(Of RadioButton)(dlg, "RadioButtonEx3").Checked = True                 '選択中
            Click(dlg, "ButtonFunctionExEnumCodeOutput")
        End Using
        ' I00002 must be absent, which shows only the selected row is written and not the whole
        ' table.
        Assert.That(IO.File.ReadAllText(file), [Does].Contain("I00001=1I").And.Not.Contain("I00002"))
        IO.File.Delete(file)
    End Sub

    <Test>
    Public Sub 電卓_kgfをkNに変換する()
        Using owner As New Form, dlg As New DlgCaluculator()
            owner.Show()
            dlg.Show(owner)
            Find(Of GrapeCity.Win.Editors.GcComboBox)(dlg, "GcComboBoxExHenkanJoukenKb").SelectedIndex = 0       '[ kgf ⇒ kN ]
            Find(Of GrapeCity.Win.Editors.GcNumber)(dlg, "GcNumberEx1").Value = 1000D
            Click(dlg, "ButtonFunctionEx1")
            ' 1000 kgf × 9.80665 N/kgf = 9806.65 N = 9.80665 kN; the 0.005 tolerance allows the
            ' result to be rounded to two decimals.
            Assert.That(Find(Of GrapeCity.Win.Editors.GcNumber)(dlg, "GcNumberEx2").Value, [Is].EqualTo(9.80665D).Within(0.005D))
        End Using
    End Sub

    <Test>
    Public Sub 電卓_値を0にして変換し直すと前の結果を消す()
        Using owner As New Form, dlg As New DlgCaluculator()
            owner.Show()
            dlg.Show(owner)
            Dim input As GrapeCity.Win.Editors.GcNumber = Find(Of GrapeCity.Win.Editors.GcNumber)(dlg, "GcNumberEx1")
            Find(Of GrapeCity.Win.Editors.GcComboBox)(dlg, "GcComboBoxExHenkanJoukenKb").SelectedIndex = 0
            For Each value As Decimal In {500D, 0D}                                    '変換してから 0 で変換し直す
                input.Value = value
                Click(dlg, "ButtonFunctionEx1")
            Next
            ' Converting 500 first fills the result, so the null check proves converting 0 clears
            ' a value that was already there.
            Assert.That(Find(Of GrapeCity.Win.Editors.GcNumber)(dlg, "GcNumberEx2").Value, [Is].Null)
        End Using
    End Sub

    <Test>
    Public Sub 注釈_入力した注釈をOKで返す()
        Using dlg As New dlgChuShaku(20)
            dlg.Show()
            Find(Of Control)(dlg, "txtChuShaku").Text = "試験の注釈"
            Click(dlg, "OK_Button")
            Assert.That(dlg.DialogResult, [Is].EqualTo(DialogResult.OK))
            Assert.That(dlg.Chushaku, [Is].EqualTo("試験の注釈"))
        End Using
    End Sub

End Class
