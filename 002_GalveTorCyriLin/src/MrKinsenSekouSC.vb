''' <summary>
''' 緊線施工データ一覧行テンプレートオブジェクトクラス（利用欄なし）
''' </summary>
<System.ComponentModel.ToolboxItem(True)> _
Public Class MrKinsenSekouSC
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
