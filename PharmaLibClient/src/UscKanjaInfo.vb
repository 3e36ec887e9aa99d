' A user control that fetches one patient's display record asynchronously, keeps it in a field,
' and writes its parts into labels and a picture box, while GetKanjaInfo hands back whatever the
' latest completed load stored.
Option Explicit On

Public Class UscKanjaInfo

    ''' <summary>
    ''' Assigned only by LoadRiyousyaInfoAsync and read by GetKanjaInfo; each load replaces it
    ''' whole.
    ''' </summary>
    Private m_stuDispRiyousyaInfo As ClientDefines.StuDispKanjaInfo

    Public Function GetKanjaInfo() As ClientDefines.StuDispKanjaInfo
        Return m_stuDispRiyousyaInfo
    End Function

    ''' <summary>
    ''' 利用者情報を読み込む
    ''' </summary>
    Public Async Function LoadRiyousyaInfoAsync(ByVal strTaisyoDate As String,
                                               ByVal strIryoukikanCode As String,
                                              ByVal strShisetsuCD As String,
                                               ByVal strRiyousyaCode As String) As Task

        ' The field is assigned before any label changes, so if the fetch throws, the field and
        ' the labels all keep the previous patient's values.
        m_stuDispRiyousyaInfo = Await ClientFunctions.GetKanjaInfoAsync(strTaisyoDate, strIryoukikanCode, strShisetsuCD, strRiyousyaCode)

        ' The kana reading and the name share one label, on two lines.
        Me.lblNyukyosyaNm.Text = m_stuDispRiyousyaInfo.strRiyouKana & vbCrLf & m_stuDispRiyousyaInfo.strRiyouNm

        ' With an empty birth date the label is cleared, so a reload never keeps the last
        ' patient's date.
        If m_stuDispRiyousyaInfo.strBirthDate <> "" Then
            ' For example, a birth date with nAge 80 shows that date followed by "(80歳)".
            Me.lblBirthDate.Text = m_stuDispRiyousyaInfo.strBirthDate & "(" & m_stuDispRiyousyaInfo.nAge & "歳" & ")"
        Else
            Me.lblBirthDate.Text = ""
        End If

        Me.lblShisetsuNm.Text = m_stuDispRiyousyaInfo.strSistuNm
        Me.lblGender.Text = m_stuDispRiyousyaInfo.strGender

        ' With no image, the earlier photo is cleared.
        If Not m_stuDispRiyousyaInfo.imgFace Is Nothing Then
            pctFace.Image = m_stuDispRiyousyaInfo.imgFace
        Else
            pctFace.Image = Nothing
        End If

        ' Each child is made visible, and then the container, only after every label and the
        ' picture have been filled.
        For Each ctl As Control In GcTableLayoutContainer1.Controls
            ctl.Visible = True
        Next

        GcTableLayoutContainer1.Visible = True

    End Function

End Class
