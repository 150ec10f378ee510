' Type converter that shows FunctionKeyProcess in the property grid as an expandable object with a
' one-line text summary. ConvertTo produces "key,flag" text such as "F5,True", and ConvertFrom
' parses that text back. CreateInstance rebuilds an object from edited sub-property values,
' because the grid replaces the whole value rather than changing it in place. GetProperties
' supplies the two sub-properties in a fixed order.
Imports System
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Collections
Imports System.Globalization
Imports System.Reflection

Namespace Win.Forms.ObtaTra
''' <summary>
''' コントロウルへのFunctionKeyProcessの登録処理例
''' </summary>
Public Class FunctionKeyProcessConverter
    Inherits ExpandableObjectConverter

    Public Overloads Overrides Function CanConvertTo(ByVal context As _
           ITypeDescriptorContext, ByVal destinationType As Type) As _
           Boolean
        ' Conversion to FunctionKeyProcess is reported as supported, but ConvertTo itself handles
        ' only the String target and passes other types to the base class.
        If destinationType Is GetType(FunctionKeyProcess) Then
            Return True
        End If
        ' それ以外の場合は基本クラスを呼び出します。
        Return MyBase.CanConvertTo(context, destinationType)
    End Function 'CanConvertTo

    Public Overloads Overrides Function ConvertTo(ByVal context As _
           ITypeDescriptorContext, ByVal culture As CultureInfo, ByVal _
           value As Object, ByVal destinationType As Type) As Object
        ' The non-short-circuit And evaluates both tests. For example, AutoClickFunctionKeyType F5
        ' with True yields "F5,True".
        If destinationType Is GetType(String) And TypeOf value Is FunctionKeyProcess Then
            Dim pd As FunctionKeyProcess = CType(value, FunctionKeyProcess)
            Return pd.AutoClickFunctionKeyType.ToString & "," & pd.CanFunctionKeyRaiseEvent.ToString
        End If
        ' それ以外の場合は基本クラスを呼び出します。
        Return MyBase.ConvertTo(context, culture, value, destinationType)
    End Function 'ConvertTo

    Public Overloads Overrides Function CanConvertFrom(ByVal context As _
           ITypeDescriptorContext, ByVal sourceType As Type) As Boolean
        If sourceType Is GetType(String) Then
            Return True
        End If
        ' それ以外の場合は基本クラスを呼び出します。
        Return MyBase.CanConvertFrom(context, sourceType)
    End Function 'CanConvertFrom

    Public Overloads Overrides Function ConvertFrom(ByVal context As _
           ITypeDescriptorContext, ByVal culture As CultureInfo, ByVal _
           value As Object) As Object
        If TypeOf value Is String Then
            ' この文字列をパース処理します。

            Dim obj As String = value.ToString
            ' Splits into at most two parts: "F5,True" gives {"F5","True"}. Text with no comma has
            ' no second element, so reading sa(1) throws.
            Dim sa() As String = obj.Split(New Char() {","c}, 2)
            Dim inst As New FunctionKeyProcess
            Dim tp As Type = GetType(FunctionKeyProcess.FunctionKeysEnum)
            ' Enum.Parse ignores case, so "f5" is accepted; an unknown name throws
            ' ArgumentException.
            inst.AutoClickFunctionKeyType = CType([Enum].Parse(tp, sa(0), True), FunctionKeyProcess.FunctionKeysEnum)
            ' CBool accepts "True" or "False" in any case; other text throws InvalidCastException.
            inst.CanFunctionKeyRaiseEvent = CBool(sa(1))

            Return inst

        End If
        ' それ以外の場合は基本クラスを呼び出します。
        Return MyBase.ConvertFrom(context, culture, value)
    End Function 'ConvertFrom

    Public Overloads Overrides Function GetCreateInstanceSupported(ByVal _
           context As ITypeDescriptorContext) As Boolean
        If (context.PropertyDescriptor.PropertyType Is GetType(FunctionKeyProcess)) Then
            Return True
        End If
        ' それ以外の場合は基本クラスを呼び出します。
        Return MyBase.GetCreateInstanceSupported(context)
    End Function 'GetCreateInstanceSupported

    Public Overloads Overrides Function CreateInstance(ByVal context As _
           ITypeDescriptorContext, ByVal propertyValues As IDictionary) As _
           Object
        If context.PropertyDescriptor.PropertyType Is GetType(FunctionKeyProcess) Then

            Dim inst As New FunctionKeyProcess
            ' The property grid passes the edited sub-property values keyed by name. The enum
            ' entry is boxed, so it goes through CInt before the cast.
            inst.AutoClickFunctionKeyType = CType(CInt(propertyValues("AutoClickFunctionKeyType")), FunctionKeyProcess.FunctionKeysEnum)
            inst.CanFunctionKeyRaiseEvent = CBool(propertyValues("CanFunctionKeyRaiseEvent"))

            Return inst

        End If
        ' それ以外の場合は基本クラスを呼び出します。
        Return MyBase.CreateInstance(context, propertyValues)
    End Function 'CreateInstance

    Public Overloads Overrides Function GetPropertiesSupported(ByVal _
           context As ITypeDescriptorContext) As Boolean
        If (context.PropertyDescriptor.PropertyType Is GetType(FunctionKeyProcess)) Then
            Return True
        End If
        ' それ以外の場合は基本クラスを呼び出します。
        Return MyBase.GetPropertiesSupported(context)
    End Function 'GetPropertiesSupported

    Public Overloads Overrides Function GetProperties(ByVal context As _
           ITypeDescriptorContext, ByVal value As Object, ByVal attributes() _
           As Attribute) As PropertyDescriptorCollection
        If (context.PropertyDescriptor.PropertyType Is GetType(FunctionKeyProcess)) Then
            ' 適切なAttributeを指定してPropertyDescriptorを列挙します。
            ' GetProperty()で列挙したプロパティの順番を保持するため、
            ' プロパティ名を並び順を規定するStringに格納します。

            Dim pdc As PropertyDescriptorCollection = TypeDescriptor.GetProperties(value, attributes)
            ' Sorting by this explicit name array pins the grid order to AutoClickFunctionKeyType,
            ' then CanFunctionKeyRaiseEvent.
            Dim sort As String() = New String() {"AutoClickFunctionKeyType", "CanFunctionKeyRaiseEvent"}
            Return pdc.Sort(sort)
        End If
        ' それ以外の場合は基本クラスを呼び出します。
        Return MyBase.GetProperties(context, value, attributes)
    End Function 'GetProperties

End Class
End Namespace
