Option Explicit On
Option Strict On


Imports System.Globalization
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
Imports System.Text
Imports GalveTor.Win.Forms
Imports GalveTor.GsData


Namespace Share
    Partial Public Class ShareMethods
#Region "プロパティの存在チェック、値の取得、設定"
        ''' <summary>引数で指定されたオブジェクトが、引数で指定されたプロパティ名の保有しているかを判定します。
        ''' </summary>
        Public Shared Function IsPropertyIsObjectMember(ByVal pObj As Object, ByVal pName As String) As Boolean
            ' Passing Nothing for the flags tells the core routine to use the plain
            ' GetProperty(name) lookup. That lookup finds public instance and static properties
            ' only.
            Return IsPropertyIsObjectMemberCore(pObj, pName, Nothing)
        End Function
        ''' <summary>引数で指定されたオブジェクトが、引数で指定されたプロパティ名の保有しているかを判定します。
        ''' </summary>
        Public Shared Function IsPropertyIsObjectMember(ByVal pObj As Object, ByVal pName As String, ByVal pBindingFlags As BindingFlags) As Boolean
            ' The BindingFlags value is boxed into an Object parameter so the core routine can
            ' tell "no flags supplied" (Nothing) apart from any flags value. A zero value still
            ' counts as supplied.
            Return IsPropertyIsObjectMemberCore(pObj, pName, pBindingFlags)
        End Function
        ''' <summary>
        ''' </summary>
        Private Shared Function IsPropertyIsObjectMemberCore(ByVal pObj As Object, ByVal pName As String, ByVal pBindingFlags As Object) As Boolean
            ' Shared by both public overloads. pObj may be an instance or a Type, and the answer
            ' is simply whether GetProperty returns a PropertyInfo. GetProperty throws
            ' AmbiguousMatchException rather than returning Nothing when several properties share
            ' the name, such as overloaded indexers.
            Dim pi As PropertyInfo = Nothing
            Dim t As Type = Nothing

            Try
                ' Both checks run before any reflection. An empty pName is rejected with
                ' ArgumentNullException just like Nothing.
                If (pObj Is Nothing) Then Throw New ArgumentNullException("pObj", "引数をNothingとする事はできません。")
                If (String.IsNullOrEmpty(pName)) Then Throw New ArgumentNullException("pName", "引数をNothingとする事はできません。")

                ' When the caller passes a Type object, that type is inspected instead of
                ' System.Type itself. So IsPropertyIsObjectMember(GetType(Foo), "Bar") checks
                ' Foo's properties.
                If TypeOf (pObj) Is Type Then
                    t = DirectCast(pObj, Type)
                Else
                    t = pObj.GetType()
                End If

                Dim isPBindingFlags As Boolean = False
                Dim flags As BindingFlags

                If (pBindingFlags Is Nothing) Then
                    '何もしない(上でNothingを設定済み)
                    isPBindingFlags = False
                ElseIf (pBindingFlags IsNot Nothing AndAlso pBindingFlags.GetType() Is GetType(BindingFlags)) Then
                    ' The runtime type must be exactly BindingFlags. Any other boxed value falls
                    ' through to the ArgumentException below; the public overloads only ever pass
                    ' BindingFlags or Nothing.
                    flags = DirectCast(pBindingFlags, BindingFlags)
                    isPBindingFlags = True
                Else
                    Throw New ArgumentException("引数の型は無効です。", "bindingFlags")
                End If

                If (isPBindingFlags) Then
                    ' With explicit flags, the caller must include Instance or Static plus Public
                    ' or NonPublic for the search to find anything.
                    pi = t.GetProperty(pName, flags)
                Else
                    pi = t.GetProperty(pName)
                End If

                '取得した内容がNothingの場合PropertyではないのでFalseを返却
                If (pi Is Nothing) Then Return False

                Return True

            Catch ex As Exception
                ' Rethrow keeps the original stack trace, so callers see the reflection or
                ' argument exception unchanged.
                Throw
            End Try
        End Function
        ''' <summary>引数で指定されたオブジェクトの引数で指定されたプロパティの値を取得します。
        ''' </summary>
        Public Shared Function GetPropertyValueIsObjectMember(ByVal pObj As Object, ByVal pName As String) As Object
            ' Same lookup rules as IsPropertyIsObjectMember without flags. A missing property and
            ' a property whose value is Nothing both return Nothing here, so use
            ' IsPropertyIsObjectMember when the two must be told apart.
            Return GetPropertyValueIsObjectMemberCore(pObj, pName, Nothing)
        End Function
        ''' <summary>引数で指定されたオブジェクトの引数で指定されたプロパティの値を取得します。
        ''' </summary>
        Public Shared Function GetPropertyValueIsObjectMember(ByVal pObj As Object, ByVal pName As String, ByVal pBindingFlags As BindingFlags) As Object
            ' The flags are boxed so the core routine can distinguish them from the Nothing passed
            ' by the two-argument overload.
            Return GetPropertyValueIsObjectMemberCore(pObj, pName, pBindingFlags)
        End Function
        ''' <summary>
        ''' </summary>
        Private Shared Function GetPropertyValueIsObjectMemberCore(ByVal pObj As Object, ByVal pName As String, ByVal pBindingFlags As Object) As Object
            ' Mirrors IsPropertyIsObjectMemberCore for the lookup, then reads the property with
            ' GetValue. Argument checks, Type handling and flag validation behave identically.
            Dim pi As PropertyInfo = Nothing
            Dim t As Type = Nothing

            Try
                If (pObj Is Nothing) Then Throw New ArgumentNullException("pObj", "引数をNothingとする事はできません。")
                If (String.IsNullOrEmpty(pName)) Then Throw New ArgumentNullException("pName", "引数をNothingとする事はできません。")

                ' If pObj is a Type, properties are looked up on that type, but the Type object
                ' itself is still passed to GetValue as the target. In practice only static
                ' properties can be read that way.
                If TypeOf (pObj) Is Type Then
                    t = DirectCast(pObj, Type)
                Else
                    t = pObj.GetType()
                End If

                Dim isPBindingFlags As Boolean = False
                Dim flags As BindingFlags

                If (pBindingFlags Is Nothing) Then
                    '何もしない(上でNothingを設定済み)
                    isPBindingFlags = False
                ElseIf (pBindingFlags IsNot Nothing AndAlso pBindingFlags.GetType() Is GetType(BindingFlags)) Then
                    ' Only an exact BindingFlags box is accepted; any other type raises
                    ' ArgumentException.
                    flags = DirectCast(pBindingFlags, BindingFlags)
                    isPBindingFlags = True
                Else
                    Throw New ArgumentException("引数の型は無効です。", "bindingFlags")
                End If

                If (isPBindingFlags) Then
                    pi = t.GetProperty(pName, flags)
                Else
                    pi = t.GetProperty(pName)
                End If

                '取得した内容がNothingの場合PropertyではないのでNothingを返却
                If (pi Is Nothing) Then Return Nothing

                ' The index argument is Nothing, so an indexed property such as Item(i) fails here
                ' with a parameter count exception instead of returning a value.
                Dim value As Object = pi.GetValue(pObj, Nothing)

                Return value

            Catch ex As Exception
                Throw
            End Try

        End Function
        ''' <summary>指定された型を保持するプロパティの名称リストを返します。
        ''' </summary>
        Public Shared Function GetDesignationTypeProperty(ByVal pObj As Object, ByVal pTypes As Type(), ByVal pBindingFlags As Nullable(Of BindingFlags)) As List(Of String)
            ' Returns property names, optionally filtered by exact property type, in the order
            ' GetProperties yields them. Reflection gives no guaranteed order.
            Try
                Dim result As List(Of String) = New List(Of String)
                Dim pis As PropertyInfo() = Nothing
                Dim t As Type = Nothing

                ' Only pObj is validated; a Nothing pTypes is allowed and means "no type filter".
                If (pObj Is Nothing) Then Throw New ArgumentNullException("pObj", "引数をNothingとする事はできません。")

                ' As in the other reflection helpers, a Type argument is inspected directly
                ' instead of its runtime type.
                If TypeOf (pObj) Is Type Then
                    t = DirectCast(pObj, Type)
                Else
                    t = pObj.GetType()
                End If

                ' Nullable flags: HasValue selects the flagged GetProperties overload. Otherwise
                ' the parameterless overload returns public instance and static properties.
                If (pBindingFlags.HasValue) Then
                    pis = t.GetProperties(pBindingFlags.Value)
                Else
                    pis = t.GetProperties()
                End If

                Dim isNotNullType As Boolean = True
                ' An empty array behaves like Nothing. Every property name is returned rather than
                ' none.
                If (pTypes Is Nothing OrElse pTypes.Length = 0) Then
                    isNotNullType = False
                End If

                For Each pi As PropertyInfo In pis
                    If (isNotNullType) Then
                        ' The match is exact type identity, with no base types, interfaces or
                        ' nullable unwrapping. A property typed Nullable(Of Integer) is not
                        ' matched by GetType(Integer) in pTypes.
                        If (pTypes.Contains(pi.PropertyType)) Then
                            result.Add(pi.Name)
                        End If
                    Else
                        result.Add(pi.Name)
                    End If
                Next

                Return result
            Catch ex As Exception
                Throw
            End Try
        End Function
