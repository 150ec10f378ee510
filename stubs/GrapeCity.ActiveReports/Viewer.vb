' 代替部品（stand-in）: GrapeCity ActiveReports の WinForms ビューア (GrapeCity.ActiveReports.Viewer.Win) の代わり。プロジェクトの呼び出し側から書いたもので、使われる型とメンバーだけを持ちます。
Imports GrapeCity.ActiveReports.Document

Namespace GrapeCity.ActiveReports.Viewer.Win

    ''' <summary>サイドバーの一枚（代替部品では設定を持つだけで表示しません）</summary>
    Public Class SidebarPanel
        Public Property Text As String
        Public Property Width As Integer
        Public Property ContextMenu As ContextMenu
    End Class

    Public Class SidebarPane
        Public ReadOnly Property ParametersPanel As New SidebarPanel
        Public ReadOnly Property SearchPanel As New SidebarPanel
        Public ReadOnly Property ThumbnailsPanel As New SidebarPanel
        Public ReadOnly Property TocPanel As New SidebarPanel
        Public Property Width As Integer
    End Class

    Public Class ViewerToolbar
        Public ReadOnly Property ToolStrip As New ToolStrip
    End Class

    ''' <summary>ドキュメントのページを一枚ずつ見せるビューア。ツールバーで印刷とページ送りをします。</summary>
    Public Class Viewer
        Inherits UserControl

        Public Event LoadCompleted As EventHandler

        Private ReadOnly _view As New PictureBox With {.SizeMode = PictureBoxSizeMode.AutoSize}
        Private ReadOnly _pageLabel As New ToolStripLabel With {.Name = "tsPageLabel"}
        Private _document As SectionDocument
        Private _currentPage As Integer

        Public ReadOnly Property Sidebar As New SidebarPane
        Public ReadOnly Property Toolbar As New ViewerToolbar
        Public Property PreviewPages As Integer
        Public Property RepositionPage As Boolean

        Public Sub New()
            Dim scroller As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = SystemColors.AppWorkspace}
            scroller.Controls.Add(_view)
            Controls.Add(scroller)
            ' This stub toolbar holds only a print button, previous and next page buttons, and a
            ' page label. The ActiveReports toolbar also offers zoom, find and other commands.
            With Toolbar.ToolStrip
                .Items.Add(New ToolStripButton("印刷", Nothing, Sub() PrintExtension.Print(_document, True, True, False), "tsbPrint"))
                .Items.Add(New ToolStripSeparator With {.Name = "tsSep1"})
                .Items.Add(New ToolStripButton("前のページ", Nothing, Sub() CurrentPage -= 1, "tsbPrevPage"))
                .Items.Add(_pageLabel)
                .Items.Add(New ToolStripButton("次のページ", Nothing, Sub() CurrentPage += 1, "tsbNextPage"))
            End With
            Controls.Add(Toolbar.ToolStrip)
        End Sub

        Public Property Document As SectionDocument
            Get
                Return _document
            End Get
            Set(value As SectionDocument)
                _document = value
                CurrentPage = 1
            End Set
        End Property

        ''' <summary>見せているページ（1 から、ページが無ければ 0）</summary>
        Public Property CurrentPage As Integer
            Get
                Return _currentPage
            End Get
            Set(value As Integer)
                Dim count = If(_document Is Nothing, 0, _document.Pages.Count)
                _currentPage = Math.Max(Math.Min(value, count), Math.Min(1, count))
                _view.Image?.Dispose()
                _view.Image = If(_currentPage = 0, Nothing, _document.Pages(_currentPage - 1).ToBitmap(96))
                _pageLabel.Text = String.Format("{0} / {1}", _currentPage, count)
            End Set
        End Property

        Public Sub LoadDocument(doc As SectionDocument)
            Document = doc
            RaiseEvent LoadCompleted(Me, EventArgs.Empty)
        End Sub

        Public Sub LoadDocument(doc As PageDocument)
            ' This stub refuses page documents with NotSupportedException. The ActiveReports
            ' viewer instead displays them.
            Throw New NotSupportedException("ページレポートは代替部品にありません。")
        End Sub
    End Class

End Namespace
