Imports NUnit.Framework
Imports GalveTor.GsData.IxneLia

''' <summary>
''' 検索画面と同じく、FieldConditionMapping の条件式を DataView.RowFilter に入れて一覧を絞るテストです。
''' </summary>
<TestFixture>
Public Class FieldConditionMappingTest

    <Test>
    Public Sub ConditionalExpression_角括弧を含むキーワードで一覧を絞る()
        Dim dt As New DataTable()
        dt.Columns.Add("Name", GetType(String))
        dt.Rows.Add("ACSR[160]")
        dt.Rows.Add("ACSR160")
        ' Only "ACSR[160]" contains the text "R[1" literally, so a single match shows that the
        ' bracket in the keyword was taken as an ordinary character.
        Using box As New TextBox With {.Text = "R[1"}
            Dim mapping As New FieldConditionMapping
            mapping.FieldControlMappingList.Add(New FieldControlMappingCollectionItem With {
                .Condition = ConditionEnum.EnumCondition.IsKeyWordMatch, .Control = box, .ControlValuePropertyName = "Text", .FieldName = {"Name"}})
            ' The mapping's expression carries the word WHERE for SQL use. Removing it leaves a
            ' bare condition that RowFilter accepts.
            Dim view As New DataView(dt) With {.RowFilter = mapping.ConditionalExpression.Replace("WHERE", String.Empty)}
            Assert.That(view.Count, [Is].EqualTo(1))
            Assert.That(view(0)("Name"), [Is].EqualTo("ACSR[160]"))
        End Using
    End Sub

End Class
