'*****************************************************************************
' Web APIサーバの代替（スタブ）：経路表と各経路の処理
' 本物のWeb APIサーバ（外部サーバ）の代わりに、プログラム（PharmaAppY）とライブラリが
' 呼ぶ経路を、メモリ上のデータに対して実際に処理する（GETは抽出、POSTは追加・更新、DELETEは削除）。
'*****************************************************************************
Partial Public Class ApiServer

    '処方のキー
    Private Const m_strCstPresKey As String = "SistuCD,RiyouCD,SyohouCD"

    ''' <summary>経路表（パスは小文字・"//"は"/"にしたもの）</summary>
    Private Function Dispatch(ByVal r As ClsReq) As Object
        '認証不要の経路
        If r.Path = "token" Then Return PostToken(r)
        If r.Path.StartsWith("setting/") Then Return GetSetting(r)
        If r.Path = "update/info" Then Return GetUpdateInfo(r)
        If r.Path.StartsWith("update/package/") Then Return GetUpdatePackage(r)

        Dim tki As ClsTokenInfo = CheckToken(r)
        If tki.Provisional AndAlso r.Path <> "ac0010/postexceptiondata" AndAlso r.Path <> "ac0010/checkloginuser" Then
            Throw New ClsApiException(401, "Authorization has been denied for this request.")
        End If

        Select Case r.Path
            'ログイン・アカウント
            Case "ac0010/checkloginuser" : Return CheckLoginUser(r)
            Case "ac0010/getchozaiyakkyokuname" : Return GetChozaiyakkyokuName(r)
            Case "ac0010/postexceptiondata" : Return PostExceptionData(r)
            Case "ac0010/getrandompasswordstr" : Return GetRandomPasswordStr()
            Case "account/register" : Return PostAccountRegister(r)
            Case "ac0010/postmakepharmaaccountdata" : Return PostMakePharmaAccountData(r)
            Case "ac9050/getselyakkyokuichiran" : Return GetSelYakkyokuIchiran(r)
            'ログイン情報マスタ
            Case "ac9020/getloginuserinfo" : Return GetLoginUserInfo(r)
            Case "ac9020/getloginusermaxcode" : Return GetLoginUserMaxCode(r)
            Case "ac9020/checkexistloginuserid" : Return New JValue(OperatorsOf(r.Q("SCode")).Any(Function(o) SameId(S(o, "UserID"), r.Q("UID"))))
            Case "ac9020/postloginuserinfo" : Return PostLoginUserInfo(r)
            Case "ac9020/deleteloginuserinfo" : Return DeleteLoginUserInfo(r)
            '患者・利用者
            Case "acy0100/getkanjaichiran" : Return GetKanjaIchiran(r, False)
            Case "ac0100/getriyousyaichiran" : Return GetKanjaIchiran(r, True)
            '服薬
            Case "acy1000/getfukuyakustatusforichiran" : Return GetFukuyakuStatusForIchiran(r)
            Case "acy1000/getkanjasyohoseninfo" : Return GetKanjaSyohosenInfo(r)
            Case "ac1000/getsyohoseninfo" : Return GetSyohosenInfo(r)
            Case "ac1000/getsyunoinfo" : Return GetSyunoInfo(r)
            Case "ac1000/getfukuyakuinfo" : Return GetFukuyakuInfo(r)
            Case "ac1000/getsyohoucodemaxno" : Return GetSyohouCodeMaxNo(r)
            Case "ac1000/getenablesyohocodedata" : Return GetEnableSyohoCodeData(r)
            Case "ac1000/getsyohoiryoukikanichiraninfdata" : Return OutList(Rows("Kikan").OrderBy(Function(k) S(k, "IryouKCD")))
            Case "ac1000/getsyohoyakuzaiinfdata" : Return GetSyohoYakuzaiInfData(r)
            Case "ac1000/checktranfromsyohoucode" : Return CheckTranFromSyohouCode(r)
            Case "ac1000/postsyohoseninfo" : Return PostSyohosenInfo(r)
            Case "ac1000/postfukuyaku1infdata" : Return PostFukuyaku1InfData(r)
            Case "ac1000/postsyunoinfdata" : Return PostSyunoInfData(r)
            Case "ac1000/postfukuyakucontact" : Return PostFukuyakuContact(r)
            Case "ac1000/postsyohoyakuzaiinfdata" : Return PostSyohoYakuzaiInfData(r)
            Case "ac1000/deletesyohoseninfo" : Return DeleteSyohosenInfo(r)
            'バイタル
            Case "acy2000/getkanjavitaldata" : Return GetKanjaVitalData(r)
            Case "ac2000/getvitaljiyukomokutitles" : Return GetVitalJiyuKomokuTitles(r)
            Case "ac2000/getmonthlyvitaldata" : Return GetMonthlyVitalData(r)
        End Select
        Throw New ClsApiException(404, "No HTTP resource was found that matches the request URI '" & r.RawPath & "'.")
    End Function

#Region "認証なし：トークン・設定・更新"

    ''' <summary>POST Token（grant_type=password&amp;username&amp;password）</summary>
    Private Function PostToken(ByVal r As ClsReq) As Object
        Dim dicForm As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        ParseForm(r.Body, dicForm)
        Dim strUser As String = If(dicForm.ContainsKey("username"), dicForm("username"), "")
        Dim strPass As String = If(dicForm.ContainsKey("password"), dicForm("password"), "")
        If Not dicForm.ContainsKey("grant_type") OrElse dicForm("grant_type") <> "password" Then
            Throw New ClsApiException(400, "unsupported_grant_type", New JObject From {{"error", "unsupported_grant_type"}})
        End If
        Dim tki As ClsTokenInfo = Nothing
        If strUser = c_strProvisionalID AndAlso strPass = c_strProvisionalPass Then
            tki = New ClsTokenInfo With {.AccountID = strUser, .Provisional = True}
        Else
            Dim jobAcc As JObject = FindAccount(strUser)
            If jobAcc IsNot Nothing AndAlso strPass <> "" AndAlso DecAccessPass(S(jobAcc, "AccessPass")) = strPass Then
                tki = New ClsTokenInfo With {.AccountID = S(jobAcc, "AccountID"), .Provisional = False}
            End If
        End If
        If tki Is Nothing Then
            Throw New ClsApiException(400, "invalid_grant", New JObject From {
                {"error", "invalid_grant"}, {"error_description", "ユーザー名またはパスワードが正しくありません。"}})
        End If
        tki.Expires = Now.AddSeconds(m_nCstTokenSec)
        Dim strToken As String = Guid.NewGuid().ToString("N")
        m_dicTokens(strToken) = tki
        Return New JObject From {{"access_token", strToken}, {"token_type", "bearer"}, {"expires_in", m_nCstTokenSec}}
    End Function

    ''' <summary>GET Setting/… 設定文書（ClsSetting のプロパティ名）</summary>
    Private Function GetSetting(ByVal r As ClsReq) As Object
        Return New JObject From {{"ApiBaseUrl", r.Base}, {"UpdaterEnable", ToBool(m_jobStore("Update")("UpdaterEnable"))},
                                 {"UpdateInfoUrl", r.Base & "Update/Info"}, {"WebApiVersion", S(m_jobStore, "WebApiVersion")}}
    End Function

    ''' <summary>GET Update/Info</summary>
    Private Function GetUpdateInfo(ByVal r As ClsReq) As Object
        Dim jobUpd As JToken = m_jobStore("Update")
        Return New JObject From {{"Version", S(jobUpd, "Version")}, {"Date", S(jobUpd, "Date")}, {"Description", S(jobUpd, "Description")},
                                 {"PackageUrl", r.Base & "Update/Package/" & S(jobUpd, "PackageName")}}
    End Function

    ''' <summary>GET Update/Package/名前：パッケージの中身</summary>
    Private Function GetUpdatePackage(ByVal r As ClsReq) As Object
        Dim jobUpd As JToken = m_jobStore("Update")
        If Not String.Equals(r.RawPath.Substring("update/package/".Length), S(jobUpd, "PackageName"), StringComparison.OrdinalIgnoreCase) Then
            Throw New ClsApiException(404, "パッケージがありません。")
        End If
        Return m_encUtf8.GetBytes(S(jobUpd, "Package"))
    End Function

#End Region

#Region "ログイン・薬局アカウント"

    Private Function FindAccount(ByVal strAccountID As String) As JObject
        Return Rows("Accounts").FirstOrDefault(Function(a) SameId(S(a, "AccountID"), strAccountID))
    End Function

    Private Function FindKikan(ByVal strIryouKCD As String) As JObject
        Return Rows("Kikan").FirstOrDefault(Function(k) S(k, "IryouKCD") = strIryouKCD)
    End Function

    Private Shared Function SameId(ByVal strA As String, ByVal strB As String) As Boolean
        Return String.Equals(strA, strB, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>薬局アカウントのパスワード（ClsMdbPass暗号）を復号（失敗はNothing）</summary>
    Private Shared Function DecAccessPass(ByVal strCipher As String) As String
        Dim clsPass As New ClsMdbPass
        If clsPass.Decrypt(strCipher, c_strAccessPassKey) Then Return clsPass.DecPassword
        Return Nothing
    End Function

    ''' <summary>オペレータのパスワード（EncryptModule暗号）を復号（失敗はNothing）</summary>
    Private Shared Function DecOpPass(ByVal strCipher As String) As String
        Try
            Return EncryptModule.DecryptPassword(strCipher)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>GET AC0010/CheckLoginUser?Account&amp;UID&amp;Password（Passwordは暗号文）</summary>
    Private Function CheckLoginUser(ByVal r As ClsReq) As Object
        Dim jobAcc As JObject = FindAccount(r.Q("Account"))
        Dim strMsg As String = ""
        Dim jobOp As JObject = Nothing
        If jobAcc Is Nothing OrElse S(jobAcc, "KikanCD") = "" Then
            strMsg = "薬局アカウントが登録されていません。"
        Else
            jobOp = OperatorsOf(S(jobAcc, "KikanCD")).FirstOrDefault(Function(o) SameId(S(o, "UserID"), r.Q("UID")))
            If jobOp Is Nothing OrElse Not ToBool(jobOp("UseFlg")) Then
                strMsg = "ユーザーIDが登録されていないか、使用できません。"
            Else
                'Base64の"+"がクエリで空白になった場合も受け付ける
                Dim strPlain As String = DecOpPass(r.Q("Password").Replace(" ", "+"))
                If strPlain Is Nothing OrElse strPlain <> DecOpPass(S(jobOp, "Password")) Then strMsg = "パスワードが違います。"
            End If
        End If
        If strMsg <> "" Then Return New JObject From {{"Result", False}, {"Message", strMsg}}
        Return New JObject From {{"Result", True}, {"Message", ""}, {"KikanCode", S(jobAcc, "KikanCD")}, {"AccessPass", S(jobAcc, "AccessPass")},
                                 {"OPID", S(jobOp, "UserID")}, {"OPCD", S(jobOp, "OPCD")}, {"OPName", S(jobOp, "OpName")},
                                 {"KengenLv", CInt(Val(S(jobOp, "KengenLv")))}}
    End Function

    ''' <summary>GET AC0010/GetChozaiyakkyokuName?AccountID → 薬局名（JSON文字列）</summary>
    Private Function GetChozaiyakkyokuName(ByVal r As ClsReq) As Object
        Return New JValue(S(FindKikan(S(FindAccount(r.Q("AccountID")), "KikanCD")), "IryouKNm"))
    End Function

    ''' <summary>POST AC0010/PostExceptionData：例外報告を保存（受信日時を付ける）</summary>
    Private Function PostExceptionData(ByVal r As ClsReq) As Object
        Dim lstRec As List(Of JObject) = ArrBody(r)
        For Each jobRec As JObject In lstRec
            jobRec("dteReceived") = Now.ToString("yyyy/MM/dd HH:mm:ss")
            Tbl("Exceptions").Add(jobRec)
        Next
        Return New JValue(lstRec.Count)
    End Function

    ''' <summary>GET AC0010/GetRandomPasswordStr：新しいパスワードをClsMdbPass暗号にして平文で返す</summary>
    Private Function GetRandomPasswordStr() As Object
        Const strCstChars As String = "ABCDEFGHJKLMNPQRSTUVWXYZabcdefghijkmnpqrstuvwxyz23456789"
        Dim bytRnd(7) As Byte
        Using rng As New Security.Cryptography.RNGCryptoServiceProvider
            rng.GetBytes(bytRnd)
        End Using
        Dim strPlain As String = New String(bytRnd.Select(Function(b) strCstChars(b Mod strCstChars.Length)).ToArray())
        Return (New ClsMdbPass).Encrypt(strPlain, c_strAccessPassKey)
    End Function

    ''' <summary>POST Account/Register {strEmail,strPassword,strConfirmPassword}：トークン用の利用者を作る</summary>
    Private Function PostAccountRegister(ByVal r As ClsReq) As Object
        Dim jobReg As JObject = ArrBody(r)(0)
        Dim strMail As String = If(S(jobReg, "strEmail") <> "", S(jobReg, "strEmail"), S(jobReg, "Email"))
        Dim strPass As String = If(S(jobReg, "strPassword") <> "", S(jobReg, "strPassword"), S(jobReg, "Password"))
        Dim strConfirm As String = If(S(jobReg, "strConfirmPassword") <> "", S(jobReg, "strConfirmPassword"), S(jobReg, "ConfirmPassword"))
        If strMail = "" OrElse strPass = "" Then Throw New ClsApiException(400, "メールアドレスとパスワードは必須です。")
        If strPass <> strConfirm Then Throw New ClsApiException(400, "パスワードと確認用パスワードが一致しません。")
        If FindAccount(strMail) IsNot Nothing Then Throw New ClsApiException(400, "メールアドレス " & strMail & " は既に登録されています。")
        Tbl("Accounts").Add(New JObject From {{"AccountID", strMail}, {"AccessPass", (New ClsMdbPass).Encrypt(strPass, c_strAccessPassKey)}, {"KikanCD", ""}})
        Return New JValue(1)
    End Function

    ''' <summary>POST AC0010/PostMakePharmaAccountData：アカウントを薬局に結び付け、初期管理者（ルート）を作る</summary>
    Private Function PostMakePharmaAccountData(ByVal r As ClsReq) As Object
        Dim lstRec As List(Of JObject) = ArrBody(r)
        For Each jobRec As JObject In lstRec
            Dim jobAcc As JObject = FindAccount(S(jobRec, "strAcountID"))
            If jobAcc Is Nothing Then
                jobAcc = New JObject From {{"AccountID", S(jobRec, "strAcountID")}, {"AccessPass", ""}}
                Tbl("Accounts").Add(jobAcc)
            End If
            jobAcc("KikanCD") = S(jobRec, "strIryoKCD")
            If S(jobRec, "strAcountPASS") <> "" Then jobAcc("AccessPass") = S(jobRec, "strAcountPASS")
            If Not OperatorsOf(S(jobRec, "strIryoKCD")).Any() Then
                Upsert("Operators", New JObject From {{"KikanCD", S(jobRec, "strIryoKCD")}, {"OPCD", "0001"}, {"UserID", "admin"},
                    {"Password", S(jobRec, "strAdminPASS")}, {"OpName", "管理者"}, {"KengenLv", 5}, {"UseFlg", True}, {"RootFlg", True}}, "KikanCD,OPCD")
            End If
        Next
        Return New JValue(lstRec.Count)
    End Function

    ''' <summary>GET AC9050/GetSelYakkyokuIchiran?TCode&amp;YName：都道府県（医療機関コード先頭2桁）内で名前を含む薬局（3桁目"4"）</summary>
    Private Function GetSelYakkyokuIchiran(ByVal r As ClsReq) As Object
        Dim lst = Rows("Kikan").Where(Function(k) Mid(S(k, "IryouKCD"), 3, 1) = "4" AndAlso
                                          (r.Q("TCode") = "" OrElse Val(Left(S(k, "IryouKCD"), 2)) = Val(r.Q("TCode"))) AndAlso
                                          S(k, "IryouKNm").Contains(r.Q("YName")))
        Return New JArray(lst.Select(Function(k) New JObject From {{"IryouKCD", S(k, "IryouKCD")}, {"IryouKNm", S(k, "IryouKNm")}, {"IryouKAdd", S(k, "Syozai")}}))
    End Function

