' Holds one fixed condition entered in the designer rather than taken from a control: a field, a
' comparison sign and a literal value. ConditionalExpression formats them as "Field sign Value"
' and quotes the value when it is neither a number nor already quoted. FieldConditionMapping joins
' the result with the other conditions using AND. Name falls back to the same three parts when no
' name is stored.
Option Strict On
Option Explicit On
Imports Microsoft.VisualBasic

Imports System.ComponentModel


Imports GalveTor.GsAttribute
Namespace GsData.IxneLia
''' <summary>
''' フィールドのリストと値のリストのアイテムクラス属性を表すクラスです。
''' </summary>
Public Class FieldValueMappingCollectionItem

#Region "メンバー変数"

  ''' <summary>
  ''' An empty value means Name is generated by CreateItemName.
  ''' </summary>
  Private _Name As String = String.Empty
  Private _FieldName As String = String.Empty
  Private _GreaterThanSign As ConditionEnum.EnumGreaterThanSign = ConditionEnum.EnumGreaterThanSign.IsEqual
  Private _FieldValue As String = String.Empty

#End Region

#Region "パブリックプロパティ"

  ''' <summary>
  ''' 項目の名前を表示します。
  ''' </summary>
  ''' <value>文字列を設定します。</value>
  ''' <remarks>
  ''' NOTE:: プロパティグリッドでの表示に使用されます。
  ''' </remarks>
  <Category("表示")>
  Public Property Name As String
    Get
      ' The generated name has the form "FieldName sign FieldValue", with "[None]" for an empty
      ' field or value.
      If True = String.IsNullOrEmpty(_Name) Then
        Return CreateItemName()
      End If
      Return _Name
    End Get
    Set(value As String)
      ' Entering the generated text stores an empty string, so the name keeps following later
      ' changes to the field, sign or value.
      Dim NewName As String = CreateItemName()
      If 0 = String.Compare(NewName, value) Then
        _Name = String.Empty
      Else
        _Name = value
      End If
    End Set
  End Property
  Private Function ShouldSerializeName() As Boolean
    Return Not String.IsNullOrEmpty(_Name)
  End Function
  Protected Sub ResetName()
    _Name = String.Empty
  End Sub

  ''' <summary>
  ''' フィールド名を指定します。
  ''' </summary>
  ''' <value>文字列を指定します。</value>
  ''' <remarks>
  ''' NOTE:: 条件式のフィールド名を必ず指定してください。
  ''' </remarks>
  <Category("データソース")>
  Public Property FieldName As String
    Get
      Return _FieldName
    End Get
    Set(value As String)
      _FieldName = value
    End Set
  End Property
  Private Function ShouldSerializeFieldName() As Boolean
    Return Not String.IsNullOrEmpty(_FieldName)
  End Function
  Protected Sub ResetFieldName()
    _FieldName = String.Empty
  End Sub

  ''' <summary>
  ''' 不等号を設定します。
  ''' </summary>
  ''' <value>文字列を設定します。</value>
  ''' <remarks>
  ''' NOTE:: 条件で使用する不等号を選択してください。
  '''      :: 列挙体 EnumGreaterThanSign を参照してください。
  ''' NOTE:: EnumStringAttribute 内部にて、ExStringUnClassized クラスのフィールドで内容を定義することで、
  '''      :: 簡単に設定内容を変更する事ができるようになっています。
  '''      :: (ただし半角英数記号で!!)
  ''' </remarks>
  <Category("条件式")>
  Public Property GreaterThanSign As ConditionEnum.EnumGreaterThanSign
    Get
      Return _GreaterThanSign
    End Get
    Set(value As ConditionEnum.EnumGreaterThanSign)
      _GreaterThanSign = value
    End Set
  End Property
  ''' <summary>
  ''' IsEqual is the default and is not written by the designer.
  ''' </summary>
  Private Function ShouldSerializeGreaterThanSign() As Boolean
    Return _GreaterThanSign <> ConditionEnum.EnumGreaterThanSign.IsEqual
  End Function
  Protected Sub ResetGreaterThanSign()
    _GreaterThanSign = ConditionEnum.EnumGreaterThanSign.IsEqual
  End Sub

  ''' <summary>
  ''' データベースに実際に保管されている値を入力します。
  ''' </summary>
  ''' <value>文字列で値を設定します。</value>
  ''' <remarks>
  ''' NOTE:: 値として、'A' のリテラルを取る文字列に対しては、必ずシングルクォーテーション(')で
  '''      :: 始まり、シングルクォーテーション(')で終わるようにしてください。
  '''      :: プロパティ内部で，無条件にシングルクォーテーションでくくるコードは、数字列に対して問題を発生させます。
  ''' </remarks>
  <Category("データソース")>
  Public Property FieldValue As String
    Get
      Return _FieldValue
    End Get
    Set(value As String)
      _FieldValue = value
    End Set
  End Property

  ''' <summary>
  ''' 条件式を表示しています。
  ''' </summary>
  ''' <returns>
  ''' 変換された SQL 条件式を返します。
  ''' </returns>
  ''' <remarks>
  ''' NOTE:: 条件式を返します。
  '''      :: ConditionalExpression プロパティを呼び出す時、メンバーの内容から逐次変換を行います。
  ''' </remarks>
  <Category("条件式")>
  Public ReadOnly Property ConditionalExpression As String
    Get
      ' Both the field and the value are required; otherwise String.Empty is returned.
      If True = (Not String.IsNullOrEmpty(FieldName) AndAlso
         Not String.IsNullOrEmpty(FieldValue)) _
         Then

        ' The sign text comes from EnumStringAttribute.GetValue for GreaterThanSign at index 0.
        Dim TempSign As String = EnumStringAttribute.GetValue(GreaterThanSign, 0)
        Dim TempValue As String = FieldValue

        '=== 数字でない物、'始まりでも終わりでもない物は強制的に'を付加 ===
        Dim P As String = TempValue
        Dim I As Decimal = 0
        ' Values that Decimal.TryParse accepts under the current culture stay bare, and text that
        ' starts or ends with a quote is used as it is. So "12.5" gives "AMOUNT sign 12.5", "abc"
        ' gives "'abc'", and "'abc" is left unchanged.
        If False = Decimal.TryParse(P, I) _
           AndAlso False = P.StartsWith("'") _
           AndAlso False = P.EndsWith("'") Then
          TempValue = String.Format("{0}{1}{2}", "'", TempValue, "'")
        End If
        '==================================================================

        Return String.Format("{0} {1} {2}", FieldName, TempSign, TempValue)

      End If

      Return String.Empty
    End Get
  End Property

#End Region

#Region "プライベートメソッド"

  Private Function CreateItemName() As String

    Dim ReturnString As String = String.Empty
    Dim FName As String = "[None]"
    Dim FValue As String = "[None]"
    Dim Sign As String = EnumStringAttribute.GetValue(GreaterThanSign, 0)

    If False = String.IsNullOrEmpty(FieldName) Then

      FName = FieldName

    End If

    If False = String.IsNullOrEmpty(FieldValue) Then

      FValue = FieldValue

    End If

    ReturnString = String.Format("{0} {1} {2}", FName, Sign, FValue)
    Return ReturnString

  End Function

#End Region

End Class
End Namespace
