' Extends ExaminationData with one private routine that fills unit stress coefficients for every
' panel from a starting panel through the last one. Geometry comes from pDrBase, angles from
' pSita, and panel lengths from pDivView. Each pass computes base Ap and Av values, passes them
' with the previous pass's values through CalcTaniOuryoku_K_Type2_KeisuCore, and writes the
' results into pSrcDt. Rows in pSrcDt are keyed by head panel and member group, and each value
' goes into a column named after the coefficient kind and the panel number. Rows are reused
' through GetDivNoInZaiGroup or created with defaults. A running sum of panel lengths and the
' previous Ap and Av values carry state from one pass to the next, so panels must be visited in
' ascending order.
Imports GalveTor

Partial Public Class ExaminationData

    ''' <summary>
    ''' 施工時単位応力度K計算
    ''' </summary>
    ''' <param name="pRv"></param>
    ''' <param name="pDrBase"></param>
    ''' <param name="pSrcDt"></param>
    ''' <remarks></remarks>
    Private Sub CalcTaniOuryoku_K_Type2_Keisu(ByVal pRv As DataRowView,
                                              ByVal pDrBase As DataRow,
                                              ByVal pSita As SortedList(Of Integer, Decimal),
                                              ByVal pDivView As DataView,
                                              ByVal pSrcDt As DataTable)

        Dim dcmLsb As Decimal           '小梁の長さ
        Dim dcmI2 As Decimal
        Dim dcmV2 As Decimal
        ' Holds the previous pass's Ap1. It is still 0 on the first pass, so the first core call
        ' for AP always gets 0 as its previous value.
        Dim dcmI2OldTaniOuryokuK As Decimal   'i2  　　値保存
        ' Holds the previous pass's Av1. Both the AV calls and the AH calls receive it as their
        ' previous value, and it is 0 on the first pass.
        Dim dcmV2OldTaniOuryokuK As Decimal   'v2  　　値保存
        Dim dcmHu As Decimal            'パネル高さ
        Dim dcmL5 As Decimal            'アームの長さ
        Dim dcmBu As Decimal            '上部の幅
        Dim dcmBd As Decimal            '下部の幅
        Dim dcmAd As Decimal            'アームの根元の幅
        Dim dcmAw As Decimal            'アームの水平幅
        Dim dcmAh As Decimal            'アームの上端高さ
        Dim dcmH5 As Decimal            'アームの長さ-上部の幅/2-小梁の長さ
        Dim dcmDivLength_Last As Decimal   '節間長
        Dim intCurDivHead As Integer    '現在の節割番号
        Dim intDivCount As Integer      '節割の数
        Dim bolIsLastNum As Boolean     '最終節の数かどうか
        Dim pZaiGroupKbType As AppBiz.EnumZaiGroupKbType   '材種グループ区分
        Dim pBuzaiCategoryKbType As AppBiz.EnumBuzaiCategoryKbType
        Dim pCremonaKaisekiType As AppBiz.EnumCremonaKaisekiType
        Dim pKSuiheiType As AppBiz.EnumKSuiheiType
        Dim pOuryokuKType As AppBiz.EnumOuryokuKType
        Dim strOuryoku As String
        ' Turns true only on the pass where the panel number equals DivCount. In the head 2 or
        ' higher branch it switches Ap and Av to their end formulas and suppresses the shifted
        ' side-post write.
        Dim bolIsLastLoop As Boolean
        Dim dcmAp1 As Decimal
        Dim dcmAv1 As Decimal
        Dim dcmAh2 As Decimal
        Dim dcmAp_Av_Ah_K As Decimal
        Dim drSrc As DataRow
        Dim dcmDivLength_H As Decimal      '節間長
        Dim dcmDivLength_L As Decimal      '節間長
        ' Running total of earlier panels' DivLength_L, used only in the head 2 or higher branch.
        ' It is added to only after a pass has used it, so each pass sees the sum of the panels
        ' before it.
        Dim dcmDivLengthSum As Decimal     '節間長累計

        ' Panel count from the base row. It is the last value of the loop, the panel whose length
        ' feeds dcmH5, and the test that picks the single-panel Ap formula.
        intDivCount = CInt(pDrBase("DivCount"))
        dcmH5 = AppBiz.GetDivLength_L(pDivView, intDivCount - 1, True)
        dcmDivLength_Last = AppBiz.GetDivLength_L(pDivView, intDivCount, False)

        ' These CDec casts run before the L5 = 0 guard, so a DBNull in any of these base columns
        ' throws InvalidCastException even when the method would otherwise return early.
        dcmHu = CDec(pDrBase("PanelHeight_H"))
        dcmL5 = CDec(pDrBase("ArmLength_L"))
        dcmBu = CDec(pDrBase("PanelWidth_Bu"))
        dcmBd = CDec(pDrBase("PanelWidth_Bd"))
        dcmAd = CDec(pDrBase("ArmTopWidth_Ad"))
        dcmAw = CDec(pDrBase("ArmTopWidth_Aw"))
        dcmAh = CDec(pDrBase("ArmTopHeight_Ah"))
        ' Example: with L5 = 3000, Bu = 800 and dcmH5 = 1200, dcmLsb = 3000 - 400 - 1200 = 1400.
        dcmLsb = dcmL5 - dcmBu / 2 - dcmH5
        ' The head panel is read once and drives the Select Case for every pass. A head of 1 runs
        ' the first branch on all panels, and a head of 2 or more runs the second branch on all
        ' panels.
        intCurDivHead = CInt(pRv("DivNo"))
        bolIsLastNum = False
        ' A zero arm length ends the method before anything is written to pSrcDt. No other divisor
        ' (Bd, Hu, Ad, the tangent terms) is guarded, so a zero Decimal divisor throws
        ' DivideByZeroException.
        If dcmL5 = 0 Then Return
        pKSuiheiType = CInt(pDrBase("KSuiheiType"))
        pCremonaKaisekiType = AppBiz.EnumCremonaKaisekiType.IsSingleKaiseki

        pZaiGroupKbType = AppBiz.EnumZaiGroupKbType.IsNone
        pBuzaiCategoryKbType = AppBiz.EnumBuzaiCategoryKbType.IsNone
        pOuryokuKType = AppBiz.EnumOuryokuKType.IsNone
        strOuryoku = String.Empty
        bolIsLastLoop = False
        ' I2, V2 and Ah2 stay 1 for the whole method, so each base coefficient is just the
        ' geometric ratio, and the HeimenSuiheiZai value written below is always 1.
        dcmI2 = 1
        dcmAh2 = 1
        dcmV2 = 1
        dcmAp1 = 0
        dcmAv1 = 0
        dcmAp_Av_Ah_K = 0
        drSrc = Nothing
        dcmDivLengthSum = 0
        dcmI2OldTaniOuryokuK = 0
        dcmV2OldTaniOuryokuK = 0

        ' Only the head 2 or higher branch uses this choice. The head-1 branch always passes
        ' IsDoubleKaiseki to the core routine, whatever KSuiheiType holds.
        If pKSuiheiType = AppBiz.EnumKSuiheiType.IsSuiheiNotExists Then
            pCremonaKaisekiType = AppBiz.EnumCremonaKaisekiType.IsSingleKaiseki
        Else
            pCremonaKaisekiType = AppBiz.EnumCremonaKaisekiType.IsDoubleKaiseki
        End If

        ' Runs from the head panel to DivCount inclusive. A head greater than DivCount skips the
        ' loop entirely, and nothing is written.
        For intDivNo As Integer = intCurDivHead To intDivCount
            Dim tmpDrv As DataRowView

            ' The row is picked by position (intDivNo - 1), so dcmDivLength_H is the current
            ' panel's DivLength_L on each pass. A panel number below 1, or past the view's row
            ' count, throws here, and the view's sort order decides which row is each panel.
            tmpDrv = pDivView(intDivNo - 1)

            dcmDivLength_H = CType(tmpDrv("DivLength_L"), Decimal)
            ' dcmDivLength_L comes from GetDivLength_L for the same panel number with the True
            ' flag, so it can differ from dcmDivLength_H. It is the length used inside the tangent
            ' denominators.
            dcmDivLength_L = AppBiz.GetDivLength_L(pDivView, intDivNo, True)

            ' bolIsLastLoop is never reset, which is harmless because it becomes true only on the
            ' final pass.
            If intDivCount = intDivNo Then bolIsLastLoop = True

            ' The branch depends on the fixed head panel, not on intDivNo. A head of 0 or less
            ' matches neither case, although the row access above already fails for panel numbers
            ' below 1.
            Select Case intCurDivHead
                Case 1
                    '初段のAp,Av,Ahは複鋏
                    pOuryokuKType = AppBiz.EnumOuryokuKType.IsAP

                    ' Example for a single panel: with L5 = 3000 and Bd = 1000, Ap1 = 1 * (3000 -
                    ' 500) / 1000 = 2.5.
                    If intDivCount = 1 Then
                        dcmAp1 = dcmI2 * ((dcmL5 - dcmBd / 2) / dcmBd)
                    Else
                        ' Math.Tan takes radians and returns Double, so this expression is
                        ' computed in Double and narrowed back to Decimal on assignment. pSita
                        ' must contain key 2, or SortedList throws KeyNotFoundException. A zero
                        ' denominator gives Infinity, and the conversion to Decimal then throws
                        ' OverflowException.
                        dcmAp1 = dcmI2 * (dcmDivLength_L / (dcmAd + 2 * dcmDivLength_L * Math.Tan(pSita(2))))

                    End If

                    '支材
                    pZaiGroupKbType = AppBiz.EnumZaiGroupKbType.IsShuZai
                    pBuzaiCategoryKbType = AppBiz.EnumBuzaiCategoryKbType.IsShuZai
                    ' The ShuZai and HeimenShaZai groups both get the same Ap1 and the same
                    ' previous Ap. Only the group argument differs, so any difference between
                    ' their results comes from the core routine.
                    dcmAp_Av_Ah_K = CalcTaniOuryoku_K_Type2_KeisuCore(intCurDivHead, _
                                                                      intDivNo, _
                                                                      pZaiGroupKbType, _
                                                                      pOuryokuKType, _
                                                                      dcmAp1, _
                                                                      dcmI2OldTaniOuryokuK, _
                                                                      pSita,
                                                                      dcmI2,
                                                                      AppBiz.EnumCremonaKaisekiType.IsDoubleKaiseki
                                                                      )

                    ' When no row exists yet for this head and group, a new row gets defaults,
                    ' then its key fields from SetOuryokuRowData, and is then added to pSrcDt.
                    ' Later passes can then reuse the same row, and each pass fills one more panel
                    ' column.
                    drSrc = GetDivNoInZaiGroup(intCurDivHead, pZaiGroupKbType, pSrcDt)

                    If drSrc Is Nothing Then
                        drSrc = pSrcDt.NewRow

                        GalveTor.Share.ShareMethods.DataRowDefaultValue(drSrc)

                        '内力データ部(値はデフォルト値が設定される)
                        SetOuryokuRowData(drSrc, intCurDivHead, pZaiGroupKbType, pBuzaiCategoryKbType)

                        pSrcDt.Rows.Add(drSrc)
                    End If

                    ' The column name is the enum's string attribute at index 0, an underscore and
                    ' the panel number. For example, panel 3 writes column "<attribute>_3". The
                    ' column must already exist in pSrcDt, or the DataRow indexer throws
                    ' ArgumentException.
                    drSrc(String.Format("{0}_{1}", _
                                        GsAttribute.EnumStringAttribute.GetValue(pOuryokuKType, 0), intDivNo _
                                        )) = dcmAp_Av_Ah_K

                    '半面支材
                    pZaiGroupKbType = AppBiz.EnumZaiGroupKbType.IsHeimenShaZai
                    pBuzaiCategoryKbType = AppBiz.EnumBuzaiCategoryKbType.IsHeimenZai
                    dcmAp_Av_Ah_K = CalcTaniOuryoku_K_Type2_KeisuCore(intCurDivHead, _
                                                                      intDivNo, _
                                                                      pZaiGroupKbType, _
                                                                      pOuryokuKType, _
                                                                      dcmAp1, _
                                                                      dcmI2OldTaniOuryokuK, _
                                                                      pSita,
                                                                      dcmI2,
                                                                      AppBiz.EnumCremonaKaisekiType.IsDoubleKaiseki
                                                                      )

                    drSrc = GetDivNoInZaiGroup(intCurDivHead, pZaiGroupKbType, pSrcDt)

                    If drSrc Is Nothing Then
                        drSrc = pSrcDt.NewRow

                        GalveTor.Share.ShareMethods.DataRowDefaultValue(drSrc)

                        '内力データ部(値はデフォルト値が設定される)
                        SetOuryokuRowData(drSrc, intCurDivHead, pZaiGroupKbType, pBuzaiCategoryKbType)

                        pSrcDt.Rows.Add(drSrc)
                    End If

                    drSrc(String.Format("{0}_{1}", _
                                        GsAttribute.EnumStringAttribute.GetValue(pOuryokuKType, 0), intDivNo _
                                        )) = dcmAp_Av_Ah_K

                    ' True only on the first pass. In this branch the half-face horizontal member
                    ' is written whether KSuiheiType says the horizontal member exists or not,
                    ' unlike the head 2 or higher branch.
                    If intCurDivHead = intDivNo Then
                        pZaiGroupKbType = AppBiz.EnumZaiGroupKbType.IsHeimenSuiheiZai
                        pBuzaiCategoryKbType = AppBiz.EnumBuzaiCategoryKbType.IsHeimenZai
                        dcmAp_Av_Ah_K = dcmI2

                        ' The lookup uses panel 0, and the new row is also initialised by
                        ' SetOuryokuRowData with 0.
                        drSrc = GetDivNoInZaiGroup(0, pZaiGroupKbType, pSrcDt)

                        If drSrc Is Nothing Then
                            drSrc = pSrcDt.NewRow

                            GalveTor.Share.ShareMethods.DataRowDefaultValue(drSrc)

                            '内力データ部(値はデフォルト値が設定される)
                            SetOuryokuRowData(drSrc, 0, pZaiGroupKbType, pBuzaiCategoryKbType)
                            ' DivNo is set after SetOuryokuRowData, so the stored row carries the
                            ' head panel's number, not the 0 passed above.
                            drSrc("DivNo") = intCurDivHead

                            pSrcDt.Rows.Add(drSrc)
                        End If

                        ' The value is I2, always 1, written under the AP attribute for the first
                        ' panel's column.
                        drSrc(String.Format("{0}_{1}", _
                                            GsAttribute.EnumStringAttribute.GetValue(pOuryokuKType, 0), intDivNo _
                                            )) = dcmAp_Av_Ah_K

                    End If
                    pOuryokuKType = AppBiz.EnumOuryokuKType.IsAV

                    ' Av1 is the same on every pass of this branch because it does not use panel
                    ' lengths. Example: L5 = 3000, Bu = 800, Hu = 1300 gives (3000 - 400) / 1300 =
                    ' 2.
                    dcmAv1 = dcmV2 * ((dcmL5 - dcmBu / 2) / dcmHu)

                    '支材
                    pZaiGroupKbType = AppBiz.EnumZaiGroupKbType.IsShuZai
                    pBuzaiCategoryKbType = AppBiz.EnumBuzaiCategoryKbType.IsShuZai
                    dcmAp_Av_Ah_K = CalcTaniOuryoku_K_Type2_KeisuCore(intCurDivHead, _
                                                                      intDivNo, _
                                                                      pZaiGroupKbType, _
                                                                      pOuryokuKType, _
                                                                      dcmAv1, _
                                                                      dcmV2OldTaniOuryokuK, _
                                                                      pSita,
                                                                      dcmV2,
                                                                      AppBiz.EnumCremonaKaisekiType.IsDoubleKaiseki
                                                                      )

                    drSrc = GetDivNoInZaiGroup(intCurDivHead, pZaiGroupKbType, pSrcDt)

                    If drSrc Is Nothing Then
                        drSrc = pSrcDt.NewRow

                        GalveTor.Share.ShareMethods.DataRowDefaultValue(drSrc)

                        '内力データ部(値はデフォルト値が設定される)
                        SetOuryokuRowData(drSrc, intCurDivHead, pZaiGroupKbType, pBuzaiCategoryKbType)

                        pSrcDt.Rows.Add(drSrc)
                    End If

                    drSrc(String.Format("{0}_{1}", _
                                        GsAttribute.EnumStringAttribute.GetValue(pOuryokuKType, 0), intDivNo _
                                        )) = dcmAp_Av_Ah_K

                    '吊材
                    pZaiGroupKbType = AppBiz.EnumZaiGroupKbType.IsTuriZai
                    pBuzaiCategoryKbType = AppBiz.EnumBuzaiCategoryKbType.IsTuriZai
                    ' The hanger member uses the same Av1 and previous Av as ShuZai, so its value
                    ' and ShuZai's differ only through the group argument to the core routine.
                    dcmAp_Av_Ah_K = CalcTaniOuryoku_K_Type2_KeisuCore(intCurDivHead, _
                                                                      intDivNo, _
                                                                      pZaiGroupKbType, _
                                                                      pOuryokuKType, _
                                                                      dcmAv1, _
                                                                      dcmV2OldTaniOuryokuK, _
                                                                      pSita,
                                                                      dcmV2,
                                                                      AppBiz.EnumCremonaKaisekiType.IsDoubleKaiseki
                                                                      )

                    drSrc = GetDivNoInZaiGroup(intCurDivHead, pZaiGroupKbType, pSrcDt)

                    If drSrc Is Nothing Then
                        drSrc = pSrcDt.NewRow

                        GalveTor.Share.ShareMethods.DataRowDefaultValue(drSrc)

                        '内力データ部(値はデフォルト値が設定される)
                        SetOuryokuRowData(drSrc, intCurDivHead, pZaiGroupKbType, pBuzaiCategoryKbType)

                        pSrcDt.Rows.Add(drSrc)
                    End If

                    drSrc(String.Format("{0}_{1}", _
                                        GsAttribute.EnumStringAttribute.GetValue(pOuryokuKType, 0), intDivNo _
                                        )) = dcmAp_Av_Ah_K

                    pOuryokuKType = AppBiz.EnumOuryokuKType.IsAH

                    '支材
                    pZaiGroupKbType = AppBiz.EnumZaiGroupKbType.IsShuZai
                    pBuzaiCategoryKbType = AppBiz.EnumBuzaiCategoryKbType.IsShuZai
                    ' AH has no base value of its own: the base is 0 and the factor is Ah2, always
                    ' 1. It receives the previous Av, not a previous Ah, because no Ah value is
                    ' carried between passes.
                    dcmAp_Av_Ah_K = CalcTaniOuryoku_K_Type2_KeisuCore(intCurDivHead, _
                                                                      intDivNo, _
                                                                      pZaiGroupKbType, _
                                                                      pOuryokuKType, _
                                                                      0, _
                                                                      dcmV2OldTaniOuryokuK, _
                                                                      pSita,
                                                                      dcmAh2,
                                                                      AppBiz.EnumCremonaKaisekiType.IsDoubleKaiseki
                                                                      )

                    drSrc = GetDivNoInZaiGroup(intCurDivHead, pZaiGroupKbType, pSrcDt)

                    If drSrc Is Nothing Then
                        drSrc = pSrcDt.NewRow

                        GalveTor.Share.ShareMethods.DataRowDefaultValue(drSrc)

                        '内力データ部(値はデフォルト値が設定される)
                        SetOuryokuRowData(drSrc, intCurDivHead, pZaiGroupKbType, pBuzaiCategoryKbType)

                        pSrcDt.Rows.Add(drSrc)
                    End If

                    drSrc(String.Format("{0}_{1}", _
                                        GsAttribute.EnumStringAttribute.GetValue(pOuryokuKType, 0), intDivNo _
                                        )) = dcmAp_Av_Ah_K

                ' In this branch the running length sum enters every Ap and Av, and the last panel
                ' switches to formulas that use Bd, Lsb and Hu instead of tangent terms.
                Case Is >= 2
                    '2段目以降のAp,Av,Ahは単鋏
                    pOuryokuKType = AppBiz.EnumOuryokuKType.IsAP

                    If bolIsLastLoop Then
                        ' Example for the last panel: with DivLength_H = 600, an earlier sum of
                        ' 500 and Bd = 1000, Ap1 = 1 * (600 + 500) / 1000 = 1.1.
                        dcmAp1 = dcmI2 * ((dcmDivLength_H + dcmDivLengthSum) / dcmBd)
                    Else
                        ' As in the head-1 branch, the tangent makes this a Double computation
                        ' narrowed to Decimal. Here the numerator also includes the lengths of
                        ' earlier panels, so Ap grows as the loop moves outward.
                        dcmAp1 = dcmI2 * ((dcmDivLength_H + dcmDivLengthSum) / (dcmAd + 2.0# * (dcmDivLength_L * Math.Tan(pSita(2)))))
                    End If

                    '支材
                    pZaiGroupKbType = AppBiz.EnumZaiGroupKbType.IsShuZai
                    pBuzaiCategoryKbType = AppBiz.EnumBuzaiCategoryKbType.IsShuZai
                    ' This branch passes pCremonaKaisekiType, so KSuiheiType decides single or
                    ' double analysis for every core call from here to the end of the loop.
                    dcmAp_Av_Ah_K = CalcTaniOuryoku_K_Type2_KeisuCore(intCurDivHead, _
                                                                      intDivNo, _
                                                                      pZaiGroupKbType, _
                                                                      pOuryokuKType, _
                                                                      dcmAp1, _
                                                                      dcmI2OldTaniOuryokuK, _
                                                                      pSita,
                                                                      dcmI2,
                                                                      pCremonaKaisekiType
                                                                      )

                    drSrc = GetDivNoInZaiGroup(intCurDivHead, pZaiGroupKbType, pSrcDt)

                    If drSrc Is Nothing Then
                        drSrc = pSrcDt.NewRow

                        GalveTor.Share.ShareMethods.DataRowDefaultValue(drSrc)

                        '内力データ部(値はデフォルト値が設定される)
                        SetOuryokuRowData(drSrc, intCurDivHead, pZaiGroupKbType, pBuzaiCategoryKbType)

                        pSrcDt.Rows.Add(drSrc)
                    End If

                    drSrc(String.Format("{0}_{1}", _
                                        GsAttribute.EnumStringAttribute.GetValue(pOuryokuKType, 0), intDivNo _
                                        )) = dcmAp_Av_Ah_K


                    '半面支材
                    pZaiGroupKbType = AppBiz.EnumZaiGroupKbType.IsHeimenShaZai
                    pBuzaiCategoryKbType = AppBiz.EnumBuzaiCategoryKbType.IsHeimenZai
                    dcmAp_Av_Ah_K = CalcTaniOuryoku_K_Type2_KeisuCore(intCurDivHead, _
                                                                      intDivNo, _
                                                                      pZaiGroupKbType, _
                                                                      pOuryokuKType, _
                                                                      dcmAp1, _
                                                                      dcmI2OldTaniOuryokuK, _
                                                                      pSita,
                                                                      dcmI2,
                                                                      pCremonaKaisekiType
                                                                      )

                    drSrc = GetDivNoInZaiGroup(intCurDivHead, pZaiGroupKbType, pSrcDt)

                    If drSrc Is Nothing Then
                        drSrc = pSrcDt.NewRow

                        GalveTor.Share.ShareMethods.DataRowDefaultValue(drSrc)

                        '内力データ部(値はデフォルト値が設定される)
                        SetOuryokuRowData(drSrc, intCurDivHead, pZaiGroupKbType, pBuzaiCategoryKbType)

                        pSrcDt.Rows.Add(drSrc)
                    End If

                    drSrc(String.Format("{0}_{1}", _
                                        GsAttribute.EnumStringAttribute.GetValue(pOuryokuKType, 0), intDivNo _
                                        )) = dcmAp_Av_Ah_K

                    ' Written only on the first pass and only when KSuiheiType says the horizontal
                    ' member exists.
                    If intCurDivHead = intDivNo AndAlso pKSuiheiType = AppBiz.EnumKSuiheiType.IsSuiheiExists Then
                        '半面水平材
                        drSrc = GetDivNoInZaiGroup(intCurDivHead, intCurDivHead, AppBiz.EnumZaiGroupKbType.IsHeimenSuiheiZai, pSrcDt)

                        dcmAp_Av_Ah_K = dcmI2

                        If drSrc Is Nothing Then
                            drSrc = pSrcDt.NewRow

                            GalveTor.Share.ShareMethods.DataRowDefaultValue(drSrc)

                            '内力データ部(値はデフォルト値が設定される)
                            SetOuryokuRowData(drSrc, intCurDivHead, AppBiz.EnumZaiGroupKbType.IsHeimenSuiheiZai, pBuzaiCategoryKbType)

                            pSrcDt.Rows.Add(drSrc)
                        End If

                        ' The column uses intCurDivHead, which equals intDivNo here because of the
                        ' first-pass condition.
                        drSrc(String.Format("{0}_{1}", _
                                            GsAttribute.EnumStringAttribute.GetValue(pOuryokuKType, 0), intCurDivHead _
                                            )) = dcmAp_Av_Ah_K

                    End If

                    pOuryokuKType = AppBiz.EnumOuryokuKType.IsAV

                    If bolIsLastLoop Then
                        ' Example for the last panel: with dcmLsb = 1400, an earlier sum of 500
                        ' and Hu = 1300, Av1 = (1400 + 500) / 1300, about 1.4615.
                        dcmAv1 = dcmV2 * ((dcmLsb + dcmDivLengthSum) / dcmHu)
                    Else
                        ' This formula uses pSita key 1, while Ap uses key 2. Av is computed in
                        ' Double and narrowed to Decimal, and a zero tangent product ends in
                        ' OverflowException on that narrowing.
                        dcmAv1 = dcmV2 * ((dcmDivLength_H + dcmDivLengthSum) / (dcmDivLength_L * Math.Tan(pSita(1))))
                    End If

                    '支材
                    pZaiGroupKbType = AppBiz.EnumZaiGroupKbType.IsShuZai
                    pBuzaiCategoryKbType = AppBiz.EnumBuzaiCategoryKbType.IsShuZai
                    dcmAp_Av_Ah_K = CalcTaniOuryoku_K_Type2_KeisuCore(intCurDivHead, _
                                                                      intDivNo, _
                                                                      pZaiGroupKbType, _
                                                                      pOuryokuKType, _
                                                                      dcmAv1, _
                                                                      dcmV2OldTaniOuryokuK, _
                                                                      pSita,
                                                                      dcmV2,
                                                                      pCremonaKaisekiType
                                                                      )

                    drSrc = GetDivNoInZaiGroup(intCurDivHead, pZaiGroupKbType, pSrcDt)

                    If drSrc Is Nothing Then
                        drSrc = pSrcDt.NewRow

                        GalveTor.Share.ShareMethods.DataRowDefaultValue(drSrc)

                        '内力データ部(値はデフォルト値が設定される)
                        SetOuryokuRowData(drSrc, intCurDivHead, pZaiGroupKbType, pBuzaiCategoryKbType)

                        pSrcDt.Rows.Add(drSrc)
                    End If

                    drSrc(String.Format("{0}_{1}", _
                                        GsAttribute.EnumStringAttribute.GetValue(pOuryokuKType, 0), intDivNo _
                                        )) = dcmAp_Av_Ah_K

                    '吊材
                    pZaiGroupKbType = AppBiz.EnumZaiGroupKbType.IsTuriZai
                    pBuzaiCategoryKbType = AppBiz.EnumBuzaiCategoryKbType.IsTuriZai
                    dcmAp_Av_Ah_K = CalcTaniOuryoku_K_Type2_KeisuCore(intCurDivHead, _
                                                                      intDivNo, _
                                                                      pZaiGroupKbType, _
                                                                      pOuryokuKType, _
                                                                      dcmAv1, _
                                                                      dcmV2OldTaniOuryokuK, _
                                                                      pSita,
                                                                      dcmV2,
                                                                      pCremonaKaisekiType
                                                                      )

                    drSrc = GetDivNoInZaiGroup(intCurDivHead, pZaiGroupKbType, pSrcDt)

                    If drSrc Is Nothing Then
                        drSrc = pSrcDt.NewRow

                        GalveTor.Share.ShareMethods.DataRowDefaultValue(drSrc)

                        '内力データ部(値はデフォルト値が設定される)
                        SetOuryokuRowData(drSrc, intCurDivHead, pZaiGroupKbType, pBuzaiCategoryKbType)

                        pSrcDt.Rows.Add(drSrc)
                    End If

                    drSrc(String.Format("{0}_{1}", _
                                        GsAttribute.EnumStringAttribute.GetValue(pOuryokuKType, 0), intDivNo _
                                        )) = dcmAp_Av_Ah_K

                    '側面材
                    pZaiGroupKbType = AppBiz.EnumZaiGroupKbType.IsSokumenShaZai
                    pBuzaiCategoryKbType = AppBiz.EnumBuzaiCategoryKbType.IsSokumenZai

                    ' The side diagonal member appears only in this branch and receives the same
                    ' Av1 as ShuZai and TuriZai.
                    dcmAp_Av_Ah_K = CalcTaniOuryoku_K_Type2_KeisuCore(intCurDivHead, _
                                                                      intDivNo, _
                                                                      pZaiGroupKbType, _
                                                                      pOuryokuKType, _
                                                                      dcmAv1, _
                                                                      dcmV2OldTaniOuryokuK, _
                                                                      pSita,
                                                                      dcmV2,
                                                                      pCremonaKaisekiType
                                                                      )

                    drSrc = GetDivNoInZaiGroup(intCurDivHead, pZaiGroupKbType, pSrcDt)

                    If drSrc Is Nothing Then
                        drSrc = pSrcDt.NewRow

                        GalveTor.Share.ShareMethods.DataRowDefaultValue(drSrc)

                        '内力データ部(値はデフォルト値が設定される)
                        SetOuryokuRowData(drSrc, intCurDivHead, pZaiGroupKbType, pBuzaiCategoryKbType)

                        pSrcDt.Rows.Add(drSrc)
                    End If

                    drSrc(String.Format("{0}_{1}", _
                                        GsAttribute.EnumStringAttribute.GetValue(pOuryokuKType, 0), intDivNo _
                                        )) = dcmAp_Av_Ah_K

                    ' The side post is skipped on the last pass. Its column index is shifted by
                    ' one, so the highest panel column it writes is DivCount.
                    If Not bolIsLastLoop Then

                        '側面立材
                        pZaiGroupKbType = AppBiz.EnumZaiGroupKbType.IsSokumenTateZai
                        pBuzaiCategoryKbType = AppBiz.EnumBuzaiCategoryKbType.IsSokumenZai

                        dcmAp_Av_Ah_K = CalcTaniOuryoku_K_Type2_KeisuCore(intCurDivHead, _
                                                                          intDivNo, _
                                                                          pZaiGroupKbType, _
                                                                          pOuryokuKType, _
                                                                          dcmAv1, _
                                                                          dcmV2OldTaniOuryokuK, _
                                                                          pSita,
                                                                          dcmV2,
                                                                          pCremonaKaisekiType
                                                                            )

                        drSrc = GetDivNoInZaiGroup(intCurDivHead, pZaiGroupKbType, pSrcDt)

                        If drSrc Is Nothing Then
                            drSrc = pSrcDt.NewRow

                            GalveTor.Share.ShareMethods.DataRowDefaultValue(drSrc)

                            '内力データ部(値はデフォルト値が設定される)
                            SetOuryokuRowData(drSrc, intCurDivHead, pZaiGroupKbType, pBuzaiCategoryKbType)

                            pSrcDt.Rows.Add(drSrc)
                        End If

                        ' Stored under the next panel's number, so the value computed on pass n
                        ' goes into column n + 1 of the SokumenTateZai row.
                        drSrc(String.Format("{0}_{1}", _
                                            GsAttribute.EnumStringAttribute.GetValue(pOuryokuKType, 0), intDivNo + 1 _
                                            )) = dcmAp_Av_Ah_K
                    End If

                    pOuryokuKType = AppBiz.EnumOuryokuKType.IsAH

                    '支材
                    pZaiGroupKbType = AppBiz.EnumZaiGroupKbType.IsShuZai
                    pBuzaiCategoryKbType = AppBiz.EnumBuzaiCategoryKbType.IsShuZai
                    ' As in the head-1 branch, AH uses base 0, factor Ah2 and the previous Av.
                    dcmAp_Av_Ah_K = CalcTaniOuryoku_K_Type2_KeisuCore(intCurDivHead, _
                                                                      intDivNo, _
                                                                      pZaiGroupKbType, _
                                                                      pOuryokuKType, _
                                                                      0, _
                                                                      dcmV2OldTaniOuryokuK, _
                                                                      pSita,
                                                                      dcmAh2,
                                                                      pCremonaKaisekiType
                                                                      )

                    drSrc = GetDivNoInZaiGroup(intCurDivHead, pZaiGroupKbType, pSrcDt)

                    If drSrc Is Nothing Then
                        drSrc = pSrcDt.NewRow

                        GalveTor.Share.ShareMethods.DataRowDefaultValue(drSrc)

                        '内力データ部(値はデフォルト値が設定される)
                        SetOuryokuRowData(drSrc, intCurDivHead, pZaiGroupKbType, pBuzaiCategoryKbType)

                        pSrcDt.Rows.Add(drSrc)
                    End If

                    drSrc(String.Format("{0}_{1}", _
                                        GsAttribute.EnumStringAttribute.GetValue(pOuryokuKType, 0), intDivNo _
                                        )) = dcmAp_Av_Ah_K

            End Select

            ' Panel 1 is never added to the sum. In the head 2 or higher branch every pass has
            ' intDivNo of at least 2, so each panel's length is added after that panel's own pass.
            If intDivNo > 1 Then
                dcmDivLengthSum = dcmDivLengthSum + dcmDivLength_H
            End If

            '値の参照
            dcmI2OldTaniOuryokuK = dcmAp1
            dcmV2OldTaniOuryokuK = dcmAv1
        Next intDivNo


    End Sub

End Class
