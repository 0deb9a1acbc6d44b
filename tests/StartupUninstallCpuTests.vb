' The startup page (setStartUpList, StartFix_Click), the uninstall page (loadMaster, InstalledList,
' the 【削除】 button) and the CPU page (setProcessList, ProcessFix_Click). The licence server
' refuses, so each test opens the page through its menu handler (which sends it to the licence
' page) and then starts at the page's own code. Run values, Uninstall keys, shortcuts, programs
' and a child process are made for each test in a folder of its own and removed afterwards.
Public Class StartupUninstallCpuTests

    Const Run = "Software\Microsoft\Windows\CurrentVersion\Run"
    Const StoreReg = "Software\Microsoft\Shared Tools\MSConfig\startupreg"
    Const StoreFile = "Software\Microsoft\Shared Tools\MSConfig\startupfolder"
    Const Uninstall = "Software\Microsoft\Windows\CurrentVersion\Uninstall"
    Shared ReadOnly HKLM As RegistryKey = Microsoft.Win32.Registry.LocalMachine
    Shared ReadOnly HKCU As RegistryKey = Microsoft.Win32.Registry.CurrentUser

    ' What the tests write to: put back after each.
    Shared ReadOnly Touched As String() = {"HKLM\" & Run, "HKCU\" & Run, "HKLM\" & StoreReg, "HKLM\" & StoreFile, "HKLM\" & Uninstall}

    Shared Function Row(grid As DataGridView, column As Integer, value As String) As DataGridViewRow
        Return grid.Rows.Cast(Of DataGridViewRow)().SingleOrDefault(Function(r) CStr(r.Cells(column).Value) = value)
    End Function

    ' A Run value of the machine and one of the user: listed as enabled (also with no startup.conf
    ' yet), unticked they move into the disabled store, ticked again each goes back into the Run key
    ' it came from.
    <Fact>
    Public Sub StartupPageDisablesAndEnablesRunEntries()
        Dim names = {"selnereltestl", "selnereltestc"} ' Mono keeps registry key names in lower case
        Dim hives = {HKLM, HKCU}
        Start(Sub(s, m, dir)
            m.Menu02_Click(m.Menu02, EventArgs.Empty)
            Dim exe = Path.Combine(dir, "app.exe")
            File.Copy("/bin/sleep", exe)
            Dim cmd = """" & exe.Replace("/", "\") & """ /min"
            For i = 0 To 1
                Using k = hives(i).CreateSubKey(Run) : k.SetValue(names(i), cmd) : End Using
            Next

            File.Delete(Path.Combine(s.installPath, "startup.conf"))
            m.setStartUpList()
            For Each n In names
                Assert.Equal("True", Row(m.StartUpList, 9, n).Cells(11).Value)
                Assert.Equal(True, Row(m.StartUpList, 9, n).Cells(1).Value)
                Row(m.StartUpList, 9, n).Cells(0).Value = False
            Next
            m.StartFix_Click(m.doStartup, EventArgs.Empty)
            For i = 0 To 1
                Assert.Null(hives(i).OpenSubKey(Run).GetValue(names(i)))
                Assert.Equal(cmd, Global.Selnerel.Registry.ReadKey("HKLM", StoreReg & "\" & names(i), "command"))
                Assert.Equal("False", Row(m.StartUpList, 9, names(i)).Cells(11).Value)
                Row(m.StartUpList, 9, names(i)).Cells(0).Value = True
            Next

            m.StartFix_Click(m.doStartup, EventArgs.Empty)
            For i = 0 To 1
                Assert.Equal(cmd, hives(i).OpenSubKey(Run).GetValue(names(i)))
                Assert.Null(hives(1 - i).OpenSubKey(Run).GetValue(names(i)))
                Assert.Null(HKLM.OpenSubKey(StoreReg & "\" & names(i)))
                Assert.Equal("True", Row(m.StartUpList, 9, names(i)).Cells(11).Value)
            Next
        End Sub, keys:=Touched)
    End Sub

    ' A shortcut the program moves into the disabled store is listed there; ticked, the program
    ' writes it back where it was through WScript.Shell, and it reads back with its target. (The
    ' startup folders themselves come from GetFolderPath, which is empty under Mono, so the
    ' program lists no folder and the shortcut is disabled through the page's own disableStartup.)
    <Fact>
    Public Sub StartupPageMovesShortcutsIntoTheStoreAndBack()
        Start(Sub(s, m, dir)
            m.Menu02_Click(m.Menu02, EventArgs.Empty)
            Dim target = Path.Combine(dir, "app.exe").Replace("/", "\")
            File.Copy("/bin/sleep", target)
            Directory.CreateDirectory(Path.Combine(dir, "startup"))
            Dim lnk = Path.Combine(dir, "startup", "app.lnk").Replace("/", "\")
            Shortcut(lnk, target)

            m.disableStartup("S", lnk, target)
            Assert.False(File.Exists(lnk))
            m.setStartUpList()
            Dim r = Row(m.StartUpList, 9, lnk)
            Assert.Equal({"S", target, "False"}, {r.Cells(8).Value, r.Cells(10).Value, r.Cells(11).Value})
            r.Cells(0).Value = True
            m.StartFix_Click(m.doStartup, EventArgs.Empty)

            Assert.Equal(target, CreateObject("WScript.Shell").CreateShortcut(lnk).TargetPath)
            Assert.Null(HKLM.OpenSubKey(StoreFile & "\" & lnk.Replace("\", "^")))
        End Sub, keys:=Touched)
    End Sub

    ' Three installed programs: the two rated 削除 and 遅延 in software.dll are listed as 不安定 and
    ' 遅延, the unrated one is not, the first with its registered icon (given with an icon index);
    ' 【削除】 runs the listed program's uninstall command, here an upper-case .EXE whose argument
    ' names another .exe.
    <Fact>
    Public Sub UninstallPageListsRatedProgramsAndRunsTheUninstaller()
        Dim keys = {"selneltest1", "selneltest2", "selneltest3"}
        Dim names = {"Selnerel Test Unstable", "Selnerel Test Slow", "Selnerel Test Stable"}
        Start(Sub(s, m, dir)
            m.Menu03_Click(m.Menu03, EventArgs.Empty)
            Dim uninst = Path.Combine(dir, "UNINST.EXE")
            File.WriteAllText(uninst, "#!/bin/sh" & vbLf & "echo ""$@"" > " & dir & "/ran" & vbLf)
            Process.Start("chmod", "+x " & uninst).WaitForExit()
            For i = 0 To 2
                Using k = HKLM.CreateSubKey(Uninstall & "\" & keys(i))
                    k.SetValue("DisplayName", names(i))
                    k.SetValue("UninstallString", """" & uninst & """ /x " & dir & "/app.exe" & If(i = 0, "", " /" & i))
                End Using
            Next
            File.Copy("/bin/sleep", Path.Combine(dir, "app.exe"))
            Using k = HKLM.OpenSubKey(Uninstall & "\" & keys(0), True) : k.SetValue("DisplayIcon", Path.Combine(dir, "app.exe") & ",0") : End Using
            Dim install = Global.Selnerel.My.MyProject.Forms.Selnerel.installPath
            File.WriteAllText(Path.Combine(install, "software.dll"), Global.Selnerel.Common.EncryptString(
                names(0) & ",削除,," & vbCrLf & names(1) & ",遅延,," & vbCrLf, "<decryption-key>"))

            m.loadMaster()
            m.InstalledList()
            Assert.Equal("不安定", Row(m.Installed, 3, names(0)).Cells(1).Value)
            Assert.Equal("遅延", Row(m.Installed, 3, names(1)).Cells(1).Value)
            Assert.Null(Row(m.Installed, 3, names(2)))
            Assert.Contains(names(0) & "," & Path.Combine(dir, "app.exe") & ",", m.InstalledData())

            ' A message box (the page's error path) is recorded and closed.
            Dim boxes = Modal(Sub() Raise(m.Installed, "OnCellContentClick", New DataGridViewCellEventArgs(0, Row(m.Installed, 3, names(0)).Index)))
            For i = 1 To 50
                If File.Exists(Path.Combine(dir, "ran")) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.Empty(boxes)
            Assert.Equal("/x " & dir & "/app.exe", File.ReadAllText(Path.Combine(dir, "ran")).Trim())
        End Sub, keys:=Touched)
    End Sub

    ' A running program is listed at 通常; 実行 saves the list to process.conf, and after the choice
    ' is changed to 通常以下 a second 実行 gives the process that class and saves it.
    <Fact>
    Public Sub CpuPageSetsAndSavesAPriority()
        Dim child As Process = Nothing
        Try
            Start(Sub(s, m, dir)
                m.Menu04_Click(m.Menu04, EventArgs.Empty)
                Dim exe = Path.Combine(dir, "selnerel-cpu-test")
                File.Copy("/bin/sleep", exe)
                child = Process.Start(New ProcessStartInfo(exe, "60") With {.UseShellExecute = False})
                Threading.Thread.Sleep(300)

                m.setProcessList()
                Dim r = Row(m.ProcessList, 3, exe)
                Assert.Equal("通常", r.Cells(0).Value)
                m.ProcessFix_Click(m.doCPU, EventArgs.Empty)
                r.Cells(0).Value = "通常以下"
                m.ProcessFix_Click(m.doCPU, EventArgs.Empty)

                child.Refresh()
                Assert.Equal(ProcessPriorityClass.BelowNormal, child.PriorityClass)
                Dim saved = Global.Selnerel.Common.loadFile(Global.Selnerel.My.MyProject.Forms.Selnerel.installPath, "process.conf")
                Assert.Contains("16384," & exe & vbCrLf, saved)
            End Sub, keys:=Touched)
        Finally
            If child IsNot Nothing AndAlso Not child.HasExited Then child.Kill()
        End Try
    End Sub
End Class