#End Region

        ''' <summary>オブジェクトのシリアライズ可否を返します。
        ''' </summary>
        Public Shared Function CanSerializable(ByVal pObj As Object) As Boolean
            ' Works on an instance or a Type, like the reflection helpers above. Only the
            ' SerializableAttribute on the type itself is checked, so a True result does not
            ' promise that every field in the object graph can be serialized.
            Dim t As Type = Nothing

            If (pObj Is Nothing) Then Throw New ArgumentNullException("pObj", "引数を Null とする事は出来ません。")

            If TypeOf pObj Is Type Then
                t = DirectCast(pObj, Type)
            Else
                t = pObj.GetType
            End If

            ' The type counts as serializable purely by carrying the attribute. Implementing
            ' ISerializable alone does not change the result.
            Dim attr As Attribute = Attribute.GetCustomAttribute(t, GetType(SerializableAttribute))

            If (attr Is Nothing) Then Return False

            Return True
        End Function
        ''' <summary>引数で渡されたオブジェクトのコピーを返します。
        ''' </summary>
        Public Shared Function ObjectDeepCopy(Of T)(ByVal pTarget As T) As T
            ' Deep copy by a BinaryFormatter round trip through memory. Every object reachable
            ' from pTarget must be serializable, otherwise Serialize throws and the exception is
            ' rethrown to the caller.
            Dim defaultValue As T = Nothing
            Dim result As T = defaultValue
            Dim formatter As BinaryFormatter = Nothing
            Dim stream As MemoryStream = Nothing
            Try
                formatter = New BinaryFormatter()
                stream = New MemoryStream()

                formatter.Serialize(stream, pTarget)
                ' Serialize leaves the stream positioned at its end. Rewinding to 0 is required so
                ' Deserialize reads the data just written.
                stream.Position = 0
                ' The deserialized graph is a fresh set of objects, so the result shares no
                ' references with pTarget.
                result = CType(formatter.Deserialize(stream), T)

                Return result
            Catch ex As Exception
                Throw
            Finally
                ' The Finally block releases the memory stream even when serialization or
                ' deserialization throws. The stream is Nothing only if its constructor never ran.
                If Not stream Is Nothing Then
                    stream.Close()
                    stream.Dispose()
                End If
            End Try
        End Function
        ''' <summary>
        ''' <example>
        ''' <![CDATA[
        ''' <Flags>
        ''' Public Enum Hoge As Integer
        '''     Foo = 1
        '''     Boo = 2 
        ''' End Enum
        ''' ]]>
        ''' </example>
        ''' </summary>
        Public Shared Function CustomList(Of T)(ByVal pValue As T) As List(Of T)
            ' T must be an enum type, since Enum.GetValues throws for anything else. This happens
            ' before the Try block, so the exception reaches the caller directly.
            Dim enumType As Type = GetType(T)
            Dim enumValues As Array = [Enum].GetValues(enumType)
            Dim resultList As New List(Of T)()
            Dim value As Object = pValue

            Try
                ' Only enums marked with FlagsAttribute are accepted. Splitting a non-flag enum
                ' into bits would give meaningless results.
                Dim isFlagEnum As Attribute = Attribute.GetCustomAttribute(enumType, GetType(FlagsAttribute))
                If isFlagEnum Is Nothing Then
                    Throw New ArgumentException("値は FlagsAttribute が付与された列挙体である必要があります。")
                End If

                For Each enumValue As Object In enumValues
                    ' Each defined member whose bits overlap pValue is added, in GetValues order.
                    ' For the sample enum, Foo Or Boo (3) yields {Foo, Boo} and Boo (2) yields
                    ' {Boo}. A zero-valued member is never added. A composite member such as All =
                    ' 3 is added whenever any one of its bits is set, so a value of 1 would yield
                    ' both Foo and All.
                    If (CLng(value) And CLng(enumValue)) <> 0 Then
                        resultList.Add(CType(enumValue, T))
                    End If
                Next
            Catch ex As Exception
                Throw
            End Try

            Return resultList
        End Function
        ''' <summary> 指定されたコントロールの配下にあるコントロールを取得し返却します。
        ''' </summary>
        Public Shared Function GetChildControls(ByVal pTopControl As Control, ByVal pTypes As Type()) As List(Of Control)
            ' Walks the control tree depth first. Each control is added before its own
            ' descendants, and pTopControl itself is never included.
            Dim rtn As List(Of Control) = Nothing

            Try
                rtn = New List(Of Control)()

                For Each target As Control In pTopControl.Controls
                    ' Type matching is exact, so a subclass of a listed type is not collected.
                    ' pTypes = Nothing collects every control. An empty array collects nothing,
                    ' but the walk still visits every level.
                    If pTypes Is Nothing OrElse Array.IndexOf(pTypes, target.GetType()) <> -1 Then
                        rtn.Add(target)
                    End If

                    '再帰的に子コントロールを取得
                    rtn.AddRange(GetChildControls(target, pTypes))
                Next

            Catch ex As Exception
                Throw
            End Try

            Return rtn
        End Function
        ''' <summary>指定されたTypeが数値型であればTrue
        ''' </summary>
        Public Shared Function IsNumberType(ByVal pType As Type) As Boolean
            ' Exactly eleven primitive numeric types count as numbers. Nullable(Of Integer),
            ' IntPtr or any other type returns False, which is why GetEqualExpression quotes
            ' values for those columns.
            Dim nums As Type() = Nothing
            nums = {GetType(SByte), _
                   GetType(Byte), GetType(Single), GetType(Double), GetType(Decimal), GetType(Short), GetType(Integer), GetType(Long), _
                   GetType(UShort), GetType(UInteger), GetType(ULong)}

            Return nums.Contains(pType)
        End Function
        ''' <summary>Null(DBNull) ブランク( "" ) を判定します
        ''' </summary>
        <DebuggerStepThrough()> _
        Public Shared Function NullCheckForObjectValue(ByVal pValue As Object) As Boolean
            ' Nothing, DBNull and any value whose ToString is empty are all treated as blank.
            ' Whitespace such as " " and zero values such as 0D are not blank, because their text
            ' is non-empty.
            If pValue Is Nothing Then Return True
            If pValue Is DBNull.Value Then Return True
            If String.IsNullOrEmpty(pValue.ToString) Then Return True

            Return False
        End Function
        ''' <summary>オブジェクトが指定されたインターフェイスを実装しているかを返します。
        ''' </summary>
        Public Shared Function IsImplementsInterface(ByVal pObject As Object, ByVal pInterfaceType As Type) As Boolean
            ' The type argument must be a real interface; a class type is rejected before any
            ' check.
            If pInterfaceType Is Nothing Then Throw New ArgumentNullException("pInterfaceType", "引数を Null とする事は出来ません。")
            If Not pInterfaceType.IsInterface Then Throw New ArgumentException("pInterfaceType", "引数の Type は Interface を要求しています。")
            Dim t As Type = Nothing

            ' A Nothing object leaves t as Nothing, and IsAssignableFrom(Nothing) returns False. A
            ' Nothing object therefore never "implements" anything. Unlike the reflection helpers
            ' above, passing a Type object tests System.Type's own runtime type, not the type it
            ' represents.
            If Not pObject Is Nothing Then
                t = pObject.GetType()
            End If

            If pInterfaceType.IsAssignableFrom(t) Then Return True

            Return False
        End Function
        ''' <summary>入力を受け付けるコントロールのタイプを返却します
        ''' </summary>
        Public Shared Function GetInputControlsType() As Type()
            ' The default set of input control types used by the one-argument ControlValueClear. A
            ' new array is built on each call, so callers may modify the result freely.
            Dim controls As New List(Of Type)

            controls.Add(GetType(ValroRo.GcTextBoxEx))
            controls.Add(GetType(ValroRo.GcComboBoxEx))
            controls.Add(GetType(ValroRo.GcDateEx))
            controls.Add(GetType(ValroRo.GcDateTimeEx))
            controls.Add(GetType(ValroRo.GcMaskEx))
            controls.Add(GetType(ValroRo.GcNumberEx))
            controls.Add(GetType(ValroRo.GcSearchEx))
            controls.Add(GetType(ValroRo.GcSearch2Ex))
            controls.Add(GetType(ObtaTra.CheckBoxEx))

            Return controls.ToArray
        End Function
        ''' <summary>コントロールのクリア(Default)
        ''' </summary>
        Public Shared Sub ControlValueClear(ByVal pContiner As Control, ByVal pType As Type(), _
                                       ByVal pTypeExcludeFlg As Boolean)

            ' Clears input values below pContiner, recursing only through TableLayoutPanel,
            ' GroupBox and Panel (and their subclasses). Controls inside any other container type
            ' are not reached. Containers themselves are never cleared, whatever pType says.
            Try
                For Each target As Control In pContiner.Controls

                    Select Case True
                        Case TypeOf target Is TableLayoutPanel, _
                             TypeOf target Is GroupBox, _
                             TypeOf target Is Panel
                            'TableLayoutPanelが多すぎるので個別設計
                            'レイアウト系コントロールもある
                            ControlValueClear(target, pType, pTypeExcludeFlg)
                            Continue For
                    End Select

                    ' pType must not be Nothing, because its Length is read below. Matching is
                    ' exact type identity, so subclasses of a listed type are not selected.
                    Dim isJudge As Boolean = False

                    '型判定
                    For i As Integer = 0 To pType.Length - 1
                        If target.GetType Is pType(i) Then
                            isJudge = True
                            Exit For
                        End If
                    Next

                    '探し出し指定型とするか？
                    Select Case True
                        ' The four cases amount to isJudge = isJudge Xor pTypeExcludeFlg. With
                        ' exclude off, only listed types are cleared. With exclude on, every type
                        ' except the listed ones is cleared; for example, a TextBox is cleared
                        ' when pType = {GcComboBoxEx} and the flag is True.
                        Case (isJudge) AndAlso (Not pTypeExcludeFlg)
                            '指定コントロールのみクリアする場合で
                            'pType 内で指定されていた場合
                            isJudge = True

                        Case (isJudge) AndAlso (pTypeExcludeFlg)
                            '指定コントロールを含めないクリアの場合で
                            'pType 内で指定されていた場合
                            isJudge = False

                        Case (Not isJudge) AndAlso (Not pTypeExcludeFlg)
                            '指定コントロールのみクリアする場合で
                            'pType 内で指定されていない場合
                            isJudge = False

                        Case (Not isJudge) AndAlso (pTypeExcludeFlg)
                            '指定コントロールを含めないクリアの場合で
                            'pType 内で指定されていない場合
                            isJudge = True
                    End Select

                    'クリア判定外/内
                    If Not isJudge Then Continue For

                    '値を入れれるものは初期化

                    Select Case True
                        ' Combo boxes are reset by deselecting (SelectedIndex -1) rather than by
                        ' clearing Text, so the item list stays intact.
                        Case TypeOf target Is ValroRo.GcComboBoxEx
                            Dim target2 As ValroRo.GcComboBoxEx = DirectCast(target, ValroRo.GcComboBoxEx)

                            target2.SelectedIndex = -1

                            target2 = Nothing

                        ' The search control's text and, when present, its child control's text
                        ' are both cleared, so the code and its shown companion value stay in
                        ' step.
                        Case TypeOf target Is ValroRo.GcSearchEx
                            Dim target2 As ValroRo.GcSearchEx = DirectCast(target, ValroRo.GcSearchEx)

                            target2.Text = String.Empty

                            If Not target2.ChildValueSearch.ChildControl Is Nothing Then
                                target2.ChildValueSearch.ChildControl.Text = String.Empty
                            End If

                            target2 = Nothing

                        ' Besides its own text, every child control registered in
                        ' SearchValue.ChildControls has its text blanked.
                        Case TypeOf target Is ValroRo.GcSearch2Ex
                            Dim target2 As ValroRo.GcSearch2Ex = DirectCast(target, ValroRo.GcSearch2Ex)

                            target2.Text = String.Empty

                            'SearchValueがNullableなのでクリア
                            If Not target2.SearchValue.ChildControls Is Nothing Then
                                For Each child As ValroRo.ChildControl In target2.SearchValue.ChildControls
                                    child.c.Text = String.Empty
                                Next
                            End If

                            target2 = Nothing

                        ' The value is reset to 0 only when 0 lies inside MinValue..MaxValue;
                        ' otherwise MinValue is used. For example, Min 1 and Max 10 gives 1, while
                        ' Min -5 and Max 5 gives 0. This keeps the assigned value inside the
                        ' allowed range.
                        Case TypeOf target Is ValroRo.GcNumberEx

                            'ValueがNullableなのでクリア
                            Dim target2 As ValroRo.GcNumberEx = DirectCast(target, ValroRo.GcNumberEx)

                            Dim zero As Decimal = 0

                            If zero >= target2.MinValue AndAlso zero <= target2.MaxValue Then
                                target2.Value = zero

                            Else
                                target2.Value = target2.MinValue
                            End If

                            target2 = Nothing

                        Case TypeOf target Is Label
                            'ラベルはクリアの必要なし
                            '全く触られないコントロールなのでスルーする

                        Case TypeOf target Is ObtaTra.CheckBoxEx
                        ' Radio buttons, like the check boxes on the previous Case, match here and
                        ' are left unchanged. Their checked state survives a clear even though
                        ' CheckBoxEx is in the default type list.
                        Case TypeOf target Is ObtaTra.RadioButtonEx
                        ' Buttons match an empty Case as well, so their captions are never blanked
                        ' by the Case Else below.
                        Case TypeOf target Is ObtaTra.ButtonEx
                        ' Any other selected control falls back to clearing its Text property.
                        Case Else
                            '他の汎用I/Oコントロールはクリア
                            target.Text = String.Empty
                    End Select
                Next

            Catch ex As Exception
                Throw
            End Try
        End Sub
        ''' <summary>コントロールのクリア(Default)
        ''' </summary>
        Public Shared Sub ControlValueClear(ByVal pContiner As Control)
            ' Clears only the default input control types from GetInputControlsType. With the
            ' exclude flag off, any other control type is left unchanged.
            ControlValueClear(pContiner, GetInputControlsType, False)
        End Sub
        ''' <summary>指定された文字列をバイト数で指定された文字列を返します。
        ''' ※サロゲートペアの場合正常に処理できない。
        ''' </summary>
        Public Shared Function SubString(ByVal pTargetString As String, ByVal pByteCount As Integer) As String

            ' Truncates to at most pByteCount bytes as measured in Shift_JIS, stopping at the
            ' first character that would overflow. A double-byte character is therefore never
            ' split.
            Dim byteCount As Integer
            Dim encode As Encoding = Encoding.GetEncoding("Shift_JIS")
            byteCount = 0

            ' The empty check comes before the range check, so an empty or Nothing string returns
            ' "" even when pByteCount is 0 or negative.
            If String.IsNullOrEmpty(pTargetString) Then Return String.Empty
            If pByteCount < 1 Then Throw New ArgumentException("パラメータ pByteCount には「1以上」を指定してください。", "pByteCount")

            Dim targetCharAry As Char() = pTargetString.ToCharArray()
            Dim result As String = String.Empty

            For Each charTarget As Char In targetCharAry
                ' Byte counts accumulate per UTF-16 char. Example with pByteCount 3 and input
                ' "aあb": 'a' brings the total to 1 and 'あ' to 3, both kept. 'b' would make 4, so
                ' the loop ends and the result is "aあ". With pByteCount 2 the result would be "a".
                byteCount += encode.GetByteCount(charTarget)
                If (byteCount > pByteCount) Then Exit For
                result &= charTarget
            Next

            Return result
        End Function
        ''' <summary>指定された文字列を文字で指定された長さで返します。
        ''' </summary>
        Public Shared Function SubStringToChar(ByVal pTargetString As String, ByVal pCharCount As Integer) As String
            ' Truncates to at most pCharCount UTF-16 code units. A surrogate pair cut at the
            ' boundary keeps only its high half.
            Dim Length As Integer
            Dim result As String = String.Empty

            ' As in SubString, an empty input returns "" before pCharCount is validated.
            If String.IsNullOrEmpty(pTargetString) Then Return String.Empty
            If pCharCount < 1 Then Throw New ArgumentException("パラメータ pCharCount には「1以上」を指定してください。", "pCharCount")

            Length = pTargetString.Length

            Select Case True
                ' Only a longer string is shortened: "abcdef" with 3 gives "abc", while "ab" with
                ' 5 stays "ab".
                Case Length > pCharCount
                    Length = pCharCount
                Case Else
            End Select

            result = pTargetString.Substring(0, Length)

            Return result
        End Function
        ''' <summary>シフトJIS以外の文字列の存在可否を返します
        ''' </summary>
        Public Shared Function CheckNotShiftJIS(ByVal pStr As String) As Boolean
            ' Returns True when every character survives a Shift_JIS encode/decode round trip. It
            ' returns False as soon as any character is replaced by the encoder's fallback, so
            ' True means "all characters are Shift_JIS".
            Dim encodeData As Byte() = Nothing
            Dim encode As Encoding = Encoding.GetEncoding("Shift_JIS")
            Dim wContent As String = Nothing

            encodeData = encode.GetBytes(pStr)
            wContent = encode.GetString(encodeData)

            ' A replaced character makes the decoded text differ from the input, which is the only
            ' signal used here.
            If (pStr <> wContent) Then Return False
            Return True

        End Function
        ''' <summary>シフトJIS以外の文字が存在する場合、その文字を取得する(文字列)
        ''' <remarks>パラメータ pObj には Control 及び Cell を指定する。
        ''' </remarks>
        ''' </summary>
        Public Shared Sub CheckNotShiftJIS(ByVal pObj As Object, ByVal pStr As String)
            ' pObj may be Nothing, a Control or a MultiRow Cell; any other type is rejected before
            ' the string is examined.
            If Not TypeOf pObj Is Control _
                AndAlso Not TypeOf pObj Is GrapeCity.Win.MultiRow.Cell _
                AndAlso pObj IsNot Nothing Then
                Throw New ArgumentException("パラメータ pObj には Control 及び Cell を指定する必要があります。", "pObj")
            End If

            Dim encodeData As Byte() = Nothing
            Dim encode As Encoding = Encoding.GetEncoding("Shift_JIS")
            Dim wContent As String = Nothing

            ' Same round trip as the one-argument overload. Characters without a Shift_JIS mapping
            ' come back as the fallback character.
            encodeData = encode.GetBytes(pStr)
            wContent = encode.GetString(encodeData)

            If (pStr <> wContent) Then
                ' On a mismatch, CompareStrings gives the first differing index.
                ' GetNextTextElement then takes the whole text element starting there, so a
                ' surrogate pair or combining sequence is read as one unit.
                Dim n As Integer = CompareStrings(pStr, wContent)
                Dim wNoneJis As String = System.Globalization.StringInfo.GetNextTextElement(pStr, n)
            End If
        End Sub
        ''' <summary>指定された文字列の入力値の先頭から不一致位置を調べる(文字列)
        ''' </summary>
        Public Shared Function CompareStrings(ByVal pStrA As String, ByVal pStrB As String) As Integer
            ' Returns the first index where the two strings differ, or -1 when pStrA matches pStrB
            ' over pStrA's whole length. For example, "abc" against "abd" gives 2. pStrB must be
            ' at least as long as pStrA, because ary2 is indexed by pStrA's positions.
            Dim ary() As Char = pStrA.ToCharArray
            Dim ary2() As Char = pStrB.ToCharArray

            For i As Integer = 0 To ary.Length - 1
                If ary(i) <> ary2(i) Then
                    Return i
                End If
            Next
            Return -1
        End Function
        ''' <summary>非シフトJIS文字を取り除く(文字列)
        ''' <remarks>シフトJIS全角文字の利用が想定されるフィールドで非シフトJIS文字を許容したい場合に
        ''' 折り返し文字列の解析/生成・計算文字列の解析/生成等に利用する
        ''' </remarks>
        ''' </summary>
        Public Shared Function RemoveNonShiftJISChars(ByVal pStr As String) As String
            ' Keeps only characters that round-trip through Shift_JIS one at a time. Nothing or ""
            ' is returned as is.
            If String.IsNullOrEmpty(pStr) Then Return pStr

            Dim encode As Encoding = Encoding.GetEncoding("Shift_JIS")
            Dim converted As Char = Chr(0)
            Dim bytes As Byte() = Nothing
            Dim result As New StringBuilder()

            For Each c As Char In pStr
                ' Each UTF-16 char is encoded on its own, so both halves of a surrogate pair fail
                ' the round trip. Characters outside the basic plane are always removed.
                bytes = encode.GetBytes(c)
                converted = encode.GetChars(bytes)(0)

                ' Only an exact match is appended. A character replaced by the fallback character
                ' is dropped, while a literal fallback character in the input is kept.
                If c.Equals(converted) Then result.Append(c)
            Next

            Return result.ToString()
        End Function
        ''' <summary>指定された文字列内のシフトJISでない文字を含む文字情報を取得する
        ''' </summary>
        ''' <param name="pText">対象の文字列</param>
        ''' <param name="pCurrentCaretPos">カーソルの現在位置</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function GetNonShiftJisStrings(ByVal pText As String, ByVal pCurrentCaretPos As Integer) As List(Of CharInfo)
            ' Splits text into CharInfo elements for highlighting non-Shift_JIS characters. An
            ' empty string is rejected with ArgumentNullException, just like Nothing.
            If String.IsNullOrEmpty(pText) Then Throw New ArgumentNullException("pText", "パラメータ pText を Null とする事はできません。")

            Dim encode = Encoding.GetEncoding("Shift_JIS")
            Dim result As New List(Of CharInfo)
            Dim info As CharInfo = Nothing
            Dim targetChar As Char = Chr(0)

            'サロゲートの場合のカウントアップを含む特殊なカウントルールを適用する。
            For i As Integer = 0 To pText.Length - 1
                targetChar = pText(i)
                info = New CharInfo

                ' The caret flag compares the element's starting UTF-16 index with
                ' pCurrentCaretPos. A caret sitting on the second half of a CR LF or surrogate
                ' pair marks no element.
                If i = pCurrentCaretPos Then
                    info.CurrentFlag = True
                Else
                    info.CurrentFlag = False
                End If

                Select Case True
                    Case targetChar = ControlChars.Cr
                        '改行コードは判定対象から除外する。
                        info.ShiftJisFlag = True

                        ' CR followed by LF becomes a single element, and the index skips the LF.
                        ' For "a" CR LF "b" with caret 3, the elements are "a" (0), CR LF (1) and
                        ' "b" (3), and "b" is current. A lone CR is its own element; a lone LF
                        ' goes to Case Else.
                        If (i + 1) < pText.Length AndAlso pText(i + 1) = ControlChars.Lf Then
                            '改行コードに改行文字コードが続いていたら要素に含める。
                            info.Value = targetChar & pText(i + 1)
                            ' In Visual Basic, changing the For counter inside the body affects
                            ' the next iteration, so the LF is not visited again.
                            i += 1
                        Else
                            info.Value = targetChar
                        End If

                    Case Char.IsHighSurrogate(targetChar)
                        info.ShiftJisFlag = False

                        ' A valid surrogate pair becomes one element and is always flagged
                        ' non-Shift_JIS, because Shift_JIS has no encoding for such characters.
                        If (i + 1) < pText.Length AndAlso Char.IsLowSurrogate(pText(i + 1)) Then
                            'サロゲートペアの場合はペア単位で要素に含める。
                            info.Value = targetChar & pText(i + 1)
                            i += 1
                        Else
                            'ハイサロゲートのみで構成されている無効なサロゲートペアの場合、
                            '例外を発生させないためハイサロゲートをそのまま要素に含める。
                            info.Value = pText.Substring(i, 1)
                        End If

                    Case Else
                        ' Other characters, including a stray low surrogate, are judged by the
                        ' single-character round trip, as in RemoveNonShiftJISChars.
                        If targetChar = encode.GetChars(encode.GetBytes(targetChar))(0) Then
                            info.ShiftJisFlag = True
                        Else
                            info.ShiftJisFlag = False
                        End If

                        info.Value = pText(i)
                End Select

                result.Add(info)
            Next

            Return result
        End Function
        ''' <summary>
        ''' <example>
        ''' コードネーム(変換)のようなコンボボックスで指定する値　ct1-1 の値部分の取得を行う
        ''' </example>
        ''' </summary>
        Public Shared Function ValueNameSpliter(ByVal pValue As String, ByVal pSplitChar As Char) As String

            ' Returns the trimmed part after pSplitChar only when the value splits into exactly
            ' two parts. "ct1-1" with '-' gives "1"; "a-b-c" or a value without the separator
            ' gives "". pValue must not be Nothing.
            Dim sValue As String = String.Empty
            Dim parts As String() = Nothing


            parts = pValue.Split(pSplitChar)

            If Not parts Is Nothing AndAlso parts.Count = 2 Then
                sValue = Trim(Convert.ToString(parts(1)))
            End If

            Return sValue
        End Function
        ''' <summary> 指定された単位(GrapeCity.Win.Editors.LengthUnit)に従い要素数をカウントする
        ''' </summary>
        ''' <remarks>サロゲートペアによる2字で構成されている文字は1文字と扱う。</remarks>
        Public Shared Function GetTextLength(ByVal pValue As String, ByVal pUnitLengthType As GrapeCity.Win.Editors.LengthUnit) As Integer
            ' Counts length three ways in one pass and returns the one pUnitLengthType asks for.
            ' Example: a half-width letter, a full-width kana and one surrogate pair give Byte
            ' 1+2+4 = 7, Char 1+1+2 = 4 and TextElement 1+1+1 = 3.
            Dim encode As Encoding = Nothing
            Dim byteLength As Integer = 0
            Dim charLength As Integer = 0
            Dim codePointLength As Integer = 0
            Dim codePointTextList As New List(Of String)
            Dim codePointText As String = String.Empty

            For Each c In pValue

                Select Case True
                    ' Surrogate halves and characters that fail the Shift_JIS round trip are
                    ' measured as UTF-16 (2 bytes each). Shift_JIS-compatible characters use their
                    ' Shift_JIS size of 1 or 2 bytes.
                    Case Char.IsSurrogate(c) '文字がサロゲートの場合
                        encode = Encoding.Unicode
                    Case CheckNotShiftJIS(c)
                        encode = Encoding.GetEncoding("Shift_JIS")
                    Case Else
                        encode = Encoding.Unicode
                End Select

                'サロゲートの状態で計算する
                Dim byteArray() As Byte = encode.GetBytes(c)
                Dim byteCount As Integer = encode.GetByteCount(c)
                Dim charCount As Integer = encode.GetCharCount(byteArray)


                byteLength += byteCount
                charLength += charCount

                ' A high surrogate adds nothing to codePointLength by itself. The following low
                ' surrogate adds 1, so a pair counts as one text element.
                If Char.IsHighSurrogate(c) Then
                    codePointText &= c
                ElseIf Char.IsLowSurrogate(c) Then
                    codePointText &= c
                    codePointLength += 1
                    'サロゲートを一文字として扱うリストに追加
                    codePointTextList.Add(codePointText)
                    Continue For
                Else
                    ' A non-surrogate character adds its decoded char count, which is 1 for a
                    ' single UTF-16 char.
                    codePointLength += charCount
                    codePointTextList.Add(c)
                    Continue For
                End If

            Next

            Select Case pUnitLengthType
                Case GrapeCity.Win.Editors.LengthUnit.Byte
                    Return byteLength
                Case GrapeCity.Win.Editors.LengthUnit.Char
                    Return charLength
                Case GrapeCity.Win.Editors.LengthUnit.TextElement
                    'サロゲートペアを一文字として扱った文字列を保持するリストの要素数を返す
                    Return codePointLength
                ' Any other LengthUnit value yields 0 instead of throwing.
                Case Else
                    Return 0
            End Select

        End Function

        ''' <summary>RowFilterで使用する特殊文字をエスケープした文字列を返却します。
        ''' </summary>
        ''' <param name="pString">エスケープ処理を行う文字列</param>
        ''' <returns>エスケープ文字列</returns>
        ''' <remarks>RowFilterでの特殊文字対応処理</remarks>
        Public Shared Function RowFilterStringEscape(ByVal pString As String) As String
            'IN OUT チェック
            If String.IsNullOrEmpty(pString) Then Return pString
            ' Escapes text for use inside a quoted DataView RowFilter or LIKE pattern. Wildcard
            ' and operator characters are wrapped in brackets, and apostrophes are doubled. "a*a"
            ' becomes "a[*]a" and "a'a" becomes "a''a". Nothing or "" is returned unchanged.
            Dim escapeStringBuilder As New System.Text.StringBuilder()

            For Each c In pString
                Select Case c
                    '特殊文字はエスケープする
                    Case Chr(34), Chr(35), Chr(37) To Chr(38), Chr(40) To Chr(43), Chr(45), Chr(47), Chr(60) To Chr(62), Chr(91), Chr(92), Chr(93), Chr(94), Chr(124), Chr(126)
                        ' The code list includes '[' and ']' themselves, so they become "[[]" and
                        ' "[]]". Wildcards such as '*' and '%' are then matched literally inside a
                        ' LIKE pattern.
                        escapeStringBuilder.AppendFormat("[{0}]", c)
                        Continue For
                    Case Chr(9)
                        escapeStringBuilder.AppendFormat("[{0}]", c)
                        Continue For
                    Case Chr(39)
                        ' The apostrophe is doubled instead of bracketed, because the caller
                        ' embeds the result between single quotes as a string literal.
                        escapeStringBuilder.Append("''")
                        Continue For
                End Select

                escapeStringBuilder.Append(c)
            Next

            Return escapeStringBuilder.ToString()
        End Function

        ''' <summary>
        ''' Reads text from a modal form, escapes it with RowFilterStringEscape and applies it as a
        ''' LIKE '%…%' filter to a four-row sample table. The sample rows cover an apostrophe, an
        ''' asterisk, a tab and plain text.
        ''' </summary>
        Public Shared Sub Test()
            Dim testForm As Form = New Form
            Dim txBox As TextBox = New TextBox

            testForm.Controls.Add(txBox)

            testForm.ShowDialog()

            Dim wText As String = txBox.Text

            testForm.Dispose()

            Dim t As String = RowFilterStringEscape(wText)
            Dim dtTest As DataTable = New DataTable

            dtTest.Columns.Add("Col1", GetType(String))

            dtTest.Rows.Add("a'a")
            dtTest.Rows.Add("a*a")
            dtTest.Rows.Add(ControlChars.Tab)
            dtTest.Rows.Add("hoge")

            dtTest.DefaultView.RowFilter = String.Format("Col1 like '%{0}%'", t)

            Debugger.Break()

        End Sub

        ''' <summary>コントロールにセットアップされている DataBindings をコレクション要素全てを削除します。
        ''' </summary>
        Public Shared Sub ControlLumpingBindingsClear(ByVal pTopControl As Control)
            ' Clears bindings on every descendant of pTopControl, found through GetChildControls
            ' with no type filter. The top control's own DataBindings are not touched.
            Dim controlList As List(Of Control) = Nothing

            Try
                ' Nothing is rejected with ArgumentException, not ArgumentNullException, before
                ' the tree is walked.
                If (pTopControl Is Nothing) Then Throw New ArgumentException("検索開始位置のコントロールはNull以外でなければなりません。")
                controlList = GetChildControls(pTopControl, Nothing)

                For Each target As Control In controlList
                    If (target.DataBindings.Count <> 0) Then
                        target.DataBindings.Clear()
                    End If
                Next

            Catch ex As Exception
                Throw
            End Try
        End Sub
        ''' <summary>コントロールにセットアップされている DataBindings を1つ削除します。
        ''' ※監査メタデータの更新定義等を想定
        ''' </summary>
        ''' <param name="pTopControl"></param>
        ''' <param name="pPropertName"></param>
        Public Shared Sub ControlLumpingBindingsRemove(ByVal pTopControl As Control, ByVal pPropertName As String)
            ' Removes, from each descendant of pTopControl, only the binding attached to property
            ' pPropertName. Other bindings stay, and the top control itself is not visited.
            Dim controlList As List(Of Control) = Nothing
            Dim data As Binding = Nothing

            Try
                If (pTopControl Is Nothing) Then Throw New ArgumentException("検索開始位置のコントロールはNull以外でなければなりません。")
                controlList = GetChildControls(pTopControl, Nothing)
                data = Nothing

                For Each target As Control In controlList
                    If (target.DataBindings.Count <> 0) Then
                        ' The binding collection is looked up by the bound property name, such as
                        ' "Text", not by data member.
                        data = target.DataBindings(pPropertName)
                        '該当のデータバインディングがひとつもない場合nothingが返る仕様のため
                        If (data IsNot Nothing) Then
                            target.DataBindings.Remove(data)
                        End If
                    End If
                Next

            Catch ex As Exception
                Throw
            End Try
        End Sub
        Public Shared Sub ControlLumpingBindingsAdd(ByVal pMapList As GsData.IxneLia.ControlMapping)
            ' Shorthand that adds bindings with formatting disabled and no format provider.
            ControlLumpingBindingsAdd(pMapList, False, Nothing)
        End Sub
        Public Shared Sub ControlLumpingBindingsAdd(ByVal pMapList As GsData.IxneLia.ControlMapping, ByVal pFormattingEnabled As Boolean)
            ' Same as the full overload with no format provider, so formatting uses the current
            ' culture.
            ControlLumpingBindingsAdd(pMapList, pFormattingEnabled, Nothing)
        End Sub
        Public Shared Sub ControlLumpingBindingsAdd(ByVal pMapList As GsData.IxneLia.ControlMapping, ByVal pFormattingEnabled As Boolean, ByVal pFormatInfo As System.IFormatProvider)
            ' Binds each mapping item's control property to pMapList.DataSource. When the source
            ' is table-based, each DataMember is first checked against the table's columns.
            Try
                If (pMapList Is Nothing) Then Throw New ArgumentNullException("pMapList", "引数を Null とする事は出来ません。")
                If (pMapList.DataSource Is Nothing) Then Throw New NullReferenceException("バインド元のソースを Null とする事は出来ません。")

                Dim targetTable As DataTable = Nothing

                '別形態のデータソースを判定することは設計上難しいと考える
                Select Case True
                    ' DataTable, DataView and DataRowView sources resolve to their underlying
                    ' table. For any other source type targetTable stays Nothing, and the column
                    ' check below is skipped.
                    Case TypeOf pMapList.DataSource Is DataTable
                        targetTable = DirectCast(pMapList.DataSource, DataTable)
                    Case TypeOf pMapList.DataSource Is DataView
                        targetTable = DirectCast(pMapList.DataSource, DataView).Table
                    Case TypeOf pMapList.DataSource Is DataRowView
                        targetTable = DirectCast(pMapList.DataSource, DataRowView).DataView.Table
                End Select

                For Each target As GsData.IxneLia.ControlMappingCollectionItem In pMapList.MappingList
                    ' Validation happens item by item inside the loop. If a later item names a
                    ' missing column, the bindings added for earlier items remain in place when
                    ' the exception propagates.
                    If targetTable IsNot Nothing AndAlso Not targetTable.Columns.Contains(target.DataMember) Then
                        Throw New ArgumentException(String.Format("「DataMember：{0}」はバインド先として存在しません。", target.DataMember), "DataMember")
                    End If

                    ' A control property can hold only one binding. Adding a second one for the
                    ' same property throws, so call ControlLumpingBindingsClear or
                    ' ControlLumpingBindingsRemove before binding again.
                    target.Control.DataBindings.Add( _
                        target.PropertyName, _
                        pMapList.DataSource, _
                        target.DataMember, _
                        pFormattingEnabled, _
                        target.DataSourceUpdateMode, _
                        target.NullValue, _
                        target.FormatString, _
                        pFormatInfo)
                Next

            Catch ex As Exception
                Throw
            End Try
        End Sub

        ''' <summary>
        ''' ツリーノードの比較関数
        ''' </summary>
        ''' <param name="pTreeA"></param>
        ''' <param name="pTreeB"></param>
        ''' <returns></returns>
        Public Shared Function CompareByTreeNodeName(ByVal pTreeA As TreeNode, ByVal pTreeB As TreeNode) As Integer
            ' Comparison for sorting TreeNodes by Name. Nothing sorts before any node, and two
            ' Nothing values are equal. Names use the culture-sensitive, case-sensitive
            ' String.Compare, so "a" sorts before "B".
            If pTreeA Is Nothing AndAlso pTreeB Is Nothing Then Return 0
            If pTreeA Is Nothing Then Return -1
            If pTreeB Is Nothing Then Return 1
            Return System.String.Compare(pTreeA.Name, pTreeB.Name)
        End Function
        ''' <summary>このコンテナがアクティブだった場合に、実際にフォーカスを持っている
        ''' コントロールを返す。アクティブフォームのアクティブコントロールを取得すること
        ''' を目的として作成された。
        ''' </summary>
        ''' <param name="pTopControl"></param>
        ''' <returns></returns>
        ''' <remarks>コントロールが入れ子になっている場合にも、正確にコントロールを
        ''' 取得することができる。
        ''' (例)フォームのアクティブコントロール(SuperClipコントロール)
        ''' の中にあるテキストボックスのテキストを操作する場合<br/>
        ''' Dim active as Control = GetLowestLevelActiveControl(Me)<br/>
        ''' If (TypeOf active Is TextBox) Then <br/>
        ''' Dim tb As TextBox = CType(active,TextBox)<br/>
        ''' tb.Text = "テスト"<br/>
        ''' ※非推奨</remarks>
        <Obsolete("引数に ContainerControl型 をとるオーバロードを利用してください。")> _
        Public Shared Function GetLowestLevelActiveControl(ByVal pTopControl As Control) As Control
            ' Follows ContainsFocus downward from pTopControl and returns the deepest control on
            ' the focus path. It returns Nothing when focus is outside pTopControl, and
            ' pTopControl itself when no child contains focus.
            Dim ctl As Control = Nothing

            Try
                ' Must be checked first, because the recursion relies on each level containing
                ' focus.
                If Not pTopControl.ContainsFocus Then Return Nothing
                ctl = pTopControl

                'UpDownコントロールはコンテナとみなされるため無効
                If Not TypeOf ctl Is UpDownBase Then
                    '子コントロールを走査
                    For Each c As Control In pTopControl.Controls
                        'フォーカスを持っているコントロールかチェックする
                        'フォーカスを持っているコントロールを最終的に取得できる。
                        If c.ContainsFocus Then
                            '再帰処理を行う
                            ctl = GetLowestLevelActiveControl(c)
                        End If
                    Next
                End If
            Catch ex As Exception
                Throw
            End Try

            Return ctl
        End Function


        ''' <summary>このコンテナがアクティブだった場合に、実際にフォーカスを持っている
        ''' コントロールを返す。アクティブフォームのアクティブコントロールを取得すること
        ''' を目的として作成された。
        ''' </summary>
        ''' <param name="pContainer"></param>
        ''' <returns></returns>
        ''' <remarks>コントロールが入れ子になっている場合にも、正確にコントロールを
        ''' 取得することができる。
        ''' (例)フォームのアクティブコントロール(SuperClipコントロール)
        ''' の中にあるテキストボックスのテキストを操作する場合<br/>
        ''' Dim active as Control = GetLowestLevelActiveControl(Me)<br/>
        ''' If (TypeOf active Is TextBox) Then <br/>
        ''' Dim tb As TextBox = CType(active,TextBox)<br/>
        ''' tb.Text = "テスト"</remarks>
        Public Shared Function GetLowestLevelActiveControl(ByVal pContainer As ContainerControl) As Control
            ' Follows the ActiveControl chain through nested ContainerControls, such as Form to
            ' UserControl to TextBox, and returns the last control reached. Unlike the Control
            ' overload it does not check focus, so an inactive form still yields its remembered
            ' active control.
            Dim ctl As Control = Nothing

            Try
                ' A Nothing container gives Nothing. A container with no ActiveControl returns
                ' itself.
                If (pContainer Is Nothing) Then Return Nothing
                ctl = pContainer
                'コントロールの内側へ向かって探索する
                While (
                      (TypeOf ctl Is ContainerControl) AndAlso Not (TypeOf ctl Is UpDownBase) AndAlso _
                      CType(ctl, ContainerControl).ActiveControl IsNot Nothing)
                    ' The loop stops at a non-container, at an UpDownBase (treated as a leaf so
                    ' its inner edit box is never returned), or when ActiveControl is Nothing.
                    ctl = DirectCast(ctl, ContainerControl).ActiveControl
                End While
            Catch ex As Exception
                Throw
            End Try

            Return ctl
        End Function

        ''' <summary>指定されたColumnにバインドされている型を参照し
        ''' 引数の値を等価式に変換し返します。
        ''' </summary>
        Public Shared Function GetEqualExpression(ByVal pTable As DataTable, ByVal pColumnName As String, ByVal pValue As String) As String
            ' Builds a RowFilter equality expression whose literal form follows the column's
            ' DataType. The column name is inserted without brackets, so it must be usable as is
            ' in an expression.
            Dim wStrRowFilter As String
            Dim target As Type

            Try
                If pTable Is Nothing Then Throw New ArgumentNullException("pTable", "引数を NULL とする事は出来ません。")
                If String.IsNullOrEmpty(pColumnName) Then Throw New ArgumentNullException("pColumnName", "引数を NULL とする事は出来ません。")

                wStrRowFilter = String.Empty
                ' Columns(name) yields Nothing for an unknown column, so pColumnName must exist in
                ' pTable, or DataType access fails.
                target = pTable.Columns(pColumnName).DataType


                ' Case order matters. Nothing always becomes IS NULL. String columns then take
                ' precedence, so "" on a String column gives Col='' while "" on any other column
                ' gives IS NULL. For example, "it's" on a String column gives Col='it''s', and "5"
                ' on an Integer column gives Col=5.
                Select Case True
                    Case pValue Is Nothing
                        wStrRowFilter = String.Format("{0} Is NULL", pColumnName)
                    Case target Is GetType(String)
                        wStrRowFilter = String.Format("{0}='{1}'", pColumnName, pValue.Replace("'", "''"))
                    Case pValue = String.Empty
                        'Convert時に困るため
                        wStrRowFilter = String.Format("{0} Is NULL", pColumnName)
                    Case IsNumberType(target)
                        ' Numeric values are inserted unquoted and unchanged, so pValue must
                        ' already be a valid numeric literal for the expression to parse.
                        wStrRowFilter = String.Format("{0}={1}", pColumnName, pValue)
                    Case target Is GetType(DateTime)
                        ' DateTime values go between # delimiters, the date literal form in
                        ' DataColumn expressions. The text must be parseable by the expression
                        ' engine.
                        wStrRowFilter = String.Format("{0}=#{1}#", pColumnName, pValue)
                    Case Else
                        wStrRowFilter = String.Format("{0}='{1}'", pColumnName, pValue.Replace("'", "''"))
                End Select

                Return wStrRowFilter

            Catch ex As Exception
                Throw
            End Try
        End Function

