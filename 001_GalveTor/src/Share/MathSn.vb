' Provides Shared rounding and numeric helpers on Decimal and Double. Both Round overloads check
' the digit count and rounding type, then pass the value to RoundCore, which does the work in
' Decimal for either type; ConvertSn's angle and unit conversions round through them. UnitRoundUp
' lifts a positive value to the next multiple of a unit, and SafeRoundDownToString builds
' truncated text for a ratio. The trigonometric helpers wrap Math, converting back through
' ConvertSn.ToDecimalEx or taking degrees through ConvertSn.ToRadian.
Imports System

Namespace Share
''' <summary>
''' 四則演算を実行するクラスです。
''' </summary>
''' <remarks></remarks>
Public Class MathSn


#Region "Enum定義"

    ''' <summary>
    ''' 丸め方のタイプ
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum EnumRoundType
        ''' <summary>IsToEven</summary>
        IsToEven = 0
        ''' <summary>IsAwayFromZero</summary>
        IsAwayFromZero = 1
        ''' <summary>IsRoundUp</summary>
        IsRoundUp = 2
        ''' <summary>IsRoundDown</summary>
        IsRoundDown = 3
    End Enum

#End Region

#Region "丸める処理"
    ''' <summary>
    ''' 数値の丸めを行います。(Decimal型)
    ''' </summary>
    ''' <param name="pValue">入力した値。</param>
    ''' <param name="pDecimals">小数点以下、有効桁数を指定。</param>
    ''' <param name="pRoundType">丸め方およびタイプを指定。</param>
    ''' <returns>指定された桁で丸めた値を返します。</returns>
    ''' <remarks>
    ''' [縦書き版]</para>
    ''' ・INTに記載してあるROUND関数</para>
    ''' </remarks>
    Public Shared Function Round(pValue As Decimal, pDecimals As Integer, pRoundType As EnumRoundType) As Decimal

        Dim lDecValue As Decimal = 0D

        Try
            'パラメータチェック
            If (pDecimals < 0) OrElse (28 < pDecimals) Then
                ' 28 is the largest scale a Decimal can hold, which sets the upper bound here.
                Throw New System.ArgumentException("小数点以下有効桁数を表す引数 pDecimals は 0～28 までの値で指定してください。")
            End If
            ' IsDefined rejects integers cast to EnumRoundType that match no member before
            ' RoundCore sees them.
            If System.Enum.IsDefined(GetType(EnumRoundType), pRoundType) = False Then
                Throw New System.ArgumentException(String.Format("引数 pRoundType の値は{0}列挙体の要素の一つではありません。", GetType(EnumRoundType).Name))
            End If

            Call RoundCore(pValue, pDecimals, pRoundType, lDecValue)
        Catch loEx As Exception
            ' A bare Throw rethrows with the original stack trace, so callers get the
            ' ArgumentException unchanged.
            Throw
        End Try

        Return lDecValue

    End Function

    ''' <summary>
    ''' 数値の丸めを行います。(Double型)
    ''' </summary>
    ''' <param name="pValue">入力した値。</param>
    ''' <param name="pDigits">小数点以下、有効桁数を指定。</param>
    ''' <param name="pRoundType">丸め方およびタイプを指定。</param>
    ''' <returns>指定された桁で丸めた値を返します。</returns>
    ''' <remarks>
    ''' [縦書き版]</para>
    ''' ・INTに記載してあるROUND関数</para>
    ''' </remarks>
    Public Shared Function Round(pValue As Double, pDigits As Integer, pRoundType As EnumRoundType) As Double

        Dim lDecValue As Decimal = 0D
        Dim lReturnValue As Double = 0D

        Try
            'パラメータチェック
            If (pDigits < 0) OrElse (15 < pDigits) Then
                Throw New System.ArgumentException("小数点以下有効桁数を表す引数 pDigits は 0～15 までの値で指定してください。")
            End If
            If System.Enum.IsDefined(GetType(EnumRoundType), pRoundType) = False Then
                Throw New System.ArgumentException(String.Format("引数 pRoundType の値は{0}列挙体の要素の一つではありません。", GetType(EnumRoundType).Name))
            End If

            ' The Double is converted to Decimal for this call, so NaN or magnitudes beyond the
            ' Decimal range raise OverflowException here.
            Call RoundCore(pValue, pDigits, pRoundType, lDecValue)

            ' The rounded Decimal is converted back, so the result is the Double nearest to it.
            lReturnValue = CDbl(lDecValue)

        Catch loEx As Exception
            Throw
        End Try

        Return lReturnValue

    End Function
    ''' <summary>
    ''' Writes the result into pDecValue. The two directed modes scale by a power of ten, apply
    ''' Ceiling or Floor, and scale back.
    ''' </summary>
    Private Shared Sub RoundCore(pValue As Decimal, pDecimals As Integer, pRoundType As EnumRoundType, ByRef pDecValue As Decimal)

        '指定された桁で丸めた値を返す
        ' The shift never exceeds the value's own scale, so pValue * lShiftValue stays within the Decimal range.
        Dim lShiftValue As Decimal = CDec(System.Math.Pow(10, System.Math.Min(pDecimals, (Decimal.GetBits(pValue)(3) >> 16) And &HFF)))

        Select Case pRoundType

            Case EnumRoundType.IsToEven   '偶数丸め
                ' Half to even: 2.5 at 0 places gives 2, and 3.5 gives 4.
                pDecValue = Decimal.Round(pValue, pDecimals, MidpointRounding.ToEven)

            Case EnumRoundType.IsAwayFromZero   '四捨五入
                ' Half away from zero: 2.5 gives 3, and -2.5 gives -3.
                pDecValue = Decimal.Round(pValue, pDecimals, MidpointRounding.AwayFromZero)

            Case EnumRoundType.IsRoundUp   '切上げ丸め

                Select Case pValue

                    Case Is > 0   '正の場合

                        ' Rounding up moves away from zero. Example: 1.2345 at 2 places has scale
                        ' 4 and shift 100, and Ceiling(123.45) = 124 gives 1.24; -1.2345 takes the
                        ' Floor branch and gives -1.24. Zero falls into Case Else and stays 0.
                        pDecValue = Decimal.Ceiling(pValue * lShiftValue) / lShiftValue

                    Case Else   '負の場合

                        pDecValue = Decimal.Floor(pValue * lShiftValue) / lShiftValue

                End Select

            Case EnumRoundType.IsRoundDown   '切捨て丸め

                Select Case pValue

                    Case Is > 0   '正の場合

                        ' Rounding down moves toward zero: 1.2389 gives 1.23 and -1.2389 gives
                        ' -1.23. When pDecimals exceeds the value's scale, the shifted product is
                        ' already whole and the value comes back unchanged.
                        pDecValue = Decimal.Floor(pValue * lShiftValue) / lShiftValue

                    Case Else   '負の場合

                        pDecValue = Decimal.Ceiling(pValue * lShiftValue) / lShiftValue

                End Select


            Case Else   'あり得ない

                '例外をスロー
                Throw New ArgumentException("丸めの方法が範囲外です。指定可能なのは「切上げ」「切捨て」「偶数丸め」「四捨五入」のいづれかです。")

        End Select
    End Sub

