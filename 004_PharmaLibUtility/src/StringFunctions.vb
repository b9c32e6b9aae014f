''' <summary>
''' 文字列の切り出し関数
''' </summary>
Public Module StringFunctions

    ''' <summary>
    ''' 左から指定文字数を取り出す（文字数が足りない時はそのまま）
    ''' </summary>
    ''' <param name="strValue">対象（数値も文字列として扱う）</param>
    ''' <param name="nLen">文字数</param>
    Public Function LeftTrim(ByVal strValue As String, ByVal nLen As Integer) As String
        Return Microsoft.VisualBasic.Left(strValue, nLen)
    End Function

    ''' <summary>
    ''' 右から指定文字数を取り出す（文字数が足りない時はそのまま）
    ''' </summary>
    Public Function RightTrim(ByVal strValue As String, ByVal nLen As Integer) As String
        Return Microsoft.VisualBasic.Right(strValue, nLen)
    End Function

End Module
