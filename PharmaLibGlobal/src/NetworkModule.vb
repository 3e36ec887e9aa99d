''' <summary>
''' ネットワーク情報の取得
''' </summary>
Public Module NetworkModule

    '*****************************************************************************
    '関数名 ： GetIpAddress
    '機能　 ： このPCのIPv4アドレス（稼働中でループバック以外の最初のもの）を取得する
    '返り値 :  IPアドレス（見つからなければ空文字）
    '*****************************************************************************
    Public Function GetIpAddress() As String
        ' Interfaces are read in the order returned by GetAllNetworkInterfaces, and the first IPv4
        ' unicast address wins; IPv6 addresses are skipped.
        For Each nic As NetworkInterface In GetActiveInterfaces()
            For Each addr As UnicastIPAddressInformation In nic.GetIPProperties().UnicastAddresses
                If addr.Address.AddressFamily = AddressFamily.InterNetwork Then
                    Return addr.Address.ToString()
                End If
            Next
        Next
        ' Reached when no interface that is up and not loopback has an IPv4 address, for example
        ' when every adapter is disconnected.
        Return ""
    End Function

    ''' <summary>稼働中でループバック以外のネットワークインターフェース</summary>
    Friend Function GetActiveInterfaces() As List(Of NetworkInterface)
        Dim lstNic As New List(Of NetworkInterface)
        For Each nic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
            ' Both conditions must hold, so a down adapter is dropped even if it still lists
            ' addresses, and the loopback adapter is never included.
            If nic.OperationalStatus = OperationalStatus.Up AndAlso nic.NetworkInterfaceType <> NetworkInterfaceType.Loopback Then
                lstNic.Add(nic)
            End If
        Next
        Return lstNic
    End Function

End Module
