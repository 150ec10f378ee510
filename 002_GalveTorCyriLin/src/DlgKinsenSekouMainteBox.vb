' Edits one record held as a master row bound to the form's controls, plus a tower grid
' (GcMultiRowEx1) and a span grid (GcMultiRowEx2) whose row k always describes the gap between
' tower rows k and k+1. SetData loads the tables through ReSetData, builds the span table as a
' copy of the tower table without its first row, and binds both grids; subAllBindDataDefaultValue
' then sets the change baseline, marking every row Added in new mode. Only one grid is editable at
' a time, chosen by PrivateInputMode through subTettouConditionInput and subJuudanConditionInput,
' while the two RowEnter handlers keep the linked rows of both grids current and highlighted.
' Save, print, close and cancel compare the three tables with their originals; a save validates,
' folds span values back into the tower rows in subReadySavingData, writes master and tower tables
' through ToolsBiz, then reloads everything in edit mode.
Option Explicit On '明示宣言必須
Option Strict On 'データー型厳密
Option Compare Binary '文字列比較厳密

Imports GrapeCity.Win.MultiRow
Imports GalveTor.Share
Imports GalveTor.Share.AppProperty
Imports GalveTor.IxneLia
Imports GalveTor.GsData
Imports GalveTor.Win.Forms
Imports GalveTor.Win.Measure

Public Class DlgKinsenSekouMainteBox
    Inherits MainteBoxBaseEx

#Region "定数"
    ''' <summary>
    ''' Which of the two grids is open for input. SetData always resets it to TettouJouken, and each
    ''' grid's RowEnter handler acts only in its own mode, which keeps the two handlers from driving
    ''' each other when one sets the other's current cell.
    ''' </summary>
    Private Enum EnumInputMode
        TettouJouken = 1
        JyuudanJouken = 2
    End Enum
#End Region

#Region "クラス変数"
    ''' <summary>
    ''' Built once in the constructor from the _DM_KINSENSEKOU setting of the constants passed in;
    ''' every ToolsBiz read and the final save use this same connection.
    ''' </summary>
    Private _Conn As OleDb.OleDbConnection = Nothing
    ''' <summary>
    ''' Named after the form type and refilled by ReSetData on every SetData; the tower table inside
    ''' it is bound directly, while the master table is copied out of it.
    ''' </summary>
    Private _CurDataSet As DataSet = Nothing        '画面データを保持
    Private PrivateInputMode As EnumInputMode
    ''' <summary>
    ''' Background painted on the current row of each grid and on its linked row in the other grid;
    ''' subDefaultColorCellBackColorAndSelectionBackColor paints the old rows back when the current
    ''' row moves.
    ''' </summary>
    Private SelectionColorCurrentRow As Color = Color.FromArgb(255, 224, 187)
    ''' <summary>
    ''' Background given back to editable cells of a row that stops being current.
    ''' </summary>
    Private BackColorCellDefault As Color = Color.White
#End Region

#Region "プロパティ"
    ''' <summary>
    ''' Starts as the caller's IsNew or IsEdit; fncSaveData turns IsNew into IsEdit after the first
    ''' save, which changes how tower rows are built, how the baseline is set and how the line-name
    ''' duplicate filter is written.
    ''' </summary>
    Private Property ProcMode As FormsEnum.FormMode = CType(0, FormsEnum.FormMode)
    ''' <summary>
    ''' Master row view bound to ControlMapping1; SetData replaces it with the first row of
    ''' ProDtMaster, ReSetData builds its query from it, and in edit mode its Key column excludes
    ''' this record from the line-name duplicate check.
    ''' </summary>
    Public Property SelectRowView As DataRowView = Nothing     '外部から一行
    ''' <summary>
    ''' Written into the ControlCode column of every master, tower and span row this dialog creates.
    ''' </summary>
    Private Property ControlCode As String = String.Empty
    Private Property CurStDMConst As AppProperty.StructDMConst = Nothing
    ''' <summary>
    ''' Assigned only in fncSaveData, so it stays Nothing until a save succeeds; FormClosing maps
    ''' Nothing to DialogResult.Cancel and anything else to OK.
    ''' </summary>
    Private _ResultRowView As DataRowView = Nothing
    Friend ReadOnly Property ResultRowView As DataRowView
        Get
            Return _ResultRowView
        End Get
    End Property

    ''' <summary>
    ''' Number of default tower rows SetData creates when opening in new mode.
    ''' </summary>
    Private Property ProKisuu As Integer = 0                                   '鉄塔初期基数
    Private Const ProConMinKisu As Integer = 2                                 '鉄塔最小基数
    ''' <summary>
    ''' Standalone copy of the master table, renamed and copied again for each change check and each
    ''' save.
    ''' </summary>
    Private Property ProDtMaster As DataTable = Nothing             'マスター
    ''' <summary>
    ''' Tower table taken from _CurDataSet itself, not copied, and bound to GcMultiRowEx1 through
    ''' its DefaultView.
    ''' </summary>
    Private Property ProDtTettou As DataTable = Nothing             '鉄塔
    ''' <summary>
    ''' Copy of ProDtTettou with its first row deleted, bound to GcMultiRowEx2, so it always holds
    ''' one row fewer than the tower table.
    ''' </summary>
    Private Property ProDtJudanjoken As DataTable = Nothing         '縦断条件
    Private Property DataErrorCells As List(Of Cell) = Nothing      'DataError発生セル
#End Region

#Region "Propery印刷用レポート"
    Private Property ProReportName As String = "緊線施工データ"
    Private Property ProReportWidth As Short = 1180
    Private Property ProReportHeight As Short = 890
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' Loads and binds the data at once through SetData, but the change baseline is only set in the
    ''' Shown handler, so rows added during construction count as changes until the form is shown.
    ''' </summary>
    Public Sub New(ByVal pSelectRowView As DataRowView _
        , ByVal pProcMode As FormsEnum.FormMode _
        , ByVal pStDMConst As StructDMConst _
        , Optional ByVal pIntBaseKisuu As Integer = 0)

        Call InitializeComponent()

        SelectRowView = pSelectRowView
        ProcMode = pProcMode
        CurStDMConst = pStDMConst
        ProKisuu = pIntBaseKisuu

        _CurDataSet = New DataSet(Me.GetType().Name)
        _Conn = New OleDb.OleDbConnection(GetConnectionString(pStDMConst._DM_KINSENSEKOU))
        ' A new record gets a code made of the current date-time text, "+", and the available
        ' physical memory figure; an existing record keeps the ControlCode stored in its row.
        If SelectRowView Is Nothing Then
            ControlCode = System.DateTime.Now.ToString() & "+" & _
                My.Computer.Info.AvailablePhysicalMemory.ToString()
        Else
            ControlCode = Convert.ToString(SelectRowView.Item("ControlCode"))
        End If

        ' The direction and gaishi-type combo lists are built from enums; ComboInitialize
        ' describes how each entry is formed.
        ComboInitialize(Me.MrKinsenSekouMainteBox1.GcComboBoxCellExLRType _
            , GetType(ToolsEnum.EnumLorRType), True, False)                     '左右方向
        ComboInitialize(Me.MrKinsenSekouMainteBox1.GcComboBoxCellExGaishiType _
            , GetType(ToolsEnum.EnumTensionOrSuspenType), True, False)          '緊線支持物タイプ
        '初期設定
        Call SetData()
    End Sub
#End Region

#Region "フォームイベント"

    ''' <summary>
    ''' Only new and edit modes are checked. A pending change prompts C00208 and a No answer cancels
    ''' the close. In new mode every row was marked Added by subAllBindDataDefaultValue, so this
    ''' prompt appears even when nothing was typed.
    ''' </summary>
    Private Sub DlgKinsenSekouMainteBox_FormClosing( _
        ByVal sender As Object _
        , ByVal e As FormClosingEventArgs) _
        Handles Me.FormClosing
        Try
            Select Case ProcMode
                Case FormsEnum.FormMode.IsNew _
                    , FormsEnum.FormMode.IsEdit
                    Dim ds_Change As DataSet = fncReadyDatasetForChangeAndAddCheck()
                    If fncCheckChangeOrAdd(ds_Change) = True Then
                        Dim result As DialogResult = MyMessage.MessageShowForEnum( _
                            MessageEnum.EnumMessage.C00208, New String() {vbCrLf})
                        If result = DialogResult.No Then
                            e.Cancel = True
                        End If
                    End If

                    ' DialogResult reports whether any save succeeded during this session, because
                    ' ResultRowView is only set by fncSaveData; closing itself never saves.
                    Select Case True
                        Case ResultRowView Is Nothing
                            DialogResult = Windows.Forms.DialogResult.Cancel
                        Case Else
                            DialogResult = Windows.Forms.DialogResult.OK
                    End Select
            End Select
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' フォームShownイベント
    ''' </summary>
    ''' <param name="sender">イベント発行者</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks>
    ''' 【更新履歴】
    ''' </remarks>
    Private Sub DlgKinsenSekouMainteBox_Shown( _
        ByVal sender As Object _
        , ByVal e As System.EventArgs) _
        Handles Me.Shown
        ' Order matters: the baseline is set first, then tower mode opens the tower grid, and only
        ' then are the current cells placed and painted.
        Try
            Call SetNoToNoString(GcMultiRowEx1)
            ' From here on fncCheckChangeOrAdd measures edits against the loaded data in edit
            ' mode, or treats every row as new in new mode.
            Call subAllBindDataDefaultValue()                                       '増分データ保持方法で実行
            Call subTettouConditionInput()                                          'Focus Bug for BeginEdit
            ' Requires at least one tower row; the span grid gets no current cell, so no span row
            ' is linked until the user moves in the tower grid.
            GcMultiRowEx1.CurrentCell = GcMultiRowEx1.Rows(0).Cells( _
                MrKinsenSekouMainteBox1.GcTextBoxCellExTowerNo.Name)                'Focus Bug for BeginEnd
            GcMultiRowEx2.CurrentCell = Nothing
            With GcMultiRowEx2
                .ViewMode = ViewMode.Default
            End With

            ' Painting runs after both current cells are set, so it colours the rows the user will
            ' actually see as current.
            Call subCurrentRowAndRendouRowSelectionBackColorChanged()
            GcTextBoxExLineName.Focus()
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub
#End Region

#Region "保存"
    ''' <summary>
    ''' DataEndEdit runs on all three bound tables before the change check, in the same order the
    ''' print, close and cancel handlers use; when no difference is found, message I00006 is shown
    ''' and nothing is saved.
    ''' </summary>
    Private Sub ButtonEx1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonEx1.Click
        Try

            Call DataEndEdit(ProDtMaster)
            Call DataEndEdit(ProDtTettou)
            Call DataEndEdit(ProDtJudanjoken)
            Dim ds_Change As DataSet = fncReadyDatasetForChangeAndAddCheck()
            If fncCheckChangeOrAdd(ds_Change) = False Then                                     '更新していない場合
                Dim result As DialogResult = MyMessage.MessageShowForEnum(MessageEnum.EnumMessage.I00006, Nothing)
                Exit Sub
            End If
            ' Exceptions thrown during validation, such as the InputErrorException from the
            ' tower-number check, leave fncSaveData and are shown by the Catch below.
            If fncSaveData(True) = False Then Exit Sub
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' データを登録する
    ''' </summary>
    ''' <param name="pFlgConfirm">確認するか</param>
    ''' <returns>正常か
    ''' False=異常
    ''' True=正常
    ''' </returns>
    ''' <remarks>
    ''' 【更新履歴】
    ''' </remarks>
    Private Function fncSaveData(ByVal pFlgConfirm As Boolean) As Boolean
        ' Validation runs in a fixed order: line name and tower numbers, then the angle/direction
        ' pairing, then span lengths. With pFlgConfirm False, as the print path uses, no
        ' confirmation or completion message is shown and the answer is taken as Yes.
        Dim commonCheck As New Win.Forms.GsCheck.CommonInputCheck()
        ''入力データチェック２
        If InputDataCheck() = False Then Return False
        If CheckTNBlankAndCurve() = False Then Return False

        ' fncCheckKeikan has already made the failing span cell current; subJuudanConditionInput
        ' keeps that cell because the span grid's CurrentCell is not Nothing, so the user lands on
        ' it in span mode.
        If fncCheckKeikan() = False Then                                                    '径間チェック
            Call subJuudanConditionInput()
            Me.PrivateInputMode = EnumInputMode.JyuudanJouken
            Return False
        End If
        Dim result As DialogResult = DialogResult.None
        If pFlgConfirm = True Then
            result = MyMessage.MessageShowForEnum(MessageEnum.EnumMessage.C00103, Nothing)
        Else
            result = DialogResult.Yes
        End If
        If result = DialogResult.Yes Then
            ' fncReadyDatasetForRegister copies the span values into the tower rows first, so only
            ' the master and tower tables are handed to DataExecute_DlgKinsenSekou.
            Dim dsSave As DataSet = fncReadyDatasetForRegister()
            Call ToolsBiz.DataExecute_DlgKinsenSekou(_Conn, dsSave, CurStDMConst)

            If pFlgConfirm = True Then
                Call MyMessage.MessageShowForEnum(MessageEnum.EnumMessage.I00004, Nothing)   '保存完了です。
            End If
        Else
            Return False
        End If

        '初期設定
        If ProcMode = FormsEnum.FormMode.IsNew Then
            ProcMode = FormsEnum.FormMode.IsEdit    '一度保存したら、更新モードに変更する
        End If
        '更新データの再セットと取得
        Call SetData()
        Call subAllBindDataDefaultValue()                                                   '増分データ保持方法
        _ResultRowView = (New DataView(ProDtMaster))(0)
        SelectRowView = (New DataView(ProDtMaster))(0)

        ' SetData has just reset PrivateInputMode to TettouJouken, so the tower-mode branch is the
        ' one taken here.
        If PrivateInputMode = EnumInputMode.TettouJouken Then                               'Focus Bug for BeginEdit
            Call subTettouConditionInput()
        Else
            Call subJuudanConditionInput()
        End If
        ' Same focus placement as in the Shown handler, so the dialog looks the same after a save
        ' as after opening.
        GcMultiRowEx1.CurrentCell = GcMultiRowEx1.Rows(0).Cells( _
            MrKinsenSekouMainteBox1.GcTextBoxCellExTowerNo.Name)                            'Focus Bug for BeginEnd
        GcMultiRowEx2.CurrentCell = Nothing
        With GcMultiRowEx2
            .ViewMode = ViewMode.Default
        End With

        GcTextBoxExLineName.Focus()
        Return True
    End Function
