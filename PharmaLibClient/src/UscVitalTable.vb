' Designer half of a Windows Forms user control, declaring the GrapeCity editors, labels, buttons
' and table-layout containers the form designer places on it, plus one table-state field. Disposal
' releases the designer's component container before the base control. The other half of the
' partial class supplies construction and behaviour.
Option Explicit On

Imports PharmaLibGlobal
Imports GrapeCity.Win.Buttons
Imports GrapeCity.Win.Editors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UscVitalTable
    Inherits System.Windows.Forms.UserControl

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The Try/Finally ensures the base control is always disposed, even if disposing the component
    ''' container throws.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone. The container is Nothing if the designer never created one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in this partial class bind to these controls'
    ''' events, and reassigning a field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents gccNumVal10 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents DropDownButton9 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents SideButton9 As GrapeCity.Win.Editors.SideButton
    Friend WithEvents gccLblColHead1 As GrapeCity.Win.Buttons.GcLabel
    ''' <summary>
    ''' One header row and ten numbered data rows. Code that walks the rows by number would have to
    ''' change if rows are added or removed.
    ''' </summary>
    Friend WithEvents tbrVitalRowHead As GrapeCity.Win.Containers.TableRow
    Friend WithEvents tbrVitalRow01 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents tbrVitalRow02 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents tbrVitalRow03 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents tbrVitalRow04 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents tbrVitalRow05 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents tbrVitalRow06 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents tbrVitalRow07 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents tbrVitalRow08 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents tbrVitalRow09 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents tbrVitalRow10 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents gccTbxMemo As GrapeCity.Win.Editors.GcTextBox
    ''' <summary>
    ''' Header layout container with four columns.
    ''' </summary>
    Friend WithEvents gccTblContainerHead As GrapeCity.Win.Containers.GcTableLayoutContainer
    Friend WithEvents gccTblContainerHeadCol1 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents gccTblContainerHeadCol2 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents gccTblContainerHeadCol3 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents gccTblContainerHeadCol4 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents GcLabel1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblCaption As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccBtnTimeStart As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccTimeStart As GrapeCity.Win.Editors.GcTime
    Friend WithEvents TableRow1 As GrapeCity.Win.Containers.TableRow
    ''' <summary>
    ''' Memo header layout container with two columns.
    ''' </summary>
    Friend WithEvents gccTblContainerMemoHead As GrapeCity.Win.Containers.GcTableLayoutContainer
    Friend WithEvents TableColumn3 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn5 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents gccLblMemo As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents TableRow2 As GrapeCity.Win.Containers.TableRow
    ''' <summary>
    ''' These rows belong to the layout containers, and their names match the caption, table, memo
    ''' caption and memo sections.
    ''' </summary>
    Friend WithEvents tbrContainerRowMemo As GrapeCity.Win.Containers.TableRow
    Friend WithEvents tbrContainerRowMemoCaption As GrapeCity.Win.Containers.TableRow
    Friend WithEvents tbrContainerRowVital As GrapeCity.Win.Containers.TableRow
    Friend WithEvents tbrContainerRowCaption As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableLayout1Col As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents gccTblContainer As GrapeCity.Win.Containers.GcTableLayoutContainer
    Friend WithEvents gccLblMemoCnt As GrapeCity.Win.Buttons.GcLabel

#Region "イベント"

#End Region

#Region "変数定義"

    ' 行名を格納する配列
    ' 入力欄を格納する配列
    ' 単位名を格納する配列
    ' 更新データ一括選択フラグ
    ' テーブルの状態
    Private m_enmTableState As EnmTableState

#End Region

End Class
