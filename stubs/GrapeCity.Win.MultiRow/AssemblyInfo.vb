' 代替部品（stand-in）: GrapeCity.Win.MultiRow の代わり。ここで使う型とメンバーだけを持ちます。
Namespace GrapeCity.Win.MultiRow
End Namespace
