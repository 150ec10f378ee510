' Builds the help text for an input control or a MultiRow grid cell and writes it to a display
' cell or control. CreateMessage assembles the item name in <<>>, then either the item's own
' override text or an input-limit line from GetScopeString, then the explanation text. Limit lines
' appear only for enabled, non-read-only inputs. On the grid side, SetHelpMessage routes the text
' into a header or footer cell or into a separate control. TargetControl_Leave clears such a
' control when focus leaves it and then detaches itself. All members are shared, and the private
' constructor keeps the class from being created.
Namespace Win.Forms.GsHelp
Public Class HelpMessage

    Friend Const PROPERTY_CATEGORY_HELP As String = "MyPropertyHelp"
    Friend Const PROPERTY_CATEGORY_CommonCheck As String = "CommonCheck"
    Friend Const PROPERTY_CATEGORY_CommonStyleChange As String = "CommonStyleChange"

    Private Sub New()

    End Sub

#Region " オーバーロード・CreateMessage "

    ''' <summary>
    ''' Returns empty for a control that does not implement IHelpMessage. Otherwise the parts are
    ''' separated by blank lines, because AppendLine(NewLine) writes two line breaks. Example: item
    ''' "数量" on a GcNumberEx with range 0 to 999 and no decimal digits gives "&lt;&lt;数量&gt;&gt;", a
    ''' blank line, "【入力範囲：0～999】", a blank line, then the explanation.
    ''' </summary>
    Friend Overloads Shared Function CreateMessage(ByVal pControl As Control) As String

        If GalveTor.Share.ShareMethods.IsImplementsInterface(pControl, GetType(IHelpMessage)) = False Then
            Return String.Empty
        End If

        Dim pHMControl As IHelpMessage = pControl
        Dim pMsg As New Text.StringBuilder

        pMsg.AppendFormat("<<{0}>>", pHMControl.ItemName)

        ' A non-empty OverWriteLimitMessage replaces the computed limit, and it is shown even when
        ' the control is disabled or read-only.
        If String.IsNullOrEmpty(pHMControl.OverWriteLimitMessage) Then
            '上書きされていない場合、規定値を利用する。


            '#64 対応 START
            Dim pPropertyInfo As System.Reflection.PropertyInfo = Nothing
            Dim pReadOnly = False
            Dim pCtrlType As Type = pControl.GetType

            'ReadOnlyプロパティの有無による分岐
            pPropertyInfo = pCtrlType.GetProperty("ReadOnly", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)

            If pPropertyInfo IsNot Nothing Then
                pReadOnly = CBool(pPropertyInfo.GetValue(pControl, Nothing))
            End If

            ' Limits are shown only when the user can actually type into the control.
            If pControl.Enabled AndAlso pReadOnly = False Then

                Dim pLimitMessage As String = GetScopeString(pControl)
                If (String.IsNullOrEmpty(pLimitMessage) = False) Then
                    pMsg.AppendLine(System.Environment.NewLine)
                    pMsg.AppendFormat(pLimitMessage)
                End If
                '#64 対応 END
            End If
        Else

            pMsg.AppendLine(System.Environment.NewLine)
            pMsg.AppendFormat("{0}", pHMControl.OverWriteLimitMessage)
        End If

        pMsg.AppendLine(System.Environment.NewLine)
        pMsg.AppendFormat("{0}", pHMControl.ExplaintText)

        Return pMsg.ToString
    End Function

    Friend Overloads Shared Function CreateMessage(ByVal pCell As GrapeCity.Win.MultiRow.Cell) As String

        If GalveTor.Share.ShareMethods.IsImplementsInterface(pCell, GetType(IHelpMessage)) = False Then
            Return String.Empty
        End If

        Dim pHMControl As IHelpMessage = pCell
        Dim pMsg As New Text.StringBuilder

        pMsg.AppendFormat("<<{0}>>", pHMControl.ItemName)

        If String.IsNullOrEmpty(pHMControl.OverWriteLimitMessage) Then

            If pCell.Enabled AndAlso pCell.ReadOnly = False Then

                Dim pLimitMessage As String = GetScopeString(pCell)
                If (String.IsNullOrEmpty(pLimitMessage) = False) Then
                    pMsg.AppendFormat(String.Format("　{0}", pLimitMessage))
                End If

            End If

        Else
            pMsg.AppendFormat("　{0}", pHMControl.OverWriteLimitMessage)
        End If

        pMsg.AppendFormat("　{0}", pHMControl.ExplaintText)

        Return pMsg.ToString
    End Function

    ''' <summary>
    ''' Works like the single-line cell form, with three differences. An empty ItemName drops the
    ''' &lt;&lt;&gt;&gt; part. pFlgNewLine puts blank lines between the parts. The number range
    ''' always uses the bracketed 【入力範囲】 wording, because GetScopeString is called with True
    ''' whatever pFlgNewLine is.
    ''' </summary>
    Friend Overloads Shared Function CreateMessage(ByVal pCell As GrapeCity.Win.MultiRow.Cell, _
                                                   ByVal pFlgNewLine As Boolean) As String

        If GalveTor.Share.ShareMethods.IsImplementsInterface(pCell, GetType(IHelpMessage)) = False Then
            Return String.Empty
        End If

        Dim pHMControl As IHelpMessage = pCell
        Dim pMsg As New Text.StringBuilder

        If Not String.IsNullOrEmpty(pHMControl.ItemName) Then
            pMsg.AppendFormat("<<{0}>>", pHMControl.ItemName)
        End If

        If String.IsNullOrEmpty(pHMControl.OverWriteLimitMessage) Then

            If pCell.Enabled = True AndAlso pCell.ReadOnly = False Then
                'Scopeプロパティ・MinVlue・MaxValue（桁数制限値）対応
                Dim pLimitMessage As String = GetScopeString(pCell, True)
                If (String.IsNullOrEmpty(pLimitMessage) = False) Then

                    If pFlgNewLine = True Then
                        pMsg.AppendLine(System.Environment.NewLine)
                    End If

                    pMsg.AppendFormat(String.Format("　{0}", pLimitMessage))
                End If
            End If

        Else

            If pFlgNewLine = True Then
                pMsg.AppendLine(System.Environment.NewLine)
            End If

            pMsg.AppendFormat("　{0}", pHMControl.OverWriteLimitMessage)
        End If

        If pFlgNewLine = True Then
            pMsg.AppendLine(System.Environment.NewLine)
        End If

        pMsg.AppendFormat("　{0}", pHMControl.ExplaintText)

        Return pMsg.ToString
    End Function

