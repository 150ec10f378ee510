' Computes strength values for a tower member check inside the partial ExaminationData class. Two
' functions return an allowable compressive stress from material grade, thickness and slenderness.
' Material names map to an enum through its string attribute. A bolt routine reads material rows
' from the ZaishitsuData table in AppBiz.AppSet and writes the governing bolt strength back into
' the joint row. Two summary builders each clear a target table and seed six DivNo rows. They then
' copy unit K values into those rows, add load, stress and summary data through further helpers,
' and finally call AcceptChanges.
#Region "インポート"
Imports GalveTor.GsAttribute
Imports GalveTor.Share
#End Region

Partial Public Class ExaminationData

#Region "'' [鉄塔部材モデル]変更履歴(2013/02/26)"

#Region "部材耐力関連"

  ''' <summary>
  ''' 部材検討の部材耐力σkaに対する計算を行います。
  ''' </summary>
  ''' <param name="pZaishitsuName">材質名</param>
  ''' <param name="pAtsumi">部材の厚み [Atsumi]</param>
  ''' <param name="pLk_r">部材の有効細長比 [Lk_r]</param>
  ''' <returns></returns>
  ''' <remarks>
  ''' </remarks>
  Private Function CalcSigma_Ka_B(ByVal pZaishitsuName As String, ByVal pAtsumi As Decimal, ByVal pLk_r As Decimal) As Decimal
    ' lRet is Double because the ^ operator works in Double, so each formula's result is Double
    ' even though the coefficients are Decimal. It is turned back into Decimal at the return.
    Dim lRet As Double = 0
    Dim lA As Decimal = 0
    Dim lB As Decimal = 0
    Dim lC As Decimal = 0
    ' Dividing by this value makes every formula work on Lk_r/100, so a slenderness of 50 enters
    ' as 0.5.
    Dim lUnitAdjust As Decimal = 100 '設定単位を合わせるための修正値 (*.01 の代わり)

    ' Returning early for a zero or negative slenderness also keeps the A/(Lk_r/100)² branches
    ' from dividing by zero.
    If pLk_r <= 0 Then
      '細長比が0以下なら計算しない
      Return lRet
    End If

    ' A name with no matching enum text comes back as IsNone. No Case below handles IsNone, so the
    ' result stays 0.
    Dim lType = Me.GetZaishitsuNameToEnumValue(pZaishitsuName)
    Select Case lType
      Case AppBiz.EnumCalcZakutsuOuryokuZaishitsuType.IsSS41, AppBiz.EnumCalcZakutsuOuryokuZaishitsuType.IsSS400
        ' Thickness picks the coefficient set: up to 16, or above 16 up to 40. A thickness above
        ' 40 matches neither branch, so these grades return 0.
        If pAtsumi <= 16 Then
          Select Case pLk_r
            ' Below the limit the parabolic form applies. Example for SS400 with thickness 10 and
            ' Lk_r 50: 154 − 2×0.5 − 61×0.25 = 137.75.
            Case Is < 105
              '105 > Lk_r (15.2.1) (16.2.1)
              lA = 154    '(16.2.1)
              lB = 2      '(16.2.1)
              lC = 61     '(16.2.1)
              'σa_u = A - B * Lk_r/100 - C * (Lk_r/100)^2
              lRet = lA - lB * (pLk_r / lUnitAdjust) - lC * (pLk_r / lUnitAdjust) ^ 2
            ' From the limit upward only A/(Lk_r/100)² applies, so Lk_r 200 gives 93/4 = 23.25. At
            ' Lk_r 105 the two forms give about 84.65 and 84.35, so the switch falls close to
            ' where the curves meet.
            Case Else
              '105 <= Lk_r (15.2.1) (16.2.7)
              lA = 93    '(16.2.1)
              'σa_u = A / (Lk_r/100)² 'A / (Lk_r.*0.01)²
              lRet = lA / (pLk_r / lUnitAdjust) ^ 2
          End Select
        ElseIf pAtsumi <= 40 Then
          Select Case pLk_r
            Case Is < 110
              '110 > Lk_r (15.2.2)  (16.2.2)
              lA = 148    '(16.2.2)
              lB = 2      '(16.2.2)
              lC = 57     '(16.2.2)
              'σa_u = A - B * Lk_r/100 - C * (Lk_r/100)^2
              lRet = lA - lB * (pLk_r / lUnitAdjust) - lC * (pLk_r / lUnitAdjust) ^ 2
            Case Else
              '110 <= Lk_r (15.2.2)  (16.2.2)
              lA = 93    '(16.2.2)
              'σa_u = A / (Lk_r/100)² 'A / (Lk_r.*0.01)²
              lRet = lA / (pLk_r / lUnitAdjust) ^ 2
          End Select
        End If
      Case AppBiz.EnumCalcZakutsuOuryokuZaishitsuType.IsSS50, AppBiz.EnumCalcZakutsuOuryokuZaishitsuType.IsSS490
        If pAtsumi <= 16 Then
          Select Case pLk_r
            Case Is < 100
              '100 > Lk_r (15.2.1) (16.2.1)
              lA = 179    '(16.2.1)
              lB = 3      '(16.2.1)
              lC = 83     '(16.2.1)
              'σa_u = A - B * Lk_r/100 - C * (Lk_r/100)^2
              lRet = lA - lB * (pLk_r / lUnitAdjust) - lC * (pLk_r / lUnitAdjust) ^ 2
            Case Else
              '100 <= Lk_r (15.2.1) (16.2.1)
              lA = 93    '(16.2.1)
              'σa_u = A / (Lk_r/100)² 'A / (Lk_r.*0.01)²
              lRet = lA / (pLk_r / lUnitAdjust) ^ 2
          End Select
        ElseIf pAtsumi <= 40 Then
          Select Case pLk_r
            Case Is < 100
              '100 > Lk_r (15.2.2) (16.2.2)
              lA = 173    '(16.2.2)
              lB = 3      '(16.2.2)
              lC = 77     '(16.2.2)
              'σa_u = A - B * Lk_r/100 - C * (Lk_r/100)^2
              lRet = lA - lB * (pLk_r / lUnitAdjust) - lC * (pLk_r / lUnitAdjust) ^ 2
            Case Else
              '100 <= Lk_r (15.2.2) (16.2.2)
              lA = 93    '(16.2.2)
              'σa_u = A / (Lk_r/100)² 'A / (Lk_r.*0.01)²
              lRet = lA / (pLk_r / lUnitAdjust) ^ 2
          End Select
        End If
      Case AppBiz.EnumCalcZakutsuOuryokuZaishitsuType.IsScr4, AppBiz.EnumCalcZakutsuOuryokuZaishitsuType.IsSS540
        If pAtsumi <= 16 Then
          Select Case pLk_r
            Case Is < 85
              '85 > Lk_r (15.2.1) (16.2.1)
              lA = 252    '(16.2.1)
              lB = 5      '(16.2.1)
              lC = 165    '(16.2.1)
              'σa_u = A - B * Lk_r/100 - C * (Lk_r/100)^2
              lRet = lA - lB * (pLk_r / lUnitAdjust) - lC * (pLk_r / lUnitAdjust) ^ 2
            Case Else
              '85 <= Lk_r (15.2.1) (16.2.1)
              lA = 93    '(16.2.1)
              'σa_u = A / (Lk_r/100)² 'A / (Lk_r.*0.01)²
              lRet = lA / (pLk_r / lUnitAdjust) ^ 2
          End Select
        ElseIf pAtsumi <= 40 Then
          Select Case pLk_r
            Case Is < 85
              '85 > Lk_r (15.2.2) (16.2.2) 
              lA = 245    '(16.2.2)
              lB = 4      '(16.2.2)
              lC = 156    '(16.2.2)
              'σa_u = A - B * Lk_r/100 - C * (Lk_r/100)^2
              lRet = lA - lB * (pLk_r / lUnitAdjust) - lC * (pLk_r / lUnitAdjust) ^ 2
            Case Else
              '85 <= Lk_r (15.2.2) (16.2.2)
              lA = 93    '(16.2.2)
              'σa_u = A / (Lk_r/100)² 'A / (Lk_r.*0.01)²
              lRet = lA / (pLk_r / lUnitAdjust) ^ 2
          End Select
        End If
      ' This grade has one coefficient set and no thickness test, so any thickness, including
      ' above 40, gets a value.
      Case AppBiz.EnumCalcZakutsuOuryokuZaishitsuType.IsSH590S
        '80 > Lk_r (15.2.2)  (16.2.2)
        Select Case pLk_r
          Case Is < 80
            lA = 277   '(16.2.2)
            lB = 5     '(16.2.2)
            lC = 200   '(16.2.2)
            'σa_u = A - B * Lk_r/100 - C * (Lk_r/100)^2
            lRet = lA - lB * (pLk_r / lUnitAdjust) - lC * (pLk_r / lUnitAdjust) ^ 2
          Case Else
            '80 <= Lk_r (15.2.2)  (16.2.2)
            lA = 93    '(16.2.2)
            'σa_u = A / (Lk_r/100)² 'A / (Lk_r.*0.01)²
            lRet = lA / (pLk_r / lUnitAdjust) ^ 2
        End Select
    End Select

    ' Converts the Double result back to Decimal for callers; unmatched grades and thicknesses
    ' return 0 here.
    Return CDec(lRet)
  End Function

  ''' <summary>
  ''' 部材検討の部材耐力σkaに対する計算を行います。
  ''' </summary>
  ''' <param name="pZaishitsuName">材質名</param>
  ''' <param name="pAtsumi">部材の厚み [Atsumi]</param>
  ''' <param name="pLk_r">部材の有効細長比 [Lk_r]</param>
  ''' <returns></returns>
  ''' <remarks>
  ''' </remarks>
  Private Function CalcSigma_Ka_C(ByVal pZaishitsuName As String, ByVal pAtsumi As Decimal, ByVal pLk_r As Decimal) As Decimal
    Dim lRet As Double = 0
    Dim lA As Decimal = 0
    Dim lB As Decimal = 0
    Dim lUnitAdjust As Decimal = 100 '設定単位を合わせるための修正値 (*.01 の代わり)
    ' Holds the per-grade and per-thickness upper bound that Math.Min applies after each branch.
    ' Unlike CalcSigma_Ka_B, the short-member form here is linear: A − B·Lk_r/100.
    Dim lNaiyoryoku As Double = 0

    If pLk_r <= 0 Then
      '細長比が0以下なら計算しない
      Return lRet
    End If

    Dim lType = Me.GetZaishitsuNameToEnumValue(pZaishitsuName)
    Select Case lType
      Case AppBiz.EnumCalcZakutsuOuryokuZaishitsuType.IsSS41, AppBiz.EnumCalcZakutsuOuryokuZaishitsuType.IsSS400
        If pAtsumi <= 16 Then
          '内容力 [N/mm2] (26)
          lNaiyoryoku = 98
          Select Case pLk_r
            ' Example for SS400 with thickness 10 and Lk_r 50: 153 − 76×0.5 = 115, which the
            ' Math.Min below then cuts to 98.
            Case Is < 135
              '135 > Lk_r
              lA = 153    '(26)
              lB = 76     '(26)
              'σka_B = A - B * Lk_r/100 
              lRet = lA - lB * (pLk_r / lUnitAdjust)
            ' Long-member branch. Lk_r 150 gives 93/2.25 ≈ 41.33, well under the cap, so the cap
            ' does not change it.
            Case Else
              '135 <= Lk_r (15.4.6) 
              lA = 93    '(15.4.6)
              'σka_B = A / (Lk_r/100)² 'A / (Lk_r.*0.01)²
              lRet = lA / (pLk_r / lUnitAdjust) ^ 2
          End Select
          ' The cap only takes effect while the linear value is above it. Solving 153 − 76x = 98
          ' gives x ≈ 0.724, so Lk_r below about 72.4 returns 98, while Lk_r 100 returns 77
          ' unchanged.
          lRet = Math.Min(lRet, lNaiyoryoku)
        ElseIf pAtsumi <= 40 Then
          '内容力 [N/mm2] (26)
          lNaiyoryoku = 94
          Select Case pLk_r
            Case Is < 140
              '140 > Lk_r (15.4.5)(26._f)
              lA = 147    '(26._f)
              lB = 71     '(26._f)
              'σka_B = A - B * Lk_r/100 
              lRet = lA - lB * (pLk_r / lUnitAdjust)
            Case Else
              '140 <= Lk_r (15.4.6)
              lA = 93    '(15.4.6)
              'σka_B = A / (Lk_r/100)² 'A / (Lk_r.*0.01)²
              lRet = lA / (pLk_r / lUnitAdjust) ^ 2
          End Select
          lRet = Math.Min(lRet, lNaiyoryoku)
        End If
      Case AppBiz.EnumCalcZakutsuOuryokuZaishitsuType.IsSS50, AppBiz.EnumCalcZakutsuOuryokuZaishitsuType.IsSS490
        If pAtsumi <= 16 Then
          '内容力 [N/mm2] (26)
          lNaiyoryoku = 114
          Select Case pLk_r
            Case Is < 125
              '125 > Lk_r(15.4.3)(26._f)
              lA = 178    '(26._f)
              lB = 95     '(26._f)
              'σka_B = A - B * Lk_r/100 
              lRet = lA - lB * (pLk_r / lUnitAdjust)
            Case Else
              '125 <= Lk_r (15.4.6)
              lA = 93    '(15.4.6)
              'σka_B = A / (Lk_r/100)² 'A / (Lk_r.*0.01)²
              lRet = lA / (pLk_r / lUnitAdjust) ^ 2
          End Select
          lRet = Math.Min(lRet, lNaiyoryoku)
        ElseIf pAtsumi <= 40 Then
          '内容力 [N/mm2] (26)
          lNaiyoryoku = 110
          '130 > Lk_r
          Select Case pLk_r
            Case Is < 130
              lA = 172    '(26._f)
              lB = 90     '(26._f)
              'σka_B = A - B * Lk_r/100 
              lRet = lA - lB * (pLk_r / lUnitAdjust)
            Case Else
              '130 <= Lk_r (15.4.6)
              lA = 93    '(15.4.6)
              'σka_B = A / (Lk_r/100)² 'A / (Lk_r.*0.01)²
              lRet = lA / (pLk_r / lUnitAdjust) ^ 2
          End Select
          lRet = Math.Min(lRet, lNaiyoryoku)
        End If
      Case AppBiz.EnumCalcZakutsuOuryokuZaishitsuType.IsScr4, AppBiz.EnumCalcZakutsuOuryokuZaishitsuType.IsSS540
        If pAtsumi <= 16 Then
          '内容力 [N/mm2] (26)
          lNaiyoryoku = 160
          Select Case pLk_r
            Case Is < 105
              '105 > Lk_r (15.7.1)(26._f)
              lA = 250    '(15.7.1)
              lB = 158    '(15.7.1)
              'σka_B = A - B * Lk_r/100 
              lRet = lA - lB * (pLk_r / lUnitAdjust)
            Case Else
              '105 <= Lk_r (15.4.6)
              lA = 93    '(15.4.6)
              'σka_B = A / (Lk_r/100)² 'A / (Lk_r.*0.01)²
              lRet = lA / (pLk_r / lUnitAdjust) ^ 2
          End Select
          lRet = Math.Min(lRet, lNaiyoryoku)
        ElseIf pAtsumi <= 40 Then
          '内容力 [N/mm2] (26)
          lNaiyoryoku = 156
          Select Case pLk_r
            Case Is < 110
              '110 > Lk_r (15.7.2)(26._f)
              lA = 244    '(15.7.2)
              lB = 152    '(15.7.2)
              'σka_B = A - B * Lk_r/100 
              lRet = lA - lB * (pLk_r / lUnitAdjust)
            Case Else
              '110 <= Lk_r (15.4.6)
              lA = 93    '(15.4.6)
              'σka_B = A / (Lk_r/100)² 'A / (Lk_r.*0.01)²
              lRet = lA / (pLk_r / lUnitAdjust) ^ 2
          End Select
          lRet = Math.Min(lRet, lNaiyoryoku)
        End If
      ' No thickness test here: the cap of 176 and the limit of 100 apply to every thickness of
      ' this grade.
      Case AppBiz.EnumCalcZakutsuOuryokuZaishitsuType.IsSH590S
        '内容力 [N/mm2] (26)
        lNaiyoryoku = 176
        Select Case pLk_r
          Case Is < 100
            '100 > Lk_r (15.2.2)(26._f)
            lA = 275    '(15.2.2)
            lB = 182    '(15.2.2)
            'σka_B = A - B * Lk_r/100 
            lRet = lA - lB * (pLk_r / lUnitAdjust)
          Case Else
            '100 <= Lk_r (15.4.6)
            lA = 93    '(15.4.6)
            'σka_B = A / (Lk_r/100)² 'A / (Lk_r.*0.01)²
            lRet = lA / (pLk_r / lUnitAdjust) ^ 2
        End Select
        lRet = Math.Min(lRet, lNaiyoryoku)
    End Select

    Return CDec(lRet)
  End Function

  ''' <summary>
  ''' 指定された材質名に対応する列挙値を返します。
  ''' </summary>
  ''' <param name="pZaishitsuName">材質名</param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function GetZaishitsuNameToEnumValue(ByVal pZaishitsuName As String) As AppBiz.EnumCalcZakutsuOuryokuZaishitsuType
    ' Compares each enum value's string attribute at index 0 with the name and returns the first
    ' match, taken in the order GetValues yields the values.
    For Each value As AppBiz.EnumCalcZakutsuOuryokuZaishitsuType In _
  System.Enum.GetValues(GetType(AppBiz.EnumCalcZakutsuOuryokuZaishitsuType))

      Dim text As String = GalveTor.GsAttribute.EnumStringAttribute.GetValue(value, 0)
      If text = pZaishitsuName Then
        Return value
      End If
    Next

    ' No enum text matched, so IsNone is returned; both stress functions then return 0.
    Return AppBiz.EnumCalcZakutsuOuryokuZaishitsuType.IsNone
  End Function

  ''' <summary>
  ''' ボルト耐力計算を行います。
  ''' </summary>
  ''' <param name="pRw">部材検討内容の行データ</param>
  ''' <param name="pRvBuzai">検討部材の行データ</param>
  ''' <remarks></remarks>
  Private Sub SetCalcBoltOuryoku(ByVal pRw As DataRow, ByVal pRvBuzai As DataRowView)
    ' Inputs come from two rows. The joint row pRw gives materials, member thickness and bolt
    ' count. The member view row gives bolt areas, diameters and the bolt class. Only
    ' BoltStrenge_U5 in pRw is written.
    Dim lBoltZaishitsu As String = Convert.ToString(pRw("BoltZaishitsu"))
    Dim lBuzaiZaishitsu As String = Convert.ToString(pRw("BuzaiZaishitsu"))
    Dim lBuzaiAtsumi As Decimal = ConvertSn.ToDecimalEx(pRw("BuzaiAtsu"))
    Dim lBoltHonsuu As Decimal = ConvertSn.ToDecimalEx(pRw("BoltHonsuu"))
    Dim lBoltDanmenseki_Sendan As Decimal = ConvertSn.ToDecimalEx(pRvBuzai("BoltDanmenseki_Sendan"))
    Dim lBoltDanmenseki_Tension As Decimal = ConvertSn.ToDecimalEx(pRvBuzai("BoltDanmenseki_Tension"))
    Dim lBoltShiatsuKei As Decimal = ConvertSn.ToDecimalEx(pRvBuzai("BoltShiatsuKei"))
    Dim lBoltYukouKei As Decimal = ConvertSn.ToDecimalEx(pRvBuzai("BoltYukouKei"))
    ' The integer class decides whether BoltYukouKei replaces BoltShiatsuKei as the diameter in
    ' both bearing formulas.
    Dim lBoltZaishitsuKb As GalveTor.CyriLin.ToolsEnum.EnumZaishitsuType = ConvertSn.ToInt32Ex(pRvBuzai("BoltZaishitsuKb"))

    Dim lShiatsuKei As Decimal = 0
    Dim lBuzaiOuryoku_Shiatsu As Decimal = 0
    Dim lBuzaiOuryoku_Sendan As Decimal = 0
    Dim lBoltOuryoku_Sendan As Decimal = 0
    Dim lBoltOuryoku_Tension As Decimal = 0
    Dim lBoltStrenge_U5 As Decimal = 0
    ' lSigma_ka is reused. It first holds the member value from OurikiShiatsu110_Buzai, then the
    ' bolt shear stress from OurikiSendan_Bolt, once the first value has been used.
    Dim lSigma_ka As Decimal = 0
    Dim lTo_ka As Decimal = 0
    Dim lResultArray() As Decimal

    ' The first lookup keys the material table by member material and member thickness. The second
    ' uses bolt material and BoltYukouKei as the range value. When a lookup finds no row, the
    ' values that depend on it stay 0.
    Dim lRvZaishitsu As DataRowView = Nothing

    '部材の計算条件.横担板厚とその部材－部材種別データの値の比較を行い
    '部材の耐力及び材料を決定する
    lRvZaishitsu = Me.GetZaishitsuData(lBuzaiZaishitsu, lBuzaiAtsumi)

    '部材の耐力及び使用材料によるデータが存在すればデータ範囲に会う耐力及び使用材料を設定する
    If lRvZaishitsu IsNot Nothing Then
      '鉄塔設計で扱うボルト種別の応力度は押しつぶし(1.1Fc)とするため
      lSigma_ka = ConvertSn.ToDecimalEx(lRvZaishitsu("OurikiShiatsu110_Buzai"))         '支圧の場合

      'せん断
      lBuzaiOuryoku_Sendan = MathSn.Round((lSigma_ka * lBoltShiatsuKei * lBuzaiAtsumi) * 0.001D, 2, MathSn.EnumRoundType.IsRoundDown)  '材料を切り捨てとする　2011.11.18(木)

      '支圧検討の場合で、ボルトシンボル単位がfiの時だけ有効断面積を使用する"
      If lBoltZaishitsuKb = GalveTor.CyriLin.ToolsEnum.EnumZaishitsuType.IsKyoudoKb Then
        ' For IsKyoudoKb bolts, the effective diameter BoltYukouKei replaces BoltShiatsuKei, and the
        ' value set just above is discarded. Example: 300 × 16 × 6 × 0.001 = 28.8, floored to 2
        ' decimals.
        lBuzaiOuryoku_Sendan = MathSn.Round((lSigma_ka * lBoltYukouKei * lBuzaiAtsumi) * 0.001D, 2, MathSn.EnumRoundType.IsRoundDown) '材料を切り捨てとする　2011.11.18(木)
      End If

    End If

    '部材の耐力及び使用材料によるデータが存在すればデータ範囲に会う耐力及び使用材料を設定する
    '部材の耐力及び使用材料
    'ボルト材質によるデータ取得
    lRvZaishitsu = Me.GetZaishitsuData(lBoltZaishitsu, lBoltYukouKei)

    '部材の耐力及び使用材料によるデータが存在すればデータ範囲に会う耐力及び使用材料を設定する
    If lRvZaishitsu IsNot Nothing Then

      ' The member value in lSigma_ka has already been used above, so overwriting it here does not
      ' change the member-side result.
      lSigma_ka = ConvertSn.ToDecimalEx(lRvZaishitsu("OurikiSendan_Bolt"))    '[ボルトせん断] 
      lTo_ka = ConvertSn.ToDecimalEx(lRvZaishitsu("OurikiTension"))           '[ボルト引張]
      ' The bolt row's OurikiShiatsu110_Bolt feeds the bolt-side bearing, which uses the same
      ' diameter and member thickness as the member side.
      lShiatsuKei = ConvertSn.ToDecimalEx(lRvZaishitsu("OurikiShiatsu110_Bolt"))  '支圧係数                 

      ' ボルト支圧
      ' 支圧ならば1.1Fc
      lBuzaiOuryoku_Shiatsu = MathSn.Round((lShiatsuKei * lBoltShiatsuKei * lBuzaiAtsumi) * 0.001D, 2, MathSn.EnumRoundType.IsRoundDown)  '材料を切り捨てとする　2011.11.18(木)

      ' 支圧検討の場合で、ボルトシンボル単位がfiの時だけ有効断面積を使用する"
      If lBoltZaishitsuKb = GalveTor.CyriLin.ToolsEnum.EnumZaishitsuType.IsKyoudoKb Then
        ' Same diameter swap as on the member side. Each value is scaled by 1/1000 and floored to
        ' two decimals before it is compared.
        lBuzaiOuryoku_Shiatsu = MathSn.Round((lShiatsuKei * lBoltYukouKei * lBuzaiAtsumi) * 0.001D, 2, MathSn.EnumRoundType.IsRoundDown) '材料を切り捨てとする　2011.11.18(木)
      End If

      ' ボルトせん断
      lBoltOuryoku_Sendan = MathSn.Round((lSigma_ka * lBoltDanmenseki_Sendan) * 0.001D, 2, MathSn.EnumRoundType.IsRoundDown)

      ' 2019.1 ボルト引抜き
      lBoltOuryoku_Tension = MathSn.Round((lTo_ka * lBoltDanmenseki_Tension) * 0.001D, 2, MathSn.EnumRoundType.IsRoundDown)

    End If

    ' MinOf(ﾎﾞﾙﾄ支圧, 部材支圧)
    lBoltStrenge_U5 = System.Math.Min(lBuzaiOuryoku_Shiatsu, lBuzaiOuryoku_Sendan)

    ' The minimum of the two bearing values is 0 when either side found no row or had a zero
    ' input. Their sum then keeps the non-zero side, so 12.5 and 0 give 12.5. If both are 0, the
    ' value stays 0.
    If lBoltStrenge_U5 = 0 Then
      lBoltStrenge_U5 = lBuzaiOuryoku_Shiatsu + lBuzaiOuryoku_Sendan
    End If

    '本数により計算する(1本あたり*本数) 
    lBoltStrenge_U5 = MathSn.Round((lBoltStrenge_U5 * lBoltHonsuu), 1, MathSn.EnumRoundType.IsRoundDown)
    ' Per-bolt values are multiplied by the bolt count and floored to one decimal, so 8.33 × 4 =
    ' 33.32 becomes 33.3.
    lBoltOuryoku_Sendan = MathSn.Round((lBoltOuryoku_Sendan * lBoltHonsuu), 1, MathSn.EnumRoundType.IsRoundDown)
    lBoltOuryoku_Tension = MathSn.Round((lBoltOuryoku_Tension * lBoltHonsuu), 1, MathSn.EnumRoundType.IsRoundDown)

    'ボルト強度計算後、   最小値を求める　
    lResultArray = New Decimal() {lBoltOuryoku_Sendan, lBoltStrenge_U5, lBoltOuryoku_Tension}
    ' The stored value is the smallest of bolt shear, bearing and tension, so 33.3, 41.0 and 60.0
    ' give 33.3. If the bolt-material lookup found no row, shear and tension stay 0, and so does
    ' the stored value unless bearing is negative.
    pRw("BoltStrenge_U5") = lResultArray.Min()

  End Sub

  ''' <summary>
  ''' 材料によるデータを取得します。
  ''' </summary>
  ''' <param name="pZaishitsuName"></param>
  ''' <param name="pAtsumi"></param>
  ''' <returns></returns>
  ''' <remarks>
  ''' 鉄塔設計は鉄塔部材モデル.mdb接続とし、以下のテーブルから材質名と判定幅について
  ''' 検索を行いテーブルのデータを取得します。
  ''' テーブル名：ZaishitsuData
  ''' </remarks>
  Private Function GetZaishitsuData(ByVal pZaishitsuName As String, ByVal pAtsumi As Decimal) As DataRowView
    ' The table is fetched from AppBiz.AppSet under the composite key TowerBuzai.mdb_ZaishitsuData
    ' and must already be loaded there.
    Dim lDt As DataTable = AppBiz.AppSet.Tables(String.Format("{0}_{1}", "TowerBuzai.mdb", "ZaishitsuData"))

    '一覧ＤＴのフィルター処理
    Dim lFilterText As String = String.Empty
    ' With a zero or negative thickness only the name is matched, so the first row for that
    ' material is used whatever its range.
    If pAtsumi <= 0 Then
      lFilterText = String.Format("ZaishitsuName = '{0}'", pZaishitsuName)
    Else
      ' The range test is HanteiMinScope < thickness ≤ HanteiMaxScope. With rows 0–16 and 16–40, a
      ' thickness of 16 selects the first row and 16.1 selects the second.
      lFilterText = String.Format("ZaishitsuName = '{0}' AND ((HanteiMinScope < {1} AND HanteiMaxScope >= {1}) OR (HanteiMinScope < {1} AND HanteiMaxScope >= {1}))", pZaishitsuName, pAtsumi)
    End If
    ' CurrentRows leaves out deleted rows. No sort is given, so Item(0) is the first match in
    ' table order.
    Dim lRvs As New DataView(lDt, lFilterText, Nothing, DataViewRowState.CurrentRows)

    '該当データが存在しなかった場合
    GetZaishitsuData = Nothing
    ' Returns Nothing when no row matches; callers check for Nothing and skip their calculation
    ' block.
    If lRvs.Count > 0 Then
      GetZaishitsuData = lRvs.Item(0)
    End If
  End Function

  ''' <summary>
  ''' 1.15へ改訂 2019/02
  ''' 軸力集計計算式を取得し設定を行います。
  ''' </summary>
  ''' <param name="pCol">設定対象の列情報</param>
  <Obsolete("このメソッドは使用していません。")> _
  Private Sub SetJikuryokuSumExpressionString(ByVal pCol As DataColumn, ByVal pNameSplitChar As Char)
    ' Splits the column name on the given character, so Col_2 split on '_' yields the name Col and
    ' the mode 2.
    Dim lClName As String = pCol.ColumnName
    Dim lClNameArr() As String = lClName.Split(pNameSplitChar)

    Dim lMode As AppBiz.EnumShukeiHouhouType = AppBiz.EnumShukeiHouhouType.IsNone
    Dim lColumnName As String = lClNameArr(0)
    If lClNameArr.Length > 1 Then
      Dim lModeInt As Integer = ConvertSn.ToInt32Ex(lClNameArr(1))
      lMode = CType(lModeInt, AppBiz.EnumShukeiHouhouType)
    End If


    Dim lCpTemplate As String = String.Empty
    '集計が行なわれる条件と計算式を定義
    Dim lSb As New Text.StringBuilder
    ' The template is read only for a mode above 0, using the attribute text at index 1.
    If lMode > 0 Then
      lCpTemplate = EnumStringAttribute.GetValue(lMode, 1)
    End If
    ' Formats the template once for each of 1 to 6, joined with " + ". A template such as T{0}
    ' gives T1 + T2 + T3 + T4 + T5 + T6.
    For lDivNo As Integer = 1 To 6
      lSb.AppendFormat(lCpTemplate, lDivNo)
      If lDivNo < 6 Then lSb.AppendFormat(" + ")
    Next
    If Not String.IsNullOrEmpty(lSb.ToString) Then
      ' Setting DataColumn.Expression makes the column a computed value over other columns of the
      ' same row.
      pCol.Expression = lSb.ToString
    End If
  End Sub

  ''' <summary>
  ''' 軸力の集計計算式を取得し設定を行います。
  ''' </summary>
  Private Sub ConvertKajuFuriwakeShukeiToJikuryokuShukei()
    ' Only the first row with KajuShubetsu 90 is used. If there is none, Nothing is passed on to
    ' ConvertKajuDataToDataTable.
    Dim lDtKajuFuriwakeShukei As DataTable = Me.CalcDataSet.Tables("DT_ResultKajuFuriwakeShukei")

    Dim lRwsKajuFuriwakeShukei() As DataRow =
     lDtKajuFuriwakeShukei.Select(String.Format("KajuShubetsu = {0}", 90), Nothing)
    Dim lRwKajuFuriwakeShukei As DataRow = Nothing
    If lRwsKajuFuriwakeShukei.Length > 0 Then
      lRwKajuFuriwakeShukei = lRwsKajuFuriwakeShukei(0)
    End If
    ' The source rows are limited to BuzaiGroupKb 1 by the view built just below.
    Dim lDtTaniOuryokuK As DataTable = Me.CalcDataSet.Tables("DT_ResultTaniOuryokuK")

    'G1データのDefaultView
    Dim lRwsTaniOuryokuK As New DataView(lDtTaniOuryokuK,
                                         String.Format("BuzaiGroupKb ={0}", 1),
                                         Nothing,
                                         DataViewRowState.CurrentRows)

    Dim lDtJikuryokyShukei As DataTable = Me.CalcDataSet.Tables("DT_ResultJikuryokuShukei")
    ' Clearing first means each call rebuilds the summary table instead of adding another six
    ' rows.
    lDtJikuryokyShukei.Clear()

    '集計先データの初期化
    For lDivNo As Integer = 1 To 6
      ' The six target rows must exist before the transfer, because
      ' ConvertTaniKDataToJikuryokuDataTable only writes into rows it finds by DivNo.
      Dim lRw As DataRow = lDtJikuryokyShukei.NewRow
      ' Defaults are filled first; DivNo and the group number are then set over them.
      ShareMethods.DataRowDefaultValue(lRw)
      'NEW領域クリア
      lRw("DivNo") = lDivNo
      lRw("BuzaiGroupKb") = 1
      lDtJikuryokyShukei.Rows.Add(lRw)
    Next

    '各単位Ｋ値データテーブルへのデフォルトビューを作成し、集計元データとする
    For Each lRvTaniK As DataRowView In lRwsTaniOuryokuK
      'Convert_TaniKData_To_JikuryokuDataTable()へ移行
      Me.ConvertTaniKDataToJikuryokuDataTable(lDtJikuryokyShukei, lRvTaniK)
    Next

    '面外方向と面内方向の荷重を集計する
    For Each lRwJikuryokuShukei As DataRow In lDtJikuryokyShukei.Rows
      ' Runs only after every unit K row has been copied in. The same KajuShubetsu 90 row is
      ' passed for all six rows.
      Me.ConvertKajuDataToDataTable(
        lRwJikuryokuShukei, lRwKajuFuriwakeShukei)
      ' Each summary row is passed with DrBase and the IsMomentStrenge examination type.
      Me.ConvertOuryokuCTDataToDataTable_NEW(
        lRwJikuryokuShukei, Me.DrBase, AppBiz.EnumExaminationType.IsMomentStrenge)
    Next

    '軸力集計データのサマリー項目の値を設定する
    Me.CreateOuryokuSummaryColumnsToJikuryokuDataTable(lDtJikuryokyShukei)
    ' Called after the summary columns are set, so every row ends up Unchanged and the table
    ' reports no pending additions.
    lDtJikuryokyShukei.AcceptChanges()

  End Sub

  ''' <summary>
  ''' 軸力の集計計算式を取得し設定を行います。0304追加
  ''' </summary>
  Private Sub ConvertKajuFuriwakeShukeiToJikuryokuShukeiV()
    ' Repeats the steps of ConvertKajuFuriwakeShukeiToJikuryokuShukei on the V tables with the
    ' same helpers, so any change to those helpers affects both summaries.
    Dim lDtKajuFuriwakeShukeiV As DataTable = Me.CalcDataSet.Tables("DT_ResultVKajuFuriwakeShukei")

    Dim lRwsKajuFuriwakeShukeiV() As DataRow =
     lDtKajuFuriwakeShukeiV.Select(String.Format("KajuShubetsu = {0}", 90), Nothing)
    Dim lRwKajuFuriwakeShukeiV As DataRow = Nothing
    If lRwsKajuFuriwakeShukeiV.Length > 0 Then
      lRwKajuFuriwakeShukeiV = lRwsKajuFuriwakeShukeiV(0)
    End If
    Dim lDtTaniOuryokuKv As DataTable = Me.CalcDataSet.Tables("DT_ResultTaniOuryokuKV")

    'G1データのDefaultView
    Dim lRwsTaniOuryokuKv As New DataView(lDtTaniOuryokuKv,
                                         String.Format("BuzaiGroupKb ={0}", 1),
                                         Nothing,
                                         DataViewRowState.CurrentRows)

    Dim lDtJikuryokyShukeiV As DataTable = Me.CalcDataSet.Tables("DT_ResultJikuryokuShukeiV")
    ' Only the V summary table is cleared; the non-V table keeps its rows.
    lDtJikuryokyShukeiV.Clear()

    '集計先データの初期化
    For lDivNo As Integer = 1 To 6
      Dim lRw As DataRow = lDtJikuryokyShukeiV.NewRow
      ShareMethods.DataRowDefaultValue(lRw)
      'NEW領域クリア
      lRw("DivNo") = lDivNo
      lRw("BuzaiGroupKb") = 1
      lDtJikuryokyShukeiV.Rows.Add(lRw)
    Next

    '各単位Ｋ値データテーブルへのデフォルトビューを作成し、集計元データとする
    For Each lRvTaniKv As DataRowView In lRwsTaniOuryokuKv
      'Convert_TaniKData_To_JikuryokuDataTable()へ移行
      Me.ConvertTaniKDataToJikuryokuDataTable(lDtJikuryokyShukeiV, lRvTaniKv)
    Next

    '面外方向と面内方向の荷重を集計する
    For Each lRwJikuryokuShukeiV As DataRow In lDtJikuryokyShukeiV.Rows
      Me.ConvertKajuDataToDataTable(
        lRwJikuryokuShukeiV, lRwKajuFuriwakeShukeiV)
      Me.ConvertOuryokuCTDataToDataTable_NEW(
        lRwJikuryokuShukeiV, Me.DrBase, AppBiz.EnumExaminationType.IsMomentStrenge)
    Next

    '軸力集計データのサマリー項目の値を設定する
    Me.CreateOuryokuSummaryColumnsToJikuryokuDataTable(lDtJikuryokyShukeiV)
    ' As in the non-V method, this runs after the summary step so the rebuilt rows are left
    ' Unchanged.
    lDtJikuryokyShukeiV.AcceptChanges()

  End Sub

  ''' <summary>
  ''' 単位K値が複数ある場合、単位K値所の集計処理
  ''' </summary>
  ''' <param name="pDt"></param>
  ''' <param name="pRvTaniK"></param>
  ''' <remarks></remarks>
  Private Sub ConvertTaniKDataToJikuryokuDataTable(ByVal pDt As DataTable, ByVal pRvTaniK As DataRowView)
    ' A source row with DivNo 0 adds nothing to the summary.
    Dim lDivNo As Integer = CInt(pRvTaniK("DivNo"))
    If lDivNo = 0 Then Return
    ' Every column of the source table is checked. Only names whose part before the first '_'
    ' equals the AP, AV or AH attribute text are copied; all others are skipped.
    For Each lCol As DataColumn In pRvTaniK.DataView.Table.Columns
      Dim lArr() As String = lCol.ColumnName.Split("_"c)
      Dim lTemplate As String = lArr(0)
      Dim lDivNoInt As Integer = 0
      Dim lRws() As DataRow = Nothing
      Dim lValue As Decimal = 0
      Select Case lTemplate
        Case EnumStringAttribute.GetValue(AppBiz.EnumOuryokuKType.IsAP, 0)
          ' The values are transposed. A source row with DivNo 2 and a column ending _5 writes to
          ' the target row with DivNo 5, in the column named with suffix _2. The part after the
          ' underscore must parse as an integer.
          lDivNoInt = CInt(lArr(1))
          lRws = pDt.Select(String.Format("DivNo = '{0}'", lDivNoInt))
          lValue = pRvTaniK(lCol.ColumnName)
          If lRws.Length > 0 Then
            ' Rounded to two decimals away from zero, so 1.005 becomes 1.01. If no target row has
            ' that DivNo, the value is dropped.
            lRws(0)(String.Format("{0}_{1}", lTemplate, lDivNo)) = MathSn.Round(lValue, 2, MathSn.EnumRoundType.IsAwayFromZero)
          End If

        ' Same transfer as the AP branch, only for the AV prefix.
        Case EnumStringAttribute.GetValue(AppBiz.EnumOuryokuKType.IsAV, 0)
          lDivNoInt = CInt(lArr(1))
          lRws = pDt.Select(String.Format("DivNo = '{0}'", lDivNoInt))
          lValue = pRvTaniK(lCol.ColumnName)
          If lRws.Length > 0 Then
            lRws(0)(String.Format("{0}_{1}", lTemplate, lDivNo)) = MathSn.Round(lValue, 2, MathSn.EnumRoundType.IsAwayFromZero)
          End If
        ' Same transfer as the AP branch, only for the AH prefix.
        Case EnumStringAttribute.GetValue(AppBiz.EnumOuryokuKType.IsAH, 0)
          lDivNoInt = CInt(lArr(1))
          lRws = pDt.Select(String.Format("DivNo = '{0}'", lDivNoInt))

          lValue = pRvTaniK(lCol.ColumnName)
          If lRws.Length > 0 Then
            lRws(0)(String.Format("{0}_{1}", lTemplate, lDivNo)) = MathSn.Round(lValue, 2, MathSn.EnumRoundType.IsAwayFromZero)
          End If
      End Select
    Next
  End Sub

#End Region

#End Region

End Class
