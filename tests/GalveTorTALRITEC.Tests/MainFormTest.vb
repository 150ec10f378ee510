Imports System.Reflection
Imports System.Threading
Imports NUnit.Framework
Imports GalveTor.Share
Imports GalveTor.GsData
Imports GalveTor.Win.Forms.GSMultiRow

''' <summary>
''' 主画面（Z01001F）の入力手順のテストです。起動時と同じく開いた主画面に、基本情報・腕金構造・部材とボルト・荷重を
''' 利用者と同じ順に入れて F8 で進み、画面のデータと検討結果を検定処理（AppBiz, ExaminationData）のものと比べます。
''' </summary>
<TestFixture, Apartment(ApartmentState.STA)>
Public Class MainFormTest

    ''' <summary>コントロールの保護されたイベント処理（OnMouseClick など）を呼び、利用者の操作と同じイベントを起こします。</summary>
    Friend Shared Sub Raise(pTarget As Control, pMethod As String, e As EventArgs)
        ' The lookup asks for an instance, non-public method whose single parameter is exactly the
        ' runtime type of e, so passing a MouseEventArgs selects OnMouseDown(MouseEventArgs) or
        ' OnMouseClick(MouseEventArgs) on the control or one of its base classes; the handler then
        ' runs as if the control had received the input.
        pTarget.GetType().GetMethod(pMethod, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(pTarget, {e})
        ' Pumps queued window messages so that work the handler posted, or a dialog it opened, is
        ' processed before the caller reads the form's state.
        Application.DoEvents()
    End Sub

    ''' <summary>入力欄にフォーカスを置いて値を打ち込み、次の欄へ移ります。</summary>
    Friend Shared Sub Type(pForm As Z01001F, pControl As Control, pText As String)
        ' Focus comes first so that leaving the field afterwards fires the same enter, leave and
        ' validation handlers a user's keystrokes would.
        pControl.Focus()
        pControl.Text = pText
        ' Moves forward to the next tab-stop control (nested containers included, wrapping at the
        ' end), which is what makes the form validate and accept the value just typed.
        pForm.SelectNextControl(pControl, True, True, True, True)
        Application.DoEvents()
    End Sub

    ''' <summary>グリッドのセルを編集して値を打ち込み、確定します。</summary>
    Friend Shared Sub TypeCell(pGrid As GcMultiRowEx, pRow As Integer, pCellName As String, pText As String)
        ' The grid must hold focus and have the target cell current before BeginEdit, otherwise no
        ' editing control is created for that cell.
        pGrid.Focus()
        pGrid.CurrentCell = pGrid.Rows(pRow).Cells(pCellName)
        ' BeginEdit(True) selects the existing content, so the assignment below replaces the
        ' cell's value instead of appending to it.
        pGrid.BeginEdit(True)
        pGrid.EditingControl.Text = pText
        ' EndEdit commits the editing control's text to the cell and its bound row, which is where
        ' the form's code-to-master lookups and recalculations react.
        pGrid.EndEdit()
        Application.DoEvents()
    End Sub

    ''' <summary>基本情報（線路名・鉄塔番号・ミリサイズ）を入れて確定します。pMiliSize が False なら山形鋼区分は既定のまま。</summary>
    Friend Shared Sub ConfirmHeader(pForm As Z01001F, Optional pMiliSize As Boolean = True)
        ' The header values are typed through Type so each field passes its own validation before
        ' the confirm button checks them together.
        Type(pForm, pForm.GcTextBoxExLineName, "Line-A")
        Type(pForm, pForm.GcTextBoxExTowerNo, "12")
        ' Value 2 selects the mili-size angle class; the inch-size tests pass False and rely on
        ' the form's default selection instead.
        If pMiliSize Then pForm.GcComboBoxExDefaultAngleKb.SelectedValue = 2
        ' Confirming locks the basic information and enables the arm-structure tab and the F7, F8
        ' and F11 buttons, as the navigation test asserts.
        pForm.ButtonExCalcTypeKakutei.PerformClick()
    End Sub

    ''' <summary>C 腕金・舟形の取付パネルと腕金の寸法（TestMaster.NewArmInput と同じ、2 分割）を入れて F8 を押します。</summary>
    Friend Shared Sub InputArm(pForm As Z01001F)
        ' Bu 1.2, Bd 1.6, H 1 and arm length L 3.8 must match NewArmInput, because later tests
        ' compare the screen with the examination of that input.
        Type(pForm, pForm.GcNumberExPanelWidth_Bu, "1.2")
        Type(pForm, pForm.GcNumberExPanelWidth_Bd, "1.6")
        Type(pForm, pForm.GcNumberExPanelHeight_H, "1")
        Type(pForm, pForm.GcNumberExArmLength_L, "3.8")
        ' F8 validates the arm structure and moves to the members-and-bolts tab, whose rows exist
        ' only after this step.
        pForm.ButtonFunctionEx2.PerformClick()
    End Sub

    ''' <summary>全部材に L75×6 (SS400)、ボルト M16 (5.8) 2 本のコードを打ち込みます。</summary>
    Friend Shared Sub InputMembers(pForm As Z01001F)
        ' Each visible member row receives the same five codes, so every member has a size,
        ' material, bolt, bolt material and bolt count before the loads step.
        For i As Integer = 0 To pForm.GcMultiRowEx2.Rows.Count - 1
            TypeCell(pForm.GcMultiRowEx2, i, pForm.Z01001T_021.GcSearchCellExBuzaiCd.Name, "8")
            TypeCell(pForm.GcMultiRowEx2, i, pForm.Z01001T_021.GcSearchCellExZaishitsuCd.Name, "1")
            TypeCell(pForm.GcMultiRowEx2, i, pForm.Z01001T_021.GcSearchCellExBoltCd.Name, "2")
            TypeCell(pForm.GcMultiRowEx2, i, pForm.Z01001T_021.GcSearchCellExBoltZaishitsuCd.Name, "7")
            TypeCell(pForm.GcMultiRowEx2, i, pForm.Z01001T_021.GcNumberCellExBoltHonsuu.Name, "2")
        Next
    End Sub

    ''' <summary>部材行のコードセルのサイドボタンで検索画面を開き、一覧から pText の行を選んで OK を押します。</summary>
    ''' <returns>検索画面の一覧の行数</returns>
    Friend Shared Function PickBySideButton(pForm As Z01001F, pRow As Integer, pCellName As String, pText As String) As Integer
        ' Captured by the dialog handler below; if no dialog appears it stays 0 and the caller's
        ' count assertion fails.
        Dim listed As Integer = 0
        ' The handler receives the search dialog opened by the side button; Single on the found
        ' controls and rows fails the test unless exactly one grid, one matching row and one OK
        ' button exist.
        Using closer As New DialogAnswerer(Sub(d)
                                               Dim grid As GcMultiRowEx = CType(d.Controls.Find("GcMultiRowEx1", True).Single(), GcMultiRowEx)
                                               listed = grid.Rows.Count
                                               ' pText.Equals(c.Value) only matches cells whose
                                               ' value is an equal string, so the row is found by
                                               ' its displayed size name rather than by a code.
                                               grid.Rows.Single(Function(r) r.Cells.Any(Function(c) pText.Equals(c.Value))).Selected = True
                                               CType(d.Controls.Find("ButtonFunctionExOK", True).Single(), Button).PerformClick()
                                           End Sub)
            pForm.GcMultiRowEx2.Focus()
            pForm.GcMultiRowEx2.CurrentCell = pForm.GcMultiRowEx2.Rows(pRow).Cells(pCellName)
            ' Entering edit mode creates the cell's editing control, which carries the side button
            ' as a child control.
            pForm.GcMultiRowEx2.BeginEdit(True)
            ' The side button is taken as the only child that is not a text box; Single fails the
            ' test if the editing control has any other layout.
            Dim face As Control = pForm.GcMultiRowEx2.EditingControl.Controls.Cast(Of Control).Single(Function(c) Not TypeOf c Is TextBoxBase)
            ' A press followed by a release at (2, 2), inside the button, is what opens the search
            ' dialog; the handler above answers it before Raise returns.
            Raise(face, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))
            Raise(face, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))
        End Using
        ' Returned after the Using block ends, so the count reflects the dialog that was just
        ' answered.
        Return listed
    End Function

    ''' <summary>描いた腕金の中から、名前と位置が合う載荷点をクリックします。</summary>
    Friend Shared Sub ClickPoint(pForm As Z01001F, pName As String, pFBType As AppBiz.EnumPointFBType)
        ' The form keeps the drawn tower in the private field _TwCanvas, read here by reflection
        ' so points can be located from their drawn positions.
        Dim canvas As TowerPainting.TowerCanvas = CType(GetType(Z01001F).GetField("_TwCanvas", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(pForm), TowerPainting.TowerCanvas)
        ' Every pixel of the picture box is probed in column order; the first pixel whose point
        ' matches is the one clicked.
        For x As Integer = 0 To pForm.PictureBoxInputLoadPoint.Width - 1
            For y As Integer = 0 To pForm.PictureBoxInputLoadPoint.Height - 1
                Dim tp As TowerPainting.TowerPoint = canvas.SearchPoint(New Point(x, y))
                ' Name alone is not enough: a node can be drawn as fore, back and middle points,
                ' so the FB type and the load-point flag must also match.
                If tp IsNot Nothing AndAlso tp.LoadPointFlg AndAlso tp.PointName = pName AndAlso tp.FBType = pFBType Then
                    ' The click is raised on the picture box at the found pixel, letting the
                    ' form's own hit test decide which point was chosen.
                    Raise(pForm.PictureBoxInputLoadPoint, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
                    Return
                End If
            Next
        Next
        ' Reached only when no pixel of the picture box maps to a matching load point.
        Assert.Fail("載荷点 " & pName & " がありません")
    End Sub

    ''' <summary>先端（1）に鉛直荷重 Vc 30、接点間（M1-2）に寸法 ML 1.0 と鉛直荷重 Vc 10 を入れます。pRow は加わる最初の荷重行（V吊荷重の行の後）。</summary>
    Friend Shared Sub InputLoads(pForm As Z01001F, Optional pRow As Integer = 0)
        ' Each click on a new load point adds one load row, so the first point's values go into
        ' row pRow and the second point's into pRow + 1.
        ClickPoint(pForm, "1", AppBiz.EnumPointFBType.IsFore)
        TypeCell(pForm.GcMultiRowEx3, pRow, pForm.Z01001T_031.GcNumberCellExSuichokuKajuZ_Vc.Name, "30")
        ClickPoint(pForm, "M1-2", AppBiz.EnumPointFBType.IsBack)
        ' ML 1.0 places the load 1.0 along the segment between nodes 1 and 2; only points between
        ' nodes take this dimension.
        TypeCell(pForm.GcMultiRowEx3, pRow + 1, pForm.Z01001T_031.GcNumberCellExPointMiddleLength_ML.Name, "1")
        TypeCell(pForm.GcMultiRowEx3, pRow + 1, pForm.Z01001T_031.GcNumberCellExSuichokuKajuZ_Vc.Name, "10")
    End Sub

    <Test>
    Public Sub 基本情報_線路名が空なら確定できない()
        ' The answerer closes every dialog opened inside the block and records its caption, so the
        ' assertions can check which message appeared.
        Using f As Z01001F = ShowMainForm(), closer As New DialogAnswerer(Sub(d) d.Close())
            f.ButtonExCalcTypeKakutei.PerformClick()
            ' E01001「{0}が入力されていません。」を示し、基本情報の入力のまま
            Assert.That(closer.Captions.Single(), Does.EndWith("E01001"))
            Assert.That(f.GroupBoxInputBaseHeader.Enabled, [Is].True)
            ' Fails if either the arm-structure tab or the F8 button became usable, i.e. if the
            ' header was accepted.
            Assert.That(f.TabPage1.Enabled OrElse f.ButtonFunctionEx2.Enabled, [Is].False)
        End Using
    End Sub

    <Test>
    Public Sub 基本情報_鉄塔番号へは貼り付けても10文字までしか入らない()
        Using f As Z01001F = ShowMainForm()
            ' Sixteen characters are pasted; only the first ten may reach the tower-number field.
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

            ' The first F7 steps back from members to arm structure, the second back to the basic
            ' information, which becomes editable again.
            f.ButtonFunctionEx3.PerformClick()
            f.ButtonFunctionEx3.PerformClick()
            Assert.That(f.GroupBoxInputBaseHeader.Enabled, [Is].True)
            ConfirmHeader(f)
            ' Going back and reconfirming keeps the arm length entered earlier; only F11 discards
            ' it.
            Assert.That(f.GcNumberExArmLength_L.Value, [Is].EqualTo(3.8D))

            ' The confirmation shown by F11 is answered Yes, so the form discards the study data
            ' and returns to a fresh header.
            Using closer As New DialogAnswerer(Sub(d) d.DialogResult = DialogResult.Yes)
                f.ButtonFunctionEx4.PerformClick()
                Assert.That(closer.Captions.Single(), Does.EndWith("C00102"))
            End Using
            Assert.That(f.GroupBoxInputBaseHeader.Enabled, [Is].True)
            Assert.That(f.GcTextBoxExChushaku.Text, [Is].EqualTo("新規検討データ"))
            ConfirmHeader(f)
            ' After discarding, the arm length starts again from 0 rather than the earlier 3.8.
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
            ' Row 1 holds the equal division length; with arm length 3.8 and Bd 1.6 the comment's
            ' formula gives (3.8 − 0.8) ÷ 2 = 1.5, and the value must equal what
            ' AppBiz.CalcDivLength_L computes.
            Assert.That(f.GcMultiRowEx1.Rows(1).Cells(lengthCell).Value, [Is].EqualTo(AppBiz.CalcDivLength_L(3.8D, 1.6D, 0D, 2)))
            Assert.That(f.GcMultiRowEx1.Rows(1).Cells(lengthCell).ReadOnly, [Is].True)
            ' Choosing input-by-division makes the same length cell editable, so read-only status
            ' follows the radio buttons.
            f.RadioButtonExInputDivide.Checked = True
            Assert.That(f.GcMultiRowEx1.Rows(1).Cells(lengthCell).ReadOnly, [Is].False)

            Assert.That(f.TabControl1.SelectedTab, [Is].SameAs(f.TabPage2))
            Dim expected As InputData = NewArmInput()
            ' The expected member lengths come from running the same length calculation on an
            ' independently built input with two divisions.
            AppBiz.CalcBuzaiLength_L_New(2, expected)
            Dim members() As DataRow = expected.InputBuzaiDataTable.Select("DisplayFlg = True")
            Assert.That(f.GcMultiRowEx2.Rows.Count, [Is].EqualTo(members.Length))
            For i As Integer = 0 To members.Length - 1
                ' Rows are compared by position, so the grid must list displayed members in the
                ' same order as the DisplayFlg = True selection.
                Assert.That(f.GcMultiRowEx2.Rows(i).Cells(f.Z01001T_021.LabelCellBuzaiLength_L.Name).Value, [Is].EqualTo(members(i)("BuzaiLength_L")))
            Next
        End Using
    End Sub

    ''' <summary>
    ''' V吊用を選ぶと示される V吊がいしタイプ（「1：懸垂がいし」）が検討データにも入り、V吊荷重の行の荷重が部材の応力になる。
    ''' </summary>
    <Test>
    Public Sub 腕金構造_V吊用で示したV吊がいしタイプでV吊荷重を検討する()
        Using f As Z01001F = ShowMainForm(), closer As New DialogAnswerer(Sub(d) d.Close())
            ConfirmHeader(f)
            ' Choosing V-hanging use is what makes the V insulator type appear with its default
            ' selection.
            f.GcComboBoxExKType.SelectedValue = CInt(AppBiz.EnumKType.IsSuspenV)
            ' The DataRowView behind the combo's SelectedValue binding is the study-data row
            ' itself, so this checks the stored value and not only the displayed text.
            Dim base As DataRowView = CType(f.GcComboBoxExVGaishiType.DataBindings("SelectedValue").BindingManagerBase.Current, DataRowView)
            Assert.That(f.GcComboBoxExVGaishiType.Text, [Is].EqualTo("1：懸垂がいし"))
            Assert.That(base("VGaishiType"), [Is].EqualTo(CInt(AppBiz.EnumVGaishiType.IsKensui)))
            InputArm(f)
            InputMembers(f)
            f.ButtonFunctionEx2.PerformClick()
            ' V吊荷重の行（1～2）に Vc 30
            TypeCell(f.GcMultiRowEx3, 0, f.Z01001T_031.GcNumberCellExSuichokuKajuZ_Vc.Name, "30")

            ' F8 from the loads tab runs the examination and moves to the results tab.
            f.ButtonFunctionEx2.PerformClick()
            Dim shuzai As DataRowView = CType(f.GcMultiRowEx4.Rows(0).DataBoundItem, DataRowView)
            Assert.That(shuzai("ShubetsuKb"), [Is].EqualTo(1))
            ' A positive U1 stress on the first (main-member) result row shows the V-hanging load
            ' reached the member calculation.
            Assert.That(shuzai("Ouryoku_C_U1"), [Is].GreaterThan(0D))
        End Using
    End Sub

    <Test>
    Public Sub 部材ボルト_検索画面で選んだマスタの値を部材行へ写す()
        Using f As Z01001F = ShowMainForm()
            ConfirmHeader(f)
            InputArm(f)
            ' 1 行目の部材コードのサイドボタンで部材検索（ミリサイズ 15 件）を開き、L75×6 を選ぶ
            Assert.That(PickBySideButton(f, 0, f.Z01001T_021.GcSearchCellExBuzaiCd.Name, "L75×6"), [Is].EqualTo(15))
            ' 2 行目はコードを打ち込む
            TypeCell(f.GcMultiRowEx2, 1, f.Z01001T_021.GcSearchCellExBuzaiCd.Name, "8")

            ' Master row No 8 is the source for both rows, because the typed code "8" and the
            ' picked L75×6 must give the same values.
            Dim master As DataRow = AppBiz.AppSet.Tables("TowerBuzai.mdb_BuzaiDataAngle").Select("No = 8")(0)
            For i As Integer = 0 To 1
                Dim row As DataRow = CType(f.GcMultiRowEx2.Rows(i).DataBoundItem, DataRowView).Row
                Assert.That(f.GcMultiRowEx2.Rows(i).Cells(f.Z01001T_021.LabelCellBuzaiSizeName.Name).Value, [Is].EqualTo("L75×6"))
                ' The member row stores master columns under its own names (Atsumi as BuzaiAtsu,
                ' Rv as BuzaiRv and so on), so the fields are compared pairwise.
                Assert.That({row("BuzaiCd"), row("BuzaiAtsu"), row("BuzaiDanmenseki"), row("BuzaiDanmenK"), row("BuzaiRv"), row("BuzaiRxy"), row("BuzaiJushin")},
                            [Is].EqualTo({"8", master("Atsumi"), master("Danmenseki"), master("DanmenK"), master("Rv"), master("Rxy"), master("Jushin")}))
            Next
            ' ボルト・ボルト材質もコードから写す
            TypeCell(f.GcMultiRowEx2, 0, f.Z01001T_021.GcSearchCellExBoltCd.Name, "2")
            TypeCell(f.GcMultiRowEx2, 0, f.Z01001T_021.GcSearchCellExBoltZaishitsuCd.Name, "7")
            Dim first As DataRow = CType(f.GcMultiRowEx2.Rows(0).DataBoundItem, DataRowView).Row
            ' Entering bolt code 2 and bolt material code 7 fills size, effective diameter,
            ' tensile area, material name and material class on the row.
            Assert.That({first("BoltSize"), first("BoltYukouKei"), first("BoltDanmenseki_Tension"), first("BoltZaishitsu"), first("BoltZaishitsuKb")},
                        [Is].EqualTo({"M16", 14.701D, 157D, "5.8", "2"}))
        End Using
    End Sub

    <Test>
    Public Sub 部材ボルト_既定のインチサイズ強度区分で選んだ部材とボルトに材質の初期値を入れる()
        Using f As Z01001F = ShowMainForm()
            ' False keeps the default angle class, which for these assertions is the inch size: 17
            ' angles and 5 strength-class bolts.
            ConfirmHeader(f, False)
            InputArm(f)
            ' 部材検索はインチサイズの山形鋼 17 件を並べ、L101.6×12.7 を選ぶ
            Assert.That(PickBySideButton(f, 0, f.Z01001T_021.GcSearchCellExBuzaiCd.Name, "L101.6×12.7"), [Is].EqualTo(17))
            ' ボルト検索はインチサイズの強度区分のボルト 5 件を並べ、M16 を選ぶ
            Assert.That(PickBySideButton(f, 0, f.Z01001T_021.GcSearchCellExBoltCd.Name, "M16"), [Is].EqualTo(5))
            ' 2 行目は L127.0×9.5 のコードを打ち込む（L127.0×9.5～ の範囲は SS540）
            TypeCell(f.GcMultiRowEx2, 1, f.Z01001T_021.GcSearchCellExBuzaiCd.Name, "31")

            ' 材質は初期値設定の既定（L31.8×3.2～L101.6×15.9 は SS400、強度区分 M16 は 5.8）
            Dim first As DataRow = CType(f.GcMultiRowEx2.Rows(0).DataBoundItem, DataRowView).Row
            ' Materials were never typed; SS400 and 5.8 come from the default-settings ranges that
            ' apply to the chosen size and bolt.
            Assert.That({first("BuzaiSize"), first("BuzaiDanmenseki"), first("BuzaiZaishitsu"), first("BuzaiZaishitsuCd"), first("BoltSize"), first("BoltKb"), first("BoltZaishitsu"), first("BoltZaishitsuCd")},
                        [Is].EqualTo({"L101.6×12.7", 24.3D, "SS400", "1", "M16", "1", "5.8", "7"}))
            ' The bolt-material label cell must show the same name the bound row received.
            Assert.That(f.GcMultiRowEx2.Rows(0).Cells(f.Z01001T_021.LabelCellBoltZaishitsuName.Name).Value, [Is].EqualTo("5.8"))
            Dim second As DataRow = CType(f.GcMultiRowEx2.Rows(1).DataBoundItem, DataRowView).Row
            ' SS540 with material code 5 shows the material follows the size range, not the
            ' previous row's value.
            Assert.That({second("BuzaiSize"), second("BuzaiZaishitsu"), second("BuzaiZaishitsuCd")}, [Is].EqualTo({"L127.0×9.5", "SS540", "5"}))
        End Using
    End Sub

    <Test>
    Public Sub 部材ボルト_初期値設定で変えたボルト材質を新しい部材が受け取る()
        Using f As Z01001F = ShowMainForm()
            ConfirmHeader(f, False)
            InputArm(f)
            ' 部材・ボルト・材質初期値設定のボルト強度区分で M16 を 8.8（材質コード 9）にして閉じる
            Using closer As New DialogAnswerer(Sub(d)
                                                   Dim dlg As Z01098F = CType(d, Z01098F)
                                                   Dim m16 As Integer = dlg.GcMultiRowEx4.Rows.Single(Function(r) CStr(r.Cells(dlg.Z01098T_011.LabelCellName1.Name).Value) = "M16").Index
                                                   TypeCell(dlg.GcMultiRowEx4, m16, dlg.Z01098T_011.GcSearchCellExZaishitsuCd.Name, "9")
                                                   dlg.ButtonFunctionExClose.PerformClick()
                                               End Sub)
                f.ToolStripMenuItemDefaultSettings.PerformClick()
            End Using
            ' インチサイズの強度区分 M16 のコードを打ち込む
            TypeCell(f.GcMultiRowEx2, 0, f.Z01001T_021.GcSearchCellExBoltCd.Name, "13")
            Dim first As DataRow = CType(f.GcMultiRowEx2.Rows(0).DataBoundItem, DataRowView).Row
            ' The new row takes 8.8 and code 9, so defaults are read when a member is filled, not
            ' fixed when the form opened.
            Assert.That({first("BoltSize"), first("BoltKb"), first("BoltZaishitsu"), first("BoltZaishitsuCd")}, [Is].EqualTo({"M16", "1", "8.8", "9"}))
        End Using
    End Sub

    <Test>
    Public Sub 載荷荷重_載荷点のクリックで荷重行を加え荷重を入れる()
        Using f As Z01001F = ShowMainForm()
            ConfirmHeader(f)
            InputArm(f)
            InputMembers(f)
            f.ButtonFunctionEx2.PerformClick()
            ' F8 from members with every row complete reaches the loads tab.
            Assert.That(f.TabControl1.SelectedTab, [Is].SameAs(f.TabPage3))
            ' 打鍵は載荷荷重の処理画面へ（隠れた部材グリッドには残らない）
            Assert.That(f.TabPage3.ContainsFocus, [Is].True)
            Assert.That(f.PictureBoxInputLoadPoint.Image, [Is].Not.Null)
            InputLoads(f)
            ' 同じ点をもう一度クリックしても行は増えない
            ClickPoint(f, "1", AppBiz.EnumPointFBType.IsFore)

            Dim loads = f.GcMultiRowEx3.Rows.Select(Function(r) CType(r.DataBoundItem, DataRowView).Row).ToList()
            Assert.That(loads.Select(Function(r) r("PointName")), [Is].EqualTo({"1", "M1-2"}))
            ' Loads appear in click order: node 1 first with Vc 30, then M1-2 with Vc 10.
            Assert.That(loads.Select(Function(r) r("SuichokuKaju_Vc")), [Is].EqualTo({30D, 10D}))
            Assert.That(loads(1)("DivLength_ML"), [Is].EqualTo(1D))
            ' 接点間の点にはねじり寸法の行も加わる
            Assert.That(f.GcMultiRowEx3N.Rows.Count, [Is].EqualTo(1))
        End Using
    End Sub

    ''' <summary>
    ''' 描いた腕金の先端（節点 1）で押せるのは F・B の点。押すと検定処理が先端の荷重を読む行（舟形は GW・C とも M（先端）、
    ''' 箱形は押した点）を加え、先端の鉛直荷重 Vc 30 が主材の応力になる。
    ''' </summary>
    <TestCase(AppBiz.EnumArmPositionType.IsHonsen, AppBiz.EnumArmTypeC.IsGasshou, AppBiz.EnumPointFBType.IsMiddle)>
    <TestCase(AppBiz.EnumArmPositionType.IsChisen, AppBiz.EnumArmTypeGW.IsGasshou, AppBiz.EnumPointFBType.IsMiddle)>
    <TestCase(AppBiz.EnumArmPositionType.IsHonsen, AppBiz.EnumArmTypeC.IsHako, AppBiz.EnumPointFBType.IsFore)>
    Public Sub 載荷荷重_先端のクリックで検定処理が読む荷重行を加える(pPosition As Integer, pArmType As Integer, pFBType As Integer)
        Using f As Z01001F = ShowMainForm(), closer As New DialogAnswerer(Sub(d) d.Close())
            ' The arm position decides whether C or GW shapes are offered, so it is set before the
            ' header is confirmed.
            f.GcComboBoxExExamArmPositionType.SelectedValue = pPosition
            ConfirmHeader(f)
            f.GcComboBoxExArmType.SelectedValue = pArmType
            ' Box arms need the top width Ad as well; the other shapes are entered by InputArm
            ' alone.
            If pArmType = AppBiz.EnumArmTypeC.IsHako Then Type(f, f.GcNumberExArmTopWidth_Ad, "0.4")
            InputArm(f)
            InputMembers(f)
            f.ButtonFunctionEx2.PerformClick()
            ClickPoint(f, "1", AppBiz.EnumPointFBType.IsFore)
            TypeCell(f.GcMultiRowEx3, 0, f.Z01001T_031.GcNumberCellExSuichokuKajuZ_Vc.Name, "30")
            ' Although the fore point was clicked, the stored FB type is the one the examination
            ' reads for the tip: middle for the gasshou shapes, the clicked point for the box.
            Assert.That(CType(f.GcMultiRowEx3.Rows(0).DataBoundItem, DataRowView)("PointFBType"), [Is].EqualTo(pFBType))

            f.ButtonFunctionEx2.PerformClick()
            Dim shuzai As DataRowView = CType(f.GcMultiRowEx4.Rows(0).DataBoundItem, DataRowView)
            Assert.That(shuzai("ShubetsuKb"), [Is].EqualTo(1))
            ' 主材の応力（C は圧縮、GW は引張）
            Assert.That(CDec(shuzai("Ouryoku_C_U1")) + CDec(shuzai("Ouryoku_T_U2")), [Is].GreaterThan(0D))
        End Using
    End Sub

    <Test>
    Public Sub 全ての入力値クリア_腕金構造の入力値を消しF8は入力チェックで止める()
        Using f As Z01001F = ShowMainForm(), closer As New DialogAnswerer(Sub(d) d.Close())
            ConfirmHeader(f)
            Type(f, f.GcNumberExArmLength_L, "3.8")
            ' Clearing after the header is confirmed only empties the arm-structure inputs; the
            ' locked header values stay.
            ClickAllClear(f)
            ' 腕金構造の入力値は空（分割長さも計算し直す）、使用不可の基本情報は残る
            Assert.That(f.GcNumberExArmLength_L.Value, [Is].EqualTo(0D))
            ' The division-length cell is recalculated from the cleared arm length, giving 0.
            Assert.That(f.GcMultiRowEx1.Rows(0).Cells(f.Z01001T_011.GcNumberCellExBuzaiLength_L.Name).Value, [Is].EqualTo(0D))
            Assert.That(f.GcComboBoxExArmType.SelectedIndex, [Is].EqualTo(-1))
            Assert.That(f.GcTextBoxExLineName.Text, [Is].EqualTo("Line-A"))
            ' F8: 腕金形状が選択されていない（E01004）で腕金構造のまま
            f.ButtonFunctionEx2.PerformClick()
            ' Codes holds exactly one entry, so E01004 is the only message F8 raised before
            ' stopping.
            Assert.That(closer.Codes, [Is].EqualTo({"E01004"}))
            Assert.That(f.TabControl1.SelectedTab, [Is].SameAs(f.TabPage1))
        End Using
    End Sub

    <Test>
    Public Sub 全ての入力値クリア_基本情報を消しても初期値設定と検討データ選択を開ける()
        Using f As Z01001F = ShowMainForm(), closer As New DialogAnswerer(Sub(d) d.Close())
            ' The header is not confirmed here, so the clear empties the basic information as
            ' well.
            Type(f, f.GcTextBoxExLineName, "Line-A")
            ClickAllClear(f)
            Assert.That({f.GcTextBoxExProjectName.Text, f.GcTextBoxExLineName.Text, f.GcTextBoxExChushaku.Text}, [Is].EqualTo({"", "", ""}))
            Assert.That(f.GcComboBoxExDefaultAngleKb.SelectedIndex, [Is].EqualTo(-1))
            ' 区分は未選択（0）として読める
            f.ToolStripMenuItemDefaultSettings.PerformClick()
            f.ToolStripMenuItemSelectInputBaseData.PerformClick()
            Assert.That(closer.Captions, [Is].EqualTo({"[ 部材・ボルト・材質初期値設定 ]", "[ 検討条件データ選択 ]"}))
        End Using
    End Sub

    ''' <summary>編集メニューの「全ての入力値クリア」（非表示の項目）をクリックします。</summary>
    Private Shared Sub ClickAllClear(pForm As Z01001F)
        ' The Edit group and its Clear All item are looked up by control name, because the item is
        ' not shown in the menu.
        CType(pForm.Controls.OfType(Of MenuStrip).Single().Items("ToolStripMenuItemEditGroup"), ToolStripMenuItem).DropDownItems("ToolStripMenuItemAllClear").PerformClick()
        Application.DoEvents()
    End Sub

    <Test>
    Public Sub システムメッセージ保守_保存せずに閉じた編集はメッセージに残らない()
        ' The handler edits the I00001 message text in the maintenance grid and leaves through
        ' Exit without saving.
        Using f As Z01001F = ShowMainForm(), closer As New DialogAnswerer(Sub(d)
                                                                             Dim grid As GcMultiRowEx = CType(d.Controls.Find("GcMultiRowEx1", True).Single(), GcMultiRowEx)
                                                                             TypeCell(grid, grid.Rows.Single(Function(r) CStr(r.Cells("GcTextBoxCellExMessageCd").Value) = "I00001").Index, "GcTextBoxCellExMessage", "保存しない書き換え")
                                                                             CType(d.Controls.Find("ButtonFunctionExExit", True).Single(), Button).PerformClick()
                                                                         End Sub)
            ' The stored message is read before the dialog opens so it can be compared after the
            ' unsaved edit.
            Dim message As Object = MyMessage.MessageTable.Select("MessageCd = 'I00001'")(0)("Message")
            f.ToolStripMenuItemDMMessage.PerformClick()
            Assert.That(closer.Captions.Single(), Does.StartWith("PLCメッセージメンテナンス"))
            ' The shared message table must still hold the earlier text.
            Assert.That(MyMessage.MessageTable.Select("MessageCd = 'I00001'")(0)("Message"), [Is].EqualTo(message))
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
            ' Members, loads and torsion rows are captured before F8 so the same values can be fed
            ' to the examination independently; ItemArray takes a copy of each member row's
            ' values.
            Dim members = f.GcMultiRowEx2.Rows.Select(Function(r) CType(r.DataBoundItem, DataRowView).Row.ItemArray).ToList()
            Dim loads = f.GcMultiRowEx3.Rows.Select(Function(r) CType(r.DataBoundItem, DataRowView).Row).ToList()
            Dim nejiri = f.GcMultiRowEx3N.Rows.Select(Function(r) CType(r.DataBoundItem, DataRowView).Row).ToList()
            ' F8 runs the examination on the screen data and shows the results tab.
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
            ' ImportRow copies the captured load and torsion rows into the independent input's
            ' tables.
            loads.ForEach(Sub(r) data.InputLoadPointDataTable.ImportRow(r))
            nejiri.ForEach(Sub(r) data.InputNejiriSizeDataTable.ImportRow(r))
            Dim exam As New ExaminationData
            ' Running the examination directly gives the reference results the screen must match.
            exam.ExaminationRun(data)
            ' Strength and bending results are compared row by row and column by column, so order
            ' and every value must agree.
            Assert.That(strenge, [Is].EqualTo(exam.CalcDataSet.Tables("DT_ResultStrengeExamination").Rows.Cast(Of DataRow).Select(Function(r) r.ItemArray).ToList()))
            Assert.That(moment, [Is].EqualTo(exam.CalcDataSet.Tables("DT_ResultMomentExamination").Rows.Cast(Of DataRow).Select(Function(r) r.ItemArray).ToList()))
            Assert.That(moment.Count, [Is].GreaterThan(0))
            ' 曲げ検討が NOT O.K のとき、その旨を示す
            Assert.That(closer.Captions.Count, [Is].EqualTo(If(exam.NotOKFlg, 1, 0)))
            ' The StrengeError label of the first bending row must show that row's StrengeError
            ' column.
            Assert.That(f.GcMultiRowEx5.Rows(0).Cells(f.A14001T_051.LabelCellStrengeError.Name).Value, [Is].EqualTo(moment(0)(exam.CalcDataSet.Tables("DT_ResultMomentExamination").Columns("StrengeError").Ordinal)))
        End Using
    End Sub

End Class
