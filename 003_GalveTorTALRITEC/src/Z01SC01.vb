' Presents a dialog for picking one angle member row from the TowerBuzai.mdb BuzaiDataAngle table
' held in AppBiz.AppSet. The constructor sets up the grid and the size-type combo, fills the
' search boxes from the caller's code, name and size type, then binds a filtered copy of that
' table. Once the form is shown, edits to the search boxes or the combo re-run SetListFilter,
' which turns FieldConditionMapping1's expression into the view's RowFilter. OK, or a double-click
' on a row, copies the chosen row into the read-only properties and closes with DialogResult.OK,
' so callers should read them only after that result.
Option Explicit On
Imports GalveTor.GsData

Partial Public Class Z01SC01

#Region " 変数定義 "

    ''' <summary>選択行</summary>
    Private _SelectedRow As DataRow = Nothing

    ''' <summary>部材コード</summary>
    Private _BuzaiCode As String = String.Empty

    ''' <summary>部材サイズ名称</summary>
    Private _BuzaiSizeName As String = String.Empty

    ''' <summary>部材種類(サイズ区分)</summary>
    Private _BuzaiSizeKb As Integer = Nothing

    ''' <summary>厚み</summary>
    Private _BuzaiAtsumi As Decimal = Nothing

    ''' <summary>フランジ幅</summary>
    Private _BuzaiFrangeWidth As Decimal = Nothing


#End Region

#Region " プロパティ "

    ''' <summary>選択行</summary>
    Friend ReadOnly Property SelectedRow As DataRow
        Get
            ' Stays Nothing until OK succeeds. The row comes from this dialog's copied table, so
            ' it also carries the added strNo, strFrange and strAtsumi columns.
            Return _SelectedRow
        End Get
    End Property

    ''' <summary>部材コード</summary>
    Friend ReadOnly Property BuzaiCode As String
        Get
            Return _BuzaiCode
        End Get
    End Property

    ''' <summary>部材サイズ名称</summary>
    Friend ReadOnly Property BuzaiSizeName As String
        Get
            Return _BuzaiSizeName
        End Get
    End Property

    ''' <summary>部材種類(サイズ区分)</summary>
    Friend ReadOnly Property BuzaiSizeKb As Integer
        Get
            ' This field and the Decimal ones are declared as Nothing, so they start at 0 and stay
            ' 0 unless OK completes.
            Return _BuzaiSizeKb
        End Get
    End Property

    ''' <summary>厚み</summary>
    Friend ReadOnly Property BuzaiAtsumi As Decimal
        Get
            Return _BuzaiAtsumi
        End Get
    End Property

    ''' <summary>フランジ幅</summary>
    Friend ReadOnly Property BuzaiFrangeWidth As Decimal
        Get
            Return _BuzaiFrangeWidth
        End Get
    End Property

#End Region

#Region " コンストラクタ "

    ''' <summary>
    ''' The grid and combo must be set up before the search values are assigned, because
    ''' SelectedValue needs the combo's data source to match pSizeKb.
    ''' </summary>
    Friend Sub New(ByVal pCode As String, ByVal pName As String, pSizeKb As Integer)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        Me.Icon = GalveTor.Share.AppProperty.AppIcon

        ' Grid 初期設定
        GridInitialize(GcMultiRowEx1)

        ' Combo 初期設定
        ComboInitialize(GcComboBoxExSizeType)

        ' These assignments run before any change handler is attached, so they cause no filtering
        ' on their own. SetData applies them all at once after binding.
        GcTextBoxExNo.Text = pCode
        GcTextBoxExSizeName.Text = pName
        GcComboBoxExSizeType.SelectedValue = pSizeKb

        ' データセット
        SetData()

    End Sub

    Private Sub A14SC01_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            ' The handlers are attached only after the form is shown, so building the form and its
            ' initial values does not trigger repeated filtering before the data exists.
            AddHandler GcComboBoxExSizeType.SelectedValueChanged, AddressOf SearchItem_ConditionChanged
            AddHandler GcTextBoxExNo.TextChanged, AddressOf SearchItem_ConditionChanged
            AddHandler GcTextBoxExFrangeWidth.TextChanged, AddressOf SearchItem_ConditionChanged
            AddHandler GcTextBoxExAtsumi.TextChanged, AddressOf SearchItem_ConditionChanged
            AddHandler GcTextBoxExSizeName.TextChanged, AddressOf SearchItem_ConditionChanged

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

