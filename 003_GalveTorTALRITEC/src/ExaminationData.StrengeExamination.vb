' Builds the member strength check for ExaminationData. It condenses per-member output rows into
' SUM_ summary columns, then copies member rows into the DT_ResultStrengeExamination table of
' CalcDataSet and fills in buckling ratio, stresses and capacities. It then matches output rows to
' those result rows by UniqueID to compute safety rates and an OK or NG verdict. Inside the member
' conversion each step reads a column the previous step wrote (Buzai_Lk_r, then Buzai_Sigma_Ka,
' then Buzai_Sigma_t), so the steps must keep their order. The safety pass reads SUM_5 and SUM_6
' from the output rows and BuzaiStrenge_C_U3 and BuzaiStrenge_T_U4 from the result table, so the
' summary pass and the member conversion must both run before it; settings come from _InputData
' and any NG verdict sets the shared _NotOKFlg.
Option Explicit On

Imports GalveTor.TALRITEC.ErrorSn
Imports GalveTor.TALRITEC.LanguageSn
Imports GalveTor.Share
Imports GalveTor.GsAttribute

Partial Public Class ExaminationData


#Region "### 定数定義 ###"
    '------------------------------------------
    ' [CONST]安全判定
    '------------------------------------------
    ' 安全判定OK
    ' 安全判定NotOK
#End Region


#Region "### インスタンス変数定義 ###"
#End Region


