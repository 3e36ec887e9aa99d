' Serializes an object to JSON with Newtonsoft.Json, POSTs it to a web API with a bearer token,
' and returns the response text through r_strPostData. The account and the cached token with its
' expiry are shared by every instance. A token is fetched only when the stored expiry has passed,
' and DisposeAccessToken clears them all so the next post gets a new one.
Imports PharmaLibGlobal


Imports Newtonsoft.Json

Public Class ClsPostByWebApi

#Region "対象アカウントアカウント"

    Private Shared stuAuthInfo As StuApiKeyInfo

#End Region

#Region "アクセストークン"

    Private Shared m_dteExpires As Date

    Private Shared m_strAccessToken As String

#End Region

    ''アクセストークン破棄処理
    Public Shared Sub DisposeAccessToken()

        stuAuthInfo = New StuApiKeyInfo
        m_dteExpires = Date.MinValue
        ' Resetting the expiry to Date.MinValue makes the expiry check fail on the next post, so a
        ' fresh token is requested.
        m_strAccessToken = Nothing
    End Sub
    ''' <summary>
    ''' 対象アカウントのセット
    ''' </summary>
    ''' <param name="strAccessID"></param>
    ''' <param name="strAccessPass"></param>
    Public Sub SetauthInfo(strAccessID As String, strAccessPass As String)
        ' Sets the shared account, so the change applies to all instances, not only this one.
        stuAuthInfo.ID = strAccessID
        stuAuthInfo.PASSWORD = strAccessPass
    End Sub

    ''' <summary>
    ''' 取得したデータを元にWeb APIに渡す
    ''' </summary>
    ''' 
    ''' <param name="strUrl">APIのURL</param>
    ''' <param name="strGetTokenUrl">トークン取得のURL</param>
    ''' <param name="objData">取得することしたデータ</param>
    ''' <param name="r_strError">エラー情報</param>
    ''' <param name="r_strPostData">POSTされて返ってきたデータ</param>
    ''' 
    ''' <returns>成否</returns>
    Public Function PostDataToWebAPI(ByVal strUrl As String, ByVal strGetTokenUrl As String, ByVal objData As Object, _
                                     ByRef r_strPostData As String, ByRef r_strError As String) As Boolean

        Dim objClsAuthorizationWebAPI As New PharmaLibGlobal.ClsAuthorizationWebAPI(stuAuthInfo, False)

        ' Jsonへシリアライズ
        Dim objJsonSerializer As New JsonSerializer

        ' A Nothing payload returns True without sending any request and leaves r_strPostData
        ' unchanged.
        If objData Is Nothing Then
            Return True
        End If

        ' Serialization happens outside the Try, so its exceptions reach the caller unwrapped and
        ' without the URL entry.
        Dim strJson As String = JsonConvert.SerializeObject(objData)
        Try

            ' Both the token and its expiry are written back into the shared cache by this call
            ' whenever the expiry has passed.
            If Now > m_dteExpires Then
                'セキュリティトークンの取得
                objClsAuthorizationWebAPI.GetWebAPIAccessToken(strGetTokenUrl, r_strError, m_strAccessToken, m_dteExpires)
            End If
            '応答データ初期化
            Dim strGetData As String = ""

            'WebAPIの取得＋ヘッダーに認証キー（トークン）設定
            objClsAuthorizationWebAPI.PostDataToWebAPI(strUrl, m_strAccessToken, strJson, r_strError, strGetData)
            ' The response is copied out only after the POST call returns, so r_strPostData stays
            ' untouched if that call throws.
            r_strPostData = strGetData

            Return True

        Catch ex As Exception
            '例外情報の初期エラーは外で処理する。
            ex.Data.Add("URL", strUrl)
            ' The URL goes into the original exception's Data, and that exception becomes the
            ' InnerException under a message naming the POST call.
            Throw New Exception(String.Format(My.Resources.CM_X_Exception, "WebAPI(POST)"), ex)
        End Try

    End Function
End Class