#Region "Combo共通定型設定"
        ''' <summary>引数に設定された情報でComboBoxを共通定形化する
        ''' </summary>
        Public Shared Sub CommonComboSettings(ByVal pGcComboBox As ValroRo.GcComboBoxEx, ByVal pValueIndex As Integer, ByVal pDisplayIndex As Integer, ByVal pDataSource As Object)
            ' Same setup without automatic selection.
            CommonComboSettings(pGcComboBox, pValueIndex, pDisplayIndex, pDataSource, False)
        End Sub
        ''' <summary>引数に設定された情報でComboBoxを共通定形化する
        ''' </summary>
        Public Shared Sub CommonComboSettings(ByVal pGcComboBox As ValroRo.GcComboBoxEx, ByVal pValueIndex As Integer, ByVal pDisplayIndex As Integer, ByVal pDataSource As Object, ByVal pAutoSelected As Boolean)
            '矩形形状除去、変数
            pGcComboBox.ListHeaderPane.Visible = False
            ' Applies a uniform look: the list header is hidden and vertical grid lines are
            ' removed.
            pGcComboBox.ListGridLines.VerticalLines.Style = GrapeCity.Win.Editors.LineStyle.None

            ' Columns are adjusted only when a data source is supplied. With Nothing, the existing
            ' data source and column visibility are left as they are.
            If pDataSource IsNot Nothing Then
                pGcComboBox.DataSource = pDataSource

                For Each cell As GrapeCity.Win.Editors.ListColumn In pGcComboBox.ListColumns
                    Select Case True
                        ' Only the column at pDisplayIndex stays visible, with auto width; every
                        ' other column, including the value column, is hidden in the drop-down.
                        Case pGcComboBox.ListColumns.IndexOf(cell) = pDisplayIndex
                            cell.AutoWidth = True
                        Case Else
                            cell.Visible = False
                    End Select
                Next
            End If

            ' The display and value indexes are set whether or not a new data source was assigned.
            pGcComboBox.TextSubItemIndex = pDisplayIndex
            pGcComboBox.ValueSubItemIndex = pValueIndex

            '入力候補が空行のみの場合に 自動選択 
            If pGcComboBox.Items.Count > 0 Then
                If pAutoSelected Then
                    ' And binds tighter than OrElse, so this reads Count = 1 OrElse (Count = 2 And
                    ' first item text is ""). With one item, index 0 is selected. With two items
                    ' whose first is blank, index 1 is selected. Because And does not
                    ' short-circuit, Items(0) is read even when Count isn't 2, which the outer
                    ' Count > 0 check keeps valid.
                    If pGcComboBox.Items.Count = 1 OrElse pGcComboBox.Items.Count = 2 And pGcComboBox.Items.Item(0).Text = "" Then
                        pGcComboBox.SelectedIndex = pGcComboBox.Items.Count - 1
                    End If
                End If
            End If
        End Sub
        ''' <summary>引数に設定された情報でComboBoxを共通定形化する
        ''' </summary>
        Public Shared Sub CommonComboCellSettings(ByVal pGcComboBoxCell As GrapeCity.Win.MultiRow.InputMan.GcComboBoxCell, ByVal pValueIndex As Integer, ByVal pDisplayIndex As Integer, ByVal pDataSource As Object)
            '矩形形状除去、変数
            pGcComboBoxCell.ListHeaderPane.Visible = False
            ' Cell counterpart of CommonComboSettings: the same header and grid-line removal, but
            ' no auto-selection step.
            pGcComboBoxCell.ListGridLines.VerticalLines.Style = GrapeCity.Win.Editors.LineStyle.None

            If pDataSource IsNot Nothing Then
                pGcComboBoxCell.DataSource = pDataSource

                ' As in the control version, only the display column stays visible and gets auto
                ' width.
                For Each cell As GrapeCity.Win.MultiRow.InputMan.ListColumn In pGcComboBoxCell.ListColumns
                    Select Case True
                        Case pGcComboBoxCell.ListColumns.IndexOf(cell) = pDisplayIndex
                            cell.AutoWidth = True
                        Case Else
                            cell.Visible = False
                    End Select
                Next
            End If

            pGcComboBoxCell.TextSubItemIndex = pDisplayIndex
            pGcComboBoxCell.ValueSubItemIndex = pValueIndex
        End Sub
