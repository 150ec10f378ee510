''' <summary>
''' 電線種別位置指示コントロール行テンプレートオブジェクトクラス
''' </summary>
<System.ComponentModel.ToolboxItem(True)> _
Public Class MrWireSC
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
