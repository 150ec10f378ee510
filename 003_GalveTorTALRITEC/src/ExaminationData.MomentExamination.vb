' Builds the moment examination result table for the current data number, with one row per
' joint-middle load point, and fills in moments, axial forces and member strength.
' CreateToMomentExaminationDataTable drives the work in a fixed order. It copies the load points
' and the division lengths and K values into DT_ResultMomentExamination. CalcMomentAndSigumaMoment
' then runs once per chord side and merges paired rows. SumResultJikuyoku rebuilds the V-summed
' axial table, which ConvertJikuryokuDataToMomentExaminationDataTable reads next.
' CalcBuzaiStrengeToMomentExaminationDataTable adds member strength, and CalcMomentOuryokudo runs
' last. Every step reads and writes tables shared through CalcDataSet and _InputData.
Option Strict Off

Imports Galvetor.TALRITEC.ModuleMain


Imports System.Math
Imports Controls
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Export.Pdf

Imports GalveTor.Share

Partial Public Class ExaminationData

#Region "メンバー変数"
#End Region

#Region "メソッド"

#Region "軸力加算処理(モーメント検討)"

    ''' <summary>
    ''' Writes the SUM_1 to SUM_6 columns in place on each row whose BuzaiGroupKb is IsShuZai. SUM_1
    ''' and SUM_3 come from the H/P/V columns ending in FC and BC. SUM_2 and SUM_4 come from those
    ''' ending in FT and BT, each combined by GetSummaryOuryokuColumnsValue.
    ''' ConvertJikuryokuDataToMomentExaminationDataTable reads the same SUM_n names.
    ''' </summary>
    Private Sub CreateOuryokuSummaryColumnsToJikuryokuDataTable(ByVal pDt As DataTable)

        Dim intFbType As AppBiz.EnumZaiGroupKbType = AppBiz.EnumZaiGroupKbType.IsNone
        Dim decF1 As Decimal
        Dim decF2 As Decimal
        Dim decF3 As Decimal
        Dim decF4 As Decimal
        Dim sumF As Decimal
        Dim sumB As Decimal

        For Each pRw As DataRow In pDt.Rows

            '軸力加算がリセットされる
            decF1 = 0
            decF2 = 0
            decF3 = 0
            decF4 = 0
            sumF = 0
            sumB = 0

            intFbType = CType(pRw("BuzaiGroupKb"), AppBiz.EnumZaiGroupKbType)
            ' Only IsShuZai rows are written, so rows of any other group keep whatever SUM values
            ' they already had.
            Select Case intFbType

                Case AppBiz.EnumZaiGroupKbType.IsShuZai

                    decF1 = GetSummaryOuryokuColumnsValue(pRw, {"HFC", "PFC", "VFC"})
                    pRw(String.Format("SUM_{0}", 1)) = decF1

                    decF3 = GetSummaryOuryokuColumnsValue(pRw, {"HBC", "PBC", "VBC"})
                    pRw(String.Format("SUM_{0}", 3)) = decF3

                    decF2 = GetSummaryOuryokuColumnsValue(pRw, {"HFT", "PFT", "VFT"})
                    pRw(String.Format("SUM_{0}", 2)) = decF2

                    decF4 = GetSummaryOuryokuColumnsValue(pRw, {"HBT", "PBT", "VBT"})
                    pRw(String.Format("SUM_{0}", 4)) = decF4

                    ' SUM_5 is the larger of the two compression-suffixed sums and SUM_6 the
                    ' larger of the two tension-suffixed ones. For example, decF1 = 12 and decF3 =
                    ' 9 give SUM_5 = 12.
                    sumF = Math.Max(decF1, decF3)
                    sumB = Math.Max(decF2, decF4)

                    pRw(String.Format("SUM_{0}", 5)) = sumF
                    pRw(String.Format("SUM_{0}", 6)) = sumB

            End Select
        Next
    End Sub


