' Splits load-point loads into fore/back, compression/tension and up/down parts and writes them
' into result tables of CalcDataSet for the top and middle stages.
' ConvertLoadPointDataToResultTopKajuFuriwake reads the arm position and arm type of the current
' base row, filters the load rows, then hands them to Type1 or Type2. Type1 copies each row and
' splits every load in half between fore and back. Type2 merges rows by PointName, then lets each
' load fill its own side through SetCalcKajuFuriwakeForFBType. SetCalcVpKajuFuriwake turns one
' load point into two scaled rows, and each Convert routine clears its table first and calls
' AcceptChanges last.
Option Strict On

Imports GrapeCity.ActiveReports
Imports GalveTor.Constants
Imports AppBiz = GalveTor.TALRITEC.AppBiz

Partial Public Class ExaminationData


#Region "演算処理"

#Region "■ 要素ごとの結果"

    ''' <summary>
    ''' 断面から該当する前後の部材群の部材No論理行を取得する
    ''' </summary>
    Private Function GetDivNoInZaiGroup(ByVal pDivNo As Integer, _
                                        ByVal pBuzaiGroup As AppBiz.EnumZaiGroupKbType, _
                                        ByVal pDt As DataTable) As DataRow

        Dim strWhere As String = String.Empty

        Dim sortRw As DataRow()
        sortRw = Nothing
        ' UniqueID is the decimal text of DivNo followed by the group code, the same key
        ' SetOuryokuRowData writes. For example, DivNo 3 and group 2 give the filter DivNo = 3 AND
        ' BuzaiGroupKb = 2 AND UniqueID = 32.
        strWhere = String.Format("DivNo = {0} AND BuzaiGroupKb = {1} AND UniqueID = {0}{1}", pDivNo, CInt(pBuzaiGroup))
        sortRw = pDt.Select(strWhere)

        ' Select can match several rows, but only the first is returned. Nothing comes back when
        ' no row carries the key, so callers must test for Nothing.
        If sortRw.Length > 0 Then
            Return sortRw(0)
        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' 断面から該当する前後の部材群の部材No論理行を取得する
    ''' </summary>
    Private Function GetDivNoInZaiGroup(ByVal pDivNo As Integer, _
                                        ByVal pBeforeSection As Integer, _
                                        ByVal pBuzaiGroup As AppBiz.EnumZaiGroupKbType, _
                                        ByVal pDt As DataTable) As DataRow

        Dim strWhere As String = String.Empty

        Dim sortRw As DataRow()
        sortRw = Nothing
        ' Here the key and DivNo are both taken from pBeforeSection. For
        ' example, pBeforeSection 2 and group 1 look for UniqueID 21 with DivNo 2.
        strWhere = String.Format("DivNo = {2} AND BuzaiGroupKb = {1} AND UniqueID = {2}{1}", pDivNo, CInt(pBuzaiGroup), pBeforeSection)
        sortRw = pDt.Select(strWhere)

        If sortRw.Length > 0 Then
            Return sortRw(0)
        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' 要素ごとの結果データ行情報を取得する
    ''' </summary>
    Private Sub SetOuryokuRowData(ByVal pRw As DataRow, _
                                  ByVal pDivNo As Integer, _
                                  ByVal pBuzaiGroup As AppBiz.EnumZaiGroupKbType, _
                                  ByVal pShubetsuKb As AppBiz.EnumBuzaiCategoryKbType)

        ' The key is built by joining the two numbers as text and converting back. For example,
        ' DivNo 12 and group 3 give "123", which becomes 123. This matches the UniqueID filter
        ' that GetDivNoInZaiGroup uses.
        pRw("UniqueID") = CInt(String.Format("{0}{1}", pDivNo, CInt(pBuzaiGroup)))
        pRw("DivNo") = pDivNo
        pRw("BuzaiGroupKb") = CInt(pBuzaiGroup)
        pRw("ShubetsuKb") = CInt(pShubetsuKb)


    End Sub

#End Region

#Region "■ 最上段"

    ''' <summary>
    ''' 最上段計算部分
    ''' </summary>
    Private Sub ConvertLoadPointDataToResultTopKajuFuriwake(ByVal pDvKajuData As DataView)

        '計算データベースからの取得
        Dim dt As DataTable = CalcDataSet.Tables("DT_ResultTopKajuFuriwake")
        ' ToTable makes a separate copy, so setting RowFilter on dv below does not change the view
        ' the caller passed in.
        Dim dv As DataView = pDvKajuData.ToTable.DefaultView
        Dim rwCurrent As DataRow = _InputData.GetCurrentBaseDataRow

        Dim armPosition As AppBiz.EnumArmPositionType = _
                    CType(rwCurrent("ArmPositionType"), AppBiz.EnumArmPositionType)
        Dim armType As Integer = 0
        Dim strRowFilter As String = String.Empty

        ' The table is emptied before any branch runs. The IsNone branch returns straight after
        ' this, so the table is left empty and AcceptChanges is not reached.
        dt.Clear()

        Select Case armPosition
            Case AppBiz.EnumArmPositionType.IsChisen
                armType = CInt(rwCurrent("ArmType"))

                ' Chisen arms use the same literal filter as ArmType 1 below, and each matching
                ' row is split by Type1.
                strRowFilter = String.Format("PointFBType = {0} AND PointType = {1}", _
                                                    2, _
                                                    1)
                dv.RowFilter = strRowFilter
                Call SetCalcTopKajuFuriwake_Type1(dt, dv)

            Case AppBiz.EnumArmPositionType.IsHonsen
                armType = CInt(rwCurrent("ArmType"))

                '最上段の取得
                Select Case armType
                    Case 1  '前アーム
                        strRowFilter = String.Format("PointFBType = {0} AND PointType = {1}", _
                                                        2, _
                                                        1)
                        dv.RowFilter = strRowFilter
                        Call SetCalcTopKajuFuriwake_Type1(dt, dv)

                    Case 2  'アオリ 単ジブ
                        strRowFilter = String.Format("PointName = '1' AND PointType = {0}", _
                                            1)
                        dv.RowFilter = strRowFilter
                        Call SetCalcTopKajuFuriwake_Type2(dt, dv)

                    Case 3  'アオリ 複ジブ
                        strRowFilter = String.Format("(PointName = '1' OR PointName = '2') AND PointType = {0}", _
                                            1)
                        dv.RowFilter = strRowFilter
                        Call SetCalcTopKajuFuriwake_Type2(dt, dv)

                    Case 4  'アオリ クレーン
                        strRowFilter = String.Format("(PointName = '1' OR PointName = '1-1' OR PointName = '2') AND PointType = {0}", _
                                            1)
                        dv.RowFilter = strRowFilter
                        Call SetCalcTopKajuFuriwake_Type2(dt, dv)
                End Select

            Case AppBiz.EnumArmPositionType.IsNone
                Return

        End Select

        ' Marks every imported and edited row Unchanged, so the result table carries no pending
        ' changes.
        dt.AcceptChanges()

    End Sub

    ''' <summary>
    ''' 計算結果の設定処理（最上段）
    ''' </summary>
    Private Sub SetCalcTopKajuFuriwake_Type1(ByVal pDt As DataTable, _
                                             ByVal pDvKaju As DataView)

        Dim Hc As Decimal = 0
        Dim Ha As Decimal = 0

        Dim P As Decimal = 0

        Dim Vc As Decimal = 0
        Dim Va As Decimal = 0

        ' Each filtered load row gets its own result row, so the output has as many rows as the
        ' filtered view.
        For Each rwView As DataRowView In pDvKaju

            pDt.ImportRow(rwView.Row)
            ' ImportRow appends at the end, so the last row is the copy just made, and the
            ' computed columns are written onto it.
            Dim rwTarget As DataRow = pDt.Rows(pDt.Rows.Count - 1)

            ' These totals are declared inside the loop, so every row starts from zero and values
            ' never carry over between rows.
            Dim HFC As Decimal = 0
            Dim HFT As Decimal = 0
            Dim HBC As Decimal = 0
            Dim HBT As Decimal = 0

            Dim VFD As Decimal = 0
            Dim VFU As Decimal = 0
            Dim VBD As Decimal = 0
            Dim VBU As Decimal = 0

            Hc = CDec(rwView("SuiheiKaju_Hc"))
            Ha = CDec(rwView("SuiheiKaju_Ha"))

            rwTarget("HcF") = Hc
            rwTarget("HaF") = Ha

            ' Half of Hc goes to each of the four horizontal parts. For example, Hc = 10 gives 5
            ' to each of HFC, HFT, HBC and HBT.
            HFC += Hc * CDec(0.5)
            HFT += Hc * CDec(0.5)
            HBC += Hc * CDec(0.5)
            HBT += Hc * CDec(0.5)

            ' Half of |Ha| goes to both fore and back on the side GetSuihei_H_KajuCTType chooses.
            ' With Hc = 10 and Ha = 4 classed as compression, HFC = HBC = 7 and HFT = HBT = 5. If
            ' neither case matches, only the Hc halves remain.
            Select Case GetSuihei_H_KajuCTType(Ha, False)
                Case AppBiz.EnumCTType.IsCompression
                    HFC += Math.Abs(Ha * CDec(0.5))
                    HBC += Math.Abs(Ha * CDec(0.5))

                Case AppBiz.EnumCTType.IsTension
                    HFT += Math.Abs(Ha * CDec(0.5))
                    HBT += Math.Abs(Ha * CDec(0.5))
            End Select

            rwTarget("HFC") = HFC
            rwTarget("HBC") = HBC
            rwTarget("HFT") = HFT
            rwTarget("HBT") = HBT

            P = CDec(rwView("SuiheiKaju_P"))

            rwTarget("PpF") = P

            ' A negative P is stored as its magnitude in PF. Zero or positive P goes to PB. Only
            ' one of the two columns is written per row.
            Select Case P
                Case Is < 0D
                    rwTarget("PF") = Math.Abs(P)

                Case Else
                    rwTarget("PB") = Math.Abs(P)
            End Select

            Vc = CDec(rwView("SuichokuKaju_Vc"))
            Va = CDec(rwView("SuichokuKaju_Va"))

            rwTarget("VcF") = Vc
            rwTarget("VaF") = Va

            ' Vc always counts as downward, half to fore and half to back. For example, Vc = 8 and
            ' Va = -6 classed as up give VFD = VBD = 4 and VFU = VBU = 3.
            VFD += Vc * CDec(0.5)
            VBD += Vc * CDec(0.5)

            Select Case GetSuichoku_V_KajuUDType(Va, False)
                Case AppBiz.EnumUDType.IsDown
                    VFD += Math.Abs(Va * CDec(0.5))
                    VBD += Math.Abs(Va * CDec(0.5))

                Case AppBiz.EnumUDType.IsUp
                    VFU += Math.Abs(Va * CDec(0.5))
                    VBU += Math.Abs(Va * CDec(0.5))

            End Select

            rwTarget("VFU") = VFU
            rwTarget("VBU") = VBU
            rwTarget("VFD") = VFD
            rwTarget("VBD") = VBD

        Next
    End Sub

    ''' <summary>
    ''' 計算結果の設定処理（最上段）
    ''' </summary>
    Private Sub SetCalcTopKajuFuriwake_Type2(ByVal pDt As DataTable, _
                                             ByVal pDvKaju As DataView)

        Dim Vc As Decimal = 0
        Dim Va As Decimal = 0

        Dim VF As Decimal = 0
        Dim VB As Decimal = 0

        '初期化
        Dim bolFlag As Boolean = True

        ' First pass: a load row is imported only if no row with the same PointName is already in
        ' pDt. Fore and back loads of one point therefore share a single result row.
        For Each rwPointView As DataRowView In pDvKaju
            For Each rwTView As DataRowView In pDt.DefaultView
                If CStr(rwPointView("PointName")) = CStr(rwTView("PointName")) Then
                    bolFlag = False
                End If
            Next
            If bolFlag = True Then
                pDt.ImportRow(rwPointView.Row)
            End If
            bolFlag = True
        Next

        ' Second pass: every load row, including those skipped as duplicates above, writes its own
        ' side's columns into the shared row for its PointName.
        If pDt.Rows.Count > 0 Then
            For Each rwView As DataRowView In pDvKaju

                Call SetCalcKajuFuriwakeForFBType(pDt.DefaultView, rwView)

            Next
            pDt.AcceptChanges()
        End If

    End Sub