#End Region

#Region "単位つめ処理（適用単位の小数点以下を切捨て等するプロシージャ）"

    '''<summary>
    ''' 数値の丸めを行います。
    ''' </summary>
    ''' <param name="pValue">計算した数値</param>
    ''' <param name="pRoundUpUnit">つめたい単位(10,100,...)</param>
    ''' <returns>Decimal型</returns>
    ''' <remarks>
    ''' [縦書き版]</para>
    ''' </remarks>
    Public Shared Function UnitRoundUp(pValue As Decimal, pRoundUpUnit As Integer) As Decimal

        Dim d_Mod As Decimal = 0D
        Dim d_Value As Decimal = 0D

        ' A non-positive unit or value is returned as is, without truncation.
        If pRoundUpUnit <= 0 OrElse pValue <= 0D Then

            Return pValue

        End If

        d_Mod = pValue / pRoundUpUnit

        ' A fractional quotient means pValue is not a multiple of the unit, so the gap to the next
        ' multiple is added. Example: 123 with unit 10 gives 12.3 and a gap of 10 − 3 = 7, so the
        ' result is 130.
        If d_Mod - Fix(d_Mod) > 0D Then

            d_Value = pRoundUpUnit - ((pRoundUpUnit * (d_Mod - Fix(d_Mod))))
            d_Mod = Fix(pValue + d_Value)

        Else

            ' An exact multiple is only truncated: 120 with unit 10 stays 120.
            d_Mod = Fix(pValue)

        End If


        Return d_Mod

    End Function

#End Region

    ''' <summary>
    ''' Divides oU by oUMax and returns the ratio truncated to oDisplayLength digits, padded with
    ''' zeros. A zero oUMax returns the initial "0.00".
    ''' </summary>
    <Obsolete("旧形式のため見直しが必要です。Obsoleteが付いている限り使用はしないでください。")>
    Public Shared Function SafeRoundDownToString(oU As Decimal, oUMax As Decimal, Optional oDisplayLength As Integer = 3) As String
        Dim sOut As String = "0.00"

        Dim iCnt As Integer = 0

        Dim dec As Decimal = 0D

        dec = 0

        iCnt = 0
        If oUMax = 0 Then

            Return sOut
        End If

        dec = oU / oUMax

        If Math.Abs(dec) - Fix(Math.Abs(dec)) > 0 Then

            ' When the integer part alone fills the display length, the fraction is dropped:
            ' 1234.5 with length 3 gives "1234".
            If Fix(dec).ToString.Length >= oDisplayLength Then

                sOut = Fix(dec).ToString
            Else
                iCnt = Fix(dec).ToString.Length
                ' Shifts by the remaining digit count, truncates, and shifts back. Example: 1/3
                ' with length 3 has a one-digit integer part "0", so 0.333… × 100 is truncated to
                ' 33 and comes back as 0.33.
                dec = dec * (10 ^ (oDisplayLength - iCnt))

                dec = Fix(dec)
                dec = dec * (10 ^ (-(oDisplayLength - iCnt)))

                If Math.Abs(dec) - Fix(Math.Abs(dec)) > 0 Then
                    sOut = dec.ToString
                Else
                    sOut = dec.ToString
                    sOut &= "."
                End If

                ' Pads with zeros until the text has oDisplayLength + 1 characters, the extra one
                ' being the decimal point.
                For i As Integer = 0 To oDisplayLength + 1 - sOut.Length - 1
                    sOut &= "0"
                Next
            End If
        Else

            sOut = Fix(dec).ToString

            ' A whole ratio such as 2 with length 3 becomes "2." and then "2.00". An integer part
            ' already as long as oDisplayLength gets no point.
            If sOut.Length < oDisplayLength Then
                sOut &= "."
            End If

            For i As Integer = 0 To oDisplayLength + 1 - sOut.Length - 1
                sOut &= "0"
            Next
        End If

        Return sOut

    End Function

#Region "三角関数"

    Public Shared Function Sin(ByVal pRad As Decimal) As Decimal
        ' Math.Sin works in Double, so the Decimal argument is widened and the result is converted
        ' back through ToDecimalEx with only Double precision.
        Return ConvertSn.ToDecimalEx(Math.Sin(pRad))
    End Function

    Public Shared Function Cos(ByVal pRad As Decimal) As Decimal
        Return ConvertSn.ToDecimalEx(Math.Cos(pRad))
    End Function

    Public Shared Function Tan(ByVal pRad As Decimal) As Decimal
        Return ConvertSn.ToDecimalEx(Math.Tan(pRad))
    End Function

    Public Shared Function Asin(ByVal pRad As Decimal) As Decimal
        ' Math.Asin returns NaN outside -1 to 1, and converting NaN to Decimal throws
        ' OverflowException.
        Return ConvertSn.ToDecimalEx(Math.Asin(pRad))
    End Function

    Public Shared Function Sec(ByVal pDegree As Double) As Double

        ' Takes degrees, not radians, converting through the Double ToRadian. The literal 1D is
        ' widened, so the division is done in Double.
        Return 1D / Math.Cos(ConvertSn.ToRadian(pDegree))

    End Function

    Public Shared Function Cosec(ByVal pDegree As Double) As Double

        ' At 0 degrees Math.Sin returns 0, so the Double division yields Infinity rather than
        ' throwing.
        Return 1D / Math.Sin(ConvertSn.ToRadian(pDegree))

    End Function

    Public Shared Function Cotan(ByVal pDegree As Double) As Double

        Return 1D / Math.Tan(ConvertSn.ToRadian(pDegree))
    End Function


#End Region

End Class
End Namespace
