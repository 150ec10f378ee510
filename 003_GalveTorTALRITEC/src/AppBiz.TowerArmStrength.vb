' Computes member lengths for an L-section steel arm whose single member joins the upper and lower
' cross members, working from a base-data row and a table of angles.
' CalcBuzaiLength_L_Type1_Length reads the arm length and panel widths from the row and splits the
' arm into pDivCount bays of width Wl plus a remainder bay Wu. It then fills a 60-slot SortedList
' keyed by member number. Each division count from 1 to 5 has its own set of trigonometric
' formulas, and keys a count does not assign stay 0. Angles go straight to Math.Cos, Math.Sin and
' Math.Tan, so callers must supply them in radians.
Partial Public Class AppBiz

#Region "腕金 () - 各種長 -"

    ''' <summary>
    ''' 部材長を計算します [L形鋼|種別1:上横材と下横材を繋ぐ単一材]
    ''' </summary>
    ''' <param name="pDivCount">腕金の分割数</param>
    ''' <param name="pDrBase">基本情報データ行データ (CL_SI_ARMS_S_BASの１レコード)</param>
    ''' <param name="pSita">角度</param>
    ''' <returns>部材長</returns>
    ''' <remarks></remarks>
    Friend Shared Function CalcBuzaiLength_L_Type1_Length( _
       ByVal pDivCount As Integer, _
       ByVal pDrBase As DataRow, _
       ByVal pSita As SortedList(Of Integer, Decimal) _
    ) As SortedList(Of Integer, Decimal)
        ' A division count of 0 would divide by zero when computing Wl, so the function returns
        ' Nothing before reading the row; callers must handle a Nothing result.
        If pDivCount = 0 Then Return Nothing
        Dim rDbl As New SortedList(Of Integer, Decimal)
        ' Each column is read through the DataRow Object indexer and converted implicitly to
        ' Decimal. A missing column or a DBNull value makes these lines throw rather than return
        ' Nothing.
        Dim H As Decimal = pDrBase("PanelHeight_H")
        Dim L As Decimal = pDrBase("ArmLength_L")
        Dim Bu As Decimal = pDrBase("PanelWidth_Bu")
        Dim Bd As Decimal = pDrBase("PanelWidth_Bd")
        Dim Wl As Decimal = 0
        Dim Wu As Decimal = 0

        '末尾の追加処理を行うか判定( 0:行わない / 1:行う )
        Dim intAdd_KariCalc As Integer = 0

        ' A zero height or arm length gives Nothing rather than a table of zeros, so callers can
        ' tell rejected base data apart from an unsupported division count.
        If H = 0 OrElse L = 0 Then Return Nothing
        ' Both widths are halved and subtracted from L to set where the bays start, and a zero in
        ' either one is rejected in the same way.
        If Bu = 0 OrElse Bd = 0 Then Return Nothing

        ' Every key from 1 to 60 exists from the start, so the indexer assignments below update
        ' entries instead of throwing. A division count outside 1 to 5, including a negative one,
        ' returns this all-zero table.
        For i = 1 To 60 : rDbl.Add(i, 0) : Next

        ' Wl is the regular bay width: L less half of Bd, shared evenly over pDivCount bays.
        ' Example: L = 3000, Bd = 400 and pDivCount = 3 give Wl = 2800 / 3 ≈ 933.33.
        Wl = (L - Bd / 2) / pDivCount
        ' Wu is what remains of L less half of Bu after pDivCount - 1 bays of width Wl, so it
        ' differs from Wl whenever Bu differs from Bd. Continuing with Bu = 600: Wu = 2700 - 2 ×
        ' 933.33 ≈ 833.33.
        Wu = (L - Bu / 2) - Wl * (pDivCount - 1)

        ' Only counts 1 to 5 have formulas. The loop bound in each case (30, 40, 50, 60) limits
        ' which keys are visited, so shared Case lists such as 31, 41, 51 only take effect once
        ' the bound reaches them.
        Select Case pDivCount
            ' With one bay, Wl equals L - Bd/2 and Wu equals L - Bu/2. Keys 11 and 12 therefore
            ' use the same formulas as the other counts, written out directly, and no other key is
            ' set.
            Case 1
                '分割数が 1 の場合...

                'くさび材(上)
                rDbl(11) = (L - Bd / 2) / Math.Cos(pSita(2))
                'くさび材(下)
                rDbl(12) = (L - Bu / 2) / Math.Cos(pSita(1)) / Math.Cos(pSita(3))
            ' With i running only to 30, this count fills keys 11 to 18, 21 and 22, and it reads
            ' angles 1 to 6.
            Case 2
                '分割数が 2 の場合...

                For i = 1 To 30  '1 ～ 30まで
                    Select Case i
                        Case 11, 21, 31, 41, 51
                            '11:２段目斜材(ｲ)
                            '21:３段目斜材(ｲ)
                            '31:４段目斜材(ｲ)
                            '41:５段目斜材(ｲ)
                            '51:６段目斜材(ｲ)
                            rDbl(i) = (Wl) / Math.Cos(pSita(2))
                        Case 12
                            '12:６段目斜材(ﾛ)
                            rDbl(i) = (Wu) / Math.Cos(pSita(1)) / Math.Cos(pSita(3))
                        Case 22, 32, 42, 52
                            '22:２段目斜材(ﾛ)
                            '32:３段目斜材(ﾛ)
                            '42:４段目斜材(ﾛ)
                            '52:５段目斜材(ﾛ)
                            rDbl(i) = (Wl) / Math.Cos(pSita(1)) / Math.Cos(pSita(3))
                        Case 13
                            '13:１段目斜材(ﾊ)
                            rDbl(i) = (Wl) / Math.Sin(pSita(5))
                        Case 16
                            '16:上横材
                            rDbl(i) = Bd - (Wl * 2) * Math.Tan(pSita(2))
                        Case 14
                            '14:２段目横材
                            rDbl(i) = (Wu) / Math.Sin(pSita(4))
                        Case 17
                            '17:上面耐震補強材
                            rDbl(i) = (Wl) * Math.Tan(pSita(1))
                        Case 15
                            '15:中間材
                            If pSita(6) > 0 Then
                                rDbl(i) = (Wu) / Math.Cos(pSita(1)) / Math.Sin(pSita(6))
                            End If
                        Case 18
                            '18:側面耐震補強材
                            rDbl(i) = ((Wl) / Math.Cos(pSita(1))) * Math.Tan(pSita(3)) * 2
                    End Select
                Next

            ' Bound 40 fills keys 11 to 18, 21 to 28, 31 and 32, and reads angles 1 to 9. Keys 24
            ' and 27 carry no label but follow the same bay-width formulas as keys 34 and 37 in
            ' larger counts.
            Case 3
                '分割数が 3 の場合...

                For i = 1 To 40  '1 ～ 40まで
                    Select Case i
                        Case 11, 21, 31, 41, 51
                            '11:２段目斜材(ｲ)
                            '21:３段目斜材(ｲ)
                            '31:４段目斜材(ｲ)
                            '41:５段目斜材(ｲ)
                            '51:６段目斜材(ｲ)
                            rDbl(i) = (Wl) / Math.Cos(pSita(2))
                        Case 12
                            '12:６段目斜材(ﾛ)
                            rDbl(i) = (Wu) / Math.Cos(pSita(1)) / Math.Cos(pSita(3))
                        Case 22, 32, 42, 52
                            '22:２段目斜材(ﾛ)
                            '32:３段目斜材(ﾛ)
                            '42:４段目斜材(ﾛ)
                            '52:５段目斜材(ﾛ)
                            rDbl(i) = (Wl) / Math.Cos(pSita(1)) / Math.Cos(pSita(3))
                        Case 13
                            '13:１段目斜材(ﾊ)
                            rDbl(i) = (Wl) / Math.Sin(pSita(5))
                        Case 16
                            '16:上横材
                            rDbl(i) = (Wl * 4) * Math.Tan(pSita(2))
                        Case 23
                            '23:２段目横材(二)
                            rDbl(i) = (Wl) / Math.Sin(pSita(8))
                        Case 26
                            '26:２段目横材(ﾎ)
                            rDbl(i) = (Wl * 2) * Math.Tan(pSita(2))
                        Case 14
                            '14:３段目横材
                            rDbl(i) = (Wu) / Math.Sin(pSita(4))
                        Case 17
                            '17:１段目横材
                            rDbl(i) = (Wl * 2) * Math.Tan(pSita(1))
                        Case 24
                            rDbl(i) = (Wl) / Math.Sin(pSita(7))
                        Case 27
                            rDbl(i) = (Wl) * Math.Tan(pSita(1))
                        Case 15
                            '15:中間材
                            rDbl(i) = (Wu) / Math.Cos(pSita(1)) / Math.Sin(pSita(6))
                        Case 18
                            '18:側面耐震補強材
                            rDbl(i) = 4 * ((Wl) / Math.Cos(pSita(1))) * Math.Tan(pSita(3))
                        Case 25
                            '25:側面耐震補強材(ﾛ)
                            rDbl(i) = ((Wl) / Math.Cos(pSita(1))) / Math.Sin(pSita(9))
                        Case 28
                            '28:側面耐震補強材(ﾎ)
                            rDbl(i) = ((Wl) / Math.Cos(pSita(1))) * Math.Tan(pSita(3)) * 2
                    End Select
                Next

            ' Bound 50 fills keys 11 to 18, 21 to 28, 31 to 38, 41 and 42, and reads angles up to
            ' pSita(12). A key absent from pSita makes the SortedList indexer throw
            ' KeyNotFoundException.
            Case 4
                '分割数4の場合

                For i = 1 To 50  '1 ～ 50まで
                    Select Case i
                        Case 11, 21, 31, 41, 51
                            '11:２段目斜材(ｲ)
                            '21:３段目斜材(ｲ)
                            '31:４段目斜材(ｲ)
                            '41:５段目斜材(ｲ)
                            '51:６段目斜材(ｲ)
                            rDbl(i) = (Wl) / Math.Cos(pSita(2))
                        Case 12
                            '12:６段目斜材(ﾛ)
                            rDbl(i) = (Wu) / Math.Cos(pSita(1)) / Math.Cos(pSita(3))
                        Case 22, 32, 42, 52
                            '22:２段目斜材(ﾛ)
                            '32:３段目斜材(ﾛ)
                            '42:４段目斜材(ﾛ)
                            '52:５段目斜材(ﾛ)
                            rDbl(i) = (Wl) / Math.Cos(pSita(1)) / Math.Cos(pSita(3))
                        Case 13
                            '13:１段目斜材(ﾊ)
                            rDbl(i) = (Wl) / Math.Sin(pSita(5))
                        Case 16
                            '16:上横材
                            rDbl(i) = (Wl * 6) * Math.Tan(pSita(2))
                        Case 23
                            '23:２段目斜材(二)
                            rDbl(i) = (Wl) / Math.Sin(pSita(8))
                        Case 26
                            '26:２段目横材(ﾎ)
                            rDbl(i) = (Wl * 4) * Math.Tan(pSita(2))
                        Case 33
                            '33:３段目斜材(二)
                            rDbl(i) = (Wl) / Math.Sin(pSita(11))
                        Case 36
                            '36:３段目横材(ﾎ)
                            rDbl(i) = (Wl * 2) * Math.Tan(pSita(2))
                        Case 14
                            '14:４段目横材
                            rDbl(i) = (Wu) / Math.Sin(pSita(4))
                        Case 17
                            '17:１段目横材
                            rDbl(i) = (Wl * 3) * Math.Tan(pSita(1))
                        Case 24
                            '24:１段目斜材(二)
                            rDbl(i) = (Wl) / Math.Sin(pSita(7))
                        Case 27
                            '27:１段目横材(ﾎ)
                            rDbl(i) = (Wl * 2) * Math.Tan(pSita(1))
                        Case 34
                            '34:２段目斜材(ﾎ)
                            rDbl(i) = (Wl) / Math.Sin(pSita(10))
                        Case 37
                            '37:２段目横材(ﾍ)
                            rDbl(i) = (Wl) * Math.Tan(pSita(1))
                        Case 15
                            '15:中間材
                            rDbl(i) = (Wu) / Math.Cos(pSita(1)) / Math.Sin(pSita(6))
                        Case 18
                            '18:側面耐震補強材
                            rDbl(i) = 6 * ((Wl) / Math.Cos(pSita(1))) * Math.Tan(pSita(3))
                        Case 25
                            '25:側面耐震補強材(ﾛ)
                            rDbl(i) = ((Wl) / Math.Cos(pSita(1))) / Math.Sin(pSita(9))
                        Case 28
                            '28:側面耐震補強材(ﾎ)
                            rDbl(i) = 4 * ((Wl) / Math.Cos(pSita(1))) * Math.Tan(pSita(3))
                        Case 35
                            '35:側面耐震補強材(ﾄ)
                            rDbl(i) = ((Wl) / Math.Cos(pSita(1))) / Math.Sin(pSita(12))
                        Case 38
                            '38:側面耐震補強材(ﾘ)
                            rDbl(i) = ((Wl) / Math.Cos(pSita(1))) * Math.Tan(pSita(3)) * 2
                    End Select
                Next

            ' Bound 60 reaches every key group, filling 11 to 18, 21 to 28, 31 to 38, 41 to 48, 51
            ' and 52, and reads angles 1 to 15.
            Case 5
                '分割数5の場合

                For i = 1 To 60  '1 ～ 60まで
                    Select Case i
                        Case 11, 21, 31, 41, 51
                            '11:２段目斜材(ｲ)
                            '21:３段目斜材(ｲ)
                            '31:４段目斜材(ｲ)
                            '41:５段目斜材(ｲ)
                            '51:６段目斜材(ｲ)
                            rDbl(i) = (Wl) / Math.Cos(pSita(2))
                        Case 12
                            '12:６段目斜材(ﾛ)
                            rDbl(i) = (Wu) / Math.Cos(pSita(1)) / Math.Cos(pSita(3))
                        Case 22, 32, 42, 52
                            '22:２段目斜材(ﾛ)
                            '32:３段目斜材(ﾛ)
                            '42:４段目斜材(ﾛ)
                            '52:５段目斜材(ﾛ)
                            rDbl(i) = (Wl) / Math.Cos(pSita(1)) / Math.Cos(pSita(3))
                        Case 13
                            '13:１段目斜材(ﾊ)
                            rDbl(i) = (Wl) / Math.Sin(pSita(5))
                        Case 16
                            '16:上横材
                            rDbl(i) = (Wl * 8) * Math.Tan(pSita(2))
                        Case 23
                            '23:２段目斜材(二)
                            rDbl(i) = (Wl) / Math.Sin(pSita(8))
                        Case 26
                            '26:２段目横材(ﾎ)
                            rDbl(i) = (Wl * 6) * Math.Tan(pSita(2))
                        Case 33
                            '33:３段目斜材(二)
                            rDbl(i) = (Wl) / Math.Sin(pSita(11))
                        Case 36
                            '36:３段目横材(ﾎ)
                            rDbl(i) = (Wl * 4) * Math.Tan(pSita(2))
                        Case 43
                            '43:４段目斜材(∧)
                            rDbl(i) = (Wl) / Math.Sin(pSita(14))
                        Case 46
                            '46:４段目横材(ﾎ)
                            rDbl(i) = (Wl * 2) * Math.Tan(pSita(2))
                        Case 14
                            '14:４段目横材
                            rDbl(i) = (Wu) / Math.Sin(pSita(4))
                        Case 17
                            '17:１段目横材
                            rDbl(i) = (Wl * 4) * Math.Tan(pSita(1))
                        Case 24
                            '24:１段目斜材(二)
                            rDbl(i) = (Wl) / Math.Sin(pSita(7))
                        Case 27
                            '27:１段目横材(ﾎ)
                            rDbl(i) = (Wl * 3) * Math.Tan(pSita(1))
                        Case 34
                            '34:２段目斜材(ﾎ)
                            rDbl(i) = (Wl) / Math.Sin(pSita(10))
                        Case 37
                            '37:２段目横材(ﾍ)
                            rDbl(i) = (Wl * 2) * Math.Tan(pSita(1))
                        Case 44
                            '44:３段目斜材(ﾄ)
                            rDbl(i) = (Wl) / Math.Sin(pSita(13))
                        Case 47
                            '47:３段目横材(ﾄ)
                            rDbl(i) = (Wl) * Math.Tan(pSita(1))
                        Case 15
                            '15:中間材
                            rDbl(i) = (Wu) / Math.Cos(pSita(1)) / Math.Sin(pSita(6))
                        Case 18
                            '18:側面耐震補強材
                            rDbl(i) = 8 * ((Wl) / Math.Cos(pSita(1))) * Math.Tan(pSita(3))
                        Case 25
                            '25:側面耐震補強材(ﾛ)
                            rDbl(i) = ((Wl) / Math.Cos(pSita(1))) / Math.Sin(pSita(9))
                        Case 28
                            '28:側面耐震補強材(ﾎ)
                            rDbl(i) = 6 * ((Wl) / Math.Cos(pSita(1))) * Math.Tan(pSita(3))
                        Case 35
                            '35:側面耐震補強材(ﾄ)
                            rDbl(i) = ((Wl) / Math.Cos(pSita(1))) / Math.Sin(pSita(12))
                        Case 38
                            '38:側面耐震補強材(ﾘ)
                            rDbl(i) = 4 * ((Wl) / Math.Cos(pSita(1))) * Math.Tan(pSita(3))
                        Case 45
                            '45:側面耐震補強材(ヒ)
                            rDbl(i) = ((Wl) / Math.Cos(pSita(1))) / Math.Sin(pSita(15))
                        Case 48
                            '48:側面耐震補強材(ヌ)
                            rDbl(i) = ((Wl) / Math.Cos(pSita(1))) * Math.Tan(pSita(3)) * 2
                    End Select
                Next

        End Select

        ' The returned table always holds all 60 keys, and keys not set for the chosen count
        ' remain 0, so callers can index any key from 1 to 60 without checking for its presence.
        Return rDbl
    End Function

#End Region

End Class
