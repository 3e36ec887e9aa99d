' Sends authenticated GET requests to a web API and hands the response text back through
' r_strGetData. The account and the cached token with its expiry are shared by every instance. A
' token is requested only once Now passes the stored expiry, and DisposeAccessToken resets
' everything so the next call fetches a new one.
Imports PharmaLibGlobal

Public Class ClsGetByWebApi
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
        ' Setting the expiry to Date.MinValue guarantees that the next GetDataFromWebAPI call
        ' requests a new token.
        m_dteExpires = Date.MinValue
        m_strAccessToken = Nothing
    End Sub

    ''' <summary>
    ''' 対象アカウントのセット
    ''' </summary>
    ''' <param name="strAccessID"></param>
    ''' <param name="strAccessPass"></param>
    Public Sub SetauthInfo(strAccessID As String, strAccessPass As String)
        ' Writes shared state even though this is an instance method, so every instance uses this
        ' account for later token requests.
        stuAuthInfo.ID = strAccessID
        stuAuthInfo.PASSWORD = strAccessPass
    End Sub

    ''' <summary>
    ''' データをWEBAPIで取得する
    ''' </summary>
    ''' 
    ''' <param name="strUrl">APIのURL</param>
    ''' <param name="strGetTokenUrl">トークン取得のURL</param>
    ''' <param name="r_strGetData">取得したデータ</param> 
    ''' <param name="r_strError">エラー情報</param>
    ''' <returns>成否</returns>
    Public Function GetDataFromWebAPI(ByVal strUrl As String, ByVal strGetTokenUrl As String, ByRef r_strGetData As String, ByRef r_strError As String) As Boolean

        Dim objClsAuthorizationWebAPI As New PharmaLibGlobal.ClsAuthorizationWebAPI(stuAuthInfo, False)

        Try
            ' The cached fields are passed straight into the token call, so any new token and
            ' expiry it supplies land in the cache directly.
            If Now > m_dteExpires Then
                'セキュリティトークンの取得
                objClsAuthorizationWebAPI.GetWebAPIAccessToken(strGetTokenUrl, r_strError, m_strAccessToken, m_dteExpires)
            End If
            'WebAPIの取得＋ヘッダーに認証キー（トークン）設定
            objClsAuthorizationWebAPI.GetDataFromWebAPI(strUrl, m_strAccessToken, r_strError, r_strGetData)

            ' Any call that does not throw reports success; errors surface only as the wrapped
            ' exception below.
            Return True

        Catch ex As Exception
            '例外情報の初期エラーは外で処理する。
            ex.Data.Add("URL", strUrl)
            ' The URL is stored in the original exception's Data before it is wrapped as the
            ' InnerException under a message naming the GET call.
            Throw New Exception(String.Format(My.Resources.CM_X_Exception, "WebAPI(GET)"), ex)
        End Try

    End Function
End Class
