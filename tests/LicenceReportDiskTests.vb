Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies
Imports System.Windows.Forms
Imports Xunit

' The licence, report, Windows settings, version, PC information and disk check jobs of MainMenu,
' run through their own handlers against the stand-in server (which refuses every licence).
Public Class LicenceReportDiskTests

    ' Shows the start-up form (its boot timers stopped, so the start-up run does not follow) and
    ' MainMenu as the program shows them, runs body on the UI thread, then disposes them.
    Private Shared Sub WithMainMenu(body As Action(Of Global.Selnerel.MainMenu))
        StandInServer.EnsureStarted()
        StartupFormTests.RunOnSta(Sub()
                                      Dim sel = Global.Selnerel.My.MyProject.Forms.Selnerel
                                      Dim mm = Global.Selnerel.My.MyProject.Forms.MainMenu
                                      Try
                                          sel.Show()
                                          sel.BootTimer1.Enabled = False
                                          sel.BootTimer2.Enabled = False
                                          mm.Show()
                                          body(mm)
                                      Finally
                                          For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                                              f.Dispose()
                                          Next
                                      End Try
                                  End Sub)
    End Sub

    ' Clicks a control as a user does; what its handler throws comes out as itself.
    Private Shared Sub Click(c As Control)
        Try
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
        Catch ex As TargetInvocationException
            ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
        End Try
    End Sub

    ' Runs act; each modal window it opens is passed to answer, then closed. Returns what each
    ' window said: a message box's text, or the form's name.
    Private Shared Function Modal(act As Action, Optional answer As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible).ToList()
                                   Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                   seen.Add(If(text Is Nothing, f.Name, CStr(text.GetValue(f))))
                                   If answer IsNot Nothing Then answer(f)
                                   If f.Visible Then f.Close()
                               Next
                               t.Start()
                           End Sub
        t.Start()
        Try
            act()
        Finally
            t.Dispose()
        End Try
        Return seen
    End Function

    <Fact>
    Public Sub AKeyAppliedThroughFormConfLicIsRefusedAndNothingChanges()
        WithMainMenu(Sub(mm)
                         Dim oem = Global.Selnerel.ReadKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "OEM")
                         Click(mm.Panel21) ' ExtLic_Click: the apply/extend panel
                         Assert.True(mm.LicP2.Visible)
                         mm.KEY.Text = "ABCD-1234-EFGH"
                         Dim dlg As Global.Selnerel.FormConfLic = Nothing
                         Dim said = "", back = False, extend = True
                         Dim seen = Modal(Sub() Click(mm.appLic1), Sub(f)
                                                                      dlg = CType(f, Global.Selnerel.FormConfLic)
                                                                      said = dlg.Label2.Text
                                                                      back = dlg.Back.Visible
                                                                      extend = dlg.ExtendLicense.Visible
                                                                      Click(dlg.Back)
                                                                  End Sub)
                         Assert.Equal({"FormConfLic"}, seen)
                         Assert.StartsWith("正規のライセンスでは無いようです。", said)
                         Assert.True(back)
                         Assert.False(extend)
                         ' Neither a tune nor a protect key: nothing was started or written.
                         Assert.Null(dlg.flag)
                         Assert.Equal(0, Global.Selnerel.My.MyProject.Forms.Selnerel.licType)
                         Assert.Equal(oem, Global.Selnerel.ReadKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "OEM"))
                     End Sub)
    End Sub

    <Fact>
    Public Sub SignInIsRefusedAndTheLicenceListIsEmpty()
        WithMainMenu(Sub(mm)
                         Click(mm.Panel21)
                         mm.UPS.Text = "password"
                         Assert.Equal({"パスワードが正しくありません"}, Modal(Sub() Click(mm.authLic)))
                         Assert.False(mm.LicP3.Visible)
                         mm.reflesh() ' the licence list the signed-in panel shows: unpaid, so empty
                         Assert.Equal(0, mm.License.RowCount)
                         Assert.Equal("", mm.licensekey.Text)
                     End Sub)
    End Sub

    ' Mono's WebBrowser has no engine here and keeps no address; this stands between the control
    ' and its engine and records the addresses the control is sent to.
    Private Class Recorder
        Inherits RealProxy
        Private ReadOnly target As Object
        Private ReadOnly urls As List(Of String)

        Sub New(type As Type, target As Object, urls As List(Of String))
            MyBase.New(type)
            Me.target = target
            Me.urls = urls
        End Sub

        Public Overrides Function Invoke(msg As IMessage) As IMessage
            Dim c = CType(msg, IMethodCallMessage)
            Dim result As Object = Nothing
            If c.MethodName = "get_Navigation" Then
                result = New Recorder(CType(c.MethodBase, MethodInfo).ReturnType, Nothing, urls).GetTransparentProxy()
            ElseIf c.MethodName = "Go" Then
                urls.Add(CStr(c.Args(0)))
            ElseIf target IsNot Nothing Then
                result = c.MethodBase.Invoke(target, c.Args)
            End If
            Return New ReturnMessage(result, Nothing, 0, c.LogicalCallContext, c)
        End Function
    End Class

    <Fact>
    Public Sub ReportPageAddressCarriesThisPCsFigures()
        WithMainMenu(Sub(mm)
                         Dim host = GetType(WebBrowserBase).GetField("webHost", BindingFlags.NonPublic Or BindingFlags.Instance)
                         Dim urls As New List(Of String)
                         host.SetValue(mm.ReportBrowser, New Recorder(host.FieldType, host.GetValue(mm.ReportBrowser), urls).GetTransparentProxy())
                         mm.setreport() ' as Form_Load runs it
                         Click(mm.Menu10)
                         Assert.Equal(10, mm.FuncTab.SelectedIndex)

                         Dim url = Assert.Single(urls)
                         Assert.StartsWith("http://support.example/app/help/bug.php?", url)
                         Dim q = url.Substring(url.IndexOf("?") + 1).Split("&"c).ToDictionary(Function(p) p.Split("="c)(0), Function(p) p.Substring(p.IndexOf("=") + 1))
                         Dim sel = Global.Selnerel.My.MyProject.Forms.Selnerel
                         Dim info = Global.Selnerel.getPCInfo()
                         Dim dmi = Function(name As String) If(File.Exists("/sys/class/dmi/id/" & name), File.ReadAllText("/sys/class/dmi/id/" & name).Trim(), "")
                         Assert.Equal(If(sel.id, ""), q("id"))
                         Assert.NotEqual("", q("mac"))
                         Assert.Equal(sel.mac, q("mac"))
                         Assert.Equal(Trim(info.CPUName) & " " & info.CPUType & "bit", q("cpu"))
                         Assert.Equal(info.MemorySize & " MB", q("mem"))
                         Assert.Equal(info.OSName, q("os"))
                         Assert.Equal(dmi("product_name"), q("model"))
                         Assert.Equal(dmi("sys_vendor"), q("vendor"))
                         Assert.Equal(dmi("product_version"), q("version"))
                     End Sub)
    End Sub

    <Fact>
    Public Sub PrinterTileShowsItsStepsAndFallsBackToControlExe()
        WithMainMenu(Sub(mm)
                         Click(mm.Menu05) ' locked without a tune licence: the licence page
                         Assert.Equal(7, mm.FuncTab.SelectedIndex)
                         ' Behind the check, the tile's own code. The shell window cannot be made
                         ' here, so its fallback starts control.exe, which this machine lacks.
                         mm.FuncTab.SelectedIndex = 5
                         Assert.Throws(Of Global.System.ComponentModel.Win32Exception)(Sub() Click(mm.WinPrinter))
                         Assert.Equal("Printer", mm.WinNow.Text)
                         Assert.Equal("下記の手順で不要なプリンタ設定を削除してください", mm.WinDesc.Text)
                         Assert.True(mm.InstPrinter.Visible)
                         Assert.False(mm.InstUAC.Visible)
                     End Sub)
    End Sub

    <Fact>
    Public Sub VersionAndPCInfoPagesShowTheProgramsFigures()
        WithMainMenu(Sub(mm)
                         mm.MenuItemVersion.PerformClick()
                         Assert.Equal(11, mm.FuncTab.SelectedIndex)
                         Assert.Equal(GetType(Global.Selnerel.MainMenu).Assembly.GetCustomAttribute(Of AssemblyInformationalVersionAttribute)().InformationalVersion, mm.Version.Text)

                         mm.MenuItemPCInfo.PerformClick()
                         Assert.Equal(12, mm.FuncTab.SelectedIndex)
                         Dim info = Global.Selnerel.getPCInfo()
                         Assert.Equal(Trim(info.CPUName) & " " & info.CPUType & "bit", mm.CPUName.Text)
                         Assert.Equal(info.MemorySize & " MB", mm.MemorySize.Text)
                         Assert.Equal(info.OSName, mm.OSName.Text)
                         Assert.Equal(Environment.UserName, mm.SystemName.Text)
                         Assert.NotEqual("", mm.MACAddress.Text)
                     End Sub)
    End Sub

    ' A 512-byte S.M.A.R.T. block: after 2 revision bytes, 12-byte records {id, flags(2), value,
    ' worst, raw(6), reserved}; each record here is {id, raw bytes...}.
    Private Shared Function Block(ParamArray records()() As Integer) As Byte()
        Dim b(511) As Byte
        For n = 0 To records.Length - 1
            b(2 + 12 * n) = CByte(records(n)(0))
            For k = 1 To records(n).Length - 1
                b(2 + 12 * n + 4 + k) = CByte(records(n)(k))
            Next
        Next
        Return b
    End Function

    <Fact>
    Public Sub DiskCheckListsTheDisksOfTheSmartFolder()
        Dim dir = Path.Combine(Path.GetTempPath(), "selnerel-smart-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        File.WriteAllBytes(Path.Combine(dir, "IDE%5CDiskST500DM002-1BD142_KC45____%5C5%26a%260"), Block({9, &H34, &H12}, {12, 52, 2}, {194, 35, 0, 0, 0, 60}))
        File.WriteAllBytes(Path.Combine(dir, "SCSI%5CDisk%26Ven_Samsung%26Prod_SSD_860%5C4%26b%260"), Block({5, 3}, {9, 100}, {12, 10}, {198, 1}))
        Environment.SetEnvironmentVariable("SELNEREL_SMART_DIR", dir)
        Try
            WithMainMenu(Sub(mm)
                             ' The stand-in account has neither disk-check service: no window opens.
                             Assert.Empty(Modal(Sub() Click(mm.DiskCheck)))
                             Dim forms = Global.Selnerel.My.MyProject.Forms
                             Assert.Equal("", forms.FormSMARTS.TextBox1.Text)

                             Dim smart = forms.FormSMART ' what DiskCheck_Click shows for a subscribed account
                             smart.Show()
                             Assert.Equal(2, smart.ComboBox1.Items.Count)
                             Assert.EndsWith(" ST500DM002-1BD142 KC45", CStr(smart.ComboBox1.Items(0)))
                             Assert.EndsWith(" Samsung SSD_860", CStr(smart.ComboBox1.Items(1)))
                             Assert.Equal({"10回", "100時間", "-"}, Enumerable.Range(0, 3).Select(Function(i) CStr(smart.DataGridView2.Rows(i).Cells(1).Value)))
                             Assert.Equal({"05 領域故障回数", "C6 不良領域"}, smart.DataGridView1.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value)))
                             Assert.Equal(Drawing.Color.Red, smart.BackColor)

                             smart.ComboBox1.SelectedIndex = 0
                             Click(smart.Button1) ' 詳細: FormSMARTD
                             Dim detail = forms.FormSMARTD
                             Assert.Equal(smart.ComboBox1.Text, detail.Text)
                             Assert.Equal(&H1234, CInt(detail.DataGridView1.Rows(5).Cells(2).Value)) ' 09 稼働時間
                             Assert.Equal(564, CInt(detail.DataGridView1.Rows(7).Cells(2).Value))    ' 0C 電源投入回数
                             Assert.Equal(35, CInt(detail.DataGridView1.Rows(8).Cells(2).Value))     ' C2 温度

                             Click(smart.Button2) ' 設定: FormSMARTS
                             Assert.True(forms.FormSMARTS.Visible)
                         End Sub)
        Finally
            Environment.SetEnvironmentVariable("SELNEREL_SMART_DIR", Nothing)
            Directory.Delete(dir, True)
        End Try
    End Sub
End Class
