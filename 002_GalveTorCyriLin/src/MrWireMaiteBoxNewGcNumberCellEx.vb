' Defines a MultiRow layout class that keeps two lookup tables keyed by input cell name: one holds
' the name of the column header cell paired with each input cell, the other holds text describing
' the input each cell allows (a numeric range or a text length). SetColumnsToolTip joins the two
' tables to place that text on the paired header cell's tooltip. The Friend getters let other code
' read either table by cell name, returning an empty string when nothing is stored. The
' constructor creates both tables empty after InitializeComponent and then walks the row's cells.
' ComboInitialize separately fills a combo cell's list from an enum's values.
Imports GrapeCity.Win.MultiRow
<System.ComponentModel.ToolboxItem(True)> _
Public Class MrWireMaiteBoxNewGcNumberCellEx
    ''' <summary>入力文字範囲リスト</summary>
    Private Property InputScopeText As Dictionary(Of String, String) = Nothing
    '''<summary>セルの列の関連付けテキスト保存リスト</summary>
    Private Property CellBindColumnsHeader As Dictionary(Of String, String) = Nothing
    ''' <summary>初期表示</summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ' 表にバインドするテキスト取得
        Me.CellBindColumnsHeader = New Dictionary(Of String, String)
        ' 入力文字範囲表示テキスト取得
        Me.InputScopeText = New Dictionary(Of String, String)

        ' Both tables must exist before this loop, because the Count checks and SetColumnsToolTip
        ' read them.
        For Each cell As Cell In Row.Cells
            ' A tooltip is set only when both tables already hold at least one entry; with either
            ' table empty the loop changes nothing.
            If Me.CellBindColumnsHeader.Count > 0 AndAlso Me.InputScopeText.Count > 0 Then
                ' 列ヘッダーのツールチップにテキストを設定する
                SetColumnsToolTip(cell)
            End If
        Next

    End Sub
    ''' <summary>
    ''' コンボの初期化
    ''' </summary>
    ''' <param name="pCell">対象のコンボセル</param>
    ''' <param name="pEnumType">Enumのタイプ</param>
    ''' <param name="pAttributeDisplayFlg">表示文字フラグ(True：属性　False：Enum名)</param>
    ''' <param name="pCodeDisplayFlg">コードを表示するフラグ</param>
    Private Sub ComboInitialize(ByVal pCell As Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx, ByVal pEnumType As Type, ByVal pAttributeDisplayFlg As Boolean, ByVal pCodeDisplayFlg As Boolean)

        ' Kb holds the enum member's integer value, Name the display word, and KbName the list
        ' text, which adds the code when requested.
        Dim dataTbl As New DataTable
        dataTbl.Columns.Add("Kb", GetType(System.Int32))
        dataTbl.Columns.Add("Name", GetType(System.String))
        dataTbl.Columns.Add("KbName", GetType(System.String))
        Dim enumTypevals As Array = [Enum].GetValues(pEnumType)
        Dim values() As String
        For Each val As Object In enumTypevals
            ' Attribute strings are fetched for every member, including a skipped -1, and only the
            ' first string is used.
            values = GalveTor.GsAttribute.EnumStringAttribute.GetValues(val)
            Dim newRow As DataRow = dataTbl.NewRow
            ' A member whose value is -1 is left out of the list entirely.
            If CInt(val) = -1 Then
                Continue For
            Else
                '値をセット
                newRow.Item("Kb") = CInt(val)
                ' The enum member name is used when attribute display is off or the member has no
                ' attribute values.
                If pAttributeDisplayFlg AndAlso values IsNot Nothing Then
                    '属性を表示
                    newRow.Item("Name") = values(0)
                Else
                    'enum項目をセット
                    newRow.Item("Name") = [Enum].GetName(val.GetType, val)
                End If
                If pCodeDisplayFlg Then
                    ' Example: value 3 with name Alpha gives KbName "3：Alpha".
                    newRow.Item("KbName") = String.Format("{0}：{1}", newRow.Item("Kb"), newRow.Item("Name"))
                Else
                    newRow.Item("KbName") = newRow.Item("Name")
                End If
                ' Members that share one numeric value produce a single row, and the member met
                ' first in GetValues order keeps it.
                If dataTbl.Select(String.Format("Kb = {0}", CInt(val))).Length = 0 Then
                    dataTbl.Rows.Add(newRow)
                End If
            End If
        Next
        ' Marks the added rows as unchanged before the default view is handed to the shared combo
        ' settings.
        dataTbl.AcceptChanges()

        '区分用コンボボックスの設定
        GalveTor.Share.ShareMethods.CommonComboCellSettings(pCell, 0, 2, dataTbl.DefaultView)

        '選択項目の背景色と文字色設定
        pCell.Style.SelectionBackColor = GalveTor.Share.Constant.COLOR_GRID_SELECTION_CELL   'セル選択時の背景色
        pCell.Style.SelectionForeColor = GalveTor.Share.Constant.COLOR_GRID_SELECTION_FOR    'セル選択時の前景色

    End Sub
    ''' <summary>
    ''' 入力項目と列の繋がりリストにアイテムを追加
    ''' </summary>
    ''' <param name="pCell">セル</param>
    Private Sub CreateCellBindColumnsHeader(ByVal pCell As Cell)
        '入力項目の列の繋がりリストを作成
        Select Case pCell.Name
            ' Pairs each known input cell with its header cell, and cells with other names are
            ' ignored. Dictionary.Add throws if the same cell name is registered twice, so each
            ' cell may pass through here only once.
            Case Me.GcTextBoxCellExShubetsu.Name
                Me.CellBindColumnsHeader.Add(pCell.Name, Me.ColumnHeaderCell1.Name)
            Case GcComboBoxCellExLineCategory.Name
                Me.CellBindColumnsHeader.Add(pCell.Name, Me.ColumnHeaderCell2.Name)
            Case Me.GcNumberCell1.Name
                Me.CellBindColumnsHeader.Add(pCell.Name, Me.ColumnHeaderCell3.Name)
            Case Me.GcNumberCell2.Name
                Me.CellBindColumnsHeader.Add(pCell.Name, Me.ColumnHeaderCell4.Name)
            Case Me.GcNumberCell3.Name
                Me.CellBindColumnsHeader.Add(pCell.Name, Me.ColumnHeaderCell5.Name)
            Case Me.GcNumberCell4.Name
                Me.CellBindColumnsHeader.Add(pCell.Name, Me.ColumnHeaderCell6.Name)
            Case Me.GcNumberCell5.Name
                ' GcNumberCell5 pairs with ColumnHeaderCell8 and GcNumberCell6 with
                ' ColumnHeaderCell9; ColumnHeaderCell7 has no input cell.
                Me.CellBindColumnsHeader.Add(pCell.Name, Me.ColumnHeaderCell8.Name)
            Case Me.GcNumberCell6.Name
                Me.CellBindColumnsHeader.Add(pCell.Name, Me.ColumnHeaderCell9.Name)
        End Select
    End Sub
    ''' <summary>
    ''' 入力項目範囲表示リストにアイテムを追加する
    ''' </summary>
    ''' <param name="pCell">セル</param>
    Private Sub CreateInputScopeText(ByVal pCell As Cell)
        Dim maxDecimalPartText As String
        Dim minDecimalPartText As String
        Dim message As String
        Dim mojisu As String
        Dim moti As String
        Dim moji As String
        ' Select Case True runs only the first matching type test, and cells of any other type add
        ' nothing.
        Select Case True
            Case TypeOf pCell Is GrapeCity.Win.MultiRow.InputMan.GcNumberCell
                Dim pcnc As GrapeCity.Win.MultiRow.InputMan.GcNumberCell = CType(pCell, GrapeCity.Win.MultiRow.InputMan.GcNumberCell)
                ' Fixed-point digit counts come from the decimal part, so MinValue 0 with
                ' MinDigits 1 and MaxValue 999.99 with MaxDigits 2 give 入力値範囲：0.0～999.99の間.
                minDecimalPartText = pcnc.MinValue.ToString(String.Format("F{0}", pcnc.Fields.DecimalPart.MinDigits))
                maxDecimalPartText = pcnc.MaxValue.ToString(String.Format("F{0}", pcnc.Fields.DecimalPart.MaxDigits))
                message = String.Format("入力値範囲：{0}～{1}の間", minDecimalPartText, maxDecimalPartText)
                ' Add throws if this cell name is already present.
                Me.InputScopeText.Add(pCell.Name, message)
            Case TypeOf pCell Is GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
                Dim ptbc As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell = CType(pCell, GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell)
                ' Only the Shubetsu cell below stores text, and other text box cells get no entry.
                moti = String.Empty
                mojisu = ptbc.MaxLength.ToString
                moji = String.Empty
                Select Case ptbc.Name
                    Case Me.GcTextBoxCellExShubetsu.Name
                        moti = "半角"
                        mojisu = ptbc.MaxLength.ToString
                        moji = "文字"
                        ' Example: MaxLength 10 yields 半角10文字まで.
                        Me.InputScopeText.Add(pCell.Name, String.Format("{0}{1}{2}まで", moti, mojisu, moji))
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' 入力項目の項目範囲をツールチプに設定する
    ''' </summary>
    ''' <param name="pCell">セル</param>
    Private Sub SetColumnsToolTip(ByVal pCell As Cell)
        Dim columnHeaderCell As String
        ' Both lookups return String.Empty instead of failing when the cell name is absent from a
        ' table.
        Dim inputScope As String = GetInputScope(pCell.Name)
        columnHeaderCell = GetCellBindColumnsHeaderCell(pCell.Name)
        'ツールチップ設定
        ColumnHeaderSection1.Cells(columnHeaderCell).ToolTipText = inputScope
    End Sub
    ''' <summary>
    ''' セル名をキーに入力項目範囲の表示文字を取得する(外部用に作成)
    ''' </summary>
    ''' <param name="pCellName">セル名</param>
    ''' <returns>入力文字範囲リスト</returns>
    Friend Function GetInputScope(ByVal pCellName As String) As String
        Dim result As String = String.Empty
        ' Checks for a missing table as well as a missing key, so callers get String.Empty rather
        ' than an exception.
        If Not Me.InputScopeText Is Nothing AndAlso Me.InputScopeText.ContainsKey(pCellName) = True Then
            result = Me.InputScopeText(pCellName)
        End If
        Return result
    End Function
    ''' <summary>
    ''' セル名をキーに入力項目に関連づいている列ヘッダーのセル名を取得する(外部用に作成)
    ''' </summary>
    ''' <param name="pCellName">セル名</param>
    ''' <returns>セルの列の関連付けテキスト保存リスト</returns>
    Friend Function GetCellBindColumnsHeaderCell(ByVal pCellName As String) As String
        Dim result As String = String.Empty
        ' Same pattern as GetInputScope: a table that is Nothing or an unknown cell name returns
        ' String.Empty.
        If Not Me.CellBindColumnsHeader Is Nothing AndAlso Me.CellBindColumnsHeader.ContainsKey(pCellName) = True Then
            result = Me.CellBindColumnsHeader(pCellName)
        End If
        Return result
    End Function
End Class
