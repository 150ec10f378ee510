' A section report that prints one line per row of a supplied DataTable, showing tower distances,
' codes, angles and separation values. The constructor copies the table. ReportStart then writes
' dash placeholders into the first row's separation columns and binds the copy as the data source.
' FetchData runs once per record and fills the text boxes from the bound fields. Because the
' placeholders are written before binding, they reach the first printed line.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Public Class RptSList
    ''' <summary>
    ''' Replaced by the constructor's copy, so Makedt edits this copy rather than the caller's
    ''' table.
    ''' </summary>
    Private _DtKinsen As New DataTable

    '=========================================================================================
    '定数定義 
    '=========================================================================================
    '接線テーブル(TM_SETSUKU)
    Const KINSEN1_CN_NO As String = "No"           'No.
    Const KINSEN1_CN_TNO As String = "TettouNo"    '鉄塔番号(変更後)
    
    Const KINSEN1_CN_L1 As String = "L1"           'L1(m) 
    Const KINSEN1_CN_L2 As String = "L2"           'L2(m)
    Const KINSEN1_CN_L3 As String = "L3"           'L3(m)
    Const KINSEN1_CN_L4 As String = "L4"           'L4(m)
    Const KINSEN1_CN_L5 As String = "L5"           'L5(m)
    Const KINSEN1_CN_L6 As String = "L6"           'L6(m)
    Const KINSEN1_CN_L7 As String = "L7"           'L7(m)

    Const KINSEN1_CN_HENSHIN As String = "e"       '変針距離(m)
    Const KINSEN1_CN_B1 As String = "B1"           'B1(m)
    Const KINSEN1_CN_B2 As String = "B2"           'B2(m)
    Const KINSEN1_CN_B3 As String = "B3"           'B3(m)

    Const KINSEN1_CN_GAISHI As String = "gaishi"   '害止区分（変更後）
    Const KINSEN1_CN_CURVE As String = "curve"     '屈曲
    Const KINSEN1_CN_SHITA1 As String = "shita1"   '下向き角度（整数部）
    Const KINSEN1_CN_SHITA2 As String = "shita2"   '下向き角度（小数部）
    Const KINSEN1_CN_I1 As String = "I1"           'I1（害止の場合のみ）
    Const KINSEN1_CN_I2 As String = "I2"           'I2（害止の場合のみ）

    '離隔表テーブル(TM_RITUKAKU)
    Const KINSEN2_CN_NONO As String = "NoToNo"     'No～No
    Const KINSEN2_CN_H As String = "H"             'H
    Const KINSEN2_CN_S As String = "S"             'S

    Public Sub New(ByVal dt As DataTable)

        ' この呼び出しは、デザイナーで必要です。
        InitializeComponent()
        ' Copy keeps the placeholder overwrites in Makedt out of the caller's table.
        _DtKinsen = dt.Copy

    End Sub

    Private Sub RptSList_FetchData(ByVal sender As Object, ByVal eArgs As GrapeCity.ActiveReports.SectionReport.FetchEventArgs) Handles Me.FetchData

        'フィールドの設定
        '鉄塔番号(変更後)
        txtTNo.Text = Me.Fields(KINSEN1_CN_TNO).Value.ToString
        'L1(m)    
        txtL1.Text = String.Format("{0:0.0}", Me.Fields(KINSEN1_CN_L1).Value)
        'L2(m)
        txtL2.Text = String.Format("{0:0.0}", Me.Fields(KINSEN1_CN_L2).Value)
        'L3(m)
        txtL3.Text = String.Format("{0:0.0}", Me.Fields(KINSEN1_CN_L3).Value)
        'L4(m)
        txtL4.Text = String.Format("{0:0.0}", Me.Fields(KINSEN1_CN_L4).Value)
        'L5(m)
        txtL5.Text = String.Format("{0:0.0}", Me.Fields(KINSEN1_CN_L5).Value)
        'L6(m)
        txtL6.Text = String.Format("{0:0.0}", Me.Fields(KINSEN1_CN_L6).Value)
        'L7(m)
        txtL7.Text = String.Format("{0:0.0}", Me.Fields(KINSEN1_CN_L7).Value)
        '変針距離(m)
        txtHenshin.Text = String.Format("{0:0.0}", Me.Fields(KINSEN1_CN_HENSHIN).Value)
        'B1(m)
        txtB1.Text = String.Format("{0:0.0}", Me.Fields(KINSEN1_CN_B1).Value)
        'B2(m)
        txtB2.Text = String.Format("{0:0.0}", Me.Fields(KINSEN1_CN_B2).Value)
        'B3(m)      
        txtB3.Text = String.Format("{0:0.0}", Me.Fields(KINSEN1_CN_B3).Value)

        '害止区分（変更後）
        '0:K, 1:T
        txtGaishi.Text = Me.Fields(KINSEN1_CN_GAISHI).Value.ToString.Replace("0", "K").Replace("1", "T")

        '屈曲
        '0:―, 1:L, 2:R
        txtCurve.Text = Me.Fields(KINSEN1_CN_CURVE).Value.ToString.Replace("0", "―").Replace("1", "L").Replace("2", "R")

        '下向き角度 "°" "′"
        txtShita.Text = Me.Fields(KINSEN1_CN_SHITA1).Value.ToString + "°" + Me.Fields(KINSEN1_CN_SHITA2).Value.ToString + "′"

        'I1（害止の場合のみ）, I2（害止の場合のみ）
        If (Me.Fields(KINSEN1_CN_GAISHI).Value.ToString = "1") Then
            txtI1.Text = Me.Fields(KINSEN1_CN_I1).Value.ToString
            txtI2.Text = Me.Fields(KINSEN1_CN_I2).Value.ToString
        Else
            txtI1.Text = "―――"
            txtI2.Text = "―――"
        End If

        'No～No
        txtNoNo.Text = Me.Fields(KINSEN2_CN_NONO).Value.ToString
        'S
        txtS.Text = Me.Fields(KINSEN2_CN_S).Value.ToString
        'H

        '正負を付加
        If Me.Fields(KINSEN2_CN_H).Value.ToString.Contains("-") OrElse Me.Fields(KINSEN2_CN_H).Value.ToString.Contains("―――") Then
            txtH.Text = Me.Fields(KINSEN2_CN_H).Value.ToString
        Else
            txtH.Text = "+" + Me.Fields(KINSEN2_CN_H).Value.ToString
        End If

    End Sub

    ''' <summary>
    ''' Runs before any FetchData, so the placeholders in row 0 are in place when records are read.
    ''' </summary>
    Private Sub RptSList_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        'データを設定
        Makedt()

        Me.DataSource = _DtKinsen
    End Sub

    ''' <summary>
    ''' 帳票出力するためのデータ作成
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Makedt()
        ' Needs at least one row, because Rows(0) throws on an empty table. Only the first row's
        ' separation columns are overwritten; all other rows keep their values.
        _DtKinsen.Rows(0).Item(KINSEN2_CN_NONO) = "――――"
        _DtKinsen.Rows(0).Item(KINSEN2_CN_S) = "―――"
        _DtKinsen.Rows(0).Item(KINSEN2_CN_H) = "―――"

    End Sub
End Class
