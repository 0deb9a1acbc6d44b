' The tune-up page (doTune_Click: Tune, Detune, doMaint) and the rollback page (setRestoreList,
' restoreReg). The licence server refuses, so each test starts at the page's own code, after the
' program's forms were loaded as the program loads them (start-up form, its Form_SP_Load with the
' master sheet, the main menu and the tune-up page). The OS is Windows 10 (64-bit) through the WMI
' stand-in; the registry values are made for each test and put back afterwards.
Public Class TuneUpTests

    Const SubSystems = "SYSTEM\CurrentControlSet\Control\Session Manager\SubSystems"
    Const MemoryKey = "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management"
    Const Interfaces = "SYSTEM\CurrentControlSet\Services\Tcpip\Parameters\Interfaces"
    Const Lanman = "SYSTEM\CurrentControlSet\services\LanmanWorkstation\Parameters"
    Const AppPaths = "SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths"
    Const Csrss = "%SystemRoot%\system32\csrss.exe ObjectDirectory=\Windows SharedSection=1024,20480,768 Windows=On SubSystemType=Windows"

    ' Every key a test run may write to, besides the start's own.
    Shared ReadOnly Touched As String() = {"HKLM\" & SubSystems, "HKLM\" & MemoryKey, "HKLM\" & Interfaces & "\{A}", "HKLM\" & Interfaces & "\{B}",
        "HKLM\" & Lanman, "HKLM\SYSTEM\CurrentControlSet\Services\CertPropSvc", "HKLM\SYSTEM\CurrentControlSet\Services\EMDMgmt",
        "HKLM\" & AppPaths & "\selneltest.exe", "HKCU\Control Panel\Desktop", "HKCU\Software\Microsoft\Internet Explorer\BrowserEmulation\ClearableListData",
        "HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "HKU\Control Panel\Mouse",
        "HKLM\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\selneltest", "HKCU\AppEvents"}

    Shared Function Read(hiveName As String, key As String, name As String) As String
        Return Global.Selnerel.Registry.ReadKey(hiveName, key, name)
    End Function

    Shared Sub Write(hiveName As String, key As String, name As String, kind As RegistryValueKind, value As Object)
        Using k = Hive(hiveName).CreateSubKey(key)
            k.SetValue(name, value, kind)
        End Using
    End Sub

    ' The registry input of a tune or detune run: current values the master sheet and the fixed
    ' tweaks change, and two services that Tune disables on Windows 10.
    Shared Sub MakeTuneInput()
        Write("HKCU", "Control Panel\Desktop", "MenuShowDelay", RegistryValueKind.String, "400")
        Write("HKU", "Control Panel\Mouse", "MouseHoverTime", RegistryValueKind.String, "400")
        Hive("HKLM").CreateSubKey(Interfaces & "\{A}").Close()
        Write("HKLM", Interfaces & "\{B}", "TcpAckFrequency", RegistryValueKind.DWord, 2)
        Using k = Hive("HKLM").OpenSubKey(MemoryKey, True)
            If k IsNot Nothing Then k.DeleteValue("IoPageLockLimit", False)
        End Using
        Write("HKLM", SubSystems, "Windows", RegistryValueKind.ExpandString, Csrss)
        Write("HKLM", "Software\Selnerel\Selnerel", "Tune", RegistryValueKind.DWord, 0)
        Using k = Hive("HKLM").OpenSubKey("Software\Selnerel\Selnerel", True)
            k.DeleteValue("SharedSection", False)
        End Using
        Write("HKLM", "SYSTEM\CurrentControlSet\Services\CertPropSvc", "DisplayName", RegistryValueKind.String, "Certificate Propagation")
        Write("HKLM", "SYSTEM\CurrentControlSet\Services\CertPropSvc", "Start", RegistryValueKind.DWord, 3)
        Write("HKLM", "SYSTEM\CurrentControlSet\Services\EMDMgmt", "DisplayName", RegistryValueKind.String, "ReadyBoost")
        Write("HKLM", "SYSTEM\CurrentControlSet\Services\EMDMgmt", "Start", RegistryValueKind.DWord, 3)
    End Sub

    ' Starts the program on Windows 10 (64-bit) after makeInput, opens the tune-up page and runs
    ' body with the main menu.
    Shared Sub OnTunePage(makeInput As Action, body As Action(Of Global.Selnerel.MainMenu))
        Environment.SetEnvironmentVariable("SELNEREL_OS_CAPTION", "Microsoft Windows 10 Pro")
        Try
            Start(Sub(s, m, scratch)
                      m.Menu01_Click(m.Menu01, EventArgs.Empty)
                      body(m)
                  End Sub, keys:=Touched, input:=makeInput)
        Finally
            Environment.SetEnvironmentVariable("SELNEREL_OS_CAPTION", Nothing)
        End Try
    End Sub

    ' A master-sheet backup that cannot be decrypted is written anew, and the sheet still tunes.
    <Fact>
    Public Sub TuneWritesTheMasterSheetTheFixedTweaksAndTheServices()
        Dim install = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c)
        OnTunePage(Sub()
                       MakeTuneInput()
                       File.WriteAllText(install & "/backup", "damaged")
                   End Sub,
            Sub(m)
                m.CheckTune.Checked = True
                m.CheckReg.Checked = False
                m.CheckReal.Checked = False
                m.doTune_Click()

                Dim info = Global.Selnerel.My.MyProject.Forms.Selnerel.info
                Assert.Equal("10(64)", info.OSText)
                ' The master sheet's 10(64) column, the first row included.
                Assert.Equal("100", Read("HKCU", "Control Panel\Desktop", "MenuShowDelay"))
                Assert.Equal("100", Read("HKU", "Control Panel\Mouse", "MouseHoverTime"))
                Assert.Equal("1", Read("HKLM", Interfaces & "\{A}", "TcpAckFrequency"))
                Assert.Equal("1", Read("HKLM", Interfaces & "\{B}", "TcpAckFrequency"))
                Assert.Equal(If(info.MemorySize > 512, "226492416", "131072"), Read("HKLM", MemoryKey, "IoPageLockLimit"))
                Assert.Equal("N/F", Read("HKCU", "Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "DisableThumbnailCache"))
                Assert.Contains("***", Global.Selnerel.Common.DecryptString(File.ReadAllText(install & "/backup"), "backup"))
                ' The fixed tweaks, the desktop heap and its saved original.
                Assert.Equal(Csrss.Replace("1024,20480,768", "2048,20480,1024"), Read("HKLM", SubSystems, "Windows"))
                Assert.Equal("REG_EXPAND_SZ", Global.Selnerel.Registry.ReadType("HKLM", SubSystems, "Windows"))
                Assert.Equal("1024,20480,768", Read("HKLM", "Software\Selnerel\Selnerel", "SharedSection"))
                Assert.Equal("30", Read("HKLM", Lanman, "IRPStackSize"))
                Assert.Equal("30000", Read("HKCU", "Control Panel\Desktop", "HungAppTimeout"))
                ' The services, and the options saved.
                Assert.Equal("4", Read("HKLM", "SYSTEM\CurrentControlSet\Services\CertPropSvc", "Start"))
                Assert.Equal("4", Read("HKLM", "SYSTEM\CurrentControlSet\Services\EMDMgmt", "Start"))
                Assert.Equal("1", Read("HKLM", "Software\Selnerel\Selnerel", "Tune"))
                Assert.Equal(m.ProgressBar1.Maximum, m.ProgressBar1.Value)
                Assert.True(m.EndTune.Visible)
                ' Opening the page again shows the saved options.
                m.CheckReal.Checked = True
                m.CheckTune.Checked = False
                m.Menu01_Click(m.Menu01, EventArgs.Empty)
                Assert.False(m.CheckReal.Checked)
                Assert.True(m.CheckTune.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub DetuneAfterTwoTunesPutsTheOriginalValuesBack()
        OnTunePage(AddressOf MakeTuneInput,
            Sub(m)
                m.CheckTune.Checked = True
                m.doTune_Click()
                m.doTune_Click()
                m.CheckTune.Checked = False
                m.doTune_Click()

                Assert.Equal("400", Read("HKCU", "Control Panel\Desktop", "MenuShowDelay"))
                Assert.Equal("400", Read("HKU", "Control Panel\Mouse", "MouseHoverTime"))
                Assert.Equal("N/F", Read("HKLM", Interfaces & "\{A}", "TcpAckFrequency"))
                Assert.Equal("2", Read("HKLM", Interfaces & "\{B}", "TcpAckFrequency"))
                Assert.Equal("N/F", Read("HKLM", MemoryKey, "IoPageLockLimit"))
                Assert.Equal(Csrss, Read("HKLM", SubSystems, "Windows"))
                Assert.Equal("N/F", Read("HKLM", Lanman, "IRPStackSize"))
                Assert.Equal("2", Read("HKLM", "SYSTEM\CurrentControlSet\Services\CertPropSvc", "Start"))
                Assert.Equal("0", Read("HKLM", "Software\Selnerel\Selnerel", "Tune"))
            End Sub)
    End Sub

    Const Stale = "C:\Program Files\SelnerelNoSuchApp"

    ' An entry whose Path lists one existing folder among others, through two variables, is kept; a
    ' key without a default value under the user's sound events is recorded; with the rollback file
    ' unsaved, nothing is removed.
    Const InUse = "%SELNEREL_TEST%\missing;%SELNEREL_TEST%\conf;"

    <Fact>
    Public Sub MaintenanceCleansTheRegistryIntoARollbackFile()
        Environment.SetEnvironmentVariable("SELNEREL_TEST", AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c))
        Try
            OnTunePage(Sub()
                           Write("HKLM", AppPaths & "\selneltest.exe", "Path", RegistryValueKind.String, Stale)
                           Write("HKLM", "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\selneltest", "Path", RegistryValueKind.String, InUse)
                           Hive("HKCU").CreateSubKey("AppEvents\Schemes\Apps\selneltest").Close()
                       End Sub,
                Sub(m)
                    m.CheckTune.Checked = False
                    m.CheckReg.Checked = True
                    m.doTune_Click()

                    ' The entry that points to a missing folder is gone, and recorded for the rollback.
                    Assert.Equal("N/F", Read("HKLM", AppPaths & "\selneltest.exe", "Path"))
                    Assert.Equal(InUse, Read("HKLM", "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\selneltest", "Path"))
                    Dim dir = Global.Selnerel.My.MyProject.Forms.Selnerel.installPath
                    Dim record = "B###REG_SZ###HKEY_LOCAL_MACHINE###" & AppPaths & "\selneltest.exe###Path###" & Stale & vbCrLf
                    Dim ger = IO.Directory.GetFiles(dir, "*.ger").Single(Function(g) IO.File.ReadAllText(g).Contains(record))
                    Assert.Matches("^\d{4}-\d\d-\d\d \d\d-\d\d-\d\d\.ger$", IO.Path.GetFileName(ger))
                    Assert.Contains("Y###N/F###HKEY_CURRENT_USER###AppEvents\Schemes\Apps\selneltest###N/V" & vbCrLf, IO.File.ReadAllText(ger))

                    ' A folder in the way of the next minute's rollback files (past the second of the first).
                    Write("HKLM", AppPaths & "\selneltest.exe", "Path", RegistryValueKind.String, Stale)
                    Threading.Thread.Sleep(1000)
                    For t = 0 To 60
                        IO.Directory.CreateDirectory(IO.Path.Combine(dir, DateTime.Now.AddSeconds(t).ToString("yyyy-MM-dd HH-mm-ss") & ".ger"))
                    Next
                    m.doTune_Click()
                    Assert.Equal(Stale, Read("HKLM", AppPaths & "\selneltest.exe", "Path"))
                End Sub)
        Finally
            Environment.SetEnvironmentVariable("SELNEREL_TEST", Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub RollbackListsTheFilesAndWritesTheirValuesBack()
        OnTunePage(Sub() Hive("HKLM").CreateSubKey(AppPaths & "\selneltest.exe").Close(),
            Sub(m)
                Dim dir = Global.Selnerel.My.MyProject.Forms.Selnerel.installPath
                IO.File.WriteAllText(IO.Path.Combine(dir, "2026-01-02 03-04-05.ger"),
                    "B###REG_SZ###HKEY_LOCAL_MACHINE###" & AppPaths & "\selneltest.exe###Path###" & Stale & vbCrLf &
                    "B###REG_DWORD###HKEY_LOCAL_MACHINE###" & AppPaths & "\selneltest.exe###UseUrl###1" & vbCrLf)
                m.setRestoreList()
                Assert.Equal("", m.RestoreHistory.Items(0))
                Assert.Contains("2026-01-02 03-04-05", m.RestoreHistory.Items.Cast(Of String)())
                m.RestoreHistory.SelectedItem = "2026-01-02 03-04-05"

                ' The "rollback complete" message is closed as soon as it shows.
                Modal(Sub() m.restoreReg(m.Rest, EventArgs.Empty))

                Assert.Equal(Stale, Read("HKLM", AppPaths & "\selneltest.exe", "Path"))
                Assert.Equal("1", Read("HKLM", AppPaths & "\selneltest.exe", "UseUrl"))
                Assert.Equal("REG_DWORD", Global.Selnerel.Registry.ReadType("HKLM", AppPaths & "\selneltest.exe", "UseUrl"))
            End Sub)
    End Sub
End Class
