' Shows one or more section reports as a single merged document in a viewer form, and prints or
' saves it even when the pages use different paper sizes or orientations. CreateDisplayDocument
' moves every page into one document and records each page's PageSettings in _PageSettingsList, so
' page n maps to index n-1. The toolbar's print button is replaced and a PDF button is added, and
' both route to CustomToolStripButton_Click. During printing, BeginPrint, QueryPageSettings,
' PrintPage and EndPrint share _PrintCurrentPageNo, _FukugouKindFlg and the saved printer paper
' settings. They rely on the order the print document raises them: begin, then per page query and
' print, then end.
Imports GalveTor.GsData.MyMessage
Imports GalveTor.GsData.MessageEnum
Imports GalveTor.CustomException
Imports GalveTor.Share
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Extensibility.Printing
Imports GrapeCity.ActiveReports.Export.Pdf.Section
Imports GrapeCity.ActiveReports.Document.Section
''' <summary>
''' 内部はカスタムページで動作をするビューアです。
''' </summary>
''' <remarks></remarks>
Public Class ReportViewerMixPaperSize

    ''' <summary>
    ''' 複数の帳票を入れる
    ''' </summary>
    ''' <remarks></remarks>
    Private _DocList As List(Of SectionDocument) = Nothing

    ''' <summary>
    ''' 複数の帳票のページ設定を入れる
    ''' </summary>
    ''' <remarks></remarks>
    Private _PageSettingsList As List(Of PageSettings) = Nothing

    ''' <summary>
    ''' 単一用
    ''' </summary>
    ''' <remarks></remarks>
    Private _Doc As SectionDocument = Nothing

    ''' <summary>
    ''' 印刷時のカレントページを保持
    ''' </summary>
    ''' <remarks></remarks>
    Private _PrintCurrentPageNo As Integer = 0

    ''' <summary>
    ''' 用紙サイズが複合かどうか
    ''' </summary>
    ''' <remarks></remarks>
    Private _FukugouKindFlg As Boolean = False

    ''' <summary>
    ''' PDF用
    ''' </summary>
    ''' <remarks></remarks>
    Private _GcPDF As PdfExport = Nothing

    ''' <summary>
    ''' 帳票の名称
    ''' </summary>
    ''' <remarks></remarks>
    Private _DocumentName As String = String.Empty

    ''' <summary>
    ''' 両面は指定
    ''' </summary>
    ''' <remarks></remarks>
    Private _MaxBasePaperKind As Printing.PaperKind = Printing.PaperKind.A4

    ''' <summary>
    ''' 帳票に設定されている最大のページ
    ''' </summary>
    ''' <remarks></remarks>
    Private _MaxBasePaperSize As Printing.PaperSize = Nothing

    ''' <summary>
    ''' 初期設定のプリンタ設定
    ''' </summary>
    ''' <remarks></remarks>
    Private _InitializePrinterPageSetting As System.Drawing.Printing.PageSettings = Nothing

    ''' <summary>
    ''' 初期設定のプリンタの用紙サイズ
    ''' </summary>
    ''' <remarks></remarks>
    Private _InitializePrinterPaperSize As Printing.PaperSize = Nothing

    ''' <summary>
    ''' 初期設定のプリンタの用紙向き
    ''' </summary>
    ''' <remarks></remarks>
    Private _InitialzePrinterLandscape As Boolean = False

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pDocList">ドキュメント リスト</param>
    ''' <param name="pDocumentName">ドキュメント名称</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pDocList As List(Of SectionDocument),
                   ByVal pDocumentName As String,
                   ByVal pPutMaxPaperKind As Printing.PaperKind)
        InitializeComponent()

        'ウィンドウ アイコン
        Me.Icon = AppProperty.AppIcon

        ' The list is kept as given, and CreateDisplayDocument copies its pages into the merged
        ' document. pDocumentName becomes that document's Name, which later sets the window title,
        ' the default PDF file name and the PDF title.
        _DocList = pDocList
        _DocumentName = pDocumentName

        '印刷物として登録したい用紙の初期設定
        Select Case pPutMaxPaperKind
            ' Custom leaves _MaxBasePaperKind at its initial A4, and any other kind replaces it.
            ' This must happen before CreateDisplayDocument, which reads _MaxBasePaperKind to pick
            ' _MaxBasePaperSize.
            Case Printing.PaperKind.Custom
                'なにもしない
            Case Else
                _MaxBasePaperKind = pPutMaxPaperKind
        End Select

        '表示時間が短縮するため１パラメータごとにドキュメントの設定を行う。
        Me.Viewer1.LoadDocument(CreateDisplayDocument(Me._DocList))

        ' The toolbar is rebuilt once per form, after the document is loaded. The built-in print
        ' button is swapped for one whose click runs this class's own printing.
        ToolStripInitialize()
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pDoc">ドキュメント</param>
    ''' <param name="pDocumentName">ドキュメント名称</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pDoc As SectionDocument,
                   ByVal pDocumentName As String)
        InitializeComponent()

        'ウィンドウ アイコン
        Me.Icon = AppProperty.AppIcon

        ' A single document is wrapped in a one-element list so it takes the same merge path as
        ' the list constructor. _MaxBasePaperKind stays A4 here, so _MaxBasePaperSize is set only
        ' if this document's PaperKind is A4.
        Me._Doc = pDoc
        Me._DocList = New List(Of SectionDocument)
        Me._DocList.Add(Me._Doc)
        Me._DocumentName = pDocumentName

        '表示時間が短縮するため１パラメータごとにドキュメントの設定を行う。
        Me.Viewer1.LoadDocument(CreateDisplayDocument(Me._DocList))

        ToolStripInitialize()
    End Sub

    ' Viewer: Loading中
    Private Sub Viewer1_LoadCompleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Viewer1.LoadCompleted
        Try
            ' The sender is the viewer, and its document's Name was set from _DocumentName in
            ' CreateDisplayDocument. A failed cast or a missing document is reported and does not
            ' close the form.
            Me.Text = CType(sender, GrapeCity.ActiveReports.Viewer.Win.Viewer).Document.Name
        Catch ex As Exception
            MessageShow(ex)
        End Try
    End Sub

    Private Sub ReportViewerMixPaperSize_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' With an owner, the viewer opens at the owner's size. Without one, the designer size is
        ' kept.
        If Me.Owner IsNot Nothing Then
            Me.Size = New System.Drawing.Size(Me.Owner.Size.Width, Me.Owner.Size.Height)
        End If
    End Sub

    '★★閉じるボタンが機能していないためクリックイベントを作成★★
    Private Sub Viewer_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        Try
            ' Removing the handler before adding it keeps at most one subscription, even if Shown
            ' is raised again. RemoveHandler on a delegate that is not subscribed has no effect.
            RemoveHandler Me.Viewer1.Toolbar.ToolStrip.ItemClicked, AddressOf ToolStripItem_Click
            AddHandler Me.Viewer1.Toolbar.ToolStrip.ItemClicked, AddressOf ToolStripItem_Click
        Catch ex As Exception
            MessageShow(ex)
        End Try
    End Sub

    'ツール ストリップにカスタム コンポーネントを配置する時に使用
    Private Sub CustomToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Only the replaced print button and the added PDF button subscribe here, and the action
        ' is chosen by the button's Name.
        Dim ToolButton As ToolStripButton = sender

        Try
            Select Case ToolButton.Name
                '印刷処理
                Case "tsbPrint"
                    ' The print document is the same object on every click. Without the removes,
                    ' each click would add another copy of each handler, and every printed page
                    ' would advance _PrintCurrentPageNo more than once, skewing the
                    ' page-to-settings lookup.
                    RemoveHandler CType(Viewer1.Document.Printer, Printing.PrintDocument).BeginPrint, AddressOf Document_Printer_BeginPrint
                    RemoveHandler CType(Viewer1.Document.Printer, Printing.PrintDocument).QueryPageSettings, AddressOf Document_Printer_QueryPageSettings
                    RemoveHandler CType(Viewer1.Document.Printer, Printing.PrintDocument).PrintPage, AddressOf Document_Printer_PrintPage
                    RemoveHandler CType(Viewer1.Document.Printer, Printing.PrintDocument).EndPrint, AddressOf Document_Printer_EndPrint
                    AddHandler CType(Viewer1.Document.Printer, Printing.PrintDocument).BeginPrint, AddressOf Document_Printer_BeginPrint
                    AddHandler CType(Viewer1.Document.Printer, Printing.PrintDocument).QueryPageSettings, AddressOf Document_Printer_QueryPageSettings
                    AddHandler CType(Viewer1.Document.Printer, Printing.PrintDocument).PrintPage, AddressOf Document_Printer_PrintPage
                    AddHandler CType(Viewer1.Document.Printer, Printing.PrintDocument).EndPrint, AddressOf Document_Printer_EndPrint

                    'ダイアログ操作で処理を分ける
                    Using dlg As New PrintDialog
                        ' The dialog starts at the viewer's current page and runs to the last
                        ' page. BeginPrint and PrintPage later read FromPage and ToPage from these
                        ' printer settings to number the pages.
                        dlg.AllowSomePages = True
                        dlg.Document = CType(Viewer1.Document.Printer, Printing.PrintDocument)
                        dlg.PrinterSettings.FromPage = Viewer1.CurrentPage
                        dlg.PrinterSettings.ToPage = Viewer1.Document.Pages.Count
                        dlg.UseEXDialog = False

                        If dlg.ShowDialog(Me) = DialogResult.OK Then
                            Dim NewPageSettings As PageSettings = Nothing
                            Dim PrintPageSettingList As New List(Of PageSettings)()

                            'プリンタ設定に付属するページ設定の取得
                            For i As Integer = If(dlg.PrinterSettings.PrintRange = Printing.PrintRange.AllPages, 1, dlg.PrinterSettings.FromPage) To dlg.PrinterSettings.ToPage
                                ' i is a 1-based page number, starting at 1 for all pages or at
                                ' FromPage for a range. Pages past the list's end are skipped. For
                                ' example, FromPage 3 and ToPage 5 over 10 pages add list entries
                                ' 2, 3 and 4.
                                If Me._PageSettingsList.Count >= i Then
                                    PrintPageSettingList.Add(Me._PageSettingsList(i - 1))
                                End If
                            Next

                            '使用帳票同士の用紙または用紙の向き判定
                            Me._FukugouKindFlg = GetFukugouKindFlg(PrintPageSettingList, dlg.PrinterSettings.DefaultPageSettings)

                            '初期ページ設定
                            Me._InitializePrinterPageSetting = dlg.Document.DefaultPageSettings
                            ' Just above, the mixed flag was recomputed against the chosen
                            ' printer's default page settings. So a range whose pages all match
                            ' each other, but not the printer's paper, still counts as mixed. The
                            ' paper size and orientation are saved here so that EndPrint can
                            ' reapply them after the job.
                            Me._InitializePrinterPaperSize = dlg.Document.DefaultPageSettings.PaperSize
                            Me._InitialzePrinterLandscape = dlg.Document.DefaultPageSettings.Landscape

                            '複数帳票の場合
                            If Me._FukugouKindFlg Then
                                '用紙設定に特殊な設定が含まれるため処理を判定
                                NewPageSettings = GetMaxPageSettings(Me._PageSettingsList, CType(Viewer1.Document.Printer, Printing.PrintDocument).PrinterSettings)

                                'プリンタへ帳票の用紙と向きを再設定
                                CType(Viewer1.Document.Printer, Printing.PrintDocument).DefaultPageSettings.PaperSize = NewPageSettings.PaperSize
                                ' In the mixed case, the default paper becomes the size
                                ' GetMaxPageSettings picked from all pages, not only the selected
                                ' range. It is written both to the document and to its
                                ' PrinterSettings. QueryPageSettings and PrintPage compare each
                                ' page's paper kind with this default.
                                CType(Viewer1.Document.Printer, Printing.PrintDocument).DefaultPageSettings.Landscape = NewPageSettings.Landscape
                                CType(Viewer1.Document.Printer, Printing.PrintDocument).PrinterSettings.DefaultPageSettings.PaperSize = CType(Viewer1.Document.Printer, Printing.PrintDocument).DefaultPageSettings.PaperSize
                                CType(Viewer1.Document.Printer, Printing.PrintDocument).PrinterSettings.DefaultPageSettings.Landscape = CType(Viewer1.Document.Printer, Printing.PrintDocument).DefaultPageSettings.Landscape
                            End If

                            '印刷処理
                            'PrintExtension.Print"{拡張メソッド}(Viewer1.Document)があります
                            PrintExtension.Print(Viewer1.Document, False, True, False)
                            ' The dialog's settings are reset after printing has been started.
                            ' Restoring the printer's paper and orientation is done in EndPrint,
                            ' not here.
                            dlg.Reset()
                        Else
                            '印刷キャンセル
                        End If
                    End Using

                    'PDF処理
                Case "tsbPdf"
                    Using dlg As New SaveFileDialog
                        dlg.DefaultExt = "pdf"
                        dlg.Filter = String.Format("PDFファイル(*.{0})|*.{0}", dlg.DefaultExt)
                        dlg.AddExtension = True
                        ' The default file name is the merged document's Name, an underscore, and
                        ' today's date as eight digits: year, month, day.
                        dlg.FileName = String.Format("{0}_{1:yyyyMMdd}", Viewer1.Document.Name, Now())

                        If dlg.ShowDialog(Me) = DialogResult.OK Then
                            '保存開始

                            Select Case True
                                ' Only a SectionDocument is exported. For any other document type
                                ' nothing is written, but the completion message below is still
                                ' shown.
                                Case TypeOf Me.Viewer1.Document Is SectionDocument
                                    'ドキュメントタイプを判定
                                    Try
                                        ' The exporter is kept in a field only for the length of
                                        ' this export.
                                        Me._GcPDF = New PdfExport
                                        'ページサイズは指定できないようです
                                        '横向き・縦向きを一応設定するだけの様でした
                                        SectionReportToPDFExport(Me._GcPDF,
                                                                 dlg.FileName)
                                    Finally
                                        ' Finally disposes and clears the exporter even when
                                        ' SectionReportToPDFExport throws. The exception then
                                        ' reaches the outer Catch and is shown there.
                                        Me._GcPDF.Dispose()
                                        Me._GcPDF = Nothing
                                    End Try

                            End Select
                            '保存終了
                            MessageShowForEnum(EnumMessage.I00081, New String() {System.IO.Path.GetDirectoryName(dlg.FileName) & Environment.NewLine})

                        Else
                            ' Cancelling the save dialog returns without the completion message.
                            Return
                        End If
                    End Using

                ' Any other button name is ignored.
                Case Else

            End Select

        Catch ex As Exception
            ' Exceptions are shown to the user and not rethrown out of the click handler,
            ' including MyException raised by the PDF export.
            MessageShow(ex)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' 標準ツールストリップのクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ToolStripItem_Click(ByVal sender As System.Object,
                                    ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)

        Try
            ' No item name is matched, so every standard toolbar item keeps its built-in
            ' behaviour. This handler only adds exception reporting around the click.
            Select Case e.ClickedItem.Name
                Case Else

            End Select

        Catch ex As Exception
            MessageShow(ex)
        Finally
        End Try

    End Sub


