<System.ComponentModel.ToolboxItem(True)> _
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Z01001T_02
    Inherits GrapeCity.Win.MultiRow.Template

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'コンポーネント デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャはコンポーネント デザイナで必要です。
    'コンポーネント デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Cellstyle32 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Cellstyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Cellstyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Cellstyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Cellstyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellBorder16 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim Cellstyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellBorder17 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim Cellstyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellBorder18 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim Cellstyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellBorder19 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim Cellstyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellBorder20 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim Cellstyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellBorder21 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim Cellstyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellBorder22 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim Cellstyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellBorder23 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim Cellstyle12 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellBorder24 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim Cellstyle13 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellBorder25 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim Cellstyle14 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellBorder15 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim Cellstyle15 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellBorder26 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim Cellstyle16 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellBorder27 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim Cellstyle17 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellBorder28 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim Cellstyle18 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellBorder29 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim Cellstyle19 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellBorder30 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim Cellstyle20 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Cellstyle24 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim DefaultControl11 As GalveTor.Win.Forms.GSMultiRow.InputMan.ChildCell = New GalveTor.Win.Forms.GSMultiRow.InputMan.ChildCell()
        Dim GcSideButton12 As GrapeCity.Win.MultiRow.InputMan.SideButton = New GrapeCity.Win.MultiRow.InputMan.SideButton()
        Dim Cellstyle21 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Cellstyle22 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim DefaultControl10 As GalveTor.Win.Forms.GSMultiRow.InputMan.ChildCell = New GalveTor.Win.Forms.GSMultiRow.InputMan.ChildCell()
        Dim GcSideButton13 As GrapeCity.Win.MultiRow.InputMan.SideButton = New GrapeCity.Win.MultiRow.InputMan.SideButton()
        Dim Cellstyle23 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim DefaultControl14 As GalveTor.Win.Forms.GSMultiRow.InputMan.ChildCell = New GalveTor.Win.Forms.GSMultiRow.InputMan.ChildCell()
        Dim GcSideButton14 As GrapeCity.Win.MultiRow.InputMan.SideButton = New GrapeCity.Win.MultiRow.InputMan.SideButton()
        Dim Cellstyle25 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ValueScope39 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim GcSpinButton16 As GrapeCity.Win.MultiRow.InputMan.SpinButton = New GrapeCity.Win.MultiRow.InputMan.SpinButton()
        Dim Cellstyle26 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim DefaultControl15 As GalveTor.Win.Forms.GSMultiRow.InputMan.ChildCell = New GalveTor.Win.Forms.GSMultiRow.InputMan.ChildCell()
        Dim GcSideButton17 As GrapeCity.Win.MultiRow.InputMan.SideButton = New GrapeCity.Win.MultiRow.InputMan.SideButton()
        Dim Cellstyle27 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Me.LabelCellBuzaiSizeName = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellZaishitsuName = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellBoltSizeName = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellBoltZaishitsuName = New GrapeCity.Win.MultiRow.LabelCell()
        Me.ColumnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.CornerHeaderCell1 = New GrapeCity.Win.MultiRow.CornerHeaderCell()
        Me.ColumnHeaderCell1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell2 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell3 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell4 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell5 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell6 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell7 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell8 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell9 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell10 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell11 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell12 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell13 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell14 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.RowHeaderCell1 = New GrapeCity.Win.MultiRow.RowHeaderCell()
        Me.LabelCellBuzaiShubetsuKbName = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellBuzaiNo = New GrapeCity.Win.MultiRow.LabelCell()
        Me.GcSearchCellExBuzaiCd = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcSearchCellEx(False)
        Me.LabelCellBuzaiLength_L = New GrapeCity.Win.MultiRow.LabelCell()
        Me.GcSearchCellExZaishitsuCd = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcSearchCellEx(False)
        Me.GcSearchCellExBoltCd = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcSearchCellEx(False)
        Me.GcNumberCellExBoltHonsuu = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcSearchCellExBoltZaishitsuCd = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcSearchCellEx(False)
        '
        'Row
        '
        Me.Row.BackColor = System.Drawing.Color.Transparent
        Me.Row.Cells.Add(Me.LabelCellBuzaiShubetsuKbName)
        Me.Row.Cells.Add(Me.LabelCellBuzaiNo)
        Me.Row.Cells.Add(Me.GcSearchCellExBuzaiCd)
        Me.Row.Cells.Add(Me.LabelCellBuzaiSizeName)
        Me.Row.Cells.Add(Me.LabelCellBuzaiLength_L)
        Me.Row.Cells.Add(Me.GcSearchCellExZaishitsuCd)
        Me.Row.Cells.Add(Me.LabelCellZaishitsuName)
        Me.Row.Cells.Add(Me.GcSearchCellExBoltCd)
        Me.Row.Cells.Add(Me.LabelCellBoltSizeName)
        Me.Row.Cells.Add(Me.GcNumberCellExBoltHonsuu)
        Me.Row.Cells.Add(Me.GcSearchCellExBoltZaishitsuCd)
        Me.Row.Cells.Add(Me.LabelCellBoltZaishitsuName)
        Me.Row.Cells.Add(Me.RowHeaderCell1)
        Me.Row.Height = 27
        Me.Row.Width = 921
        '
        'LabelCellBuzaiSizeName
        '
        Me.LabelCellBuzaiSizeName.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EndEllipsis
        Me.LabelCellBuzaiSizeName.Location = New System.Drawing.Point(301, 0)
        Me.LabelCellBuzaiSizeName.Name = "LabelCellBuzaiSizeName"
        Me.LabelCellBuzaiSizeName.Size = New System.Drawing.Size(100, 26)
        Cellstyle32.BackColor = System.Drawing.SystemColors.Info
        Cellstyle32.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Cellstyle32.ImeMode = System.Windows.Forms.ImeMode.Off
        Cellstyle32.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.LabelCellBuzaiSizeName.Style = Cellstyle32
        Me.LabelCellBuzaiSizeName.TabIndex = 4
        Me.LabelCellBuzaiSizeName.TabStop = False
        '
        'LabelCellZaishitsuName
        '
        Me.LabelCellZaishitsuName.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EndEllipsis
        Me.LabelCellZaishitsuName.Location = New System.Drawing.Point(511, 0)
        Me.LabelCellZaishitsuName.Name = "LabelCellZaishitsuName"
        Me.LabelCellZaishitsuName.Size = New System.Drawing.Size(80, 26)
        Cellstyle1.BackColor = System.Drawing.SystemColors.Info
        Cellstyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Cellstyle1.ImeMode = System.Windows.Forms.ImeMode.Off
        Cellstyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.LabelCellZaishitsuName.Style = Cellstyle1
        Me.LabelCellZaishitsuName.TabIndex = 7
        Me.LabelCellZaishitsuName.TabStop = False
        '
        'LabelCellBoltSizeName
        '
        Me.LabelCellBoltSizeName.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EndEllipsis
        Me.LabelCellBoltSizeName.Location = New System.Drawing.Point(641, 0)
        Me.LabelCellBoltSizeName.Name = "LabelCellBoltSizeName"
        Me.LabelCellBoltSizeName.Size = New System.Drawing.Size(100, 26)
        Cellstyle2.BackColor = System.Drawing.SystemColors.Info
        Cellstyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Cellstyle2.ImeMode = System.Windows.Forms.ImeMode.Off
        Cellstyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.LabelCellBoltSizeName.Style = Cellstyle2
        Me.LabelCellBoltSizeName.TabIndex = 9
        Me.LabelCellBoltSizeName.TabStop = False
        '
        'LabelCellBoltZaishitsuName
        '
        Me.LabelCellBoltZaishitsuName.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EndEllipsis
        Me.LabelCellBoltZaishitsuName.Location = New System.Drawing.Point(791, 0)
        Me.LabelCellBoltZaishitsuName.Name = "LabelCellBoltZaishitsuName"
        Me.LabelCellBoltZaishitsuName.Size = New System.Drawing.Size(80, 26)
        Cellstyle3.BackColor = System.Drawing.SystemColors.Info
        Cellstyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Cellstyle3.ImeMode = System.Windows.Forms.ImeMode.Off
        Cellstyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.LabelCellBoltZaishitsuName.Style = Cellstyle3
        Me.LabelCellBoltZaishitsuName.TabIndex = 11
        Me.LabelCellBoltZaishitsuName.TabStop = False
        '
        'ColumnHeaderSection1
        '
        Me.ColumnHeaderSection1.Cells.Add(Me.CornerHeaderCell1)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell1)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell2)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell3)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell4)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell5)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell6)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell7)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell8)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell9)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell10)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell11)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell12)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell13)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell14)
        Me.ColumnHeaderSection1.Height = 50
        Me.ColumnHeaderSection1.Name = "ColumnHeaderSection1"
        Me.ColumnHeaderSection1.Width = 921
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
        Me.CornerHeaderCell1.Size = New System.Drawing.Size(30, 50)
        Cellstyle4.Border = CellBorder16
        Cellstyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CornerHeaderCell1.Style = Cellstyle4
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
        Me.ColumnHeaderCell1.Size = New System.Drawing.Size(141, 50)
        Cellstyle5.Border = CellBorder17
        Cellstyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Cellstyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell1.Style = Cellstyle5
        Me.ColumnHeaderCell1.TabIndex = 1
        Me.ColumnHeaderCell1.Value = "部材種別"
        '
        'ColumnHeaderCell2
        '
        Me.ColumnHeaderCell2.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell2.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell2.Location = New System.Drawing.Point(171, 0)
        Me.ColumnHeaderCell2.Name = "ColumnHeaderCell2"
        Me.ColumnHeaderCell2.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell2.Size = New System.Drawing.Size(80, 50)
        Cellstyle6.Border = CellBorder18
        Cellstyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Cellstyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell2.Style = Cellstyle6
        Me.ColumnHeaderCell2.TabIndex = 2
        Me.ColumnHeaderCell2.Value = "部材符号"
        '
        'ColumnHeaderCell3
        '
        Me.ColumnHeaderCell3.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell3.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell3.Location = New System.Drawing.Point(251, 0)
        Me.ColumnHeaderCell3.Name = "ColumnHeaderCell3"
        Me.ColumnHeaderCell3.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell3.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell3.Size = New System.Drawing.Size(340, 18)
        Cellstyle7.Border = CellBorder19
        Cellstyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Cellstyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell3.Style = Cellstyle7
        Me.ColumnHeaderCell3.TabIndex = 3
        Me.ColumnHeaderCell3.Value = "部材"
        '
        'ColumnHeaderCell4
        '
        Me.ColumnHeaderCell4.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell4.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell4.Location = New System.Drawing.Point(251, 18)
        Me.ColumnHeaderCell4.Name = "ColumnHeaderCell4"
        Me.ColumnHeaderCell4.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell4.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell4.Size = New System.Drawing.Size(50, 32)
        Cellstyle8.Border = CellBorder20
        Cellstyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Cellstyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell4.Style = Cellstyle8
        Me.ColumnHeaderCell4.TabIndex = 4
        Me.ColumnHeaderCell4.Value = "部材" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CD"
        '
        'ColumnHeaderCell5
        '
        Me.ColumnHeaderCell5.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell5.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell5.Location = New System.Drawing.Point(301, 18)
        Me.ColumnHeaderCell5.Name = "ColumnHeaderCell5"
        Me.ColumnHeaderCell5.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell5.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell5.Size = New System.Drawing.Size(100, 32)
        Cellstyle9.Border = CellBorder21
        Cellstyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Cellstyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell5.Style = Cellstyle9
        Me.ColumnHeaderCell5.TabIndex = 5
        Me.ColumnHeaderCell5.Value = "サイズ"
        '
        'ColumnHeaderCell6
        '
        Me.ColumnHeaderCell6.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell6.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell6.Location = New System.Drawing.Point(401, 18)
        Me.ColumnHeaderCell6.Name = "ColumnHeaderCell6"
        Me.ColumnHeaderCell6.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell6.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell6.Size = New System.Drawing.Size(60, 32)
        Cellstyle10.Border = CellBorder22
        Cellstyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Cellstyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell6.Style = Cellstyle10
        Me.ColumnHeaderCell6.TabIndex = 6
        Me.ColumnHeaderCell6.Value = "部材長" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "L"
        '
        'ColumnHeaderCell7
        '
        Me.ColumnHeaderCell7.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell7.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell7.Location = New System.Drawing.Point(591, 0)
        Me.ColumnHeaderCell7.Name = "ColumnHeaderCell7"
        Me.ColumnHeaderCell7.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell7.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell7.Size = New System.Drawing.Size(330, 18)
        Cellstyle11.Border = CellBorder23
        Cellstyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Cellstyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell7.Style = Cellstyle11
        Me.ColumnHeaderCell7.TabIndex = 9
        Me.ColumnHeaderCell7.Value = "ボルト"
        '
        'ColumnHeaderCell8
        '
        Me.ColumnHeaderCell8.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell8.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell8.Location = New System.Drawing.Point(591, 18)
        Me.ColumnHeaderCell8.Name = "ColumnHeaderCell8"
        Me.ColumnHeaderCell8.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell8.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell8.Size = New System.Drawing.Size(50, 32)
        Cellstyle12.Border = CellBorder24
        Cellstyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Cellstyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell8.Style = Cellstyle12
        Me.ColumnHeaderCell8.TabIndex = 10
        Me.ColumnHeaderCell8.Value = "ボルト" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CD"
        '
        'ColumnHeaderCell9
        '
        Me.ColumnHeaderCell9.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell9.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell9.Location = New System.Drawing.Point(641, 18)
        Me.ColumnHeaderCell9.Name = "ColumnHeaderCell9"
        Me.ColumnHeaderCell9.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell9.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell9.Size = New System.Drawing.Size(100, 32)
        Cellstyle13.Border = CellBorder25
        Cellstyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Cellstyle13.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell9.Style = Cellstyle13
        Me.ColumnHeaderCell9.TabIndex = 11
        Me.ColumnHeaderCell9.Value = "サイズ"
        '
        'ColumnHeaderCell10
        '
        Me.ColumnHeaderCell10.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell10.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell10.Location = New System.Drawing.Point(461, 18)
        Me.ColumnHeaderCell10.Name = "ColumnHeaderCell10"
        Me.ColumnHeaderCell10.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell10.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell10.Size = New System.Drawing.Size(50, 32)
        Cellstyle14.Border = CellBorder15
        Cellstyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Cellstyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell10.Style = Cellstyle14
        Me.ColumnHeaderCell10.TabIndex = 7
        Me.ColumnHeaderCell10.Value = "材質" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CD"
        '
        'ColumnHeaderCell11
        '
        Me.ColumnHeaderCell11.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell11.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell11.Location = New System.Drawing.Point(511, 18)
        Me.ColumnHeaderCell11.Name = "ColumnHeaderCell11"
        Me.ColumnHeaderCell11.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell11.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell11.Size = New System.Drawing.Size(80, 32)
        Cellstyle15.Border = CellBorder26
        Cellstyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Cellstyle15.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell11.Style = Cellstyle15
        Me.ColumnHeaderCell11.TabIndex = 8
        Me.ColumnHeaderCell11.Value = "材質"
        '
        'ColumnHeaderCell12
        '
        Me.ColumnHeaderCell12.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell12.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell12.Location = New System.Drawing.Point(871, 18)
        Me.ColumnHeaderCell12.Name = "ColumnHeaderCell12"
        Me.ColumnHeaderCell12.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell12.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell12.Size = New System.Drawing.Size(50, 32)
        Cellstyle16.Border = CellBorder27
        Cellstyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Cellstyle16.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell12.Style = Cellstyle16
        Me.ColumnHeaderCell12.TabIndex = 14
        Me.ColumnHeaderCell12.Value = "本数"
        '
        'ColumnHeaderCell13
        '
        Me.ColumnHeaderCell13.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell13.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell13.Location = New System.Drawing.Point(741, 18)
        Me.ColumnHeaderCell13.Name = "ColumnHeaderCell13"
        Me.ColumnHeaderCell13.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell13.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell13.Size = New System.Drawing.Size(50, 32)
        Cellstyle17.Border = CellBorder28
        Cellstyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Cellstyle17.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell13.Style = Cellstyle17
        Me.ColumnHeaderCell13.TabIndex = 12
        Me.ColumnHeaderCell13.Value = "材質" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CD"
        '
        'ColumnHeaderCell14
        '
        Me.ColumnHeaderCell14.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell14.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell14.Location = New System.Drawing.Point(791, 18)
        Me.ColumnHeaderCell14.Name = "ColumnHeaderCell14"
        Me.ColumnHeaderCell14.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell14.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell14.Size = New System.Drawing.Size(80, 32)
        Cellstyle18.Border = CellBorder29
        Cellstyle18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Cellstyle18.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell14.Style = Cellstyle18
        Me.ColumnHeaderCell14.TabIndex = 13
        Me.ColumnHeaderCell14.Value = "材質"
        '
        'RowHeaderCell1
        '
        Me.RowHeaderCell1.Location = New System.Drawing.Point(0, 0)
        Me.RowHeaderCell1.Name = "RowHeaderCell1"
        Me.RowHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.RowHeaderCell1.Size = New System.Drawing.Size(30, 27)
        Cellstyle19.Border = CellBorder30
        Cellstyle19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RowHeaderCell1.Style = Cellstyle19
        Me.RowHeaderCell1.TabIndex = 0
        '
        'LabelCellBuzaiShubetsuKbName
        '
        Me.LabelCellBuzaiShubetsuKbName.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EndEllipsis
        Me.LabelCellBuzaiShubetsuKbName.Location = New System.Drawing.Point(30, 0)
        Me.LabelCellBuzaiShubetsuKbName.Name = "LabelCellBuzaiShubetsuKbName"
        Me.LabelCellBuzaiShubetsuKbName.Size = New System.Drawing.Size(141, 26)
        Cellstyle20.BackColor = System.Drawing.SystemColors.Info
        Cellstyle20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Cellstyle20.ImeMode = System.Windows.Forms.ImeMode.Off
        Cellstyle20.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.LabelCellBuzaiShubetsuKbName.Style = Cellstyle20
        Me.LabelCellBuzaiShubetsuKbName.TabIndex = 1
        Me.LabelCellBuzaiShubetsuKbName.TabStop = False
        '
        'LabelCellBuzaiNo
        '
        Me.LabelCellBuzaiNo.Location = New System.Drawing.Point(171, 0)
        Me.LabelCellBuzaiNo.Name = "LabelCellBuzaiNo"
        Me.LabelCellBuzaiNo.Size = New System.Drawing.Size(80, 26)
        Cellstyle24.BackColor = System.Drawing.SystemColors.Info
        Cellstyle24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Cellstyle24.ImeMode = System.Windows.Forms.ImeMode.Off
        Cellstyle24.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCellBuzaiNo.Style = Cellstyle24
        Me.LabelCellBuzaiNo.TabIndex = 2
        Me.LabelCellBuzaiNo.TabStop = False
        '
        'GcSearchCellExBuzaiCd
        '
        Me.GcSearchCellExBuzaiCd.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcSearchCellExBuzaiCd.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.GcSearchCellExBuzaiCd.CellName = "部材コード"
        DefaultControl11.ChildCell = Me.LabelCellBuzaiSizeName
        DefaultControl11.ChildCellDisplayProperty = "Value"
        DefaultControl11.DisplayMember = "SizeName"
        Me.GcSearchCellExBuzaiCd.ChildValueSearch.ChildCells.Add(DefaultControl11)
        Me.GcSearchCellExBuzaiCd.ChildValueSearch.NonMatchString = "***"
        Me.GcSearchCellExBuzaiCd.ChildValueSearch.ValueMember = "No"
        Me.GcSearchCellExBuzaiCd.DropDown.AllowDrop = False
        Me.GcSearchCellExBuzaiCd.ExplaintText = "部材の呼出しコードを入力します。※サイドボタンをクリックすると一覧より選択できます。"
        Me.GcSearchCellExBuzaiCd.Format = "A9"
        Me.GcSearchCellExBuzaiCd.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNone
        Me.GcSearchCellExBuzaiCd.IsNonMatchFocusChange = True
        Me.GcSearchCellExBuzaiCd.Location = New System.Drawing.Point(251, 0)
        Me.GcSearchCellExBuzaiCd.MaxLength = 2
        Me.GcSearchCellExBuzaiCd.Name = "GcSearchCellExBuzaiCd"
        Me.GcSearchCellExBuzaiCd.Scope = Nothing
        Me.GcSearchCellExBuzaiCd.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        GcSideButton12.ButtonWidth = 20
        GcSideButton12.Text = "..."
        Me.GcSearchCellExBuzaiCd.SideButtons.Add(GcSideButton12)
        Me.GcSearchCellExBuzaiCd.Size = New System.Drawing.Size(50, 26)
        Cellstyle21.BackColor = System.Drawing.SystemColors.Window
        Cellstyle21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Cellstyle21.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.GcSearchCellExBuzaiCd.Style = Cellstyle21
        Me.GcSearchCellExBuzaiCd.TabIndex = 3
        '
        'LabelCellBuzaiLength_L
        '
        Me.LabelCellBuzaiLength_L.Location = New System.Drawing.Point(401, 0)
        Me.LabelCellBuzaiLength_L.Name = "LabelCellBuzaiLength_L"
        Me.LabelCellBuzaiLength_L.Size = New System.Drawing.Size(60, 26)
        Cellstyle22.BackColor = System.Drawing.SystemColors.Info
        Cellstyle22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Cellstyle22.ImeMode = System.Windows.Forms.ImeMode.Off
        Cellstyle22.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.LabelCellBuzaiLength_L.Style = Cellstyle22
        Me.LabelCellBuzaiLength_L.TabIndex = 5
        Me.LabelCellBuzaiLength_L.TabStop = False
        '
        'GcSearchCellExZaishitsuCd
        '
        Me.GcSearchCellExZaishitsuCd.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcSearchCellExZaishitsuCd.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.GcSearchCellExZaishitsuCd.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcSearchCellExZaishitsuCd.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcSearchCellExZaishitsuCd.CellName = "材質コード（部材）"
        DefaultControl10.ChildCell = Me.LabelCellZaishitsuName
        DefaultControl10.ChildCellDisplayProperty = "Value"
        DefaultControl10.DisplayMember = "ZaishitsuName"
        Me.GcSearchCellExZaishitsuCd.ChildValueSearch.ChildCells.Add(DefaultControl10)
        Me.GcSearchCellExZaishitsuCd.ChildValueSearch.NonMatchString = "***"
        Me.GcSearchCellExZaishitsuCd.ChildValueSearch.ValueMember = "No"
        Me.GcSearchCellExZaishitsuCd.DropDown.AllowDrop = False
        Me.GcSearchCellExZaishitsuCd.ExplaintText = "部材材質の呼出しコードを入力します。※サイドボタンをクリックすると一覧より選択できます。"
        Me.GcSearchCellExZaishitsuCd.Format = "A9"
        Me.GcSearchCellExZaishitsuCd.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNone
        Me.GcSearchCellExZaishitsuCd.IsNonMatchFocusChange = True
        Me.GcSearchCellExZaishitsuCd.Location = New System.Drawing.Point(461, 0)
        Me.GcSearchCellExZaishitsuCd.MaxLength = 2
        Me.GcSearchCellExZaishitsuCd.Name = "GcSearchCellExZaishitsuCd"
        Me.GcSearchCellExZaishitsuCd.Scope = Nothing
        Me.GcSearchCellExZaishitsuCd.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        GcSideButton13.ButtonWidth = 20
        GcSideButton13.Text = "..."
        Me.GcSearchCellExZaishitsuCd.SideButtons.Add(GcSideButton13)
        Me.GcSearchCellExZaishitsuCd.Size = New System.Drawing.Size(50, 26)
        Cellstyle23.BackColor = System.Drawing.SystemColors.Window
        Cellstyle23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Cellstyle23.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.GcSearchCellExZaishitsuCd.Style = Cellstyle23
        Me.GcSearchCellExZaishitsuCd.TabIndex = 6
        '
        'GcSearchCellExBoltCd
        '
        Me.GcSearchCellExBoltCd.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcSearchCellExBoltCd.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.GcSearchCellExBoltCd.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcSearchCellExBoltCd.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcSearchCellExBoltCd.CellName = "ボルトコード"
        DefaultControl14.ChildCell = Me.LabelCellBoltSizeName
        DefaultControl14.ChildCellDisplayProperty = "Value"
        DefaultControl14.DisplayMember = "BoltName"
        Me.GcSearchCellExBoltCd.ChildValueSearch.ChildCells.Add(DefaultControl14)
        Me.GcSearchCellExBoltCd.ChildValueSearch.NonMatchString = "***"
        Me.GcSearchCellExBoltCd.ChildValueSearch.ValueMember = "No"
        Me.GcSearchCellExBoltCd.DropDown.AllowDrop = False
        Me.GcSearchCellExBoltCd.ExplaintText = "ボルトの呼出しコードを入力します。※サイドボタンをクリックすると一覧より選択できます。"
        Me.GcSearchCellExBoltCd.Format = "A9"
        Me.GcSearchCellExBoltCd.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNone
        Me.GcSearchCellExBoltCd.IsNonMatchFocusChange = True
        Me.GcSearchCellExBoltCd.Location = New System.Drawing.Point(591, 0)
        Me.GcSearchCellExBoltCd.MaxLength = 2
        Me.GcSearchCellExBoltCd.Name = "GcSearchCellExBoltCd"
        Me.GcSearchCellExBoltCd.Scope = Nothing
        Me.GcSearchCellExBoltCd.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        GcSideButton14.ButtonWidth = 20
        GcSideButton14.Text = "..."
        Me.GcSearchCellExBoltCd.SideButtons.Add(GcSideButton14)
        Me.GcSearchCellExBoltCd.Size = New System.Drawing.Size(50, 26)
        Cellstyle25.BackColor = System.Drawing.SystemColors.Window
        Cellstyle25.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Cellstyle25.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.GcSearchCellExBoltCd.Style = Cellstyle25
        Me.GcSearchCellExBoltCd.TabIndex = 8
        '
        'GcNumberCellExBoltHonsuu
        '
        Me.GcNumberCellExBoltHonsuu.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCellExBoltHonsuu.CellName = "ボルト本数"
        Me.GcNumberCellExBoltHonsuu.DropDown.AllowDrop = False
        Me.GcNumberCellExBoltHonsuu.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellExBoltHonsuu.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellExBoltHonsuu.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellExBoltHonsuu.ExplaintText = "部材1本当たりの使用本数を入力します。"
        Me.GcNumberCellExBoltHonsuu.Fields.DecimalPart.MaxDigits = 0
        Me.GcNumberCellExBoltHonsuu.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCellExBoltHonsuu.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellExBoltHonsuu.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellExBoltHonsuu.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
        Me.GcNumberCellExBoltHonsuu.Location = New System.Drawing.Point(871, 0)
        Me.GcNumberCellExBoltHonsuu.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.GcNumberCellExBoltHonsuu.MaxValue = New Decimal(New Integer() {20, 0, 0, 0})
        Me.GcNumberCellExBoltHonsuu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellExBoltHonsuu.Name = "GcNumberCellExBoltHonsuu"
        ValueScope39.MaxValue = New Decimal(New Integer() {20, 0, 0, 0})
        ValueScope39.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.GcNumberCellExBoltHonsuu.Scope = ValueScope39
        Me.GcNumberCellExBoltHonsuu.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellExBoltHonsuu.SideButtons.Add(GcSpinButton16)
        Me.GcNumberCellExBoltHonsuu.Size = New System.Drawing.Size(50, 26)
        Me.GcNumberCellExBoltHonsuu.Spin.Wrap = False
        Cellstyle26.BackColor = System.Drawing.Color.White
        Cellstyle26.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Cellstyle26.ImeMode = System.Windows.Forms.ImeMode.Disable
        Cellstyle26.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellExBoltHonsuu.Style = Cellstyle26
        Me.GcNumberCellExBoltHonsuu.TabIndex = 12
        '
        'GcSearchCellExBoltZaishitsuCd
        '
        Me.GcSearchCellExBoltZaishitsuCd.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcSearchCellExBoltZaishitsuCd.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.GcSearchCellExBoltZaishitsuCd.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcSearchCellExBoltZaishitsuCd.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcSearchCellExBoltZaishitsuCd.CellName = "材質コード（ボルト）"
        DefaultControl15.ChildCell = Me.LabelCellBoltZaishitsuName
        DefaultControl15.ChildCellDisplayProperty = "Value"
        DefaultControl15.DisplayMember = "ZaishitsuName"
        Me.GcSearchCellExBoltZaishitsuCd.ChildValueSearch.ChildCells.Add(DefaultControl15)
        Me.GcSearchCellExBoltZaishitsuCd.ChildValueSearch.NonMatchString = "***"
        Me.GcSearchCellExBoltZaishitsuCd.ChildValueSearch.ValueMember = "No"
        Me.GcSearchCellExBoltZaishitsuCd.DropDown.AllowDrop = False
        Me.GcSearchCellExBoltZaishitsuCd.ExplaintText = "ボルト材質の呼出しコードを入力します。※サイドボタンをクリックすると一覧より選択できます。"
        Me.GcSearchCellExBoltZaishitsuCd.Format = "A9"
        Me.GcSearchCellExBoltZaishitsuCd.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNone
        Me.GcSearchCellExBoltZaishitsuCd.IsNonMatchFocusChange = True
        Me.GcSearchCellExBoltZaishitsuCd.Location = New System.Drawing.Point(741, 0)
        Me.GcSearchCellExBoltZaishitsuCd.MaxLength = 2
        Me.GcSearchCellExBoltZaishitsuCd.Name = "GcSearchCellExBoltZaishitsuCd"
        Me.GcSearchCellExBoltZaishitsuCd.Scope = Nothing
        Me.GcSearchCellExBoltZaishitsuCd.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        GcSideButton17.ButtonWidth = 20
        GcSideButton17.Text = "..."
        Me.GcSearchCellExBoltZaishitsuCd.SideButtons.Add(GcSideButton17)
        Me.GcSearchCellExBoltZaishitsuCd.Size = New System.Drawing.Size(50, 26)
        Cellstyle27.BackColor = System.Drawing.SystemColors.Window
        Cellstyle27.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Cellstyle27.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.GcSearchCellExBoltZaishitsuCd.Style = Cellstyle27
        Me.GcSearchCellExBoltZaishitsuCd.TabIndex = 10
        '
        'Z01001T_02
        '
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.ColumnHeaderSection1})
        Me.Height = 77
        Me.Width = 921

    End Sub
    Friend WithEvents ColumnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents CornerHeaderCell1 As GrapeCity.Win.MultiRow.CornerHeaderCell
    Friend WithEvents ColumnHeaderCell1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell2 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell3 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell4 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell5 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell6 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell7 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell8 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell9 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell10 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell11 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell12 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell13 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell14 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents RowHeaderCell1 As GrapeCity.Win.MultiRow.RowHeaderCell
    Friend WithEvents LabelCellBuzaiShubetsuKbName As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents LabelCellBuzaiNo As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents GcSearchCellExBuzaiCd As GalveTor.Win.Forms.GSMultiRow.InputMan.GcSearchCellEx
    Friend WithEvents LabelCellBuzaiSizeName As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents LabelCellBuzaiLength_L As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents GcSearchCellExZaishitsuCd As GalveTor.Win.Forms.GSMultiRow.InputMan.GcSearchCellEx
    Friend WithEvents LabelCellZaishitsuName As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents GcSearchCellExBoltCd As GalveTor.Win.Forms.GSMultiRow.InputMan.GcSearchCellEx
    Friend WithEvents LabelCellBoltSizeName As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents GcNumberCellExBoltHonsuu As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcSearchCellExBoltZaishitsuCd As GalveTor.Win.Forms.GSMultiRow.InputMan.GcSearchCellEx
    Friend WithEvents LabelCellBoltZaishitsuName As GrapeCity.Win.MultiRow.LabelCell
End Class
