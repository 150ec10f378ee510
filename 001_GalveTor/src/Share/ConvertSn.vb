' Gathers stateless conversion helpers for angles, engineering units, loosely typed values and
' Japanese-era dates, all as Shared functions. The enums carry their conversion data in
' attributes. EnumDegreesType holds the sexagesimal divisors and display patterns,
' EnumTaniTransType the scale factor applied around the 9.80665 gravity factor, and
' EnumWarekiTransType the date patterns. These are read back through EnumDecimalAttribute and
' EnumStringAttribute. Angle text is split into degree, minute and second parts and rebuilt from
' them, and the angle and unit overloads that round hand that step to MathSn.Round.
Imports System
Imports GalveTor.GsAttribute

Namespace Share
''' <summary>
''' 型変換統合クラス
''' </summary>
''' <remarks></remarks>
Public Class ConvertSn


#Region "プロパティ"

#Region "列挙体"

#Region "度数表示タイプ"

    ''' <summary>
    ''' 度数表示タイプ
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum EnumDegreesType
        '''<summary>Noneの度数表示タイプを表す値</summary>
        ''' <remarks>なしタイプ</remarks>
        <EnumDecimal(0)> _
        <EnumString("")> _
        IsNone = 0

        '''<summary>Degreesの度数表示タイプを表す値</summary>
        ''' <remarks>「°」タイプ</remarks>
        <EnumDecimal(1)> _
        <EnumString("°", "{0}°")> _
        IsDegrees = 1

        '''<summary>ForDegreesの度数表示タイプを表す値</summary>
        ''' <remarks>「°」「′」タイプ</remarks>
        <EnumDecimal(60)> _
        <EnumString("′", "{0}°{1}′")> _
        IsForDegrees = 2

        '''<summary>DegreesMomentの度数表示タイプを表す値</summary>
        ''' <remarks>「°」「′」「″」タイプ</remarks>
        <EnumDecimal(3600)> _
        <EnumString("″", "{0}°{1}′{2}″")> _
        IsDegreesMoment = 3


    End Enum

#End Region

