' Defines the in-memory DataTable layouts for the vertical tally, the moment examination result
' and the table-of-contents list, and holds shared helpers for tables like these.
' CreateDataRowForDocumentTitleList writes one row into the table-of-contents layout.
' RelationalDataDelete marks every row of one DataNo for deletion across six input tables through
' DeleteDataRow, then commits all of them together or rolls all of them back. The remaining
' functions compare values as text, build a location label, judge safety factors and compute
' lengths. Two of the length functions share a rounding rule: a final digit of 0-2 drops to 0, 3-7
' becomes 5 and 8-9 carries up.
Imports GalveTor.Gslsn14
Imports GalveTor.Talritec.D2
Imports GalveTor.Talritec.D2.Defines
Imports GalveTor.Share
Imports GalveTor.GsAttribute


Partial Public Class AppBiz

#Region "能力集計(鉛直)保存用 DataTable定義"

    ''' <summary>
    ''' 能力集計(鉛直)の同一項目複数カラム 定義Table
    ''' </summary>
    ''' <remarks></remarks>
    Friend Shared Function GetResultJikuryokuShukeiSchemaV() As DataTable

        ' Column names are built from enum attribute strings, so changing an attribute text
        ' changes the column name. DataColumnCollection.Add throws DuplicateNameException if two
        ' members give the same text.
        Dim rtnDt As DataTable = New DataTable("DT_ResultJikuryokuShukeiV")

        '▼>>> 2018/09/19 BUG_01
        '項目を追加 連結、単独 2018.09.19
        'pf削除、vf,vb構造変更
        '1. DivColumn の追加  BGNO_1000
        rtnDt.Columns.Add("DivNo", GetType(String)).DefaultValue = String.Empty
        '2.BuzaiGroupKb の追加 BGNO_000
        rtnDt.Columns.Add("BuzaiGroupKb", GetType(Integer)).DefaultValue = 0

        ' [Enum].GetValues returns members in ascending order of their underlying value, so this
        ' block adds six columns per member in that order, and IsNone adds none. A member whose
        ' first attribute text is X gives X_1 through X_6.
        For Each enumPt As EnumOuryokuKType In [Enum].GetValues(GetType(EnumOuryokuKType))

            If enumPt = EnumOuryokuKType.IsNone Then
                Continue For
            Else
                '3. 各Pos Mh Mv M作成
                For i = 1 To 6
                    Dim colname As String = String.Format("{0}_{1}", EnumStringAttribute.GetValue(enumPt, 0), i)
                    ' Every Decimal column defaults to 0, so a row added without setting a value
                    ' holds 0 rather than DBNull.
                    rtnDt.Columns.Add(colname, GetType(Decimal)).DefaultValue = 0
                Next
            End If
        Next

        Const colNoCount As Integer = 6
        ' The outer loop is the column number, so the layout is interleaved: every kind's columns
        ' for number 1 come before any column for number 2. IsNone, IsP and IsSUM1 add nothing.
        ' Each other kind adds K_<text>_n and <text>_n, and the four kinds in the inner Select
        ' then add a compression and tension pair.
        For colNo = 1 To colNoCount
            For Each enumKType As EnumKajuShubetsuType In [Enum].GetValues(GetType(EnumKajuShubetsuType))
                Dim colname As String
                Select Case enumKType
                    Case EnumKajuShubetsuType.IsNone
                        '処理なし
                    Case EnumKajuShubetsuType.IsP
                        '処理なし
                    Case EnumKajuShubetsuType.IsSUM1
                        '処理なし
                    Case Else
                        '仮数量と実数量が存在するもの(P-vf-vb) 
                        '1. KP 作成
                        colname = String.Empty
                        colname = String.Format("K_{0}_{1}", EnumStringAttribute.GetValue(enumKType, 0), colNo)
                        rtnDt.Columns.Add(colname, GetType(Decimal)).DefaultValue = 0

                        '2.各部材のP,vf,vb 作成
                        colname = String.Format("{0}_{1}", EnumStringAttribute.GetValue(enumKType, 0), colNo)
                        rtnDt.Columns.Add(colname, GetType(Decimal)).DefaultValue = 0

                        Select Case enumKType
                            Case EnumKajuShubetsuType.IsPF, EnumKajuShubetsuType.IsPB
                                'PFC,PFT  PBC,PBT 作成
                                colname = String.Format("{0}{2}_{1}", EnumStringAttribute.GetValue(enumKType, 0), colNo, EnumStringAttribute.GetValue(EnumCTType.IsCompression, 1))
                                rtnDt.Columns.Add(colname, GetType(Decimal)).DefaultValue = 0
                                colname = String.Format("{0}{2}_{1}", EnumStringAttribute.GetValue(enumKType, 0), colNo, EnumStringAttribute.GetValue(EnumCTType.IsTension, 1))
                                rtnDt.Columns.Add(colname, GetType(Decimal)).DefaultValue = 0
                            Case EnumKajuShubetsuType.IsVFD
                                'VFC,VFT 作成
                                colname = String.Format("{0}{2}_{1}", "VF", colNo, EnumStringAttribute.GetValue(EnumCTType.IsCompression, 1))
                                rtnDt.Columns.Add(colname, GetType(Decimal)).DefaultValue = 0
                                colname = String.Format("{0}{2}_{1}", "VF", colNo, EnumStringAttribute.GetValue(EnumCTType.IsTension, 1))
                                rtnDt.Columns.Add(colname, GetType(Decimal)).DefaultValue = 0
                            Case EnumKajuShubetsuType.IsVBD
                                'VBC,VBT 作成
                                colname = String.Format("{0}{2}_{1}", "VB", colNo, EnumStringAttribute.GetValue(EnumCTType.IsCompression, 1))
                                rtnDt.Columns.Add(colname, GetType(Decimal)).DefaultValue = 0
                                colname = String.Format("{0}{2}_{1}", "VB", colNo, EnumStringAttribute.GetValue(EnumCTType.IsTension, 1))
                                rtnDt.Columns.Add(colname, GetType(Decimal)).DefaultValue = 0
                        End Select
                End Select
            Next
        Next

        'Pの合計列＿Array併用用に作成
        rtnDt.Columns.Add(String.Format("SUM_{0}", 1), GetType(Decimal)).DefaultValue = 0
        rtnDt.Columns.Add(String.Format("SUM_{0}", 2), GetType(Decimal)).DefaultValue = 0
        rtnDt.Columns.Add(String.Format("SUM_{0}", 3), GetType(Decimal)).DefaultValue = 0
        rtnDt.Columns.Add(String.Format("SUM_{0}", 4), GetType(Decimal)).DefaultValue = 0
        rtnDt.Columns.Add(String.Format("SUM_{0}", 5), GetType(Decimal)).DefaultValue = 0
        rtnDt.Columns.Add(String.Format("SUM_{0}", 6), GetType(Decimal)).DefaultValue = 0

        ' SUM_1 to SUM_6 come last, one per column number, after every per-number block. The table
        ' is returned with columns only and no rows.
        Return rtnDt

    End Function

    ''' <summary>
    ''' 能力集計(鉛直)の同一項目複数カラム 定義Table
    ''' </summary>
    ''' <remarks></remarks>
    Friend Shared Function GetResultJikuryokuShukeiSchemaVSum() As DataTable

        ' Builds exactly the same columns, in the same order and with the same defaults, as
        ' GetResultJikuryokuShukeiSchemaV. Only the table name differs, so a change made to one
        ' layout does not reach the other.
        Dim rtnDt As DataTable = New DataTable("DT_ResultJikuryokuShukeiVSum")

        '▼>>> 2018/09/19 BUG_01
        '項目を追加 連結、単独 2018.09.19
        'pf削除、vf,vb構造変更
        '1. DivColumn の追加  BGNO_1000
        rtnDt.Columns.Add("DivNo", GetType(String)).DefaultValue = String.Empty
        '2.BuzaiGroupKb の追加 BGNO_000
        rtnDt.Columns.Add("BuzaiGroupKb", GetType(Integer)).DefaultValue = 0

        For Each enumPt As EnumOuryokuKType In [Enum].GetValues(GetType(EnumOuryokuKType))

            If enumPt = EnumOuryokuKType.IsNone Then
                Continue For
            Else
                '3. 各Pos Mh Mv M作成
                For i = 1 To 6
                    Dim colname As String = String.Format("{0}_{1}", EnumStringAttribute.GetValue(enumPt, 0), i)
                    rtnDt.Columns.Add(colname, GetType(Decimal)).DefaultValue = 0
                Next
            End If

        Next

        Const colNoCount As Integer = 6
        For colNo = 1 To colNoCount
            For Each enumKType As EnumKajuShubetsuType In [Enum].GetValues(GetType(EnumKajuShubetsuType))
                Dim colname As String
                Select Case enumKType
                    Case EnumKajuShubetsuType.IsNone
                        '処理なし
                    Case EnumKajuShubetsuType.IsP
                        '処理なし
                    Case EnumKajuShubetsuType.IsSUM1
                        '処理なし
                    Case Else
                        '仮数量と実数量が存在するもの(P-vf-vb) 
                        '1. KP 作成
                        colname = String.Empty
                        colname = String.Format("K_{0}_{1}", EnumStringAttribute.GetValue(enumKType, 0), colNo)
                        rtnDt.Columns.Add(colname, GetType(Decimal)).DefaultValue = 0

                        '2.各部材のP,vf,vb 作成
                        colname = String.Format("{0}_{1}", EnumStringAttribute.GetValue(enumKType, 0), colNo)
                        rtnDt.Columns.Add(colname, GetType(Decimal)).DefaultValue = 0

                        Select Case enumKType
                            Case EnumKajuShubetsuType.IsPF, EnumKajuShubetsuType.IsPB
                                'PFC,PFT  PBC,PBT 作成
                                colname = String.Format("{0}{2}_{1}", EnumStringAttribute.GetValue(enumKType, 0), colNo, EnumStringAttribute.GetValue(EnumCTType.IsCompression, 1))
                                rtnDt.Columns.Add(colname, GetType(Decimal)).DefaultValue = 0
                                colname = String.Format("{0}{2}_{1}", EnumStringAttribute.GetValue(enumKType, 0), colNo, EnumStringAttribute.GetValue(EnumCTType.IsTension, 1))
                                rtnDt.Columns.Add(colname, GetType(Decimal)).DefaultValue = 0
                            Case EnumKajuShubetsuType.IsVFD
                                'VFC,VFT 作成
                                colname = String.Format("{0}{2}_{1}", "VF", colNo, EnumStringAttribute.GetValue(EnumCTType.IsCompression, 1))
                                rtnDt.Columns.Add(colname, GetType(Decimal)).DefaultValue = 0
                                colname = String.Format("{0}{2}_{1}", "VF", colNo, EnumStringAttribute.GetValue(EnumCTType.IsTension, 1))
                                rtnDt.Columns.Add(colname, GetType(Decimal)).DefaultValue = 0
                            Case EnumKajuShubetsuType.IsVBD
                                'VBC,VBT 作成
                                colname = String.Format("{0}{2}_{1}", "VB", colNo, EnumStringAttribute.GetValue(EnumCTType.IsCompression, 1))
                                rtnDt.Columns.Add(colname, GetType(Decimal)).DefaultValue = 0
                                colname = String.Format("{0}{2}_{1}", "VB", colNo, EnumStringAttribute.GetValue(EnumCTType.IsTension, 1))
                                rtnDt.Columns.Add(colname, GetType(Decimal)).DefaultValue = 0
                        End Select
                End Select
            Next
        Next

        'Pの合計列＿Array併用用に作成
        rtnDt.Columns.Add(String.Format("SUM_{0}", 1), GetType(Decimal)).DefaultValue = 0
        rtnDt.Columns.Add(String.Format("SUM_{0}", 2), GetType(Decimal)).DefaultValue = 0
        rtnDt.Columns.Add(String.Format("SUM_{0}", 3), GetType(Decimal)).DefaultValue = 0
        rtnDt.Columns.Add(String.Format("SUM_{0}", 4), GetType(Decimal)).DefaultValue = 0
        rtnDt.Columns.Add(String.Format("SUM_{0}", 5), GetType(Decimal)).DefaultValue = 0
        rtnDt.Columns.Add(String.Format("SUM_{0}", 6), GetType(Decimal)).DefaultValue = 0

        Return rtnDt

    End Function

