' A selection dialog that lists material rows from the shared application data set and returns the
' row the user picks. The constructors store the caller's flags, set up the grid and the category
' combo, seed the search inputs, and then load the list through SetData. Each later change to a
' search input reruns SetListFilter on the grid's DataView. OK copies the first selected row into
' the read-only properties and closes with DialogResult.OK, and a row double-click takes the same
' path.
Imports GalveTor.GsData
Imports GalveTor.CyriLin

Friend Class Z01SC03

    ''' <summary>
    ''' フィルタ後 選択された検査一覧 Row を表すプロパティ
    ''' </summary>
    Friend ReadOnly Property SelectedRow As DataRow
        Get
            Return _SelectedRow
        End Get
    End Property
    ''' <summary>
    ''' Only the OK handler assigns this, so after Cancel it and the code, name and Kb values below
    ''' keep their defaults.
    ''' </summary>
    Private _SelectedRow As DataRow = Nothing

    Friend ReadOnly Property ZaishitsuCode As String
        Get
            Return _ZaishitsuCode
        End Get
    End Property
    Private _ZaishitsuCode As String = String.Empty

    Friend ReadOnly Property ZaishitsuName As String
        Get
            Return _ZaishitsuName
        End Get
    End Property
    Private _ZaishitsuName As String = String.Empty

    Friend ReadOnly Property ZaishitsuKb As Integer
        Get
            Return _ZaishitsuKb
        End Get
    End Property
    Private _ZaishitsuKb As Integer = 0

    Friend ReadOnly Property BuzaiFlg As Boolean
        Get
            Return _BuzaiFlg
        End Get
    End Property
    Private _BuzaiFlg As Boolean = False

    ' Form 表示初期に設定する検索情報（引き継ぎ）
    Private _ComboFilter As String = String.Empty

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pCode"></param>
    ''' <param name="pName"></param>
    ''' <param name="pZaishitsuKb"></param>
    ''' <param name="pBuzaiFlg"></param>
    ''' <remarks></remarks>
    Friend Sub New(ByVal pCode As String, ByVal pName As String, ByVal pZaishitsuKb As Integer, ByVal pBuzaiFlg As Boolean)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' フォームのアイコン画像を設定します
        Me.Icon = Share.AppProperty.AppIcon

        ' This must be set before ComboInitialize, which reads BuzaiFlg to choose the combo's row
        ' filter.
        _BuzaiFlg = pBuzaiFlg

        ' GcMultiRowEx 設定
        Call GridInitialize(GcMultiRowEx1)

        ' 材質区分 Combo設定
        Call ComboInitialize(GcComboBoxExZaishitsuKb)

        GcTextBoxExNo.Text = pCode

        GcTextBoxExZaishitsuName.Text = pName

        If pBuzaiFlg = True Then
            ' With the flag set, the combo is forced to 1, which matches the "Kb <= 1" filter that
            ' ComboInitialize applies in this case.
            GcComboBoxExZaishitsuKb.SelectedValue = 1
        Else
            GcComboBoxExZaishitsuKb.SelectedValue = pZaishitsuKb
        End If

        ' Manager デフォルトの検索条件で検索
        Call SetData()

    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pCode"></param>
    ''' <param name="pName"></param>
    ''' <param name="pZaishitsuKb"></param>
    ''' <param name="pBuzaiFlg"></param>
    ''' <param name="pComboFilter"></param>
    ''' <remarks></remarks>
    Friend Sub New(ByVal pCode As String, ByVal pName As String, ByVal pZaishitsuKb As Integer, ByVal pBuzaiFlg As Boolean, ByVal pComboFilter As String)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' フォームのアイコン画像を設定します
        Me.Icon = Share.AppProperty.AppIcon

        _BuzaiFlg = pBuzaiFlg

        ' This is assigned before ComboInitialize because, when BuzaiFlg is False, that method
        ' copies it into the combo's RowFilter; the other constructor leaves it at its initial
        ' value.
        _ComboFilter = pComboFilter

        ' GcMultiRowEx 設定
        Call GridInitialize(GcMultiRowEx1)

        ' 材質区分 Combo設定
        Call ComboInitialize(GcComboBoxExZaishitsuKb)

        GcTextBoxExNo.Text = pCode

        GcTextBoxExZaishitsuName.Text = pName

        If pBuzaiFlg = True Then
            GcComboBoxExZaishitsuKb.SelectedValue = 1
        Else
            GcComboBoxExZaishitsuKb.SelectedValue = pZaishitsuKb
        End If

        ' Manager デフォルトの検索条件で検索
        Call SetData()

    End Sub

    ''' <summary>
    ''' フォーム表示時 検索条件変更イベント設定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub A14SC03_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            ' The handlers are attached only once the form is shown, so the values set in the
            ' constructor do not refilter before the grid is bound.
            AddHandler GcComboBoxExZaishitsuKb.SelectedValueChanged, AddressOf SearchItem_ConditionChanged
            AddHandler GcTextBoxExNo.TextChanged, AddressOf SearchItem_ConditionChanged
            AddHandler GcTextBoxExZaishitsuName.TextChanged, AddressOf SearchItem_ConditionChanged
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' キー操作制御
    ''' </summary>
    ''' <param name="msg"></param>
    ''' <param name="keyData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        Select Case keyData

            ' Enter moves focus forward and Shift+Enter moves it back, visiting only tab stops and
            ' wrapping at the end; returning True consumes the key so the form does not handle it
            ' further.
            Case Keys.Enter
                ' パネル外にフォーカス時
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                Return True

            Case Keys.Enter Or Keys.Shift
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                Return True

        End Select

        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

    ''' <summary>
    ''' 部材名検索条件変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SearchItem_ConditionChanged(ByVal sender As Object, ByVal e As EventArgs)

        Try
            ' MultiRowデータフィルタ設定
            Call SetListFilter()

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try

    End Sub

#Region "GcMultiRowEx Setting & CollectionEx"

    ''' <summary>
    ''' GcMultiRowExのTagをフィールド名とするマッピング
    ''' </summary>
    ''' <param name="pGrid">設定するGrid</param>
    ''' <returns></returns>
    Private Function CreateMapping(ByVal pGrid As Win.Forms.GSMultiRow.GcMultiRowEx) As Collections.CollectionEx
        ' Keys are data field names and values are cell names in the template. Any other grid gets
        ' an empty collection.
        Dim setMapping As New Collections.CollectionEx
        With setMapping
            Select Case True
                Case (pGrid Is GcMultiRowEx1)
                    .Add("No", A14SC03T1.LabelCellNo.Name)
                    .Add("ZaishitsuName", A14SC03T1.LabelCellZaishitsuName.Name)
                    .Add("HanteiText", A14SC03T1.LabelCellHanteiText.Name)
                    .Add("HanteiMinScope", A14SC03T1.LabelCellMinScope.Name)
                    .Add("HanteiMaxScope", A14SC03T1.LabelCellMaxScope.Name)
            End Select
        End With

        Return setMapping

    End Function

    ''' <summary>
    ''' Griの共通設定
    ''' </summary>
    ''' <param name="pGrid"></param>
    ''' <remarks></remarks>
    Private Sub GridInitialize(ByVal pGrid As Win.Forms.GSMultiRow.GcMultiRowEx)

        ' Only GcMultiRowEx1 gets a template and saved settings; any other grid passed in is left
        ' unchanged.
        Dim templateLocal As GrapeCity.Win.MultiRow.Template = Nothing
        Select Case True
            Case (pGrid Is GcMultiRowEx1)
                templateLocal = New Z01SC03T
                ' 追加仕様
                Call ToolsBiz.ReadGridSettings(pGrid, CreateMapping(pGrid), templateLocal)
        End Select
    End Sub

#End Region

    ''' <summary>
    ''' ComboBox初期化
    ''' </summary>
    ''' <param name="pCombo"></param>
    ''' <remarks></remarks>
    Private Sub ComboInitialize(ByVal pCombo As Win.Forms.ValroRo.GcComboBoxEx)
        Dim view As DataView = Nothing
        Dim appendText As String = String.Empty
        Select Case True
            Case pCombo Is GcComboBoxExZaishitsuKb
                ' The combo source is built from the material type enum, then narrowed: to Kb 0
                ' and 1 when BuzaiFlg is set, otherwise to the caller's filter.
                view = AppBiz.ComboSourceForEnum(GetType(ToolsEnum.EnumZaishitsuType), True, True, True)

                If BuzaiFlg = True Then
                    view.RowFilter = String.Format("Kb <= {0}", 1)
                Else
                    view.RowFilter = _ComboFilter
                End If

                Call Share.ShareMethods.CommonComboSettings(pCombo, 0, 2, view)

        End Select
    End Sub

