''' <summary>
''' Web API 認証キー（トークン取得に使うIDとパスワード）
''' </summary>
Public Structure StuApiKeyInfo
    ''' <summary>アクセスID</summary>
    Public ID As String
    ''' <summary>アクセスパスワード</summary>
    Public PASSWORD As String
End Structure
