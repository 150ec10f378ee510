' Derives the panel angles of a crane arm from the arm and panel dimensions, and turns them into
' per-division load coefficients stored in the result table DT_ResultTaniOuryokuK. The dispatcher
' clears that table and picks an angle routine by arm type: box arms use the Type2 routine, two-
' and three-point arms the Type3 routine. It then runs a coefficient routine for every division
' row, passing the same angle list. Each angle list is a SortedList with keys 1–3 for arm-wide
' angles and keys formed from a division number followed by 6 or 7. The box-arm coefficient
' routine reads angle keys 1 and 7 from that list, so the angles must exist before it runs.
Option Strict On

Imports GalveTor.GsAttribute
Imports System.Math
Imports GalveTor.Share

Partial Public Class ExaminationData

#Region "メソッド"

#Region "起重機・塔体計算で用いる荷重計算メソッド"

    ''' <summary>『腕部の位置荷重Kg』算出処理Type=2(箱型)</summary>
    ''' <param name="pRv">計算対象レコードを参照するDataRowView</param>
    ''' <param name="pDrBase">検討データDataRow</param>
    ''' <param name="pSita">角度</param>
    ''' <param name="pDivView">分割番号順にソートされたDataView</param>
    ''' <param name="pSrcDt">結果出力元のDataTable</param>
    ''' <remarks></remarks>
    Private Sub CalcTaniOuryoku_K_TypeGwHane_Keisu(ByVal pRv As DataRowView,
                                             ByVal pDrBase As DataRow,
                                             ByVal pSita As SortedList(Of Integer, Decimal),
                                             ByVal pDivView As DataView,
                                             ByVal pSrcDt As DataTable)

        'パネル高さH,腕部高さGh,腕部長さL,パネル幅Bu,Bd
        Dim dPanelHeight_H As Decimal                 'パネル高さH
        Dim dArmHeight_Gh As Decimal                  '腕部高さGh
        Dim dArmLength_L As Decimal                   '腕部長さL
        Dim dPanelWidth_Bu As Decimal                 'パネル幅Bu
        Dim dPanelWidth_Bd As Decimal                 'パネル幅Bd

        Dim dArmLenPanelNakaCApex As Decimal            '先端から、パネル中心の距離 （St-B-7-P14）

        Dim dDivLenA As Decimal         '区間長さA
        Dim dDivLenC As Decimal         '区間長さC

        '#### 検討データの取得 ####
        Dim intAllDivCount As Integer = CInt(pDrBase("DivCount"))

        dDivLenA = AppBiz.GetDivLength_L(pDivView, intAllDivCount - 1, True)
        dDivLenC = AppBiz.GetDivLength_L(pDivView, intAllDivCount, False)

        dPanelHeight_H = CDec(pDrBase("PanelHeight_H"))
        dArmHeight_Gh = CDec(pDrBase("ArmHeight_Gh"))
        dArmLength_L = CDec(pDrBase("ArmLength_L"))
        dPanelWidth_Bu = CDec(pDrBase("PanelWidth_Bu"))
        dPanelWidth_Bd = CDec(pDrBase("PanelWidth_Bd"))


        dArmLenPanelNakaCApex = dArmLength_L - (dPanelWidth_Bd / 2) - dDivLenA

        Dim intDivNo As Integer = CInt(pRv("DivNo"))

        Dim bFutanSoku As Boolean = False '負担側
        Dim enuZaiGroup As AppBiz.EnumZaiGroupKbType = AppBiz.EnumZaiGroupKbType.IsNone
        Dim enuBuzaiCategory As AppBiz.EnumBuzaiCategoryKbType = AppBiz.EnumBuzaiCategoryKbType.IsNone
        Dim enuOuryokuType As AppBiz.EnumOuryokuKType = AppBiz.EnumOuryokuKType.IsNone

        Dim cont As String = String.Empty '事例結果の編集用
        Dim bIsKaiho As Boolean = False   '最後の開放材に到達したか？

        Dim dPu As Decimal = 1 'パネル荷重P
        Dim dPv As Decimal = 1 'パネル登り材荷重
        Dim dPzCP As Decimal = 1 '斜材荷重(張り材CP)
        Dim dCalcPx As Decimal = 0 'パネル荷重Px
        Dim dCalcPy As Decimal = 0 'パネル荷重Py
        Dim dCalcPz As Decimal = 0 'パネル荷重Pz
        Dim dKeisu As Decimal = 0  '算出した係数
        Dim drResult As DataRow = Nothing  '結果出力行
        Dim dSz As Decimal = 0    '側面材荷重S
        Dim dTu As Decimal = 0 '水平材の張り材荷重
        Dim dTv As Decimal = 0 '水平材の登り材荷重
        ' A zero arm length returns before any row is written, so the result table keeps only what
        ' other divisions wrote.
        If dArmLength_L = 0 Then Return
        ' Runs once for each target division from this record's division to the tip. intCount
        ' becomes the column suffix, so with 4 divisions a division-1 row gets columns ending _1
        ' through _4.
        For intCount As Integer = intDivNo To intAllDivCount
            ' The row is indexed by intDivNo, the record's own division, so every pass reads the
            ' same row. The view must be sorted by division number for index DivNo-1 to be that
            ' division.
            Dim drView As System.Data.DataRowView = pDivView(intDivNo - 1)
            Dim dDivLen_L As Decimal = CDec(drView("DivLength_L"))
            Dim dDivLenSum As Decimal = AppBiz.GetDivLength_L(pDivView, intCount, True)
            ' This is the overload whose third argument is an Integer. The target division and the
            ' total division count select the length used as the panel-centre distance.
            Dim dDivLenN As Decimal = AppBiz.GetDivLength_L(pDivView, intCount, intAllDivCount)
            ' Shifts that length by half the difference of the panel widths, e.g. N=3000, Bd=1200,
            ' Bu=1000 gives 3000-100=2900.
            Dim dLenNakaC As Decimal = dDivLenN - (dPanelWidth_Bd - dPanelWidth_Bu) / 2

            bFutanSoku = Not CBool(drView("SokumenZaiFlg"))
            If intAllDivCount = intCount Then                                       '検討区間が先端だったら
                bIsKaiho = True                                                     '開放材到達
            End If
            ' Only division 1 has a case, so records of any other division pass through the loop
            ' without writing anything.
            Select Case intDivNo
                Case 1

                    'パネル荷重Px
                    enuOuryokuType = AppBiz.EnumOuryokuKType.IsAP '腕の荷重Ga
                    ' The run L-Bu/2 is stretched by cos(angle 7) and divided by the top width.
                    ' For example L=5000, Bu=1000 and angle 7 = 0 give 1*(4500/1/1000)=4.5.
                    dCalcPx = CDec(CDbl(dPu) * (CDbl(dArmLength_L - dPanelWidth_Bu / 2) / Cos(CDbl(pSita(7))) / CDbl(dPanelWidth_Bu)))

                    enuZaiGroup = AppBiz.EnumZaiGroupKbType.IsShuZai
                    enuBuzaiCategory = AppBiz.EnumBuzaiCategoryKbType.IsShuZai
                    ' KeisuCore turns the raw load into the stored coefficient from the division
                    ' pair, material group, load type and angles. dTu and dTv are still zero here.
                    dKeisu = CalcTaniOuryoku_K_TypeGw_KeisuCore(intDivNo, intCount, enuZaiGroup, enuOuryokuType, dCalcPx, dTu, pSita, dPu)
                    ' An existing row for this division and material group is reused, so all load
                    ' types and target divisions of that pair collect on one row. Only when none
                    ' exists is a new row created, given default values, tagged with division and
                    ' groups, and added.
                    drResult = GetDivNoInZaiGroup(intDivNo, enuZaiGroup, pSrcDt)
                    If drResult Is Nothing Then
                        drResult = pSrcDt.NewRow()
                        ShareMethods.DataRowDefaultValue(drResult)
                        '部材区分を設定する
                        SetOuryokuRowData(drResult, intDivNo, enuZaiGroup, enuBuzaiCategory)
                        pSrcDt.Rows.Add(drResult)
                    End If
                    '結果をデータテーブルにセット
                    drResult(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(enuOuryokuType, 0), intCount)) = dKeisu

                    'パネル荷重Py
                    enuOuryokuType = AppBiz.EnumOuryokuKType.IsAV
                    ' The dLenNakaC terms cancel, leaving Pv/(tan angle1 - tan angle7), e.g. tan
                    ' values 0.5 and 0.25 give 4. If dLenNakaC is zero, 0/0 is NaN in Double and
                    ' CDec raises OverflowException.
                    dCalcPy = CDec(CDbl(dPv) * (CDbl(dLenNakaC) / (CDbl(dLenNakaC) * Tan(CDbl(pSita(1))) - CDbl(dLenNakaC) * Tan(CDbl(pSita(7))))))

                    enuZaiGroup = AppBiz.EnumZaiGroupKbType.IsShuZai
                    enuBuzaiCategory = AppBiz.EnumBuzaiCategoryKbType.IsShuZai
                    dKeisu = CalcTaniOuryoku_K_TypeGw_KeisuCore(intDivNo, intCount, enuZaiGroup, enuOuryokuType, dCalcPy, dTv, pSita, dPv)
                    drResult = GetDivNoInZaiGroup(intDivNo, enuZaiGroup, pSrcDt)
                    If drResult Is Nothing Then
                        drResult = pSrcDt.NewRow()
                        ShareMethods.DataRowDefaultValue(drResult)
                        '部材区分を設定する
                        SetOuryokuRowData(drResult, intDivNo, enuZaiGroup, enuBuzaiCategory)
                        pSrcDt.Rows.Add(drResult)
                    End If
                    '結果をデータテーブルにセット
                    drResult(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(enuOuryokuType, 0), intCount)) = dKeisu

                    ' The same Py load is stored again under the TuriZai group, which gets its own
                    ' row from the lookup. The load type stays IsAV.
                    enuZaiGroup = AppBiz.EnumZaiGroupKbType.IsTuriZai
                    enuBuzaiCategory = AppBiz.EnumBuzaiCategoryKbType.IsTuriZai
                    dKeisu = CalcTaniOuryoku_K_TypeGw_KeisuCore(intDivNo, intCount, enuZaiGroup, enuOuryokuType, dCalcPy, dTv, pSita, dPv)
                    drResult = GetDivNoInZaiGroup(intDivNo, enuZaiGroup, pSrcDt)
                    If drResult Is Nothing Then
                        drResult = pSrcDt.NewRow()
                        ShareMethods.DataRowDefaultValue(drResult)
                        '部材区分を設定する
                        SetOuryokuRowData(drResult, intDivNo, enuZaiGroup, enuBuzaiCategory)
                        pSrcDt.Rows.Add(drResult)
                    End If
                    '結果をデータテーブルにセット
                    drResult(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(enuOuryokuType, 0), intCount)) = dKeisu

                    '水平材
                    enuOuryokuType = AppBiz.EnumOuryokuKType.IsAH
                    ' For example Gh=500, L=5000, Bu=1000 and tan(angle 1)=0.5 give
                    ' 500/(4500-1000)≈0.1429.
                    dCalcPz = CDec(CDbl(dPzCP * dArmHeight_Gh) / (CDbl(dArmLength_L - dPanelWidth_Bu / 2) - CDbl(dArmHeight_Gh) / Tan(CDbl(pSita(1)))))

                    enuZaiGroup = AppBiz.EnumZaiGroupKbType.IsShuZai
                    enuBuzaiCategory = AppBiz.EnumBuzaiCategoryKbType.IsShuZai
                    ' The horizontal-member load is passed with dTv, as Py is, and with dPzCP as
                    ' its base load.
                    dKeisu = CalcTaniOuryoku_K_TypeGw_KeisuCore(intDivNo, intCount, enuZaiGroup, enuOuryokuType, dCalcPz, dTv, pSita, dPzCP)
                    drResult = GetDivNoInZaiGroup(intDivNo, enuZaiGroup, pSrcDt)
                    If drResult Is Nothing Then
                        drResult = pSrcDt.NewRow()
                        ShareMethods.DataRowDefaultValue(drResult)
                        SetOuryokuRowData(drResult, intDivNo, enuZaiGroup, enuBuzaiCategory)
                        pSrcDt.Rows.Add(drResult)
                    End If

                    ' The column name is the load type's first string attribute, an underscore and
                    ' the target division. Writing the same type and division again overwrites the
                    ' earlier value.
                    drResult(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(enuOuryokuType, 0), intCount)) = dKeisu

                    ' Stored a second time under TuriZai, as Py is. Px has no TuriZai entry.
                    enuZaiGroup = AppBiz.EnumZaiGroupKbType.IsTuriZai
                    enuBuzaiCategory = AppBiz.EnumBuzaiCategoryKbType.IsTuriZai
                    dKeisu = CalcTaniOuryoku_K_TypeGw_KeisuCore(intDivNo, intCount, enuZaiGroup, enuOuryokuType, dCalcPz, dTv, pSita, dPzCP)
                    drResult = GetDivNoInZaiGroup(intDivNo, enuZaiGroup, pSrcDt)
                    If drResult Is Nothing Then
                        drResult = pSrcDt.NewRow()
                        ShareMethods.DataRowDefaultValue(drResult)
                        SetOuryokuRowData(drResult, intDivNo, enuZaiGroup, enuBuzaiCategory)
                        pSrcDt.Rows.Add(drResult)
                    End If

                    drResult(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(enuOuryokuType, 0), intCount)) = dKeisu

            End Select

        Next intCount
    End Sub

    ''' <summary>『腕部の位置荷重Kg』算出処理Type=2</summary>
    ''' <param name="pDivCount">分割数</param>
    ''' <param name="pDrBase">検討データDataRow</param>
    ''' <param name="pDivView">分割番号順にソートされたDataView</param>
    ''' <remarks></remarks>
    Private Sub CalcTaniOuryoku_K_Type2(ByVal pDivCount As Integer,
                                                    ByVal pDrBase As DataRow,
                                                    ByVal pDivView As DataView,
                                                    ByVal pArmType As AppBiz.EnumArmTypeC)

        ' With no divisions the result table is left as it was, not cleared.
        If pDivCount = 0 Then
            Exit Sub
        End If

        Dim dtResult As DataTable = CalcDataSet.Tables("DT_ResultTaniOuryokuK")
        ' Cleared first so rows from an earlier calculation do not mix in, because the coefficient
        ' routines reuse any row they find for a division and group.
        dtResult.Clear()

        Dim sLstSita As SortedList(Of Integer, Decimal) = Nothing

        Dim drv As DataRowView

        ' Arm types other than these three leave the cleared table empty.
        Select Case pArmType
            Case AppBiz.EnumArmTypeC.IsHako
                ' The angles are built before the loop because each coefficient call reads them
                ' from this list. The list is Nothing when the arm length or division count is
                ' zero.
                sLstSita = CalcTaniOuryoku_K_Type2_Angle(pDivCount, pDrBase, pDivView)

                For Each drv In pDivView
                    '角度と腕部長さLにより軸力を求める
                    CalcTaniOuryoku_K_Type2_Keisu(drv, pDrBase, sLstSita, pDivView, dtResult)
                Next

            ' Two- and three-point arms share the Type3 routines. The arm type is passed on so
            ' they can derive the support count.
            Case AppBiz.EnumArmTypeC.Is2ten
                sLstSita = CalcTaniOuryoku_K_Type3_Angle(pDivCount, pDrBase, pDivView, pArmType)

                For Each drv In pDivView
                    '角度と腕部長さLにより軸力を求める
                    CalcTaniOuryoku_K_Type3_Keisu(drv, pDrBase, sLstSita, pDivView, dtResult, pArmType)
                Next

            Case AppBiz.EnumArmTypeC.Is3ten
                sLstSita = CalcTaniOuryoku_K_Type3_Angle(pDivCount, pDrBase, pDivView, pArmType)

                For Each drv In pDivView
                    '角度と腕部長さLにより軸力を求める
                    CalcTaniOuryoku_K_Type3_Keisu(drv, pDrBase, sLstSita, pDivView, dtResult, pArmType)
                Next
        End Select

        ' Marks every added or changed row as unchanged, so later code sees no pending edits.
        dtResult.AcceptChanges()
    End Sub

    ''' <summary>『腕部の位置荷重Kg』算出処理Type=2_角度</summary>
    ''' <param name="pDivCount">分割数</param>
    ''' <param name="pDrBase">検討データDataRow</param>
    ''' <param name="pDivView">分割番号順にソートされたDataView</param>
    ''' <remarks></remarks>
    Private Function CalcTaniOuryoku_K_Type2_Angle(ByVal pDivCount As Integer,
                                                        ByVal pDrBase As DataRow,
                                                        ByVal pDivView As DataView) As SortedList(Of Integer, Decimal)

        If pDivCount = 0 Then
            Return Nothing
        End If

        Dim dTan As Double                   'Tan
        Dim dPanelHeight_H As Decimal        'パネル高さH
        Dim dArmLength_L As Decimal          '腕部長さL
        Dim dPanelWidth_Bu As Decimal        'パネル幅Bu
        Dim dPanelWidth_Bd As Decimal        'パネル幅Bd
        Dim dArmTopWidth_Ad As Decimal       '腕先端幅Ad

        Dim dSokumenZaiLenNakaC As Decimal   'パネル中心位置での側面材長さ（St-B-6-9)

        Dim intDivNo As Integer
        Dim intDivCount As Integer
        Dim bFutanSoku As Boolean

        Dim sltS As New SortedList(Of Integer, Decimal)     'S/Pの角度を保持

        intDivNo = 0
        intDivCount = 0

        bFutanSoku = False

        'アクチュアル角度の算出(B-6-2-[1]～[4])
        dPanelHeight_H = CDec(pDrBase("PanelHeight_H"))             'パネル高さH
        dArmLength_L = CDec(pDrBase("ArmLength_L"))                 '腕部長さL
        dPanelWidth_Bu = CDec(pDrBase("PanelWidth_Bu"))             'パネル幅Bu
        dPanelWidth_Bd = CDec(pDrBase("PanelWidth_Bd"))             'パネル幅Bd
        dArmTopWidth_Ad = CDec(pDrBase("ArmTopWidth_Ad"))           '腕先端幅Ad

        dSokumenZaiLenNakaC = 0

        '-aS
        If dArmLength_L = 0 Then
            ' A zero arm length returns Nothing before any angle is added, so callers get no list
            ' at all.
            Return Nothing
        End If

        dTan = 0.0
        ' Angle 1 is full panel height over the run from the top panel edge. For example H=1000,
        ' L=5000, Bu=1000 give atan(1000/4500)≈0.2187.
        dTan = Atan(CDbl(dPanelHeight_H / (dArmLength_L - (dPanelWidth_Bu / 2))))
        sltS.Add(1, CDec(dTan))

        'dtanφ2 B-6-2[2]
        dTan = Atan(CDbl(((dPanelWidth_Bd - dArmTopWidth_Ad) / 2) / (dArmLength_L - (dPanelWidth_Bd / 2))))
        ' Angle 2 is half the width taper over the run from the bottom panel edge. For example
        ' Bd=1200, Ad=400, L=5000 give atan(400/4400)≈0.0907.
        sltS.Add(2, CDec(dTan))


        'dtanφ3 B-6-2[3]
        dTan = Atan(CDbl((dPanelWidth_Bu - dArmTopWidth_Ad) / 2) / (CDbl(dArmLength_L - (dPanelWidth_Bu / 2)) / Cos(CDbl(sltS(1)))))

        ' The run is the slope length (L-Bu/2)/cos(angle 1). With the values above,
        ' 4500/0.976≈4610 and rise (1000-400)/2=300 give atan≈0.065.
        sltS.Add(3, CDec(dTan))

        Dim drv As DataRowView
        ' Each division adds keys made of its number followed by 6 or 7, e.g. division 2 gives 26
        ' and 27 and division 12 gives 126 and 127. Such keys never equal 1–3, but a repeated
        ' DivNo makes SortedList.Add throw ArgumentException.
        For Each drv In pDivView
            intDivNo = CInt(drv("DivNo"))

            'dtanφ4_1 6-2[4-1]
            Dim dCalcDivLenL1 As Decimal
            Dim dCalcDivLenL2 As Decimal
            Dim dCalcDivLenL3 As Decimal
            Dim dCalcLenAN As Decimal

            dCalcDivLenL1 = CDec(drv("DivLength_L"))        'st-B-2-7-2-[5]-[1]
            dCalcDivLenL2 = AppBiz.GetDivLength_L(pDivView, pDivCount, False)     'st-B-2-7-2-[5]-[2]
            dCalcDivLenL3 = AppBiz.GetDivLength_L(pDivView, intDivNo, True)         'st-B-2-7-2-[5]-[3]
            ' Same arguments as the length A used by the box-arm coefficient routine.
            dCalcLenAN = AppBiz.GetDivLength_L(pDivView, pDivCount - 1, True)    'st-B-2-7-2-[5]-[4]

            Dim dAtnLen As Double = 0
            Dim dAtnLen2 As Double = 0
            Dim dAtnLen3 As Double = 0
            Dim dPanelNumber As String = String.Empty

            ' The value is the same for every row, e.g. L=5000, Bu=1000, A=3000 give 1500. Only
            ' the last division's 7 key reads it.
            dSokumenZaiLenNakaC = dArmLength_L - (dPanelWidth_Bu / 2) - dCalcLenAN

            bFutanSoku = Not CBool(drv("SokumenZaiFlg"))

            ' Case order matters: division 1 is caught first even when it is also the last
            ' division, so a single-division arm gets only key 16.
            Select Case intDivNo
                Case 1
                    dPanelNumber = String.Format("{0}{1}", intDivNo, 6)

                    ' The rise is the tip width plus the taper over this division's length at
                    ' angle 2. For example Ad=400, L1=1000, tan(angle 2)=0.0909 give
                    ' atan(490.9/1000)≈0.456.
                    dTan = Atan((CDbl(dArmTopWidth_Ad) + CDbl(dCalcDivLenL1) * Tan(CDbl(sltS(2)))) / CDbl(dCalcDivLenL1))
                    sltS.Add(CInt(dPanelNumber), CDec(dTan))

                Case Is < pDivCount
                    '4_3
                    dPanelNumber = String.Format("{0}{1}", intDivNo, 7)

                    ' The height reached at angle 1 over L3 is spread over this division's own
                    ' length.
                    dTan = Atan(CDbl(dCalcDivLenL3) * Tan(CDbl(sltS(1))) / CDbl(dCalcDivLenL1))
                    sltS.Add(CInt(dPanelNumber), CDec(dTan))


                    '4_2
                    dPanelNumber = String.Format("{0}{1}", intDivNo, 6)
                    ' The taper is taken over 2*(L3-L1)+L1. For example L3=2500, L1=1000 give
                    ' 4000, then 4000*0.0909≈363.6 and atan((400+363.6)/1000)≈0.652.
                    dTan = Atan((CDbl(dArmTopWidth_Ad) + CDbl(2 * (dCalcDivLenL3 - dCalcDivLenL1) + dCalcDivLenL1) * Tan(CDbl(sltS(2)))) / CDbl(dCalcDivLenL1))
                    sltS.Add(CInt(dPanelNumber), CDec(dTan))
                ' Covers the last division and any DivNo above pDivCount.
                Case Else
                    '4_3
                    dPanelNumber = String.Format("{0}{1}", intDivNo, 7)
                    ' Full height over the centre distance computed above. A zero distance makes
                    ' the Decimal division throw DivideByZeroException.
                    dTan = Atan(CDbl(dPanelHeight_H / dSokumenZaiLenNakaC))
                    sltS.Add(CInt(dPanelNumber), CDec(dTan))

                    '4_2
                    dPanelNumber = String.Format("{0}{1}", intDivNo, 6)
                    dTan = Atan((CDbl(dArmTopWidth_Ad) + CDbl(2 * (dCalcDivLenL3 - dCalcDivLenL1) + dCalcDivLenL1) * Tan(CDbl(sltS(2)))) / CDbl(dCalcDivLenL1))
                    sltS.Add(CInt(dPanelNumber), CDec(dTan))

            End Select

        Next


        Return sltS

    End Function

    ''' <summary>『腕部の位置荷重Kg』算出処理Type=3_角度</summary>
    ''' <param name="pDivCount">分割数</param>
    ''' <param name="pDrBase">検討データDataRow</param>
    ''' <param name="pDivView">分割番号順にソートされたDataView</param>
    ''' <remarks></remarks>
    Private Function CalcTaniOuryoku_K_Type3_Angle(ByVal pDivCount As Integer,
                                                        ByVal pDrBase As DataRow,
                                                        ByVal pDivView As DataView,
                                                        ByVal pArmType As AppBiz.EnumArmTypeC) As SortedList(Of Integer, Decimal)

        If pDivCount = 0 Then
            Return Nothing
        End If

        Dim dTan As Double                   'Tan
        Dim dPanelHeight_H As Decimal        'パネル高さH
        Dim dArmLength_L As Decimal          '腕部長さL
        Dim dPanelWidth_Bu As Decimal        'パネル幅Bu
        Dim dPanelWidth_Bd As Decimal        'パネル幅Bd
        Dim dArmTopWidth_Ad As Decimal       '腕先端幅Ad
        Dim dArmTopHeight_Ah As Decimal      '腕天秤高さAh（天板下面から中心までの距離）
        Dim dArmTopWidth_Aw As Decimal       '先端幅Aw

        Dim dSokumenZaiLenNakaC As Decimal  'パネル中心位置での側面材長さ（St-B-6-9)

        Dim intDivNo As Integer
        Dim intDivCount As Integer
        Dim bFutanSoku As Boolean

        Dim sltS As New SortedList(Of Integer, Decimal)     'S/Pの角度を保持

        intDivNo = 0
        intDivCount = 0

        bFutanSoku = False

        'アクチュアル角度の算出(B-6-2-[1]～[4])
        dPanelHeight_H = CDec(pDrBase("PanelHeight_H"))             'パネル高さH
        dArmLength_L = CDec(pDrBase("ArmLength_L"))                 '腕部長さL
        dPanelWidth_Bu = CDec(pDrBase("PanelWidth_Bu"))             'パネル幅Bu
        dPanelWidth_Bd = CDec(pDrBase("PanelWidth_Bd"))             'パネル幅Bd
        dArmTopWidth_Ad = CDec(pDrBase("ArmTopWidth_Ad"))           '腕先端幅Ad
        dArmTopHeight_Ah = CDec(pDrBase("ArmTopHeight_Ah"))         '腕天秤高さAh
        dArmTopWidth_Aw = CDec(pDrBase("ArmTopWidth_Aw"))           '先端幅Aw

        dSokumenZaiLenNakaC = 0

        Dim intSitenCount As Integer = 0
        ' Support count: 1 for two-point, 2 for three-point, 0 otherwise. It shortens the angle-2
        ' run and sets how many leading divisions take the first branch below.
        Select Case pArmType
            Case AppBiz.EnumArmTypeC.Is2ten
                intSitenCount = 1

            Case AppBiz.EnumArmTypeC.Is3ten
                intSitenCount = 2
        End Select

        '-aS
        If dArmLength_L = 0 Then
            Return Nothing
        End If

        dTan = 0.0
        ' Height and run are both reduced by the tip member, e.g. H=1000, Ah=200, L=5000, Aw=500,
        ' Bu=1000 give atan(800/4000)≈0.1974.
        dTan = Atan(CDbl((dPanelHeight_H - dArmTopHeight_Ah) / (dArmLength_L - dArmTopWidth_Aw - (dPanelWidth_Bu / 2))))
        sltS.Add(1, CDec(dTan))

        'dtanφ2 B-6-2[2]
        dTan = Atan(CDbl(((dPanelWidth_Bd - dArmTopWidth_Ad) / 2) / (dArmLength_L - (dArmTopWidth_Aw * intSitenCount) - (dPanelWidth_Bd / 2))))
        ' Aw is subtracted once per support. For a three-point arm with Bd=1200 and Ad=400 this
        ' gives atan(400/(5000-1000-600))≈0.1171.
        sltS.Add(2, CDec(dTan))


        'dtanφ3 B-6-2[3]
        dTan = Atan(CDbl((dPanelWidth_Bu - dArmTopWidth_Ad) / 2) / (CDbl(dArmLength_L - dArmTopWidth_Aw - (dPanelWidth_Bu / 2)) / Cos(CDbl(sltS(1)))))
        ' As in Type2, but the run is shortened by Aw once, whatever the support count.
        sltS.Add(3, CDec(dTan))

        Dim drv As DataRowView

        ' Same key scheme as Type2, but here every division adds both its 6 and 7 keys.
        For Each drv In pDivView
            intDivNo = CInt(drv("DivNo"))

            'dtanφ4_1 6-2[4-1]
            Dim dCalcDivLenL1 As Decimal
            Dim dCalcDivLenL2 As Decimal
            Dim dCalcDivLenL2_1 As Decimal
            Dim dCalcDivLenL3 As Decimal
            Dim dCalcLenAN As Decimal

            dCalcDivLenL1 = CDec(drv("DivLength_L"))        'st-B-2-7-2-[5]-[1]
            dCalcLenAN = AppBiz.GetDivLength_L(pDivView, pDivCount - 1, True)    'st-B-2-7-2-[5]-[4]

            Dim dPanelNumber As String = String.Empty

            Dim dCalcDivLen_4 As Decimal
            Dim dCalcDivLen_4_1 As Decimal
            Dim dCalcDivLen_4_2 As Decimal

            'st-B-2-7-2-[4]
            dCalcDivLen_4 = CDec(CDbl(dPanelHeight_H) / Tan(CDbl(sltS(1))) - CDbl((dPanelWidth_Bd - dPanelWidth_Bu) / 2))
            'st-B-2-7-2-[4]-[1]～[3]'intDivNoよりも大きい区間長さ
            dCalcDivLen_4_1 = 0
            ' dCalcDivLen_4 is the run at angle 1 for full height, less half the width difference.
            ' The lengths of the divisions after this one, counted up to pDivView.Count, are
            ' subtracted from it, and nothing is subtracted for the last row.
            If intDivNo < pDivView.Count Then
                dCalcDivLen_4_1 = AppBiz.GetDivLength_L_Core(pDivView, intDivNo + 1, pDivView.Count, True)
            End If

            ' For example tan(angle 1)=0.2 and H=1000 give 5000; Bd-Bu=200 leaves 4900; 3000 of
            ' later divisions leaves 1900.
            dCalcDivLen_4_2 = dCalcDivLen_4 - dCalcDivLen_4_1

            dCalcDivLenL2 = 0
            dCalcDivLenL2_1 = 0
            dCalcDivLenL3 = 0 'st-B-2-7-2-[5]-[3]
            ' Only divisions past the supports get lengths measured from the first division after
            ' the supports. For the others these stay zero, and their branch does not read them.
            If intDivNo > intSitenCount Then '1と計算順を入れ替え
                dCalcDivLenL2 = AppBiz.GetDivLength_L_Core(pDivView, intSitenCount + 1, pDivView.Count, False)     'st-B-2-7-2-[5]-[2]
                dCalcDivLenL2_1 = AppBiz.GetDivLength_L_Core(pDivView, intSitenCount + 1, intDivNo, True)
                dCalcDivLenL3 = AppBiz.GetDivLength_L_Core(pDivView, intSitenCount + 1, pDivView.Count - 1, True)
            End If

            dSokumenZaiLenNakaC = dArmLength_L - (dPanelWidth_Bu / 2) - dCalcLenAN
            bFutanSoku = Not CBool(drv("SokumenZaiFlg"))

            Select Case intDivNo
                ' Divisions numbered up to the support count take this branch. With a support
                ' count of 0 no division matches.
                Case Is <= intSitenCount
                    dPanelNumber = String.Format("{0}{1}", intDivNo, 7)
                    ' For example 1900*0.2/1000=0.38 gives atan≈0.3631.
                    dTan = Atan(CDbl(dCalcDivLen_4_2) * Tan(CDbl(sltS(1))) / CDbl(dCalcDivLenL1))
                    sltS.Add(CInt(dPanelNumber), CDec(dTan))

                    dPanelNumber = String.Format("{0}{1}", intDivNo, 6)
                    ' The value is the same for every support division: half the tip width over
                    ' Aw, e.g. 200/500=0.4 gives ≈0.3805. Aw of zero makes the Decimal division
                    ' throw.
                    dTan = Atan(CDbl((dArmTopWidth_Ad / 2) / dArmTopWidth_Aw))
                    sltS.Add(CInt(dPanelNumber), CDec(dTan))

                Case Is < pDivCount
                    '4_3
                    dPanelNumber = String.Format("{0}{1}", intDivNo, 7)
                    dTan = Atan(CDbl(dCalcDivLen_4_2) * Tan(CDbl(sltS(1))) / CDbl(dCalcDivLenL1))
                    sltS.Add(CInt(dPanelNumber), CDec(dTan))

                    '4_2
                    dPanelNumber = String.Format("{0}{1}", intDivNo, 6)
                    ' The formula matches Type2, but L2_1 is measured from the first division
                    ' after the supports rather than from division 1.
                    dTan = Atan((CDbl(dArmTopWidth_Ad) + CDbl(2 * (dCalcDivLenL2_1 - dCalcDivLenL1) + dCalcDivLenL1) * Tan(CDbl(sltS(2)))) / CDbl(dCalcDivLenL1))
                    sltS.Add(CInt(dPanelNumber), CDec(dTan))

                Case Else
                    '4_3
                    dPanelNumber = String.Format("{0}{1}", intDivNo, 7)
                    ' Same centre-distance angle as in Type2. Here the distance is also taken from
                    ' the plain arm length, without Aw.
                    dTan = Atan(CDbl(dPanelHeight_H / dSokumenZaiLenNakaC))
                    sltS.Add(CInt(dPanelNumber), CDec(dTan))

                    '4_2
                    dPanelNumber = String.Format("{0}{1}", intDivNo, 6)
                    dTan = Atan((CDbl(dArmTopWidth_Ad) + CDbl(2 * (dCalcDivLenL2_1 - dCalcDivLenL1) + dCalcDivLenL1) * Tan(CDbl(sltS(2)))) / CDbl(dCalcDivLenL1))
                    sltS.Add(CInt(dPanelNumber), CDec(dTan))
            End Select

        Next

        Return sltS

    End Function

#End Region

#End Region

End Class