#End Region

#Region "ログイン情報マスタ（AC9020）"

    Private Function OperatorsOf(ByVal strKikanCD As String) As List(Of JObject)
        Return Rows("Operators").Where(Function(o) S(o, "KikanCD") = strKikanCD).OrderBy(Function(o) S(o, "OPCD")).ToList()
    End Function

    ''' <summary>GET AC9020/GetLoginUserInfo?SCode</summary>
    Private Function GetLoginUserInfo(ByVal r As ClsReq) As Object
        Return OutList(OperatorsOf(r.Q("SCode")))
    End Function

    ''' <summary>GET AC9020/GetLoginUserMaxCode?SCode → [{Value1:最大OPCD, Value2:次の空きOPCD}]</summary>
    Private Function GetLoginUserMaxCode(ByVal r As ClsReq) As Object
        Dim lstOp As List(Of JObject) = OperatorsOf(r.Q("SCode"))
        Dim nMax As Integer = lstOp.Select(Function(o) CInt(Val(S(o, "OPCD")))).DefaultIfEmpty(0).Max()
        Return New JArray(New JObject From {{"Value1", If(lstOp.Count > 0, nMax.ToString("0000"), "")}, {"Value2", (nMax + 1).ToString("0000")},
                                            {"Value3", ""}, {"Value4", ""}, {"Value5", ""}})
    End Function

    ''' <summary>POST AC9020/PostLoginUserInfo：(strKikanCD, strOPCD) で追加・更新</summary>
    Private Function PostLoginUserInfo(ByVal r As ClsReq) As Object
        Dim lstRec As List(Of JObject) = ArrBody(r)
        For Each jobRec As JObject In lstRec
            Dim strKikan As String = S(jobRec, "strKikanCD")
            Dim strOPCD As String = S(jobRec, "strOPCD")
            If strOPCD = "" OrElse S(jobRec, "strUserID") = "" Then Throw New ClsApiException(400, "コードとユーザーIDは必須です。")
            Dim lstOp As List(Of JObject) = OperatorsOf(strKikan)
            If lstOp.Any(Function(o) S(o, "OPCD") <> strOPCD AndAlso SameId(S(o, "UserID"), S(jobRec, "strUserID"))) Then
                Throw New ClsApiException(409, "ユーザーID " & S(jobRec, "strUserID") & " は既に使用されています。")
            End If
            Dim jobNew As JObject = Map(jobRec, "KikanCD,OPCD,UserID,Password,OpName,Biko,KiSbtCD,RegisterOPCD")
            jobNew("KengenLv") = CInt(Val(S(jobRec, "nKengenLv")))
            jobNew("UseFlg") = ToBool(jobRec("strUseFlg"))
            jobNew("RootFlg") = ToBool(jobRec("strRootFlg"))
            Upsert("Operators", jobNew, "KikanCD,OPCD")
        Next
        Return New JValue(lstRec.Count)
    End Function

    ''' <summary>DELETE AC9020/DeleteLoginUserInfo?SCode&amp;OPCode&amp;RegOPCode（ルート管理者は削除しない）</summary>
    Private Function DeleteLoginUserInfo(ByVal r As ClsReq) As Object
        Dim jobOp As JObject = OperatorsOf(r.Q("SCode")).FirstOrDefault(Function(o) S(o, "OPCD") = r.Q("OPCode"))
        If jobOp Is Nothing Then Return New JValue(0)
        If ToBool(jobOp("RootFlg")) Then Throw New ClsApiException(409, "ルート管理者は削除できません。")
        jobOp.Remove()
        Return New JValue(1)
    End Function

