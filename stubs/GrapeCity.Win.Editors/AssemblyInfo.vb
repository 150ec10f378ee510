' 代替部品（stand-in）: GrapeCity.Win.Editors の代わり。ここで使う型とメンバーだけを持ちます。
Namespace GrapeCity.Win.Editors
End Namespace
