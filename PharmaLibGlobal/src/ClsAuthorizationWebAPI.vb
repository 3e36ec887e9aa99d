''' <summary>
''' Web API の認証付き呼び出し
''' トークン取得（POST Token：grant_type=password）と、Authorization: Bearer ヘッダー付きの GET/POST/DELETE を行う。
''' 失敗は例外で返す（接続できない場合は ClsNetUnavailException）。
''' </summary>
Public Class ClsAuthorizationWebAPI

    ''' <summary>トークン取得に使う認証キー</summary>
    Private m_stuApiKey As StuApiKeyInfo

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="stuApiKey">認証キー（ID/PASSWORD）</param>
    ''' <param name="bTestMode">テストモード</param>
    Public Sub New(ByVal stuApiKey As StuApiKeyInfo, ByVal bTestMode As Boolean)
        ' Stored only for GetWebAPIAccessToken, which builds the password-grant form from it; the
        ' GET, POST and DELETE calls take the token as an argument instead.
        m_stuApiKey = stuApiKey
    End Sub

    ''' <summary>
    ''' アクセストークンを取得する
    ''' </summary>
    ''' <param name="strTokenUrl">トークン取得のURL</param>
    ''' <param name="r_strError">エラー情報（成功時は空文字）</param>
    ''' <param name="r_strToken">取得したトークン</param>
    ''' <param name="r_dteExpires">トークンの有効期限</param>
    Public Sub GetWebAPIAccessToken(ByVal strTokenUrl As String, ByRef r_strError As String, ByRef r_strToken As String, ByRef r_dteExpires As Date)
        ' Cleared first so the caller sees an empty string on success. On a failure the message is
        ' stored here before the exception is rethrown, so callers can read either one.
        r_strError = ""

        ' Both values are percent-escaped so that an "&" or "=" in the ID or password cannot split
        ' the form fields. A Nothing ID or password is sent as an empty value, because
        ' EscapeDataString throws on Nothing.
        Dim strForm As String = String.Format("grant_type=password&username={0}&password={1}",
                                              Uri.EscapeDataString(If(m_stuApiKey.ID, "")),
                                              Uri.EscapeDataString(If(m_stuApiKey.PASSWORD, "")))
        Dim strBody As String
        Try
            ' No token is passed, so this request goes out without an Authorization header. The
            ' form is sent as a UTF-8 body.
            strBody = SendRequest("POST", strTokenUrl, Nothing, strForm, "application/x-www-form-urlencoded")
        Catch ex As Exception
            r_strError = ex.Message
            ' Throw without an argument rethrows the same exception, so a ClsNetUnavailException
            ' from SendHttpRequest reaches the caller with its type and stack trace unchanged.
            Throw
        End Try

        ' The body must be a JSON object. A non-JSON or array response makes Parse throw, and in
        ' that case r_strError stays empty.
        Dim objJson As JObject = JObject.Parse(strBody)
        ' A missing property and a JSON null both come back as Nothing, so either case falls into
        ' the empty-token check below.
        Dim strToken As String = CStr(objJson("access_token"))
        If String.IsNullOrEmpty(strToken) Then
            r_strError = "アクセストークンが取得できませんでした。"
            ' The full response body is added to the thrown message to help diagnosis, while
            ' r_strError keeps only the short text.
            Throw New Exception(r_strError & " " & strBody)
        End If

        ' If the server omits expires_in, the lifetime stays 0 and r_dteExpires equals the moment
        ' of the call.
        Dim dExpiresIn As Double = 0
        If objJson("expires_in") IsNot Nothing Then
            ' CDbl accepts a number or a numeric string. For example, expires_in 3600 sets the
            ' expiry one hour after Now.
            dExpiresIn = CDbl(objJson("expires_in"))
        End If

        ' The out values are set only after every check passes. On any exception, r_strToken and
        ' r_dteExpires keep whatever the caller passed in.
        r_strToken = strToken
        ' The expiry is a local time measured from when the response was processed, not from when
        ' the server issued the token.
        r_dteExpires = Now.AddSeconds(dExpiresIn)
    End Sub

    ''' <summary>
    ''' トークン付きでGETする
    ''' </summary>
    ''' <param name="strUrl">APIのURL</param>
    ''' <param name="strToken">アクセストークン</param>
    ''' <param name="r_strError">エラー情報（成功時は空文字）</param>
    ''' <param name="r_strGetData">応答の本文</param>
    Public Sub GetDataFromWebAPI(ByVal strUrl As String, ByVal strToken As String, ByRef r_strError As String, ByRef r_strGetData As String)
        r_strError = ""
        Try
            r_strGetData = SendRequest("GET", strUrl, strToken, Nothing, Nothing)
        Catch ex As Exception
            r_strError = ex.Message
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' トークン付きでJSONをPOSTする
    ''' </summary>
    ''' <param name="strUrl">APIのURL</param>
    ''' <param name="strToken">アクセストークン</param>
    ''' <param name="strJson">送信するJSON</param>
    ''' <param name="r_strError">エラー情報（成功時は空文字）</param>
    ''' <param name="r_strPostResult">応答の本文</param>
    Public Sub PostDataToWebAPI(ByVal strUrl As String, ByVal strToken As String, ByVal strJson As String, ByRef r_strError As String, ByRef r_strPostResult As String)
        r_strError = ""
        Try
            ' The JSON is encoded as UTF-8, and the charset in the content type says so.
            r_strPostResult = SendRequest("POST", strUrl, strToken, strJson, "application/json; charset=utf-8")
        Catch ex As Exception
            r_strError = ex.Message
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' トークン付きでJSONをPOSTする（HTTPステータスコードを返す形）
    ''' </summary>
    ''' <param name="strUrl">APIのURL</param>
    ''' <param name="strToken">アクセストークン</param>
    ''' <param name="strJson">送信するJSON</param>
    ''' <param name="r_strPostResult">応答の本文</param>
    ''' <param name="r_lStatusCode">HTTPステータスコード</param>
    Public Sub PostDataToWebAPI(ByVal strUrl As String, ByVal strToken As String, ByVal strJson As String, ByRef r_strPostResult As String, ByRef r_lStatusCode As Long)
        Dim nStatus As Integer
        ' Unlike the other overload, nothing is caught here. The status is set only when
        ' GetResponse succeeds; an error status arrives instead as an exception whose
        ' Data("StatusCode") holds it.
        r_strPostResult = SendHttpRequest("POST", strUrl, strToken, strJson, "application/json; charset=utf-8", nStatus)
        r_lStatusCode = nStatus
    End Sub

    ''' <summary>
    ''' トークン付きでDELETEする
    ''' </summary>
    ''' <param name="strUrl">APIのURL</param>
    ''' <param name="strToken">アクセストークン</param>
    ''' <param name="r_strGetData">応答の本文</param>
    ''' <param name="r_strError">エラー情報（成功時は空文字）</param>
    Public Sub DelDataFromWebAPI(ByVal strUrl As String, ByVal strToken As String, ByRef r_strGetData As String, ByRef r_strError As String)
        r_strError = ""
        Try
            ' A DELETE with no body still sends Content-Length 0, which SendHttpRequest sets for
            ' any method other than GET.
            r_strGetData = SendRequest("DELETE", strUrl, strToken, Nothing, Nothing)
        Catch ex As Exception
            r_strError = ex.Message
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' HTTP要求を送り、応答の本文を返す
    ''' </summary>
    Private Function SendRequest(ByVal strMethod As String, ByVal strUrl As String, ByVal strToken As String,
                                 ByVal strBody As String, ByVal strContentType As String) As String
        Dim nStatus As Integer
        ' The status code is discarded. Callers that need it use SendHttpRequest directly.
        Return SendHttpRequest(strMethod, strUrl, strToken, strBody, strContentType, nStatus)
    End Function

    ''' <summary>
    ''' HTTP要求を送り、応答の本文とステータスコードを返す（認証なしの要求にも使う）
    ''' 応答がエラーの場合はステータスと本文を持つ例外、応答が得られない場合は ClsNetUnavailException
    ''' </summary>
    ''' <param name="strMethod">GET/POST/DELETE</param>
    ''' <param name="strUrl">URL</param>
    ''' <param name="strToken">アクセストークン（Nothing または空ならAuthorizationヘッダーなし）</param>
    ''' <param name="strBody">送信する本文（Nothing なら本文なし）</param>
    ''' <param name="strContentType">本文のContent-Type</param>
    ''' <param name="r_nStatus">HTTPステータスコード</param>
    ''' <returns>応答の本文</returns>
    Friend Shared Function SendHttpRequest(ByVal strMethod As String, ByVal strUrl As String, ByVal strToken As String,
                                           ByVal strBody As String, ByVal strContentType As String, ByRef r_nStatus As Integer) As String

        ' This line is outside the Try. A malformed URL, or a scheme that does not give an
        ' HttpWebRequest, throws here as a plain exception, not as ClsNetUnavailException.
        Dim objRequest As HttpWebRequest = CType(WebRequest.Create(strUrl), HttpWebRequest)
        objRequest.Method = strMethod
        objRequest.Accept = "application/json"
        ' No header is added when the token is empty. This lets the token request and LoadSetting
        ' use the same path.
        If Not String.IsNullOrEmpty(strToken) Then
            objRequest.Headers(HttpRequestHeader.Authorization) = "Bearer " & strToken
        End If

        Try
            ' The test is for Nothing only. An empty string still sets the content type and sends
            ' a zero-length body.
            If strBody IsNot Nothing Then
                Dim bytBody As Byte() = Encoding.UTF8.GetBytes(strBody)
                objRequest.ContentType = strContentType
                ' The length is the byte count after UTF-8 encoding, not the character count. For
                ' example, "あ" counts as 3 bytes.
                objRequest.ContentLength = bytBody.Length
                Using stmReq As Stream = objRequest.GetRequestStream()
                    stmReq.Write(bytBody, 0, bytBody.Length)
                End Using
            ElseIf strMethod <> "GET" Then
                ' A bodiless POST or DELETE states an empty body explicitly. A GET is left without
                ' a Content-Length header.
                objRequest.ContentLength = 0
            End If

            ' GetResponse throws WebException both for error statuses (4xx/5xx) and when no
            ' response arrives; the Catch below tells the two apart.
            Using objResponse As HttpWebResponse = CType(objRequest.GetResponse(), HttpWebResponse)
                r_nStatus = CInt(objResponse.StatusCode)
                Return ReadBody(objResponse)
            End Using

        Catch ex As WebException
            ' Response is Nothing when the server never answered, for example on a refused
            ' connection, a name lookup failure or a timeout. Only the message text of the
            ' original exception is carried over.
            Dim objErrResponse As HttpWebResponse = TryCast(ex.Response, HttpWebResponse)
            If objErrResponse Is Nothing Then
                'サーバーから応答が得られない
                Throw New ClsNetUnavailException(String.Format("サーバーに接続できません。({0} {1}: {2})", strMethod, strUrl, ex.Message))
            End If

            ' Disposing the error response releases its connection after the body has been read.
            Using objErrResponse
                r_nStatus = CInt(objErrResponse.StatusCode)
                Dim strErrBody As String = ReadBody(objErrResponse)
                ' The WebException is kept as the inner exception. The message joins status,
                ' description and body, for example "HTTP 401 Unauthorized" followed by the
                ' server's text.
                Dim exHttp As New Exception(String.Format("Web APIがエラーを返しました。(HTTP {0} {1}) {2}",
                                                          r_nStatus, objErrResponse.StatusDescription, strErrBody), ex)
                ' Status and body are also placed in Data, so callers can branch on them without
                ' parsing the message.
                exHttp.Data("StatusCode") = r_nStatus
                exHttp.Data("ResponseBody") = strErrBody
                Throw exHttp
            End Using
        End Try
    End Function

    ''' <summary>応答の本文を文字列で読む</summary>
    Private Shared Function ReadBody(ByVal objResponse As HttpWebResponse) As String
        ' The stream is closed by Using. A Nothing stream yields an empty string instead of an
        ' exception.
        Using stmRes As Stream = objResponse.GetResponseStream()
            If stmRes Is Nothing Then
                Return ""
            End If
            ' The body is always read as UTF-8, whatever charset the response declares, although a
            ' byte-order mark in the data still takes precedence.
            Using objReader As New StreamReader(stmRes, Encoding.UTF8)
                Return objReader.ReadToEnd()
            End Using
        End Using
    End Function

End Class
