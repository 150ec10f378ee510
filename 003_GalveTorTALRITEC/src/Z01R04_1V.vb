Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Z01R04_1V
    Inherits GrapeCity.ActiveReports.SectionReport

    Friend WithEvents TextBoxPB_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFU_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBU_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFU_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFU_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFU_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFU_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBU_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBU_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBU_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBU_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFU_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBU_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFD_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFD_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFD_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFD_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFD_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBD_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBD_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBD_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBD_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBD_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFD_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBD_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxShubetsuKbName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxBikou As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPageNo As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' Dim at class level makes these fields Private, so only this class's own Partial declarations
    ''' can read or set them. Nothing here assigns them. Until other code does, _BaseRow and
    ''' _CollectDataSource are Nothing, and any member access on them throws NullReferenceException.
    ''' </summary>
    Dim _BaseRow As DataRow
    ''' <summary>
    ''' A Dictionary(Of String, ...) built without a comparer matches keys ordinally and
    ''' case-sensitively, so two keys differing only in case are separate entries. The indexer
    ''' getter throws KeyNotFoundException for a missing key, and Add throws ArgumentException on a
    ''' duplicate. TryGetValue returns False instead of throwing, and the indexer setter overwrites.
    ''' A DataView stays live over its table, so rows added, removed or edited there show through
    ''' it.
    ''' </summary>
    Dim _CollectDataSource As Dictionary(Of String, DataView)
    ''' <summary>
    ''' An unassigned DateTime holds DateTime.MinValue, not the current time. Printing it before it
    ''' is set shows that minimum value instead of failing, so a wrong date on the page rather than
    ''' an error points to a missed assignment.
    ''' </summary>
    Dim _OutPutDateTime As DateTime
    ''' <summary>
    ''' Integer fields start at 0. A page number read before any assignment therefore shows as 0,
    ''' not 1.
    ''' </summary>
    Dim _CurrentPageNumber As Integer
    ''' <summary>
    ''' Like _CurrentPageNumber, this starts at 0 until assigned. Code that picks a subtitle or
    ''' branches on it gets the 0 case when nothing has set it.
    ''' </summary>
    Dim _TitleNo As Integer

End Class
