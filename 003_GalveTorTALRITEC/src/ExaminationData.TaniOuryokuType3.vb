' Fills the internal-force table pSrcDt with unit-load coefficients for the K-type arm, one branch
' at a time. CalcTaniOuryoku_K_Type3_Keisu walks from the branch's own section out to the last
' section. For each of the three load types AP, AV and AH it derives a per-section reaction ratio
' from the arm geometry. It hands that ratio, together with the previous section's ratio, to
' CalcTaniOuryoku_K_Type3_KeisuCore, which turns them into a member force for each member group.
' Each result goes into a row found by branch number and member group, created with default values
' on first use, under a column named from the load type's string attribute and the section number;
' CalcTaniOuryoku_K_Type2_KeisuCore holds the same per-group formulas without the support-section
' cases.
Imports GrapeCity.ActiveReports
Imports GalveTor.GsAttribute
Imports GalveTor.Share
Imports GalveTor.VB6Func
Imports AppBiz

Partial Public Class ExaminationData

#Region "【柱】内力計算(K型)"

#Region "【柱】単位荷重別荷重Ｋの計算-内力計算"

    '3.5.3 内力計算
    ''' <summary>
    ''' 内力計算(K型)３本全塔 [枝単位]
    ''' </summary>
    ''' <param name="pRv">対象データレコード情報</param>
    ''' <param name="pDrBase">対象データレコード情報[塔体]</param>
    ''' <param name="pSita">断面下側の角度[In時は上側角度]</param>
    ''' <param name="pDivView">枝単位の情報</param>
    ''' <param name="pSrcDt">強度計算書(内力計算)情報</param>
    ''' <param name="pArmType">スタラップ種類</param>
    ''' <remarks></remarks>
    Private Sub CalcTaniOuryoku_K_Type3_Keisu(ByVal pRv As DataRowView, ByVal pDrBase As DataRow, ByVal pSita As SortedList(Of Integer, Decimal), ByVal pDivView As DataView, _
                                              ByVal pSrcDt As DataTable, pArmType As EnumArmTypeC)
        '①分割枝毎に分解したモを計算する（(E)参照）
        '②枝単位に内力計算を実施する（(F)参照）

        ''内力を求める区間数
        Dim intKukansu As Integer = CInt(pDrBase.Item("DivCount"))

        ' intShiji is the number of extra sections added by the support type: 1 for Is2ten, 2 for
        ' Is3ten and 0 for any other value. It is added to DivCount so the loop also covers those
        ' sections, and sections numbered up to intShiji use the straight-width formulas here and
        ' in KeisuCore. For example, DivCount 3 with Is3ten gives intKukansu 5.
        Dim intShiji As Integer = 0
        Select Case pArmType
            Case EnumArmTypeC.Is2ten : intShiji = 1
            Case EnumArmTypeC.Is3ten : intShiji = 2
        End Select

        ''補強がある場合のくくりを求める
        intKukansu += intShiji


        Dim dblAw_M1 As Decimal                 'Ｔｗ－１
        Dim dbLt_M As Decimal                   '全長Ｌｔ
        Dim dblBu_M As Decimal                  '上幅Ｂｕ
        Dim dblBd_M As Decimal                  '下幅Ｂｄ
        Dim dblAw_M As Decimal                  '縦断面上幅Ａｗ
        Dim dblAh_M As Decimal                  '縦断面高さＡｈ
        Dim dblH_M As Decimal                   'パネル高さＨ
        ' dblDiv_LM1 is the length GetDivLength_L returns for the section before the last one; it
        ' only feeds dblLhd.
        Dim dblDiv_LM1 As Decimal               '1つ上の断面までの長さＬ－１ 
        Dim dblDiv_LM2 As Decimal               '1つ上の断面までの長さＬ－２
        ' Holds the DivLength_L of the current section's row and is reread on every pass of the
        ' loop.
        Dim dblDiv_LMx As Decimal               '【新】区間計算
        ' dblLhd = Lt - Bu/2 - LM1 replaces the section length in the last section's AV ratio for
        ' branches 2 and up; for example, Lt 5.0, Bu 1.0 and LM1 3.2 give 1.3.
        Dim dblLhd As Decimal
        ' dblMD is GetDivLength_L for the current section with True as the third argument. It is
        ' the loaded length for branch 1 and appears in every widening term.
        Dim dblMD As Decimal

        ' Holds the output row currently being written and is reused for every member group and
        ' section.
        Dim drKoType As DataRow = Nothing

        ''計算に必要な基礎情報の取得
        dblDiv_LM1 = GetDivLength_L(pDivView, intKukansu - 1, True)
        dblDiv_LM2 = GetDivLength_L(pDivView, intKukansu, False)
        ' Every geometry value is converted with CDec, so a DBNull in any of these columns throws
        ' before the zero-length check below.
        dblH_M = CDec(pDrBase.Item("PanelHeight_H"))
        dbLt_M = CDec(pDrBase.Item("ArmLength_L"))
        dblBu_M = CDec(pDrBase.Item("PanelWidth_Bu"))
        dblBd_M = CDec(pDrBase.Item("PanelWidth_Bd"))
        dblAw_M = CDec(pDrBase.Item("ArmTopWidth_Ad"))
        dblAw_M1 = CDec(pDrBase.Item("ArmTopWidth_Aw"))
        dblAh_M = CDec(pDrBase.Item("ArmTopHeight_Ah"))
        dblLhd = dbLt_M - (dblBu_M / 2) - dblDiv_LM1

        Dim DivNo As Integer '枝№

        Dim bolIsTaniOuryoku As Boolean = False '内力(単位荷重)の場合［Ｔｒｕｅ］、不明荷重の場合［Ｆａｌｓｅ］

        ' DivNo sets the first section of the loop, so a branch only fills the columns from its
        ' own section outward.
        DivNo = CInt(pRv.Item("DivNo"))

        ' A zero arm length ends the method before any row is created or written, leaving pSrcDt
        ' unchanged for this branch.
        If dbLt_M = 0 Then
            Return
        End If
        ' KSuiheiType chooses single or double analysis below, and for branches 2 and up it also
        ' decides whether the horizontal-member row is written.
        Dim m_eKouzoukei As EnumKSuiheiType = pDrBase.Item("KSuiheiType")
        Dim eTaniCremo As EnumCremonaKaisekiType = EnumCremonaKaisekiType.IsSingleKaiseki
        Dim eZaiGroupKbType = EnumZaiGroupKbType.IsNone
        Dim eBuzaiCategoryKbType = EnumBuzaiCategoryKbType.IsNone
        Dim m_eOuryokuK As EnumOuryokuKType = EnumOuryokuKType.IsNone

        Dim strOutputKey As String = String.Empty
        Dim dblTo As Decimal = 0
        Dim dblLMx As Decimal = 0

        ' All three unit loads are 1, so every ratio below is a coefficient per unit load. Pt_R
        ' only reaches KeisuCore as pKajuK for AH, where it gives 1/cos(θ2).
        Dim dblRt_R As Decimal = 1.0#
        Dim dblPt_R As Decimal = 1.0#
        Dim dblPt_V As Decimal = 1.0#
        ' dblPo accumulates DivLength_L of the sections already passed, so that for branches 2 and
        ' up LMx + Po is the length from the branch start to the end of the current section.
        Dim dblPo As Decimal = 0
        Dim dblTao As Decimal = 0
        ' dblToPrev and dblTa carry the previous section's AP and AV ratios into KeisuCore as the
        ' pool reaction. Both start at 0, so the first section has no pool term.
        Dim dblToPrev As Decimal = 0
        Dim dblTa As Decimal = 0

        Dim rv_L As DataRowView

        ' Becomes True only on the last section, since the loop ends there. It switches to the
        ' end-of-arm formulas and suppresses the SokumenTateZai write.
        Dim bolIsarranged As Boolean = False 'ＩｓＡｒｒａｎｇｅｄ()

        ' Because bolDouble is fixed at True, the test reduces to this: IsSuiheiNotExists gives
        ' single analysis and any other value gives double. Only the branch-2-and-up path reads
        ' eTaniCremo; branch 1 passes IsDoubleKaiseki directly.
        Dim bolDouble As Boolean = True
        If bolDouble = (m_eKouzoukei = EnumKSuiheiType.IsSuiheiNotExists) Then
            eTaniCremo = EnumCremonaKaisekiType.IsSingleKaiseki
        Else
            eTaniCremo = EnumCremonaKaisekiType.IsDoubleKaiseki
        End If
        ' Sections run from DivNo to intKukansu inclusive, and the body never runs if DivNo is
        ' larger. pDivView is zero-based, hence Section - 1, so the view must hold at least
        ' intKukansu rows.
        For Section As Integer = DivNo To intKukansu
            rv_L = pDivView(Section - 1)    '枝のループ

            dblDiv_LMx = CDec(rv_L.Item("DivLength_L"))
            dblMD = GetDivLength_L(pDivView, Section, True)
            If intKukansu = Section Then bolIsarranged = True

            ''縦手(Ｉｔｅ)のオーダーからＡＨ、ＡＶのオーダーに変換
            '内力計算式　①
            Select Case DivNo
                ' Branch 1 uses dblMD as the loaded length. It writes AP for ShuZai and
                ' HeimenShaZai, writes the horizontal-member row on its first section, then writes
                ' AV and AH, always with double analysis.
                Case 1
                    'オーダー確定
                    m_eOuryokuK = EnumOuryokuKType.IsAP
                    'PH計算ループ(Ａｐ内力計算)

                    Select Case Section
                        ' Inside the support sections the width stays Aw, so To = MD / Aw; for
                        ' example, MD 0.6 and Aw 1.2 give 0.5.
                        Case Is <= intShiji
                            dblTo = dblRt_R * (dblMD / dblAw_M)

                        Case Else
                            ' intKukansu is 1 here only when DivCount is 1 and there are no
                            ' support sections. The ratio then uses the whole remaining length Lt
                            ' - Bd/2 over Bd.
                            If intKukansu = 1 Then
                                '初項がpHanryokuR
                                dblTo = dblRt_R * ((dbLt_M - (dblBd_M / 2)) / dblBd_M)

                            Else
                                ' Beyond the support sections the width grows by tan(θ2) on both
                                ' sides, over MD less the support part Aw1 × intShiji. Math.Tan
                                ' works in radians, so pSita holds radians. For example, MD 2.0,
                                ' Aw 1.0, Aw1 0.5, intShiji 2 and tan θ2 0.1 give a width of 1.2
                                ' and To ≈ 1.667.
                                dblTo = dblRt_R * (dblMD / (dblAw_M + 2 * (dblMD - dblAw_M1 * intShiji) * Math.Tan(CDbl(pSita(2)))))
                            End If
                    End Select

                    '内力として計算する

                    eZaiGroupKbType = EnumZaiGroupKbType.IsShuZai
                    eBuzaiCategoryKbType = EnumBuzaiCategoryKbType.IsShuZai
                    ' The previous section's To is passed as the pool reaction, so KeisuCore can
                    ' average (R + Pool) for ShuZai or take the difference R - Pool for
                    ' HeimenShaZai.
                    dblLMx = CalcTaniOuryoku_K_Type3_KeisuCore(DivNo, Section, eZaiGroupKbType, m_eOuryokuK, dblTo, dblToPrev, pSita, dblRt_R, EnumCremonaKaisekiType.IsDoubleKaiseki, intShiji)

                    ' Find-or-create: there is one row per branch and member group. It is given
                    ' defaults and identifying data before the column is set, so later sections of
                    ' the same branch fill further columns of the same row.
                    drKoType = GetDivNoInZaiGroup(DivNo, eZaiGroupKbType, pSrcDt)
                    If drKoType Is Nothing Then
                        drKoType = pSrcDt.NewRow
                        Share.ShareMethods.DataRowDefaultValue(drKoType)                 '初期値設定
                        SetOuryokuRowData(drKoType, DivNo, eZaiGroupKbType, eBuzaiCategoryKbType)
                        pSrcDt.Rows.Add(drKoType)
                    End If
                    ' The column name is the load type's string attribute at index 0, an
                    ' underscore, then the section number, for example "<attr>_3". A column
                    ' missing from pSrcDt would throw here.
                    drKoType(String.Format("{0}_{1}", EnumStringAttribute.GetValue(m_eOuryokuK, 0), Section)) = dblLMx     '要素値(Section)

                    eZaiGroupKbType = EnumZaiGroupKbType.IsHeimenShaZai
                    eBuzaiCategoryKbType = EnumBuzaiCategoryKbType.IsHeimenZai
                    dblLMx = CalcTaniOuryoku_K_Type3_KeisuCore(DivNo, Section, eZaiGroupKbType, m_eOuryokuK, dblTo, dblToPrev, pSita, dblRt_R, EnumCremonaKaisekiType.IsDoubleKaiseki, intShiji)

                    drKoType = GetDivNoInZaiGroup(DivNo, eZaiGroupKbType, pSrcDt)
                    If drKoType Is Nothing Then
                        drKoType = pSrcDt.NewRow
                        Share.ShareMethods.DataRowDefaultValue(drKoType)                 '初期値設定
                        SetOuryokuRowData(drKoType, DivNo, eZaiGroupKbType, eBuzaiCategoryKbType)
                        pSrcDt.Rows.Add(drKoType)
                    End If
                    drKoType(String.Format("{0}_{1}", EnumStringAttribute.GetValue(m_eOuryokuK, 0), Section)) = dblLMx     '要素値(Section)

                    ' This runs only on the branch's own first section. The row is searched with
                    ' DivNo 0 and created with DivNo 0, then its DivNo field is overwritten with
                    ' the branch number. The unit value Rt_R is stored without calling KeisuCore.
                    If DivNo = Section Then '枝のｒｏｗ位置が一致する際、Ｔ、修正を計算する
                        eZaiGroupKbType = EnumZaiGroupKbType.IsHeimenSuiheiZai
                        eBuzaiCategoryKbType = EnumBuzaiCategoryKbType.IsHeimenZai
                        dblLMx = dblRt_R

                        drKoType = GetDivNoInZaiGroup(0, eZaiGroupKbType, pSrcDt)
                        If drKoType Is Nothing Then
                            drKoType = pSrcDt.NewRow
                            Share.ShareMethods.DataRowDefaultValue(drKoType)                 '初期値設定
                            SetOuryokuRowData(drKoType, 0, eZaiGroupKbType, eBuzaiCategoryKbType)
                            drKoType("DivNo") = DivNo
                            pSrcDt.Rows.Add(drKoType)
                        End If
                        drKoType(String.Format("{0}_{1}", EnumStringAttribute.GetValue(m_eOuryokuK, 0), Section)) = dblLMx     '要素値(Section)
                    End If

                    ' From here the same section is processed for the AV load type, with dblTao
                    ' and the previous dblTa as the reaction pair and Pt_V as the unit load.
                    m_eOuryokuK = EnumOuryokuKType.IsAV

                    'Ｐｖ計算ループ(Ａｖ内力計算)
                    Select Case intKukansu
                        ' With a single section, or on the last section, the AV ratio is the
                        ' remaining length Lt - Bu/2 over the panel height H; for example, Lt 5.0,
                        ' Bu 1.0 and H 2.25 give 2.0.
                        Case 1
                            dblTao = dblPt_V * ((dbLt_M - dblBu_M / 2) / dblH_M)

                        Case Else
                            If bolIsarranged Then
                                dblTao = dblPt_V * ((dbLt_M - dblBu_M / 2) / dblH_M)
                            Else
                                ' On other sections the height grows by tan(θ1) beyond the Aw1
                                ' part, giving MD / (Ah + (MD - Aw1) tan θ1).
                                dblTao = dblPt_V * (dblMD / (dblAh_M + (dblMD - dblAw_M1) * Math.Tan(CDbl(pSita(1)))))
                            End If
                    End Select


                    eZaiGroupKbType = EnumZaiGroupKbType.IsShuZai
                    eBuzaiCategoryKbType = EnumBuzaiCategoryKbType.IsShuZai
                    dblLMx = CalcTaniOuryoku_K_Type3_KeisuCore(DivNo, Section, eZaiGroupKbType, m_eOuryokuK, dblTao, dblTa, pSita, dblPt_V, EnumCremonaKaisekiType.IsDoubleKaiseki, intShiji)

                    drKoType = GetDivNoInZaiGroup(DivNo, eZaiGroupKbType, pSrcDt)
                    If drKoType Is Nothing Then
                        drKoType = pSrcDt.NewRow
                        Share.ShareMethods.DataRowDefaultValue(drKoType)                 '初期値設定
                        SetOuryokuRowData(drKoType, DivNo, eZaiGroupKbType, eBuzaiCategoryKbType)
                        pSrcDt.Rows.Add(drKoType)
                    End If
                    drKoType(String.Format("{0}_{1}", EnumStringAttribute.GetValue(m_eOuryokuK, 0), Section)) = dblLMx   '要素値(Section)

                    ' Section 1 gets no TuriZai write; for Section 1 KeisuCore would return 0
                    ' anyway.
                    If Section <> 1 Then
                        eZaiGroupKbType = EnumZaiGroupKbType.IsTuriZai
                        eBuzaiCategoryKbType = EnumBuzaiCategoryKbType.IsTuriZai
                        dblLMx = CalcTaniOuryoku_K_Type3_KeisuCore(DivNo, Section, eZaiGroupKbType, m_eOuryokuK, dblTao, dblTa, pSita, dblPt_V, EnumCremonaKaisekiType.IsDoubleKaiseki, intShiji)

                        drKoType = GetDivNoInZaiGroup(DivNo, eZaiGroupKbType, pSrcDt)
                        If drKoType Is Nothing Then
                            drKoType = pSrcDt.NewRow
                            Share.ShareMethods.DataRowDefaultValue(drKoType)                 '初期値設定
                            SetOuryokuRowData(drKoType, DivNo, eZaiGroupKbType, eBuzaiCategoryKbType)
                            pSrcDt.Rows.Add(drKoType)
                        End If
                        drKoType(String.Format("{0}_{1}", EnumStringAttribute.GetValue(m_eOuryokuK, 0), Section)) = dblLMx   '要素値(Section)
                    End If

                    eZaiGroupKbType = EnumZaiGroupKbType.IsSokumenShaZai
                    eBuzaiCategoryKbType = EnumBuzaiCategoryKbType.IsSokumenZai
                    dblLMx = CalcTaniOuryoku_K_Type3_KeisuCore(DivNo, Section, eZaiGroupKbType, m_eOuryokuK, dblTao, dblTa, pSita, dblPt_V, EnumCremonaKaisekiType.IsDoubleKaiseki, intShiji)

                    drKoType = GetDivNoInZaiGroup(DivNo, eZaiGroupKbType, pSrcDt)
                    If drKoType Is Nothing Then
                        drKoType = pSrcDt.NewRow
                        Share.ShareMethods.DataRowDefaultValue(drKoType)                 '初期値設定
                        SetOuryokuRowData(drKoType, DivNo, eZaiGroupKbType, eBuzaiCategoryKbType)
                        pSrcDt.Rows.Add(drKoType)
                    End If
                    drKoType(String.Format("{0}_{1}", EnumStringAttribute.GetValue(m_eOuryokuK, 0), Section)) = dblLMx     '要素値(Section)

                    ' The SokumenTateZai value goes one column to the right (Section + 1). It is
                    ' therefore skipped on the last section, whose next column would exceed
                    ' intKukansu.
                    If Not bolIsarranged Then
                        eZaiGroupKbType = EnumZaiGroupKbType.IsSokumenTateZai
                        eBuzaiCategoryKbType = EnumBuzaiCategoryKbType.IsSokumenZai
                        dblLMx = CalcTaniOuryoku_K_Type3_KeisuCore(DivNo, Section, eZaiGroupKbType, m_eOuryokuK, dblTao, dblTa, pSita, dblPt_V, EnumCremonaKaisekiType.IsDoubleKaiseki, intShiji)

                        drKoType = GetDivNoInZaiGroup(DivNo, eZaiGroupKbType, pSrcDt)
                        If drKoType Is Nothing Then
                            drKoType = pSrcDt.NewRow
                            Share.ShareMethods.DataRowDefaultValue(drKoType)                 '初期値設定
                            SetOuryokuRowData(drKoType, DivNo, eZaiGroupKbType, eBuzaiCategoryKbType)
                            pSrcDt.Rows.Add(drKoType)
                        End If

                        drKoType(String.Format("{0}_{1}", EnumStringAttribute.GetValue(m_eOuryokuK, 0), Section + 1)) = dblLMx     '要素値(Section)
                    End If
                    ' For AH the reaction passed is 0, and KeisuCore uses only pKajuK (Pt_R = 1)
                    ' for ShuZai. Every section therefore gets 1/cos(θ2).
                    m_eOuryokuK = EnumOuryokuKType.IsAH

                    'ＡＨ内力計算
                    eZaiGroupKbType = EnumZaiGroupKbType.IsShuZai
                    eBuzaiCategoryKbType = EnumBuzaiCategoryKbType.IsShuZai
                    dblLMx = CalcTaniOuryoku_K_Type3_KeisuCore(DivNo, Section, eZaiGroupKbType, m_eOuryokuK, 0, dblTa, pSita, dblPt_R, EnumCremonaKaisekiType.IsDoubleKaiseki, intShiji)

                    drKoType = GetDivNoInZaiGroup(DivNo, eZaiGroupKbType, pSrcDt)
                    If drKoType Is Nothing Then
                        drKoType = pSrcDt.NewRow
                        Share.ShareMethods.DataRowDefaultValue(drKoType)                 '初期値設定
                        SetOuryokuRowData(drKoType, DivNo, eZaiGroupKbType, eBuzaiCategoryKbType)
                        pSrcDt.Rows.Add(drKoType)
                    End If

                    drKoType(String.Format("{0}_{1}", EnumStringAttribute.GetValue(m_eOuryokuK, 0), Section)) = dblLMx     '要素値(Section)

                ' For branch 2 and up the loaded length is dblDiv_LMx + dblPo, measured from this
                ' branch's start. For example, sections 2, 3 and 4 with DivLength_L 1.0, 1.5 and
                ' 2.0 give 1.0, 2.5 and 4.5; the analysis type follows eTaniCremo.
                Case Is >= 2
                    'PH計算ループ(Ａｐ内力計算)
                    m_eOuryokuK = EnumOuryokuKType.IsAP

                    ' On the last section the AP ratio divides by the lower width Bd instead of
                    ' the widened width.
                    If bolIsarranged Then
                        'ＯＮの時
                        dblTo = dblRt_R * ((dblDiv_LMx + dblPo) / dblBd_M)

                    Else
                        Select Case Section
                            Case Is <= intShiji
                                dblTo = dblRt_R * ((dblDiv_LMx + dblPo) / dblAw_M)

                            Case Else
                                ' This is the same widening rule as for branch 1, but the
                                ' numerator is the length from the branch start rather than dblMD.
                                dblTo = dblRt_R * ((dblDiv_LMx + dblPo) / (dblAw_M + 2 * ((dblMD - dblAw_M1 * intShiji) * Math.Tan(CDbl(pSita(2))))))

                        End Select
                    End If

                    eZaiGroupKbType = EnumZaiGroupKbType.IsShuZai
                    eBuzaiCategoryKbType = EnumBuzaiCategoryKbType.IsShuZai
                    dblLMx = CalcTaniOuryoku_K_Type3_KeisuCore(DivNo, Section, eZaiGroupKbType, m_eOuryokuK, dblTo, dblToPrev, pSita, dblRt_R, eTaniCremo, intShiji)

                    drKoType = GetDivNoInZaiGroup(DivNo, eZaiGroupKbType, pSrcDt)
                    If drKoType Is Nothing Then
                        drKoType = pSrcDt.NewRow
                        Share.ShareMethods.DataRowDefaultValue(drKoType)                 '初期値設定
                        SetOuryokuRowData(drKoType, DivNo, eZaiGroupKbType, eBuzaiCategoryKbType)
                        pSrcDt.Rows.Add(drKoType)
                    End If
                    drKoType(String.Format("{0}_{1}", EnumStringAttribute.GetValue(m_eOuryokuK, 0), Section)) = dblLMx     '要素値(Section)


                    eZaiGroupKbType = EnumZaiGroupKbType.IsHeimenShaZai
                    eBuzaiCategoryKbType = EnumBuzaiCategoryKbType.IsHeimenZai
                    dblLMx = CalcTaniOuryoku_K_Type3_KeisuCore(DivNo, Section, eZaiGroupKbType, m_eOuryokuK, dblTo, dblToPrev, pSita, dblRt_R, eTaniCremo, intShiji)

                    drKoType = GetDivNoInZaiGroup(DivNo, eZaiGroupKbType, pSrcDt)
                    If drKoType Is Nothing Then
                        drKoType = pSrcDt.NewRow
                        Share.ShareMethods.DataRowDefaultValue(drKoType)                 '初期値設定
                        SetOuryokuRowData(drKoType, DivNo, eZaiGroupKbType, eBuzaiCategoryKbType)
                        pSrcDt.Rows.Add(drKoType)
                    End If
                    drKoType(String.Format("{0}_{1}", EnumStringAttribute.GetValue(m_eOuryokuK, 0), Section)) = dblLMx     '要素値(Section)


                    ' The horizontal-member row is written only on the branch's own first section,
                    ' and only when a horizontal member exists. It is looked up with the
                    ' four-argument GetDivNoInZaiGroup and created with the HeimenZai category
                    ' left over from the HeimenShaZai step above.
                    If DivNo = Section _
                      AndAlso (m_eKouzoukei = EnumKSuiheiType.IsSuiheiExists) Then
                        '枝のローがあった時、T修正を求める

                        drKoType = GetDivNoInZaiGroup(DivNo, DivNo, EnumZaiGroupKbType.IsHeimenSuiheiZai, pSrcDt)
                        dblLMx = dblRt_R

                        If drKoType Is Nothing Then
                            drKoType = pSrcDt.NewRow
                            Share.ShareMethods.DataRowDefaultValue(drKoType)                 '初期値設定
                            SetOuryokuRowData(drKoType, DivNo, EnumZaiGroupKbType.IsHeimenSuiheiZai, eBuzaiCategoryKbType)
                            pSrcDt.Rows.Add(drKoType)
                        End If
                        drKoType(String.Format("{0}_{1}", EnumStringAttribute.GetValue(m_eOuryokuK, 0), DivNo)) = dblLMx     '要素値(DivNo)
                    End If




                    m_eOuryokuK = EnumOuryokuKType.IsAV
                    If bolIsarranged Then
                        ' On the last section dblLhd replaces the section length, and the height
                        ' is the panel height H.
                        dblTao = dblPt_V * ((dblLhd + dblPo) / dblH_M)

                    Else
                        dblTao = dblPt_V * ((dblDiv_LMx + dblPo) / (dblAh_M + (dblMD - dblAw_M1) * Math.Tan(CDbl(pSita(1)))))

                    End If


                    eZaiGroupKbType = EnumZaiGroupKbType.IsShuZai
                    eBuzaiCategoryKbType = EnumBuzaiCategoryKbType.IsShuZai
                    dblLMx = CalcTaniOuryoku_K_Type3_KeisuCore(DivNo, Section, eZaiGroupKbType, m_eOuryokuK, dblTao, dblTa, pSita, dblPt_V, eTaniCremo, intShiji)

                    drKoType = GetDivNoInZaiGroup(DivNo, eZaiGroupKbType, pSrcDt)
                    If drKoType Is Nothing Then
                        drKoType = pSrcDt.NewRow
                        Share.ShareMethods.DataRowDefaultValue(drKoType)                 '初期値設定
                        SetOuryokuRowData(drKoType, DivNo, eZaiGroupKbType, eBuzaiCategoryKbType)
                        pSrcDt.Rows.Add(drKoType)
                    End If
                    drKoType(String.Format("{0}_{1}", EnumStringAttribute.GetValue(m_eOuryokuK, 0), Section)) = dblLMx     '要素値(Section)


                    ' TuriZai is written on every section here, because Section is always at least
                    ' 2 when DivNo is 2 or more.
                    eZaiGroupKbType = EnumZaiGroupKbType.IsTuriZai
                    eBuzaiCategoryKbType = EnumBuzaiCategoryKbType.IsTuriZai
                    dblLMx = CalcTaniOuryoku_K_Type3_KeisuCore(DivNo, Section, eZaiGroupKbType, m_eOuryokuK, dblTao, dblTa, pSita, dblPt_V, eTaniCremo, intShiji)


                    drKoType = GetDivNoInZaiGroup(DivNo, eZaiGroupKbType, pSrcDt)
                    If drKoType Is Nothing Then
                        drKoType = pSrcDt.NewRow
                        Share.ShareMethods.DataRowDefaultValue(drKoType)                 '初期値設定
                        SetOuryokuRowData(drKoType, DivNo, eZaiGroupKbType, eBuzaiCategoryKbType)
                        pSrcDt.Rows.Add(drKoType)
                    End If
                    drKoType(String.Format("{0}_{1}", EnumStringAttribute.GetValue(m_eOuryokuK, 0), Section)) = dblLMx

                    eZaiGroupKbType = EnumZaiGroupKbType.IsSokumenShaZai
                    eBuzaiCategoryKbType = EnumBuzaiCategoryKbType.IsSokumenZai
                    dblLMx = CalcTaniOuryoku_K_Type3_KeisuCore(DivNo, Section, eZaiGroupKbType, m_eOuryokuK, dblTao, dblTa, pSita, dblPt_V, eTaniCremo, intShiji)

                    drKoType = GetDivNoInZaiGroup(DivNo, eZaiGroupKbType, pSrcDt)
                    If drKoType Is Nothing Then
                        drKoType = pSrcDt.NewRow
                        Share.ShareMethods.DataRowDefaultValue(drKoType)                 '初期値設定
                        SetOuryokuRowData(drKoType, DivNo, eZaiGroupKbType, eBuzaiCategoryKbType)
                        pSrcDt.Rows.Add(drKoType)
                    End If
                    drKoType(String.Format("{0}_{1}", EnumStringAttribute.GetValue(m_eOuryokuK, 0), Section)) = dblLMx     '要素値(Section)

                    ' This follows the same rule as for branch 1: the value lands in column
                    ' Section + 1, so the last section is skipped.
                    If Not bolIsarranged Then
                        eZaiGroupKbType = EnumZaiGroupKbType.IsSokumenTateZai
                        eBuzaiCategoryKbType = EnumBuzaiCategoryKbType.IsSokumenZai
                        dblLMx = CalcTaniOuryoku_K_Type3_KeisuCore(DivNo, Section, eZaiGroupKbType, m_eOuryokuK, dblTao, dblTa, pSita, dblPt_V, eTaniCremo, intShiji)

                        drKoType = GetDivNoInZaiGroup(DivNo, eZaiGroupKbType, pSrcDt)
                        If drKoType Is Nothing Then
                            drKoType = pSrcDt.NewRow
                            Share.ShareMethods.DataRowDefaultValue(drKoType)                 '初期値設定
                            SetOuryokuRowData(drKoType, DivNo, eZaiGroupKbType, eBuzaiCategoryKbType)
                            pSrcDt.Rows.Add(drKoType)
                        End If
                        drKoType(String.Format("{0}_{1}", EnumStringAttribute.GetValue(m_eOuryokuK, 0), Section + 1)) = dblLMx     '要素値(Section)

                    End If

                    m_eOuryokuK = EnumOuryokuKType.IsAH
                    'ＡＨ内力計算
                    eZaiGroupKbType = EnumZaiGroupKbType.IsShuZai
                    eBuzaiCategoryKbType = EnumBuzaiCategoryKbType.IsShuZai
                    ' AH again depends only on pKajuK, so each section gets 1/cos(θ2) under this
                    ' branch's row.
                    dblLMx = CalcTaniOuryoku_K_Type3_KeisuCore(DivNo, Section, eZaiGroupKbType, m_eOuryokuK, 0, dblTa, pSita, dblPt_R, eTaniCremo, intShiji)

                    drKoType = GetDivNoInZaiGroup(DivNo, eZaiGroupKbType, pSrcDt)
                    If drKoType Is Nothing Then
                        drKoType = pSrcDt.NewRow
                        Share.ShareMethods.DataRowDefaultValue(drKoType)                 '初期値設定
                        SetOuryokuRowData(drKoType, DivNo, eZaiGroupKbType, eBuzaiCategoryKbType)
                        pSrcDt.Rows.Add(drKoType)
                    End If
                    drKoType(String.Format("{0}_{1}", EnumStringAttribute.GetValue(m_eOuryokuK, 0), Section)) = dblLMx     '要素値(Section)
            End Select
            '内力計算③
            If Section > 1 Then
                dblPo += dblDiv_LMx
            End If

            ' These are saved after all writes, so the next section receives this section's ratios
            ' as its pPoolHanryokuR.
            dblToPrev = dblTo                '不明反力Ｔｏ保存
            dblTa = dblTao                   '不明反力Ｔａ保存
        Next

    End Sub

    ''' <summary>
    ''' 内力計算[不丌式]
    ''' </summary>
    ''' <param name="pDivNo">枝№</param>
    ''' <param name="pSection">区間を表す数字</param>
    ''' <param name="pBuzaiGroup">部材を表すGroup種類</param>
    ''' <param name="pOuryokuKType">荷重の種類[Ap :横バンド分の力　Av:拘束せん断力]</param>
    ''' <param name="pHanryokuR">反力パラメータpamaHanryokuR　荷重作用長さの該当枝を載せた場合のせん断力</param>
    ''' <param name="pPoolHanryokuR">反力パラメータpamaPoolHanryokuR　荷重作用長さのプールする枝までの長さを横バンドに作用させた場合のせん断力</param>
    ''' <param name="pSita">上下の角度パラメータpamaSita(θ)</param>
    ''' <param name="pKajuK">荷重による単位内力パラメータpamaKajuK</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CalcTaniOuryoku_K_Type2_KeisuCore(ByVal pDivNo As Integer, ByVal pSection As Integer, ByVal pBuzaiGroup As EnumZaiGroupKbType, ByVal pOuryokuKType As EnumOuryokuKType, _
                                                         ByVal pHanryokuR As Decimal, ByVal pPoolHanryokuR As Decimal, _
                                                         ByVal pSita As SortedList(Of Integer, Decimal), ByVal pKajuK As Decimal, ByVal pCreamonaType As EnumCremonaKaisekiType) As Decimal
        ' Computes in Double and returns CDec; any load type or group without a formula returns 0.
        ' Unlike the Type3 core it has no support sections: single-analysis AP ShuZai uses
        ' pHanryokuR alone, AV TuriZai takes pHanryokuR for branch 1, and SokumenTateZai subtracts
        ' from the constant 1.
        Dim dblLMx As Double = 0

        ' The key template is filled with the section number followed by the group's integer value
        ' and parsed with CInt; section 3 with a group value of 5 would read pSita(35). pSita must
        ' hold that key, or the SortedList lookup throws KeyNotFoundException.
        Dim strBuzaiKbKey As String = "{0}{1}"
        Select Case pOuryokuKType
            Case EnumOuryokuKType.IsAP

                Select Case pBuzaiGroup
                    Case EnumZaiGroupKbType.IsShuZai
                        ' Double analysis averages the current and previous reactions, while
                        ' single analysis uses the current one alone, both divided by cos θ2. For
                        ' example, R 0.8, Pool 0.5 and θ2 = 0 give 0.65 for double and 0.8 for
                        ' single.
                        dblLMx = CDbl(((pHanryokuR + pPoolHanryokuR) / 2)) / Math.Cos(CDbl(pSita(2)))
                        If pCreamonaType = EnumCremonaKaisekiType.IsSingleKaiseki Then
                            dblLMx = CDbl(pHanryokuR) / Math.Cos(CDbl(pSita(2)))
                        End If
                    Case EnumZaiGroupKbType.IsHeimenShaZai
                        strBuzaiKbKey = String.Format(strBuzaiKbKey, pSection, CInt(pBuzaiGroup))
                        ' Double analysis takes half the difference R - Pool over the cosine of
                        ' the section's own angle; single analysis takes the full difference.
                        dblLMx = CDbl(((pHanryokuR - pPoolHanryokuR) / 2)) / Math.Cos(CDbl(pSita(CInt(strBuzaiKbKey))))

                        If pCreamonaType = EnumCremonaKaisekiType.IsSingleKaiseki Then
                            dblLMx = CDbl((pHanryokuR - pPoolHanryokuR)) / Math.Cos(CDbl(pSita(CInt(strBuzaiKbKey))))
                        End If
                    ' These groups have no AP formula and return 0.
                    Case EnumZaiGroupKbType.IsTuriZai, EnumZaiGroupKbType.IsHeimenSuiheiZai _
                        , EnumZaiGroupKbType.IsSokumenTateZai, EnumZaiGroupKbType.IsTuriHeimenShaZai
                End Select


            Case EnumOuryokuKType.IsAV
                Select Case pBuzaiGroup
                    Case EnumZaiGroupKbType.IsShuZai
                        dblLMx = CDbl(pHanryokuR) / Math.Cos(CDbl(pSita(2)))
                    Case EnumZaiGroupKbType.IsTuriZai
                        Select Case True
                            ' Select Case True takes the first true case. Branch 1 uses the
                            ' current reaction on every section, and other branches at Section 2
                            ' or more use the pool reaction. Anything else breaks into an attached
                            ' debugger and returns 0.
                            Case pDivNo = 1

                                dblLMx = CDbl(pHanryokuR) / Math.Cos(CDbl(pSita(1))) / Math.Cos(CDbl(pSita(3)))
                            Case pSection >= 2

                                dblLMx = CDbl(pPoolHanryokuR) / Math.Cos(CDbl(pSita(1))) / Math.Cos(CDbl(pSita(3)))
                            Case Else
                                Debugger.Break()
                        End Select

                    Case EnumZaiGroupKbType.IsSokumenShaZai
                        strBuzaiKbKey = String.Format(strBuzaiKbKey, pSection, CInt(pBuzaiGroup))
                        dblLMx = CDbl((pHanryokuR - pPoolHanryokuR)) / Math.Cos(CDbl(pSita(CInt(strBuzaiKbKey))))
                    Case EnumZaiGroupKbType.IsSokumenTateZai
                        ' For example, R 2.0 and tan θ1 0.1 give 0.8.
                        dblLMx = 1 - CDbl(pHanryokuR) * Math.Tan(CDbl(pSita(1)))
                    Case EnumZaiGroupKbType.IsHeimenSuiheiZai, EnumZaiGroupKbType.IsTuriHeimenShaZai, EnumZaiGroupKbType.IsHeimenShaZai
                End Select


            Case EnumOuryokuKType.IsAH
                Select Case pBuzaiGroup
                    Case EnumZaiGroupKbType.IsShuZai
                        ' Only ShuZai has an AH formula: the unit load over cos θ2.
                        dblLMx = CDbl(pKajuK) / Math.Cos(CDbl(pSita(2)))
                End Select

        End Select

        Return CDec(dblLMx)
    End Function

    ''' <summary>
    ''' 内力計算[不丌式]
    ''' </summary>
    ''' <param name="pDivNo">枝№</param>
    ''' <param name="pSection">区間を表す数字</param>
    ''' <param name="pBuzaiGroup">部材を表すGroup種類</param>
    ''' <param name="pOuryokuKType">荷重の種類[Ap :横バンド分の力　Av:拘束せん断力]</param>
    ''' <param name="pHanryokuR">反力パラメータpamaHanryokuR　荷重作用長さの該当枝を載せた場合のせん断力</param>
    ''' <param name="pPoolHanryokuR">反力パラメータpamaPoolHanryokuR　荷重作用長さのプールする枝までの長さを横バンドに作用させた場合のせん断力</param>
    ''' <param name="pSita">上下の角度パラメータpamaSita(θ)</param>
    ''' <param name="pKajuK">荷重による単位内力パラメータpamaKajuK</param>
    ''' <param name="pintShiji">支持点数による区間数</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CalcTaniOuryoku_K_Type3_KeisuCore(ByVal pDivNo As Integer, ByVal pSection As Integer, ByVal pBuzaiGroup As EnumZaiGroupKbType, ByVal pOuryokuKType As EnumOuryokuKType, _
                                                         ByVal pHanryokuR As Decimal, ByVal pPoolHanryokuR As Decimal, _
                                                         ByVal pSita As SortedList(Of Integer, Decimal), ByVal pKajuK As Decimal, ByVal pCreamonaType As EnumCremonaKaisekiType, _
                                                         ByVal pintShiji As Integer) As Decimal
        ' This has the same skeleton as the Type2 core plus pintShiji. Sections numbered up to
        ' pintShiji take the straight-member formulas, without cosine for ShuZai and with the full
        ' difference for HeimenShaZai. Results are computed in Double, converted with CDec, and
        ' are 0 for any group without a formula.
        Dim dblLMx As Double = 0

        Dim strBuzaiKbKey As String = "{0}{1}"
        Select Case pOuryokuKType
            Case EnumOuryokuKType.IsAP

                Select Case pBuzaiGroup
                    Case EnumZaiGroupKbType.IsShuZai
                        ' In the support sections AP ShuZai is half the current reaction with no
                        ' cosine; for example, R 0.5 gives 0.25. Beyond them, double analysis
                        ' gives (R + Pool)/2 over cos θ2 and single analysis gives (R + Pool) over
                        ' cos θ2.
                        If pSection <= pintShiji Then
                            dblLMx = CDbl((pHanryokuR / 2))
                        Else
                            dblLMx = CDbl(((pHanryokuR + pPoolHanryokuR) / 2)) / Math.Cos(CDbl(pSita(2)))

                            If pCreamonaType = EnumCremonaKaisekiType.IsSingleKaiseki Then
                                dblLMx = CDbl((pHanryokuR + pPoolHanryokuR)) / Math.Cos(CDbl(pSita(2)))
                            End If
                        End If


                    Case EnumZaiGroupKbType.IsHeimenShaZai
                        ' Same key rule as in the Type2 core: section digits followed by the
                        ' group's integer value. The key must exist in pSita, or the lookup
                        ' throws.
                        strBuzaiKbKey = String.Format(strBuzaiKbKey, pSection, CInt(pBuzaiGroup))
                        ' In the support sections the full difference R - Pool is used whatever
                        ' the analysis type. Beyond them double analysis halves it; for example, R
                        ' 1.2 and Pool 0.8 give 0.2 over the cosine.
                        If pSection <= pintShiji Then
                            dblLMx = CDbl((pHanryokuR - pPoolHanryokuR)) / Math.Cos(CDbl(pSita(CInt(strBuzaiKbKey))))
                        Else
                            dblLMx = CDbl(((pHanryokuR - pPoolHanryokuR) / 2)) / Math.Cos(CDbl(pSita(CInt(strBuzaiKbKey))))

                            If pCreamonaType = EnumCremonaKaisekiType.IsSingleKaiseki Then
                                dblLMx = CDbl((pHanryokuR - pPoolHanryokuR)) / Math.Cos(CDbl(pSita(CInt(strBuzaiKbKey))))
                            End If
                        End If
                    ' These groups have no AP formula and return 0.
                    Case EnumZaiGroupKbType.IsTuriZai, EnumZaiGroupKbType.IsHeimenSuiheiZai _
                        , EnumZaiGroupKbType.IsSokumenTateZai, EnumZaiGroupKbType.IsTuriHeimenShaZai
                End Select


            Case EnumOuryokuKType.IsAV
                Select Case pBuzaiGroup
                    Case EnumZaiGroupKbType.IsShuZai
                        ' AV ShuZai is the reaction itself in the support sections, and the
                        ' reaction over cos θ2 beyond them.
                        If pSection <= pintShiji Then
                            dblLMx = CDbl(pHanryokuR)
                        Else
                            dblLMx = CDbl(pHanryokuR) / Math.Cos(CDbl(pSita(2)))
                        End If

                    Case EnumZaiGroupKbType.IsTuriZai
                        ' Section 1 gives 0. Section 2 or more and the Else case share Pool / cos
                        ' θ1 / cos θ3, so the previous section's AV ratio drives the value; for
                        ' example, Pool 0.8 with both angles 0 gives 0.8.
                        Select Case True
                            Case pSection = 1
                                dblLMx = 0
                            Case pSection >= 2
                                ''（横外力によるトラス荷重）
                                dblLMx = CDbl(pPoolHanryokuR) / Math.Cos(CDbl(pSita(1))) / Math.Cos(CDbl(pSita(3)))

                            Case Else
                                dblLMx = CDbl(pPoolHanryokuR) / Math.Cos(CDbl(pSita(1))) / Math.Cos(CDbl(pSita(3)))

                        End Select
                    Case EnumZaiGroupKbType.IsSokumenShaZai
                        strBuzaiKbKey = String.Format(strBuzaiKbKey, pSection, CInt(pBuzaiGroup))
                        ' The difference between the current and previous AV ratios goes over the
                        ' section's own angle. On a branch's first section the caller's pool is 0,
                        ' so the full ratio is used.
                        dblLMx = CDbl((pHanryokuR - pPoolHanryokuR)) / Math.Cos(CDbl(pSita(CInt(strBuzaiKbKey))))

                    Case EnumZaiGroupKbType.IsSokumenTateZai
                        ' pKajuK is Pt_V = 1 from the caller, so for example R 2.0 and tan θ1 0.1
                        ' give 0.8.
                        dblLMx = CDbl(pKajuK) - CDbl(pHanryokuR) * Math.Tan(CDbl(pSita(1)))

                    Case EnumZaiGroupKbType.IsHeimenSuiheiZai, EnumZaiGroupKbType.IsTuriHeimenShaZai, EnumZaiGroupKbType.IsHeimenShaZai

                End Select


            Case EnumOuryokuKType.IsAH
                Select Case pBuzaiGroup
                    Case EnumZaiGroupKbType.IsShuZai
                        ' The AH load only loads the main member: pKajuK over cos θ2.
                        dblLMx = CDbl(pKajuK) / Math.Cos(CDbl(pSita(2)))
                End Select

        End Select

        ' CDec throws OverflowException if the Double is infinite or NaN, for example when a
        ' cosine above is 0.
        Return CDec(dblLMx)
    End Function

#End Region


#End Region

End Class
