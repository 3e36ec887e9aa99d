Imports System.Drawing.Imaging
Imports System.Security.Cryptography.X509Certificates

Imports PharmaLibGlobal
Imports PharmaLibGlobal.CommonConst
Imports PharmaLibGlobal.DsetEtc
Imports PharmaLibUtility.ConvertFunctions
Imports PharmaLibUtility.StringFunctions

Imports Newtonsoft.Json

''' <summary>
''' Shared client-side helpers for Windows Forms screens: loading values into controls while
''' recording a snapshot, detecting later edits against that snapshot, formatting display strings,
''' and calling the Web API. SetLoadDataToControl and CheckInputUpdate work as a pair over one
''' Dictionary keyed by control Name, so a screen must load through the first before the second can
''' report changes. A Text-mode load is recorded as the value, CRLF and the option's number, which
''' lets the check recognise it later. ExecSelectQueryFromWebAPI fills placeholders in a URL,
''' fetches the response using the access ID, password and a Token endpoint, and deserializes it
''' untyped. GetEnableYakujoSyohoCodes consumes that result to build a numbered, sorted pharmacy
''' list.
''' </summary>
Public Module ClientFunctions
    ''' <summary>
    ''' Relative user-list API path; GetRiyousyaInfoFromJson fills {0} to {2} with the target date,
    ''' c_strKikanCode and the user code, and the pict field of the returned row is later decoded as
    ''' a Base64 face image.
    ''' </summary>
    Private Const m_strCstApiUrlRiyousyaInf As String = "AC0100/GetRiyousyaIchiran?Tdate={0}&SCode={1}&RCode={2}&Bpict=True"          '利用者一覧情報取得用 Web API
    ''' <summary>
    ''' Relative patient-list API path; GetKanjaInfoFromJson fills {0} to {3} with the target date,
    ''' medical institution code, facility code and user code in that order.
    ''' </summary>
    Private Const m_strCstApiUrKanjaInf As String = "ACY0100/GetKanjaIchiran?Tdate={0}&ICode={1}&SCode={2}&RCode={3}&Bpict=True"       '患者一覧情報取得用 Web API

