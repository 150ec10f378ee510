' A form that shows one ActiveReports document, either a section or a page report, in a viewer,
' adds a PDF save button to the viewer toolbar and hides most of the built-in toolbar items. Each
' constructor stores the document in DisplayDocument and then calls DisplayStart, which loads the
' document according to its runtime type and puts its name in the title bar. When the form is
' first shown, ChangeMenu inserts the PDF button at index 4, and the toolbar click handler is
' attached. Clicking that button asks for a path and passes it to the ReportToPDFExport overload
' that matches the document type. Export errors are reported to the user by the click handler's
' catch block.
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Extensibility.Rendering
Imports GrapeCity.ActiveReports.Rendering.IO
Imports GalveTor.CustomException
Imports Microsoft.Win32
Imports System.IO

Public Class ReportViewer

    ''' <summary>
    ''' Each section-report PDF save assigns a new exporter here, so the initial value is not the
    ''' one that does the export.
    ''' </summary>
    Private _AR_PDFEX_SEC As GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport = Me.PdfExport1
    Private _AR_PDFEX_PAGE As GrapeCity.ActiveReports.Export.Pdf.Page.PdfRenderingExtension = Nothing
    ''' <summary>
    ''' The PDF button is inserted at this index, and the click handler looks at the same index to
    ''' recognise it, so both uses must stay in step.
    ''' </summary>
    Private _PDF_EXPORT_BUTTON_INDEX As Integer = 4
    ''' <summary>
    ''' Set in Shown from the owner form's type name, and left empty when the form has no owner.
    ''' </summary>
    Private _OwnerName As String = String.Empty

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pDocument"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pDocument As GrapeCity.ActiveReports.Document.SectionDocument)

        Me.DisplayDocument = Nothing

        Call Me.InitializeComponent()
        Me.Icon = GalveTor.Share.AppProperty.AppIcon
        ' The document is stored before DisplayStart because DisplayStart chooses how to load it
        ' from its runtime type.
        Me.DisplayDocument = pDocument
        Call Me.DisplayStart()

    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pDocument"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pDocument As GrapeCity.ActiveReports.Document.PageDocument)

        Me.DisplayDocument = Nothing

        Call Me.InitializeComponent()
        Me.Icon = GalveTor.Share.AppProperty.AppIcon
        Me.DisplayDocument = pDocument
        Call Me.DisplayStart()

    End Sub

    ''' <summary>
    ''' Typed as Object so it can hold either document kind. Any other type makes DisplayStart show
    ''' a fixed placeholder title and load nothing.
    ''' </summary>
    Public Property DisplayDocument As Object

    ''' <summary>
    ''' Viewerメニューバーにエクスポート機能を追加する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AddExportToolStripItems()

        Dim newToobarStripButt As New ToolStripButton
        Dim buttStr As String = String.Empty

        newToobarStripButt.Image = My.Resources.pdf_file.ToBitmap()
        newToobarStripButt.Name = "tsbPdfExport"
        newToobarStripButt.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
        newToobarStripButt.ToolTipText = "PDF形式でファイルに保存を行います。"
        ' Inserting at index 4 moves every later built-in item up by one, so the indexes tested in
        ' ChangeMenu already count this button.
        Me.Viewer1.Toolbar.ToolStrip.Items.Insert(_PDF_EXPORT_BUTTON_INDEX, newToobarStripButt)

        Return

    End Sub

    ''' <summary>
    ''' メニュの表示更新(利用可能機能の作成)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ChangeMenu()

        ' The PDF button is added first so that the index loop below sees the toolbar after the
        ' insertion.
        Call Me.AddExportToolStripItems()

        ' Invisible items are skipped. A visible item is hidden only if its index is listed below.
        ' For example, index 0 (print) is hidden, while index 4, the new PDF button, falls to Case
        ' Else and stays visible.
        For i As Integer = 0 To Me.Viewer1.Toolbar.ToolStrip.Items.Count - 1
            If Me.Viewer1.Toolbar.ToolStrip.Items(i).Visible Then
            Else
                Continue For
            End If

            ' The listed cases have no body, so a match drops out of the Select and reaches the
            ' line that hides the item.
            Select Case i

                Case 0          '印刷
                Case 1          'ページ設定
                Case 3          '履歴ナビゲーション
                Case 6          '拡大・縮小
                Case 26         'Excelエクスポート
                Case 27         'Wordエクスポート
                Case 28         'xmlエクスポート
                Case 29         'csvエクスポート
                Case 30         'TIFFエクスポート
                Case 31         '画像エクスポート
                Case 32         'HTMLエクスポート
                Case 33         'テキストエクスポート
                Case 36         'Zip出力
                Case 37         'フォント選択技法
                Case 38         'メール
                Case 39         'ヘルプ？
                Case 40

                Case Else
                    Continue For
            End Select
            Me.Viewer1.Toolbar.ToolStrip.Items(i).Visible = False
        Next

    End Sub

    ''' <summary>
    ''' Viewer表示開始
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DisplayStart()

        Dim dispStr As String = String.Empty
        ' Select Case True runs the first Case whose TypeOf test is True.
        Select Case True
            Case TypeOf DisplayDocument Is SectionDocument
                Me.Viewer1.LoadDocument(CType(Me.DisplayDocument, GrapeCity.ActiveReports.Document.SectionDocument))
                dispStr = Me.Viewer1.Document.Name

            Case TypeOf DisplayDocument Is PageDocument
                Me.Viewer1.LoadDocument(CType(Me.DisplayDocument, GrapeCity.ActiveReports.Document.PageDocument))
                dispStr = Me.Viewer1.Document.Name

            Case Else
                dispStr = "なっしんぐぅ!..ですぜっ!ボスっ!!..."
        End Select

        Me.Text = dispStr

        Return

    End Sub

    Private Sub ReportViewer_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        Call Me.ChangeMenu()
        ' Attached after ChangeMenu so the PDF button already sits at index 4 when clicks are
        ' compared against it.
        AddHandler Me.Viewer1.Toolbar.ToolStrip.ItemClicked, AddressOf Me.Viewer1_ToolStripItemClick

        If Me.Owner IsNot Nothing Then
            _OwnerName = Me.Owner.GetType().Name
        End If

    End Sub

    ''' <summary>
    ''' Toobarイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Viewer1_ToolStripItemClick(sender As Object, e As ToolStripItemClickedEventArgs)

        Try

            Dim dlgFileSave As SaveFileDialog = Nothing

            Select Case True
                ' The clicked item is compared by reference with whatever item is at index 4.
                ' Clicks on any other item do nothing here.
                Case e.ClickedItem Is Me.Viewer1.Toolbar.ToolStrip.Items.Item(_PDF_EXPORT_BUTTON_INDEX)

                    dlgFileSave = New SaveFileDialog
                    dlgFileSave.DefaultExt = "pdf"
                    dlgFileSave.Filter = String.Format("PDFファイル(*.{0})|*.{0}", dlgFileSave.DefaultExt)
                    dlgFileSave.AddExtension = True

                    ' Suggests the document name plus the current date as yyyyMMdd. For example, a
                    ' document named Monthly gives Monthly_ followed by eight date digits, and
                    ' AddExtension appends .pdf.
                    dlgFileSave.FileName = String.Format("{0}_{1:yyyyMMdd}", Me.Viewer1.Document.Name, Now)

                    If dlgFileSave.ShowDialog(Me) = DialogResult.OK Then
                        Select Case True
                            Case TypeOf Me.DisplayDocument Is SectionDocument
                                ' A new exporter is created for each save, and ReportToPDFExport
                                ' then sets its options.
                                _AR_PDFEX_SEC = New GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport
                                Call Me.ReportToPDFExport(_AR_PDFEX_SEC, dlgFileSave.FileName)

                            Case TypeOf Me.DisplayDocument Is PageDocument
                                _AR_PDFEX_PAGE = New GrapeCity.ActiveReports.Export.Pdf.Page.PdfRenderingExtension
                                Call Me.ReportToPDFExport(_AR_PDFEX_PAGE, dlgFileSave.FileName)

                        End Select
                        ' The completion message receives the target folder plus a newline. It
                        ' runs after the inner Select whichever branch matched, including when
                        ' neither did.
                        Call GalveTor.GsData.MyMessage.MessageShowForEnum(GsData.MessageEnum.EnumMessage.I00081, New String() {Path.GetDirectoryName(dlgFileSave.FileName) & Environment.NewLine})
                    End If

            End Select

        Catch ex As Exception
            ' Every exception, including a MyException raised by the export, ends here and is
            ' shown to the user; nothing is rethrown.
            Call GalveTor.GsData.MyMessage.MessageShow(ex)

        End Try

    End Sub

    ''' <summary>
    ''' PDF出力処理
    ''' </summary>
    ''' <param name="pExportClass">エクスポータークラス</param>
    ''' <param name="pSaveFilePath">保存パス</param>
    ''' <remarks>セクションレポート用</remarks>
    Private Sub ReportToPDFExport(ByVal pExportClass As GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport, ByVal pSaveFilePath As String)

        ' Writes PDF 1.3 and uses the runtime type name of the viewer's document as the
        ' Application value.
        pExportClass.Version = GrapeCity.ActiveReports.Export.Pdf.Section.PdfVersion.PdfVersion13
        pExportClass.Options.Application = CType(Me.Viewer1.Document, Object).GetType().Name
        pExportClass.Options.DisplayMode = GrapeCity.ActiveReports.Export.Pdf.Section.DisplayMode._Default

        pExportClass.Options.DisplayTitle = True
        pExportClass.Options.Subject = "TEST"
        pExportClass.Options.Title = Me.Viewer1.Document.Name
        pExportClass.Options.Author = "TALRITEC Series Powerd By GalveTor systems"

        Try
            ' Only IOException and PdfExportException are turned into MyException with message
            ' codes. Any other exception passes unchanged to the click handler.
            pExportClass.Export(Me.Viewer1.Document, pSaveFilePath)

        Catch ex1 As IO.IOException
            ' 呼び出し先のアプリケーションでファイルが作成されている場合、例外が発生…正体はイマイチ不明
            Throw New MyException(GsData.MessageEnum.EnumMessage.E08017, New String() {Environment.NewLine})

        Catch ex2 As GrapeCity.ActiveReports.Export.Pdf.Section.PdfExportException
            Throw New MyException(GsData.MessageEnum.EnumMessage.E08018, Nothing)

        End Try

    End Sub

    ''' <summary>
    ''' PDF出力処理
    ''' </summary>
    ''' <param name="pExportClass">エクスポータークラス</param>
    ''' <param name="pSaveFilePath">保存パス</param>
    ''' <remarks>ページレポート用</remarks>
    <Obsolete("ページレポートの場合のPDF出力方法は調査中のため、使用できません。")>
    Private Sub ReportToPDFExport(ByVal pExportClass As GrapeCity.ActiveReports.Export.Pdf.Page.PdfRenderingExtension, ByVal pSaveFilePath As String)

        ' The page-report path builds a FileStreamProvider on the chosen folder, using the file
        ' name without its extension. The rendering extension writes its output through that
        ' provider.
        Dim exportFile As New System.IO.FileInfo(pSaveFilePath)
        Dim streamProvider As FileStreamProvider
        Dim exportPageDoc As GrapeCity.ActiveReports.Document.PageDocument

        streamProvider = New FileStreamProvider(exportFile.Directory, System.IO.Path.GetFileNameWithoutExtension(exportFile.Name))

        ' The caller reaches this overload only when DisplayDocument is a PageDocument, so the
        ' cast matches.
        exportPageDoc = CType(Me.DisplayDocument, PageDocument)
        exportPageDoc.Render(pExportClass, streamProvider)

    End Sub

    ''' <summary>
    ''' 指定プログラムのアイコンを取得
    ''' </summary>
    ''' <param name="pFullPath">アイコンを持っている実行ファイルのパス</param>
    ''' <returns>アイコン(イメージとして)</returns>
    ''' <remarks></remarks>
    Private Function GetProgramIcon(ByVal pFullPath As String) As Image

        ' Returns Nothing for a null or empty path. Otherwise the icon that Windows associates
        ' with the file is converted to a bitmap.
        Dim programIcon As System.Drawing.Icon = Nothing
        Dim rtnIcon As Image = Nothing

        If Not String.IsNullOrEmpty(pFullPath) Then
            programIcon = System.Drawing.Icon.ExtractAssociatedIcon(pFullPath)
        End If

        If Not programIcon Is Nothing Then
            rtnIcon = programIcon.ToBitmap
        End If

        Return rtnIcon

    End Function

    ''' <summary>
    ''' PDFオープンに使用するプログラムのパスを取得します。
    ''' </summary>
    ''' <returns>PDFオープンに使用するプログラムのパス</returns>
    ''' <remarks>Acrobat Readerのパス限定だぜ</remarks>
    Private Function GetPdfProgramPath() As String

        ' Returns an empty string when the App Paths key for the reader executable is absent.
        Dim programPath As String = String.Empty
        Dim regKey As RegistryKey = Nothing

        Try

            If regKey Is Nothing Then
                'Acrobat Readerのパスを取得
                regKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\AcroRd32.exe")
                If Not regKey Is Nothing Then
                    'プログラムがあるか確認
                    programPath = Convert.ToString(regKey.GetValue(""))
                    ' Keeps the folder from the registry's default value and swaps the file name.
                    ' For example, C:\R\AcroRd32.exe becomes C:\R\AcroRd32.dll.
                    programPath = Path.Combine(Path.GetDirectoryName(programPath), "AcroRd32.dll")
                End If

            End If

        Catch ex As Exception
            ' A bare Throw keeps the original stack trace, and the Finally block still closes the
            ' key.
            Throw

        Finally
            If Not regKey Is Nothing Then
                regKey.Close()
                regKey.Dispose()
            End If
        End Try

        Return programPath

    End Function

End Class
