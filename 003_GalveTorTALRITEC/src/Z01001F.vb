Option Strict Off
Imports System.Math
Imports Gslsn14Tools.GsLog
Imports GalveTor.Win.Forms
Imports GalveTor.Win.Forms.FormsEnum
Imports GalveTor.GsData.IxneLia
Imports GalveTor.Win.Forms.GsCheck
Imports GalveTor.Win.Forms.GSUiEvents
Imports GalveTor.TALRITEC.GXudm
Imports GalveTor.TALRITEC.TowerPainting
Imports GalveTor.TALRITEC.Components.UnitWeight
Imports GalveTor.Share
Imports GalveTor.GsData
Imports GalveTor.GsData.MessageEnum
Imports GalveTor.Collections
Imports GalveTor.CyriLin
Imports GalveTor.CyriLin.ToolsEnum
Imports GalveTor.Win.Forms.GSMultiRow
Imports GalveTor.Win.Forms.ValroRo

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Z01001F
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base class cleanup run even if disposing the component container
        ' throws. Without it, one failing component would stop the form from releasing its window
        ' handle and child controls.
        Try
            ' When disposing is False the call comes from the finalizer, and other managed objects
            ' may already have been finalized by then. The container is therefore only disposed on
            ' an explicit Dispose call. The Nothing check covers a form whose container was never
            ' assigned; without it that case would throw a NullReferenceException.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs last and always, after the container has been handled, so the base form
            ' releases its own resources whatever happened above.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GcNumberExArmHeight_Gh As GalveTor.Win.Forms.ValroRo.GcNumberEx
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelEx3 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents LabelEx1 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents LabelEx2 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents GcTextBoxExDisplayArmTypeName As GalveTor.Win.Forms.ValroRo.GcTextBoxEx
    Friend WithEvents GcTextBoxExDisplayDivideCount As GalveTor.Win.Forms.ValroRo.GcTextBoxEx
    Friend WithEvents ButtonExSankouBuzaiFugoShow As GalveTor.Win.Forms.ObtaTra.ButtonEx
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SpinButton2 As GrapeCity.Win.Editors.SpinButton
    Friend WithEvents GcNumberExVHeight_Vh As GalveTor.Win.Forms.ValroRo.GcNumberEx
    Friend WithEvents LabelEx9 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents LabelExVHeigth_Vh As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents LabelExVGaishiType As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents GcComboBoxExVGaishiType As GalveTor.Win.Forms.ValroRo.GcComboBoxEx
    Friend WithEvents DropDownButton8 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents GcTextBoxExPanelNo As GalveTor.Win.Forms.ValroRo.GcTextBoxEx
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelEx4 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents LabelEx5 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents LabelEx6 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents LabelEx7 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GcMultiRowEx3N As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx
    Friend WithEvents Z01001T_03N1 As Z01001T_03N
    Friend WithEvents ButtonExKinshaturikanaguSunpouzu As GalveTor.Win.Forms.ObtaTra.ButtonEx

