Imports System.Drawing.Imaging

Imports PharmaLibGlobal
Imports PharmaLibGlobal.CommonConst
Imports PharmaLibUtility.ConvertFunctions

Partial Public Module ClientFunctions

#Region "[Api] 利用者取得処理"

    ''' <summary>
    ''' 利用者情報取得処理
    ''' </summary>
    Private Function GetRiyousyaInfoFromJson(ByVal strTaisyoDate As String, ByVal strRiyousyaCD As String) As List(Of StuRiyousyaIchiranData)

        ' Fills the user-list template with the target date, c_strKikanCode and the user code in
        ' that order, then lets ClsWebApiOfT read the response as a list of
        ' StuRiyousyaIchiranData.
        Try

            ' Api URL 生成
            Dim strApiUrl As String = CreateApiUrl(m_strCstApiUrlRiyousyaInf, {strTaisyoDate, c_strKikanCode, strRiyousyaCD})

            ' Api 実行し、Json から必要情報を取得
            Return ClsWebApiOfT(Of StuRiyousyaIchiranData).GetLstData(strApiUrl)

        Catch ex As Exception
            ' Failures from building the URL or from the call are rethrown wrapped with
            ' MakeExceptionMsg(2); GetRiyousyaInfoAsync wraps them once more after the Await.
            Throw New Exception(MakeExceptionMsg(2), ex)
        End Try

    End Function

    ''' <summary>
    ''' 利用者情報取得処理（非同期）
    ''' </summary>
    Public Async Function GetRiyousyaInfoAsync(ByVal strTaisyoDate As String,
                                               ByVal strRiyousyaCD As String) As Task(Of StuDispRiyousyaInfo)

        ' Task.Run のデリゲートでは引数を渡せないため変数展開しておく
        Dim strTaisyouDateTask As String = strTaisyoDate
        Dim strRiyousyaCDTask As String = strRiyousyaCD

        ' Written by the background delegate and read only after the Await, so the read sees the
        ' list the task assigned.
        Dim lstApiData As List(Of StuRiyousyaIchiranData) = Nothing

        ' TASK 定義
        Dim lstApiDataTask = Task.Run(
                Sub()
                    lstApiData = GetRiyousyaInfoFromJson(strTaisyouDateTask, strRiyousyaCDTask)
                End Sub)

        Dim objRiyousyaApiData As StuRiyousyaIchiranData = New StuRiyousyaIchiranData()

        ' Returned as-is, with no fields set, when the API returns no rows.
        Dim objGetData As StuDispRiyousyaInfo = New StuDispRiyousyaInfo()

        Try

            ' 非同期呼び出し実行
            Await lstApiDataTask

            ' Only the first returned row is used; any further rows are ignored.
            If lstApiData IsNot Nothing AndAlso
               lstApiData.Count > 0 Then

                Dim imgConverter As ImageConverter = New ImageConverter()

                objRiyousyaApiData = lstApiData(0)

                ' An empty birth date leaves both the display date and nAge at their defaults;
                ' otherwise the string is parsed once for GetAge against the current time and
                ' separately formatted by ConvWarekiYear for display.
                If objRiyousyaApiData.BirthDate <> "" Then
                    Dim dateBerth As Date = ConvdateStringToDate(objRiyousyaApiData.BirthDate)
                    objGetData.strBirthDate = ConvWarekiYear(objRiyousyaApiData.BirthDate, False, False)
                    objGetData.nAge = GetAge(dateBerth, Now())
                End If

                objGetData.strRiyouNm = objRiyousyaApiData.RiyouNm
                objGetData.strRiyouCD = objRiyousyaApiData.RiyouCD
                ' Kana is converted to narrow (half-width) characters for display.
                objGetData.strRiyouKana = StrConv(objRiyousyaApiData.RiyouKana, VbStrConv.Narrow)
                objGetData.strGender = ConvGenderCodeToGenderName(objRiyousyaApiData.GenCD)
                objGetData.strRoomNm = objRiyousyaApiData.RoomNm

                ' The picture arrives as Base64 text; the decoded bytes go through ImageConverter
                ' to build the face Image, and an empty string leaves imgFace unset.
                If objRiyousyaApiData.pict <> "" Then
                    Dim bytArrImage() As Byte = Convert.FromBase64String(objRiyousyaApiData.pict)
                    objGetData.imgFace = imgConverter.ConvertFrom(bytArrImage)
                End If

            End If

            Return objGetData

        Catch ex As Exception
            ' An exception thrown inside the task surfaces at the Await and is wrapped here with
            ' MakeExceptionMsg(2).
            Throw New Exception(MakeExceptionMsg(2), ex)
        End Try

    End Function

