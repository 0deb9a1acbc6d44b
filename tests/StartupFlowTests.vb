' The start-up flow on a refused licence, as the program runs it: the start-up form's default
' instance, its Load, BootTimer1's Form_SP_Load with the stand-in licence server, then MainMenu.
Public Class StartupFlowTests

    <Fact>
    Public Sub RefusedLicenceEndsInTheLockedState()
        ' IRHN is the installer's "not purchased" mark; with it the form says so.
        Start(Sub(form, menu, scratch)
                  Assert.False(form.BootTimer1.Enabled)
                  Assert.Equal(form.SplashBar.Maximum, form.SplashBar.Value)
                  ' The server answered (con) and refused: no licence of either kind.
                  Assert.True(menu.con.Checked)
                  Assert.Equal(0, form.licType)
                  Assert.Equal(0, form.licType2)
                  Assert.Equal("未購入", form.TuneDay.Text)
                  Assert.Equal(Color.Red, form.TuneDay.ForeColor)
                  Assert.Equal("未購入", menu.EXP.Text)
                  Assert.Equal(form.mac, form.SpecMac.Text)
                  Assert.False(form.Shade.Visible)

                  ' The start tile opens MainMenu with the licensed tools locked.
                  Raise(form.Panel5)
                  Assert.True(menu.Visible)
                  Assert.Equal(0, form.Opacity)
                  Assert.False(menu.MenuItemTune.Enabled)
                  Assert.False(menu.MenuItemRollback.Enabled)
                  Assert.True(menu.Dis1.Visible)
                  Assert.True(menu.Dis7.Visible)
                  Assert.Equal(0, menu.FuncTab.SelectedIndex)
              End Sub, False, input:=Sub() Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "IRHN", "REG_SZ", "1"))
    End Sub

    ' The system matching button starts Backup.exe from the install folder with its argument, then
    ' runs the tune-up with the saved options (the update and plug-in keys it writes are put back).
    <Fact>
    Public Sub SystemMatchingStartsTheBackupProgram()
        Start(Sub(form, menu, scratch)
                  Dim backup = Path.Combine(form.installPath, "Backup.exe")
                  File.WriteAllText(backup, "#!/bin/sh" & vbLf & "echo ""$@"" > '" & scratch & "/ran'" & vbLf)
                  Process.Start("chmod", "+x '" & backup & "'").WaitForExit()
                  Raise(form.Button2)
                  For i = 1 To 50
                      If File.Exists(scratch & "/ran") Then Exit For
                      Thread.Sleep(100)
                  Next
                  Assert.Equal("stillmoveon", File.ReadAllText(scratch & "/ran").Trim())
                  Assert.True(form.Panel7.Visible)
              End Sub, False, keys:={"HKLM\SOFTWARE\Policies\Microsoft\Windows\Gwx", "HKLM\SOFTWARE\Policies\Microsoft\Windows\WindowsUpdate\AU",
                  "HKLM\Software\Adobe\Adobe ARM\1.0\ARM", "HKLM\Software\JavaSoft\Java Update\Policy",
                  "HKLM\Software\Microsoft\Windows\CurrentVersion\WindowsUpdate\Auto Update", "HKLM\SOFTWARE\Microsoft\Windows\CurrentVersion\WindowsUpdate\OSUpgrade"})
    End Sub
End Class
