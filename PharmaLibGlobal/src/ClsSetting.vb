''' <summary>
''' サーバーから読み込む設定情報（JSONに変換できるようSerializable）
''' </summary>
<Serializable>
Public Class ClsSetting

    ''' <summary>Web APIのベースURL（末尾"/"）</summary>
    Public Property ApiBaseUrl As String = ""

    ''' <summary>アップデートを行うか</summary>
    Public Property UpdaterEnable As Boolean = False

    ''' <summary>アップデート情報のURL</summary>
    Public Property UpdateInfoUrl As String = ""

    ''' <summary>Web APIのバージョン</summary>
    Public Property WebApiVersion As String = ""

    ''' <summary>
    ''' 設定情報をサーバーから読み込み、このインスタンスに設定する
    ''' プライマリから読めなければセカンダリから読む。どちらも読めなければ ClsNetUnavailException
    ''' </summary>
    ''' <param name="strPrimaryUrl">設定情報のURL（プライマリ）</param>
    ''' <param name="strSecondaryUrl">設定情報のURL（セカンダリ）</param>
    Public Sub LoadSetting(ByVal strPrimaryUrl As String, ByVal strSecondaryUrl As String)
        ' Nothing means nothing has been read yet. An empty response body still counts as a
        ' successful read.
        Dim strJson As String = Nothing
        Dim lstErrors As New List(Of String)

        ' The primary URL is tried first. The secondary is used only if the primary is empty or
        ' fails.
        For Each strUrl As String In {strPrimaryUrl, strSecondaryUrl}
            If String.IsNullOrEmpty(strUrl) Then
                ' An empty URL is skipped without an error entry. If both URLs are empty, the
                ' exception message has no details.
                Continue For
            End If
            Try
                Dim nStatus As Integer
                ' No token and no body are sent. The status is ignored, because any error status
                ' arrives as an exception.
                strJson = ClsAuthorizationWebAPI.SendHttpRequest("GET", strUrl, Nothing, Nothing, Nothing, nStatus)
                Exit For
            Catch ex As Exception
                lstErrors.Add(String.Format("{0}: {1}", strUrl, ex.Message))
                ' Reset so that a partial value cannot make a failed attempt look like a success.
                strJson = Nothing
            End Try
        Next

        If strJson Is Nothing Then
            ' Every failure ends here as ClsNetUnavailException, including HTTP error statuses and
            ' malformed URLs. The failure reasons are joined with " / ".
            Throw New ClsNetUnavailException("設定情報を読み込めません。" & String.Join(" / ", lstErrors))
        End If

        ' Only properties present in the JSON are overwritten; the others keep their current
        ' values. Invalid JSON throws a Json.NET exception, not ClsNetUnavailException.
        JsonConvert.PopulateObject(strJson, Me)
    End Sub

End Class
