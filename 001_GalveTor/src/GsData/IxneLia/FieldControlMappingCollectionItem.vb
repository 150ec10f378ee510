' Describes one control-bound filter: the control and the property that supply the value, the
' database fields it applies to, and the comparison to use. It turns the current value into SQL
' condition strings. ControlValue reads the value by reflection, and date controls go through
' helpers that move the date to a day or month boundary depending on the comparison.
' ConditionalExpression decides whether to filter at all, escapes and quotes the text, and
' produces one expression per field, or one OR group per word for keyword matching. Setting
' Control clears the chosen property name, so Control must be set before ControlValuePropertyName.
Option Strict On
Option Explicit On
Imports Microsoft.VisualBasic

Imports GrapeCity.Framework.MultiRow
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.MultiRow

Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing.Design
Imports System.Reflection

Imports GalveTor.GsAttribute
Imports GalveTor.Share.ShareMethods

Namespace GsData.IxneLia
''' <summary>
''' フィールドのリストとコントロールを含むリストのアイテムクラス属性を表すクラスです。
''' </summary>
Public Class FieldControlMappingCollectionItem

#Region "定数"
  ''' <summary>
  ''' クラスのプロパティ取得フラグになります。<para/>
  ''' パブリックインスタンスプロパティ アクセス時に指定して下さい。
  ''' </summary>
  Public Const PROPERTYNAME_BINDING_FLAGS As BindingFlags = BindingFlags.Instance Or BindingFlags.Public

#End Region

#Region "メンバー変数"

  ''' <summary>
  ''' An empty value means Name is generated from the control and the first field.
  ''' </summary>
  Private _Name As String = String.Empty
  Private _Control As Control = Nothing
  Private _DataType As Type = GetType(String)
  Private _ControlValuePropertyName As String = String.Empty
  Private _FieldName As String() = Nothing
  ''' <summary>
  ''' IsEqual is the default, and ShouldSerializeCondition leaves it out of designer output.
  ''' </summary>
  Private _Condition As ConditionEnum.EnumCondition = ConditionEnum.EnumCondition.IsEqual
  ''' <summary>
  ''' The default Char (Nothing) means no escape character was chosen; escaping then uses the
  ''' bracket form and no ESCAPE clause is written.
  ''' </summary>
  Private _EscapeChar As Char = Nothing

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
      ' An empty stored name falls back to the generated "ControlName_FirstField" form, with
      ' "[None]" used for a missing part; for example, control txtCode with fields {"CODE","CD"}
      ' shows "txtCode_CODE".
      If True = String.IsNullOrEmpty(_Name) Then
        Return CreateItemName()
      End If
      Return _Name
    End Get
    Set(value As String)

      ' Entering the generated name stores an empty string instead, so the name keeps following
      ' later changes to Control or FieldName rather than being fixed.
      Dim NewName As String = CreateItemName()

      If 0 = String.Compare(NewName, value) Then
        _Name = String.Empty
      Else
        _Name = value
      End If

    End Set
  End Property
  ''' <summary>
  ''' The name is written only when it is set and differs from the generated one.
  ''' </summary>
  Private Function ShouldSerializeName() As Boolean
    Return Not String.IsNullOrEmpty(_Name) AndAlso 0 <> String.Compare(_Name, CreateItemName())
  End Function
  Protected Sub ResetName()
    _Name = String.Empty
  End Sub

  ''' <summary>
  ''' コントロールを設定します。
  ''' </summary>
  ''' <value>コントロールを指定します。</value>
  ''' <remarks>
  ''' NOTE:: 想定されている型については、 <see cref="Control"></see> を確認して下さい。
  '''      :: 未設定の場合は、 Null としてください。
  '''      :: 未設定の場合、プロパティグリッドには []と表示されます。
  ''' </remarks>
  <Category("コントロール")>
  Public Property Control As Control
    Get
      Return _Control
    End Get
    Set(value As Control)
      _Control = value
      ' The property name was checked against the previous control and may not exist on the new
      ' one, so it is cleared; assign Control first and ControlValuePropertyName after it.
      ResetControlValuePropertyName()
    End Set
  End Property
  Private Function ShouldSerializeControl() As Boolean
    Return (_Control IsNot Nothing)
  End Function
  Protected Sub ResetControl()
    _Control = Nothing
  End Sub

  ''' <summary>
  ''' 変換する際のデータ型を設定します。
  ''' </summary>
  ''' <value>データ型を指定します。</value>
  ''' <remarks>
  ''' NOTE:: ご使用になっているデータベースのフィールドの型をご指定ください。
  '''      :: データ型に対応するカスタマイズはサポートしておりません。
  ''' </remarks>
  <Category("コントロール")>
  <TypeConverter(GetType(DataTypeConverter))>
  Public Property DataType As Type
    Get
      Return _DataType
    End Get
    Set(value As Type)
      _DataType = value
    End Set
  End Property
  Private Function ShouldSerializeDataType() As Boolean
    Return _DataType IsNot GetType(String)
  End Function
  Protected Sub ResetDataType()
    _DataType = GetType(String)
  End Sub

  ''' <summary>
  ''' コントロールの値にあたるプロパティの名前を指定します。
  ''' </summary>
  ''' <value>プロパティ名の文字列を設定します。</value>
  ''' <remarks>
  ''' NOTE:: Controlプロパティがコントロールとして、ここで値として選択されるプロパティ名を
  '''      :: Controlプロパティ > PropertyNameプロパティ となる値を選択します。
  '''      :: プロパティグリッドでプロパティ名を選択できますが、Objectやその他を返す、
  '''      :: 不必要または不正なプロパティが含まれている場合があります。正確なプロパティ名を取得して、
  '''      :: この名前を取得する場合は、別途設定してください。
  ''' </remarks>
  <Category("コントロール")>
  <Editor(GetType(GalveTor.Drawing.Design.ControlValuePropertyNameEditor), GetType(UITypeEditor))>
  Public Property ControlValuePropertyName As String
    Get
      Return _ControlValuePropertyName
    End Get
    Set(value As String)
      ' Null or empty is accepted without any control, so the name can be cleared at any time.
      If String.IsNullOrEmpty(value) Then
        _ControlValuePropertyName = value
        Return
      End If
      If Control Is Nothing Then
        Throw New ArgumentException("ControlプロパティがNullの為、プロパティは存在しません。" & Environment.NewLine &
                                    "Controlプロパティを選択してください。"
        )
      End If
      ' Any other name must pass IsPropertyIsObjectMember against the current control with the
      ' public-instance binding flags; if it fails, ArgumentException is thrown and the previous
      ' name stays.
      If False = IsPropertyIsObjectMember(Control, value, PROPERTYNAME_BINDING_FLAGS) Then

        ' 実行エラー
        Throw New ArgumentException("引数の型は無効です。")

      End If
      _ControlValuePropertyName = value
    End Set
  End Property
  Private Function ShouldSerializeControlValuePropertyName() As Boolean
    Return Not String.IsNullOrEmpty(_ControlValuePropertyName)
  End Function
  Protected Sub ResetControlValuePropertyName()
    _ControlValuePropertyName = String.Empty
  End Sub

  ''' <summary>
  ''' コントロールの値にあたるプロパティの値を表示します。
  ''' </summary>
  ''' <value>表示のみの為 Nothing</value>
  ''' <remarks>
  ''' NOTE:: Controlプロパティ より ControlValuePropertyNameプロパティ 値となるプロパティ名を
  '''      :: リフレクションにより、取得する事で行われます。
  '''      :: 特別な値への変換は行われていません。
  ''' </remarks>
  <Category("コントロール")>
  Public ReadOnly Property ControlValue As String
    Get
      ' Select Case True takes the first matching branch, so GcDate is tested before GcDateTime;
      ' all other control types go straight to reflection.
      Select Case True
        Case TypeOf Control Is GcDate

          Return GetGcDateValue(CType(Control, GcDate))

        Case TypeOf Control Is GcDateTime

          Return GetGcDateTimeValue(CType(Control, GcDateTime))

      End Select
      ' Returns Nothing when Control is Nothing, or when the property name is empty or not found.
      Return GetControlPropertyValue(Control, ControlValuePropertyName)
    End Get
  End Property

  ''' <summary>
  ''' フィールド名を指定します。
  ''' </summary>
  ''' <value>文字列を指定します。</value>
  ''' <remarks>
  ''' NOTE:: データベースのフィールド名をセットして下さい。
  '''      :: 必ず設定してください。
  ''' </remarks>
  <Category("データソース")>
  Public Property FieldName As String()
    Get
      Return _FieldName
    End Get
    Set(value As String())
      _FieldName = value
    End Set
  End Property
  Private Function ShouldSerializeFieldName() As Boolean
    Return _FieldName IsNot Nothing
  End Function
  Protected Sub ResetFieldName()
    _FieldName = Nothing
  End Sub

  ''' <summary>
  ''' SQLの条件種別を選択します。
  ''' </summary>
  ''' <value>条件種別を指定します。</value>
  ''' <remarks>
  ''' NOTE:: 条件種別は列挙体 <see cref="EnumCondition"></see> を参照してください。
  ''' </remarks>
  <Category("条件式")>
  Public Property Condition As ConditionEnum.EnumCondition
    Get
      Return _Condition
    End Get
    Set(value As ConditionEnum.EnumCondition)
      _Condition = value
    End Set
  End Property
  Private Function ShouldSerializeCondition() As Boolean
    Return _Condition <> ConditionEnum.EnumCondition.IsEqual
  End Function
  Protected Sub ResetCondition()
    _Condition = ConditionEnum.EnumCondition.IsEqual
  End Sub

  ''' <summary>
  ''' エスケープ文字として使用する文字リテラルを生成します。
  ''' </summary>
  ''' <value>ワイルドカードの証明に使用する文字列をセットします。</value>
  ''' <remarks>
  ''' NOTE: LIKE中の生文字としてセットしてください。英数字以外はカッコにて対応お願いします[@]
  ''' NOT:: MSDN参照: LIKE N'4\%S' ESCAPE 'N' の場合、\% の後の文字が検索されます。
  '''       MSDN参照: ONE: SELECT * FROM table1 WHERE FieldOne LIKE 'ab_d' ESCAPE 'N'
  '''       MSDN参照: TWO: SELECT * FROM table1 WHERE FieldOne LIKE 'ab!_d' ESCAPE '!'
  '''       上のONE文と、TWOは共に検索データとして、「 acd 」と「 ab_d 」を検索します。
  '''       「 Like "ab_d" ESCAPE "N" 」 とは ONE。
  '''       つまり、引数に二文字が入っている場合、１文字目がエスケープ文字として、２文字目が
  '''       エスケープ対象の文字でワイルドカードとして使用が出来る文字列となります。
  ''' NOTE:: [パターン]
  '''      :: エスケープ文字を指定してください。
  ''' </remarks>
  <Category("条件式")>
  Public Property EscapeChar As Char
    Get
      Return _EscapeChar
    End Get
    Set(value As Char)
      _EscapeChar = value
    End Set
  End Property
  Private Function ShouldSerializeEscapeChar() As Boolean
    Return Not _EscapeChar = Nothing
  End Function
  Protected Sub ResetEscapeChar()
    _EscapeChar = Nothing
  End Sub

  ''' <summary>
  ''' Control プロパティ の値から条件式を生成して返します。
  ''' </summary>
  ''' <value>表示のみの為 Nothing</value>
  ''' <remarks>
  ''' NOTE:: 条件式を文字列の配列として返します。
  '''      :: ControlプロパティとControlValuePropertyNameプロパティ に設定されたコントロールの値を取出し、
  '''      :: フィールド毎の条件式に変換を行います。
  ''' </remarks>
  <Category("条件式")>
  Public ReadOnly Property ConditionalExpression As String()
    Get

      Dim ReturnString As String() = Nothing

      ' Nothing is returned when the control state means no selection, when no field is set, or
      ' when the value is null or empty, and FieldConditionMapping then adds nothing for this
      ' item. ControlValue is evaluated again by reflection at each use.
      If True = IsCreateConditionalExpression() AndAlso FieldName IsNot Nothing AndAlso FieldName.Length <> 0 AndAlso True = Not String.IsNullOrEmpty(ControlValue) Then

        If Condition = ConditionEnum.EnumCondition.IsKeyWordMatch Then

          Dim ControlValueList As String() = Nothing

          If True = Not String.IsNullOrEmpty(ControlValue) Then

            ' Words are split on half-width spaces, full-width spaces and tabs, so "abc def" gives
            ' {"abc","def"}; each word is matched on its own, and FieldConditionMapping later
            ' joins them with AND.
            ControlValueList = ControlValue.Split(New Char() {" "c, "　"c, ControlChars.Tab})

          End If

          ReturnString = GetExpressionStrings(ControlValueList)

        Else

          ' For every other condition the whole value is compared against each field, giving one
          ' element per field.
          ReturnString = GetExpressionStrings(ControlValue)

        End If

      End If

      Return ReturnString
    End Get
  End Property

#End Region

#Region "プライベートメソッド"

  Private Function CreateItemName() As String

    Dim ReturnString As String = String.Empty
    Dim ControlName As String = "[None]"
    Dim FName As String = "[None]"

    If True = (Control IsNot Nothing) Then

      ControlName = Control.Name

    End If

    If True = (FieldName IsNot Nothing AndAlso
       FieldName.Length <> 0) Then

      FName = FieldName(0)

    End If

    ReturnString = String.Format("{0}_{1}", ControlName, FName)
    Return ReturnString

  End Function

  ''' <summary>
  ''' Returns one expression per field, all using the same value: fields {"A","B"} with value x give
  ''' {"A op 'x'", "B op 'x'"}, where op is what EnumStringAttribute.GetValue returns for Condition
  ''' at index 0. Returns Nothing when no field is set or the input is empty.
  ''' </summary>
  Private Function GetExpressionStrings(pString As String) As String()

    Dim ReturnStrings As String() = Nothing
    Dim CompareString As String = Nothing
    Dim ValueString As String = Nothing
    Dim Count As Integer = 0

    If True = (FieldName IsNot Nothing AndAlso
       FieldName.Length <> 0 AndAlso
       False = String.IsNullOrEmpty(pString)
       ) Then

      Count = FieldName.Length - 1
      ReDim ReturnStrings(Count)
      CompareString = EnumStringAttribute.GetValue(Condition, 0)
      ValueString = StringReplaceSpecialChars(pString)

      Select Case Condition

        ' IsBeforeMatch appends "%", and IsKeyWordMatch wraps the text in "%". Each adds an ESCAPE
        ' clause only when EscapeChar is set, so "ab" with "!" gives "'ab%' ESCAPE '!'".
        Case ConditionEnum.EnumCondition.IsBeforeMatch

          If EscapeChar = Nothing Then

            ValueString = String.Format("'{0}%'", ValueString)

          Else

            ValueString = String.Format("'{0}%' ESCAPE '{1}'", ValueString, EscapeChar)

          End If

        Case ConditionEnum.EnumCondition.IsKeyWordMatch

          If EscapeChar = Nothing Then

            ValueString = String.Format("'%{0}%'", ValueString)

          Else

            ValueString = String.Format("'%{0}%' ESCAPE '{1}'", ValueString, EscapeChar)

          End If

        Case Else

          ' Other conditions quote the raw input with only single quotes doubled, so an equality
          ' value keeps its literal "%", "_" and brackets; "O'Neil" becomes "'O''Neil'".
          ValueString = String.Format("'{0}'", pString.Replace("'", "''"))

      End Select

      For i As Integer = 0 To Count

        ReturnStrings(i) = String.Format("{0} {1} {2}", FieldName(i), CompareString, ValueString)

      Next

    End If

    Return ReturnStrings

  End Function

  ''' <summary>
  ''' Only ConditionalExpression calls this overload, and only for IsKeyWordMatch. It returns one
  ''' element per word, and each element ORs that word across all fields; words {"a","b"} with
  ''' fields {F,G} give "((F op '%a%') OR (G op '%a%'))" and the same form for "b".
  ''' </summary>
  Private Function GetExpressionStrings(pStrings As String()) As String()

    Dim ReturnStrings As String() = Nothing
    Dim CompareString As String = Nothing
    Dim ValueStrings As String() = Nothing
    Dim Count As Integer = 0

    If True = (FieldName IsNot Nothing AndAlso
       FieldName.Length <> 0 AndAlso
       pStrings IsNot Nothing
       ) Then

      Count = pStrings.Length - 1
      ReDim ReturnStrings(Count)
      ReDim ValueStrings(Count)
      CompareString = EnumStringAttribute.GetValue(Condition, 0)

      For i As Integer = 0 To Count

        ValueStrings(i) = StringReplaceSpecialChars(pStrings(i))

        Select Case Condition

          Case ConditionEnum.EnumCondition.IsBeforeMatch

            If EscapeChar = Nothing Then

              ValueStrings(i) = String.Format("'{0}%'", ValueStrings(i))

            Else

              ValueStrings(i) = String.Format("'{0}%' ESCAPE '{1}'", ValueStrings(i), EscapeChar)

            End If

          Case ConditionEnum.EnumCondition.IsKeyWordMatch

            If EscapeChar = Nothing Then

              ValueStrings(i) = String.Format("'%{0}%'", ValueStrings(i))

            Else

              ValueStrings(i) = String.Format("'%{0}%' ESCAPE '{1}'", ValueStrings(i), EscapeChar)

            End If

          Case Else

            ValueStrings(i) = String.Format("'{0}'", ValueStrings(i))

        End Select

        For j As Integer = 0 To FieldName.Length - 1

          ReturnStrings(i) = ReturnStrings(i) & String.Format("({0} {1} {2}) OR ", FieldName(j), CompareString, ValueStrings(i))

        Next

        ' " OR " is exactly four characters, so the trailing separator is removed completely
        ' before the group is wrapped in parentheses.
        ReturnStrings(i) = ReturnStrings(i).Remove(ReturnStrings(i).LastIndexOf(" OR "), 4)
        ReturnStrings(i) = String.Format("({0})", ReturnStrings(i))

      Next

    End If

    Return ReturnStrings

  End Function

  ''' <summary>
  ''' Escapes text so that LIKE treats it literally and a single quote cannot end the SQL literal.
  ''' Without EscapeChar, metacharacters are wrapped in brackets, so "50%_a" becomes "50[%][_]a".
  ''' With EscapeChar "!", each is prefixed instead: "50%" becomes "50!%" and "a!b" becomes "a!!b".
  ''' Null or empty input is returned unchanged.
  ''' </summary>
  Private Function StringReplaceSpecialChars(pString As String) As String

    Dim ReturnString As String = pString

    If Not String.IsNullOrEmpty(ReturnString) Then

      If EscapeChar = Nothing Then

        ' The opening bracket is bracketed first, before any replacement adds one, and no later
        ' replacement adds a backslash, so nothing is escaped twice.
        ReturnString = ReturnString.Replace("[", "[[]")
        ReturnString = ReturnString.Replace("\", "[\]")
        ReturnString = ReturnString.Replace("'", "''")
        ReturnString = ReturnString.Replace("%", "[%]")
        ReturnString = ReturnString.Replace("_", "[_]")

      Else

        ' Each metacharacter gets EscapeChar in front, matching the ESCAPE clause added by
        ' GetExpressionStrings.
        ' An EscapeChar that is itself one of them is doubled by its own line below.
        If "[]\%_".IndexOf(EscapeChar) < 0 Then ReturnString = ReturnString.Replace(EscapeChar.ToString(), String.Format("{0}{0}", EscapeChar))
        ReturnString = ReturnString.Replace("[", String.Format("{0}[", EscapeChar))
        ReturnString = ReturnString.Replace("]", String.Format("{0}]", EscapeChar))
        ReturnString = ReturnString.Replace("\", String.Format("{0}\", EscapeChar))
        ReturnString = ReturnString.Replace("'", "''")
        ReturnString = ReturnString.Replace("%", String.Format("{0}%", EscapeChar))
        ReturnString = ReturnString.Replace("_", String.Format("{0}_", EscapeChar))

      End If

    End If

    Return ReturnString

  End Function

  Private Function GetGcDateTimeValue(pGcDateTime As GcDateTime) As String

    If pGcDateTime Is Nothing Then
      Throw New ArgumentNullException("引数 pGcDateTime をNullとする事は出来ません。")
    End If

    ' Only the "Value" property is adjusted by calendar type and condition. A null date returns
    ' Nothing, so no condition is built, and the adjusted date is formatted by Convert.ToString
    ' using the current culture.
    If ControlValuePropertyName = "Value" Then

      If Not pGcDateTime.Value.HasValue Then
        Return Nothing
      End If

      Dim DateValue As Date = GetGcDateValueCore(pGcDateTime.Value.Value, pGcDateTime.DropDownCalendar.CalendarType)
      Return Convert.ToString(DateValue)

    End If

    Return GetControlPropertyValue(pGcDateTime, ControlValuePropertyName)
  End Function

  Private Function GetGcDateValue(pGcDate As GcDate) As String

    If pGcDate Is Nothing Then
      Throw New ArgumentNullException("引数 pGcDate をNullとする事は出来ません。")
    End If

    ' Follows the same steps as GetGcDateTimeValue for GcDate controls.
    If ControlValuePropertyName = "Value" Then

      If Not pGcDate.Value.HasValue Then
        Return Nothing
      End If

      Dim DateValue As Date = GetGcDateValueCore(pGcDate.Value.Value, CType(pGcDate, GcDateTime).DropDownCalendar.CalendarType)
      Return Convert.ToString(DateValue)

    End If

    Return GetControlPropertyValue(pGcDate, ControlValuePropertyName)
  End Function

  ''' <summary>
  ''' Moves the date to a boundary for the comparison. With Fiscal, IsLessThanValue and
  ''' IsGreaterThanOrEqualToValue use the last day of the month and the other two use day 1;
  ''' Standard keeps the day; other calendar types use day 1. IsLessThanValue and
  ''' IsGreaterThanOrEqualToValue then get 23:59:59.999, and the other two get 00:00:00.000. For
  ''' example, a Fiscal date in a 30-day month with IsLessThanValue becomes day 30 at 23:59:59.999.
  ''' Any other condition returns the date unchanged, time included.
  ''' </summary>
  Private Function GetGcDateValueCore(pDate As Date, pCalendarType As CalendarType) As Date

    Dim ReturnValue As Date = pDate
    Dim DayPart As Integer = 1

    Select Case pCalendarType
      Case CalendarType.Fiscal

        Select Case Condition
          Case ConditionEnum.EnumCondition.IsLessThanValue
            DayPart = Date.DaysInMonth(ReturnValue.Year, ReturnValue.Month)
          Case ConditionEnum.EnumCondition.IsLessThanOrEqualToValue
            DayPart = 1
          Case ConditionEnum.EnumCondition.IsGreaterThanValue
            DayPart = 1
          Case ConditionEnum.EnumCondition.IsGreaterThanOrEqualToValue
            DayPart = Date.DaysInMonth(ReturnValue.Year, ReturnValue.Month)
        End Select

      Case CalendarType.Standard
        DayPart = ReturnValue.Day
    End Select

    Select Case Condition
      Case ConditionEnum.EnumCondition.IsLessThanValue
        ReturnValue = New Date(ReturnValue.Year, ReturnValue.Month, DayPart, 23, 59, 59, 999)
      Case ConditionEnum.EnumCondition.IsLessThanOrEqualToValue
        ReturnValue = New Date(ReturnValue.Year, ReturnValue.Month, DayPart, 0, 0, 0, 0)
      Case ConditionEnum.EnumCondition.IsGreaterThanValue
        ReturnValue = New Date(ReturnValue.Year, ReturnValue.Month, DayPart, 0, 0, 0, 0)
      Case ConditionEnum.EnumCondition.IsGreaterThanOrEqualToValue
        ReturnValue = New Date(ReturnValue.Year, ReturnValue.Month, DayPart, 23, 59, 59, 999)
    End Select

    Return ReturnValue

  End Function

  ''' <summary>
  ''' Reads the named public property of the item's Control by reflection. Null and DBNull become an
  ''' empty string, and other values are converted by CType to String, so a Boolean gives "True".
  ''' Returns Nothing when the control or name is missing or no such property exists.
  ''' </summary>
  Private Function GetControlPropertyValue(pControl As Control, pPropertyName As String) As String

    If True = (pControl IsNot Nothing AndAlso
       False = String.IsNullOrEmpty(pPropertyName)
       ) Then

      Dim info As PropertyInfo = Nothing
      Dim _Type As Type = Control.GetType

        info = _Type.GetProperty(pPropertyName)

      If info IsNot Nothing Then

        Dim zD As Object = info.GetValue(Control, Nothing)
        If zD Is DBNull.Value OrElse zD Is Nothing Then zD = String.Empty

        Return CType(zD, String)
      End If

      Return Nothing

    End If

    Return Nothing

  End Function

  ''' <summary>
  ''' Decides whether the control's state should produce a filter. A ComboBox read through
  ''' SelectedValue with no selected value returns False, as does an unchecked RadioButton read
  ''' through Checked. Any other control or property name returns True and leaves the empty-value
  ''' check to ConditionalExpression.
  ''' </summary>
  Private Function IsCreateConditionalExpression() As Boolean

    Select Case True
      Case TypeOf Control Is ComboBox

        Dim Temp As ComboBox = CType(Control, ComboBox)

        Select Case ControlValuePropertyName
          Case "SelectedValue"

            If Temp.SelectedValue Is DBNull.Value OrElse
               Temp.SelectedValue Is Nothing OrElse
               Temp.SelectedValue.ToString Is String.Empty Then
              Return False
            End If

        End Select

      Case TypeOf Control Is RadioButton

        Dim Temp As RadioButton = CType(Control, RadioButton)

        Select Case ControlValuePropertyName
          Case "Checked"

            If False = Temp.Checked Then
              Return False
            End If

        End Select

    End Select

    Return True
  End Function

#End Region

End Class
End Namespace