#End Region

#Region " キー処理 "

    ''' <summary>
    ''' キー入力時の処理
    ''' </summary>
    ''' <param name="msg"></param>
    ''' <param name="keyData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean

        ' Returning True consumes the key, so Enter only moves focus and does not reach the active
        ' control or the form's default handling.
        Select Case keyData

            Case Keys.Enter
                ' Enterキーでフォーカス移動（無限ループ）
                Me.SelectNextControl(ActiveControl, True, True, True, True)

                Return True

            ' Keys.Enter Or Keys.Shift is the combined key value sent for Shift+Enter, which is
            ' distinct from plain Enter.
            Case Keys.Enter Or Keys.Shift
                ' Shift + Enterキーでフォーカスを逆方向に移動（無限ループ）
                Me.SelectNextControl(ActiveControl, False, True, True, True)

                Return True

        End Select

        ' Every other key takes the normal form processing.
        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

#End Region

#Region " コントロール別 イベント "

    ''' <summary>
    ''' All five search controls share this handler, so any change rebuilds the whole filter rather
    ''' than only the changed field.
    ''' </summary>
    Private Sub SearchItem_ConditionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            SetListFilter()

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

#End Region

#Region " コントロール 初期処理 "

    ''' <summary>
    ''' CollectionExマッピング定義
    ''' </summary>
    ''' <param name="pGrid">処理対象のグリッド</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateMapping(ByVal pGrid As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx) As GalveTor.Collections.CollectionEx

        ' For any grid other than GcMultiRowEx1, the mapping is returned empty.
        Dim newCollectionEx As New GalveTor.Collections.CollectionEx

        With newCollectionEx

            Select Case True

                ' Maps the data field names to the list's cell names so that ReadGridSettings can
                ' place each column.
                Case pGrid Is GcMultiRowEx1                   ' 一覧
                    .Add("No", A14SC01T1.LabelCellNo.Name)
                    .Add("SizeName", A14SC01T1.LabelCellSizeName.Name)
                    .Add("FrangeWidth", A14SC01T1.LabelCellFrangeWidth.Name)
                    .Add("Atsumi", A14SC01T1.LabelCellAtsumi.Name)
            End Select
        End With

        Return newCollectionEx

    End Function

    ''' <summary>
    ''' Grid 初期設定
    ''' </summary>
    ''' <param name="pGrid">処理対象のコントロール</param>
    ''' <remarks></remarks>
    Private Sub GridInitialize(ByVal pGrid As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx)

        Dim tmpTemplate As GrapeCity.Win.MultiRow.Template = Nothing

        Select Case True

            ' Only GcMultiRowEx1 is handled, so other grids are left untouched.
            Case pGrid Is GcMultiRowEx1

                ' テンプレート名
                tmpTemplate = New Z01SC01T
                ' 初期設定
                GalveTor.CyriLin.ToolsBiz.ReadGridSettings(pGrid, CreateMapping(pGrid), tmpTemplate)

        End Select

    End Sub

    ''' <summary>
    ''' Combo 初期設定
    ''' </summary>
    ''' <param name="pCombo">処理対象のコントロール</param>
    ''' <remarks></remarks>
    Private Sub ComboInitialize(ByVal pCombo As GalveTor.Win.Forms.ValroRo.GcComboBoxEx)

        Dim DV As DataView = Nothing
        Dim strColumName As String = String.Empty

        Select Case True

            Case pCombo Is GcComboBoxExSizeType
                ' サイズ区分
                DV = AppBiz.ComboSourceForEnum(GetType(GalveTor.CyriLin.ToolsEnum.EnumInchOrMiliSizeType), True, True, True)
                ' Binds the enum-based view to the combo, and the constructor then selects the
                ' caller's size type from it.
                Share.ShareMethods.CommonComboSettings(pCombo, 0, 2, DV)

        End Select
    End Sub

    ''' <summary>
    ''' データの読み込みとグリッドへの設定
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SetData() As Integer

        Dim dtBuzai As DataTable
        Dim dvBuzai As DataView

        dtBuzai = AppBiz.AppSet.Tables(String.Format("{0}_{1}", "TowerBuzai.mdb", "BuzaiDataAngle"))
        Dim cnt As Integer

        If dtBuzai IsNot Nothing Then
            ' Working on a copy keeps the added columns and the row filter from changing the
            ' shared table in AppSet.
            dvBuzai = New DataView(dtBuzai.Copy())

            '検索条件用の項目追加
            dvBuzai.Table.Columns.Add("strNo", GetType(String))
            ' These string copies of the numeric columns let the filter compare No, FrangeWidth
            ' and Atsumi as text.
            dvBuzai.Table.Columns.Add("strFrange", GetType(String))
            dvBuzai.Table.Columns.Add("strAtsumi", GetType(String))
            '検索用項目をセット
            For Each DR As DataRow In dvBuzai.Table.Rows
                DR.Item("strNo") = DR.Item("No")
                DR.Item("strFrange") = DR.Item("FrangeWidth")
                DR.Item("strAtsumi") = DR.Item("Atsumi")
            Next

            ' The filter is applied right after binding because the search boxes were already
            ' filled in the constructor.
            GcMultiRowEx1.DataSource = dvBuzai
            SetListFilter()

            cnt = GcMultiRowEx1.Rows.Count
        End If
        ' The count reflects the filtered rows. The constructor ignores it.
        Return cnt

    End Function

    ''' <summary>
    ''' 選択行データを返す
    ''' </summary>
    ''' <param name="pFieldName">フィールド名</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function GetSelectedRowData(ByVal pFieldName As String) As Object

        Dim tmpValue As Object = Nothing

        ' Returns Nothing when no row has been confirmed or when the column name is not in the
        ' table, instead of throwing.
        If _SelectedRow IsNot Nothing AndAlso _SelectedRow.Table.Columns.Contains(pFieldName) Then tmpValue = _SelectedRow.Item(pFieldName)

        Return tmpValue

    End Function

#End Region

#Region " 汎用 処理 "

    Private Sub SetListFilter()

        Dim strConditionalExpression As String = String.Empty

        ' The WHERE and HAVING keywords are removed because DataView.RowFilter accepts only the
        ' bare condition.
        strConditionalExpression = FieldConditionMapping1.ConditionalExpression.Replace("WHERE", String.Empty).Replace("HAVING", String.Empty)

        'フィルタセット
        If GcMultiRowEx1.DataSource IsNot Nothing Then
            ' Does nothing until SetData has bound the view, which covers any handler that fires
            ' before binding.
            With CType(GcMultiRowEx1.DataSource, DataView)
                .RowFilter = strConditionalExpression
                ' The sort is reapplied each time so the list stays ordered by No whatever the
                ' filter.
                .Sort = "No"
            End With
        End If
    End Sub

    ''' <summary>
    ''' OKボタン押下時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ButtonFunctionExOK_Click(sender As System.Object, e As System.EventArgs) Handles ButtonFunctionExOK.Click
        Try
            ' With no selection, the dialog stays open and the properties keep their previous
            ' values.
            If GcMultiRowEx1.SelectedRows.Count = 0 Then Return

            ' Only the first selected row is used, taken from the bound DataRowView.
            _SelectedRow = CType(CType(GcMultiRowEx1.SelectedRows(0).DataBoundItem, DataRowView).Row, DataRow)

            _BuzaiCode = Convert.ToString(_SelectedRow("No"))
            _BuzaiSizeName = Convert.ToString(_SelectedRow("SizeName"))
            ' A DBNull or non-numeric value here throws. The catch shows the error and the dialog
            ' stays open.
            _BuzaiFrangeWidth = CType(_SelectedRow("FrangeWidth"), Decimal)
            _BuzaiAtsumi = CType(_SelectedRow("Atsumi"), Decimal)
            _BuzaiSizeKb = CType(_SelectedRow("SizeType"), Integer)

            Me.DialogResult = Windows.Forms.DialogResult.OK

            Me.Close()

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' キャンセルボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ButtonFunctionExCancel_Click(sender As System.Object, e As System.EventArgs) Handles ButtonFunctionExCancel.Click
        Try
            ' The properties are left unchanged, so a cancelled dialog keeps the values from any
            ' earlier OK.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub GcMultiRowEx1_CellDoubleClick(sender As System.Object, e As GrapeCity.Win.MultiRow.CellEventArgs) Handles GcMultiRowEx1.CellDoubleClick
        Try
            ' Only double-clicks on row cells, not headers, go through the same path as the OK
            ' button.
            Select Case e.Scope
                Case GrapeCity.Win.MultiRow.CellScope.Row
                    ButtonFunctionExOK.PerformClick()
            End Select
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

#End Region

End Class
