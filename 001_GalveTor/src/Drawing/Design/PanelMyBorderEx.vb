' Provides a modal designer editor that edits a PanelMyBorderEx's Border through a MyBorderDialog.
' It also provides a table layout panel that double buffers and redraws on resize by default.
' EditValue uses PropertyClone to copy the panel's current border into the dialog's working
' border. It then shows the dialog through the designer's editor service, and on OK copies the
' edited values back into the same Border object. Because the copy happens in place, the value
' handed back to the property grid is the one passed in. PropertyClone pairs public properties by
' position and works only when both objects share the exact runtime type.
Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.Reflection
Imports System.Windows.Forms.Design
Imports GalveTor.Win.Forms.ObtaTra

Namespace Drawing.Design
  Friend Class MyBorderEditor
    Inherits UITypeEditor
    Implements IDisposable

    Private WindowsFormsEditorService As IWindowsFormsEditorService = Nothing
    Private disposedValue As Boolean = False

    Public Overrides Function GetEditStyle(ByVal context As ITypeDescriptorContext) As UITypeEditorEditStyle
      Return UITypeEditorEditStyle.Modal
    End Function

    ''' <summary>
    ''' Returns through the base editor, which gives back the incoming value unchanged. The edit
    ''' takes effect only through the in-place copy into targetPanel.Border, so Cancel leaves the
    ''' panel's border untouched.
    ''' </summary>
    Public Overrides Function EditValue(ByVal context As ITypeDescriptorContext, ByVal provider As IServiceProvider, ByVal value As Object) As Object
      Try
        ' Without the designer's editor service no dialog is shown and the value comes back
        ' unchanged.
        WindowsFormsEditorService = DirectCast(provider.GetService(GetType(IWindowsFormsEditorService)), IWindowsFormsEditorService)
        If WindowsFormsEditorService IsNot Nothing Then
          Dim targetPanel As PanelMyBorderEx
          Dim result As DialogResult
          Using borderDialog As New MyBorderDialog
          ' context.Instance must be a PanelMyBorderEx; any other instance makes the cast throw,
          ' and the Catch below lets the original value be returned.
          targetPanel = DirectCast(context.Instance, PanelMyBorderEx)
          ' The dialog gets a copy rather than the live border, so edits made before Cancel never
          ' reach the panel.
          PropertyClone(targetPanel.Border, borderDialog.CurrentBorderStyle)
          result = DialogResult.None
          result = WindowsFormsEditorService.ShowDialog(borderDialog)
          If result = DialogResult.OK Then
            PropertyClone(borderDialog.CurrentBorderStyle, targetPanel.Border)
          End If
          End Using
        End If
      Catch ex As Exception
        Dim errMsg As String = "罫線の設定ダイアログの初期化に失敗しました。"
      End Try
      Return MyBase.EditValue(context, provider, value)
    End Function

    ''' <summary>
    ''' Copies every public instance property value from pFrom to pTo by reflection and returns True
    ''' on success. Nothing arguments or differing runtime types return False before anything is
    ''' touched. If a getter or setter throws partway, the properties already copied stay copied and
    ''' the result is False.
    ''' </summary>
    Friend Shared Function PropertyClone(ByVal pFrom As Object, ByVal pTo As Object) As Boolean
      Dim fromProps As PropertyInfo()
      Dim fromType As Type
      Dim toProps As PropertyInfo()
      Dim toType As Type
      Dim i As Integer
      Try
        If pFrom Is Nothing OrElse pTo Is Nothing Then
          Return False
        End If
        If pFrom.GetType IsNot pTo.GetType Then
          Return False
        End If
        fromType = pFrom.GetType
        fromProps = fromType.GetProperties
        toType = pTo.GetType
        toProps = toType.GetProperties
        ' Index i names the same property on both sides because both arrays come from the same
        ' Type.
        For i = 0 To fromProps.Length - 1
          toProps(i).SetValue(pTo, fromProps(i).GetValue(pFrom, Nothing), Nothing)
        Next
      Catch ex As Exception
        Dim errMsg As String = "プロパティの複製処理に失敗しました。"
        Return False
      End Try
      Return True
    End Function

    ''' <summary>
    ''' Only records that disposal has happened; repeated calls leave the flag True.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
      If Not Me.disposedValue Then
      End If
      Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
      Dispose(True)
      GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Gives one MyBorder a red single top line and copies it into another with the same
    ''' index-paired loop as PropertyClone, but without its null and type checks.
    ''' </summary>
    Public Shared Sub TestA()
      Dim flags As BindingFlags
      Dim fromProps As PropertyInfo()
      Dim fromType As Type
      Dim fromBorder As New MyBorder
      Dim toBorder As New MyBorder
      fromBorder.TopColor = Color.Red
      fromBorder.TopStyle = MyBorderStyleEnum.[Single]
      flags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.GetProperty
      fromType = fromBorder.GetType
      fromProps = fromType.GetProperties
      Dim toProps As PropertyInfo()
      Dim toType As Type = toBorder.GetType
      toProps = toType.GetProperties
      For i As Integer = 0 To fromProps.Length - 1
        toProps(i).SetValue(toBorder, fromProps(i).GetValue(fromBorder, Nothing), Nothing)
      Next
    End Sub

  End Class
End Namespace

Namespace Win.Forms.ObtaTra
''' <summary>
''' Table layout panel that repaints on resize and double buffers by default. It remembers the
''' control's original ResizeRedraw style so that turning buffering off can restore it.
''' </summary>
<ToolboxItem(False)> _
Public Class TableLayoutPanelExBase
    Inherits System.Windows.Forms.TableLayoutPanel

    'デフォルトのResizeRedrawプロパティの値
    Private _OrgResizeRedrawFlg As Boolean = False

    '新規作成
    Public Sub New()
      ' ResizeRedraw must be read before SetStyle overwrites it; otherwise setting
      ' MyDoubleBuffered to False would restore True instead of the control's default.
      MyBase.New()

      'デフォルトのResizeRedrawプロパティの値を取得する
      _OrgResizeRedrawFlg = MyBase.GetStyle(ControlStyles.ResizeRedraw)

      '推奨
      MyBase.SetStyle(ControlStyles.ResizeRedraw, True)

      '標準設定
      Me.DoubleBuffered = True
    End Sub

    ''' <summary>
    ''' ダブルバッファリングを有効にします。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Category("MyProperty"), _
     Description("ダブルバッファリングを有効にします。"), _
     DefaultValue(True)> _
    Public Overloads Property MyDoubleBuffered() As Boolean
      Get
        Return MyBase.DoubleBuffered
      End Get
      Set(ByVal value As Boolean)
        ' True forces ResizeRedraw on; False puts back the value captured in the constructor
        ' rather than plain False.
        If value = True Then
          '推奨
          MyBase.SetStyle(ControlStyles.ResizeRedraw, value)
        Else
          MyBase.SetStyle(ControlStyles.ResizeRedraw, _OrgResizeRedrawFlg)
        End If
        MyBase.DoubleBuffered = value
      End Set
    End Property

  End Class

''' <summary>
''' Toolbox-visible form of TableLayoutPanelExBase with no added behaviour; the base class itself is
''' hidden from the toolbox.
''' </summary>
<DebuggerStepThrough(), _
 ToolboxItem(True)> _
Public Class TableLayoutPanelEx
  Inherits TableLayoutPanelExBase

  '新規作成
  Public Sub New()
    MyBase.New()
  End Sub

End Class
End Namespace
