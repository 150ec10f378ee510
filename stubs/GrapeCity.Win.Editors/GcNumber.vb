' 代替部品（stand-in）: GrapeCity InputMan (GrapeCity.Win.Editors) の GcNumber と数値の書式・スピン設定。プロジェクトの呼び出し側から書いたもの。
Imports System.ComponentModel
Imports System.Globalization

Namespace GrapeCity.Win.Editors

    ''' <summary>数値の整数部・小数部の書式です。</summary>
    Public Class NumberFields
        Private ReadOnly _IntegerPart As New NumberIntegerPartField(Me)
        Private ReadOnly _DecimalPart As New NumberDecimalPartField(Me)

        ''' <summary>書式が変わったときに発生します（持ち主が表示を作り直します）。</summary>
        Friend Event Changed As EventHandler

        Public ReadOnly Property IntegerPart As NumberIntegerPartField
            Get
                Return _IntegerPart
            End Get
        End Property

        Public ReadOnly Property DecimalPart As NumberDecimalPartField
            Get
                Return _DecimalPart
            End Get
        End Property

        Friend Sub NotifyChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>値をこの書式の文字列にします。小数部は MaxDigits 桁に丸め、MinDigits 桁まで 0 を補います。</summary>
        Friend Function Format(ByVal value As Decimal) As String
            Dim digits As Integer = Math.Max(Math.Min(_DecimalPart.MaxDigits, 28), 0)
            Dim rounded As Decimal = Math.Round(Math.Abs(value), digits, MidpointRounding.AwayFromZero)
            Dim plain As String = rounded.ToString("0." & New String("#"c, digits), CultureInfo.InvariantCulture)
            Dim dot As Integer = plain.IndexOf("."c)
            Dim intText As String = If(dot < 0, plain, plain.Substring(0, dot))
            Dim decText As String = If(dot < 0, String.Empty, plain.Substring(dot + 1))
            decText = decText.PadRight(_DecimalPart.MinDigits, "0"c)
            If intText = "0" AndAlso _IntegerPart.MinDigits = 0 AndAlso decText.Length > 0 Then intText = String.Empty
            intText = Group(intText.PadLeft(_IntegerPart.MinDigits, "0"c))
            If intText.Length = 0 AndAlso decText.Length = 0 Then intText = "0"
            ' The minus sign and the decimal point are always "-" and "." here. InputMan's
            ' GcNumber takes its sign prefixes and decimal separator from its Fields settings.
            Return If(value < 0 AndAlso rounded <> 0, "-", "") & intText & If(decText.Length > 0, "." & decText, "")
        End Function

        Private Function Group(ByVal digits As String) As String
            Dim sizes As Integer() = _IntegerPart.GroupSizes
            If _IntegerPart.GroupSeparator = ChrW(0) OrElse sizes Is Nothing OrElse sizes.Length = 0 Then Return digits
            Dim result As String = String.Empty
            Dim rest As String = digits
            Dim i As Integer = 0
            Do
                Dim size As Integer = sizes(Math.Min(i, sizes.Length - 1))
                If size <= 0 OrElse rest.Length <= size Then Exit Do
                result = _IntegerPart.GroupSeparator & rest.Substring(rest.Length - size) & result
                rest = rest.Substring(0, rest.Length - size)
                i += 1
            Loop
            Return rest & result
        End Function

        ''' <summary>入力欄の文字列を値にします。空や符号だけのときは Nothing です。</summary>
        Friend Function Parse(ByVal text As String) As Decimal?
            Dim plain As String = If(text, String.Empty).Trim()
            If _IntegerPart.GroupSeparator <> ChrW(0) Then plain = plain.Replace(_IntegerPart.GroupSeparator, "")
            Dim value As Decimal
            If Decimal.TryParse(plain, NumberStyles.AllowLeadingSign Or NumberStyles.AllowDecimalPoint, CultureInfo.InvariantCulture, value) Then Return value
            Return Nothing
        End Function

        ''' <summary>打ち込み途中の文字列が、符号・桁数の決まりに合っているかを返します。</summary>
        Friend Function IsTypable(ByVal text As String, ByVal allowMinus As Boolean) As Boolean
            Dim plain As String = text
            If _IntegerPart.GroupSeparator <> ChrW(0) Then plain = plain.Replace(_IntegerPart.GroupSeparator, "")
            If plain.StartsWith("-") Then
                If Not allowMinus Then Return False
                plain = plain.Substring(1)
            End If
            Dim parts As String() = plain.Split("."c)
            If parts.Length > 2 OrElse (parts.Length = 2 AndAlso _DecimalPart.MaxDigits <= 0) Then Return False
            For Each p As String In parts
                For Each c As Char In p
                    If c < "0"c OrElse c > "9"c Then Return False
                Next
            Next
            If parts(0).TrimStart("0"c).Length > _IntegerPart.MaxDigits Then Return False
            Return parts.Length = 1 OrElse parts(1).Length <= _DecimalPart.MaxDigits
        End Function
    End Class

    ''' <summary>整数部の書式です。</summary>
    Public Class NumberIntegerPartField
        Private ReadOnly _Owner As NumberFields
        Private _MinDigits As Integer = 1
        Private _MaxDigits As Integer = 9
        Private _GroupSizes As Integer() = New Integer() {3}
        Private _GroupSeparator As Char = ","c

        Friend Sub New(ByVal owner As NumberFields)
            _Owner = owner
        End Sub

        ''' <summary>少なくとも表示する桁数（足りない桁は 0 で埋めます）。</summary>
        Public Property MinDigits As Integer
            Get
                Return _MinDigits
            End Get
            Set(ByVal value As Integer)
                _MinDigits = value
                _Owner.NotifyChanged()
            End Set
        End Property

        ''' <summary>入力できる整数部の桁数。</summary>
        Public Property MaxDigits As Integer
            Get
                Return _MaxDigits
            End Get
            Set(ByVal value As Integer)
                _MaxDigits = value
                _Owner.NotifyChanged()
            End Set
        End Property

        ''' <summary>桁区切りの間隔（右から。最後の要素を繰り返します）。空なら区切りません。</summary>
        Public Property GroupSizes As Integer()
            Get
                Return _GroupSizes
            End Get
            Set(ByVal value As Integer())
                _GroupSizes = value
                _Owner.NotifyChanged()
            End Set
        End Property

        ''' <summary>桁区切り文字。ChrW(0)（Nothing）なら区切りません。</summary>
        Public Property GroupSeparator As Char
            Get
                Return _GroupSeparator
            End Get
            Set(ByVal value As Char)
                _GroupSeparator = value
                _Owner.NotifyChanged()
            End Set
        End Property
    End Class

    ''' <summary>小数部の書式です。</summary>
    Public Class NumberDecimalPartField
        Private ReadOnly _Owner As NumberFields
        Private _MaxDigits As Integer = 2
        Private _MinDigits As Integer = 0

        Friend Sub New(ByVal owner As NumberFields)
            _Owner = owner
        End Sub

        ''' <summary>入力・表示できる小数部の桁数。0 なら小数点を打てません。</summary>
        Public Property MaxDigits As Integer
            Get
                Return _MaxDigits
            End Get
            Set(ByVal value As Integer)
                _MaxDigits = value
                _Owner.NotifyChanged()
            End Set
        End Property

        ''' <summary>少なくとも表示する小数部の桁数（足りない桁は 0 で埋めます）。</summary>
        Public Property MinDigits As Integer
            Get
                Return _MinDigits
            End Get
            Set(ByVal value As Integer)
                _MinDigits = value
                _Owner.NotifyChanged()
            End Set
        End Property
    End Class

    ''' <summary>スピン（上下キー・ホイール・SpinButton で値を 1 ずつ増減）の設定です。</summary>
    Public Class NumberSpinBehavior
        Public Property AllowSpin As Boolean = True
        ''' <summary>True なら最大値の次は最小値に、最小値の前は最大値に回ります。</summary>
        Public Property Wrap As Boolean = True
    End Class

    ''' <summary>
    ''' 数値を入力するエディットです。打てるのは Fields の桁数に収まる数字・小数点・符号だけで、
    ''' 打った文字列はその場で Value になります（消すと 0、AllowDeleteToNull なら Nothing）。
    ''' フォーカスが離れるときに MinValue～MaxValue を MaxMinBehavior に従って当てはめ、Fields の書式で
    ''' 表示し直します。初めの値は 0 です。
    ''' </summary>
    <ToolboxItem(True)>
    Public Class GcNumber
        Inherits EditBase

        Private ReadOnly _Fields As New NumberFields()
        Private ReadOnly _Spin As New NumberSpinBehavior()
        Private ReadOnly _DropDown As New DropDown()
        Private _Value As Decimal? = 0D
        Private _ValueAtEnter As Decimal? = Nothing
        Private _SettingText As Boolean = False
        Private _RaisedValue As Decimal? = 0D

        ''' <summary>値が変わったとき（データバインドの OnPropertyChanged が使います）。</summary>
        Public Event ValueChanged As EventHandler

        Public Sub New()
            MyBase.New()
            AddHandler _Fields.Changed, AddressOf Fields_Changed
            ShowValue()
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Fields As NumberFields
            Get
                Return _Fields
            End Get
        End Property

        Public ReadOnly Property Spin As NumberSpinBehavior
            Get
                Return _Spin
            End Get
        End Property

        Public ReadOnly Property DropDown As DropDown
            Get
                Return _DropDown
            End Get
        End Property

        Public Property MinValue As Decimal = Decimal.MinValue
        Public Property MaxValue As Decimal = Decimal.MaxValue
        Public Property MaxMinBehavior As MaxMinBehavior = MaxMinBehavior.ClipMask

        ''' <summary>True なら、文字を消したときの値は 0 ではなく Nothing です（MultiRow の数値セルが渡します）。</summary>
        Public Property AllowDeleteToNull As Boolean

        Public Property Value As Decimal?
            Get
                Return _Value
            End Get
            Set(ByVal value As Decimal?)
                _Value = value
                ShowValue()
            End Set
        End Property

        Private Sub ShowValue()
            _SettingText = True
            Try
                Me.Text = If(_Value.HasValue, _Fields.Format(_Value.Value), String.Empty)
            Finally
                _SettingText = False
            End Try
        End Sub

        Private Sub Fields_Changed(ByVal sender As Object, ByVal e As EventArgs)
            If Not Me.Focused Then ShowValue()
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            If Not _SettingText Then _Value = If(_Fields.Parse(Me.Text), If(AllowDeleteToNull, Nothing, CType(0D, Decimal?)))
            MyBase.OnTextChanged(e)
            If Not Nullable.Equals(_RaisedValue, _Value) Then
                _RaisedValue = _Value
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End If
        End Sub

        Public Overrides Sub Clear()
            Me.Value = If(AllowDeleteToNull, Nothing, CType(0D, Decimal?))
        End Sub

        Protected Friend Overrides Function AcceptsInput(ByVal typed As String, ByVal result As String) As Boolean
            Return _Fields.IsTypable(result, MinValue < 0)
        End Function

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            _ValueAtEnter = _Value
            MyBase.OnEnter(e)
        End Sub

        ''' <summary>入力を確定します（範囲の当てはめと表示の作り直し）。</summary>
        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            If _Value.HasValue AndAlso (_Value.Value < MinValue OrElse _Value.Value > MaxValue) Then
                Select Case MaxMinBehavior
                    Case MaxMinBehavior.Keep
                    Case MaxMinBehavior.CancelInput
                        _Value = _ValueAtEnter
                    Case MaxMinBehavior.JumpMinAndMax
                        _Value = If(_Value.Value > MaxValue, MinValue, MaxValue)
                    Case Else
                        _Value = Math.Min(Math.Max(_Value.Value, MinValue), MaxValue)
                End Select
            End If
            ShowValue()
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse e.Modifiers <> Keys.None Then Return
            If e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down Then
                SpinBy(If(e.KeyCode = Keys.Up, 1, -1))
                e.Handled = True
            End If
        End Sub

        Protected Friend Overrides Sub SpinBy(ByVal direction As Integer)
            If Not _Spin.AllowSpin OrElse Me.ReadOnly Then Return
            Dim current As Decimal = If(_Value, 0D)
            Dim target As Decimal
            If direction > 0 Then
                target = If(current >= MaxValue, If(_Spin.Wrap, MinValue, MaxValue), Math.Min(Math.Max(current + 1, MinValue), MaxValue))
            Else
                target = If(current <= MinValue, If(_Spin.Wrap, MaxValue, MinValue), Math.Max(Math.Min(current - 1, MaxValue), MinValue))
            End If
            Me.Value = target
            Me.SelectionStart = Me.Text.Length
        End Sub

        Protected Friend Overrides Function DoShortcutAction(ByVal action As String) As Boolean
            If Me.ReadOnly Then Return False
            Select Case action
                Case "SetZero"
                    Me.Value = 0D
                Case "SwitchSign"
                    If _Value.GetValueOrDefault() <> 0 Then
                        Me.Value = -_Value.Value
                    ElseIf MinValue < 0 Then
                        ' 値が 0 や空のときは符号だけを置き、続けて打つ数字を負にします。
                        Me.Text = If(Me.Text.StartsWith("-"), String.Empty, "-")
                    End If
                    Me.SelectionStart = Me.Text.Length
                Case Else
                    Return MyBase.DoShortcutAction(action)
            End Select
            Return True
        End Function

    End Class

End Namespace
