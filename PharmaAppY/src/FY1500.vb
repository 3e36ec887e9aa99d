'****************************************************************************
' FY1500(服薬時点画面) 
' 
' 機能：新規登録時、服薬情報を新しく登録
'
'****************************************************************************
Option Explicit On

Imports System.Data.SqlClient
Imports PharmaLibClient
Imports PharmaLibClient.ClientDefines
Imports PharmaLibClient.ClientFunctions
Imports PharmaLibClient.ClientModules
Imports PharmaLibClient.ClsConvFukuCode
Imports PharmaLibGlobal
Imports PharmaLibUtility
Imports PharmaLibUtility.StringFunctions
Imports PharmaLibUtility.ConvertFunctions
Imports PharmaLibUtility.CalcFunctions
Imports PharmaAppY.DSetIchiran
Imports PharmaAppY.AppY_Functions

''' <summary>
''' Lets staff create a prescription for one user and build its day-by-day dose schedule, reading
''' and writing through the Web API client. Load fetches the user register, prescriptions and
''' institution master, then the current prescription's drugs and dose-time rows, and turns them
''' into the tables bound to dgvYakujo and dgvIchiran. m_strSyohoCD names the current prescription
''' and drives every table filter and every ShCode in the URLs. Drug rows are added or edited
''' through the DY1501 dialog; save expands them into per-day dose rows and posts prescription, drug
''' and dose data in that order. SetTaisyoDay or SetTaisyoMonth, and SetRiyousyaCD, must be set
''' before Load.
''' </summary>
Public Class FY1500

#Region "< 定数・変数定義 >"

    'GridViewの表示件数
    Private Const cMaxRows As Byte = 9

    '取得するデータ種別
    Private Enum EnmGetDataSbt
        ''' <summary>
        ''' Each value is the Byte mode passed to SetReadDataToDataTable and picks which member
        ''' table the JSON fills; RoomNo has no case there, so passing it loads nothing.
        ''' </summary>
        Name = 1            '利用者名
        RoomNo = 2          '部屋番号
        Syohousen = 3       '処方箋情報
        Iryokikan = 4       '医療機関情報
        Yakuzai = 5         '薬物情報
        Fukuyaku1 = 6       '服薬時点１情報
    End Enum

    ' WebApiの取得データ
    Const cGetWebAPIRiyousya As String =
                  "AC0100/GetRiyousyaIchiran?Tdate={0}&SCode={1}&RCode={2}"
    ''' <summary>
    ''' Like the other templates, this is appended to c_strApiBaseUrl and its {n} markers are filled
    ''' one at a time with Replace; ICode receives the pharmacy combo selection.
    ''' </summary>
    Const cGetWebAPISyohosen As String =
                  "AC1000/GetSyohosenInfo?Tdate={0}&SCode={1}&RCode={2}&ICode={3}"
    ''' <summary>
    ''' ShCode is m_strSyohoCD, so this read and the drug read return rows of one prescription only.
    ''' </summary>
    Const cGetWebAPIFukuyaku As String =
                  "AC1000/GetFukuyakuInfo?Tdate={0}&SCode={1}&RCode={2}&ShCode={3}"
    ''' <summary>
    ''' Read together with the dose-time query by GetSyohoYakuzaiDataFromDatabase, which replaces
    ''' both tables on each call.
    ''' </summary>
    Const cGetWebAPIYakuzai As String =
                  "AC1000/GetSyohoYakuzaiInfData?Tdate={0}&SCode={1}&RCode={2}&ShCode={3}"
    ''' <summary>
    ''' Takes only the date and facility code, so the institution master does not depend on the
    ''' user.
    ''' </summary>
    Const cGetWebAPIIryoukikan As String =
                  "AC1000/GetSyohoIryoukikanIchiranInfData?Tdate={0}&SCode={1}"
    ''' <summary>
    ''' Filled through the placeholder array in ExecAddYakujoBtn rather than by Replace; its Value1
    ''' result is the highest existing prescription code.
    ''' </summary>
    Const cGetSyohoCDMax As String =
                  "AC1000/GetSyohouCodeMaxNo?Tdate={0}&SCode={1}&RCode={2}"
    ''' <summary>
    ''' CommitDataToDatabase posts to these three paths in declaration order and stops at the first
    ''' failure.
    ''' </summary>
    Const strCstPostSyohosen As String = "AC1000/PostSyohosenInfo"
    Const strCstPostYakuzai As String = "AC1000/PostSyohoYakuzaiInfData"
    Const strCstPostFukuyaku As String = "AC1000/PostFukuyaku1InfData"

    ''' <summary>
    ''' Working month; whichever of the two setters is called last decides both this and
    ''' m_TaisyoDate.
    ''' </summary>
    Private m_TaisyoMonth As String
    ''' <summary>対象月プロパティ</summary>
    Friend WriteOnly Property SetTaisyoMonth As String
        Set(ByVal Value As String)
            ' A month in yyyyMM form becomes the first day of that month, yyyyMM01, which every
            ' read URL and the new-prescription default dates use.
            m_TaisyoMonth = Value
            ' 日付もセット
            m_TaisyoDate = Value & "01"
        End Set
    End Property

    Private m_TaisyoDate As String
    ''' <summary>対象日付プロパティ</summary>
    Friend WriteOnly Property SetTaisyoDay As String
        Set(ByVal Value As String)
            ' The month is taken from the day value with LeftTrim(…, 6), so month and date stay
            ' consistent whichever setter the caller uses.
            m_TaisyoMonth = LeftTrim(Value, 6)
            m_TaisyoDate = Value
        End Set
    End Property

    Private m_strRiyousyaCD As String
    ''' <summary>利用者CDプロパティ</summary>
    Friend WriteOnly Property SetRiyousyaCD As String
        Set(ByVal Value As String)
            ' Must be set before Load; it fills RCode in every read URL and the user code of new
            ' prescription rows.
            m_strRiyousyaCD = Value
        End Set
    End Property

    ''' <summary>対象月プロパティ</summary>
    Friend ReadOnly Property GetTaisyoMonth As String
        Get
            Return m_TaisyoMonth
        End Get
    End Property

    ''' <summary>対象日付プロパティ</summary>
    Friend ReadOnly Property GetTaisyoDay As String
        Get
            Return m_TaisyoDate
        End Get
    End Property

    ''' <summary>利用者CDプロパティ</summary>
    Friend ReadOnly Property GetRiyousyaCD As String
        Get
            Return m_strRiyousyaCD
        End Get
    End Property

    ''' <summary>処方コードプロパティ</summary>
    Friend ReadOnly Property GetSyohoCD As String
        Get
            ' Reflects m_strSyohoCD at the time of reading, which changes with grid selection and
            ' with adding a prescription.
            Return m_strSyohoCD
        End Get
    End Property

    ''' <summary>処方薬剤情報プロパティ</summary>
    Friend ReadOnly Property GetTT_処方薬剤情報 As DSetCommon.TT_処方薬剤情報DataTable
        Get
            ' Returns the form's own table instance, so rows a caller adds or edits are exactly
            ' what the next ReLoadDgvDatas and the next save read.
            Return m_dtbTT_処方薬剤情報
        End Get
    End Property

    ''' <summary>処方薬剤情報プロパティ</summary>
    Friend WriteOnly Property SetTT_処方薬剤情報 As DSetCommon.TT_処方薬剤情報DataTable
        Set(ByVal Value As DSetCommon.TT_処方薬剤情報DataTable)
            ' A replaced table takes effect at the next ReLoadDgvDatas, which rebuilds the drug
            ' list from it.
            m_dtbTT_処方薬剤情報 = Value
        End Set
    End Property

    ''' <summary>利用者台帳プロパティ</summary>
    Friend Property dstMT_利用者台帳 As DSetCommon.MT_利用者台帳DataTable
        Get
            Return m_dtbMT_利用者台帳
        End Get
        Set(ByVal Value As DSetCommon.MT_利用者台帳DataTable)
            ' LoadIchiranRecAfterMakeDataTable assigns a fresh table through this property before
            ' filling it.
            m_dtbMT_利用者台帳 = Value
        End Set
    End Property

    Friend m_strRiyousyaNm As String
    ''' <summary>
    ''' Current prescription code; used in every table filter here, in the ShCode of the drug and
    ''' dose reads and in the posted data.
    ''' </summary>
    Private m_strSyohoCD As String
    Private m_IryoukikanCD As String
    ''' <summary>
    ''' True from ExecAddYakujoBtn until a successful save; while set, dgvYakujo_SelectionChanged
    ''' forces the last grid row back into selection.
    ''' </summary>
    Private m_baddingFlg As Boolean
    ''' <summary>
    ''' 行コード of the drug row last entered in dgvIchiran; ShowEditlg passes it to DY1501 through
    ''' CInt, so it has to be numeric.
    ''' </summary>
    Private m_strRowNo As String
    Private m_bSyokika As Boolean  ' 初期化中にテーブル再読込を行わないように制御する
    ''' <summary>
    ''' These server-backed tables are created anew on each read, so references taken before a
    ''' reload point to the old instances.
    ''' </summary>
    Private m_dtbMT_利用者台帳 As DSetCommon.MT_利用者台帳DataTable
    Private m_dtbTT_処方薬剤情報 As DSetCommon.TT_処方薬剤情報DataTable
    Private m_dtbTT_処方箋情報 As DSetCommon.TT_処方箋情報DataTable
    Private m_dtbTT_処方箋情報詳細 As DSetCommon.TT_処方箋情報詳細DataTable
    Private m_dtbTT_服薬時点１情報 As DSetCommon.TT_服薬時点１情報DataTable
    Private m_dtbMT_医療機関マスタ As DSetCommon.MT_医療機関マスタDataTable
    ''' <summary>
    ''' Data source of cbxSyohoYak, rebuilt by MakeComboboxData.
    ''' </summary>
    Private m_dtbYakkyoku As DsetEtc.ETC2DataTable
    ''' <summary>
    ''' Display tables bound to dgvIchiran and dgvYakujo; they must exist before SetControlEnable
    ''' runs, since it counts drug rows.
    ''' </summary>
    Private m_dtbDispYakuzai As DSetIchiran.FY0210_YDataTable
    Private m_dtbDispSyohou As DSetIchiran.FY0210_SDataTable
    Private m_clsArrSyohoYakuzaiInf() As ClsSyohoYakuzaiInfData = Nothing                                                   ' サーバーに登録する薬剤情報の配列
    Private m_clsArrSyohoInf() As ClsSyohosenInfData = Nothing                                                              ' サーバーに登録する処方箋情報の配列
    Private m_clsArrFukuyakuInf() As ClsInFukuyakuInfoData = Nothing                                                        ' サーバーに登録する服薬時点１情報の配列

