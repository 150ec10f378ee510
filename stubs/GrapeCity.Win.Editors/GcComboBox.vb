' 代替部品（stand-in）: GrapeCity InputMan (GrapeCity.Win.Editors) の GcComboBox と一覧の型。プロジェクトの呼び出し側から書いたもの。
Imports System.ComponentModel

Namespace GrapeCity.Win.Editors

    ''' <summary>一覧の 1 行です。列ごとの値（サブ項目）を持ちます。</summary>
    Public Class ListItem
        Private ReadOnly _Owner As GcComboBox
        Friend ReadOnly SubItems As Object()

        Friend Sub New(ByVal owner As GcComboBox, ByVal subItems As Object())
            _Owner = owner
            Me.SubItems = subItems
        End Sub

        Friend Function SubItem(ByVal index As Integer) As Object
            If index < 0 OrElse index >= SubItems.Length Then Return Nothing
            Return SubItems(index)
        End Function

        ''' <summary>TextSubItemIndex の列の文字列。</summary>
        Public ReadOnly Property Text As String
            Get
                Return Convert.ToString(SubItem(_Owner.TextSubItemIndex))
            End Get
        End Property
    End Class

    Public Class ListItemCollection
        Implements IEnumerable

        Friend ReadOnly Items As New List(Of ListItem)

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal i As Integer) As ListItem
            Get
                Return Items(i)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items.GetEnumerator()
        End Function
    End Class

    ''' <summary>一覧の列です（DataSource の列ごとに 1 つ）。</summary>
    Public Class ListColumn
        Friend Header As String = String.Empty
        ''' <summary>True なら列幅を中身に合わせます。</summary>
        Public Property AutoWidth As Boolean
        Public Property Visible As Boolean = True
    End Class

    Public Class ListColumnCollection
        Implements IEnumerable

        Friend ReadOnly Columns As New List(Of ListColumn)

        Public Function IndexOf(ByVal c As ListColumn) As Integer
            Return Columns.IndexOf(c)
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Columns.GetEnumerator()
        End Function
    End Class

    ''' <summary>一覧の見出し行です。</summary>
    Public Class ListHeaderPane
        Public Property Height As Integer = 19
        Public Property Visible As Boolean = True
    End Class

    ''' <summary>罫線 1 本の設定です。</summary>
    Public Class Line
        ''' <summary>既定は実線（プロジェクトは None だけを名前で使います）。</summary>
        Public Property Style As LineStyle = CType(1, LineStyle)
    End Class

    ''' <summary>一覧の罫線です。</summary>
    Public Class ListGridLines
        Private ReadOnly _VerticalLines As New Line()

        Public ReadOnly Property VerticalLines As Line
            Get
                Return _VerticalLines
            End Get
        End Property
    End Class

    ''' <summary>
    ''' 一覧から選ぶコンボボックスです。DataSource（DataTable / DataView）の列が ListColumns、行が Items
    ''' になり、TextSubItemIndex の列を表示し、ValueSubItemIndex の列が SelectedValue です。
    ''' ドロップダウンボタン・F4・Alt+↓ で一覧を開き、上下キー（Spin.AllowSpin のとき）で選択を移します。
    ''' DropDownList では文字は打てず、打った文字で始まる項目が選ばれます。
    ''' </summary>
    <ToolboxItem(True)>
    Public Class GcComboBox
        Inherits EditBase

        Private ReadOnly _Items As New ListItemCollection()
        Private ReadOnly _ListColumns As New ListColumnCollection()
        Private ReadOnly _ListHeaderPane As New ListHeaderPane()
        Private ReadOnly _ListGridLines As New ListGridLines()
        Private ReadOnly _DropDown As New ComboDropDown()
        Private ReadOnly _Spin As New NumberSpinBehavior()
        Private _DataSource As Object = Nothing
        Private _SelectedIndex As Integer = -1
        Private _TextSubItemIndex As Integer = 0
        Private _ValueSubItemIndex As Integer = 0
        Private _DropDownStyle As ComboBoxStyle = ComboBoxStyle.DropDown
        Private _SettingText As Boolean = False
        Private _DropList As ListView = Nothing

        Public Event SelectedValueChanged As EventHandler

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

