' Extends the base numeric editor with the same Enter/Leave help-text cycle as the other editors
' here, plus a stored ValueScope that serves both the help message and a range check. Setting
' EnumCommonStyleSetting pushes fixed appearance and behavior values onto the control, and the
' read-only variant then overwrites color, ReadOnly and TabStop. OnValidating runs the range check
' only when it is enabled and the control is editable, and it runs before the base validation so a
' failure can cancel the focus change. Every exception in that check is shown through
' MyMessage.MessageShow and keeps focus in the control.
Imports System.ComponentModel
Imports GalveTor.Share
Imports GalveTor.GsData
Imports GalveTor.Win.Forms.GsCheck
Imports GalveTor.Win.Forms.GsHelp
Imports GalveTor.Win.Forms.ObtaTra

Namespace Win.Forms.ValroRo

#Region "GcNumberEx"

    ''' <summary>
    ''' Number box that adds help text, a Scope range check on Validating, and common styles applied
    ''' when EnumCommonStyleSetting is set.
    ''' </summary>
    <LicenseProvider(GetType(LicenseProvider))>
    Public Class GcNumberEx
        Inherits GrapeCity.Win.Editors.GcNumber
        Implements IHelpMessageControl, IInputCheck, ICheckOrNoneCheck, ICommonNumberCellStyle

        Public Sub New()
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            MyBase.New(container)

        End Sub

#Region "IHelpMessageControl する場合"

        <Browsable(False)>
        Public ReadOnly Property AutoCreateLimitMessage As String Implements GsHelp.IHelpMessageControl.AutoCreateLimitMessage
            Get
                Return HelpMessage.GetScopeString(Me)
            End Get
        End Property

        <Description("入力内容の説明などを取得/設定します。"),
         Category("MyPropertyHelp"),
         DefaultValue(""),
         Editor(GetType(System.ComponentModel.Design.MultilineStringEditor), GetType(System.Drawing.Design.UITypeEditor))>
        Public Property ExplaintText As String = String.Empty Implements GsHelp.IHelpMessageControl.ExplaintText

        <Description("項目の用途を表す名称を取得/設定します。"),
         Category("MyPropertyHelp"),
         DefaultValue("")>
        Public Property ControlName As String Implements GsHelp.IHelpMessageControl.ItemName
            Get
                Return _ControlName
            End Get
            Set(value As String)
                _ControlName = value
            End Set
        End Property
        Private _ControlName As String = String.Empty

        <Description("入力範囲を表す文字列を取得/設定します。指定した場合自動生成される範囲より優先されます。"),
         Category("MyPropertyHelp"),
         DefaultValue(""),
         Editor(GetType(System.ComponentModel.Design.MultilineStringEditor), GetType(System.Drawing.Design.UITypeEditor))>
        Public Property OverWriteLimitMessage As String = String.Empty Implements GsHelp.IHelpMessageControl.OverWriteLimitMessage

        ''' <summary>
        ''' Stays Nothing until first read; the Scope getter then creates a default ValueScope, so
        ''' callers never receive Nothing from it, even after Nothing was assigned.
        ''' </summary>
        Private _Scope As ValueScope = Nothing

        <Description("入力範囲を取得/設定します。"),
         Category("MyPropertyHelp")>
        Public Property Scope As ValueScope Implements GsHelp.IHelpMessageControl.Scope
            Get
                If _Scope Is Nothing Then
                    _Scope = New ValueScope
                End If
                Return _Scope
            End Get
            Set(value As ValueScope)
                _Scope = value
            End Set
        End Property

        ''' <summary>
        ''' Once anything reads Scope, including the property grid, _Scope exists and the scope is
        ''' written to designer code; ResetScope sets it back to Nothing so the next read creates a
        ''' fresh default.
        ''' </summary>
        Private Function ShouldSerializeScope() As Boolean
            Return Not _Scope Is Nothing
        End Function

        Protected Sub ResetScope()
            Me.Scope = Nothing
        End Sub

        <Description("生成したヘルプメッセージを実際に表示させるセルを取得/設定します。"),
         Category("MyPropertyHelp")>
        Public Property TargetControl As Control = Nothing Implements GsHelp.IHelpMessageControl.TargetControl

        Private Function ShouldSerializeTargetControl() As Boolean
            Return Not TargetControl Is Nothing
        End Function

        Protected Sub ResetTargetControl()
            Me.TargetControl = Nothing
        End Sub

#End Region

#Region "ICheckOrNoneCheck する必要がある場合"

        ''' <summary>
        ''' Defaults to NoCheck; only the value Check turns on the range test in OnValidating.
        ''' </summary>
        <Description("Checkを選択している時、OnValidatingイベントでMinValue～MaxValueをオーバーしている値の場合にメッセージを表示して警告します。ReadOnlyとValueが『0』の時はチェックしていません。(フォーカスが離れられない状態になるため)範囲のチェックはScopeのMinValueとMaxValueを利用しています。少数点以下桁数の設定(Max桁数が適用される)によってメッセージの少数点以下の桁数が変わるので注意して下さい。"),
        Category("CommonCheck"),
        DefaultValue(enumCheckORNone.NoCheck)>
        Public Property EnumCheckInputDuringMinToMaxOnValidating As enumCheckORNone Implements ICheckOrNoneCheck.PCheckOrNone
            Get
                Return _EnumCheckInputDuringMinToMaxOnValidating
            End Get
            Set(value As enumCheckORNone)
                _EnumCheckInputDuringMinToMaxOnValidating = value
            End Set
        End Property
        Private _EnumCheckInputDuringMinToMaxOnValidating As enumCheckORNone = enumCheckORNone.NoCheck

