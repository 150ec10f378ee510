' Splits one base-data record's member length L into division lengths. CalcBuzaiLength_L_New reads
' the record's position type and arm type and has CreateDivLengthView build a filtered
' division-length view. It then sends the record and that view to a type-specific calculation and
' passes the resulting SortedList to conversion routines that fill the input and result tables.
' CreateDivLengthView works on a copy of the division-length table. In that copy it zeroes lengths
' past the record's division count and, for Honsen arm types 3 and 4, shifts rows down to make
' room for one or two top-width rows. CalcBuzaiLength_L_Type1_Sita stands apart: from one base
' row's height, length and widths it returns fifteen arctangent values keyed 1 to 15.
Imports GalveTor.Corrosion.DataManager
Imports GalveTor.Corrosion.Diagnosing
Imports GalveTor.TALRITEC.DataManager
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section

Partial Public Class AppBiz

#Region " CalcDivide Member "

#Region " L mm Calc Method  "

    ''' <summary>
    ''' Does nothing for a division count of zero. A SortedList is computed only for Chisen arm
    ''' types 1 and 2 and for Honsen arm types 1 to 4. Any other combination leaves llSortedList as
    ''' Nothing, which is still handed to the final result-table conversion. After the branch, the
    ''' whole input table, not only this record's filtered rows, is copied into
    ''' InputBuzaiDataTableVSum.
    ''' </summary>
    Friend Shared Sub CalcBuzaiLength_L_New(ByVal pDivCount As Integer, ByVal pInputData As InputData)
        If pDivCount = 0 Then
            Exit Sub
        End If

        'パラメータにセットされている１章のデータ(Gslsn14)
        Dim drCurrentBaseData As DataRow = pInputData.GetCurrentBaseDataRow()

        '母材タイプの取得
        Dim peArmTypeC As EnumArmPositionType = CType(drCurrentBaseData.Item("ArmPositionType"), EnumArmPositionType)
        '部材経路タイプの取得
        Dim pArmType As Integer = 0
        '母材の鋼板幅方向位置の考慮
        Select Case peArmTypeC

            ' Both position types read ArmType the same way; any other position type keeps arm
            ' type 0, so no calculation branch below matches.
            Case EnumArmPositionType.IsChisen
                pArmType = CType(drCurrentBaseData.Item("ArmType"), Integer)

            Case EnumArmPositionType.IsHonsen
                pArmType = CType(drCurrentBaseData.Item("ArmType"), Integer)

        End Select


        '部材分割入力方法
        Dim peDivInputHouhouKb As EnumDivideInputType
        peDivInputHouhouKb = CType(drCurrentBaseData.Item("DivInputHouhouKb"), EnumDivideInputType)

        'データークラスの宣言
        Dim llSortedList As SortedList(Of Integer, Decimal) = Nothing

        '部材分割入力テーブルのフィルター
        Dim strFilter As String = String.Empty
        ' DataNo is formatted straight into the filter text, so the comparison is numeric, e.g.
        ' "DataNo = 7".
        strFilter = String.Format("DataNo = {0}", drCurrentBaseData.Item("DataNo"))
        Dim viewInput As DataView
        ' Only current rows of this record are visible; both conversion calls below get this view
        ' rather than the whole input table.
        viewInput = New DataView(pInputData.InputBuzaiDataTable, strFilter, String.Empty, DataViewRowState.CurrentRows)
        '部材分割計算テーブルのフィルター
        Dim viewDivL As DataView
        ' The calculations and both conversions read this one view, so any top-width rows inserted
        ' for Honsen types 3 and 4 are part of what they see.
        viewDivL = CreateDivLengthView(pInputData, peArmTypeC, pArmType, pDivCount, CType(drCurrentBaseData.Item("DataNo"), Integer))

        '分割部材の計算とDataTabel出力
        Select Case peArmTypeC

            Case EnumArmPositionType.IsChisen
                Select Case pArmType
                    Case 1
                        llSortedList = CalcBuzaiLength_L_Gw_Logical(pDivCount, drCurrentBaseData, viewDivL)
                        Call ConvertBuzaiLengthToBuzaiDataTable(drCurrentBaseData, viewInput, llSortedList, viewDivL)
                    Case 2
                        llSortedList = CalcBuzaiLength_L_GwHane_Logical(pDivCount, drCurrentBaseData, viewDivL)
                        Call ConvertBuzaiLengthToBuzaiDataTable(drCurrentBaseData, viewInput, llSortedList, viewDivL)
                End Select

            Case EnumArmPositionType.IsHonsen
                ' Re-reads the same ArmType already read above, so the value does not change here.
                pArmType = CType(drCurrentBaseData.Item("ArmType"), Integer)
                Select Case pArmType
                    Case 1
                        ''①柱-空気タイプ(-)
                        llSortedList = CalcBuzaiLength_L_Type1_Logical(pDivCount, drCurrentBaseData, viewDivL)
                        Call ConvertBuzaiLengthToBuzaiDataTable(drCurrentBaseData, viewInput, llSortedList, viewDivL)
                    Case 2
                        ''②柱-水タイプ
                        llSortedList = CalcBuzaiLength_L_Type2_Logical(pDivCount, drCurrentBaseData, viewDivL)
                        Call ConvertBuzaiLengthToBuzaiDataTable(drCurrentBaseData, viewInput, llSortedList, viewDivL)
                    ' Types 3 and 4 share one routine, and the arm type is passed as EnumArmTypeC
                    ' to tell them apart. These are the types for which CreateDivLengthView
                    ' inserts one or two top-width rows.
                    Case 3, 4
                        ''③柱-土タイプ, ④スラブタイプ
                        llSortedList = CalcBuzaiLength_L_Type3_Logical(pDivCount, drCurrentBaseData, viewDivL, CType(pArmType, EnumArmTypeC))
                        Call ConvertBuzaiLengthToBuzaiDataTable(drCurrentBaseData, viewInput, llSortedList, viewDivL)
                    ' Other Honsen arm types compute nothing and skip the input-table conversion.
                    Case Else
                        ''⑤柱-その他タイプ
                End Select

        End Select
        '入力テーブルの総和
        pInputData.InputBuzaiDataTableVSum = viewInput.Table.Copy

        '計算用テーブルに出力
        Call ConvertBuzaiLengthToResultBuzaiLengthTable(peArmTypeC, pArmType, llSortedList, viewDivL)

    End Sub

    ''' <summary>部材分割結果ビュー 作成メソッド </summary>
    ''' <param name="pInputData">入力データーセット</param>
    ''' <param name="pArmPositionType">EnumArmPositionType</param>
    ''' <param name="pArmType">int</param>
    ''' <param name="pDivCount">int</param>
    ''' <param name="pDataNo">int</param>
    ''' <returns>部材分割結果ビュー</returns>
    ''' <remarks>部材分割結果ビュー 作成メソッド</remarks>
    Friend Shared Function CreateDivLengthView(ByVal pInputData As InputData, _
                                                     ByVal pArmPositionType As EnumArmPositionType, _
                                                     ByVal pArmType As Integer, _
                                                     ByVal pDivCount As Integer, _
                                                     ByVal pDataNo As Integer) As DataView

        ' Works on a Copy, so the zeroing and shifting below do not alter
        ' InputBuzaiDivLengthDataTable itself; the returned view is bound to this copy.
        Dim divTable As DataTable = pInputData.InputBuzaiDivLengthDataTable.Copy

        Dim resultView As DataView

        '対象データNo 検索LINQ
        Dim targetRows = From myRow In pInputData.InputBaseDataTable Where CType(myRow.Item("DataNo"), Integer) = pDataNo

        '挿入する分割列数
        Dim insertCount As Integer = 0

        '合計分割数取得
        Dim totalDivCount As Integer = CType(targetRows.First.Item("DivCount"), Integer)

        ' targetRows.First, used above, throws InvalidOperationException if InputBaseDataTable has
        ' no row for pDataNo. resultView and targetDataView are the same object, so every change
        ' to the filter applies to the returned view.
        resultView = New DataView(divTable)
        'DataNoでフィルタをかける
        Dim targetDataView As DataView = resultView

        'フィルタ式の作成
        Dim str1 As String = String.Format("DataNo = {0} ", pDataNo)

        targetDataView.RowFilter = str1

        For i As Integer = 0 To targetDataView.Count - 1

            ' Rows past the stored DivCount get length 0. For example, with DivCount 3 and five
            ' rows, positions 3 and 4 are zeroed. The limit comes from the base table's DivCount,
            ' not from pDivCount.
            If i > totalDivCount - 1 Then
                targetDataView(i).Item("DivLength_L") = 0D
            End If

        Next

        ' insertCount is the number of top-width rows placed at the head of the view: 1 for Honsen
        ' type 3, 2 for type 4, otherwise 0.
        Select Case pArmPositionType

            Case EnumArmPositionType.IsHonsen
                Select Case pArmType

                    Case 3
                        '土 上
                        insertCount = 1

                    Case 4
                        '土 下
                        insertCount = 2

                    Case Else
                        insertCount = 0
                End Select

            Case EnumArmPositionType.IsChisen
                insertCount = 0

        End Select

        ' ''ローカル変数を宣言します
        Dim decAarmTopWidth As Decimal = CType(targetRows.First.Item("ArmTopWidth_Aw"), Decimal)

        ' Walks backwards so each source row (row − insertCount) is read before it is overwritten;
        ' going forwards would copy the same value down repeatedly. For example, with insertCount
        ' 2, lengths a,b,c,d become Aw,Aw,a,b, and the last insertCount original values fall off
        ' the end.
        For row As Integer = targetDataView.Count - 1 To 0 Step -1

            ' Select Case True takes the first true case. With insertCount 0 every row meets the
            ' first case and copies onto itself, so the view is unchanged.
            Select Case True

                '2分割による挿入分
                Case row > insertCount - 1

                    targetDataView(row)("DivLength_L") = targetDataView(row - insertCount)("DivLength_L")
                    targetDataView(row)("HeimenZaiFlg") = targetDataView(row - insertCount)("HeimenZaiFlg")
                    targetDataView(row)("SokumenZaiFlg") = targetDataView(row - insertCount)("SokumenZaiFlg")

                ' Only reached when insertCount is 1 or 2. Row 0 gets SokumenZaiFlg False, while
                ' row 1 for insertCount 2 gets both flags True. The top width comes from the
                ' InputBaseDataTable row for pDataNo.
                Case row = 0

                    targetDataView(row)("DivLength_L") = decAarmTopWidth
                    targetDataView(row)("HeimenZaiFlg") = True
                    targetDataView(row)("SokumenZaiFlg") = False

                Case row <= insertCount - 1

                    targetDataView(row)("DivLength_L") = decAarmTopWidth
                    targetDataView(row)("HeimenZaiFlg") = True
                    targetDataView(row)("SokumenZaiFlg") = True
            End Select

        Next

        'フィルタ式の作成
        Dim str As String = String.Format("DataNo = {0} AND DivNo <= {1}", pDataNo, pDivCount + insertCount)

        ' The shift above works by view position, while this cut works by DivNo value. For
        ' example, pDivCount 3 with insertCount 2 keeps DivNo 1 to 5 for this record.
        targetDataView.RowFilter = str

        Return targetDataView

    End Function

#Region " ①  No342-1 14c鋼連続 母材タイプ１（型鋼）〜（母材長さ[L]の分割） "

    ''' <summary>鋼管腹側-連続-型鋼 の母材長さの分割</summary>
    ''' <param name="pDivCount">分割数</param>
    ''' <param name="pDrBase">母材基本データ</param>
    ''' <param name="pInputData">計算用テーブル</param>
    ''' <returns>部材分割の結果</returns>
    ''' <remarks>鋼管腹側-連続-型鋼 の母材長さの分割します。
    ''' </remarks>
    Friend Shared Function CalcBuzaiLength_L_Type1_Sita(ByVal pDivCount As Integer, ByVal pDrBase As DataRow, ByVal pInputData As InputData) As SortedList(Of Integer, Decimal)

        ' Returns Nothing rather than an empty list for zero divisions or any zero dimension, so
        ' callers must test for Nothing.
        If pDivCount = 0 Then
            Return Nothing
        End If

        Dim dblArmBu As Decimal     '母材の上幅
        Dim dblArmBd As Decimal     '母材の下幅
        Dim dblArmH As Decimal      '母材の芯々高さ
        Dim dblArmL As Decimal      '母材の長さ


        ' Keys are always 1 to 15, prefilled with 0, so entries a given division count does not
        ' compute stay 0.
        Dim llSortedList As New SortedList(Of Integer, Decimal)

        '母材芯々高さ
        dblArmH = CType(pDrBase.Item("PanelHeight_H"), Decimal)
        '母材長さ
        dblArmL = CType(pDrBase.Item("ArmLength_L"), Decimal)
        '母材上幅
        dblArmBu = CType(pDrBase.Item("PanelWidth_Bu"), Decimal)
        '母材下幅
        dblArmBd = CType(pDrBase.Item("PanelWidth_Bd"), Decimal)

        ' offset2 is (L − Bd/2)/m. For example, L 1000, Bd 400 and m 3 give 800/3, about 266.67.
        Dim dblOffset2 As Decimal = 0       '②オフセット量 [2] = (L − Bd/2) / m

        '⑧パネル芯間隔(mm) [8]
        Dim dblLength8 As Decimal = 0

        Dim llBuzaiCount As Integer = 0     '分割数カウンター

        ' H, L or Bu equal to 0 returns before the list is filled; Bd equal to 0 returns through
        ' the Else below.
        If dblArmH = 0 Then Return Nothing
        If dblArmL = 0 Then Return Nothing
        If dblArmBu = 0 Then Return Nothing
        If dblArmBd <> 0 Then
            For llBuzaiCount = 1 To 15
                llSortedList.Add(llBuzaiCount, 0)
            Next
        Else
            Return Nothing
        End If

        '②オフセット量(mm) [2] = (L − Bd/2) / m
        dblOffset2 = (dblArmL - (dblArmBd / 2)) / CType(pDivCount, Decimal)

        '⑧パネル芯間隔(mm) [8] = L − Bu/2 − (L−Bd/2)/m×(m−1)
        dblLength8 = dblArmL - dblArmBu / 2 - (dblArmL - dblArmBd / 2) / pDivCount * (pDivCount - 1)

        '①オフセット量(mm) [1] = |Hp            /( L  −Bu/2          )|
        llSortedList(1) = System.Math.Atan(CType(dblArmH / (dblArmL - (dblArmBu / 2)), System.Double))

        ' ''②オフセット量(mm) [2] = |(Bd/2)       /(L - Bd/2)|
        llSortedList(2) = System.Math.Atan(CType((dblArmBd / 2) / (dblArmL - (dblArmBd / 2)), System.Double))

        '⑩オフセット量(mm) [3] = |(Bu/2)            / { L   − ( Bu/2)                    }|
        If llSortedList(1) = 0 Then
            ' Every entry is a Math.Atan result, an angle in radians stored as Decimal. The
            ' Decimal divisions for entries 1 and 2 throw DivideByZeroException if L equals Bu/2
            ' or Bd/2.
            llSortedList(3) = 0
        Else
            ' Divides Bu/2 by (L − Bu/2)/cos of entry 1, so entry 1 must already be set.
            llSortedList(3) = System.Math.Atan(CType((dblArmBu / 2), System.Double) / (CType(dblArmL - (dblArmBu / 2), System.Double) / System.Math.Cos(llSortedList(1))))
        End If

        ' length8 is L − Bu/2 − (m−1)·offset2. For example, L 1000, Bu 300, Bd 400 and m 3 give
        ' 1000 − 150 − 533.33 = 316.67. Entries 4 to 6 need m of at least 2; for m 1 they and
        ' entries 7 to 15 stay 0.
        If pDivCount >= 2 Then

            '⑨オフセット量(mm) [4] = |[8]           / Hp|
            llSortedList(4) = System.Math.Atan(CType(dblLength8 / dblArmH, System.Double))

            '⑨オフセット量(mm) [5] = |[2]     / (Bd − [2]×tan[2])|
            llSortedList(5) = System.Math.Atan(CType(dblOffset2, System.Double) / (CType(dblArmBd, System.Double) - CType(dblOffset2, System.Double) * System.Math.Tan(llSortedList(2))))

            '⑩オフセット量(mm) [6] = |[8]/cos[1]       / (Bu/2 + (m−1)×[2]/cos[1]×tan[3])|
            If llSortedList(3) = 0 Then
                ' Entry 6 follows entry 3: when entry 3 is 0, entry 6 is also 0.
                llSortedList(6) = 0
            Else
                llSortedList(6) = System.Math.Atan(CType(dblLength8, System.Double) / System.Math.Cos(llSortedList(1)) / (CType((dblArmBu / 2), System.Double) + CType((pDivCount - 1) * dblOffset2, System.Double) / System.Math.Cos(llSortedList(1)) * System.Math.Tan(llSortedList(3))))
            End If

        End If


        ' Only m 3, 4 and 5 fill entries from 7 onward; any other m leaves them 0. Each group of
        ' three uses a factor j running from m−1 down to 2. Because offset2 and the cosines
        ' cancel, the group is atan(1/(j·tan[1])), atan(1/((2j−1)·tan[2])) and
        ' atan(1/((2j−1)·tan[3])).
        Select Case pDivCount

            ' With m 3 there is one group, j 2, giving factors 2 and 3.
            Case 3

                '⑪オフセット量(mm) [7] = |Bd    /(2×(m-1)Bd    ×tan[1])|
                llSortedList(7) = System.Math.Atan(CType(dblOffset2, System.Double) / (CType((pDivCount - 1) * dblOffset2, System.Double) * System.Math.Tan(llSortedList(1))))

                '⑫オフセット量(mm) [8] = |Bd      /(3Bd       ×tan[2])|
                llSortedList(8) = System.Math.Atan(CType(dblOffset2, System.Double) / (CType(3 * dblOffset2, System.Double) * System.Math.Tan(CType(llSortedList(2), System.Double))))

                '⑬オフセット量(mm) [9] = |Bd             /(3Bd×(cosφ×tan(2))|
                llSortedList(9) = System.Math.Atan(CType(dblOffset2, System.Double) / System.Math.Cos(llSortedList(1)) / (CType(3 * dblOffset2, System.Double) / System.Math.Cos(CType(llSortedList(1), Double)) * System.Math.Tan(CType(llSortedList(3), System.Double))))

            ' With m 4, j 3 (factors 3 and 5) fills entries 7 to 9, and j 2 (factors 2 and 3)
            ' fills entries 10 to 12.
            Case 4

                '⑪オフセット量(mm) [7] = |Bd    /(3×Bd    ×tan[1])|
                llSortedList(7) = System.Math.Atan(CType(dblOffset2, System.Double) / (CType((pDivCount - 1) * dblOffset2, System.Double) * System.Math.Tan(llSortedList(1))))

                '⑫オフセット量(mm) [8] = |Bd      /(5Bd       ×tan[2])|
                llSortedList(8) = System.Math.Atan(CType(dblOffset2, System.Double) / (CType(5 * dblOffset2, System.Double) * System.Math.Tan(CType(llSortedList(2), System.Double))))

                '⑬オフセット量(mm) [9] = |Bd             /(5Bd×(cosφ×tan(2))|
                llSortedList(9) = System.Math.Atan(CType(dblOffset2, System.Double) / System.Math.Cos(llSortedList(1)) / (CType(5 * dblOffset2, System.Double) / System.Math.Cos(CType(llSortedList(1), Double)) * System.Math.Tan(CType(llSortedList(3), System.Double))))

                '⑪オフセット量(mm) [10] = |Bd    /(2×Bd    ×tan[1])|
                llSortedList(10) = System.Math.Atan(CType(dblOffset2, System.Double) / (CType(2 * dblOffset2, System.Double) * System.Math.Tan(llSortedList(1))))

                '⑫オフセット量(mm) [11] = |Bd      /(3Bd       ×tan[2])|
                llSortedList(11) = System.Math.Atan(CType(dblOffset2, System.Double) / (CType(3 * dblOffset2, System.Double) * System.Math.Tan(CType(llSortedList(2), System.Double))))

                '⑬オフセット量(mm) [12] = |Bd             /(3Bd×(cosφ×tan(2))|
                llSortedList(12) = System.Math.Atan(CType(dblOffset2, System.Double) / System.Math.Cos(llSortedList(1)) / (CType(3 * dblOffset2, System.Double) / System.Math.Cos(CType(llSortedList(1), Double)) * System.Math.Tan(CType(llSortedList(3), System.Double))))

            ' With m 5, j runs 4, 3, 2, giving factor pairs (4,7), (3,5) and (2,3) over entries 7
            ' to 15.
            Case 5

                '⑪オフセット量(mm) [7] = |Bd    /(4×Bd    ×tan[1])|
                llSortedList(7) = System.Math.Atan(CType(dblOffset2, System.Double) / (CType((pDivCount - 1) * dblOffset2, System.Double) * System.Math.Tan(llSortedList(1))))

                '⑫オフセット量(mm) [8] = |Bd      /(7Bd       ×tan[2])|
                llSortedList(8) = System.Math.Atan(CType(dblOffset2, System.Double) / (CType(7 * dblOffset2, System.Double) * System.Math.Tan(CType(llSortedList(2), System.Double))))

                '⑬オフセット量(mm) [9] = |Bd             /(7Bd×(cosφ×tan(2))|
                llSortedList(9) = System.Math.Atan(CType(dblOffset2, System.Double) / System.Math.Cos(llSortedList(1)) / (CType(7 * dblOffset2, System.Double) / System.Math.Cos(CType(llSortedList(1), Double)) * System.Math.Tan(CType(llSortedList(3), System.Double))))

                '⑪オフセット量(mm) [10] = |Bd    /(3×Bd    ×tan[1])|
                llSortedList(10) = System.Math.Atan(CType(dblOffset2, System.Double) / (CType(3 * dblOffset2, System.Double) * System.Math.Tan(llSortedList(1))))

                '⑫オフセット量(mm) [11] = |Bd      /(5Bd       ×tan[2])|
                llSortedList(11) = System.Math.Atan(CType(dblOffset2, System.Double) / (CType(5 * dblOffset2, System.Double) * System.Math.Tan(CType(llSortedList(2), System.Double))))

                '⑬オフセット量(mm) [12] = |Bd             /(5Bd×(cosφ×tan(2))|
                llSortedList(12) = System.Math.Atan(CType(dblOffset2, System.Double) / System.Math.Cos(llSortedList(1)) / (CType(5 * dblOffset2, System.Double) / System.Math.Cos(CType(llSortedList(1), Double)) * System.Math.Tan(CType(llSortedList(3), System.Double))))

                '⑪オフセット量(mm) [13] = |Bd    /(2×Bd    ×tan[1])|
                llSortedList(13) = System.Math.Atan(CType(dblOffset2, System.Double) / (CType(2 * dblOffset2, System.Double) * System.Math.Tan(llSortedList(1))))

                '⑫オフセット量(mm) [14] = |Bd      /(3Bd       ×tan[2])|
                llSortedList(14) = System.Math.Atan(CType(dblOffset2, System.Double) / (CType(3 * dblOffset2, System.Double) * System.Math.Tan(CType(llSortedList(2), System.Double))))

                '⑬オフセット量(mm) [15] = |Bd             /(3Bd×(cosφ×tan(2))|
                llSortedList(15) = System.Math.Atan(CType(dblOffset2, System.Double) / System.Math.Cos(llSortedList(1)) / (CType(3 * dblOffset2, System.Double) / System.Math.Cos(CType(llSortedList(1), Double)) * System.Math.Tan(CType(llSortedList(3), System.Double))))
        End Select

        ' The list always has all 15 keys; entries the division count does not reach are 0.
        Return llSortedList
    End Function

#End Region

#End Region

#End Region

End Class