#Region "一覧"

        Public ReadOnly Property Items As ListItemCollection
            Get
                Return _Items
            End Get
        End Property

        Public ReadOnly Property ListColumns As ListColumnCollection
            Get
                Return _ListColumns
            End Get
        End Property

        Public ReadOnly Property ListHeaderPane As ListHeaderPane
            Get
                Return _ListHeaderPane
            End Get
        End Property

        Public ReadOnly Property ListGridLines As ListGridLines
            Get
                Return _ListGridLines
            End Get
        End Property

        Public ReadOnly Property DropDown As ComboDropDown
            Get
                Return _DropDown
            End Get
        End Property

        Public ReadOnly Property Spin As NumberSpinBehavior
            Get
                Return _Spin
            End Get
        End Property

        ''' <summary>
        ''' Ellipsis is only stored in this stub and never used when drawing. InputMan's GcComboBox
        ''' uses this setting to shorten text that does not fit.
        ''' </summary>
        Public Property Ellipsis As EllipsisMode

        Public Property DropDownStyle As ComboBoxStyle
            Get
                Return _DropDownStyle
            End Get
            Set(ByVal value As ComboBoxStyle)
                _DropDownStyle = value
            End Set
        End Property

        Public Property TextSubItemIndex As Integer
            Get
                Return _TextSubItemIndex
            End Get
            Set(ByVal value As Integer)
                _TextSubItemIndex = value
                ShowSelection()
            End Set
        End Property

        Public Property ValueSubItemIndex As Integer
            Get
                Return _ValueSubItemIndex
            End Get
            Set(ByVal value As Integer)
                Dim before As Object = SelectedValue
                _ValueSubItemIndex = value
                If Not SameValue(before, SelectedValue) Then OnSelectedValueChanged(EventArgs.Empty)
            End Set
        End Property

        ''' <summary>一覧の元になるデータ（DataTable / DataView、またはその他の一覧）。</summary>
        Public Property DataSource As Object
            Get
                Return _DataSource
            End Get
            Set(ByVal value As Object)
                Dim oldList As IBindingList = TryCast(ListSource(), IBindingList)
                If oldList IsNot Nothing Then RemoveHandler oldList.ListChanged, AddressOf DataSource_ListChanged
                _DataSource = value
                _ListColumns.Columns.Clear()
                Dim view As DataView = TryCast(ListSource(), DataView)
                If view IsNot Nothing Then
                    For Each col As DataColumn In view.Table.Columns
                        _ListColumns.Columns.Add(New ListColumn() With {.Header = col.ColumnName})
                    Next
                ElseIf value IsNot Nothing Then
                    _ListColumns.Columns.Add(New ListColumn())
                End If
                Dim newList As IBindingList = TryCast(ListSource(), IBindingList)
                If newList IsNot Nothing Then AddHandler newList.ListChanged, AddressOf DataSource_ListChanged
                LoadItems()
            End Set
        End Property

        Private Function ListSource() As Object
            If TypeOf _DataSource Is DataTable Then Return DirectCast(_DataSource, DataTable).DefaultView
            Return _DataSource
        End Function

        Private Sub DataSource_ListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            LoadItems()
        End Sub

        ''' <summary>データの行から Items を作り直します。選ばれていた値がまだあれば選んだままにします。</summary>
        Private Sub LoadItems()
            Dim before As Object = SelectedValue
            _Items.Items.Clear()
            Dim source As IEnumerable = TryCast(ListSource(), IEnumerable)
            If source IsNot Nothing Then
                For Each row As Object In source
                    Dim drv As DataRowView = TryCast(row, DataRowView)
                    _Items.Items.Add(New ListItem(Me, If(drv IsNot Nothing, drv.Row.ItemArray, New Object() {row})))
                Next
            End If
            _SelectedIndex = If(before Is Nothing, -1, FindValue(before))
            ShowSelection()
            If Not SameValue(before, SelectedValue) Then OnSelectedValueChanged(EventArgs.Empty)
        End Sub

#End Region