#Region "    高ボルト最終出力値 最大値をセット  """

    ''' <summary>
    ''' For each row of pDt it writes four SUM_ slots, each from a group of three output columns (F
    ''' or B side, C or T), plus SUM_5 and SUM_6 as the larger of the F and B values. IsShuZai and
    ''' IsTuriZai rows are handled only when the base row's arm position is IsChisen or IsHonsen.
    ''' IsHeimenZai and IsSokumenZai rows are handled for any arm position, and rows of any other
    ''' category keep their SUM_ columns as they were.
    ''' </summary>
    Private Sub CreateOuryokuSummaryColumnsToOuryokuDataTable( _
                    ByVal pDt As DataTable, _
                    ByVal pDrBase As DataRow)

        Dim DrHonsen As DataRow

        Dim ShubetsuKb As AppBiz.EnumBuzaiCategoryKbType = AppBiz.EnumBuzaiCategoryKbType.IsNone
        Dim ArmType As AppBiz.EnumArmTypeC = AppBiz.EnumArmTypeC.IsNone
        Dim ArmKb As AppBiz.EnumArmPositionType = AppBiz.EnumArmPositionType.IsNone

        ' The arm position comes from pDrBase once, so every row of pDt is classified by the same
        ' value; a DBNull in ArmPositionType makes this CType throw InvalidCastException.
        ArmKb = CType(pDrBase.Item("ArmPositionType"), AppBiz.EnumArmPositionType)
        ArmType = CType(pDrBase.Item("ArmType"), AppBiz.EnumArmTypeC)

        For Each DrHonsen In pDt.Rows

            Dim OuryokuC As Decimal = 0       ' F側の最大圧縮応力度時の出力値
            Dim OuryokuT As Decimal = 0       ' F側の最大張り応力度時の出力値
            Dim OuryokuBackC As Decimal = 0   ' B側の最大圧縮応力度時の出力値
            Dim OuryokuBackT As Decimal = 0   ' B側の最大張り応力度時の出力値
            Dim SumOuryokuC As Decimal = 0    ' 最大圧縮応力度時の出力値の最大値
            Dim SumOuryokuT As Decimal = 0    ' 最大張り応力度時の出力値の最大値

            ' The category is read per row. The first Select handles only IsShuZai and IsTuriZai,
            ' and the second handles only IsHeimenZai and IsSokumenZai, so these four categories
            ' go to different blocks.
            ShubetsuKb = CType(DrHonsen.Item("ShubetsuKb"), AppBiz.EnumBuzaiCategoryKbType)

            ' アームの位置で分ける
            Select Case ArmKb

                Case AppBiz.EnumArmPositionType.IsChisen
                    Select Case ShubetsuKb

                        Case AppBiz.EnumBuzaiCategoryKbType.IsShuZai
                            ' Slot numbering: SUM_1 is F side C, SUM_2 is F side T, SUM_3 is B
                            ' side C and SUM_4 is B side T. They are written in the order 1, 3, 2,
                            ' 4, but each slot is written once. GetSummaryOuryokuColumnsValue
                            ' reduces the three named columns to the single value stored in the
                            ' slot.
                            OuryokuC = GetSummaryOuryokuColumnsValue(DrHonsen, New String() {"HFC", "PFC", "VFC"})
                            DrHonsen.Item(String.Format("SUM_{0}", 1)) = OuryokuC
                            OuryokuBackC = GetSummaryOuryokuColumnsValue(DrHonsen, New String() {"HBC", "PBC", "VBC"})
                            DrHonsen.Item(String.Format("SUM_{0}", 3)) = OuryokuBackC
                            OuryokuT = GetSummaryOuryokuColumnsValue(DrHonsen, New String() {"HFT", "PFT", "VFT"})
                            DrHonsen.Item(String.Format("SUM_{0}", 2)) = OuryokuT
                            OuryokuBackT = GetSummaryOuryokuColumnsValue(DrHonsen, New String() {"HBT", "PBT", "VBT"})
                            DrHonsen.Item(String.Format("SUM_{0}", 4)) = OuryokuBackT
                            ' Example: SUM_1 = 12.5 and SUM_3 = 14.0 give SUM_5 = 14.0. SUM_5 and
                            ' SUM_6 are what ConvertOuryokuDataToResultStrengeExamination later
                            ' reads as the actual maximum outputs U1 and U2.
                            SumOuryokuC = Math.Max(OuryokuC, OuryokuBackC)
                            SumOuryokuT = Math.Max(OuryokuT, OuryokuBackT)
                            DrHonsen.Item(String.Format("SUM_{0}", 5)) = SumOuryokuC
                            DrHonsen.Item(String.Format("SUM_{0}", 6)) = SumOuryokuT

                        Case AppBiz.EnumBuzaiCategoryKbType.IsTuriZai
                            OuryokuC = GetSummaryOuryokuColumnsValue(DrHonsen, New String() {"HFC", "PFC", "VFC"})
                            DrHonsen.Item(String.Format("SUM_{0}", 1)) = OuryokuC
                            OuryokuBackC = GetSummaryOuryokuColumnsValue(DrHonsen, New String() {"HBC", "PBC", "VBC"})
                            DrHonsen.Item(String.Format("SUM_{0}", 3)) = OuryokuBackC
                            OuryokuT = GetSummaryOuryokuColumnsValue(DrHonsen, New String() {"HFT", "PFT", "VFT"})
                            DrHonsen.Item(String.Format("SUM_{0}", 2)) = OuryokuT
                            OuryokuBackT = GetSummaryOuryokuColumnsValue(DrHonsen, New String() {"HBT", "PBT", "VBT"})
                            DrHonsen.Item(String.Format("SUM_{0}", 4)) = OuryokuBackT
                            SumOuryokuC = Math.Max(OuryokuC, OuryokuBackC)
                            SumOuryokuT = Math.Max(OuryokuT, OuryokuBackT)
                            DrHonsen.Item(String.Format("SUM_{0}", 5)) = SumOuryokuC
                            DrHonsen.Item(String.Format("SUM_{0}", 6)) = SumOuryokuT

                    End Select

                ' Same formulas as the IsChisen branch. An arm position that is neither IsChisen
                ' nor IsHonsen leaves IsShuZai and IsTuriZai rows without SUM_ values.
                Case AppBiz.EnumArmPositionType.IsHonsen
                    Select Case ShubetsuKb

                        Case AppBiz.EnumBuzaiCategoryKbType.IsShuZai
                            OuryokuC = GetSummaryOuryokuColumnsValue(DrHonsen, New String() {"HFC", "PFC", "VFC"})
                            DrHonsen.Item(String.Format("SUM_{0}", 1)) = OuryokuC
                            OuryokuBackC = GetSummaryOuryokuColumnsValue(DrHonsen, New String() {"HBC", "PBC", "VBC"})
                            DrHonsen.Item(String.Format("SUM_{0}", 3)) = OuryokuBackC
                            OuryokuT = GetSummaryOuryokuColumnsValue(DrHonsen, New String() {"HFT", "PFT", "VFT"})
                            DrHonsen.Item(String.Format("SUM_{0}", 2)) = OuryokuT
                            OuryokuBackT = GetSummaryOuryokuColumnsValue(DrHonsen, New String() {"HBT", "PBT", "VBT"})
                            DrHonsen.Item(String.Format("SUM_{0}", 4)) = OuryokuBackT
                            SumOuryokuC = Math.Max(OuryokuC, OuryokuBackC)
                            SumOuryokuT = Math.Max(OuryokuT, OuryokuBackT)
                            DrHonsen.Item(String.Format("SUM_{0}", 5)) = SumOuryokuC
                            DrHonsen.Item(String.Format("SUM_{0}", 6)) = SumOuryokuT

                        Case AppBiz.EnumBuzaiCategoryKbType.IsTuriZai
                            OuryokuC = GetSummaryOuryokuColumnsValue(DrHonsen, New String() {"HFC", "PFC", "VFC"})
                            DrHonsen.Item(String.Format("SUM_{0}", 1)) = OuryokuC
                            OuryokuBackC = GetSummaryOuryokuColumnsValue(DrHonsen, New String() {"HBC", "PBC", "VBC"})
                            DrHonsen.Item(String.Format("SUM_{0}", 3)) = OuryokuBackC
                            OuryokuT = GetSummaryOuryokuColumnsValue(DrHonsen, New String() {"HFT", "PFT", "VFT"})
                            DrHonsen.Item(String.Format("SUM_{0}", 2)) = OuryokuT
                            OuryokuBackT = GetSummaryOuryokuColumnsValue(DrHonsen, New String() {"HBT", "PBT", "VBT"})
                            DrHonsen.Item(String.Format("SUM_{0}", 4)) = OuryokuBackT
                            SumOuryokuC = Math.Max(OuryokuC, OuryokuBackC)
                            SumOuryokuT = Math.Max(OuryokuT, OuryokuBackT)
                            DrHonsen.Item(String.Format("SUM_{0}", 5)) = SumOuryokuC
                            DrHonsen.Item(String.Format("SUM_{0}", 6)) = SumOuryokuT

                        ' Other categories under IsHonsen fall through here, and only IsHeimenZai
                        ' and IsSokumenZai are picked up again by the Select below.
                        Case Else
                    End Select

            End Select

            ' This Select ignores the arm position, so IsHeimenZai and IsSokumenZai rows get the
            ' same SUM_1 to SUM_6 computation under any arm position, including IsNone.
            Select Case ShubetsuKb
                Case AppBiz.EnumBuzaiCategoryKbType.IsHeimenZai
                    OuryokuC = GetSummaryOuryokuColumnsValue(DrHonsen, New String() {"HFC", "PFC", "VFC"})
                    DrHonsen.Item(String.Format("SUM_{0}", 1)) = OuryokuC
                    OuryokuBackC = GetSummaryOuryokuColumnsValue(DrHonsen, New String() {"HBC", "PBC", "VBC"})
                    DrHonsen.Item(String.Format("SUM_{0}", 3)) = OuryokuBackC
                    OuryokuT = GetSummaryOuryokuColumnsValue(DrHonsen, New String() {"HFT", "PFT", "VFT"})
                    DrHonsen.Item(String.Format("SUM_{0}", 2)) = OuryokuT
                    OuryokuBackT = GetSummaryOuryokuColumnsValue(DrHonsen, New String() {"HBT", "PBT", "VBT"})
                    DrHonsen.Item(String.Format("SUM_{0}", 4)) = OuryokuBackT
                    SumOuryokuC = Math.Max(OuryokuC, OuryokuBackC)
                    SumOuryokuT = Math.Max(OuryokuT, OuryokuBackT)
                    DrHonsen.Item(String.Format("SUM_{0}", 5)) = SumOuryokuC
                    DrHonsen.Item(String.Format("SUM_{0}", 6)) = SumOuryokuT

                Case AppBiz.EnumBuzaiCategoryKbType.IsSokumenZai

                    OuryokuC = GetSummaryOuryokuColumnsValue(DrHonsen, New String() {"HFC", "PFC", "VFC"})
                    DrHonsen.Item(String.Format("SUM_{0}", 1)) = OuryokuC
                    OuryokuBackC = GetSummaryOuryokuColumnsValue(DrHonsen, New String() {"HBC", "PBC", "VBC"})
                    DrHonsen.Item(String.Format("SUM_{0}", 3)) = OuryokuBackC
                    OuryokuT = GetSummaryOuryokuColumnsValue(DrHonsen, New String() {"HFT", "PFT", "VFT"})
                    DrHonsen.Item(String.Format("SUM_{0}", 2)) = OuryokuT
                    OuryokuBackT = GetSummaryOuryokuColumnsValue(DrHonsen, New String() {"HBT", "PBT", "VBT"})
                    DrHonsen.Item(String.Format("SUM_{0}", 4)) = OuryokuBackT
                    SumOuryokuC = Math.Max(OuryokuC, OuryokuBackC)
                    SumOuryokuT = Math.Max(OuryokuT, OuryokuBackT)
                    DrHonsen.Item(String.Format("SUM_{0}", 5)) = SumOuryokuC
                    DrHonsen.Item(String.Format("SUM_{0}", 6)) = SumOuryokuT

                Case Else
            End Select

        Next

    End Sub


#End Region

#Region "    部材データを部材強度検討用部材データに変換する　"

    ''' <summary>
    ''' Rebuilds DT_ResultStrengeExamination from pDvBuzaiData. Each member row is imported as a
    ''' copy, and the calculation steps run on that copy in a fixed order with IsBuzaiStrenge, so
    ''' section results land in the BuzaiStrenge_ columns. Result rows follow the order of the view.
    ''' </summary>
    Private Sub ConvertBuzaiDataToResultStrengeExamination( _
                    ByVal pDvBuzaiData As DataView)


        Dim Dt As DataTable = CalcDataSet.Tables("DT_ResultStrengeExamination")

        Dim ChildDv As DataView = Nothing
        Dim ShubetsuKb As AppBiz.EnumBuzaiCategoryKbType
        Dim DrStrengeResult As DataRow = Nothing
        Dim SafeRitsu As Decimal


        ' Clearing first means the table holds only the members of this call. The later safety
        ' pass looks rows up by UniqueID, so rows left from an earlier run could otherwise be
        ' matched.
        Dt.Clear()

        ' 部材データを検討用テーブルにセットする
        For Each Drv As DataRowView In pDvBuzaiData

            ShubetsuKb = CType(Drv("ShubetsuKb"), AppBiz.EnumBuzaiCategoryKbType)
            DrStrengeResult = Nothing
            SafeRitsu = Decimal.Zero

            ' 部材を検討用テーブルにコピーする
            Dt.ImportRow(Drv.Row)
            ' ImportRow appends its copy at the end, so the last row is the one just imported. The
            ' shown steps write only to this copy and read source values through Drv.
            DrStrengeResult = Dt.Rows(Dt.Rows.Count - 1)

            '------------------------------------------
            '   [[STEP 1.1]] Buzai_Lk_r
            '------------------------------------------
            SetCalcZakutsu_Lk_r(DrStrengeResult, Drv, ShubetsuKb, AppBiz.EnumExaminationType.IsBuzaiStrenge)

            '------------------------------------------
            '      [[STEP 2]] Sigma_Ka
            '------------------------------------------
            SetCalcSigma_Ka(DrStrengeResult, ShubetsuKb, AppBiz.EnumExaminationType.IsBuzaiStrenge)

            '------------------------------------------
            '      [[STEP 3]] Sigma_Ca
            '------------------------------------------
            SetCalcSigma_Ca(DrStrengeResult, AppBiz.EnumExaminationType.IsBuzaiStrenge)

            '------------------------------------------
            '   [[STEP 4.1]] Ouryokudo
            '------------------------------------------
            ' 部材データを元に、C方向とT方向の応力度計算をする。
            SetCalcBuzaiOuryokudo(DrStrengeResult, Drv, ShubetsuKb, AppBiz.EnumExaminationType.IsBuzaiStrenge)

            '------------------------------------------
            '   [[STEP 6]] Bolt_Ouryoku
            '------------------------------------------
            SetCalcBoltOuryoku(DrStrengeResult, Drv)

            ' 計算処理は部材ごとに行う。


        Next

        ' AcceptChanges marks every imported and computed row as Unchanged, so later RowState
        ' checks see no pending edits from this pass.
        Dt.AcceptChanges()

    End Sub

#End Region


#Region "    出力データを部材強度検討用部材データに変換し、安全率判定する　"

    ''' <summary>
    ''' Reads the required safety factor, then takes each output row and finds the result row with
    ''' the same UniqueID. It writes the actual maximum outputs U1 (compression) and U2 (tension),
    ''' the base-metal rates U3/U1 and U4/U2, and the bolt rate U5 over the larger of U1 and U2,
    ''' then stores the verdict. Output rows with no matching result row are skipped.
    ''' </summary>
    Private Sub ConvertOuryokuDataToResultStrengeExamination( _
                    ByVal pDvOuryoku As DataView)


        Dim Dt As DataTable = CalcDataSet.Tables("DT_ResultStrengeExamination")

        Dim ChildDv As DataView

        Dim DvOuryoku As DataRowView
        Dim DrStrengeResult As DataRow
        Dim SafeRitsu As Decimal
        Dim HanteiRetList() As Decimal
        Dim Selects() As DataRow

        Const KBN As String = "SettingKyoyouSafeRitsu"     ' 区分

        Const KEY_CD_1 As String = "A"

        ' Only the first row of SettingType SettingKyoyouSafeRitsu with KeyCd1 'A' is used, and
        ' its Number1 becomes the factor every member is judged against.
        ChildDv = _InputData.GetClassSettingData( _
                                String.Format("SettingType = '{0}' AND KeyCd1 = '{1}'" _
                                , KBN _
                                , KEY_CD_1))

        ' With no matching setting row, the required factor falls back to 1.
        SafeRitsu = 1

        If ChildDv.Count > 0 Then

            SafeRitsu = ConvertSn.ToDecimalEx(ChildDv(0)("Number1"))

        End If

        ' 出力データから、実最大出力および、実断面応力度をセットする
        For Each DvOuryoku In pDvOuryoku

            ' 出力データをもとに、
            Selects = Dt.Select(String.Format("UniqueID = {0}", DvOuryoku("UniqueID")))

            ' These locals are re-created for every output row, so a rate whose divisor is zero
            ' stays 0 for this row instead of keeping the previous row's value.
            Dim ResultSumOuryokuU1 As Decimal = Decimal.Zero  ' 実最大出力U1
            Dim ResultSumOuryokuU2 As Decimal = Decimal.Zero  ' 実最大出力U2
            Dim LimitOuryokuU1 As Decimal = Decimal.Zero      ' 許容最大出力U1
            Dim SafeRateU1 As Decimal = Decimal.Zero          ' 安全率U1
            Dim SafeRateU2 As Decimal = Decimal.Zero          ' 安全率U2
            Dim ResultDanmenO_C As Decimal = Decimal.Zero     ' 実断面圧縮応力度
            Dim ResultDanmenO_T As Decimal = Decimal.Zero     ' 実断面引張応力度
            Dim LimitDanmenOU5 As Decimal = Decimal.Zero      ' 許容断面応力度U5
            Dim SafeRateO_T_U4 As Decimal = Decimal.Zero      ' 安全率O_T_U4


            ' The UniqueID value is put into the filter without quotes, so it is compared as a
            ' number. When several result rows match, only the first is filled.
            If Selects.Length > 0 Then

                DrStrengeResult = Selects(0)   ' レコード

                ' ------------------------------------
                '   [[STEP 5]]安全率関連
                ' ------------------------------------
                ' 計算用安全率を出力する
                DrStrengeResult.Item("SettingSafe") = SafeRitsu

                ' 実最大出力U1
                ResultSumOuryokuU1 = DvOuryoku.Item(String.Format("SUM_{0}", 5))
                ' Ouryoku_C_U1 and Ouryoku_T_U2 copy SUM_5 and SUM_6. Converting them to Decimal
                ' here follows VB's implicit narrowing, so a DBNull in those SUM_ columns throws
                ' InvalidCastException.
                DrStrengeResult.Item("Ouryoku_C_U1") = ResultSumOuryokuU1

                ' 実最大出力U2
                ResultSumOuryokuU2 = DvOuryoku.Item(String.Format("SUM_{0}", 6))
                DrStrengeResult.Item("Ouryoku_T_U2") = ResultSumOuryokuU2

                ' 安全率 Sft0 3/10
                LimitOuryokuU1 = Math.Max(ResultSumOuryokuU1, ResultSumOuryokuU2)

                ' 実断面最大応力度(最大値） Daiall 1/10
                ResultDanmenO_C = DrStrengeResult.Item("BuzaiStrenge_C_U3")
                ' BuzaiStrenge_C_U3 and BuzaiStrenge_T_U4 were written by SetCalcBuzaiOuryokudo
                ' during the member conversion. A member not converted there has no matching row
                ' and is skipped.
                ResultDanmenO_T = DrStrengeResult.Item("BuzaiStrenge_T_U4")

                ' 母材安全率U3、U4(圧縮、引張）
                If ResultSumOuryokuU1 > Decimal.Zero Then
                    ' 母材安全率U3:P4/7
                    SafeRateU1 = MathSn.Round(ResultDanmenO_C / ResultSumOuryokuU1, 4, MathSn.EnumRoundType.IsRoundDown)
                    ' Example: U3 = 150.0 and U1 = 47.0 give 3.19148…, kept to four places with
                    ' IsRoundDown as 3.1914 and shown as "3.19". Only the display string is cut to
                    ' two places.
                    DrStrengeResult.Item("DisplayBuzaiSafe_C") = SafeRateU1.ToString("F2")

                End If
                ' The numeric rate is written even when U1 is not positive, storing 0. In that
                ' case DisplayBuzaiSafe_C is not written and keeps whatever the imported row held.
                DrStrengeResult.Item("BuzaiSafe_C_U3_U1") = SafeRateU1

                If ResultSumOuryokuU2 > Decimal.Zero Then
                    ' 母材安全率U4:Q4/7
                    SafeRateU2 = MathSn.Round(ResultDanmenO_T / ResultSumOuryokuU2, 4, MathSn.EnumRoundType.IsRoundDown)
                    DrStrengeResult.Item("DisplayBuzaiSafe_T") = SafeRateU2.ToString("F2")
                End If
                DrStrengeResult.Item("BuzaiSafe_T_U4_U2") = SafeRateU2

                ' ボルト許容
                LimitDanmenOU5 = DrStrengeResult.Item("BoltStrenge_U5")
                ' ボルト安全率U5:W4/8
                If LimitOuryokuU1 > Decimal.Zero Then
                    ' One bolt rate covers both directions because the divisor is the larger of U1
                    ' and U2. Example: U5 = 90.0 with U1 = 47.0 and U2 = 52.0 gives 90.0 / 52.0 =
                    ' 1.7307…, stored to four places and shown as "1.73".
                    SafeRateO_T_U4 = MathSn.Round(LimitDanmenOU5 / LimitOuryokuU1, 4, MathSn.EnumRoundType.IsRoundDown)
                    DrStrengeResult.Item("DisplayBoltSafe") = SafeRateO_T_U4.ToString("F2")
                End If
                DrStrengeResult.Item("BoltSafe_U5_U1_U2") = SafeRateO_T_U4


                '--------------------------------------------------------------------------------
                '                     ここで安全率の判定を行う
                '--------------------------------------------------------------------------------

                HanteiRetList = {SafeRateU1, SafeRateU2, SafeRateO_T_U4}

                ' 安全判定を行う
                If AppBiz.IsSafeHantei(HanteiRetList, SafeRitsu) = False Then

                    ' All three rates are judged together against SafeRitsu by
                    ' AppBiz.IsSafeHantei, including any rate left at 0 because its divisor was 0.
                    ' This method only ever sets _NotOKFlg to True, so one failing member marks
                    ' the whole run.
                    DrStrengeResult.Item("StrengeError") = SAFE_HANTEI_NOTOK
                    _NotOKFlg = True
                Else

                    DrStrengeResult.Item("StrengeError") = SAFE_HANTEI_OK
                End If
                '--------------------------------------------------------------------------------

            End If

        Next


    End Sub

#End Region

#Region "    STEP1.1 Zakutsu_Lk_r 座屈長さと座屈半径の比"

    ''' <summary>
    ''' Computes the effective buckling length Lk and the ratio Buzai_Lk_r = Lk / r for one result
    ''' row. The coefficient k comes from SettingYukouZakutsuLengthK: KeyCd1 '3' for IsShuZai in a
    ''' section check, '9' for IsShuZai in a moment check, and '5' for every other category. When no
    ''' setting row is found, k stays 0.9.
    ''' </summary>
    Private Sub SetCalcZakutsu_Lk_r( _
                    ByVal pRw As DataRow, _
                    ByVal pRvBuzai As DataRowView, _
                    ByVal pBuzaiCategory As AppBiz.EnumBuzaiCategoryKbType, _
                    ByVal pExamType As AppBiz.EnumExaminationType)


        Dim DvChild As DataView = Nothing
        Dim Lk As Decimal = Decimal.Zero
        Const KBN As String = "SettingYukouZakutsuLengthK"
        Dim LengthK As Decimal = 0.9D  ' 有効座屈長さ係数：ｋ

        Dim IsParallelD As Boolean = False

        Dim BoltHonsuu As Decimal

        ' ParallelFlg is taken from the result row, not the source view, and converted implicitly
        ' to Boolean, so a DBNull there throws.
        IsParallelD = pRw.Item("ParallelFlg")

        BoltHonsuu = ConvertSn.ToDecimalEx(pRvBuzai.Item("BoltHonsuu"))

        ' 種別区分を取得する
        Select Case pBuzaiCategory

            Case AppBiz.EnumBuzaiCategoryKbType.IsShuZai

                ' 断面応力度計算か、モーメント応力度計算かにより、
                ' 検索するデータが異なる

                Select Case pExamType

                    Case AppBiz.EnumExaminationType.IsBuzaiStrenge
                        DvChild = _InputData.GetClassSettingData( _
                                         String.Format("SettingType = '{0}' AND KeyCd1 = '{1}'" _
                                         , KBN _
                                         , CStr(3)))


                    Case AppBiz.EnumExaminationType.IsMomentStrenge
                        DvChild = _InputData.GetClassSettingData( _
                                         String.Format("SettingType = '{0}' AND KeyCd1 = '{1}'" _
                                         , KBN _
                                         , CStr(9)))

                End Select


            ' Every category other than IsShuZai uses key 5, whatever pExamType is.
            Case Else
                DvChild = _InputData.GetClassSettingData( _
                                 String.Format("SettingType = '{0}' AND KeyCd1 = '{1}'" _
                                                , KBN _
                                                , CStr(5)))

        End Select


        ' Number1 of the first matching setting row replaces the 0.9 default.
        If DvChild.Count > 0 Then

            LengthK = DvChild.Item(0)("Number1")

        End If

        '' 母材部材長さと
        ''KB値を取得する
        Select Case pExamType
            ' Section checks pass the whole member length BuzaiLength_L from the source view,
            ' while moment checks pass the divided length DivLength_LS_P from the result row. Both
            ' pass the same k and the argument 5 to AppBiz.CalcBuzaiLength_LK.
            Case AppBiz.EnumExaminationType.IsBuzaiStrenge
                ' 部材「断面」応力度からの場合、
                ' 部材の部材長さを用いる。
                Lk = AppBiz.CalcBuzaiLength_LK(pRvBuzai("BuzaiLength_L"), LengthK, 5)

            Case AppBiz.EnumExaminationType.IsMomentStrenge
                ' 部材「モーメント」応力度からの場合、
                ' 分割長を用いる
                Lk = AppBiz.CalcBuzaiLength_LK(pRw("DivLength_LS_P"), LengthK, 5)

        End Select

        pRw.Item("BuzaiLength_Lk") = Lk


        ' Example: Lk = 180 and BuzaiRv = 2.5 give 72. When BuzaiRv is zero the write is skipped
        ' and Buzai_Lk_r keeps its imported value, which SetCalcSigma_Ka then reads.
        If CDec(pRvBuzai("BuzaiRv")) <> Decimal.Zero Then
            ' Buzai_Lk_r
            pRw.Item("Buzai_Lk_r") = MathSn.Round(Lk / CDec(pRvBuzai("BuzaiRv")), 0, MathSn.EnumRoundType.IsAwayFromZero)
        End If

        ' Buzai_r
        ' 2010/5/19
        ' 座屈半径を出力する
        If pRw.Table.Columns.Contains("Buzai_r") Then
            ' The Contains check lets this method also run on result tables that have no Buzai_r
            ' column.
            pRw.Item("Buzai_r") = pRvBuzai("BuzaiRv")
        End If

        ' 並列に置く場合にのみrxyの値を使用する。
        ' それ以外はすべてｒｙ
        If IsParallelD = True Then
            ' For parallel IsShuZai members, both values written above are replaced with ones
            ' based on BuzaiRxy, while parallel members of other categories keep BuzaiRv. BuzaiRxy
            ' is divided without a zero test, so a zero value raises DivideByZeroException.
            If pBuzaiCategory = AppBiz.EnumBuzaiCategoryKbType.IsShuZai Then
                ' Buzai_Lk_r
                pRw.Item("Buzai_Lk_r") = MathSn.Round(Lk / CDec(pRvBuzai("BuzaiRxy")), 0, MathSn.EnumRoundType.IsAwayFromZero)    '0802 UP

                ' 座屈半径を出力する
                If pRw.Table.Columns.Contains("Buzai_r") Then
                    pRw.Item("Buzai_r") = pRvBuzai("BuzaiRxy")
                End If
            End If

        End If

    End Sub

#End Region

#Region "    STEP2 Sigma_Ka 部材断面積による圧縮応力度 "

    ''' <summary>
    ''' Computes Buzai_Sigma_Ka from material, thickness and Buzai_Lk_r, so it must run after
    ''' SetCalcZakutsu_Lk_r. The result is rounded to one place with IsRoundUp, and SetCalcSigma_Ca
    ''' and SetCalcBuzaiOuryokudo both read it.
    ''' </summary>
    Private Sub SetCalcSigma_Ka( _
                ByVal pRw As DataRow, _
                ByVal pBuzaiCategory As AppBiz.EnumBuzaiCategoryKbType, _
                ByVal pExamType As AppBiz.EnumExaminationType)

        ' 部材計算
        Dim Ka As Decimal = Decimal.Zero
        Dim BuzaiZaishitsu As String
        Dim BuzaiAtsu As Decimal
        Dim Buzai_Lk_r As Decimal


        BuzaiZaishitsu = Convert.ToString(pRw.Item("BuzaiZaishitsu"))
        BuzaiAtsu = ConvertSn.ToDecimalEx(pRw.Item("BuzaiAtsu"))
        Buzai_Lk_r = ConvertSn.ToDecimalEx(pRw.Item("Buzai_Lk_r"))

        ' 種別区分を取得する
        Select Case pBuzaiCategory

            ' 主材の場合
            Case AppBiz.EnumBuzaiCategoryKbType.IsShuZai
                ' IsShuZai members use CalcSigma_Ka_B, and every other category uses
                ' CalcSigma_Ka_C; pExamType does not affect the choice.
                Ka = CalcSigma_Ka_B(BuzaiZaishitsu, BuzaiAtsu, Buzai_Lk_r)

                ' 主材以外
            Case Else
                Ka = CalcSigma_Ka_C(BuzaiZaishitsu, BuzaiAtsu, Buzai_Lk_r)

        End Select

        pRw.Item("Buzai_Sigma_Ka") = MathSn.Round(Ka, 1, MathSn.EnumRoundType.IsRoundUp)

    End Sub

#End Region

#Region "    STEP3 Sigma_Ca 許容応力度（圧縮）   """

    ''' <summary>
    ''' Fetches the material row through GetZaishitsuData(material, thickness) and copies its
    ''' OurikiCompression and OurikiTension into Buzai_Sigma_Ca and Buzai_Sigma_t. Buzai_Omega is
    ''' OurikiCompression divided by Buzai_Sigma_Ka, so this step needs step 2 first, and
    ''' SetCalcBuzaiOuryokudo depends on the Buzai_Sigma_t written here.
    ''' </summary>
    Private Sub SetCalcSigma_Ca( _
                ByVal pRw As DataRow, _
                ByVal pExamType As AppBiz.EnumExaminationType)

        '' 0629 修正

        Dim BuzaiZaishitsu As String
        Dim BuzaiAtsu As Decimal
        Dim Sigma_Ka As Decimal

        Dim Ourikicompression As Decimal = Decimal.Zero
        Dim Ourikitension As Decimal = Decimal.Zero
        Dim omega As Decimal = Decimal.Zero

        Dim BuzaiDrv As DataRowView


        BuzaiZaishitsu = Convert.ToString(pRw.Item("BuzaiZaishitsu"))

        BuzaiAtsu = ConvertSn.ToDecimalEx(pRw.Item("BuzaiAtsu"))

        Sigma_Ka = ConvertSn.ToDecimalEx(pRw.Item("Buzai_Sigma_Ka"))

        ' With no material row all three outputs are written as 0, which in turn makes
        ' BuzaiStrenge_T_U4 zero in the next step.
        BuzaiDrv = GetZaishitsuData(BuzaiZaishitsu, BuzaiAtsu)

        ' 0629追加 材質データの許容応力度を参照する
        If Not BuzaiDrv Is Nothing Then

            Ourikicompression = ConvertSn.ToDecimalEx(BuzaiDrv("OurikiCompression"))

            Ourikitension = ConvertSn.ToDecimalEx(BuzaiDrv("OurikiTension"))

            ' Prevents dividing by zero. With Sigma_Ka at 0, Buzai_Omega is written as 0.
            If Sigma_Ka <> 0 Then
                ' Example: OurikiCompression 140 and Sigma_Ka 120.5 give 1.1618…, written as 1.16
                ' after rounding to two places.
                omega = Ourikicompression / Sigma_Ka
            End If

        Else

            ' 何もしない(全て０のまま）

        End If

        ' Buzai_Sigma_Ca
        pRw.Item("Buzai_Sigma_Ca") = Ourikicompression

        ' Buzai_Sigma_t
        pRw.Item("Buzai_Sigma_t") = Ourikitension


        ' Buzai_Omega
        pRw.Item("Buzai_Omega") = MathSn.Round(omega, 2, MathSn.EnumRoundType.IsAwayFromZero)

    End Sub

#End Region

#Region "    STEP4.1 Ouryokudo 地部材の応力度   """

    ''' <summary>
    ''' For section checks it computes the compressive capacity U3 = Sigma_Ka × area × 0.1 and the
    ''' tension capacity U4 from the net area after bolt holes × Sigma_t × 0.1. For IsShuZai moment
    ''' checks it instead writes the net area DanmenA_2 and the stresses Ouryokudo_CaC and
    ''' Ouryokudo_CaT. Bolt count, hole diameter, thickness and area come from the source view, and
    ''' the stresses come from the result row.
    ''' </summary>
    Private Sub SetCalcBuzaiOuryokudo(ByVal pRw As DataRow, _
                                      ByVal pRvBuzai As DataRowView, _
                                      ByVal pBuzaiCategory As AppBiz.EnumBuzaiCategoryKbType, _
                                      ByVal pExamType As AppBiz.EnumExaminationType)

        '-------------------------------------------------------<
        ' 0629 修正

        Dim BuzaiFrange As Decimal      '最も強い方向のフランジ幅
        Dim BuzaiDanmenSeki As Decimal  '断面積
        Dim Sigma_Ka As Decimal         '部材断面圧縮応力度
        Dim Sigma_t As Decimal          '許容引張応力度
        Dim BoltHonsuu As Decimal       'ボルト本数
        Dim BoltKoujoKei As Decimal     'ボルトの孔径
        Dim BuzaiAtsu As Decimal        '部材の厚み
        Dim KoujoSekiB As Decimal = Decimal.Zero     ' 孔上差引断面積
        Dim OuryokudoC As Decimal = Decimal.Zero
        Dim OuryokudoT As Decimal = Decimal.Zero


        BuzaiFrange = ConvertSn.ToDecimalEx(pRvBuzai.Item("BuzaiFrange"))

        BuzaiDanmenSeki = ConvertSn.ToDecimalEx(pRvBuzai.Item("BuzaiDanmenseki"))

        Sigma_Ka = ConvertSn.ToDecimalEx(pRw.Item("Buzai_Sigma_Ka"))

        Sigma_t = ConvertSn.ToDecimalEx(pRw.Item("Buzai_Sigma_t"))

        BoltHonsuu = ConvertSn.ToDecimalEx(pRvBuzai.Item("BoltHonsuu"))

        BoltKoujoKei = ConvertSn.ToDecimalEx(pRvBuzai.Item("BoltKoujoKei"))

        BuzaiAtsu = ConvertSn.ToDecimalEx(pRvBuzai.Item("BuzaiAtsu"))

        KoujoSekiB = Decimal.Zero

        ' U3 : 部材断面圧縮応力度 × 断面積
        OuryokudoC = Sigma_Ka * CDec(BuzaiDanmenSeki * 0.1)

        ' BuzaiDanmenSeki * 0.1 is evaluated as Double because 0.1 is a Double literal, then CDec
        ' converts it back. Example: Sigma_Ka 120.5 with area 20.0 gives 120.5 × 2.0 = 241.0. Only
        ' section checks store U3.
        Select Case pExamType
            Case AppBiz.EnumExaminationType.IsBuzaiStrenge
                pRw.Item("BuzaiStrenge_C_U3") = MathSn.Round(OuryokudoC, 1, MathSn.EnumRoundType.IsRoundUp)

            Case AppBiz.EnumExaminationType.IsMomentStrenge

        End Select

        ' Both accumulators are reset so the tension branches below start from zero.
        OuryokudoC = Decimal.Zero
        OuryokudoT = Decimal.Zero

        Select Case pBuzaiCategory

            Case AppBiz.EnumBuzaiCategoryKbType.IsShuZai

                ' The BoltHonsuu read from the source row is always replaced here. A flange under
                ' 120 uses IsL120Down, and 120 or more (including exactly 120) uses IsL120Up;
                ' IsShuZai members read index 0 of the attribute value.
                Select Case BuzaiFrange

                    Case Is < 120
                        BoltHonsuu = EnumDecimalAttribute.GetValue(AppBiz.EnumBaseBoltHonsuuType.IsL120Down, 0)
                    Case Else

                        BoltHonsuu = EnumDecimalAttribute.GetValue(AppBiz.EnumBaseBoltHonsuuType.IsL120Up, 0)

                End Select

                ' Example: 2 bolts, hole 22 and thickness 9 give 2 × 2.2 × 0.9 = 3.96 of deducted
                ' area, rounded up to four places.
                KoujoSekiB = MathSn.Round(BoltHonsuu * (BoltKoujoKei / 10) * (BuzaiAtsu / 10), 4, MathSn.EnumRoundType.IsRoundUp)

                Select Case pExamType

                    Case AppBiz.EnumExaminationType.IsBuzaiStrenge

                        ' Example: area 20.0, KoujoSekiB 3.96 and Sigma_t 140 give 16.04 × 140 ×
                        ' 0.1 = 224.56, stored after rounding to one place.
                        OuryokudoC = (BuzaiDanmenSeki - KoujoSekiB) * Sigma_t * 0.1D
                        pRw.Item("BuzaiStrenge_T_U4") = MathSn.Round(OuryokudoC, 1, MathSn.EnumRoundType.IsRoundUp)

                    Case AppBiz.EnumExaminationType.IsMomentStrenge

                        ' OuryokudoC is reused as scratch: first the net area for DanmenA_2, then
                        ' the Sigma_Ca stress before the unit conversion.
                        OuryokudoC = (BuzaiDanmenSeki - KoujoSekiB)
                        pRw.Item("DanmenA_2") = OuryokudoC

                        OuryokudoC = ConvertSn.ToDecimalEx(pRw.Item("Buzai_Sigma_Ca"))
                        OuryokudoT = ConvertSn.ToDecimalEx(pRw.Item("Buzai_Sigma_t"))

                        OuryokudoC = ConvertSn.TaniTrans(OuryokudoC, ConvertSn.EnumTaniTransType.N_mm2_To_N_cm2)

                        OuryokudoT = ConvertSn.TaniTrans(OuryokudoT, ConvertSn.EnumTaniTransType.N_mm2_To_N_cm2)

                        ' Both converted stresses are divided by 1000 and rounded down to one
                        ' place before being stored.
                        pRw.Item("Ouryokudo_CaC") = MathSn.Round(OuryokudoC / 1000, 1, MathSn.EnumRoundType.IsRoundDown)
                        pRw.Item("Ouryokudo_CaT") = MathSn.Round(OuryokudoT / 1000, 1, MathSn.EnumRoundType.IsRoundDown)

                End Select

            Case Else

                Select Case BuzaiFrange
                    Case Is < 120
                        BoltHonsuu = EnumDecimalAttribute.GetValue(AppBiz.EnumBaseBoltHonsuuType.IsL120Down, 1)
                    Case Else
                        BoltHonsuu = EnumDecimalAttribute.GetValue(AppBiz.EnumBaseBoltHonsuuType.IsL120Up, 1)
                End Select

                KoujoSekiB = MathSn.Round(BoltHonsuu * (BoltKoujoKei / 10) * (BuzaiAtsu / 10), 4, MathSn.EnumRoundType.IsRoundUp)


                ' Members other than IsShuZai count only 75% of the gross area before the holes
                ' are deducted, and read index 1 of the bolt-count attribute. Example: 0.75 × 20.0
                ' − 3.96 = 11.04, then × 140 × 0.1 = 154.56.
                OuryokudoT = ((0.75D * BuzaiDanmenSeki - KoujoSekiB) * Sigma_t) * 0.1D

                Select Case pExamType
                    Case AppBiz.EnumExaminationType.IsBuzaiStrenge
                        pRw.Item("BuzaiStrenge_T_U4") = MathSn.Round(OuryokudoT, 1, MathSn.EnumRoundType.IsRoundUp)


                    ' For members other than IsShuZai, the moment path writes no tension values in
                    ' this method.
                    Case AppBiz.EnumExaminationType.IsMomentStrenge


                End Select
        End Select


    End Sub

#End Region

End Class