#End Region

#Region "Com"

        <Description("技術計算に共通で使用する入力スタイルを共通で設定します。デザイナからの変更にしか対応していません。プログラムから動的に変更すると既存で制御している部分に影響がでる可能性がありますので、デザイナからのみ変更して下さい。『InputCommonStyle、ReadOnlycommonStyle』に変更する際、サイドボタンを追加・設定していると削除されますので注意して下さい。NoneStyle以外では、その他のプロパティ(Font、Style関係、IME等)を変更していますので、固定で設定されているプロパティをデザイナから変更しても設定が反映されない点に注意して下さい。変更スタイルを確認したい場合には、NoneStyle → InputCommonStyle又NoneStyle → ReadOnlycommonStyleは、スタイルを縛られたくない場合、特別な制御が必要な場合には『NoneStyle』を選択して手動でスタイル設定等を行って下さい。"),
         Category("CommonStyleChange"),
         DefaultValue(enumNumberCtrlStyle.NoneStyle)>
        Public Property EnumCommonStyleSetting() As enumNumberCtrlStyle Implements ICommonNumberCellStyle.PCommonNumberCtrlStyle
            Get
                Return _EnumCommonStyleSetting
            End Get
            Set(value As enumNumberCtrlStyle)
                ' The value is stored first and then applied once; choosing NoneStyle later
                ' applies nothing, so properties set by an earlier style stay as they were.
                _EnumCommonStyleSetting = value

                Select Case value
                    Case enumNumberCtrlStyle.NoneStyle

                    Case enumNumberCtrlStyle.InputCommonStyle
                        subCommonSetting()

                    Case enumNumberCtrlStyle.ReadOnlycommonStyle
                        ' subReadonlySetting reapplies the common settings itself and then
                        ' overrides BackColor, ReadOnly and TabStop, so the final state is
                        ' read-only and skipped by Tab.
                        subCommonSetting()
                        subReadonlySetting()
                End Select

            End Set
        End Property
        Private _EnumCommonStyleSetting As enumNumberCtrlStyle = enumNumberCtrlStyle.NoneStyle

        ''' <summary>
        ''' Overwrites whatever values these properties held before, so font, alignment and IME
        ''' settings applied earlier are lost; settings applied after this call still take effect.
        ''' </summary>
        Private Sub subCommonSetting()
            Me.Spin.AllowSpin = False '共通の場合

            Me.MaxMinBehavior = MaxMinBehavior.JumpMinAndMax '共通:最大値を超え時:先頭に最小値、最小値未満に入力時:末尾に最大値

            ' Every side button is removed, including any added in the designer.
            Me.SideButtons.Clear()

            Me.BackColor = Color.White '共通 白色

            Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte), False)

            Me.ImeMode = ImeMode.Disable

            Me.ContentAlignment = ContentAlignment.MiddleRight

            Me.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut

            Me.Fields.IntegerPart.GroupSeparator = Nothing

            Me.TabStop = True

            ' The common style always leaves the control editable and reachable by Tab; the
            ' read-only style overrides both afterwards.
            Me.ReadOnly = False

        End Sub

        Private Sub subReadonlySetting()
            Call subCommonSetting()

            '読取専用の場合
            Me.BackColor = Constant.COLOR_GRID_READONLY_CELL
            Me.ReadOnly = True
            Me.TabStop = False
        End Sub

