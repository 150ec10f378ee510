Imports NUnit.Framework

''' <summary>
''' 新規入力データの既定値と、AppBiz の分割長・部材長の計算のテストです。
''' </summary>
<TestFixture>
Public Class AppBizTest

    <Test>
    Public Sub 新規入力データ_マスタのボルトから材質の既定値を作る()
        ' Loads the master tables first, because both the default settings and the expected count
        ' below read AppBiz.AppSet.
        LoadMaster()
        Dim data As New InputData
        Dim bolts() As DataRow = data.ClassSettingTable.Select("SettingType = 'SettingBoltZaishitsu'")
        ' 呼びと材質区分ごとに 1 行（インチサイズ・ミリサイズの強度区分の M ボルトは同じ行）
        Assert.That(bolts.Length, [Is].EqualTo(AppBiz.AppSet.Tables("TowerBuzai.mdb_BoltData").DefaultView.ToTable(True, "BoltName", "BoltZaishitsuKb").Rows.Count))
        ' 強度区分のボルトは強度区分の名前、材質区分のボルトは鋼材名
        Assert.That(data.ClassSettingTable.Select("SettingType = 'SettingBoltZaishitsu' AND KeyCd1 = 'M12' AND KeyCd2 = '2'")(0)("Code1"), [Is].EqualTo("5.8"))
        ' W5/8 is a bolt of 材質区分 "1", so its Code1 is a steel name rather than a strength class.
        Assert.That(data.ClassSettingTable.Select("SettingType = 'SettingBoltZaishitsu' AND KeyCd1 = 'W5/8' AND KeyCd2 = '1'")(0)("Code1"), [Is].EqualTo("SS490"))
    End Sub

    <Test>
    Public Sub 分割長と主材の部材長を求める()
        ' (腕金長 − Bd/2 − 余長) ÷ 分割数 = (3.8 − 0.8) ÷ 2
        Assert.That(AppBiz.CalcDivLength_L(3.8D, 1.6D, 0D, 2), [Is].EqualTo(1.5D))

        ' The arm input here uses a 3.8 m arm and Bd 1.6, matching the divided length checked
        ' above.
        Dim data As InputData = NewArmInput()
        ' The first argument is the division count, 2, the same as in the call above.
        AppBiz.CalcBuzaiLength_L_New(2, data)
        Dim shuzai As DataRow = data.InputBuzaiDataTable.Select("ShubetsuKb = 1")(0)
        ' 主材: 分割長 1.5 m と平面の絞り Bd/2÷2 = 0.4 m の斜辺、cm では 5 cm 単位（2捨3入）
        Assert.That(CDbl(shuzai("BuzaiLength_Real")), [Is].EqualTo(Math.Sqrt(1.5 ^ 2 + 0.4 ^ 2)).Within(0.000001))
        ' The real length 1.55242 m is 155.24 cm; rounding to 5 cm units with 2捨3入 gives 155.
        Assert.That(shuzai("BuzaiLength_L"), [Is].EqualTo(155D))
        Assert.That(data.InputBuzaiDataTable.Rows.Count, [Is].EqualTo(8))
        ' The result table DT_ResultBuzaiLength in AppCalcSet gets one row per member, the same 8
        ' rows as the input table.
        Assert.That(AppBiz.AppCalcSet.Tables("DT_ResultBuzaiLength").Rows.Count, [Is].EqualTo(8))
    End Sub

    <Test>
    Public Sub 長さ10cm未満と部材長0も5cm単位に丸める()
        ' 0.09 m → 9 cm → 末尾 8 以上は切上げで 10、部材長 0 の Lk は 0
        Assert.That(AppBiz.ConvertLengthMToCM(0.09D), [Is].EqualTo(10D))
        ' A member length of 0 yields an Lk of 0, whatever the other two arguments are.
        Assert.That(AppBiz.CalcBuzaiLength_LK(0D, 0.9D, 5), [Is].EqualTo(0D))
    End Sub

    <Test>
    Public Sub 複写した検討データの挿入行はその検討データのAwを使う()
        Dim data As InputData = NewArmInput()
        ' The source number is taken before copying, because the copy then becomes the current
        ' data.
        Dim sourceNo As Integer = data.CurrentDataNo
        data.GetCurrentBaseDataRow("ArmTopWidth_Aw") = 0.3D
        AppBiz.CreateInputBaseTableInitializeData(data, GalveTor.Win.Forms.FormsEnum.FormMode.IsCopy)
        ' sourceNo tells the division-length setup which data to copy its rows from.
        AppBiz.CreateInputBuzaiDivLengthInitializeData(data, GalveTor.Win.Forms.FormsEnum.FormMode.IsCopy, sourceNo)
        data.CurrentDataNo = data.GetMaxDataNo
        ' Aw differs between source (0.3) and copy (0.5), so the first view row shows which data's
        ' Aw was used.
        data.GetCurrentBaseDataRow("ArmTopWidth_Aw") = 0.5D
        ' 本線・土上（腕金形状 3）は先頭に Aw の行を 1 つ挿入する
        Dim view As DataView = AppBiz.CreateDivLengthView(data, AppBiz.EnumArmPositionType.IsHonsen, 3, 2, data.CurrentDataNo)
        Assert.That(view(0)("DivLength_L"), [Is].EqualTo(0.5D))
    End Sub

End Class