#Region "表示系共通処理"
    ''' <summary>
    ''' m_strArrGender用
    ''' </summary>
    ''' <param name="strCode"></param>
    ''' <returns></returns>
    Public Function ConvGenderCodeToGenderName(ByVal strCode As String) As String
        ' Codes other than "1" and "2", including Nothing and "", map to an empty string, so the
        ' gender label is simply left blank.
        If strCode = "1" Then Return "男"
        If strCode = "2" Then Return "女"
        Return ""
    End Function
#End Region

#Region "数値関連共通処理"
#End Region

#Region "チェックボックス関連処理"
    ''' <summary>
    ''' Returns True when at least one row has its Checked column True; the bound table must contain
    ''' a Checked column, because DataTable.Select evaluates the filter against it.
    ''' </summary>
    Public Function CheckDataGridViewRowChecked(ByVal dtbBind As DataTable) As Boolean
        If dtbBind.Select("Checked=True").Length > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
#End Region

#Region "テキストボックスなどコントロールへのデータのセット処理"
    ''' <summary>
    ''' データオブジェクトからコントロールへデータをロードして表示するのに使う。
    ''' セットしたデータをDictionary形式で保持する
    ''' </summary>
    Public Sub SetLoadDataToControl(ByVal objSetValue As Object, ByRef r_objControl As Control,
                                       ByRef r_DictData As Dictionary(Of String, Object),
                                       Optional ByVal nOptPram As EnmControlPropetyType = EnmControlPropetyType.Def)
        ' The control's Name is the dictionary key, and CheckInputUpdate later resolves that same
        ' key with Controls.Find, so a duplicate name would make the check read only the first
        ' match.
        Dim strName As String = r_objControl.Name
        ' Because the dictionary is ByRef, a caller may pass Nothing on the first load and receive
        ' the newly created dictionary for later calls.
        If r_DictData Is Nothing Then r_DictData = New Dictionary(Of String, Object)
        ' Dispatch is on the exact runtime type name, so a subclass of a listed control matches no
        ' Case: nothing is set on it, though its value is still recorded below.
        Select Case r_objControl.GetType.ToString
            Case "System.Windows.Forms.TextBox"
                DirectCast(r_objControl, TextBox).Text = objSetValue
            Case "System.Windows.Forms.MaskedTextBox"
                DirectCast(r_objControl, MaskedTextBox).Text = objSetValue
            Case "GrapeCity.Win.Editors.GcTextBox"
                DirectCast(r_objControl, GrapeCity.Win.Editors.GcTextBox).Text = objSetValue
            Case "GrapeCity.Win.Editors.GcDate"
                ' A null value clears the date editor rather than converting Nothing through CDate
                ' into a default date.
                If objSetValue IsNot Nothing Then
                    DirectCast(r_objControl, GrapeCity.Win.Editors.GcDate).Value = CDate(objSetValue)
                Else
                    DirectCast(r_objControl, GrapeCity.Win.Editors.GcDate).Value = Nothing
                End If
            Case "System.Windows.Forms.CheckBox"
                ' Def sets the two-state Checked from a Boolean; any other option sets CheckState,
                ' and CheckInputUpdate tells the two apart by whether the stored value is a
                ' Boolean.
                If nOptPram = EnmControlPropetyType.Def Then
                    DirectCast(r_objControl, CheckBox).Checked = objSetValue
                Else
                    DirectCast(r_objControl, CheckBox).CheckState = objSetValue
                End If
            Case "System.Windows.Forms.RadioButton"
                DirectCast(r_objControl, RadioButton).Checked = objSetValue
            Case "GrapeCity.Win.Buttons.GcCheckBox"
                If nOptPram = EnmControlPropetyType.Def Then
                    DirectCast(r_objControl, GrapeCity.Win.Buttons.GcCheckBox).Checked = objSetValue
                Else
                    DirectCast(r_objControl, GrapeCity.Win.Buttons.GcCheckBox).CheckState = objSetValue
                End If
            Case "System.Windows.Forms.ComboBox"
                ' Def selects by SelectedValue, the CheckState option is reused to select by
                ' index, and any other option, normally Text, sets the displayed text;
                ' CheckInputUpdate compares by index only when the stored value is an Integer.
                If nOptPram = EnmControlPropetyType.Def Then
                    DirectCast(r_objControl, ComboBox).SelectedValue = CStr(objSetValue)
                ElseIf nOptPram = EnmControlPropetyType.CheckState Then
                    DirectCast(r_objControl, ComboBox).SelectedIndex = objSetValue
                Else
                    DirectCast(r_objControl, ComboBox).Text = objSetValue
                End If
            Case "GrapeCity.Win.Bars.GcTrackBar"
                DirectCast(r_objControl, GrapeCity.Win.Bars.GcTrackBar).Value = CStr(objSetValue)
            Case "GrapeCity.Win.Editors.GcNumber"
                ' Nothing is passed through so the number editor becomes empty; otherwise CInt
                ' converts the value, rounding any fractional input to an integer.
                If objSetValue Is Nothing Then
                    DirectCast(r_objControl, GrapeCity.Win.Editors.GcNumber).Value = objSetValue
                Else
                    DirectCast(r_objControl, GrapeCity.Win.Editors.GcNumber).Value = CInt(objSetValue)
                End If
            Case "System.Windows.Forms.PictureBox"
                If objSetValue IsNot Nothing Then
                    DirectCast(r_objControl, PictureBox).Image = objSetValue
                Else
                    DirectCast(r_objControl, PictureBox).Image = Nothing
                End If
        End Select
        ' In Text mode the recorded value becomes the value, CRLF and the option's number;
        ' CheckInputUpdate splits on CRLF and compares only the first part against ComboBox.Text.
        ' The control above already received the plain value.
        If nOptPram = EnmControlPropetyType.Text Then
            objSetValue = objSetValue & vbCrLf & nOptPram
        End If

        ' Loading the same control again replaces its snapshot, so the latest load becomes the
        ' baseline for change detection.
        If Not r_DictData.ContainsKey(strName) Then
            r_DictData.Add(strName, objSetValue)
        Else
            r_DictData(strName) = objSetValue
        End If

    End Sub

    ''' <summary>
    ''' フォームおよびコントロールに値の変更がないかを判定する
    ''' </summary>
    ''' <param name="v_objForm">出力対象のフォーム</param>
    ''' <param name="v_dctControl">判定する候補となるコントロールが入ったDictionary</param>
    ''' <returns>True...変更あり/ False…変更なし</returns>
    Public Function CheckInputUpdate(ByVal v_objForm As Form, ByVal v_dctControl As Dictionary(Of String, Object)) As Boolean
        Try

            ' With no snapshot there is nothing to compare, so the form counts as unchanged.
            If v_dctControl Is Nothing Then Return False

            Dim i As Integer
            ' Walks each snapshot entry and returns True at the first control whose current state
            ' differs; entries whose control is not found, or whose type is not listed, are
            ' ignored.
            For i = 0 To v_dctControl.Count - 1
                Dim strKeyName As String = v_dctControl.Keys(i)
                ' Searches nested containers as well, and uses the first match when several
                ' controls share the name.
                Dim objFind() As Control = v_objForm.Controls.Find(strKeyName, True)
                If objFind.Length > 0 Then
                    Select Case objFind(0).GetType.ToString
                        Case "System.Windows.Forms.TextBox"
                            If ConvStr(DirectCast(objFind(0), TextBox).Text) <> ConvStr(v_dctControl.Item(strKeyName)) Then Return True
                        Case "System.Windows.Forms.MaskedTextBox"
                            If ConvStr(DirectCast(objFind(0), MaskedTextBox).Text) <> ConvStr(v_dctControl.Item(strKeyName)) Then Return True
                        Case "GrapeCity.Win.Editors.GcTextBox"
                            If ConvStr(DirectCast(objFind(0), GrapeCity.Win.Editors.GcTextBox).Text) <> ConvStr(v_dctControl.Item(strKeyName)) Then Return True
                        Case "GrapeCity.Win.Editors.GcDate"
                            If DirectCast(objFind(0), GrapeCity.Win.Editors.GcDate).Value <> v_dctControl.Item(strKeyName) Then Return True
                        Case "System.Windows.Forms.CheckBox"
                            ' A Boolean snapshot came from the Def option and is compared with
                            ' Checked; otherwise it came from a CheckState load and is compared as
                            ' an Integer CheckState.
                            If TypeOf v_dctControl.Item(strKeyName) Is Boolean Then
                                If DirectCast(objFind(0), CheckBox).Checked <> CBool(v_dctControl.Item(strKeyName)) Then Return True
                            Else
                                If DirectCast(objFind(0), CheckBox).CheckState <> CType(v_dctControl.Item(strKeyName), Integer) Then Return True
                            End If
                        Case "System.Windows.Forms.RadioButton"
                            If DirectCast(objFind(0), RadioButton).Checked <> CBool(v_dctControl.Item(strKeyName)) Then Return True
                        Case "GrapeCity.Win.Buttons.GcCheckBox"
                            If TypeOf v_dctControl.Item(strKeyName) Is Boolean Then
                                If DirectCast(objFind(0), GrapeCity.Win.Buttons.GcCheckBox).Checked <> CBool(v_dctControl.Item(strKeyName)) Then Return True
                            Else
                                If CInt(DirectCast(objFind(0), GrapeCity.Win.Buttons.GcCheckBox).CheckState) <> CInt(v_dctControl.Item(strKeyName)) Then Return True
                            End If
                        Case "System.Windows.Forms.ComboBox"
                            ' An Integer snapshot means the CheckState option loaded a
                            ' SelectedIndex. Otherwise the string is split on CRLF: one part is a
                            ' plain SelectedValue, while a second part equal to the Text option's
                            ' number marks a Text-mode load, e.g. "abc", CRLF and that number
                            ' compares ComboBox.Text with "abc".
                            If TypeOf v_dctControl.Item(strKeyName) Is Integer Then
                                If DirectCast(objFind(0), ComboBox).SelectedIndex <> CInt(v_dctControl.Item(strKeyName)) Then Return True
                            Else
                                Dim strarr() As String = Split(ConvStr(v_dctControl.Item(strKeyName)), vbCrLf)
                                ' A value with a CRLF whose suffix is not the Text option's number
                                ' matches neither branch and is never reported as changed.
                                If strarr.Length = 1 Then  'CheckState, Value
                                    If ConvStr(DirectCast(objFind(0), ComboBox).SelectedValue) <> ConvStr(v_dctControl.Item(strKeyName)) Then Return True
                                ElseIf CDbl(strarr(1)) = EnmControlPropetyType.Text Then
                                    If ConvStr(DirectCast(objFind(0), ComboBox).Text) <> ConvStr(strarr(0)) Then Return True
                                End If
                            End If
                        Case "GrapeCity.Win.Bars.GcTrackBar"
                            If DirectCast(objFind(0), GrapeCity.Win.Bars.GcTrackBar).Value <> CInt(v_dctControl.Item(strKeyName)) Then Return True
                        Case "GrapeCity.Win.Editors.GcNumber"
                            '*nullable 型で返ってくるので * OOOO.valueで
                            If Not DirectCast(objFind(0), GrapeCity.Win.Editors.GcNumber).Value.HasValue Or v_dctControl.Item(strKeyName) Is Nothing Then
                                If v_dctControl.Item(strKeyName) IsNot Nothing Then Return True
                                If DirectCast(objFind(0), GrapeCity.Win.Editors.GcNumber).Value.HasValue Then Return True
                            Else
                                If DirectCast(objFind(0), GrapeCity.Win.Editors.GcNumber).Value <> v_dctControl.Item(strKeyName) Then Return True
                            End If
                        Case "System.Windows.Forms.PictureBox"
                            ' Same rule as the number editor: one empty side means changed, both
                            ' empty means unchanged, and two pictures are compared with Equals
                            ' against the object recorded at load time.
                            If DirectCast(objFind(0), PictureBox).Image Is Nothing Or v_dctControl.Item(strKeyName) Is Nothing Then
                                If v_dctControl.Item(strKeyName) IsNot Nothing Then Return True
                                If DirectCast(objFind(0), PictureBox).Image IsNot Nothing Then Return True
                            Else
                                If Not DirectCast(objFind(0), PictureBox).Image.Equals(CType(v_dctControl.Item(strKeyName), Image)) Then Return True
                            End If
                    End Select
                End If
            Next
            ' Reaching the end means every found, supported control still matches its snapshot.
            Return False
        Catch ex As Exception
            ' Any failure, including converting an unexpected snapshot value, is rethrown wrapped
            ' with the message from MakeExceptionMsg(2), with the original kept as the inner
            ' exception.
            Throw New Exception(MakeExceptionMsg(2), ex)
        End Try
    End Function

#End Region

#Region "DataGridViewやコンボボックス・左リストボックス表示用のセット処理（レセ電UT用に作ったもの）"
    ''' <summary>
    ''' 文字列を、指定された文字数に切り取る。
    ''' 指定された文字数より文字数が１多い場合には最後の文字を付け、それ以上多い場合には「…」を付ける
    ''' </summary>
    ''' <param name="strTaisyo">対象</param>
    ''' <param name="nLen">レングス</param>
    ''' <returns>切り取った文字列</returns>
    Public Function CutStringAndRyakuKigou(ByVal strTaisyo As String, ByVal nLen As Integer) As String
        ' With nLen 10: up to 10 characters nothing is appended; 11 characters get their last
        ' character appended via RightTrim, so the whole text shows instead of an ellipsis; 12 or
        ' more get "…" appended.
        Dim strDisp As String = LeftTrim(strTaisyo, nLen)
        If Len(strTaisyo) = nLen + 1 Then
            strDisp = strDisp & RightTrim(strTaisyo, 1)
        ElseIf Len(strTaisyo) > nLen + 1 Then
            strDisp = strDisp & "…"
        End If
        Return strDisp
    End Function