#Region "選択"

        Public Property SelectedIndex As Integer
            Get
                Return _SelectedIndex
            End Get
            Set(ByVal value As Integer)
                If value < -1 OrElse value >= _Items.Count Then Throw New ArgumentOutOfRangeException("SelectedIndex")
                If value = _SelectedIndex Then Return
                Dim before As Object = SelectedValue
                _SelectedIndex = value
                ShowSelection()
                If Not SameValue(before, SelectedValue) Then OnSelectedValueChanged(EventArgs.Empty)
            End Set
        End Property

        ''' <summary>選ばれている項目の ValueSubItemIndex の列の値。合う項目がない値を入れると未選択になります。</summary>
        Public Property SelectedValue As Object
            Get
                If _SelectedIndex < 0 Then Return Nothing
                Return _Items(_SelectedIndex).SubItem(_ValueSubItemIndex)
            End Get
            Set(ByVal value As Object)
                Me.SelectedIndex = FindValue(value)
            End Set
        End Property

        ''' <summary>選ばれている項目の表示文字列（未選択なら空文字列）。</summary>
        Public Property SelectedText As String
            Get
                If _SelectedIndex < 0 Then Return String.Empty
                Return _Items(_SelectedIndex).Text
            End Get
            Set(ByVal value As String)
                Me.SelectedIndex = _Items.Items.FindIndex(Function(i) i.Text = value)
            End Set
        End Property

        Private Function FindValue(ByVal value As Object) As Integer
            Return _Items.Items.FindIndex(Function(i) SameValue(i.SubItem(_ValueSubItemIndex), value))
        End Function

        Private Shared Function SameValue(ByVal a As Object, ByVal b As Object) As Boolean
            If a Is Nothing OrElse b Is Nothing OrElse IsDBNull(a) OrElse IsDBNull(b) Then
                Return (a Is Nothing OrElse IsDBNull(a)) = (b Is Nothing OrElse IsDBNull(b))
            End If
            Return a.Equals(b) OrElse Convert.ToString(a) = Convert.ToString(b)
        End Function

        Protected Overridable Sub OnSelectedValueChanged(ByVal e As EventArgs)
            RaiseEvent SelectedValueChanged(Me, e)
        End Sub

        Private Sub ShowSelection()
            _SettingText = True
            Try
                Me.Text = If(_SelectedIndex < 0, If(_DropDownStyle = ComboBoxStyle.DropDownList, String.Empty, Me.Text), _Items(_SelectedIndex).Text)
            Finally
                _SettingText = False
            End Try
        End Sub

        ''' <summary>打った文字列と同じ表示の項目があれば、それを選びます。</summary>
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            If Not _SettingText AndAlso _DropDownStyle <> ComboBoxStyle.DropDownList Then
                Dim found As Integer = _Items.Items.FindIndex(Function(i) i.Text = Me.Text)
                If found <> _SelectedIndex Then
                    Dim before As Object = SelectedValue
                    _SelectedIndex = found
                    If Not SameValue(before, SelectedValue) Then OnSelectedValueChanged(EventArgs.Empty)
                End If
            End If
            MyBase.OnTextChanged(e)
        End Sub

        Public Overrides Sub Clear()
            Me.SelectedIndex = -1
            Me.Text = String.Empty
        End Sub

        Protected Friend Overrides Function AcceptsInput(ByVal typed As String, ByVal result As String) As Boolean
            If _DropDownStyle <> ComboBoxStyle.DropDownList Then Return MyBase.AcceptsInput(typed, result)
            ' 打った文字で始まる項目を、今の選択の次から探して選びます。
            For n As Integer = 1 To _Items.Count
                Dim i As Integer = (_SelectedIndex + n) Mod _Items.Count
                If i >= 0 AndAlso _Items(i).Text.StartsWith(typed, StringComparison.CurrentCultureIgnoreCase) Then
                    Me.SelectedIndex = i
                    Exit For
                End If
            Next
            Return False
        End Function

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled Then Return
            If IsDroppedDown AndAlso _DropList IsNot Nothing Then
                Select Case e.KeyCode
                    Case Keys.Up, Keys.Down
                        Dim i As Integer = If(_DropList.SelectedIndices.Count > 0, _DropList.SelectedIndices(0), -1) + If(e.KeyCode = Keys.Up, -1, 1)
                        If i >= 0 AndAlso i < _DropList.Items.Count Then
                            _DropList.Items(i).Selected = True
                            _DropList.EnsureVisible(i)
                        End If
                        e.Handled = True
                    Case Keys.Enter
                        PickFromList()
                        e.Handled = True
                    Case Keys.Escape
                        ClosePopup()
                        e.Handled = True
                End Select
            ElseIf e.Modifiers = Keys.None AndAlso (e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down) Then
                SpinBy(If(e.KeyCode = Keys.Up, 1, -1))
                e.Handled = True
            ElseIf _DropDownStyle = ComboBoxStyle.DropDownList AndAlso (e.KeyCode = Keys.Delete OrElse e.KeyCode = Keys.Back) Then
                e.Handled = True
                e.SuppressKeyPress = True
            End If
        End Sub

        ''' <summary>上向き（正）で前の項目、下向き（負）で次の項目を選びます。</summary>
        Protected Friend Overrides Sub SpinBy(ByVal direction As Integer)
            If Not _Spin.AllowSpin OrElse Me.ReadOnly OrElse _Items.Count = 0 Then Return
            Me.SelectedIndex = Math.Min(Math.Max(_SelectedIndex - Math.Sign(direction), 0), _Items.Count - 1)
        End Sub

