<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Z01SC01
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DragDropReorderingSetting1 As GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting = New GalveTor.Win.Forms.ObtaTra.DragDropReorderingSetting()
        Dim FieldControlMappingCollectionItem1 As GalveTor.GsData.IxneLia.FieldControlMappingCollectionItem = New GalveTor.GsData.IxneLia.FieldControlMappingCollectionItem()
        Dim FieldControlMappingCollectionItem2 As GalveTor.GsData.IxneLia.FieldControlMappingCollectionItem = New GalveTor.GsData.IxneLia.FieldControlMappingCollectionItem()
        Dim FieldControlMappingCollectionItem3 As GalveTor.GsData.IxneLia.FieldControlMappingCollectionItem = New GalveTor.GsData.IxneLia.FieldControlMappingCollectionItem()
        Dim FieldControlMappingCollectionItem4 As GalveTor.GsData.IxneLia.FieldControlMappingCollectionItem = New GalveTor.GsData.IxneLia.FieldControlMappingCollectionItem()
        Dim FieldControlMappingCollectionItem5 As GalveTor.GsData.IxneLia.FieldControlMappingCollectionItem = New GalveTor.GsData.IxneLia.FieldControlMappingCollectionItem()
        Me.GcComboBoxExSizeType = New GalveTor.Win.Forms.ValroRo.GcComboBoxEx(Me.components)
        Me.DropDownButton1 = New GrapeCity.Win.Editors.DropDownButton()
        Me.GcTextBoxExFrangeWidth = New GalveTor.Win.Forms.ValroRo.GcTextBoxEx(Me.components)
        Me.GcTextBoxExAtsumi = New GalveTor.Win.Forms.ValroRo.GcTextBoxEx(Me.components)
        Me.GcTextBoxExSizeName = New GalveTor.Win.Forms.ValroRo.GcTextBoxEx(Me.components)
        Me.GcTextBoxExNo = New GalveTor.Win.Forms.ValroRo.GcTextBoxEx(Me.components)
        Me.PanelContents = New System.Windows.Forms.Panel()
        Me.ButtonFunctionExCancel = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.ButtonFunctionExOK = New GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx()
        Me.GcMultiRowEx1 = New GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx()
        Me.A14SC01T1 = New GalveTor.TALRITEC.Z01SC01T()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanelSearch = New System.Windows.Forms.TableLayoutPanel()
        Me.LabelEx1 = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelEx2 = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelEx3 = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelEx4 = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.LabelEx5 = New GalveTor.Win.Forms.ObtaTra.LabelEx()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.FieldConditionMapping1 = New GalveTor.GsData.IxneLia.FieldConditionMapping()
        CType(Me.GcComboBoxExSizeType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcTextBoxExFrangeWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcTextBoxExAtsumi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcTextBoxExSizeName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcTextBoxExNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelContents.SuspendLayout()
        CType(Me.GcMultiRowEx1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSearch.SuspendLayout()
        Me.TableLayoutPanelSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'GcComboBoxExSizeType
        '
        CType(Me.GcComboBoxExSizeType, GrapeCity.Win.Editors.GcComboBox).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CType(Me.GcComboBoxExSizeType, GrapeCity.Win.Editors.GcComboBox).ListHeaderPane.Height = 19
        Me.GcComboBoxExSizeType.Location = New System.Drawing.Point(80, 0)
        Me.GcComboBoxExSizeType.Margin = New System.Windows.Forms.Padding(0)
        Me.GcComboBoxExSizeType.Name = "GcComboBoxExSizeType"
        Me.GcComboBoxExSizeType.Scope = Nothing
        Me.GcShortcut1.SetShortcuts(Me.GcComboBoxExSizeType, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, (System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter)}, New Object() {Me.GcComboBoxExSizeType, Me.GcComboBoxExSizeType}, New String() {"ShortcutClear", "ApplyRecommendedValue"}))
        CType(Me.GcComboBoxExSizeType, GrapeCity.Win.Editors.GcComboBox).SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton1})
        Me.GcComboBoxExSizeType.Size = New System.Drawing.Size(100, 20)
        Me.GcComboBoxExSizeType.TabIndex = 1
        '
        'DropDownButton1
        '
        Me.DropDownButton1.Name = "DropDownButton1"
        '
        'GcTextBoxExFrangeWidth
        '
        CType(Me.GcTextBoxExFrangeWidth, GrapeCity.Win.Editors.GcTextBox).AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        CType(Me.GcTextBoxExFrangeWidth, GrapeCity.Win.Editors.GcTextBox).AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        CType(Me.GcTextBoxExFrangeWidth, GrapeCity.Win.Editors.EditBase).ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        CType(Me.GcTextBoxExFrangeWidth, GrapeCity.Win.Editors.GcTextBox).DropDown.AllowDrop = False
        CType(Me.GcTextBoxExFrangeWidth, GrapeCity.Win.Editors.GcTextBox).Format = "9"
        Me.GcTextBoxExFrangeWidth.Location = New System.Drawing.Point(80, 21)
        Me.GcTextBoxExFrangeWidth.Margin = New System.Windows.Forms.Padding(0)
        CType(Me.GcTextBoxExFrangeWidth, GrapeCity.Win.Editors.GcTextBox).MaxLength = 10
        CType(Me.GcTextBoxExFrangeWidth, GrapeCity.Win.Editors.GcTextBox).MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Character
        Me.GcTextBoxExFrangeWidth.Name = "GcTextBoxExFrangeWidth"
        Me.GcTextBoxExFrangeWidth.Scope = Nothing
        Me.GcShortcut1.SetShortcuts(Me.GcTextBoxExFrangeWidth, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.GcTextBoxExFrangeWidth}, New String() {"ShortcutClear"}))
        Me.GcTextBoxExFrangeWidth.Size = New System.Drawing.Size(100, 20)
        Me.GcTextBoxExFrangeWidth.TabIndex = 3
        '
        'GcTextBoxExAtsumi
        '
        CType(Me.GcTextBoxExAtsumi, GrapeCity.Win.Editors.GcTextBox).AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        CType(Me.GcTextBoxExAtsumi, GrapeCity.Win.Editors.GcTextBox).AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        CType(Me.GcTextBoxExAtsumi, GrapeCity.Win.Editors.EditBase).ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        CType(Me.GcTextBoxExAtsumi, GrapeCity.Win.Editors.GcTextBox).DropDown.AllowDrop = False
        CType(Me.GcTextBoxExAtsumi, GrapeCity.Win.Editors.GcTextBox).Format = "9"
        Me.GcTextBoxExAtsumi.Location = New System.Drawing.Point(260, 21)
        Me.GcTextBoxExAtsumi.Margin = New System.Windows.Forms.Padding(0)
        CType(Me.GcTextBoxExAtsumi, GrapeCity.Win.Editors.GcTextBox).MaxLength = 10
        CType(Me.GcTextBoxExAtsumi, GrapeCity.Win.Editors.GcTextBox).MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Character
        Me.GcTextBoxExAtsumi.Name = "GcTextBoxExAtsumi"
        Me.GcTextBoxExAtsumi.Scope = Nothing
        Me.GcTextBoxExAtsumi.Size = New System.Drawing.Size(100, 20)
        Me.GcTextBoxExAtsumi.TabIndex = 4
        '
        'GcTextBoxExSizeName
        '
        Me.TableLayoutPanelSearch.SetColumnSpan(Me.GcTextBoxExSizeName, 3)
        CType(Me.GcTextBoxExSizeName, GrapeCity.Win.Editors.EditBase).ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.GcTextBoxExSizeName.Location = New System.Drawing.Point(80, 42)
        Me.GcTextBoxExSizeName.Margin = New System.Windows.Forms.Padding(0)
        Me.GcTextBoxExSizeName.Name = "GcTextBoxExSizeName"
        Me.GcTextBoxExSizeName.Scope = Nothing
        Me.GcTextBoxExSizeName.Size = New System.Drawing.Size(280, 20)
        Me.GcTextBoxExSizeName.TabIndex = 5
        '
        'GcTextBoxExNo
        '
        CType(Me.GcTextBoxExNo, GrapeCity.Win.Editors.GcTextBox).AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        CType(Me.GcTextBoxExNo, GrapeCity.Win.Editors.GcTextBox).AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        CType(Me.GcTextBoxExNo, GrapeCity.Win.Editors.EditBase).ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        CType(Me.GcTextBoxExNo, GrapeCity.Win.Editors.GcTextBox).DropDown.AllowDrop = False
        CType(Me.GcTextBoxExNo, GrapeCity.Win.Editors.GcTextBox).Format = "9"
        Me.GcTextBoxExNo.Location = New System.Drawing.Point(260, 0)
        Me.GcTextBoxExNo.Margin = New System.Windows.Forms.Padding(0)
        CType(Me.GcTextBoxExNo, GrapeCity.Win.Editors.GcTextBox).MaxLength = 10
        CType(Me.GcTextBoxExNo, GrapeCity.Win.Editors.GcTextBox).MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Character
        Me.GcTextBoxExNo.Name = "GcTextBoxExNo"
        Me.GcTextBoxExNo.Scope = Nothing
        Me.GcTextBoxExNo.Size = New System.Drawing.Size(100, 20)
        Me.GcTextBoxExNo.TabIndex = 2
        '
        'PanelContents
        '
        Me.PanelContents.Controls.Add(Me.ButtonFunctionExCancel)
        Me.PanelContents.Controls.Add(Me.ButtonFunctionExOK)
        Me.PanelContents.Controls.Add(Me.GcMultiRowEx1)
        Me.PanelContents.Controls.Add(Me.GroupBoxSearch)
        Me.PanelContents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelContents.Location = New System.Drawing.Point(0, 0)
        Me.PanelContents.Name = "PanelContents"
        Me.PanelContents.Padding = New System.Windows.Forms.Padding(5)
        Me.PanelContents.Size = New System.Drawing.Size(444, 473)
        Me.PanelContents.TabIndex = 0
        '
        'ButtonFunctionExCancel
        '
        Me.ButtonFunctionExCancel.CurrentWorker = Nothing
        Me.ButtonFunctionExCancel.Location = New System.Drawing.Point(225, 439)
        Me.ButtonFunctionExCancel.Name = "ButtonFunctionExCancel"
        Me.ButtonFunctionExCancel.Scope = Nothing
        Me.ButtonFunctionExCancel.Size = New System.Drawing.Size(85, 26)
        Me.ButtonFunctionExCancel.TabIndex = 2
        Me.ButtonFunctionExCancel.Text = "ｷｬﾝｾﾙ(&N)"
        Me.ButtonFunctionExCancel.UseVisualStyleBackColor = True
        '
        'ButtonFunctionExOK
        '
        Me.ButtonFunctionExOK.CurrentWorker = Nothing
        Me.ButtonFunctionExOK.Location = New System.Drawing.Point(134, 439)
        Me.ButtonFunctionExOK.Name = "ButtonFunctionExOK"
        Me.ButtonFunctionExOK.Scope = Nothing
        Me.ButtonFunctionExOK.Size = New System.Drawing.Size(85, 26)
        Me.ButtonFunctionExOK.TabIndex = 2
        Me.ButtonFunctionExOK.Text = "OK(&Y)"
        Me.ButtonFunctionExOK.UseVisualStyleBackColor = True
        '
        'GcMultiRowEx1
        '
        Me.GcMultiRowEx1.DragDropFileExtensionFormat = Nothing
        Me.GcMultiRowEx1.DragDropReorderingSetting = DragDropReorderingSetting1
        Me.GcMultiRowEx1.Location = New System.Drawing.Point(9, 101)
        Me.GcMultiRowEx1.Name = "GcMultiRowEx1"
        Me.GcMultiRowEx1.Scope = Nothing
        Me.GcMultiRowEx1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GcMultiRowEx1.Size = New System.Drawing.Size(425, 332)
        Me.GcMultiRowEx1.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.GcMultiRowEx1.TabIndex = 1
        Me.GcMultiRowEx1.Template = Me.A14SC01T1
        Me.GcMultiRowEx1.Text = "GcMultiRowEx1"
        '
        'GroupBoxSearch
        '
        Me.GroupBoxSearch.Controls.Add(Me.TableLayoutPanelSearch)
        Me.GroupBoxSearch.Location = New System.Drawing.Point(9, 9)
        Me.GroupBoxSearch.Margin = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Padding = New System.Windows.Forms.Padding(5, 3, 5, 5)
        Me.GroupBoxSearch.Size = New System.Drawing.Size(425, 84)
        Me.GroupBoxSearch.TabIndex = 0
        Me.GroupBoxSearch.TabStop = False
        Me.GroupBoxSearch.Text = "[ 検索条件 ]"
        '
        'TableLayoutPanelSearch
        '
        Me.TableLayoutPanelSearch.ColumnCount = 5
        Me.TableLayoutPanelSearch.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanelSearch.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanelSearch.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanelSearch.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanelSearch.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanelSearch.Controls.Add(Me.LabelEx1, 0, 0)
        Me.TableLayoutPanelSearch.Controls.Add(Me.GcComboBoxExSizeType, 1, 0)
        Me.TableLayoutPanelSearch.Controls.Add(Me.LabelEx2, 0, 2)
        Me.TableLayoutPanelSearch.Controls.Add(Me.LabelEx3, 0, 4)
        Me.TableLayoutPanelSearch.Controls.Add(Me.LabelEx4, 2, 2)
        Me.TableLayoutPanelSearch.Controls.Add(Me.GcTextBoxExFrangeWidth, 1, 2)
        Me.TableLayoutPanelSearch.Controls.Add(Me.GcTextBoxExAtsumi, 3, 2)
        Me.TableLayoutPanelSearch.Controls.Add(Me.GcTextBoxExSizeName, 1, 4)
        Me.TableLayoutPanelSearch.Controls.Add(Me.LabelEx5, 2, 0)
        Me.TableLayoutPanelSearch.Controls.Add(Me.GcTextBoxExNo, 3, 0)
        Me.TableLayoutPanelSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanelSearch.Location = New System.Drawing.Point(5, 15)
        Me.TableLayoutPanelSearch.Name = "TableLayoutPanelSearch"
        Me.TableLayoutPanelSearch.RowCount = 6
        Me.TableLayoutPanelSearch.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanelSearch.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanelSearch.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanelSearch.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanelSearch.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanelSearch.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanelSearch.Size = New System.Drawing.Size(415, 64)
        Me.TableLayoutPanelSearch.TabIndex = 0
        '
        'LabelEx1
        '
        Me.LabelEx1.Location = New System.Drawing.Point(0, 0)
        Me.LabelEx1.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(80, 20)
        Me.LabelEx1.TabIndex = 0
        Me.LabelEx1.Text = "サイズ区分"
        '
        'LabelEx2
        '
        Me.LabelEx2.Location = New System.Drawing.Point(0, 21)
        Me.LabelEx2.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(80, 20)
        Me.LabelEx2.TabIndex = 0
        Me.LabelEx2.Text = "フランジ幅"
        '
        'LabelEx3
        '
        Me.LabelEx3.Location = New System.Drawing.Point(0, 42)
        Me.LabelEx3.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.Size = New System.Drawing.Size(80, 20)
        Me.LabelEx3.TabIndex = 0
        Me.LabelEx3.Text = "サイズ名称"
        '
        'LabelEx4
        '
        Me.LabelEx4.Location = New System.Drawing.Point(180, 21)
        Me.LabelEx4.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.Size = New System.Drawing.Size(80, 20)
        Me.LabelEx4.TabIndex = 0
        Me.LabelEx4.Text = "厚み"
        '
        'LabelEx5
        '
        Me.LabelEx5.Location = New System.Drawing.Point(180, 0)
        Me.LabelEx5.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.Size = New System.Drawing.Size(80, 20)
        Me.LabelEx5.TabIndex = 0
        Me.LabelEx5.Text = "部材コード"
        '
        'FieldConditionMapping1
        '
        FieldControlMappingCollectionItem1.Control = Me.GcComboBoxExSizeType
        FieldControlMappingCollectionItem1.ControlValuePropertyName = "SelectedValue"
        FieldControlMappingCollectionItem1.FieldName = New String() {"SizeType"}
        FieldControlMappingCollectionItem2.Condition = GalveTor.GsData.IxneLia.ConditionEnum.EnumCondition.IsEqual
        FieldControlMappingCollectionItem2.Control = Me.GcTextBoxExFrangeWidth
        FieldControlMappingCollectionItem2.ControlValuePropertyName = "Text"
        FieldControlMappingCollectionItem2.FieldName = New String() {"strFrange"}
        FieldControlMappingCollectionItem3.Condition = GalveTor.GsData.IxneLia.ConditionEnum.EnumCondition.IsEqual
        FieldControlMappingCollectionItem3.Control = Me.GcTextBoxExAtsumi
        FieldControlMappingCollectionItem3.ControlValuePropertyName = "Text"
        FieldControlMappingCollectionItem3.FieldName = New String() {"strAtsumi"}
        FieldControlMappingCollectionItem4.Condition = GalveTor.GsData.IxneLia.ConditionEnum.EnumCondition.IsKeyWordMatch
        FieldControlMappingCollectionItem4.Control = Me.GcTextBoxExSizeName
        FieldControlMappingCollectionItem4.ControlValuePropertyName = "Text"
        FieldControlMappingCollectionItem4.FieldName = New String() {"SizeName"}
        FieldControlMappingCollectionItem5.Condition = GalveTor.GsData.IxneLia.ConditionEnum.EnumCondition.IsEqual
        FieldControlMappingCollectionItem5.Control = Me.GcTextBoxExNo
        FieldControlMappingCollectionItem5.ControlValuePropertyName = "Text"
        FieldControlMappingCollectionItem5.FieldName = New String() {"strNo"}
        Me.FieldConditionMapping1.FieldControlMappingList.Add(FieldControlMappingCollectionItem1)
        Me.FieldConditionMapping1.FieldControlMappingList.Add(FieldControlMappingCollectionItem2)
        Me.FieldConditionMapping1.FieldControlMappingList.Add(FieldControlMappingCollectionItem3)
        Me.FieldConditionMapping1.FieldControlMappingList.Add(FieldControlMappingCollectionItem4)
        Me.FieldConditionMapping1.FieldControlMappingList.Add(FieldControlMappingCollectionItem5)
        '
        'A14SC01
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(444, 473)
        Me.Controls.Add(Me.PanelContents)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "A14SC01"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "　[ 部材検索 ]"
        CType(Me.GcComboBoxExSizeType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcTextBoxExFrangeWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcTextBoxExAtsumi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcTextBoxExSizeName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcTextBoxExNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelContents.ResumeLayout(False)
        CType(Me.GcMultiRowEx1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.TableLayoutPanelSearch.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelContents As System.Windows.Forms.Panel
    Friend WithEvents GcMultiRowEx1 As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx
    Friend WithEvents GroupBoxSearch As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanelSearch As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelEx1 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents GcComboBoxExSizeType As GalveTor.Win.Forms.ValroRo.GcComboBoxEx
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents DropDownButton1 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents LabelEx2 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents LabelEx3 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents LabelEx4 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents GcTextBoxExFrangeWidth As GalveTor.Win.Forms.ValroRo.GcTextBoxEx
    Friend WithEvents GcTextBoxExAtsumi As GalveTor.Win.Forms.ValroRo.GcTextBoxEx
    Friend WithEvents GcTextBoxExSizeName As GalveTor.Win.Forms.ValroRo.GcTextBoxEx
    Friend WithEvents A14SC01T1 As GalveTor.TALRITEC.Z01SC01T
    Friend WithEvents FieldConditionMapping1 As GalveTor.GsData.IxneLia.FieldConditionMapping
    Friend WithEvents LabelEx5 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents GcTextBoxExNo As GalveTor.Win.Forms.ValroRo.GcTextBoxEx
    Friend WithEvents ButtonFunctionExCancel As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
    Friend WithEvents ButtonFunctionExOK As GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx
End Class
