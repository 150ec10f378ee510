' 代替部品（stand-in）: GrapeCity InputMan (GrapeCity.Win.Editors) の GcDateTime / GcDate。プロジェクトの呼び出し側から書いたもの。
Imports System.ComponentModel
Imports System.Globalization

Namespace GrapeCity.Win.Editors

    ''' <summary>ドロップダウンカレンダーの設定です。</summary>
    Public Class DropDownCalendar
        ''' <summary>
        ''' CalendarType is only stored here: ShowDropDown always opens a plain MonthCalendar, so
        ''' Fiscal shows the same calendar as Standard. InputMan's drop-down calendar follows this
        ''' setting.
        ''' </summary>
        Public Property CalendarType As CalendarType = CalendarType.Standard
    End Class

    ''' <summary>
    ''' 日付時刻を入力するエディットです。打った文字列が日付として読めればその場で Value になり、
    ''' フォーカスが離れるときに書式（yyyy/MM/dd HH:mm:ss）で表示し直します。ドロップダウンボタン
    ''' （または F4 / Alt+↓）でカレンダーを開き、選んだ日付が Value になります。
    ''' </summary>
    <ToolboxItem(True)>
    Public Class GcDateTime
        Inherits EditBase

        Private ReadOnly _DropDown As New DropDown()
        Private ReadOnly _DropDownCalendar As New DropDownCalendar()
        Private _Value As Date? = Nothing
        Private _SettingText As Boolean = False

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Public ReadOnly Property DropDown As DropDown
            Get
                Return _DropDown
            End Get
        End Property

        Public ReadOnly Property DropDownCalendar As DropDownCalendar
            Get
                Return _DropDownCalendar
            End Get
        End Property

        Public Property MinDate As Date = New Date(1900, 1, 1)
        Public Property MaxDate As Date = New Date(9999, 12, 31, 23, 59, 59)

        ''' <summary>表示の書式。</summary>
        Friend Overridable ReadOnly Property DisplayFormat As String
            Get
                ' The display pattern is fixed in this stub. InputMan's GcDateTime builds its text
                ' from its Fields and DisplayFields settings.
                Return "yyyy/MM/dd HH:mm:ss"
            End Get
        End Property

        Public Property Value As Date?
            Get
                Return _Value
            End Get
            Set(ByVal value As Date?)
                _Value = value
                ShowValue()
            End Set
        End Property

        Private Sub ShowValue()
            _SettingText = True
            Try
                Me.Text = If(_Value.HasValue, _Value.Value.ToString(DisplayFormat, CultureInfo.InvariantCulture), String.Empty)
            Finally
                _SettingText = False
            End Try
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            If Not _SettingText Then
                Dim parsed As Date
                If Me.Text.Trim().Length = 0 Then
                    _Value = Nothing
                ElseIf Date.TryParse(Me.Text, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, parsed) Then
                    _Value = parsed
                End If
            End If
            MyBase.OnTextChanged(e)
        End Sub

        Public Overrides Sub Clear()
            Me.Value = Nothing
        End Sub

        Protected Friend Overrides Function AcceptsInput(ByVal typed As String, ByVal result As String) As Boolean
            Return "0123456789/:- ".Contains(typed) AndAlso MyBase.AcceptsInput(typed, result)
        End Function

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            ShowValue()
            MyBase.OnLeave(e)
        End Sub

        Protected Friend Overrides Function ShowDropDown() As Boolean
            If Not _DropDown.AllowDrop OrElse Me.ReadOnly Then Return False
            Dim calendar As New MonthCalendar()
            calendar.MaxSelectionCount = 1
            calendar.MinDate = If(MinDate < DateTimePicker.MinimumDateTime, DateTimePicker.MinimumDateTime, MinDate)
            calendar.MaxDate = If(MaxDate > DateTimePicker.MaximumDateTime, DateTimePicker.MaximumDateTime, MaxDate)
            If _Value.HasValue Then calendar.SetDate(_Value.Value)
            AddHandler calendar.DateSelected, AddressOf Calendar_DateSelected
            OpenPopup(calendar)
            Return True
        End Function

        Private Sub Calendar_DateSelected(ByVal sender As Object, ByVal e As DateRangeEventArgs)
            Me.Value = e.Start.Date + If(_Value.HasValue, _Value.Value.TimeOfDay, TimeSpan.Zero)
            ClosePopup()
        End Sub

    End Class

    ''' <summary>日付だけを入力するエディット（書式 yyyy/MM/dd）です。</summary>
    <ToolboxItem(True)>
    Public Class GcDate
        Inherits GcDateTime

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Friend Overrides ReadOnly Property DisplayFormat As String
            Get
                Return "yyyy/MM/dd"
            End Get
        End Property

    End Class

End Namespace
