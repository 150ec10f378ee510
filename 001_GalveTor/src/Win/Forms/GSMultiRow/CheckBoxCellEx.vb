' Extends the MultiRow check-box cell with help-message settings and an input-check type. On
' entering the cell it shows help for the cell resolved by GcMultiRowExBase.GetCell, and on
' leaving it clears that help, both before the base event runs. The help settings are plain fields
' exposed through IHelpMessageCell, and the automatically generated limit text is computed on
' demand by HelpMessage.GetScopeString. Clone assigns every added setting explicitly, so a cloned
' cell carries the same help and check configuration.
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.MultiRow.InputMan
Imports GalveTor.Win.Forms.ValroRo
Imports GalveTor.Win.Forms.GsHelp
Imports GalveTor.Win.Forms.GsCheck

Namespace Win.Forms.GSMultiRow
    <System.ComponentModel.LicenseProvider(GetType(System.ComponentModel.LicenseProvider))> _
    Public Class CheckBoxCellEx : Inherits CheckBoxCell
        Implements IHelpMessageCell, IInputCheck

#Region " Variables "

        ''' <summary>
        ''' These empty-string defaults match the DefaultValue attributes, so the designer writes
        ''' nothing for an unchanged value.
        ''' </summary>
        Private _ExplaintText As String = String.Empty
        Private _CellName As String = String.Empty
        Private _OverWriteLimitMessage As String = String.Empty
        ''' <summary>
        ''' The cell where help is displayed; it may not be a cell in a Row section, which the
        ''' TargetCell setter enforces.
        ''' </summary>
        Private _TargetCell As GrapeCity.Win.MultiRow.Cell = Nothing

#End Region

#Region " Constructor "
        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Properties "

        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property AutoCreateLimitMessage() As String Implements IHelpMessageCell.AutoCreateLimitMessage
            Get
                ' Computed again on every read from the cell's current state and never stored;
                ' hidden from the property grid.
                Return HelpMessage.GetScopeString(Me)
            End Get
        End Property
        <System.ComponentModel.Description("入力内容の説明などを取得/設定します。"), _
         System.ComponentModel.Category("MyPropertyHelp"), _
         System.ComponentModel.DefaultValue("")> _
        Public Property ExplaintText() As String Implements IHelpMessageCell.ExplaintText
            Get
                Return Me._ExplaintText
            End Get
            Set(ByVal value As String)
                Me._ExplaintText = value
            End Set
        End Property
        <System.ComponentModel.Description("項目の用途を表す名称を取得/設定します。"), _
         System.ComponentModel.Category("MyPropertyHelp"), _
         System.ComponentModel.DefaultValue("")> _
        Public Property CellName() As String Implements IHelpMessageCell.ItemName
            Get
                Return Me._CellName
            End Get
            Set(ByVal value As String)
                Me._CellName = value
            End Set
        End Property
        <System.ComponentModel.Description("何らかの制限を通知するためのメッセージを取得/設定します。指定した場合自動生成される範囲より優先されます。"), _
         System.ComponentModel.Category("MyPropertyHelp"), _
         System.ComponentModel.DefaultValue("")> _
        Public Property OverWriteLimitMessage() As String Implements IHelpMessageCell.OverWriteLimitMessage
            Get
                Return Me._OverWriteLimitMessage
            End Get
            Set(ByVal value As String)
                Me._OverWriteLimitMessage = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)> _
        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
        Public Shadows Property Scope() As ValueScope Implements IHelpMessageCell.Scope
            Get
                ' Shadows the base Scope so the interface member is satisfied without a real
                ' scope: the getter always returns Nothing and the setter discards its value, and
                ' the property is hidden from both the property grid and code completion.
                Return Nothing
            End Get
            Set(ByVal value As ValueScope)
                '未定義
            End Set
        End Property

        <System.ComponentModel.Description("生成したヘルプメッセージを実際に表示させるセルを取得/設定します。RowSection以外のセルを指定してください。"), _
         System.ComponentModel.Category("MyPropertyHelp")> _
        Public Property TargetCell() As GrapeCity.Win.MultiRow.Cell Implements GalveTor.Win.Forms.GsHelp.IHelpMessageCell.TargetCell
            Get
                Return Me._TargetCell
            End Get
            Set(ByVal value As GrapeCity.Win.MultiRow.Cell)
                ' Nothing is accepted and clears the target, as is a cell that has no section. The
                ' check compares exact types, so only a section whose runtime type is Row itself
                ' is rejected.
                If Not (value Is Nothing) Then
                    If Not value.Section Is Nothing Then
                        If value.Section.GetType Is GetType(GrapeCity.Win.MultiRow.Row) Then
                            Throw New ArgumentException("Rowセクションのセルを指定する事はできません。", "value")
                        End If
                    End If
                End If
                Me._TargetCell = value
            End Set
        End Property
        'ShouldSerializeメソッド
        Private Function ShouldSerializeTargetCell() As Boolean
            ' Designer convention found by name: the property is persisted only when a target is
            ' set.
            Return Not (Me.TargetCell Is Nothing)
        End Function
        Protected Sub ResetTargetCell()
            ' Goes through the setter, which accepts Nothing.
            Me.TargetCell = Nothing
        End Sub

