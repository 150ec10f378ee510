' 代替部品（stand-in）: GrapeCity InputMan (GrapeCity.Win.Editors) の列挙型。プロジェクトの呼び出し側から書いたもの。
Namespace GrapeCity.Win.Editors

    ''' <summary>単一行に貼り付けられた改行の扱い（0 はそのまま）。デザイナーは 1, 2 を数値でも書きます。</summary>
    Public Enum CrLfMode
        ''' <summary>改行文字を取り除きます。</summary>
        Filter = 1
        ''' <summary>最初の改行から後ろを切り捨てます。</summary>
        Cut = 2
    End Enum

    ''' <summary>確定した値が MinValue～MaxValue を外れたときの扱い。名前のない値（デザイナーの 4 など）は範囲に丸めます。</summary>
    Public Enum MaxMinBehavior
        ''' <summary>入力された値のまま保持します。</summary>
        Keep = 0
        ''' <summary>入力を取り消し、編集前の値に戻します。</summary>
        CancelInput = 1
        ''' <summary>最小値・最大値に丸めます。</summary>
        ClipMask = 2
        ''' <summary>最大値を超えたら最小値に、最小値未満なら最大値にします。</summary>
        JumpMinAndMax = 3
    End Enum

    ''' <summary>MaxLength を数える単位。</summary>
    Public Enum LengthUnit
        ''' <summary>サロゲートペアを 1 文字と数えます（既定）。</summary>
        TextElement = 0
        ''' <summary>Shift_JIS のバイト数で数えます。</summary>
        [Byte] = 1
        ''' <summary>UTF-16 の文字数で数えます。</summary>
        [Char] = 2
        ''' <summary>Char と同じです。</summary>
        Character = 2
    End Enum

    ''' <summary>表示しきれない文字列の省略表示。0 は省略しません。</summary>
    Public Enum EllipsisMode
        EllipsisEnd = 1
    End Enum

    ''' <summary>空白の入力。0 は許可、None は空白を受け付けません。</summary>
    Public Enum AllowSpace
        None = 1
    End Enum

    ''' <summary>ドロップダウンリストの罫線の種類。0 は線なし、それ以外は実線で引きます。</summary>
    Public Enum LineStyle
        None = 0
    End Enum

    ''' <summary>ドロップダウンカレンダーの種類。</summary>
    Public Enum CalendarType
        Standard = 0
        Fiscal = 1
    End Enum

    ''' <summary>スクロールバーの表示方法。Automatic は必要なときだけ表示します。</summary>
    Public Enum ScrollBarMode
        Automatic = 1
    End Enum

End Namespace
