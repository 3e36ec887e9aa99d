' Declares a Windows Forms form's controls, the URL templates for its API calls and the fields
' that hold its state. Filter and sort inputs sit in GrapeCity table layout containers, while
' fetched lists and three typed data tables keep the loaded data. The constructor builds the
' controls, and Dispose releases the designer container before the base form.
Imports PharmaLibGlobal
Imports PharmaLibClient
Imports PharmaLibUtility
Imports GrapeCity.Win.Containers
Imports GrapeCity.Win.Buttons

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FY2100
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gccLblHead_History As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents Label1 As Label
    Friend WithEvents cbxShisetsuFilter As ComboBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents uscKanaFilter1 As PharmaLibClient.UscKanaFilter
    Friend WithEvents Label2 As Label
    Friend WithEvents GcTableLayoutContainer1 As GrapeCity.Win.Containers.GcTableLayoutContainer
    Friend WithEvents TableColumn1 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn2 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableRow8 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow9 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GcTableLayoutContainer2 As GrapeCity.Win.Containers.GcTableLayoutContainer
    Friend WithEvents gccTblSortCol1 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents cbxSort As ComboBox
    Friend WithEvents lblSort As Label
    Friend WithEvents TableRow15 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow16 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents col施設CD As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents Label5 As Label

    '------------------------------------------------------------------------------
    ' 列挙定数
    '------------------------------------------------------------------------------

    Private Const m_nCstNormalKmkMaxLen As Integer = 5
    Private Const m_nCstJiyuKmkMaxLen As Integer = 5

    ''' <summary>
    ''' Format template in which {0} and {1} are placeholders for the Tdate and ICode query values,
    ''' to be filled in before the request is made.
    ''' </summary>
    Private Const m_strCstApiUrlGetKanja As String =
        "ACY0100/GetKanjaIchiran?Tdate={0}&ICode={1}"
    ''' <summary>
    ''' Unlike the other templates, befSTimeNo is fixed at 1 here rather than supplied by a
    ''' placeholder.
    ''' </summary>
    Private Const m_strCstApiUrlGetVital As String =
"ACY2000/GetKanjaVitalData?Tdate={0}&ICode={1}&befSTimeNo=1"
    'バイタル自由入力項目取得用
    Private Const m_strCstApiUrlGetJiyuKmk As String =
       "AC2000/GetVitalJiyuKomokuTitles?Tdate={0}&SCode={1}&bIsJiyu=True"

    '------------------------------------------------------------------------------
    ' メンバー変数
    '------------------------------------------------------------------------------

    ' メンバー変数：対象年月日
    Private m_strTaisyoDate As String
    'バイタル自由入力項目用
    Private m_stuLstVitalJiyuKmk As List(Of StuVitaiJiyuKmk)
    '利用者一覧
    Private m_stuLstRiyousyaIchiran As List(Of StuRiyousyaIchiranData)
    Private m_stuLstVitalInfo As List(Of StuVitalInfoData)
    ''' <summary>
    ''' Each of these three tables is its own instance of the same typed schema, created along with
    ''' the form, so rows added to one never show in the others.
    ''' </summary>
    Private m_dtbAllPage As New DSetIchiran.FY2100DataTable()
    Private m_dtbNowPage As New DSetIchiran.FY2100DataTable()
    Private m_dtbPrint As New DSetIchiran.FY2100DataTable()
    Private m_objIchiranMgr As ClsIchiranManager

    ''' <summary>
    ''' InitializeComponent must run first; until it does, every WithEvents control field above is
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if releasing the components
        ' throws.
        Try
            ' disposing is False when called from the finalizer, where managed components must not
            ' be touched; components stays Nothing if the designer never created it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
