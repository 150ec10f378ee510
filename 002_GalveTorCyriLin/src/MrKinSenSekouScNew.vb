''' <summary>
''' 緊線施工データ一覧行テンプレートオブジェクトクラス
''' </summary>
<System.ComponentModel.ToolboxItem(True)> _
Public Class MrKinSenSekouScNew
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
