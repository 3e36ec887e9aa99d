''' <summary>
''' MACアドレスの取得
''' </summary>
Public Class ClsGetMacAdress

    ''' <summary>対象のIPアドレス</summary>
    Private m_strIpAddress As String

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="strIpAddress">MACアドレスを調べるIPアドレス</param>
    Public Sub New(ByVal strIpAddress As String)
        ' The address is kept as text and parsed only in GetMyMacAdd, so an invalid value does not
        ' fail here.
        m_strIpAddress = strIpAddress
    End Sub

    '*****************************************************************************
    '関数名 ： GetMyMacAdd
    '機能　 ： 指定IPアドレスを持つこのPCのインターフェースのMACアドレスを取得する
    '　　　　　（ループバック等でMACアドレスがない場合は、稼働中の最初のインターフェースのもの）
    '返り値 :  MACアドレス（XX-XX-XX-XX-XX-XX、見つからなければ空文字）
    '*****************************************************************************
    Public Function GetMyMacAdd() As String
        Dim ipTarget As IPAddress = Nothing
        ' The result of TryParse is ignored. On failure ipTarget stays Nothing, the exact-match
        ' search is skipped, and only the fallback runs.
        IPAddress.TryParse(m_strIpAddress, ipTarget)

        If ipTarget IsNot Nothing Then
            For Each nic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                For Each addr As UnicastIPAddressInformation In nic.GetIPProperties().UnicastAddresses
                    If addr.Address.Equals(ipTarget) Then
                        Dim strMac As String = FormatMac(nic.GetPhysicalAddress())
                        ' An interface can hold the address but have no usable MAC, such as
                        ' loopback at 127.0.0.1. In that case the search moves on, and then on to
                        ' the fallback.
                        If strMac <> "" Then
                            Return strMac
                        End If
                    End If
                Next
            Next
        End If

        ' The fallback takes the first interface, in the order GetActiveInterfaces returns them,
        ' that has a non-empty MAC. "" is returned only if none has one.
        For Each nic As NetworkInterface In GetActiveInterfaces()
            Dim strMac As String = FormatMac(nic.GetPhysicalAddress())
            If strMac <> "" Then
                Return strMac
            End If
        Next
        Return ""
    End Function

    ''' <summary>MACアドレスを XX-XX-XX-XX-XX-XX 形式にする（空なら空文字）</summary>
    Private Shared Function FormatMac(ByVal objMac As PhysicalAddress) As String
        If objMac Is Nothing Then
            Return ""
        End If
        Dim bytMac As Byte() = objMac.GetAddressBytes()
        ' An address whose bytes are all zero counts as no address, so it is skipped just like an
        ' empty one.
        If bytMac.Length = 0 OrElse Array.TrueForAll(bytMac, Function(b) b = 0) Then
            Return ""
        End If
        ' Each byte becomes two uppercase hex digits joined by "-". For example, bytes 0, 27, 44
        ' give "00-1B-2C".
        Return String.Join("-", Array.ConvertAll(bytMac, Function(b) b.ToString("X2")))
    End Function

End Class