#End Region


#Region "DataTable関連"

        ''' <summary>DataTableのEndEdit
        ''' </summary>
        ''' <param name="pTables"></param>
        ''' <remarks></remarks>
        Public Shared Sub DataEndEdit(ByVal pTables As DataTable())
            ' Ends edits table by table. Every element of pTables must be non-Nothing.
            For Each table As DataTable In pTables
                DataEndEdit(table)
            Next
        End Sub

        ''' <summary>DataTableのEndEdit
        ''' </summary>
        ''' <param name="pTable"></param>
        ''' <remarks></remarks>
        Public Shared Sub DataEndEdit(ByVal pTable As DataTable)
            ' Only rows exposed by the table's DefaultView are ended. Rows hidden by its RowFilter
            ' or RowStateFilter keep any pending edit.
            For Each table As DataRowView In pTable.DefaultView
                table.EndEdit()
            Next
        End Sub

        ''' <summary>DataTableのCancelEdit
        ''' 主に画面を閉じるときに使う
        ''' </summary>
        ''' <param name="pTables"></param>
        ''' <remarks></remarks>
        Public Shared Sub DataCancelEdit(ByVal pTables As DataTable())
            ' Cancels pending edits on every table in the array, in order.
            For Each table As DataTable In pTables
                DataCancelEdit(table)
            Next
        End Sub

        ''' <summary>DataTableのCancelEdit
        ''' 主に画面を閉じるときに使う
        ''' </summary>
        ''' <param name="pTable"></param>
        ''' <remarks></remarks>
        Public Shared Sub DataCancelEdit(ByVal pTable As DataTable)
            ' Like DataEndEdit, only rows visible through DefaultView are affected. CancelEdit
            ' discards the proposed values begun with BeginEdit.
            For Each table As DataRowView In pTable.DefaultView
                table.CancelEdit()
            Next
        End Sub

        ''' <summary>
        ''' Dataに設定している制約を開放します
        ''' </summary>
        ''' <param name="pTable"></param>
        ''' <remarks></remarks>
        Public Shared Sub DataTableConstantRuleClear(ByVal pTable As DataTable)
            ' Removes every constraint, unique and foreign key alike, then lets each column accept
            ' DBNull and be written. Run it before filling a row with values that would otherwise
            ' violate the schema, such as DataRowDefaultValue's DBNull for DateTime.
            pTable.Constraints.Clear()
            For Each dc As DataColumn In pTable.Columns
                dc.AllowDBNull = True
                dc.ReadOnly = False
            Next
        End Sub

        ''' <summary>
        ''' DBNullを型に応じた初期値に置き換えます
        ''' </summary>
        ''' <remarks></remarks>
        Public Shared Sub DataRowDefaultValue(ByVal pRow As DataRow)
            ' Replaces blank values, as judged by NullCheckForObjectValue, with a default per
            ' column type. Columns of any other type, such as Double, Byte or Guid, are left as
            ' they are. Whitespace strings are not blank and stay unchanged.
            For Each dc As DataColumn In pRow.Table.Columns
                Select Case True
                    Case dc.DataType Is GetType(String)
                        If NullCheckForObjectValue(pRow.Item(dc.ColumnName)) Then
                            pRow.Item(dc.ColumnName) = String.Empty
                        End If
                    Case dc.DataType Is GetType(Decimal)
                        If NullCheckForObjectValue(pRow.Item(dc.ColumnName)) Then
                            pRow.Item(dc.ColumnName) = 0D
                        End If
                    ' Signed integer columns get 0; DataRow converts the value to the column's own
                    ' type such as Long.
                    Case dc.DataType Is GetType(Integer), dc.DataType Is GetType(Short), dc.DataType Is GetType(Long)
                        If NullCheckForObjectValue(pRow.Item(dc.ColumnName)) Then
                            pRow.Item(dc.ColumnName) = 0
                        End If
                    Case dc.DataType Is GetType(UShort), dc.DataType Is GetType(UInteger), dc.DataType Is GetType(ULong)
                        If NullCheckForObjectValue(pRow.Item(dc.ColumnName)) Then
                            ' Unsigned columns get zero via UInteger.MinValue.
                            pRow.Item(dc.ColumnName) = UInteger.MinValue
                        End If
                    Case dc.DataType Is GetType(DateTime)
                        If NullCheckForObjectValue(pRow.Item(dc.ColumnName)) Then
                            ' DateTime columns have no neutral default, so a blank DateTime is
                            ' written as DBNull. The column must allow DBNull for this assignment
                            ' to succeed.
                            pRow.Item(dc.ColumnName) = DBNull.Value
                        End If
                    Case dc.DataType Is GetType(Boolean)
                        If NullCheckForObjectValue(pRow.Item(dc.ColumnName)) Then
                            pRow.Item(dc.ColumnName) = False
                        End If
                End Select
            Next
        End Sub

        ''' <summary>
        ''' 監査カラムに値をセットする
        ''' </summary>
        ''' <param name="pRow"></param>
        ''' <param name="pOwnerName">プログラム名称</param>
        ''' <remarks></remarks>
        Public Shared Sub SetDataInfo(ByVal pRow As DataRow, ByVal pOwnerName As String)
            ' Uses the row's own RowState to decide which audit columns to stamp.
            SetDataInfo(pRow, pOwnerName, pRow.RowState)
        End Sub

        ''' <summary>
        ''' 監査カラムに値をセットする
        ''' </summary>
        ''' <param name="pRow"></param>
        ''' <param name="pOwnerName">プログラム名称</param>
        ''' <param name="pCustomRowState">行の状態</param>
        ''' <remarks></remarks>
        Public Shared Sub SetDataInfo(ByVal pRow As DataRow, ByVal pOwnerName As String, ByVal pCustomRowState As DataRowState)
            ' One timestamp is taken, so on a new row CrtAt and UpdAt hold the same value. The
            ' row's table must contain the six audit columns, or the Item assignments throw.
            Dim dt As DateTime = Now
            Select Case pCustomRowState
                ' Unchanged rows need no stamp, and Deleted rows can't have their values written.
                Case DataRowState.Unchanged : Return
                Case DataRowState.Deleted : Return
                Case Else
                    'Detachedも新規として扱う
                    If pCustomRowState = DataRowState.Added OrElse pCustomRowState = DataRowState.Detached Then
                        ' Added and Detached rows get creation and update stamps; Modified rows
                        ' only get the update stamps below. Passing a custom state lets a caller
                        ' stamp a Modified row as if it were new.
                        pRow.Item("CrtAt") = dt
                        pRow.Item("CrtBy") = AppProperty.UserName
                        pRow.Item("CrtPgm") = pOwnerName
                    End If

                    pRow.Item("UpdAt") = dt
                    pRow.Item("UpdBy") = AppProperty.UserName
                    pRow.Item("UpdPgm") = pOwnerName
            End Select
        End Sub

