' Fills a caller-supplied summary DataTable from source load rows, keyed by the string attributes
' of the ten EnumKajuShubetsuType values (HFC, HFT, HBC, HBT, PF, PB, VFU, VFD, VBU, VBD).
' CreateKajuShukei_Top, CreateKajuShukei_Joint and CreateVKajuShukei keep one output row per
' source row and copy each type column into a column named "<type>_<n>", where n comes from the
' arm layout, the point name or the PointNo column. CreateKajuShukei_Middle instead makes one
' output row per matching column, sending every column through CreateKajuShukeiRow for R1 and then
' R2, and SetKajuShukeiData fills each new row. Every routine appends with ImportRow and then
' edits the last row of pDt, so pDt must already hold the SortNo, JointPointName and target
' columns.
Option Strict Off
Option Explicit On

Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Export.Pdf
Imports GalveTor.GsAttribute

Partial Public Class ExaminationData

    ''' <summary>
    ''' Copies each row of pDtTop into pDt and spreads its ten type columns into suffixed columns of
    ''' that copy, choosing the suffix from the arm position type, the arm type and the row's
    ''' PointName.
    ''' </summary>
    Private Sub CreateKajuShukei_Top(pDt As DataTable, pDtTop As DataTable, pArmPositionType As AppBiz.EnumArmPositionType, ArmType As AppBiz.EnumArmTypeC)
        Dim row As DataRow = Nothing
        ' Declared outside the loop, so for a position type that is neither IsHonsen nor IsChisen
        ' the row reuses the number chosen for the previous row, or 1 for the first row.
        Dim pointNo As Integer = 1
        For Each rowTop As DataRow In pDtTop.Rows
            pDt.ImportRow(rowTop)
            ' ImportRow appends at the end, so the last row of pDt is the copy just made, and that
            ' copy is the row edited below rather than rowTop.
            row = pDt.Rows(pDt.Rows.Count - 1)
            Select Case pArmPositionType
                Case AppBiz.EnumArmPositionType.IsHonsen
                    Select Case ArmType
                        ' With two points, PointName "2" writes into the "_2" columns and any
                        ' other name into "_1".
                        Case AppBiz.EnumArmTypeC.Is2ten
                            Select Case CStr(row.Item("PointName"))
                                Case "2" : pointNo = 2
                                Case Else : pointNo = 1
                            End Select

                        ' With three points, "1-1" maps to 2 and "2" maps to 3, so a name of "1"
                        ' lands in the "_1" columns, "1-1" in "_2" and "2" in "_3".
                        Case AppBiz.EnumArmTypeC.Is3ten
                            Select Case CStr(row.Item("PointName"))
                                Case "1-1" : pointNo = 2
                                Case "2" : pointNo = 3
                                Case Else : pointNo = 1
                            End Select

                        Case Else
                            pointNo = 1
                    End Select
                Case AppBiz.EnumArmPositionType.IsChisen
                    pointNo = 1
            End Select
            ' Only "-1" is stripped before CInt, so "1-1" gives SortNo 100 and "2" gives 200, and
            ' "1" and "1-1" share a sort key. Any other non-numeric PointName makes CInt throw.
            row.Item("SortNo") = CInt(CStr(row.Item("PointName")).Replace("-1", String.Empty)) * 100
            row.Item("JointPointName") = row.Item("PointName")

            ' Only columns whose name equals one of the ten type strings are copied to
            ' "<type>_<pointNo>". All other columns reach pDt through ImportRow alone, by matching
            ' column name.
            For Each col As DataColumn In pDtTop.Columns
                Select Case col.ColumnName
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsHFC, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, pointNo)) = rowTop.Item(col.ColumnName)
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsHFT, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, pointNo)) = rowTop.Item(col.ColumnName)
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsHBC, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, pointNo)) = rowTop.Item(col.ColumnName)
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsHBT, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, pointNo)) = rowTop.Item(col.ColumnName)
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsPF, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, pointNo)) = rowTop.Item(col.ColumnName)
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsPB, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, pointNo)) = rowTop.Item(col.ColumnName)
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsVFU, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, pointNo)) = rowTop.Item(col.ColumnName)
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsVFD, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, pointNo)) = rowTop.Item(col.ColumnName)
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsVBU, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, pointNo)) = rowTop.Item(col.ColumnName)
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsVBD, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, pointNo)) = rowTop.Item(col.ColumnName)
                End Select
            Next
        Next
    End Sub

    ''' <summary>
    ''' Builds a joint table from the rows of pDvKaju in view order and returns it. Each of its rows
    ''' is also appended to pDt with the type values spread into columns suffixed by the row's own
    ''' point number.
    ''' </summary>
    Private Function CreateKajuShukei_Joint(pDt As DataTable, pDvKaju As DataView) As DataTable
        Dim row As DataRow = Nothing
        ' The working table takes the schema from GetResultTopKajuFuriwakeSchema and is renamed,
        ' so the returned table carries the name "DT_ResultJointKajuFuriwake".
        Dim dt As DataTable = AppBiz.GetResultTopKajuFuriwakeSchema()
        dt.TableName = "DT_ResultJointKajuFuriwake"
        For Each rowView As DataRowView In pDvKaju
            dt.ImportRow(rowView.Row)
            row = dt.Rows(dt.Rows.Count - 1)
            ' The row must already be in dt before SetCalcKajuFuriwakeForFBType runs, because the
            ' call receives the imported copy together with the original view row.
            SetCalcKajuFuriwakeForFBType(row, rowView)
        Next
        ' ImportRow keeps the source RowState. Accepting changes here makes the rows unchanged, so
        ' the copies appended to pDt below also arrive as unchanged rows.
        dt.AcceptChanges()

        For Each rowJoint As DataRow In dt.Rows
            pDt.ImportRow(rowJoint)
            row = pDt.Rows(pDt.Rows.Count - 1)
            Dim thisPointNo As Integer = 0
            Dim tempNo As Integer = 0
            ' TryParse leaves 0 when the stripped name is not an integer, so SortNo becomes 0
            ' instead of raising an error as it would in CreateKajuShukei_Top.
            Integer.TryParse((CStr(row.Item("PointName"))).Replace("-1", String.Empty), thisPointNo)
            Integer.TryParse((CStr(rowJoint.Item("PointName"))).Replace("-1", String.Empty), tempNo)

            row.Item("SortNo") = thisPointNo * 100
            row.Item("JointPointName") = row.Item("PointName")

            ' The suffix is the PointName text with "-1" removed, not a mapped number, so "2-1"
            ' writes into columns such as "<type>_2". A name that gives no existing column makes
            ' the assignment fail.
            For Each col As DataColumn In dt.Columns
                Select Case col.ColumnName
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsHFC, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, (CStr(rowJoint.Item("PointName"))).Replace("-1", String.Empty))) = rowJoint.Item(col.ColumnName)
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsHFT, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, (CStr(rowJoint.Item("PointName"))).Replace("-1", String.Empty))) = rowJoint.Item(col.ColumnName)
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsHBC, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, (CStr(rowJoint.Item("PointName"))).Replace("-1", String.Empty))) = rowJoint.Item(col.ColumnName)
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsHBT, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, (CStr(rowJoint.Item("PointName"))).Replace("-1", String.Empty))) = rowJoint.Item(col.ColumnName)
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsPF, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, (CStr(rowJoint.Item("PointName"))).Replace("-1", String.Empty))) = rowJoint.Item(col.ColumnName)
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsPB, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, (CStr(rowJoint.Item("PointName"))).Replace("-1", String.Empty))) = rowJoint.Item(col.ColumnName)
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsVFU, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, (CStr(rowJoint.Item("PointName"))).Replace("-1", String.Empty))) = rowJoint.Item(col.ColumnName)
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsVFD, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, (CStr(rowJoint.Item("PointName"))).Replace("-1", String.Empty))) = rowJoint.Item(col.ColumnName)
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsVBU, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, (CStr(rowJoint.Item("PointName"))).Replace("-1", String.Empty))) = rowJoint.Item(col.ColumnName)
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsVBD, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, (CStr(rowJoint.Item("PointName"))).Replace("-1", String.Empty))) = rowJoint.Item(col.ColumnName)
                End Select
            Next
        Next
        ' The caller gets the working table, with each row carrying the values set by
        ' SetCalcKajuFuriwakeForFBType, while pDt holds the spread copies.
        Return dt
    End Function

    ''' <summary>
    ''' Appends each row of pDtTop to pDt, taking the column suffix and the sort key straight from
    ''' the numeric PointNo column instead of parsing PointName.
    ''' </summary>
    Private Sub CreateVKajuShukei(pDt As DataTable, pDtTop As DataTable)
        Dim row As DataRow = Nothing
        For Each rowTop As DataRow In pDtTop.Rows
            ' CInt requires PointNo to be a number, so a DBNull or non-numeric value throws before
            ' anything is appended for that row.
            Dim pointNo As Integer = CInt(rowTop.Item("PointNo"))
            pDt.ImportRow(rowTop)
            row = pDt.Rows(pDt.Rows.Count - 1)
            row.Item("SortNo") = pointNo * 100
            ' Unlike the other routines, JointPointName is set to the number itself, so PointNo 3
            ' gives JointPointName 3 and SortNo 300.
            row.Item("JointPointName") = pointNo

            For Each col As DataColumn In pDtTop.Columns
                Select Case col.ColumnName
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsHFC, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, pointNo)) = rowTop.Item(col.ColumnName)
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsHFT, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, pointNo)) = rowTop.Item(col.ColumnName)
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsHBC, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, pointNo)) = rowTop.Item(col.ColumnName)
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsHBT, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, pointNo)) = rowTop.Item(col.ColumnName)
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsPF, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, pointNo)) = rowTop.Item(col.ColumnName)
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsPB, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, pointNo)) = rowTop.Item(col.ColumnName)
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsVFU, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, pointNo)) = rowTop.Item(col.ColumnName)
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsVFD, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, pointNo)) = rowTop.Item(col.ColumnName)
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsVBU, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, pointNo)) = rowTop.Item(col.ColumnName)
                    Case GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsVBD, 0)
                        row.Item(String.Format("{0}_{1}", col.ColumnName, pointNo)) = rowTop.Item(col.ColumnName)
                End Select
            Next
        Next

    End Sub


    ''' <summary>
    ''' 荷重集計表のデータを生成する
    ''' </summary>
    Private Sub CreateKajuShukei_Middle(pDt As DataTable, pDtMiddle As DataTable)

        ' Each source row can yield several output rows, one for each matching column. All R1 rows
        ' for a source row are appended before its R2 rows.
        Dim row As DataRow = Nothing
        For Each rowMiddle As DataRow In pDtMiddle.Rows
            Dim connType As String = String.Empty
            connType = "R1"
            For Each col As DataColumn In pDtMiddle.Columns
                CreateKajuShukeiRow(pDt, col, rowMiddle, connType)
            Next
            connType = "R2"
            For Each col As DataColumn In pDtMiddle.Columns
                CreateKajuShukeiRow(pDt, col, rowMiddle, connType)
            Next
        Next

    End Sub

    ''' <summary>
    ''' 荷重集計表の１レコード分のデータを生成する
    ''' </summary>
    Private Sub CreateKajuShukeiRow(pDt As DataTable, pCol As DataColumn, pSrcRw As DataRow, pRType As String)
        ' Appends one copy of pSrcRw to pDt when pCol names a load type, then lets
        ' SetKajuShukeiData fill it. Columns that match no case add nothing.
        Dim row As DataRow = Nothing
        Select Case pCol.ColumnName
            ' The four H types match the bare type name and are handled only on the R1 pass.
            ' Because the same column is seen again on the R2 pass, this check keeps them from
            ' producing a second row.
            Case CStr(String.Format("{0}", GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsHFC, 0)))
                If pRType = "R1" Then
                    pDt.ImportRow(pSrcRw)
                    row = pDt.Rows(pDt.Rows.Count - 1)
                    SetKajuShukeiData(row, pCol, pSrcRw, pRType, AppBiz.EnumKajuShubetsuType.IsHFC)
                End If
            Case CStr(String.Format("{0}", GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsHFT, 0)))
                If pRType = "R1" Then
                    pDt.ImportRow(pSrcRw)
                    row = pDt.Rows(pDt.Rows.Count - 1)
                    SetKajuShukeiData(row, pCol, pSrcRw, pRType, AppBiz.EnumKajuShubetsuType.IsHFT)
                End If

            Case CStr(String.Format("{0}", GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsHBC, 0)))
                If pRType = "R1" Then
                    pDt.ImportRow(pSrcRw)
                    row = pDt.Rows(pDt.Rows.Count - 1)
                    SetKajuShukeiData(row, pCol, pSrcRw, pRType, AppBiz.EnumKajuShubetsuType.IsHBC)
                End If

            Case CStr(String.Format("{0}", GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsHBT, 0)))
                If pRType = "R1" Then
                    pDt.ImportRow(pSrcRw)
                    row = pDt.Rows(pDt.Rows.Count - 1)
                    SetKajuShukeiData(row, pCol, pSrcRw, pRType, AppBiz.EnumKajuShubetsuType.IsHBT)
                End If

            ' The P and V types match only a column named "<type>_<pRType>". A row with columns
            ' HFC, PF_R1 and PF_R2 therefore gives three rows: HFC and PF_R1 on the R1 pass, and
            ' PF_R2 on the R2 pass.
            Case CStr(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsPF, 0), pRType))
                pDt.ImportRow(pSrcRw)
                row = pDt.Rows(pDt.Rows.Count - 1)
                SetKajuShukeiData(row, pCol, pSrcRw, pRType, AppBiz.EnumKajuShubetsuType.IsPF)

            Case CStr(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsPB, 0), pRType))
                pDt.ImportRow(pSrcRw)
                row = pDt.Rows(pDt.Rows.Count - 1)
                SetKajuShukeiData(row, pCol, pSrcRw, pRType, AppBiz.EnumKajuShubetsuType.IsPB)

            Case CStr(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsVFU, 0), pRType))
                pDt.ImportRow(pSrcRw)
                row = pDt.Rows(pDt.Rows.Count - 1)
                SetKajuShukeiData(row, pCol, pSrcRw, pRType, AppBiz.EnumKajuShubetsuType.IsVFU)

            Case CStr(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsVFD, 0), pRType))
                pDt.ImportRow(pSrcRw)
                row = pDt.Rows(pDt.Rows.Count - 1)
                SetKajuShukeiData(row, pCol, pSrcRw, pRType, AppBiz.EnumKajuShubetsuType.IsVFD)

            Case CStr(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsVBU, 0), pRType))
                pDt.ImportRow(pSrcRw)
                row = pDt.Rows(pDt.Rows.Count - 1)
                SetKajuShukeiData(row, pCol, pSrcRw, pRType, AppBiz.EnumKajuShubetsuType.IsVBU)

            Case CStr(String.Format("{0}_{1}", GsAttribute.EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsVBD, 0), pRType))
                pDt.ImportRow(pSrcRw)
                row = pDt.Rows(pDt.Rows.Count - 1)
                SetKajuShukeiData(row, pCol, pSrcRw, pRType, AppBiz.EnumKajuShubetsuType.IsVBD)

        End Select
    End Sub

    ''' <summary>
    ''' 荷重集計表の１レコード分のデータを設定する
    ''' </summary>
    Private Sub SetKajuShukeiData(pRw As DataRow, pCol As DataColumn, pSrcRw As DataRow, pRType As String, pKajuShubetsu As AppBiz.EnumKajuShubetsuType)
        ' Strips "M", "-1" and "-2" and relies on the implicit conversion that Option Strict Off
        ' allows. "M3-2" gives 3, while a remainder that is not numeric throws.
        Dim NoP As Integer = Convert.ToString(pRw.Item("PointName")).Replace("M", String.Empty).Replace("-1", String.Empty).Replace("-2", String.Empty)
        ' The middle key is n*101, so "M3-2" sorts at 303, just after the key 300 that the other
        ' routines give point 3.
        pRw.Item("SortNo") = NoP * 100 + NoP
        pRw.Item("KajuShubetsu") = CInt(pKajuShubetsu)
        ' Kaju reads the column with the "_R1" or "_R2" suffix removed, so PF_R1 and PF_R2 both
        ' read the shared PF column. For the H types pCol has no suffix and is read as is. Replace
        ' removes every occurrence of the suffix, not only a trailing one.
        pRw.Item("Kaju") = pSrcRw.Item(pCol.ColumnName.Replace(CStr(String.Format("_{0}", pRType)), String.Empty))

        Select Case pKajuShubetsu
            Case AppBiz.EnumKajuShubetsuType.IsHFC, AppBiz.EnumKajuShubetsuType.IsHFT, AppBiz.EnumKajuShubetsuType.IsHBC, AppBiz.EnumKajuShubetsuType.IsHBT
                ' H rows take their joint name from the R1 "_P" column, since they are only
                ' created on the R1 pass, and their HanryokuK is a Decimal zero.
                pRw.Item("JointPointName") = pSrcRw.Item(CStr(String.Format("JointPointName_{0}_P", pRType)))
                pRw.Item("HanryokuK") = 0D

            Case AppBiz.EnumKajuShubetsuType.IsPF, AppBiz.EnumKajuShubetsuType.IsPB, AppBiz.EnumKajuShubetsuType.IsP
                ' P types use the pass-specific "_P" joint name. HanryokuK takes the suffixed
                ' column itself, so it holds the R1 or R2 value while Kaju holds the shared base
                ' value.
                pRw.Item("JointPointName") = pSrcRw.Item(CStr(String.Format("JointPointName_{0}_P", pRType)))
                pRw.Item("HanryokuK") = pSrcRw.Item(pCol.ColumnName)

            Case AppBiz.EnumKajuShubetsuType.IsVFU, AppBiz.EnumKajuShubetsuType.IsVFD, AppBiz.EnumKajuShubetsuType.IsVBU, AppBiz.EnumKajuShubetsuType.IsVBD
                ' V types follow the same pattern but take their joint name from the "_V" column
                ' of the current pass, so the source row must carry JointPointName_R1_V and
                ' JointPointName_R2_V.
                pRw.Item("JointPointName") = pSrcRw.Item(CStr(String.Format("JointPointName_{0}_V", pRType)))
                pRw.Item("HanryokuK") = pSrcRw.Item(pCol.ColumnName)
        End Select
    End Sub

End Class
