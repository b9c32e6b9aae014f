' Builds a list of readable .NET Framework labels by reading fixed keys under HKEY_LOCAL_MACHINE
' with My.Computer.Registry.GetValue. Each version block reads an install marker and then,
' separately, a service-pack value whose last character selects an SP label. One version can
' therefore add both a plain entry and an SP entry, and the same label can appear more than once
' when several keys report it. For version 4 it adds "4.0" once from the Client or Full key, then
' a combined version-and-release string from the Full key. The list keeps the order of the checks
' and is empty when no key reports anything.
Imports Microsoft.Win32
Public Module EnvironmentModule
    ''' <summary>
    ''' インストールされている.Netフレームワークのバージョンを取得する
    ''' </summary>
    ''' <returns>バージョン情報のリスト</returns>
    Public Function GetDotNetFrameworkVer() As List(Of String)
        ' Root hive prefix; each path below is appended to it to form the full key name that
        ' GetValue expects.
        Dim strRegKey As String = "HKEY_LOCAL_MACHINE"
        Dim obj As Object
        ' GetValue returns this default when a key exists but the named value does not, and
        ' returns Nothing when the key itself is missing. Both cases compare equal to Nothing
        ' below.
        Dim objDefault As String = ""
        Dim lstInstallVersion As New List(Of String)
        Dim strSp As String

        '-- .NET Framework 1.0 の存在チェック
        obj = My.Computer.Registry.GetValue(strRegKey & "\SOFTWARE\Microsoft\NET Framework Setup\Full\v1.0.3705\1041\" _
                                            & "Microsoft .NET Framework Full v1.0.3705 (1041)", "Install", objDefault)
        ' The comparison with Nothing is late-bound, so a missing key, an empty string or a
        ' numeric zero all count as not installed.
        If obj <> Nothing Then lstInstallVersion.Add("1.0")

        '-- .NET Framework 1.0 SP* の存在チェック
        obj = My.Computer.Registry.GetValue(strRegKey & "\SOFTWARE\Microsoft\Active Setup\Installed Components" _
                                            & "\{78705f0d-e8db-4b2d-8193-982bdda15ecd}", "Version", objDefault)
        ' Right treats Nothing as an empty string, so a missing key gives an empty suffix and no
        ' branch below adds an entry; a value ending in 2 adds "1.0 SP2".
        strSp = Microsoft.VisualBasic.Right(obj, 1)
        If strSp = "0" Then
            lstInstallVersion.Add("1.0 SP無")
        ElseIf strSp = "1" Then
            lstInstallVersion.Add("1.0 SP1")
        ElseIf strSp = "2" Then
            lstInstallVersion.Add("1.0 SP2")
        ElseIf strSp = "3" Then
            lstInstallVersion.Add("1.0 SP3")
        End If

        ' A second component key is checked with the same last-character rule, so it can add the
        ' same 1.0 SP label again.
        obj = My.Computer.Registry.GetValue(strRegKey & "\SOFTWARE\Microsoft\Active Setup\Installed Components" _
                                            & "\{FDC11A6F-17D1-48f9-9EA3-9051954BAA24}", "Version", objDefault)
        strSp = Microsoft.VisualBasic.Right(obj, 1)
        If strSp = "0" Then
            lstInstallVersion.Add("1.0 SP無")
        ElseIf strSp = "1" Then
            lstInstallVersion.Add("1.0 SP1")
        ElseIf strSp = "2" Then
            lstInstallVersion.Add("1.0 SP2")
        ElseIf strSp = "3" Then
            lstInstallVersion.Add("1.0 SP3")
        End If

        '-- .NET Framework 1.1 + SP* の存在チェック（Win32）
        obj = My.Computer.Registry.GetValue(strRegKey & "\SOFTWARE\Microsoft\NET Framework Setup\NDP\v1.1.4322", _
                                            "Install", objDefault)
        If obj <> Nothing Then lstInstallVersion.Add("1.1")
        ' SP is read independently of Install, so an SP label can be added even when the Install
        ' check above added nothing.
        obj = My.Computer.Registry.GetValue(strRegKey & "\SOFTWARE\Microsoft\NET Framework Setup\NDP\v1.1.4322", _
                                            "SP", objDefault)
        ' Only the digits 0 to 2 are mapped for 1.1; any other last character adds nothing.
        strSp = Microsoft.VisualBasic.Right(obj, 1)
        If strSp = "0" Then
            lstInstallVersion.Add("1.1 SP無")
        ElseIf strSp = "1" Then
            lstInstallVersion.Add("1.1 SP1")
        ElseIf strSp = "2" Then
            lstInstallVersion.Add("1.1 SP2")
        End If

        '-- .NET Framework 1.1 + SP* の存在チェック（Win64）
        obj = My.Computer.Registry.GetValue(strRegKey & "\SOFTWARE\Wow6432Node\Microsoft\NET Framework Setup\NDP\v1.1.4322", _
                                            "Install", objDefault)
        ' Reads the same version under the Wow6432Node branch, so a machine that reports it in
        ' both places gets "1.1" twice.
        If obj <> Nothing Then lstInstallVersion.Add("1.1")
        obj = My.Computer.Registry.GetValue(strRegKey & "\SOFTWARE\Wow6432Node\Microsoft\NET Framework Setup\NDP\v1.1.4322", _
                                            "SP", objDefault)
        strSp = Microsoft.VisualBasic.Right(obj, 1)
        If strSp = "0" Then
            lstInstallVersion.Add("1.1 SP無")
        ElseIf strSp = "1" Then
            lstInstallVersion.Add("1.1 SP1")
        ElseIf strSp = "2" Then
            lstInstallVersion.Add("1.1 SP2")
        End If

        '-- .NET Framework 2.0 + SP* の存在チェック
        obj = My.Computer.Registry.GetValue(strRegKey & "\SOFTWARE\Microsoft\NET Framework Setup\NDP\v2.0.50727", _
                                            "Install", objDefault)
        ' The 2.0, 3.0 and 3.5 blocks repeat the 1.1 pattern: Install adds the bare version, and
        ' an SP value ending in 0 to 2 adds the matching SP label.
        If obj <> Nothing Then lstInstallVersion.Add("2.0")
        obj = My.Computer.Registry.GetValue(strRegKey & "\SOFTWARE\Microsoft\NET Framework Setup\NDP\v2.0.50727", _
                                            "SP", objDefault)
        strSp = Microsoft.VisualBasic.Right(obj, 1)
        If strSp = "0" Then
            lstInstallVersion.Add("2.0 SP無")
        ElseIf strSp = "1" Then
            lstInstallVersion.Add("2.0 SP1")
        ElseIf strSp = "2" Then
            lstInstallVersion.Add("2.0 SP2")
        End If

        '-- .NET Framework 3.0 + SP* の存在チェック
        obj = My.Computer.Registry.GetValue(strRegKey & "\SOFTWARE\Microsoft\NET Framework Setup\NDP\v3.0", _
                                            "Install", objDefault)
        If obj <> Nothing Then lstInstallVersion.Add("3.0")
        obj = My.Computer.Registry.GetValue(strRegKey & "\SOFTWARE\Microsoft\NET Framework Setup\NDP\v3.0", _
                                            "SP", objDefault)
        strSp = Microsoft.VisualBasic.Right(obj, 1)
        If strSp = "0" Then
            lstInstallVersion.Add("3.0 SP無")
        ElseIf strSp = "1" Then
            lstInstallVersion.Add("3.0 SP1")
        ElseIf strSp = "2" Then
            lstInstallVersion.Add("3.0 SP2")
        End If

        '-- .NET Framework 3.5 + SP* の存在チェック
        obj = My.Computer.Registry.GetValue(strRegKey & "\SOFTWARE\Microsoft\NET Framework Setup\NDP\v3.5", _
                                            "Install", objDefault)
        If obj <> Nothing Then lstInstallVersion.Add("3.5")
        obj = My.Computer.Registry.GetValue(strRegKey & "\SOFTWARE\Microsoft\NET Framework Setup\NDP\v3.5", _
                                            "SP", objDefault)
        strSp = Microsoft.VisualBasic.Right(obj, 1)
        If strSp = "0" Then
            lstInstallVersion.Add("3.5 SP無")
        ElseIf strSp = "1" Then
            lstInstallVersion.Add("3.5 SP1")
        ElseIf strSp = "2" Then
            lstInstallVersion.Add("3.5 SP2")
        End If

        '-- .NET Framework 4.0 （クライアント用）の存在チェック
        obj = My.Computer.Registry.GetValue(strRegKey & "\SOFTWARE\Microsoft\NET Framework Setup\NDP\v4\Client", "Version", objDefault)
        ' Client is checked first and Full only when Client is absent, so "4.0" is added at most
        ' once even when both keys exist.
        If obj <> Nothing Then
            lstInstallVersion.Add("4.0")
        Else
            '-- .NET Framework 4.0 （フル）の存在チェック
            obj = My.Computer.Registry.GetValue(strRegKey & "\SOFTWARE\Microsoft\NET Framework Setup\NDP\v4\Full", "Version", objDefault)
            If obj <> Nothing Then
                lstInstallVersion.Add("4.0")
            End If
        End If

        '-- .NET Framework 4.0 + (<バージョン>) の存在チェック
        obj = My.Computer.Registry.GetValue(strRegKey & "\SOFTWARE\Microsoft\NET Framework Setup\NDP\v4\Full", "Version", objDefault)
        ' The Full key is read again here whatever the branch above did, so a machine with the
        ' Full key gets both "4.0" and a detailed entry.
        If obj <> Nothing Then
            Dim strVer As String
            strVer = obj.ToString()
            ' obj is reused for Release, while strVer keeps the Version text read before it.
            obj = My.Computer.Registry.GetValue(strRegKey & "\SOFTWARE\Microsoft\NET Framework Setup\NDP\v4\Full", "Release", objDefault)
            If obj <> Nothing Then
                ' Version "4.5.1" with Release 100 gives "4.5.1(100)". When Release is missing
                ' nothing is added, not even the bare Version.
                strVer = strVer & "(" & obj.ToString() & ")"
                lstInstallVersion.Add(strVer)
            End If
        End If

        ' Labels appear in check order: 1.0, 1.1, 2.0, 3.0, 3.5, then 4.x.
        Return lstInstallVersion
    End Function

End Module
