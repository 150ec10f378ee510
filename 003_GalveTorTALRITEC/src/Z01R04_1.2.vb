' A section report built from three sections (page header, detail and page footer), each held in a
' WithEvents field so event handlers can attach to it.
Partial Public Class Z01R04_1
    Inherits GrapeCity.ActiveReports.SectionReport

    '''<summary>
    '''PageHeader の概要の説明です。
    '''</summary>
    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader

    '''<summary>
    '''Detail の概要の説明です。
    '''</summary>
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail

    '''<summary>
    '''PageFooter の概要の説明です。
    '''</summary>
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter

    ''' <summary>
    ''' Passes the disposing flag unchanged to the base report and releases nothing of its own.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    #Region "ActiveReports Designer generated code"

#End Region

End Class
