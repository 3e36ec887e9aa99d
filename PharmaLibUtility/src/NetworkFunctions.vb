''' <summary>
''' ネットワーク疎通確認の共通処理
''' </summary>
Public Module NetworkFunctions

    ''' <summary>
    ''' The same value is used for both Timeout and ReadWriteTimeout on the request.
    ''' </summary>
    Private Const m_nCstTimeoutMSec As Integer = 5000      '疎通確認のタイムアウト（ミリ秒）

    ''' <summary>
    ''' ネットワーク接続が使用可能か（有効なネットワークインターフェースがあるか）を返す。
    ''' </summary>
    ''' <returns>True：使用可能</returns>
    Public Function IsNetAvail() As Boolean
        Return NetworkInterface.GetIsNetworkAvailable()
    End Function

    ''' <summary>
    ''' 指定 URL に既定のプロキシ経由で HTTP 要求を送り、疎通を確認する。
    ''' 応答があれば（エラーステータスでも）接続可能とし、接続できない・応答がない場合は False。
    ''' </summary>
    ''' <param name="strUrl">確認先 URL</param>
    ''' <returns>True：接続可能</returns>
    Public Function IsInternetConnected(ByVal strUrl As String) As Boolean

        Dim objRequest As HttpWebRequest = DirectCast(WebRequest.Create(strUrl), HttpWebRequest)
        objRequest.Method = "GET"
        objRequest.Timeout = m_nCstTimeoutMSec
        objRequest.ReadWriteTimeout = m_nCstTimeoutMSec
        ' Redirects are not followed, so a 3xx reply from the first host already counts as a
        ' response.
        objRequest.AllowAutoRedirect = False
        objRequest.Proxy = WebRequest.DefaultWebProxy
        If objRequest.Proxy IsNot Nothing Then
            ' The proxy is given the logged-on user's default credentials, so that a proxy which
            ' requires Windows authentication can answer.
            objRequest.Proxy.Credentials = CredentialCache.DefaultCredentials
        End If

        Try
            ' The body is never read, because a response of any kind proves that the host can be
            ' reached; disposing the response frees the connection.
            Using objResponse As WebResponse = objRequest.GetResponse()
            End Using
            Return True
        Catch ex As WebException
            'エラーステータスでも応答があれば接続できている
            If ex.Response IsNot Nothing Then
                ex.Response.Close()
                Return True
            End If
            ' A WebException with no response, such as a DNS failure, a refused connection or a
            ' timeout, means the host cannot be reached.
            Return False
        End Try

    End Function

End Module
