' Distributes load-point results onto member sections and builds the aggregated load tables held
' in the calculation data set. SetCalcMiddleKajuFuriwake walks the load rows and gives each front
' or back point its member lengths from the section-length row. It then splits horizontal and
' vertical loads into compression/tension and up/down parts and writes the resulting moment
' reactions into the target table. The Convert methods each copy the caller's view, filter it by
' point type and arm configuration, and fill their result tables through Create and Set helpers.
' The two aggregation methods then re-sort, drop hidden rows and register the new table back into
' the calculation set. ConvertVKajuFuriwakeData fills DT_ResultVKajuFuriwake, which
' ConvertVKajuDataToResultKajuFuriwake reads, so it has to run first for the V-girder aggregate to
' see current values.
Option Strict On
Option Explicit On

Imports GalveTor.Share
Imports GalveTor.TALRITEC.AppBiz

Partial Public Class ExaminationData

#Region "プロパティー"

#Region "InputData"
#End Region

#End Region

#Region "CalcRoof_荷重振分け計算(中間補剛材用)"
    ''' <summary>荷重振分け計算用メソッド(中間補剛材用)</summary>
    Private Sub SetCalcMiddleKajuFuriwake(ByVal pDt As DataTable, ByVal pDvKaju As DataView, ByVal pDvBuzaiLen As DataView, ByVal pDivCount As Integer)
        ' These four hold only the raw values of the current row and are overwritten on each pass.
        ' The per-direction totals below are declared inside the loop, so they start from zero for
        ' every load point.
        Dim vSKaju_Hc As Decimal = 0 '水平荷重Hc
        Dim vSKaju_Ha As Decimal = 0 '水平 荷重Ha

        Dim vSChoku_Vc As Decimal = 0 '鉛直荷重Vc
        Dim vSChoku_Va As Decimal = 0 '鉛直 荷重Va

        '部材の長さカラムを取得してくる。対象のMさんまで行って、部材長をインポート。
        Dim vSectionName As String = String.Empty

        ' Each load row yields at most one row in pDt. Rows of middle points, joint points named
        ' exactly "1", names that are not numeric after stripping, and joint points outside a
        ' flagged span produce nothing.
        For Each dvRow As DataRowView In pDvKaju
            Dim pdr As DataRow = Nothing

            Dim vKajuF_HT As Decimal = 0        '水平　荷重 - 引張
            Dim vKajuF_HC As Decimal = 0        '水平　荷重 - 圧縮
            Dim vKajuB_HT As Decimal = 0        '水平　荷重 - 引張
            Dim vKajuB_HC As Decimal = 0        '水平　荷重 - 圧縮

            Dim vKajuF_VU As Decimal = 0        '垂直　荷重 - 上向き
            Dim vKajuF_VD As Decimal = 0        '垂直　荷重 - 下向き
            Dim vKajuB_VU As Decimal = 0        '垂直　荷重 - 上向き
            Dim vKajuB_VD As Decimal = 0        '垂直　荷重 - 下向き

            '表示用
            Dim enPosType As EnumPointFBType = CType(dvRow("PointFBType"), EnumPointFBType)    'FBデータ
            Dim enPointType As EnumLoadPointType = CType(dvRow("PointType"), EnumLoadPointType)    '荷重点情報

            Dim vPointNameStr As String = Convert.ToString(dvRow("PointName"))      'PointNo
            Dim vIntPointNo As Integer = CType(dvRow("PointNo"), Integer)           'Pointナンバー
            Dim vPointName As String                                                '本物のMの名前．--> "1"
            Dim vSectionName_P As String                                            'SectionName_Pの名前．M1~と"-"を削除

            ' Strips the "M" prefix and the "-1"/"-2" suffixes, so "M3-2" becomes "3". The result
            ' serves as section number n and as a joint name.
            vPointName = Trim(vPointNameStr.Replace("M", String.Empty).Replace("-1", String.Empty).Replace("-2", String.Empty))
            vSectionName_P = String.Format("Section_{0}", vPointName)

            ' vFlgContinue ends up telling whether the point lies in a run of P-flagged sections
            ' past the first one. vSectionNameKeep records the last flagged section index, or -1
            ' when none is flagged.
            Dim vFlgContinue As Boolean = False
            Dim vSectionNameKeep As Integer = -1

            '本線主管用補強材の場合の特殊処理（部材長取り出しためPointName調整）
            Dim vArmPositionType As EnumArmPositionType = CType(DrBase("ArmPositionType"), AppBiz.EnumArmPositionType)
            Dim vArmType As Integer = CType(DrBase("ArmType"), Integer)

            Dim divCount_P = pDivCount
            ' For a main-line arm of type 4, raw point names are renumbered consecutively, so
            ' "1-1" becomes 2 and "2" becomes 3, lining them up with the Section_n columns. Raw
            ' names not listed keep the stripped value.
            If vArmPositionType = EnumArmPositionType.IsHonsen Then
                If vArmType = 4 Then
                    Select Case vPointNameStr
                        Case "1"
                            vPointName = "1"
                        Case "1-1"
                            vPointName = "2"
                        Case "2"
                            vPointName = "3"
                        Case "3"
                            vPointName = "4"
                        Case "4"
                            vPointName = "5"
                        Case "5"
                            vPointName = "6"
                    End Select
                End If
            End If

            '中間点以外を処理する
            If enPosType <> EnumPointFBType.IsMiddle Then
                ' A joint point named exactly "1" produces no output row.
                If enPointType = EnumLoadPointType.IsJointPoint Then
                    If vPointNameStr = "1" Then
                        Continue For
                    End If
                End If

                'M1の時にジョイントポイント1点目が含まれる場合がある（数値でない場合 "1-1"など は計算から除外する）
                Dim vSectionNameTooLongAddVals As String = vPointName
                Dim outNumber As Decimal = 0
                ' A name that is still not numeric after stripping would make the CInt calls below
                ' throw, so such rows are skipped here.
                If Decimal.TryParse(vSectionNameTooLongAddVals, outNumber) = False Then
                    Continue For
                End If

                '荷重点の部材長があれば処理する sta
                If pDvBuzaiLen.Count > 0 Then
                    ' 部材長
                    Dim pDIV_LengthLS As Decimal = 0             '部材長(Ls)
                    ' These are totals over every P-flagged section, not only those near the
                    ' point. The second total adds each length rounded to 2 places, so it can
                    ' differ from rounding the first total.
                    Dim PDIV_LengthLStotal As Decimal = 0        '部材長(Ls)累積
                    Dim PDIV_LengthLShukuSum As Decimal = 0      '部材長(Ls)累積　縮尺用

                    '本線主管用補強材の場合の特殊処理（部材長）
                    If vArmPositionType = EnumArmPositionType.IsHonsen Then
                        ' Type 3 and type 4 main-line arms have one and two extra sections, so the
                        ' loop reads Section_1 up to DivCount+1 or DivCount+2.
                        Select Case vArmType
                            Case 3
                                divCount_P = divCount_P + 1
                            Case 4
                                divCount_P = divCount_P + 2
                        End Select
                    End If

                    ' A single pass over all sections does three things: it picks the length of
                    ' section n, sums the flagged sections and tracks the flag state.
                    For i = 1 To divCount_P
                        vSectionName = String.Format("Section_{0}", i)

                        ' 部材長(Ls)取得
                        Dim vSectionLS As Decimal = MathSn.Round(CType(pDvBuzaiLen.Item(0)(vSectionName), Decimal), 3, MathSn.EnumRoundType.IsAwayFromZero) '区間の部材長(Ls)
                        ' This is overwritten for every i up to n, so it ends as the length of
                        ' section n. If n exceeds the loop count, it keeps the last section's
                        ' length.
                        If i <= CInt(vPointName) Then
                            pDIV_LengthLS = vSectionLS '荷重振分けの部材長をセット
                        End If

                        ' PointNo(P) = True の区間の部材長(Ls)を累積
                        If CType(pDvBuzaiLen.Item(0).Item("P" & vSectionName), Boolean) Then
                            If i > 1 Then
                                vFlgContinue = True
                            End If

                            PDIV_LengthLStotal = PDIV_LengthLStotal + vSectionLS
                            PDIV_LengthLShukuSum = PDIV_LengthLShukuSum + MathSn.Round(vSectionLS, 2, MathSn.EnumRoundType.IsAwayFromZero)

                            vSectionNameKeep = i
                        ElseIf CInt(vPointName) = i Then
                            vFlgContinue = False
                        End If

                    Next i

                    '荷重点がジョイントポイントの場合は、p=Trueの部分のデータは無い
                    If Not vFlgContinue AndAlso enPointType = EnumLoadPointType.IsJointPoint Then
                        Continue For
                    End If

                    ' ImportRow copies the source values, so the edits below change only the new
                    ' row in pDt and not the caller's data.
                    pDt.ImportRow(dvRow.Row)
                    pdr = pDt.Rows(pDt.Rows.Count - 1)


                    ' P-side span: a normal load point spans joints n to n+1, while a joint point
                    ' names joint n at both ends.
                    If enPointType <> EnumLoadPointType.IsJointPoint Then
                        pdr.Item("JointPointName_R1_P") = vPointName                          '部材
                        pdr.Item("JointPointName_R2_P") = CInt(vPointName) + 1               '部材
                    Else
                        pdr.Item("JointPointName_R1_P") = vPointName                          '部材
                        pdr.Item("JointPointName_R2_P") = vPointName                          '部材
                    End If

                    ' The _Cm columns hold the same lengths rounded to 2 places away from zero.
                    pdr.Item("DivLength_LS_P") = pDIV_LengthLS                            '部材長(Ls)
                    pdr.Item("DivLength_LS_P_Cm") = MathSn.Round(pDIV_LengthLS, 2, MathSn.EnumRoundType.IsAwayFromZero)    '部材長(Ls)
                    pdr.Item("DivLength_ML_P") = dvRow("DivLength_ML")                     '部材長(ML)
                    pdr.Item("DivLength_ML_P_Cm") = MathSn.Round(CType(pdr.Item("DivLength_ML_P"), Decimal), 2, MathSn.EnumRoundType.IsAwayFromZero) '部材長(ML)cm

                    'PointNo(P) = TRUE用
                    If Not vFlgContinue Then
                        pdr.Item("JointPointName_R1_V") = vPointName                          '部材
                        pdr.Item("JointPointName_R2_V") = CInt(vPointName) + 1               '部材

                        pdr.Item("DivLength_LS_V") = pDIV_LengthLS                            '部材長(Ls)
                        pdr.Item("DivLength_LS_V_Cm") = MathSn.Round(pDIV_LengthLS, 2, MathSn.EnumRoundType.IsAwayFromZero)    '部材長(Ls)
                        pdr.Item("DivLength_ML_V") = dvRow("DivLength_ML")                     '部材長(ML)
                        pdr.Item("DivLength_ML_V_Cm") = MathSn.Round(CType(dvRow("DivLength_ML"), Decimal), 2, MathSn.EnumRoundType.IsAwayFromZero) '部材長(ML)cm
                    Else
                        ' Example: point 3 with sections 2 and 3 flagged (keep = 3) gives joints 2
                        ' to 4, and LS_V is the sum of both flagged lengths.
                        pdr.Item("JointPointName_R1_V") = Math.Max(CInt(vPointName) - 1, 1) '部材　--> 最小を1とする。
                        pdr.Item("JointPointName_R2_V") = Math.Max(CInt(vPointName) + 1, vSectionNameKeep + 1) '部材

                        pdr.Item("DivLength_LS_V") = PDIV_LengthLStotal
                        pdr.Item("DivLength_LS_V_Cm") = PDIV_LengthLShukuSum
                        ' From the second point on, ML_V adds the extra flagged length to the
                        ' source ML. With section 2 = 1.235, section 3 = 0.8 and ML 5.0, point 3
                        ' gets LS_P 0.8, LS_V 2.035 and ML_V 6.235.
                        If CInt(vPointName) = 1 Then
                            pdr.Item("DivLength_ML_V") = dvRow("DivLength_ML")                     '部材長(ML)
                            pdr.Item("DivLength_ML_V_Cm") = MathSn.Round(CType(dvRow("DivLength_ML"), Decimal), 2, MathSn.EnumRoundType.IsAwayFromZero) '部材長(ML)
                        Else
                            pdr.Item("DivLength_ML_V") = CType(dvRow("DivLength_ML"), Decimal) + (CType(pdr.Item("DivLength_LS_V"), Decimal) - CType(pdr.Item("DivLength_LS_P"), Decimal)) ' 部材長(ML)累積　行のDiv_LengthLS（縮尺）の累積に対して
                            ' The cm value takes the difference of the 2-place sums but adds it to
                            ' the unrounded source ML.
                            pdr.Item("DivLength_ML_V_Cm") = CType(dvRow("DivLength_ML"), Decimal) + (CType(pdr.Item("DivLength_LS_V_Cm"), Decimal) - CType(pdr.Item("DivLength_LS_P_Cm"), Decimal))  ' 部材長(ML)累積　行のDiv_LengthLS（縮尺）の累積に対して
                        End If

                    End If


                End If
                '荷重点の部材長があれば処理する end

                If enPointType <> EnumLoadPointType.IsJointPoint Then
                    ' Horizontal loads and P are applied only to load points; joint points carry
                    ' vertical loads alone.
                    vSKaju_Hc = CType(dvRow("SuiheiKaju_Hc"), Decimal)
                    vSKaju_Ha = CType(dvRow("SuiheiKaju_Ha"), Decimal)

                    '水平荷重(Hc)
                    Select Case enPosType
                        Case EnumPointFBType.IsFore
                            ' Hc is counted as both compression and tension on its side, so it
                            ' enters both columns.
                            vKajuF_HC += vSKaju_Hc
                            vKajuF_HT += vSKaju_Hc
                        Case EnumPointFBType.IsBack
                            vKajuB_HC += vSKaju_Hc
                            vKajuB_HT += vSKaju_Hc
                    End Select

                    '水平荷重(Ha)
                    Select Case GetSuihei_H_KajuCTType(vSKaju_Ha, False)
                        ' Ha is classified by the sign helper and added by magnitude only to the
                        ' matching column. Middle positions never reach here because they were
                        ' filtered out above.
                        Case EnumCTType.IsCompression   '圧縮の場合
                            Select Case enPosType
                                Case EnumPointFBType.IsFore
                                    vKajuF_HC += Math.Abs(vSKaju_Ha)
                                Case EnumPointFBType.IsBack
                                    vKajuB_HC += Math.Abs(vSKaju_Ha)
                                Case EnumPointFBType.IsMiddle
                            End Select
                        Case EnumCTType.IsTension       '張力の場合
                            Select Case enPosType
                                Case EnumPointFBType.IsFore
                                    vKajuF_HT += Math.Abs(vSKaju_Ha)
                                Case EnumPointFBType.IsBack
                                    vKajuB_HT += Math.Abs(vSKaju_Ha)
                            End Select
                    End Select

                    ' These four columns are written only for non-joint rows.
                    pdr.Item("HFC") = vKajuF_HC
                    pdr.Item("HFT") = vKajuF_HT
                    pdr.Item("HBC") = vKajuB_HC
                    pdr.Item("HBT") = vKajuB_HT

                    '荷重P
                    Select Case enPosType
                        Case EnumPointFBType.IsFore
                            ' PF and PB are exclusive per row: a front point fills PF and its
                            ' moments, a back point fills PB; the other pair keeps whatever the
                            ' import gave.
                            pdr.Item("PF") = CType(dvRow("SuiheiKaju_P"), Decimal)

                            '④モーメント_面内(KNm)_上弦側
                            Dim vMomentHanryoku_R1 As Decimal = CalcMomentHanryoku(CType(pdr.Item("PF"), Decimal), CType(pdr.Item("DivLength_LS_P"), Decimal), CType(pdr.Item("DivLength_ML_P"), Decimal), 1)
                            '④モーメント_面内(KNm)_下弦側
                            Dim vMomentHanryoku_R2 As Decimal = CalcMomentHanryoku(CType(pdr.Item("PF"), Decimal), CType(pdr.Item("DivLength_LS_P"), Decimal), CType(pdr.Item("DivLength_ML_P"), Decimal), 2)
                            ' Both moment calls use the P-side lengths and differ only in the mode
                            ' argument, 1 or 2.
                            pdr.Item("PF_R1") = vMomentHanryoku_R1
                            pdr.Item("PF_R2") = vMomentHanryoku_R2

                        Case EnumPointFBType.IsBack
                            pdr.Item("PB") = CType(dvRow("SuiheiKaju_P"), Decimal)

                            '④モーメント_面内(KNm)_上弦側
                            Dim vMomentHanryoku_R1 As Decimal = CalcMomentHanryoku(CType(pdr.Item("PB"), Decimal), CType(pdr.Item("DivLength_LS_P"), Decimal), CType(pdr.Item("DivLength_ML_P"), Decimal), 1)
                            '④モーメント_面内(KNm)_下弦側
                            Dim vMomentHanryoku_R2 As Decimal = CalcMomentHanryoku(CType(pdr.Item("PB"), Decimal), CType(pdr.Item("DivLength_LS_P"), Decimal), CType(pdr.Item("DivLength_ML_P"), Decimal), 2)
                            pdr.Item("PB_R1") = vMomentHanryoku_R1
                            pdr.Item("PB_R2") = vMomentHanryoku_R2
                    End Select

                End If
                ' Vertical loads are processed for joint points too.
                vSChoku_Vc = CType(dvRow("SuichokuKaju_Vc"), Decimal)
                vSChoku_Va = CType(dvRow("SuichokuKaju_Va"), Decimal)

                '鉛直荷重(Vc)
                Select Case enPosType
                    Case EnumPointFBType.IsFore         '  (※前)
                        ' Vc always counts as downward on its side.
                        vKajuF_VD += vSChoku_Vc
                    Case EnumPointFBType.IsBack         '  (※後)
                        vKajuB_VD += vSChoku_Vc
                End Select
                '鉛直荷重(Va)
                Select Case GetSuichoku_V_KajuUDType(vSChoku_Va, False)
                    ' Va goes to the down or up column by the helper's classification, always by
                    ' magnitude.
                    Case EnumUDType.IsDown              ' 下向きの場合
                        Select Case enPosType
                            Case EnumPointFBType.IsFore
                                vKajuF_VD += Math.Abs(vSChoku_Va)
                            Case EnumPointFBType.IsBack
                                vKajuB_VD += Math.Abs(vSChoku_Va)
                            Case EnumPointFBType.IsMiddle
                        End Select
                    Case EnumUDType.IsUp                ' 上向きの場合
                        Select Case enPosType
                            Case EnumPointFBType.IsFore
                                vKajuF_VU += Math.Abs(vSChoku_Va)
                            Case EnumPointFBType.IsBack
                                vKajuB_VU += Math.Abs(vSChoku_Va)
                        End Select
                End Select

                pdr.Item("VFU") = vKajuF_VU
                pdr.Item("VFD") = vKajuF_VD
                pdr.Item("VBU") = vKajuB_VU
                pdr.Item("VBD") = vKajuB_VD

                '垂直荷重解説No.21-22モーメントの直計算
                If vKajuF_VU <> 0 Then
                    ' Moment reactions use the V-side lengths, which span the whole flagged run
                    ' when the point lies inside one. Zero components are not computed, so their
                    ' _R1/_R2 columns keep the imported values.
                    Dim vMomentHanryoku_R1 As Decimal = CalcMomentHanryoku(vKajuF_VU, CType(pdr.Item("DivLength_LS_V"), Decimal), CType(pdr.Item("DivLength_ML_V"), Decimal), 1)
                    Dim vMomentHanryoku_R2 As Decimal = CalcMomentHanryoku(vKajuF_VU, CType(pdr.Item("DivLength_LS_V"), Decimal), CType(pdr.Item("DivLength_ML_V"), Decimal), 2)
                    pdr.Item("VFU_R1") = vMomentHanryoku_R1
                    pdr.Item("VFU_R2") = vMomentHanryoku_R2
                End If
                If vKajuF_VD <> 0 Then
                    Dim vMomentHanryoku_R1 As Decimal = CalcMomentHanryoku(vKajuF_VD, CType(pdr.Item("DivLength_LS_V"), Decimal), CType(pdr.Item("DivLength_ML_V"), Decimal), 1)
                    Dim vMomentHanryoku_R2 As Decimal = CalcMomentHanryoku(vKajuF_VD, CType(pdr.Item("DivLength_LS_V"), Decimal), CType(pdr.Item("DivLength_ML_V"), Decimal), 2)
                    pdr.Item("VFD_R1") = vMomentHanryoku_R1
                    pdr.Item("VFD_R2") = vMomentHanryoku_R2
                End If
                If vKajuB_VU <> 0 Then
                    Dim vMomentHanryoku_R1 As Decimal = CalcMomentHanryoku(vKajuB_VU, CType(pdr.Item("DivLength_LS_V"), Decimal), CType(pdr.Item("DivLength_ML_V"), Decimal), 1)
                    Dim vMomentHanryoku_R2 As Decimal = CalcMomentHanryoku(vKajuB_VU, CType(pdr.Item("DivLength_LS_V"), Decimal), CType(pdr.Item("DivLength_ML_V"), Decimal), 2)
                    pdr.Item("VBU_R1") = vMomentHanryoku_R1
                    pdr.Item("VBU_R2") = vMomentHanryoku_R2
                End If
                If vKajuB_VD <> 0 Then
                    Dim vMomentHanryoku_R1 As Decimal = CalcMomentHanryoku(vKajuB_VD, CType(pdr.Item("DivLength_LS_V"), Decimal), CType(pdr.Item("DivLength_ML_V"), Decimal), 1)
                    Dim vMomentHanryoku_R2 As Decimal = CalcMomentHanryoku(vKajuB_VD, CType(pdr.Item("DivLength_LS_V"), Decimal), CType(pdr.Item("DivLength_ML_V"), Decimal), 2)
                    pdr.Item("VBD_R1") = vMomentHanryoku_R1
                    pdr.Item("VBD_R2") = vMomentHanryoku_R2
                End If
            End If
        Next dvRow

    End Sub

#End Region

#Region "CalcRoof_荷重集計計算(トラス集計,V桁)"
    ''' <summary>「トラス集計」シートから「作用点間集計」シートを算出</summary>
    Private Sub ConvertKajuFuriwakeDataToResultKajuFuriwakeShukei(ByVal pDvKajuData As DataView)
        ' All result tables are looked up by name in CalcDataSet. dtVSTKajuShukei also receives
        ' the joint aggregation rows below.
        Dim dtKajuShukei As DataTable = Me.CalcDataSet.Tables("DT_ResultKajuFuriwakeShukei")
        Dim dtBuzaiLen As DataTable = Me.CalcDataSet.Tables("DT_ResultBuzaiLength")
        Dim dtVSTKajuShukei As DataTable = Me.CalcDataSet.Tables("DT_ResultTopKajuFuriwake")
        Dim dvBuzaiLen As DataView = Nothing
        Dim dtVSKajuShukei As DataTable = Me.CalcDataSet.Tables("DT_ResultVKajuFuriwake")
        Dim dtVMGKajuShukei As DataTable = Me.CalcDataSet.Tables("DT_ResultMiddleKajuFuriwake")
        Dim dtJointKajuShukei As DataTable = Nothing
        ' ToTable copies the caller's view, so the RowFilter set below leaves the caller's view
        ' unchanged.
        Dim dvKajuFuriwake As DataView = pDvKajuData.ToTable.DefaultView
        Dim pDrBase As DataRow = _InputData.GetCurrentBaseDataRow
        ' DivCount caps the joint names kept by the final filter. It grows with the extra sections
        ' of type 3 and 4 main-line arms.
        Dim pDivCount As Integer = CType(pDrBase.Item("DivCount"), Integer)
        Dim pEnArmPositionType As AppBiz.EnumArmPositionType = CType(pDrBase.Item("ArmPositionType"), AppBiz.EnumArmPositionType)
        Dim pEnArmTypeC As Integer = 0
        Dim vFilter As String = String.Empty
        ' Without the section-length table, nothing is cleared or rebuilt, and the result table
        ' keeps its previous rows.
        If dtBuzaiLen Is Nothing Then Return

        Const vBuzaiGroupType As Integer = 1 '一般部材の時

        ' Only general members (group type 1) supply section lengths.
        vFilter = String.Format("BuzaiGroupType = {0}", vBuzaiGroupType)
        dvBuzaiLen = New DataView(dtBuzaiLen, vFilter, String.Empty, DataViewRowState.CurrentRows)

        ' The table is cleared before the Create helpers receive it, so a rerun starts from an
        ' empty table.
        dtKajuShukei.Clear()

        '柱脚ジョイント用設定を取得する
        Select Case pEnArmPositionType
            Case EnumArmPositionType.IsChisen '地線ブラケットの場合
                pEnArmTypeC = CType(pDrBase.Item("ArmType"), Integer)
                ' Ground-wire brackets keep PointType 1 rows except point "1".
                vFilter = String.Format("PointType = {0} AND PointName <> '{1}'", 1, 1)    '振分け支柱高さは除く

            Case EnumArmPositionType.IsHonsen '本線主管の場合
                pEnArmTypeC = CType(pDrBase.Item("ArmType"), Integer)
                ' Main-line arms exclude the points belonging to their extra sections: "1" and "2"
                ' for type 3, plus "1-1" for type 4. DivCount is raised by 1 or 2 to match.
                Select Case pEnArmTypeC
                    Case 3
                        pDivCount = pDivCount + 1
                        vFilter = String.Format("PointType = {0} AND PointName <> '1' AND PointName <> '2'", 1)
                    Case 4
                        pDivCount = pDivCount + 2
                        vFilter = String.Format("PointType = {0} AND PointName <> '1' AND PointName <> '1-1' AND PointName <> '2'", 1)
                    Case Else
                        vFilter = String.Format("PointType = {0} AND PointName <> '{1}'", 1, 1)
                End Select

        End Select

        dvKajuFuriwake.RowFilter = vFilter

        ' The top aggregation is built first, then the joint aggregation from the filtered view,
        ' then the middle one, each working on dtKajuShukei.
        CreateKajuShukei_Top(dtKajuShukei, dtVSTKajuShukei, pEnArmPositionType, CType(pEnArmTypeC, EnumArmTypeC))

        'ジョイントポイントの作用点間
        dtJointKajuShukei = CreateKajuShukei_Joint(dtKajuShukei, dvKajuFuriwake)

        ' The joint rows are also copied into the top load table.
        For Each dr As DataRow In dtJointKajuShukei.Rows
            dtVSTKajuShukei.ImportRow(dr)
        Next

        CreateKajuShukei_Middle(dtKajuShukei, dtVMGKajuShukei)

        ' Keeps every type 1 row, and type 2 rows only when Kaju or HanryokuK is nonzero, up to
        ' the adjusted count. For example, DivCount 5 on a type 4 main-line arm allows joint names
        ' up to '7'.
        dtKajuShukei.DefaultView.RowFilter = String.Format("(PointType = {0} OR (PointType = {1} AND (Kaju <> 0 OR HanryokuK <> 0))) AND JointPointName <= '{2}'", 1, 2, pDivCount)
        dtKajuShukei.DefaultView.Sort = "SortNo, JointPointName, KajuShubetsu ASC"
        ' ToTable returns a new table, so from here on dtKajuShukei no longer refers to the data
        ' set's table. The result reaches the data set only through the registration at the end.
        dtKajuShukei = dtKajuShukei.DefaultView.ToTable

        SetKajuShukeiDataToResultKajuFuriwakeShukei(dtKajuShukei, dvBuzaiLen)

        ' Hidden rows are dropped only after lengths are set, so the length step still sees them.
        dtKajuShukei.DefaultView.RowFilter = String.Format("DisplayNoneFlg = 'False'")
        dtKajuShukei.DefaultView.Sort = "SortNo, JointPointName, KajuShubetsu ASC"
        dtKajuShukei = dtKajuShukei.DefaultView.ToTable

        ' AcceptChanges clears the row states of the copy before registration.
        dtKajuShukei.AcceptChanges()

        ' The new table is keyed by its own name so RedistryDataTableForDataSet can place it in
        ' AppCalcSet.
        Dim cols As New GalveTor.Collections.CollectionEx
        cols.Add(dtKajuShukei, dtKajuShukei.TableName)
        RedistryDataTableForDataSet(cols, AppCalcSet)
    End Sub

    ''' <summary>
    ''' This is the V-girder counterpart of the aggregation above. It builds
    ''' DT_ResultVKajuFuriwakeShukei from DT_ResultVKajuFuriwake only when the PointNo 0 load point
    ''' is selected, then registers the re-sorted table.
    ''' </summary>
    Private Sub ConvertVKajuDataToResultKajuFuriwake(ByVal pDvKajuData As DataView)

        Dim dtVKajuShukei As DataTable = Me.CalcDataSet.Tables("DT_ResultVKajuFuriwakeShukei")
        Dim dtBuzaiLen As DataTable = Me.CalcDataSet.Tables("DT_ResultBuzaiLength")
        Dim dtVKajuFuriwake As DataTable = Me.CalcDataSet.Tables("DT_ResultVKajuFuriwake")
        Dim dvBuzaiLen As DataView = Nothing
        Dim dvKajuFuriwake As DataView = pDvKajuData.ToTable.DefaultView

        Dim pDrBase As DataRow = _InputData.GetCurrentBaseDataRow
        Dim pDivCount As Integer = CType(pDrBase.Item("DivCount"), Integer)
        Dim _LoadSelectedFlg_V As Boolean = False

        Dim vandjointRows As DataRow()
        Dim vFilter As String = String.Empty
        ' The selection flag comes from the first input load point with PointNo 0. When there is
        ' no such row, it stays False.
        vandjointRows = Me._InputData.InputLoadPointDataTable.Select("PointNo = 0")
        If vandjointRows.Count > 0 Then
            _LoadSelectedFlg_V = CType(vandjointRows(0).Item("LoadSelectedFlg"), Boolean)
        End If
        ' If the section-length table is missing, the aggregate is left untouched.
        If dtBuzaiLen Is Nothing Then Return

        dtVKajuShukei.Clear()

        '垂直筋違作用点間集計
        If _LoadSelectedFlg_V Then
            ' Type 3 rows at position 0 are the points handled here. When the flag is off, the
            ' cleared, empty table still goes through the remaining steps.
            vFilter = String.Format("PointFBType = {0} AND PointType = {1}", 0, 3)
            dvKajuFuriwake.RowFilter = vFilter
            CreateVKajuShukei(dtVKajuShukei, dtVKajuFuriwake)
        End If

        ' Unlike the top aggregation, the cap here is DivCount with no arm-type adjustment.
        dtVKajuShukei.DefaultView.RowFilter = String.Format(" PointType = {0} AND JointPointName <= '{1}'", 3, pDivCount)
        dtVKajuShukei.DefaultView.Sort = "SortNo, JointPointName, KajuShubetsu ASC"
        dtVKajuShukei = dtVKajuShukei.DefaultView.ToTable

        vFilter = String.Format("BuzaiGroupType = {0}", 1) '一般部材データのみを対象とする
        dvBuzaiLen = New DataView(dtBuzaiLen, vFilter, String.Empty, DataViewRowState.CurrentRows)

        ' Lengths are filled before hidden rows are dropped, as in the aggregation above.
        SetKajuShukeiDataToResultKajuFuriwakeShukei(dtVKajuShukei, dvBuzaiLen)

        dtVKajuShukei.DefaultView.RowFilter = String.Format("DisplayNoneFlg = 'False'")
        dtVKajuShukei.DefaultView.Sort = "SortNo, JointPointName, KajuShubetsu ASC"
        dtVKajuShukei = dtVKajuShukei.DefaultView.ToTable

        dtVKajuShukei.AcceptChanges()

        Dim cols As New GalveTor.Collections.CollectionEx
        cols.Add(dtVKajuShukei, dtVKajuShukei.TableName)
        RedistryDataTableForDataSet(cols, AppCalcSet)

    End Sub

    ''' <summary>「荷重計算結果」参照元データから「荷重計算結果(V桁)」を計算補間集計する</summary>
    Private Sub ConvertVKajuFuriwakeData(ByVal pDvKajuData As DataView, ByVal pVType As EnumVGaishiType)
        ' This table is rebuilt in place: it is cleared, then SetCalcVpKajuFuriwake fills it from
        ' the type 3 rows at position 0 for pVType.
        Dim dtVKajuFuriwake As DataTable = Me.CalcDataSet.Tables("DT_ResultVKajuFuriwake")
        Dim dvKajuFuriwake As DataView = pDvKajuData.ToTable.DefaultView
        Dim vDrVBase As DataRow = _InputData.GetCurrentBaseDataRow

        Dim vFilter As String = String.Empty

        dtVKajuFuriwake.Clear()

        'Vの場合外周材・中間材をSetする
        vFilter = String.Format("PointFBType = {0} AND PointType = {1}", 0, 3)
        dvKajuFuriwake.RowFilter = vFilter
        SetCalcVpKajuFuriwake(dtVKajuFuriwake, dvKajuFuriwake, pVType)

        ' AcceptChanges marks the rebuilt rows unchanged. The table stays the same object in the
        ' data set, unlike the aggregates, which are replaced through registration.
        dtVKajuFuriwake.AcceptChanges()

    End Sub


#End Region

End Class
