<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<System.ComponentModel.ToolboxItem(True)> _
Partial Public Class Z01001T_05
    Inherits GrapeCity.Win.MultiRow.Template

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CellStyle15 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder8 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder15 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder10 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder9 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder1 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder2 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder11 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder13 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder3 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder4 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle12 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder5 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle13 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder6 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle14 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder7 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle17 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder12 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle16 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder14 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle18 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder16 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle19 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder17 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle20 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder18 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle21 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder19 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder20 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle24 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle25 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle26 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle28 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle30 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle23 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle22 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle31 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle32 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle27 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle29 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle40 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Me.ColumnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.CornerHeaderCell1 = New GrapeCity.Win.MultiRow.CornerHeaderCell()
        Me.ColumnHeaderCell1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell2 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell3 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell13 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell14 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell15 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell16 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell17 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell21 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell22 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell23 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell24 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell26 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell4 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell5 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell6 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell7 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell8 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.RowHeaderCell1 = New GrapeCity.Win.MultiRow.RowHeaderCell()
        Me.LabelCellLoadPointName = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellDivLength_Ls = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellDivLength_ML = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellBuzaiSizeName = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellBuzaiLength_Lk = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellSigma_C = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellSigma_T = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellSafe_C = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellSafe_T = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellStrengeError = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellFBTypeName = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellSigma_CaC = New GrapeCity.Win.MultiRow.LabelCell()
        Me.LabelCellSigma_CaT = New GrapeCity.Win.MultiRow.LabelCell()
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).BackColor = System.Drawing.Color.Transparent
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellLoadPointName)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellDivLength_Ls)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellDivLength_ML)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellBuzaiSizeName)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellBuzaiLength_Lk)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellSigma_C)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellSigma_T)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellSafe_C)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellSafe_T)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellStrengeError)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellFBTypeName)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.RowHeaderCell1)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellSigma_CaC)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellSigma_CaT)
        Me.Row.Height = 27
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Width = 790
        '
        'ColumnHeaderSection1
        '
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.CornerHeaderCell1)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell1)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell2)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell3)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell13)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell14)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell15)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell16)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell17)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell21)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell22)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell23)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell24)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell26)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell4)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell5)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell6)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell7)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell8)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Height = 54
        Me.ColumnHeaderSection1.Name = "ColumnHeaderSection1"
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Width = 790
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
        Me.CornerHeaderCell1.Size = New System.Drawing.Size(30, 54)
        CellStyle15.Border = ThreeDBorder8
        CellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CornerHeaderCell1.Style = CellStyle15
        Me.CornerHeaderCell1.TabIndex = 0
        '
        'ColumnHeaderCell1
        '
        Me.ColumnHeaderCell1.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell1.Location = New System.Drawing.Point(30, 18)
        Me.ColumnHeaderCell1.Name = "ColumnHeaderCell1"
        Me.ColumnHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell1.Size = New System.Drawing.Size(50, 36)
        CellStyle2.Border = ThreeDBorder15
        CellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell1.Style = CellStyle2
        Me.ColumnHeaderCell1.TabIndex = 2
        Me.ColumnHeaderCell1.Value = "載荷点"
        '
        'ColumnHeaderCell2
        '
        Me.ColumnHeaderCell2.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell2.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell2.Location = New System.Drawing.Point(180, 18)
        Me.ColumnHeaderCell2.Name = "ColumnHeaderCell2"
        Me.ColumnHeaderCell2.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell2.Size = New System.Drawing.Size(50, 36)
        CellStyle3.Border = ThreeDBorder10
        CellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell2.Style = CellStyle3
        Me.ColumnHeaderCell2.TabIndex = 4
        Me.ColumnHeaderCell2.Value = "Ls" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[cm]"
        '
        'ColumnHeaderCell3
        '
        Me.ColumnHeaderCell3.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell3.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell3.Location = New System.Drawing.Point(230, 18)
        Me.ColumnHeaderCell3.Name = "ColumnHeaderCell3"
        Me.ColumnHeaderCell3.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell3.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell3.Size = New System.Drawing.Size(50, 36)
        CellStyle4.Border = ThreeDBorder9
        CellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell3.Style = CellStyle4
        Me.ColumnHeaderCell3.TabIndex = 5
        Me.ColumnHeaderCell3.Value = "ML" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[cm]"
        '
        'ColumnHeaderCell13
        '
        Me.ColumnHeaderCell13.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell13.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell13.Location = New System.Drawing.Point(280, 0)
        Me.ColumnHeaderCell13.Name = "ColumnHeaderCell13"
        Me.ColumnHeaderCell13.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell13.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell13.Size = New System.Drawing.Size(160, 18)
        CellStyle6.Border = ThreeDBorder1
        CellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell13.Style = CellStyle6
        Me.ColumnHeaderCell13.TabIndex = 6
        Me.ColumnHeaderCell13.Value = "部材"
        '
        'ColumnHeaderCell14
        '
        Me.ColumnHeaderCell14.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell14.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell14.Location = New System.Drawing.Point(280, 18)
        Me.ColumnHeaderCell14.Name = "ColumnHeaderCell14"
        Me.ColumnHeaderCell14.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell14.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell14.Size = New System.Drawing.Size(110, 36)
        CellStyle7.Border = ThreeDBorder2
        CellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell14.Style = CellStyle7
        Me.ColumnHeaderCell14.TabIndex = 7
        Me.ColumnHeaderCell14.Value = "サイズ"
        '
        'ColumnHeaderCell15
        '
        Me.ColumnHeaderCell15.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell15.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell15.Location = New System.Drawing.Point(390, 18)
        Me.ColumnHeaderCell15.Name = "ColumnHeaderCell15"
        Me.ColumnHeaderCell15.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell15.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell15.Size = New System.Drawing.Size(50, 36)
        CellStyle8.Border = ThreeDBorder11
        CellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell15.Style = CellStyle8
        Me.ColumnHeaderCell15.TabIndex = 8
        Me.ColumnHeaderCell15.Value = "Lk" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[cm]"
        '
        'ColumnHeaderCell16
        '
        Me.ColumnHeaderCell16.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell16.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell16.Location = New System.Drawing.Point(440, 36)
        Me.ColumnHeaderCell16.Name = "ColumnHeaderCell16"
        Me.ColumnHeaderCell16.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell16.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell16.Size = New System.Drawing.Size(45, 18)
        CellStyle9.Border = ThreeDBorder13
        CellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell16.Style = CellStyle9
        Me.ColumnHeaderCell16.TabIndex = 10
        Me.ColumnHeaderCell16.Value = "σc"
        '
        'ColumnHeaderCell17
        '
        Me.ColumnHeaderCell17.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell17.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell17.Location = New System.Drawing.Point(485, 36)
        Me.ColumnHeaderCell17.Name = "ColumnHeaderCell17"
        Me.ColumnHeaderCell17.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell17.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell17.Size = New System.Drawing.Size(45, 18)
        CellStyle10.Border = ThreeDBorder3
        CellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell17.Style = CellStyle10
        Me.ColumnHeaderCell17.TabIndex = 11
        Me.ColumnHeaderCell17.Value = "σt"
        '
        'ColumnHeaderCell21
        '
        Me.ColumnHeaderCell21.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell21.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell21.Location = New System.Drawing.Point(620, 0)
        Me.ColumnHeaderCell21.Name = "ColumnHeaderCell21"
        Me.ColumnHeaderCell21.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell21.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell21.Size = New System.Drawing.Size(90, 18)
        CellStyle11.Border = ThreeDBorder4
        CellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell21.Style = CellStyle11
        Me.ColumnHeaderCell21.TabIndex = 15
        Me.ColumnHeaderCell21.Value = "裕度"
        '
        'ColumnHeaderCell22
        '
        Me.ColumnHeaderCell22.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell22.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell22.Location = New System.Drawing.Point(620, 18)
        Me.ColumnHeaderCell22.Name = "ColumnHeaderCell22"
        Me.ColumnHeaderCell22.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell22.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell22.Size = New System.Drawing.Size(45, 36)
        CellStyle12.Border = ThreeDBorder5
        CellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        CellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell22.Style = CellStyle12
        Me.ColumnHeaderCell22.TabIndex = 16
        Me.ColumnHeaderCell22.Value = "SF(C)"
        '
        'ColumnHeaderCell23
        '
        Me.ColumnHeaderCell23.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell23.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell23.Location = New System.Drawing.Point(665, 18)
        Me.ColumnHeaderCell23.Name = "ColumnHeaderCell23"
        Me.ColumnHeaderCell23.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell23.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell23.Size = New System.Drawing.Size(45, 36)
        CellStyle13.Border = ThreeDBorder6
        CellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        CellStyle13.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell23.Style = CellStyle13
        Me.ColumnHeaderCell23.TabIndex = 17
        Me.ColumnHeaderCell23.Value = "SF(T)"
        '
        'ColumnHeaderCell24
        '
        Me.ColumnHeaderCell24.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell24.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell24.Location = New System.Drawing.Point(440, 0)
        Me.ColumnHeaderCell24.Name = "ColumnHeaderCell24"
        Me.ColumnHeaderCell24.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell24.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell24.Size = New System.Drawing.Size(90, 36)
        CellStyle14.Border = ThreeDBorder7
        CellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell24.Style = CellStyle14
        Me.ColumnHeaderCell24.TabIndex = 9
        Me.ColumnHeaderCell24.Value = "最大応力度 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kN/cm²]"
        '
        'ColumnHeaderCell26
        '
        Me.ColumnHeaderCell26.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell26.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell26.Location = New System.Drawing.Point(710, 0)
        Me.ColumnHeaderCell26.Name = "ColumnHeaderCell26"
        Me.ColumnHeaderCell26.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell26.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell26.Size = New System.Drawing.Size(80, 54)
        CellStyle17.Border = ThreeDBorder12
        CellStyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle17.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell26.Style = CellStyle17
        Me.ColumnHeaderCell26.TabIndex = 18
        Me.ColumnHeaderCell26.Value = "検討結果"
        '
        'ColumnHeaderCell4
        '
        Me.ColumnHeaderCell4.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell4.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell4.Location = New System.Drawing.Point(80, 18)
        Me.ColumnHeaderCell4.Name = "ColumnHeaderCell4"
        Me.ColumnHeaderCell4.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell4.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell4.Size = New System.Drawing.Size(100, 36)
        CellStyle16.Border = ThreeDBorder14
        CellStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle16.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell4.Style = CellStyle16
        Me.ColumnHeaderCell4.TabIndex = 3
        Me.ColumnHeaderCell4.Value = "位置"
        '
        'ColumnHeaderCell5
        '
        Me.ColumnHeaderCell5.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell5.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell5.Location = New System.Drawing.Point(530, 0)
        Me.ColumnHeaderCell5.Name = "ColumnHeaderCell5"
        Me.ColumnHeaderCell5.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell5.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell5.Size = New System.Drawing.Size(90, 36)
        CellStyle18.Border = ThreeDBorder16
        CellStyle18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle18.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell5.Style = CellStyle18
        Me.ColumnHeaderCell5.TabIndex = 12
        Me.ColumnHeaderCell5.Value = "許容応力度 [kN/cm²]"
        '
        'ColumnHeaderCell6
        '
        Me.ColumnHeaderCell6.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell6.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell6.Location = New System.Drawing.Point(530, 36)
        Me.ColumnHeaderCell6.Name = "ColumnHeaderCell6"
        Me.ColumnHeaderCell6.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell6.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell6.Size = New System.Drawing.Size(45, 18)
        CellStyle19.Border = ThreeDBorder17
        CellStyle19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle19.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell6.Style = CellStyle19
        Me.ColumnHeaderCell6.TabIndex = 13
        Me.ColumnHeaderCell6.Value = "σcaC"
        '
        'ColumnHeaderCell7
        '
        Me.ColumnHeaderCell7.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell7.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell7.Location = New System.Drawing.Point(575, 36)
        Me.ColumnHeaderCell7.Name = "ColumnHeaderCell7"
        Me.ColumnHeaderCell7.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell7.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell7.Size = New System.Drawing.Size(45, 18)
        CellStyle20.Border = ThreeDBorder18
        CellStyle20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle20.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell7.Style = CellStyle20
        Me.ColumnHeaderCell7.TabIndex = 14
        Me.ColumnHeaderCell7.Value = "σcaT"
        '
        'ColumnHeaderCell8
        '
        Me.ColumnHeaderCell8.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell8.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell8.Location = New System.Drawing.Point(30, 0)
        Me.ColumnHeaderCell8.Name = "ColumnHeaderCell8"
        Me.ColumnHeaderCell8.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell8.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell8.Size = New System.Drawing.Size(250, 18)
        CellStyle21.Border = ThreeDBorder19
        CellStyle21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle21.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell8.Style = CellStyle21
        Me.ColumnHeaderCell8.TabIndex = 1
        Me.ColumnHeaderCell8.Value = "検討位置"
        '
        'RowHeaderCell1
        '
        Me.RowHeaderCell1.Location = New System.Drawing.Point(0, 0)
        Me.RowHeaderCell1.Name = "RowHeaderCell1"
        Me.RowHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.RowHeaderCell1.Size = New System.Drawing.Size(30, 27)
        CellStyle1.Border = ThreeDBorder20
        CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RowHeaderCell1.Style = CellStyle1
        Me.RowHeaderCell1.TabIndex = 0
        '
        'LabelCellLoadPointName
        '
        Me.LabelCellLoadPointName.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EllipsisEnd
        Me.LabelCellLoadPointName.Location = New System.Drawing.Point(30, 0)
        Me.LabelCellLoadPointName.Name = "LabelCellLoadPointName"
        Me.LabelCellLoadPointName.Size = New System.Drawing.Size(50, 26)
        CellStyle24.BackColor = System.Drawing.SystemColors.Info
        CellStyle24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle24.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle24.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCellLoadPointName.Style = CellStyle24
        Me.LabelCellLoadPointName.TabIndex = 1
        '
        'LabelCellDivLength_Ls
        '
        Me.LabelCellDivLength_Ls.Location = New System.Drawing.Point(180, 0)
        Me.LabelCellDivLength_Ls.Name = "LabelCellDivLength_Ls"
        Me.LabelCellDivLength_Ls.Size = New System.Drawing.Size(50, 26)
        CellStyle25.BackColor = System.Drawing.SystemColors.Info
        CellStyle25.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle25.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle25.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCellDivLength_Ls.Style = CellStyle25
        Me.LabelCellDivLength_Ls.TabIndex = 3
        '
        'LabelCellDivLength_ML
        '
        Me.LabelCellDivLength_ML.Location = New System.Drawing.Point(230, 0)
        Me.LabelCellDivLength_ML.Name = "LabelCellDivLength_ML"
        Me.LabelCellDivLength_ML.Size = New System.Drawing.Size(50, 26)
        CellStyle26.BackColor = System.Drawing.SystemColors.Info
        CellStyle26.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle26.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle26.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCellDivLength_ML.Style = CellStyle26
        Me.LabelCellDivLength_ML.TabIndex = 4
        '
        'LabelCellBuzaiSizeName
        '
        Me.LabelCellBuzaiSizeName.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EllipsisEnd
        Me.LabelCellBuzaiSizeName.Location = New System.Drawing.Point(280, 0)
        Me.LabelCellBuzaiSizeName.Name = "LabelCellBuzaiSizeName"
        Me.LabelCellBuzaiSizeName.Size = New System.Drawing.Size(110, 26)
        CellStyle28.BackColor = System.Drawing.SystemColors.Info
        CellStyle28.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle28.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle28.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCellBuzaiSizeName.Style = CellStyle28
        Me.LabelCellBuzaiSizeName.TabIndex = 5
        '
        'LabelCellBuzaiLength_Lk
        '
        Me.LabelCellBuzaiLength_Lk.Location = New System.Drawing.Point(390, 0)
        Me.LabelCellBuzaiLength_Lk.Name = "LabelCellBuzaiLength_Lk"
        Me.LabelCellBuzaiLength_Lk.Size = New System.Drawing.Size(50, 26)
        CellStyle30.BackColor = System.Drawing.SystemColors.Info
        CellStyle30.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle30.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle30.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCellBuzaiLength_Lk.Style = CellStyle30
        Me.LabelCellBuzaiLength_Lk.TabIndex = 6
        '
        'LabelCellSigma_C
        '
        Me.LabelCellSigma_C.Location = New System.Drawing.Point(440, 0)
        Me.LabelCellSigma_C.Name = "LabelCellSigma_C"
        Me.LabelCellSigma_C.Size = New System.Drawing.Size(45, 26)
        CellStyle5.BackColor = System.Drawing.SystemColors.Info
        CellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle5.Format = "F1"
        CellStyle5.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.LabelCellSigma_C.Style = CellStyle5
        Me.LabelCellSigma_C.TabIndex = 7
        '
        'LabelCellSigma_T
        '
        Me.LabelCellSigma_T.Location = New System.Drawing.Point(485, 0)
        Me.LabelCellSigma_T.Name = "LabelCellSigma_T"
        Me.LabelCellSigma_T.Size = New System.Drawing.Size(45, 26)
        CellStyle23.BackColor = System.Drawing.SystemColors.Info
        CellStyle23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle23.Format = "F1"
        CellStyle23.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle23.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.LabelCellSigma_T.Style = CellStyle23
        Me.LabelCellSigma_T.TabIndex = 8
        '
        'LabelCellSafe_C
        '
        Me.LabelCellSafe_C.Location = New System.Drawing.Point(620, 0)
        Me.LabelCellSafe_C.Name = "LabelCellSafe_C"
        Me.LabelCellSafe_C.Size = New System.Drawing.Size(45, 26)
        CellStyle22.BackColor = System.Drawing.SystemColors.Info
        CellStyle22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle22.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle22.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.LabelCellSafe_C.Style = CellStyle22
        Me.LabelCellSafe_C.TabIndex = 11
        '
        'LabelCellSafe_T
        '
        Me.LabelCellSafe_T.Location = New System.Drawing.Point(665, 0)
        Me.LabelCellSafe_T.Name = "LabelCellSafe_T"
        Me.LabelCellSafe_T.Size = New System.Drawing.Size(45, 26)
        CellStyle31.BackColor = System.Drawing.SystemColors.Info
        CellStyle31.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle31.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle31.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.LabelCellSafe_T.Style = CellStyle31
        Me.LabelCellSafe_T.TabIndex = 12
        '
        'LabelCellStrengeError
        '
        Me.LabelCellStrengeError.Location = New System.Drawing.Point(710, 0)
        Me.LabelCellStrengeError.Name = "LabelCellStrengeError"
        Me.LabelCellStrengeError.Size = New System.Drawing.Size(80, 26)
        CellStyle32.BackColor = System.Drawing.SystemColors.Info
        CellStyle32.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle32.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle32.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCellStrengeError.Style = CellStyle32
        Me.LabelCellStrengeError.TabIndex = 13
        '
        'LabelCellFBTypeName
        '
        Me.LabelCellFBTypeName.Ellipsis = GrapeCity.Win.MultiRow.MultiRowEllipsisMode.EllipsisEnd
        Me.LabelCellFBTypeName.Location = New System.Drawing.Point(80, 0)
        Me.LabelCellFBTypeName.Name = "LabelCellFBTypeName"
        Me.LabelCellFBTypeName.Size = New System.Drawing.Size(100, 26)
        CellStyle27.BackColor = System.Drawing.SystemColors.Info
        CellStyle27.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle27.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle27.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCellFBTypeName.Style = CellStyle27
        Me.LabelCellFBTypeName.TabIndex = 2
        '
        'LabelCellSigma_CaC
        '
        Me.LabelCellSigma_CaC.Location = New System.Drawing.Point(530, 0)
        Me.LabelCellSigma_CaC.Name = "LabelCellSigma_CaC"
        Me.LabelCellSigma_CaC.Size = New System.Drawing.Size(45, 26)
        CellStyle29.BackColor = System.Drawing.SystemColors.Info
        CellStyle29.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle29.Format = "F1"
        CellStyle29.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle29.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.LabelCellSigma_CaC.Style = CellStyle29
        Me.LabelCellSigma_CaC.TabIndex = 9
        '
        'LabelCellSigma_CaT
        '
        Me.LabelCellSigma_CaT.Location = New System.Drawing.Point(575, 0)
        Me.LabelCellSigma_CaT.Name = "LabelCellSigma_CaT"
        Me.LabelCellSigma_CaT.Size = New System.Drawing.Size(45, 26)
        CellStyle40.BackColor = System.Drawing.SystemColors.Info
        CellStyle40.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle40.Format = "F1"
        CellStyle40.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle40.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.LabelCellSigma_CaT.Style = CellStyle40
        Me.LabelCellSigma_CaT.TabIndex = 10
        '
        'Z01001T_05
        '
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.ColumnHeaderSection1})
        Me.Height = 81
        Me.Width = 790

    End Sub
    Friend WithEvents ColumnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents CornerHeaderCell1 As GrapeCity.Win.MultiRow.CornerHeaderCell
    Friend WithEvents ColumnHeaderCell1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell2 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell3 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell13 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell14 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell15 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell16 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell17 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell21 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell22 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell23 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell24 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents RowHeaderCell1 As GrapeCity.Win.MultiRow.RowHeaderCell
    Friend WithEvents LabelCellLoadPointName As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents LabelCellDivLength_Ls As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents LabelCellDivLength_ML As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents LabelCellBuzaiSizeName As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents LabelCellBuzaiLength_Lk As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents LabelCellSigma_C As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents LabelCellSigma_T As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents LabelCellSafe_C As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents LabelCellSafe_T As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents LabelCellStrengeError As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents ColumnHeaderCell26 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents LabelCellFBTypeName As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents ColumnHeaderCell4 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents LabelCellSigma_CaC As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents LabelCellSigma_CaT As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents ColumnHeaderCell5 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell6 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell7 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell8 As GrapeCity.Win.MultiRow.ColumnHeaderCell

End Class