#Region "【メンバ変数】"
    ''' <summary>
    ''' Dim at class level declares a Private field. It starts as Nothing, so any member access on
    ''' it before assignment throws a NullReferenceException.
    ''' </summary>
    Dim _InputData As InputData '入力画面データ
    ''' <summary>
    ''' This field is not declared WithEvents, so canvas events cannot be bound with a Handles
    ''' clause. They would need AddHandler, and RemoveHandler before the field is replaced, or the
    ''' old canvas keeps calling into the form.
    ''' </summary>
    Dim _TwCanvas As GalveTor.TALRITEC.TowerPainting.TowerCanvas
    ''' <summary>
    ''' Assigning a new instance to this WithEvents field detaches every Handles-bound handler from
    ''' the old instance and attaches it to the new one. Setting the field to Nothing only detaches
    ''' them, so events raised by the check class go unhandled until a new instance is assigned.
    ''' </summary>
    Private WithEvents _CommonCheck As CommonInputCheck '入力チェッククラス
    ''' <summary>
    ''' Like the other object fields, this starts as Nothing and must be assigned before its members
    ''' are used.
    ''' </summary>
    Private _ExamData As ExaminationData '審査データ

    ''' <summary>
    ''' An enum field starts at its zero value, so until something assigns it the form mode is
    ''' whichever FormMode member has the value 0.
    ''' </summary>
    Private _FormMode As FormsEnum.FormMode
    ''' <summary>
    ''' An Integer field starts at 0, so 0 is the mode seen before any assignment.
    ''' </summary>
    Private _ShoriMode As Integer

    'Tab移動用として追加
    Private _CurrentEnabledTabPage As TabPage

    '参考図のフォーム
    Private _OtherSankouForm As Z01099F

    '寸法図のフォーム
    Private _OtherSunpouForm As Z01097F

    '腕金位置の表示を行うか判断する
    Private _booArmPosition As Boolean
#End Region

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'Iconの設定
        Me.Icon = AppProperty.AppIcon

        '入力チェッククラス
        _CommonCheck = New CommonInputCheck

        '載荷点位置選択の描画キャンバス
        _TwCanvas = New TowerCanvas(PictureBoxInputLoadPoint.Width, PictureBoxInputLoadPoint.Height)

        'コンボコントロール 初期化（腕金形状は検討腕金の確定時）
        For Each cmb As GcComboBoxEx In New GcComboBoxEx() {GcComboBoxExDefaultAngleKb, GcComboBoxExDefaultBoltKb, GcComboBoxExExamArmPositionType, GcComboBoxExExamLRType,
                                                            GcComboBoxExKType, GcComboBoxExKSuiheiType, GcComboBoxExVGaishiType}
            ComboControlInitialize(cmb)
        Next

        'グリッドコントロール 初期化
        For Each grid As GcMultiRowEx In New GcMultiRowEx() {GcMultiRowEx1, GcMultiRowEx2, GcMultiRowEx3, GcMultiRowEx3N, GcMultiRowEx4, GcMultiRowEx5}
            GridInitialize(grid)
        Next

        '腕金分割数の下限
        GcNumberExDivideCount.MinValue = AppConst.MIN_DIVIDE_COUNT

        '入力データの作成（マスタデータは起動時に読込済み）
        SetInputData(New InputData)

    End Sub

#End Region

#Region " コントロール別 イベント "

    ''' <summary>
    ''' 確定ボタン：検討条件データ基本情報を確定し、腕金構造入力へ移行します。
    ''' </summary>
    Private Sub ButtonExCalcTypeKakutei_Click(sender As Object, e As EventArgs) Handles ButtonExCalcTypeKakutei.Click
        ' Clicking this button moves the form from header entry to arm-structure entry. The header
        ' is validated first. The arm-structure controls are then bound to the current base row.
        ' Last, SetShoriMode, SetArmTypeControls and SetDivLengthData run in that order, which
        ' enables the tabs before the arm-type and division-length displays are built.
        Try
            'ヘッダーの入力チェック
            If _CommonCheck.CheckData(GroupBoxInputBaseHeader) = False Then Exit Sub

            '検討データの分割長データが無ければ作成
            If _InputData.InputBuzaiDivLengthDataTable.Select(String.Format("DataNo = {0}", _InputData.CurrentDataNo)).Length = 0 Then
                ' Division-length rows are created only when the current data number has none, so
                ' re-confirming a header keeps rows the user has already edited; 0 is passed as
                ' the source data number because nothing is copied here.
                AppBiz.CreateInputBuzaiDivLengthInitializeData(_InputData, FormMode.IsNew, 0)
            End If

            '腕金形状（検討腕金 GW／C で切替）をセットし、腕金構造を検討データにバインド
            ComboControlInitialize(GcComboBoxExArmType)
            ' The old bindings are cleared before the data source is replaced, so pressing the
            ' button again does not stack a second set of bindings on the same controls.
            ControlMappingBaseData2.DataBindingsClear()
            ' This reuses the DataView that SetInputData built for ControlMappingBaseData1, so the
            ' header controls and the arm-structure controls edit the same filtered base row.
            ControlMappingBaseData2.DataSource = ControlMappingBaseData1.DataSource
            ControlLumpingBindingsAdd(ControlMappingBaseData2, True)
            '分割数（Integer 列）は数値コントロールの値（Decimal）にして表示
            With GcNumberExDivideCount.DataBindings("Value")
                ' The Format handler goes on the binding just created by
                ' ControlLumpingBindingsAdd, so it turns the Integer DivCount column into the
                ' Decimal the number control displays.
                AddHandler .Format, Sub(s As Object, ev As ConvertEventArgs) ev.Value = ConvertSn.ToDecimalEx(ev.Value)
                ' The binding has already pushed its value before the handler existed, so
                ' ReadValue re-reads the column through the new Format handler.
                .ReadValue()
            End With

            ' This comes before SetArmTypeControls because that method writes VGaishiType to the
            ' base row only while _ShoriMode is the examination-input mode.
            SetShoriMode(AppBiz.EnumShoriMode.IsKentouInputMode)
            SetArmTypeControls()
            ' This fills the division-length grid from the division count and input method now
            ' shown, so TabPage1 opens with current lengths.
            SetDivLengthData()

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 次へボタン（F8）：入力をチェックし、次の処理画面へ進みます。
    ''' </summary>
    Private Sub ButtonFunctionEx2_Click(sender As Object, e As EventArgs) Handles ButtonFunctionEx2.Click
        ' The Next button is one handler that walks TabPage1 → TabPage2 → TabPage3 → TabPage4.
        ' Each case validates the page it leaves, prepares the data for the next page and then
        ' switches tabs, and any failed check stops the move.
        Dim divCount As Integer = 0
        Try
            Select Case True
                ' Select Case True with Is tests picks the branch by comparing object identity
                ' against the one page that ChangeTabPage last allowed.
                Case _CurrentEnabledTabPage Is TabPage1
                    '腕金構造 → 部材長さの計算
                    SetDivLengthData()
                    ' The grid is rebuilt first, so the check runs against the division rows for
                    ' the division count now entered.
                    If _CommonCheck.CheckData(GroupBoxInputBaseDataAndDivLength) = False Then Exit Sub

                    ' The division count is read from the bound base row rather than from the
                    ' control; the earlier SetDivLengthData and the binding keep the two in step.
                    divCount = CInt(_InputData.GetCurrentBaseDataRow("DivCount"))
                    AppBiz.CalcBuzaiLength_L_New(divCount, _InputData)

                    ' These read-only text boxes repeat the chosen arm shape and division count on
                    ' TabPage2, so the user sees which structure the member rows belong to.
                    GcTextBoxExDisplayArmTypeName.Text = GcComboBoxExArmType.Text
                    GcTextBoxExDisplayDivideCount.Text = CStr(divCount)
                    ' Only member rows of the current data number with DisplayFlg = True are
                    ' shown. Any other rows stay in the table but are hidden from the grid.
                    GcMultiRowEx2.DataSource = New DataView(_InputData.InputBuzaiDataTable, String.Format("DataNo = {0} AND DisplayFlg = True", _InputData.CurrentDataNo), Nothing, DataViewRowState.CurrentRows)
                    ChangeTabPage(TabPage2)

                ' A check failure on the member grid leaves the user on TabPage2.
                Case _CurrentEnabledTabPage Is TabPage2
                    '部材・ボルト → 載荷点の描画
                    If _CommonCheck.CheckData(GcMultiRowEx2) = False Then Exit Sub

                    'V吊用の場合はV吊荷重の行を作成
                    If CInt(_InputData.GetCurrentBaseDataRow("KType")) = AppBiz.EnumKType.IsSuspenV AndAlso
                       _InputData.InputLoadPointDataTable.Select(String.Format("DataNo = {0} AND PointNo = 0", _InputData.CurrentDataNo)).Length = 0 Then
                        ' The PointNo = 0 row is created only when it does not exist yet, so
                        ' revisiting this page in V-suspension mode does not add a duplicate
                        ' V-load row.
                        AppBiz.CreateInputLoadPointDataVKaju(_InputData)
                    End If

                    ' Both load grids are filtered to the current data number, so rows belonging
                    ' to other stored examination data stay hidden.
                    GcMultiRowEx3.DataSource = New DataView(_InputData.InputLoadPointDataTable, String.Format("DataNo = {0}", _InputData.CurrentDataNo), Nothing, DataViewRowState.CurrentRows)
                    GcMultiRowEx3N.DataSource = New DataView(_InputData.InputNejiriSizeDataTable, String.Format("DataNo = {0}", _InputData.CurrentDataNo), Nothing, DataViewRowState.CurrentRows)
                    ' The canvas is drawn from the input data, and its bitmap becomes the picture
                    ' box image; mouse clicks are later hit-tested against this same canvas.
                    PictureBoxInputLoadPoint.Image = _TwCanvas.DrawCanvas(_InputData)
                    ' Passing Nothing selects no row but still sets the ML read-only flags and
                    ' redraws the load points from the grid's view.
                    SetLoadPointData(Nothing)
                    ChangeTabPage(TabPage3)

                Case _CurrentEnabledTabPage Is TabPage3
                    '載荷荷重 → 強度検討
                    If _CommonCheck.CheckData(GcMultiRowEx3) = False Then Exit Sub

                    ' A new ExaminationData is created on each pass, so results from an earlier
                    ' run are replaced. CreateReportDocuments reads this field, and printing is
                    ' enabled only on TabPage4, which is reached only after this run.
                    _ExamData = New ExaminationData
                    _ExamData.ExaminationRun(_InputData)

                    ' The two result grids are bound directly to tables of the calculation data
                    ' set by their constant names.
                    GcMultiRowEx4.DataSource = New DataView(_ExamData.CalcDataSet.Tables(AppConst.DT_RESULT_STRENGE_EXAMINATION))
                    GcMultiRowEx5.DataSource = New DataView(_ExamData.CalcDataSet.Tables(AppConst.DT_RESULT_MOMENT_EXAMINATION))
                    ChangeTabPage(TabPage4)

                    '強度不足の部材がある場合
                    If _ExamData.NotOKFlg Then
                        ' The warning is shown after switching to TabPage4, so the result grids
                        ' are already visible behind the message box.
                        MessageBoxEx.Show(String.Format("検討結果が {0} の部材があります。", ExaminationData.SAFE_HANTEI_NOTOK), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
            End Select

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 戻るボタン（F7）：前の処理画面へ戻ります。
    ''' </summary>
    Private Sub ButtonFunctionEx3_Click(sender As Object, e As EventArgs) Handles ButtonFunctionEx3.Click
        Try
            ' On the first page, going back means returning to header entry. SetShoriMode keeps
            ' the input data, so the arm-structure values remain in the rows.
            If _CurrentEnabledTabPage Is TabPage1 Then
                '基本情報入力へ戻る（入力データは保持）
                SetShoriMode(AppBiz.EnumShoriMode.IsHeaderInputMode)
            Else
                ' The previous page is found by position in the tab collection, so this step
                ' depends on TabPages keeping the processing order. For example, from TabPage3 at
                ' index 2 it selects index 1.
                ChangeTabPage(TabControl1.TabPages(TabControl1.TabPages.IndexOf(_CurrentEnabledTabPage) - 1))
            End If

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' キャンセルボタン（F11）：現在の検討データを破棄し、基本情報入力へ戻ります。
    ''' </summary>
    Private Sub ButtonFunctionEx4_Click(sender As Object, e As EventArgs) Handles ButtonFunctionEx4.Click
        Try
            ' Anything other than Yes in the confirmation leaves the current data untouched.
            If MyMessage.MessageShowForEnum(EnumMessage.C00102, Nothing) <> DialogResult.Yes Then Exit Sub

            ' The mode is reset before the delete, and SetInputData then rebinds the same
            ' InputData object. With the current data number's rows deleted, GetCurrentBaseDataRow
            ' finds nothing, so SetInputData creates a fresh base row.
            SetShoriMode(AppBiz.EnumShoriMode.IsHeaderInputMode)
            AppBiz.RelationalDataDelete(_InputData.CurrentDataNo, _InputData)
            SetInputData(_InputData)

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 読込ボタン（F5）・読込メニュー：保存ファイルの入力データを読み込み、検討データを選択して表示します。
    ''' </summary>
    Private Sub ButtonFunctionEx5_Click(sender As Object, e As EventArgs) Handles ButtonFunctionEx5.Click, ToolStripMenuItemOpenFile.Click
        ' The file is loaded into a separate object, so a cancelled or failed load leaves
        ' _InputData and its bindings as they were.
        Dim tmpInputData As InputData = Nothing
        Try
            ' This inner Try separates a file that cannot be read as input data from later errors.
            ' Only load failures get the damaged-file message, and the method then returns without
            ' changing anything.
            Try
                If AppBiz.LoadToInputData(Me, My.Settings.Z1_SAVE_DIR_PATH, tmpInputData) <> DialogResult.OK Then Exit Sub
            Catch ex As Exception
                '入力データのファイルとして読めない場合
                MyMessage.MessageShowForEnum(EnumMessage.E08007, New String() {"選択した", vbCrLf & "ファイルが破損している可能性があります。"})
                Exit Sub
            End Try

            '以前の形式で保存されたデータを現在の形式へ更新
            With tmpInputData
                ' Each Update call converts one table of older saved data to the current layout.
                ' They run before any binding, so the form never binds to the old layout.
                .UpdateClassTable()
                .UpdateClassSettingTable()
                .UpdateInputBaseDataTable()
                .UpdateInputBuzaiDivLengthDataTable()
                .UpdateInputBuzaiDataTable()
                .UpdateInputLoadPointDataTable()
            End With

            ' The loaded data replaces the current data only when the user picks an entry in the
            ' selection dialog; if the dialog is cancelled, the loaded object is simply dropped.
            If SelectInputBaseData(tmpInputData) Then SetInputData(tmpInputData)

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 保存ボタン（F6）・名前を付けて保存メニュー：入力データをファイルへ保存します。
    ''' </summary>
    Private Sub ButtonFunctionEx6_Click(sender As Object, e As EventArgs) Handles ButtonFunctionEx6.Click, ToolStripMenuItemSaveFile.Click
        Try
            ' The whole InputData is handed over, including every stored examination data number,
            ' not just the one being edited.
            AppBiz.SaveToInputData(Me, My.Settings.Z1_SAVE_DIR_PATH, _InputData)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 印刷ボタン（F2）・印刷メニュー：検討結果の計算書を作成してプレビューします。
    ''' </summary>
    Private Sub ButtonFunctionEx7_Click(sender As Object, e As EventArgs) Handles ButtonFunctionEx7.Click, ToolStripMenuItemPrint.Click
        Try
            ' The viewer receives every report document built by CreateReportDocuments, with the
            ' project name in the title and A3 paper. Using disposes it once the modal dialog
            ' closes.
            Using viewer As New ReportViewerMixPaperSize(CreateReportDocuments(), String.Format("鉄塔腕金強度検討_{0}", _InputData.ProjectName), Printing.PaperKind.A3)
                viewer.ShowDialog(Me)
            End Using
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 終了ボタン（F12）・終了メニュー
    ''' </summary>
    Private Sub ButtonFunctionEx1_Click(sender As Object, e As EventArgs) Handles ButtonFunctionEx1.Click, ToolStripMenuItemExit.Click
        ' Close raises FormClosing, so both the button and the menu go through the same exit
        ' confirmation.
        Me.Close()
    End Sub

    ''' <summary>
    ''' 終了の確認
    ''' </summary>
    Private Sub Z01001F_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' e.Cancel is the inverse of the result, so the form stays open whenever the common
            ' closing routine returns False.
            e.Cancel = Not fncFormClosingCommonProcess(e)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 表示時：新しい通知とプログラムの更新を確認します。
    ''' </summary>
    Private Sub Z01001F_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            ' The stored last-notification date setting is passed on each time the form is first
            ' shown.
            ToolsBiz.subUpdateNotificationForFormShown(My.Settings.TALRITEC_LAST_NOTIFICATION_DATE)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 新規メニュー：編集内容を取り消し、新しい入力データにします。
    ''' </summary>
    Private Sub ToolStripMenuItemNewData_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemNewData.Click
        Try
            If MyMessage.MessageShowForEnum(EnumMessage.C00107, Nothing) <> DialogResult.Yes Then Exit Sub

            ' A new InputData starts with Nothing tables, so SetInputData creates the empty
            ' schemas and an initial base row for it.
            SetInputData(New InputData)

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 検討データ選択メニュー：検討データを新規・複写・呼出します。
    ''' </summary>
    Private Sub ToolStripMenuItemSelectInputBaseData_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemSelectInputBaseData.Click
        Try
            ' SelectInputBaseData edits _InputData in place, so rebinding with the same object is
            ' enough to show the chosen or newly created data number.
            If SelectInputBaseData(_InputData) Then SetInputData(_InputData)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 部材・ボルト・材質初期値設定メニュー
    ''' </summary>
    Private Sub ToolStripMenuItemDefaultSettings_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemDefaultSettings.Click
        Try
            Using Z01098F As New Z01098F(_InputData)
                Z01098F.ShowDialog(Me)
            End Using
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 全ての入力値クリアメニュー：入力中の処理画面の入力値（基本情報入力中はヘッダー、腕金構造入力中は腕金構造）をクリアします。
    ''' </summary>
    Private Sub ToolStripMenuItemAllClear_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemAllClear.Click
        Try
            'クリアした区分はバインドで DBNull になるので、0（未選択）にして次の処理で読めるようにする
            If _ShoriMode = AppBiz.EnumShoriMode.IsHeaderInputMode Then
                ControlValueClear(GroupBoxInputBaseHeader)
                DataRowDefaultValue(_InputData.ClassDataTable.Rows(0))
                DataRowDefaultValue(_InputData.GetCurrentBaseDataRow)
            ElseIf _CurrentEnabledTabPage Is TabPage1 Then
                ControlValueClear(TabPage1)
                DataRowDefaultValue(_InputData.GetCurrentBaseDataRow)
                '分割長さはクリアした値で計算し直す
                SetDivLengthData()
            End If
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 切り取り・コピー・貼り付けメニュー：フォーカスのある入力欄で行います。
    ''' </summary>
    Private Sub ToolStripMenuItemCut_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemCut.Click, ToolStripMenuItemCopy.Click, ToolStripMenuItemPaste.Click
        Try
            ' The deepest focused control is found through nested containers, because the form's
            ' own ActiveControl would be a container such as a tab page or group box.
            Dim activeTextBox As TextBoxBase = TryCast(GetLowestLevelActiveControl(Me), TextBoxBase)
            ' Focus on anything other than a text box, for example a grid cell or a button, makes
            ' all three menu items do nothing.
            If activeTextBox Is Nothing Then Exit Sub

            ' One handler serves all three menu items, and the sender decides which clipboard
            ' action runs.
            Select Case True
                Case sender Is ToolStripMenuItemCut
                    activeTextBox.Cut()
                Case sender Is ToolStripMenuItemCopy
                    activeTextBox.Copy()
                Case sender Is ToolStripMenuItemPaste
                    activeTextBox.Paste()
            End Select

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 単位変換ツールメニュー
    ''' </summary>
    Private Sub ToolStripMenuItemTaniTransTool_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemTaniTransTool.Click
        Try
            Using DlgCaluculator As New DlgCaluculator
                DlgCaluculator.ShowDialog(Me)
            End Using
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' システムメッセージメンテナンスメニュー：メッセージの写しを編集し、保存したときだけ写しをメッセージにします。
    ''' </summary>
    Private Sub ToolStripMenuItemDMMessage_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemDMMessage.Click
        Try
            ' Passing a copy means edits inside the dialog do not touch MyMessage.MessageTable
            ' unless the dialog writes them back.
            Using DlgMessageMainteBox As New DlgMessageMainteBox(MyMessage.MessageTable.Copy)
                DlgMessageMainteBox.ShowDialog(Me)
            End Using
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 通知一覧メニュー
    ''' </summary>
    Private Sub ToolStripMenuItemNotificationList_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemNotificationList.Click
        Try
            Using NotificationListForm As New NotificationListForm
                NotificationListForm.ShowDialog(Me)
            End Using
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' バージョン情報メニュー：起動時に設定した製品の識別番号・試用版の別を表示します。
    ''' </summary>
    Private Sub ToolStripMenuItemVersionInfo_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemVersionInfo.Click
        Try
            ' The text puts the product name and version on the first line and the product number
            ' on the second, followed by the trial marker when AppTrial_Period is True and nothing
            ' otherwise.
            MessageBoxEx.Show(String.Format("{0}  Ver.{1}{2}{3}{4}", My.Application.Info.ProductName, My.Application.Info.Version, vbCrLf,
                                            AppProperty.AppCompanyProductNo_TALRITECSeries, If(AppProperty.AppTrial_Period, "（試用版）", String.Empty)),
                              "バージョン情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 処理手順で許可されたタブ以外は選択させません。
    ''' </summary>
    Private Sub TabControl1_Selected(sender As Object, e As TabControlEventArgs) Handles TabControl1.Selected
        ' Before the first ChangeTabPage the field is Nothing and any tab may be chosen.
        ' ChangeTabPage sets the field before selecting, so its own switches pass this check.
        If _CurrentEnabledTabPage IsNot Nothing AndAlso e.TabPage IsNot _CurrentEnabledTabPage Then
            '選択の処理が終わってから戻す
            Me.BeginInvoke(New MethodInvoker(Sub() TabControl1.SelectedTab = _CurrentEnabledTabPage))
        End If
    End Sub

    ''' <summary>
    ''' 腕金形状・結構タイプ・V吊がいしタイプの変更
    ''' </summary>
    Private Sub GcComboBoxExArmType_SelectedValueChanged(sender As Object, e As EventArgs) Handles GcComboBoxExArmType.SelectedValueChanged, GcComboBoxExKType.SelectedValueChanged, GcComboBoxExVGaishiType.SelectedValueChanged
        Try
            ' Any of the three combos can change which inputs are visible and which reference
            ' images are shown, so all three share this refresh.
            SetArmTypeControls()
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 分割長さの入力方法（等分割／寸法入力）・分割数・腕金長さ等の変更
    ''' </summary>
    Private Sub GroupBoxOption1_OptionsSelectedValueChanged(sender As Object, e As EventArgs) Handles GroupBoxOption1.OptionsSelectedValueChanged, GcNumberExDivideCount.TextChanged,
                                                                                            GcNumberExArmLength_L.Validated, GcNumberExPanelWidth_Bd.Validated, GcNumberExArmTopWidth_Aw.Validated
        Try
            ' These events also fire while the form is built and during header-mode binding. The
            ' guard stops division lengths from being recalculated before the arm structure is
            ' bound.
            If _ShoriMode <> AppBiz.EnumShoriMode.IsKentouInputMode Then Exit Sub

            ' The selected input method is copied into the DivInputHouhouKb column, and the
            ' comparison skips the write when the row already holds that value.
            If CInt(_InputData.GetCurrentBaseDataRow("DivInputHouhouKb")) <> GroupBoxOption1.SelectedOptionValue Then
                _InputData.GetCurrentBaseDataRow("DivInputHouhouKb") = GroupBoxOption1.SelectedOptionValue
            End If
            ' This runs for option, division-count and length changes alike, so the grid's rows
            ' and computed lengths follow every edit.
            SetDivLengthData()

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 分割長さグリッドのデータソース変更時、等分割なら分割長さを入力不可にします。
    ''' </summary>
    Private Sub GcMultiRowEx1_DataSourceChanged(sender As Object, e As EventArgs) Handles GcMultiRowEx1.DataSourceChanged
        Try
            ' The grid is re-read every time SetDivLengthData assigns a new view. In
            ' equal-division mode every length cell becomes read-only because its value is
            ' computed, and in dimension-input mode every cell is editable.
            For Each rw As GrapeCity.Win.MultiRow.Row In GcMultiRowEx1.Rows
                rw.Cells(Z01001T_011.GcNumberCellExBuzaiLength_L.Name).ReadOnly = (GroupBoxOption1.SelectedOptionValue = AppBiz.EnumDivideInputType.IsCalculation)
            Next
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 部材・材質・ボルトのコードセルのサイドボタン：検索画面で選択したコードをセットします。
    ''' </summary>
    Private Sub GcMultiRowEx2_GcTextBoxCellSideButtonClick(sender As Object, e As GcTextBoxSideButtonEventArgs) Handles GcMultiRowEx2.GcTextBoxCellSideButtonClick
        Dim objRow As GrapeCity.Win.MultiRow.Row = Nothing
        Dim objCell As GrapeCity.Win.MultiRow.Cell = Nothing
        Dim code As String = String.Empty
        Dim boltZaishitsuKb As Integer = 0
        Try
            ' A negative index means the click was not on a data cell, for example on a header, so
            ' the handler ignores it.
            If e.CellIndex < 0 OrElse e.RowIndex < 0 Then Exit Sub

            objRow = GcMultiRowEx2.Rows(e.RowIndex)
            objCell = objRow.Cells(e.CellIndex)
            ' EditedFormattedValue holds the text still being edited, so the search dialog opens
            ' with whatever the user has typed so far.
            code = Convert.ToString(objCell.EditedFormattedValue)

            ' The dialog is chosen by cell name. If a dialog is cancelled, code keeps the typed
            ' text, and writing it back below leaves the cell unchanged.
            Select Case objCell.Name
                Case Z01001T_021.GcSearchCellExBuzaiCd.Name
                    ' Member searches are narrowed by the default angle size type set on the input
                    ' data.
                    Using Z01SC01 As New Z01SC01(code, String.Empty, CInt(_InputData.DefaultAngleSizeType))
                        If Z01SC01.ShowDialog(Me) = DialogResult.OK Then code = Z01SC01.BuzaiCode
                    End Using
                Case Z01001T_021.GcSearchCellExZaishitsuCd.Name
                    ' Member-material search passes 0 and True, while bolt-material search below
                    ' passes a class and False; these arguments separate the two material lists.
                    Using Z01SC03 As New Z01SC03(code, String.Empty, 0, True)
                        If Z01SC03.ShowDialog(Me) = DialogResult.OK Then code = Z01SC03.ZaishitsuCode
                    End Using
                Case Z01001T_021.GcSearchCellExBoltCd.Name
                    Using Z01SC02 As New Z01SC02(code, String.Empty, CInt(_InputData.DefaultAngleSizeType), CInt(_InputData.DefaultBoltZaishitsuKbType))
                        If Z01SC02.ShowDialog(Me) = DialogResult.OK Then code = Z01SC02.BoltCode
                    End Using
                Case Z01001T_021.GcSearchCellExBoltZaishitsuCd.Name
                    'ボルトの材質区分の材質から選択（ボルト未選択時はボルト区分）
                    boltZaishitsuKb = ConvertSn.ToInt32Ex(CType(objRow.DataBoundItem, DataRowView)("BoltZaishitsuKb"))
                    If boltZaishitsuKb = 0 Then boltZaishitsuKb = CInt(_InputData.DefaultBoltZaishitsuKbType)
                    Using Z01SC03 As New Z01SC03(code, String.Empty, boltZaishitsuKb, False, String.Format("Kb = {0}", boltZaishitsuKb))
                        If Z01SC03.ShowDialog(Me) = DialogResult.OK Then code = Z01SC03.ZaishitsuCode
                    End Using
            End Select

            '選択されたコードを確定（マスタの値は GcSearchCellExDifferentFromTextBeforeTheEditing で転記）
            e.EditingControl.Text = code
            ' EndEdit commits the code written into the editing control, and that commit is what
            ' leads to the master lookup handler below.
            GcMultiRowEx2.EndEdit()

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 部材・材質・ボルトのコードセルの編集確定：入力されたコードをマスタから検索し、部材行へ転記します。
    ''' </summary>
    Private Sub GcMultiRowEx2_GcSearchCellExDifferentFromTextBeforeTheEditing(sender As Object, e As CellBeforeAfterTextEventArgs) Handles GcMultiRowEx2.GcSearchCellExDifferentFromTextBeforeTheEditing
        Dim objRow As GrapeCity.Win.MultiRow.Row = Nothing
        Dim tmpGcSearchCellEx As InputMan.GcSearchCellEx = Nothing
        Dim tableName As String = String.Empty
        Dim WhereStr As String = String.Empty
        Try
            If e.CellIndex < 0 OrElse e.RowIndex < 0 Then Exit Sub

            objRow = GcMultiRowEx2.Rows(e.RowIndex)
            tmpGcSearchCellEx = TryCast(objRow.Cells(e.CellIndex), InputMan.GcSearchCellEx)
            ' Only search cells carry a master lookup, so commits in any other cell type are
            ' ignored.
            If tmpGcSearchCellEx Is Nothing Then Exit Sub

            Select Case tmpGcSearchCellEx.Name
                Case Z01001T_021.GcSearchCellExBuzaiCd.Name
                    tableName = AppConst.DT_TOWER_BUZAI
                Case Z01001T_021.GcSearchCellExZaishitsuCd.Name
                    tableName = AppConst.DT_TOWER_ZAISHITSU
                    ' Member materials and bolt materials share one material table, and the flag
                    ' column keeps each cell to its own kind.
                    WhereStr = "BuzaiFlg = True"
                Case Z01001T_021.GcSearchCellExBoltCd.Name
                    tableName = AppConst.DT_TOWER_BOLT
                Case Z01001T_021.GcSearchCellExBoltZaishitsuCd.Name
                    tableName = AppConst.DT_TOWER_ZAISHITSU
                    WhereStr = "BoltFlg = True"
            End Select

            ' The master view name is built as the tower-member database constant, an underscore,
            ' and the table chosen above. WhereStr stays empty for member and bolt codes, so those
            ' searches are not filtered.
            tmpGcSearchCellEx.ChildValueSearch.SearchSource = AppBiz.GetDataView(AppBiz.AppSet, String.Format("{0}_{1}", AppConst.DB_TOWER_BUZAI, tableName), WhereStr)
            ' ChildValueSearchSet looks up the entered text and returns the matching master row,
            ' or Nothing when there is no match; SetMasterData then copies nothing.
            SetMasterData(CType(objRow.DataBoundItem, DataRowView).Row, tmpGcSearchCellEx.Name,
                          tmpGcSearchCellEx.ChildValueSearch.ChildValueSearchSet(e.AfterText, GcMultiRowEx2, e.RowIndex))

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 載荷点のクリック：載荷点の荷重行を追加または選択します。
    ''' </summary>
    Private Sub PictureBoxInputLoadPoint_MouseClick(sender As Object, e As MouseEventArgs) Handles PictureBoxInputLoadPoint.MouseClick
        Dim twPoint As TowerPoint = Nothing
        Dim WhereStr As String = String.Empty
        Try
            ' The canvas hit-tests the click position against the points it drew. Points that are
            ' not load points are ignored.
            twPoint = _TwCanvas.SearchPoint(e.Location)
            If twPoint Is Nothing OrElse twPoint.LoadPointFlg = False Then Exit Sub

            '舟形（GW は全て舟形）の先端（節点１）の荷重は、検定処理が読む M（先端）の行（1/2 ずつ F・B へ振り分け）
            Dim fbType As AppBiz.EnumPointFBType = If(twPoint.PointName = "1" AndAlso (CInt(_InputData.GetCurrentBaseDataRow("ArmPositionType")) = AppBiz.EnumArmPositionType.IsChisen OrElse
                                                      CInt(_InputData.GetCurrentBaseDataRow("ArmType")) = AppBiz.EnumArmTypeC.IsGasshou), AppBiz.EnumPointFBType.IsMiddle, twPoint.FBType)
            ' A load row is identified by data number, point name, FB type and point type
            ' together, so the same point name can hold separate front, back and middle rows.
            WhereStr = String.Format("DataNo = {0} AND PointName = '{1}' AND PointFBType = {2} AND PointType = {3}",
                                     _InputData.CurrentDataNo, twPoint.PointName, CInt(fbType), CInt(twPoint.LoadPointType))
            ' Load and size rows are created only on the first click on a point. Later clicks
            ' select the existing row instead of adding another.
            If _InputData.InputLoadPointDataTable.Select(WhereStr).Length = 0 Then
                AppBiz.CreateInputLoadPointDataInitializeData(_InputData, twPoint, fbType)
                AppBiz.CreateInputMaGeSizeDataInitializeData(_InputData, twPoint, fbType)
            End If

            ' The second Select picks up the row just created, and [0] takes the first match.
            SetLoadPointData(_InputData.InputLoadPointDataTable.Select(WhereStr)(0))

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 荷重値の変更：荷重行と載荷点の描画を合わせます。
    ''' </summary>
    Private Sub GcMultiRowEx3_CellEditedFormattedValueChanged(sender As Object, e As GrapeCity.Win.MultiRow.CellEditedFormattedValueChangedEventArgs) Handles GcMultiRowEx3.CellEditedFormattedValueChanged
        Try
            ' The canvas re-reads every load row from the grid's view after each edit, so the
            ' drawn load markers follow the typed values.
            _TwCanvas.DataSourceToSetPointInfo(CType(GcMultiRowEx3.DataSource, DataView))
            PictureBoxInputLoadPoint.Image = _TwCanvas.RefreshPoints(Nothing)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 部材符号図の表示
    ''' </summary>
    Private Sub ButtonExSankouBuzaiFugoShow_Click(sender As Object, e As EventArgs) Handles ButtonExSankouBuzaiFugoShow.Click
        Try
            ' The field is passed ByRef, so a form created inside ShowSankouForm is stored back
            ' into _OtherSankouForm and reused on the next click.
            ShowSankouForm(_OtherSankouForm)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 金車吊金具寸法図の表示
    ''' </summary>
    Private Sub ButtonExKinshaturikanaguSunpouzu_Click(sender As Object, e As EventArgs) Handles ButtonExKinshaturikanaguSunpouzu.Click
        Try
            ShowSankouForm(_OtherSunpouForm)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

#End Region

#Region " プライベートメソッド "

    ''' <summary>
    ''' 入力データの設定：入力テーブルを用意し、検討データ（無ければ新規）を基本情報へバインドします。
    ''' </summary>
    ''' <param name="pInputData">入力データ</param>
    Private Sub SetInputData(ByVal pInputData As InputData)

        ' The form keeps a reference to the object it receives, not a copy. Callers that pass
        ' _InputData back in, such as cancel and data selection, rebind the same data.
        _InputData = pInputData

        With _InputData
            ' Only a new InputData has Nothing tables. Loaded data keeps its own tables and rows,
            ' and only data without any tables gets empty schemas.
            If .InputBaseDataTable Is Nothing Then
                .InputBaseDataTable = AppBiz.GetInputBaseDataSchema()
                .InputBuzaiDivLengthDataTable = AppBiz.GetInputBuzaiDivLengthDataSchema()
                .InputBuzaiDataTable = AppBiz.GetInputBuzaiDataSchema()
                ' The V-sum table is built from the same schema as the member table.
                .InputBuzaiDataTableVSum = AppBiz.GetInputBuzaiDataSchema()
                .InputLoadPointDataTable = AppBiz.GetInputLoadPointDataSchema()
                .InputNejiriSizeDataTable = AppBiz.GetInputNejiriSizeDataSchema()
            End If

            ' When no base row exists for CurrentDataNo, an initial one is created, so the
            ' bindings below always have a row to edit.
            If .GetCurrentBaseDataRow Is Nothing Then
                AppBiz.CreateInputBaseTableInitializeData(_InputData, FormMode.IsNew)
            End If
        End With

        'ヘッダーのバインド
        ControlMappingClassInfo.DataBindingsClear()
        ' The class header binds to the whole ClassDataTable rather than a filtered view.
        ControlMappingClassInfo.DataSource = _InputData.ClassDataTable
        ControlLumpingBindingsAdd(ControlMappingClassInfo)

        ControlMappingBaseData1.DataBindingsClear()
        ControlMappingBaseData2.DataBindingsClear()
        ' The previous view is released before a new one replaces it, so repeated SetInputData
        ' calls do not leave old views bound.
        If ControlMappingBaseData1.DataSource IsNot Nothing Then CType(ControlMappingBaseData1.DataSource, DataView).Dispose()
        ' The filter keeps one data number's base rows, which is how header controls edit the
        ' current examination entry only.
        ControlMappingBaseData1.DataSource = New DataView(_InputData.InputBaseDataTable, String.Format("DataNo = {0}", _InputData.CurrentDataNo), Nothing, DataViewRowState.CurrentRows)
        ControlLumpingBindingsAdd(ControlMappingBaseData1)

        ' This switches back to header mode, disables the tabs and returns to TabPage1 whatever
        ' page was showing before.
        SetShoriMode(AppBiz.EnumShoriMode.IsHeaderInputMode)

        '前の検討データの腕金構造の表示をクリア（確定で検討データをバインド）
        ControlValueClear(TabPage1)
        ' Clearing the data source leaves the division grid empty until the next confirm builds a
        ' new view.
        GcMultiRowEx1.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' 処理モードの切替：基本情報入力中はタブと F7/F8/F11 を、検討条件入力中は基本情報を使用不可にします。
    ''' </summary>
    Private Sub SetShoriMode(ByVal pShoriMode As AppBiz.EnumShoriMode)

        ' The mode is stored first because ChangeTabPage, called at the end, reads _ShoriMode to
        ' decide whether F8 is enabled.
        _ShoriMode = pShoriMode

        ' The header group and the tabs are mutually exclusive: exactly one of them is enabled for
        ' each mode.
        Dim kentouFlg As Boolean = (pShoriMode = AppBiz.EnumShoriMode.IsKentouInputMode)
        GroupBoxInputBaseHeader.Enabled = Not kentouFlg
        ButtonExCalcTypeKakutei.Enabled = Not kentouFlg
        ButtonFunctionEx3.Enabled = kentouFlg
        ButtonFunctionEx4.Enabled = kentouFlg
        For Each tp As TabPage In TabControl1.TabPages
            tp.Enabled = kentouFlg
        Next

        ' Every mode switch lands on the first page, so F7, F8 and print are recomputed for a
        ' consistent starting point.
        ChangeTabPage(TabPage1)

    End Sub

    ''' <summary>
    ''' 処理画面（タブ）の切替
    ''' </summary>
    Private Sub ChangeTabPage(ByVal pTabPage As TabPage)

        ' The field is set before SelectedTab, so the Selected handler treats this switch as
        ' allowed and does not revert it.
        _CurrentEnabledTabPage = pTabPage
        TabControl1.SelectedTab = pTabPage
        '前の処理画面（非表示）にフォーカスを残さない
        pTabPage.SelectNextControl(pTabPage, True, True, True, False)

        '最後の処理画面では次へ進めない
        ButtonFunctionEx2.Enabled = (_ShoriMode = AppBiz.EnumShoriMode.IsKentouInputMode AndAlso pTabPage IsNot TabPage4)
        '検討結果（最後の処理画面）があるときだけ印刷できる
        ButtonFunctionEx7.Enabled = (pTabPage Is TabPage4)
        ' The Print menu item mirrors the F2 button, so both paths to CreateReportDocuments are
        ' available only on TabPage4.
        ToolStripMenuItemPrint.Enabled = ButtonFunctionEx7.Enabled

    End Sub

    ''' <summary>
    ''' コンボコントロール 初期化
    ''' </summary>
    Private Sub ComboControlInitialize(ByVal pCmb As GcComboBoxEx)
        ' Each combo gets its items from the enum its case selects. A combo that matches no case
        ' leaves enumType as Nothing when it is passed on.
        Dim enumType As Type = Nothing
        Select Case True
            Case pCmb Is GcComboBoxExDefaultAngleKb
                enumType = GetType(EnumInchOrMiliSizeType)
            Case pCmb Is GcComboBoxExDefaultBoltKb
                enumType = GetType(EnumZaishitsuType)
            Case pCmb Is GcComboBoxExExamArmPositionType
                enumType = GetType(AppBiz.EnumArmPositionType)
            Case pCmb Is GcComboBoxExExamLRType
                enumType = GetType(AppBiz.EnumPointLRType)
            Case pCmb Is GcComboBoxExArmType
                ' The arm-shape list depends on the arm position already chosen: Chisen gets the
                ' GW shapes and every other value gets the C shapes. This is why the arm-shape
                ' combo is filled only at confirm time.
                If ConvertSn.ToInt32Ex(GcComboBoxExExamArmPositionType.SelectedValue) = AppBiz.EnumArmPositionType.IsChisen Then
                    enumType = GetType(AppBiz.EnumArmTypeGW)
                Else
                    enumType = GetType(AppBiz.EnumArmTypeC)
                End If
            Case pCmb Is GcComboBoxExKType
                enumType = GetType(AppBiz.EnumKType)
            Case pCmb Is GcComboBoxExKSuiheiType
                enumType = GetType(AppBiz.EnumKSuiheiType)
            Case pCmb Is GcComboBoxExVGaishiType
                enumType = GetType(AppBiz.EnumVGaishiType)
        End Select

        ' Every combo gets the same settings from CommonComboSettings, and only the enum source
        ' differs.
        Call CommonComboSettings(pCmb, 0, 2, AppBiz.ComboSourceForEnum(enumType, True, True, True))
    End Sub

    ''' <summary>
    ''' グリッド用コレクション作成（データの列名とテンプレートのセル名）
    ''' </summary>
    Private Function CreateMapping(ByVal pGrid As GcMultiRowEx) As CollectionEx
        ' Each Add pairs a data column name with the template cell name that shows it. A grid
        ' matching no case gets an empty collection.
        Dim ret As New CollectionEx()

        With ret
            Select Case True
                Case pGrid Is GcMultiRowEx1
                    .Add("DivNo", Z01001T_011.LabelCellDivNo.Name)
                    .Add("DivLength_L", Z01001T_011.GcNumberCellExBuzaiLength_L.Name)
                    .Add("SokumenZaiFlg", Z01001T_011.CheckBoxCellExSokumenZaiFlg.Name)
                Case pGrid Is GcMultiRowEx2
                    .Add("ShubetsuKbName", Z01001T_021.LabelCellBuzaiShubetsuKbName.Name)
                    .Add("BuzaiNo", Z01001T_021.LabelCellBuzaiNo.Name)
                    .Add("BuzaiCd", Z01001T_021.GcSearchCellExBuzaiCd.Name)
                    .Add("BuzaiSize", Z01001T_021.LabelCellBuzaiSizeName.Name)
                    .Add("BuzaiLength_L", Z01001T_021.LabelCellBuzaiLength_L.Name)
                    .Add("BuzaiZaishitsuCd", Z01001T_021.GcSearchCellExZaishitsuCd.Name)
                    .Add("BuzaiZaishitsu", Z01001T_021.LabelCellZaishitsuName.Name)
                    .Add("BoltCd", Z01001T_021.GcSearchCellExBoltCd.Name)
                    .Add("BoltSize", Z01001T_021.LabelCellBoltSizeName.Name)
                    .Add("BoltHonsuu", Z01001T_021.GcNumberCellExBoltHonsuu.Name)
                    .Add("BoltZaishitsuCd", Z01001T_021.GcSearchCellExBoltZaishitsuCd.Name)
                    .Add("BoltZaishitsu", Z01001T_021.LabelCellBoltZaishitsuName.Name)
                Case pGrid Is GcMultiRowEx3
                    .Add("PointName", Z01001T_031.LabelCellKajuPointNo.Name)
                    .Add("PointFBTypeName", Z01001T_031.LabelCellKajuPointShubetsuKbName.Name)
                    .Add("DivLength_ML", Z01001T_031.GcNumberCellExPointMiddleLength_ML.Name)
                    .Add("SuiheiKaju_Hc", Z01001T_031.GcNumberCellExSuiheiKajuX_Hc.Name)
                    .Add("SuiheiKaju_Ha", Z01001T_031.GcNumberCellExSuiheiKajuX_Ha.Name)
                    .Add("SuiheiKaju_P", Z01001T_031.GcNumberCellExSuiheiKajuY_P.Name)
                    .Add("SuichokuKaju_Vc", Z01001T_031.GcNumberCellExSuichokuKajuZ_Vc.Name)
                    .Add("SuichokuKaju_Va", Z01001T_031.GcNumberCellExSuichokuKajuZ_Va.Name)
                    .Add("LoadSelectedFlg", Z01001T_031.CheckBoxCellExKajuFlg.Name)
                Case pGrid Is GcMultiRowEx3N
                    ' The twist-size grid takes its cell names from the Z01001T_03N1 field
                    ' declared on this form, while the load grid uses the Z01001T_031 names.
                    .Add("PointName", Z01001T_03N1.LabelCellKajuPointNo.Name)
                    .Add("PointFBTypeName", Z01001T_03N1.LabelCellKajuPointShubetsuKbName.Name)
                    .Add("gSize", Z01001T_03N1.GcNumberCellExgSize.Name)
                    .Add("sSize", Z01001T_03N1.GcNumberCellExsSize.Name)
                    .Add("NejiriSelectedFlg", Z01001T_03N1.CheckBoxCellExKajuFlg.Name)
                Case pGrid Is GcMultiRowEx4
                    .Add("ShubetsuKbName", A14001T_041.LabelCellBuzaiShubetsuKbName.Name)
                    .Add("BuzaiNo", A14001T_041.LabelCellBuzaiNo.Name)
                    .Add("BuzaiSize", A14001T_041.LabelCellBuzaiSizeName.Name)
                    .Add("BuzaiLength_L", A14001T_041.LabelCellBuzaiLength_L.Name)
                    .Add("Ouryoku_C_U1", A14001T_041.LabelCellComp_U1.Name)
                    .Add("Ouryoku_T_U2", A14001T_041.LabelCellTens_U2.Name)
                    .Add("BuzaiStrenge_C_U3", A14001T_041.LabelCellComp_U3.Name)
                    .Add("BuzaiStrenge_T_U4", A14001T_041.LabelCellTens_U4.Name)
                    .Add("DisplayBuzaiSafe_C", A14001T_041.LabelCellSafe_U3_U1.Name)
                    .Add("DisplayBuzaiSafe_T", A14001T_041.LabelCellSafe_U4_U2.Name)
                    .Add("BoltSize", A14001T_041.LabelCellBoltSizeName.Name)
                    .Add("BoltHonsuu", A14001T_041.LabelCellBoltHonsuu.Name)
                    .Add("BoltStrenge_U5", A14001T_041.LabelCellBolt_U5.Name)
                    .Add("DisplayBoltSafe", A14001T_041.LabelCellSafe_U5_U1_U2.Name)
                    .Add("StrengeError", A14001T_041.LabelCellStrengeError.Name)
                Case pGrid Is GcMultiRowEx5
                    .Add("PointName", A14001T_051.LabelCellLoadPointName.Name)
                    .Add("FBTypeName", A14001T_051.LabelCellFBTypeName.Name)
                    .Add("DivLength_LS_P", A14001T_051.LabelCellDivLength_Ls.Name)
                    .Add("DivLength_ML_P", A14001T_051.LabelCellDivLength_ML.Name)
                    .Add("BuzaiSize", A14001T_051.LabelCellBuzaiSizeName.Name)
                    .Add("BuzaiLength_Lk", A14001T_051.LabelCellBuzaiLength_Lk.Name)
                    .Add("Sigma_C", A14001T_051.LabelCellSigma_C.Name)
                    .Add("Sigma_T", A14001T_051.LabelCellSigma_T.Name)
                    .Add("Ouryokudo_CaC", A14001T_051.LabelCellSigma_CaC.Name)
                    .Add("Ouryokudo_CaT", A14001T_051.LabelCellSigma_CaT.Name)
                    .Add("DisplaySafe_C", A14001T_051.LabelCellSafe_C.Name)
                    .Add("DisplaySafe_T", A14001T_051.LabelCellSafe_T.Name)
                    .Add("StrengeError", A14001T_051.LabelCellStrengeError.Name)
            End Select
        End With

        Return ret
    End Function

    ''' <summary>
    ''' グリッドコントロール 初期化（入力グリッドは編集用、検討結果グリッドは参照用）
    ''' </summary>
    Private Sub GridInitialize(ByVal pGrid As GcMultiRowEx)
        ' The four input grids get editable settings and the two result grids get read-only
        ' settings, each with its own template and the mapping from CreateMapping.
        Select Case True
            Case pGrid Is GcMultiRowEx1
                ToolsBiz.EditGridSettings(pGrid, CreateMapping(pGrid), New Z01001T_01)
            Case pGrid Is GcMultiRowEx2
                ToolsBiz.EditGridSettings(pGrid, CreateMapping(pGrid), New Z01001T_02)
            Case pGrid Is GcMultiRowEx3
                ToolsBiz.EditGridSettings(pGrid, CreateMapping(pGrid), New Z01001T_03)
            Case pGrid Is GcMultiRowEx3N
                ToolsBiz.EditGridSettings(pGrid, CreateMapping(pGrid), New Z01001T_03N)
            Case pGrid Is GcMultiRowEx4
                ToolsBiz.ReadGridSettings(pGrid, CreateMapping(pGrid), New Z01001T_04)
            Case pGrid Is GcMultiRowEx5
                ToolsBiz.ReadGridSettings(pGrid, CreateMapping(pGrid), New Z01001T_05)
        End Select
    End Sub

    ''' <summary>
    ''' 腕金形状・結構タイプ・V吊がいしタイプに合わせた入力項目と参考図の切替（Z01R01_1 と同じ）
    ''' </summary>
    Private Sub SetArmTypeControls()
        ' Every flag below is computed from the combos' selected values, not from the base row, so
        ' it reflects choices the user has not yet committed.
        Dim isHonsen As Boolean = (ConvertSn.ToInt32Ex(GcComboBoxExExamArmPositionType.SelectedValue) = AppBiz.EnumArmPositionType.IsHonsen)
        Dim armType As Integer = ConvertSn.ToInt32Ex(GcComboBoxExArmType.SelectedValue)
        Dim suspenVFlg As Boolean = (ConvertSn.ToInt32Ex(GcComboBoxExKType.SelectedValue) = AppBiz.EnumKType.IsSuspenV)

        '腕金跳上り高（GW 舟形(跳上り)）
        Dim visibleGh As Boolean = (Not isHonsen AndAlso armType = AppBiz.EnumArmTypeGW.IsHaneagari)
        'V吊がいしタイプ（C 舟形の V吊用）、V吊高（長幹がいし）
        Dim visibleV As Boolean = (isHonsen AndAlso armType = AppBiz.EnumArmTypeC.IsGasshou AndAlso suspenVFlg)
        ' Vh can show only when the V insulator type is also showing, because visibleVh includes
        ' visibleV.
        Dim visibleVh As Boolean = (visibleV AndAlso ConvertSn.ToInt32Ex(GcComboBoxExVGaishiType.SelectedValue) = AppBiz.EnumVGaishiType.IsChokan)
        '腕金先端幅（C 箱形）、支持点幅・支持点高（C 箱形 2点・3点支持）
        Dim visibleAd As Boolean = (isHonsen AndAlso armType >= AppBiz.EnumArmTypeC.IsHako)
        Dim visibleAw As Boolean = (isHonsen AndAlso armType >= AppBiz.EnumArmTypeC.Is2ten)

        ' Each group lists a label, its input and its unit label together, so the three appear and
        ' disappear as one.
        For Each ctl As Control In New Control() {LabelExArmHeigth_Gh, GcNumberExArmHeight_Gh, LabelEx4}
            ctl.Visible = visibleGh
        Next
        For Each ctl As Control In New Control() {LabelExVGaishiType, GcComboBoxExVGaishiType}
            ctl.Visible = visibleV
        Next
        '表示しない V吊がいしタイプ（V吊がいし無し）は入力チェックしない
        GcComboBoxExVGaishiType.Enabled = visibleV
        'V吊用以外は V吊がいし無し（部材長さの集約・検定処理が V吊がいしタイプで V吊を判定）、V吊用は表示している V吊がいしタイプ（空欄は選ぶまで無し）
        If visibleV = False AndAlso _ShoriMode = AppBiz.EnumShoriMode.IsKentouInputMode Then
            _InputData.GetCurrentBaseDataRow("VGaishiType") = AppBiz.EnumVGaishiType.IsNone
        ElseIf visibleV AndAlso GcComboBoxExVGaishiType.SelectedValue IsNot Nothing AndAlso _ShoriMode = AppBiz.EnumShoriMode.IsKentouInputMode Then
            _InputData.GetCurrentBaseDataRow("VGaishiType") = GcComboBoxExVGaishiType.SelectedValue
        End If
        For Each ctl As Control In New Control() {LabelExVHeigth_Vh, GcNumberExVHeight_Vh, LabelEx9}
            ctl.Visible = visibleVh
        Next
        For Each ctl As Control In New Control() {LabelExArmTopWidth_Ad, GcNumberExArmTopWidth_Ad, LabelEx7}
            ctl.Visible = visibleAd
        Next
        For Each ctl As Control In New Control() {LabelExArmTopWidth_Aw, GcNumberExArmTopWidth_Aw, LabelEx5, LabelExArmTopHeigth_Ah, GcNumberExArmTopHeight_Ah, LabelEx6}
            ctl.Visible = visibleAw
        Next

        '参考図
        Dim workImage As Image = Nothing
        ' The member-length image starts as a default and is replaced only for the GW shapes,
        ' 2-point and 3-point. An arm type not listed leaves the panel image as Nothing, and that
        ' picture box shows nothing.
        Dim workImage2 As Image = My.Resources.BuzaiLength_L
        If isHonsen = False Then
            Select Case armType
                Case AppBiz.EnumArmTypeGW.IsGasshou
                    workImage = My.Resources.PanelAndArmLength_Gw_L
                    workImage2 = My.Resources.BuzaiLength_Gw_L
                Case AppBiz.EnumArmTypeGW.IsHaneagari
                    workImage = My.Resources.PanelAndArmLength_GwHane_L
                    workImage2 = My.Resources.BuzaiLength_GwHane_L
            End Select
        Else
            Select Case armType
                Case AppBiz.EnumArmTypeC.IsGasshou
                    workImage = If(suspenVFlg, My.Resources.PanelAndArmLength_FunaV_L, My.Resources.PanelAndArmLength_Funa_L)
                Case AppBiz.EnumArmTypeC.IsHako
                    workImage = My.Resources.PanelAndArmLength_L
                Case AppBiz.EnumArmTypeC.Is2ten
                    workImage = My.Resources.PanelAndArmLength_2ten_L
                    workImage2 = My.Resources.BuzaiLength_2ten_L
                Case AppBiz.EnumArmTypeC.Is3ten
                    workImage = My.Resources.PanelAndArmLength_3ten_L
                    workImage2 = My.Resources.BuzaiLength_3ten_L
            End Select
        End If
        PictureBoxPanelAndArmLen.Image = workImage
        PictureBoxBuzaiLen.Image = workImage2
    End Sub

    ''' <summary>
    ''' 腕金分割長さグリッドの設定：分割数までの行を表示し、等分割の場合は分割長さを計算します。
    ''' </summary>
    Private Sub SetDivLengthData()
        Dim drBase As DataRow = _InputData.GetCurrentBaseDataRow
        ' The division count comes from the control, which can hold a value not yet written to the
        ' row; the Next button later reads it from the row.
        Dim divCount As Integer = ConvertSn.ToInt32Ex(GcNumberExDivideCount.Value)
        ' For example, with divCount 3 the view shows DivNo 1 to 3 sorted by DivNo. Rows with
        ' higher numbers stay in the table, so raising the count again shows their earlier
        ' lengths.
        Dim dv As New DataView(_InputData.InputBuzaiDivLengthDataTable, String.Format("DataNo = {0} AND DivNo <= {1}", _InputData.CurrentDataNo, divCount), "DivNo", DataViewRowState.CurrentRows)

        If GroupBoxOption1.SelectedOptionValue = AppBiz.EnumDivideInputType.IsCalculation Then
            '等分割：腕金長さ − パネル幅/2 − 支持点幅（箱形 2点・3点支持の先端区間）を分割数で割る
            Dim sumAw As Decimal = Decimal.Zero
            ' The support-point width sum applies only to main-line arms of type Is2ten or later,
            ' and all other arms use 0.
            If CInt(drBase("ArmPositionType")) = AppBiz.EnumArmPositionType.IsHonsen AndAlso CInt(drBase("ArmType")) >= AppBiz.EnumArmTypeC.Is2ten Then
                ' The multiplier is the enum distance from IsHako, so this line relies on Is2ten
                ' and Is3ten following IsHako in order.
                sumAw = CDec(drBase("ArmTopWidth_Aw")) * (CInt(drBase("ArmType")) - AppBiz.EnumArmTypeC.IsHako)
            End If
            ' One length is computed and written to every visible row, so in equal-division mode
            ' all divisions share the same value.
            Dim divLength As Decimal = AppBiz.CalcDivLength_L(CDec(drBase("ArmLength_L")), CDec(drBase("PanelWidth_Bd")), sumAw, divCount)
            For Each drv As DataRowView In dv
                drv.Row("DivLength_L") = divLength
            Next
        End If

        ' Assigning a new view raises DataSourceChanged, and that handler applies the read-only
        ' state for the current input method.
        GcMultiRowEx1.DataSource = dv
    End Sub

    ''' <summary>
    ''' 選択されたマスタ行の値を部材行へ転記します。
    ''' </summary>
    ''' <param name="pRow">部材行</param>
    ''' <param name="pCellName">コードセル名</param>
    ''' <param name="pMaster">マスタ行（該当なしは Nothing）</param>
    Private Sub SetMasterData(ByVal pRow As DataRow, ByVal pCellName As String, ByVal pMaster As DataRow)
        Dim columns As String() = Nothing
        ' A code with no master match copies nothing, so the row keeps whatever values it held
        ' before.
        If pMaster Is Nothing Then Exit Sub

        '部材行の列, マスタの列
        Select Case pCellName
            Case Z01001T_021.GcSearchCellExBuzaiCd.Name
                ' Each array holds pairs of names: first the member-row column, then the master
                ' column it is copied from.
                columns = {"BuzaiCd", "No", "BuzaiSize", "SizeName", "BuzaiKb", "SizeType", "BuzaiFrange", "FrangeWidth", "BuzaiAtsu", "Atsumi",
                           "BuzaiDanmenseki", "Danmenseki", "BuzaiDanmenK", "DanmenK", "BuzaiRv", "Rv", "BuzaiRxy", "Rxy", "BuzaiJushin", "Jushin"}
            Case Z01001T_021.GcSearchCellExZaishitsuCd.Name
                columns = {"BuzaiZaishitsuCd", "No", "BuzaiZaishitsu", "ZaishitsuName", "BuzaiZaishitsuKb", "ZaishitsuKb"}
            Case Z01001T_021.GcSearchCellExBoltCd.Name
                columns = {"BoltCd", "No", "BoltSize", "BoltName", "BoltKb", "BoltType", "BoltZaishitsuKb", "BoltZaishitsuKb", "BoltYukouKei", "YukouKei",
                           "BoltKoujoKei", "KoujoKei", "BoltTaniKei", "TaniKei", "BoltShiatsuKei", "ShiatsuKei",
                           "BoltDanmenseki_Sendan", "Danmenseki_Sendan", "BoltDanmenseki_Tension", "Danmenseki_Tension"}
            Case Z01001T_021.GcSearchCellExBoltZaishitsuCd.Name
                columns = {"BoltZaishitsuCd", "No", "BoltZaishitsu", "ZaishitsuName", "BoltZaishitsuKb", "ZaishitsuKb"}
        End Select

        ' Step 2 walks the pairs. For example, i = 0 copies master "No" into row "BuzaiCd", and i
        ' = 2 copies "SizeName" into "BuzaiSize".
        For i As Integer = 0 To columns.Length - 1 Step 2
            pRow(columns(i)) = pMaster(columns(i + 1))
        Next

        '部材・ボルトの材質は初期値設定（部材はサイズ区分と辺長×厚さの範囲、ボルトは呼びと材質区分）から転記
        Select Case pCellName
            Case Z01001T_021.GcSearchCellExBuzaiCd.Name
                ' The setting matches when size type equals KeyCd2, the flange width and thickness
                ' are at least Number1 and Number2, and either Number3 = 0 (no upper limit) or
                ' both values are within Number3 and Number4. The thickness is then passed as the
                ' value checked against the material's range.
                SetMasterData(pRow, Z01001T_021.GcSearchCellExZaishitsuCd.Name, GetDefaultZaishitsuData(
                              String.Format("SettingType = '{0}' AND KeyCd2 = '{1}' AND Number1 <= {2} AND Number2 <= {3} AND (Number3 = 0 OR (Number3 >= {2} AND Number4 >= {3}))",
                                            InputData.CLASS_SETTING_BUZAI_ZAISHITSU, pMaster("SizeType"), pMaster("FrangeWidth"), pMaster("Atsumi")), "BuzaiFlg", pMaster("Atsumi")))
            Case Z01001T_021.GcSearchCellExBoltCd.Name
                ' Bolt defaults are matched by the bolt name and the bolt material class, and the
                ' bolt's effective diameter is the value checked against the range.
                SetMasterData(pRow, Z01001T_021.GcSearchCellExBoltZaishitsuCd.Name, GetDefaultZaishitsuData(
                              String.Format("SettingType = '{0}' AND KeyCd1 = '{1}' AND KeyCd2 = '{2}'",
                                            InputData.CLASS_SETTING_BOLT_ZAISHITSU, pMaster("BoltName"), pMaster("BoltZaishitsuKb")), "BoltFlg", pMaster("YukouKei")))
        End Select
    End Sub

    ''' <summary>
    ''' 初期値設定の材質（Code1）の材質マスタ行を、判定範囲（HanteiMinScope ＜ 判定値 ≦ HanteiMaxScope）で返します。
    ''' </summary>
    ''' <param name="pSettingFilter">初期値設定の検索条件</param>
    ''' <param name="pFlgName">部材用 BuzaiFlg、ボルト用 BoltFlg</param>
    ''' <param name="pHantei">判定値（部材は板厚 t、ボルトは有効径 d2）</param>
    ''' <returns>材質マスタ行（該当なしは Nothing）</returns>
    Private Function GetDefaultZaishitsuData(ByVal pSettingFilter As String, ByVal pFlgName As String, ByVal pHantei As Object) As DataRow
        ' Only the first matching setting row is used; its Code1 names the material that is looked
        ' up.
        Dim dv As DataView = _InputData.GetClassSettingData(pSettingFilter)
        If dv.Count = 0 Then Return Nothing
        ' The range is open at the lower end and closed at the upper: with HanteiMinScope 16 and
        ' HanteiMaxScope 40, a value of 16 does not match but 40 does.
        dv = AppBiz.GetDataView(AppBiz.AppSet, String.Format("{0}_{1}", AppConst.DB_TOWER_BUZAI, AppConst.DT_TOWER_ZAISHITSU),
                                String.Format("ZaishitsuName = '{0}' AND {1} = True AND HanteiMinScope < {2} AND HanteiMaxScope >= {2}", dv(0)("Code1"), pFlgName, pHantei))
        If dv.Count = 0 Then Return Nothing
        ' When several material rows match, the first one in view order is returned.
        Return dv(0).Row
    End Function

    ''' <summary>
    ''' 荷重行の設定：寸法 ML は接点間の行のみ入力可とし、指定の行を選択して載荷点を再描画します。
    ''' </summary>
    ''' <param name="pSelectRow">選択する荷重行（無しは Nothing）</param>
    Private Sub SetLoadPointData(ByVal pSelectRow As DataRow)
        For Each rw As GrapeCity.Win.MultiRow.Row In GcMultiRowEx3.Rows
            Dim drv As DataRowView = CType(rw.DataBoundItem, DataRowView)
            ' The ML length cell is editable only on joint-middle load rows. Every other point
            ' type gets a read-only ML cell.
            rw.Cells(Z01001T_031.GcNumberCellExPointMiddleLength_ML.Name).ReadOnly = (CInt(drv("PointType")) <> AppBiz.EnumLoadPointType.IsJointMiddlePoint)
            ' The row is matched by reference, so pSelectRow has to be the DataRow itself, as
            ' PictureBoxInputLoadPoint_MouseClick passes, and Nothing matches no row.
            If drv.Row Is pSelectRow Then
                GcMultiRowEx3.CurrentCell = rw.Cells(Z01001T_031.GcNumberCellExSuiheiKajuX_Hc.Name)
            End If
        Next

        ' The canvas takes its point data from the grid's view, so the redraw shows exactly the
        ' rows of the current data number.
        _TwCanvas.DataSourceToSetPointInfo(CType(GcMultiRowEx3.DataSource, DataView))
        PictureBoxInputLoadPoint.Image = _TwCanvas.RefreshPoints(Nothing)
    End Sub

    ''' <summary>
    ''' 参考図フォームの表示（表示中なら前面へ）
    ''' </summary>
    Private Sub ShowSankouForm(Of T As {Form, New})(ByRef pForm As T)
        ' A reference form closed by the user is disposed, so a new instance is created instead of
        ' showing the old one.
        If pForm Is Nothing OrElse pForm.IsDisposed Then
            ' Setting Owner keeps the reference form in front of this form and closes it when this
            ' form closes.
            pForm = New T With {.Owner = Me}
        End If
        ' Show is modeless, so the user can keep editing while the diagram stays open; Activate
        ' brings an existing window forward.
        pForm.Show()
        pForm.Activate()
    End Sub

    ''' <summary>
    ''' 検討データ選択画面（Z01000F）を表示し、選択された新規・複写・呼出を入力データへ反映します。
    ''' </summary>
    ''' <param name="pInputData">入力データ</param>
    ''' <returns>選択された場合 True</returns>
    Private Function SelectInputBaseData(ByVal pInputData As InputData) As Boolean
        '入力中の検討データ（バインドで編集中の行）を確定してから一覧へ渡す
        BindingContext(ControlMappingBaseData1.DataSource).EndCurrentEdit()
        Using Z01000F As New Z01000F(pInputData)
            If Z01000F.ShowDialog(Me) <> DialogResult.OK Then Return False

            Select Case Z01000F.ResultMode
                Case FormMode.IsNew
                    AppBiz.CreateInputBaseTableInitializeData(pInputData, FormMode.IsNew)
                Case FormMode.IsCopy
                    '複写元の検討データ（基本・分割長・部材・荷重）を新しい検討データNoで追加
                    pInputData.CurrentDataNo = Z01000F.ResultDataNo
                    AppBiz.CreateInputBaseTableInitializeData(pInputData, FormMode.IsCopy)
                    AppBiz.CreateInputBuzaiDivLengthInitializeData(pInputData, FormMode.IsCopy, Z01000F.ResultDataNo)
                    AppBiz.CreateInputBuzaiDataInitializeData(pInputData, FormMode.IsCopy, Z01000F.ResultDataNo)
                    AppBiz.CopyInputLoadPointData(pInputData, Z01000F.ResultDataNo)
                    pInputData.CurrentDataNo = pInputData.GetMaxDataNo
                Case FormMode.IsRead
                    ' Reading only switches CurrentDataNo; the caller's SetInputData then rebinds
                    ' to that number's rows.
                    pInputData.CurrentDataNo = Z01000F.ResultDataNo
            End Select
        End Using
        ' True is returned for every OK result, including modes not listed in the Select.
        Return True
    End Function

    ''' <summary>
    ''' 計算書の作成：検討結果を印刷順に各帳票で出力し、ページ番号を帳票から帳票へ続けます。
    ''' V吊荷重振分・応力の帳票は V吊荷重がある場合だけ出力します。
    ''' </summary>
    ''' <returns>帳票のドキュメント（印刷順）</returns>
    Private Function CreateReportDocuments() As List(Of GrapeCity.ActiveReports.Document.SectionDocument)
        Dim ret As New List(Of GrapeCity.ActiveReports.Document.SectionDocument)
        Dim drBase As DataRow = _InputData.GetCurrentBaseDataRow
        ' One timestamp is taken and passed to every report, so every page carries the same output
        ' time.
        Dim outPutDateTime As Date = Now
        ' V reports are added only when the V load distribution result has rows.
        Dim vFlg As Boolean = (_ExamData.CalcDataSet.Tables(AppConst.DT_RESULT_KAJU_FURIWAKE_V).Rows.Count > 0)
        Dim pageNo As Integer = 0

        ' Each report receives the page number where the previous one stopped, so numbering runs
        ' on across reports. For example, if Z01R01_1 ends on page 2, Z01R02_1 is given 2.
        pageNo = RunReport(New Z01R01_1(drBase, CreateReportDataSource(vFlg), pageNo, 0, 1, outPutDateTime), ret).CurrentPageNumber
        ' The load-point report uses the canvas bitmap last drawn on TabPage3.
        pageNo = RunReport(New Z01R02_1(drBase, CreateReportDataSource(vFlg), _TwCanvas.CanvasImage, pageNo, 0, 2, outPutDateTime), ret).CurrentPageNumber
        pageNo = RunReport(New Z01R03_2(drBase, CreateReportDataSource(vFlg), pageNo, 0, 3, outPutDateTime), ret).CurrentPageNumber
        ' The V stress and moment reports are placed right after their ordinary counterparts, so
        ' the print order changes only by inserting them.
        If vFlg Then pageNo = RunReport(New Z01R03_2V(drBase, CreateReportDataSource(vFlg), pageNo, 0, 3, outPutDateTime), ret).CurrentPageNumber
        pageNo = RunReport(New Z01R03_3(drBase, CreateReportDataSource(vFlg), pageNo, 0, 4, outPutDateTime), ret).CurrentPageNumber
        pageNo = RunReport(New Z01R04_1(drBase, CreateReportDataSource(vFlg), pageNo, 0, 5, outPutDateTime), ret).CurrentPageNumber
        pageNo = RunReport(New Z01R04_2(drBase, CreateReportDataSource(vFlg), pageNo, 0, 5, outPutDateTime), ret).CurrentPageNumber
        If vFlg Then pageNo = RunReport(New Z01R04_1V(drBase, CreateReportDataSource(vFlg), pageNo, 0, 5, outPutDateTime), ret).CurrentPageNumber
        If vFlg Then pageNo = RunReport(New Z01R04_2V(drBase, CreateReportDataSource(vFlg), pageNo, 0, 5, outPutDateTime), ret).CurrentPageNumber
        pageNo = RunReport(New Z01R06_1(drBase, CreateReportDataSource(vFlg), pageNo, 0, 6, outPutDateTime), ret).CurrentPageNumber
        pageNo = RunReport(New Z01R06_2(drBase, CreateReportDataSource(vFlg), pageNo, 0, 6, outPutDateTime), ret).CurrentPageNumber
        ' The last report's page count is not needed, so its return value is discarded.
        RunReport(New Z01R07_1(drBase, CreateReportDataSource(vFlg), pageNo, 0, 7, outPutDateTime), ret)

        Return ret
    End Function

    ''' <summary>
    ''' 帳票を実行し、ドキュメントを加えます。
    ''' </summary>
    ''' <returns>実行した帳票（CurrentPageNumber が次の帳票の開始ページ）</returns>
    Private Function RunReport(Of T As GrapeCity.ActiveReports.SectionReport)(ByVal pReport As T, ByVal pDocList As List(Of GrapeCity.ActiveReports.Document.SectionDocument)) As T
        ' Run must finish before Document is read, because the document holds the pages produced
        ' by the run.
        pReport.Run()
        pDocList.Add(pReport.Document)
        ' The report is returned rather than its document, so the caller can read
        ' CurrentPageNumber after the run.
        Return pReport
    End Function

    ''' <summary>
    ''' 帳票のデータソース（テーブル名をキーとするビュー）：検討結果と、検討中のデータの入力。
    ''' 帳票がビューに条件を掛けるため、帳票ごとに作成します。
    ''' </summary>
    ''' <param name="pVFlg">V吊荷重の有無</param>
    Private Function CreateReportDataSource(ByVal pVFlg As Boolean) As Dictionary(Of String, DataView)
        Dim ret As New Dictionary(Of String, DataView)
        ' Input tables hold every stored data number, so this filter limits the reports to the
        ' entry being examined.
        Dim WhereStr As String = String.Format("DataNo = {0}", _InputData.CurrentDataNo)

        'V吊荷重が無い場合、V吊の検討結果は渡さない：帳票は V吊の欄を出力しない
        Dim vTables As String() = {AppConst.DT_RESULT_KAJU_FURIWAKE_V, AppConst.DT_RESULT_KAJU_FURIWAKE_SHUKEI_V, AppConst.DT_RESULT_TANI_OURYOKU_K_V,
                                   AppConst.DT_RESULT_JIKURYOKU_SHUKEI_V, AppConst.DT_RESULT_OURYOKU_V}
        For Each dt As DataTable In _ExamData.CalcDataSet.Tables
            ' Each result table becomes an unfiltered view keyed by its table name. When pVFlg is
            ' False, the five V-related tables are left out of the dictionary.
            If pVFlg OrElse Not vTables.Contains(dt.TableName) Then ret(dt.TableName) = AppBiz.GetDataView(_ExamData.CalcDataSet, dt.TableName, String.Empty)
        Next
        For Each dt As DataTable In New DataTable() {_InputData.InputBuzaiDataTable, _InputData.InputLoadPointDataTable, _InputData.InputNejiriSizeDataTable}
            ' A view of the same name replaces any earlier entry, because assigning through the
            ' indexer overwrites rather than throwing on a duplicate key.
            ret(dt.TableName) = New DataView(dt, WhereStr, Nothing, DataViewRowState.CurrentRows)
        Next
        '分割長は分割数まで
        ret(_InputData.InputBuzaiDivLengthDataTable.TableName) = New DataView(_InputData.InputBuzaiDivLengthDataTable,
                                                                               String.Format("{0} AND DivNo <= {1}", WhereStr, _InputData.GetCurrentBaseDataRow("DivCount")), Nothing, DataViewRowState.CurrentRows)
        Return ret
    End Function

#End Region

End Class