#End Region

#Region "データを保持"

    ''' <summary>
    ''' 登録用のデータを準備する
    ''' </summary>
    ''' <returns>登録用のデータセット</returns>
    ''' <remarks>
    ''' 【更新履歴】
    ''' </remarks>
    Private Function fncReadyDatasetForRegister() As DataSet
        ' Must run before the copies are taken: it writes each span row's values into its tower
        ' row, because the span table itself is not part of the save set.
        Call subReadySavingData()
        Dim resultDs As New DataSet()
        Dim sTableName As String = String.Empty
        ' Tables are renamed to "_DM_KINSENSEKOU_table" form and added as copies, since a
        ' DataTable can belong to only one DataSet; Copy keeps each row's state, so the save can
        ' tell added, modified and deleted rows apart.
        sTableName = String.Format("{0}_{1}" _
                                   , CurStDMConst._DM_KINSENSEKOU _
                                   , CurStDMConst._DT_KINSENSEKOU_MASTER)
        ProDtMaster.TableName = sTableName
        resultDs.Tables.Add(ProDtMaster.Copy)
        '[_kinsen_tettou_sekou]
        sTableName = String.Format("{0}_{1}" _
                                   , CurStDMConst._DM_KINSENSEKOU _
                                   , CurStDMConst._DT_KINSENSEKOU)
        ProDtTettou.TableName = sTableName
        resultDs.Tables.Add(ProDtTettou.Copy)
        Return resultDs
    End Function

    ''' <summary>
    ''' 更新,追加チェック用のデータを準備する
    ''' </summary>
    ''' <returns>登録用のデータセット</returns>
    ''' <remarks>
    ''' 【更新履歴】
    ''' </remarks>
    Private Function fncReadyDatasetForChangeAndAddCheck() As DataSet
        ' Holds the same two tables as the save set plus the span table under a "_Judan" suffix,
        ' so edits made only in the span grid are detected; it does not call subReadySavingData,
        ' so a change check never writes into the tower rows.
        Dim resultDs As New DataSet()
        Dim sTableName As String = String.Empty
        sTableName = String.Format("{0}_{1}" _
                                   , CurStDMConst._DM_KINSENSEKOU _
                                   , CurStDMConst._DT_KINSENSEKOU_MASTER)
        ProDtMaster.TableName = sTableName
        resultDs.Tables.Add(ProDtMaster.Copy)

        '[_kinsen_tettou_sekou]
        sTableName = String.Format("{0}_{1}" _
                                   , CurStDMConst._DM_KINSENSEKOU _
                                   , CurStDMConst._DT_KINSENSEKOU)
        ProDtTettou.TableName = sTableName
        resultDs.Tables.Add(ProDtTettou.Copy)

        sTableName = String.Format("{0}_{1}" _
                                   , CurStDMConst._DM_KINSENSEKOU _
                                   , CurStDMConst._DT_KINSENSEKOU & "_Judan")
        ProDtJudanjoken.TableName = sTableName
        resultDs.Tables.Add(ProDtJudanjoken.Copy)

        Return resultDs
    End Function

#End Region

