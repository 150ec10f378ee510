' A dialog that converts a number from one unit to another, using a conversion type picked in a
' combo box. The constructor fills the combo from ToolsData.GetTaniTransTypeItems and sets the
' before and after unit labels from the selected row. Once the form is shown, each change of
' selection refreshes the labels and converts again. The first button also runs the conversion. A
' conversion reads GcNumberEx1, passes it with the selected type to the inherited TaniTrans, and
' writes the result to GcNumberEx2.
Imports GrapeCity.Win.Editors
Imports GalveTor.Share
Imports GalveTor.Win.Forms
Imports GalveTor.Win.Forms.ValroRo

Public Class DlgCaluculator
    Inherits TaniHenkanCalculatorBoxBase

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        TransferTypeSettings()


    End Sub
    Private Sub DlgCaluculator_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.StartPosition = FormStartPosition.Manual
        ' Centers the dialog over its owner using integer division, so an owner at X 100 and 800
        ' wide with a dialog 400 wide gives X 300. Owner must be set, because a Nothing owner
        ' throws here.
        Me.Location = New Point(Me.Owner.Location.X + (Me.Owner.Width - Me.Width) \ 2,
                                Me.Owner.Location.Y + (Me.Owner.Height - Me.Height) \ 2)
    End Sub

    Private Sub DlgCaluculator_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The handler is attached only after the form is shown, so selection changes raised during
        ' construction, such as those from CommonComboSettings, don't run a conversion.
        AddHandler GcComboBoxExHenkanJoukenKb.SelectedValueChanged, AddressOf GcComboBoxExHenkanJoukenKb_SelectedValueChanged
    End Sub
    Private Sub DlgCaluculator_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub GcComboBoxExHenkanJoukenKb_SelectedValueChanged(sender As Object, e As EventArgs)
        TransferUnitTextInitialize()
        Transfer()
    End Sub
    Private Sub TransferTypeSettings()

        Dim dtvHenkanJoukenDataView As DataView = Nothing
        Dim drvHenkanJoukenDataRowView As DataRowView = Nothing

        dtvHenkanJoukenDataView = ToolsData.GetTaniTransTypeItems()
        ' The combo must be filled before TransferUnitTextInitialize reads its selected row.
        CommonComboSettings(GcComboBoxExHenkanJoukenKb, 0, 2, dtvHenkanJoukenDataView, True)

        TransferUnitTextInitialize()
    End Sub
    Private Sub TransferUnitTextInitialize()
        Dim drvHenkanJoukenDataRowView As DataRowView = GcComboBoxExHenkanJoukenKb.SelectedItemRowView

        ' With no selected row, the labels keep whatever text they had before.
        If drvHenkanJoukenDataRowView IsNot Nothing Then
            Me.LabelExTaniBefore.Text = Convert.ToString(drvHenkanJoukenDataRowView.Item("BeforeText"))
            Me.LabelExTaniAfter.Text = Convert.ToString(drvHenkanJoukenDataRowView.Item("AfterText"))
        End If

    End Sub
    Private Sub Transfer()
        Dim decTransValue As Decimal
        Dim intSubValue As EnumTaniTransType

        ' With no conversion type chosen, this returns before GcNumberEx2 is cleared, so an
        ' earlier result stays visible.
        If String.IsNullOrEmpty(Me.GcComboBoxExHenkanJoukenKb.Text) Then Return
        ' An empty value or zero returns early and leaves GcNumberEx2 cleared.
        Me.GcNumberEx2.Value = Nothing
        If Me.GcNumberEx1.Value IsNot Nothing Then
            If Me.GcNumberEx1.Value.Value = 0 Then
                Return
            Else
                ' SelectedValue from the data view must cast to EnumTaniTransType, or the cast
                ' throws.
                intSubValue = CType(Me.GcComboBoxExHenkanJoukenKb.SelectedValue, EnumTaniTransType)
                decTransValue = TaniTrans(Me.GcNumberEx1.Value.Value, intSubValue)
                Me.GcNumberEx2.Value = decTransValue
            End If
        End If
    End Sub

    Private Sub ButtonFunctionEx1_Click(sender As Object, e As EventArgs) Handles ButtonFunctionEx1.Click
        Try
            ' Any exception from the conversion is shown to the user, and the result stays
            ' cleared.
            Transfer()
        Catch ex As Exception
            GalveTor.GsData.MyMessage.MessageShow(ex)
        End Try

    End Sub

    Private Sub ButtonFunctionEx2_Click(sender As Object, e As EventArgs) Handles ButtonFunctionEx2.Click
        Try
            ' Closing through this button always reports Cancel to the caller.
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        Catch ex As Exception

        End Try


    End Sub
End Class