#End Region

#Region "患者・利用者"

    Private Function FindFacility(ByVal strSistuCD As String) As JObject
        Return Rows("Facilities").FirstOrDefault(Function(f) S(f, "SistuCD") = strSistuCD)
    End Function

    ''' <summary>施設が薬局strCodeの担当か（strCodeが施設コードそのものでも真、""は全件）</summary>
    Private Function FacilityMatch(ByVal strSistuCD As String, ByVal strCode As String) As Boolean
        Return strCode = "" OrElse strSistuCD = strCode OrElse S(FindFacility(strSistuCD), "IryouKCD") = strCode
    End Function

    ''' <summary>FY1500は施設コードの欄に薬局コードを送る：施設でないコードは利用者の施設コードに読み替える</summary>
    Private Sub ToPatientFacility(ByVal jobRec As JObject)
        Dim jobPat As JObject = FindPatient(S(jobRec, "RiyouCD"))
        If FindFacility(S(jobRec, "SistuCD")) Is Nothing AndAlso jobPat IsNot Nothing Then jobRec("SistuCD") = S(jobPat, "SistuCD")
    End Sub

    Private Function FindPatient(ByVal strRiyouCD As String) As JObject
        Return Rows("Patients").FirstOrDefault(Function(p) S(p, "RiyouCD") = strRiyouCD)
    End Function

    ''' <summary>
    ''' GET ACY0100/GetKanjaIchiran?ICode[&amp;SCode&amp;RCode&amp;Bpict]（薬局ICodeの担当施設の患者）、
    ''' GET AC0100/GetRiyousyaIchiran?SCode[&amp;RCode&amp;Bpict]（SCodeは薬局コードまたは施設コード）
    ''' </summary>
    Private Function GetKanjaIchiran(ByVal r As ClsReq, ByVal bRiyousya As Boolean) As Object
        Dim strICode As String = If(bRiyousya, "", r.Q("ICode"))
        Dim strSCode As String = r.Q("SCode")
        Dim lst = Rows("Patients").Where(Function(p) (strICode = "" OrElse S(FindFacility(S(p, "SistuCD")), "IryouKCD") = strICode) AndAlso
                                             (If(bRiyousya, FacilityMatch(S(p, "SistuCD"), strSCode), strSCode = "" OrElse S(p, "SistuCD") = strSCode)) AndAlso
                                             (r.Q("RCode") = "" OrElse S(p, "RiyouCD") = r.Q("RCode"))).
                                   OrderBy(Function(p) S(p, "SistuCD")).ThenBy(Function(p) S(p, "RiyouCD"))
        Dim jarOut As JArray = OutList(lst)
        For Each jobOut As JObject In jarOut
            jobOut("SistuNm") = S(FindFacility(S(jobOut, "SistuCD")), "SistuNm")
            If Not ToBool(New JValue(r.Q("Bpict"))) Then jobOut("pict") = ""
            If bRiyousya Then jobOut("Pict") = jobOut("pict")
        Next
        Return jarOut
    End Function

