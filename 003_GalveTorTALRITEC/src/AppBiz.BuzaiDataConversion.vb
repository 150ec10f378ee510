' Turns a sorted list of calculated member lengths into member data rows, and into a section table
' with one row per member group. Each list key is a two-digit code: its first digit is a division
' number and its second a member group. ConvertBuzaiLengthToBuzaiDataTable builds new rows with
' CreateInputBuzaiDataInitialize and copies kept columns from matching old rows through
' TraceBuzaiAndZaishitsuData. It then reduces the IsShuZai and IsTuriZai rows with
' MainZaiMaxDataSetProcess or MainZaiMaxDataSetProcessV, and only after that swaps the new rows in
' for the caller's rows of the same DataNo. ConvertBuzaiLengthToResultBuzaiLengthTable spreads the
' same list across Section_n columns and passes the table on to AppCalcSet when that set exists.
' GetPictrueControlFitDpi is a separate helper for sizing a report picture.
Option Strict On

Imports GalveTor.DataAccess
Imports GalveTor.Share
Imports GalveTor.Sql
Imports GalveTor.Collections
Imports GalveTor.GsAttribute
Imports GalveTor.Gui.Editors
Imports GalveTor.Gui.MultiRows
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel

Partial Public Class AppBiz

#Region "プリベートメソッド"

#Region "計算金具追加用"

