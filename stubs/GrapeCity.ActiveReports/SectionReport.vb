' 代替部品（stand-in）: GrapeCity ActiveReports のセクションレポート (GrapeCity.ActiveReports.SectionReport) の代わり。プロジェクトの呼び出し側から書いたもので、使われる型とメンバーだけを持ちます。
Imports System.ComponentModel
Imports SectionDocument = GrapeCity.ActiveReports.Document.SectionDocument
Imports GrapeCity.ActiveReports.SectionReportModel

Namespace GrapeCity.ActiveReports

    Public Enum BorderLineStyle
        None
        Solid
        Dot
    End Enum

    Public Class Border
        Public Property TopStyle As BorderLineStyle
        Public Property BottomStyle As BorderLineStyle
        Public Property LeftStyle As BorderLineStyle
        Public Property RightStyle As BorderLineStyle
    End Class

    ''' <summary>文字の内側の余白（ポイント）</summary>
    Public Structure PaddingEx
        Public ReadOnly Left, Top, Right, Bottom As Integer

        Public Sub New(left As Integer, top As Integer, right As Integer, bottom As Integer)
            Me.Left = left
            Me.Top = top
            Me.Right = right
            Me.Bottom = bottom
        End Sub
    End Structure

    ''' <summary>
    ''' セクションレポート。InitializeComponent で作ったセクションと部品を、Run で DataSource の行ごとに
    ''' 並べてページにし、Document (SectionDocument) に入れます。
    ''' </summary>
    Public Class SectionReport
        Inherits Component
        Implements ISupportInitialize

        ''' <summary>
        ''' FetchEventArgs carries no EOF flag, so a FetchData handler cannot supply unbound rows as
        ''' it can in ActiveReports, and rows come only from DataSource.
        ''' </summary>
        Public Class FetchEventArgs
            Inherits EventArgs
        End Class

        Public Delegate Sub FetchEventHandler(sender As Object, eArgs As FetchEventArgs)

        Public Event ReportStart As EventHandler
        Public Event DataInitialize As EventHandler
        Public Event FetchData As FetchEventHandler
        Public Event PageStart As EventHandler
        Public Event PageEnd As EventHandler
        Public Event ReportEnd As EventHandler
        Public Event DataSourceChanged As EventHandler

        Private _dataSource As Object
        Private _document As SectionDocument
        Private _writer As PageWriter
        ''' <summary>いま並べている行（ページヘッダー・フッターの連結に使います）</summary>
        Private _row As DataRowView

        Public ReadOnly Property PageSettings As New SectionReportModel.PageSettings
        Public ReadOnly Property Sections As New SectionCollection
        Public ReadOnly Property StyleSheet As New DDCssLib.StyleSheet
        Public ReadOnly Property Fields As New Data.FieldCollection
        Public ReadOnly Property PageNumber As Integer
        Public Property MasterReport As Boolean
        Public Property PrintWidth As Single
        ''' <summary>
        ''' ScriptLanguage is only stored, and no report script is ever run, unlike ActiveReports.
        ''' </summary>
        Public Property ScriptLanguage As String

        ''' <summary>DataTable か DataView。入れるとすぐに DataSourceChanged が起きます。</summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public ReadOnly Property Document As SectionDocument
            Get
                If _document Is Nothing Then _document = New SectionDocument
                Return _document
            End Get
        End Property

        ''' <summary>レポートを実行し、ページを Document に作ります。</summary>
        Public Sub Run()
            Document.Pages.Clear()
            Document.Printer.SetPaper(PageSettings)
            _PageNumber = 0
            RunIn(New PageWriter(Me), PageSettings.Margins.Left)
        End Sub

        ''' <summary>
        ''' ReportStart, DataInitialize のあと、行ごとに FetchData を起こし、グループの切れ目でグループフッター・
        ''' ヘッダーを、行ごとに Detail を並べます。サブレポートのときは親の writer のページに x から並べます。
        ''' </summary>
        Friend Sub RunIn(writer As PageWriter, x As Single)
            _writer = writer
            RaiseEvent ReportStart(Me, EventArgs.Empty)
            RaiseEvent DataInitialize(Me, EventArgs.Empty)
            Dim heads = Sections.OfType(Of GroupHeader).ToList()
            Dim foots = Sections.OfType(Of GroupFooter).Reverse().ToList()
            ' Only SubTotal text boxes are summed, always as a plain sum of their numeric values.
            ' ActiveReports also computes GrandTotal, page and other summaries and other summary
            ' functions, but this stub fills those text boxes like ordinary bound fields.
            Dim sums = Sections.SelectMany(Function(s) s.Controls).OfType(Of SectionReportModel.TextBox) _
                               .Where(Function(t) t.SummaryType = SummaryType.SubTotal AndAlso Not String.IsNullOrEmpty(t.DataField)).ToList()
            sums.ForEach(Sub(t) t.Sum = 0)
            Dim rows = GetRows()
            ' 最初の行を取って（FetchData）からレポートヘッダーを並べます。ヘッダーの部品は最初の行の値です。
            If rows.Count > 0 Then Fetch(rows(0))
            _row = rows.FirstOrDefault
            Print(Sections.OfType(Of ReportHeader).FirstOrDefault, x)
            For i = 0 To rows.Count - 1
                Dim row = rows(i), prev = If(i = 0, Nothing, rows(i - 1))
                If i > 0 Then Fetch(row)
                Dim level = If(i = 0, 0, heads.FindIndex(Function(h) Not Equals(FieldValue(prev, h.DataField), FieldValue(row, h.DataField))))
                If level >= 0 Then
                    If i > 0 Then CloseGroups(heads, foots, level, x)
                    _row = row
                    For Each head In heads.Skip(level)
                        For Each t In sums.Where(Function(s) s.SummaryRunning <> SummaryRunning.All AndAlso s.SummaryGroup = head.Name)
                            t.Sum = 0
                        Next
                        If head.NewPage = NewPage.Before Then writer.BreakPage()
                        Print(head, x)
                        If head.RepeatStyle <> RepeatStyle.None Then writer.Repeats.Add(Tuple.Create(Me, CType(head, Section), x))
                    Next
                End If
                _row = row
                For Each t In sums
                    Dim v = FieldValue(row, t.DataField)
                    If IsNumeric(v) Then t.Sum += CDec(v)
                Next
                Print(Sections.OfType(Of Detail).FirstOrDefault, x)
            Next
            If rows.Count > 0 Then CloseGroups(heads, foots, 0, x)
            Print(Sections.OfType(Of ReportFooter).FirstOrDefault, x)
            If writer.Root Is Me Then writer.Finish()
            RaiseEvent ReportEnd(Me, EventArgs.Empty)
        End Sub

        Private Sub Fetch(row As DataRowView)
            If row IsNot Nothing Then Fields.SetRow(row)
            RaiseEvent FetchData(Me, New FetchEventArgs)
        End Sub

        ''' <summary>内側から level のグループまでを閉じ、グループフッターを並べます。</summary>
        Private Sub CloseGroups(heads As List(Of GroupHeader), foots As List(Of GroupFooter), level As Integer, x As Single)
            For i = heads.Count - 1 To level Step -1
                Dim head = heads(i)
                _writer.Repeats.RemoveAll(Function(r) r.Item2 Is head)
                If i < foots.Count Then Print(foots(i), x)
            Next
        End Sub

        Private Sub Print(section As Section, x As Single)
            If FormatSection(section) Then _writer.Place(Me, section, x)
        End Sub

        ''' <summary>部品に行の値（集計の部品には合計）を入れ、Format を起こします。見せるときは True。</summary>
        Friend Function FormatSection(section As Section) As Boolean
            If section Is Nothing Then Return False
            For Each t In section.Controls.OfType(Of SectionReportModel.TextBox)
                If String.IsNullOrEmpty(t.DataField) Then Continue For
                If t.SummaryType = SummaryType.SubTotal Then
                    t.Value = t.Sum
                ElseIf _row IsNot Nothing AndAlso _row.Row.Table.Columns.Contains(t.DataField) Then
                    t.Value = _row(t.DataField)
                End If
            Next
            section.RaiseFormat()
            Return section.Visible
        End Function

        ''' <summary>DataSource の行。DataSource が無いときは行の無い 1 回（Detail を 1 度）です。</summary>
        Private Function GetRows() As List(Of DataRowView)
            If _dataSource Is Nothing Then Return New List(Of DataRowView) From {Nothing}
            ' Only a DataView or a DataTable gives rows, and any other data source gives none,
            ' unlike ActiveReports, which also binds lists and data readers.
            Dim view = If(TryCast(_dataSource, DataView), TryCast(_dataSource, DataTable)?.DefaultView)
            Return If(view?.Cast(Of DataRowView).ToList(), New List(Of DataRowView))
        End Function

        Private Shared Function FieldValue(row As DataRowView, name As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(name) OrElse Not row.Row.Table.Columns.Contains(name) Then Return Nothing
            Return row(name)
        End Function

        Friend Sub StartPage()
            _PageNumber += 1
            RaiseEvent PageStart(Me, EventArgs.Empty)
        End Sub

        Friend Sub EndPage()
            RaiseEvent PageEnd(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' 一つの Run のページ送り。セクションを縦に並べ、下の余白（とページフッター）に届くと次のページにします。
    ''' サブレポートも親と同じ writer でページに並びます。
    ''' </summary>
    Friend Class PageWriter
        Friend ReadOnly Root As SectionReport
        ''' <summary>ページごとに繰り返すグループヘッダー（レポート, セクション, 左端）</summary>
        Friend ReadOnly Repeats As New List(Of Tuple(Of SectionReport, Section, Single))
        Private _page As Document.Section.Page
        Private _y, _top, _bottom As Single

        Friend Sub New(root As SectionReport)
            Me.Root = root
        End Sub

        Private ReadOnly Property Header As PageHeader
            Get
                Return Root.Sections.OfType(Of PageHeader).FirstOrDefault
            End Get
        End Property

        Private ReadOnly Property Footer As PageFooter
            Get
                Return Root.Sections.OfType(Of PageFooter).FirstOrDefault
            End Get
        End Property

        Friend Sub Place(report As SectionReport, section As Section, x As Single)
            Dim h = section.LayoutHeight
            ' A section is never split. One that does not fit moves whole to the next page, and
            ' one taller than an empty page is drawn past the bottom margin, whereas ActiveReports
            ' can break a section across pages.
            If _page Is Nothing OrElse (_y + h > _bottom AndAlso _y > _top) Then NewPage()
            section.RaiseBeforePrint()
            Dim y0 = _y
            Dim page = _page
            section.Render(page, report.StyleSheet, x, y0)
            Dim underlay = TypeOf section Is GroupHeader AndAlso DirectCast(section, GroupHeader).UnderlayNext
            _y = If(underlay, y0, y0 + h)
            For Each s In section.Controls.OfType(Of SubReport).Where(Function(c) c.Visible AndAlso c.Report IsNot Nothing).ToList()
                If _page Is page Then _y = y0 + s.Top
                s.Report.RunIn(Me, x + s.Left)
            Next
            If _page Is page AndAlso Not underlay Then _y = Math.Max(_y, y0 + h)
        End Sub

        ''' <summary>いまのページに何か並んでいれば次のページにします（GroupHeader.NewPage）。</summary>
        Friend Sub BreakPage()
            If _page IsNot Nothing AndAlso _y > _top Then NewPage()
        End Sub

        Private Sub NewPage()
            If _page IsNot Nothing Then EndPage()
            Dim ps = Root.PageSettings
            Dim landscape = ps.Orientation = Document.Section.PageOrientation.Landscape
            _page = New Document.Section.Page(If(landscape, ps.PaperHeight, ps.PaperWidth), If(landscape, ps.PaperWidth, ps.PaperHeight))
            Root.Document.Pages.Add(_page)
            Root.StartPage()
            _y = ps.Margins.Top
            _bottom = _page.Height - ps.Margins.Bottom - If(Footer IsNot Nothing AndAlso Footer.Visible, Footer.Height, 0)
            If Root.FormatSection(Header) Then
                Header.RaiseBeforePrint()
                Header.Render(_page, Root.StyleSheet, ps.Margins.Left, _y)
                _y += Header.LayoutHeight
            End If
            For Each r In Repeats
                r.Item2.Render(_page, r.Item1.StyleSheet, r.Item3, _y)
                _y += r.Item2.LayoutHeight
            Next
            _top = _y
        End Sub

        Private Sub EndPage()
            If Root.FormatSection(Footer) Then
                Footer.RaiseBeforePrint()
                Footer.Render(_page, Root.StyleSheet, Root.PageSettings.Margins.Left, _page.Height - Root.PageSettings.Margins.Bottom - Footer.Height)
            End If
            Root.EndPage()
        End Sub

        ''' <summary>最後のページを閉じます（何も並ばなかったときも 1 ページ作ります）。</summary>
        Friend Sub Finish()
            If _page Is Nothing Then NewPage()
            EndPage()
            _page = Nothing
        End Sub
    End Class

End Namespace
