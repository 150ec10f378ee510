' Fills an ActiveReports section report from one arm record plus its divide-length and member
' tables. The constructor stores the inputs, clears every TextBox and, through SetDataSource,
' makes the divide-length view this report's data source and a filtered member view for a child
' report. ReportStart builds the child Z01R01_2 from that member view, GroupFooter1 attaches it on
' each format, and ReportEnd disposes it. DataInitialize writes the header from the base row,
' shows only the fields that fit the arm position and arm type, fills up to five divide-length
' slots and picks the two diagrams. Printed page numbers are offset by a start page that ReportEnd
' advances.
Imports System.Drawing
Imports System.Drawing.Printing
Imports GrapeCity.ActiveReports.SectionReportModel
Imports Gslsn14.Data
Imports Gslsn14.Report
Imports Gslsn14Tools.Common.Consts
Imports GalveTor.Collections
Imports GalveTor.Data
Imports GalveTor.Data.DataField
Imports GalveTor.Share
Imports GalveTor.Gsdb.Consts
Imports GalveTor.GsData
Imports GalveTor.GsDIO
Imports GalveTor.GsAttribute

''' <summary>
''' 腕金構造計算書
''' </summary>
''' <remarks></remarks>
Partial Public Class Z01R01_1

#Region "変数"

    ''' <summary>
    ''' パラメータからのデータの格納先(1レコードのみ)
    ''' </summary>
    ''' <remarks></remarks>
    Private _BaseRow As DataRow = Nothing

    ''' <summary>
    ''' 格納できるデータテーブル群
    ''' </summary>
    ''' <remarks></remarks>
    Private _CollectDataSource As Dictionary(Of String, DataView) = Nothing

#Region "本レポートに設定したいデータソース"

    ''' <summary>
    ''' メインとなるデータソース
    ''' </summary>
    ''' <remarks></remarks>
    Private _MainSource As DataView = Nothing

    ''' <summary>
    ''' Child report for the member table, created in ReportStart and disposed and reset to Nothing
    ''' in ReportEnd, so it exists only while the report runs.
    ''' </summary>
    Private _A14R1_2 As GrapeCity.ActiveReports.SectionReport = Nothing
    ''' <summary>
    ''' Member view with the DisplayFlg filter applied; SetDataSource fills it and ReportStart
    ''' passes it to the child report, so the constructor must run SetDataSource before the report
    ''' starts.
    ''' </summary>
    Private _A14R1_2Source As DataView = Nothing

#End Region

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' 出力日時
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property OutPutDateTime As DateTime

    ''' <summary>
    ''' Page offset: holds the start page given to the constructor while the report runs, then start
    ''' page plus the pages printed once ReportEnd has run.
    ''' </summary>
    Friend ReadOnly Property CurrentPageNumber As Integer

    ''' <summary>
    ''' Number inserted into the title and subtitle format strings in DataInitialize.
    ''' </summary>
    Friend ReadOnly Property TitleNo As Integer

#End Region