#Region "印刷"
    ''' <summary>
    ''' Unsaved changes must be saved before printing: Yes saves silently through
    ''' fncSaveData(False), while No or a failed save abandons the print. In new mode the prompt
    ''' always appears because every row counts as added.
    ''' </summary>
    Private Sub ButtonEx2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonEx2.Click
        Try
            Call DataEndEdit(ProDtMaster)
            Call DataEndEdit(ProDtTettou)
            Call DataEndEdit(ProDtJudanjoken)

            Dim ds_Change As DataSet = fncReadyDatasetForChangeAndAddCheck()
            If fncCheckChangeOrAdd(ds_Change) = True Then                                      '更新していた場合

                Dim Result As DialogResult = MyMessage.MessageShowForEnum( _
                    MessageEnum.EnumMessage.C00209, New String() {vbCrLf})   '変更を保存してください
                If Result = DialogResult.Yes Then			                                        '選択の先は[ はい ]の場合
                    If fncSaveData(False) = False Then Exit Sub                                 '異常の場合、終了する
                Else
                    Exit Sub                                                                    '[ いいえ ]の場合
                End If
            End If

            Dim mainteReport As GrapeCity.ActiveReports.Document.SectionDocument = Nothing

            ' The report is built from the tower table, the line name currently typed, and the
            ' tower table's row count.
            Dim reportKinsenSekouMain As New RptKinsenSekouMain(ProDtTettou _
                                                              , GcTextBoxExLineName.Text _
                                                              , ProDtTettou.Rows.Count)
            Using reportKinsenSekouMain
                reportKinsenSekouMain.Run()
                ' The document is taken and named while the report object is still alive inside
                ' the Using block, then shown afterwards.
                mainteReport = reportKinsenSekouMain.Document
                mainteReport.Name = ProReportName

            End Using

            If mainteReport IsNot Nothing Then
                ' Shown modally over this form at the ProReportWidth by ProReportHeight size.
                Using repView As New ReportViewer(mainteReport)
                    repView.Size = New Size(ProReportWidth, ProReportHeight)
                    repView.ShowDialog(Me)
                End Using
            End If

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub
#End Region

#Region "閉じる"
    Private Sub ButtonEx3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonEx3.Click
        Try
            ' DataEndEdit runs on the three tables before Close, so the FormClosing change check
            ' compares the same state the save button would.
            Call DataEndEdit(ProDtMaster)
            Call DataEndEdit(ProDtTettou)
            Call DataEndEdit(ProDtJudanjoken)
            Me.Close()
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub
#End Region

#Region "参考図"
    ''' <summary>
    ''' At most one diagram window is kept; CellEnter updates its highlighted label for as long as
    ''' it is open and not disposed.
    ''' </summary>
    Private frm As DlgTettouJyoukenZu = Nothing
    Private Sub ButtonFunctionEx5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonFunctionEx5.Click
        Try
            ' The label name comes from the first selected cell of the tower grid: an L1–L7 or
            ' B1–B3 cell gives its matching lbl name and any other cell an empty string. Reading
            ' SelectedCells(0) requires a selected cell. If a live window already exists, nothing
            ' is opened or changed here.
            Dim pGrid As GcMultiRow = GcMultiRowEx1
            '表示する域を設定する(Lx)
            Dim keikanName As String = subImageKeikanName(pGrid)
            If frm Is Nothing OrElse frm.IsDisposed Then
                frm = New DlgTettouJyoukenZu(keikanName)
                frm.Owner = Me
                frm.Show()
            End If
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try

    End Sub
#End Region

#Region "鉄塔条件へ"
    ''' <summary>
    ''' 鉄塔条件へボタンイベント
    ''' </summary>
    ''' <param name="sender">イベント発行者</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub ButtonFunctionEx6_Click(sender As Object, e As EventArgs) Handles ButtonFunctionEx6.Click
        Try
            ' Returns to tower input without any validation; leaving the tower grid is what
            ' requires checks.
            Call subTettouConditionInput()
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub
#End Region

#Region "径間条件へ"
    ''' <summary>
    ''' 径間条件へボタンイベント
    ''' </summary>
    ''' <param name="sender">イベント発行者</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub ButtonFunctionEx7_Click(sender As Object, e As EventArgs) Handles ButtonFunctionEx7.Click
        Try
            'GcMultiRowの入力チェック
            Dim commonCheck As New Win.Forms.GsCheck.CommonInputCheck()
            ' Span mode opens only after the tower grid passes CommonInputCheck.CheckData and the
            ' angle/direction pairing check, so the span labels are built from tower rows that
            ' passed both.
            If commonCheck.CheckData(GcMultiRowEx1) = False Then Exit Sub
            If CheckTNBlankAndCurve() = False Then Exit Sub
            Call subJuudanConditionInput()
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try

    End Sub
#End Region

#Region "行挿入"
    Private Sub ButtonFunctionEx1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonFunctionEx1.Click
        Try
            Dim result As DialogResult = MyMessage.MessageShowForEnum( _
                MessageEnum.EnumMessage.C00204, Nothing)      '行を挿入しますか？

            ' The tower row is inserted before the span row, keeping span row k between tower rows
            ' k and k+1. Example: with tower row 2 current, a tower row is inserted at 2 and a
            ' span row at 1; the current cell then returns to index 2, which now holds the new
            ' tower row.
            If result = Windows.Forms.DialogResult.Yes Then					    '選択の先は[ はい ]の場合

                Dim currentIndex As Integer = 0
                currentIndex = GcMultiRowEx1.CurrentRow.Index
                Call RowInsert(GcMultiRowEx1)
                Call RowInsert(GcMultiRowEx2)                                   '同じElementだから
                GcMultiRowEx1.CurrentCell = GcMultiRowEx1.Rows(currentIndex).Cells(GcMultiRowEx1.FirstDisplayedCurrentOnCellName)

            End If

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try

    End Sub
#End Region

#Region "行追加"
    Private Sub ButtonFunctionEx2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonFunctionEx2.Click
        Try
            Dim result As DialogResult = MyMessage.MessageShowForEnum( _
                MessageEnum.EnumMessage.C00203, Nothing)         '行を追加しますか？

            ' The tower row must be appended before the span row, because the new span row's label
            ' reads the tower row after it.
            If result = Windows.Forms.DialogResult.Yes Then					    '選択の先は[ はい ]の場合
                Call RowAdd(GcMultiRowEx1)
                Call RowAdd(GcMultiRowEx2)                                       '同じElementだから
            End If

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub
#End Region

#Region "行削除"
    Private Sub ButtonFunctionEx3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonFunctionEx3.Click
        Try
            ' RowDelete asks for confirmation itself and also removes the linked span row.
            Call RowDelete(GcMultiRowEx1)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub
#End Region

#Region "編集取消"
    ''' <summary>
    ''' 編集取消ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender">イベント発行者</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks>
    ''' 【更新履歴】
    ''' </remarks>
    Private Sub ButtonFunctionEx4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonFunctionEx4.Click
        Try
            Call DataEndEdit(ProDtMaster)
            Call DataEndEdit(ProDtTettou)
            Call DataEndEdit(ProDtJudanjoken)
            Dim ds_Change As DataSet = fncReadyDatasetForChangeAndAddCheck()
            ' With changes present and a Yes answer, everything is reloaded from the database, the
            ' baseline reset and tower mode restored; a No keeps the edits. The span grid goes
            ' back to ViewMode.Default in either case, and with no changes only message I00006 is
            ' shown.
            If fncCheckChangeOrAdd(ds_Change) = True Then                                      '更新していた場合
                Dim Result As DialogResult = MyMessage.MessageShowForEnum( _
                    MessageEnum.EnumMessage.C00107, Nothing)          '編集を取消しますか？
                If Result = Windows.Forms.DialogResult.Yes Then			                        '選択の先は[ はい ]の場合
                    Call SetData()
                    Call subAllBindDataDefaultValue()
                    Call subTettouConditionInput()
                End If
                With GcMultiRowEx2
                    .ViewMode = ViewMode.Default
                End With
            Else
                Dim resultNoData As DialogResult = MyMessage.MessageShowForEnum( _
                    MessageEnum.EnumMessage.I00006, Nothing)
            End If

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub
#End Region

#Region "データテーブル-行状態を書き込む"

    ''' <summary>
    ''' データテーブル_行状態を書き込む
    ''' </summary>
    ''' <param name="pdt">データテーブル</param>
    ''' <param name="pstrExp">書き込む式にとる</param>
    ''' <remarks>
    ''' 【更新履歴】
    ''' </remarks>
    Private Sub subDtRowStateWriteLine(ByVal pdt As DataTable, ByVal pstrExp As String)
        Dim rowCount As Integer = 0
        Dim dr As DataRow
        For Each dr In pdt.Rows
            rowCount += 1
        Next
    End Sub
#End Region

#Region "データチェック"
    ''' <summary>
    ''' 更新,追加されているかチェック
    ''' </summary>
    ''' <param name="pDs">チェックするデータセット</param>
    ''' <returns>更新,追加されているか</returns>
    ''' <remarks>
    ''' 【更新履歴】
    ''' </remarks>
    Private Function fncCheckChangeOrAdd(ByVal pDs As DataSet) As Boolean
        ' Returns True as soon as any table in the set reports a difference, so table order only
        ' affects how early it stops.
        For Each dt As DataTable In pDs.Tables
            If fncCheckChangeOrAdd(dt) = True Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' 更新,追加されているかチェック
    ''' </summary>
    ''' <param name="pDt">チェックするデータセット</param>
    ''' <returns>更新,追加されているか</returns>
    ''' <remarks>
    ''' 【更新履歴】
    ''' </remarks>
    Private Function fncCheckChangeOrAdd(ByVal pDt As DataTable) As Boolean
        ' Added or Deleted rows count at once. A Modified row counts only when some column's
        ' original and current values differ by Equals, so a value edited and typed back (10 to 12
        ' to 10) is not a change, and DBNull equals DBNull. Unchanged rows are skipped.
        For Each dr As DataRow In pDt.Rows
            Select Case dr.RowState
                Case DataRowState.Added, DataRowState.Deleted
                    Return True
                Case DataRowState.Modified
                    For Each col As DataColumn In pDt.Columns
                        Dim _colType As Type = col.DataType
                        If dr(col, DataRowVersion.Original).Equals( _
                            dr(col, DataRowVersion.Current)) = False Then
                            Return True
                        End If
                    Next
            End Select
        Next
        Return False
    End Function
#End Region

#Region "最後に数値を保存する前に確認する"
    ''' <summary>
    ''' 最後に数値を保存する前に、確認する
    ''' </summary>
    ''' <remarks>
    ''' 【更新履歴】
    ''' </remarks>
    Private Sub subReadySavingData()
        ' keyNo renumbers surviving tower rows 0, 1, 2 in table order; list records span table
        ' indexes already used, so each span row is consumed at most once and in order.
        Dim keyNo As Integer = 0
        Dim rNo As Integer = 0
        Dim list As New List(Of Integer)
        For Each dr As DataRow In ProDtTettou.Rows
            ' Deleted tower rows stay in Rows until changes are accepted; they get no number and
            ' take no span row.
            If dr.RowState = DataRowState.Deleted Then Continue For
            ' The first surviving tower has no span before it, so its NotoNo is empty and its S
            ' and H are "0.0".
            If keyNo = 0 Then                                              '鉄塔No.0桁目
                dr("No") = keyNo
                dr("NotoNo") = ""
                dr("S") = "0.0"
                dr("H") = "0.0"
                keyNo += 1
            Else
                Dim i As Integer = 0
                Dim drTettou As DataRow
                Dim drJudanjoken As DataRow
                ' Takes the first span row that is neither deleted nor used yet. Example: towers
                ' A, B, C with span rows A～B and B～C give B span row 0 and C span row 1; deleted
                ' span rows are skipped like deleted tower rows, keeping the pairing aligned.
                For Each drJudanjoken In ProDtJudanjoken.Rows
                    If drJudanjoken.RowState <> DataRowState.Deleted AndAlso _
                        list.Contains(i) = False Then
                        rNo = i
                        list.Add(i)
                        Exit For
                    End If
                    i += 1
                Next
                drTettou = ProDtJudanjoken.Rows(rNo)
                With dr
                    .Item("NotoNo") = Convert.ToString(drTettou("NotoNo"))
                    ' Span and Height are stored as text with one decimal place, for example 12.34
                    ' becomes "12.3".
                    .Item("S") = CDec(drTettou("Span")).ToString("0.0")
                    .Item("H") = CDec(drTettou("Height")).ToString("0.0")
                    .Item("No") = keyNo
                End With
                keyNo += 1
            End If
        Next
        ' Only the master and tower tables are ended here, matching the two tables that go into
        ' the save set.
        DataEndEdit(ProDtMaster)
        DataEndEdit(ProDtTettou)
    End Sub
#End Region

#Region "入力データチェック"
    ''' <summary>
    ''' 入力したデータをチェックする
    ''' </summary>
    ''' <param name="pRow">行識別子</param>
    ''' <remarks>
    ''' 【更新履歴】
    ''' </remarks>
    Private Sub InputDataCheck_TettouNo(ByVal pRow As Row)
        ' Errors are thrown rather than returned, carrying the offending cell, so they reach the
        ' calling handler's Catch and stop the whole save.
        Dim targetGrid As GSMultiRow.GcMultiRowEx = DirectCast(pRow.GcMultiRow, GSMultiRow.GcMultiRowEx)
        Dim gct As GSMultiRow.InputMan.GcTextBoxCellEx = DirectCast( _
            pRow.Cells(MrKinsenSekouMainteBox1.GcTextBoxCellExTowerNo.Name), GSMultiRow.InputMan.GcTextBoxCellEx)
        With gct
            ' An empty tower number raises E01001 for the row being checked.
            If String.IsNullOrEmpty(Convert.ToString(gct.Value)) Then
                Throw New CustomException.InputErrorException(MessageEnum.EnumMessage.E01001 _
                              , New String() {"鉄塔番号"}, gct)                    '鉄塔番号 入力してください。
            End If
            Dim rowCurr As Row
            ' Each row is compared with every other row; Option Compare Binary makes the string
            ' comparison exact and case-sensitive, so "T1" and "t1" are accepted as different
            ' numbers.
            For Each rowCurr In targetGrid.Rows
                If rowCurr.Equals(pRow) Then Continue For
                If Convert.ToString(rowCurr.Cells(MrKinsenSekouMainteBox1.GcTextBoxCellExTowerNo.Name).Value) _
                    = Convert.ToString(gct.Value) Then
                    Throw New CustomException.InputErrorException(MessageEnum.EnumMessage.E01003 _
                          , New String() {"鉄塔番号"}, gct)                        '鉄塔番号 同じデータは既に存在するので、重複できません。
                End If
            Next
        End With
    End Sub


    Private Sub InputDataCheck_Span(ByVal pRow As Row)

    End Sub

    Private Function CheckTNBlankAndCurve() As Boolean
        ' Keeps direction and angle consistent: zero degrees with zero minutes requires direction
        ' 0, and any non-zero angle requires a non-zero direction. The first offending row gets
        ' the current cell and a message, and False is returned. CInt rounds, so 0.4 counts as 0,
        ' and an empty cell holding Nothing converts to 0.
        Dim rIndex As Integer = 1
        For Each row As Row In GcMultiRowEx1.Rows
            ' Example: 0 degrees 0 minutes with a non-zero direction fails here at the degree
            ' cell; 5 degrees 0 minutes with direction 0 fails in the branch below at the
            ' direction cell.
            If CInt(row.Cells(MrKinsenSekouMainteBox1.GcNumberCellHAngleDo.Name).Value) = 0 AndAlso _
                CInt(row.Cells(MrKinsenSekouMainteBox1.GcNumberCellHAngleFun.Name).Value) = 0 Then
                If CInt(row.Cells(MrKinsenSekouMainteBox1.GcComboBoxCellExLRType.Name).Value) <> 0 Then
                    GcMultiRowEx1.CurrentCell = DirectCast(row.Cells( _
                MrKinsenSekouMainteBox1.GcNumberCellHAngleDo.Name), GSMultiRow.InputMan.GcNumberCellEx)
                    Dim rowIndex As Integer = DirectCast(row.Cells( _
                    MrKinsenSekouMainteBox1.GcNumberCellHAngleDo.Name), GSMultiRow.InputMan.GcNumberCellEx).RowIndex
                    Dim cellIndex As Integer = DirectCast(row.Cells( _
                     MrKinsenSekouMainteBox1.GcNumberCellHAngleDo.Name), GSMultiRow.InputMan.GcNumberCellEx).CellIndex
                    ' Both CurrentCell and CurrentCellPosition are set to the degree cell, using
                    ' that cell's row and cell index.
                    GcMultiRowEx1.CurrentCellPosition = New CellPosition(rowIndex, cellIndex)
                    '右方向もしくは左方向を0以上にして入力してください
                    Dim result As DialogResult = MyMessage.MessageShowForEnum( _
                        MessageEnum.EnumMessage.E01001 _
                       , New String() {DirectCast(row.Cells( _
                     MrKinsenSekouMainteBox1.GcNumberCellHAngleDo.Name), GSMultiRow.InputMan.GcNumberCellEx).CellName})
                    result = DialogResult.OK
                    Return False
                End If
            ElseIf CInt(row.Cells(MrKinsenSekouMainteBox1.GcNumberCellHAngleDo.Name).Value) <> 0 OrElse _
                  CInt(row.Cells(MrKinsenSekouMainteBox1.GcNumberCellHAngleFun.Name).Value) <> 0 Then
                If CInt(row.Cells(MrKinsenSekouMainteBox1.GcComboBoxCellExLRType.Name).Value) = 0 Then
                    GcMultiRowEx1.CurrentCell = DirectCast(row.Cells( _
                    MrKinsenSekouMainteBox1.GcComboBoxCellExLRType.Name), GSMultiRow.InputMan.GcComboBoxCellEx)
                    ' Same placement as above, but on the direction cell, before message E01004 is
                    ' shown.
                    Dim rowIndex As Integer = row.Index
                    Dim cellIndex As Integer = DirectCast(row.Cells( _
                     MrKinsenSekouMainteBox1.GcComboBoxCellExLRType.Name), GSMultiRow.InputMan.GcComboBoxCellEx).CellIndex
                    GcMultiRowEx1.CurrentCellPosition = New CellPosition(rowIndex, cellIndex)
                    '左右方向を入力してください。
                    Dim result As DialogResult = MyMessage.MessageShowForEnum( _
                        MessageEnum.EnumMessage.E01004 _
                        , New String() {DirectCast(row.Cells( _
                     MrKinsenSekouMainteBox1.GcComboBoxCellExLRType.Name), GSMultiRow.InputMan.GcComboBoxCellEx).CellName})
                    result = DialogResult.OK
                    Return False
                End If
            End If
            rIndex += 1
        Next
        Return True
    End Function
    ''' <summary>
    ''' 入力データチェックを実行する
    ''' </summary>
    ''' <returns>正常か
    ''' False=異常
    ''' True=正常
    ''' </returns>
    ''' <remarks>
    ''' 【更新履歴】
    ''' </remarks>
    Private Function InputDataCheck() As Boolean
        ' Returns False only for a duplicate line name; an empty line name and every tower-number
        ' error are thrown as InputErrorException instead.
        Dim mView As DataView = Nothing
        Dim sFind As String = String.Empty
        Dim sFilter As String = String.Empty
        Dim dtmaster As DataTable = Nothing
        Dim sSql As String = String.Empty

        With GcTextBoxExLineName
            If String.IsNullOrEmpty(.Text) = True Then                                                                      '必須チェック
                Throw New CustomException.InputErrorException(MessageEnum.EnumMessage.E01001 _
                     , New String() {.ControlName}, GcTextBoxExLineName)    '線路名　必須入力です。
            End If
            sFind = String.Format("{0}_{1}", CurStDMConst._DM_KINSENSEKOU, CurStDMConst._DT_KINSENSEKOU_MASTER)
            Select Case True
                Case ProcMode = FormsEnum.FormMode.IsNew       '追加モード
                    ' Single quotes are doubled so the name is a valid RowFilter literal, e.g. A'B
                    ' becomes 'A''B'. In edit mode the record's own Key is excluded, so saving it
                    ' again under its own name is allowed.
                    sFilter = String.Format("LineName = '{0}'" _
                                , .Text.Replace("'", "''"))
                Case ProcMode = FormsEnum.FormMode.IsEdit       '更新モード
                    sFilter = String.Format("Key <> {0} AND LineName = '{1}'" _
                        , Convert.ToString(SelectRowView("Key")) _
                        , .Text.Replace("'", "''"))
            End Select

            '再取得
            sSql = ToolsBiz.GetSQL_DlgKinsenSekouTop(CurStDMConst, String.Empty)
            ' The master list is read again from the database on each check, so names saved after
            ' the dialog opened are also caught.
            dtmaster = ToolsBiz.GetTable(_Conn, String.Empty, sSql)
            mView = dtmaster.DefaultView
            mView.RowFilter = sFilter

            If mView.Count > 0 Then                                                                     '重複チェック
                Dim result As DialogResult = MyMessage.MessageShowForEnum( _
                     MessageEnum.EnumMessage.E01114 _
                     , New String() {"線路名", vbCrLf})                                                     '線路名 同じデータは既に存在するので、重複できません。
                If result = Windows.Forms.DialogResult.OK Then
                    .Focus()
                    Return False
                End If
            End If
        End With
        '=================================二覧グリをチェック=====================================Start
        Dim row As Row = Nothing
        ' Every tower row must have a non-empty number that no other row uses; the first failure
        ' throws.
        For Each row In GcMultiRowEx1.Rows
            Call InputDataCheck_TettouNo(row)
        Next

        Return True
    End Function
