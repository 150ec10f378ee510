' A label whose colours switch to a required-item colour pair when its RequiredItem settings mark
' it as required, and switch back to the last colours chosen while it was not required. The
' BackColor and ForeColor setters keep those chosen colours in _BackColor and _ForeColor and
' ignore new values while the label is required; SetRequiredItemColor applies whichever pair
' currently holds. RequiredItem raises PropertyChanged on every setter call, and the label handles
' it by reapplying colours. RequiredItemConverter lets the property grid show and edit
' RequiredItem as an expandable group.
Imports System.ComponentModel

Namespace Win.Forms.ObtaTra

    ''' <summary>
    ''' Hidden from the toolbox and stepped over by the debugger; only derived types or this
    ''' assembly can construct it.
    ''' </summary>
    <ToolboxItem(False), DebuggerStepThrough()> _
    Public Class LabelExBase
        Inherits System.Windows.Forms.Label

        Protected Friend Sub New()
            MyBase.New()

            InitializeMyBaseProperty()
        End Sub

        ''' <summary>
        ''' Writes the defaults straight to the base control, bypassing the overridden setters;
        ''' field initializers run before the constructor body, so the default colour fields are
        ''' already set here.
        ''' </summary>
        Private Sub InitializeMyBaseProperty()
            MyBase.BackColor = _DefaultBackColor
            MyBase.ForeColor = _DefaultForeColor
        End Sub

#Region "必須項目"

        ''' <summary>
        ''' 必須入力項目であるかどうかを設定します。
        ''' </summary>
        ''' <remarks></remarks>
        <Description("必須入力項目であるかどうかを設定します。")> _
        <TypeConverter(GetType(RequiredItemConverter)), Category("MyProperty")> _
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
        Public Property RequiredItem() As RequiredItem
            Get
                ' Created on first read, so the getter never returns Nothing and the colour checks
                ' below can use it directly. The Content serialization attribute makes the
                ' designer write this instance's sub-properties rather than a new object.
                If _RequiredItem Is Nothing Then
                    _RequiredItem = New RequiredItem
                End If
                Return _RequiredItem
            End Get
            Set(ByVal Value As RequiredItem)
                ' Assigning the WithEvents field moves the PropertyChanged handler from the old
                ' instance to the new one. Assigning Nothing yields a fresh default instance at
                ' once, because SetRequiredItemColor reads the property straight away.
                _RequiredItem = Value
                SetRequiredItemColor()
            End Set
        End Property
        Private WithEvents _RequiredItem As RequiredItem = Nothing
        Private Function ShouldSerializeRequiredItem() As Boolean
            ' Compares against a freshly built RequiredItem, whose values are False, the default
            ' back colour and Orange; any one difference makes the designer write the whole group.
            ' Example: ticking IsRequiredItem alone returns True.
            Dim RI As New RequiredItem
            If RI.IsRequiredItem <> Me.RequiredItem.IsRequiredItem _
                    OrElse RI.RequiredItemBackColor <> Me.RequiredItem.RequiredItemBackColor _
                    OrElse RI.RequiredItemForeColor <> Me.RequiredItem.RequiredItemForeColor Then

                Return True
            Else
                Return False

            End If
        End Function
        Protected Sub ResetRequiredItem()
            ' Replaces the instance with a default, non-required one and then restores the saved
            ' _BackColor and _ForeColor pair.
            _RequiredItem = New RequiredItem
            SetRequiredItemColor()
        End Sub

        ''' <summary>
        ''' 背景色
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        Public Overrides Property BackColor() As System.Drawing.Color
            Get
                Return MyBase.BackColor
            End Get
            Set(ByVal value As System.Drawing.Color)
                '必須項目である場合は強制的に必須項目の色に設定
                If Me.RequiredItem.IsRequiredItem Then
                    ' While required, the incoming value is dropped and _BackColor is left alone,
                    ' so it still holds the colour to return to. Example: set Red while not
                    ' required, so _BackColor is Red; turn required on and set Green, which is
                    ' ignored; turn required off and Red comes back.
                    MyBase.BackColor = Me.RequiredItem.RequiredItemBackColor
                Else
                    ' Remembered first so that SetRequiredItemColor can restore it after the label
                    ' stops being required.
                    _BackColor = value
                    MyBase.BackColor = value
                End If
            End Set
        End Property
        Private Function ShouldSerializeBackColor() As Boolean
            ' Compares the saved back colour, so the required colour alone does not cause
            ' BackColor to be serialized.
            Return _BackColor <> _DefaultBackColor
        End Function
        ''' <summary>
        ''' Goes through the overridden setter, so while the label is required the reset leaves
        ''' _BackColor and the shown colour unchanged.
        ''' </summary>
        Public Overrides Sub ResetBackColor()
            Me.BackColor = _DefaultBackColor
        End Sub
        ''' <summary>
        ''' Same RGB components as RequiredItem's default back colour, so a required label with
        ''' default colours shows the same background as an unrequired one.
        ''' </summary>
        Private ReadOnly _DefaultBackColor As Color = Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(152, Byte), Integer))
        Private _BackColor As Color = _DefaultBackColor

        ''' <summary>
        ''' 前景色
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        Public Overrides Property ForeColor() As System.Drawing.Color
            Get
                Return MyBase.ForeColor
            End Get
            Set(ByVal value As System.Drawing.Color)
                ' Same rule as BackColor: while required the value is dropped and the required
                ' fore colour reapplied; otherwise it is saved in _ForeColor and applied.
                If Me.RequiredItem.IsRequiredItem Then
                    MyBase.ForeColor = Me.RequiredItem.RequiredItemForeColor
                Else
                    _ForeColor = value
                    MyBase.ForeColor = value
                End If
            End Set
        End Property
        Private Function ShouldSerializeForeColor() As Boolean
            ' Compares the saved fore colour, so the required colour alone does not cause
            ' ForeColor to be serialized.
            Return _ForeColor <> _DefaultForeColor
        End Function
        Public Overrides Sub ResetForeColor()
            Me.ForeColor = _DefaultForeColor
        End Sub
        Private ReadOnly _DefaultForeColor As Color = Color.White
        Private _ForeColor As Color = _DefaultForeColor

        ''' <summary>
        ''' Raised by any of the three RequiredItem setters, even when a value did not change, so
        ''' editing one sub-property reapplies both colours.
        ''' </summary>
        Private Sub _RequiredItem_PropertyChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _RequiredItem.PropertyChanged
            SetRequiredItemColor()
        End Sub
        ''' <summary>
        ''' The required branch writes MyBase directly so the saved colours are untouched; the other
        ''' branch goes through the overridden setters, which, with the label not required, store
        ''' the saved colour back into itself and apply it.
        ''' </summary>
        Private Sub SetRequiredItemColor()
            If Me.RequiredItem.IsRequiredItem Then
                MyBase.BackColor = Me.RequiredItem.RequiredItemBackColor
                MyBase.ForeColor = Me.RequiredItem.RequiredItemForeColor
            Else
                Me.BackColor = _BackColor
                Me.ForeColor = _ForeColor
            End If
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Settings holder for the required state and its colour pair; every setter raises
    ''' PropertyChanged, which only this assembly can handle because the event is Friend.
    ''' </summary>
    Public Class RequiredItem
        ''' <summary>
        ''' 必須入力項目であるかどうかを設定します。
        ''' </summary>
        ''' <remarks></remarks>
        <DefaultValue(False)> _
        <Description("項目を必須入力及び選択とするかを設定します。")> _
        Public Property IsRequiredItem() As Boolean
            Get
                Return _RequiredItem
            End Get
            Set(ByVal Value As Boolean)
                _RequiredItem = Value
                RaiseEvent PropertyChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Private _RequiredItem As Boolean = False

        ''' <summary>
        ''' 必須入力項目の背景色を設定します。
        ''' </summary>
        ''' <remarks></remarks>
        <Description("必須入力、選択時のコントロールの背景色を設定します。")> _
        Public Property RequiredItemBackColor() As Color
            Get
                Return _RequiredItemBackColor
            End Get
            Set(ByVal value As Color)
                _RequiredItemBackColor = value
                RaiseEvent PropertyChanged(Me, EventArgs.Empty)
            End Set
        End Property
        ''' <summary>
        ''' Designer pair for the back colour: it is written only when it differs from the default,
        ''' and Reset restores the default through the setter, which raises PropertyChanged.
        ''' </summary>
        Private Function ShouldSerializeRequiredItemBackColor() As Boolean
            Return Me.RequiredItemBackColor <> _DefaultRequiredItemBackColor
        End Function
        Protected Sub ResetRequiredItemBackColor()
            Me.RequiredItemBackColor = _DefaultRequiredItemBackColor
        End Sub
        Private _DefaultRequiredItemBackColor As Color = Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(152, Byte), Integer))
        Private _RequiredItemBackColor As Color = _DefaultRequiredItemBackColor

        ''' <summary>
        ''' 必須入力項目の前景色を設定します。
        ''' </summary>
        ''' <remarks></remarks>
        <Description("必須入力、選択時のコントロールの前景色を設定します。")> _
        Public Property RequiredItemForeColor() As Color
            Get
                Return _RequiredItemForeColor
            End Get
            Set(ByVal value As Color)
                _RequiredItemForeColor = value
                RaiseEvent PropertyChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Private _DefaultRequiredItemForeColor As Color = Color.Orange
        Private _RequiredItemForeColor As Color = _DefaultRequiredItemForeColor

        Friend Event PropertyChanged(ByVal sender As Object, ByVal e As EventArgs)
    End Class

    ''' <summary>
    ''' 指定型のコンバータ
    ''' </summary>
    ''' <remarks></remarks>
    Public Class RequiredItemConverter
        Inherits ExpandableObjectConverter
        ''' <summary>
        ''' 任意の型に変換できるかを返す
        ''' </summary>
        ''' <param name="context"></param>
        ''' <param name="destinationType"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overloads Overrides Function CanConvertTo(ByVal context As ITypeDescriptorContext, ByVal destinationType As System.Type) As Boolean
            ' Reports conversion to RequiredItem itself as supported; every other target type goes
            ' to ExpandableObjectConverter.
            If destinationType Is GetType(RequiredItem) Then
                Return True
            End If
            Return MyBase.CanConvertTo(context, destinationType)
        End Function

        ''' <summary>
        ''' 任意の型への変換処理の実行（指定型のみ特別な変換処理を行う）
        ''' </summary>
        ''' <param name="context"></param>
        ''' <param name="culture"></param>
        ''' <param name="value"></param>
        ''' <param name="destinationType"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overloads Overrides Function ConvertTo(ByVal context As ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As System.Type) As Object
            ' Gives the collapsed grid row, showing only IsRequiredItem as True or False. And
            ' evaluates both tests, and TypeOf on Nothing is False, so a Nothing value falls
            ' through to the base conversion.
            If destinationType Is GetType(String) And TypeOf value Is RequiredItem Then
                Dim obj As RequiredItem = Nothing
                obj = CType(value, RequiredItem)
                Return obj.IsRequiredItem.ToString
            End If
            Return MyBase.ConvertTo(context, culture, value, destinationType)
        End Function

        ''' <summary>
        ''' オブジェクトを生成できるかを返す
        ''' </summary>
        ''' <param name="context"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides Function GetCreateInstanceSupported(ByVal context As ITypeDescriptorContext) As Boolean
            ' Returning True makes the property grid rebuild the object through CreateInstance
            ' whenever a sub-property is edited.
            If context.PropertyDescriptor.PropertyType Is GetType(RequiredItem) Then
                Return True
            End If
            Return MyBase.GetCreateInstanceSupported(context)
        End Function

        ''' <summary>
        ''' オブジェクトの生成処理の実行（指定型のみ特別な生成処理を行う）
        ''' </summary>
        ''' <param name="context"></param>
        ''' <param name="propertyValues"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overloads Overrides Function CreateInstance(ByVal context As ITypeDescriptorContext, ByVal propertyValues As System.Collections.IDictionary) As Object
            ' Builds a new RequiredItem from the grid's edited values, keyed by the three property
            ' names; the grid then assigns it to the label's RequiredItem, whose setter rewires
            ' the handler and reapplies the colours.
            If context.PropertyDescriptor.PropertyType Is GetType(RequiredItem) Then
                Dim obj As New RequiredItem
                obj.IsRequiredItem = CType(propertyValues("IsRequiredItem"), Boolean)
                obj.RequiredItemBackColor = CType(propertyValues("RequiredItemBackColor"), System.Drawing.Color)
                obj.RequiredItemForeColor = CType(propertyValues("RequiredItemForeColor"), System.Drawing.Color)
                Return obj
            End If
            Return MyBase.CreateInstance(context, propertyValues)
        End Function

        ''' <summary>
        ''' プロパティを所持しているかを返す
        ''' </summary>
        ''' <param name="context"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides Function GetPropertiesSupported(ByVal context As ITypeDescriptorContext) As Boolean
            ' Lets the grid show an expander for a RequiredItem value.
            If context.PropertyDescriptor.PropertyType Is GetType(RequiredItem) Then
                Return True
            End If
            Return MyBase.GetPropertiesSupported(context)
        End Function

        ''' <summary>
        ''' プロパティを返す処理の実行（指定型のみ特別な処理を行う）
        ''' </summary>
        ''' <param name="context"></param>
        ''' <param name="value"></param>
        ''' <param name="attributes"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overloads Overrides Function GetProperties(ByVal context As ITypeDescriptorContext, ByVal value As Object, ByVal attributes() As System.Attribute) As System.ComponentModel.PropertyDescriptorCollection
            ' Sorts the sub-properties into this fixed order rather than the grid's alphabetical
            ' listing, so IsRequiredItem appears first.
            If context.PropertyDescriptor.PropertyType Is GetType(RequiredItem) Then
                Dim pdc As System.ComponentModel.PropertyDescriptorCollection
                pdc = TypeDescriptor.GetProperties(value, attributes)
                Dim order As String() = New String() {"IsRequiredItem", _
                                                        "RequiredItemBackColor", _
                                                        "RequiredItemForeColor"}
                Return pdc.Sort(order)
            End If
            Return MyBase.GetProperties(context, value, attributes)
        End Function
    End Class
End Namespace
