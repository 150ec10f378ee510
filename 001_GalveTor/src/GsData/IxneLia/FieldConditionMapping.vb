' Builds a WHERE or HAVING clause for a design-time component from two lists of condition items
' and an optional free-text condition. Items in FieldControlMappingList give arrays of expressions
' taken from control values. Items in FieldValueMappingList each give one fixed expression.
' ConditionalExpression joins all of them with AND every time it is read, so the result reflects
' the control values at that moment. Nothing is cached, so reading the two debug counters rebuilds
' the clause too, and both lists are created on first access for the designer to fill.
Option Strict On
Option Explicit On
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.ComponentModel.Design

Namespace GsData.IxneLia
''' <summary>
''' フィールドと条件式とコントロールの正規化を行うクラスのコレクションアイテムクラスです。
''' </summary>
''' <remarks>
''' NOTE:: フィールドと条件式とコントロールの正規化を行うクラスのコレクションアイテムクラスです。
''' </remarks>
Public Class FieldConditionMapping
  Inherits Component

#Region "メンバー変数"

  ''' <summary>
  ''' Created lazily by the property getter, so callers never receive Nothing, and the designer adds
  ''' items to this same instance.
  ''' </summary>
  Private _FieldControlMappingList As List(Of FieldControlMappingCollectionItem) = Nothing
  Private _FieldValueMappingList As List(Of FieldValueMappingCollectionItem) = Nothing
  ''' <summary>
  ''' IsWhere is the default, and ShouldSerializeWhereType leaves it out of designer output while it
  ''' is unchanged.
  ''' </summary>
  Private _WhereType As ConditionEnum.EnumWhereType = ConditionEnum.EnumWhereType.IsWhere
  Private _OtherConditionalExpression As String = String.Empty

#End Region

