' Computes the lengths of the members of a tapering truss arm that is split into divisions, for
' two shapes: one with a level upper chord, and one whose upper chord rises by ArmHeight_Gh. Each
' calculation reads height, arm length and the two widths from a base row and derives fixed
' half-angles from them. It then walks the division rows in view order, takes running lengths from
' GetDivLength_L, works out per-division angles and turns them into member lengths. The results
' are keyed by DivNo followed by the member number, so DivNo 3 member 6 becomes 36. GetDivLength_L
' reads DivLength_L by 1-based row position, as one row or as a sum, through GetDivLength_L_Core.
Partial Public Class AppBiz

#Region "[鉄塔腕金強度計算]"
#Region "[作成弦材長計算 Logical用]"
    ' ***********************************************************************
    ' * 機能     : 作成弦材長計算 L_Gw_L
    ' * 機能     : 作成弦材長計算 L_Gw_S
    ' * 機能     : 作成弦材長計算 L_Gw_NL
    ' * 機能     : 作成弦材長計算 L_GwHane_L
    ' * 機能     : 作成弦材長計算 L_GwHane_S
    ' * 機能     : 作成弦材長計算 L_GwHane_NL
    ' * 機能     : 作成弦材長計算 R_Gw_L
    ' * 機能     : 作成弦材長計算 R_Gw_S
    ' * 機能     : 作成弦材長計算 R_Gw_NL
    ' * 機能     : 作成弦材長計算 R_GwHane_L
    ' * 機能     : 作成弦材長計算 R_GwHane_S
    ' * 機能     : 作成弦材長計算 R_GwHane_NL
    ' ***********************************************************************
    ''' <summary>
    ''' L_Gw_Lの部材長を計算します。
    ''' </summary>
    ''' <param name="pDivCount">Count(分割数)</param>
    ''' <param name="pDrBase">パネル高、腕長、パネル幅の情報行</param>
    ''' <param name="pDivView">分割ビュー</param>
    ''' <returns>部材長</returns>
    ''' <remarks></remarks>
    Private Shared Function CalcBuzaiLength_L_Gw_Logical(ByVal pDivCount As Integer, _
                                                 ByVal pDrBase As System.Data.DataRow, _
                                                 ByVal pDivView As System.Data.DataView) As SortedList(Of Integer, Decimal)
        '【分割数=0の場合処理を終了】
        If pDivCount = 0 Then : Return Nothing
        End If
        ' Slots 1 to 6 hold angles in radians; 1 to 3 depend only on the base row, and 4 to 6 are
        ' rewritten for each division row.
        Dim lSglHalfAngle As SortedList(Of Integer, Decimal) = New SortedList(Of Integer, Decimal) ' 各位置の角度（ラジアン）
        ' The keys are built as strings such as "27" and converted to Integer by Add and Remove,
        ' so each key is DivNo times ten plus the member number (1 to 8).
        Dim lBuzaiLength As SortedList(Of Integer, Decimal) = New SortedList(Of Integer, Decimal)

        Dim lHholizon As Decimal = pDrBase("PanelHeight_H")     ' 鉄塔パネル高 -- 水平方向
        Dim lLarmLength As Decimal = pDrBase("ArmLength_L")     ' 鉄塔腕長
        Dim lBu As Decimal = pDrBase("PanelWidth_Bu")           ' パネル幅 -- 上
        Dim lBd As Decimal = pDrBase("PanelWidth_Bd")           ' パネル幅 -- 下

        Dim lLu As Decimal = 0                                  ' 上側アーム長
        Dim lLd As Decimal = 0                                  ' 下側アーム長
        Dim lLe As Decimal = 0                                  ' 終端側アーム長

        '【検索条件チェック】
        ' パネル高、腕長、パネル幅の情報が取得できているか？
        If lHholizon = 0 Then : Return Nothing
        End If
        ' Any zero base value makes the method return Nothing rather than an empty list, so
        ' callers must test for Nothing.
        If lLarmLength = 0 Then : Return Nothing
        End If
        If lBu = 0 Then : Return Nothing
        End If
        If lBd = 0 Then : Return Nothing
        End If

        '【作成弦材の角度　取得】

        '----------------------------------------------------------------
        '　計算開始
        '----------------------------------------------------------------
        ' Initialize
        Dim lSokumenZaiFlg As Boolean = False
        ' The indexer would also add missing keys, but pre-seeding means slots 4 to 6 read 0 until
        ' the first non-first division sets them.
        For lIndex As Integer = 1 To 6
            lSglHalfAngle.Add(lIndex, 0)
        Next
        ' Lu and Ld are the arm lengths measured from the half-width edges, e.g. L=5, Bu=Bd=2
        ' gives Lu=Ld=4, β1=atan(2/4)≈0.464 (H=2), α2=atan(1/4)≈0.245, and α3=atan(1/(4/cos
        ' β1))≈0.220.
        lLu = lLarmLength - lBu / 2
        lLd = lLarmLength - lBd / 2

        ' 角度 β1
        lSglHalfAngle(1) = System.Math.Atan(lHholizon / lLd)
        ' 角度 α(2)
        lSglHalfAngle(2) = System.Math.Atan((lBu / 2) / lLu)
        ' 角度 α(3)
        lSglHalfAngle(3) = System.Math.Atan((lBd / 2) / (lLd / Math.Cos(lSglHalfAngle(1))))

        Dim lDivNo As Integer = 0
        Dim lBuzaiNo As Integer = 0     ' 部材番号

        ' Rows are handled in view order; GetDivLength_L indexes rows by position, so this assumes
        ' DivNo 1 is the first row and numbers run up by one.
        For Each drView As DataRowView In pDivView
            ' DivNo
            lDivNo = drView("DivNo")
            ' 角度計算用
            Dim lSl1 As Double = 0
            Dim lSl2 As Double = 0
            Dim lSl3 As Double = 0

            Dim lFlg As Boolean = False     ' 終端フラグ
            ' 分割長さL
            Dim lDivLength_L As Decimal = drView("DivLength_L")
            ' With the sum flag off, this yields only the DivLength_L of the row at position
            ' pDivCount, i.e. the last division's own length.
            Dim lSummaryDivLength_L As Decimal = GetDivLength_L(pDivView, pDivCount, False)   ' 分割トータル長
            Dim lSumDivLength_L As Decimal = GetDivLength_L(pDivView, lDivNo, True)           ' 先頭から現在行までの分割長
            ' For DivNo 1 this asks for rows 1 down to 0, which reads the first row twice through
            ' the index clamp; the value is used only for DivNo above 1.
            Dim lDeleteDivLength_L As Decimal = GetDivLength_L(pDivView, lDivNo - 1, True)    ' 前のlDivNoまで
            Dim lFinishDivLength_L As Decimal = GetDivLength_L(pDivView, pDivCount - 1, True) ' 終端のlDivNoまで
            ' lFinishDivLength_L is where the last division starts, so lLe is the length that
            ' remains up to Ld and replaces DivLength_L for members 2 and 5 of the last row.
            lLe = lLd - lFinishDivLength_L

            ' The column value is inverted, so the removals further down run when SokumenZaiFlg is
            ' False.
            lSokumenZaiFlg = Not CBool(drView("SokumenZaiFlg"))   '片面材フラグ

            ' Evaluate Start DivNo
            Select Case lDivNo
                ' The first division computes no per-division angle; members 5 to 8, which would
                ' need them, are skipped for DivNo 1.
                Case 1 ' 始点
                ' Case order matters: a single-division view matches Case 1 first, so its only row
                ' never sets lFlg or uses lLe.
                Case Is < pDivCount ' 終点ではないケース
                    ' β3
                    lSl1 = System.Math.Atan(lDivLength_L / ((lSumDivLength_L - lDivLength_L) * System.Math.Tan(lSglHalfAngle(1))))
                    ' Slot 4 satisfies tan = D / h, where h = previous cumulative × tan β1 is
                    ' member 4's height; member 7 = D / sin then equals sqrt(D² + h²), e.g. D=1,
                    ' h=0.5 gives 1.118.
                    lSglHalfAngle(4) = lSl1
                    ' Expression: α4
                    lSl2 = lSumDivLength_L * System.Math.Tan(lSglHalfAngle(2))
                    lSl3 = lDivLength_L * System.Math.Tan(lSglHalfAngle(2))
                    ' The denominator simplifies to (cum + prev) × tan α2, the sum of the
                    ' half-widths at both ends, e.g. cum=2, D=1, tan α2=0.25 gives 0.75, and
                    ' member 6 becomes sqrt(1 + 0.5625)=1.25.
                    lSl1 = System.Math.Atan(lDivLength_L / (2 * lSl2 - lSl3))
                    lSglHalfAngle(5) = lSl1
                    ' Expression: α6
                    lSl2 = lSumDivLength_L / Math.Cos(lSglHalfAngle(1)) * System.Math.Tan(lSglHalfAngle(3))
                    lSl3 = lDivLength_L / Math.Cos(lSglHalfAngle(1)) * System.Math.Tan(lSglHalfAngle(3))
                    ' This repeats the α4 construction on the sloped lower plane, where every
                    ' horizontal length is stretched by 1/cos β1.
                    lSl1 = System.Math.Atan(lDivLength_L / Math.Cos(lSglHalfAngle(1)) / (2 * lSl2 - lSl3))
                    lSglHalfAngle(6) = lSl1
                Case Else ' 終端
                    lFlg = True
                    lSl1 = System.Math.Atan(lDivLength_L / ((lSumDivLength_L - lDivLength_L) * System.Math.Tan(lSglHalfAngle(1))))
                    lSglHalfAngle(4) = lSl1
                    ' For the last division, slot 5 uses the last row's length over Bu less that
                    ' length × tan α2, instead of the cumulative half-widths.
                    lSl1 = System.Math.Atan(lSummaryDivLength_L / (lBu - lSummaryDivLength_L * System.Math.Tan(lSglHalfAngle(2))))
                    lSglHalfAngle(5) = lSl1
                    ' Expression: α6
                    lSl1 = System.Math.Atan(lLe / Math.Cos(lSglHalfAngle(1)) / (lBd / 2 + lFinishDivLength_L / Math.Cos(lSglHalfAngle(1)) * System.Math.Tan(lSglHalfAngle(3))))
                    ' Slot 6 for the last division runs over lLe on the slope, against Bd/2 plus
                    ' the half-width reached at the last division's start.
                    lSglHalfAngle(6) = lSl1
            End Select

            ' 作成弦材長さ

            ' 部材1
            lBuzaiNo = 1
            ' 計算
            lSl1 = CDec(lDivLength_L / Math.Cos(lSglHalfAngle(2)))
            ' SortedList.Add throws on a duplicate key, so a DivNo that appears twice in the view
            ' ends the calculation with an exception.
            lBuzaiLength.Add(String.Format("{0}{1}", lDivNo, lBuzaiNo), lSl1)

            ' 部材2
            lBuzaiNo = 2
            ' 計算
            If lFlg = True Then
                ' Member 2, the lower chord piece, is its horizontal run divided by cos β1 for the
                ' slope and by cos α3 for the inward taper.
                lSl1 = lLe / Math.Cos(lSglHalfAngle(1)) / Math.Cos(lSglHalfAngle(3))
            Else
                lSl1 = lDivLength_L / Math.Cos(lSglHalfAngle(1)) / Math.Cos(lSglHalfAngle(3))
            End If
            lBuzaiLength.Add(String.Format("{0}{1}", lDivNo, lBuzaiNo), lSl1)

            ' 最初の分割行でない場合
            If lDivNo > 1 Then
                ' 部材6
                lBuzaiNo = 6
                ' Members 6, 7 and 5 are the diagonals of the upper plane, the side and the lower
                ' plane; each is its run over the sine of its slot angle, which gives the
                ' hypotenuse.
                lSl1 = lDivLength_L / Math.Sin(lSglHalfAngle(5))
                lBuzaiLength.Add(String.Format("{0}{1}", lDivNo, lBuzaiNo), lSl1)

                ' 部材7
                lBuzaiNo = 7
                lSl1 = lDivLength_L / Math.Sin(lSglHalfAngle(4))
                lBuzaiLength.Add(String.Format("{0}{1}", lDivNo, lBuzaiNo), lSl1)

                ' 部材5
                lBuzaiNo = 5
                If lFlg = True Then
                    lSl1 = lLe / Math.Cos(lSglHalfAngle(1)) / Math.Sin(lSglHalfAngle(6))
                Else
                    lSl1 = lDivLength_L / Math.Cos(lSglHalfAngle(1)) / Math.Sin(lSglHalfAngle(6))
                End If
                lBuzaiLength.Add(String.Format("{0}{1}", lDivNo, lBuzaiNo), lSl1)
            End If

            If lDivNo > 1 Then
                ' 部材3
                lBuzaiNo = 3
                ' Members 3, 4 and 8 span the arm at the previous station: upper width 2 × prev ×
                ' tan α2, height prev × tan β1, and lower width on the slope; with prev=1 in the
                ' example, member 3=0.5 and member 4=0.5.
                lSl1 = 2 * lDeleteDivLength_L * System.Math.Tan(lSglHalfAngle(2))
                lBuzaiLength.Add(String.Format("{0}{1}", lDivNo, lBuzaiNo), lSl1)

                ' 部材4
                lBuzaiNo = 4
                lSl1 = lDeleteDivLength_L * System.Math.Tan(lSglHalfAngle(1))
                lBuzaiLength.Add(String.Format("{0}{1}", lDivNo, lBuzaiNo), lSl1)

                ' 部材8
                lBuzaiNo = 8
                lSl1 = 2 * (lDeleteDivLength_L / Math.Cos(lSglHalfAngle(1))) * System.Math.Tan(lSglHalfAngle(3))
                lBuzaiLength.Add(String.Format("{0}{1}", lDivNo, lBuzaiNo), lSl1)

            End If
            ' 片面材フラグが立ってる場合の処理
            If lSokumenZaiFlg = True AndAlso lDivNo > 1 Then
                ' The current division's members 7 and 5 are dropped together with the previous
                ' division's members 4 and 8; Remove on a missing key such as 14 simply returns
                ' False, so DivNo 2 drops only two entries.
                Dim lTargetKey As String = String.Empty
                lTargetKey = String.Format("{0}{1}", lDivNo, 7)
                lBuzaiLength.Remove(lTargetKey)

                lTargetKey = String.Format("{0}{1}", (lDivNo - 1), 4)
                lBuzaiLength.Remove(lTargetKey)

                lTargetKey = String.Format("{0}{1}", lDivNo, 5)
                lBuzaiLength.Remove(lTargetKey)

                lTargetKey = String.Format("{0}{1}", (lDivNo - 1), 8)
                lBuzaiLength.Remove(lTargetKey)

            End If

        Next
        ' Keys ascend as integers, so for DivNo up to 9 the entries sort by division and then by
        ' member.
        Return lBuzaiLength
    End Function
    ''' <summary>
    ''' L_GwHaneの部材長を計算します。
    ''' </summary>
    ''' <param name="pDivCount">Count(分割数)</param>
    ''' <param name="pDrBase">パネル高、腕長、パネル幅、腕金幅の情報行</param>
    ''' <param name="pDivView">分割ビュー</param>
    ''' <returns>部材長</returns>
    ''' <remarks></remarks>
    Private Shared Function CalcBuzaiLength_L_GwHane_Logical(ByVal pDivCount As Integer, _
                                                 ByVal pDrBase As System.Data.DataRow, _
                                                 ByVal pDivView As System.Data.DataView) As SortedList(Of Integer, Decimal)
        '【分割数=0の場合処理を終了】
        If pDivCount = 0 Then : Return Nothing
        End If
        ' Slots 1 to 7 are used here; slot 7 holds the upper chord's rise angle β7.
        Dim lSglHalfAngle As SortedList(Of Integer, Decimal) = New SortedList(Of Integer, Decimal) ' 各位置の角度（ラジアン）
        Dim lBuzaiLength As SortedList(Of Integer, Decimal) = New SortedList(Of Integer, Decimal)

        Dim lHholizon As Decimal = pDrBase("PanelHeight_H")     ' 鉄塔パネル高 -- 水平方向
        Dim lLarmLength As Decimal = pDrBase("ArmLength_L")     ' 鉄塔腕長
        Dim lBu As Decimal = pDrBase("PanelWidth_Bu")           ' パネル幅 -- 上
        Dim lBd As Decimal = pDrBase("PanelWidth_Bd")           ' パネル幅 -- 下
        ' ArmHeight_Gh is not checked for zero; with 0, β7 is 0 and the middle-division formulas
        ' reduce to those of CalcBuzaiLength_L_Gw_Logical.
        Dim lGh As Decimal = pDrBase("ArmHeight_Gh")            ' 腕金幅　　

        Dim lLu As Decimal = 0             ' 上側アーム長
        Dim lLd As Decimal = 0            ' 下側アーム長
        Dim lLg As Decimal = 0           ' 終端側アーム長

        '【検索条件チェック】
        ' パネル高、腕長、パネル幅の情報が取得できているか？
        If lHholizon = 0 Then : Return Nothing
        End If
        If lLarmLength = 0 Then : Return Nothing
        End If
        If lBu = 0 Then : Return Nothing
        End If
        If lBd = 0 Then : Return Nothing
        End If

        '【作成弦材の角度　取得】

        '----------------------------------------------------------------
        '　計算開始
        '----------------------------------------------------------------
        ' Initialize
        Dim lSokumenZaiFlg As Boolean = False
        For lIndex As Integer = 1 To 7
            lSglHalfAngle.Add(lIndex, 0)
        Next
        ' β1 spans H plus Gh over Ld, β7 is the upper chord's rise over Lu, and α2 is measured
        ' against the upper chord's sloped length Lu / cos β7.
        lLu = lLarmLength - lBu / 2
        lLd = lLarmLength - lBd / 2

        ' 角度 β1
        lSglHalfAngle(1) = System.Math.Atan((lHholizon + lGh) / lLd)
        ' 角度 β7
        lSglHalfAngle(7) = System.Math.Atan((lGh) / lLu)
        ' 角度 α2
        lSglHalfAngle(2) = System.Math.Atan((lBu / 2) / (lLu / Math.Cos(lSglHalfAngle(7))))
        ' 角度 α3
        lSglHalfAngle(3) = System.Math.Atan((lBd / 2) / (lLd / Math.Cos(lSglHalfAngle(1))))

        Dim lDivNo As Integer = 0
        Dim lBuzaiNo As Integer = 0     ' 部材番号

        ' The loop follows the same row order, key scheme and duplicate-key rule as the level
        ' version; only the angle and length formulas differ.
        For Each drView As DataRowView In pDivView
            lDivNo = drView("DivNo")
            ' 角度計算用
            Dim lSl1 As Double = 0
            Dim lSl2 As Double = 0
            Dim lSl3 As Double = 0

            Dim lFlg As Boolean = False     ' 終端フラグ
            ' 分割長さL
            Dim lDivLength_L As Decimal = drView("DivLength_L")
            Dim lSummaryDivLength_L As Decimal = GetDivLength_L(pDivView, pDivCount, False)   ' 分割トータル長
            Dim lSumDivLength_L As Decimal = GetDivLength_L(pDivView, lDivNo, True)           ' 先頭から現在行までの分割長
            Dim lDeleteDivLength_L As Decimal = GetDivLength_L(pDivView, lDivNo - 1, True)    ' 前のlDivNoまで
            Dim lFinishDivLength_L As Decimal = GetDivLength_L(pDivView, pDivCount - 1, True) ' 終端のlDivNoまで
            ' lLg is the horizontal run that remains for the last division, as lLe is in the level
            ' version.
            lLg = lLd - lFinishDivLength_L

            lSokumenZaiFlg = Not CBool(drView("SokumenZaiFlg"))   '片面材フラグ

            ' Evaluate Start DivNo
            Select Case lDivNo
                Case 1
                Case Is < pDivCount
                    ' β4
                    lSl2 = lDeleteDivLength_L * System.Math.Tan(lSglHalfAngle(1)) - lDeleteDivLength_L * System.Math.Tan(lSglHalfAngle(7))
                    lSl3 = lDivLength_L * System.Math.Tan(lSglHalfAngle(7))
                    lSl1 = System.Math.Atan(lDivLength_L / (lSl2 - lSl3))
                    lSglHalfAngle(4) = lSl1

                    ' α5
                    lSl2 = lSumDivLength_L / Math.Cos(lSglHalfAngle(7)) * System.Math.Tan(lSglHalfAngle(2))
                    lSl3 = lDivLength_L / Math.Cos(lSglHalfAngle(7)) * System.Math.Tan(lSglHalfAngle(2))
                    lSl1 = System.Math.Atan(lDivLength_L / Math.Cos(lSglHalfAngle(7)) / (2 * lSl2 - lSl3))
                    lSglHalfAngle(5) = lSl1

                    ' α6
                    lSl2 = lSumDivLength_L / Math.Cos(lSglHalfAngle(1)) * System.Math.Tan(lSglHalfAngle(3))
                    lSl3 = lDivLength_L / Math.Cos(lSglHalfAngle(1)) * System.Math.Tan(lSglHalfAngle(3))
                    lSl1 = System.Math.Atan(lDivLength_L / Math.Cos(lSglHalfAngle(1)) / (2 * lSl2 - lSl3))
                    lSglHalfAngle(6) = lSl1
                ' In the last division, slots 4 and 5 repeat the middle-division formulas; only
                ' slot 6 changes, using Ld and lLg.
                Case Else
                    lFlg = True
                    'β4
                    lSl2 = lDeleteDivLength_L * System.Math.Tan(lSglHalfAngle(1)) - lDeleteDivLength_L * System.Math.Tan(lSglHalfAngle(7))
                    lSl3 = lDivLength_L * System.Math.Tan(lSglHalfAngle(7))
                    lSl1 = System.Math.Atan(lDivLength_L / (lSl2 - lSl3))
                    lSglHalfAngle(4) = lSl1

                    'α5
                    lSl2 = lSumDivLength_L / Math.Cos(lSglHalfAngle(7)) * System.Math.Tan(lSglHalfAngle(2))
                    lSl3 = lDivLength_L / Math.Cos(lSglHalfAngle(7)) * System.Math.Tan(lSglHalfAngle(2))
                    lSl1 = System.Math.Atan(lDivLength_L / Math.Cos(lSglHalfAngle(7)) / (2 * lSl2 - lSl3))
                    lSglHalfAngle(5) = lSl1

                    'α6
                    lSl2 = lLd / Math.Cos(lSglHalfAngle(1)) * Math.Tan(lSglHalfAngle(3))
                    lSl3 = lLg / Math.Cos(lSglHalfAngle(1)) * Math.Tan(lSglHalfAngle(3))
                    lSl1 = System.Math.Atan(lLg / Math.Cos(lSglHalfAngle(1)) / (2 * lSl2 - lSl3))
                    lSglHalfAngle(6) = lSl1

            End Select
            ' 作成弦材長さ

            ' 部材1
            lBuzaiNo = 1
            ' Member 1 runs along the rising upper chord, so the horizontal length is stretched by
            ' 1/cos β7 as well as by 1/cos α2.
            lSl1 = CDec(lDivLength_L / Math.Cos(lSglHalfAngle(7)) / Math.Cos(lSglHalfAngle(2)))
            lBuzaiLength.Add(String.Format("{0}{1}", lDivNo, lBuzaiNo), lSl1)

            ' 部材2
            lBuzaiNo = 2
            ' 計算
            If lFlg = True Then
                lSl1 = lLg / Math.Cos(lSglHalfAngle(1)) / Math.Cos(lSglHalfAngle(3))
            Else
                lSl1 = lDivLength_L / Math.Cos(lSglHalfAngle(1)) / Math.Cos(lSglHalfAngle(3))
            End If
            lBuzaiLength.Add(String.Format("{0}{1}", lDivNo, lBuzaiNo), lSl1)

            ' 最初の分割部でない場合
            If lDivNo > 1 Then
                ' 部材6
                lBuzaiNo = 6
                lSl1 = lDivLength_L / Math.Cos(lSglHalfAngle(7)) / Math.Sin(lSglHalfAngle(5))
                lBuzaiLength.Add(String.Format("{0}{1}", lDivNo, lBuzaiNo), lSl1)

                ' 部材7
                lBuzaiNo = 7
                lSl1 = lDivLength_L / Math.Sin(lSglHalfAngle(4))
                lBuzaiLength.Add(String.Format("{0}{1}", lDivNo, lBuzaiNo), lSl1)

                ' 部材5
                lBuzaiNo = 5
                If lFlg = True Then
                    lSl1 = lLg / Math.Cos(lSglHalfAngle(1)) / Math.Sin(lSglHalfAngle(6))
                Else
                    lSl1 = lDivLength_L / Math.Cos(lSglHalfAngle(1)) / Math.Sin(lSglHalfAngle(6))
                End If
                lBuzaiLength.Add(String.Format("{0}{1}", lDivNo, lBuzaiNo), lSl1)
            End If

            If lDivNo > 1 Then
                ' 部材3
                lBuzaiNo = 3
                lSl1 = 2 * lDeleteDivLength_L / Math.Cos(lSglHalfAngle(7)) * Math.Tan(lSglHalfAngle(2))
                lBuzaiLength.Add(String.Format("{0}{1}", lDivNo, lBuzaiNo), lSl1)

                ' 部材4
                lBuzaiNo = 4
                ' Member 4 is the vertical distance between the two chords at the previous
                ' station, e.g. prev=1, tan β1=0.6, tan β7=0.1 gives 0.5.
                lSl1 = lDeleteDivLength_L * (System.Math.Tan(lSglHalfAngle(1)) - System.Math.Tan(lSglHalfAngle(7)))
                lBuzaiLength.Add(String.Format("{0}{1}", lDivNo, lBuzaiNo), lSl1)

                ' 部材8
                lBuzaiNo = 8
                lSl1 = 2 * (lDeleteDivLength_L / Math.Cos(lSglHalfAngle(1))) * Math.Tan(lSglHalfAngle(3))
                lBuzaiLength.Add(String.Format("{0}{1}", lDivNo, lBuzaiNo), lSl1)
            End If
            ' 片面材フラグが立ってる場合の処理
            If lSokumenZaiFlg = True AndAlso lDivNo > 1 Then
                ' The removal rule matches the level version: a missing previous-division key is
                ' ignored.
                Dim lTargetKey As String = String.Empty
                lTargetKey = String.Format("{0}{1}", lDivNo, 7)
                lBuzaiLength.Remove(lTargetKey)

                lTargetKey = String.Format("{0}{1}", (lDivNo - 1), 4)
                lBuzaiLength.Remove(lTargetKey)

                lTargetKey = String.Format("{0}{1}", lDivNo, 5)
                lBuzaiLength.Remove(lTargetKey)

                lTargetKey = String.Format("{0}{1}", (lDivNo - 1), 8)
                lBuzaiLength.Remove(lTargetKey)

            End If

        Next
        ' This returns Nothing only through the early guards; otherwise it returns the list, which
        ' may have had entries removed.
        Return lBuzaiLength
    End Function

    ''' <summary>
    ''' 部材長ビューから、指定された分割No.をもとに部材長を取得します。
    ''' </summary>
    ''' <param name="pDv">部材長ビュー</param>
    ''' <param name="pDivNo">分割No.</param>
    ''' <param name="pSumFlg">合計フラグ  Trueの場合、1～引数の分割No.までを加算、Falseの場合、指定された分割No.の値を返します。</param>
    ''' <returns>部材長Deciaml</returns>
    ''' <remarks>※引数の分割(indx数)は1～です。</remarks>
    Friend Overloads Shared Function GetDivLength_L(ByVal pDv As DataView, ByVal pDivNo As Integer, ByVal pSumFlg As Boolean) As Decimal
        ' Always starts at 1, so with pSumFlg True the result is the running total through pDivNo,
        ' and with False it is row pDivNo's own value.
        Dim lStartNo As Integer = 1
        Dim lEndNo As Integer = pDivNo
        Return GetDivLength_L_Core(pDv, lStartNo, lEndNo, pSumFlg)
    End Function
    ''' <summary>
    ''' 部材長ビューから、指定された間の部材長を取得します。
    ''' </summary>
    ''' <param name="pDv">部材長ビュー</param>
    ''' <param name="pStartDivNo">取得開始DivNo</param>
    ''' <param name="pEndDivNo">取得終端DivNo</param>
    ''' <returns>部材長Deciaml</returns>
    ''' <remarks>※引数の分割NO(indx数)は1～です。
    '''           ※分割NOは必ずpStartDivNoよりもpEndDivNoのほうが大きい必要があります</remarks>
    Friend Overloads Shared Function GetDivLength_L(ByVal pDv As DataView, ByVal pStartDivNo As Integer, ByVal pEndDivNo As Integer) As Decimal
        ' This overload always sums both ends inclusive, e.g. rows 2 to 4 give row 2 + row 3 + row
        ' 4.
        Return GetDivLength_L_Core(pDv, pStartDivNo, pEndDivNo, True)
    End Function
    ''' <summary>
    ''' 部材長ビューから、指定された間の部材長を取得します。
    ''' </summary>
    ''' <param name="pDv">部材長ビュー</param>
    ''' <param name="pStartNo">取得開始DivNo(引数の分割NO(indx数)は1～)</param>
    ''' <param name="pEndNo">取得終端DivNo　(引数の分割NO(indx数)は1～)</param>
    ''' <param name="pSumFlg">合計フラグ  Trueの場合、pStartNo～pEndNoまで加算、Falseの場合、pEndNoの値を返します。</param>
    ''' <returns>部材長Deciaml</returns>
    ''' <remarks>※pStartNoとpEndNoが逆（pStartNo > pEndNo)の場合、1づつ減算されます。</remarks>
    Friend Shared Function GetDivLength_L_Core(ByVal pDv As DataView, ByVal pStartNo As Integer, ByVal pEndNo As Integer, ByVal pSumFlg As Boolean) As Decimal
        Dim lResult As Decimal = 0
        Dim lStep As Integer = 1
        ' A reversed range steps down instead of giving an empty loop; the rows visited are the
        ' same, only the order differs.
        If pStartNo > pEndNo Then
            lStep = -1
        End If
        For i As Integer = pStartNo To pEndNo Step lStep
            Dim drv As DataRowView = Nothing
            ' DivNo is 1-based and the view is 0-based, so i − 1 is used; the clamp maps i=0 to
            ' row 0, which lets row 0 be read twice in a range such as 1 to 0.
            drv = pDv.Item(Math.Max(i - 1, 0))
            If pSumFlg = True Then
                ' The sum accumulates each row; the single-value branch overwrites, so the last
                ' row visited, pEndNo, wins.
                lResult += GalveTor.Share.ConvertSn.ToDecimalEx(drv("DivLength_L"))
            Else
                lResult = GalveTor.Share.ConvertSn.ToDecimalEx(drv("DivLength_L"))
            End If
        Next
        Return lResult
    End Function
#End Region
#End Region
End Class
