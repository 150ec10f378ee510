' Gives the property grid an expandable, uneditable summary of a SearchManager2 value. ConvertTo
' builds the one-line text, and CanConvertFrom refuses any typed text. GetPropertiesSupported and
' GetProperties expose the sub-properties only when the edited property is typed SearchManager2,
' with the main ones listed first.
Imports System.ComponentModel
Imports System.ComponentModel.Design

Namespace Win.Forms.ValroRo
''' <summary>
''' SearchManager2サブプロパティTypeConverter
''' </summary>
Public Class SearchManager2Converter
    Inherits ExpandableObjectConverter



    ''' <summary>
    ''' この TypeConverter は、指定した型に変換できるかどうかを返します。
    ''' </summary>
    Public Overrides Function CanConvertTo(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal destinationType As System.Type) As Boolean
        ' Declares conversion to SearchManager2 itself; other target types, String included, are
        ' left to the base converter.
        If destinationType Is GetType(SearchManager2) Then
            Return True
        End If
        Return MyBase.CanConvertTo(context, destinationType)
    End Function

    ''' <summary>
    ''' 指定した値をこのタイプに変換します。
    ''' </summary>
    Public Overrides Function ConvertTo(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As System.Type) As Object
        ' Produces text such as "LinkControlCount:<2>, ChildControlCount:<1>, IsAutoView" from the
        ' two list counts and the search mode.
        If destinationType Is GetType(String) And TypeOf value Is SearchManager2 Then
            Dim __SearchManager2 As SearchManager2 = CType(value, SearchManager2)
            Dim __MasterString = "{0}, {1}, {2}"
            Dim __LinkString = String.Format("LinkControlCount:<{0}>", __SearchManager2.LinkControls.Count)
            Dim __ChildString = String.Format("ChildControlCount:<{0}>", __SearchManager2.ChildControls.Count)
            Dim __SearchModeString = String.Format("{0}", __SearchManager2.Search.ToString)

            Return String.Format(__MasterString, __LinkString, __ChildString, __SearchModeString)
        End If
        Return MyBase.ConvertTo(context, culture, value, destinationType)
    End Function

    ''' <summary>
    ''' この TypeConverter から指定した型に変換できるかを返します。
    ''' </summary>
    Public Overrides Function CanConvertFrom(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal sourceType As System.Type) As Boolean
        ' Always False, so the summary cannot be typed over; values change only through the
        ' expanded sub-properties.
        Return False
    End Function

    ''' <summary>
    ''' GetPropertiesメソッドで値を返すかどうかを返します。
    ''' </summary>
    Public Overrides Function GetPropertiesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean

        ' OrElse stops before dereferencing a Nothing context. Any other property type gets no
        ' expansion.
        If context Is Nothing OrElse context.PropertyDescriptor.PropertyType IsNot GetType(SearchManager2) Then

            Return False
        End If

        Return MyBase.GetPropertiesSupported(context)
    End Function

    ''' <summary>
    ''' 値を返します。
    ''' </summary>
    Public Overrides Function GetProperties(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal value As Object, ByVal attributes() As System.Attribute) As System.ComponentModel.PropertyDescriptorCollection
        Dim RetValue As PropertyDescriptorCollection
        Dim __ShowProperties() As String
        If context.PropertyDescriptor.PropertyType Is GetType(SearchManager2) Then
            RetValue = TypeDescriptor.GetProperties(value, attributes)
            ' Sort puts these six names first, in this order, and keeps the rest after them in
            ' default order; it removes none.
            __ShowProperties = New String() {"LinkControls", "ChildControls", "Search", "NonMatchString", "ValueMember", "SearchSource"}
            Return RetValue.Sort(__ShowProperties)
        End If

        Return MyBase.GetProperties(context, value, attributes)
    End Function
End Class
End Namespace
