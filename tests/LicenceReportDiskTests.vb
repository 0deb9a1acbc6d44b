' MainMenu's licence, report, Windows settings (printer tile) and disk check pages,
' run through their own handlers against the stand-in server (which refuses every licence).
Public Class LicenceReportDiskTests

    <Fact>
    Public Sub AKeyAppliedThroughFormConfLicIsRefusedAndNothingChanges()
        Start(Sub(sel, mm, scratch)
            Dim oem = Global.Selnerel.ReadKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "OEM")
            Raise(mm.Panel21) ' ExtLic_Click: the apply/extend panel
            Assert.True(mm.LicP2.Visible)
            mm.KEY.Text = "ABCD-1234-EFGH"
            Dim dlg As Global.Selnerel.FormConfLic = Nothing
            Dim said = "", back = False, extend = True
            Dim seen = Modal(Sub() Raise(mm.appLic1), Function(f)
                                                         dlg = CType(f, Global.Selnerel.FormConfLic)
                                                         said = dlg.Label2.Text
                                                         back = dlg.Back.Visible
                                                         extend = dlg.ExtendLicense.Visible
                                                         Raise(dlg.Back)
                                                         Return f.Name
                                                     End Function)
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
        Start(Sub(sel, mm, scratch)
            Raise(mm.Panel21)
            mm.UPS.Text = "password"
            Assert.Equal({"パスワードが正しくありません"}, Modal(Sub() Raise(mm.authLic)))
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
        Start(Sub(sel, mm, scratch)
            Dim host = GetType(WebBrowserBase).GetField("webHost", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim urls As New List(Of String)
            host.SetValue(mm.ReportBrowser, New Recorder(host.FieldType, host.GetValue(mm.ReportBrowser), urls).GetTransparentProxy())
            mm.setreport() ' as Form_Load runs it
            Raise(mm.Menu10)
            Assert.Equal(10, mm.FuncTab.SelectedIndex)

            Dim url = Assert.Single(urls)
            Assert.StartsWith("http://support.example/app/help/bug.php?", url)
            Dim q = url.Substring(url.IndexOf("?") + 1).Split("&"c).ToDictionary(Function(p) p.Split("="c)(0), Function(p) p.Substring(p.IndexOf("=") + 1))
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
        Start(Sub(sel, mm, scratch)
            Raise(mm.Menu05) ' locked without a tune licence: the licence page
            Assert.Equal(7, mm.FuncTab.SelectedIndex)
            ' Behind the check, the tile's own code. The shell window cannot be made
            ' here, so its fallback starts control.exe, which this machine lacks.
            mm.FuncTab.SelectedIndex = 5
            Assert.Throws(Of Global.System.ComponentModel.Win32Exception)(Sub() Raise(mm.WinPrinter))
            Assert.Equal("Printer", mm.WinNow.Text)
            Assert.Equal("下記の手順で不要なプリンタ設定を削除してください", mm.WinDesc.Text)
            Assert.True(mm.InstPrinter.Visible)
            Assert.False(mm.InstUAC.Visible)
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
        Try
            Start(Sub(sel, mm, dir)
                File.WriteAllBytes(Path.Combine(dir, "IDE%5CDiskST500DM002-1BD142_KC45____%5C5%26a%260"), Block({9, &H34, &H12}, {12, 52, 2}, {194, 35, 0, 0, 0, 60}))
                File.WriteAllBytes(Path.Combine(dir, "SCSI%5CDisk%26Ven_Samsung%26Prod_SSD_860%5C4%26b%260"), Block({5, 3}, {9, 100}, {12, 10}, {198, 1}))
                Environment.SetEnvironmentVariable("SELNEREL_SMART_DIR", dir)
                ' The stand-in account has neither disk-check service: no window opens.
                Assert.Empty(Modal(Sub() Raise(mm.DiskCheck)))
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
                Raise(smart.Button1) ' 詳細: FormSMARTD
                Dim detail = forms.FormSMARTD
                Assert.Equal(smart.ComboBox1.Text, detail.Text)
                Assert.Equal(&H1234, CInt(detail.DataGridView1.Rows(5).Cells(2).Value)) ' 09 稼働時間
                Assert.Equal(564, CInt(detail.DataGridView1.Rows(7).Cells(2).Value))    ' 0C 電源投入回数
                Assert.Equal(35, CInt(detail.DataGridView1.Rows(8).Cells(2).Value))     ' C2 温度

                Raise(smart.Button2) ' 設定: FormSMARTS
                Assert.True(forms.FormSMARTS.Visible)

                ' A disk whose temperature record holds no figure past the reading is not too hot.
                For Each f In Directory.GetFiles(dir) : File.Delete(f) : Next
                File.WriteAllBytes(Path.Combine(dir, "IDE%5CDiskST1000DM010_CC43____%5C5%26c%260"), Block({194, 40}))
                smart.Dispose()
                smart = forms.FormSMART
                smart.Show()
                Assert.Equal("40℃", smart.DataGridView2.Rows(2).Cells(1).Value)
                Assert.NotEqual(Drawing.Color.Red, smart.DataGridView2.Rows(2).Cells(1).Style.ForeColor)
            End Sub)
        Finally
            Environment.SetEnvironmentVariable("SELNEREL_SMART_DIR", Nothing)
        End Try
    End Sub
End Class
