Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel
Partial Public Class Z01R07_3Q
    Inherits GrapeCity.ActiveReports.SectionReport
    ''' <summary>
    ''' Declared WithEvents, so a method of this class can handle this section's events through a
    ''' Handles clause. Like every field here, it holds Nothing until a control object is assigned
    ''' to it.
    ''' </summary>
    Private WithEvents ReportHeader1 As GrapeCity.ActiveReports.SectionReportModel.ReportHeader
    Private WithEvents ReportFooter1 As GrapeCity.ActiveReports.SectionReportModel.ReportFooter
    ''' <summary>
    ''' Label fields play no part in the column mapping built by GetReportFieldMapping, which keys
    ''' on text box names only. Renaming, adding or removing a label never changes which column a
    ''' text box is tied to.
    ''' </summary>
    Private WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label23 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label21 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label22 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label29 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label42 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label30 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label31 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label32 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label33 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label34 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label35 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label36 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label37 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label38 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label39 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label40 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label41 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Each result box name is "TextBox" plus the data column it shows, so the column name can be
    ''' worked out from the box name.
    ''' </summary>
    Private WithEvents TextBoxPointName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Maps to column "FBTypeName". Only the "TextBox" text is removed; the letter case of the rest
    ''' stays exactly as written.
    ''' </summary>
    Private WithEvents TextBoxFBTypeName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Yields column "DivLength_LS_P". Underscores are kept as part of the column name, so this box
    ''' is tied only to a name with the same underscores.
    ''' </summary>
    Private WithEvents TextBoxDivLength_LS_P As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxDivLength_ML_P As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' K_P, K_V and the later K_H give columns "K_P", "K_V" and "K_H". The order of these field
    ''' declarations does not set the order of the mapping list, which follows the order of
    ''' Detail.Controls.
    ''' </summary>
    Private WithEvents TextBoxK_P As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxK_V As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxM_Mp As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxM_Mv As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxM_SigmaM As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Jikuryoku_Nc and Jikuryoku_Nt stay two separate entries, "Jikuryoku_Nc" and "Jikuryoku_Nt",
    ''' because their names still differ once "TextBox" is stripped.
    ''' </summary>
    Private WithEvents TextBoxJikuryoku_Nc As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxJikuryoku_Nt As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxBuzaiSize As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxBuzaiZaishitsu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxBuzaiLength_Lk As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxBuzai_r As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxBuzai_Lk_r As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxBuzai_Omega As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxBuzaiDanmenK As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxBuzaiDanmenseki As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxDanmenA_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Sigma_1 to Sigma_3 give "Sigma_1", "Sigma_2" and "Sigma_3". Replace leaves digits and
    ''' underscores untouched, so the numeric suffix survives into the column name.
    ''' </summary>
    Private WithEvents TextBoxSigma_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxSigma_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxSigma_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxSigma_C As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxSigma_T As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxOuryokudo_CaC As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxOuryokudo_CaT As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxDisplaySafe_C As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxDisplaySafe_T As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Maps to the column name "StrengeError" exactly as spelled in this field name. Renaming the
    ''' field changes the column it is tied to.
    ''' </summary>
    Private WithEvents TextBoxStrengeError As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxBikou As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Declared apart from M_Mp and M_Mv but still maps to "M_Mh". Where a field sits in this
    ''' declaration list has no effect on the mapping.
    ''' </summary>
    Private WithEvents TextBoxM_Mh As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxNejiriSendan_Mqp As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBoxNejiriSendan_Mqv As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label43 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxK_H As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label44 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label45 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBoxTau_Alpha As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Picture fields get their symbol images and Zoom mode in the constructor. Because they are
    ''' not text boxes, the mapping loop skips them, and no column name is derived from their names.
    ''' </summary>
    Private WithEvents PictureSigma As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents PictureTau As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Label46 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents PictureMqv As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents PictureMqp As GrapeCity.ActiveReports.SectionReportModel.Picture

    '''<summary>
    '''データ出力用デフォルトコンストラクタ
    '''</summary>
    Friend Sub New(ByVal pDataSource As DataView)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' The images are set only after InitializeComponent, because the picture controls do not
        ' exist before it runs.
        PictureTau.Image = My.Resources.Tau_alfa
        ' Zoom scales the symbol image to the picture box, so the box size on the layout decides
        ' how large it prints.
        PictureTau.SizeMode = SizeModes.Zoom
        ' The Sigma, Mqp and Mqv pictures follow the same two steps as PictureTau: image from
        ' My.Resources, then Zoom. A new symbol picture needs both lines, placed after
        ' InitializeComponent, to print like the others.
        PictureSigma.Image = My.Resources.Sigma_c
        PictureSigma.SizeMode = SizeModes.Zoom
        PictureMqp.Image = My.Resources.Mqp
        PictureMqp.SizeMode = SizeModes.Zoom
        PictureMqv.Image = My.Resources.Mqv
        PictureMqv.SizeMode = SizeModes.Zoom
        '標準的なコントロールの初期化処理を実行
        ControlsInitialize()

        'インスタンスのソート条件に書き替え
        pDataSource.Sort = "UniqueID ASC"
        '呼び出し元のデータソースを引き継ぐ
        Me.DataSource = pDataSource

    End Sub

    ''' <summary>
    ''' Builds the text-box-to-column list for the Detail section. Each column name comes from the
    ''' box name with "TextBox" removed, so "TextBoxM_Mp" maps to column "M_Mp". Renaming a box
    ''' changes the column it reads.
    ''' </summary>
    Private Function GetReportFieldMapping() As GalveTor.Collections.CollectionEx
        ' A new list is built on each call, so two calls return independent lists and nothing from
        ' an earlier call carries over.
        Dim pCollection As New GalveTor.Collections.CollectionEx()
        ' Both variables are reused on every pass of the loop. Each pass overwrites them before
        ' reading them, so no value leaks from one control to the next.
        Dim pColumnName As String
        Dim pTextBox As GrapeCity.ActiveReports.SectionReportModel.TextBox
        ' Only Detail controls are walked, so text boxes in the report header or footer are never
        ' mapped.
        For Each pControl As ARControl In Detail.Controls
            ' Select Case True runs the first Case whose expression is True. With one Case it acts
            ' as an If on the TypeOf test, and another control type can be handled by adding a
            ' Case line.
            Select Case True
                ' Labels and pictures fall through this Select and are left out of the list.
                Case TypeOf pControl Is GrapeCity.ActiveReports.SectionReportModel.TextBox
                    ' The TypeOf test in the Case line guarantees this CType conversion succeeds,
                    ' so no InvalidCastException can come from it.
                    pTextBox = CType(pControl, GrapeCity.ActiveReports.SectionReportModel.TextBox)
                    ' Replace removes every "TextBox" in the name, not only the leading one, and
                    ' Trim removes any spaces left at either end.
                    pColumnName = Trim(pTextBox.Name.Replace("TextBox", String.Empty))
                    ' Each entry pairs the column name with the full box name, for example
                    ' "Sigma_C" with "TextBoxSigma_C". Because every "TextBox" is removed, boxes
                    ' named "TextBoxK_P" and "K_PTextBox" would both yield column name "K_P".
                    pCollection.Add(pColumnName, pTextBox.Name)
            End Select
        Next
        ' A Detail section with no text boxes gives an empty list.
        Return pCollection
    End Function
End Class