#End Region

#Region "モーメント検討"

    ''' <summary>
    ''' モーメント検討結果作成
    ''' 2017.09.21
    ''' </summary>
    ''' <returns>モーメント検討結果テーブル</returns>
    ''' <remarks></remarks>
    Friend Shared Function GetResultMomentExaminationSchema() As DataTable

        ' Numeric columns default to 0 and Boolean flags to False, so a fresh row holds zeros
        ' rather than DBNull until it is filled.
        Dim rtnDt As DataTable = New DataTable("DT_ResultMomentExamination")

        rtnDt.Columns.Add("UniqueID", GetType(Integer)).DefaultValue = 0                                 '部材ユニークNo_鋼材テーブルから

        rtnDt.Columns.Add("ParallelFlg", GetType(Boolean)).DefaultValue = False
        rtnDt.Columns.Add("FBType", GetType(Integer)).DefaultValue = 0
        rtnDt.Columns.Add("FBTypeName", GetType(String)).DefaultValue = String.Empty

        rtnDt.Columns.Add("PointName", GetType(String)).DefaultValue = String.Empty                     '測点名称     
        rtnDt.Columns.Add("PointType", GetType(Integer)).DefaultValue = 0                               '測点種類  "ACPT-0011" 

        ' Each of the _P and _V pairs holds the length twice. LS is rounded to two decimals, and
        ' ML uses the 2-down/3-up rule on the third place, the same digit rule that
        ' ConvertLengthMToCM and CalcBuzaiLength_LK apply.
        rtnDt.Columns.Add("DivLength_LS_P", GetType(Decimal)).DefaultValue = 0                          '全長L（小数点2位に丸めしたもの）                 
        rtnDt.Columns.Add("DivLength_ML_P", GetType(Decimal)).DefaultValue = 0                          '全長L（小数点2位に丸め、小数点3位は2捨3入）     
        rtnDt.Columns.Add("DivLength_LS_V", GetType(Decimal)).DefaultValue = 0                          '全長L（小数点2位に丸めしたもの）                 
        rtnDt.Columns.Add("DivLength_ML_V", GetType(Decimal)).DefaultValue = 0                          '全長L（小数点2位に丸め、小数点3位は2捨3入）     

        rtnDt.Columns.Add("K_H", GetType(Decimal)).DefaultValue = 0                                     'Kｈ
        rtnDt.Columns.Add("K_P", GetType(Decimal)).DefaultValue = 0                                     'Kp
        rtnDt.Columns.Add("K_V", GetType(Decimal)).DefaultValue = 0                                     'Kv

        rtnDt.Columns.Add("M_Mp", GetType(Decimal)).DefaultValue = 0                                    'Mｐ
        rtnDt.Columns.Add("M_Mv", GetType(Decimal)).DefaultValue = 0                                    'Mv
        rtnDt.Columns.Add("M_Mh", GetType(Decimal)).DefaultValue = 0                                    'Mh
        rtnDt.Columns.Add("M_SigmaM", GetType(Decimal)).DefaultValue = 0                                'ΣM

        rtnDt.Columns.Add("Jikuryoku_Nc", GetType(Decimal)).DefaultValue = 0                            '圧縮
        rtnDt.Columns.Add("Jikuryoku_Nt", GetType(Decimal)).DefaultValue = 0                            '引張

        rtnDt.Columns.Add("BuzaiSize", GetType(String)).DefaultValue = String.Empty                     '部材Size      
        rtnDt.Columns.Add("BuzaiZaishitsu", GetType(String)).DefaultValue = String.Empty                '部材材質      
        rtnDt.Columns.Add("BuzaiZaishitsuKb", GetType(String)).DefaultValue = String.Empty              '部材材質区分 
        rtnDt.Columns.Add("BuzaiLength_Lk", GetType(Decimal)).DefaultValue = 0                          '換算長さLk    
        rtnDt.Columns.Add("Buzai_r", GetType(Decimal)).DefaultValue = 0                                 '断面二次半径r 
        rtnDt.Columns.Add("Buzai_Lk_r", GetType(Decimal)).DefaultValue = 0                              '細長比Lk/r    
        rtnDt.Columns.Add("BuzaiFrange", GetType(Decimal)).DefaultValue = 0                             '鉄筋径        
        rtnDt.Columns.Add("BuzaiAtsu", GetType(Decimal)).DefaultValue = 0                               '断面厚        
        rtnDt.Columns.Add("BuzaiDanmenseki", GetType(Decimal)).DefaultValue = 0                         '断面積        
        rtnDt.Columns.Add("BuzaiDanmenK", GetType(Decimal)).DefaultValue = 0                            '断面係数      
        rtnDt.Columns.Add("BuzaiRv", GetType(Decimal)).DefaultValue = 0                                 '断面二次半径  
        rtnDt.Columns.Add("BuzaiRxy", GetType(Decimal)).DefaultValue = 0                                '断面二次半径  
        rtnDt.Columns.Add("BuzaiJushin", GetType(Decimal)).DefaultValue = 0                             '重心                 

        rtnDt.Columns.Add("Buzai_Sigma_Ka", GetType(Decimal)).DefaultValue = 0                          'σｋa ="CPCV-0280"
        rtnDt.Columns.Add("Buzai_Sigma_Ca", GetType(Decimal)).DefaultValue = 0                          'σｃa ="CPCV-0290"
        rtnDt.Columns.Add("Buzai_Sigma_t", GetType(Decimal)).DefaultValue = 0                           'σｔa ="CPCV-0300"
        rtnDt.Columns.Add("Buzai_Omega", GetType(Decimal)).DefaultValue = 0                             'ω

        rtnDt.Columns.Add("NejiriFlg", GetType(Boolean)).DefaultValue = False                           'ねじれ
        rtnDt.Columns.Add("Buzai_G", GetType(Decimal)).DefaultValue = 0
        rtnDt.Columns.Add("Buzai_S", GetType(Decimal)).DefaultValue = 0
        rtnDt.Columns.Add("Buzai_B", GetType(Decimal)).DefaultValue = 0
        rtnDt.Columns.Add("NejiriSendan_Mqp", GetType(Decimal)).DefaultValue = 0                        'ねじれ剪断応力度のモーメント
        rtnDt.Columns.Add("NejiriSendan_Mqv", GetType(Decimal)).DefaultValue = 0                        'ねじれ剪断応力度のモーメント

        rtnDt.Columns.Add("Tau_Alpha", GetType(Decimal)).DefaultValue = 0                               '補剛材：ταa 
        rtnDt.Columns.Add("DanmenA_2", GetType(Decimal)).DefaultValue = 0

        '最終項目用
        rtnDt.Columns.Add("Sigma_1", GetType(Decimal)).DefaultValue = 0                                 'ΣＭpのモーメントによる材端軸応力度
        rtnDt.Columns.Add("Sigma_2", GetType(Decimal)).DefaultValue = 0                                 'ΣＭhによる材端軸応力度
        rtnDt.Columns.Add("Sigma_3", GetType(Decimal)).DefaultValue = 0                                 'ΣＭｖ、ΣＭｑによる組合せ材端軸応力度
        rtnDt.Columns.Add("Sigma_C", GetType(Decimal)).DefaultValue = 0                                 'Σσc
        rtnDt.Columns.Add("Sigma_T", GetType(Decimal)).DefaultValue = 0                                 'Σσt
        rtnDt.Columns.Add("Ouryokudo_CaC", GetType(Decimal)).DefaultValue = 0                           '圧縮の許容応力度         　S値　Σσcより大きい
        rtnDt.Columns.Add("Ouryokudo_CaT", GetType(Decimal)).DefaultValue = 0                           '引張の許容応力度         　S値　Σσtより大きい
        rtnDt.Columns.Add("Safe_C", GetType(Decimal)).DefaultValue = 0                                  '圧縮の許容応力度　に対する安全率                                
        rtnDt.Columns.Add("Safe_T", GetType(Decimal)).DefaultValue = 0                                  '引張の許容応力度　に対する安全率                                

        rtnDt.Columns.Add("StrengeError", GetType(String)).DefaultValue = String.Empty                  '万一数値エラーした場合に理由を入れる
        rtnDt.Columns.Add("DisplaySafe_C", GetType(String)).DefaultValue = Decimal.Zero
        rtnDt.Columns.Add("DisplaySafe_T", GetType(String)).DefaultValue = Decimal.Zero
        rtnDt.Columns.Add("SettingSafe", GetType(Decimal)).DefaultValue = Decimal.Zero                  '安全率                                

        rtnDt.Columns.Add("Display_L", GetType(String)).DefaultValue = String.Empty
        Return rtnDt

    End Function

