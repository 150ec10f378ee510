' Prepares a report that shows a DataView. The constructor first clears the text boxes in the
' Detail section and then assigns the DataSource. That assignment raises DataSourceChanged, whose
' handler passes the Detail controls and a field-to-control-name table to
' Share.ShareMethods.DataFieldsMapping.
Partial Public Class Z01R01_2

    ''' <summary>
    ''' Clearing must come before the DataSource assignment, because that assignment raises
    ''' DataSourceChanged.
    ''' </summary>
    Friend Sub New(ByVal pDataSource As DataView)
        MyBase.New()

        'この呼び出しは、デザイナで必要です。
        Me.InitializeComponent()

        '-----------------
        '帳票時の初期設定
        '-----------------
        ControlsInitialize()

        '******************
        '自動連結
        '******************
        Me.DataSource = pDataSource
    End Sub

    ''' <summary>
    ''' Builds a fresh table on each call that pairs eight field names with TextBox names, for
    ''' example "Display_L" with TextBoxBuzaiLength_L.
    ''' </summary>
    Private Function GetReportFieldMapping() As Collections.CollectionEx
        Dim pRet As New Collections.CollectionEx
        With pRet
            .Add("ShubetsuKbName", Me.TextBoxShubetsu.Name)
            .Add("BuzaiNo", Me.TextBoxBuzaiNo.Name)
            .Add("BuzaiSize", Me.TextBoxBuzaiSize.Name)
            .Add("Display_L", Me.TextBoxBuzaiLength_L.Name)
            .Add("BuzaiZaishitsu", Me.TextBoxBuzaiZaishitsu.Name)
            .Add("BoltSize", Me.TextBoxBoltSize.Name)
            .Add("BoltHonsuu", Me.TextBoxBoltHonsuu.Name)
            .Add("BoltZaishitsu", Me.TextBoxBoltZaishitsu.Name)
        End With
        Return pRet
    End Function

    Private Sub ControlsInitialize()
        ' Only TextBox controls are blanked; other control types keep their designed values.
        For Each pControl As GrapeCity.ActiveReports.SectionReportModel.ARControl In Detail.Controls
            Select Case True
                Case TypeOf pControl Is GrapeCity.ActiveReports.SectionReportModel.TextBox
                    CType(pControl, GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = String.Empty
            End Select
        Next
    End Sub

    Private Sub A14R01_2_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataSourceChanged
        ' A DataSource of Nothing skips the mapping.
        If Me.DataSource Is Nothing Then
            Exit Sub
        End If
        Share.ShareMethods.DataFieldsMapping(Me.Detail.Controls, Me.GetReportFieldMapping)
    End Sub

End Class