#End Region

    ''' <summary>
    ''' Adds the Win32 CS_NOCLOSE class style, which disables Close on the window menu and the
    ''' title-bar close button of this form.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams As CreateParams
        <System.Security.Permissions.SecurityPermission(
            System.Security.Permissions.SecurityAction.Demand,
            Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)>
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            Const CS_NOCLOSE As Integer = &H200
            cp.ClassStyle = cp.ClassStyle Or CS_NOCLOSE
            Return cp
        End Get
    End Property

    '-----------------------------------------------------
    ' データテーブル内容をコンポボックスにセット
    '-----------------------------------------------------
    Private Function MakeComboboxData(ByRef r_strError As String) As Boolean
        ' Rebuilds the pharmacy choices: a first row with a code of ten spaces and a prompt text,
        ' then one row per institution whose 保険区分コード is 4. It needs m_dtbMT_医療機関マスタ already
        ' loaded, so it runs after LoadIchiranRecAfterMakeDataTable; an exception appends its text
        ' to r_strError and returns False.
        Try

            '-------------薬局-------------------
            ' テーブルをクリア
            m_dtbYakkyoku = New DsetEtc.ETC2DataTable
            ' ブランク行追加
            Dim drw1 As DsetEtc.ETC2Row = m_dtbYakkyoku.Rows.Add
            ' ExecAddYakujoBtn selects index 0, this prompt row, for a new prescription.
            drw1.Code = Space(10)
            drw1.Name = "－選択してください－"
            ' データを読み込む
            For Each dtrow As DSetCommon.MT_医療機関マスタRow In m_dtbMT_医療機関マスタ
                ' Institutions with other codes stay out of the combo but are still found by the
                ' pharmacy-name lookup in MakeIchiranDataFromDataTable.
                If dtrow.保険区分コード = 4 Then    ' 保険区分コード：なし
                    Dim drw1y As DsetEtc.ETC2Row = m_dtbYakkyoku.Rows.Add
                    drw1y.Code = dtrow.処方箋発行医療機関コード
                    drw1y.Name = dtrow.医療機関名
                    drw1y.AcceptChanges()
                End If
            Next
            ' データセット
            cbxSyohoYak.DataSource = m_dtbYakkyoku
            cbxSyohoYak.DisplayMember = "name"
            ' Code is what SelectedValue returns and what is stored as 処方薬局コード.
            cbxSyohoYak.ValueMember = "Code"

            Return True

        Catch ex As Exception
            r_strError &= ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs the first load as a chain in which each step runs only when the one before returned
    ''' True: fetch, combo, display tables, grid binding. Messages gather in strMSG; a failing step
    ''' leaves the later ones undone and the inputs disabled as Load set them.
    ''' </summary>
    Private Sub LoadDgvDatas()
        Dim strMSG As String = ""

        ' Webアクセス

        If LoadIchiranRecAfterMakeDataTable(strMSG) = True Then                             ' テーブル作成後レコード読込

            ' コンボボックス作成
            If MakeComboboxData(strMSG) = True Then

                ' データセット
                If MakeIchiranDataFromDataTable(False, strMSG) = True Then                          ' データセット

                    If SetIchiranControlDataFromDataTable(0) = True Then                            ' コントロールにセット

                        ' Inputs are enabled only when at least one prescription is listed.
                        If m_dtbDispSyohou.Rows.Count > 0 Then                                      ' データがある場合
                            SetControlEnable(True)                                      ' 項目コントロール可能にする
                        End If

                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Redraws the drug list while keeping the prescription list, since
    ''' MakeIchiranDataFromDataTable gets True. With v_bReloadDBflg False it works from the
    ''' in-memory tables; with True it first refetches drugs and dose times for m_strSyohoCD, and a
    ''' failed fetch leaves the displayed list as it was.
    ''' </summary>
    Private Sub ReLoadDgvDatas(v_bReloadDBflg As Boolean)
        Dim strMSG As String = ""

        If v_bReloadDBflg = False OrElse GetDataFromDatabase(strMSG) = True Then  ' 薬剤時点情報再読み込み
            If MakeIchiranDataFromDataTable(True, strMSG) = True Then                      ' データセット

                ' Rebinding the grids also reloads the header fields from the selected
                ' prescription; the result is not checked.
                SetIchiranControlDataFromDataTable(0)                                               ' コントロールにセット

            End If
        End If
    End Sub

    Private Sub SetControlPropetys()
        ' 薬剤情報一覧の選択可能を１行のみにする
        dgvYakujo.MultiSelect = False
        dgvIchiran.MultiSelect = False
        ' 日数ごとの設定
        GtxNissu.Text = CStr(0)
        GtbNissu.Minimum = 0
        ' Until a longer 日数 is typed, the slider spans 0 to 30 days.
        GtbNissu.Maximum = 30   ' データがない時は３０固定
        ' Ten ticks over the range: 30 / 10 gives a tick every 3 days.
        GtbNissu.TickFrequency = CInt(GtbNissu.Maximum / 10)
    End Sub

    ''' <summary>
    ''' Turns the header inputs, the pharmacy combo and btnNew on or off together; edit and delete
    ''' follow the row-count rule below.
    ''' </summary>
    Private Sub SetControlEnable(ByVal v_bEnable As Boolean)

        ' 薬情データ全てに適用
        GdtFukuSt.Enabled = v_bEnable
        GdtSyohou.Enabled = v_bEnable
        GdtYukoEnd.Enabled = v_bEnable
        cbxSyohoYak.Enabled = v_bEnable
        btnNew.Enabled = v_bEnable
        ' 日数ごとの設定
        GtbNissu.Enabled = v_bEnable
        GtxNissu.Enabled = v_bEnable

        ' Edit and delete need a drug row on display. With none they stay disabled, whatever
        ' v_bEnable says.
        If m_dtbDispYakuzai.Rows.Count > 0 Then
            ' 薬情データがある時
            btnDelete.Enabled = v_bEnable
            btnEdit.Enabled = v_bEnable
        Else
            ' 薬品データがない時
            btnDelete.Enabled = False
            btnEdit.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Touches only the drug edit and delete buttons, with the same row-count rule as
    ''' SetControlEnable; header inputs keep their state.
    ''' </summary>
    Private Sub SetYakuControlEnable(ByVal v_bEnable As Boolean)

        If m_dtbDispYakuzai.Rows.Count > 0 Then
            ' 薬品データがある時　ボタン設定のみ
            btnDelete.Enabled = v_bEnable
            btnEdit.Enabled = v_bEnable
        Else
            ' 薬品データがない時
            btnDelete.Enabled = False
            btnEdit.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Entry point for the drug and dose reads used by both ReLoadDgvDatas(True) and the initial
    ''' load; exception text is appended to r_strError.
    ''' </summary>
    Private Function GetDataFromDatabase(ByRef r_strError As String) As Boolean

        Try

            ' 処方薬剤情報をデータベースから読み込む
            If GetSyohoYakuzaiDataFromDatabase(r_strError) = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            r_strError &= ex.Message
            Return False
        End Try
    End Function

