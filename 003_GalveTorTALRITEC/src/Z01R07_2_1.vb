Imports GalveTor.GsData

''' <summary>
''' 軸力集計表
''' </summary>
Partial Public Class Z01R07_2_1

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Friend Sub New(ByVal pDataSource As DataView)

        ' この呼び出しは、Windows フォームデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で、初期化を追加します。
        Call Me.ControlsInitialize()

        Me.DataSource = pDataSource

    End Sub

    ''' <summary>
    ''' フィールドマッピングの取得（コントロール名から"TextBox"を除いたものがフィールド名）
    ''' </summary>
    Private Function GetReportFieldMapping(ByVal pControls As GrapeCity.ActiveReports.SectionReportModel.ControlCollection) As GalveTor.Collections.CollectionEx
        Dim rRetCollec As New GalveTor.Collections.CollectionEx
        For Each rCtrl As GrapeCity.ActiveReports.SectionReportModel.ARControl In pControls
            If TypeOf rCtrl Is GrapeCity.ActiveReports.SectionReportModel.TextBox Then
                rRetCollec.Add(Trim(rCtrl.Name.Replace("TextBox", String.Empty)), rCtrl.Name)
            End If
        Next
        Return rRetCollec
    End Function

    ''' <summary>
    ''' VB用ユーザーコントロールの初期化
    ''' </summary>
    Private Sub ControlsInitialize()
        For Each rSection As GrapeCity.ActiveReports.SectionReportModel.Section In New GrapeCity.ActiveReports.SectionReportModel.Section() {Me.ReportHeader1, Me.Detail}
            For Each rCtrl As GrapeCity.ActiveReports.SectionReportModel.ARControl In rSection.Controls
                If TypeOf rCtrl Is GrapeCity.ActiveReports.SectionReportModel.TextBox Then
                    DirectCast(rCtrl, GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = String.Empty
                End If
            Next
        Next
    End Sub

    Private Sub A14R07_2_1_DataSourceChanged(sender As Object, e As System.EventArgs) Handles Me.DataSourceChanged
        Try
            If Me.DataSource IsNot Nothing Then
                '-データのマッピング（荷重はレポートヘッダ、軸力は明細）
                For Each rSection As GrapeCity.ActiveReports.SectionReportModel.Section In New GrapeCity.ActiveReports.SectionReportModel.Section() {Me.ReportHeader1, Me.Detail}
                    GalveTor.Share.ShareMethods.DataFieldsMapping(rSection.Controls, Me.GetReportFieldMapping(rSection.Controls))
                Next
            End If
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

End Class
