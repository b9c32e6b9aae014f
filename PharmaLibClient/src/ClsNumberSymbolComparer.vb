''' <summary>
''' 記号表現比較
''' </summary>
''' <remarks></remarks>
Public Class ClsNumberSymbolComparer
    Implements IComparer(Of String)

    ''' <summary>
    ''' 比較
    ''' </summary>
    ''' <param name="str1">比較対象文字列1</param>
    ''' <param name="str2">比較対象文字列2</param>
    ''' <returns>結果</returns>
    ''' <remarks></remarks>
    Public Function Compare(ByVal str1 As String, ByVal str2 As String) As Integer Implements System.Collections.Generic.IComparer(Of String).Compare

        Dim dblNumeric1 As Decimal
        ' The whole string must be "-", empty, or a complete decimal; text such as "12mg" makes
        ' Decimal.Parse throw FormatException. Because VB string comparison treats Nothing as "",
        ' a Nothing argument takes the empty branch.
        Select Case str1
            Case "-"
                ' "-" maps to the lowest value and "" to the highest, so ascending order gives
                ' "-", then the numbers, then the blanks.
                dblNumeric1 = Decimal.MinValue
            Case ""
                dblNumeric1 = Decimal.MaxValue
            Case Else
                dblNumeric1 = Decimal.Parse(str1)
        End Select

        Dim dblNumeric2 As Decimal
        Select Case str2
            Case "-"
                dblNumeric2 = Decimal.MinValue
            Case ""
                dblNumeric2 = Decimal.MaxValue
            Case Else
                dblNumeric2 = Decimal.Parse(str2)
        End Select

        ' For example, "-" against "3" compares Decimal.MinValue with 3 and returns -1.
        If dblNumeric1 = dblNumeric2 Then
            Return 0
        ElseIf dblNumeric1 < dblNumeric2 Then
            Return -1
        Else
            Return 1
        End If
    End Function

End Class
