Imports NUnit.Framework
Imports GalveTor.Share

''' <summary>
''' 単位変換（ConvertSn）と丸め（MathSn）のテストです。係数は列挙体の EnumDecimal 属性から読まれます。
''' </summary>
<TestFixture>
Public Class ShareCalcTest

    <Test>
    Public Sub TaniTrans_重力単位とSI単位を係数で変換する()
        ' kgf → kN: ×g×0.001、kN → kgf: ÷g×1000、同じ系内: 係数のみ
        Assert.That(ConvertSn.TaniTrans(1000D, ConvertSn.EnumTaniTransType.kgf_To_kN), [Is].EqualTo(9.80665D))
        ' This is the inverse of the line above: 9.80665 kN ÷ 9.80665 × 1000 = 1000 kgf.
        Assert.That(ConvertSn.TaniTrans(9.80665D, ConvertSn.EnumTaniTransType.kN_To_kgf), [Is].EqualTo(1000D))
        ' This stays within one unit system, so only a factor applies: 1 mm² = 0.01 cm², so 2
        ' N/mm² = 200 N/cm².
        Assert.That(ConvertSn.TaniTrans(2D, ConvertSn.EnumTaniTransType.N_mm2_To_N_cm2), [Is].EqualTo(200D))
        ' 10 kgf/cm² = 0.980665 N/mm² を小数2桁で四捨五入
        Assert.That(ConvertSn.TaniTrans(10D, ConvertSn.EnumTaniTransType.kgf_cm2_To_N_mm2, 2), [Is].EqualTo(0.98D))
        ' The Double overload is compared with a tolerance because its result can differ from
        ' 9.80665 in the last bits.
        Assert.That(ConvertSn.TaniTrans(1.0, ConvertSn.EnumTaniTransType.kgf_To_N), [Is].EqualTo(9.80665).Within(0.000000001))
    End Sub

    <Test>
    Public Sub TaniTrans_kgfcmをkNmにする()
        ' 100000 kgf·cm = 1000 kgf·m = 9.80665 kN·m
        Assert.That(ConvertSn.TaniTrans(100000D, ConvertSn.EnumTaniTransType.kgfcm_To_kNm), [Is].EqualTo(9.80665D))
    End Sub

    <Test>
    Public Sub DegreesToDegree_度分秒を度にする()
        ' 10° 30′ 36″ = 10 + 30/60 + 36/3600 = 10 + 0.5 + 0.01 = 10.51. With negative degrees the
        ' sign applies to the whole angle, giving -10.51, not -10 + 0.51.
        Assert.That(ConvertSn.DegreesToDegree(10, 30, 36), [Is].EqualTo(10.51D))
        Assert.That(ConvertSn.DegreesToDegree(-10, 30, 36), [Is].EqualTo(-10.51D))
    End Sub

    ''' <summary>
    ''' 1.2345 is a tie at three decimals: AwayFromZero gives 1.235, but ToEven keeps the even last
    ''' digit, 4. RoundUp moves away from zero for both signs, and RoundDown moves toward zero.
    ''' </summary>
    <TestCase(1.2345, 3, MathSn.EnumRoundType.IsAwayFromZero, 1.235)>
    <TestCase(1.2345, 3, MathSn.EnumRoundType.IsToEven, 1.234)>
    <TestCase(1.2341, 3, MathSn.EnumRoundType.IsRoundUp, 1.235)>
    <TestCase(-1.2341, 3, MathSn.EnumRoundType.IsRoundUp, -1.235)>
    <TestCase(1.2349, 3, MathSn.EnumRoundType.IsRoundDown, 1.234)>
    <TestCase(-1.2349, 3, MathSn.EnumRoundType.IsRoundDown, -1.234)>
    Public Sub Round_丸め方ごとに丸める(pValue As Decimal, pDecimals As Integer, pType As MathSn.EnumRoundType, pExpected As Decimal)
        Assert.That(MathSn.Round(pValue, pDecimals, pType), [Is].EqualTo(pExpected))
        ' The Double overload must give the same result as the Decimal overload for every case.
        Assert.That(MathSn.Round(CDbl(pValue), pDecimals, pType), [Is].EqualTo(CDbl(pExpected)))
    End Sub

    <Test>
    Public Sub Round_範囲外の桁と丸め方は例外()
        ' 29 decimals is out of range, and 9 is not a named EnumRoundType member. Each must throw
        ' an ArgumentException rather than return a value.
        Assert.Throws(Of ArgumentException)(Sub() MathSn.Round(1D, 29, MathSn.EnumRoundType.IsToEven))
        Assert.Throws(Of ArgumentException)(Sub() MathSn.Round(1D, 2, CType(9, MathSn.EnumRoundType)))
    End Sub

End Class
