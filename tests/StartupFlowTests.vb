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
End Class
