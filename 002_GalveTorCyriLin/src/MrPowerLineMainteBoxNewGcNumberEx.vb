' Builds tooltip text for the column header cells of a MultiRow row template. Two dictionaries
' keyed by input cell name act as shared state. One holds a range description: min–max for number
' cells, or a half-width length limit for the 種別 text cell. The other names the column header cell
' that labels each input. SetColumnsToolTip joins the two by cell name and writes the range text
' into that header cell's ToolTipText, so both tables must be filled for a cell before it is
' called.
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.MultiRow.InputMan
Imports GalveTor.Win.Forms
Imports GalveTor.Win.Forms.GsCheck
Imports GalveTor.Win.Forms.GSMultiRow.InputMan
Imports GalveTor.Win.Forms.GSMultiRow
Imports GalveTor.Win.Forms.ObtaTra

''' <summary>
''' Multi-ROWテンプレート(鉄塔・電線ダイアログ用)　
''' </summary>
''' <remarks></remarks>
<System.ComponentModel.ToolboxItem(True)> _
Partial Public Class MrPowerLineMainteBoxNewGcNumberEx
    Inherits GrapeCity.Win.MultiRow.Template


#Region "メンバー変数"

    ''' <summary>入力スコープコメントリスト</summary>
    Private Property InputScopeText() As Dictionary(Of String, String)
        Get
            Return m_InputScopeText
        End Get
        Set(ByVal value As Dictionary(Of String, String))
            m_InputScopeText = value
        End Set
    End Property
    ''' <summary>
    ''' Keyed by input cell Name; the value is the readable allowed-range text shown as a header
    ''' tooltip.
    ''' </summary>
    Private m_InputScopeText As Dictionary(Of String, String)

    ''' <summary>セルとヘッダーセル名とを紐づけるリスト</summary>
    Private Property CellBindColumnsHeader() As Dictionary(Of String, String)
        Get
            Return m_CellBindColumnsHeader
        End Get
        Set(ByVal value As Dictionary(Of String, String))
            m_CellBindColumnsHeader = value
        End Set
    End Property
    ''' <summary>
    ''' Keyed by input cell Name; the value is the Name of the cell in ColumnHeaderSection1 that
    ''' labels that input.
    ''' </summary>
    Private m_CellBindColumnsHeader As Dictionary(Of String, String)

#End Region


    ''' --------------------------------------------------
    ''' <summary>
    '''     コンストラクタ </summary>
    ''' <remarks>
    '''     ヘッダーセルに紐づくコントロール作成</remarks>
    ''' --------------------------------------------------
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        '入力リスト初期化
        CellBindColumnsHeader = New Dictionary(Of String, String)
        ' Both tables are created after InitializeComponent, so the designer-made cells already
        ' exist before any lookup by their names.
        InputScopeText = New Dictionary(Of String, String)
        'ヘッダーセルに紐づくコントロール作成
        For Each cell As GrapeCity.Win.MultiRow.Cell In Row.Cells
            ' A cell gets a tooltip only when both tables already hold entries; otherwise the loop
            ' passes over it without touching any header cell.
            If CellBindColumnsHeader.Count > 0 AndAlso InputScopeText.Count > 0 Then
                SetColumnsToolTip(cell)
            End If
        Next
    End Sub

