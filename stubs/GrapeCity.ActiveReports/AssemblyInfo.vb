' 代替部品（stand-in）: GrapeCity.ActiveReports の代わり。ここで使う型とメンバーだけを持ちます。
Namespace GrapeCity.ActiveReports
End Namespace
