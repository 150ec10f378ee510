<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Z01001T_03
    Inherits GrapeCity.Win.MultiRow.Template

    'テンプレートがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャはデザイナーで必要です。
    'デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ThreeDBorder1 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ThreeDBorder2 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder
        Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ThreeDBorder3 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder
        Dim CellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ThreeDBorder4 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder
        Dim CellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ThreeDBorder5 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder
        Dim CellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ThreeDBorder6 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder
        Dim CellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ThreeDBorder7 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder
        Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ThreeDBorder8 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder
        Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ThreeDBorder9 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder
        Dim CellStyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ThreeDBorder10 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder
        Dim CellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ThreeDBorder11 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder
        Dim CellStyle12 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ThreeDBorder12 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder
        Dim CellStyle13 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ThreeDBorder13 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder
        Dim CellStyle14 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle15 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ValueScope1 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope
        Dim CellStyle16 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ValueScope2 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope
        Dim CellStyle17 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ValueScope3 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope
        Dim CellStyle18 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ValueScope4 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope
        Dim CellStyle19 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim CellStyle20 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ValueScope5 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope
        Dim CellStyle21 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim ValueScope6 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope
        Dim CellStyle22 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Me.ColumnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection
        Me.CornerHeaderCell1 = New GrapeCity.Win.MultiRow.CornerHeaderCell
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
        Me.RowHeaderCell1 = New GrapeCity.Win.MultiRow.RowHeaderCell
        Me.LabelCellKajuPointNo = New GrapeCity.Win.MultiRow.LabelCell
        Me.LabelCellKajuPointShubetsuKbName = New GrapeCity.Win.MultiRow.LabelCell
        Me.GcNumberCellExPointMiddleLength_ML = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCellExSuiheiKajuX_Hc = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCellExSuiheiKajuX_Ha = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCellExSuiheiKajuY_P = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.CheckBoxCellExKajuFlg = New GalveTor.Win.Forms.GSMultiRow.CheckBoxCellEx()
        Me.GcNumberCellExSuichokuKajuZ_Vc = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCellExSuichokuKajuZ_Va = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        '
        'Row
        '
        Me.Row.BackColor = System.Drawing.Color.Transparent
        Me.Row.Cells.Add(Me.LabelCellKajuPointNo)
        Me.Row.Cells.Add(Me.LabelCellKajuPointShubetsuKbName)
        Me.Row.Cells.Add(Me.GcNumberCellExPointMiddleLength_ML)
        Me.Row.Cells.Add(Me.GcNumberCellExSuiheiKajuX_Hc)
        Me.Row.Cells.Add(Me.GcNumberCellExSuiheiKajuX_Ha)
        Me.Row.Cells.Add(Me.GcNumberCellExSuiheiKajuY_P)
        Me.Row.Cells.Add(Me.CheckBoxCellExKajuFlg)
        Me.Row.Cells.Add(Me.RowHeaderCell1)
        Me.Row.Cells.Add(Me.GcNumberCellExSuichokuKajuZ_Vc)
        Me.Row.Cells.Add(Me.GcNumberCellExSuichokuKajuZ_Va)
        Me.Row.Height = 27
        Me.Row.Width = 471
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
        Me.ColumnHeaderSection1.Height = 48
        Me.ColumnHeaderSection1.Name = "ColumnHeaderSection1"
        Me.ColumnHeaderSection1.Width = 471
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
        Me.CornerHeaderCell1.Size = New System.Drawing.Size(30, 48)
        CellStyle1.Border = ThreeDBorder1
        CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CornerHeaderCell1.Style = CellStyle1
        Me.CornerHeaderCell1.TabIndex = 0
        '
        'ColumnHeaderCell1
        '
        Me.ColumnHeaderCell1.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell1.Location = New System.Drawing.Point(60, 0)
        Me.ColumnHeaderCell1.Name = "ColumnHeaderCell1"
        Me.ColumnHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell1.Size = New System.Drawing.Size(45, 48)
        CellStyle2.Border = ThreeDBorder2
        CellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell1.Style = CellStyle2
        Me.ColumnHeaderCell1.TabIndex = 2
        Me.ColumnHeaderCell1.Value = "載荷点" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "番号"
        '
        'ColumnHeaderCell2
        '
        Me.ColumnHeaderCell2.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell2.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell2.Location = New System.Drawing.Point(105, 0)
        Me.ColumnHeaderCell2.Name = "ColumnHeaderCell2"
        Me.ColumnHeaderCell2.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell2.Size = New System.Drawing.Size(71, 48)
        CellStyle3.Border = ThreeDBorder3
        CellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell2.Style = CellStyle3
        Me.ColumnHeaderCell2.TabIndex = 3
        Me.ColumnHeaderCell2.Value = "位置"
        '
        'ColumnHeaderCell3
        '
        Me.ColumnHeaderCell3.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell3.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell3.Location = New System.Drawing.Point(271, 18)
        Me.ColumnHeaderCell3.Name = "ColumnHeaderCell3"
        Me.ColumnHeaderCell3.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell3.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell3.Size = New System.Drawing.Size(50, 30)
        CellStyle4.Border = ThreeDBorder4
        CellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell3.Style = CellStyle4
        Me.ColumnHeaderCell3.TabIndex = 7
        Me.ColumnHeaderCell3.Value = "水平角" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ha"
        '
        'ColumnHeaderCell4
        '
        Me.ColumnHeaderCell4.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell4.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell4.Location = New System.Drawing.Point(321, 0)
        Me.ColumnHeaderCell4.Name = "ColumnHeaderCell4"
        Me.ColumnHeaderCell4.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell4.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell4.Size = New System.Drawing.Size(50, 48)
        CellStyle5.Border = ThreeDBorder5
        CellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell4.Style = CellStyle5
        Me.ColumnHeaderCell4.TabIndex = 8
        Me.ColumnHeaderCell4.Value = "水平縦" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "荷重" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P [kN]"
        '
        'ColumnHeaderCell5
        '
        Me.ColumnHeaderCell5.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell5.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell5.Location = New System.Drawing.Point(421, 18)
        Me.ColumnHeaderCell5.Name = "ColumnHeaderCell5"
        Me.ColumnHeaderCell5.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell5.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell5.Size = New System.Drawing.Size(50, 30)
        CellStyle6.Border = ThreeDBorder6
        CellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell5.Style = CellStyle6
        Me.ColumnHeaderCell5.TabIndex = 11
        Me.ColumnHeaderCell5.Value = "垂直角" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Va"
        '
        'ColumnHeaderCell6
        '
        Me.ColumnHeaderCell6.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell6.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell6.Location = New System.Drawing.Point(176, 0)
        Me.ColumnHeaderCell6.Name = "ColumnHeaderCell6"
        Me.ColumnHeaderCell6.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell6.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell6.Size = New System.Drawing.Size(45, 48)
        CellStyle7.Border = ThreeDBorder7
        CellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell6.Style = CellStyle7
        Me.ColumnHeaderCell6.TabIndex = 4
        Me.ColumnHeaderCell6.Value = "寸法" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ML [m]"
        '
        'ColumnHeaderCell7
        '
        Me.ColumnHeaderCell7.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell7.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell7.Location = New System.Drawing.Point(30, 0)
        Me.ColumnHeaderCell7.Name = "ColumnHeaderCell7"
        Me.ColumnHeaderCell7.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell7.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell7.Size = New System.Drawing.Size(30, 48)
        CellStyle8.Border = ThreeDBorder8
        CellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell7.Style = CellStyle8
        Me.ColumnHeaderCell7.TabIndex = 1
        Me.ColumnHeaderCell7.Value = "載" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "荷"
        '
        'ColumnHeaderCell8
        '
        Me.ColumnHeaderCell8.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell8.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell8.Location = New System.Drawing.Point(221, 18)
        Me.ColumnHeaderCell8.Name = "ColumnHeaderCell8"
        Me.ColumnHeaderCell8.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell8.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell8.Size = New System.Drawing.Size(50, 30)
        CellStyle9.Border = ThreeDBorder9
        CellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell8.Style = CellStyle9
        Me.ColumnHeaderCell8.TabIndex = 6
        Me.ColumnHeaderCell8.Value = "風圧" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hc"
        '
        'ColumnHeaderCell9
        '
        Me.ColumnHeaderCell9.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell9.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell9.Location = New System.Drawing.Point(371, 18)
        Me.ColumnHeaderCell9.Name = "ColumnHeaderCell9"
        Me.ColumnHeaderCell9.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell9.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell9.Size = New System.Drawing.Size(50, 30)
        CellStyle10.Border = ThreeDBorder10
        CellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell9.Style = CellStyle10
        Me.ColumnHeaderCell9.TabIndex = 10
        Me.ColumnHeaderCell9.Value = "重量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Vc"
        '
        'ColumnHeaderCell10
        '
        Me.ColumnHeaderCell10.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell10.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell10.Location = New System.Drawing.Point(221, 0)
        Me.ColumnHeaderCell10.Name = "ColumnHeaderCell10"
        Me.ColumnHeaderCell10.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell10.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell10.Size = New System.Drawing.Size(100, 18)
        CellStyle11.Border = ThreeDBorder11
        CellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell10.Style = CellStyle11
        Me.ColumnHeaderCell10.TabIndex = 5
        Me.ColumnHeaderCell10.Value = "水平横荷重 [kN]"
        '
        'ColumnHeaderCell11
        '
        Me.ColumnHeaderCell11.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell11.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ColumnHeaderCell11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnHeaderCell11.Location = New System.Drawing.Point(371, 0)
        Me.ColumnHeaderCell11.Name = "ColumnHeaderCell11"
        Me.ColumnHeaderCell11.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell11.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell11.Size = New System.Drawing.Size(100, 18)
        CellStyle12.Border = ThreeDBorder12
        CellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell11.Style = CellStyle12
        Me.ColumnHeaderCell11.TabIndex = 9
        Me.ColumnHeaderCell11.Value = "垂直荷重 [kN]"
        '
        'RowHeaderCell1
        '
        Me.RowHeaderCell1.Location = New System.Drawing.Point(0, 0)
        Me.RowHeaderCell1.Name = "RowHeaderCell1"
        Me.RowHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.RowHeaderCell1.Size = New System.Drawing.Size(30, 27)
        CellStyle13.Border = ThreeDBorder13
        CellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RowHeaderCell1.Style = CellStyle13
        Me.RowHeaderCell1.TabIndex = 0
        '
        'LabelCellKajuPointNo
        '
        Me.LabelCellKajuPointNo.Location = New System.Drawing.Point(60, 0)
        Me.LabelCellKajuPointNo.Name = "LabelCellKajuPointNo"
        Me.LabelCellKajuPointNo.Size = New System.Drawing.Size(45, 26)
        CellStyle14.BackColor = System.Drawing.SystemColors.Info
        CellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle14.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCellKajuPointNo.Style = CellStyle14
        Me.LabelCellKajuPointNo.TabIndex = 2
        Me.LabelCellKajuPointNo.TabStop = False
        '
        'LabelCellKajuPointShubetsuKbName
        '
        Me.LabelCellKajuPointShubetsuKbName.Location = New System.Drawing.Point(105, 0)
        Me.LabelCellKajuPointShubetsuKbName.Name = "LabelCellKajuPointShubetsuKbName"
        Me.LabelCellKajuPointShubetsuKbName.Size = New System.Drawing.Size(71, 26)
        CellStyle15.BackColor = System.Drawing.SystemColors.Info
        CellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle15.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle15.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.LabelCellKajuPointShubetsuKbName.Style = CellStyle15
        Me.LabelCellKajuPointShubetsuKbName.TabIndex = 3
        Me.LabelCellKajuPointShubetsuKbName.TabStop = False
        '
        'GcNumberCellExPointMiddleLength_ML
        '
        Me.GcNumberCellExPointMiddleLength_ML.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCellExPointMiddleLength_ML.CellName = "寸法 ML"
        Me.GcNumberCellExPointMiddleLength_ML.DropDown.AllowDrop = False
        Me.GcNumberCellExPointMiddleLength_ML.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCellExPointMiddleLength_ML.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCellExPointMiddleLength_ML.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCellExPointMiddleLength_ML.ExplaintText = "接点間の荷重位置 ML [m]の値を入力します。※参考図を参照。"
        Me.GcNumberCellExPointMiddleLength_ML.Fields.DecimalPart.MaxDigits = 3
        Me.GcNumberCellExPointMiddleLength_ML.Fields.DecimalPart.MinDigits = 3
        Me.GcNumberCellExPointMiddleLength_ML.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCellExPointMiddleLength_ML.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellExPointMiddleLength_ML.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellExPointMiddleLength_ML.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
        Me.GcNumberCellExPointMiddleLength_ML.Location = New System.Drawing.Point(176, 0)
        Me.GcNumberCellExPointMiddleLength_ML.MaxMinBehavior = CType(4, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.GcNumberCellExPointMiddleLength_ML.MaxValue = New Decimal(New Integer() {9999, 0, 0, 196608})
        Me.GcNumberCellExPointMiddleLength_ML.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellExPointMiddleLength_ML.Name = "GcNumberCellExPointMiddleLength_ML"
        ValueScope1.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        ValueScope1.MinValue = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.GcNumberCellExPointMiddleLength_ML.Scope = ValueScope1
        Me.GcNumberCellExPointMiddleLength_ML.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellExPointMiddleLength_ML.Size = New System.Drawing.Size(45, 26)
        Me.GcNumberCellExPointMiddleLength_ML.Spin.AllowSpin = False
        CellStyle16.BackColor = System.Drawing.Color.White
        CellStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle16.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle16.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellExPointMiddleLength_ML.Style = CellStyle16
        Me.GcNumberCellExPointMiddleLength_ML.TabIndex = 4
        '
        'GcNumberCellExSuiheiKajuX_Hc
        '
        Me.GcNumberCellExSuiheiKajuX_Hc.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCellExSuiheiKajuX_Hc.CellName = "水平横荷重_風圧 Hc"
        Me.GcNumberCellExSuiheiKajuX_Hc.DropDown.AllowDrop = False
        Me.GcNumberCellExSuiheiKajuX_Hc.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCellExSuiheiKajuX_Hc.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCellExSuiheiKajuX_Hc.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCellExSuiheiKajuX_Hc.ExplaintText = "載荷点に作用する風圧荷重 Hc [kN]の値を入力します。※風圧荷重は常にLR方向作用するものとします。"
        Me.GcNumberCellExSuiheiKajuX_Hc.Fields.DecimalPart.MaxDigits = 2
        Me.GcNumberCellExSuiheiKajuX_Hc.Fields.DecimalPart.MinDigits = 2
        Me.GcNumberCellExSuiheiKajuX_Hc.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCellExSuiheiKajuX_Hc.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellExSuiheiKajuX_Hc.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellExSuiheiKajuX_Hc.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
        Me.GcNumberCellExSuiheiKajuX_Hc.Location = New System.Drawing.Point(221, 0)
        Me.GcNumberCellExSuiheiKajuX_Hc.MaxMinBehavior = CType(4, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.GcNumberCellExSuiheiKajuX_Hc.MaxValue = New Decimal(New Integer() {99999, 0, 0, 131072})
        Me.GcNumberCellExSuiheiKajuX_Hc.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellExSuiheiKajuX_Hc.Name = "GcNumberCellExSuiheiKajuX_Hc"
        ValueScope2.MaxValue = New Decimal(New Integer() {99999, 0, 0, 131072})
        ValueScope2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellExSuiheiKajuX_Hc.Scope = ValueScope2
        Me.GcNumberCellExSuiheiKajuX_Hc.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellExSuiheiKajuX_Hc.Size = New System.Drawing.Size(50, 26)
        Me.GcNumberCellExSuiheiKajuX_Hc.Spin.AllowSpin = False
        CellStyle17.BackColor = System.Drawing.Color.White
        CellStyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle17.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle17.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellExSuiheiKajuX_Hc.Style = CellStyle17
        Me.GcNumberCellExSuiheiKajuX_Hc.TabIndex = 5
        '
        'GcNumberCellExSuiheiKajuX_Ha
        '
        Me.GcNumberCellExSuiheiKajuX_Ha.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCellExSuiheiKajuX_Ha.CellName = "水平横荷重_水平角 Ha"
        Me.GcNumberCellExSuiheiKajuX_Ha.DropDown.AllowDrop = False
        Me.GcNumberCellExSuiheiKajuX_Ha.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCellExSuiheiKajuX_Ha.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCellExSuiheiKajuX_Ha.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCellExSuiheiKajuX_Ha.ExplaintText = "載荷点に作用する水平角荷重 Ha [kN]の値を入力します。※参考図を参照。"
        Me.GcNumberCellExSuiheiKajuX_Ha.Fields.DecimalPart.MaxDigits = 2
        Me.GcNumberCellExSuiheiKajuX_Ha.Fields.DecimalPart.MinDigits = 2
        Me.GcNumberCellExSuiheiKajuX_Ha.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCellExSuiheiKajuX_Ha.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellExSuiheiKajuX_Ha.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellExSuiheiKajuX_Ha.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
        Me.GcNumberCellExSuiheiKajuX_Ha.Location = New System.Drawing.Point(271, 0)
        Me.GcNumberCellExSuiheiKajuX_Ha.MaxMinBehavior = CType(4, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.GcNumberCellExSuiheiKajuX_Ha.MaxValue = New Decimal(New Integer() {99999, 0, 0, 131072})
        Me.GcNumberCellExSuiheiKajuX_Ha.MinValue = New Decimal(New Integer() {99999, 0, 0, -2147352576})
        Me.GcNumberCellExSuiheiKajuX_Ha.Name = "GcNumberCellExSuiheiKajuX_Ha"
        ValueScope3.MaxValue = New Decimal(New Integer() {99999, 0, 0, 131072})
        ValueScope3.MinValue = New Decimal(New Integer() {99999, 0, 0, -2147352576})
        Me.GcNumberCellExSuiheiKajuX_Ha.Scope = ValueScope3
        Me.GcNumberCellExSuiheiKajuX_Ha.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellExSuiheiKajuX_Ha.Size = New System.Drawing.Size(50, 26)
        Me.GcNumberCellExSuiheiKajuX_Ha.Spin.AllowSpin = False
        CellStyle18.BackColor = System.Drawing.Color.White
        CellStyle18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle18.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle18.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellExSuiheiKajuX_Ha.Style = CellStyle18
        Me.GcNumberCellExSuiheiKajuX_Ha.TabIndex = 6
        '
        'GcNumberCellExSuiheiKajuY_P
        '
        Me.GcNumberCellExSuiheiKajuY_P.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCellExSuiheiKajuY_P.CellName = "水平縦荷重 P "
        Me.GcNumberCellExSuiheiKajuY_P.DropDown.AllowDrop = False
        Me.GcNumberCellExSuiheiKajuY_P.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCellExSuiheiKajuY_P.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCellExSuiheiKajuY_P.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCellExSuiheiKajuY_P.ExplaintText = "水平縦荷重 P [kN]の値を入力します。※参考図を参照。"
        Me.GcNumberCellExSuiheiKajuY_P.Fields.DecimalPart.MaxDigits = 2
        Me.GcNumberCellExSuiheiKajuY_P.Fields.DecimalPart.MinDigits = 2
        Me.GcNumberCellExSuiheiKajuY_P.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCellExSuiheiKajuY_P.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellExSuiheiKajuY_P.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellExSuiheiKajuY_P.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
        Me.GcNumberCellExSuiheiKajuY_P.Location = New System.Drawing.Point(321, 0)
        Me.GcNumberCellExSuiheiKajuY_P.MaxMinBehavior = CType(4, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.GcNumberCellExSuiheiKajuY_P.MaxValue = New Decimal(New Integer() {99999, 0, 0, 131072})
        Me.GcNumberCellExSuiheiKajuY_P.MinValue = New Decimal(New Integer() {99999, 0, 0, -2147352576})
        Me.GcNumberCellExSuiheiKajuY_P.Name = "GcNumberCellExSuiheiKajuY_P"
        ValueScope4.MaxValue = New Decimal(New Integer() {99999, 0, 0, 131072})
        ValueScope4.MinValue = New Decimal(New Integer() {99999, 0, 0, -2147352576})
        Me.GcNumberCellExSuiheiKajuY_P.Scope = ValueScope4
        Me.GcNumberCellExSuiheiKajuY_P.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellExSuiheiKajuY_P.Size = New System.Drawing.Size(50, 26)
        Me.GcNumberCellExSuiheiKajuY_P.Spin.AllowSpin = False
        CellStyle19.BackColor = System.Drawing.Color.White
        CellStyle19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle19.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle19.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellExSuiheiKajuY_P.Style = CellStyle19
        Me.GcNumberCellExSuiheiKajuY_P.TabIndex = 7
        '
        'CheckBoxCellExKajuFlg
        '
        Me.CheckBoxCellExKajuFlg.CellName = "載荷点チェック"
        Me.CheckBoxCellExKajuFlg.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxCellExKajuFlg.Location = New System.Drawing.Point(30, 0)
        Me.CheckBoxCellExKajuFlg.Name = "CheckBoxCellExKajuFlg"
        Me.CheckBoxCellExKajuFlg.ReadOnly = True
        Me.CheckBoxCellExKajuFlg.Scope = Nothing
        Me.CheckBoxCellExKajuFlg.Size = New System.Drawing.Size(30, 26)
        CellStyle20.BackColor = System.Drawing.SystemColors.Info
        CellStyle20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle20.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.CheckBoxCellExKajuFlg.Style = CellStyle20
        Me.CheckBoxCellExKajuFlg.TabIndex = 1
        Me.CheckBoxCellExKajuFlg.TabStop = False
        '
        'GcNumberCellExSuichokuKajuZ_Vc
        '
        Me.GcNumberCellExSuichokuKajuZ_Vc.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCellExSuichokuKajuZ_Vc.CellName = "垂直荷重_重量 Vc"
        Me.GcNumberCellExSuichokuKajuZ_Vc.DropDown.AllowDrop = False
        Me.GcNumberCellExSuichokuKajuZ_Vc.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCellExSuichokuKajuZ_Vc.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCellExSuichokuKajuZ_Vc.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCellExSuichokuKajuZ_Vc.ExplaintText = "架渉線重量 Vc [kN]の値を入力します。"
        Me.GcNumberCellExSuichokuKajuZ_Vc.Fields.DecimalPart.MaxDigits = 2
        Me.GcNumberCellExSuichokuKajuZ_Vc.Fields.DecimalPart.MinDigits = 2
        Me.GcNumberCellExSuichokuKajuZ_Vc.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCellExSuichokuKajuZ_Vc.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellExSuichokuKajuZ_Vc.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellExSuichokuKajuZ_Vc.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
        Me.GcNumberCellExSuichokuKajuZ_Vc.Location = New System.Drawing.Point(371, 0)
        Me.GcNumberCellExSuichokuKajuZ_Vc.MaxMinBehavior = CType(4, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.GcNumberCellExSuichokuKajuZ_Vc.MaxValue = New Decimal(New Integer() {99999, 0, 0, 131072})
        Me.GcNumberCellExSuichokuKajuZ_Vc.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellExSuichokuKajuZ_Vc.Name = "GcNumberCellExSuichokuKajuZ_Vc"
        ValueScope5.MaxValue = New Decimal(New Integer() {99999, 0, 0, 131072})
        ValueScope5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellExSuichokuKajuZ_Vc.Scope = ValueScope5
        Me.GcNumberCellExSuichokuKajuZ_Vc.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellExSuichokuKajuZ_Vc.Size = New System.Drawing.Size(50, 26)
        Me.GcNumberCellExSuichokuKajuZ_Vc.Spin.AllowSpin = False
        CellStyle21.BackColor = System.Drawing.Color.White
        CellStyle21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle21.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle21.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellExSuichokuKajuZ_Vc.Style = CellStyle21
        Me.GcNumberCellExSuichokuKajuZ_Vc.TabIndex = 8
        '
        'GcNumberCellExSuichokuKajuZ_Va
        '
        Me.GcNumberCellExSuichokuKajuZ_Va.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCellExSuichokuKajuZ_Va.CellName = "垂直荷重_垂直角 Va"
        Me.GcNumberCellExSuichokuKajuZ_Va.DropDown.AllowDrop = False
        Me.GcNumberCellExSuichokuKajuZ_Va.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCellExSuichokuKajuZ_Va.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCellExSuichokuKajuZ_Va.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.NoCheck
        Me.GcNumberCellExSuichokuKajuZ_Va.ExplaintText = "垂直角荷重 Va [kN]の値を入力します。※参考図を参照。"
        Me.GcNumberCellExSuichokuKajuZ_Va.Fields.DecimalPart.MaxDigits = 2
        Me.GcNumberCellExSuichokuKajuZ_Va.Fields.DecimalPart.MinDigits = 2
        Me.GcNumberCellExSuichokuKajuZ_Va.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCellExSuichokuKajuZ_Va.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellExSuichokuKajuZ_Va.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellExSuichokuKajuZ_Va.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsInputScope
        Me.GcNumberCellExSuichokuKajuZ_Va.Location = New System.Drawing.Point(421, 0)
        Me.GcNumberCellExSuichokuKajuZ_Va.MaxMinBehavior = CType(4, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.GcNumberCellExSuichokuKajuZ_Va.MaxValue = New Decimal(New Integer() {99999, 0, 0, 131072})
        Me.GcNumberCellExSuichokuKajuZ_Va.MinValue = New Decimal(New Integer() {99999, 0, 0, -2147352576})
        Me.GcNumberCellExSuichokuKajuZ_Va.Name = "GcNumberCellExSuichokuKajuZ_Va"
        ValueScope6.MaxValue = New Decimal(New Integer() {99999, 0, 0, 131072})
        ValueScope6.MinValue = New Decimal(New Integer() {99999, 0, 0, -2147352576})
        Me.GcNumberCellExSuichokuKajuZ_Va.Scope = ValueScope6
        Me.GcNumberCellExSuichokuKajuZ_Va.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellExSuichokuKajuZ_Va.Size = New System.Drawing.Size(50, 26)
        Me.GcNumberCellExSuichokuKajuZ_Va.Spin.AllowSpin = False
        CellStyle22.BackColor = System.Drawing.Color.White
        CellStyle22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle22.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle22.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellExSuichokuKajuZ_Va.Style = CellStyle22
        Me.GcNumberCellExSuichokuKajuZ_Va.TabIndex = 9
        '
        'Z01001T_03
        '
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.ColumnHeaderSection1})
        Me.Height = 75
        Me.Width = 471

    End Sub
    Friend WithEvents ColumnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents CornerHeaderCell1 As GrapeCity.Win.MultiRow.CornerHeaderCell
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
    Friend WithEvents ColumnHeaderCell8 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell9 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents CheckBoxCellExKajuFlg As GalveTor.Win.Forms.GSMultiRow.CheckBoxCellEx
    Friend WithEvents GcNumberCellExSuichokuKajuZ_Vc As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCellExSuichokuKajuZ_Va As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents ColumnHeaderCell7 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell10 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell11 As GrapeCity.Win.MultiRow.ColumnHeaderCell

End Class
