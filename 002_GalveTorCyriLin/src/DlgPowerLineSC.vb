' A search dialog for picking a power line from a grid and handing the chosen row's fields back to
' the caller. The constructor stores the data set and constant struct, binds the grid through
' SetData, then preselects the row whose "Key" cell matches the passed number. Once the form is
' shown, typing in the key or name text boxes re-filters the bound DataView through SetListFilter.
' OK, or a double-click on a row, copies the selected row's columns into the read-only properties
' and closes with DialogResult.OK. Cancel closes without setting them, and ProcessCmdKey turns
' Enter and Shift+Enter into focus moves.
Option Explicit On
Option Strict On

Imports GalveTor.GsData
Imports GalveTor.Collections
Imports GalveTor.Win.Forms
Imports GsData.SQL

Imports GalveTor.Share.AppProperty
Imports GrapeCity.Win.MultiRow
Imports GsData.SQL.SQLBuilder
Imports GsData.SQL.OrderByEnum

Public Class DlgPowerLineSC
    Inherits SearchBoxBase

#Region "プロパティ"
    ''' <summary>
    ''' Holds the DataView from GetPowerLineDataView, which becomes the grid's DataSource;
    ''' SetListFilter filters it through that DataSource.
    ''' </summary>
    Private ListSource As DataView = Nothing
    ''' <summary>
    ''' Stays Nothing until OK succeeds, and the string properties below stay empty, so a caller
    ''' must check DialogResult before using them.
    ''' </summary>
    Private _SelectedItem As DataRowView = Nothing
    Public ReadOnly Property SelectedItem() As DataRowView
        Get
            Return _SelectedItem
        End Get
    End Property

    Private _PLNo As String = String.Empty
    Public ReadOnly Property PLNo() As String
        Get
            Return _PLNo
        End Get
    End Property

    Private _PLKey As String = String.Empty
    Public ReadOnly Property PLKey() As String
        Get
            Return _PLKey
        End Get
    End Property

    Private _PLCode As String = String.Empty
    Public ReadOnly Property PLCode() As String
        Get
            Return _PLCode
        End Get
    End Property

    Private _PLShubetsu As String = String.Empty
    Public ReadOnly Property PLShubetsu() As String
        Get
            Return _PLShubetsu
        End Get
    End Property
    Private _PLSize As String = String.Empty
    Public ReadOnly Property PLSize() As String
        Get
            Return _PLSize
        End Get
    End Property
    Private _PLName As String = String.Empty
    Public ReadOnly Property PLName() As String
        Get
            Return _PLName
        End Get
    End Property

    Private Property CurStDMConst() As StructDMConst

    Private Property CurAppSet() As DataSet = Nothing
#End Region

#Region "コンストラクタ"
    Public Sub New(pAppSet As DataSet, pStDMConst As StructDMConst, pPLNo As String)

        ' この呼び出しは、Windows Form デザイナで必要です。
        InitializeComponent()

        ' Both values must be stored before SetData, because SetData reads them to build the
        ' DataView.
        Me.CurAppSet = pAppSet
        Me.CurStDMConst = pStDMConst

        'データ設定
        SetData()

        ''検索
        ToolsBiz.subMultiRowSelectRowByCodeAndColName(GcMultiRowEx1, pPLNo, "Key")
    End Sub
#End Region

