' Copies values from a DataView of unit values into output DataRows. Each value is found by
' filtering the view on a group code and a division number, then rounded to two decimals away from
' zero with MathSn.Round. ConvertTaniKDataToOuryokuDataTable fills every matching column of one
' output row, using either a single cell or the largest cell of a column family through
' GetMaxOuryokuK. The two _New variants fill one named column across every row of an output table.
' All three set RowFilter on the view they are given and then set it to empty, so any filter the
' caller had placed on that view is gone after the call.
Option Strict On
Option Explicit On

Imports GalveTor.GsAttribute
Imports GalveTor.Share

Partial Public Class ExaminationData

#Region "プロパティ変換"

#End Region

#Region "Fieldプロパティ変換"

#End Region

#Region "DataTable変換"
    ''' <summary>
    ''' 単位荷重データの最大値を取出力テーブルに格納する
    ''' </summary>
    ''' <param name="pRw">取出力のレコード</param>
    ''' <param name="pDvTaniK">単位荷重データテーブルを抽出したビュー</param>
    ''' <remarks>
    ''' 作成者　    ：2016.08.01<br/>
    ''' 変更履歴    ：2018.06.20<br/>
    '''　　　　　　　・単位荷重ビュー追加<br/>
    ''' <br/> 
    ''' </remarks>
    Private Sub ConvertTaniKDataToOuryokuDataTable(ByVal pRw As DataRow, ByVal pDvTaniK As DataView)

        Dim divNo As Integer
        Dim maxOuryokuK As Decimal
        Dim preNames() As String
        Dim prename As String
        Dim work As AppBiz.EnumZaiGroupKbType
        Dim filter As String = String.Empty
        ' UniqueID is read as text. Its last character picks the group type, and in the non-group
        ' branches its whole value is converted to an integer for the filter, so it must be
        ' numeric.
        Dim uniqueID As String = Convert.ToString(pRw("UniqueID"))

        ' Only the last character becomes the group enum: a UniqueID of "12" gives 2, which is the
        ' same work value that "2" gives.
        work = CType(CInt(Right(uniqueID, 1)), AppBiz.EnumZaiGroupKbType)

        ' The loop walks the underlying table's columns, not the filtered rows, so changing
        ' RowFilter inside the loop does not change which columns are visited.
        For Each col As DataColumn In pDvTaniK.Table.Columns
            divNo = 0
            ' Column names are expected in the form prefix_division, so X_3 gives prefix X and
            ' division 3. Part 1 is read only when the prefix matches one of the three type
            ' strings, so only those columns need the underscore.
            preNames = col.ColumnName.Split("_"c)
            prename = preNames(0)
            maxOuryokuK = Decimal.Zero
            Select Case prename
                ' The prefix must equal the type's string attribute exactly. For this first type
                ' only the two group kinds are filled, and any other kind leaves the column in pRw
                ' untouched.
                Case EnumStringAttribute.GetValue(AppBiz.EnumOuryokuKType.IsAH, 0)
                    Select Case work
                        Case AppBiz.EnumZaiGroupKbType.IsShuZai, AppBiz.EnumZaiGroupKbType.IsTuriZai
                            divNo = CInt(preNames(1))
                            ' Group rows find their view row by the enum's integer value and by
                            ' the division taken from the column name.
                            filter = String.Format("BuzaiGroupKb ={0} AND DivNo = {1}", CInt(work), divNo)
                            pDvTaniK.RowFilter = filter
                            ' If no view row matches, pRw keeps whatever the column already held.
                            ' If several rows match, only the first one is used.
                            If pDvTaniK.Count > 0 Then
                                ' The result is not the column's own cell. It is the largest cell
                                ' among all columns of the matched row whose names contain the
                                ' prefix. For X_3 the filter selects the row with DivNo 3, and the
                                ' result is the largest X-family cell in that row.
                                maxOuryokuK = GetMaxOuryokuK(pDvTaniK(0), prename)
                                ' pRw must have a column with the same name as the view's column,
                                ' or this assignment throws.
                                pRw(col.ColumnName) = MathSn.Round(maxOuryokuK, 2, MathSn.EnumRoundType.IsAwayFromZero)
                            End If
                        Case Else

                    End Select

                Case EnumStringAttribute.GetValue(AppBiz.EnumOuryokuKType.IsAP, 0)
                    Select Case work
                        Case AppBiz.EnumZaiGroupKbType.IsShuZai, AppBiz.EnumZaiGroupKbType.IsTuriZai
                            divNo = CInt(preNames(1))
                            filter = String.Format("BuzaiGroupKb ={0} AND DivNo = {1}", CInt(work), divNo)
                            pDvTaniK.RowFilter = filter
                            If pDvTaniK.Count > 0 Then
                                maxOuryokuK = GetMaxOuryokuK(pDvTaniK(0), prename)
                                pRw(col.ColumnName) = MathSn.Round(maxOuryokuK, 2, MathSn.EnumRoundType.IsAwayFromZero)
                            End If
                        ' Other group kinds find their view row by the full UniqueID instead of
                        ' the group code, and they copy the column's own cell without taking a
                        ' family maximum.
                        Case Else
                            divNo = CInt(preNames(1))
                            filter = String.Format("UniqueID = {0} AND DivNo = {1}", CInt(uniqueID), divNo)
                            pDvTaniK.RowFilter = filter
                            If pDvTaniK.Count > 0 Then
                                ' CDec needs a non-null numeric value in this cell.
                                maxOuryokuK = CDec(pDvTaniK(0)(col.ColumnName))
                                pRw(col.ColumnName) = MathSn.Round(maxOuryokuK, 2, MathSn.EnumRoundType.IsAwayFromZero)
                            End If
                    End Select

                ' The third type follows the same rules as the second: group kinds take the family
                ' maximum, and other kinds copy the single cell.
                Case EnumStringAttribute.GetValue(AppBiz.EnumOuryokuKType.IsAV, 0)
                    Select Case work
                        Case AppBiz.EnumZaiGroupKbType.IsShuZai, AppBiz.EnumZaiGroupKbType.IsTuriZai
                            divNo = CInt(preNames(1))
                            filter = String.Format("BuzaiGroupKb ={0} AND DivNo = {1}", CInt(work), divNo)
                            pDvTaniK.RowFilter = filter
                            If pDvTaniK.Count > 0 Then
                                maxOuryokuK = GetMaxOuryokuK(pDvTaniK(0), prename)
                                pRw(col.ColumnName) = MathSn.Round(maxOuryokuK, 2, MathSn.EnumRoundType.IsAwayFromZero)
                            End If
                        Case Else
                            divNo = CInt(preNames(1))
                            filter = String.Format("UniqueID = {0} AND DivNo = {1}", CInt(uniqueID), divNo)
                            pDvTaniK.RowFilter = filter
                            If pDvTaniK.Count > 0 Then
                                maxOuryokuK = CDec(pDvTaniK(0)(col.ColumnName))
                                pRw(col.ColumnName) = MathSn.Round(maxOuryokuK, 2, MathSn.EnumRoundType.IsAwayFromZero)
                            End If

                    End Select
            End Select
        Next

        ' The filter left over from the last column is cleared here, so later users of the view
        ' see every row. The filter is not restored to any value it had before the call.
        pDvTaniK.RowFilter = String.Empty

    End Sub

    ''' <summary>
    ''' 単位荷重データの最大値を取出力テーブルに格納する(機材行)
    ''' </summary>
    ''' <param name="pColName">単位荷重データのカラム名</param>
    ''' <param name="pDtOuryoku">取出力のデータテーブル</param>
    ''' <param name="pDvTaniK">単位荷重データテーブルを抽出したビュー</param>
    ''' <remarks>
    ''' 作成者　    ：2018.07.10<br/>
    ''' 変更履歴    ：2018.07.24<br/>
    '''　　　　　　　・機材行の単位荷重の取り込みを外し<br/>
    ''' <br/>
    ''' </remarks>
    Private Sub ConvertTaniKDataToOuryokuDataTable_New(ByVal pColName As String, ByVal pDtOuryoku As DataTable, ByVal pDvTaniK As DataView)

        Dim divNo As String = String.Empty
        Dim filter As String = String.Empty
        Dim prename As String = String.Empty
        Dim suffixName As String = String.Empty
        Dim uniqueID As String = String.Empty
        ' hantei never changes from True, so each If below compares True with the result of
        ' Contains and is true exactly when pColName contains that type's string.
        Dim hantei As Boolean = True
        Dim maxOuryokuK As Decimal = Decimal.Zero

        ' Contains finds the type string anywhere in pColName, and the types are tested in order,
        ' so the first one found wins. pColName must also contain an underscore, or the index 1
        ' read below throws.
        If hantei = pColName.Contains(EnumStringAttribute.GetValue(AppBiz.EnumOuryokuKType.IsAH, 0)) Then
            prename = pColName.Split("_"c)(0)
            divNo = pColName.Split("_"c)(1)
            ' Each output row is filled from its own view row, so the filter is built and cleared
            ' once per row.
            For Each dr As DataRow In pDtOuryoku.Rows
                ' UniqueID is padded to two characters; the second character is the group code and
                ' the first is the source-column suffix. For 12 this gives group 2 and suffix 1.
                ' For 3 the padded value is "03", giving group 3 and suffix 0. Values longer than
                ' two characters are not trimmed, so only their first two characters are used.
                uniqueID = Convert.ToString(dr("UniqueID")).PadLeft(2, "0"c).Substring(1, 1)
                suffixName = Convert.ToString(dr("UniqueID")).PadLeft(2, "0"c).Substring(0, 1)
                ' Both values are inserted without quotes, so BuzaiGroupKb and DivNo are compared
                ' as numbers. divNo is taken straight from pColName.
                filter = String.Format("BuzaiGroupKb ={0} AND DivNo = {1}", uniqueID, divNo)
                pDvTaniK.RowFilter = filter

                ' The group digit must parse as an integer. Both branches read the column
                ' prefix_suffix from the first matching view row and write it to pColName. For
                ' example, UniqueID 12 reads X_1 from the row with group 2.
                Select Case CInt(uniqueID)
                    Case 1, 2
                        If pDvTaniK.Count > 0 Then
                            ' The view's table must have a column for every suffix that occurs,
                            ' such as prefix_0 when UniqueID is a single digit, or this read
                            ' throws.
                            maxOuryokuK = CDec(pDvTaniK(0)(String.Format("{0}_{1}", prename, suffixName)))
                            dr(pColName) = MathSn.Round(maxOuryokuK, 2, MathSn.EnumRoundType.IsAwayFromZero)
                        End If
                    Case Else
                        If pDvTaniK.Count > 0 Then
                            maxOuryokuK = CDec(pDvTaniK(0)(String.Format("{0}_{1}", prename, suffixName)))
                            dr(pColName) = MathSn.Round(maxOuryokuK, 2, MathSn.EnumRoundType.IsAwayFromZero)
                        End If
                End Select
                ' The filter is cleared after every row. An output row with no matching view row
                ' keeps its earlier pColName value.
                pDvTaniK.RowFilter = String.Empty
            Next
        ElseIf hantei = pColName.Contains(EnumStringAttribute.GetValue(AppBiz.EnumOuryokuKType.IsAP, 0)) Then
            prename = pColName.Split("_"c)(0)
            divNo = pColName.Split("_"c)(1)
            For Each dr As DataRow In pDtOuryoku.Rows
                uniqueID = Convert.ToString(dr("UniqueID")).PadLeft(2, "0"c).Substring(1, 1)
                suffixName = Convert.ToString(dr("UniqueID")).PadLeft(2, "0"c).Substring(0, 1)
                filter = String.Format("BuzaiGroupKb ={0} AND DivNo = {1}", uniqueID, divNo)
                pDvTaniK.RowFilter = filter

                Select Case CInt(uniqueID)
                    Case 1, 2
                        If pDvTaniK.Count > 0 Then
                            maxOuryokuK = CDec(pDvTaniK(0)(String.Format("{0}_{1}", prename, suffixName)))
                            dr(pColName) = MathSn.Round(maxOuryokuK, 2, MathSn.EnumRoundType.IsAwayFromZero)
                        End If
                    Case Else
                        If pDvTaniK.Count > 0 Then
                            maxOuryokuK = CDec(pDvTaniK(0)(String.Format("{0}_{1}", prename, suffixName)))
                            dr(pColName) = MathSn.Round(maxOuryokuK, 2, MathSn.EnumRoundType.IsAwayFromZero)
                        End If
                End Select

                pDvTaniK.RowFilter = String.Empty
            Next
        ElseIf hantei = pColName.Contains(EnumStringAttribute.GetValue(AppBiz.EnumOuryokuKType.IsAV, 0)) Then
            prename = pColName.Split("_"c)(0)
            divNo = pColName.Split("_"c)(1)
            For Each dr As DataRow In pDtOuryoku.Rows
                uniqueID = Convert.ToString(dr("UniqueID")).PadLeft(2, "0"c).Substring(1, 1)
                suffixName = Convert.ToString(dr("UniqueID")).PadLeft(2, "0"c).Substring(0, 1)
                filter = String.Format("BuzaiGroupKb ={0} AND DivNo = {1}", uniqueID, divNo)
                pDvTaniK.RowFilter = filter

                Select Case CInt(uniqueID)
                    Case 1, 2
                        If pDvTaniK.Count > 0 Then
                            maxOuryokuK = CDec(pDvTaniK(0)(String.Format("{0}_{1}", prename, suffixName)))
                            dr(pColName) = MathSn.Round(maxOuryokuK, 2, MathSn.EnumRoundType.IsAwayFromZero)
                        End If
                    Case Else
                        If pDvTaniK.Count > 0 Then
                            maxOuryokuK = CDec(pDvTaniK(0)(String.Format("{0}_{1}", prename, suffixName)))
                            dr(pColName) = MathSn.Round(maxOuryokuK, 2, MathSn.EnumRoundType.IsAwayFromZero)
                        End If
                End Select

                pDvTaniK.RowFilter = String.Empty
            Next
        End If

    End Sub

    ''' <summary>
    ''' 単位荷重データの最大値を取出力テーブルに格納する
    ''' </summary>
    ''' <param name="pColName">単位荷重データのカラム名</param>
    ''' <param name="pDtOuryoku">取出力のデータテーブル</param>
    ''' <param name="pDvTaniK">単位荷重データテーブルを抽出したビュー</param>
    ''' <remarks>
    ''' 作成者　    ：2018.10.05<br/>
    ''' 変更履歴    ：なし<br/>
    ''' <br/>
    ''' </remarks>
    Private Sub ConvertTaniKDataToOuryokuDataTable_New_V(ByVal pColName As String, ByVal pDtOuryoku As DataTable, ByVal pDvTaniK As DataView)

        Dim divNo As String = String.Empty
        Dim filter As String = String.Empty
        Dim prename As String = String.Empty
        Dim suffixName As String = String.Empty
        Dim uniqueID As String = String.Empty
        Dim hantei As Boolean = True
        Dim maxOuryokuK As Decimal = Decimal.Zero

        ' The lookups are the same as in ConvertTaniKDataToOuryokuDataTable_New, except that group
        ' 1 and 2 rows whose BuzaiNo is "[外]" always read suffix 1.
        If hantei = pColName.Contains(EnumStringAttribute.GetValue(AppBiz.EnumOuryokuKType.IsAH, 0)) Then
            prename = pColName.Split("_"c)(0)
            divNo = pColName.Split("_"c)(1)
            For Each dr As DataRow In pDtOuryoku.Rows
                uniqueID = Convert.ToString(dr("UniqueID")).PadLeft(2, "0"c).Substring(1, 1)
                suffixName = Convert.ToString(dr("UniqueID")).PadLeft(2, "0"c).Substring(0, 1)
                filter = String.Format("BuzaiGroupKb ={0} AND DivNo = {1}", uniqueID, divNo)
                pDvTaniK.RowFilter = filter

                Select Case CInt(uniqueID)
                    Case 1, 2
                        ' For groups 1 and 2, a BuzaiNo of exactly "[外]" redirects the read to
                        ' prefix_1. UniqueID 21 would normally read prefix_2 but reads prefix_1
                        ' here. CStr needs a non-null BuzaiNo in these rows.
                        If CStr(dr("BuzaiNo")) = "[外]" Then
                            suffixName = "1"
                        End If

                        If pDvTaniK.Count > 0 Then
                            ' suffixName is computed again at the top of each iteration, so the
                            ' override affects only the current row.
                            maxOuryokuK = CDec(pDvTaniK(0)(String.Format("{0}_{1}", prename, suffixName)))
                            dr(pColName) = MathSn.Round(maxOuryokuK, 2, MathSn.EnumRoundType.IsAwayFromZero)
                        End If
                    Case Else
                        If pDvTaniK.Count > 0 Then
                            maxOuryokuK = CDec(pDvTaniK(0)(String.Format("{0}_{1}", prename, suffixName)))
                            dr(pColName) = MathSn.Round(maxOuryokuK, 2, MathSn.EnumRoundType.IsAwayFromZero)
                        End If
                End Select
                ' The view is left unfiltered after each row, as in the earlier method.
                pDvTaniK.RowFilter = String.Empty
            Next
        ElseIf hantei = pColName.Contains(EnumStringAttribute.GetValue(AppBiz.EnumOuryokuKType.IsAP, 0)) Then
            prename = pColName.Split("_"c)(0)
            divNo = pColName.Split("_"c)(1)
            For Each dr As DataRow In pDtOuryoku.Rows
                uniqueID = Convert.ToString(dr("UniqueID")).PadLeft(2, "0"c).Substring(1, 1)
                suffixName = Convert.ToString(dr("UniqueID")).PadLeft(2, "0"c).Substring(0, 1)
                filter = String.Format("BuzaiGroupKb ={0} AND DivNo = {1}", uniqueID, divNo)
                pDvTaniK.RowFilter = filter

                Select Case CInt(uniqueID)
                    Case 1, 2
                        ' This is the same "[外]" override for the second type string. Only groups
                        ' 1 and 2 check BuzaiNo, so other rows may hold nulls there.
                        If CStr(dr("BuzaiNo")) = "[外]" Then
                            suffixName = "1"
                        End If

                        If pDvTaniK.Count > 0 Then
                            maxOuryokuK = CDec(pDvTaniK(0)(String.Format("{0}_{1}", prename, suffixName)))
                            dr(pColName) = MathSn.Round(maxOuryokuK, 2, MathSn.EnumRoundType.IsAwayFromZero)
                        End If
                    Case Else
                        If pDvTaniK.Count > 0 Then
                            maxOuryokuK = CDec(pDvTaniK(0)(String.Format("{0}_{1}", prename, suffixName)))
                            dr(pColName) = MathSn.Round(maxOuryokuK, 2, MathSn.EnumRoundType.IsAwayFromZero)
                        End If
                End Select

                pDvTaniK.RowFilter = String.Empty
            Next
        ElseIf hantei = pColName.Contains(EnumStringAttribute.GetValue(AppBiz.EnumOuryokuKType.IsAV, 0)) Then
            prename = pColName.Split("_"c)(0)
            divNo = pColName.Split("_"c)(1)
            For Each dr As DataRow In pDtOuryoku.Rows
                uniqueID = Convert.ToString(dr("UniqueID")).PadLeft(2, "0"c).Substring(1, 1)
                suffixName = Convert.ToString(dr("UniqueID")).PadLeft(2, "0"c).Substring(0, 1)
                filter = String.Format("BuzaiGroupKb ={0} AND DivNo = {1}", uniqueID, divNo)
                pDvTaniK.RowFilter = filter

                Select Case CInt(uniqueID)
                    Case 1, 2
                        ' This is the same "[外]" override for the third type string.
                        If CStr(dr("BuzaiNo")) = "[外]" Then
                            suffixName = "1"
                        End If
                        If pDvTaniK.Count > 0 Then
                            maxOuryokuK = CDec(pDvTaniK(0)(String.Format("{0}_{1}", prename, suffixName)))
                            dr(pColName) = MathSn.Round(maxOuryokuK, 2, MathSn.EnumRoundType.IsAwayFromZero)
                        End If
                    Case Else
                        If pDvTaniK.Count > 0 Then
                            maxOuryokuK = CDec(pDvTaniK(0)(String.Format("{0}_{1}", prename, suffixName)))
                            dr(pColName) = MathSn.Round(maxOuryokuK, 2, MathSn.EnumRoundType.IsAwayFromZero)
                        End If
                End Select

                ' Clearing the filter here leaves the shared view unfiltered once the loop ends.
                pDvTaniK.RowFilter = String.Empty
            Next
        End If

    End Sub

    ''' <summary>
    ''' 使用する最大値を取り出す<br/>
    ''' </summary>
    ''' <param name="pRv">データビュー</param>
    ''' <param name="pOuryokuKTypeName">取出力の種類（接頭語）</param>
    ''' <returns>最大値</returns>
    ''' <remarks>
    ''' 作成者　    ：2016.08.01<br/>
    ''' 変更履歴    ：<br/>
    ''' <br/>
    ''' </remarks>
    Private Function GetMaxOuryokuK(ByVal pRv As DataRowView, ByVal pOuryokuKTypeName As String) As Decimal

        ' Every cell in the row whose column name contains the prefix is gathered, each converted
        ' through ConvertSn.ToDecimalEx.
        Dim ourokuKList As List(Of Decimal) = New List(Of Decimal)
        For Each col As DataColumn In pRv.Row.Table.Columns
            ' Contains is used rather than a start match, so any column with the prefix anywhere
            ' in its name takes part in the comparison.
            If col.ColumnName.Contains(pOuryokuKTypeName) Then
                ourokuKList.Add(ConvertSn.ToDecimalEx(pRv.Item(col.ColumnName)))
            End If
        Next

        ' Max throws on an empty list. The only caller passes a prefix taken from a column of this
        ' same table, so at least that column always matches.
        Return ourokuKList.Max()

    End Function

#End Region

End Class
