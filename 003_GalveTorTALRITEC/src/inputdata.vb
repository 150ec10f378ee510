' Holds one job's input for a tower-member calculation as a set of ADO.NET DataTables: a
' single-row class table with project-wide values, a key-coded settings table, and base, member,
' virtual-member, division-length, load-point and size tables. The constructor builds the class
' table with one default row and fills the settings table with defaults, drawing bolt settings
' from AppBiz.AppSet, which must already be loaded. The Update methods rebuild each table onto the
' current schema, and the settings update also adds any default keys that are missing.
' CurrentDataNo selects which base-data row GetCurrentBaseDataRow returns.
Imports GalveTor.Share
Imports GalveTor.CyriLin.ToolsEnum
Imports GalveTor.GsAttribute

<Serializable()> _
Public Class InputData
    Implements ICloneable

#Region "プロパティメンバー定数定義"
    ''' <summary>
    ''' SettingType values that group the rows of ClassSettingTable, and every default-creation
    ''' method filters on one of them to detect rows that already exist.
    ''' </summary>
    Friend Const CLASS_SETTING_BUZAI_ZAISHITSU As String = "SettingBuzaiZaishitsu"
    Friend Const CLASS_SETTING_BOLT_ZAISHITSU As String = "SettingBoltZaishitsu"
    Friend Const CLASS_SETTING_YUKOU_ZAKUTSU_LENGTH_K As String = "SettingYukouZakutsuLengthK"
    Friend Const CLASS_SETTING_KYOYOU_SAFE_RITSU As String = "SettingKyoyouSafeRitsu"

    ''' <summary>
    ''' Filler key for settings that have no real second key, so the SettingType/KeyCd1/KeyCd2
    ''' duplicate check still matches a single fixed row.
    ''' </summary>
    Friend Const CLASS_SETTING_KEY_DUMMY As String = "A"
    ''' <summary>
    ''' Display names of the angle sizes that bound the default material ranges;
    ''' CreateBuzaiZaishitsuData writes them into KeyCd1 and Name1.
    ''' </summary>
    Friend Const CLASS_SETTING_NAME_BUZAI_MM_40 As String = "L40×3"
    Friend Const CLASS_SETTING_NAME_BUZAI_MM_100 As String = "L100×10"
    Friend Const CLASS_SETTING_NAME_BUZAI_MM_120 As String = "L120×8"
    Friend Const CLASS_SETTING_NAME_BUZAI_INCHI_318 As String = "L31.8×3.2"
    Friend Const CLASS_SETTING_NAME_BUZAI_INCHI_1016 As String = "L101.6×15.9"
    Friend Const CLASS_SETTING_NAME_BUZAI_INCHI_1270 As String = "L127.0×9.5"

    ''' <summary>
    ''' Name1 of the single allowable-ratio setting row that CreateSafeData creates.
    ''' </summary>
    Friend Const CLASS_SETTING_NAME_KYOYOU_SAFE_RITSU As String = "部材強度、主材曲げ"

#End Region

#Region "コピーメソッド"
    ''' <summary>
    ''' MemberwiseClone copies only the field references, so the clone and the source share every
    ''' DataTable instance.
    ''' </summary>
    Public Function Clone() As Object Implements System.ICloneable.Clone
        Return MyBase.MemberwiseClone
    End Function
    ''' <summary>
    ''' Typed wrapper around Clone; changing a table through the copy also changes the source.
    ''' </summary>
    Public Function ShallowCopy() As InputData
        Return CType(Me.Clone, InputData)
    End Function

    ''' <summary>
    ''' Replaces the input tables with DataTable.Copy results (schema plus rows), so edits to those
    ''' tables stay separate. The base, member, division-length, load-point and size tables must be
    ''' non-Nothing here, because only InputBuzaiDataTableVSum is checked.
    ''' </summary>
    Public Function DeepCopy() As InputData
        Dim newObj As InputData = CType(Me.Clone, InputData)
        newObj.InputBaseDataTable = Me.InputBaseDataTable.Copy()
        newObj.InputBuzaiDataTable = Me.InputBuzaiDataTable.Copy()
        ' The virtual-member table is optional, so it is copied only when present and otherwise
        ' stays Nothing from the clone.
        If (Me.InputBuzaiDataTableVSum IsNot Nothing) Then
            newObj.InputBuzaiDataTableVSum = Me.InputBuzaiDataTableVSum.Copy()
        End If
        newObj.InputBuzaiDivLengthDataTable = Me.InputBuzaiDivLengthDataTable.Copy()
        newObj.InputLoadPointDataTable = Me.InputLoadPointDataTable.Copy()
        newObj.InputNejiriSizeDataTable = Me.InputNejiriSizeDataTable.Copy()
        ' Assigns the same ClassDataTable reference, and ClassSettingTable also stays shared from
        ' the memberwise clone, so class values and settings edited through either object are seen
        ' by both.
        newObj.ClassDataTable = Me.ClassDataTable
        Return newObj
    End Function


#End Region

    ''' <summary>
    ''' Scratch holder for the column name that each class-table getter reads; each getter
    ''' overwrites it before use, so it carries no state between calls.
    ''' </summary>
    Private _FieldName As String = String.Empty
    Private _CurrentDataNo As Integer = 0

    ''' <summary>
    ''' After construction ClassDataTable has exactly one row and ClassSettingTable holds the
    ''' default settings, while every input table stays Nothing until a caller assigns it.
    ''' </summary>
    Public Sub New()
        Dim dr As DataRow
        Me.CurrentDataNo = 0
        Me.ClassDataTable = Nothing
        Me.ClassSettingTable = Nothing
        Me.InputBaseDataTable = Nothing
        Me.InputBuzaiDivLengthDataTable = Nothing
        Me.InputBuzaiDataTable = Nothing
        Me.InputBuzaiDataTableVSum = Nothing
        Me.InputLoadPointDataTable = Nothing
        Me.InputNejiriSizeDataTable = Nothing

        ' The schema must exist before NewRow, and the single row added here is the Rows(0) that
        ' every class-value getter reads.
        Me.ClassDataTable = GetClassDataSchema()
        dr = Me.ClassDataTable.NewRow()
        ShareMethods.DataRowDefaultValue(dr)
        Me.ClassDataTable.Rows.Add(dr)
        ' Builds the defaults into a fresh settings table, which pulls the bolt master table from
        ' AppBiz.AppSet at this point.
        Me.ClassSettingTable = GetClassSettingSchema()
        CreateClassSettingData(Me.ClassSettingTable)
    End Sub

#Region "プロパティ"

    ''' <summary>
    ''' 現在データNo
    ''' </summary>
    ''' <remarks>対象データナンバー = データテーブルの行インデックス + 1</remarks>
    Friend Property CurrentDataNo() As Integer
        Get
            Return _CurrentDataNo
        End Get
        Set(ByVal value As Integer)
            _CurrentDataNo = value
        End Set
    End Property

    ''' <summary>
    ''' 工事名称
    ''' </summary>
    ''' <remarks>工事名称</remarks>
    Friend ReadOnly Property ProjectName() As String
        Get
            ' Returns an empty string when the class table or the column is missing, and
            ' Convert.ToString turns a DBNull value into an empty string too.
            _FieldName = "ProjectName"
            Dim sRet As String = String.Empty
            ' Reads Rows(0) only, because the class table holds a single row of job-wide values.
            If Not Me.ClassDataTable Is Nothing AndAlso Me.ClassDataTable.Columns.Contains(_FieldName) Then
                sRet = Convert.ToString(Me.ClassDataTable.Rows(0).Item(_FieldName))
            End If
            Return sRet
        End Get
    End Property

    ''' <summary>
    ''' Reads the line name from the single class-table row in the same way as ProjectName.
    ''' </summary>
    Friend ReadOnly Property LineName() As String
        Get
            _FieldName = "LineName"
            Dim sRet As String = String.Empty
            If Not Me.ClassDataTable Is Nothing AndAlso Me.ClassDataTable.Columns.Contains(_FieldName) Then
                sRet = Convert.ToString(Me.ClassDataTable.Rows(0).Item(_FieldName))
            End If
            Return sRet
        End Get
    End Property

    ''' <summary>
    ''' 鉄塔番号
    ''' </summary>
    ''' <remarks>鉄塔番号</remarks>
    Friend ReadOnly Property TowerNo() As String
        Get
            _FieldName = "TowerNo"
            Dim sRet As String = String.Empty
            If Not Me.ClassDataTable Is Nothing AndAlso Me.ClassDataTable.Columns.Contains(_FieldName) Then
                sRet = Convert.ToString(Me.ClassDataTable.Rows(0).Item(_FieldName))
            End If
            Return sRet
        End Get
    End Property

    ''' <summary>
    ''' 鉄塔種別名称
    ''' </summary>
    ''' <remarks>鉄塔種別名称</remarks>
    Friend ReadOnly Property TowerTypeName() As String
        Get
            _FieldName = "TowerTypeName"
            Dim sRet As String = String.Empty
            If Not Me.ClassDataTable Is Nothing AndAlso Me.ClassDataTable.Columns.Contains(_FieldName) Then
                sRet = Convert.ToString(Me.ClassDataTable.Rows(0).Item(_FieldName))
            End If
            Return sRet
        End Get
    End Property

    ''' <summary>
    ''' アングル材規格区分
    ''' </summary>
    ''' <remarks>DefaultAngleKb項目から取得</remarks>
    Friend ReadOnly Property DefaultAngleSizeType() As EnumInchOrMiliSizeType
        Get
            _FieldName = "DefaultAngleKb"
            ' Starts at 0, so a missing table or column gives the enum member whose value is 0.
            Dim iRet As Integer = 0
            If Not Me.ClassDataTable Is Nothing AndAlso Me.ClassDataTable.Columns.Contains(_FieldName) Then
                iRet = CInt(Me.ClassDataTable.Rows(0).Item(_FieldName))
            End If
            Return CType(iRet, EnumInchOrMiliSizeType)
        End Get
    End Property

    ''' <summary>
    ''' ボルト材質区分
    ''' </summary>
    ''' <remarks>DefaultBoltKb項目から取得</remarks>
    Friend ReadOnly Property DefaultBoltZaishitsuKbType() As EnumZaishitsuType
        Get
            _FieldName = "DefaultBoltKb"
            ' Same fallback as DefaultAngleSizeType: a missing table or column gives
            ' EnumZaishitsuType value 0.
            Dim iRet As Integer = 0
            If Not Me.ClassDataTable Is Nothing AndAlso Me.ClassDataTable.Columns.Contains(_FieldName) Then
                iRet = CInt(Me.ClassDataTable.Rows(0).Item(_FieldName))
            End If
            Return CType(iRet, EnumZaishitsuType)
        End Get
    End Property

    ''' <summary>
    ''' データクラスプロパティ
    ''' </summary>
    ''' <remarks>InputDataクラス保持項目</remarks>
    Private _ClassDataTable As DataTable
    Friend Property ClassDataTable() As DataTable
        Get
            Return Me._ClassDataTable
        End Get
        Set(ByVal value As DataTable)
            Me._ClassDataTable = value
        End Set
    End Property

    ''' <summary>
    ''' データクラスセッティングプロパティ
    ''' </summary>
    ''' <remarks>InputDataクラス保持設定項目</remarks>
    Private _ClassSettingTable As DataTable
    Friend Property ClassSettingTable() As DataTable
        Get
            Return Me._ClassSettingTable
        End Get
        Set(ByVal value As DataTable)
            Me._ClassSettingTable = value
        End Set
    End Property

    ''' <summary>
    ''' 次回入力JOBの データナンバー
    ''' </summary>
    Friend ReadOnly Property GetNextDataNo() As Integer
        Get
            Dim iRet As Integer

            iRet = 0
            ' With no base rows the first job number is 1, which matches MAX + 1 for an empty set.
            If Me.InputBaseDataTable Is Nothing OrElse Me.InputBaseDataTable.Rows.Count = 0 Then
                Return iRet + 1
            End If

            ' Compute evaluates MAX over the DataNo column of all rows, so numbering continues
            ' after the highest number, not the row count: DataNo 1, 2 and 5 give a next number of
            ' 6.
            Dim maxObj As Object = Me.InputBaseDataTable.Compute("MAX(DataNo)", Nothing)
            If Not maxObj Is Nothing Then
                iRet = CType(maxObj, Integer)
            End If
            Return iRet + 1
        End Get
    End Property

    ''' <summary>
    ''' Highest DataNo in the base table, or 0 when there is no table or no rows; with DataNo 1, 2
    ''' and 5 this returns 5, one less than GetNextDataNo.
    ''' </summary>
    Friend ReadOnly Property GetMaxDataNo() As Integer
        Get
            Dim iRet As Integer

            iRet = 0
            If Me.InputBaseDataTable Is Nothing OrElse Me.InputBaseDataTable.Rows.Count = 0 Then
                Return iRet
            End If

            Dim maxObj As Object = Me.InputBaseDataTable.Compute("MAX(DataNo)", Nothing)
            If Not maxObj Is Nothing Then
                iRet = CType(maxObj, Integer)
            End If
            Return iRet
        End Get
    End Property

#End Region

#Region "メソッド"

    ''' <summary>
    ''' データクラスプロパティ取得メソッド
    ''' </summary>
    ''' <remarks>Object型を返す</remarks>
    Friend Function GetClassData(ByVal pFieldName As String) As Object
        ' Returns Nothing when the table is missing, has no row, or lacks the column; otherwise it
        ' returns the raw cell, which may be DBNull, so callers must convert it themselves.
        Dim oRet As Object = Nothing
        If Not Me.ClassDataTable Is Nothing AndAlso Me.ClassDataTable.Rows.Count > 0 AndAlso Me.ClassDataTable.Columns.Contains(pFieldName) Then
            oRet = Me.ClassDataTable.Rows(0).Item(pFieldName)
        End If
        Return oRet
    End Function

    ''' <summary>
    ''' セッティングデータテーブルを渡すメソッド
    ''' </summary>
    ''' <param name="pFilter">検索条件</param>
    ''' <returns>デフォルトビュー</returns>
    Friend Function GetClassSettingData(ByVal pFilter As String) As DataView
        ' pFilter is a DataView RowFilter expression such as "SettingType =
        ' 'SettingBoltZaishitsu'"; CurrentRows leaves out deleted rows, and the view reads the
        ' live settings table instead of a copy.
        Dim dv As New DataView(Me.ClassSettingTable, pFilter, Nothing, DataViewRowState.CurrentRows)
        Return dv
    End Function

    ''' <summary>
    ''' 現在データナンバーの入力基本データ行を返すメソッド
    ''' </summary>
    ''' <returns>データナンバーで抽出されたDataRow</returns>
    Friend Function GetCurrentBaseDataRow() As DataRow
        Dim dr As DataRow = Nothing
        Dim drList() As DataRow = Nothing
        dr = Nothing
        'データナンバー
        Dim selectWhere As String = String.Format("DataNo = {0}", Me.CurrentDataNo)
        If Not Me.InputBaseDataTable Is Nothing Then
            ' Returns the first row whose DataNo equals CurrentDataNo, or Nothing when the table
            ' is missing or no row matches, for example while CurrentDataNo is still 0.
            drList = Me.InputBaseDataTable.Select(selectWhere)
            If drList.Length > 0 Then
                dr = drList(0)
            End If
        End If
        Return dr
    End Function

    ''' <summary>
    ''' クラスデータテーブル更新
    ''' </summary>
    Friend Sub UpdateClassTable()

        ' Rebuilds the class table onto the current schema so that the column set matches
        ' GetClassDataSchema, with values carried over by column name.
        If Not Me.ClassDataTable Is Nothing Then
            Dim dt As DataTable = Me.ClassDataTable.Copy()
            Dim newDt As DataTable = GetClassDataSchema()
            Dim dr As DataRow
            ' ImportRow keeps each row's values and state, and a row missing from the copy is
            ' never added, so the row count stays as it was.
            For Each dr In dt.Rows
                newDt.ImportRow(dr)
            Next
            ' AcceptChanges marks every imported row Unchanged, so the rebuilt table reports no
            ' pending edits.
            newDt.AcceptChanges()
            Me.ClassDataTable = newDt
        Else
            ' With no existing table this leaves a schema with no rows, unlike the constructor,
            ' which also adds a default row.
            Dim dt As DataTable = GetClassDataSchema()
            dt.AcceptChanges()
            Me.ClassDataTable = dt
        End If
    End Sub

    ''' <summary>
    ''' クラスセッティングデータテーブル更新
    ''' </summary>
    Friend Sub UpdateClassSettingTable()

        ' Carries the existing settings into a fresh schema and then tops them up with defaults,
        ' so user-edited values are kept and only keys that are absent get default rows.
        If Not Me.ClassSettingTable Is Nothing Then
            Dim dt As DataTable = Me.ClassSettingTable.Copy()
            Dim newDt As DataTable = GetClassSettingSchema()
            Dim dr As DataRow
            For Each dr In dt.Rows
                newDt.ImportRow(dr)
            Next
            ' Has to run after the import: each Create method adds a row only when its key is not
            ' found, so saved settings take priority over defaults.
            CreateClassSettingData(newDt)
            newDt.AcceptChanges()
            Me.ClassSettingTable = newDt
        Else
            ReSetClassSettingTable()
        End If
    End Sub

    ''' <summary>
    ''' Discards all current settings and rebuilds the default set from scratch, which reads the
    ''' bolt master table again.
    ''' </summary>
    Friend Sub ReSetClassSettingTable()
        Dim dt As DataTable = GetClassSettingSchema()
        CreateClassSettingData(dt)
        dt.AcceptChanges()
        Me.ClassSettingTable = dt
    End Sub

    ''' <summary>
    ''' 入力基本データテーブル更新
    ''' </summary>
    Friend Sub UpdateInputBaseDataTable()
        Dim dt As DataTable
        Dim newDt As DataTable
        Dim dr As DataRow

        ' Rebuilds the base table onto the schema from AppBiz.GetInputBaseDataSchema, carrying
        ' rows over by column name; a Nothing table is left as it is.
        If Not Me.InputBaseDataTable Is Nothing Then
            dt = Me.InputBaseDataTable.Copy()
            newDt = AppBiz.GetInputBaseDataSchema()
            For Each dr In dt.Rows
                newDt.ImportRow(dr)
            Next
            newDt.AcceptChanges()
            Me.InputBaseDataTable = newDt
        End If
    End Sub

    ''' <summary>
    ''' 入力部材分割長データテーブル更新
    ''' </summary>
    Friend Sub UpdateInputBuzaiDivLengthDataTable()
        Dim dt As DataTable
        Dim newDt As DataTable
        Dim dr As DataRow
        ' Same rebuild as the base table, using the division-length schema from AppBiz.
        If Not Me.InputBuzaiDivLengthDataTable Is Nothing Then
            dt = Me.InputBuzaiDivLengthDataTable.Copy()
            newDt = AppBiz.GetInputBuzaiDivLengthDataSchema()
            For Each dr In dt.Rows
                newDt.ImportRow(dr)
            Next
            newDt.AcceptChanges()
            Me.InputBuzaiDivLengthDataTable = newDt
        End If
    End Sub

    ''' <summary>
    ''' 入力部材データテーブル更新
    ''' </summary>
    Friend Sub UpdateInputBuzaiDataTable()
        Dim dt As DataTable
        Dim newDt As DataTable
        Dim dr As DataRow
        ' Same rebuild as the base table, using the member schema from AppBiz.
        If Not Me.InputBuzaiDataTable Is Nothing Then

            dt = Me.InputBuzaiDataTable.Copy()
            newDt = AppBiz.GetInputBuzaiDataSchema()
            For Each dr In dt.Rows
                newDt.ImportRow(dr)
            Next
            newDt.AcceptChanges()
            Me.InputBuzaiDataTable = newDt

        End If
    End Sub

    ''' <summary>
    ''' 入力荷重点データテーブル更新
    ''' </summary>
    Friend Sub UpdateInputLoadPointDataTable()
        Dim dt As DataTable
        Dim newDt As DataTable
        Dim dr As DataRow
        If Not Me.InputLoadPointDataTable Is Nothing Then
            dt = Me.InputLoadPointDataTable.Copy()
            newDt = AppBiz.GetInputLoadPointDataSchema()
            For Each dr In dt.Rows
                newDt.ImportRow(dr)
            Next
            newDt.AcceptChanges()
            Me.InputLoadPointDataTable = newDt
        End If

        ' The size table is rebuilt in the same call as the load-point table, independently of it,
        ' and only when it exists.
        If Not Me.InputNejiriSizeDataTable Is Nothing Then
            Dim workDt As DataTable
            Dim workNewDt As DataTable
            Dim workDr As DataRow

            workDt = Me.InputNejiriSizeDataTable.Copy()
            workNewDt = AppBiz.GetInputNejiriSizeDataSchema()
            For Each workDr In workDt.Rows
                workNewDt.ImportRow(workDr)
            Next
            workNewDt.AcceptChanges()
            Me.InputNejiriSizeDataTable = workNewDt
        End If
    End Sub

    ''' <summary>
    ''' クラスセッティングデータ作成メソッド
    ''' </summary>
    Private Sub CreateClassSettingData(ByVal pDt As DataTable)

        ' Looks the bolt master up by the key "TowerBuzai.mdb_BoltData" in AppBiz.AppSet, so that
        ' table must already be loaded before any settings are created.
        Dim bolt_dt As DataTable = AppBiz.AppSet.Tables(String.Format("{0}_{1}", "TowerBuzai.mdb", "BoltData"))

        ' Works on the caller's table directly, so the rows are added to whichever table was
        ' passed in (the live settings table or a new schema).
        Dim settingDt As DataTable = pDt
        Dim settingDr As DataRow = Nothing

        '有効ザクツの長さ・K
        CreateYukouZakutsuKData(settingDt)
        '部材材質
        CreateBuzaiZaishitsuData(settingDt)
        'ボルト材質
        CreateBoltZaishitsuData(settingDt, bolt_dt)
        '強度比
        CreateSafeData(settingDt)
    End Sub

    ''' <summary>
    ''' Adds one row for each of the four listed EnumYukouZakutsuKType members, taking Name1 and
    ''' Number1 from that member's first string and decimal attributes.
    ''' </summary>
    Private Sub CreateYukouZakutsuKData(ByVal pDt As DataTable)

        Dim settingDr As DataRow = Nothing
        Dim enumType As AppBiz.EnumYukouZakutsuKType
        ' Tries enum values 0 through 9; any value outside the four listed cases, or any member
        ' above 9, produces no row.
        For i As Integer = 0 To 9
            Dim whereString As String
            Dim cd1 As String = String.Empty
            Dim num1 As Decimal = 0
            enumType = CType(i, AppBiz.EnumYukouZakutsuKType)
            whereString = "SettingType = '{0}' AND KeyCd1 = '{1}' AND KeyCd2 = '{2}'"
            Select Case enumType
                Case _
                    AppBiz.EnumYukouZakutsuKType.IsArmMainZai, _
                    AppBiz.EnumYukouZakutsuKType.IsArmSubZai, _
                    AppBiz.EnumYukouZakutsuKType.IsOneBoltOuryokuZai, _
                    AppBiz.EnumYukouZakutsuKType.IsArmMainZaiMageKentou

                    settingDr = pDt.NewRow()
                    ShareMethods.DataRowDefaultValue(settingDr)
                    cd1 = EnumStringAttribute.GetValue(enumType, 0)
                    num1 = EnumDecimalAttribute.GetValue(enumType, 0)
                    settingDr("SettingType") = CLASS_SETTING_YUKOU_ZAKUTSU_LENGTH_K
                    ' KeyCd1 stores the numeric enum value, which the String column converts to
                    ' text such as "2", and the duplicate filter then matches it as '2'.
                    settingDr("KeyCd1") = i
                    settingDr("KeyCd2") = CLASS_SETTING_KEY_DUMMY
                    settingDr("Name1") = cd1
                    settingDr("Number1") = num1

                    whereString = String.Format(whereString, settingDr("SettingType"), settingDr("KeyCd1"), settingDr("KeyCd2"))
                    ' Skips the row when that SettingType/KeyCd1/KeyCd2 key already exists, so a
                    ' saved value is kept and running this twice does not add duplicates.
                    If pDt.Select(whereString).Length = 0 Then
                        pDt.Rows.Add(settingDr)
                    End If

            End Select

        Next

    End Sub

    ''' <summary>
    ''' Creates four default member-material ranges, two with KeyCd2 "1" and two with KeyCd2 "2",
    ''' each giving a Code1 material for sizes starting at the angle named in KeyCd1.
    ''' </summary>
    Private Sub CreateBuzaiZaishitsuData(ByVal pDt As DataTable)
        Dim settingDr As DataRow = Nothing
        Dim settingDrList As New List(Of DataRow)

        settingDr = pDt.NewRow()
        ShareMethods.DataRowDefaultValue(settingDr)
        settingDr("SettingType") = CLASS_SETTING_BUZAI_ZAISHITSU
        settingDr("KeyCd1") = CLASS_SETTING_NAME_BUZAI_INCHI_318
        ' KeyCd2 splits the ranges into two groups, so both groups can hold a row with the same
        ' SettingType.
        settingDr("KeyCd2") = CStr(1)
        settingDr("Name1") = String.Format("{0}～{1}", CLASS_SETTING_NAME_BUZAI_INCHI_318, CLASS_SETTING_NAME_BUZAI_INCHI_1016)
        ' Number1 and Number2 repeat the two dimensions in the lower-bound name, and Number3 and
        ' Number4 those of the upper bound, for example L31.8×3.2 to L101.6×15.9.
        settingDr("Number1") = 31.8D
        settingDr("Number2") = 3.2D
        settingDr("Number3") = 101.6D
        settingDr("Number4") = 15.9D
        settingDr("Code1") = EnumStringAttribute.GetValue(AppBiz.EnumCalcZakutsuOuryokuZaishitsuType.IsSS400, 0)
        settingDrList.Add(settingDr)
        settingDr = pDt.NewRow()
        ShareMethods.DataRowDefaultValue(settingDr)
        settingDr("SettingType") = CLASS_SETTING_BUZAI_ZAISHITSU
        settingDr("KeyCd1") = CLASS_SETTING_NAME_BUZAI_INCHI_1270
        settingDr("KeyCd2") = CStr(1)
        settingDr("Name1") = String.Format("{0}～", CLASS_SETTING_NAME_BUZAI_INCHI_1270)
        settingDr("Number1") = 127D
        settingDr("Number2") = 9.5D
        ' The upper bound is zero because this range has no end, which Name1 shows with a trailing
        ' "～".
        settingDr("Number3") = Decimal.Zero
        settingDr("Number4") = Decimal.Zero
        settingDr("Code1") = EnumStringAttribute.GetValue(AppBiz.EnumCalcZakutsuOuryokuZaishitsuType.IsSS540, 0)
        settingDrList.Add(settingDr)

        'mm
        settingDr = pDt.NewRow()
        ShareMethods.DataRowDefaultValue(settingDr)
        settingDr("SettingType") = CLASS_SETTING_BUZAI_ZAISHITSU
        settingDr("KeyCd1") = CLASS_SETTING_NAME_BUZAI_MM_40
        settingDr("KeyCd2") = CStr(2)
        settingDr("Name1") = String.Format("{0}～{1}", CLASS_SETTING_NAME_BUZAI_MM_40, CLASS_SETTING_NAME_BUZAI_MM_100)
        settingDr("Number1") = 40D
        settingDr("Number2") = 3D
        settingDr("Number3") = 100D
        settingDr("Number4") = 10D
        settingDr("Code1") = EnumStringAttribute.GetValue(AppBiz.EnumCalcZakutsuOuryokuZaishitsuType.IsSS400, 0)
        settingDrList.Add(settingDr)
        settingDr = pDt.NewRow()
        ShareMethods.DataRowDefaultValue(settingDr)
        settingDr("SettingType") = CLASS_SETTING_BUZAI_ZAISHITSU
        settingDr("KeyCd1") = CLASS_SETTING_NAME_BUZAI_MM_120
        settingDr("KeyCd2") = CStr(2)
        settingDr("Name1") = String.Format("{0}～", CLASS_SETTING_NAME_BUZAI_MM_120)
        settingDr("Number1") = 120D
        settingDr("Number2") = 8D
        settingDr("Number3") = Decimal.Zero
        settingDr("Number4") = Decimal.Zero
        settingDr("Code1") = EnumStringAttribute.GetValue(AppBiz.EnumCalcZakutsuOuryokuZaishitsuType.IsSS540, 0)
        settingDrList.Add(settingDr)

        ' Rows are created first and added only after checking their key, so existing settings
        ' with the same SettingType/KeyCd1/KeyCd2 are left in place and the unused new rows are
        ' dropped.
        Dim whereString As String = String.Empty
        For Each settingDr In settingDrList
            whereString = "SettingType = '{0}' AND KeyCd1 = '{1}' AND KeyCd2 = '{2}'"
            whereString = String.Format(whereString, settingDr("SettingType"), settingDr("KeyCd1"), settingDr("KeyCd2"))
            If pDt.Select(whereString).Length = 0 Then
                pDt.Rows.Add(settingDr)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Creates one default bolt-material setting for each bolt master row, keyed by bolt name and
    ''' material class, and picks Code1 from a substring of the bolt name.
    ''' </summary>
    Private Sub CreateBoltZaishitsuData(ByVal pDt As DataTable, ByVal pBoltDt As DataTable)

        Dim whereString As String = String.Empty
        Dim settingDr As DataRow = Nothing
        For Each boltDr As DataRow In pBoltDt.Rows
            Dim isInputByDefault As Boolean = False
            settingDr = pDt.NewRow()
            ShareMethods.DataRowDefaultValue(settingDr)
            settingDr("SettingType") = CLASS_SETTING_BOLT_ZAISHITSU
            ' KeyCd3 takes BoltType, but the duplicate check does not use it, so two master rows
            ' that differ only in BoltType give a single setting row, from whichever comes first.
            settingDr("KeyCd1") = boltDr("BoltName")
            settingDr("KeyCd2") = boltDr("BoltZaishitsuKb")
            settingDr("KeyCd3") = boltDr("BoltType")
            settingDr("Name1") = boltDr("BoltName")

            ' The material class decides the set of codes: strength-class bolts get a numeric
            ' grade string, and every other class gets a material code from the enum attribute.
            Select Case CType(boltDr("BoltZaishitsuKb"), EnumZaishitsuType)
                Case EnumZaishitsuType.IsKyoudoKb
                    ' Select Case True runs the first matching Case, so order matters: "M12" and
                    ' "M16" contain "M1" and get "5.8", "M24" gets "9.8" before the broader "M2"
                    ' test can match it, "M20" gets "6.8", and a name such as "M30" falls through
                    ' to "10.9".
                    Select Case True
                        Case Convert.ToString(boltDr("BoltName")).Contains("M1")
                            settingDr("Code1") = "5.8"
                        Case Convert.ToString(boltDr("BoltName")).Contains("M24")
                            settingDr("Code1") = "9.8"
                        Case Convert.ToString(boltDr("BoltName")).Contains("M2")
                            settingDr("Code1") = "6.8"
                        Case Else
                            settingDr("Code1") = "10.9"
                    End Select
                Case Else
                    '非鋼材等
                    Select Case True
                        ' A name containing "M1" gets the SS400 code, and every other name gets
                        ' SS490.
                        Case Convert.ToString(boltDr("BoltName")).Contains("M1")
                            settingDr("Code1") = EnumStringAttribute.GetValue(AppBiz.EnumCalcZakutsuOuryokuZaishitsuType.IsSS400, 0)
                        Case Else
                            settingDr("Code1") = EnumStringAttribute.GetValue(AppBiz.EnumCalcZakutsuOuryokuZaishitsuType.IsSS490, 0)
                    End Select
            End Select
            ' Duplicates are detected on SettingType, bolt name and material class, so settings
            ' that already exist for that bolt keep their Code1.
            whereString = "SettingType = '{0}' AND KeyCd1 = '{1}' AND KeyCd2 = '{2}'"
            whereString = String.Format(whereString, settingDr("SettingType"), settingDr("KeyCd1"), settingDr("KeyCd2"))
            If pDt.Select(whereString).Length = 0 Then
                pDt.Rows.Add(settingDr)
            End If

        Next
    End Sub

    ''' <summary>
    ''' Adds the single allowable-ratio setting with a default Number1 of 1, keyed only by
    ''' SettingType and the filler KeyCd1.
    ''' </summary>
    Private Sub CreateSafeData(ByVal pDt As DataTable)
        Dim settingDr As DataRow = Nothing
        Dim settingDrList As New List(Of DataRow)
        settingDr = pDt.NewRow()
        ShareMethods.DataRowDefaultValue(settingDr)
        settingDr("SettingType") = CLASS_SETTING_KYOYOU_SAFE_RITSU
        settingDr("KeyCd1") = CLASS_SETTING_KEY_DUMMY
        settingDr("Name1") = CLASS_SETTING_NAME_KYOYOU_SAFE_RITSU
        settingDr("Number1") = 1D
        settingDrList.Add(settingDr)

        Dim whereString As String = String.Empty
        For Each settingDr In settingDrList
            ' This check leaves out KeyCd2, so any existing row with this SettingType and KeyCd1
            ' "A" stops the default from being added, whatever its KeyCd2.
            whereString = "SettingType = '{0}' AND KeyCd1 = '{1}'"
            whereString = String.Format(whereString, settingDr("SettingType"), settingDr("KeyCd1"))
            If pDt.Select(whereString).Length = 0 Then
                pDt.Rows.Add(settingDr)
            End If
        Next

    End Sub

    ''' <summary>
    ''' 入力基本データテーブルプロパティ
    ''' </summary>
    Private _InputBaseDataTable As DataTable
    ''' <summary>
    ''' Base rows, one for each job, identified by DataNo; GetNextDataNo, GetMaxDataNo and
    ''' GetCurrentBaseDataRow all query this table.
    ''' </summary>
    Friend Property InputBaseDataTable() As DataTable
        Get
            Return _InputBaseDataTable
        End Get
        Set(ByVal Value As DataTable)
            _InputBaseDataTable = Value
        End Set
    End Property

    ''' <summary>
    ''' 部材分割長データテーブルプロパティ
    ''' </summary>
    Private _InputBuzaiDivLengthDataTable As DataTable
    Friend Property InputBuzaiDivLengthDataTable() As DataTable
        Get
            Return _InputBuzaiDivLengthDataTable
        End Get
        Set(ByVal Value As DataTable)

            _InputBuzaiDivLengthDataTable = Value

        End Set
    End Property

    ''' <summary>
    ''' 入力部材データテーブルプロパティ
    ''' </summary>
    Private _InputBuzaiDataTable As DataTable
    Friend Property InputBuzaiDataTable() As DataTable
        Get
            Return _InputBuzaiDataTable
        End Get
        Set(ByVal Value As DataTable)
            _InputBuzaiDataTable = Value
        End Set
    End Property

    ''' <summary>
    ''' 入力部材データテーブル仮想部材プロパティ
    ''' </summary>
    Private _InputBuzaiDataTableVSum As DataTable
    ''' <summary>
    ''' The only input table that DeepCopy treats as optional; it may stay Nothing.
    ''' </summary>
    Friend Property InputBuzaiDataTableVSum() As DataTable
        Get
            Return _InputBuzaiDataTableVSum
        End Get
        Set(ByVal Value As DataTable)
            _InputBuzaiDataTableVSum = Value
        End Set
    End Property

    ''' <summary>
    ''' 入力荷重点データテーブルプロパティ
    ''' </summary>
    Private _InputLoadPointDataTable As DataTable
    Friend Property InputLoadPointDataTable() As DataTable
        Get
            Return _InputLoadPointDataTable
        End Get
        Set(ByVal Value As DataTable)
            _InputLoadPointDataTable = Value
        End Set
    End Property

    ''' <summary>
    ''' 入力荷重点かんざし継手寸法データテーブルプロパティ
    ''' </summary>
    Private _InputNejiriSizeDataTable As DataTable
    Friend Property InputNejiriSizeDataTable() As DataTable
        Get
            Return _InputNejiriSizeDataTable
        End Get
        Set(ByVal Value As DataTable)
            _InputNejiriSizeDataTable = Value
        End Set
    End Property