#Region "プライベートメソッド"

    ''' --------------------------------------------------
    ''' <summary>
    '''     値範囲の最少と最大を取得し、コメントを作成してDictionaryに追加する</summary>
    ''' <param name="pCell">追加するのセル</param>
    ''' <remarks>
    ''' </remarks>
    ''' --------------------------------------------------
    Private Sub CreateInputScopeText(ByVal pCell As Cell)
        Dim max As String
        Dim min As String
        Dim InputScope As String
        ' Select Case True runs the first branch whose TypeOf test matches; cells of any other
        ' type add nothing to the table.
        Select Case True
            Case TypeOf pCell Is GrapeCity.Win.MultiRow.InputMan.GcNumberCell
                Dim cell As GrapeCity.Win.MultiRow.InputMan.GcNumberCell = DirectCast(pCell, GrapeCity.Win.MultiRow.InputMan.GcNumberCell)

                ' The minimum uses MinDigits and the maximum uses MaxDigits as the fixed decimal
                ' count. For example, MinValue 0 with MinDigits 1 gives "0.0", and MaxValue 999.99
                ' with MaxDigits 2 gives "999.99", so the stored text is "入力値範囲：0.0～999.99の間".
                min = cell.MinValue.ToString(String.Format("F{0}", cell.Fields.DecimalPart.MinDigits))
                max = cell.MaxValue.ToString(String.Format("F{0}", cell.Fields.DecimalPart.MaxDigits))

                InputScope = String.Format("入力値範囲：{0}～{1}の間", min, max)
                ' Dictionary.Add throws ArgumentException if the same cell name is added twice, so
                ' this must run only once per cell.
                InputScopeText.Add(pCell.Name, InputScope)

                cell = Nothing
            Case TypeOf pCell Is GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell

                Dim cell As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell = DirectCast(pCell, GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell)
                Dim strInputChar As String = String.Empty
                Dim strMaxLength As String = cell.MaxLength.ToString()
                Dim strChar As String = String.Empty
                ' Only the 種別 text cell gets range text; other text cells get no entry, so
                ' GetInputScope returns an empty string for them.
                Select Case cell.Name
                    Case GcTextBoxCellExShubetsu.Name
                        strInputChar = "半角"
                        strMaxLength = cell.MaxLength.ToString()
                        strChar = "文字"
                        ' With MaxLength 10 this stores "半角10文字まで".
                        InputScopeText.Add(pCell.Name, String.Format("{0}{1}{2}まで", strInputChar, strMaxLength, strChar))
                    Case Else
                End Select
                cell = Nothing
        End Select
    End Sub

    ''' --------------------------------------------------
    ''' <summary>
    '''     Cell名からColum名に対するを取得し、Columnへ値を表示する</summary>
    ''' <param name="pCell">Columnへ設定するCell</param>
    ''' <remarks></remarks>
    ''' --------------------------------------------------
    Private Sub SetColumnsToolTip(ByVal pCell As Cell)
        ' Both lookups fall back to an empty string, so a cell missing from either table yields an
        ' empty header name or empty tooltip text.
        Dim InputScope As String = GetInputScope(pCell.Name)
        Dim strColumnsHeaderCell As String = GetCellBindColumnsHeaderCell(pCell.Name)
        ' Assigning here replaces whatever tooltip text the header cell already had.
        Me.ColumnHeaderSection1.Cells(strColumnsHeaderCell).ToolTipText = InputScope
    End Sub

    ''' --------------------------------------------------
    ''' <summary>
    '''     設定するCell名と同じのColum名からCellに対する入力範囲を取得する</summary>
    ''' <param name="pCellName">セル名</param>
    ''' <returns>入力範囲の文字列</returns>
    ''' <remarks></remarks>
    ''' --------------------------------------------------
    Friend Function GetInputScope(ByVal pCellName As String) As String
        ' Returning String.Empty when the table is Nothing or the key is absent means callers
        ' never receive Nothing.
        Dim strInputScope As String = String.Empty
        If Not InputScopeText Is Nothing Then
            If InputScopeText.ContainsKey(pCellName) Then
                strInputScope = InputScopeText(pCellName)
            End If
        End If
        Return strInputScope
    End Function

    ''' --------------------------------------------------
    ''' <summary>
    '''     設定するCell名と同じのColum名からColumを取得する。</summary>
    ''' <param name="pCellName">セル名</param>
    ''' <returns>カラム名</returns>
    ''' <remarks></remarks>
    ''' --------------------------------------------------
    Friend Function GetCellBindColumnsHeaderCell(ByVal pCellName As String) As String
        ' Same fallback as GetInputScope: String.Empty when the table is Nothing or the cell is
        ' not mapped.
        Dim strColumnHeaderCell As String = String.Empty
        If Not CellBindColumnsHeader Is Nothing Then
            If CellBindColumnsHeader.ContainsKey(pCellName) Then
                strColumnHeaderCell = CellBindColumnsHeader(pCellName)
            End If
        End If
        Return strColumnHeaderCell
    End Function

    ''' --------------------------------------------------
    ''' <summary>
    '''     セル名に対する列ヘッダー名を取得し、Dictionaryに設定する</summary>
    ''' <param name="pCell">設定するセル</param>
    ''' <remarks></remarks>
    ''' --------------------------------------------------
    Private Sub CreateCellBindColumnsHeader(ByVal pCell As GrapeCity.Win.MultiRow.Cell)
        ' Pairs are fixed by designer cell names rather than by position, which is why
        ' ColumnHeaderCell3 and ColumnHeaderCell10 are never targets. Unlisted cells get no entry,
        ' and Add throws if a name is repeated.
        Select Case pCell.Name
            Case GcTextBoxCellExShubetsu.Name   '入力セル 種別
                CellBindColumnsHeader.Add(pCell.Name, ColumnHeaderCell1.Name) '項目：種別
            Case GcNumberCellSize.Name   '入力セル サイズ(公称断面積)[mm²]
                CellBindColumnsHeader.Add(pCell.Name, ColumnHeaderCell2.Name) ' サイズ(公称断面積)[mm²]
            Case GcNumberCell1.Name  '入力セル 弾性係数(E)[kN/mm²]
                CellBindColumnsHeader.Add(pCell.Name, ColumnHeaderCell4.Name) '項目：弾性係数(E)[kN/mm²]
            Case GcNumberCell2.Name  '入力セル 弾性係数(E)[kgf/mm²]×10³
                CellBindColumnsHeader.Add(pCell.Name, ColumnHeaderCell5.Name) '項目：弾性係数(E)[kgf/mm²]×10³
            Case GcNumberCell3.Name   '入力セル 線膨張係数(α)[℃⁻¹]×10⁻⁶
                CellBindColumnsHeader.Add(pCell.Name, ColumnHeaderCell6.Name) '項目：線膨張係数(α)[℃⁻¹]×10⁻⁶
            Case GcNumberCell4.Name '入力セル 合成計算断面積[mm²]
                CellBindColumnsHeader.Add(pCell.Name, ColumnHeaderCell7.Name) '項目：合成計算断面積[mm²]
            Case GcNumberCell5.Name '入力セル 外径[mm]
                CellBindColumnsHeader.Add(pCell.Name, ColumnHeaderCell8.Name) '項目：外径[mm]
            Case GcNumberCell6.Name '入力セル 単位重量[kg/m]
                CellBindColumnsHeader.Add(pCell.Name, ColumnHeaderCell9.Name) '項目：単位重量[kg/m]
            Case GcNumberCell7.Name '入力セル 抗張荷重(力)[kN]
                CellBindColumnsHeader.Add(pCell.Name, ColumnHeaderCell11.Name) '項目：抗張荷重(力)[kN]
            Case GcNumberCell8.Name '入力セル 抗張荷重(力)[kgf]
                CellBindColumnsHeader.Add(pCell.Name, ColumnHeaderCell12.Name) '項目：抗張荷重(力)[kgf]
            Case Else
                'なし
        End Select
    End Sub



#End Region

End Class
