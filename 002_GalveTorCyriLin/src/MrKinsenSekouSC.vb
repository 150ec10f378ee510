''' <summary>
''' 緊線施工データ一覧行テンプレートオブジェクトクラス（一覧の形は MrKinSenSekouScNew と同じ）
''' </summary>
<System.ComponentModel.ToolboxItem(True)> _
Public Class MrKinsenSekouSC
    Inherits MrKinSenSekouScNew

End Class