#Region "パブリックプロパティ"

  ''' <summary>
  ''' フィールドリストとコントローラーのリストです。
  ''' </summary>
  ''' <remarks>
  ''' NOTE:: FieldControlMappingCollectionEditor で入力します。
  ''' </remarks>
  <Description("コントロールとその値をデータベースのフィールドと紐付けたリストを設定します。")>
  <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
  <Category("MyProperty")>
  <TypeConverter(GetType(CollectionConverter))>
  Public ReadOnly Property FieldControlMappingList As List(Of FieldControlMappingCollectionItem)
    Get
      ' The property is read-only with Content serialization, so the designer writes Add calls
      ' against the returned list instead of assigning a new list; the getter must therefore
      ' create the list on demand.
      If _FieldControlMappingList Is Nothing Then
        _FieldControlMappingList = New List(Of FieldControlMappingCollectionItem)
      End If
      Return _FieldControlMappingList
    End Get
  End Property

  ''' <summary>
  ''' フィールドリストと条件式リストです。
  ''' </summary>
  ''' <remarks>
  ''' NOTE:: FieldValueMappingCollectionEditor で入力します。
  ''' </remarks>
  <Description("フィールドとその値の条件を表すリストを設定します。")>
  <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
  <Category("MyProperty")>
  <TypeConverter(GetType(CollectionConverter))>
  Public ReadOnly Property FieldValueMappingList As List(Of FieldValueMappingCollectionItem)
    Get
      If _FieldValueMappingList Is Nothing Then
        _FieldValueMappingList = New List(Of FieldValueMappingCollectionItem)
      End If
      Return _FieldValueMappingList
    End Get
  End Property

  ''' <summary>
  ''' 条件式の条件種別を設定します。
  ''' </summary>
  ''' <remarks>
  ''' NOTE:: WHEREやHAVING句といったデータの絞込みを行う句を選択します。
  ''' </remarks>
  <Description("条件式の条件種別を設定します。")>
  <Category("MyProperty")>
  Public Property WhereType As ConditionEnum.EnumWhereType
    Get
      Return _WhereType
    End Get
    Set(value As ConditionEnum.EnumWhereType)
      _WhereType = value
    End Set
  End Property
  ''' <summary>
  ''' The designer finds this through the ShouldSerialize naming convention; together with
  ''' ResetWhereType it lets the property grid show the value as default and restore IsWhere.
  ''' </summary>
  Private Function ShouldSerializeWhereType() As Boolean
    Return _WhereType <> ConditionEnum.EnumWhereType.IsWhere
  End Function
  Protected Sub ResetWhereType()
    _WhereType = ConditionEnum.EnumWhereType.IsWhere
  End Sub

  ''' <summary>
  ''' 条件式を表示しています。
  ''' </summary>
  ''' <returns>
  ''' 変換された条件式を返します。
  ''' </returns>
  ''' <remarks>
  ''' NOTE:: 条件式を返します。
  '''      :: ConditionalExpression プロパティを呼び出す時、メンバーの内容から逐次変換を行います。
  ''' </remarks>
  <Description("条件式を表示しています。")>
  <Category("MyProperty")>
  Public ReadOnly Property ConditionalExpression As String
    Get

      ' The clause is rebuilt on every read. Example: item expressions P and Q with manual text R
      ' give " WHERE P AND Q AND (R) ". Without manual text they give " WHERE P AND Q ".
      Dim ReturnString As String = String.Empty
      Dim ConditionsCount As Integer
      Dim SB As New Text.StringBuilder

      ConditionsCount = 0
      ' For any WhereType other than IsWhere or IsHaving, no keyword is written and the joined
      ' conditions begin the string directly.
      Select Case WhereType
        Case ConditionEnum.EnumWhereType.IsWhere

          SB.Append(" WHERE ")

        Case ConditionEnum.EnumWhereType.IsHaving

          SB.Append(" HAVING ")

      End Select

      ' A control item whose ConditionalExpression is Nothing has no value to filter on and adds
      ' nothing.
      For Each FCMC As FieldControlMappingCollectionItem In FieldControlMappingList

        If FCMC.ConditionalExpression IsNot Nothing Then

          For i As Integer = 0 To FCMC.ConditionalExpression.Length - 1

            Dim Temp As Boolean = True

            ' An array with several elements is wrapped as one group: elements A, B, C become "(A
            ' AND B AND C) AND ", while a single element A becomes "A AND " without parentheses.
            If i = 0 AndAlso FCMC.ConditionalExpression.Length - 1 <> 0 Then

              SB.AppendFormat("({0} AND ", FCMC.ConditionalExpression(i))

            ElseIf i = FCMC.ConditionalExpression.Length - 1 AndAlso FCMC.ConditionalExpression.Length - 1 <> 0 Then

              SB.AppendFormat("{0}) AND ", FCMC.ConditionalExpression(i))

            Else

              SB.AppendFormat("{0} AND ", FCMC.ConditionalExpression(i))

            End If

            ' Counted per element, so the empty check below can tell whether any condition was
            ' written at all.
            ConditionsCount += 1

          Next

        End If

      Next

      For Each FVMC As FieldValueMappingCollectionItem In FieldValueMappingList

        If FVMC.ConditionalExpression IsNot Nothing Then

          SB.AppendFormat("{0} AND ", FVMC.ConditionalExpression)
          ConditionsCount += 1

        End If

      Next

      ' When nothing was added, only the keyword would be left, so an empty string is returned
      ' instead of " WHERE ".
      If True = (ConditionsCount = 0 AndAlso String.IsNullOrEmpty(OtherConditionalExpression)) Then
        Return String.Empty
      End If

      ' The manual text follows the last " AND " in parentheses, so an OR inside it stays within
      ' them: "P AND (A <> 1 OR B >= 20)".
      If True = Not String.IsNullOrEmpty(OtherConditionalExpression) Then
        SB.AppendFormat("({0}) ", OtherConditionalExpression)
      End If

      ReturnString = SB.ToString

      ' Only the trailing separator is cut: Remove drops the four characters " AND" and keeps the
      ' final space, so " WHERE P AND " becomes " WHERE P ". With manual text the string ends in
      ' ") ", and nothing is removed.
      If True = ReturnString.EndsWith(" AND ") Then
        ReturnString = ReturnString.Remove(ReturnString.LastIndexOf(" AND "), 4)
      End If

      Return ReturnString
    End Get
  End Property

  ''' <summary>
  ''' 手動で追加する言文を入力します。
  ''' </summary>
  ''' <remarks>
  ''' NOTE:: "EmployeeType <> 1 OR Salary >= 20"
  ''' </remarks>
  <RefreshProperties(RefreshProperties.Repaint)>
  <Description("手動で追加する条件式(SQL文)を指定します。" & vbCrLf & "※条件式は AND で結合されます。")>
  <Category("MyProperty")>
  <Editor("System.ComponentModel.Design.MultilineStringEditor, System.Design, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", GetType(System.Drawing.Design.UITypeEditor))>
  Public Property OtherConditionalExpression As String
    Get
      Return _OtherConditionalExpression
    End Get
    Set(value As String)
      _OtherConditionalExpression = value
    End Set
  End Property
  ''' <summary>
  ''' Empty text is not written by the designer, and ResetOtherConditionalExpression returns the
  ''' property to String.Empty.
  ''' </summary>
  Private Function ShouldSerializeOtherConditionalExpression() As Boolean
    Return Not String.IsNullOrEmpty(_OtherConditionalExpression)
  End Function
  Protected Sub ResetOtherConditionalExpression()
    _OtherConditionalExpression = String.Empty
  End Sub

