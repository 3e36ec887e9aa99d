Imports GrapeCity.Win.Containers
Imports PharmaAppY.DSetIchiran
Imports PharmaLibGlobal

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FY2300
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblMonth As Label
    Friend WithEvents lblTitle As Label
    Friend WithEvents lblSort As Label
    Friend WithEvents cbxSort As ComboBox
    Friend WithEvents uscPager1 As PharmaLibClient.UscPager
    Friend WithEvents uscDateChanger1 As PharmaLibClient.UscDateChanger
    Friend WithEvents gccTblIchiran As GrapeCity.Win.Containers.GcTableLayoutContainer
    Friend WithEvents colNo As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col編集 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col削除 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col測定年月日 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col測定時刻 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col脈拍 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col血圧高 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col血圧低 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col体温 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col血中酸素飽和度 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col項目1 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col項目2 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col項目3 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col項目4 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col項目5 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col対応メモ As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableRowHeader1 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRowHeader2 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents gccLblHeader1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHeader5 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHeader4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHeader8_9 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHeader9b As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHeader8b As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblJiyuKmkUnit5 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblJiyuKmkUnit4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblJiyuKmkUnit3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblJiyuKmkUnit2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblJiyuKmkUnit1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblJiyuKmkName5 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblJiyuKmkName4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblJiyuKmkName3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblJiyuKmkName2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblJiyuKmkName1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHeader7 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHeader17 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHeader11 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHeader10 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcLabel14 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHeader10b As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHeader7b As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents col利用者CD As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents GcLabel16 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents TableRow1 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow2 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow3 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow4 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow5 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow6 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow7 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow10 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow11 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow12 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow14 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow13 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents Label2 As Label

    Friend WithEvents gccBtnGraph As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccLblHeader2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHeader3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents lblPeriodCaption As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblPeriodo As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccRgpPeriod As GrapeCity.Win.Containers.GcRadioGroupBox
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents uscKanjaInfo As PharmaLibClient.UscKanjaInfo
    Friend WithEvents ttpLongPopDelay As ToolTip

#Region " 定数 "

    ''' <summary>定型項目表示可能数</summary>
    Private Const m_nCstNormalKmkMaxLen As Integer = 5

    ''' <summary>自由項目表示可能数</summary>
    Private Const m_nCstJiyuKmkMaxLen As Integer = 5

#End Region

    ' API名
    Const m_strCstApiUrlGetVital As String _
        = "AC2000/GetMonthlyVitalData?Tdate={0}&SCode={1}&RCode={2}"
    Const m_strCstApiUrlGetNormalKmk As String _
        = "AC2000/GetVitalJiyuKomokuTitles?Tdate={0}&SCode={1}&bIsJiyu=False"
    Const m_strCstApiUrlGetJiyuKmk As String _
        = "AC2000/GetVitalJiyuKomokuTitles?Tdate={0}&SCode={1}&bIsJiyu=True"

    Private Event Loaded As EventHandler
    Public gccRdoPeriodDay As RadioButtonItem
    Public gccRdoPeriodWeek As RadioButtonItem
    Public gccRdoPeriodMonth As RadioButtonItem

    Private m_strTaisyoDate As String
    Private m_strRiyousyaCD As String
    Private m_strShisetsuCD As String
    Private m_strTaisyoDateOld As String

    Friend m_stuLstVitalNormalKmk As List(Of StuVitaiJiyuKmk)
    Friend m_stuLstVitalJiyuKmk As List(Of StuVitaiJiyuKmk)
    Private m_stuLstVitalInfo As List(Of StuVitalInfoData)

    Private m_objIchiranMgr As PharmaLibClient.ClsIchiranManager

End Class
