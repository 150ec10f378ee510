Imports NUnit.Framework
Imports GalveTor.Share

''' <summary>
''' 検定処理（ExaminationData.ExaminationRun）のテストです。先端の鉛直荷重で主材の応力・耐力・判定を手計算と比べます。
''' </summary>
<TestFixture>
Public Class ExaminationDataTest

    <Test>
    Public Sub 先端鉛直荷重_主材の応力と耐力を判定する()
        ' 全部材 L75×6 (SS400)、ボルト M16 強度区分 5.8 を 2 本、先端に鉛直荷重 Vc = 30
        Dim data As InputData = NewTipLoadInput()

        Dim exam As New ExaminationData
        exam.ExaminationRun(data)

        Dim shuzai As DataRow = exam.CalcDataSet.Tables("DT_ResultStrengeExamination").Select("ShubetsuKb = 1")(0)
        ' 単位応力係数 AV = (L − Bu/2) / H × 部材長 / 分割長 = 3.2 × 1.55242 / 1.5 = 3.31（2桁）、
        ' 前後面へ Vc/2 = 15 ずつ振分け: U1 = 3.31 × 15 = 49.65 → 49.7（四捨五入）
        Assert.That(shuzai("Ouryoku_C_U1"), [Is].EqualTo(49.7D))
        ' 引張耐力 U4 = (A − 2本 × 孔径 1.75 × 板厚 0.6) × σt 154 × 0.1 = 102.0558 → 102.1（切上げ）
        Assert.That(shuzai("BuzaiStrenge_T_U4"), [Is].EqualTo(102.1D))
        ' 安全率 U3/U1 は 4 桁で切捨て
        Assert.That(shuzai("BuzaiSafe_C_U3_U1"), [Is].EqualTo(Math.Floor(CDec(shuzai("BuzaiStrenge_C_U3")) / 49.7D * 10000D) / 10000D))
        ' ボルト耐力 U5: 部材支圧 169 × 有効径 14.701 × 板厚 6 × 0.001 = 14.90（切捨て）× 2 本 = 29.8 が最小。
        ' U5/U1 = 0.60 が許容安全率 1 を下回り NOT O.K
        Assert.That(shuzai("BoltStrenge_U5"), [Is].EqualTo(29.8D))
        Assert.That(shuzai("StrengeError"), [Is].EqualTo(ExaminationData.SAFE_HANTEI_NOTOK))
        Assert.That(exam.NotOKFlg, [Is].True)
    End Sub

End Class
