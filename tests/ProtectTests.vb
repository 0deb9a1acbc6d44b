' The protect page (TabPageBP), begun at the page's own buttons, behind the protect licence.
' Where the code names C:\Program Files\<name> (checkProgram, deleteProgram), Mono takes the path as
' relative and, for Directory.Exists/GetFiles/Move, as one folder literally named
' "C:\Program Files\<name>" in the current folder; the tests plant the programs there, in a scratch
' folder made the current folder. User folders (desktop, local and roaming application data) are
' pointed at the scratch folder through the XDG variables Mono reads, written with "\" as Windows
' gives them.
Public Class ProtectTests
    Const SettingsKey = "Software\Selnerel\Selnerel"

    ' Starts the program and runs body with the protect page selected, the scratch folder made the
    ' current folder and the user folders pointed into it; puts them back afterwards.
    Private Shared Sub OnProtectPage(body As Action(Of Global.Selnerel.MainMenu, String, String))
        Start(Sub(sel, menu, scr)
                  Dim install = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c)
                  Dim cwd = Environment.CurrentDirectory
                  Dim xdg = {"XDG_DESKTOP_DIR", "XDG_DATA_HOME", "XDG_CONFIG_HOME"}
                  Dim oldXdg = xdg.Select(Function(v) Environment.GetEnvironmentVariable(v)).ToArray()
                  Try
                      ' The start leaves its master-sheet backup as the file installPath\backup when it
                      ' cannot move it to <ProgramFiles>\WindowsUpdate (ProgramFiles is "" here); that
                      ' file would stop the page's backup folder of the same name.
                      File.Delete(install & "/backup")
                      menu.FuncTab.SelectedTab = menu.TabPageBP
                      Directory.CreateDirectory(scr & "/Desktop")
                      Environment.CurrentDirectory = scr
                      For i = 0 To 2
                          Environment.SetEnvironmentVariable(xdg(i), scr & {"\Desktop", "\Local", "\Roaming"}(i))
                      Next
                      body(menu, scr, install)
                  Finally
                      Environment.CurrentDirectory = cwd
                      For i = 0 To 2
                          Environment.SetEnvironmentVariable(xdg(i), oldXdg(i))
                      Next
                  End Try
              End Sub, keys:={"HKCU\Software\Microsoft\Windows\Internet Explorer\Main"})
    End Sub

    ' Presses the OK of FormClean once it shows it, and records what it showed; closes message
    ' boxes, recorded as "message".
    Private Shared Function PressOk(f As Form) As String
        Dim fc = TryCast(f, Global.Selnerel.FormClean)
        If fc Is Nothing Then f.Close() : Return "message"
        If Not fc.Button1.Visible Then Return Nothing
        Dim said = fc.Label1.Text & vbLf & fc.TextBox1.Text
        fc.Button1.PerformClick()
        Return said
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

    <Fact>
    Public Sub ScanRemovesPlantedProgramsIntoBackupAndTheRemovedListShowsThem()
        OnProtectPage(
            Sub(menu, scr, install)
                Dim procA = PlantProgram(scr, "C:\Program Files", "WinThruster")
                Directory.CreateDirectory("C:\ProgramData\RegCure")
                Directory.CreateDirectory(scr & "/LocalLow/AskToolbar") ' beside Local
                Shortcut(scr & "\Desktop\WinThruster.lnk", "C:\Program Files\WinThruster\WinThruster.exe")
                Shortcut(scr & "\Desktop\Other.lnk", "C:\Program Files\Other\Other.exe")
                Dim log As New StringWriter()
                Dim out = Console.Out
                Dim seen As List(Of String)
                Try
                    Console.SetOut(log)
                    seen = Modal(Sub()
                                     menu.Button60.PerformClick()
                                     menu.Button62.PerformClick()
                                 End Sub, AddressOf PressOk)
                Finally
                    Console.SetOut(out)
                    If Not procA.HasExited Then procA.Kill()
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
                Assert.False(Directory.Exists(scr & "/LocalLow/AskToolbar"))
                Assert.True(Directory.Exists(install & "/backup/LocalLow/AskToolbar"))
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
                Dim proxy = WebRequest.DefaultWebProxy
                Dim seen As List(Of String)
                Try
                    WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:1/")
                    seen = Modal(Sub() menu.Button60.PerformClick(), AddressOf PressOk)
                Finally
                    WebRequest.DefaultWebProxy = proxy
                End Try
                Assert.Equal({"駆除が完了しました！" & vbLf & "RegCure" & vbCrLf}, seen)
                Assert.True(Directory.Exists(install & "/backup/ProgramData/RegCure"))
            End Sub)
    End Sub

    ' Reset moves the ticked browsers' profiles into backup, restore brings them back (also where
    ' their folder has gone since), and a restore with no backup leaves the live profile alone.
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
                Dim seen = Modal(Sub()
                                     menu.Button24.PerformClick()
                                     Assert.Equal("planted", File.ReadAllText(chrome & "/Preferences"))
                                     Assert.True(File.Exists(firefox & "/profiles.ini"))

                                     menu.Button59.PerformClick()
                                     Assert.True(File.Exists(install & "/backup/Local/Google/Chrome/User Data/Default/Preferences") AndAlso
                                         Directory.Exists(install & "/backup/Roaming/Mozilla/Firefox/Profiles/p.default") AndAlso
                                         File.Exists(install & "/backup/Roaming/Mozilla/Firefox/profiles.ini") AndAlso
                                         Not Directory.Exists(chrome) AndAlso Not Directory.Exists(firefox & "/Profiles"))
                                     Assert.Equal({"0", "1", "1"}, {"module2IE", "module2FF", "module2GC"}.Select(Function(n) Global.Selnerel.Registry.ReadKey("HKEY_LOCAL_MACHINE", SettingsKey, n)))
                                     Directory.Delete(scr & "/Roaming/Mozilla", True)

                                     menu.Button24.PerformClick()
                                 End Sub, AddressOf PressOk)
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
                For Each ticked In {True, False}
                    menu.CheckModule3.Checked = ticked
                    menu.Button61.PerformClick()
                    stored.Add(Global.Selnerel.Registry.ReadKey("HKEY_LOCAL_MACHINE", SettingsKey, "module3"))
                Next
                Assert.Equal({"1", "0"}, stored)
            End Sub)
    End Sub
End Class
