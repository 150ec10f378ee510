<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Z01098T_01
    Inherits GrapeCity.Win.MultiRow.Template

    'コンポーネント デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャはコンポーネント デザイナで必要です。
    'コンポーネント デザイナを使用して変更できます。  
    'コードエディタを使って変更しないでください。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'メモ: 以下のプロシージャはコンポーネント デザイナで必要です。
    'コンポーネント デザイナを使用して変更できます。
    'コードエディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle15 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle18 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder1 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder2 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder3 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder4 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder5 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim childcell1 As GalveTor.Win.Forms.GSMultiRow.InputMan.ChildCell = New GalveTor.Win.Forms.GSMultiRow.InputMan.ChildCell()
        Dim SideButton1 As GrapeCity.Win.MultiRow.InputMan.SideButton = New GrapeCity.Win.MultiRow.InputMan.SideButton()
        Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Me.LabelCellCode1 = New GrapeCity.Win.MultiRow.LabelCell()
        Me.ColumnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.CornerHeaderCell1 = New GrapeCity.Win.MultiRow.CornerHeaderCell()
        Me.ColumnHeaderCell1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell2 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCellCode1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.RowHeaderCell1 = New GrapeCity.Win.MultiRow.RowHeaderCell()
        Me.LabelCellName1 = New GrapeCity.Win.MultiRow.LabelCell()
        Me.GcSearchCellExZaishitsuCd = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcSearchCellEx(False)
        '
        'Row
        '
        Me.Row.BackColor = System.Drawing.Color.Transparent
        Me.Row.Cells.Add(Me.LabelCellName1)
        Me.Row.Cells.Add(Me.RowHeaderCell1)
        Me.Row.Cells.Add(Me.GcSearchCellExZaishitsuCd)
        Me.Row.Cells.Add(Me.LabelCellCode1)
        Me.Row.Height = 27
        Me.Row.Width = 330
        '
        'LabelCellCode1
        '
        Me.LabelCellCode1.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EllipsisEnd
        Me.LabelCellCode1.Location = New System.Drawing.Point(230, 0)
        Me.LabelCellCode1.Name = "LabelCellCode1"
        Me.LabelCellCode1.Size = New System.Drawing.Size(100, 26)
        CellStyle3.BackColor = System.Drawing.SystemColors.Info
        CellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle3.ImeMode = System.Windows.Forms.ImeMode.[Off]
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCellCode1.Style = CellStyle3
        Me.LabelCellCode1.TabIndex = 3
        Me.LabelCellCode1.TabStop = False
        '
        'ColumnHeaderSection1
        '
        Me.ColumnHeaderSection1.Cells.Add(Me.CornerHeaderCell1)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell1)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell2)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCellCode1)
        Me.ColumnHeaderSection1.Height = 32
        Me.ColumnHeaderSection1.Name = "ColumnHeaderSection1"
        Me.ColumnHeaderSection1.Width = 330
        '
        'CornerHeaderCell1
        '
        Me.CornerHeaderCell1.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.CornerHeaderCell1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.CornerHeaderCell1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CornerHeaderCell1.Location = New System.Drawing.Point(0, 0)
        Me.CornerHeaderCell1.Name = "CornerHeaderCell1"
        Me.CornerHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.CornerHeaderCell1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.CornerHeaderCell1.Size = New System.Drawing.Size(30, 32)
        CellStyle10.Border = ThreeDBorder1
        CellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CornerHeaderCell1.Style = CellStyle10
        Me.CornerHeaderCell1.TabIndex = 0
        '
        'ColumnHeaderCell1
        '
        Me.ColumnHeaderCell1.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell1.Location = New System.Drawing.Point(30, 0)
        Me.ColumnHeaderCell1.Name = "ColumnHeaderCell1"
        Me.ColumnHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell1.Size = New System.Drawing.Size(150, 32)
        CellStyle11.Border = ThreeDBorder2
        CellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell1.Style = CellStyle11
        Me.ColumnHeaderCell1.TabIndex = 1
        Me.ColumnHeaderCell1.Value = "サイズ"
        '
        'ColumnHeaderCell2
        '
        Me.ColumnHeaderCell2.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell2.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell2.Location = New System.Drawing.Point(180, 0)
        Me.ColumnHeaderCell2.Name = "ColumnHeaderCell2"
        Me.ColumnHeaderCell2.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell2.Size = New System.Drawing.Size(50, 32)
        CellStyle15.Border = ThreeDBorder3
        CellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle15.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell2.Style = CellStyle15
        Me.ColumnHeaderCell2.TabIndex = 2
        Me.ColumnHeaderCell2.Value = "材質" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CD"
        '
        'ColumnHeaderCellCode1
        '
        Me.ColumnHeaderCellCode1.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCellCode1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCellCode1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCellCode1.Location = New System.Drawing.Point(230, 0)
        Me.ColumnHeaderCellCode1.Name = "ColumnHeaderCellCode1"
        Me.ColumnHeaderCellCode1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCellCode1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCellCode1.Size = New System.Drawing.Size(100, 32)
        CellStyle18.Border = ThreeDBorder4
        CellStyle18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle18.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCellCode1.Style = CellStyle18
        Me.ColumnHeaderCellCode1.TabIndex = 3
        Me.ColumnHeaderCellCode1.Value = "材質"
        '
        'RowHeaderCell1
        '
        Me.RowHeaderCell1.Location = New System.Drawing.Point(0, 0)
        Me.RowHeaderCell1.Name = "RowHeaderCell1"
        Me.RowHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.RowHeaderCell1.Size = New System.Drawing.Size(30, 27)
        CellStyle4.Border = ThreeDBorder5
        CellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RowHeaderCell1.Style = CellStyle4
        Me.RowHeaderCell1.TabIndex = 0
        '
        'LabelCellName1
        '
        Me.LabelCellName1.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EllipsisEnd
        Me.LabelCellName1.Location = New System.Drawing.Point(30, 0)
        Me.LabelCellName1.Name = "LabelCellName1"
        Me.LabelCellName1.Size = New System.Drawing.Size(150, 26)
        CellStyle1.BackColor = System.Drawing.SystemColors.Info
        CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle1.ImeMode = System.Windows.Forms.ImeMode.[Off]
        CellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCellName1.Style = CellStyle1
        Me.LabelCellName1.TabIndex = 1
        Me.LabelCellName1.TabStop = False
        '
        'GcSearchCellExZaishitsuCd
        '
        Me.GcSearchCellExZaishitsuCd.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcSearchCellExZaishitsuCd.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.GcSearchCellExZaishitsuCd.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcSearchCellExZaishitsuCd.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        childcell1.ChildCell = Me.LabelCellCode1
        childcell1.ChildCellDisplayProperty = "Value"
        childcell1.DisplayMember = "ZaishitsuName"
        Me.GcSearchCellExZaishitsuCd.ChildValueSearch.ChildCells.Add(childcell1)
        Me.GcSearchCellExZaishitsuCd.ChildValueSearch.NonMatchString = "***"
        Me.GcSearchCellExZaishitsuCd.ChildValueSearch.ValueMember = "No"
        Me.GcSearchCellExZaishitsuCd.DropDown.AllowDrop = False
        Me.GcSearchCellExZaishitsuCd.Format = "A9"
        Me.GcSearchCellExZaishitsuCd.IsNonMatchFocusChange = True
        Me.GcSearchCellExZaishitsuCd.Location = New System.Drawing.Point(180, 0)
        Me.GcSearchCellExZaishitsuCd.Name = "GcSearchCellExZaishitsuCd"
        Me.GcSearchCellExZaishitsuCd.Scope = Nothing
        Me.GcSearchCellExZaishitsuCd.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        SideButton1.ButtonWidth = 20
        SideButton1.Text = "..."
        Me.GcSearchCellExZaishitsuCd.SideButtons.Add(SideButton1)
        Me.GcSearchCellExZaishitsuCd.Size = New System.Drawing.Size(50, 26)
        CellStyle9.BackColor = System.Drawing.SystemColors.Window
        CellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.GcSearchCellExZaishitsuCd.Style = CellStyle9
        Me.GcSearchCellExZaishitsuCd.TabIndex = 2
        '
        'Z01098T_01
        '
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.ColumnHeaderSection1})
        Me.Height = 59
        Me.Width = 330

    End Sub
    Friend WithEvents ColumnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents CornerHeaderCell1 As GrapeCity.Win.MultiRow.CornerHeaderCell
    Friend WithEvents ColumnHeaderCell1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents RowHeaderCell1 As GrapeCity.Win.MultiRow.RowHeaderCell
    Friend WithEvents ColumnHeaderCell2 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCellCode1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents LabelCellName1 As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents GcSearchCellExZaishitsuCd As GalveTor.Win.Forms.GSMultiRow.InputMan.GcSearchCellEx
    Friend WithEvents LabelCellCode1 As GrapeCity.Win.MultiRow.LabelCell

End Class