#End Region

#Region "サーバ証明書をコールバック処理"
    ''' <summary>
    ''' サーバー証明書のコールバック 証明書は自己証明書で認証局の署名もないため、常に許可を返す
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="certificate"></param>
    ''' <param name="chain"></param>
    ''' <param name="sslPolicyErrors"></param>
    ''' <returns></returns>
    Public Function OnRemoteCertificateValidationCallback(sender As [Object], certificate As X509Certificate, chain As X509Chain, sslPolicyErrors As System.Net.Security.SslPolicyErrors) As [Boolean]
        ' 自己証明書であることをコールバックに通知する。
        Return True
    End Function
#End Region

#Region "チェック：処方薬フォーム"

    ''' <summary>
    ''' 指定日付指定の医療機関・施設・利用者で処方している処方薬局のリスト(ETC2_CODE)を返す
    ''' </summary>
    ''' <param name="v_strTaisyoday">対象日付</param>
    ''' <param name="v_strShisetsuCd">施設CD</param>
    ''' <param name="v_strRiyousyaCD">利用者CD</param>
    ''' <returns></returns>
    Public Function GetEnableYakujoSyohoCodes(ByVal v_strTaisyoday As String, ByVal v_strShisetsuCd As String, ByVal v_strRiyousyaCD As String, bAllEnableFlg As Boolean) As ETC2DataTable

        Dim drow As DsetEtc.ETC2Row
        Dim dtbRtn As New DsetEtc.ETC2DataTable
        Dim dtbRtnEnable As New DsetEtc.ETC2DataTable

        Dim strParamUrl As String
        Dim arrParam(,) As String
        Dim strData As String
        Dim objJsonRtnData As Object
        Dim CodeArr() As String
        Dim strtmp As String = ""
        Dim strName As String = ""
        Dim nRowNo As Integer

        ' The full URL is built here and handed to ExecSelectQueryFromWebAPI, which replaces each
        ' placeholder; the SCode slot receives c_strKikanCode.
        strParamUrl = c_strApiBaseUrl & "AC1000/GetEnableSyohoCodeData?TDate={0}&SCode={1}&RCode={2}&bMonth=False"
        arrParam = {{"{0}", v_strTaisyoday}, {"{1}", (c_strKikanCode)}, {"{2}", v_strRiyousyaCD}}
        strData = ""
        objJsonRtnData = ""
        ' Fills strData with the raw response and objJsonRtnData with the deserialized JSON, whose
        ' entries are then read late-bound by index and by the keys Value1, Value2, Value3 and
        ' Value5.
        ExecSelectQueryFromWebAPI(strParamUrl, arrParam, strData, objJsonRtnData)

        ' When deserialization yields Nothing, only the optional 全て row is returned.
        If Not objJsonRtnData Is Nothing Then
            For i As Integer = 0 To objJsonRtnData.count - 1
                drow = dtbRtn.Rows.Add
                ' Code, address and name go to Code, etc1 and etc2; Name temporarily holds only
                ' the dose-type suffix built below.
                drow.Code = ConvStr(objJsonRtnData(i).item("Value1"))
                drow.etc1 = ConvStr(objJsonRtnData(i).item("Value3"))   '住所
                drow.etc2 = ConvStr(objJsonRtnData(i).item("Value2"))   '名前
                ' Value5 must hold exactly two "|"-separated division codes; e.g. "1|5" gives "
                ' (内外) " and "1|1" gives " (内) ", while two codes that both map to nothing, or any
                ' other count of parts, give no suffix.
                CodeArr = Split((ConvStr(objJsonRtnData(i).item("Value5"))), "|")   'Value5にエンティティコードを含める
                strtmp = ""
                If CodeArr.Length = 2 Then
                    If ConvKbnCDToString(CodeArr(0)) <> ConvKbnCDToString(CodeArr(1)) Then
                        strtmp = ConvKbnCDToString(CodeArr(0)) & ConvKbnCDToString(CodeArr(1))
                    Else
                        strtmp = ConvKbnCDToString(CodeArr(0))
                    End If
                    If strtmp <> "" Then
                        strtmp = " (" & strtmp & ") "
                    End If
                End If
                drow.Name = strtmp
            Next
            Dim drows() As DsetEtc.ETC2Row
            ' Rows are taken in ascending Code order, so the running numbers assigned below follow
            ' that order.
            drows = CType(dtbRtn.Select(Nothing, "Code Asc").Clone, DsetEtc.ETC2Row())

            ' Clone copies only the schema, so dtbRtnEnable starts empty and the 全て row, when
            ' requested, comes before the numbered rows.
            dtbRtnEnable = CType(dtbRtn.Clone, DsetEtc.ETC2DataTable)
            If bAllEnableFlg Then
                '選択可な処方薬局を選択可に追加
                drow = dtbRtnEnable.Rows.Add()
                drow.Code = "99999999999"
                drow.Name = "全て"
            End If
            For Each drowTaisyo As DsetEtc.ETC2Row In drows
                nRowNo = nRowNo + 1
                strName = drowTaisyo.etc2
                If strName = "" Then
                    strName = "処方薬局指定なし"
                End If
                ' Builds the display label from the running number, code, pharmacy name and
                ' suffix, e.g. the first row with code A, no name and suffix " (内外) " becomes
                ' "1:A(処方薬局指定なし) (内外) ".
                drowTaisyo.Name = nRowNo & ":" & ConvStr(drowTaisyo.Code) & "(" & strName & ")" & drowTaisyo.Name
                ' ImportRow copies the relabelled row into the result table.
                dtbRtnEnable.ImportRow(drowTaisyo)
            Next
        ElseIf bAllEnableFlg Then
            '選択可な処方薬局を選択可に追加
            drow = dtbRtnEnable.Rows.Add()
            drow.Code = "99999999999"
            drow.Name = "全て"
        End If
        Return dtbRtnEnable

    End Function

    ''' <summary>
    ''' Maps division codes "1", "5" and "9" to 内, 外 and 頓; any other code, including "", yields an
    ''' empty string and so adds nothing to the suffix.
    ''' </summary>
    Private Function ConvKbnCDToString(ByVal v_strKbnCD As String) As String
        If v_strKbnCD = "1" Then
            Return "内"
        ElseIf v_strKbnCD = "5" Then
            Return "外"
        ElseIf v_strKbnCD = "9" Then
            Return "頓"
        Else
            Return ""
        End If
    End Function

