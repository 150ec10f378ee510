' Fills five combo cells of this MultiRow template with the values of enums for message box
' buttons, icon, message box type, error dialog type and error exit type. The constructor runs the
' designer setup first and then calls ComboInitialize once per cell. Each call builds a code/name
' table from the enum and binds its default view through the shared combo settings. All five calls
' pass False, so labels come from the enum member names.
Imports System.ComponentModel
Imports Gslsn14
Imports GrapeCity.Win.MultiRow.InputMan
Imports GalveTor.GsData
Imports GalveTor.GsAttribute
Imports GalveTor.Share
Imports GalveTor.Win.Forms
Imports GalveTor.Win.Forms.MessageBoxError

''' <summary>
''' MultiRowテンプレート・メッセージマスターメンテナンス
''' </summary>
<ToolboxItem(True)>
Public Class MrMessageMainteBox : Inherits GrapeCity.Win.MultiRow.Template

    ''' <summary>
    ''' IDE用のコンストラクタです。
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ComboInitialize(GcComboBoxCellExMessageButton, GetType(System.Windows.Forms.MessageBoxButtons), False)
        ComboInitialize(GcComboBoxCellExMessageIcon, GetType(System.Windows.Forms.MessageBoxIcon), False)
        ComboInitialize(GcComboBoxCellExMessageBoxType, GetType(EnumMessageBoxType), False)
        ComboInitialize(GcComboBoxCellExErrorDialogType, GetType(MessageBoxError.EnumDialogType), False)
        ComboInitialize(GcComboBoxCellExErrorExitType, GetType(MessageBoxError.EnumExitType), False)

    End Sub

    ''' <summary>
    ''' コンボ初期化処理を行います。
    ''' </summary>
    ''' <param name="pCell">実行対象のコンボセル</param>
    ''' <param name="pEnumType">実行対象のEnum型</param>
    ''' <param name="pAttributeDisplayFlg">属性情報表示フラグ</param>
    ''' <remarks></remarks>
    Private Sub ComboInitialize(ByVal pCell As GalveTor.Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx, ByVal pEnumType As Type, ByVal pAttributeDisplayFlg As Boolean)
        ' Kb holds the integer value, Name the label, and KbName the combined "value：name" text.
        Dim lDtKbnList As New DataTable
        lDtKbnList.Columns.Add("Kb", GetType(System.Int32))
        lDtKbnList.Columns.Add("Name", GetType(System.String))
        lDtKbnList.Columns.Add("KbName", GetType(System.String))

        ' 引数で渡されるEnum型からデータセット
        Dim lEnumArray As Array = [System].Enum.GetValues(pEnumType)
        Dim lStrName() As String
        For Each lItem As System.Object In lEnumArray

            ' Attribute strings are read for every value but used only when the flag is set and
            ' they exist; then the first entry becomes the label.
            lStrName = GsAttribute.EnumStringAttribute.GetValues(CType(lItem, System.Enum))

            Dim lDtRow As DataRow = lDtKbnList.NewRow
            lDtRow("Kb") = CInt(lItem)
            If (pAttributeDisplayFlg AndAlso Not lStrName Is Nothing) Then
                lDtRow("Name") = lStrName(0)
            Else
                lDtRow("Name") = [System].Enum.GetName(lItem.GetType(), lItem)
            End If
            lDtRow("KbName") = String.Format("{0}：{1}", lDtRow("Kb"), lDtRow("Name"))
            ' Rows are skipped when the code already exists. MessageBoxIcon has several names for
            ' 16, such as Error, Hand and Stop, so only one "16：…" row is kept.
            If lDtKbnList.Select(String.Format("Kb = {0}", CInt(lItem))).Length = 0 Then
                lDtKbnList.Rows.Add(lDtRow)
            End If

        Next
        ' Accepting marks the added rows unchanged before the view is handed to the cell.
        lDtKbnList.AcceptChanges()

        ShareMethods.CommonComboCellSettings(pCell, 0, 2, lDtKbnList.DefaultView)
        pCell.Style.SelectionBackColor = Constant.COLOR_GRID_SELECTION_CELL
        pCell.Style.SelectionForeColor = Constant.COLOR_GRID_SELECTION_FOR

    End Sub

End Class
