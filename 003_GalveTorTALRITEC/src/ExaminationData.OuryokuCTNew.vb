' Redistributes the force values in one result row into the row's own direction-numbered C and T
' columns (PFC, PFT, PBC, PBT, VFC, VFT, VBC, VBT), which must already exist, and sums selected
' force columns into one magnitude. The conversion first fixes a member group number and a group
' kind from the examination type, and takes the horizontal type, arm type and arm position from
' the condition row. It then walks every column of the row. Each PF or VFU/VFD/VBU/VBD source
' column is routed by those settings into target columns of the same direction. The summing
' function reads the same row layout, keyed by the text before the first underscore of each column
' name.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Export.Pdf
Imports GalveTor.Data
Imports GalveTor.GsAttribute
Imports GalveTor.Share
Imports OleDb
Imports System.Linq

Partial Public Class ExaminationData

#Region "検定機中間点力のデータを変換"

    ''' <summary>
    ''' 検定機中心点力のDataTableへの変換
    ''' </summary>
    ''' <param name="pRw">取得データ（1行分）</param>
    ''' <param name="pDrBase">条件データ（1行分）</param>
    ''' <param name="pExaminationType">検定種類</param>
    Private Sub ConvertOuryokuCTDataToDataTable_NEW(ByVal pRw As DataRow, _
                                                ByVal pDrBase As DataRow, _
                                                ByVal pExaminationType As AppBiz.EnumExaminationType)
        Dim pDt As DataTable = pRw.Table

        Dim dir As String = String.Empty
        ' CInt is applied to this later in the lower-chord branches whenever att is not 1, so it
        ' must hold a number by the time those branches run.
        Dim buzaiGrpNo As String = String.Empty

        ' Column prefix whose value in the same direction is read as att beside each PF column;
        ' att = 1 selects the single-column case for the lower chord.
        Dim matchKajuColumnName As String = EnumStringAttribute.GetValue(AppBiz.EnumOuryokuKType.IsAP, 0)
        ' 検定の種類別のデータ取得
        Dim zaiGroupKb As AppBiz.EnumZaiGroupKbType = AppBiz.EnumZaiGroupKbType.IsNone
        Dim kSuiheiType As AppBiz.EnumKSuiheiType = AppBiz.EnumKSuiheiType.IsNone
        Dim armType As AppBiz.EnumArmTypeC = AppBiz.EnumArmTypeC.IsNone
        Dim armPositionType As AppBiz.EnumArmPositionType = AppBiz.EnumArmPositionType.IsNone

        ' Only the two strength examinations set the group number and group kind; for any other
        ' type they keep their empty and IsNone starting values.
        Select Case pExaminationType
            ' UniqueID is padded to two characters and its first and last characters are taken:
            ' "7" becomes "07", giving group "0" and kind 7, while "35" gives group "3" and kind
            ' 5. With three or more characters the middle ones are ignored.
            Case AppBiz.EnumExaminationType.IsBuzaiStrenge
                '部材群番号
                buzaiGrpNo = Left(Convert.ToString(pRw("UniqueID")).PadLeft(2, "0"c), 1)
                '[UniqueID]の末尾1文字（部材群区分）
                zaiGroupKb = CType(Right(Convert.ToString(pRw("UniqueID")).PadLeft(2, "0"c), 1), AppBiz.EnumZaiGroupKbType)
            ' For moment strength the section number and the group kind come directly from their
            ' own columns, with no padding or splitting.
            Case AppBiz.EnumExaminationType.IsMomentStrenge
                '[DivNO]（区間No）
                buzaiGrpNo = Convert.ToString(pRw("DivNo"))
                '[部材群区分]
                zaiGroupKb = CType(pRw("BuzaiGroupKb"), AppBiz.EnumZaiGroupKbType)
            Case Else

        End Select

        'K水平区分
        kSuiheiType = CType(pDrBase("KSuiheiType"), AppBiz.EnumKSuiheiType)
        'アームタイプ(ボックス/デッキ)
        armType = CType(pDrBase("ArmType"), AppBiz.EnumArmTypeC)
        'アーム位置区分（ヒジ上/ヒジ下）
        armPositionType = CType(pDrBase("ArmPositionType"), AppBiz.EnumArmPositionType)

        '■ データ格納処理
        For Each clm As DataColumn In pRw.Table.Columns
            ' Token 0 selects the handling below and token 1 is the direction suffix that links a
            ' source column to its partner and target columns. A matching column therefore needs a
            ' "_n" suffix, and CInt(dir) further down needs n to be numeric.
            Dim clmNames() As String = clm.ColumnName.Split("_"c)
            Dim matchName As String = clmNames(0)

            ' Target columns such as PFC_n are written to during this loop, but a column is only
            ' processed as a source when its whole first token equals one of the keys below.
            Select Case matchName

                Case EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsPF, 0)
                    'PF：押3・[PF]、[ATT]、[BMC]、[BMT]

                    dir = clmNames(1)
                    Dim att As Decimal = 0
                    ' att and pb are read from sibling columns with the same suffix, so every PF_n
                    ' column needs a matching PB_n column and a matching att column in the row.
                    att = ConvertSn.ToDecimalEx(pRw(String.Format("{0}_{1}", matchKajuColumnName, dir)))
                    Dim pf As Decimal = 0
                    pf = ConvertSn.ToDecimalEx(pRw(clm.ColumnName))
                    Dim pb As Decimal = 0
                    pb = ConvertSn.ToDecimalEx(pRw(String.Format("PB_{0}", dir)))
                    Dim currentValue As Decimal = 0

                    ' Chooses the routing by horizontal type; any type other than the two listed
                    ' makes PF columns contribute nothing.
                    Select Case kSuiheiType
                        Case AppBiz.EnumKSuiheiType.IsSuiheiExists
                            ' The value with the larger magnitude wins, and a tie goes to pf. For
                            ' example, pf = -5 and pb = 3 gives currentValue 5 from pf, while pf =
                            ' 3 and pb = -3 also gives 3 from pf. The sign is always dropped.
                            If Math.Abs(pf) >= Math.Abs(pb) Then
                                currentValue = Math.Abs(pf)

                                Select Case zaiGroupKb
                                    ' Main members add to existing totals rather than overwriting
                                    ' them. The pf value goes to PFC and also to PBT, so both
                                    ' columns must already hold numbers for CDec, and running this
                                    ' again on the same row adds the values a second time.
                                    Case AppBiz.EnumZaiGroupKbType.IsShuZai
                                        '[PF]の合計値
                                        pRw(String.Format("PFC_{0}", dir)) = CDec(pRw(String.Format("PFC_{0}", dir))) + currentValue
                                        '[PBT]へも加算する
                                        pRw(String.Format("PBT_{0}", dir)) = CDec(pRw(String.Format("PBT_{0}", dir))) + currentValue
                                    ' Overwrites instead of adding, so only the last PF column
                                    ' processed for a direction survives in PFC and PFT.
                                    Case AppBiz.EnumZaiGroupKbType.IsHeimenShaZai
                                        pRw(String.Format("PFC_{0}", dir)) = currentValue
                                        pRw(String.Format("PFT_{0}", dir)) = currentValue
                                    Case AppBiz.EnumZaiGroupKbType.IsHeimenSuiheiZai
                                        '平面水平材（下弦）
                                        If att = 1 OrElse CInt(dir) - 1 = CInt(buzaiGrpNo) Then
                                            pRw(String.Format("PFT_{0}", dir)) = currentValue
                                        Else
                                            pRw(String.Format("PFC_{0}", dir)) = currentValue
                                            pRw(String.Format("PFT_{0}", dir)) = currentValue
                                        End If
                                    ' These group kinds leave all PF targets unchanged when a
                                    ' horizontal member exists.
                                    Case AppBiz.EnumZaiGroupKbType.IsTuriZai
                                        'パターン7：吊材
                                    Case AppBiz.EnumZaiGroupKbType.IsSokumenTateZai
                                    Case AppBiz.EnumZaiGroupKbType.IsTuriHeimenShaZai
                                End Select


                            Else
                                ' When pb wins, the pattern mirrors the pf case: the C column of
                                ' the PB family and the T column of the PF family receive the
                                ' value.
                                currentValue = Math.Abs(pb)

                                Select Case zaiGroupKb
                                    ' Accumulates like the pf case above: PBC_n and PFT_n each
                                    ' grow by |pb|.
                                    Case AppBiz.EnumZaiGroupKbType.IsShuZai
                                        pRw(String.Format("PBC_{0}", dir)) = CDec(pRw(String.Format("PBC_{0}", dir))) + currentValue
                                        pRw(String.Format("PFT_{0}", dir)) = CDec(pRw(String.Format("PFT_{0}", dir))) + currentValue
                                    Case AppBiz.EnumZaiGroupKbType.IsHeimenShaZai
                                        pRw(String.Format("PBC_{0}", dir)) = currentValue
                                        pRw(String.Format("PBT_{0}", dir)) = currentValue
                                    Case AppBiz.EnumZaiGroupKbType.IsHeimenSuiheiZai
                                        '平面水平材（下弦）
                                        If att = 1 OrElse CInt(dir) - 1 = CInt(buzaiGrpNo) Then
                                            pRw(String.Format("PBT_{0}", dir)) = currentValue
                                        Else
                                            pRw(String.Format("PBC_{0}", dir)) = currentValue
                                            pRw(String.Format("PBT_{0}", dir)) = currentValue
                                        End If
                                    ' Group kinds not listed here, including IsSokumenTateZai and
                                    ' IsTuriHeimenShaZai, leave every target unchanged on the pb
                                    ' side.
                                    Case AppBiz.EnumZaiGroupKbType.IsTuriZai
                                End Select
                            End If


                        ' Without a horizontal member, direction 1 on an IsHako arm follows the
                        ' same rules as the horizontal-member branch. Every other direction or arm
                        ' type falls to the diagonal pattern below.
                        Case AppBiz.EnumKSuiheiType.IsSuiheiNotExists

                            If CInt(dir) = 1 AndAlso armType = AppBiz.EnumArmTypeC.IsHako Then
                                If Math.Abs(pf) >= Math.Abs(pb) Then
                                    ' Same pf-side routing as the horizontal-member branch: main
                                    ' members accumulate into PFC and PBT, and plane diagonals
                                    ' overwrite PFC and PFT.
                                    currentValue = Math.Abs(pf)

                                    Select Case zaiGroupKb
                                        Case AppBiz.EnumZaiGroupKbType.IsShuZai
                                            '[PF]へ加算
                                            pRw(String.Format("PFC_{0}", dir)) = CDec(pRw(String.Format("PFC_{0}", dir))) + currentValue
                                            '[PBT]へ加算
                                            pRw(String.Format("PBT_{0}", dir)) = CDec(pRw(String.Format("PBT_{0}", dir))) + currentValue
                                        Case AppBiz.EnumZaiGroupKbType.IsHeimenShaZai
                                            pRw(String.Format("PFC_{0}", dir)) = currentValue
                                            pRw(String.Format("PFT_{0}", dir)) = currentValue
                                        Case AppBiz.EnumZaiGroupKbType.IsHeimenSuiheiZai
                                            '平面水平材（下弦）
                                            If att = 1 OrElse CInt(dir) - 1 = CInt(buzaiGrpNo) Then
                                                pRw(String.Format("PFT_{0}", dir)) = currentValue
                                            Else
                                                pRw(String.Format("PFC_{0}", dir)) = currentValue
                                                pRw(String.Format("PFT_{0}", dir)) = currentValue
                                            End If
                                        Case AppBiz.EnumZaiGroupKbType.IsTuriZai
                                            'パターン7：吊材
                                        Case AppBiz.EnumZaiGroupKbType.IsSokumenTateZai
                                        Case AppBiz.EnumZaiGroupKbType.IsTuriHeimenShaZai
                                    End Select

                                Else
                                    ' Same pb-side routing as the horizontal-member branch,
                                    ' including the lower-chord rule based on att and the group
                                    ' number.
                                    currentValue = Math.Abs(pb)

                                    Select Case zaiGroupKb
                                        Case AppBiz.EnumZaiGroupKbType.IsShuZai
                                            pRw(String.Format("PBC_{0}", dir)) = CDec(pRw(String.Format("PBC_{0}", dir))) + currentValue
                                            pRw(String.Format("PFT_{0}", dir)) = CDec(pRw(String.Format("PFT_{0}", dir))) + currentValue
                                        Case AppBiz.EnumZaiGroupKbType.IsHeimenShaZai
                                            pRw(String.Format("PBC_{0}", dir)) = currentValue
                                            pRw(String.Format("PBT_{0}", dir)) = currentValue
                                        Case AppBiz.EnumZaiGroupKbType.IsHeimenSuiheiZai
                                            '平面水平材（下弦）
                                            If att = 1 OrElse CInt(dir) - 1 = CInt(buzaiGrpNo) Then
                                                pRw(String.Format("PBT_{0}", dir)) = currentValue
                                            Else
                                                pRw(String.Format("PBC_{0}", dir)) = currentValue
                                                pRw(String.Format("PBT_{0}", dir)) = currentValue
                                            End If
                                        Case AppBiz.EnumZaiGroupKbType.IsTuriZai
                                    End Select
                                End If
                            Else
                                'パターン8：斜材

                                '①－１、①－２のデータで比較して、[値の絶対値]の大きい方を設定する
                                If Math.Abs(pf) >= Math.Abs(pb) Then

                                    ' In the diagonal pattern only main members and plane
                                    ' diagonals receive values. Unlike the branches above, a plane
                                    ' horizontal member writes nothing here.
                                    currentValue = Math.Abs(pf)

                                    Select Case zaiGroupKb
                                        Case AppBiz.EnumZaiGroupKbType.IsShuZai
                                            '[PF]へ加算
                                            pRw(String.Format("PFC_{0}", dir)) = CDec(pRw(String.Format("PFC_{0}", dir))) + currentValue
                                            '[PBT]へ加算
                                            pRw(String.Format("PBT_{0}", dir)) = CDec(pRw(String.Format("PBT_{0}", dir))) + currentValue
                                        Case AppBiz.EnumZaiGroupKbType.IsHeimenShaZai
                                            '直接セット
                                            pRw(String.Format("PFC_{0}", dir)) = currentValue
                                            pRw(String.Format("PFT_{0}", dir)) = currentValue
                                        Case AppBiz.EnumZaiGroupKbType.IsTuriZai
                                        Case AppBiz.EnumZaiGroupKbType.IsHeimenSuiheiZai
                                        Case AppBiz.EnumZaiGroupKbType.IsSokumenTateZai
                                        Case AppBiz.EnumZaiGroupKbType.IsTuriHeimenShaZai
                                    End Select
                                Else
                                    ' In the pb-side diagonal pattern, main members again
                                    ' accumulate into PBC and PFT, and plane diagonals overwrite
                                    ' PBC and PBT.
                                    currentValue = Math.Abs(pb)

                                    Select Case zaiGroupKb
                                        Case AppBiz.EnumZaiGroupKbType.IsShuZai
                                            pRw(String.Format("PBC_{0}", dir)) = CDec(pRw(String.Format("PBC_{0}", dir))) + currentValue
                                            pRw(String.Format("PFT_{0}", dir)) = CDec(pRw(String.Format("PFT_{0}", dir))) + currentValue
                                        Case AppBiz.EnumZaiGroupKbType.IsHeimenShaZai
                                            '直接セット
                                            pRw(String.Format("PBC_{0}", dir)) = currentValue
                                            pRw(String.Format("PBT_{0}", dir)) = currentValue
                                        Case AppBiz.EnumZaiGroupKbType.IsTuriZai
                                        Case AppBiz.EnumZaiGroupKbType.IsHeimenSuiheiZai
                                        Case AppBiz.EnumZaiGroupKbType.IsSokumenTateZai
                                        Case AppBiz.EnumZaiGroupKbType.IsTuriHeimenShaZai
                                    End Select
                                End If
                            End If

                        ' Horizontal types other than the two listed leave every PF target
                        ' unchanged.
                        Case Else

                    End Select
                ' Vertical force columns are copied with their sign intact and overwrite the
                ' target rather than adding to it. Only the group kind, and for main and
                ' suspension members the arm position, decides whether the value goes to the C or
                ' the T column.
                Case EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsVFU, 0)
                    dir = clmNames(1)
                    Dim vfu As Decimal = ConvertSn.ToDecimalEx(pRw(clm.ColumnName))

                    Select Case zaiGroupKb
                        Case AppBiz.EnumZaiGroupKbType.IsShuZai
                            ' For main members IsChisen sends VFU to VFC and IsHonsen sends it to
                            ' VFT. Any other arm position writes nothing.
                            Select Case armPositionType
                                Case AppBiz.EnumArmPositionType.IsChisen
                                    pRw(String.Format("VFC_{0}", dir)) = vfu
                                Case AppBiz.EnumArmPositionType.IsHonsen
                                    pRw(String.Format("VFT_{0}", dir)) = vfu
                                Case Else
                            End Select
                        ' Suspension members swap the pairing used for main members: IsChisen goes
                        ' to VFT and IsHonsen to VFC.
                        Case AppBiz.EnumZaiGroupKbType.IsTuriZai
                            Select Case armPositionType
                                Case AppBiz.EnumArmPositionType.IsChisen
                                    pRw(String.Format("VFT_{0}", dir)) = vfu
                                Case AppBiz.EnumArmPositionType.IsHonsen
                                    pRw(String.Format("VFC_{0}", dir)) = vfu
                                Case Else
                            End Select
                        Case AppBiz.EnumZaiGroupKbType.IsSokumenShaZai
                            pRw(String.Format("VFC_{0}", dir)) = vfu
                        Case AppBiz.EnumZaiGroupKbType.IsSokumenTateZai
                            pRw(String.Format("VFT_{0}", dir)) = vfu
                        Case AppBiz.EnumZaiGroupKbType.IsHeimenSuiheiZai
                            pRw(String.Format("VFC_{0}", dir)) = vfu
                        ' These group kinds receive no vertical values at all.
                        Case AppBiz.EnumZaiGroupKbType.IsTuriHeimenShaZai
                        Case AppBiz.EnumZaiGroupKbType.IsHeimenShaZai
                        Case Else
                    End Select

                ' VFD always takes the opposite column from VFU for the same group kind and arm
                ' position, so the up and down values of one direction never overwrite each other.
                ' For example, a main member at IsChisen gets VFU in VFC and VFD in VFT.
                Case EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsVFD, 0)
                    dir = clmNames(1)
                    Dim vfd As Decimal = ConvertSn.ToDecimalEx(pRw(clm.ColumnName))
                    Select Case zaiGroupKb
                        Case AppBiz.EnumZaiGroupKbType.IsShuZai
                            Select Case armPositionType
                                Case AppBiz.EnumArmPositionType.IsChisen
                                    pRw(String.Format("VFT_{0}", dir)) = vfd
                                Case AppBiz.EnumArmPositionType.IsHonsen
                                    pRw(String.Format("VFC_{0}", dir)) = vfd
                                Case Else
                            End Select
                        Case AppBiz.EnumZaiGroupKbType.IsTuriZai
                            Select Case armPositionType
                                Case AppBiz.EnumArmPositionType.IsChisen
                                    pRw(String.Format("VFC_{0}", dir)) = vfd
                                Case AppBiz.EnumArmPositionType.IsHonsen
                                    pRw(String.Format("VFT_{0}", dir)) = vfd
                                Case Else
                            End Select
                        Case AppBiz.EnumZaiGroupKbType.IsSokumenShaZai
                            pRw(String.Format("VFT_{0}", dir)) = vfd
                        Case AppBiz.EnumZaiGroupKbType.IsSokumenTateZai
                            pRw(String.Format("VFC_{0}", dir)) = vfd
                        Case AppBiz.EnumZaiGroupKbType.IsHeimenSuiheiZai
                            pRw(String.Format("VFT_{0}", dir)) = vfd
                        Case AppBiz.EnumZaiGroupKbType.IsTuriHeimenShaZai
                        Case AppBiz.EnumZaiGroupKbType.IsHeimenShaZai
                        Case Else
                    End Select

                ' Uses the same routing table as VFU but writes into the VB columns: main at
                ' IsChisen goes to VBC, suspension at IsChisen goes to VBT, side diagonals go to
                ' VBC, side verticals go to VBT and plane horizontals go to VBC.
                Case EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsVBU, 0)
                    dir = clmNames(1)
                    Dim vbu As Decimal = ConvertSn.ToDecimalEx(pRw(clm.ColumnName))
                    Select Case zaiGroupKb
                        Case AppBiz.EnumZaiGroupKbType.IsShuZai
                            Select Case armPositionType
                                Case AppBiz.EnumArmPositionType.IsChisen
                                    pRw(String.Format("VBC_{0}", dir)) = vbu
                                Case AppBiz.EnumArmPositionType.IsHonsen
                                    pRw(String.Format("VBT_{0}", dir)) = vbu
                                Case Else
                            End Select
                        Case AppBiz.EnumZaiGroupKbType.IsTuriZai
                            Select Case armPositionType
                                Case AppBiz.EnumArmPositionType.IsChisen
                                    pRw(String.Format("VBT_{0}", dir)) = vbu
                                Case AppBiz.EnumArmPositionType.IsHonsen
                                    pRw(String.Format("VBC_{0}", dir)) = vbu
                                Case Else
                            End Select
                        Case AppBiz.EnumZaiGroupKbType.IsSokumenShaZai
                            pRw(String.Format("VBC_{0}", dir)) = vbu
                        Case AppBiz.EnumZaiGroupKbType.IsSokumenTateZai
                            pRw(String.Format("VBT_{0}", dir)) = vbu
                        Case AppBiz.EnumZaiGroupKbType.IsHeimenSuiheiZai
                            pRw(String.Format("VBC_{0}", dir)) = vbu
                        Case AppBiz.EnumZaiGroupKbType.IsTuriHeimenShaZai
                        Case AppBiz.EnumZaiGroupKbType.IsHeimenShaZai
                        Case Else
                    End Select
                ' Mirror of VBU, in the same way that VFD mirrors VFU. Every group kind without
                ' its own case, including IsTuriHeimenShaZai and IsHeimenShaZai, reaches Case Else
                ' and writes nothing.
                Case EnumStringAttribute.GetValue(AppBiz.EnumKajuShubetsuType.IsVBD, 0)
                    dir = clmNames(1)
                    Dim vbd As Decimal = ConvertSn.ToDecimalEx(pRw(clm.ColumnName))
                    Select Case zaiGroupKb
                        Case AppBiz.EnumZaiGroupKbType.IsShuZai
                            Select Case armPositionType
                                Case AppBiz.EnumArmPositionType.IsChisen
                                    pRw(String.Format("VBT_{0}", dir)) = vbd
                                Case AppBiz.EnumArmPositionType.IsHonsen
                                    pRw(String.Format("VBC_{0}", dir)) = vbd
                                Case Else
                            End Select
                        Case AppBiz.EnumZaiGroupKbType.IsTuriZai
                            Select Case armPositionType
                                Case AppBiz.EnumArmPositionType.IsChisen
                                    pRw(String.Format("VBC_{0}", dir)) = vbd
                                Case AppBiz.EnumArmPositionType.IsHonsen
                                    pRw(String.Format("VBT_{0}", dir)) = vbd
                                Case Else
                            End Select
                        Case AppBiz.EnumZaiGroupKbType.IsSokumenShaZai
                            pRw(String.Format("VBT_{0}", dir)) = vbd
                        Case AppBiz.EnumZaiGroupKbType.IsSokumenTateZai
                            pRw(String.Format("VBC_{0}", dir)) = vbd
                        Case AppBiz.EnumZaiGroupKbType.IsHeimenSuiheiZai
                            pRw(String.Format("VBT_{0}", dir)) = vbd
                        Case Else
                    End Select
            End Select
        Next

    End Sub
