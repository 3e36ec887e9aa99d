' Loads Syuno and Fukuyaku record lists for the form's facility, user, code and target date
' through web API calls, then derives day counts from the Syuno records whose SyohouCD equals
' m_strYakujousyoNo. Dates are kept as eight-digit strings, compared as strings inside the
' queries, and converted to Date only for DateDiff and DateAdd. GetFukuyaku1RecordDataFromDatabase
' must fill m_stuLstSyunoInfoData first, because the other methods return False or 0 while that
' list is Nothing. GetSyunoZanNissu builds on GetNotFukuyouDays, and both start their day walk
' from GdtFukuSt.Number, so the two must stay in step.
Option Strict Off
Option Explicit On

Imports PharmaLibClient
Imports PharmaLibGlobal
Partial Public Class DY1201
    Inherits System.Windows.Forms.Form

    'APIのアドレス
    '対象日付
    '利用者CD
    '収納情報
    '服薬情報
    '薬城証NO
    '施設CD

    ''' <summary>
    ''' 本日に収納があるかを取得
    ''' </summary>
    Private Function CheckTodayIsSyunoDate() As Boolean

        '収納情報が存在しない場合
        If m_stuLstSyunoInfoData Is Nothing Then
            Return False
        End If

        '収納日取得
        If (From stuSyuno As StuSyunoInfoData In m_stuLstSyunoInfoData
             Where stuSyuno.SyohouCD = m_strYakujousyoNo And
                 stuSyuno.SyunoDate = m_strTaisyoDate).Count > 0 Then

            ' A match needs a SyunoDate string exactly equal to the target date for the current
            ' m_strYakujousyoNo, so a record dated after the target does not count here.
            Return True

        Else
            Return False

        End If

    End Function

    ''' <summary>
    ''' 本日より未来に収納があるかを取得
    ''' </summary>
    Private Function CheckFutureSyunoDate() As Boolean

        '収納情報が存在しない場合
        If m_stuLstSyunoInfoData Is Nothing Then
            Return False
        End If

        '収納未来日取得
        If (From stuSyuno As StuSyunoInfoData In m_stuLstSyunoInfoData
             Where stuSyuno.SyohouCD = m_strYakujousyoNo And
                 stuSyuno.SyunoDate > m_strTaisyoDate).Count > 0 Then

            ' The greater-than test compares strings, so it orders dates correctly only while
            ' every SyunoDate and the target share the same fixed-width digit form.
            Return True

        Else
            Return False

        End If

    End Function

    ''' <summary>
    ''' 収納経過日数を取得
    ''' </summary>
    Private Function GetSyunoKeikaDays() As Long

        '収納情報が存在しない場合
        If m_stuLstSyunoInfoData Is Nothing Then
            Return 0
        End If

        '収納日に該当する収納情報を取得
        Dim lstStuSyunoInfoData = From stuSyuno As StuSyunoInfoData In
            m_stuLstSyunoInfoData Where stuSyuno.SyohouCD = m_strYakujousyoNo

        '最も古い収納日を取得
        Dim strRtnSyunouDate = "99991231"

        ' The sentinel sorts above any real date string, so the loop keeps the smallest SyunoDate
        ' by string order. Records are matched by code only, so ones dated after the target are
        ' included.
        If lstStuSyunoInfoData.Count > 0 Then
            For intCnt As Integer = 0 To lstStuSyunoInfoData.Count - 1
                If strRtnSyunouDate > lstStuSyunoInfoData(intCnt).SyunoDate Then
                    strRtnSyunouDate = lstStuSyunoInfoData(intCnt).SyunoDate
                End If
            Next
        Else
            ' With no matching record there is no oldest date, so the count is 0.
            Return 0
        End If

        ' Counts days from the oldest SyunoDate to the target. For example, an oldest record 10
        ' days before the target returns 10, and an oldest record after the target gives a
        ' negative value.
        Return DateDiff(DateInterval.Day, PharmaLibUtility.ConvertFunctions.ConvdateStringToDate(strRtnSyunouDate),
                        PharmaLibUtility.ConvertFunctions.ConvdateStringToDate(m_strTaisyoDate))

    End Function

    ''' <summary>
    ''' 収納も服薬もされていない日数を取得
    ''' </summary>
    ''' <param name="bAllFlg">bAllFlg As Boolean.まだ未来の分の収納を計算するかどうか</param>
    Private Function GetNotFukuyouDays(Optional bAllFlg As Boolean = True) As Long

        Dim strTmpDay As String = ""

        '予定収納日と次の予定収納間の間に服薬記録があるかを見る
        Dim strBfNouDay As String = ""
        Dim strBfFukuDay As String = ""

        ' Running total of gap days, where a SyunoDate falls after the previous coverage ended;
        ' this is the value returned.
        Dim lngNotFukuyouNisu As Long

        Dim lngNowFukuNisuu As Long

        Dim ic As IComparer(Of String) = New ClsStringEmptyComparer

        '収納情報が無い場合
        If m_stuLstSyunoInfoData Is Nothing Then
            Return 0
        End If

        '対象の薬城証の収納情報を取得する
        Dim lstStuSyunoInfoData = From stuSyuno As StuSyunoInfoData In
                m_stuLstSyunoInfoData Where (
                    stuSyuno.SyohouCD = m_strYakujousyoNo _
                    And stuSyuno.SyunoDate <= m_strTaisyoDate)

        '収納日を昇順にソート
        lstStuSyunoInfoData = lstStuSyunoInfoData.OrderBy(Function(stuSyuno As StuSyunoInfoData) stuSyuno.SyunoDate, ic)

        ' strBfFukuDay holds the first day not yet covered. It starts at the start day taken from
        ' GdtFukuSt.Number, the same start that GetSyunoZanNissu uses.
        strBfFukuDay = PharmaLibUtility.StringFunctions.LeftTrim(CStr(GdtFukuSt.Number), 8)

        '収納日数分繰り返し
        If lstStuSyunoInfoData.Count > 0 Then
            ' Example with start day S: a record on S for 7 days adds 0 and moves the next
            ' uncovered day to S+7. A record on S+10 for 7 days then adds a 3-day gap and moves it
            ' to S+17. A record on S+5 would instead take the earlier-date branch and add no gap.
            For intCnt As Integer = 0 To lstStuSyunoInfoData.Count - 1

                '収納日を取得
                strTmpDay = lstStuSyunoInfoData(intCnt).SyunoDate

                '今回の服薬記録日と予定収納日の日数を取得
                If DateDiff(DateInterval.Day, PharmaLibUtility.ConvertFunctions.ConvdateStringToDate(strBfFukuDay),
                          PharmaLibUtility.ConvertFunctions.ConvdateStringToDate(strTmpDay)) < 0 Then
                    '服薬日が収納日より未来の場合

                    '収納日から服薬日の間で求める
                    lngNowFukuNisuu += DateDiff(DateInterval.Day, PharmaLibUtility.ConvertFunctions.ConvdateStringToDate(strTmpDay),
                                               PharmaLibUtility.ConvertFunctions.ConvdateStringToDate(strBfFukuDay))

                Else
                    '服薬日が収納日より過去日の場合

                    '服薬日から収納日の間で求める
                    lngNotFukuyouNisu += DateDiff(DateInterval.Day, PharmaLibUtility.ConvertFunctions.ConvdateStringToDate(strBfFukuDay),
                                               PharmaLibUtility.ConvertFunctions.ConvdateStringToDate(strTmpDay))

                End If

                ' The next uncovered day is SyunoDate plus SyunoNissu, turned back into a
                ' separator-free string so the next DateDiff parses it the same way. The chain
                ' gives gap counts only because the records are sorted ascending.
                strBfFukuDay = AppY_Functions.RemvdateStringSep(
                    CStr(DateAdd(DateInterval.Day, lstStuSyunoInfoData(intCnt).SyunoNissu,
                                 PharmaLibUtility.ConvertFunctions.ConvdateStringToDate(strTmpDay))))

            Next
        End If

        '最終の収納日と対象日付間を計算
        strTmpDay = (m_strTaisyoDate)
        ' With bAllFlg, the days from the last uncovered day up to the target also count as a gap.
        ' Continuing the example, a target of S+20 adds 3 for a total of 6, while False returns 3.
        ' GetSyunoZanNissu passes False and measures the tail through its own end-date arithmetic.
        If bAllFlg Then
            If DateDiff(DateInterval.Day, PharmaLibUtility.ConvertFunctions.ConvdateStringToDate(strBfFukuDay),
                      PharmaLibUtility.ConvertFunctions.ConvdateStringToDate(strTmpDay)) > 0 Then

                '最終の服薬記録日と対象日付の間で求める
                lngNotFukuyouNisu += DateDiff(DateInterval.Day, PharmaLibUtility.ConvertFunctions.ConvdateStringToDate(strBfFukuDay),
                                           PharmaLibUtility.ConvertFunctions.ConvdateStringToDate(strTmpDay))

            End If
        End If

        Return lngNotFukuyouNisu

    End Function

    ''' <summary>
    ''' 刻付に対する残数を取得
    ''' </summary>
    Private Function GetSyunoZanNissu() As Long

        '収納日数取得
        Dim intSyunouNissu As Integer
        Dim lngZanNissu As Long
        Dim strSyunoDate As String
        Dim strTmpDay As String = ""

        '収納もれ日数を取得
        Dim lngNotFukuyouNisu As Long = GetNotFukuyouDays(False)

        '収納情報が無い場合
        If m_stuLstSyunoInfoData Is Nothing Then
            Return 0
        End If
        Dim ic As IComparer(Of String) = New ClsStringEmptyComparer

        '収納日に該当する収納情報を取得
        Dim lstStuSyunoInfoData = From stuSyuno As StuSyunoInfoData In
            m_stuLstSyunoInfoData Where stuSyuno.SyohouCD = m_strYakujousyoNo _
            And stuSyuno.SyunoDate <= m_strTaisyoDate

        lstStuSyunoInfoData = lstStuSyunoInfoData.OrderBy(Function(stuSyuno As StuSyunoInfoData) stuSyuno.SyunoDate, ic)

        '服薬開始日を取得
        strTmpDay = PharmaLibUtility.StringFunctions.LeftTrim(CStr(GdtFukuSt.Number), 8)

        '収納数を取得
        If lstStuSyunoInfoData.Count > 0 Then
            ' Adds up SyunoNissu for every record on or before the target, regardless of gaps or
            ' overlaps between them. Gaps are added back separately from GetNotFukuyouDays.
            For intCnt As Integer = 0 To lstStuSyunoInfoData.Count - 1
                '収納日数を足す
                intSyunouNissu += lstStuSyunoInfoData(intCnt).SyunoNissu
            Next
        Else
            '収納情報が無ければ終了
            Return 0
        End If

        '未服用日数を足して差分を求める
        lngZanNissu = intSyunouNissu + lngNotFukuyouNisu - 1

        '開始日から補填の終了日付を求める
        strSyunoDate = CStr(DateAdd(DateInterval.Day, lngZanNissu, PharmaLibUtility.ConvertFunctions.ConvdateStringToDate(strTmpDay)))
        ' The minus one makes the end date the last covered day rather than the day after it.
        ' Continuing the example, 14 days plus a 3-day gap gives 16, so the end is S+16. A target
        ' of S+12 then returns 4, and a target of S+20 returns -4 once coverage has run out.
        strSyunoDate = AppY_Functions.RemvdateStringSep(strSyunoDate)

        '対象日と終了日の間を求める
        Return DateDiff(DateInterval.Day, PharmaLibUtility.ConvertFunctions.ConvdateStringToDate(m_strTaisyoDate),
                        PharmaLibUtility.ConvertFunctions.ConvdateStringToDate(strSyunoDate))

    End Function

    ''' <summary>
    ''' 収納、服薬情報を取得
    ''' </summary>
    Private Sub GetFukuyaku1RecordDataFromDatabase()

        '接続先URLの作成
        Dim strApiUrl As String = ""

        ' The Syuno list is fetched only when m_strYakujousyoNo is non-empty; otherwise
        ' m_stuLstSyunoInfoData keeps whatever it held before. The Fukuyaku list is reloaded every
        ' time with the same URL parameters.
        Try

            '収納データを抽出
            If Me.m_strYakujousyoNo <> "" Then

                'API呼出URL作成
                strApiUrl = ClientModules.CreateApiUrl(m_strCstApiUrlGetSyuno,
                                                       m_strTaisyoDate,
                                                       Me.m_strShisetsuCD,
                                                       Me.m_strRiyousyaCD,
                                                       Me.m_strYakujousyoNo)

                'データ取得
                m_stuLstSyunoInfoData = ClsWebApiOfT(Of StuSyunoInfoData).GetLstData(strApiUrl)

            End If

            'API呼出URL作成
            strApiUrl = ClientModules.CreateApiUrl(m_strCstApiUrlGetFukuyaku,
                                                   m_strTaisyoDate,
                                                   Me.m_strShisetsuCD,
                                                   Me.m_strRiyousyaCD,
                                                   Me.m_strYakujousyoNo)

            'データ取得
            m_stuLstFukuyakuInfoData = ClsWebApiOfT(Of StuFukuyakuInfoData).GetLstData(strApiUrl)


        Catch objExp As Exception
            ' Any failure in building a URL or in either fetch is rethrown, wrapped with the
            ' original as the inner exception and with the resource message formatted using a
            ' fixed label.
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "服薬時点１情報"), objExp)
        End Try

    End Sub

End Class
