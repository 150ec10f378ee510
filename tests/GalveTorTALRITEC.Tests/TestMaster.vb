Imports GalveTor.Share
Imports GalveTor.Win.Forms

''' <summary>
''' テスト共通: 起動時と同じ手順でマスタデータ（ビルドが作る PLCDATA/TowerBuzai.mdb）を読み込み、検討用の入力データを作ります。
''' </summary>
Friend Module TestMaster

    ''' <summary>マスタデータを AppSet に読み込みます（MyApplication の起動処理と同じ呼び出し）。</summary>
    Friend Sub LoadMaster()
        Dim dir As String = NUnit.Framework.TestContext.CurrentContext.TestDirectory & "/PLCDATA/"
        Dim ok As Boolean = ShareMethods.TALRITECDataSetInitialize("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=", dir, dir, AppBiz.AppSet,
                                                                    "Jet OLEDB:Database Password=", False, False, False, False, True)
        NUnit.Framework.Assert.That(ok, NUnit.Framework.Is.True)
    End Sub

    ''' <summary>
    ''' 本線（C）・舟形、パネル幅 Bu 1.2 / Bd 1.6 m、高さ 1.0 m、腕金長 3.8 m、2 分割（等分割）の検討データを作ります。
    ''' </summary>
    Friend Function NewArmInput() As InputData
        LoadMaster()
        Dim data As New InputData
        data.InputBaseDataTable = AppBiz.GetInputBaseDataSchema()
        data.InputBuzaiDivLengthDataTable = AppBiz.GetInputBuzaiDivLengthDataSchema()
        data.InputBuzaiDataTable = AppBiz.GetInputBuzaiDataSchema()
        data.InputLoadPointDataTable = AppBiz.GetInputLoadPointDataSchema()
        data.InputNejiriSizeDataTable = AppBiz.GetInputNejiriSizeDataSchema()
        AppBiz.CreateInputBaseTableInitializeData(data, FormsEnum.FormMode.IsNew)
        AppBiz.CreateInputBuzaiDivLengthInitializeData(data, FormsEnum.FormMode.IsNew, 0)

        Dim base As DataRow = data.GetCurrentBaseDataRow
        base("PanelWidth_Bu") = 1.2D
        base("PanelWidth_Bd") = 1.6D
        base("PanelHeight_H") = 1D
        base("ArmLength_L") = 3.8D
        base("DivCount") = 2
        base("VGaishiType") = CInt(AppBiz.EnumVGaishiType.IsNone)
        Dim divLength As Decimal = AppBiz.CalcDivLength_L(3.8D, 1.6D, 0D, 2)
        For Each row As DataRow In data.InputBuzaiDivLengthDataTable.Rows
            If CInt(row("DivNo")) <= 2 Then row("DivLength_L") = divLength
        Next
        Return data
    End Function

End Module
