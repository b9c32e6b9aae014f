Imports System
Imports System.Collections.Generic
''' <summary>
''' 空文字列末尾比較
''' </summary>
''' <remarks></remarks>
Public Class ClsStringEmptyComparer
    Implements IComparer(Of String)

    ''' <summary>
    ''' 比較(空文字列は昇順の末尾にする)
    ''' </summary>
    ''' <param name="str1">比較対象文字列1</param>
    ''' <param name="str2">比較対象文字列2</param>
    ''' <returns>結果</returns>
    ''' <remarks></remarks>
    Private Function Compare(ByVal str1 As String, ByVal str2 As String) As Integer Implements System.Collections.Generic.IComparer(Of String).Compare
        ' Nothing and "" are treated alike, both follow every non-empty string, and two of them
        ' compare as equal. Compare is Private, so it is reachable only through IComparer(Of
        ' String).
        Dim bEmpty1 As Boolean = String.IsNullOrEmpty(str1)
        Dim bEmpty2 As Boolean = String.IsNullOrEmpty(str2)
        If bEmpty1 AndAlso bEmpty2 Then
            Return 0
        ElseIf bEmpty1 Then
            Return 1
        ElseIf bEmpty2 Then
            Return -1
        Else
            ' Ordinal order compares UTF-16 code units without culture rules, so "B" (&H42) sorts
            ' before "a" (&H61).
            Return String.CompareOrdinal(str1, str2)
        End If

    End Function

End Class
