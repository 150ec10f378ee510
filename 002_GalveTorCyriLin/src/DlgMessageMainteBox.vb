' Edits a message catalogue table in a multi-row grid. The constructor binds a DataView over the
' given DataTable, and the add, copy, delete and cancel buttons all change that same table through
' the view. Each grid row has a status label: blue when its message code is the first EnumString
' value of some MessageEnum.EnumMessage member, red otherwise. The labels are recomputed when the
' form is shown, after a row is added or copied, and after edits are rejected or the filter is
' cleared. Saving hands the table to GsData.MyMessage to write as binary and then accepts the
' changes. Enum output writes VB declaration text for all rows, the red rows, or the selected row.
Imports GalveTor.CustomException
Imports GalveTor.GsData
Imports GalveTor.GsIO
Imports GrapeCity.Win.MultiRow
Imports GalveTor.Share
Imports GalveTor.Collections
Imports GalveTor.Win.Forms.GSMultiRow
Imports GalveTor.Win.Forms.ObtaTra
Imports GsAttribute = GalveTor.GsAttribute

''' <summary>メッセージマスタメンテナンス画面クラス</summary>
Public Class DlgMessageMainteBox
    Inherits MainteBoxBaseEx

#Region "定数宣言"
    ''' <summary>"定義済み。"</summary>
    Private Const _CHECK_STATUS_GREEN As String = "定義済み。"
    ''' <summary>"定義が存在しません！"</summary>
    Private Const _CHECK_STATUS_RED As String = "定義が存在しません！"

#End Region

#Region "フィールド"
    ''' <summary>メッセージマスタを編集可能なDataTableとしたもの</summary>
    Private _EditSource As DataTable = Nothing
#End Region

