''' <summary>
''' 都道府県コンボボックスの作成
''' </summary>
Public Class MakeTodufukenCbx

    ''' <summary>先頭（未選択）の表示</summary>
    Private Const m_strCstNotSelected As String = "－選択－"

    ''' <summary>都道府県名（コード "01"～"47" の順）</summary>
    Private Shared ReadOnly m_strArrTodofuken As String() = {
        "北海道", "青森県", "岩手県", "宮城県", "秋田県", "山形県", "福島県",
        "茨城県", "栃木県", "群馬県", "埼玉県", "千葉県", "東京都", "神奈川県",
        "新潟県", "富山県", "石川県", "福井県", "山梨県", "長野県", "岐阜県",
        "静岡県", "愛知県", "三重県", "滋賀県", "京都府", "大阪府", "兵庫県",
        "奈良県", "和歌山県", "鳥取県", "島根県", "岡山県", "広島県", "山口県",
        "徳島県", "香川県", "愛媛県", "高知県", "福岡県", "佐賀県", "長崎県",
        "熊本県", "大分県", "宮崎県", "鹿児島県", "沖縄県"}

    '*****************************************************************************
    '関数名 ： SetCbx
    '機能　 ： コンボボックスに都道府県を設定する
    '　　　　　（ValueMember=コード "01"～"47"、DisplayMember=名称、先頭は未選択でコード空文字）
    '*****************************************************************************
    Public Shared Sub SetCbx(ByVal cbx As ComboBox)
        ' A new typed table is built on every call, so calling this again on the same combo box
        ' never adds rows twice; the box ends up with 48 rows, the blank row first.
        Dim dtbTodofuken As New DsetEtc.ETC2DataTable

        ' The blank row is added first so that index 0, which is selected at the end, is the "not
        ' selected" entry with an empty code.
        Dim rowBlank As DsetEtc.ETC2Row = CType(dtbTodofuken.Rows.Add(), DsetEtc.ETC2Row)
        rowBlank.Code = ""
        rowBlank.Name = m_strCstNotSelected

        For i As Integer = 0 To m_strArrTodofuken.Length - 1
            Dim row As DsetEtc.ETC2Row = CType(dtbTodofuken.Rows.Add(), DsetEtc.ETC2Row)
            ' Codes come from each name's position in the array, so element 0 becomes "01" and
            ' element 46 becomes "47"; reordering the array changes the codes.
            row.Code = (i + 1).ToString("00")
            row.Name = m_strArrTodofuken(i)
        Next
        dtbTodofuken.AcceptChanges()

        ' The previous source is detached first, so the two member names are set while no list is
        ' bound and are not checked against the table bound before.
        cbx.DataSource = Nothing
        cbx.DisplayMember = "Name"
        cbx.ValueMember = "Code"
        cbx.DataSource = dtbTodofuken
        cbx.SelectedIndex = 0
    End Sub

End Class