#Region "データベースから読み込み(GetDataFromDatabase関数から呼ばれる)"
    ''' <summary>
    ''' Fetches drugs and dose times of m_strSyohoCD with one authenticated client. Each table is
    ''' replaced with a new empty one just before its request, so a failed drug request returns with
    ''' an empty drug table while the dose table still holds the previous prescription's rows.
    ''' </summary>
    Private Function GetSyohoYakuzaiDataFromDatabase(ByRef r_strError As String) As Boolean

        ' クライアント用
        Dim objGetByWebApi As PharmaLibClient.ClsGetByWebApi
        Dim strjson As String = ""      ' 取得データ(json形式)

        Try

            objGetByWebApi = New PharmaLibClient.ClsGetByWebApi()

            ' 認証情報をセット
            objGetByWebApi.SetauthInfo(PharmaLibClient.ClientDefines.c_strAccessID, PharmaLibClient.ClientDefines.c_strAccessPass)

            ' 処方薬剤情報の取得

            ' 認証用
            Dim strURI As String = PharmaLibClient.ClientDefines.c_strApiBaseUrl
            ' Token endpoint passed with each request alongside the data path.
            strURI += "Token"

            ' 処方薬剤情報をテーブルに読み込む
            m_dtbTT_処方薬剤情報 = New DSetCommon.TT_処方薬剤情報DataTable()
            m_dtbTT_処方薬剤情報.Clear()
            strjson = ""

            ' データ取得
            Dim strGetPath As String = PharmaLibClient.ClientDefines.c_strApiBaseUrl + cGetWebAPIYakuzai   ' 取得PATHの設定

            strGetPath = Replace(strGetPath, "{0}", m_TaisyoDate)                                        ' パスに取得する値を埋める
            strGetPath = Replace(strGetPath, "{1}", c_strKikanCode)
            strGetPath = Replace(strGetPath, "{2}", m_strRiyousyaCD)
            strGetPath = Replace(strGetPath, "{3}", m_strSyohoCD)

            If objGetByWebApi.GetDataFromWebAPI(strGetPath,
                                               strURI,
                                               strjson, r_strError) = False Then
                Return False
            End If

            ' テーブルに読込
            SetReadDataToDataTable(strjson, EnmGetDataSbt.Yakuzai)

            ' 服薬時点１情報をデータベースから読み込む
            ' データ取得

            ' 服薬時点１情報をテーブルに読み込む
            m_dtbTT_服薬時点１情報 = New DSetCommon.TT_服薬時点１情報DataTable()
            m_dtbTT_服薬時点１情報.Clear()
            ' strjson is reused for the second request, so it is reset first.
            strjson = ""

            strGetPath = PharmaLibClient.ClientDefines.c_strApiBaseUrl + cGetWebAPIFukuyaku   ' 取得PATHの設定

            strGetPath = Replace(strGetPath, "{0}", m_TaisyoDate)                                        ' パスに取得する値を埋める
            strGetPath = Replace(strGetPath, "{1}", c_strKikanCode)
            strGetPath = Replace(strGetPath, "{2}", m_strRiyousyaCD)
            strGetPath = Replace(strGetPath, "{3}", m_strSyohoCD)

            If objGetByWebApi.GetDataFromWebAPI(strGetPath,
                                               strURI,
                                               strjson, r_strError) = False Then
                Return False
            End If

            ' テーブルに読込
            SetReadDataToDataTable(strjson, EnmGetDataSbt.Fukuyaku1)

            Return True

        Catch ex As Exception
            Return False

        Finally
            objGetByWebApi = Nothing
        End Try

    End Function
#End Region

    ''' <summary>
    ''' Performs the whole initial read in a fixed order: user register, prescriptions, institution
    ''' master, then drugs and dose times. The order matters because the prescription read sets
    ''' m_strSyohoCD, which the drug and dose URLs need. Any failure stops the chain and returns
    ''' False with the reason appended to r_strError.
    ''' </summary>
    Friend Function LoadIchiranRecAfterMakeDataTable(ByRef r_strError As String) As Boolean

        ' クライアント用
        Dim objGetByWebApi As PharmaLibClient.ClsGetByWebApi
        Dim strjson As String = ""      ' 取得データ(json形式)

        Try

            objGetByWebApi = New PharmaLibClient.ClsGetByWebApi()

            ' 認証情報をセット
            objGetByWebApi.SetauthInfo(PharmaLibClient.ClientDefines.c_strAccessID, PharmaLibClient.ClientDefines.c_strAccessPass)

            ' 利用者台帳を取得して情報をセットする

            ' 認証用
            Dim strURI As String = PharmaLibClient.ClientDefines.c_strApiBaseUrl
            strURI += "Token"

            ' 利用者台帳をテーブルに読み込む
            dstMT_利用者台帳 = New DSetCommon.MT_利用者台帳DataTable()
            dstMT_利用者台帳.Clear()

            ' データ取得
            Dim strGetPath As String = c_strApiBaseUrl + cGetWebAPIRiyousya   ' 取得PATHの設定

            strGetPath = Replace(strGetPath, "{0}", m_TaisyoDate)                                      ' パスに取得する値を埋める
            strGetPath = Replace(strGetPath, "{1}", c_strKikanCode)
            strGetPath = Replace(strGetPath, "{2}", m_strRiyousyaCD)

            If objGetByWebApi.GetDataFromWebAPI(strGetPath, strURI, strjson, r_strError) = False Then
                Return False
            End If

            ' テーブルに読込
            SetReadDataToDataTable(strjson, EnmGetDataSbt.Name)

            ' 処方箋情報を取得して情報をセットする
            m_dtbTT_処方箋情報 = New DSetCommon.TT_処方箋情報DataTable()
            m_dtbTT_処方箋情報.Clear()

            ' データ取得
            strGetPath = PharmaLibClient.ClientDefines.c_strApiBaseUrl + cGetWebAPISyohosen   ' 取得PATHの設定

            strGetPath = Replace(strGetPath, "{0}", m_TaisyoDate)                                        ' パスに取得する値を埋める
            strGetPath = Replace(strGetPath, "{1}", c_strKikanCode)
            strGetPath = Replace(strGetPath, "{2}", m_strRiyousyaCD)
            ' A selection of "99999999999" is sent as an empty ICode, any other value as it is. On
            ' the first load the combo has no data source yet, because LoadDgvDatas builds it
            ' after this method returns.
            strGetPath = Replace(strGetPath, "{3}", IIf(cbxSyohoYak.SelectedValue = "99999999999", "", cbxSyohoYak.SelectedValue))

            If objGetByWebApi.GetDataFromWebAPI(strGetPath, strURI, strjson, r_strError) = False Then
                Return False
            End If

            ' テーブルに読込
            SetReadDataToDataTable(strjson, EnmGetDataSbt.Syohousen)

            ' The first prescription row returned becomes current; with none, m_strSyohoCD keeps
            ' its earlier value and the drug reads below use it.
            If m_dtbTT_処方箋情報.Rows.Count > 0 Then
                m_strSyohoCD = CStr(m_dtbTT_処方箋情報.Rows(0).Item("処方コード"))
            End If

            ' 医療機関情報を取得して情報をセットする

            ' 医療機関情報をテーブルに読み込む
            m_dtbMT_医療機関マスタ = New DSetCommon.MT_医療機関マスタDataTable()
            m_dtbMT_医療機関マスタ.Clear()

            ' データ取得
            strGetPath = PharmaLibClient.ClientDefines.c_strApiBaseUrl + cGetWebAPIIryoukikan   ' 取得PATHの設定

            strGetPath = Replace(strGetPath, "{0}", m_TaisyoDate)                                        ' パスに取得する値を埋める
            strGetPath = Replace(strGetPath, "{1}", c_strKikanCode)

            If objGetByWebApi.GetDataFromWebAPI(strGetPath,
                                               strURI,
                                               strjson, r_strError) = False Then
                Return False
            End If

            ' テーブルに読込
            SetReadDataToDataTable(strjson, EnmGetDataSbt.Iryokikan)

            ' 処方薬剤情報 と 服薬時点１情報をデータベースから読み込む
            If GetDataFromDatabase(r_strError) = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            r_strError &= ex.Message
            Return False

        Finally
            objGetByWebApi = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Refills the display tables from the loaded tables; v_bYOnlyflg True keeps the prescription
    ''' list and rebuilds only the drug list. Rows are added only when the user register has a row,
    ''' because each display row copies 利用者コード from row 0; otherwise the cleared lists stay empty
    ''' and True is still returned.
    ''' </summary>
    Friend Function MakeIchiranDataFromDataTable(ByVal v_bYOnlyflg As Boolean, ByRef r_strError As String) As Boolean

        Dim strTmp As String = ""
        Dim bmpTmp As System.Drawing.Image   ' 画像


        Try

            ' dtbdisp1に表示データをセット
            If v_bYOnlyflg = False Then
                m_dtbDispSyohou.Rows.Clear()
            End If
            m_dtbDispYakuzai.Rows.Clear()

            If Not m_dtbMT_利用者台帳 Is Nothing Then
                If m_dtbMT_利用者台帳.Rows.Count > 0 Then

                    ' 処方一覧データを作成
                    If v_bYOnlyflg = False Then
                        For nsysLoopcnt1 As Integer = 0 To m_dtbTT_処方箋情報.Rows.Count - 1
                            ' Rows flagged KesiFlg are hidden, but No keeps the source index + 1,
                            ' so with the second of three rows deleted the list shows No 1 and 3.
                            If m_dtbTT_処方箋情報.Rows(nsysLoopcnt1).Item("フラグ") <> EnmDBflg.KesiFlg Then
                                Dim rowThis As DSetIchiran.FY0210_SRow = m_dtbDispSyohou.Rows.Add
                                rowThis.No = CStr(nsysLoopcnt1 + 1)
                                ' Key is what the grids look up later through colRowNo to find the
                                ' selected prescription.
                                rowThis.RowNO = CStr(m_dtbTT_処方箋情報.Rows(nsysLoopcnt1).Item("Key"))
                                rowThis.利用者コード = CStr(m_dtbMT_利用者台帳.Rows(0).Item("利用者コード"))
                                rowThis.処方日 = ConvWarekiYear(CStr(m_dtbTT_処方箋情報.Rows(nsysLoopcnt1).Item("処方日")), False, False)
                                rowThis.日数 = CStr(m_dtbTT_処方箋情報.Rows(nsysLoopcnt1).Item("日数"))
                                rowThis.処方コード = CStr(m_dtbTT_処方箋情報.Rows(nsysLoopcnt1).Item("処方コード"))
                                ' The pharmacy name comes from the institution master by code;
                                ' with no match the name is left unset.
                                Dim r As DSetCommon.MT_医療機関マスタRow() = m_dtbMT_医療機関マスタ.Select("処方箋発行医療機関コード='" & m_dtbTT_処方箋情報.Rows(nsysLoopcnt1).Item("処方薬局コード") & "'")
                                If r.Length > 0 Then
                                    rowThis.処方調剤薬局名 = CStr(r(0).Item("医療機関名"))
                                End If
                                rowThis.AcceptChanges()
                            End If
                        Next nsysLoopcnt1
                    End If

                    ' 薬剤時点情報一覧を作成　
                    For nsysLoopcnt1 As Integer = 0 To m_dtbTT_処方薬剤情報.Rows.Count - 1

                        If m_dtbTT_処方薬剤情報.Rows(nsysLoopcnt1).Item("フラグ") <> EnmDBflg.KesiFlg Then
                            Dim rowThis As DSetIchiran.FY0210_YRow = m_dtbDispYakuzai.Rows.Add
                            ' Same numbering as the prescription list, so deleted drugs leave
                            ' gaps; RowNO carries 行コード for edit and delete.
                            rowThis.No = CStr(nsysLoopcnt1 + 1)                                                      ' No
                            rowThis.利用者コード = CStr(m_dtbMT_利用者台帳.Rows(0).Item("利用者コード"))                                  ' 利用者コード
                            rowThis.RowNO = CStr(m_dtbTT_処方薬剤情報.Rows(nsysLoopcnt1).Item("行コード"))                      ' 行コード
                            rowThis.内服外用種別 = ConvKusuriSbtCodeToName(CStr(m_dtbTT_処方薬剤情報.Rows(nsysLoopcnt1).Item("薬種別コード")))
                            rowThis.薬名 = CStr(m_dtbTT_処方薬剤情報.Rows(nsysLoopcnt1).Item("薬品名称"))                        ' 薬品名
                            ' A stored photo is decoded from Base64 and scaled to 100×80; without
                            ' one the white resource image of the same size is used, so each shown
                            ' row has an image.
                            If ConvStr(m_dtbTT_処方薬剤情報.Rows(nsysLoopcnt1).Item("写真"), "") <> "" Then                    ' 写真
                                bmpTmp = UtilityFunctions.ResizePicture(ConvBase64ToImage(CStr(m_dtbTT_処方薬剤情報.Rows(nsysLoopcnt1).Item("写真")), strTmp), 100, 80)
                            Else
                                bmpTmp = UtilityFunctions.ResizePicture(My.Resources.White, 100, 80)
                            End If
                            rowThis.写真 = bmpTmp
                            rowThis.服薬種別 = ConvKbnCodeToName(CStr(m_dtbTT_処方薬剤情報.Rows(nsysLoopcnt1).Item("区分")))        ' 服薬種別
                            rowThis.量 = ConvnZeroToNull(m_dtbTT_処方薬剤情報.Rows(nsysLoopcnt1).Item("1日服用量"))         ' 1日服用量
                            rowThis.起床 = ConvnZeroToNull(m_dtbTT_処方薬剤情報.Rows(nsysLoopcnt1).Item("起床"))            ' 起
                            rowThis.朝 = ConvnZeroToNull(m_dtbTT_処方薬剤情報.Rows(nsysLoopcnt1).Item("朝食"))             ' 朝
                            rowThis.昼 = ConvnZeroToNull(m_dtbTT_処方薬剤情報.Rows(nsysLoopcnt1).Item("昼食"))             ' 昼
                            rowThis.夕 = ConvnZeroToNull(m_dtbTT_処方薬剤情報.Rows(nsysLoopcnt1).Item("夕食"))             ' 夕
                            rowThis.就寝 = ConvnZeroToNull(m_dtbTT_処方薬剤情報.Rows(nsysLoopcnt1).Item("就寝"))             ' 就寝
                            rowThis.他 = ConvnZeroToNull(m_dtbTT_処方薬剤情報.Rows(nsysLoopcnt1).Item("その他"))            ' その他
                            rowThis.用法 = ConvStr(m_dtbTT_処方薬剤情報.Rows(nsysLoopcnt1).Item("用法"), "")         ' 用法
                            rowThis.日数 = ConvnZeroToNull(m_dtbTT_処方薬剤情報.Rows(nsysLoopcnt1).Item("日数"))            ' 日数
                        End If
                    Next nsysLoopcnt1

                End If

            End If

            Return True

        Catch ex As Exception
            ' Replaces r_strError rather than appending to it.
            r_strError = ex.Message
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Binds both grids to the display tables, then loads the header controls from the prescription
    ''' selected in dgvYakujo. With no selection or no matching row the header controls keep their
    ''' values; any exception returns False.
    ''' </summary>
    Friend Function SetIchiranControlDataFromDataTable(ByVal v_nStartRowNo As Integer) As Boolean
        Try

            ' コントロールにdatatableをセットする
            dgvYakujo.AutoGenerateColumns = False
            dgvYakujo.DataSource = m_dtbDispSyohou
            dgvIchiran.AutoGenerateColumns = False
            dgvIchiran.DataSource = m_dtbDispYakuzai

            For Each obj As DataGridViewRow In dgvYakujo.SelectedRows()
                ' The selected grid row is matched to its display row through RowNo, then to the
                ' stored prescription by 処方コード, which also becomes m_strSyohoCD.
                Dim r As DSetIchiran.FY0210_SRow() = m_dtbDispSyohou.Select("RowNo='" & obj.Cells.Item("colRowNo").Value & "'")
                If r.Length > 0 Then
                    m_strSyohoCD = CStr(r(0).Item("処方コード"))

                    Dim row As DSetCommon.TT_処方箋情報Row() = m_dtbTT_処方箋情報.Select("処方コード ='" & m_strSyohoCD & "'")
                    If row.Length > 0 Then
                        Dim tmpDate As String = ConvStr(row(0).Item("処方日"), "")
                        ' A prescription without 処方日 leaves every header control unchanged, not
                        ' only the dates.
                        If tmpDate <> "" Then
                            GdtSyohou.Value = ConvdateStringToDate(tmpDate)
                            tmpDate = ConvStr(row(0).Item("処方開始日"), "")
                            GdtFukuSt.Value = ConvdateStringToDate(tmpDate)
                            tmpDate = ConvStr(row(0).Item("処方有効終了日"), "")
                            GdtYukoEnd.Value = ConvdateStringToDate(tmpDate)
                            cbxSyohoYak.SelectedValue = ConvStr(row(0).Item("処方薬局コード"), "")
                            ' A blank 日数 is read as 0; the text box is then synced to the slider.
                            GtbNissu.Value = CInt(ConvStr(row(0).Item("日数"), "0"))
                            GtxNissu.Text = CStr(GtbNissu.Value)
                        End If
                    End If
                End If
            Next

            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' v_nSetMode is an EnmGetDataSbt value. An unknown value loads nothing and still returns True.
    ''' </summary>
    Friend Function SetReadDataToDataTable(ByVal v_strJson As String, v_nSetMode As Byte) As Boolean

        ' DataTableにデータセットする
        Select Case CType(v_nSetMode, EnmGetDataSbt)
            ' Each case fills the member table the caller has just recreated; the JSON is parsed
            ' by the SetDatatableDataCommon helpers.
            Case EnmGetDataSbt.Name
                SetDatatableDataCommon.SetRiyousyaDaichoDt(m_dtbMT_利用者台帳, v_strJson)
            Case EnmGetDataSbt.Syohousen
                SetDatatableDataCommon.SetSyohouInfoDt(m_dtbTT_処方箋情報, v_strJson)
            Case EnmGetDataSbt.Iryokikan
                SetDatatableDataCommon.SetIryoukikanInfo(m_dtbMT_医療機関マスタ, v_strJson)
            Case EnmGetDataSbt.Yakuzai
                SetDatatableDataCommon.SetSyohouYakuzaiDt(m_dtbTT_処方薬剤情報, v_strJson)
            Case EnmGetDataSbt.Fukuyaku1
                SetDatatableDataCommon.SetFukuyakuJitenDt(m_dtbTT_服薬時点１情報, v_strJson)
        End Select
        Return True
    End Function

    ''' <summary>
    ''' データセットのデータからの取込
    ''' </summary>
    Private Function CheckInputData() As Boolean

        ' データの検証  ※日数データがない場合、すべてのデータをチェックしない

        '日数の決定
        Dim intAcsNisuu As Integer = 0
        ' Takes the largest non-blank 日数 over all drug rows, deleted ones included.
        For Each r As DSetCommon.TT_処方薬剤情報Row In m_dtbTT_処方薬剤情報
            If r.日数 <> "" Then
                If intAcsNisuu < CDbl(r.日数) Then
                    intAcsNisuu = CInt(r.日数)
                End If
            End If
        Next

        ' Returns True in every case, so btnSave_Click goes on to ControldataTodatatable.
        Return True

    End Function

    ''' <summary>
    ''' Builds the three arrays that CommitDataToDatabase posts. The header controls are written
    ''' into the current prescription row; every drug row is copied; the drugs' schedule is expanded
    ''' day by day from the start date and merged into the dose-time table; unchanged rows left over
    ''' with 区分 '1' are flagged deleted; finally the dose rows to send are collected.
    ''' </summary>
    Private Function ControldataTodatatable() As Boolean

        '日数から、開始日～終了日の日数を入力
        Dim dicNengappiJiten As New Dictionary(Of String, Dictionary(Of String, Single))                         ' 年月日／時点
        ' Sized for one prescription; the element is filled only when m_strSyohoCD is found in the
        ' table.
        m_clsArrSyohoInf = New ClsSyohosenInfData(0) {}                                                       ' 処方箋サーバー登録データクラス
        ' Cleared so the ReDim Preserve loops below start from empty on every save instead of
        ' growing the previous arrays.
        m_clsArrSyohoYakuzaiInf = Nothing
        m_clsArrFukuyakuInf = Nothing
        Dim rowSyohosen As DSetCommon.TT_処方箋情報Row() = CType(m_dtbTT_処方箋情報.Select(
                    "処方コード ='" & m_strSyohoCD & "'"), DSetCommon.TT_処方箋情報Row())            ' 処方箋情報
        If rowSyohosen.Length > 0 Then

            ' 日付をデータベース登録用にする
            rowSyohosen(0).処方日 = LeftTrim(CStr(GdtSyohou.Number), 8)
            rowSyohosen(0).処方箋発行日 = LeftTrim(CStr(GdtSyohou.Number), 8)
            rowSyohosen(0).処方開始日 = LeftTrim(CStr(GdtFukuSt.Number), 8)
            Dim NissuSt As Date = ConvdateStringToDate(rowSyohosen(0).処方開始日)
            ' End date is start plus 日数 days: 14 days from a start day D ends on D+14, while the
            ' dose expansion below covers D to D+13.
            rowSyohosen(0).処方終了日 = RemvdateStringSep(CStr(DateAdd(DateInterval.Day, CDbl(GtxNissu.Text), NissuSt)))
            rowSyohosen(0).日数 = GtxNissu.Text
            rowSyohosen(0).処方薬局コード = CStr(cbxSyohoYak.SelectedValue)
            rowSyohosen(0).処方有効終了日 = LeftTrim(CStr(GdtYukoEnd.Number), 8)
            rowSyohosen(0).処方コード = m_strSyohoCD
            ' AcceptChanges keeps the row Unchanged; changes travel through the posted array and
            ' the フラグ column, not through DataRow state.
            rowSyohosen(0).AcceptChanges()

            ' サーバー登録データセット作成
            m_clsArrSyohoInf(0) = New ClsSyohosenInfData
            ' One prescription per save, so its sequence number is 1.
            m_clsArrSyohoInf(0).nSecNo = 1
            m_clsArrSyohoInf(0).strSistuCD = c_strKikanCode
            m_clsArrSyohoInf(0).strRiyouCD = m_strRiyousyaCD
            m_clsArrSyohoInf(0).strSyohouCD = m_strSyohoCD
            m_clsArrSyohoInf(0).strSyohouDate = rowSyohosen(0).処方日
            m_clsArrSyohoInf(0).strSHdate = rowSyohosen(0).処方箋発行日
            m_clsArrSyohoInf(0).strSSdate = rowSyohosen(0).処方開始日
            m_clsArrSyohoInf(0).strSEdate = rowSyohosen(0).処方終了日
            m_clsArrSyohoInf(0).strIryouKCD = rowSyohosen(0).処方薬局コード
            m_clsArrSyohoInf(0).strSYEdate = rowSyohosen(0).処方有効終了日
            m_clsArrSyohoInf(0).strNisuu = rowSyohosen(0).日数

        End If

        Dim dicWrite As Dictionary(Of String, Single)
        Dim intYakuNo As Integer = 0              '処方薬剤情報配列
        Dim intAcsNisuu As Integer = 0            '最大日数
        ' Every drug row is copied, deleted ones too, carrying its フラグ in nFlg; nSecNo numbers
        ' them from 1 in table order.
        For Each r As DSetCommon.TT_処方薬剤情報Row In m_dtbTT_処方薬剤情報

            ' サーバー登録データセット作成
            ReDim Preserve m_clsArrSyohoYakuzaiInf(intYakuNo)                                                  ' サーバー登録用の処方薬剤登録クラス
            m_clsArrSyohoYakuzaiInf(intYakuNo) = New ClsSyohoYakuzaiInfData
            m_clsArrSyohoYakuzaiInf(intYakuNo).nSecNo = intYakuNo + 1
            m_clsArrSyohoYakuzaiInf(intYakuNo).strSistuCD = r.施設コード
            m_clsArrSyohoYakuzaiInf(intYakuNo).strRiyouCD = r.利用者コード
            m_clsArrSyohoYakuzaiInf(intYakuNo).strSyohoCD = r.処方コード
            m_clsArrSyohoYakuzaiInf(intYakuNo).strRowCD = r.行コード
            m_clsArrSyohoYakuzaiInf(intYakuNo).strKbnCD = r.区分
            m_clsArrSyohoYakuzaiInf(intYakuNo).strKuSbtCD = r.薬種別コード
            m_clsArrSyohoYakuzaiInf(intYakuNo).strYCdSbt1 = r.コード種別1
            m_clsArrSyohoYakuzaiInf(intYakuNo).strYCd1 = r.コード1
            m_clsArrSyohoYakuzaiInf(intYakuNo).strYCdSbt2 = r.コード種別2
            m_clsArrSyohoYakuzaiInf(intYakuNo).strYCd2 = r.コード2
            m_clsArrSyohoYakuzaiInf(intYakuNo).strYakuNm = r.薬品名称
            m_clsArrSyohoYakuzaiInf(intYakuNo).strYakuSb = r.識別
            m_clsArrSyohoYakuzaiInf(intYakuNo).strYakuCl = r.色
            m_clsArrSyohoYakuzaiInf(intYakuNo).strPictIn = r.写真引用種別
            m_clsArrSyohoYakuzaiInf(intYakuNo).strPict = r.写真
            m_clsArrSyohoYakuzaiInf(intYakuNo).dJKisyo = CSng(r.起床)
            m_clsArrSyohoYakuzaiInf(intYakuNo).dJAsa = CSng(r.朝食)
            m_clsArrSyohoYakuzaiInf(intYakuNo).dJHiru = CSng(r.昼食)
            m_clsArrSyohoYakuzaiInf(intYakuNo).dJYuu = CSng(r.夕食)
            m_clsArrSyohoYakuzaiInf(intYakuNo).dJSyushin = CSng(r.就寝)
            m_clsArrSyohoYakuzaiInf(intYakuNo).dJEtc = CSng(r.その他)
            m_clsArrSyohoYakuzaiInf(intYakuNo).nKaisu = r.回数
            m_clsArrSyohoYakuzaiInf(intYakuNo).nNissu = r.日数
            m_clsArrSyohoYakuzaiInf(intYakuNo).dFukuyoryo = CSng(r._1日服用量)
            m_clsArrSyohoYakuzaiInf(intYakuNo).dSyohoryo = CSng(r.処方量)
            ' An empty 時点区分 is sent as "1"; the meal and other slots below read it as their
            ' variant.
            m_clsArrSyohoYakuzaiInf(intYakuNo).strJKbn = ConvStr(r.時点区分, "1")
            m_clsArrSyohoYakuzaiInf(intYakuNo).strJkbnFuka = ConvStr(r.時点区分付加情報, "")
            m_clsArrSyohoYakuzaiInf(intYakuNo).strHindoSbt = ConvStr(r.頻度種別, "")
            m_clsArrSyohoYakuzaiInf(intYakuNo).strHindo = r.頻度
            m_clsArrSyohoYakuzaiInf(intYakuNo).strKHindoSbt = r.休薬頻度種別
            m_clsArrSyohoYakuzaiInf(intYakuNo).strKHindo = r.休薬頻度
            m_clsArrSyohoYakuzaiInf(intYakuNo).nKNissu = r.休薬日数
            m_clsArrSyohoYakuzaiInf(intYakuNo).strGaiyo = r.概説
            m_clsArrSyohoYakuzaiInf(intYakuNo).strSayo = r.作用
            m_clsArrSyohoYakuzaiInf(intYakuNo).strTokucho = r.特徴
            m_clsArrSyohoYakuzaiInf(intYakuNo).strChuui = r.注意
            m_clsArrSyohoYakuzaiInf(intYakuNo).strKouno = r.効能
            m_clsArrSyohoYakuzaiInf(intYakuNo).strYoho = r.用法
            m_clsArrSyohoYakuzaiInf(intYakuNo).strFukusayo = r.副作用
            m_clsArrSyohoYakuzaiInf(intYakuNo).nFlg = CInt(r.フラグ)

            intYakuNo += 1

        Next
        '薬剤時点情報の作成
        If Not m_clsArrSyohoYakuzaiInf Is Nothing Then
            '最大日数を使用
            For inti As Integer = 0 To m_clsArrSyohoYakuzaiInf.Length - 1
                ' The schedule length is the longest 日数 among drugs not flagged KesiFlg: with
                ' drugs of 7 and 14 days and a deleted one of 30, it is 14.
                If m_clsArrSyohoYakuzaiInf(inti).nFlg <> EnmDBflg.KesiFlg AndAlso CDbl(m_clsArrSyohoYakuzaiInf(inti).nNissu) > intAcsNisuu Then
                    intAcsNisuu = CInt(m_clsArrSyohoYakuzaiInf(inti).nNissu)
                End If
            Next
            ' Every day offset is counted from the prescription start date already written into
            ' the array.
            Dim datInputDate As Date = ConvdateStringToDate(m_clsArrSyohoInf(0).strSSdate)
            Dim datTekiDate As Date
            Dim datSyoryoDate As Date
            ' 服薬時点情報一覧作成
            For inti As Integer = 0 To intAcsNisuu - 1
                ' One dictionary per day, keyed by 区分 and time slot and holding the amount; a
                ' longest 日数 of 0 builds no days, so no dose row is updated or added.
                dicWrite = New Dictionary(Of String, Single)
                datTekiDate = DateAdd(DateInterval.Day, inti, datInputDate)
                For intj As Integer = 0 To m_clsArrSyohoYakuzaiInf.Length - 1
                    ' A drug counts on day offsets 0 to 日数 - 1: in a 14-day schedule, a 7-day drug
                    ' contributes to offsets 0–6 and only the 14-day drug to 7–13.
                    datSyoryoDate = DateAdd(DateInterval.Day, CDbl(m_clsArrSyohoYakuzaiInf(intj).nNissu) - 1, datInputDate)
                    If datTekiDate <= datSyoryoDate AndAlso m_clsArrSyohoYakuzaiInf(intj).nFlg <> EnmDBflg.KesiFlg Then
                        '' 服薬が必要な場合の処理
                        Dim strKbnCD As String = m_clsArrSyohoYakuzaiInf(intj).strKbnCD
                        ' 起床
                        If m_clsArrSyohoYakuzaiInf(intj).dJKisyo > 0 Then
                            ' Keys are 区分 followed by the time code from MakeFukuyakuJitenCD. The
                            ' split below reads only the first character as 区分 and the last two as
                            ' 時点コード. Wake-up and bedtime always use variant 1. Drugs sharing 区分
                            ' and slot use the same key, and SaveValueToDictionary decides how
                            ' their amounts combine.
                            SaveValueToDictionary(strKbnCD & MakeFukuyakuJitenCD(EnmFukuJiten.Kisyo, 1), m_clsArrSyohoYakuzaiInf(intj).dJKisyo, dicWrite)
                        End If

                        ' 朝食
                        If m_clsArrSyohoYakuzaiInf(intj).dJAsa > 0 Then
                            ' Meal slots take their variant from the drug's 時点区分, read with
                            ' ConvNum and a default of 1.
                            SaveValueToDictionary(strKbnCD & MakeFukuyakuJitenCD(EnmFukuJiten.Asa, CByte(ConvNum(m_clsArrSyohoYakuzaiInf(intj).strJKbn, 1D))), m_clsArrSyohoYakuzaiInf(intj).dJAsa, dicWrite)
                        End If

                        ' 昼食
                        If m_clsArrSyohoYakuzaiInf(intj).dJHiru > 0 Then
                            SaveValueToDictionary(strKbnCD & MakeFukuyakuJitenCD(EnmFukuJiten.Hiru, CByte(ConvNum(m_clsArrSyohoYakuzaiInf(intj).strJKbn, 1D))), m_clsArrSyohoYakuzaiInf(intj).dJHiru, dicWrite)
                        End If

                        ' 夕食
                        If m_clsArrSyohoYakuzaiInf(intj).dJYuu > 0 Then
                            SaveValueToDictionary(strKbnCD & MakeFukuyakuJitenCD(EnmFukuJiten.Yuu, CByte(ConvNum(m_clsArrSyohoYakuzaiInf(intj).strJKbn, 1D))), m_clsArrSyohoYakuzaiInf(intj).dJYuu, dicWrite)
                        End If

                        ' 就寝
                        If m_clsArrSyohoYakuzaiInf(intj).dJSyushin > 0 Then
                            SaveValueToDictionary(strKbnCD & MakeFukuyakuJitenCD(EnmFukuJiten.Syushin, 1), m_clsArrSyohoYakuzaiInf(intj).dJSyushin, dicWrite)
                        End If

                        ' その他
                        If m_clsArrSyohoYakuzaiInf(intj).dJEtc > 0 Then
                            ' Like the meal slots, the other slot takes its variant from 時点区分.
                            SaveValueToDictionary(strKbnCD & MakeFukuyakuJitenCD(EnmFukuJiten.Sonota, CByte(ConvNum(m_clsArrSyohoYakuzaiInf(intj).strJKbn, 1D))), m_clsArrSyohoYakuzaiInf(intj).dJEtc, dicWrite)
                        End If

                    End If
                Next
                ' The day key is the date with separators removed; each offset gives a different
                ' date, so Add meets no duplicate key.
                dicNengappiJiten.Add(RemvdateStringSep(CStr(datTekiDate)), dicWrite)
            Next
            ' Second pass: merge each day's slots into the dose-time table.
            For inti As Integer = 0 To dicNengappiJiten.Count - 1
                Dim strYmd As String = dicNengappiJiten.Keys(inti)
                Dim dicJiten As Dictionary(Of String, Single) = dicNengappiJiten.Item(strYmd)
                '   リストから年月日を呼び出す
                For intJikan As Integer = 0 To dicJiten.Count - 1
                    Dim strKbnJitenCD As String = dicJiten.Keys(intJikan)
                    '   リストから時点コードを呼び出す
                    Dim strWhere As String = "処方コード='" & m_strSyohoCD & "'" _
                                         & " AND 年月日 = '" & strYmd & "'" _
                                         & " AND 時点コード ='" & RightTrim(strKbnJitenCD, 2) _
                                         & "' AND 区分 ='" & LeftTrim(strKbnJitenCD, 1) & "'"
                    ' A stored row matches on prescription, day, 時点コード (the key's last two
                    ' characters) and 区分 (its first character).
                    Dim rowFukuyaku() As DSetCommon.TT_服薬時点１情報Row = CType(m_dtbTT_服薬時点１情報.Select(strWhere), DSetCommon.TT_服薬時点１情報Row())

                    Dim sngJosuu As Single = dicJiten(strKbnJitenCD)
                    If rowFukuyaku.Length > 0 Then
                        ' A matched row takes the day's amount and is flagged SyoriFlg, which also
                        ' keeps it out of the clean-up below.
                        rowFukuyaku(0).錠数 = CStr(sngJosuu)
                        ' 識別コード is the key's 1-based position within that day's dictionary, so a
                        ' day's first key gets 1 and its second 2.
                        rowFukuyaku(0).識別コード = CStr(intJikan + 1)
                        rowFukuyaku(0).区分 = LeftTrim(strKbnJitenCD, 1)
                        rowFukuyaku(0).フラグ = CStr(EnmDBflg.SyoriFlg)
                        rowFukuyaku(0).AcceptChanges()
                    Else
                        ' With no stored row a new one is added with AddFlg, done and stop flags 0
                        ' and 薬種別コード "0".
                        Dim rowF As DSetCommon.TT_服薬時点１情報Row = m_dtbTT_服薬時点１情報.Rows.Add
                        rowF.施設コード = m_clsArrSyohoInf(0).strSistuCD
                        rowF.利用者コード = m_clsArrSyohoInf(0).strRiyouCD
                        rowF.処方コード = m_clsArrSyohoInf(0).strSyohouCD
                        rowF.年月日 = strYmd
                        rowF.区分 = LeftTrim(strKbnJitenCD, 1)
                        rowF.識別コード = CStr(intJikan + 1)
                        rowF.錠数 = CStr(sngJosuu)
                        rowF.時点コード = RightTrim(strKbnJitenCD, 2)
                        rowF.済フラグ = CType("0", Int16)
                        rowF.中止フラグ = CType("0", Int16)
                        rowF.フラグ = CStr(EnmDBflg.AddFlg)
                        rowF.薬種別コード = "0"
                        rowF.AcceptChanges()
                    End If

                Next
            Next
            ' Rows of this prescription still NoSyuseiFlg were matched by no slot of the new
            ' schedule; those with 区分 '1' are flagged KesiFlg, other 区分 values are kept.
            Dim strWhereFind As String = "処方コード='" & m_strSyohoCD & "'" _
                                         & " AND フラグ = " & EnmDBflg.NoSyuseiFlg _
                                         & " AND 区分 = '1' "
            Dim rowFind() As DSetCommon.TT_服薬時点１情報Row = CType(m_dtbTT_服薬時点１情報.Select(strWhereFind), DSetCommon.TT_服薬時点１情報Row())
            For inti As Integer = 0 To rowFind.Length - 1
                rowFind(inti).フラグ = CStr(EnmDBflg.KesiFlg)
                rowFind(inti).AcceptChanges()
            Next
            Dim intFukuNo As Integer = 0             '服薬時点１情報配列
            For Each dr As DSetCommon.TT_服薬時点１情報Row In m_dtbTT_服薬時点１情報
                ' Rows to send are those flagged SyoriFlg, AddFlg or NoSyuseiFlg across the whole
                ' table; KesiFlg rows, including the ones just flagged, are not copied.
                If CDbl(dr.フラグ) = EnmDBflg.SyoriFlg Or CDbl(dr.フラグ) = EnmDBflg.AddFlg Or CDbl(dr.フラグ) = EnmDBflg.NoSyuseiFlg Then
                    ReDim Preserve m_clsArrFukuyakuInf(intFukuNo)                                                               ' サーバー登録用の服薬時点１情報登録クラス
                    m_clsArrFukuyakuInf(intFukuNo) = New ClsInFukuyakuInfoData
                    ' iSecNo numbers the sent rows from 1 in table order.
                    m_clsArrFukuyakuInf(intFukuNo).iSecNo = intFukuNo + 1
                    m_clsArrFukuyakuInf(intFukuNo).strSistuCD = dr.施設コード
                    m_clsArrFukuyakuInf(intFukuNo).strRiyouCD = dr.利用者コード
                    m_clsArrFukuyakuInf(intFukuNo).strSyohouCD = dr.処方コード
                    m_clsArrFukuyakuInf(intFukuNo).strNengappi = dr.年月日
                    m_clsArrFukuyakuInf(intFukuNo).strJitenCD = dr.時点コード
                    m_clsArrFukuyakuInf(intFukuNo).strSflg = CStr(dr.済フラグ)
                    m_clsArrFukuyakuInf(intFukuNo).strCflg = CStr(dr.中止フラグ)
                    m_clsArrFukuyakuInf(intFukuNo).strYKubun = dr.区分
                    m_clsArrFukuyakuInf(intFukuNo).strJosu = dr.錠数
                    m_clsArrFukuyakuInf(intFukuNo).strShikiCD = dr.識別コード
                    m_clsArrFukuyakuInf(intFukuNo).strKSbtCD = dr.薬種別コード
                    intFukuNo += 1
                End If
            Next

        End If

        ' Returns True whatever the input.
        Return True

    End Function

