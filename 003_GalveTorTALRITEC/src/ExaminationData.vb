' Runs the calculation pass for the current base row of an InputData and fills the result tables
' that live in AppBiz.AppCalcSet. The constructor registers the result table schemas by name, and
' ExaminationRun and the CalcTaniOuryoku_K family then fetch those tables by the same names, so
' the constructor must run first. ExaminationRun reads the base row, adjusts the division count,
' and filters the member and load point tables into DataViews. It then calls a fixed sequence of
' conversion steps, each consuming tables filled by earlier ones. CalcTaniOuryoku_K dispatches on
' position and arm type, and Type1 first builds an angle list that the coefficient step reads.
Option Explicit On
Imports System.Diagnostics.CodeAnalysis
Imports GalveTor.Share
Imports GalveTor.Collections
Partial Public Class ExaminationData

#Region "定数定義"
    ''' <summary>
    ''' Verdict texts kept with their exact characters, including the full-width exclamation mark in
    ''' the NOT O.K text.
    ''' </summary>
    Friend Const SAFE_HANTEI_OK As String = "O.K"
    Friend Const SAFE_HANTEI_NOTOK As String = "NOT O.K！"
#End Region

#Region "変数定義"
    ''' <summary>
    ''' Replaced at the start of every ExaminationRun and kept afterwards, so it holds the InputData
    ''' of the latest run.
    ''' </summary>
    Private _InputData As InputData = Nothing    ''// カレントのInputData
    ''' <summary>
    ''' 検定処理の結果格納テーブルを保持するデータセット
    ''' </summary>
    Friend ReadOnly Property CalcDataSet As DataSet
        Get
            ' Every result table is fetched by name from this set, which is the same set the
            ' constructor registers its schemas into.
            Return AppBiz.AppCalcSet
        End Get
    End Property
    '' 繰り返し処理を行う場合に変数の宣言番地が一定になるように変数定義をここ集める

    Private _DrBase As DataRow

    ''' <summary>
    ''' Assigned only after ExaminationRun finds a base row, so a run that finds none leaves the
    ''' previous row in place.
    ''' </summary>
    Private Property DrBase As DataRow
        Get
            Return _DrBase
        End Get
        Set(ByVal value As DataRow)
            _DrBase = value
        End Set
    End Property

    ''' <summary>
    ''' Reset to False at the start of each ExaminationRun and exposed read-only through NotOKFlg.
    ''' </summary>
    Private _NotOKFlg As Boolean = False

    Friend ReadOnly Property NotOKFlg As Boolean
        Get
            Return _NotOKFlg
        End Get
    End Property

#End Region

#Region "コンストラクタ"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
        DrBase = Nothing

        ''// ここで検定処理の結果格納用のテーブルスキーマを作成する。

        Dim nCol As New CollectionEx
        Dim dt As DataTable = Nothing

        ' The same schema method is called twice, and each table is renamed before it is added,
        ' giving DT_ResultTaniOuryokuK and DT_ResultTaniOuryokuKV, which CalcTaniOuryoku_K_Type1
        ' later fetches and clears by those names.
        dt = AppBiz.GetResultTaniOuryokuKSchema()
        dt.TableName = "DT_ResultTaniOuryokuK"
        nCol.Add(dt, dt.TableName)

        dt = AppBiz.GetResultTaniOuryokuKSchema()
        dt.TableName = "DT_ResultTaniOuryokuKV"
        nCol.Add(dt, dt.TableName)


        ' From here on, each table keeps the TableName its schema method assigns, and that name
        ' becomes its key in nCol.
        dt = AppBiz.GetResultTopKajuFuriwakeSchema()
        nCol.Add(dt, dt.TableName)

        dt = AppBiz.GetResultMiddlePointKajuFuriwakeSchema()
        nCol.Add(dt, dt.TableName)

        dt = AppBiz.GetResultVKajuFuriwakeSchema()
        nCol.Add(dt, dt.TableName)

        dt = AppBiz.GetResultKajuFuriwakeShukeiSchema()
        nCol.Add(dt, dt.TableName)

        dt = AppBiz.GetResultVKajuFuriwakeShukeiSchema()
        nCol.Add(dt, dt.TableName)

        dt = AppBiz.GetResultStrengeExaminationSchema()
        nCol.Add(dt, dt.TableName)

        dt = AppBiz.GetResultJikuryokuShukeiSchema()
        nCol.Add(dt, dt.TableName)

        dt = AppBiz.GetResultJikuryokuShukeiSchemaV()
        nCol.Add(dt, dt.TableName)

        dt = AppBiz.GetResultJikuryokuShukeiSchemaVSum()
        nCol.Add(dt, dt.TableName)

        dt = AppBiz.GetResultMomentExaminationSchema()
        nCol.Add(dt, dt.TableName)

        ' Registers every collected table into AppCalcSet; the names used here are the ones the
        ' calculation steps look up.
        AppBiz.RedistryDataTableForDataSet(nCol, AppBiz.AppCalcSet)
    End Sub
