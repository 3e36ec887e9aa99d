' Shows a selection dialog. It fetches today's patient list from a web API for the configured
' institution code, shows it in a grid, and lets the user filter it by facility name and patient
' name. On Load, LoadAndDispAsync runs LoadData on a background thread behind a loading indicator,
' binds the grid and then raises Loaded. Search always filters the full stored list, so filters
' never stack up. Commit stores the selected row's two codes and closes, and the caller reads them
' through the two read-only properties.
Imports PharmaLibClient
Imports PharmaLibGlobal

Public Class DY1211
    ''' <summary>
    ''' The two placeholders receive today's date as yyyyMMdd and ClientDefines.c_strKikanCode,
    ''' passed through ClientModules.CreateApiUrl in LoadData.
    ''' </summary>
    Private Const m_strCstApiUrlKanjaIchiran As String = "ACY0100/GetKanjaIchiran?Tdate={0}&ICode={1}"

    ''' <summary>
    ''' Holds the full, unfiltered list. It starts empty, so a search before or after a failed load
    ''' shows an empty grid, and LoadData replaces it as a whole.
    ''' </summary>
    Private m_stuLstKanjaInf As New SortableBindingList(Of StuRiyousyaIchiranData)

    ''' <summary>
    ''' Together with m_strShisetsuCD this is assigned only in btnCommit_Click, so both stay Nothing
    ''' when the dialog is closed without committing.
    ''' </summary>
    Private m_strRiyousyaCD As String
    Private m_strShisetsuCD As String

    ''' <summary>
    ''' Raised only after loading and grid binding succeed; a failed load closes the form without
    ''' raising it.
    ''' </summary>
    Public Event Loaded As EventHandler

#Region "処理結果取得"

    '*******************************************************************************
    '　機能：処理結果の取得｜Function Get Name
    '　引数：
    '　戻値：
    '　備考：
    '*******************************************************************************

    Friend ReadOnly Property GetShisetsuCD() As String
        Get
            Return m_strShisetsuCD
        End Get
    End Property

    Friend ReadOnly Property GetRiyousyaCD() As String
        Get
            Return m_strRiyousyaCD
        End Get
    End Property
#End Region

#Region "処理結果通知"

    '*******************************************************************************
    '　機能：例外情報の追加｜Exception Information ADD
    '　引数：Ex               : Exception   : 例外情報
    '　戻値：なし
    '　備考：
    '*******************************************************************************
    Private Sub AddExceptionInfo(ByVal ex As Exception)

    End Sub

#End Region

#Region "イベント処理"

    '*******************************************************************************
    '　機能：フォームClosedイベント｜Form Closed Event
    '　引数：
    '　　　：o                : Object      : イベント発生元
    '　　　：e                : EventArgs   : イベント引数
    '　戻値：なし
    '　備考：
    '*******************************************************************************
    Private Sub DY1211_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClientModules.UnsetDialog(e)
    End Sub

    '*******************************************************************************

    '　機能：閉じるボタンクリックイベント｜Back Button Click Event
    '　引数：
    '　　　：o                : Object      : イベント発生元
    '　　　：e                : EventArgs   : イベント引数
    '　戻値：
    '　備考：
    '*******************************************************************************
    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBack.Click
        Try
            Me.Close()

        Catch ex As Exception
            AddExceptionInfo(ex)
            Call ClientModules.OutputException(Me, ex)

            Me.Close()
        End Try
    End Sub

    '*******************************************************************************
    '　機能：検索ボタンクリックイベント｜Search Button Click Event
    '　引数：
    '　　　：o                : Object      : イベント発生元
    '　　　：e                : EventArgs   : イベント引数
    '　戻値：
    '　備考：
    '*******************************************************************************
    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearch.Click
        Try

            'データビューを取得
            Dim ienKanja = From stuTgtData As StuRiyousyaIchiranData In m_stuLstKanjaInf

            ' The blank check trims the text but the match uses the untrimmed text, so surrounding
            ' spaces must also appear in the name. String.IndexOf(String) is case-sensitive, so
            ' "Care" matches "ABC Care" but "care" does not.
            If Trim(gccTbxShisetsuName.Text) <> "" Then
                ienKanja = ienKanja.Where(Function(x) x.SistuNm.IndexOf(gccTbxShisetsuName.Text) > -1)
            End If
            If Trim(gccTbxKanjaName.Text) <> "" Then
                ' When both boxes are filled, a row must contain both substrings.
                ienKanja = ienKanja.Where(Function(x) x.RiyouNm.IndexOf(gccTbxKanjaName.Text) > -1)
            End If
            'データグリッドビューにデータをセット
            dgvKanja.DataSource = ienKanja.ToList

        Catch ex As Exception
            AddExceptionInfo(ex)
            Call ClientModules.OutputException(Me, ex)

            Me.Close()
        End Try
    End Sub

    '*******************************************************************************
    '　機能：決定ボタンクリックイベント｜Commit Button Click Event
    '　引数：
    '　　　：o                : Object      : イベント発生元
    '　　　：e                : EventArgs   : イベント引数
    '　戻値：
    '　備考：
    '*******************************************************************************
    Private Sub btnCommit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCommit.Click

        Try
            ' CurrentRow is Nothing when the grid has no rows, for example after a search that
            ' matched nothing. The dialog then stays open and shows a warning.
            If dgvKanja.CurrentRow Is Nothing Then
                ClientModules.CustomMsgBox(My.Resources.Resources.CM_W_TargetRecordNotSelected)

                Return
            End If
            ' The cell names must match the designer columns mapped to RiyouCD and SistuCD in
            ' LoadAndDispAsync. The cell value is an Object that is converted implicitly to
            ' String.
            m_strRiyousyaCD = dgvKanja.CurrentRow.Cells("colDgvKanjaRiyouCD").Value
            m_strShisetsuCD = dgvKanja.CurrentRow.Cells("colDgvKanjaSistuCD").Value

            Me.Close()

        Catch ex As Exception
            AddExceptionInfo(ex)
            Call ClientModules.OutputException(Me, ex)

            Me.Close()
        End Try
    End Sub

