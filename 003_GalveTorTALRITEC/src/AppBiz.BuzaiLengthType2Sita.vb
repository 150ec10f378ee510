' Computes a table of member angles in radians from the panel height, arm length, upper and lower
' mounting widths and arm tip width held in a DataRow, for a layout split into a given number of
' divisions. Outer angles 1 to 3 are found first. The inner angles from 4 onward build on them and
' on two equal-split lengths, and the division count decides how many of the 17 slots get filled.
' Any zero input ends the work early with Nothing, so callers must check for Nothing before
' indexing the result.
Partial Public Class AppBiz

    ''' <summary>
    ''' 部材長Lの計算（分割数2以上の時専用） 台形上弦式（主柱材）外内両方あり
    ''' </summary>
    ''' <param name="pDivCount">分割数</param>
    ''' <param name="pDrBase"> 画面入力の計算基礎データ</param>
    ''' <param name="pInputData"></param>
    ''' <returns>部材長L 要素0使用不可</returns>
    ''' <remarks></remarks>
    Friend Shared Function CalcBuzaiLength_L_Type2_Sita(pDivCount As Integer, pDrBase As DataRow, pInputData As GalveTor.TALRITEC.InputData) As SortedList(Of Integer, Decimal)

        ' A zero division count would make the equal-split lengths below divide by zero, so it is
        ' rejected before any data is read.
        If pDivCount = 0 Then
            Return Nothing
        End If

        '設計条件
        Dim H As Decimal '設計条件：ステー吊点高さ
        Dim L As Decimal '設計条件：腕金長さ
        Dim Bu As Decimal '設計条件：主柱取付幅（上）
        Dim Bd As Decimal '設計条件：主柱取付幅（下）
        Dim Ad As Decimal '設計条件：腕金幅（先端）

        Dim Bu_div As Decimal    '2020/05/27 上弦材均等割り長さ追加
        Dim Bd_div As Decimal '2020/05/25 内側部材長さの計算に使用する均等割り長さ追加

        Dim i As Integer

        '絶対座標系における各種角度（17角度要素)
        Dim Angles As SortedList(Of Integer, Decimal)


        Angles = New SortedList(Of Integer, Decimal)()

        ' Each column is converted with CDec, and the five values are then checked so that any
        ' zero returns Nothing.
        H = CDec(pDrBase("PanelHeight_H"))
        L = CDec(pDrBase("ArmLength_L"))

        Bu = CDec(pDrBase("PanelWidth_Bu"))
        Bd = CDec(pDrBase("PanelWidth_Bd"))

        Ad = CDec(pDrBase("ArmTopWidth_Ad"))
        Bu_div = 0  '2020/05/27 上弦材均等割り長さ追加
        Bd_div = 0 '2020/05/25 内側部材長さの計算に使用する均等割り長さ追加

        i = 0

        '設計条件
        If H = 0 Then Return Nothing
        If L = 0 Then Return Nothing
        If Bu = 0 Then Return Nothing
        If Bd = 0 Then Return Nothing
        If Ad = 0 Then Return Nothing

        ' Keys 1 to 17 are added as zero first, so the indexed assignments below replace values
        ' rather than failing on a missing key; slots the chosen division count does not reach
        ' stay zero.
        For i = 1 To 17
            Angles.Add(i, 0)
        Next


        ' Bu_div splits L minus half of Bd evenly over the divisions, and Bd_div takes what
        ' remains of L minus half of Bu after all but one of those pieces. Example: L=1000,
        ' Bd=200, Bu=300 and two divisions give Bu_div=(1000-100)/2=450 and
        ' Bd_div=1000-150-450=400.
        Bu_div = (L - (Bd / 2)) / pDivCount
        Bd_div = L - (Bu / 2) - (((L - (Bd / 2)) / pDivCount) * (pDivCount - 1))

        '絶対座標系の各種角度（外側）
        Angles(1) = Math.Atan(H / (L - (Bu / 2)))
        Angles(2) = Math.Atan(((Bd - Ad) / 2) / (L - (Bd / 2)))

        ' When Angles(1) is zero the cosine-based formula is skipped and Angles(3) is set to zero.
        Select Case Angles(1)
            Case 0
                Angles(3) = 0
            Case Else
                Angles(3) = Math.Atan(((Bu - Ad) / 2) / ((L - (Bu / 2)) / Math.Cos(Angles(1))))
        End Select

        '絶対座標系の各種角度（内側）
        Angles(4) = Math.Atan((Bd + (Ad / 2)) / (L - (Bd / 2)))

        ' For two or more divisions Angles(4) from the line above is replaced, so that earlier
        ' value is kept only for a single division.
        If pDivCount >= 2 Then
            Angles(4) = Math.Atan(Bd_div / H) '2020/05/27 すべての部材が鉛直になるため上弦材両分割の場合を挿入


            Angles(5) = Math.Atan(((Bd - Bu_div * Math.Tan(Angles(2))) / Bu_div)) 'Math.Atan(1 / 2)で表示される場合があったため、Bu_divでの除算に変更

            ' A zero Angles(3) picks the form without the tangent correction, where the divisor is
            ' just Bu.
            Select Case Angles(3)
                Case 0
                    Angles(6) = Math.Atan(Bd_div / Math.Cos(Angles(1)) / Bu)
                Case Else
                    Angles(6) = Math.Atan(Bd_div / Math.Cos(Angles(1)) / (Bu - Bd_div / Math.Cos(Angles(1)) * Math.Tan(Angles(3))))
            End Select

            Angles(7) = Math.Atan(((Bd - 3 * Bu_div * Math.Tan(Angles(2))) / Bu_div)) 'Math.Atan(1 / 2)で表示される場合があったため、Bu_divでの除算に変更

            ' With exactly two divisions, Angles(5) to (8) from this block are the final inner
            ' angles, since the Select below has no case for 2.
            Angles(8) = Math.Atan(Bu_div / Math.Cos(Angles(1)) / (Bu - (2 * Bd_div / Math.Cos(Angles(1))) * Math.Tan(Angles(3)) - ((Bu_div / Math.Cos(Angles(1))) * Math.Tan(Angles(3)))))

        End If

        '絶対座標系の各種角度（内側）
        Select Case pDivCount

            ' Three to five divisions overwrite Angles(7) and (8) from the block above and add
            ' further angles, with the Bu_div multipliers rising by two for each later pair.
            ' Division counts above five match no case and keep only the block's values.
            Case 3
                Angles(7) = Math.Atan(Bu_div / ((2 * Bu_div) * Math.Tan(Angles(1))))
                Angles(8) = Math.Atan((((Bd - (3 * Bu_div * Math.Tan(Angles(2))))) / Bu_div))
                Angles(9) = Math.Atan(Bu_div / Math.Cos(Angles(1)) / (Bu - (2 * Bd_div / Math.Cos(Angles(1))) * Math.Tan(Angles(3)) - ((Bu_div / Math.Cos(Angles(1))) * Math.Tan(Angles(3)))))
                Angles(10) = Math.Atan((((Bd - (5 * Bu_div * Math.Tan(Angles(2))))) / Bu_div))
                Angles(11) = Math.Atan(Bu_div / Math.Cos(Angles(1)) / (Bu - (2 * Bd_div / Math.Cos(Angles(1))) * Math.Tan(Angles(3)) - ((3 * Bu_div / Math.Cos(Angles(1))) * Math.Tan(Angles(3)))))
            Case 4

                Angles(7) = Math.Atan(Bu_div / ((3 * Bu_div) * Math.Tan(Angles(1))))
                Angles(8) = Math.Atan((((Bd - (3 * Bu_div * Math.Tan(Angles(2))))) / Bu_div))
                Angles(9) = Math.Atan(Bu_div / Math.Cos(Angles(1)) / (Bu - (2 * Bd_div / Math.Cos(Angles(1))) * Math.Tan(Angles(3)) - ((Bu_div / Math.Cos(Angles(1))) * Math.Tan(Angles(3)))))
                Angles(10) = Math.Atan(Bu_div / ((2 * Bu_div) * Math.Tan(Angles(1))))
                Angles(11) = Math.Atan((((Bd - (5 * Bu_div * Math.Tan(Angles(2))))) / Bu_div))
                Angles(12) = Math.Atan(Bu_div / Math.Cos(Angles(1)) / (Bu - (2 * Bd_div / Math.Cos(Angles(1))) * Math.Tan(Angles(3)) - ((3 * Bu_div / Math.Cos(Angles(1))) * Math.Tan(Angles(3)))))
                Angles(13) = Math.Atan((((Bd - (7 * Bu_div * Math.Tan(Angles(2))))) / Bu_div))
                Angles(14) = Math.Atan(Bu_div / Math.Cos(Angles(1)) / (Bu - (2 * Bd_div / Math.Cos(Angles(1))) * Math.Tan(Angles(3)) - ((5 * Bu_div / Math.Cos(Angles(1))) * Math.Tan(Angles(3)))))
            ' Five divisions is the only case that reaches slot 17, the last key added above.
            Case 5

                Angles(7) = Math.Atan(Bu_div / ((4 * Bu_div) * Math.Tan(Angles(1))))
                Angles(8) = Math.Atan((((Bd - (3 * Bu_div * Math.Tan(Angles(2))))) / Bu_div))
                Angles(9) = Math.Atan(Bu_div / Math.Cos(Angles(1)) / (Bu - (2 * Bd_div / Math.Cos(Angles(1))) * Math.Tan(Angles(3)) - ((Bu_div / Math.Cos(Angles(1))) * Math.Tan(Angles(3)))))
                Angles(10) = Math.Atan(Bu_div / ((3 * Bu_div) * Math.Tan(Angles(1))))
                Angles(11) = Math.Atan((((Bd - (5 * Bu_div * Math.Tan(Angles(2))))) / Bu_div))
                Angles(12) = Math.Atan(Bu_div / Math.Cos(Angles(1)) / (Bu - (2 * Bd_div / Math.Cos(Angles(1))) * Math.Tan(Angles(3)) - ((3 * Bu_div / Math.Cos(Angles(1))) * Math.Tan(Angles(3)))))
                Angles(13) = Math.Atan(Bu_div / ((2 * Bu_div) * Math.Tan(Angles(1))))
                Angles(14) = Math.Atan((((Bd - (7 * Bu_div * Math.Tan(Angles(2))))) / Bu_div))
                Angles(15) = Math.Atan(Bu_div / Math.Cos(Angles(1)) / (Bu - (2 * Bd_div / Math.Cos(Angles(1))) * Math.Tan(Angles(3)) - ((5 * Bu_div / Math.Cos(Angles(1))) * Math.Tan(Angles(3)))))
                Angles(16) = Math.Atan((((Bd - (9 * Bu_div * Math.Tan(Angles(2))))) / Bu_div))
                Angles(17) = Math.Atan(Bu_div / Math.Cos(Angles(1)) / (Bu - (2 * Bd_div / Math.Cos(Angles(1))) * Math.Tan(Angles(3)) - ((7 * Bu_div / Math.Cos(Angles(1))) * Math.Tan(Angles(3)))))

        End Select


        ' The returned list holds the angles keyed 1 to 17, with no key 0.
        Return Angles
    End Function

End Class
