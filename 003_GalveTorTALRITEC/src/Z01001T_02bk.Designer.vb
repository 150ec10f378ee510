<System.ComponentModel.ToolboxItem(True)> _
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Z01001T_02bk
    Inherits GrapeCity.Win.MultiRow.Template

    'コンポーネント デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャはコンポーネント デザイナーで必要です。
    'コンポーネント デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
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
    Friend WithEvents ColumnFooterSection1 As GrapeCity.Win.MultiRow.ColumnFooterSection
    Friend WithEvents LabelCellInfoMessage As GrapeCity.Win.MultiRow.LabelCell

    'メモ : 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使用して変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder1 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder2 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder3 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder4 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder5 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder6 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder7 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle12 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder8 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle13 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder9 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle14 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder10 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle15 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder11 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle16 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder12 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle17 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder13 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle18 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder14 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle19 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder15 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle20 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder16 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle21 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle22 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ChildCell1 As GalveTor.Win.Forms.GSMultiRow.InputMan.ChildCell = New GalveTor.Win.Forms.GSMultiRow.InputMan.ChildCell()
        Dim SideButton1 As GrapeCity.Win.MultiRow.InputMan.SideButton = New GrapeCity.Win.MultiRow.InputMan.SideButton()
        Dim CellStyle23 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle24 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder17 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle25 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ChildCell2 As GalveTor.Win.Forms.GSMultiRow.InputMan.ChildCell = New GalveTor.Win.Forms.GSMultiRow.InputMan.ChildCell()
        Dim SideButton2 As GrapeCity.Win.MultiRow.InputMan.SideButton = New GrapeCity.Win.MultiRow.InputMan.SideButton()
        Dim CellStyle26 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ChildCell3 As GalveTor.Win.Forms.GSMultiRow.InputMan.ChildCell = New GalveTor.Win.Forms.GSMultiRow.InputMan.ChildCell()
        Dim SideButton3 As GrapeCity.Win.MultiRow.InputMan.SideButton = New GrapeCity.Win.MultiRow.InputMan.SideButton()
        Dim CellStyle27 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ValueScope1 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim SpinButton1 As GrapeCity.Win.MultiRow.InputMan.SpinButton = New GrapeCity.Win.MultiRow.InputMan.SpinButton()
        Dim CellStyle28 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ChildCell4 As GalveTor.Win.Forms.GSMultiRow.InputMan.ChildCell = New GalveTor.Win.Forms.GSMultiRow.InputMan.ChildCell()
        Dim SideButton4 As GrapeCity.Win.MultiRow.InputMan.SideButton = New GrapeCity.Win.MultiRow.InputMan.SideButton()
        Dim CellStyle29 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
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
        Me.LabelCellInfoMessage = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellBuzaiLength_L = New GrapeCity.Win.MultiRow.LabelCell()
        Me.GcSearchCellExZaishitsuCd = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcSearchCellEx(False)
        Me.GcSearchCellExBoltCd = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcSearchCellEx(False)
        Me.GcNumberCellExBoltHonsuu = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcSearchCellExBoltZaishitsuCd = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcSearchCellEx(False)
        Me.ColumnFooterSection1 = New GrapeCity.Win.MultiRow.ColumnFooterSection()
        '
        'Row
        '
        Row.BackColor = System.Drawing.Color.Transparent
        Row.Cells.Add(Me.LabelCellBuzaiShubetsuKbName)
        Row.Cells.Add(Me.LabelCellBuzaiNo)
        Row.Cells.Add(Me.GcSearchCellExBuzaiCd)
        Row.Cells.Add(Me.LabelCellBuzaiSizeName)
        Row.Cells.Add(Me.LabelCellBuzaiLength_L)
        Row.Cells.Add(Me.GcSearchCellExZaishitsuCd)
        Row.Cells.Add(Me.LabelCellZaishitsuName)
        Row.Cells.Add(Me.GcSearchCellExBoltCd)
        Row.Cells.Add(Me.LabelCellBoltSizeName)
        Row.Cells.Add(Me.GcNumberCellExBoltHonsuu)
        Row.Cells.Add(Me.GcSearchCellExBoltZaishitsuCd)
        Row.Cells.Add(Me.LabelCellBoltZaishitsuName)
        Row.Cells.Add(Me.RowHeaderCell1)
        Row.Height = 27
        Row.Width = 921
        '
        'LabelCellBuzaiSizeName
        '
        LabelCellBuzaiSizeName.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EndEllipsis
        LabelCellBuzaiSizeName.Location = New System.Drawing.Point(301, 0)
        LabelCellBuzaiSizeName.Name = "LabelCellBuzaiSizeName"
        LabelCellBuzaiSizeName.Size = New System.Drawing.Size(100, 26)
        CellStyle1.BackColor = System.Drawing.SystemColors.Info
        CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle1.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        LabelCellBuzaiSizeName.Style = CellStyle1
        LabelCellBuzaiSizeName.TabIndex = 4
        LabelCellBuzaiSizeName.TabStop = False
        '
        'LabelCellZaishitsuName
        '
        LabelCellZaishitsuName.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EndEllipsis
        LabelCellZaishitsuName.Location = New System.Drawing.Point(511, 0)
        LabelCellZaishitsuName.Name = "LabelCellZaishitsuName"
        LabelCellZaishitsuName.Size = New System.Drawing.Size(80, 26)
        CellStyle2.BackColor = System.Drawing.SystemColors.Info
        CellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle2.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        LabelCellZaishitsuName.Style = CellStyle2
        LabelCellZaishitsuName.TabIndex = 7
        LabelCellZaishitsuName.TabStop = False
        '
        'LabelCellBoltSizeName
        '
        LabelCellBoltSizeName.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EndEllipsis
        LabelCellBoltSizeName.Location = New System.Drawing.Point(641, 0)
        LabelCellBoltSizeName.Name = "LabelCellBoltSizeName"
        LabelCellBoltSizeName.Size = New System.Drawing.Size(100, 26)
        CellStyle3.BackColor = System.Drawing.SystemColors.Info
        CellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle3.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        LabelCellBoltSizeName.Style = CellStyle3
        LabelCellBoltSizeName.TabIndex = 9
        LabelCellBoltSizeName.TabStop = False
        '
        'LabelCellBoltZaishitsuName
        '
        LabelCellBoltZaishitsuName.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EndEllipsis
        LabelCellBoltZaishitsuName.Location = New System.Drawing.Point(791, 0)
        LabelCellBoltZaishitsuName.Name = "LabelCellBoltZaishitsuName"
        LabelCellBoltZaishitsuName.Size = New System.Drawing.Size(80, 26)
        CellStyle4.BackColor = System.Drawing.SystemColors.Info
        CellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle4.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        LabelCellBoltZaishitsuName.Style = CellStyle4
        LabelCellBoltZaishitsuName.TabIndex = 12
        LabelCellBoltZaishitsuName.TabStop = False
        '
        'ColumnHeaderSection1
        '
        ColumnHeaderSection1.Cells.Add(Me.CornerHeaderCell1)
        ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell1)
        ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell2)
        ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell3)
        ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell4)
        ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell5)
        ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell6)
        ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell7)
        ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell8)
        ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell9)
        ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell10)
        ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell11)
        ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell12)
        ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell13)
        ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell14)
        ColumnHeaderSection1.Height = 50
        ColumnHeaderSection1.Name = "ColumnHeaderSection1"
        ColumnHeaderSection1.Width = 921
        '
        'CornerHeaderCell1
        '
        CornerHeaderCell1.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CornerHeaderCell1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CornerHeaderCell1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        CornerHeaderCell1.Location = New System.Drawing.Point(0, 0)
        CornerHeaderCell1.Name = "CornerHeaderCell1"
        CornerHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        CornerHeaderCell1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        CornerHeaderCell1.Size = New System.Drawing.Size(30, 50)
        CellStyle5.Border = ThreeDBorder1
        CellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CornerHeaderCell1.Style = CellStyle5
        CornerHeaderCell1.TabIndex = 0
        '
        'ColumnHeaderCell1
        '
        ColumnHeaderCell1.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ColumnHeaderCell1.Location = New System.Drawing.Point(30, 0)
        ColumnHeaderCell1.Name = "ColumnHeaderCell1"
        ColumnHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell1.Size = New System.Drawing.Size(141, 50)
        CellStyle6.Border = ThreeDBorder2
        CellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCell1.Style = CellStyle6
        ColumnHeaderCell1.TabIndex = 1
        ColumnHeaderCell1.Value = "部材種別"
        '
        'ColumnHeaderCell2
        '
        ColumnHeaderCell2.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell2.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ColumnHeaderCell2.Location = New System.Drawing.Point(171, 0)
        ColumnHeaderCell2.Name = "ColumnHeaderCell2"
        ColumnHeaderCell2.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell2.Size = New System.Drawing.Size(80, 50)
        CellStyle7.Border = ThreeDBorder3
        CellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCell2.Style = CellStyle7
        ColumnHeaderCell2.TabIndex = 2
        ColumnHeaderCell2.Value = "部材符号"
        '
        'ColumnHeaderCell3
        '
        ColumnHeaderCell3.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell3.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ColumnHeaderCell3.Location = New System.Drawing.Point(251, 0)
        ColumnHeaderCell3.Name = "ColumnHeaderCell3"
        ColumnHeaderCell3.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell3.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell3.Size = New System.Drawing.Size(340, 18)
        CellStyle8.Border = ThreeDBorder4
        CellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCell3.Style = CellStyle8
        ColumnHeaderCell3.TabIndex = 3
        ColumnHeaderCell3.Value = "部材"
        '
        'ColumnHeaderCell4
        '
        ColumnHeaderCell4.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell4.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ColumnHeaderCell4.Location = New System.Drawing.Point(251, 18)
        ColumnHeaderCell4.Name = "ColumnHeaderCell4"
        ColumnHeaderCell4.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell4.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell4.Size = New System.Drawing.Size(50, 32)
        CellStyle9.Border = ThreeDBorder5
        CellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCell4.Style = CellStyle9
        ColumnHeaderCell4.TabIndex = 4
        ColumnHeaderCell4.Value = "部材" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CD"
        '
        'ColumnHeaderCell5
        '
        ColumnHeaderCell5.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell5.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ColumnHeaderCell5.Location = New System.Drawing.Point(301, 18)
        ColumnHeaderCell5.Name = "ColumnHeaderCell5"
        ColumnHeaderCell5.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell5.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell5.Size = New System.Drawing.Size(100, 32)
        CellStyle10.Border = ThreeDBorder6
        CellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCell5.Style = CellStyle10
        ColumnHeaderCell5.TabIndex = 5
        ColumnHeaderCell5.Value = "サイズ"
        '
        'ColumnHeaderCell6
        '
        ColumnHeaderCell6.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell6.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ColumnHeaderCell6.Location = New System.Drawing.Point(401, 18)
        ColumnHeaderCell6.Name = "ColumnHeaderCell6"
        ColumnHeaderCell6.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell6.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell6.Size = New System.Drawing.Size(60, 32)
        CellStyle11.Border = ThreeDBorder7
        CellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCell6.Style = CellStyle11
        ColumnHeaderCell6.TabIndex = 6
        ColumnHeaderCell6.Value = "部材長" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "L"
        '
        'ColumnHeaderCell7
        '
        ColumnHeaderCell7.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell7.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ColumnHeaderCell7.Location = New System.Drawing.Point(591, 0)
        ColumnHeaderCell7.Name = "ColumnHeaderCell7"
        ColumnHeaderCell7.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell7.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell7.Size = New System.Drawing.Size(330, 18)
        CellStyle12.Border = ThreeDBorder8
        CellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCell7.Style = CellStyle12
        ColumnHeaderCell7.TabIndex = 7
        ColumnHeaderCell7.Value = "ボルト"
        '
        'ColumnHeaderCell8
        '
        ColumnHeaderCell8.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell8.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ColumnHeaderCell8.Location = New System.Drawing.Point(591, 18)
        ColumnHeaderCell8.Name = "ColumnHeaderCell8"
        ColumnHeaderCell8.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell8.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell8.Size = New System.Drawing.Size(50, 32)
        CellStyle13.Border = ThreeDBorder9
        CellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle13.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCell8.Style = CellStyle13
        ColumnHeaderCell8.TabIndex = 8
        ColumnHeaderCell8.Value = "ボルト" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CD"
        '
        'ColumnHeaderCell9
        '
        ColumnHeaderCell9.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell9.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ColumnHeaderCell9.Location = New System.Drawing.Point(641, 18)
        ColumnHeaderCell9.Name = "ColumnHeaderCell9"
        ColumnHeaderCell9.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell9.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell9.Size = New System.Drawing.Size(100, 32)
        CellStyle14.Border = ThreeDBorder10
        CellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCell9.Style = CellStyle14
        ColumnHeaderCell9.TabIndex = 9
        ColumnHeaderCell9.Value = "サイズ"
        '
        'ColumnHeaderCell10
        '
        ColumnHeaderCell10.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell10.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ColumnHeaderCell10.Location = New System.Drawing.Point(461, 18)
        ColumnHeaderCell10.Name = "ColumnHeaderCell10"
        ColumnHeaderCell10.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell10.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell10.Size = New System.Drawing.Size(50, 32)
        CellStyle15.Border = ThreeDBorder11
        CellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle15.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCell10.Style = CellStyle15
        ColumnHeaderCell10.TabIndex = 10
        ColumnHeaderCell10.Value = "材質" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CD"
        '
        'ColumnHeaderCell11
        '
        ColumnHeaderCell11.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell11.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ColumnHeaderCell11.Location = New System.Drawing.Point(511, 18)
        ColumnHeaderCell11.Name = "ColumnHeaderCell11"
        ColumnHeaderCell11.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell11.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell11.Size = New System.Drawing.Size(80, 32)
        CellStyle16.Border = ThreeDBorder12
        CellStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle16.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCell11.Style = CellStyle16
        ColumnHeaderCell11.TabIndex = 11
        ColumnHeaderCell11.Value = "材質"
        '
        'ColumnHeaderCell12
        '
        ColumnHeaderCell12.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell12.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ColumnHeaderCell12.Location = New System.Drawing.Point(871, 18)
        ColumnHeaderCell12.Name = "ColumnHeaderCell12"
        ColumnHeaderCell12.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell12.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell12.Size = New System.Drawing.Size(50, 32)
        CellStyle17.Border = ThreeDBorder13
        CellStyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle17.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCell12.Style = CellStyle17
        ColumnHeaderCell12.TabIndex = 12
        ColumnHeaderCell12.Value = "本数"
        '
        'ColumnHeaderCell13
        '
        ColumnHeaderCell13.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell13.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ColumnHeaderCell13.Location = New System.Drawing.Point(741, 18)
        ColumnHeaderCell13.Name = "ColumnHeaderCell13"
        ColumnHeaderCell13.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell13.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell13.Size = New System.Drawing.Size(50, 32)
        CellStyle18.Border = ThreeDBorder14
        CellStyle18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle18.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCell13.Style = CellStyle18
        ColumnHeaderCell13.TabIndex = 13
        ColumnHeaderCell13.Value = "材質" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CD"
        '
        'ColumnHeaderCell14
        '
        ColumnHeaderCell14.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell14.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        ColumnHeaderCell14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ColumnHeaderCell14.Location = New System.Drawing.Point(791, 18)
        ColumnHeaderCell14.Name = "ColumnHeaderCell14"
        ColumnHeaderCell14.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        ColumnHeaderCell14.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        ColumnHeaderCell14.Size = New System.Drawing.Size(80, 32)
        CellStyle19.Border = ThreeDBorder15
        CellStyle19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle19.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        ColumnHeaderCell14.Style = CellStyle19
        ColumnHeaderCell14.TabIndex = 14
        ColumnHeaderCell14.Value = "材質"
        '
        'RowHeaderCell1
        '
        RowHeaderCell1.Location = New System.Drawing.Point(0, 0)
        RowHeaderCell1.Name = "RowHeaderCell1"
        RowHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        RowHeaderCell1.Size = New System.Drawing.Size(30, 27)
        CellStyle20.Border = ThreeDBorder16
        CellStyle20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        RowHeaderCell1.Style = CellStyle20
        RowHeaderCell1.TabIndex = 0
        '
        'LabelCellBuzaiShubetsuKbName
        '
        LabelCellBuzaiShubetsuKbName.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EndEllipsis
        LabelCellBuzaiShubetsuKbName.Location = New System.Drawing.Point(30, 0)
        LabelCellBuzaiShubetsuKbName.Name = "LabelCellBuzaiShubetsuKbName"
        LabelCellBuzaiShubetsuKbName.Size = New System.Drawing.Size(141, 26)
        CellStyle21.BackColor = System.Drawing.SystemColors.Info
        CellStyle21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle21.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle21.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        LabelCellBuzaiShubetsuKbName.Style = CellStyle21
        LabelCellBuzaiShubetsuKbName.TabIndex = 1
        LabelCellBuzaiShubetsuKbName.TabStop = False
        '
        'LabelCellBuzaiNo
        '
        LabelCellBuzaiNo.Location = New System.Drawing.Point(171, 0)
        LabelCellBuzaiNo.Name = "LabelCellBuzaiNo"
        LabelCellBuzaiNo.Size = New System.Drawing.Size(80, 26)
        CellStyle22.BackColor = System.Drawing.SystemColors.Info
        CellStyle22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle22.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle22.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        LabelCellBuzaiNo.Style = CellStyle22
        LabelCellBuzaiNo.TabIndex = 2
        LabelCellBuzaiNo.TabStop = False
        '
        'GcSearchCellExBuzaiCd
        '
        GcSearchCellExBuzaiCd.AcceptsCrLf = Global.GrapeCity.Win.Editors.CrLfMode.Filter
        GcSearchCellExBuzaiCd.AllowSpace = Global.GrapeCity.Win.Editors.AllowSpace.None
        GcSearchCellExBuzaiCd.CellName = "部材コード"
        ChildCell1.ChildCell = Me.LabelCellBuzaiSizeName
        ChildCell1.ChildCellDisplayProperty = "Value"
        ChildCell1.DisplayMember = "SizeName"
        GcSearchCellExBuzaiCd.ChildValueSearch.ChildCells.Add(ChildCell1)
        GcSearchCellExBuzaiCd.ChildValueSearch.NonMatchString = "***"
        GcSearchCellExBuzaiCd.ChildValueSearch.ValueMember = "No"
        GcSearchCellExBuzaiCd.DropDown.AllowDrop = False
        GcSearchCellExBuzaiCd.ExplaintText = "部材の呼出しコードを入力します。※サイドボタンをクリックすると一覧より選択できま" & _
            "す。"
        GcSearchCellExBuzaiCd.Format = "A9"
        GcSearchCellExBuzaiCd.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNone
        GcSearchCellExBuzaiCd.IsNonMatchFocusChange = True
        GcSearchCellExBuzaiCd.Location = New System.Drawing.Point(251, 0)
        GcSearchCellExBuzaiCd.MaxLength = 2
        GcSearchCellExBuzaiCd.Name = "GcSearchCellExBuzaiCd"
        GcSearchCellExBuzaiCd.Scope = Nothing
        GcSearchCellExBuzaiCd.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        SideButton1.ButtonWidth = 20
        SideButton1.Text = "..."
        GcSearchCellExBuzaiCd.SideButtons.Add(SideButton1)
        GcSearchCellExBuzaiCd.Size = New System.Drawing.Size(50, 26)
        CellStyle23.BackColor = System.Drawing.SystemColors.Window
        CellStyle23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle23.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        GcSearchCellExBuzaiCd.Style = CellStyle23
        GcSearchCellExBuzaiCd.TabIndex = 3
        GcSearchCellExBuzaiCd.TargetCell = Me.LabelCellInfoMessage
        '
        'LabelCellInfoMessage
        '
        LabelCellInfoMessage.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EndEllipsis
        LabelCellInfoMessage.Location = New System.Drawing.Point(0, 0)
        LabelCellInfoMessage.Name = "LabelCellInfoMessage"
        LabelCellInfoMessage.Size = New System.Drawing.Size(921, 32)
        CellStyle24.BackColor = System.Drawing.SystemColors.Info
        ThreeDBorder17.ThreeDEffect = GrapeCity.Win.MultiRow.ThreeDEffect.Inset
        CellStyle24.Border = ThreeDBorder17
        CellStyle24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle24.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle24.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle24.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        CellStyle24.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle24.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        LabelCellInfoMessage.Style = CellStyle24
        LabelCellInfoMessage.TabIndex = 0
        LabelCellInfoMessage.TabStop = False
        '
        'LabelCellBuzaiLength_L
        '
        LabelCellBuzaiLength_L.Location = New System.Drawing.Point(401, 0)
        LabelCellBuzaiLength_L.Name = "LabelCellBuzaiLength_L"
        LabelCellBuzaiLength_L.Size = New System.Drawing.Size(60, 26)
        CellStyle25.BackColor = System.Drawing.SystemColors.Info
        CellStyle25.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle25.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle25.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        LabelCellBuzaiLength_L.Style = CellStyle25
        LabelCellBuzaiLength_L.TabIndex = 5
        LabelCellBuzaiLength_L.TabStop = False
        '
        'GcSearchCellExZaishitsuCd
        '
        GcSearchCellExZaishitsuCd.AcceptsCrLf = Global.GrapeCity.Win.Editors.CrLfMode.Filter
        GcSearchCellExZaishitsuCd.AllowSpace = Global.GrapeCity.Win.Editors.AllowSpace.None
        GcSearchCellExZaishitsuCd.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        GcSearchCellExZaishitsuCd.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        GcSearchCellExZaishitsuCd.CellName = "材質コード（部材）"
        ChildCell2.ChildCell = Me.LabelCellZaishitsuName
        ChildCell2.ChildCellDisplayProperty = "Value"
        ChildCell2.DisplayMember = "ZaishitsuName"
        GcSearchCellExZaishitsuCd.ChildValueSearch.ChildCells.Add(ChildCell2)
        GcSearchCellExZaishitsuCd.ChildValueSearch.NonMatchString = "***"
        GcSearchCellExZaishitsuCd.ChildValueSearch.ValueMember = "No"
        GcSearchCellExZaishitsuCd.DropDown.AllowDrop = False
        GcSearchCellExZaishitsuCd.ExplaintText = "部材材質の呼出しコードを入力します。※サイドボタンをクリックすると一覧より選択で" & _
            "きます。"
        GcSearchCellExZaishitsuCd.Format = "A9"
        GcSearchCellExZaishitsuCd.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNone
        GcSearchCellExZaishitsuCd.IsNonMatchFocusChange = True
        GcSearchCellExZaishitsuCd.Location = New System.Drawing.Point(461, 0)
        GcSearchCellExZaishitsuCd.MaxLength = 2
        GcSearchCellExZaishitsuCd.Name = "GcSearchCellExZaishitsuCd"
        GcSearchCellExZaishitsuCd.Scope = Nothing
        GcSearchCellExZaishitsuCd.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        SideButton2.ButtonWidth = 20
        SideButton2.Text = "..."
        GcSearchCellExZaishitsuCd.SideButtons.Add(SideButton2)
        GcSearchCellExZaishitsuCd.Size = New System.Drawing.Size(50, 26)
        CellStyle26.BackColor = System.Drawing.SystemColors.Window
        CellStyle26.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle26.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        GcSearchCellExZaishitsuCd.Style = CellStyle26
        GcSearchCellExZaishitsuCd.TabIndex = 6
        GcSearchCellExZaishitsuCd.TargetCell = Me.LabelCellInfoMessage
        '
        'GcSearchCellExBoltCd
        '
        GcSearchCellExBoltCd.AcceptsCrLf = Global.GrapeCity.Win.Editors.CrLfMode.Filter
        GcSearchCellExBoltCd.AllowSpace = Global.GrapeCity.Win.Editors.AllowSpace.None
        GcSearchCellExBoltCd.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        GcSearchCellExBoltCd.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        GcSearchCellExBoltCd.CellName = "ボルトコード"
        ChildCell3.ChildCell = Me.LabelCellBoltSizeName
        ChildCell3.ChildCellDisplayProperty = "Value"
        ChildCell3.DisplayMember = "BoltName"
        GcSearchCellExBoltCd.ChildValueSearch.ChildCells.Add(ChildCell3)
        GcSearchCellExBoltCd.ChildValueSearch.NonMatchString = "***"
        GcSearchCellExBoltCd.ChildValueSearch.ValueMember = "No"
        GcSearchCellExBoltCd.DropDown.AllowDrop = False
        GcSearchCellExBoltCd.ExplaintText = "ボルトの呼出しコードを入力します。※サイドボタンをクリックすると一覧より選択で" & _
            "きます。"
        GcSearchCellExBoltCd.Format = "A9"
        GcSearchCellExBoltCd.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNone
        GcSearchCellExBoltCd.IsNonMatchFocusChange = True
        GcSearchCellExBoltCd.Location = New System.Drawing.Point(591, 0)
        GcSearchCellExBoltCd.MaxLength = 2
        GcSearchCellExBoltCd.Name = "GcSearchCellExBoltCd"
        GcSearchCellExBoltCd.Scope = Nothing
        GcSearchCellExBoltCd.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        SideButton3.ButtonWidth = 20
        SideButton3.Text = "..."
        GcSearchCellExBoltCd.SideButtons.Add(SideButton3)
        GcSearchCellExBoltCd.Size = New System.Drawing.Size(50, 26)
        CellStyle27.BackColor = System.Drawing.SystemColors.Window
        CellStyle27.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle27.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        GcSearchCellExBoltCd.Style = CellStyle27
        GcSearchCellExBoltCd.TabIndex = 8
        GcSearchCellExBoltCd.TargetCell = Me.LabelCellInfoMessage
        '
        'GcNumberCellExBoltHonsuu
        '
        GcNumberCellExBoltHonsuu.AcceptsCrLf = Global.GrapeCity.Win.Editors.CrLfMode.Filter
        GcNumberCellExBoltHonsuu.CellName = "ボルト本数"
        GcNumberCellExBoltHonsuu.DropDown.AllowDrop = False
        GcNumberCellExBoltHonsuu.ExplaintText = "部材1本当たりの使用本数を入力します。"
        GcNumberCellExBoltHonsuu.Fields.DecimalPart.MaxDigits = 0
        GcNumberCellExBoltHonsuu.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        GcNumberCellExBoltHonsuu.Fields.IntegerPart.MinDigits = 1
        GcNumberCellExBoltHonsuu.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
        GcNumberCellExBoltHonsuu.Location = New System.Drawing.Point(871, 0)
        GcNumberCellExBoltHonsuu.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        GcNumberCellExBoltHonsuu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        GcNumberCellExBoltHonsuu.Name = "GcNumberCellExBoltHonsuu"
        ValueScope1.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        ValueScope1.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        GcNumberCellExBoltHonsuu.Scope = ValueScope1
        GcNumberCellExBoltHonsuu.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys), "ApplyRecommendedValue")})
        GcNumberCellExBoltHonsuu.SideButtons.Add(SpinButton1)
        GcNumberCellExBoltHonsuu.Size = New System.Drawing.Size(50, 26)
        GcNumberCellExBoltHonsuu.Spin.Wrap = False
        CellStyle28.BackColor = System.Drawing.SystemColors.Window
        CellStyle28.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle28.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        GcNumberCellExBoltHonsuu.Style = CellStyle28
        GcNumberCellExBoltHonsuu.TabIndex = 13
        GcNumberCellExBoltHonsuu.TargetCell = Me.LabelCellInfoMessage
        '
        'GcSearchCellExBoltZaishitsuCd
        '
        GcSearchCellExBoltZaishitsuCd.AcceptsCrLf = Global.GrapeCity.Win.Editors.CrLfMode.Filter
        GcSearchCellExBoltZaishitsuCd.AllowSpace = Global.GrapeCity.Win.Editors.AllowSpace.None
        GcSearchCellExBoltZaishitsuCd.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        GcSearchCellExBoltZaishitsuCd.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        GcSearchCellExBoltZaishitsuCd.CellName = "材質コード（ボルト）"
        ChildCell4.ChildCell = Me.LabelCellBoltZaishitsuName
        ChildCell4.ChildCellDisplayProperty = "Value"
        ChildCell4.DisplayMember = "ZaishitsuName"
        GcSearchCellExBoltZaishitsuCd.ChildValueSearch.ChildCells.Add(ChildCell4)
        GcSearchCellExBoltZaishitsuCd.ChildValueSearch.NonMatchString = "***"
        GcSearchCellExBoltZaishitsuCd.ChildValueSearch.ValueMember = "No"
        GcSearchCellExBoltZaishitsuCd.DropDown.AllowDrop = False
        GcSearchCellExBoltZaishitsuCd.ExplaintText = "ボルト材質の呼出しコードを入力します。※サイドボタンをクリックすると一覧より選択" & _
            "できます。"
        GcSearchCellExBoltZaishitsuCd.Format = "A9"
        GcSearchCellExBoltZaishitsuCd.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNone
        GcSearchCellExBoltZaishitsuCd.IsNonMatchFocusChange = True
        GcSearchCellExBoltZaishitsuCd.Location = New System.Drawing.Point(741, 0)
        GcSearchCellExBoltZaishitsuCd.MaxLength = 2
        GcSearchCellExBoltZaishitsuCd.Name = "GcSearchCellExBoltZaishitsuCd"
        GcSearchCellExBoltZaishitsuCd.Scope = Nothing
        GcSearchCellExBoltZaishitsuCd.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        SideButton4.ButtonWidth = 20
        SideButton4.Text = "..."
        GcSearchCellExBoltZaishitsuCd.SideButtons.Add(SideButton4)
        GcSearchCellExBoltZaishitsuCd.Size = New System.Drawing.Size(50, 26)
        CellStyle29.BackColor = System.Drawing.SystemColors.Window
        CellStyle29.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle29.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        GcSearchCellExBoltZaishitsuCd.Style = CellStyle29
        GcSearchCellExBoltZaishitsuCd.TabIndex = 11
        GcSearchCellExBoltZaishitsuCd.TargetCell = Me.LabelCellInfoMessage
        '
        'ColumnFooterSection1
        '
        ColumnFooterSection1.Cells.Add(Me.LabelCellInfoMessage)
        ColumnFooterSection1.Height = 32
        ColumnFooterSection1.Name = "ColumnFooterSection1"
        ColumnFooterSection1.Width = 921
        '
        'Z01001T_02bk
        '
        ColumnFooters.AddRange(New GrapeCity.Win.MultiRow.ColumnFooterSection() {Me.ColumnFooterSection1})
        ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.ColumnHeaderSection1})
        Me.Height = 109
        Me.Width = 921

    End Sub
End Class
