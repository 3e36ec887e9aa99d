' A dialog that shows the contact note between pharmacy and facility for one prescription and
' target date. Depending on the contact type, it is either a read-only view of the facility's note
' or an editable pharmacy note with a character counter and a Save button. Saving confirms with
' the user, then posts the text through the web API on a background task. On success it sets
' m_bIsSaved and closes the form. The Back button asks before discarding edits that
' CheckInputUpdate detects through the same m_dctControl dictionary filled at construction.
Imports System.Threading.Tasks
Imports GrapeCity.Win.Buttons
Imports GrapeCity.Win.Editors
Imports PharmaLibClient
Imports PharmaLibClient.ClientFunctions
Imports PharmaLibGlobal
Imports PharmaLibUtility

Public Class DY1101

#Region "members"
    ''' <summary>
    ''' Relative path of the API route; CreateApiUrl turns it into the full URL when posting.
    ''' </summary>
    Private Const m_strCstApiUrlPostContact = "/AC1000/PostFukuyakuContact"

    Private m_strShisetsuCd As String
    Private m_strRiyousyaCd As String
    Private m_strYakujousyoNo As String
    Private m_strTaisyoDate As String

    ''' <summary>
    ''' Set only after the post returns without an exception, so code holding this form can tell
    ''' whether the note was sent.
    ''' </summary>
    Friend m_bIsSaved As Boolean = False

    Private m_dctControl As Dictionary(Of String, Object)

#End Region

#Region "constructor"

    ''' <summary>
    '''     コンストラクタ
    ''' </summary>
    Public Sub New(enmRenrakuType As EnmRenrakuType, strShisetsuCd As String, strRiyousyaCd As String,
                   strYakujousyoNo As String, strTaisyoDate As String, strRenraku As String, strShisetsuName As String,
                   strRiyousyaName As String)

        ' Any failure is recorded with AddCtorExceptionInfo and rethrown, so the caller never gets
        ' a half-built dialog.
        Try
            'メンバへの代入コード
            InitializeComponent()

            m_strShisetsuCd = strShisetsuCd
            m_strRiyousyaCd = strRiyousyaCd
            m_strYakujousyoNo = strYakujousyoNo
            m_strTaisyoDate = strTaisyoDate

            lblYakujousyoNo.Text = strYakujousyoNo
            ' The designer leaves this box ReadOnly, so this TextChanged skips the counter;
            ' DY1101_Load fills the counter once the form loads.
            gccTbxRenrakuJiko.Text = strRenraku

            lblTaisyoDate.Text = ConvWarekiYear(strTaisyoDate)
            lblShisetsuName.Text = strShisetsuName
            lblKanjaName.Text = strRiyousyaName

            ' Facility notes are view-only: the box stays ReadOnly and the Save button and counter
            ' are hidden, so the TextChanged handler never updates the counter here.
            If enmRenrakuType = EnmRenrakuType.Shisetsu Then
                Me.Text = "連絡事項参照"
                lblTitle.Text = "施設→薬局 連絡事項"
                Me.BackColor = StuColors.Shisetsu
                gccTbxRenrakuJiko.ReadOnly = True

                btnSave.Visible = False
                gccLblRenrakuJikoCnt.Visible = False

                gccTbxRenrakuJiko.Text = strRenraku
            Else
                Me.Text = "連絡事項編集"
                lblTitle.Text = "薬局→施設 連絡事項"
                Me.BackColor = StuColors.Yakkyoku
                gccTbxRenrakuJiko.ReadOnly = False

                btnSave.Visible = True
                gccLblRenrakuJikoCnt.Visible = True

                ' The loaded text is registered in m_dctControl, the same dictionary btnBack_Click
                ' passes to CheckInputUpdate.
                SetLoadDataToControl(strRenraku, gccTbxRenrakuJiko, m_dctControl)
            End If

        Catch ex As Exception
            AddCtorExceptionInfo(ex, Me)

            Throw
        End Try

    End Sub
#End Region

#Region "delegates"

    Private Sub AddExceptionInfo(ex As Exception)
    End Sub

    Private Sub DY1101_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Runs once after construction so the counter matches the preloaded text in both
            ' modes.
            ClientModules.UpdateLblWordCnt(gccTbxRenrakuJiko, gccLblRenrakuJikoCnt)

        Catch ex As Exception
            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            Me.Close()

        End Try
    End Sub

    Private Sub DY1101_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ClientModules.UnsetDialog(e)
    End Sub

#End Region

#Region "validation"

#End Region

#Region "button actions"

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        Try
            ' The discard prompt appears only when CheckInputUpdate reports a change; answering no
            ' leaves the dialog open.
            If CheckInputUpdate(Me, m_dctControl) Then
                If AskMsgBox(My.Resources.CM_C_BeDisposed) = False Then
                    Exit Sub
                End If
            End If
            Me.Close()
        Catch ex As Exception
            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            Me.Close()

        End Try
    End Sub

    Public Async Function PostDataAsync() As Task

        Try
            ShowLoading(Me)
            ' Always a single record with sequence number 1 and kind code "3", carrying the box's
            ' current text.
            Dim lstInData = New List(Of ClsInFukuyakuContactData) From {
                New ClsInFukuyakuContactData() With {.iSecNo = 1, .strSistuCD = m_strShisetsuCd, .strRiyouCD = m_strRiyousyaCd, .strSyohouCD = m_strYakujousyoNo, .strNengappi = m_strTaisyoDate, .strKSbtCD = "3", .strInpKCD = c_strKikanCode, .strGReJikou = gccTbxRenrakuJiko.Text}
            }
            ' The blocking post runs off the UI thread, so the loading overlay keeps painting
            ' while the caller awaits.
            Await Task.Run(
                Sub()
                    ClsWebApiOfT(Of ClsInFukuyakuContactData).PostLstData(CreateApiUrl(m_strCstApiUrlPostContact), lstInData)
                End Sub)
            m_bIsSaved = True
            CustomMsgBox(My.Resources.CM_I_Saved)

        Catch ex As Exception
            ' On failure the error is reported and the form closed here; the exception is not
            ' passed on to the caller.
            OutputException(Me, ex, My.Resources.CM_X_Exception, "服薬連絡事項(薬局=>施設)送信")
            Me.Close()

        Finally
            ' Runs on success and on failure, so the overlay never stays up.
            HideLoading(Me)
        End Try

    End Function

    Private Async Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Try
            ' Declining shows a cancelled notice and posts nothing.
            If AskMsgBox(My.Resources.CM_C_Save) = False Then
                CustomMsgBox(My.Resources.CM_I_Canceled)
                Exit Sub
            End If
            'WEBコール
            Await PostDataAsync()
            Me.Close()

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)

        End Try
    End Sub

    Private Sub gccTbxRenrakuJiko_TextChanged(sender As Object, e As EventArgs) Handles gccTbxRenrakuJiko.TextChanged
        Try
            ' Counting only while editable keeps the hidden counter of the view-only mode
            ' untouched.
            If gccTbxRenrakuJiko.ReadOnly = False Then
                ClientModules.UpdateLblWordCnt(gccTbxRenrakuJiko, gccLblRenrakuJikoCnt)
            End If

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

#End Region

End Class
