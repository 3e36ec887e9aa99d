'*****************************************************************************
' Web APIサーバの代替（スタブ）の起動プログラム
' 本物のWeb APIサーバ（外部サーバ）はこの環境では入手できないため、
' HttpListenerとメモリ上のデータ（seed.json）で同じ経路を提供する。
' 使い方： PharmaWebApi.exe [ポート(既定18080)] [seed.jsonのパス] [--update-version X]
'*****************************************************************************
Public Module Program

    Public Sub Main(ByVal args As String())
        Dim nPort As Integer = 18080
        Dim strSeedPath As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "seed.json")
        Dim lstPositional As New List(Of String)
        Dim srvApi As New ApiServer

        'オプションと位置引数を分ける
        Dim i As Integer = 0
        While i < args.Length
            If args(i) = "--update-version" AndAlso i + 1 < args.Length Then
                srvApi.UpdateVersion = args(i + 1)
                i += 1
            Else
                lstPositional.Add(args(i))
            End If
            i += 1
        End While
        If lstPositional.Count >= 1 Then nPort = CInt(lstPositional(0))
        If lstPositional.Count >= 2 Then strSeedPath = lstPositional(1)

        srvApi.Start(nPort, strSeedPath)
        Console.WriteLine("listening on http://+:" & nPort & "/ (seed: " & strSeedPath & ")")
        Thread.Sleep(Timeout.Infinite)
    End Sub

End Module
