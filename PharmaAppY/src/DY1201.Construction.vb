' Builds and shows this form's list of prescription records. A constructor stores the facility,
' patient, target date and record number, or only the date in add mode. ReLoadDgvDatas then
' refreshes in a fixed order: optionally reload from the database, rebuild the display table from
' m_stuLstSyohosenInfData, get the selected prescription, and apply row 0 to the controls.
' MakeIchiranDataFromDataTable sorts the records by prescription code, and CopyToGridDataTable
' copies the non-deleted ones into a new grid table with fresh numbering. The form also disables
' its close button through its window class style.
Imports System.Data.SqlClient
Imports System.Security.Permissions
Imports PharmaLibClient.ClientModules
Imports PharmaLibClient.CastCommon
Imports PharmaLibClient.SubForms
Imports PharmaLibGlobal.DsetEtc
Imports PharmaLibGlobal
Imports PharmaLibClient
Imports PharmaLibClient.XSD.DSetKanjyoTouroku
Imports GrapeCity.Win.Bars
Imports GrapeCity.Win.Editors
Imports PharmaLibClient.Common.ClientDlgParameters
Imports PharmaLibClient.ClientRegistry
Imports PharmaLibClient.ClientControls
Imports PharmaLibClient.MainForms
Imports PharmaLibClient.XSD.DSetFukuyakukaitei
Imports PharmaLibUtility.ConvertFunctions


