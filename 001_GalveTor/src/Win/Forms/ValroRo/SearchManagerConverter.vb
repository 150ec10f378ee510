' Gives the property grid an expandable summary of a SearchManager value and blocks text input for
' it. ConvertTo describes the child control and search mode. The properties expand only when the
' edited property is typed SearchManager, ordered with the seven main settings first.
Imports System.ComponentModel
Imports System.ComponentModel.Design

Namespace Win.Forms.ValroRo
''' <summary>
''' SearchManagerサブプロパティTypeConverter
''' </summary>
Public Class SearchManagerConverter
    Inherits ExpandableObjectConverter



    ''' <summary>
    ''' この TypeConverter は、指定した型に変換できるかどうかを返します。
    ''' </summary>
    Public Overrides Function CanConvertTo(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal destinationType As System.Type) As Boolean
        ' Reports conversion to SearchManager as possible; other targets, String included, defer
        ' to the base converter.
        If destinationType Is GetType(SearchManager) Then
            Return True
        End If
        Return MyBase.CanConvertTo(context, destinationType)
    End Function

    ''' <summary>
    ''' 指定した値をこのタイプに変換します。
    ''' </summary>
    Public Overrides Function ConvertTo(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As System.Type) As Object
        If destinationType Is GetType(String) And TypeOf value Is SearchManager Then
            Dim __SearchManager As SearchManager = CType(value, SearchManager)


            ' With no child control the summary reads, for example, "Nothing, IsNone".
            If __SearchManager.ChildControl Is Nothing Then
                Return String.Format("Nothing, {0}", __SearchManager.Search.ToString)

            Else
                Dim __ReturnString = "{0}<{1}>, {2}"
                ' Formatting the Type prints its full name. A child named txtCode of type TextBox
                ' in IsAutoView mode shows "txtCode<System.Windows.Forms.TextBox>, IsAutoView".
                Return String.Format(__ReturnString, __SearchManager.ChildControl.Name, __SearchManager.ChildControl.GetType, __SearchManager.Search.ToString)
            End If
        End If
        Return MyBase.ConvertTo(context, culture, value, destinationType)
    End Function

    ''' <summary>
    ''' この TypeConverter から指定した型に変換できるかを返します。
    ''' </summary>
    Public Overrides Function CanConvertFrom(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal sourceType As System.Type) As Boolean
        ' No conversion from any source type is accepted, so the grid row cannot be edited as
        ' text.
        Return False
    End Function

    ''' <summary>
    ''' GetPropertiesメソッドで値を返すかどうかを返します。
    ''' </summary>
    Public Overrides Function GetPropertiesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean

        ' A Nothing context or a different property type turns off expansion before the base is
        ' asked.
        If context Is Nothing OrElse context.PropertyDescriptor.PropertyType IsNot GetType(SearchManager) Then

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
        If context.PropertyDescriptor.PropertyType Is GetType(SearchManager) Then
            RetValue = TypeDescriptor.GetProperties(value, attributes)
            ' Sort lists these seven first in the given order; remaining properties follow in
            ' default order and none are dropped.
            __ShowProperties = New String() {"ChildControl", "ChildControlDisplayProperty", "Search", "NonMatchString", "DisplayMember", "ValueMember", "SearchSource"}
            Return RetValue.Sort(__ShowProperties)
        End If

        Return MyBase.GetProperties(context, value, attributes)
    End Function


End Class
End Namespace