#End Region

#Region "径間長のリストのチェック"
    ''' <summary>
    ''' Every span row needs a non-zero length; Convert.ToDecimal turns Nothing into 0, so an empty
    ''' span cell also fails. The first failing row becomes current and False is returned.
    ''' CommonInputCheck.InputScopeCheck is then applied to the cell; any exception it throws is
    ''' shown and also stops the save.
    ''' </summary>
    Private Function fncCheckKeikan() As Boolean
        Dim commonCheck As Win.Forms.GsCheck.CommonInputCheck
        '必須チェック（径間長）
        For Each row As Row In GcMultiRowEx2.Rows
            Dim _spanngCell As GSMultiRow.InputMan.GcNumberCellEx = DirectCast( _
                 row.Cells(MrKinsenSekouMainteBoxKeikan1.GcNumberCellSpan.Name), GSMultiRow.InputMan.GcNumberCellEx)
            If Convert.ToDecimal(_spanngCell.Value) = 0 Then
                GcMultiRowEx2.CurrentCell = _spanngCell
                _spanngCell.GcMultiRow.CurrentCellPosition = New CellPosition(_spanngCell.RowIndex, _spanngCell.CellIndex) '2013_0124_01
                Dim result As DialogResult = MyMessage.MessageShowForEnum( _
                MessageEnum.EnumMessage.E01001 _
                , New String() {"径間長 " & _spanngCell.CellName})
                Return False
            End If

            Try

                commonCheck = New Win.Forms.GsCheck.CommonInputCheck()
                commonCheck.InputScopeCheck(_spanngCell)
            Catch ex As Exception
                MyMessage.MessageShow(ex)
                Return False
            End Try
        Next
        Return True
    End Function
#End Region

#Region "コントロールマッピング"
    ''' <summary>
    ''' コントロールマッピングを作成する
    ''' </summary>
    ''' <returns>コントロールマッピング</returns>
    ''' <remarks>
    ''' 【更新履歴】
    ''' </remarks>
    Private Function CreateMappingTettouJoken() As GalveTor.Collections.CollectionEx
        ' Keys are column names of the tower table (gaishi and TettouNo appear elsewhere in this
        ' class) and values are template cell names; SetData hands this map with the template to
        ' ToolsBiz.EditGridSettings for GcMultiRowEx1.
        Dim mapping As New GalveTor.Collections.CollectionEx()
        With mapping
            .Add("TettouNo", MrKinsenSekouMainteBox1.GcTextBoxCellExTowerNo.Name)                           '鉄塔番号
            .Add("curve", MrKinsenSekouMainteBox1.GcComboBoxCellExLRType.Name)                              '左右方向
            .Add("shita1", MrKinsenSekouMainteBox1.GcNumberCellHAngleDo.Name)
            .Add("shita2", MrKinsenSekouMainteBox1.GcNumberCellHAngleFun.Name)
            .Add("gaishi", MrKinsenSekouMainteBox1.GcComboBoxCellExGaishiType.Name)                         '懸垂/緊張懸垂
            .Add("I1", MrKinsenSekouMainteBox1.GcNumberCellI1.Name)                                         '１個目の接続部長
            .Add("I2", MrKinsenSekouMainteBox1.GcNumberCellI2.Name)                                         '２個目の接続部長
            .Add("L1", MrKinsenSekouMainteBox1.GcNumberCellL1.Name)
            .Add("L2", MrKinsenSekouMainteBox1.GcNumberCellL2.Name)
            .Add("L3", MrKinsenSekouMainteBox1.GcNumberCellL3.Name)
            .Add("L4", MrKinsenSekouMainteBox1.GcNumberCellL4.Name)
            .Add("L5", MrKinsenSekouMainteBox1.GcNumberCellL5.Name)
            .Add("L6", MrKinsenSekouMainteBox1.GcNumberCellL6.Name)
            .Add("L7", MrKinsenSekouMainteBox1.GcNumberCellL7.Name)
            .Add("B1", MrKinsenSekouMainteBox1.GcNumberCellB1.Name)
            .Add("B2", MrKinsenSekouMainteBox1.GcNumberCellB2.Name)
            .Add("B3", MrKinsenSekouMainteBox1.GcNumberCellB3.Name)
            .Add("e", MrKinsenSekouMainteBox1.GcNumberCellHenshin.Name)
        End With
        Return mapping
    End Function

    ''' <summary>
    ''' 縦断条件のコントロールマッピングを作成する
    ''' </summary>
    ''' <returns>コントロールマッピング</returns>
    ''' <remarks>
    ''' 【更新履歴】
    ''' </remarks>
    Private Function CreateMappingJuudanJoken() As GalveTor.Collections.CollectionEx
        ' Same kind of map for the span grid: the span label, span length and height columns to
        ' their template cells.
        Dim mapping As New GalveTor.Collections.CollectionEx()
        With mapping
            .Add("NoToNo", MrKinsenSekouMainteBoxKeikan1.GcTextBoxCellExKeikan.Name)                        '径間
            .Add("Span", MrKinsenSekouMainteBoxKeikan1.GcNumberCellSpan.Name)                               '径間長
            .Add("Height", MrKinsenSekouMainteBoxKeikan1.GcNumberCellHeight.Name)                           '高低差
        End With
        Return mapping
    End Function
#End Region

