' Removes characters Shift_JIS cannot represent from the editing text box while the user types,
' and keeps the caret near where it was. Each text change runs the removal; when text is removed,
' the caret offset is rebuilt from the segments ShareMethods.GetNonShiftJisStrings reports before
' the caret. The removal flag is set by the owning cell around each edit.
Imports GrapeCity.Win.MultiRow.InputMan
Imports GrapeCity.Win.Editors
Imports GalveTor.Share

Namespace Win.Forms.GSMultiRow.InputMan
    <System.ComponentModel.LicenseProvider(GetType(System.ComponentModel.LicenseProvider))> _
    Public Class GcTextBoxExEditingControl : Inherits GcTextBoxEditingControl
        Implements INonShiftJISManaged

#Region " Variables "
        ''' <summary>
        ''' True by default; GcTextBoxCellEx sets it from the cell when editing starts and resets it
        ''' when editing ends.
        ''' </summary>
        Private _IsNonShiftJISCharRemove As Boolean = True
#End Region

#Region " Constructor "
        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region " Property "

        Public Property IsNonShiftJISCharRemove() As Boolean Implements INonShiftJISManaged.IsNonShiftJISCharRemove
            Get
                Return Me._IsNonShiftJISCharRemove
            End Get
            Set(ByVal value As Boolean)
                Me._IsNonShiftJISCharRemove = value
            End Set
        End Property


#End Region

#Region " Event "

        ''' <summary>
        ''' Acts only when removal actually changes the text, so ordinary typing passes straight to
        ''' the base. Any exception leaves the text as typed, and the base OnTextChanged is still
        ''' raised.
        ''' </summary>
        Protected Overrides Sub OnTextChanged(ByVal e As System.EventArgs)

            Dim isResultChange As Boolean = False

            Dim defaultValue As String = Me.Text
            Dim resultValue As String = String.Empty
            Dim nonShiftJisCount As Integer = 0

            Try
                ' Shift_JIS で表現できない文字を削除する場合（ErrorコードMSG7の発生タイミングに対して）
                If Me.IsNonShiftJISCharRemove Then

                    Dim infoItems As List(Of CharInfo)

                    ' Shift_JIS で変換できない文字を削除
                    resultValue = ShareMethods.RemoveNonShiftJISChars(defaultValue)

                    ' 文字列が変換された場合（筆耕後の文字を含んでいた場合）
                    If defaultValue <> resultValue Then
                        isResultChange = True
                        ' Shift_JIS で変換できない文字を含んだ文字列を取得
                        infoItems = ShareMethods.GetNonShiftJisStrings(defaultValue, Me.SelectionStart)

                        ' ＳＥＬＥ＿インデックスから、先頭までにあった、変換できない文字の文字数を算出する
                        For itemIndex As Integer = 0 To (infoItems.Count - 1)

                            ' カーソル前にある ShiftJIS で表現できない文字を除去
                            If infoItems(itemIndex).ShiftJisFlag = True AndAlso infoItems(itemIndex).CurrentFlag = False Then
                                ' Sums the lengths of segments with ShiftJisFlag True that come
                                ' before the segment marked CurrentFlag; that sum becomes the new
                                ' caret position.
                                nonShiftJisCount += +infoItems(itemIndex).Value.Length

                            ElseIf infoItems(itemIndex).CurrentFlag = True Then
                                ' Stops at the segment containing the caret, so only segments
                                ' before it are counted.
                                Exit For

                            End If

                        Next

                        ' セレクトインデックスが新文字列を超えてしまった場合や、スタート地点を求めれなかった時
                        If (nonShiftJisCount < 0 OrElse nonShiftJisCount > resultValue.Length) Then
                            ' 文字列の最後にカーソルを移動
                            nonShiftJisCount = resultValue.Length
                        End If

                        ' 文字列置き換え・セレクト操作
                        Me.Text = resultValue
                        ' Setting Text above re-enters OnTextChanged, but the text is already
                        ' cleaned, so that pass changes nothing and the recursion ends. Select(0,
                        ' 0) drops any selection length before the caret is placed.
                        Me.Select(0, 0)
                        Me.SelectionStart = nonShiftJisCount

                    End If


                End If

            Catch ex As Exception
                ' 変換できなかった場合、無視
                ' （オリジナルのデータでcommitEditを通過した以上影響はないと考える）
            End Try

            ' Raised after any replacement, and after the nested event raised by setting Text.
            MyBase.OnTextChanged(e)

        End Sub

#End Region

#Region " DebugMessage "

        ''' <summary>
        ''' Conditional("DEBUG") removes every call to this method from builds that do not define
        ''' DEBUG.
        ''' </summary>
        <System.Diagnostics.Conditional("DEBUG")> _
        Private Sub DebugMessage(ByVal pMethodsName As String, _
                                 ByVal pBeforeValue As String, _
                                 ByVal pAfterValue As String)

            Dim resumetext As String = String.Empty

            resumetext &= String.Format("{0}.{1}：独自テキスト改変処理に失敗しました。★デバッグメモ★", Me.GetType, pMethodsName) & Environment.NewLine
            resumetext &= String.Format("　BeforeValue：{0}", pBeforeValue) & Environment.NewLine
            resumetext &= String.Format("　AfterValue ：{0}", pAfterValue) & Environment.NewLine & Environment.NewLine

        End Sub

#End Region

    End Class
End Namespace
