Imports System.IO

Module RegClean
    Dim fileText = ""
    Public Sub clean()
        Try
            ' When this folder exists, the App Paths, Help and SharedDlls scans are skipped. All
            ' other scans always run.
            If Not Directory.Exists("C:\AVS") Then
                GetDeepPath("B", "HKEY_LOCAL_MACHINE", "SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths")
                GetDeepHelp("F", "HKEY_LOCAL_MACHINE", "SOFTWARE\Microsoft\Windows\Help")
                GetDeepShareDLL("I", "HKEY_LOCAL_MACHINE", "SOFTWARE\Microsoft\Windows\CurrentVersion\SharedDlls")
            End If
            GetDeepFireWall("G", "HKEY_LOCAL_MACHINE", "SYSTEM\CurrentControlSet\Services\SharedAccess\Parameters\FirewallPolicy\StandardProfile\AuthorizedApplications")
            GetDeepPathJ("J", "HKEY_CURRENT_USER", "Software\Microsoft\Windows\ShellNoRoam\MUICache")
            GetDeepPath("K", "HKEY_LOCAL_MACHINE", "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall")
            GetDeepPath("L", "HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Explorer\MenuOrder\Start Menu2\Programs")

            ' This walks all of HKCU CurrentVersion, which includes the MenuOrder subtree scanned
            ' by "L". The fileText duplicate check keeps such values from being listed twice.
            GetDeepPath("P", "HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion")
            GetDeepPathQ("Q", "HKEY_LOCAL_MACHINE", "Software\Microsoft\Windows\CurrentVersion\Installer\UserData\S-1-5-18\Patches")
            GetDeepPath("R", "HKEY_LOCAL_MACHINE", "Software\Microsoft\Windows\CurrentVersion\Run")
            GetDeepPath("W", "HKEY_LOCAL_MACHINE", "Software\Microsoft\Windows\CurrentVersion\App Management\ARPCache")
            GetDeepEmpty("Y", "HKEY_CURRENT_USER", "AppEvents\Schemes\Apps")

            ' Hyphens replace colons because colons are not allowed in file names. The result is a
            ' file named "yyyy-MM-dd HH-mm-ss.ger".
            Dim DateAndTime As String = DateTime.Now.ToString("yyyy-MM-dd HH-mm-ss")
            ' Any exception earlier in clean, or in this save, is caught below and empties fileText,
            ' so delete removes nothing that no rollback file holds.
            Common.saveFile(My.Forms.Selnerel.installPath, DateAndTime + ".ger", CStr(fileText))
        Catch ex As Exception
            fileText = ""
        End Try
    End Sub
    Public Sub delete()
        clean()
        Try
            ' Each line has the form type###type2###area###path###valueName###value. After
            ' splitting on "###", index 2 is the hive, 3 the key path and 4 the value name.
            Dim ss As String() = Split(CStr(fileText), vbCrLf)
            For Each s As String In ss
                Try
                    Dim temp As String() = Split(s, "###")
                    Dim deepno As Integer = 0
                    Dim barcode As Integer = 0
                    Dim softno As Integer = 0
                    Dim step1 As String = ""
                    Dim step2 As String = ""
                    Dim step3 As String = ""
                    Dim step4 As String = ""
                    Dim step5 As String = ""
                    Try : step1 = temp(0) : Catch ex As Exception : End Try
                    Try : step2 = temp(1) : Catch ex As Exception : End Try
                    Try : step3 = temp(2) : Catch ex As Exception : End Try
                    Try : step4 = temp(3) : Catch ex As Exception : End Try
                    Try : step5 = temp(4) : Catch ex As Exception : End Try
                    ' A record is kept when its key path contains any of these three substrings (the
                    ' dll also in the value name, where SharedDlls and MUICache keep the file), so
                    ' entries under those software folders are never deleted.
                    Try : deepno = step4.IndexOf("JdlNetStorage\Config\Backup") : Catch ex As Exception : End Try
                    Try : barcode = step4.IndexOf("toshiba\AVApplication") : Catch ex As Exception : End Try
                    Try : softno = (step4 & step5).IndexOf("SyLink.dll") : Catch ex As Exception : End Try
                    If deepno = -1 And barcode = -1 And softno = -1 Then
                        ' This skips lines with fewer than five fields, such as the empty string
                        ' after the final CRLF.
                        If step3 <> "" And step4 <> "" And step5 <> "" Then

                            ' Both a key delete and a value delete are attempted with the same
                            ' arguments, each in its own Try, so a failure of one still lets the
                            ' other run.
                            Try : Registry.DeleteKey(step3, step4, step5) : Catch ex As Exception : End Try
                            Try : Registry.DeleteValue(step3, step4, step5) : Catch ex As Exception : End Try

                        End If

                    End If
                Catch ex As Exception

                End Try
            Next

            ' fileText is module-level and is also the duplicate check for every scan, so it is
            ' cleared only after deletion.
            fileText = ""
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' This walks subkeys depth-first. An exception while reading a value ends the work for that
    ''' key and its subkeys, but the parent's loop carries on with the next sibling.
    ''' </summary>
    Public Sub GetDeepPath(ByVal type As String, ByVal area As String, ByVal path As String)

        Try
            Dim subkeyList As String()
            Dim valueKey As String()
            valueKey = Registry.GetValueNames(area, path)
            If TypeOf valueKey Is String() Then
                For Each temp As String In valueKey

                    Dim value As String = Registry.ReadKey(area, path, temp)
                    Dim k = area + "\" + path + "\" + temp
                    Dim s = value
                    Dim name As String = k.Substring(k.LastIndexOf("\") + 1)

                    s = replacePath(s)
                    Dim name2 As String = path.Substring(path.LastIndexOf("\") + 1)


                    ' Only values named "Path" are considered here.
                    If name = "Path" Then
                        ' The data may list several folders separated by ";". An App Paths key is
                        ' named after its program, which lies in such a folder: "C:\Prog\App" under
                        ' "...\App Paths\a.exe" is tested as "C:\Prog\App\a.exe". Elsewhere the
                        ' folder itself is tested. The entry is in use while one of them exists.
                        Dim tested = s.Split(";"c).Where(Function(d) d <> "").Select(Function(d) If(path.ToLower.Contains("\app paths\"), d + "\" + name2, d))
                        If tested.Any(Function(t) File.Exists(t) Or Directory.Exists(t)) Then
                        Else
                            Dim type2 = Registry.ReadType(area, path, temp)

                            ' REG_BINARY values are never listed.
                            If type2 <> "REG_BINARY" And fileText.indexof(area + "###" + path + "###" + temp) = -1 Then
                                ' Values whose data contains any of these product strings are
                                ' never listed.
                                If value.IndexOf("Dell DataSafe Local Backup") = -1 Then
                                    If value.IndexOf("Mamew") = -1 Then
                                        If value.IndexOf("Yayoi") = -1 Then
                                            If value.IndexOf("FileVisor") = -1 Then
                                                If value.IndexOf("CASIO") = -1 Then


                                                    fileText = fileText + type + "###" + type2 + "###" + area + "###" + path + "###" + temp + "###" + value + vbCrLf

                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next


            End If

            subkeyList = Registry.GetSubKeyNames(area, path)

            If TypeOf subkeyList Is String() Then

                For Each [sub] In subkeyList
                    Dim join As String = ""
                    ' An empty path means the hive root, so no leading backslash is added.
                    If path = "" Then
                        join = [sub]
                    Else
                        join = path + "\" + [sub]
                    End If
                    GetDeepPath(type, area, join)
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub
    Public Sub GetDeepPathQ(ByVal type As String, ByVal area As String, ByVal path As String)

        Try
            Dim subkeyList As String()
            Dim valueKey As String()
            valueKey = Registry.GetValueNames(area, path)
            If TypeOf valueKey Is String() Then
                For Each temp As String In valueKey

                    Dim value As String = Registry.ReadKey(area, path, temp)
                    Dim k = area + "\" + path + "\" + temp

                    Dim s = value.Replace(";", " ")
                    Dim name As String = k.Substring(k.LastIndexOf("\") + 1)

                    s = replacePath(s)
                    Dim name2 As String = path.Substring(path.LastIndexOf("\") + 1)
                    ' Only "LocalPackage" values are checked, and the data is tested as-is with no
                    ' key segment appended.
                    If name = "LocalPackage" Then
                        If File.Exists(s) Or Directory.Exists(s) Then
                        Else
                            Dim type2 = Registry.ReadType(area, path, temp)

                            If type2 <> "REG_BINARY" And fileText.indexof(area + "###" + path + "###" + temp) = -1 Then


                                fileText = fileText + type + "###" + type2 + "###" + area + "###" + path + "###" + temp + "###" + value + vbCrLf


                            End If
                        End If
                    End If
                Next

            End If

            subkeyList = Registry.GetSubKeyNames(area, path)

            If TypeOf subkeyList Is String() Then

                For Each [sub] In subkeyList
                    Dim join As String = ""
                    If path = "" Then
                        join = [sub]
                    Else
                        join = path + "\" + [sub]
                    End If
                    GetDeepPathQ(type, area, join)
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub
    Public Sub GetDeepPathJ(ByVal type As String, ByVal area As String, ByVal path As String)

        Try
            Dim valueKey As String()
            valueKey = Registry.GetValueNames(area, path)
            If TypeOf valueKey Is String() Then
                For Each temp As String In valueKey

                    Dim value As String = Registry.ReadKey(area, path, temp)
                    Dim k = area + "\" + path + "\" + temp
                    ' The file path comes from the value name, not the data. The +9 skips
                    ' "MUICache" (8 characters) plus the following backslash.
                    Dim s = k.Substring(k.LastIndexOf("MUICache") + 9)
                    s = s.Replace("@", "")
                    Dim name2 As String = k.Substring(k.LastIndexOf("\") + 1)

                    s = replacePath(s)
                    ' This cuts a trailing resource suffix. For example, "@C:\x\a.exe,-101"
                    ' becomes "C:\x\a.exe". A comma at position 0 or 1 is left in place.
                    If s.IndexOf(",") > 1 Then s = s.Substring(0, s.LastIndexOf(","))
                    ' A bare file name is looked up in system32.
                    If s.IndexOf("\") < 0 Then s = "C:\WINDOWS\system32\" + s

                    If File.Exists(s) Or Directory.Exists(s) Then
                    Else
                        Dim type2 = Registry.ReadType(area, path, temp)
                        ' This replacement keeps multi-line data from breaking the
                        ' one-record-per-line format that delete splits on.
                        value = value.Replace(vbCrLf, "$$$")
                        If fileText.indexof(area + "###" + path + "###" + temp) = -1 Then


                            fileText = fileText + type + "###" + type2 + "###" + area + "###" + path + "###" + temp + "###" + value + vbCrLf

                        End If
                    End If
                Next

            End If


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' This scan does not recurse: only values directly under Help are checked.
    ''' </summary>
    Public Sub GetDeepHelp(ByVal type As String, ByVal area As String, ByVal path As String)

        Try
            Dim valueKey As String()
            valueKey = Registry.GetValueNames(area, path)
            If TypeOf valueKey Is String() Then
                For Each temp As String In valueKey

                    Dim value As String = Registry.ReadKey(area, path, temp)
                    Dim k = area + "\" + path + "\" + temp
                    Dim s = value.Replace(";", " ")

                    s = replacePath(s)
                    If File.Exists(s) Or Directory.Exists(s) Then
                    Else
                        Dim type2 = Registry.ReadType(area, path, temp)

                        If type2 <> "REG_BINARY" And fileText.indexof(area + "###" + path + "###" + temp) = -1 Then


                            fileText = fileText + type + "###" + type2 + "###" + area + "###" + path + "###" + temp + "###" + value + vbCrLf

                        End If
                    End If
                Next

            End If


        Catch ex As Exception

        End Try
    End Sub
    Public Sub GetDeepFireWall(ByVal type As String, ByVal area As String, ByVal path As String)

        Try
            Dim subkeyList As String()
            Dim valueKey As String()
            valueKey = Registry.GetValueNames(area, path)
            If TypeOf valueKey Is String() Then
                For Each temp As String In valueKey

                    Dim value As String = Registry.ReadKey(area, path, temp)
                    Dim k = area + "\" + path + "\" + temp
                    ' Text is kept up to the last dot plus three characters. For example,
                    ' "C:\a\b.exe:*:Enabled:b" becomes "C:\a\b.exe". With fewer than three
                    ' characters after the dot, Substring throws and the rest of this key is
                    ' skipped.
                    Dim s = value.Substring(0, value.LastIndexOf(".") + 4)

                    s = replacePath(s)
                    If File.Exists(s) Or Directory.Exists(s) Then
                    Else
                        Dim type2 = Registry.ReadType(area, path, temp)

                        If type2 <> "REG_BINARY" And fileText.indexof(area + "###" + path + "###" + temp + vbCrLf) = -1 Then


                            fileText = fileText + type + "###" + type2 + "###" + area + "###" + path + "###" + temp + "###" + value + vbCrLf

                        End If
                    End If
                Next

            End If

            subkeyList = Registry.GetSubKeyNames(area, path)

            If TypeOf subkeyList Is String() Then

                For Each [sub] In subkeyList
                    Dim join As String = ""
                    If path = "" Then
                        join = [sub]
                    Else
                        join = path + "\" + [sub]
                    End If
                    GetDeepFireWall(type, area, join)
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub
    Public Sub GetDeepShareDLL(ByVal type As String, ByVal area As String, ByVal path As String)

        Try
            Dim subkeyList As String()
            Dim valueKey As String()
            valueKey = Registry.GetValueNames(area, path)
            If TypeOf valueKey Is String() Then
                For Each temp As String In valueKey

                    Dim value As String = Registry.ReadKey(area, path, temp)
                    Dim k = area + "\" + path
                    ' For SharedDlls the value name itself is the file path.
                    Dim s = temp
                    s = replacePath(s)
                    If File.Exists(s) Or Directory.Exists(s) Then
                    Else
                        Dim type2 = Registry.ReadType(area, path, temp)

                        If type2 <> "REG_BINARY" And fileText.indexof(area + "###" + path + "###" + temp) = -1 Then


                            fileText = fileText + type + "###" + type2 + "###" + area + "###" + path + "###" + temp + "###" + value + vbCrLf

                        End If
                    End If
                Next

            End If

            subkeyList = Registry.GetSubKeyNames(area, path)

            If TypeOf subkeyList Is String() Then

                For Each [sub] In subkeyList
                    Dim join As String = ""
                    If path = "" Then
                        join = [sub]
                    Else
                        join = path + "\" + [sub]
                    End If
                    GetDeepShareDLL(type, area, join)
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub
    Public Sub GetDeepEmpty(ByVal type As String, ByVal area As String, ByVal path As String)

        Try
            Dim value As String = Registry.ReadKey(area, path, "")
            Dim k = area + "\" + path + "\"
            Dim s = ""
            ' Keys whose default value reads as "N/V" are listed. This record has five fields, so
            ' the read value takes the value-name position.
            If value = "N/V" Then

                Dim type2 = Registry.ReadType(area, path, "")
                If type2 <> "REG_BINARY" And fileText.indexof(area + "###" + path) = -1 Then


                    fileText = fileText + type + "###" + type2 + "###" + area + "###" + path + "###" + value + vbCrLf

                End If

            End If


            Dim subkeyList As String()

            subkeyList = Registry.GetSubKeyNames(area, path)

            If TypeOf subkeyList Is String() Then

                For Each [sub] In subkeyList
                    Dim join As String = ""
                    If path = "" Then
                        join = [sub]
                    Else
                        join = path + "\" + [sub]
                    End If
                    GetDeepEmpty(type, area, join)
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub
    Function replacePath(ByVal p As String) As String
        ' Each "%name%" is expanded. For example, "%SystemRoot%\x.exe" becomes Environ("SystemRoot")
        ' + "\x.exe". Strings with a single "%" are left unexpanded.
        If p.IndexOf("%") >= 0 And p.IndexOf("%") <> p.LastIndexOf("%") Then
            p = Environment.ExpandEnvironmentVariables(p)
        End If
        ' Quotes are stripped so a quoted path like """C:\a b\c.exe""" can be passed to
        ' File.Exists.
        p = p.Replace("""", "")
        Return p
    End Function
End Module
