' Lists and toggles Windows startup entries, and keeps registry backups paired with system restore
' points, for the main form. Three readers build comma-separated lines (source code, name or
' shortcut path, target, enabled flag) from the startup folders and from the MSConfig records of
' disabled items. getChangeOnStartup compares each grid row's check box with its loaded state and
' calls enableStartup or disableStartup, which move an item between its live place (a shortcut
' file or a Run value) and an MSConfig record. The source codes S, L and C tie the readers to the
' two toggles. The rollback side exports the registry under a timestamped name, creates a restore
' point with the same timestamp as its description, and later matches that timestamp to import the
' file and restore the point.
Imports System.IO
Imports System.Management


Partial Public Class MainMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns one line per shortcut in the per-user and all-users startup folders, as
    ''' "flag,shortcutPath,target,True", joined with vbCrLf. An empty string means no shortcuts or
    ''' an early error.
    ''' </summary>
    Public Function getStartUpListFromDir(ByVal flag As String) As String

        Dim startUpDirStr As String = ""
        Dim targetPath As String = ""

        ' One Try covers the whole scan. An error on any file ends the scan and returns only the
        ' lines gathered before it; a shortcut whose target no longer exists does not end it.
        Try

            Dim userFiles() As String = IO.Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.Startup), "*")
            ' The shared startup folder of all users.
            Dim commonFiles() As String = IO.Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.CommonStartup), "*")

            ' With both folders empty the upper bound is -1, which gives an empty array, so the
            ' loop simply does not run.
            Dim allFiles(userFiles.Length + commonFiles.Length - 1) As String
            Array.Copy(userFiles, allFiles, userFiles.Length)
            Array.Copy(commonFiles, 0, allFiles, userFiles.Length, commonFiles.Length)

            Dim shell = CreateObject("Wscript.Shell")

            For Each f As String In allFiles
                ' The match is case-sensitive and may fall anywhere in the path after its first
                ' character. A file named "X.LNK" is skipped, and so is every non-shortcut file.
                If f.IndexOf(".lnk") > 0 Then
                    Dim shortcut = shell.CreateShortcut(f)
                    targetPath = shortcut.TargetPath
                    Try
                        ' The result is discarded. The call only raises an error for a missing
                        ' target, and the inner Catch keeps that from ending the scan.
                        System.Diagnostics.FileVersionInfo.GetVersionInfo(targetPath)
                    Catch ex As Exception
                    End Try
                    startUpDirStr = startUpDirStr & flag & "," & f & "," & targetPath & ",True" & vbCrLf
                End If
            Next
        Catch ex As Exception
        End Try

        Return startUpDirStr

    End Function

    ''' <summary>
    ''' Lists items disabled from the Run keys, one subkey per item, as "L" or
    ''' "C,name,command,False". The hkey value written by disableStartup decides the code. Anything
    ''' other than "HKLM", including a missing value, gives "C".
    ''' </summary>
    Public Function getStartUpListFromDisabledReg() As String

        Dim str As String = ""
        Dim targetPath As String = ""
        Try

            Dim names As String() = Registry.GetSubKeyNames("HKEY_LOCAL_MACHINE", "Software\Microsoft\Shared Tools\MSConfig\startupreg\")

            For i As Integer = 0 To names.Length - 1
                Dim Hkey As String = Registry.ReadKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Shared Tools\MSConfig\startupreg\" & names(i), "hkey")
                targetPath = Registry.ReadKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Shared Tools\MSConfig\startupreg\" & names(i), "command")
                If Hkey = "HKLM" Then
                    str = str & "L," & names(i) & "," & targetPath & ",False" & vbCrLf
                Else
                    str = str & "C," & names(i) & "," & targetPath & ",False" & vbCrLf
                End If
            Next

        Catch ex As Exception
        End Try

        Return str

    End Function

    ''' <summary>
    ''' Lists disabled startup-folder shortcuts as "S,shortcutPath,command,False". The subkey name
    ''' is the shortcut path with "^" turned back into "\", undoing the substitution in
    ''' disableStartup.
    ''' </summary>
    Public Function getStartUpListFromDisabledFile() As String

        Dim str As String = ""
        Dim targetPath As String = ""
        Try

            Dim names As String() = Registry.GetSubKeyNames("HKEY_LOCAL_MACHINE", "Software\Microsoft\Shared Tools\MSConfig\startupfolder\")

            For i As Integer = 0 To names.Length - 1
                Dim shortcutPath As String = names(i).Replace("^", "\")
                targetPath = Registry.ReadKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Shared Tools\MSConfig\startupfolder\" & names(i), "command")
                str = str & "S," & shortcutPath & "," & targetPath & ",False" & vbCrLf

            Next
        Catch ex As Exception
        End Try

        Return str

    End Function

    ''' <summary>
    ''' Applies check-box changes in the startup grid. Columns 8 to 11 hold the source code, entry
    ''' (shortcut path or Run value name), target and the loaded state. It returns a log of every
    ''' row, whether or not it changed.
    ''' </summary>
    Public Function getChangeOnStartup(ByVal grid As DataGridView) As String
        Dim log As String = String.Empty
        Dim context As DataGridViewDataErrorContexts
        Dim count As Integer = 0
        ' Progress is spread over 0 to 80, leaving the rest to StartFix_Click. For example, with 8
        ' rows each row adds 10, so after the third row the bar shows 30. With no rows the
        ' division gives infinity, but the loop never uses it.
        Dim progressPerRow As Double = 80 / grid.RowCount

        For Each rw As DataGridViewRow In grid.Rows

            ' Reads the pending check-box value, even if the edit is not yet committed, and
            ' compares it below as the text "True" or "False". The count argument only stands as
            ' the row index.
            Dim currentValue As String = rw.Cells(0).GetEditedFormattedValue(count, context)
            Dim source As String = rw.Cells(8).Value
            Dim entry As String = rw.Cells(9).Value
            Dim path As String = rw.Cells(10).Value
            Dim originalState As String = rw.Cells(11).Value

            log = log & currentValue & "," & source & "," & entry & "," & path & vbCrLf

            ' Only rows whose check state differs from column 11, the state when the list was
            ' loaded, touch the system. Unchanged rows are only added to log.
            If currentValue = "True" And originalState = "False" Then
                enableStartup(source, entry, path)
            ElseIf currentValue = "False" And originalState = "True" Then
                disableStartup(source, entry, path)
            End If

            count = count + 1

            ' This pauses 100 ms per row on the calling thread, so 50 rows take at least 5
            ' seconds.
            System.Threading.Thread.Sleep(100)

            ProgressBar2.Value = count * progressPerRow
        Next


        Return log
    End Function

    ''' <summary>
    ''' Makes a disabled item live again, then removes its MSConfig record. Any error is swallowed.
    ''' If the live write fails, the delete after it is skipped and the item still reads back as
    ''' disabled.
    ''' </summary>
    Public Sub enableStartup(ByVal source As String, ByVal entry As String, ByVal path As String)

        Try


            Select Case source


                Case "S"
                    ''ショートカットを作成'''
                    Dim shell = CreateObject("Wscript.Shell")

                    ' For "S" the entry is the full shortcut path. Saving creates the file there,
                    ' pointing at path.
                    Dim shortcut = shell.CreateShortcut(entry)

                    shortcut.TargetPath = path

                    shortcut.Save()

                    ' Registry key names cannot contain "\", so the shortcut path is stored with
                    ' "^" in its place, as getStartUpListFromDisabledFile expects.
                    entry = entry.Replace("\", "^")

                    Registry.DeleteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Shared Tools\MSConfig\startupfolder", entry)


                Case "L"

                    ' For "L" and "C" the entry is the Run value name. The code picks HKLM or HKCU
                    ' for the Run key, but the record always lives under HKLM.
                    Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Windows\CurrentVersion\Run", entry, "REG_SZ", path)
                    Registry.DeleteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Shared Tools\MSConfig\startupreg", entry)

                Case "C"

                    Registry.WriteKey("HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Run", entry, "REG_SZ", path)
                    Registry.DeleteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Shared Tools\MSConfig\startupreg", entry)

            End Select

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The reverse of enableStartup. It removes the live item and writes the MSConfig record that
    ''' getStartUpListFromDisabledFile or getStartUpListFromDisabledReg will read back.
    ''' </summary>
    Public Sub disableStartup(ByVal source As String, ByVal entry As String, ByVal path As String)

        Try
            Select Case source

                Case "S"

                    ''ショートカットを削除''
                    If System.IO.File.Exists(entry) Then
                        ' A missing file is not an error. The record is still written, so the item
                        ' shows as disabled.
                        System.IO.File.Delete(entry)
                    End If

                    Dim keyName As String = entry.Replace("\", "^")

                    Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Shared Tools\MSConfig\startupfolder\" + keyName, "backup", "REG_SZ", path)
                    Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Shared Tools\MSConfig\startupfolder\" + keyName, "command", "REG_SZ", path)
                    ' This keeps only the target's file name. For "C:\Tools\app.exe" it gives
                    ' "app.exe". A path with no "\" gives LastIndexOf -1, so the start index is 0
                    ' and the whole string is kept.
                    Dim itemName As String = path.Substring(path.LastIndexOf("\"c) + 1)
                    Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Shared Tools\MSConfig\startupfolder\" + keyName, "item", "REG_SZ", itemName)
                    Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Shared Tools\MSConfig\startupfolder\" + keyName, "location", "REG_SZ", "Startup")
                    Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Shared Tools\MSConfig\startupfolder\" + keyName, "path", "REG_SZ", "SOFTWARE\Microsoft\Windows\CurrentVersion\Run")

                Case "L"

                    Registry.DeleteValue("HKEY_LOCAL_MACHINE", "Software\Microsoft\Windows\CurrentVersion\Run", entry)

                    Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Shared Tools\MSConfig\startupreg\" + entry, "command", "REG_SZ", path)
                    ' "HKLM" here and "HKCU" in the "C" branch are the markers that
                    ' getStartUpListFromDisabledReg maps back to "L" and "C".
                    Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Shared Tools\MSConfig\startupreg\" + entry, "hkey", "REG_SZ", "HKLM")
                    Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Shared Tools\MSConfig\startupreg\" + entry, "inimapping", "REG_SZ", "0")
                    Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Shared Tools\MSConfig\startupreg\" + entry, "item", "REG_SZ", entry)
                    Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Shared Tools\MSConfig\startupreg\" + entry, "key", "REG_SZ", "SOFTWARE\Microsoft\Windows\CurrentVersion\Run")


                Case "C"

                    Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Run", entry)

                    Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Shared Tools\MSConfig\startupreg\" + entry, "command", "REG_SZ", path)
                    Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Shared Tools\MSConfig\startupreg\" + entry, "hkey", "REG_SZ", "HKCU")
                    Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Shared Tools\MSConfig\startupreg\" + entry, "inimapping", "REG_SZ", "0")
                    Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Shared Tools\MSConfig\startupreg\" + entry, "item", "REG_SZ", entry)
                    Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Shared Tools\MSConfig\startupreg\" + entry, "key", "REG_SZ", "SOFTWARE\Microsoft\Windows\CurrentVersion\Run")


            End Select

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Applies the grid changes, sets the bar to 80 and then calls setStartUpList before reaching
    ''' 100. The log returned by getChangeOnStartup is not kept.
    ''' </summary>
    Public Sub StartFix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles doStartup.Click


        getChangeOnStartup(StartUpList)

        ProgressBar2.Value = 80

        setStartUpList()

        ProgressBar2.Value = 100

        EndStart.Visible = True

    End Sub

    ''' <summary>
    ''' Replays a ".ger" file named after the selected timestamp. Each line is split on "###". Field
    ''' 2 is the hive, 3 the key, 4 the value name, 1 the type and 5 the data; field 0 is not read.
    ''' </summary>
    Public Sub restoreReg(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rest.Click

        Try


            For Each line As String In Split(Common.loadFile(My.Forms.Selnerel.installPath, RestoreHistory.Text + ".ger"), vbCrLf)

                Dim fields As String() = Split(line, "###")

                Try
                    ' A line with fewer than six fields, such as the empty piece after a final
                    ' vbCrLf, throws here and is skipped by the inner Catch.
                    Registry.WriteKey(fields(2), fields(3), fields(4), fields(1), fields(5))
                Catch ex As Exception
                End Try

            Next
            MsgBox("ロールバックが完了しました")

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Finds the ".reg" backup whose timestamp equals the selected entry, imports it, then asks WMI
    ''' for the restore point with the same description. A result of 0 reboots the machine; any
    ''' other result shows a failure message. The blank first list entry never matches, because fn
    ''' is always 19 characters.
    ''' </summary>
    Public Sub RestoreHistory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim files() As String = IO.Directory.GetFiles(My.Forms.Selnerel.installPath, "*.reg")

        For i As Integer = 0 To files.Length - 1
            Dim slash As Integer = files(i).LastIndexOf("\"c) + 1
            ' The first 19 characters of the file name are the "yyyy-MM-dd HH-mm-ss" stamp that
            ' BackupHistory_Click also uses as the restore point description, so this is the key
            ' matched against the selected entry and item.description below. A name shorter than
            ' 19 characters throws here.
            Dim fn As String = files(i).Substring(slash, 19)
            If fn = RestoreHistory.Text Then
                ' The one-argument overload is chosen. It starts regedit without waiting, so the
                ' restore request below can run while the import is still going.
                restoreReg(files(i))

                Dim wmi, item
                wmi = GetObject("winmgmts:\\.\root\default").InstancesOf("systemrestore")

                For Each item In wmi
                    If item.description = fn Then
                        Dim oWMI As Object
                        oWMI = GetObject("winmgmts:{impersonationLevel=impersonate}!root/default:SystemRestore")
                        Dim result = oWMI.Restore(item.sequencenumber)
                        If result <> 0 Then
                            MsgBox("リストアに失敗しました")
                        Else
                            Dim psi As New System.Diagnostics.ProcessStartInfo()
                            psi.FileName = "shutdown.exe"
                            psi.Arguments = "-r"
                            psi.CreateNoWindow = True
                            MsgBox("リストアが完了しました。再起動します")
                            ' Runs shutdown.exe with "-r" to restart, right after the message box
                            ' is closed.
                            System.Diagnostics.Process.Start(psi)
                        End If
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Does nothing when the file is missing. The path parameter has no declared type and is used
    ''' as text.
    ''' </summary>
    Public Sub restoreReg(ByVal path)
        If IO.File.Exists(path) Then
            Dim psi As New System.Diagnostics.ProcessStartInfo()
            psi.FileName = "regedit"
            psi.UseShellExecute = True
            psi.CreateNoWindow = False
            psi.Arguments = "/i " & """" & path & """"
            System.Diagnostics.Process.Start(psi)
        End If
    End Sub

    ''' <summary>
    ''' Fills RestoreHistory with a blank entry followed by the 19-character timestamp of each
    ''' ".ger" file. A name too short for Substring throws, and the Catch leaves that file out. The
    ''' blank entry is selected at the end.
    ''' </summary>
    Public Sub setRestoreList()

        Dim files() As String = IO.Directory.GetFiles(My.Forms.Selnerel.installPath, "*.ger")

        RestoreHistory.Items.Clear()
        RestoreHistory.Items.Add("")


        For i As Integer = 0 To files.Length - 1
            Try
                Dim fi As New System.IO.FileInfo(files(i))
                If fi.Length > 10 Or True Then
                    ' The folder is cut off with the system's own separator ("/" under Mono).
                    files(i) = IO.Path.GetFileName(files(i))
                    Dim slash As Integer = files(i).LastIndexOf("\"c) + 1
                    files(i) = files(i).Substring(slash, 19)
                    RestoreHistory.Items.Add(files(i))
                End If
            Catch ex As Exception
            End Try

        Next

        RestoreHistory.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Makes a new backup point. The 19-character stamp uses "-" instead of ":" so that it can be a
    ''' file name, and the same string is later matched against list entries and restore point
    ''' descriptions.
    ''' </summary>
    Public Sub BackupHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Dim dateStr As String = DateTime.Now.ToString("yyyy-MM-dd HH-mm-ss")

        Dim files() As String = IO.Directory.GetFiles(My.Forms.Selnerel.installPath, "*.reg")
        Dim upper = 5

        ' This keeps at most four existing ".reg" files before adding the new one. With 7 files, i
        ' runs 0 to 2 and deletes three. With 4 or fewer, the range is empty and nothing is
        ' deleted. The files deleted are whichever ones GetFiles returns first.
        For i As Integer = 0 To files.Length - upper
            System.IO.File.Delete(files(i))
        Next

        ' regedit is started without waiting, so the restore point below is created while the
        ' export may still be writing.
        backupReg(My.Forms.Selnerel.installPath + "\" + dateStr + ".reg")


        Dim sr As ManagementClass = New ManagementClass("root\default:SystemRestore")

        ' The restore point's description is dateStr, the key that
        ' RestoreHistory_SelectedIndexChanged uses to find it again.
        sr.InvokeMethod("CreateRestorePoint", _
                        New Object() {dateStr, 0, 100})

        setRestoreList()

    End Sub

    ''' <summary>
    ''' Passes "/e" with the quoted file and no key name. The process is not awaited.
    ''' </summary>
    Private Sub backupReg(ByVal path)
        Dim psi As New System.Diagnostics.ProcessStartInfo()
        psi.FileName = "regedit"
        psi.UseShellExecute = True
        psi.CreateNoWindow = False
        psi.Arguments = "/e " & """" & path & """"
        System.Diagnostics.Process.Start(psi)
    End Sub

    ''' <summary>
    ''' Disables the seven feature menu items and shows the seven Dis overlays.
    ''' </summary>
    Private Sub InitDisable()

        MenuItemTune.Enabled = False
        MenuItemStartup.Enabled = False
        MenuItemUninstall.Enabled = False
        MenuItemCPU.Enabled = False
        MenuItemWindows.Enabled = False
        MenuItemSecure.Enabled = False
        MenuItemRollback.Enabled = False

        Dis1.Visible = True
        Dis2.Visible = True
        Dis3.Visible = True
        Dis4.Visible = True
        Dis5.Visible = True
        Dis6.Visible = True
        Dis7.Visible = True

    End Sub

    ''' <summary>
    ''' Hides most features and shows the purchase menu item and Menu13. The remaining menu buttons
    ''' are restacked 42 pixels apart, from y=86 to y=212. The three browser add-on check boxes are
    ''' cleared. Some controls are hidden twice, which has no further effect.
    ''' </summary>
    Private Sub InitRadix()
        MenuItemStartup.Visible = False
        MenuItemUninstall.Visible = False
        MenuItemCPU.Visible = False
        MenuItemWindows.Visible = False
        MenuItemSecure.Visible = False
        MenuItemLicence2.Visible = False
        MenuItemPurchase.Visible = True

        Menu02.Visible = False
        Menu03.Visible = False
        Menu04.Visible = False
        Menu05.Visible = False
        Menu06.Visible = False
        Menu09.Visible = False
        Menu13.Visible = True

        Menu13.Location = New System.Drawing.Point(5, 86)
        Menu07.Location = New System.Drawing.Point(5, 128)
        Menu08.Location = New System.Drawing.Point(5, 170)
        Menu10.Location = New System.Drawing.Point(5, 212)

        Label7.Visible = False

        Button8.Visible = False
        Button9.Visible = False
        Button10.Visible = False
        Button11.Visible = False
        Button14.Visible = False
        Button56.Visible = True

        Navi02.Visible = False

        LabelMenu02.Visible = False
        LabelMenu03.Visible = False
        LabelMenu04.Visible = False
        LabelMenu05.Visible = False
        LabelMenu06.Visible = False
        LabelMenu07.Text = "ライセンスの適用・延長処理を行います"
        LabelMenu09.Visible = False
        LabelMenu13.Visible = True

        GroupStudy2.Visible = False

        Navi03.Location = New Point(13, 80)
        Label12.Location = New Point(57, 80)
        Button56.Location = New Point(13, 106)
        LabelMenu13.Location = New Point(44, 108)
        Button12.Location = New Point(13, 137)
        LabelMenu07.Location = New Point(44, 139)
        Button13.Location = New Point(13, 170)
        LabelMenu08.Location = New Point(44, 172)
        Button15.Location = New Point(13, 201)
        LabelMenu10.Location = New Point(44, 203)

        CheckIEAddon.Checked = False
        CheckFFAddon.Checked = False
        CheckGCAddon.Checked = False

        Button7.Visible = False
        Button8.Visible = False
        Button9.Visible = False
        Button10.Visible = False
        Button11.Visible = False

        LabelMenu02.Visible = False
        LabelMenu03.Visible = False
        LabelMenu04.Visible = False
        LabelMenu05.Visible = False
        LabelMenu06.Visible = False

    End Sub

End Class
