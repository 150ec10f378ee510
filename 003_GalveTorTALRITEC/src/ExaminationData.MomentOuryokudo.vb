' Computes stresses and safety rates for each member row of the overturning-moment check, judges
' them against each row's required rate, and copies load-summary values into a member row after
' scaling them by that row's coefficients. CalcMomentOuryokudo reads the section and load inputs
' from each row and writes three component stresses, a combined compressive stress and a tensile
' stress back to the same row. It then writes the compressive and tensile safety rates and hands
' the row to CalcMomentSafeJade. CalcMomentSafeJade sets the row's StrengeError and may raise the
' class-level _NotOKFlg, which is never reset here, so one failing row leaves it set.
' ConvertKajuDataToDataTable works on its own and needs the coefficient columns to be present in
' the member row already.
Imports GalveTor.GsAttribute
Imports GalveTor.Gslsn14DB
Imports GalveTor.Share


Partial Public Class ExaminationData

#Region "定数"

#End Region

#Region "メンバ変数"
#End Region

#Region "メソッド"

    ''' <summary>
    ''' 転倒モーメントから安全率を算出する
    ''' </summary>
    ''' <param name="pDt"></param>
    ''' <remarks></remarks>
    Private Sub CalcMomentOuryokudo(pDt As DataTable)
        Dim danmenseki As Decimal
        Dim z_2 As Decimal
        Dim j_FCutSec2 As Decimal
        Dim h_FCutSec1 As Decimal
        Dim P_FCutSec2 As Decimal
        Dim safeRate As Decimal
        Dim sgmC123 As Decimal
        Dim sgmC232 As Decimal
        Dim w_1 As Decimal
        Dim sgmC As Decimal
        Dim caC As Decimal
        Dim caT As Decimal
        Dim P_FCutSec1 As Decimal
        Dim sgmT As Decimal
        Dim tauAlpha As Decimal
        Dim a_ClosedCase As Decimal
        Dim dataRw As DataRow

        '各々の安全率を算出する
        For Each dataRw In pDt.Rows
            ' Every input column is read with CDec, so a DBNull or non-numeric cell throws and
            ' stops the loop for all remaining rows.
            a_ClosedCase = CDec(dataRw("Buzai_Omega"))
            j_FCutSec2 = CDec(dataRw("BuzaiDanmenK"))
            danmenseki = CDec(dataRw("BuzaiDanmenseki"))
            z_2 = CDec(dataRw("DanmenA_2"))
            h_FCutSec1 = CDec(dataRw("Jikuryoku_Nc"))
            P_FCutSec2 = CDec(dataRw("Jikuryoku_Nt"))
            P_FCutSec1 = CDec(dataRw("M_SigmaM"))
            ' The working values are reset for each row, so a divisor of zero leaves that stress
            ' at 0 instead of the previous row's value.
            sgmC123 = 0
            sgmC232 = 0
            w_1 = 0
            sgmC = 0
            sgmT = 0
            tauAlpha = CDec(dataRw("Tau_Alpha"))
            caC = CDec(dataRw("Ouryokudo_CaC"))
            caT = CDec(dataRw("Ouryokudo_CaT"))
            safeRate = 0

            ' Each of the three component stresses is only divided out when its divisor is
            ' non-zero, for example 1000 * 1.5 / 200 = 7.5.
            If danmenseki <> 0 Then
                sgmC123 = (h_FCutSec1 * a_ClosedCase) / danmenseki
            End If
            ' The three component stresses are stored rounded away from zero to one decimal, but
            ' the unrounded working values are kept for the combined stress below.
            dataRw("Sigma_1") = MathSn.Round(sgmC123, 1, MathSn.EnumRoundType.IsAwayFromZero)
            If z_2 <> 0 Then
                sgmC232 = P_FCutSec2 / z_2
            End If
            dataRw("Sigma_2") = MathSn.Round(sgmC232, 1, MathSn.EnumRoundType.IsAwayFromZero)
            If j_FCutSec2 <> 0 Then
                w_1 = P_FCutSec1 / j_FCutSec2
            End If
            dataRw("Sigma_3") = MathSn.Round(w_1, 1, MathSn.EnumRoundType.IsAwayFromZero)
            ' The combined compressive stress is sqrt((sigma1 + sigma3)^2 + 3*tau^2), using the
            ' unrounded values. The ^ operator works in Double, so the result passes through
            ' Double before CDec brings it back. Example: 7.5, 2.5 and tau 5 give sqrt(100 + 75),
            ' about 13.2288. Sigma_C is stored without rounding.
            sgmC = CDec(Math.Sqrt((sgmC123 + w_1) ^ 2 + 3 * tauAlpha ^ 2))
            dataRw("Sigma_C") = sgmC
            ' Unlike Sigma_C, the tensile stress is summed from the already rounded Sigma_2 and
            ' Sigma_3 read back from the row, so it always has at most one decimal.
            sgmT = CDec(dataRw("Sigma_2")) + CDec(dataRw("Sigma_3"))
            dataRw("Sigma_T") = sgmT
            '圧縮安全率
            safeRate = 0
            ' When the stress is zero or negative the rate stays 0, and that fails the judgment
            ' whenever SettingSafe is 0 or more. The rate is truncated to four decimals, for
            ' example 100 / 13.2288 gives 7.5592.
            If sgmC > 0 Then
                safeRate = MathSn.Round(caC / sgmC, 4, MathSn.EnumRoundType.IsRoundDown)
            End If
            dataRw("Safe_C") = safeRate
            ' The two-decimal text is the value that CalcMomentSafeJade compares, so the judgment
            ' depends on this formatting and not on the four-decimal Safe_C.
            dataRw("DisplaySafe_C") = safeRate.ToString("F2")
            '引張安全率
            safeRate = 0
            If sgmT > 0 Then
                safeRate = MathSn.Round(caT / sgmT, 4, MathSn.EnumRoundType.IsRoundDown)
            End If
            dataRw("Safe_T") = safeRate
            dataRw("DisplaySafe_T") = safeRate.ToString("F2")
            '安全率に対する判定処理
            CalcMomentSafeJade(dataRw)
        Next
    End Sub

    ''' <summary>
    ''' 転倒モーメントの部材の安全率を判定処理
    ''' </summary>
    ''' <param name="pRw"></param>
    ''' <remarks></remarks>
    Private Sub CalcMomentSafeJade(pRw As DataRow)
        ' The row starts as OK and only moves to NOT OK. Compression and tension are checked
        ' separately, and either one can fail the row.
        Dim displaySafe As Decimal
        Dim settingSafe As Decimal = ConvertSn.ToDecimalEx(pRw("SettingSafe"))

        displaySafe = 0

        pRw("StrengeError") = SAFE_HANTEI_OK
        '圧縮判定
        displaySafe = ConvertSn.ToDecimalEx(pRw("DisplaySafe_C"))
        ' A rate equal to the required rate counts as a failure. For example, a displayed 1.50
        ' against a setting of 1.50 is NOT OK. Besides marking the row, each failure sets the
        ' shared _NotOKFlg.
        If displaySafe <= settingSafe Then
            _NotOKFlg = True
            pRw("StrengeError") = SAFE_HANTEI_NOTOK
        End If
        '引張判定
        displaySafe = ConvertSn.ToDecimalEx(pRw("DisplaySafe_T"))
        If displaySafe <= settingSafe Then
            _NotOKFlg = True
            pRw("StrengeError") = SAFE_HANTEI_NOTOK
        End If
    End Sub

    ''' <summary>
    ''' 荷重集計結果を部材の各項目に格納
    ''' </summary>
    ''' <param name="pRw"></param>
    ''' <param name="pKajuSummaryRw"></param>
    ''' <remarks></remarks>
    Private Sub ConvertKajuDataToDataTable(pRw As DataRow, pKajuSummaryRw As DataRow)
        ' For each summary column whose name begins with one of the known load-type keys, the
        ' summary value is copied into the member row. It is then multiplied by the member's
        ' coefficient for that load type, and the product is stored.
        Dim EnumCT_C As AppBiz.EnumCTType = AppBiz.EnumCTType.IsCompression '圧縮計算時
        Dim EnumCT_T As AppBiz.EnumCTType = AppBiz.EnumCTType.IsTension '引張計算時
        Dim EnumPF As AppBiz.EnumKajuShubetsuType = AppBiz.EnumKajuShubetsuType.IsPF '前軸
        Dim EnumPB As AppBiz.EnumKajuShubetsuType = AppBiz.EnumKajuShubetsuType.IsPB '後軸

        ' A missing summary row leaves the member row unchanged.
        If pKajuSummaryRw Is Nothing Then
            Exit Sub
        End If


        Dim clm As DataColumn
        Dim w_siji As Decimal
        Dim w_kekka As Decimal
        Dim w_ouryokuk As Decimal
        Dim buf() As String
        Dim key As String
        Dim buzaiKey As String

        For Each clm In pKajuSummaryRw.Table.Columns
            ' Column names are treated as "<key>_<member key>". Only the first two parts are used.
            ' A matching key with no underscore would make buf(1) fail.
            buf = clm.ColumnName.Split("_"c)
            key = buf(0)
            buzaiKey = String.Empty
            w_siji = 0
            w_ouryokuk = 0
            w_kekka = 0

            ' Columns whose prefix matches none of the cases below are skipped without any change
            ' to the member row.
            Select Case key
                ' Each case rounds the summary value away from zero to two decimals and stores it
                ' as "K_<column name>". It multiplies that value by the coefficient column
                ' "<coefficient key>_<member key>" and stores the product, rounded to one decimal,
                ' as "<key>_<member key>". Example: 1.234 becomes 1.23, times 2 gives 2.46, stored
                ' as 2.5. The HFC, HFT, HBC and HBT keys use the IsAH coefficient.
                Case EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsHFC, 0)
                    buzaiKey = buf(1)
                    w_siji = CDec(pKajuSummaryRw(clm.ColumnName))
                    w_siji = MathSn.Round(w_siji, 2, MathSn.EnumRoundType.IsAwayFromZero)
                    pRw(String.Format("K_{0}", clm.ColumnName)) = w_siji
                    w_ouryokuk = CDec(pRw(String.Format("{0}_{1}", EnumStringAttribute.GetValue(AppBiz.EnumOuryokuKType.IsAH, 0), buzaiKey)))
                    w_kekka = w_siji * w_ouryokuk
                    pRw(String.Format("{0}_{1}", key, buzaiKey)) = MathSn.Round(w_kekka, 1, MathSn.EnumRoundType.IsAwayFromZero)

                Case EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsHFT, 0)
                    buzaiKey = buf(1)
                    w_siji = CDec(pKajuSummaryRw(clm.ColumnName))
                    w_siji = MathSn.Round(w_siji, 2, MathSn.EnumRoundType.IsAwayFromZero)
                    pRw(String.Format("K_{0}", clm.ColumnName)) = w_siji
                    w_ouryokuk = CDec(pRw(String.Format("{0}_{1}", EnumStringAttribute.GetValue(AppBiz.EnumOuryokuKType.IsAH, 0), buzaiKey)))
                    w_kekka = w_siji * w_ouryokuk
                    pRw(String.Format("{0}_{1}", key, buzaiKey)) = MathSn.Round(w_kekka, 1, MathSn.EnumRoundType.IsAwayFromZero)

                Case EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsHBC, 0)
                    buzaiKey = buf(1)
                    w_siji = CDec(pKajuSummaryRw(clm.ColumnName))
                    w_siji = MathSn.Round(w_siji, 2, MathSn.EnumRoundType.IsAwayFromZero)
                    pRw(String.Format("K_{0}", clm.ColumnName)) = w_siji
                    w_ouryokuk = CDec(pRw(String.Format("{0}_{1}", EnumStringAttribute.GetValue(AppBiz.EnumOuryokuKType.IsAH, 0), buzaiKey)))
                    w_kekka = w_siji * w_ouryokuk
                    pRw(String.Format("{0}_{1}", key, buzaiKey)) = MathSn.Round(w_kekka, 1, MathSn.EnumRoundType.IsAwayFromZero)

                Case EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsHBT, 0)
                    buzaiKey = buf(1)
                    w_siji = CDec(pKajuSummaryRw(clm.ColumnName))
                    w_siji = MathSn.Round(w_siji, 2, MathSn.EnumRoundType.IsAwayFromZero)
                    pRw(String.Format("K_{0}", clm.ColumnName)) = w_siji
                    w_ouryokuk = CDec(pRw(String.Format("{0}_{1}", EnumStringAttribute.GetValue(AppBiz.EnumOuryokuKType.IsAH, 0), buzaiKey)))
                    w_kekka = w_siji * w_ouryokuk
                    pRw(String.Format("{0}_{1}", key, buzaiKey)) = MathSn.Round(w_kekka, 1, MathSn.EnumRoundType.IsAwayFromZero)

                ' The PF and PB keys use the IsAP coefficient column instead of IsAH.
                Case EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsPF, 0)
                    buzaiKey = buf(1)
                    w_siji = CDec(pKajuSummaryRw(clm.ColumnName))
                    w_siji = MathSn.Round(w_siji, 2, MathSn.EnumRoundType.IsAwayFromZero)
                    pRw(String.Format("K_{0}", clm.ColumnName)) = w_siji
                    w_ouryokuk = CDec(pRw(String.Format("{0}_{1}", EnumStringAttribute.GetValue(AppBiz.EnumOuryokuKType.IsAP, 0), buzaiKey)))
                    w_kekka = w_siji * w_ouryokuk
                    pRw(String.Format("{0}_{1}", key, buzaiKey)) = MathSn.Round(w_kekka, 1, MathSn.EnumRoundType.IsAwayFromZero)

                Case EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsPB, 0)
                    buzaiKey = buf(1)
                    w_siji = CDec(pKajuSummaryRw(clm.ColumnName))
                    w_siji = MathSn.Round(w_siji, 2, MathSn.EnumRoundType.IsAwayFromZero)
                    pRw(String.Format("K_{0}", clm.ColumnName)) = w_siji
                    w_ouryokuk = CDec(pRw(String.Format("{0}_{1}", EnumStringAttribute.GetValue(AppBiz.EnumOuryokuKType.IsAP, 0), buzaiKey)))
                    w_kekka = w_siji * w_ouryokuk
                    pRw(String.Format("{0}_{1}", key, buzaiKey)) = MathSn.Round(w_kekka, 1, MathSn.EnumRoundType.IsAwayFromZero)

                ' The VFU, VFD, VBU and VBD keys use the IsAV coefficient column.
                Case EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsVFU, 0)
                    buzaiKey = buf(1)
                    w_siji = CDec(pKajuSummaryRw(clm.ColumnName))
                    w_siji = MathSn.Round(w_siji, 2, MathSn.EnumRoundType.IsAwayFromZero)
                    pRw(String.Format("K_{0}", clm.ColumnName)) = w_siji
                    w_ouryokuk = CDec(pRw(String.Format("{0}_{1}", EnumStringAttribute.GetValue(AppBiz.EnumOuryokuKType.IsAV, 0), buzaiKey)))
                    w_kekka = w_siji * w_ouryokuk
                    pRw(String.Format("{0}_{1}", key, buzaiKey)) = MathSn.Round(w_kekka, 1, MathSn.EnumRoundType.IsAwayFromZero)

                ' Rounding the already rounded value again before storing it in the K_ column
                ' gives the same result as the other cases.
                Case EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsVFD, 0)
                    buzaiKey = buf(1)
                    w_siji = CDec(pKajuSummaryRw(clm.ColumnName))
                    w_siji = MathSn.Round(w_siji, 2, MathSn.EnumRoundType.IsAwayFromZero)
                    pRw(String.Format("K_{0}", clm.ColumnName)) = MathSn.Round(w_siji, 2, MathSn.EnumRoundType.IsAwayFromZero)
                    w_ouryokuk = CDec(pRw(String.Format("{0}_{1}", EnumStringAttribute.GetValue(AppBiz.EnumOuryokuKType.IsAV, 0), buzaiKey)))
                    w_kekka = w_siji * w_ouryokuk
                    pRw(String.Format("{0}_{1}", key, buzaiKey)) = MathSn.Round(w_kekka, 1, MathSn.EnumRoundType.IsAwayFromZero)

                Case EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsVBU, 0)
                    buzaiKey = buf(1)
                    w_siji = CDec(pKajuSummaryRw(clm.ColumnName))
                    w_siji = MathSn.Round(w_siji, 2, MathSn.EnumRoundType.IsAwayFromZero)
                    pRw(String.Format("K_{0}", clm.ColumnName)) = MathSn.Round(w_siji, 2, MathSn.EnumRoundType.IsAwayFromZero)
                    w_ouryokuk = CDec(pRw(String.Format("{0}_{1}", EnumStringAttribute.GetValue(AppBiz.EnumOuryokuKType.IsAV, 0), buzaiKey)))
                    w_kekka = w_siji * w_ouryokuk
                    pRw(String.Format("{0}_{1}", key, buzaiKey)) = MathSn.Round(w_kekka, 1, MathSn.EnumRoundType.IsAwayFromZero)

                ' The product is rounded from the two-decimal value, not from the raw summary
                ' value, so the stored result can differ from rounding the full-precision product.
                Case EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsVBD, 0)
                    buzaiKey = buf(1)
                    w_siji = CDec(pKajuSummaryRw(clm.ColumnName))
                    w_siji = MathSn.Round(w_siji, 2, MathSn.EnumRoundType.IsAwayFromZero)
                    pRw(String.Format("K_{0}", clm.ColumnName)) = MathSn.Round(w_siji, 2, MathSn.EnumRoundType.IsAwayFromZero)
                    w_ouryokuk = CDec(pRw(String.Format("{0}_{1}", EnumStringAttribute.GetValue(AppBiz.EnumOuryokuKType.IsAV, 0), buzaiKey)))
                    w_kekka = w_siji * w_ouryokuk
                    pRw(String.Format("{0}_{1}", key, buzaiKey)) = MathSn.Round(w_kekka, 1, MathSn.EnumRoundType.IsAwayFromZero)

            End Select
        Next

    End Sub
#End Region

End Class
