''' <summary>
''' Maps the running system's platform and version numbers to a full-width Windows display name and
''' returns it as a string. The one method reads Environment.OSVersion, branches first on platform,
''' then on major or minor version, and in one case on build number. It keeps no state between
''' calls.
''' </summary>
Public Class CFunction

    Public Function getOsVersion() As String

        ' Stays the result whenever no case below matches, such as an unlisted platform or version
        ' 10.0.
        Dim ret As String = "Ｆａｉｌｅｄ"

        Dim os As OperatingSystem = System.Environment.OSVersion
        Select Case os.Platform
            Case PlatformID.Win32Windows
                ' Windows95/98/Meは、Win32Windows。
                Select Case os.Version.Minor
                    Case 0
                        ret = "Ｗｉｎｄｏｗｓ　９５"
                    Case 10
                        ' Only minor 10 looks at the build: for example, 4.10.2222 gives the
                        ' Second Edition name and 4.10.1998 gives plain 98.
                        Select Case os.Version.Build
                            Case 2222
                                ret = "Ｗｉｎｄｏｗｓ　９８　Ｓｅｃｏｎｄ　Ｅｄｉｔｉｏｎ"
                            Case Else
                                ret = "Ｗｉｎｄｏｗｓ　９８"
                        End Select
                    Case 90
                        ret = "Ｗｉｎｄｏｗｓ　Ｍｅ"
                End Select
            Case PlatformID.Win32NT
                ' WindowsNT4.0以降は、Win32NTとなる。
                Select Case os.Version.Major
                    ' Only the major number is checked here, so any 3.x version gets the 3.51
                    ' name.
                    Case 3
                        ret = "Ｗｉｎｄｏｗｓ　ＮＴ３．５１"
                    Case 4
                        ret = "Ｗｉｎｄｏｗｓ　ＮＴ４．０"
                    Case 5
                        ' Any nonzero Minor maps to XP, so both 5.1 and 5.2 give this name.
                        If os.Version.Minor = 0 Then
                            ret = "Ｗｉｎｄｏｗｓ　２０００"
                        Else
                            ret = "Ｗｉｎｄｏｗｓ　ＸＰ"
                        End If
                    Case 6
                        ' A Minor above 3, such as 6.4, leaves the result at "Failed".
                        Select Case os.Version.Minor
                            Case 0
                                ret = "Ｗｉｎｄｏｗｓ　Ｖｉｓｔａ"
                            Case 1
                                ret = "Ｗｉｎｄｏｗｓ　７"
                            Case 2
                                ret = "Ｗｉｎｄｏｗｓ　８"
                            Case 3
                                ret = "Ｗｉｎｄｏｗｓ　８．１"
                        End Select
                End Select
        End Select

        os = Nothing

        ' Assigning to the function name sets the value returned when the function ends.
        getOsVersion = ret

    End Function

End Class
