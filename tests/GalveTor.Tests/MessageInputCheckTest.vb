Imports System.Threading
Imports NUnit.Framework
Imports GalveTor.GsData
Imports GalveTor.Win.Forms
Imports GalveTor.Win.Forms.ValroRo
Imports GalveTor.Win.Forms.GsCheck
Imports GalveTor.Win.Forms.GSMultiRow
Imports GalveTor.Win.Forms.GSMultiRow.InputMan

''' <summary>
''' MyMessage によるメッセージ・エラーダイアログの表示と、CommonInputCheck による入力エラーの検出と通知のテストです。
''' 表示されたダイアログはタイマーで見つけて閉じます。
''' </summary>
<TestFixture, Apartment(ApartmentState.STA)>
Public Class MessageInputCheckTest

    ''' <summary>
    ''' NUnit runs SetUp before every test in this fixture, so MyMessage.GetMessageObject is called
    ''' ahead of each test's first dialog, whatever order the tests run in.
    ''' </summary>
    <SetUp>
    Public Sub SetUp()
        MyMessage.GetMessageObject()
    End Sub

    <Test>
    Public Sub メッセージを表示し押されたボタンを返す()
        ' The answer action sets DialogResult.Yes on the dialog, and MessageShowForEnum must
        ' return that same value. Exactly one dialog must have been seen, and its caption must
        ' carry the code C00105.
        Using closer As New DialogAnswerer(Sub(f) f.DialogResult = DialogResult.Yes)
            Dim result = MyMessage.MessageShowForEnum(MessageEnum.EnumMessage.C00105, Nothing)
            Assert.That(result, [Is].EqualTo(DialogResult.Yes))
            Assert.That(closer.Captions, [Is].EqualTo({"確認：C00105"}))
        End Using
    End Sub

    <Test>
    Public Sub 例外をエラーダイアログに表示しエラー情報を自動保存する()
        ' A GUID in the folder name keeps repeated runs from finding each other's saved files. The
        ' Finally block deletes the folder and everything in it.
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "GalveTorTests_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        ' Auto-save is shared state on ExceptionOutPutData, not per instance. The Finally block
        ' turns it off again so that later tests do not write error files.
        ExceptionOutPutData.IsErrorDataAutoSave = True
        ExceptionOutPutData.ExceptionDataAutoSaveDirPath = dir
        Dim details As String = Nothing
        Try
            ' The action reads the details text before calling Close. Controls.Find with True also
            ' searches nested controls, and (0) takes the first match, so the test fails with an
            ' exception if no DetailsTextBox exists.
            Using closer As New DialogAnswerer(Sub(f)
                                                   details = f.Controls.Find("DetailsTextBox", True)(0).Text
                                                   f.Close()
                                               End Sub)
                MyMessage.MessageShow(New InvalidOperationException("テスト例外"))
                Assert.That(closer.Captions, [Is].EqualTo({"システムエラー"}))
            End Using
            ' The details text must contain both the exception's full type name and the message
            ' passed to its constructor.
            Assert.That(details, Does.Contain("System.InvalidOperationException").And.Contain("テスト例外"))

            ' The search includes subfolders, and exactly one .plcdbg file must be found, so each
            ' shown exception saves one file.
            Dim files() As String = IO.Directory.GetFiles(dir, "*.plcdbg", IO.SearchOption.AllDirectories)
            Assert.That(files.Length, [Is].EqualTo(1))
            ' The saved file is read back with BinaryFormatter as an ExceptionOutPutData, so the
            ' file must keep that serialized form. The restored object must hold the original
            ' message and at least one window image.
            Using saved = DirectCast(New Runtime.Serialization.Formatters.Binary.BinaryFormatter().Deserialize(New IO.MemoryStream(IO.File.ReadAllBytes(files(0)))), ExceptionOutPutData)
                Assert.That(saved.ExceptionData.Message, [Is].EqualTo("テスト例外"))
                Assert.That(saved.WindowImages.Count, [Is].GreaterThan(0))
            End Using
        Finally
            ExceptionOutPutData.IsErrorDataAutoSave = False
            IO.Directory.Delete(dir, True)
        End Try
    End Sub

    <Test>
    Public Sub 入力チェックが誤りを見つけ該当コントロールに知らせる()
        ' txtLine has only the required-input check. numCount has both the required-input check
        ' and a range check from 2 to 999.
        Using frm As New Form
            Dim txtLine As New GcTextBoxEx With {.Name = "txtLine", .ControlName = "線路名", .TabIndex = 0,
                                                 .InputCheckProcess = EnumCheckProcessType.IsInputNone}
            Dim numCount As New GcNumberEx With {.Name = "numCount", .ControlName = "鉄塔基数", .TabIndex = 1,
                                                 .Scope = New ValueScope With {.MinValue = 2D, .MaxValue = 999D},
                                                 .InputCheckProcess = EnumCheckProcessType.IsInputNoneAndScope}
            ' Moving numCount down 40 pixels keeps it from overlapping txtLine on the form.
            numCount.Top = 40
            frm.Controls.AddRange({txtLine, numCount})
            frm.Show()
            ' A value of 1 is below MinValue 2, so numCount fails the range check once txtLine is
            ' filled in.
            numCount.Value = 1D
            Dim check As New CommonInputCheck
            ' Each error dialog is answered with OK. The two failing CheckData calls produce
            ' exactly two captions in total, so each call reports only the first error it finds,
            ' in TabIndex order here.
            Using closer As New DialogAnswerer(Sub(f) f.DialogResult = DialogResult.OK)
                ' 線路名が未入力
                Assert.That(check.CheckData(frm), [Is].False)
                ' CheckData moves focus to the control that failed, so ActiveControl is the
                ' control that must be corrected.
                Assert.That(frm.ActiveControl, [Is].SameAs(txtLine))
                ' 基数が範囲外
                txtLine.Text = "○○線"
                Assert.That(check.CheckData(frm), [Is].False)
                Assert.That(frm.ActiveControl, [Is].SameAs(numCount))
                ' Once the value is back inside 2 to 999, the whole form passes and no further
                ' dialog is shown.
                numCount.Value = 10D
                Assert.That(check.CheckData(frm), [Is].True)
                Assert.That(closer.Captions, [Is].EqualTo({"エラー：E01001", "エラー：E02002"}))
            End Using
        End Using
    End Sub

    <Test>
    Public Sub 入力できるコンボは打った文字があれば未入力としない()
        Using frm As New Form
            ' With DropDown style the user can type free text. Such text counts as input even when
            ' it selects no list item, which is why the second check passes.
            Dim cmbLine As New GcComboBoxEx With {.Name = "cmbLine", .ControlName = "線種", .DropDownStyle = ComboBoxStyle.DropDown,
                                                  .InputCheckProcess = EnumCheckProcessType.IsInputNone}
            frm.Controls.Add(cmbLine)
            frm.Show()
            Dim check As New CommonInputCheck
            Using closer As New DialogAnswerer(Sub(f) f.DialogResult = DialogResult.OK)
                Assert.That(check.CheckData(frm), [Is].False)
                ' The combo has no items, so this text matches nothing in a list. It must still
                ' satisfy the required-input check.
                cmbLine.Text = "ACSR 160"
                Assert.That(check.CheckData(frm), [Is].True)
                Assert.That(closer.Captions, [Is].EqualTo({"エラー：E01004"}))
            End Using
        End Using
    End Sub

    <Test>
    Public Sub 表のチェックはセルのハンドラがCheckEndを立てるとそこで止めFalseを返す()
        ' Both rows hold a value, so any False result must come from the handler stopping the
        ' check, not from empty input.
        Dim table As New DataTable
        table.Columns.Add("Name", GetType(String))
        table.Rows.Add("A")
        table.Rows.Add("B")
        ' The template has one required text cell bound to the Name column. This gives one cell to
        ' check per row.
        Dim t As New GrapeCity.Win.MultiRow.Template
        t.Row.Cells.Add(New GcTextBoxCellEx With {.Name = "GcTextBoxCellExName", .DataField = "Name", .Size = New Size(80, 22),
                                                   .InputCheckProcess = EnumCheckProcessType.IsInputNone})
        Using frm As New Form, grid As New GcMultiRowEx With {.Dock = DockStyle.Fill}
            frm.Controls.Add(grid)
            grid.Template = t
            grid.DataSource = table.DefaultView
            frm.Show()
            Dim check As New CommonInputCheck
            Dim count As Integer = 0
            ' The handler counts its calls and sets CheckEnd on the first one. A count of 1 then
            ' shows that no later cell or row was visited.
            AddHandler check.CellBeforeCheck, Sub(s, e)
                                                  count += 1
                                                  e.CheckEnd = True
                                              End Sub
            ' The check returns False even though every cell holds a value, so stopping through
            ' CheckEnd counts as a failed check.
            Assert.That(check.CheckData(grid), [Is].False)
            Assert.That(count, [Is].EqualTo(1))
        End Using
    End Sub

End Class
