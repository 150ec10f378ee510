Imports GrapeCity.ActiveReports.SectionReportModel

''' <summary>
''' 節点荷重振分表（振分後）
''' V吊荷重の振分表（Z01R03_1_2V）と同じ表で、見出しと載荷点の項目（PointName）が異なる
''' </summary>
Public Class Z01R03_1_2
    Inherits Z01R03_1_2V

    ' DataViewを受け取るコンストラクタ
    Friend Sub New(ByVal pDataSource As DataView)
        MyBase.New(pDataSource)

        ' Controls are matched by name in every section, so renaming a base-report control
        ' silently stops this override.
        For Each s As Section In Me.Sections
            For Each c As ARControl In s.Controls
                Select Case c.Name
                    Case "Label2" : DirectCast(c, Label).Text = "載荷点"
                    Case "Label4" : DirectCast(c, Label).Text = "載荷荷重（ 振分後 ）"
                    ' The cell is rebound to the PointName column, so the passed DataView is
                    ' expected to supply that column.
                    Case "TextBoxPointName" : c.DataField = "PointName"
                End Select
            Next
        Next
    End Sub

End Class
