' Sets up a MultiRow template row: the constructor fills one combo cell from an enum, then, for
' each cell in the row, records the column header cell it maps to and a text describing its
' allowed input, and puts that text into the header cell's tooltip. The two dictionaries are the
' shared state. The Create methods fill them cell by cell inside the constructor loop, and
' SetColumnsToolTip reads both back through GetInputScope and GetCellBindColumnsHeaderCell, so for
' each cell the Create calls must run before the tooltip step.
Imports GalveTor.GsAttribute
Imports GalveTor.Share

Partial Public Class MrWireMainteBox
    Inherits GrapeCity.Win.MultiRow.Template

#Region "コンストラクタ"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' Must run first, because the cells and header sections used below are referenced only
        ' after the designer has built them.
        Me.InitializeComponent()
        'コンボボックス項目設定
        ComboInitialize(Me.GcComboBoxCellExLineCategory, GetType(ToolsEnum.EnumWireSenshuType), True, False)
        ' 列、及び入力範囲テキストのディクショナリを作成（項目連動インターフェースの場合は不要）
        Me.CellBindColumnsHeader = New Dictionary(Of String, String)()
        Me.InputScopeText = New Dictionary(Of String, String)()

        ' 入力範囲テキスト、及び列名称に紐付く対価のヘッダーテキストを作成し、格納（項目連動インターフェースの場合は不要）
        For Each cell As GrapeCity.Win.MultiRow.Cell In Me.Row.Cells
            ' Both entries for this cell are added before SetColumnsToolTip runs, so its lookups
            ' can find them.
            Me.CreateCellBindColumnsHeader(cell)
            Me.CreateInputScopeText(cell)
            'ヘッダーセルにToolTipTextを持たせる
            If Me.CellBindColumnsHeader.Count > 0 AndAlso Me.InputScopeText.Count > 0 Then
                Me.SetColumnsToolTip(cell)
            End If
        Next
    End Sub

#End Region

#Region "フィールド"

    ''' <summary>
    ''' 入力範囲テキストを格納するディクショナリ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Property InputScopeText As Dictionary(Of String, String)

    ''' <summary>
    ''' 列名称文字列(値)に紐付くセルのヘッダーテキスト(キー)を格納するディクショナリ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Property CellBindColumnsHeader As Dictionary(Of String, String)
#End Region

#Region "コントロールのコンボボックス制御"

    ''' <summary>
    ''' Builds a DataTable of Kb (integer value), Name and KbName (display text) from the enum's
    ''' values and binds its view to the combo cell. pAttributeDisplayFlg picks the attribute text
    ''' over the member name, and pCodeDisplayFlg prefixes the code; for example, value 3 named X
    ''' gives KbName "3：X".
    ''' </summary>
    Private Sub ComboInitialize(ByVal pCell As Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx _
                                  , ByVal pEnumType As Type _
                                  , ByVal pAttributeDisplayFlg As Boolean _
                                  , ByVal pCodeDisplayFlg As Boolean)


        'DataTable作成
        Dim table As New DataTable
        table.Columns.Add("Kb", GetType(Integer))
        table.Columns.Add("Name", GetType(String))
        table.Columns.Add("KbName", GetType(String))

        '-------------------------------------------------------
        '　指定されたEnum値を含むコンボボックスを作成
        '-------------------------------------------------------
        'コンボボックスListItemにEnumから取得した値をセット
        Dim enumValue As [Enum]
        Dim ary As String()
        Dim enumAry As Array = [Enum].GetValues(pEnumType)
        For Each target As Object In enumAry
            enumValue = CType(target, [Enum])
            ary = EnumStringAttribute.GetValues(enumValue)

            Dim nRow As DataRow = table.NewRow
            ' Enum values equal to -1 are left out of the list entirely.
            If CInt(target) <> -1 Then
                nRow("Kb") = CInt(target)

                ' Falls back to the enum member name when attribute display is off or the member
                ' has no attribute strings.
                If pAttributeDisplayFlg = True AndAlso Not ary Is Nothing Then
                    nRow("Name") = ary(0)
                Else
                    nRow("Name") = [Enum].GetName(target.GetType, target)
                End If

                If pCodeDisplayFlg = True Then
                    nRow("KbName") = String.Format("{0}：{1}", nRow("Kb"), nRow("Name"))
                Else
                    nRow("KbName") = nRow("Name")
                End If

                ' データがない場合のみに行追加
                If table.Select(String.Format("Kb = {0}", CInt(target))).Length = 0 Then
                    table.Rows.Add(nRow)
                End If
            End If
        Next
        '-------------------------------------------------------

        '初期表示のため明示的に変更通知を行う
        table.AcceptChanges()

        ' Passes 0 and 2, the positions of the Kb and KbName columns, together with the table's
        ' default view.
        ShareMethods.CommonComboCellSettings(CType(pCell, GrapeCity.Win.MultiRow.InputMan.GcComboBoxCell) _
                                             , 0, 2, table.DefaultView)


        'フォーカス時、背景色と文字色をSystemColorに戻す
        pCell.Style.SelectionBackColor = Constant.COLOR_GRID_SELECTION_CELL
        pCell.Style.SelectionForeColor = Constant.COLOR_GRID_SELECTION_FOR
    End Sub

#End Region

