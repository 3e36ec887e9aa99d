''' <summary>
''' アプリケーション共通の定義
''' </summary>
Public Module GlobalDefines

    ''' <summary>アプリケーション種別</summary>
    Public Enum EnmAppType
        ''' <summary>薬局向けアプリ</summary>
        PharmaApp = 1
    End Enum

    ''' <summary>起動中のアプリケーション種別（起動時に設定する）</summary>
    Public g_nAppType As EnmAppType = EnmAppType.PharmaApp

    ''' <summary>起動中の実行ファイル名（起動時に設定する）</summary>
    Public g_strExeName As String = ""

End Module
