' Binds report fields to the detail band's controls and colors safety-factor values on each
' printed record. When the data source changes, the report's field mapping is applied to the
' detail controls. On each detail format, the values bound to DisplaySafe_C and DisplaySafe_T are
' checked against that record's SettingSafe through AppBiz.IsSafeHantei_Mage. A failing value
' turns red and a passing one black, and any failure turns TextBoxStrengeError red, otherwise
' blue. Exceptions in either handler are shown through MyMessage instead of being rethrown.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel
Imports System.Data.SqlClient
Imports GalveTor.Array
Imports GalveTor.GsData
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Extensibility
Imports GalveTor.Share
Imports GalveTor.Collections


Imports GrapeCity.ActiveReports.Export.Pdf.Section
Imports GrapeCity.ActiveReports.Export

Partial Public Class Z01R07_3Q
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Empties the value of each text box in the detail band; other control types keep their
    ''' contents.
    ''' </summary>
    Private Sub ControlsInitialize()
        For Each item As ARControl In Detail.Controls
            Select Case True
                Case TypeOf item Is TextBox
                    Dim txt As TextBox = CType(item, TextBox)
                    txt.Value = String.Empty
            End Select
        Next


    End Sub

    Private Sub A14R07_3_DataSourceChanged(sender As Object, e As EventArgs) Handles Me.DataSourceChanged

        Try

            ' Mapping is skipped when the data source is cleared, because there are no fields to
            ' map.
            If Me.DataSource Is Nothing Then Exit Sub
            Dim fl As CollectionEx = Me.GetReportFieldMapping
            DataFieldsMapping(Detail.Controls, fl)

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try

    End Sub

    '===================================================================================
    Private Sub Detail_Format(sender As Object, e As EventArgs) Handles Detail.Format

        Try

            '--------------------------------------------------------------
            '表示（安全率不足 赤文字）
            '--------------------------------------------------------------

            Dim hanteiFlg As Boolean = False        '判定ＮＧフラグ

            '安全率
            Dim dSettingSafe As Decimal = ConvertSn.ToDecimalEx(DirectCast(Me.Fields("SettingSafe").Value, Object))

            ' The sender is the detail section being formatted, so only its controls are checked
            ' for the current record.
            For Each oCrtl As ARControl In DirectCast(sender, Detail).Controls
                Select Case True
                    Case TypeOf oCrtl Is TextBox
                        Dim iSafe As Decimal = 0
                        Dim txtBox As TextBox = CType(oCrtl, TextBox)
                        Select Case txtBox.DataField
                            Case "DisplaySafe_C", "DisplaySafe_T"
                                '値取得
                                iSafe = ConvertSn.ToDecimalEx(DirectCast(txtBox.Value, Object))
                                ' The single value is wrapped in a one-element array because the
                                ' check takes an array of values.
                                Dim wkData(0) As Decimal
                                wkData(0) = iSafe
                                '比較
                                Select Case AppBiz.IsSafeHantei_Mage(wkData, dSettingSafe)
                                    ' A False result falls through to the red coloring below,
                                    ' while True sets black and moves on to the next control.
                                    Case False
                                    Case True
                                        '正常（黒文字）
                                        txtBox.ForeColor = Color.Black
                                        Continue For
                                    Case Else
                                        Continue For
                                End Select
                                '異常（赤文字）
                                txtBox.ForeColor = Color.Red
                                ' Recording one failure is enough for the summary box to be
                                ' flagged after the loop.
                                hanteiFlg = True
                            Case Else
                        End Select
                    Case Else
                End Select
            Next

            ' The flag is reset on every Format call, so the summary color reflects only the
            ' current record.
            If hanteiFlg = True Then
                '判定ＮＧ
                Me.TextBoxStrengeError.ForeColor = Color.Red
            Else
                Me.TextBoxStrengeError.ForeColor = Color.Blue
            End If

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try

    End Sub

End Class
