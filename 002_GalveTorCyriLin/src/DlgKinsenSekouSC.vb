' Shows a modal search list of the rows returned by ToolsBiz.GetKinsenSekouMasterDataView and
' marks each row usable or not for the given check type. The constructor stores the data set, DM
' structure and check type, calls SetData to bind the grid, and preselects the row whose Key
' matches the caller's key. Once the dialog is shown, rows are coloured by their UseStatusFlg and
' the two text boxes start re-filtering the bound DataView. OK, or a double-click on a row, closes
' the dialog only for a usable row, and the chosen row's values are copied into the read-only
' properties for the caller.
Option Explicit On

Imports GrapeCity.Win.MultiRow
Imports GalveTor.GsData
Imports GalveTor.GsData.IxneLia
Imports GalveTor.CyriLin.ToolsEnum
Imports GalveTor.Planning.DmCommon
Imports GalveTor.Share.AppProperty
Imports GalveTor.Win.Forms.GSMultiRow
Imports GalveTor.Win.Forms.ObtaTra

''' <summary>
''' 緊線施工データ一覧：KinsenSekou.mdb ModalDialog
''' </summary>
''' <remarks></remarks>
Public Class DlgKinsenSekouSC
    Inherits GalveTor.Win.Forms.SearchBoxBase

    ''' <summary>
    ''' Holds the DataView bound to GcMultiRowEx1. SetListFilter reaches the same view through the
    ''' grid's DataSource, so both refer to one filter state.
    ''' </summary>
    Private ListSource As DataView = Nothing
    ''' <summary>
    ''' Set on OK before the usability check. After a click on an unusable row it holds that row,
    ''' even though the dialog stays open and the key fields stay empty.
    ''' </summary>
    Private _SelectedItem As DataRowView = Nothing

    ''' <summary>
    ''' These fields are filled only when OK accepts a usable row. Until then they keep their empty
    ''' string or False initial values.
    ''' </summary>
    Private _KeyNo As String = String.Empty
    Private _ControlCd As String = String.Empty
    Private _TSStatusCd As String = String.Empty
    Private _LineName As String = String.Empty
    Private _UseStatusFlg As Boolean = False