#Region "MultiRow Data Load"

    ''' <summary>
    ''' 一覧情報読込
    ''' </summary>
    ''' <remarks></remarks>
    Private Function SetData() As Integer

        Dim table As DataTable
        ' The table is looked up by a "file_table" key. When it is missing, the grid gets no
        ' DataSource, SetListFilter skips its filter step, and 0 is returned.
        table = AppBiz.AppSet.Tables(String.Format("{0}_{1}", "TowerBuzai.mdb", "ZaishitsuData"))

        Dim rowCount As Integer = 0
        Dim view As DataView = Nothing
        If Not table Is Nothing Then
            ' Binding a copy lets the extra column be added without altering the table shared
            ' through AppBiz.AppSet.
            view = New DataView(table.Copy)
            view.Table.Columns.Add("strNo", GetType(String))

            For Each row As DataRow In view.Table.Rows
                ' strNo holds each row's No value in a String column. It is filled once here, and
                ' the sort still uses the original No column.
                row("strNo") = row("No")

            Next

            GcMultiRowEx1.DataSource = view

            ' 初期フィルター設定
            Call Me.SetListFilter()

            ' The count is taken after the initial filter, so it reflects only the rows that pass
            ' it, not the whole table.
            rowCount = GcMultiRowEx1.Rows.Count

        End If

        Return rowCount

    End Function