#End Region

#Region "Debug用Property"

  ''' <summary>
  ''' (Debug用) パラメータ内の文字数をカウントして返します。
  ''' </summary>
  ''' <param name="pSearchString">カウントしたい文字を含む文字列を渡します。</param>
  ''' <param name="pString">カウントしたい文字を指定します。</param>
  ''' <returns>
  ''' 文字数を返します。
  ''' </returns>
  <EditorBrowsable(EditorBrowsableState.Never)>
  Private Function GetCharCount(pSearchString As String, pString As String) As Integer

    ' Counts occurrences by comparing the length before and after removing every match: "(a(b)"
    ' with "(" gives 5 - 3 = 2. A null or empty source string throws ArgumentNullException.
    Dim Ret As Integer = 0
    Dim ExeptString As String = Nothing
    Dim ExeptStringLen As Integer = 0

    If String.IsNullOrEmpty(pSearchString) Then
      Throw New ArgumentNullException("引数 pSearchString を Null とする事は出来ません。")
    End If

    Ret = pSearchString.Length

    ExeptString = pSearchString.Replace(pString, String.Empty)
    ExeptStringLen = ExeptString.Length

    Return Ret - ExeptStringLen

  End Function

  ''' <summary>
  ''' (Debug用) ConditionalExpression プロパティに使用している括弧「 ( 」 の個数を表示します。
  ''' </summary>
  ''' <remarks>
  ''' NOTE:: ConditionalExpression プロパティを呼び出す時、実行されるプロパティです。
  '''      :: Debug用のプロパティです。
  ''' </remarks>
  <EditorBrowsable(EditorBrowsableState.Never)>
  <Category("Debug用")>
  <Description("ConditionalExpressionにおける開始括弧「 ( 」の総数を表示しています。")>
  Public ReadOnly Property LeftParenthesisCount As Integer
    Get

      ' Each read of ConditionalExpression rebuilds the clause, so this getter builds it twice. An
      ' empty clause gives 0, and comparing this count with RightParenthesisCount shows whether
      ' the generated parentheses balance.
      If True = Not String.IsNullOrEmpty(ConditionalExpression) Then

          Return GetCharCount(ConditionalExpression, "(")

      End If

      Return 0
    End Get
  End Property

  ''' <summary>
  ''' (Debug用) ConditionalExpression プロパティにて使用している括弧「 ) 」の個数を表示します。
  ''' </summary>
  ''' <remarks>
  ''' NOTE:: ConditionalExpression プロパティを呼び出す時、実行されるプロパティです。
  '''      :: Debug用のプロパティです。
  ''' </remarks>
  <EditorBrowsable(EditorBrowsableState.Never)>
  <Category("Debug用")>
  <Description("ConditionalExpressionにおける終わり括弧「 ) 」の総数を表示しています。")>
  Public ReadOnly Property RightParenthesisCount As Integer
    Get

      ' Works like LeftParenthesisCount but counts ")".
      If True = Not String.IsNullOrEmpty(ConditionalExpression) Then

          Return GetCharCount(ConditionalExpression, ")")

      End If

      Return 0
    End Get
  End Property

#End Region

End Class
End Namespace
