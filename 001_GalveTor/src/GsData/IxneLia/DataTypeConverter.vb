Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization

Namespace GsData.IxneLia
    Public Class DataTypeConverter
        Inherits ExpandableObjectConverter

        '''<summary>
        '''         Initialize the list of types that will be compatible with this type.
        '''     </summary>
        Shared Sub New()
            Types = New Type() {GetType(Boolean), GetType(Byte), GetType(Byte()), GetType(Char), _
            GetType(DateTime), GetType(Decimal), GetType(Double), GetType(Guid), GetType(Short) _
            , GetType(Int32), GetType(Long), GetType(Object), GetType(SByte), GetType(Single) _
            , GetType(String), GetType(TimeSpan), GetType(UInt16), GetType(UInt32), GetType(UInt64)}

        End Sub
        ''' 
        '''             <summary>
        '''             Returns true if this converter can convert object
        '''             of the given type to Type.
        '''             </summary>
        Public Overrides Function CanConvertFrom(ByVal context As ITypeDescriptorContext, ByVal sourceType As Type) As Boolean
            If sourceType IsNot GetType(String) AndAlso Not MyBase.CanConvertFrom(context, sourceType) Then Return False
            Return True
        End Function
        ''' 
        '''             <summary>
        '''             Returns true if this converter can convert Type to the 
        '''             the given destination type.
        '''             </summary>
        Public Overrides Function CanConvertTo(ByVal context As ITypeDescriptorContext, ByVal destinationType As Type) As Boolean
            If (destinationType IsNot GetType(InstanceDescriptor)) AndAlso Not MyBase.CanConvertTo(context, destinationType) Then Return False
            Return True
        End Function
        ''' 
        '''             <summary>
        '''             Convert string type to Type.
        '''             </summary>
        Public Overrides Function ConvertFrom(ByVal context As ITypeDescriptorContext, ByVal culture As Globalization.CultureInfo, ByVal value As Object) As Object
            If value Is Nothing OrElse value.GetType IsNot GetType(String) Then Return MyBase.ConvertFrom(context, culture, value)
            For i As Integer = 0 To Types.Length - 1
                If Types(i).ToString.Equals(value) Then Return Types(i)
            Next
            Return GetType(String)
        End Function
        ''' 
        '''             <summary>
        '''             Convert Type type to String.
        '''             </summary>
        Public Overrides Function ConvertTo(ByVal context As ITypeDescriptorContext, ByVal culture As Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As Type) As Object
            If destinationType Is Nothing Then Throw New ArgumentNullException("destinationType")
            '	String is only supported destinationType 
            If destinationType Is GetType(String) Then
                If value Is Nothing Then
                    Return String.Empty
                Else
                    value.ToString()
                End If
            End If

            '	If we are being asked to convert to instance descriptor, special-case 
            '	this. 
            If ((value IsNot Nothing) AndAlso (destinationType Is GetType(InstanceDescriptor))) Then
                Dim target As Object = If(TypeOf value Is String, CType(GetType(String), Object), value)
                If TypeOf value Is String Then
                    For i As Integer = 0 To Types.Length - 1
                        If Types(i).ToString.Equals(value) Then target = Types(i)
                    Next
                End If

                If (TypeOf value Is Type OrElse TypeOf value Is String) Then
                    Dim method As Reflection.MethodInfo = GetType(Type).GetMethod("GetType", New Type() {GetType(String)})
                    If method IsNot Nothing Then
                        Return New InstanceDescriptor(CType(method, Reflection.MemberInfo), New Object() {CType(target, Type).AssemblyQualifiedName})
                    End If
                End If
            End If
            '	Reeturn the converted value. 
            Return MyBase.ConvertTo(context, culture, value, destinationType)
        End Function
        ''' 
        '''             <summary>
        '''             Provide a list of Type values that we support converting to.
        '''             </summary>
        Public Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As TypeConverter.StandardValuesCollection
            If Values Is Nothing Then
                Dim objArray As Object()
                If Types IsNot Nothing Then
                    objArray = New Object((Types.Length - 1)) {}
                    Array.Copy(Types, objArray, Types.Length)
                Else
                    objArray = Nothing
                End If
                Values = New StandardValuesCollection(objArray)
            End If
            Return Values
        End Function
        ''' 
        '''             <summary>
        '''             Returns true if the list itemised by GetStandardValues
        '''             contains every possible value.
        '''             </summary>
        Public Overrides Function GetStandardValuesExclusive(ByVal context As ITypeDescriptorContext) As Boolean
            Return True
        End Function
        ''' 
        '''             <summary>
        '''             Override to indicate that this object supports a 
        '''             standard set of values that it can supply.
        '''             </summary>
        Public Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
            Return True
        End Function

        Private Shared Types As Type() = Nothing
        Private Values As StandardValuesCollection = Nothing
    End Class
End Namespace
