' Builds empty, typed DataTable schemas for strength-check results, and duplicates one data
' number's arm-position and size input rows inside an InputData. Every schema function creates a
' new table, adds fixed columns with defaults, and often adds per-step columns for steps 1 through
' 6. Some column names come from the first string attribute of enum members, so the enum
' definitions decide part of the column layout. The schema functions keep no shared state and can
' be called in any order. CopyInputLoadPointData changes only the InputData it is given, and
' handles its two input tables one after the other with the same filter.
Option Explicit On 
Option Strict On

Imports GalveTor.GsAttribute

Partial Public Class AppBiz

#Region "データ複写"
    ''' <summary>
    ''' 腕位置入力データを複写します。
    ''' </summary>
    ''' <param name="pInputData">複写元</param>
    ''' <param name="pCopyDataNo">複写データNo</param>
    ''' <remarks></remarks>
    Friend Shared Sub CopyInputLoadPointData(ByVal pInputData As InputData, ByVal pCopyDataNo As Integer)

        ' This is the caller's own object, not a copy. The imported rows are appended to the
        ' tables the caller already holds.
        Dim retInputData As InputData = pInputData '複写先
        Dim dt As DataTable = Nothing
        Dim dr As DataRow = Nothing
        Dim RowFilter As String = Nothing

        '腕位置入力データの複写
        dt = retInputData.InputLoadPointDataTable
        dr = Nothing

        ' The filter text is built once and reused for the second table. For pCopyDataNo = 3 it
        ' reads "DataNo = 3".
        RowFilter = String.Format("DataNo = {0}", pCopyDataNo)
        dt.DefaultView.RowFilter = RowFilter
        ' ToTable takes a separate snapshot of the matching rows. The loop below therefore never
        ' enumerates the table it imports into, and changing DataNo on a snapshot row leaves the
        ' source rows alone.
        Dim dtPoint As DataTable = dt.DefaultView.ToTable
        ' Clearing the filter right away puts the shared DefaultView back to showing every row for
        ' any later reader of dt.
        dt.DefaultView.RowFilter = String.Empty
        For Each dr In dtPoint.Rows
            ' The new number comes from the InputData object, not from this table. It is written
            ' into the snapshot row before ImportRow copies the row's values into dt.
            dr("DataNo") = retInputData.GetMaxDataNo
            dt.ImportRow(dr)
        Next

        '値半寸法入力データの複写
        dt = retInputData.InputNejiriSizeDataTable
        dr = Nothing

        ' Reuses the filter string from the first table, so both tables are selected by the same
        ' pCopyDataNo.
        dt.DefaultView.RowFilter = RowFilter
        Dim dtSize As DataTable = dt.DefaultView.ToTable
        dt.DefaultView.RowFilter = String.Empty
        For Each dr In dtSize.Rows
            ' As above, the number is set on the detached snapshot row, so the original size rows
            ' keep pCopyDataNo.
            dr("DataNo") = retInputData.GetMaxDataNo
            dt.ImportRow(dr)
        Next

    End Sub
#End Region

