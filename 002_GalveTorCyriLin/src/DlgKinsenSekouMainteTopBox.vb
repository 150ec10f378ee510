' Lists records loaded through an OleDb connection in a multi-row grid, filters them live from the
' search conditions, and lets the user create, edit or delete a record. The constructor opens the
' connection and calls SetData. SetData sets up the grid mapping and binds a fresh DataView, and
' SetListFilter then applies the search conditions to that view, so it must run again after every
' rebind. Each add, edit or delete that completes sets FormResult to OK, and FormClosing turns
' that into the dialog result, so the caller can tell whether anything changed.
Imports GalveTor.Share.AppProperty
Imports GalveTor.CustomException
Imports GalveTor.GsData
Imports GrapeCity.Win.MultiRow
Imports GalveTor.Win.Forms
Imports OleDb
Imports GalveTor.Collections


Public Class DlgKinsenSekouMainteTopBox
    Inherits MainteBoxBaseEx

    ''' <summary>緊線施工データコネクション</summary>
    Private _Conn As OleDbConnection = Nothing

    ''' <summary>フォームの戻り値</summary>
    Private FormResult As DialogResult = DialogResult.None

#Region "引数取得DMConst"
    ''' <summary>
    ''' Replaced in the constructor by the caller's value. It is used to build the list SQL and is
    ''' passed on to the delete call and to the detail dialog.
    ''' </summary>
    Private Property CurStDMConst As New StructDMConst
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' The connection must exist before SetData runs, because SetData queries through it straight
    ''' away.
    ''' </summary>
    Public Sub New(ByVal pStDMConst As StructDMConst)

        InitializeComponent()

        'DMConst取得
        CurStDMConst = pStDMConst

        '接続文字列作成（緊線施工）
        _Conn = New OleDbConnection(GetConnectionString(pStDMConst._DM_KINSENSEKOU))

        '画面初期表示
        SetData(Me)
    End Sub