#Region "取付金物部材"
    ''' <summary>
    ''' 取付金物部材データセットに変換する
    ''' </summary>
    ''' <param name="pDrBase"></param>
    ''' <param name="pDvBuzaiData"></param>
    ''' <param name="pListLength"></param>
    ''' <param name="pDvDivLen"></param>
    ''' <remarks>
    ''' </remarks>

    Private Shared Sub ConvertBuzaiLengthToBuzaiDataTable(ByVal pDrBase As DataRow, ByVal pDvBuzaiData As DataView, ByVal pListLength As SortedList(Of Integer, Decimal), ByVal pDvDivLen As DataView)

        ' ToTable builds a separate table, so the RowFilter changes made on this view in the loop
        ' never alter the caller's pDvDivLen.
        Dim sDvDivLen As DataView = pDvDivLen.ToTable.DefaultView
        ' An empty table with the caller's schema collects the new rows. Nothing touches the
        ' caller's table until the replace step at the end, so a failure inside the loop leaves
        ' the caller's rows as they were.
        Dim sDtInputBase As DataTable = pDvBuzaiData.Table.Clone
        ' A snapshot of the rows the caller's view shows. Source rows are looked up here, so the
        ' old values can still be read while the new set is built and after the old rows are
        ' removed.
        Dim sDvBaseZaiData As DataView = pDvBuzaiData.ToTable.DefaultView
        Dim sDvDivLenZaiData As DataView = pDvDivLen.ToTable.DefaultView

        ' The base row supplies the arm position, the arm type, the DataNo shared by every new
        ' row, and the V-removal setting. A V-removal value of 0 selects the plain reduction after
        ' the loop.
        Dim sArmPosType As EnumArmPositionType = _
            CType(pDrBase("ArmPositionType"), EnumArmPositionType)
        Dim sArmType As Integer = _
            CInt(pDrBase("ArmType"))
        Dim sDataNo As Integer = _
            CInt(pDrBase("DataNo"))
        Dim sVGaishiType As Integer = _
            CInt(DirectCast(pDrBase("VGaishiType"), EnumVGaishiType))

        ' Running numbers for BuzaiNo, one per category, each starting at 1 and advanced once per
        ' row of its category in key order.
        Dim sFilterText As String = String.Empty
        Dim sNo1 As Integer = 1
        Dim sNo2 As Integer = 1
        Dim sNo3 As Integer = 1
        Dim sNo4 As Integer = 1
        Dim sNo5 As Integer = 1
        Dim sBaseZaiNo As Integer = Nothing
        Dim sDivLength As Decimal = Nothing
        Dim sZaiKbType As EnumZaiGroupKbType = EnumZaiGroupKbType.IsNone
        Dim sSourceRw() As DataRow = Nothing

        ' Without a list nothing is built, and the caller's rows for this DataNo stay unchanged.
        If pListLength Is Nothing Then
            Return
        End If

        For Each kvPair As KeyValuePair(Of Integer, Decimal) In pListLength

            Dim sDivNo As Integer
            Dim sZaiNo As Integer
            ' The key is padded to two characters and split into division and group. Key 23 gives
            ' division 2 and group 3; key 5 becomes "05", giving division 0 and group 5. Only the
            ' first two characters are read.
            Dim sKey As String = kvPair.Key.ToString.PadLeft(2, "0"c)

            sDivNo = CInt(sKey.Substring(0, 1))
            sZaiNo = CInt(sKey.Substring(1, 1))

            Dim sBuzaiDataRow As DataRow = Nothing

            '取付金物部材 Type 登録
            sZaiKbType = CType(sZaiNo, EnumZaiGroupKbType)

            ' Each group maps to a ShubetsuKb code (1, 2, 36, 47 or 58) and a category name, and
            ' the list key becomes the row's UniqueID. BuzaiLength_Real keeps the raw value, while
            ' BuzaiLength_L and Display_L take the ConvertLengthMToCM result.
            Select Case sZaiKbType
                Case EnumZaiGroupKbType.IsShuZai          '束材
                    sBuzaiDataRow = CreateInputBuzaiDataInitialize(sDtInputBase, sDataNo, sArmType, kvPair.Key)
                    sBuzaiDataRow("BuzaiNo") = String.Empty
                    sBuzaiDataRow("ShubetsuKb") = 1
                    sBuzaiDataRow("ShubetsuKbName") = EnumStringAttribute.GetValue(EnumBuzaiCategoryKbType.IsShuZai, 0)
                    sBuzaiDataRow("DivGroup") = sDivNo
                    sBuzaiDataRow("DisplayFlg") = True

                    sBuzaiDataRow("BuzaiLength_Real") = kvPair.Value
                    sBuzaiDataRow("BuzaiLength_L") = ConvertLengthMToCM(kvPair.Value)
                    sBuzaiDataRow("Display_L") = sBuzaiDataRow("BuzaiLength_L")

                    ' ParallelFlg is written only for divisions above 1 that have a DivNo row in
                    ' the division table, as the negation of that row's SokumenZaiFlg. In every
                    ' other case the value set at initialisation stays.
                    If sDivNo > 1 Then
                        sFilterText = String.Format("DivNo = {0}", sDivNo)
                        sDvDivLen.RowFilter = sFilterText

                        If sDvDivLen.Count > 0 Then
                            sBuzaiDataRow("ParallelFlg") = Not CBool(sDvDivLen(0)("SokumenZaiFlg"))
                        End If

                    End If

                    sNo1 += 1

                    ' These rows are matched by ShubetsuKb rather than UniqueID, so the first old
                    ' row of the same code, from any DataNo in the snapshot, supplies the copied
                    ' columns.
                    sFilterText = String.Format("ShubetsuKb = {0}", sBuzaiDataRow("ShubetsuKb"))
                    sSourceRw = sDvBaseZaiData.Table.Select(sFilterText)

                ' Same handling as the group above, with ShubetsuKb 2.
                Case EnumZaiGroupKbType.IsTuriZai
                    sBuzaiDataRow = CreateInputBuzaiDataInitialize(sDtInputBase, sDataNo, sArmType, kvPair.Key)
                    sBuzaiDataRow("BuzaiNo") = String.Empty
                    sBuzaiDataRow("ShubetsuKb") = 2
                    sBuzaiDataRow("ShubetsuKbName") = EnumStringAttribute.GetValue(EnumBuzaiCategoryKbType.IsTuriZai, 0)
                    sBuzaiDataRow("DivGroup") = sDivNo
                    sBuzaiDataRow("DisplayFlg") = True

                    sBuzaiDataRow("BuzaiLength_Real") = kvPair.Value
                    sBuzaiDataRow("BuzaiLength_L") = ConvertLengthMToCM(kvPair.Value)
                    sBuzaiDataRow("Display_L") = sBuzaiDataRow("BuzaiLength_L")

                    If sDivNo > 1 Then
                        sFilterText = String.Format("DivNo = {0}", sDivNo)
                        sDvDivLen.RowFilter = sFilterText

                        If sDvDivLen.Count > 0 Then
                            sBuzaiDataRow("ParallelFlg") = Not CBool(sDvDivLen(0)("SokumenZaiFlg"))
                        End If

                    End If

                    sNo2 += 1
                    sFilterText = String.Format("ShubetsuKb = {0}", sBuzaiDataRow("ShubetsuKb"))
                    sSourceRw = sDvBaseZaiData.Table.Select(sFilterText)

                Case EnumZaiGroupKbType.IsHeimenSuiheiZai, _
                     EnumZaiGroupKbType.IsHeimenShaZai

                    sBuzaiDataRow = CreateInputBuzaiDataInitialize(sDtInputBase, sDataNo, sArmType, kvPair.Key)
                    ' Rows of both groups that share code 36 are numbered 1, 2, 3 and onward in
                    ' key order.
                    sBuzaiDataRow("BuzaiNo") = sNo3
                    sBuzaiDataRow("ShubetsuKb") = 36
                    sBuzaiDataRow("ShubetsuKbName") = EnumStringAttribute.GetValue(EnumBuzaiCategoryKbType.IsHeimenZai, 0)
                    sBuzaiDataRow("DivGroup") = sDivNo
                    sBuzaiDataRow("DisplayFlg") = True

                    sBuzaiDataRow("BuzaiLength_Real") = kvPair.Value
                    sBuzaiDataRow("BuzaiLength_L") = ConvertLengthMToCM(kvPair.Value)
                    sBuzaiDataRow("Display_L") = sBuzaiDataRow("BuzaiLength_L")

                    Select Case sZaiKbType
                        Case EnumZaiGroupKbType.IsHeimenShaZai  '枠材
                        Case EnumZaiGroupKbType.IsHeimenSuiheiZai '筋交

                            sBuzaiDataRow("DivGroup") = sDivNo

                    End Select

                    sNo3 += 1

                    ' Matched by UniqueID, so the first old row with the same key supplies the
                    ' copied columns. The filter does not restrict DataNo.
                    sFilterText = String.Format("UniqueID = {0}", sBuzaiDataRow("UniqueID"))
                    sSourceRw = sDvBaseZaiData.Table.Select(sFilterText)

                Case EnumZaiGroupKbType.IsSokumenTateZai, _
                     EnumZaiGroupKbType.IsSokumenShaZai


                    sBuzaiDataRow = CreateInputBuzaiDataInitialize(sDtInputBase, sDataNo, sArmType, kvPair.Key)
                    sBuzaiDataRow("ShubetsuKb") = 47
                    sBuzaiDataRow("ShubetsuKbName") = EnumStringAttribute.GetValue(EnumBuzaiCategoryKbType.IsSokumenZai, 0)
                    sBuzaiDataRow("DivGroup") = sDivNo
                    sBuzaiDataRow("DisplayFlg") = True
                    ' BuzaiNo names two consecutive numbers: the first row of code 47 gets "1-2",
                    ' the second "2-3", and so on.
                    sBuzaiDataRow("BuzaiNo") = String.Format("{0}-{1}", sNo4, sNo4 + 1)

                    sBuzaiDataRow("BuzaiLength_Real") = kvPair.Value
                    sBuzaiDataRow("BuzaiLength_L") = ConvertLengthMToCM(kvPair.Value)
                    sBuzaiDataRow("Display_L") = sBuzaiDataRow("BuzaiLength_L")

                    Select Case sZaiKbType
                        Case EnumZaiGroupKbType.IsSokumenShaZai  '側面斜材
                            sBuzaiDataRow("DivGroup") = sDivNo

                        Case EnumZaiGroupKbType.IsSokumenTateZai

                            sBuzaiDataRow("DivGroup") = sDivNo

                    End Select

                    sNo4 += 1

                    sFilterText = String.Format("UniqueID = {0}", sBuzaiDataRow("UniqueID"))
                    sSourceRw = sDvBaseZaiData.Table.Select(sFilterText)

                Case EnumZaiGroupKbType.IsTuriHeimenShaZai, _
                    EnumZaiGroupKbType.IsTuriHeimenSuiheiZai
                    sBuzaiDataRow = CreateInputBuzaiDataInitialize(sDtInputBase, sDataNo, sArmType, kvPair.Key)
                    sBuzaiDataRow("ShubetsuKb") = 58
                    sBuzaiDataRow("ShubetsuKbName") = EnumStringAttribute.GetValue(EnumBuzaiCategoryKbType.IsTuriHeimenZai, 0)
                    sBuzaiDataRow("DivGroup") = sDivNo
                    ' Rows of code 58 are hidden.
                    sBuzaiDataRow("DisplayFlg") = False

                    Select Case sArmPosType
                        Case EnumArmPositionType.IsChisen

                        Case EnumArmPositionType.IsHonsen

                            ' For IsHonsen with ArmType 2, the counter is bumped before its first
                            ' use, so numbering starts at 2. For IsChisen, and for other arm
                            ' types, it starts at 1.
                            If sNo5 = 1 Then
                                If sArmType = 2 Then
                                    '先行地構成の場合束梁集計を１本に揃える
                                    sNo5 += 1
                                End If
                            End If

                    End Select

                    sBuzaiDataRow("BuzaiNo") = sNo5


                    sBuzaiDataRow("BuzaiLength_Real") = kvPair.Value
                    sBuzaiDataRow("BuzaiLength_L") = ConvertLengthMToCM(kvPair.Value)
                    sBuzaiDataRow("Display_L") = sBuzaiDataRow("BuzaiLength_L")

                    Select Case sZaiKbType
                        Case EnumZaiGroupKbType.IsTuriHeimenShaZai '吊り枠材
                            sBuzaiDataRow("DivGroup") = sDivNo

                        Case EnumZaiGroupKbType.IsTuriHeimenSuiheiZai '吊り筋違
                            sBuzaiDataRow("DivGroup") = sDivNo

                    End Select

                    sNo5 += 1

                    sFilterText = String.Format("UniqueID = {0}", sBuzaiDataRow("UniqueID"))
                    sSourceRw = sDvBaseZaiData.Table.Select(sFilterText)

            End Select

            ' Copies the remaining columns from the first match. Without a match, the new row
            ' keeps its initialised values.
            If sSourceRw.Length > 0 Then

                TraceBuzaiAndZaishitsuData(sBuzaiDataRow, sSourceRw(0))

            End If


            sDtInputBase.Rows.Add(sBuzaiDataRow)

        Next

        ' Only the ShubetsuKb 1 and 2 rows are reduced. The plain variant keeps one row per
        ' category; the V variant labels rows and can keep more than one.
        If sVGaishiType = 0 Then      'V型外し無

            '主材は1行のみにする
            MainZaiMaxDataSetProcess(EnumBuzaiCategoryKbType.IsShuZai, _
            sDtInputBase)
            MainZaiMaxDataSetProcess(EnumBuzaiCategoryKbType.IsTuriZai, _
                                sDtInputBase)
        Else
            'V型外し有り

            '主材は1行のみにする
            MainZaiMaxDataSetProcessV(EnumBuzaiCategoryKbType.IsShuZai, _
            sDtInputBase)
            MainZaiMaxDataSetProcessV(EnumBuzaiCategoryKbType.IsTuriZai, _
                                sDtInputBase)
        End If

        '計算した部材データを置き換える
        sFilterText = String.Format("DataNo = {0}", sDataNo)
        ' Replace step: every row of this DataNo is taken from the whole underlying table, not
        ' only the rows the view shows. Rows.Remove drops them outright instead of marking them
        ' Deleted, and ImportRow then copies each new row, with its values and row state, into the
        ' caller's table.
        Dim sFindRows() As DataRow = pDvBuzaiData.Table.Select(sFilterText)

        For Each sRw As DataRow In sFindRows
            pDvBuzaiData.Table.Rows.Remove(sRw)
        Next

        For Each sImportRw As DataRow In sDtInputBase.Rows
            pDvBuzaiData.Table.ImportRow(sImportRw)
        Next

    End Sub

    ''' <summary>
    ''' 部材データの行を初期化して作成する
    ''' </summary>
    ''' <param name="pDt"></param>
    ''' <param name="pDataNo"></param>
    ''' <param name="pArmType"></param>
    ''' <param name="pUniqueId"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function CreateInputBuzaiDataInitialize(ByVal pDt As DataTable, _
                                                           ByVal pDataNo As Integer, _
                                                           ByVal pArmType As Integer, _
                                                           ByVal pUniqueId As Integer) As DataRow

        Dim sDr As DataRow = Nothing

        ' NewRow returns a row that is not yet in the table, so the caller has to add it with
        ' Rows.Add.
        sDr = pDt.NewRow
        ' Defaults are applied before the three key fields, so those fields always end up with the
        ' values passed in.
        ShareMethods.DataRowDefaultValue(sDr)
        sDr("DataNo") = pDataNo
        sDr("UniqueID") = pUniqueId
        sDr("ArmType") = pArmType

        Return sDr
    End Function

    ''' <summary>
    ''' 分割数を超える部材データを削除する
    ''' </summary>
    ''' <param name="pDivCount"></param>
    ''' <param name="pDvBuzaiData"></param>
    ''' <remarks></remarks>
    Private Shared Sub RemoveInputBuzaiData(ByVal pDivCount As Integer, _
                                            ByVal pDvBuzaiData As DataView)

        ' Rows are collected first and removed afterwards, because removing table rows while
        ' enumerating the view would change the collection being enumerated. Only rows the view
        ' shows are checked. With pDivCount 2, rows in DivGroup 3 and 4 go, while DivGroup 1 and 2
        ' stay.
        Dim sRemoveList As New List(Of DataRowView)

        For Each sDrv As DataRowView In pDvBuzaiData
            If CInt(sDrv("DivGroup")) > pDivCount Then
                sRemoveList.Add(sDrv)
            End If
        Next

        If sRemoveList.Count > 0 Then
            For Each sRemoveDrv As DataRowView In sRemoveList
                pDvBuzaiData.Table.Rows.Remove(sRemoveDrv.Row)
            Next
        End If

    End Sub

    ''' <summary>
    ''' 主材の集約処理
    ''' </summary>
    ''' <param name="pBuzaiCategoryKb"></param>
    ''' <param name="pBuzaiData"></param>
    ''' <remarks></remarks>
    Private Shared Sub MainZaiMaxDataSetProcess(ByVal pBuzaiCategoryKb As EnumBuzaiCategoryKbType, _
                                                ByVal pBuzaiData As DataTable)


        Dim sFilterStrSql As String = String.Empty 'SQL文
        '取得するスカラー値のデフォルト
        Dim sRes As Decimal = Nothing                           'SQLの返り値
        Dim sMaxNum As String = String.Empty                 '一行に取り込む部材データのユニークNo
        Dim sMaxNumARR() As DataRow = Nothing
        Dim sMaxDivGroup As String = String.Empty '最大の部材寸法の分割
        ' The enum's integer value serves as the ShubetsuKb filter, so rows written with codes 1
        ' and 2 are found only when the enum values equal those codes. Any other category leaves
        ' sMaxNum empty, and the method returns below.
        Select Case pBuzaiCategoryKb
            Case EnumBuzaiCategoryKbType.IsShuZai
                sFilterStrSql = String.Format("ShubetsuKb = {0}", CType(pBuzaiCategoryKb, Integer))
                '計算済の最大の分割グループ
                sMaxDivGroup = Convert.ToString(pBuzaiData.Compute("MAX(DivGroup)", sFilterStrSql))
                ' If the first ParallelFlg row lies in the highest division, it becomes the kept
                ' row, and its length becomes the sum over rows with UniqueID up to its own.
                ' Otherwise the row with the highest UniqueID is kept with its own length.
                sFilterStrSql = String.Format("ShubetsuKb = {0} AND ParallelFlg = 'True'", CType(pBuzaiCategoryKb, Integer))
                sMaxNumARR = pBuzaiData.Select(sFilterStrSql)
                If sMaxNumARR.Length > 0 Then
                    If Convert.ToString(sMaxNumARR(0)("DivGroup")) = sMaxDivGroup Then
                        ''複数本の場合
                        sMaxNum = Convert.ToString(sMaxNumARR(0)("UniqueID"))
                        ' Example: row 11 (length 1.2, DivGroup 1) and row 21 (length 1.5,
                        ' DivGroup 2, ParallelFlg True). The highest DivGroup is 2 and row 21
                        ' matches it, so the sum is 2.7. Row 21's BuzaiLength_L becomes
                        ' ConvertLengthMToCM(2.7), and row 11 is removed below.
                        sFilterStrSql = String.Format("ShubetsuKb = {0} AND UniqueID <= '{1}'", CType(pBuzaiCategoryKb, Integer), sMaxNum)
                        '集約元部材寸法の計
                        sRes = ConvertSn.ToDecimalEx(pBuzaiData.Compute("SUM(BuzaiLength_Real)", sFilterStrSql))
                        '先頭以外の行にセット
                        sMaxNumARR(0)("BuzaiLength_L") = ConvertLengthMToCM(sRes)
                        ' The P prefix marks a summed display value. The IsTuriZai branch writes
                        ' its sum without it.
                        sMaxNumARR(0)("Display_L") = String.Format("P{0}", sMaxNumARR(0)("BuzaiLength_L"))
                    Else
                        'それ以外
                        sFilterStrSql = String.Format("ShubetsuKb = {0}", CType(pBuzaiCategoryKb, Integer))
                        ' On a category with no rows, Compute yields DBNull, which
                        ' Convert.ToString turns into an empty string.
                        sMaxNum = Convert.ToString(pBuzaiData.Compute("MAX(UniqueID)", sFilterStrSql))
                    End If
                Else
                    sFilterStrSql = String.Format("ShubetsuKb = {0}", CType(pBuzaiCategoryKb, Integer))
                    sMaxNum = Convert.ToString(pBuzaiData.Compute("MAX(UniqueID)", sFilterStrSql))
                End If
            Case EnumBuzaiCategoryKbType.IsTuriZai
                sFilterStrSql = String.Format("ShubetsuKb = {0}", CType(pBuzaiCategoryKb, Integer))
                '計算済の最大の分割グループ
                sMaxDivGroup = Convert.ToString(pBuzaiData.Compute("MAX(DivGroup)", sFilterStrSql))
                sFilterStrSql = String.Format("ShubetsuKb = {0} AND ParallelFlg = 'True'", CType(pBuzaiCategoryKb, Integer))
                sMaxNumARR = pBuzaiData.Select(sFilterStrSql)
                If sMaxNumARR.Length > 0 Then
                    If Convert.ToString(sMaxNumARR(0)("DivGroup")) = sMaxDivGroup Then
                        ''複数本の場合
                        sMaxNum = Convert.ToString(sMaxNumARR(0)("UniqueID"))
                        ' Unlike the IsShuZai branch, this sum covers every row of the category,
                        ' not only those up to the kept UniqueID.
                        sFilterStrSql = String.Format("ShubetsuKb = {0}", CType(pBuzaiCategoryKb, Integer))
                        '集約元部材寸法の計
                        sRes = ConvertSn.ToDecimalEx(pBuzaiData.Compute("SUM(BuzaiLength_Real)", sFilterStrSql))
                        '先頭以外の行にセット
                        sMaxNumARR(0)("BuzaiLength_L") = ConvertLengthMToCM(sRes)
                        sMaxNumARR(0)("Display_L") = String.Format("{0}", sMaxNumARR(0)("BuzaiLength_L"))
                    Else
                        'それ以外
                        sFilterStrSql = String.Format("ShubetsuKb = {0}", CType(pBuzaiCategoryKb, Integer))
                        sMaxNum = Convert.ToString(pBuzaiData.Compute("MAX(UniqueID)", sFilterStrSql))
                    End If
                Else
                    sFilterStrSql = String.Format("ShubetsuKb = {0}", CType(pBuzaiCategoryKb, Integer))
                    sMaxNum = Convert.ToString(pBuzaiData.Compute("MAX(UniqueID)", sFilterStrSql))
                End If
        End Select

        ' With no row of the category there is nothing to collapse.
        If String.IsNullOrEmpty(sMaxNum) Then
            Exit Sub
        End If

        '集約元を削除
        sFilterStrSql = String.Format("ShubetsuKb = {0} AND UniqueID <> {1}", CType(pBuzaiCategoryKb, Integer), sMaxNum)
        'Row配列を取得
        sMaxNumARR = pBuzaiData.Select(sFilterStrSql)

        'Row配列があれば
        If sMaxNumARR.Length > 0 Then
            'Rowを消去
            Dim drow As DataRow
            ' Leaves exactly one row of the category, the one whose UniqueID is sMaxNum. With
            ' no row of the category the method has already returned above.
            For Each drow In sMaxNumARR
                pBuzaiData.Rows.Remove(drow)
            Next

        End If

    End Sub

    'V字外し部位を考慮した集約
    Private Shared Sub MainZaiMaxDataSetProcessV(ByVal pBuzaiCategoryKb As EnumBuzaiCategoryKbType, _
                                                ByVal pBuzaiData As DataTable)


        Dim sFilterStrSql As String = String.Empty 'SQL文
        '取得するスカラー値のデフォルト
        Dim sRes As Decimal = Nothing                           'SQLの返り値
        Dim sMaxNum As String = String.Empty                 '一行に取り込む部材データのユニークNo
        Dim sMaxNumARR() As DataRow = Nothing
        Dim sMaxDivGroup As String = String.Empty '最大の部材寸法の分割
        ' Labels written into BuzaiNo: strZaiALL for rows of the highest division, strZaiOut for
        ' all the others.
        Dim strZaiALL As String = "[内]"
        Dim strZaiOut As String = "[外]"
        Select Case pBuzaiCategoryKb
            Case EnumBuzaiCategoryKbType.IsShuZai
                sFilterStrSql = String.Format("ShubetsuKb = {0} ", CType(pBuzaiCategoryKb, Integer))
                '計算済の最大の分割グループ
                sMaxDivGroup = Convert.ToString(pBuzaiData.Compute("MAX(DivGroup)", sFilterStrSql))
                sMaxNumARR = pBuzaiData.Select(sFilterStrSql)
                If sMaxNumARR.Length > 0 Then
                    ' Each row in the highest division gets its own length converted, with no
                    ' summing, and the strZaiALL label. When several rows share that division, the
                    ' last one visited supplies sMaxNum.
                    For Each sData As DataRow In sMaxNumARR

                        If Convert.ToString(sData("DivGroup")) = sMaxDivGroup Then
                            ''複数本の場合
                            sMaxNum = Convert.ToString(sData("UniqueID"))
                            sFilterStrSql = String.Format("ShubetsuKb = {0} AND UniqueID <= '{1}'", CType(pBuzaiCategoryKb, Integer), sMaxNum)
                            '集約元部材寸法の計
                            sRes = CType(sData("BuzaiLength_Real"), Decimal)
                            '先頭以外の行にセット
                            sData("BuzaiLength_L") = ConvertLengthMToCM(sRes)
                            sData("Display_L") = String.Format("{0}", sData("BuzaiLength_L"))
                            'V字外し部位を考慮した集約
                            sData("BuzaiNo") = strZaiALL
                        Else
                            sData("BuzaiNo") = strZaiOut
                        End If
                    Next

                Else
                    ' No rows of this category, so there is nothing to label or remove.
                    Exit Sub
                End If
            Case EnumBuzaiCategoryKbType.IsTuriZai
                sFilterStrSql = String.Format("ShubetsuKb = {0}", CType(pBuzaiCategoryKb, Integer))
                '計算済の最大の分割グループ
                sMaxDivGroup = Convert.ToString(pBuzaiData.Compute("MAX(DivGroup)", sFilterStrSql))
                sMaxNumARR = pBuzaiData.Select(sFilterStrSql)
                If sMaxNumARR.Length > 0 Then
                    For Each sData As DataRow In sMaxNumARR

                        If Convert.ToString(sData("DivGroup")) = sMaxDivGroup Then
                            ''複数本の場合
                            sMaxNum = Convert.ToString(sData("UniqueID"))
                            '集約元部材寸法の計
                            sRes = CType(sData("BuzaiLength_Real"), Decimal)
                            '先頭以外の行にセット
                            sData("BuzaiLength_L") = ConvertLengthMToCM(sRes)
                            sData("Display_L") = String.Format("{0}", sData("BuzaiLength_L"))
                            'V字外し部位を考慮した集約
                            sData("BuzaiNo") = strZaiALL
                        Else
                            sData("BuzaiNo") = strZaiOut
                        End If
                    Next

                Else
                    Exit Sub
                End If
        End Select
        'V字外し部位を考慮した集約
        '
        '説明：並列部材で分割が１より大きいもの
        '      削除する（1つ前の）
        sFilterStrSql = String.Format("ShubetsuKb = {0} AND UniqueID <> {1} AND DivGroup <> {2}  ", CType(pBuzaiCategoryKb, Integer), sMaxNum, CInt(sMaxDivGroup) - 1)
        'Row配列を取得
        sMaxNumARR = pBuzaiData.Select(sFilterStrSql)

        'Row配列があれば
        If sMaxNumARR.Length > 0 Then
            'Rowを消去
            Dim drow As DataRow
            ' Removes rows of the category that are neither the sMaxNum row nor in the division
            ' just below the highest. Example: rows 11, 21 and 31 in DivGroups 1, 2 and 3. Row 31
            ' gets strZaiALL and rows 11 and 21 get strZaiOut; only row 11 is removed. When the
            ' highest DivGroup is 1, the filter compares against 0, so every row except sMaxNum
            ' goes.
            For Each drow In sMaxNumARR
                pBuzaiData.Rows.Remove(drow)
            Next

        End If
    End Sub


    ''' <summary>
    ''' 部材データのトレース
    ''' </summary>
    ''' <param name="pRw">抽出元データ（Copy To　先)</param>
    ''' <param name="pSourceRw">パラメータ</param>
    ''' <remarks>
    ''' </remarks>

    Private Shared Sub TraceBuzaiAndZaishitsuData(ByVal pRw As DataRow, _
                                                  ByVal pSourceRw As DataRow)
        ' Copies every column of the target table that the source table also has, except the
        ' twelve listed here. Those hold the identity, category, division, numbering, length and
        ' display values already computed for the new row. Columns the source table lacks keep
        ' their current value.
        For Each sColumn As DataColumn In pRw.Table.Columns
            Select Case sColumn.ColumnName
                Case "UniqueID"
                    Continue For
                Case "ParallelFlg"
                    Continue For
                Case "DataNo"
                    Continue For
                Case "ShubetsuKb"
                    Continue For
                Case "ShubetsuKbName"
                    Continue For
                Case "DivGroup"
                    Continue For
                Case "ArmType"
                    Continue For
                Case "BuzaiNo"
                    Continue For
                Case "BuzaiLength_Real"
                    Continue For
                Case "BuzaiLength_L"
                    Continue For
                Case "DisplayFlg"
                    Continue For
                Case "Display_L"
                    Continue For
                Case Else
                    If pSourceRw.Table.Columns.Contains(sColumn.ColumnName) Then
                        pRw(sColumn.ColumnName) = pSourceRw(sColumn.ColumnName)
                    End If
            End Select
        Next

    End Sub

    ''' <summary>
    ''' 指定した断面番号で最大寸法の断面番号を取得する
    ''' </summary>
    ''' <param name="pZaiNo">断面番号</param>
    ''' <param name="pListLength">計算寸法</param>
    ''' <returns> 最大寸法部位の断面番号を返す</returns>
    ''' <remarks></remarks>
    Private Shared Function GetMaxLenNo(ByVal pZaiNo As Integer, ByVal pListLength As SortedList(Of Integer, Decimal)) As Integer

        Dim sMaxLen As Integer = 0
        Dim sMaxLenSn As Decimal = 0
        Dim sZaiNo As Integer

        ' Reads the second character of the key's own text, without padding, so keys need at least
        ' two digits. The strict comparison keeps the first key on ties, which in the ascending
        ' SortedList is the smallest. Example: pZaiNo 3 with 13→1.0, 23→1.4 and 33→1.4 returns 23.
        ' The result is 0 when no key matches or no matching value exceeds 0.
        For Each kvPair As KeyValuePair(Of Integer, Decimal) In pListLength
            sZaiNo = CType(kvPair.Key.ToString.Substring(1, 1), Integer)

            Select Case True
                'この場所の部材で寸法最大の場所を断面番号に入れる
                Case pZaiNo = sZaiNo
                    If sMaxLenSn < kvPair.Value Then
                        sMaxLen = kvPair.Key
                        sMaxLenSn = kvPair.Value
                    End If
            End Select
        Next
        Return sMaxLen
    End Function

    ''' <summary>
    ''' 計算部材データセットに変換する
    ''' </summary>
    ''' <param name="pArmPosType"></param>
    ''' <param name="pArmType"></param>
    ''' <param name="pListLength"></param>
    ''' <param name="pDivLen"></param>
    ''' <remarks>
    ''' tblBuzaiLengthCalc　用
    ''' </remarks>

    Private Shared Sub ConvertBuzaiLengthToResultBuzaiLengthTable(ByVal pArmPosType As EnumArmPositionType, _
                                                                  ByVal pArmType As Integer, _
                                                                  ByVal pListLength As SortedList(Of Integer, Decimal), _
                                                                  ByVal pDivLen As DataView)

        ' Starts from the empty result schema. Each member group gets one row, and each division
        ' of that group fills its own Section_n, LSection_n and PSection_n columns.
        Dim sDtBuzaiLen As DataTable = GetResultBuzaiLengthSchema()
        Dim sZaiKbType As EnumZaiGroupKbType = EnumZaiGroupKbType.IsNone
        ' A separate copy, so setting RowFilter below leaves the caller's pDivLen unchanged.
        Dim sDvDivLen As DataView = pDivLen.ToTable.DefaultView


        If pListLength Is Nothing Then
            Return
        End If

        For Each kvPair As KeyValuePair(Of Integer, Decimal) In pListLength
            Dim sDivNo As Integer
            Dim sZaiNo As Integer
            ' Same key split as in ConvertBuzaiLengthToBuzaiDataTable: first digit division,
            ' second digit group.
            Dim sKey As String = kvPair.Key.ToString.PadLeft(2, "0"c)

            sDivNo = CInt(sKey.Substring(0, 1))
            sZaiNo = CInt(sKey.Substring(1, 1))

            Dim sInputPointDr As DataRow = Nothing
            Dim sSourceRw() As DataRow
            Dim sFilterText As String


            '取付金物部材 Type 登録
            sZaiKbType = CType(sZaiNo, EnumZaiGroupKbType)

            ' Finds the row an earlier key created for this group. Keys 11 and 21 share one row:
            ' the first creates it with Section_1, and the second adds Section_2.
            sFilterText = String.Format("BuzaiGroupType = {0}", CInt(sZaiKbType))
            sSourceRw = sDtBuzaiLen.Select(sFilterText)

            If sSourceRw.Length > 0 Then
                sInputPointDr = sSourceRw(0)
                sInputPointDr(String.Format("Section_{0}", sDivNo)) = kvPair.Value
                sInputPointDr(String.Format("LSection_{0}", sDivNo)) = ConvertLengthMToCM(kvPair.Value)

                sFilterText = String.Format("DivNo = {0}", sDivNo)
                sDvDivLen.RowFilter = sFilterText
                If sDvDivLen.Count > 0 Then
                    ' PSection_n is the negated SokumenzaiFlg of the division's row. It is set for
                    ' division 1 too, unlike ParallelFlg in ConvertBuzaiLengthToBuzaiDataTable.
                    sInputPointDr(String.Format("PSection_{0}", sDivNo)) = Not CBool(sDvDivLen(0)("SokumenzaiFlg"))
                End If
            Else

                sInputPointDr = sDtBuzaiLen.NewRow
                sInputPointDr("ArmPosType") = CInt(pArmPosType)
                sInputPointDr("ArmType") = pArmType
                sInputPointDr("BuzaiGroupType") = CInt(sZaiKbType)
                sInputPointDr("BuzaiGroupTypeName") = EnumStringAttribute.GetValue(sZaiKbType, 0)

                ' BuzaiCategory takes the same codes as ShubetsuKb in
                ' ConvertBuzaiLengthToBuzaiDataTable.
                Select Case sZaiKbType
                    Case EnumZaiGroupKbType.IsShuZai    '束材
                        sInputPointDr("BuzaiCategory") = 1

                    Case EnumZaiGroupKbType.IsTuriZai   '吊り材
                        sInputPointDr("BuzaiCategory") = 2

                    Case EnumZaiGroupKbType.IsHeimenSuiheiZai,
                        EnumZaiGroupKbType.IsHeimenShaZai   '枠材／筋交い
                        sInputPointDr("BuzaiCategory") = 36

                    Case EnumZaiGroupKbType.IsSokumenTateZai,
                        EnumZaiGroupKbType.IsSokumenShaZai
                        sInputPointDr("BuzaiCategory") = 47

                    Case EnumZaiGroupKbType.IsTuriHeimenShaZai,
                        EnumZaiGroupKbType.IsTuriHeimenSuiheiZai
                        sInputPointDr("BuzaiCategory") = 58

                End Select

                Dim sColumnName As String = String.Format("Section_{0}", sDivNo)

                ' When the schema has no Section_n column for this division, the new row gets no
                ' section values but is still added.
                If sInputPointDr.Table.Columns.Contains(sColumnName) Then
                    sInputPointDr(sColumnName) = kvPair.Value
                    sInputPointDr(String.Format("L{0}", sColumnName)) = ConvertLengthMToCM(kvPair.Value)
                    sFilterText = String.Format("DivNo = {0}", sDivNo)
                    sDvDivLen.RowFilter = sFilterText

                    If sDvDivLen.Count > 0 Then
                        sInputPointDr(String.Format("P{0}", sColumnName)) = _
                            Not CBool(sDvDivLen(0)("SokumenzaiFlg"))
                    End If

                End If

                sDtBuzaiLen.Rows.Add(sInputPointDr)
            End If

        Next
        ' Marks every row Unchanged before the table is passed on.
        sDtBuzaiLen.AcceptChanges()

        ' Without AppCalcSet the built table is discarded. Otherwise it is wrapped, keyed by its
        ' TableName, and passed to RedistryDataTableForDataSet.
        If AppCalcSet IsNot Nothing Then
            Dim sDsInput As New CollectionEx
            sDsInput.Add(sDtBuzaiLen, sDtBuzaiLen.TableName)
            RedistryDataTableForDataSet(sDsInput, AppCalcSet)
        End If

    End Sub

    ''' <summary>
    ''' ピクチャサイズがフィットするためのdpi
    ''' </summary>
    ''' <param name="pResourceImage"></param>
    ''' <param name="pPictureControl"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Friend Shared Function GetPictrueControlFitDpi(ByVal pResourceImage As Image,
                                                   ByVal pPictureControl As Picture) As Integer

        Dim sDpi As Integer = 0

        ' Divides the image's pixel size on its shorter side by the control's matching dimension:
        ' height for landscape or square images, width for portrait ones. A 600×400 image in a
        ' control 2 high gives 200. CInt rounds a half to the nearest even number.
        Select Case True
            Case pResourceImage.Height <= pResourceImage.Width
                sDpi = CInt(pResourceImage.Height / DirectCast(pPictureControl, ARControl).Height)

            Case pResourceImage.Height > pResourceImage.Width
                sDpi = CInt(pResourceImage.Width / DirectCast(pPictureControl, ARControl).Width)

        End Select

        Return sDpi
    End Function

#End Region

#End Region

#End Region

End Class