#Region "単位変換タイプ"

    ''' <summary>
    ''' 単位変換タイプ
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum EnumTaniTransType
        ''' <summary>kgf_To_N</summary>
        ''' <remarks></remarks>
        <EnumDecimal(1)> _
        kgf_To_N = 1

        ''' <summary>kgf_To_kN</summary>
        ''' <remarks></remarks>
        <EnumDecimal(0.001)> _
        kgf_To_kN = 2

        ''' <summary>tf_To_kN</summary>
        ''' <remarks></remarks>
        <EnumDecimal(1)> _
        tf_To_kN = 3

        ''' <summary>kgfcm_To_Nmm</summary>
        ''' <remarks></remarks>
        <EnumDecimal(10)> _
        kgfcm_To_Nmm = 4

        ''' <summary>kgfcm_To_Nm</summary>
        ''' <remarks></remarks>
        <EnumDecimal(0.01)> _
        kgfcm_To_Nm = 5

        ''' <summary>kgf_cm2_To_N_mm2</summary>
        ''' <remarks></remarks>
        <EnumDecimal(0.01)> _
        kgf_cm2_To_N_mm2 = 6

        ''' <summary>kgf_cm3_To_N_mm3</summary>
        ''' <remarks></remarks>
        <EnumDecimal(0.001)> _
        kgf_cm3_To_N_mm3 = 7

        ''' <summary>kgfcm_To_kNm</summary>
        ''' <remarks></remarks>
        <EnumDecimal(0.00001)> _
        kgfcm_To_kNm = 8

        ''' <summary>kgf_cm2_To_kN_m2</summary>
        ''' <remarks></remarks>
        <EnumDecimal(10)> _
        kgf_cm2_To_kN_m2 = 9

        ''' <summary>kgf_cm3_To_kN_m3</summary>
        ''' <remarks></remarks>
        <EnumDecimal(1000)> _
        kgf_cm3_To_kN_m3 = 10

        ''' <summary>kgf_m_To_N_mm</summary>
        ''' <remarks></remarks>
        <EnumDecimal(0.001)> _
        kgf_m_To_N_mm = 11

        ''' <summary>kgf_m_To_N_m</summary>
        ''' <remarks></remarks>
        <EnumDecimal(1)> _
        kgf_m_To_N_m = 12


        ''' <summary>N_To_kgf</summary>
        ''' <remarks></remarks>
        <EnumDecimal(1)> _
        N_To_kgf = 20

        ''' <summary>kN_To_kgf</summary>
        ''' <remarks></remarks>
        <EnumDecimal(1000)> _
        kN_To_kgf = 21

        ''' <summary>kN_To_tf</summary>
        ''' <remarks></remarks>
        <EnumDecimal(1)> _
        kN_To_tf = 22

        ''' <summary>Nmm_To_kgfcm</summary>
        ''' <remarks></remarks>
        <EnumDecimal(0.1)> _
        Nmm_To_kgfcm = 23

        ''' <summary>Nm_To_kgfcm</summary>
        ''' <remarks></remarks>
        <EnumDecimal(100.0)> _
        Nm_To_kgfcm = 24

        ''' <summary>N_mm2_To_kgf_cm2</summary>
        ''' <remarks></remarks>
        <EnumDecimal(100.0)> _
        N_mm2_To_kgf_cm2 = 25

        ''' <summary>N_mm3_To_kgf_cm3</summary>
        ''' <remarks></remarks>
        <EnumDecimal(1000.0)> _
        N_mm3_To_kgf_cm3 = 26

        ''' <summary>kNm_To_kgfcm</summary>
        ''' <remarks></remarks>
        <EnumDecimal(99999.99999999999)> _
        kNm_To_kgfcm = 27

        ''' <summary>kN_m2_To_kgf_cm2</summary>
        ''' <remarks></remarks>
        <EnumDecimal(0.1)> _
        kN_m2_To_kgf_cm2 = 28

        ''' <summary>kN_m3_To_kgf_cm3</summary>
        ''' <remarks></remarks>
        <EnumDecimal(0.001)> _
        kN_m3_To_kgf_cm3 = 29

        ''' <summary>N_mm_To_kgf_m</summary>
        ''' <remarks></remarks>
        <EnumDecimal(1000)> _
        N_mm_To_kgf_m = 30

        ''' <summary>N_m_To_kgf_m</summary>
        ''' <remarks></remarks>
        <EnumDecimal(1)> _
        N_m_To_kgf_m = 31


        ''' <summary>kgf_mm2_To_kgf_cm2</summary>
        ''' <remarks></remarks>
        <EnumDecimal(100)> _
        kgf_mm2_To_kgf_cm2 = 50

        ''' <summary>kgf_cm2_To_kgf_mm2</summary>
        ''' <remarks></remarks>
        <EnumDecimal(0.01)> _
        kgf_cm2_To_kgf_mm2 = 51

        ''' <summary>N_mm2_To_N_cm2</summary>
        ''' <remarks></remarks>
        <EnumDecimal(100)> _
        N_mm2_To_N_cm2 = 52

        ''' <summary>N_cm2_To_N_mm2</summary>
        ''' <remarks></remarks>
        <EnumDecimal(0.01)> _
        N_cm2_To_N_mm2 = 53

        ''' <summary>kN_m2_To_N_mm2</summary>
        ''' <remarks></remarks>
        <EnumDecimal(0.001)> _
        kN_m2_To_N_mm2 = 54

        ''' <summary>N_mm2_To_kN_m2</summary>
        ''' <remarks></remarks>
        <EnumDecimal(1000)> _
        N_mm2_To_kN_m2 = 55

    End Enum

#End Region

#Region "和暦変換タイプ"

    ''' <summary>
    ''' 和暦変換タイプ
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum EnumWarekiTransType
        ''' <summary>無しのデータタイプを表す値</summary>
        ''' <remarks></remarks>
        <EnumString("yyyy/MM/dd")> _
        IsNone = 0

        ''' <summary>ggyy年MM月dd日</summary>
        ''' <remarks></remarks>
        <EnumString("ggyy年MM月dd日")> _
        IsGGYYMMDD = 1

        ''' <summary>ggyy年MM月</summary>
        ''' <remarks></remarks>
        <EnumString("ggyy年MM月")> _
        IsGGYYMM = 2

        ''' <summary>ggyy年</summary>
        ''' <remarks></remarks>
        <EnumString("ggyy年")> _
        IsGGYY = 3

    End Enum


