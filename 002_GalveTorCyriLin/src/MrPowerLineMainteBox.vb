' At construction, walks the row's cells and builds two lookups keyed by row cell name: one maps
' the cell to the column header cell above it, and one holds a Japanese text giving the cell's
' allowed input range. It then copies each range text into the matching header cell's tooltip.
' Both lookups must be filled before any tooltip is set, because SetColumnsToolTip reads from
' them. Other code can read the lookups through GetInputScope and GetCellBindColumnsHeaderCell,
' which return an empty string for an unknown name.
Imports GrapeCity.Win.MultiRow

Public Class MrPowerLineMainteBox

#Region "   constructor   "
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。 
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。 
        CellBindColumnsHeader = New Dictionary(Of String, String)
        ' Both dictionaries must exist before the loop, because the Create methods call Add on
        ' them directly; Add throws if the same cell name is added twice.
        InputScopeText = New Dictionary(Of String, String)

        Dim cell As Cell
        ' The two Create calls come before the tooltip call for each cell. The guard only checks
        ' that each dictionary holds at least one entry, whether from this cell or an earlier one.
        For Each cell In Me.Row.Cells
            '   CellとColumnとの関連をDictionaryにセットする
            CreateCellBindColumnsHeader(cell)
            '   値のスコープをDictionaryにセットする
            CreateInputScopeText(cell)
            '   値のスコープを表示する
            If (Me.CellBindColumnsHeader.Count > 0 AndAlso Me.InputScopeText.Count > 0) Then
                SetColumnsToolTip(cell)
            End If
        Next
    End Sub

#End Region

#Region "   field   "
    '''---------------------------------------------------------------------------
    ''' <summary>
    '''     入力値スコープ保持用（TAG項目Cell Name<-->Text）.</summary>
    '''---------------------------------------------------------------------------
    Private Property InputScopeText As Dictionary(Of String, String) = Nothing
    '''---------------------------------------------------------------------------
    ''' <summary>
    '''     CellとColumnHeadrのバインド用Dictionary.</summary>
    '''---------------------------------------------------------------------------
    Private Property CellBindColumnsHeader As Dictionary(Of String, String) = Nothing

#End Region