#End Region

#Region "共通処理(取得系)"

    ''' <summary>
    ''' 複数回服薬時に使用
    ''' 複数回服薬時に"1回目","2回目"などを設定する際に用いる
    ''' </summary>
    ''' <param name="enmJiten"></param>
    ''' <param name="ntimingCD"></param>
    ''' <returns></returns>
    Public Function MakeFukuyakuJitenCD(ByVal enmJiten As EnmFukuJiten, ByVal ntimingCD As Byte) As String
        ' The etc timing has the fixed code "99"; Kisyo and Syusin always take sub-number 1
        ' regardless of ntimingCD; every other timing appends ntimingCD to the enum's numeric
        ' value, e.g. a value of 3 with ntimingCD 2 gives "32".
        If enmJiten = EnmFukuJiten.etc Then
            Return "99"
        ElseIf enmJiten = EnmFukuJiten.Kisyo Or enmJiten = EnmFukuJiten.Syusin Then
            Return CStr(enmJiten) & "1"
        Else
            Return CStr(enmJiten) & ntimingCD
        End If
    End Function
    Public Function GetFukuhouName(ByVal strFukuhouCD As String) As String

        ' m_strArrFukuhou is read as rows of (code, name), so Length / 2 is the row count; the
        ' first row whose code matches returns its name with every 食 removed, and no match returns
        ' "".
        For i As Byte = 0 To (ClsConvFukuCode.m_strArrFukuhou.Length / 2) - 1
            If ClsConvFukuCode.m_strArrFukuhou(i, 0) = strFukuhouCD Then
                Return Replace(ClsConvFukuCode.m_strArrFukuhou(i, 1), "食", "")
            End If
        Next

        Return ""
    End Function
#End Region

#Region "共通処理(UI関連)"

    ''' <summary>
    ''' キー(名前)値をDictionaryに入れる（Key重複対応）
    ''' SortedDictionary（ソート機能付き）で処理するバージョン
    ''' </summary>
    ''' <param name="v_strKey">キーとして入れる文字列</param>
    ''' <param name="v_strValue">値</param>
    ''' <param name="r_dctOutput">値段としてして入れるDictionary</param>
    ''' <returns>True：成功/False：失敗</returns>
    Public Function SaveValueToDictionary( _
           ByVal v_strKey As String, _
           ByVal v_strValue As String, _
           ByRef r_dctOutput As SortedDictionary(Of String, String)) _
           As Boolean

        ' A repeated key concatenates the new string onto the existing value instead of failing on
        ' Add, e.g. "a" then "b" under one key leaves "ab".
        If Not r_dctOutput.ContainsKey(v_strKey) Then
            r_dctOutput.Add(v_strKey, v_strValue)
        Else
            r_dctOutput.Item(v_strKey) += v_strValue
        End If
        Return False
    End Function


    ''' <summary>
    ''' キー(名前)値をDictionaryに入れる（Key重複対応）
    ''' SortedDictionary（ソート機能付き）で処理するバージョン
    ''' </summary>
    ''' <param name="v_strKey">キーとして入れる文字列</param>
    ''' <param name="v_nValue">値</param>
    ''' <param name="r_dctOutput">値段としてして入れるDictionary</param>
    ''' <returns>True：成功/False：失敗</returns>
    Public Function SaveValueToDictionary( _
           ByVal v_strKey As String, _
           ByVal v_nValue As Single, _
           ByRef r_dctOutput As SortedDictionary(Of String, Single)) _
           As Boolean

        ' A repeated key adds to the stored total, e.g. 1.5 then 2 under one key leaves 3.5; the
        ' SortedDictionary keeps keys in sorted order.
        If Not r_dctOutput.ContainsKey(v_strKey) Then
            r_dctOutput.Add(v_strKey, v_nValue)
        Else
            r_dctOutput.Item(v_strKey) += v_nValue
        End If
        Return False
    End Function

    ''' <summary>
    ''' キー(名前)値をDictionaryに入れる（Key重複対応）
    ''' </summary>
    ''' <param name="v_strKey">キーとして入れる文字列</param>
    ''' <param name="v_nValue">値</param>
    ''' <param name="r_dctOutput">値段としてして入れるDictionary</param>
    ''' <returns>True：成功/False：失敗</returns>
    Public Function SaveValueToDictionary( _
           ByVal v_strKey As String, _
           ByVal v_nValue As Single, _
           ByRef r_dctOutput As Dictionary(Of String, Single)) _
           As Boolean

        ' Same accumulation as the SortedDictionary overload, but the plain Dictionary keeps no
        ' key order.
        If Not r_dctOutput.ContainsKey(v_strKey) Then
            r_dctOutput.Add(v_strKey, v_nValue)
        Else
            r_dctOutput.Item(v_strKey) += v_nValue
        End If
        Return False
    End Function
