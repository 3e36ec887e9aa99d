' Sends authenticated DELETE requests to a web API, caching one access token and its expiry in
' shared fields used by every instance of this class. SetauthInfo stores the account used for
' token requests. DeleteDataFromWebAPI requests a new token only when the cached expiry has
' passed, then issues the request with that token. DisposeAccessToken clears the account and the
' token, so the next call has to fetch a new one.
Imports PharmaLibGlobal


Imports Newtonsoft.Json

Public Class ClsDeleteByWebAPI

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
        ' Date.MinValue makes the Now > m_dteExpires check true on the next call, forcing a token
        ' request.
        m_dteExpires = Date.MinValue
        m_strAccessToken = Nothing
    End Sub
    ''' <summary>
    ''' 対象アカウントのセット
    ''' </summary>
    ''' <param name="strAccessID"></param>
    ''' <param name="strAccessPass"></param>
    Public Sub SetauthInfo(strAccessID As String, strAccessPass As String)
        ' This is an instance method, but it writes the shared account, so the change applies to
        ' every instance.
        stuAuthInfo.ID = strAccessID
        stuAuthInfo.PASSWORD = strAccessPass
    End Sub

    ''' <summary>
    '''  削除情報をWEBAPIで登録する
    ''' </summary>
    ''' <param name="strUrl">APIのURL</param>
    ''' <param name="strGetTokenUrl">トークン取得のURL</param>
    ''' <param name="r_strError">エラー情報</param>
    ''' <returns> 成否</returns>
    Public Function DeleteDataFromWebAPI(ByVal strUrl As String, ByVal strGetTokenUrl As String, ByRef r_strGetData As String, ByRef r_strError As String) As Boolean
        'アクセスチェックをテストモードから外す
        Dim objClsAuthorizationWebAPI As New PharmaLibGlobal.ClsAuthorizationWebAPI(stuAuthInfo, False)

        ' The call works on local copies that start from the cached values, so when no refresh
        ' happens the old token is reused.
        Dim strAccessToken As String = m_strAccessToken
        Dim dteExpires As Date = m_dteExpires

        Try
            If Now > m_dteExpires Then
                'セキュリティトークンの取得
                objClsAuthorizationWebAPI.GetWebAPIAccessToken(strGetTokenUrl, r_strError, strAccessToken, dteExpires)
            End If
            ' Whatever the token call left in the locals is cached here, so later calls skip the
            ' token request until the stored expiry passes.
            m_strAccessToken = strAccessToken
            m_dteExpires = dteExpires
            'WebAPIの取得＋ヘッダーに認証キー（トークン）設定
            objClsAuthorizationWebAPI.DelDataFromWebAPI(strUrl, strAccessToken, r_strGetData, r_strError)

            ' True comes back whenever no exception is thrown; a failure leaves as an exception
            ' instead of a False result.
            Return True

        Catch ex As Exception
            '例外情報の初期エラーは外で処理する。
            ex.Data.Add("URL", strUrl)
            ' The original exception, with the URL added to its Data, becomes the InnerException
            ' of a resource-formatted message naming the DELETE call.
            Throw New Exception(String.Format(My.Resources.CM_X_Exception, "WebAPI(DELETE)"), ex)
        End Try

    End Function


End Class