#End Region

#Region "[Api] 患者取得処理"

    ''' <summary>
    ''' 患者情報取得処理
    ''' </summary>
    Private Function GetKanjaInfoFromJson(ByVal strTaisyoDate As String,
                                         ByVal strIryoukikanCode As String,
                                         ByVal strShisetuCode As String,
                                         ByVal strRiyousyaCD As String) As List(Of StuRiyousyaIchiranData)

        ' Same flow as the user fetch, but the caller supplies the institution and facility codes
        ' instead of c_strKikanCode, and the rows share the StuRiyousyaIchiranData shape.
        Try

            ' Api URL 生成
            Dim strApiUrl As String = CreateApiUrl(m_strCstApiUrKanjaInf,
                                                   {strTaisyoDate,
                                                    strIryoukikanCode,
                                                    strShisetuCode,
                                                    strRiyousyaCD})


            ' Api 実行し、Json から必要情報を取得
            Return ClsWebApiOfT(Of PharmaLibGlobal.StuRiyousyaIchiranData).GetLstData(strApiUrl)

        Catch ex As Exception
            Throw New Exception(MakeExceptionMsg(2), ex)
        End Try

    End Function

    ''' <summary>
    ''' 患者情報取得処理（非同期）
    ''' </summary>
    ''' <param name="strTaisyoDate"></param>
    ''' <param name="strIryoukikanCode"></param>
    ''' <param name="strShisetsuCD"></param>
    ''' <param name="strRiyousyaCD"></param>
    ''' <returns></returns>
    Public Async Function GetKanjaInfoAsync(ByVal strTaisyoDate As String,
                                            ByVal strIryoukikanCode As String,
                                            ByVal strShisetsuCD As String,
                                            ByVal strRiyousyaCD As String) As Task(Of StuDispKanjaInfo)

        ' Task.Run のデリゲートでは引数を渡せないため変数展開しておく
        Dim strTaisyouDateTask As String = strTaisyoDate
        Dim strIryoukikanCodeTask As String = strIryoukikanCode
        Dim strShisetsuCDTask As String = strShisetsuCD
        Dim strRiyousyaCDTask As String = strRiyousyaCD

        ' Assigned by the task and read after the Await, as in GetRiyousyaInfoAsync.
        Dim lstApiData As List(Of StuRiyousyaIchiranData) = Nothing

        ' TASK 定義
        Dim lstApiDataTask = Task.Run(
                Sub()
                    lstApiData = GetKanjaInfoFromJson(strTaisyouDateTask,
                                                      strIryoukikanCodeTask,
                                                      strShisetsuCDTask,
                                                      strRiyousyaCDTask)
                End Sub)

        Dim objKanjaApiData As StuRiyousyaIchiranData = New StuRiyousyaIchiranData()

        ' Returned with no fields set when the API returns no rows.
        Dim objGetData As StuDispKanjaInfo = New StuDispKanjaInfo()

        Try

            ' 非同期呼び出し実行
            Await lstApiDataTask

            ' Mirrors GetRiyousyaInfoAsync, using only the first row, except that the facility
            ' name SistuNm is copied instead of RoomNm.
            If lstApiData IsNot Nothing AndAlso
               lstApiData.Count > 0 Then

                Dim imgConverter As ImageConverter = New ImageConverter()

                objKanjaApiData = lstApiData(0)

                If objKanjaApiData.BirthDate <> "" Then
                    Dim dateBerth As Date = ConvdateStringToDate(objKanjaApiData.BirthDate)
                    objGetData.strBirthDate = ConvWarekiYear(objKanjaApiData.BirthDate, False, False)
                    objGetData.nAge = GetAge(dateBerth, Now())
                End If

                objGetData.strRiyouNm = objKanjaApiData.RiyouNm
                objGetData.strRiyouCD = objKanjaApiData.RiyouCD
                objGetData.strRiyouKana = StrConv(objKanjaApiData.RiyouKana, VbStrConv.Narrow)
                objGetData.strGender = ConvGenderCodeToGenderName(objKanjaApiData.GenCD)
                objGetData.strSistuNm = objKanjaApiData.SistuNm

                If objKanjaApiData.pict <> "" Then
                    Dim bytArrImage() As Byte = Convert.FromBase64String(objKanjaApiData.pict)
                    objGetData.imgFace = imgConverter.ConvertFrom(bytArrImage)
                End If
            End If

            Return objGetData

        Catch ex As Exception
            ' Exceptions from the awaited task or from the image and date conversions are wrapped
            ' with MakeExceptionMsg(2).
            Throw New Exception(MakeExceptionMsg(2), ex)
        End Try

    End Function

#End Region

End Module
