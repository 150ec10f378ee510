' Builds small lookup tables for unit-conversion choices, ground classes and pole timber species,
' each returned as a DataView ready for binding. Each builder walks a fixed range of enum values
' and reads the labels and numbers stored in that member's EnumString and EnumDecimal attributes.
' It fills one row per value and derives the SI columns from the stored CGS figures through
' TaniTrans. Each object-array overload calls its DataView builder and flattens a single column
' chosen by position.
Imports GalveTor.GsAttribute
Imports GalveTor.Share.ConvertSn

''' <summary>
''' コードテーブル及び単位変換テーブルを作る
''' </summary>
Public Class ToolsData

  ''' <summary>
  ''' 単位変換用のDataSource作成
  ''' </summary>
  ''' <returns>
  ''' <para>DataTable.DefaultView（System.Data.DataView型）</para>
  ''' </returns>
  Public Shared Function GetTaniTransTypeItems() As DataView

    ' The table takes the enum type's name, and columns are added in this order, so their
    ' positions are the indexes the object-array overload accepts: 0 TransferTypeKb through 4
    ' AfterText.
    Dim dt As New DataTable(GetType(ToolsEnum.EnumTransferType).Name)
    dt.Columns.Add("TransferTypeKb", GetType(Integer)).DefaultValue = 0
    dt.Columns.Add("TransferTypeName", GetType(String)).DefaultValue = String.Empty
    dt.Columns.Add("TransferTypeKbName", GetType(String)).DefaultValue = String.Empty
    dt.Columns.Add("BeforeText", GetType(String)).DefaultValue = String.Empty
    dt.Columns.Add("AfterText", GetType(String)).DefaultValue = String.Empty

    ' Only members 1 and 2 get rows, so IsNone (0) is not listed. Each looped member's first
    ' string must contain ⇒, or the split below has no element at index 1.
    For ii As Integer = 1 To 2

      Dim dr As DataRow = dt.NewRow
      Dim el As ToolsEnum.EnumTransferType = CType(ii, ToolsEnum.EnumTransferType)
      Dim kbName As String = EnumStringAttribute.GetValue(el, 0)
      ' The second attribute string is a code, so TransferTypeKb holds 2 or 21 rather than the
      ' enum value 1 or 2.
      Dim transKb As String = EnumStringAttribute.GetValue(el, 1)
      Dim stKbNames() As String = kbName.Split(CType("⇒", Char))

      dr("TransferTypeKb") = CInt(transKb)
      dr("TransferTypeName") = kbName
      ' CStr of an enum gives its number, so IsKGFtoKN yields "1：[ kgf ⇒ kN ]" with a full-width
      ' colon.
      dr("TransferTypeKbName") = String.Format("{0}：{1}", CStr(el), kbName)
      ' For "[ kgf ⇒ kN ]" the split gives "[ kgf " and " kN ]". Removing the bracket and trimming
      ' leaves "kgf" and "kN", which are re-wrapped as "[kgf]" and "[kN]".
      dr("BeforeText") = String.Format("[{0}]", Trim(stKbNames(0).Replace("[", String.Empty)))
      dr("AfterText") = String.Format("[{0}]", Trim(stKbNames(1).Replace("]", String.Empty)))
      dt.Rows.Add(dr)
    Next
    ' Marks the added rows Unchanged so the table reports no pending edits to whatever binds it.
    ' The default view keeps insertion order.
    dt.AcceptChanges()
    Return dt.DefaultView

  End Function

  ''' <summary>
  ''' 単位変換用のDataSource作成
  ''' </summary>
  ''' <returns>
  ''' <para>object[]（各列の内容が配列で格納されている）</para>
  ''' </returns>
  ''' <remarks>旧仕様への対応のために設けています</remarks>
  <Obsolete("旧PLCへの補完用として定義しています。可能であればDataViewを使用するように修正して下さい。")>
  Public Shared Function GetTaniTransTypeItems(ByVal pItemColumnIndex As Integer) As Object()

    ' Returns one column's values, one per row in view order. An index below 0 or past the last
    ' column adds nothing and gives an empty array. For example, index 0 gives {2, 21}.
    Dim dv As DataView = GetTaniTransTypeItems()
    Dim vRet As List(Of Object) = Nothing
    For Each drv As Data.DataRowView In dv
      If vRet Is Nothing Then
        vRet = New List(Of Object)
      End If
      If pItemColumnIndex > -1 AndAlso (drv.Row.Table.Columns.Count - 1) >= pItemColumnIndex Then
        vRet.Add(drv(pItemColumnIndex))
      End If
    Next
    Return vRet.ToArray

  End Function

  ''' <summary>
  ''' 地盤種類用のDataSource作成
  ''' </summary>
  ''' <returns>
  ''' <para>DataTable.DefaultView（System.Data.DataView型）</para>
  ''' </returns>
  Public Shared Function GetJibanTypeItems() As DataView

    ' Column positions interleave CGS and SI values: 3 Shita, 4 Ganma, 5 q_CGS, 6 q_SI, 7 qf_CGS,
    ' 8 qf_SI. Positional callers depend on this order.
    Dim dt As New DataTable(GetType(ToolsEnum.EnumJibanType).Name)
    dt.Columns.Add("JibanTypeKb", GetType(Integer)).DefaultValue = 0
    dt.Columns.Add("JibanTypeName", GetType(String)).DefaultValue = String.Empty
    dt.Columns.Add("JibanTypeKbName", GetType(String)).DefaultValue = String.Empty
    dt.Columns.Add("Shita", GetType(Decimal)).DefaultValue = Decimal.Zero
    dt.Columns.Add("Ganma", GetType(Decimal)).DefaultValue = Decimal.Zero
    dt.Columns.Add("q_CGS", GetType(Decimal)).DefaultValue = Decimal.Zero
    dt.Columns.Add("q_SI", GetType(Decimal)).DefaultValue = Decimal.Zero
    dt.Columns.Add("qf_CGS", GetType(Decimal)).DefaultValue = Decimal.Zero
    dt.Columns.Add("qf_SI", GetType(Decimal)).DefaultValue = Decimal.Zero

    ' Rows are made for members 1 to 3 (甲種, 乙種, 丙種). IsNone and IsClassTei (4) get no row.
    For ii As Integer = 1 To 3

      Dim dr As DataRow = dt.NewRow
      Dim el As ToolsEnum.EnumJibanType = CType(ii, ToolsEnum.EnumJibanType)
      Dim kbName As String = EnumStringAttribute.GetValue(el, 0) '種別名
      ' The EnumDecimal values are read by position as Shita, Ganma, q and qf, so each looped
      ' member needs at least four. For IsClassKou these are 30, 1600, 60 and 40.
      Dim vAttr As Decimal() = EnumDecimalAttribute.GetValues(el) '補足データ群から値を取得

      ' Unlike the transfer table, the code column here is the enum value itself.
      dr("JibanTypeKb") = ii
      dr("JibanTypeName") = kbName
      dr("JibanTypeKbName") = String.Format("{0}：{1}", CStr(el), kbName)
      dr("Shita") = vAttr(0)
      dr("Ganma") = vAttr(1)
      dr("q_CGS") = vAttr(2)
      dr("qf_CGS") = vAttr(3)
      ' The SI values are computed from the CGS q and qf through TaniTrans rather than stored.
      ' Editing the attribute numbers therefore changes both the CGS and SI columns.
      dr("q_SI") = TaniTrans(vAttr(2), EnumTaniTransType.kgf_cm3_To_N_mm3, 2) 'q
      dr("qf_SI") = TaniTrans(vAttr(3), EnumTaniTransType.kgf_cm3_To_N_mm3, 2) 'qf

      dt.Rows.Add(dr)
    Next
    dt.AcceptChanges()

    'DataSourceを取り出して返す
    Return dt.DefaultView

  End Function

  ''' <summary>
  ''' 地盤種類用のDataSource作成
  ''' </summary>
  ''' <returns>
  ''' <para>object[]（各列の内容が配列で格納されている）</para>
  ''' </returns>
  ''' <remarks>旧仕様への対応のために設けています</remarks>
  <Obsolete("旧PLCへの補完用として定義しています。可能であればDataViewを使用するように修正して下さい。")>
  Public Shared Function GetJibanTypeItems(ByVal pItemColumnIndex As Integer) As Object()

    ' Flattens the view the same way as the transfer overload. With this table's column order,
    ' index 6 yields the three q_SI values.
    Dim dv As DataView = GetJibanTypeItems()
    Dim vRet As List(Of Object) = Nothing
    For Each drv As Data.DataRowView In dv
      If vRet Is Nothing Then
        vRet = New List(Of Object)
      End If
      If pItemColumnIndex > -1 AndAlso (drv.Row.Table.Columns.Count - 1) >= pItemColumnIndex Then
        vRet.Add(drv(pItemColumnIndex))
      End If
    Next
    Return vRet.ToArray

  End Function

  ''' <summary>
  ''' 支線用の丸太（木柱）種類用のDataSource作成
  ''' </summary>
  ''' <returns>
  ''' <para>DataTable.DefaultView（System.Data.DataView型）</para>
  ''' </returns>
  Public Shared Function GetMarutaTypeItems() As DataView

    ' Column positions: 3 Mage_CGS, 4 Mage_SI, 5 Sendan_CGS, 6 Sendan_SI, 7 Shiatsu_CGS, 8
    ' Shiatsu_SI.
    Dim dt As New DataTable(GetType(ToolsEnum.EnumMarutaType).Name)
    dt.Columns.Add("MarutaTypeKb", GetType(Integer)).DefaultValue = 0
    dt.Columns.Add("MarutaTypeName", GetType(String)).DefaultValue = String.Empty
    dt.Columns.Add("MarutaTypeKbName", GetType(String)).DefaultValue = String.Empty
    dt.Columns.Add("Mage_CGS", GetType(Decimal)).DefaultValue = Decimal.Zero
    dt.Columns.Add("Mage_SI", GetType(Decimal)).DefaultValue = Decimal.Zero
    dt.Columns.Add("Sendan_CGS", GetType(Decimal)).DefaultValue = Decimal.Zero
    dt.Columns.Add("Sendan_SI", GetType(Decimal)).DefaultValue = Decimal.Zero
    dt.Columns.Add("Shiatsu_CGS", GetType(Decimal)).DefaultValue = Decimal.Zero
    dt.Columns.Add("Shiatsu_SI", GetType(Decimal)).DefaultValue = Decimal.Zero

    ' Covers members 1 to 19, which is every species; only IsNone is skipped.
    For ii As Integer = 1 To 19

      Dim dr As DataRow = dt.NewRow
      Dim el As ToolsEnum.EnumMarutaType = CType(ii, ToolsEnum.EnumMarutaType)
      Dim kbName As String = EnumStringAttribute.GetValue(el, 0)
      ' Three values in the order Mage, Sendan, Shiatsu, treated as kgf/cm² because they are
      ' converted with kgf_cm2_To_N_mm2. For example, すぎ gives 105, 11.5 and 20.
      Dim vAttr As Decimal() = EnumDecimalAttribute.GetValues(el)

      dr("MarutaTypeKb") = ii
      dr("MarutaTypeName") = kbName
      dr("MarutaTypeKbName") = String.Format("{0}：{1}", CStr(el), kbName)
      dr("Mage_CGS") = vAttr(0)
      dr("Sendan_CGS") = vAttr(1)
      dr("Shiatsu_CGS") = vAttr(2)
      dr("Mage_SI") = TaniTrans(vAttr(0), EnumTaniTransType.kgf_cm2_To_N_mm2, 2) 'Mage
      dr("Sendan_SI") = TaniTrans(vAttr(1), EnumTaniTransType.kgf_cm2_To_N_mm2, 2) 'Sendan
      dr("Shiatsu_SI") = TaniTrans(vAttr(2), EnumTaniTransType.kgf_cm2_To_N_mm2, 2) 'Shiatsu

      dt.Rows.Add(dr)
    Next
    dt.AcceptChanges()
    Return dt.DefaultView

  End Function

  ''' <summary>
  ''' 支線用の丸太（木柱）種類用のDataSource作成
  ''' </summary>
  ''' <returns>
  ''' <para>object[]（各列の内容が配列で格納されている）</para>
  ''' </returns>
  ''' <remarks>旧仕様への対応のために設けています</remarks>
  <Obsolete("旧PLCへの補完用として定義しています。可能であればDataViewを使用するように修正して下さい。")>
  Public Shared Function GetMarutaTypeItems(ByVal pItemColumnIndex As Integer) As Object()

    ' Flattens one column as the other overloads do. For example, index 1 gives the 19 species
    ' names.
    Dim dv As DataView = GetMarutaTypeItems()

    Dim vRet As List(Of Object) = Nothing
    For Each drv As Data.DataRowView In dv
      If vRet Is Nothing Then
        vRet = New List(Of Object)
      End If
      If pItemColumnIndex > -1 AndAlso (drv.Row.Table.Columns.Count - 1) >= pItemColumnIndex Then
        vRet.Add(drv(pItemColumnIndex))
      End If
    Next
    Return vRet.ToArray

  End Function

End Class
