<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Z01R07_2
    Inherits GrapeCity.ActiveReports.SectionReport

    Friend WithEvents TextBoxHFC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxHFT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxHBC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxHBT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPF_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPB_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFU_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFD_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBU_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBD_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label46 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label51 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label52 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents TextBoxK_HFC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxK_HFT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label57 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents TextBoxK_PF_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label58 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label63 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label64 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents TextBoxK_VFU_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxK_VFD_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxK_HBC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxK_HBT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxK_PB_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxK_VBU_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxK_VBD_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
End Class