#End Region


    ''' <summary>
    ''' フォームクロージング処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DlgKinsenSekouMainteTopBox_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Every way of closing, including the title-bar button, ends as Cancel unless at least one
        ' add, edit or delete completed while the form was open.
        If Me.FormResult <> Windows.Forms.DialogResult.OK Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub


    ''' <summary>
    ''' フォームシュッド処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DlgKinsenSekouMainteTopBox_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' WinForms raises Shown only on the first display. The later Hide/Show pairs therefore do
        ' not attach this handler twice, and text changes made before first display do not filter.
        AddHandler GcTextBoxExSearchText.TextChanged, AddressOf GcTextBoxExText_TextChanged
    End Sub


    ''' <summary>
    ''' 削除ボタン押下時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ButtonFunctionEx1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFunctionEx1.Click

        Try

            Dim result As DialogResult = Nothing

            '削除確認メッセージ
            result = MyMessage.MessageShowForEnum(MessageEnum.EnumMessage.C00105, Nothing)

            ' Only Yes carries on; any other answer leaves the data and FormResult unchanged.
            If result = Windows.Forms.DialogResult.Yes Then

                '削除処理を呼び出し
                Dim dt As DataTable

                '選択しているIndex
                Dim iNowSelectIndex As Integer = GcMultiRowEx1.CurrentRow.Index


                '明細データを削除する
                ToolsBiz.DataDelete_KinsensekoMasterAndDetail(Me._Conn, CType(GcMultiRowEx1.SelectedRows(0).DataBoundItem, DataRowView).Row, CurStDMConst)

                '完了メッセージ
                MyMessage.MessageShowForEnum(MessageEnum.EnumMessage.I00003, Nothing)

                '再検索（全件）
                Dim str As String = ToolsBiz.GetSQL_DlgKinsenSekouTop(CurStDMConst, String.Empty)
                ' Reloads every row with an empty condition. The new DefaultView has no RowFilter,
                ' so SetListFilter reapplies the search conditions.
                dt = ToolsBiz.GetTable(Me._Conn, String.Empty, str)

                'NullでなければGridにBIND
                If Not dt Is Nothing Then

                    GcMultiRowEx1.DataSource = dt.DefaultView

                    SetListFilter()
                End If

                If GcMultiRowEx1.Rows.Count > 0 Then

                    ' Example: with 5 rows, deleting index 4 leaves 4 rows, and 3 < 4 selects the
                    ' last row, index 3. Deleting index 2 leaves 4 rows, and 3 >= 2 selects index
                    ' 2, the row that followed the deleted one.
                    If GcMultiRowEx1.Rows.Count - 1 >= iNowSelectIndex Then

                        GcMultiRowEx1.CurrentCell = GcMultiRowEx1.Rows(iNowSelectIndex).Cells(0)
                        GcMultiRowEx1.Rows(iNowSelectIndex).Cells(0).Selected = True

                    Else

                        GcMultiRowEx1.CurrentCell = GcMultiRowEx1.Rows(GcMultiRowEx1.Rows.Count - 1).Cells(0)
                        GcMultiRowEx1.Rows(GcMultiRowEx1.Rows.Count - 1).Cells(0).Selected = True

                    End If

                End If

                '戻り値をセット（選択状態にするため）
                Me.FormResult = Windows.Forms.DialogResult.OK

            End If

        Catch ex As Exception

            ' Errors are shown rather than rethrown, and FormResult stays as it was when the
            ' delete fails.
            MyMessage.MessageShow(ex)

        End Try
    End Sub


    ''' <summary>
    ''' 変更/確認ボタン押下
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ButtonFunctionEx2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFunctionEx2.Click


        Try
            Dim Target As Win.Forms.GSMultiRow.GcMultiRowEx = Me.GcMultiRowEx1

            Dim selview As DataRowView = Nothing

            '未選択の場合
            If Me.GcMultiRowEx1.SelectedRows.Count = 0 Then
                ' MyException goes to the Catch below, so an empty selection just shows a message.
                Throw New MyException(MessageEnum.EnumMessage.E01110, Nothing)
            Else
                selview = CType(Me.GcMultiRowEx1.SelectedRows(0).DataBoundItem, DataRowView)
            End If


            ' メンテナンス画面の表示
            Using frm As DlgKinsenSekouMainteBox = New DlgKinsenSekouMainteBox(selview, Win.Forms.FormsEnum.FormMode.IsEdit, Me.CurStDMConst, 0)
                ' The list is hidden while the detail dialog is open. Finally shows it again even
                ' if the dialog throws.
                Me.Hide()
                Try
                    If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        ' The row returned by the detail dialog replaces the original. If the
                        ' dialog is not confirmed, selview keeps the row that was selected.
                        selview = frm.SelectRowView
                        SetData(Me)
                        SetListFilter()

                        '戻り値をセット（選択状態にするため）
                        Me.FormResult = Windows.Forms.DialogResult.OK
                    End If
                Finally
                    Me.Show()
                End Try
            End Using

            If Not selview Is Nothing Then
                ' After the rebind, the row is found again by its Key column and the line-number
                ' cell, the same pairing that CreateMapping sets up.
                Target.SelectionCurrentCell(selview, "Key", MrKinsenSekouMainteTopBox1.LabelCellLineNo.Name)
            End If

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub


    ''' <summary>
    ''' 新規ボタン押下
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ButtonFunctionEx3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFunctionEx3.Click

        Try

            'ダイアログを開く前に何基構築かを確認する。
            Dim _intTowerCount As Integer = 0
            Using frm As DlgKinsenSekouMainteHowManyTowers = New DlgKinsenSekouMainteHowManyTowers()
                ' Cancel stops here, before the detail dialog opens. Any other result takes the
                ' count entered.
                If frm.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                Else
                    _intTowerCount = frm._TettouCount
                End If
            End Using

            '新規入力画面の表示
            Dim Target As Win.Forms.GSMultiRow.GcMultiRowEx = Me.GcMultiRowEx1

            Dim selview As DataRowView = Nothing
            ' New mode starts with no row view and passes the chosen count, whereas edit mode
            ' passes 0.
            Using frm As DlgKinsenSekouMainteBox = New DlgKinsenSekouMainteBox(selview, Win.Forms.FormsEnum.FormMode.IsNew, Me.CurStDMConst, _intTowerCount)
                Me.Hide()
                Try
                    If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        selview = frm.SelectRowView
                        SetData(Me)
                        SetListFilter()

                        '戻り値をセット（選択状態にするため）
                        Me.FormResult = Windows.Forms.DialogResult.OK
                    End If
                Finally
                    Me.Show()
                End Try
            End Using

            ' A cancelled new entry leaves selview as Nothing, so the selection is not changed.
            If Not selview Is Nothing Then
                Target.SelectionCurrentCell(selview, "Key", MrKinsenSekouMainteTopBox1.LabelCellLineNo.Name)
            End If

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 終了ボタン押下
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ButtonEx1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEx1.Click

        Try

            ' Close raises FormClosing, which decides the final DialogResult.
            Me.Close()

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub


    ''' <summary>
    ''' マッピングを作成
    ''' </summary>
    ''' <returns>コレクション</returns>
    ''' <remarks></remarks>
    Private Function CreateMapping() As CollectionEx

        Dim col As New CollectionEx

        With col
            ' Maps a data column to the template cell that shows it. The Key column is also used
            ' to find rows again after a reload.
            .Add("Key", MrKinsenSekouMainteTopBox1.LabelCellLineNo.Name)
            .Add("LineName", MrKinsenSekouMainteTopBox1.LabelCellLineName.Name)
        End With

        Return col
    End Function

    ''' <summary>
    ''' データをセット
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub SetData(ByVal pFrm As DlgKinsenSekouMainteTopBox)

        ' This method is Shared but reaches the form's private members through pFrm. It does not
        ' apply the search filter; callers that need one call SetListFilter afterwards. When the
        ' query returns Nothing, the grid keeps its previous source.
        Dim dt As DataTable

        Dim mapping As CollectionEx = pFrm.CreateMapping()
        ToolsBiz.SearchGridSettings(pFrm.GcMultiRowEx1, mapping, pFrm.MrKinsenSekouMainteTopBox1)

        Dim str As String = ToolsBiz.GetSQL_DlgKinsenSekouTop(pFrm.CurStDMConst, String.Empty)

        dt = ToolsBiz.GetTable(pFrm._Conn, String.Empty, str)

        'NullでなければGridにBIND
        If Not dt Is Nothing Then

            pFrm.GcMultiRowEx1.DataSource = dt.DefaultView

        End If

    End Sub


    ''' <summary>
    ''' Any exception from filtering while the user types, such as an expression the DataView cannot
    ''' parse, is ignored, so no message appears.
    ''' </summary>
    Private Sub GcTextBoxExText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            Call SetListFilter()

        Catch ex As Exception

        End Try

    End Sub


    Private Sub SetListFilter()

        'フィルターを設定
        Dim ConditionalExpression As String = String.Empty

        '検索条件セット
        ConditionalExpression = Me.FieldConditionMapping1.ConditionalExpression

        ' The keywords are stripped so that only the condition remains for DataView.RowFilter.
        ' Replace is case-sensitive and removes each occurrence anywhere in the string.
        ConditionalExpression = ConditionalExpression.Replace("WHERE", String.Empty)
        ConditionalExpression = ConditionalExpression.Replace("HAVING", String.Empty)

        ' In this form DataSource is only ever assigned a DataTable's DefaultView, so the cast
        ' below matches whatever is bound.
        If Not Me.GcMultiRowEx1.DataSource Is Nothing Then

            CType(Me.GcMultiRowEx1.DataSource, DataView).RowFilter = ConditionalExpression
        End If
    End Sub


    ''' <summary>
    ''' GCマルチローダブルクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GcMultiRowEx1_CellMouseDoubleClick(ByVal sender As System.Object, ByVal e As GrapeCity.Win.MultiRow.CellMouseEventArgs) Handles GcMultiRowEx1.CellMouseDoubleClick

        ' Double-clicking uses the same path as the edit button, including its check that a row is
        ' selected.
        Try

            '変更/確認ボタンClickにする
            Me.ButtonFunctionEx2.PerformClick()

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try

    End Sub


    ''' <summary>
    ''' エンターキーでタブ移動
    ''' </summary>
    ''' <param name="msg"></param>
    ''' <param name="keyData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        Try


            ' When a button has focus, Enter keeps its normal behaviour and presses the button.
            If (TypeOf Me.ActiveControl Is Win.Forms.ObtaTra.ButtonEx Or _
               TypeOf Me.ActiveControl Is Win.Forms.ObtaTra.ButtonFunctionEx Or _
               TypeOf Me.ActiveControl Is Button) Then
                '' 押下中のボタンでない場合、Enter を Tab と見なす

            Else

                If keyData = Keys.Enter Then

                    ' Moves forward through tab stops, including nested controls, and wraps from
                    ' the last back to the first. Returning True consumes the key.
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                    Return True
                End If
            End If

            ' Shift+Enter does not equal Keys.Enter, so it reaches this point for every control,
            ' buttons included, and moves backwards.
            If keyData = CType((Keys.Enter Or Keys.Shift), Keys) Then

                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

                Return True

            End If


        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try

        ' All other keys go through the base class's normal processing.
        Return MyBase.ProcessCmdKey(msg, keyData)


    End Function


End Class
