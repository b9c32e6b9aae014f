Imports Newtonsoft.Json.Linq

''' <summary>
''' 値の変換関数（画面・Web API のデータ用）
''' </summary>
Public Module ConvertFunctions

    ''' <summary>
    ''' 任意の値を文字列に変換する
    ''' </summary>
    ''' <param name="objValue">変換対象（DB値、JSONの値、コンボボックスの値など）</param>
    ''' <param name="strDefault">Nothing・DBNull・JSONのnull の時の値</param>
    Public Function ConvStr(ByVal objValue As Object, Optional ByVal strDefault As String = "") As String
        ' JSONの値は中身の値で変換する（null は Nothing になる）
        If TypeOf objValue Is JValue Then objValue = DirectCast(objValue, JValue).Value

        Try
            ' The JValue was unwrapped above, so a JSON null reaches this call as Nothing and gets
            ' strDefault.
            Return ConvertModule.ConvertStr(objValue, strDefault)
        Catch ex As ArgumentException
            ' 数値・真偽値・文字列以外（日付など）は既定の文字列表現にする
            Return objValue.ToString()
        End Try
    End Function

    ''' <summary>
    ''' 日付文字列（yyyyMMdd）を日付に変換する
    ''' </summary>
    Public Function ConvdateStringToDate(ByVal strDate As String) As Date
        Return ConvertModule.ConvertDate(strDate)
    End Function

    ''' <summary>
    ''' 日付文字列（yyyyMMdd）を和暦の文字列に変換する
    ''' </summary>
    ''' <param name="strDate">日付文字列（yyyyMMdd）</param>
    ''' <param name="bYearOnly">True：年まで（ggyy年）</param>
    ''' <param name="bYearMonth">True：年月まで（ggyy年MM月）</param>
    ''' <returns>和暦の文字列。和暦の範囲外は空文字</returns>
    Public Function ConvWarekiYear(ByVal strDate As String, ByVal bYearOnly As Boolean, ByVal bYearMonth As Boolean) As String
        ' When both flags are False, the full date is converted. When both are True, bYearOnly
        ' wins, because the format below tests it first.
        If Not bYearOnly AndAlso Not bYearMonth Then
            Return ConvertModule.GetWarekiFromStr(strDate)
        End If

        ' A new ja-JP culture is made on each call and given the Japanese calendar, so "gg" prints
        ' the era name. For example, 20240105 with bYearMonth gives "令和06年01月".
        Dim cultureJP = New System.Globalization.CultureInfo("ja-JP")
        cultureJP.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
        Try
            Return ConvertModule.ConvertDate(strDate).ToString(If(bYearOnly, "ggyy年", "ggyy年MM月"), cultureJP)
        Catch ex As ArgumentOutOfRangeException
            ' Dates outside the Japanese calendar's supported range throw while formatting and
            ' come back as an empty string.
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' 日付（または日付文字列）から区切り文字を除いた yyyyMMdd の文字列にする
    ''' </summary>
    Public Function RemvdateStringSep(ByVal objDate As Object) As String
        If TypeOf objDate Is Date Then
            ' A Date value is formatted directly, without going through a string.
            Return Format(CDate(objDate), "yyyyMMdd")
        End If
        ' 文字列は "/", "-", "." と空白を取り除く（例：2024/01/05 → 20240105）
        Return System.Text.RegularExpressions.Regex.Replace(ConvStr(objDate, ""), "[/\-\.\s]", "")
    End Function

    ''' <summary>
    ''' Boolean を数値文字列（True："1"、False："0"）に変換する
    ''' </summary>
    Public Function ConvBooleanToNum(ByVal bValue As Boolean) As String
        Return If(bValue, "1", "0")
    End Function

    ''' <summary>
    ''' 数値文字列を Boolean に変換する（0・空 以外は True）
    ''' </summary>
    Public Function ConvNumToBoolean(ByVal strNum As String) As Boolean
        ' Val reads the leading number. For example, "1" and "2" give True, while "abc" and ""
        ' give 0, which is False; Nothing becomes "0" through the default and also gives False.
        Return Val(ConvStr(strNum, "0")) <> 0
    End Function

End Module
