''' <summary>
''' A user control with eleven initial-kana filter buttons (All plus ten rows) that tracks one
''' selected row and highlights its button. Load maps each EnmKana value to its button in m_dicKana
''' and resets all colors. A click resolves the sender to an EnmKana value, calls SelectKanaButton
''' to recolor the buttons, then raises KanaButtonClick. SelectKanaButton depends on Load having
''' filled m_dicKana first.
''' </summary>
Public Class UscKanaFilter

    Public Enum EnmKana
        All
        A
        Ka
        Sa
        Ta
        Na
        Ha
        Ma
        Ya
        Ra
        Wa
        アカサタナ = All
    End Enum
    ''' <summary>
    ''' 頭文字ボタンがクリックされたときに発生
    ''' </summary>
    Public Event KanaButtonClick As EventHandler

    ''' <summary>
    ''' dictionaryの形で頭文字ボタンをセットしておく
    ''' </summary>
    ''' <remarks>たとえば、Key=EnmKana.A, Value=btnAの形で保存し、外部から呼び出せるようにしておく</remarks>
    Public m_dicKana As Dictionary(Of EnmKana, Button)

    ''' <summary>
    ''' Starts as All, although Load leaves every button uncolored.
    ''' </summary>
    Private m_enmSelectedKana As EnmKana = EnmKana.All

    ''' <summary>
    ''' 頭文字を選択する
    ''' </summary>
    ''' <remarks>選択された頭文字のボタンの色を変える</remarks>
    Public Sub SelectKanaButton(enmSelectKana As EnmKana)


        ' The value is stored first, then every button is reset, so exactly one button ends up
        ' light blue.
        m_enmSelectedKana = enmSelectKana
        ClearKanaBtnBackColor()
        ' A value with no dictionary entry raises KeyNotFoundException here, and calling this
        ' before Load fails because m_dicKana is still Nothing.
        m_dicKana(enmSelectKana).BackColor = Color.LightBlue

    End Sub

    ''' <summary>
    ''' 選択されている頭文字を返す
    ''' </summary>
    Public Function GetSelectedKana() As EnmKana

        Return Me.m_enmSelectedKana

    End Function

    ''' <summary>
    ''' 全頭文字ボタンの背景色をクリア
    ''' </summary>
    Private Sub ClearKanaBtnBackColor()

        ' Each button is reset by its own field rather than through m_dicKana, so this works even
        ' if the dictionary has not been built.
        btnAll.BackColor = Control.DefaultBackColor
        btnA.BackColor = Control.DefaultBackColor
        btnKa.BackColor = Control.DefaultBackColor
        btnSa.BackColor = Control.DefaultBackColor
        btnTa.BackColor = Control.DefaultBackColor
        btnNa.BackColor = Control.DefaultBackColor
        btnHa.BackColor = Control.DefaultBackColor
        btnMa.BackColor = Control.DefaultBackColor
        btnYa.BackColor = Control.DefaultBackColor
        btnRa.BackColor = Control.DefaultBackColor
        btnWa.BackColor = Control.DefaultBackColor

    End Sub
    Private Sub UscKanaFilter_Load(sender As Object, e As EventArgs) Handles Me.Load

        m_dicKana = New Dictionary(Of EnmKana, Button) From {
            {EnmKana.All, btnAll},
            {EnmKana.A, btnA},
            {EnmKana.Ka, btnKa},
            {EnmKana.Sa, btnSa},
            {EnmKana.Ta, btnTa},
            {EnmKana.Na, btnNa},
            {EnmKana.Ha, btnHa},
            {EnmKana.Ma, btnMa},
            {EnmKana.Ya, btnYa},
            {EnmKana.Ra, btnRa},
            {EnmKana.Wa, btnWa}
            }

        ClearKanaBtnBackColor()

    End Sub
    Private Sub btnKana_Click(sender As Object, e As EventArgs) Handles btnAll.Click, btnA.Click, btnKa.Click, btnSa.Click, btnTa.Click, btnNa.Click, btnHa.Click, btnMa.Click, btnYa.Click, btnRa.Click, btnWa.Click
        Dim enmSelected As EnmKana
        ' Buttons are matched by reference, and btnAll falls through to the Else branch.
        If sender.Equals(Me.btnA) Then
            enmSelected = EnmKana.A

        ElseIf sender.Equals(Me.btnKa) Then
            enmSelected = EnmKana.Ka

        ElseIf sender.Equals(Me.btnSa) Then
            enmSelected = EnmKana.Sa

        ElseIf sender.Equals(Me.btnTa) Then
            enmSelected = EnmKana.Ta

        ElseIf sender.Equals(Me.btnNa) Then
            enmSelected = EnmKana.Na

        ElseIf sender.Equals(Me.btnHa) Then
            enmSelected = EnmKana.Ha

        ElseIf sender.Equals(Me.btnMa) Then
            enmSelected = EnmKana.Ma

        ElseIf sender.Equals(Me.btnYa) Then
            enmSelected = EnmKana.Ya

        ElseIf sender.Equals(Me.btnRa) Then
            enmSelected = EnmKana.Ra

        ElseIf sender.Equals(Me.btnWa) Then

            enmSelected = EnmKana.Wa
        Else
            enmSelected = EnmKana.All

        End If

        SelectKanaButton(enmSelected)
        ' The selection is already updated, so handlers can call GetSelectedKana. The event's
        ' sender is the clicked button, not this control.
        RaiseEvent KanaButtonClick(Me.m_dicKana(enmSelected), New EventArgs)


    End Sub

End Class