#Region "   private method   "
    ''' <summary>
    ''' Column列と対する行Cellとのバインド
    ''' </summary>
    ''' <param name="pCell"></param>
    ''' <remarks></remarks>
    Private Sub CreateCellBindColumnsHeader(pCell As Cell)
        ' Only the cells listed here get a header entry. Any other row cell is left out, and
        ' lookups for it return an empty string.
        Select Case pCell.Name
            Case Me.GcTextBoxCellExShubetsu.Name
                Me.CellBindColumnsHeader.Add(pCell.Name, Me.ColumnHeaderCell1.Name)
            Case Me.GcNumberCellSize.Name
                Me.CellBindColumnsHeader.Add(pCell.Name, Me.ColumnHeaderCell2.Name)
            Case Me.GcNumberCell1.Name
                Me.CellBindColumnsHeader.Add(pCell.Name, Me.ColumnHeaderCell4.Name)
            Case Me.GcNumberCell2.Name
                Me.CellBindColumnsHeader.Add(pCell.Name, Me.ColumnHeaderCell5.Name)
            Case Me.GcNumberCell3.Name
                Me.CellBindColumnsHeader.Add(pCell.Name, Me.ColumnHeaderCell6.Name)
            Case Me.GcNumberCell4.Name
                Me.CellBindColumnsHeader.Add(pCell.Name, Me.ColumnHeaderCell7.Name)
            Case Me.GcNumberCell5.Name
                Me.CellBindColumnsHeader.Add(pCell.Name, Me.ColumnHeaderCell8.Name)
            Case Me.GcNumberCell6.Name
                Me.CellBindColumnsHeader.Add(pCell.Name, Me.ColumnHeaderCell9.Name)
            Case Me.GcNumberCell7.Name
                Me.CellBindColumnsHeader.Add(pCell.Name, Me.ColumnHeaderCell11.Name)
            Case Me.GcNumberCell8.Name
                Me.CellBindColumnsHeader.Add(pCell.Name, Me.ColumnHeaderCell12.Name)
        End Select
    End Sub
    ''' <summary>
    ''' 入力値のスコープをDictionaryにセットする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CreateInputScopeText(pCell As Cell)
        '   数値Cellの場合
        If TypeOf pCell Is InputMan.GcNumberCell Then
            Dim numCell As InputMan.GcNumberCell = CType(pCell, InputMan.GcNumberCell)
            ' The number format is built from the cell's digit settings. For example, MinValue 0
            ' with DecimalPart.MinDigits 2 gives "F2" and the text "0.00".
            Dim min As String = numCell.MinValue.ToString(String.Format("F{0}", numCell.Fields.DecimalPart.MinDigits))
            ' The maximum uses MaxDigits instead. MaxValue 999.9 with MaxDigits 1 gives "999.9",
            ' so the scope text becomes "入力値範囲：0.00～999.9の間".
            Dim max As String = numCell.MaxValue.ToString(String.Format("F{0}", numCell.Fields.DecimalPart.MaxDigits))
            Dim inputValue As String = String.Format("入力値範囲：{0}～{1}の間", min, max)
            Me.InputScopeText.Add(pCell.Name, inputValue)
            numCell = Nothing
        ElseIf TypeOf pCell Is InputMan.GcTextBoxCell Then
            Dim txtCell As InputMan.GcTextBoxCell = CType(pCell, InputMan.GcTextBoxCell)
            Dim indicate As String = String.Empty
            Dim max As String = txtCell.MaxLength.ToString()
            Dim lastWord As String = String.Empty
            ' Only the Shubetsu text cell gets a scope entry; any other text cell gets none.
            Select Case txtCell.Name
                Case Me.GcTextBoxCellExShubetsu.Name
                    indicate = "半角"
                    max = txtCell.MaxLength.ToString()
                    lastWord = "文字"
                    ' For example, MaxLength 10 gives "半角10文字まで".
                    Me.InputScopeText.Add(pCell.Name, String.Format("{0}{1}{2}まで", indicate, max, lastWord))
            End Select
            txtCell = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Columnに入力値のスコープを表示する
    ''' </summary>
    ''' <param name="pCell">MR行のCell.</param>
    ''' <remarks></remarks>
    Private Sub SetColumnsToolTip(pCell As Cell)
        '   Columnに入力値のスコープを表示する
        Dim scope As String = GetInputScope(pCell.Name)
        '   対象Cellと同じColumnのColumnHeaderCellの名前を取得する
        Dim headerCell As String = GetCellBindColumnsHeaderCell(pCell.Name)
        '   対象Cellと同じColumnのColumnHeaderCellにツールチップを設定
        Me.ColumnHeaderSection1.Cells(headerCell).ToolTipText = scope
    End Sub

    ''' <summary>
    ''' 行Cellの入力値スコープ取得（外部利用向け）.
    ''' </summary>
    ''' <param name="pCellName">行CellのName.</param>
    ''' <returns>入力値のスコープ.</returns>
    ''' <remarks></remarks>
    Friend Function GetInputScope(ByVal pCellName As [String]) As [String]
        Dim result As [String] = String.Empty
        ' Checking the key first means an unknown name returns an empty string and does not throw
        ' KeyNotFoundException.
        If Me.InputScopeText IsNot Nothing AndAlso Me.InputScopeText.ContainsKey(pCellName) Then
            result = Me.InputScopeText(pCellName)
        End If
        Return result
    End Function
    ''' <summary>
    ''' 行CellからのColumnCell情報取得（外部利用向け）.
    ''' </summary>
    ''' <param name="pCellName">行CellのName.</param>
    ''' <returns>Columnの情報.</returns>
    ''' <remarks></remarks>
    Friend Function GetCellBindColumnsHeaderCell(ByVal pCellName As [String]) As [String]
        ' Like GetInputScope, this returns an empty string when the name has no header entry or
        ' the dictionary is Nothing.
        Dim result As [String] = String.Empty
        If Me.CellBindColumnsHeader IsNot Nothing AndAlso Me.CellBindColumnsHeader.ContainsKey(pCellName) Then
            result = Me.CellBindColumnsHeader(pCellName)
        End If
        Return result
    End Function
#End Region

End Class
