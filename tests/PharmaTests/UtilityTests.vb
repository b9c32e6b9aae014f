Imports Xunit
Imports PharmaLibUtility

''' <summary>004 ConvertModule と 001 WebApiServerFunctions のルール</summary>
Public Class UtilityTests

    <Fact>
    Public Sub ConvertDate_AcceptsYyyyMMddAndRejectsOtherInput()
        Assert.Equal(New Date(2026, 12, 15), ConvertModule.ConvertDate("20261215"))
        ' The two inputs with the wrong shape, "2026/12/15" and the seven-digit "2026121", give
        ' ArgumentException. "20261345" has the right shape but month 13, so it gives
        ' FormatException instead; the shape is checked before the value is parsed.
        Assert.Throws(Of ArgumentException)(Function() ConvertModule.ConvertDate("2026/12/15"))
        Assert.Throws(Of ArgumentException)(Function() ConvertModule.ConvertDate("2026121"))
        Assert.Throws(Of FormatException)(Function() ConvertModule.ConvertDate("20261345"))
    End Sub

    <Fact>
    Public Sub ConvertDateTime_AcceptsDateAndTimeAndRejectsBadTime()
        ' "090507" becomes 09:05:07. A four-digit time, or a date containing separators, gives
        ' ArgumentException.
        Assert.Equal(New Date(2026, 12, 15, 9, 5, 7), ConvertModule.ConvertDateTime("20261215", "090507"))
        Assert.Throws(Of ArgumentException)(Function() ConvertModule.ConvertDateTime("20261215", "0905"))
        Assert.Throws(Of ArgumentException)(Function() ConvertModule.ConvertDateTime("2026-12-15", "090507"))
    End Sub

    <Fact>
    Public Sub GetMaxNumStrFormat_FollowsIntegerDigitsAndDecimals()
        ' 12345.6 has five integer digits, and 0 decimals means there is no decimal point, giving
        ' "##,##0". 999 has three digits and 2 decimals, giving "##0.00".
        Assert.Equal("##,##0", ConvertModule.GetMaxNumStrFormat(12345.6D, 0))
        Assert.Equal("##0.00", ConvertModule.GetMaxNumStrFormat(999D, 2))
    End Sub

    <Fact>
    Public Sub GetWarekiFromDate_GivesEraInsideRangeAndEmptyOutside()
        ' Only the end of the string is checked, so the era name is not pinned. 2019-05-01 must
        ' come out as year 01. The date 1800-01-01 must give an empty string.
        Dim s = ConvertModule.GetWarekiFromDate(New Date(2019, 5, 1))
        Assert.EndsWith("01年05月01日", s)
        Assert.Equal("", ConvertModule.GetWarekiFromDate(New Date(1800, 1, 1)))
    End Sub

    <Fact>
    Public Sub ConvertStr_PassesStringsNumbersNullsAndRejectsOtherTypes()
        Assert.Equal("abc", ConvertModule.ConvertStr("abc"))
        ' The integer 12 becomes "12", DBNull returns the second argument "-", and a Date gives
        ' ArgumentException.
        Assert.Equal("12", ConvertModule.ConvertStr(12))
        Assert.Equal("-", ConvertModule.ConvertStr(DBNull.Value, "-"))
        Assert.Throws(Of ArgumentException)(Function() ConvertModule.ConvertStr(New Date(2026, 1, 1)))
    End Sub

    <Fact>
    Public Sub WriteLogfile_AppendsDatedLineBesideTheProgram()
        ' The log lives beside the program, with one file per day named after today's date.
        Dim path = IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "log_" & Format(Now, "yyyyMMdd") & ".txt")
        PharmaLibGlobal.WebApiServerFunctions.WriteLogfile("UtilityTests", "WriteLogfile", 2, "テスト行")
        ' The file is read with Encoding.Default, and its last line is taken to be the line just
        ' appended. Level 2 must appear as "Error  :" followed by the class and method in
        ' parentheses.
        Dim last = IO.File.ReadAllLines(path, System.Text.Encoding.Default).Last()
        Assert.StartsWith(Format(Now, "yyyy/MM/dd"), last)
        Assert.EndsWith("Error  :(UtilityTests.WriteLogfile)テスト行", last)
    End Sub

End Class
