Imports GalveTor.Share
Imports GalveTor.Win.Forms

''' <summary>
''' テスト共通: 起動時と同じ手順でマスタデータ（ビルドが作る PLCDATA/TowerBuzai.mdb）を読み込み、検討用の入力データを作ります。
''' </summary>
Friend Module TestMaster

    ''' <summary>マスタデータを AppSet に読み込みます（MyApplication の起動処理と同じ呼び出し）。</summary>
    Friend Sub LoadMaster()
        ' The same PLCDATA directory under the test output is passed for both directory arguments.
        ' The returned flag is asserted so a missing or unreadable database fails here rather than
        ' inside a later test.
        Dim dir As String = NUnit.Framework.TestContext.CurrentContext.TestDirectory & "/PLCDATA/"
        Dim ok As Boolean = ShareMethods.TALRITECDataSetInitialize("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=", dir, dir, AppBiz.AppSet,
                                                                    "Jet OLEDB:Database Password=", False, False, False, False, True)
        NUnit.Framework.Assert.That(ok, NUnit.Framework.Is.True)
    End Sub

    ''' <summary>
    ''' 本線（C）・舟形、パネル幅 Bu 1.2 / Bd 1.6 m、高さ 1.0 m、腕金長 3.8 m、2 分割（等分割）の検討データを作ります。
    ''' </summary>
    Friend Function NewArmInput() As InputData
        ' Loading the master here lets callers outside a fixture SetUp use this helper.
        LoadMaster()
        Dim data As New InputData
        ' All five schemas are assigned before the initializers run, so the initializers have
        ' tables to fill.
        data.InputBaseDataTable = AppBiz.GetInputBaseDataSchema()
        data.InputBuzaiDivLengthDataTable = AppBiz.GetInputBuzaiDivLengthDataSchema()
        data.InputBuzaiDataTable = AppBiz.GetInputBuzaiDataSchema()
        data.InputLoadPointDataTable = AppBiz.GetInputLoadPointDataSchema()
        data.InputNejiriSizeDataTable = AppBiz.GetInputNejiriSizeDataSchema()
        AppBiz.CreateInputBaseTableInitializeData(data, FormsEnum.FormMode.IsNew)
        AppBiz.CreateInputBuzaiDivLengthInitializeData(data, FormsEnum.FormMode.IsNew, 0)

        ' These values overwrite the base row the initializer created for the current data.
        Dim base As DataRow = data.GetCurrentBaseDataRow
        base("PanelWidth_Bu") = 1.2D
        base("PanelWidth_Bd") = 1.6D
        base("PanelHeight_H") = 1D
        base("ArmLength_L") = 3.8D
        base("DivCount") = 2
        base("VGaishiType") = CInt(AppBiz.EnumVGaishiType.IsNone)
        ' The division length comes from arm length 3.8, bottom width 1.6, 0 and 2 divisions. It
        ' is written only to divisions 1 and 2, and any other initialised rows keep their values.
        Dim divLength As Decimal = AppBiz.CalcDivLength_L(3.8D, 1.6D, 0D, 2)
        For Each row As DataRow In data.InputBuzaiDivLengthDataTable.Rows
            If CInt(row("DivNo")) <= 2 Then row("DivLength_L") = divLength
        Next
        Return data
    End Function

    ''' <summary>NewArmInput の腕金の全部材を L75×6 (SS400)、ボルト M16 強度区分 5.8 を 2 本とし、先端（節点 1）に鉛直荷重 Vc = 30 を載せます。</summary>
    Friend Function NewTipLoadInput() As InputData
        Dim data As InputData = NewArmInput()
        ' Member rows come from this call, so it must run before the loop below, which fills every
        ' member row it created.
        AppBiz.CalcBuzaiLength_L_New(2, data)
        For Each row As DataRow In data.InputBuzaiDataTable.Rows
            ' Every member gets identical section and bolt values. The class codes are stored as
            ' strings "1" and "2".
            row("BuzaiSize") = "L75×6" : row("BuzaiFrange") = 75D : row("BuzaiAtsu") = 6D : row("BuzaiDanmenseki") = 8.727D
            row("BuzaiDanmenK") = 8.47D : row("BuzaiRv") = 1.48D : row("BuzaiRxy") = 2.3D : row("BuzaiJushin") = 2.06D
            row("BuzaiZaishitsu") = "SS400" : row("BuzaiZaishitsuKb") = "1"
            row("BoltSize") = "M16" : row("BoltHonsuu") = 2D : row("BoltZaishitsu") = "5.8" : row("BoltZaishitsuKb") = "2"
            row("BoltKoujoKei") = 17.5D : row("BoltYukouKei") = 14.701D : row("BoltTaniKei") = 13.835D : row("BoltShiatsuKei") = 16D
            row("BoltDanmenseki_Sendan") = 201.1D : row("BoltDanmenseki_Tension") = 157D
        Next
        ' The tip load sits on node 1 as a middle joint point, with Vc 30.
        AddLoad(data, "1", AppBiz.EnumPointFBType.IsMiddle, AppBiz.EnumLoadPointType.IsJointPoint, 30D)
        Return data
    End Function

    ''' <summary>節点 1 側の載荷点 pPointName に鉛直荷重 pVc の荷重行を加え、その行を返します。</summary>
    Friend Function AddLoad(pData As InputData, pPointName As String, pFBType As AppBiz.EnumPointFBType, pPointType As AppBiz.EnumLoadPointType, pVc As Decimal) As DataRow
        Dim load As DataRow = pData.InputLoadPointDataTable.NewRow
        ' Defaults are applied first, then the listed columns are overwritten. PointNo is fixed at
        ' 1 for every row added, whatever pPointName is. Both flags are True, so the load is
        ' selected and treated as a load point.
        ShareMethods.DataRowDefaultValue(load)
        load("DataNo") = pData.CurrentDataNo : load("PointNo") = 1 : load("PointName") = pPointName
        load("PointFBType") = CInt(pFBType) : load("PointType") = CInt(pPointType)
        load("SuichokuKaju_Vc") = pVc : load("LoadSelectedFlg") = True : load("LoadPointFlg") = True
        pData.InputLoadPointDataTable.Rows.Add(load)
        Return load
    End Function

End Module
