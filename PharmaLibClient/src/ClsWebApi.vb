Imports Newtonsoft.Json
Imports PharmaLibGlobal

''' <summary>
''' ログイン中の認証情報(c_strAccessID / c_strAccessPass)でWeb APIを呼び出す。
''' トークンはClsGetByWebApi / ClsPostByWebApi / ClsDeleteByWebAPIのキャッシュを共有するので、
''' ログアウト時のDisposeAccessTokenで破棄される。失敗は例外で返す。
''' </summary>
Public Class ClsWebApi

    ''' <summary>
    ''' トークン取得のURL
    ''' </summary>
    Private Shared ReadOnly Property TokenUrl As String
        Get
            ' Joined without a separator, so c_strApiBaseUrl must end with "/".
            Return c_strApiBaseUrl & "Token"
        End Get
    End Property

    ''' <summary>
    ''' 応答の本文をそのまま取得する
    ''' </summary>
    Public Shared Function GetStrData(ByVal strUrl As String) As String

        ' A new helper is created for each call. Credentials are set on it before every request.
        Dim objWebApi As New ClsGetByWebApi
        Dim strGetData As String = ""
        Dim strError As String = ""

        objWebApi.SetauthInfo(c_strAccessID, c_strAccessPass)
        ' Only strGetData reaches the caller. The caller receives the response body as raw text.
        objWebApi.GetDataFromWebAPI(strUrl, TokenUrl, strGetData, strError)

        Return strGetData

    End Function

    ''' <summary>
    ''' 真偽値(JSON)を取得する
    ''' </summary>
    Public Shared Function GetBooleanData(ByVal strUrl As String) As Boolean

        ' The body must be JSON true or false. For example, "true" gives True.
        Return JsonConvert.DeserializeObject(Of Boolean)(GetStrData(strUrl))

    End Function

    ''' <summary>
    ''' 配列をJSON配列としてPOSTする
    ''' </summary>
    Public Shared Sub PostArrData(ByVal strUrl As String, ByVal objArrData As Object)

        Dim objWebApi As New ClsPostByWebApi
        Dim strPostData As String = ""
        Dim strError As String = ""

        objWebApi.SetauthInfo(c_strAccessID, c_strAccessPass)
        ' objArrData is handed over unchanged. ClsPostByWebApi is what turns it into the request
        ' body.
        objWebApi.PostDataToWebAPI(strUrl, TokenUrl, objArrData, strPostData, strError)

    End Sub

    ''' <summary>
    ''' 削除する
    ''' </summary>
    Public Shared Sub DeleteData(ByVal strUrl As String)

        Dim objWebApi As New ClsDeleteByWebAPI
        Dim strGetData As String = ""
        Dim strError As String = ""

        objWebApi.SetauthInfo(c_strAccessID, c_strAccessPass)
        ' Works like GetStrData, with the same credentials and token URL.
        objWebApi.DeleteDataFromWebAPI(strUrl, TokenUrl, strGetData, strError)

    End Sub

    ''' <summary>
    ''' ログイン前でも使える仮トークンを取得する(ClsCheckLogin.cWebAPIPのキー)
    ''' </summary>
    Public Shared Function GetProvisionalToken() As String

        Dim strToken As String = ""
        Dim strError As String = ""
        Dim dteExpires As Date

        ' Uses the fixed ClsCheckLogin key instead of the login credentials, so it works before
        ' login. The error text and dteExpires are dropped, so the caller cannot tell when the
        ' token expires.
        Call New ClsAuthorizationWebAPI(ClsCheckLogin.cWebAPIP, True).GetWebAPIAccessToken(TokenUrl, strError, strToken, dteExpires)

        Return strToken

    End Function

End Class

''' <summary>
''' ClsWebApiの型付き版。リストをJSON配列で受け渡す。
''' </summary>
Public Class ClsWebApiOfT(Of T)

    Public Shared Function GetLstData(ByVal strUrl As String) As List(Of T)

        ' The body must be a JSON array of T. "[]" gives an empty list, and "null" gives Nothing.
        Return JsonConvert.DeserializeObject(Of List(Of T))(ClsWebApi.GetStrData(strUrl))

    End Function

    Public Shared Sub PostLstData(ByVal strUrl As String, ByVal lstData As List(Of T))

        ' The list is passed as Object, and PostArrData sends it as a JSON array.
        ClsWebApi.PostArrData(strUrl, lstData)

    End Sub

End Class