#End Region

#Region "服薬（処方・服薬時点・収納・連絡事項・薬剤）"

    ''' <summary>処方の有効期間（発行日～有効終了日・内服/外用/頓服の終了日の最も遅い日）が strFrom～strTo（省略時strFromの1日）にかかるか</summary>
    Private Shared Function PresValidOn(ByVal jobPres As JObject, ByVal strFrom As String, Optional ByVal strTo As String = Nothing) As Boolean
        If strFrom = "" Then Return True
        Dim strStart As String = If(S(jobPres, "SHdate") <> "", S(jobPres, "SHdate"), S(jobPres, "SyohouDate"))
        Dim strEnd As String = {S(jobPres, "SYEdate"), If(Val(S(jobPres, "Nisuu")) > 0, S(jobPres, "SEdate"), ""), S(jobPres, "GEdate"), S(jobPres, "TEdate")}.Max()
        Return strStart <= If(strTo, strFrom) AndAlso strFrom <= strEnd
    End Function

    ''' <summary>処方が薬局strICodeのものか（処方の医療機関コード、無ければ施設の担当薬局）</summary>
    Private Function PresOfPharmacy(ByVal jobPres As JObject, ByVal strICode As String) As Boolean
        If strICode = "" OrElse S(jobPres, "IryouKCD") = strICode Then Return True
        Return S(jobPres, "IryouKCD") = "" AndAlso S(FindFacility(S(jobPres, "SistuCD")), "IryouKCD") = strICode
    End Function

    ''' <summary>行が処方(SCode,RCode,ShCode)のものか（""の条件は問わない）</summary>
    Private Shared Function PresMatch(ByVal jobRec As JObject, ByVal r As ClsReq, Optional ByVal strCodeKey As String = "SyohouCD") As Boolean
        Return (r.Q("SCode") = "" OrElse S(jobRec, "SistuCD") = r.Q("SCode")) AndAlso
               (r.Q("RCode") = "" OrElse S(jobRec, "RiyouCD") = r.Q("RCode")) AndAlso
               (r.Q("ShCode") = "" OrElse S(jobRec, strCodeKey) = r.Q("ShCode"))
    End Function

    ''' <summary>GET ACY1000/GetFukuyakuStatusForIchiran?Tdate&amp;ICode：その日の服薬状況一覧</summary>
    Private Function GetFukuyakuStatusForIchiran(ByVal r As ClsReq) As Object
        Dim strT As String = r.Q("Tdate")
        Dim jarOut As New JArray
        Dim fncStat As Func(Of Integer, String) = Function(n) If(n = 0, "0", If(n = 1, "1", "2"))
        Dim lstPres = Rows("Syohosen").Where(Function(p) PresOfPharmacy(p, r.Q("ICode")) AndAlso PresValidOn(p, strT)).
                                       OrderBy(Function(p) KeyOf(p, m_strCstPresKey))
        For Each jobPres As JObject In lstPres
            Dim strKey As String = KeyOf(jobPres, m_strCstPresKey)
            Dim jobPat As JObject = FindPatient(S(jobPres, "RiyouCD"))
            Dim lstDose = Rows("Fukuyaku1").Where(Function(f) KeyOf(f, m_strCstPresKey) = strKey AndAlso S(f, "Nengappi") = strT).ToList()
            Dim lstNote = Rows("Contacts").Where(Function(c) KeyOf(c, m_strCstPresKey) = strKey AndAlso S(c, "Nengappi") = strT).ToList()
            Dim bNaifuku As Boolean = Val(S(jobPres, "Nisuu")) > 0
            Dim bGaiyo As Boolean = S(jobPres, "GSdate") <> ""
            Dim jobOut As New JObject From {
                {"RiyouCD", S(jobPres, "RiyouCD")}, {"RiyouNm", S(jobPat, "RiyouNm")}, {"RiyouKana", S(jobPat, "RiyouKana")},
                {"SistuCD", S(jobPres, "SistuCD")}, {"SistuNm", S(FindFacility(S(jobPres, "SistuCD")), "SistuNm")},
                {"SyohouCD", S(jobPres, "SyohouCD")}, {"SyohouHakkouDate", S(jobPres, "SHdate")}, {"SyohouDate", S(jobPres, "SyohouDate")}}
            '残薬日数：全体＝内服終了日までの日数、施設＝収納した日数の合計－最初の収納日からの経過日数、薬局＝全体－施設
            If bNaifuku Then
                Dim dteT As Date = ToDate(strT)
                Dim nTotal As Integer = Math.Max(0, CInt((ToDate(S(jobPres, "SEdate")) - dteT).TotalDays) + 1)
                Dim lstSyuno = Rows("Syuno").Where(Function(x) KeyOf(x, m_strCstPresKey) = strKey AndAlso S(x, "SyunoDate") <= strT).ToList()
                Dim nS As Integer = 0
                If lstSyuno.Count > 0 Then
                    nS = CInt(lstSyuno.Sum(Function(x) Val(S(x, "SyunoNissu")))) - CInt((dteT - ToDate(lstSyuno.Min(Function(x) S(x, "SyunoDate")))).TotalDays)
                    nS = Math.Min(Math.Max(nS, 0), nTotal)
                End If
                jobOut("TeikiZanNissuS") = CStr(nS) : jobOut("TeikiZanNissuY") = CStr(nTotal - nS) : jobOut("TeikiZanNissuTotal") = CStr(nTotal)
                jobOut("ZanNissu") = nTotal
            Else
                jobOut("TeikiZanNissuS") = "-" : jobOut("TeikiZanNissuY") = "-" : jobOut("TeikiZanNissuTotal") = "-"
                jobOut("ZanNissu") = 0
            End If
            '服薬状況：その日の記録数 0→"0"(-)、1→"1"(○)、2以上→"2"(◎)。区分が無い処方は""
            For Each strN As String In {"0", "1", "2", "3", "4", "9"}
                jobOut("FJiten" & strN) = If(bNaifuku, fncStat(lstDose.Where(Function(f) S(f, "Kbn") = "1" AndAlso S(f, "JitenCD").StartsWith(strN)).Count()), "")
            Next
            For Each strK As String In {"1", "2", "3", "4", "5", "6", "9"}
                jobOut("YType" & strK) = If(bGaiyo, fncStat(lstDose.Where(Function(f) S(f, "Kbn") = "5" AndAlso S(f, "KsyubtCD") = strK).Count()), "")
            Next
            jobOut("Tonpuku") = If(S(jobPres, "TSdate") = "", "", If(S(jobPres, "TSdate") <= strT AndAlso strT <= S(jobPres, "TEdate"), "1", "0"))
            jobOut("GReJikouS") = S(lstNote.FirstOrDefault(Function(c) S(c, "KSbtCD") = "1"), "GReJikou")
            jobOut("GReJikouY") = S(lstNote.FirstOrDefault(Function(c) S(c, "KSbtCD") = "3"), "GReJikou")
            jarOut.Add(jobOut)
        Next
        Return jarOut
    End Function

    ''' <summary>GET ACY1000/GetKanjaSyohosenInfo?Tdate&amp;SCode&amp;RCode&amp;ICode&amp;ShCode：患者のその日有効な処方＋ShCode</summary>
    Private Function GetKanjaSyohosenInfo(ByVal r As ClsReq) As Object
        Dim lst = Rows("Syohosen").Where(Function(p) S(p, "SistuCD") = r.Q("SCode") AndAlso S(p, "RiyouCD") = r.Q("RCode") AndAlso
                                             PresOfPharmacy(p, r.Q("ICode")) AndAlso
                                             (PresValidOn(p, r.Q("Tdate")) OrElse (r.Q("ShCode") <> "" AndAlso S(p, "SyohouCD") = r.Q("ShCode")))).
                                   OrderBy(Function(p) S(p, "SyohouCD"))
        Return OutList(lst)
    End Function

    ''' <summary>GET AC1000/GetSyohosenInfo?Tdate&amp;SCode&amp;RCode&amp;ICode（SCodeは薬局または施設、ICode "99999999999"は全薬局）</summary>
    Private Function GetSyohosenInfo(ByVal r As ClsReq) As Object
        Dim strICode As String = If(r.Q("ICode") = "99999999999", "", r.Q("ICode"))
        Dim lst = Rows("Syohosen").Where(Function(p) (r.Q("RCode") = "" OrElse S(p, "RiyouCD") = r.Q("RCode")) AndAlso
                                             (r.Q("SCode") = "" OrElse S(p, "IryouKCD") = r.Q("SCode") OrElse FacilityMatch(S(p, "SistuCD"), r.Q("SCode"))) AndAlso
                                             (strICode = "" OrElse S(p, "IryouKCD") = strICode)).
                                   OrderBy(Function(p) S(p, "SyohouCD"))
        Dim jarOut As JArray = OutList(lst)
        For Each jobOut As JObject In jarOut
            Dim jobKikan As JObject = FindKikan(S(jobOut, "IryouKCD"))
            jobOut("IryouKNm") = S(jobKikan, "IryouKNm")
            jobOut("IryouKTel") = S(jobKikan, "TelNo")
        Next
        Return jarOut
    End Function

    ''' <summary>GET AC1000/GetSyunoInfo?SCode&amp;RCode&amp;ShCode：処方の収納記録（RowNo・DispSyunoDate付き）</summary>
    Private Function GetSyunoInfo(ByVal r As ClsReq) As Object
        Dim jarOut As JArray = OutList(Rows("Syuno").Where(Function(x) PresMatch(x, r)).OrderBy(Function(x) S(x, "SyunoDate")))
        For Each jobOut As JObject In jarOut
            jobOut("RowNo") = jobOut("No")
            jobOut("DispSyunoDate") = Wareki(S(jobOut, "SyunoDate"))
        Next
        Return jarOut
    End Function

    ''' <summary>GET AC1000/GetFukuyakuInfo?SCode&amp;RCode&amp;ShCode：処方の全服薬時点記録（ShCode ""は空）</summary>
    Private Function GetFukuyakuInfo(ByVal r As ClsReq) As Object
        If r.Q("ShCode") = "" Then Return New JArray
        'SCodeは施設コード（DY1201）または薬局コード（FY1500）
        Return OutList(Rows("Fukuyaku1").Where(Function(f) FacilityMatch(S(f, "SistuCD"), r.Q("SCode")) AndAlso
                                                   (r.Q("RCode") = "" OrElse S(f, "RiyouCD") = r.Q("RCode")) AndAlso S(f, "SyohouCD") = r.Q("ShCode")).
                       OrderBy(Function(f) S(f, "Nengappi")).ThenBy(Function(f) S(f, "Kbn")).ThenBy(Function(f) S(f, "JitenCD")))
    End Function

    ''' <summary>GET AC1000/GetSyohouCodeMaxNo?Tdate&amp;SCode&amp;RCode → [{Value1: その日の最大処方コード or ""}]</summary>
    Private Function GetSyohouCodeMaxNo(ByVal r As ClsReq) As Object
        Dim strMax As String = Rows("Syohosen").Where(Function(p) S(p, "SyohouCD").StartsWith(r.Q("Tdate")) AndAlso
                                                           (r.Q("RCode") = "" OrElse S(p, "RiyouCD") = r.Q("RCode")) AndAlso
                                                           (r.Q("SCode") = "" OrElse S(p, "IryouKCD") = r.Q("SCode") OrElse FacilityMatch(S(p, "SistuCD"), r.Q("SCode")))).
                                               Select(Function(p) S(p, "SyohouCD")).DefaultIfEmpty("").Max()
        Return New JArray(New JObject From {{"Value1", strMax}, {"Value2", ""}, {"Value3", ""}, {"Value4", ""}, {"Value5", ""}})
    End Function

    ''' <summary>GET AC1000/GetEnableSyohoCodeData?TDate&amp;SCode&amp;RCode&amp;bMonth：患者の有効な処方の薬局一覧（Value1コード,2名前,3住所,5区分|区分）</summary>
    Private Function GetEnableSyohoCodeData(ByVal r As ClsReq) As Object
        Dim strT As String = r.Q("TDate")
        Dim dteFirst As Date = ToDate(Left(strT, 6) & "01")
        Dim bMonth As Boolean = ToBool(New JValue(r.Q("bMonth")))
        Dim strFrom As String = If(bMonth, DStr(dteFirst), strT)
        Dim strTo As String = If(bMonth, DStr(dteFirst.AddMonths(1).AddDays(-1)), strT)
        Dim lstPres = Rows("Syohosen").Where(Function(p) (r.Q("RCode") = "" OrElse S(p, "RiyouCD") = r.Q("RCode")) AndAlso
                                                 (r.Q("SCode") = "" OrElse S(p, "IryouKCD") = r.Q("SCode") OrElse FacilityMatch(S(p, "SistuCD"), r.Q("SCode"))) AndAlso
                                                 PresValidOn(p, strFrom, strTo)).ToList()
        Dim jarOut As New JArray
        For Each grp In lstPres.GroupBy(Function(p) S(p, "IryouKCD")).OrderBy(Function(g) g.Key)
            Dim lstKbn As New List(Of String)
            For Each jobPres As JObject In grp
                If Val(S(jobPres, "Nisuu")) > 0 Then lstKbn.Add("1")
                If S(jobPres, "GSdate") <> "" Then lstKbn.Add("5")
                If S(jobPres, "TSdate") <> "" Then lstKbn.Add("9")
            Next
            Dim jobKikan As JObject = FindKikan(grp.Key)
            jarOut.Add(New JObject From {{"Value1", grp.Key}, {"Value2", S(jobKikan, "IryouKNm")}, {"Value3", S(jobKikan, "Syozai")}, {"Value4", ""},
                                         {"Value5", If(lstKbn.Count > 0, lstKbn.Min() & "|" & lstKbn.Max(), "")}})
        Next
        Return jarOut
    End Function

    ''' <summary>GET AC1000/GetSyohoYakuzaiInfData?SCode&amp;RCode&amp;ShCode：処方の薬剤</summary>
    Private Function GetSyohoYakuzaiInfData(ByVal r As ClsReq) As Object
        Return OutList(Rows("Yakuzai").Where(Function(y) PresMatch(y, r, "SyohoCD")).OrderBy(Function(y) Val(S(y, "RowCD"))))
    End Function

    ''' <summary>GET AC1000/CheckTranFromSyohouCode?SCode&amp;RCode&amp;ShCode：服薬済の記録か施設からの連絡があれば true</summary>
    Private Function CheckTranFromSyohouCode(ByVal r As ClsReq) As Object
        Return New JValue(Rows("Fukuyaku1").Any(Function(f) PresMatch(f, r) AndAlso S(f, "Sflg") = "1") OrElse
                          Rows("Contacts").Any(Function(c) PresMatch(c, r) AndAlso S(c, "KSbtCD") = "1"))
    End Function

    ''' <summary>POST AC1000/PostSyohosenInfo：処方を (施設,利用者,処方コード) で追加・更新（外用行1～6は丸ごと置換）</summary>
    Private Function PostSyohosenInfo(ByVal r As ClsReq) As Object
        Dim lstRec As List(Of JObject) = ArrBody(r)
        For Each jobRec As JObject In lstRec
            Dim jobNew As JObject = Map(jobRec, "SistuCD,RiyouCD,SyohouCD,SyohouDate,SHdate,SSdate,SEdate,GSdate,GEdate,TSdate,TEdate,NkikanSCD," &
                                                "IryouKCD,SYEdate,Nisuu,Kaisu,FukuHindo,TokkiJiko,Yakuzaishi,RegisterOPCD,TeikiyakuFlg=bTeikiyakuFlg," &
                                                "GaiyoInf1=clsGaiyoInf1,GaiyoInf2=clsGaiyoInf2,GaiyoInf3=clsGaiyoInf3,GaiyoInf4=clsGaiyoInf4,GaiyoInf5=clsGaiyoInf5,GaiyoInf6=clsGaiyoInf6")
            ToPatientFacility(jobNew)
            If m_strCstPresKey.Split(","c).Any(Function(k) S(jobNew, k) = "") Then Throw New ClsApiException(400, "処方のキーがありません。")
            Upsert("Syohosen", jobNew, m_strCstPresKey)
        Next
        Return New JValue(lstRec.Count)
    End Function

    ''' <summary>POST AC1000/PostFukuyaku1InfData[?bBefDelete]：服薬時点記録を nFlg 4 は削除、他は追加・更新（bBefDelete が無いか真なら処方の前の記録を消してから）</summary>
    Private Function PostFukuyaku1InfData(ByVal r As ClsReq) As Object
        Const strCstKey As String = "SistuCD,RiyouCD,SyohouCD,Nengappi,JitenCD,Kbn"
        Dim lstRec As List(Of JObject) = ArrBody(r)
        If r.Q("bBefDelete") = "" OrElse ToBool(New JValue(r.Q("bBefDelete"))) Then
            Dim lstPres As List(Of String) = lstRec.Select(Function(x)
                                                               Dim jobPres As JObject = Map(x, m_strCstPresKey)
                                                               ToPatientFacility(jobPres)
                                                               Return KeyOf(jobPres, m_strCstPresKey)
                                                           End Function).Distinct().ToList()
            For Each strPres As String In lstPres
                RemoveWhere("Fukuyaku1", Function(f) KeyOf(f, m_strCstPresKey) = strPres)
            Next
        End If
        For Each jobRec As JObject In lstRec
            Dim jobNew As JObject = Map(jobRec, "SistuCD,RiyouCD,SyohouCD,Nengappi,JitenCD,Sflg,Cflg,Kbn=strYKubun,KsyubtCD=strKSbtCD,RegisterOPCD")
            ToPatientFacility(jobNew)
            If S(jobNew, "Kbn") = "" Then jobNew("Kbn") = "1"
            If S(jobRec, "strJosu") <> "" Then jobNew("Josu") = Val(S(jobRec, "strJosu"))
            If S(jobRec, "strShikiCD") <> "" Then jobNew("sikiCD") = CInt(Val(S(jobRec, "strShikiCD")))
            If S(jobRec, "nFlg") = "4" Then
                Dim strKey As String = KeyOf(jobNew, strCstKey)
                RemoveWhere("Fukuyaku1", Function(f) KeyOf(f, strCstKey) = strKey)
            Else
                Upsert("Fukuyaku1", jobNew, strCstKey)
            End If
        Next
        Return New JValue(lstRec.Count)
    End Function

    ''' <summary>POST AC1000/PostSyunoInfData：収納を (処方,収納日) で追加・更新</summary>
    Private Function PostSyunoInfData(ByVal r As ClsReq) As Object
        Dim lstRec As List(Of JObject) = ArrBody(r)
        For Each jobRec As JObject In lstRec
            Dim jobNew As JObject = Map(jobRec, "SistuCD,RiyouCD,SyohouCD,SyunoDate")
            jobNew("SyunoNissu") = Val(S(jobRec, "strSyunoNissu"))
            Upsert("Syuno", jobNew, m_strCstPresKey & ",SyunoDate")
        Next
        Return New JValue(lstRec.Count)
    End Function

    ''' <summary>POST AC1000/PostFukuyakuContact：連絡事項を (処方,年月日,入力機関種別) で追加・更新（空文は削除）</summary>
    Private Function PostFukuyakuContact(ByVal r As ClsReq) As Object
        Const strCstKey As String = "SistuCD,RiyouCD,SyohouCD,Nengappi,KSbtCD"
        Dim lstRec As List(Of JObject) = ArrBody(r)
        For Each jobRec As JObject In lstRec
            Dim jobNew As JObject = Map(jobRec, "SistuCD,RiyouCD,SyohouCD,Nengappi,KSbtCD,InpKCD,GReJikou")
            If S(jobNew, "GReJikou") = "" Then
                Dim strKey As String = KeyOf(jobNew, strCstKey)
                RemoveWhere("Contacts", Function(c) KeyOf(c, strCstKey) = strKey)
            Else
                Upsert("Contacts", jobNew, strCstKey)
            End If
        Next
        Return New JValue(lstRec.Count)
    End Function

    ''' <summary>POST AC1000/PostSyohoYakuzaiInfData：薬剤を (施設,利用者,処方,行) で追加・更新、nFlg 4 は削除</summary>
    Private Function PostSyohoYakuzaiInfData(ByVal r As ClsReq) As Object
        Const strCstKey As String = "SistuCD,RiyouCD,SyohoCD,RowCD"
        Dim lstRec As List(Of JObject) = ArrBody(r)
        For Each jobRec As JObject In lstRec
            Dim jobNew As New JObject
            For Each prp As JProperty In jobRec.Properties()
                If prp.Name = "nSecNo" OrElse prp.Name = "nFlg" Then Continue For
                '型の接頭辞を外した名前で持つ（strYCd2→YCd2, nKNissu→KNissu）
                Dim strName As String = Regex.Replace(prp.Name, "^(str|n|d|b)(?=[A-Z])", "")
                jobNew(strName) = prp.Value.DeepClone()
            Next
            If S(jobRec, "nFlg") = "4" Then
                Dim strKey As String = KeyOf(jobNew, strCstKey)
                RemoveWhere("Yakuzai", Function(y) KeyOf(y, strCstKey) = strKey)
            Else
                Upsert("Yakuzai", jobNew, strCstKey)
            End If
        Next
        Return New JValue(lstRec.Count)
    End Function

    ''' <summary>DELETE AC1000/DeleteSyohosenInfo?SCode&amp;RCode&amp;ShCode：処方と服薬時点・収納・連絡事項・薬剤を削除</summary>
    Private Function DeleteSyohosenInfo(ByVal r As ClsReq) As Object
        If r.Q("ShCode") = "" Then Throw New ClsApiException(400, "処方コードがありません。")
        Dim nCount As Integer = 0
        For Each strTable As String In {"Syohosen", "Fukuyaku1", "Syuno", "Contacts"}
            nCount += RemoveWhere(strTable, Function(x) PresMatch(x, r))
        Next
        nCount += RemoveWhere("Yakuzai", Function(y) S(y, "RiyouCD") = r.Q("RCode") AndAlso S(y, "SyohoCD") = r.Q("ShCode"))
        Return New JValue(nCount)
    End Function

