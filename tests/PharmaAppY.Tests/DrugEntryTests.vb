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
        Ui.TakeMessages()
        '-- 新規で DY1501 を開く(モーダル)
        Ui.Run(Sub() frm.BeginInvoke(Sub() frm.btnNew.PerformClick()))
        Assert.True(Ui.WaitFor(Function() Ui.OpenForm("DY1501") IsNot Nothing AndAlso Ui.OpenForm("DY1501").Visible))
        Dim dlg = CType(Ui.OpenForm("DY1501"), PharmaAppY.DY1501)
        Shot("dy1501")
        Ui.Run(Sub()
                   dlg.cbxFukuSbt.SelectedValue = "5"
               End Sub)
        Console.WriteLine("gaiyo kinds=" & Ui.Run(Function() dlg.cbxKusuriSbt.Items.Count))
        Ui.Run(Sub()
                   dlg.cbxFukuSbt.SelectedValue = "1"
               End Sub)
        Console.WriteLine("naifuku kinds=" & Ui.Run(Function() dlg.cbxKusuriSbt.Items.Count))
        Ui.Run(Sub()
                   dlg.cbxKusuriSbt.SelectedValue = "01"
                   dlg.tbxYakuName.Text = "テスト錠"
                   dlg.GtxAsa.Text = "1"
                   dlg.GtxYuu.Text = "1"
                   dlg.GtxSyohoRyo.Text = "3"
               End Sub)
        Shot("dy1501b")
        Ui.Run(Sub() dlg.btnSave.PerformClick())
        Assert.True(Ui.WaitFor(Function() Not dlg.Visible))
        Console.WriteLine("MSG1: " & String.Join(" | ", Ui.TakeMessages()))
        Console.WriteLine("rows yakuzai=" & Ui.Run(Function() frm.dgvIchiran.Rows.Count))
        Ui.Run(Sub() frm.btnSave.PerformClick())
        Console.WriteLine("MSG2: " & String.Join(" | ", Ui.TakeMessages()))
        Console.WriteLine("active=" & Session.Active()?.Name)
        Console.WriteLine("YAKUZAI " & Session.Table("Yakuzai").ToString(Newtonsoft.Json.Formatting.None))
        Dim f1 = Session.Table("Fukuyaku1")
        Console.WriteLine("FUKU " & f1.Where(Function(x) CStr(x("RiyouCD")) = "000001").Count())
        Console.WriteLine("SYOHO " & Session.Table("Syohosen").Where(Function(x) CStr(x("RiyouCD")) = "000001").Count())
    End Sub

End Class
