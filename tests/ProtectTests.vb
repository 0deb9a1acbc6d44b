Imports System.IO
Imports System.Net
Imports System.Windows.Forms
Imports Xunit

' The protect page (TabPageBP), begun at the page's own buttons, behind the protect licence.
' Where the code names C:\Program Files\<name> (checkProgram, deleteProgram), Mono takes the path as
' relative and, for Directory.Exists/GetFiles/Move, as one folder literally named
' "C:\Program Files\<name>" in the current folder; the tests plant the programs there, in a scratch
' folder made the current folder. User folders (desktop, local and roaming application data) are
' pointed at the scratch folder through the XDG variables Mono reads, written with "\" as Windows
' gives them.
Public Class ProtectTests
    Const SettingsKey = "Software\Selnerel\Selnerel"

    ' Runs body with the program's forms loaded as the program loads them, the protect page
    ' selected, and the scratch folder in place; removes both afterwards.
    Private Shared Sub OnProtectPage(body As Action(Of Global.Selnerel.MainMenu, String, String))
        StartupFormTests.RunOnSta(
            Sub()
                StandInServer.EnsureStarted()
                Dim install = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c)
                Dim scr = install & "/protect-scratch"
                Dim backup = install & "/backup"
                Dim hadBackup = Directory.Exists(backup)
                If File.Exists(backup) Then File.Move(backup, backup & ".keep")
                Dim cwd = Environment.CurrentDirectory
                Dim xdg = {"XDG_DESKTOP_DIR", "XDG_DATA_HOME", "XDG_CONFIG_HOME"}
                Dim oldXdg = xdg.Select(Function(v) Environment.GetEnvironmentVariable(v)).ToArray()
                Dim start = Global.Selnerel.My.MyProject.Forms.Selnerel
                Dim menu = Global.Selnerel.My.MyProject.Forms.MainMenu
                Try
                    start.Show()
                    start.Form_SP_Load()
                    ' The start leaves its master-sheet backup as the file installPath\backup when it
                    ' cannot move it to <ProgramFiles>\WindowsUpdate (ProgramFiles is "" here); that
                    ' file would stop the page's backup folder of the same name.
                    File.Delete(backup)
                    menu.Show()
                    menu.FuncTab.SelectedTab = menu.TabPageBP
                    Directory.CreateDirectory(scr & "/Desktop")
                    Environment.CurrentDirectory = scr
                    Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", scr & "\Desktop")
                    Environment.SetEnvironmentVariable("XDG_DATA_HOME", scr & "\Local")
                    Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", scr & "\Roaming")
                    body(menu, scr, install)
                Finally
                    Environment.CurrentDirectory = cwd
                    For i = 0 To xdg.Length - 1
                        Environment.SetEnvironmentVariable(xdg(i), oldXdg(i))
                    Next
                    Global.Selnerel.My.MyProject.Forms.FormClean.Dispose()
                    Global.Selnerel.My.MyProject.Forms.Form_Master.Dispose()
                    menu.Dispose()
                    start.Dispose()
                    ' Directory.Delete maps the "\" in the planted names and leaves them.
                    Process.Start("rm", "-rf '" & scr & "'").WaitForExit()
                    If Not hadBackup AndAlso Directory.Exists(backup) Then Directory.Delete(backup, True)
                    If File.Exists(backup & ".keep") Then File.Move(backup & ".keep", backup)
                End Try
            End Sub)
    End Sub

    ' Presses the OK of FormClean once it shows it, and closes message boxes; records what they showed.
    Private Shared Function DialogCloser(seen As List(Of String)) As Timer
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                                   Dim fc = TryCast(f, Global.Selnerel.FormClean)
                                   If fc IsNot Nothing AndAlso fc.Button1.Visible Then
                                       seen.Add(fc.Label1.Text & vbLf & fc.TextBox1.Text)
                                       fc.Button1.PerformClick()
                                   ElseIf fc Is Nothing AndAlso f.Modal Then
                                       seen.Add("message")
                                       f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    ' A listed program's folder under root (as the code names it), with a copy of a small
    ' executable inside, running.
    Private Shared Function PlantProgram(scr As String, root As String, name As String) As Process
        Directory.CreateDirectory(root & "\" & name)
        File.Copy("/bin/sleep", scr & "/sleep")
        File.Move(scr & "/sleep", root & "\" & name & "/" & name)
        ' Mono maps a start path holding "\", so the shell starts it by its own name.
        Return Process.Start(New ProcessStartInfo("/bin/sh", "-c 'exec ""$0"" 600' '" & scr & "/" & root & "\" & name & "/" & name & "'") With {.UseShellExecute = False})
    End Function

    Private Shared Sub Shortcut(path As String, target As String)
        Dim s = CreateObject("WScript.Shell").CreateShortcut(path)
        s.TargetPath = target
        s.Save()
    End Sub

    ' Deletes the given values under HKLM\Software\Selnerel\Selnerel (the program's settings).
    Private Shared Sub DeleteSettings(ParamArray names As String())
        Using k = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(SettingsKey, True)
            For Each n In names
                k?.DeleteValue(n, False)
            Next
        End Using
    End Sub

    ' The toolbar cleanups that follow the scan (deleteBabylon, deleteHao) write these for the user.
    Private Shared Sub DeleteCleanupValues()
        Using k = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True)
            k?.DeleteValue("DisallowRun", False)
            k?.DeleteSubKeyTree("DisallowRun", False)
        End Using
        Using k = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\Internet Explorer\Main", True)
            k?.DeleteValue("Search Page", False)
        End Using
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\Microsoft\Windows\Internet Explorer", False)
    End Sub

    <Fact>
    Public Sub ScanRemovesPlantedProgramsIntoBackupAndTheRemovedListShowsThem()
        OnProtectPage(
            Sub(menu, scr, install)
                Dim procA = PlantProgram(scr, "C:\Program Files", "WinThruster")
                Directory.CreateDirectory("C:\ProgramData\RegCure")
                Shortcut(scr & "\Desktop\WinThruster.lnk", "C:\Program Files\WinThruster\WinThruster.exe")
                Shortcut(scr & "\Desktop\Other.lnk", "C:\Program Files\Other\Other.exe")
                Dim seen As New List(Of String)
                Dim log As New StringWriter()
                Dim out = Console.Out
                Dim closer = DialogCloser(seen)
                Try
                    Console.SetOut(log)
                    menu.Button60.PerformClick()
                    menu.Button62.PerformClick()
                Finally
                    Console.SetOut(out)
                    closer.Dispose()
                    If Not procA.HasExited Then procA.Kill()
                    DeleteSettings("rem-WinThruster", "rem-RegCure")
                    DeleteCleanupValues()
                End Try

                ' The scan listed both, the removal dialog ran and the removed list shows them.
                Assert.Equal(2, seen.Count)
                Assert.Equal("駆除が完了しました！" & vbLf & "RegCure" & vbCrLf & "WinThruster" & vbCrLf, seen(0))
                Assert.StartsWith("下記ソフトを駆除しました" & vbLf, seen(1))
                Assert.Contains("WinThruster 駆除日（", seen(1))
                Assert.Contains("RegCure 駆除日（", seen(1))
                ' Process stopped, its desktop shortcut deleted, the other kept; folders moved.
                Assert.True(procA.WaitForExit(5000))
                Assert.False(File.Exists(scr & "/Desktop/WinThruster.lnk"))
                Assert.True(File.Exists(scr & "/Desktop/Other.lnk"))
                Assert.False(Directory.Exists("C:\Program Files\WinThruster"))
                Assert.False(Directory.Exists("C:\ProgramData\RegCure"))
                Assert.True(File.Exists(install & "/backup/Program Files/WinThruster/WinThruster"))
                Assert.True(Directory.Exists(install & "/backup/ProgramData/RegCure"))
                ' Each removal was reported.
                Assert.Matches("addRid\.php\?.*ridName=WinThruster&ridDate=", log.ToString())
                Assert.Matches("addRid\.php\?.*ridName=RegCure&ridDate=", log.ToString())
            End Sub)
    End Sub

    ' FormClean asks the account service (getUTM) on load, on OK and on close; with no answer the
    ' removal must still run and the dialog close.
    <Fact>
    Public Sub RemovalFinishesWhenTheAccountServiceCannotBeReached()
        OnProtectPage(
            Sub(menu, scr, install)
                Directory.CreateDirectory("C:\ProgramData\RegCure")
                Dim seen As New List(Of String)
                Dim proxy = WebRequest.DefaultWebProxy
                Dim closer = DialogCloser(seen)
                Try
                    WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:1/")
                    menu.Button60.PerformClick()
                Finally
                    WebRequest.DefaultWebProxy = proxy
                    closer.Dispose()
                    DeleteSettings("rem-RegCure")
                    DeleteCleanupValues()
                End Try
                Assert.Equal({"駆除が完了しました！" & vbLf & "RegCure" & vbCrLf}, seen)
                Assert.True(Directory.Exists(install & "/backup/ProgramData/RegCure"))
            End Sub)
    End Sub

    ' Reset moves the ticked browsers' profiles into backup, restore brings them back, and a
    ' restore with no backup leaves the live profile alone.
    <Fact>
    Public Sub BrowserResetMovesTickedProfilesIntoBackupAndRestoreBringsThemBack()
        OnProtectPage(
            Sub(menu, scr, install)
                Dim chrome = scr & "/Local/Google/Chrome/User Data/Default"
                Dim firefox = scr & "/Roaming/Mozilla/Firefox"
                Directory.CreateDirectory(chrome)
                File.WriteAllText(chrome & "/Preferences", "planted")
                Directory.CreateDirectory(firefox & "/Profiles/p.default")
                File.WriteAllText(firefox & "/profiles.ini", "planted")
                menu.CheckModule2IE.Checked = False
                menu.CheckModule2FF.Checked = True
                menu.CheckModule2GC.Checked = True
                Dim seen As New List(Of String)
                Dim closer = DialogCloser(seen)
                Dim settings = {"module2IE", "module2FF", "module2GC", "rem-Default", "rem-Profiles"}
                Dim flags As String()
                Dim backedUp As Boolean
                Try
                    menu.Button24.PerformClick()
                    Assert.Equal("planted", File.ReadAllText(chrome & "/Preferences"))
                    Assert.True(File.Exists(firefox & "/profiles.ini"))

                    menu.Button59.PerformClick()
                    backedUp = File.Exists(install & "/backup/Local/Google/Chrome/User Data/Default/Preferences") AndAlso
                        Directory.Exists(install & "/backup/Roaming/Mozilla/Firefox/Profiles/p.default") AndAlso
                        File.Exists(install & "/backup/Roaming/Mozilla/Firefox/profiles.ini") AndAlso
                        Not Directory.Exists(chrome) AndAlso Not Directory.Exists(firefox & "/Profiles")
                    flags = settings.Take(3).Select(Function(n) Global.Selnerel.Registry.ReadKey("HKEY_LOCAL_MACHINE", SettingsKey, n)).ToArray()

                    menu.Button24.PerformClick()
                Finally
                    closer.Dispose()
                    DeleteSettings(settings)
                End Try
                Assert.True(backedUp)
                Assert.Equal({"0", "1", "1"}, flags)
                Assert.Equal("planted", File.ReadAllText(chrome & "/Preferences"))
                Assert.True(Directory.Exists(firefox & "/Profiles/p.default"))
                Assert.True(File.Exists(firefox & "/profiles.ini"))
                Assert.False(Directory.Exists(install & "/backup/Local/Google/Chrome/User Data/Default"))
                Assert.Equal(3, seen.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub Module3ButtonStoresTheTickedFlag()
        OnProtectPage(
            Sub(menu, scr, install)
                Dim stored As New List(Of String)
                Try
                    For Each ticked In {True, False}
                        menu.CheckModule3.Checked = ticked
                        menu.Button61.PerformClick()
                        stored.Add(Global.Selnerel.Registry.ReadKey("HKEY_LOCAL_MACHINE", SettingsKey, "module3"))
                    Next
                Finally
                    DeleteSettings("module3")
                End Try
                Assert.Equal({"1", "0"}, stored)
            End Sub)
    End Sub
End Class