#End Region

#Region "バイタル"

    ''' <summary>バイタル記録の複製に No と患者名を付ける</summary>
    Private Function VitalOut(ByVal lst As IEnumerable(Of JObject)) As JArray
        Dim jarOut As JArray = OutList(lst)
        For Each jobOut As JObject In jarOut
            Dim jobPat As JObject = FindPatient(S(jobOut, "RiyouCD"))
            jobOut("RiyouNm") = S(jobPat, "RiyouNm")
            jobOut("RiyouKana") = S(jobPat, "RiyouKana")
        Next
        Return jarOut
    End Function

    ''' <summary>GET ACY2000/GetKanjaVitalData?Tdate&amp;ICode&amp;befSTimeNo：薬局の担当患者ごとのその日の最新（befSTimeNo件）</summary>
    Private Function GetKanjaVitalData(ByVal r As ClsReq) As Object
        Dim nTake As Integer = Math.Max(1, CInt(Val(r.Q("befSTimeNo"))))
        Dim lstOut As New List(Of JObject)
        For Each jobPat As JObject In Rows("Patients").Where(Function(p) r.Q("ICode") = "" OrElse S(FindFacility(S(p, "SistuCD")), "IryouKCD") = r.Q("ICode"))
            lstOut.AddRange(Rows("Vitals").Where(Function(v) S(v, "SistuCD") = S(jobPat, "SistuCD") AndAlso S(v, "RiyouCD") = S(jobPat, "RiyouCD") AndAlso
                                                     S(v, "Nengappi") = r.Q("Tdate")).
                                         OrderByDescending(Function(v) S(v, "Jikoku")).Take(nTake))
        Next
        Return VitalOut(lstOut)
    End Function

    ''' <summary>GET AC2000/GetVitalJiyuKomokuTitles?bIsJiyu：標準項目（False）または自由項目（True）の5件</summary>
    Private Function GetVitalJiyuKomokuTitles(ByVal r As ClsReq) As Object
        Dim bJiyu As Boolean = ToBool(New JValue(r.Q("bIsJiyu")))
        Return New JArray(Rows("VitalTitles").Where(Function(t) ToBool(t("Jiyu")) = bJiyu).
                          Select(Function(t) New JObject From {{"Name", t("Name")}, {"Unit", t("Unit")}, {"MinVal", t("MinVal")}, {"MaxVal", t("MaxVal")}}))
    End Function

    ''' <summary>GET AC2000/GetMonthlyVitalData?Tdate&amp;SCode&amp;RCode：Tdateの月とその前6日の記録</summary>
    Private Function GetMonthlyVitalData(ByVal r As ClsReq) As Object
        Dim dteFirst As Date = ToDate(Left(r.Q("Tdate"), 6) & "01")
        Dim strFrom As String = DStr(dteFirst.AddDays(-6))
        Dim strTo As String = DStr(dteFirst.AddMonths(1).AddDays(-1))
        Return VitalOut(Rows("Vitals").Where(Function(v) (r.Q("SCode") = "" OrElse S(v, "SistuCD") = r.Q("SCode")) AndAlso S(v, "RiyouCD") = r.Q("RCode") AndAlso
                                                 strFrom <= S(v, "Nengappi") AndAlso S(v, "Nengappi") <= strTo).
                        OrderBy(Function(v) S(v, "Nengappi")).ThenBy(Function(v) S(v, "Jikoku")))
    End Function

#End Region

End Class
