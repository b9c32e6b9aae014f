''' <summary>
''' 計算関数
''' </summary>
Public Module CalcFunctions

    ''' <summary>
    ''' 満年齢を求める（基準日が誕生日の前なら1つ引く。生年月日が基準日より後なら負になる）
    ''' </summary>
    ''' <param name="dteBirth">生年月日（GcDate.Value の Date? も受ける）</param>
    ''' <param name="dteBase">基準日</param>
    Public Function GetAge(ByVal dteBirth As Date?, ByVal dteBase As Date?) As Integer
        Dim dteB As Date = dteBirth.Value.Date
        Dim dteT As Date = dteBase.Value.Date
        Dim nAge As Integer = dteT.Year - dteB.Year
        If dteT.Month < dteB.Month OrElse (dteT.Month = dteB.Month AndAlso dteT.Day < dteB.Day) Then
            nAge -= 1
        End If
        Return nAge
    End Function

End Module