#Region "Public Property"
    ''' <summary>選択されたレコード</summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property SelectedItem() As DataRowView
        Get
            Return _SelectedItem
        End Get
    End Property

    ''' <summary>線路No</summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property KeyNo() As String
        Get
            Return _KeyNo
        End Get
    End Property

    ''' <summary>制御区分</summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property ControlCd() As String
        Get
            Return _ControlCd
        End Get
    End Property

    ''' <summary>TSステータス区分</summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TSStatusCd() As String
        Get
            Return _TSStatusCd
        End Get
    End Property

    ''' <summary>線路名称</summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property LineName() As String
        Get
            Return _LineName
        End Get
    End Property

    ''' <summary>利用状態</summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property UseStatusFlg() As Boolean
        Get
            Return _UseStatusFlg
        End Get
    End Property

    ''' <summary>DM共通構造体</summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Property CurStDMConst() As StructDMConst

    ''' <summary>App.用データセット</summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Property CurAppSet() As DataSet

    ''' <summary>チェック対象</summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Property CheckType() As EnumLineNameStatusCheckType

#End Region

#Region "コンストラクタ"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pAppSet">App.用データセット</param>
    ''' <param name="pStDMConst">DM共通構造体</param>
    ''' <remarks></remarks>
    Public Sub New(pAppSet As DataSet, _
                   pStDMConst As StructDMConst, _
                   pKey As String, _
                   Optional pCheckType As EnumLineNameStatusCheckType = EnumLineNameStatusCheckType.IsNone)

        InitializeComponent()

        ' These must be assigned before SetData, which reads all three to load the data and
        ' compute each row's flag.
        CurAppSet = pAppSet
        CurStDMConst = pStDMConst
        CheckType = pCheckType

        ' The grid has to be bound first, or the key-based selection below would find no rows.
        SetData()

        ' Selects the grid row whose "Key" column equals pKey, so the caller's current value
        ' starts highlighted.
        ToolsBiz.subMultiRowSelectRowByCodeAndColName(GcMultiRowEx1, pKey, "Key")

    End Sub

#End Region

#Region "イベント処理"

    ''' <summary>
    ''' 表示された時検索条件設定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DlgKinsenSekouSC_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Colouring runs here because the grid rows exist only after data binding.
        Me.CellStyleSetting(Me.GcMultiRowEx1)

        ' Both text boxes share one handler, and it is attached only after the first colouring.
        ' Edits made before the dialog is shown therefore trigger no filtering.
        AddHandler GcTextBoxExNoText.TextChanged, AddressOf Me.GcTextBoxExText_TextChanged
        AddHandler GcTextBoxExNameText.TextChanged, AddressOf Me.GcTextBoxExText_TextChanged
    End Sub

    ''' <summary>
    ''' テキストボックスの内容が変わった時、フィルタを掛け直す
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GcTextBoxExText_TextChanged(sender As Object, e As EventArgs)
        ' Any exception from filtering or recolouring is caught and discarded with no message,
        ' unlike the grid event handlers below.
        Try
            Me.SetListFilter()
            Me.CellStyleSetting(Me.GcMultiRowEx1)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' ＯＫボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ButtonFunctionExOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFunctionExOK.Click
        Try
            ' With no selected row the dialog stays open and nothing is changed.
            If GcMultiRowEx1.SelectedRows.Count = 0 Then
                Exit Sub
            End If

            _SelectedItem = CType(GcMultiRowEx1.SelectedRows(0).DataBoundItem, DataRowView)

            ' SetData computed this flag for each row. A False value returns without closing, so
            ' an unusable row can never be returned with DialogResult.OK.
            Dim OknFlg As Boolean = CType(_SelectedItem.Item("UseStatusFlg"), Boolean)

            If Not OknFlg Then : Exit Sub : End If

            ' The values are copied out of the row so the caller can read them through the
            ' properties after the dialog closes.
            _KeyNo = Convert.ToString(_SelectedItem.Item("Key"))
            _ControlCd = Convert.ToString(_SelectedItem.Item("ControlCode"))
            _LineName = Convert.ToString(_SelectedItem.Item("LineName"))
            _TSStatusCd = Convert.ToString(_SelectedItem.Item("TSStatusCd"))
            _UseStatusFlg = Convert.ToBoolean(_SelectedItem.Item("UseStatusFlg"))


            ' Setting DialogResult to OK is what a ShowDialog caller tests before reading KeyNo,
            ' LineName and the other properties.
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' ＣＡＮＣＥＬボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ButtonFunctionExCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFunctionExCancel.Click
        Try
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "privateメソッド"

    ''' <summary>
    ''' ﾏｯﾋﾟﾝｸﾞﾘｽﾄ作成
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateMapping() As Collections.CollectionEx
        ' Maps data column names to the names of the cells in the MrKinSenSekouScNew1 template.
        ' "UseStatus" is the check-mark column that SetData adds when it is missing.
        Dim Retval As New Collections.CollectionEx

        With Retval
            .Add("Key", Me.MrKinSenSekouScNew1.LabelCellPowerLineNo.Name)
            .Add("LineName", Me.MrKinSenSekouScNew1.LabelCellPowerLineName.Name)
            .Add("UseStatus", Me.MrKinSenSekouScNew1.LabelCellAvailable.Name)

        End With

        Return Retval
    End Function

    ''' <summary>
    ''' データを取得し検索グリッドにデータ表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetData()

        ' ToolsBiz.SearchGridSettings uses this mapping and the template to lay out the search
        ' grid.
        Dim FieldCollection As GalveTor.Collections.CollectionEx = Me.CreateMapping()
        '検索一覧の設定
        ToolsBiz.SearchGridSettings(Me.GcMultiRowEx1, FieldCollection, Me.MrKinSenSekouScNew1)

        Dim TableName As String = String.Format("{0}_{1}", CurStDMConst._DM_KINSENSEKOU, CurStDMConst._DT_KINSENSEKOU_MASTER)

        'データを取得する
        ListSource = ToolsBiz.GetKinsenSekouMasterDataView(CurAppSet, CurStDMConst)

        ' The column is added only when absent, because adding a duplicate column name to a
        ' DataTable throws. This matters when the same data set is loaded again. Its empty default
        ' leaves unusable rows blank.
        If Not ListSource.Table.Columns.Contains("UseStatus") Then
            ListSource.Table.Columns.Add("UseStatus", GetType(String)).DefaultValue = String.Empty
        End If

        Dim NewRowView As DataRowView
        ' For each row, ToolsBiz decides usability from the row and CheckType. For example, a
        ' result of True stores True in UseStatusFlg and "✔" in UseStatus, while False leaves
        ' UseStatus at its empty default.
        For Each NewRowView In ListSource

            'チェックをかけて、ダメならフラグをおとします
            NewRowView.Item("UseStatusFlg") = ToolsBiz.GetKinsenSekouDataUseStatusFlag(NewRowView, CheckType)


            Dim UseStatusFlg As Boolean = CType(NewRowView.Item("UseStatusFlg"), Boolean)

            If UseStatusFlg Then
                NewRowView.Item("UseStatus") = "✔"               'ＯＫ
            End If


        Next

        ' The flag and mark edits are committed so the rows return to the Unchanged state instead
        ' of appearing modified in the shared table.
        ListSource.Table.AcceptChanges()

        ''検索グリッドにデータセット
        If ListSource IsNot Nothing Then
            ''GridにDataView反映
            Me.GcMultiRowEx1.DataSource = ListSource
        End If

    End Sub

    ''' <summary>
    ''' プロファイルにフィルタをセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetListFilter()

        ' SetListFilter builds a DataView.RowFilter from the condition text of
        ' FieldConditionMapping1.
        Dim strFilter As String = String.Empty

        'フィルタのセット
        strFilter = Me.FieldConditionMapping1.ConditionalExpression.Replace("WHERE", String.Empty).Replace("HAVING", String.Empty)

        If Me.GcMultiRowEx1.DataSource IsNot Nothing Then
            ' This is the same view as ListSource. Filtering changes which grid rows exist, which
            ' is why the caller recolours the grid afterwards.
            CType(Me.GcMultiRowEx1.DataSource, DataView).RowFilter = strFilter
        End If

    End Sub

#End Region

#Region "セルスタイルセッティング"

    ''' <summary>
    '''   セルのスタイルを指定されたグリッドの全行全セルに適用します。
    ''' </summary>
    ''' <param name="pGrid">対象グリッド</param>
    Private Sub CellStyleSetting(ByVal pGrid As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx)
        ' Only rows currently in the grid are coloured, so rows hidden by the filter are skipped.
        Dim aRow As Row
        For Each aRow In pGrid.Rows
            Me.CellStyleSetting(aRow)
        Next

    End Sub

    ''' <summary>
    ''' セルのスタイルを指定された行のセル群に適用します。
    ''' </summary>
    ''' <param name="pRow">対象行</param>
    Private Sub CellStyleSetting(ByVal pRow As Row)

        ' The colour comes from the bound data row's UseStatusFlg, not from the displayed "✔"
        ' text.
        Dim aRowView As DataRowView = CType(pRow.DataBoundItem, DataRowView)

        Dim UseStatusFlg As Boolean = CType(aRowView.Item("UseStatusFlg"), Boolean)

        Dim aCell As Cell
        For Each aCell In pRow.Cells
            ' Passing Nothing for the style makes the per-cell overload take the flag-based
            ' branch.
            Me.CellStyleSetting(aCell, UseStatusFlg, Nothing)
        Next

    End Sub

    ''' <summary>
    ''' セルスタイルをセッティングする
    ''' </summary>
    ''' <param name="pCell"></param>
    ''' <param name="pUserFlag"></param>
    ''' <param name="pCellStyle">デフォルトスタイル設定時指定</param>
    ''' <remarks></remarks>
    Private Sub CellStyleSetting(ByVal pCell As Cell, _
                                 ByVal pUserFlag As Boolean, _
                                 ByRef pCellStyle As CellStyle)

        'デフォルトスタイルが設定された場合は、デフォルトスタイル設定を適用します。
        If pCellStyle IsNot Nothing Then
            ' When a style is supplied, only its ForeColor is copied and the flag is ignored.
            pCell.Style.ForeColor = pCellStyle.ForeColor
            Exit Sub
        End If

        ' True gives the form's default text colour. False gives red, so unusable rows stand out
        ' in the list.
        Select Case pUserFlag

            Case True
                'ＯＫの時は黒
                pCell.Style.ForeColor = DefaultForeColor

            Case Else
                'NGの時は赤
                pCell.Style.ForeColor = Color.Red

        End Select

    End Sub

    ''' <summary>
    ''' 行に入った時、利用できない行は選択行の前景色を赤へ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GcMultiRowEx1_RowEnter(ByVal sender As Object, ByVal e As CellEventArgs) Handles GcMultiRowEx1.RowEnter
        Try
            ' The row that was just entered is read from CurrentRow, not from the event arguments.
            Dim NewRow As Row = Me.GcMultiRowEx1.CurrentRow

            ' This is the same flag used by CellStyleSetting, so the selection colour matches the
            ' row's normal colour.
            Dim OkFlg As Boolean = Convert.ToBoolean(CType(NewRow.DataBoundItem, DataRowView).Item("UseStatusFlg"))

            If OkFlg Then
                'ＯＫの時は元に戻す
                NewRow.DefaultCellStyle.SelectionForeColor = DefaultForeColor
            Else
                ' Without this, the grid's default selection colour would hide the red text of an
                ' unusable row while it is selected.
                NewRow.DefaultCellStyle.SelectionForeColor = Color.Red
            End If
        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 行を離れる時、選択行の前景色を戻す
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GcMultiRowEx1_RowLeave(ByVal sender As Object, ByVal e As CellEventArgs) Handles GcMultiRowEx1.RowLeave
        Try
            ' The selection text colour is reset so the red set by RowEnter does not stay on the
            ' row.
            Dim OldRow As Row = Me.GcMultiRowEx1.CurrentRow
            OldRow.DefaultCellStyle.SelectionForeColor = DefaultForeColor
        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub


    ''' <summary>
    ''' セル内容をダブルクリックした時、ＯＫボタンが押されたことにする
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GcMultiRowEx1_CellDoubleClick(sender As Object, e As CellEventArgs) Handles GcMultiRowEx1.CellDoubleClick
        Try
            ' Only row-scope double-clicks act. PerformClick runs the same OK logic, so
            ' double-clicking an unusable row also leaves the dialog open.
            Select Case e.Scope

                Case CellScope.Row

                    Me.ButtonFunctionExOK.PerformClick()

            End Select

        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub

#End Region

#Region "オーバーライド"

    ''' <summary>
    ''' キーイベントのオーバーライド
    ''' </summary>
    ''' <param name="msg"></param>
    ''' <param name="keyData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
        Try
            'フォーカスがGcButtonExの場合のみEnterキーを有効にする
            If _
                (Not TypeOf Me.ActiveControl Is GalveTor.Win.Forms.ObtaTra.ButtonEx) And _
                (Not TypeOf Me.ActiveControl Is GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx) And _
                (Not TypeOf Me.ActiveControl Is System.Windows.Forms.Button) Then

                ' When focus is not on a button, Enter moves focus to the next control instead of
                ' reaching the form. On a button, Enter goes to base processing.
                If keyData = Keys.Enter Then
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Return True
                End If
            End If

            ' Shift+Enter moves focus backward whatever control has focus.
            If keyData = (Keys.Shift Or Keys.Enter) Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                Return True
            End If
        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try
        ' Any other key, or a key that follows an exception caught above, gets the base form's
        ' normal handling.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

#End Region


End Class
