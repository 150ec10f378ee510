' Computes unit external-force coefficients for the sloped section of a V-type chokan casing and
' writes them into a result DataTable, one row per division number and member group, one column
' per force type and division. The single routine reads the geometry from a base row and takes
' angles from pSita by key. For each value it uses GetDivNoInZaiGroup to get an existing row, or
' builds one through DataRowDefaultValue and SetOuryokuRowData and adds it. Divisions 1 to
' DivCount-1 are filled first. The last division then reuses the AP, AV and AH values left by that
' loop to derive the Σ totals and their differences.
Imports GalveTor.TALRITEC.AppBiz

Partial Public Class ExaminationData


    ''' <summary>
    ''' タイプＶチョ－カン筐体 傾斜断面の外力算出
    ''' </summary>
    ''' <param name="pDrBase">ベースとなる行</param>
    ''' <param name="pSita">角度</param>
    ''' <param name="pDivView">区間の長さのビュー</param>
    ''' <param name="pSrcDt">算出結果を出力するデータテーブル</param>
    ''' <param name="pGaishiType">外部入力区分</param>
    Private Sub CalcTaniOuryoku_K_TypeVChokan_Keisu(ByVal pDrBase As DataRow,
                                                    ByVal pSita As SortedList(Of Integer, Decimal),
                                                    ByVal pDivView As DataView,
                                                    ByVal pSrcDt As DataTable,
                                                    ByVal pGaishiType As EnumVGaishiType)
        Dim divcount As Integer = pDrBase("DivCount")
        ' Only one length is fetched, the one returned for divcount - 1, and every formula below
        ' uses it for every division.
        Dim dblDivL As Decimal = GetDivLength_L(pDivView, divcount - 1, True)
        Dim dblPanelH As Decimal = pDrBase("PanelHeight_H") 'パネル長さ（縦）
        Dim dblArmL As Decimal = pDrBase("ArmLength_L") '腕長さ（全長）
        Dim dblPanelWB_Hue As Decimal = pDrBase("PanelWidth_Bu") '傾斜を含むパネル幅（各区間の上端）
        Dim dblPanelWB_Shita As Decimal = pDrBase("PanelWidth_Bd") '傾斜を含むパネル幅（各区間の下端）
        Dim dblVHeightVh As Decimal = pDrBase("VHeight_Vh") '筐体Ｖ部高さ
        Dim intStartNo As Integer = 1
        Dim pDivCount As Integer = divcount
        Dim intDivNo As Integer = 0
        Dim n As Integer        '区間区切りのインデックス

        ' A zero arm length ends the method before any row is created or written, leaving pSrcDt
        ' unchanged.
        If dblArmL = 0 Then
            Return
        End If

        Dim pZaiGroup As EnumZaiGroupKbType = EnumZaiGroupKbType.IsNone 'パネルの治具区分（筐体の場合、部材種別は同じ）
        Dim pBuzaiCategory As EnumBuzaiCategoryKbType = EnumBuzaiCategoryKbType.IsNone
        Dim pZaiType As EnumOuryokuKType = EnumOuryokuKType.IsNone

        ' The width and V-height factors are fixed at 1, so every value written is a coefficient
        ' per unit load. With these at 1, dbl_AP reduces to 1/(4·tan θ2) and dbl_AV to 1/(2·tan
        ' θ1), since the division length cancels.
        Dim pWBh As Decimal = 1
        Dim pWBb As Decimal = 1
        Dim dblVH As Decimal = 1

        ' These three keep their last loop values and are read again in the last-division block.
        ' If DivCount is 1 the loop does not run, and they are still 0 there.
        Dim dbl_AP As Decimal = 0 '区間下辺上のAP
        Dim dbl_AV As Decimal = 0 '区間下辺上のAV
        Dim dbl_AH As Decimal = 0 '区間下辺上のAH
        Dim dblAPTon As Decimal = 0 'ΣＡＰ
        Dim dblAVTon As Decimal = 0 'ΣＡＶ
        Dim dblAHTon As Decimal = 0 'ΣＡＨ
        Dim dblValue As Decimal = 0 'セルに入力する値

        Dim strKey As String = String.Empty
        Dim dicRow As DataRow = Nothing 'データテーブル用の行

        '**********************************************************************************
        ' 区間数-1までのＡＰ・ＡＶ・ＡＨを算出
        '**********************************************************************************
        For n = intStartNo To pDivCount - 1
            ' Every pass writes into the division-1 row of each group, and n only picks the column
            ' suffix. Nothing in the formulas depends on n, so each column gets the same values.
            intDivNo = 1
            pZaiType = EnumOuryokuKType.IsAP
            '①ＡＰ外力
            dbl_AP = (pWBh / 2 * dblDivL) / (2 * dblDivL * Math.Tan(pSita(2)))
            pZaiGroup = EnumZaiGroupKbType.IsShuZai  '主材
            pBuzaiCategory = EnumBuzaiCategoryKbType.IsShuZai
            dblValue = dbl_AP / Math.Cos(pSita(2))
            '表示用の行を取得する
            dicRow = GetDivNoInZaiGroup(intDivNo, pZaiGroup, pSrcDt)
            If dicRow Is Nothing Then
                dicRow = pSrcDt.NewRow()
                GalveTor.Share.ShareMethods.DataRowDefaultValue(dicRow)
                Call SetOuryokuRowData(dicRow, intDivNo, pZaiGroup, pBuzaiCategory)
                pSrcDt.Rows.Add(dicRow)
            End If
            ' The column name is the enum's first string attribute, an underscore and n; for n = 2
            ' the AP value goes to "<AP attribute>_2". The column must already exist in pSrcDt, or
            ' the DataRow indexer throws.
            dicRow(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(pZaiType, 0), n)) = dblValue

            '②ＡＶ
            pZaiType = EnumOuryokuKType.IsAV
            dbl_AV = (dblVH / 2 * dblDivL) / (dblDivL * Math.Tan(pSita(1)))
            pZaiGroup = EnumZaiGroupKbType.IsShuZai  '主材
            pBuzaiCategory = EnumBuzaiCategoryKbType.IsShuZai
            ' The main-member AV adds dblVH/2·L/2/Vh = L/(4·Vh) before dividing by cos θ2; with L
            ' = 1000 and Vh = 500 that adds 0.5.
            dblValue = (dbl_AV + dblVH / 2 * dblDivL / 2 / dblVHeightVh) / Math.Cos(pSita(2))
            '表示用の行を取得する
            dicRow = GetDivNoInZaiGroup(intDivNo, pZaiGroup, pSrcDt)
            If dicRow Is Nothing Then
                dicRow = pSrcDt.NewRow()
                GalveTor.Share.ShareMethods.DataRowDefaultValue(dicRow)
                Call SetOuryokuRowData(dicRow, intDivNo, pZaiGroup, pBuzaiCategory)
                pSrcDt.Rows.Add(dicRow)
            End If
            dicRow(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(pZaiType, 0), n)) = dblValue

            pZaiGroup = EnumZaiGroupKbType.IsTuriZai '吊材
            pBuzaiCategory = EnumBuzaiCategoryKbType.IsTuriZai
            ' The suspension member projects AV through θ1 and θ3 rather than θ2.
            dblValue = dbl_AV / Math.Cos(pSita(1)) / Math.Cos(pSita(3))
            '表示用の行を取得する
            dicRow = GetDivNoInZaiGroup(intDivNo, pZaiGroup, pSrcDt)
            If dicRow Is Nothing Then
                dicRow = pSrcDt.NewRow()
                GalveTor.Share.ShareMethods.DataRowDefaultValue(dicRow)
                Call SetOuryokuRowData(dicRow, intDivNo, pZaiGroup, pBuzaiCategory)
                pSrcDt.Rows.Add(dicRow)
            End If
            dicRow(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(pZaiType, 0), n)) = dblValue

            '③ＡＨ
            pZaiType = EnumOuryokuKType.IsAH
            ' Worked case: Vh = 500, L = 1000, ArmL = 3000, Bu = 400 and H = 800 give 1 × 500/1000
            ' × (3000 − 200)/800 + 1 = 0.5 × 2800/800 + 1 = 2.75.
            dbl_AH = pWBb * dblVHeightVh / dblDivL * (dblArmL - dblPanelWB_Hue / 2) / dblPanelH + pWBb
            pZaiGroup = EnumZaiGroupKbType.IsShuZai  '主材
            pBuzaiCategory = EnumBuzaiCategoryKbType.IsShuZai
            ' The main member subtracts half the unit load, so the case above gives (2.75 −
            ' 0.5)/cos θ2 = 2.25/cos θ2.
            dblValue = (dbl_AH - pWBb / 2) / Math.Cos(pSita(2))
            '表示用の行を取得する
            dicRow = GetDivNoInZaiGroup(intDivNo, pZaiGroup, pSrcDt)
            If dicRow Is Nothing Then
                dicRow = pSrcDt.NewRow()
                GalveTor.Share.ShareMethods.DataRowDefaultValue(dicRow)
                Call SetOuryokuRowData(dicRow, intDivNo, pZaiGroup, pBuzaiCategory)
                pSrcDt.Rows.Add(dicRow)
            End If
            dicRow(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(pZaiType, 0), n)) = dblValue

            pZaiGroup = EnumZaiGroupKbType.IsTuriZai '吊材
            pBuzaiCategory = EnumBuzaiCategoryKbType.IsTuriZai
            ' The suspension member subtracts the whole unit load, 2.75 − 1 = 1.75, then divides
            ' by cos θ1 and cos θ3.
            dblValue = (dbl_AH - pWBb) / Math.Cos(pSita(1)) / Math.Cos(pSita(3))
            '表示用の行を取得する
            dicRow = GetDivNoInZaiGroup(intDivNo, pZaiGroup, pSrcDt)
            If dicRow Is Nothing Then
                dicRow = pSrcDt.NewRow()
                GalveTor.Share.ShareMethods.DataRowDefaultValue(dicRow)
                Call SetOuryokuRowData(dicRow, intDivNo, pZaiGroup, pBuzaiCategory)
                pSrcDt.Rows.Add(dicRow)
            End If
            dicRow(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(pZaiType, 0), n)) = dblValue

        Next n

        '***********************************************************
        '*区間数の時
        '***********************************************************
        '①ＡＰ外力
        '②ΣＡＶ
        '③ΣＡＨ
        intDivNo = divcount
        pZaiType = EnumOuryokuKType.IsAP
        '①ＡＰ外力
        dblAPTon = pWBh / 2 * ((dblArmL - (dblPanelWB_Shita / 2)) + ((dblArmL - dblDivL) - (dblPanelWB_Shita / 2))) / dblPanelWB_Shita

        pZaiGroup = EnumZaiGroupKbType.IsShuZai  '主材
        pBuzaiCategory = EnumBuzaiCategoryKbType.IsShuZai
        ' The main member reuses dbl_AP from the loop, not ΣAP.
        dblValue = dbl_AP / Math.Cos(pSita(2))
        '表示用の行を取得する
        dicRow = GetDivNoInZaiGroup(intDivNo, pZaiGroup, pSrcDt)
        If dicRow Is Nothing Then
            dicRow = pSrcDt.NewRow()
            GalveTor.Share.ShareMethods.DataRowDefaultValue(dicRow)
            Call SetOuryokuRowData(dicRow, intDivNo, pZaiGroup, pBuzaiCategory)
            pSrcDt.Rows.Add(dicRow)
        End If
        dicRow(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(pZaiType, 0), pDivCount)) = dblValue

        pZaiGroup = EnumZaiGroupKbType.IsHeimenShaZai
        pBuzaiCategory = EnumBuzaiCategoryKbType.IsHeimenZai
        ' The angle key joins the division count and the group's integer value as text, so
        ' DivCount 3 and a group value of 5 give "35". Passing this String to the Integer-keyed
        ' pSita relies on implicit conversion, so it must parse to a key present in the list.
        strKey = String.Format("{0}{1}", pDivCount, CInt(pZaiGroup))
        ' The plan diagonal takes the remainder ΣAP − AP over the cosine of its own keyed angle.
        dblValue = (dblAPTon - dbl_AP) / Math.Cos(pSita(strKey))
        '表示用の行を取得する
        dicRow = GetDivNoInZaiGroup(intDivNo, pZaiGroup, pSrcDt)
        If dicRow Is Nothing Then
            dicRow = pSrcDt.NewRow()
            GalveTor.Share.ShareMethods.DataRowDefaultValue(dicRow)
            Call SetOuryokuRowData(dicRow, intDivNo, pZaiGroup, pBuzaiCategory)
            pSrcDt.Rows.Add(dicRow)
        End If
        dicRow(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(pZaiType, 0), pDivCount)) = dblValue

        pZaiGroup = EnumZaiGroupKbType.IsHeimenSuiheiZai
        pBuzaiCategory = EnumBuzaiCategoryKbType.IsHeimenZai
        strKey = String.Format("{0}{1}", pDivCount, CInt(pZaiGroup))
        ' The plan horizontal AP is a fixed quarter of the unit load, 0.25, independent of
        ' geometry and angle.
        dblValue = pWBh / 4
        '表示用の行を取得する
        dicRow = GetDivNoInZaiGroup(intDivNo, pZaiGroup, pSrcDt)
        If dicRow Is Nothing Then
            dicRow = pSrcDt.NewRow()
            GalveTor.Share.ShareMethods.DataRowDefaultValue(dicRow)
            Call SetOuryokuRowData(dicRow, intDivNo, pZaiGroup, pBuzaiCategory)
            pSrcDt.Rows.Add(dicRow)
        End If
        dicRow(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(pZaiType, 0), pDivCount)) = dblValue

        '②ΣＡＶ
        pZaiType = EnumOuryokuKType.IsAV
        ' ΣAV is half of (2·(ArmL − Bu/2) − L), divided by H. With ArmL 3000, Bu 400, L 1000 and H
        ' 800 this is 0.5 × 4600/800 = 2.875.
        dblAVTon = (dblVH / 2 * (2 * (dblArmL - dblPanelWB_Hue / 2) - dblDivL)) / dblPanelH
        pZaiGroup = EnumZaiGroupKbType.IsShuZai  '主材
        pBuzaiCategory = EnumBuzaiCategoryKbType.IsShuZai
        ' This adds the same L/(4·Vh) increment as the loop's main member, but to ΣAV instead of
        ' AV.
        dblValue = (dblAVTon + dblVH / 2 * dblDivL / 2 / dblVHeightVh) / Math.Cos(pSita(2))
        '表示用の行を取得する
        dicRow = GetDivNoInZaiGroup(intDivNo, pZaiGroup, pSrcDt)
        If dicRow Is Nothing Then
            dicRow = pSrcDt.NewRow()
            GalveTor.Share.ShareMethods.DataRowDefaultValue(dicRow)
            Call SetOuryokuRowData(dicRow, intDivNo, pZaiGroup, pBuzaiCategory)
            pSrcDt.Rows.Add(dicRow)
        End If
        dicRow(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(pZaiType, 0), pDivCount)) = dblValue

        pZaiGroup = EnumZaiGroupKbType.IsTuriZai '吊材
        pBuzaiCategory = EnumBuzaiCategoryKbType.IsTuriZai
        ' The suspension value repeats the loop formula, using the last dbl_AV.
        dblValue = dbl_AV / Math.Cos(pSita(1)) / Math.Cos(pSita(3))
        '表示用の行を取得する
        dicRow = GetDivNoInZaiGroup(intDivNo, pZaiGroup, pSrcDt)
        If dicRow Is Nothing Then
            dicRow = pSrcDt.NewRow()
            GalveTor.Share.ShareMethods.DataRowDefaultValue(dicRow)
            Call SetOuryokuRowData(dicRow, intDivNo, pZaiGroup, pBuzaiCategory)
            pSrcDt.Rows.Add(dicRow)
        End If
        dicRow(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(pZaiType, 0), pDivCount)) = dblValue

        pZaiGroup = EnumZaiGroupKbType.IsSokumenShaZai
        pBuzaiCategory = EnumBuzaiCategoryKbType.IsSokumenZai
        strKey = String.Format("{0}{1}", pDivCount, CInt(pZaiGroup))
        ' The side diagonal gets ΣAV − AV over its keyed angle.
        dblValue = (dblAVTon - dbl_AV) / Math.Cos(pSita(strKey))
        '表示用の行を取得する
        dicRow = GetDivNoInZaiGroup(intDivNo, pZaiGroup, pSrcDt)
        If dicRow Is Nothing Then
            dicRow = pSrcDt.NewRow()
            GalveTor.Share.ShareMethods.DataRowDefaultValue(dicRow)
            Call SetOuryokuRowData(dicRow, intDivNo, pZaiGroup, pBuzaiCategory)
            pSrcDt.Rows.Add(dicRow)
        End If
        dicRow(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(pZaiType, 0), pDivCount)) = dblValue

        pZaiGroup = EnumZaiGroupKbType.IsSokumenTateZai
        pBuzaiCategory = EnumBuzaiCategoryKbType.IsSokumenZai
        ' The side vertical is fixed at half the unit load, 0.5.
        dblValue = dblVH / 2
        '表示用の行を取得する
        dicRow = GetDivNoInZaiGroup(intDivNo, pZaiGroup, pSrcDt)
        If dicRow Is Nothing Then
            dicRow = pSrcDt.NewRow()
            GalveTor.Share.ShareMethods.DataRowDefaultValue(dicRow)
            Call SetOuryokuRowData(dicRow, intDivNo, pZaiGroup, pBuzaiCategory)
            pSrcDt.Rows.Add(dicRow)
        End If
        dicRow(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(pZaiType, 0), pDivCount)) = dblValue

        pZaiGroup = EnumZaiGroupKbType.IsHeimenShaZai
        pBuzaiCategory = EnumBuzaiCategoryKbType.IsHeimenZai
        strKey = String.Format("{0}{1}", pDivCount, CInt(pZaiGroup))
        ' The plan diagonal AV is the L/(4·Vh) increment alone, over the keyed angle. It goes into
        ' the same plan-diagonal row that received AP, in the AV column.
        dblValue = (dblVH / 2 * dblDivL / 2 / dblVHeightVh) / Math.Cos(pSita(strKey))
        '表示用の行を取得する
        dicRow = GetDivNoInZaiGroup(intDivNo, pZaiGroup, pSrcDt)
        If dicRow Is Nothing Then
            dicRow = pSrcDt.NewRow()
            GalveTor.Share.ShareMethods.DataRowDefaultValue(dicRow)
            Call SetOuryokuRowData(dicRow, intDivNo, pZaiGroup, pBuzaiCategory)
            pSrcDt.Rows.Add(dicRow)
        End If
        dicRow(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(pZaiType, 0), pDivCount)) = dblValue

        pZaiGroup = EnumZaiGroupKbType.IsHeimenSuiheiZai
        pBuzaiCategory = EnumBuzaiCategoryKbType.IsHeimenZai
        ' The L factors cancel: 1/2 × 2 × tan θ2 / 2 / tan θ1 = tan θ2/(2·tan θ1).
        dblValue = dblVH / 2 * 2 * dblDivL * Math.Tan(pSita(2)) / 2 / (dblDivL * Math.Tan(pSita(1)))
        '表示用の行を取得する
        dicRow = GetDivNoInZaiGroup(intDivNo, pZaiGroup, pSrcDt)
        If dicRow Is Nothing Then
            dicRow = pSrcDt.NewRow()
            GalveTor.Share.ShareMethods.DataRowDefaultValue(dicRow)
            Call SetOuryokuRowData(dicRow, intDivNo, pZaiGroup, pBuzaiCategory)
            pSrcDt.Rows.Add(dicRow)
        End If
        dicRow(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(pZaiType, 0), pDivCount)) = dblValue

        '③ΣＡＨ
        pZaiType = EnumOuryokuKType.IsAH
        ' ΣAH is AH minus ((ArmL − Bu/2) − L)/H × Vh/L. The case above gives 2.75 − 1800/800 × 0.5
        ' = 2.75 − 1.125 = 1.625.
        dblAHTon = dbl_AH - ((dblArmL - dblPanelWB_Hue / 2) - dblDivL) / dblPanelH * (dblVH * dblVHeightVh / dblDivL)

        pZaiGroup = EnumZaiGroupKbType.IsShuZai  '主材
        pBuzaiCategory = EnumBuzaiCategoryKbType.IsShuZai
        ' The main member gives (1.625 − 0.5)/cos θ2 = 1.125/cos θ2 in that case.
        dblValue = (dblAHTon - pWBb / 2) / Math.Cos(pSita(2))
        '表示用の行を取得する
        dicRow = GetDivNoInZaiGroup(intDivNo, pZaiGroup, pSrcDt)
        If dicRow Is Nothing Then
            dicRow = pSrcDt.NewRow()
            GalveTor.Share.ShareMethods.DataRowDefaultValue(dicRow)
            Call SetOuryokuRowData(dicRow, intDivNo, pZaiGroup, pBuzaiCategory)
            pSrcDt.Rows.Add(dicRow)
        End If
        dicRow(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(pZaiType, 0), pDivCount)) = dblValue

        pZaiGroup = EnumZaiGroupKbType.IsTuriZai  '吊材
        pBuzaiCategory = EnumBuzaiCategoryKbType.IsTuriZai
        ' The suspension value repeats the loop formula from dbl_AH, not ΣAH.
        dblValue = (dbl_AH - pWBb) / Math.Cos(pSita(1)) / Math.Cos(pSita(3))
        '表示用の行を取得する
        dicRow = GetDivNoInZaiGroup(intDivNo, pZaiGroup, pSrcDt)
        If dicRow Is Nothing Then
            dicRow = pSrcDt.NewRow()
            GalveTor.Share.ShareMethods.DataRowDefaultValue(dicRow)
            Call SetOuryokuRowData(dicRow, intDivNo, pZaiGroup, pBuzaiCategory)
            pSrcDt.Rows.Add(dicRow)
        End If
        dicRow(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(pZaiType, 0), pDivCount)) = dblValue

        pZaiGroup = EnumZaiGroupKbType.IsSokumenShaZai
        pBuzaiCategory = EnumBuzaiCategoryKbType.IsSokumenZai
        strKey = String.Format("{0}{1}", pDivCount, CInt(pZaiGroup))
        ' The side diagonal takes AH − ΣAH, the reverse order of the AP and AV differences; the
        ' case above gives 2.75 − 1.625 = 1.125.
        dblValue = (dbl_AH - dblAHTon) / Math.Cos(pSita(strKey))
        '表示用の行を取得する
        dicRow = GetDivNoInZaiGroup(intDivNo, pZaiGroup, pSrcDt)
        If dicRow Is Nothing Then
            dicRow = pSrcDt.NewRow()
            GalveTor.Share.ShareMethods.DataRowDefaultValue(dicRow)
            Call SetOuryokuRowData(dicRow, intDivNo, pZaiGroup, pBuzaiCategory)
            pSrcDt.Rows.Add(dicRow)
        End If
        dicRow(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(pZaiType, 0), pDivCount)) = dblValue

        pZaiGroup = EnumZaiGroupKbType.IsHeimenShaZai
        pBuzaiCategory = EnumBuzaiCategoryKbType.IsHeimenZai
        strKey = String.Format("{0}{1}", pDivCount, CInt(pZaiGroup))
        ' The plan diagonal AH is half the unit load over its keyed angle.
        dblValue = pWBb / 2 / Math.Cos(pSita(strKey))
        '表示用の行を取得する
        dicRow = GetDivNoInZaiGroup(intDivNo, pZaiGroup, pSrcDt)
        If dicRow Is Nothing Then
            dicRow = pSrcDt.NewRow()
            GalveTor.Share.ShareMethods.DataRowDefaultValue(dicRow)
            Call SetOuryokuRowData(dicRow, intDivNo, pZaiGroup, pBuzaiCategory)
            pSrcDt.Rows.Add(dicRow)
        End If
        dicRow(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(pZaiType, 0), pDivCount)) = dblValue

    End Sub

End Class