#Region "データベースに保存(btnNewAdd_Click関数から)"
    ''' <summary>
    ''' Posts the three arrays built by ControldataTodatatable, prescription first, then drugs, then
    ''' dose times, with one client and token URI. A failed post returns False with the reason in
    ''' r_strError; posts already made are not undone here.
    ''' </summary>
    Private Function CommitDataToDatabase(ByRef r_strError As String) As Boolean

        ' クライアント用
        Dim objPostByWebApi As PharmaLibClient.ClsPostByWebApi
        Dim strjson As String = ""             ' 取得データ(json形式)
        Dim strPostPath As String = ""


        Dim strAPIURI As String = ""

        objPostByWebApi = New PharmaLibClient.ClsPostByWebApi()

        Try

            objPostByWebApi.SetauthInfo(PharmaLibClient.ClientDefines.c_strAccessID, PharmaLibClient.ClientDefines.c_strAccessPass)

            ' 認証用
            strAPIURI = PharmaLibClient.ClientDefines.c_strApiBaseUrl
            strAPIURI += "Token"

            ' データベース書き込み(処方箋情報)
            strPostPath = PharmaLibClient.ClientDefines.c_strApiBaseUrl + strCstPostSyohosen    ' 送信PATHの設定
            ' strjson receives the response of each post and is overwritten by the next.
            If objPostByWebApi.PostDataToWebAPI(strPostPath, strAPIURI, m_clsArrSyohoInf, strjson, r_strError) = False Then
                Return False
            End If
            'データベース書き込み(処方薬剤情報)
            strPostPath = PharmaLibClient.ClientDefines.c_strApiBaseUrl + strCstPostYakuzai    ' 送信PATHの設定
            If objPostByWebApi.PostDataToWebAPI(strPostPath, strAPIURI, m_clsArrSyohoYakuzaiInf, strjson, r_strError) = False Then
                Return False
            End If
            'データベース書き込み(服薬時点１情報)
            strPostPath = PharmaLibClient.ClientDefines.c_strApiBaseUrl + strCstPostFukuyaku    ' 送信PATHの設定
            If objPostByWebApi.PostDataToWebAPI(strPostPath, strAPIURI, m_clsArrFukuyakuInf, strjson, r_strError) = False Then
                Return False
            End If


            Return True

        Catch ex As Exception
            r_strError &= ex.Message
            Return False

        Finally
            objPostByWebApi = Nothing

        End Try
    End Function
#End Region

    ''' <summary>
    ''' Removes the current prescription locally: a row still NoSyuseiFlg is kept and flagged
    ''' KesiFlg, any other row is taken out of the table, and all its dose-time rows are flagged
    ''' KesiFlg. Nothing is posted here and the display tables are not changed.
    ''' </summary>
    Private Function ExecDeleteYkujoBtn(ByRef r_strError As String) As Boolean
        Dim row As DSetCommon.TT_処方箋情報Row() = CType(m_dtbTT_処方箋情報.Select(
                    "処方コード='" & m_strSyohoCD & "'"), DSetCommon.TT_処方箋情報Row())
        If row.Count > 0 Then
            With row(0)
                If .フラグ = EnmDBflg.NoSyuseiFlg Then
                    .フラグ = EnmDBflg.KesiFlg
                Else
                    ' Delete followed by AcceptChanges removes the row from the table entirely.
                    .Delete()
                End If
                .AcceptChanges()
            End With

            '薬剤時点データから
            Dim rowFind() As DSetCommon.TT_服薬時点１情報Row = CType(m_dtbTT_服薬時点１情報.Select(
                        "処方コード='" & m_strSyohoCD & "'"), DSetCommon.TT_服薬時点１情報Row())
            If rowFind.Count > 0 Then
                For inti As Integer = 0 To rowFind.Length - 1
                    rowFind(inti)("フラグ") = EnmDBflg.KesiFlg
                    rowFind(inti).AcceptChanges()
                Next
            End If
        End If

        ' Inputs are disabled once the prescription list is empty.
        If m_dtbDispSyohou.Rows.Count = 0 Then
            SetControlEnable(False)
        End If

        Return True

    End Function

    ''' <summary>
    ''' Starts a new prescription: a row is added to the prescription table, the drug and dose
    ''' tables are emptied, both dates default to the working date, a code is generated from the
    ''' server's current maximum, and the row is filled from the header controls and shown selected
    ''' as the last list row. m_baddingFlg then holds the selection there until a save.
    ''' </summary>
    Private Function ExecAddYakujoBtn(ByRef r_strError As String) As Boolean
        Dim rowAdd As DSetCommon.TT_処方箋情報Row = m_dtbTT_処方箋情報.Rows.Add
        m_baddingFlg = True

        ' 薬情関係のリセット
        m_dtbTT_処方薬剤情報.Rows.Clear()
        m_dtbTT_服薬時点１情報.Rows.Clear()

        '初期値
        GdtSyohou.Value = ConvdateStringToDate(m_TaisyoDate)
        GdtFukuSt.Value = ConvdateStringToDate(m_TaisyoDate)

        ' 処方コードの生成
        Dim strSyohoCDMax As String = ""
        Dim strGetPath As String = c_strApiBaseUrl + cGetSyohoCDMax   ' 取得PATHの設定
        Dim comandObject(,) As String = {
                                     {"{0}", m_TaisyoDate},
                                     {"{1}", c_strKikanCode},
                                     {"{2}", m_strRiyousyaCD}
                                 }
        Dim strError As String = ""
        Dim objResult As Object = ""
        ' Errors from the query go to strError and are not checked; only objResult decides the
        ' code.
        ExecSelectQueryFromWebAPI(strGetPath, comandObject, strError, objResult)
        ' An 11-character maximum (yyyyMMdd + 3 digits) has its last three characters incremented,
        ' zero-padded. Any other result, or none at all, starts the numbering at "001" after the
        ' working date.
        If Not objResult Is Nothing Then
            ' The new code starts with m_TaisyoDate in both branches, not with the maximum's first
            ' eight characters: a maximum ending in 007 gives m_TaisyoDate & "008", and one ending
            ' in 999 gives "1000" and a 12-character code.
            If objResult(0).Item("Value1").ToString.Length = 11 Then
                strSyohoCDMax = m_TaisyoDate & Format(CInt(RightTrim(ConvStr(objResult(0).Item("Value1"), ""), 3) + 1), "000")
            Else
                strSyohoCDMax = m_TaisyoDate & "001"
            End If
        Else
            strSyohoCDMax = m_TaisyoDate & "001"
        End If

        m_strSyohoCD = strSyohoCDMax
        rowAdd.処方コード = m_strSyohoCD
        rowAdd.施設コード = c_strKikanCode
        rowAdd.利用者コード = m_strRiyousyaCD
        ' Dates come from the controls as just set; 処方有効終了日 is read from GdtYukoEnd before it is
        ' reset below, so the row keeps the control's previous value.
        rowAdd.処方日 = LeftTrim(CStr(GdtSyohou.Number), 8)
        rowAdd.処方箋発行日 = LeftTrim(CStr(GdtSyohou.Number), 8)
        rowAdd.処方開始日 = LeftTrim(CStr(GdtFukuSt.Number), 8)
        Dim NissuSt As Date = ConvdateStringToDate(rowAdd.処方開始日)
        ' End date is start plus the current 日数, the same formula ControldataTodatatable applies
        ' at save.
        rowAdd.処方終了日 = RemvdateStringSep(CStr(DateAdd(DateInterval.Day, CDbl(GtxNissu.Text), NissuSt)))
        rowAdd.処方有効終了日 = LeftTrim(CStr(GdtYukoEnd.Number), 8)
        rowAdd.日数 = GtxNissu.Text    ' 仮
        rowAdd.処方薬局コード = CStr(cbxSyohoYak.SelectedValue)
        rowAdd.AcceptChanges()
        rowAdd.AcceptChanges()

        '一覧に追加
        Dim drwList As DSetIchiran.FY0210_SRow = CType(m_dtbDispSyohou.Rows.Add,
                                                        DSetIchiran.FY0210_SRow)
        ' No is the new row count, so the new prescription is numbered last.
        drwList.No = CStr(m_dtbDispSyohou.Rows.Count)
        drwList.処方日 = GdtSyohou.Text
        drwList.処方コード = m_strSyohoCD

        ' 初期値
        GdtYukoEnd.Value = DateAdd(DateInterval.Month, 1, ConvdateStringToDate(m_TaisyoDate))
        ' Index 0 is the prompt row MakeComboboxData puts first.
        cbxSyohoYak.SelectedIndex = 0
        btnYakujoAdd.Enabled = False
        ' Drug list emptied to match the drug table cleared above.
        m_dtbDispYakuzai.Rows.Clear()

        ' The new prescription is the last grid row, and the only one selected (Mono keeps the
        ' earlier row selected otherwise, and the save would take its code).
        dgvYakujo.ClearSelection()
        dgvYakujo.Rows(dgvYakujo.Rows.Count - 1).Selected = True

        SetControlEnable(True)

        Return True
    End Function

    ''' <summary>
    ''' The dialog gets one past the drug table's largest 行コード as its number, so a new drug never
    ''' takes a code already in use.
    ''' </summary>
    Private Sub ShowAddDlg()
        ' 服薬時点情報編集画面を呼ぶ
        Dim objForm As New DY1501(m_dtbTT_処方薬剤情報.Select(Function(r) CInt(Val(r.行コード))).DefaultIfEmpty(0).Max() + 1,
                                  EnmGamenMode.NewMode)
        objForm.Owner = Me
        objForm.StartPosition = FormStartPosition.WindowsDefaultLocation

        ' Only OK updates the drug buttons, once the list holds the new drug; the caller redraws the
        ' list either way.
        If objForm.ShowDialog() = DialogResult.OK Then
            ' False rebuilds from the tables in memory without calling the server.
            ReLoadDgvDatas(False)
            SetYakuControlEnable(True)
        End If

    End Sub

    ''' <summary>
    ''' Opens only when the drug list has a row; m_strRowNo comes from the row last entered in
    ''' dgvIchiran. The dialog result is not checked; btnEdit_Click redraws afterwards.
    ''' </summary>
    Private Sub ShowEditlg()
        If m_dtbDispYakuzai.Rows.Count >= 1 Then

            ' 服薬時点情報編集画面を呼ぶ
            Dim objForm As New DY1501(CInt(m_strRowNo),
                                  EnmGamenMode.HenkouMode)
            objForm.Owner = Me
            objForm.StartPosition = FormStartPosition.WindowsDefaultLocation

            objForm.ShowDialog()

        End If
    End Sub

    ''' <summary>
    ''' dgvYakujo.MultiSelect is False, so at most one row is read; with none selected or no match,
    ''' m_strSyohoCD keeps its previous value.
    ''' </summary>
    Private Sub GetSelectSyohoCD()


        For Each obj As DataGridViewRow In dgvYakujo.SelectedRows
            Dim r As DSetIchiran.FY0210_SRow() = m_dtbDispSyohou.Select("RowNo='" & obj.Cells.Item("colRowNo").Value & "'")
            If r.Length > 0 Then
                ' 処方コードを求める
                m_strSyohoCD = CStr(r(0).Item("処方コード"))
            End If
        Next

    End Sub

    Private Sub AddExceptionInfo(ByVal ex As Exception)
        ' Exception.Data.Add throws when the key is already there, so each exception may pass
        ' through here only once.
        ex.Data.Add("利用者コード", m_strRiyousyaCD)
    End Sub