#End Region

        ''' <summary>ネットワークに接続しているかを返します
        ''' </summary>
        Public Shared Function IsNetworkConnection() As Boolean

            '******** この場合は常にFalseが返ってくる ********
            If Not System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable() Then
                ' With no network adapter available, the ping is skipped entirely.
                Return False
            End If

            Try
                ' Send blocks until a reply arrives or the request times out, which can take
                ' seconds. The background workers below call it, not the UI thread.
                Using pinger As New System.Net.NetworkInformation.Ping
                    Dim reply As System.Net.NetworkInformation.PingReply
                    reply = pinger.Send(My.Settings.NETWORK_CHECK_HOST)

                    'Pingコマンドによる接続確認
                    Return reply.Status = System.Net.NetworkInformation.IPStatus.Success
                End Using

            Catch ex As Exception
                ' Any failure, such as an unresolvable host or an invalid setting, is reported as
                ' "not connected" instead of throwing.
                Return False
            End Try

        End Function

#Region "MultiRowにてDataRelation の連番を保障"
        ''' <summary>MultiRow用列ヘッダ情報のマップ
        ''' </summary>
        Public Shared Sub DataFieldsMapping(ByVal pMultiRowTemplate As GrapeCity.Win.MultiRow.Template, ByVal pSchemaCollection As Collections.CollectionEx)
            ' Maps each cell in the template's Row section to its data field by looking up the
            ' cell's Name in pSchemaCollection. Header and footer cells are not mapped, and a
            ' Nothing collection leaves the template unchanged.
            If pSchemaCollection Is Nothing Then Return
            For Each cell As GrapeCity.Win.MultiRow.Cell In pMultiRowTemplate.Row.Cells
                Dim n As Collections.CollectionItem = Nothing

                n = pSchemaCollection(CType(cell.Name, Object))

                ' Cells without a matching entry keep whatever DataField they already had.
                If Not n Is Nothing Then
                    cell.DataField = n.Item.ToString
                End If
            Next
        End Sub