#End Region


    ''' <summary>
    ''' Adds up every column whose first name token appears in pColumnsBaseName and returns the size
    ''' of that total. An empty list or no matching columns returns 0.
    ''' </summary>
    Private Function GetSummaryOuryokuColumnsValue(ByVal pRw As DataRow, ByVal pColumnsBaseName() As String) As Decimal
        ' The function name acts as the running total until the final Return.
        GetSummaryOuryokuColumnsValue = 0
        For Each clm As DataColumn In pRw.Table.Columns
            ' AP,ATT,BMC,BMTなど
            Dim clmNames() As String = clm.ColumnName.Split("_"c)
            Dim matchName As String = clmNames(0)

            ' LINQ Contains compares the whole first token exactly and is case-sensitive, so a
            ' base name "AP" matches "AP_1" and "AP_2" but not "APX_1".
            If pColumnsBaseName.Contains(matchName) = False Then
                Continue For
            End If

            '加算
            GetSummaryOuryokuColumnsValue = GetSummaryOuryokuColumnsValue + CDec(pRw(clm.ColumnName))
        Next
        ' The absolute value is taken once, on the total. For example, AP_1 = 4 and AP_2 = -7 sum
        ' to -3 and return 3, not 11.
        Return Math.Abs(GetSummaryOuryokuColumnsValue)
    End Function


End Class