#End Region

    ''' <summary>
    ''' 選択項目の取得
    ''' </summary>
    ''' <param name="pFieldName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function GetSelectedRowData(ByVal pFieldName As String) As Object
        Dim value As Object = Nothing
        ' The method returns Nothing before a row is chosen by OK, or when the requested column is
        ' not in the row's table.
        If Me.SelectedRow IsNot Nothing AndAlso Me.SelectedRow.Table.Columns.Contains(pFieldName) Then
            value = Me.SelectedRow(pFieldName)
        End If
        Return value
    End Function

    ''' <summary>
    ''' MultiRowのDataViewのフィルター設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetListFilter()

        ' The extra condition picks BuzaiFlg rows in member mode and BoltFlg rows otherwise, and
        ' it is combined with the on-screen conditions that FieldConditionMapping1 builds.
        If _BuzaiFlg = True Then
            FieldConditionMapping1.OtherConditionalExpression = String.Format("BuzaiFlg = 'True'")
        Else
            FieldConditionMapping1.OtherConditionalExpression = String.Format("BoltFlg = 'True'")
        End If

        Dim filter As String = String.Empty
        ' The WHERE and HAVING keywords are stripped because a DataView RowFilter takes only the
        ' bare expression.
        filter = FieldConditionMapping1.ConditionalExpression.Replace("WHERE", String.Empty).Replace("HAVING", String.Empty)

        If GcMultiRowEx1.DataSource IsNot Nothing Then
            With CType(GcMultiRowEx1.DataSource, DataView)
                .RowFilter = filter
                ' The sort is reapplied on every filter change, so the list stays ordered by No.
                .Sort = "No"
            End With
        End If
    End Sub

    ''' <summary>
    ''' [ OK(&Y) ]ボタンクリック時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ButtonFunctionExOK_Click(sender As System.Object, e As System.EventArgs) Handles ButtonFunctionExOK.Click

        Try
            ' データグリッドの選択無ければ処理しない
            If GcMultiRowEx1.SelectedRows.Count = 0 Then
                ' Without a selection, the dialog stays open and the result properties keep their
                ' current values.
                Exit Sub
            End If

            ' フォーム共通項目へ転記
            _SelectedRow = DirectCast(GcMultiRowEx1.SelectedRows(0).DataBoundItem, DataRowView).Row

            ' Only the first selected row is used.
            Me._ZaishitsuCode = Convert.ToString(_SelectedRow("No"))
            Me._ZaishitsuName = Convert.ToString(_SelectedRow("ZaishitsuName"))
            ' The Object value is converted implicitly to Integer. A null or non-numeric value
            ' throws, the Catch shows it, and the dialog stays open.
            Me._ZaishitsuKb = _SelectedRow("ZaishitsuKb")

            DialogResult = Windows.Forms.DialogResult.OK
            ' Setting DialogResult before Close lets a caller using ShowDialog tell OK from Cancel
            ' and then read the properties.
            Close()

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' [ ｷｬﾝｾﾙ(&N) ]ボタンクリック時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ButtonFunctionExCancel_Click(sender As System.Object, e As System.EventArgs) Handles ButtonFunctionExCancel.Click

        Try

            ' Cancel leaves all result properties untouched.
            DialogResult = Windows.Forms.DialogResult.Cancel
            Close()

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 一覧行ダブルクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GcMultiRowEx1_CellDoubleClick(sender As System.Object, e As GrapeCity.Win.MultiRow.CellEventArgs) Handles GcMultiRowEx1.CellDoubleClick
        Try
            Select Case e.Scope
                ' Only double-clicks on row cells count as a selection; headers and other scopes
                ' are ignored.
                Case GrapeCity.Win.MultiRow.CellScope.Row
                    ' PerformClick reuses the OK handler, so a double-click follows the same
                    ' checks and returns the same result.
                    ButtonFunctionExOK.PerformClick()
            End Select

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub


End Class
