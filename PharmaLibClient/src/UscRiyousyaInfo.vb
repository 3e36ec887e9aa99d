' Fills a user control's labels and picture from a record fetched for a date and code;
' LoadRiyousyaInfoAsync stores that record in a field, and GetRiyousyaInfo returns whatever the
' latest completed load stored.
Imports PharmaLibGlobal

Public Class UscRiyousyaInfo
    Private m_stuDispRiyousyaInfo As ClientDefines.StuDispRiyousyaInfo

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Function GetRiyousyaInfo() As ClientDefines.StuDispRiyousyaInfo
        Return m_stuDispRiyousyaInfo
    End Function


    Public Async Function LoadRiyousyaInfoAsync(strTaisyoDate As String, strRiyousyaCode As String) As Task
        m_stuDispRiyousyaInfo = Await ClientFunctions.GetRiyousyaInfoAsync(strTaisyoDate, strRiyousyaCode)
        ' Kana goes on the first line and the name on the second.
        Me.lblNyukyosyaNm.Text = m_stuDispRiyousyaInfo.strRiyouKana & vbCrLf & m_stuDispRiyousyaInfo.strRiyouNm
        ' An empty birth date clears the label.
        If m_stuDispRiyousyaInfo.strBirthDate <> "" Then
            ' Age comes from the fetched record, not computed here; nAge 80 appends "(80歳)".
            Me.lblBirthDate.Text = m_stuDispRiyousyaInfo.strBirthDate & "(" & m_stuDispRiyousyaInfo.nAge & "歳)"
        Else
            Me.lblBirthDate.Text = ""
        End If

        Me.lblKyositsu.Text = m_stuDispRiyousyaInfo.strRoomNm
        Me.lblGender.Text = m_stuDispRiyousyaInfo.strGender

        If m_stuDispRiyousyaInfo.imgFace IsNot Nothing Then
            pctFace.Image = m_stuDispRiyousyaInfo.imgFace
        Else
            pctFace.Image = Nothing
        End If

        ' The container and each child control are made visible only after all values are filled.
        For Each ctl As Control In Me.GcTableLayoutContainer1.Controls
            ctl.Visible = True
        Next
        Me.GcTableLayoutContainer1.Visible = True

    End Function

End Class
