''' <summary>
''' サーバーに接続できない（応答が得られない）ときの例外
''' </summary>
''' <remarks>呼び出し側は GetBaseException() の型で判定するため、内部例外は持たせない</remarks>
<Serializable>
Public Class ClsNetUnavailException
    Inherits Exception

    Public Sub New(ByVal strMessage As String)
        MyBase.New(strMessage)
    End Sub

End Class