#End Region

#End Region

#End Region

#Region "メソッド"

#Region "ラジアン←→度"

    ''' <summary>
    ''' 度をラジアンに変換します
    ''' </summary>
    ''' <param name="pDegree"></param>
    ''' <returns>ラジアン</returns>
    ''' <remarks></remarks>
    Public Shared Function ToRadian(ByVal pDegree As Decimal) As Decimal

        ' Math.PI is a Double, so CDec gives the Decimal arithmetic a constant with only Double
        ' precision. Example: 180 gives π and 90 gives π/2.
        Return CDec(System.Math.PI) / 180D * pDegree

    End Function

    ''' <summary>
    ''' 度をラジアンに変換します
    ''' </summary>
    ''' <param name="pDegree"></param>
    ''' <returns>ラジアン</returns>
    ''' <remarks></remarks>
    Public Shared Function ToRadian(ByVal pDegree As Double) As Double

        ' The Decimal literal 180D is widened to Double, so the whole expression is computed in
        ' Double. MathSn.Sec, Cosec and Cotan call this overload.
        Return System.Math.PI / 180D * pDegree

    End Function

    ''' <summary>
    ''' ラジアンを度に変換します
    ''' </summary>
    ''' <param name="pRadian"></param>
    ''' <returns>度数</returns>
    ''' <remarks></remarks>
    Public Shared Function ToDegree(ByVal pRadian As Decimal) As Decimal

        ' Uses the same CDec(Math.PI) constant as the Decimal ToRadian, so π radians gives 180.
        Return 180D / CDec(Math.PI) * pRadian

    End Function

    ''' <summary>
    ''' ラジアンを度に変換します
    ''' </summary>
    ''' <param name="pRadian"></param>
    ''' <returns>度数</returns>
    ''' <remarks></remarks>
    Public Shared Function ToDegree(ByVal pRadian As Double) As Double

        Return 180D / Math.PI * pRadian

    End Function

#End Region

