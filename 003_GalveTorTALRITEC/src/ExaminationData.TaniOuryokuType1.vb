' Fills a table of unit stress coefficients for a K-type arm panel, one division per call. The
' method reads panel sizes from the base row and division lengths from the division view. Starting
' at the row view's division, it loops to the last division and builds AP, AV and AH ratios. It
' passes each ratio, with the angle list and the previous pass's ratio, to
' CalcTaniOuryoku_K_Type1_KeisuCore. Each result goes into a pSrcDt row that is found or created
' by division number and member group, in a column named from the stress type and the loop index.
Partial Public Class ExaminationData

#Region "計算用"
#Region "単位応力を求める部分"
    ''' <summary>
    ''' Each call writes only columns numbered DivNo or higher (plus i+1 for some groups), and
    ''' pSrcDt is changed in place by adding rows and setting cells. pSita is read by integer key,
    ''' so keys 1 and 2 must exist whenever DivNo is 2 or more.
    ''' </summary>
    Private Sub CalcTaniOuryoku_K_Type1_Keisu(ByVal pRv As DataRowView, ByVal pDrBase As DataRow, ByVal pSita As SortedList(Of Integer, Decimal), ByVal pDivView As DataView, ByVal pSrcDt As DataTable)

        '分割数
        Dim DivCount As Integer = CInt(pDrBase("DivCount"))

        Dim L1_1st As Decimal '第1スパン長
        Dim L2 As Decimal '第2スパン長(吊材間の長さ:斜め)
        Dim H As Decimal '単柱材の長さ
        Dim L As Decimal 'アーム長
        Dim Bu As Decimal '上弦材幅
        Dim Bd As Decimal '下弦材幅
        Dim Lp As Decimal
        L1_1st = AppBiz.GetDivLength_L(pDivView, DivCount - 1, True)
        L2 = AppBiz.GetDivLength_L(pDivView, DivCount, False)
        H = CDec(pDrBase("PanelHeight_H"))
        L = CDec(pDrBase("ArmLength_L"))
        Bu = CDec(pDrBase("PanelWidth_Bu"))
        Bd = CDec(pDrBase("PanelWidth_Bd"))
        ' Lp is the arm length less half the upper width and the first span; e.g. L=1500, Bu=200,
        ' L1_1st=400 gives 1500-100-400=1000. It replaces the division length in the last pass's
        ' AV ratio.
        Lp = L - (Bu / 2) - L1_1st
        Dim flgSokumenZai As Boolean = False '確認用の側面材管理フラグ
        ' DivNo is 1-based: it selects row DivNo-1 of pDivView and is the first value of the loop
        ' index.
        Dim OCnt As Integer = CInt(pRv("DivNo")) '処理している分割行を取得

        ' With zero arm length nothing is written, so any existing rows in pSrcDt for this
        ' division keep what they held.
        If L = 0 Then
            Exit Sub
        End If

        Dim flgL0 As Boolean = False

        Dim zType As AppBiz.EnumKType = CType(pDrBase("KType"), AppBiz.EnumKType)
        Dim zKSType As AppBiz.EnumKSuiheiType = CType(pDrBase("KSuiheiType"), AppBiz.EnumKSuiheiType)
        Dim cremonaType As AppBiz.EnumCremonaKaisekiType = AppBiz.EnumCremonaKaisekiType.IsSingleKaiseki
        Dim ZaiGroup As AppBiz.EnumZaiGroupKbType = AppBiz.EnumZaiGroupKbType.IsNone
        Dim BuzaiKb As AppBiz.EnumBuzaiCategoryKbType = AppBiz.EnumBuzaiCategoryKbType.IsNone

        Dim oRyokuType As AppBiz.EnumOuryokuKType = AppBiz.EnumOuryokuKType.IsNone

        Dim OuryokuTaniName As String = String.Empty '個数を合算した場合の名称

        ' kei, theta and Wa stay 1.0 throughout, so each ratio below is its bare geometric
        ' quotient and the factor handed to the core method is 1.
        Dim kei As Decimal = 1.0
        Dim theta As Decimal = 1.0
        Dim Wa As Decimal = 1.0

        Dim P_AP As Decimal = CDec(0.0)
        Dim P_AV As Decimal = CDec(0.0)
        Dim TaniOuryoku As Decimal = CDec(0.0)
        Dim zDrTemp As DataRow = Nothing

        ' Running total of division lengths, added to divLen so that later columns use a longer
        ' numerator.
        Dim dblSubSokumen As Decimal = 0.0  'Y作用位置の判定用の寸法(側面材とその前の分割の寸法を一時保持しておく)

        ' Ratios from the previous pass, given to the core method as its previous-value argument;
        ' they are 0 until the first accumulating pass ends.
        Dim zPrePv_P_AP As Decimal = CDec(0.0)
        Dim zPrePv_P_AV As Decimal = CDec(0.0)

        ' Single analysis for single Warren and suspension V, and for double Warren without a
        ' horizontal member; every other combination is double. The Case 1 branch ignores this and
        ' always passes single.
        Select Case True
            Case zType = AppBiz.EnumKType.IsSingleWarlen, zType = AppBiz.EnumKType.IsSuspenV
                cremonaType = AppBiz.EnumCremonaKaisekiType.IsSingleKaiseki
            Case zType = AppBiz.EnumKType.IsDoubleWarlen AndAlso zKSType = AppBiz.EnumKSuiheiType.IsSuiheiNotExists
                cremonaType = AppBiz.EnumCremonaKaisekiType.IsSingleKaiseki
            Case Else
                cremonaType = AppBiz.EnumCremonaKaisekiType.IsDoubleKaiseki
        End Select

        ' OCnt stays fixed inside the loop, so the same Select branch runs on every pass and only
        ' the target column i moves.
        For i As Integer = OCnt To DivCount
            '対象部分をひとつ取得
            Dim divRv As DataRowView = pDivView(OCnt - 1)
            Dim divLen As Decimal = CDec(divRv("DivLength_L")) '分割幅
            Dim divLenPre As Decimal = AppBiz.GetDivLength_L(pDivView, i, True) '前回の分割幅
            ' Because this holds the negation, the later block guarded by Not flgSokumenZai runs
            ' when SokumenZaiFlg is True.
            flgSokumenZai = Not (CBool(divRv("SokumenZaiFlg")))

            ' Since i stops at DivCount, flgL0 is True only on the final pass.
            If DivCount = i Then
                flgL0 = True
            End If

            Select Case OCnt
                Case 1
                    '計算方法一箇所決定
                    '最初の割合を求める -> 計算

                    '------------------------------------------------------------------
                    'その際に吊材に対する係数も求めておく
                    '1段目吊材
                    oRyokuType = AppBiz.EnumOuryokuKType.IsAP
                    ' First division: arm length less half the lower width, over that width; e.g.
                    ' L=1500, Bd=200 gives 1400/200 = 7. It does not depend on i, so every column
                    ' gets the same ratio and only the core method's use of i changes the result.
                    P_AP = kei * ((L - (Bd / 2)) / Bd)
                    ZaiGroup = AppBiz.EnumZaiGroupKbType.IsShuZai
                    BuzaiKb = AppBiz.EnumBuzaiCategoryKbType.IsShuZai
                    TaniOuryoku = CalcTaniOuryoku_K_Type1_KeisuCore(OCnt, i, ZaiGroup, oRyokuType, P_AP, zPrePv_P_AP, pSita, kei, AppBiz.EnumCremonaKaisekiType.IsSingleKaiseki)

                    ' Find-or-create: when no row is returned, a new one gets default values, is
                    ' tagged with division, group and category, then added. The same pattern
                    ' repeats for every group below.
                    zDrTemp = GetDivNoInZaiGroup(OCnt, ZaiGroup, pSrcDt)

                    If zDrTemp Is Nothing Then
                        zDrTemp = pSrcDt.NewRow
                        Share.ShareMethods.DataRowDefaultValue(zDrTemp)
                        SetOuryokuRowData(zDrTemp, OCnt, ZaiGroup, BuzaiKb)
                        pSrcDt.Rows.Add(zDrTemp)
                    End If
                    ' The column name is the stress type's first string attribute joined to the
                    ' loop index, e.g. attribute text X with i=3 gives X_3.
                    zDrTemp(GalveTor.GsAttribute.EnumStringAttribute.GetValue(oRyokuType, 0) & "_" & CStr(i)) = TaniOuryoku


                    '------------------------------------------------------------------
                    '1段目立材
                    oRyokuType = AppBiz.EnumOuryokuKType.IsAV
                    ' Arm length less half the upper width, over the post height; e.g. L=1500,
                    ' Bu=200, H=650 gives 1400/650 ≈ 2.15.
                    P_AV = Wa * ((L - (Bu / 2)) / H)
                    ZaiGroup = AppBiz.EnumZaiGroupKbType.IsShuZai
                    BuzaiKb = AppBiz.EnumBuzaiCategoryKbType.IsShuZai
                    TaniOuryoku = CalcTaniOuryoku_K_Type1_KeisuCore(OCnt, i, ZaiGroup, oRyokuType, P_AV, zPrePv_P_AV, pSita, Wa, AppBiz.EnumCremonaKaisekiType.IsSingleKaiseki)


                    zDrTemp = GetDivNoInZaiGroup(OCnt, ZaiGroup, pSrcDt)

                    If zDrTemp Is Nothing Then
                        zDrTemp = pSrcDt.NewRow
                        Share.ShareMethods.DataRowDefaultValue(zDrTemp)
                        SetOuryokuRowData(zDrTemp, OCnt, ZaiGroup, BuzaiKb)
                        pSrcDt.Rows.Add(zDrTemp)
                    End If
                    zDrTemp(GalveTor.GsAttribute.EnumStringAttribute.GetValue(oRyokuType, 0) & "_" & CStr(i)) = TaniOuryoku


                    ' The same AV ratio is recorded again under the suspension member group; the
                    ' stress type is still AV.
                    ZaiGroup = AppBiz.EnumZaiGroupKbType.IsTuriZai
                    BuzaiKb = AppBiz.EnumBuzaiCategoryKbType.IsTuriZai
                    TaniOuryoku = CalcTaniOuryoku_K_Type1_KeisuCore(OCnt, i, ZaiGroup, oRyokuType, P_AV, zPrePv_P_AV, pSita, Wa, AppBiz.EnumCremonaKaisekiType.IsSingleKaiseki)

                    zDrTemp = GetDivNoInZaiGroup(OCnt, ZaiGroup, pSrcDt)

                    If zDrTemp Is Nothing Then
                        zDrTemp = pSrcDt.NewRow
                        Share.ShareMethods.DataRowDefaultValue(zDrTemp)
                        SetOuryokuRowData(zDrTemp, OCnt, ZaiGroup, BuzaiKb)
                        pSrcDt.Rows.Add(zDrTemp)
                    End If
                    zDrTemp(GalveTor.GsAttribute.EnumStringAttribute.GetValue(oRyokuType, 0) & "_" & CStr(i)) = TaniOuryoku
                    '------------------------------------------------------------------
                    '1段目下弦材 ⇒ AH
                    oRyokuType = AppBiz.EnumOuryokuKType.IsAH
                    ZaiGroup = AppBiz.EnumZaiGroupKbType.IsShuZai
                    BuzaiKb = AppBiz.EnumBuzaiCategoryKbType.IsShuZai
                    ' AH passes 0.0 as its own ratio and the AV value as the previous one, so any
                    ' nonzero result comes from the core method.
                    TaniOuryoku = CalcTaniOuryoku_K_Type1_KeisuCore(OCnt, i, ZaiGroup, oRyokuType, 0.0, zPrePv_P_AV, pSita, theta, AppBiz.EnumCremonaKaisekiType.IsSingleKaiseki)

                    zDrTemp = GetDivNoInZaiGroup(OCnt, ZaiGroup, pSrcDt)

                    If zDrTemp Is Nothing Then
                        zDrTemp = pSrcDt.NewRow
                        Share.ShareMethods.DataRowDefaultValue(zDrTemp)
                        SetOuryokuRowData(zDrTemp, OCnt, ZaiGroup, BuzaiKb)
                        pSrcDt.Rows.Add(zDrTemp)
                    End If

                    zDrTemp(GalveTor.GsAttribute.EnumStringAttribute.GetValue(oRyokuType, 0) & "_" & CStr(i)) = TaniOuryoku


                Case Is >= 2
                    '計算方法一箇所決定
                    ''方法① =A3/A1
                    ''方法② =(L.ksub/A1)+B3
                    ''最初の割合を求める -> 計算
                    oRyokuType = AppBiz.EnumOuryokuKType.IsAP
                    ' The last pass divides by the lower width; other passes divide by twice the
                    ' previous width times the tangent of angle 2. E.g. divLen 500, sum 0,
                    ' divLenPre 400, tan 0.5 gives 500/400 = 1.25. The tangent is a Double, so a
                    ' zero denominator gives infinity, and converting that to Decimal throws.
                    If flgL0 Then
                        '-- 2013.08.26 K型側面材の座標計算部修正-----
                        P_AP = kei * ((divLen + dblSubSokumen) / Bd)
                        '------------------------------------------
                    Else
                        '-- 2013.08.26 K型側面材の座標計算部修正-----
                        P_AP = kei * ((divLen + dblSubSokumen) / (2 * (divLenPre * Math.Tan(CType(pSita.Item(2), Double)))))
                        '------------------------------------------
                    End If

                    ZaiGroup = AppBiz.EnumZaiGroupKbType.IsShuZai
                    BuzaiKb = AppBiz.EnumBuzaiCategoryKbType.IsShuZai

                    '副斜材にもセットする

                    If flgL0 AndAlso zType = AppBiz.EnumKType.IsSuspenV Then
                        'K型サスペンションＶ型
                        TaniOuryoku = CalcTaniOuryoku_K_Type1_KeisuCore(OCnt, i, ZaiGroup, oRyokuType, zPrePv_P_AP, zPrePv_P_AP, pSita, kei, AppBiz.EnumCremonaKaisekiType.IsSingleKaiseki)
                    Else
                        ' Normal case: the fresh AP ratio with the analysis type chosen above. For
                        ' suspension V on the last pass, the previous pass's ratio fills both
                        ' value slots with single analysis.
                        TaniOuryoku = CalcTaniOuryoku_K_Type1_KeisuCore(OCnt, i, ZaiGroup, oRyokuType, P_AP, zPrePv_P_AP, pSita, kei, cremonaType)
                    End If

                    zDrTemp = GetDivNoInZaiGroup(OCnt, ZaiGroup, pSrcDt)

                    If zDrTemp Is Nothing Then
                        zDrTemp = pSrcDt.NewRow
                        Share.ShareMethods.DataRowDefaultValue(zDrTemp)
                        SetOuryokuRowData(zDrTemp, OCnt, ZaiGroup, BuzaiKb)
                        pSrcDt.Rows.Add(zDrTemp)
                    End If

                    zDrTemp(GalveTor.GsAttribute.EnumStringAttribute.GetValue(oRyokuType, 0) & "_" & CStr(i)) = TaniOuryoku

                    '副
                    ZaiGroup = AppBiz.EnumZaiGroupKbType.IsHeimenShaZai
                    ' The AP result is also stored for the plane diagonal group; here the
                    ' suspension V override does not apply.
                    BuzaiKb = AppBiz.EnumBuzaiCategoryKbType.IsHeimenZai

                    TaniOuryoku = CalcTaniOuryoku_K_Type1_KeisuCore(OCnt, i, ZaiGroup, oRyokuType, P_AP, zPrePv_P_AP, pSita, kei, cremonaType)
                    zDrTemp = GetDivNoInZaiGroup(OCnt, ZaiGroup, pSrcDt)

                    If zDrTemp Is Nothing Then
                        zDrTemp = pSrcDt.NewRow
                        Share.ShareMethods.DataRowDefaultValue(zDrTemp)
                        SetOuryokuRowData(zDrTemp, OCnt, ZaiGroup, BuzaiKb)
                        pSrcDt.Rows.Add(zDrTemp)
                    End If

                    zDrTemp(GalveTor.GsAttribute.EnumStringAttribute.GetValue(oRyokuType, 0) & "_" & CStr(i)) = TaniOuryoku

                    '副2段目の副
                    If flgL0 = False Then

                        ' Except on the last pass, the plane horizontal group gets the AP result
                        ' one column to the right (i+1).
                        ZaiGroup = AppBiz.EnumZaiGroupKbType.IsHeimenSuiheiZai
                        BuzaiKb = AppBiz.EnumBuzaiCategoryKbType.IsHeimenZai
                        TaniOuryoku = CalcTaniOuryoku_K_Type1_KeisuCore(OCnt, i, ZaiGroup, oRyokuType, P_AP, zPrePv_P_AP, pSita, kei, cremonaType)
                        zDrTemp = GetDivNoInZaiGroup(OCnt, ZaiGroup, pSrcDt)

                        If zDrTemp Is Nothing Then
                            zDrTemp = pSrcDt.NewRow
                            Share.ShareMethods.DataRowDefaultValue(zDrTemp)
                            SetOuryokuRowData(zDrTemp, OCnt, ZaiGroup, BuzaiKb)
                            pSrcDt.Rows.Add(zDrTemp)
                        End If

                        zDrTemp(GalveTor.GsAttribute.EnumStringAttribute.GetValue(oRyokuType, 0) & "_" & CStr(i + 1)) = TaniOuryoku

                    End If

                    '対角線の部分に１を設定する
                    If OCnt = i Then
                        ' When the column equals this division, this overload with OCnt twice
                        ' finds the plane horizontal row. It writes kei (1) into column OCnt, the
                        ' diagonal entry; oRyokuType is still AP, so it is the AP column.
                        zDrTemp = GetDivNoInZaiGroup(OCnt, OCnt, AppBiz.EnumZaiGroupKbType.IsHeimenSuiheiZai, pSrcDt)
                        TaniOuryoku = kei
                        If zDrTemp Is Nothing Then
                            zDrTemp = pSrcDt.NewRow
                            Share.ShareMethods.DataRowDefaultValue(zDrTemp)
                            SetOuryokuRowData(zDrTemp, OCnt, AppBiz.EnumZaiGroupKbType.IsHeimenSuiheiZai, BuzaiKb)
                            pSrcDt.Rows.Add(zDrTemp)
                        End If

                        zDrTemp(GalveTor.GsAttribute.EnumStringAttribute.GetValue(oRyokuType, 0) & "_" & CStr(OCnt)) = TaniOuryoku
                    End If


                    '側面横架材でない、すなわち単段３角の場合の縦材向き計算
                    If Not flgSokumenZai Then

                        'AH,AV(左右)
                        oRyokuType = AppBiz.EnumOuryokuKType.IsAV
                        ' The last pass uses Lp plus the running sum over the post height. Other
                        ' passes divide by the previous width times the tangent of angle 1,
                        ' without AP's factor of two; e.g. divLen 500, divLenPre 400, tan 1.25
                        ' gives 1.0.
                        If flgL0 Then
                            '-- 2013.08.26 K型側面材の座標計算部修正-----
                            P_AV = Wa * ((Lp + dblSubSokumen) / H)
                            '------------------------------------------
                        Else
                            '-- 2013.08.26 K型側面材の座標計算部修正-----
                            P_AV = Wa * ((divLen + dblSubSokumen) / (divLenPre * Math.Tan(CType(pSita.Item(1), Double))))
                            '------------------------------------------
                        End If

                        ZaiGroup = AppBiz.EnumZaiGroupKbType.IsShuZai
                        BuzaiKb = AppBiz.EnumBuzaiCategoryKbType.IsShuZai
                        ' The AV result goes in turn to the main, suspension and side diagonal
                        ' groups. The side diagonal passes theta as its factor and the others pass
                        ' Wa.
                        TaniOuryoku = CalcTaniOuryoku_K_Type1_KeisuCore(OCnt, i, ZaiGroup, oRyokuType, P_AV, zPrePv_P_AV, pSita, Wa, cremonaType)

                        zDrTemp = GetDivNoInZaiGroup(OCnt, ZaiGroup, pSrcDt)

                        If zDrTemp Is Nothing Then
                            zDrTemp = pSrcDt.NewRow
                            Share.ShareMethods.DataRowDefaultValue(zDrTemp)
                            SetOuryokuRowData(zDrTemp, OCnt, ZaiGroup, BuzaiKb)
                            pSrcDt.Rows.Add(zDrTemp)
                        End If

                        zDrTemp(GalveTor.GsAttribute.EnumStringAttribute.GetValue(oRyokuType, 0) & "_" & CStr(i)) = TaniOuryoku

                        'つり材
                        ZaiGroup = AppBiz.EnumZaiGroupKbType.IsTuriZai
                        BuzaiKb = AppBiz.EnumBuzaiCategoryKbType.IsTuriZai
                        TaniOuryoku = CalcTaniOuryoku_K_Type1_KeisuCore(OCnt, i, ZaiGroup, oRyokuType, P_AV, zPrePv_P_AV, pSita, Wa, cremonaType)

                        zDrTemp = GetDivNoInZaiGroup(OCnt, ZaiGroup, pSrcDt)

                        If zDrTemp Is Nothing Then
                            zDrTemp = pSrcDt.NewRow
                            Share.ShareMethods.DataRowDefaultValue(zDrTemp)
                            SetOuryokuRowData(zDrTemp, OCnt, ZaiGroup, BuzaiKb)
                            pSrcDt.Rows.Add(zDrTemp)
                        End If

                        zDrTemp(GalveTor.GsAttribute.EnumStringAttribute.GetValue(oRyokuType, 0) & "_" & CStr(i)) = TaniOuryoku


                        '側面材
                        ZaiGroup = AppBiz.EnumZaiGroupKbType.IsSokumenShaZai
                        BuzaiKb = AppBiz.EnumBuzaiCategoryKbType.IsSokumenZai
                        TaniOuryoku = CalcTaniOuryoku_K_Type1_KeisuCore(OCnt, i, ZaiGroup, oRyokuType, P_AV, zPrePv_P_AV, pSita, theta, cremonaType)

                        zDrTemp = GetDivNoInZaiGroup(OCnt, ZaiGroup, pSrcDt)

                        If zDrTemp Is Nothing Then
                            zDrTemp = pSrcDt.NewRow
                            Share.ShareMethods.DataRowDefaultValue(zDrTemp)
                            SetOuryokuRowData(zDrTemp, OCnt, ZaiGroup, BuzaiKb)
                            pSrcDt.Rows.Add(zDrTemp)
                        End If

                        zDrTemp(GalveTor.GsAttribute.EnumStringAttribute.GetValue(oRyokuType, 0) & "_" & CStr(i)) = TaniOuryoku
                        ' Before the last division, a side vertical row also gets the AV result,
                        ' shifted to column i+1 like the plane horizontal group.
                        If flgL0 = False Then
                            '１段目以外は副部材有り

                            'i段目の吊材

                            ZaiGroup = AppBiz.EnumZaiGroupKbType.IsSokumenTateZai
                            BuzaiKb = AppBiz.EnumBuzaiCategoryKbType.IsSokumenZai
                            TaniOuryoku = CalcTaniOuryoku_K_Type1_KeisuCore(OCnt, i, ZaiGroup, oRyokuType, P_AV, zPrePv_P_AV, pSita, Wa, cremonaType)
                            zDrTemp = GetDivNoInZaiGroup(OCnt, ZaiGroup, pSrcDt)

                            If zDrTemp Is Nothing Then
                                zDrTemp = pSrcDt.NewRow
                                Share.ShareMethods.DataRowDefaultValue(zDrTemp)
                                SetOuryokuRowData(zDrTemp, OCnt, ZaiGroup, BuzaiKb)
                                pSrcDt.Rows.Add(zDrTemp)
                            End If

                            zDrTemp(GalveTor.GsAttribute.EnumStringAttribute.GetValue(oRyokuType, 0) & "_" & CStr(i + 1)) = TaniOuryoku

                        End If

                    End If

                    'A
                    oRyokuType = AppBiz.EnumOuryokuKType.IsAH
                    ZaiGroup = AppBiz.EnumZaiGroupKbType.IsShuZai
                    BuzaiKb = AppBiz.EnumBuzaiCategoryKbType.IsShuZai
                    ' AH goes to the main group on every pass whatever the side flag, again with
                    ' 0.0 as its own ratio.
                    TaniOuryoku = CalcTaniOuryoku_K_Type1_KeisuCore(OCnt, i, ZaiGroup, oRyokuType, 0.0, zPrePv_P_AV, pSita, theta, cremonaType)

                    zDrTemp = GetDivNoInZaiGroup(OCnt, ZaiGroup, pSrcDt)

                    If zDrTemp Is Nothing Then
                        zDrTemp = pSrcDt.NewRow
                        Share.ShareMethods.DataRowDefaultValue(zDrTemp)
                        SetOuryokuRowData(zDrTemp, OCnt, ZaiGroup, BuzaiKb)
                        pSrcDt.Rows.Add(zDrTemp)
                    End If

                    zDrTemp(GalveTor.GsAttribute.EnumStringAttribute.GetValue(oRyokuType, 0) & "_" & CStr(i)) = TaniOuryoku


            End Select

            '計算に使用するY座標を保持しておく
            If i > 1 Then
                ' For OCnt=1 the first pass is skipped here; for OCnt of 2 or more it accumulates
                ' from the first pass, e.g. divLen 500 gives sums 0, 500, 1000 on successive
                ' passes. The saved ratios become the next pass's previous values.
                dblSubSokumen = dblSubSokumen + divLen
                zPrePv_P_AP = P_AP
                zPrePv_P_AV = P_AV


            End If

        Next
    End Sub
#End Region
#End Region

End Class