#Region "< イベント処理 >"

    '-----------------------------------------------------------------------
    ' フォームロード
    '-----------------------------------------------------------------------
    Private Sub FY1500_Load(ByVal sender As System.Object,
                            ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' Set first so the SelectionChanged events raised while the grids are bound do not
            ' trigger reloads.
            m_bSyokika = True

            ' dtbdisp1をインスタンス化する
            m_dtbDispYakuzai = New DSetIchiran.FY0210_YDataTable()
            m_dtbDispSyohou = New DSetIchiran.FY0210_SDataTable()

            SetControlPropetys()

            '薬情選択可能標準;疑義なし
            SetControlEnable(False)

            '画面が開いた時点で最新の薬情を開く
            LoadDgvDatas()

            ' Reached only after a load without exception; from here on, row selection reloads
            ' data.
            m_bSyokika = False

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            ' Any exception during load closes the form through the parent.
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    Private Sub FY1500_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    '-----------------------------------------------------------------------
    ' 戻るボタン
    '-----------------------------------------------------------------------
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles btnBack.Click

        Try

            ' Returns to the previous screen through the parent form; nothing is saved.
            c_frmParent.BackToPrevious()

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    '-----------------------------------------------------------------------
    ' 保存ボタン
    '-----------------------------------------------------------------------
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        Dim strError As String
        Dim strMSG As String

        ' Runs check, conversion and post in that order and stops at the first False without a
        ' message; m_baddingFlg stays set in that case.
        Try

            strError = ""

            ' データチェック
            If CheckInputData() = False Then
                Exit Sub
            End If

            ' データ取り込み
            If ControldataTodatatable() = False Then
                Exit Sub
            End If

            ' データベース登録
            If CommitDataToDatabase(strError) = False Then
                Exit Sub
            End If

            ' A successful save ends the add mode, so selecting other prescriptions reloads them
            ' again.
            m_baddingFlg = False


            strMSG = "保存が完了しました"
            MsgBox(strMSG)


        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)

        End Try

    End Sub

    '-----------------------------------------------------------------------
    ' 薬情ー新規追加
    '-----------------------------------------------------------------------
    Private Sub btnNewAdd_Click(sender As Object, e As EventArgs) Handles btnYakujoAdd.Click
        ' Handles btnYakujoAdd; the result of ExecAddYakujoBtn is not checked.
        Dim strError As String
        Try

            strError = ""

            '新規行を追加後、表示を更新する
            ExecAddYakujoBtn(strError)
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)

        End Try
    End Sub

    Private Sub btnYakujoDelete_Click(sender As Object, e As EventArgs) Handles btnYakujoDelete.Click
        Dim strError As String
        Try

            strError = ""

            ' Deletes locally; neither grid is redrawn here.
            ExecDeleteYkujoBtn(strError)
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)

        End Try
    End Sub

    '-----------------------------------------------------------------------
    ' 服薬時点追加ボタン
    '-----------------------------------------------------------------------
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        ' After the dialog the drug list is redrawn from memory, whether it was confirmed or
        ' cancelled.
        Try

            ' 服薬時点情報追加画面を呼ぶ
            ShowAddDlg()

            ' 一覧を再表示する
            ReLoadDgvDatas(False)

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    '-----------------------------------------------------------------------
    ' 修正ボタン
    '-----------------------------------------------------------------------
    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        Try
            ShowEditlg()

            ' 一覧を再表示する
            ReLoadDgvDatas(False)

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    '-----------------------------------------------------------------------
    ' 削除ボタン
    '-----------------------------------------------------------------------
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        ' Finds the drug by the selected dgvIchiran row's RowNO in 行コード and applies the same rule
        ' as prescriptions: a NoSyuseiFlg row is kept and flagged KesiFlg, so the next save sends
        ' it with that flag, and any other row is removed from the table.
        Try

            Dim row As DSetCommon.TT_処方薬剤情報Row = Nothing
            Dim r As DSetCommon.TT_処方薬剤情報Row() = CType(m_dtbTT_処方薬剤情報.Select(
                        "行コード='" & CType(dgvIchiran.SelectedRows.Item(0).DataBoundItem, DataRowView).Item("RowNO") & "'"), DSetCommon.TT_処方薬剤情報Row())
            If r.Count > 0 Then
                row = r(0)

                If row.フラグ = EnmDBflg.NoSyuseiFlg Then
                    row.フラグ = EnmDBflg.KesiFlg
                Else
                    row.Delete()
                End If

                row.AcceptChanges()
            End If

            ' 一覧を再表示する
            ReLoadDgvDatas(False)

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    '--------------------------------------------------------------------------
    '　薬情一覧　行選択時イベント　薬剤情報一覧の内容を更新
    '--------------------------------------------------------------------------
    Private Sub dgvYakujo_SelectionChanged(ByVal sender As System.Object,
                            ByVal e As System.EventArgs) Handles dgvYakujo.SelectionChanged

        ' Skipped during load. While a new prescription is being added, a selection is pushed back
        ' to the last row and nothing is reloaded, so the new prescription's cleared tables are
        ' not overwritten by a server read.
        Try

            ' 初期化中は何もしない
            If m_bSyokika = True Then
                Exit Sub
            End If

            For Each dgvrRowItem As DataGridViewRow In dgvYakujo.SelectedRows()  ' 選択している行は、常に1行であることが条件
                If m_baddingFlg Then    '追加フラグ
                    dgvYakujo.Rows(dgvYakujo.Rows.Count - 1).Selected = True
                    Exit Sub
                End If
            Next

            ' 処方番号
            GetSelectSyohoCD()

            ' 薬情を更新した場合の再読込
            GdtSyohou.Enabled = False
            ' True: drugs and dose times of the newly selected code are read from the server.
            ReLoadDgvDatas(True)

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)

        End Try
    End Sub

    '-----------------------------------------------------------------------
    ' 日数トラックバーを触る時イベント
    '-----------------------------------------------------------------------
    Private Sub GtbNissu_ThumbValueChanged(sender As Object, e As GrapeCity.Win.Bars.ThumbValueChangedEventArgs) Handles GtbNissu.ThumbValueChanged
        ' Copies the slider to the text and derives the valid-end date from the start date with
        ' CalcAddDate: 0 days gives an offset of 30, any other count n gives n - 1, so 14 days
        ' from day D ends on D+13.
        Try

            GtxNissu.Text = CStr(GtbNissu.Value)

            '日数が0日の時は有効終了日に30日後
            If CInt(GtxNissu.Text) = 0 Then
                GdtYukoEnd.Value = ConvdateStringToDate(CalcAddDate(LeftTrim(CStr(GdtFukuSt.Number), 8), 30))
            Else
                'それ以外の時は有効終了日に日数分加算
                GdtYukoEnd.Value = ConvdateStringToDate(CalcAddDate(LeftTrim(CStr(GdtFukuSt.Number), 8), CInt(GtxNissu.Text) - 1))
            End If

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)

        End Try
    End Sub

    '-----------------------------------------------------------------------
    ' 日数テキスト変更時イベント
    '-----------------------------------------------------------------------
    Private Sub GtxNissu_LostFocus(sender As Object, e As EventArgs) Handles GtxNissu.LostFocus

        ' Normalises the typed 日数 and syncs the slider and valid-end date. Blank becomes 0. A
        ' value above the slider maximum raises the maximum to it: 45 gives Maximum 45 and a tick
        ' every CInt(4.5) = 4 days, by VB's round-half-to-even. Text that is not a number makes
        ' CDbl throw into the Catch.
        Try

            '日数テキスト入力無のとき、0を設定
            If GtxNissu.Text = "" Then
                GtxNissu.Text = "0"
            End If

            'テキストにの入力が前設定されてる最大値より大の場合は、初期値とユーザーが入力した数値で作成
            If GtbNissu.Maximum < CDbl(GtxNissu.Text) Then
                GtbNissu.Maximum = CInt(GtxNissu.Text)
                GtbNissu.TickFrequency = CInt(GtbNissu.Maximum / 10)
                GtbNissu.Value = CInt(GtxNissu.Text)
            Else
                'テキストの数値でトラックバーが更新
                GtbNissu.Value = CInt(GtxNissu.Text)
            End If

            '日数が0日の時は有効終了日に30日後
            If CInt(GtxNissu.Text) = 0 Then
                ' Same offsets as the slider handler: 30 for 0 days, n - 1 otherwise.
                GdtYukoEnd.Value = ConvdateStringToDate(CalcAddDate(LeftTrim(CStr(GdtFukuSt.Number), 8), 30))
            Else
                'それ以外の時は有効終了日に日数分加算
                GdtYukoEnd.Value = ConvdateStringToDate(CalcAddDate(LeftTrim(CStr(GdtFukuSt.Number), 8), CInt(GtxNissu.Text) - 1))
            End If

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try

    End Sub

    '--------------------------------------------------------------------------
    '　薬剤情報一覧　行選択時イベント
    '--------------------------------------------------------------------------
    Private Sub dgvIchiran_RowEnter(ByVal sender As System.Object,
                            ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvIchiran.RowEnter

        ' Records the entered row's RowNO for ShowEditlg; a row without a DataRowView leaves the
        ' previous value.
        Try
            ' 入った薬剤行の行コード（RowNO）
            Dim drvItem As DataRowView = TryCast(dgvIchiran.Rows(e.RowIndex).DataBoundItem, DataRowView)
            If drvItem IsNot Nothing Then
                m_strRowNo = CStr(drvItem.Item("RowNO"))
            End If

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)

        End Try
    End Sub

    Private Sub GdtFukuSt_ValueChanged(sender As Object, e As EventArgs) Handles GdtFukuSt.ValueChanged
    End Sub

    '-----------------------------------------------------------------------
    'レポート印刷
    '-----------------------------------------------------------------------
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' The report gets the drug display table and the working date, so it prints the drug list
        ' currently shown.
        Try
            ' レポートオブジェクトインスタンス化
            Dim report1 As New RY1500(m_dtbDispYakuzai, m_TaisyoDate)

            ' プレビュー画面をモーダルで開く
            Dim dlg As New DlgReport(report1)
            c_frmParent.SetDialog(Me, dlg)

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub
#End Region

End Class
