' Splits the load values of one result row into its C and T columns, writing back into the same
' DataRow. The member-group kind and a start number come from the examination type (UniqueID
' digits, or DivNo and BuzaiGroupKb). KSuiheiType, ArmType and ArmPositionType come from the base
' row pDrBase. Each column named KIND_n is then visited in table order. PF columns are weighed
' against PB_n and the result is routed to PFC/PFT/PBC/PBT_n, while VFU, VFD, VBU and VBD columns
' are copied into VFC/VFT_n or VBC/VBT_n. Some routes add to the existing cell and others
' overwrite it, so target cells must already hold numbers and a second call on one row adds again.
Imports GalveTor.Share
Imports GalveTor.GsAttribute
Imports AppBiz

''' <summary>
''' GC 試験体のデータ
''' </summary>
Partial Public Class ExaminationData

    ' ************************************************
    ' *  機能  ： 押抜Cタイプデータテーブルのデータセット
    ' *  引数  ： pRw, pDrBase, pExaminationType
    ' *  戻り値：
    ' ************************************************
    Private Sub ConvertOuryokuCTDataToDataTable(pRw As DataRow,
                                                pDrBase As DataRow,
                                                pExaminationType As EnumExaminationType)
        Dim lTable As DataTable = pRw.Table
        Dim strStart As String = String.Empty          ' 部材断面番号（開始?）
        Dim strEnd As String = String.Empty          ' 部材断面番号（終了?）

        ' Column prefix for the A value. For each index n, the PF branch reads the cell named by
        ' this prefix, an underscore and n.
        Dim strType As String = EnumStringAttribute.GetValue(EnumOuryokuKType.IsAP, 0)
        ' If pExaminationType matches neither case below, intKBCT stays IsNone and strStart stays
        ' empty. Every Select on intKBCT then falls through, so the call writes nothing to the
        ' row.
        Dim intKBCT As EnumZaiGroupKbType = EnumZaiGroupKbType.IsNone
        Dim intKSType As EnumKSuiheiType = EnumKSuiheiType.IsNone
        Dim intArmType As EnumArmTypeC = EnumArmTypeC.IsNone
        Dim intArmPositionType As EnumArmPositionType = EnumArmPositionType.IsNone
        Select Case pExaminationType
            Case EnumExaminationType.IsBuzaiStrenge
                ' UniqueID is padded to at least two characters; the first character becomes
                ' strStart and the last becomes the group kind. Example: UniqueID 5 gives "05", so
                ' strStart is "0" and intKBCT is 5; UniqueID 23 gives strStart "2" and intKBCT 3.
                strStart = Left(Convert.ToString(pRw("UniqueID")).PadLeft(2, "0"c), 1)
                intKBCT = CInt(Right(Convert.ToString(pRw("UniqueID")).PadLeft(2, "0"c), 1))
            Case EnumExaminationType.IsMomentStrenge
                ' For moment strength the start number and group kind are taken directly from the
                ' row's DivNo and BuzaiGroupKb columns instead of being split out of UniqueID.
                strStart = Convert.ToString(pRw("DivNo"))
                intKBCT = CInt(pRw("BuzaiGroupKb"))
        End Select

        ' These three values come from the base row, not from pRw. KSuiheiType chooses how PF
        ' values are split, ArmType matters only when KSuiheiType is IsSuiheiNotExists, and
        ' ArmPositionType picks the side for IsShuZai and IsTuriZai in the VF/VB cases.
        intKSType = CInt(pDrBase("KSuiheiType"))
        intArmType = CInt(pDrBase("ArmType"))
        intArmPositionType = CInt(pDrBase("ArmPositionType"))

        ' カラムリストを回して値をPF、VFに代入していくイメージ
        ' PL FC FT BC BT
        For Each lClm As DataColumn In pRw.Table.Columns
            ' A column is dispatched only when the whole text before its first underscore equals
            ' one of the kind strings. In a matched case strList(1) is the index n, and a matched
            ' name with no underscore would throw IndexOutOfRangeException.
            Dim strList() As String = lClm.ColumnName.Split("_"c)
            Dim strKind As String = strList(0)
            Select Case strKind
                ' PF_n is paired with the strType-prefixed column and PB_n of the same index. All
                ' three are read before any branch writes, so the writes in this iteration cannot
                ' change the inputs it compares.
                Case EnumStringAttribute.GetValue(EnumKajuShubetsuType.IsPF, 0)
                    '応力度チェックの2個あるのでdiv番号-1+2(-3)つある
                    strEnd = strList(1)
                    ' dblAP is consulted only by the IsHeimenSuiheiZai test, which compares it
                    ' with exactly 1.
                    Dim dblAP As Decimal = ConvertSn.ToDecimalEx(pRw(String.Format("{0}_{1}", strType, strEnd)))     '  A
                    Dim dblKKBF As Decimal = ConvertSn.ToDecimalEx(pRw(lClm.ColumnName))                             '  KKBF
                    Dim dblPB As Decimal = ConvertSn.ToDecimalEx(pRw(String.Format("PB_{0}", strEnd)))               '  PB
                    Dim dblStock As Decimal = 0       ' 格納値

                    Select Case intKSType
                        Case EnumKSuiheiType.IsSuiheiExists
                            ' The sign of KKBF minus PB picks the F or B routing, and its absolute
                            ' value is what gets stored. Example: KKBF 30 and PB 50 gives -20, so
                            ' the negative branch stores or adds 20.
                            dblStock = dblKKBF - dblPB
                            Select Case dblStock
                                ' Zero counts as non-negative, so KKBF equal to PB writes or adds
                                ' 0 on the PFC side.
                                Case Is >= 0
                                    Select Case intKBCT
                                        ' IsShuZai accumulates: the existing PFC_n and PBT_n
                                        ' values are converted with CDec and increased. Those
                                        ' cells must already hold numbers, and running the method
                                        ' twice on one row adds the amount twice.
                                        Case EnumZaiGroupKbType.IsShuZai
                                            ' PFC または PBT へ加算
                                            pRw(String.Format("PFC_{0}", strEnd)) = CDec(pRw(String.Format("PFC_{0}", strEnd))) + Math.Abs(dblStock)
                                            pRw(String.Format("PBT_{0}", strEnd)) = CDec(pRw(String.Format("PBT_{0}", strEnd))) + Math.Abs(dblStock)
                                        ' IsHeimenShaZai overwrites PFC_n and PFT_n instead of
                                        ' adding, so any earlier content of those cells is lost.
                                        Case EnumZaiGroupKbType.IsHeimenShaZai
                                            ' PFC または PFT へ格納
                                            pRw(String.Format("PFC_{0}", strEnd)) = Math.Abs(dblStock)
                                            pRw(String.Format("PFT_{0}", strEnd)) = Math.Abs(dblStock)
                                        ' Only PFT_n is written when A is exactly 1 or the index
                                        ' is one past strStart; otherwise both PFC_n and PFT_n get
                                        ' the value. Example: strStart "2" with PF_3 gives 3 - 1 =
                                        ' 2, so only PFT_3 is set. OrElse skips CInt(strStart)
                                        ' when A is 1; otherwise both strings must parse as
                                        ' integers.
                                        Case EnumZaiGroupKbType.IsHeimenSuiheiZai
                                            '------------------------------------------------------
                                            '	　Axσt ≦ PBの場合　　PFT格納
                                            '	　Axσt > PBの場合	PFC格納
                                            '												PFT格納
                                            '------------------------------------------------------
                                            If dblAP = 1 OrElse (CInt(strEnd) - 1) = CInt(strStart) Then
                                                ' PFT格納
                                                pRw(String.Format("PFT_{0}", strEnd)) = Math.Abs(dblStock)
                                            Else
                                                ' PFC及びPFT格納
                                                pRw(String.Format("PFC_{0}", strEnd)) = Math.Abs(dblStock)
                                                pRw(String.Format("PFT_{0}", strEnd)) = Math.Abs(dblStock)
                                            End If
                                        ' IsTuriZai, IsSokumenTateZai and IsTuriHeimenShaZai match
                                        ' here but write nothing, the same result as an unlisted
                                        ' kind.
                                        Case EnumZaiGroupKbType.IsTuriZai
                                        Case EnumZaiGroupKbType.IsSokumenTateZai
                                        Case EnumZaiGroupKbType.IsTuriHeimenShaZai
                                    End Select
                                ' For a negative remainder the routing mirrors the branch above
                                ' with F and B swapped: PBC stands in for PFC and PFT for PBT. The
                                ' absolute value is still what is stored.
                                Case Else
                                    ' 負の場合の処理
                                    Select Case intKBCT
                                        ' Adds to the existing PBC_n and PFT_n, so these cells
                                        ' have the same numeric-cell requirement as the positive
                                        ' IsShuZai case.
                                        Case EnumZaiGroupKbType.IsShuZai
                                            ' PBC または PFT へ加算
                                            pRw(String.Format("PBC_{0}", strEnd)) = CDec(pRw(String.Format("PBC_{0}", strEnd))) + Math.Abs(dblStock)
                                            pRw(String.Format("PFT_{0}", strEnd)) = CDec(pRw(String.Format("PFT_{0}", strEnd))) + Math.Abs(dblStock)
                                        Case EnumZaiGroupKbType.IsHeimenShaZai
                                            ' PBC または PBT へ格納
                                            pRw(String.Format("PBC_{0}", strEnd)) = Math.Abs(dblStock)
                                            pRw(String.Format("PBT_{0}", strEnd)) = Math.Abs(dblStock)
                                        ' Same test as the positive case: A equal to 1, or an
                                        ' index of strStart + 1, writes PBT_n only. Any other
                                        ' index writes both PBC_n and PBT_n.
                                        Case EnumZaiGroupKbType.IsHeimenSuiheiZai
                                            '------------------------------------------------------
                                            '	　Axσt≦ PBの場合　　PBT格納
                                            '	　Axσt>  PBの場合	PBC格納
                                            '												PBT格納
                                            '------------------------------------------------------
                                            If dblAP = 1 OrElse (CInt(strEnd) - 1) = CInt(strStart) Then
                                                ' PBT格納
                                                pRw(String.Format("PBT_{0}", strEnd)) = Math.Abs(dblStock)
                                            Else
                                                ' PBC及びPBT格納
                                                pRw(String.Format("PBC_{0}", strEnd)) = Math.Abs(dblStock)
                                                pRw(String.Format("PBT_{0}", strEnd)) = Math.Abs(dblStock)
                                            End If
                                    End Select
                            End Select

                        ' In this setting, only index 1 with a Hako arm uses the difference logic.
                        ' Every other index stores the larger of KKBF and PB itself.
                        Case EnumKSuiheiType.IsSuiheiNotExists
                            ' CInt(strEnd) runs for every PF column here, so each PF suffix must
                            ' be an integer. The body of this branch repeats the IsSuiheiExists
                            ' routing exactly.
                            If CInt(strEnd) = 1 AndAlso intArmType = EnumArmTypeC.IsHako Then
                                ' 1) KKBF  - PB	<	0だった場合→PBの値をPF(C,T)にも代入する
                                ' 「PF_通し番号」をPF_1と想定する。
                                dblStock = dblKKBF - dblPB
                                Select Case dblStock
                                    Case Is >= 0
                                        Select Case intKBCT
                                            Case EnumZaiGroupKbType.IsShuZai
                                                ' PFC または PBT へ加算
                                                pRw(String.Format("PFC_{0}", strEnd)) = CDec(pRw(String.Format("PFC_{0}", strEnd))) + Math.Abs(dblStock)
                                                pRw(String.Format("PBT_{0}", strEnd)) = CDec(pRw(String.Format("PBT_{0}", strEnd))) + Math.Abs(dblStock)
                                            Case EnumZaiGroupKbType.IsHeimenShaZai
                                                ' PFC または PFT へ格納
                                                pRw(String.Format("PFC_{0}", strEnd)) = Math.Abs(dblStock)
                                                pRw(String.Format("PFT_{0}", strEnd)) = Math.Abs(dblStock)
                                            Case EnumZaiGroupKbType.IsHeimenSuiheiZai
                                                '------------------------------------------------------
                                                '	　Axσt ≦ PBの場合　　PFT格納
                                                '	　Axσt > PBの場合	PFC格納
                                                '												PFT格納
                                                '------------------------------------------------------
                                                If dblAP = 1 OrElse (CInt(strEnd) - 1) = CInt(strStart) Then
                                                    ' PFT格納
                                                    pRw(String.Format("PFT_{0}", strEnd)) = Math.Abs(dblStock)
                                                Else
                                                    ' PFC及びPFT格納
                                                    pRw(String.Format("PFC_{0}", strEnd)) = Math.Abs(dblStock)
                                                    pRw(String.Format("PFT_{0}", strEnd)) = Math.Abs(dblStock)
                                                End If

                                            Case EnumZaiGroupKbType.IsTuriZai
                                            Case EnumZaiGroupKbType.IsSokumenTateZai
                                            Case EnumZaiGroupKbType.IsTuriHeimenShaZai
                                        End Select
                                    Case Else
                                        ' 負の場合の処理
                                        Select Case intKBCT
                                            Case EnumZaiGroupKbType.IsShuZai
                                                ' PBC または PFT へ加算
                                                pRw(String.Format("PBC_{0}", strEnd)) = CDec(pRw(String.Format("PBC_{0}", strEnd))) + Math.Abs(dblStock)
                                                pRw(String.Format("PFT_{0}", strEnd)) = CDec(pRw(String.Format("PFT_{0}", strEnd))) + Math.Abs(dblStock)
                                            Case EnumZaiGroupKbType.IsHeimenShaZai
                                                ' PBC または PBT へ格納
                                                pRw(String.Format("PBC_{0}", strEnd)) = Math.Abs(dblStock)
                                                pRw(String.Format("PBT_{0}", strEnd)) = Math.Abs(dblStock)
                                            Case EnumZaiGroupKbType.IsHeimenSuiheiZai
                                                '------------------------------------------------------
                                                '	　Axσt≦ PBの場合　　PBT格納
                                                '	　Axσt>  PBの場合	PBC格納
                                                '												PBT格納
                                                '------------------------------------------------------
                                                If dblAP = 1 OrElse (CInt(strEnd) - 1) = CInt(strStart) Then
                                                    ' PBT格納
                                                    pRw(String.Format("PBT_{0}", strEnd)) = Math.Abs(dblStock)
                                                Else
                                                    ' PBC及びPBT格納
                                                    pRw(String.Format("PBC_{0}", strEnd)) = Math.Abs(dblStock)
                                                    pRw(String.Format("PBT_{0}", strEnd)) = Math.Abs(dblStock)
                                                End If
                                        End Select
                                End Select
                            Else
                                ' 3) KKBF＜PBだった場合	→ 単に値をコピー
                                ' 	PFC側:KKBF ⇒PFC　かつ　PFT
                                ' 	PBC側:KKBF ⇒PBT　かつ　PBC
                                Select Case True
                                    ' Select Case True takes the first test that holds, and equal
                                    ' values take this branch. The stored amount is the value
                                    ' itself, not a difference. Example: KKBF 40 and PB 25 adds 40
                                    ' to PFC_n and PBT_n for IsShuZai.
                                    Case dblKKBF >= dblPB      ' PFC\ PBT側
                                        dblStock = dblKKBF
                                        Select Case intKBCT
                                            ' Additive like the other IsShuZai routes, whereas
                                            ' IsHeimenShaZai below overwrites.
                                            Case EnumZaiGroupKbType.IsShuZai
                                                pRw(String.Format("PFC_{0}", strEnd)) = CDec(pRw(String.Format("PFC_{0}", strEnd))) + dblStock
                                                pRw(String.Format("PBT_{0}", strEnd)) = CDec(pRw(String.Format("PBT_{0}", strEnd))) + dblStock
                                            Case EnumZaiGroupKbType.IsHeimenShaZai
                                                pRw(String.Format("PFC_{0}", strEnd)) = dblStock
                                                pRw(String.Format("PFT_{0}", strEnd)) = dblStock
                                            ' These kinds, IsHeimenSuiheiZai included, write
                                            ' nothing on this path, unlike in the difference
                                            ' logic.
                                            Case EnumZaiGroupKbType.IsTuriZai
                                            Case EnumZaiGroupKbType.IsHeimenSuiheiZai
                                            Case EnumZaiGroupKbType.IsSokumenTateZai
                                            Case EnumZaiGroupKbType.IsTuriHeimenShaZai
                                            Case Else

                                        End Select
                                    ' KKBF below PB, so PB is stored. Example: KKBF 10 and PB 25
                                    ' adds 25 to PBC_n and PFT_n for IsShuZai, or sets PBC_n and
                                    ' PBT_n to 25 for IsHeimenShaZai.
                                    Case Else      ' PFT\ PBC
                                        dblStock = dblPB
                                        Select Case intKBCT
                                            Case EnumZaiGroupKbType.IsShuZai
                                                pRw(String.Format("PBC_{0}", strEnd)) = CDec(pRw(String.Format("PBC_{0}", strEnd))) + dblStock
                                                pRw(String.Format("PFT_{0}", strEnd)) = CDec(pRw(String.Format("PFT_{0}", strEnd))) + dblStock
                                            Case EnumZaiGroupKbType.IsHeimenShaZai
                                                pRw(String.Format("PBC_{0}", strEnd)) = dblStock
                                                pRw(String.Format("PBT_{0}", strEnd)) = dblStock
                                            ' Every other kind, IsHeimenSuiheiZai included, writes
                                            ' nothing here.
                                            Case Else

                                        End Select
                                End Select

                            End If
                        ' Any other KSuiheiType, IsNone included, leaves the PF-derived columns
                        ' untouched.
                        Case Else
                    End Select
                ' The VF and VB cases copy the column value unchanged, with no comparison against
                ' PB. Each of their assignments overwrites the target cell rather than adding to
                ' it.
                Case EnumStringAttribute.GetValue(EnumKajuShubetsuType.IsVFU, 0)
                    strEnd = strList(1)
                    Dim dblStock As Decimal = ConvertSn.ToDecimalEx(pRw(lClm.ColumnName))      ' 格納値
                    Select Case intKBCT
                        Case EnumZaiGroupKbType.IsShuZai
                            ' For IsShuZai, IsChisen sends VFU_n to VFC_n and IsHonsen sends it to
                            ' VFT_n. IsTuriZai below reverses this. Any other arm position writes
                            ' nothing.
                            Select Case intArmPositionType
                                Case EnumArmPositionType.IsChisen '直線配管
                                    pRw(String.Format("VFC_{0}", strEnd)) = dblStock
                                Case EnumArmPositionType.IsHonsen '本線配管
                                    pRw(String.Format("VFT_{0}", strEnd)) = dblStock
                                Case Else

                            End Select
                        Case EnumZaiGroupKbType.IsTuriZai
                            Select Case intArmPositionType
                                Case EnumArmPositionType.IsChisen '直線配管
                                    pRw(String.Format("VFT_{0}", strEnd)) = dblStock
                                Case EnumArmPositionType.IsHonsen '本線配管
                                    pRw(String.Format("VFC_{0}", strEnd)) = dblStock
                                Case Else

                            End Select

                        ' These kinds do not depend on arm position: IsSokumenShaZai and
                        ' IsHeimenSuiheiZai go to VFC_n, and IsSokumenTateZai goes to VFT_n.
                        Case EnumZaiGroupKbType.IsSokumenShaZai
                            pRw(String.Format("VFC_{0}", strEnd)) = dblStock
                        Case EnumZaiGroupKbType.IsSokumenTateZai
                            pRw(String.Format("VFT_{0}", strEnd)) = dblStock
                        Case EnumZaiGroupKbType.IsHeimenSuiheiZai
                            pRw(String.Format("VFC_{0}", strEnd)) = dblStock
                        ' IsTuriHeimenShaZai, IsHeimenShaZai and unlisted kinds write nothing for
                        ' VF columns.
                        Case EnumZaiGroupKbType.IsTuriHeimenShaZai
                        Case EnumZaiGroupKbType.IsHeimenShaZai
                        Case Else

                    End Select

                ' In every listed case, VFD_n is routed to the side opposite VFU_n, so a
                ' VFU_n/VFD_n pair fills VFC_n and VFT_n without overwriting each other. Example:
                ' IsShuZai with IsChisen sends VFU_3 to VFC_3 and VFD_3 to VFT_3.
                Case EnumStringAttribute.GetValue(EnumKajuShubetsuType.IsVFD, 0)
                    strEnd = strList(1)
                    Dim dblStock As Decimal = ConvertSn.ToDecimalEx(pRw(lClm.ColumnName))      ' 格納値
                    Select Case intKBCT
                        Case EnumZaiGroupKbType.IsShuZai
                            Select Case intArmPositionType
                                Case EnumArmPositionType.IsChisen '直線配管
                                    pRw(String.Format("VFT_{0}", strEnd)) = dblStock
                                Case EnumArmPositionType.IsHonsen '本線配管
                                    pRw(String.Format("VFC_{0}", strEnd)) = dblStock
                                Case Else
                            End Select
                        Case EnumZaiGroupKbType.IsTuriZai
                            Select Case intArmPositionType
                                Case EnumArmPositionType.IsChisen '直線配管
                                    pRw(String.Format("VFC_{0}", strEnd)) = dblStock
                                Case EnumArmPositionType.IsHonsen '本線配管
                                    pRw(String.Format("VFT_{0}", strEnd)) = dblStock
                                Case Else
                            End Select
                        Case EnumZaiGroupKbType.IsSokumenShaZai
                            pRw(String.Format("VFT_{0}", strEnd)) = dblStock
                        Case EnumZaiGroupKbType.IsSokumenTateZai
                            pRw(String.Format("VFC_{0}", strEnd)) = dblStock
                        Case EnumZaiGroupKbType.IsHeimenSuiheiZai
                            pRw(String.Format("VFT_{0}", strEnd)) = dblStock
                        Case EnumZaiGroupKbType.IsTuriHeimenShaZai
                        Case EnumZaiGroupKbType.IsHeimenShaZai
                        Case Else
                    End Select

                ' VBU and VBD follow the same routing tables as VFU and VFD, writing VBC_n and
                ' VBT_n instead.
                Case EnumStringAttribute.GetValue(EnumKajuShubetsuType.IsVBU, 0)
                    strEnd = strList(1)
                    Dim dblStock As Decimal = ConvertSn.ToDecimalEx(pRw(lClm.ColumnName))      ' 格納値
                    Select Case intKBCT
                        Case EnumZaiGroupKbType.IsShuZai
                            Select Case intArmPositionType
                                Case EnumArmPositionType.IsChisen '直線配管
                                    pRw(String.Format("VBC_{0}", strEnd)) = dblStock
                                Case EnumArmPositionType.IsHonsen '本線配管
                                    pRw(String.Format("VBT_{0}", strEnd)) = dblStock
                                Case Else
                            End Select
                        Case EnumZaiGroupKbType.IsTuriZai
                            Select Case intArmPositionType
                                Case EnumArmPositionType.IsChisen '直線配管
                                    pRw(String.Format("VBT_{0}", strEnd)) = dblStock
                                Case EnumArmPositionType.IsHonsen '本線配管
                                    pRw(String.Format("VBC_{0}", strEnd)) = dblStock
                                Case Else
                            End Select
                        Case EnumZaiGroupKbType.IsSokumenShaZai
                            pRw(String.Format("VBC_{0}", strEnd)) = dblStock
                        Case EnumZaiGroupKbType.IsSokumenTateZai
                            pRw(String.Format("VBT_{0}", strEnd)) = dblStock
                        Case EnumZaiGroupKbType.IsHeimenSuiheiZai
                            pRw(String.Format("VBC_{0}", strEnd)) = dblStock
                        Case EnumZaiGroupKbType.IsTuriHeimenShaZai
                        Case EnumZaiGroupKbType.IsHeimenShaZai
                        Case Else
                    End Select

                ' Mirror of VBU: each listed kind sends VBD_n to the side opposite VBU_n, and
                ' unlisted kinds write nothing.
                Case EnumStringAttribute.GetValue(EnumKajuShubetsuType.IsVBD, 0)
                    strEnd = strList(1)
                    Dim dblStock As Decimal = ConvertSn.ToDecimalEx(pRw(lClm.ColumnName))      ' 格納値
                    Select Case intKBCT
                        Case EnumZaiGroupKbType.IsShuZai
                            Select Case intArmPositionType
                                Case EnumArmPositionType.IsChisen '直線配管
                                    pRw(String.Format("VBT_{0}", strEnd)) = dblStock
                                Case EnumArmPositionType.IsHonsen '本線配管
                                    pRw(String.Format("VBC_{0}", strEnd)) = dblStock
                                Case Else

                            End Select
                        Case EnumZaiGroupKbType.IsTuriZai
                            Select Case intArmPositionType
                                Case EnumArmPositionType.IsChisen '直線配管
                                    pRw(String.Format("VBC_{0}", strEnd)) = dblStock
                                Case EnumArmPositionType.IsHonsen '本線配管
                                    pRw(String.Format("VBT_{0}", strEnd)) = dblStock
                                Case Else

                            End Select

                        Case EnumZaiGroupKbType.IsSokumenShaZai
                            pRw(String.Format("VBT_{0}", strEnd)) = dblStock
                        Case EnumZaiGroupKbType.IsSokumenTateZai
                            pRw(String.Format("VBC_{0}", strEnd)) = dblStock
                        Case EnumZaiGroupKbType.IsHeimenSuiheiZai
                            pRw(String.Format("VBT_{0}", strEnd)) = dblStock
                        Case Else
                    End Select
                ' Any column whose prefix matches no kind string is left as it is.
                Case Else
            End Select
        Next
    End Sub

End Class
