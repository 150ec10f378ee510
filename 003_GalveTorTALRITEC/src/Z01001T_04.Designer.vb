<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated(), _
 Global.System.ComponentModel.ToolboxItem(True)> _
Partial Class Z01001T_04
    Inherits GrapeCity.Win.MultiRow.Template

    'テンプレートがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder1 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder2 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder3 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder4 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder5 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder6 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder7 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder8 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder9 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder10 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder11 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle12 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder12 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle13 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder13 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle14 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder14 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle15 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder15 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle16 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder16 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle17 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder17 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle18 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder18 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle19 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder19 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle20 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder20 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle21 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder21 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle22 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder22 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle23 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder23 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle24 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder24 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle25 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle26 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle27 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle28 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle29 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle30 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle31 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle32 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle33 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle34 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle35 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle36 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle37 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle38 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle39 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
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
        Me.ColumnHeaderCell11 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell12 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell13 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell14 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell15 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell16 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell17 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell18 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell19 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell20 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell21 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell22 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell23 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell25 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.RowHeaderCell1 = New GrapeCity.Win.MultiRow.RowHeaderCell()
        Me.LabelCellBuzaiShubetsuKbName = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellBuzaiNo = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellComp_U1 = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellTens_U2 = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellBuzaiSizeName = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellBuzaiLength_L = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellComp_U3 = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellTens_U4 = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellSafe_U3_U1 = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellSafe_U4_U2 = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellBoltSizeName = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellBoltHonsuu = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellBolt_U5 = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellSafe_U5_U1_U2 = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellStrengeError = New GrapeCity.Win.MultiRow.LabelCell()
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).BackColor = System.Drawing.Color.Transparent
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellBuzaiShubetsuKbName)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellBuzaiNo)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellComp_U1)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellTens_U2)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellBuzaiSizeName)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellBuzaiLength_L)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellComp_U3)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellTens_U4)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellSafe_U3_U1)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellSafe_U4_U2)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellBoltSizeName)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellBoltHonsuu)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellBolt_U5)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellSafe_U5_U1_U2)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.RowHeaderCell1)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellStrengeError)
        Me.Row.Height = 27
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Width = 921
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.CornerHeaderCell1)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell1)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell2)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell3)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell4)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell5)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell6)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell7)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell8)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell11)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell12)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell13)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell14)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell15)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell16)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell17)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell18)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell19)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell20)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell21)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell22)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell23)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell25)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Height = 68
        Me.ColumnHeaderSection1.Name = "ColumnHeaderSection1"
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Width = 921
        CType(Me.CornerHeaderCell1, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.CornerHeaderCell1, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.CornerHeaderCell1, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CornerHeaderCell1.Location = New System.Drawing.Point(0, 0)
        Me.CornerHeaderCell1.Name = "CornerHeaderCell1"
        Me.CornerHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.CornerHeaderCell1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.CornerHeaderCell1.Size = New System.Drawing.Size(30, 68)
        CellStyle1.Border = ThreeDBorder1
        CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CornerHeaderCell1.Style = CellStyle1
        Me.CornerHeaderCell1.TabIndex = 0
        CType(Me.ColumnHeaderCell1, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell1, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell1, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell1.Location = New System.Drawing.Point(30, 0)
        Me.ColumnHeaderCell1.Name = "ColumnHeaderCell1"
        Me.ColumnHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell1.Size = New System.Drawing.Size(141, 68)
        CellStyle2.Border = ThreeDBorder2
        CellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell1.Style = CellStyle2
        Me.ColumnHeaderCell1.TabIndex = 1
        CType(Me.ColumnHeaderCell1, GrapeCity.Win.MultiRow.HeaderCell).Value = "部材種別"
        CType(Me.ColumnHeaderCell2, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell2, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell2, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell2.Location = New System.Drawing.Point(171, 0)
        Me.ColumnHeaderCell2.Name = "ColumnHeaderCell2"
        Me.ColumnHeaderCell2.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell2.Size = New System.Drawing.Size(50, 68)
        CellStyle3.Border = ThreeDBorder3
        CellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell2.Style = CellStyle3
        Me.ColumnHeaderCell2.TabIndex = 2
        CType(Me.ColumnHeaderCell2, GrapeCity.Win.MultiRow.HeaderCell).Value = "部材" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "符号"
        CType(Me.ColumnHeaderCell3, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell3, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell3, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell3.Location = New System.Drawing.Point(221, 0)
        Me.ColumnHeaderCell3.Name = "ColumnHeaderCell3"
        Me.ColumnHeaderCell3.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell3.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell3.Size = New System.Drawing.Size(90, 18)
        CellStyle4.Border = ThreeDBorder4
        CellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell3.Style = CellStyle4
        Me.ColumnHeaderCell3.TabIndex = 3
        CType(Me.ColumnHeaderCell3, GrapeCity.Win.MultiRow.HeaderCell).Value = "応力 [kN]"
        CType(Me.ColumnHeaderCell4, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell4, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell4, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell4.Location = New System.Drawing.Point(311, 0)
        Me.ColumnHeaderCell4.Name = "ColumnHeaderCell4"
        Me.ColumnHeaderCell4.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell4.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell4.Size = New System.Drawing.Size(360, 18)
        CellStyle5.Border = ThreeDBorder5
        CellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell4.Style = CellStyle5
        Me.ColumnHeaderCell4.TabIndex = 6
        CType(Me.ColumnHeaderCell4, GrapeCity.Win.MultiRow.HeaderCell).Value = "部材"
        CType(Me.ColumnHeaderCell5, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell5, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell5, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell5.Location = New System.Drawing.Point(311, 18)
        Me.ColumnHeaderCell5.Name = "ColumnHeaderCell5"
        Me.ColumnHeaderCell5.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell5.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell5.Size = New System.Drawing.Size(110, 50)
        CellStyle6.Border = ThreeDBorder6
        CellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell5.Style = CellStyle6
        Me.ColumnHeaderCell5.TabIndex = 7
        CType(Me.ColumnHeaderCell5, GrapeCity.Win.MultiRow.HeaderCell).Value = "サイズ"
        CType(Me.ColumnHeaderCell6, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell6, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell6, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell6.Location = New System.Drawing.Point(221, 18)
        Me.ColumnHeaderCell6.Name = "ColumnHeaderCell6"
        Me.ColumnHeaderCell6.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell6.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell6.Size = New System.Drawing.Size(45, 50)
        CellStyle7.Border = ThreeDBorder7
        CellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell6.Style = CellStyle7
        Me.ColumnHeaderCell6.TabIndex = 4
        CType(Me.ColumnHeaderCell6, GrapeCity.Win.MultiRow.HeaderCell).Value = "圧縮" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "U1"
        CType(Me.ColumnHeaderCell7, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell7, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell7, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell7.Location = New System.Drawing.Point(266, 18)
        Me.ColumnHeaderCell7.Name = "ColumnHeaderCell7"
        Me.ColumnHeaderCell7.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell7.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell7.Size = New System.Drawing.Size(45, 50)
        CellStyle8.Border = ThreeDBorder8
        CellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell7.Style = CellStyle8
        Me.ColumnHeaderCell7.TabIndex = 5
        CType(Me.ColumnHeaderCell7, GrapeCity.Win.MultiRow.HeaderCell).Value = "引張" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "U2"
        CType(Me.ColumnHeaderCell8, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell8, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell8, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell8.Location = New System.Drawing.Point(421, 18)
        Me.ColumnHeaderCell8.Name = "ColumnHeaderCell8"
        Me.ColumnHeaderCell8.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell8.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell8.Size = New System.Drawing.Size(70, 50)
        CellStyle9.Border = ThreeDBorder9
        CellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell8.Style = CellStyle9
        Me.ColumnHeaderCell8.TabIndex = 8
        CType(Me.ColumnHeaderCell8, GrapeCity.Win.MultiRow.HeaderCell).Value = "L" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[cm]"
        CType(Me.ColumnHeaderCell11, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell11, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell11, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell11.Location = New System.Drawing.Point(581, 18)
        Me.ColumnHeaderCell11.Name = "ColumnHeaderCell11"
        Me.ColumnHeaderCell11.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell11.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell11.Size = New System.Drawing.Size(90, 18)
        CellStyle10.Border = ThreeDBorder10
        CellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell11.Style = CellStyle10
        Me.ColumnHeaderCell11.TabIndex = 12
        CType(Me.ColumnHeaderCell11, GrapeCity.Win.MultiRow.HeaderCell).Value = "裕度"
        CType(Me.ColumnHeaderCell12, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell12, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell12, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell12.Location = New System.Drawing.Point(581, 36)
        Me.ColumnHeaderCell12.Name = "ColumnHeaderCell12"
        Me.ColumnHeaderCell12.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell12.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell12.Size = New System.Drawing.Size(45, 32)
        CellStyle11.Border = ThreeDBorder11
        CellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell12.Style = CellStyle11
        Me.ColumnHeaderCell12.TabIndex = 13
        CType(Me.ColumnHeaderCell12, GrapeCity.Win.MultiRow.HeaderCell).Value = "U3/U1"
        CType(Me.ColumnHeaderCell13, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell13, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell13, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell13.Location = New System.Drawing.Point(626, 36)
        Me.ColumnHeaderCell13.Name = "ColumnHeaderCell13"
        Me.ColumnHeaderCell13.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell13.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell13.Size = New System.Drawing.Size(45, 32)
        CellStyle12.Border = ThreeDBorder12
        CellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell13.Style = CellStyle12
        Me.ColumnHeaderCell13.TabIndex = 14
        CType(Me.ColumnHeaderCell13, GrapeCity.Win.MultiRow.HeaderCell).Value = "U4/U2"
        CType(Me.ColumnHeaderCell14, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell14, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell14, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell14.Location = New System.Drawing.Point(491, 36)
        Me.ColumnHeaderCell14.Name = "ColumnHeaderCell14"
        Me.ColumnHeaderCell14.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell14.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell14.Size = New System.Drawing.Size(45, 32)
        CellStyle13.Border = ThreeDBorder13
        CellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle13.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell14.Style = CellStyle13
        Me.ColumnHeaderCell14.TabIndex = 10
        CType(Me.ColumnHeaderCell14, GrapeCity.Win.MultiRow.HeaderCell).Value = "圧縮" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "U3"
        CType(Me.ColumnHeaderCell15, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell15, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell15, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell15.Location = New System.Drawing.Point(536, 36)
        Me.ColumnHeaderCell15.Name = "ColumnHeaderCell15"
        Me.ColumnHeaderCell15.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell15.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell15.Size = New System.Drawing.Size(45, 32)
        CellStyle14.Border = ThreeDBorder14
        CellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell15.Style = CellStyle14
        Me.ColumnHeaderCell15.TabIndex = 11
        CType(Me.ColumnHeaderCell15, GrapeCity.Win.MultiRow.HeaderCell).Value = "引張" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "U4"
        CType(Me.ColumnHeaderCell16, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell16, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell16, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell16.Location = New System.Drawing.Point(491, 18)
        Me.ColumnHeaderCell16.Name = "ColumnHeaderCell16"
        Me.ColumnHeaderCell16.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell16.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell16.Size = New System.Drawing.Size(90, 18)
        CellStyle15.Border = ThreeDBorder15
        CellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle15.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell16.Style = CellStyle15
        Me.ColumnHeaderCell16.TabIndex = 9
        CType(Me.ColumnHeaderCell16, GrapeCity.Win.MultiRow.HeaderCell).Value = "強度 [kN]"
        CType(Me.ColumnHeaderCell17, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell17, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell17, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell17.Location = New System.Drawing.Point(671, 0)
        Me.ColumnHeaderCell17.Name = "ColumnHeaderCell17"
        Me.ColumnHeaderCell17.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell17.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell17.Size = New System.Drawing.Size(170, 18)
        CellStyle16.Border = ThreeDBorder16
        CellStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle16.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell17.Style = CellStyle16
        Me.ColumnHeaderCell17.TabIndex = 15
        CType(Me.ColumnHeaderCell17, GrapeCity.Win.MultiRow.HeaderCell).Value = "ボルト"
        CType(Me.ColumnHeaderCell18, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell18, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell18, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell18.Location = New System.Drawing.Point(671, 18)
        Me.ColumnHeaderCell18.Name = "ColumnHeaderCell18"
        Me.ColumnHeaderCell18.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell18.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell18.Size = New System.Drawing.Size(40, 50)
        CellStyle17.Border = ThreeDBorder17
        CellStyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle17.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell18.Style = CellStyle17
        Me.ColumnHeaderCell18.TabIndex = 16
        CType(Me.ColumnHeaderCell18, GrapeCity.Win.MultiRow.HeaderCell).Value = "径"
        CType(Me.ColumnHeaderCell19, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell19, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell19, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell19.Location = New System.Drawing.Point(711, 18)
        Me.ColumnHeaderCell19.Name = "ColumnHeaderCell19"
        Me.ColumnHeaderCell19.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell19.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell19.Size = New System.Drawing.Size(40, 50)
        CellStyle18.Border = ThreeDBorder18
        CellStyle18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle18.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell19.Style = CellStyle18
        Me.ColumnHeaderCell19.TabIndex = 17
        CType(Me.ColumnHeaderCell19, GrapeCity.Win.MultiRow.HeaderCell).Value = "本数"
        CType(Me.ColumnHeaderCell20, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell20, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell20, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell20.Location = New System.Drawing.Point(751, 18)
        Me.ColumnHeaderCell20.Name = "ColumnHeaderCell20"
        Me.ColumnHeaderCell20.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell20.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell20.Size = New System.Drawing.Size(45, 18)
        CellStyle19.Border = ThreeDBorder19
        CellStyle19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle19.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell20.Style = CellStyle19
        Me.ColumnHeaderCell20.TabIndex = 18
        CType(Me.ColumnHeaderCell20, GrapeCity.Win.MultiRow.HeaderCell).Value = "強度"
        CType(Me.ColumnHeaderCell21, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell21, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell21, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell21.Location = New System.Drawing.Point(796, 18)
        Me.ColumnHeaderCell21.Name = "ColumnHeaderCell21"
        Me.ColumnHeaderCell21.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell21.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell21.Size = New System.Drawing.Size(45, 18)
        CellStyle20.Border = ThreeDBorder20
        CellStyle20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle20.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell21.Style = CellStyle20
        Me.ColumnHeaderCell21.TabIndex = 20
        CType(Me.ColumnHeaderCell21, GrapeCity.Win.MultiRow.HeaderCell).Value = "裕度"
        CType(Me.ColumnHeaderCell22, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell22, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell22, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell22.Location = New System.Drawing.Point(751, 36)
        Me.ColumnHeaderCell22.Name = "ColumnHeaderCell22"
        Me.ColumnHeaderCell22.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell22.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell22.Size = New System.Drawing.Size(45, 32)
        CellStyle21.Border = ThreeDBorder21
        CellStyle21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle21.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell22.Style = CellStyle21
        Me.ColumnHeaderCell22.TabIndex = 19
        CType(Me.ColumnHeaderCell22, GrapeCity.Win.MultiRow.HeaderCell).Value = "U5"
        CType(Me.ColumnHeaderCell23, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell23, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell23, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell23.Location = New System.Drawing.Point(796, 36)
        Me.ColumnHeaderCell23.Name = "ColumnHeaderCell23"
        Me.ColumnHeaderCell23.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell23.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell23.Size = New System.Drawing.Size(45, 32)
        CellStyle22.Border = ThreeDBorder22
        CellStyle22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle22.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell23.Style = CellStyle22
        Me.ColumnHeaderCell23.TabIndex = 21
        CType(Me.ColumnHeaderCell23, GrapeCity.Win.MultiRow.HeaderCell).Value = "U5/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "U1orU2"
        CType(Me.ColumnHeaderCell25, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell25, GrapeCity.Win.MultiRow.HeaderCell).FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        CType(Me.ColumnHeaderCell25, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell25.Location = New System.Drawing.Point(841, 0)
        Me.ColumnHeaderCell25.Name = "ColumnHeaderCell25"
        Me.ColumnHeaderCell25.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell25.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell25.Size = New System.Drawing.Size(80, 68)
        CellStyle23.Border = ThreeDBorder23
        CellStyle23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle23.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell25.Style = CellStyle23
        Me.ColumnHeaderCell25.TabIndex = 22
        CType(Me.ColumnHeaderCell25, GrapeCity.Win.MultiRow.HeaderCell).Value = "検討結果"
        Me.RowHeaderCell1.Location = New System.Drawing.Point(0, 0)
        Me.RowHeaderCell1.Name = "RowHeaderCell1"
        Me.RowHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.RowHeaderCell1.Size = New System.Drawing.Size(30, 27)
        CellStyle24.Border = ThreeDBorder24
        CellStyle24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RowHeaderCell1.Style = CellStyle24
        Me.RowHeaderCell1.TabIndex = 0
        Me.LabelCellBuzaiShubetsuKbName.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EllipsisEnd
        Me.LabelCellBuzaiShubetsuKbName.Location = New System.Drawing.Point(30, 0)
        Me.LabelCellBuzaiShubetsuKbName.Name = "LabelCellBuzaiShubetsuKbName"
        Me.LabelCellBuzaiShubetsuKbName.Size = New System.Drawing.Size(141, 26)
        CellStyle25.BackColor = System.Drawing.SystemColors.Info
        CellStyle25.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle25.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle25.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCellBuzaiShubetsuKbName.Style = CellStyle25
        Me.LabelCellBuzaiShubetsuKbName.TabIndex = 1
        Me.LabelCellBuzaiNo.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EllipsisEnd
        Me.LabelCellBuzaiNo.Location = New System.Drawing.Point(171, 0)
        Me.LabelCellBuzaiNo.Name = "LabelCellBuzaiNo"
        Me.LabelCellBuzaiNo.Size = New System.Drawing.Size(50, 26)
        CellStyle26.BackColor = System.Drawing.SystemColors.Info
        CellStyle26.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle26.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle26.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCellBuzaiNo.Style = CellStyle26
        Me.LabelCellBuzaiNo.TabIndex = 2
        Me.LabelCellComp_U1.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EllipsisEnd
        Me.LabelCellComp_U1.Location = New System.Drawing.Point(221, 0)
        Me.LabelCellComp_U1.Name = "LabelCellComp_U1"
        Me.LabelCellComp_U1.Size = New System.Drawing.Size(45, 26)
        CellStyle27.BackColor = System.Drawing.SystemColors.Info
        CellStyle27.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle27.Format = "F1"
        CellStyle27.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle27.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.LabelCellComp_U1.Style = CellStyle27
        Me.LabelCellComp_U1.TabIndex = 3
        Me.LabelCellTens_U2.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EllipsisEnd
        Me.LabelCellTens_U2.Location = New System.Drawing.Point(266, 0)
        Me.LabelCellTens_U2.Name = "LabelCellTens_U2"
        Me.LabelCellTens_U2.Size = New System.Drawing.Size(45, 26)
        CellStyle28.BackColor = System.Drawing.SystemColors.Info
        CellStyle28.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle28.Format = "F1"
        CellStyle28.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle28.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.LabelCellTens_U2.Style = CellStyle28
        Me.LabelCellTens_U2.TabIndex = 4
        Me.LabelCellBuzaiSizeName.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EllipsisEnd
        Me.LabelCellBuzaiSizeName.Location = New System.Drawing.Point(311, 0)
        Me.LabelCellBuzaiSizeName.Name = "LabelCellBuzaiSizeName"
        Me.LabelCellBuzaiSizeName.Size = New System.Drawing.Size(110, 26)
        CellStyle29.BackColor = System.Drawing.SystemColors.Info
        CellStyle29.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle29.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle29.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCellBuzaiSizeName.Style = CellStyle29
        Me.LabelCellBuzaiSizeName.TabIndex = 5
        Me.LabelCellBuzaiLength_L.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EllipsisEnd
        Me.LabelCellBuzaiLength_L.Location = New System.Drawing.Point(421, 0)
        Me.LabelCellBuzaiLength_L.Name = "LabelCellBuzaiLength_L"
        Me.LabelCellBuzaiLength_L.Size = New System.Drawing.Size(70, 26)
        CellStyle30.BackColor = System.Drawing.SystemColors.Info
        CellStyle30.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle30.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle30.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCellBuzaiLength_L.Style = CellStyle30
        Me.LabelCellBuzaiLength_L.TabIndex = 6
        Me.LabelCellComp_U3.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EllipsisEnd
        Me.LabelCellComp_U3.Location = New System.Drawing.Point(491, 0)
        Me.LabelCellComp_U3.Name = "LabelCellComp_U3"
        Me.LabelCellComp_U3.Size = New System.Drawing.Size(45, 26)
        CellStyle31.BackColor = System.Drawing.SystemColors.Info
        CellStyle31.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle31.Format = "F1"
        CellStyle31.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle31.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.LabelCellComp_U3.Style = CellStyle31
        Me.LabelCellComp_U3.TabIndex = 7
        Me.LabelCellTens_U4.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EllipsisEnd
        Me.LabelCellTens_U4.Location = New System.Drawing.Point(536, 0)
        Me.LabelCellTens_U4.Name = "LabelCellTens_U4"
        Me.LabelCellTens_U4.Size = New System.Drawing.Size(45, 26)
        CellStyle32.BackColor = System.Drawing.SystemColors.Info
        CellStyle32.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle32.Format = "F1"
        CellStyle32.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle32.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.LabelCellTens_U4.Style = CellStyle32
        Me.LabelCellTens_U4.TabIndex = 8
        Me.LabelCellSafe_U3_U1.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EllipsisEnd
        Me.LabelCellSafe_U3_U1.Location = New System.Drawing.Point(581, 0)
        Me.LabelCellSafe_U3_U1.Name = "LabelCellSafe_U3_U1"
        Me.LabelCellSafe_U3_U1.Size = New System.Drawing.Size(45, 26)
        CellStyle33.BackColor = System.Drawing.SystemColors.Info
        CellStyle33.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle33.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle33.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.LabelCellSafe_U3_U1.Style = CellStyle33
        Me.LabelCellSafe_U3_U1.TabIndex = 9
        Me.LabelCellSafe_U4_U2.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EllipsisEnd
        Me.LabelCellSafe_U4_U2.Location = New System.Drawing.Point(626, 0)
        Me.LabelCellSafe_U4_U2.Name = "LabelCellSafe_U4_U2"
        Me.LabelCellSafe_U4_U2.Size = New System.Drawing.Size(45, 26)
        CellStyle34.BackColor = System.Drawing.SystemColors.Info
        CellStyle34.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle34.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle34.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.LabelCellSafe_U4_U2.Style = CellStyle34
        Me.LabelCellSafe_U4_U2.TabIndex = 10
        Me.LabelCellBoltSizeName.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EllipsisEnd
        Me.LabelCellBoltSizeName.Location = New System.Drawing.Point(671, 0)
        Me.LabelCellBoltSizeName.Name = "LabelCellBoltSizeName"
        Me.LabelCellBoltSizeName.Size = New System.Drawing.Size(40, 26)
        CellStyle35.BackColor = System.Drawing.SystemColors.Info
        CellStyle35.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle35.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle35.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCellBoltSizeName.Style = CellStyle35
        Me.LabelCellBoltSizeName.TabIndex = 11
        Me.LabelCellBoltHonsuu.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EllipsisEnd
        Me.LabelCellBoltHonsuu.Location = New System.Drawing.Point(711, 0)
        Me.LabelCellBoltHonsuu.Name = "LabelCellBoltHonsuu"
        Me.LabelCellBoltHonsuu.Size = New System.Drawing.Size(40, 26)
        CellStyle36.BackColor = System.Drawing.SystemColors.Info
        CellStyle36.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle36.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle36.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCellBoltHonsuu.Style = CellStyle36
        Me.LabelCellBoltHonsuu.TabIndex = 12
        Me.LabelCellBolt_U5.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EllipsisEnd
        Me.LabelCellBolt_U5.Location = New System.Drawing.Point(751, 0)
        Me.LabelCellBolt_U5.Name = "LabelCellBolt_U5"
        Me.LabelCellBolt_U5.Size = New System.Drawing.Size(45, 26)
        CellStyle37.BackColor = System.Drawing.SystemColors.Info
        CellStyle37.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle37.Format = "F1"
        CellStyle37.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle37.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.LabelCellBolt_U5.Style = CellStyle37
        Me.LabelCellBolt_U5.TabIndex = 13
        Me.LabelCellSafe_U5_U1_U2.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EllipsisEnd
        Me.LabelCellSafe_U5_U1_U2.Location = New System.Drawing.Point(796, 0)
        Me.LabelCellSafe_U5_U1_U2.Name = "LabelCellSafe_U5_U1_U2"
        Me.LabelCellSafe_U5_U1_U2.Size = New System.Drawing.Size(45, 26)
        CellStyle38.BackColor = System.Drawing.SystemColors.Info
        CellStyle38.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle38.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle38.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.LabelCellSafe_U5_U1_U2.Style = CellStyle38
        Me.LabelCellSafe_U5_U1_U2.TabIndex = 14
        Me.LabelCellStrengeError.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EllipsisEnd
        Me.LabelCellStrengeError.Location = New System.Drawing.Point(841, 0)
        Me.LabelCellStrengeError.Name = "LabelCellStrengeError"
        Me.LabelCellStrengeError.Size = New System.Drawing.Size(80, 26)
        CellStyle39.BackColor = System.Drawing.SystemColors.Info
        CellStyle39.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle39.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle39.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCellStrengeError.Style = CellStyle39
        Me.LabelCellStrengeError.TabIndex = 15
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.ColumnHeaderSection1})
        Me.Height = 95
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
    Friend WithEvents ColumnHeaderCell11 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell12 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell13 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell14 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell15 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell16 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell17 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell18 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell19 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell20 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell21 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell22 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell23 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents RowHeaderCell1 As GrapeCity.Win.MultiRow.RowHeaderCell
    Friend WithEvents LabelCellBuzaiShubetsuKbName As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents LabelCellBuzaiNo As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents LabelCellComp_U1 As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents LabelCellTens_U2 As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents LabelCellBuzaiSizeName As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents LabelCellBuzaiLength_L As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents LabelCellComp_U3 As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents LabelCellTens_U4 As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents LabelCellSafe_U3_U1 As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents LabelCellSafe_U4_U2 As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents LabelCellBoltSizeName As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents LabelCellBoltHonsuu As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents LabelCellBolt_U5 As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents LabelCellSafe_U5_U1_U2 As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents LabelCellStrengeError As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents ColumnHeaderCell25 As GrapeCity.Win.MultiRow.ColumnHeaderCell

End Class
