' A dialog edits default material and bolt settings held in the settings table of an InputData
' object. The constructor fills two enum-backed combos and sets up six multi-row grids from
' templates. SetData then binds each grid to its own filtered DataView over
' InputData.ClassSettingTable, so every grid edit lands in that one table. In grids 1–4 the
' material code cell is looked up in ZaishitsuData when typed text changes, or picked through the
' Z01SC03 dialog from the cell's side button. Apply and closing both pass the table to
' DataEndEdit, and the reset button resets the table and rebinds everything.
Imports GalveTor.Share
Imports GalveTor.Win.Forms.GSMultiRow
Imports GalveTor.Win.Forms.GSMultiRow.InputMan
Imports GalveTor.Win.Forms.ObtaTra
Imports GalveTor.Win.Forms.ValroRo
Imports GalveTor.Collections
Imports GalveTor.CyriLin
Imports GalveTor.CyriLin.ToolsEnum
Imports GalveTor.GsData
Imports GalveTor.GsBizApp
Imports GalveTor.Win.Forms

''' <summary>
''' The caller's InputData is kept by reference, so the grids bind to its ClassSettingTable itself.
''' </summary>
Friend Class Z01098F

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' Combos and grid templates are set up before SetData, because SetData assigns combo
    ''' SelectedValue and grid DataSource, which rely on those item sources and templates being in
    ''' place.
    ''' </summary>
    Friend Sub New(pInputData As InputData)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'Iconの設定
        Me.Icon = AppProperty.AppIcon

        '初期化
        _InputData = pInputData

        'コンボコントロール 初期化
        ComboControlInitialize(GcComboBoxExDefaultAngleKb)
        ComboControlInitialize(GcComboBoxExDefaultBoltKb)

        'グリッドコントロール 初期化
        GridInitialize(GcMultiRowEx1)
        ' Grids 1–4 get material-row templates and grids 5 and 6 get their own templates; see
        ' GridInitialize.
        GridInitialize(GcMultiRowEx2)
        GridInitialize(GcMultiRowEx3)
        GridInitialize(GcMultiRowEx4)
        GridInitialize(GcMultiRowEx5)
        GridInitialize(GcMultiRowEx6)

        'データのセット
        SetData()

    End Sub

    'フォームの破棄時の処理
    Private Sub A14098F_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Pending edits on the shared table are ended before the form goes away; errors are shown
        ' rather than rethrown, and Cancel is never set, so the form still closes.
        Try

            DataEndEdit(_InputData.ClassSettingTable)

        Catch ex As Exception
            Call MyMessage.MessageShow(ex)
        End Try
    End Sub

    'フォームの表示時の処理
    Private Sub A14098F_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
    End Sub

    'GcMultiRowExのセルを超えた時の処理
    Private Sub GcMultiRowEx_GcSearchCellExDifferentFromTextBeforeTheEditing(sender As Object, e As CellBeforeAfterTextEventArgs) Handles GcMultiRowEx1.GcSearchCellExDifferentFromTextBeforeTheEditing, GcMultiRowEx2.GcSearchCellExDifferentFromTextBeforeTheEditing, GcMultiRowEx3.GcSearchCellExDifferentFromTextBeforeTheEditing, GcMultiRowEx4.GcSearchCellExDifferentFromTextBeforeTheEditing
        ' Runs for grids 1–4 when a search cell's text differs from its value before editing. It
        ' rebuilds that cell's lookup source from ZaishitsuData and lets ChildValueSearch fill the
        ' row.
        Dim objBox As GcMultiRowEx = CType(sender, GcMultiRowEx)

        Dim objGrid As GrapeCity.Win.MultiRow.Cell
        Dim objRow As GrapeCity.Win.MultiRow.Row = Nothing
        objGrid = Nothing

        Dim tmpGcSearchCellEx As InputMan.GcSearchCellEx = Nothing
        Dim WhereStr As String
        Dim dataview As DataView = Nothing
        Dim dataDR As DataRow = Nothing
        WhereStr = String.Empty
        Try
            ' Nothing is done when no editor is active or the event points at a header or negative
            ' position.
            If e.EditingControl Is Nothing Then Exit Sub
            If e.CellIndex < 0 OrElse e.RowIndex < 0 Then Exit Sub

            objRow = objBox.Rows(e.RowIndex)
            objGrid = objRow.Cells(e.CellIndex)

            ' Only the material code column is handled; any other cell name falls through
            ' untouched.
            Select Case objGrid.Name
                Case Z01098T_011.GcSearchCellExZaishitsuCd.Name.ToString
                    Select Case True
                        Case objBox Is GcMultiRowEx1
                            tmpGcSearchCellEx = CType(objGrid, InputMan.GcSearchCellEx)
                            ' Example: typing 12 in grid 1 yields "No = 12 AND ZaishitsuKb <> 2",
                            ' limiting the lookup to entry 12 outside category 2.
                            WhereStr = String.Format("No = {0} AND ZaishitsuKb <> {1}", ConvertSn.ToInt32Ex(tmpGcSearchCellEx.EditedFormattedValue), 2)
                            ' The source name is composed as "TowerBuzai.mdb_ZaishitsuData" before
                            ' being handed to AppBiz.GetDataView.
                            dataview = AppBiz.GetDataView(AppBiz.AppSet, String.Format("{0}_{1}", "TowerBuzai.mdb", "ZaishitsuData"), WhereStr)

                            ' The new view replaces the previous search source on every change.
                            ' ChildValueSearchSet then uses the typed text and the row index to
                            ' update that row.
                            tmpGcSearchCellEx.ChildValueSearch.SearchSource = dataview
                            tmpGcSearchCellEx.ChildValueSearch.ChildValueSearchSet(e.EditingControl.Text, objBox, e.RowIndex)
                        Case Else
                            tmpGcSearchCellEx = CType(objGrid, InputMan.GcSearchCellEx)
                            ' Grid 4 is bound to KeyCd2 = 2 rows (see SetData), so its lookup is
                            ' limited to ZaishitsuKb = 2. Grids 2 and 3 exclude that category, as
                            ' grid 1 does.
                            Select Case True
                                Case objBox Is GcMultiRowEx4
                                    WhereStr = String.Format("No = {0} AND ZaishitsuKb = {1}", ConvertSn.ToInt32Ex(tmpGcSearchCellEx.EditedFormattedValue), 2)
                                Case Else
                                    WhereStr = String.Format("No = {0} AND ZaishitsuKb <> {1}", ConvertSn.ToInt32Ex(tmpGcSearchCellEx.EditedFormattedValue), 2)
                            End Select

                            dataview = AppBiz.GetDataView(AppBiz.AppSet, String.Format("{0}_{1}", "TowerBuzai.mdb", "ZaishitsuData"), WhereStr)

                            tmpGcSearchCellEx.ChildValueSearch.SearchSource = dataview
                            tmpGcSearchCellEx.ChildValueSearch.ChildValueSearchSet(e.EditingControl.Text, objBox, e.RowIndex)
                    End Select
            End Select


        Catch ex As Exception
            Call MyMessage.MessageShow(ex)
        End Try
    End Sub

    'GcMultiRowExのセルのサイドボタンを押された時の処理
    Private Sub GcMultiRowEx_GcTextBoxCellSideButtonClick(sender As Object, e As GcTextBoxSideButtonEventArgs) Handles GcMultiRowEx1.GcTextBoxCellSideButtonClick, GcMultiRowEx2.GcTextBoxCellSideButtonClick, GcMultiRowEx3.GcTextBoxCellSideButtonClick, GcMultiRowEx4.GcTextBoxCellSideButtonClick
        ' Opens the Z01SC03 dialog for the material code cell of grids 1–4 and writes the chosen
        ' code back into the active editor.
        Dim objBox As GcMultiRowEx = CType(sender, GcMultiRowEx)

        Dim objGrid As GrapeCity.Win.MultiRow.Cell
        Dim objRow As GrapeCity.Win.MultiRow.Row = Nothing
        objGrid = Nothing

        Dim tmpGcSearchCellEx As InputMan.GcSearchCellEx = Nothing
        Dim tmpEnumInchOrMiliSizeType As EnumInchOrMiliSizeType = CType(ConvertSn.ToInt32Ex(GcComboBoxExDefaultAngleKb.SelectedValue), EnumInchOrMiliSizeType)
        ' This combo-derived value is only a starting value; both branches below overwrite it with
        ' the row's own KeyCd2 before the dialog opens.
        Dim tmpEnumZaishitsuType As EnumZaishitsuType = CType(ConvertSn.ToInt32Ex(GcComboBoxExDefaultBoltKb.SelectedValue), EnumZaishitsuType)


        Dim tmpDataView As DataView = Nothing
        Dim WhereStr As String

        Try
            If e.CellIndex < 0 OrElse e.RowIndex < 0 Then Exit Sub

            objRow = objBox.Rows(e.RowIndex)
            objGrid = objRow.Cells(e.CellIndex)

            Select Case objGrid.Name
                Case Z01098T_011.GcSearchCellExZaishitsuCd.Name.ToString
                    Select Case True
                        Case objBox Is GcMultiRowEx1
                            tmpGcSearchCellEx = CType(objGrid, InputMan.GcSearchCellEx)
                            With CType(objRow.DataBoundItem, DataRowView)
                                ' The bound row's KeyCd2 decides the type passed to the dialog.
                                ' CInt throws on DBNull or non-numeric text, and the Catch below
                                ' reports that.
                                tmpEnumZaishitsuType = CType(CInt(.Item("KeyCd2")), EnumZaishitsuType)
                            End With

                            ' Grid 1 passes True and no filter, while the other grids pass False
                            ' plus a Kb filter. Using disposes the dialog whether or not it
                            ' returns OK.
                            Using Z01SC03 As New Z01SC03(Convert.ToString(tmpGcSearchCellEx.EditedFormattedValue), String.Empty, CInt(tmpEnumZaishitsuType), True)
                                If Z01SC03.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                                    e.EditingControl.Text = Z01SC03.ZaishitsuCode
                                    ' The name goes into the first child cell registered on the
                                    ' search cell, the same cell the text-change lookup fills.
                                    ' EndEdit then commits the row to the bound view.
                                    objRow.Cells(tmpGcSearchCellEx.ChildValueSearch.ChildCells(0).ChildCell.Name).Value = Z01SC03.ZaishitsuName
                                    objBox.EndEdit()
                                End If
                            End Using
                        Case Else
                            WhereStr = String.Empty
                            Select Case True
                                Case objBox Is GcMultiRowEx4
                                    ' Grid 4 yields "Kb = 2" and grids 2 and 3 yield "Kb <> 2",
                                    ' mirroring the ZaishitsuKb split in the text-change handler.
                                    WhereStr = String.Format("Kb = {0}", 2)
                                Case Else
                                    WhereStr = String.Format("Kb <> {0}", 2)
                            End Select

                            tmpGcSearchCellEx = CType(objGrid, InputMan.GcSearchCellEx)
                            With CType(objRow.DataBoundItem, DataRowView)
                                tmpEnumZaishitsuType = CType(CInt(.Item("KeyCd2")), EnumZaishitsuType)
                            End With

                            Using Z01SC03 As New Z01SC03(Convert.ToString(tmpGcSearchCellEx.EditedFormattedValue), String.Empty, CInt(tmpEnumZaishitsuType), False, WhereStr)
                                If Z01SC03.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                                    e.EditingControl.Text = Z01SC03.ZaishitsuCode
                                    objRow.Cells(tmpGcSearchCellEx.ChildValueSearch.ChildCells(0).ChildCell.Name).Value = Z01SC03.ZaishitsuName
                                    objBox.EndEdit()
                                End If
                            End Using
                    End Select
            End Select

        Catch ex As Exception
            Call MyMessage.MessageShow(ex)
        End Try
    End Sub

    'キーの処理
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Enter moves focus to the next control and Shift+Enter to the previous one, wrapping
        ' around and including nested controls. Returning True keeps the key from reaching the
        ' focused control, so a grid's own Enter handling is bypassed.
        Select Case keyData
            Case Keys.Enter
                Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                Return True
            Case Keys.Enter Or Keys.Shift
                Call Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

                Return True
        End Select

        ' Every other key keeps its default handling.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function


