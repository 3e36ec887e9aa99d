' Copies the selected prescription's saved data into the DY1201 form's controls: the list grid,
' the dates, the dosing panel, the storage (収納) panel, the time-of-day checks and the external-use
' grid. The grid is bound to m_dtbDispSyohou, and the record is the first entry in
' m_stuLstSyohosenInfData whose SyohouCD equals m_strYakujousyoNo. Storage state comes from
' m_stuLstSyunoInfoData, compared against m_strTaisyoDate. Most values go through
' SetLoadDataToControl with m_dctControl. Later steps read control values that earlier steps set,
' such as GcChkSub1.Checked, GtbNissu.Value and GdtFukuEd.Value, so the order of the steps
' matters.
Imports GrapeCity.Win.Editors
Imports PharmaLibClient
Imports PharmaLibGlobal
Imports PharmaLibUtility
Partial Public Class DY1201
    Inherits Form

    ''' <summary>
    ''' 一覧用データテーブルをコントロールへセット
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub SetIchiranControlDataFromDataTable(ByVal v_nStartRowNo As Integer)
        ' Becomes True only when a storage record exists for the target date. Later it hides the
        ' storage info panel, so that panel is never shown on the same day as a current storage
        ' entry.
        Dim bTodaySyunoExists As Boolean = False
        Try

            dgvYakujo.AutoGenerateColumns = False
            dgvYakujo.DataSource = m_dtbDispSyohou

            ' Clears the numeric controls and resets the elapsed-days counter before anything is
            ' loaded, so values from a previously selected prescription cannot survive when the
            ' new record lacks a field.
            ClearDataForGcNumber(0)

            m_nKeikaDays = 0

            If m_ReloadFlg Then
                m_ReloadFlg = False
            End If

            ' The grid stays disabled when the table is missing or empty; otherwise it is disabled
            ' only while add mode is on.
            If m_dtbDispSyohou Is Nothing OrElse m_dtbDispSyohou.Count = 0 Then
                dgvYakujo.Enabled = False
            Else
                dgvYakujo.Enabled = Not m_isAddMode
            End If

            ' Nothing below runs unless the bound table contains a row whose 処方コード matches the
            ' selected number. In that case the controls keep whatever ClearDataForGcNumber left.
            If m_dtbDispSyohou IsNot Nothing AndAlso m_dtbDispSyohou.Select("処方コード ='" & m_strYakujousyoNo & "'").Length > 0 Then
                ''処方基本情報
                Dim wkSyohou = From stuSyohosen In Me.m_stuLstSyohosenInfData
                               Where stuSyohosen.SyohouCD = m_strYakujousyoNo

                ' Only the first matching entry is read. The query is evaluated lazily, so each
                ' Count and each index re-scans the list.
                If wkSyohou.Count > 0 Then
                    Dim wkStr As String = ConvStr(wkSyohou(0).SYEdate)
                    ' The prescription expiry date is loaded only when it is exactly eight
                    ' characters long. Any other length leaves the control unchanged.
                    If wkStr <> "" And wkStr.Length = 8 Then
                        SetLoadDataToControl(ConvdateStringToDate(wkStr), GdtSyohouYukoEd, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)
                    End If

                    wkStr = ConvStr(wkSyohou(0).SyohouDate)
                    ' The dosing section loads only when a prescription date is stored. Without
                    ' one, the Else branch near the end fills both dosing dates from the target
                    ' date instead.
                    If wkStr <> "" Then
                        SetLoadDataToControl(ConvdateStringToDate(wkStr), GdtSyohou, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)

                        wkStr = ConvStr(wkSyohou(0).SHdate)
                        SetLoadDataToControl(ConvdateStringToDate(wkStr), GdtSyohouHakko, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)

                        wkStr = ConvStr(wkSyohou(0).TokkiJiko)
                        SetLoadDataToControl(wkStr, tbxTokkijiko, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)

                        wkStr = ConvStr(wkSyohou(0).Yakuzaishi)
                        SetLoadDataToControl(wkStr, tbxYakuzaishi, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)

                        ' The dosing sub-panel is checked when the day count is positive. A blank
                        ' count is converted as "0" and leaves it unchecked.
                        If CInt(ConvStr(wkSyohou(0).Nisuu, "0")) > 0 Then
                            SetLoadDataToControl(True, GcChkSub1, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)

                        Else
                            SetLoadDataToControl(False, GcChkSub1, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)
                        End If
                        PnlSub1.Enabled = GcChkSub1.Checked

                        ' All dosing and storage loading below depends on the checkbox state just
                        ' set, not on the raw record.
                        If GcChkSub1.Checked = True Then
                            wkStr = ConvStr(wkSyohou(0).SSdate)
                            If wkStr <> "" Then
                                SetLoadDataToControl(ConvdateStringToDate(wkStr), GdtFukuSt, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)
                            End If

                            ' Elapsed days run from the dosing start to the target date and are
                            ' also the starting value for storage elapsed days. For example, a
                            ' start three days before the target gives 3.
                            m_nKeikaDays = DateDiff(DateInterval.Day, ConvdateStringToDate(wkSyohou(0).SSdate), ConvdateStringToDate(m_strTaisyoDate))
                            m_nSyunoKeikaDays = m_nKeikaDays

                            wkStr = ConvStr(wkSyohou(0).SEdate)
                            If wkStr <> "" Then
                                SetLoadDataToControl(ConvdateStringToDate(wkStr), GdtFukuEd, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)
                            End If
                            SetLoadDataToControl(CInt(ConvStr(wkSyohou(0).Nisuu, "0")), gccNumNissu, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)
                            ' A temporary (臨時) prescription hides and disables the storage
                            ' controls. A regular (定期) one shows and enables them.
                            If wkSyohou(0).TeikiyakuFlg = False Then
                                SetLoadDataToControl(False, rdoTeiki, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)
                                SetLoadDataToControl(True, rdoRinji, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)

                                ''※臨時の場合には収納チェックは外す。
                                SetSyunoControlVisible(False)
                                GccChkSyuno.Enabled = False
                            Else
                                SetLoadDataToControl(True, rdoTeiki, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)
                                SetLoadDataToControl(False, rdoRinji, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)

                                SetSyunoControlVisible(True)
                                GccChkSyuno.Enabled = True
                            End If
                            wkStr = ConvStr(wkSyohou(0).FukuHindo)
                            SetLoadDataToControl(wkStr, cbxHindo, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)


                            ' For counts above 30 the slider maximum grows to the count, with
                            ' ticks at a tenth of it: 60 days gives a maximum of 60 and a tick
                            ' every 6.
                            If CInt(ConvStr(wkSyohou(0).Nisuu, "0")) > 30 Then
                                GtbNissu.Maximum = ConvStr(wkSyohou(0).Nisuu, "0")
                                GtbNissu.TickFrequency = GtbNissu.Maximum / 10
                            End If


                            ' When dosing ended before the target date, the slider and the numeric
                            ' day count are left as they are. Otherwise both are set to the stored
                            ' count.
                            If GdtFukuEd.Value < GdtTaisyoDate.Value Then

                            Else
                                SetLoadDataToControl(CInt(ConvStr(wkSyohou(0).Nisuu, "0")), GtbNissu, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)
                                SetLoadDataToControl(GtbNissu.Value, gccNumNissu, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)
                            End If
                            GccChkSyuno.Checked = False
                            ' Looks for a storage record on exactly the target date for this
                            ' prescription.
                            Dim wkSyuno = From stuSyuno In m_stuLstSyunoInfoData
                                          Where stuSyuno.SyohouCD = m_strYakujousyoNo And stuSyuno.SyunoDate = m_strTaisyoDate
                            If wkSyuno.Count > 0 Then
                                ' A same-day record checks and locks the storage box and loads its
                                ' stored day count.
                                If wkSyuno(0).SyunoDate = m_strTaisyoDate Then
                                    GccChkSyuno.Checked = True
                                    GccChkSyuno.Enabled = False
                                    gccNumSyunoNissu.Text = wkSyuno(0).SyunoNissu

                                    Dim nNotFukuyouDays As Long = GetNotFukuyouDays(True)
                                    Dim nSynosumiDays As Integer = GetSyunosumiDays(False)
                                    ' The storage slider may not exceed the remaining days: total
                                    ' minus already-stored days minus non-dosing days, with a
                                    ' floor of 0. For example, 30 − (10 + 5) = 15.
                                    If GtbNissu.Value - (nSynosumiDays + nNotFukuyouDays) >= 0 Then
                                        GtbSyunoNissu.Maximum = GtbNissu.Value - (nSynosumiDays + nNotFukuyouDays)
                                    Else
                                        GtbSyunoNissu.Maximum = 0
                                    End If

                                    ' A stored count above that maximum is not applied, and the
                                    ' slider drops to 0 instead.
                                    If gccNumSyunoNissu.Value <= GtbSyunoNissu.Maximum Then
                                        GtbSyunoNissu.Value = gccNumSyunoNissu.Value
                                        gccNumKeikaNissu.Value = GetSyunosumiDays(False)

                                        m_nSyunoKeikaDays = GetSyunoKeikaDays()
                                    Else
                                        GtbSyunoNissu.Value = 0
                                    End If
                                    ' Records that the storage data for today was loaded from an
                                    ' existing record.
                                    m_bSyunoReadFlg = True
                                End If
                                bTodaySyunoExists = True
                            End If
                            ' When a future storage date exists and today is not a storage date,
                            ' the storage controls are disabled and the checkbox is hidden.
                            If CheckFutureSyunoDate() And Not CheckTodayIsSyunoDate() Then
                                SetSyunoControlEnable(False)
                                GccChkSyuno.Visible = False
                            End If
                            pnlSyuno.Visible = GccChkSyuno.Checked
                            ' Finds the most recent storage before the target date. The dates are
                            ' compared as strings, which orders correctly for fixed-width yyyyMMdd
                            ' text, starting from the lowest possible value.
                            Dim wkSYBefore = From stuSyuno In m_stuLstSyunoInfoData
                                             Where stuSyuno.SyohouCD = m_strYakujousyoNo And stuSyuno.SyunoDate < m_strTaisyoDate
                            Dim wkDate As String = "00010101"

                            If wkSYBefore.Count > 0 Then
                                For i As Integer = 0 To wkSYBefore.Count - 1
                                    If wkDate < wkSYBefore(i).SyunoDate Then
                                        wkDate = wkSYBefore(i).SyunoDate
                                    End If
                                Next
                                GdtSyunouS.Value = ConvdateStringToDate(wkDate)


                                m_nSyunoKeikaDays = GetSyunoKeikaDays()

                                ' A negative remaining count hides the info panel and skips the
                                ' three counters below.
                                If CInt(GetSyunoZanNissu()) < 0 Then
                                    pnlSyunoInfo.Visible = False
                                Else
                                    If bTodaySyunoExists = True Then
                                        pnlSyunoInfo.Visible = False
                                    Else
                                        pnlSyunoInfo.Visible = True
                                    End If

                                    ' Storage elapsed days equal the elapsed days minus the
                                    ' non-dosing days, with a floor of 0. For example, 10 − 2 = 8.
                                    Dim wkkeikanissu As Integer = m_nKeikaDays - GetNotFukuyouDays(False)
                                    gccNumKeikaSNissu.Value = CInt(IIf(wkkeikanissu < 0, 0, wkkeikanissu))

                                    ' Days not yet covered equal the total minus
                                    ' GetSyunosumiDays(True), with a floor of 0. For example, 28 −
                                    ' 14 = 14.
                                    Dim wkSynosumiDays As Integer = GtbNissu.Value - GetSyunosumiDays(True)
                                    gccNumSZanNissu.Value = CInt(IIf(wkSynosumiDays < 0, 0, wkSynosumiDays))

                                    ' The remaining storage days are whatever is left of the total
                                    ' after both figures above, with a floor of 0. Continuing the
                                    ' example, 28 − (8 + 14) = 6.
                                    Dim nSyunoZanNissu As Integer = GtbNissu.Value - (gccNumKeikaSNissu.Value + gccNumSZanNissu.Value)
                                    gccNumSyunoZanNissu.Value = CInt(IIf(nSyunoZanNissu < 0, 0, nSyunoZanNissu))
                                End If

                            End If
                            ' Once any storage record exists for the loaded data, the dosing
                            ' start, frequency, day count and sub-panel checkbox are locked, so
                            ' the stored figures cannot drift from the schedule.
                            If Not m_stuLstSyunoInfoData Is Nothing AndAlso m_stuLstSyunoInfoData.Count > 0 Then
                                GdtFukuSt.Enabled = False
                                GcChkSub1.Enabled = False
                                gbxFukuyo.Enabled = False
                                cbxHindo.Enabled = False
                                GtbNissu.Enabled = False
                                gccNumNissu.Enabled = False
                            Else
                                GdtFukuSt.Enabled = True
                                gccNumNissu.Enabled = True
                                GcChkSub1.Enabled = True
                                gbxFukuyo.Enabled = True
                                cbxHindo.Enabled = True
                                GtbNissu.Enabled = True
                                gccNumNissu.Enabled = True
                            End If
                            ' A dosing period that ended before the target date disables the panel
                            ' and its checkbox and shows the warning label. Otherwise the panel is
                            ' re-enabled here, whatever the checkbox state applied earlier.
                            If GdtFukuEd.Value < GdtTaisyoDate.Value Then
                                PnlSub1.Enabled = False
                                lblWrnSub1.Visible = True
                                GcChkSub1.Enabled = False

                            Else
                                PnlSub1.Enabled = True
                                lblWrnSub1.Visible = False

                            End If

                            ' Each entry in m_dctJiten ticks its time-of-day checkbox, named
                            ' "chkTeiki" plus the entry's code, when its amount is positive. Codes
                            ' that have no matching control are skipped.
                            For i As Integer = 0 To m_dctJiten.Count - 1
                                Dim wkJitenCD As String = m_dctJiten.Keys(i)
                                Dim wkJitenNissu As Single = m_dctJiten.Item(wkJitenCD)
                                Dim chkTeiki As CheckBox
                                If gccTblJiten.Controls("chkTeiki" & wkJitenCD) IsNot Nothing Then
                                    chkTeiki = gccTblJiten.Controls("chkTeiki" & wkJitenCD)
                                    If wkJitenNissu > 0 Then
                                        SetLoadDataToControl(True, chkTeiki, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)
                                    Else
                                        SetLoadDataToControl(False, chkTeiki, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)
                                    End If
                                End If

                            Next
                        Else
                            ' With no prescription date, both dosing dates default to the target
                            ' date, taken from GdtTaisyoDate.Number through LeftTrim with 8.
                            SetLoadDataToControl(ConvdateStringToDate(PharmaLibUtility.StringFunctions.LeftTrim(GdtTaisyoDate.Number, 8)), GdtFukuSt, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)
                            SetLoadDataToControl(ConvdateStringToDate(PharmaLibUtility.StringFunctions.LeftTrim(GdtTaisyoDate.Number, 8)), GdtFukuEd, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)
                        End If
                    End If

                    ' The usage period is loaded only when a start date exists. An end date
                    ' without a start is ignored, and the sub-panel checkbox follows whether a
                    ' start date was present.
                    wkStr = ConvStr(wkSyohou(0).GSdate)
                    If wkStr <> "" Then
                        SetLoadDataToControl(ConvdateStringToDate(wkStr), GdtSiyouSt, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)

                        wkStr = ConvStr(wkSyohou(0).GEdate)
                        If wkStr <> "" Then
                            SetLoadDataToControl(ConvdateStringToDate(wkStr), GdtSiyouEd, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)
                        End If

                        SetLoadDataToControl(True, GcChkSub2, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)
                    Else
                        SetLoadDataToControl(False, GcChkSub2, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)
                    End If
                    PnlSub2.Enabled = GcChkSub2.Checked

                    Dim wkGaiyo As PharmaLibGlobal.StuSyohosenGaiyoYakuInfData = Nothing
                    Dim nRow As Integer
                    Dim cbxGKukanType As ComboBox
                    Dim gccNumGVal As GcNumber

                    ' The external-use rows are loaded in order from the numbered GaiyoInf fields
                    ' of the record.
                    For i As Integer = 1 To m_ncstGaiyoMaxRow
                        Select Case i
                            Case 1
                                wkGaiyo = wkSyohou(0).GaiyoInf1
                            Case 2
                                wkGaiyo = wkSyohou(0).GaiyoInf2
                            Case 3
                                wkGaiyo = wkSyohou(0).GaiyoInf3
                            Case 4
                                wkGaiyo = wkSyohou(0).GaiyoInf4
                            Case 5
                                wkGaiyo = wkSyohou(0).GaiyoInf5
                            Case 6
                                wkGaiyo = wkSyohou(0).GaiyoInf6
                        End Select

                        ' The stored row number, not the loop index, picks the target controls.
                        ' Row 3 maps to names ending in "03", such as "cbxTypeG03".
                        nRow = wkGaiyo.nRowNo
                        ' Rows with an empty type code, or a row number above the maximum, are
                        ' skipped.
                        If Not wkGaiyo.strKuSbtCD = "" AndAlso nRow <= m_ncstGaiyoMaxRow Then
                            cbxGKukanType = gccTblGaiyo.Controls("cbxTypeG" & nRow.ToString.PadLeft(2, "0"))

                            SetLoadDataToControl(ConvStr(wkGaiyo.strKuSbtCD), cbxGKukanType, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)

                            gccNumGVal = gccTblGaiyo.Controls("gccNumGVal" & nRow.ToString.PadLeft(2, "0"))
                            ' CInt rounds the amount to a whole number before it is shown.
                            SetLoadDataToControl(CInt(wkGaiyo.dRyo), gccNumGVal, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)

                            cbxGKukanType = gccTblGaiyo.Controls("cbxJitenG" & nRow.ToString.PadLeft(2, "0"))

                            SetLoadDataToControl(ConvStr(wkGaiyo.strJitenCD), cbxGKukanType, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)

                            cbxGKukanType = gccTblGaiyo.Controls("cbxHindoG" & nRow.ToString.PadLeft(2, "0"))

                            SetLoadDataToControl(ConvStr(wkGaiyo.strHindo), cbxGKukanType, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)

                            gccNumGVal = gccTblGaiyo.Controls("gccNumGKaisu" & nRow.ToString.PadLeft(2, "0"))
                            ' The repeat count is parsed with 0 as the fallback, so blank text
                            ' shows 0.
                            SetLoadDataToControl(CInt(ConvNum(wkGaiyo.strKaisu, 0D)), gccNumGVal, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)
                        End If
                    Next

                    ' The validity period and count load only when a start date exists. A blank
                    ' count leaves the count control unchanged.
                    wkStr = ConvStr(wkSyohou(0).TSdate)
                    If wkStr <> "" Then
                        SetLoadDataToControl(ConvdateStringToDate(wkStr), GdtYukoSt, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)

                        wkStr = ConvStr(wkSyohou(0).TEdate)
                        If wkStr <> "" Then
                            SetLoadDataToControl(ConvdateStringToDate(wkStr), GdtYukoEd, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)
                        End If
                        wkStr = ConvStr(wkSyohou(0).Kaisu)
                        If wkStr <> "" Then
                            SetLoadDataToControl(CInt(wkStr), gccNumKaisu, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)
                        End If

                        SetLoadDataToControl(True, GcChkSub3, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)
                    Else
                        SetLoadDataToControl(False, GcChkSub3, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)
                    End If
                    PnlSub3.Enabled = GcChkSub3.Checked

                    ' The prescription expiry date is written again after all the other controls
                    ' have been loaded, so this stored value is the last one applied to that
                    ' control.
                    wkStr = ConvStr(wkSyohou(0).SYEdate)
                    If wkStr <> "" And wkStr.Length = 8 Then
                        SetLoadDataToControl(ConvdateStringToDate(wkStr), GdtSyohouYukoEd, m_dctControl, ClientDefines.EnmControlPropetyType.enmValue)
                    End If
                End If
            End If

        Catch ex As Exception
            ' Any failure is rethrown with a resource message naming this step, and the original
            ' exception is kept as the inner exception.
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "一覧用データテーブルをコントロールへセット"), ex)
        End Try
    End Sub

End Class
