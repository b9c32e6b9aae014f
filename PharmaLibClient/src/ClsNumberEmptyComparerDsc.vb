Imports System
Imports System.Collections.Generic
''' <summary>
''' 数値先頭空文字列比較
''' </summary>
''' <remarks></remarks>
Public Class ClsNumberEmptyComparerDsc
    Implements IComparer(Of String)

    ''' <summary>
    ''' 比較(降順にする必要があるもの)
    ''' </summary>
    ''' <param name="str1">比較対象文字列1</param>
    ''' <param name="str2">比較対象文字列2</param>
    ''' <returns>結果</returns>
    ''' <remarks></remarks>
    Private Function Compare(ByVal str1 As String, ByVal str2 As String) As Integer Implements System.Collections.Generic.IComparer(Of String).Compare
        ' Same extraction as the ascending comparer: the first digit run with an optional
        ' fraction, so "No.7" yields "7"; a minus sign is not captured.
        Dim regIsNumeric = New System.Text.RegularExpressions.Regex("\d+\.?\d*")
        Dim strNumeric1 As String = regIsNumeric.Match(str1).Value
        Dim dblNumeric1 As Decimal
        If strNumeric1 = "" Then
            ' A string with no digits gets Decimal.MinValue, so it falls below every numeric
            ' string; when the caller reverses the result for descending order, those strings land
            ' at the end.
            dblNumeric1 = Decimal.MinValue
        Else
            dblNumeric1 = Decimal.Parse(strNumeric1)
        End If
        Dim strNumeric2 As String = regIsNumeric.Match(str2).Value
        Dim dblNumeric2 As Decimal
        If strNumeric2 = "" Then
            dblNumeric2 = Decimal.MinValue
        Else
            dblNumeric2 = Decimal.Parse(strNumeric2)
        End If
        ' Returns -1 when the first number is smaller, the same sign rule as the ascending
        ' comparer; only where digit-less strings go differs.
        If dblNumeric1 = dblNumeric2 Then
            Return 0
        ElseIf dblNumeric1 < dblNumeric2 Then
            Return -1
        Else
            Return 1
        End If
    End Function

End Class
