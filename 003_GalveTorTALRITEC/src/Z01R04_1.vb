Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Z01R04_1
    Inherits GrapeCity.ActiveReports.SectionReport

    Friend WithEvents TextBoxAV_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label37 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label43 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label44 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' From here on, each row's sixth column is declared as its F and B value boxes followed by
    ''' their K_ boxes. The K_ boxes keep the same suffix as the value boxes they pair with.
    ''' </summary>
    Friend WithEvents TextBoxHFC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxHBC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label45 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents TextBoxK_HFC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxK_HBC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxHFT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxHBT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label46 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents TextBoxK_HFT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxK_HBT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPF_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPB_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFU_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBU_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label47 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents TextBoxK_PF_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxK_PB_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label48 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents TextBoxK_VFU_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxK_VBU_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFD_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBD_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label67 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents TextBoxK_VFD_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxK_VBD_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox

#Region "メンバー定数、変数"

    '遅延用
    Dim _BaseRow As DataRow

    'インターフェイスの参照用
    Dim _CollectDataSource As Dictionary(Of String, DataView)

    '出力日付
    Private _OutPutDateTime As DateTime

    '現在のページ番号
    Dim _CurrentPageNumber As Integer

    ''' <summary>
    ''' As an Integer field this reads 0 until something assigns it. Any code that reads it first
    ''' sees 0.
    ''' </summary>
    Private _TitleNo As Integer

#End Region

End Class
