' Computes per-division material lengths for a tapered arm panel in two variants: one for a plain
' arm (Type2) and one for an arm with a tip of height Ah and width Aw, whose layout depends on the
' arm type (Type3). Both functions read the panel and arm dimensions from one base DataRow and
' derive three fixed slope angles into slots 1-3 of a working SortedList. They then walk the
' division rows of a DataView, refresh angle slots 4-6 for each row, and use those angles to turn
' division lengths into sloped, diagonal, height and width dimensions. Results go into a second
' SortedList keyed by the division number followed by a one-digit process index, so division 3
' with index 6 becomes key 36. Range lengths come from repeated calls to the GetDivLength_L
' overloads and GetDivLength_L_Core inside the loop.
Option Strict On
Option Explicit On
Option Infer Off

Imports GalveTor.Win
Imports GalveTor.Library

Partial Public Class AppBiz

#Region " メンバー関数 "

#Region " 資材長の取得（鋳物だけ計算ではなく自在だけ上記計算に近いので特別に計算） "
    ''' <summary>
    ''' 資材長を算出する(アーム長だけ考慮)
    ''' </summary>
    ''' <param name="pDivCount"></param>
    ''' <param name="pDrBase"></param>
    ''' <param name="pDivView"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function CalcBuzaiLength_L_Type2_Logical(pDivCount As Integer, pDrBase As DataRow, pDivView As DataView) As SortedList(Of Integer, Decimal)
        ' pDivCount decides which branch each row takes below: DivNo 1 takes the first branch, a
        ' DivNo below pDivCount takes the middle branch, and anything else takes the closing
        ' branch. A zero count, like any zero dimension checked below, returns Nothing rather than
        ' an empty list, so callers must test for Nothing.
        If pDivCount = 0 Then
            Return Nothing
        End If

        ' bResult is a scratch table of angles in radians: slots 1-3 are fixed for the whole call,
        ' and slots 4-6 are overwritten per division. bCalcResult is the list handed back to the
        ' caller.
        Dim bResult As New SortedList(Of Integer, Decimal)
        Dim bCalcResult As New SortedList(Of Integer, Decimal)

        'パネル高さ
        Dim bPanelHeight_H As Decimal
        'アーム長
        Dim bArmLength_L As Decimal
        'パネル幅Bu
        Dim bPanelWidth_Bu As Decimal
        'パネル幅Bd
        Dim bPanelWidth_Bd As Decimal
        'Ad
        Dim bArmTopWidth_Ad As Decimal
        '両先側
        Dim bDivLength_Ryo_Sen_L As Decimal

        Dim bKType As EnumKType
        Dim bKSuiheiType As EnumKSuiheiType


        '情報設定（基本）
        bPanelHeight_H = CType(pDrBase("PanelHeight_H"), Decimal)
        bArmLength_L = CType(pDrBase("ArmLength_L"), Decimal)
        bPanelWidth_Bu = CType(pDrBase("PanelWidth_Bu"), Decimal)
        bPanelWidth_Bd = CType(pDrBase("PanelWidth_Bd"), Decimal)
        bArmTopWidth_Ad = CType(pDrBase("ArmTopWidth_Ad"), Decimal)
        bDivLength_Ryo_Sen_L = 0

        ' Each of these five dimensions appears in a ratio or as a width term of the angle
        ' formulas, so a base row with any of them equal to 0 gives Nothing before any angle is
        ' computed.
        If bPanelHeight_H = 0 _
            OrElse bArmLength_L = 0 _
            OrElse bPanelWidth_Bu = 0 _
            OrElse bPanelWidth_Bd = 0 _
            OrElse bArmTopWidth_Ad = 0 _
            Then

            Return Nothing
        End If

        '1) βの求め方
        For bIdx As Integer = 1 To 7
            ' Slots 1-7 are pre-filled with 0, so reading a slot before it has been computed
            ' yields 0 instead of a KeyNotFoundException from the SortedList indexer.
            bResult.Add(bIdx, 0)
        Next
        ' Slot 1, the height slope: H over the run left after half of Bu is removed from the arm
        ' length. For example, H 300, L 1000 and Bu 200 give atan(300 / 900) ≈ 0.3218 rad.
        bResult(1) = CType(Math.Atan(bPanelHeight_H / (bArmLength_L - (bPanelWidth_Bu / 2))), Decimal)
        ' Slot 2, the taper of the Bd face: half the narrowing from Bd to Ad over the run L -
        ' Bd/2. For example, Bd 400, Ad 100 and L 1000 give atan(150 / 800) ≈ 0.1853 rad.
        bResult(2) = CType(Math.Atan(((bPanelWidth_Bd - bArmTopWidth_Ad) / 2) / (bArmLength_L - bPanelWidth_Bd / 2)), Decimal)
        ' Slot 3, the taper of the Bu face measured along the sloped surface: the run is divided
        ' by cos β1 before use. With Bu 200, Ad 100 and the β1 above, this gives atan(50 / 948.7)
        ' ≈ 0.0527 rad. Angles are held as Decimal and widen back to Double when passed to Math
        ' functions.
        bResult(3) = CType(Math.Atan(((bPanelWidth_Bu - bArmTopWidth_Ad) / 2) / ((bArmLength_L - bPanelWidth_Bu / 2) / Math.Cos(bResult(1)))), Decimal)

        Dim bDivPosi As Integer = 0 '区割り位置
        Dim bKouteiIdx As Integer = 0   '工程Index
        bKType = CType(pDrBase("KType"), EnumKType)
        bKSuiheiType = CType(pDrBase("KSuiheiType"), EnumKSuiheiType)

        Dim bDivLength_L As Decimal
        Dim bRadian As Double
        Dim bResultDivLength_Doubled As Double
        Dim bResultDivLength_Planed As Double
        Dim bResult_DivLength_Ryo_Sen_L As Decimal

        ' Rows are processed in the DataView's current order. Each DivNo must be unique within the
        ' view, because every result key is inserted with Add, which throws ArgumentException on a
        ' duplicate key.
        For Each bDrv As DataRowView In pDivView
            bDivPosi = CType(bDrv("DivNo"), Integer)
            bDivLength_L = CType(bDrv("DivLength_L"), Decimal)

            ' Of these four GetDivLength_L values, the first and last depend only on the view and
            ' pDivCount and so are identical on every pass. Ryo_Go follows the current DivNo and
            ' Go_1 the preceding one.
            bResult_DivLength_Ryo_Sen_L = GetDivLength_L(pDivView, pDivCount, False)
            Dim bResult_DivLength_Ryo_Go_L As Decimal = GetDivLength_L(pDivView, bDivPosi, True)
            Dim bResult_DivLength_Go_1_L As Decimal = GetDivLength_L(pDivView, bDivPosi - 1, True)
            Dim bResult_DivLength_Sen_L As Decimal = GetDivLength_L(pDivView, pDivCount - 1, True)

            'ドウェル側ドウェル間長を求める－－－

            bRadian = 0
            bResultDivLength_Doubled = 0
            bResultDivLength_Planed = 0
            Dim bIsFlgDwellLast As Boolean = False

            'アーム長からパネル幅の半分と先側両先長を引く
            bDivLength_Ryo_Sen_L = bArmLength_L - (bPanelWidth_Bu / 2) - bResult_DivLength_Sen_L


            ' Cases are tested top to bottom, so with pDivCount = 1 the only division still takes
            ' Case 1, not Case Else. Case 1 leaves slot 4 untouched; it is not read for DivNo 1
            ' because indexes 7 and 5 are written only for DivNo > 1.
            Select Case bDivPosi
                Case 1
                    Dim StartLocateDivLength_L As Decimal
                    Dim bResult_DivLength_Sen_L_Temp As Decimal
                    '始点
                    StartLocateDivLength_L = GetDivLength_L(pDivView, pDivCount, bDivPosi)
                    bResult_DivLength_Sen_L_Temp = StartLocateDivLength_L - bDivLength_L

                    ' Slot 5: the widths lost to the β2 taper at both ends of the division are
                    ' subtracted from Bd, and the arctangent of the remaining width over the
                    ' division length gives the angle.
                    bResultDivLength_Doubled = StartLocateDivLength_L * Math.Tan(bResult(2))
                    bResultDivLength_Planed = bResult_DivLength_Sen_L_Temp * Math.Tan(bResult(2))
                    bRadian = Math.Atan((bPanelWidth_Bd - bResultDivLength_Doubled - bResultDivLength_Planed) / bDivLength_L)
                    bResult(5) = CType(bRadian, Decimal)

                    ' For the Bu face, the start position is offset by bDivLength_Ryo_Sen_L before
                    ' tapering.
                    StartLocateDivLength_L = GetDivLength_L(pDivView, bDivPosi, pDivCount - 1) + bDivLength_Ryo_Sen_L
                    bResult_DivLength_Sen_L_Temp = StartLocateDivLength_L - bDivLength_L

                    ' Slot 6 repeats the slot 5 idea on the Bu face. Positions are projected onto
                    ' the β1 slope by dividing by cos β1 and tapered by tan β3, then the sloped
                    ' division length over the remaining width gives the angle.
                    bResultDivLength_Doubled = bResult_DivLength_Sen_L_Temp / Math.Cos(bResult(1)) * Math.Tan(bResult(3))
                    bResultDivLength_Planed = StartLocateDivLength_L / Math.Cos(bResult(1)) * Math.Tan(bResult(3))
                    bRadian = Math.Atan(bDivLength_L / Math.Cos(bResult(1)) / (bPanelWidth_Bu - bResultDivLength_Doubled - bResultDivLength_Planed))
                    bResult(6) = CType(bRadian, Decimal)
                Case Is < pDivCount
                    '始点
                    Dim StartLocateDivLength_L As Decimal
                    Dim bResult_DivLength_Sen_L_Temp As Decimal

                    ' Slot 4 for a middle division: atan of the division length over the height
                    ' reached at Ryo_Go along the β1 slope.
                    bRadian = Math.Atan((bDivLength_L) / (bResult_DivLength_Ryo_Go_L * Math.Tan(bResult(1))))
                    bResult(4) = CType(bRadian, Decimal)

                    StartLocateDivLength_L = GetDivLength_L(pDivView, pDivCount, bDivPosi)
                    bResult_DivLength_Sen_L_Temp = StartLocateDivLength_L - bDivLength_L

                    bResultDivLength_Doubled = StartLocateDivLength_L * Math.Tan(bResult(2))
                    bResultDivLength_Planed = bResult_DivLength_Sen_L_Temp * Math.Tan(bResult(2))
                    bRadian = Math.Atan((bPanelWidth_Bd - bResultDivLength_Doubled - bResultDivLength_Planed) / bDivLength_L)
                    bResult(5) = CType(bRadian, Decimal)

                    StartLocateDivLength_L = GetDivLength_L(pDivView, bDivPosi, pDivCount - 1) + bDivLength_Ryo_Sen_L
                    bResult_DivLength_Sen_L_Temp = StartLocateDivLength_L - bDivLength_L

                    bResultDivLength_Doubled = bResult_DivLength_Sen_L_Temp / Math.Cos(bResult(1)) * Math.Tan(bResult(3))
                    bResultDivLength_Planed = StartLocateDivLength_L / Math.Cos(bResult(1)) * Math.Tan(bResult(3))
                    bRadian = Math.Atan(bDivLength_L / Math.Cos(bResult(1)) / (bPanelWidth_Bu - bResultDivLength_Doubled - bResultDivLength_Planed))
                    bResult(6) = CType(bRadian, Decimal)
                Case Else
                    ' The closing division is flagged, so the height, diagonal and front-diagonal
                    ' lengths below use bDivLength_Ryo_Sen_L instead of the row's DivLength_L.
                    bIsFlgDwellLast = True
                    ' For example, Ryo_Sen 200 and H 300 give slot 4 = atan(0.667) ≈ 0.588 rad.
                    bRadian = Math.Atan(bDivLength_Ryo_Sen_L / bPanelHeight_H)
                    bResult(4) = CType(bRadian, Decimal)

                    ' Slot 5 here takes a single taper term, from the GetDivLength_L result at
                    ' pDivCount, not from the bDivLength_Ryo_Sen_L computed above.
                    bRadian = Math.Atan((bPanelWidth_Bd - bResult_DivLength_Ryo_Sen_L * Math.Tan(bResult(2))) / bDivLength_L)
                    bResult(5) = CType(bRadian, Decimal)

                    bRadian = Math.Atan(bDivLength_Ryo_Sen_L / Math.Cos(bResult(1)) / (bPanelWidth_Bu - bDivLength_Ryo_Sen_L / Math.Cos(bResult(1)) * Math.Tan(bResult(3))))
                    bResult(6) = CType(bRadian, Decimal)
            End Select


            '３）アーム長用資材長
            bKouteiIdx = 1
            ' Index 1 stretches the division length along the β2 taper. For example, length 200
            ' with β2 0.1853 gives 200 / 0.9829 ≈ 203.5.
            bRadian = bDivLength_L / Math.Cos(bResult(2))
            ' CType parses the concatenated text, so a DivNo of 12 with index 1 becomes key 121.
            bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), CType(bRadian, Decimal))

            '４）アーム高さ用資材長
            bKouteiIdx = 2
            ' Index 2 stretches the length twice: once along the β1 slope and once along the β3
            ' taper.
            If bIsFlgDwellLast = True Then
                bRadian = bDivLength_Ryo_Sen_L / Math.Cos(bResult(1)) / Math.Cos(bResult(3))
            Else
                bRadian = bDivLength_L / Math.Cos(bResult(1)) / Math.Cos(bResult(3))
            End If


            bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), CType(bRadian, Decimal))


            '   5)アームテーパー角と板厚からドウェル分の寸法を割り出す
            bKouteiIdx = 6
            ' Double warren splits the division length in proportion to the width at the Ryo_Go
            ' end (C12) against that width plus the width one division length earlier (C13). For
            ' example, Go 500, length 200, tan β2 0.1875 and Ad 100 give C13 = 212.5 and C12 =
            ' 287.5, so 200 × 287.5 / 500 = 115, which is then divided by cos β5.
            If bKType = EnumKType.IsDoubleWarlen Then
                Dim bLimitCenter1_3 As Decimal
                Dim bLimitCenter1_2 As Decimal
                bLimitCenter1_3 = CType(2 * (bResult_DivLength_Ryo_Go_L - bDivLength_L) * Math.Tan(bResult(2)) + bArmTopWidth_Ad, Decimal)
                bLimitCenter1_2 = CType(2 * bResult_DivLength_Ryo_Go_L * Math.Tan(bResult(2)) + bArmTopWidth_Ad, Decimal)
                Dim bLimitTempResult As Decimal = bDivLength_L * bLimitCenter1_2 / (bLimitCenter1_3 + bLimitCenter1_2)
                bRadian = bLimitTempResult / Math.Cos(bResult(5))
            ElseIf bKType = EnumKType.IsSingleWarlen Then
                ' Single warren uses the whole division length over cos β5.
                bRadian = bDivLength_L / Math.Cos(bResult(5))
            End If

            bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), CType(bRadian, Decimal))
            '－－－ここまで
            If bDivPosi > 1 Then
                '斜め長
                bKouteiIdx = 7
                If bIsFlgDwellLast = True Then
                    ' Index 7, the diagonal, is the vertical length over sin β4. DivNo 1 gets no
                    ' index 7 in this variant.
                    bRadian = bDivLength_Ryo_Sen_L / Math.Sin(bResult(4))
                Else
                    bRadian = bDivLength_L / Math.Sin(bResult(4))
                End If

                bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), CType(bRadian, Decimal))
            End If




            If bDivPosi > 1 Then '先頭の時はなし
                '前側部材斜め長
                bKouteiIdx = 5
                If bIsFlgDwellLast = True Then
                    ' Index 5, the front diagonal, is the length projected onto the β1 slope and
                    ' then divided by sin β6.
                    bRadian = bDivLength_Ryo_Sen_L / Math.Cos(bResult(1)) / Math.Sin(bResult(6))
                Else
                    bRadian = bDivLength_L / Math.Cos(bResult(1)) / Math.Sin(bResult(6))
                End If
                bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), CType(bRadian, Decimal))
            End If


            '③　すいへい部長さ
            'ハ　2枚ワーレンの場合
            'すいへい部長さ
            If bDivPosi = 1 Then 'ドウエル位置が1番上の時
                bKouteiIdx = 3
                ' The top division's horizontal length is Ad itself. Later divisions get an index
                ' 3 entry only when KSuiheiType says a horizontal exists.
                bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), bArmTopWidth_Ad)
            Else
                If bKSuiheiType = EnumKSuiheiType.IsSuiheiExists Then
                    bKouteiIdx = 3
                    ' The width grows by tan β2 on each side over the Go_1 length. For example,
                    ' Go_1 400, tan β2 0.1875 and Ad 100 give 2 × 400 × 0.1875 + 100 = 250.
                    bRadian = 2 * bResult_DivLength_Go_1_L * Math.Tan(bResult(2)) + bArmTopWidth_Ad
                    bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), CType(bRadian, Decimal))
                End If
            End If

            'i) --
            If bDivPosi > 1 Then
                bKouteiIdx = 4
                ' Index 4 is the height reached at the Go_1 position along the β1 slope, e.g. 400
                ' × tan(0.3218) ≈ 133.3.
                bRadian = bResult_DivLength_Go_1_L * Math.Tan(bResult(1))
                bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), CType(bRadian, Decimal))
            End If



            'g)幅について求める前に長さを算出する
            If bDivPosi > 1 Then
                bKouteiIdx = 8

                ' Index 8: the distance to the division start is projected onto the slope (÷ cos
                ' β1), tapered by tan β3 on both sides, and subtracted from Bu. For example, 300
                ' with cos β1 0.9487 and tan β3 0.0527 gives 2 × 316.2 × 0.0527 ≈ 33.3, so 200 -
                ' 33.3 = 166.7.
                bResultDivLength_Doubled = GetDivLength_L(pDivView, bDivPosi, pDivCount - 1) + bDivLength_Ryo_Sen_L - bDivLength_L
                bResultDivLength_Planed = 2 * (bResultDivLength_Doubled / Math.Cos(bResult(1))) * Math.Tan(bResult(3))
                bRadian = bPanelWidth_Bu - bResultDivLength_Planed
                bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), CType(bRadian, Decimal))
            End If

        Next

        ' Which indexes exist for a division depends on DivNo, the closing flag, KType and
        ' KSuiheiType, so callers must expect missing keys.
        Return bCalcResult

    End Function

    ''' <summary>
    ''' 資材長を算出する(アーム長＆アーム高さ 2012/01/11)
    ''' </summary>
    ''' <param name="pDivCount"></param>
    ''' <param name="pDrBase"></param>
    ''' <param name="pDivView"></param>
    ''' <param name="pArmType"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 20240813 for R6.0  Add ｱｰﾑタイプ
    ''' </history>
    Private Shared Function CalcBuzaiLength_L_Type3_Logical(pDivCount As Integer, pDrBase As DataRow, pDivView As DataView, pArmType As EnumArmTypeC) As SortedList(Of Integer, Decimal)

        ' pDivCount is used only for this zero check. The branches and range lookups below use
        ' pDivView.Count instead.
        If pDivCount = 0 Then
            Return Nothing
        End If

        Dim bResult As New SortedList(Of Integer, Decimal)
        Dim bCalcResult As New SortedList(Of Integer, Decimal)

        'パネル高さ
        Dim bPanelHeight_H As Decimal
        'アーム長
        Dim bArmLength_L As Decimal
        'パネル幅Bu
        Dim bPanelWidth_Bu As Decimal
        'パネル幅Bd
        Dim bPanelWidth_Bd As Decimal
        'Ad
        Dim bArmTopWidth_Ad As Decimal
        'アーム先端高さAh
        Dim bArmTopHeight_Ah As Decimal
        'アーム先端幅Aw
        Dim bArmTopWidth_Aw As Decimal
        '両先側
        Dim bDivLength_Ryo_Sen_L As Decimal

        Dim bKType As EnumKType
        Dim bKSuiheiType As EnumKSuiheiType
        ' Number of leading divisions treated as arm tip. It shortens the β2 run by that many Aw
        ' widths and selects Aw as the index 1 length for those divisions.
        Dim bPanelLimitForDouble As Integer     'パネルの両ナシの範囲で、ダブルドウェルの位置

        '情報設定（基本）
        bPanelHeight_H = CType(pDrBase("PanelHeight_H"), Decimal)
        bArmLength_L = CType(pDrBase("ArmLength_L"), Decimal)
        bPanelWidth_Bu = CType(pDrBase("PanelWidth_Bu"), Decimal)
        bPanelWidth_Bd = CType(pDrBase("PanelWidth_Bd"), Decimal)
        bArmTopWidth_Ad = CType(pDrBase("ArmTopWidth_Ad"), Decimal)
        bArmTopHeight_Ah = CType(pDrBase("ArmTopHeight_Ah"), Decimal)
        bArmTopWidth_Aw = CType(pDrBase("ArmTopWidth_Aw"), Decimal)
        bDivLength_Ryo_Sen_L = 0

        '個数による位置取得
        bPanelLimitForDouble = 0
        ' Is2ten gives 1 and Is3ten gives 2. Any other arm type leaves 0, which removes the Aw
        ' term from β2 and sends every positive DivNo to the taper formula for index 1.
        Select Case (pArmType)
            Case EnumArmTypeC.Is2ten
                bPanelLimitForDouble = 1
            Case EnumArmTypeC.Is3ten
                bPanelLimitForDouble = 2
        End Select

        ' Ah and Aw join the zero check, since they enter the β1, β2 and β3 runs and several
        ' direct results below.
        If bPanelHeight_H = 0 _
            OrElse bArmLength_L = 0 _
            OrElse bPanelWidth_Bu = 0 _
            OrElse bPanelWidth_Bd = 0 _
            OrElse bArmTopWidth_Ad = 0 _
            OrElse bArmTopHeight_Ah = 0 _
            OrElse bArmTopWidth_Aw = 0 Then

            Return Nothing
        End If

        '＊変更箇所＊ 2012/01/11
        '1) βの求め方
        For bIdx As Integer = 1 To 7
            bResult.Add(bIdx, 0)
        Next

        ' Slot 1 now uses the height above the tip and the run beyond it. For example, H 300, Ah
        ' 60, L 1000, Aw 60 and Bu 200 give atan(240 / 840) ≈ 0.2783 rad.
        bResult(1) = CType(Math.Atan((bPanelHeight_H - bArmTopHeight_Ah) / (bArmLength_L - bArmTopWidth_Aw - (bPanelWidth_Bu / 2))), Decimal)
        ' For Is2ten, one Aw is removed from the run: Bd 400, Ad 100, L 1000 and Aw 60 give
        ' atan(150 / 740) ≈ 0.2000 rad. For Is3ten, 2 × Aw is removed.
        bResult(2) = CType(Math.Atan(((bPanelWidth_Bd - bArmTopWidth_Ad) / 2) / (bArmLength_L - bArmTopWidth_Aw * bPanelLimitForDouble - bPanelWidth_Bd / 2)), Decimal)
        bResult(3) = CType(Math.Atan(((bPanelWidth_Bu - bArmTopWidth_Ad) / 2) / ((bArmLength_L - bArmTopWidth_Aw - bPanelWidth_Bu / 2) / Math.Cos(bResult(1)))), Decimal)

        Dim bDivPosi As Integer = 0 '区割り位置
        Dim bKouteiIdx As Integer = 0   '工程Index
        bKType = CType(pDrBase("KType"), EnumKType)
        bKSuiheiType = CType(pDrBase("KSuiheiType"), EnumKSuiheiType)

        Dim bDivLength_L As Decimal
        Dim bRadian As Double
        Dim bResultDivLength_Doubled As Double
        Dim bResultDivLength_Planed As Double
        Dim bResult_DivLength_Ryo_Sen_L As Decimal

        For Each bDrv As DataRowView In pDivView
            bDivPosi = CType(bDrv("DivNo"), Integer)   '何区割り目かの取得
            bRadian = 0
            bResultDivLength_Doubled = 0
            bResultDivLength_Planed = 0
            Dim bIsFlgDwellLast As Boolean = False
            bDivLength_L = CType(bDrv("DivLength_L"), Decimal)     '分割Lの取得

            ' Unlike Type2, the position arguments here are taken from pDivView.Count.
            bResult_DivLength_Ryo_Sen_L = GetDivLength_L(pDivView, pDivView.Count, False)
            '上部の斜め幅から求めた寸法取得
            Dim bResult_DivLength_Ryo_Go_L As Decimal = GetDivLength_L(pDivView, bDivPosi, True)
            Dim bResult_DivLength_Sen_L As Decimal = GetDivLength_L(pDivView, pDivView.Count - 1, True)


            ' 前側ロングの寸法（全部）の長さAdに応じて上部の幅を求める
            Dim bArmTopHeight_All_Ah As Decimal = CType(bPanelHeight_H / Math.Tan(bResult(1)) - (bPanelWidth_Bd - bPanelWidth_Bu) / 2, Decimal)

            '上部の長さを求める　（左/右）
            Dim bArmTopHeight_Left_Ah As Decimal = 0
            Dim bArmTopHeight_Right_Ah As Decimal = 0

            ' Left_Ah subtracts a GetDivLength_L_Core range that starts one division after DivNo.
            ' For the last division the call is skipped, so Left_Ah equals the full value.
            If bDivPosi < pDivView.Count Then
                bArmTopHeight_Left_Ah = GetDivLength_L_Core(pDivView, bDivPosi + 1, pDivView.Count, True)
            End If
            bArmTopHeight_Left_Ah = (bArmTopHeight_All_Ah - bArmTopHeight_Left_Ah)

            ' Right_Ah's range starts at DivNo itself, one division earlier than Left_Ah's.
            If bDivPosi <= pDivView.Count Then
                bArmTopHeight_Right_Ah = GetDivLength_L_Core(pDivView, bDivPosi, pDivView.Count, True)
            End If
            bArmTopHeight_Right_Ah = (bArmTopHeight_All_Ah - bArmTopHeight_Right_Ah)

            '区割り位置の上部距離を求める
            '中間（ナシ区間）区割り内の計算
            Dim bArmTopHeight_Mid_Ah1 As Decimal = 0
            Dim bArmTopHeight_Mid_Ah2 As Decimal = 0
            ' Mid_Ah1 spans positions limit+1 to DivNo and Mid_Ah2 stops one short at DivNo-1.
            ' Both stay 0 for divisions inside the arm tip (DivNo ≤ limit).
            If bDivPosi > bPanelLimitForDouble Then
                bArmTopHeight_Mid_Ah1 = GetDivLength_L_Core(pDivView, bPanelLimitForDouble + 1, bDivPosi, True)
                bArmTopHeight_Mid_Ah2 = GetDivLength_L_Core(pDivView, bPanelLimitForDouble + 1, bDivPosi - 1, True)
            End If

            bDivLength_Ryo_Sen_L = bArmLength_L - (bPanelWidth_Bu / 2) - bResult_DivLength_Sen_L

            ' Only two branches exist here: every DivNo below the row count takes the first, so
            ' DivNo 1 also gets slot 4, which is built from Left_Ah rather than Ryo_Go.
            Select Case bDivPosi
                Case Is < pDivView.Count
                    '始点
                    Dim StartLocateDivLength_L As Decimal
                    Dim bResult_DivLength_Sen_L_Temp As Decimal

                    ' Slot 4: atan of the division length over the height reached at Left_Ah along
                    ' β1.
                    bRadian = Math.Atan((bDivLength_L) / (bArmTopHeight_Left_Ah * Math.Tan(bResult(1))))
                    bResult(4) = CType(bRadian, Decimal)

                    StartLocateDivLength_L = GetDivLength_L(pDivView, pDivView.Count, bDivPosi)
                    bResult_DivLength_Sen_L_Temp = StartLocateDivLength_L - bDivLength_L

                    bResultDivLength_Doubled = StartLocateDivLength_L * Math.Tan(bResult(2))
                    bResultDivLength_Planed = bResult_DivLength_Sen_L_Temp * Math.Tan(bResult(2))
                    bRadian = Math.Atan((bPanelWidth_Bd - bResultDivLength_Doubled - bResultDivLength_Planed) / bDivLength_L)
                    bResult(5) = CType(bRadian, Decimal)

                    StartLocateDivLength_L = GetDivLength_L(pDivView, bDivPosi, pDivView.Count - 1) + bDivLength_Ryo_Sen_L
                    bResult_DivLength_Sen_L_Temp = StartLocateDivLength_L - bDivLength_L

                    bResultDivLength_Doubled = bResult_DivLength_Sen_L_Temp / Math.Cos(bResult(1)) * Math.Tan(bResult(3))
                    bResultDivLength_Planed = StartLocateDivLength_L / Math.Cos(bResult(1)) * Math.Tan(bResult(3))
                    bRadian = Math.Atan(bDivLength_L / Math.Cos(bResult(1)) / (bPanelWidth_Bu - bResultDivLength_Doubled - bResultDivLength_Planed))
                    bResult(6) = CType(bRadian, Decimal)

                Case Else
                    ' The last division uses bDivLength_Ryo_Sen_L for the height, diagonal and
                    ' front-diagonal lengths, as in Type2.
                    bIsFlgDwellLast = True
                    bRadian = Math.Atan(bDivLength_Ryo_Sen_L / bPanelHeight_H)
                    bResult(4) = CType(bRadian, Decimal)

                    bRadian = Math.Atan((bPanelWidth_Bd - bResult_DivLength_Ryo_Sen_L * Math.Tan(bResult(2))) / bDivLength_L)
                    bResult(5) = CType(bRadian, Decimal)

                    bRadian = Math.Atan(bDivLength_Ryo_Sen_L / Math.Cos(bResult(1)) / (bPanelWidth_Bu - bDivLength_Ryo_Sen_L / Math.Cos(bResult(1)) * Math.Tan(bResult(3))))
                    bResult(6) = CType(bRadian, Decimal)
            End Select

            '３）アーム長用資材長
            bKouteiIdx = 1
            ' Arm tip divisions take Aw as their arm length. From limit+1 on, the β2 taper stretch
            ' applies.
            If bDivPosi <= bPanelLimitForDouble Then
                bRadian = bArmTopWidth_Aw
            Else
                bRadian = bDivLength_L / Math.Cos(bResult(2))
            End If

            bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), CType(bRadian, Decimal))

            '４）アーム高さ用資材長
            bKouteiIdx = 2
            ' DivNo 1 gets no index 2 entry.
            If bDivPosi <> 1 Then   'ドウェルがリブ１またはテン１の場合は 資材長の計算処理がない
                If bIsFlgDwellLast = True Then
                    bRadian = bDivLength_Ryo_Sen_L / Math.Cos(bResult(1)) / Math.Cos(bResult(3))
                Else
                    bRadian = bDivLength_L / Math.Cos(bResult(1)) / Math.Cos(bResult(3))
                End If
                bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), CType(bRadian, Decimal))
            End If

            '5)アームテーパー角と板厚からドウェル分の寸法を割り出す
            bKouteiIdx = 6
            ' Index 6 is produced only for Is2ten and Is3ten. Any other arm type leaves it out for
            ' every division.
            Select Case pArmType
                Case EnumArmTypeC.Is2ten
                    Select Case bDivPosi
                        Case 1
                            '資材長←Bu/2　・⊿Bw^2+Ad^2
                            bRadian = Math.Sqrt((bArmTopWidth_Aw * 2) ^ 2 + bArmTopWidth_Ad ^ 2) / 2

                            bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), CType(bRadian, Decimal))
                        Case Else 'ドウェル計算の場合
                            Select Case bKType
                                Case EnumKType.IsDoubleWarlen
                                    Dim bLimitCenter1_3 As Decimal
                                    Dim bLimitCenter1_2 As Decimal
                                    ' This is the same proportional split as Type2 but measured
                                    ' from Mid_Ah1, with the names swapped: C13 is the width at
                                    ' the Mid_Ah1 end and C12 the width one division length
                                    ' earlier, so the share is C13 / (C12 + C13). With the Type2
                                    ' example numbers this again gives 115.
                                    bLimitCenter1_2 = CType(2 * (bArmTopHeight_Mid_Ah1 - bDivLength_L) * Math.Tan(bResult(2)) + bArmTopWidth_Ad, Decimal)
                                    bLimitCenter1_3 = CType(2 * bArmTopHeight_Mid_Ah1 * Math.Tan(bResult(2)) + bArmTopWidth_Ad, Decimal)
                                    Dim bLimitTempResult As Decimal = bDivLength_L * bLimitCenter1_3 / (bLimitCenter1_2 + bLimitCenter1_3)
                                    bRadian = bLimitTempResult / Math.Cos(bResult(5))
                                Case EnumKType.IsSingleWarlen
                                    bRadian = bDivLength_L / Math.Cos(bResult(5))
                            End Select
                            bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), CType(bRadian, Decimal))
                    End Select
                Case EnumArmTypeC.Is3ten
                    Select Case bDivPosi
                        ' Is3ten writes no index 6 for DivNo 1. DivNo 2 takes the same root
                        ' without halving, 150 in the example above.
                        Case 1
                        Case 2
                            '資材長←Bu/2　・⊿Bw^2+Ad^2
                            bRadian = Math.Sqrt((bArmTopWidth_Aw * 2) ^ 2 + bArmTopWidth_Ad ^ 2)
                            bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), CType(bRadian, Decimal))
                        Case Else 'ドウェル計算の場合
                            Select Case bKType
                                Case EnumKType.IsDoubleWarlen
                                    Dim bLimitCenter1_3 As Decimal
                                    Dim bLimitCenter1_2 As Decimal
                                    bLimitCenter1_2 = CType(2 * (bArmTopHeight_Mid_Ah1 - bDivLength_L) * Math.Tan(bResult(2)) + bArmTopWidth_Ad, Decimal)
                                    bLimitCenter1_3 = CType(2 * bArmTopHeight_Mid_Ah1 * Math.Tan(bResult(2)) + bArmTopWidth_Ad, Decimal)
                                    Dim bLimitTempResult As Decimal = bDivLength_L * bLimitCenter1_3 / (bLimitCenter1_2 + bLimitCenter1_3)
                                    bRadian = bLimitTempResult / Math.Cos(bResult(5))
                                Case EnumKType.IsSingleWarlen
                                    bRadian = bDivLength_L / Math.Cos(bResult(5))
                            End Select
                            bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), CType(bRadian, Decimal))
                    End Select
            End Select


            '斜め長
            bKouteiIdx = 7
            ' Index 7 is written for every division here, including DivNo 1.
            If bIsFlgDwellLast = True Then
                bRadian = bDivLength_Ryo_Sen_L / Math.Sin(bResult(4))
            Else
                bRadian = bDivLength_L / Math.Sin(bResult(4))
            End If

            bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), CType(bRadian, Decimal))

            '前側部材斜め長
            bKouteiIdx = 5
            ' DivNo 1 gets no front diagonal (index 5).
            If bDivPosi <> 1 Then
                If bIsFlgDwellLast = True Then
                    bRadian = bDivLength_Ryo_Sen_L / Math.Cos(bResult(1)) / Math.Sin(bResult(6))
                Else
                    bRadian = bDivLength_L / Math.Cos(bResult(1)) / Math.Sin(bResult(6))
                End If
                bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), CType(bRadian, Decimal))
            End If

            'スイヘイはアーム長さが考慮されない案件がある
            '③　すいへい部長さ
            'ハ　2枚ワーレンの場合
            'すいへい部長さ
            bKouteiIdx = 3
            ' Divisions up to limit + 1 (2 for Is2ten, 3 for Is3ten) take Ad. Beyond that, an
            ' entry is written only when KSuiheiType indicates a horizontal, widened by tan β2 on
            ' both sides over Mid_Ah2. Other arm types get no index 3.
            Select Case pArmType
                Case EnumArmTypeC.Is2ten
                    If bDivPosi <= 2 Then
                        bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), bArmTopWidth_Ad)
                    Else
                        If bKSuiheiType = EnumKSuiheiType.IsSuiheiExists Then
                            bKouteiIdx = 3
                            bRadian = 2 * bArmTopHeight_Mid_Ah2 * Math.Tan(bResult(2)) + bArmTopWidth_Ad
                            bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), CType(bRadian, Decimal))
                        End If
                    End If
                Case EnumArmTypeC.Is3ten
                    If bDivPosi <= 3 Then
                        bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), bArmTopWidth_Ad)
                    Else
                        If bKSuiheiType = EnumKSuiheiType.IsSuiheiExists Then
                            bKouteiIdx = 3
                            bRadian = 2 * bArmTopHeight_Mid_Ah2 * Math.Tan(bResult(2)) + bArmTopWidth_Ad
                            bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), CType(bRadian, Decimal))
                        End If
                    End If
            End Select

            'i) --
            bKouteiIdx = 4
            ' DivNo 1 has no index 4 and DivNo 2 takes Ah directly. Later divisions use the height
            ' at Right_Ah along β1.
            Select Case bDivPosi
                Case 1
                Case 2
                    bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), bArmTopHeight_Ah)
                Case Else
                    bRadian = bArmTopHeight_Right_Ah * Math.Tan(bResult(1))
                    bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), CType(bRadian, Decimal))
            End Select

            'g)幅について求める
            bKouteiIdx = 8
            ' Only Is2ten and Is3ten produce index 8. DivNo 1 has none, the tip divisions use Ad,
            ' and the rest narrow from Bu exactly as in Type2.
            Select Case pArmType
                Case EnumArmTypeC.Is2ten
                    Select Case bDivPosi
                        Case 1
                        Case 2
                            bRadian = bArmTopWidth_Ad
                            bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), CType(bRadian, Decimal))
                        Case Else
                            bResultDivLength_Doubled = GetDivLength_L(pDivView, bDivPosi, pDivView.Count - 1) + bDivLength_Ryo_Sen_L - bDivLength_L
                            bResultDivLength_Planed = 2 * (bResultDivLength_Doubled / Math.Cos(bResult(1))) * Math.Tan(bResult(3))
                            bRadian = bPanelWidth_Bu - bResultDivLength_Planed
                            bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), CType(bRadian, Decimal))
                    End Select
                Case EnumArmTypeC.Is3ten
                    Select Case bDivPosi
                        Case 1
                        Case 2
                            bRadian = bArmTopWidth_Ad
                            bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), CType(bRadian, Decimal))
                        Case 3
                            bRadian = bArmTopWidth_Ad
                            bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), CType(bRadian, Decimal))
                        Case Else
                            bResultDivLength_Doubled = GetDivLength_L(pDivView, bDivPosi, pDivView.Count - 1) + bDivLength_Ryo_Sen_L - bDivLength_L
                            bResultDivLength_Planed = 2 * (bResultDivLength_Doubled / Math.Cos(bResult(1))) * Math.Tan(bResult(3))
                            bRadian = bPanelWidth_Bu - bResultDivLength_Planed
                            bCalcResult.Add(CType(String.Format("{0}{1}", bDivPosi, bKouteiIdx), Integer), CType(bRadian, Decimal))
                    End Select
            End Select
        Next

        ' As in Type2, the set of keys per division varies, here also with the arm type.
        Return bCalcResult

    End Function
#End Region

#End Region
End Class