#End Region

#Region "ドロップダウン"

        ''' <summary>表示する列（Visible）を並べた一覧を開きます。</summary>
        Protected Friend Overrides Function ShowDropDown() As Boolean
            If Not _DropDown.AllowDrop OrElse Me.ReadOnly OrElse _Items.Count = 0 Then Return False
            Dim list As New ListView()
            list.View = View.Details
            list.FullRowSelect = True
            list.MultiSelect = False
            list.HideSelection = False
            list.Font = Me.Font
            list.HeaderStyle = If(_ListHeaderPane.Visible, ColumnHeaderStyle.Nonclickable, ColumnHeaderStyle.None)
            list.GridLines = (_ListGridLines.VerticalLines.Style <> LineStyle.None)
            Dim shown As New List(Of Integer)
            Dim totalWidth As Integer = 0
            For c As Integer = 0 To _ListColumns.Columns.Count - 1
                Dim col As ListColumn = _ListColumns.Columns(c)
                If Not col.Visible Then Continue For
                Dim width As Integer = 80
                If col.AutoWidth Then
                    width = TextRenderer.MeasureText(col.Header, list.Font).Width
                    For Each item As ListItem In _Items
                        width = Math.Max(width, TextRenderer.MeasureText(Convert.ToString(item.SubItem(c)), list.Font).Width)
                    Next
                    width += 12
                End If
                list.Columns.Add(col.Header, width)
                shown.Add(c)
                totalWidth += width
            Next
            For Each item As ListItem In _Items
                Dim texts As String() = shown.Select(Function(c) Convert.ToString(item.SubItem(c))).ToArray()
                list.Items.Add(New ListViewItem(texts))
            Next
            ' 行の高さは一覧自身の行の大きさ（Mono では文字の高さ + 6）
            Dim rowHeight As Integer = If(list.Items.Count > 0, list.GetItemRect(0).Height, list.Font.Height + 4)
            Dim headerHeight As Integer = If(_ListHeaderPane.Visible, _ListHeaderPane.Height, 0)
            list.Size = New Size(Math.Max(Me.Width, totalWidth + SystemInformation.VerticalScrollBarWidth + 4),
                                 Math.Min(_Items.Count, 10) * rowHeight + headerHeight + 4)
            If _SelectedIndex >= 0 Then
                list.Items(_SelectedIndex).Selected = True
                list.EnsureVisible(_SelectedIndex)
            End If
            AddHandler list.MouseClick, Sub(s, e) PickFromList()
            _DropList = list
            OpenPopup(list)
            Return True
        End Function

        ''' <summary>一覧が開いているか。True で開き、False で閉じます（MultiRow の ShowDropDown 動作が使います）。</summary>
        Public Property DroppedDown As Boolean
            Get
                Return IsDroppedDown
            End Get
            Set(ByVal value As Boolean)
                If value AndAlso Not IsDroppedDown Then
                    ShowDropDown()
                ElseIf Not value Then
                    ClosePopup()
                End If
            End Set
        End Property

        Private Sub PickFromList()
            If _DropList IsNot Nothing AndAlso _DropList.SelectedIndices.Count > 0 Then
                Me.SelectedIndex = _DropList.SelectedIndices(0)
            End If
            _DropList = Nothing
            ClosePopup()
        End Sub

#End Region

    End Class

End Namespace