#Region "Gridに対する操作"
    ''' <summary>
    ''' 行を追加する
    ''' </summary>
    ''' <param name="pGrid">行を追加したいグリッド</param>
    ''' <remarks>
    ''' 【更新履歴】
    ''' </remarks>
    Private Sub RowAdd(ByVal pGrid As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx)
        ' The new row gets defaults and ControlCode and is appended, so the grid shows it last. A
        ' tower row has its I1/I2 cells styled from its gaishi value and receives the cursor; a
        ' span row is labelled from tower rows Index and Index+1, then the linked-row highlight is
        ' refreshed.
        If pGrid.DataSource IsNot Nothing Then
            Dim dr As DataRow
            Dim dv As DataView = DirectCast(pGrid.DataSource, DataView)
            dr = dv.Table.NewRow()
            DataRowDefaultValue(dr)
            dr("ControlCode") = ControlCode                              '2013_0804_01
            dv.Table.Rows.Add(dr)
            Dim tensionType As ToolsEnum.EnumTensionOrSuspenType
            If pGrid.Name = GcMultiRowEx1.Name Then
                tensionType = ToolsEnum.EnumTensionOrSuspenType.IsNone
                tensionType = CType( _
                    pGrid.Rows(pGrid.Rows.Count() - 1).Cells( _
                    MrKinsenSekouMainteBox1.GcComboBoxCellExGaishiType.Name).Value, ToolsEnum.EnumTensionOrSuspenType) '懸垂/緊張懸垂
                Call CellStyleSetting(pGrid.Rows(pGrid.Rows.Count() - 1), tensionType)
            Else
                Call CellStyleSettingJyudan(pGrid.Rows(pGrid.Rows.Count() - 1))
            End If
            Select Case True
                Case pGrid Is GcMultiRowEx1
                    pGrid.CurrentCell = pGrid.Rows(pGrid.Rows.Count() - 1).Cells(pGrid.FirstDisplayedCurrentOnCellName)
                Case pGrid Is GcMultiRowEx2
                    Call subTettouJoukenConditionRendo(GcMultiRowEx1.CurrentRow.Index)                      'Bug修正１８
            End Select

        End If
    End Sub
    ''' <summary>
    ''' 行を挿入する
    ''' </summary>
    ''' <param name="pGrid">行を挿入したいグリッド</param>
    ''' <remarks>
    ''' 【更新履歴】
    ''' </remarks>
    Private Sub RowInsert(ByVal pGrid As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx)
        ' The tower grid inserts at its current row; the span grid inserts at the current tower
        ' index minus one. Example: tower row 0 current gives -1, so the span row goes to table
        ' position 0.
        If pGrid.DataSource IsNot Nothing Then
            Dim dv As DataView = DirectCast(pGrid.DataSource, DataView)
            Dim dr As DataRow = dv.Table.NewRow()
            Dim currentIndex As Integer = 0
            If pGrid.Name = GcMultiRowEx1.Name Then
                currentIndex = pGrid.CurrentRow.Index
            Else
                currentIndex = GcMultiRowEx1.CurrentRow.Index - 1
            End If
            DataRowDefaultValue(dr)
            dr("ControlCode") = ControlCode                              '2013_0804_01
            If currentIndex = -1 Then
                dv.Table.Rows.InsertAt(dr, 0)
            ElseIf currentIndex < dv.Count Then
                ' A view position is turned into a table position through its bound row, because
                ' the table may still hold Deleted rows that the view hides, so the two indexes
                ' can differ.
                dv.Table.Rows.InsertAt(dr, dv.Table.Rows.IndexOf(dv(currentIndex).Row))
            Else
                ' When the index is past the end of the view, the row is appended instead.
                dv.Table.Rows.Add(dr)
            End If

            ' Only the inserted tower row needs restyling; on the span side every label after the
            ' insertion shifts, so all span rows are relabelled.
            If pGrid.Name = GcMultiRowEx1.Name Then
                Dim tensionType As ToolsEnum.EnumTensionOrSuspenType = ToolsEnum.EnumTensionOrSuspenType.IsNone
                tensionType = CType( _
                    pGrid.Rows(currentIndex).Cells( _
                    MrKinsenSekouMainteBox1.GcComboBoxCellExGaishiType.Name).Value, ToolsEnum.EnumTensionOrSuspenType) '懸垂/緊張懸垂
                Call CellStyleSetting(pGrid.Rows(currentIndex), tensionType)
            Else
                Call CellStyleSettingJyudan(pGrid, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' 行をコピーする
    ''' </summary>
    ''' <param name="pGrid">行をコピーしたいグリッド</param>
    ''' <remarks>
    ''' 【更新履歴】
    ''' </remarks>
    Private Sub RowCopy(ByVal pGrid As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx)
        If pGrid.DataSource IsNot Nothing Then
            Dim result As DialogResult = MyMessage.MessageShowForEnum( _
                MessageEnum.EnumMessage.C00206, Nothing)
            If result = Windows.Forms.DialogResult.Yes Then					'選択の先は[ はい ]の場合
                Dim dr As DataRow = DirectCast( _
                    (DirectCast(pGrid.CurrentRow.DataBoundItem, DataRowView)).Row, DataRow)
                Dim newDr As DataRow = dr.Table.Rows.Add(dr.ItemArray)
                newDr("TettouNo") = String.Empty
                newDr("NoToNo") = String.Empty
                If pGrid.Name = GcMultiRowEx1.Name Then
                    Call CellStyleSetting(pGrid)
                End If
                pGrid.CurrentCell = pGrid.Rows(pGrid.Rows.Count() - 1).Cells(pGrid.FirstDisplayedCurrentOnCellName)
                pGrid.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' 行を削除する
    ''' </summary>
    ''' <param name="pGrid">行を削除したいグリッド</param>
    ''' <param name="intDeleteIndex">行を削除したいグリッドのインデックス</param>
    ''' <remarks></remarks>
    Private Sub RowDelete(ByVal pGrid As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx, Optional intDeleteIndex As Integer = 0)
        ' For the tower grid, deletion is refused while two or fewer tower rows are shown, so this
        ' path always leaves at least two towers and one span row. After confirmation the current
        ' tower row is deleted and the span grid is handled by a recursive call.
        If Not pGrid.DataSource Is Nothing And pGrid.Rows.Count > 0 Then
            If pGrid.Name = GcMultiRowEx1.Name Then
                If Me.GcMultiRowEx1.Rows.Count() <= 2 Then
                    Dim result As DialogResult = MyMessage.MessageShowForEnum( _
                         MessageEnum.EnumMessage.E01201 _
                         , New String() {"鉄塔が２基", "削除"})                '鉄塔が２基です。最後のレコードは削除できません。
                    Exit Sub
                End If
                Dim result2 As DialogResult = MyMessage.MessageShowForEnum( _
               MessageEnum.EnumMessage.C00205, Nothing)
                If result2 = Windows.Forms.DialogResult.Yes Then				                    '選択の先は[ はい ]の場合
                    ' Example: towers A, B, C, D with C current (index 2) give i = 1, so span row
                    ' B～C goes and the relabelled rows read A～B and B～D. With A current, i = -1
                    ' and the span branch removes span row 0 instead.
                    Dim i As Integer = Me.GcMultiRowEx1.CurrentRow.Index - 1
                    Dim dr As DataRow = DirectCast( _
                        (DirectCast(pGrid.CurrentRow.DataBoundItem, DataRowView)).Row, DataRow)
                    ' Delete removes an Added row at once and marks any other row Deleted, which
                    ' fncCheckChangeOrAdd reports as a change and subReadySavingData skips.
                    dr.Delete()
                    Call CellStyleSetting(pGrid)
                    pGrid = GcMultiRowEx2
                    Call RowDelete(pGrid, i)
                End If
            Else
                ' Span branch: deletes the row passed by the tower branch, or the first span row
                ' when the index is negative.
                If Not pGrid.CurrentRow Is Nothing And intDeleteIndex >= 0 Then
                    Dim dr As DataRow = DirectCast( _
                        (DirectCast(pGrid.Rows(intDeleteIndex).DataBoundItem, DataRowView)).Row, DataRow)
                    dr.Delete()
                Else
                    Dim dr As DataRow = DirectCast( _
                    (DirectCast(pGrid.Rows(0).DataBoundItem, DataRowView)).Row, DataRow)
                    dr.Delete()
                End If
                ' All span labels are rebuilt from the tower numbers that remain.
                Call CellStyleSettingJyudan(pGrid, True)
                ' Tower row 0 has no span before it, so no span row stays current; otherwise the
                ' current tower row's span row is made current and highlighted.
                If GcMultiRowEx1.CurrentCell.RowIndex = 0 Then
                    GcMultiRowEx2.CurrentCell = Nothing
                Else
                    subTettouJoukenConditionRendo(GcMultiRowEx1.CurrentRow.Index)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' データを棄却する
    ''' </summary>
    ''' <param name="pGrid">棄却したいグリッド</param>
    ''' <remarks>
    ''' 【更新履歴】
    ''' </remarks>
    Private Sub RejectData(ByVal pGrid As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx)
        If pGrid.DataSource IsNot Nothing Then
            DirectCast(pGrid.DataSource, DataView).Table.RejectChanges()
        End If
    End Sub

#End Region

#Region "データを設定する"
    Private Sub SetData()
        Dim map As Collections.CollectionEx = CreateMappingTettouJoken()
        ' Both grids are set up from their templates and mapping maps before any data is bound.
        ToolsBiz.EditGridSettings(GcMultiRowEx1, map, Me.MrKinsenSekouMainteBox1)
        With GcMultiRowEx1
            .RowsDefaultCellStyle.BackColor = SelectionColorCurrentRow
        End With
        With GcMultiRowEx2
            .RowsDefaultCellStyle.BackColor = SelectionColorCurrentRow
        End With
        With GcMultiRowEx1
            .ViewMode = ViewMode.Default
            .DefaultCellStyle.SelectionBackColor = Constant.COLOR_GRID_SELECTION_CELL
        End With

        Dim mapJuudan As Collections.CollectionEx = CreateMappingJuudanJoken()
        ToolsBiz.EditGridSettings(GcMultiRowEx2, mapJuudan, Me.MrKinsenSekouMainteBoxKeikan1)
        With GcMultiRowEx2
            ' The span grid starts in Display view mode; Shown, save and cancel switch it back to
            ' Default.
            .ViewMode = ViewMode.Display
            .DefaultCellStyle.SelectionBackColor = Constant.COLOR_GRID_SELECTION_CELL
        End With

        ' _CurDataSet is refilled from the database before any of its tables are read below.
        Call ReSetData(Me._CurDataSet)
        Dim sFind As String = String.Empty
        Dim drMaser As DataRow
        sFind = String.Format("{0}_{1}", CurStDMConst._DM_KINSENSEKOU, CurStDMConst._DT_KINSENSEKOU_MASTER)
        ' The master is copied, so binding and editing it leave _CurDataSet's master table
        ' untouched.
        ProDtMaster = Me._CurDataSet.Tables(sFind).Copy
        Select Case True
            Case ProcMode = FormsEnum.FormMode.IsNew    '追加モード
                ' New mode with no stored master row creates one default row; edit mode with no
                ' master row throws E01112.
                If ProDtMaster.Rows.Count = 0 Then
                    drMaser = ProDtMaster.NewRow()
                    DataRowDefaultValue(drMaser)
                    drMaser("ControlCode") = ControlCode                              '2013_0804_01
                    ProDtMaster.Rows.Add(drMaser)
                End If
            Case Else
                If ProDtMaster.Rows.Count = 0 Then                                  'データがない場合
                    Throw New CustomException.MyException(MessageEnum.EnumMessage.E01112, New String() {"緊線施工", String.Empty})
                End If
        End Select

        SelectRowView = (New DataView(ProDtMaster))(0)

        ' Bindings are cleared before being added again so each reload binds the controls to the
        ' new master row view only.
        ControlMapping1.DataSource = SelectRowView                              'SelectRowView
        ControlMapping1.DataBindingsClear()
        ControlMapping1.DataBindingsAdd(True)

        '鉄塔
        Dim tName As String = String.Empty
        Dim dr As DataRow
        Dim i As Integer
        tName = String.Format("{0}_{1}", CurStDMConst._DM_KINSENSEKOU, CurStDMConst._DT_KINSENSEKOU)
        ' Span and Height decimal columns are added on every load; this works because ReSetData
        ' replaces this table with a fresh one each time.
        ProDtTettou = Me._CurDataSet.Tables(tName)
        ProDtTettou.Columns.Add("Span", GetType(Decimal))
        ProDtTettou.Columns.Add("Height", GetType(Decimal))
        '=================================================
        Select Case True
            Case ProcMode = FormsEnum.FormMode.IsNew
                ' New mode creates ProKisuu default tower rows, each with gaishi set to IsTension.
                For i = 0 To ProKisuu - 1
                    dr = ProDtTettou.NewRow()
                    DataRowDefaultValue(dr)
                    dr("ControlCode") = ControlCode                              '2013_0804_01
                    dr("gaishi") = ToolsEnum.EnumTensionOrSuspenType.IsTension
                    ProDtTettou.Rows.Add(dr)
                Next
            Case ProcMode = FormsEnum.FormMode.IsEdit
                ' Edit mode with stored rows: the first tower's Span and Height are 0 and every
                ' later tower's are converted from its S and H text, reversing what
                ' subReadySavingData writes.
                If ProDtTettou.Rows.Count = 0 Then
                    dr = ProDtTettou.NewRow()
                    DataRowDefaultValue(dr)
                    dr("ControlCode") = ControlCode                              '2013_0804_01
                    ProDtTettou.Rows.Add(dr)
                Else
                    Dim j As Integer = 0
                    For Each dr In ProDtTettou.Rows
                        If j = 0 Then
                            dr("Span") = 0D
                            dr("Height") = 0D
                        Else
                            dr("Span") = ConvertSn.ToDecimalEx(dr("S"))
                            dr("Height") = ConvertSn.ToDecimalEx(dr("H"))
                        End If
                        j += 1
                    Next
                End If
        End Select
        ' Copying and deleting row 0 makes span row k the gap between towers k and k+1, carrying
        ' tower k+1's Span and Height. Example: towers A, B, C give span rows with B's and C's
        ' values, labelled A～B and B～C. Rows(0) requires at least one tower row.
        ProDtJudanjoken = ProDtTettou.Copy()
        ProDtJudanjoken.Rows(0).Delete()
        If ProDtTettou IsNot Nothing Then
            GcMultiRowEx2.DataSource = ProDtJudanjoken.DefaultView
            GcMultiRowEx1.DataSource = ProDtTettou.DefaultView
        End If
        ' Every load starts in tower input mode.
        PrivateInputMode = EnumInputMode.TettouJouken
    End Sub


    Private Sub ReSetData(ByVal pRedistryDataSet As DataSet)
        '関連しているデータを取得する
        Dim rowCount As Integer
        Dim sqlMap As Collections.CollectionEx
        Dim _mapDT As Collections.CollectionEx
        ' The query is built from SelectRowView as it stands before SetData replaces it, and the
        ' results are stored into the data set passed in.
        sqlMap = ToolsBiz.GetSQL_DlgKinsenSekou(CurStDMConst, SelectRowView)           '再度TBの再取得です。
        _mapDT = ToolsBiz.GetTables(_Conn, sqlMap)
        '取得したデータをベースデータに格納する
        RedistryDataTableForDataSet(_mapDT, pRedistryDataSet)
        '=====================================================20140321
        Dim dttettou As DataTable = pRedistryDataSet.Tables(CType(sqlMap.Keys, List(Of Object))(1).ToString).Clone()
        Dim dcTeetou As DataColumn
        ' Only shita1 and shita2 become Decimal; the type is changed on the empty clone because a
        ' column's DataType cannot be changed once its table holds data.
        For Each dcTeetou In dttettou.Columns
            Dim _fncCheck As Boolean = True
            If (_fncCheck = (dcTeetou.ColumnName = "shita1" _
                    Or dcTeetou.ColumnName = "shita2")) Then
                dcTeetou.DataType = GetType(Decimal)
            End If
        Next
        Dim kiMaxValue As Integer = 0
        rowCount = 0
        ' Each stored row is copied column by column into the clone, which converts shita1 and
        ' shita2 to Decimal on assignment.
        For Each _drSet As DataRow In pRedistryDataSet.Tables(CType(sqlMap.Keys, List(Of Object))(1).ToString).Rows

            Dim drCareteDt As DataRow = dttettou.NewRow
            For Each col As DataColumn In pRedistryDataSet.Tables(CType(sqlMap.Keys, List(Of Object))(1).ToString).Columns
                drCareteDt.Item(col.ColumnName) = _drSet.Item(col)
            Next
            dttettou.Rows.Add(drCareteDt)
        Next
        ' The retyped table replaces the original under the same name, and AcceptChanges leaves
        ' every loaded row Unchanged.
        pRedistryDataSet.Tables.Remove(CType(sqlMap.Keys, List(Of Object))(1).ToString)
        pRedistryDataSet.Tables.Add(dttettou)
        '=====================================================20140321
        pRedistryDataSet.AcceptChanges()
    End Sub

    ''' <summary>
    ''' 全てのバインドデータ-ACCEPT変更
    ''' </summary>
    ''' <history>
    ''' </history>
    Private Sub subAllBindDataAcceptchanges()
        ProDtMaster.AcceptChanges()
        ProDtTettou.AcceptChanges()
        ProDtJudanjoken.AcceptChanges()
    End Sub

    ''' <summary>
    ''' 全てのバインドデータ-デファルトを提示する
    ''' </summary>
    ''' <history>
    ''' </history>
    Private Sub subAllBindDataDefaultValue()
        ' Both modes accept all changes first, which also drops the span table's deleted first row
        ' for good. New mode then calls SetAdded on every row, which requires Unchanged rows, so
        ' the change check always reports changes and the save treats all rows as new; edit mode
        ' leaves later edits to show up as Added, Modified or Deleted.
        Select Case ProcMode
            Case FormsEnum.FormMode.IsNew
                Call subAllBindDataAcceptchanges()
                Dim drMaster As DataRow
                For Each drMaster In ProDtMaster.Rows          'テーブル行
                    drMaster.SetAdded()
                Next
                Dim drTetto As DataRow
                For Each drTetto In ProDtTettou.Rows          'テーブル行
                    drTetto.SetAdded()
                Next
                Dim drJudanJouken As DataRow
                For Each drJudanJouken In ProDtJudanjoken.Rows          'テーブル行
                    drJudanJouken.SetAdded()
                Next
                Exit Select
            Case FormsEnum.FormMode.IsEdit      '更新処理
                Call subAllBindDataAcceptchanges()
                Exit Select
        End Select
    End Sub
#End Region

#Region "コンボボックスを初期化する"
    Private Sub ComboInitialize(ByVal pCell As GSMultiRow.InputMan.GcComboBoxCellEx _
        , ByVal pEnumType As Type _
        , ByVal pAttributeDisplayFlg As Boolean _
        , ByVal pCodeDisplayFlg As Boolean)
        ' One row per enum value, skipping -1: Kb is the numeric value, Name is the first
        ' EnumStringAttribute string when pAttributeDisplayFlg is set and the attribute exists,
        ' otherwise the member name, and KbName is "Kb：Name" with a full-width colon when
        ' pCodeDisplayFlg is set. Example: value 3 named X gives "3：X". Both calls here pass True,
        ' False.
        Dim mTable As DataTable = New DataTable()
        mTable.Columns.Add("Kb", GetType(Integer))
        mTable.Columns.Add("Name", GetType(String))
        mTable.Columns.Add("KbName", GetType(String))
        Dim elements As Array = System.Enum.GetValues(pEnumType)
        Dim strs() As String
        Dim val As Object
        For Each val In elements               '列挙体の要素数の取得
            strs = GsAttribute.EnumStringAttribute.GetValues(CType(val, System.Enum))
            Dim dr As DataRow = mTable.NewRow()
            If CInt(val) <> -1 Then
                '区分
                dr("Kb") = CInt(val)
                '名称
                If pAttributeDisplayFlg = True AndAlso strs IsNot Nothing Then
                    dr("Name") = strs(0)
                Else
                    dr("Name") = System.Enum.GetName(val.GetType(), val)
                End If
                '区分名
                If pCodeDisplayFlg = True Then
                    dr("KbName") = String.Format("{0}：{1}", dr("Kb"), dr("Name"))
                Else
                    dr("KbName") = dr("Name")
                End If
                ' Enum.GetValues returns an aliased value once per member, so only the first row
                ' per Kb is kept.
                If mTable.Select(String.Format("Kb = {0}", CInt(val))).Length = 0 Then
                    mTable.Rows.Add(dr)
                End If
            End If
        Next
        mTable.AcceptChanges()
        Call CommonComboCellSettings(pCell, 0, 2, mTable.DefaultView)
        pCell.Style.SelectionBackColor = Constant.COLOR_GRID_SELECTION_CELL                                 'よく見えます
        pCell.Style.SelectionForeColor = Constant.COLOR_GRID_SELECTION_FOR
    End Sub
#End Region

#Region "Enterキーイベント"
    ''' <summary>
    ''' Enterキーを無効にする
    ''' </summary>
    ''' <param name="msg">ウインドウメッセージ</param>
    ''' <param name="keyData">キーコード</param>
    ''' <returns>処理済みならTrue</returns>
    ''' <remarks>
    ''' 【更新履歴】
    ''' [2020年度対応][SystemTask][Task][#001877]Enter | Tabが利用できるように対応　
    ''' </remarks>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, _
        ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Enter on anything but a button-type control moves focus to the next tab stop, wrapping
        ' at the end; on buttons Enter is left to the base class. Shift+Enter always moves to the
        ' previous tab stop, and every other key goes to the base class.
        If (TypeOf Me.ActiveControl Is Win.Forms.ObtaTra.ButtonEx Or _
            TypeOf Me.ActiveControl Is Win.Forms.ObtaTra.ButtonFunctionEx Or _
            TypeOf Me.ActiveControl Is Button) = False Then
            If keyData = System.Windows.Forms.Keys.Enter Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                Return True
            End If
        End If
        If keyData = (Keys.Shift Or Keys.Enter) Then
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
#End Region

#Region "Grid内容をセット"

#Region "セルスタイル設定"
    ''' <summary>
    ''' 懸垂/緊張懸垂によってセルのスタイルを設定する
    ''' </summary>
    ''' <param name="pGrid">セルスタイルを設定したいグリッド</param>
    ''' <remarks>
    ''' 【更新履歴】
    ''' </remarks>
    Private Sub CellStyleSetting(ByVal pGrid As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx)
        ' CType turns an empty gaishi value (Nothing) into enum value 0, which is then treated as
        ' not suspension.
        Dim tensionOrSuspenType As ToolsEnum.EnumTensionOrSuspenType
        For Each row As Row In pGrid.Rows
            tensionOrSuspenType = ToolsEnum.EnumTensionOrSuspenType.IsNone
            tensionOrSuspenType = CType( _
                row.Cells(MrKinsenSekouMainteBox1.GcComboBoxCellExGaishiType.Name).Value, ToolsEnum.EnumTensionOrSuspenType) '懸垂/緊張懸垂
            Call CellStyleSetting(row, tensionOrSuspenType)
        Next
    End Sub

    ''' <summary>
    ''' 懸垂/緊張懸垂によってセルのスタイルを設定する
    ''' </summary>
    ''' <param name="pRow">行識別子</param>
    ''' <param name="pTenOrSus">懸垂/緊張懸垂</param>
    ''' <remarks>
    ''' 【更新履歴】
    ''' </remarks>
    Private Sub CellStyleSetting(ByVal pRow As Row, ByVal pTenOrSus As ToolsEnum.EnumTensionOrSuspenType)
        ' Only the I1 and I2 cells are touched. A suspension row makes them read-only and forces a
        ' non-zero value to 0 (I1 = 150 becomes 0); any other type makes them editable again
        ' without bringing the old value back.
        For Each cellCurrent As Cell In pRow.Cells
            Select Case cellCurrent.Name
                Case MrKinsenSekouMainteBox1.GcNumberCellI1.Name, MrKinsenSekouMainteBox1.GcNumberCellI2.Name       '接続部長
                    If pTenOrSus = ToolsEnum.EnumTensionOrSuspenType.IsSuspen Then                  '懸垂の場合
                        Call CellStyleSetting(cellCurrent, True, Nothing)
                        If Convert.ToDecimal(cellCurrent.Value) <> 0 Then
                            cellCurrent.Value = 0
                        End If
                    Else
                        Call CellStyleSetting(cellCurrent, False, Nothing)
                    End If

            End Select
        Next
    End Sub

    ''' <summary>
    ''' セル、セルスタイルを設定する
    ''' </summary>
    ''' <param name="pCell">対象のセル</param>
    ''' <param name="pReadOnlyFlg">読み取り専用フラグ</param>
    ''' <param name="pCellStyle">設定するスタイル</param>
    ''' <remarks>
    ''' 【更新履歴】
    ''' </remarks>
    Private Sub CellStyleSetting(ByVal pCell As Cell, ByVal pReadOnlyFlg As Boolean, ByRef pCellStyle As CellStyle)
        ' With a style given, only its background is copied; without one, the background follows
        ' the read-only flag. ReadOnly is set in both cases.
        Select Case True
            Case pCellStyle IsNot Nothing
                pCell.Style.BackColor = pCellStyle.BackColor
                pCell.ReadOnly = pReadOnlyFlg
            Case Else
                '背景色とReadOnlyの設定
                If pReadOnlyFlg = False Then                                         'false編集可能Color
                    pCell.Style.BackColor = Constant.COLOR_GRID_EDIT_CELL
                ElseIf pReadOnlyFlg = True Then                                      'true読み取り専用Color
                    pCell.Style.BackColor = Constant.COLOR_GRID_READONLY_CELL
                End If
                pCell.ReadOnly = pReadOnlyFlg
        End Select
        Select Case True
            Case TypeOf pCell Is InputMan.GcNumberCell
        End Select
    End Sub

    ''' <summary>
    ''' 径間長を設定する
    ''' </summary>
    ''' <param name="pGrid">径間長を設定したいグリッド</param>
    ''' <param name="pFlgFromto">from~toの場合（前提：第二グリッドはfrom~toのデータだけ）
    ''' True=設定する
    ''' False=設定しない
    ''' </param>
    ''' <remarks>
    ''' 【更新履歴】
    ''' </remarks>
    Private Sub CellStyleSettingJyudan(ByVal pGrid As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx _
        , ByVal pFlgFromto As Boolean)
        ' Every span row is relabelled when pFlgFromto is True and locked in all cases.
        For Each row As Row In pGrid.Rows
            CellStyleSettingJyudan(row, pFlgFromto)
        Next
    End Sub

    ''' <summary>
    ''' 径間長を設定する
    ''' </summary>
    ''' <param name="pRow">行識別子</param>
    ''' <remarks>
    ''' 【更新履歴】
    ''' </remarks>
    Private Sub CellStyleSettingJyudan(ByVal pRow As Row)
        ' The label joins the tower numbers of the tower row at the same index and the next one,
        ' so numbers 12 and 13 give "12～13"; the tower grid must already hold row pRow.Index + 1.
        ' All cells are then locked with the read-only colour until fncGridEnabledSetting reopens
        ' them for span mode.
        Dim cel As Cell
        Dim strVal As String
        Dim strFrom As String = String.Empty
        strFrom = Convert.ToString(GcMultiRowEx1.Rows(pRow.Index).Cells(MrKinsenSekouMainteBox1.GcTextBoxCellExTowerNo.Name).Value)
        Dim strTo As String = String.Empty
        strTo = Convert.ToString(GcMultiRowEx1.Rows(pRow.Index + 1).Cells(MrKinsenSekouMainteBox1.GcTextBoxCellExTowerNo.Name).Value)

        strVal = String.Format("{0}～{1}", strFrom, strTo)
        cel = DirectCast(pRow.Cells(MrKinsenSekouMainteBoxKeikan1.GcTextBoxCellExKeikan.Name), Cell)
        cel.Value = strVal
        For Each cellCurrent As Cell In pRow.Cells
            cellCurrent.ReadOnly = True
            cellCurrent.Style.BackColor = Constant.COLOR_GRID_READONLY_CELL
        Next
    End Sub

    ''' <summary>
    ''' 径間長を設定する
    ''' </summary>
    ''' <param name="pRow">行識別子</param>
    ''' <param name="pFlgFromto">from~toの場合（前提：第二グリッドはfrom~toのデータだけ）
    ''' True=設定する
    ''' False=設定しない
    ''' </param>
    ''' <remarks>
    ''' 【更新履歴】
    ''' </remarks>
    Private Sub CellStyleSettingJyudan(ByVal pRow As Row _
, ByVal pFlgFromto As Boolean)
        ' Same labelling as the single-row overload, but only when pFlgFromto is True; the cells
        ' are locked either way.
        If pFlgFromto = True Then
            Dim cel As Cell
            Dim strVal As String
            Dim strFrom As String = String.Empty
            strFrom = Convert.ToString(GcMultiRowEx1.Rows(pRow.Index).Cells( _
                MrKinsenSekouMainteBox1.GcTextBoxCellExTowerNo.Name).Value)
            Dim strTo As String = String.Empty
            strTo = Convert.ToString(GcMultiRowEx1.Rows(pRow.Index + 1).Cells( _
                MrKinsenSekouMainteBox1.GcTextBoxCellExTowerNo.Name).Value)

            strVal = String.Format("{0}～{1}", strFrom, strTo)
            cel = DirectCast(pRow.Cells( _
                MrKinsenSekouMainteBoxKeikan1.GcTextBoxCellExKeikan.Name), Cell)
            cel.Value = strVal
        End If
        For Each cellCurrent As Cell In pRow.Cells
            cellCurrent.ReadOnly = True
            cellCurrent.Style.BackColor = Constant.COLOR_GRID_READONLY_CELL
        Next
    End Sub
#End Region

#Region "取得データをセットする"
    ''' <summary>
    ''' L5のデータをセットする
    ''' </summary>
    ''' <param name="pRow">行識別子</param>
    ''' <remarks>
    ''' 【更新履歴】
    ''' </remarks>
    Private Sub SetL5Value(ByVal pRow As Row)
        Dim valueL5 As Decimal = 0
        For Each cp As Cell In pRow.Cells
            Select Case cp.Name
                Case MrKinsenSekouMainteBox1.GcNumberCellL1.Name, MrKinsenSekouMainteBox1.GcNumberCellL2.Name, MrKinsenSekouMainteBox1.GcNumberCellL3.Name, MrKinsenSekouMainteBox1.GcNumberCellL7.Name
                    valueL5 += ConvertSn.ToDecimalEx(cp.EditedFormattedValue)
                Case MrKinsenSekouMainteBox1.GcNumberCellL6.Name
                    valueL5 -= ConvertSn.ToDecimalEx(cp.EditedFormattedValue)
                Case Else

            End Select
        Next
        pRow.Cells(MrKinsenSekouMainteBox1.GcNumberCellL5.Name).Value = valueL5
    End Sub
    ''' <summary>
    ''' L5のデータをセットする-再計算をする
    ''' </summary>
    ''' <param name="pRow">行識別子</param>
    ''' <remarks>
    ''' 【更新履歴】
    ''' </remarks>
    ''' <history>
    ''' </history>
    Private Sub SetL5ValueReMake(ByVal pRow As Row)
        ' L5 = L1 - L6 + L2 + L3 + L7 from the displayed values, e.g. L1 10, L2 2, L3 3, L7 1 and
        ' L6 4 give 12. CellValueChanged calls this whenever one of those five cells changes, and
        ' L5 itself stays read-only.
        Dim valueL5 As Decimal = 0
        valueL5 = Convert.ToDecimal(pRow.Cells(MrKinsenSekouMainteBox1.GcNumberCellL1.Name).FormattedValue) - _
            Convert.ToDecimal(pRow.Cells(MrKinsenSekouMainteBox1.GcNumberCellL6.Name).FormattedValue) + _
            Convert.ToDecimal(pRow.Cells(MrKinsenSekouMainteBox1.GcNumberCellL2.Name).FormattedValue) + _
            Convert.ToDecimal(pRow.Cells(MrKinsenSekouMainteBox1.GcNumberCellL3.Name).FormattedValue) + _
            Convert.ToDecimal(pRow.Cells(MrKinsenSekouMainteBox1.GcNumberCellL7.Name).FormattedValue)
        pRow.Cells(MrKinsenSekouMainteBox1.GcNumberCellL5.Name).Value = valueL5
    End Sub
    Private Sub SetNoToNoString(ByVal pGrid As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx)
        For Each row As Row In pGrid.Rows
            Call SetNoToNoString(row)
        Next
    End Sub


    ''' <summary>
    ''' NoとNoの内容を設定する
    ''' </summary>
    ''' <param name="pRow">行識別子</param>
    ''' <remarks>
    ''' 【更新履歴】
    ''' </remarks>
    Private Sub SetNoToNoString(ByVal pRow As Row)
        Dim targetGrid As GSMultiRow.GcMultiRowEx = Nothing
        Dim gct As Cell = Nothing
        Dim strFrom As String = String.Empty
        Dim strTo As String = String.Empty
        Dim strNotoNo As String = String.Empty
        If pRow.Index > 0 Then
            targetGrid = DirectCast(pRow.GcMultiRow, GSMultiRow.GcMultiRowEx)
            gct = targetGrid.Rows(pRow.Index - 1).Cells(MrKinsenSekouMainteBox1.GcTextBoxCellExTowerNo.Name)
            strFrom = Convert.ToString(gct.Value)
        End If
        strTo = Convert.ToString(pRow.Cells( _
                MrKinsenSekouMainteBox1.GcTextBoxCellExTowerNo.Name).EditedFormattedValue)
        strNotoNo = String.Format("{0}～{1}", strFrom, strTo)
    End Sub
#End Region

#End Region

#Region "Grid Event"

#Region "Grid等DataError"
    Private Sub GcMultiRowEx1_DataError(sender As Object, e As DataErrorEventArgs) Handles GcMultiRowEx1.DataError
        Try
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

#End Region

#Region "セルイベント"

#Region "セルスタイル設定"

    ''' <summary>
    ''' Restyles I1/I2 as soon as the gaishi choice changes, before the edit is committed: while the
    ''' combo editor is open its SelectedValue is used, because the cell Value still holds the
    ''' earlier choice.
    ''' </summary>
    Private Sub GcMultiRowEx1_CellEditedFormattedValueChanged(ByVal sender As Object, ByVal e As CellEditedFormattedValueChangedEventArgs) Handles GcMultiRowEx1.CellEditedFormattedValueChanged
        Dim grid As GSMultiRow.GcMultiRowEx = DirectCast(sender, GSMultiRow.GcMultiRowEx)
        Dim cel As Cell
        Select Case e.Scope
            Case CellScope.Row
                cel = DirectCast(grid.Rows(e.RowIndex).Cells(e.CellIndex), Cell)
                Select Case cel.Name
                    Case MrKinsenSekouMainteBox1.GcComboBoxCellExGaishiType.Name
                        Dim tensionType As ToolsEnum.EnumTensionOrSuspenType = CType(cel.Value, ToolsEnum.EnumTensionOrSuspenType)
                        If grid.EditingControl IsNot Nothing Then

                            With CType(grid.EditingControl, InputMan.GcComboBoxEditingControl)
                                tensionType = CType(.SelectedValue, ToolsEnum.EnumTensionOrSuspenType)
                            End With
                        End If
                        Call CellStyleSetting(grid.Rows(e.RowIndex), tensionType)
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' セルフォーカス取得前処理
    ''' </summary>
    ''' <param name="sender">イベント発行者</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub GcMultiRowEx1_CellEnter( _
ByVal sender As Object, ByVal e As CellEventArgs) _
Handles GcMultiRowEx1.CellEnter
        Try
            Dim grid As GSMultiRow.GcMultiRowEx = DirectCast(sender, GSMultiRow.GcMultiRowEx)
            Select Case e.Scope
                Case CellScope.Row
                    ' Combo cells start editing on entry with BeginEdit(False), which does not
                    ' select the text; with the diagram open, entering an L or B cell highlights
                    ' its label and any other cell passes an empty name.
                    Dim cel As Cell = DirectCast(grid.Rows(e.RowIndex).Cells(e.CellIndex), Cell)
                    If TypeOf (cel) Is InputMan.GcComboBoxCell Then
                        grid.BeginEdit(False)
                    End If
                    If frm IsNot Nothing AndAlso frm.IsDisposed = False Then
                        Dim keikanName As String = subImageKeikanName(e.CellName)
                        frm.subFlashChange(keikanName)
                    End If
            End Select
            If Me.PrivateInputMode = EnumInputMode.TettouJouken And grid.CurrentCell.Style.SelectionBackColor <> Constant.COLOR_GRID_SELECTION_CELL Then

            End If
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try

    End Sub

    ''' <summary>
    ''' セルフォーカス喪失時処理
    ''' </summary>
    ''' <param name="sender">イベント発行者</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub GcMultiRowEx1_CellLeave( _
ByVal sender As Object, ByVal e As CellEventArgs) _
Handles GcMultiRowEx1.CellLeave
        Try
            Dim grid As GSMultiRow.GcMultiRowEx = DirectCast(sender, GSMultiRow.GcMultiRowEx)
            ' The footer message cell is cleared every time a tower cell is left.
            grid.ColumnFooters(0).Cells(MrKinsenSekouMainteBox1.LabelCellMessage.Name).Value = String.Empty
            If Me.PrivateInputMode = EnumInputMode.TettouJouken And grid.CurrentCell.Style.SelectionBackColor <> Color.Empty Then

            End If
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub
#End Region

    Private Sub GcMultiRowEx1_RowEnter( _
       ByVal sender As Object, ByVal e As CellEventArgs) _
            Handles GcMultiRowEx1.RowEnter
        Try
            ' Each new current tower row selects and highlights its linked span row.
            Call subTettouJoukenConditionRendo(e.RowIndex)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 鉄塔条件グリッドと径間条件のRendo
    ''' </summary>
    ''' <param name="intTettouGridIndex">INDEX</param>
    ''' <remarks></remarks>
    Private Sub subTettouJoukenConditionRendo(ByVal intTettouGridIndex As Integer)
        ' Tower mode only: tower row k links to span row k - 1 and tower row 0 to none; if that
        ' span row does not exist, the span grid's current cell is left as it was. The old
        ' highlight is then undone, the new current rows painted and remembered in gridRow1 and
        ' gridRow2.
        If Me.PrivateInputMode = EnumInputMode.TettouJouken Then
            If GcMultiRowEx2.Rows.Count > 0 Then
                Dim gridIndex As Integer = 0
                If intTettouGridIndex = 0 Then
                    GcMultiRowEx2.CurrentCell = Nothing
                Else
                    gridIndex = intTettouGridIndex - 1
                    If GcMultiRowEx2.Rows.Count - 1 >= gridIndex Then                'Bug修正１５
                        GcMultiRowEx2.CurrentCell = GcMultiRowEx2.Rows(gridIndex).Cells(MrKinsenSekouMainteBoxKeikan1.GcNumberCellSpan.Name)
                    End If
                End If
            End If
            Call subDefaultColorCellBackColorAndSelectionBackColor(GcMultiRowEx1, gridRow1, gridRow2)
            Call subCurrentRowAndRendouRowSelectionBackColorChanged()
            gridRow1 = GcMultiRowEx1.CurrentRow
            gridRow2 = GcMultiRowEx2.CurrentRow
        End If

    End Sub

    ''' <summary>
    ''' セル値変更完了時処理
    ''' </summary>
    ''' <param name="sender">イベント発行者</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub GcMultiRowEx1_CellValueChanged( _
ByVal sender As Object, ByVal e As CellEventArgs) _
Handles GcMultiRowEx1.CellValueChanged
        Try
            Dim targetGrid As GSMultiRow.GcMultiRowEx = GcMultiRowEx2
            Dim targetCell As Cell
            ' A tower-number change relabels every span row; a gaishi change treats every value
            ' other than IsSuspen, including 0, as tension; a change to L1, L2, L3, L6 or L7
            ' recomputes L5.
            Select Case e.CellName
                Case MrKinsenSekouMainteBox1.GcTextBoxCellExTowerNo.Name
                    Call CellStyleSettingJyudan(targetGrid, True)
                    Call subCurrentRowAndRendouRowSelectionBackColorChanged()
                Case MrKinsenSekouMainteBox1.GcComboBoxCellExGaishiType.Name
                    targetCell = DirectCast( _
                         DirectCast(sender, GSMultiRow.GcMultiRowEx).Rows(e.RowIndex).Cells( _
                         MrKinsenSekouMainteBox1.GcComboBoxCellExGaishiType.Name), Cell)
                    Dim targetRow As Row = DirectCast(sender, GSMultiRow.GcMultiRowEx).Rows(e.RowIndex)
                    If DirectCast(targetCell.Value, ToolsEnum.EnumTensionOrSuspenType) = ToolsEnum.EnumTensionOrSuspenType.IsSuspen Then '懸垂の場合
                        Call CellStyleSetting(targetRow, ToolsEnum.EnumTensionOrSuspenType.IsSuspen)
                    Else
                        Call CellStyleSetting(targetRow, ToolsEnum.EnumTensionOrSuspenType.IsTension)
                    End If
                Case MrKinsenSekouMainteBox1.GcNumberCellL1.Name, MrKinsenSekouMainteBox1.GcNumberCellL2.Name, MrKinsenSekouMainteBox1.GcNumberCellL3.Name, MrKinsenSekouMainteBox1.GcNumberCellL7.Name, MrKinsenSekouMainteBox1.GcNumberCellL6.Name
                    Call SetL5ValueReMake(Me.GcMultiRowEx1.Rows(e.RowIndex))
            End Select

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub


    ''' <summary>
    ''' セルフォーカス取得前処理
    ''' </summary>
    ''' <param name="sender">イベント発行者</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub GcMultiRowEx2_RowEnter( _
ByVal sender As Object, ByVal e As CellEventArgs) _
Handles GcMultiRowEx2.RowEnter
        Try


            ' Span mode only: span row k makes tower row k+1 current on its tower-number cell, and
            ' the tower grid's RowEnter then does nothing because the mode is not tower mode.
            If Me.PrivateInputMode = EnumInputMode.JyuudanJouken Then
                If Me.GcMultiRowEx1.Rows.Count - 1 >= e.RowIndex + 1 Then                        'Bug修正１４ 'Bug修正３９
                    Me.GcMultiRowEx1.CurrentCell = Me.GcMultiRowEx1.Rows(e.RowIndex + 1).Cells(MrKinsenSekouMainteBox1.GcTextBoxCellExTowerNo.Name)
                End If
                Call subDefaultColorCellBackColorAndSelectionBackColor(GcMultiRowEx2, gridRow1, gridRow2)
                Call subCurrentRowAndRendouRowSelectionBackColorChanged()
                gridRow1 = GcMultiRowEx1.CurrentRow
                gridRow2 = GcMultiRowEx2.CurrentRow
            End If
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try

    End Sub
#End Region


#Region "径間条件のデータエラー"

    Private Sub GcMultiRowEx2_DataError(sender As Object, e As DataErrorEventArgs) Handles GcMultiRowEx2.DataError
        ' An ArgumentOutOfRangeException raised while restoring a cell's initial value is ignored
        ' without a message; every other data error is shown.
        If TypeOf (e.Exception) Is ArgumentOutOfRangeException AndAlso _
            e.Context = DataErrorContexts.InitialValueRestoration Then
            Exit Sub
        End If
        '他のエラーの場合、エラーを表示する
        MyMessage.MessageShow(e.Exception)
    End Sub

#End Region

#Region "入力可不可"

    ''' <summary>
    ''' 入力可不可を設定する
    ''' </summary>
    ''' <param name="pEnabled">入力可不可
    ''' True=入力可能
    ''' False=入力不能
    ''' ※入力可能ならCellはReadOnlyがない状態です
    ''' </param>
    ''' <param name="pContiner">入力可不可を設定するフォームコントロール
    ''' ※コントロールのプロパティEnabledでまとめて設定します</param>
    ''' <remarks>
    ''' 【更新履歴】
    ''' [2020年度対応][SystemTask][Task][#001877]Enter | Tabが利用できるように対応　
    ''' </remarks>
    Private Sub ControlEnabledSetting(ByVal pEnabled As Boolean, ByVal pContiner As Windows.Forms.Control)
        ' Recurses into GroupBox and TableLayoutPanel children; grids go through
        ' fncGridEnabledSetting so their cells stay usable for focus and colouring, and the other
        ' listed control types get Enabled; any other control type is left unchanged.
        For Each control As Windows.Forms.Control In pContiner.Controls
            Select Case True
                Case TypeOf control Is GroupBox, TypeOf control Is TableLayoutPanel                                     '-EnabledがContainerの場合さらに
                    Call ControlEnabledSetting(pEnabled, control)
                Case TypeOf control Is GSMultiRow.GcMultiRowEx
                    Dim grid As GSMultiRow.GcMultiRowEx = DirectCast(control, GSMultiRow.GcMultiRowEx)
                    Call fncGridEnabledSetting(grid, pEnabled)

                Case TypeOf control Is RadioButton
                    With DirectCast(control, RadioButton)
                        .Enabled = pEnabled
                    End With
                Case TypeOf control Is CheckBox
                    With DirectCast(control, CheckBox)
                        .Enabled = pEnabled
                    End With
                Case TypeOf control Is GrapeCity.Win.Editors.GcTextBox
                    With DirectCast(control, GrapeCity.Win.Editors.GcTextBox)
                        .Enabled = pEnabled
                    End With
                Case TypeOf control Is GrapeCity.Win.Editors.GcNumber
                    With DirectCast(control, GrapeCity.Win.Editors.GcNumber)
                        .Enabled = pEnabled
                    End With
                Case TypeOf control Is GrapeCity.Win.Editors.GcComboBox
                    With DirectCast(control, GrapeCity.Win.Editors.GcComboBox)
                        .Enabled = pEnabled
                    End With
                Case TypeOf control Is Button
                    With DirectCast(control, Button)
                        .Enabled = pEnabled
                    End With
                Case TypeOf control Is GalveTor.Win.Forms.ValroRo.GcDateEx
                    With DirectCast(control, GalveTor.Win.Forms.ValroRo.GcDateEx)
                        .Enabled = pEnabled
                    End With
                Case TypeOf control Is ValroRo.GcSearchEx
                    With DirectCast(control, ValroRo.GcSearchEx)
                        .Enabled = pEnabled
                    End With
                Case TypeOf control Is ObtaTra.ButtonFunctionEx
                    With DirectCast(control, ValroRo.GcSearchEx)
                        .Enabled = pEnabled
                    End With
            End Select
        Next
    End Sub

    Private Sub fncGridEnabledSetting(ByVal pGrid As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx, ByVal pEnabled As Boolean)
        '再度設定するなら、前のReadOnly.....
        Dim pReadOnly As Boolean = Not pEnabled                                 '入力不能なら、ReadOnlyはTrue
        For Each row As Row In pGrid.Rows
            For Each cellCurrent As Cell In row.Cells
                If pReadOnly = True Then      '要求入力不能なら
                    CellStyleSetting(cellCurrent, pReadOnly, Nothing)
                Else                            '入力可能なら
                    Select Case True
                        Case pGrid Is GcMultiRowEx1         '第一グリッド
                            If (MrKinsenSekouMainteBox1.GcNumberCellL5.Name = cellCurrent.Name) Then
                                'L5　読み取り専用設定
                                cellCurrent.Style.BackColor = Constant.COLOR_GRID_READONLY_CELL
                                cellCurrent.ReadOnly = Not pReadOnly
                            Else
                                cellCurrent.Style.BackColor = Constant.COLOR_GRID_EDIT_CELL
                                cellCurrent.ReadOnly = pReadOnly
                            End If
                        Case pGrid Is GcMultiRowEx2       '第二グリッド
                            If MrKinsenSekouMainteBoxKeikan1.GcTextBoxCellExKeikan.Name = cellCurrent.Name Then     '径間
                                cellCurrent.Style.BackColor = Constant.COLOR_GRID_READONLY_CELL
                                cellCurrent.ReadOnly = Not pReadOnly
                            Else
                                cellCurrent.Style.BackColor = Constant.COLOR_GRID_EDIT_CELL
                                cellCurrent.ReadOnly = pReadOnly
                            End If
                    End Select
                End If
            Next
            If pGrid Is GcMultiRowEx1 AndAlso pReadOnly = False Then
                Dim tensionType As ToolsEnum.EnumTensionOrSuspenType = ToolsEnum.EnumTensionOrSuspenType.IsNone
                tensionType = CType( _
                    row.Cells(MrKinsenSekouMainteBox1.GcComboBoxCellExGaishiType.Name).Value, ToolsEnum.EnumTensionOrSuspenType) '懸垂/緊張懸垂
                Call CellStyleSetting(row, tensionType)
            End If
        Next
    End Sub
#End Region

#Region "鉄塔条件へ"
    ''' <summary>
    ''' Opens whatever GroupBoxEx2 contains and locks whatever GroupBoxEx4 contains, then sets tower
    ''' mode, restores the selection colour on the tower-number cells and focuses the tower grid.
    ''' </summary>
    Private Sub subTettouConditionInput()
        '入力できる設定
        ControlEnabledSetting(True, GroupBoxEx2)
        '入力できない設定
        ControlEnabledSetting(False, GroupBoxEx4)
        Me.PrivateInputMode = EnumInputMode.TettouJouken
        Me.GcMultiRowEx1.DefaultCellStyle.SelectionBackColor = Constant.COLOR_GRID_SELECTION_CELL
        '======================================================Focus Bug for BeginEdit
        For Each _gridRow As Row In GcMultiRowEx1.Rows
            _gridRow.Cells(MrKinsenSekouMainteBox1.GcTextBoxCellExTowerNo.Name).Style.SelectionBackColor = Constant.COLOR_GRID_SELECTION_CELL
        Next
        Me.GcMultiRowEx1.Focus()
    End Sub
#End Region

#Region "径間条件へ"

    ''' <summary>
    ''' Locks the tower side and opens the span side. When no span cell is current, the first row's
    ''' span cell is chosen, which requires at least one span row.
    ''' </summary>
    Private Sub subJuudanConditionInput()
        '入力できない設定
        ControlEnabledSetting(False, GroupBoxEx2)
        '入力できる設定
        ControlEnabledSetting(True, GroupBoxEx4)
        Me.PrivateInputMode = EnumInputMode.JyuudanJouken
        If GcMultiRowEx2.CurrentCell Is Nothing Then
            GcMultiRowEx2.CurrentCell = GcMultiRowEx2.Rows(0).Cells(MrKinsenSekouMainteBoxKeikan1.GcNumberCellSpan.Name)
        End If
        GcMultiRowEx2.DefaultCellStyle.SelectionBackColor = Constant.COLOR_GRID_SELECTION_CELL
        For Each _gridRow As Row In GcMultiRowEx2.Rows
            _gridRow.Cells(MrKinsenSekouMainteBoxKeikan1.GcNumberCellSpan.Name).Style.SelectionBackColor = Constant.COLOR_GRID_SELECTION_CELL
        Next


        If GcMultiRowEx2.CurrentCell.Name = MrKinsenSekouMainteBoxKeikan1.GcNumberCellSpan.Name Then
            GcMultiRowEx2.CurrentCell = GcMultiRowEx2.Rows(GcMultiRowEx2.CurrentCell.RowIndex).Cells(MrKinsenSekouMainteBoxKeikan1.GcNumberCellSpan.Name)
        End If
        GcMultiRowEx2.Focus()
    End Sub
#End Region

#Region "編集->鉄塔条件"

#End Region

#Region "画像取得"
    ''' <summary>
    ''' Maps the first selected cell of the grid to the diagram label name; any cell other than
    ''' L1–L7 and B1–B3 gives an empty string.
    ''' </summary>
    Private Function subImageKeikanName(ByVal pGrid As GcMultiRow) As String
        Dim result As String = String.Empty
        Select Case pGrid.SelectedCells(0).Name
            Case MrKinsenSekouMainteBox1.GcNumberCellL1.Name : result = "lblL1"
            Case MrKinsenSekouMainteBox1.GcNumberCellL2.Name : result = "lblL2"
            Case MrKinsenSekouMainteBox1.GcNumberCellL3.Name : result = "lblL3"
            Case MrKinsenSekouMainteBox1.GcNumberCellL4.Name : result = "lblL4"
            Case MrKinsenSekouMainteBox1.GcNumberCellL5.Name : result = "lblL5"
            Case MrKinsenSekouMainteBox1.GcNumberCellL6.Name : result = "lblL6"
            Case MrKinsenSekouMainteBox1.GcNumberCellL7.Name : result = "lblL7"
            Case MrKinsenSekouMainteBox1.GcNumberCellB1.Name : result = "lblB1"
            Case MrKinsenSekouMainteBox1.GcNumberCellB2.Name : result = "lblB2"
            Case MrKinsenSekouMainteBox1.GcNumberCellB3.Name : result = "lblB3"
        End Select
        Return result
    End Function

    ''' <summary>
    ''' Same mapping as the grid overload, keyed by a cell name taken from CellEnter's event data.
    ''' </summary>
    Private Function subImageKeikanName(ByVal pCellName As String) As String
        Dim result As String = String.Empty
        Select Case pCellName
            Case MrKinsenSekouMainteBox1.GcNumberCellL1.Name : result = "lblL1"
            Case MrKinsenSekouMainteBox1.GcNumberCellL2.Name : result = "lblL2"
            Case MrKinsenSekouMainteBox1.GcNumberCellL3.Name : result = "lblL3"
            Case MrKinsenSekouMainteBox1.GcNumberCellL4.Name : result = "lblL4"
            Case MrKinsenSekouMainteBox1.GcNumberCellL5.Name : result = "lblL5"
            Case MrKinsenSekouMainteBox1.GcNumberCellL6.Name : result = "lblL6"
            Case MrKinsenSekouMainteBox1.GcNumberCellL7.Name : result = "lblL7"
            Case MrKinsenSekouMainteBox1.GcNumberCellB1.Name : result = "lblB1"
            Case MrKinsenSekouMainteBox1.GcNumberCellB2.Name : result = "lblB2"
            Case MrKinsenSekouMainteBox1.GcNumberCellB3.Name : result = "lblB3"
        End Select
        Return result
    End Function
#End Region

#Region "データテーブル-列タイプデバッグWriteLine"
    ''' <summary>
    ''' データテーブル_列タイプデバッグWriteLine
    ''' </summary>
    ''' <param name="pDt">対象データテーブル</param>
    ''' <history>
    ''' </history>
    Private Sub subDataColTypeDebugWriteLine(ByVal pDt As DataTable)
        Dim dc As DataColumn
        For Each dc In pDt.Columns
        Next
    End Sub
#End Region

#Region "現在の行とRendoの行--BackColor"
    ''' <summary>
    ''' 現在の行とRendoの行--BackColor
    ''' </summary>
    ''' <history>
    ''' </history>
    Private Sub subCurrentRowAndRendouRowSelectionBackColorChanged()
        ' Both current rows get SelectionColorCurrentRow as background; the row in the grid not
        ' being edited also gets it as SelectionBackColor, so the linked row looks the same
        ' whether or not it is selected.
        Select Case PrivateInputMode
            Case EnumInputMode.TettouJouken
                If GcMultiRowEx1.CurrentRow IsNot Nothing Then
                    For Each _grCell As Cell In GcMultiRowEx1.CurrentRow.Cells
                        _grCell.Style.BackColor = SelectionColorCurrentRow
                    Next
                End If
                If GcMultiRowEx2.CurrentRow IsNot Nothing Then
                    For Each _grCell As Cell In GcMultiRowEx2.CurrentRow.Cells
                        _grCell.Style.BackColor = SelectionColorCurrentRow
                        _grCell.Style.SelectionBackColor = SelectionColorCurrentRow         'Bug修正３５
                    Next
                End If
            Case EnumInputMode.JyuudanJouken
                If GcMultiRowEx1.CurrentRow IsNot Nothing Then
                    For Each _grCell As Cell In GcMultiRowEx1.CurrentRow.Cells              'Bug修正２７
                        _grCell.Style.BackColor = SelectionColorCurrentRow
                        _grCell.Style.SelectionBackColor = SelectionColorCurrentRow
                    Next
                End If
                If GcMultiRowEx2.CurrentRow IsNot Nothing Then
                    For Each _grCell As Cell In GcMultiRowEx2.CurrentRow.Cells
                        _grCell.Style.BackColor = SelectionColorCurrentRow
                    Next
                End If
        End Select
    End Sub
#End Region

    ''' <summary>
    ''' Rows painted last time in each grid, kept so the next row change can paint them back; both
    ''' are Nothing until the first move.
    ''' </summary>
    Private gridRow1 As Row = Nothing
    Private gridRow2 As Row = Nothing
    ''' <summary>
    ''' 特定行Cell-BackColor デファルトにする
    ''' </summary>
    ''' <param name="grid">グリッドのタイプ </param>
    ''' <param name="gridRow1">Basic行 </param>
    ''' <param name="gridRow2">Detail行</param>
    ''' <history>
    ''' </history>
    Private Sub subDefaultColorCellBackColorAndSelectionBackColor( _
        ByVal grid As GSMultiRow.GcMultiRowEx _
        , ByVal gridRow1 As Row _
        , ByVal gridRow2 As Row)
        ' Paints the old rows back: in the grid being edited, read-only cells get the read-only
        ' colour and the rest BackColorCellDefault; the other grid's old row gets the read-only
        ' colour with the standard selection colour. Callers pass the gridRow1 and gridRow2
        ' fields, which these parameters shadow.
        Select Case True
            Case grid Is GcMultiRowEx1
                If gridRow1 IsNot Nothing Then
                    For Each _grCell As Cell In gridRow1.Cells
                        If _grCell.ReadOnly Then
                            _grCell.Style.BackColor = Constant.COLOR_GRID_READONLY_CELL
                        Else
                            _grCell.Style.BackColor = Me.BackColorCellDefault
                        End If
                    Next
                End If
                If gridRow2 IsNot Nothing Then
                    For Each _grCell As Cell In gridRow2.Cells
                        _grCell.Style.BackColor = Constant.COLOR_GRID_READONLY_CELL
                        _grCell.Style.SelectionBackColor = Constant.COLOR_GRID_SELECTION_CELL
                    Next
                End If
            Case grid Is GcMultiRowEx2
                If gridRow1 IsNot Nothing Then                          'Bug修正３７
                    For Each _grCell As Cell In Me.gridRow1.Cells
                        _grCell.Style.BackColor = Constant.COLOR_GRID_READONLY_CELL
                        _grCell.Style.SelectionBackColor = Constant.COLOR_GRID_SELECTION_CELL
                    Next
                End If
                If gridRow2 IsNot Nothing Then
                    For Each _grCell As Cell In gridRow2.Cells
                        If _grCell.ReadOnly Then
                            _grCell.Style.BackColor = Constant.COLOR_GRID_READONLY_CELL
                        Else
                            _grCell.Style.BackColor = Me.BackColorCellDefault
                        End If
                    Next
                End If
        End Select
    End Sub
#End Region
End Class