Partial Public Class DY1201
    Inherits System.Windows.Forms.Form

    ' ----- ----- ----- ----- -----
    '   フィールド
    ' ----- ----- ----- ----- -----

    Private m_strArrYHindo As String(,) = { _
        {"1", "毎日"}, _
        {"2", "2日おき"}, _
        {"3", "3日おき"}, _
        {"4", "4日おき"}, _
        {"5", "5日おき"}, _
        {"6", "6日おき"}, _
        {"7", "毎週"}}

    Private m_dctJiten As New Dictionary(Of String, Single)   ' 字典（Dispコード、GrdコードArray）

    ''' <summary>
    ''' The upper bound is 9, so each array has 10 slots, and each slot is Nothing until a table is
    ''' assigned to it.
    ''' </summary>
    Private m_dtbArrFJitenj() As DSetCommon.DTComboValDataTable = New DSetCommon.DTComboValDataTable(9) {}     ' 服薬コンボアイテム
    Private m_dtbArrFJitenh() As DSetCommon.DTComboValDataTable = New DSetCommon.DTComboValDataTable(9) {}     ' 服薬コンボアイテム
    ''' <summary>
    ''' These three arrays have upper bound 6, so each has 7 slots, all starting as Nothing.
    ''' </summary>
    Private m_dtbArrYType() As DsetEtc.ETC2DataTable = New DsetEtc.ETC2DataTable(6) {}
    Private m_dtbArrGJiten() As DsetEtc.ETC2DataTable = New DsetEtc.ETC2DataTable(6) {}
    Private m_dtbArrGHindo() As DsetEtc.ETC2DataTable = New DsetEtc.ETC2DataTable(6) {}


    ' ----- ----- ----- ----- -----
    '   プロパティ
    ' ----- ----- ----- ----- -----
    ''' <summary>
    ''' 更新フラグを取得する
    ''' </summary>
    ''' <returns>更新フラグ</returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property isUpdate() As Boolean
        Get
            Return m_bUpdateFlg
        End Get
    End Property

    ''' <summary>
    ''' 閉じるボタンを無効にする
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        <SecurityPermission(SecurityAction.Demand, Flags:=SecurityPermissionFlag.UnmanagedCode)> Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' The 0x200 bit is the Win32 CS_NOCLOSE class style, which disables the title-bar
            ' close button; OR keeps every other class-style bit the base class set.
            cp.ClassStyle = cp.ClassStyle Or &H200
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="strShisetuCD">施設CD</param>
    ''' <param name="strRiyousyaCD">利用者コード</param>
    ''' <param name="strTaisyoDate">対象日（表示している月の１日目を指定）</param>
    ''' <param name="strYakujousyoNo">服薬表を特定する番号（例：処方箋番号、服薬設定番号など）</param>
    ''' <remarks></remarks>
    Public Sub New(strShisetuCD As String, strRiyousyaCD As String, strTaisyoDate As String, strYakujousyoNo As String)
        Try
            ' The flag is True only while InitializeComponent runs; if that call throws, the flag
            ' stays True and the exception is rethrown with extra info attached.
            m_bSyokika = True
            InitializeComponent()
            m_bSyokika = False
            m_strRiyousyaCD = strRiyousyaCD
            m_strTaisyoDate = strTaisyoDate
            m_strYakujousyoNo = strYakujousyoNo
            m_strShisetsuCD = strShisetuCD
            btnKanjaSel.Visible = False
            ' Edit mode: a specific record is identified by the facility, patient and record
            ' number passed in.
            m_isAddMode = False
        Catch ex As Exception
            AddCtorExceptionInfo(ex, Me)
            Throw
        End Try
    End Sub

    Public Sub New(strTaisyoDate As String)
        Try
            m_bSyokika = True
            InitializeComponent()
            m_bSyokika = False
            ' Add mode sets only the date; the facility, patient and record number fields are not
            ' set here.
            m_strTaisyoDate = strTaisyoDate
            btnKanjaSel.Visible = False
            m_isAddMode = True
        Catch ex As Exception
            AddCtorExceptionInfo(ex, Me)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 一覧、呼び出し、ＤＢからデータ読込み、データテーブル設定を行う
    ''' </summary>
    ''' <param name="v_bReloadDBflg">ＤＢから読み込むフラグ</param>
    ''' <remarks></remarks>
    Private Sub ReLoadDgvDatas(v_bReloadDBflg As Boolean)
        btnSave.Enabled = True

        ' Passing False reuses the records already in memory and only rebuilds the list and the
        ' selection.
        If v_bReloadDBflg Then
            ' データベース情報を読み込む
            GetFukuyaku1RecordDataFromDatabase()
        End If

        ' 処方箋一覧の一覧を再作成
        MakeIchiranDataFromDataTable(False)

        ' 選択処方データ取得、部分的一覧データ再作成
        GetSelectSyohoCD()

        ' 一覧データを反映
        SetIchiranControlDataFromDataTable(0)
    End Sub


    ''' <summary>
    ''' 全一覧を作成する
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub MakeIchiranDataFromDataTable(v_bSyokikaflg As Boolean)
        Try
            ' Rows are cleared before any other work, so the display does not change partway
            ' through this rebuild.
            If Not v_bSyokikaflg Then
                ' 表示用一覧の再作成をすべての内部処理に先だって行う
                ' 初期化で行った場合、下記更新処理がすべて完了してからでないと次の
                ' 行追加が行われないため、イベント処理が完了したタイミングで
                ' 表示行が変更されてしまうことを避ける
                m_dtbDispSyohou.Rows.Clear()
            End If

            ' 処方コードの昇順にする
            Dim ienQuery As IEnumerable(Of StuSyohosenInfData) = Me.m_stuLstSyohosenInfData.AsEnumerable().OrderBy(Function(stuData) stuData.SyohouCD, New ClsStringEmptyComparer)

            ' When the initialization flag is True, the display table is neither cleared nor
            ' replaced; only the dictionary step below runs.
            If Not v_bSyokikaflg Then
                ' 表示用一覧を作成する
                m_dtbDispSyohou = CopyToGridDataTable(ienQuery)

            End If

            ' 服薬辞書作成
            If Me.m_stuLstSyohosenInfData.Count > 0 Then
                ' The dictionary is rebuilt only when at least one record exists; with an empty
                ' list, it keeps its old contents.
                MakeFukuyakuJitenDict(m_strYakujousyoNo)
            End If

        Catch ex As Exception
            ' The original exception is kept as the inner exception of the wrapper.
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "一覧表示用データテーブル作成"), ex)
        End Try

    End Sub

    Private Function CopyToGridDataTable(ByVal ienQuery As IEnumerable(Of StuSyohosenInfData)) As DSetIchiran.FY0210_SDataTable
        Dim dtbWork As New DSetIchiran.FY0210_SDataTable
        ' idx counts only the rows that are kept, so No stays consecutive from 1.
        Dim idx As Integer
        For Each stuData As PharmaLibGlobal.StuSyohosenInfData In ienQuery.AsEnumerable()
            ' Records flagged as deleted are skipped, so they never reach the grid.
            If stuData.nFlg <> EnmDBflg.KesiFlg Then
                'Delete以外
                With DirectCast(dtbWork.Rows.Add(), DSetIchiran.FY0210_SRow)
                    .No = CStr(idx + 1)
                    ' RowNO keeps the record's own number. For example, with records 1, 2 and 3
                    ' and record 2 deleted, the grid gets No 1 and 2 with RowNO 1 and 3.
                    .RowNO = CStr(stuData.No)
                    .利用者コード = stuData.RiyouCD
                    .処方日 = ConvWarekiYear(stuData.SyohouDate, False, False)
                    .日数 = stuData.Nisuu
                    .処方コード = stuData.SyohouCD
                End With
                idx += 1
            End If
        Next

        Return dtbWork
    End Function

End Class
