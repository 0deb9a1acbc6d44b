' MainMenu's pages, reached through the controls' events as the form joins them, after a start
' whose licence lookups the stand-in server refused; MainMenu is opened by the start tile.
Public Class MainMenuPagesTests

    ' Clicks each control and returns the page each click ended on.
    Private Shared Function PagesAfterClicks(menu As Global.Selnerel.MainMenu, controls As Object()) As Integer()
        Return controls.Select(Function(c)
                                   menu.FuncTab.SelectedIndex = 3
                                   Raise(c)
                                   Return menu.FuncTab.SelectedIndex
                               End Function).ToArray()
    End Function

    <Fact>
    Public Sub LockedPagesSendToTheLicencePage()
        Start(
            Sub(form, m, scratch)
                ' The tools 01-05 with their entries, 06 and 08 (licence-gated) and 09 (protect).
                Dim locked As Object() = {m.Menu01, m.LabelMenu01, m.Panel12, m.Panel15,
                    m.Menu02, m.LabelMenu02, m.Button7, m.Button32, m.Button35,
                    m.Menu03, m.LabelMenu03, m.Button8, m.Button38,
                    m.Menu04, m.LabelMenu04, m.Button9, m.Button40, m.Button26,
                    m.Menu05, m.LabelMenu05, m.Button10, m.Button39, m.Button41, m.Button44, m.Button46, m.Button48,
                    m.Menu06, m.LabelMenu06, m.Button11, m.Button42, m.Button43, m.Button45, m.Button47,
                    m.Menu08, m.LabelMenu08, m.Button13,
                    m.Menu09, m.LabelMenu09, m.Button14, m.MenuItemProtect}
                Assert.All(PagesAfterClicks(m, locked), Sub(page) Assert.Equal(7, page))
                ' Their menu items are disabled, so they cannot be clicked at all.
                Assert.All({m.MenuItemTune, m.MenuItemStartup, m.MenuItemUninstall, m.MenuItemCPU, m.MenuItemWindows, m.MenuItemSecure, m.MenuItemRollback},
                           Sub(item) Assert.False(item.Enabled))
            End Sub)
    End Sub

    <Fact>
    Public Sub OpenPagesShowTheirPagesAndFigures()
        Start(
            Sub(form, m, scratch)
                Assert.Equal({0, 0, 0, 0}, PagesAfterClicks(m, {m.Menu00, m.MenuItemTools, m.Button29, m.Help}))
                Assert.Equal({7, 7, 7, 7, 7}, PagesAfterClicks(m, {m.Menu07, m.LabelMenu07, m.Button12, m.MenuItemLicense, m.MenuItemLicence2}))
                Assert.Equal({10, 10, 10, 10, 10, 10}, PagesAfterClicks(m, {m.Menu10, m.LabelMenu10, m.Button15, m.MenuItemReport, m.Button52, m.Label5}))
                Assert.Equal({15, 15, 15, 15}, PagesAfterClicks(m, {m.Menu13, m.LabelMenu13, m.Button56, m.MenuItemPurchase}))

                Assert.Equal({11}, PagesAfterClicks(m, {m.MenuItemVersion}))
                Assert.Equal(FileVersionInfo.GetVersionInfo(GetType(Global.Selnerel.MainMenu).Assembly.Location).ProductVersion, m.Version.Text)

                Assert.Equal({12}, PagesAfterClicks(m, {m.MenuItemPCInfo}))
                Dim info = form.info
                Assert.Equal(Trim(info.CPUName) & " " & Trim(info.CPUType) & "bit", m.CPUName.Text)
                Assert.Equal(info.MemorySize & " MB", m.MemorySize.Text)
                Assert.Equal(info.OSName, m.OSName.Text)
                Assert.Equal(Environment.UserName, m.SystemName.Text)
                Assert.NotEqual("", form.mac)
                Assert.Equal(form.mac, m.MACAddress.Text)

                ' The borderless window moves with its title bar while the left button is down.
                Dim start = m.Location
                Raise(m.PanelTitle, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
                Raise(m.PanelTitle, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 30, 25, 0))
                Assert.Equal(New Point(start.X + 20, start.Y + 15), m.Location)
                Raise(m.PanelTitle, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 30, 25, 0))
                Raise(m.PanelTitle, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 60, 60, 0))
                Assert.Equal(New Point(start.X + 20, start.Y + 15), m.Location)
            End Sub)
    End Sub
End Class