#Region "強度検討結果"

    ''' <summary>
    ''' 単位材長計上結果テーブルのスキーマを取得します。
    ''' </summary>
    ''' <returns>単位材長計上結果テーブル</returns>
    ''' <remarks></remarks>
    Friend Shared Function GetResultBuzaiLengthSchema() As DataTable

        ' Five fixed columns come first, then three columns per step for steps 1 to 6. That makes
        ' 5 + 18 = 23 columns.
        Dim dt As New DataTable("DT_ResultBuzaiLength")

        Dim pPoint As Integer = 0

        dt.Columns.Add("ArmPosType", GetType(Integer)).DefaultValue = 0 '腕位置区分
        dt.Columns.Add("ArmType", GetType(Integer)).DefaultValue = 0 '腕区分
        dt.Columns.Add("BuzaiGroupType", GetType(Integer)).DefaultValue = 0 '部材グループ区分
        dt.Columns.Add("BuzaiGroupTypeName", GetType(String)).DefaultValue = String.Empty '部材グループ区分名

        dt.Columns.Add("BuzaiCategory", GetType(Integer)).DefaultValue = 0 '部材分類


        'ステップ数分段数を追加
        For pPoint = 1 To 6
            ' For step 2 this pass adds Section_2, LSection_2 and PSection_2, in that order. The
            ' defaults (0D, and False for the Boolean) fill these columns in rows created with
            ' NewRow, so such rows do not start as DBNull here.
            dt.Columns.Add(String.Format("Section_{0}", pPoint), GetType(Decimal)).DefaultValue = 0D
            dt.Columns.Add(String.Format("LSection_{0}", pPoint), GetType(Decimal)).DefaultValue = 0D
            dt.Columns.Add(String.Format("PSection_{0}", pPoint), GetType(Boolean)).DefaultValue = False
        Next

        Return dt

    End Function

    ''' <summary>
    ''' 上弦材 荷重配分表を取得します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function GetResultTopKajuFuriwakeSchema() As DataTable

        ' Three point-identifying columns are followed by ten F/B-paired input columns and then
        ' ten force columns. The ten force names HFC through VBD are the same names used in the
        ' middle-member and vertical tables below.
        Dim dt As New DataTable("DT_ResultTopKajuFuriwake")

        dt.Columns.Add("PointNo", GetType(Integer)).DefaultValue = 0 '点番号
        dt.Columns.Add("PointName", GetType(String)).DefaultValue = String.Empty '点名
        dt.Columns.Add("PointType", GetType(Integer)).DefaultValue = 0 '行区分

        dt.Columns.Add("HcF", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("HcB", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("HaF", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("HaB", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("PpF", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("PpB", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("VcF", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("VcB", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("VaF", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("VaB", GetType(Decimal)).DefaultValue = 0D

        ' These ten force columns have the same names and types as in
        ' GetResultVKajuFuriwakeSchema. Code that reads them by name can be applied to either
        ' table.
        dt.Columns.Add("HFC", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("HFT", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("HBC", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("HBT", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("PF", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("PB", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("VFU", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("VFD", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("VBU", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("VBD", GetType(Decimal)).DefaultValue = 0D

        Return dt

    End Function

    ''' <summary>
    ''' 中間材 荷重配分表を取得します。
    ''' </summary>
    ''' <returns></returns>
    Friend Shared Function GetResultMiddlePointKajuFuriwakeSchema() As DataTable

        ' The P and V column groups have parallel layouts. Each has R1/R2 attachment point names
        ' and two division lengths, and each length is also stored in a Cm-suffixed column.
        Dim dt As New DataTable("DT_ResultMiddleKajuFuriwake")

        dt.Columns.Add("PointNo", GetType(Integer)).DefaultValue = 0 '点番号
        dt.Columns.Add("PointName", GetType(String)).DefaultValue = String.Empty '点名
        dt.Columns.Add("PointType", GetType(Integer)).DefaultValue = 0 '行区分

        dt.Columns.Add("JointPointName_R1_P", GetType(String)).DefaultValue = String.Empty 'R1側取付点名
        dt.Columns.Add("JointPointName_R2_P", GetType(String)).DefaultValue = String.Empty 'R2側取付点名
        dt.Columns.Add("DivLength_LS_P", GetType(Decimal)).DefaultValue = 0D '長短分割長さ
        dt.Columns.Add("DivLength_ML_P", GetType(Decimal)).DefaultValue = 0D '最左分割長さ

        dt.Columns.Add("DivLength_LS_P_Cm", GetType(Decimal)).DefaultValue = 0D '長短分割長さCm
        dt.Columns.Add("DivLength_ML_P_Cm", GetType(Decimal)).DefaultValue = 0D '最左分割長さCm

        dt.Columns.Add("JointPointName_R1_V", GetType(String)).DefaultValue = String.Empty 'R1側取付点名
        dt.Columns.Add("JointPointName_R2_V", GetType(String)).DefaultValue = String.Empty 'R2側取付点名
        dt.Columns.Add("DivLength_LS_V", GetType(Decimal)).DefaultValue = 0D '長短分割長さ
        dt.Columns.Add("DivLength_ML_V", GetType(Decimal)).DefaultValue = 0D '最左分割長さ
        dt.Columns.Add("DivLength_LS_V_Cm", GetType(Decimal)).DefaultValue = 0D '長短分割長さCm
        dt.Columns.Add("DivLength_ML_V_Cm", GetType(Decimal)).DefaultValue = 0D '最左分割長さCm

        ' Each of the four horizontal columns is a single column. PF, PB and the four vertical
        ' columns each also get _R1 and _R2 variants, matching the R1/R2 attachment names above.
        dt.Columns.Add("HFC", GetType(Decimal)).DefaultValue = 0D '水平力
        dt.Columns.Add("HFT", GetType(Decimal)).DefaultValue = 0D '水平力
        dt.Columns.Add("HBC", GetType(Decimal)).DefaultValue = 0D '水平力
        dt.Columns.Add("HBT", GetType(Decimal)).DefaultValue = 0D '水平力
        dt.Columns.Add("PF", GetType(Decimal)).DefaultValue = 0D '軸力(上弦材)
        dt.Columns.Add("PF_R1", GetType(Decimal)).DefaultValue = 0D '軸力(上弦材)
        dt.Columns.Add("PF_R2", GetType(Decimal)).DefaultValue = 0D '軸力(上弦材)

        dt.Columns.Add("PB", GetType(Decimal)).DefaultValue = 0D '軸力(上弦材)
        dt.Columns.Add("PB_R1", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("PB_R2", GetType(Decimal)).DefaultValue = 0D

        dt.Columns.Add("VFU", GetType(Decimal)).DefaultValue = 0D  '垂直力
        dt.Columns.Add("VFU_R1", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("VFU_R2", GetType(Decimal)).DefaultValue = 0D

        dt.Columns.Add("VFD", GetType(Decimal)).DefaultValue = 0D  '垂直力
        dt.Columns.Add("VFD_R1", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("VFD_R2", GetType(Decimal)).DefaultValue = 0D

        dt.Columns.Add("VBU", GetType(Decimal)).DefaultValue = 0D  '垂直力
        dt.Columns.Add("VBU_R1", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("VBU_R2", GetType(Decimal)).DefaultValue = 0D

        dt.Columns.Add("VBD", GetType(Decimal)).DefaultValue = 0D  '垂直力
        dt.Columns.Add("VBD_R1", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("VBD_R2", GetType(Decimal)).DefaultValue = 0D

        Return dt

    End Function

    '<summary>
    ' 荷重配分集計(HV)スキーマを取得します。
    ' </summary>
    ' <returns></returns>
    ' <remarks></remarks>
    Friend Shared Function GetResultKajuFuriwakeShukeiSchema() As DataTable

        ' Seven fixed columns come first, then the per-step load columns, and DisplayNoneFlg is
        ' added last.
        Dim dt As New DataTable("DT_ResultKajuFuriwakeShukei")

        dt.Columns.Add("SortNo", GetType(Integer)).DefaultValue = 0
        dt.Columns.Add("PointName", GetType(String)).DefaultValue = String.Empty
        dt.Columns.Add("PointType", GetType(Integer)).DefaultValue = 0
        dt.Columns.Add("KajuShubetsu", GetType(Integer)).DefaultValue = 0
        dt.Columns.Add("JointPointName", GetType(String)).DefaultValue = String.Empty
        dt.Columns.Add("Kaju", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("HanryokuK", GetType(Decimal)).DefaultValue = 0D

        Dim pPoint As Integer = 0
        For pPoint = 1 To 6

            Dim column As String = String.Empty
            ' Enum.GetValues returns members sorted by underlying value. Within a step, the column
            ' order therefore follows the enum's values, not the order of the Case list.
            For Each by As EnumKajuShubetsuType In [Enum].GetValues(GetType(EnumKajuShubetsuType))
                Select Case by
                    ' Only these ten members produce columns. Any other member of
                    ' EnumKajuShubetsuType falls through the Select and is skipped, so each step
                    ' adds ten columns.
                    Case EnumKajuShubetsuType.IsHFC, _
                         EnumKajuShubetsuType.IsHFT, _
                         EnumKajuShubetsuType.IsHBC, _
                         EnumKajuShubetsuType.IsHBT, _
                         EnumKajuShubetsuType.IsPF, _
                         EnumKajuShubetsuType.IsPB, _
                         EnumKajuShubetsuType.IsVFU, _
                         EnumKajuShubetsuType.IsVFD, _
                         EnumKajuShubetsuType.IsVBU, _
                         EnumKajuShubetsuType.IsVBD

                        ' The name is the member's first string attribute plus the step. An
                        ' attribute "X" at step 3 gives "X_3". Columns.Add throws
                        ' DuplicateNameException if two of the ten members share an attribute
                        ' value.
                        column = String.Format("{0}_{1}", EnumStringAttribute.GetValue(by, 0), pPoint)
                        dt.Columns.Add(column, GetType(Decimal)).DefaultValue = 0D

                End Select
            Next

        Next

        ' Because it is added after the loops, this flag is always the final column.
        dt.Columns.Add("DisplayNoneFlg", GetType(Boolean)).DefaultValue = False

        Return dt

    End Function

    '<summary>
    ' 垂直力計算結果スキーマを取得します。
    ' </summary>
    ' <returns></returns>
    ' <remarks></remarks>
    Friend Shared Function GetResultVKajuFuriwakeShukeiSchema() As DataTable

        ' The column layout, including the enum-driven per-step columns and the closing
        ' DisplayNoneFlg, is the same as GetResultKajuFuriwakeShukeiSchema. Only the table name
        ' differs.
        Dim dt As New DataTable("DT_ResultVKajuFuriwakeShukei")

        dt.Columns.Add("SortNo", GetType(Integer)).DefaultValue = 0
        dt.Columns.Add("PointName", GetType(String)).DefaultValue = String.Empty
        dt.Columns.Add("PointType", GetType(Integer)).DefaultValue = 0
        dt.Columns.Add("KajuShubetsu", GetType(Integer)).DefaultValue = 0
        dt.Columns.Add("JointPointName", GetType(String)).DefaultValue = String.Empty
        dt.Columns.Add("Kaju", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("HanryokuK", GetType(Decimal)).DefaultValue = 0D

        Dim pPoint As Integer = 0
        For pPoint = 1 To 6

            Dim column As String = String.Empty
            ' Uses the same value-ordered enum walk and the same ten-member filter as the previous
            ' schema, so both tables get identically named step columns.
            For Each by As EnumKajuShubetsuType In [Enum].GetValues(GetType(EnumKajuShubetsuType))
                Select Case by
                    Case EnumKajuShubetsuType.IsHFC, _
                         EnumKajuShubetsuType.IsHFT, _
                         EnumKajuShubetsuType.IsHBC, _
                         EnumKajuShubetsuType.IsHBT, _
                         EnumKajuShubetsuType.IsPF, _
                         EnumKajuShubetsuType.IsPB, _
                         EnumKajuShubetsuType.IsVFU, _
                         EnumKajuShubetsuType.IsVFD, _
                         EnumKajuShubetsuType.IsVBU, _
                         EnumKajuShubetsuType.IsVBD

                        column = String.Format("{0}_{1}", EnumStringAttribute.GetValue(by, 0), pPoint)
                        dt.Columns.Add(column, GetType(Decimal)).DefaultValue = 0D

                End Select
            Next

        Next

        dt.Columns.Add("DisplayNoneFlg", GetType(Boolean)).DefaultValue = False

        Return dt

    End Function

    '<summary>
    ' 垂直力計算結果スキーマを取得します。
    ' </summary>
    ' <returns></returns>
    ' <remarks></remarks>
    Friend Shared Function GetResultVKajuFuriwakeSchema() As DataTable

        ' Like the top-chord table, except there is one column each for Hc, Ha, Pp, Vc and Va
        ' instead of F/B pairs. The ten force columns that follow are the same.
        Dim dt As New DataTable("DT_ResultVKajuFuriwake")

        dt.Columns.Add("PointNo", GetType(Integer)).DefaultValue = 0 '点番号
        dt.Columns.Add("PointName", GetType(String)).DefaultValue = String.Empty '点名
        dt.Columns.Add("PointType", GetType(Integer)).DefaultValue = 0 '行区分

        dt.Columns.Add("Hc", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("Ha", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("Pp", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("Vc", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("Va", GetType(Decimal)).DefaultValue = 0D

        dt.Columns.Add("HFC", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("HFT", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("HBC", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("HBT", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("PF", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("PB", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("VFU", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("VFD", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("VBU", GetType(Decimal)).DefaultValue = 0D
        dt.Columns.Add("VBD", GetType(Decimal)).DefaultValue = 0D

        Return dt

    End Function

    ''' <summary>
    ''' 単位応力計算結果スキーマを取得します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function GetResultTaniOuryokuKSchema() As DataTable

        ' Unlike the other schemas here, this table is created without a table name.
        Dim dt As New DataTable

        dt.Columns.Add("UniqueID", GetType(Integer)).DefaultValue = 0  '統合キー
        dt.Columns.Add("ShubetsuKb", GetType(Integer)).DefaultValue = 0  '種別区分
        dt.Columns.Add("BuzaiGroupKb", GetType(Integer)).DefaultValue = 0  '部材グループ区分
        dt.Columns.Add("DivNo", GetType(Integer)).DefaultValue = 0  '分割No

        Dim pOuryokuK As EnumOuryokuKType
        Dim pPoint As Integer
        Dim columnName As String
        ' The enum is the outer loop and the step is the inner loop, so columns are grouped by
        ' stress type. For an attribute "X", X_1 through X_6 come before the next type's columns.
        ' The grouping is the reverse of the load-summary tables, where the step is the outer
        ' loop.
        For Each pOuryokuK In [Enum].GetValues(GetType(EnumOuryokuKType))
            ' IsNone is the only member skipped. Every other EnumOuryokuKType member adds six
            ' Decimal columns named from its first string attribute.
            If pOuryokuK <> EnumOuryokuKType.IsNone Then
                For pPoint = 1 To 6
                    columnName = String.Format("{0}_{1}", _
                                               EnumStringAttribute.GetValue(pOuryokuK, 0), _
                                               pPoint)
                    dt.Columns.Add(columnName, GetType(Decimal)).DefaultValue = 0.0D
                Next
            End If
        Next

        Return dt

    End Function

    ''' <summary>
    ''' 検定結果スキーマを取得します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function GetResultStrengeExaminationSchema() As DataTable

        ' All columns here have fixed names and no enum-driven or per-step columns. The table
        ' holds one set of member, bolt, stress and safety values for each row.
        Dim dt As New DataTable("DT_ResultStrengeExamination")

        dt.Columns.Add("UniqueID", GetType(Integer)).DefaultValue = 0  '統合キー
        dt.Columns.Add("ShubetsuKb", GetType(Integer)).DefaultValue = 0  '種別区分
        dt.Columns.Add("ShubetsuKbName", GetType(String)).DefaultValue = String.Empty  '種別区分名

        dt.Columns.Add("ParallelFlg", GetType(Boolean)).DefaultValue = False  '並列材選択
        dt.Columns.Add("BuzaiNo", GetType(String)).DefaultValue = String.Empty  '部材番号
        dt.Columns.Add("BuzaiSize", GetType(String)).DefaultValue = String.Empty  '部材サイズ
        dt.Columns.Add("BuzaiFrange", GetType(Decimal)).DefaultValue = 0.0D  '部材フランジ幅
        dt.Columns.Add("BuzaiAtsu", GetType(Decimal)).DefaultValue = 0.0D  '部材板厚

        dt.Columns.Add("BuzaiZaishitsu", GetType(String)).DefaultValue = String.Empty  '部材材質

        dt.Columns.Add("BuzaiLength_Real", GetType(Decimal)).DefaultValue = 0.0D  '部材有効長さ
        dt.Columns.Add("BuzaiLength_L", GetType(Decimal)).DefaultValue = 0.0D  '部材長さ_端部をのぞく
        ' Display_L is a String column next to the Decimal BuzaiLength_L. The table can hold a
        ' formatted text for the length separately from its numeric value.
        dt.Columns.Add("Display_L", GetType(String)).DefaultValue = String.Empty  '部材長さ_端部をのぞく

        dt.Columns.Add("BoltSize", GetType(String)).DefaultValue = String.Empty  '使用ボルト_径
        dt.Columns.Add("BoltZaishitsu", GetType(String)).DefaultValue = String.Empty  '使用ボルト_材質
        dt.Columns.Add("BoltHonsuu", GetType(Decimal)).DefaultValue = 0.0D  '使用ボルト_本数

        dt.Columns.Add("Ouryoku_C_U1", GetType(Decimal)).DefaultValue = 0.0D  '圧縮力
        dt.Columns.Add("Ouryoku_T_U2", GetType(Decimal)).DefaultValue = 0.0D  '引張力

        dt.Columns.Add("BuzaiLength_Lk", GetType(Decimal)).DefaultValue = 0.0D  'ℓk
        dt.Columns.Add("Buzai_Lk_r", GetType(Decimal)).DefaultValue = 0.0D  'r

        dt.Columns.Add("Buzai_Sigma_Ka", GetType(Decimal)).DefaultValue = 0.0D  'σka
        dt.Columns.Add("Buzai_Sigma_Ca", GetType(Decimal)).DefaultValue = 0.0D  'σca
        dt.Columns.Add("Buzai_Sigma_t", GetType(Decimal)).DefaultValue = 0.0D  'σt
        dt.Columns.Add("Buzai_Omega", GetType(Decimal)).DefaultValue = 0.0D  'ω

        dt.Columns.Add("BuzaiStrenge_C_U3", GetType(Decimal)).DefaultValue = 0.0D  '圧縮応力度
        dt.Columns.Add("BuzaiStrenge_T_U4", GetType(Decimal)).DefaultValue = 0.0D  '引張応力度

        dt.Columns.Add("BuzaiSafe_C_U3_U1", GetType(Decimal)).DefaultValue = 0.0D  '安全度_圧縮応力度(U3/U1)
        dt.Columns.Add("BuzaiSafe_T_U4_U2", GetType(Decimal)).DefaultValue = 0.0D  '安全度_引張応力度(U4/U2)

        dt.Columns.Add("BoltStrenge_U5", GetType(Decimal)).DefaultValue = 0.0D  '使用ボルト_せん断力(U5)
        dt.Columns.Add("BoltSafe_U5_U1_U2", GetType(Decimal)).DefaultValue = 0.0D  '使用ボルト_安全度(U5/U1+U2)

        dt.Columns.Add("StrengeError", GetType(String)).DefaultValue = String.Empty  '検定結果_備考欄
        dt.Columns.Add("SettingSafe", GetType(Decimal)).DefaultValue = 0.0D  '値決_部材安全度

        ' These three String columns sit beside the Decimal safety columns above. Formatted text
        ' can be stored without changing the numeric values.
        dt.Columns.Add("DisplayBuzaiSafe_C", GetType(String)).DefaultValue = String.Empty
        dt.Columns.Add("DisplayBuzaiSafe_T", GetType(String)).DefaultValue = String.Empty
        dt.Columns.Add("DisplayBoltSafe", GetType(String)).DefaultValue = String.Empty

        Return dt

    End Function

    ''' <summary>
    ''' 軸力集計結果スキーマを取得します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function GetResultJikuryokuShukeiSchema() As DataTable

        Dim dt As New DataTable("DT_ResultJikuryokuShukei")

        ' DivNo is typed String here but Integer in GetResultTaniOuryokuKSchema. Values moved
        ' between the two tables change type.
        dt.Columns.Add("DivNo", GetType(String)).DefaultValue = String.Empty  '分割すNo
        dt.Columns.Add("BuzaiGroupKb", GetType(Integer)).DefaultValue = 0  '部材グループ区分

        Dim pOuryokuK As EnumOuryokuKType
        Dim pPoint As Integer
        Dim columnName As String
        ' The first block is the same stress-type-major layout as the unit stress schema, six
        ' columns per EnumOuryokuKType member other than IsNone.
        For Each pOuryokuK In [Enum].GetValues(GetType(EnumOuryokuKType))
            If pOuryokuK <> EnumOuryokuKType.IsNone Then
                For pPoint = 1 To 6
                    columnName = String.Format("{0}_{1}", _
                                               EnumStringAttribute.GetValue(pOuryokuK, 0), _
                                               pPoint)
                    dt.Columns.Add(columnName, GetType(Decimal)).DefaultValue = 0D
                Next
            End If
        Next

        ' The second block is step-major. For each step, every qualifying load member adds its
        ' columns before the next step starts.
        For pPoint = 1 To 6

            For Each by As EnumKajuShubetsuType In [Enum].GetValues(GetType(EnumKajuShubetsuType))
                Select Case by
                    ' IsNone, IsP and IsSUM1 add no columns. Every other member adds at least a
                    ' K_-prefixed column and a plain column for each step.
                    Case EnumKajuShubetsuType.IsNone,
                         EnumKajuShubetsuType.IsP,
                         EnumKajuShubetsuType.IsSUM1

                    Case Else
                        Dim column As String = String.Empty

                        column = String.Format("K_{0}_{1}", EnumStringAttribute.GetValue(by, 0), pPoint)
                        dt.Columns.Add(column, GetType(Decimal)).DefaultValue = 0.0D

                        ' The plain name has the same form as the stress columns of the first
                        ' block. Columns.Add throws if an EnumKajuShubetsuType attribute matches
                        ' an EnumOuryokuKType attribute.
                        column = String.Format("{0}_{1}", EnumStringAttribute.GetValue(by, 0), pPoint)
                        dt.Columns.Add(column, GetType(Decimal)).DefaultValue = 0.0D

                        Select Case by
                            ' Only PF and PB get extra compression and tension columns under their
                            ' own prefix. The format places argument {2} before "_{1}", so prefix
                            ' "A", suffix "c" and step 4 give "Ac_4".
                            Case EnumKajuShubetsuType.IsPF, EnumKajuShubetsuType.IsPB

                                column = String.Format("{0}{2}_{1}", EnumStringAttribute.GetValue(by, 0), pPoint, EnumStringAttribute.GetValue(EnumCTType.IsCompression, 1))
                                dt.Columns.Add(column, GetType(Decimal)).DefaultValue = 0.0D

                                column = String.Format("{0}{2}_{1}", EnumStringAttribute.GetValue(by, 0), pPoint, EnumStringAttribute.GetValue(EnumCTType.IsTension, 1))
                                dt.Columns.Add(column, GetType(Decimal)).DefaultValue = 0.0D

                            ' VFD and VBD add their compression and tension columns under the
                            ' fixed prefixes "VF" and "VB", not their own attribute values. VFU
                            ' and VBU add none, so each vertical direction gets one pair per step.
                            Case EnumKajuShubetsuType.IsVFD

                                column = String.Format("{0}{2}_{1}", "VF", pPoint, EnumStringAttribute.GetValue(EnumCTType.IsCompression, 1))
                                dt.Columns.Add(column, GetType(Decimal)).DefaultValue = 0.0D

                                column = String.Format("{0}{2}_{1}", "VF", pPoint, EnumStringAttribute.GetValue(EnumCTType.IsTension, 1))
                                dt.Columns.Add(column, GetType(Decimal)).DefaultValue = 0.0D

                            Case EnumKajuShubetsuType.IsVBD

                                column = String.Format("{0}{2}_{1}", "VB", pPoint, EnumStringAttribute.GetValue(EnumCTType.IsCompression, 1))
                                dt.Columns.Add(column, GetType(Decimal)).DefaultValue = 0.0D

                                column = String.Format("{0}{2}_{1}", "VB", pPoint, EnumStringAttribute.GetValue(EnumCTType.IsTension, 1))
                                dt.Columns.Add(column, GetType(Decimal)).DefaultValue = 0.0D

                        End Select

                End Select
            Next
        Next

        ' The six SUM columns are appended after every step block, so they are always the last six
        ' columns.
        For pPoint = 1 To 6
            dt.Columns.Add(String.Format("SUM_{0}", pPoint), GetType(Decimal)).DefaultValue = 0.0D
        Next

        Return dt

    End Function

#End Region

End Class