#End Region

        Protected Overrides Sub OnEnter(e As EventArgs)

            Try

                If Not Me.TargetControl Is Nothing Then

                    Me.TargetControl.Text = HelpMessage.CreateMessage(Me)
                End If

            Catch ex As Exception

                Throw

            End Try

            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)

            Try

                If Not Me.TargetControl Is Nothing Then

                    If Me.TargetControl.Focused Then
                        RemoveHandler Me.TargetControl.Leave, AddressOf GsHelp.HelpMessage.TargetControl_Leave
                        AddHandler Me.TargetControl.Leave, AddressOf GsHelp.HelpMessage.TargetControl_Leave
                    Else
                        Me.TargetControl.Text = String.Empty 'フォーカスが移ればクリアする

                    End If

                End If

            Catch ex As Exception

                Throw

            End Try

            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnValidating(e As CancelEventArgs)

            ' Both the enum test and the ReadOnly test must pass; a read-only control is never
            ' range-checked, so focus can always leave it.
            Try

                '****************************************
                'エラーチェック(設定スコープ範囲)
                '****************************************
                If EnumCheckInputDuringMinToMaxOnValidating = enumCheckORNone.Check And Not Me.ReadOnly Then '読取専用の時は以下スルー
                    If Not Me.ReadOnly Then
                        Dim iCommonInputCheck As New GsCheck.CommonInputCheck

                        Dim iNumValue_Dec As Decimal = 0

                        ' Trace: a value of 0 jumps to Proc_End, so 0 passes even when Scope
                        ' excludes it; if the text fails to parse, TryParse leaves iNumValue_Dec
                        ' at 0 and the check still runs with 0.
                        If Decimal.TryParse(Me.Value.ToString, iNumValue_Dec) Then

                            If iNumValue_Dec = 0 Then
                                GoTo Proc_End
                            End If

                        End If

                        Dim iDecimalLen As Integer = Me.Fields.DecimalPart.MaxDigits

                        ' The bounds come from Scope, which the getter creates on demand, so this
                        ' call never sees a Nothing scope; any exception raised inside lands in
                        ' the catch below.
                        iCommonInputCheck.InputScopeCheckForFromToType(Me, Me.ControlName, iNumValue_Dec, Me.Scope.MinValue, Me.Scope.MaxValue, iDecimalLen)

                    End If


                End If
Proc_End:

                '****************************************
            Catch ex As Exception

                ' Cancel keeps focus here, and Focus plus SelectAll select the whole entry so the
                ' user can retype it at once.
                GsData.MyMessage.MessageShow(ex)  '例外処理メッセージ表示

                e.Cancel = True '例外エラーの場合フォーカスは移動できなくなる

                Me.Focus()
                Me.SelectAll()

                ' For a read-only control the sub returns early and MyBase.OnValidating is
                ' skipped; an editable one still reaches the base call with Cancel already True.
                If Me.ReadOnly Then

                    Exit Sub
                End If

            End Try
            ' The base runs after the check, so after a caught exception Validating subscribers
            ' receive e with Cancel already set.
            MyBase.OnValidating(e)
        End Sub

#Region "Inputcheck"

        ''' <summary>
        ''' Stored for IInputCheck only; DefaultValue keeps an IsNone value out of generated code.
        ''' </summary>
        <Description("入力値チェックの実行タイプを取得/設定します。"),
         Category("MyPropertyInputCheck"),
         DefaultValue(EnumCheckProcessType.IsNone)>
        Public Property InputCheckProcess As EnumCheckProcessType = EnumCheckProcessType.IsNone Implements IInputCheck.InputCheckProcess

#End Region

    End Class

#End Region


End Namespace
