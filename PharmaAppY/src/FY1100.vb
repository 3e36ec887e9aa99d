' Designer-generated part of a Windows Forms form that lays out a header table of GrapeCity
' labels, rows and columns, and declares the form's data state. That state includes an API URL
' template, typed data tables for retrieved records, three same-schema tables for paging and
' printing, and a list manager. The constructor builds the controls through InitializeComponent,
' and Dispose releases the component container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FY1100
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gccLblHead_RenrakuYtoS As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_No As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_KanjaName As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_RenrakuStoY As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_Naifuku As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_GaiyouHariyou As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_NaifukuKisyou As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_GaiyouZayaku As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_GaiyouKyuuNyuu As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_GaiyouHoka As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents TableRowHeader1 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRowHeader2 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow1 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow2 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow3 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow4 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow5 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow6 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow7 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow10 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow12 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow14 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow13 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow11 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents col残薬日数_施設 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col残薬日数_薬局 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents gccLblHead_TeikiyakuInfo As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_ZanNissuS As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_ZanNissuY As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_SyohouDate As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents col薬情書番号 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents gccLblHead_Tonpuku As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcLabel1 As GrapeCity.Win.Buttons.GcLabel

    ''' <summary>
    ''' Relative API path for the list query: String.Format fills {0} with the target date and {1}
    ''' with the code value, so both arguments must already be in URL-ready text form.
    ''' </summary>
    Private Const m_strCstApiUrlIchiran As String = "ACY1000/GetFukuyakuStatusForIchiran?Tdate={0}&ICode={1}" '一覧表示用

    ''' <summary>
    ''' Declared Shadows, so it hides any inherited member with the same name; it fires only where
    ''' this class raises it.
    ''' </summary>
    Public Shadows Event Loaded As EventHandler

    ''' <summary>
    ''' Held as a String, not a Date, so it can be dropped straight into the {0} slot of the URL
    ''' template.
    ''' </summary>
    Private m_strTaisyoDate As String   '対象日

    '取得テーブル群
    Private m_dtbMT_利用者台帳 As New DSetCommon.MT_利用者台帳DataTable
    ''' <summary>
    ''' Each table is created at field initialization, so it is never Nothing before the form loads
    ''' data into it.
    ''' </summary>
    Private m_dtbMT_利用者台帳_施設情報 As New DSetCommon.MT_利用者台帳_施設情報DataTable
    Private dstTT_処方箋情報 As New DSetCommon.TT_処方箋情報DataTable
    Private dstTT_服薬時点１情報 As New DSetCommon.TT_服薬時点１情報DataTable
    Private dstTT_服薬時点連絡事項 As New DSetCommon.TT_服薬時点連絡事項DataTable

    '登録用リスト
    Private m_stuLstFukuyakuIchiran As List(Of PharmaLibGlobal.StuFukuyakuStatusKanjaIchiran)

    ' データセット　ページング用
    Private m_dtbAllPage As New DSetIchiran.FY1100DataTable
    ''' <summary>
    ''' Shares the FY1100 schema with the all-pages table, so rows for one page can be copied
    ''' between them without conversion.
    ''' </summary>
    Private m_dtbNowPage As New DSetIchiran.FY1100DataTable
    Private m_dtbPrint As New DSetIchiran.FY1100DataTable    '印刷用

    '一覧管理クラス
    Private m_objIchiranMgr As PharmaLibClient.ClsIchiranManager

    ''' <summary>
    ''' InitializeComponent must run first, because the WithEvents control fields stay Nothing until
    ''' it assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose, not during
            ' finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is still disposed even if disposing the container
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
