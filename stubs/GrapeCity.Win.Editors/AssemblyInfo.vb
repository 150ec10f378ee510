' 代替部品（stand-in）: GrapeCity InputMan (GrapeCity.Win.Editors) の代わり。プロジェクトの呼び出し側から書いたもので、使う型とメンバーだけを持ちます。
Namespace GrapeCity.Win.Editors
End Namespace