#Region "モーメント検討データテーブル作成"
    ''' <summary>
    ''' モーメント検討データテーブル
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CreateToMomentExaminationDataTable()

        ' Each step depends on the one before it, so the order must be kept. Rows are created,
        ' then moments are computed per side (which deletes merged rows), then axial force and
        ' strength are added, then CalcMomentOuryokudo runs.
        Dim dtJikuryoku As DataTable = Nothing
        Dim dtMuskiResMomentKajuFuriwake As DataTable
        Dim dtBuzaiVSum As DataTable
        Dim dtJikuryokuShukeiV As DataTable
        Dim dtNejiriSize As DataTable
        Dim dtMomentExamination As DataTable
        Dim dvJikuryokuShukei As DataView
        Dim findStr As String

        'フィルター作成
        findStr = String.Empty

        '荷重ポイントの軸力(Ｆ)データテーブル取得
        findStr = String.Format("DataNo = {0} AND PointType = {1}", _InputData.CurrentDataNo, CInt(AppBiz.EnumLoadPointType.IsJointMiddlePoint))
        ' ToTable gives a private copy sorted by X. Rows of the result table are therefore created
        ' in X order, and CalcMomentAndSigumaMoment relies on that order to find the two halves of
        ' an interval next to each other.
        dtJikuryoku = New DataView(_InputData.InputLoadPointDataTable, findStr, "X", DataViewRowState.CurrentRows).ToTable

        '結果_集計(モーメント中梁負担応力軸方向)データテーブル取得
        dtMuskiResMomentKajuFuriwake = CalcDataSet.Tables("DT_ResultMiddleKajuFuriwake")

        '部材(V集計)データテーブル取得
        findStr = String.Format("DataNo = {0}", _InputData.CurrentDataNo)
        dtBuzaiVSum = New DataView(_InputData.InputBuzaiDataTableVSum, findStr, Nothing, DataViewRowState.CurrentRows).ToTable

        '結果_軸力集計(Ｖ集計)データテーブル取得
        dtJikuryokuShukeiV = CalcDataSet.Tables("DT_ResultJikuryokuShukeiVSum")
        ' The DataView is live over the dataset table. It therefore sees the rows that
        ' SumResultJikuyoku imports after the Clear below, and the Clear stops a rerun from
        ' appending a second copy.
        dvJikuryokuShukei = New DataView(CalcDataSet.Tables("DT_ResultJikuryokuShukeiVSum"))

        '結果_軸力集計(Ｖ集計)のデータをクリア
        dtJikuryokuShukeiV.Clear()

        '更新する結果のデータを取得
        SumResultJikuyoku()

        'ねじり部材からデータ取得
        dtNejiriSize = _InputData.InputNejiriSizeDataTable

        'モーメント検討テーブルに結果をコピーする
        '補剛区間ごとに1行を追加する。

        dtMomentExamination = CalcDataSet.Tables("DT_ResultMomentExamination")
        ' Cleared so that a rerun starts from an empty result table instead of appending to the
        ' previous result.
        dtMomentExamination.Clear()

        For Each pRw As DataRow In dtJikuryoku.Rows

            Dim pNewRow As DataRow = Nothing
            Dim pBzRows() As DataRow = Nothing
            Dim uniqueKey As Integer = 0
            Dim mojiretsu As AppBiz.EnumZaiGroupKbType = AppBiz.EnumZaiGroupKbType.IsShuZai
            Dim decKaziku As Decimal = 0

            ' ImportRow copies the values of columns whose names match, and the imported row is
            ' always appended, so the last row is the one just added.
            dtMomentExamination.ImportRow(pRw)
            pNewRow = dtMomentExamination.Rows(dtMomentExamination.Rows.Count - 1)

            '行の既定値を設定する
            ShareMethods.DataRowDefaultValue(pNewRow)

            pNewRow("FBType") = pRw("PointFBType")
            pNewRow("FBTypeName") = pRw("PointFBTypeName")

            'UniqueIDを設定する
            '補剛区間名を取得する
            uniqueKey = CInt(Trim(Convert.ToString(pNewRow("PointName")).Replace("M", String.Empty).Replace("-1", String.Empty).Replace("-2", String.Empty)))

            ' Strips "M", "-1" and "-2" from the point name, so "M3-1" and "M3-2" both give 3. The
            ' two halves of one interval then share a UniqueID, and CInt throws if anything
            ' non-numeric is left. CInt(mojiretsu) is appended as text, not added as a number.
            pNewRow("UniqueID") = String.Format("{0}{1}", uniqueKey, CInt(mojiretsu))

            '結果_集計(モーメント中梁荷重振分)の補剛区間を探す
            findStr = String.Format("PointName = '{0}'", pNewRow("PointName"))
            ' When no matching distribution row exists, the new row keeps the defaults set above
            ' for its lengths and K values.
            pBzRows = dtMuskiResMomentKajuFuriwake.Select(findStr)
            If pBzRows.Length > 0 Then

                decKaziku = ConvertSn.ToDecimalEx(pBzRows(0)("DivLength_LS_P_Cm"))
                ' The length is scaled by 100 and rounded up to a whole number, so 1.234 gives
                ' 123.4 and then 124.
                pNewRow("DivLength_LS_P") = MathSn.Round(decKaziku * 100, 0, MathSn.EnumRoundType.IsRoundUp)

                decKaziku = ConvertSn.ToDecimalEx(pBzRows(0)("DivLength_LS_V_Cm"))
                pNewRow("DivLength_LS_V") = MathSn.Round(decKaziku * 100, 0, MathSn.EnumRoundType.IsRoundUp)

                decKaziku = ConvertSn.ToDecimalEx(pBzRows(0)("DivLength_ML_P_Cm"))
                pNewRow("DivLength_ML_P") = MathSn.Round(decKaziku * 100, 0, MathSn.EnumRoundType.IsRoundUp)

                decKaziku = ConvertSn.ToDecimalEx(pBzRows(0)("DivLength_ML_V_Cm"))
                pNewRow("DivLength_ML_V") = MathSn.Round(decKaziku * 100, 0, MathSn.EnumRoundType.IsRoundUp)

                'Ｋ値を結果から取得する
                '前弦と後弦それぞれ設定する
                Select Case CType(pNewRow("FBType"), AppBiz.EnumPointFBType)
                    ' Fore rows take the F-side columns and back rows the B-side ones. K_V is the
                    ' larger of the up and down values, and K_H the larger of the compression and
                    ' tension values.
                    Case AppBiz.EnumPointFBType.IsFore
                        pNewRow("K_P") = CType(pBzRows(0)("PF"), Decimal)
                        pNewRow("K_V") = Math.Max(CType(pBzRows(0)("VFU"), Decimal), CType(pBzRows(0)("VFD"), Decimal))
                        pNewRow("K_H") = Math.Max(CType(pBzRows(0)("HFC"), Decimal), CType(pBzRows(0)("HFT"), Decimal))
                    Case AppBiz.EnumPointFBType.IsBack
                        pNewRow("K_P") = CType(pBzRows(0)("PB"), Decimal)
                        pNewRow("K_V") = Math.Max(CType(pBzRows(0)("VBU"), Decimal), CType(pBzRows(0)("VBD"), Decimal))
                        pNewRow("K_H") = Math.Max(CType(pBzRows(0)("HBC"), Decimal), CType(pBzRows(0)("HBT"), Decimal))
                End Select

            End If

        Next
        ' Accepting here puts the rows in the Unchanged state. Delete in CalcMomentAndSigumaMoment
        ' then marks them Deleted, and the CurrentRows views stop showing them at once, until the
        ' AcceptChanges after the two calls removes them for good.
        dtMomentExamination.AcceptChanges()

        Dim SettingKyoyouSafeRitsu As String = "SettingKyoyouSafeRitsu"
        Dim dvSetting As DataView = Nothing
        Dim decSettingKyoyouSafeRitsu As Decimal = 1.0

        ' The allowable safety factor stays 1.0 unless a setting row with KeyCd1 'A' exists, in
        ' which case its Number1 is used.
        dvSetting = _InputData.GetClassSettingData(String.Format("SettingType = '{0}' AND KeyCd1 = 'A'", SettingKyoyouSafeRitsu))
        If dvSetting.Count > 0 Then
            decSettingKyoyouSafeRitsu = ConvertSn.ToDecimalEx(dvSetting(0)("Number1"))
        End If

        Dim dvDanmenKyodo As DataView = Nothing

        '各FBタイプ毎にモーメント、シグマモーメント算出　前弦'''''''''''''''''''''''''
        dvDanmenKyodo = New DataView(dtMomentExamination, String.Format("FBType = {0}", CInt(AppBiz.EnumPointFBType.IsFore)), Nothing, DataViewRowState.CurrentRows)
        ' Each side gets its own filtered view, and its running ΣM starts from zero. Rows whose
        ' FBType is neither fore nor back are not given moments here.
        CalcMomentAndSigumaMoment(dvDanmenKyodo, dtBuzaiVSum.DefaultView, dtNejiriSize.DefaultView)

        '後弦
        dvDanmenKyodo = New DataView(dtMomentExamination, String.Format("FBType = {0}", CInt(AppBiz.EnumPointFBType.IsBack)), Nothing, DataViewRowState.CurrentRows)
        CalcMomentAndSigumaMoment(dvDanmenKyodo, dtBuzaiVSum.DefaultView, dtNejiriSize.DefaultView)
        dtMomentExamination.AcceptChanges()

        ' Runs over every row left after the merge, including rows of other FB types.
        For Each pMeRw As DataRow In dtMomentExamination.Rows

            '軸力データを設定
            ConvertJikuryokuDataToMomentExaminationDataTable(pMeRw, dvJikuryokuShukei)

            '部材強度を計算して設定
            CalcBuzaiStrengeToMomentExaminationDataTable(pMeRw, dtBuzaiVSum.DefaultView)

            ' The same safety factor value is written to every row.
            pMeRw("SettingSafe") = decSettingKyoyouSafeRitsu
        Next

        dtMomentExamination.AcceptChanges()

        ' Runs after the axial force, strength and safety factor columns are filled, since these
        ' were all written in the loop above.
        CalcMomentOuryokudo(dtMomentExamination)

        dtMomentExamination.AcceptChanges()

    End Sub
