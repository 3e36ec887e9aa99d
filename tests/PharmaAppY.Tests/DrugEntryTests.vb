''' <summary>
''' FY1500 (処方薬剤の入力) with DY1501 and RY1500.
''' </summary>
<Collection("UI")>
Public Class DrugEntryTests

    Private Shared ReadOnly m_strToday As String = Today.ToString("yyyyMMdd")

    ''' <summary>FY1500をセッターで利用者と日付を渡してc_frmParentに出す</summary>
    Private Shared Function OpenFY1500(strRiyouCD As String, strDate As String) As PharmaAppY.FY1500
        Session.Login()
        Return Ui.Run(Function()
                          Dim frm As New PharmaAppY.FY1500
                          frm.SetRiyousyaCD = strRiyouCD
                          frm.SetTaisyoDay = strDate
                          ClientDefines.c_frmParent.UnsetActiveForm()
                          ClientDefines.c_frmParent.SetForm(frm, New FrmParent.ClsFormSetting(True))
                          Return frm
                      End Function)
    End Function

    Private Shared Sub Shot(strName As String)
        Threading.Thread.Sleep(500)
        Process.Start("import", "-window root /tmp/fy1500/" & strName & ".png").WaitForExit()
    End Sub

    <Fact>
    Public Sub Explore()
        Dim frm = OpenFY1500("000001", m_strToday)
        Shot("open")
        Threading.Thread.Sleep(2000)
        Ui.Run(Sub() frm.Refresh())
        Shot("open2")
        Console.WriteLine("cell=" & Ui.Run(Function() CStr(frm.dgvYakujo.Rows(0).Cells(3).FormattedValue) & "|" & CStr(frm.dgvIchiran.Rows(0).Cells(4).FormattedValue)))
        Console.WriteLine("hdr=" & Ui.Run(Function() frm.dgvYakujo.ColumnHeadersHeight & " " & frm.dgvYakujo.Rows(0).Height & " " & frm.dgvIchiran.Rows(0).Height))
        Dim lst = Ui.TakeMessages()
        Console.WriteLine("MSG: " & String.Join(" | ", lst))
        Console.WriteLine("rows syohou=" & Ui.Run(Function() frm.dgvYakujo.Rows.Count) & " yakuzai=" & Ui.Run(Function() frm.dgvIchiran.Rows.Count))
    End Sub

End Class
