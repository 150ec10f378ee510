' Extends the MultiRow combo box cell so it can act as a help-message source and carry an
' input-check setting. When the cell is entered or left, it resolves the actual cell and passes it
' to HelpMessage.SetHelpMessage with True or False. The help text properties (explanation, item
' name, override limit message and target display cell) are read through IHelpMessageCell. The
' selection properties locate the current Value among the list items. SelectedIndex searches the
' value sub-item column, SelectedItem turns that index into a row of the bound DataTable or
' DataView, and the obsolete SelectedRow rebuilds a filtered view over the underlying table. Clone
' copies the added properties after the base clone, so any new field must be copied there as well.
Imports GrapeCity.Win.MultiRow
Imports System.ComponentModel
Imports GalveTor.Share
Imports GalveTor.Share.Editors
Imports GalveTor.Win.Forms.GsCheck
Imports GalveTor.Win.Forms.GsHelp
Imports GrapeCity.Win.MultiRow.InputMan
Namespace Win.Forms.GSMultiRow.InputMan

#Region "IHelpMessageCell実装の為 2012.09.06"
    ''' <summary>
    ''' IHelpMessageCell実装の為 2012.09.06
    ''' </summary>
    ''' <remarks></remarks>
#End Region
    <LicenseProvider(GetType(LicenseProvider))> _
    Public Class GcComboBoxCellEx
        Inherits GrapeCity.Win.MultiRow.InputMan.GcComboBoxCell
        Implements GalveTor.Win.Forms.GsHelp.IHelpMessageCell, GalveTor.Win.Forms.GsCheck.IInputCheck