#Region "コントロール系のイベントハンドラ処理"
    Private Sub DlgPowerLineSC_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' The handlers are attached only on Shown, so text set during construction never runs
        ' SetListFilter; Shown fires once per form, so each handler is added once.
        AddHandler GcTextBoxExKeyText.TextChanged, AddressOf GcTextBoxExText_TextChanged
        AddHandler GcTextBoxExNameText.TextChanged, AddressOf GcTextBoxExText_TextChanged
    End Sub
    ''' <summary>
    ''' テキスト変更時にフィルター更新
    ''' </summary>
    Private Sub GcTextBoxExText_TextChanged(sender As Object, e As EventArgs)
        ' A filter expression that DataView rejects raises here and is silently ignored, leaving
        ' the previous filter in place.
        Try
            SetListFilter()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ButtonFunctionExOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonFunctionExOK.Click
        Try
            ' With no selected row, OK does nothing and the dialog stays open.
            If Me.GcMultiRowEx1.SelectedRows.Count = 0 Then
                Exit Sub
            End If

            ' The cast relies on the grid being bound to a DataView, whose rows are DataRowView
            ' items.
            Me._SelectedItem = CType(Me.GcMultiRowEx1.SelectedRows(0).DataBoundItem, DataRowView)

            ' Convert.ToString turns a DBNull column into an empty string, so these properties are
            ' never Nothing.
            _PLCode = Convert.ToString(Me._SelectedItem("PowerLineCode"))
            _PLName = Convert.ToString(Me._SelectedItem("PowerLineName"))
            _PLKey = Convert.ToString(Me._SelectedItem("Key"))
            _PLNo = Convert.ToString(Me._SelectedItem("PowerLineNo"))
            _PLShubetsu = Convert.ToString(Me._SelectedItem("種別"))
            _PLSize = Convert.ToString(Me._SelectedItem("サイズ"))

            ''ＯＫ(ダイアログを閉じる)
            Me.DialogResult = DialogResult.OK

            Me.Close()

        Catch ex As Exception
            MyMessage.MessageShow(ex)

        End Try

    End Sub

    Private Sub ButtonFunctionExCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonFunctionExCancel.Click
        Try

            ''ダイアログを閉じる
            Me.DialogResult = DialogResult.Cancel

            Me.Close()

        Catch ex As Exception
            MyMessage.MessageShow(ex)

        End Try

    End Sub

    Private Sub GcMultiRowEx1_CellDoubleClick(ByVal sender As Object, ByVal e As GrapeCity.Win.MultiRow.CellEventArgs) Handles GcMultiRowEx1.CellDoubleClick
        Try
            ' Only double-clicks inside a row act as OK; header and other scopes fall to Case Else
            ' and are ignored.
            Select Case e.Scope

                Case CellScope.Row
                    Me.ButtonFunctionExOK.PerformClick()

                Case Else
            End Select

        Catch ex As Exception
            MyMessage.MessageShow(ex)

        End Try
    End Sub

#End Region

#Region "関数"
    ''' <summary>
    ''' Maps DataView column names to cell names in the MultiRow template, so only Key and
    ''' PowerLineName are bound to cells.
    ''' </summary>
    Private Function CreateMapping() As CollectionEx
        Dim MapList As New CollectionEx

        ''Mapping
        With MapList
            .Add("Key", MrPowerLineSC1.LabelCellPowerLineKey.Name)
            .Add("PowerLineName", MrPowerLineSC1.LabelCellPowerLineName.Name)
        End With

        Return MapList
    End Function

    Private Sub SetData()
        Dim mapping As CollectionEx = CreateMapping()
        ToolsBiz.SearchGridSettings(GcMultiRowEx1, mapping, MrPowerLineSC1)

        Dim keyHash As String = String.Format("{0}_{1}", CurStDMConst._DM_POWER_LINE, CurStDMConst._DT_POWER_LINE)
        ListSource = ToolsBiz.GetPowerLineDataView(CurAppSet, CurStDMConst)
        ' When no view comes back the grid stays unbound, and SetListFilter then skips filtering.
        If ListSource IsNot Nothing Then
            Me.GcMultiRowEx1.DataSource = ListSource
        End If
    End Sub

    ''' <summary>
    ''' リストをフィルター
    '''FieldConditionMappingオブジェクトは検索用テキスト（関連づけられてるコントロール）に変更があるとEvent（ConditionalExpressionPropertyChanged）が発生します
    '''発生元のソースは検索用テキスト（FieldConditionMappingオブジェクトに関連づけられてるコントロール)に変更があり、かつそれが有効な検索かわかった時（ここでentarキー押されたとか考えればいいです）
    '''この条件はDevのメッセージデータグリッドの無駄なチラつき防止のために設けられています
    '''のでこの場合GcMultiRowEx1のDataSourseにフィルター（.UseSubstring = true）かけています
    ''' </summary>
    Private Sub SetListFilter()
        Dim strConditionalExpression As String = String.Empty

        '''Replace("HAVING", String.Empty)をした理由は現段階ではFieldConditionMappingオブジェクトで設定したエクスプレッション文字列にHAVINGが含まれているからです。
        strConditionalExpression = FieldConditionMapping1.ConditionalExpression.Replace("WHERE", String.Empty).Replace("HAVING", String.Empty)

        If Not (Me.GcMultiRowEx1.DataSource Is Nothing) Then
            Dim BindingList As DataView = CType(Me.GcMultiRowEx1.DataSource, DataView)
            ' An empty expression clears RowFilter and shows every row again.
            BindingList.RowFilter = strConditionalExpression
        End If
    End Sub

#End Region

#Region "Enterキーでのタブ遷移"
    ''' <summary>
    ''' エンターキー制御
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
        Try
            ' On a button, plain Enter goes to the base handler so the button is pressed as usual.
            If TypeOf Me.ActiveControl Is ObtaTra.ButtonEx _
                Or TypeOf Me.ActiveControl Is ObtaTra.ButtonFunctionEx _
                 Or TypeOf Me.ActiveControl Is Button Then

                '''ボタン上ではなにもしない

            Else

                '''テンキーエンターキーが押されたとき
                If keyData = Keys.Enter Then
                    ' Moves focus forward through tab stops, including nested controls, wrapping
                    ' from last to first.
                    SelectNextControl(ActiveControl, True, True, True, True)
                    Return True
                End If

            End If

            '''Shift+エンターキーが押されたとき
            If keyData = (Keys.Shift Or Keys.Enter) Then
                SelectNextControl(ActiveControl, False, True, True, True)
                Return True
            End If
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try

        ' Any key not handled above gets the normal form processing.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
#End Region

End Class