#End Region

#Region "メソッド"

    ''' <summary>
    ''' ACT-3_療養型対応 検定処理を実行する
    ''' </summary>
    ''' <param name="pInputData"></param>
    ''' <remarks></remarks>
    Friend Sub ExaminationRun(ByVal pInputData As InputData)
        Dim zaishitsu As String = String.Empty
        Dim divCount As Integer = 0
        Dim nDrBase As DataRow = Nothing
        Dim dv As DataView = Nothing


        _NotOKFlg = False


        ''// プロパティを更新する
        _InputData = pInputData
        ' When there is no current base row, the run stops before any table is touched, so the
        ' result tables keep whatever the previous run left in them.
        nDrBase = _InputData.GetCurrentBaseDataRow

        If (nDrBase Is Nothing) Then
            Exit Sub
        End If
        DrBase = nDrBase

        Dim armtype As Integer = CInt(nDrBase("ArmType"))
        ' ArmPositionType is cast to the enum and back to Integer, then compared with
        ' EnumArmPositionType members further down.
        Dim positiontype As Integer = CInt(DirectCast(nDrBase("ArmPositionType"), EnumArmPositionType))
        Dim vgaishiType As EnumVGaishiType = DirectCast(nDrBase("VGaishiType"), EnumVGaishiType)

        ''V荷重振り分け
        Dim dtVKajuFuriwake As DataTable = CalcDataSet.Tables("DT_ResultVKajuFuriwake")
        ''V荷重振り分け集計
        Dim dtVKajuFuriwakeShukei As DataTable = CalcDataSet.Tables("DT_ResultVKajuFuriwakeShukei")
        ''V軸力集計
        Dim dtVJikuryokuShukei As DataTable = CalcDataSet.Tables("DT_ResultJikuryokuShukeiV")

        Dim dtVOuryoku As DataTable = CalcDataSet.Tables("DT_ResultOuryokuV")
        Dim dtVTaniOuryoku As DataTable = CalcDataSet.Tables("DT_ResultTaniOuryokuKV")


        Dim nColc As New List(Of DataTable)

        nColc.Add(dtVKajuFuriwake)
        nColc.Add(dtVKajuFuriwakeShukei)
        nColc.Add(dtVJikuryokuShukei)
        nColc.Add(dtVOuryoku)
        nColc.Add(dtVTaniOuryoku)

        Dim loadSelectedFlg As Boolean = False

        ' loadSelectedFlg can become True only when VGaishiType is not IsNone, and then only from
        ' the first PointNo = 0 row; with no such row it stays False.
        If vgaishiType <> EnumVGaishiType.IsNone Then
            ''その他外指で中間点荷重指定の場合、: UtilSelectLoadPointと等価な処理
            Dim rows() As DataRow = pInputData.InputLoadPointDataTable.Select("PointNo = 0")
            If rows.Count() > 0 Then
                loadSelectedFlg = CBool(rows(0)("LoadSelectedFlg"))
            End If
        End If

        divCount = CInt(nDrBase("DivCount"))

        ''// 分力長さLs最大値というか、分力数を求める。
        ''// 完全に検定処理独自の計算の為、検定処理内でコールする
        ''  入力情報は必要数入っているので、不足数を表す。
        AppBiz.CalcBuzaiLength_L_New(divCount, pInputData)
        ' Only for Honsen arms is the count raised: Is2ten adds 1 and Is3ten adds 2. With DivCount
        ' 4 and Is3ten, divCount becomes 6, so the member filter below takes DivGroup <= 6 and
        ' CalcTaniOuryoku_K receives 6.
        If positiontype = EnumArmPositionType.IsHonsen Then

            Select Case armtype
                Case EnumArmTypeC.Is2ten
                    divCount = divCount + 1
                Case EnumArmTypeC.Is3ten
                    divCount = divCount + 2
            End Select
        End If

        ''// 検定処理実行

        ''// 検定処理〜分力荷重
        zaishitsu = String.Format("DataNo = {0} AND DivGroup <= {1} AND DisplayFlg = 'True'", pInputData.CurrentDataNo, divCount)

        ' Keeps the rows of the current DataNo whose DivGroup is within the adjusted divCount and
        ' whose DisplayFlg compares equal to the text 'True', ordered by ShubetsuKb, UniqueID and
        ' BuzaiNo.
        dv = New DataView(pInputData.InputBuzaiDataTableVSum, zaishitsu, _
                            "ShubetsuKb,UniqueID,BuzaiNo", DataViewRowState.CurrentRows)
        ConvertBuzaiDataToResultStrengeExamination(dv)

        ''// 検定処理〜単位荷重Ks
        CalcTaniOuryoku_K(divCount, pInputData)

        ''// 検定処理〜荷重振り分け

        ''// トップ荷重振り分け
        ''// 中間点荷重振り分け

        zaishitsu = String.Format("DataNo = {0}", pInputData.CurrentDataNo)
        ' This view, ordered by PointFBType then PointNo, is shared by the top, middle, V and
        ' shukei conversions, so its filter applies to all of them.
        dv = New DataView(pInputData.InputLoadPointDataTable, zaishitsu, _
                          "PointFBType, PointNo", DataViewRowState.CurrentRows)
        ConvertLoadPointDataToResultTopKajuFuriwake(dv)
        ConvertLoadPointDataToResultMiddleKajuFuriwake(dv)

        ' With a V middle point load, the V tables are filled. Otherwise, the five V tables are
        ' cleared so rows from an earlier run cannot reach the later summing steps.
        If loadSelectedFlg Then
            ' ''Ｖ外指の中間点荷重有り

            ConvertVKajuFuriwakeData(dv, vgaishiType)
        Else
            For Each dt As DataTable In nColc
                ' A name lookup on DataSet.Tables yields Nothing for a table that is not in the
                ' set, and such entries are skipped here.
                If dt IsNot Nothing Then
                    dt.Clear()
                End If
            Next
        End If
        ''Ｖ外指の場合、前段で集計しているため、
        ''荷重振り分け集計となる

        ''// 荷重振り分け集計
        ''// Ｖ外指の場合の荷重振り分け集計
        ConvertKajuFuriwakeDataToResultKajuFuriwakeShukei(dv)

        ' The V-specific steps here and below run only on the same loadSelectedFlg branch that
        ' filled the V tables.
        If loadSelectedFlg Then

            ''Ｖ外指有中間
            ConvertVKajuDataToResultKajuFuriwake(dv)
        End If

        ''// 応力算出（単位荷重Ks×荷重振り分け集計の積）
        CreateToOuryokuDataTable()

        If loadSelectedFlg Then
            CreateToVOuryokuDataTable()
        End If


        ' Must run before the view below is built, because the view reads DT_ResultOuryokuVSum.
        SumResultOuryoku()
        ' ''// 応力集計

        dv = New DataView(CalcDataSet.Tables("DT_ResultOuryokuVSum"))

        ' dv now points at the summed table, and its row count decides whether the axial force and
        ' moment steps run.
        ConvertOuryokuDataToResultStrengeExamination(dv)


        ''// 適用規格にて、部材断面整理は行われる
        If dv.Count <> 0 Then   ''//適用規格が選定されている場合のみ
            ' The three steps run only when the summed table has rows; otherwise their result
            ' tables are left as they were.
            ConvertKajuFuriwakeShukeiToJikuryokuShukei()
            ConvertKajuFuriwakeShukeiToJikuryokuShukeiV()
            CreateToMomentExaminationDataTable()
        End If

    End Sub

    ''' <summary>
    ''' モーメントを算出する
    ''' </summary>
    ''' <param name="pW"></param>
    ''' <param name="pLenLs"></param>
    ''' <param name="pLenML"></param>
    ''' <param name="pHanryokuFugo"></param>
    ''' <returns></returns>
    Private Function CalcMomentHanryoku(ByVal pW As Decimal, _
                                        ByVal pLenLs As Decimal, _
                                        ByVal pLenML As Decimal, _
                                        ByVal pHanryokuFugo As Integer) As Decimal
        ' A non-positive Ls returns 0 before any division. A pHanryokuFugo that matches neither
        ' case also yields 0, which rounds to 0.
        Dim re As Decimal = 0

        If pLenLs <= 0 Then
            Return re
        End If

        Select Case pHanryokuFugo
            Case EnumHanryokuFugouType.IsP
                re = pW * (pLenLs - pLenML) / pLenLs
            Case EnumHanryokuFugouType.IsN
                re = pW * pLenML / pLenLs
        End Select

        ' With pW 10, Ls 4 and ML 1, IsP gives 7.5 and IsN gives 2.5. The result is rounded to
        ' three places in MathSn's IsRoundUp mode.
        re = MathSn.Round(re, 3, MathSn.EnumRoundType.IsRoundUp)
        Return re
    End Function

    Private Function GetSuihei_H_KajuCTType(ByVal pKaju As Decimal, _
                                            ByVal pFuatsuFlg As Boolean) As EnumCTType

        Dim kajuCtType As EnumCTType = EnumCTType.IsNone

        ' When pFuatsuFlg is set, the result is IsCT whatever the load value.
        If pFuatsuFlg = True Then
            kajuCtType = EnumCTType.IsCT
            Return kajuCtType
        End If

        ''Ksが正なら 引張力が作用する それ以外なら圧縮力が作用する
        Select Case True
            ' Zero counts as tension: 0 gives IsTension and -0.1 gives IsCompression.
            Case pKaju >= 0
                kajuCtType = EnumCTType.IsTension
            Case Else
                kajuCtType = EnumCTType.IsCompression
        End Select

        Return kajuCtType
    End Function

    Private Function GetSuichoku_V_KajuUDType(ByVal pKaju As Decimal, _
                                              ByVal pJuryouFlg As Boolean) As EnumUDType

        Dim kajuCtType As EnumUDType = EnumUDType.IsNone

        ' When pJuryouFlg is set, the result is IsDown regardless of sign. Otherwise, zero also
        ' counts as IsDown.
        If pJuryouFlg = True Then
            kajuCtType = EnumUDType.IsDown
            Return kajuCtType
        End If

        ''//  Ksが正なら 荷重をKが逆向きに受ける それ以外なら上向きに受ける
        Select Case True
            Case pKaju >= 0
                ''Kは下向き
                kajuCtType = EnumUDType.IsDown
            Case Else
                ''Kは上向き
                kajuCtType = EnumUDType.IsUp
        End Select

        Return kajuCtType
    End Function

#Region "検定処理　（単位荷重K）"

    ''' <summary>
    ''' 検定処理〜単位荷重Ksの計算
    ''' </summary>
    ''' <param name="pDivCount"></param>
    ''' <param name="pInputData"></param>
    ''' <remarks>旧バージョンのCalcTaniOuryoku_Ksより移植。ルーチン自体の問題点は今のところないものとして検 
    ''' 証済処理として扱う</remarks>
    Friend Sub CalcTaniOuryoku_K(ByVal pDivCount As Integer, _
                                 ByVal pInputData As InputData)
        ' A zero count returns before any table is cleared, so the K tables keep their earlier
        ' contents.
        If pDivCount = 0 Then Exit Sub
        Dim curBaseRow As DataRow = pInputData.GetCurrentBaseDataRow()

        Dim divView As DataView

        Dim armtype As Integer = CInt(curBaseRow("ArmType"))
        Dim positiontype As EnumArmPositionType = CType(curBaseRow("ArmPositionType"), EnumArmPositionType)
        Dim vgaishitype As EnumVGaishiType = CType(curBaseRow("VGaishiType"), EnumVGaishiType)
        Dim divType As EnumDivideInputType = CType(curBaseRow("DivInputHouhouKb"), EnumDivideInputType)

        Dim sortedList As Dictionary(Of EnumOuryokuKType, SortedList(Of Integer, Decimal)) = Nothing


        ' The division view depends on position type, arm type, division count and the DataNo of
        ' the base row, and every Type routine below iterates this view.
        divView = AppBiz.CreateDivLengthView(pInputData, positiontype, armtype, pDivCount, CInt(curBaseRow("DataNo")))
        ''// 分力長さLsは基本的に等間隔のはず。

        Select Case positiontype
            ' armtype is compared against EnumArmTypeGW for Chisen and against EnumArmTypeC for
            ' Honsen. Chisen handles only Gasshou and Haneagari; Honsen sends Gasshou to Type1 and
            ' Hako, Is2ten and Is3ten to Type2. Any other combination computes nothing.
            Case EnumArmPositionType.IsChisen
                Select Case armtype
                    Case EnumArmTypeGW.IsGasshou, EnumArmTypeGW.IsHaneagari
                        CalcTaniOuryoku_K_TypeGw(pDivCount, curBaseRow, divView, CType(armtype, EnumArmTypeGW))
                End Select
            Case EnumArmPositionType.IsHonsen
                Select Case armtype
                    Case EnumArmTypeC.IsGasshou
                        CalcTaniOuryoku_K_Type1(pDivCount, curBaseRow, divView, vgaishitype)
                    Case EnumArmTypeC.IsHako, EnumArmTypeC.Is2ten
                        CalcTaniOuryoku_K_Type2(pDivCount, curBaseRow, divView, CType(armtype, EnumArmTypeC))
                    Case EnumArmTypeC.Is3ten
                        CalcTaniOuryoku_K_Type2(pDivCount, curBaseRow, divView, CType(armtype, EnumArmTypeC))
                End Select
        End Select


    End Sub

    ''' <summary>
    ''' 本線取付き単位荷重K算出　Ｃ型式1
    ''' </summary>
    ''' <param name="pDrBase"></param>
    ''' <param name="pDivView"></param>
    ''' <remarks></remarks>
    Private Sub CalcTaniOuryoku_K_Type1(ByVal pDivCount As Integer, _
                                        ByVal pDrBase As DataRow, _
                                        ByVal pDivView As DataView, _
                                        ByVal pGaishiType As EnumVGaishiType)

        If pDivCount = 0 Then Exit Sub
        Dim dt As DataTable = CalcDataSet.Tables("DT_ResultTaniOuryokuK")
        ' Both K tables are cleared before filling and committed with AcceptChanges at the end, so
        ' their rows reflect only this run and carry no pending row states.
        dt.Clear()

        Dim dtV As DataTable = CalcDataSet.Tables("DT_ResultTaniOuryokuKV")
        dtV.Clear()

        ''//// DivNo毎の傾斜角 Angle を求める
        Dim angleList As SortedList(Of Integer, Decimal) = CalcTaniOuryoku_K_Type1_Angle(pDivCount, pDrBase, pDivView)

        ' V coefficients are written only for IsKensui and IsChokan; for other types, dtV stays
        ' empty after the Clear above.
        Select Case pGaishiType
            Case EnumVGaishiType.IsKensui
                CalcTaniOuryoku_K_TypeVKensui_Keisu(pDrBase, angleList, pDivView, dtV, pGaishiType)
            Case EnumVGaishiType.IsChokan
                CalcTaniOuryoku_K_TypeVChokan_Keisu(pDrBase, angleList, pDivView, dtV, pGaishiType)
        End Select

        ''//// angleListを基に単位荷重Kを設定する
        For Each drDiv As DataRowView In pDivView
            ' Each division row is handed to the coefficient routine together with the full
            ' angleList, so every key the routine reads must already exist.
            CalcTaniOuryoku_K_Type1_Keisu(drDiv, pDrBase, angleList, pDivView, dt)

        Next

        dt.AcceptChanges()
        dtV.AcceptChanges()
    End Sub

    ''' <summary>
    ''' 本線取付き単位荷重K算出　Ｃ型式1　Angle算出
    ''' </summary>
    ''' <param name="pDrBase"></param>
    ''' <param name="pDivView"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CalcTaniOuryoku_K_Type1_Angle(ByVal pDivCount As Integer, _
                                                   ByVal pDrBase As DataRow, _
                                                   ByVal pDivView As DataView) As SortedList(Of Integer, Decimal)

        ' The function returns Nothing when pDivCount or ArmLength_L is zero, and the caller
        ' passes that value on to the coefficient routines.
        If pDivCount = 0 Then Exit Function
        Dim angle As Double = 0
        Dim height_H As Decimal
        Dim bu As Decimal
        Dim bd As Decimal
        Dim len As Decimal
        Dim KType As EnumKType


        Dim re As New SortedList(Of Integer, Decimal)

        Dim lenLS As Decimal = 0

        Dim sokumen As Boolean = False

        height_H = CDec(pDrBase("PanelHeight_H"))
        len = CDec(pDrBase("ArmLength_L"))
        bu = CDec(pDrBase("PanelWidth_Bu"))
        bd = CDec(pDrBase("PanelWidth_Bd"))

        lenLS = 0

        ''分母が0の場合はなにもしない
        If len = 0 Then Exit Function


        ''//ここでKTypeを取得する
        KType = CType(pDrBase("KType"), EnumKType)

        angle = 0

        ''Angle(1) = Atn(height / (len - bu / 2))
        angle = System.Math.Atan(CDbl(height_H / (len - bu / 2)))
        re.Add(1, CType(angle, Decimal))

        ''Angle(2) = Atn(bd / 2 / (len - bd / 2))
        angle = System.Math.Atan(CDbl(bd / 2 / (len - bd / 2)))
        re.Add(2, CType(angle, Decimal))

        ''Angle(3) = Atn(bu / 2 / (len - bu / 2 / Cos(Angle(1))))
        angle = System.Math.Atan(CDbl(bu / 2) / (CDbl((len - bu / 2)) / System.Math.Cos(CDbl((re(1))))))
        re.Add(3, CType(angle, Decimal))


        Dim liDiv As Integer

        Dim lenBud As Decimal = 0
        Dim lenBdv As Decimal = 0
        Dim lenC As Decimal = 0
        Dim lastDiv As Decimal = 0
        Dim b1v As Double = 0
        Dim b2v As Double = 0

        Dim key As String = String.Empty

        For Each drDiv As DataRowView In pDivView

            liDiv = CInt(drDiv("DivNo"))

            lenBud = CDec(drDiv("DivLength_L"))
            ' lenBdv always uses pDivCount and lastDiv always uses pDivCount - 1, so both are the
            ' same on every pass; only lenBud and lenC vary with the row.
            lenBdv = AppBiz.GetDivLength_L(pDivView, pDivCount, False)
            lenC = AppBiz.GetDivLength_L(pDivView, liDiv, True)
            lastDiv = AppBiz.GetDivLength_L(pDivView, pDivCount - 1, True)

            b1v = 0
            b2v = 0
            key = String.Empty
            ' For example, a length of 5, a Bu of 2 and a lastDiv of 1.5 give a lenLS of 3.5,
            ' which Angle 4 divides the height by. A zero lenLS makes that Decimal division throw.
            lenLS = len - bu / 2 - lastDiv

            sokumen = Not CBool(drDiv("SokumenZaiFlg"))


            ' DivNo 1 adds no keys. Each other row adds two keys made by appending 7 and 6 to its
            ' DivNo, so division 3 gives 37 and 36. SortedList.Add throws on a repeated key, so
            ' each DivNo may appear only once in the view.
            Select Case liDiv
                Case 1
                    ''// 添字1は天井部の斜材を示します。

                Case Is < pDivCount
                    ''//天井部の場合以外は:
                    key = String.Format("{0}{1}", liDiv, 7)
                    ' Scales the slope of angle 1 by lenC / lenBud, so when lenC equals lenBud the
                    ' result equals angle 1.
                    angle = System.Math.Atan(CDbl(lenC) * System.Math.Tan(CDbl(re(1))) / CDbl(lenBud))
                    re.Add(CInt(key), CDec(angle))

                    key = String.Format("{0}{1}", liDiv, 6)
                    b1v = CDbl(lenC) * System.Math.Tan(CDbl(re(2)))
                    b2v = CDbl(lenBud) * System.Math.Tan(CDbl(re(2)))

                    ' Both widths come from the slope of angle 2. The angle is taken from 2 × b1v
                    ' − b2v over lenBud, so when lenC equals lenBud it reduces to angle 2.
                    angle = System.Math.Atan((2.0 * b1v - b2v) / CDbl(lenBud))
                    re.Add(CInt(key), CDec(angle))

                Case Else
                    ''Angle(4) = Atn(Height / LenL_S)
                    key = String.Format("{0}{1}", liDiv, 7)

                    angle = System.Math.Atan(CDbl(height_H / lenLS))
                    re.Add(CInt(key), CDec(angle))
                    ''Angle(5) = Atn(Bd / 2 / LenL_S)
                    key = String.Format("{0}{1}", liDiv, 6)
                    ' IsSuspenV uses half of Bd over lenBdv. Any other KType subtracts the rise of
                    ' angle 2 over lenBdv from the full Bd before dividing.
                    Select Case KType
                        Case EnumKType.IsSuspenV
                            angle = System.Math.Atan(CDbl(bd / 2 / lenBdv))
                        Case Else
                            angle = System.Math.Atan((CDbl(bd) - CDbl(lenBdv) * System.Math.Tan(CDbl(re(2)))) / (CDbl(lenBdv)))
                    End Select
                    re.Add(CInt(key), CType(angle, Decimal))
            End Select
        Next

        Return re

    End Function

#End Region

#End Region

End Class