#End Region

#Region "■ 中段"

    ''' <summary>
    ''' 中段 計算結果の設定処理
    ''' </summary>
    Private Sub SetCalcKajuFuriwakeForFBType(ByVal pDv As DataView, _
                                             ByVal pRvKaju As DataRowView)

        Dim Hc As Decimal = 0
        Dim Ha As Decimal = 0
        Dim HFC As Decimal = 0
        Dim HFT As Decimal = 0
        Dim HBC As Decimal = 0
        Dim HBT As Decimal = 0

        Dim P As Decimal = 0

        Dim Vc As Decimal = 0
        Dim Va As Decimal = 0
        Dim VFD As Decimal = 0
        Dim VFU As Decimal = 0
        Dim VBD As Decimal = 0
        Dim VBU As Decimal = 0

        Dim PointName As String = CStr(pRvKaju("PointName"))

        ' Scans the whole view and keeps the last row whose PointName matches. The view must hold
        ' such a row, which the import pass in Type2 ensures, because the writes below go through
        ' rwView.
        Dim rwView As DataRowView = Nothing
        For Each rw As DataRowView In pDv
            If CStr(rw("PointName")) = PointName Then
                rwView = rw
            End If
        Next

        ' PointFBType decides whether this load fills the F columns or the B columns. A value that
        ' is neither fore nor back writes nothing.
        Dim FBType As AppBiz.EnumPointFBType = CType(pRvKaju("PointFBType"), AppBiz.EnumPointFBType)

        Hc = CDec(pRvKaju("SuiheiKaju_Hc"))
        Ha = CDec(pRvKaju("SuiheiKaju_Ha"))

        ' Unlike Type1, the full Hc goes to one side only. For example, a fore load with Hc = 10
        ' and Ha = -4 classed as tension gives HFC = 10, HFT = 14 and HaF = -4.
        Select Case FBType
            Case AppBiz.EnumPointFBType.IsFore
                HFC += Hc
                HFT += Hc
                rwView("HcF") = Hc

            Case AppBiz.EnumPointFBType.IsBack
                HBC += Hc
                HBT += Hc
                rwView("HcB") = Hc

        End Select

        ' HaF or HaB is written only when Ha is classed as compression or tension. Otherwise the
        ' column keeps whatever it held.
        Select Case GetSuihei_H_KajuCTType(Ha, False)
            Case AppBiz.EnumCTType.IsCompression
                Select Case FBType
                    Case AppBiz.EnumPointFBType.IsFore
                        HFC += Math.Abs(Ha)
                        rwView("HaF") = Ha

                    Case AppBiz.EnumPointFBType.IsBack
                        HBC += Math.Abs(Ha)
                        rwView("HaB") = Ha

                End Select

            Case AppBiz.EnumCTType.IsTension
                Select Case FBType
                    Case AppBiz.EnumPointFBType.IsFore
                        HFT += Math.Abs(Ha)
                        rwView("HaF") = Ha

                    Case AppBiz.EnumPointFBType.IsBack
                        HBT += Math.Abs(Ha)
                        rwView("HaB") = Ha

                End Select
        End Select

        ' P is stored with its sign in both the Pp and P columns of its side. Type1 instead stores
        ' the magnitude in PF or PB.
        P = CDec(pRvKaju("SuiheiKaju_P"))

        Select Case FBType
            Case AppBiz.EnumPointFBType.IsFore
                rwView("PpF") = P
                rwView("PF") = P

            Case AppBiz.EnumPointFBType.IsBack
                rwView("PpB") = P
                rwView("PB") = P

        End Select

        Vc = CDec(pRvKaju("SuichokuKaju_Vc"))
        Va = CDec(pRvKaju("SuichokuKaju_Va"))

        Select Case FBType
            Case AppBiz.EnumPointFBType.IsFore
                VFD += Vc
                rwView("VcF") = Vc

            Case AppBiz.EnumPointFBType.IsBack
                VBD += Vc
                rwView("VcB") = Vc

        End Select


        ' |Va| is added to the down or up total of this load's side only. Vc has already been
        ' counted as down above.
        Select Case GetSuichoku_V_KajuUDType(Va, False)
            Case AppBiz.EnumUDType.IsDown
                Select Case FBType
                    Case AppBiz.EnumPointFBType.IsFore
                        VFD += Math.Abs(Va)
                        rwView("VaF") = Va

                    Case AppBiz.EnumPointFBType.IsBack
                        VBD += Math.Abs(Va)
                        rwView("VaB") = Va

                End Select

            Case AppBiz.EnumUDType.IsUp
                Select Case FBType
                    Case AppBiz.EnumPointFBType.IsFore
                        VFU += Math.Abs(Va)
                        rwView("VaF") = Va

                    Case AppBiz.EnumPointFBType.IsBack
                        VBU += Math.Abs(Va)
                        rwView("VaB") = Va

                End Select

        End Select

        ' Only the four totals of this load's side are written. The other side's columns stay
        ' untouched, so a later call for the opposite side can fill them in the same row.
        Select Case FBType
            Case AppBiz.EnumPointFBType.IsFore
                rwView("HFC") = HFC
                rwView("HFT") = HFT

                rwView("VFU") = VFU
                rwView("VFD") = VFD

            Case AppBiz.EnumPointFBType.IsBack
                rwView("HBC") = HBC
                rwView("HBT") = HBT

                rwView("VBU") = VBU
                rwView("VBD") = VBD

        End Select

    End Sub

    ''' <summary>
    ''' 中段 計算結果の設定処理（Pｐ用）
    ''' </summary>
    Private Sub SetCalcKajuFuriwakeForFBType(ByVal pRw As DataRow, _
                                             ByVal pRvKaju As DataRowView)

        Dim Hc As Decimal = 0
        Dim Ha As Decimal = 0
        Dim HFC As Decimal = 0
        Dim HFT As Decimal = 0
        Dim HBC As Decimal = 0
        Dim HBT As Decimal = 0

        Dim P As Decimal = 0

        Dim Vc As Decimal = 0
        Dim Va As Decimal = 0
        Dim VFD As Decimal = 0
        Dim VFU As Decimal = 0
        Dim VBD As Decimal = 0
        Dim VBU As Decimal = 0

        ' Uses the same rules as the DataView overload, but writes straight into the row the
        ' caller passes. There is no PointName lookup, so the caller chooses the target row.
        Dim FBType As AppBiz.EnumPointFBType = CType(pRvKaju("PointFBType"), AppBiz.EnumPointFBType)

        Hc = CDec(pRvKaju("SuiheiKaju_Hc"))
        Ha = CDec(pRvKaju("SuiheiKaju_Ha"))

        Select Case FBType
            Case AppBiz.EnumPointFBType.IsFore
                HFC += Hc
                HFT += Hc
                pRw("HcF") = Hc

            Case AppBiz.EnumPointFBType.IsBack
                HBC += Hc
                HBT += Hc
                pRw("HcB") = Hc

        End Select

        Select Case GetSuihei_H_KajuCTType(Ha, False)
            Case AppBiz.EnumCTType.IsCompression
                Select Case FBType
                    Case AppBiz.EnumPointFBType.IsFore
                        HFC += Math.Abs(Ha)
                        pRw("HaF") = Ha

                    Case AppBiz.EnumPointFBType.IsBack
                        HBC += Math.Abs(Ha)
                        pRw("HaB") = Ha

                End Select

            Case AppBiz.EnumCTType.IsTension
                Select Case FBType
                    Case AppBiz.EnumPointFBType.IsFore
                        HFT += Math.Abs(Ha)
                        pRw("HaF") = Ha

                    Case AppBiz.EnumPointFBType.IsBack
                        HBT += Math.Abs(Ha)
                        pRw("HaB") = Ha

                End Select
        End Select

        P = CDec(pRvKaju("SuiheiKaju_P"))

        Select Case FBType
            Case AppBiz.EnumPointFBType.IsFore
                pRw("PpF") = P
                pRw("PF") = P

            Case AppBiz.EnumPointFBType.IsBack
                pRw("PpB") = P
                pRw("PB") = P

        End Select

        Vc = CDec(pRvKaju("SuichokuKaju_Vc"))
        Va = CDec(pRvKaju("SuichokuKaju_Va"))

        Select Case FBType
            Case AppBiz.EnumPointFBType.IsFore
                VFD += Vc
                pRw("VcF") = Vc

            Case AppBiz.EnumPointFBType.IsBack
                VBD += Vc
                pRw("VcB") = Vc

        End Select


        Select Case GetSuichoku_V_KajuUDType(Va, False)
            Case AppBiz.EnumUDType.IsDown
                Select Case FBType
                    Case AppBiz.EnumPointFBType.IsFore
                        VFD += Math.Abs(Va)
                        pRw("VaF") = Va

                    Case AppBiz.EnumPointFBType.IsBack
                        VBD += Math.Abs(Va)
                        pRw("VaB") = Va

                End Select

            Case AppBiz.EnumUDType.IsUp
                Select Case FBType
                    Case AppBiz.EnumPointFBType.IsFore
                        VFU += Math.Abs(Va)
                        pRw("VaF") = Va

                    Case AppBiz.EnumPointFBType.IsBack
                        VBU += Math.Abs(Va)
                        pRw("VaB") = Va

                End Select

        End Select

        Select Case FBType
            Case AppBiz.EnumPointFBType.IsFore
                pRw("HFC") = HFC
                pRw("HFT") = HFT

                pRw("VFU") = VFU
                pRw("VFD") = VFD

            Case AppBiz.EnumPointFBType.IsBack
                pRw("HBC") = HBC
                pRw("HBT") = HBT

                pRw("VBU") = VBU
                pRw("VBD") = VBD

        End Select

    End Sub

