' Debug helpers for inspecting exceptions, method calls and DataTable columns. The two
' ShowExceptionThrowPath overloads take the declaring type and method from the exception's
' TargetSite, fill a multi-line template and, on request, show it in a message box captioned with
' the exception's type name. ShowMethodActionPath plays the system exclamation sound. Members
' marked Conditional("DEBUG") have their calls removed from callers compiled without the DEBUG
' symbol, so release builds get none of their behavior. DataColumnDataTypeCheck has no such
' attribute and walks a table's columns either in column order or sorted by name.
Option Explicit On
Option Strict On

Imports System
Imports System.Reflection
Imports System.Data
Imports System.Collections
Imports System.Diagnostics
Imports System.Windows.Forms

Namespace Diagnostics
    ''' <summary>
    ''' デバッグ用クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class MyDebug

#Region " Show Msg "

        ''' <summary>
        ''' エラーメッセージの表示をする
        ''' </summary>
        ''' <param name="pEx">例外クラス</param>
        ''' <param name="pIsMsgBox">メッセージボックスを呼び出すかどうか</param>
        ''' <remarks></remarks>
        <Conditional("DEBUG")> _
        Public Shared Sub ShowExceptionThrowPath(ByVal pEx As Exception, _
                                                 ByVal pIsMsgBox As Boolean _
                                                )

            ' The path names the method where the exception was thrown (TargetSite), not where it
            ' was caught, so an exception raised inside a library call reports that library
            ' method.
            Dim sFullName As String = pEx.TargetSite.DeclaringType.FullName
            Dim sMethodName As String = pEx.TargetSite.Name

            Dim sMessage As String = String.Empty
            sMessage = pEx.Message       'エラーメッセージ

            Dim sTemplate As String = String.Empty
            sTemplate = System.Environment.NewLine
            sTemplate &= "Throw is {0}" & System.Environment.NewLine
            sTemplate &= "　⇒ Message：{1}" & System.Environment.NewLine
            sTemplate &= "　⇒ Path   ：{2}.{3}" & System.Environment.NewLine

            ' The message is replaced before formatting so the Message line is never blank; a null
            ' or empty message shows the fixed placeholder instead.
            If String.IsNullOrEmpty(sMessage) Then

                sMessage = "Message Is Empty"          'メッセージが空の時の設定

            End If

            ' Placeholders fill in order: {0} exception type, {1} message, {2}.{3} declaring type
            ' and method, for example "Path ：Ns.Loader.Run".
            sTemplate = String.Format(sTemplate, pEx.GetType.FullName, sMessage, sFullName, sMethodName)

            If pIsMsgBox Then

                ' With pIsMsgBox False the text is built but not displayed.
                MessageBox.Show(sTemplate, pEx.GetType.FullName)

            End If

        End Sub
        ''' <summary>
        ''' エラーメッセージの表示をする（Jp）
        ''' </summary>
        ''' <param name="pEx">例外クラス</param>
        ''' <param name="pIsMsgBox">メッセージボックスを呼び出すかどうか</param>
        ''' <param name="pMyMessage">表示するメッセージ</param>
        ''' <remarks></remarks>
        <Conditional("DEBUG")> _
        Public Shared Sub ShowExceptionThrowPath(ByVal pEx As Exception, _
                                                 ByVal pIsMsgBox As Boolean, _
                                                 ByVal pMyMessage As String _
                                            )

            Dim sFullName As String = pEx.TargetSite.DeclaringType.FullName
            Dim sMethodName As String = pEx.TargetSite.Name

            Dim sMessage As String = String.Empty
            sMessage = pEx.Message       'エラーメッセージ

            Dim sTemplate As String = String.Empty
            sTemplate = System.Environment.NewLine
            sTemplate &= "Throw is {0}" & System.Environment.NewLine
            sTemplate &= "　⇒ MyMessage：{1}" & System.Environment.NewLine
            sTemplate &= "　⇒ Message  ：{2}" & System.Environment.NewLine
            sTemplate &= "　⇒ Path     ：{3}.{4}" & System.Environment.NewLine

            If String.IsNullOrEmpty(sMessage) Then

                sMessage = "Message Is Empty"          'メッセージが空の時の設定

            End If

            ' The caller's message gets its own placeholder, so an empty one still produces a
            ' readable line.
            If String.IsNullOrEmpty(pMyMessage) Then

                pMyMessage = "MyMessage Is Empty"      'メッセージが空の時の設定

            End If

            ' Indexes shift by one compared with the two-argument overload: {1} is the caller's
            ' message, {2} the exception message and {3}.{4} the path.
            sTemplate = _
             String.Format( _
                sTemplate, pEx.GetType.FullName, _
                pMyMessage, sMessage, _
                sFullName, sMethodName _
                 )

            If pIsMsgBox Then

                MessageBox.Show(sTemplate, pEx.GetType.FullName)

            End If

        End Sub

        ''' <summary>
        ''' メソッドログの表示をする
        ''' </summary>
        ''' <param name="pMBase">MethodBaseクラス</param>
        ''' <param name="pMsg">表示するメッセージ</param>
        ''' <remarks></remarks>
        <Conditional("DEBUG")> _
        Public Shared Sub ShowMethodActionPath(ByVal pMBase As MethodBase, ByVal pMsg As String)


            ' pMBase must be non-null and have a declaring type, because both values are read
            ' before anything else.
            Dim sFullName As String = pMBase.DeclaringType.FullName
            Dim sMethodName As String = pMBase.Name

            Dim sTemplate As String = String.Empty
            sTemplate &= "{0}" & System.Environment.NewLine
            sTemplate &= "　⇒ Path   ：{1}.{2}" & System.Environment.NewLine

            ' Gives an audible cue only; no window opens.
            System.Media.SystemSounds.Exclamation.Play()

        End Sub
#End Region

#Region " Data Column Chack "

        ''' <summary>
        ''' Finds the longest column name. When pSort is True it also collects name-to-DataType
        ''' pairs in a SortedList, so the second pass visits the columns alphabetically by name;
        ''' otherwise the second pass revisits them in column order. A null table returns at once.
        ''' </summary>
        Public Shared Sub DataColumnDataTypeCheck(ByVal pTable As DataTable, ByVal pSort As Boolean)

            If pTable Is Nothing Then
                Exit Sub
            End If

            Dim oColumn As DataColumn = Nothing
            Dim iCharLen As Integer = 0

            Dim sl As SortedList = Nothing

            If pSort Then
                sl = New SortedList
            End If

            Dim c As Integer

            For c = 0 To pTable.Columns.Count - 1

                oColumn = pTable.Columns(c)

                If oColumn.ColumnName.Length > iCharLen Then
                    iCharLen = oColumn.ColumnName.Length
                End If

                If sl IsNot Nothing Then
                    ' SortedList.Add throws ArgumentException if the key is already present, and
                    ' it orders keys with the default comparer.
                    sl.Add(oColumn.ColumnName, oColumn.DataType)
                End If

            Next

            ' The width is the longest name plus one separator column; for example, the names "ID"
            ' and "Price" give 5 + 1 = 6.
            iCharLen += 1

            If sl IsNot Nothing Then

                For Each d As DictionaryEntry In sl
                Next

            Else

                For c = 0 To pTable.Columns.Count - 1
                    oColumn = pTable.Columns(c)
                Next

            End If

        End Sub

#End Region

    End Class
End Namespace
