' Fetches a list of notifications from a web endpoint, shows them in the grid and opens a clicked
' row's link in the browser. When the form is shown, it checks connectivity, downloads JSON
' through getNotificationList, keeps the result in dataList and binds it to the grid. The click
' handler reads that same list by row index, so the grid rows and dataList must stay in the same
' order. Any failure, or an empty list, closes the form and shows the message.
Option Explicit On
Option Strict On

Imports System.Text
Imports GrapeCity.Win.MultiRow
Imports System.Runtime.Serialization.Json

Imports GalveTor.GsData
Imports GalveTor.Share

Public NotInheritable Class NotificationListForm
    ''' <summary>通知一覧表示用のクラス</summary>
    Public Class Notification
        ''' <summary>メッセージ</summary>
        Property message As String
        ''' <summary>遷移先のURL</summary>
        Property detail_url As String
    End Class

    ''' <summary>
    ''' Stays Nothing until the Shown handler fills it; the click handler indexes it by the grid's
    ''' row index.
    ''' </summary>
    Private dataList As List(Of Notification) = Nothing

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.Icon = AppProperty.AppIcon
    End Sub

    Private Sub NotificationListForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            If ShareMethods.IsNetworkConnection = False Then
                Throw New CustomException.MyException(MessageEnum.EnumMessage.E01202, {"インターネットに接続できないため、"})
            End If
            dataList = getNotificationList()
            GcMultiRowEx1.DataSource = dataList
            ' An empty list is still bound before the exception is raised; for example, a JSON
            ' response of [] gives Count 0 and closes the form through the catch.
            If dataList.Count <= 0 Then
                Throw New CustomException.MyException(MessageEnum.EnumMessage.E01202, {"表示できる通知がないため、"})
            End If
        Catch ex As Exception
            ' The form closes first, so the error dialog appears after the form is gone.
            Me.Close()
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>通知一覧を取得する</summary>
    Private Function getNotificationList() As List(Of Notification)
        Dim rsString As String
        Dim result As List(Of Notification) = New List(Of Notification)
        ' Only WebException is turned into the offline message; a deserialization error reaches
        ' the Shown handler unchanged.
        Try
            '接続URLを取得
            Dim url As String = String.Empty
            If ShareMethods.netFunctionDebugFlag Then
                url = Constant.DEBUG_NOTIFICATION_URL
            Else
                url = Constant.NOTIFICATION_URL
            End If
            ' The same query is appended to whichever base URL the debug flag selected.
            url &= "?process=get_notification_list"
            '接続・取得
            Using wc As New System.Net.WebClient
                Dim resBytes As Byte() = wc.DownloadData(url)
                'byte型配列から文字列に変換
                rsString = System.Text.Encoding.UTF8.GetString(resBytes)
            End Using
            '文字列からデシリアライズ
            Dim ser As DataContractJsonSerializer = New DataContractJsonSerializer(GetType(List(Of Notification)))
            ' The JSON keys must match the property names message and detail_url for the values to
            ' fill in.
            Using ms As New IO.MemoryStream(Encoding.UTF8.GetBytes(rsString))
                result = DirectCast(ser.ReadObject(ms), List(Of Notification))
            End Using
        Catch ex As System.Net.WebException
            'オフライン
            Throw New CustomException.MyException(MessageEnum.EnumMessage.E01202, {"インターネットに接続できないため、"})
        End Try
        Return result
    End Function

    Private Sub GcMultiRowEx1_CellClick(sender As Object, e As CellEventArgs) Handles GcMultiRowEx1.CellClick
        Try
            ' A negative row index, as from a header cell, is skipped before the cell cast.
            If e.RowIndex < 0 Then
                Exit Sub
            End If
            'リンクの色を変える
            DirectCast(Me.GcMultiRowEx1.GetCell(e), LinkLabelCell).LinkVisited = True
            'リンク先を開く
            Dim url As String = dataList(e.RowIndex).detail_url
            Dim linkUri As Uri = Nothing
            ' Only absolute http or https URLs are launched, so an empty, relative or file: URL is
            ' ignored, although the link was already marked visited.
            If Uri.TryCreate(url, UriKind.Absolute, linkUri) AndAlso (linkUri.Scheme = Uri.UriSchemeHttp OrElse linkUri.Scheme = Uri.UriSchemeHttps) Then
                System.Diagnostics.Process.Start(url)
            End If
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub


End Class