#End Region

#Region " Event "
        Protected Overrides Sub OnEnter(ByVal e As GrapeCity.Win.MultiRow.CellEventArgs)

            Dim sourceCell As GrapeCity.Win.MultiRow.Cell = GcMultiRowExBase.GetCell(Me.GcMultiRow, e)
            ' The help is set before the base OnEnter, so handlers of the base event already see
            ' it.
            HelpMessage.SetHelpMessage(sourceCell, True)

            MyBase.OnEnter(e)
        End Sub
        Protected Overrides Sub OnLeave(ByVal e As GrapeCity.Win.MultiRow.CellEventArgs)

            Dim sourceCell As GrapeCity.Win.MultiRow.Cell = GcMultiRowExBase.GetCell(Me.GcMultiRow, e)
            ' Mirrors OnEnter with False, clearing the help before the base OnLeave runs.
            HelpMessage.SetHelpMessage(sourceCell, False)

            MyBase.OnLeave(e)
        End Sub
#End Region

#Region " Override Overrides Clone メソッド "

        Public Overrides Function Clone() As Object

            Dim cloneCell As CheckBoxCellEx = Nothing
            ' The base clone is cast back to this type, and each added setting is then assigned to
            ' it.
            cloneCell = DirectCast(MyBase.Clone, CheckBoxCellEx)

            cloneCell.ExplaintText = Me.ExplaintText
            cloneCell.CellName = Me.CellName
            cloneCell.OverWriteLimitMessage = Me.OverWriteLimitMessage
            ' Assigned by reference, so the clone points at the same target cell, and the setter's
            ' Row check runs again.
            cloneCell.TargetCell = Me.TargetCell
            cloneCell.InputCheckProcess = Me.InputCheckProcess

            Return cloneCell
        End Function

#End Region

#Region " Override InitializeEditingControl メソッド "

        Protected Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal formattedValue As Object, ByVal style As GrapeCity.Win.MultiRow.CellStyle)

            MyBase.InitializeEditingControl(rowIndex, formattedValue, style)

        End Sub

#End Region

#Region " Override TerminateEditingControl メソッド "

        Protected Overrides Sub TerminateEditingControl(ByVal rowIndex As Integer)

            MyBase.TerminateEditingControl(rowIndex)

        End Sub

#End Region

#Region " Property InputCheckProcess "

        <System.ComponentModel.Category("MyPropertyInputCheck"), _
        System.ComponentModel.Description("入力値チェックの実行タイプを取得/設定します。"), _
        System.ComponentModel.DefaultValue(EnumCheckProcessType.IsNone)> _
        Public Property InputCheckProcess() As EnumCheckProcessType Implements IInputCheck.InputCheckProcess
            Get
                Return _InputCheckProcess
            End Get
            Set(ByVal value As EnumCheckProcessType)
                _InputCheckProcess = value
            End Set
        End Property
        ''' <summary>
        ''' IsNone matches the DefaultValue attribute, so an unchanged setting is not persisted.
        ''' </summary>
        Private _InputCheckProcess As EnumCheckProcessType = EnumCheckProcessType.IsNone

#End Region

    End Class


End Namespace
