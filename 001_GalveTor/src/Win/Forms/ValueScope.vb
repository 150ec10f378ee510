' Holds a minimum and maximum Decimal pair and lets property editors show and edit it as one
' expandable entry. The TypeConverter attribute ties ValueScope to ValueScopeConverter. The
' converter renders the pair as the text "min ～ max" and parses such text back into a new
' instance. It also lists the two bounds as child properties in a fixed order and rebuilds a fresh
' instance whenever edited child values come in.
Imports System.ComponentModel

Namespace Win.Forms
''' <summary>階層形式で表示する制限値のクラスです。</summary>
<TypeConverter(GetType(ValueScopeConverter))> _
Public Class ValueScope
    Implements IDisposable

    Private _MinValue As Decimal
    Private _MaxValue As Decimal

    ''' <summary>
    ''' New Decimal is zero, so a fresh scope runs from 0 to 0. The setters accept any values
    ''' without comparing the two bounds.
    ''' </summary>
    Public Sub New()
        Me.MinValue = New Decimal
        Me.MaxValue = New Decimal
    End Sub

    ''' <summary>最小値を取得/設定します。</summary>
    <Description("最小値を取得/設定します。")> _
    Public Property MinValue() As Decimal
        Set(ByVal value As Decimal)
            _MinValue = value
        End Set
        Get
            Return _MinValue
        End Get
    End Property

    ''' <summary>最大値を取得/設定します。</summary>
    <Description("最大値を取得/設定します。")> _
    Public Property MaxValue() As Decimal
        Set(ByVal value As Decimal)
            _MaxValue = value
        End Set
        Get
            Return _MaxValue
        End Get
    End Property

#Region " IDisposable Support "

    Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
        End If
        Me.disposedValue = True
    End Sub

#End Region

    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose() に入れます。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

End Class

''' <summary>ValueScopeクラスの型変換クラスです。</summary>
Public Class ValueScopeConverter
    Inherits System.ComponentModel.ExpandableObjectConverter

    '変換できる型か返す
    Public Overloads Overrides Function CanConvertTo(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal destinationType As System.Type) As Boolean
        'ValueScope型に変換できる
        If destinationType Is GetType(ValueScope) Then
            Return True
        End If
        Return MyBase.CanConvertTo(context, destinationType)
    End Function
    '実際の型変換
    Public Overloads Overrides Function ConvertTo(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As System.Type) As Object
        ' Only a ValueScope going to String is handled here; bounds 0 and 100, for example, give
        ' "0 ～ 100". All other conversions go to the base converter.
        If destinationType Is GetType(String) And TypeOf (value) Is ValueScope Then
            'ValueScope型からstring型に変換できる
            Dim pConvertTarget As ValueScope = CType(value, ValueScope)

            Return String.Format("{0} ～ {1}", pConvertTarget.MinValue, pConvertTarget.MaxValue)
        End If
        Return MyBase.ConvertTo(context, culture, value, destinationType)
    End Function
    'コンバータがValueScopeからの変換をサポートしているか調べる
    Public Overloads Overrides Function CanConvertFrom(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal sourceType As System.Type) As Boolean
        If sourceType Is GetType(String) Then
            'string型からValueScope型へ変換できる
            Return True
        End If
        Return MyBase.CanConvertFrom(context, sourceType)
    End Function
    'コンバータの型を変換する
    Public Overloads Overrides Function ConvertFrom(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object) As Object
        If TypeOf (value) Is String Then
            'string型をValueScope型へ変換する

            Dim pStringArray As String() = value.ToString.Split(New Char() {"～"c}, 2)

            Dim pValueScope As New ValueScope
            pValueScope.MinValue = CDec(pStringArray(0))
            pValueScope.MaxValue = CDec(pStringArray(1))

            Return pValueScope

        End If
        Return MyBase.ConvertFrom(context, culture, value)
    End Function

    'オブジェクトの作成がサポートされているかを調べる
    Public Overloads Overrides Function GetCreateInstanceSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        ' Returning True tells the property editor that a change to MinValue or MaxValue needs
        ' CreateInstance to build a new ValueScope instead of changing the existing object.
        If context.PropertyDescriptor.PropertyType Is GetType(ValueScope) Then
            Return True
        End If
        Return MyBase.GetCreateInstanceSupported(context)
    End Function
    'オブジェクトを作成する
    Public Overloads Overrides Function CreateInstance(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal propertyValues As System.Collections.IDictionary) As Object
        If context.PropertyDescriptor.PropertyType Is GetType(ValueScope) Then
            Dim pValueScop As New ValueScope
            ' The dictionary is keyed by child property name, so both "MinValue" and "MaxValue"
            ' must be present and convertible by CDec.
            pValueScop.MinValue = CDec(propertyValues("MinValue"))
            pValueScop.MaxValue = CDec(propertyValues("MaxValue"))
            Return pValueScop
        End If
        Return MyBase.CreateInstance(context, propertyValues)
    End Function

    'GetPropertiesがサポートされているか調べる
    Public Overloads Overrides Function GetPropertiesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        If (context.PropertyDescriptor.PropertyType Is GetType(ValueScope)) Then
            Return True
        End If
        Return MyBase.GetPropertiesSupported(context)
    End Function

    'ValueScopeのプロパティを取得する方法を指定
    Public Overloads Overrides Function GetProperties(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal value As Object, ByVal attributes() As System.Attribute) As System.ComponentModel.PropertyDescriptorCollection
        If context.PropertyDescriptor.PropertyType Is GetType(ValueScope) Then

            ' Child properties are taken from the value itself and sorted so that MinValue is
            ' listed before MaxValue.
            Dim pPropertyDescriptorCollection = TypeDescriptor.GetProperties(value, attributes)
            '取得するプロパティ名とその順序を指定する
            Dim pSortOrder As String() = {"MinValue", "MaxValue"}

            'コレクションを並び替える
            Return pPropertyDescriptorCollection.Sort(pSortOrder)
        End If
        Return MyBase.GetProperties(context, value, attributes)
    End Function

End Class


End Namespace
