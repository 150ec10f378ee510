' Lists the rows of the AppSet "BoltData" table in a grid and narrows them by the search inputs.
' On OK it stores the selected row and several of its columns for the caller to read. The
' constructor builds the grid and the combos, fills the inputs from its arguments, then binds a
' copied table and applies the filter once. The Shown handler then wires every input so that each
' change re-runs SetListFilter. The OK button and a row double-click both end in the same handler,
' which fills the read-only properties before closing with DialogResult.OK.
Imports GalveTor

Public Class Z01SC02
    ''' <summary>
    ''' These fields change only in the OK click handler. After Cancel they still hold the Nothing,
    ''' empty and zero defaults set here.
    ''' </summary>
    Private _SelectedRow As DataRow = Nothing
    Private _BoltCode As String = String.Empty
    Private _BoltSizeName As String = String.Empty
    Private _BoltSizeKb As Integer = 0
    Private _BoltYukouKei As Decimal = 0D
    Private _BoltZaishitsuKb As Integer = 0

    ''' <summary>ボルトマスタDataRow</summary>
    Friend ReadOnly Property SelectedRow() As DataRow
        Get
            Return _SelectedRow
        End Get
    End Property
    ''' <summary>選択したNo</summary>
    Friend ReadOnly Property BoltCode() As String
        Get
            Return _BoltCode
        End Get
    End Property
    ''' <summary>選択した呼び名称</summary>
    Friend ReadOnly Property BoltSizeName() As String
        Get
            Return _BoltSizeName
        End Get
    End Property
    ''' <summary>選択したサイズ区分</summary>
    Friend ReadOnly Property BoltSizeKb() As Integer
        Get
            Return _BoltSizeKb
        End Get
    End Property
    ''' <summary>選択した有効径</summary>
    Friend ReadOnly Property BoltYukouKei() As Decimal
        Get
            Return _BoltYukouKei
        End Get
    End Property
    ''' <summary>選択した材質区分</summary>
    Friend ReadOnly Property BoltZaishitsuKb() As Integer
        Get
            Return _BoltZaishitsuKb
        End Get
    End Property

    Friend Sub New(ByVal pCode As String, ByVal pName As String, ByVal pSizeKb As Integer, ByVal pZaishitsuKb As Integer)
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' The combos must get their data sources before SelectedValue is assigned, or the passed
        ' codes would have no item to match.
        Icon = GalveTor.Share.AppProperty.AppIcon

        GridInitialize(Me.GcMultiRowEx1)
        ComboInitialize(Me.GcComboBoxExSizeType)
        ComboInitialize(Me.GcComboBoxExZaishitsuKb)

        Me.GcTextBoxExNo.Text = pCode
        Me.GcTextBoxExBoltName.Text = pName
        Me.GcComboBoxExSizeType.SelectedValue = pSizeKb
        Me.GcComboBoxExZaishitsuKb.SelectedValue = pZaishitsuKb

        ' No change handlers are attached yet, so setting the inputs above does not filter.
        ' SetData applies the filter once, after the grid is bound.
        SetData()
    End Sub

    ''' <summary>
    ''' Shownイベント処理
    ''' </summary>
    Private Sub A14SC02_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        Try
            AddHandler GcComboBoxExSizeType.SelectedValueChanged, AddressOf SearchItem_ConditionChanged

            AddHandler GcComboBoxExZaishitsuKb.SelectedValueChanged, AddressOf SearchItem_ConditionChanged

            AddHandler GcTextBoxExNo.TextChanged, AddressOf SearchItem_ConditionChanged

            AddHandler GcTextBoxExBoltName.TextChanged, AddressOf SearchItem_ConditionChanged

        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Enter moves focus to the next tab stop, and Shift+Enter moves it to the previous one,
        ' wrapping at either end. Returning True consumes the key, so the form does not handle
        ' Enter any further.
        Select Case keyData
            Case Keys.Enter
                SelectNextControl(Me.ActiveControl, True, True, True, True)
                Return True
            Case CType(Windows.Forms.Keys.Enter Or _
                       Windows.Forms.Keys.Shift, Windows.Forms.Keys)
                SelectNextControl(Me.ActiveControl, False, True, True, True)
                Return True
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
    End Function

    ''' <summary>
    '''  検索条件変更イベント処理
    ''' </summary>
    Private Sub SearchItem_ConditionChanged(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Call SetListFilter()
        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub

#Region "初期処理"
    ''' <summary>
    ''' マッピングする
    ''' </summary>
    ''' <param name="pGrid">マッピングする対象</param>
    ''' <returns>CollectionEx</returns>
    Private Function CreateMapping(ByVal pGrid As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx) As GalveTor.Collections.CollectionEx
        ' Maps data column names to the names of the template's label cells. A grid other than
        ' GcMultiRowEx1 gets an empty collection.
        Dim NayoseDic As New GalveTor.Collections.CollectionEx()

        With NayoseDic
            Select Case True
                Case pGrid Is GcMultiRowEx1
                    .Add("No", Me.A14SC02T1.LabelCellNo.Name)
                    .Add("BoltName", Me.A14SC02T1.LabelCellBoltName.Name)
                    .Add("BoltZaishitsuKbName", Me.A14SC02T1.LabelCellBoltZaishitsuKbName.Name)
                    .Add("YukouKei", Me.A14SC02T1.LabelCellYukouKei.Name)

            End Select
        End With

        Return NayoseDic
    End Function

    ''' <summary>
    ''' グリッドを初期化する
    ''' </summary>
    ''' <param name="pGrid">対象グリッド</param>
    Private Sub GridInitialize(ByVal pGrid As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx)
        Dim MyTemplate As GrapeCity.Win.MultiRow.Template = Nothing
        ' Only GcMultiRowEx1 is handled. Any other grid is left unchanged.
        Select Case True
            Case pGrid Is GcMultiRowEx1
                MyTemplate = New Z01SC02T()
                CyriLin.ToolsBiz.ReadGridSettings(pGrid, CreateMapping(pGrid), MyTemplate)
        End Select
    End Sub
    ''' <summary>
    ''' コンボボックスの初期設定
    ''' </summary>
    ''' <param name="pCombo">対象コンボボックス</param>
    Private Sub ComboInitialize(ByVal pCombo As GalveTor.Win.Forms.ValroRo.GcComboBoxEx)
        Dim ComboSource As DataView = Nothing
        Dim FilterString As String = String.Empty

        Select Case True
            Case pCombo Is Me.GcComboBoxExSizeType
                ComboSource = AppBiz.ComboSourceForEnum(GetType(CyriLin.ToolsEnum.EnumInchOrMiliSizeType), True, True, True)
                Share.ShareMethods.CommonComboSettings(pCombo, 0, 2, ComboSource)
            Case pCombo Is Me.GcComboBoxExZaishitsuKb
                ComboSource = AppBiz.ComboSourceForEnum(GetType(CyriLin.ToolsEnum.EnumZaishitsuType), True, True, True)
                Share.ShareMethods.CommonComboSettings(pCombo, 0, 2, ComboSource)

        End Select
    End Sub
#End Region

    ''' <summary>
    ''' データを取得して渡されたグリッドにバインドする。
    ''' </summary>
    Private Function SetData() As Integer
        ' The key resolves to "TowerBuzai.mdb_BoltData". If that table is missing, nothing is
        ' bound and the function returns 0.
        Dim BoltTable As DataTable = AppBiz.AppSet.Tables(String.Format("{0}_{1}", "TowerBuzai.mdb", "BoltData"))
        Dim DtView As DataView = Nothing
        Dim BoltZaishitsuKbName As GalveTor.CyriLin.ToolsEnum.EnumZaishitsuType
        Dim MyValue As Integer = 0

        If Not BoltTable Is Nothing Then
            ' A copy is used, so the two added columns and the filter never touch the table shared
            ' through AppSet. _SelectedRow will therefore belong to this copy.
            DtView = New DataView(BoltTable.Copy())
            'カラムの追加
            DtView.Table.Columns.Add("strNo", GetType(System.String))
            DtView.Table.Columns.Add("BoltZaishitsuKbName", GetType(System.String))

            For Each pRow As DataRow In DtView.Table.Rows
                BoltZaishitsuKbName = 0
                pRow("strNo") = pRow("No")
                ' A DBNull in BoltZaishitsuKb makes CInt throw here. The constructor has no Try,
                ' so the error reaches the code creating the dialog.
                BoltZaishitsuKbName = CInt(pRow("BoltZaishitsuKb"))
                pRow("BoltZaishitsuKbName") = GalveTor.GsAttribute.EnumStringAttribute.GetValue(BoltZaishitsuKbName, 0)
            Next

            Me.GcMultiRowEx1.DataSource = DtView

            Call SetListFilter()

            ' The count is taken after the filter, so it reflects the rows that match the initial
            ' inputs.
            MyValue = Me.GcMultiRowEx1.Rows.Count
        End If

        Return MyValue
    End Function

    ''' <summary>
    ''' メインデータ選択処理
    ''' </summary>
    ''' <returns>Data</returns>
    Friend Function GetSelectedRowData(ByVal pFieldName As String) As Object
        ' Returns Nothing when OK has not succeeded or the column does not exist. A DBNull cell is
        ' returned as it is.
        Dim MyValue As Object = Nothing
        If Not _SelectedRow Is Nothing Then
            If _SelectedRow.Table.Columns.Contains(pFieldName) Then
                MyValue = _SelectedRow(pFieldName)
            End If
        End If
        Return MyValue
    End Function

    ''' <summary>
    ''' リストフィルター制御
    ''' </summary>
    Private Sub SetListFilter()
        Dim fillterString As String = String.Empty

        ' The keywords are stripped so the expression fits DataView.RowFilter. For example, "WHERE
        ' BoltName LIKE 'M%'" becomes " BoltName LIKE 'M%'".
        fillterString = Me.FieldConditionMapping1.ConditionalExpression.Replace("WHERE", String.Empty).Replace("HAVING", String.Empty)

        ' DataSource is still Nothing before SetData binds it, or when the table was not found. In
        ' that case filtering is skipped.
        If Me.GcMultiRowEx1.DataSource IsNot Nothing Then
            Dim dv As DataView = CType(Me.GcMultiRowEx1.DataSource, DataView)
            dv.RowFilter = fillterString
            ' The sort is set again on every call, so the view always stays ordered by No.
            dv.Sort = "No"
        End If
    End Sub

#Region " 画面操作 "
    ''' <summary>
    '''  OKボタンクリック
    ''' </summary>
    Private Sub ButtonFunctionExOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFunctionExOK.Click
        Try
            ' With no row selected, the dialog stays open and nothing is stored.
            If Me.GcMultiRowEx1.SelectedRows.Count = 0 Then
                Exit Sub
            End If
            ' _SelectedRow is assigned before the conversions below. If one of them throws on a
            ' DBNull, the message is shown and the dialog stays open, with only some fields
            ' updated.
            _SelectedRow = CType(Me.GcMultiRowEx1.SelectedRows(0).DataBoundItem, DataRowView).Row
            _BoltCode = Convert.ToString(Me._SelectedRow("No"))
            _BoltSizeName = Convert.ToString(Me._SelectedRow("BoltName"))
            _BoltZaishitsuKb = CInt(Me._SelectedRow("BoltZaishitsuKb"))
            _BoltYukouKei = CType(Me._SelectedRow("YukouKei"), Decimal)
            _BoltSizeKb = CType(Me._SelectedRow("BoltType"), Integer)

            ' Setting DialogResult before Close gives ShowDialog its OK result.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub
    ''' <summary>
    '''  キャンセルボタンクリック
    ''' </summary>
    Private Sub ButtonFunctionExCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFunctionExCancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub
    ''' <summary>
    '''  データグリッドダブルクリック
    ''' </summary>
    Private Sub GcMultiRowEx1_CellDoubleClick(ByVal sender As Object, ByVal e As GrapeCity.Win.MultiRow.CellEventArgs) Handles GcMultiRowEx1.CellDoubleClick
        Try
            ' Only a double-click on a data row counts. It then runs the OK handler, so the same
            ' checks and assignments apply.
            Select Case e.Scope
                Case GrapeCity.Win.MultiRow.CellScope.Row
                    Me.ButtonFunctionExOK.PerformClick()
            End Select
        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub
#End Region

End Class
