' Names three message box kinds, each carrying two Japanese texts through the EnumString
' attribute.
Namespace GsData
  Public Enum EnumMessageBoxType
    <GsAttribute.EnumString("標準", "基底MessageBox")>
    IsMessageBox = 0
    <GsAttribute.EnumString("標準拡張", "基底の拡張MessageBox")>
    IsMessageBoxEx = 1
    <GsAttribute.EnumString("エラー専用", "エラー専用MessageBox")>
    IsMessageBoxError = 2
  End Enum
End Namespace
