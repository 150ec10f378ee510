Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Z01R04_2V
    Inherits GrapeCity.ActiveReports.SectionReport

#Region "ActiveReports デザイナで必要です。"

    ''' <summary>
    ''' The page sections are Private, so only this class can reach them. The group sections and
    ''' controls are Friend, so other code in the same assembly can set their values. WithEvents on
    ''' every field lets Handles clauses in this class bind to their events. Removing WithEvents
    ''' from a field breaks any Handles clause on it at compile time.
    ''' </summary>
    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents TextBoxPBC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPFT_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPFT_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPFT_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPFT_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPFT_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPBT_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPBT_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPBT_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPBT_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPBT_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPFT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxPBT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' These fields are declared in a different order from the H and P groups. The order of field
    ''' declarations has no effect in Visual Basic, so it does not change how the boxes behave or
    ''' where they print.
    ''' </summary>
    Friend WithEvents TextBoxVFC_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBC_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFC_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFC_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFC_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFC_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBC_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBC_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBC_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBC_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBC_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFT_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFT_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFT_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFT_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFT_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBT_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBT_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBT_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBT_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBT_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVFT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxVBT_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' There are four total boxes, numbered 1 to 4. They sit apart from the six-index result
    ''' groups, so their numbering does not line up with the 1 to 6 suffixes above.
    ''' </summary>
    Friend WithEvents TextBoxSum_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxSum_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxSum_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxSum_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBoxBikou As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Because the page number box is Friend, code elsewhere in the assembly could write to it. It
    ''' should be filled in one place only, so two writers do not overwrite each other's value.
    ''' </summary>
    Friend WithEvents TextBoxPageNo As GrapeCity.ActiveReports.SectionReportModel.TextBox

#End Region

#Region "変数定義"

    '単一行保持用
    Private _BaseRow As DataRow

    '複数行保持用
    Private _CollectDataSource As Dictionary(Of String, DataView)

    '印刷日時
    Private _OutPutDateTime As DateTime

    'ページ数格納用
    Private _CurrentPageNumber As Integer

    'タイトルページフラグ
    Private _TitleNo As Integer

#End Region

    'セクション レポートがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Passing the same disposing flag on lets the base SectionReport run its own cleanup of
        ' sections and controls. Dropping this call skips that cleanup. This override does nothing
        ' else, so the fields in the variable region are left as they are when the report is
        ' disposed.
        MyBase.Dispose(disposing)
    End Sub

End Class
