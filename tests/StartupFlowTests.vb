Imports System.Reflection
Imports System.Windows.Forms
Imports System.Drawing
Imports Xunit

' The start-up flow on a refused licence, as the program runs it: the start-up form's default
' instance, its Load, BootTimer1's Form_SP_Load with the stand-in licence server, then MainMenu.
Public Class StartupFlowTests

    ' Raises an event of a control or menu item as the user's action does (e.g. "OnClick"), so the
    ' method its Handles clause joins runs.
    Friend Shared Sub Raise(target As Object, method As String, e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    ' Starts the program's start-up form with the stand-in server and runs the message loop until
    ' Form_SP_Load has ended; message boxes on the way are closed. Then runs body.
    Friend Shared Sub RunStarted(body As Action(Of Global.Selnerel.Selnerel))
        StandInServer.EnsureStarted()
        StartupFormTests.RunOnSta(
            Sub()
                Dim form As Global.Selnerel.Selnerel = Global.Selnerel.My.MyProject.Forms.Selnerel
                Dim closer As New Timer With {.Interval = 200}
                AddHandler closer.Tick, Sub()
                                            For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                                f.Close()
                                            Next
                                        End Sub
                closer.Start()
                Try
                    form.Show()
                    Dim sw = Stopwatch.StartNew()
                    Do Until form.SplashBar.Value = form.SplashBar.Maximum Or sw.Elapsed.TotalSeconds > 60
                        Application.DoEvents()
                        Threading.Thread.Sleep(10)
                    Loop
                    body(form)
                Finally
                    closer.Dispose()
                    Global.Selnerel.My.MyProject.Forms.MainMenu.Dispose()
                    form.Dispose()
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub RefusedLicenceEndsInTheLockedState()
        ' IRHN is the installer's "not purchased" mark; with it the form says so.
        Dim before = Common.checkKey("IRHN")
        Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "IRHN", "REG_SZ", "1")
        Try
            RunStarted(
                Sub(form)
                    Dim menu = Global.Selnerel.My.MyProject.Forms.MainMenu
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
                    Raise(form.Panel5, "OnClick", EventArgs.Empty)
                    Assert.True(menu.Visible)
                    Assert.Equal(0, form.Opacity)
                    Assert.False(menu.MenuItemTune.Enabled)
                    Assert.False(menu.MenuItemRollback.Enabled)
                    Assert.True(menu.Dis1.Visible)
                    Assert.True(menu.Dis7.Visible)
                    Assert.Equal(0, menu.FuncTab.SelectedIndex)
                End Sub)
        Finally
            If before = "N/F" Then
                Registry.DeleteValue("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "IRHN")
            Else
                Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "IRHN", "REG_SZ", before)
            End If
        End Try
    End Sub
End Class
