' Sets up the facility-filter and sort combo boxes and redraws the list grid for the current page.
' The facility filter is bound to one list: InitCmbShisetsuFilter creates it with a blank-key
' first entry, and AddCmbShisetsuFilter later casts that same DataSource back and appends pairs
' from m_stuLstFukuyakuIchiran, so the init call must come first. MakeAndDispNowPage builds the
' current page's table and then fills the controls from it, with grid layout suspended meanwhile.
Partial Public Class FY1100
    Inherits System.Windows.Forms.Form

    Public WithEvents btnYakujoAdd As System.Windows.Forms.Button

    ''' <summary>
    ''' 施設ドロップダウンリストを初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitCmbShisetsuFilter()
        ' The blank-key entry sits at index 0, which is selected below, and stays first when
        ' facilities are appended later.
        Dim lstShisetsu As New List(Of KeyValuePair(Of String, String)) From {
                New KeyValuePair(Of String, String)("", "全施設")
        }
        Me.cbxShisetsuFilter.DataSource = lstShisetsu
        Me.cbxShisetsuFilter.DisplayMember = "Value"
        Me.cbxShisetsuFilter.ValueMember = "Key"
        Me.cbxShisetsuFilter.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' 施設ドロップダウンリスト(コンボボックス)に項目を追加
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AddCmbShisetsuFilter()
        Dim lstShisetsu As List(Of KeyValuePair(Of String, String)) = CType(Me.cbxShisetsuFilter.DataSource, List(Of KeyValuePair(Of String, String)))
        ' Distinct compares code and name together and only within this batch, so pairs already in
        ' the list are not checked and a second call appends them again.
        Dim lstNew As IEnumerable(Of KeyValuePair(Of String, String)) = Me.m_stuLstFukuyakuIchiran.Select(Function(x) New KeyValuePair(Of String, String)(x.SistuCD, x.SistuNm)).Distinct
        lstShisetsu.AddRange(lstNew)

        ' Clearing DataSource first forces a rebind, because assigning the same list instance
        ' again would not refresh the items.
        Me.cbxShisetsuFilter.DataSource = Nothing
        Me.cbxShisetsuFilter.DisplayMember = "Value"
        Me.cbxShisetsuFilter.ValueMember = "Key"
        Me.cbxShisetsuFilter.DataSource = lstShisetsu
    End Sub

    ''' <summary>
    ''' ソートコンボボックスを初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitCmbSort()
        ' Each entry's Key is the text shown and its Value is the string returned as
        ' SelectedValue.
        Dim lstSort As New ArrayList
        lstSort.Add(New DictionaryEntry("施設名", "施設名"))
        lstSort.Add(New DictionaryEntry("患者名", "利用者カナ"))
        lstSort.Add(New DictionaryEntry("薬情書番号", "薬情書番号"))
        lstSort.Add(New DictionaryEntry("処方日", "処方日"))
        lstSort.Add(New DictionaryEntry("定期残薬日数：施設", "残薬日数_施設"))
        lstSort.Add(New DictionaryEntry("定期残薬日数：薬局", "残薬日数_薬局"))
        lstSort.Add(New DictionaryEntry("定期残薬日数：計", "残薬日数_計"))
        lstSort.Add(New DictionaryEntry("連絡事項：施設", "施設から薬局への連絡の有無"))
        lstSort.Add(New DictionaryEntry("連絡事項：薬局", "薬局から施設への連絡の有無"))
        lstSort.Add(New DictionaryEntry("内服薬：起", "定期薬_0"))
        lstSort.Add(New DictionaryEntry("内服薬：朝", "定期薬_1"))
        lstSort.Add(New DictionaryEntry("内服薬：昼", "定期薬_2"))
        lstSort.Add(New DictionaryEntry("内服薬：夕", "定期薬_3"))
        lstSort.Add(New DictionaryEntry("内服薬：寝", "定期薬_4"))
        lstSort.Add(New DictionaryEntry("内服薬：他", "定期薬_9"))
        lstSort.Add(New DictionaryEntry("外用薬：貼用", "その他薬_2"))
        lstSort.Add(New DictionaryEntry("外用薬：塗布", "その他薬_3"))
        lstSort.Add(New DictionaryEntry("外用薬：点薬", "その他薬_4"))
        lstSort.Add(New DictionaryEntry("外用薬：坐薬", "その他薬_5"))
        lstSort.Add(New DictionaryEntry("外用薬：吸入", "その他薬_6"))
        lstSort.Add(New DictionaryEntry("外用薬：他", "その他薬_9"))
        lstSort.Add(New DictionaryEntry("頓服薬", "頓服薬"))
        cbxSort.DataSource = lstSort
        cbxSort.DisplayMember = "Key"
        cbxSort.ValueMember = "Value"
        ' Index 1 is the 患者名 entry, so the initial SelectedValue is 利用者カナ.
        cbxSort.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' 現在のページ値からデータを作成、DataGridViewに現在のページデータを表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MakeAndDispNowPage()
        Try
            gccTblIchiran.SuspendLayout()

            ' The page table must exist before SetCtlFromNowPageDtb reads it; Finally resumes
            ' layout even if either step throws.
            Me.MakeNowPageDtbFromAllPageDtb()
            Me.SetCtlFromNowPageDtb()
        Finally
            gccTblIchiran.ResumeLayout()
        End Try
    End Sub

End Class