#Region "プリンタ処理に関わるイベント"

    ''' <summary>
    ''' 印刷開始処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Document_Printer_BeginPrint(sender As System.Object, e As System.Drawing.Printing.PrintEventArgs)

        Try
            ' The sender is cast to the report printer, whose PrinterSettings hold the range
            ' chosen in the print dialog.
            Dim Put As GrapeCity.ActiveReports.Extensibility.Printing.Printer = CType(sender, GrapeCity.ActiveReports.Extensibility.Printing.Printer)
            ' The counter starts at the first page of the chosen range (page 1 for all pages), so
            ' page-setting lookups use absolute page numbers in the merged document.
            If Put.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.AllPages Then
                Me._PrintCurrentPageNo = 1
            Else
                Me._PrintCurrentPageNo = Put.PrinterSettings.FromPage
            End If

        Catch ex As Exception
            ' If this fails, the counter keeps its previous value, which is 1 after an earlier
            ' job's EndPrint.
            MessageShow(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Raised before each page is printed, and does not advance the counter, so this handler and
    ''' PrintPage read the same list index for a page. In the mixed case, it selects the printer
    ''' paper whose Kind matches the page's own settings and applies that page's orientation. If no
    ''' printer paper matches, the job is cancelled. When the chosen paper is the printer's default
    ''' kind and _MaxBasePaperSize exists, that size replaces it.
    ''' </summary>
    Private Sub Document_Printer_QueryPageSettings(sender As System.Object, e As System.Drawing.Printing.QueryPageSettingsEventArgs)

        Try
            Dim Put As GrapeCity.ActiveReports.Extensibility.Printing.Printer = CType(sender, GrapeCity.ActiveReports.Extensibility.Printing.Printer)
            Dim ePageSettings As PageSettings = Nothing
            Dim ePaperSetFlg As Boolean = False

            ' Count >= counter keeps the index in range. For example, with 5 settings and counter
            ' 6 the page keeps the printer's current settings. When the pages are not mixed,
            ' nothing is changed either.
            If Me._PageSettingsList.Count >= Me._PrintCurrentPageNo _
            AndAlso Me._FukugouKindFlg = True Then
                '単一用紙
                ePageSettings = Me._PageSettingsList(Me._PrintCurrentPageNo - 1)
                'プリンタが使える用紙系用紙かどうか判定
                For Each PaperSize As System.Drawing.Printing.PaperSize In e.PageSettings.PrinterSettings.PaperSizes
                    ' Matching is by Kind only, and the first printer paper with that Kind wins.
                    ' Two Custom sizes therefore match even if their dimensions differ.
                    If ePageSettings.PaperSize.Kind = PaperSize.Kind Then
                        e.PageSettings.PaperSize = PaperSize
                        'ページ設定の用紙の向きと同じにする
                        e.PageSettings.Landscape = ePageSettings.Landscape
                        ePaperSetFlg = True
                        Exit For
                    End If
                Next

                If ePaperSetFlg = False Then
                    ' Cancel is set before throwing. The Catch below sets it again and shows
                    ' E08021 with the paper name, so this page and the rest of the job are not
                    ' printed.
                    e.Cancel = True

                    Dim sMsg As String = String.Format("用紙サイズ '{0}' は出力指定プリンタのサポート外のため", ePageSettings.PaperSize.PaperName)
                    Dim sCancelLineMsg As String = String.Format("{0}以降の出力はキャンセルされます。", Environment.NewLine)

                    'エラーメッセージ表示
                    Throw New MyException(EnumMessage.E08021, New String() {sMsg, sCancelLineMsg})
                End If

                '帳票作成者は両面印刷を意図しているため、自動で印刷されない場合があります
                If e.PageSettings.PaperSize.Kind = Put.PrinterSettings.DefaultPageSettings.PaperSize.Kind Then
                    ' When the page's paper equals the printer default set by the print button, it
                    ' is swapped for the paper of the document whose PaperKind equals
                    ' _MaxBasePaperKind. That size is found in CreateDisplayDocument, and nothing
                    ' changes if none was found.
                    If Not Me._MaxBasePaperSize Is Nothing Then
                        e.PageSettings.PaperSize = Me._MaxBasePaperSize
                    End If
                End If
            End If

        Catch ex As Exception
            ' Any failure here, including the unsupported-paper exception above, cancels the job
            ' and shows the message.
            e.Cancel = True
            MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 印刷処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Document_Printer_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs)
        ' This flag is used only as the second Case value below. Because it is True, that branch
        ' is the landscape branch.
        Dim PrinterPhotmetric As Boolean = True
        Try
            Dim Put As GrapeCity.ActiveReports.Extensibility.Printing.Printer = CType(sender, GrapeCity.ActiveReports.Extensibility.Printing.Printer)
            Dim ePageSettings As PageSettings = Nothing
            ' More pages are assumed until the counter reaches the end of the range.
            e.HasMorePages = True

            If Me._PageSettingsList.Count >= Me._PrintCurrentPageNo _
            AndAlso Me._FukugouKindFlg = True Then
                'プリンタの初期用紙と違う場合の処理を行う
                ePageSettings = Me._PageSettingsList(Me._PrintCurrentPageNo - 1)
                ' Scaling applies only in the mixed case, when the page's paper kind equals the
                ' printer default. Portrait uses the ratio of heights and landscape the ratio of
                ' widths, printer paper over page paper, applied equally on both axes. For
                ' example, a printer paper height of 1654 over a page height of 1169 gives a zoom
                ' of about 1.41, and equal sizes give 1.0.
                If ePageSettings.PaperSize.Kind = CType(sender, GrapeCity.ActiveReports.Extensibility.Printing.Printer).PrinterSettings.DefaultPageSettings.PaperSize.Kind Then
                    Dim Zoom As Double = 1.0
                    Select Case e.PageSettings.Landscape
                        Case False
                            '＜現在帳票がある印刷用紙＞
                            Zoom = e.PageSettings.PaperSize.Height / ePageSettings.PaperSize.Height

                        Case PrinterPhotmetric
                            '＜現在帳票がある印刷用紙＞
                            Zoom = e.PageSettings.PaperSize.Width / ePageSettings.PaperSize.Width

                    End Select

                    '印刷前拡大率計算
                    e.Graphics.ScaleTransform(CType(Zoom, Single),
                                              CType(Zoom, Single))
                End If
            End If

            'ページエンドの時
            If CType(sender, GrapeCity.ActiveReports.Extensibility.Printing.Printer) _
                .PrinterSettings.ToPage <= Me._PrintCurrentPageNo Then
                ' The job ends when the counter reaches ToPage. For example, for range 3 to 5,
                ' counters 3 and 4 keep HasMorePages True and counter 5 ends the job.
                e.HasMorePages = False
            End If

        Catch ex As Exception
            ' Finally still advances the counter after an error. The next page's lookups in
            ' QueryPageSettings and PrintPage then stay aligned with its page number.
            MessageShow(ex)
        Finally
            'カレントページインクリメント
            Me._PrintCurrentPageNo += 1
        End Try

    End Sub

    ''' <summary>
    ''' 印刷終了イベント
    ''' プリンタの値を初期プリンタとする。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Document_Printer_EndPrint(sender As System.Object, e As System.Drawing.Printing.PrintEventArgs)

        Try
            ' The counter returns to 1 so that a later job starts consistently, although
            ' BeginPrint sets it again.
            Me._PrintCurrentPageNo = 1

            ' This reapplies the paper size and orientation captured when the print dialog was
            ' confirmed. They are set on both the saved page settings and its printer's defaults,
            ' undoing what the mixed-paper branch of the print button changed.
            With Me._InitializePrinterPageSetting
                .Landscape = Me._InitialzePrinterLandscape
                .PaperSize = Me._InitializePrinterPaperSize

                .PrinterSettings.DefaultPageSettings.Landscape = Me._InitialzePrinterLandscape
                .PrinterSettings.DefaultPageSettings.PaperSize = Me._InitializePrinterPaperSize

            End With
        Catch ex As Exception
            MessageShow(ex)
        End Try

    End Sub

#End Region

#Region "メソッド処理(ビューアー初期化処理)"

    ''' <summary>
    ''' ビューアーメニュー構成を構成（独自）
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ToolStripInitialize()
        'カスタムメニュー作成
        Dim dsNames() As String = GetVisibleFalseToolStripItemNames()

        'メニュー項目
        For Each TmpToolStripItem As ToolStripItem In Viewer1.Toolbar.ToolStrip.Items
            ' Contains here is the LINQ extension on the name array. Matching items are only
            ' hidden, not removed, so they still count toward toolbar positions.
            If dsNames.Contains(TmpToolStripItem.Name) = True Then
                TmpToolStripItem.Visible = False
            End If
        Next

        'ツールストリップボタンを複製し、イベントを削除
        '印刷処理
        ReplaceCustomToolStripButton(Viewer1.Toolbar.ToolStrip, Viewer1.Toolbar.ToolStrip.Items("tsbPrint"))

        'PDF処理の追加
        'カスタムのコントロールが配置,クリックイベントを追加
        AddNewCustomToolStripButton(Viewer1.Toolbar.ToolStrip)

    End Sub

    ''' <summary>
    ''' カスタム･メニューに表示されない名称
    ''' </summary>
    ''' <remarks></remarks>
    Private Function GetVisibleFalseToolStripItemNames() As String()
        ' These names refer to built-in viewer toolbar items. A name with no matching item simply
        ' hides nothing.
        Dim dsNames() As String = Nothing

        dsNames = New String() {"tsbToogleSidebar",
                                "tsSep1",
                                "tsbGalleyMode",
                                "tsbCopy",
                                "tsbHistoryBack",
                                "tsbHistoryForward",
                                "tsSep9",
                                "tsbBackToParent",
                                "tsSep10",
                                "cancelButton",
                                "tsSep6",
                                "tsbSnapshot",
                                "tsbCopySelect",
                                "tsSep11",
                                "tsbAnnotations",
                                "tsSep12",
                                "tsbTouchMode"}

        Return dsNames
    End Function

    ''' <summary>
    ''' 新しくコンポーネントを追加する処理
    ''' </summary>
    ''' <param name="pToolStrip"></param>
    ''' <remarks></remarks>
    Private Sub AddNewCustomToolStripButton(ByVal pToolStrip As ToolStrip)

        Dim NewToolStripButton As ToolStripButton = Nothing
        Dim Index As Integer = 0
        Dim NewToolStripText As String = String.Empty
        Dim NewToolStripImage As Image = Nothing

        'カスタムツールストリップボタンを複製する場合
        NewToolStripButton = New ToolStripButton

        ' The button shows only the resource icon and tooltip, since no Text is assigned.
        NewToolStripButton.Image = My.Resources.pdf_file.ToBitmap
        NewToolStripButton.Name = "tsbPdf"
        NewToolStripButton.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
        ' The PDF button is inserted at position 4, counting every item including hidden ones and
        ' separators. Its Name, tsbPdf, is what CustomToolStripButton_Click switches on.
        NewToolStripButton.ToolTipText = "PDF形式でファイルに保存を行います。"

        '位置決めは[開く]と[保存]の間で4番目にPDF処理を移設する。
        pToolStrip.Items.Insert(4, NewToolStripButton)

        RemoveHandler NewToolStripButton.Click, AddressOf CustomToolStripButton_Click
        ' The button is new, so the remove finds nothing, and the add gives exactly one
        ' subscription.
        AddHandler NewToolStripButton.Click, AddressOf CustomToolStripButton_Click

    End Sub

    ''' <summary>
    ''' コンポーネントを複製し、通常クリックイベントを取り除く処理。
    ''' クリックイベントを独自で追加するために使われます。
    ''' </summary>
    ''' <param name="pToolStrip"></param>
    ''' <param name="pOrginalItem"></param>
    ''' <remarks></remarks>
    Private Sub ReplaceCustomToolStripButton(ByVal pToolStrip As ToolStrip,
                                             ByVal pOrginalItem As ToolStripItem)

        Dim OrgToolStripButton As ToolStripButton = Nothing
        Dim NewToolStripButton As ToolStripButton = Nothing
        Dim Index As Integer = 0

        ' Items("tsbPrint") yields Nothing if the toolbar has no such item, and then the toolbar
        ' is left unchanged.
        If pOrginalItem Is Nothing Then
            Return
        End If

        ' Only a ToolStripButton is replaced. Any other item type is left as it is, with its
        ' built-in click behaviour.
        If TypeOf (pOrginalItem) Is ToolStripButton Then
            'カスタムツールストリップボタンを複製する場合
            NewToolStripButton = New ToolStripButton

            '参照
            OrgToolStripButton = CType(pOrginalItem, ToolStripButton)

            'インデックス
            Index = pToolStrip.Items.IndexOf(pOrginalItem)

            '取り除く
            pToolStrip.Items.Remove(pOrginalItem)

            ' The copy takes the name, text, tooltip and image, but none of the original's click
            ' handlers, so the viewer's built-in print action no longer runs. It is inserted at
            ' the original index so the toolbar order is kept, and it is always enabled.
            If OrgToolStripButton Is Nothing = False Then
                NewToolStripButton.Name = OrgToolStripButton.Name
                NewToolStripButton.Text = OrgToolStripButton.Text
                NewToolStripButton.ToolTipText = OrgToolStripButton.ToolTipText
                NewToolStripButton.Image = OrgToolStripButton.Image
                NewToolStripButton.Enabled = True

                RemoveHandler NewToolStripButton.Click, AddressOf CustomToolStripButton_Click
                AddHandler NewToolStripButton.Click, AddressOf CustomToolStripButton_Click

                pToolStrip.Items.Insert(Index, NewToolStripButton)
            End If
        End If

    End Sub

#End Region

#Region "メソッド処理(帳票制御)"

    ''' <summary>
    ''' 帳票とプリンタの設定を分析し、最大の用紙を割り出す
    ''' </summary>
    ''' <param name="pPageSettingsList"></param>
    ''' <param name="pPutPrinterSettings"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetMaxPageSettings(ByVal pPageSettingsList As List(Of PageSettings),
                                        ByVal pPutPrinterSettings As PrinterSettings) As PageSettings
        ' Picks one page's settings to serve as the printer's default paper in the mixed case,
        ' then fits that entry's PaperSize to a paper the printer offers. The returned object is
        ' an element of the list, so changing its PaperSize changes that list entry too, because
        ' PageSettings is a reference type.
        Dim ReturnPageSettings As PageSettings = Nothing
        Dim ReturnVerticalMaxSize As PageSettings = Nothing
        Dim ReturnHorizontalMaxSize As PageSettings = Nothing

        ' This condition always holds here, because ReturnPageSettings was just set to Nothing.
        If ReturnPageSettings Is Nothing Then
            '縦横サイズ判定
            For Each PageSettingInfo As PageSettings In pPageSettingsList
                Select Case PageSettingInfo.Landscape
                    Case True
                        If ReturnHorizontalMaxSize Is Nothing Then
                            '水平(横)
                            ReturnHorizontalMaxSize = PageSettingInfo

                        ElseIf ReturnHorizontalMaxSize.PaperSize.Width < PageSettingInfo.PaperSize.Width Then
                            ' Landscape entries keep the widest paper and portrait entries the
                            ' tallest. On ties, the first entry seen is kept.
                            ReturnHorizontalMaxSize = PageSettingInfo

                        Else
                            'そのまま
                        End If

                    Case Else
                        If ReturnVerticalMaxSize Is Nothing Then
                            '垂直(縦)
                            ReturnVerticalMaxSize = PageSettingInfo

                        ElseIf ReturnVerticalMaxSize.PaperSize.Height < PageSettingInfo.PaperSize.Height Then
                            ReturnVerticalMaxSize = PageSettingInfo

                        Else
                            'そのまま
                        End If
                End Select
            Next

            If ReturnHorizontalMaxSize Is Nothing Then
                ' If one orientation has no entries, it borrows the other's candidate. For
                ' example, all-portrait A4 and A3 pages make A3 both candidates.
                ReturnHorizontalMaxSize = ReturnVerticalMaxSize
            End If
            If ReturnVerticalMaxSize Is Nothing Then
                ReturnVerticalMaxSize = ReturnHorizontalMaxSize
            End If

            '一番面倒なのは最大サイズを割り出しプリンタの用紙に一致するものがあるか確認
            '一致するものがなければ帳票は印刷できない
            Select Case True
                ' The landscape candidate wins when its width is at least the portrait candidate's
                ' height. For example, a landscape width of 1169 against a portrait height of 1654
                ' selects the portrait entry.
                Case ReturnHorizontalMaxSize.PaperSize.Width >= ReturnVerticalMaxSize.PaperSize.Height
                    '縦サイズに内包を条件として、
                    '横幅が多いものを選ぶ場合
                    ReturnPageSettings = ReturnHorizontalMaxSize

                Case Else
                    '横幅に内包を条件として、
                    '縦幅が多いものを選ぶ場合
                    ReturnPageSettings = ReturnVerticalMaxSize

            End Select

            ' The loop makes at most two passes over the printer's papers. Pass 0 requires the
            ' paper's Kind to equal one of the candidates' kinds. Pass 1 drops the kind check and
            ' keeps only the size check. If neither pass finds a paper, the chosen entry keeps its
            ' own paper.
            Dim Loop_Flg As Integer = 0
            Dim Find_Cansel As Boolean = False

            While True
                For Each PutPrinterSettingInfo As Printing.PaperSize In pPutPrinterSettings.PaperSizes
                    If Loop_Flg = 0 Then
                        'A4など縦か横かはっきりしているものを取得
                        'プリンタ用紙がページ設定用紙に内包される場合
                        '最初にステージングします。(ステージングは用紙サイズに一致する場所を選択)
                        'ただし、帳票の前処理プリンタ向き（縦横）が間違う場合がある
                        'A4横+Letter縦で"縦"の設定がA4縦になる場合がある
                        Select Case True
                            ' The two comma-separated expressions skip a printer paper when either
                            ' holds: its kind matches neither candidate, or it is shorter than the
                            ' portrait candidate or narrower than the landscape one. Case Else is
                            ' therefore a paper of a matching kind that is large enough in both
                            ' directions.
                            Case (ReturnHorizontalMaxSize.PaperSize.Kind <> PutPrinterSettingInfo.Kind AndAlso
                                  ReturnVerticalMaxSize.PaperSize.Kind <> PutPrinterSettingInfo.Kind), _
                                 (PutPrinterSettingInfo.Height < ReturnVerticalMaxSize.PaperSize.Height OrElse
                                  PutPrinterSettingInfo.Width < ReturnHorizontalMaxSize.PaperSize.Width)

                            Case Else
                                ReturnPageSettings.PaperSize = PutPrinterSettingInfo
                                Find_Cansel = True
                                Exit For
                        End Select

                    Else
                        Select Case True
                            'プリンタ用紙がページ設定用紙に内包される場合
                            Case Not (PutPrinterSettingInfo.Height < ReturnVerticalMaxSize.PaperSize.Height OrElse
                                      PutPrinterSettingInfo.Width < ReturnHorizontalMaxSize.PaperSize.Width)

                                ' In the second pass, the first printer paper, in the printer's
                                ' list order, that is large enough in both directions is taken,
                                ' whatever its kind.
                                ReturnPageSettings.PaperSize = PutPrinterSettingInfo
                                Find_Cansel = True
                                Exit For

                            Case Else

                        End Select
                    End If
                Next

                'キャンセルしたら抜ける
                If Find_Cansel OrElse Loop_Flg <> 0 Then
                    ' The loop exits after a hit, or after the second pass whether or not it found
                    ' one.
                    Exit While

                Else
                    Loop_Flg += 1
                End If

            End While

        End If

        Return ReturnPageSettings
    End Function

#End Region

#Region "メソッド処理"

    ''' <summary>
    ''' 複数ドキュメントを１ドキュメントに作り直し
    ''' </summary>
    ''' <param name="pSectionDocumentList">帳票リスト</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateDisplayDocument(ByVal pSectionDocumentList As List(Of SectionDocument)) As SectionDocument
        '複数ドキュメントを１ドキュメントに作り直し
        Dim NewDoc As SectionDocument = Nothing
        ' Width and height are collected once per source document, not per page, and feed the
        ' custom paper size in the mixed case.
        Dim PageSizeHeightList As List(Of Integer) = New List(Of Integer)
        Dim PageSizeWidthList As List(Of Integer) = New List(Of Integer)
        ' The list is rebuilt on each call. Page n of the merged document maps to index n-1, which
        ' the print handlers and the print button depend on.
        Me._PageSettingsList = New List(Of PageSettings)

        For Each Sub_Doc As SectionDocument In pSectionDocumentList
            ' The merged document is created on the first source document and starts with no
            ' pages.
            If NewDoc Is Nothing Then
                NewDoc = New SectionDocument
                NewDoc.Pages.Clear()
            End If

            '両面印刷必須用紙が求める最大用紙かどうか
            If IsPutMaxPaperSize(Me._MaxBasePaperKind, Sub_Doc) Then
                ' Each matching document overwrites the previous value, so the last document whose
                ' PaperKind equals _MaxBasePaperKind supplies the size.
                Me._MaxBasePaperSize = Sub_Doc.Printer.PaperSize
            End If

            '用紙サイズ
            PageSizeHeightList.Add(Sub_Doc.Printer.PaperSize.Height)
            PageSizeWidthList.Add(Sub_Doc.Printer.PaperSize.Width)

            ' Every page of a source document is paired with that document's DefaultPageSettings
            ' object, so all its pages share one settings entry.
            For Each SourcePage As Section.Page In Sub_Doc.Pages
                'ページ書式を一覧
                Me._PageSettingsList.Add(CType(Sub_Doc.Printer, Printing.PrintDocument).DefaultPageSettings)
                NewDoc.Pages.Add(SourcePage)
            Next
        Next

        '使用帳票同士の用紙または用紙の向き判定
        Me._FukugouKindFlg = GetFukugouKindFlg(Me._PageSettingsList, Nothing)

        '複数帳票の場合
        If Me._FukugouKindFlg Then
            'プリンタ情報を書き換えせずコーディングで複数帳票を作成するには
            '最大の縦・横の用紙を選択して強制的に作成したオブジェクトに設定
            '向きは無視するしかないかも
            NewDoc.Printer.PaperKind = Printing.PaperKind.Custom

            ' In the mixed case, the display paper is a Custom size built from the largest width
            ' and the largest height, which may come from different documents. For example, widths
            ' 827 and 1169 with heights 1169 and 1654 give 1169 by 1654.
            NewDoc.Printer.PaperSize =
                New PaperSize("Custom",
                                Linq.Enumerable.Max(PageSizeWidthList),
                                Linq.Enumerable.Max(PageSizeHeightList))
        Else
            ' When the pages are not mixed, all entries share one kind and orientation, so the
            ' first entry's paper stands for every page.
            With Me._PageSettingsList(0)
                NewDoc.Printer.PaperKind = .PaperSize.Kind
                NewDoc.Printer.PaperSize = .PaperSize
            End With
        End If


        ' The name set here becomes the window title in LoadCompleted and is used for the PDF file
        ' name and title.
        NewDoc.Name = Me._DocumentName

        Return NewDoc
    End Function

    ''' <summary>
    ''' 混在判定
    ''' </summary>
    ''' <param name="pPageSettingList"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetFukugouKindFlg(ByVal pPageSettingList As List(Of PageSettings),
                                       ByVal pDefaultPageSetting As PageSettings) As Boolean
        ' The first entry is the base for every comparison. With a default page setting, a base
        ' kind that differs from the default's kind returns True at once. Otherwise any entry
        ' differing from the base in kind or in orientation returns True. For example, A4 portrait
        ' followed by A4 landscape returns True at the second entry.
        Dim BasePageSettings As PageSettings = Nothing

        For Each TmpPageSettings As PageSettings In pPageSettingList
            If BasePageSettings Is Nothing Then
                BasePageSettings = TmpPageSettings
            End If

            If pDefaultPageSetting Is Nothing = False Then
                '印刷時のプリンタ用紙情報が含まれる場合
                If BasePageSettings.PaperSize.Kind <> pDefaultPageSetting.PaperSize.Kind Then
                    Return True
                End If
            End If

            '用紙が異なる
            If BasePageSettings.PaperSize.Kind <> TmpPageSettings.PaperSize.Kind Then
                'A4からA3に変更などがこれに該当する
                Return True

            ElseIf BasePageSettings.Landscape <> TmpPageSettings.Landscape Then
                '用紙の向き(縦横)が異なる
                Return True
            Else
                'なにもしない
            End If
        Next

        ' An empty list returns False even when a default is given, because the default is
        ' compared only inside the loop.
        Return False
    End Function

    ''' <summary>
    ''' 使用帳票の最大の設定を取得
    ''' </summary>
    ''' <param name="pPutMaxPaperKind"></param>
    ''' <param name="pSectionDocumentList"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetPutMaxPaperSize(ByVal pPutMaxPaperKind As Printing.PaperKind,
                                        ByVal pSectionDocumentList As List(Of SectionDocument)) As PaperSize

        ' Returns the paper of the first document whose PaperKind equals the given kind, or
        ' Nothing if none does. CreateDisplayDocument, by contrast, keeps the last match.
        For Each TmpDoc As SectionDocument In pSectionDocumentList
            If IsPutMaxPaperSize(pPutMaxPaperKind, TmpDoc) Then
                '最大の用紙が見つかる場合
                Return TmpDoc.Printer.PaperSize
            End If
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' 使用帳票が最大の設定かどうか
    ''' </summary>
    ''' <param name="pPutMaxPaperKind"></param>
    ''' <param name="pSectionDocument"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsPutMaxPaperSize(ByVal pPutMaxPaperKind As Printing.PaperKind,
                                       ByVal pSectionDocument As SectionDocument) As Boolean
        '印刷物として登録したい用紙設定と一致している場合には最大値と判定する
        Select Case pPutMaxPaperKind = pSectionDocument.Printer.PaperKind
            ' The comparison uses the document printer's PaperKind, not the Kind of its PaperSize.
            Case True
                Return True
        End Select

        Return False
    End Function

#End Region

#Region "型別処理"

    ''' <summary>
    ''' SectionReportのPDF保存処理
    ''' </summary>
    ''' <param name="pGcPDF"></param>
    ''' <param name="pSaveFilePath"></param>
    ''' <remarks></remarks>
    Private Sub SectionReportToPDFExport(ByVal pGcPDF As PdfExport,
                                         ByVal pSaveFilePath As String)

        'GrapeCityPDF出力処理
        pGcPDF.Version = PdfVersion.Ver1_6

        '警告回避
        pGcPDF.Options.Application = Viewer1.Document.GetType.Name
        ' The application name is the document's type name, and the title is the merged document's
        ' Name.
        pGcPDF.Options.DisplayMode = DisplayMode.Default
        pGcPDF.Options.DisplayTitle = True
        pGcPDF.Options.Subject = String.Empty
        pGcPDF.Options.Title = Viewer1.Document.Name
        pGcPDF.Options.Author = "Powerd By GalveTor systems"

        Try
            ' IOException becomes E08017 and PdfExportException becomes E08018. Any other
            ' exception passes through unchanged. All of them reach the Catch in
            ' CustomToolStripButton_Click.
            pGcPDF.Export(Viewer1.Document, pSaveFilePath)
        Catch ex As System.IO.IOException
            Throw New MyException(EnumMessage.E08017, New String() {Environment.NewLine})
        Catch ex As PdfExportException
            Throw New MyException(EnumMessage.E08018, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the icon associated with the given file as a bitmap. A null or empty path returns
    ''' Nothing without reading any file.
    ''' </summary>
    Private Function GetProgramIcon(ByVal pFullPath As String) As System.Drawing.Image
        Dim ReturnImage As System.Drawing.Image = Nothing
        Dim GetIcon As System.Drawing.Icon = Nothing

        If String.IsNullOrEmpty(pFullPath) = False Then
            GetIcon = System.Drawing.Icon.ExtractAssociatedIcon(pFullPath)
        End If

        If GetIcon Is Nothing = False Then
            ReturnImage = GetIcon.ToBitmap
        End If

        Return ReturnImage
    End Function

    ''' <summary>
    ''' PDFプログラムのフルパスを返します
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetPdfProgramPath() As String
        'アクロバットまたはアクロバットリーダーパス取得
        Dim Result As String = String.Empty
        ' The first App Paths key is tried first. Only when it is absent is the second key read:
        ' its default value is taken as an executable path, and a resource DLL in the same folder
        ' is returned, falling back to a second DLL name if the first file does not exist. When
        ' the first key exists, Result stays empty.
        Dim RegKey As Microsoft.Win32.RegistryKey = Nothing

        Try
            'Adobe Acrobat を最初に試す
            RegKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\Acrobat.exe")

            If RegKey Is Nothing Then
                '(Acrobatキーがない場合)
                'Adobe Reader を試す
                RegKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\AcroRd32.exe")

                '(AcroRd32キーから実行ファイルパスを取得)
                Result = Convert.ToString(RegKey.GetValue(""))

                Result = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(Result), "AcroRd32Res.dll")

                If System.IO.File.Exists(Result) = False Then
                    '(AcroRd32Res.dllがない場合)
                    Result = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(Result), "AcroRd32.dll")
                End If


            End If

        Catch ex As Exception
            ' Throw without an argument rethrows the exception with its stack trace intact.
            Throw

        Finally
            ' Whichever key was opened last is closed here, even when an exception is being
            ' rethrown.
            If RegKey Is Nothing = False Then
                '開放処理
                RegKey.Close()
                RegKey.Dispose()
            End If
        End Try

        Return Result
    End Function

#End Region

End Class
