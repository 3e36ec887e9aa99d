' A paging control that keeps a zero-based current page, a page size and a record count, and shows
' the page as one-based "current / last" in a label. Changing the page size returns to the first
' page, and changing the record count pulls the current page back within the new last page. Each
' of the four buttons first moves the page within 0 to GetPageMax. It then raises its own event
' with the new page and refreshes the label after that. GetOffsetRow turns the current page into
' the first row to fetch.
Imports System.ComponentModel

Public Class UscPager
    ''' <summary>
    ''' 前のページへボタンを押した時に発生します。
    ''' </summary>
    <Category("UscPager"), Description("「前のページへ」ボタンがクリックされた時に発生します。")>
    Public Event PrevButtonClick As EventHandler

    ''' <summary>
    ''' 次のページへボタンを押した時に発生します。
    ''' </summary>
    <Category("UscPager"), Description("「次のページへ」ボタンがクリックされた時に発生します。")>
    Public Event NextButtonClick As EventHandler

    ''' <summary>
    ''' 先頭ページへボタンを押した時に発生します。
    ''' </summary>
    <Category("UscPager"), Description("「先頭ページへ」ボタンがクリックされた時に発生します。")>
    Public Event FirstButtonClick As EventHandler

    ''' <summary>
    ''' 最終ページへボタンを押した時に発生します。
    ''' </summary>
    <Category("UscPager"), Description("「最終ページへ」ボタンがクリックされた時に発生します。")>
    Public Event LastButtonClick As EventHandler

    ''' <summary>
    ''' 1ページあたりの表示件数
    ''' </summary>
    <Category("UscPager"), Description("１ページあたりの表示件数"), Browsable(True)>
    Public Property RecordsPerPage() As Integer
        Get
            Return m_nRecordsPerPage
        End Get
        Set(value As Integer)
            m_nRecordsPerPage = value
            ' The old page index may lie past the new last page, so paging restarts at the first
            ' page.
            m_nNowPage = 0
            UpdateLabel()
        End Set
    End Property
    Private m_nRecordsPerPage As Integer = 12

    ''' <summary>
    ''' レコード数
    ''' </summary>
    <Category("UscPager"), Description("レコード数"), Browsable(True)>
    Public Property RecordCount() As Integer
        Get
            Return m_nRecordCount
        End Get
        Set(value As Integer)
            m_nRecordCount = value
            '現在のページが最終ページを越えたら最終ページへ
            m_nNowPage = Math.Min(m_nNowPage, GetPageMax())
            UpdateLabel()
        End Set
    End Property
    Private m_nRecordCount As Integer = 0

    ''' <summary>
    ''' 現在のページ
    ''' </summary>
    <Category("UscPager"), Description("現在のページ"), Browsable(True)>
    Public Property NowPage() As Integer
        Get
            Return m_nNowPage
        End Get
        Set(value As Integer)
            ' The value is not clamped, so a page outside 0 to GetPageMax is stored and shown as
            ' it is.
            m_nNowPage = value
            UpdateLabel()
        End Set
    End Property
    Private m_nNowPage As Integer = 0

    ''' <summary>
    ''' ページ表示を更新
    ''' </summary>
    Public Sub UpdateLabel()
        Me.gccLblPage.Text = m_nNowPage + 1 & " / " & GetPageMax() + 1
    End Sub

    ''' <summary>
    ''' 最大ページを数え上げ
    ''' </summary>
    Public Function GetPageMax() As Integer
        ' With no records or a non-positive page size there is still one page, so the label shows
        ' "1 / 1" and no division by zero happens.
        If m_nRecordCount = 0 OrElse m_nRecordsPerPage <= 0 Then
            Return 0
        Else
            ' 24 records at 12 per page gives floor(23 / 12) = 1, so pages 0 and 1. 25 records
            ' gives 2.
            Return CInt(Math.Floor((m_nRecordCount - 1) / m_nRecordsPerPage))
        End If
    End Function

    ''' <summary>
    ''' 先頭行のオフセットを計算 
    ''' </summary>
    Public Function GetOffsetRow() As Integer
        ' Page 2 at 12 per page starts at row 24.
        Return m_nRecordsPerPage * m_nNowPage
    End Function

    Private Sub UscPager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UpdateLabel()
    End Sub

    Private Sub btnPrevPage_Click(sender As Object, e As EventArgs) Handles btnPrevPage.Click
        ' On the first page the index stays at 0, but the event is still raised.
        If (0 < m_nNowPage) Then
            m_nNowPage -= 1
        End If
        RaiseEvent PrevButtonClick(Me, New PagerBtnClickEventArgs(m_nNowPage))
        UpdateLabel()
    End Sub

    Private Sub btnNextPage_Click(sender As Object, e As EventArgs) Handles btnNextPage.Click
        If (m_nNowPage < GetPageMax()) Then
            m_nNowPage += 1
        End If
        RaiseEvent NextButtonClick(Me, New PagerBtnClickEventArgs(m_nNowPage))
        UpdateLabel()
    End Sub

    Private Sub btnFirstPage_Click(sender As Object, e As EventArgs) Handles btnFirstPage.Click
        m_nNowPage = 0
        RaiseEvent FirstButtonClick(Me, New PagerBtnClickEventArgs(m_nNowPage))
        UpdateLabel()
    End Sub

    Private Sub btnLastPage_Click(sender As Object, e As EventArgs) Handles btnLastPage.Click
        m_nNowPage = GetPageMax()
        RaiseEvent LastButtonClick(Me, New PagerBtnClickEventArgs(m_nNowPage))
        UpdateLabel()
    End Sub

    ''' <summary>
    ''' The events are declared as EventHandler, so handlers must cast e to this type to read the
    ''' page.
    ''' </summary>
    Public Class PagerBtnClickEventArgs : Inherits EventArgs

        ''' <summary>
        ''' 現在のページ
        ''' </summary>
        Public Property NowPage As Integer

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New(ByVal nPage As Integer)
            Me.NowPage = nPage
        End Sub
    End Class
End Class
