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

    <Test>
    Public Sub 箱形_不等分割の2段目以降の主材Apは各区間の長さを足す()
        ' 箱形・水平材なし、3 分割を 1.2 / 1.0 / 0.8 m と寸法入力
        Dim data As InputData = NewArmInput()
        Dim base As DataRow = data.GetCurrentBaseDataRow
        base("ArmType") = CInt(AppBiz.EnumArmTypeC.IsHako) : base("DivCount") = 3 : base("ArmTopWidth_Ad") = 0.4D
        base("KSuiheiType") = CInt(AppBiz.EnumKSuiheiType.IsSuiheiNotExists) : base("DivInputHouhouKb") = CInt(AppBiz.EnumDivideInputType.IsInput)
        Dim lengths() As Decimal = {1.2D, 1D, 0.8D}
        For Each row As DataRow In data.InputBuzaiDivLengthDataTable.Rows
            If CInt(row("DivNo")) <= 3 Then row("DivLength_L") = lengths(CInt(row("DivNo")) - 1)
        Next
        AppBiz.CalcBuzaiLength_L_New(3, data)
        AddLoad(data, "1", AppBiz.EnumPointFBType.IsMiddle, AppBiz.EnumLoadPointType.IsJointPoint, 30D)

        Dim exam As New ExaminationData
        exam.ExaminationRun(data)

        ' 2 段目から先端までの主材 Ap の最終区間は (区間2 + 区間3) ÷ Bd、3 段目は 区間3 ÷ Bd（ともに ÷ cosθ2）
        Dim k As DataTable = exam.CalcDataSet.Tables("DT_ResultTaniOuryokuK")
        Dim ap2 As Decimal = CDec(k.Select("UniqueID = 21")(0)("AP_3"))
        Dim ap3 As Decimal = CDec(k.Select("UniqueID = 31")(0)("AP_3"))
        Assert.That(ap2 / ap3, [Is].EqualTo((1D + 0.8D) / 0.8D).Within(0.000001D))
    End Sub

    <Test>
    Public Sub 側面材のない区間が続く中間点のV区間長はその各区間の長さを足す()
        ' 舟形 3 分割を 1.2 / 1.0 / 0.8 m と寸法入力し、区間 2・3 は側面材なし。前面 M2-1（ML 0.5 m）に鉛直荷重
        Dim data As InputData = NewTipLoadInput()
        Dim base As DataRow = data.GetCurrentBaseDataRow
        base("DivCount") = 3 : base("DivInputHouhouKb") = CInt(AppBiz.EnumDivideInputType.IsInput)
        Dim lengths() As Decimal = {1.2D, 1D, 0.8D}
        For Each row As DataRow In data.InputBuzaiDivLengthDataTable.Rows
            If CInt(row("DivNo")) <= 3 Then row("DivLength_L") = lengths(CInt(row("DivNo")) - 1)
            If CInt(row("DivNo")) >= 2 Then row("SokumenZaiFlg") = False
        Next
        AddLoad(data, "M2-1", AppBiz.EnumPointFBType.IsFore, AppBiz.EnumLoadPointType.IsJointMiddlePoint, 10D)("DivLength_ML") = 0.5D

        Dim exam As New ExaminationData
        exam.ExaminationRun(data)

        ' 主材は平面で 3.0 m に Bd/2 = 0.8 m 絞れるので、区間長 = 分割長 × √(1 + (0.8/3)²) = 分割長 × 1.034945:
        ' 区間 2 = 1.035、区間 3 = 0.828（3桁）。V の区間長 = 1.035 + 0.828 = 1.863、ML = 0.5 + 0.828 = 1.328
        Dim middle As DataRow = exam.CalcDataSet.Tables("DT_ResultMiddleKajuFuriwake").Select("PointName = 'M2-1'")(0)
        Assert.That(middle("DivLength_LS_P"), [Is].EqualTo(1.035D))
        Assert.That(middle("DivLength_LS_V"), [Is].EqualTo(1.863D))
        Assert.That(middle("DivLength_ML_V"), [Is].EqualTo(1.328D))
    End Sub

    <Test>
    Public Sub ねじり_組の後の行だけ選択したときはその行のねじり寸法を入れる()
        ' 前面 M2-1（ねじりなし）と M2-2（ねじりあり g 4・s 5、P = 10）の組。ΣM の大きい M2-2 が残る
        Dim data As InputData = NewTipLoadInput()
        Dim names() As String = {"M2-1", "M2-2"}
        For k As Integer = 0 To 1
            Dim load As DataRow = AddLoad(data, names(k), AppBiz.EnumPointFBType.IsFore, AppBiz.EnumLoadPointType.IsJointMiddlePoint, 0D)
            load("DivLength_ML") = 0.5D : load("X") = k + 1 : load("SuiheiKaju_P") = 10D * k
            Dim nejiri As DataRow = data.InputNejiriSizeDataTable.NewRow
            ShareMethods.DataRowDefaultValue(nejiri)
            nejiri("DataNo") = data.CurrentDataNo : nejiri("PointName") = names(k) : nejiri("PointFBType") = CInt(AppBiz.EnumPointFBType.IsFore)
            nejiri("NejiriSelectedFlg") = (k = 1) : nejiri("gSize") = 4D : nejiri("sSize") = 5D
            data.InputNejiriSizeDataTable.Rows.Add(nejiri)
        Next

        Dim exam As New ExaminationData
        exam.ExaminationRun(data)

        ' M2-2 は B = 主材の板厚 0.6 cm の半分 = 0.3、g = 4、s = 5
        Dim moment As DataRow = exam.CalcDataSet.Tables("DT_ResultMomentExamination").Select("PointName = 'M2-2'")(0)
        Assert.That(moment("NejiriFlg"), [Is].True)
        Assert.That(New Object() {moment("Buzai_B"), moment("Buzai_G"), moment("Buzai_S")}, [Is].EqualTo(New Object() {0.3D, 4D, 5D}))
    End Sub

End Class