#Region " コンストラクタ "

        ''' <summary>
        ''' Parameterless constructor used by the designer and by the base clone path; it adds no
        ''' state beyond the field initializers.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal initialization As Boolean)
            MyBase.New(initialization)
        End Sub

#End Region

        ''' <summary>
        ''' 生成時から設定されているDataSource(DataTable/DataView)上の条件にて、実際に選択されているDataRowを返します。
        ''' </summary>
        ''' <version>Ver.G/NH-001 2012.11.22</version>
        <Obsolete("[SelectedItem]を使用してください。")> _
        <Browsable(False)> _
        Public ReadOnly Property SelectedRow() As DataRow
            Get
                ' A fresh DataView over the underlying table is used so that the bound source's
                ' own filter and sort are never changed by the lookup below.
                Dim dv As System.Data.DataView = Nothing
                Select Case True
                    Case TypeOf DataSource Is DataTable
                        dv = New DataView(CType(DataSource, DataTable))
                    Case TypeOf DataSource Is DataView
                        ' For a DataView source only its Table is taken here, so the view's
                        ' RowFilter has to be re-applied separately in the next steps.
                        dv = New DataView(CType(DataSource, DataView).Table)
                    Case Else
                        '定義不能
                        Return Nothing
                End Select
                Dim rowFilter As String = String.Empty
                If TypeOf DataSource Is DataView Then
                    rowFilter = CType(DataSource, DataView).RowFilter
                End If
                ' The existing filter is wrapped in parentheses so its OR clauses cannot bind to
                ' the appended equality. For example, "A = 1 OR B = 2" becomes "(A = 1 OR B = 2)
                ' AND ".
                If String.IsNullOrEmpty(rowFilter) = False Then
                    rowFilter = String.Format("({0}) AND ", rowFilter)
                End If
                ' ValueSubItemIndex is used directly as a column index of the table, so the order
                ' of the list's sub-items must match the table's column order for the right key
                ' column to be chosen.
                Dim colName As String = dv.Table.Columns.Item(Me.ValueSubItemIndex).ColumnName
                Select Case True
                    ' Numeric columns are compared without quotes, and a Value of Nothing becomes
                    ' an "Is Null" test. For example, a numeric column CODE with Value 5 yields
                    ' "CODE = 5".
                    Case ShareMethods.IsNumberType(dv.Table.Columns.Item(Me.ValueSubItemIndex).DataType)
                        If Me.Value Is Nothing Then
                            rowFilter += String.Format("{0} Is Null", colName)
                        Else
                            rowFilter += String.Format("{0} = {1}", colName, Me.Value)
                        End If
                    Case Else
                        ' Non-numeric values are quoted, with embedded single quotes doubled. A
                        ' value of O'Neil becomes NAME = 'O''Neil', which keeps the filter
                        ' expression parseable.
                        rowFilter += String.Format("{0} = '{1}'", colName, Convert.ToString(Me.Value).Replace("'", "''"))
                End Select
                dv.RowFilter = rowFilter
                ' No match returns Nothing; when several rows match, only the first row of the
                ' view is returned.
                If dv.Count = 0 Then
                    Return Nothing
                End If

                Return dv.Item(0).Row
            End Get
        End Property

        ''' <summary>
        ''' 
        ''' </summary>
        ''' <version>Ver.G/NH-001 2012.11.22</version>
        <Browsable(False)> _
        Public ReadOnly Property SelectedIndex() As Integer
            Get
                ' FindObject searches the value sub-item column for Value starting after position
                ' -1; SelectedItem treats a negative result as no selection.
                Return Me.FindObject(Me.Value, -1, Me.ValueSubItemIndex)
            End Get
        End Property
        <Browsable(False)> _
        Public ReadOnly Property SelectedItem() As Object
            Get
                Dim index As Integer = Me.SelectedIndex
                ' The order of the cases matters: a null source and a negative index are rejected
                ' before any indexing can go out of range.
                Select Case True
                    Case Me.DataSource Is Nothing
                        Return Nothing
                    Case index < 0
                        Return Nothing
                    Case TypeOf Me.DataSource Is DataTable
                        ' A DataTable source yields a DataRow, while a DataView source yields the
                        ' view's item, so callers receive different object types depending on how
                        ' the cell was bound.
                        Return CType(Me.DataSource, DataTable).Rows(index)
                    Case TypeOf Me.DataSource Is DataView
                        Return CType(Me.DataSource, DataView)(index)
                    Case Else
                        Return Nothing
                End Select
            End Get
        End Property

#Region "Draw時IHelpMessageCell.AutoCreateLimitMessageにて取得される文字列です。"
        ''' <summary>
        ''' Draw時IHelpMessageCell.AutoCreateLimitMessageにて取得される文字列です。
        ''' </summary>
        ''' <version>Ver.G/NH-001 2012.11.22</version>
        <Browsable(False)> _
        Public ReadOnly Property AutoCreateLimitMessage() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageCell.AutoCreateLimitMessage
            Get
                ' The limit text is computed on each read by HelpMessage.GetScopeString from this
                ' cell; it is not stored.
                Return HelpMessage.GetScopeString(Me)
            End Get
        End Property
#End Region

#Region "Mouseの乗っているセルが有する説明 2012.09.06"
        Private _ExplaintText As String = String.Empty
        ''' <summary>
        ''' Mouseの乗っているセルが有する説明文を取得設定します。
        ''' </summary>
        ''' <version>Ver.G/NH-001 2012.11.22</version>
        <Description("入力内容の説明などを取得/設定します。")> _
        <Category("MyPropertyHelp")> _
        <DefaultValue("")> _
        Public Property ExplaintText() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageCell.ExplaintText
            Get
                Return _ExplaintText
            End Get
            Set(ByVal value As String)
                _ExplaintText = value
            End Set
        End Property
#End Region

        Private _CellName As String = String.Empty
        ''' <summary>
        ''' 任意とします。例：納品書テンプレートのDD寄附ツキ？
        ''' </summary>
        ''' <version>Ver.G/NH-001 2012.11.22</version>
        <Category("MyPropertyHelp")> _
        <Description("項目の用途を表す名称を取得/設定します。")> _
        <DefaultValue("")> _
        Public Property CellName() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageCell.ItemName
            Get
                Return _CellName
            End Get
            Set(ByVal value As String)
                _CellName = value
            End Set
        End Property

        Private _OverWriteLimitMessage As String = String.Empty
        ''' <summary>
        ''' 手入力値参照元を設定したりする場合にAutoCreateLimitMessage以上に優先して表示すべき改定メッセージがあればセットさせる様にしたらヘルプ表示時の「前回入力値(Value or SelectedValuePath)が取得元と違う場合にそれを明示する術がなかったのでやっとつくりました。
        ''' </summary>
        ''' <version>Ver.G/NH-001 2012.11.22</version>
        <Category("MyPropertyHelp")> _
        <Description("何らかの制限を通知するためのメッセージを取得/設定します。指定した場合自動生成される範囲より優先されます。")> _
        <DefaultValue("")> _
        Public Property OverWriteLimitMessage() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageCell.OverWriteLimitMessage
            Get
                Return _OverWriteLimitMessage
            End Get
            Set(ByVal value As String)
                _OverWriteLimitMessage = value
            End Set
        End Property

        ''' <summary>
        ''' 
        ''' </summary>
        ''' <version>Ver.G/NH-001 2012.11.22</version>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        <Browsable(False)> _
        Public Shadows Property Scope() As ValueScope Implements GalveTor.Win.Forms.GsHelp.IHelpMessageCell.Scope
            Get
                ' Shadows the base Scope, so code that goes through the help interface gets
                ' Nothing here, and any assigned value is discarded.
                Return Nothing
            End Get
            Set(ByVal value As ValueScope)
                '何もしない
            End Set
        End Property


#Region "DrawHelpMessage()の出力先となるCell 2012.09.06"
        Private _TargetCell As GrapeCity.Win.MultiRow.Cell = Nothing
        <Description("生成したヘルプメッセージを実際に表示させるセルを取得/設定します。RowSection以外のセルを指定してください。")> _
        <Category("MyPropertyHelp")> _
        Public Property TargetCell() As GrapeCity.Win.MultiRow.Cell Implements IHelpMessageCell.TargetCell
            Get
                Return _TargetCell
            End Get
            Set(ByVal value As GrapeCity.Win.MultiRow.Cell)
                ' Only cells whose section type is exactly Row are rejected. Nothing and cells in
                ' other sections, such as headers or footers, are accepted.
                If value Is Nothing = False _
                AndAlso value.Section Is Nothing = False _
                AndAlso value.Section.GetType Is GetType(GrapeCity.Win.MultiRow.Row) Then
                    Throw New ArgumentException("Rowセクションのセルを指定する事はできません。", "value")
                End If
                _TargetCell = value
            End Set
        End Property
        ''' <summary>
        ''' Designer convention: TargetCell is written to generated code only when it is set, and
        ''' ResetTargetCell clears it through the setter.
        ''' </summary>
        Private Function ShouldSerializeTargetCell() As Boolean
            Return Not Me.TargetCell Is Nothing
        End Function
        Protected Sub ResetTargetCell()
            Me.TargetCell = Nothing
        End Sub
#End Region

#Region "Mouseの乗っているセルに応じたEnter時の動作です。"
        Protected Overrides Sub OnEnter(ByVal e As GrapeCity.Win.MultiRow.CellEventArgs)
            ' The help message is shown for the cell resolved from the event arguments before the
            ' base Enter handling runs.
            Dim cell As GrapeCity.Win.MultiRow.Cell = GcMultiRowExBase.GetCell(Me.GcMultiRow, e)
            HelpMessage.SetHelpMessage(cell, True)
            MyBase.OnEnter(e)
        End Sub

#End Region

#Region "Mouseの乗っているセルに応じたLeave時の動作です。"
        Protected Overrides Sub OnLeave(ByVal e As GrapeCity.Win.MultiRow.CellEventArgs)
            Dim cell As GrapeCity.Win.MultiRow.Cell = GcMultiRowExBase.GetCell(Me.GcMultiRow, e)
            ' Passing False removes or hides the help for the resolved cell before the base Leave
            ' handling runs.
            HelpMessage.SetHelpMessage(cell, False)
            MyBase.OnLeave(e)
        End Sub

#End Region

#Region "Clone()時の動作です。"
        Public Overrides Function Clone() As Object
            Dim c As GcComboBoxCellEx = Nothing
            ' The base clone does not carry the added properties, so each one is copied
            ' explicitly. TargetCell goes through its setter, which re-applies the Row-section
            ' check.
            c = CType(MyBase.Clone, GcComboBoxCellEx)

            c.ExplaintText = Me.ExplaintText
            c.CellName = Me.CellName
            c.OverWriteLimitMessage = Me.OverWriteLimitMessage
            c.TargetCell = Me.TargetCell
            c.InputCheckProcess = Me.InputCheckProcess

            Return c
        End Function
#End Region

        Protected Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal formattedValue As Object, ByVal style As GrapeCity.Win.MultiRow.CellStyle)
            MyBase.InitializeEditingControl(rowIndex, formattedValue, style)

            Dim recordControl As GrapeCity.Win.MultiRow.InputMan.GcComboBoxEditingControl = Nothing
            recordControl = TryCast(Me.GcMultiRow.EditingControl, GrapeCity.Win.MultiRow.InputMan.GcComboBoxEditingControl)

        End Sub

        Protected Overrides Sub TerminateEditingControl(ByVal rowIndex As Integer)
            MyBase.TerminateEditingControl(rowIndex)

            Dim recordControl As GrapeCity.Win.MultiRow.InputMan.GcComboBoxEditingControl = Nothing
            recordControl = TryCast(Me.GcMultiRow.EditingControl, GrapeCity.Win.MultiRow.InputMan.GcComboBoxEditingControl)
        End Sub
#Region "入力値チェック実行条件"
        ''' <summary>
        ''' Defaults to IsNone, which matches the DefaultValue attribute, so the default is not
        ''' serialized by the designer.
        ''' </summary>
        Private _InputCheckProcess As GalveTor.Win.Forms.GsCheck.EnumCheckProcessType = EnumCheckProcessType.IsNone
        ''' <summary>
        ''' 入力値チェック実行条件を取得/設定します。
        ''' </summary>
        ''' <value></value>
        ''' <remarks>
        ''' 互換性は保証されないので現段階では使用不可
        ''' </remarks>
        ''' <version>v1.1.0.0415(NG005)</version>
        <Category("MyPropertyInputCheck")> _
        <Description("入力値チェックの実行タイプを取得/設定します。")> _
        <DefaultValue(EnumCheckProcessType.IsNone)> _
        Public Property InputCheckProcess() As GalveTor.Win.Forms.GsCheck.EnumCheckProcessType Implements GalveTor.Win.Forms.GsCheck.IInputCheck.InputCheckProcess
            Get
                Return _InputCheckProcess
            End Get
            Set(ByVal value As GalveTor.Win.Forms.GsCheck.EnumCheckProcessType)
                _InputCheckProcess = value
            End Set
        End Property
#End Region
    End Class
End Namespace
