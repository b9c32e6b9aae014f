''' <summary>
''' Converts database values, yyyyMMdd and HHmmss strings, images and numbers into what the
''' application uses: strings, DateTime values, Japanese-era date text, Base64 text and numeric
''' format strings. The date helpers check digit counts with regular expressions, then build a
''' string with separators for DateTime.Parse. GetWarekiFromStr chains ConvertDate into
''' GetWarekiFromDate. Most invalid input raises exceptions, but ConvForGcNumber returns Nothing and
''' GetWarekiFromDate returns an empty string instead.
''' </summary>
Public Module ConvertModule
    ''' <summary>
    ''' DB 値を文字列に変換する
    ''' </summary>
    Public Function ConvertStr(obj As Object, Optional strCaseNull As String = "") As String
        ' DBNull and Nothing both map to the caller's default, which is an empty string unless one
        ' is given.
        If IsDBNull(obj) OrElse IsNothing(obj) Then Return strCaseNull

        ' IsNumeric also accepts numeric strings, so "12" returns here. Any type other than
        ' numeric, Boolean or String (for example a Date) falls through to the exception.
        If IsNumeric(obj) Then Return obj.ToString()
        If TypeOf obj Is Boolean Then Return obj.ToString()
        If TypeOf obj Is System.String Then Return CStr(obj)

        '-- 引数不正時はExceptionスロー
        Throw New System.ArgumentException()
    End Function

    ''' <summary>
    ''' 日付文字列からDateTime型に変換する
    ''' </summary>
    ''' <param name="strDate">日付文字列（YYYYMMDD型）</param>
    ''' <returns>変換済の日付</returns>
    Public Function ConvertDate(strDate As String) As DateTime
        Dim strRegEx As String = "^\d{8}$"
        Dim reg = New System.Text.RegularExpressions.Regex(strRegEx)

        If Not reg.IsMatch(strDate) Then
            Throw New System.ArgumentException("""" & strDate & """ が、yyyyMMddの書式になっていません")
        End If

        ' Appending four zeros makes a 12-digit number that the format pattern splits with
        ' separators: "20240131" becomes 202401310000 and then "2024/01/31 00:00". The regex
        ' checks only the digit count, so an impossible date such as month 13 reaches Parse and
        ' throws there.
        Return DateTime.Parse(Format(CDbl(strDate & "0000"), "0000/00/00 00:00"))
    End Function

    ''' <summary>
    ''' 日付・時間文字列からDateTime型に変換する
    ''' </summary>
    ''' <param name="strDate">日付文字列（YYYYMMDD型）</param>
    ''' <param name="strTime">時間文字列（HHMMSS型）</param>
    ''' <returns>変換済の日付</returns>
    Public Function ConvertDateTime(strDate As String, strTime As String) As DateTime

        Dim strRegEx As String = "^\d{8}$"
        Dim reg = New System.Text.RegularExpressions.Regex(strRegEx)
        If Not reg.IsMatch(strDate) Then
            Throw New System.ArgumentException("""" & strDate & """ が、yyyyMMddの書式になっていません")
        End If

        strRegEx = "^\d{6}$"
        Dim regTime = New System.Text.RegularExpressions.Regex(strRegEx)
        If Not regTime.IsMatch(strTime) Then
            Throw New System.ArgumentException("""" & strTime & """ が、hhmmssの書式になっていません")
        End If

        ' Same technique with 14 digits: "20240131" and "235959" give "2024/01/31 23:59:59".
        Return DateTime.Parse(Format(CDbl(strDate & strTime), "0000/00/00 00:00:00"))
    End Function

    ''' <summary>
    ''' お問い合わせ番号に変換する
    ''' </summary>
    Public Function ConvForGcNumber(obj As Object) As Object
        ' Returns Object so that non-numeric input can be passed on as Nothing instead of a zero
        ' Decimal.
        If IsNumeric(obj) Then Return CDec(obj)
        Return Nothing
    End Function

    ''' <summary>
    ''' 画像をBase64に変換する
    ''' </summary>
    Public Function ConvBase64FromImg(img As Image, Optional ByVal objImgFormat As System.Drawing.Imaging.ImageFormat = Nothing) As String
        ' JPEG is used when no format is given.
        If objImgFormat Is Nothing Then objImgFormat = Drawing.Imaging.ImageFormat.Jpeg

        Dim mst = New System.IO.MemoryStream()
        img.Save(mst, objImgFormat)
        Dim binary As Byte() = mst.ToArray()
        mst.Close()

        Dim base64 As String = ""
        If binary IsNot Nothing Then
            base64 = Convert.ToBase64String(binary)
        End If
        Return base64
    End Function

    ''' <summary>
    ''' 和暦を取得
    ''' </summary>
    ''' <param name="dteDate">変換対象の日付</param>
    ''' <returns>変換後の文字列</returns>
    Public Function GetWarekiFromDate(dteDate As Date) As String
        Dim cultureJP = New System.Globalization.CultureInfo("ja-JP")
        Dim japaniseCal = New System.Globalization.JapaneseCalendar
        cultureJP.DateTimeFormat.Calendar = japaniseCal

        '和暦文字列の作成
        Try
            ' gg is the era name and yy the year within the era, both taken from the Japanese
            ' calendar assigned above.
            Return dteDate.ToString("ggyy年MM月dd日", cultureJP)
        Catch ex As Exception
            ' A date the Japanese calendar cannot represent fails while formatting and yields an
            ' empty string rather than an exception.
            Return ""
        End Try

    End Function


    ''' <summary>
    ''' 和暦を取得（文字列指定）
    ''' </summary>
    ''' <param name="strDate">変換対象者の文字列（yyyyMMdd）</param>
    ''' <returns>変換後の文字列</returns>
    Public Function GetWarekiFromStr(strDate As String) As String
        ' Format errors raised by ConvertDate are not caught here and reach the caller.
        Return ConvertModule.GetWarekiFromDate(ConvertDate(strDate))
    End Function

    ''' <summary>
    ''' 最大金額を加味した数値書式を取得
    ''' </summary>
    ''' <param name="decMaxNum">最大数値</param>
    ''' <returns>数値書式</returns>
    Public Function GetMaxNumStrFormat(decMaxNum As Decimal, nSyosuPos As Integer) As String

        '整数部だけフォーマットを決定する
        Dim strBase As String
        ' Every digit of the floored integer part becomes # and the group commas are kept, so
        ' 12345.67 gives "12,345" and then "##,###".
        strBase = System.Text.RegularExpressions.Regex.Replace(Math.Floor(decMaxNum).ToString("#,##0"), "\d", "#")
        ' The last # becomes 0 so that zero still prints a digit: "##,###" becomes "##,##0", and
        ' with two decimal places the result is "##,##0.00".
        strBase = System.Text.RegularExpressions.Regex.Replace(strBase, "#$", "0")

        '小数点が必要な場合は末尾0詰めで小数点以下を追加する
        If nSyosuPos > 0 Then strBase = strBase & "." & New String("0"c, nSyosuPos)
        Return strBase

    End Function

    ''' <summary>
    ''' Base64から画像を生成する
    ''' </summary>
    Public Function GetImageFromBase64(strBase64 As String) As Image
        ' Invalid Base64 text throws here, before any image conversion.
        Dim binary As Byte() = Convert.FromBase64String(strBase64)
        Dim ic = New System.Drawing.ImageConverter()
        Return CType(ic.ConvertFrom(binary), Image)
    End Function

End Module