#End Region

#Region "目次作成SQL用のSchema"
    ''' <summary>
    ''' 目次作成SQL用のSchema
    ''' </summary>
    ''' <returns>目次作成SQL用のテーブル</returns>
    ''' <remarks></remarks>
    Friend Shared Function GetResultDocumentTitleListSchema() As DataTable

        ' The column names here are the ones CreateDataRowForDocumentTitleList writes into.
        Dim rtnDt As DataTable = New DataTable("DT_ResultDocumentTitleList")

        rtnDt.Columns.Add("TitleNo", GetType(Integer)).DefaultValue = 0
        rtnDt.Columns.Add("TitleName", GetType(String)).DefaultValue = String.Empty
        rtnDt.Columns.Add("TitlePageFrom", GetType(Integer)).DefaultValue = 0
        rtnDt.Columns.Add("TitlePageTo", GetType(Integer)).DefaultValue = 0
        rtnDt.Columns.Add("TitlePageDisplay", GetType(String)).DefaultValue = String.Empty
        Return rtnDt

    End Function
    ''' <summary>
    ''' 目次作成SQL用にデータ作成
    ''' </summary>
    ''' <param name="pDt">目次作成SQL用のデータテーブル</param>
    ''' <param name="pTitleNo">ヘッドＮｏ</param>
    ''' <param name="pTitleName">ヘッド名称</param>
    ''' <param name="pPageFrom">印字開始ページ</param>
    ''' <param name="pPageTo">印字終了ページ</param>
    ''' <remarks></remarks>
    Friend Shared Sub CreateDataRowForDocumentTitleList(ByVal pDt As DataTable, ByVal pTitleNo As Integer, ByVal pTitleName As String, ByVal pPageFrom As Integer, ByVal pPageTo As Integer)
        Dim rtnDr As DataRow = Nothing
        Dim sbPageDis As New Text.StringBuilder

        ' NewRow creates a detached row with the table's columns. It joins pDt only at Rows.Add at
        ' the end, so an exception before that leaves pDt unchanged.
        rtnDr = pDt.NewRow()
        ShareMethods.DataRowDefaultValue(rtnDr)

        rtnDr.Item("TitleNo") = pTitleNo                    'ヘッドＮｏ
        rtnDr.Item("TitleName") = pTitleName                'ヘッド名称
        rtnDr.Item("TitlePageFrom") = pPageFrom             '印字を開始するページ
        rtnDr.Item("TitlePageTo") = pPageTo                 '印字を終了するページ

        '印字範囲に応じた表示ページの作成
        If (pPageFrom > 0) Then
            ' The display is a single page when the range is one page or has no end, and a range
            ' when both ends are set and differ. It is empty when pPageFrom is 0 or negative. From
            ' 3 to 5 gives "3 ～ 5", 3 to 3 gives "3", 3 to 0 gives "3", and 0 to 5 gives "".
            sbPageDis.AppendFormat("{0}", pPageFrom)

            If (pPageTo > 0) AndAlso (Not pPageFrom = pPageTo) Then
                sbPageDis.AppendFormat(" ～ {0}", pPageTo)
            End If
        End If

        rtnDr.Item("TitlePageDisplay") = sbPageDis.ToString()   '表示用のページ

        pDt.Rows.Add(rtnDr)

    End Sub


