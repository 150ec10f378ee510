' A picture box whose picture is driven by a byte buffer: assigning ImageBaffer raises
' PropertyChanged, and the class's own handler decodes the bytes with an ImageConverter into
' Image. A null or empty buffer clears Image instead. Files reach the buffer through
' GetFileToImage, which also records the file name and extension, whether it is called directly or
' runs for a file dropped on the control. Drag-and-drop can be limited to a list of extensions.
' Like the check box in this namespace, it writes a generated help message into TargetControl
' while the pointer is over it and puts the earlier text back when the pointer leaves.
Imports System.ComponentModel
Imports System.IO

Namespace Win.Forms.ObtaTra

    ''' <summary>
    ''' PictureBoxExBase クラス（ピクチャーボックスの機能を管理するクラス(自動生成)）
    ''' </summary>
    ''' <remarks></remarks>
    <ToolboxItem(False)> _
    Public Class PictureBoxExBase
        Inherits System.Windows.Forms.PictureBox
        Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' PictureBoxExBase クラス（コンストラクタ）
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
            MyBase.New()

            '描画を有効にする
            If MyDoubleBuffered Then
                ' MyDoubleBuffered is read only here, while _myDoubleBuffered still holds its
                ' initializer True, so every instance gets these four styles and later changes to
                ' the property do not alter them. Together the styles make the control paint
                ' itself into an off-screen buffer and repaint on resize.
                Me.SetStyle(ControlStyles.ResizeRedraw, True)
                Me.SetStyle(ControlStyles.DoubleBuffer, True)
                Me.SetStyle(ControlStyles.UserPaint, True)
                Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
            End If
        End Sub

#Region "Definition"
        ''' <summary>
        ''' Used by every decode in this class; ConvertFrom with a byte array returns a new Image on
        ''' each call.
        ''' </summary>
        Private ImageConv As New System.Drawing.ImageConverter
#End Region

