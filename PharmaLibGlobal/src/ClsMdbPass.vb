''' <summary>
''' キー文字列を使ったパスワードの暗号化・復号
''' 同じキーと平文からは常に同じ暗号文（Base64）を作る
''' </summary>
Public Class ClsMdbPass

    ''' <summary>直前のDecryptで復号したパスワード</summary>
    Public Property DecPassword As String = ""

    '*****************************************************************************
    '関数名 ： Encrypt
    '機能　 ： 平文をキー文字列で暗号化する
    '返り値 :  暗号化文字列（Base64）
    '*****************************************************************************
    Public Function Encrypt(ByVal v_strPlain As String, ByVal v_strKey As String) As String
        ' Nothing is treated as "", so encrypting Nothing gives the same ciphertext as encrypting
        ' "".
        If v_strPlain Is Nothing Then v_strPlain = ""
        ' Key and IV both come from the prefixed key string, so the result depends only on
        ' plaintext and key. The prefix makes them differ from what EncryptModule would derive
        ' from the same string.
        Return AesEncrypt(v_strPlain, MakeKey("ClsMdbPass:" & v_strKey), MakeIv("ClsMdbPass:" & v_strKey))
    End Function

    '*****************************************************************************
    '関数名 ： Decrypt
    '機能　 ： 暗号文をキー文字列で復号し、DecPasswordに設定する
    '返り値 :  True:成功 / False:復号できない（DecPasswordは空文字）
    '*****************************************************************************
    Public Function Decrypt(ByVal v_strCipher As String, ByVal v_strKey As String) As Boolean
        ' Reset first, so that a failed call leaves "" here rather than the previous result.
        DecPassword = ""
        ' Nothing or "" returns False without trying to decrypt.
        If String.IsNullOrEmpty(v_strCipher) Then
            Return False
        End If
        Try
            ' Trim drops surrounding spaces and line breaks. Bad Base64 raises FormatException,
            ' and a wrong key usually fails the padding check with CryptographicException; both
            ' are caught below, while any other exception reaches the caller.
            DecPassword = AesDecrypt(v_strCipher.Trim(), MakeKey("ClsMdbPass:" & v_strKey), MakeIv("ClsMdbPass:" & v_strKey))
            Return True
        Catch ex As FormatException
            Return False
        Catch ex As Security.Cryptography.CryptographicException
            Return False
        End Try
    End Function

End Class