#Region "コンストラクタ"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub New(ByVal pBase As DataRow, ByVal pDataSourceCollection As Dictionary(Of String, DataView),
                   ByVal pStartPageNo As Integer, ByVal pMaxPageNo As Integer, ByVal pTitleNo As Integer, ByVal pOutPutDateTime As DateTime)
        InitializeComponent()
        ' The base row is read directly by column name in DataInitialize, so it must carry every
        ' column read there.
        _BaseRow = pBase
        _CollectDataSource = pDataSourceCollection
        _CurrentPageNumber = pStartPageNo
        _TitleNo = pTitleNo
        _OutPutDateTime = pOutPutDateTime
        '背景設定
        Dim i As Integer = 0
        Dim Smg As Image = Nothing
        ' Default diagrams; DataInitialize later replaces both images with ones chosen by arm
        ' position and arm type.
        With Picture1
            Smg = My.Resources.PanelAndArmLength_L
            .Image = Smg
            .SizeMode = SizeModes.Clip
        End With
        With Picture2
            Smg = My.Resources.BuzaiLength_L
            .Image = Smg
            .SizeMode = SizeModes.Clip
        End With

        '帳票のコントロールを空にする
        ControlsInitialize()
        ' Runs after the controls are cleared; it also sets Me.DataSource and the child report's
        ' source as side effects.
        _MainSource = SetDataSource()

    End Sub

    ''' <summary>
    ''' Copies each known view to a new table so the caller's data is not edited, then reshapes it
    ''' for printing. The divide-length table becomes this report's DataSource and the member table
    ''' becomes the child report's source; other keys are ignored. Returns Nothing when the
    ''' collection is Nothing.
    ''' </summary>
    Private Function SetDataSource() As DataView

        If _CollectDataSource Is Nothing Then
            Return Nothing
        End If

        Dim workDt As DataTable = Nothing

        For Each workIn As KeyValuePair(Of String, DataView) In _CollectDataSource
            Select Case workIn.Key

                Case "DT_InputDivideLengthData" '腕金分割長入力データ

                    workDt = workIn.Value.ToTable
                    ' Display-only columns added to the copy; each row's values are filled in
                    ' below.
                    workDt.Columns.Add("SectionText", GetType(String)).DefaultValue = String.Empty  'セクション
                    workDt.Columns.Add("SokumenZaiFlgText", GetType(String)).DefaultValue = String.Empty   '側面材フラグtext
                    '分割長入力データ
                    For Each rData As DataRow In workDt.Rows
                        ' The flag's string form is implicitly converted to Boolean, so a flag
                        ' reading True prints as a bullet and any other value leaves the text
                        ' empty.
                        If Convert.ToString(rData("SokumenZaiFlg")) Then
                            rData("SokumenZaiFlgText") = "●"
                        End If
                        ' Section label built from the division range, e.g. DivNoFrom 1 and
                        ' DivNoTo 3 give "1-3".
                        rData("SectionText") = String.Format("{0}-{1}", rData("DivNoFrom"), rData("DivNoTo"))
                        For Each dcCol As DataColumn In workDt.Columns
                            Select Case True
                                ' Decimal zeros become DBNull so they print as blanks instead of
                                ' 0.
                                Case (dcCol.DataType Is GetType(Decimal)) AndAlso CDec(rData(dcCol.ColumnName)) = 0
                                    rData(dcCol.ColumnName) = DBNull.Value
                            End Select
                        Next
                    Next

                    ' Commits the edits so the rows no longer show as modified before the view is
                    ' bound.
                    workDt.AcceptChanges()
                    Me.DataSource = workDt.DefaultView

                Case "DT_InputBuzaiData" '部材構成入力データ


                    workDt = workIn.Value.ToTable
                    For Each rData As DataRow In workDt.Rows
                        For Each dcCol As DataColumn In workDt.Columns
                            Select Case True
                                Case (dcCol.DataType Is GetType(Decimal)) AndAlso CDec(rData(dcCol.ColumnName)) = 0
                                    rData(dcCol.ColumnName) = DBNull.Value
                            End Select
                        Next
                    Next

                    workDt.AcceptChanges()
                    '部材は入力画面と同じく、表示する部材（DisplayFlg = True）だけを出力する
                    workDt.DefaultView.RowFilter = "DisplayFlg = True"
                    _A14R1_2Source = workDt.DefaultView
            End Select
        Next
        ' Returns whatever DataSource holds after the loop, which is the divide-length view when
        ' that key was present.
        Return Me.DataSource

    End Function

    ''' <summary>
    ''' レポートフィールドマッピングを作成します
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetReportFieldMapping() As CollectionEx

        Dim mapping As CollectionEx = New CollectionEx()
        With mapping
            .Add("DivNo", TextBoxSectionText1.Name)
            .Add("DivLength_L", TextBoxDivLength_Ls1.Name)
            .Add("SokumenZaiFlgText", TextBoxSokumenZaiFlgText1.Name)
        End With
        Return mapping
    End Function

    ''' <summary>
    ''' Controlの初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ControlsInitialize()

        'ページヘッダー
        For Each rCtl As ARControl In Me.PageHeader.Controls
            Select Case True
                Case TypeOf rCtl Is TextBox
                    DirectCast(rCtl, TextBox).Value = String.Empty
            End Select
        Next
        'グループヘッダー
        For Each rCtl As ARControl In Me.GroupHeader1.Controls
            Select Case True
                Case TypeOf rCtl Is TextBox
                    DirectCast(rCtl, TextBox).Value = String.Empty
            End Select
        Next
        '明細部
        For Each rCtl As ARControl In Me.Detail.Controls
            Select Case True
                Case TypeOf rCtl Is TextBox
                    DirectCast(rCtl, TextBox).Value = String.Empty
            End Select
        Next

        'グループフッター
        For Each rCtl As ARControl In Me.GroupFooter1.Controls
            Select Case True
                Case TypeOf rCtl Is TextBox
                    DirectCast(rCtl, TextBox).Value = String.Empty
            End Select
        Next

    End Sub

    ''' <summary>
    ''' PageEndイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub A14R01_1_PageEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.PageEnd
        Try
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the overall page number: the start offset plus this report's own page number, e.g.
    ''' start 10 on page 2 prints 12.
    ''' </summary>
    Private Sub A14R01_1_PageStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.PageStart
        Try
            TextBoxPageNo.Value = CurrentPageNumber + PageNumber
            With TextBoxPageNo
                .SummaryFunc = SummaryFunc.Sum
                .SummaryRunning = SummaryRunning.All
                .SummaryType = SummaryType.None
            End With
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' ReportStartイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub A14R01_1_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            ' Page setup is applied before the child report is built and before any section is
            ' formatted.
            AppBiz.PageSetting(Me)
            ' Built here rather than in the constructor so each run gets a fresh child, paired
            ' with its disposal in ReportEnd.
            _A14R1_2 = New Z01R01_2(_A14R1_2Source)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub A14R01_1_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportEnd
        Try
            If Not _A14R1_2 Is Nothing Then
                _A14R1_2.Dispose()
                _A14R1_2 = Nothing
            End If
            ' Advances the offset by the pages this report printed, e.g. 10 + 3 pages gives 13.
            _CurrentPageNumber = _CurrentPageNumber + PageNumber
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' グループフッターFormatイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GroupFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter1.Format
        Try
            ' Attaches the child report created in ReportStart, which has already run by the time
            ' any section is formatted.
            SubReport1.Report = _A14R1_2
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' DataInitializeイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub A14R01_1_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DataInitialize
        '共用部
        Try
            TextBoxPutDateTime.Value = _OutPutDateTime
            ' The label texts serve as format strings, and the title number replaces their
            ' placeholder; uppercasing leaves the digits of the number as they are.
            LabelReportTitle.Text = String.Format(LabelReportTitle.Text, StrConv(CStr(_TitleNo), VbStrConv.Uppercase))
            LabelSubTitle1.Text = String.Format(LabelSubTitle1.Text, StrConv(CStr(_TitleNo), VbStrConv.Uppercase))
            LabelSubTitle2.Text = String.Format(LabelSubTitle2.Text, StrConv(CStr(_TitleNo), VbStrConv.Uppercase))
            LabelSubTitle3.Text = String.Format(LabelSubTitle3.Text, StrConv(CStr(_TitleNo), VbStrConv.Uppercase))

            ' The generated document takes the finished title as its name.
            Me.Document.Name = LabelReportTitle.Text

            TextBoxKentouKasho.Value = AppBiz.CreateKentouKashoString(_BaseRow)

            TextBoxPanelNo.Value = Convert.ToString(_BaseRow("PanelNo"))
            TextBoxPanelWidth_Bu.Value = Convert.ToDecimal(_BaseRow("PanelWidth_Bu"))
            TextBoxPanelWidth_Bd.Value = Convert.ToDecimal(_BaseRow("PanelWidth_Bd"))
            TextBoxPanelHeight_H.Value = Convert.ToDecimal(_BaseRow("PanelHeight_H"))
            ' Position goes through ConvertSn.ToInt32Ex, while ArmType uses CInt and the three K
            ' and V types are cast straight from the row values.
            Dim ArmPositionType As AppBiz.EnumArmPositionType = CType(ConvertSn.ToInt32Ex(_BaseRow("ArmPositionType")), AppBiz.EnumArmPositionType)
            Dim ArmType As Integer = CInt(_BaseRow("ArmType"))
            Dim KType As AppBiz.EnumKType = DirectCast(_BaseRow("KType"), AppBiz.EnumKType)
            Dim KSuiheiType As AppBiz.EnumKSuiheiType = DirectCast(_BaseRow("KSuiheiType"), AppBiz.EnumKSuiheiType)
            Dim VGaishiType As AppBiz.EnumVGaishiType = DirectCast(_BaseRow("VGaishiType"), AppBiz.EnumVGaishiType)
            TextBoxKTypeName.Value = EnumStringAttribute.GetValue(KType, 0)
            TextBoxKSuiheiTypeName.Value = EnumStringAttribute.GetValue(KSuiheiType, 0)
            TextBoxArmLength_L.Value = Convert.ToDecimal(_BaseRow("ArmLength_L"))
            TextBoxVHeight_Vh.Value = Convert.ToDecimal(_BaseRow("VHeight_Vh"))
            TextBoxVGaishiTypeName.Value = EnumStringAttribute.GetValue(VGaishiType, 0)
            TextBoxArmTopWidth_Ad.Value = Convert.ToDecimal(_BaseRow("ArmTopWidth_Ad"))
            TextBoxArmHeight_Gh.Value = Convert.ToDecimal(_BaseRow("ArmHeight_Gh"))
            TextBoxArmTopHeight_Ah.Value = Convert.ToDecimal(_BaseRow("ArmTopHeight_Ah"))
            TextBoxArmTopWidth_Aw.Value = Convert.ToDecimal(_BaseRow("ArmTopWidth_Aw"))
            TextBoxDivideCount.Value = Convert.ToString(_BaseRow("DivCount"))
            'ラベル・テキストボックス非表示
            LabelArmTopWidth_Ad.Visible = False
            TextBoxArmTopWidth_Ad.Visible = False
            LabelArmTopWidth_Ad_m.Visible = False
            LabelArmTopWidth_Aw.Visible = False
            TextBoxArmTopWidth_Aw.Visible = False
            LabelArmTopWidth_Aw_m.Visible = False
            LabelArmTopHeight_Ah.Visible = False
            TextBoxArmTopHeight_Ah.Visible = False
            LabelArmTopHeight_Ah_m.Visible = False
            '懸垂がいし
            LabelVGaishiTypeName.Visible = False
            TextBoxVGaishiTypeName.Visible = False
            'V吊高
            LabelVHeight_Vh.Visible = False
            TextBoxVHeight_Vh.Visible = False
            LabelVHeight_Vh_m.Visible = False
            '腕金跳上り高
            LabelArmHeight_Gh.Visible = False
            TextBoxArmHeight_Gh.Visible = False
            LabelArmHeight_Gh_m.Visible = False
            ' For an arm at the Chisen position, the name comes from EnumArmTypeGW and only
            ' Haneagari adds the height Gh. For Honsen it comes from EnumArmTypeC: Gasshou with
            ' KType SuspenV shows the V insulator type, plus Vh when that type is Chokan; Hako
            ' adds Ad; 2ten and 3ten add Ad, Aw and Ah.
            Select Case ArmPositionType
                Case AppBiz.EnumArmPositionType.IsChisen
                    TextBoxArmTypeName.Value = EnumStringAttribute.GetValue(CType(ArmType, AppBiz.EnumArmTypeGW), 0)
                    Select Case ArmType
                        Case AppBiz.EnumArmTypeGW.IsGasshou
                        Case AppBiz.EnumArmTypeGW.IsHaneagari
                            LabelArmHeight_Gh.Visible = True
                            TextBoxArmHeight_Gh.Visible = True
                            LabelArmHeight_Gh_m.Visible = True
                    End Select
                Case AppBiz.EnumArmPositionType.IsHonsen
                    TextBoxArmTypeName.Value = EnumStringAttribute.GetValue(CType(ArmType, AppBiz.EnumArmTypeC), 0)
                    Select Case ArmType
                        Case AppBiz.EnumArmTypeC.IsGasshou
                            Select Case KType
                                Case AppBiz.EnumKType.IsDoubleWarlen, AppBiz.EnumKType.IsSingleWarlen
                                Case AppBiz.EnumKType.IsSuspenV
                                    LabelVGaishiTypeName.Visible = True
                                    TextBoxVGaishiTypeName.Visible = True
                                    Select Case VGaishiType
                                        Case AppBiz.EnumVGaishiType.IsChokan
                                            LabelVHeight_Vh.Visible = True
                                            TextBoxVHeight_Vh.Visible = True
                                            LabelVHeight_Vh_m.Visible = True
                                        Case AppBiz.EnumVGaishiType.IsKensui
                                    End Select
                            End Select
                        Case AppBiz.EnumArmTypeC.IsHako
                            LabelArmTopWidth_Ad.Visible = True
                            TextBoxArmTopWidth_Ad.Visible = True
                            LabelArmTopWidth_Ad_m.Visible = True
                        Case AppBiz.EnumArmTypeC.Is2ten, AppBiz.EnumArmTypeC.Is3ten
                            LabelArmTopWidth_Ad.Visible = True
                            TextBoxArmTopWidth_Ad.Visible = True
                            LabelArmTopWidth_Ad_m.Visible = True

                            LabelArmTopWidth_Aw.Visible = True
                            TextBoxArmTopWidth_Aw.Visible = True
                            LabelArmTopWidth_Aw_m.Visible = True

                            LabelArmTopHeight_Ah.Visible = True
                            TextBoxArmTopHeight_Ah.Visible = True
                            LabelArmTopHeight_Ah_m.Visible = True
                    End Select
            End Select
            ' Group-header slots are numbered from 1, so row i fills the controls whose names end
            ' in i + 1.
            For i As Integer = 0 To _MainSource.Count - 1

                DirectCast(Me.GroupHeader1.Controls(String.Format("TextBoxSectionText{0}", i + 1)), TextBox).Visible = True
                DirectCast(Me.GroupHeader1.Controls(String.Format("TextBoxDivLength_Ls{0}", i + 1)), TextBox).Visible = True
                DirectCast(Me.GroupHeader1.Controls(String.Format("TextBoxSokumenZaiFlgText{0}", i + 1)), TextBox).Visible = True

                DirectCast(Me.GroupHeader1.Controls(String.Format("TextBoxSectionText{0}", i + 1)), TextBox).Value = _MainSource(i).Row("SectionText")
                DirectCast(Me.GroupHeader1.Controls(String.Format("TextBoxDivLength_Ls{0}", i + 1)), TextBox).Value = _MainSource(i).Row("DivLength_L")
                DirectCast(Me.GroupHeader1.Controls(String.Format("TextBoxSokumenZaiFlgText{0}", i + 1)), TextBox).Value = _MainSource(i).Row("SokumenZaiFlgText")

            Next

            ' Slots after the last row are hidden, e.g. 3 rows leave slots 4 and 5 hidden; with
            ' exactly 5 rows nothing is hidden.
            If _MainSource.Count <> 5 Then
                For i As Integer = _MainSource.Count + 1 To 5

                    DirectCast(Me.GroupHeader1.Controls(String.Format("TextBoxSectionText{0}", i)), TextBox).Visible = False
                    DirectCast(Me.GroupHeader1.Controls(String.Format("TextBoxDivLength_Ls{0}", i)), TextBox).Visible = False
                    DirectCast(Me.GroupHeader1.Controls(String.Format("TextBoxSokumenZaiFlgText{0}", i)), TextBox).Visible = False
                Next
            End If
            Dim workImage As Image = Nothing
            Dim workImage2 As Image = Nothing

            workImage = Nothing
            workImage2 = Nothing
            ' Diagram pair chosen by arm position and arm type; a combination not listed leaves
            ' both images as Nothing, so the default images set in the constructor are replaced
            ' with blanks.
            Select Case ArmPositionType
                Case AppBiz.EnumArmPositionType.IsChisen
                    Select Case CInt(_BaseRow("ArmType"))
                        Case AppBiz.EnumArmTypeGW.IsGasshou
                            workImage = My.Resources.PanelAndArmLength_Gw_L
                            workImage2 = My.Resources.BuzaiLength_Gw_L
                        Case AppBiz.EnumArmTypeGW.IsHaneagari
                            workImage = My.Resources.PanelAndArmLength_GwHane_L
                            workImage2 = My.Resources.BuzaiLength_GwHane_L
                    End Select
                Case AppBiz.EnumArmPositionType.IsHonsen
                    Select Case CInt(_BaseRow("ArmType"))
                        Case AppBiz.EnumArmTypeC.IsGasshou
                            ' Both Gasshou variants share the default member diagram and differ
                            ' only in the panel-and-arm image.
                            If KType = AppBiz.EnumKType.IsSuspenV Then
                                workImage = My.Resources.PanelAndArmLength_FunaV_L
                                workImage2 = My.Resources.BuzaiLength_L
                            Else
                                workImage = My.Resources.PanelAndArmLength_Funa_L
                                workImage2 = My.Resources.BuzaiLength_L
                            End If
                        Case AppBiz.EnumArmTypeC.IsHako
                            workImage = My.Resources.PanelAndArmLength_L
                            workImage2 = My.Resources.BuzaiLength_L
                        Case AppBiz.EnumArmTypeC.Is2ten
                            workImage = My.Resources.PanelAndArmLength_2ten_L
                            workImage2 = My.Resources.BuzaiLength_2ten_L
                        Case AppBiz.EnumArmTypeC.Is3ten
                            workImage = My.Resources.PanelAndArmLength_3ten_L
                            workImage2 = My.Resources.BuzaiLength_3ten_L
                    End Select
            End Select
            With Picture1
                .Image = workImage
                .SizeMode = SizeModes.Clip
            End With
            With Picture2
                .Image = workImage2
                .SizeMode = SizeModes.Clip
            End With
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

End Class
