Imports PharmaLibGlobal

Namespace My

    ' 次のイベントは MyApplication に対して利用できます:
    ' Startup:アプリケーションが開始されたとき、スタートアップ フォームが作成される前に発生します。
    Partial Friend Class MyApplication

        ''' <summary>
        ''' Runs before any form is created, so forms built afterwards already find the version
        ''' object, app type and exe name in these shared fields; the version object is built from
        ''' this assembly's metadata.
        ''' </summary>
        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            '-- バージョン情報とアプリ種別をClientDefines/GlobalDefinesに設定
            ClientDefines.c_clsVersions = New ClsVersions(GetType(MyApplication).Assembly)
            ' App type and exe name are plain assignments; the exe name comes from the running
            ' assembly's name, so renaming the assembly changes this value.
            GlobalDefines.g_nAppType = GlobalDefines.EnmAppType.PharmaApp
            GlobalDefines.g_strExeName = My.Application.Info.AssemblyName
        End Sub

    End Class

End Namespace
