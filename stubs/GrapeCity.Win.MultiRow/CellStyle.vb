' 代替部品（stand-in）: GrapeCity MultiRow のセルスタイルと罫線の代わり。プロジェクトの呼び出し側から書いたもの。
Namespace GrapeCity.Win.MultiRow

    ''' <summary>
    ''' セルの見た目と Null 値の扱い。未設定の項目（Color.Empty / Nothing / 0）は
    ''' 行・グリッドの既定スタイルから受け継ぎます。
    ''' </summary>
    Public Class CellStyle
        Public Property Font As Font
        Public Property TextAlign As MultiRowContentAlignment
        Public Property ImageAlign As MultiRowContentAlignment
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property SelectionBackColor As Color
        Public Property SelectionForeColor As Color
        Public Property DisabledForeColor As Color
        Public Property ImeMode As ImeMode
        Public Property Border As Border
        Public Property Format As String = String.Empty
        Public Property Padding As Padding
        Public Property Multiline As MultiRowTriState
        Public Property WordWrap As MultiRowTriState
        ''' <summary>値が Null のときに表示する値</summary>
        Public Property NullValue As Object
        ''' <summary>表示が NullValue のときにデータソースへ書く値</summary>
        Public Property DataSourceNullValue As Object

        Friend Function Clone() As CellStyle
            Return DirectCast(Me.MemberwiseClone(), CellStyle)
        End Function

        ''' <summary>未設定の項目を pParent の値で埋めた写しを返します。</summary>
        Friend Function InheritFrom(pParent As CellStyle) As CellStyle
            Dim s As CellStyle = Me.Clone()
            If pParent Is Nothing Then Return s
            If s.Font Is Nothing Then s.Font = pParent.Font
            If s.TextAlign = 0 Then s.TextAlign = pParent.TextAlign
            If s.ImageAlign = 0 Then s.ImageAlign = pParent.ImageAlign
            If s.BackColor.IsEmpty Then s.BackColor = pParent.BackColor
            If s.ForeColor.IsEmpty Then s.ForeColor = pParent.ForeColor
            If s.SelectionBackColor.IsEmpty Then s.SelectionBackColor = pParent.SelectionBackColor
            If s.SelectionForeColor.IsEmpty Then s.SelectionForeColor = pParent.SelectionForeColor
            If s.DisabledForeColor.IsEmpty Then s.DisabledForeColor = pParent.DisabledForeColor
            If s.ImeMode = ImeMode.NoControl Then s.ImeMode = pParent.ImeMode
            If s.Border Is Nothing Then s.Border = pParent.Border
            If String.IsNullOrEmpty(s.Format) Then s.Format = pParent.Format
            If s.Padding = Padding.Empty Then s.Padding = pParent.Padding
            If s.Multiline = MultiRowTriState.NotSet Then s.Multiline = pParent.Multiline
            If s.WordWrap = MultiRowTriState.NotSet Then s.WordWrap = pParent.WordWrap
            If s.NullValue Is Nothing Then s.NullValue = pParent.NullValue
            If s.DataSourceNullValue Is Nothing Then s.DataSourceNullValue = pParent.DataSourceNullValue
            Return s
        End Function
    End Class

    ''' <summary>セルの罫線。既定は右と下の細線です。</summary>
    Public Class Border
        ''' <summary>
        ''' This stub's Border has no settable lines or colours and always draws a thin right and
        ''' bottom edge in ControlDark, whereas MultiRow's Border takes its lines and colours from
        ''' its own properties.
        ''' </summary>
        Friend Overridable Sub Draw(g As Graphics, r As Rectangle)
            Using p As New Pen(SystemColors.ControlDark)
                g.DrawLine(p, r.Left, r.Bottom - 1, r.Right - 1, r.Bottom - 1)
                g.DrawLine(p, r.Right - 1, r.Top, r.Right - 1, r.Bottom - 1)
            End Using
        End Sub
    End Class

    ''' <summary>立体罫線。ThreeDEffect.None は細線の枠です。</summary>
    Public Class ThreeDBorder
        Inherits Border

        Public Property ThreeDEffect As ThreeDEffect

        Public Sub New()
        End Sub

        Public Sub New(pEffect As ThreeDEffect)
            Me.ThreeDEffect = pEffect
        End Sub

        Friend Overrides Sub Draw(g As Graphics, r As Rectangle)
            Select Case Me.ThreeDEffect
                Case ThreeDEffect.Raised
                    ControlPaint.DrawBorder3D(g, r, Border3DStyle.Raised)
                Case ThreeDEffect.Inset
                    ControlPaint.DrawBorder3D(g, r, Border3DStyle.SunkenOuter)
                Case ThreeDEffect.Lowered
                    ControlPaint.DrawBorder3D(g, r, Border3DStyle.Sunken)
                Case Else
                    g.DrawRectangle(SystemPens.ControlDark, r.Left, r.Top, r.Width - 1, r.Height - 1)
            End Select
        End Sub
    End Class

    ''' <summary>ヘッダセルの平面表示時の色</summary>
    Public Class FlatAppearance
        Public Property MouseDownBackColor As Color
        Public Property MouseOverBackColor As Color
    End Class

    ''' <summary>線の種類と色</summary>
    Public Structure Line
        Public ReadOnly Style As LineStyle
        Public ReadOnly Color As Color

        Public Sub New(pStyle As LineStyle, pColor As Color)
            Me.Style = pStyle
            Me.Color = pColor
        End Sub
    End Structure

    ''' <summary>ヘッダ・フッタと行の境目に引く固定線</summary>
    Public Class FreezeLines
        Friend ReadOnly Line As Line

        Public Sub New(pLine As Line)
            Me.Line = pLine
        End Sub
    End Class

End Namespace
