Imports System.Reflection
Imports System.Threading
Imports NUnit.Framework
Imports GalveTor.Share
Imports GalveTor.Win.Forms.GSMultiRow

''' <summary>
''' 主画面（Z01001F）の入力手順のテストです。起動時と同じく開いた主画面に、基本情報・腕金構造・部材とボルト・荷重を
''' 利用者と同じ順に入れて F8 で進み、画面のデータと検討結果を検定処理（AppBiz, ExaminationData）のものと比べます。
''' </summary>
<TestFixture, Apartment(ApartmentState.STA)>
Public Class MainFormTest

    ''' <summary>コントロールの保護されたイベント処理（OnMouseClick など）を呼び、利用者の操作と同じイベントを起こします。</summary>
    Friend Shared Sub Raise(pTarget As Control, pMethod As String, e As EventArgs)
        pTarget.GetType().GetMethod(pMethod, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(pTarget, {e})
        Application.DoEvents()
    End Sub

    ''' <summary>入力欄にフォーカスを置いて値を打ち込み、次の欄へ移ります。</summary>
    Friend Shared Sub Type(pForm As Z01001F, pControl As Control, pText As String)
        pControl.Focus()
        pControl.Text = pText
        pForm.SelectNextControl(pControl, True, True, True, True)
        Application.DoEvents()
    End Sub

    ''' <summary>グリッドのセルを編集して値を打ち込み、確定します。</summary>
    Friend Shared Sub TypeCell(pGrid As GcMultiRowEx, pRow As Integer, pCellName As String, pText As String)
        pGrid.Focus()
        pGrid.CurrentCell = pGrid.Rows(pRow).Cells(pCellName)
        pGrid.BeginEdit(True)
        pGrid.EditingControl.Text = pText
        pGrid.EndEdit()
        Application.DoEvents()
    End Sub

    ''' <summary>基本情報（線路名・鉄塔番号・ミリサイズ）を入れて確定します。</summary>
    Friend Shared Sub ConfirmHeader(pForm As Z01001F)
        Type(pForm, pForm.GcTextBoxExLineName, "Line-A")
        Type(pForm, pForm.GcTextBoxExTowerNo, "12")
        pForm.GcComboBoxExDefaultAngleKb.SelectedValue = 2
        pForm.ButtonExCalcTypeKakutei.PerformClick()
    End Sub

    ''' <summary>C 腕金・舟形の取付パネルと腕金の寸法（TestMaster.NewArmInput と同じ、2 分割）を入れて F8 を押します。</summary>
    Friend Shared Sub InputArm(pForm As Z01001F)
        Type(pForm, pForm.GcNumberExPanelWidth_Bu, "1.2")
        Type(pForm, pForm.GcNumberExPanelWidth_Bd, "1.6")
        Type(pForm, pForm.GcNumberExPanelHeight_H, "1")
        Type(pForm, pForm.GcNumberExArmLength_L, "3.8")
        pForm.ButtonFunctionEx2.PerformClick()
    End Sub

    ''' <summary>全部材に L75×6 (SS400)、ボルト M16 (5.8) 2 本のコードを打ち込みます。</summary>
    Friend Shared Sub InputMembers(pForm As Z01001F)
        For i As Integer = 0 To pForm.GcMultiRowEx2.Rows.Count - 1
            TypeCell(pForm.GcMultiRowEx2, i, pForm.Z01001T_021.GcSearchCellExBuzaiCd.Name, "8")
            TypeCell(pForm.GcMultiRowEx2, i, pForm.Z01001T_021.GcSearchCellExZaishitsuCd.Name, "1")
            TypeCell(pForm.GcMultiRowEx2, i, pForm.Z01001T_021.GcSearchCellExBoltCd.Name, "2")
            TypeCell(pForm.GcMultiRowEx2, i, pForm.Z01001T_021.GcSearchCellExBoltZaishitsuCd.Name, "7")
            TypeCell(pForm.GcMultiRowEx2, i, pForm.Z01001T_021.GcNumberCellExBoltHonsuu.Name, "2")
        Next
    End Sub

    ''' <summary>描いた腕金の中から、名前と位置が合う載荷点をクリックします。</summary>
    Friend Shared Sub ClickPoint(pForm As Z01001F, pName As String, pFBType As AppBiz.EnumPointFBType)
        Dim canvas As TowerPainting.TowerCanvas = CType(GetType(Z01001F).GetField("_TwCanvas", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(pForm), TowerPainting.TowerCanvas)
        For x As Integer = 0 To pForm.PictureBoxInputLoadPoint.Width - 1
            For y As Integer = 0 To pForm.PictureBoxInputLoadPoint.Height - 1
                Dim tp As TowerPainting.TowerPoint = canvas.SearchPoint(New Point(x, y))
                If tp IsNot Nothing AndAlso tp.LoadPointFlg AndAlso tp.PointName = pName AndAlso tp.FBType = pFBType Then
                    Raise(pForm.PictureBoxInputLoadPoint, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
                    Return
                End If
            Next
        Next
        Assert.Fail("載荷点 " & pName & " がありません")
    End Sub

    ''' <summary>先端（1）に鉛直荷重 Vc 30、接点間（M1-2）に寸法 ML 1.0 と鉛直荷重 Vc 10 を入れます。</summary>
    Friend Shared Sub InputLoads(pForm As Z01001F)
        ClickPoint(pForm, "1", AppBiz.EnumPointFBType.IsFore)
        TypeCell(pForm.GcMultiRowEx3, 0, pForm.Z01001T_031.GcNumberCellExSuichokuKajuZ_Vc.Name, "30")
        ClickPoint(pForm, "M1-2", AppBiz.EnumPointFBType.IsBack)
        TypeCell(pForm.GcMultiRowEx3, 1, pForm.Z01001T_031.GcNumberCellExPointMiddleLength_ML.Name, "1")
        TypeCell(pForm.GcMultiRowEx3, 1, pForm.Z01001T_031.GcNumberCellExSuichokuKajuZ_Vc.Name, "10")
    End Sub

    <Test>
    Public Sub 基本情報_線路名が空なら確定できない()
        Using f As Z01001F = ShowMainForm(), closer As New DialogAnswerer(Sub(d) d.Close())
            f.ButtonExCalcTypeKakutei.PerformClick()
            ' E01001「{0}が入力されていません。」を示し、基本情報の入力のまま
            Assert.That(closer.Captions.Single(), Does.EndWith("E01001"))
            Assert.That(f.GroupBoxInputBaseHeader.Enabled, [Is].True)
            Assert.That(f.TabPage1.Enabled OrElse f.ButtonFunctionEx2.Enabled, [Is].False)
        End Using
    End Sub

    <Test>
    Public Sub 基本情報_鉄塔番号へは貼り付けても10文字までしか入らない()
        Using f As Z01001F = ShowMainForm()
            Clipboard.SetText("1234567890ABCDEF")
            f.GcTextBoxExTowerNo.Focus()
            ' 編集メニューの「貼り付け」
            Dim edit = f.Controls.OfType(Of MenuStrip)().Single().Items.OfType(Of ToolStripMenuItem)().Single(Function(m) m.Text.StartsWith("編集"))
            edit.DropDownItems.OfType(Of ToolStripItem)().Single(Function(i) i.Text = "貼り付け").PerformClick()
            Assert.That(f.GcTextBoxExTowerNo.Text, [Is].EqualTo("1234567890"))
        End Using
    End Sub

    <Test>
    Public Sub 基本情報_確定で腕金構造へ進みF7で戻りF11で破棄する()
        Using f As Z01001F = ShowMainForm()
            ConfirmHeader(f)
            Assert.That(f.GroupBoxInputBaseHeader.Enabled, [Is].False)
            Assert.That(f.TabPage1.Enabled AndAlso f.ButtonFunctionEx2.Enabled AndAlso f.ButtonFunctionEx3.Enabled AndAlso f.ButtonFunctionEx4.Enabled, [Is].True)
            ' 腕金形状は C の形状、分割数は既定の 2
            Assert.That(f.GcComboBoxExArmType.Items.Count, [Is].EqualTo(4))
            Assert.That(f.GcMultiRowEx1.Rows.Count, [Is].EqualTo(2))
            InputArm(f)
            ' 進めるのは手順どおりのタブだけ
            f.TabControl1.SelectedTab = f.TabPage4
            Application.DoEvents()
            Assert.That(f.TabControl1.SelectedTab, [Is].SameAs(f.TabPage2))

            f.ButtonFunctionEx3.PerformClick()
            f.ButtonFunctionEx3.PerformClick()
            Assert.That(f.GroupBoxInputBaseHeader.Enabled, [Is].True)
            ConfirmHeader(f)
            Assert.That(f.GcNumberExArmLength_L.Value, [Is].EqualTo(3.8D))

            Using closer As New DialogAnswerer(Sub(d) d.DialogResult = DialogResult.Yes)
                f.ButtonFunctionEx4.PerformClick()
                Assert.That(closer.Captions.Single(), Does.EndWith("C00102"))
            End Using
            Assert.That(f.GroupBoxInputBaseHeader.Enabled, [Is].True)
            Assert.That(f.GcTextBoxExChushaku.Text, [Is].EqualTo("新規検討データ"))
            ConfirmHeader(f)
            Assert.That(f.GcNumberExArmLength_L.Value, [Is].EqualTo(0D))
        End Using
    End Sub

    <Test>
    Public Sub 腕金構造_等分割の分割長からF8で部材長を求める()
        Using f As Z01001F = ShowMainForm()
            ConfirmHeader(f)
            InputArm(f)
            ' 等分割: (腕金長 3.8 − Bd/2) ÷ 2、入力不可
            Dim lengthCell As String = f.Z01001T_011.GcNumberCellExBuzaiLength_L.Name
            Assert.That(f.GcMultiRowEx1.Rows(1).Cells(lengthCell).Value, [Is].EqualTo(AppBiz.CalcDivLength_L(3.8D, 1.6D, 0D, 2)))
            Assert.That(f.GcMultiRowEx1.Rows(1).Cells(lengthCell).ReadOnly, [Is].True)
            f.RadioButtonExInputDivide.Checked = True
            Assert.That(f.GcMultiRowEx1.Rows(1).Cells(lengthCell).ReadOnly, [Is].False)

            Assert.That(f.TabControl1.SelectedTab, [Is].SameAs(f.TabPage2))
            Dim expected As InputData = NewArmInput()
            AppBiz.CalcBuzaiLength_L_New(2, expected)
            Dim members() As DataRow = expected.InputBuzaiDataTable.Select("DisplayFlg = True")
            Assert.That(f.GcMultiRowEx2.Rows.Count, [Is].EqualTo(members.Length))
            For i As Integer = 0 To members.Length - 1
                Assert.That(f.GcMultiRowEx2.Rows(i).Cells(f.Z01001T_021.LabelCellBuzaiLength_L.Name).Value, [Is].EqualTo(members(i)("BuzaiLength_L")))
            Next
        End Using
    End Sub

    <Test>
    Public Sub 部材ボルト_検索画面で選んだマスタの値を部材行へ写す()
        Using f As Z01001F = ShowMainForm()
            ConfirmHeader(f)
            InputArm(f)
            ' 1 行目の部材コードのサイドボタンで部材検索を開き、L75×6 を選ぶ
            Dim picked As String = Nothing
            Using closer As New DialogAnswerer(Sub(d)
                                                   Dim sc As Z01SC01 = CType(d, Z01SC01)
                                                   sc.GcMultiRowEx1.Rows.Single(Function(r) CStr(r.Cells(sc.A14SC01T1.LabelCellSizeName.Name).Value) = "L75×6").Selected = True
                                                   picked = sc.Text
                                                   sc.ButtonFunctionExOK.PerformClick()
                                               End Sub)
                f.GcMultiRowEx2.Focus()
                f.GcMultiRowEx2.CurrentCell = f.GcMultiRowEx2.Rows(0).Cells(f.Z01001T_021.GcSearchCellExBuzaiCd.Name)
                f.GcMultiRowEx2.BeginEdit(True)
                Dim face As Control = f.GcMultiRowEx2.EditingControl.Controls.Cast(Of Control).Single(Function(c) Not TypeOf c Is TextBoxBase)
                Raise(face, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))
                Raise(face, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))
            End Using
            Assert.That(picked, Does.Contain("部材検索"))
            ' 2 行目はコードを打ち込む
            TypeCell(f.GcMultiRowEx2, 1, f.Z01001T_021.GcSearchCellExBuzaiCd.Name, "8")

            Dim master As DataRow = AppBiz.AppSet.Tables("TowerBuzai.mdb_BuzaiDataAngle").Select("No = 8")(0)
            For i As Integer = 0 To 1
                Dim row As DataRow = CType(f.GcMultiRowEx2.Rows(i).DataBoundItem, DataRowView).Row
                Assert.That(f.GcMultiRowEx2.Rows(i).Cells(f.Z01001T_021.LabelCellBuzaiSizeName.Name).Value, [Is].EqualTo("L75×6"))
                Assert.That({row("BuzaiCd"), row("BuzaiAtsu"), row("BuzaiDanmenseki"), row("BuzaiDanmenK"), row("BuzaiRv"), row("BuzaiRxy"), row("BuzaiJushin")},
                            [Is].EqualTo({"8", master("Atsumi"), master("Danmenseki"), master("DanmenK"), master("Rv"), master("Rxy"), master("Jushin")}))
            Next
            ' ボルト・ボルト材質もコードから写す
            TypeCell(f.GcMultiRowEx2, 0, f.Z01001T_021.GcSearchCellExBoltCd.Name, "2")
            TypeCell(f.GcMultiRowEx2, 0, f.Z01001T_021.GcSearchCellExBoltZaishitsuCd.Name, "7")
            Dim first As DataRow = CType(f.GcMultiRowEx2.Rows(0).DataBoundItem, DataRowView).Row
            Assert.That({first("BoltSize"), first("BoltYukouKei"), first("BoltDanmenseki_Tension"), first("BoltZaishitsu"), first("BoltZaishitsuKb")},
                        [Is].EqualTo({"M16", 14.701D, 157D, "5.8", "2"}))
        End Using
    End Sub

    <Test>
    Public Sub 載荷荷重_載荷点のクリックで荷重行を加え荷重を入れる()
        Using f As Z01001F = ShowMainForm()
            ConfirmHeader(f)
            InputArm(f)
            InputMembers(f)
            f.ButtonFunctionEx2.PerformClick()
            Assert.That(f.TabControl1.SelectedTab, [Is].SameAs(f.TabPage3))
            Assert.That(f.PictureBoxInputLoadPoint.Image, [Is].Not.Null)
            InputLoads(f)
            ' 同じ点をもう一度クリックしても行は増えない
            ClickPoint(f, "1", AppBiz.EnumPointFBType.IsFore)

            Dim loads = f.GcMultiRowEx3.Rows.Select(Function(r) CType(r.DataBoundItem, DataRowView).Row).ToList()
            Assert.That(loads.Select(Function(r) r("PointName")), [Is].EqualTo({"1", "M1-2"}))
            Assert.That(loads.Select(Function(r) r("SuichokuKaju_Vc")), [Is].EqualTo({30D, 10D}))
            Assert.That(loads(1)("DivLength_ML"), [Is].EqualTo(1D))
            ' 接点間の点にはねじり寸法の行も加わる
            Assert.That(f.GcMultiRowEx3N.Rows.Count, [Is].EqualTo(1))
        End Using
    End Sub

    <Test>
    Public Sub 検討結果_F8で部材強度と曲げの検討結果を示す()
        Using f As Z01001F = ShowMainForm(), closer As New DialogAnswerer(Sub(d) d.Close())
            ConfirmHeader(f)
            InputArm(f)
            InputMembers(f)
            f.ButtonFunctionEx2.PerformClick()
            InputLoads(f)
            Dim members = f.GcMultiRowEx2.Rows.Select(Function(r) CType(r.DataBoundItem, DataRowView).Row.ItemArray).ToList()
            Dim loads = f.GcMultiRowEx3.Rows.Select(Function(r) CType(r.DataBoundItem, DataRowView).Row).ToList()
            Dim nejiri = f.GcMultiRowEx3N.Rows.Select(Function(r) CType(r.DataBoundItem, DataRowView).Row).ToList()
            f.ButtonFunctionEx2.PerformClick()
            Assert.That(f.TabControl1.SelectedTab, [Is].SameAs(f.TabPage4))
            Dim strenge = f.GcMultiRowEx4.Rows.Select(Function(r) CType(r.DataBoundItem, DataRowView).Row.ItemArray).ToList()
            Dim moment = f.GcMultiRowEx5.Rows.Select(Function(r) CType(r.DataBoundItem, DataRowView).Row.ItemArray).ToList()

            ' 同じ腕金を検定処理にかけた結果と同じ（部材・ボルトは、マスタからの転記を確かめた画面の部材行から写す）
            Dim data As InputData = NewArmInput()
            AppBiz.CalcBuzaiLength_L_New(2, data)
            For Each row As DataRow In data.InputBuzaiDataTable.Select("DisplayFlg = True")
                row.ItemArray = members.Single(Function(m) m(row.Table.Columns("UniqueID").Ordinal).Equals(row("UniqueID")))
            Next
            loads.ForEach(Sub(r) data.InputLoadPointDataTable.ImportRow(r))
            nejiri.ForEach(Sub(r) data.InputNejiriSizeDataTable.ImportRow(r))
            Dim exam As New ExaminationData
            exam.ExaminationRun(data)
            Assert.That(strenge, [Is].EqualTo(exam.CalcDataSet.Tables("DT_ResultStrengeExamination").Rows.Cast(Of DataRow).Select(Function(r) r.ItemArray).ToList()))
            Assert.That(moment, [Is].EqualTo(exam.CalcDataSet.Tables("DT_ResultMomentExamination").Rows.Cast(Of DataRow).Select(Function(r) r.ItemArray).ToList()))
            Assert.That(moment.Count, [Is].GreaterThan(0))
            ' 曲げ検討が NOT O.K のとき、その旨を示す
            Assert.That(closer.Captions.Count, [Is].EqualTo(If(exam.NotOKFlg, 1, 0)))
            Assert.That(f.GcMultiRowEx5.Rows(0).Cells(f.A14001T_051.LabelCellStrengeError.Name).Value, [Is].EqualTo(moment(0)(exam.CalcDataSet.Tables("DT_ResultMomentExamination").Columns("StrengeError").Ordinal)))
        End Using
    End Sub

End Class
