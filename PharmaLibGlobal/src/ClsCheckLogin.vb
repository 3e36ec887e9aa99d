''' <summary>
''' ログイン関連のサーバー問い合わせ
''' </summary>
Public Class ClsCheckLogin

    ''' <summary>ログイン前（仮トークン）用の認証キー</summary>
    Public Shared ReadOnly cWebAPIP As StuApiKeyInfo = New StuApiKeyInfo With {.ID = "PharmaProvisional", .PASSWORD = "PharmaProvisionalKey"}

    ''' <summary>調剤薬局名取得APIのURL（ベースURLからの相対）</summary>
    Private Const m_strCstApiUrlGetChozaiyakkyokuName As String = "AC0010/GetChozaiyakkyokuName?Tdate={0}&AccountID={1}"

    ''' <summary>Web APIのベースURL（末尾"/"）</summary>
    Private m_strApiBaseUrl As String

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="strApiBaseUrl">Web APIのベースURL（末尾"/"）</param>
    Public Sub New(ByVal strApiBaseUrl As String)
        ' The base is joined to "Token" and to the relative API path by plain concatenation, so it
        ' must end in "/". For example, ".../api/" becomes ".../api/Token".
        m_strApiBaseUrl = strApiBaseUrl
    End Sub

    ''' <summary>
    ''' 薬局アカウントの調剤薬局名を取得する
    ''' </summary>
    ''' <param name="strTdate">対象日付(yyyyMMdd)</param>
    ''' <param name="strAccountID">薬局アカウントID</param>
    ''' <param name="stuApiKey">トークン取得の認証キー</param>
    ''' <param name="r_strName">取得した調剤薬局名</param>
    Public Sub GetChozaiyakkyokuName(ByVal strTdate As String, ByVal strAccountID As String, ByVal stuApiKey As StuApiKeyInfo, ByRef r_strName As String)
        ' Each call creates a new client and requests a new token; no token is reused between
        ' calls.
        Dim clsWebApi As New ClsAuthorizationWebAPI(stuApiKey, False)
        Dim strError As String = ""
        Dim strToken As String = ""
        Dim dteExpires As Date
        Dim strData As String = ""

        ' Failures come back as exceptions, so strError is never checked. The token is used
        ' immediately, so its expiry is not consulted.
        clsWebApi.GetWebAPIAccessToken(m_strApiBaseUrl & "Token", strError, strToken, dteExpires)

        ' Both query values are escaped, and Nothing becomes an empty value.
        Dim strUrl As String = m_strApiBaseUrl & String.Format(m_strCstApiUrlGetChozaiyakkyokuName,
                                                               Uri.EscapeDataString(If(strTdate, "")),
                                                               Uri.EscapeDataString(If(strAccountID, "")))
        clsWebApi.GetDataFromWebAPI(strUrl, strToken, strError, strData)

        ' The response body is a JSON string literal, which is deserialized to plain text. A JSON
        ' null becomes "".
        r_strName = If(JsonConvert.DeserializeObject(Of String)(strData), "")
    End Sub

End Class