#Region "項目連動 制御プロセス"

    ''' <summary>
    ''' セルに紐づく対価のヘッダーセルの名称を取得し格納
    ''' </summary>
    ''' <param name="pCell"></param>
    ''' <remarks></remarks>
    Private Sub CreateCellBindColumnsHeader(ByVal pCell As GrapeCity.Win.MultiRow.Cell)
        ' Maps a data cell's name to the name of its column header cell. Cells not listed add
        ' nothing, and calling this twice for the same cell would throw on the duplicate key.
        Dim targetHeaderName As String = pCell.Name

        Select Case targetHeaderName
            Case Me.GcTextBoxCellExShubetsu.Name
                CellBindColumnsHeader.Add(pCell.Name, ColumnHeaderCell1.Name)
            Case Me.GcComboBoxCellExLineCategory.Name
                CellBindColumnsHeader.Add(pCell.Name, ColumnHeaderCell2.Name)
            Case Me.GcNumberCell1.Name
                CellBindColumnsHeader.Add(pCell.Name, ColumnHeaderCell3.Name)
            Case Me.GcNumberCell2.Name
                CellBindColumnsHeader.Add(pCell.Name, ColumnHeaderCell4.Name)
            Case Me.GcNumberCell3.Name
                CellBindColumnsHeader.Add(pCell.Name, ColumnHeaderCell5.Name)
            Case Me.GcNumberCell4.Name
                CellBindColumnsHeader.Add(pCell.Name, ColumnHeaderCell6.Name)
            Case Me.GcNumberCell5.Name
                CellBindColumnsHeader.Add(pCell.Name, ColumnHeaderCell8.Name)
            Case Me.GcNumberCell6.Name
                CellBindColumnsHeader.Add(pCell.Name, ColumnHeaderCell9.Name)
        End Select
    End Sub

    ''' <summary>
    ''' セルに紐づく表示文字列を作成し格納。
    ''' </summary>
    ''' <param name="pCell"></param>
    ''' <remarks></remarks>
    Private Sub CreateInputScopeText(ByVal pCell As GrapeCity.Win.MultiRow.Cell)

        Select Case True
            Case TypeOf pCell Is GrapeCity.Win.MultiRow.InputMan.GcNumberCell
                Dim cell As GrapeCity.Win.MultiRow.InputMan.GcNumberCell = CType(pCell, GrapeCity.Win.MultiRow.InputMan.GcNumberCell)
                Dim maxText As String
                Dim minText As String
                ' The minimum is formatted with the minimum decimal digits and the maximum with
                ' the maximum decimal digits. For example, MinValue 0 with MinDigits 0 and
                ' MaxValue 99.9 with MaxDigits 1 give "入力値範囲：0～99.9の間".
                minText = cell.MinValue.ToString(String.Format("F{0}", cell.Fields.DecimalPart.MinDigits))
                maxText = cell.MaxValue.ToString(String.Format("F{0}", cell.Fields.DecimalPart.MaxDigits))

                Dim scopeText As String = String.Format("入力値範囲：{0}～{1}の間", minText, maxText)

                Me.InputScopeText.Add(pCell.Name, scopeText)
                cell = Nothing
            ' Only reached for cells that are not number cells, because Select Case True takes the
            ' first matching branch.
            Case TypeOf pCell Is GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
                Dim cell As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell = CType(pCell, GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell)

                Dim AlphaText As String = String.Empty
                Dim MaxLengthText As String = cell.MaxLength.ToString()
                Dim SettingText As String = String.Empty

                ' Only the named text cell gets an entry; other text cells add nothing, so they
                ' have no scope text.
                Select Case cell.Name
                    Case Me.GcTextBoxCellExShubetsu.Name
                        AlphaText = "半角"
                        MaxLengthText = cell.MaxLength.ToString()
                        SettingText = "文字"
                        ' For example, MaxLength 10 produces "半角10文字まで".
                        Me.InputScopeText.Add(pCell.Name, String.Format("{0}{1}{2}まで", AlphaText, MaxLengthText, SettingText))
                End Select
                cell = Nothing
        End Select
    End Sub

    ''' <summary>
    ''' ヘッダーセルにToolTipTextを付加する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetColumnsToolTip(ByVal pCell As GrapeCity.Win.MultiRow.Cell)
        Dim scopeText As String = Me.GetInputScope(pCell.Name)
        Dim bindHeaderCell As String = Me.GetCellBindColumnsHeaderCell(pCell.Name)
        ' Finds the header cell by name in ColumnHeaderSection1 and sets its tooltip to the scope
        ' text.
        ColumnHeaderSection1.Cells(bindHeaderCell).ToolTipText = scopeText
    End Sub

    ''' <summary>
    ''' 指定セル名称に応じた表示文字列を返す
    ''' </summary>
    ''' <param name="pCellName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function GetInputScope(ByVal pCellName As String) As String
        ' Returns an empty string when the dictionary is not yet created or has no entry for the
        ' name.
        GetInputScope = String.Empty
        If Me.InputScopeText IsNot Nothing AndAlso Me.InputScopeText.ContainsKey(pCellName) = True Then
            GetInputScope = Me.InputScopeText(pCellName)
        End If
    End Function

    ''' <summary>
    ''' 指定セルの対価となるヘッダーセル名称の文字列を返す。
    ''' </summary>
    ''' <param name="pCellName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function GetCellBindColumnsHeaderCell(ByVal pCellName As String) As String
        ' Returns an empty string when no header mapping exists for the given cell name.
        GetCellBindColumnsHeaderCell = String.Empty
        If Me.CellBindColumnsHeader IsNot Nothing AndAlso Me.CellBindColumnsHeader.ContainsKey(pCellName) = True Then
            GetCellBindColumnsHeaderCell = Me.CellBindColumnsHeader(pCellName)
        End If
    End Function

#End Region

End Class
