' Renders a DataView as a section report, sorted by UniqueID, and colours check values on each
' detail row. The constructor blanks every detail text box, then assigns the data source, whose
' DataSourceChanged handler binds each text box to the field named by its control name. On each
' Detail format, the DisplaySafe_C and DisplaySafe_T values are judged by AppBiz.IsSafeHantei_Mage
' against the row's SettingSafe value, and TextBoxStrengeError turns red if any of them fails.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel
Imports GalveTor.Share.ShareMethods

Imports Sn = GalveTor.Share.ConvertSn

Imports GalveTor.Collections
Imports GalveTor.GsData

Partial Public Class Z01R07_3

#Region "定数宣言"
#End Region

#Region "メンバ変数"




#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub New(ByVal pDataSource As DataView)

        ' この呼び出しは、Windows フォームデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で、初期化を追加します。
        '-フィールド初期化
        Call Me.ControlsInitialize()


        ' The sort is applied before assignment, so rows print in ascending UniqueID order.
        pDataSource.Sort = "UniqueID ASC"
        Me.DataSource = pDataSource

    End Sub
#End Region

#Region "サブルーチン"
    ''' <summary>
    ''' フィールドマッピングの取得
    ''' </summary>
    ''' <remarks></remarks>
    Private Function GetReportFieldMapping() As CollectionEx

        Dim rRetCollec As New CollectionEx
        Dim rFieldName As String
        Dim rCtrl As ARControl
        Dim rTxtCtrl As SectionReportModel.TextBox


        With rRetCollec
            For Each rCtrl In Me.Detail.Controls
                Select Case (True)
                    Case TypeOf rCtrl Is SectionReportModel.TextBox
                        rTxtCtrl = DirectCast(rCtrl, SectionReportModel.TextBox)

                        ' The field name is taken from the control name, so "TextBoxDisplaySafe_C"
                        ' maps to the field "DisplaySafe_C"; every "TextBox" occurrence is
                        ' removed.
                        rFieldName = Trim(rTxtCtrl.Name.Replace("TextBox", String.Empty))
                        ' Key is the field name and item is the control name; DataFieldsMapping
                        ' uses this map to bind the detail controls.
                        .Add(rFieldName, rTxtCtrl.Name)

                End Select
            Next
        End With

        Return rRetCollec
    End Function


    ''' <summary>
    ''' VB用ユーザーコントロールの初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ControlsInitialize()

        Dim rCtrl As ARControl

        For Each rCtrl In Me.Detail.Controls
            Select Case (True)
                Case TypeOf rCtrl Is SectionReportModel.TextBox
                    With DirectCast(rCtrl, SectionReportModel.TextBox)
                        ' Clears the design-time text so that a box with no bound field prints
                        ' empty.
                        .Value = String.Empty
                    End With

            End Select
        Next

    End Sub

    Private Sub A14R07_3_DataSourceChanged(sender As Object, e As System.EventArgs) Handles Me.DataSourceChanged

        Try
            ' Binding is skipped when the data source is cleared to Nothing.
            If Me.DataSource Is Nothing = False Then
                Dim rMap As CollectionEx
                rMap = Me.GetReportFieldMapping()

                '-データのマッピング
                Call DataFieldsMapping(Me.Detail.Controls, rMap)
            End If

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try

    End Sub

    Private Sub Detail_Format(sender As Object, e As System.EventArgs) Handles Detail.Format

        Try
            Dim isNotOK As Boolean = False
            ' Read once per row and shared by both checked fields below.
            Dim settingSafeHantei As Decimal = Sn.ToDecimalEx(Me.Fields("SettingSafe").Value)

            '指定設定による裕度判定
            For Each ctrl As ARControl In DirectCast(sender, SectionReportModel.Detail).Controls
                Select Case True
                    Case TypeOf ctrl Is SectionReportModel.TextBox
                        Dim chkValue As Decimal = 0
                        With DirectCast(ctrl, SectionReportModel.TextBox)
                            Select Case .DataField
                                ' Matched by DataField, so this only works after DataSourceChanged
                                ' has done the binding.
                                Case "DisplaySafe_C", "DisplaySafe_T"
                                    chkValue = Sn.ToDecimalEx(.Value)
                                    If AppBiz.IsSafeHantei_Mage(New Decimal() {chkValue}, settingSafeHantei) = False Then
                                        .ForeColor = Color.Red
                                        isNotOK = True
                                    Else
                                        ' Black is set again explicitly because the same controls
                                        ' are reused for every row; without it, red from one row
                                        ' would carry over to the next.
                                        .ForeColor = Color.Black
                                    End If
                            End Select
                        End With
                End Select
            Next

            ' One failing value on the row is enough to turn the error box red; otherwise it is
            ' blue.
            If isNotOK = True Then
                Me.TextBoxStrengeError.ForeColor = Color.Red
            Else
                Me.TextBoxStrengeError.ForeColor = Color.Blue
            End If

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try

    End Sub


#End Region

End Class