#End Region

#Region "共通処理(WebApi関連)"
    ''' <summary>
    ''' api取得処理
    ''' </summary>
    ''' <param name="v_strAPIUri">参照するAPI URI</param>
    ''' <param name="v_strArrParams">置換するデータ配列(文字列置換元,文字列置換先) null指定可</param>
    ''' <param name="r_strGetdata">取得文字列</param>
    ''' <param name="r_objJson">取得json配列</param>
    ''' <remarks></remarks>
    Public Sub ExecSelectQueryFromWebAPI(ByVal v_strAPIUri As String, ByVal v_strArrParams(,) As String, ByRef r_strGetdata As String, ByRef r_objJson As Object)

        Dim strErr1 As String = ""
        Dim objWebApi As ClsGetByWebApi
        Dim strAuthUrl As String = ""
        Dim strUri As String

        objWebApi = New ClsGetByWebApi
        ' Credentials come from c_strAccessID and c_strAccessPass, and the Token endpoint under
        ' c_strApiBaseUrl is passed with the data URI to GetDataFromWebAPI.
        objWebApi.SetauthInfo(c_strAccessID, c_strAccessPass)

        strAuthUrl = c_strApiBaseUrl
        strAuthUrl += "Token"


        strUri = v_strAPIUri
        If v_strArrParams IsNot Nothing Then
            ' Each row of the n-by-2 array is a (placeholder, value) pair, so Length / 2 is the
            ' pair count; pairs are applied in order with Replace, which replaces every
            ' occurrence, e.g. {{"{0}","X"}} turns "?TDate={0}" into "?TDate=X".
            For i As Integer = 0 To (v_strArrParams.Length / 2) - 1 Step 1
                strUri = Replace(strUri, v_strArrParams(i, 0), v_strArrParams(i, 1))
            Next
        End If
        objWebApi.GetDataFromWebAPI(strUri, strAuthUrl, r_strGetdata, strErr1)

        ' The response is deserialized without a target type, so callers get Newtonsoft's dynamic
        ' JSON objects, e.g. an array they index and read with item("Value1").
        r_objJson = JsonConvert.DeserializeObject(r_strGetdata)

    End Sub
#End Region

End Module
