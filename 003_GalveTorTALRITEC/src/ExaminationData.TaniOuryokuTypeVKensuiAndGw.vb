' Computes unit-load (K ≡ 1) element forces for the members of a tower cross-arm, and the
' inclination angles those formulas use, inside the ExaminationData partial class. The
' table-writing routines find or create one DataTable row per division number and member group,
' then set one column per load case, named from the force kind's string attribute plus an index.
' The Gw entry point clears DT_ResultTaniOuryokuK, builds the angle list first and only then runs
' the per-division force routine, so angles must exist before forces are computed. The core
' function returns a single force from a reaction, an angle list and a load K, without touching
' any table.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Export.Pdf.Section
Imports GrapeCity.ActiveReports.SectionReportModel
Imports GalveTor.Share
Imports GalveTor.GsAttribute

Partial Public Class ExaminationData

#Region "１Ａ：鉄塔腕金強度 単位荷重K時の計算関数"

    ''' <summary>単位荷重K時の要素力の計算関数（振れ方向）</summary>
    ''' <param name="pDrBase">部材、断面ごとの断面条件</param>
    ''' <param name="pSita">傾斜角</param>
    ''' <param name="pDivView">径間の情報</param>
    ''' <param name="pSrcDt">格納する単位荷重K時の要素力</param>
    ''' <param name="pGaishiType">合成方向</param>
    ''' <remarks></remarks>
    Private Sub CalcTaniOuryoku_K_TypeVKensui_Keisu(ByVal pDrBase As DataRow, _
                                                    ByVal pSita As SortedList(Of Integer, Decimal), _
                                                    ByVal pDivView As DataView, _
                                                    ByVal pSrcDt As DataTable, _
                                                    ByVal pGaishiType As EnumVGaishiType)

        ' DivCount sets both the loop range and the last division number: the loop covers load
        ' cases 1 to DivCount-1, and the final blocks write column index DivCount.
        Dim intRowCount As Integer = CInt(pDrBase.Item("DivCount"))
        ' q is read from the division view at index DivCount-1 and is subtracted from the arm
        ' length L in every "Below" force and angle for the last division.
        Dim q As Decimal = GetDivLength_L(pDivView, intRowCount - 1, True)
        Dim h As Decimal = CType(pDrBase.Item("PanelHeight_H"), Decimal)
        Dim decArmLength_L As Decimal = CType(pDrBase.Item("ArmLength_L"), Decimal)
        Dim decPanelWidth_Bu As Decimal = CType(pDrBase.Item("PanelWidth_Bu"), Decimal)
        Dim decPanelWidth_Bd As Decimal = CType(pDrBase.Item("PanelWidth_Bd"), Decimal)
        Dim intDivNo_S As Integer = 1               '開始径間名
        Dim intDivNo_E As Integer = intRowCount     '最終径間名
        '--------------------
        '設定
        '--------------------
        Dim intDivNo As Integer = 0
        ' All three unit loads are 1, so each stored force is a coefficient per unit horizontal or
        ' vertical load.
        Dim hr_Up As Decimal = 1     '水平力
        Dim vr_Down As Decimal = 1   '下部垂直力
        Dim vr_Up As Decimal = 1     '垂直力

        ' AP and AV keep their loop values after the loop ends, and the last-division Chokan
        ' branches reuse them. If DivCount is 1 the loop is skipped and they are still 0 there.
        Dim decTaniOuryokuK_AP As Decimal = 0.0
        Dim decTaniOuryokuK_AV As Decimal = 0.0
        Dim decTaniOuryokuK_AP_Below As Decimal = 0.0
        Dim decTaniOuryokuK_AV_Below As Decimal = 0.0
        Dim decTaniOuryokuK_AV_Tow As Decimal = 0.0
        Dim drDivTarget As DataRow = Nothing    '対象径間行
        Dim dbTheta As Double = 0
        Dim dbTheta_Mini As Double = 0

        '--------------------
        '計算
        '--------------------
        If decArmLength_L = 0 Then Exit Sub
        ' Only a zero arm length returns early, before any row is touched. A zero Bd or h is not
        ' checked, so a Decimal division by zero below throws DivideByZeroException.
        Dim zaikei As EnumZaiGroupKbType = EnumZaiGroupKbType.IsNone
        Dim ztype As EnumBuzaiCategoryKbType = EnumBuzaiCategoryKbType.IsNone
        Dim [ctype] As EnumOuryokuKType = EnumOuryokuKType.IsNone
        ' Every iteration writes to division 1 only, and only the column suffix depends on
        ' intLoop. Division 1 therefore receives identical values in columns _1 through
        ' _(DivCount-1).
        For intLoop As Integer = intDivNo_S To intDivNo_E - 1
            '------------------------------------------
            '部材、断面ごとの単位荷重K時の要素力
            '------------------------------------------
            intDivNo = 1
            [ctype] = EnumOuryokuKType.IsAP
            '-------------------
            'TAP 主柱材の軸力
            '-------------------
            decTaniOuryokuK_AP = hr_Up * (decArmLength_L - decPanelWidth_Bd / 2) / decPanelWidth_Bd
            zaikei = EnumZaiGroupKbType.IsShuZai
            ztype = EnumBuzaiCategoryKbType.IsShuZai
            ' Decimal angles widen to Double for Math.Cos, and the Double result is narrowed back
            ' to Decimal on assignment. With cos = 0.98, 2.5 / 0.98 ≈ 2.551.
            decTaniOuryokuK_AV_Tow = decTaniOuryokuK_AP / Math.Cos(pSita(2))
            ' Find-or-create: each division and member group has one row, so later blocks and
            ' repeated calls add columns to the same row instead of duplicating it.
            drDivTarget = GetDivNoInZaiGroup(intDivNo, zaikei, pSrcDt)

            If drDivTarget Is Nothing Then

                drDivTarget = pSrcDt.NewRow()
                ' Defaults are filled before the key fields are set and the row is added, so
                ' load-case columns that are never written keep their default values.
                Call DataRowDefaultValue(drDivTarget)

                SetOuryokuRowData(drDivTarget, intDivNo, zaikei, ztype)

                pSrcDt.Rows.Add(drDivTarget)
            End If
            ' The column name is the enum's first string attribute, an underscore and the
            ' load-case index, e.g. suffix _2 when intLoop is 2. Setting a column name absent from
            ' pSrcDt throws.
            drDivTarget.Item(String.Format("{0}_{1}", EnumStringAttribute.GetValue([ctype], 0), intLoop)) = decTaniOuryokuK_AV_Tow

            [ctype] = EnumOuryokuKType.IsAV
            '-------------------
            'TAV 主柱材の軸力
            '-------------------
            decTaniOuryokuK_AV = vr_Up * (decArmLength_L - decPanelWidth_Bu / 2) / h
            zaikei = EnumZaiGroupKbType.IsShuZai
            ztype = EnumBuzaiCategoryKbType.IsShuZai
            decTaniOuryokuK_AV_Tow = decTaniOuryokuK_AV / Math.Cos(pSita(2))
            drDivTarget = GetDivNoInZaiGroup(intDivNo, zaikei, pSrcDt)

            If drDivTarget Is Nothing Then

                drDivTarget = pSrcDt.NewRow()
                Call DataRowDefaultValue(drDivTarget)

                SetOuryokuRowData(drDivTarget, intDivNo, zaikei, ztype)

                pSrcDt.Rows.Add(drDivTarget)
            End If
            drDivTarget.Item(String.Format("{0}_{1}", EnumStringAttribute.GetValue([ctype], 0), intLoop)) = decTaniOuryokuK_AV_Tow

            '-------------------
            'TAV 釣材の軸力
            '-------------------
            zaikei = EnumZaiGroupKbType.IsTuriZai
            ' [ctype] is still AV here, so the hanger row gets an AV column. Its value divides AV
            ' by the cosines of angle keys 1 and 3, projecting it in two planes.
            ztype = EnumBuzaiCategoryKbType.IsTuriZai
            '斜材（釣材）の長さへの換算 ： ラチス鉄塔　基本的計算原理 2-2-8 式(2.25)
            'ラチス鉄塔　基本的計算原理 2-1-8 式(2.6)
            decTaniOuryokuK_AV_Tow = decTaniOuryokuK_AV / Math.Cos(pSita(1)) / Math.Cos(pSita(3))
            drDivTarget = GetDivNoInZaiGroup(intDivNo, zaikei, pSrcDt)

            If drDivTarget Is Nothing Then

                drDivTarget = pSrcDt.NewRow()
                Call DataRowDefaultValue(drDivTarget)

                SetOuryokuRowData(drDivTarget, intDivNo, zaikei, ztype)

                pSrcDt.Rows.Add(drDivTarget)
            End If
            drDivTarget.Item(String.Format("{0}_{1}", EnumStringAttribute.GetValue([ctype], 0), intLoop)) = decTaniOuryokuK_AV_Tow

            [ctype] = EnumOuryokuKType.IsAH
            '-------------------
            'TAH 主柱材の軸力
            '-------------------
            decTaniOuryokuK_AV_Tow = vr_Down / Math.Cos(pSita(2))
            zaikei = EnumZaiGroupKbType.IsShuZai
            ztype = EnumBuzaiCategoryKbType.IsShuZai
            drDivTarget = GetDivNoInZaiGroup(intDivNo, zaikei, pSrcDt)

            If drDivTarget Is Nothing Then

                drDivTarget = pSrcDt.NewRow()
                Call DataRowDefaultValue(drDivTarget)

                SetOuryokuRowData(drDivTarget, intDivNo, zaikei, ztype)

                pSrcDt.Rows.Add(drDivTarget)
            End If
            drDivTarget.Item(String.Format("{0}_{1}", EnumStringAttribute.GetValue([ctype], 0), intLoop)) = decTaniOuryokuK_AV_Tow
        Next

        ' From here on, every write targets the last division and column index DivCount.
        intDivNo = intDivNo_E
        '-------------------
        'TAP 主柱材の軸力
        '-------------------
        [ctype] = EnumOuryokuKType.IsAP
        ' Same form as AP, but the lever arm is shortened by q. With L = 3, Bd = 1 and q = 1: (3 −
        ' 0.5 − 1) / 1 = 1.5.
        decTaniOuryokuK_AP_Below = hr_Up * (decArmLength_L - decPanelWidth_Bd / 2 - q) / decPanelWidth_Bd
        zaikei = EnumZaiGroupKbType.IsShuZai
        ztype = EnumBuzaiCategoryKbType.IsShuZai
        ' Kensui stores 0 for the last division's chord, while Chokan reuses the loop's AP rather
        ' than AP_Below. Any other pGaishiType leaves the value from the previous block in
        ' decTaniOuryokuK_AV_Tow.
        Select Case pGaishiType
            Case EnumVGaishiType.IsKensui
                decTaniOuryokuK_AV_Tow = 0
            Case EnumVGaishiType.IsChokan
                decTaniOuryokuK_AV_Tow = decTaniOuryokuK_AP / Math.Cos(pSita(2))
        End Select
        drDivTarget = GetDivNoInZaiGroup(intDivNo, zaikei, pSrcDt)

        If drDivTarget Is Nothing Then

            drDivTarget = pSrcDt.NewRow()
            Call DataRowDefaultValue(drDivTarget)

            SetOuryokuRowData(drDivTarget, intDivNo, zaikei, ztype)

            pSrcDt.Rows.Add(drDivTarget)
        End If
        drDivTarget.Item(String.Format("{0}_{1}", EnumStringAttribute.GetValue([ctype], 0), intDivNo_E)) = decTaniOuryokuK_AV_Tow

        '-------------------
        'TAP 平面材の軸力
        '-------------------
        zaikei = EnumZaiGroupKbType.IsHeimenShaZai
        ' The plan diagonal's angle is atan((L − q − Bd/2)/(Bd/2)). With L = 3, q = 1 and Bd = 1
        ' this is atan(3) ≈ 71.6°.
        ztype = EnumBuzaiCategoryKbType.IsHeimenZai
        '平面斜材の傾斜角θE（= arctan{(腕金全長L - 腕金支点から端部までの長さq - Bd / 2) / (Bd / 2)}）の計算
        dbTheta = Math.Atan(CDbl((decArmLength_L - q - decPanelWidth_Bd / 2) / (decPanelWidth_Bd / 2)))
        ' Dividing by sin θ converts the horizontal component AP_Below into the diagonal's axial
        ' force: 1.5 / 0.949 ≈ 1.581 with the sample values.
        decTaniOuryokuK_AV_Tow = decTaniOuryokuK_AP_Below / Math.Sin(dbTheta)
        drDivTarget = GetDivNoInZaiGroup(intDivNo, zaikei, pSrcDt)

        If drDivTarget Is Nothing Then

            drDivTarget = pSrcDt.NewRow()
            Call DataRowDefaultValue(drDivTarget)

            SetOuryokuRowData(drDivTarget, intDivNo, zaikei, ztype)

            pSrcDt.Rows.Add(drDivTarget)
        End If
        drDivTarget.Item(String.Format("{0}_{1}", EnumStringAttribute.GetValue([ctype], 0), intDivNo_E)) = decTaniOuryokuK_AV_Tow

        '-------------------
        'TAP 平面水平材の軸力
        '-------------------
        zaikei = EnumZaiGroupKbType.IsHeimenSuiheiZai
        ztype = EnumBuzaiCategoryKbType.IsHeimenZai
        ' The plan horizontal member takes the unit horizontal load directly, so its value is 1.
        decTaniOuryokuK_AV_Tow = hr_Up
        drDivTarget = GetDivNoInZaiGroup(intDivNo, zaikei, pSrcDt)

        If drDivTarget Is Nothing Then

            drDivTarget = pSrcDt.NewRow()
            Call DataRowDefaultValue(drDivTarget)

            SetOuryokuRowData(drDivTarget, intDivNo, zaikei, ztype)

            pSrcDt.Rows.Add(drDivTarget)
        End If
        drDivTarget.Item(String.Format("{0}_{1}", EnumStringAttribute.GetValue([ctype], 0), intDivNo_E)) = decTaniOuryokuK_AV_Tow


        ' [ctype] switches to AV, and the following blocks up to the plan horizontal member write
        ' AV columns.
        [ctype] = EnumOuryokuKType.IsAV
        '-------------------
        'TAV 主柱材の軸力
        '-------------------
        decTaniOuryokuK_AV_Below = vr_Up * (decArmLength_L - decPanelWidth_Bu / 2 - q) / h
        zaikei = EnumZaiGroupKbType.IsShuZai
        ztype = EnumBuzaiCategoryKbType.IsShuZai
        Select Case pGaishiType
            Case EnumVGaishiType.IsKensui
                decTaniOuryokuK_AV_Tow = 0.0
            Case EnumVGaishiType.IsChokan
                decTaniOuryokuK_AV_Tow = decTaniOuryokuK_AV / Math.Cos(pSita(2))
        End Select
        drDivTarget = GetDivNoInZaiGroup(intDivNo, zaikei, pSrcDt)

        If drDivTarget Is Nothing Then

            drDivTarget = pSrcDt.NewRow()
            Call DataRowDefaultValue(drDivTarget)

            SetOuryokuRowData(drDivTarget, intDivNo, zaikei, ztype)

            pSrcDt.Rows.Add(drDivTarget)
        End If
        drDivTarget.Item(String.Format("{0}_{1}", EnumStringAttribute.GetValue([ctype], 0), intDivNo_E)) = decTaniOuryokuK_AV_Tow

        '-------------------
        'TAV 釣材の軸力
        '-------------------
        zaikei = EnumZaiGroupKbType.IsTuriZai
        ztype = EnumBuzaiCategoryKbType.IsTuriZai
        ' For Chokan, the last-division hanger divides by the cosine of angle key 1 only, whereas
        ' the loop used two cosines.
        Select Case pGaishiType
            Case EnumVGaishiType.IsKensui
                decTaniOuryokuK_AV_Tow = 0.0
            Case EnumVGaishiType.IsChokan
                decTaniOuryokuK_AV_Tow = decTaniOuryokuK_AV / Math.Cos(pSita(1))
        End Select
        drDivTarget = GetDivNoInZaiGroup(intDivNo, zaikei, pSrcDt)

        If drDivTarget Is Nothing Then

            drDivTarget = pSrcDt.NewRow()
            Call DataRowDefaultValue(drDivTarget)

            SetOuryokuRowData(drDivTarget, intDivNo, zaikei, ztype)

            pSrcDt.Rows.Add(drDivTarget)
        End If
        drDivTarget.Item(String.Format("{0}_{1}", EnumStringAttribute.GetValue([ctype], 0), intDivNo_E)) = decTaniOuryokuK_AV_Tow

        '-------------------
        'TAV 側面材の軸力
        '-------------------
        zaikei = EnumZaiGroupKbType.IsSokumenShaZai
        ztype = EnumBuzaiCategoryKbType.IsSokumenZai
        '側面斜材の傾斜角θE（= arctan{(腕金全長L - 腕金支点から端部までの長さq - Bu / 2) / h}）の計算
        'ラチス鉄塔　基本的計算原理 2-2-9 式(2.28) θEを角度に変換 atanを使用する
        dbTheta = Math.Atan(CDbl((decArmLength_L - q - decPanelWidth_Bu / 2) / h))
        ' With the sample values the angle is atan(1.5 / 1.5) = 45°, so 1.0 / 0.707 ≈ 1.414. A
        ' zero numerator gives sin 0, an infinite Double and an overflow when it is assigned to
        ' Decimal.
        decTaniOuryokuK_AV_Tow = decTaniOuryokuK_AV_Below / Math.Sin(dbTheta)

        drDivTarget = GetDivNoInZaiGroup(intDivNo, zaikei, pSrcDt)

        If drDivTarget Is Nothing Then

            drDivTarget = pSrcDt.NewRow()
            Call DataRowDefaultValue(drDivTarget)

            SetOuryokuRowData(drDivTarget, intDivNo, zaikei, ztype)

            pSrcDt.Rows.Add(drDivTarget)
        End If
        drDivTarget.Item(String.Format("{0}_{1}", EnumStringAttribute.GetValue([ctype], 0), intDivNo_E)) = decTaniOuryokuK_AV_Tow

        '-------------------
        'TAV 側面垂直材の軸力
        '-------------------
        zaikei = EnumZaiGroupKbType.IsSokumenTateZai
        ztype = EnumBuzaiCategoryKbType.IsSokumenZai
        ' The side vertical member carries the unit vertical load directly, so its value is 1.
        decTaniOuryokuK_AV_Tow = vr_Up
        drDivTarget = GetDivNoInZaiGroup(intDivNo, zaikei, pSrcDt)

        If drDivTarget Is Nothing Then

            drDivTarget = pSrcDt.NewRow()
            Call DataRowDefaultValue(drDivTarget)

            SetOuryokuRowData(drDivTarget, intDivNo, zaikei, ztype)

            pSrcDt.Rows.Add(drDivTarget)
        End If
        drDivTarget.Item(String.Format("{0}_{1}", EnumStringAttribute.GetValue([ctype], 0), intDivNo_E)) = decTaniOuryokuK_AV_Tow

        '-------------------
        'TAV 平面水平材の軸力
        '-------------------
        zaikei = EnumZaiGroupKbType.IsHeimenSuiheiZai
        ' l_1 simplifies to Bd·q/(L − Bd/2); with L = 3, Bd = 1 and q = 1 it is 0.4. b_1 mixes
        ' Decimal with Double trig results and is narrowed back to Decimal.
        ztype = EnumBuzaiCategoryKbType.IsHeimenZai
        '1/2節点に集中荷重がかかると仮定した場合の部材内部の水平力の勾配l1
        Dim l_1 As Decimal = (decPanelWidth_Bd / 2) / (decArmLength_L - decPanelWidth_Bd / 2) * q * 2
        '図2.7のl1と逆方向に働く水平力の勾配b1
        Dim b_1 As Decimal = decPanelWidth_Bu - 2 * (decArmLength_L - decPanelWidth_Bu / 2 - q) / Math.Cos(pSita(1)) * Math.Tan(pSita(3))
        dbTheta = Math.Atan(((l_1 + b_1) / 2) / (q * Math.Tan(pSita(1))))
        dbTheta_Mini = Math.Atan(((l_1 - b_1) / 2) / (q * Math.Tan(pSita(1))))
        ' Because tan(atan(x)) = x, the two tangents sum to l_1/(q·tan φ1), where φ1 is angle key
        ' 1. b_1 therefore cancels, and the stored value is l_1/(2·q·tan φ1), e.g. 0.4/(2 × 1 ×
        ' 0.5) = 0.4.
        decTaniOuryokuK_AV_Tow = (vr_Up / 2) * (Math.Tan(dbTheta) + Math.Tan(dbTheta_Mini))


        drDivTarget = GetDivNoInZaiGroup(intDivNo, zaikei, pSrcDt)

        If drDivTarget Is Nothing Then

            drDivTarget = pSrcDt.NewRow()
            Call DataRowDefaultValue(drDivTarget)

            SetOuryokuRowData(drDivTarget, intDivNo, zaikei, ztype)

            pSrcDt.Rows.Add(drDivTarget)
        End If
        drDivTarget.Item(String.Format("{0}_{1}", EnumStringAttribute.GetValue([ctype], 0), intDivNo_E)) = decTaniOuryokuK_AV_Tow


        ' [ctype] switches to AH for the final two blocks, which use only the unit vertical load
        ' vr_Down.
        [ctype] = EnumOuryokuKType.IsAH
        '-------------------
        'TAH 主柱材の軸力
        '-------------------
        zaikei = EnumZaiGroupKbType.IsShuZai
        ztype = EnumBuzaiCategoryKbType.IsShuZai
        Select Case pGaishiType
            Case EnumVGaishiType.IsKensui
                decTaniOuryokuK_AV_Tow = 0.0
            Case EnumVGaishiType.IsChokan
                decTaniOuryokuK_AV_Tow = vr_Down / Math.Cos(pSita(2))
        End Select
        drDivTarget = GetDivNoInZaiGroup(intDivNo, zaikei, pSrcDt)

        If drDivTarget Is Nothing Then

            drDivTarget = pSrcDt.NewRow()
            Call DataRowDefaultValue(drDivTarget)

            SetOuryokuRowData(drDivTarget, intDivNo, zaikei, ztype)

            pSrcDt.Rows.Add(drDivTarget)
        End If
        drDivTarget.Item(String.Format("{0}_{1}", EnumStringAttribute.GetValue([ctype], 0), intDivNo_E)) = decTaniOuryokuK_AV_Tow

        '-------------------
        'TAH 平面材の軸力
        '-------------------
        zaikei = EnumZaiGroupKbType.IsHeimenShaZai
        ztype = EnumBuzaiCategoryKbType.IsHeimenZai
        '平面斜材の傾斜角θE（= arctan{(腕金全長L - 腕金支点から端部までの長さq - Bd / 2) / (Bd / 2)}）の計算
        dbTheta = Math.Atan(CDbl((decArmLength_L - q - decPanelWidth_Bd / 2) / (decPanelWidth_Bd / 2)))
        ' Same angle as the AP plan diagonal; with the sample values 1 / 0.949 ≈ 1.054.
        decTaniOuryokuK_AV_Tow = vr_Down / Math.Sin(dbTheta)
        drDivTarget = GetDivNoInZaiGroup(intDivNo, zaikei, pSrcDt)

        If drDivTarget Is Nothing Then

            drDivTarget = pSrcDt.NewRow()
            Call DataRowDefaultValue(drDivTarget)

            SetOuryokuRowData(drDivTarget, intDivNo, zaikei, ztype)

            pSrcDt.Rows.Add(drDivTarget)
        End If
        drDivTarget.Item(String.Format("{0}_{1}", EnumStringAttribute.GetValue([ctype], 0), intDivNo_E)) = decTaniOuryokuK_AV_Tow
    End Sub

    ''' <summary>単位荷重K時の要素力の計算関数（振れ方向）</summary>
    ''' <param name="pSection">区間</param>
    ''' <param name="pDivNo">径間番号</param>
    ''' <param name="pBuzaiGroup">部材グループ</param>
    ''' <param name="pOuryokuKType">部材群ごとの要素力符号の種類</param>
    ''' <param name="pHanryokuR">反力R</param>
    ''' <param name="pPoolHanryokuR">反力R（国交省計算方式[振れ]にて計算）</param>
    ''' <param name="pSita">部材の傾斜角θ</param>
    ''' <param name="pKajuK">各径間の荷重K</param>
    ''' <param name="pCremonaType">クレモナ解析の形式</param>
    ''' <returns>単位荷重K時の要素力</returns>
    ''' <remarks></remarks>
    Private Function CalcTaniOuryoku_K_Type1_KeisuCore( _
                ByVal pDivNo As Integer, ByVal pSection As Integer, ByVal pBuzaiGroup As EnumZaiGroupKbType, ByVal pOuryokuKType As EnumOuryokuKType, _
                ByVal pHanryokuR As Decimal, ByVal pPoolHanryokuR As Decimal, ByVal pSita As SortedList(Of Integer, Decimal), _
                ByVal pKajuK As Decimal, ByVal pCremonaType As EnumCremonaKaisekiType) As Decimal
        ' Template for a two-part angle key: the section number followed by the member group's
        ' integer value. For example, section 3 with a group value of 4 gives key 34 in pSita.
        Dim tmpOuryokuRirekiSaiK_Tow As String = "{0}{1}"
        ' Work is done in Double because Math.Cos and Math.Tan return Double, and the result is
        ' converted once at the end. Any force kind and group pair not handled below returns 0.
        Dim dbTaniOuryokuK_Tow As Double = 0.0

        Select Case pOuryokuKType
            Case EnumOuryokuKType.IsAP
                Select Case pBuzaiGroup
                    Case EnumZaiGroupKbType.IsShuZai
                        '----------------------------------
                        '部材群が主柱材の場合
                        '----------------------------------
                        '単位荷重K時の要素力（主柱材の軸力）をdbTaniOuryokuK_Towに格納
                        'ラチス鉄塔　基本的計算原理 2-1-8 式(2.5) cosθP
                        dbTaniOuryokuK_Tow = pHanryokuR / Math.Cos(pSita(2))

                        ' Double analysis averages the two reactions: R = 0.6, pooled R = 0.4 and
                        ' cos = 1 give (0.6 + 0.4) / 2 = 0.5.
                        If pCremonaType = EnumCremonaKaisekiType.IsDoubleKaiseki Then
                            dbTaniOuryokuK_Tow = (pHanryokuR + pPoolHanryokuR) / 2 / Math.Cos(pSita(2))
                        End If

                    ' The force is the reaction difference over the cosine of the section-specific
                    ' angle. If the built key is missing from pSita, the SortedList indexer throws
                    ' KeyNotFoundException.
                    Case EnumZaiGroupKbType.IsHeimenShaZai
                        '----------------------------------
                        '部材群が平面斜材の場合
                        '----------------------------------
                        tmpOuryokuRirekiSaiK_Tow = String.Format(tmpOuryokuRirekiSaiK_Tow, pSection, CInt(pBuzaiGroup))
                        '単位荷重K時の要素力（平面材の軸力）をdbTaniOuryokuK_Towに格納
                        'ラチス鉄塔　基本的計算原理 2-1-8 式(2.6) 1/cosθE 斜材の算定 …cosθE
                        dbTaniOuryokuK_Tow = (pHanryokuR - pPoolHanryokuR) / Math.Cos(pSita(CInt(tmpOuryokuRirekiSaiK_Tow)))

                        ' Double analysis halves the difference. With R = 0.6, pooled 0.4 and cos
                        ' 0.8, single analysis gives 0.25 and double analysis gives 0.125.
                        If pCremonaType = EnumCremonaKaisekiType.IsDoubleKaiseki Then
                            '単位荷重K時の要素力（平面材の軸力）をdbTaniOuryokuK_Towに格納
                            dbTaniOuryokuK_Tow = (pHanryokuR - pPoolHanryokuR) / 2 / Math.Cos(pSita(CInt(tmpOuryokuRirekiSaiK_Tow)))
                        End If

                    ' The horizontal member takes K minus twice the reaction's horizontal
                    ' component, 2·R·tan(key 2). K = 1, R = 0.3 and tan = 0.5 give 0.7; double
                    ' analysis stores 0.
                    Case EnumZaiGroupKbType.IsHeimenSuiheiZai
                        '------------------------------------
                        '部材群が平面水平材の場合
                        '------------------------------------
                        '単位荷重K時の要素力（平面水平材の軸力）をdbTaniOuryokuK_Towに格納
                        dbTaniOuryokuK_Tow = pKajuK - 2 * pHanryokuR * Math.Tan(pSita(2))

                        If pCremonaType = EnumCremonaKaisekiType.IsDoubleKaiseki Then
                            dbTaniOuryokuK_Tow = 0
                        End If

                    ' These groups keep the initial 0.
                    Case EnumZaiGroupKbType.IsTuriZai, EnumZaiGroupKbType.IsSokumenTateZai, EnumZaiGroupKbType.IsTuriHeimenShaZai
                        '------------------------------------
                        '部材群が釣材、側面垂直材、釣平面斜材の場合は計算しない
                        '------------------------------------
                End Select

            Case EnumOuryokuKType.IsAV
                Select Case pBuzaiGroup
                    Case EnumZaiGroupKbType.IsShuZai
                        '----------------------------------
                        '部材群が主柱材の場合
                        '----------------------------------
                        '単位荷重K時の要素力（主柱材の軸力）をdbTaniOuryokuK_Towに格納
                        'ラチス鉄塔　基本的計算原理 2-1-8 式(2.5) cosθP
                        dbTaniOuryokuK_Tow = pHanryokuR / Math.Cos(pSita(2))

                    ' The condition (pDivNo = 1) = True is equivalent to pDivNo = 1. Division 1
                    ' uses R; otherwise, a section of 2 or more uses the pooled reaction. Any
                    ' other case calls Debugger.Break and returns 0.
                    Case EnumZaiGroupKbType.IsTuriZai
                        '----------------------------------
                        '部材群が釣材の場合
                        '----------------------------------
                        If pDivNo = 1 = True Then
                            '単位荷重K時の要素力（釣材の軸力）をdbTaniOuryokuK_Towに格納
                            'ラチス鉄塔　基本的計算原理 2-2-8 式(2.25)
                            'ラチス鉄塔　基本的計算原理 2-1-8 式(2.6)
                            dbTaniOuryokuK_Tow = pHanryokuR / Math.Cos(pSita(1)) / Math.Cos(pSita(3))
                        ElseIf pSection >= 2 = True Then
                            '単位荷重K時の要素力（釣材の軸力）をdbTaniOuryokuK_Towに格納
                            'ラチス鉄塔　基本的計算原理 2-2-8 式(2.24)
                            'RsR=RsN - R
                            dbTaniOuryokuK_Tow = pPoolHanryokuR / Math.Cos(pSita(1)) / Math.Cos(pSita(3))
                        Else
                            System.Diagnostics.Debugger.Break()
                        End If
                    ' Uses the same section-plus-group key scheme as the plan diagonal, here with
                    ' the side-diagonal group's value.
                    Case EnumZaiGroupKbType.IsSokumenShaZai

                        '----------------------------------
                        '部材群が側面斜材の場合
                        '----------------------------------
                        tmpOuryokuRirekiSaiK_Tow = String.Format(tmpOuryokuRirekiSaiK_Tow, pSection, CInt(pBuzaiGroup))
                        '単位荷重K時の要素力（側面材の軸力）をdbTaniOuryokuK_Towに格納
                        'ラチス鉄塔　基本的計算原理 2-1-8 式(2.7) ΔsR=R-RsR     …cosθE
                        dbTaniOuryokuK_Tow = (pHanryokuR - pPoolHanryokuR) / Math.Cos(pSita(CInt(tmpOuryokuRirekiSaiK_Tow)))

                    ' Side vertical member: the unit load 1 minus R·tan(key 1). For example, R =
                    ' 0.4 and tan = 0.5 give 0.8.
                    Case EnumZaiGroupKbType.IsSokumenTateZai
                        '----------------------------------
                        '部材群が側面垂直材の場合
                        '----------------------------------
                        dbTaniOuryokuK_Tow = 1 - pHanryokuR * Math.Tan(pSita(1))

                    Case EnumZaiGroupKbType.IsHeimenSuiheiZai, EnumZaiGroupKbType.IsTuriHeimenShaZai, EnumZaiGroupKbType.IsHeimenShaZai
                        '----------------------------------
                        '部材群が平面水平材、釣平面斜材、平面斜材の場合は計算しない
                        '----------------------------------
                End Select

            ' AH defines only the main chord, K / cos(key 2); every other group returns 0.
            Case EnumOuryokuKType.IsAH
                Select Case pBuzaiGroup
                    Case EnumZaiGroupKbType.IsShuZai
                        '部材群が主柱材の場合
                        '単位荷重K時の要素力（主柱材の軸力）をdbTaniOuryokuK_Towに格納
                        'ラチス鉄塔　基本的計算原理 2-2-8 式(2.22)
                        'ラチス鉄塔　基本的計算原理 2-1-8 式(2.5)
                        dbTaniOuryokuK_Tow = pKajuK / Math.Cos(pSita(2))
                End Select
        End Select

        ' CDec throws OverflowException if the Double result is NaN or outside the Decimal range.
        Return CDec(dbTaniOuryokuK_Tow)

    End Function
    ''' <summary>単位荷重K時の要素力の計算関数（垂直方向）</summary>
    ''' <remarks></remarks>
    Private Sub CalcTaniOuryoku_K_TypeGw(ByVal pDivCount As Integer, _
                                                    ByVal pDrBase As DataRow, _
                                                    ByVal pDivView As DataView, _
                                                    ByVal pArmType As EnumArmTypeGW)

        ' A zero count returns before the table is cleared, so results from an earlier run remain
        ' in DT_ResultTaniOuryokuK.
        If pDivCount = 0 Then
            Exit Sub
        End If
        ' All previous rows are discarded first, so the per-division routines find-or-create rows
        ' in an empty table.
        With Me.CalcDataSet.Tables("DT_ResultTaniOuryokuK")
            .Clear()
        End With
        Dim hete As SortedList(Of Integer, Decimal) = Nothing
        '--------------------
        '計算
        '--------------------
        Select Case pArmType
            ' Gasshou builds the angles once, then runs the force routine for every division row
            ' in view order with that same list. The list is Nothing when L is 0.
            Case EnumArmTypeGW.IsGasshou
                hete = CalcTaniOuryoku_K_TypeGw_Angle(pDivCount, pDrBase, pDivView)
                '--------------------
                ' １．各垂直荷重K（K≡1）時の単位荷重K時の要素力
                '--------------------
                Dim dvr1 As DataRowView
                For Each dvr1 In pDivView
                    Call CalcTaniOuryoku_K_TypeGw_Keisu(dvr1, pDrBase, hete, pDivView, CalcDataSet.Tables("DT_ResultTaniOuryokuK"))
                Next

            ' Haneagari passes only the first view row to its force routine; indexing an empty
            ' view throws.
            Case EnumArmTypeGW.IsHaneagari
                hete = CalcTaniOuryoku_K_TypeGwHane_Angle(pDivCount, pDrBase, pDivView)
                '--------------------
                ' １．各垂直荷重K（K≡1）時の単位荷重K時の要素力
                '--------------------
                Dim dvr1 As DataRowView
                dvr1 = pDivView(0)
                Call CalcTaniOuryoku_K_TypeGwHane_Keisu(dvr1, pDrBase, hete, pDivView, CalcDataSet.Tables("DT_ResultTaniOuryokuK"))
        End Select

        ' Accepting changes marks the new rows Unchanged. An arm type other than the two cases
        ' leaves the table cleared and empty.
        CalcDataSet.Tables("DT_ResultTaniOuryokuK").AcceptChanges()

    End Sub
    ''' <summary>各径間の傾斜角 システムに記録方式で処理するバージョン</summary>
    ''' <param name="pDivCount">径間数</param>
    ''' <param name="pDrBase">部材、断面ごとの断面条件</param>
    ''' <param name="pDivView">径間の情報</param>
    ''' <remarks></remarks>
    Private Function CalcTaniOuryoku_K_TypeGw_Angle(ByVal pDivCount As Integer, _
                                                                ByVal pDrBase As DataRow, _
                                                                ByVal pDivView As DataView) As SortedList(Of Integer, Decimal)

        '偏心角の総和（偏心避けられ角の総和）
        If pDivCount = 0 Then

        Else

            Dim tmpHete As Double
            Dim hete As New SortedList(Of Integer, Decimal)
            Dim intDivNo As Integer = 0
            '------------------
            Dim intFlg As Integer = 0
            Dim boolSokumenZai As Boolean = False

            Dim decPanelHeight_H As Decimal = CType(pDrBase.Item("PanelHeight_H"), Decimal)
            Dim decArmLength_L As Decimal = CType(pDrBase.Item("ArmLength_L"), Decimal)
            Dim decPanelWidth_Bu As Decimal = CType(pDrBase.Item("PanelWidth_Bu"), Decimal)
            Dim decPanelWidth_Bd As Decimal = CType(pDrBase.Item("PanelWidth_Bd"), Decimal)

            Dim decDivLength_L As Decimal
            Dim decDivLength_All As Decimal
            Dim decArmLength_F As Decimal
            Dim decDivLength_q As Decimal
            Dim l_E As Decimal = 0

            ' Zero divisions or a zero arm length make the function return Nothing. A Bd equal to
            ' 2L makes the Decimal divisor below zero and throws.
            If decArmLength_L = 0 Then
                Return Nothing
            End If

            Dim dbTheta As Double = 0
            Dim dbTheta_E As Double
            Dim dbTheta_F As Double
            Dim strItemName As String

            '----------------
            '偏心角の総和
            '(1)偏心角
            dbTheta = Math.Atan(CDbl(decPanelHeight_H / (decArmLength_L - decPanelWidth_Bd / 2)))
            ' Key 1 is atan(H/(L − Bd/2)), stored in radians as Decimal. With H = 1.5, L = 3 and
            ' Bd = 1 it is atan(0.6) ≈ 0.5404.
            hete.Add(1, CDec(dbTheta))
            '(2)偏心角
            dbTheta = Math.Atan(CDbl((decPanelWidth_Bu / 2) / (decArmLength_L - decPanelWidth_Bu / 2)))
            ' Key 2 is atan((Bu/2)/(L − Bu/2)). With Bu = 1 and L = 3 it is atan(0.2) ≈ 0.1974.
            hete.Add(2, CDec(dbTheta))
            '(3)部材の傾斜角 θ3
            dbTheta = Math.Atan(decPanelWidth_Bd / 2 / ((decArmLength_L - decPanelWidth_Bd / 2) / Math.Cos(hete(1))))
            ' Key 3 stretches L − Bd/2 by 1/cos(key 1) before taking atan: 2.5 / 0.8575 ≈ 2.9155,
            ' and atan(0.5 / 2.9155) ≈ 0.1699. Keys 1–3 must exist before the loop reads them.
            hete.Add(3, CDec(dbTheta))

            ' Each row adds keys made of its division number followed by 7 and 6, e.g. division 2
            ' gives 27 and 26, and division 12 gives 127 and 126. A repeated DivNo makes
            ' SortedList.Add throw ArgumentException.
            For Each dvr As DataRowView In pDivView
                intDivNo = CInt(dvr.Item("DivNo"))
                decDivLength_L = CType(dvr.Item("DivLength_L"), Decimal)
                ' Of these three lengths, only decArmLength_F depends on the current row; the
                ' total length and q are the same for every row.
                decDivLength_All = GetDivLength_L(pDivView, pDivCount, False)
                decArmLength_F = GetDivLength_L(pDivView, intDivNo, True)
                decDivLength_q = GetDivLength_L(pDivView, pDivCount - 1, True)
                '-------------
                '計算
                '-------------
                '偏心角
                tmpHete = 0
                dbTheta_E = 0
                dbTheta_F = 0
                strItemName = String.Empty
                '腕金の長さ(hの長さ) = Ｌ - ( Ｂｄ / 2 ) - q
                l_E = decArmLength_L - (decPanelWidth_Bd / 2) - decDivLength_q
                boolSokumenZai = Not CBool(dvr.Item("SokumenZaiFlg"))

                ' Case 1 is tested first, so division 1 adds no per-division angles, even when it
                ' is also the last division. Middle divisions get θD and an intermediate angle,
                ' and the last division gets θD and θC.
                Select Case intDivNo
                    Case 1

                    Case Is < pDivCount
                        ' θD = atan((F − Ld)·tan(key 1)/Ld); F = 2, Ld = 1 and tan(key 1) = 0.6
                        ' give atan(0.6) ≈ 0.5404. Ld = 0 yields a Double infinity and π/2, not an
                        ' exception.
                        strItemName = String.Format("{0}{1}", intDivNo, 7)
                        '偏心角θD
                        dbTheta = Math.Atan((decArmLength_F - decDivLength_L) * Math.Tan(CDbl(hete(1))) / decDivLength_L)
                        hete.Add(CInt(strItemName), CDec(dbTheta))
                        strItemName = String.Format("{0}{1}", intDivNo, 6)
                        ' Both offsets scale a length by tan(key 2), and the angle is atan((2E −
                        ' F′)/Ld). With F = 2, Ld = 1 and tan = 0.2: E = 0.4, F′ = 0.2 and the
                        ' result is atan(0.6) ≈ 0.5404.
                        dbTheta_E = decArmLength_F * Math.Tan(CDbl(hete(2)))
                        dbTheta_F = decDivLength_L * Math.Tan(CDbl(hete(2)))
                        dbTheta = Math.Atan((2 * dbTheta_E - dbTheta_F) / decDivLength_L)
                        hete.Add(CInt(strItemName), CDec(dbTheta))
                    Case Else
                        strItemName = String.Format("{0}{1}", intDivNo, 7)
                        ' The last division uses the same θD formula under its own key ending in
                        ' 7.
                        dbTheta = Math.Atan((decArmLength_F - decDivLength_L) * Math.Tan(CDbl(hete(1))) / decDivLength_L)
                        hete.Add(CInt(strItemName), CDec(dbTheta))

                        ' θC compares the full width Bu against the total length: atan((Bu −
                        ' All·tan(key 2))/All). For example, Bu = 1, All = 2.5 and tan = 0.2 give
                        ' atan(0.2) ≈ 0.1974.
                        strItemName = String.Format("{0}{1}", intDivNo, 6)
                        '偏心角θC
                        dbTheta = Math.Atan((CDbl(decPanelWidth_Bu) - decDivLength_All * Math.Tan(CDbl(hete(2)))) / decDivLength_All)
                        hete.Add(CInt(strItemName), CDec(dbTheta))

                End Select
                '---------------------
            Next

            Return hete
        End If


        ' Reached only when pDivCount is 0, because every path through the Else branch returns.
        Return Nothing


    End Function

#End Region

End Class