#End Region

#Region "ActiveReports"
        ''' <summary>ActiveReport用DataSourceマッピング
        ''' </summary>
        ''' <param name="pActiveReportsControlCollection"></param>
        ''' <param name="pSchemaCollection"></param>
        ''' <remarks></remarks>
        Public Shared Sub DataFieldsMapping(ByVal pActiveReportsControlCollection As GrapeCity.ActiveReports.SectionReportModel.ControlCollection, ByVal pSchemaCollection As Collections.CollectionEx)
            ' Same name-to-field mapping for report controls. Unlike the MultiRow overload there
            ' is no Nothing guard, so pSchemaCollection is required.
            For Each ctl As GrapeCity.ActiveReports.SectionReportModel.ARControl In pActiveReportsControlCollection
                Dim n As Collections.CollectionItem = Nothing

                n = pSchemaCollection(CType(ctl.Name, Object))

                If Not n Is Nothing Then
                    ctl.DataField = n.Item.ToString
                End If
            Next
        End Sub
#End Region

        ''' <summary>指定されたテンプレートに含まれるDBセルのNullValueとDataSourceNullValueに空文字列をセットします。
        ''' </summary>
        Public Shared Sub SetCellNullValueAndDataSourceNullValue(ByVal pTemplate As GrapeCity.Win.MultiRow.Template)
            ' Applies the per-cell null settings to every cell in the column headers, the row
            ' section and the column footers, in that order.
            For Each columnHeader As GrapeCity.Win.MultiRow.ColumnHeaderSection In pTemplate.ColumnHeaders
                For Each cell As GrapeCity.Win.MultiRow.Cell In columnHeader.Cells
                    SetCellNullValueAndDataSourceNullValue(cell)
                Next
            Next

            For Each cell As GrapeCity.Win.MultiRow.Cell In pTemplate.Row.Cells
                SetCellNullValueAndDataSourceNullValue(cell)
            Next

            For Each columnFooter As GrapeCity.Win.MultiRow.ColumnFooterSection In pTemplate.ColumnFooters
                For Each cell As GrapeCity.Win.MultiRow.Cell In columnFooter.Cells
                    SetCellNullValueAndDataSourceNullValue(cell)
                Next
            Next
        End Sub

        ''' <summary>指定されたセルのNullValueとDataSourceNullValueに空文字列をセットします。
        ''' </summary>
        Public Shared Sub SetCellNullValueAndDataSourceNullValue(ByVal pCell As GrapeCity.Win.MultiRow.Cell)
            ' Text and combo cells show and write "" in place of null, and number cells use 0D.
            ' Data bound to these cells then receives an empty string or zero instead of DBNull.
            ' Other cell types are untouched.
            Select Case True
                Case TypeOf pCell Is GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
                    pCell.Style.NullValue = String.Empty
                    pCell.Style.DataSourceNullValue = String.Empty
                Case TypeOf pCell Is GrapeCity.Win.MultiRow.InputMan.GcNumberCell
                    pCell.Style.NullValue = 0D
                    pCell.Style.DataSourceNullValue = 0D
                Case TypeOf pCell Is GrapeCity.Win.MultiRow.InputMan.GcComboBoxCell
                    pCell.Style.NullValue = String.Empty
                    pCell.Style.DataSourceNullValue = String.Empty
                Case Else
            End Select
        End Sub

        ''' <summary>指定されたグリッドのカード表示専用に設定された共通ショートカットキー操作に対する動作をすべて無効にします。
        ''' </summary>
        Public Shared Sub UnregisterShorcutKeyManagerCommonKeyActionForCardGridExclusive(ByVal pGcGrid As GrapeCity.Win.MultiRow.GcMultiRow)
            ' Walks every integer value from ViewMode.Default up to ViewMode.Row and unregisters
            ' the keys for each.
            For mode As GrapeCity.Win.MultiRow.ViewMode = GrapeCity.Win.MultiRow.ViewMode.Default To GrapeCity.Win.MultiRow.ViewMode.Row
                UnregisterShorcutKeyManagerCommonKeyActionForCardGridExclusive(pGcGrid, mode)
            Next
        End Sub
        ''' <summary>指定されたグリッドの指定された表示モード用カード表示専用に設定された共通ショートカットキー操作(Enter、Shift+Enter)に対する動作を無効にします。
        ''' </summary>
        Public Shared Sub UnregisterShorcutKeyManagerCommonKeyActionForCardGridExclusive(ByVal pGcGrid As GrapeCity.Win.MultiRow.GcMultiRow, ByVal pViewMode As GrapeCity.Win.MultiRow.ViewMode)
            ' Removes the Enter and Shift+Enter mappings for that view mode only; other shortcut
            ' keys keep their actions.
            pGcGrid.ShortcutKeyManager.Unregister(pViewMode, Keys.Enter)
            pGcGrid.ShortcutKeyManager.Unregister(pViewMode, Keys.Shift Or Keys.Enter)
        End Sub
        ''' <summary>指定されたグリッドの指定された表示モード用一覧表示専用に設定された共通ショートカットキー操作に対する動作をすべて無効にします。
        ''' </summary>
        Public Shared Sub UnregisterShorcutKeyManagerCommonKeyActionForListGridExclusive(ByVal pGcGrid As GrapeCity.Win.MultiRow.GcMultiRow, ByVal pViewMode As GrapeCity.Win.MultiRow.ViewMode)
            ' The list-grid variant removes the same two keys as the card-grid variant.
            UnregisterShorcutKeyManagerCommonKeyActionForCardGridExclusive(pGcGrid, pViewMode)
        End Sub
        ''' <summary>指定されたグリッドの全表示モード一覧表示専用に設定された共通ショートカットキー操作に対する動作をすべて無効にします。
        ''' </summary>
        Public Shared Sub UnregisterShorcutKeyManagerCommonKeyActionForListGridExclusive(ByVal pGcGrid As GrapeCity.Win.MultiRow.GcMultiRow)
            ' Unregisters the keys for every view mode from Default through Row.
            For mode As GrapeCity.Win.MultiRow.ViewMode = GrapeCity.Win.MultiRow.ViewMode.Default To GrapeCity.Win.MultiRow.ViewMode.Row
                UnregisterShorcutKeyManagerCommonKeyActionForListGridExclusive(pGcGrid, mode)
            Next
        End Sub


        ''' <summary>指定されたグリッドのカード表示専用に標準のショートカットキー操作を利用可能にする
        ''' </summary>
        Public Shared Sub RegisterShortcutKeyManagerCommonKeyActionForCardGridExclusive(ByVal pGcGrid As GrapeCity.Win.MultiRow.GcMultiRow)
            ' Registers the keys for every view mode from Default through Row.
            For mode As GrapeCity.Win.MultiRow.ViewMode = GrapeCity.Win.MultiRow.ViewMode.Default To GrapeCity.Win.MultiRow.ViewMode.Row
                RegisterShortcutKeyManagerCommonKeyActionForCardGridExclusive(pGcGrid, mode)
            Next
        End Sub
        ''' <summary>指定されたグリッドの指定された表示モード用カード表示専用に標準のショートカットキー操作を利用可能にする
        ''' (Enter:次のセルへ移動、Shift+Enter:前のセルへ移動)
        ''' </summary>
        Public Shared Sub RegisterShortcutKeyManagerCommonKeyActionForCardGridExclusive(ByVal pGcGrid As GrapeCity.Win.MultiRow.GcMultiRow, ByVal pViewMode As GrapeCity.Win.MultiRow.ViewMode)
            ' Enter moves to the next cell and Shift+Enter to the previous cell within the given
            ' view mode.
            pGcGrid.ShortcutKeyManager.Register(pViewMode, Global.GrapeCity.Win.MultiRow.SelectionActions.MoveToNextCell, Keys.Enter)
            pGcGrid.ShortcutKeyManager.Register(pViewMode, Global.GrapeCity.Win.MultiRow.SelectionActions.MoveToPreviousCell, Keys.Shift Or Keys.Enter)
        End Sub
        ''' <summary>指定されたグリッドの指定された表示モード用一覧表示専用に設定された共通のショートカットキー操作に対する動作を可能にします
        ''' </summary>
        Public Shared Sub RegisterShortcutKeyManagerCommonKeyActionForListGridExclusive(ByVal pGcGrid As GrapeCity.Win.MultiRow.GcMultiRow, ByVal pViewMode As GrapeCity.Win.MultiRow.ViewMode)
            ' The list-grid variant registers the same Enter and Shift+Enter actions as the
            ' card-grid variant.
            RegisterShortcutKeyManagerCommonKeyActionForCardGridExclusive(pGcGrid, pViewMode)
        End Sub
        ''' <summary>指定されたグリッドの全表示モード一覧表示専用に設定された共通のショートカットキー操作に対する動作を可能にします
        ''' </summary>
        Public Shared Sub RegisterShortcutKeyManagerCommonKeyActionForListGridExclusive(ByVal pGcGrid As GrapeCity.Win.MultiRow.GcMultiRow)
            ' Applies the list-grid registration to every view mode from Default through Row.
            For mode As GrapeCity.Win.MultiRow.ViewMode = GrapeCity.Win.MultiRow.ViewMode.Default To GrapeCity.Win.MultiRow.ViewMode.Row
                RegisterShortcutKeyManagerCommonKeyActionForListGridExclusive(pGcGrid, mode)
            Next
        End Sub

