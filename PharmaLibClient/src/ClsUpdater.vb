Imports System.Net
Imports Newtonsoft.Json.Linq
Imports PharmaLibUtility

''' <summary>
''' アップデート情報(設定情報のUpdateInfoUrl)を読み、更新パッケージを取得して起動する
''' </summary>
Public Class ClsUpdater

    ''' <summary>
    ''' Cached for the life of the process and never refreshed, so every Update property and
    ''' ExecuteUpdate read the same document.
    ''' </summary>
    Private Shared m_objUpdateInfo As JObject

    ''' <summary>
    ''' アップデート情報。初回参照時にサーバーから取得する
    ''' </summary>
    Private Shared ReadOnly Property UpdateInfo As JObject
        Get
            If m_objUpdateInfo Is Nothing Then
                Using objClient As New WebClient With {.Encoding = System.Text.Encoding.UTF8}
                    ' A download error or a body that is not JSON throws and leaves the cache
                    ' Nothing, so the next access tries again. UTF8 decoding keeps non-ASCII text
                    ' such as the description intact.
                    m_objUpdateInfo = JObject.Parse(objClient.DownloadString(c_clsSetting.UpdateInfoUrl))
                End Using
            End If
            Return m_objUpdateInfo
        End Get
    End Property

    ''' <summary>最新のバージョン</summary>
    Public Shared ReadOnly Property UpdateVersion As String
        Get
            Return ConvertFunctions.ConvStr(UpdateInfo("Version"))
        End Get
    End Property

    ''' <summary>最新バージョンの公開日</summary>
    Public Shared ReadOnly Property UpdateDate As String
        Get
            Return ConvertFunctions.ConvStr(UpdateInfo("Date"))
        End Get
    End Property

    ''' <summary>最新バージョンの説明</summary>
    Public Shared ReadOnly Property UpdateDescription As String
        Get
            Return ConvertFunctions.ConvStr(UpdateInfo("Description"))
        End Get
    End Property

    ''' <summary>
    ''' バージョン比較
    ''' </summary>
    ''' <returns>最新のバージョンが現在より新しい(アップデートが必要)ならTrue</returns>
    Public Shared Function CompareVersion(ByVal strCurrentVersion As String, ByVal strLatestVersion As String) As Boolean

        ' Components compare numerically, so "1.10" against current "1.9" returns True. A string
        ' that Version cannot parse throws.
        Return New Version(strLatestVersion) > New Version(strCurrentVersion)

    End Function

    ''' <summary>
    ''' 更新パッケージをテンプディレクトリに取得して起動する
    ''' </summary>
    Public Shared Sub ExecuteUpdate()

        Dim strPackageUrl As String = ConvertFunctions.ConvStr(UpdateInfo("PackageUrl"))
        ' The file name comes from the URL path: "/pkg/setup.exe?x=1" gives "setup.exe". It is
        ' appended with no separator, so c_strTempDir must end with one.
        Dim strPackageFile As String = c_strTempDir & System.IO.Path.GetFileName(New Uri(strPackageUrl).LocalPath)

        Using objClient As New WebClient
            ' A previous package with the same name is overwritten.
            objClient.DownloadFile(strPackageUrl, strPackageFile)
        End Using

        '-- パッケージを起動する(Unix系ではシェルスクリプトのパッケージ)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            ' Backslashes become slashes and the path is quoted, so a path with spaces reaches sh
            ' as one argument.
            Process.Start("sh", """" & strPackageFile.Replace("\"c, "/"c) & """")
        Else
            ' Process.Start returns without waiting for the package to finish.
            Process.Start(strPackageFile)
        End If

    End Sub

End Class