#End Region

#Region " フィールド "

    ''' <summary>
    ''' Set once in the constructor; all grids bind to its ClassSettingTable, and the reset, apply
    ''' and close paths act on it.
    ''' </summary>
    Private _InputData As InputData = Nothing

#End Region

#Region " プライベートメソッド "

    'グリッド用コレクション作成
    Private Function CreateMapping(pGrid As GcMultiRowEx) As CollectionEx
        ' Maps field keys to template cell names for ToolsBiz.EditGridSettings. Grids 1–4 pair
        ' Name1 with Code1, and grids 5 and 6 pair Name1 with Number1 on their own templates. A
        ' grid not listed gets an empty collection.
        Dim ret As New CollectionEx()

        With ret
            Select Case True
                Case pGrid Is GcMultiRowEx1, pGrid Is GcMultiRowEx2, pGrid Is GcMultiRowEx3, pGrid Is GcMultiRowEx4
                    .Add("Name1", Z01098T_011.LabelCellName1.Name)
                    .Add("Code1", Z01098T_011.LabelCellCode1.Name)
                Case pGrid Is GcMultiRowEx5
                    .Add("Name1", Z01098T_021.LabelCellName1.Name)
                    .Add("Number1", Z01098T_021.GcNumberCellExNumber1.Name)
                Case pGrid Is GcMultiRowEx6
                    .Add("Name1", Z01098T_031.LabelCellName1.Name)
                    .Add("Number1", Z01098T_031.GcNumberCellExNumber1.Name)
            End Select
        End With

        Return ret
    End Function

    'グリッドコントロール 初期化
    Private Sub GridInitialize(pGrid As GcMultiRowEx)
        Dim tmp2Z01098T_01 As GrapeCity.Win.MultiRow.Template = Nothing
        Select Case True
            Case pGrid Is GcMultiRowEx1, pGrid Is GcMultiRowEx2, pGrid Is GcMultiRowEx3
                tmp2Z01098T_01 = New Z01098T_01
                ToolsBiz.EditGridSettings(pGrid, CreateMapping(pGrid), tmp2Z01098T_01)
            Case pGrid Is GcMultiRowEx4
                tmp2Z01098T_01 = New Z01098T_01
                ' Grid 4 uses the same template class as grids 1–3 but gets its own instance,
                ' whose code column header is relabelled to a strength-class caption.
                With CType(tmp2Z01098T_01, Z01098T_01)
                    .ColumnHeaderCellCode1.Value = "強度区分"
                End With
                ToolsBiz.EditGridSettings(pGrid, CreateMapping(pGrid), tmp2Z01098T_01)
            Case pGrid Is GcMultiRowEx5
                tmp2Z01098T_01 = New Z01098T_02
                ToolsBiz.EditGridSettings(pGrid, CreateMapping(pGrid), tmp2Z01098T_01)
            Case pGrid Is GcMultiRowEx6
                tmp2Z01098T_01 = New Z01098T_03
                ToolsBiz.EditGridSettings(pGrid, CreateMapping(pGrid), tmp2Z01098T_01)
        End Select
    End Sub
    'データのセット
    Private Sub SetData()
        '-----------------------------------------------------------------
        'コンボにデータセット

        '山形鋼区分
        GcComboBoxExDefaultAngleKb.SelectedValue = CInt(_InputData.DefaultAngleSizeType)

        'ボルト区分
        GcComboBoxExDefaultBoltKb.SelectedValue = CInt(_InputData.DefaultBoltZaishitsuKbType)

        ' Called from the constructor and after a reset; each call builds new views that replace
        ' the earlier bindings.
        Dim WhereStr As String = String.Empty
        Dim dv As DataView = Nothing

        'グリッドにデータセット
        WhereStr = String.Format("SettingType = '{0}'", "SettingBuzaiZaishitsu")
        ' Filters use DataView RowFilter syntax on SettingType, and CurrentRows leaves deleted
        ' rows out.
        dv = New DataView(_InputData.ClassSettingTable, WhereStr, Nothing, DataViewRowState.CurrentRows)
        GcMultiRowEx1.DataSource = dv

        ' Bolt settings are split by KeyCd2/KeyCd3: grid 2 is (1,1), grid 3 is (1,2) and grid 4 is
        ' (2,2), written as quoted literals. Only grid 2 sorts by Name1; the others keep table
        ' order.
        WhereStr = String.Format("SettingType = '{0}' AND KeyCd2 = '{1}' AND KeyCd3 = '{2}'", "SettingBoltZaishitsu", 1, 1)
        dv = New DataView(_InputData.ClassSettingTable, WhereStr, "Name1", DataViewRowState.CurrentRows)
        GcMultiRowEx2.DataSource = dv

        WhereStr = String.Format("SettingType = '{0}' AND KeyCd2 = '{1}' AND KeyCd3 = '{2}'", "SettingBoltZaishitsu", 1, 2)
        dv = New DataView(_InputData.ClassSettingTable, WhereStr, Nothing, DataViewRowState.CurrentRows)
        GcMultiRowEx3.DataSource = dv

        WhereStr = String.Format("SettingType = '{0}' AND KeyCd2 = '{1}' AND KeyCd3 = '{2}'", "SettingBoltZaishitsu", 2, 2)
        dv = New DataView(_InputData.ClassSettingTable, WhereStr, Nothing, DataViewRowState.CurrentRows)
        GcMultiRowEx4.DataSource = dv

        ' Grids 5 and 6 show the two remaining setting types, each edited through its template's
        ' number cell.
        WhereStr = String.Format("SettingType = '{0}'", "SettingYukouZakutsuLengthK")
        dv = New DataView(_InputData.ClassSettingTable, WhereStr, Nothing, DataViewRowState.CurrentRows)
        GcMultiRowEx5.DataSource = dv

        WhereStr = String.Format("SettingType = '{0}'", "SettingKyoyouSafeRitsu")
        dv = New DataView(_InputData.ClassSettingTable, WhereStr, Nothing, DataViewRowState.CurrentRows)
        GcMultiRowEx6.DataSource = dv

    End Sub

    'コンボコントロール 初期化
    Private Sub ComboControlInitialize(pCmb As GcComboBoxEx)
        Dim tmpDataView As DataView = Nothing
        Select Case True
            Case pCmb Is GcComboBoxExDefaultAngleKb
                ' Both combos list enum members from AppBiz.ComboSourceForEnum and share the same
                ' CommonComboSettings arguments. A combo not listed is left unchanged.
                tmpDataView = AppBiz.ComboSourceForEnum(GetType(EnumInchOrMiliSizeType), True, True, True)

                Call CommonComboSettings(pCmb, 0, 2, tmpDataView)
            Case pCmb Is GcComboBoxExDefaultBoltKb
                tmpDataView = AppBiz.ComboSourceForEnum(GetType(EnumZaishitsuType), True, True, True)

                Call CommonComboSettings(pCmb, 0, 2, tmpDataView)
        End Select
    End Sub


    '規定値に戻す
    Private Sub ButtonFunctionEx1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonFunctionEx1.Click
        Try
            ' The table is reset first and SetData then rebinds the combos and grids, so the
            ' screen shows the reset values.
            _InputData.ReSetClassSettingTable()

            SetData()
        Catch ex As Exception
            Call MyMessage.MessageShow(ex)
        End Try
    End Sub
    '適用
    Private Sub ButtonFunctionExAccept_Click(sender As System.Object, e As System.EventArgs) Handles ButtonFunctionExAccept.Click
        Try
            ' Apply ends pending edits on the shared table without closing the form; the closing
            ' handler does the same.
            DataEndEdit(_InputData.ClassSettingTable)

        Catch ex As Exception
            Call MyMessage.MessageShow(ex)
        End Try
    End Sub
    '閉じる
    Private Sub ButtonFunctionExClose_Click(sender As System.Object, e As System.EventArgs) Handles ButtonFunctionExClose.Click
        Try
            ' Close raises FormClosing, which runs the same DataEndEdit call as Apply.
            Call Me.Close()
        Catch ex As Exception
            Call MyMessage.MessageShow(ex)
        End Try
    End Sub

#End Region

End Class
