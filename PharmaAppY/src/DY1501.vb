' Dialog form for adding or editing one row of the prescription drug table (TT_処方薬剤情報) owned by an
' FY1500 form, which must be the Owner before Load runs. Load fills four combo boxes from fixed
' arrays and takes the owner's table. In edit mode it copies the row whose 行コード equals m_nRowNo
' into the controls. Save asks for confirmation, writes the controls into a new or matching row,
' derives the daily and total amounts, and hands the table back to the owner. The picture button
' turns a chosen JPEG into a thumbnail kept as a Base64 string in m_FileData, which is saved into
' 写真.
Imports System.IO

Imports PharmaLibClient.ClientModules
Imports PharmaLibGlobal.DsetEtc
Imports PharmaLibClient.ClientDefines
Imports PharmaLibClient.ClsConvFukuCode
Imports PharmaLibUtility


Public Class DY1501

    ''' <summary>
    ''' Base64 text of the JPEG thumbnail. It comes from the picture button or from the edited row's
    ''' 写真, and is written back to 写真 on save.
    ''' </summary>
    Private m_FileData As String

    ''' <summary>
    ''' True only while Load is initialising, so that binding and selecting in cbxFukuSbt does not
    ''' run its SelectedIndexChanged filter and label logic.
    ''' </summary>
    Private m_bSyokika As Boolean

    ''' <summary>
    ''' Value of 行コード: it is written into the new row in add mode and used to find the existing row
    ''' otherwise.
    ''' </summary>
    Private m_nRowNo As Integer

    ''' <summary>
    ''' emAdd adds a new row on save; any other mode looks up the existing row by 行コード.
    ''' </summary>
    Private m_enGamenMode As EnmGamenMode


    ''' <summary>更新・削除する処方薬剤情報データセット</summary>
    Private m_dtbTT_処方薬剤情報 As DSetCommon.TT_処方薬剤情報DataTable
    ''' <summary>薬剤コードタイプ(ETC2)</summary>
    Private m_dtbYakuCdType As ETC2DataTable
    ''' <summary>薬種別(ETC2)</summary>
    Private m_dtbFukuSbt As ETC2DataTable
    ''' <summary>薬種別(ETC2)2</summary>
    Private m_dtbKusuriSbt As ETC2DataTable
    ''' <summary>服薬方法コンボボックスに格納するデータテーブル</summary>
    Private m_dtbFukuHou As ETC2DataTable

    ''' <summary>
    ''' View over m_dtbKusuriSbt whose Filter on etc1 limits the 薬種別 list to the blank row plus the
    ''' rows tied to the chosen 服薬種別.
    ''' </summary>
    Private m_bdsKusuriSbt As BindingSource

    ''' <summary>
    ''' Only stores the arguments; everything that reads the owner form runs in Load.
    ''' </summary>
    Public Sub New(ByVal v_nRowNo As Integer, ByVal v_enmGamenMode As EnmGamenMode)
        Try
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            m_nRowNo = v_nRowNo
            m_enGamenMode = v_enmGamenMode

        Catch ex As Exception
            ' メソッドに渡されたデータを例外に追加
            AddCtorExceptionInfo(ex, Me)
            ' Rethrows with the original stack after the form data has been added to the
            ' exception.
            Throw   ' 例外を再スロー
        End Try
    End Sub


    ''' <summary>
    ''' Reads the whole file with one Read into a buffer sized from the file length; a zero-length
    ''' file gives an empty array (upper bound -1).
    ''' </summary>
    Private Function GetByteFromFile(ByVal fileName As String) As Byte()
        Dim fs As New FileStream(fileName, FileMode.Open, FileAccess.Read)
        Dim data(CInt(fs.Length - 1)) As Byte
        fs.Read(data, 0, data.Length)
        fs.Close()
        Return data
    End Function

    ''' <summary>
    ''' Rewinds first because Image.Save leaves the position at the end, where ReadBytes would
    ''' return nothing; closing the BinaryReader also closes the stream passed in.
    ''' </summary>
    Public Function StreamToBytes(ByRef p_sm As IO.Stream) As Byte()

        p_sm.Position = 0 : Dim br As New BinaryReader(p_sm)
        Dim bytes() As Byte = br.ReadBytes(p_sm.Length) : br.Close()
        Return bytes

    End Function

    ''' <summary>
    ''' Scales the longer side to maxSize and keeps the aspect ratio; e.g. 400x300 with 90 gives
    ''' width 90 and height CInt(67.5) = 68, and a square image takes the Else branch and becomes
    ''' 90x90.
    ''' </summary>
    Private Sub CalculateThumbnailSize(ByVal maxSize As Integer, ByVal sourceImage As Image, ByRef thumbWidth As Integer, ByRef thumbHeight As Integer)

        If sourceImage.Width > sourceImage.Height Then
            ' 横幅のほうが大きい場合
            thumbWidth = maxSize
            thumbHeight = CInt((maxSize / sourceImage.Width) * sourceImage.Height)
        Else
            ' 縦のほうが大きいか同じ場合
            thumbHeight = maxSize
            thumbWidth = CInt((maxSize / sourceImage.Height) * sourceImage.Width)
        End If
    End Sub

    ''' <summary>
    ''' Each of the four tables starts with a blank row whose Code is "", so index 0 means nothing
    ''' chosen. The arrays are two-dimensional, so Length divided by the column count, minus 1, is
    ''' the last row index; e.g. 5 rows x 2 columns gives 10/2-1 = 4. The bound goes through CByte,
    ''' so each array must hold between 1 and 256 rows. Always returns True.
    ''' </summary>
    Private Function MakeComboboxData() As Boolean
        ' 薬剤コードタイプコンボボックスバインド
        m_dtbYakuCdType = New ETC2DataTable
        Dim wkBlankRow As ETC2Row = m_dtbYakuCdType.Rows.Add()
        wkBlankRow.Code = ""
        wkBlankRow.Name = "－選択してください－"
        For wIdx As Byte = 0 To CByte(m_strArrYakuType.Length / 2 - 1)
            Dim wkETC2Row As ETC2Row = m_dtbYakuCdType.Rows.Add()
            wkETC2Row.Code = m_strArrYakuType(wIdx, 0)
            wkETC2Row.Name = m_strArrYakuType(wIdx, 1)
        Next wIdx
        cbxCodeType.DataSource = m_dtbYakuCdType
        cbxCodeType.DisplayMember = NameOf(ETC2Row.name)
        cbxCodeType.ValueMember = NameOf(ETC2Row.Code)

        ' 服薬種別コンボボックスバインド
        m_dtbFukuSbt = New ETC2DataTable
        Dim wkBlankRow2 As ETC2Row = m_dtbFukuSbt.Rows.Add()
        wkBlankRow2.Code = ""
        wkBlankRow2.Name = "－選択－"
        For wIdx As Byte = 0 To CByte(m_strArrFukuSbt.Length / 2 - 1)
            Dim wkETC2Row As ETC2Row = m_dtbFukuSbt.Rows.Add()
            wkETC2Row.Code = m_strArrFukuSbt(wIdx, 0)
            wkETC2Row.Name = m_strArrFukuSbt(wIdx, 1)
        Next wIdx
        cbxFukuSbt.DataSource = m_dtbFukuSbt
        cbxFukuSbt.DisplayMember = NameOf(ETC2Row.name)
        cbxFukuSbt.ValueMember = NameOf(ETC2Row.Code)


        ' 薬種別コンボボックスバインド
        m_dtbKusuriSbt = New ETC2DataTable
        m_bdsKusuriSbt = New BindingSource

        Dim wkBlankRow3 As ETC2Row = m_dtbKusuriSbt.Rows.Add()
        wkBlankRow3.Code = ""
        wkBlankRow3.Name = "－選択－"
        wkBlankRow3.etc1 = "0"

        ' This array has four columns: the code, two name parts joined for display, and the 服薬種別
        ' code kept in etc1 for filtering.
        For wIdx As Byte = 0 To CByte(m_strArrKusuriSbt.Length / 4 - 1)
            Dim wkETC2Row As ETC2Row = m_dtbKusuriSbt.Rows.Add()
            wkETC2Row.Code = m_strArrKusuriSbt(wIdx, 0)
            wkETC2Row.Name = m_strArrKusuriSbt(wIdx, 1) & m_strArrKusuriSbt(wIdx, 2)

            '服薬種別ComboBox 20230207 STR
            wkETC2Row.etc1 = m_strArrKusuriSbt(wIdx, 3)
            '服薬種別ComboBox 20230207 END
        Next wIdx

        '服薬種別ComboBox 20230207 STR
        m_bdsKusuriSbt.DataSource = m_dtbKusuriSbt
        ' Until a 服薬種別 is chosen, only rows with etc1 "0" are visible, which includes the blank
        ' row.
        m_bdsKusuriSbt.Filter = "etc1 = '" & "0" & "'"

        cbxKusuriSbt.DataSource = m_bdsKusuriSbt
        '服薬種別ComboBox 20230207 END
        cbxKusuriSbt.DisplayMember = NameOf(ETC2Row.name)
        cbxKusuriSbt.ValueMember = NameOf(ETC2Row.Code)


        '服薬方法ComboBox 20230208 STR
        ' 服薬方法コンボボックスバインド
        m_dtbFukuHou = New ETC2DataTable
        Dim wkBlankRow4 As ETC2Row = m_dtbFukuHou.Rows.Add()
        wkBlankRow4.Code = ""
        wkBlankRow4.Name = "－選択－"
        For wIdx As Byte = 0 To CByte(m_strArrFukuhou.Length / 2 - 1)
            Dim wkETC2Row As ETC2Row = m_dtbFukuHou.Rows.Add()
            wkETC2Row.Code = m_strArrFukuhou(wIdx, 0)
            wkETC2Row.Name = m_strArrFukuhou(wIdx, 1)
        Next wIdx
        CbxFukuHou1.DataSource = m_dtbFukuHou
        CbxFukuHou1.DisplayMember = NameOf(ETC2Row.name)
        CbxFukuHou1.ValueMember = NameOf(ETC2Row.Code)

        Return True
    End Function
    ''' <summary>
    ''' Re-reads the owner's table on every save. It returns False only in edit mode, when no row
    ''' matches m_nRowNo; otherwise it fills the row and returns True.
    ''' </summary>
    Private Function MakeCommitData(ByRef r_strError As String) As Boolean

        Dim wfrmOwner As FY1500 = DirectCast(Owner, FY1500)
        Dim wDR As DSetCommon.TT_処方薬剤情報Row = Nothing
        Try
            m_dtbTT_処方薬剤情報 = wfrmOwner.GetTT_処方薬剤情報
            If m_enGamenMode = EnmGamenMode.emAdd Then
                wDR = m_dtbTT_処方薬剤情報.Rows.Add()
            Else
                ' The integer row number is quoted into the filter, e.g. 3 becomes 行コード='3'.
                Dim wdrArray = DirectCast(m_dtbTT_処方薬剤情報.Select("行コード='" & m_nRowNo & "'"), DSetCommon.TT_処方薬剤情報Row())
                If wdrArray.Count > 0 Then
                    wDR = wdrArray(0)
                Else
                    Return False
                End If

            End If

            wDR.行コード = m_nRowNo
            wDR.施設コード = c_strKikanCode
            wDR.利用者コード = wfrmOwner.GetRiyousyaCD
            wDR.処方コード = wfrmOwner.GetSyohoCD
            ' The blank combo rows store "" here.
            wDR.区分 = cbxFukuSbt.SelectedValue
            wDR.薬種別コード = cbxKusuriSbt.SelectedValue
            wDR.コード種別1 = cbxCodeType.SelectedValue
            wDR.コード1 = GtxCode.Text
            wDR.薬品名称 = tbxYakuName.Text
            wDR.識別 = txtShikibetsu.Text
            wDR.色 = txtYakuIro.Text
            wDR.写真引用種別 = "0"
            wDR.写真 = m_FileData

            ' Each timing box is converted with a default of 0 and stored as Single.
            wDR.起床 = CSng(ConvertFunctions.ConvNum(GtxKisyo.Text, 0D))
            wDR.朝食 = CSng(ConvertFunctions.ConvNum(GtxAsa.Text, 0D))
            wDR.昼食 = CSng(ConvertFunctions.ConvNum(GtxHiru.Text, 0D))
            wDR.夕食 = CSng(ConvertFunctions.ConvNum(GtxYuu.Text, 0D))
            wDR.就寝 = CSng(ConvertFunctions.ConvNum(GtxSyus.Text, 0D))
            wDR.その他 = CSng(ConvertFunctions.ConvNum(GtxEtc.Text, 0D))

            ' With 区分 "9" the quantity box holds 回数 and 日数 is zeroed; for any other 区分 it holds 日数
            ' and 回数 is zeroed. This matches the 回分/日分 label.
            If wDR.区分 = "9" Then
                wDR.回数 = CInt(ConvertFunctions.ConvNum(GtxSyohoRyo.Text, 0D))
                wDR.日数 = 0
            Else
                wDR.回数 = 0
                wDR.日数 = CInt(ConvertFunctions.ConvNum(GtxSyohoRyo.Text, 0D))
            End If

            ' Daily amount is the sum of the six timings; e.g. 1 at 朝食 and 1 at 夕食 gives 2.
            wDR._1日服用量 = CSng(wDR.起床) + CSng(wDR.朝食) + CSng(wDR.昼食) + CSng(wDR.夕食) + CSng(wDR.就寝) + CSng(wDR.その他)
            ' Total is the daily amount times 回数 or 日数; e.g. 2 per day for 14 日数 gives 28. IIf
            ' evaluates both fields, and both were set just above.
            wDR.処方量 = CSng(wDR._1日服用量) * CSng(IIf(wDR.区分 = "9", wDR.回数, wDR.日数))

            ' The row is accepted like every other change of the owner's tables, then the edited table
            ' is handed back to the owner.
            wDR.AcceptChanges()
            wfrmOwner.SetTT_処方薬剤情報 = m_dtbTT_処方薬剤情報

            Return True
        Catch ex As Exception
            ' A row added here is removed again, and the exception is passed on to the caller.
            If m_enGamenMode = EnmGamenMode.emAdd AndAlso wDR IsNot Nothing Then
                ' Only a row added in add mode is removed; in edit mode the row keeps any fields
                ' written before the failure.
                m_dtbTT_処方薬剤情報.Rows.Remove(wDR)
            End If
            Throw

        End Try
    End Function

    ''' <summary>
    ''' Reverse of MakeCommitData for edit mode; returns False when no row has this 行コード.
    ''' </summary>
    Private Function SetControlDataFromDtbl() As Boolean

        Dim wfrmOwner As FY1500 = DirectCast(Owner, FY1500)

        Dim wDR As DSetCommon.TT_処方薬剤情報Row = Nothing

        Dim wdrArray = DirectCast(m_dtbTT_処方薬剤情報.Select("行コード='" & m_nRowNo & "'"), DSetCommon.TT_処方薬剤情報Row())
        If wdrArray.Count > 0 Then
            wDR = wdrArray(0)
            cbxFukuSbt.SelectedValue = wDR.区分
            ' The filter is widened before 薬種別 is selected, because a row hidden by the filter
            ' cannot be chosen; e.g. 区分 "2" gives etc1 = '2' or etc1 = '0'. During Load the
            ' SelectedIndexChanged handler skips this, so it is done here.
            m_bdsKusuriSbt.Filter = "etc1 = '" & cbxFukuSbt.SelectedValue & "' or etc1 = '0'"
            cbxKusuriSbt.SelectedValue = wDR.薬種別コード
            cbxCodeType.SelectedValue = wDR.コード種別1

            GtxCode.Text = wDR.コード1
            tbxYakuName.Text = wDR.薬品名称
            txtShikibetsu.Text = wDR.識別
            txtYakuIro.Text = wDR.色
            m_FileData = wDR.写真
            GtxKisyo.Text = CSng(ConvertFunctions.ConvNum(wDR.起床, 0D))
            GtxAsa.Text = CSng(ConvertFunctions.ConvNum(wDR.朝食, 0D))
            GtxHiru.Text = CSng(ConvertFunctions.ConvNum(wDR.昼食, 0D))
            GtxYuu.Text = CSng(ConvertFunctions.ConvNum(wDR.夕食, 0D))
            GtxSyus.Text = CSng(ConvertFunctions.ConvNum(wDR.就寝, 0D))
            GtxEtc.Text = CSng(ConvertFunctions.ConvNum(wDR.その他, 0D))
            ' Only "9" changes the label; otherwise the label keeps its designer text.
            If wDR.区分 = "9" Then
                GtxSyohoRyo.Text = CInt(wDR.回数)
                lblSyohoTanni.Text = "回分"
            Else
                GtxSyohoRyo.Text = CInt(wDR.日数)
            End If
        Else
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' 例外情報に項目名、値を追加する
    ''' </summary>
    ''' <param name="ex">例外オブジェクト</param>
    Private Sub AddExceptionInfo(ByVal ex As Exception)
    End Sub

    ''' <summary>
    ''' Sizes the dialog to the owner and runs all initialisation with m_bSyokika set. Any exception
    ''' is reported and the form closes.
    ''' </summary>
    Private Sub DY1501_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' 適用
            Dim wfrmOwner As FY1500 = DirectCast(Owner, FY1500)

            Me.Width = Owner.Width
            Me.Height = Owner.Height


            m_bSyokika = True

            ' Default quantity comes from the owner's GtxNissu; in edit mode
            ' SetControlDataFromDtbl overwrites it.
            GtxSyohoRyo.Text = wfrmOwner.GtxNissu.Text

            ' データセット格納コンボボックス作成
            MakeComboboxData()
            '初期化データセット作成
            m_dtbTT_処方薬剤情報 = wfrmOwner.GetTT_処方薬剤情報

            ' The table must be loaded (line above) before this lookup runs.
            If m_enGamenMode = EnmGamenMode.emEdit Then
                SetControlDataFromDtbl()
            End If

            ' From here on, user changes to cbxFukuSbt update the filter and the label.
            m_bSyokika = False

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub

    Private Sub DY1501_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        UnsetDialog(e)
    End Sub



    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        Try
            ' Keeps OK if it was already set; otherwise the owner sees Cancel when the dialog
            ' closes without saving.
            If Me.DialogResult <> Windows.Forms.DialogResult.OK Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
            Me.Close()

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reads the chosen JPEG, shrinks it to fit 90 pixels, re-encodes it as JPEG into m_FileData as
    ''' Base64, and shows it. Cancelling the dialog changes nothing.
    ''' </summary>
    Private Sub btnReadFile_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim wimgSource As Image
        Try
            Dim wOFD As New OpenFileDialog()
            Dim ImageConvert As New System.Drawing.ImageConverter
            Dim bytImage As Byte() = Nothing
            Dim thumbWidth As Integer
            Dim thumbHeight As Integer
            Dim strm As New MemoryStream


            'はじめのファイル名を指定する
            'はじめに「ファイル名」で表示される文字列を指定する
            wOFD.FileName = ""
            '最初に表示するフォルダを指定する
            '指定しない（空の文字列）の時は、現在のディレクトリが表示される
            wOFD.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            '指定する拡張子を指定する
            wOFD.Filter = "JPGファイル(*.jpg;*.jpeg)|*.jpg;*.jpeg"
            'indexのファイルの種類を初期表示する
            wOFD.FilterIndex = 1
            'タイトルを設定する
            wOFD.Title = "開くファイルを選択してください"
            'ダイアログボックスを閉じる前に現在のディレクトリを復元するようにする
            wOFD.RestoreDirectory = True
            '存在しないファイルの名前が指定されたとき警告を表示する
            'デフォルトでTrueであり、変更できない
            wOFD.CheckFileExists = True
            '存在しないパスが指定されたとき警告を表示する
            'デフォルトでTrueであり、変更できない
            wOFD.CheckPathExists = True

            'ダイアログを表示する
            If wOFD.ShowDialog() = DialogResult.OK Then
                bytImage = GetByteFromFile(wOFD.FileName)
                ' ImageConverter builds an Image from the raw file bytes.
                wimgSource = CType(ImageConvert.ConvertFrom(bytImage), Image)

                '  サムネイル画像を作成する
                Dim img As New Bitmap(wimgSource)
                '  サムネイルのサイズを計算する
                CalculateThumbnailSize(90, wimgSource, thumbWidth, thumbHeight)
                '  サムネイル画像を生成する
                Dim imgThumb = img.GetThumbnailImage(thumbWidth, thumbHeight, Function() False, IntPtr.Zero)
                ' The thumbnail is written into the memory stream, which StreamToBytes then
                ' rewinds and reads.
                imgThumb.Save(strm, System.Drawing.Imaging.ImageFormat.Jpeg)
                bytImage = StreamToBytes(strm)
                imgThumb.Dispose()
                img.Dispose()
                wimgSource.Dispose()
                m_FileData = Convert.ToBase64String(bytImage)


                ' The preview is decoded from the stored Base64, so it shows exactly the bytes
                ' that will be saved.
                bytImage = Convert.FromBase64String(m_FileData)


                Dim oldImage As Image = pctYakuhin.Image
                pctYakuhin.Image = CType(ImageConvert.ConvertFrom(bytImage), Image)
                ' The previous image is disposed only after the picture box no longer refers to
                ' it.
                If oldImage IsNot Nothing Then oldImage.Dispose()
                pctYakuhin.SizeMode = PictureBoxSizeMode.Zoom

            End If
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs only on a user's change, so values set in code during Load do not reach it. Index 0
    ''' (the blank row) disables GtxCode. Each code type sets a Format pattern whose length matches
    ''' MaxLength; e.g. type "2" gives 7 + 1 + 4 = 12 characters. Values outside "1" to "5" keep the
    ''' previous settings.
    ''' </summary>
    Private Sub cbxCodeType_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cbxCodeType.SelectionChangeCommitted
        Try
            If cbxCodeType.SelectedIndex = 0 Then
                GtxCode.Enabled = False
            Else
                GtxCode.Enabled = True
                Select Case cbxCodeType.SelectedValue
                    Case "1"
                        GtxCode.Format = String.Empty.PadRight(13, "9"c)
                        GtxCode.MaxLength = 13
                    Case "2"
                        GtxCode.Format = String.Empty.PadRight(7, "9"c) + "A" + String.Empty.PadRight(4, "9"c)
                        GtxCode.MaxLength = 12
                    Case "3"
                        GtxCode.Format = String.Empty.PadRight(7, "9"c) + "A" + String.Empty.PadRight(4, "9"c)
                        GtxCode.MaxLength = 12
                    Case "4"
                        GtxCode.Format = String.Empty.PadRight(9, "9"c)
                        GtxCode.MaxLength = 9
                    Case "5"
                        GtxCode.Format = String.Empty.PadRight(13, "9"c)
                        GtxCode.MaxLength = 13
                End Select
            End If

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub

    '(服薬種別コードに応じて  薬種別のコンボボックス選択値を変更する)
    Private Sub cbxFukuSbt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxFukuSbt.SelectedIndexChanged
        Try
            ' Skipped during Load, where SetControlDataFromDtbl sets the filter itself.
            If m_bSyokika Then Exit Sub
            '服薬種別ComboBox 20230207 STR
            m_bdsKusuriSbt.Filter = "etc1 = '" & cbxFukuSbt.SelectedValue & "' or etc1 = '0'"
            '服薬種別ComboBox 20230207 END

            If cbxFukuSbt.SelectedValue = "9" Then
                ' The label follows the same "9" rule that MakeCommitData uses to choose between
                ' 回数 and 日数.
                lblSyohoTanni.Text = "回分"
            Else
                lblSyohoTanni.Text = "日分"
            End If

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation first; No leaves the dialog open. A False result means the edited
    ''' row's 行コード was not found, and the exception raised here names it. That exception, like any
    ''' from MakeCommitData, is reported below, and the form closes without OK.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            Dim wstrError As String = ""


            Dim dl As DialogResult = MessageBox.Show("編集内容を決定します。" & vbCrLf & "よろしいですか？", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If dl <> DialogResult.Yes Then Exit Sub

            If MakeCommitData(wstrError) = False Then
                Throw New Exception(String.Format(My.Resources.Resources.CM_X_ItemNotExist, "行コード"))
            Else

                ' OK tells the owner that its table now holds the committed row.
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try

    End Sub


End Class
