Option Strict Off
Imports System.Math
Imports Gslsn14Tools.GsLog
Imports GalveTor.Win.Forms
Imports GalveTor.Win.Forms.FormsEnum
Imports GalveTor.GsData.IxneLia
Imports GalveTor.Win.Forms.GsCheck
Imports GalveTor.Win.Forms.GSUiEvents
Imports GalveTor.TALRITEC.GXudm
Imports GalveTor.TALRITEC.TowerPainting
Imports GalveTor.TALRITEC.Components.UnitWeight

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Z01001F
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base class cleanup run even if disposing the component container
        ' throws. Without it, one failing component would stop the form from releasing its window
        ' handle and child controls.
        Try
            ' When disposing is False the call comes from the finalizer, and other managed objects
            ' may already have been finalized by then. The container is therefore only disposed on
            ' an explicit Dispose call. The Nothing check covers a form whose container was never
            ' assigned; without it that case would throw a NullReferenceException.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs last and always, after the container has been handled, so the base form
            ' releases its own resources whatever happened above.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GcNumberExArmHeight_Gh As GalveTor.Win.Forms.ValroRo.GcNumberEx
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelEx3 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents LabelEx1 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents LabelEx2 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents GcTextBoxExDisplayArmTypeName As GalveTor.Win.Forms.ValroRo.GcTextBoxEx
    Friend WithEvents GcTextBoxExDisplayDivideCount As GalveTor.Win.Forms.ValroRo.GcTextBoxEx
    Friend WithEvents ButtonExSankouBuzaiFugoShow As GalveTor.Win.Forms.ObtaTra.ButtonEx
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SpinButton2 As GrapeCity.Win.Editors.SpinButton
    Friend WithEvents GcNumberExVHeight_Vh As GalveTor.Win.Forms.ValroRo.GcNumberEx
    Friend WithEvents LabelEx9 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents LabelExVHeigth_Vh As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents LabelExVGaishiType As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents GcComboBoxExVGaishiType As GalveTor.Win.Forms.ValroRo.GcComboBoxEx
    Friend WithEvents DropDownButton8 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents GcTextBoxExPanelNo As GalveTor.Win.Forms.ValroRo.GcTextBoxEx
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelEx4 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents LabelEx5 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents LabelEx6 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents LabelEx7 As GalveTor.Win.Forms.ObtaTra.LabelEx
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GcMultiRowEx3N As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx
    Friend WithEvents Z01001T_03N1 As Z01001T_03N
    Friend WithEvents ButtonExKinshaturikanaguSunpouzu As GalveTor.Win.Forms.ObtaTra.ButtonEx

#Region "【メンバ変数】"
    ''' <summary>
    ''' Dim at class level declares a Private field. It starts as Nothing, so any member access on
    ''' it before assignment throws a NullReferenceException.
    ''' </summary>
    Dim _InputData As InputData '入力画面データ
    ''' <summary>
    ''' This field is not declared WithEvents, so canvas events cannot be bound with a Handles
    ''' clause. They would need AddHandler, and RemoveHandler before the field is replaced, or the
    ''' old canvas keeps calling into the form.
    ''' </summary>
    Dim _TwCanvas As GalveTor.TALRITEC.TowerPainting.TowerCanvas
    ''' <summary>
    ''' Assigning a new instance to this WithEvents field detaches every Handles-bound handler from
    ''' the old instance and attaches it to the new one. Setting the field to Nothing only detaches
    ''' them, so events raised by the check class go unhandled until a new instance is assigned.
    ''' </summary>
    Private WithEvents _CommonCheck As CommonInputCheck '入力チェッククラス
    ''' <summary>
    ''' Like the other object fields, this starts as Nothing and must be assigned before its members
    ''' are used.
    ''' </summary>
    Private _ExamData As ExaminationData '審査データ

    ''' <summary>
    ''' An enum field starts at its zero value, so until something assigns it the form mode is
    ''' whichever FormMode member has the value 0.
    ''' </summary>
    Private _FormMode As FormsEnum.FormMode
    ''' <summary>
    ''' An Integer field starts at 0, so 0 is the mode seen before any assignment.
    ''' </summary>
    Private _ShoriMode As Integer

    'Tab移動用として追加
    Private _CurrentEnabledTabPage As TabPage

    '参考図のフォーム
    Private _OtherSankouForm As Z01099F

    '寸法図のフォーム
    Private _OtherSunpouForm As Z01097F

    '腕金位置の表示を行うか判断する
    Private _booArmPosition As Boolean
#End Region

End Class