#Region "プロパティ"
    ''' <summary>メッセージマスタを編集可能なDataTable</summary>
    Private Property EditSource() As DataTable
        Get
            Return Me._EditSource
        End Get
        Set(ByVal value As DataTable)
            Me._EditSource = value
        End Set
    End Property
#End Region

#Region "コンストラクタ"
    ''' <summary>メッセージマスタメンテナンス画面クラス初期化処理</summary>
    ''' <param name="pDataSource">初期表示するメッセージマスタのDataTable</param>
    Public Sub New(ByVal pDataSource As DataTable)
        Me.InitializeComponent()
        Me.EditSource = pDataSource
        ' EditSource must be assigned before this call, because SetData builds the grid's DataView
        ' from it. A Nothing table leaves the grid unbound, and every editing handler then does
        ' nothing because it checks DataSource first.
        Me.SetData()

    End Sub
#End Region

#Region "イベント処理"

    ''' <summary>
    ''' フォームのクロージング処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub DlgMessageMainteBox_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    ''' <summary>
    ''' フォームロード処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub DlgMessageMainteBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The dialog is centred on its owner, so it must be shown with an Owner set. Integer
        ' division is used: an owner at X=100 with Width=800 and a dialog Width of 400 gives X =
        ' 100 + 400 \ 2 = 300.
        Me.StartPosition = FormStartPosition.Manual
        Me.Location = New Point(Me.Owner.Location.X + (Me.Owner.Width - Me.Width) \ 2, Me.Owner.Location.Y + (Me.Owner.Height - Me.Height) \ 2)

    End Sub

    ''' <summary>
    ''' フォームの表示後
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub DlgMessageMainteBox_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown

        ' Status labels are filled only once the rows exist in the grid, which is after the form
        ' is shown rather than in the constructor.
        Me.CheckStatusInitialize(Me.GcMultiRowEx1)
        ' The filter handler is attached only now, so no text change made during construction or
        ' loading triggers filtering.
        AddHandler Me.GcTextBoxExMessageCd.TextChanged, AddressOf Me.GcTextBoxExMessageCd_TextChanged
        '初期処理終わり
    End Sub

    ''' <summary>
    ''' メッセージコードの入力に合わせてリストをフィルタする
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub GcTextBoxExMessageCd_TextChanged(sender As System.Object, e As System.EventArgs)
        Try
            ' Any error raised while building or applying the filter from partly typed input is
            ' ignored, so no message box appears while typing.
            Me.SetListFilter()
        Catch ex As Exception
        End Try

        '処理終わり
    End Sub

    ''' <summary>
    ''' 行追加ボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ButtonFunctionEx1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFunctionEx1.Click
        Try
            With Me.GcMultiRowEx1
                If Not .DataSource Is Nothing Then
                    Dim lView As DataView = .DataSource
                    ' NewRow gives a row with the table's schema, and DataRowDefaultValue fills it
                    ' before it is added, so the grid never shows a half-empty row.
                    Dim lRow As DataRow = lView.Table.NewRow
                    ShareMethods.DataRowDefaultValue(lRow)
                    lView.Table.Rows.Add(lRow)
                    ' An unsorted DataView lists the added row last, so the last grid row is taken
                    ' as the new one.
                    .CurrentCell = .Rows(.Rows.Count - 1).Cells(.FirstDisplayedCurrentOnCellName)
                    ' Only the new row's status is recomputed; the other rows keep their labels.
                    Me.CheckStatusInitialize(.CurrentRow)
                End If
            End With
        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try

        '処理終わり
    End Sub

    ''' <summary>
    ''' 行複写ボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ButtonFunctionEx2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFunctionEx2.Click
        Try
            With Me.GcMultiRowEx1
                If Not .DataSource Is Nothing Then
                    ' Selecting the current row makes it the row that SelectedRows(0) returns
                    ' after confirmation.
                    .CurrentRow.Selected = True

                    If GsData.MyMessage.MessageShowForEnum(MessageEnum.EnumMessage.C00106, Nothing) = DialogResult.Yes Then
                        Dim lSelectedRow As DataRow = DirectCast(.SelectedRows(0).DataBoundItem, DataRowView).Row
                        ' ItemArray copies every column value into a new row appended to the same
                        ' table.
                        Dim lNewRow As DataRow = lSelectedRow.Table.Rows.Add(lSelectedRow.ItemArray)
                        ' The copy starts with an empty code. CheckMsgEnumValuesInValue never
                        ' matches an empty code, so this row is always marked red until a code is
                        ' entered.
                        lNewRow.Item("MessageCd") = String.Empty
                        .CurrentCell = .Rows(.Rows.Count - 1).Cells(.FirstDisplayedCurrentOnCellName)
                        Me.CheckStatusInitialize(.CurrentRow)
                    End If
                End If
            End With
        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try

        '処理終わり
    End Sub

    ''' <summary>
    ''' 行削除ボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ButtonFunctionEx3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFunctionEx3.Click
        Try
            With Me.GcMultiRowEx1
                If Not .DataSource Is Nothing Then
                    .CurrentRow.Selected = True

                    If GsData.MyMessage.MessageShowForEnum(MessageEnum.EnumMessage.C00105, Nothing) = DialogResult.Yes Then
                        Dim lSelectedRow As DataRow = DirectCast(.SelectedRows(0).DataBoundItem, DataRowView).Row
                        ' Delete marks a loaded row as Deleted and removes a newly added one
                        ' outright. Either way the default DataView hides the row, and
                        ' RejectChanges can bring back a loaded one.
                        lSelectedRow.Delete()
                    End If
                End If
            End With
        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try

        '処理終わり
    End Sub

    ''' <summary>
    ''' 編集取消ボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ButtonFunctionEx4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFunctionEx4.Click
        Try
            With Me.GcMultiRowEx1
                If Not .DataSource Is Nothing Then
                    If GsData.MyMessage.MessageShowForEnum(MessageEnum.EnumMessage.C00107, Nothing) = DialogResult.Yes Then
                        ' RejectChanges returns the table to its state at the last AcceptChanges,
                        ' which is the last save or else the data as loaded.
                        DirectCast(.DataSource, DataView).Table.RejectChanges()
                        ' Clearing the text also clears the condition that SetListFilter reads, so
                        ' the list shows all rows again. Every row's label is then recomputed
                        ' because the rows have been rebound.
                        Me.GcTextBoxExMessageCd.Text = String.Empty
                        Me.SetListFilter()
                        Me.CheckStatusInitialize(Me.GcMultiRowEx1)
                    End If
                End If
            End With
        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try

        '処理終わり
    End Sub

    ''' <summary>
    ''' 列挙値記述を出力する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ButtonFunctionExEnumCodeOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFunctionExEnumCodeOutput.Click
        Try
            Dim lStr As New Text.StringBuilder
            Dim lDrvList As New List(Of DataRowView)
            Dim lSelectedRow As DataRow = Nothing
            ' Selected mode is checked, and its row taken, before the filter is cleared below,
            ' while the selection is still the one the user made; clearing it rebinds the grid.
            If Me.RadioButtonEx3.Checked Then
                Dim pValues() As String = {"処理対象"}
                If Me.GcMultiRowEx1.SelectedRows.Count = 0 Then Throw New MyException(MessageEnum.EnumMessage.E01004, pValues)
                lSelectedRow = DirectCast(Me.GcMultiRowEx1.SelectedRows(0).DataBoundItem, DataRowView).Row
            End If
            '全行
            Me.GcTextBoxExMessageCd.Text = String.Empty
            ' The filter is removed so that the loop below walks every row, and the labels are
            ' refreshed because mode 2 chooses rows by their label colour.
            Me.SetListFilter()
            Me.CheckStatusInitialize(Me.GcMultiRowEx1)

            Dim lFileDialog As SaveFileDialog = FileIOSn.CreateSaveTextFileDialog(Me.GroupBoxEx2.Text)
            lFileDialog.FileName = "メッセージ列挙値コード記述.txt"
            Dim lContent As String = String.Empty

            ' If the dialog is cancelled, nothing is written, but the filter stays cleared.
            If lFileDialog.ShowDialog(Me) = DialogResult.OK Then

                For Each lRow As Row In Me.GcMultiRowEx1.Rows
                    Dim lRowView As DataRowView = DirectCast(lRow.DataBoundItem, DataRowView)
                    ' Select Case True takes the first checked radio button: 1 selects all rows, 2
                    ' selects only red-status rows, and 3 selects only the row captured before the
                    ' filter was cleared.
                    Select Case True
                        Case Me.RadioButtonEx1.Checked
                            lDrvList.Add(lRowView)

                        Case Me.RadioButtonEx2.Checked
                            ' This relies on the ForeColor that CheckStatusInitialize set just
                            ' above; Color.Red marks a code with no matching enum member.
                            If lRow.Cells("LabelCellCheckStatus").Style.ForeColor = Color.Red Then
                                lDrvList.Add(lRowView)
                            End If

                        Case Me.RadioButtonEx3.Checked
                            ' The row is matched by reference to its DataRow, because the grid row
                            ' objects were rebuilt when the filter changed.
                            If lRowView.Row Is lSelectedRow Then
                                lDrvList.Add(lRowView)
                            End If

                    End Select
                Next lRow
                lContent = Me.GetEnumMessageValueCodeString(lDrvList)
                ' FileMode.Create overwrites an existing file. An empty selection still produces a
                ' file, which is then empty.
                FileIOSn.SaveToTextFile(lContent, lFileDialog.FileName, IO.FileMode.Create)
                GsData.MyMessage.MessageShowForEnum(MessageEnum.EnumMessage.I00004, Nothing)

            End If

        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try

        '処理終わり
    End Sub

    ''' <summary>
    ''' 一覧の編集を確定し、メッセージデータをバイナリファイルに書き込む
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ButtonFunctionExSaveDataAndSaveToBinary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFunctionExSaveDataAndSaveToBinary.Click
        Try
            With Me.GcMultiRowEx1
                If Not .DataSource Is Nothing Then
                    Dim lRes As DialogResult = GsData.MyMessage.MessageShowForEnum(MessageEnum.EnumMessage.C00103, Nothing)
                    If lRes = DialogResult.Yes Then
                        ' Pending cell edits are committed first; otherwise the value being typed
                        ' would be left out of the written catalogue.
                        ShareMethods.DataEndEdit(DirectCast(.DataSource, DataView).Table)
                        ' EditSource is the table behind the grid's DataView, so the catalogue
                        ' object receives the edited rows themselves.
                        GsData.MyMessage.MessageTable = Me.EditSource
                        GsData.MyMessage.PutMessageDataToBinary()
                        ' Once written, the edits are accepted, so edit cancel no longer reverts them.
                        Me.EditSource.AcceptChanges()
                        GsData.MyMessage.MessageShowForEnum(MessageEnum.EnumMessage.I00004, Nothing)
                    End If
                End If
            End With
        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try

        '処理終わり
    End Sub

    ''' <summary>
    ''' 一覧の編集を確定し、メッセージデータを名前を付けてバイナリファイルに書き込む
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ButtonFunctionExSaveDataAndSaveToBinary2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFunctionExSaveDataAndSaveToBinary2.Click
        Try
            Dim lGrid As GcMultiRowEx = Me.GcMultiRowEx1
            If Not lGrid.DataSource Is Nothing Then
                ' Edits are committed before the dialog opens, so they stay committed even if the
                ' user cancels.
                ShareMethods.DataEndEdit(DirectCast(lGrid.DataSource, DataView).Table)
                '名前を付けて保存
                Dim lSave2 As SaveFileDialog = FileIOSn.CreateSaveMsgFileDialog(String.Empty)
                lSave2.FileName = "Msg_Table.plcmsg"

                ' Unlike the plain save, there is no confirmation prompt; the file dialog takes
                ' its place.
                If lSave2.ShowDialog(Me) = DialogResult.OK Then
                    GsData.MyMessage.MessageTable = Me.EditSource
                    GsData.MyMessage.PutMessageDataToBinary()
                    ' The catalogue is written, so its edits are accepted here as well.
                    Me.EditSource.AcceptChanges()
                    ' The catalogue is always written to its default place first. The chosen file
                    ' is written as well only when its path differs from
                    ' StartupPath\MsgCatalog\Msg_Table.plcmsg, which avoids writing that file
                    ' twice.
                    If lSave2.FileName <> (IO.Path.Combine(Application.StartupPath, IO.Path.Combine("MsgCatalog", "Msg_Table.plcmsg"))) Then
                        GsData.MyMessage.PutMessageDataToBinary(lSave2.FileName)
                    End If
                    GsData.MyMessage.MessageShowForEnum(MessageEnum.EnumMessage.I00004, Nothing)
                End If
            End If
        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try

        '処理終わり
    End Sub

    ''' <summary>
    ''' 閉じるボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ButtonFunctionExExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFunctionExExit.Click
        Try
            ' Cancel is reported in every case, including after a save, so the caller cannot tell
            ' from the result whether anything was saved.
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try

        '処理終わり
    End Sub

#End Region

#Region "関数"

    ''' <summary>
    ''' マッピング用関数
    ''' </summary>
    ''' <returns></returns>
    Private Function CreateMapping() As CollectionEx

        ' This maps each table column to the template cell that displays it. The same seven
        ' columns, in the same order, make up the EnumString array that
        ' GetEnumMessageValueCodeString writes.
        Dim lMapping As New CollectionEx
        With lMapping
            .Add("MessageCd", MrMessageMainteBox1.GcTextBoxCellExMessageCd.Name)
            .Add("Message", MrMessageMainteBox1.GcTextBoxCellExMessage.Name)
            .Add("MessageButton", MrMessageMainteBox1.GcComboBoxCellExMessageButton.Name)
            .Add("MessageIcon", MrMessageMainteBox1.GcComboBoxCellExMessageIcon.Name)
            .Add("MessageBoxType", MrMessageMainteBox1.GcComboBoxCellExMessageBoxType.Name)
            .Add("ErrorDialogType", MrMessageMainteBox1.GcComboBoxCellExErrorDialogType.Name)
            .Add("ErrorExitType", MrMessageMainteBox1.GcComboBoxCellExErrorExitType.Name)
        End With

        Return lMapping
    End Function

    ''' <summary>
    ''' データを弄るコントロールへデータの設定
    ''' </summary>
    Private Sub SetData()
        Dim lMapping As CollectionEx = Me.CreateMapping
        ' The grid settings and cell mapping are applied before the DataSource is set, so binding
        ' uses the mapped cells.
        ToolsBiz.EditGridSettings(Me.GcMultiRowEx1, lMapping, Me.MrMessageMainteBox1)

        If Not Me.EditSource Is Nothing Then
            Me.GcMultiRowEx1.DataSource = New DataView(Me.EditSource)
        End If

        '処理終わり
    End Sub

    ''' <summary>
    ''' リストのフィルタ
    ''' </summary>
    Private Sub SetListFilter()

        Dim lStringValue As String = String.Empty
        ' The condition arrives in SQL form. Removing the keywords leaves an expression that
        ' DataView.RowFilter accepts; for example, "WHERE MessageCd LIKE 'E%'" becomes " MessageCd
        ' LIKE 'E%'". An empty condition gives an empty filter, which shows all rows.
        lStringValue = Me.FieldConditionMapping1.ConditionalExpression.Replace("WHERE", String.Empty).Replace("HAVING", String.Empty)

        If Not Me.GcMultiRowEx1.DataSource Is Nothing Then
            DirectCast(Me.GcMultiRowEx1.DataSource, DataView).RowFilter = lStringValue
        End If
        '処理終わり
    End Sub

    ''' <summary>
    ''' リストの初期処理
    ''' </summary>
    ''' <param name="pGrid"></param>
    Private Sub CheckStatusInitialize(ByVal pGrid As GcMultiRowEx)
        For Each lRow As Row In pGrid.Rows
            Me.CheckStatusInitialize(lRow)
        Next
        '処理終わり
    End Sub

    ''' <summary>
    ''' リストの行単位処理
    ''' </summary>
    ''' <param name="pRow"></param>
    Private Sub CheckStatusInitialize(ByVal pRow As Row)
        ' Every grid row is expected to be bound to a DataRowView of the edited table.
        Dim lDr As DataRow = DirectCast(pRow.DataBoundItem, DataRowView).Row

        If Me.CheckMsgEnumValuesInValue(lDr) Then
            ' The label's text and colour both record the result. The enum output's mode 2 reads
            ' the colour, so the two must stay in step.
            With pRow.Cells("LabelCellCheckStatus")
                .Value = _CHECK_STATUS_GREEN
                .Style.ForeColor = Color.Blue
            End With
        Else
            With pRow.Cells("LabelCellCheckStatus")
                .Value = _CHECK_STATUS_RED
                .Style.ForeColor = Color.Red
            End With
        End If

        '処理終わり
    End Sub

    ''' <summary>
    ''' 列挙値記述内にメッセージコードが存在するかを確認する
    ''' </summary>
    ''' <param name="pValue">確認する行</param>
    ''' <returns></returns>
    Private Function CheckMsgEnumValuesInValue(ByVal pValue As DataRow) As Boolean
        Dim lResult As Boolean = False
        ' Convert.ToString turns DBNull into an empty string, and the empty check below means that
        ' case never matches.
        Dim lCode As String = Convert.ToString(pValue.Item("MessageCd"))
        Dim lMessage As String = Convert.ToString(pValue.Item("Message"))
        ' Each member's EnumString values hold the code in element 0, the same position where
        ' GetEnumMessageValueCodeString writes MessageCd.
        Dim lEnumArray As Array = [Enum].GetValues(GetType(MessageEnum.EnumMessage))

        For Each lValue As MessageEnum.EnumMessage In lEnumArray
            Dim lCodeStr() As String = GsAttribute.EnumStringAttribute.GetValues(lValue)
            ' This is a linear scan that stops at the first member whose code equals the row's
            ' code.
            If Not String.IsNullOrEmpty(lCodeStr(0)) AndAlso lCodeStr(0) = lCode Then
                lResult = True
                Exit For
            End If
        Next lValue

        Return lResult

        '処理終わり
    End Function

    ''' <summary>
    ''' 列挙値記述内のメッセージコードの数値を返す
    ''' </summary>
    ''' <param name="pValue">一部が数値であるメッセージコード</param>
    ''' <returns></returns>
    Private Function GetMsgCodeOfNumeric(ByVal pValue As String) As Integer
        Dim lNumStr As String = String.Empty
        For I As Integer = 0 To pValue.Length - 1
            Dim lCh As Char = pValue.Chars(I)
            ' Only digit characters are kept, in order. For example, "E01004" gives "01004".
            If IsNumeric(lCh) Then lNumStr &= lCh
        Next
        If String.IsNullOrEmpty(lNumStr) Then
            ' With no digits at all, the result is -1. For example, "ABC" returns -1.
            lNumStr = -1
        End If
        ' The string is converted to Integer on return, so "01004" becomes 1004. More digits than
        ' an Integer can hold raise an exception, which the calling button reports through
        ' MessageShow.
        Return lNumStr
    End Function

    ''' <summary>
    ''' 列挙値記述を返す
    ''' </summary>
    ''' <param name="pRowViewList">データ行</param>
    ''' <returns>列挙値記述</returns>
    ''' <remarks></remarks>
    Private Function GetEnumMessageValueCodeString(ByVal pRowViewList As List(Of DataRowView)) As String
        Dim lStr As New Text.StringBuilder

        For Each drv As DataRowView In pRowViewList

            With lStr

                ' Each row produces an XML summary line, an attribute line ending in a line
                ' continuation, the member line, and then a blank line.
                .AppendFormat("''' <summary>{0}</summary>", drv.Item("Message"))
                .AppendLine()
                .Append("<GsAttribute.EnumString(New String(){")
                ' The seven values appear in CreateMapping's column order, each inside a quoted
                ' string literal.
                .AppendFormat("""{0}"",""{1}"",""{2}"",""{3}"",""{4}"",""{5}"",""{6}""",
                               drv.Item("MessageCd"),
                               drv.Item("Message"),
                               drv.Item("MessageButton"),
                               drv.Item("MessageIcon"),
                               drv.Item("MessageBoxType"),
                               drv.Item("ErrorDialogType"),
                               drv.Item("ErrorExitType"))
                .Append("})> _")
                .AppendLine()
                .AppendFormat("{0}={1}I", drv.Item("MessageCd"), Me.GetMsgCodeOfNumeric(Convert.ToString(drv.Item("MessageCd"))))
                .AppendLine()
                .AppendLine()

            End With

        Next
        ' An empty list returns an empty string.
        Return lStr.ToString

        '処理終わり
    End Function

#End Region


End Class