#End Region

    ''' <summary>
    ''' Matches on the exact runtime type, so a subclass of GcNumberEx or GcTextBoxEx gets no limit
    ''' text. Enabled and ReadOnly are checked again here, so a direct call on a locked control also
    ''' returns empty.
    ''' </summary>
    Friend Overloads Shared Function GetScopeString(ByVal pControl As Control) As String

        Dim pResult As String = String.Empty

        Select Case True
            Case pControl.GetType Is GetType(Win.Forms.ValroRo.GcNumberEx)
                Dim pTarget As Win.Forms.ValroRo.GcNumberEx = pControl
                If pTarget.Enabled = True AndAlso pTarget.ReadOnly = False Then

                    ' The format "F" plus the decimal digit count shows both bounds with that many
                    ' decimals. For example, MaxDigits 2 with scope 0 to 100 gives
                    ' "【入力範囲：0.00～100.00】".
                    Dim pNumberFormat As String = String.Format("F{0}", pTarget.Fields.DecimalPart.MaxDigits)

                    pResult = String.Format("【入力範囲：{0}～{1}】", pTarget.Scope.MinValue.ToString(pNumberFormat), pTarget.Scope.MaxValue.ToString(pNumberFormat))

                End If

            Case pControl.GetType Is GetType(Win.Forms.ValroRo.GcTextBoxEx)
                Dim pTarget As Win.Forms.ValroRo.GcTextBoxEx = pControl

                If pTarget.Enabled = True AndAlso pTarget.ReadOnly = False Then

                    Select Case True

                        ' MaxLength 0 matches first and leaves the result empty, so no length
                        ' limit is shown. Byte units are labelled as half-width characters, while
                        ' Char and TextElement share the same wording.
                        Case pTarget.MaxLength = 0

                        Case pTarget.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
                            pResult = String.Format("【入力可能文字数：半角{0}文字】", pTarget.MaxLength)

                        Case pTarget.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Char
                            pResult = String.Format("【入力可能文字数：{0}文字】", pTarget.MaxLength)

                        Case pTarget.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.TextElement
                            pResult = String.Format("【入力可能文字数：{0}文字】", pTarget.MaxLength)

                    End Select

                End If

        End Select

        Return pResult

    End Function


    ''' <summary>
    ''' Cell counterpart of the control overload, using unbracketed wording. For example, MaxLength
    ''' 20 in Byte units gives "入力可能文字数：半角20文字".
    ''' </summary>
    Friend Overloads Shared Function GetScopeString(ByVal pCell As GrapeCity.Win.MultiRow.Cell) As String

        Dim pResult As String = String.Empty

        Select Case True
            Case pCell.GetType Is GetType(Win.Forms.GSMultiRow.InputMan.GcNumberCellEx)
                Dim pTarget As Win.Forms.GSMultiRow.InputMan.GcNumberCellEx = pCell
                If pTarget.Enabled = True AndAlso pTarget.ReadOnly = False Then

                    Dim pNumberFormat As String = String.Format("F{0}", pTarget.Fields.DecimalPart.MaxDigits)

                    pResult = String.Format("入力可能範囲：{0}～{1}", pTarget.Scope.MinValue.ToString(pNumberFormat), pTarget.Scope.MaxValue.ToString(pNumberFormat))

                End If

            Case pCell.GetType Is GetType(Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx)
                Dim pTarget As Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx = pCell

                If pTarget.Enabled = True AndAlso pTarget.ReadOnly = False Then

                    Select Case True

                        Case pTarget.MaxLength = 0

                        Case pTarget.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
                            pResult = String.Format("入力可能文字数：半角{0}文字", pTarget.MaxLength)

                        Case pTarget.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Char
                            pResult = String.Format("入力可能文字数：{0}文字", pTarget.MaxLength)

                        Case pTarget.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.TextElement
                            pResult = String.Format("入力可能文字数：{0}文字", pTarget.MaxLength)

                    End Select

                End If
        End Select

        Return pResult

    End Function

    ''' <summary>
    ''' Only the number-range wording depends on pFlgNew: True gives "【入力範囲：…】" and False gives
    ''' "入力可能範囲：…". The text cell wording is the same either way.
    ''' </summary>
    Friend Overloads Shared Function GetScopeString(ByVal pCell As GrapeCity.Win.MultiRow.Cell, ByVal pFlgNew As Boolean) As String

        Dim pResult As String = String.Empty

        Select Case True
            Case pCell.GetType Is GetType(Win.Forms.GSMultiRow.InputMan.GcNumberCellEx)
                Dim pTarget As Win.Forms.GSMultiRow.InputMan.GcNumberCellEx = pCell
                If pTarget.Enabled = True AndAlso pTarget.ReadOnly = False Then

                    Dim pNumberFormat As String = String.Format("F{0}", pTarget.Fields.DecimalPart.MaxDigits)

                    If pFlgNew = True Then
                        pResult = String.Format("【入力範囲：{0}～{1}】", pTarget.Scope.MinValue.ToString(pNumberFormat), pTarget.Scope.MaxValue.ToString(pNumberFormat))
                    Else
                        pResult = String.Format("入力可能範囲：{0}～{1}", pTarget.Scope.MinValue.ToString(pNumberFormat), pTarget.Scope.MaxValue.ToString(pNumberFormat))
                    End If

                End If

            Case pCell.GetType Is GetType(Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx)
                Dim pTarget As Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx = pCell

                If pTarget.Enabled = True AndAlso pTarget.ReadOnly = False Then

                    Select Case True

                        Case pTarget.MaxLength = 0

                        Case pTarget.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
                            pResult = String.Format("入力可能文字数：半角{0}文字", pTarget.MaxLength)

                        Case pTarget.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Char
                            pResult = String.Format("入力可能文字数：{0}文字", pTarget.MaxLength)

                        Case pTarget.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.TextElement
                            pResult = String.Format("入力可能文字数：{0}文字", pTarget.MaxLength)

                    End Select

                End If
        End Select

        Return pResult
    End Function


    ''' <summary>
    ''' Writes the help for pCell into the cell named by its IHelpMessageCell TargetCell. The
    ''' target's section type picks the grid's column header or column footer with the same index,
    ''' and the cell is then found there by name. A target in any other section type, or a cell
    ''' without the interface or without a target, leaves everything unchanged. With pMsgVisible
    ''' False, the target cell is cleared instead.
    ''' </summary>
    Friend Overloads Shared Sub SetHelpMessage(ByVal pCell As GrapeCity.Win.MultiRow.Cell, ByVal pMsgVisible As Boolean)

        If pCell Is Nothing = False AndAlso GalveTor.Share.ShareMethods.IsImplementsInterface(pCell, GetType(GalveTor.Win.Forms.GsHelp.IHelpMessageCell)) = True Then

            Dim pTargetCell As GalveTor.Win.Forms.GsHelp.IHelpMessageCell = pCell

            If pTargetCell.TargetCell Is Nothing = False Then

                Dim pSection As GrapeCity.Win.MultiRow.Section = Nothing
                Select Case True

                    Case pTargetCell.TargetCell.Section.GetType Is GetType(GrapeCity.Win.MultiRow.ColumnHeaderSection)
                        pSection = pCell.GcMultiRow.ColumnHeaders(pTargetCell.TargetCell.Section.Index)

                    Case pTargetCell.TargetCell.Section.GetType Is GetType(GrapeCity.Win.MultiRow.ColumnFooterSection)
                        pSection = pCell.GcMultiRow.ColumnFooters(pTargetCell.TargetCell.Section.Index)

                End Select

                If pSection Is Nothing = False Then

                    If pMsgVisible = True Then
                        ' Uses the single-line CreateMessage, so the help fits in one header or
                        ' footer cell. The value is empty when pCell does not implement
                        ' IHelpMessage.
                        pSection.Cells(pTargetCell.TargetCell.Name).Value = CreateMessage(pCell)
                    Else
                        pSection.Cells(pTargetCell.TargetCell.Name).Value = String.Empty
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Puts the multi-line form of the cell's help into TargetControl.Text, or clears it. Nothing
    ''' happens when the cell lacks IHelpMessageCell or the control is Nothing.
    ''' </summary>
    Friend Overloads Shared Sub SetHelpMessage(ByVal pCell As GrapeCity.Win.MultiRow.Cell, ByVal pMsgVisible As Boolean, ByVal TargetControl As Control)

        If pCell Is Nothing = False AndAlso GalveTor.Share.ShareMethods.IsImplementsInterface(pCell, GetType(GalveTor.Win.Forms.GsHelp.IHelpMessageCell)) = True Then

            Dim pTargetCell As GalveTor.Win.Forms.GsHelp.IHelpMessageCell = pCell

            If TargetControl Is Nothing = False Then
                If pMsgVisible = True Then
                    TargetControl.Text = CreateMessage(pCell, True)
                Else
                    TargetControl.Text = String.Empty
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Leave handler for a control that shows help text. It throws for a Nothing or non-Control
    ''' sender, clears the text, and removes itself from the Leave event, so each subscription
    ''' clears the text only once.
    ''' </summary>
    Friend Shared Sub TargetControl_Leave(ByVal sender As Object, ByVal e As System.EventArgs)

        Select Case True
            Case sender Is Nothing
                Throw New ArgumentNullException("sender", "パラメータ sender を Null とする事はできません。")
            Case Not (TypeOf sender Is Control)
                Throw New ArgumentException("パラメータ sender は Control である必要があります。", "sender")
        End Select

        Dim pControl As Control = sender

        pControl.Text = String.Empty

        RemoveHandler pControl.Leave, AddressOf HelpMessage.TargetControl_Leave

    End Sub

End Class
End Namespace
