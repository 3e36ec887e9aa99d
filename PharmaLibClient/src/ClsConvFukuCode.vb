''' <summary>
''' Maps short code strings to Japanese display names, and some names back to codes, by scanning
''' Shared String tables held as two-dimensional arrays whose column 0 is the code and column 1 the
''' name. Each lookup walks the rows in order, returns the first row that matches, and returns an
''' empty string when nothing matches. The class keeps no instance state, and the functions read
''' only the Shared tables, so they can be called in any order. ConvFukuyakuJtnCodeToName is the one
''' multi-step lookup: it splits a two-character dosage-timing code across three tables and uses
''' each row's third column as a flag that says whether to read the second character.
''' </summary>
Public Class ClsConvFukuCode
    ''' <summary>
    ''' 拡張用　分類コードから名称を得るための配列
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared m_strArrFukuSbt(,) As String = New String(,) _
            {{"1", "内服薬"}, {"5", "外用薬"}, {"9", "頓服薬"}}
    ''' <summary>
    ''' 拡張用　服用対応テーブルから名称を得るための配列
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared m_strArrTonpukuSbt(,) As String = New String(,) _
            {{"1", "内服"}, {"2", "貼用"}, {"3", "塗布"}, {"4", "点薬"}, _
                {"5", "坐薬"}, {"6", "吸入"}, {"9", "他"}}
    ''' <summary>
    ''' 拡張用　服用法1から名称を得るための配列
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared m_strArrFukuhou(,) As String = New String(,) _
            {{"1", "食前"}, {"2", "食後"}, {"3", "食間"}, {"4", "食直前"}, {"5", "食直後"}, {"6", "○時間前"}, {"7", "○時間後"}, {"9", "他"}}

    ''' <summary>
    ''' 拡張用　服用法2から名称を得るための配列
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared m_strArrGaiyoJiten(,) As String = New String(,) _
            {{"01", "起床時"}, {"10", "朝時"}, {"20", "昼時"}, {"30", "夕時"}, _
             {"41", "就寝前"}, {"50", "毎食時"}, {"61", "必要時"}, {"62", "指定なし"}, {"99", "他"}}

    ''' <summary>
    ''' 拡張用　薬品コード種別から名称を得るための配列
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared m_strArrYakuType(,) As String = New String(,) _
            {{"1", "標準医薬品マスター基準(HOT)番号"}, {"2", "個別医薬品(YJ)コード"}, {"3", "薬価基準収載医薬品(厚労省)コード"}, {"4", "レセプト電算処理システム用コード"}, {"5", "ＪＡＮコード"}}
    ''' <summary>
    ''' 拡張用　患者区分コードから名称を得るための配列
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_strArrKubun(,) As String = New String(,) _
            {{"1", "定期薬"}, {"9", "その他"}}

    ''' <summary>
    ''' 拡張用　担当者権限コードから名称を得るための配列
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_strArrKengen(,) As String = New String(,) _
            {{"1", "権限レベル１"}, {"2", "権限レベル２"}, {"3", "権限レベル３"}, {"4", "権限レベル４"}, {"5", "権限レベル５"}}

    ''' <summary>
    ''' 拡張用　薬品コード種別から名称を得るための配列
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared m_strArrKusuriSbt(,) As String = New String(,) _
            {{"01", "内服薬", "(カプセル)", "1"}, {"51", "頓服薬(内)", "(カプセル)", "9"}, _
             {"02", "内服薬", "(口中錠)", "1"}, {"52", "頓服薬(内)", "(錠剤)", "9"}, _
             {"03", "内服薬", "(チュアブル錠)", "1"}, {"53", "頓服薬(内)", "(チュアブル錠)", "9"}, _
             {"04", "内服薬", "(発砲錠)", "1"}, {"54", "頓服薬(内)", "(発砲錠)", "9"}, _
             {"05", "内服薬", "(顆粒)", "1"}, {"55", "頓服薬(内)", "(顆粒)", "9"}, _
             {"0A", "内服薬", "(液状)", "1"}, {"5A", "頓服薬(内)", "(液状)", "9"}, _
             {"0B", "内服薬", "(粉剤)", "1"}, {"5B", "頓服薬(内)", "(粉剤)", "9"}, _
             {"1F", "内服薬", "(その他)", "1"}, {"5F", "頓服薬(内)", "(その他)", "9"}, _
             {"21", "外用薬", "(貼付薬)", "5"}, {"71", "頓服薬(外)", "(貼付薬)", "9"}, _
             {"22", "外用薬", "(塗布薬)", "5"}, {"72", "頓服薬(外)", "(塗布薬)", "9"}, _
             {"23", "外用薬", "(点眼薬)", "5"}, {"73", "頓服薬(外)", "(点眼薬)", "9"}, _
             {"24", "外用薬", "(点鼻薬)", "5"}, {"74", "頓服薬(外)", "(点鼻薬)", "9"}, _
             {"25", "外用薬", "(点耳薬)", "5"}, {"75", "頓服薬(外)", "(点耳薬)", "9"}, _
             {"2A", "外用薬", "(坐薬)", "5"}, {"7A", "頓服薬(外)", "(坐薬)", "9"}, _
             {"31", "外用薬", "(口腔用薬)", "5"}, {"81", "頓服薬(外)", "(口腔用薬)", "9"}, _
             {"32", "外用薬", "(吸入薬)", "5"}, {"82", "頓服薬(外)", "(吸入薬)", "9"}, _
             {"3F", "外用薬", "(その他)", "5"}, {"8F", "頓服薬(外)", "(その他)", "9"}}

    ''' <summary>
    ''' 拡張用　服用コード1から名称を得るための配列
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared m_strArrFukuyakuT(,) As String = New String(,) _
            {{"0", "起床", "0"}, _
             {"1", "朝", "1"}, _
             {"2", "昼", "1"}, _
             {"3", "夕", "1"}, _
             {"4", "就寝", "0"}, _
             {"5", "毎食", "1"}, _
             {"6", "", "1"}, _
             {"9", "他", "0"}}

    ''' <summary>
    ''' 拡張用　服用コード2から名称を得るための配列
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared m_strArrFukuyakuJ(,) As String = New String(,) _
            {{"0", "時", "0"}, _
             {"1", "食前", "0"}, _
             {"2", "食後", "0"}, _
             {"3", "食間", "0"}, _
             {"4", "食直前", "0"}, _
             {"5", "食直後", "0"}, _
             {"6", "時間前", "0"}, _
             {"7", "時間後", "0"}, _
             {"9", "他", "0"}}

    ''' <summary>
    ''' 拡張用　服用コード1から名称を得るための配列
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared m_strArrFukuyakuG(,) As String = New String(,) _
            {{"1", "必要時", "0"}, {"2", "指定なし", "0"}}

    ''' <summary>
    ''' The private constructor keeps the class from being instantiated, so every member is reached
    ''' through the class name.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' 患者区分コードから名称を得る関数
    ''' </summary>
    ''' <param name="strCode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function ConvKbnCodeToName(ByVal strCode As String) As String
        Dim byLen As Byte

        ' The last row index is the total element count divided by the column count, minus one.
        ' m_strArrKubun has 2 rows of 2 columns, so 4 / 2 - 1 = 1. The bound is held in a Byte, so
        ' it must stay within 0 to 255, and an empty table would give -1 and fail the conversion.
        byLen = (m_strArrKubun.Length / 2) - 1
        For i As Byte = 0 To byLen
            ' Codes are compared as whole strings, so "01" and "1" are different keys. VB treats a
            ' Nothing argument as "", which matches no row.
            If m_strArrKubun(i, 0) = strCode Then
                Return m_strArrKubun(i, 1)
            End If
        Next
        ' An unknown code falls through to an empty string instead of raising an exception.
        Return ""
    End Function

    ''' <summary>
    ''' 患者区分名称からコードを得る関数
    ''' </summary>
    ''' <param name="strName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function ConvKbnNameToCode(ByVal strName As String) As String
        Dim byLen As Byte

        ' This is the reverse of ConvKbnCodeToName over the same table: column 1 is compared and
        ' column 0 is returned, so "その他" gives "9".
        byLen = (m_strArrKubun.Length / 2) - 1
        For i As Byte = 0 To byLen
            If m_strArrKubun(i, 1) = strName Then
                Return m_strArrKubun(i, 0)
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' 権限コードから名称を得る関数
    ''' </summary>
    ''' <param name="strCode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function ConvKengenCodeToName(ByVal strCode As String) As String
        Dim byLen As Byte

        ' m_strArrKengen has five rows, so the bound is 10 / 2 - 1 = 4.
        byLen = (m_strArrKengen.Length / 2) - 1
        For i As Byte = 0 To byLen
            If m_strArrKengen(i, 0) = strCode Then
                Return m_strArrKengen(i, 1)
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' 権限名称からコードを得る関数
    ''' </summary>
    ''' <param name="strName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function ConvKengenNameToCode(ByVal strName As String) As String
        Dim byLen As Byte

        byLen = (m_strArrKengen.Length / 2) - 1
        For i As Byte = 0 To byLen
            ' The names in this table are all distinct, so this is the exact inverse of
            ' ConvKengenCodeToName: "権限レベル３" returns "3".
            If m_strArrKengen(i, 1) = strName Then
                Return m_strArrKengen(i, 0)
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' 薬剤種別コードから名称を得る関数
    ''' </summary>
    ''' <param name="strCode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function ConvKusuriSbtCodeToName(ByVal strCode As String) As String
        Dim byLen As Byte

        ' m_strArrKusuriSbt has four columns, hence the divisor 4: 32 rows give 128 / 4 - 1 = 31.
        ' Only columns 0 and 1 are read here. Column 2 holds the dosage form, and column 3 holds
        ' 1, 5 or 9, the same codes as the first column of m_strArrFukuSbt.
        byLen = (m_strArrKusuriSbt.Length / 4) - 1
        For i As Byte = 0 To byLen
            If m_strArrKusuriSbt(i, 0) = strCode Then
                ' Column 1 holds only the category name, so "02" and "0A" both return "内服薬". The
                ' form text in column 2 is not appended.
                Return m_strArrKusuriSbt(i, 1)
            End If
        Next
        Return ""

    End Function

    ''' <summary>
    ''' 薬剤種別名称からコードを得る関数
    ''' </summary>
    ''' <param name="strName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function ConvKusuriSbtNameToCode(ByVal strName As String) As String
        Dim byLen As Byte

        byLen = (m_strArrKusuriSbt.Length / 4) - 1
        For i As Byte = 0 To byLen
            ' Many rows share a name, so the first row in table order wins: "内服薬" returns "01",
            ' "頓服薬(内)" returns "51", "外用薬" returns "21" and "頓服薬(外)" returns "71".
            If m_strArrKusuriSbt(i, 1) = strName Then
                Return m_strArrKusuriSbt(i, 0)
            End If
        Next
        Return ""

    End Function

    ''' <summary>
    ''' 服用コード・服用時点コードから名称を得る関数
    ''' </summary>
    ''' <param name="strCode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function ConvFukuyakuJtnCodeToName(ByVal strCode As String) As String
        Dim byLen As Byte, strText As String

        byLen = (m_strArrFukuyakuT.Length / 3) - 1
        strText = ""
        For i As Byte = 0 To byLen
            ' Step 1 looks up the first character of strCode. Mid returns "" for an empty code,
            ' and "" matches no row.
            If m_strArrFukuyakuT(i, 0) = Mid(strCode, 1, 1) Then
                strText = m_strArrFukuyakuT(i, 1)
                ' A third-column flag of "0" means the first character alone is the whole name, so
                ' "0", "4" and "9" return at once. The second character is then ignored, so "40"
                ' returns "就寝".
                If m_strArrFukuyakuT(i, 2) = "0" Then
                    Return strText
                Else
                    ' Flag "1" (朝, 昼, 夕, 毎食 and the unnamed "6") needs a suffix from the second
                    ' character, so the scan stops and the text found so far is carried forward.
                    Exit For
                End If
            End If
        Next
        ' strText is empty either when the first character matched no row or when it matched "6",
        ' whose name is empty. Both cases read the second character from m_strArrFukuyakuG instead
        ' of m_strArrFukuyakuJ.
        If strText <> "" Then
            byLen = (m_strArrFukuyakuJ.Length / 3) - 1
            For i As Byte = 0 To byLen
                If m_strArrFukuyakuJ(i, 0) = Mid(strCode, 2, 1) Then
                    ' The second character appends a meal or time suffix: "12" gives "朝" & "食後" =
                    ' "朝食後", and "50" gives "毎食" & "時" = "毎食時".
                    strText = strText & m_strArrFukuyakuJ(i, 1)
                    ' Every row of m_strArrFukuyakuJ and m_strArrFukuyakuG has flag "0", so any
                    ' match returns immediately.
                    If m_strArrFukuyakuJ(i, 2) = "0" Then
                        Return strText
                    Else
                        Exit For
                    End If
                End If
            Next
        Else
            byLen = (m_strArrFukuyakuG.Length / 3) - 1
            For i As Byte = 0 To byLen
                If m_strArrFukuyakuG(i, 0) = Mid(strCode, 2, 1) Then
                    ' strText is empty here, so the result is the name from m_strArrFukuyakuG
                    ' alone: "61" gives "必要時" and "62" gives "指定なし". An unknown first character
                    ' followed by "1" gives "必要時" as well.
                    strText = strText & m_strArrFukuyakuG(i, 1)
                    If m_strArrFukuyakuG(i, 2) = "0" Then
                        Return strText
                    Else
                        Exit For
                    End If
                End If
            Next
        End If
        ' This is reached when the second character matches no row of the chosen table. That
        ' includes a one-character code, where Mid returns "", so "1" or "1X" return "" even
        ' though "朝" was found.
        Return ""

    End Function

    ''' <summary>
    ''' 医薬品区分から名称を得る関数
    ''' </summary>
    ''' <param name="strCode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function ConvYakuTypeCodeToName(ByVal strCode As String) As String
        Dim byLen As Byte

        ' This reads m_strArrYakuType, so "2" gives "個別医薬品(YJ)コード" and "5" gives "ＪＡＮコード".
        byLen = (m_strArrYakuType.Length / 2) - 1
        ' This uses the same first-match scan as the other CodeToName functions. The keys are the
        ' single digits "1" to "5", so "01" or "6" return "".
        For i As Byte = 0 To byLen
            If m_strArrYakuType(i, 0) = strCode Then
                Return m_strArrYakuType(i, 1)
            End If
        Next
        Return ""

    End Function

End Class