#End Region

    ''' <summary>
    ''' For each row of DT_ResultJikuryokuShukei, appends a copy to DT_ResultJikuryokuShukeiVSum and
    ''' adds to each column from the third onward the value of the same column in the
    ''' DT_ResultJikuryokuShukeiV row with the same DivNo. For example, a base value of 40 and a V
    ''' value of 5 give 45.
    ''' </summary>
    Private Sub SumResultJikuyoku()

        Dim pDtJikuryoku As DataTable = CalcDataSet.Tables("DT_ResultJikuryokuShukei")
        Dim pDvJikuryoku As DataView = New DataView(pDtJikuryoku)
        Dim pDtJikuryokuV As DataTable = CalcDataSet.Tables("DT_ResultJikuryokuShukeiV")
        Dim pDvJikuryokuV As DataView = New DataView(pDtJikuryokuV)
        Dim pDvJikuryokuVSum As DataView
        Dim pDtJikuryokuVSum As DataTable = CalcDataSet.Tables("DT_ResultJikuryokuShukeiVSum")
        pDvJikuryokuVSum = New DataView(pDtJikuryokuVSum)

        Dim decJikuryoku As Decimal = 0
        Dim decJikuryokuV As Decimal = 0

        ' With no V rows nothing is imported, so the VSum table stays as the caller left it, which
        ' is empty after its Clear.
        If pDvJikuryokuV.Count > 0 Then

            For intSelRow As Integer = 0 To pDtJikuryoku.Rows.Count - 1

                ' VSum was cleared by the caller, so the row imported here sits at index intSelRow
                ' in the unsorted view used for writing below.
                pDtJikuryokuVSum.ImportRow(pDtJikuryoku.Rows(intSelRow))

                For intSelCol As Integer = 0 To pDtJikuryoku.Columns.Count - 1

                    '一列目と二列目は飛ばす
                    If intSelCol <= 1 Then
                        Continue For
                    End If

                    Dim clmName As String = pDtJikuryoku.Columns(intSelCol).ColumnName
                    Dim divNoJikuryoku As String = pDtJikuryoku.Rows(intSelRow)("DivNo")
                    decJikuryoku = 0
                    ' A value that does not parse leaves the result at 0, as TryParse sets it to 0
                    ' on failure.
                    Decimal.TryParse(pDvJikuryoku.Item(intSelRow).Item(intSelCol), decJikuryoku)

                    For intSelVJikury As Integer = 0 To pDtJikuryokuV.Rows.Count - 1

                        For intFindID As Integer = 0 To pDtJikuryokuV.Columns.Count - 1

                            ' The V column is found by its position in the VSum table, so the V
                            ' table must have its columns in the same order. When several V rows
                            ' share a DivNo, the last one overwrites the earlier sums, and with no
                            ' match the imported base value stays.
                            If CStr(pDtJikuryokuV.Rows(intSelVJikury)("DivNo")) = divNoJikuryoku AndAlso
                                pDtJikuryokuVSum.Columns(intFindID).ColumnName = clmName Then
                                decJikuryokuV = 0
                                Decimal.TryParse(pDvJikuryokuV.Item(intSelVJikury).Item(intFindID), decJikuryokuV)
                                ' Writing through the view changes the dataset's VSum table
                                ' itself.
                                pDvJikuryokuVSum.Item(intSelRow).Item(intSelCol) = decJikuryoku + decJikuryokuV
                            End If
                        Next
                    Next

                Next
            Next
            '結果に軸力集計(Ｖ集計)を設定
            pDtJikuryokuVSum = pDvJikuryokuVSum.ToTable()

        End If
        ' This accepts changes on the table the local variable now refers to.
        pDtJikuryokuVSum.AcceptChanges()

    End Sub

    ''' <summary>
    ''' 軸力データをモーメント検討データテーブルに設定する
    ''' </summary>
    ''' <param name="pRw">更新するモーメント検討データテーブルの行</param>
    ''' <param name="pDvJikuryoku">軸力集計データビュー</param>
    ''' <remarks></remarks>
    Private Sub ConvertJikuryokuDataToMomentExaminationDataTable(ByVal pRw As DataRow, ByVal pDvJikuryoku As DataView)

        Dim pFindStr As String = String.Empty
        ' Uses the same stripping as the UniqueID, so "M3-2" looks up DivNo = 3.
        Dim uniqueKey As String = Trim(Convert.ToString(pRw("PointName")).Replace("M", String.Empty).Replace("-1", String.Empty).Replace("-2", String.Empty))
        Dim luFbType As AppBiz.EnumPointFBType = CType(pRw("FBType"), AppBiz.EnumPointFBType)

        '点名
        pFindStr = String.Format("DivNo = {0}", uniqueKey)

        '軸力データの絞り込み
        pDvJikuryoku.RowFilter = pFindStr

        ' With no axial row for the interval, Jikuryoku_Nc and Jikuryoku_Nt keep their current
        ' values.
        If pDvJikuryoku.Count > 0 Then

            Dim pDvRw As DataRowView = pDvJikuryoku(0)
            Dim decNc As Decimal = 0
            Dim decNt As Decimal = 0

            Select Case luFbType

                Case AppBiz.EnumPointFBType.IsFore

                    ' Fore rows read SUM_1 and SUM_2, and back rows read SUM_3 and SUM_4, as the
                    ' compression and tension forces.
                    decNc = ConvertSn.ToDecimalEx(pDvRw.Item(String.Format("SUM_{0}", 1)))
                    decNt = ConvertSn.ToDecimalEx(pDvRw.Item(String.Format("SUM_{0}", 2)))

                Case AppBiz.EnumPointFBType.IsBack

                    decNc = ConvertSn.ToDecimalEx(pDvRw.Item(String.Format("SUM_{0}", 3)))
                    decNt = ConvertSn.ToDecimalEx(pDvRw.Item(String.Format("SUM_{0}", 4)))

            End Select

            pRw("Jikuryoku_Nc") = decNc
            pRw("Jikuryoku_Nt") = decNt

        End If

        ' The same view is shared by every row in the caller's loop, so the filter must be cleared
        ' before the next row filters again.
        pDvJikuryoku.RowFilter = Nothing

    End Sub

    ''' <summary>
    ''' Takes the first main-member row of the V-summed member data and copies every same-named
    ''' column onto the examination row, then runs the strength calculations in the order buckling
    ''' length, allowable stresses, then member stress ratio.
    ''' </summary>
    Private Sub CalcBuzaiStrengeToMomentExaminationDataTable(ByVal pRw As DataRow, ByVal pDvBuzaiData As DataView)

        Dim luShubetu As AppBiz.EnumBuzaiCategoryKbType = AppBiz.EnumBuzaiCategoryKbType.IsShuZai
        Dim pFindStr As String = String.Format("ShubetsuKb = {0}", CInt(luShubetu))
        Dim pDrBzDtV As DataRowView = Nothing
        pDvBuzaiData.RowFilter = pFindStr

        '部材データをモーメント検討データテーブル設定を行う
        '部材と鋼材の集計結果データが存在するかを確認する
        If pDvBuzaiData.Count > 0 Then

            pDrBzDtV = pDvBuzaiData(0)

            ' UniqueID is skipped because overwriting it would replace the row's interval key.
            For Each pClm As DataColumn In pDrBzDtV.DataView.Table.Columns

                If pClm.ColumnName = "UniqueID" Then
                    Continue For
                End If

                If pRw.Table.Columns.Contains(pClm.ColumnName) Then
                    pRw(pClm.ColumnName) = pDrBzDtV.Item(pClm.ColumnName)
                End If
            Next

            ' Each calculation receives the row already filled by the column copy and by the calls
            ' before it, so the order of these four calls must be kept.
            Me.SetCalcZakutsu_Lk_r(pRw, pDrBzDtV, luShubetu, AppBiz.EnumExaminationType.IsMomentStrenge)
            Me.SetCalcSigma_Ka(pRw, luShubetu, AppBiz.EnumExaminationType.IsMomentStrenge)
            Me.SetCalcSigma_Ca(pRw, AppBiz.EnumExaminationType.IsMomentStrenge)
            Me.SetCalcBuzaiOuryokudo(pRw,
                                     pDrBzDtV,
                                     luShubetu,
                                     AppBiz.EnumExaminationType.IsMomentStrenge)
        End If
    End Sub

    ''' <summary>
    ''' Walks one chord side in row order and computes Mp, Mv, Mh and the running ΣM. When two
    ''' adjacent rows share a UniqueID, both halves are computed together and only the row with the
    ''' larger ΣM is kept.
    ''' </summary>
    Private Sub CalcMomentAndSigumaMoment(ByVal pDv As DataView, ByVal pDvBuzaiData As DataView, pDvNejiriSize As DataView)

        Dim sigumaM As Decimal = 0
        Dim rowsNum As Integer = pDv.Count
        ' The upper bound is fixed when the loop starts, but each deletion shrinks the CurrentRows
        ' view. The row that survives moves to the current index, so the next pass lands on the
        ' row after the pair, and this guard stops the loop once the index runs past the end.
        For intSelRow As Integer = 0 To pDv.Count - 1

            '行数を超えている場合は終了
            If pDv.Count - 1 < intSelRow Then
                Exit Sub
            End If

            Dim pRow_S As DataRowView = pDv.Item(intSelRow)
            Dim uniqueID_S As Integer = pRow_S("UniqueID")

            '前の値の算出に使用
            Dim H_F_S As Decimal = pRow_S("K_H")
            Dim P_F_S As Decimal = pRow_S("K_P")
            Dim V_F_S As Decimal = pRow_S("K_V")
            Dim DividingLength_LS_F_S As Decimal = 0
            Dim DividingLength_ML_F_S As Decimal = 0
            Dim DividingLength_Ac_F_S As Decimal = 0
            Dim DividingLength_Ap_F_S As Decimal = 0
            Dim pJhm As Decimal = 0
            Dim mp As Decimal = 0
            Dim mv As Decimal = 0

            '名前確認
            Dim divNo_S As String = pRow_S("PointName")
            Dim fbtype_S As AppBiz.EnumPointFBType = DirectCast(pRow_S("FBType"), AppBiz.EnumPointFBType)

            Dim N_Gamma As Decimal = 0
            Dim nejiHalf As Decimal = 0
            Dim B_Atumi As Decimal = 0
            Dim B_P_S As Decimal = 0
            Dim Gamma_S As Decimal = 0
            Dim B_Gamma_P As Decimal = 0
            Dim B_Gamma_V As Decimal = 0
            Dim neji_S As Boolean = False
            Dim Gamma As Decimal = 0

            ' Looks up the torsion settings by point name and FB type, and the last match wins.
            ' With no match the flag stays False and both sizes stay 0.
            For Each pRow As DataRowView In pDvNejiriSize

                If CStr(pRow("PointName")) = divNo_S AndAlso DirectCast(pRow("PointFBType"), AppBiz.EnumPointFBType) = fbtype_S Then
                    neji_S = pRow("NejiriSelectedFlg")
                    B_P_S = pRow("gSize")
                    Gamma_S = pRow("sSize")
                End If
            Next

            '部材種別をキーにして取得
            Dim dvBzDt() As DataRow = pDvBuzaiData.Table.Select("ShubetsuKb=" & AppBiz.EnumBuzaiCategoryKbType.IsShuZai)
            ' Thickness and flange come from the first main-member row and are divided by 10, so
            ' BuzaiAtsu 20 gives B_Atumi 2 and nejiHalf 1. With no such row both stay 0.
            If dvBzDt.Count > 0 Then
                B_Atumi = CDec(dvBzDt(0)("BuzaiAtsu")) / 10
                nejiHalf = B_Atumi / 2
                N_Gamma = CDec(dvBzDt(0)("BuzaiFrange")) / 10
            End If
            If neji_S = True Then
                pRow_S("Buzai_B") = nejiHalf
                pRow_S("Buzai_G") = B_P_S
                pRow_S("Buzai_S") = Gamma_S
            End If

            '後
            '後の値の算出に使用
            Dim pRow_B As DataRowView = Nothing
            Dim uniqueID_B As Integer = 0

            Dim H_F_B As Decimal = 0
            Dim P_F_B As Decimal = 0
            Dim V_F_B As Decimal = 0
            Dim DividingLength_LS_B As Decimal = 0
            Dim DividingLength_ML_B As Decimal = 0
            Dim DividingLength_Ac_B As Decimal = 0
            Dim DividingLength_Ap_B As Decimal = 0
            Dim pJhm2 As Decimal = 0
            Dim mp2 As Decimal = 0
            Dim mv2 As Decimal = 0
            Dim B_P_B As Decimal = 0
            Dim Gamma_B As Decimal = 0

            Dim neji_B As Boolean = False
            Dim divNo_B As String = String.Empty
            Dim fbtype_B As AppBiz.EnumPointFBType = AppBiz.EnumPointFBType.IsNone

            ' The next row exists only when this is not the last row of the view.
            If intSelRow + 1 <= pDv.Count - 1 Then

                pRow_B = pDv.Item(intSelRow + 1)
                uniqueID_B = pRow_B("UniqueID")

                H_F_B = pRow_B("K_H")
                P_F_B = pRow_B("K_P")
                V_F_B = pRow_B("K_V")

                '名前確認
                divNo_B = pRow_B("PointName")
                ' The FB type of the current row is used, which is the same value because the view
                ' holds a single side.
                fbtype_B = DirectCast(pRow_S("FBType"), AppBiz.EnumPointFBType)

                For Each pRow As DataRowView In pDvNejiriSize
                    If CStr(pRow("PointName")) = divNo_B AndAlso DirectCast(pRow("PointFBType"), AppBiz.EnumPointFBType) = fbtype_B Then
                        neji_B = pRow("NejiriSelectedFlg")
                        B_P_B = pRow("gSize")
                        Gamma_B = pRow("sSize")
                    End If
                Next

                If neji_B = True Then
                    pRow_B("Buzai_B") = nejiHalf
                    pRow_B("Buzai_G") = B_P_B
                    pRow_B("Buzai_S") = Gamma_B
                End If

            End If

            ' Equal UniqueIDs mark the two halves of one interval. When there is no next row,
            ' uniqueID_B stays 0 and the single-row branch is taken.
            If uniqueID_S = uniqueID_B Then

                'Ｍｐの計算

                DividingLength_LS_F_S = pRow_S("DivLength_LS_P")
                DividingLength_ML_F_S = pRow_S("DivLength_ML_P")

                DividingLength_LS_B = pRow_B("DivLength_LS_P")
                DividingLength_ML_B = pRow_B("DivLength_ML_P")

                ' A zero span ends the whole side, so the rows after it keep no moment values.
                If DividingLength_LS_F_S = 0 Then
                    Exit Sub
                End If

                DividingLength_Ac_F_S = DividingLength_LS_F_S - DividingLength_ML_F_S
                DividingLength_Ap_F_S = DividingLength_ML_F_S

                DividingLength_Ac_B = DividingLength_LS_B - DividingLength_ML_B
                DividingLength_Ap_B = DividingLength_ML_B
                ' Both terms are divided by the current row's span. For P_S = 10, P_B = 6 and both
                ' spans 400, with ML_S = 100 and ML_B = 300, mp = 7500 + 1500 = 9000 and mp2 =
                ' 2500 + 4500 = 7000.
                mp =
                    (P_F_S * DividingLength_Ac_F_S * DividingLength_Ap_F_S) / DividingLength_LS_F_S +
                 (P_F_B * DividingLength_Ac_B * DividingLength_Ap_F_S) / DividingLength_LS_F_S
                mp2 =
                    (P_F_S * DividingLength_Ap_F_S * DividingLength_Ac_B) / DividingLength_LS_F_S +
                 (P_F_B * DividingLength_Ap_B * DividingLength_Ac_B) / DividingLength_LS_F_S

                pRow_S("M_Mp") = MathSn.Round(mp, 3, MathSn.EnumRoundType.IsRoundUp)
                pRow_B("M_Mp") = MathSn.Round(mp2, 3, MathSn.EnumRoundType.IsRoundUp)



                'Ｍvの計算

                DividingLength_LS_F_S = pRow_S("DivLength_LS_V")
                DividingLength_ML_F_S = pRow_S("DivLength_ML_V")

                DividingLength_LS_B = pRow_B("DivLength_LS_V")
                DividingLength_ML_B = pRow_B("DivLength_ML_V")

                DividingLength_Ac_F_S = DividingLength_LS_F_S - DividingLength_ML_F_S
                DividingLength_Ap_F_S = DividingLength_ML_F_S

                DividingLength_Ac_B = DividingLength_LS_B - DividingLength_ML_B
                DividingLength_Ap_B = DividingLength_ML_B

                mv =
                 (V_F_S * DividingLength_Ac_F_S * DividingLength_Ap_F_S) / DividingLength_LS_F_S +
                 (V_F_B * DividingLength_Ac_B * DividingLength_Ap_F_S) / DividingLength_LS_F_S
                mv2 =
                 (V_F_S * DividingLength_Ap_F_S * DividingLength_Ac_B) / DividingLength_LS_F_S +
                 (V_F_B * DividingLength_Ap_B * DividingLength_Ac_B) / DividingLength_LS_F_S

                pRow_S("M_Mv") = MathSn.Round(mv, 3, MathSn.EnumRoundType.IsRoundUp)
                pRow_B("M_Mv") = MathSn.Round(mv2, 3, MathSn.EnumRoundType.IsRoundUp)

                'ねじり判定に使う
                pRow_S("NejiriFlg") = neji_S
                pRow_B("NejiriFlg") = neji_B

                'ねじり部材によるモーメント
                pJhm = H_F_S * Gamma_S + H_F_B * Gamma_B
                ' Both halves get the same Mh, H_S × sSize_S + H_B × sSize_B.
                pJhm2 = H_F_S * Gamma_S + H_F_B * Gamma_B

                pRow_S("M_Mh") = MathSn.Round(pJhm, 3, MathSn.EnumRoundType.IsRoundUp)
                pRow_B("M_Mh") = MathSn.Round(pJhm2, 3, MathSn.EnumRoundType.IsRoundUp)

                'ねじり応力度計算に使用 
                B_Gamma_P = P_F_S * B_P_S + P_F_B * B_P_B
                B_Gamma_V = V_F_S * nejiHalf + V_F_B * nejiHalf
                '判定に使用
                Gamma = (3 * (B_Gamma_V + B_Gamma_P)) / ((B_Atumi ^ 2) * (2 * N_Gamma - B_Atumi))


                If neji_S = True Then
                    'ねじり応力度計算に使用 
                    pRow_S("NejiriSendan_Mqp") = MathSn.Round(B_Gamma_P, 3, MathSn.EnumRoundType.IsRoundUp)
                    pRow_S("NejiriSendan_Mqv") = MathSn.Round(B_Gamma_V, 3, MathSn.EnumRoundType.IsRoundUp)
                    pRow_S("Tau_Alpha") = Gamma

                End If

                If neji_B = True Then
                    'ねじり応力度計算に使用 
                    pRow_B("NejiriSendan_Mqp") = MathSn.Round(B_Gamma_P, 3, MathSn.EnumRoundType.IsRoundUp)
                    pRow_B("NejiriSendan_Mqv") = MathSn.Round(B_Gamma_V, 3, MathSn.EnumRoundType.IsRoundUp)
                    pRow_B("Tau_Alpha") = Gamma
                End If

                'モーメントの計算
                sigumaM = sigumaM + (CType(pRow_S("M_Mp"), Decimal) + CType(pRow_S("M_Mv"), Decimal) + CType(pRow_S("M_Mh"), Decimal))
                pRow_S("M_SigmaM") = sigumaM


                'モーメントの計算
                sigumaM = sigumaM + (CType(pRow_B("M_Mp"), Decimal) + CType(pRow_B("M_Mv"), Decimal) + CType(pRow_B("M_Mh"), Decimal))
                pRow_B("M_SigmaM") = sigumaM

                'シグマＭの大きい方を残す
                If CType(pRow_S("M_SigmaM"), Decimal) >= CType(pRow_B("M_SigmaM"), Decimal) Then
                    pRow_B.Delete()
                Else
                    pRow_S.Delete()
                End If

                rowsNum = rowsNum - 1

            Else


                ' An unpaired row uses only its own load. For P = 10, LS = 400 and ML = 100, Ac =
                ' 300 and Ap = 100, so Mp = 10 × 300 × 100 / 400 = 7500.
                DividingLength_LS_F_S = pRow_S("DivLength_LS_P")
                DividingLength_ML_F_S = pRow_S("DivLength_ML_P")

                If DividingLength_LS_F_S = 0 Then
                    Exit Sub
                End If

                DividingLength_Ac_F_S = DividingLength_LS_F_S - DividingLength_ML_F_S
                DividingLength_Ap_F_S = DividingLength_ML_F_S


                mp = (P_F_S * DividingLength_Ac_F_S * DividingLength_Ap_F_S) / DividingLength_LS_F_S

                pRow_S("M_Mp") = MathSn.Round(mp, 3, MathSn.EnumRoundType.IsRoundUp)

                DividingLength_LS_F_S = pRow_S("DivLength_LS_V")
                DividingLength_ML_F_S = pRow_S("DivLength_ML_V")

                DividingLength_Ac_F_S = DividingLength_LS_F_S - DividingLength_ML_F_S
                DividingLength_Ap_F_S = DividingLength_ML_F_S

                mv = (V_F_S * DividingLength_Ac_F_S * DividingLength_Ap_F_S) / DividingLength_LS_F_S

                pRow_S("M_Mv") = MathSn.Round(mv, 3, MathSn.EnumRoundType.IsRoundUp)

                pRow_S("NejiriFlg") = neji_S

                pJhm = H_F_S * Gamma_S
                pRow_S("M_Mh") = MathSn.Round(pJhm, 3, MathSn.EnumRoundType.IsRoundUp)

                B_Gamma_V = V_F_S * nejiHalf

                B_Gamma_P = P_F_S * B_P_S

                '判定に使用
                Gamma = (3 * (B_Gamma_V + B_Gamma_P)) / ((B_Atumi ^ 2) * (2 * N_Gamma - B_Atumi))


                If neji_S = True Then
                    pRow_S("NejiriSendan_Mqv") = MathSn.Round(B_Gamma_V, 3, MathSn.EnumRoundType.IsRoundUp)
                    pRow_S("NejiriSendan_Mqp") = MathSn.Round(B_Gamma_P, 3, MathSn.EnumRoundType.IsRoundUp)
                    pRow_S("Tau_Alpha") = Gamma

                End If


                'モーメントの計算
                sigumaM = sigumaM + (CType(pRow_S("M_Mp"), Decimal) + CType(pRow_S("M_Mv"), Decimal) + CType(pRow_S("M_Mh"), Decimal))
                pRow_S("M_SigmaM") = sigumaM


            End If


        Next


    End Sub

#End Region

#End Region

End Class