#End Region

#Region "■ V方向外力計算"

    ''' <summary>
    ''' V方向外力計算部分
    ''' </summary>
    Private Sub SetCalcVpKajuFuriwake(ByVal pDt As DataTable, _
                                      ByVal pDvKaju As DataView, _
                                      ByVal pVType As AppBiz.EnumVGaishiType)

        Dim Hc As Decimal = 0
        Dim Ha As Decimal = 0
        Dim HFC As Decimal = 0
        Dim HFT As Decimal = 0
        Dim HBC As Decimal = 0
        Dim HBT As Decimal = 0

        Dim P As Decimal = 0

        Dim Vc As Decimal = 0
        Dim Va As Decimal = 0
        Dim VFD As Decimal = 0
        Dim VFU As Decimal = 0
        Dim VBD As Decimal = 0
        Dim VBU As Decimal = 0

        ' Only the first row of the view is used, and the view must hold at least one row.
        Dim rwSource As DataRowView = pDvKaju(0)
        ' The same load is imported twice, giving the two rows that get the fore and back point
        ' numbers at the end.
        pDt.ImportRow(rwSource.Row)
        pDt.ImportRow(rwSource.Row)
        Dim rwTarget As DataRow = pDt.NewRow

        ' Decimal Nothing is 0, so a pVType not listed below would scale every value to zero.
        Dim gaishiKb As Decimal = Nothing

        Dim PointName As String = CStr(rwSource("PointName"))
        Dim PointNoF As Integer = 0
        Dim PointNoB As Integer = 0

        ' The first character gives the fore point number and the third gives the back one. For
        ' example, "1-2" gives PointNoF = 1 and PointNoB = 2. A character that fails to parse
        ' leaves 0, and a name shorter than three characters makes Substring throw.
        Int32.TryParse(PointName.Substring(0, 1), PointNoF)
        Int32.TryParse(PointName.Substring(2, 1), PointNoB)

        Select Case pVType
            Case AppBiz.EnumVGaishiType.IsKensui
                gaishiKb = 1D

            Case AppBiz.EnumVGaishiType.IsChokan
                gaishiKb = CDec(0.5D)

            ' This return comes after the two imports, so those rows stay in pDt with their source
            ' values and no PointNo set.
            Case AppBiz.EnumVGaishiType.IsNone
                Return

        End Select

        ' The loop covers every row in pDt, not only the two just imported. Each pass recomputes
        ' the same scaled values from rwSource.
        For i As Integer = 0 To pDt.Rows.Count - 1


            ' All five loads are multiplied by the factor. For example, under IsChokan, Hc = 10
            ' becomes 5, and each half-split then gives 2.5.
            Hc = CDec(rwSource("SuiheiKaju_Hc")) * gaishiKb
            Ha = CDec(rwSource("SuiheiKaju_Ha")) * gaishiKb

            P = CDec(rwSource("SuiheiKaju_P")) * gaishiKb

            Vc = CDec(rwSource("SuichokuKaju_Vc")) * gaishiKb
            Va = CDec(rwSource("SuichokuKaju_Va")) * gaishiKb

            rwTarget = pDt.Rows(i)

            rwTarget("Hc") = Hc
            rwTarget("Ha") = Ha

            HFC += Hc * CDec(0.5)
            HFT += Hc * CDec(0.5)
            HBC += Hc * CDec(0.5)
            HBT += Hc * CDec(0.5)

            Select Case GetSuihei_H_KajuCTType(Ha, False)
                Case AppBiz.EnumCTType.IsCompression
                    HFC += Math.Abs(Ha * CDec(0.5))
                    HBC += Math.Abs(Ha * CDec(0.5))

                Case AppBiz.EnumCTType.IsTension
                    HFT += Math.Abs(Ha * CDec(0.5))
                    HBT += Math.Abs(Ha * CDec(0.5))
            End Select

            Select Case pVType
                Case AppBiz.EnumVGaishiType.IsKensui
                    ' Under IsKensui the first row carries only the compression totals and every
                    ' later row only the tension totals. Under IsChokan every row gets all four.
                    Select Case i
                        Case 0
                            rwTarget("HFC") = HFC
                            rwTarget("HBC") = HBC

                            rwTarget("HFT") = 0D
                            rwTarget("HBT") = 0D

                        Case Else
                            rwTarget("HFC") = 0D
                            rwTarget("HBC") = 0D

                            rwTarget("HFT") = HFT
                            rwTarget("HBT") = HBT

                    End Select

                Case AppBiz.EnumVGaishiType.IsChokan
                    rwTarget("HFC") = HFC
                    rwTarget("HBC") = HBC

                    rwTarget("HFT") = HFT
                    rwTarget("HBT") = HBT

            End Select

            rwTarget("Pp") = P

            ' The last row splits |P| evenly between PF and PB, while earlier rows put all of it
            ' on one side by sign. For example, P = -8 gives PF = 8 on row 0 and PF = PB = 4 on
            ' row 1.
            If i = pDt.Rows.Count - 1 Then
                rwTarget("PF") = Math.Abs(P) / 2D
                rwTarget("PB") = Math.Abs(P) / 2D

            Else
                Select Case P
                    Case Is < 0D
                        rwTarget("PF") = Math.Abs(P)

                    Case Else
                        rwTarget("PB") = Math.Abs(P)

                End Select
            End If

            rwTarget("Vc") = Vc
            rwTarget("Va") = Va

            VFD += Vc * CDec(0.5)
            VBD += Vc * CDec(0.5)

            Select Case GetSuichoku_V_KajuUDType(Va, False)
                Case AppBiz.EnumUDType.IsDown
                    VFD += Math.Abs(Va * CDec(0.5))
                    VBD += Math.Abs(Va * CDec(0.5))

                Case AppBiz.EnumUDType.IsUp
                    VFU += Math.Abs(Va * CDec(0.5))
                    VBU += Math.Abs(Va * CDec(0.5))

            End Select

            rwTarget("VFU") = VFU
            rwTarget("VBU") = VBU
            rwTarget("VFD") = VFD
            rwTarget("VBD") = VBD

            ' The totals live outside the loop, so they must go back to zero here. Otherwise the
            ' second row would add its halves on top of the first row's totals.
            HFC = Nothing
            HFT = Nothing
            HBC = Nothing
            HBT = Nothing

            VFD = Nothing
            VFU = Nothing
            VBD = Nothing
            VBU = Nothing

        Next

        ' The fore number goes on the first row and the back number on the second. This relies on
        ' pDt holding at least two rows, which the double import ensures.
        pDt.Rows(0).Item("PointNo") = PointNoF
        pDt.Rows(1).Item("PointNo") = PointNoB

    End Sub

#End Region

    ''' <summary>
    ''' 載荷点データから編成結果データを中段において作成する
    ''' </summary>
    Private Sub ConvertLoadPointDataToResultMiddleKajuFuriwake(ByVal pDvKajuData As DataView)

        '計算データの取得
        Dim dtResult As DataTable = CalcDataSet.Tables("DT_ResultMiddleKajuFuriwake")
        ' DataTableCollection returns Nothing for a name it does not hold, which is what the check
        ' below guards against.
        Dim dtBuzai As DataTable = CalcDataSet.Tables("DT_ResultBuzaiLength")
        Dim dvBuzai As DataView
        Dim dvKajuData As DataView = pDvKajuData.ToTable.DefaultView
        Dim rwCurrent As DataRow = _InputData.GetCurrentBaseDataRow()

        dvBuzai = Nothing

        Dim DivCount As Integer             '分割数
        Dim strWhere As String = String.Empty

        ' The division count is read from the current base row and passed on unchanged to
        ' SetCalcMiddleKajuFuriwake.
        DivCount = CInt(rwCurrent("DivCount"))

        '中段編成結果データの初期化
        dtResult.Clear()

        ' The result table has already been cleared, so a missing member table leaves it empty and
        ' skips AcceptChanges.
        If dtBuzai Is Nothing Then
            Return
        End If

        '中段編成結果計算処理
        strWhere = String.Format("BuzaiGroupType = {0}", 1)
        ' Keeps only members with BuzaiGroupType 1 and only current rows, so deleted rows are left
        ' out of the calculation.
        dvBuzai = New DataView(dtBuzai, strWhere, String.Empty, DataViewRowState.CurrentRows)
        ' The load rows reach SetCalcMiddleKajuFuriwake ordered by PointNo, then by PointName, on
        ' the copied table, so the caller's view keeps its own order.
        dvKajuData.Sort = "PointNo ASC , PointName ASC"
        SetCalcMiddleKajuFuriwake(dtResult, dvKajuData, dvBuzai, DivCount)

        ' Marks the rows written by SetCalcMiddleKajuFuriwake as Unchanged.
        dtResult.AcceptChanges()

    End Sub

#End Region

End Class