#Region " upDate Newer Version 関連 "
        ''' <summary>DEBUG - RELEASEの判定
        ''' </summary>
        ''' <remarks></remarks>
        Public Shared Property netFunctionDebugFlag As Boolean = False

        ''' <summary>自身のGUID
        ''' </summary>
        ''' <remarks></remarks>
        Private Shared _guid As System.Runtime.InteropServices.GuidAttribute = Nothing

        ''' <summary>自身のGUID情報を返す
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Friend Shared Function getGUID() As String
            ' The entry assembly's GuidAttribute is read once and cached in _guid. The entry
            ' assembly must carry that attribute, otherwise _guid stays Nothing and reading Value
            ' fails.
            If _guid Is Nothing Then
                Dim selfAssembly As Assembly = Assembly.GetEntryAssembly()
                _guid = CType(Attribute.GetCustomAttribute(selfAssembly, GetType(GuidAttribute)), GuidAttribute)
            End If

            Return _guid.Value
        End Function

        ''' <summary>最新バージョンの有無を確認する
        ''' </summary>
        ''' <param name="japaneseProductName">日本語プログラム名称  ex)パスコンテナ</param>
        ''' <remarks>Usage)
        ''' Dim netShareFunc As New GalveTor.Share.ShareMethods
        ''' netShareFunc.applicationUpdateCheck("日本語プログラム名称")
        ''' </remarks>
        Public Shared Sub applicationUpdateCheck(ByVal japaneseProductName As String)
            ' Starts the shared worker. Calling again while a check is still running throws,
            ' because a BackgroundWorker can't run twice at once.
            applicationUpdateCheckWorker.RunWorkerAsync(japaneseProductName)
        End Sub

        ''' <summary>クラスワーカー
        ''' </summary>
        ''' <remarks></remarks>
        Private Shared WithEvents applicationUpdateCheckWorker As New System.ComponentModel.BackgroundWorker

        ''' <summary>DoWork
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks>
        ''' BackgroundWorkerクラスを用いて非同期に確認処理をおこなう
        ''' </remarks>
        Private Shared Sub applicationUpdateCheckWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles applicationUpdateCheckWorker.DoWork
            ' Runs on a worker thread. Every early return or swallowed exception leaves e.Result
            ' as Nothing, which RunWorkerCompleted treats as "nothing to report".
            Try
                If Not IsNetworkConnection() Then Return

                Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
                '引数の型をチェック
                If TypeOf e.Argument IsNot String Then Throw New ArgumentException()

                Dim japaneseProductName As String = CType(e.Argument, String)

                ' True means the server reported a newer version and getVersion now holds its
                ' text.
                Dim b As Boolean = isNotApplicationLatestVersion()

                ' The flag and product name travel to RunWorkerCompleted together in one list,
                ' because DoWork can hand over only one result object.
                Dim argument As New List(Of Object)
                argument.Add(b)
                argument.Add(japaneseProductName)

                '結果を格納
                e.Result = argument
            Catch ex As Exception
                '不要な例外は発生させない
            End Try
        End Sub

        ''' <summary>RunWorkerCompleted
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Shared Sub applicationUpdateCheckWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles applicationUpdateCheckWorker.RunWorkerCompleted
            ' Raised after DoWork, on the thread that started the worker when it has a UI
            ' synchronization context. The dialogs below are therefore shown from there.
            Try
                If TypeOf e.Result IsNot List(Of Object) Then
                    Throw New ArgumentException
                End If

                Dim argument As List(Of Object) = DirectCast(e.Result, List(Of Object))

                ' Any result that is not exactly [Boolean, String] is rejected. The exception is
                ' swallowed below, so the check ends silently.
                If Not (argument.Count = 2) OrElse
                   Not (TypeOf argument(0) Is Boolean) OrElse
                   Not (TypeOf argument(1) Is String) Then
                    Throw New ArgumentException
                End If

                ' No newer version: nothing is shown.
                If Not CType(argument(0), Boolean) Then
                    Return
                End If
                Dim japaneseProductName As String = CType(argument(1), String)

                Dim dres As DialogResult

                ' The confirmation dialog receives getVersion, which isNotApplicationLatestVersion
                ' filled in on the worker thread before this handler ran.
                Using dlg As New UpdateConfirm(getVersion)
                    dres = dlg.ShowDialog(Form.ActiveForm)
                End Using

                'バージョンアップチェック
                If dres = Windows.Forms.DialogResult.Yes Then
                    ' The download starts only when the user answers Yes.
                    updateProgramDownload(japaneseProductName)
                End If

            Catch ex As Exception
                '不要な例外は発生させない
            End Try
        End Sub

        ''' <summary>DEBUG - RELEASE
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <MethodImpl(MethodImplOptions.NoInlining Or MethodImplOptions.NoOptimization)> _
        Private Shared Function isNotApplicationLatestVersion() As Boolean
            ' Makes two requests to the same endpoint, first check_version, then get_version. The
            ' second runs only when the first answers "true", compared case-insensitively. The
            ' debug flag switches both to the debug URL.
            Dim targetURL As String = String.Empty

            If netFunctionDebugFlag Then
                targetURL = Constant.DEBUG_PROGRAM_UPDATE_CHECK_URL
            Else
                targetURL = Constant.PROGRAM_UPDATE_CHECK_URL
            End If

            'バージョンなどは毎回取得すべき

            '現在のバージョン
            Dim currentVersion As String = My.Application.Info.Version.ToString()

            'URL
            Dim url As String = targetURL & "?process=check_version&guid=" & getGUID() & "&version=" & currentVersion
            Dim responseString As String = String.Empty

            Using wc As New System.Net.WebClient
                ' DownloadData throws on network or HTTP errors. The caller's DoWork swallows
                ' them, so a failed check shows nothing.
                Dim resData As Byte() = wc.DownloadData(url)
                responseString = System.Text.Encoding.UTF8.GetString(resData)
            End Using

            If Not String.Equals(responseString, "true", StringComparison.OrdinalIgnoreCase) Then
                Return False
            End If

            'バージョン情報取得
            url = targetURL & "?process=get_version&guid=" & getGUID()
            Using wc As New System.Net.WebClient
                Dim resData As Byte() = wc.DownloadData(url)
                ' Stored in the shared getVersion field, which later feeds the confirmation dialog
                ' and the download file name.
                getVersion = System.Text.Encoding.UTF8.GetString(resData)
            End Using

            Dim versionArr() As String = getVersion.Split("."c)
            'ダメだった場合はAPP情報を閉じ
            If versionArr.Length <> 4 Then
                'バージョン情報取得異常動作
                Throw New Exception("最新バージョン情報取得エラー")
            End If

            Return True
        End Function

        ''' <summary>新しいバージョンが有る場合の返信を保持
        ''' </summary>
        ''' <remarks></remarks>
        Private Shared getVersion As String = "0.0.0.0"


        ''' <summary>最新アプリダウンロード処理
        ''' </summary>
        ''' <remarks> MSDN
        ''' http://msdn.microsoft.com/ja-jp/library/ms144207(v=vs.90).aspx
        ''' </remarks>
        Private Shared Sub updateProgramDownload(ByVal japaneseProductName As String)

            ' Asks for a save location and downloads the update package there asynchronously while
            ' a modal progress form is shown.
            Using sfd As New SaveFileDialog()

                '初期フォルダの指定
                '[ユーザーズ ダウンロード]%USERPROFILE%\Downloads
                Dim foldarName As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\Downloads\"

                sfd.FileName = japaneseProductName & getVersion.Replace(".", "") & ".zip"
                sfd.InitialDirectory = foldarName

                'ファイルの種類を指定
                sfd.Filter = "zipファイル(*.zip)|*.zip"
                'ダイアログのタイトルを指定
                sfd.Title = "保存先のファイルを選択してください"
                'ダイアログを閉じる前に現在のディレクトリを復元する
                sfd.RestoreDirectory = True
                '既に存在するファイル名を指定したとき警告する
                'デフォルトでTrueなので指定する必要はない
                sfd.OverwritePrompt = True
                '存在しないパスが指定されたとき警告を表示する
                'デフォルトでTrueなので指定する必要はない
                sfd.CheckPathExists = True
                'ダイアログを表示する        
                If sfd.ShowDialog(Form.ActiveForm) = DialogResult.OK Then
                    'ダウンロードパスを保持する
                    saveFilePath = sfd.FileName
                    ' The same debug/release URL switch as the version check, with the
                    ' update_program_download process.
                    Dim targetURL As String = String.Empty

                    If netFunctionDebugFlag Then
                        targetURL = Constant.DEBUG_PROGRAM_UPDATE_CHECK_URL
                    Else
                        targetURL = Constant.PROGRAM_UPDATE_CHECK_URL
                    End If

                    targetURL = targetURL & "?process=update_program_download&guid=" & getGUID()

                    'URIに変換
                    Dim targetUri As Uri = New Uri(targetURL)

                    ' The WebClient is created once, with its handlers attached once. Repeated
                    ' downloads reuse it without subscribing the events a second time.
                    If downloadClient Is Nothing Then
                        downloadClient = New System.Net.WebClient()
                        AddHandler downloadClient.DownloadProgressChanged, AddressOf downloadClient_DownloadProgressChanged
                        AddHandler downloadClient.DownloadFileCompleted, AddressOf downloadClient_DownloadFileCompleted
                    End If

                    'ダウンロード開始
                    downloadClient.DownloadFileAsync(targetUri, saveFilePath)

                    ' The progress form is created once and reused. A form shown with ShowDialog
                    ' is hidden, not disposed, when closed, so it can be shown again.
                    If progresForm Is Nothing Then
                        progresForm = New DownloadProgres()
                    End If

                    ' ShowDialog keeps processing messages, so the progress and completion events
                    ' still reach the form. The completion handler closes it, which ends this
                    ' call.
                    Dim result As System.Windows.Forms.DialogResult = progresForm.ShowDialog(Form.ActiveForm)

                    Select Case result
                        ' Abort from the progress form cancels the running download.
                        ' DownloadFileCompleted then sees e.Cancelled.
                        Case System.Windows.Forms.DialogResult.Abort
                            downloadClient.CancelAsync()
                    End Select

                End If
            End Using
        End Sub

        ''' <summary>ダウンロード状況 WebClient
        ''' </summary>
        ''' <remarks></remarks>
        Private Shared downloadClient As System.Net.WebClient = Nothing

        ''' <summary>ダウンロード状況 Form
        ''' </summary>
        ''' <remarks></remarks>
        Private Shared progresForm As DownloadProgres = Nothing

        ''' <summary>ダウンロード場所の保持
        ''' </summary>
        ''' <remarks></remarks>
        Private Shared saveFilePath As String = String.Empty

        Private Shared Sub downloadClient_DownloadProgressChanged(ByVal sender As Object,
                                                                 ByVal e As System.Net.DownloadProgressChangedEventArgs)
            ' The range is reset on every event, then the bar is set to the reported percentage,
            ' from 0 to 100.
            With progresForm
                .ProgressBarDownload.Minimum = 0
                .ProgressBarDownload.Maximum = 100
                .ProgressBarDownload.Value = e.ProgressPercentage
            End With
        End Sub

        Private Shared Sub downloadClient_DownloadFileCompleted(sender As Object,
                                                              e As System.ComponentModel.AsyncCompletedEventArgs)

            ' Closing the form ends the modal ShowDialog in updateProgramDownload, for every
            ' outcome.
            If progresForm IsNot Nothing Then
                progresForm.Close()
            End If

            ' A cancelled download ends silently. An error is shown to the user. Only success goes
            ' on to the confirmation below.
            If e.Cancelled Then
                Return
            Else

                If e.Error IsNot Nothing Then
                    MyMessage.MessageShow(e.Error)
                    Return
                End If
            End If

            ' On Yes, Explorer opens with the downloaded file selected; the quotes keep paths
            ' containing spaces intact. The application then exits.
            If (MyMessage.MessageShowForEnum(MessageEnum.EnumMessage.C00401, Nothing) = Windows.Forms.DialogResult.Yes) Then

                System.Diagnostics.Process.Start("EXPLORER.EXE", "/select,""" + saveFilePath + """")
                System.Windows.Forms.Application.Exit()

            End If

        End Sub
#End Region

#Region " newNotification Check 関連 "

        ''' <summary>最新情報の存在確認
        ''' </summary>
        ''' <param name="lastNotificationCheckDate">最後に最新情報の存在確認をした日時</param>
        ''' <param name="postAction">終了後処理するアクション</param>
        ''' <remarks>Usage)
        ''' Dim netShareFunc As New GalveTor.Share.ShareMethods
        ''' netShareFunc.newNotificationCheck("前回確認日時", AddressOf 終了後処理するアクション)
        ''' </remarks>
        Public Shared Sub newNotificationCheck(ByVal lastNotificationCheckDate As DateTime, ByVal postAction As Action(Of Boolean))
            ' The date and callback are packed into one list, because RunWorkerAsync accepts a
            ' single argument.
            Dim argument As New List(Of Object)
            With argument
                .Add(lastNotificationCheckDate)
                .Add(postAction)
            End With
            ' Uses its own worker, so it can run alongside an update check, but not twice at the
            ' same time.
            newNotificationCheckWorker.RunWorkerAsync(argument)
        End Sub

        ''' <summary>クラスワーカー
        ''' </summary>
        ''' <remarks></remarks>
        Private Shared WithEvents newNotificationCheckWorker As New System.ComponentModel.BackgroundWorker

        ''' <summary>DoWork
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Shared Sub newNotificationCheckWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles newNotificationCheckWorker.DoWork
            ' When offline, or on any failure, e.Result stays Nothing. The completed handler then
            ' fails its type check and postAction is never invoked.
            Try
                If Not IsNetworkConnection() Then Return

                Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
                '引数の型をチェック
                If TypeOf e.Argument IsNot List(Of Object) Then Throw New ArgumentException()

                '引数につめた内容を取得
                Dim argument As List(Of Object) = DirectCast(e.Argument, List(Of Object))
                ' The argument must be exactly [DateTime, Action(Of Boolean)], the shape built by
                ' newNotificationCheck.
                If Not (argument.Count = 2) OrElse _
                   Not (TypeOf argument(0) Is DateTime) OrElse _
                   Not (TypeOf argument(1) Is Action(Of Boolean)) Then
                    Throw New ArgumentException()
                End If

                Dim lastNotificationCheckDate As DateTime = CType(argument(0), DateTime)

                Dim b As Boolean = isNewNotificationExists(lastNotificationCheckDate)

                Dim result As New List(Of Object)
                result.Add(b)
                ' The callback is passed through unchanged so RunWorkerCompleted can call it on
                ' the starting thread.
                result.Add(argument(1))

                '結果を格納
                e.Result = result
            Catch ex As Exception
                '不要な例外は発生させない
            End Try
        End Sub

        ''' <summary>RunWorkerCompleted
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Shared Sub newNotificationCheckWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles newNotificationCheckWorker.RunWorkerCompleted
            ' Shows the notification dialog only when the server reported something new.
            ' postAction then receives True only if the user answered Yes, and False otherwise.
            Try
                If TypeOf e.Result IsNot List(Of Object) Then
                    Throw New ArgumentException
                End If

                Dim argument As List(Of Object) = DirectCast(e.Result, List(Of Object))

                If Not (argument.Count = 2) OrElse _
                   Not (TypeOf argument(0) Is Boolean) OrElse _
                   Not (TypeOf argument(1) Is Action(Of Boolean)) Then
                    Throw New ArgumentException
                End If

                Dim bIsNewNotificationExists As Boolean = False

                ' When nothing new exists, no dialog appears and bIsNewNotificationExists stays
                ' False.
                If CType(argument(0), Boolean) Then
                    Dim dres As DialogResult

                    Using dlg As New NotificationConfirm
                        dres = dlg.ShowDialog(Form.ActiveForm)
                    End Using

                    bIsNewNotificationExists = (dres = Windows.Forms.DialogResult.Yes)
                End If

                Dim postAction As Action(Of Boolean) = CType(argument(1), Action(Of Boolean))
                ' Exceptions thrown by postAction are swallowed by the Catch below, like every
                ' other error in this handler.
                postAction.Invoke(bIsNewNotificationExists)

            Catch ex As Exception
                '不要な例外は発生させない
            End Try
        End Sub

        ''' <summary>最新情報が存在するかを返す
        ''' </summary>
        ''' <param name="lastNotificationCheckDate">最後に最新情報の存在確認をした日時</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Shared Function isNewNotificationExists(ByVal lastNotificationCheckDate As DateTime) As Boolean
            ' In a .NET custom format, '/' and ':' are replaced by the current culture's date and
            ' time separators. The exact text sent therefore depends on the machine's culture.
            Dim lastNotificationCheckDateStr As String = lastNotificationCheckDate.ToString("yyyy/MM/dd HH:mm:ss")

            '指定日時以降に最新情報が更新されたかどうか
            Dim targetURL As String = String.Empty

            If netFunctionDebugFlag Then
                targetURL = Constant.DEBUG_NOTIFICATION_URL
            Else
                targetURL = Constant.NOTIFICATION_URL
            End If

            ' The formatted date is appended to the query string as is, without URL encoding.
            targetURL = targetURL & "?process=is_new_notification_exists&last_notification_check_date=" & lastNotificationCheckDateStr


            Dim responseString As String
            Using wc As New System.Net.WebClient
                Dim resData As Byte() = wc.DownloadData(targetURL)
                responseString = System.Text.Encoding.UTF8.GetString(resData)
            End Using

            ' Unlike the version check, this comparison is exact and case-sensitive: only "true"
            ' counts.
            Return responseString = "true"
        End Function

#End Region

#Region "ShowフォームのみのAddOwnerを使用しないように考えた"
        ''' <summary>ShowFormCollectionにのみ存在するか確認をしてShowを実行する
        ''' </summary>
        Public Shared Function fncShowFormCheckOnce(ByVal pShowForms As FormCollection, ByVal pForm As Form, ByVal pParentsForm As Form) As Boolean
            ' Shows pForm only if no open form of the same exact type exists. Otherwise the
            ' existing form is activated and False is returned, and pForm is never shown, so the
            ' caller still owns it.
            For Each f As Form In pShowForms
                If f.GetType = pForm.GetType Then
                    'パスコンテナとか
                    f.Activate()

                    Return False
                End If
            Next

            ' Shown modeless with pParentsForm as owner, so it stays in front of its owner and
            ' closes with it.
            pForm.Show(pParentsForm)

            Return True
        End Function
#End Region

#Region "Saveの事前シリアライズ処理"

        ''' <summary>シリアライズしてtargetFile[input]にSave処理
        ''' </summary>
        ''' <param name="pFormOwner"></param>
        ''' <param name="pStrAssemblyProgramName"></param>
        ''' <param name="pStrInitialDirectoryPass"></param>
        ''' <param name="pStrInitialFileNameExtra"></param>
        ''' <param name="pStrExtension"></param>
        ''' <param name="pObjSaveData"></param>
        ''' <param name="pStrMySettingFolerPass"></param>
        ''' <remarks></remarks>
        Public Shared Function fncSaveToInputData(ByVal pFormOwner As Form, ByVal pStrAssemblyProgramName As String, ByVal pStrInitialDirectoryPass As String, ByVal pStrInitialFileNameExtra As String,
                                                  ByVal pStrExtension As String, ByVal pObjSaveData As Object, ByRef pStrMySettingFolerPass As String) As System.Windows.Forms.DialogResult

            ' The result is the dialog's answer. Only OK writes the file, updates
            ' pStrMySettingFolerPass and shows the completion message; Cancel changes nothing.
            Dim dlgResll As System.Windows.Forms.DialogResult = Windows.Forms.DialogResult.None

            Using dlg As SaveFileDialog = GalveTor.GsIO.FileIOSn.CreateSaveTextFileDialog(String.Empty)
                dlg.InitialDirectory = pStrInitialDirectoryPass
                dlg.DefaultExt = pStrExtension
                ' For example, program "Prog", extra "A" and extension "dat" give the filter
                ' "Prog保存ファイル|*.dat" and the default name "Prog_A.dat".
                dlg.Filter = String.Format("{0}|*.{1}", pStrAssemblyProgramName & "保存ファイル", pStrExtension)
                dlg.FileName = String.Format("{0}_{1}.{2}", pStrAssemblyProgramName, pStrInitialFileNameExtra, pStrExtension)
                dlgResll = dlg.ShowDialog(pFormOwner)

                Select Case dlgResll
                    Case Windows.Forms.DialogResult.Cancel

                    Case Windows.Forms.DialogResult.OK
                        'シリアライズへ
                        GalveTor.GsIO.FileIOSn.SaveToBinaryFile(pObjSaveData, dlg.FileName)
                        pStrMySettingFolerPass = Path.GetDirectoryName(dlg.FileName)
                        MyMessage.MessageShowForEnum(MessageEnum.EnumMessage.I00004, Nothing)

                End Select

            End Using
            Return dlgResll
        End Function

        ''' <summary>デシリアライズしてtargetData[input]に渡すData設定・上書き更新
        ''' </summary>
        ''' <param name="pFormOwner"></param>
        ''' <param name="pStrAssemblyProgramName"></param>
        ''' <param name="pStrInitialDirectoryPass"></param>
        ''' <param name="pStrExtension"></param>
        ''' <param name="pObjReadData"></param>
        ''' <param name="pfnc"></param>
        ''' <param name="pStrMySettingFolerPass"></param>
        ''' <remarks></remarks>
        Public Shared Function fncLoadToInputData(ByVal pFormOwner As Form, ByVal pStrAssemblyProgramName As String, ByVal pStrInitialDirectoryPass As String, ByVal pStrExtension As String, ByRef pObjReadData As Object,
                                                  ByRef pStrMySettingFolerPass As String, ByVal pfnc As fncDelegate) As System.Windows.Forms.DialogResult
            ' First asks the user to confirm loading. The answer No returns DialogResult.None
            ' without opening a file dialog.
            Dim dlgRes As System.Windows.Forms.DialogResult = Windows.Forms.DialogResult.None

            Dim dlgRes2 As System.Windows.Forms.DialogResult = MyMessage.MessageShowForEnum(MessageEnum.EnumMessage.C00107, Nothing)

            If dlgRes2 = Windows.Forms.DialogResult.No Then Return dlgRes

            Using dlg As New OpenFileDialog
                dlg.InitialDirectory = pStrInitialDirectoryPass
                dlg.DefaultExt = pStrExtension
                dlg.Filter = String.Format("{0}|*.{1}", pStrAssemblyProgramName & "読込ファイル", pStrExtension)

                dlgRes = dlg.ShowDialog(pFormOwner)

                Select Case dlgRes
                    Case Windows.Forms.DialogResult.Cancel
                    Case Windows.Forms.DialogResult.OK

                        Try
                            ' Reads the file, records its folder in the ByRef
                            ' pStrMySettingFolerPass, then passes the object to pfnc for the
                            ' caller to apply.
                            pObjReadData = GalveTor.GsIO.FileIOSn.OpenFromBinaryFile(dlg.FileName)
                            pStrMySettingFolerPass = Path.GetDirectoryName(dlg.FileName)

                            'コピー先にデータを入れるDelegate
                            pfnc.Invoke(pObjReadData)

                            MyMessage.MessageShowForEnum(MessageEnum.EnumMessage.I00004, Nothing)

                        Catch ex As Exception

                            'ファイル書式指定
                            Dim strFormat As String() = {"選択した", vbCrLf & "ファイルが破損している可能性があります。"}
                            ' Any failure, whether in reading or inside pfnc, shows a
                            ' possibly-damaged-file error and returns None. pObjReadData may
                            ' already hold the loaded object if the failure came from pfnc.
                            MyMessage.MessageShowForEnum(MessageEnum.EnumMessage.E08007, strFormat)
                            dlgRes = Windows.Forms.DialogResult.None
                            Return dlgRes

                        End Try

                End Select
            End Using

            Return dlgRes
        End Function

        ''' <summary>
        ''' Callback used by fncLoadToInputData to hand the deserialized object to the caller.
        ''' </summary>
        Public Delegate Sub fncDelegate(ByVal objData As Object)

