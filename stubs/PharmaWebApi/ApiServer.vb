'*****************************************************************************
' Web APIサーバの代替（スタブ）：通信・認証・データストア部分
' 本物のWeb APIサーバ（外部サーバ）はこの環境では入手できないため、
' HttpListener（http://+:PORT/）とメモリ上のJSONデータで、プログラムとライブラリが
' 呼ぶ経路だけを提供する。経路ごとの処理は ApiRoutes.vb。
' テストからは New ApiServer → Start(port, seedPath) → Store を SyncRoot でロックして参照 → Stop()。
'*****************************************************************************
Public Class ApiServer

    ''' <summary>応答ステータス付きの例外（本文はJSON）</summary>
    Private Class ClsApiException
        Inherits Exception
        Public ReadOnly Status As Integer
        Public ReadOnly Body As JToken
        Public Sub New(ByVal nStatus As Integer, ByVal strMessage As String, Optional ByVal jtkBody As JToken = Nothing)
            MyBase.New(strMessage)
            Status = nStatus
            Body = If(jtkBody, New JObject From {{"Message", strMessage}})
        End Sub
    End Class

    ''' <summary>発行したトークンの情報</summary>
    Private Class ClsTokenInfo
        Public AccountID As String
        Public Provisional As Boolean
        Public Expires As Date
    End Class

    ''' <summary>1リクエスト分の情報</summary>
    Private Class ClsReq
        Public Method As String
        Public Path As String           '小文字、先頭末尾の"/"なし、"//"は"/"に
        Public RawPath As String
        Public Query As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Public Body As String = ""
        Public Auth As String = ""
        Public Base As String           '"http://host:port/"
        Public Function Q(ByVal strKey As String) As String
            Dim strVal As String = Nothing
            If Query.TryGetValue(strKey, strVal) Then Return strVal
            Return ""
        End Function
    End Class

    '仮キー（ClsCheckLogin.cWebAPIP と同じ値）と薬局アカウントのパスワード暗号キー
    Public Const c_strProvisionalID As String = "PharmaProvisional"
    Public Const c_strProvisionalPass As String = "PharmaProvisionalKey"
    Public Const c_strAccessPassKey As String = "パスワード"
    Private Const m_nCstTokenSec As Integer = 86400

    Private Shared ReadOnly m_encUtf8 As New UTF8Encoding(False)
    Private m_lsnListener As HttpListener
    Private m_jobStore As New JObject
    Private ReadOnly m_objLock As New Object
    Private ReadOnly m_dicTokens As New Dictionary(Of String, ClsTokenInfo)

    '各表の既定値（seed読込時と追加時に欠けた項目を補う）
    Private Shared ReadOnly m_dicDefaults As New Dictionary(Of String, String) From {
        {"Kikan", "{IryouKCD:'',IryouKNm:'',IryouKKana:'',PostNo:'',Syozai:'',TelNo:'',FaxNo:'',KaisetsuNm:'',KanrichaNm:''}"},
        {"Accounts", "{AccountID:'',AccessPass:'',KikanCD:''}"},
        {"Operators", "{KikanCD:'',OPCD:'',UserID:'',Password:'',OpName:'',KengenLv:1,UseFlg:true,RootFlg:false,Biko:''}"},
        {"Facilities", "{SistuCD:'',SistuNm:'',IryouKCD:''}"},
        {"Patients", "{SistuCD:'',RiyouCD:'',RiyouNm:'',RiyouKana:'',BirthDate:'',GenCD:'',RoomCD:'',RoomNm:'',pict:''}"},
        {"Syohosen", "{SistuCD:'',RiyouCD:'',SyohouCD:'',SyohouDate:'',SHdate:'',SSdate:'',SEdate:'',GSdate:'',GEdate:'',TSdate:'',TEdate:'',SYEdate:''," &
                     "Nisuu:'0',Kaisu:'',FukuHindo:'1',TeikiyakuFlg:false,IryouKCD:'',TokkiJiko:'',Yakuzaishi:'',nFlg:0}"},
        {"Fukuyaku1", "{SistuCD:'',RiyouCD:'',SyohouCD:'',Nengappi:'',JitenCD:'',sikiCD:0,Kbn:'1',Josu:0,Sflg:'0',Cflg:'0',KsyubtCD:'0',JitenMemo:'',nFlg:0}"},
        {"Syuno", "{SistuCD:'',RiyouCD:'',SyohouCD:'',SyunoDate:'',SyunoNissu:0}"},
        {"Contacts", "{SistuCD:'',RiyouCD:'',SyohouCD:'',Nengappi:'',KSbtCD:'',InpKCD:'',GReJikou:'',NReJikou:''}"},
        {"Vitals", "{SistuCD:'',RiyouCD:'',Nengappi:'',Jikoku:'',DevID:'',Myaku:'',Hketsu:'',Lketsu:'',Taion:'',Spo2:''," &
                   "Komoku1:'',Komoku2:'',Komoku3:'',Komoku4:'',Komoku5:'',Comment:'',NReJikou:''}"},
        {"VitalTitles", "{Jiyu:false,Name:'',Unit:'',MinVal:0,MaxVal:100}"},
        {"Yakuzai", "{SistuCD:'',RiyouCD:'',SyohoCD:'',RowCD:'',KbnCD:'',KuSbtCD:'',YCdSbt1:'',YCd1:'',YCdSbt2:'',YCd2:'',YakuNm:'',YakuSb:'',YakuCl:''," &
                    "PictIn:'',Pict:'',Syohoryo:0,Fukuyoryo:0,JKisyo:0,JAsa:0,JHiru:0,JYuu:0,JSyushin:0,JEtc:0,JKbn:'',JkbnFuka:'',HindoSbt:'',Hindo:''," &
                    "KHindoSbt:'',KHindo:'',KNissu:0,Nissu:0,Kaisu:0,Gaiyo:'',Sayo:'',Tokucho:'',Chuui:'',Kouno:'',Yoho:'',Fukusayo:''}"}
    }

    ''' <summary>提供する最新バージョン（Startの前に設定。Nothingならseedのまま）</summary>
    Public Property UpdateVersion As String

    ''' <summary>メモリ上のデータ（表名→JArray）。参照・変更は SyncRoot をロックして行う</summary>
    Public ReadOnly Property Store As JObject
        Get
            Return m_jobStore
        End Get
    End Property

    Public ReadOnly Property SyncRoot As Object
        Get
            Return m_objLock
        End Get
    End Property

#Region "起動・停止・受付"

    ''' <summary>seedを読み込み、http://+:PORT/ で受付を始める（seedPath省略時はexeと同じ場所のseed.json）</summary>
    Public Sub Start(ByVal nPort As Integer, ByVal strSeedPath As String)
        If String.IsNullOrEmpty(strSeedPath) Then
            strSeedPath = Path.Combine(Path.GetDirectoryName(GetType(ApiServer).Assembly.Location), "seed.json")
        End If
        SyncLock m_objLock
            LoadSeed(File.ReadAllText(strSeedPath, Encoding.UTF8))
            m_dicTokens.Clear()
        End SyncLock
        m_lsnListener = New HttpListener
        m_lsnListener.Prefixes.Add("http://+:" & nPort & "/")
        m_lsnListener.Start()
        Dim thrListen As New Thread(AddressOf ListenLoop) With {.IsBackground = True}
        thrListen.Start(m_lsnListener)
    End Sub

    Public Sub [Stop]()
        If m_lsnListener Is Nothing Then Return
        Try
            m_lsnListener.Stop()
            m_lsnListener.Close()
        Catch ex As Exception
        End Try
        m_lsnListener = Nothing
    End Sub

    Private Sub ListenLoop(ByVal objListener As Object)
        Dim lsn As HttpListener = DirectCast(objListener, HttpListener)
        Do
            Dim ctx As HttpListenerContext
            Try
                ctx = lsn.GetContext()
            Catch ex As Exception
                Exit Do         'Stop()で終了
            End Try
            ThreadPool.QueueUserWorkItem(AddressOf HandleRequest, ctx)
        Loop
    End Sub

    Private Sub HandleRequest(ByVal objCtx As Object)
        Dim ctx As HttpListenerContext = DirectCast(objCtx, HttpListenerContext)
        Dim nStatus As Integer = 200
        Dim objResult As Object
        Dim r As New ClsReq
        Try
            Dim strRaw As String = ctx.Request.RawUrl
            r.Method = ctx.Request.HttpMethod
            r.Auth = If(ctx.Request.Headers("Authorization"), "")
            '他ホスト宛のプロキシ要求（リクエスト行が絶対URL）は疎通確認として200
            If Regex.IsMatch(strRaw, "^https?://", RegexOptions.IgnoreCase) Then
                Dim uriAbs As New Uri(strRaw)
                If Not IsLocalHost(uriAbs.Host) Then
                    WriteReply(ctx, 200, "OK")
                    Return
                End If
                r.Base = uriAbs.GetLeftPart(UriPartial.Authority) & "/"
                strRaw = uriAbs.PathAndQuery
            Else
                r.Base = "http://" & ctx.Request.Url.Authority & "/"
            End If
            Dim nQ As Integer = strRaw.IndexOf("?"c)
            If nQ >= 0 Then
                ParseForm(strRaw.Substring(nQ + 1), r.Query)
                strRaw = strRaw.Substring(0, nQ)
            End If
            r.RawPath = Uri.UnescapeDataString(Regex.Replace(strRaw, "/{2,}", "/")).Trim("/"c)
            r.Path = r.RawPath.ToLowerInvariant()
            Using sr As New StreamReader(ctx.Request.InputStream, Encoding.UTF8)
                r.Body = sr.ReadToEnd()
            End Using
            SyncLock m_objLock
                objResult = Dispatch(r)
            End SyncLock
        Catch ex As ClsApiException
            nStatus = ex.Status
            objResult = ex.Body
        Catch ex As Exception
            nStatus = 500
            objResult = New JObject From {{"Message", "An error has occurred."}, {"ExceptionMessage", ex.Message}}
        End Try
        Console.WriteLine("{0:HH:mm:ss} {1} /{2} -> {3}", Now, r.Method, r.RawPath, nStatus)
        WriteReply(ctx, nStatus, objResult)
    End Sub

    ''' <summary>応答を書く（JToken→JSON、String→text/plain、Byte()→バイナリ）</summary>
    Private Shared Sub WriteReply(ByVal ctx As HttpListenerContext, ByVal nStatus As Integer, ByVal objResult As Object)
        Dim bytBody As Byte()
        Dim strType As String
        If TypeOf objResult Is Byte() Then
            bytBody = DirectCast(objResult, Byte())
            strType = "application/octet-stream"
        ElseIf TypeOf objResult Is String Then
            bytBody = m_encUtf8.GetBytes(DirectCast(objResult, String))
            strType = "text/plain; charset=utf-8"
        Else
            Dim jtk As JToken = If(DirectCast(objResult, JToken), JValue.CreateNull())
            bytBody = m_encUtf8.GetBytes(jtk.ToString(Formatting.None))
            strType = "application/json; charset=utf-8"
        End If
        Try
            ctx.Response.StatusCode = nStatus
            ctx.Response.ContentType = strType
            ctx.Response.ContentLength64 = bytBody.Length
            ctx.Response.OutputStream.Write(bytBody, 0, bytBody.Length)
            ctx.Response.OutputStream.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Shared Function IsLocalHost(ByVal strHost As String) As Boolean
        strHost = strHost.Trim("["c, "]"c).ToLowerInvariant()
        Return strHost = "localhost" OrElse strHost.StartsWith("127.") OrElse strHost = "::1" OrElse strHost = "+" OrElse
               strHost = Environment.MachineName.ToLowerInvariant()
    End Function

    ''' <summary>"a=1&amp;b=2" 形式を辞書へ（+は空白、%xxは復号）</summary>
    Private Shared Sub ParseForm(ByVal strText As String, ByVal dicOut As Dictionary(Of String, String))
        For Each strPair As String In strText.Split("&"c)
            If strPair = "" Then Continue For
            Dim nEq As Integer = strPair.IndexOf("="c)
            Dim strKey As String = If(nEq >= 0, strPair.Substring(0, nEq), strPair)
            Dim strVal As String = If(nEq >= 0, strPair.Substring(nEq + 1), "")
            dicOut(Uri.UnescapeDataString(strKey.Replace("+", " "))) = Uri.UnescapeDataString(strVal.Replace("+", " "))
        Next
    End Sub

    ''' <summary>トークンを確認する（無効なら401）</summary>
    Private Function CheckToken(ByVal r As ClsReq) As ClsTokenInfo
        If r.Auth.StartsWith("Bearer ", StringComparison.OrdinalIgnoreCase) Then
            Dim tki As ClsTokenInfo = Nothing
            If m_dicTokens.TryGetValue(r.Auth.Substring(7).Trim(), tki) AndAlso tki.Expires > Now Then Return tki
        End If
        Throw New ClsApiException(401, "Authorization has been denied for this request.")
    End Function

#End Region

#Region "seed読込"

    ''' <summary>seedを読み込む。{d+N}/{d-N} は今日からN日後/前の yyyyMMdd に置き換える</summary>
    Private Sub LoadSeed(ByVal strJson As String)
        strJson = Regex.Replace(strJson, "\{d([+-]\d+)\}", Function(m) DStr(Today.AddDays(Integer.Parse(m.Groups(1).Value))))
        m_jobStore = DirectCast(ParseJson(strJson), JObject)
        For Each kvp In m_dicDefaults
            For Each jobRec As JObject In Tbl(kvp.Key)
                Fill(jobRec, kvp.Key)
            Next
        Next
        For Each strTable As String In {"Fukuyaku1", "Exceptions"}
            Tbl(strTable)
        Next
        'seedの処方に書いた時点（Jiten）と外用行（GaiyoInf）から服薬時点記録を作る
        For Each jobPres As JObject In Tbl("Syohosen")
            MakeSeedDoses(jobPres)
            jobPres.Remove("Jiten")
        Next
        If m_jobStore("Update") Is Nothing Then m_jobStore("Update") = New JObject
        If Not String.IsNullOrEmpty(UpdateVersion) Then m_jobStore("Update")("Version") = UpdateVersion
    End Sub

    ''' <summary>seedの処方1件分の服薬時点記録（内服Kbn 1・外用Kbn 5）を作る。前日までは済（Sflg 1）</summary>
    Private Sub MakeSeedDoses(ByVal jobPres As JObject)
        Dim strToday As String = DStr(Today)
        Dim strJiten As String = S(jobPres, "Jiten")
        If strJiten <> "" AndAlso S(jobPres, "SSdate") <> "" Then
            Dim arrJiten As String() = strJiten.Split(","c)
            Dim nHindo As Integer = Math.Max(1, CInt(Val(S(jobPres, "FukuHindo"))))
            For i As Integer = 0 To CInt(Val(S(jobPres, "Nisuu"))) - 1
                Dim strDay As String = DStr(ToDate(S(jobPres, "SSdate")).AddDays(i * nHindo))
                For j As Integer = 0 To arrJiten.Length - 1
                    AddSeedDose(jobPres, strDay, arrJiten(j).Trim(), j + 1, "1", 1, "0", strToday)
                Next
            Next
        End If
        If S(jobPres, "GSdate") = "" OrElse S(jobPres, "GEdate") = "" Then Return
        For n As Integer = 1 To 6
            Dim jobG As JObject = TryCast(jobPres("GaiyoInf" & n), JObject)
            If jobG Is Nothing OrElse S(jobG, "strKuSbtCD") = "" Then Continue For
            Dim nHindo As Integer = Math.Max(1, CInt(Val(S(jobG, "strHindo"))))
            Dim dteDay As Date = ToDate(S(jobPres, "GSdate"))
            Dim nDayNo As Integer = 0
            While DStr(dteDay) <= S(jobPres, "GEdate")
                If nDayNo Mod nHindo = 0 Then
                    AddSeedDose(jobPres, DStr(dteDay), S(jobG, "strJitenCD"), CInt(Val(S(jobG, "nRowNo"))), "5", Val(S(jobG, "dRyo")), S(jobG, "strKuSbtCD"), strToday)
                End If
                dteDay = dteDay.AddDays(1)
                nDayNo += 1
            End While
        Next
    End Sub

    Private Sub AddSeedDose(ByVal jobPres As JObject, ByVal strDay As String, ByVal strJitenCD As String, ByVal nSiki As Integer,
                            ByVal strKbn As String, ByVal dJosu As Double, ByVal strKsyubt As String, ByVal strToday As String)
        Dim jobDose As New JObject From {
            {"SistuCD", S(jobPres, "SistuCD")}, {"RiyouCD", S(jobPres, "RiyouCD")}, {"SyohouCD", S(jobPres, "SyohouCD")},
            {"Nengappi", strDay}, {"JitenCD", strJitenCD}, {"sikiCD", nSiki}, {"Kbn", strKbn}, {"Josu", dJosu},
            {"Sflg", If(strDay < strToday, "1", "0")}, {"KsyubtCD", strKsyubt}}
        Fill(jobDose, "Fukuyaku1")
        Tbl("Fukuyaku1").Add(jobDose)
    End Sub

#End Region

#Region "データ操作の小道具"

    Private Shared Function ParseJson(ByVal strJson As String) As JToken
        If String.IsNullOrWhiteSpace(strJson) Then Return JValue.CreateNull()
        Using jr As New JsonTextReader(New StringReader(strJson)) With {.DateParseHandling = DateParseHandling.None}
            Return JToken.ReadFrom(jr)
        End Using
    End Function

    ''' <summary>本文（JSON配列または単一オブジェクト）をオブジェクトの並びで返す</summary>
    Private Shared Function ArrBody(ByVal r As ClsReq) As List(Of JObject)
        Dim jtk As JToken = ParseJson(r.Body)
        If TypeOf jtk Is JObject Then Return New List(Of JObject) From {DirectCast(jtk, JObject)}
        If TypeOf jtk Is JArray Then Return jtk.OfType(Of JObject)().ToList()
        Throw New ClsApiException(400, "本文がありません。")
    End Function

    Private Function Tbl(ByVal strName As String) As JArray
        Dim jar As JArray = TryCast(m_jobStore(strName), JArray)
        If jar Is Nothing Then
            jar = New JArray
            m_jobStore(strName) = jar
        End If
        Return jar
    End Function

    Private Function Rows(ByVal strName As String) As List(Of JObject)
        Return Tbl(strName).OfType(Of JObject)().ToList()
    End Function

    ''' <summary>項目の文字列値（無い・nullは""）</summary>
    Private Shared Function S(ByVal jtk As JToken, ByVal strKey As String) As String
        If jtk Is Nothing OrElse Not TypeOf jtk Is JObject Then Return ""
        Dim jtkVal As JToken = jtk(strKey)
        If jtkVal Is Nothing OrElse jtkVal.Type = JTokenType.Null Then Return ""
        If TypeOf jtkVal Is JValue Then Return Convert.ToString(DirectCast(jtkVal, JValue).Value, Globalization.CultureInfo.InvariantCulture)
        Return jtkVal.ToString(Formatting.None)
    End Function

    ''' <summary>true/false、"1"/"0"、"True"/"False" を真偽値に</summary>
    Private Shared Function ToBool(ByVal jtk As JToken) As Boolean
        If jtk Is Nothing OrElse jtk.Type = JTokenType.Null Then Return False
        If jtk.Type = JTokenType.Boolean Then Return CBool(DirectCast(jtk, JValue).Value)
        Dim strVal As String = Convert.ToString(DirectCast(jtk, JValue).Value, Globalization.CultureInfo.InvariantCulture).Trim()
        Return strVal = "1" OrElse String.Equals(strVal, "true", StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>欠けた項目・nullの項目を表の既定値で補う（処方は外用行1～6も）</summary>
    Private Shared Sub Fill(ByVal jobRec As JObject, ByVal strTable As String)
        Dim strTmpl As String = Nothing
        If Not m_dicDefaults.TryGetValue(strTable, strTmpl) Then Return
        For Each prp As JProperty In JObject.Parse(strTmpl).Properties()
            If jobRec(prp.Name) Is Nothing OrElse jobRec(prp.Name).Type = JTokenType.Null Then jobRec(prp.Name) = prp.Value
        Next
        If strTable <> "Syohosen" Then Return
        For n As Integer = 1 To 6
            If TypeOf jobRec("GaiyoInf" & n) Is JObject Then Continue For
            jobRec("GaiyoInf" & n) = JObject.Parse("{nRowNo:" & n & ",strKuSbtCD:'',dRyo:0,strJitenCD:'',strHindo:'',strHindoSbt:'',strKaisu:null}")
        Next
    End Sub

    ''' <summary>キー項目（カンマ区切り）の値を連結したもの</summary>
    Private Shared Function KeyOf(ByVal jobRec As JObject, ByVal strKeys As String) As String
        Return String.Join(vbTab, strKeys.Split(","c).Select(Function(k) S(jobRec, k)))
    End Function

    ''' <summary>キーが同じ行があれば（nullでない項目だけ）更新、無ければ既定値を補って追加</summary>
    Private Function Upsert(ByVal strTable As String, ByVal jobNew As JObject, ByVal strKeys As String) As JObject
        Dim strKey As String = KeyOf(jobNew, strKeys)
        Dim jobOld As JObject = Rows(strTable).FirstOrDefault(Function(x) KeyOf(x, strKeys) = strKey)
        If jobOld Is Nothing Then
            Fill(jobNew, strTable)
            Tbl(strTable).Add(jobNew)
            Return jobNew
        End If
        For Each prp As JProperty In jobNew.Properties()
            If prp.Value.Type <> JTokenType.Null Then jobOld(prp.Name) = prp.Value.DeepClone()
        Next
        Return jobOld
    End Function

    Private Function RemoveWhere(ByVal strTable As String, ByVal fncMatch As Func(Of JObject, Boolean)) As Integer
        Dim lstDel As List(Of JObject) = Rows(strTable).Where(fncMatch).ToList()
        For Each jobDel As JObject In lstDel
            jobDel.Remove()
        Next
        Return lstDel.Count
    End Function

    ''' <summary>
    ''' 送信データの項目を保存名へ写す。"Name" は "strName" から、"Name=src" は src から。
    ''' 送信に無い項目は写さない（nullはそのまま写し、Upsertで無視される）
    ''' </summary>
    Private Shared Function Map(ByVal jobSrc As JObject, ByVal strSpec As String) As JObject
        Dim jobOut As New JObject
        For Each strItem As String In strSpec.Split(","c)
            Dim arrPart As String() = strItem.Split("="c)
            Dim strSrc As String = If(arrPart.Length > 1, arrPart(1), "str" & arrPart(0))
            If jobSrc(strSrc) IsNot Nothing Then jobOut(arrPart(0)) = jobSrc(strSrc).DeepClone()
        Next
        Return jobOut
    End Function

    ''' <summary>行の複製に1始まりの No を付ける</summary>
    Private Shared Function Out(ByVal jobRec As JObject, ByVal nNo As Integer) As JObject
        Dim jobOut As JObject = DirectCast(jobRec.DeepClone(), JObject)
        jobOut("No") = nNo
        Return jobOut
    End Function

    Private Shared Function OutList(ByVal lstRec As IEnumerable(Of JObject)) As JArray
        Return New JArray(lstRec.Select(Function(x, i) Out(x, i + 1)))
    End Function

    Private Shared Function DStr(ByVal dte As Date) As String
        Return dte.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>yyyyMMdd を日付に（不正なら今日）</summary>
    Private Shared Function ToDate(ByVal strYmd As String) As Date
        Dim dte As Date
        If Date.TryParseExact(strYmd, "yyyyMMdd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, dte) Then Return dte
        Return Today
    End Function

    ''' <summary>yyyyMMdd を和暦の表示文字列に</summary>
    Private Shared Function Wareki(ByVal strYmd As String) As String
        Try
            Dim cul As New Globalization.CultureInfo("ja-JP")
            cul.DateTimeFormat.Calendar = New Globalization.JapaneseCalendar
            Return ToDate(strYmd).ToString("ggy年M月d日", cul)
        Catch ex As Exception
            Return ToDate(strYmd).ToString("yyyy/MM/dd")
        End Try
    End Function

#End Region

End Class
