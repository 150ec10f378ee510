Imports System
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices

' アセンブリに関する一般情報は以下の属性セットをとおして制御されます。

<Assembly: AssemblyTitle("鉄塔腕金部材強度検討")>
<Assembly: AssemblyDescription("鉄塔腕金部材強度検討")>
<Assembly: AssemblyCompany("")>
<Assembly: AssemblyProduct("鉄塔腕金部材強度検討")>
<Assembly: AssemblyCopyright("")>
<Assembly: AssemblyTrademark("")>

<Assembly: ComVisible(False)>

'このプロジェクトが COM に公開される場合、次の GUID が typelib の ID になります
<Assembly: Guid("9c0c88ff-b9fe-4966-8e4f-db516a71b7de")>

'テストプロジェクトから Friend メンバーを使えるようにします
<Assembly: InternalsVisibleTo("GalveTorTALRITEC.Tests")>

<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>
