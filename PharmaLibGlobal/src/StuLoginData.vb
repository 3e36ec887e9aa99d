' ログイン情報・薬局アカウント関連のデータ（Web APIとJSONでやり取りする。メンバー名がJSONのプロパティ名）

''' <summary>
''' ログイン情報マスタの1件（AC9020/GetLoginUserInfo の応答）
''' </summary>
Public Structure StuLoginUserInfData
    ''' <summary>行番号</summary>
    Public No As Integer
    ''' <summary>ユーザーID</summary>
    Public UserID As String
    ''' <summary>オペレータコード</summary>
    Public OPCD As String
    ''' <summary>パスワード（EncryptModuleで暗号化済み）</summary>
    Public Password As String
    ''' <summary>オペレータ氏名</summary>
    Public OpName As String
    ''' <summary>権限レベル</summary>
    Public KengenLv As Integer
    ''' <summary>使用可能フラグ</summary>
    Public UseFlg As Boolean
    ''' <summary>ルート管理者フラグ</summary>
    Public RootFlg As Boolean
    ''' <summary>備考</summary>
    Public Biko As String
End Structure

''' <summary>
''' ログイン情報マスタの登録データ（AC9020/PostLoginUserInfo に配列で送る）
''' </summary>
Public Class ClsLoginInfData
    ''' <summary>処理通番</summary>
    Public nSecNo As Integer
    ''' <summary>新規フラグ</summary>
    Public bIsNew As Boolean
    ''' <summary>機関種別コード</summary>
    Public strKiSbtCD As String
    ''' <summary>機関コード</summary>
    Public strKikanCD As String
    ''' <summary>ユーザーID</summary>
    Public strUserID As String
    ''' <summary>パスワード（EncryptModuleで暗号化済み）</summary>
    Public strPassword As String
    ''' <summary>権限レベル</summary>
    Public nKengenLv As Integer
    ''' <summary>オペレータ氏名</summary>
    Public strOpName As String
    ''' <summary>備考</summary>
    Public strBiko As String
    ''' <summary>使用可能フラグ（"1"/"0"）</summary>
    Public strUseFlg As String
    ''' <summary>ルート管理者フラグ（"1"/"0"）</summary>
    Public strRootFlg As String
    ''' <summary>オペレータコード</summary>
    Public strOPCD As String
    ''' <summary>登録オペレータコード</summary>
    Public strRegisterOPCD As String
End Class

''' <summary>
''' 薬局の検索結果の1件（AC9050/GetSelYakkyokuIchiran の応答。ListBoxにバインドするためプロパティ）
''' </summary>
Public Structure StuYakkyokuInfData
    ''' <summary>医療機関コード</summary>
    Public Property IryouKCD As String
    ''' <summary>医療機関名</summary>
    Public Property IryouKNm As String
    ''' <summary>医療機関所在地</summary>
    Public Property IryouKAdd As String
End Structure

''' <summary>
''' 薬局アカウントの作成データ（AC0010/PostMakePharmaAccountData に配列で送る）
''' </summary>
Public Class ClsCreatePramaAccountInfo
    ''' <summary>処理通番</summary>
    Public nSecNo As Integer
    ''' <summary>医療機関コード</summary>
    Public strIryoKCD As String
    ''' <summary>管理者初期パスワード（EncryptModuleで暗号化済み）</summary>
    Public strAdminPASS As String
    ''' <summary>アカウントID（メールアドレス）</summary>
    Public strAcountID As String
    ''' <summary>アカウントパスワード（ClsMdbPassで暗号化済み）</summary>
    Public strAcountPASS As String
End Class

''' <summary>
''' 認証アカウントの登録データ（Account/Register に送る）
''' </summary>
Public Class ClsRegistOAuthAccount
    ''' <summary>メールアドレス</summary>
    Public strEmail As String
    ''' <summary>パスワード</summary>
    Public strPassword As String
    ''' <summary>確認用パスワード</summary>
    Public strConfirmPassword As String
End Class
