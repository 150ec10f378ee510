' Computes unit-stress coefficients for one arm layout in two stages. The angle method reads panel
' height, arm length, panel widths and arm height from the base row and builds a table of angles
' in radians. Its fixed keys are 1, 2, 3 and 7, and it adds two more keys for each division from 2
' on. The Keisu method walks from one division to the last division and works out the reaction
' values. For every stress kind (AP, AV, AH) and member group it asks KeisuCore for a coefficient.
' KeisuCore picks the formula from the angle table, and Keisu writes the result into a row of the
' result table per division and group, in a column named after the kind and the division.
Imports GalveTor.GsAttribute

Partial Public Class ExaminationData

#Region "定数"

#End Region

#Region "メンバー変数"

#End Region

#Region "プロパティ"

#End Region

#Region "コンストラクタ"

#End Region

#Region "Privateメソッド"

#Region "単位応力度 計算"
    ''' <summary>
    ''' Builds the angle table that both Keisu and KeisuCore read. Keys 1, 7, 2 and 3 are added in
    ''' that order because key 2 uses key 7 and key 3 uses key 1. Angles are computed in Double and
    ''' stored as Decimal.
    ''' </summary>
    Private Function CalcTaniOuryoku_K_TypeGwHane_Angle(ByVal pDivCount As Integer, pDrBase As DataRow, pDivView As DataView) As SortedList(Of Integer, Decimal)

        ' A zero division count returns Nothing instead of an empty table, so no angles exist for
        ' later lookups.
        If pDivCount = Decimal.Zero Then
            Return Nothing
        End If

        '' 計算用 角度
        Dim outAngle As New SortedList(Of Integer, Decimal)

        Dim theta As Double
        Dim divLen As Decimal
        Dim span As Double
        Dim leng As Double
        '' パネル高さ
        Dim H As Decimal
        '' アーム長さ左段
        Dim L As Decimal
        '' 腕材料背肉
        Dim GH As Decimal
        '' 最上段部材長さ
        Dim L1 As Decimal

        '' パネル幅上
        Dim bu As Decimal
        '' パネル幅下
        Dim bd As Decimal

        Dim kLen As String

        Dim Var_L1 As Decimal
        Dim Var_L2 As Decimal
        Dim Var_L3 As Decimal
        Dim Var_L4 As Decimal

        Dim yMokuzaiFlg As Boolean

        Dim curDiv As Integer = 0
        Dim divNext As Integer = 0
        '' 最上段は 片持ち梁かどうか
        yMokuzaiFlg = False

        ' 計算対象の範囲
        H = CDec(pDrBase("PanelHeight_H"))
        L = CDec(pDrBase("ArmLength_L"))
        bu = CDec(pDrBase("PanelWidth_Bu"))
        bd = CDec(pDrBase("PanelWidth_Bd"))
        GH = CDec(pDrBase("ArmHeight_Gh"))

        L1 = 0

        ' 最上段の角度計算
        theta = 0
        ' The inner division is Decimal, so an arm length equal to half of bd throws
        ' DivideByZeroException before Atan runs. Example: H = 1000, GH = 200, L = 2200, bd = 400
        ' gives Atan(1200 / 2000) = Atan(0.6) ≈ 0.540.
        theta = Math.Atan(((H + GH) / (L - bd / 2)))

        outAngle.Add(1, theta)

        ' アーム基部手前の角度計算
        theta = Math.Atan(GH / (L - bu / 2))

        ' KeisuCore reads key 7 as Var_P. It is positive whenever GH > 0 and L > bu / 2, and that
        ' sign chooses the AH formula.
        outAngle.Add(7, theta)

        ' プール背肉 - プール幅方向の背肉- 水平
        theta = Math.Atan((bu / 2) / ((L - bu / 2) / Math.Cos(outAngle(7))))
        ' The adjacent side is the run L - bu/2 measured along the key-7 line, which is longer
        ' than the horizontal run by 1 / cos(key 7).
        outAngle.Add(2, theta)
        '' プール背肉 - プール幅方向の背肉- 傾斜
        theta = Math.Atan((bd / 2) / ((L - bd / 2) / Math.Cos(outAngle(1))))
        ' Same construction as key 2, but on the bd side with the key-1 line. The TuriZai formulas
        ' divide by the cosine of this angle.
        outAngle.Add(3, theta)

        ' Each row adds its keys with Add, so two rows with the same DivNo make SortedList throw
        ' ArgumentException.
        For Each drv As DataRowView In pDivView
            curDiv = drv("DivNo")

            divLen = CDec(drv("DivLength_L"))

            Var_L1 = AppBiz.GetDivLength_L(pDivView, pDivCount, False)

            ' For division n, Var_L2 is taken at n and Var_L3 at n - 1. These two feed the span
            ' terms of the two angles added below.
            Var_L2 = AppBiz.GetDivLength_L(pDivView, curDiv, True)
            Var_L3 = AppBiz.GetDivLength_L(pDivView, (curDiv - 1), True)
            Var_L4 = AppBiz.GetDivLength_L(pDivView, (pDivCount - 1), True)


            span = 0
            leng = 0
            kLen = String.Empty

            ' アーム長さ - 盤幅の1/2 - 分離体数の合計
            L1 = (L - bd / 2) - Var_L4
            yMokuzaiFlg = Not CBool(drv("SokumenZaiFlg"))

            ' Division 1 adds nothing because keys 1, 2, 3 and 7 already describe it. The two
            ' other branches run identical formulas, so the final division gets its pair of keys
            ' as well.
            Select Case curDiv
                Case 1
                Case Is < pDivCount

                    ' The string key is converted to Integer when it is passed to Add. DivNo 3
                    ' gives 37, and DivNo 10 gives 107, so these keys never meet the fixed keys 1,
                    ' 2, 3 and 7.
                    kLen = String.Format("{0}{1}", curDiv, 7)
                    ' This is the vertical gap at distance Var_L3 between the key-1 line and the
                    ' key-7 line, from which this division's own rise is then taken away.
                    span = Var_L3 * Math.Tan(outAngle(1)) - Var_L3 * Math.Tan(outAngle(7))

                    leng = divLen * Math.Tan(outAngle(7))
                    ' divLen is Decimal but the denominator is Double, so the division is done in
                    ' Double. If span equals leng the result is Infinity and Atan returns about
                    ' 1.5708 instead of throwing.
                    theta = Math.Atan(divLen / (span - leng))

                    outAngle.Add(kLen, theta)

                    ' Key n6 is the second per-division angle. KeisuCore reaches the per-division
                    ' keys by joining the section number with the member group's integer value.
                    kLen = String.Format("{0}{1}", curDiv, 6)

                    span = Var_L2 / Math.Cos(outAngle(7)) * Math.Tan(outAngle(2))

                    leng = divLen / Math.Cos(outAngle(7)) * Math.Tan(outAngle(2))
                    ' Both terms are measured along the key-7 line, which is why divLen is divided
                    ' by cos(key 7) in the numerator too.
                    theta = Math.Atan(divLen / Math.Cos(outAngle(7)) / (2 * span - leng))

                    outAngle.Add(kLen, theta)

                Case Else

                    kLen = String.Format("{0}{1}", curDiv, 7)
                    span = Var_L3 * Math.Tan(outAngle(1)) - Var_L3 * Math.Tan(outAngle(7))

                    leng = divLen * Math.Tan(outAngle(7))
                    theta = Math.Atan(divLen / (span - leng))

                    outAngle.Add(kLen, theta)

                    kLen = String.Format("{0}{1}", curDiv, 6)

                    span = Var_L2 / Math.Cos(outAngle(7)) * Math.Tan(outAngle(2))

                    leng = divLen / Math.Cos(outAngle(7)) * Math.Tan(outAngle(2))
                    theta = Math.Atan(divLen / Math.Cos(outAngle(7)) / (2 * span - leng))

                    outAngle.Add(kLen, theta)

            End Select

        Next

        ' The result has keys 1, 2, 3 and 7, plus n7 and n6 for every division n of 2 or more in
        ' the view.
        Return outAngle

    End Function

    ''' <summary>
    '''   単位応力度を計算
    ''' </summary>
    ''' <param name="pRv"></param>
    ''' <param name="pDrBase"></param>
    ''' <param name="pSita"></param>
    ''' <param name="pDivView"></param>
    ''' <param name="pSrcDt"></param>
    ''' <remarks></remarks>
    Private Sub CalcTaniOuryoku_K_TypeGw_Keisu(
        ByVal pRv As DataRowView,
        pDrBase As DataRow, pSita As SortedList(Of Integer, Decimal), pDivView As DataView, pSrcDt As DataTable)

        ' For the single division in pRv, loops divEndCnt from that division up to DivCount. Each
        ' pass computes the concentrated reaction RT and the pool reaction RTpool, turns them into
        ' AP, AV and AH coefficients per member group through KeisuCore, and stores each one in
        ' pSrcDt. The row is keyed by division and group, and the column is named "<kind
        ' string>_<divEndCnt>".
        Dim Var_m As Decimal
        Dim Var_mi2 As Decimal
        '' パネル高さ
        Dim pH As Decimal
        '' アーム長さ
        Dim pL As Decimal

        '' パネル幅上
        Dim pBu As Decimal
        '' パネル幅下
        Dim pBd As Decimal

        '' 均布荷重
        Dim fKikajuK As Decimal
        '' 均布荷重
        Dim Var_K2 As Decimal

        Dim Var_xSum As Decimal


        Dim dr As DataRow

        Dim lastDiv As Integer
        ''最終段の部材割数
        Dim divEndCnt As Integer
        ''最終段の部材割長さ
        Dim Var_L1 As Decimal
        ''部材割数
        Dim curDiv As Integer
        ''単位応力度の種類
        Dim courseKType As AppBiz.EnumOuryokuKType
        ''最終段のみTrueになる
        Dim isEnd As Boolean
        Dim isLastBuzai As Boolean

        Dim zaiGroup As AppBiz.EnumZaiGroupKbType
        Dim zaiCategory As AppBiz.EnumBuzaiCategoryKbType

        Dim Var_L_Xn As Decimal
        Dim Var_L_bu As Decimal

        Dim keisu2 As Decimal

        Dim ps As Decimal
        Dim ps_Before As Decimal

        Dim P_total_len As Decimal

        Dim RT As Decimal    '集中　反力
        Dim RTpool As Decimal    'プール反力

        ' The loop bound comes from the base row's DivCount, not from the number of rows in the
        ' view.
        lastDiv = CInt(pDrBase("DivCount"))
        Var_L1 = AppBiz.GetDivLength_L(pDivView, (lastDiv - 1), True)
        fKikajuK = AppBiz.GetDivLength_L(pDivView, lastDiv, False)

        ' 計算対象の範囲
        pH = CDec(pDrBase("PanelHeight_H"))
        pL = CDec(pDrBase("ArmLength_L"))
        pBu = CDec(pDrBase("PanelWidth_Bu"))
        pBd = CDec(pDrBase("PanelWidth_Bd"))

        Var_xSum = (pL - pBd / 2) - Var_L1


        ''スペースで、0 初期化


        isEnd = False

        curDiv = CInt(pRv("DivNo"))

        zaiGroup = AppBiz.EnumZaiGroupKbType.IsNone
        zaiCategory = AppBiz.EnumBuzaiCategoryKbType.IsNone


        courseKType = AppBiz.EnumOuryokuKType.IsNone
        Dim kLen As String = String.Empty
        isLastBuzai = False
        ' The three K factors start at one and are never changed here, so RT, RTpool and the AH
        ' fallback are plain ratios.
        Var_K2 = Decimal.One
        Dim Var_K3 As Decimal = Decimal.One
        Dim Var_K4 As Decimal = Decimal.One

        '' ブレース系　P  　　　   P    PはY字ブレースの中央に集中荷重を作用させた　テイシャク系　荷重はRT/2ずつ（左右対象）にアームの両側端部に作用させる
        ''                 ↑　　   ↑　
        ''              45゜｜　　 ｜45゜
        ''                  ｜　　 ｜
        ''                  ｜　　 ｜
        ''――――   　─┴────┴─        ――──┴--┴――
        ''Ｙ字ブレース          テイシャク系　         梯子
        ''腕は支点間の単純梁とし、建柱の取付け状態は角度θ1で取り付けているようにして考える。支点はプール点、P－P間とする。
        RT = 0
        ' RT, RTpool, ps_Before, keisu2 and ps carry values from one loop pass to the next. They
        ' are reset here, so each call starts from zero.
        RTpool = 0
        P_total_len = 0
        dr = Nothing
        ps_Before = 0
        keisu2 = 0
        ps = 0

        ' A zero arm length leaves before any result row is created or written.
        If pL = 0 Then Exit Sub

        For divEndCnt = curDiv To lastDiv


            ' The row is chosen by position curDiv - 1 on every pass. It matches pRv only when the
            ' view is sorted by DivNo from 1, and it keeps Var_mi2 and isEnd the same for the
            ' whole loop.
            Dim divRv As DataRowView = pDivView(curDiv - 1)

            Var_mi2 = CDec(divRv("DivLength_L"))
            Var_m = AppBiz.GetDivLength_L(pDivView, divEndCnt, True)
            Var_L_Xn = AppBiz.GetDivLength_L(pDivView, divEndCnt, lastDiv)
            ' Takes half the difference between the two panel widths away from Var_L_Xn.
            Var_L_bu = Var_L_Xn - (pBd - pBu) / 2  '大端の幅 - 小端の幅
            ' isEnd is True when SokumenZaiFlg is False. In that case the AV block for divisions 2
            ' and up is skipped.
            isEnd = Not CBool(divRv("SokumenZaiFlg"))

            ' Only the final pass sets isLastBuzai. It changes the AP denominator and stops the
            ' writes to column divEndCnt + 1.
            If lastDiv = divEndCnt Then
                ''最後の部材
                isLastBuzai = True
            End If



            ' The switch is on curDiv, not divEndCnt, so every pass of one call takes the same
            ' branch. A DivNo below 1 matches no case and writes nothing.
            Select Case curDiv
                Case 1
                    '        ├───┼───────┤
                    '   i=1      mi1      mi
                    '        Var_xn      (pB-pB下)/2
                    '        領域全体

                    ''AP - Y字ブレースの中央に作用する集中荷重
                    courseKType = AppBiz.EnumOuryokuKType.IsAP
                    ' This is Decimal arithmetic, so pBu = 0 throws DivideByZeroException.
                    ' Example: pL = 2200 and pBu = 200 give (2200 - 100) / 200 = 10.5.
                    RT = Var_K2 * (((pL - (pBu / 2)) / pBu))
                    zaiGroup = AppBiz.EnumZaiGroupKbType.IsShuZai
                    zaiCategory = AppBiz.EnumBuzaiCategoryKbType.IsShuZai
                    ' For the main member, KeisuCore returns RT / cos(key 2). keisu2 is passed but
                    ' not used on this path.
                    P_total_len = CalcTaniOuryoku_K_TypeGw_KeisuCore(curDiv, divEndCnt, zaiGroup, courseKType, RT, keisu2, pSita, Var_K2)
                    '' ↓↓↓
                    dr = GetDivNoInZaiGroup(curDiv, zaiGroup, pSrcDt)
                    If dr Is Nothing Then
                        dr = pSrcDt.NewRow
                        Call GalveTor.Share.ShareMethods.DataRowDefaultValue(dr)

                        SetOuryokuRowData(dr, curDiv, zaiGroup, zaiCategory)
                        pSrcDt.Rows.Add(dr)
                    End If


                    ''すでにテーブルに存在している場合、pDrBase.Table.Rowsのストアでは、変更があっても全てがフォームには反映されない
                    dr.Item(String.Format("{0}_{1}", EnumStringAttribute.GetValue(courseKType, 0), divEndCnt)) = P_total_len
                    '' ↑↑↑

                    ''AV - 集中荷重によるプール点での反力　 
                    courseKType = AppBiz.EnumOuryokuKType.IsAV
                    ' Whenever Var_L_bu is nonzero this reduces to K3 / tan(key 1). A key-1 angle
                    ' of 45° gives 1.
                    RTpool = Var_K3 * ((Var_L_bu) / (Var_L_bu * Math.Tan(pSita(1))))
                    zaiGroup = AppBiz.EnumZaiGroupKbType.IsShuZai
                    zaiCategory = AppBiz.EnumBuzaiCategoryKbType.IsShuZai
                    ' For division 1, KeisuCore divides RTpool by cos(key 7) and by cos(key 2). ps
                    ' is passed but ignored here.
                    P_total_len = CalcTaniOuryoku_K_TypeGw_KeisuCore(curDiv, divEndCnt, zaiGroup, courseKType, RTpool, ps, pSita, Var_K3)
                    '' ↓↓↓
                    dr = GetDivNoInZaiGroup(curDiv, zaiGroup, pSrcDt)
                    If dr Is Nothing Then
                        dr = pSrcDt.NewRow
                        Call GalveTor.Share.ShareMethods.DataRowDefaultValue(dr)
                        SetOuryokuRowData(dr, curDiv, zaiGroup, zaiCategory)
                        pSrcDt.Rows.Add(dr)
                    End If

                    dr.Item(String.Format("{0}_{1}", EnumStringAttribute.GetValue(courseKType, 0), divEndCnt)) = P_total_len
                    '' ↑↑↑

                    zaiGroup = AppBiz.EnumZaiGroupKbType.IsTuriZai
                    zaiCategory = AppBiz.EnumBuzaiCategoryKbType.IsTuriZai

                    ' The kind is still AV from above, so the suspension member gets RTpool /
                    ' cos(key 1) / cos(key 3).
                    P_total_len = CalcTaniOuryoku_K_TypeGw_KeisuCore(curDiv, divEndCnt, zaiGroup, courseKType, RTpool, ps, pSita, Var_K3)
                    '' ↓↓↓
                    dr = GetDivNoInZaiGroup(curDiv, zaiGroup, pSrcDt)
                    If dr Is Nothing Then
                        dr = pSrcDt.NewRow
                        Call GalveTor.Share.ShareMethods.DataRowDefaultValue(dr)
                        SetOuryokuRowData(dr, curDiv, zaiGroup, zaiCategory)
                        pSrcDt.Rows.Add(dr)
                    End If

                    dr.Item(String.Format("{0}_{1}", EnumStringAttribute.GetValue(courseKType, 0), divEndCnt)) = P_total_len
                    '' ↑↑↑

                    courseKType = AppBiz.EnumOuryokuKType.IsAH

                    zaiGroup = AppBiz.EnumZaiGroupKbType.IsShuZai
                    zaiCategory = AppBiz.EnumBuzaiCategoryKbType.IsShuZai

                    ' The reaction passed in is zero, so the AH coefficient is 0 whenever key 7 is
                    ' positive. Otherwise it is K4 / cos(key 2).
                    P_total_len = CalcTaniOuryoku_K_TypeGw_KeisuCore(curDiv, divEndCnt, zaiGroup, courseKType, Decimal.Zero, ps, pSita, Var_K4)
                    '' ↓↓↓
                    dr = GetDivNoInZaiGroup(curDiv, zaiGroup, pSrcDt)
                    If dr Is Nothing Then
                        dr = pSrcDt.NewRow
                        Call GalveTor.Share.ShareMethods.DataRowDefaultValue(dr)
                        SetOuryokuRowData(dr, curDiv, zaiGroup, zaiCategory)
                        pSrcDt.Rows.Add(dr)
                    End If

                    dr.Item(String.Format("{0}_{1}", EnumStringAttribute.GetValue(courseKType, 0), divEndCnt)) = P_total_len


                Case Is >= 2


                    '                1                    2
                    '        ├───┼───────┤	 ├───┼───────┤
                    '   i=1      mi1      mi-2     i-1     mi-1

                    ''AP - 均布荷重によるプール点での反力
                    ''最終段かどうか
                    ''Yes
                    courseKType = AppBiz.EnumOuryokuKType.IsAP

                    ' The numerator grows by Var_mi2 on each pass. Example: Var_mi2 = 500 on the
                    ' first pass of the final division with pBu = 200 gives RT = 2.5.
                    If isLastBuzai Then
                        RT = Var_K2 * ((Var_mi2 + ps_Before) / pBu)
                    Else
                        ' The product is Double, so Var_m = 0 gives Infinity. Storing that into
                        ' the Decimal RT throws OverflowException.
                        RT = Var_K2 * ((Var_mi2 + ps_Before) / (2 * (Var_m * Math.Tan(pSita(2)))))
                    End If

                    zaiGroup = AppBiz.EnumZaiGroupKbType.IsShuZai
                    zaiCategory = AppBiz.EnumBuzaiCategoryKbType.IsShuZai
                    P_total_len = CalcTaniOuryoku_K_TypeGw_KeisuCore(curDiv, divEndCnt, zaiGroup, courseKType, RT, keisu2, pSita, Var_K2)
                    '' ↓↓↓
                    dr = GetDivNoInZaiGroup(curDiv, zaiGroup, pSrcDt)
                    If dr Is Nothing Then
                        dr = pSrcDt.NewRow
                        Call GalveTor.Share.ShareMethods.DataRowDefaultValue(dr)
                        SetOuryokuRowData(dr, curDiv, zaiGroup, zaiCategory)
                        pSrcDt.Rows.Add(dr)
                    End If

                    dr.Item(String.Format("{0}_{1}", EnumStringAttribute.GetValue(courseKType, 0), divEndCnt)) = P_total_len
                    '' ↑↑↑

                    zaiGroup = AppBiz.EnumZaiGroupKbType.IsHeimenShaZai
                    zaiCategory = AppBiz.EnumBuzaiCategoryKbType.IsHeimenZai

                    ' The sloped plan member uses the change in RT since the previous pass,
                    ' divided by the cosine of this section's angle. keisu2 is 0 on the first
                    ' pass.
                    P_total_len = CalcTaniOuryoku_K_TypeGw_KeisuCore(curDiv, divEndCnt, zaiGroup, courseKType, RT, keisu2, pSita, Var_K2)
                    '' ↓↓↓
                    dr = GetDivNoInZaiGroup(curDiv, zaiGroup, pSrcDt)
                    If dr Is Nothing Then
                        dr = pSrcDt.NewRow
                        Call GalveTor.Share.ShareMethods.DataRowDefaultValue(dr)
                        SetOuryokuRowData(dr, curDiv, zaiGroup, zaiCategory)
                        pSrcDt.Rows.Add(dr)
                    End If

                    dr.Item(String.Format("{0}_{1}", EnumStringAttribute.GetValue(courseKType, 0), divEndCnt)) = P_total_len

                    ' The horizontal plan member, K2 - 2·RT·tan(key 2), goes to the next
                    ' division's column. It is skipped on the final pass, where divEndCnt + 1
                    ' would exceed lastDiv.
                    If Not isLastBuzai Then
                        zaiGroup = AppBiz.EnumZaiGroupKbType.IsHeimenSuiheiZai
                        zaiCategory = AppBiz.EnumBuzaiCategoryKbType.IsHeimenZai

                        P_total_len = CalcTaniOuryoku_K_TypeGw_KeisuCore(curDiv, divEndCnt, zaiGroup, courseKType, RT, keisu2, pSita, Var_K2)
                        '' ↓↓↓
                        dr = GetDivNoInZaiGroup(curDiv, zaiGroup, pSrcDt)
                        If dr Is Nothing Then
                            dr = pSrcDt.NewRow
                            Call GalveTor.Share.ShareMethods.DataRowDefaultValue(dr)
                            SetOuryokuRowData(dr, curDiv, zaiGroup, zaiCategory)
                            pSrcDt.Rows.Add(dr)
                        End If

                        dr.Item(String.Format("{0}_{1}", EnumStringAttribute.GetValue(courseKType, 0), divEndCnt + 1)) = P_total_len
                    End If

                    ' Runs on the first pass only. It sets the horizontal plan member's AP column
                    ' for curDiv itself to K2, which is 1. A newly created row takes the HeimenZai
                    ' category that is still held from above.
                    If curDiv = divEndCnt Then

                        dr = GetDivNoInZaiGroup(curDiv, curDiv, AppBiz.EnumZaiGroupKbType.IsHeimenSuiheiZai, pSrcDt)
                        P_total_len = Var_K2
                        If dr Is Nothing Then
                            dr = pSrcDt.NewRow
                            Call GalveTor.Share.ShareMethods.DataRowDefaultValue(dr)
                            SetOuryokuRowData(dr, curDiv, AppBiz.EnumZaiGroupKbType.IsHeimenSuiheiZai, zaiCategory)
                            pSrcDt.Rows.Add(dr)
                        End If

                        dr.Item(String.Format("{0}_{1}", EnumStringAttribute.GetValue(courseKType, 0), curDiv)) = P_total_len


                    End If

                    If Not isEnd Then

                        ''AV 集中荷重またはブレース構造につながる部材の反力の水平分力による軸方向応力
                        courseKType = AppBiz.EnumOuryokuKType.IsAV

                        ' Same numerator as AP, but divided by Var_m·tan(key 1) without the factor
                        ' 2.
                        RTpool = Var_K3 * ((Var_mi2 + ps_Before) / (Var_m * Math.Tan(pSita(1))))

                        zaiGroup = AppBiz.EnumZaiGroupKbType.IsShuZai
                        zaiCategory = AppBiz.EnumBuzaiCategoryKbType.IsShuZai
                        ' For divisions other than 1, KeisuCore uses the ps argument, which holds
                        ' the previous pass's RTpool. The main-member AV value is therefore 0 on
                        ' the first pass.
                        P_total_len = CalcTaniOuryoku_K_TypeGw_KeisuCore(curDiv, divEndCnt, zaiGroup, courseKType, RTpool, ps, pSita, Var_K3)
                        '' ↓↓↓
                        dr = GetDivNoInZaiGroup(curDiv, zaiGroup, pSrcDt)
                        If dr Is Nothing Then
                            dr = pSrcDt.NewRow
                            Call GalveTor.Share.ShareMethods.DataRowDefaultValue(dr)
                            SetOuryokuRowData(dr, curDiv, zaiGroup, zaiCategory)
                            pSrcDt.Rows.Add(dr)
                        End If
                        dr.Item(String.Format("{0}_{1}", EnumStringAttribute.GetValue(courseKType, 0), divEndCnt)) = P_total_len
                        '' ↑↑↑

                        zaiGroup = AppBiz.EnumZaiGroupKbType.IsTuriZai
                        zaiCategory = AppBiz.EnumBuzaiCategoryKbType.IsTuriZai
                        P_total_len = CalcTaniOuryoku_K_TypeGw_KeisuCore(curDiv, divEndCnt, zaiGroup, courseKType, RTpool, ps, pSita, Var_K3)
                        '' ↓↓↓
                        dr = GetDivNoInZaiGroup(curDiv, zaiGroup, pSrcDt)
                        If dr Is Nothing Then
                            dr = pSrcDt.NewRow
                            Call GalveTor.Share.ShareMethods.DataRowDefaultValue(dr)
                            SetOuryokuRowData(dr, curDiv, zaiGroup, zaiCategory)
                            pSrcDt.Rows.Add(dr)
                        End If
                        dr.Item(String.Format("{0}_{1}", EnumStringAttribute.GetValue(courseKType, 0), divEndCnt)) = P_total_len

                        zaiGroup = AppBiz.EnumZaiGroupKbType.IsSokumenShaZai
                        zaiCategory = AppBiz.EnumBuzaiCategoryKbType.IsSokumenZai

                        ' The sloped side member uses RTpool minus the previous pass's RTpool,
                        ' divided by the cosine of this section's angle.
                        P_total_len = CalcTaniOuryoku_K_TypeGw_KeisuCore(curDiv, divEndCnt, zaiGroup, courseKType, RTpool, ps, pSita, Var_K3)
                        '' ↓↓↓
                        dr = GetDivNoInZaiGroup(curDiv, zaiGroup, pSrcDt)
                        If dr Is Nothing Then
                            dr = pSrcDt.NewRow
                            Call GalveTor.Share.ShareMethods.DataRowDefaultValue(dr)
                            SetOuryokuRowData(dr, curDiv, zaiGroup, zaiCategory)
                            pSrcDt.Rows.Add(dr)
                        End If
                        dr.Item(String.Format("{0}_{1}", EnumStringAttribute.GetValue(courseKType, 0), divEndCnt)) = P_total_len

                        ' The vertical side member, 1 - RTpool·tan(key 1), is also written one
                        ' column ahead and skipped on the final pass.
                        If Not isLastBuzai Then
                            zaiGroup = AppBiz.EnumZaiGroupKbType.IsSokumenTateZai
                            zaiCategory = AppBiz.EnumBuzaiCategoryKbType.IsSokumenZai

                            P_total_len = CalcTaniOuryoku_K_TypeGw_KeisuCore(curDiv, divEndCnt, zaiGroup, courseKType, RTpool, ps, pSita, Var_K3)
                            '' ↓↓↓
                            dr = GetDivNoInZaiGroup(curDiv, zaiGroup, pSrcDt)
                            If dr Is Nothing Then
                                dr = pSrcDt.NewRow
                                Call GalveTor.Share.ShareMethods.DataRowDefaultValue(dr)
                                SetOuryokuRowData(dr, curDiv, zaiGroup, zaiCategory)
                                pSrcDt.Rows.Add(dr)
                            End If
                            dr.Item(String.Format("{0}_{1}", EnumStringAttribute.GetValue(courseKType, 0), divEndCnt + 1)) = P_total_len
                        End If


                    End If

                    ''AH - Y後面ブレースの傾斜部材に作用する軸方向荷重とアームとの交点に作用する集中荷重を接続　　のー」
                    courseKType = AppBiz.EnumOuryokuKType.IsAH

                    zaiGroup = AppBiz.EnumZaiGroupKbType.IsShuZai
                    zaiCategory = AppBiz.EnumBuzaiCategoryKbType.IsShuZai

                    ' Same zero-reaction AH call as for division 1, with the same two outcomes.
                    P_total_len = CalcTaniOuryoku_K_TypeGw_KeisuCore(curDiv, divEndCnt, zaiGroup, courseKType, Decimal.Zero, ps, pSita, Var_K4)
                    '' ↓↓↓
                    dr = GetDivNoInZaiGroup(curDiv, zaiGroup, pSrcDt)
                    If dr Is Nothing Then
                        dr = pSrcDt.NewRow
                        Call GalveTor.Share.ShareMethods.DataRowDefaultValue(dr)
                        SetOuryokuRowData(dr, curDiv, zaiGroup, zaiCategory)
                        pSrcDt.Rows.Add(dr)
                    End If
                    dr.Item(String.Format("{0}_{1}", EnumStringAttribute.GetValue(courseKType, 0), divEndCnt)) = P_total_len
                    '' ↑↑↑

            End Select

            ' For divisions 2 and up this runs on every pass. Because Var_mi2 stays fixed, AP
            ' numerators run 500, 1000, 1500 over three passes when Var_mi2 = 500.
            If divEndCnt > 1 Then
                ps_Before = ps_Before + Var_mi2
                keisu2 = RT
                ps = RTpool
            End If
        Next
    End Sub

    ''' <summary>
    ''' 単位応力度の計算数式選択 
    ''' </summary>
    ''' <param name="pDivNo">配列数（部材割数)</param>
    ''' <param name="pSection">部間数</param>
    ''' <param name="pBuzaiGroup">部材グループ</param>
    ''' <param name="pOuryokuKType">単位応力度 種類</param>
    ''' <param name="pHanryokuR">集中荷重R</param>
    ''' <param name="pPoolHanryokuR"></param>
    ''' <param name="pSita">σ角度</param>
    ''' <param name="pKajuK">均布荷重 K</param>
    ''' <returns>単位応力度</returns>
    ''' <remarks></remarks>
    Private Function CalcTaniOuryoku_K_TypeGw_KeisuCore(pDivNo As Integer, pSection As Integer, pBuzaiGroup As AppBiz.EnumZaiGroupKbType, pOuryokuKType As AppBiz.EnumOuryokuKType,
        pHanryokuR As Decimal, pPoolHanryokuR As Decimal,
        pSita As SortedList(Of Integer, Decimal), pKajuK As Decimal) As Decimal
        ' Var_P falls back to 0 when the table has no key 7, and that sends AH to its K-based
        ' formulas. Any kind and group pair without a formula returns 0.
        Dim Var_P As Decimal
        Var_P = 0
        '' 角度θ1 
        If pSita.ContainsKey(7) Then
            Var_P = pSita(7)
        End If


        Dim keisu As Double = 0
        ' The template is filled with the section and the group's integer value. The resulting
        ' string is converted to an Integer key when it indexes pSita, and a key that is not
        ' present throws KeyNotFoundException.
        Dim kLen As String = "{0}{1}"

        Select Case pOuryokuKType
            Case AppBiz.EnumOuryokuKType.IsAP

                Select Case pBuzaiGroup
                    Case AppBiz.EnumZaiGroupKbType.IsShuZai
                        keisu = pHanryokuR / Math.Cos(pSita(2))
                    Case AppBiz.EnumZaiGroupKbType.IsHeimenShaZai
                        kLen = String.Format(kLen, pSection, CInt(pBuzaiGroup))
                        ' pPoolHanryokuR holds the previous pass's value here, so the result is
                        ' the change in reaction over the section's angle.
                        keisu = (pHanryokuR - pPoolHanryokuR) / Math.Cos(pSita(kLen))
                    Case AppBiz.EnumZaiGroupKbType.IsHeimenSuiheiZai
                        ' This is the only AP formula that uses the load factor K.
                        keisu = pKajuK - (2 * pHanryokuR) * Math.Tan(pSita(2))
                    Case AppBiz.EnumZaiGroupKbType.IsTuriZai
                    Case AppBiz.EnumZaiGroupKbType.IsSokumenTateZai
                    Case AppBiz.EnumZaiGroupKbType.IsTuriHeimenShaZai
                End Select
            Case AppBiz.EnumOuryokuKType.IsAV

                Select Case pBuzaiGroup
                    Case AppBiz.EnumZaiGroupKbType.IsShuZai
                        ' Division 1 passes its reaction as pHanryokuR, and later divisions pass
                        ' the previous pass's reaction as pPoolHanryokuR.
                        If pDivNo = 1 Then
                            keisu = pHanryokuR / Math.Cos(Var_P) / Math.Cos(pSita(2))
                        Else
                            keisu = pPoolHanryokuR / Math.Cos(Var_P) / Math.Cos(pSita(2))
                        End If
                    Case AppBiz.EnumZaiGroupKbType.IsTuriZai
                        keisu = pHanryokuR / Math.Cos(pSita(1)) / Math.Cos(pSita(3))
                    Case AppBiz.EnumZaiGroupKbType.IsSokumenShaZai
                        kLen = String.Format(kLen, pSection, CInt(pBuzaiGroup))
                        keisu = (pHanryokuR - pPoolHanryokuR) / Math.Cos(pSita(kLen))
                    Case AppBiz.EnumZaiGroupKbType.IsSokumenTateZai
                        ' K is not applied here. With a reaction of 1 and key 1 at 45° the result
                        ' is 0.
                        keisu = 1 - (pHanryokuR * Math.Tan(pSita(1)))
                    Case AppBiz.EnumZaiGroupKbType.IsHeimenSuiheiZai
                    Case AppBiz.EnumZaiGroupKbType.IsTuriHeimenShaZai
                    Case AppBiz.EnumZaiGroupKbType.IsHeimenShaZai
                End Select
            Case AppBiz.EnumOuryokuKType.IsAH

                Select Case pBuzaiGroup
                    Case AppBiz.EnumZaiGroupKbType.IsShuZai
                        ' When Var_P is positive the reaction is divided by sin(Var_P), so the
                        ' zero reaction from Keisu gives 0. Otherwise the result is K / cos(key
                        ' 2), for example 1 when key 2 is 0.
                        If Var_P > 0 Then
                            keisu = pHanryokuR / Math.Sin(Var_P) / Math.Cos(pSita(2))
                        Else
                            keisu = pKajuK / Math.Cos(pSita(2))
                        End If
                    Case AppBiz.EnumZaiGroupKbType.IsTuriZai
                        ' The suspension member gets an AH value only when Var_P is positive, and
                        ' stays 0 otherwise.
                        If Var_P > 0 Then
                            keisu = pHanryokuR / Math.Sin(pSita(1)) / Math.Cos(pSita(3))
                        End If
                End Select
        End Select

        ' The Double result is converted to Decimal here, so a NaN or infinite coefficient throws
        ' OverflowException.
        Return keisu

    End Function


#End Region


#End Region

End Class