#End Region


#Region "監査メッセージ関連()"
        ''' <summary>
        ''' Asks for confirmation only when the user closes the form. It returns False on No and
        ''' True for every other answer or close reason. The caller must set e.Cancel itself, since
        ''' e is only read.
        ''' </summary>
        Public Shared Function fncFormClosingCommonProcess(ByVal e As System.Windows.Forms.FormClosingEventArgs) As Boolean
            Select Case e.CloseReason
                Case CloseReason.UserClosing
                    Dim dlgRes As System.Windows.Forms.DialogResult = MyMessage.MessageShowForEnum(MessageEnum.EnumMessage.C00101, Nothing)
                    If dlgRes = Windows.Forms.DialogResult.No Then
                        Return False
                    End If
                Case Else
            End Select

            Return True
        End Function
#End Region


        ''' <summary>
        '''  Version関連ダイアログの初期化
        ''' </summary>
        ''' <remarks></remarks>
        Public Shared Sub subVersionDialogInitialize(ByVal pShikibetuNo As String, ByVal pFlgTrial As Boolean, ByVal pImageIcon As System.Drawing.Icon)
            ' Stores the three values in shared AppProperty settings, where the version dialogs
            ' read them.
            AppProperty.AppCompanyProductNo_TALRITECSeries = pShikibetuNo
            AppProperty.AppTrial_Period = pFlgTrial
            AppProperty.AppIcon = pImageIcon
        End Sub

#Region "Aceess2010の対応にミドルウェアが対応するまでの間暫定的に作成させるサブルーチン"
        ''' <summary>電線CADマスターデータの取得とフォームへの組み込み
        ''' </summary>
        ''' <param name="pStrJetProvider"></param>
        ''' <param name="pTALRITECDataDir"></param>
        ''' <param name="pMDBBackupPass"></param>
        ''' <param name="AppSet"></param>
        ''' <param name="pKinsen"></param>
        ''' <param name="pEnsen"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function TALRITECDataSetInitialize(ByVal pStrJetProvider As String, ByVal pTALRITECDataDir As String, ByVal pMDBBackupPass As String,
                                                    ByRef AppSet As DataSet,
                                                    Optional ByVal pKinsen As Boolean = False,
                                                    Optional ByVal pEnsen As Boolean = False,
                                                    Optional ByVal pWire As Boolean = False,
                                                    Optional ByVal pPowerLine As Boolean = False) As Boolean

            ' The order is: build the list of master tables, validate it against the data
            ' directory and backup, load the tables, then register them in AppSet. False means
            ' validation failed and AppSet was not changed.
            Dim TmpTables As GalveTor.Collections.CollectionEx = Nothing
            Dim DataList As List(Of KeyValuePair(Of String, String)) = Nothing
            'マスターデータをリストに格納
            DataList = Business.GetMasterDataList(pStrJetProvider, pTALRITECDataDir, pKinsen, pEnsen, pWire, pPowerLine)

            'バックアップ実施・データリストに漏れ・TALRITEC_BK.MDBが失われている場合
            If Not GalveTor.Share.Business.CheckMasterData(DataList, pTALRITECDataDir, pMDBBackupPass) Then Return False

            'マスターデータを取得
            TmpTables = GalveTor.Share.Business.GetMasterTables(pStrJetProvider, pTALRITECDataDir, DataList)

            'マスターデータをAppSetに登録
            GalveTor.Share.Business.RegistryDataTableForAppSet(TmpTables, AppSet)

            Return True
        End Function

        ''' <summary>電線CADマスターデータの取得とフォームへの組み込み(Password設定により分岐)
        ''' </summary>
        ''' <param name="pStrJetProvider"></param>
        ''' <param name="pTALRITECDataDir"></param>
        ''' <param name="pMDBBackupPass"></param>
        ''' <param name="AppSet"></param>
        ''' <param name="pPassword"></param>
        ''' <param name="pKinsen"></param>
        ''' <param name="pEnsen"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function TALRITECDataSetInitialize(ByVal pStrJetProvider As String, ByVal pTALRITECDataDir As String, ByVal pMDBBackupPass As String,
                                                    ByRef AppSet As DataSet, ByVal pPassword As String,
                                                    Optional ByVal pKinsen As Boolean = False,
                                                    Optional ByVal pEnsen As Boolean = False,
                                                    Optional ByVal pWire As Boolean = False,
                                                    Optional ByVal pPowerLine As Boolean = False,
                                                    Optional ByVal pTowerBuzai As Boolean = False) As Boolean


            ' Same sequence as the other overload, with an extra optional table flag. The password
            ' is passed only to the step that loads the tables.
            Dim TmpTables As GalveTor.Collections.CollectionEx = Nothing
            Dim DataList As List(Of KeyValuePair(Of String, String)) = Nothing

            'マスターデータをリストに格納
            DataList = Business.GetMasterDataList(pStrJetProvider, pTALRITECDataDir, pKinsen, pEnsen, pWire, pPowerLine, pTowerBuzai)

            'バックアップ実施・データリストに漏れ・TALRITEC_BK.MDBが失われている場合
            If Not GalveTor.Share.Business.CheckMasterData(DataList, pTALRITECDataDir, pMDBBackupPass) Then Return False

            'マスターデータを取得
            TmpTables = GalveTor.Share.Business.GetMasterTables(pStrJetProvider, pTALRITECDataDir, DataList, pPassword)

            'マスターデータをAppSetに登録
            GalveTor.Share.Business.RegistryDataTableForAppSet(TmpTables, AppSet)

            Return True
        End Function

#End Region


    End Class
End Namespace
