''' <summary>
''' 文字列関数
''' </summary>
Public Module StringFunctions

    ''' <summary>
    ''' 左から指定文字数を取り出す（文字数が足りない時はそのまま）
    ''' </summary>
    ''' <param name="strValue">対象（数値も文字列として扱う）</param>
    ''' <param name="nLen">文字数</param>
    Public Function LeftTrim(ByVal strValue As String, ByVal nLen As Integer) As String
        ' Left returns the whole string when nLen exceeds its length, returns "" for Nothing, and
        ' throws ArgumentException for a negative nLen.
        Return Microsoft.VisualBasic.Left(strValue, nLen)
    End Function

    ''' <summary>
    ''' 右から指定文字数を取り出す（文字数が足りない時はそのまま）
    ''' </summary>
    Public Function RightTrim(ByVal strValue As String, ByVal nLen As Integer) As String
        ' Right behaves like Left from the other end: whole string when short, "" for Nothing, and
        ' an exception for a negative count.
        Return Microsoft.VisualBasic.Right(strValue, nLen)
    End Function

    ''' <summary>
    ''' Like 式で特別な意味を持つ文字を [] で囲む
    ''' </summary>
    Public Function EscapeLikeValue(ByVal strValue As String) As String
        Dim sb As New System.Text.StringBuilder()
        ' strValue must not be Nothing, because the loop enumerates it directly.
        For Each c As Char In strValue
            Select Case c
                ' Each listed character is wrapped in brackets so it matches literally. For
                ' example, "10%[a]" becomes "10[%][[]a[]]".
                Case "*"c, "%"c, "["c, "]"c
                    sb.Append("[").Append(c).Append("]")
                Case Else
                    sb.Append(c)
            End Select
        Next
        Return sb.ToString()
    End Function

End Module