#Region "度数←→文字"

    ''' <summary>
    ''' 度数を度に変換します。
    ''' </summary>
    ''' <param name="pDegrees">度数（「°」「′」「″」）</param>
    ''' <param name="pForDegrees">度数（「°」「′」）</param>
    ''' <param name="pDegreesMoment">度数（「°」と」）</param>
    ''' <returns>度数</returns>
    ''' <remarks>数値などその他のスタイルでリターンするように拡張する場合は、Enum「EnumDegreesType」に追記し、SelectにCaseを追加してください。</remarks>
    Public Shared Function DegreesToDegree(pDegrees As Integer, pForDegrees As Integer, pDegreesMoment As Integer) As Decimal

        ' Only pDegrees decides the sign; minutes and seconds are added as given, so a negative
        ' angle under one degree cannot be expressed here. The string overload avoids this by
        ' passing absolute parts and applying its own sign.
        Dim d_Plus As Decimal = 1D
        Dim d_Degree As Decimal = 0D
        Dim d_SiamMath As Decimal = 0D
        Dim d_Out As Decimal = 0D

        'プラスマイナスを保存
        If pDegrees < 0D Then

            d_Plus = -1D * d_Plus

        End If

        '全度数を度に変換
        d_Degree = Math.Abs(CDec(pDegrees))

        '各単位を度から全数に変換
        d_SiamMath = EnumDecimalAttribute.GetValue(EnumDegreesType.IsForDegrees, 0)
        ' Integer divided by Decimal yields Decimal, so minutes become a fraction of a degree
        ' using the divisor declared on IsForDegrees (60). Example: 15 minutes adds 0.25.
        d_Out = pForDegrees / d_SiamMath
        d_Degree = d_Degree + d_Out

        ' Seconds use the divisor declared on IsDegreesMoment (3600). Worked example: (30, 15, 36)
        ' gives 30 + 0.25 + 0.01 = 30.26, and with -30 the result is -30.26.
        d_SiamMath = EnumDecimalAttribute.GetValue(EnumDegreesType.IsDegreesMoment, 0)
        d_Out = pDegreesMoment / d_SiamMath
        d_Degree = d_Degree + d_Out

        Return d_Degree * d_Plus

    End Function
    ''' <summary>
    ''' 度数を度に変換します。
    ''' </summary>
    ''' <param name="pDegreesText">度数（「°」「′」）</param>
    ''' <returns>度数</returns>
    ''' <remarks>
    ''' *[縦書き版]*</para>
    ''' 変換する際に頭につける文字「°、′」</para>
    ''' </remarks>
    Public Shared Function DegreesToDegree(pDegreesText As String) As Decimal
        Dim cc_Rem() As Char
        Dim ss_Array() As String

        Dim d_Degree As Decimal = 0D
        Dim d_Plus As Decimal = 1D
        ' Splitting on all three symbols leaves an empty last part after a trailing symbol, so the
        ' part count tells the format. "30°" gives 2 parts, "30°15′" gives 3 and "30°15′36″" gives
        ' 4.
        cc_Rem = New Char(2) {"°"c, "′"c, "″"c}
        ss_Array = pDegreesText.Split(cc_Rem)

        ' The StartsWith check is needed because "-0" converts to 0, which is not below zero; it
        ' keeps "-0°30′" negative. An empty or non-numeric first part makes CDec throw.
        If CDec(ss_Array(0)) < 0D OrElse ss_Array(0).Trim().StartsWith("-") Then

            d_Plus = -1D * d_Plus

        End If

        ' With two parts the number before ° is taken whole, so a decimal degree such as "30.5°"
        ' keeps its fraction.
        If ss_Array.Length = 2 Then
            d_Degree = Math.Abs(CDec(ss_Array(0)))

        End If
        ' Parts are passed as absolute values and the sign is applied once at the end. CInt rounds
        ' a fractional part rather than rejecting it.
        If ss_Array.Length = 3 Then
            d_Degree = DegreesToDegree(Math.Abs(CInt(ss_Array(0))), CInt(ss_Array(1)), 0)
        End If
        If ss_Array.Length = 4 Then
            d_Degree = DegreesToDegree(Math.Abs(CInt(ss_Array(0))), CInt(ss_Array(1)), CInt(ss_Array(2)))
        End If

        ' Text without any of the three symbols splits into one part, matches none of the branches
        ' and yields 0. Example: "-30°15′" gives -1 × 30.25 = -30.25.
        Return d_Degree * d_Plus

    End Function

    ''' <summary>
    ''' 度を度数に変換します。
    ''' </summary>
    ''' <param name="pDegree">度</param>
    ''' <returns>度数</returns>
    ''' <remarks>数値などその他のスタイルでリターンするように拡張する場合は、Enum「EnumDegreesType」に追記し、SelectにCaseを追加してください。</remarks>
    Public Shared Function DegreeToDegrees(pDegree As Decimal, pRoundType As MathSn.EnumRoundType) As Integer()

        ' Index 0 holds degrees, 1 minutes and 2 seconds. They are built from the absolute value,
        ' and the sign is kept apart until the end.
        Dim oDegrees(2) As Integer
        Dim ddDegree(2) As Decimal
        Dim d_Plus As Decimal = 1D
        Dim d_SiamMath As Decimal = 0D

        'プラスマイナスを保存
        If pDegree < 0D Then

            d_Plus = -1D * d_Plus

        End If

        'Deciamlの有効桁数まで保持
        ddDegree(0) = Math.Abs(pDegree)

        '各単位を度数から全数に変換
        d_SiamMath = EnumDecimalAttribute.GetValue(EnumDegreesType.IsForDegrees, 0)
        ' Fractional degrees times 60 gives minutes. Example: 30.2625 leaves 0.2625, which gives
        ' 15.75 minutes.
        ddDegree(1) = ddDegree(0) - Fix(ddDegree(0))
        ddDegree(1) = Math.Abs(ddDegree(1) * d_SiamMath)

        ' Fractional minutes times 60 gives seconds: 0.75 of a minute gives 45, so 30.2625 becomes
        ' [30, 15, 45].
        ddDegree(2) = ddDegree(1) - Fix(ddDegree(1))
        ddDegree(2) = Math.Abs(ddDegree(2) * d_SiamMath)

        ' Degrees and minutes are truncated and only seconds are rounded, using the caller's
        ' rounding type. Because the unrounded seconds stay below 60, rounding can reach exactly
        ' 60 but never more, and the equality checks below rely on that.
        ddDegree(0) = Fix(ddDegree(0))
        ddDegree(1) = Fix(ddDegree(1))
        ddDegree(2) = MathSn.Round(ddDegree(2), 0, pRoundType)

        '60以上だった場合、１を足す
        If ddDegree(2) = d_SiamMath Then

            ' Carries a rounded-up 60 seconds into minutes. Example: 10.99999 gives 59 minutes and
            ' 59.964 seconds. Rounding away from zero makes that 60, so minutes become 60 and then
            ' carry to degrees, giving [11, 0, 0].
            ddDegree(1) += 1
            ddDegree(2) = 0D

        End If
        If ddDegree(1) = d_SiamMath Then

            ' Runs after the seconds carry, so a minute count raised to 60 there is carried into
            ' degrees too. Swapping the two checks would leave 60 minutes in the result.
            ddDegree(0) += 1
            ddDegree(1) = 0D

        End If

        '0未満だった場合、全体にマイナスをつける
        For i As Integer = 0 To ddDegree.Length - 1
            ' The sign goes onto the first non-zero part only, so -0.5 becomes [0, -30, 0] and
            ' -30.25 becomes [-30, 15, 0]. An all-zero result stays unsigned.
            If ddDegree(i) <> 0D Then
                ddDegree(i) = ddDegree(i) * d_Plus
                Exit For
            End If
        Next

        For i As Integer = 0 To oDegrees.Length - 1

            ' Every part is already whole here, so Convert.ToInt32 does no further rounding.
            oDegrees(i) = Convert.ToInt32(ddDegree(i))
        Next

        Return oDegrees

    End Function

    ''' <summary>
    ''' 度を度数に変換します。
    ''' </summary>
    ''' <param name="pDegree">度</param>
    ''' <returns>度数</returns>
    ''' <remarks>数値などその他のスタイルでリターンするように拡張する場合は、Enum「EnumDegreesType」に追記し、SelectにCaseを追加してください。</remarks>
    Public Shared Function DegreeToDegrees(pDegree As Decimal, pRoundType As MathSn.EnumRoundType, pDegreesType As EnumDegreesType) As String

        Dim oDegrees() As Integer
        Dim o_Out As String

        Dim ss_DegreesStyle As String

        o_Out = String.Empty
        ' The degree-minute-second pattern is the default, so IsNone, or any value without a case
        ' below, shows all three parts.
        ss_DegreesStyle = EnumStringAttribute.GetValue(EnumDegreesType.IsDegreesMoment, 1)
        oDegrees = Nothing
        ' The parts are always computed down to seconds, whatever display type is asked for.
        oDegrees = DegreeToDegrees(pDegree, pRoundType)

        Select Case pDegreesType

            Case EnumDegreesType.IsDegrees
                ss_DegreesStyle = EnumStringAttribute.GetValue(pDegreesType, 1)

            Case EnumDegreesType.IsForDegrees
                ss_DegreesStyle = EnumStringAttribute.GetValue(pDegreesType, 1)

            Case EnumDegreesType.IsDegreesMoment
                ss_DegreesStyle = EnumStringAttribute.GetValue(pDegreesType, 1)

        End Select

        ' String.Format ignores arguments the pattern does not reference, so shorter types drop
        ' the lower parts without rounding them into the shown ones. 30.75 with IsDegrees gives
        ' "30°", not "31°"; with IsForDegrees it gives "30°45′".
        o_Out = String.Format(ss_DegreesStyle, oDegrees(0), oDegrees(1), oDegrees(2))

        Return o_Out

    End Function

#End Region

#Region "インチ←→センチ"

    ''' <summary>
    ''' インチをセンチに単位変換を行います。
    ''' </summary>
    ''' <param name="pInch">1インチ = 2.54センチ</param>
    ''' <returns>センチ</returns>
    ''' <remarks>1インチ = 2.54センチ</remarks>
    Public Shared Function InchToCm(pInch As Single) As Single

        Return pInch * 2.54F

    End Function

    ''' <summary>
    ''' センチをインチに単位変換を行います。
    ''' </summary>
    ''' <param name="pCm">1センチ = 0.39インチ</param>
    ''' <returns>インチ</returns>
    ''' <remarks>1センチ = 0.39インチ</remarks>
    Public Shared Function CmToInch(pCm As Single) As Single

        ' Divides by the same 2.54 factor that InchToCm multiplies by, so the two invert each
        ' other up to Single rounding.
        Return pCm / 2.54F

    End Function

#End Region

    Public Shared Function KgfToN(pKgf As Decimal) As Decimal
        Return pKgf * 9.80665D

        '1 kgf：重量キログラム＝1 kg × 9.80665 m/sec/sec ＝9.80665 N(ニュートン)。
        '簡便な応力計算では「1 kgf = 9.8 N」と扱われる。
    End Function

    Public Shared Function KgfToN(pKgf As Double) As Double
        Return pKgf * 9.80665

        '1 kgf：重量キログラム＝1 kg × 9.80665 m/sec/sec ＝9.80665 N(ニュートン)。
        '簡便な応力計算では「1 kgf = 9.8 N」と扱われる。
    End Function
    Public Shared Function NToKgf(pN As Decimal) As Decimal
        ' Inverse of KgfToN: 98.0665 N gives 10 kgf.
        Return pN / 9.80665D

    End Function

    Public Shared Function NToKgf(pN As Double) As Double
        Return pN / 9.80665

    End Function

    ''' <summary>
    ''' 単位結合を行います。
    ''' </summary>
    ''' <param name="pValue">単位変換する数値</param>
    ''' <param name="pType"></param>
    ''' <returns>変換後の数値</returns>
    Public Shared Function TaniTrans(pValue As Decimal, pType As EnumTaniTransType) As Decimal

        ' The enum's numeric value picks the formula by range, so a new member gets a formula only
        ' if its value falls inside one of the three ranges below. Any other value leaves the
        ' result at 0.
        Dim d_TransType As Integer = CInt(pType)
        Dim o_pValue As Decimal = 0D

        Select Case d_TransType

            Case 1 To 12 'kgf_To_N = 1 から kgf_m_To_N_m = 12 の時

                ' Values 1–12 convert from kgf units: multiply by 9.80665, then by the member's
                ' EnumDecimal factor. Example: 1000 with kgf_To_kN gives 1000 × 9.80665 × 0.001 =
                ' 9.80665.
                o_pValue = pValue * 9.80665D * EnumDecimalAttribute.GetValue(pType, 0)

            Case 20 To 31 'N_To_kgf = 20 から N_m_To_kgf_m = 31 の時

                ' Values 20–31 convert to kgf units: divide by 9.80665, then scale. Example: 1
                ' with kN_To_kgf gives 1 / 9.80665 × 1000 ≈ 101.97.
                o_pValue = pValue / 9.80665D * EnumDecimalAttribute.GetValue(pType, 0)

            Case 50 To 55 'kgf_mm2_To_kgf_cm2 = 50 から N_mm2_To_kN_m2 = 55 の時

                ' Values 50–55 change only the length part of the unit, so no gravity factor is
                ' applied. Example: 2 with kgf_mm2_To_kgf_cm2 gives 200.
                o_pValue = pValue * EnumDecimalAttribute.GetValue(pType, 0)

        End Select

        Return o_pValue

    End Function

    ''' <summary>
    ''' 単位結合を行います。
    ''' </summary>
    ''' <param name="pValue">単位変換する数値</param>
    ''' <param name="pType"></param>
    ''' <returns>変換後の数値</returns>
    Public Shared Function TaniTrans(pValue As Double, pType As EnumTaniTransType) As Double

        Dim d_TransType As Integer = CInt(pType)
        Dim o_pValue As Double = 0D

        Select Case d_TransType

            Case 1 To 12 'kgf_To_N = 1 から kgf_m_To_N_m = 12 の時

                ' Same ranges and factors as the Decimal overload, computed in Double.
                o_pValue = pValue * 9.80665 * EnumDecimalAttribute.GetValue(pType, 0)

            Case 20 To 31 'N_To_kgf = 20 から N_m_To_kgf_m = 31 の時

                o_pValue = pValue / 9.80665 * EnumDecimalAttribute.GetValue(pType, 0)

            Case 50 To 55 'kgf_mm2_To_kgf_cm2 = 50 から N_mm2_To_kN_m2 = 55 の時

                o_pValue = pValue * EnumDecimalAttribute.GetValue(pType, 0)

        End Select

        Return o_pValue

    End Function

    ''' <summary>
    ''' 単位結合を行います。
    ''' </summary>
    ''' <param name="pValue">単位変換する数値</param>
    ''' <param name="pType"></param>
    ''' <returns>変換後の数値</returns>
    ''' <remarks>
    ''' [縦書き版]</para>
    ''' 単位結合を行います。</para>
    ''' フォーマットできないように四捨五入を行っています。</para>
    ''' </remarks>
    Public Shared Function TaniTrans(pValue As Decimal, pType As EnumTaniTransType, pDecPoint As Integer) As Decimal

        ' Converts first, then rounds half away from zero to pDecPoint places. MathSn.Round throws
        ' ArgumentException when pDecPoint is outside 0–28. Example: 1000 with kgf_To_kN at 2
        ' places gives 9.81.
        Dim d_Tanni As Decimal = TaniTrans(pValue, pType)
        Dim d_Out As Decimal = 0D

        d_Out = MathSn.Round(d_Tanni, pDecPoint, MathSn.EnumRoundType.IsAwayFromZero)

        Return d_Out

    End Function

    ''' <summary>
    ''' 単位結合を行います。
    ''' </summary>
    ''' <param name="pValue">単位変換する数値</param>
    ''' <param name="pType"></param>
    ''' <returns>変換後の数値</returns>
    ''' <remarks>
    ''' [縦書き版]</para>
    ''' 単位結合を行います。</para>
    ''' フォーマットできないように四捨五入を行っています。</para>
    ''' </remarks>
    Public Shared Function TaniTrans(pValue As Double, pType As EnumTaniTransType, pDigPoint As Integer) As Double

        Dim d_Tanni As Double = TaniTrans(pValue, pType)
        Dim d_Out As Double = 0D

        ' The Double rounding goes through Decimal inside MathSn.Round and accepts only 0–15
        ' places.
        d_Out = MathSn.Round(d_Tanni, pDigPoint, MathSn.EnumRoundType.IsAwayFromZero)

        Return d_Out

    End Function


    Public Shared Function ToDecimalEx(ByVal pValue As Object) As Decimal

        ' DBNull, Nothing (Convert.ToString gives an empty string for it) and an empty string all
        ' map to 0. Other text must parse as a number, so whitespace or letters make
        ' Convert.ToDecimal throw FormatException.
        If pValue Is DBNull.Value = True OrElse String.IsNullOrEmpty(Convert.ToString(pValue)) = True Then
            Return 0
        Else
            Return Convert.ToDecimal(pValue)
        End If
    End Function


    Public Shared Function ToDoubleEx(ByVal pValue As Object) As Double

        ' Same empty-input handling as ToDecimalEx, converting to Double instead.
        If pValue Is DBNull.Value = True OrElse String.IsNullOrEmpty(Convert.ToString(pValue)) = True Then
            Return 0
        Else
            Return Convert.ToDouble(pValue)
        End If
    End Function

    Public Shared Function ToInt32Ex(ByVal pValue As Object) As Int32

        ' Same empty-input handling. Convert.ToInt32 rounds a fractional number to the nearest
        ' even integer, so 2.5 gives 2, while the string "2.5" throws FormatException.
        If pValue Is DBNull.Value = True OrElse String.IsNullOrEmpty(Convert.ToString(pValue)) = True Then
            Return 0
        Else
            Return Convert.ToInt32(pValue)
        End If
    End Function

#Region "判定"

    ''' <summary>
    ''' pNumberと同じか、それよりもすくない最大の整数値を返します。
    ''' </summary>
    ''' <param name="pNumber">判定する値が入っています。</param>
    ''' <returns>pNumberと同じか、それよりもすくない最大の整数値。</returns>
    ''' <remarks>
    ''' [縦書き版]</para>
    ''' 切り捨て</para>
    ''' シート関数のIntと同じ</para>
    ''' 「Int(a)」</para>
    '''  type変更も容易のため拡張</para>
    '''引数により、戻り値を返す文は変わります。</para>
    ''' Decimal</para>
    ''' </remarks>
    Public Shared Function MyInt(pNumber As Decimal) As Decimal

        ' Floor moves toward negative infinity, unlike Fix: -2.5 gives -3 and 2.5 gives 2.
        Return Decimal.Floor(pNumber)

    End Function

    ''' <summary>
    ''' pNumberと同じか、それよりもすくない最大の整数値を返します。
    ''' </summary>
    ''' <param name="pNumber">判定する値が入っています。</param>
    ''' <returns>pNumberと同じか、それよりもすくない最大の整数値。</returns>
    ''' <remarks>
    ''' [縦書き版]</para>
    ''' 切り捨て</para>
    ''' シート関数のIntと同じ</para>
    ''' 「Int(a)」</para>
    '''  type変更も容易のため拡張</para>
    '''引数により、戻り値を返す文は変わります。</para>
    ''' Double</para>
    ''' </remarks>
    Public Shared Function MyInt(pNumber As Double) As Double

        Return Math.Floor(pNumber)

    End Function

    ''' <summary>
    ''' pNumberと同じか、それよりもすくない最大の整数値を返します。
    ''' </summary>
    ''' <param name="pNumber">判定する値が入っています。</param>
    ''' <returns>pNumberと同じか、それよりもすくない最大の整数値。</returns>
    ''' <remarks>
    ''' [縦書き版]</para>
    ''' 切り捨て</para>
    ''' シート関数のIntと同じ</para>
    ''' 「Int(a)」</para>
    '''  type変更も容易のため拡張</para>
    '''引数により、戻り値を返す文は変わります。</para>
    ''' Single</para>
    ''' </remarks>
    Public Shared Function MyInt(pNumber As Single) As Single

        ' The Single is widened to Double for Math.Floor, and the Double result is narrowed back
        ' to Single on return.
        Return Math.Floor(pNumber)

    End Function

#End Region

#Region "和暦変換"

    ''' <summary>
    ''' 和暦変換
    ''' </summary>
    ''' <param name="pSeireki">西暦</param>
    ''' <param name="pWarekiType">和暦変換タイプ</param>
    ''' <returns>和暦変換した西暦日付</returns>
    ''' <remarks></remarks>
    Public Shared Function ToWareki(pSeireki As Date, pWarekiType As EnumWarekiTransType) As String
        Dim out_Date As String = String.Empty
        ' Starts from the IsNone pattern, which is also used for any type not listed in the
        ' Select.
        Dim ss_Dateformat As String = EnumStringAttribute.GetValue(EnumWarekiTransType.IsNone, 0)

        ' Passing False for useUserOverride keeps user settings from changing this culture's
        ' formats. Replacing its calendar with JapaneseCalendar makes "gg" produce the era name
        ' and "yy" the year within the era.
        Dim jpCI As New System.Globalization.CultureInfo("ja-JP", False)

        'システム既定の暦を、日本の暦にします。

        jpCI.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar()

        Select Case pWarekiType

            Case EnumWarekiTransType.IsGGYY, EnumWarekiTransType.IsGGYYMM, EnumWarekiTransType.IsGGYYMMDD

                ss_Dateformat = EnumStringAttribute.GetValue(pWarekiType, 0)
                ' Only this branch formats with jpCI, so only the era patterns use the Japanese
                ' calendar.
                out_Date = pSeireki.ToString(ss_Dateformat, jpCI)

            Case Else

                ' Falls back to a fixed pattern if the attribute lookup gives an empty one.
                If String.IsNullOrEmpty(ss_Dateformat) Then

                    ss_Dateformat = "yyyy/MM/dd"

                End If

                ' Formats with the current thread culture, so "/" in the pattern becomes that
                ' culture's date separator.
                out_Date = pSeireki.ToString(ss_Dateformat)

        End Select

        Return out_Date
    End Function

#End Region

#End Region

End Class
End Namespace