#End Region

#Region "関数"

    ''' <summary>
    ''' クラスデータテーブルスキーマ取得メソッド
    ''' </summary>
    ''' <remarks>項目追加は最下行に追記</remarks>
    Private Function GetClassDataSchema() As DataTable

        ' Naming the table after the class type gives "InputData", and each DefaultValue is what
        ' new rows receive for any column the code does not set.
        Dim dt As New DataTable(Me.GetType.Name)
        dt.Columns.Add("ProjectName", GetType(String)).DefaultValue = "新規データファイル"        '工事名
        dt.Columns.Add("LineName", GetType(String)).DefaultValue = String.Empty                   '回線名
        dt.Columns.Add("TowerNo", GetType(String)).DefaultValue = String.Empty                    '鉄塔番号
        dt.Columns.Add("TowerTypeName", GetType(String)).DefaultValue = String.Empty              '鉄塔種別
        ' Stored as an Integer and cast back to EnumInchOrMiliSizeType by DefaultAngleSizeType, so
        ' the column and the enum must keep the same numeric values.
        dt.Columns.Add("DefaultAngleKb", GetType(Integer)).DefaultValue = EnumInchOrMiliSizeType.IsInchSize '部材規格区分（インチサイズ、ミリサイズ）
        dt.Columns.Add("DefaultBoltKb", GetType(Integer)).DefaultValue = EnumZaishitsuType.IsKyoudoKb             'ボルト材質（鋼材、非鋼材）
        dt.Columns.Add("DefaultAngleZaishitsuName_M", GetType(String)).DefaultValue = String.Empty
        dt.Columns.Add("DefaultAngleZaishitsuName_I", GetType(String)).DefaultValue = String.Empty
        dt.Columns.Add("DefaultBoltZaishitsuName_M", GetType(String)).DefaultValue = String.Empty
        dt.Columns.Add("DefaultBoltZaishitsuName_I", GetType(String)).DefaultValue = String.Empty
        Return dt

    End Function

    Private Function GetClassSettingSchema() As DataTable

        ' Generic key/value layout shared by all setting types: up to three key codes, names,
        ' codes, four decimals and a memo, where each creation method fills only the columns it
        ' needs and the rest keep their defaults.
        Dim dt As New DataTable(Me.GetType.Name & "DefaultSettings")
        dt.Columns.Add("SettingType", GetType(String)).DefaultValue = String.Empty                                                        '設定タイプ
        dt.Columns.Add("KeyCd1", GetType(String)).DefaultValue = String.Empty          'キーコード(複数対応)
        dt.Columns.Add("KeyCd2", GetType(String)).DefaultValue = String.Empty
        dt.Columns.Add("KeyCd3", GetType(String)).DefaultValue = String.Empty          'キーコード(複数対応)
        dt.Columns.Add("Name1", GetType(String)).DefaultValue = String.Empty           '名称
        dt.Columns.Add("Name2", GetType(String)).DefaultValue = String.Empty           '名称
        dt.Columns.Add("Code1", GetType(String)).DefaultValue = String.Empty           'コード
        dt.Columns.Add("Code2", GetType(String)).DefaultValue = String.Empty
        dt.Columns.Add("Number1", GetType(Decimal)).DefaultValue = Decimal.Zero                              '数値
        dt.Columns.Add("Number2", GetType(Decimal)).DefaultValue = Decimal.Zero                              '数値
        dt.Columns.Add("Number3", GetType(Decimal)).DefaultValue = Decimal.Zero                              '数値
        dt.Columns.Add("Number4", GetType(Decimal)).DefaultValue = Decimal.Zero                              '数値
        dt.Columns.Add("Memo", GetType(String)).DefaultValue = String.Empty           'メモ
        Return dt
    End Function

#End Region

End Class
