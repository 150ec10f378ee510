' Builds the tower member stress tables for the examination report.
' SetKajuShukeiDataToResultKajuFuriwakeShukei fills the per-load-type columns of a load
' distribution table row by row. It then appends a totals row tagged KajuShubetsu 90, which
' CreateToOuryokuDataTable and CreateToVOuryokuDataTable each take from their own load summary
' table. Those two methods start from one row per strength-examination row and add six numbered
' decimal columns for each stress and load type. They fill the columns through helper converters
' and register the results in AppBiz.AppCalcSet. SumResultOuryoku then adds the DT_ResultOuryokuV
' values into DT_ResultOuryokuVSum, a copy of DT_ResultOuryoku, matching rows by UniqueID and
' cells by column name.
Option Strict On
Imports GrapeCity.ActiveReports.Document
Imports GalveTor.GsAttribute
Imports GalveTor.TALRITEC.AppBiz
Imports GalveTor.Share
Imports GalveTor.Collections
Imports GsB = GalveTor.GsAttribute.GsAttribute.EnumBit

Partial Public Class ExaminationData

#Region "タワー用部材応力度を作成する"
    ''' <summary>
    ''' 鋼材の場合は行毎に計算してから集計
    ''' </summary>
    Private Sub SetKajuShukeiDataToResultKajuFuriwakeShukei(ByVal pDt As DataTable, ByVal pDvBuzaiLen As DataView)
        ' Each row is handled on its own; the totals row is only appended after this loop, so it
        ' never feeds the per-row rules below.
        For Each R As DataRow In pDt.Rows
            Dim KT As EnumKajuShubetsuType = CType(R("KajuShubetsu"), EnumKajuShubetsuType)
            Dim PT As EnumLoadPointType = CType(R("PointType"), EnumLoadPointType)
            ' colName joins the load type's abbreviation (attribute index 0) with JointPointName,
            ' e.g. JointPointName "3" gives "<abbr>_3"; when the table lacks that column, the row
            ' writes nothing, because this method never creates columns.
            Dim colName As String = String.Format("{0}_{1}", EnumStringAttribute.GetValue(KT, 0), R("JointPointName"))
            Dim pointName As String = Convert.ToString(R("PointName"))
            Dim pointNo As Integer = 0
            ' Every "M", "-1" and "-2" is stripped, so "M1-2" and "1-1" both become "1"; only the
            ' split test for the vertical types uses this value.
            Dim jointName As String = Convert.ToString(R("JointPointName")).Replace("M", String.Empty).Replace("-1", String.Empty).Replace("-2", String.Empty)
            '山岳の場合は
            Dim ARType As AppBiz.EnumArmTypeC = CType(_InputData.GetCurrentBaseDataRow()("ArmType"), EnumArmTypeC)

            ' Rows with a load type write into their own column; IsNone rows instead may clear the
            ' vertical columns of a section in the Else branch.
            If Not KT = EnumKajuShubetsuType.IsNone Then
                If R.Table.Columns.Contains(colName) Then
                    Select Case KT
                        ' Only non-joint points take the raw load Kaju here; joint-point rows keep
                        ' whatever the column already holds.
                        Case EnumKajuShubetsuType.IsHFC, EnumKajuShubetsuType.IsHFT, EnumKajuShubetsuType.IsHBC, EnumKajuShubetsuType.IsHBT
                            If PT <> EnumLoadPointType.IsJointPoint Then
                                'ボルトは応力度は出さず荷重のみ
                                R(colName) = R("Kaju")
                            End If
                        ' Same joint-point exclusion as above, but the value comes from HanryokuK.
                        Case EnumKajuShubetsuType.IsPF, EnumKajuShubetsuType.IsPB
                            If PT <> EnumLoadPointType.IsJointPoint Then
                                '部材の荷重を設定 (算定は0)
                                R(colName) = R("HanryokuK")
                            End If
                        ' For IsGasshou arms, a row whose stripped joint is "1" while its own
                        ' point name is not "1" has HanryokuK split evenly. One half goes to this
                        ' IsVFD column and the other to the IsVBD column of the same
                        ' JointPointName, each rounded to 3 decimals in MathSn's IsRoundUp mode;
                        ' e.g. HanryokuK 10 writes 5 to both. Every other row copies HanryokuK
                        ' unchanged.
                        Case EnumKajuShubetsuType.IsVFD
                            If ARType = EnumArmTypeC.IsGasshou Then
                                If jointName = "1" AndAlso Not jointName = pointName Then
                                    Dim tDec As Decimal = CType(R("HanryokuK"), Decimal)
                                    ' The partner column is written without a Contains check, so
                                    ' the table must also carry the partner type's column for this
                                    ' joint, or the assignment throws.
                                    Dim tColName As String = String.Format("{0}_{1}", EnumStringAttribute.GetValue(EnumKajuShubetsuType.IsVBD, 0), R("JointPointName"))
                                    R(colName) = MathSn.Round((tDec / 2), 3, MathSn.EnumRoundType.IsRoundUp)
                                    R(tColName) = MathSn.Round((tDec / 2), 3, MathSn.EnumRoundType.IsRoundUp)
                                Else
                                    R(colName) = R("HanryokuK")
                                End If
                            Else
                                R(colName) = R("HanryokuK")
                            End If
                        ' Mirror of the IsVFD case: one half goes to this column and the other to
                        ' the IsVFD column.
                        Case EnumKajuShubetsuType.IsVBD
                            If ARType = EnumArmTypeC.IsGasshou Then
                                If jointName = "1" AndAlso Not jointName = pointName Then
                                    Dim tDec As Decimal = CType(R("HanryokuK"), Decimal)
                                    R(colName) = MathSn.Round((tDec / 2), 3, MathSn.EnumRoundType.IsRoundUp)
                                    Dim tColName As String = String.Format("{0}_{1}", EnumStringAttribute.GetValue(EnumKajuShubetsuType.IsVFD, 0), R("JointPointName"))
                                    R(tColName) = MathSn.Round((tDec / 2), 3, MathSn.EnumRoundType.IsRoundUp)
                                Else
                                    R(colName) = R("HanryokuK")
                                End If
                            Else
                                R(colName) = R("HanryokuK")
                            End If
                        ' Same split rule for the upward pair, with IsVBU as the partner column.
                        Case EnumKajuShubetsuType.IsVFU
                            If ARType = EnumArmTypeC.IsGasshou Then
                                If jointName = "1" AndAlso Not jointName = pointName Then
                                    Dim tDec As Decimal = CType(R("HanryokuK"), Decimal)
                                    Dim tColName As String = String.Format("{0}_{1}", EnumStringAttribute.GetValue(EnumKajuShubetsuType.IsVBU, 0), R("JointPointName"))
                                    R(colName) = MathSn.Round((tDec / 2), 3, MathSn.EnumRoundType.IsRoundUp)
                                    R(tColName) = MathSn.Round((tDec / 2), 3, MathSn.EnumRoundType.IsRoundUp)
                                Else
                                    R(colName) = R("HanryokuK")
                                End If
                            Else
                                R(colName) = R("HanryokuK")
                            End If
                        ' Mirror of the IsVFU case, writing the partner half to the IsVFU column.
                        Case EnumKajuShubetsuType.IsVBU
                            If ARType = EnumArmTypeC.IsGasshou Then
                                If jointName = "1" AndAlso Not jointName = pointName Then
                                    Dim tDec As Decimal = CType(R("HanryokuK"), Decimal)
                                    Dim tColName As String = String.Format("{0}_{1}", EnumStringAttribute.GetValue(EnumKajuShubetsuType.IsVFU, 0), R("JointPointName"))
                                    R(colName) = MathSn.Round((tDec / 2), 3, MathSn.EnumRoundType.IsRoundUp)
                                    R(tColName) = MathSn.Round((tDec / 2), 3, MathSn.EnumRoundType.IsRoundUp)
                                Else
                                    R(colName) = R("HanryokuK")
                                End If
                            Else
                                R(colName) = R("HanryokuK")
                            End If
                        Case Else
                            '鋼材の場合はR("HanryokuK")に計算済みのデータがあるの
                            R(colName) = R("HanryokuK")
                    End Select
                End If
            Else
                Dim delName As String = String.Empty
                Dim flg As Boolean = False

                ' Only point names other than "1" that parse as integers can trigger clearing, and
                ' only when the member-length view has rows. Its first row holds a Boolean flag
                ' column per section, e.g. point name "3" reads "PSection_3".
                If Not pointName = "1" AndAlso Int32.TryParse(pointName, pointNo) Then
                    If pDvBuzaiLen.Count > 0 Then
                        delName = String.Format("Section_{0}", pointName)
                        If CType(pDvBuzaiLen(0).Item("P" & delName.Replace("-1", String.Empty)), Boolean) Then flg = True
                    End If
                End If

                ' When the section flag is set, the four vertical-load columns for this joint are
                ' zeroed, with "-1" stripped from the name, so JointPointName "3-1" targets the
                ' "<abbr>_3" columns; those columns must exist.
                If flg Then
                    delName = String.Format("{0}_{1}", EnumStringAttribute.GetValue(EnumKajuShubetsuType.IsVFD, 0), R("JointPointName"))
                    R(delName.Replace("-1", String.Empty)) = 0D
                    delName = String.Format("{0}_{1}", EnumStringAttribute.GetValue(EnumKajuShubetsuType.IsVFU, 0), R("JointPointName"))
                    R(delName.Replace("-1", String.Empty)) = 0D
                    delName = String.Format("{0}_{1}", EnumStringAttribute.GetValue(EnumKajuShubetsuType.IsVBD, 0), R("JointPointName"))
                    R(delName.Replace("-1", String.Empty)) = 0D
                    delName = String.Format("{0}_{1}", EnumStringAttribute.GetValue(EnumKajuShubetsuType.IsVBU, 0), R("JointPointName"))
                    R(delName.Replace("-1", String.Empty)) = 0D
                End If
            End If

            ' The flag is decided from the input values Kaju and HanryokuK, not from the column
            ' just written; IsNone rows are never flagged here.
            Select Case KT
                Case EnumKajuShubetsuType.IsNone
                Case Else
                    If CType(R("Kaju"), Decimal) = 0D AndAlso CType(R("HanryokuK"), Decimal) = 0D Then
                        R("DisplayNoneFlg") = True
                    End If
            End Select
        Next

        ' The totals row is computed before it is added, so its sums exclude itself; Nothing is
        ' returned only when the table has no value columns.
        Dim rSum As DataRow = CalcSummaryKajuFuriwakeShukei(pDt)
        If Not rSum Is Nothing Then pDt.Rows.Add(rSum)
    End Sub

    ''' <summary>
    ''' Builds one totals row: every column other than the key and descriptive ones gets the SUM of
    ''' that column over the rows whose JointPointName passes the filter below.
    ''' </summary>
    Private Function CalcSummaryKajuFuriwakeShukei(ByVal pDt As DataTable) As DataRow
        Dim R As DataRow = Nothing
        For Each col As DataColumn In pDt.Columns
            Select Case col.ColumnName
                Case "SortNo"
                Case "PointName"
                Case "PointType"
                Case "Kaju"
                Case "HanryokuK"
                Case "JointPointName"
                Case "KajuShubetsu"
                Case "DisplayNoneFlg"
                Case Else
                    ' The row is created lazily on the first value column, defaulted, then tagged
                    ' SortNo 9999 and KajuShubetsu 90; the create methods find it again by
                    ' KajuShubetsu = 90.
                    If R Is Nothing Then
                        R = pDt.NewRow()
                        ShareMethods.DataRowDefaultValue(R)
                        R("SortNo") = 9999
                        R("KajuShubetsu") = 90
                    End If
                    ' This is a string comparison in a DataTable expression, so "1" to "6" pass,
                    ' as do names that sort at or before "6" such as "1-1" or "10", while "M1"
                    ' sorts after "6" and is excluded.
                    Dim selectString As String = String.Format("JointPointName <= '{0}'", 6)
                    Dim calcString As String = String.Format("SUM({0})", col.ColumnName)
                    ' Compute runs over every row now in pDt, including IsNone rows and rows
                    ' flagged DisplayNoneFlg.
                    Dim calcValue As Decimal = ConvertSn.ToDecimalEx(pDt.Compute(calcString, selectString))
                    R(col.ColumnName) = calcValue
            End Select
        Next
        Return R
    End Function
#End Region


#Region "鉛直荷重応力度データ作成"
    ''' <summary>
    '''　鉛直荷重応力度データ作成
    ''' </summary>
    Private Sub CreateToOuryokuDataTable()

        Dim dtWk As DataTable = Nothing

        '袖材の荷重集計データを一行だけ取り出す
        Dim dtToKaju As DataTable = Me.CalcDataSet.Tables("DT_ResultKajuFuriwakeShukei")
        ' Only the first KajuShubetsu 90 row is used; when there is none, Nothing is passed to
        ' ConvertKajuDataToDataTable for every row.
        Dim drsToKajuSummary() As DataRow = dtToKaju.Select(String.Format("KajuShubetsu = {0}", 90))
        Dim drToKajuSummary As DataRow = Nothing
        If drsToKajuSummary.Length > 0 Then drToKajuSummary = drsToKajuSummary(0)

        '単位荷重結果データを取得し単材Noをキーとした検索用デフォルトビューを作成する
        Dim dtK As DataTable = Me.CalcDataSet.Tables("DT_ResultTaniOuryokuK")
        ' An unsorted, unfiltered view over the unit-load stress results, handed to the per-column
        ' converter for its lookups.
        Dim dvK As New DataView(dtK)

        'ストレンゲス計算データの取得
        Dim dtIn As DataTable = Me.CalcDataSet.Tables("DT_ResultStrengeExamination")
        Dim baseRow As DataRow = Me._InputData.GetCurrentBaseDataRow()

        With dtIn.DefaultView
            '必要なカラムを持った継ぎ目毎の一意のルックアップ作成用のテーブル作成
            dtWk = .ToTable(False, "UniqueID", "ShubetsuKb", "ShubetsuKbName", "BuzaiNo")
            dtWk.TableName = "DT_ResultOuryoku"

            ' Each stress type gets columns suffixed 1 to 6. Columns.Add throws on a duplicate
            ' name, so abbreviations must be unique across both enums and must not clash with the
            ' literal VFC, VFT, VBC, VBT or SUM names.
            For Each item In [Enum].GetValues(GetType(EnumOuryokuKType))
                Dim ourykType As EnumOuryokuKType = CType(item, EnumOuryokuKType)

                If ourykType = EnumOuryokuKType.IsNone Then Continue For

                For i As Integer = 1 To 6
                    Dim col As String = String.Format("{0}_{1}", (EnumStringAttribute.GetValue(ourykType, 0)), i)
                    ' DefaultValue is set only after the column is added, so rows already copied
                    ' from the view hold DBNull in it until DataRowDefaultValue runs below.
                    dtWk.Columns.Add(col, GetType(Decimal)).DefaultValue = 0D
                Next
            Next

            '応力度用カラムの作成
            For Each item In [Enum].GetValues(GetType(EnumKajuShubetsuType))
                Dim kajuType As EnumKajuShubetsuType = CType(item, EnumKajuShubetsuType)
                ' IsNone, IsP and IsSUM1 get no columns; every other load type gets a K_-prefixed
                ' column and a plain column for each index 1 to 6.
                Select Case kajuType
                    Case EnumKajuShubetsuType.IsNone
                    Case EnumKajuShubetsuType.IsP
                    Case EnumKajuShubetsuType.IsSUM1
                    Case Else
                        For i As Integer = 1 To 6
                            Dim col As String = String.Empty
                            col = String.Format("K_{0}_{1}", (EnumStringAttribute.GetValue(kajuType, 0)), i)
                            dtWk.Columns.Add(col, GetType(Decimal)).DefaultValue = 0D
                            col = String.Format("{0}_{1}", (EnumStringAttribute.GetValue(kajuType, 0)), i)
                            dtWk.Columns.Add(col, GetType(Decimal)).DefaultValue = 0D
                            Select Case kajuType
                                ' Front and back P types also get compression and tension
                                ' variants, with EnumCTType's attribute at index 1 placed between
                                ' the abbreviation and the index.
                                Case EnumKajuShubetsuType.IsPF, EnumKajuShubetsuType.IsPB
                                    col = String.Format("{0}{2}_{1}", (EnumStringAttribute.GetValue(kajuType, 0)), i, EnumStringAttribute.GetValue(EnumCTType.IsCompression, 1))
                                    dtWk.Columns.Add(col, GetType(Decimal)).DefaultValue = 0D
                                    col = String.Format("{0}{2}_{1}", (EnumStringAttribute.GetValue(kajuType, 0)), i, EnumStringAttribute.GetValue(EnumCTType.IsTension, 1))
                                    dtWk.Columns.Add(col, GetType(Decimal)).DefaultValue = 0D
                                ' Only VFD and VBD get the extra literal VFC/VFT and VBC/VBT
                                ' columns; the upward types get none.
                                Case EnumKajuShubetsuType.IsVFD
                                    dtWk.Columns.Add(String.Format("VFC_{0}", i), GetType(Decimal)).DefaultValue = 0D
                                    dtWk.Columns.Add(String.Format("VFT_{0}", i), GetType(Decimal)).DefaultValue = 0D
                                Case EnumKajuShubetsuType.IsVBD
                                    dtWk.Columns.Add(String.Format("VBC_{0}", i), GetType(Decimal)).DefaultValue = 0D
                                    dtWk.Columns.Add(String.Format("VBT_{0}", i), GetType(Decimal)).DefaultValue = 0D
                            End Select
                        Next
                End Select
            Next

            '集計応力度列追加
            dtWk.Columns.Add(String.Format("SUM_{0}", 1), GetType(Decimal)).DefaultValue = 0D
            dtWk.Columns.Add(String.Format("SUM_{0}", 2), GetType(Decimal)).DefaultValue = 0D
            dtWk.Columns.Add(String.Format("SUM_{0}", 3), GetType(Decimal)).DefaultValue = 0D
            dtWk.Columns.Add(String.Format("SUM_{0}", 4), GetType(Decimal)).DefaultValue = 0D
            dtWk.Columns.Add(String.Format("SUM_{0}", 5), GetType(Decimal)).DefaultValue = 0D
            dtWk.Columns.Add(String.Format("SUM_{0}", 6), GetType(Decimal)).DefaultValue = 0D

            ' The per-column converter runs for every column, including the four copied key
            ' columns, after the full schema exists and before any row is defaulted.
            For Each dcol As DataColumn In dtWk.Columns
                ConvertTaniKDataToOuryokuDataTable_New(dcol.ColumnName, dtWk, dvK)
            Next

            ' Per row: defaults first, then loads from the totals row, then compression/tension
            ' handling, so the later steps work on defaulted rows.
            For Each drWk As DataRow In dtWk.Rows
                ShareMethods.DataRowDefaultValue(drWk)
                ConvertKajuDataToDataTable(drWk, drToKajuSummary)
                ConvertOuryokuCTDataToDataTable_NEW(drWk, baseRow, EnumExaminationType.IsBuzaiStrenge)
            Next
        End With

        ' Summary stress columns are derived only after every row is complete.
        Call CreateOuryokuSummaryColumnsToOuryokuDataTable(dtWk, baseRow)

        '赤字処理
        dtWk.AcceptChanges()

        Dim dtNew As DataTable = Nothing
        ' The copy is taken after AcceptChanges, so it starts with the same schema and values as
        ' DT_ResultOuryoku and all rows unchanged; SumResultOuryoku later adds the V results into
        ' it.
        dtNew = dtWk.Copy()
        dtNew.TableName = "DT_ResultOuryokuVSum"

        '赤字処理
        dtNew.AcceptChanges()

        ' Both tables are registered together, keyed by their TableName.
        Dim dc As New CollectionEx
        dc.Add(dtWk, dtWk.TableName)
        dc.Add(dtNew, dtNew.TableName)

        '新しいDatasetに取得するテーブルを登録
        AppBiz.RedistryDataTableForDataSet(dc, AppBiz.AppCalcSet)
    End Sub
