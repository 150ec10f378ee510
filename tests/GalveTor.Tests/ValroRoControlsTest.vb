Imports NUnit.Framework
Imports GalveTor.Share
Imports GalveTor.Win.Forms.ObtaTra
Imports GalveTor.Win.Forms.ValroRo

''' <summary>
''' 入力コントロール（GcTextBoxEx・GcNumberEx・GcComboBoxEx）をフォームに置き、キー入力した値が
''' 各クラスの決まり（Shift_JIS 以外の文字の除去、数値の範囲、コンボの値）を通って読めることのテストです。
''' キーは、フォーカスのあるコントロールにキーのメッセージを送って打ちます。
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class ValroRoControlsTest

    Private _Form As Form
    Private _TextBox As GcTextBoxEx
    Private _Number As GcNumberEx
    Private _Combo As GcComboBoxEx
    ''' <summary>
    ''' _Other is a plain TextBox that only takes focus, so that leaving a control under test
    ''' triggers its leave handling.
    ''' </summary>
    Private _Other As TextBox

    <SetUp>
    Public Sub SetUp()
        _Form = New Form()
        _TextBox = New GcTextBoxEx() With {.Location = New Point(10, 10)}
        ' The range 0 to 100 is what the number test relies on when it types 150.
        _Number = New GcNumberEx() With {.Location = New Point(10, 40), .MinValue = 0D, .MaxValue = 100D}
        ' With DropDownList the combo accepts only list items, so typed letters select an item
        ' instead of becoming free text.
        _Combo = New GcComboBoxEx() With {.Location = New Point(10, 70), .DropDownStyle = ComboBoxStyle.DropDownList}
        _Other = New TextBox() With {.Location = New Point(10, 100)}
        _Form.Controls.AddRange(New Control() {_TextBox, _Number, _Combo, _Other})
        ' Showing the form and pumping messages creates the window handles, which Focus and the
        ' key messages below need.
        _Form.Show()
        Application.DoEvents()
    End Sub

    <TearDown>
    Public Sub TearDown()
        ' The form is closed and disposed after each test, and SetUp builds new controls, so no
        ' state carries over between tests.
        _Form.Close()
        _Form.Dispose()
    End Sub

    <Test>
    Public Sub GcTextBoxEx_ShiftJISにない文字は打っても入らない()
        _TextBox.Focus()
        ' The character between a and b is outside Shift_JIS and is dropped while
        ' IsNonShiftJISCharRemove is True. Once it is set to False, the same character is kept.
        TypeText("a한b")
        Assert.That(_TextBox.Text, [Is].EqualTo("ab"))
        _TextBox.IsNonShiftJISCharRemove = False
        TypeText("한")
        Assert.That(_TextBox.Text, [Is].EqualTo("ab한"))
    End Sub

    <Test>
    Public Sub GcNumberEx_共通スタイルでは範囲外の値が最小値と最大値に回る()
        _Number.EnumCommonStyleSetting = enumNumberCtrlStyle.InputCommonStyle
        ' With one decimal digit allowed, typing 12.34 keeps 12.3. The final 4 is not taken, and
        ' leaving the control does not change the value.
        _Number.Fields.DecimalPart.MaxDigits = 1
        _Number.Focus()
        TypeText("12.34")
        Assert.That(_Number.Value, [Is].EqualTo(12.3D))
        _Other.Focus()
        Assert.That(_Number.Value, [Is].EqualTo(12.3D))

        _Number.Focus()
        ' SelectAll makes the typed 150 replace 12.3 instead of being added to it.
        _Number.SelectAll()
        TypeText("150")
        _Other.Focus()
        ' 150 is above MaxValue 100. Under the common style, leaving the control replaces it with
        ' MinValue 0, and the text shows 0 as well.
        Assert.That(_Number.Value, [Is].EqualTo(0D), "最大値を超えたら最小値")
        Assert.That(_Number.Text, [Is].EqualTo("0"))
    End Sub

    <Test>
    Public Sub GcComboBoxEx_打った文字の項目が選ばれ値と行が読める()
        Dim table As New DataTable()
        table.Columns.Add("Cd", GetType(Integer))
        table.Columns.Add("Name", GetType(String))
        table.Rows.Add(1, "Apple")
        table.Rows.Add(2, "Banana")
        table.Rows.Add(3, "Cherry")
        ' The assertions show how the settings apply: column 0 (Cd) gives SelectedValue and column
        ' 1 (Name) gives the shown text, so Banana reads as 2.
        ShareMethods.CommonComboSettings(_Combo, 0, 1, table.DefaultView)

        _Combo.Focus()
        TypeText("b")
        Assert.That(_Combo.SelectedValue, [Is].EqualTo(2))
        Assert.That(_Combo.Text, [Is].EqualTo("Banana"))
        Assert.That(_Combo.SelectedItemRowView("Name"), [Is].EqualTo("Banana"))

        ' 読取専用にするとドロップダウンも閉じ、打っても選択は変わらない
        _Combo.ReadOnly = True
        Assert.That(_Combo.DropDown.AllowDrop, [Is].False)
        TypeText("c")
        Assert.That(_Combo.SelectedValue, [Is].EqualTo(2))
    End Sub

    <Test>
    Public Sub GcTextBoxEx_サイドボタンの操作を自分のイベントで伝え読取専用で無効にする()
        Dim spin As New GrapeCity.Win.Editors.SpinButton()
        _TextBox.SideButtons.Add(spin)
        Dim raised As New List(Of String)
        AddHandler _TextBox.InnerSideButtonBaseClick, Sub(s, e) raised.Add("Click:" & (e.SideButtonBase Is spin).ToString())
        AddHandler _TextBox.InnerSpinButtonSpinUp, Sub(s, e) raised.Add("SpinUp:" & (e.SideButtonBase Is spin).ToString())
        AddHandler _TextBox.InnerSpinButtonSpinDown, Sub(s, e) raised.Add("SpinDown:" & (e.SideButtonBase Is spin).ToString())

        ' ボタンの上半分を押して離す
        Dim face As Control = _TextBox.Controls.Cast(Of Control)().Single(Function(c) Not TypeOf c Is TextBoxBase)
        ' lParam packs the y coordinate in the high word and x in the low word: (2 << 16) Or 2 =
        ' 131074, which is the point (2, 2) near the button's top edge.
        Dim point As IntPtr = New IntPtr((2 << 16) Or 2)
        SendMessage(face, &H201, Keys.LButton, point)
        SendMessage(face, &H202, Keys.None, point)
        ' One press and release must raise Click first and then SpinUp, and each event must pass
        ' the spin button itself.
        Assert.That(raised, [Is].EqualTo(New String() {"Click:True", "SpinUp:True"}))

        ' ReadOnly must switch the side button's Enabled off and back on.
        _TextBox.ReadOnly = True
        Assert.That(spin.Enabled, [Is].False)
        _TextBox.ReadOnly = False
        Assert.That(spin.Enabled, [Is].True)
    End Sub

    ''' <summary>フォーカスのあるコントロール（入れ子の中の一番奥）に、1 文字ずつキーのメッセージを送ります。</summary>
    Private Sub TypeText(ByVal text As String)
        ' Each character is sent as key down, character and key up, and the deepest focused
        ' control is looked up again for every character.
        For Each ch As Char In text
            Dim target As Control = _Form.ActiveControl
            ' Focus can sit inside a nested ContainerControl, so the loop walks down its
            ' ActiveControl chain to the control that actually takes the keys.
            While TypeOf target Is ContainerControl AndAlso DirectCast(target, ContainerControl).ActiveControl IsNot Nothing
                target = DirectCast(target, ContainerControl).ActiveControl
            End While
            ' An ASCII letter or digit maps to the Keys value of its upper-case code, so b becomes
            ' Keys.B (66). Other characters use Keys.ProcessKey, and a period uses OemPeriod.
            Dim key As Keys = If(Char.IsLetterOrDigit(ch) AndAlso AscW(ch) < 128, CType(AscW(Char.ToUpperInvariant(ch)), Keys), Keys.ProcessKey)
            If ch = "."c Then key = Keys.OemPeriod
            ' &H100, &H102 and &H101 are the Win32 key down, character and key up messages, sent
            ' in the order a real key press produces.
            SendMessage(target, &H100, key)
            SendMessage(target, &H102, CType(AscW(ch), Keys))
            SendMessage(target, &H101, key)
        Next
        ' DoEvents processes any messages the controls posted while handling the keys, before the
        ' caller reads their values.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The default lParam of Nothing becomes IntPtr.Zero, which is what key messages use here.
    ''' </summary>
    Private Shared Sub SendMessage(ByVal target As Control, ByVal msg As Integer, ByVal wParam As Keys, Optional ByVal lParam As IntPtr = Nothing)
        Dim m As Message = Message.Create(target.Handle, msg, New IntPtr(CInt(wParam)), lParam)
        ' As in a real message loop, key down is first offered to PreProcessMessage. If a control
        ' handles it there, it is not passed on to WndProc.
        If msg = &H100 AndAlso target.PreProcessMessage(m) Then Return
        ' WndProc is protected, so it is called through reflection. Invoke on this virtual method
        ' runs the target control's own override.
        GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, New Object() {m})
    End Sub

End Class
