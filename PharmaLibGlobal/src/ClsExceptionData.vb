''' <summary>
''' 例外情報の送信データ（AC0010/PostExceptionData にJSON配列で送る）
''' </summary>
Public Class ClsExceptionData
    ''' <summary>処理通番</summary>
    Public nSecNo As Integer
    ''' <summary>エラー発生日時（表示文字列）</summary>
    Public strErrDateTime As String
    ''' <summary>バージョン情報（JSON）</summary>
    Public strVersions As String
    ''' <summary>アプリケーション種別</summary>
    Public enmAppType As GlobalDefines.EnmAppType
    ''' <summary>MACアドレス</summary>
    Public strMacAddress As String
    ''' <summary>ローカルIPアドレス</summary>
    Public strLocalIpAddress As String
    ''' <summary>OSバージョン</summary>
    Public strOsVersion As String
    ''' <summary>OS名</summary>
    Public strOsName As String
    ''' <summary>64bit OSか</summary>
    Public bIs64BitOs As Boolean
    ''' <summary>64bit プロセスか</summary>
    Public bIs64BitProcess As Boolean
    ''' <summary>カルチャ</summary>
    Public strCulture As String
    ''' <summary>空き物理メモリ</summary>
    Public nAvailPhysicalMemory As ULong
    ''' <summary>空き仮想メモリ</summary>
    Public nAvailVirtualMemory As ULong
    ''' <summary>物理メモリ合計</summary>
    Public nTotalPhysicalMemory As ULong
    ''' <summary>仮想メモリ合計</summary>
    Public nTotalVirtualMemory As ULong
    ''' <summary>エラー発生日時</summary>
    Public dteErrOccurDateTime As Date
    ''' <summary>エラー送信日時</summary>
    Public dteErrSendDateTime As Date
    ''' <summary>.NET Frameworkのバージョン（"|"区切り）</summary>
    Public strDotNetFrameworkVer As String
    ''' <summary>Web APIのURL</summary>
    Public strApiHostUrl As String
    ''' <summary>施設（機関）コード</summary>
    Public strSistuCD As String
    ''' <summary>オペレータコード</summary>
    Public strOPCD As String
    ''' <summary>エラーメッセージ（JSON）</summary>
    Public strErrMessages As String
    ''' <summary>画面キャプチャ（Base64）</summary>
    Public strScreenshot As String
    ''' <summary>フォーム名</summary>
    Public strFormName As String
    ''' <summary>追加情報（JSON）</summary>
    Public strAddInfo As String
    ''' <summary>フォーム表示履歴</summary>
    Public strFormHistory As String
    ''' <summary>スタックトレース</summary>
    Public strStackTrace As String
    ''' <summary>備考</summary>
    Public strBiko As String
End Class
