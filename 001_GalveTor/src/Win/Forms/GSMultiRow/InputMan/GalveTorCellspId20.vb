' Extends three GrapeCity MultiRow InputMan cells (a text cell with search support, a date-time
' cell and a number cell) so that each also implements the project's help-message and input-check
' contracts. On entering and leaving a cell, each one resolves a target cell through
' GcMultiRowExBase.GetCell and calls HelpMessage.SetHelpMessage with True or False, before the
' base focus handling runs. The search cell keeps a SearchManager that is created on first use and
' reports whether its current value matches any rows. The number cell keeps a range scope,
' validation switches and style presets that are applied when its style property is assigned. Each
' Clone override copies the added properties onto the copy one by one, so a new property must also
' be added there or clones will lose it.
Imports System.ComponentModel
Imports GrapeCity.Win.MultiRow.InputMan
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.Editors
Imports GalveTor.Share.GSComponentModelFactory
Imports GalveTor.Win.Forms.ObtaTra
Imports GalveTor.Win.Forms.GsCheck

Namespace Win.Forms.GSMultiRow.InputMan
#Region "検索セル"
    ''' <summary>
    ''' Text cell whose value is looked up through ChildValueSearch; editing uses
    ''' GcSearchExEditingControl, and the help and input-check members match the other two cells in
    ''' this file.
    ''' </summary>
    <System.ComponentModel.LicenseProvider(GetType(System.ComponentModel.LicenseProvider))> _
    Public Class GcSearchCellEx
        Inherits GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
        Implements GalveTor.Win.Forms.GsHelp.IHelpMessageCell, GsCheck.IInputCheck

        ''' <summary>
        ''' Never returns Nothing, because the manager is created on first read. Content
        ''' serialization makes the designer persist the settings inside this one manager rather
        ''' than assign a new instance, which is why the property can stay read-only.
        ''' </summary>
        <Category("MyProperty")> _
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
        <TypeConverter(GetType(SearchManagerConverter))> _
        <Description("検索連動させる子セル及びそのソースの設定を行います。")> _
        Public ReadOnly Property ChildValueSearch() As SearchManager
            Get
                If _ChildValueSearch Is Nothing Then
                    _ChildValueSearch = New SearchManager
                End If
                Return _ChildValueSearch
            End Get
        End Property
        Private _ChildValueSearch As SearchManager = Nothing

        ''' <summary>
        ''' Hidden from the property grid. Within this class it is only read and written by Clone.
        ''' </summary>
        <Browsable(False)> _
        Friend Property ValueBeforeEditing() As String
            Get
                Return _ValueBeforeEditing
            End Get
            Set(ByVal value As String)
                _ValueBeforeEditing = value
            End Set
        End Property
        Private _ValueBeforeEditing As String = String.Empty

        ''' <summary>
        ''' Only stored here; within this class, Clone is the only member that reads it.
        ''' </summary>
        <Category("MyProperty")> _
        <Description("検索時に一致する項目がなかったときにフォーカス移動を許可するかどうかを指定します。")> _
        Public Property IsNonMatchFocusChange() As Boolean
            Get
                Return _IsNonMatchFocusChange
            End Get
            Set(ByVal value As Boolean)
                _IsNonMatchFocusChange = value
            End Set
        End Property
        Private _IsNonMatchFocusChange As Boolean = False
        ''' <summary>
        ''' Returning the flag itself means the designer writes it only when it is True, which
        ''' matches the False field default; ResetIsNonMatchFocusChange below restores that default.
        ''' </summary>
        Private Function ShouldSerializeIsNonMatchFocusChange() As Boolean
            Return _IsNonMatchFocusChange
        End Function

        Protected Sub ResetIsNonMatchFocusChange()
            _IsNonMatchFocusChange = False
        End Sub

        ''' <summary>
        ''' Tells MultiRow which editing control to create while this cell is edited.
        ''' GcSearchExEditingControl adds nothing to GcTextBoxEditingControl, so editing behaves
        ''' like the base text box under a distinct type.
        ''' </summary>
        Public Overrides ReadOnly Property EditType() As System.Type
            Get
                Return GetType(GcSearchExEditingControl)
            End Get
        End Property


        ''' <summary>
        ''' Computed on every read by HelpMessage.GetScopeString and not cached, so it follows any
        ''' change that function depends on.
        ''' </summary>
        <Browsable(False)> _
        Public ReadOnly Property AutoCreateLimitMessage() As String Implements GsHelp.IHelpMessageCell.AutoCreateLimitMessage
            Get
                Return GsHelp.HelpMessage.GetScopeString(Me)
            End Get
        End Property

        <Category("MyPropertyHelp")> _
        <Description("入力内容の説明などを取得/設定します。")> _
        <DefaultValue("")> _
        Public Property ExplaintText() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageCell.ExplaintText
            Get
                Return _ExplaintText
            End Get
            Set(ByVal value As String)
                _ExplaintText = value
            End Set
        End Property
        Private _ExplaintText As String = String.Empty

        <Category("MyPropertyHelp")> _
        <Description("項目の用途を表す名称を取得/設定します。")> _
        <DefaultValue("")> _
        Public Property CellName() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageCell.ItemName
            Get
                Return _CellName
            End Get
            Set(ByVal value As String)
                _CellName = value
            End Set
        End Property
        Private _CellName As String = String.Empty

        <Category("MyPropertyHelp")> _
        <Description("何らかの制限を通知するためのメッセージを取得/設定します。指定した場合自動生成される範囲より優先されます。")> _
        <DefaultValue("")> _
        Public Property OverWriteLimitMessage() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageCell.OverWriteLimitMessage
            Get
                Return _OverWriteLimitMessage
            End Get
            Set(ByVal value As String)
                _OverWriteLimitMessage = value
            End Set
        End Property
        Private _OverWriteLimitMessage As String = String.Empty

        ''' <summary>
        ''' Shadows the base Scope only to satisfy IHelpMessageCell. The getter always returns
        ''' Nothing and the setter discards its value, so help code that reads Scope through the
        ''' interface gets Nothing for this cell. It is hidden from both the property grid and
        ''' IntelliSense.
        ''' </summary>
        <Browsable(False)> _
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Shadows Property Scope() As ValueScope Implements GalveTor.Win.Forms.GsHelp.IHelpMessageCell.Scope
            Get
                Return Nothing
            End Get
            Set(ByVal value As ValueScope)
                'ここは一切処理を行わない。
            End Set
        End Property

        ''' <summary>
        ''' Cell where the generated help text is shown. Nothing is accepted and clears the target.
        ''' </summary>
        <Category("MyPropertyHelp")> _
        <Description("生成したヘルプメッセージを実際に表示させるセルを取得/設定します。RowSection以外のセルを指定してください。")> _
        Public Property TargetCell() As Cell Implements GalveTor.Win.Forms.GsHelp.IHelpMessageCell.TargetCell
            Get
                Return _TargetCell
            End Get
            Set(ByVal value As Cell)
                ' The check compares the exact runtime type of the section, so only a section
                ' whose type is Row itself is rejected. A cell with no section, or in a section of
                ' any other type (including a type derived from Row), is stored.
                If value IsNot Nothing _
                AndAlso value.Section IsNot Nothing _
                AndAlso value.Section.GetType Is GetType(Row) Then
                    Throw New ArgumentException("Rowセクションのセルを指定する事はできません。", "value")
                Else
                    _TargetCell = value
                End If
            End Set
        End Property
        Private _TargetCell As Cell = Nothing

        ''' <summary>
        ''' Serialized only when a target is set; ResetTargetCell goes through the property setter,
        ''' which always accepts Nothing.
        ''' </summary>
        Private Function ShouldSerializeTargetCell() As Boolean
            Return Me.TargetCell IsNot Nothing
        End Function

        Protected Sub ResetTargetCell()
            Me.TargetCell = Nothing
        End Sub

        ''' <summary>
        ''' The help message is switched on before MyBase.OnEnter runs, so it is already in place
        ''' when the base entry handling happens.
        ''' </summary>
        Protected Overrides Sub OnEnter(ByVal e As CellEventArgs)

            Dim helpCell As Cell = GSMultiRow.GcMultiRowExBase.GetCell(Me.GcMultiRow, e)
            GalveTor.Win.Forms.GsHelp.HelpMessage.SetHelpMessage(helpCell, True)
            MyBase.OnEnter(e)

        End Sub

        ''' <summary>
        ''' Mirror of OnEnter: the help message is switched off (False) before the base leave
        ''' handling runs.
        ''' </summary>
        Protected Overrides Sub OnLeave(ByVal e As CellEventArgs)

            Dim helpCell As Cell = GSMultiRow.GcMultiRowExBase.GetCell(Me.GcMultiRow, e)
            GalveTor.Win.Forms.GsHelp.HelpMessage.SetHelpMessage(helpCell, False)
            MyBase.OnLeave(e)

        End Sub

        ''' <summary>
        ''' MyBase.Clone returns Object; assigning it to a typed variable is an implicit narrowing
        ''' conversion, so a base clone of another type would fail here with a cast error.
        ''' </summary>
        Public Overrides Function Clone() As Object

            Dim cln As GcSearchCellEx = Nothing
            cln = MyBase.Clone()
            cln.ExplaintText = Me.ExplaintText
            cln.CellName = Me.CellName
            cln.OverWriteLimitMessage = Me.OverWriteLimitMessage
            cln.TargetCell = Me.TargetCell
            ' The copy gets the same SearchManager reference, not a new one, so search settings
            ' changed on either cell are seen by both. Reading through the property also creates
            ' the source's manager if it did not exist yet.
            cln._ChildValueSearch = Me.ChildValueSearch
            cln._ValueBeforeEditing = Me.ValueBeforeEditing
            cln.IsNonMatchFocusChange = Me.IsNonMatchFocusChange
            cln.InputCheckProcess = Me.InputCheckProcess

            Return cln

        End Function

        ''' <summary>
        ''' Both constructors only pass through to GcTextBoxCell; the initialization flag is handled
        ''' entirely by the base class.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal initialization As Boolean)
            MyBase.New(initialization)
        End Sub

        ''' <summary>
        ''' 検索条件を満たすレコードが存在するかを確認するメソッド
        ''' </summary>
        ''' <returns>満たすレコードが存在する場合、true</returns>
        Public Function IsExistMatchRecord() As Boolean
            ' The current value is turned into a search string and passed to
            ' ChildValueSearch.GetSearchRows. A Nothing result is treated as an error, and an
            ' array result is reduced to whether it holds any rows.
            Dim serchValue As String = String.Empty
            Dim matchRows() As DataRow
            ' When the value counts as null under ShareMethods.NullCheckForObjectValue, the search
            ' string stays String.Empty and the search still runs with it.
            If GalveTor.Share.ShareMethods.NullCheckForObjectValue(Me.Value) Then
            Else
                serchValue = Me.Value.ToString
            End If

            matchRows = ChildValueSearch.GetSearchRows(serchValue)

            Try
                ' GetSearchRows returning Nothing is reported as an InvalidOperationException, so
                ' callers must be ready for an exception as well as True or False.
                Select Case matchRows Is Nothing
                    Case True
                        Throw New InvalidOperationException("SearchManagerの検索条件を満たしていない為処理を実行できませんでした。")
                    Case False
                        ' For example, 3 matching rows give Count = 3 and the method returns True,
                        ' while an empty array gives False.
                        Select Case matchRows.Count = 0
                            Case True
                                Return False
                            Case False
                                Return True
                        End Select
                End Select
            Catch ex As Exception
                Throw
            End Try

        End Function

        ''' <summary>
        ''' Implements IInputCheck. The value is only stored here and in Clone; none of this cell's
        ''' own members act on it.
        ''' </summary>
        <Category("MyPropertyInputCheck")> _
        <Description("入力値チェックの実行タイプを取得/設定します。")> _
        <DefaultValue(EnumCheckProcessType.IsNone)> _
        Public Property InputCheckProcess() As EnumCheckProcessType Implements IInputCheck.InputCheckProcess
            Get
                Return _InputCheckProcess
            End Get
            Set(ByVal value As EnumCheckProcessType)
                _InputCheckProcess = value
            End Set
        End Property

        Private _InputCheckProcess As EnumCheckProcessType = EnumCheckProcessType.IsNone

    End Class
#End Region
#Region "DateTime用セル"
    ''' <summary>
    ''' Date-time cell with the same help-message, target-cell and input-check members as the search
    ''' cell, but without search or scope state.
    ''' </summary>
    <System.ComponentModel.LicenseProvider(GetType(System.ComponentModel.LicenseProvider))> _
    Public Class GcDateTimeCellEx
        Inherits GrapeCity.Win.MultiRow.InputMan.GcDateTimeCell
        Implements GalveTor.Win.Forms.GsHelp.IHelpMessageCell, GsCheck.IInputCheck

        <Browsable(False)> _
        Public ReadOnly Property AutoCreateLimitMessage() As String Implements GsHelp.IHelpMessageCell.AutoCreateLimitMessage
            Get
                Return GsHelp.HelpMessage.GetScopeString(Me)
            End Get
        End Property

        <Category("MyPropertyHelp")> _
        <Description("入力内容の説明などを取得/設定します。")> _
        <DefaultValue("")> _
        Public Property ExplaintText() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageCell.ExplaintText
            Get
                Return _ExplaintText
            End Get
            Set(ByVal value As String)
                _ExplaintText = value
            End Set
        End Property
        Private _ExplaintText As String = String.Empty

        <Category("MyPropertyHelp")> _
        <Description("項目の用途を表す名称を取得/設定します。")> _
        <DefaultValue("")> _
        Public Property CellName() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageCell.ItemName
            Get
                Return _CellName
            End Get
            Set(ByVal value As String)
                _CellName = value
            End Set
        End Property
        Private _CellName As String = String.Empty

        <Category("MyPropertyHelp")> _
        <Description("何らかの制限を通知するためのメッセージを取得/設定します。指定した場合自動生成される範囲より優先されます。")> _
        <DefaultValue("")> _
        Public Property OverWriteLimitMessage() As String Implements GalveTor.Win.Forms.GsHelp.IHelpMessageCell.OverWriteLimitMessage
            Get
                Return _OverWriteLimitMessage
            End Get
            Set(ByVal value As String)
                _OverWriteLimitMessage = value
            End Set
        End Property
        Private _OverWriteLimitMessage As String = String.Empty

        ''' <summary>
        ''' Like the search cell, Scope always returns Nothing and ignores writes, so range text
        ''' from GetScopeString cannot come from a scope held by this cell.
        ''' </summary>
        <Browsable(False)> _
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Shadows Property Scope() As ValueScope Implements GalveTor.Win.Forms.GsHelp.IHelpMessageCell.Scope
            Get
                Return Nothing
            End Get
            Set(ByVal value As ValueScope)
                'ここは一切処理を行わない。
            End Set
        End Property

        <Category("MyPropertyHelp")> _
        <Description("生成したヘルプメッセージを実際に表示させるセルを取得/設定します。RowSection以外のセルを指定してください。")> _
        Public Property TargetCell() As Cell Implements GalveTor.Win.Forms.GsHelp.IHelpMessageCell.TargetCell
            Get
                Return _TargetCell
            End Get
            Set(ByVal value As Cell)
                If value IsNot Nothing _
                AndAlso value.Section IsNot Nothing _
                AndAlso value.Section.GetType Is GetType(Row) Then
                    Throw New ArgumentException("Rowセクションのセルを指定する事はできません。", "value")
                Else
                    _TargetCell = value
                End If
            End Set
        End Property
        Private _TargetCell As Cell = Nothing

        Private Function ShouldSerializeTargetCell() As Boolean
            Return Me.TargetCell IsNot Nothing
        End Function

        Protected Sub ResetTargetCell()
            Me.TargetCell = Nothing
        End Sub

        Protected Overrides Sub OnEnter(ByVal e As CellEventArgs)

            Dim helpCell As Cell = GSMultiRow.GcMultiRowExBase.GetCell(Me.GcMultiRow, e)
            GalveTor.Win.Forms.GsHelp.HelpMessage.SetHelpMessage(helpCell, True)
            MyBase.OnEnter(e)

        End Sub

        Protected Overrides Sub OnLeave(ByVal e As CellEventArgs)

            Dim helpCell As Cell = GSMultiRow.GcMultiRowExBase.GetCell(Me.GcMultiRow, e)
            GalveTor.Win.Forms.GsHelp.HelpMessage.SetHelpMessage(helpCell, False)
            MyBase.OnLeave(e)

        End Sub

        ''' <summary>
        ''' Copies only the help properties, the target cell and InputCheckProcess; TargetCell is
        ''' shared by reference because Cell is a reference type.
        ''' </summary>
        Public Overrides Function Clone() As Object

            Dim cln As GcDateTimeCellEx = Nothing
            cln = MyBase.Clone()
            cln.ExplaintText = Me.ExplaintText
            cln.CellName = Me.CellName
            cln.OverWriteLimitMessage = Me.OverWriteLimitMessage
            cln.TargetCell = Me.TargetCell
            cln.InputCheckProcess = Me.InputCheckProcess

            Return cln

        End Function

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal initialization As Boolean)
            MyBase.New(initialization)
        End Sub

        ''' <summary>
        ''' Both editing-control overrides only forward to the base implementation with the same
        ''' arguments.
        ''' </summary>
        Protected Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal formattedValue As Object, ByVal style As CellStyle)
            MyBase.InitializeEditingControl(rowIndex, formattedValue, style)
        End Sub

        Protected Overrides Sub TerminateEditingControl(ByVal rowIndex As Integer)
            MyBase.TerminateEditingControl(rowIndex)
        End Sub

        <Category("MyPropertyInputCheck")> _
        <Description("入力値チェックの実行タイプを取得/設定します。")> _
        <DefaultValue(EnumCheckProcessType.IsNone)> _
        Public Property InputCheckProcess() As EnumCheckProcessType Implements IInputCheck.InputCheckProcess
            Get
                Return _InputCheckProcess
            End Get
            Set(ByVal value As EnumCheckProcessType)
                _InputCheckProcess = value
            End Set
        End Property

        Private _InputCheckProcess As EnumCheckProcessType = EnumCheckProcessType.IsNone
    End Class
#End Region
#Region "数値セル"
    ''' <summary>
    ''' Number cell that adds a real input-range Scope, range and paste check switches, and style
    ''' presets that rewrite several base properties as soon as EnumCommonStyleSetting is assigned.
    ''' </summary>
    <System.ComponentModel.LicenseProvider(GetType(System.ComponentModel.LicenseProvider))> _
    Public Class GcNumberCellEx
        Inherits GrapeCity.Win.MultiRow.InputMan.GcNumberCell
        Implements GsHelp.IHelpMessageCell, ICheckOrNoneCheck, ICommonNumberCellStyle, IInputCheck

        <Browsable(False)> _
        Public ReadOnly Property AutoCreateLimitMessage() As String Implements GsHelp.IHelpMessageCell.AutoCreateLimitMessage
            Get
                Return GsHelp.HelpMessage.GetScopeString(Me)
            End Get
        End Property

        <Category("MyPropertyHelp")> _
        <Description("入力内容の説明などを取得/設定します。")> _
        <DefaultValue("")> _
        Public Property ExplaintText() As String Implements GsHelp.IHelpMessageCell.ExplaintText
            Get
                Return _ExplaintText
            End Get
            Set(ByVal value As String)
                _ExplaintText = value
            End Set
        End Property
        Private _ExplaintText As String = String.Empty

        <Category("MyPropertyHelp")> _
        <Description("セルの用途を表す名称を取得/設定します。")> _
        <DefaultValue("")> _
        Public Property CellName() As String Implements GsHelp.IHelpMessageCell.ItemName
            Get
                Return _CellName
            End Get
            Set(ByVal value As String)
                _CellName = value
            End Set
        End Property
        Private _CellName As String = String.Empty

        <Category("MyPropertyHelp")> _
        <Description("入力範囲を表す文字列を取得/設定します。指定した場合自動生成される範囲より優先されます。")> _
        <DefaultValue("")> _
        Public Property OverWriteLimitMessage() As String Implements GsHelp.IHelpMessageCell.OverWriteLimitMessage
            Get
                Return _OverWriteLimitMessage
            End Get
            Set(ByVal value As String)
                _OverWriteLimitMessage = value
            End Set
        End Property
        Private _OverWriteLimitMessage As String = String.Empty

        ''' <summary>
        ''' Unlike the other two cells, this Scope is real storage. It is created on first read, so
        ''' the getter never returns Nothing, even right after Nothing has been assigned.
        ''' </summary>
        <Category("MyPropertyHelp")> _
        <Description("入力範囲を取得/設定します。")> _
        Public Shadows Property Scope() As ValueScope Implements GsHelp.IHelpMessageCell.Scope
            Get
                If _Scope Is Nothing Then
                    _Scope = New ValueScope
                End If
                Return _Scope
            End Get
            Set(ByVal value As ValueScope)
                _Scope = value
            End Set
        End Property
        Private _Scope As ValueScope = Nothing
        ''' <summary>
        ''' Checks the field rather than the property, so an unread scope is not serialized. Any
        ''' earlier read of Scope, including the one in Clone, creates an instance and makes it
        ''' serializable.
        ''' </summary>
        Private Function ShouldSerializeScope() As Boolean
            Return _Scope IsNot Nothing
        End Function

        ''' <summary>
        ''' Sets the field to Nothing, and the next read of Scope then creates a fresh ValueScope.
        ''' </summary>
        Protected Sub ResetScope()
            Me.Scope = Nothing
        End Sub

        <Category("MyPropertyHelp")> _
        <Description("生成したヘルプメッセージを実際に表示させるセルを取得/設定します。RowSection以外のセルを指定してください。")> _
        Public Property TargetCell() As Cell Implements GalveTor.Win.Forms.GsHelp.IHelpMessageCell.TargetCell
            Get
                Return _TargetCell
            End Get
            Set(ByVal value As Cell)
                If value IsNot Nothing _
                AndAlso value.Section IsNot Nothing _
                AndAlso value.Section.GetType Is GetType(Row) Then
                    Throw New ArgumentException("Rowセクションのセルを指定する事はできません。", "value")
                Else
                    _TargetCell = value
                End If
            End Set
        End Property
        Private _TargetCell As Cell = Nothing

        Private Function ShouldSerializeTargetCell() As Boolean
            Return Me.TargetCell IsNot Nothing
        End Function

        Protected Sub ResetTargetCell()
            Me.TargetCell = Nothing
        End Sub

        ''' <summary>
        ''' Implements ICheckOrNoneCheck.PCheckOrNone. The class only stores the switch, with the
        ''' default NoCheck; nothing in this class performs the range check.
        ''' </summary>
        <Category("CommonCheck")> _
        <DefaultValue(enumCheckORNone.NoCheck)> _
        <Description("Checkを選択している時、OnValidatingイベントでMinValue～MaxValueをオーバーしている値の場合にメッセージを表示して警告します。" & _
                     "ReadOnlyとValueが『0』の時はチェックしていません。(フォーカスが離れられない状態になるため)" & _
                     "範囲のチェックはScopeのMinValueとMaxValueを利用しています。" & _
                     "少数点以下桁数の設定(Max桁数が適用される)によってメッセージの少数点以下の桁数が変わるので注意して下さい。")> _
        Public Overloads Property EnumCheckInputDuringMinToMaxOnValidating() As enumCheckORNone Implements ICheckOrNoneCheck.PCheckOrNone
            Get
                Return _EnumCheckInputDuringMinToMaxOnValidating
            End Get
            Set(ByVal value As enumCheckORNone)
                _EnumCheckInputDuringMinToMaxOnValidating = value
            End Set
        End Property
        Private _EnumCheckInputDuringMinToMaxOnValidating As enumCheckORNone = enumCheckORNone.NoCheck

        ''' <summary>
        ''' Same kind of switch as the Validating one but not part of any interface here, so code
        ''' that reaches the cell through ICheckOrNoneCheck only sees the Validating setting.
        ''' </summary>
        <DefaultValue(enumCheckORNone.NoCheck)> _
        <Description("Checkを選択している時、OnDataErrorイベントでMinValue～MaxValueをオーバーしている値の場合にメッセージを表示して警告します。" & _
                     "ReadOnlyとValueが『0』の時はチェックしていません。(フォーカスが離れられない状態になるため)" & _
                     "範囲のチェックはScopeのMinValueとMaxValueを利用しています。" & _
                     "少数点以下桁数の設定(Max桁数が適用される)によってメッセージの少数点以下の桁数が変わるので注意して下さい。")> _
        <Category("CommonCheck")> _
        Public Property EnumCheckInputDuringMinToMaxOnDataError() As enumCheckORNone
            Get
                Return _EnumCheckInputDuringMinToMaxOnDataError
            End Get
            Set(ByVal value As enumCheckORNone)
                _EnumCheckInputDuringMinToMaxOnDataError = value
            End Set
        End Property
        Private _EnumCheckInputDuringMinToMaxOnDataError As enumCheckORNone = enumCheckORNone.NoCheck

        ''' <summary>
        ''' Setting this property applies a preset immediately, not just records a choice, so the
        ''' order in which the designer assigns it relative to other style properties decides which
        ''' values win.
        ''' </summary>
        <Category("CommonStyleChange")> _
        <DefaultValue(enumNumberCtrlStyle.NoneStyle)> _
        <Description("技術計算に共通で使用するノーマル（通常）のスタイルまた設定を共通で設定します。" & _
         "デザイナからの変更にしか対応していません。プログラムから動的に変更すると既存で制御している部分に影響がでる可能性がありますので、" & _
         "デザイナからのみ変更して下さい。『InputCommonStyle、ReadOnlycommonStyle』に変更する際、サイドボタンを追加・設定していると削除されますので注意して下さい。" & _
         "NoneStyle以外では、その他のプロパティ(Font、Style関係、IME等)を変更していますので、既に変更されているプロパティをデザイナから変更しても設定が反映されない点に注意して下さい。" & _
         "スタイルを縛られたくない場合、特別な制御が必要な場合には『NoneStyle』を選択して手動でスタイル設定等を行って下さい。")> _
        Public Property EnumCommonStyleSetting() As enumNumberCtrlStyle Implements ICommonNumberCellStyle.PCommonNumberCtrlStyle
            Get
                Return _EnumCommonStyleSetting
            End Get
            Set(ByVal value As enumNumberCtrlStyle)

                ' The field is stored before the preset runs, so the getter reports the new choice
                ' even while the preset is still changing the other properties.
                _EnumCommonStyleSetting = value

                Select Case value
                    ' NoneStyle does nothing, so values written by an earlier preset stay in place
                    ' when switching back to it.
                    Case enumNumberCtrlStyle.NoneStyle

                    Case enumNumberCtrlStyle.InputCommonStyle
                        Me.subCommonSetting()
                    ' For ReadOnlycommonStyle, subCommonSetting runs here and again inside
                    ' subReadonlySetting, and the read-only values are written last. The final
                    ' state is the read-only back color, ReadOnly = True and TabStop = False.
                    Case enumNumberCtrlStyle.ReadOnlycommonStyle
                        Me.subCommonSetting()
                        Me.subReadonlySetting()
                End Select

            End Set
        End Property
        Private _EnumCommonStyleSetting As enumNumberCtrlStyle = enumNumberCtrlStyle.NoneStyle

        ''' <summary>
        ''' Only stored on the cell, with the default NoCheck; no member of this class reads it
        ''' apart from Clone.
        ''' </summary>
        <Category("CommonCheck")> _
        <DefaultValue(enumCheckORNone.NoCheck)> _
        <Description("Checkの場合OnClipboardOperatingイベントで貼付けた値の少数点以下桁数がオーバーしていた場合にはメッセージで警告して貼り付けを中断する。" & _
                     "理由：貼り付けた値が勝手に丸められて、表示データ(displaytext)と実際のデータ(formatedvalue又value)で誤差が出るため、" & _
                     "小数点以下桁数がオーバーしているデータについては、MinValue～MaxValueの範囲内であってもメッセージを出して警告し貼付けを中断する。")> _
        Public Property EnumCheckPasteValueOverDecimalParts() As enumCheckORNone
            Get
                Return _EnumCheckPasteValueOverDecimalParts
            End Get
            Set(ByVal value As enumCheckORNone)
                _EnumCheckPasteValueOverDecimalParts = value
            End Set
        End Property
        Private _EnumCheckPasteValueOverDecimalParts As enumCheckORNone = enumCheckORNone.NoCheck

        ''' <summary>
        ''' Shared preset. Spin is turned off, side buttons are removed and back color, font, IME,
        ''' alignment and line-break handling are all overwritten, so earlier manual settings for
        ''' these properties are lost. It also forces TabStop = True and ReadOnly = False.
        ''' </summary>
        Private Sub subCommonSetting()

            Me.Spin.AllowSpin = False
            Me.MaxMinBehavior = CType(4, GrapeCity.Win.Editors.MaxMinBehavior)
            Me.SideButtons.Clear()
            Me.Style.BackColor = Color.White
            Me.Style.Font = New Font("ＭＳ ゴシック", 9, FontStyle.Regular, GraphicsUnit.Point, 128, False)
            Me.Style.ImeMode = System.Windows.Forms.ImeMode.Disable
            Me.Style.TextAlign = MultiRowContentAlignment.MiddleRight
            Me.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
            Me.Fields.IntegerPart.GroupSeparator = Nothing
            Me.TabStop = True
            Me.ReadOnly = False

        End Sub

        ''' <summary>
        ''' Calls subCommonSetting first so that the read-only color, ReadOnly and TabStop written
        ''' afterwards override the common values.
        ''' </summary>
        Private Sub subReadonlySetting()

            Me.subCommonSetting()
            Me.Style.BackColor = GalveTor.Share.Constant.COLOR_GRID_READONLY_CELL
            Me.ReadOnly = True
            Me.TabStop = False

        End Sub

        ''' <summary>
        ''' Same help-message switching as the other cells: on before the base entry handling.
        ''' </summary>
        Protected Overrides Sub OnEnter(ByVal e As CellEventArgs)

            Dim helpCell As Cell = GSMultiRow.GcMultiRowExBase.GetCell(Me.GcMultiRow, e)
            GalveTor.Win.Forms.GsHelp.HelpMessage.SetHelpMessage(helpCell, True)
            MyBase.OnEnter(e)

        End Sub

        ''' <summary>
        ''' Help message off before the base leave handling.
        ''' </summary>
        Protected Overrides Sub OnLeave(ByVal e As CellEventArgs)

            Dim helpCell As Cell = GSMultiRow.GcMultiRowExBase.GetCell(Me.GcMultiRow, e)
            GalveTor.Win.Forms.GsHelp.HelpMessage.SetHelpMessage(helpCell, False)
            MyBase.OnLeave(e)

        End Sub

        ''' <summary>
        ''' Copies every added setting, including the check switches that the search and date-time
        ''' cells do not have.
        ''' </summary>
        Public Overrides Function Clone() As Object

            Dim cln As GcNumberCellEx = Nothing
            cln = MyBase.Clone()
            cln.ExplaintText = Me.ExplaintText
            cln.CellName = Me.CellName
            cln.OverWriteLimitMessage = Me.OverWriteLimitMessage
            ' The copy shares the same ValueScope reference, so changing MinValue or MaxValue on
            ' one cell's scope also changes the other's.
            cln.Scope = Me.Scope
            cln.TargetCell = Me.TargetCell
            cln.InputCheckProcess = Me.InputCheckProcess
            cln.EnumCheckInputDuringMinToMaxOnValidating = Me.EnumCheckInputDuringMinToMaxOnValidating
            cln.EnumCheckPasteValueOverDecimalParts = Me.EnumCheckPasteValueOverDecimalParts
            cln.EnumCheckInputDuringMinToMaxOnDataError = Me.EnumCheckInputDuringMinToMaxOnDataError
            ' Assigned last and through the property, so the selected preset runs again on the
            ' copy. Spin, side buttons, style, ReadOnly and TabStop on the clone are therefore
            ' overwritten by the preset rather than kept from the base clone.
            cln.EnumCommonStyleSetting = Me.EnumCommonStyleSetting

            Return cln

        End Function

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal initialization As Boolean)
            MyBase.New(initialization)
        End Sub

        ''' <summary>
        ''' Both editing-control overrides only forward to GcNumberCell with the same arguments.
        ''' </summary>
        Protected Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal formattedValue As Object, ByVal style As CellStyle)
            MyBase.InitializeEditingControl(rowIndex, formattedValue, style)
        End Sub

        Protected Overrides Sub TerminateEditingControl(ByVal rowIndex As Integer)
            MyBase.TerminateEditingControl(rowIndex)
        End Sub

        ''' <summary>
        ''' Same stored-only IInputCheck value as in the other cells, with the default IsNone.
        ''' </summary>
        <DefaultValue(EnumCheckProcessType.IsNone)> _
        <Description("入力値チェックの実行タイプを取得/設定します。")> _
        <Category("MyPropertyInputCheck")> _
        Public Property InputCheckProcess() As EnumCheckProcessType Implements IInputCheck.InputCheckProcess
            Get
                Return _InputCheckProcess
            End Get
            Set(ByVal value As EnumCheckProcessType)
                _InputCheckProcess = value
            End Set
        End Property

        Private _InputCheckProcess As EnumCheckProcessType = EnumCheckProcessType.IsNone
    End Class
#End Region

    '文字セル独自クラスEditingControl用
    <System.ComponentModel.LicenseProvider(GetType(System.ComponentModel.LicenseProvider))> _
    Public Class GcSearchExEditingControl
        Inherits GcTextBoxEditingControl
    End Class

End Namespace
