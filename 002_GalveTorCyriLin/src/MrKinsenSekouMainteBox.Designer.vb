<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<System.ComponentModel.ToolboxItem(True)> _
Partial Public Class MrKinsenSekouMainteBox
    Inherits GrapeCity.Win.MultiRow.Template

    'コンポーネント デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャはコンポーネント デザイナーで必要です。
    'コンポーネント デザイナーを使用して変更できます。
    'コード エディターを使用して変更しないでください。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'メモ: 以下のプロシージャはコンポーネント デザイナーで必要です。
    'コンポーネント デザイナーを使用して変更できます。
    'コード エディターを使用して変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle12 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle13 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle14 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle15 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle16 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle17 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle18 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle19 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle20 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle21 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle22 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle23 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle24 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle25 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ThreeDBorder1 As GrapeCity.Win.MultiRow.ThreeDBorder = New GrapeCity.Win.MultiRow.ThreeDBorder()
        Dim CellStyle38 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim DropDownButton1 As GrapeCity.Win.MultiRow.InputMan.DropDownButton = New GrapeCity.Win.MultiRow.InputMan.DropDownButton()
        Dim CellStyle30 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim DropDownButton2 As GrapeCity.Win.MultiRow.InputMan.DropDownButton = New GrapeCity.Win.MultiRow.InputMan.DropDownButton()
        Dim CellStyle29 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberCtrlScope1 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim CellStyle31 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberCtrlScope3 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim CellStyle32 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberCtrlScope2 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim CellStyle33 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberCtrlScope4 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim CellStyle34 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberCtrlScope5 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim CellStyle35 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberCtrlScope6 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim CellStyle36 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberCtrlScope7 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim CellStyle37 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberCtrlScope8 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim CellStyle39 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberCtrlScope9 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim CellStyle40 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberCtrlScope10 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim CellStyle41 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberCtrlScope11 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim CellStyle26 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberCtrlScope12 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim CellStyle27 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberCtrlScope13 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim CellStyle28 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberCtrlScope14 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim CellStyle42 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberCtrlScope15 As GalveTor.Win.Forms.ValueScope = New GalveTor.Win.Forms.ValueScope()
        Dim CellStyle43 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Me.ColumnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.ColumnHeaderCell15 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell16 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell17 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell2 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell3 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell4 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell5 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell7 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell8 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell9 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell10 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell12 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell18 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell19 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell20 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell21 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell22 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.CornerHeaderCell2 = New GrapeCity.Win.MultiRow.CornerHeaderCell()
        Me.ColumnHeaderCell1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell6 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell23 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell24 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell25 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.RowHeaderCell1 = New GrapeCity.Win.MultiRow.RowHeaderCell()
        Me.LabelCellMessage = New GrapeCity.Win.MultiRow.LabelCell()
        Me.ColumnFooterSection1 = New GrapeCity.Win.MultiRow.ColumnFooterSection()
        Me.GcTextBoxCellExTowerNo = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx(False)
        Me.GcComboBoxCellExLRType = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx(False)
        Me.GcComboBoxCellExGaishiType = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx(False)
        Me.GcNumberCellL1 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCellL2 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCellL3 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCellL4 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCellL5 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCellL6 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCellL7 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCellB1 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCellB2 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCellB3 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCellI1 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCellI2 = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCellHenshin = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCellHAngleDo = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        Me.GcNumberCellHAngleFun = New GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx(False)
        CType(Me.GcComboBoxCellExLRType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcComboBoxCellExGaishiType, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).BackColor = System.Drawing.Color.Transparent
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.RowHeaderCell1)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcTextBoxCellExTowerNo)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcComboBoxCellExLRType)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcComboBoxCellExGaishiType)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCellL1)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCellL2)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCellL3)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCellL4)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCellL5)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCellL6)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCellL7)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCellB1)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCellB2)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCellB3)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCellI1)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCellI2)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCellHenshin)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCellHAngleDo)
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.GcNumberCellHAngleFun)
        Me.Row.Height = 27
        DirectCast(Me.Row, GrapeCity.Win.MultiRow.Section).Width = 704
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell15)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell16)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell17)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell2)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell3)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell4)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell5)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell7)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell8)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell9)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell10)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell12)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell18)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell19)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell20)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell21)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell22)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.CornerHeaderCell2)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell1)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell6)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell23)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell24)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell25)
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Height = 56
        Me.ColumnHeaderSection1.Name = "ColumnHeaderSection1"
        DirectCast(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Width = 704
        Me.ColumnHeaderCell15.Location = New System.Drawing.Point(420, 20)
        Me.ColumnHeaderCell15.Name = "ColumnHeaderCell15"
        Me.ColumnHeaderCell15.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell15.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell15.Size = New System.Drawing.Size(53, 36)
        CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell15.Style = CellStyle1
        Me.ColumnHeaderCell15.TabIndex = 15
        Me.ColumnHeaderCell15.Value = "装置"
        Me.ColumnHeaderCell16.Location = New System.Drawing.Point(563, 20)
        Me.ColumnHeaderCell16.Name = "ColumnHeaderCell16"
        Me.ColumnHeaderCell16.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell16.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell16.Size = New System.Drawing.Size(45, 36)
        CellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell16.Style = CellStyle2
        Me.ColumnHeaderCell16.TabIndex = 16
        Me.ColumnHeaderCell16.Value = "カーブ"
        Me.ColumnHeaderCell17.Location = New System.Drawing.Point(608, 20)
        Me.ColumnHeaderCell17.Name = "ColumnHeaderCell17"
        Me.ColumnHeaderCell17.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell17.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell17.Size = New System.Drawing.Size(60, 18)
        CellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell17.Style = CellStyle3
        Me.ColumnHeaderCell17.TabIndex = 17
        Me.ColumnHeaderCell17.Value = "水平角θ"
        Me.ColumnHeaderCell2.Location = New System.Drawing.Point(563, 0)
        Me.ColumnHeaderCell2.Name = "ColumnHeaderCell2"
        Me.ColumnHeaderCell2.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell2.Size = New System.Drawing.Size(141, 20)
        CellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell2.Style = CellStyle4
        Me.ColumnHeaderCell2.TabIndex = 18
        Me.ColumnHeaderCell2.Value = "線　路　条　件"
        Me.ColumnHeaderCell3.Location = New System.Drawing.Point(80, 0)
        Me.ColumnHeaderCell3.Name = "ColumnHeaderCell3"
        Me.ColumnHeaderCell3.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell3.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell3.Size = New System.Drawing.Size(346, 20)
        CellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell3.Style = CellStyle5
        Me.ColumnHeaderCell3.TabIndex = 19
        Me.ColumnHeaderCell3.Value = "塔　体　寸　法"
        Me.ColumnHeaderCell4.Location = New System.Drawing.Point(473, 20)
        Me.ColumnHeaderCell4.Name = "ColumnHeaderCell4"
        Me.ColumnHeaderCell4.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell4.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell4.Size = New System.Drawing.Size(45, 36)
        CellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell4.Style = CellStyle6
        Me.ColumnHeaderCell4.TabIndex = 20
        Me.ColumnHeaderCell4.Value = "I1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kg]"
        Me.ColumnHeaderCell5.Location = New System.Drawing.Point(518, 20)
        Me.ColumnHeaderCell5.Name = "ColumnHeaderCell5"
        Me.ColumnHeaderCell5.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell5.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell5.Size = New System.Drawing.Size(45, 36)
        CellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell5.Style = CellStyle7
        Me.ColumnHeaderCell5.TabIndex = 21
        Me.ColumnHeaderCell5.Value = "I2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kg]"
        Me.ColumnHeaderCell7.Location = New System.Drawing.Point(114, 20)
        Me.ColumnHeaderCell7.Name = "ColumnHeaderCell7"
        Me.ColumnHeaderCell7.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell7.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell7.Size = New System.Drawing.Size(34, 36)
        CellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell7.Style = CellStyle8
        Me.ColumnHeaderCell7.TabIndex = 23
        Me.ColumnHeaderCell7.Value = "L2 [m]"
        Me.ColumnHeaderCell8.Location = New System.Drawing.Point(148, 20)
        Me.ColumnHeaderCell8.Name = "ColumnHeaderCell8"
        Me.ColumnHeaderCell8.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell8.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell8.Size = New System.Drawing.Size(34, 36)
        CellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell8.Style = CellStyle9
        Me.ColumnHeaderCell8.TabIndex = 24
        Me.ColumnHeaderCell8.Value = "L3 [m]"
        Me.ColumnHeaderCell9.Location = New System.Drawing.Point(182, 20)
        Me.ColumnHeaderCell9.Name = "ColumnHeaderCell9"
        Me.ColumnHeaderCell9.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell9.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell9.Size = New System.Drawing.Size(34, 36)
        CellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell9.Style = CellStyle10
        Me.ColumnHeaderCell9.TabIndex = 25
        Me.ColumnHeaderCell9.Value = "L4 [m]"
        Me.ColumnHeaderCell10.Location = New System.Drawing.Point(216, 20)
        Me.ColumnHeaderCell10.Name = "ColumnHeaderCell10"
        Me.ColumnHeaderCell10.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell10.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell10.Size = New System.Drawing.Size(40, 36)
        CellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell10.Style = CellStyle11
        Me.ColumnHeaderCell10.TabIndex = 26
        Me.ColumnHeaderCell10.Value = "L5 [m]"
        Me.ColumnHeaderCell12.Location = New System.Drawing.Point(256, 20)
        Me.ColumnHeaderCell12.Name = "ColumnHeaderCell12"
        Me.ColumnHeaderCell12.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell12.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell12.Size = New System.Drawing.Size(34, 36)
        CellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell12.Style = CellStyle12
        Me.ColumnHeaderCell12.TabIndex = 28
        Me.ColumnHeaderCell12.Value = "L6 [m]"
        Me.ColumnHeaderCell18.Location = New System.Drawing.Point(290, 20)
        Me.ColumnHeaderCell18.Name = "ColumnHeaderCell18"
        Me.ColumnHeaderCell18.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell18.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell18.Size = New System.Drawing.Size(34, 36)
        CellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle13.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell18.Style = CellStyle13
        Me.ColumnHeaderCell18.TabIndex = 29
        Me.ColumnHeaderCell18.Value = "L7 [m]"
        Me.ColumnHeaderCell19.Location = New System.Drawing.Point(668, 20)
        Me.ColumnHeaderCell19.Name = "ColumnHeaderCell19"
        Me.ColumnHeaderCell19.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell19.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell19.Size = New System.Drawing.Size(36, 36)
        CellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell19.Style = CellStyle14
        Me.ColumnHeaderCell19.TabIndex = 30
        Me.ColumnHeaderCell19.Value = "偏心" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e[m]"
        Me.ColumnHeaderCell20.Location = New System.Drawing.Point(322, 20)
        Me.ColumnHeaderCell20.Name = "ColumnHeaderCell20"
        Me.ColumnHeaderCell20.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell20.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell20.Size = New System.Drawing.Size(34, 36)
        CellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle15.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell20.Style = CellStyle15
        Me.ColumnHeaderCell20.TabIndex = 31
        Me.ColumnHeaderCell20.Value = "B1 [m]"
        Me.ColumnHeaderCell21.Location = New System.Drawing.Point(356, 20)
        Me.ColumnHeaderCell21.Name = "ColumnHeaderCell21"
        Me.ColumnHeaderCell21.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell21.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell21.Size = New System.Drawing.Size(34, 36)
        CellStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle16.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell21.Style = CellStyle16
        Me.ColumnHeaderCell21.TabIndex = 32
        Me.ColumnHeaderCell21.Value = "B2 [m]"
        Me.ColumnHeaderCell22.Location = New System.Drawing.Point(390, 20)
        Me.ColumnHeaderCell22.Name = "ColumnHeaderCell22"
        Me.ColumnHeaderCell22.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell22.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell22.Size = New System.Drawing.Size(34, 36)
        CellStyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle17.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell22.Style = CellStyle17
        Me.ColumnHeaderCell22.TabIndex = 33
        Me.ColumnHeaderCell22.Value = "B3 [m]"
        Me.CornerHeaderCell2.Location = New System.Drawing.Point(0, 0)
        Me.CornerHeaderCell2.Name = "CornerHeaderCell2"
        Me.CornerHeaderCell2.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.CornerHeaderCell2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.CornerHeaderCell2.Size = New System.Drawing.Size(35, 56)
        CellStyle18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CornerHeaderCell2.Style = CellStyle18
        Me.CornerHeaderCell2.TabIndex = 34
        Me.ColumnHeaderCell1.Location = New System.Drawing.Point(35, 0)
        Me.ColumnHeaderCell1.Name = "ColumnHeaderCell1"
        Me.ColumnHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell1.Size = New System.Drawing.Size(45, 56)
        CellStyle19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle19.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell1.Style = CellStyle19
        Me.ColumnHeaderCell1.TabIndex = 35
        Me.ColumnHeaderCell1.Value = "鉄塔" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "番号"
        Me.ColumnHeaderCell6.Location = New System.Drawing.Point(80, 20)
        Me.ColumnHeaderCell6.Name = "ColumnHeaderCell6"
        Me.ColumnHeaderCell6.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell6.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell6.Size = New System.Drawing.Size(34, 36)
        CellStyle20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle20.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell6.Style = CellStyle20
        Me.ColumnHeaderCell6.TabIndex = 36
        Me.ColumnHeaderCell6.Value = "L1 [m]"
        Me.ColumnHeaderCell23.Location = New System.Drawing.Point(422, 0)
        Me.ColumnHeaderCell23.Name = "ColumnHeaderCell23"
        Me.ColumnHeaderCell23.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell23.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell23.Size = New System.Drawing.Size(143, 20)
        CellStyle21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle21.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell23.Style = CellStyle21
        Me.ColumnHeaderCell23.TabIndex = 37
        Me.ColumnHeaderCell23.Value = "碍　子"
        Me.ColumnHeaderCell24.Location = New System.Drawing.Point(608, 38)
        Me.ColumnHeaderCell24.Name = "ColumnHeaderCell24"
        Me.ColumnHeaderCell24.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell24.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell24.Size = New System.Drawing.Size(30, 18)
        CellStyle22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle22.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell24.Style = CellStyle22
        Me.ColumnHeaderCell24.TabIndex = 38
        Me.ColumnHeaderCell24.Value = "°"
        Me.ColumnHeaderCell25.Location = New System.Drawing.Point(638, 38)
        Me.ColumnHeaderCell25.Name = "ColumnHeaderCell25"
        Me.ColumnHeaderCell25.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.ColumnHeaderCell25.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell25.Size = New System.Drawing.Size(30, 18)
        CellStyle23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle23.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.ColumnHeaderCell25.Style = CellStyle23
        Me.ColumnHeaderCell25.TabIndex = 39
        Me.ColumnHeaderCell25.Value = "′"
        Me.RowHeaderCell1.Location = New System.Drawing.Point(0, 0)
        Me.RowHeaderCell1.Name = "RowHeaderCell1"
        Me.RowHeaderCell1.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.RowHeaderCell1.Size = New System.Drawing.Size(35, 27)
        CellStyle24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RowHeaderCell1.Style = CellStyle24
        Me.RowHeaderCell1.TabIndex = 0
        Me.LabelCellMessage.Location = New System.Drawing.Point(0, 0)
        Me.LabelCellMessage.Name = "LabelCellMessage"
        Me.LabelCellMessage.Size = New System.Drawing.Size(704, 22)
        CellStyle25.BackColor = System.Drawing.SystemColors.Info
        ThreeDBorder1.ThreeDEffect = GrapeCity.Win.MultiRow.ThreeDEffect.Inset
        CellStyle25.Border = ThreeDBorder1
        CellStyle25.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle25.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle25.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        CellStyle25.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.LabelCellMessage.Style = CellStyle25
        Me.LabelCellMessage.TabIndex = 0
        DirectCast(Me.ColumnFooterSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.LabelCellMessage)
        DirectCast(Me.ColumnFooterSection1, GrapeCity.Win.MultiRow.Section).Height = 22
        Me.ColumnFooterSection1.Name = "ColumnFooterSection1"
        DirectCast(Me.ColumnFooterSection1, GrapeCity.Win.MultiRow.Section).Width = 704
        Me.GcTextBoxCellExTowerNo.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.GcTextBoxCellExTowerNo.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.GcTextBoxCellExTowerNo.CellName = "鉄塔番号"
        Me.GcTextBoxCellExTowerNo.DropDown.AllowDrop = False
        Me.GcTextBoxCellExTowerNo.ExplaintText = "半角英数及びハイフン6文字まで"
        Me.GcTextBoxCellExTowerNo.Format = "A9-"
        Me.GcTextBoxCellExTowerNo.InputCheckProcess = GalveTor.Win.Forms.GsCheck.EnumCheckProcessType.IsNone
        Me.GcTextBoxCellExTowerNo.Location = New System.Drawing.Point(35, 0)
        Me.GcTextBoxCellExTowerNo.MaxLength = 6
        Me.GcTextBoxCellExTowerNo.Name = "GcTextBoxCellExTowerNo"
        Me.GcTextBoxCellExTowerNo.Scope = Nothing
        Me.GcTextBoxCellExTowerNo.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.GcTextBoxCellExTowerNo.Size = New System.Drawing.Size(45, 27)
        CellStyle38.BackColor = System.Drawing.Color.White
        CellStyle38.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle38.Format = ""
        CellStyle38.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle38.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.GcTextBoxCellExTowerNo.Style = CellStyle38
        Me.GcTextBoxCellExTowerNo.TabIndex = 1
        Me.GcTextBoxCellExTowerNo.TargetCell = Me.LabelCellMessage
        Me.GcComboBoxCellExLRType.CellName = "カーブ"
        Me.GcComboBoxCellExLRType.DropDown.AllowResize = False
        Me.GcComboBoxCellExLRType.DropDown.AutoDropDown = True
        Me.GcComboBoxCellExLRType.DropDown.AutoWidth = True
        Me.GcComboBoxCellExLRType.ExplaintText = "カーブを選択して下さい。"
        Me.GcComboBoxCellExLRType.Location = New System.Drawing.Point(563, 0)
        Me.GcComboBoxCellExLRType.Name = "GcComboBoxCellExLRType"
        Me.GcComboBoxCellExLRType.Scope = Nothing
        Me.GcComboBoxCellExLRType.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcComboBoxCellExLRType.SideButtons.Add(DropDownButton1)
        Me.GcComboBoxCellExLRType.Size = New System.Drawing.Size(45, 27)
        Me.GcComboBoxCellExLRType.Spin.AllowSpin = False
        CellStyle30.BackColor = System.Drawing.Color.White
        CellStyle30.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle30.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle30.SelectionForeColor = System.Drawing.Color.Black
        CellStyle30.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.GcComboBoxCellExLRType.Style = CellStyle30
        Me.GcComboBoxCellExLRType.TabIndex = 16
        Me.GcComboBoxCellExLRType.TargetCell = Me.LabelCellMessage
        CType(Me.GcComboBoxCellExGaishiType, GrapeCity.Win.MultiRow.InputMan.GcComboBoxCell).AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CType(Me.GcComboBoxCellExGaishiType, GrapeCity.Win.MultiRow.InputMan.GcComboBoxCell).AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcComboBoxCellExGaishiType.CellName = "碍子型装置"
        Me.GcComboBoxCellExGaishiType.DropDown.AllowResize = False
        Me.GcComboBoxCellExGaishiType.DropDown.AutoDropDown = True
        Me.GcComboBoxCellExGaishiType.DropDown.AutoWidth = True
        Me.GcComboBoxCellExGaishiType.ExplaintText = "碍子型装置を選択して下さい。"
        Me.GcComboBoxCellExGaishiType.Location = New System.Drawing.Point(424, 0)
        Me.GcComboBoxCellExGaishiType.Name = "GcComboBoxCellExGaishiType"
        Me.GcComboBoxCellExGaishiType.Scope = Nothing
        Me.GcComboBoxCellExGaishiType.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcComboBoxCellExGaishiType.SideButtons.Add(DropDownButton2)
        Me.GcComboBoxCellExGaishiType.Size = New System.Drawing.Size(49, 27)
        Me.GcComboBoxCellExGaishiType.Spin.AllowSpin = False
        CellStyle29.BackColor = System.Drawing.Color.White
        CellStyle29.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle29.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle29.SelectionForeColor = System.Drawing.Color.Black
        CellStyle29.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.GcComboBoxCellExGaishiType.Style = CellStyle29
        Me.GcComboBoxCellExGaishiType.TabIndex = 13
        Me.GcComboBoxCellExGaishiType.TargetCell = Me.LabelCellMessage
        Me.GcNumberCellL1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCellL1.CellName = "L1"
        Me.GcNumberCellL1.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellL1.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellL1.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellL1.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.InputCommonStyle
        Me.GcNumberCellL1.ExplaintText = "参考図を参照して下さい。"
        Me.GcNumberCellL1.Fields.DecimalPart.MaxDigits = 1
        Me.GcNumberCellL1.Fields.DecimalPart.MinDigits = 1
        Me.GcNumberCellL1.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCellL1.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellL1.Fields.IntegerPart.MaxDigits = 2
        Me.GcNumberCellL1.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellL1.Location = New System.Drawing.Point(80, 0)
        Me.GcNumberCellL1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.GcNumberCellL1.MaxValue = New Decimal(New Integer() {999, 0, 0, 65536})
        Me.GcNumberCellL1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellL1.Name = "GcNumberCellL1"
        NumberCtrlScope1.MaxValue = New Decimal(New Integer() {400, 0, 0, 65536})
        NumberCtrlScope1.MinValue = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.GcNumberCellL1.Scope = NumberCtrlScope1
        Me.GcNumberCellL1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellL1.Size = New System.Drawing.Size(34, 27)
        Me.GcNumberCellL1.Spin.AllowSpin = False
        CellStyle31.BackColor = System.Drawing.Color.White
        CellStyle31.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle31.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle31.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellL1.Style = CellStyle31
        Me.GcNumberCellL1.TabIndex = 2
        Me.GcNumberCellL1.TargetCell = Me.LabelCellMessage
        Me.GcNumberCellL2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCellL2.CellName = "L2"
        Me.GcNumberCellL2.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellL2.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellL2.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellL2.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.InputCommonStyle
        Me.GcNumberCellL2.ExplaintText = "参考図を参照して下さい。"
        Me.GcNumberCellL2.Fields.DecimalPart.MaxDigits = 1
        Me.GcNumberCellL2.Fields.DecimalPart.MinDigits = 1
        Me.GcNumberCellL2.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCellL2.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellL2.Fields.IntegerPart.MaxDigits = 2
        Me.GcNumberCellL2.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellL2.Location = New System.Drawing.Point(114, 0)
        Me.GcNumberCellL2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.GcNumberCellL2.MaxValue = New Decimal(New Integer() {999, 0, 0, 65536})
        Me.GcNumberCellL2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellL2.Name = "GcNumberCellL2"
        NumberCtrlScope3.MaxValue = New Decimal(New Integer() {400, 0, 0, 65536})
        NumberCtrlScope3.MinValue = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.GcNumberCellL2.Scope = NumberCtrlScope3
        Me.GcNumberCellL2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellL2.Size = New System.Drawing.Size(34, 27)
        Me.GcNumberCellL2.Spin.AllowSpin = False
        CellStyle32.BackColor = System.Drawing.Color.White
        CellStyle32.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle32.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle32.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellL2.Style = CellStyle32
        Me.GcNumberCellL2.TabIndex = 3
        Me.GcNumberCellL2.TargetCell = Me.LabelCellMessage
        Me.GcNumberCellL3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCellL3.CellName = "L3"
        Me.GcNumberCellL3.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellL3.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellL3.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellL3.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.InputCommonStyle
        Me.GcNumberCellL3.ExplaintText = "参考図を参照して下さい。"
        Me.GcNumberCellL3.Fields.DecimalPart.MaxDigits = 1
        Me.GcNumberCellL3.Fields.DecimalPart.MinDigits = 1
        Me.GcNumberCellL3.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCellL3.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellL3.Fields.IntegerPart.MaxDigits = 2
        Me.GcNumberCellL3.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellL3.Location = New System.Drawing.Point(148, 0)
        Me.GcNumberCellL3.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.GcNumberCellL3.MaxValue = New Decimal(New Integer() {999, 0, 0, 65536})
        Me.GcNumberCellL3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellL3.Name = "GcNumberCellL3"
        NumberCtrlScope2.MaxValue = New Decimal(New Integer() {400, 0, 0, 65536})
        NumberCtrlScope2.MinValue = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.GcNumberCellL3.Scope = NumberCtrlScope2
        Me.GcNumberCellL3.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellL3.Size = New System.Drawing.Size(34, 27)
        Me.GcNumberCellL3.Spin.AllowSpin = False
        CellStyle33.BackColor = System.Drawing.Color.White
        CellStyle33.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle33.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle33.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellL3.Style = CellStyle33
        Me.GcNumberCellL3.TabIndex = 4
        Me.GcNumberCellL3.TargetCell = Me.LabelCellMessage
        Me.GcNumberCellL4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCellL4.CellName = "L4"
        Me.GcNumberCellL4.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellL4.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellL4.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellL4.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.InputCommonStyle
        Me.GcNumberCellL4.ExplaintText = "参考図を参照して下さい。"
        Me.GcNumberCellL4.Fields.DecimalPart.MaxDigits = 1
        Me.GcNumberCellL4.Fields.DecimalPart.MinDigits = 1
        Me.GcNumberCellL4.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCellL4.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellL4.Fields.IntegerPart.MaxDigits = 3
        Me.GcNumberCellL4.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellL4.Location = New System.Drawing.Point(182, 0)
        Me.GcNumberCellL4.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.GcNumberCellL4.MaxValue = New Decimal(New Integer() {9999, 0, 0, 65536})
        Me.GcNumberCellL4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellL4.Name = "GcNumberCellL4"
        NumberCtrlScope4.MaxValue = New Decimal(New Integer() {2000, 0, 0, 65536})
        NumberCtrlScope4.MinValue = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.GcNumberCellL4.Scope = NumberCtrlScope4
        Me.GcNumberCellL4.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellL4.Size = New System.Drawing.Size(34, 27)
        Me.GcNumberCellL4.Spin.AllowSpin = False
        CellStyle34.BackColor = System.Drawing.Color.White
        CellStyle34.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle34.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle34.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellL4.Style = CellStyle34
        Me.GcNumberCellL4.TabIndex = 5
        Me.GcNumberCellL4.TargetCell = Me.LabelCellMessage
        Me.GcNumberCellL5.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCellL5.CellName = "L5"
        Me.GcNumberCellL5.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.ReadOnlycommonStyle
        Me.GcNumberCellL5.ExplaintText = "参考図を参照して下さい。"
        Me.GcNumberCellL5.Fields.DecimalPart.MaxDigits = 1
        Me.GcNumberCellL5.Fields.DecimalPart.MinDigits = 1
        Me.GcNumberCellL5.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCellL5.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellL5.Fields.IntegerPart.MaxDigits = 3
        Me.GcNumberCellL5.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellL5.Location = New System.Drawing.Point(216, 0)
        Me.GcNumberCellL5.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.GcNumberCellL5.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.GcNumberCellL5.MinValue = New Decimal(New Integer() {99999, 0, 0, -2147483648})
        Me.GcNumberCellL5.Name = "GcNumberCellL5"
        Me.GcNumberCellL5.ReadOnly = True
        NumberCtrlScope5.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        NumberCtrlScope5.MinValue = New Decimal(New Integer() {99999, 0, 0, -2147483648})
        Me.GcNumberCellL5.Scope = NumberCtrlScope5
        Me.GcNumberCellL5.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellL5.Size = New System.Drawing.Size(40, 27)
        Me.GcNumberCellL5.Spin.AllowSpin = False
        CellStyle35.BackColor = System.Drawing.SystemColors.Info
        CellStyle35.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle35.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle35.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellL5.Style = CellStyle35
        Me.GcNumberCellL5.TabIndex = 6
        Me.GcNumberCellL5.TabStop = False
        Me.GcNumberCellL5.TargetCell = Me.LabelCellMessage
        Me.GcNumberCellL6.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCellL6.CellName = "L6"
        Me.GcNumberCellL6.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellL6.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellL6.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellL6.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.InputCommonStyle
        Me.GcNumberCellL6.ExplaintText = "参考図を参照して下さい。"
        Me.GcNumberCellL6.Fields.DecimalPart.MaxDigits = 1
        Me.GcNumberCellL6.Fields.DecimalPart.MinDigits = 1
        Me.GcNumberCellL6.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCellL6.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellL6.Fields.IntegerPart.MaxDigits = 2
        Me.GcNumberCellL6.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellL6.Location = New System.Drawing.Point(256, 0)
        Me.GcNumberCellL6.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.GcNumberCellL6.MaxValue = New Decimal(New Integer() {999, 0, 0, 65536})
        Me.GcNumberCellL6.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellL6.Name = "GcNumberCellL6"
        NumberCtrlScope6.MaxValue = New Decimal(New Integer() {400, 0, 0, 65536})
        NumberCtrlScope6.MinValue = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.GcNumberCellL6.Scope = NumberCtrlScope6
        Me.GcNumberCellL6.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellL6.Size = New System.Drawing.Size(34, 27)
        Me.GcNumberCellL6.Spin.AllowSpin = False
        CellStyle36.BackColor = System.Drawing.Color.White
        CellStyle36.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle36.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle36.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellL6.Style = CellStyle36
        Me.GcNumberCellL6.TabIndex = 7
        Me.GcNumberCellL6.TargetCell = Me.LabelCellMessage
        Me.GcNumberCellL7.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCellL7.CellName = "L7"
        Me.GcNumberCellL7.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellL7.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellL7.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellL7.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.InputCommonStyle
        Me.GcNumberCellL7.ExplaintText = "参考図を参照して下さい。"
        Me.GcNumberCellL7.Fields.DecimalPart.MaxDigits = 1
        Me.GcNumberCellL7.Fields.DecimalPart.MinDigits = 1
        Me.GcNumberCellL7.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCellL7.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellL7.Fields.IntegerPart.MaxDigits = 2
        Me.GcNumberCellL7.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellL7.Location = New System.Drawing.Point(290, 0)
        Me.GcNumberCellL7.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.GcNumberCellL7.MaxValue = New Decimal(New Integer() {999, 0, 0, 65536})
        Me.GcNumberCellL7.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellL7.Name = "GcNumberCellL7"
        NumberCtrlScope7.MaxValue = New Decimal(New Integer() {400, 0, 0, 65536})
        NumberCtrlScope7.MinValue = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.GcNumberCellL7.Scope = NumberCtrlScope7
        Me.GcNumberCellL7.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellL7.Size = New System.Drawing.Size(34, 27)
        Me.GcNumberCellL7.Spin.AllowSpin = False
        CellStyle37.BackColor = System.Drawing.Color.White
        CellStyle37.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle37.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle37.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellL7.Style = CellStyle37
        Me.GcNumberCellL7.TabIndex = 8
        Me.GcNumberCellL7.TargetCell = Me.LabelCellMessage
        Me.GcNumberCellB1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCellB1.CellName = "B1"
        Me.GcNumberCellB1.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellB1.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellB1.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellB1.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.InputCommonStyle
        Me.GcNumberCellB1.ExplaintText = "参考図を参照して下さい。"
        Me.GcNumberCellB1.Fields.DecimalPart.MaxDigits = 1
        Me.GcNumberCellB1.Fields.DecimalPart.MinDigits = 1
        Me.GcNumberCellB1.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCellB1.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellB1.Fields.IntegerPart.MaxDigits = 2
        Me.GcNumberCellB1.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellB1.Location = New System.Drawing.Point(322, 0)
        Me.GcNumberCellB1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.GcNumberCellB1.MaxValue = New Decimal(New Integer() {999, 0, 0, 65536})
        Me.GcNumberCellB1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellB1.Name = "GcNumberCellB1"
        NumberCtrlScope8.MaxValue = New Decimal(New Integer() {700, 0, 0, 65536})
        NumberCtrlScope8.MinValue = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.GcNumberCellB1.Scope = NumberCtrlScope8
        Me.GcNumberCellB1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellB1.Size = New System.Drawing.Size(34, 27)
        Me.GcNumberCellB1.Spin.AllowSpin = False
        CellStyle39.BackColor = System.Drawing.Color.White
        CellStyle39.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle39.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle39.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellB1.Style = CellStyle39
        Me.GcNumberCellB1.TabIndex = 9
        Me.GcNumberCellB1.TargetCell = Me.LabelCellMessage
        Me.GcNumberCellB2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCellB2.CellName = "B2"
        Me.GcNumberCellB2.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellB2.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellB2.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellB2.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.InputCommonStyle
        Me.GcNumberCellB2.ExplaintText = "参考図を参照して下さい。"
        Me.GcNumberCellB2.Fields.DecimalPart.MaxDigits = 1
        Me.GcNumberCellB2.Fields.DecimalPart.MinDigits = 1
        Me.GcNumberCellB2.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCellB2.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellB2.Fields.IntegerPart.MaxDigits = 2
        Me.GcNumberCellB2.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellB2.Location = New System.Drawing.Point(356, 0)
        Me.GcNumberCellB2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.GcNumberCellB2.MaxValue = New Decimal(New Integer() {999, 0, 0, 65536})
        Me.GcNumberCellB2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellB2.Name = "GcNumberCellB2"
        NumberCtrlScope9.MaxValue = New Decimal(New Integer() {700, 0, 0, 65536})
        NumberCtrlScope9.MinValue = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.GcNumberCellB2.Scope = NumberCtrlScope9
        Me.GcNumberCellB2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellB2.Size = New System.Drawing.Size(34, 27)
        Me.GcNumberCellB2.Spin.AllowSpin = False
        CellStyle40.BackColor = System.Drawing.Color.White
        CellStyle40.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle40.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle40.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellB2.Style = CellStyle40
        Me.GcNumberCellB2.TabIndex = 10
        Me.GcNumberCellB2.TargetCell = Me.LabelCellMessage
        Me.GcNumberCellB3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCellB3.CellName = "B3"
        Me.GcNumberCellB3.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellB3.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellB3.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellB3.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.InputCommonStyle
        Me.GcNumberCellB3.ExplaintText = "参考図を参照して下さい。"
        Me.GcNumberCellB3.Fields.DecimalPart.MaxDigits = 1
        Me.GcNumberCellB3.Fields.DecimalPart.MinDigits = 1
        Me.GcNumberCellB3.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCellB3.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellB3.Fields.IntegerPart.MaxDigits = 2
        Me.GcNumberCellB3.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellB3.Location = New System.Drawing.Point(390, 0)
        Me.GcNumberCellB3.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.GcNumberCellB3.MaxValue = New Decimal(New Integer() {999, 0, 0, 65536})
        Me.GcNumberCellB3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellB3.Name = "GcNumberCellB3"
        NumberCtrlScope10.MaxValue = New Decimal(New Integer() {700, 0, 0, 65536})
        NumberCtrlScope10.MinValue = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.GcNumberCellB3.Scope = NumberCtrlScope10
        Me.GcNumberCellB3.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellB3.Size = New System.Drawing.Size(34, 27)
        Me.GcNumberCellB3.Spin.AllowSpin = False
        CellStyle41.BackColor = System.Drawing.Color.White
        CellStyle41.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle41.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle41.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellB3.Style = CellStyle41
        Me.GcNumberCellB3.TabIndex = 12
        Me.GcNumberCellB3.TargetCell = Me.LabelCellMessage
        Me.GcNumberCellI1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCellI1.CellName = "I1"
        Me.GcNumberCellI1.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellI1.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellI1.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellI1.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.InputCommonStyle
        Me.GcNumberCellI1.ExplaintText = "若番側の碍子重量　※弛度補正の落ち込み量計算に使用しています。"
        Me.GcNumberCellI1.Fields.DecimalPart.MaxDigits = 1
        Me.GcNumberCellI1.Fields.DecimalPart.MinDigits = 1
        Me.GcNumberCellI1.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCellI1.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellI1.Fields.IntegerPart.MaxDigits = 4
        Me.GcNumberCellI1.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellI1.Location = New System.Drawing.Point(473, 0)
        Me.GcNumberCellI1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.GcNumberCellI1.MaxValue = New Decimal(New Integer() {99999, 0, 0, 65536})
        Me.GcNumberCellI1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellI1.Name = "GcNumberCellI1"
        NumberCtrlScope11.MaxValue = New Decimal(New Integer() {80000, 0, 0, 65536})
        NumberCtrlScope11.MinValue = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.GcNumberCellI1.Scope = NumberCtrlScope11
        Me.GcNumberCellI1.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellI1.Size = New System.Drawing.Size(45, 27)
        Me.GcNumberCellI1.Spin.AllowSpin = False
        CellStyle26.BackColor = System.Drawing.Color.White
        CellStyle26.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle26.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle26.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellI1.Style = CellStyle26
        Me.GcNumberCellI1.TabIndex = 14
        Me.GcNumberCellI1.TargetCell = Me.LabelCellMessage
        Me.GcNumberCellI2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCellI2.CellName = "I2"
        Me.GcNumberCellI2.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellI2.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellI2.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellI2.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.InputCommonStyle
        Me.GcNumberCellI2.ExplaintText = "老番側の碍子重量　※弛度補正の落ち込み量計算に使用しています。"
        Me.GcNumberCellI2.Fields.DecimalPart.MaxDigits = 1
        Me.GcNumberCellI2.Fields.DecimalPart.MinDigits = 1
        Me.GcNumberCellI2.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCellI2.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellI2.Fields.IntegerPart.MaxDigits = 4
        Me.GcNumberCellI2.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellI2.Location = New System.Drawing.Point(518, 0)
        Me.GcNumberCellI2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.GcNumberCellI2.MaxValue = New Decimal(New Integer() {99999, 0, 0, 65536})
        Me.GcNumberCellI2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellI2.Name = "GcNumberCellI2"
        NumberCtrlScope12.MaxValue = New Decimal(New Integer() {80000, 0, 0, 65536})
        NumberCtrlScope12.MinValue = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.GcNumberCellI2.Scope = NumberCtrlScope12
        Me.GcNumberCellI2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellI2.Size = New System.Drawing.Size(45, 27)
        Me.GcNumberCellI2.Spin.AllowSpin = False
        CellStyle27.BackColor = System.Drawing.Color.White
        CellStyle27.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle27.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle27.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellI2.Style = CellStyle27
        Me.GcNumberCellI2.TabIndex = 15
        Me.GcNumberCellI2.TargetCell = Me.LabelCellMessage
        Me.GcNumberCellHenshin.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCellHenshin.CellName = "偏心 e"
        Me.GcNumberCellHenshin.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellHenshin.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellHenshin.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellHenshin.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.InputCommonStyle
        Me.GcNumberCellHenshin.Fields.DecimalPart.MaxDigits = 1
        Me.GcNumberCellHenshin.Fields.DecimalPart.MinDigits = 1
        Me.GcNumberCellHenshin.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCellHenshin.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellHenshin.Fields.IntegerPart.MaxDigits = 1
        Me.GcNumberCellHenshin.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellHenshin.Location = New System.Drawing.Point(668, 0)
        Me.GcNumberCellHenshin.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.GcNumberCellHenshin.MaxValue = New Decimal(New Integer() {99, 0, 0, 65536})
        Me.GcNumberCellHenshin.MinValue = New Decimal(New Integer() {99, 0, 0, -2147418112})
        Me.GcNumberCellHenshin.Name = "GcNumberCellHenshin"
        NumberCtrlScope13.MaxValue = New Decimal(New Integer() {90, 0, 0, 65536})
        NumberCtrlScope13.MinValue = New Decimal(New Integer() {90, 0, 0, -2147418112})
        Me.GcNumberCellHenshin.Scope = NumberCtrlScope13
        Me.GcNumberCellHenshin.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellHenshin.Size = New System.Drawing.Size(36, 27)
        Me.GcNumberCellHenshin.Spin.AllowSpin = False
        CellStyle28.BackColor = System.Drawing.Color.White
        CellStyle28.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle28.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle28.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellHenshin.Style = CellStyle28
        Me.GcNumberCellHenshin.TabIndex = 19
        Me.GcNumberCellHenshin.TargetCell = Me.LabelCellMessage
        Me.GcNumberCellHAngleDo.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCellHAngleDo.CellName = "線路水平角度θ(°)"
        Me.GcNumberCellHAngleDo.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellHAngleDo.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellHAngleDo.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellHAngleDo.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.InputCommonStyle
        Me.GcNumberCellHAngleDo.Fields.DecimalPart.MaxDigits = 0
        Me.GcNumberCellHAngleDo.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCellHAngleDo.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellHAngleDo.Fields.IntegerPart.MaxDigits = 2
        Me.GcNumberCellHAngleDo.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellHAngleDo.Location = New System.Drawing.Point(608, 0)
        Me.GcNumberCellHAngleDo.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.GcNumberCellHAngleDo.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.GcNumberCellHAngleDo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellHAngleDo.Name = "GcNumberCellHAngleDo"
        NumberCtrlScope14.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        NumberCtrlScope14.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellHAngleDo.Scope = NumberCtrlScope14
        Me.GcNumberCellHAngleDo.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellHAngleDo.Size = New System.Drawing.Size(30, 27)
        Me.GcNumberCellHAngleDo.Spin.AllowSpin = False
        CellStyle42.BackColor = System.Drawing.Color.White
        CellStyle42.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle42.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle42.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellHAngleDo.Style = CellStyle42
        Me.GcNumberCellHAngleDo.TabIndex = 17
        Me.GcNumberCellHAngleDo.TargetCell = Me.LabelCellMessage
        Me.GcNumberCellHAngleFun.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.GcNumberCellHAngleFun.CellName = "線路水平角度θ(’)"
        Me.GcNumberCellHAngleFun.EnumCheckInputDuringMinToMaxOnDataError = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellHAngleFun.EnumCheckInputDuringMinToMaxOnValidating = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellHAngleFun.EnumCheckPasteValueOverDecimalParts = GalveTor.Win.Forms.ObtaTra.enumCheckORNone.Check
        Me.GcNumberCellHAngleFun.EnumCommonStyleSetting = GalveTor.Win.Forms.ObtaTra.enumNumberCtrlStyle.InputCommonStyle
        Me.GcNumberCellHAngleFun.Fields.DecimalPart.MaxDigits = 0
        Me.GcNumberCellHAngleFun.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GcNumberCellHAngleFun.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.GcNumberCellHAngleFun.Fields.IntegerPart.MaxDigits = 2
        Me.GcNumberCellHAngleFun.Fields.IntegerPart.MinDigits = 1
        Me.GcNumberCellHAngleFun.Location = New System.Drawing.Point(638, 0)
        Me.GcNumberCellHAngleFun.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.GcNumberCellHAngleFun.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.GcNumberCellHAngleFun.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellHAngleFun.Name = "GcNumberCellHAngleFun"
        NumberCtrlScope15.MaxValue = New Decimal(New Integer() {59, 0, 0, 0})
        NumberCtrlScope15.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberCellHAngleFun.Scope = NumberCtrlScope15
        Me.GcNumberCellHAngleFun.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "SetZero"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.Subtract, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.OemMinus, "SwitchSign"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.GcNumberCellHAngleFun.Size = New System.Drawing.Size(30, 27)
        Me.GcNumberCellHAngleFun.Spin.AllowSpin = False
        CellStyle43.BackColor = System.Drawing.Color.White
        CellStyle43.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle43.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle43.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.GcNumberCellHAngleFun.Style = CellStyle43
        Me.GcNumberCellHAngleFun.TabIndex = 18
        Me.GcNumberCellHAngleFun.TargetCell = Me.LabelCellMessage
        Me.ColumnFooters.AddRange(New GrapeCity.Win.MultiRow.ColumnFooterSection() {Me.ColumnFooterSection1})
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.ColumnHeaderSection1})
        Me.Height = 105
        Me.Width = 704
        CType(Me.GcComboBoxCellExLRType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcComboBoxCellExGaishiType, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ColumnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents ColumnHeaderCell1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents RowHeaderCell1 As GrapeCity.Win.MultiRow.RowHeaderCell
    Friend WithEvents ColumnHeaderCell15 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell16 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell17 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell2 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell3 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell4 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell5 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell6 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell7 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell8 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell9 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell10 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell12 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell18 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell19 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell20 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell21 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell22 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents GcTextBoxCellExTowerNo As GalveTor.Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx
    Friend WithEvents GcComboBoxCellExLRType As GalveTor.Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx
    Friend WithEvents GcComboBoxCellExGaishiType As GalveTor.Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx
    Friend WithEvents CornerHeaderCell2 As GrapeCity.Win.MultiRow.CornerHeaderCell
    Friend WithEvents ColumnHeaderCell23 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnFooterSection1 As GrapeCity.Win.MultiRow.ColumnFooterSection
    Friend WithEvents LabelCellMessage As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents ColumnHeaderCell24 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell25 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents GcNumberCellL1 As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCellL2 As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCellL3 As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCellL4 As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCellL5 As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCellL6 As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCellL7 As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCellB1 As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCellB2 As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCellB3 As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCellI1 As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCellI2 As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCellHenshin As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCellHAngleDo As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx
    Friend WithEvents GcNumberCellHAngleFun As GalveTor.Win.Forms.GSMultiRow.InputMan.GcNumberCellEx

End Class
