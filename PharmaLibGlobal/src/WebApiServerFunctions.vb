' Appends levelled log lines to a text file for each day in the application's startup folder.
' WriteLogfile puts the current day into the path template and writes only when the level passes
' the CLogOutputLevel threshold. It swallows every exception, so logging cannot fail the caller.
Imports Newtonsoft
Imports System
Imports System.IO
Imports PharmaLibUtility.AppCommon

Public Module WebApiServerFunctions

    Enum LogLevel As Byte
        Info = 0
        Warn = 1
        Err = 2
    End Enum

    ''' <summary>
    ''' A line is written only when this threshold is less than or equal to the level passed in.
    ''' </summary>
    Private CLogOutputLevel As String
    Private cstrLogFilepath As String = System.Windows.Forms.Application.StartupPath & "\log_yyyyMMdd.txt"

    Public Sub WriteLogfile(ByVal ClassName As String, _
                           ByVal FuncName As String, _
                           ByVal strLogType As Byte, _
                           ByVal vstrOutString As String)

        Dim strLogFilepath As String
        Dim strLogLine As String
        Dim strNowDay As String
        Dim sw As System.IO.StreamWriter
        strLogFilepath = cstrLogFilepath
        strNowDay = Format(Now, "yyyyMMdd")
        Try
            strLogFilepath = strLogFilepath.Replace("yyyyMMdd", strNowDay)
            strLogLine = ""

            If CLogOutputLevel <= strLogType Then
                ' The file is opened in append mode on each call, so lines build up in the day's
                ' file.
                sw = New System.IO.StreamWriter(strLogFilepath, True, System.Text.Encoding.Default)

                strLogLine = Format(Now, "yyyy/MM/dd HH:mm:ss") & vbTab

                ' A level outside 0–2 gets no label but is still written.
                Select Case strLogType
                    Case LogLevel.Info
                        strLogLine = strLogLine & "Info   :"
                    Case LogLevel.Warn
                        strLogLine = strLogLine & "Warning:"
                    Case LogLevel.Err
                        strLogLine = strLogLine & "Error  :"
                End Select

                ' The resulting line is the timestamp, a tab, the label, then "(Class.Func)"
                ' followed directly by the message.
                strLogLine = strLogLine & "(" & ClassName & "." & FuncName & ")"
                strLogLine = strLogLine & vstrOutString
                sw.WriteLine(strLogLine)
                sw.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Module
