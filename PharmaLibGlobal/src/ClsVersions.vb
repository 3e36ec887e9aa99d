''' <summary>
''' 製品と各アセンブリのバージョン情報
''' </summary>
Public Class ClsVersions

    ''' <summary>製品バージョン（実行ファイルのバージョンの メジャー.マイナー 例 "1.00"）</summary>
    Public ReadOnly Property VersionPharmaProduct As String = ""
    ''' <summary>実行ファイル名</summary>
    Public ReadOnly Property FileNamePharmaApp As String = ""
    ''' <summary>実行ファイルのバージョン</summary>
    Public ReadOnly Property VersionPharmaApp As String = ""
    ''' <summary>PharmaLibClientのバージョン</summary>
    Public ReadOnly Property VersionPharmaLibClient As String = ""
    ''' <summary>PharmaLibGlobalのバージョン</summary>
    Public ReadOnly Property VersionPharmaLibGlobal As String = ""
    ''' <summary>PharmaLibUtilityのバージョン</summary>
    Public ReadOnly Property VersionPharmaLibUtility As String = ""
    ''' <summary>Web APIのバージョン（わかった時点で設定する）</summary>
    Public Property VersionPharmaWebApi As String = ""

    ''' <summary>
    ''' 実行ファイルのアセンブリと各ライブラリからバージョン情報を読み込む
    ''' </summary>
    ''' <param name="asmApp">実行ファイル(プログラム)のアセンブリ</param>
    Public Sub New(ByVal asmApp As Assembly)
        ' If the assembly is Nothing, the three app-related values stay "".
        If asmApp IsNot Nothing Then
            Dim verApp As Version = asmApp.GetName().Version
            ' Location is empty for an assembly loaded from bytes, which gives an empty file name.
            FileNamePharmaApp = Path.GetFileName(asmApp.Location)
            VersionPharmaApp = verApp.ToString()
            ' The minor number is padded to two digits. For example, 1.0 gives "1.00", 2.15 gives
            ' "2.15", and a minor of 123 gives "1.123".
            VersionPharmaProduct = String.Format("{0}.{1:00}", verApp.Major, verApp.Minor)
        End If

        ' The library is loaded by its simple name; it gives "" if the file cannot be found.
        VersionPharmaLibClient = GetAssemblyVersion("PharmaLibClient")
        ' This library's own version is read from its loaded assembly, so no load by name is
        ' needed.
        VersionPharmaLibGlobal = GetType(ClsVersions).Assembly.GetName().Version.ToString()
        VersionPharmaLibUtility = GetAssemblyVersion("PharmaLibUtility")
    End Sub

    ''' <summary>アセンブリ名からバージョンを取得する（見つからなければ空文字）</summary>
    Private Shared Function GetAssemblyVersion(ByVal strAssemblyName As String) As String
        Try
            ' A missing file raises FileNotFoundException and a load failure raises
            ' FileLoadException; both derive from IOException. Other exceptions, such as
            ' BadImageFormatException, reach the caller.
            Return Assembly.Load(New AssemblyName(strAssemblyName)).GetName().Version.ToString()
        Catch ex As IOException
            Return ""
        End Try
    End Function

End Class
