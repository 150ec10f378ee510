Imports System.Reflection

Namespace GsAttribute

    ''' <summary>
    ''' 列挙体の要素に文字列の補足データ群を持たせる属性です。
    ''' </summary>
    <AttributeUsage(AttributeTargets.Field, AllowMultiple:=False)> _
    Public Class EnumStringAttribute
        Inherits Attribute

        Private ReadOnly _Values() As String

        ''' <summary>補足データ群（文字列）を設定します。</summary>
        Public Sub New(ByVal ParamArray pValues() As String)
            ' With no arguments, ParamArray gives an empty array, so GetValues returns an empty
            ' array rather than Nothing.
            _Values = pValues
        End Sub

        ''' <summary>
        ''' 列挙体の要素の補足データ群を取得します。属性がない場合は Nothing を返します。
        ''' </summary>
        Public Shared Function GetValues(ByVal pValue As [Enum]) As String()
            Dim _Attr As EnumStringAttribute = GetEnumAttribute(Of EnumStringAttribute)(pValue)
            If _Attr Is Nothing Then Return Nothing
            Return _Attr._Values
        End Function

        ''' <summary>
        ''' 列挙体の要素の補足データを位置で取得します。ない場合は Nothing を返します。
        ''' </summary>
        Public Shared Function GetValue(ByVal pValue As [Enum], ByVal pIndex As Integer) As String
            Dim _Values() As String = GetValues(pValue)
            ' A missing attribute or an index outside the array returns Nothing instead of
            ' throwing. Example: values ("a", "b") with index 2 give Nothing.
            If _Values Is Nothing OrElse pIndex < 0 OrElse pIndex >= _Values.Length Then Return Nothing
            Return _Values(pIndex)
        End Function

        ''' <summary>
        ''' 列挙体の要素に付いた属性を取得します。
        ''' </summary>
        Friend Shared Function GetEnumAttribute(Of T As Attribute)(ByVal pValue As [Enum]) As T
            If pValue Is Nothing Then Return Nothing
            ' The field is found by the name ToString gives. A value matching no single member,
            ' such as an undefined number or combined flags, gives a name that is no field, so
            ' Nothing is returned.
            Dim _Field As FieldInfo = pValue.GetType().GetField(pValue.ToString(), BindingFlags.Public Or BindingFlags.Static)
            If _Field Is Nothing Then Return Nothing
            ' GetCustomAttribute returns Nothing when the field has no attribute of type T, and
            ' DirectCast passes Nothing through.
            Return DirectCast(Attribute.GetCustomAttribute(_Field, GetType(T)), T)
        End Function

    End Class

    ''' <summary>
    ''' 列挙体の要素に数値の補足データ群を持たせる属性です。
    ''' </summary>
    <AttributeUsage(AttributeTargets.Field, AllowMultiple:=False)> _
    Public Class EnumDecimalAttribute
        Inherits Attribute

        Private ReadOnly _Values() As Decimal

        ''' <summary>補足データ群（数値）を設定します。属性には Decimal を渡せないため Double で受けます。</summary>
        Public Sub New(ByVal ParamArray pValues() As Double)
            ' Each Double is converted with CDec; a value outside the Decimal range throws
            ' OverflowException.
            _Values = Array.ConvertAll(pValues, Function(v) CDec(v))
        End Sub

        ''' <summary>
        ''' 列挙体の要素の補足データ群を取得します。属性がない場合は Nothing を返します。
        ''' </summary>
        Public Shared Function GetValues(ByVal pValue As [Enum]) As Decimal()
            ' Uses the same field lookup as EnumStringAttribute, asking for this attribute type.
            Dim _Attr As EnumDecimalAttribute = EnumStringAttribute.GetEnumAttribute(Of EnumDecimalAttribute)(pValue)
            If _Attr Is Nothing Then Return Nothing
            Return _Attr._Values
        End Function

        ''' <summary>
        ''' 列挙体の要素の補足データを位置で取得します。ない場合は 0 を返します。
        ''' </summary>
        Public Shared Function GetValue(ByVal pValue As [Enum], ByVal pIndex As Integer) As Decimal
            Dim _Values() As Decimal = GetValues(pValue)
            ' A missing attribute or an out-of-range index returns 0, the same as a stored 0.
            ' GetValues tells the cases apart by returning Nothing.
            If _Values Is Nothing OrElse pIndex < 0 OrElse pIndex >= _Values.Length Then Return 0D
            Return _Values(pIndex)
        End Function

    End Class

End Namespace
