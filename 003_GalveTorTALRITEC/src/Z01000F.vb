' Shows the stored examination records for one project, line and tower in a grid and lets the user
' delete one, or pick one to start a new, copied or loaded record. The constructor fills the
' header boxes from the given InputData, maps table columns to grid cells and binds a copy of the
' base table with extra display columns; the Shown handler then locks the checkbox of the record
' currently loaded. Editing a checkbox leaves only that row ticked, and the delete, copy and read
' buttons act on the first ticked row. The new, copy and read buttons store ResultMode and
' ResultDataNo before closing with OK, so the caller should read those properties only after an OK
' result.
Imports GrapeCity.Win.Editors
Imports GalveTor.Collections
Imports GalveTor.CustomException
Imports GalveTor.GsAttribute
Imports GalveTor.GsData
Imports GalveTor.GsData.MessageEnum
Imports GalveTor.CyriLin
Imports GalveTor.Share
Imports GalveTor.Win.Forms
Imports GalveTor.Win.Forms.FormsEnum
Imports GalveTor.Win.Forms.ObtaTra
Imports GalveTor.Win.Forms.ValroRo
Imports GalveTor.Win.Forms.GSMultiRow
Imports GrapeCity.Win.MultiRow

Public Class Z01000F
    ''' <summary>
    ''' 入力データクラス
    ''' </summary>
    Private _InputData As InputData = Nothing

    ''' <summary>
    ''' 結果モード
    ''' </summary>
    Private _ResultMode As FormMode = Nothing

    ''' <summary>
    ''' 結果検討No
    ''' </summary>
    Private _ResultDataNo As Integer = 0

    ''' <summary>
    ''' 結果モード
    ''' </summary>
    Friend ReadOnly Property ResultMode As FormMode
        Get
            ' Set only by the new, copy and read buttons, right before they close the dialog with
            ' OK.
            Return _ResultMode
        End Get
    End Property

    ''' <summary>
    ''' 結果検討No
    ''' </summary>
    Friend ReadOnly Property ResultDataNo As Integer
        Get
            ' Holds the next free number in new mode, the source record number in copy mode and
            ' the record to load in read mode.
            Return _ResultDataNo
        End Get
    End Property

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New(ByVal pInputData As InputData)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'この呼び出しの後で初期化を追加します。

        Me.Icon = AppProperty.AppIcon

        '入力データクラスのインスタンス
        _InputData = pInputData

        'Gridの初期化処理
        GridInitialize(Me.GcMultiRowEx1)

        '受け取った案件名をセット
        Me.GcTextBoxExProjectName.Text = _InputData.ProjectName

        '受け取った線路名をセット
        Me.GcTextBoxExLineName.Text = _InputData.LineName

        '受け取った鉄塔番号をセット
        Me.GcTextBoxExTowerNo.Text = _InputData.TowerNo

        'データをセット
        SetData()


    End Sub

    ''' <summary>
    ''' Shownイベントハンドラ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub A14000F_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Runs after the constructor has bound the data, so the grid rows already exist when the
        ' loaded record's checkbox is locked.
        Try

            'チェックボックスの初期設定を行う
            SetInitializeCheckBoxStyleChange(Me.GcMultiRowEx1)

        Catch ex As Exception

            'エラーハンドリング
            MyMessage.MessageShow(ex)

        End Try
    End Sub


    ''' <summary>
    ''' マッピング設定取得処理
    ''' </summary>
    ''' <param name="pGrid">グリッドオブジェクト</param>
    ''' <returns>マッピング設定</returns>
    Private Function CreateMapping(ByVal pGrid As GcMultiRowEx) As CollectionEx

        '初期化
        Dim MappingList As New CollectionEx

        With MappingList
            ' Only this grid gets entries; any other grid receives an empty mapping.
            If pGrid Is Me.GcMultiRowEx1 Then

                ' Each key is a column of the table bound in SetData and each value the template
                ' cell that shows it, so renaming a column here needs the same change in SetData.
                .Add("SelectFlg", Me.Z01000T_011.CheckBoxCellExSelect.Name)
                .Add("DataNo", Me.Z01000T_011.LabelCellDataNo.Name)
                .Add("ArmPositionTypeAndName", Me.Z01000T_011.LabelCellArmPos.Name)
                .Add("LRTypeAndName", Me.Z01000T_011.LabelCellLRPos.Name)
                .Add("Chushaku", Me.Z01000T_011.LabelCellBikou.Name)
                .Add("CurrentData", Me.Z01000T_011.LabelCellCurrentData.Name)

            End If

        End With

        Return MappingList

    End Function

    ''' <summary>
    ''' 初期化処理
    ''' </summary>
    ''' <param name="pGrid">グリッドオブジェクト</param>
    Private Sub GridInitialize(ByVal pGrid As GcMultiRowEx)

        'グリッド初期設定
        If pGrid Is Me.GcMultiRowEx1 Then

            '項目設定
            ToolsBiz.EditGridSettings(pGrid, CreateMapping(pGrid), New Z01000T_01)

        End If

    End Sub

    ''' <summary>
    ''' データをセット
    ''' </summary>
    Private Sub SetData()

        '初期化
        Dim SetDataTable As DataTable = Nothing
        Dim ConvertString As String = String.Empty

        ' Working on a copy keeps the display columns out of the table held by _InputData, so
        ' SetData can run again after a delete; adding the same column names twice to one table
        ' would throw.
        SetDataTable = _InputData.InputBaseDataTable.Copy

        '列追加
        SetDataTable.Columns.Add("SelectFlg", GetType(Boolean))                 'チェックフラグ
        ' These three display columns are filled row by row below; for example a name X with
        ' attribute text Y becomes "X【Y】".
        SetDataTable.Columns.Add("ArmPositionTypeAndName", GetType(String))     'アーム位置名称付3A,B法項目列追加
        SetDataTable.Columns.Add("LRTypeAndName", GetType(String))              'LR位置名称付3A,B法項目列追加
        SetDataTable.Columns.Add("CurrentData", GetType(String))                '現在のデータ

        Dim ArmPositionType As Integer
        Dim LRType As Integer


        With SetDataTable

            ' Every row starts unticked and only the loaded record is ticked again further down.
            For Each DataRowItem As DataRow In .Rows

                '初期化
                ArmPositionType = 0
                LRType = 0
                ConvertString = String.Empty

                'チェックフラグを初期化
                DataRowItem("SelectFlg") = False

                'アーム位置
                ArmPositionType = CInt(DataRowItem("ArmPositionType"))

                'アーム位置の取得
                ConvertString = EnumStringAttribute.GetValue(CType(ArmPositionType, AppBiz.EnumArmPositionType), 0)

                'アーム位置名称付3A,B法項目の取得
                DataRowItem("ArmPositionTypeAndName") = String.Format("{0}【{1}】", DataRowItem("ArmPositionName"), ConvertString)

                'LR位置
                LRType = CInt(DataRowItem("LRType"))

                'LR位置の取得
                ConvertString = EnumStringAttribute.GetValue(CType(LRType, AppBiz.EnumPointLRType), 0)


                'LR位置名称付3A,B法項目の取得
                DataRowItem("LRTypeAndName") = String.Format("{0}【{1}】", DataRowItem("LRName"), ConvertString)

                ' If no row matches CurrentDataNo, nothing is ticked, and the delete, copy and
                ' read buttons report no selection until the user ticks a row.
                If ConvertSn.ToInt32Ex(DataRowItem("DataNo")) = _InputData.CurrentDataNo Then

                    '読込中のデータ
                    DataRowItem("CurrentData") = "読込中"

                    ' This tick is what the Shown handler later turns into a read-only checkbox.
                    DataRowItem("SelectFlg") = True


                End If

            Next

        End With

        '表示データをセット
        Me.GcMultiRowEx1.DataSource = SetDataTable.DefaultView


    End Sub

    ''' <summary>
    ''' チェックボックスセル初期設定
    ''' </summary>
    ''' <param name="pGrid">グリッドオブジェクト</param>
    Private Sub SetInitializeCheckBoxStyleChange(ByVal pGrid As GcMultiRowEx)

        ' Right after binding, only rows ticked by SetData hold True, so this locks the loaded
        ' record's box and leaves all others editable.
        For Each RowEx As GrapeCity.Win.MultiRow.Row In pGrid.Rows

            '選択フラグ（読み込む検討データ）
            With RowEx.Cells(Me.Z01000T_011.CheckBoxCellExSelect.Name)

                '読み込んでいる検討データは、変更を禁止
                If CBool(.Value) = True Then
                    ' A locked box cannot be cleared by clicking, so one row stays selected until
                    ' another row is ticked.
                    .ReadOnly = True
                End If

            End With

        Next

    End Sub

    ''' <summary>
    ''' 削除ボタンイベントハンドラ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ButtonFunctionEx1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFunctionEx1.Click
        Try

            With Me.GcMultiRowEx1

                Dim RowEx As DataRowView = Nothing


                '選択された検討データを状態を取得する
                For Each Row As GrapeCity.Win.MultiRow.Row In CType(.Rows, RowCollection)

                    ' The first ticked row wins; the checkbox handler normally leaves just one row
                    ' ticked.
                    If CBool(Row.Cells(Me.Z01000T_011.CheckBoxCellExSelect.Name).Value) = True Then

                        RowEx = CType(Row.DataBoundItem, System.Data.DataRowView)

                        Exit For

                    End If

                Next

                ' Reached when no row is ticked, including when the grid is empty.
                If RowEx Is Nothing Then

                    '削除対象が選択されないか、該当データ無しの場合
                    Throw New MyException(EnumMessage.E01111, New String() {"削除対象"})

                End If

                '選択されたデータの検討Noが読込中の場合、エラー
                If _InputData.CurrentDataNo = ConvertSn.ToInt32Ex(RowEx("DataNo")) Then
                    ' The loaded record cannot be deleted; the user must tick another row first,
                    ' which the checkbox handler allows by unlocking the rest.
                    Throw New MyException(EnumMessage.E01113, Nothing)
                End If


                Dim CheckResult As DialogResult

                '確認ダイアログの表示
                CheckResult = MyMessage.MessageShowForEnum(EnumMessage.C00105, Nothing)

                ' Only a No answer stops here; any other dialog result goes on to the deletion.
                If CheckResult = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If

                ' After the deletion call the grid is rebound from _InputData.InputBaseDataTable
                ' and the dialog stays open.
                Dim SelectedDataNo As Integer = 0

                '検討Noを取得
                SelectedDataNo = CInt(RowEx("DataNo"))

                'DB削除
                AppBiz.RelationalDataDelete(SelectedDataNo, Me._InputData)

                'データをセット
                SetData()


            End With


        Catch ex As Exception

            'エラーハンドリング
            MyMessage.MessageShow(ex)

        End Try
    End Sub

    ''' <summary>
    ''' 新規ボタンイベントハンドラ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ButtonFunctionEx2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFunctionEx2.Click
        Try

            ' With a limit of 20, a list of 20 rows blocks a new record while 19 rows allow it; on
            ' error the dialog stays open.
            If Me.GcMultiRowEx1.Rows.Count >= My.MySettings.Default.Z1_MAX_EXAM_DATA_COUNT Then
                '検討データ登録数を超える場合
                Throw New MyException(EnumMessage.E01201, New String() {"データ登録数制限", "新しく検討データを追加することは"})
            End If

            'モード：新規
            Me._ResultMode = FormMode.IsNew

            '登録可能な検討データNoをセット
            Me._ResultDataNo = _InputData.GetNextDataNo

            ''表示中のフォームを非表示にし閉じる
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception

            'エラーハンドリング
            MyMessage.MessageShow(ex)

        End Try
    End Sub

    ''' <summary>
    ''' 複写ボタンイベントハンドラ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ButtonFunctionEx3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFunctionEx3.Click
        Try

            With Me.GcMultiRowEx1

                Dim RowEx As DataRowView = Nothing


                ' The same limit as for a new record is checked before the selection, so a full
                ' list reports the limit even when nothing is ticked.
                If Me.GcMultiRowEx1.Rows.Count >= My.MySettings.Default.Z1_MAX_EXAM_DATA_COUNT Then
                    '検討データ登録数を超える場合
                    Throw New MyException(EnumMessage.E01201, New String() {"データ登録数制限", "新しく検討データを追加することは"})
                End If

                '選択された検討データを状態を取得する
                For Each Row As GrapeCity.Win.MultiRow.Row In CType(.Rows, RowCollection)

                    If CBool(Row.Cells(Me.Z01000T_011.CheckBoxCellExSelect.Name).Value) = True Then

                        RowEx = CType(Row.DataBoundItem, System.Data.DataRowView)

                        Exit For

                    End If

                Next

                ' Copy needs a source record, so no tick means an error and the dialog stays open.
                If RowEx Is Nothing Then

                    '複写対象が選択されないか、該当データ無しの場合
                    Throw New MyException(EnumMessage.E01111, New String() {"複写対象"})

                End If

                'モード：複写
                Me._ResultMode = FormMode.IsCopy

                '複写元となる検討データNoをセット
                Me._ResultDataNo = CInt(RowEx("DataNo"))

                ''表示中のフォームを非表示にし閉じる
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()

            End With


        Catch ex As Exception

            'エラーハンドリング
            MyMessage.MessageShow(ex)

        End Try
    End Sub

    ''' <summary>
    ''' 呼出ボタンイベントハンドラ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ButtonFunctionEx4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFunctionEx4.Click
        Try

            With Me.GcMultiRowEx1

                Dim RowEx As DataRowView = Nothing


                '選択された検討データを状態を取得する
                For Each Row As GrapeCity.Win.MultiRow.Row In CType(.Rows, RowCollection)

                    If CBool(Row.Cells(Me.Z01000T_011.CheckBoxCellExSelect.Name).Value) = True Then

                        RowEx = CType(Row.DataBoundItem, System.Data.DataRowView)

                        Exit For

                    End If

                Next

                ' Unlike delete, read accepts the loaded record itself as its target.
                If RowEx Is Nothing Then

                    '呼出対象が選択されないか、該当データ無しの場合
                    Throw New MyException(EnumMessage.E01111, New String() {"呼出対象"})

                End If

                'モード：呼出
                Me._ResultMode = FormMode.IsRead

                '呼出し対象となる検討データNoをセット
                Me._ResultDataNo = CInt(RowEx("DataNo"))

                ''表示中のフォームを非表示にし閉じる
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()

            End With


        Catch ex As Exception

            'エラーハンドリング
            MyMessage.MessageShow(ex)

        End Try
    End Sub

    ''' <summary>
    ''' 閉じるボタンイベントハンドラ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ButtonFunctionEx5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFunctionEx5.Click
        Try

            ''表示中のフォームを非表示にし閉じる
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ' Cancel leaves ResultMode and ResultDataNo with whatever values they already hold.
            Me.Close()

        Catch ex As Exception

            'エラーハンドリング
            MyMessage.MessageShow(ex)

        End Try
    End Sub


    ''' <summary>
    ''' CellEditedFormattedValueChangedイベントハンドラ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub GcMultiRowEx1_CellEditedFormattedValueChanged(ByVal sender As Object, ByVal e As GrapeCity.Win.MultiRow.CellEditedFormattedValueChangedEventArgs) Handles GcMultiRowEx1.CellEditedFormattedValueChanged

        'Senderの型変換
        Dim GridEx As GcMultiRowEx = CType(sender, GcMultiRowEx)
        Dim CurrentCell As GrapeCity.Win.MultiRow.Cell
        Dim CurrentRow As GrapeCity.Win.MultiRow.Row = Nothing

        '初期化
        CurrentCell = Nothing

        Try

            'セル範囲
            Select Case e.Scope

                ' Only single-cell edits are handled; any other scope is ignored.
                Case GrapeCity.Win.MultiRow.CellScope.Cell

                    '編集が終了した時点の行
                    CurrentRow = GridEx.Rows(e.RowIndex)

                    '編集が終了した時点のセル
                    CurrentCell = CurrentRow.Cells(e.CellIndex)

                    Select Case CurrentCell.Name

                        ' Makes the select checkboxes behave as a single choice across all rows.
                        Case Me.Z01000T_011.CheckBoxCellExSelect.Name

                            '選択フラグ（読込）
                            Dim CopySectionToCheck As CheckBoxCellEx

                            ' Example with rows 0 to 2, row 0 ticked and locked: ticking row 2
                            ' sets rows 0 and 1 to False and editable and locks row 2, so the
                            ' single tick moves to row 2.
                            For Each SectionToExam As GrapeCity.Win.MultiRow.Row In GridEx.Rows

                                CopySectionToCheck = CType(SectionToExam.Cells(CurrentCell.Name), CheckBoxCellEx)

                                'チェックボックスの連動
                                If CurrentRow.Index <> SectionToExam.Index Then
                                    'クリックしたセクションとは別のセクションの場合

                                    CopySectionToCheck.Value = False
                                    ' Unlocking lets a previously locked row, such as the loaded
                                    ' record, be ticked again later.
                                    CopySectionToCheck.ReadOnly = False

                                Else

                                    'チェックの場合は、変更を禁止
                                    CopySectionToCheck.ReadOnly = True

                                End If

                            Next


                    End Select

            End Select

        Catch ex As Exception

            'エラーハンドリング
            MyMessage.MessageShow(ex)

        End Try

    End Sub

End Class
