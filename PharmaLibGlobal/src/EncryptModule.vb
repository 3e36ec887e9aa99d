''' <summary>
''' オペレータパスワードの暗号化・復号
''' 固定の鍵とIVによるAES暗号（同じ平文からは常に同じ暗号文）をBase64文字列で扱う
''' </summary>
Public Module EncryptModule

    '固定鍵（256bit）と固定IV（128bit）の元になる文字列
    Private Const m_strCstKeySeed As String = "PharmaLibGlobal.EncryptModule.Key"
    ''' <summary>
    ''' Both seeds are hashed on every call. Changing either seed makes every previously stored
    ''' ciphertext impossible to decrypt.
    ''' </summary>
    Private Const m_strCstIvSeed As String = "PharmaLibGlobal.EncryptModule.IV"

    '*****************************************************************************
    '関数名 ： EncryptPassword
    '機能　 ： パスワードを暗号化する（空文字は空文字のまま）
    '返り値 :  暗号化文字列（Base64）
    '*****************************************************************************
    Public Function EncryptPassword(ByVal v_strPassword As String) As String
        ' Nothing and "" both become "" without encrypting, and DecryptPassword mirrors this.
        If String.IsNullOrEmpty(v_strPassword) Then
            Return ""
        End If
        ' The key and IV are fixed, so equal passwords always give equal Base64 strings.
        Return AesEncrypt(v_strPassword, MakeKey(m_strCstKeySeed), MakeIv(m_strCstIvSeed))
    End Function

    '*****************************************************************************
    '関数名 ： DecryptPassword
    '機能　 ： EncryptPasswordで暗号化したパスワードを復号する（空文字は空文字のまま）
    '返り値 :  平文パスワード
    '*****************************************************************************
    Public Function DecryptPassword(ByVal v_strEncPassword As String) As String
        If String.IsNullOrEmpty(v_strEncPassword) Then
            Return ""
        End If
        ' Invalid Base64 (FormatException) or wrong data (CryptographicException) are not caught
        ' here and reach the caller, unlike ClsMdbPass.Decrypt.
        Return AesDecrypt(v_strEncPassword, MakeKey(m_strCstKeySeed), MakeIv(m_strCstIvSeed))
    End Function

    ''' <summary>鍵文字列からAESの鍵（SHA256, 32バイト）を作る</summary>
    Friend Function MakeKey(ByVal v_strSeed As String) As Byte()
        Using sha As SHA256 = SHA256.Create()
            ' SHA-256 gives 32 bytes, which selects a 256-bit AES key.
            Return sha.ComputeHash(Encoding.UTF8.GetBytes(v_strSeed))
        End Using
    End Function

    ''' <summary>鍵文字列からAESのIV（MD5, 16バイト）を作る</summary>
    Friend Function MakeIv(ByVal v_strSeed As String) As Byte()
        Using md5 As MD5 = MD5.Create()
            ' MD5 gives 16 bytes, which matches the 128-bit AES block size required for the IV.
            Return md5.ComputeHash(Encoding.UTF8.GetBytes(v_strSeed))
        End Using
    End Function

    ''' <summary>平文（UTF-8）をAES-CBCで暗号化しBase64で返す</summary>
    Friend Function AesEncrypt(ByVal v_strPlain As String, ByVal v_bytKey As Byte(), ByVal v_bytIv As Byte()) As String
        Using aes As Aes = Aes.Create()
            ' The mode and padding are set on both sides so that encryption and decryption always
            ' agree.
            aes.Mode = CipherMode.CBC
            aes.Padding = PaddingMode.PKCS7
            Using enc As ICryptoTransform = aes.CreateEncryptor(v_bytKey, v_bytIv)
                Dim bytPlain As Byte() = Encoding.UTF8.GetBytes(v_strPlain)
                ' PKCS7 pads up to a multiple of 16 bytes. For example, 5 bytes become 16 bytes
                ' (24 Base64 chars), and exactly 16 bytes become 32 (44 chars).
                Return Convert.ToBase64String(enc.TransformFinalBlock(bytPlain, 0, bytPlain.Length))
            End Using
        End Using
    End Function

    ''' <summary>Base64のAES-CBC暗号文を復号する（不正な入力は例外）</summary>
    Friend Function AesDecrypt(ByVal v_strCipher As String, ByVal v_bytKey As Byte(), ByVal v_bytIv As Byte()) As String
        Using aes As Aes = Aes.Create()
            aes.Mode = CipherMode.CBC
            aes.Padding = PaddingMode.PKCS7
            Using dec As ICryptoTransform = aes.CreateDecryptor(v_bytKey, v_bytIv)
                Dim bytCipher As Byte() = Convert.FromBase64String(v_strCipher)
                ' Bytes that are not valid UTF-8 become replacement characters instead of raising
                ' an error.
                Return Encoding.UTF8.GetString(dec.TransformFinalBlock(bytCipher, 0, bytCipher.Length))
            End Using
        End Using
    End Function

End Module