#Region "Properties"
        ''' <summary>
        ''' SetStyle設定によるダブルバッファリングを有効にするか否か設定します。
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <Category("MyProperty"), Description("SetStyle設定によるダブルバッファリングを有効にします。"), DefaultValue(True)> _
        Public Property MyDoubleBuffered() As Boolean
            Get
                Return _myDoubleBuffered
            End Get
            Set(ByVal value As Boolean)
                _myDoubleBuffered = value
            End Set
        End Property
        Private _myDoubleBuffered As Boolean = True

        ''' <summary>
        ''' 保持するファイル拡張子配列
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>AllowDropにてドラッグアンドドロップを許可した場合、
        ''' サポートするファイル拡張子を設定します。
        ''' デフォルトでは全ての拡張子が許可されます。
        ''' </remarks>
        <Category("MyProperty"), Description("AllowDrop=Trueとしたときの受け入れ可能ファイル拡張子を設定、取得します。"), DefaultValue(True)> _
        Public Property DragDropFileExtensionFormat() As String()
            Get
                Return _DragDropFileExtensionFormat
            End Get
            Set(ByVal value As String())
                _DragDropFileExtensionFormat = value
            End Set
        End Property
        Private Function ShouldSerialize_DragDropFileExtensionFormat() As String()
            Return _DragDropFileExtensionFormat
        End Function
        ''' <summary>
        ''' Resetting to Nothing removes the filter, so every file drop is accepted again.
        ''' </summary>
        Protected Sub ResetDragDropFileExtensionFormat()
            _DragDropFileExtensionFormat = Nothing
        End Sub

        ''' <summary>
        ''' Nothing means no extension filter. Entries are matched exactly against
        ''' Path.GetExtension, which includes the leading dot and keeps the file's case: ".png"
        ''' matches "a.png" but neither "png" nor "a.PNG".
        ''' </summary>
        Private _DragDropFileExtensionFormat() As String = Nothing

        ''' <summary>
        ''' Image格納用バイトデータ
        ''' </summary>
        ''' <remarks></remarks>
        <Browsable(False), Description("Imageプロパティに設定されたImageのバイト配列を取得します。"), Bindable(True)> _
        Public Property ImageBaffer() As Byte()
            Get
                Return _ImageBaffer
            End Get
            Set(ByVal value As Byte())
                ' The notification is handled by PictureBoxExBase_PropertyChanged, which replaces
                ' Image with the decoded buffer, so writing this property, directly or through
                ' data binding, changes the displayed picture.
                _ImageBaffer = value
                OnPropertyChanged("ImageBaffer")
            End Set
        End Property
        Private _ImageBaffer() As Byte = Nothing

        ''' <summary>
        ''' Imageプロパティに設定されたImageのファイル名を取得します。
        ''' </summary>
        ''' <remarks></remarks>
        <Browsable(False), Description("Imageプロパティに設定されたImageのファイル名を取得します。"), Bindable(True)> _
        Public Property FileName() As String
            Get
                Return _FileName
            End Get
            Set(ByVal value As String)
                ' Set by GetFileToImage from the loaded path; the change notification lets a
                ' binding pick it up.
                _FileName = value
                OnPropertyChanged("FileName")
            End Set
        End Property
        Private _FileName As String = String.Empty

        ''' <summary>
        ''' Imageプロパティに設定されたImageの拡張子を取得します。
        ''' </summary>
        ''' <remarks></remarks>
        <Browsable(False), Description("Imageプロパティに設定されたImageの拡張子を取得、設定します。"), Bindable(True)> _
        Public Property FileExtension() As String
            Get
                Return _FileExtension
            End Get
            Set(ByVal value As String)
                _FileExtension = value
                OnPropertyChanged("FileExtension")
            End Set
        End Property
        Private _FileExtension As String = String.Empty

        ''' <summary>
        ''' ドラッグアンドドロップを許可するかどうか設定します。
        ''' </summary>
        ''' <remarks></remarks>
        <Browsable(True)> _
        Public Overrides Property AllowDrop As Boolean
            Get
                Return _AllowDrop
            End Get
            Set(ByVal Value As Boolean)
                ' Keeps its own copy as well as passing the value on to the base control, which
                ' enables or disables dropping.
                _AllowDrop = Value
                MyBase.AllowDrop = Value
            End Set
        End Property
        Private _AllowDrop As Boolean

#End Region

#Region "IHelpMessageControl"
        ''' <summary>
        ''' 自動生成された制限に関する文字列を取得します。
        ''' 設定は出来ません。
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        <Browsable(False)> _
        Public ReadOnly Property AutoCreateLimitMessage() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.AutoCreateLimitMessage
            Get
                ' Recomputed on each read by passing this control to HelpMessage.GetScopeString.
                Return GalveTor.Win.Forms.GsHelp.HelpMessage.GetScopeString(CType(Me, System.Windows.Forms.Control))
            End Get
        End Property

        <Description("入力内容の説明などを取得/設定します。")> _
        <Editor(GetType(System.ComponentModel.Design.MultilineStringEditor), GetType(System.Drawing.Design.UITypeEditor))> _
        <DefaultValue("")> _
        <Category("MyPropertyHelp")> _
        Public Property ExplaintText() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.ExplaintText
            Get
                Return _ExplaintText
            End Get
            Set(ByVal value As String)
                _ExplaintText = value
            End Set
        End Property
        Private _ExplaintText As String = String.Empty

        ''' <summary>
        ''' 項目名を設定、取得します。
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        <Description("項目の用途を表す名称を取得/設定します。")> _
        <Category("MyPropertyHelp")> _
        <DefaultValue("")> _
        Public Property ControlName() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.ItemName
            Get
                Return _ControlName
            End Get
            Set(ByVal value As String)
                _ControlName = value
            End Set
        End Property
        Private _ControlName As String = String.Empty

        ''' <summary>
        ''' 自動生成された制限に関する文字列を上書きする為に使用します。
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        <Description("何らかの制限を通知する為の文字列を取得/設定します。指定した場合自動生成される範囲より優先されます。")> _
        <Category("MyPropertyHelp")> _
        <DefaultValue("")> _
        <Editor(GetType(System.ComponentModel.Design.MultilineStringEditor), GetType(System.Drawing.Design.UITypeEditor))> _
        Public Property OverWriteLimitMessage() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.OverWriteLimitMessage
            Get
                Return _OverWriteLimitMessage
            End Get
            Set(ByVal value As String)
                _OverWriteLimitMessage = value
            End Set
        End Property
        Private _OverWriteLimitMessage As String = String.Empty

        ''' <summary>
        ''' Always reads Nothing and discards assignments; hidden from the grid and IntelliSense.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        <Browsable(False)> _
        Public Property Scope() As ValueScope Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.Scope
            Get
                Return Nothing
            End Get
            Set(ByVal value As ValueScope)
            End Set
        End Property

        <Description("生成したヘルプメッセージを実際に表示させるコントロールを取得/設定します。")> _
        <Category("MyPropertyHelp")> _
        Public Property TargetControl() As System.Windows.Forms.Control Implements GalveTor.Win.Forms.GsHelp.IHelpMessageControl.TargetControl
            Get
                Return _TargetControl
            End Get
            Set(ByVal value As System.Windows.Forms.Control)
                _TargetControl = value
            End Set
        End Property
        ''' <summary>
        ''' The designer writes TargetControl only when one is set; Reset clears it to Nothing.
        ''' </summary>
        Private Function ShouldSerializeTargetControl() As Boolean
            Return TargetControl IsNot Nothing
        End Function
        Protected Sub ResetTargetControl()
            TargetControl = Nothing
        End Sub

        Private _TargetControl As System.Windows.Forms.Control = Nothing
#End Region

#Region " IHelpMessageControl ハンドリング "
        Protected Overrides Sub OnMouseEnter(ByVal e As System.EventArgs)
            '説明文を生成
            Try
                ' Saves the target's text before writing the help message, so OnMouseLeave can
                ' restore it; the base MouseEnter event is raised afterwards.
                If TargetControl IsNot Nothing Then
                    TargetControlMessageStock = TargetControl.Text
                    TargetControl.Text = GalveTor.Win.Forms.GsHelp.HelpMessage.CreateMessage(CType(Me, System.Windows.Forms.Control))
                End If
            Catch ex As Exception
                Throw
            End Try

            MyBase.OnMouseEnter(e)
        End Sub

        Private TargetControlMessageStock As String = String.Empty

        Protected Overrides Sub OnMouseLeave(ByVal e As System.EventArgs)
            '説明文を削除
            Try
                ' Unlike the check box, this restores the saved text without checking whether the
                ' target still shows this control's message.
                If TargetControl IsNot Nothing Then
                    TargetControl.Text = TargetControlMessageStock
                End If
            Catch ex As Exception
                Throw
            End Try

            MyBase.OnMouseLeave(e)
        End Sub
#End Region

#Region "ドラッグアンドドロップ"
        Protected Overrides Sub OnDragEnter(ByVal drgevent As System.Windows.Forms.DragEventArgs)
            ' Read once so the whole check uses one list. With a list, the drag gets the Copy
            ' effect only for file drops where at least one file has a listed extension; otherwise
            ' the method returns without setting Effect or calling the base handler.
            Dim aExtension() As String = _DragDropFileExtensionFormat
            Dim bIsMatch As Boolean = False
            Try
                ' With no extension list, nothing is filtered here; any file drop gets the Copy
                ' effect, and the base handler runs.
                If aExtension IsNot Nothing Then
                    If (drgevent.Data.GetDataPresent(DataFormats.FileDrop)) Then
                        Dim files() As String = CType(drgevent.Data.GetData(DataFormats.FileDrop, True), String())

                        ' One match is enough. Example with the list {".png"}: dragging "a.txt"
                        ' and "b.png" is accepted here, and OnDragDrop later skips a.txt and loads
                        ' b.png.
                        For Each file__1 As String In files
                            If aExtension.Contains(System.IO.Path.GetExtension(file__1)) Then
                                bIsMatch = True
                                Exit For
                            End If
                        Next

                        If (Not bIsMatch) Then
                            Exit Sub
                        End If
                        drgevent.Effect = DragDropEffects.Copy
                    Else
                        Exit Sub
                    End If
                ElseIf drgevent.Data.GetDataPresent(DataFormats.FileDrop) Then
                    drgevent.Effect = DragDropEffects.Copy
                End If
            Catch ex As Exception
                Throw
            End Try

            MyBase.OnDragEnter(drgevent)
        End Sub

        Protected Overrides Sub OnDragDrop(ByVal drgevent As System.Windows.Forms.DragEventArgs)
            Try

                Dim files() As String = CType(drgevent.Data.GetData(DataFormats.FileDrop, True), String())
                ' Clearing ImageBaffer first also clears Image through the change handler, so a
                ' drop whose files all fail the filter leaves the picture empty.
                ImageBaffer = Nothing

                For Each file__1 As String In files
                    ' Applies the same filter as OnDragEnter file by file, so unmatched files are
                    ' skipped even when another file let the drag through.
                    If _DragDropFileExtensionFormat IsNot Nothing AndAlso Not _DragDropFileExtensionFormat.Contains(System.IO.Path.GetExtension(file__1)) Then
                        Continue For
                    End If

                    ' GetFileToImage sets ImageBaffer, whose handler has already placed one
                    ' decoded image in Image; that image is disposed here and replaced by the
                    ' separately decoded one the call returned.
                    Dim oDropImage As System.Drawing.Image = GetFileToImage(file__1)
                    If Me.Image IsNot Nothing Then Me.Image.Dispose()
                    Me.Image = oDropImage

                    'Imageキャッシュの関係上複数ドロップには対応しない
                    Exit For
                Next
            Catch ex As Exception

            End Try

            ' Exceptions from reading or decoding are caught above and not rethrown, so the
            ' DragDrop event is still raised after a failed load.
            MyBase.OnDragDrop(drgevent)
        End Sub

        ''' <summary>
        ''' 指定されたファイルをImageにセットし、FileExtension、FileNameも
        ''' それに伴い設定します。
        ''' </summary>
        ''' <param name="pFilePath"></param>
        ''' <remarks></remarks>
        Public Sub SetImageFileToImage(ByVal pFilePath As String)
            ' The returned image is disposed. Image is updated only through the ImageBaffer
            ' setter inside GetFileToImage.
            Dim oImage As System.Drawing.Image = GetFileToImage(pFilePath)
            If oImage IsNot Nothing Then oImage.Dispose()
        End Sub

        ''' <summary>
        ''' 指定されたファイルをImageにセットし、FileExtension、FileNameも
        ''' それに伴い設定します。
        ''' </summary>
        ''' <param name="pFilePath"></param>
        ''' <remarks></remarks>
        Public Function GetFileToImage(ByVal pFilePath As String) As System.Drawing.Image
            ' For a non-empty path the whole file is read into a new buffer. FileName and
            ' FileExtension are set before ImageBaffer, so they already describe the new file when
            ' the buffer's notification replaces Image. The returned Image is a second, separate
            ' decode of the same bytes, owned by the caller. A null or empty path only clears
            ' ImageBaffer, and with it Image, leaving FileName and FileExtension as they were.
            Dim oRtnImage As System.Drawing.Image = Nothing

            If Not String.IsNullOrEmpty(pFilePath) Then
                ' Opening throws for a missing or unreadable file, and nothing in this method
                ' catches it.
                Using oFileStream As New FileStream(pFilePath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                    Try
                        ' The upper bound is Length - 1, so the array holds exactly Length bytes;
                        ' a 0-byte file gives an empty array.
                        Dim aImageBuff(CInt(oFileStream.Length - 1)) As Byte

                        'バイト配列に、イメージファイルの内容をロード
                        oFileStream.Read(aImageBuff, 0, aImageBuff.Length)

                        Me.FileName = System.IO.Path.GetFileName(pFilePath)
                        Me.FileExtension = System.IO.Path.GetExtension(pFilePath)
                        Me.ImageBaffer = aImageBuff
                        oRtnImage = CType(ImageConv.ConvertFrom(Me.ImageBaffer), System.Drawing.Image)
                    Finally
                        oFileStream.Close()
                    End Try
                End Using
            Else
                Me.ImageBaffer = Nothing
            End If

            Return oRtnImage
        End Function

#End Region

#Region "Image6"
        ''' <summary>
        ''' Imageに設定されている値を保持しておく
        ''' </summary>
        ''' <remarks></remarks>
        Public Overloads Sub SetImageBafferToImage(ByVal pBaffer As Byte())
            ' Called only for the side effect of setting ImageBaffer; the image GetBafferToImage
            ' returns is not kept.
            GetBafferToImage(pBaffer)
        End Sub

        ''' <summary>
        ''' Assigning ImageBaffer first updates Image through the change handler; the method then
        ''' returns another Image decoded from the same bytes, or Nothing when the buffer is Nothing
        ''' or empty.
        ''' </summary>
        Public Overloads Function GetBafferToImage(ByVal pBaffer As Byte()) As System.Drawing.Image
            Dim oRtnImage As System.Drawing.Image = Nothing

            Me.ImageBaffer = pBaffer

            If ImageBaffer IsNot Nothing AndAlso ImageBaffer.Length > 0 Then
                Return CType(ImageConv.ConvertFrom(ImageBaffer), System.Drawing.Image)
            End If

            Return oRtnImage
        End Function

        ''' <summary>
        ''' Decodes the current ImageBaffer property rather than pBaffer; its only caller passes
        ''' that same property, so the result is the same.
        ''' </summary>
        Private Overloads Function GetBafferToImageForImageBafferChanged(ByVal pBaffer As Byte()) As System.Drawing.Image
            Dim oRtnImage As System.Drawing.Image = Nothing

            If ImageBaffer IsNot Nothing AndAlso ImageBaffer.Length > 0 Then
                Return CType(ImageConv.ConvertFrom(ImageBaffer), System.Drawing.Image)
            End If

            Return oRtnImage
        End Function

        Public Event PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs) Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Raises PropertyChanged both for data bindings and for this class's own handler below.
        ''' </summary>
        Protected Sub OnPropertyChanged(ByVal pPropertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(pPropertyName))
        End Sub

        ''' <summary>
        ''' Reacts only to ImageBaffer and ignores other property names. Example: a 0-length buffer
        ''' sets Image to Nothing, and a PNG file's bytes set Image to the decoded picture.
        ''' </summary>
        Private Sub PictureBoxExBase_PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs) Handles Me.PropertyChanged
            Select Case e.PropertyName
                Case "ImageBaffer"
                    Me.Image = GetBafferToImageForImageBafferChanged(Me.ImageBaffer)
            End Select
        End Sub
#End Region

    End Class
End Namespace
