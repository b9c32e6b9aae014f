''' <summary>
''' 服薬状態記号比較
''' </summary>
''' <remarks>凡例の順（服薬〇/◎、内服済●/▲、中止×）に並べ、記号のない（空の）ものは最後にする</remarks>
Public Class ClsFukuyakuComparer
    Implements IComparer(Of String)

    ''' <summary>並び順（"○"は"〇"と同じ扱い）</summary>
    Private Shared ReadOnly m_strArrOrder() As String = {"〇", "○", "◎", "●", "▲", "×"}

    ''' <summary>
    ''' 比較
    ''' </summary>
    ''' <param name="str1">比較対象文字列1</param>
    ''' <param name="str2">比較対象文字列2</param>
    ''' <returns>結果</returns>
    Public Function Compare(ByVal str1 As String, ByVal str2 As String) As Integer Implements System.Collections.Generic.IComparer(Of String).Compare
        ' Ranks decide the order first: "〇"/"○" are 0, other table symbols are their index (◎ 2, ●
        ' 3, ▲ 4, × 5), unknown text is 6 and null or empty is Integer.MaxValue; for example "◎"
        ' against "" gives 2 against MaxValue, so "◎" comes first.
        Dim nRank1 As Integer = GetRank(str1)
        Dim nRank2 As Integer = GetRank(str2)
        If nRank1 <> nRank2 Then Return nRank1.CompareTo(nRank2)
        ' 記号表にない値同士は文字列順（空は最後）
        Return String.CompareOrdinal(str1, str2)
    End Function

    Private Shared Function GetRank(str As String) As Integer
        If String.IsNullOrEmpty(str) Then Return Integer.MaxValue
        Select Case str
            ' "○" is index 1 in the table, so this case is what makes it tie with "〇" at rank 0
            ' instead of sorting between "〇" and "◎".
            Case "〇", "○" : Return 0
        End Select
        Dim nIdx As Integer = Array.IndexOf(m_strArrOrder, str)
        ' 記号表にない値は記号の後、空の前
        If nIdx < 0 Then Return m_strArrOrder.Length
        Return nIdx
    End Function

End Class
