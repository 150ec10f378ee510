Imports NUnit.Framework
Imports GrapeCity.Win.MultiRow
Imports GalveTor.Win.Forms.GSMultiRow
Imports GalveTor.Win.Forms.GSMultiRow.InputMan

''' <summary>
''' 001 のグリッド GcMultiRowEx に 001 のセルで作ったテンプレートと DataView を渡し、
''' 行の表示・数値セルの編集・イベントとセル移動を確かめるテストです。
''' </summary>
<TestFixture>
Public Class GcMultiRowExTest

    ''' <summary>
    ''' The form, grid and table are rebuilt for every test in SetUp. TearDown disposes the form,
    ''' which also disposes the grid it contains.
    ''' </summary>
    Private _Form As Form
    Private _Grid As GcMultiRowEx
    Private _Table As DataTable

    <SetUp>
    Public Sub SetUp()
        _Table = New DataTable
        _Table.Columns.Add("Name", GetType(String))
        _Table.Columns.Add("Length", GetType(Decimal))
        _Table.Columns.Add("Width", GetType(Decimal))
        _Table.Columns.Add("Height", GetType(Decimal))
        _Table.Rows.Add("腕金A", 1.5D, 0.1D, 0.2D)
        _Table.Rows.Add("腕金B", 2.25D, 0.3D, 0.4D)
        ' AcceptChanges leaves both rows Unchanged, so a later edit shows up as Modified.
        _Table.AcceptChanges()

        ' 見出し1段と、名称（表示だけ）・部材長・幅・高さの行
        Dim t As New Template
        Dim header As New ColumnHeaderSection With {.Height = 20, .Width = 280}
        header.Cells.Add(New ColumnHeaderCell With {.Name = "HeaderName", .Value = "名称", .Location = New Point(0, 0), .Size = New Size(100, 20)})
        header.Cells.Add(New ColumnHeaderCell With {.Name = "HeaderLength", .Value = "部材長", .Location = New Point(100, 0), .Size = New Size(100, 20)})
        t.ColumnHeaders.AddRange(header)
        t.Row.Height = 22
        t.Row.Width = 280
        t.Row.Cells.Add(New LabelCell With {.Name = "LabelCellName", .DataField = "Name", .Location = New Point(0, 0), .Size = New Size(100, 22), .Selectable = False})
        For Each name As String In {"Length", "Width", "Height"}
            ' Each number cell's X position and TabIndex come from the count of cells already in
            ' the row. With the label first, Length gets X = 40 + 60×1 = 100 and TabIndex 1, Width
            ' gets 160 and 2, and Height gets 220 and 3.
            Dim c As New GcNumberCellEx With {.Name = "GcNumberCellEx" & name, .DataField = name, .Location = New Point(40 + 60 * t.Row.Cells.Count, 0), .Size = New Size(60, 22), .TabIndex = t.Row.Cells.Count}
            ' Two decimal digits and a range of 0.1 to 100, checked on validating, are what make
            ' 500 a rejected value in the edit test.
            c.Fields.DecimalPart.MaxDigits = 2
            c.Scope = New GalveTor.Win.Forms.ValueScope With {.MinValue = 0.1D, .MaxValue = 100D}
            c.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
            t.Row.Cells.Add(c)
        Next

        _Form = New Form With {.ClientSize = New Size(300, 150)}
        _Grid = New GcMultiRowEx With {.Dock = DockStyle.Fill}
        _Form.Controls.Add(_Grid)
        ' The template is set before the data source, and the form is shown and pumped with
        ' DoEvents, so rows exist and are laid out before any test runs.
        _Grid.Template = t
        _Grid.DataSource = _Table.DefaultView
        _Form.Show()
        Application.DoEvents()
    End Sub

    <TearDown>
    Public Sub TearDown()
        _Form.Dispose()
    End Sub

    <Test>
    Public Sub DataViewの行を表示し数値セルの編集が結び付いた行へ入る()
        Assert.That(_Grid.RowCount, [Is].EqualTo(2))
        Assert.That(_Grid.Rows(1).Cells("LabelCellName").Value, [Is].EqualTo("腕金B"))
        ' DataBoundItem is the DataRowView, and its Row must be the very same table row, so edits
        ' go straight into _Table.
        Assert.That(DirectCast(_Grid.Rows(1).DataBoundItem, DataRowView).Row, [Is].SameAs(_Table.Rows(1)))

        Dim log As New List(Of String)
        ' The handlers record the name and order of each event for the final comparison.
        AddHandler _Grid.RowEnter, Sub(s, e) log.Add("RowEnter " & e.RowIndex)
        AddHandler _Grid.CellEnter, Sub(s, e) log.Add("CellEnter " & e.CellName)
        AddHandler _Grid.EditingControlShowingEx, Sub(s, e) log.Add("EditingControlShowingEx " & e.Cell.Name & " " & e.RowIndex)
        AddHandler _Grid.CellEditedFormattedValueChanged, Sub(s, e) log.Add("CellEditedFormattedValueChanged " & e.RowIndex)
        AddHandler _Grid.CellValueChanged, Sub(s, e) log.Add("CellValueChanged " & e.CellName)

        _Grid.CurrentCell = _Grid.Rows(1).Cells("GcNumberCellExLength")
        ' BeginEdit(True) selects all the text and must succeed, after which EditingControl is the
        ' number editor holding the bound value 2.25.
        Assert.That(_Grid.BeginEdit(True), [Is].True)
        Dim editor As GrapeCity.Win.MultiRow.InputMan.GcNumberEditingControl = DirectCast(_Grid.EditingControl, GrapeCity.Win.MultiRow.InputMan.GcNumberEditingControl)
        Assert.That(editor.Value, [Is].EqualTo(2.25D))
        ' 範囲外（100 まで）はメッセージを閉じた後も編集コントロールにフォーカスと選択した文字が残り、すぐ打ち直せる
        editor.Value = 500D
        GalveTor.GsData.MyMessage.GetMessageObject()
        Using New DialogAnswerer(Sub(f) f.Close())
            ' EndEdit returns False for 500 because it is outside the range; the answerer closes
            ' the message box that the check shows.
            Assert.That(_Grid.EndEdit(), [Is].False)
        End Using
        Assert.That(editor.ContainsFocus AndAlso editor.SelectionLength = editor.Text.Length, [Is].True)
        editor.Value = 12.5D
        Assert.That(_Grid.CurrentCell.EditedFormattedValue, [Is].EqualTo(12.5D))
        Assert.That(_Grid.EndEdit(), [Is].True)

        ' The committed value lands in the bound row, which marks it Modified.
        Assert.That(_Table.Rows(1)("Length"), [Is].EqualTo(12.5D))
        Assert.That(_Table.Rows(1).RowState, [Is].EqualTo(DataRowState.Modified))
        Assert.That(_Grid.EditingControl, [Is].Null)
        ' The log expects two CellEditedFormattedValueChanged events, matching the two assignments
        ' to editor.Value (500, then 12.5). A single CellValueChanged is expected, coming only
        ' after the successful EndEdit.
        Assert.That(log, [Is].EqualTo({"RowEnter 1", "CellEnter GcNumberCellExLength", "EditingControlShowingEx GcNumberCellExLength 1",
                                       "CellEditedFormattedValueChanged 1", "CellEditedFormattedValueChanged 1", "CellValueChanged GcNumberCellExLength"}))
    End Sub

    <Test>
    Public Sub 次のセルへの移動は読み取り専用のセルを飛ばし最後のセルから次の行へ進む()
        ' Making Width read-only in row 0 forces the move from Length to skip ahead to Height.
        _Grid.Rows(0).Cells("GcNumberCellExWidth").ReadOnly = True
        ' The action is built with Nothing and executed directly on the grid. The first move is
        ' expected to skip the read-only Width, and the second, starting from the last cell, to
        ' wrap to Length in row 1.
        Dim move As New GalveTor.Win.Forms.GSMultiRow.SelectionActions.MyMoveToNextCell(Nothing)

        move.Execute(_Grid)
        Assert.That(_Grid.CurrentCellPosition.CellName, [Is].EqualTo("GcNumberCellExHeight"))
        Assert.That(_Grid.CurrentCellPosition.RowIndex, [Is].EqualTo(0))

        move.Execute(_Grid)
        Assert.That(_Grid.CurrentCellPosition.CellName, [Is].EqualTo("GcNumberCellExLength"))
        Assert.That(_Grid.CurrentCellPosition.RowIndex, [Is].EqualTo(1))
    End Sub

    ''' <summary>高さのセルを現在のセルにして Ctrl+V を押し、出たメッセージのキャプションを返します。</summary>
    Private Function PasteIntoHeight() As List(Of String)
        _Grid.CurrentCell = _Grid.Rows(0).Cells("GcNumberCellExHeight")
        Using answerer As New DialogAnswerer(Sub(f) f.Close())
            ' ProcessCmdKey is protected on GcMultiRow, so it is invoked by reflection with Ctrl+V
            ' and the grid's paste shortcut runs as if the keys were pressed.
            GetType(GcMultiRow).GetMethod("ProcessCmdKey", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(_Grid, New Object() {New Message(), Keys.Control Or Keys.V})
            ' Captions holds the captions of any dialogs the paste opened, so an empty list means
            ' no message was shown.
            Return answerer.Captions
        End Using
    End Function

    <Test>
    Public Sub 貼り付けの桁数チェックがない数値セルには小数点以下の桁が多い値も貼り付ける()
        ' The value 1.234 has three decimal places although the cell allows two. Without the paste
        ' digit check it is stored exactly as pasted.
        Clipboard.SetText("1.234")
        PasteIntoHeight()
        Assert.That(_Table.Rows(0)("Height"), [Is].EqualTo(1.234D))
    End Sub

    <Test>
    Public Sub 貼り付けの桁数チェックがある数値セルへ空のクリップボードを貼り付けても何も起きない()
        Clipboard.Clear()
        ' With the check turned on, an empty clipboard must neither show a message nor change the
        ' stored 0.2.
        DirectCast(_Grid.Rows(0).Cells("GcNumberCellExHeight"), GcNumberCellEx).EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Assert.That(PasteIntoHeight(), [Is].Empty)
        Assert.That(_Table.Rows(0)("Height"), [Is].EqualTo(0.2D))
    End Sub

    <Test>
    Public Sub 検索で一致した行の表示列が空なら子セルを空にして行を返す()
        Dim master As New DataTable
        master.Columns.Add("No", GetType(String))
        master.Columns.Add("SizeName", GetType(String))
        master.Rows.Add("1", DBNull.Value)
        Dim search As New SearchManager With {.SearchSource = master, .ValueMember = "No"}
        ' The child cell is the template's label cell, and ChildValueSearchSet is expected to
        ' write into the same-named cell of the grid row it is given.
        search.ChildCells.Add(New ChildCell With {.ChildCell = _Grid.Template.Row.Cells("LabelCellName"), .ChildCellDisplayProperty = "Value", .DisplayMember = "SizeName"})

        ' The master row with No "1" is returned even though its SizeName is DBNull; the child
        ' cell receives an empty string instead.
        Assert.That(search.ChildValueSearchSet("1", _Grid, 0), [Is].SameAs(master.Rows(0)))
        Assert.That(_Grid.Rows(0).Cells("LabelCellName").Value, [Is].EqualTo(String.Empty))
    End Sub

End Class
