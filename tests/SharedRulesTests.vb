' The rules of the shared modules that the pages rest on: registry kinds and sentinels, the
' encryption and its wrong-key failure, service start values.
Public Class SharedRulesTests

    <Fact>
    Public Sub RegistryValuesComeBackAsTheyWereRead()
        ' The rollback (.ger files) writes back with WriteKey what ReadKey and ReadType returned.
        Const path As String = "Software\SelnerelTests\Rules"
        Dim cases = {("sz", CObj("C:\Program Files\x;y"), RegistryValueKind.String, "REG_SZ", "C:\Program Files\x;y"),
                     ("expand", CObj("%SystemRoot%\system32"), RegistryValueKind.ExpandString, "REG_EXPAND_SZ", "%SystemRoot%\system32"),
                     ("binary", CObj(New Byte() {&H41, &H1F, 0, &HFF}), RegistryValueKind.Binary, "REG_BINARY", "41 1f 00 ff"),
                     ("dword", CObj(-1), RegistryValueKind.DWord, "REG_DWORD", "4294967295"),
                     ("qword", CObj(Long.MinValue), RegistryValueKind.QWord, "REG_QWORD", "9223372036854775808"),
                     ("multi", CObj(New String() {"a", "b c"}), RegistryValueKind.MultiString, "REG_MULTI_SZ", "a" & vbCrLf & "b c")}
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\SelnerelTests", False)
        Try
            Using k = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(path)
                For Each c In cases
                    k.SetValue(c.Item1, c.Item2, c.Item3)
                Next
            End Using
            For Each c In cases
                Dim kind = Registry.ReadType("HKEY_CURRENT_USER", path, c.Item1)
                Dim text = Registry.ReadKey("HKEY_CURRENT_USER", "\" & path & "\", c.Item1)
                Assert.Equal(c.Item4, kind)
                Assert.Equal(c.Item5, text)
                Registry.DeleteValue("HKEY_CURRENT_USER", path, c.Item1)
                Registry.WriteKey("HKEY_CURRENT_USER", path, c.Item1, kind, text)
                Using k = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(path)
                    Assert.Equal(c.Item3, k.GetValueKind(c.Item1))
                    Assert.Equal(c.Item2, k.GetValue(c.Item1, Nothing, RegistryValueOptions.DoNotExpandEnvironmentNames))
                End Using
            Next

            ' The sentinels: "N/F" for a missing value or key, "N/V" for an unset default value,
            ' which written back stays unset.
            Assert.Equal("N/F", Registry.ReadKey("HKEY_CURRENT_USER", path, "missing"))
            Assert.Equal("N/F", Registry.ReadType("HKEY_CURRENT_USER", path, "missing"))
            Assert.Equal("N/F", Registry.ReadKey("HKEY_CURRENT_USER", path & "\missing", "sz"))
            Assert.Equal("N/F", Registry.ReadKey("HKEY_CURRENT_USER", path & "\missing", ""))
            Assert.Equal("N/V", Registry.ReadKey("HKEY_CURRENT_USER", path, ""))
            Registry.WriteKey("HKEY_CURRENT_USER", path, "", Registry.ReadType("HKEY_CURRENT_USER", path, ""), "N/V")
            Using k = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(path)
                Assert.Null(k.GetValue(""))
            End Using
        Finally
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\SelnerelTests", False)
        End Try
    End Sub

    <Fact>
    Public Sub EncryptedTextOpensOnlyWithItsKey()
        Dim plain = "inst-1,02:FC:00:00:00:01,id1,2026/12/31,0,3" & vbCrLf & "日本語,テスト"
        Dim cipher = Common.EncryptString(plain, "key-1")
        Assert.Equal(plain, Common.DecryptString(cipher, "key-1"))
        ' A wrong key or a damaged or empty file throws: Mod_Master re-fetches the master on it.
        Assert.ThrowsAny(Of Exception)(Function() Common.DecryptString(cipher, "key-2"))
        Assert.ThrowsAny(Of Exception)(Function() Common.DecryptString(cipher.Substring(8), "key-1"))
        Assert.ThrowsAny(Of Exception)(Function() Common.DecryptString("", "key-1"))

        ' refMac tries each MAC of this PC as the key: a record saved under the first or the last one
        ' is found, and one saved under a MAC not of this PC is not.
        StartupFormTests.RunOnSta(
            Sub()
                Dim form As Global.Selnerel.Selnerel = Global.Selnerel.My.MyProject.Forms.Selnerel
                Try
                    Dim macs = Common.getAllMACAddress().Split(","c)
                    Assert.NotEqual("", macs(0))
                    Assert.Equal(plain, form.refMac(Common.EncryptString(plain, macs.First()), "inst-1"))
                    Assert.Equal(plain, form.refMac(Common.EncryptString(plain, macs.Last()), "inst-1"))
                    Assert.Equal("", form.refMac(Common.EncryptString(plain, "00:00:5E:00:53:00"), "inst-1"))
                Finally
                    form.Dispose()
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub ServicesAreSetThroughTheirStartValue()
        Const services As String = "SYSTEM\CurrentControlSet\Services"
        Using k = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(services & "\SelnerelTestSvc")
            k.SetValue("Start", 3, RegistryValueKind.DWord)
            k.SetValue("DisplayName", "Selnerel Test Service")
        End Using
        Try
            ' Found by display name, then by service name, in any case; a missing one is skipped.
            Common.disableService("selnerel test service")
            Assert.Equal("4", Registry.ReadKey("HKEY_LOCAL_MACHINE", services & "\SelnerelTestSvc", "Start"))
            Common.enableService("SELNERELTESTSVC")
            Assert.Equal("2", Registry.ReadKey("HKEY_LOCAL_MACHINE", services & "\SelnerelTestSvc", "Start"))
            Common.disableService("Selnerel Missing Service")
            Common.enableService("Selnerel Missing Service")
            Assert.Equal("2", Registry.ReadKey("HKEY_LOCAL_MACHINE", services & "\SelnerelTestSvc", "Start"))
            Assert.Null(Microsoft.Win32.Registry.LocalMachine.OpenSubKey(services & "\Selnerel Missing Service"))
        Finally
            Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree(services & "\SelnerelTestSvc", False)
        End Try
    End Sub
End Class
