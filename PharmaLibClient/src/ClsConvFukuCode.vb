''' <summary>
''' Holds fixed code-to-name tables for dosing and drug codes as shared string arrays, and converts
''' between codes and display names by linear search. Each lookup scans rows from the top and
''' returns the first match, or "" when nothing matches, so a code or name that appears twice
''' resolves to the earlier row. The timing conversion combines tables: the first character of a
''' two-character code selects a base name and the second selects a suffix or a stand-alone name.
''' Every field and function is Shared and the constructor is private, so the class is used without
''' instances.
''' </summary>
Public Class ClsConvFukuCode

    ''' <summary>
    ''' Rows are (code, name); no conversion function in this class reads this table, so it is
    ''' reached only through the Public field.
    ''' </summary>
    Public Shared m_strArrFukuSbt(,) As String = {
                                     {"1", "内服薬"},
                                     {"5", "外用薬"},
                                     {"9", "頓服薬"}
                                 }

    ''' <summary>
    ''' Same (code, name) layout; codes run 1 to 6 and then jump to 9.
    ''' </summary>
    Public Shared m_strArrTonpukuSbt(,) As String = {
                                     {"1", "内服"},
                                     {"2", "貼用"},
                                     {"3", "塗布"},
                                     {"4", "点薬"},
                                     {"5", "坐薬"},
                                     {"6", "吸入"},
                                     {"9", "他"}
                                 }

    ''' <summary>
    ''' Codes 1 to 7 and 9 match the first column of m_strArrFukuyakuJ, whose names for 6 and 7 drop
    ''' the ○ placeholder used here.
    ''' </summary>
    Public Shared m_strArrFukuhou(,) As String = {
                                     {"1", "食前"},
                                     {"2", "食後"},
                                     {"3", "食間"},
                                     {"4", "食直前"},
                                     {"5", "食直後"},
                                     {"6", "○時間前"},
                                     {"7", "○時間後"},
                                     {"9", "他"}
                                 }

    ''' <summary>
    ''' These two-character codes have the form ConvFukuyakuJtnCodeToName takes apart, e.g. "10" is
    ''' 朝時, which that function builds from 朝 plus 時, and "50" gives 毎食 plus 時.
    ''' </summary>
    Public Shared m_strArrGaiyoJiten(,) As String = {
                                     {"01", "起床時"},
                                     {"10", "朝時"},
                                     {"20", "昼時"},
                                     {"30", "夕時"},
                                     {"41", "就寝前"},
                                     {"50", "毎食時"},
                                     {"61", "必要時"},
                                     {"62", "指定なし"},
                                     {"99", "他"}
                                 }

    ''' <summary>
    ''' The only table read by ConvYakuTypeCodeToName; codes 1 to 5 name the drug-code system a
    ''' value belongs to.
    ''' </summary>
    Public Shared m_strArrYakuType(,) As String = {
                                     {"1", "標準医薬品マスター基準(HOT)番号"},
                                     {"2", "個別医薬品(YJ)コード"},
                                     {"3", "薬価基準収載医薬品(厚労省)コード"},
                                     {"4", "レセプト電算処理システム用コード"},
                                     {"5", "ＪＡＮコード"}
                                }

    ''' <summary>
    ''' Private, so callers reach it only through ConvKbnCodeToName and ConvKbnNameToCode.
    ''' </summary>
    Private Shared m_strArrKubun(,) As String = {
                                     {"1", "定期薬"},
                                     {"9", "その他"}
                                 }

    ''' <summary>
    ''' Private, so callers reach it only through ConvKengenCodeToName and ConvKengenNameToCode.
    ''' </summary>
    Private Shared m_strArrKengen(,) As String = {
                                     {"1", "権限レベル１"},
                                     {"2", "権限レベル２"},
                                     {"3", "権限レベル３"},
                                     {"4", "権限レベル４"},
                                     {"5", "権限レベル５"}
                                 }

    ''' <summary>
    ''' 4列ある(薬の種類コード|第１階層(大項目)｜第２階層(中項目)｜第３階層(小項目)) 
    ''' </summary>
    Public Shared m_strArrKusuriSbt(,) As String = { _
                                    {"01", "内服薬", "(カプセル)", "1"}, _
                                    {"51", "頓服薬(内)", "(カプセル)", "9"}, _
                                    {"02", "内服薬", "(口中錠)", "1"}, _
                                    {"52", "頓服薬(内)", "(錠剤)", "9"}, _
                                    {"03", "内服薬", "(チュアブル錠)", "1"}, _
                                    {"53", "頓服薬(内)", "(チュアブル錠)", "9"}, _
                                    {"04", "内服薬", "(発砲錠)", "1"}, _
                                    {"54", "頓服薬(内)", "(発砲錠)", "9"}, _
                                    {"05", "内服薬", "(顆粒)", "1"}, _
                                    {"55", "頓服薬(内)", "(顆粒)", "9"}, _
                                    {"0A", "内服薬", "(液状)", "1"}, _
                                    {"5A", "頓服薬(内)", "(液状)", "9"}, _
                                    {"0B", "内服薬", "(粉剤)", "1"}, _
                                    {"5B", "頓服薬(内)", "(粉剤)", "9"}, _
                                    {"1F", "内服薬", "(その他)", "1"}, _
                                    {"5F", "頓服薬(内)", "(その他)", "9"}, _
                                    {"21", "外用薬", "(貼付薬)", "1"}, _
                                    {"71", "頓服薬(外)", "(貼付薬)", "9"}, _
                                    {"22", "外用薬", "(塗布薬)", "1"}, _
                                    {"72", "頓服薬(外)", "(塗布薬)", "9"}, _
                                    {"23", "外用薬", "(点眼薬)", "1"}, _
                                    {"73", "頓服薬(外)", "(点眼薬)", "9"}, _
                                    {"24", "外用薬", "(点鼻薬)", "1"}, _
                                    {"74", "頓服薬(外)", "(点鼻薬)", "9"}, _
                                    {"25", "外用薬", "(点耳薬)", "1"}, _
                                    {"75", "頓服薬(外)", "(点耳薬)", "9"}, _
                                    {"2A", "外用薬", "(坐薬)", "1"}, _
                                    {"7A", "頓服薬(外)", "(坐薬)", "9"}, _
                                    {"31", "外用薬", "(口腔用薬)", "1"}, _
                                    {"81", "頓服薬(外)", "(口腔用薬)", "9"}, _
                                    {"32", "外用薬", "(吸入薬)", "1"}, _
                                    {"82", "頓服薬(外)", "(吸入薬)", "9"}, _
                                    {"3F", "外用薬", "(その他)", "1"}, _
                                    {"8F", "頓服薬(外)", "(その他)", "9"} _
                                 }

    ''' <summary>
    ''' 3列ある。(頓服薬コード | 名称 | サンプルの最後の値を返すとき "0"に設定。 )
    ''' </summary>
    Public Shared m_strArrFukuyakuT(,) As String = { _
                                    {"0", "起床", "0"}, _
                                    {"1", "朝", "1"}, _
                                    {"2", "昼", "1"}, _
                                    {"3", "夕", "1"}, _
                                    {"4", "就寝", "0"}, _
                                    {"5", "毎食", "1"}, _
                                    {"6", "", "1"}, _
                                    {"9", "他", "0"} _
                                 }

    ''' <summary>
    ''' Suffix table for the second character when the first character produced a name; the third
    ''' column is "0" in every row, so any match ends the conversion.
    ''' </summary>
    Public Shared m_strArrFukuyakuJ(,) As String = { _
                                    {"0", "時", "0"}, _
                                    {"1", "食前", "0"}, _
                                    {"2", "食後", "0"}, _
                                    {"3", "食間", "0"}, _
                                    {"4", "食直前", "0"}, _
                                    {"5", "食直後", "0"}, _
                                    {"6", "時間前", "0"}, _
                                    {"7", "時間後", "0"}, _
                                    {"9", "他", "0"} _
                                 }

    ''' <summary>
    ''' Table for the second character when the first character produced no name; "1" and "2" give
    ''' the same names as codes 61 and 62 in m_strArrGaiyoJiten.
    ''' </summary>
    Public Shared m_strArrFukuyakuG(,) As String = { _
                                    {"1", "必要時", "0"}, _
                                    {"2", "指定なし", "0"} _
                                 }

    ''' <summary>
    ''' Private so no instance can be created from outside; every member is reached through the
    ''' class name.
    ''' </summary>
    Private Sub New()
        '何もせん。使う用ない
    End Sub

    ''' <summary>
    ''' Scans m_strArrKubun for an exact match in the code column and returns the name, e.g. "9"
    ''' gives その他; any other input gives "".
    ''' </summary>
    Public Shared Function ConvKbnCodeToName(strCode As String) As String
        ' Length counts every element of the 2D array, so halving it gives the row count: 4
        ' elements give 2 rows, indices 0 and 1.
        For nIdx As Byte = 0 To m_strArrKubun.Length / 2 - 1
            If m_strArrKubun(nIdx, 0) = strCode Then
                Return m_strArrKubun(nIdx, 1)
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Inverse of ConvKbnCodeToName: matches the name column and returns the code, e.g. 定期薬 gives
    ''' "1".
    ''' </summary>
    Public Shared Function ConvKbnNameToCode(strName As String) As String
        For nIdx As Byte = 0 To m_strArrKubun.Length / 2 - 1
            If m_strArrKubun(nIdx, 1) = strName Then
                Return m_strArrKubun(nIdx, 0)
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Same scan over m_strArrKengen, e.g. "3" gives 権限レベル３ and "6" gives "".
    ''' </summary>
    Public Shared Function ConvKengenCodeToName(strCode As String) As String
        For nIdx As Byte = 0 To m_strArrKengen.Length / 2 - 1
            If m_strArrKengen(nIdx, 0) = strCode Then
                Return m_strArrKengen(nIdx, 1)
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Inverse of ConvKengenCodeToName: matches the name column, e.g. 権限レベル２ gives "2".
    ''' </summary>
    Public Shared Function ConvKengenNameToCode(strName As String) As String
        For nIdx As Byte = 0 To m_strArrKengen.Length / 2 - 1
            If m_strArrKengen(nIdx, 1) = strName Then
                Return m_strArrKengen(nIdx, 0)
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Returns only the first-level name in column 1, so "01" and "02" both give 内服薬 and the form
    ''' in column 2 is dropped.
    ''' </summary>
    Public Shared Function ConvKusuriSbtCodeToName(strCode As String) As String
        ' Divided by 4 because each row has four columns: 136 elements give 34 rows.
        For nIdx As Byte = 0 To m_strArrKusuriSbt.Length / 4 - 1
            If m_strArrKusuriSbt(nIdx, 0) = strCode Then
                Return m_strArrKusuriSbt(nIdx, 1)
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Many rows share one first-level name, so the first such row wins: 内服薬 gives "01", 外用薬 gives
    ''' "21" and 頓服薬(内) gives "51".
    ''' </summary>
    Public Shared Function ConvKusuriSbtNameToCode(strName As String) As String
        For nIdx As Byte = 0 To m_strArrKusuriSbt.Length / 4 - 1
            If m_strArrKusuriSbt(nIdx, 1) = strName Then
                Return m_strArrKusuriSbt(nIdx, 0)
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Builds a timing name from a two-character code; the result is either one table name, a base
    ''' name plus suffix, or "" when the needed character matches nothing.
    ''' </summary>
    Public Shared Function ConvFukuyakuJtnCodeToName(strCode As String) As String
        Dim strBuff As String = ""
        For nIdx As Byte = 0 To m_strArrFukuyakuT.Length / 3 - 1
            ' Mid is 1-based, so this reads the first character; a missing character comes back as
            ' "" and matches no non-empty code.
            If m_strArrFukuyakuT(nIdx, 0) = Mid(strCode, 1, 1) Then
                strBuff = m_strArrFukuyakuT(nIdx, 1)
                ' A "0" flag marks a time that takes no suffix: first characters "0", "4" and "9"
                ' return 起床, 就寝 or 他 whatever the second character is.
                If m_strArrFukuyakuT(nIdx, 2) = "0" Then
                    Return strBuff
                End If
                ' Flag "1" keeps the name and stops scanning so the second character can add a
                ' suffix.
                Exit For
            End If
        Next
        ' A non-empty name means a flagged row matched; e.g. "12" has 朝 here and gets 食後 appended
        ' below, giving 朝食後.
        If strBuff <> "" Then
            For nIdx As Byte = 0 To m_strArrFukuyakuJ.Length / 3 - 1
                If m_strArrFukuyakuJ(nIdx, 0) = Mid(strCode, 2, 1) Then
                    strBuff += m_strArrFukuyakuJ(nIdx, 1)
                    If m_strArrFukuyakuJ(nIdx, 2) = "0" Then
                        Return strBuff
                    End If
                    Exit For
                End If
            Next
        Else
            ' No base name, either because the first character matched no row or matched the row
            ' whose name is empty, so the second character is read on its own: "61" gives 必要時 and
            ' "62" gives 指定なし.
            For nIdx As Byte = 0 To m_strArrFukuyakuG.Length / 3 - 1
                If m_strArrFukuyakuG(nIdx, 0) = Mid(strCode, 2, 1) Then
                    strBuff += m_strArrFukuyakuG(nIdx, 1)
                    If m_strArrFukuyakuG(nIdx, 2) = "0" Then
                        Return strBuff
                    End If
                    Exit For
                End If
            Next
        End If

        ' Reached only when the second character matched no row in the table chosen above, e.g.
        ' "18" or "63"; a base name found earlier is discarded.
        Return ""
    End Function

    ''' <summary>
    ''' Looks up m_strArrYakuType. Example: "5" gives ＪＡＮコード, and an unknown code gives "".
    ''' </summary>
    Public Shared Function ConvYakuTypeCodeToName(strCode As String) As String
        ' Two columns per row, so 10 elements give 5 rows.
        For nIdx As Byte = 0 To m_strArrYakuType.Length / 2 - 1
            If m_strArrYakuType(nIdx, 0) = strCode Then
                Return m_strArrYakuType(nIdx, 1)
            End If
        Next
        Return ""
    End Function
End Class
