' Finds registry entries whose stored path exists neither as a file nor as a folder, and keys
' whose default value reads as "N/V". It saves them to a rollback file and can then remove them.
' scan runs a fixed list of walkers over chosen keys. Each walker reads values, expands and trims
' a path taken from the value name or data, and appends one "###"-separated line per hit to the
' shared fileText. scan then saves fileText under the install path as a time-stamped ".ger" file.
' delete calls scan, splits fileText back into records, removes each one not excluded, and clears
' fileText.
Imports System.IO

Module RegClean
    ''' <summary>
    ''' Shared record buffer: the walkers append to it, scan saves it, and delete reads and clears
    ''' it. It is not cleared when a scan starts, so records left from an earlier scan stay, and the
    ''' IndexOf checks in the walkers keep them from being added twice.
    ''' </summary>
    Dim fileText As String = ""
    Public Sub scan()
        Try
            ' When a folder C:\AVS exists, the App Paths, Help and SharedDlls scans are skipped;
            ' every scan below this block runs either way.
            If Not Directory.Exists("C:\AVS") Then
                GetDeepPath("B", "HKEY_LOCAL_MACHINE", "SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths")
                GetDeepHelp("F", "HKEY_LOCAL_MACHINE", "SOFTWARE\Microsoft\Windows\Help")
                GetDeepSharedDlls("I", "HKEY_LOCAL_MACHINE", "SOFTWARE\Microsoft\Windows\CurrentVersion\SharedDlls")
            End If
            GetDeepFireWall("G", "HKEY_LOCAL_MACHINE", "SYSTEM\CurrentControlSet\Services\SharedAccess\Parameters\FirewallPolicy\StandardProfile\AuthorizedApplications")
            GetDeepPathJ("J", "HKEY_CURRENT_USER", "Software\Microsoft\Windows\ShellNoRoam\MUICache")
            GetDeepPath("K", "HKEY_LOCAL_MACHINE", "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall")
            GetDeepPath("L", "HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Explorer\MenuOrder\Start Menu2\Programs")

            ' This walks all of HKCU Software\Microsoft\Windows\CurrentVersion, so it reaches the
            ' keys of the earlier L scan again under the same path strings; the duplicate check in
            ' GetDeepPath keeps those records single.
            GetDeepPath("P", "HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion")
            GetDeepPathQ("Q", "HKEY_LOCAL_MACHINE", "Software\Microsoft\Windows\CurrentVersion\Installer\UserData\S-1-5-18\Patches")
            GetDeepPath("R", "HKEY_LOCAL_MACHINE", "Software\Microsoft\Windows\CurrentVersion\Run")
            GetDeepPath("W", "HKEY_LOCAL_MACHINE", "Software\Microsoft\Windows\CurrentVersion\App Management\ARPCache")
            ' Y records keys rather than values; see GetDeepEmpty.
            GetDeepEmpty("Y", "HKEY_CURRENT_USER", "AppEvents\Schemes\Apps")

            ' Hyphens stand in for colons in the time part because colons are not allowed in
            ' Windows file names, and the year-first order makes the rollback files sort by time.
            Dim timestamp As String = DateTime.Now.ToString("yyyy-MM-dd HH-mm-ss")
            ' Any exception earlier in scan, or in this save, is caught below and empties fileText,
            ' so delete removes nothing that no rollback file holds.
            Common.saveFile(My.Forms.Selnerel.installPath, timestamp + ".ger", fileText)
        Catch ex As Exception
            fileText = ""
        End Try
    End Sub
    Public Sub delete()
        ' scan refills fileText from the current registry and saves it as a rollback file before
        ' anything below is removed.
        scan()
        Try
            ' Each line has the form type###valueType###area###path###valueName###value. After
            ' splitting on "###", index 2 is the hive, 3 the key path and 4 the value name.
            Dim lines As String() = Split(fileText, vbCrLf)
            For Each line As String In lines
                Try
                    Dim fields As String() = Split(line, "###")
                    ' These start at 0 rather than -1, so a lookup that does not complete leaves
                    ' the record excluded by the test further down.
                    Dim jdlBackupAt As Integer = 0
                    Dim toshibaAvAt As Integer = 0
                    Dim syLinkAt As Integer = 0
                    Dim hive As String = ""
                    Dim keyPath As String = ""
                    Dim valueName As String = ""
                    ' A blank or short line, such as the empty one after the final vbCrLf, has
                    ' fewer fields; the index error is swallowed, the field stays empty, and the
                    ' check below skips the line.
                    Try : hive = fields(2) : Catch ex As Exception : End Try
                    Try : keyPath = fields(3) : Catch ex As Exception : End Try
                    Try : valueName = fields(4) : Catch ex As Exception : End Try
                    ' A record is kept when its key path contains any of these three substrings (the
                    ' dll also in the value name, where SharedDlls and MUICache keep the file), so
                    ' entries under those software folders are never deleted.
                    Try : jdlBackupAt = keyPath.IndexOf("JdlNetStorage\Config\Backup") : Catch ex As Exception : End Try
                    Try : toshibaAvAt = keyPath.IndexOf("toshiba\AVApplication") : Catch ex As Exception : End Try
                    Try : syLinkAt = (keyPath & valueName).IndexOf("SyLink.dll") : Catch ex As Exception : End Try
                    If jdlBackupAt = -1 And toshibaAvAt = -1 And syLinkAt = -1 Then
                        If hive <> "" And keyPath <> "" And valueName <> "" Then

                            ' Both calls get the same three fields, and a failure of either is
                            ' swallowed without stopping the other call or the loop.
                            Try : Registry.DeleteKey(hive, keyPath, valueName) : Catch ex As Exception : End Try
                            Try : Registry.DeleteValue(hive, keyPath, valueName) : Catch ex As Exception : End Try

                        End If

                    End If
                Catch ex As Exception

                End Try
            Next

            ' Emptied after the pass so the next scan starts from no records.
            fileText = ""
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Walks the key at path and then each subkey depth first, recording values named Path whose
    ''' listed folders or App Paths programs are all missing. The Try spans the whole walk, so an
    ''' exception on one value ends the walk of that key and its unvisited subkeys; callers higher
    ''' in the recursion carry on with their other subkeys.
    ''' </summary>
    Public Sub GetDeepPath(ByVal type As String, ByVal area As String, ByVal path As String)

        Try
            Dim subkeyList As String()
            Dim valueNames As String()
            valueNames = Registry.GetValueNames(area, path)
            ' TypeOf is False when the helper returns Nothing, so a missing key skips the loop
            ' instead of throwing.
            If TypeOf valueNames Is String() Then
                For Each valueName As String In valueNames

                    Dim value As String = Registry.ReadKey(area, path, valueName)
                    Dim k = area + "\" + path + "\" + valueName
                    Dim s = replacePath(value)
                    ' name is the text after the last backslash, which is the value name itself
                    ' unless that name holds a backslash.
                    Dim name As String = k.Substring(k.LastIndexOf("\") + 1)

                    ' keyName is the last segment of the key path, e.g. "a.exe" for "...\App
                    ' Paths\a.exe".
                    Dim keyName As String = path.Substring(path.LastIndexOf("\") + 1)


                    If name = "Path" Then
                        ' The data may list several folders separated by ";". An App Paths key is
                        ' named after its program, which lies in such a folder: "C:\Prog\App" under
                        ' "...\App Paths\a.exe" is tested as "C:\Prog\App\a.exe". Elsewhere the
                        ' folder itself is tested. The entry is in use while one of them exists.
                        Dim tested = s.Split(";"c).Where(Function(d) d <> "").Select(Function(d) If(path.ToLower.Contains("\app paths\"), d + "\" + keyName, d))
                        ' Empty segments are dropped first, so data that is empty or only ";"
                        ' leaves nothing to test; Any is then False and the entry is recorded.
                        If tested.Any(Function(t) File.Exists(t) Or Directory.Exists(t)) Then
                        Else
                            Dim valueType = Registry.ReadType(area, path, valueName)

                            ' Binary values are never recorded, and a hive, key and value name
                            ' already present in fileText are skipped.
                            If valueType <> "REG_BINARY" And fileText.IndexOf(area + "###" + path + "###" + valueName) = -1 Then
                                ' Data containing any of these five substrings is left out of the
                                ' record, so delete never touches it.
                                If value.IndexOf("Dell DataSafe Local Backup") = -1 Then
                                    If value.IndexOf("Mamew") = -1 Then
                                        If value.IndexOf("Yayoi") = -1 Then
                                            If value.IndexOf("FileVisor") = -1 Then
                                                If value.IndexOf("CASIO") = -1 Then


                                                    ' Record fields are type, value type, hive, key
                                                    ' path, value name and data; delete depends on hive,
                                                    ' path and name sitting at indexes 2 to 4.
                                                    fileText = fileText + type + "###" + valueType + "###" + area + "###" + path + "###" + valueName + "###" + value + vbCrLf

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

            ' Subkeys are read only after this key's values, so records come out parent first.
            subkeyList = Registry.GetSubKeyNames(area, path)

            If TypeOf subkeyList Is String() Then

                For Each subkeyName In subkeyList
                    Dim subkeyPath As String = ""
                    ' An empty path means the walk is at the hive root, where a subkey name is
                    ' already a full path; without this branch a leading backslash would be added.
                    If path = "" Then
                        subkeyPath = subkeyName
                    Else
                        subkeyPath = path + "\" + subkeyName
                    End If
                    GetDeepPath(type, area, subkeyPath)
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same depth-first walk as GetDeepPath, but it only tests values named LocalPackage, with
    ''' every ";" turned into a space before the existence check, and it applies no exclusions on
    ''' the data text.
    ''' </summary>
    Public Sub GetDeepPathQ(ByVal type As String, ByVal area As String, ByVal path As String)

        Try
            Dim subkeyList As String()
            Dim valueNames As String()
            valueNames = Registry.GetValueNames(area, path)
            If TypeOf valueNames Is String() Then
                For Each valueName As String In valueNames

                    Dim value As String = Registry.ReadKey(area, path, valueName)
                    Dim k = area + "\" + path + "\" + valueName

                    Dim s = replacePath(value.Replace(";", " "))
                    Dim name As String = k.Substring(k.LastIndexOf("\") + 1)

                    If name = "LocalPackage" Then
                        If File.Exists(s) Or Directory.Exists(s) Then
                        Else
                            Dim valueType = Registry.ReadType(area, path, valueName)

                            If valueType <> "REG_BINARY" And fileText.IndexOf(area + "###" + path + "###" + valueName) = -1 Then


                                fileText = fileText + type + "###" + valueType + "###" + area + "###" + path + "###" + valueName + "###" + value + vbCrLf


                            End If
                        End If
                    End If
                Next

            End If

            subkeyList = Registry.GetSubKeyNames(area, path)

            If TypeOf subkeyList Is String() Then

                For Each subkeyName In subkeyList
                    Dim subkeyPath As String = ""
                    If path = "" Then
                        subkeyPath = subkeyName
                    Else
                        subkeyPath = path + "\" + subkeyName
                    End If
                    GetDeepPathQ(type, area, subkeyPath)
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Reads only the MUICache key itself, without subkeys, and tests a path taken from each value
    ''' name rather than from the data.
    ''' </summary>
    Public Sub GetDeepPathJ(ByVal type As String, ByVal area As String, ByVal path As String)

        Try
            Dim valueNames As String()
            valueNames = Registry.GetValueNames(area, path)
            If TypeOf valueNames Is String() Then
                For Each valueName As String In valueNames

                    Dim value As String = Registry.ReadKey(area, path, valueName)
                    Dim k = area + "\" + path + "\" + valueName
                    ' k ends in "MUICache\" plus the value name, and skipping 9 characters (the 8
                    ' of MUICache and the backslash) leaves the name. Traced: "@C:\x\a.dll,-101"
                    ' loses the "@" to give "C:\x\a.dll,-101", and the comma cut below gives
                    ' "C:\x\a.dll".
                    Dim s = k.Substring(k.LastIndexOf("MUICache") + 9)
                    s = s.Replace("@", "")

                    s = replacePath(s)
                    ' Only a comma after index 1 triggers the cut, which drops everything from the
                    ' last comma on; a first comma at index 0 or 1 leaves the text as it is.
                    If s.IndexOf(",") > 1 Then s = s.Substring(0, s.LastIndexOf(","))
                    ' A bare file name is looked for in system32: "a.exe" becomes
                    ' "C:\WINDOWS\system32\a.exe".
                    If s.IndexOf("\") < 0 Then s = "C:\WINDOWS\system32\" + s

                    If File.Exists(s) Or Directory.Exists(s) Then
                    Else
                        Dim valueType = Registry.ReadType(area, path, valueName)
                        ' Line breaks in the data become "$$$" so the record stays on one line and
                        ' delete's split on vbCrLf cannot cut it. Unlike the other walkers, binary
                        ' values are not filtered out here.
                        value = value.Replace(vbCrLf, "$$$")
                        If fileText.IndexOf(area + "###" + path + "###" + valueName) = -1 Then


                            fileText = fileText + type + "###" + valueType + "###" + area + "###" + path + "###" + valueName + "###" + value + vbCrLf

                        End If
                    End If
                Next

            End If


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Checks each value of the Help key alone, without subkeys, treating the data, with ";" turned
    ''' into spaces, as the path.
    ''' </summary>
    Public Sub GetDeepHelp(ByVal type As String, ByVal area As String, ByVal path As String)

        Try
            Dim valueNames As String()
            valueNames = Registry.GetValueNames(area, path)
            If TypeOf valueNames Is String() Then
                For Each valueName As String In valueNames

                    Dim value As String = Registry.ReadKey(area, path, valueName)
                    Dim s = replacePath(value.Replace(";", " "))

                    If File.Exists(s) Or Directory.Exists(s) Then
                    Else
                        Dim valueType = Registry.ReadType(area, path, valueName)

                        If valueType <> "REG_BINARY" And fileText.IndexOf(area + "###" + path + "###" + valueName) = -1 Then


                            fileText = fileText + type + "###" + valueType + "###" + area + "###" + path + "###" + valueName + "###" + value + vbCrLf

                        End If
                    End If
                Next

            End If


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Depth-first walk like GetDeepPath that tests every value, using as the path the data cut
    ''' three characters after its last ".".
    ''' </summary>
    Public Sub GetDeepFireWall(ByVal type As String, ByVal area As String, ByVal path As String)

        Try
            Dim subkeyList As String()
            Dim valueNames As String()
            valueNames = Registry.GetValueNames(area, path)
            If TypeOf valueNames Is String() Then
                For Each valueName As String In valueNames

                    Dim value As String = Registry.ReadKey(area, path, valueName)
                    ' Example: "C:\a.exe:*:Enabled:A" has its last "." at index 4, so Substring(0,
                    ' 8) gives "C:\a.exe". Data with no "." keeps only its first three characters.
                    Dim s = replacePath(value.Substring(0, value.LastIndexOf(".") + 4))

                    If File.Exists(s) Or Directory.Exists(s) Then
                    Else
                        Dim valueType = Registry.ReadType(area, path, valueName)

                        If valueType <> "REG_BINARY" And fileText.IndexOf(area + "###" + path + "###" + valueName + vbCrLf) = -1 Then


                            fileText = fileText + type + "###" + valueType + "###" + area + "###" + path + "###" + valueName + "###" + value + vbCrLf

                        End If
                    End If
                Next

            End If

            subkeyList = Registry.GetSubKeyNames(area, path)

            If TypeOf subkeyList Is String() Then

                For Each subkeyName In subkeyList
                    Dim subkeyPath As String = ""
                    If path = "" Then
                        subkeyPath = subkeyName
                    Else
                        subkeyPath = path + "\" + subkeyName
                    End If
                    GetDeepFireWall(type, area, subkeyPath)
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Depth-first walk in which the value name, not the data, is expanded and tested; the data is
    ''' only copied into the record.
    ''' </summary>
    Public Sub GetDeepSharedDlls(ByVal type As String, ByVal area As String, ByVal path As String)

        Try
            Dim subkeyList As String()
            Dim valueNames As String()
            valueNames = Registry.GetValueNames(area, path)
            If TypeOf valueNames Is String() Then
                For Each valueName As String In valueNames

                    Dim value As String = Registry.ReadKey(area, path, valueName)
                    Dim s = replacePath(valueName)
                    If File.Exists(s) Or Directory.Exists(s) Then
                    Else
                        Dim valueType = Registry.ReadType(area, path, valueName)

                        If valueType <> "REG_BINARY" And fileText.IndexOf(area + "###" + path + "###" + valueName) = -1 Then


                            fileText = fileText + type + "###" + valueType + "###" + area + "###" + path + "###" + valueName + "###" + value + vbCrLf

                        End If
                    End If
                Next

            End If

            subkeyList = Registry.GetSubKeyNames(area, path)

            If TypeOf subkeyList Is String() Then

                For Each subkeyName In subkeyList
                    Dim subkeyPath As String = ""
                    If path = "" Then
                        subkeyPath = subkeyName
                    Else
                        subkeyPath = path + "\" + subkeyName
                    End If
                    GetDeepSharedDlls(type, area, subkeyPath)
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Records each key in the walk whose unnamed default value is read back as "N/V", then
    ''' descends into its subkeys; unlike the other walkers it checks no file.
    ''' </summary>
    Public Sub GetDeepEmpty(ByVal type As String, ByVal area As String, ByVal path As String)

        Try
            Dim value As String = Registry.ReadKey(area, path, "")
            If value = "N/V" Then

                Dim valueType = Registry.ReadType(area, path, "")
                ' The match is on hive and path alone, since this record has no value name.
                If valueType <> "REG_BINARY" And fileText.IndexOf(area + "###" + path) = -1 Then


                    ' This record has five fields, so after splitting, index 4 holds the read text
                    ' "N/V" where other records hold the value name.
                    fileText = fileText + type + "###" + valueType + "###" + area + "###" + path + "###" + value + vbCrLf

                End If

            End If


            Dim subkeyList As String()

            subkeyList = Registry.GetSubKeyNames(area, path)

            If TypeOf subkeyList Is String() Then

                For Each subkeyName In subkeyList
                    Dim subkeyPath As String = ""
                    If path = "" Then
                        subkeyPath = subkeyName
                    Else
                        subkeyPath = path + "\" + subkeyName
                    End If
                    GetDeepEmpty(type, area, subkeyPath)
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Used by every walker except GetDeepEmpty to turn stored text into a path for File.Exists and
    ''' Directory.Exists.
    ''' </summary>
    Function replacePath(ByVal p As String) As String
        ' Each "%name%" is expanded. For example, "%SystemRoot%\x.exe" becomes Environ("SystemRoot")
        ' + "\x.exe". Strings with a single "%" are left unexpanded.
        If p.IndexOf("%") >= 0 And p.IndexOf("%") <> p.LastIndexOf("%") Then
            p = Environment.ExpandEnvironmentVariables(p)
        End If
        ' Double quotes are stripped after expansion, so a quoted path loses its quotes while any
        ' arguments after it stay in the string that gets tested.
        p = p.Replace("""", "")
        Return p
    End Function
End Module
