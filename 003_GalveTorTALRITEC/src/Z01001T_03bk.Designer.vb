<Global.System.ComponentModel.ToolboxItem(True)> _
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Class Z01001T_03bk
    Inherits GrapeCity.Win.MultiRow.Template

    'Template は、コンポーネント デザイナでの編集をサポートするために必要です。
    'コンポーネント デザイナを使用して変更してください。
    'コード エディタを使用して変更しないでください。
    Public Sub New()

        ' この呼び出しは、コンポーネント デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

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
    Friend WithEvents ColumnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents CornerHeaderCell1 As GrapeCity.Win.MultiRow.CornerHeaderCell
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CellStyle28 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle11 As GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle21 As GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle22 As GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle23 As GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle24 As GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle26 As GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle27 As GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle30 As GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle31 As GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle32 As GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle25 As GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle5 As GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle29 As GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle17 As GrapeCity.Win.MultiRow.CellStyle
        Dim ValueScope1 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope
        Dim CellStyle16 As GrapeCity.Win.MultiRow.CellStyle
        Dim ValueScope2 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope
        Dim CellStyle18 As GrapeCity.Win.MultiRow.CellStyle
        Dim ValueScope3 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope
        Dim CellStyle19 As GrapeCity.Win.MultiRow.CellStyle
        Dim ValueScope4 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope
        Dim CellStyle15 As GrapeCity.Win.MultiRow.CellStyle
        Dim ValueScope5 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope
        Dim CellStyle14 As GrapeCity.Win.MultiRow.CellStyle
        Dim ValueScope6 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope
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
        Me.RowHeaderCell1 = New GrapeCity.Win.MultiRow.RowHeaderCell()
        Me.LabelCellKajuPointNo = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellKajuPointShubetsuKbName = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellInfoMessage = New GrapeCity.Win.MultiRow.LabelCell()
        Me.ColumnFooterSection1 = New GrapeCity.Win.MultiRow.ColumnFooterSection()
        Me.GcNumberCellExPointMiddleLength_ML = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCellExSuiheiKajuX_Hc = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCellExSuiheiKajuX_Ha = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCellExSuiheiKajuY_P = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.CheckBoxCellExKajuFlg = New GalveTor.Win.Forms.GSMultiRow.CheckBoxCellEx()
        Me.GcNumberCellExSuichokuKajuZ_Vc = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCellExSuichokuKajuZ_Va = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).BackColor = System.Drawing.Color.Transparent
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellKajuPointNo)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellKajuPointShubetsuKbName)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCellExPointMiddleLength_ML)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCellExSuiheiKajuX_Hc)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCellExSuiheiKajuX_Ha)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCellExSuiheiKajuY_P)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.CheckBoxCellExKajuFlg)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.RowHeaderCell1)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCellExSuichokuKajuZ_Vc)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCellExSuichokuKajuZ_Va)
        Me.Row.Height = 27
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Width = 471
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.CornerHeaderCell1)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell1)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell2)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell3)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell4)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell5)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell6)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell7)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell8)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell9)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell10)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell11)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Height = 48
        Me.ColumnHeaderSection1.Name = "ColumnHeaderSection1"
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Width = 471
        Me.CornerHeaderCell1.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.CornerHeaderCell1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.CornerHeaderCell1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CornerHeaderCell1.Location = New System.Drawing.Point(0, 0)
        Me.CornerHeaderCell1.Name = "CornerHeaderCell1"
        Me.CornerHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.CornerHeaderCell1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.CornerHeaderCell1.Size = New System.Drawing.Size(30, 48)
        CellStyle28.Border = New GrapeCity.Win.MultiRow.ThreeDBorder()
        CellStyle28.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CornerHeaderCell1.Style = CellStyle28
        Me.CornerHeaderCell1.TabIndex = 0
        Me.ColumnHeaderCell1.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell1.Location = New System.Drawing.Point(60, 0)
        Me.ColumnHeaderCell1.Name = "ColumnHeaderCell1"
        Me.ColumnHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell1.Size = New System.Drawing.Size(45, 48)
        CellStyle1 = New GrapeCity.Win.MultiRow.CellStyle()
        CellStyle1.Border = New GrapeCity.Win.MultiRow.ThreeDBorder()
        CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell1.Style = CellStyle1
        Me.ColumnHeaderCell1.TabIndex = 1
        Me.ColumnHeaderCell1.Value = "載荷点" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "番号"
        Me.ColumnHeaderCell2.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell2.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell2.Location = New System.Drawing.Point(105, 0)
        Me.ColumnHeaderCell2.Name = "ColumnHeaderCell2"
        Me.ColumnHeaderCell2.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell2.Size = New System.Drawing.Size(71, 48)
        CellStyle8 = New GrapeCity.Win.MultiRow.CellStyle()
        CellStyle8.Border = New GrapeCity.Win.MultiRow.ThreeDBorder()
        CellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell2.Style = CellStyle8
        Me.ColumnHeaderCell2.TabIndex = 2
        Me.ColumnHeaderCell2.Value = "位置"
        Me.ColumnHeaderCell3.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell3.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell3.Location = New System.Drawing.Point(271, 18)
        Me.ColumnHeaderCell3.Name = "ColumnHeaderCell3"
        Me.ColumnHeaderCell3.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell3.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell3.Size = New System.Drawing.Size(50, 30)
        CellStyle11 = New GrapeCity.Win.MultiRow.CellStyle()
        CellStyle11.Border = New GrapeCity.Win.MultiRow.ThreeDBorder()
        CellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell3.Style = CellStyle11
        Me.ColumnHeaderCell3.TabIndex = 3
        Me.ColumnHeaderCell3.Value = "水平角" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ha"
        Me.ColumnHeaderCell4.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell4.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell4.Location = New System.Drawing.Point(321, 0)
        Me.ColumnHeaderCell4.Name = "ColumnHeaderCell4"
        Me.ColumnHeaderCell4.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell4.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell4.Size = New System.Drawing.Size(50, 48)
        CellStyle21 = New GrapeCity.Win.MultiRow.CellStyle()
        CellStyle21.Border = New GrapeCity.Win.MultiRow.ThreeDBorder()
        CellStyle21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle21.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell4.Style = CellStyle21
        Me.ColumnHeaderCell4.TabIndex = 4
        Me.ColumnHeaderCell4.Value = "水平縦" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "荷重" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P [kN]"
        Me.ColumnHeaderCell5.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell5.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell5.Location = New System.Drawing.Point(421, 18)
        Me.ColumnHeaderCell5.Name = "ColumnHeaderCell5"
        Me.ColumnHeaderCell5.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell5.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell5.Size = New System.Drawing.Size(50, 30)
        CellStyle22 = New GrapeCity.Win.MultiRow.CellStyle()
        CellStyle22.Border = New GrapeCity.Win.MultiRow.ThreeDBorder()
        CellStyle22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle22.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell5.Style = CellStyle22
        Me.ColumnHeaderCell5.TabIndex = 5
        Me.ColumnHeaderCell5.Value = "垂直角" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Va"
        Me.ColumnHeaderCell6.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell6.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell6.Location = New System.Drawing.Point(176, 0)
        Me.ColumnHeaderCell6.Name = "ColumnHeaderCell6"
        Me.ColumnHeaderCell6.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell6.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell6.Size = New System.Drawing.Size(45, 48)
        CellStyle23 = New GrapeCity.Win.MultiRow.CellStyle()
        CellStyle23.Border = New GrapeCity.Win.MultiRow.ThreeDBorder()
        CellStyle23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle23.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell6.Style = CellStyle23
        Me.ColumnHeaderCell6.TabIndex = 6
        Me.ColumnHeaderCell6.Value = "寸法" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ML [m]"
        Me.ColumnHeaderCell7.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell7.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell7.Location = New System.Drawing.Point(30, 0)
        Me.ColumnHeaderCell7.Name = "ColumnHeaderCell7"
        Me.ColumnHeaderCell7.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell7.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell7.Size = New System.Drawing.Size(30, 48)
        CellStyle24 = New GrapeCity.Win.MultiRow.CellStyle()
        CellStyle24.Border = New GrapeCity.Win.MultiRow.ThreeDBorder()
        CellStyle24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle24.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell7.Style = CellStyle24
        Me.ColumnHeaderCell7.TabIndex = 7
        Me.ColumnHeaderCell7.Value = "載" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "荷"
        Me.ColumnHeaderCell8.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell8.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell8.Location = New System.Drawing.Point(221, 18)
        Me.ColumnHeaderCell8.Name = "ColumnHeaderCell8"
        Me.ColumnHeaderCell8.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell8.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell8.Size = New System.Drawing.Size(50, 30)
        CellStyle25 = New GrapeCity.Win.MultiRow.CellStyle()
        CellStyle25.Border = New GrapeCity.Win.MultiRow.ThreeDBorder()
        CellStyle25.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle25.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell8.Style = CellStyle25
        Me.ColumnHeaderCell8.TabIndex = 8
        Me.ColumnHeaderCell8.Value = "風圧" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hc"
        Me.ColumnHeaderCell9.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell9.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell9.Location = New System.Drawing.Point(371, 18)
        Me.ColumnHeaderCell9.Name = "ColumnHeaderCell9"
        Me.ColumnHeaderCell9.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell9.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell9.Size = New System.Drawing.Size(50, 30)
        CellStyle26 = New GrapeCity.Win.MultiRow.CellStyle()
        CellStyle26.Border = New GrapeCity.Win.MultiRow.ThreeDBorder()
        CellStyle26.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle26.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell9.Style = CellStyle26
        Me.ColumnHeaderCell9.TabIndex = 9
        Me.ColumnHeaderCell9.Value = "重量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Vc"
        Me.ColumnHeaderCell10.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell10.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell10.Location = New System.Drawing.Point(221, 0)
        Me.ColumnHeaderCell10.Name = "ColumnHeaderCell10"
        Me.ColumnHeaderCell10.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell10.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell10.Size = New System.Drawing.Size(100, 18)
        CellStyle27 = New GrapeCity.Win.MultiRow.CellStyle()
        CellStyle27.Border = New GrapeCity.Win.MultiRow.ThreeDBorder()
        CellStyle27.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle27.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell10.Style = CellStyle27
        Me.ColumnHeaderCell10.TabIndex = 10
        Me.ColumnHeaderCell10.Value = "水平横荷重 [kN]"
        Me.ColumnHeaderCell11.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell11.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell11.Location = New System.Drawing.Point(371, 0)
        Me.ColumnHeaderCell11.Name = "ColumnHeaderCell11"
        Me.ColumnHeaderCell11.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell11.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell11.Size = New System.Drawing.Size(100, 18)
        CellStyle2 = New GrapeCity.Win.MultiRow.CellStyle()
        CellStyle2.Border = New GrapeCity.Win.MultiRow.ThreeDBorder()
        CellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell11.Style = CellStyle2
        Me.ColumnHeaderCell11.TabIndex = 11
        Me.ColumnHeaderCell11.Value = "垂直荷重 [kN]"
        Me.RowHeaderCell1.Location = New System.Drawing.Point(0, 0)
        Me.RowHeaderCell1.Name = "RowHeaderCell1"
        Me.RowHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.RowHeaderCell1.Size = New System.Drawing.Size(30, 27)
        CellStyle29 = New GrapeCity.Win.MultiRow.CellStyle()
        CellStyle29.Border = New GrapeCity.Win.MultiRow.ThreeDBorder()
        CellStyle29.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RowHeaderCell1.Style = CellStyle29
        Me.RowHeaderCell1.TabIndex = 0
        Me.LabelCellKajuPointNo.Location = New System.Drawing.Point(60, 0)
        Me.LabelCellKajuPointNo.Name = "LabelCellKajuPointNo"
        Me.LabelCellKajuPointNo.Size = New System.Drawing.Size(45, 26)
        CellStyle17 = New GrapeCity.Win.MultiRow.CellStyle()
        CellStyle17.BackColor = System.Drawing.SystemColors.Info
        CellStyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle17.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle17.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCellKajuPointNo.Style = CellStyle17
        Me.LabelCellKajuPointNo.TabIndex = 1
        Me.LabelCellKajuPointNo.TabStop = False
        Me.LabelCellKajuPointShubetsuKbName.Location = New System.Drawing.Point(105, 0)
        Me.LabelCellKajuPointShubetsuKbName.Name = "LabelCellKajuPointShubetsuKbName"
        Me.LabelCellKajuPointShubetsuKbName.Size = New System.Drawing.Size(71, 26)
        CellStyle16 = New GrapeCity.Win.MultiRow.CellStyle()
        CellStyle16.BackColor = System.Drawing.SystemColors.Info
        CellStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle16.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle16.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCellKajuPointShubetsuKbName.Style = CellStyle16
        Me.LabelCellKajuPointShubetsuKbName.TabIndex = 2
        Me.LabelCellKajuPointShubetsuKbName.TabStop = False
        Me.LabelCellInfoMessage.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EllipsisEnd
        Me.LabelCellInfoMessage.Location = New System.Drawing.Point(0, 0)
        Me.LabelCellInfoMessage.Name = "LabelCellInfoMessage"
        Me.LabelCellInfoMessage.Size = New System.Drawing.Size(471, 38)
        CellStyle14 = New GrapeCity.Win.MultiRow.CellStyle()
        CellStyle14.BackColor = System.Drawing.SystemColors.Info
        CellStyle14.Border = CType(New GrapeCity.Win.MultiRow.ThreeDBorder(GrapeCity.Win.MultiRow.ThreeDEffect.Raised), GrapeCity.Win.MultiRow.ThreeDBorder)
        CellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle14.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle14.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle14.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        CellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle14.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.True
        Me.LabelCellInfoMessage.Style = CellStyle14
        Me.LabelCellInfoMessage.TabIndex = 0
        Me.LabelCellInfoMessage.TabStop = False
        CType(Me.ColumnFooterSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellInfoMessage)
        CType(Me.ColumnFooterSection1, GrapeCity.Win.MultiRow.Section).Height = 38
        Me.ColumnFooterSection1.Name = "ColumnFooterSection1"
        CType(Me.ColumnFooterSection1, GrapeCity.Win.MultiRow.Section).Width = 471
        Me.GcNumberCellExPointMiddleLength_ML.AcceptsCrLf = Global.GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcNumberCellExPointMiddleLength_ML.CellName = "寸法 ML"
        Me.GcNumberCellExPointMiddleLength_ML.DropDown.AllowDrop = False
        Me.GcNumberCellExPointMiddleLength_ML.ExplaintText = "接点間の荷重位置 ML [m]の値を入力します。※参考図を参照。"
        Me.GcNumberCellExPointMiddleLength_ML.Fields.DecimalPart.MaxDigits = 3
        Me.GcNumberCellExPointMiddleLength_ML.Fields.DecimalPart.MinDigits = 3
        Me.GcNumberCellExPointMiddleLength_ML.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellExPointMiddleLength_ML.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellExPointMiddleLength_ML.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
        Me.GcNumberCellExPointMiddleLength_ML.Location = New System.Drawing.Point(176, 0)
        Me.GcNumberCellExPointMiddleLength_ML.MaxValue = New Decimal(New Integer() {9999, 0, 0, 196608})
        Me.GcNumberCellExPointMiddleLength_ML.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellExPointMiddleLength_ML.Name = "GcNumberCellExPointMiddleLength_ML"
        Me.GcNumberCellExPointMiddleLength_ML.ReadOnly = True
        ValueScope1.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        ValueScope1.MinValue = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.GcNumberCellExPointMiddleLength_ML.Scope = ValueScope1
        Me.GcNumberCellExPointMiddleLength_ML.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellExPointMiddleLength_ML.Size = New System.Drawing.Size(45, 26)
        CType(Me.GcNumberCellExPointMiddleLength_ML.Spin, GrapeCity.Win.MultiRow.InputMan.Spin).AllowSpin = False
        CellStyle30 = New GrapeCity.Win.MultiRow.CellStyle()
        CellStyle30.BackColor = System.Drawing.SystemColors.Info
        CellStyle30.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle30.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellExPointMiddleLength_ML.Style = CellStyle30
        Me.GcNumberCellExPointMiddleLength_ML.TabIndex = 3
        Me.GcNumberCellExPointMiddleLength_ML.TargetCell = Me.LabelCellInfoMessage
        Me.GcNumberCellExSuiheiKajuX_Hc.AcceptsCrLf = Global.GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCellExSuiheiKajuX_Hc.CellName = "水平横荷重_風圧 Hc"
        Me.GcNumberCellExSuiheiKajuX_Hc.DropDown.AllowDrop = False
        Me.GcNumberCellExSuiheiKajuX_Hc.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.ReadOnlycommonStyle
        Me.GcNumberCellExSuiheiKajuX_Hc.ExplaintText = "載荷点に作用する風圧荷重 Hc [kN]の値を入力します。※風圧荷重は常にLR方向作用するものとします。"
        Me.GcNumberCellExSuiheiKajuX_Hc.Fields.DecimalPart.MaxDigits = 2
        Me.GcNumberCellExSuiheiKajuX_Hc.Fields.DecimalPart.MinDigits = 2
        Me.GcNumberCellExSuiheiKajuX_Hc.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCellExSuiheiKajuX_Hc.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellExSuiheiKajuX_Hc.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellExSuiheiKajuX_Hc.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
        Me.GcNumberCellExSuiheiKajuX_Hc.Location = New System.Drawing.Point(221, 0)
        Me.GcNumberCellExSuiheiKajuX_Hc.MaxValue = New Decimal(New Integer() {99999, 0, 0, 131072})
        Me.GcNumberCellExSuiheiKajuX_Hc.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellExSuiheiKajuX_Hc.Name = "GcNumberCellExSuiheiKajuX_Hc"
        Me.GcNumberCellExSuiheiKajuX_Hc.ReadOnly = True
        ValueScope2.MaxValue = New Decimal(New Integer() {99999, 0, 0, 131072})
        ValueScope2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellExSuiheiKajuX_Hc.Scope = ValueScope2
        Me.GcNumberCellExSuiheiKajuX_Hc.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellExSuiheiKajuX_Hc.Size = New System.Drawing.Size(50, 26)
        CType(Me.GcNumberCellExSuiheiKajuX_Hc.Spin, GrapeCity.Win.MultiRow.InputMan.Spin).AllowSpin = False
        CellStyle31 = New GrapeCity.Win.MultiRow.CellStyle()
        CellStyle31.BackColor = System.Drawing.SystemColors.Info
        CellStyle31.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle31.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle31.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellExSuiheiKajuX_Hc.Style = CellStyle31
        Me.GcNumberCellExSuiheiKajuX_Hc.TabIndex = 4
        Me.GcNumberCellExSuiheiKajuX_Hc.TargetCell = Me.LabelCellInfoMessage
        Me.GcNumberCellExSuiheiKajuX_Ha.AcceptsCrLf = Global.GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcNumberCellExSuiheiKajuX_Ha.CellName = "水平横荷重_水平角 Ha"
        Me.GcNumberCellExSuiheiKajuX_Ha.DropDown.AllowDrop = False
        Me.GcNumberCellExSuiheiKajuX_Ha.ExplaintText = "載荷点に作用する水平角荷重 Ha [kN]の値を入力します。※参考図を参照。"
        Me.GcNumberCellExSuiheiKajuX_Ha.Fields.DecimalPart.MaxDigits = 2
        Me.GcNumberCellExSuiheiKajuX_Ha.Fields.DecimalPart.MinDigits = 2
        Me.GcNumberCellExSuiheiKajuX_Ha.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellExSuiheiKajuX_Ha.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellExSuiheiKajuX_Ha.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
        Me.GcNumberCellExSuiheiKajuX_Ha.Location = New System.Drawing.Point(271, 0)
        Me.GcNumberCellExSuiheiKajuX_Ha.MaxValue = New Decimal(New Integer() {99999, 0, 0, 131072})
        Me.GcNumberCellExSuiheiKajuX_Ha.MinValue = New Decimal(New Integer() {99999, 0, 0, -2147352576})
        Me.GcNumberCellExSuiheiKajuX_Ha.Name = "GcNumberCellExSuiheiKajuX_Ha"
        Me.GcNumberCellExSuiheiKajuX_Ha.ReadOnly = True
        ValueScope3.MaxValue = New Decimal(New Integer() {99999, 0, 0, 131072})
        ValueScope3.MinValue = New Decimal(New Integer() {99999, 0, 0, -2147352576})
        Me.GcNumberCellExSuiheiKajuX_Ha.Scope = ValueScope3
        Me.GcNumberCellExSuiheiKajuX_Ha.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellExSuiheiKajuX_Ha.Size = New System.Drawing.Size(50, 26)
        CType(Me.GcNumberCellExSuiheiKajuX_Ha.Spin, GrapeCity.Win.MultiRow.InputMan.Spin).AllowSpin = False
        CellStyle32 = New GrapeCity.Win.MultiRow.CellStyle()
        CellStyle32.BackColor = System.Drawing.SystemColors.Info
        CellStyle32.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle32.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellExSuiheiKajuX_Ha.Style = CellStyle32
        Me.GcNumberCellExSuiheiKajuX_Ha.TabIndex = 5
        Me.GcNumberCellExSuiheiKajuX_Ha.TargetCell = Me.LabelCellInfoMessage
        Me.GcNumberCellExSuiheiKajuY_P.AcceptsCrLf = Global.GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcNumberCellExSuiheiKajuY_P.CellName = "水平縦荷重 P "
        Me.GcNumberCellExSuiheiKajuY_P.DropDown.AllowDrop = False
        Me.GcNumberCellExSuiheiKajuY_P.ExplaintText = "水平縦荷重 P [kN]の値を入力します。※参考図を参照。"
        Me.GcNumberCellExSuiheiKajuY_P.Fields.DecimalPart.MaxDigits = 2
        Me.GcNumberCellExSuiheiKajuY_P.Fields.DecimalPart.MinDigits = 2
        Me.GcNumberCellExSuiheiKajuY_P.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellExSuiheiKajuY_P.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellExSuiheiKajuY_P.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
        Me.GcNumberCellExSuiheiKajuY_P.Location = New System.Drawing.Point(321, 0)
        Me.GcNumberCellExSuiheiKajuY_P.MaxValue = New Decimal(New Integer() {99999, 0, 0, 131072})
        Me.GcNumberCellExSuiheiKajuY_P.MinValue = New Decimal(New Integer() {99999, 0, 0, -2147352576})
        Me.GcNumberCellExSuiheiKajuY_P.Name = "GcNumberCellExSuiheiKajuY_P"
        Me.GcNumberCellExSuiheiKajuY_P.ReadOnly = True
        ValueScope4.MaxValue = New Decimal(New Integer() {99999, 0, 0, 131072})
        ValueScope4.MinValue = New Decimal(New Integer() {99999, 0, 0, -2147352576})
        Me.GcNumberCellExSuiheiKajuY_P.Scope = ValueScope4
        Me.GcNumberCellExSuiheiKajuY_P.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellExSuiheiKajuY_P.Size = New System.Drawing.Size(50, 26)
        CType(Me.GcNumberCellExSuiheiKajuY_P.Spin, GrapeCity.Win.MultiRow.InputMan.Spin).AllowSpin = False
        CellStyle15 = New GrapeCity.Win.MultiRow.CellStyle()
        CellStyle15.BackColor = System.Drawing.SystemColors.Info
        CellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle15.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellExSuiheiKajuY_P.Style = CellStyle15
        Me.GcNumberCellExSuiheiKajuY_P.TabIndex = 6
        Me.GcNumberCellExSuiheiKajuY_P.TargetCell = Me.LabelCellInfoMessage
        Me.CheckBoxCellExKajuFlg.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxCellExKajuFlg.Location = New System.Drawing.Point(30, 0)
        Me.CheckBoxCellExKajuFlg.Name = "CheckBoxCellExKajuFlg"
        Me.CheckBoxCellExKajuFlg.ReadOnly = True
        Me.CheckBoxCellExKajuFlg.Scope = Nothing
        Me.CheckBoxCellExKajuFlg.Size = New System.Drawing.Size(30, 26)
        CellStyle5 = New GrapeCity.Win.MultiRow.CellStyle()
        CellStyle5.BackColor = System.Drawing.SystemColors.Info
        CellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.CheckBoxCellExKajuFlg.Style = CellStyle5
        Me.CheckBoxCellExKajuFlg.TabIndex = 9
        Me.CheckBoxCellExKajuFlg.TabStop = False
        Me.GcNumberCellExSuichokuKajuZ_Vc.AcceptsCrLf = Global.GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcNumberCellExSuichokuKajuZ_Vc.CellName = "垂直荷重_重量 Vc"
        Me.GcNumberCellExSuichokuKajuZ_Vc.DropDown.AllowDrop = False
        Me.GcNumberCellExSuichokuKajuZ_Vc.ExplaintText = "架渉線重量 Vc [kN]の値を入力します。"
        Me.GcNumberCellExSuichokuKajuZ_Vc.Fields.DecimalPart.MaxDigits = 2
        Me.GcNumberCellExSuichokuKajuZ_Vc.Fields.DecimalPart.MinDigits = 2
        Me.GcNumberCellExSuichokuKajuZ_Vc.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellExSuichokuKajuZ_Vc.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellExSuichokuKajuZ_Vc.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
        Me.GcNumberCellExSuichokuKajuZ_Vc.Location = New System.Drawing.Point(371, 0)
        Me.GcNumberCellExSuichokuKajuZ_Vc.MaxValue = New Decimal(New Integer() {99999, 0, 0, 131072})
        Me.GcNumberCellExSuichokuKajuZ_Vc.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellExSuichokuKajuZ_Vc.Name = "GcNumberCellExSuichokuKajuZ_Vc"
        Me.GcNumberCellExSuichokuKajuZ_Vc.ReadOnly = True
        ValueScope5.MaxValue = New Decimal(New Integer() {99999, 0, 0, 131072})
        ValueScope5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellExSuichokuKajuZ_Vc.Scope = ValueScope5
        Me.GcNumberCellExSuichokuKajuZ_Vc.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellExSuichokuKajuZ_Vc.Size = New System.Drawing.Size(50, 26)
        CType(Me.GcNumberCellExSuichokuKajuZ_Vc.Spin, GrapeCity.Win.MultiRow.InputMan.Spin).AllowSpin = False
        CellStyle18 = New GrapeCity.Win.MultiRow.CellStyle()
        CellStyle18.BackColor = System.Drawing.SystemColors.Info
        CellStyle18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle18.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellExSuichokuKajuZ_Vc.Style = CellStyle18
        Me.GcNumberCellExSuichokuKajuZ_Vc.TabIndex = 7
        Me.GcNumberCellExSuichokuKajuZ_Vc.TargetCell = Me.LabelCellInfoMessage
        Me.GcNumberCellExSuichokuKajuZ_Va.AcceptsCrLf = Global.GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcNumberCellExSuichokuKajuZ_Va.CellName = "垂直荷重_垂直角 Va"
        Me.GcNumberCellExSuichokuKajuZ_Va.DropDown.AllowDrop = False
        Me.GcNumberCellExSuichokuKajuZ_Va.ExplaintText = "垂直角荷重 Va [kN]の値を入力します。※参考図を参照。"
        Me.GcNumberCellExSuichokuKajuZ_Va.Fields.DecimalPart.MaxDigits = 2
        Me.GcNumberCellExSuichokuKajuZ_Va.Fields.DecimalPart.MinDigits = 2
        Me.GcNumberCellExSuichokuKajuZ_Va.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellExSuichokuKajuZ_Va.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellExSuichokuKajuZ_Va.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
        Me.GcNumberCellExSuichokuKajuZ_Va.Location = New System.Drawing.Point(421, 0)
        Me.GcNumberCellExSuichokuKajuZ_Va.MaxValue = New Decimal(New Integer() {99999, 0, 0, 131072})
        Me.GcNumberCellExSuichokuKajuZ_Va.MinValue = New Decimal(New Integer() {99999, 0, 0, -2147352576})
        Me.GcNumberCellExSuichokuKajuZ_Va.Name = "GcNumberCellExSuichokuKajuZ_Va"
        Me.GcNumberCellExSuichokuKajuZ_Va.ReadOnly = True
        ValueScope6.MaxValue = New Decimal(New Integer() {99999, 0, 0, 131072})
        ValueScope6.MinValue = New Decimal(New Integer() {99999, 0, 0, -2147352576})
        Me.GcNumberCellExSuichokuKajuZ_Va.Scope = ValueScope6
        Me.GcNumberCellExSuichokuKajuZ_Va.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellExSuichokuKajuZ_Va.Size = New System.Drawing.Size(50, 26)
        CType(Me.GcNumberCellExSuichokuKajuZ_Va.Spin, GrapeCity.Win.MultiRow.InputMan.Spin).AllowSpin = False
        CellStyle19 = New GrapeCity.Win.MultiRow.CellStyle()
        CellStyle19.BackColor = System.Drawing.SystemColors.Info
        CellStyle19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle19.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellExSuichokuKajuZ_Va.Style = CellStyle19
        Me.GcNumberCellExSuichokuKajuZ_Va.TabIndex = 8
        Me.GcNumberCellExSuichokuKajuZ_Va.TargetCell = Me.LabelCellInfoMessage
        Me.ColumnFooters.AddRange(New GrapeCity.Win.MultiRow.ColumnFooterSection() {Me.ColumnFooterSection1})
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.ColumnHeaderSection1})
        Me.Height = 113
        Me.Width = 471
    End Sub
    Friend WithEvents ColumnHeaderCell1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents RowHeaderCell1 As GrapeCity.Win.MultiRow.RowHeaderCell
    Friend WithEvents ColumnHeaderCell2 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell3 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell4 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell5 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell6 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents LabelCellKajuPointNo As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents LabelCellKajuPointShubetsuKbName As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents GcNumberCellExPointMiddleLength_ML As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCellExSuiheiKajuX_Hc As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCellExSuiheiKajuX_Ha As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCellExSuiheiKajuY_P As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents ColumnFooterSection1 As GrapeCity.Win.MultiRow.ColumnFooterSection
    Friend WithEvents LabelCellInfoMessage As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents ColumnHeaderCell8 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell9 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents CheckBoxCellExKajuFlg As GalveTor.Win.Forms.GSMultiRow.CheckBoxCellEx
    Friend WithEvents GcNumberCellExSuichokuKajuZ_Vc As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCellExSuichokuKajuZ_Va As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents ColumnHeaderCell7 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell10 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell11 As GrapeCity.Win.MultiRow.ColumnHeaderCell

End Class
