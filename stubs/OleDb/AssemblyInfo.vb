' 代替部品（stand-in）: OleDb の代わり。ここで使う型とメンバーだけを持ちます。
Namespace OleDb
End Namespace
