Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel

''' <summary>
''' 節点荷重振分表（振分後）
''' </summary>
Public Class Z01R03_1_2

    ' DataViewを受け取るコンストラクタ
    Friend Sub New(ByVal pDataSource As DataView)
        MyBase.New()

        InitializeComponent()

        ControlsInitialize()

        pDataSource.Sort = "PointName"
        MyBase.DataSource = pDataSource
    End Sub

    Private Function GetReportFieldMapping() As Collections.CollectionEx
        Dim reportFields As New Collections.CollectionEx

        ' キー = DataSource.Column.Name
        With reportFields
            .Add("PointName", TextBoxPointName.Name)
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
        For Each control As ARControl In Me.Detail.Controls
            Select Case True
                Case TypeOf control Is SectionReportModel.TextBox
                    DirectCast(control, SectionReportModel.TextBox).Value = String.Empty
            End Select
        Next
    End Sub

    Private Sub A14R03_1_2_DataSourceChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.DataSourceChanged
        If MyBase.DataSource Is Nothing Then Exit Sub
        Share.ShareMethods.DataFieldsMapping(Me.Detail.Controls, GetReportFieldMapping())
    End Sub

End Class
