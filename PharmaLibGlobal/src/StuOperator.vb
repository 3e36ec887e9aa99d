''' <summary>
''' ログイン中のオペレータ情報
''' </summary>
Public Structure StuOperator
    ''' <summary>薬局アカウントID</summary>
    Public strAccountID As String
    ''' <summary>ユーザーID</summary>
    Public strOPID As String
    ''' <summary>オペレータコード</summary>
    Public strOPCD As String
    ''' <summary>オペレータ氏名</summary>
    Public strOPName As String
    ''' <summary>権限レベル</summary>
    Public nAccessLevel As Integer
    ''' <summary>ログイン済みフラグ</summary>
    Public bIslogined As Boolean
End Structure
