''' <summary>
''' 実行環境の情報取得
''' </summary>
Public Module EnvironmentModule

    '*****************************************************************************
    '関数名 ： GetDotNetFrameworkVer
    '機能　 ： 実行中の.NETランタイムのバージョン情報を取得する
    '返り値 :  バージョン情報の配列（CLRバージョン、Monoで実行中ならMonoのバージョン）
    '*****************************************************************************
    Public Function GetDotNetFrameworkVer() As String()
        Dim lstVer As New List(Of String)
        ' On .NET Framework, every 4.x release reports CLR 4.0.30319.x here, so this entry does
        ' not tell the releases apart.
        lstVer.Add("CLR " & Environment.Version.ToString())

        ' Type.GetType returns Nothing outside Mono, so only the CLR entry is added there.
        Dim typMono As Type = Type.GetType("Mono.Runtime")
        If typMono IsNot Nothing Then
            ' GetDisplayName is non-public and is reached by reflection. If it is missing, the
            ' Mono entry is simply skipped.
            Dim mtdName As MethodInfo = typMono.GetMethod("GetDisplayName", BindingFlags.NonPublic Or BindingFlags.Static)
            If mtdName IsNot Nothing Then
                lstVer.Add("Mono " & CStr(mtdName.Invoke(Nothing, Nothing)))
            End If
        End If

        ' The array holds one entry, or two when running on Mono.
        Return lstVer.ToArray()
    End Function

End Module