#End Region

#Region "鉛直荷重 水平成分応力度データ作成"
    ''' <summary>
    '''　鉛直荷重応力度データ作成
    ''' </summary>
    Private Sub CreateToVOuryokuDataTable()

        Dim dtWk As DataTable = Nothing

        '袖材の荷重集計データを一行だけ取り出す
        Dim dtToKaju As DataTable = Me.CalcDataSet.Tables("DT_ResultVKajuFuriwakeShukei")
        ' Same pipeline as CreateToOuryokuDataTable, but it reads the V-side load summary and unit
        ' stress tables; the columns are built identically, which SumResultOuryoku relies on when
        ' it matches by name and index.
        Dim drsToKajuSummary() As DataRow = dtToKaju.Select(String.Format("KajuShubetsu = {0}", 90))
        Dim drToKajuSummary As DataRow = Nothing
        If drsToKajuSummary.Length > 0 Then drToKajuSummary = drsToKajuSummary(0)

        '単位荷重結果データを取得し単材Noをキーとした検索用デフォルトビューを作成する
        Dim dtDK As DataTable = Me.CalcDataSet.Tables("DT_ResultTaniOuryokuKV")
        Dim dvK As New DataView(dtDK)

        'ストレンゲス計算データの取得
        Dim dtIn As DataTable = Me.CalcDataSet.Tables("DT_ResultStrengeExamination")
        Dim baseRow As DataRow = Me._InputData.GetCurrentBaseDataRow()

        With dtIn.DefaultView
            '必要なカラムを持った継ぎ目毎の一意のルックアップ作成用のテーブル作成
            dtWk = .ToTable(False, "UniqueID", "ShubetsuKb", "ShubetsuKbName", "BuzaiNo")
            ' No VSum copy is made here; this table only feeds SumResultOuryoku.
            dtWk.TableName = "DT_ResultOuryokuV"

            For Each item In [Enum].GetValues(GetType(EnumOuryokuKType))
                Dim ourykType As EnumOuryokuKType = CType(item, EnumOuryokuKType)

                If ourykType = EnumOuryokuKType.IsNone Then Continue For

                For i As Integer = 1 To 6
                    Dim col As String = String.Format("{0}_{1}", (EnumStringAttribute.GetValue(ourykType, 0)), i)
                    dtWk.Columns.Add(col, GetType(Decimal)).DefaultValue = 0D
                Next
            Next

            '応力度用カラムの作成
            For Each item In [Enum].GetValues(GetType(EnumKajuShubetsuType))
                Dim kajuType As EnumKajuShubetsuType = CType(item, EnumKajuShubetsuType)
                Select Case kajuType
                    Case EnumKajuShubetsuType.IsNone
                    Case EnumKajuShubetsuType.IsP
                    Case EnumKajuShubetsuType.IsSUM1
                    Case Else
                        For i As Integer = 1 To 6
                            Dim col As String = String.Empty
                            col = String.Format("K_{0}_{1}", (EnumStringAttribute.GetValue(kajuType, 0)), i)
                            dtWk.Columns.Add(col, GetType(Decimal)).DefaultValue = 0D
                            col = String.Format("{0}_{1}", (EnumStringAttribute.GetValue(kajuType, 0)), i)
                            dtWk.Columns.Add(col, GetType(Decimal)).DefaultValue = 0D
                            Select Case kajuType
                                Case EnumKajuShubetsuType.IsPF, EnumKajuShubetsuType.IsPB
                                    col = String.Format("{0}{2}_{1}", (EnumStringAttribute.GetValue(kajuType, 0)), i, EnumStringAttribute.GetValue(EnumCTType.IsCompression, 1))
                                    dtWk.Columns.Add(col, GetType(Decimal)).DefaultValue = 0D
                                    col = String.Format("{0}{2}_{1}", (EnumStringAttribute.GetValue(kajuType, 0)), i, EnumStringAttribute.GetValue(EnumCTType.IsTension, 1))
                                    dtWk.Columns.Add(col, GetType(Decimal)).DefaultValue = 0D
                                Case EnumKajuShubetsuType.IsVFD
                                    dtWk.Columns.Add(String.Format("VFC_{0}", i), GetType(Decimal)).DefaultValue = 0D
                                    dtWk.Columns.Add(String.Format("VFT_{0}", i), GetType(Decimal)).DefaultValue = 0D
                                Case EnumKajuShubetsuType.IsVBD
                                    dtWk.Columns.Add(String.Format("VBC_{0}", i), GetType(Decimal)).DefaultValue = 0D
                                    dtWk.Columns.Add(String.Format("VBT_{0}", i), GetType(Decimal)).DefaultValue = 0D
                            End Select
                        Next
                End Select
            Next

            dtWk.Columns.Add(String.Format("SUM_{0}", 1), GetType(Decimal)).DefaultValue = 0D
            dtWk.Columns.Add(String.Format("SUM_{0}", 2), GetType(Decimal)).DefaultValue = 0D
            dtWk.Columns.Add(String.Format("SUM_{0}", 3), GetType(Decimal)).DefaultValue = 0D
            dtWk.Columns.Add(String.Format("SUM_{0}", 4), GetType(Decimal)).DefaultValue = 0D
            dtWk.Columns.Add(String.Format("SUM_{0}", 5), GetType(Decimal)).DefaultValue = 0D
            dtWk.Columns.Add(String.Format("SUM_{0}", 6), GetType(Decimal)).DefaultValue = 0D

            For Each dcol As DataColumn In dtWk.Columns
                ' Only the converter differs from the base method; the row pipeline below is
                ' shared.
                ConvertTaniKDataToOuryokuDataTable_New_V(dcol.ColumnName, dtWk, dvK)
            Next

            For Each drWk As DataRow In dtWk.Rows
                ShareMethods.DataRowDefaultValue(drWk)
                ConvertKajuDataToDataTable(drWk, drToKajuSummary)
                ConvertOuryokuCTDataToDataTable_NEW(drWk, baseRow, EnumExaminationType.IsBuzaiStrenge)
            Next
        End With

        '集計応力度列追加
        Call CreateOuryokuSummaryColumnsToOuryokuDataTable(dtWk, baseRow)
        '赤字処理
        dtWk.AcceptChanges()

        Dim dc As New CollectionEx
        dc.Add(dtWk, dtWk.TableName)

        '新しいDatasetに取得するテーブルを登録
        AppBiz.RedistryDataTableForDataSet(dc, AppBiz.AppCalcSet)

    End Sub
#End Region

#Region "張り材集計応力度"
    ''' <summary>
    ''' 張り材集計応力度を集計する
    ''' </summary>
    Private Sub SumResultOuryoku()
        ' Tables are read from CalcDataSet by name, so both create methods must have run and their
        ' tables must be reachable there.
        Dim dtIn As DataTable = Me.CalcDataSet.Tables("DT_ResultOuryoku")
        Dim dvIn As New DataView(dtIn)
        Dim dtInV As DataTable = Me.CalcDataSet.Tables("DT_ResultOuryokuV")
        Dim dvInV As New DataView(dtInV)
        Dim dtSum As DataTable = Me.CalcDataSet.Tables("DT_ResultOuryokuVSum")
        Dim dvSum As New DataView(dtSum)

        ' With no V rows, the sum table stays a plain copy of DT_ResultOuryoku and is only
        ' committed.
        If Not dvInV.Count > 0 Then GoTo ExitSub

        For i As Integer = 0 To dtSum.Rows.Count - 1
            For c As Integer = 0 To dtSum.Columns.Count - 1
                ' Indices 0 to 3 are UniqueID, ShubetsuKb, ShubetsuKbName and BuzaiNo from ToTable
                ' and are never summed.
                If c > 3 Then
                    Dim colName As String = dtSum.Columns(c).ColumnName
                    Dim key As String = CType(dtSum.Rows(i)("UniqueID"), String)
                    Dim baseDec As Decimal = 0D
                    ' baseDec is read once per cell from the current sum value; a failed parse
                    ' leaves it at 0.
                    Decimal.TryParse(CType(dvSum(i)(c), String), baseDec)


                    ' Scans every V row and column; a cell matches when the V row has the same
                    ' UniqueID and the sum table's column at that index has the current name, so
                    ' both tables need the same column order.
                    For cr As Integer = 0 To dtInV.Rows.Count - 1
                        For cc As Integer = 0 To dtInV.Columns.Count - 1
                            If CType(dtInV.Rows(cr)("UniqueID"), String) = key AndAlso dtSum.Columns(cc).ColumnName = colName Then
                                Dim incDec As Decimal = 0D
                                Decimal.TryParse(CType(dvInV(cr)(cc), String), incDec)
                                ' Each match overwrites the cell with baseDec plus the V value, so
                                ' when several V rows share a UniqueID only the last one counts;
                                ' e.g. base 2 with V values 3 then 4 leaves 6.
                                dvSum(i)(c) = baseDec + incDec
                            End If
                        Next
                    Next

                End If
            Next
        Next

        dtSum = dvSum.ToTable()

ExitSub:
        ' Commits on dvSum.Table, the table taken from CalcDataSet, on both the normal path and
        ' the early-exit path.
        dvSum.Table.AcceptChanges()
    End Sub
#End Region

End Class
