<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MrPowerLineMainteBoxNewGcNumberEx
    Inherits GrapeCity.Win.MultiRow.Template

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle31 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle21 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle32 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle33 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle34 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle17 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ThreeDBorder1 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder
        Dim CellStyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ValueScope5 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope
        Dim CellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ValueScope1 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope
        Dim CellStyle12 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ValueScope2 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope
        Dim CellStyle18 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ValueScope3 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope
        Dim CellStyle13 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ValueScope6 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope
        Dim CellStyle14 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ValueScope7 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope
        Dim CellStyle20 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ValueScope4 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope
        Dim CellStyle19 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ValueScope8 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope
        Dim CellStyle22 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ValueScope9 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope
        Dim CellStyle35 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Me.ColumnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection
        Me.CornerHeaderCell2 = New GrapeCity.Win.MultiRow.CornerHeaderCell
        Me.ColumnHeaderCell1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell
        Me.ColumnHeaderCell2 = New GrapeCity.Win.MultiRow.ColumnHeaderCell
        Me.ColumnHeaderCell3 = New GrapeCity.Win.MultiRow.ColumnHeaderCell
        Me.ColumnHeaderCell4 = New GrapeCity.Win.MultiRow.ColumnHeaderCell
        Me.ColumnHeaderCell5 = New GrapeCity.Win.MultiRow.ColumnHeaderCell
        Me.ColumnHeaderCell6 = New GrapeCity.Win.MultiRow.ColumnHeaderCell
        Me.ColumnHeaderCell7 = New GrapeCity.Win.MultiRow.ColumnHeaderCell
        Me.ColumnHeaderCell8 = New GrapeCity.Win.MultiRow.ColumnHeaderCell
        Me.ColumnHeaderCell9 = New GrapeCity.Win.MultiRow.ColumnHeaderCell
        Me.ColumnHeaderCell10 = New GrapeCity.Win.MultiRow.ColumnHeaderCell
        Me.ColumnHeaderCell11 = New GrapeCity.Win.MultiRow.ColumnHeaderCell
        Me.ColumnHeaderCell12 = New GrapeCity.Win.MultiRow.ColumnHeaderCell
        Me.RowHeaderCell1 = New GrapeCity.Win.MultiRow.RowHeaderCell
        Me.ColumnFooterSection1 = New GrapeCity.Win.MultiRow.ColumnFooterSection
        Me.LabelCellMessage = New GrapeCity.Win.MultiRow.LabelCell
        Me.GcTextBoxCellExShubetsu = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx(False)
        Me.GcNumberCellSize = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCell1 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCell2 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCell3 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCell4 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCell5 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCell6 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCell7 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCell8 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.Row.BackColor = System.Drawing.Color.Transparent
        Me.Row.Cells.Add(Me.RowHeaderCell1)
        Me.Row.Cells.Add(Me.GcTextBoxCellExShubetsu)
        Me.Row.Cells.Add(Me.GcNumberCellSize)
        Me.Row.Cells.Add(Me.GcNumberCell1)
        Me.Row.Cells.Add(Me.GcNumberCell2)
        Me.Row.Cells.Add(Me.GcNumberCell3)
        Me.Row.Cells.Add(Me.GcNumberCell4)
        Me.Row.Cells.Add(Me.GcNumberCell5)
        Me.Row.Cells.Add(Me.GcNumberCell6)
        Me.Row.Cells.Add(Me.GcNumberCell7)
        Me.Row.Cells.Add(Me.GcNumberCell8)
        Me.Row.Height = 27
        Me.Row.Width = 870
        '
        'ColumnHeaderSection1
        '
        Me.ColumnHeaderSection1.Cells.Add(Me.CornerHeaderCell2)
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
        Me.ColumnHeaderSection1.Height = 50
        Me.ColumnHeaderSection1.Name = "ColumnHeaderSection1"
        Me.ColumnHeaderSection1.Width = 870
        '
        'CornerHeaderCell2
        '
        Me.CornerHeaderCell2.Location = New System.Drawing.Point(0, 0)
        Me.CornerHeaderCell2.Name = "CornerHeaderCell2"
        Me.CornerHeaderCell2.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.CornerHeaderCell2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.CornerHeaderCell2.Size = New System.Drawing.Size(35, 50)
        CellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CornerHeaderCell2.Style = CellStyle8
        Me.CornerHeaderCell2.TabIndex = 0
        '
        'ColumnHeaderCell1
        '
        Me.ColumnHeaderCell1.Location = New System.Drawing.Point(35, 0)
        Me.ColumnHeaderCell1.Name = "ColumnHeaderCell1"
        Me.ColumnHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell1.Size = New System.Drawing.Size(140, 50)
        CellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell1.Style = CellStyle6
        Me.ColumnHeaderCell1.TabIndex = 1
        Me.ColumnHeaderCell1.Value = "種別"
        '
        'ColumnHeaderCell2
        '
        Me.ColumnHeaderCell2.Location = New System.Drawing.Point(175, 0)
        Me.ColumnHeaderCell2.Name = "ColumnHeaderCell2"
        Me.ColumnHeaderCell2.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell2.Size = New System.Drawing.Size(85, 50)
        CellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell2.Style = CellStyle2
        Me.ColumnHeaderCell2.TabIndex = 2
        Me.ColumnHeaderCell2.Value = "サイズ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(公称断面積)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[mm²]"
        '
        'ColumnHeaderCell3
        '
        Me.ColumnHeaderCell3.Location = New System.Drawing.Point(260, 0)
        Me.ColumnHeaderCell3.Name = "ColumnHeaderCell3"
        Me.ColumnHeaderCell3.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell3.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell3.Size = New System.Drawing.Size(200, 25)
        CellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell3.Style = CellStyle3
        Me.ColumnHeaderCell3.TabIndex = 3
        Me.ColumnHeaderCell3.Value = "弾性係数(E)"
        '
        'ColumnHeaderCell4
        '
        Me.ColumnHeaderCell4.Location = New System.Drawing.Point(260, 25)
        Me.ColumnHeaderCell4.Name = "ColumnHeaderCell4"
        Me.ColumnHeaderCell4.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell4.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell4.Size = New System.Drawing.Size(100, 25)
        CellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell4.Style = CellStyle4
        Me.ColumnHeaderCell4.TabIndex = 4
        Me.ColumnHeaderCell4.Value = "[kN/mm²]"
        '
        'ColumnHeaderCell5
        '
        Me.ColumnHeaderCell5.Location = New System.Drawing.Point(360, 25)
        Me.ColumnHeaderCell5.Name = "ColumnHeaderCell5"
        Me.ColumnHeaderCell5.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell5.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell5.Size = New System.Drawing.Size(100, 25)
        CellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell5.Style = CellStyle5
        Me.ColumnHeaderCell5.TabIndex = 5
        Me.ColumnHeaderCell5.Value = "[kgf/mm²]×10³"
        '
        'ColumnHeaderCell6
        '
        Me.ColumnHeaderCell6.Location = New System.Drawing.Point(460, 0)
        Me.ColumnHeaderCell6.Name = "ColumnHeaderCell6"
        Me.ColumnHeaderCell6.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell6.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell6.Size = New System.Drawing.Size(85, 50)
        CellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell6.Style = CellStyle7
        Me.ColumnHeaderCell6.TabIndex = 6
        Me.ColumnHeaderCell6.Value = "線膨張係数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(α)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[℃⁻¹]×10⁻⁶"
        '
        'ColumnHeaderCell7
        '
        Me.ColumnHeaderCell7.Location = New System.Drawing.Point(545, 0)
        Me.ColumnHeaderCell7.Name = "ColumnHeaderCell7"
        Me.ColumnHeaderCell7.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell7.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell7.Size = New System.Drawing.Size(85, 50)
        CellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell7.Style = CellStyle9
        Me.ColumnHeaderCell7.TabIndex = 7
        Me.ColumnHeaderCell7.Value = "合成計算" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "断面積" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[mm²]"
        '
        'ColumnHeaderCell8
        '
        Me.ColumnHeaderCell8.Location = New System.Drawing.Point(630, 0)
        Me.ColumnHeaderCell8.Name = "ColumnHeaderCell8"
        Me.ColumnHeaderCell8.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell8.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell8.Size = New System.Drawing.Size(60, 50)
        CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell8.Style = CellStyle1
        Me.ColumnHeaderCell8.TabIndex = 8
        Me.ColumnHeaderCell8.Value = "外径" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[mm]"
        '
        'ColumnHeaderCell9
        '
        Me.ColumnHeaderCell9.Location = New System.Drawing.Point(690, 0)
        Me.ColumnHeaderCell9.Name = "ColumnHeaderCell9"
        Me.ColumnHeaderCell9.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell9.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell9.Size = New System.Drawing.Size(60, 50)
        CellStyle31.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle31.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell9.Style = CellStyle31
        Me.ColumnHeaderCell9.TabIndex = 9
        Me.ColumnHeaderCell9.Value = "単位重量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kg/m]"
        '
        'ColumnHeaderCell10
        '
        Me.ColumnHeaderCell10.Location = New System.Drawing.Point(750, 0)
        Me.ColumnHeaderCell10.Name = "ColumnHeaderCell10"
        Me.ColumnHeaderCell10.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell10.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell10.Size = New System.Drawing.Size(120, 25)
        CellStyle21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle21.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell10.Style = CellStyle21
        Me.ColumnHeaderCell10.TabIndex = 10
        Me.ColumnHeaderCell10.Value = "抗張荷重(力)"
        '
        'ColumnHeaderCell11
        '
        Me.ColumnHeaderCell11.Location = New System.Drawing.Point(750, 25)
        Me.ColumnHeaderCell11.Name = "ColumnHeaderCell11"
        Me.ColumnHeaderCell11.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell11.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell11.Size = New System.Drawing.Size(60, 25)
        CellStyle32.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle32.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell11.Style = CellStyle32
        Me.ColumnHeaderCell11.TabIndex = 11
        Me.ColumnHeaderCell11.Value = "[kN]"
        '
        'ColumnHeaderCell12
        '
        Me.ColumnHeaderCell12.Location = New System.Drawing.Point(810, 25)
        Me.ColumnHeaderCell12.Name = "ColumnHeaderCell12"
        Me.ColumnHeaderCell12.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell12.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell12.Size = New System.Drawing.Size(60, 25)
        CellStyle33.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle33.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell12.Style = CellStyle33
        Me.ColumnHeaderCell12.TabIndex = 12
        Me.ColumnHeaderCell12.Value = "[kgf]"
        '
        'RowHeaderCell1
        '
        Me.RowHeaderCell1.Location = New System.Drawing.Point(0, 0)
        Me.RowHeaderCell1.Name = "RowHeaderCell1"
        Me.RowHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.RowHeaderCell1.Size = New System.Drawing.Size(35, 27)
        CellStyle34.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RowHeaderCell1.Style = CellStyle34
        Me.RowHeaderCell1.TabIndex = 0
        '
        'ColumnFooterSection1
        '
        Me.ColumnFooterSection1.Cells.Add(Me.LabelCellMessage)
        Me.ColumnFooterSection1.Height = 22
        Me.ColumnFooterSection1.Name = "ColumnFooterSection1"
        Me.ColumnFooterSection1.Width = 870
        '
        'LabelCellMessage
        '
        Me.LabelCellMessage.Location = New System.Drawing.Point(0, 0)
        Me.LabelCellMessage.Name = "LabelCellMessage"
        Me.LabelCellMessage.Size = New System.Drawing.Size(870, 22)
        CellStyle17.BackColor = System.Drawing.SystemColors.Info
        ThreeDBorder1.ThreeDEffect = CType(1, GrapeCity.Win.MultiRow.ThreeDEffect)
        CellStyle17.Border = ThreeDBorder1
        CellStyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle17.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle17.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        CellStyle17.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.LabelCellMessage.Style = CellStyle17
        Me.LabelCellMessage.TabIndex = 0
        '
        'GcTextBoxCellExShubetsu
        '
        Me.GcTextBoxCellExShubetsu.AcceptsCrLf = CType(1, Global.GrapeCity.Win.Editors.CrLfMode)
        Me.GcTextBoxCellExShubetsu.CellName = "種別"
        Me.GcTextBoxCellExShubetsu.DropDown.AllowDrop = False
        Me.GcTextBoxCellExShubetsu.Format = "^Ｔ"
        Me.GcTextBoxCellExShubetsu.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNone
        Me.GcTextBoxCellExShubetsu.Location = New System.Drawing.Point(35, 0)
        Me.GcTextBoxCellExShubetsu.MaxLength = 10
        Me.GcTextBoxCellExShubetsu.Name = "GcTextBoxCellExShubetsu"
        Me.GcTextBoxCellExShubetsu.Scope = Nothing
        Me.GcTextBoxCellExShubetsu.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.GcTextBoxCellExShubetsu.Size = New System.Drawing.Size(140, 26)
        CellStyle10.BackColor = System.Drawing.Color.White
        CellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle10.Format = ""
        CellStyle10.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.GcTextBoxCellExShubetsu.Style = CellStyle10
        Me.GcTextBoxCellExShubetsu.TabIndex = 1
        Me.GcTextBoxCellExShubetsu.TargetCell = Me.LabelCellMessage
        '
        'GcNumberCellSize
        '
        Me.GcNumberCellSize.AcceptsCrLf = CType(2, Global.GrapeCity.Win.Editors.CrLfMode)
        Me.GcNumberCellSize.CellName = "サイズ(公称断面積)[mm²]"
        Me.GcNumberCellSize.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellSize.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellSize.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellSize.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.InputCommonStyle
        Me.GcNumberCellSize.Fields.DecimalPart.MaxDigits = 0
        Me.GcNumberCellSize.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCellSize.Fields.IntegerPart.MaxDigits = 4
        Me.GcNumberCellSize.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellSize.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNoneAndScope
        Me.GcNumberCellSize.Location = New System.Drawing.Point(175, 0)
        Me.GcNumberCellSize.MaxMinBehavior = CType(4, Global.GrapeCity.Win.Editors.MaxMinBehavior)
        Me.GcNumberCellSize.MaxValue = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.GcNumberCellSize.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellSize.Name = "GcNumberCellSize"
        ValueScope5.MaxValue = New Decimal(New Integer() {3000, 0, 0, 0})
        ValueScope5.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.GcNumberCellSize.Scope = ValueScope5
        Me.GcNumberCellSize.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellSize.Size = New System.Drawing.Size(85, 26)
        Me.GcNumberCellSize.Spin.AllowSpin = False
        CellStyle11.BackColor = System.Drawing.Color.White
        CellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle11.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellSize.Style = CellStyle11
        Me.GcNumberCellSize.TabIndex = 11
        Me.GcNumberCellSize.TargetCell = Me.LabelCellMessage
        '
        'GcNumberCell1
        '
        Me.GcNumberCell1.AcceptsCrLf = CType(2, Global.GrapeCity.Win.Editors.CrLfMode)
        Me.GcNumberCell1.CellName = "弾性係数(E)[kN/mm²]"
        Me.GcNumberCell1.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCell1.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCell1.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCell1.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.InputCommonStyle
        Me.GcNumberCell1.Fields.DecimalPart.MaxDigits = 2
        Me.GcNumberCell1.Fields.DecimalPart.MinDigits = 2
        Me.GcNumberCell1.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCell1.Fields.IntegerPart.MaxDigits = 3
        Me.GcNumberCell1.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell1.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNoneAndScope
        Me.GcNumberCell1.Location = New System.Drawing.Point(260, 0)
        Me.GcNumberCell1.MaxMinBehavior = CType(4, Global.GrapeCity.Win.Editors.MaxMinBehavior)
        Me.GcNumberCell1.MaxValue = New Decimal(New Integer() {40000, 0, 0, 131072})
        Me.GcNumberCell1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCell1.Name = "GcNumberCell1"
        ValueScope1.MaxValue = New Decimal(New Integer() {400, 0, 0, 0})
        ValueScope1.MinValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.GcNumberCell1.Scope = ValueScope1
        Me.GcNumberCell1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCell1.Size = New System.Drawing.Size(100, 26)
        Me.GcNumberCell1.Spin.AllowSpin = False
        CellStyle12.BackColor = System.Drawing.Color.White
        CellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle12.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell1.Style = CellStyle12
        Me.GcNumberCell1.TabIndex = 12
        Me.GcNumberCell1.TargetCell = Me.LabelCellMessage
        '
        'GcNumberCell2
        '
        Me.GcNumberCell2.AcceptsCrLf = CType(2, Global.GrapeCity.Win.Editors.CrLfMode)
        Me.GcNumberCell2.CellName = "弾性係数(E)[kgf/mm²]×10³"
        Me.GcNumberCell2.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCell2.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCell2.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCell2.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.InputCommonStyle
        Me.GcNumberCell2.Fields.DecimalPart.MaxDigits = 2
        Me.GcNumberCell2.Fields.DecimalPart.MinDigits = 2
        Me.GcNumberCell2.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCell2.Fields.IntegerPart.MaxDigits = 2
        Me.GcNumberCell2.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell2.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNoneAndScope
        Me.GcNumberCell2.Location = New System.Drawing.Point(360, 0)
        Me.GcNumberCell2.MaxMinBehavior = CType(4, Global.GrapeCity.Win.Editors.MaxMinBehavior)
        Me.GcNumberCell2.MaxValue = New Decimal(New Integer() {40, 0, 0, 0})
        Me.GcNumberCell2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCell2.Name = "GcNumberCell2"
        ValueScope2.MaxValue = New Decimal(New Integer() {40, 0, 0, 0})
        ValueScope2.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.GcNumberCell2.Scope = ValueScope2
        Me.GcNumberCell2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCell2.Size = New System.Drawing.Size(100, 26)
        Me.GcNumberCell2.Spin.AllowSpin = False
        CellStyle18.BackColor = System.Drawing.Color.White
        CellStyle18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle18.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle18.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell2.Style = CellStyle18
        Me.GcNumberCell2.TabIndex = 13
        Me.GcNumberCell2.TargetCell = Me.LabelCellMessage
        '
        'GcNumberCell3
        '
        Me.GcNumberCell3.AcceptsCrLf = CType(2, Global.GrapeCity.Win.Editors.CrLfMode)
        Me.GcNumberCell3.CellName = "線膨張係数(α)[℃⁻¹]×10⁻⁶"
        Me.GcNumberCell3.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCell3.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCell3.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCell3.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.InputCommonStyle
        Me.GcNumberCell3.Fields.DecimalPart.MaxDigits = 2
        Me.GcNumberCell3.Fields.DecimalPart.MinDigits = 2
        Me.GcNumberCell3.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCell3.Fields.IntegerPart.MaxDigits = 2
        Me.GcNumberCell3.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell3.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNoneAndScope
        Me.GcNumberCell3.Location = New System.Drawing.Point(460, 0)
        Me.GcNumberCell3.MaxMinBehavior = CType(4, Global.GrapeCity.Win.Editors.MaxMinBehavior)
        Me.GcNumberCell3.MaxValue = New Decimal(New Integer() {40, 0, 0, 0})
        Me.GcNumberCell3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCell3.Name = "GcNumberCell3"
        ValueScope3.MaxValue = New Decimal(New Integer() {40, 0, 0, 0})
        ValueScope3.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.GcNumberCell3.Scope = ValueScope3
        Me.GcNumberCell3.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCell3.Size = New System.Drawing.Size(85, 26)
        Me.GcNumberCell3.Spin.AllowSpin = False
        CellStyle13.BackColor = System.Drawing.Color.White
        CellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle13.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle13.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell3.Style = CellStyle13
        Me.GcNumberCell3.TabIndex = 14
        Me.GcNumberCell3.TargetCell = Me.LabelCellMessage
        '
        'GcNumberCell4
        '
        Me.GcNumberCell4.AcceptsCrLf = CType(2, Global.GrapeCity.Win.Editors.CrLfMode)
        Me.GcNumberCell4.CellName = "合成計算断面積[mm²]"
        Me.GcNumberCell4.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCell4.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCell4.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCell4.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.InputCommonStyle
        Me.GcNumberCell4.Fields.DecimalPart.MaxDigits = 3
        Me.GcNumberCell4.Fields.DecimalPart.MinDigits = 3
        Me.GcNumberCell4.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCell4.Fields.IntegerPart.MaxDigits = 4
        Me.GcNumberCell4.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell4.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNoneAndScope
        Me.GcNumberCell4.Location = New System.Drawing.Point(545, 0)
        Me.GcNumberCell4.MaxMinBehavior = CType(4, Global.GrapeCity.Win.Editors.MaxMinBehavior)
        Me.GcNumberCell4.MaxValue = New Decimal(New Integer() {2000000, 0, 0, 196608})
        Me.GcNumberCell4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCell4.Name = "GcNumberCell4"
        ValueScope6.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        ValueScope6.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.GcNumberCell4.Scope = ValueScope6
        Me.GcNumberCell4.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCell4.Size = New System.Drawing.Size(85, 26)
        Me.GcNumberCell4.Spin.AllowSpin = False
        CellStyle14.BackColor = System.Drawing.Color.White
        CellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle14.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell4.Style = CellStyle14
        Me.GcNumberCell4.TabIndex = 15
        Me.GcNumberCell4.TargetCell = Me.LabelCellMessage
        '
        'GcNumberCell5
        '
        Me.GcNumberCell5.AcceptsCrLf = CType(2, Global.GrapeCity.Win.Editors.CrLfMode)
        Me.GcNumberCell5.CellName = "外径[mm]"
        Me.GcNumberCell5.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCell5.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCell5.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCell5.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.InputCommonStyle
        Me.GcNumberCell5.Fields.DecimalPart.MaxDigits = 2
        Me.GcNumberCell5.Fields.DecimalPart.MinDigits = 2
        Me.GcNumberCell5.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCell5.Fields.IntegerPart.MaxDigits = 2
        Me.GcNumberCell5.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell5.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNoneAndScope
        Me.GcNumberCell5.Location = New System.Drawing.Point(630, 0)
        Me.GcNumberCell5.MaxMinBehavior = CType(4, Global.GrapeCity.Win.Editors.MaxMinBehavior)
        Me.GcNumberCell5.MaxValue = New Decimal(New Integer() {7000, 0, 0, 131072})
        Me.GcNumberCell5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCell5.Name = "GcNumberCell5"
        ValueScope7.MaxValue = New Decimal(New Integer() {70, 0, 0, 0})
        ValueScope7.MinValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.GcNumberCell5.Scope = ValueScope7
        Me.GcNumberCell5.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCell5.Size = New System.Drawing.Size(60, 26)
        Me.GcNumberCell5.Spin.AllowSpin = False
        CellStyle20.BackColor = System.Drawing.Color.White
        CellStyle20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle20.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle20.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell5.Style = CellStyle20
        Me.GcNumberCell5.TabIndex = 16
        Me.GcNumberCell5.TargetCell = Me.LabelCellMessage
        '
        'GcNumberCell6
        '
        Me.GcNumberCell6.AcceptsCrLf = CType(2, Global.GrapeCity.Win.Editors.CrLfMode)
        Me.GcNumberCell6.CellName = "単位重量[kg/m]"
        Me.GcNumberCell6.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCell6.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCell6.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCell6.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.InputCommonStyle
        Me.GcNumberCell6.Fields.DecimalPart.MaxDigits = 5
        Me.GcNumberCell6.Fields.DecimalPart.MinDigits = 5
        Me.GcNumberCell6.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCell6.Fields.IntegerPart.MaxDigits = 1
        Me.GcNumberCell6.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell6.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNoneAndScope
        Me.GcNumberCell6.Location = New System.Drawing.Point(690, 0)
        Me.GcNumberCell6.MaxMinBehavior = CType(4, Global.GrapeCity.Win.Editors.MaxMinBehavior)
        Me.GcNumberCell6.MaxValue = New Decimal(New Integer() {900000, 0, 0, 327680})
        Me.GcNumberCell6.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCell6.Name = "GcNumberCell6"
        ValueScope4.MaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        ValueScope4.MinValue = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.GcNumberCell6.Scope = ValueScope4
        Me.GcNumberCell6.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCell6.Size = New System.Drawing.Size(60, 26)
        Me.GcNumberCell6.Spin.AllowSpin = False
        CellStyle19.BackColor = System.Drawing.Color.White
        CellStyle19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle19.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle19.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell6.Style = CellStyle19
        Me.GcNumberCell6.TabIndex = 17
        Me.GcNumberCell6.TargetCell = Me.LabelCellMessage
        '
        'GcNumberCell7
        '
        Me.GcNumberCell7.AcceptsCrLf = CType(2, Global.GrapeCity.Win.Editors.CrLfMode)
        Me.GcNumberCell7.CellName = "抗張荷重(力)[kN]"
        Me.GcNumberCell7.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCell7.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCell7.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCell7.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.InputCommonStyle
        Me.GcNumberCell7.Fields.DecimalPart.MaxDigits = 3
        Me.GcNumberCell7.Fields.DecimalPart.MinDigits = 3
        Me.GcNumberCell7.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCell7.Fields.IntegerPart.MaxDigits = 3
        Me.GcNumberCell7.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell7.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNoneAndScope
        Me.GcNumberCell7.Location = New System.Drawing.Point(750, 0)
        Me.GcNumberCell7.MaxMinBehavior = CType(4, Global.GrapeCity.Win.Editors.MaxMinBehavior)
        Me.GcNumberCell7.MaxValue = New Decimal(New Integer() {500000, 0, 0, 196608})
        Me.GcNumberCell7.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCell7.Name = "GcNumberCell7"
        ValueScope8.MaxValue = New Decimal(New Integer() {500, 0, 0, 0})
        ValueScope8.MinValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.GcNumberCell7.Scope = ValueScope8
        Me.GcNumberCell7.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCell7.Size = New System.Drawing.Size(60, 26)
        Me.GcNumberCell7.Spin.AllowSpin = False
        CellStyle22.BackColor = System.Drawing.Color.White
        CellStyle22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle22.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle22.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell7.Style = CellStyle22
        Me.GcNumberCell7.TabIndex = 18
        Me.GcNumberCell7.TargetCell = Me.LabelCellMessage
        '
        'GcNumberCell8
        '
        Me.GcNumberCell8.AcceptsCrLf = CType(2, Global.GrapeCity.Win.Editors.CrLfMode)
        Me.GcNumberCell8.CellName = "抗張荷重(力)[kgf]"
        Me.GcNumberCell8.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCell8.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCell8.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCell8.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.InputCommonStyle
        Me.GcNumberCell8.Fields.DecimalPart.MaxDigits = 0
        Me.GcNumberCell8.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCell8.Fields.IntegerPart.MaxDigits = 5
        Me.GcNumberCell8.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCell8.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputNoneAndScope
        Me.GcNumberCell8.Location = New System.Drawing.Point(810, 0)
        Me.GcNumberCell8.MaxMinBehavior = CType(4, Global.GrapeCity.Win.Editors.MaxMinBehavior)
        Me.GcNumberCell8.MaxValue = New Decimal(New Integer() {50000, 0, 0, 0})
        Me.GcNumberCell8.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCell8.Name = "GcNumberCell8"
        ValueScope9.MaxValue = New Decimal(New Integer() {50000, 0, 0, 0})
        ValueScope9.MinValue = New Decimal(New Integer() {500, 0, 0, 0})
        Me.GcNumberCell8.Scope = ValueScope9
        Me.GcNumberCell8.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCell8.Size = New System.Drawing.Size(60, 26)
        Me.GcNumberCell8.Spin.AllowSpin = False
        CellStyle35.BackColor = System.Drawing.Color.White
        CellStyle35.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle35.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle35.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCell8.Style = CellStyle35
        Me.GcNumberCell8.TabIndex = 19
        Me.GcNumberCell8.TargetCell = Me.LabelCellMessage
        '
        'MrPowerLineMainteBoxNewGcNumberEx
        '
        Me.ColumnFooters.AddRange(New GrapeCity.Win.MultiRow.ColumnFooterSection() {Me.ColumnFooterSection1})
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.ColumnHeaderSection1})
        Me.Height = 99
        Me.Width = 870

    End Sub
    Friend WithEvents ColumnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents CornerHeaderCell2 As GrapeCity.Win.MultiRow.CornerHeaderCell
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
    Friend WithEvents RowHeaderCell1 As GrapeCity.Win.MultiRow.RowHeaderCell
    Friend WithEvents GcTextBoxCellExShubetsu As GalveTor.Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx
    Friend WithEvents ColumnFooterSection1 As GrapeCity.Win.MultiRow.ColumnFooterSection
    Friend WithEvents LabelCellMessage As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents GcNumberCellSize As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCell1 As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCell2 As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCell3 As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCell4 As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCell5 As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCell6 As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCell7 As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCell8 As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx

End Class
