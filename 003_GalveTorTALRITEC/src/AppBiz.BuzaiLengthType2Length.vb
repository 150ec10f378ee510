' Computes member lengths for a divided arm or panel from one DataRow of overall dimensions, using
' trigonometry on angles in radians. Results are returned as a SortedList whose integer keys are a
' division number followed by a one-digit member code. The keys 11, 12 and 13 belong to division
' 1, member codes 1, 2 and 3. CalcBuzaiLength_L_Type2_Length takes the angles already computed in
' pSita and fills a fixed table of keys. CalcBuzaiLength_L_Type1_Logical derives its own angles
' from the row and from per-division rows in a DataView, and adds keys only for members that
' exist. Both functions return Nothing when the division count or any dimension they check is
' zero.
Imports System.Collections.Generic

Imports GalveTor.Win.GsDataTable
Imports GalveTor.Win.GsFile
Imports GalveTor.Win.GsConvert

Imports Sambun = System.Math
Imports Costaria = System.Convert
Imports System.Math
Imports GalveTor.Win.GsExcelUtility
Imports PcaCommon.PcaFunctionCommon
Imports System.Text
Imports GrapeCity.ActiveReports.Export.Pdf
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports gGecSystemCommon

Partial Public Class AppBiz

#Region "部材長計算ロジック(鋼管ロジック) L"
    ''' <summary>
    ''' Returns a table seeded with keys 1 to 60 at zero, with selected keys overwritten for
    ''' division counts 1 to 5. pSita must hold every angle key that the chosen branch reads: up to
    ''' 4 for count 1, 8 for count 2, 11 for count 3, 14 for count 4 and 17 for count 5. A missing
    ''' key raises KeyNotFoundException. Angle values are passed to Math.Cos, Sin and Tan, so they
    ''' are radians.
    ''' </summary>
    Friend Shared Function CalcBuzaiLength_L_Type2_Length( _
        ByVal pDivCount As Integer _
        , ByVal pDrBase As DataRow _
        , ByVal pSita As SortedList(Of Integer, Decimal) _
        ) As SortedList(Of Integer, Decimal)

        ' A zero count returns Nothing before the row is read, which keeps the division by
        ' pDivCount below from failing.
        If pDivCount = 0 Then
            Return Nothing
        End If


        Dim BuzaiLen As New SortedList(Of Integer, Decimal)

        Dim H As Decimal
        Dim Bu As Decimal
        Dim Bd As Decimal
        Dim L As Decimal
        Dim Ad As Decimal

        Dim torinoL As Decimal
        Dim L_Recent As Decimal

        Dim i As Integer

        ' Each column value is converted implicitly to Decimal, so a DBNull value fails here
        ' rather than reaching the zero checks.
        H = pDrBase("PanelHeight_H")
        L = pDrBase("ArmLength_L")
        Bu = pDrBase("PanelWidth_Bu")
        Bd = pDrBase("PanelWidth_Bd")
        Ad = pDrBase("ArmTopWidth_Ad")

        torinoL = 0
        L_Recent = 0
        i = 0


        ' Any zero dimension returns Nothing through ERR_RETURN, the same result as a zero count,
        ' so callers cannot tell the two cases apart.
        If H = 0 Then GoTo ERR_RETURN

        If L = 0 Then GoTo ERR_RETURN

        If Bu = 0 Then GoTo ERR_RETURN

        If Bd = 0 Then GoTo ERR_RETURN

        If Ad = 0 Then GoTo ERR_RETURN

        ' Seeding all 60 keys lets the Select branches assign through the indexer instead of
        ' calling Add. Keys that a branch never assigns stay zero in the returned table.
        For i = 1 To 60
            BuzaiLen.Add(i, Decimal.Zero)
        Next

        ' torinoL is the length of one equal division of L - Bd/2. With L=1000, Bd=200 and
        ' pDivCount=3, it is 900/3 = 300.
        torinoL = (L - (Bd / 2)) / pDivCount
        ' L_Recent is what remains from the Bu/2 end after pDivCount-1 equal divisions. With the
        ' same values and Bu=400 it is 1000-200-600 = 200. For a count of 1 it reduces to L -
        ' Bu/2.
        L_Recent = L - (Bu / 2) - (((L - (Bd / 2)) / pDivCount) * (pDivCount - 1))


        ' Only counts 1 to 5 have a branch. Any other count returns the all-zero table.
        Select Case pDivCount
            ' With one division, the full spans L - Bd/2 and L - Bu/2 are used directly, and only
            ' keys 11, 12, 13 and 16 are set.
            Case 1

                '---▼上弦Lu2
                BuzaiLen(11) = CDec(L - (Bd / 2)) / Cos(pSita(2))

                '---▼上弦Lu1
                BuzaiLen(12) = CDec(L - (Bu / 2)) / Cos(pSita(1)) / Cos(pSita(3))

                '---▼上弦LO
                BuzaiLen(13) = CDec(L - (Bd / 2)) / Cos(pSita(4))

                '---▼上弦Ad
                BuzaiLen(16) = Ad

            Case 2

                ' The loop bound decides which Case labels are reached. For count 2 only keys up
                ' to 30 are assigned, so labels such as 31 or 52 leave those keys at their seeded
                ' zero.
                For i = 1 To 30

                    Select Case i

                        '---▼上弦Lu2
                        Case 11, 21, 31, 41, 51
                            ' Each Lu2 member is one division length divided by the cosine of
                            ' angle 2.
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(2))

                            '---▼上弦Lu1
                        Case 12
                            ' Key 12 is the odd end piece L_Recent divided by the cosines of
                            ' angles 1 and 3. Keys 22 and up apply the same two cosines to the
                            ' equal length torinoL.
                            BuzaiLen(i) = CDec(L_Recent) / Cos(pSita(1)) / Cos(pSita(3))

                        Case 22, 32, 42, 52
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(1)) / Cos(pSita(3))

                            '---▼上弦LO
                        Case 13
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(5))

                        Case 23
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(7))

                            '---▼上弦Ad
                        Case 16

                        ' Case 16 above has no body, so key 16 keeps its zero and only key 26
                        ' receives Ad.
                        Case 26
                            BuzaiLen(i) = Ad

                            '---▼山折り線(下部)
                        Case 14
                            BuzaiLen(i) = CDec(L_Recent) / Sin(pSita(4))

                        Case 17
                            ' Key 17 is the rise over one division. In the larger counts, key
                            ' 10k+7 becomes (count-k)·torinoL·tan(angle 1). With torinoL=300 and
                            ' tan=0.5, count 3 gives key 17 = 300 and key 27 = 150.
                            BuzaiLen(i) = CDec(torinoL) * Tan(pSita(1))

                        Case 15
                            BuzaiLen(i) = CDec(L_Recent) / Cos(pSita(1)) / Sin(pSita(6))

                        Case 25
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(1)) / Sin(pSita(8))

                            '---▼山折り線(上側)
                        Case 18
                            ' The subtraction is Bu - ((2·L_Recent)/cos(angle 1))·tan(angle 3).
                            ' Later divisions subtract a further 2·torinoL/cos(angle 1)·tan(angle
                            ' 3) each: key 28 subtracts 2 of these, 38 subtracts 4 and 48
                            ' subtracts 6.
                            BuzaiLen(i) = Bu - (2 * L_Recent) / Cos(pSita(1)) * Tan(pSita(3))


                    End Select
                Next

            Case 3

                ' For count 3, labels from 41 upward are not reached, so those keys stay zero.
                For i = 1 To 40

                    Select Case i
                        '---▼上弦Lu2
                        Case 11, 21, 31, 41, 51
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(2))

                            '---▼上弦Lu1
                        Case 12
                            BuzaiLen(i) = CDec(L_Recent) / Cos(pSita(1)) / Cos(pSita(3))

                        Case 22, 32, 42, 52
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(1)) / Cos(pSita(3))

                            '--▼上弦L1
                        Case 13
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(5))

                        Case 23
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(8))

                        Case 33
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(10))

                            '---▼上弦Ad
                        Case 16

                        Case 26

                        ' Cases 16 and 26 have no body, so of these keys only 36 receives Ad.
                        Case 36
                            BuzaiLen(i) = Ad

                            '---▼山折り線(下部)
                        Case 14
                            BuzaiLen(i) = CDec(L_Recent) / Sin(pSita(4))

                        Case 17
                            BuzaiLen(i) = CDec(2) * CDec(torinoL) * Tan(pSita(1))

                        Case 24
                            BuzaiLen(i) = CDec(torinoL) / Sin(pSita(7))

                        Case 27
                            BuzaiLen(i) = CDec(torinoL) * Tan(pSita(1))

                        Case 15
                            BuzaiLen(i) = CDec(L_Recent) / Cos(pSita(1)) / Sin(pSita(6))

                        Case 25
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(1)) / Sin(pSita(9))

                            '---▼山折り線(上側)
                        Case 18

                            BuzaiLen(i) = Bu - (2 * L_Recent) / Cos(pSita(1)) * Tan(pSita(3))

                        Case 28

                            BuzaiLen(i) = Bu - (2 * L_Recent) / Cos(pSita(1)) * Tan(pSita(3)) - (2 * torinoL) / Cos(pSita(1)) * Tan(pSita(3))

                        Case 35
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(1)) / Sin(pSita(11))
                    End Select

                Next

            Case 4

                ' For count 4 the loop reaches key 50, so the labels 51 and 52 in the shared lists
                ' stay zero.
                For i = 1 To 50

                    Select Case i
                        '---▼上弦Lu2
                        Case 11, 21, 31, 41, 51
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(2))

                            '---▼上弦Lu1
                        Case 12
                            BuzaiLen(i) = CDec(L_Recent) / Cos(pSita(1)) / Cos(pSita(3))

                        Case 22, 32, 42, 52
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(1)) / Cos(pSita(3))

                            '--▼上弦L1
                        Case 13
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(5))

                        Case 23
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(8))

                        Case 33
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(11))

                        Case 43
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(13))

                            '---▼上弦L0(斜め)
                        Case 16
                            '0固定なので何もしない

                        Case 26

                        Case 36


                        ' Only the last division's key, 46, receives Ad. Keys 16, 26 and 36 stay
                        ' zero.
                        Case 46
                            BuzaiLen(i) = Ad

                            '---▼山折り線(下部)
                        Case 14
                            BuzaiLen(i) = CDec(L_Recent) / Sin(pSita(4))

                        Case 17
                            BuzaiLen(i) = CDec(3) * CDec(torinoL) * Tan(pSita(1))

                        Case 24
                            BuzaiLen(i) = CDec(torinoL) / Sin(pSita(7))

                        Case 27
                            BuzaiLen(i) = CDec(2) * CDec(torinoL) * Tan(pSita(1))

                        Case 34
                            BuzaiLen(i) = CDec(torinoL) / Sin(pSita(10))

                        Case 37
                            BuzaiLen(i) = CDec(torinoL) * Tan(pSita(1))

                        Case 15
                            BuzaiLen(i) = CDec(L_Recent) / Cos(pSita(1)) / Sin(pSita(6))

                        Case 25
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(1)) / Sin(pSita(9))

                            '---▼山折り線(上側)
                        Case 18

                            BuzaiLen(i) = Bu - (2 * L_Recent) / Cos(pSita(1)) * Tan(pSita(3))

                        Case 28

                            BuzaiLen(i) = Bu - (2 * L_Recent) / Cos(pSita(1)) * Tan(pSita(3)) - (2 * torinoL) / Cos(pSita(1)) * Tan(pSita(3))

                        Case 35
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(1)) / Sin(pSita(12))

                        Case 38
                            BuzaiLen(i) = Bu - (2 * L_Recent) / Cos(pSita(1)) * Tan(pSita(3)) - (4 * torinoL) / Cos(pSita(1)) * Tan(pSita(3))

                        Case 45
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(1)) / Sin(pSita(14))


                    End Select
                Next

            Case 5
                '5分割以上は取り合え線無しのため空白
                For i = 1 To 60

                    Select Case i

                        '---▼上弦Lu2
                        Case 11, 21, 31, 41, 51
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(2))

                            '---▼上弦Lu1
                        Case 12
                            BuzaiLen(i) = CDec(L_Recent) / Cos(pSita(1)) / Cos(pSita(3))


                        Case 22, 32, 42, 52
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(1)) / Cos(pSita(3))

                            '--▼上弦L1
                        Case 13
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(5))

                        Case 23
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(8))

                        Case 33
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(11))

                        Case 43
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(14))


                            '---▼上弦Ld1
                        Case 16

                        Case 26

                        Case 36

                        Case 46

                        ' Keys 16, 26, 36 and 46 fall through empty cases and stay zero. Only key
                        ' 56 takes Ad.
                        Case 56
                            BuzaiLen(i) = Ad

                        Case 53
                            ' Key 53 is the fifth division's member 3, using angle 16.
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(16))

                            '---▼山折り線(下部)
                        Case 14
                            BuzaiLen(i) = CDec(L_Recent) / Sin(pSita(4))

                        Case 17
                            BuzaiLen(i) = CDec(4) * CDec(torinoL) * Tan(pSita(1))

                        Case 24
                            BuzaiLen(i) = CDec(torinoL) / Sin(pSita(7))

                        Case 27
                            BuzaiLen(i) = CDec(3) * CDec(torinoL) * Tan(pSita(1))

                        Case 34
                            BuzaiLen(i) = CDec(torinoL) / Sin(pSita(10))

                        Case 37
                            BuzaiLen(i) = CDec(2) * CDec(torinoL) * Tan(pSita(1))

                        Case 44
                            BuzaiLen(i) = CDec(torinoL) / Sin(pSita(13))

                        Case 47
                            BuzaiLen(i) = CDec(torinoL) * Tan(pSita(1))

                        Case 15
                            BuzaiLen(i) = CDec(L_Recent) / Cos(pSita(1)) / Sin(pSita(6))

                        Case 25
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(1)) / Sin(pSita(9))

                            '---▼山折り線(上側)
                        Case 18

                            BuzaiLen(i) = Bu - (2 * L_Recent) / Cos(pSita(1)) * Tan(pSita(3))

                        Case 28

                            BuzaiLen(i) = Bu - (2 * L_Recent) / Cos(pSita(1)) * Tan(pSita(3)) - (2 * torinoL) / Cos(pSita(1)) * Tan(pSita(3))

                        Case 35
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(1)) / Sin(pSita(12))

                        Case 38
                            BuzaiLen(i) = Bu - (2 * L_Recent) / Cos(pSita(1)) * Tan(pSita(3)) - (4 * torinoL) / Cos(pSita(1)) * Tan(pSita(3))

                        Case 45
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(1)) / Sin(pSita(15))

                        Case 48
                            BuzaiLen(i) = Bu - (2 * L_Recent) / Cos(pSita(1)) * Tan(pSita(3)) - (6 * torinoL) / Cos(pSita(1)) * Tan(pSita(3))

                        Case 55
                            BuzaiLen(i) = CDec(torinoL) / Cos(pSita(1)) / Sin(pSita(17))

                    End Select
                Next

        End Select

        ' A table is returned only after all five dimension checks pass.
        Return BuzaiLen

' This label is reached only through the GoTo statements of the dimension checks.
ERR_RETURN:
        Return Nothing

    End Function

    '部材長計算ロジック(鋼管ロジック)
    Private Shared Function CalcBuzaiLength_L_Type1_Logical( _
        ByVal pDivCount As Integer _
        , ByVal pDrBase As DataRow _
        , ByVal pDivView As DataView _
        ) As SortedList(Of Integer, Decimal)

        ' The function builds keys only for the rows in pDivView, with the division number taken
        ' from each row's DivNo.
        If pDivCount = 0 Then
            Return Nothing
        End If


        ' SitaList keeps angles 1 to 6 in radians. Angles 4 to 6 are overwritten per division and
        ' carry over between rows.
        Dim SitaList As New SortedList(Of Integer, Decimal)
        ' Because BuzaiLen is filled with Add, two rows with the same DivNo raise
        ' ArgumentException on a duplicate key.
        Dim BuzaiLen As New SortedList(Of Integer, Decimal)
        Dim Kaku As Double

        Dim divNo As Integer
        Dim suspenCounter As Integer

        Dim H As Decimal
        Dim Lu As Decimal
        Dim Bu As Decimal
        Dim Bd As Decimal
        Dim L As Decimal

        Dim SokumenFlg As Boolean

        H = pDrBase("PanelHeight_H")
        Lu = pDrBase("ArmLength_L")
        Bu = pDrBase("PanelWidth_Bu")
        Bd = pDrBase("PanelWidth_Bd")
        ' L stays 0 until the last division computes its remaining piece.
        L = 0
        Dim ktype As EnumKType

        ' KType selects the angle 5 formula for the last division and the member 6 formula.
        ktype = CType(pDrBase("KType"), EnumKType)

        SokumenFlg = False


        ' Unlike the Type2 function, ArmTopWidth_Ad is not checked here.
        If H = 0 Then GoTo ERR_RETURN

        If Lu = 0 Then GoTo ERR_RETURN

        If Bu = 0 Then GoTo ERR_RETURN

        If Bd = 0 Then GoTo ERR_RETURN


        For i = 1 To 6
            SitaList.Add(i, Decimal.Zero)
        Next


        ' Example with H=300, Lu=1000, Bu=400, Bd=200: angle 1 = atan(300/800) ≈ 0.3588, and angle
        ' 2 = atan(100/900) ≈ 0.1107.
        SitaList(1) = CDec(Atan(H / (Lu - (Bu / 2))))
        SitaList(2) = CDec(Atan((Bd / 2) / (Lu - (Bd / 2))))
        ' Angle 3 uses the sloped length (Lu - Bu/2)/cos(angle 1). In the example that is
        ' 800/0.9363 ≈ 854.4, giving atan(200/854.4) ≈ 0.2299.
        SitaList(3) = CDec(Atan((Bu / 2) / ((Lu - (Bu / 2)) / Cos(SitaList(1)))))

        divNo = 0
        suspenCounter = 0

        ' Rows are taken in the view's current order. The removals for a previous division near
        ' the end of the loop only take effect when that division's row was already processed.
        For Each drv As DataRowView In pDivView

            divNo = drv("DivNo")

            Dim L0 As Decimal
            Dim LoTmp As Decimal

            L0 = drv("DivLength_L")

            ' LoTmp is read for the last division with flag False. Lu1, Lu2 and Lu0 are read with
            ' flag True for this division, the previous one and the one before the last.
            LoTmp = GetDivLength_L(pDivView, pDivCount, False)

            Dim Lu1 As Decimal
            Dim Lu2 As Decimal
            Dim Lu0 As Decimal

            Lu1 = GetDivLength_L(pDivView, divNo, True)
            Lu2 = GetDivLength_L(pDivView, divNo - 1, True)
            Lu0 = GetDivLength_L(pDivView, pDivCount - 1, True)

            Kaku = 0
            Dim tmp As Double = 0
            Dim tmp2 As Double = 0

            Dim SusoenFlg As Boolean

            SusoenFlg = False
            ' SokumenFlg is true when the row's SokumenZaiFlg is false. It triggers the member
            ' removals at the end of the loop.
            SokumenFlg = Not CBool(drv("SokumenZaiFlg"))

            ' Division 1 skips the angle work, because it only builds members 1 and 2, which need
            ' angles 1 to 3.
            If divNo <> 1 Then
                If divNo < pDivCount Then
                    Kaku = Atan(L0 / (Lu1 * Tan(SitaList(1))))
                    SitaList(4) = CDec(Kaku)

                    ' Angle 5 is atan(L0 / ((2·Lu1 - L0)·tan(angle 2))). With Lu1=600, L0=300 and
                    ' tan≈0.1111, the denominator is 133.3 - 33.3 = 100, giving atan(3) ≈ 1.249.
                    tmp = Lu1 * Tan(SitaList(2))
                    tmp2 = L0 * Tan(SitaList(2))
                    Kaku = Atan(L0 / ((2 * tmp) - tmp2))
                    SitaList(5) = CDec(Kaku)

                    ' Angle 6 follows the same pattern as angle 5 on the sloped face, dividing
                    ' lengths by cos(angle 1) and using tan(angle 3).
                    tmp = Lu1 / Cos(SitaList(1)) * Tan(SitaList(3))
                    tmp2 = L0 / Cos(SitaList(1)) * Tan(SitaList(3))
                    Kaku = Atan(L0 / Cos(SitaList(1)) / ((2 * tmp) - tmp2))
                    SitaList(6) = CDec(Kaku)

                Else
                    SusoenFlg = True
                    ' The last division uses the remainder after Lu0. With Lu=1000, Bu=400 and
                    ' Lu0=600 this gives L=200.
                    L = Lu - (Bu / 2) - Lu0

                    '更新終了角度
                    Kaku = Atan(L / H)
                    SitaList(4) = CDec(Kaku)

                    ' For IsSuspenV the opposite side is Bd/2. Otherwise it is Bd reduced by
                    ' LoTmp·tan(angle 2).
                    Select Case ktype
                        Case EnumKType.IsSuspenV
                            Kaku = Atan(LoTmp / (Bd / 2))
                        Case Else
                            Kaku = Atan(LoTmp / (Bd - (LoTmp * Tan(SitaList(2)))))
                    End Select

                    SitaList(5) = CDec(Kaku)

                    '斜め部開始角度
                    Kaku = Atan(L / Cos(SitaList(1)) / ((Bu / 2) + (Lu0 / Cos(SitaList(1)) * Tan(SitaList(3)))))
                    SitaList(6) = CDec(Kaku)
                End If
            End If

            '中間
            Dim MeasureFunctionNo As Integer

            MeasureFunctionNo = 1

            ' Kaku holds a length from here on. The key joins divNo and the member digit as text,
            ' so division 3 member 1 becomes 31.
            Kaku = L0 / Cos(SitaList(2))
            BuzaiLen.Add(CInt(String.Format("{0}{1}", divNo, MeasureFunctionNo)), CDec(Kaku))

            '上弦Lu1
            MeasureFunctionNo = 2

            ' The last division measures members 2, 5 and 7 from its remaining piece L instead of
            ' its row's L0.
            If SusoenFlg = True Then
                Kaku = L / Cos(SitaList(1)) / Cos(SitaList(3))
            Else
                Kaku = L0 / Cos(SitaList(1)) / Cos(SitaList(3))
            End If
            BuzaiLen.Add(CInt(String.Format("{0}{1}", divNo, MeasureFunctionNo)), CDec(Kaku))


            If divNo > 1 Then
                '上弦Ld1
                MeasureFunctionNo = 6
                Select Case ktype
                    Case EnumKType.IsDoubleWarlen
                        Dim BLTmp1 As Decimal = Decimal.Zero
                        Dim BLTmp2 As Decimal = Decimal.Zero
                        Dim BLNagasa As Decimal = Decimal.Zero

                        ' BLNagasa splits L0 in the ratio BLTmp2/(BLTmp1+BLTmp2). With Lu1=600,
                        ' L0=300 and tan≈0.1111, this is 300·133.3/200 = 200.
                        BLTmp1 = 2 * (Lu1 - L0) * Tan(SitaList(2))
                        BLTmp2 = 2 * (Lu1) * Tan(SitaList(2))
                        BLNagasa = L0 * BLTmp2 / (BLTmp1 + BLTmp2)

                        Kaku = BLNagasa / Cos(SitaList(5))

                    Case EnumKType.IsSingleWarlen, EnumKType.IsSuspenV
                        Kaku = L0 / Sin(SitaList(5))

                End Select
                BuzaiLen.Add(CInt(String.Format("{0}{1}", divNo, MeasureFunctionNo)), CDec(Kaku))

                MeasureFunctionNo = 7

                If SusoenFlg = True Then
                    Kaku = L / Sin(SitaList(4))
                Else
                    Kaku = L0 / Sin(SitaList(4))
                End If
                BuzaiLen.Add(CInt(String.Format("{0}{1}", divNo, MeasureFunctionNo)), CDec(Kaku))

                MeasureFunctionNo = 5

                If SusoenFlg = True Then
                    Kaku = L / Cos(SitaList(1)) / Sin(SitaList(6))
                Else
                    Kaku = L0 / Cos(SitaList(1)) / Sin(SitaList(6))
                End If
                BuzaiLen.Add(CInt(String.Format("{0}{1}", divNo, MeasureFunctionNo)), CDec(Kaku))
            End If

            ' Members 3, 4 and 8 are sized from the previous division's Lu2, so they exist only
            ' from division 2 onward.
            If divNo > 1 Then
                MeasureFunctionNo = 3
                Kaku = (2 * Lu2) * Tan(SitaList(2))
                BuzaiLen.Add(CInt(String.Format("{0}{1}", divNo, MeasureFunctionNo)), CDec(Kaku))

                MeasureFunctionNo = 4
                Kaku = Lu2 * Tan(SitaList(1))
                BuzaiLen.Add(CInt(String.Format("{0}{1}", divNo, MeasureFunctionNo)), CDec(Kaku))

                MeasureFunctionNo = 8
                Kaku = 2 * (Lu2 / Cos(SitaList(1))) * Tan(SitaList(3))
                BuzaiLen.Add(CInt(String.Format("{0}{1}", divNo, MeasureFunctionNo)), CDec(Kaku))
            End If

            ' This removes members 7 and 5 of this division and members 4 and 8 of the previous
            ' one. SortedList.Remove returns False without error when a key is absent. That
            ' happens for keys 14 and 18, which division 1 never adds.
            If SokumenFlg Then
                If divNo > 1 Then
                    Dim Keyname As String = String.Empty
                    Keyname = String.Format("{0}{1}", divNo, 7)
                    BuzaiLen.Remove(CInt(Keyname))

                    Keyname = String.Format("{0}{1}", divNo - 1, 4)
                    BuzaiLen.Remove(CInt(Keyname))

                    Keyname = String.Format("{0}{1}", divNo, 5)
                    BuzaiLen.Remove(CInt(Keyname))

                    Keyname = String.Format("{0}{1}", divNo - 1, 8)
                    BuzaiLen.Remove(CInt(Keyname))
                End If
            End If
        Next

        ' Each division contributes members 1 and 2. Divisions above 1 also contribute members 3
        ' to 8, less any removed above.
        Return BuzaiLen


ERR_RETURN:
        Return Nothing

    End Function
#End Region

End Class
