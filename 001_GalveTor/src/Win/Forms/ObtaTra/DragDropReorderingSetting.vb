' Defines a design-time settings object for drag-and-drop row reordering and the converter that
' lets a property grid expand it. DragDropReorderingSetting holds an on/off flag and a drop-line
' color, with ShouldSerialize and Reset methods so that the designer writes only non-default
' values and can restore the defaults. The converter is attached by the TypeConverter attribute;
' it marks properties of this type as expandable and lists the two sub-properties in a fixed
' order.
Imports System.Drawing
Imports System.ComponentModel
Imports Microsoft.VisualBasic


Namespace Win.Forms.ObtaTra

#Region " MultiRowドラッグ＆ドロップ設定用クラス "

    ''' <summary>
    ''' Each override adds handling only for DragDropReorderingSetting and leaves every other case
    ''' to ExpandableObjectConverter.
    ''' </summary>
    Public Class DragDropReorderingItemConverter

        Inherits ExpandableObjectConverter


#Region " パブリック関数 "
        ''' <summary>
        ''' 指定された型に変換できるかどうかを返す
        ''' </summary>
        ''' <param name="context"></param>
        ''' <param name="destinationType"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overloads Overrides Function CanConvertTo(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal destinationType As System.Type) As Boolean
            ' Declaring support for the settings type itself is what lets ConvertTo below return
            ' the object unchanged.
            If destinationType Is GetType(DragDropReorderingSetting) Then
                Return True
            End If

            Return MyBase.CanConvertTo(context, destinationType)
        End Function


        ''' <summary>
        ''' 型を変換する
        ''' </summary>
        ''' <param name="context"></param>
        ''' <param name="culture"></param>
        ''' <param name="value"></param>
        ''' <param name="destinationType"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overloads Overrides Function ConvertTo(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As System.Type) As Object

            ' A DragDropReorderingSetting value asked for as DragDropReorderingSetting is returned
            ' as is; every other conversion is left to ExpandableObjectConverter.
            If destinationType Is GetType(DragDropReorderingSetting) AndAlso TypeOf value Is DragDropReorderingSetting Then
                Return value
            End If
            Return MyBase.ConvertTo(context, culture, value, destinationType)
        End Function

        Public Overrides Function GetPropertiesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
            ' Support is decided by the declared type of the property being described, not by the
            ' type of the value.
            If context.PropertyDescriptor.PropertyType Is GetType(DragDropReorderingSetting) Then
                Return True
            End If
            Return MyBase.GetPropertiesSupported(context)
        End Function

        Public Overrides Function GetProperties(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal value As Object, ByVal attributes() As System.Attribute) As System.ComponentModel.PropertyDescriptorCollection
            If context.PropertyDescriptor.PropertyType Is GetType(DragDropReorderingSetting) Then
                ' Reads all properties of the value through TypeDescriptor, filtered by the given
                ' attributes, and then reorders them.
                Dim vPropertyDescriptorCollection As PropertyDescriptorCollection = TypeDescriptor.GetProperties(value, attributes)
                ' The two names listed here come first, in this order; any other property follows
                ' them.
                Dim Order() As String = New String() _
                {
                    "DragDropReordering", _
                    "DropDistinationPointLineColor" _
                }

                Return vPropertyDescriptorCollection.Sort(Order)
            End If

            ' Properties of any other type keep the base converter's behaviour.
            Return MyBase.GetProperties(context, value, attributes)
        End Function
#End Region

    End Class


    ''' <summary>
    ''' Attaching the converter makes any property of this type expandable in the designer, with the
    ''' two settings below shown as sub-properties.
    ''' </summary>
    <TypeConverter(GetType(DragDropReorderingItemConverter))> _
    Public Class DragDropReorderingSetting

        Private _DragDropReordering As Boolean = False

        <Category("MyProperty"), Description("ドラッグ＆ドロップでの行入れ替え操作を有効にするかどうかを指定します。")> _
        Public Property DragDropReordering() As Boolean
            Get
                Return Me._DragDropReordering
            End Get
            Set(ByVal Value As Boolean)
                Me._DragDropReordering = Value
            End Set
        End Property
        ''' <summary>
        ''' The designer finds ShouldSerialize and Reset methods by name. Returning the flag itself
        ''' means it is written only when True, since its default is False.
        ''' </summary>
        Private Function ShouldSerializeDragDropReordering() As Boolean
            Return Me._DragDropReordering
        End Function
        Protected Sub ResetDragDropReordering()
            Me._DragDropReordering = False
        End Sub


        ''' <summary>
        ''' Blue is the default. ShouldSerialize and Reset below use the same value, so all three
        ''' must change together.
        ''' </summary>
        Private _DropDistinationPointLineColor As Color = Color.Blue

        <Category("MyProperty"), Description("ドロップポイントのライン色を設定/取得します。")> _
        Public Property DropDistinationPointLineColor() As Color
            Get
                Return Me._DropDistinationPointLineColor
            End Get
            Set(ByVal Value As Color)
                Me._DropDistinationPointLineColor = Value
            End Set
        End Property
        ''' <summary>
        ''' Only a color other than Blue is serialized.
        ''' </summary>
        Private Function ShouldSerializeDropDistinationPointLineColor() As Boolean
            Return Me._DropDistinationPointLineColor <> Color.Blue
        End Function
        Protected Sub ResetDropDistinationPointLineColor()
            Me._DropDistinationPointLineColor = Color.Blue
        End Sub

    End Class


#End Region


End Namespace
