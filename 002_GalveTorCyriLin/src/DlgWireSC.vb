' Shows a filterable list of wire rows and hands the chosen row's fields back to the caller. The
' constructor stores the DataSet and settings, binds the grid through SetData, and then preselects
' the row whose Key matches the wire number passed in. After the form is shown, edits in the key
' and name boxes reapply a row filter to the bound DataView. OK, or a double-click on a row,
' copies the selected row into private fields behind the read-only properties, sets DialogResult
' to OK and closes, so the caller reads those properties after the dialog returns.
#Region "Imports"
Option Strict On
Option Explicit On
Imports GrapeCity.Win.MultiRow
Imports GalveTor.GsData
Imports GalveTor.GsAttribute
Imports GalveTor.Share
Imports GalveTor.CyriLin.ToolsBiz
#End Region
Public Class DlgWireSC
    Inherits GalveTor.Win.Forms.SearchBoxBase

    ''' <summary>
    ''' Holds the view from GetWireDataView; when it is Nothing the grid gets no data source and
    ''' SetListFilter does nothing.
    ''' </summary>
    Private ListSource As DataView = Nothing
    Private _SelectedItem As DataRowView = Nothing
    ''' <summary>管理No</summary>
    Private _WLNo As String = String.Empty
    Public ReadOnly Property SelectedItem() As DataRowView
        Get
            Return Me._SelectedItem
        End Get
    End Property
    Public ReadOnly Property WLNo() As String
        Get
            Return Me._WLNo
        End Get
    End Property
    ''' <summary>
    ''' This is a public auto-property, so it can be written from outside as well; OK overwrites it
    ''' with the selected row's Key.
    ''' </summary>
    Public Property _WLKey As String = String.Empty
    Public ReadOnly Property WLKey() As String
        Get
            Return Me._WLKey
        End Get
    End Property
    Public ReadOnly Property WLCode() As String
        Get
            Return Me._WLCode
        End Get
    End Property
    Public ReadOnly Property WLShubetsu() As String
        Get
            Return Me._WLShubetsu
        End Get
    End Property
    Public ReadOnly Property WLSenshu() As ToolsEnum.EnumWireSenshuType
        Get
            Return Me._WLSenshu
        End Get
    End Property
    ''' <summary>
    ''' The name comes from EnumStringAttribute with index 0; before OK it is taken from the IsNone
    ''' member.
    ''' </summary>
    Public ReadOnly Property WLSenshuName() As String
        Get
            Return EnumStringAttribute.GetValue(Me._WLSenshu, 0)
        End Get
    End Property
    Public ReadOnly Property WLSize() As String
        Get
            Return Me._WLSize
        End Get
    End Property
    Public ReadOnly Property WLName() As String
        Get
            Return Me._WLName
        End Get
    End Property
    Private _WLCode As String = String.Empty
    Private _WLShubetsu As String = String.Empty
    Private _WLSenshu As ToolsEnum.EnumWireSenshuType = ToolsEnum.EnumWireSenshuType.IsNone
    Private _WLSize As String = String.Empty
    Private _WLName As String = String.Empty
    ''' <summary>
    ''' ユーザー設定プロパティ
    ''' </summary>
    Private _CurStDMConst As AppProperty.StructDMConst = New AppProperty.StructDMConst
    Private Property CurStDMConst() As AppProperty.StructDMConst
        Get
            Return Me._CurStDMConst
        End Get
        Set(ByVal value As AppProperty.StructDMConst)
            Me._CurStDMConst = value
        End Set
    End Property
    ''' <summary>
    ''' 作業用データベース
    ''' </summary>
    Private _CurAppSet As DataSet = Nothing
    Private Property CurAppSet() As DataSet
        Get
            Return Me._CurAppSet
        End Get
        Set(ByVal value As DataSet)
            Me._CurAppSet = value
        End Set
    End Property

    Public Sub New(ByVal pAppSet As DataSet, ByVal pStDMConst As AppProperty.StructDMConst, ByVal pWireNo As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        Me.InitializeComponent()

        ' InitializeComponent must run first, because SetData configures GcMultiRowEx1 and
        ' MrWireSC1, which the designer creates.
        Me.CurStDMConst = pStDMConst
        Me.CurAppSet = pAppSet

        SetData()

        'キー：検索設定
        subMultiRowSelectRowByCodeAndColName(GcMultiRowEx1, pWireNo, "Key")

    End Sub

    ''' <summary>
    ''' Because the handlers are attached here rather than in the constructor, TextChanged raised
    ''' before the form is first shown does not filter the list.
    ''' </summary>
    Private Sub DlgWireSC_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        '変更時処理
        AddHandler GcTextBoxExKeyText.TextChanged, AddressOf GcTextBoxExText_TextChanged
        AddHandler GcTextBoxExNameText.TextChanged, AddressOf GcTextBoxExText_TextChanged

    End Sub

    Private Sub GcTextBoxExText_TextChanged(ByVal sender As Object, ByVal e As EventArgs)

        ' Any error from building or applying the filter, such as an expression the DataView
        ' rejects, is ignored so that typing never raises a message.
        Try
            SetListFilter()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' ＯＫ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ButtonFunctionExOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonFunctionExOK.Click

        Try
            ' With no selected row the dialog stays open and the result properties keep their
            ' previous values.
            If GcMultiRowEx1.SelectedRows.Count = 0 Then Return

            Dim pSelectedItem As DataRowView = CType(GcMultiRowEx1.SelectedRows(0).DataBoundItem, DataRowView)
            ' If 線種 is null or not convertible, the cast throws before any result field changes.
            Dim pSenshu As ToolsEnum.EnumWireSenshuType = CType(pSelectedItem("線種"), ToolsEnum.EnumWireSenshuType)
            Me._SelectedItem = pSelectedItem

            Me._WLKey = Convert.ToString(Me._SelectedItem("Key"))
            Me._WLName = Convert.ToString(Me._SelectedItem("WireName"))

            Me._WLNo = Convert.ToString(Me._SelectedItem("No"))
            Me._WLShubetsu = Convert.ToString(Me._SelectedItem("種別"))
            ' The catch shows the error and keeps the dialog open.
            Me._WLSenshu = pSenshu
            Me._WLSize = Convert.ToString(Me._SelectedItem("径"))
            ' If 種別 is "X", the line type's integer value is 3 and 径 is "2.0", WLCode becomes
            ' "X32.0"; the parts are joined with no separator.
            Me._WLCode = String.Format("{0}{1}{2}", Me._WLShubetsu, CStr(CInt(Me._WLSenshu)), Me._WLSize)

            ' Setting DialogResult on a modal form already ends it; Close also covers the case
            ' where the form was shown modeless.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try

    End Sub

    ''' <summary>
    ''' キャンセル
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ButtonFunctionExCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonFunctionExCancel.Click

        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub GcMultiRowEx1_CellDoubleClick(ByVal sender As Object, ByVal e As CellEventArgs) Handles GcMultiRowEx1.CellDoubleClick

        Try
            ' Only a double-click inside a row acts; header and other scopes are ignored.
            ' PerformClick reuses the OK logic, including the check for a selected row.
            Select Case e.Scope
                Case CellScope.Row
                    Me.ButtonFunctionExOK.PerformClick()
            End Select
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 項目マップ設定
    ''' </summary>
    Private Function CreateMapping() As Collections.CollectionEx

        ' Each entry maps a data column name to the name of the template cell it binds to; only
        ' Key and WireName are mapped.
        Dim MyMapping As New Collections.CollectionEx()

        '列名キー
        '列名値：GcMultiRowExセルバインド名
        With MyMapping
            .Add("Key", MrWireSC1.LabelCellPowerLineKey.Name)
            .Add("WireName", MrWireSC1.LabelCellPowerLineName.Name)
        End With

        Return MyMapping

    End Function

    ''' <summary>
    ''' データ設定
    ''' </summary>
    Private Sub SetData()

        Dim pMapping As GalveTor.Collections.CollectionEx = Me.CreateMapping()
        SearchGridSettings(GcMultiRowEx1, pMapping, Me.MrWireSC1)

        Dim PowerLineName As String = String.Format("{0}_{1}", Me.CurStDMConst._DM_WIRE, Me.CurStDMConst._DT_WIRE)

        Me.ListSource = GetWireDataView(Me.CurAppSet, Me.CurStDMConst)

        If Not Me.ListSource Is Nothing Then Me.GcMultiRowEx1.DataSource = Me.ListSource

    End Sub

    Private Sub SetListFilter()

        Dim pConditionalExpression As String = String.Empty
        ' Removing the WHERE and HAVING keywords leaves a bare predicate that DataView.RowFilter
        ' accepts, for example "WHERE Key LIKE 'A%'" becomes " Key LIKE 'A%'". The replacement is
        ' case-sensitive and removes the words wherever they appear.
        pConditionalExpression = Me.FieldConditionMapping1.ConditionalExpression.Replace("WHERE", String.Empty).Replace("HAVING", String.Empty)

        If Not Me.GcMultiRowEx1.DataSource Is Nothing Then
            ' The cast holds because SetData only ever assigns ListSource, a DataView, as the data
            ' source.
            CType(Me.GcMultiRowEx1.DataSource, DataView).RowFilter = pConditionalExpression
        End If

    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        Try
            'Enter key
            If Not (TypeOf Me.ActiveControl Is Win.Forms.ObtaTra.ButtonEx Or TypeOf Me.ActiveControl Is Win.Forms.ObtaTra.ButtonFunctionEx Or TypeOf Me.ActiveControl Is Button) AndAlso keyData = Keys.Enter Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                Return True
                'Shift + Enter
            ElseIf keyData = (Keys.Shift Or Keys.Enter) Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                Return True
            End If

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try

        ' Keys not handled above, and any key after an exception, keep their normal processing.
        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function


End Class
