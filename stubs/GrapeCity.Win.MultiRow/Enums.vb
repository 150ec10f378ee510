' 代替部品（stand-in）: GrapeCity MultiRow の列挙型の代わり。プロジェクトの呼び出し側から書いたもの。
Namespace GrapeCity.Win.MultiRow

    ''' <summary>セル内の文字・画像の配置</summary>
    Public Enum MultiRowContentAlignment
        MiddleLeft = 16
        MiddleCenter = 32
        MiddleRight = 64
    End Enum

    ''' <summary>セルのサイズ変更の可否</summary>
    Public Enum ResizeMode
        None = 0
        Horizontal = 1
        Both = 3
        Disable = 4
    End Enum

    ''' <summary>ヘッダセルをクリックしたときの選択方法</summary>
    Public Enum MultiRowSelectionMode
        None = 0
        Cell = 1
        Row = 2
    End Enum

    ''' <summary>はみ出した文字の省略記号</summary>
    Public Enum MultiRowEllipsisMode
        None = 0
        EllipsisCharacter = 1
        EllipsisEnd = 2
        ''' <summary>EllipsisEnd の別名（テンプレートの一部がこの名前で書いています）</summary>
        EndEllipsis = EllipsisEnd
    End Enum

    ''' <summary>画面分割の方法</summary>
    Public Enum SplitMode
        None = 0
    End Enum

    ''' <summary>
    ''' 表示モード。Default はセル単位の編集、ListBox は行単位の選択だけ、
    ''' Display は表示だけ（セル移動も編集もしない）、Row は行単位の選択と編集。
    ''' </summary>
    Public Enum ViewMode
        [Default] = 0
        ListBox = 1
        Display = 2
        Row = 3
    End Enum

    ''' <summary>セルのある場所（-1 はどこでもない）</summary>
    Public Enum CellScope
        ColumnHeader = 0
        Row = 1
        ColumnFooter = 2
        ''' <summary>編集中のセル単独の変更（CellEditedFormattedValueChanged）</summary>
        Cell = 3
    End Enum

    ''' <summary>
    ''' The stub has no False member, so a setting can only be unset or True, unlike MultiRow's
    ''' tri-state enum, which also has False.
    ''' </summary>
    Public Enum MultiRowTriState
        NotSet = 0
        [True] = 1
    End Enum

    Public Enum ThreeDEffect
        None = 0
        Raised = 1
        Inset = 2
        Lowered = 3
    End Enum

    ''' <summary>
    ''' セル移動の種類（NewCellPositionNeeded）。
    ''' 12/15 は前後のセル（端で折り返す：Shift+Tab/Tab/Enter）、14/17 は前後のセル（折り返さない：←/→）、
    ''' 2/3 は上下の行の同名セル（↑/↓）、20/21 は1画面分上下の行の同名セル（PageUp/PageDown）。
    ''' </summary>
    Public Enum MoveStatus
        None = 0
        MoveUp = 2
        MoveDown = 3
        MoveToPreviousCell = 12
        MoveLeft = 14
        MoveToNextCell = 15
        MoveRight = 17
        MovePageUp = 20
        MovePageDown = 21
    End Enum

    ''' <summary>HitTest の結果の場所</summary>
    Public Enum HitTestType
        ''' <summary>行のない余白</summary>
        None = 0
        ColumnHeader = 1
        Row = 3
        ColumnFooter = 4
    End Enum

    ''' <summary>DataError の起きた場面</summary>
    Public Enum DataErrorContexts
        ''' <summary>編集値の確定（64）</summary>
        Commit = 64
        InitialValueRestoration = 128
    End Enum

    Public Enum MultiRowComboBoxStyle
        DropDown = 1
        DropDownList = 2
    End Enum

    Public Enum ClipboardOperation
        Copy = 0
        Paste = 2
    End Enum

    ''' <summary>固定線の線種（6 = 実線）</summary>
    Public Enum LineStyle
        None = 0
        Thin = 6
    End Enum

End Namespace