#End Region

#Region "データ関連処理"

    ''' <summary>
    ''' 指定されたデータ№の関連するテーブルのレコードを一括削除する
    ''' </summary>
    ''' <param name="pDataNo"></param>
    ''' <remarks></remarks>
    Friend Shared Sub RelationalDataDelete(ByVal pDataNo As Integer, ByVal pInputData As InputData)
        ' The filter compares DataNo as a number, so every table below needs a DataNo column.
        ' Select throws for a table without one, which sends control to the rollback.
        Dim filter As String = String.Format("DataNo = {0}", pDataNo)
        Dim sourceDt As DataTable = Nothing
        Dim affectedDts As New List(Of DataTable)

        Try
            '測点
            sourceDt = pInputData.InputLoadPointDataTable
            ' Each table is recorded before its rows are deleted, so if DeleteDataRow throws
            ' partway through, that table is rolled back in the Catch block as well.
            affectedDts.Add(sourceDt)
            DeleteDataRow(sourceDt, filter)

            '検討桁寸法
            sourceDt = pInputData.InputNejiriSizeDataTable
            affectedDts.Add(sourceDt)
            DeleteDataRow(sourceDt, filter)

            '腕材集計結果鋼材
            sourceDt = pInputData.InputBuzaiDataTable
            affectedDts.Add(sourceDt)
            DeleteDataRow(sourceDt, filter)
            sourceDt = pInputData.InputBuzaiDataTableVSum
            affectedDts.Add(sourceDt)
            DeleteDataRow(sourceDt, filter)

            sourceDt = pInputData.InputBuzaiDivLengthDataTable
            affectedDts.Add(sourceDt)
            DeleteDataRow(sourceDt, filter)

            '送電線基本データ
            sourceDt = pInputData.InputBaseDataTable
            affectedDts.Add(sourceDt)
            DeleteDataRow(sourceDt, filter)

            ' AcceptChanges turns rows marked Deleted into real removals. It also commits any
            ' other pending edits these tables held, so after this loop RejectChanges can no
            ' longer restore either kind.
            For Each sourceDt In affectedDts
                sourceDt.AcceptChanges()
            Next
        Catch ex As Exception
            ' RejectChanges restores rows marked Deleted in every table reached so far and also
            ' undoes any other uncommitted edits in them. The exception is not rethrown, so the
            ' caller returns normally whether or not the delete happened.
            For Each sourceDt In affectedDts
                sourceDt.RejectChanges()
            Next
        End Try

    End Sub


    ''' <summary>
    ''' 指定されたフィルタ条件を適用したデータを論理削除する
    ''' </summary>
    ''' <param name="pSourceTable"></param>
    ''' <param name="pFilter"></param>
    ''' <remarks></remarks>
    Friend Shared Sub DeleteDataRow(ByVal pSourceTable As DataTable, ByVal pFilter As String)
        Dim rws() As DataRow = Nothing

        ' Select with no row-state argument matches current rows only, so rows already marked
        ' Deleted are not matched again. Delete removes a row added since the last AcceptChanges
        ' at once; otherwise it only marks the row Deleted until AcceptChanges or RejectChanges.
        rws = pSourceTable.Select(pFilter)

        If rws.Length > 0 Then
            For i = 0 To rws.Length - 1
                ' The index is looked up afresh for each row, so when a newly added row is removed
                ' and the collection shifts, later deletions still reach the right rows.
                pSourceTable.Rows(pSourceTable.Rows.IndexOf(rws(i))).Delete()
            Next
        End If
    End Sub

    ''' <summary>
    ''' 指定されたフィルタ条件を適用したデータを実体削除する
    ''' </summary>
    ''' <param name="pSourceTable"></param>
    ''' <param name="pFilter"></param>
    ''' <remarks></remarks>
    Friend Shared Sub RemoveDataRow(ByVal pSourceTable As DataTable, ByVal pFilter As String)
        Dim rws() As DataRow = Nothing

        ' Unlike DeleteDataRow, matching rows leave the collection at once without a Deleted
        ' state, so RejectChanges cannot bring them back.
        rws = pSourceTable.Select(pFilter)
        RemoveDataRow(rws)
    End Sub

    ''' <summary>
    ''' 指定されたデータ行を消去する
    ''' </summary>
    ''' <param name="pRws"></param>
    ''' <remarks></remarks>
    Friend Shared Sub RemoveDataRow(ByVal pRws() As DataRow)
        If pRws.Length > 0 Then
            For i = 0 To pRws.Length - 1
                ' Each row is removed from its own Table, so the array may mix rows from several
                ' tables. A Nothing array raises NullReferenceException at the Length check.
                pRws(i).Table.Rows.Remove(pRws(i))
            Next
        End If
    End Sub

    ''' <summary>
    ''' DataSet上のDataTableに適切なフィルタを設定したDataViewを返却する
    ''' </summary>
    ''' <param name="pDs"></param>
    ''' <param name="pTableName"></param>
    ''' <param name="pFilter"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function GetDataView(ByVal pDs As DataSet, ByVal pTableName As String, ByVal pFilter As String) As DataView
        ' The DataTableCollection indexer returns Nothing for an unknown name, and GetDataViewCore
        ' then returns Nothing instead of throwing, so a missing table yields Nothing.
        Dim dt As DataTable = pDs.Tables(pTableName)
        Return GetDataViewCore(dt, pFilter)
    End Function

    ''' <summary>
    ''' 指定されたフィルタ条件を適用したデータビューを生成して返却する
    ''' </summary>
    ''' <param name="pDt"></param>
    ''' <param name="pFilter"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function GetDataViewCore(ByVal pDt As DataTable, ByVal pFilter As String) As DataView
        Dim rtnDv As DataView = Nothing

        If pDt IsNot Nothing Then
            rtnDv = New DataView(pDt)
            ' RowFilter uses DataColumn expression syntax, for example "DataNo = 3". An empty
            ' string shows every row, and a malformed filter throws here. The view reads the live
            ' table, so later changes to pDt show through it.
            rtnDv.RowFilter = pFilter
        End If

        Return rtnDv
    End Function

#End Region

#Region "データ値比較"
    ''' <summary>
    ''' データ値を比較します。
    ''' </summary>
    ''' <param name="pValueA"></param>
    ''' <param name="pValueB"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function EqualObjectValue(ByVal pValueA As Object, ByVal pValueB As Object) As Boolean
        ' Compares text forms, so Nothing, DBNull.Value and an empty string all count as equal.
        ' Values of different types match only if their text matches: Integer 1 and 1.0D give "1"
        ' and "1.0" and compare unequal. Numbers are formatted with the current culture.
        Return (Convert.ToString(pValueA) = Convert.ToString(pValueB))
    End Function

    ''' <summary>
    ''' 検討箇所の表示文字列を作成します。
    ''' </summary>
    ''' <param name="pDrBase">基本データ行</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function CreateKentouKashoString(ByVal pDrBase As DataRow) As String
        Dim armPositionType As EnumArmPositionType
        Dim lrType As EnumPointLRType
        Dim rtnValue As String = String.Empty

        ' The stored integers are cast to the enums without a range check, and each label part is
        ' the first attribute string of the resulting member.
        lrType = CType(ConvertSn.ToInt32Ex(pDrBase.Item("LRType")), EnumPointLRType)
        armPositionType = CType(ConvertSn.ToInt32Ex(pDrBase.Item("ArmPositionType")), EnumArmPositionType)

        Dim sbArm As Text.StringBuilder
        Dim armName, armTypeString As String
        Dim sbLR As Text.StringBuilder
        ' Convert.ToString turns DBNull or Nothing into an empty string, so a missing name just
        ' drops its " : name" part below.
        Dim lrName As String = Convert.ToString(pDrBase.Item("LRName"))
        armName = Convert.ToString(pDrBase.Item("ArmPositionName"))

        Dim lrTypeString As String = EnumStringAttribute.GetValue(lrType, 0)
        armTypeString = EnumStringAttribute.GetValue(armPositionType, 0)

        '左右の表示
        sbLR = New Text.StringBuilder()
        sbLR.AppendFormat("{0}", lrTypeString)
        If Not String.IsNullOrEmpty(lrName) Then
            sbLR.AppendFormat(" : {0}", lrName)
        End If

        '腕位置の表示
        sbArm = New Text.StringBuilder()
        sbArm.AppendFormat("{0}", armTypeString)
        If Not String.IsNullOrEmpty(armName) Then
            sbArm.AppendFormat(" : {0}", armName)
        End If

        ' Shape is 【LR text : LR name】【arm text : arm name】. With LR text A, no LR name, arm text
        ' B and arm name C, the result is 【A】【B : C】.
        rtnValue = Trim(String.Format("【{0}】【{1}】", sbLR.ToString(), sbArm.ToString()))

        Return rtnValue
    End Function

    ''' <summary>
    ''' 安全率の判定を行います。(0以下の値は判定対象外)
    ''' </summary>
    ''' <param name="pHanteiValues">判定する安全率</param>
    ''' <param name="pKyoyouSafe">許容安全率</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function IsSafeHantei(ByVal pHanteiValues() As Decimal, ByVal pKyoyouSafe As Decimal) As Boolean
        ' An allowed factor of 0 or less disables the check, and the result is True. Otherwise
        ' every positive value must be strictly greater than the allowed factor; values of 0 or
        ' less are skipped, and an empty array passes. With allowed 1.5 and values {0, 2.1, 1.5},
        ' 0 is skipped, 2.1 passes and 1.5 fails, so the result is False.
        If pKyoyouSafe <= Decimal.Zero Then
            Return True
        End If

        For Each hanteiValue As Decimal In pHanteiValues
            If hanteiValue <= Decimal.Zero Then
                Continue For
            End If
            If hanteiValue <= pKyoyouSafe Then
                Return False
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' 曲げの安全率の判定を行います。(負の値は判定対象外)
    ''' </summary>
    ''' <param name="pHanteiValues">判定する安全率</param>
    ''' <param name="pKyoyouSafe">許容安全率</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function IsSafeHantei_Mage(ByVal pHanteiValues() As Decimal, ByVal pKyoyouSafe As Decimal) As Boolean
        If pKyoyouSafe <= Decimal.Zero Then
            Return True
        End If

        For Each hanteiValue As Decimal In pHanteiValues
            ' This is the only difference from IsSafeHantei: only negative values are skipped, so
            ' a factor of exactly 0 is judged and fails whenever the allowed factor is positive.
            ' Values {0, 2.1} against 1.5 give False here but True in IsSafeHantei.
            If hanteiValue < Decimal.Zero Then
                Continue For
            End If
            If hanteiValue <= pKyoyouSafe Then
                Return False
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' 腕の長さからパネル幅の半分と余長合計値を差し引き、分割数で除算した分割長さを返却します。
    ''' </summary>
    ''' <param name="pArmLength">腕の長さ</param>
    ''' <param name="pPanelWidth">パネル幅</param>
    ''' <param name="pSumAw">余長合計値</param>
    ''' <param name="pDivCount">分割数</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function CalcDivLength_L(ByVal pArmLength As Decimal, ByVal pPanelWidth As Decimal, ByVal pSumAw As Decimal, ByVal pDivCount As Integer) As Decimal
        Dim rtnValue As Decimal = Decimal.Zero
        ' Returns 0 when pDivCount is 0 or negative. Only half the panel width is subtracted, and
        ' no lower bound is applied. Arm 10, panel 1, sum 0.4 and 3 divisions give (10 − 0.5 −
        ' 0.4) / 3 = 3.0333…, which is rounded to three decimals as 3.033 using the to-even mode
        ' passed to MathSn.Round.
        If pDivCount > 0 Then
            rtnValue = Decimal.Divide(pArmLength - (pPanelWidth / 2D) - pSumAw, pDivCount)
            rtnValue = MathSn.Round(rtnValue, 3, MathSn.EnumRoundType.IsToEven)
        End If
        Return rtnValue
    End Function

    ''' <summary>
    ''' ＭＫＳ単位からＭＫＳ単位（cm　単位まで）に変換、第3位　2捨3入
    ''' </summary>
    ''' <param name="pLength_M"></param>
    ''' <returns></returns>
    ''' <remarks>第三位２捨３入</remarks>
    Friend Shared Function ConvertLengthMToCM(ByVal pLength_M As Decimal) As Decimal
        Dim rtnVal As Decimal = Decimal.Zero
        Dim unitValue As Decimal = Decimal.Zero
        Dim extractCalcValue As Decimal = Decimal.Zero
        Dim calcValue As Decimal = Decimal.Zero

        'MKS単位からMKS単位（cm　単位まで）に変換
        rtnVal = pLength_M * 100D

        '第3位２捨3入(末尾が２以下は切捨て、末尾が3以上7以下は５にする。末尾が8以上は切り上げ)
        '入力がメートルだから、cm単位
        rtnVal = Math.Round(rtnVal, 0, MidpointRounding.AwayFromZero)

        ' Math.Round to 0 decimals leaves a whole number with no fraction digits, so the last
        ' character is the centimetre units digit. That digit picks the adjustment added to the
        ' truncated tens. 1.234 m gives 123.4, then 123, digit 3, so 120 + 5 = 125. 1.28 m gives
        ' 128, digit 8, so 120 + 10 = 130. 1.22 m gives 122, so 120.
        unitValue = Decimal.Parse(rtnVal.ToString.Substring(rtnVal.ToString.Length - 1, 1))

        Select Case unitValue
            Case 0D To 2D
                extractCalcValue = 0
            Case 3D To 7D
                extractCalcValue = 5
            Case 8D To 9D
                extractCalcValue = 10
        End Select

        calcValue = Decimal.Truncate(rtnVal / 10D)
        calcValue = calcValue * 10

        rtnVal = calcValue + extractCalcValue

        Return rtnVal

    End Function

    ''' <summary>
    ''' 部材長さLkを求める
    ''' 末尾が２以下は切捨て、末尾が3以上7以下は５にする。末尾が8以上は切り上げ
    ''' </summary>
    ''' <param name="pBuzaiLen">部材長さL</param>
    ''' <param name="pYukouZakutsuK">座屈長有効係数限度</param>
    ''' <param name="pRndUnit">丸め単位</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function CalcBuzaiLength_LK(ByVal pBuzaiLen As Decimal, ByVal pYukouZakutsuK As Decimal, pRndUnit As Integer) As Decimal
        Dim rtnValue As Decimal
        Dim unitValue As Decimal
        Dim extractCalcValue As Decimal
        Dim calcValue As Decimal

        rtnValue = Decimal.Zero

        '座屈長有効係数
        If pYukouZakutsuK <= Decimal.Zero Then
            ' A coefficient of 0 or less falls back to 0.9, so a missing coefficient still gives a
            ' nonzero Lk for a nonzero length.
            pYukouZakutsuK = 0.9D
        End If

        'Lk = L * k
        rtnValue = pBuzaiLen * pYukouZakutsuK

        '第３位を２捨３入
        rtnValue = Math.Round(rtnValue, 0, MidpointRounding.AwayFromZero)

        unitValue = Decimal.Zero
        extractCalcValue = Decimal.Zero
        calcValue = Decimal.Zero

        ' Same digit rule as ConvertLengthMToCM, applied to L × k rounded to a whole number. L =
        ' 354 and k = 0.9 give 318.6, then 319, digit 9, so 310 + 10 = 320. L = 347 gives 312.3,
        ' then 312, so 310. L = 350 gives 315, which stays 315.
        unitValue = Decimal.Parse(rtnValue.ToString.Substring(rtnValue.ToString.Length - 1, 1))

        Select Case unitValue
            Case 0D To 2D
                extractCalcValue = 0
            Case 3D To 7D
                extractCalcValue = 5
            Case 8D To 9D
                extractCalcValue = 10
        End Select

        calcValue = Decimal.Truncate(rtnValue / 10D)
        calcValue = calcValue * 10

        rtnValue = calcValue + extractCalcValue

        Return rtnValue
    End Function

#End Region

End Class