#End Region

#Region "データ取得処理"

    '**********************************************************************
    '　機能：データ取得｜Data Load
    '　引数：
    '　戻値：
    '　備考：
    '**********************************************************************
    Private Sub LoadData()

        'APIの利用によるデータ取得
        Dim lstDataKanjaInf As List(Of StuRiyousyaIchiranData)
        ' This runs on a thread-pool thread through Task.Run, so it only sets the field and never
        ' touches controls. If the call returns Nothing, the previous list is kept.
        lstDataKanjaInf = ClsWebApiOfT(Of StuRiyousyaIchiranData).GetLstData(ClientModules.
            CreateApiUrl(m_strCstApiUrlKanjaIchiran,
                         Format(Now, "yyyyMMdd"),
                         ClientDefines.c_strKikanCode))

        If lstDataKanjaInf IsNot Nothing Then
            m_stuLstKanjaInf = New SortableBindingList(Of StuRiyousyaIchiranData)(lstDataKanjaInf)
        End If
    End Sub

    '**********************************************************************
    '　機能：データ取得｜Data Load
    '　引数：
    '　戻値：
    '　備考：
    '**********************************************************************
    Private Async Function LoadAndDispAsync() As Task
        Try
            ClientModules.ShowLoading(Me)

            Await Task.Run(AddressOf LoadData)

            ' HideLoading is also called in the Catch block, so the indicator is removed whether
            ' loading succeeds or fails.
            ClientModules.HideLoading(Me)

            'DataGridView設定
            dgvKanja.AutoGenerateColumns = False
            ' AutoGenerateColumns is turned off, so only these four designer columns show, each
            ' bound to a property of the same name.
            colDgvKanjaSistuCD.DataPropertyName = "SistuCD"
            colDgvKanjaRiyouCD.DataPropertyName = "RiyouCD"
            colDgvKanjaSistuNm.DataPropertyName = "SistuNm"
            colDgvKanjaRiyouNm.DataPropertyName = "RiyouNm"

            'データグリッドビューにデータをセット
            dgvKanja.DataSource = m_stuLstKanjaInf

        Catch ex As Exception
            ClientModules.HideLoading(Me)

            ' This wraps the error in a message built from a resource template and the operation
            ' label. DY1211_Load catches it, reports it and closes the form.
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "患者情報の取得・設定"), ex)
        End Try
    End Function
#End Region
    '*******************************************************************************
    '　機能：開始イベント｜Form Load Event
    '　引数：
    '　　　：o                : Object      : イベント発生元
    '　　　：e                : EventArgs   : イベント引数
    '　戻値：なし
    '　備考：
    '*******************************************************************************
    Private Async Sub DY1211_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Because the handler is Async Sub, the form can appear and respond before the data
            ' arrives.
            Await LoadAndDispAsync()

            RaiseEvent Loaded(Me, EventArgs.Empty)

        Catch ex As Exception
            AddExceptionInfo(ex)
            Call ClientModules.OutputException(Me, ex)

            Me.Close()
        End Try
    End Sub

End Class
