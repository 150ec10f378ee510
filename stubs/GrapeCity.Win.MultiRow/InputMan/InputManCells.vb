' 代替部品（stand-in）: GrapeCity MultiRow の InputMan セル（文字・数値・日付・コンボ）と編集コントロールの代わり。プロジェクトの呼び出し側から書いたもの。
Imports System.ComponentModel
Imports System.Globalization

Namespace GrapeCity.Win.MultiRow.InputMan

    ''' <summary>
    ''' InputMan の編集コントロールで編集するセルの基本クラス。
    ''' サイドボタン・ショートカットキー・改行の扱いを編集コントロールへ引き継ぎます。
    ''' </summary>
    Public Class InputManCellBase
        Inherits Cell

        Public ReadOnly Property ShortcutKeys As New ShortcutDictionary
        Public ReadOnly Property Spin As New Spin
        Public ReadOnly Property DropDown As New DropDown
        Public ReadOnly Property SideButtons As New SideButtonCollection
        Public Property AcceptsCrLf As Editors.CrLfMode

        Public Overrides Function Clone() As Object
            Dim c As InputManCellBase = DirectCast(MyBase.Clone(), InputManCellBase)
            c.ShortcutKeys.Entries.AddRange(Me.ShortcutKeys.Entries)
            c.Spin.AllowSpin = Me.Spin.AllowSpin
            c.Spin.Wrap = Me.Spin.Wrap
            c.DropDown.AllowDrop = Me.DropDown.AllowDrop
            c.DropDown.AutoDropDown = Me.DropDown.AutoDropDown
            c.DropDown.AllowResize = Me.DropDown.AllowResize
            c.DropDown.AutoWidth = Me.DropDown.AutoWidth
            c.SideButtons.List.AddRange(Me.SideButtons.List)
            c.AcceptsCrLf = Me.AcceptsCrLf
            Return c
        End Function

        Protected Friend Overrides Sub InitializeEditingControl(rowIndex As Integer, formattedValue As Object, style As CellStyle)
            MyBase.InitializeEditingControl(rowIndex, formattedValue, style)
            Dim e As Editors.EditBase = DirectCast(Me.GcMultiRow.EditingControl, Editors.EditBase)
            e.AcceptsCrLf = Me.AcceptsCrLf
            e.ContentAlignment = ToContentAlignment(style.TextAlign)
            e.SideButtons.Clear()
            e.SideButtons.AddRange(Me.SideButtons.Select(Function(b) b.CreateEditorButton()).ToArray())
            Dim keys As List(Of ShortcutDictionaryEntry) = Me.ShortcutKeys.Entries
            Shortcut.SetShortcuts(e, New Editors.ShortcutCollection(keys.Select(Function(k) k.Key).ToArray(), keys.Select(Function(k) CObj(e)).ToArray(), keys.Select(Function(k) k.Action).ToArray()))
        End Sub
        Private Shared ReadOnly Shortcut As New Editors.GcShortcut

        Friend Overrides Sub SelectEditingText(pControl As Control, pSelectAll As Boolean)
            Dim e As Editors.EditBase = DirectCast(pControl, Editors.EditBase)
            If pSelectAll Then e.SelectAll() Else e.SelectionStart = e.Text.Length
        End Sub

        Private Shared Function ToContentAlignment(a As MultiRowContentAlignment) As ContentAlignment
            Return If(a = 0, ContentAlignment.MiddleLeft, CType(CInt(a), ContentAlignment))
        End Function
    End Class

    ''' <summary>文字のセル</summary>
    Public Class GcTextBoxCell
        Inherits InputManCellBase

        Public Sub New()
        End Sub

        ''' <summary>initialization はデザイナーが付ける引数で、このスタンドインでは既定値は同じです。</summary>
        Public Sub New(initialization As Boolean)
        End Sub

        Public Property MaxLength As Integer
        Public Property MaxLengthUnit As Editors.LengthUnit
        Public Property Format As String = String.Empty
        Public Property AllowSpace As Editors.AllowSpace
        Public Property Ellipsis As Editors.EllipsisMode
        Public ReadOnly Property AutoComplete As New Editors.AutoComplete

        Public Overrides ReadOnly Property EditType As Type
            Get
                Return GetType(GcTextBoxEditingControl)
            End Get
        End Property

        Public Overrides Function Clone() As Object
            Dim c As GcTextBoxCell = DirectCast(MyBase.Clone(), GcTextBoxCell)
            c.MaxLength = Me.MaxLength
            c.MaxLengthUnit = Me.MaxLengthUnit
            c.Format = Me.Format
            c.AllowSpace = Me.AllowSpace
            c.Ellipsis = Me.Ellipsis
            Return c
        End Function

        Protected Friend Overrides Sub InitializeEditingControl(rowIndex As Integer, formattedValue As Object, style As CellStyle)
            Dim t As Editors.GcTextBox = DirectCast(Me.GcMultiRow.EditingControl, Editors.GcTextBox)
            t.MaxLength = Me.MaxLength
            t.MaxLengthUnit = Me.MaxLengthUnit
            t.Format = Me.Format
            t.AllowSpace = Me.AllowSpace
            MyBase.InitializeEditingControl(rowIndex, formattedValue, style)
        End Sub
    End Class

    ''' <summary>数値のセル。値は Decimal、表示は Fields の桁数・桁区切りで書式化します。</summary>
    Public Class GcNumberCell
        Inherits InputManCellBase

        Public Sub New()
        End Sub

        ''' <summary>initialization はデザイナーが付ける引数で、このスタンドインでは既定値は同じです。</summary>
        Public Sub New(initialization As Boolean)
        End Sub

        Public ReadOnly Property Fields As New Editors.NumberFields
        Public Property MinValue As Decimal = -99999999999D
        Public Property MaxValue As Decimal = 99999999999D
        Public Property MaxMinBehavior As Editors.MaxMinBehavior = Editors.MaxMinBehavior.ClipMask
        Public Property AllowDeleteToNull As Boolean
        Public ReadOnly Property PopUpCalculator As New PopUpCalculator

        Public Overrides ReadOnly Property EditType As Type
            Get
                Return GetType(GcNumberEditingControl)
            End Get
        End Property

        Public Overrides Function Clone() As Object
            Dim c As GcNumberCell = DirectCast(MyBase.Clone(), GcNumberCell)
            CopyFields(Me.Fields, c.Fields)
            c.MinValue = Me.MinValue
            c.MaxValue = Me.MaxValue
            c.MaxMinBehavior = Me.MaxMinBehavior
            c.AllowDeleteToNull = Me.AllowDeleteToNull
            c.PopUpCalculator.AllowPopUp = Me.PopUpCalculator.AllowPopUp
            Return c
        End Function

        Private Shared Sub CopyFields(s As Editors.NumberFields, d As Editors.NumberFields)
            d.IntegerPart.MinDigits = s.IntegerPart.MinDigits
            d.IntegerPart.MaxDigits = s.IntegerPart.MaxDigits
            d.IntegerPart.GroupSizes = s.IntegerPart.GroupSizes
            d.IntegerPart.GroupSeparator = s.IntegerPart.GroupSeparator
            d.DecimalPart.MinDigits = s.DecimalPart.MinDigits
            d.DecimalPart.MaxDigits = s.DecimalPart.MaxDigits
        End Sub

        ''' <summary>値は Decimal のまま（Null は NullValue）</summary>
        Friend Overrides Function FormatValue(pValue As Object, pStyle As CellStyle) As Object
            If pValue Is Nothing OrElse pValue Is DBNull.Value Then Return pStyle.NullValue
            Return Convert.ToDecimal(pValue)
        End Function

        ''' <summary>
        ''' 文字列は数値に直します。MinValue～MaxValue を外れた値は MaxMinBehavior に従い、
        ''' Keep なら ArgumentOutOfRangeException、CancelInput なら元の値、JumpMinAndMax なら反対の端、ほかは範囲に丸めます。
        ''' </summary>
        Friend Overrides Function ParseFormattedValue(pFormatted As Object, pStyle As CellStyle) As Object
            Dim v As Object = MyBase.ParseFormattedValue(pFormatted, pStyle)
            If v Is Nothing OrElse v Is DBNull.Value Then Return v
            Dim d As Decimal = If(TypeOf v Is String, Decimal.Parse(CStr(v), NumberStyles.Number), Convert.ToDecimal(v))
            If d >= Me.MinValue AndAlso d <= Me.MaxValue Then Return d
            Select Case Me.MaxMinBehavior
                Case Editors.MaxMinBehavior.Keep
                    Throw New ArgumentOutOfRangeException("Value", d, String.Format("値は {0} ～ {1} の範囲でなければなりません。", Me.MinValue, Me.MaxValue))
                Case Editors.MaxMinBehavior.CancelInput
                    Return Me.Value
                Case Editors.MaxMinBehavior.JumpMinAndMax
                    Return If(d > Me.MaxValue, Me.MinValue, Me.MaxValue)
                Case Else
                    Return Math.Min(Math.Max(d, Me.MinValue), Me.MaxValue)
            End Select
        End Function

        Friend Overrides Function GetDisplayText(pStyle As CellStyle) As String
            Dim v As Object = Me.FormattedValue
            If v Is Nothing OrElse Not TypeOf v Is Decimal Then Return Convert.ToString(v)
            Dim ip As Editors.NumberIntegerPartField = Me.Fields.IntegerPart
            Dim dp As Editors.NumberDecimalPartField = Me.Fields.DecimalPart
            Dim nfi As NumberFormatInfo = DirectCast(CultureInfo.InvariantCulture.NumberFormat.Clone(), NumberFormatInfo)
            Dim grouped As Boolean = ip.GroupSeparator <> ChrW(0) AndAlso ip.GroupSizes IsNot Nothing AndAlso ip.GroupSizes.Length > 0
            If grouped Then
                nfi.NumberGroupSeparator = ip.GroupSeparator
                nfi.NumberGroupSizes = ip.GroupSizes
            End If
            Dim pattern As String = If(grouped, "#,", "") & New String("0"c, Math.Max(1, ip.MinDigits))
            If dp.MaxDigits > 0 OrElse dp.MinDigits > 0 Then pattern &= "." & New String("0"c, dp.MinDigits) & New String("#"c, Math.Max(0, dp.MaxDigits - dp.MinDigits))
            Return DirectCast(v, Decimal).ToString(pattern, nfi)
        End Function

        Friend Overrides Function GetEditedFormattedValue(pControl As Control) As Object
            Dim v As Decimal? = DirectCast(pControl, Editors.GcNumber).Value
            Return If(v.HasValue, CObj(v.Value), Nothing)
        End Function

        Protected Friend Overrides Sub InitializeEditingControl(rowIndex As Integer, formattedValue As Object, style As CellStyle)
            Dim n As Editors.GcNumber = DirectCast(Me.GcMultiRow.EditingControl, Editors.GcNumber)
            n.Value = Nothing
            CopyFields(Me.Fields, n.Fields)
            n.MinValue = Me.MinValue
            n.MaxValue = Me.MaxValue
            n.MaxMinBehavior = Me.MaxMinBehavior
            n.AllowDeleteToNull = Me.AllowDeleteToNull
            n.Spin.AllowSpin = Me.Spin.AllowSpin
            MyBase.InitializeEditingControl(rowIndex, Nothing, style)
            If formattedValue IsNot Nothing AndAlso formattedValue IsNot DBNull.Value Then n.Value = Convert.ToDecimal(formattedValue)
        End Sub
    End Class

    ''' <summary>日付のセル。値は Date です。</summary>
    Public Class GcDateTimeCell
        Inherits InputManCellBase

        Public Sub New()
        End Sub

        ''' <summary>initialization はデザイナーが付ける引数で、このスタンドインでは既定値は同じです。</summary>
        Public Sub New(initialization As Boolean)
        End Sub

        Public Property MinDate As Date = New Date(1900, 1, 1)
        Public Property MaxDate As Date = New Date(9999, 12, 31)

        Public Overrides ReadOnly Property EditType As Type
            Get
                Return GetType(GcDateTimeEditingControl)
            End Get
        End Property

        Public Overrides Function Clone() As Object
            Dim c As GcDateTimeCell = DirectCast(MyBase.Clone(), GcDateTimeCell)
            c.MinDate = Me.MinDate
            c.MaxDate = Me.MaxDate
            Return c
        End Function

        Friend Overrides ReadOnly Property UsesUpDownKeys As Boolean
            Get
                Return True
            End Get
        End Property

        Friend Overrides Function GetDisplayText(pStyle As CellStyle) As String
            Dim v As Object = Me.FormattedValue
            If TypeOf v Is Date AndAlso String.IsNullOrEmpty(pStyle.Format) Then Return DirectCast(v, Date).ToString("yyyy/MM/dd")
            Return Convert.ToString(v)
        End Function

        Friend Overrides Function GetEditedFormattedValue(pControl As Control) As Object
            Dim v As Date? = DirectCast(pControl, Editors.GcDateTime).Value
            Return If(v.HasValue, CObj(v.Value), Nothing)
        End Function

        Protected Friend Overrides Sub InitializeEditingControl(rowIndex As Integer, formattedValue As Object, style As CellStyle)
            Dim d As Editors.GcDateTime = DirectCast(Me.GcMultiRow.EditingControl, Editors.GcDateTime)
            d.Value = Nothing
            d.MinDate = Me.MinDate
            d.MaxDate = Me.MaxDate
            MyBase.InitializeEditingControl(rowIndex, Nothing, style)
            If TypeOf formattedValue Is Date Then d.Value = DirectCast(formattedValue, Date)
        End Sub
    End Class

    ''' <summary>
    ''' コンボボックスのセル。DataSource の各件がリストの1行、各列がサブ項目で、
    ''' ValueSubItemIndex の列がセルの値、TextSubItemIndex の列が表示になります。
    ''' </summary>
    Public Class GcComboBoxCell
        Inherits InputManCellBase
        Implements ISupportInitialize

        Private _DataSource As Object

        Public Sub New()
        End Sub

        ''' <summary>initialization はデザイナーが付ける引数で、このスタンドインでは既定値は同じです。</summary>
        Public Sub New(initialization As Boolean)
        End Sub

        Public Property ValueSubItemIndex As Integer
        Public Property TextSubItemIndex As Integer
        Public Property DropDownStyle As MultiRowComboBoxStyle = MultiRowComboBoxStyle.DropDown
        Public Property MaxLength As Integer
        Public Property MaxLengthUnit As Editors.LengthUnit
        Public Property Ellipsis As Editors.EllipsisMode
        Public ReadOnly Property AutoComplete As New Editors.AutoComplete
        Public ReadOnly Property ListColumns As New ListColumnCollection
        Public ReadOnly Property ListGridLines As New Editors.ListGridLines
        Public ReadOnly Property ListHeaderPane As New Editors.ListHeaderPane

        ''' <summary>リストの元（DataView・DataTable など）。設定すると列ごとに ListColumn を作ります。</summary>
        Public Property DataSource As Object
            Get
                Return _DataSource
            End Get
            Set(value As Object)
                _DataSource = value
                Me.ListColumns.List.Clear()
                For Each p As PropertyDescriptor In ListBindingHelper.GetListItemProperties(value)
                    Me.ListColumns.List.Add(New ListColumn With {.Name = p.Name})
                Next
            End Set
        End Property

        Public Overrides ReadOnly Property EditType As Type
            Get
                Return GetType(GcComboBoxEditingControl)
            End Get
        End Property

        Public Overrides Function Clone() As Object
            Dim c As GcComboBoxCell = DirectCast(MyBase.Clone(), GcComboBoxCell)
            c.DataSource = Me.DataSource
            For i As Integer = 0 To Me.ListColumns.List.Count - 1
                c.ListColumns(i).Visible = Me.ListColumns(i).Visible
                c.ListColumns(i).AutoWidth = Me.ListColumns(i).AutoWidth
            Next
            c.ValueSubItemIndex = Me.ValueSubItemIndex
            c.TextSubItemIndex = Me.TextSubItemIndex
            c.DropDownStyle = Me.DropDownStyle
            c.MaxLength = Me.MaxLength
            c.MaxLengthUnit = Me.MaxLengthUnit
            c.Ellipsis = Me.Ellipsis
            Return c
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Function Items() As IList
            Return If(_DataSource Is Nothing, Nothing, ListBindingHelper.GetList(_DataSource))
        End Function

        Private Function SubItem(pItem As Object, pIndex As Integer) As Object
            Dim props As PropertyDescriptorCollection = ListBindingHelper.GetListItemProperties(_DataSource)
            Return If(pIndex >= 0 AndAlso pIndex < props.Count, props(pIndex).GetValue(pItem), Nothing)
        End Function

        ''' <summary>startIndex の次の項目から、subItemIndex の列が value に等しい項目を探します（ない時は -1）。</summary>
        Public Function FindObject(value As Object, startIndex As Integer, subItemIndex As Integer) As Integer
            Dim l As IList = Me.Items()
            If l Is Nothing Then Return -1
            For i As Integer = startIndex + 1 To l.Count - 1
                If Convert.ToString(Me.SubItem(l(i), subItemIndex)) = Convert.ToString(value) Then Return i
            Next
            Return -1
        End Function

        ''' <summary>値に当たる項目の表示列（見つからなければ値そのもの）</summary>
        Friend Overrides Function FormatValue(pValue As Object, pStyle As CellStyle) As Object
            If pValue Is Nothing OrElse pValue Is DBNull.Value Then Return pStyle.NullValue
            Dim i As Integer = Me.FindObject(pValue, -1, Me.ValueSubItemIndex)
            If i < 0 Then Return If(Me.DropDownStyle = MultiRowComboBoxStyle.DropDownList, Nothing, pValue)
            Return Me.SubItem(Me.Items()(i), Me.TextSubItemIndex)
        End Function

        ''' <summary>表示列が同じ項目の値列に戻します（DropDown で見つからなければ打った文字のまま）。</summary>
        Friend Overrides Function ParseFormattedValue(pFormatted As Object, pStyle As CellStyle) As Object
            Dim v As Object = MyBase.ParseFormattedValue(pFormatted, pStyle)
            If v Is Nothing OrElse v Is DBNull.Value OrElse Object.Equals(v, pStyle.DataSourceNullValue) Then Return v
            Dim i As Integer = Me.FindObject(v, -1, Me.TextSubItemIndex)
            If i >= 0 Then Return Me.SubItem(Me.Items()(i), Me.ValueSubItemIndex)
            Return If(Me.DropDownStyle = MultiRowComboBoxStyle.DropDownList, Me.Value, v)
        End Function

        Friend Overrides ReadOnly Property UsesUpDownKeys As Boolean
            Get
                Return True
            End Get
        End Property

        Friend Overrides Sub ShowDropDown(pControl As Control)
            DirectCast(pControl, Editors.GcComboBox).DroppedDown = True
        End Sub

        Protected Friend Overrides Sub InitializeEditingControl(rowIndex As Integer, formattedValue As Object, style As CellStyle)
            Dim b As Editors.GcComboBox = DirectCast(Me.GcMultiRow.EditingControl, Editors.GcComboBox)
            b.DropDownStyle = If(Me.DropDownStyle = MultiRowComboBoxStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            b.DataSource = Me.DataSource
            b.ValueSubItemIndex = Me.ValueSubItemIndex
            b.TextSubItemIndex = Me.TextSubItemIndex
            b.MaxLength = Me.MaxLength
            MyBase.InitializeEditingControl(rowIndex, formattedValue, style)
            b.SelectedIndex = Me.FindObject(Me.Value, -1, Me.ValueSubItemIndex)
        End Sub
    End Class

    ''' <summary>GcTextBoxCell の編集コントロール</summary>
    Public Class GcTextBoxEditingControl
        Inherits Editors.GcTextBox
    End Class

    ''' <summary>GcNumberCell の編集コントロール</summary>
    Public Class GcNumberEditingControl
        Inherits Editors.GcNumber
    End Class

    ''' <summary>GcDateTimeCell の編集コントロール</summary>
    Public Class GcDateTimeEditingControl
        Inherits Editors.GcDateTime
    End Class

    ''' <summary>GcComboBoxCell の編集コントロール</summary>
    Public Class GcComboBoxEditingControl
        Inherits Editors.GcComboBox
    End Class

End Namespace
