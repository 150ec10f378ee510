Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Z01R07_2_1
    Inherits GrapeCity.ActiveReports.SectionReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Friend WithEvents Label36 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label37 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label38 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label39 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label40 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label41 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label42 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label43 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label44 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label45 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label46 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label47 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label48 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label49 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label50 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label51 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label52 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label53 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents TextBoxVFT_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBT_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPFT_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPBT_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPFT_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPBT_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPFT_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPBT_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPFT_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPBT_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label54 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents TextBoxHFC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxHFT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxHBC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxHBT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPFC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPBC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPFT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPBT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label55 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label56 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label57 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label58 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label59 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label60 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label61 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label62 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label63 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label64 As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
