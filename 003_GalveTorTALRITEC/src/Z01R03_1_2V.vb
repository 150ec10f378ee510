' Section report that blanks its detail text boxes, sorts the passed DataView by PointName and
' binds it; its DataSourceChanged handler then links the detail controls to data fields through a
' name map.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

Public Class Z01R03_1_2V

#Region " Windows フォーム デザイナで生成されたコード "
    Friend Sub New(ByVal pDataSource As DataView)
        MyBase.New()

        InitializeComponent()
        ' Runs after InitializeComponent, which fills the Detail controls that this loop walks.
        ControlsInitialize()

        ' Sort is set on the caller's own DataView object, so the caller sees this order as well.
        pDataSource.Sort = "PointName"
        MyBase.DataSource = pDataSource
    End Sub

#End Region

    Private Function GetReportFieldMapping() As Collections.CollectionEx
        Dim reportFields As New Collections.CollectionEx

        With reportFields
            ' Each pair links a data field name with the Name of a detail text box, for example
            ' field PointNo with TextBoxPointName.
            .Add("PointNo", TextBoxPointName.Name)
            .Add("TopFlgText", TextBoxTopFlg.Name)

            .Add("HFC", TextBoxHFC.Name)
            .Add("HFT", TextBoxHFT.Name)
            .Add("HBC", TextBoxHBC.Name)
            .Add("HBT", TextBoxHBT.Name)
            .Add("PF", TextBoxPF.Name)
            .Add("PB", TextBoxPB.Name)
            .Add("VFU", TextBoxVFU.Name)
            .Add("VFD", TextBoxVFD.Name)
            .Add("VBU", TextBoxVBU.Name)
            .Add("VBD", TextBoxVBD.Name)

        End With

        Return reportFields
    End Function

    Private Sub ControlsInitialize()
        Dim control As ARControl
        For Each control In Me.Detail.Controls
            ' Only text boxes are blanked; any other control in Detail keeps its designer value.
            Select Case True
                Case TypeOf control Is SectionReportModel.TextBox
                    DirectCast(control, SectionReportModel.TextBox).Value = String.Empty
            End Select
        Next
    End Sub

    Private Sub A14R03_1_2_DataSourceChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.DataSourceChanged
        ' Skips the mapping when DataSource is set to Nothing.
        If MyBase.DataSource Is Nothing Then Exit Sub
        Share.ShareMethods.DataFieldsMapping(Me.Detail.Controls, GetReportFieldMapping())
    End Sub

End Class
