' How the tests run the program: started as it starts itself, its events raised as the user's
' actions raise them, its modal windows answered from a timer; and what puts back the registry
' keys and the program folder afterwards.
Friend Module ProgramRun

    ' The keys the start writes to: the settings, the Uninstall entry and the explorer policies.
    ReadOnly StartKeys As String() = {"HKLM\Software\Selnerel\Selnerel", "HKLM\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\Selnerel",
        "HKCU\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"}

    ' Starts the program with the stand-in server as it starts: the start-up form's default
    ' instance shown, then BootTimer1's tick, which runs Form_SP_Load (message boxes on the way are
    ' closed); unless openMenu is False, the start tile then opens MainMenu.
    ' Runs body with both forms and a new scratch folder; then disposes the forms, deletes the
    ' folder, and puts back the given registry keys (besides the start's own, input is made after
    ' they are recorded) and the program folder. A master-sheet backup of an earlier run is set
    ' aside, so the start makes its own from the registry as it is.
    Friend Sub Start(body As Action(Of Global.Selnerel.Selnerel, Global.Selnerel.MainMenu, String), Optional openMenu As Boolean = True,
                     Optional keys As String() = Nothing, Optional input As Action = Nothing)
        StandInServer.EnsureStarted()
        StartupFormTests.RunOnSta(
            Sub()
                Dim install = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c)
                Dim dirs = Directory.GetDirectories(install)
                Dim files = Directory.GetFiles(install, "*", SearchOption.AllDirectories).ToDictionary(Function(f) f, Function(f) File.ReadAllBytes(f))
                Dim restore = Snapshot(StartKeys.Concat(If(keys, {})))
                Dim scratch = Path.Combine(Path.GetTempPath(), "selnerel-test-" & Guid.NewGuid().ToString("N"))
                Dim forms = Global.Selnerel.My.MyProject.Forms
                Try
                    File.Delete(install & "/backup")
                    Directory.CreateDirectory(scratch)
                    input?.Invoke()
                    Dim sel = forms.Selnerel
                    sel.Show()
                    If Not sel.BootTimer1.Enabled Then Throw New InvalidOperationException("The start did not reach BootTimer1.")
                    Modal(Sub() Raise(sel.BootTimer1, "OnTick"))
                    If openMenu Then Raise(sel.Panel5)
                    body(sel, forms.MainMenu, scratch)
                Finally
                    For Each f In forms.GetType().GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Select(Function(x) TryCast(x.GetValue(forms), Form)).
                            Concat(Application.OpenForms.Cast(Of Form)()).Where(Function(x) x IsNot Nothing).ToList()
                        f.Dispose()
                    Next
                    restore()
                    For Each d In Directory.GetDirectories(install).Except(dirs).Concat({scratch}) : RemoveTree(d) : Next
                    For Each f In Directory.GetFiles(install, "*", SearchOption.AllDirectories).Except(files.Keys) : File.Delete(f) : Next
                    For Each f In files.Where(Function(x) Not File.Exists(x.Key) OrElse Not File.ReadAllBytes(x.Key).SequenceEqual(x.Value))
                        File.WriteAllBytes(f.Key, f.Value)
                    Next
                End Try
            End Sub)
    End Sub

    ' Removes a folder with all in it (Directory.Delete maps a "\" in a name and leaves the entry).
    Private Sub RemoveTree(dir As String)
        Process.Start("rm", "-rf '" & dir & "'").WaitForExit()
    End Sub

    ' Raises an event of a control or menu item as the user's action does (e.g. "OnClick"), so the
    ' method its Handles clause joins runs; what that throws comes out as itself.
    Friend Sub Raise(target As Object, Optional method As String = "OnClick", Optional e As EventArgs = Nothing)
        e = If(e, EventArgs.Empty)
        Try
            target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
        Catch ex As TargetInvocationException
            ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
        End Try
    End Sub

    ' What a modal window says: a message box's text, else the form's name.
    Private Function Said(f As Form) As String
        Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(text Is Nothing, f.Name, CStr(text.GetValue(f)))
    End Function

    ' Runs act while a timer answers each modal window it opens: answer, if given, answers and
    ' closes it and returns what it said, or Nothing to leave it for a later tick; else the window
    ' is closed and what it said recorded. Returns what the windows said, in order.
    Friend Function Modal(act As Action, Optional answer As Func(Of Form, String) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim t As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible).ToList()
                                   If answer Is Nothing Then
                                       seen.Add(Said(f))
                                       f.Close()
                                   Else
                                       Dim text = answer(f)
                                       If text IsNot Nothing Then seen.Add(text)
                                   End If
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

    ' Writes a shortcut to target at path through WScript.Shell, as the program does.
    Friend Sub Shortcut(path As String, target As String)
        Dim s = CreateObject("WScript.Shell").CreateShortcut(path)
        s.TargetPath = target
        s.Save()
    End Sub

    ' The registry hive named "HKLM", "HKCU" or "HKU".
    Friend Function Hive(name As String) As RegistryKey
        Return If(name = "HKLM", Microsoft.Win32.Registry.LocalMachine, If(name = "HKCU", Microsoft.Win32.Registry.CurrentUser, Microsoft.Win32.Registry.Users))
    End Function

    ' Deletes a key with all below it, deepest first: Mono's registry would save a changed key
    ' again later if its parent went first.
    Private Sub DeleteTree(h As RegistryKey, key As String)
        Using k = h.OpenSubKey(key)
            If k Is Nothing Then Return
            For Each s In k.GetSubKeyNames() : DeleteTree(h, key & "\" & s) : Next
        End Using
        h.DeleteSubKeyTree(key, False)
    End Sub

    ' Records keys ("HKLM\path") and gives back what puts them as they were: a key that did not
    ' exist is removed up to its first missing parent; the others get their values back, saved at
    ' once, and lose the subkeys made since.
    Private Function Snapshot(keys As IEnumerable(Of String)) As Action
        Dim undo As New List(Of Action)
        For Each full In keys
            Dim h = Hive(full.Split("\"c)(0)), parts = full.Split("\"c).Skip(1).ToArray()
            For n = 1 To parts.Length
                Dim path = String.Join("\", parts.Take(n))
                Using k = h.OpenSubKey(path)
                    If k Is Nothing Then undo.Add(Sub() DeleteTree(h, path)) : Exit For
                    If n < parts.Length Then Continue For
                    Dim subs = k.GetSubKeyNames()
                    Dim values = k.GetValueNames().ToDictionary(Function(v) v, Function(v) Tuple.Create(k.GetValue(v, Nothing, RegistryValueOptions.DoNotExpandEnvironmentNames), k.GetValueKind(v)))
                    undo.Add(Sub()
                                 Using w = h.CreateSubKey(path)
                                     For Each s In w.GetSubKeyNames().Except(subs) : DeleteTree(h, path & "\" & s) : Next
                                     For Each v In w.GetValueNames() : w.DeleteValue(v) : Next
                                     For Each v In values : w.SetValue(v.Key, v.Value.Item1, v.Value.Item2) : Next
                                     w.Flush()
                                 End Using
                             End Sub)
                End Using
            Next
        Next
        Return Sub() undo.ForEach(Sub(a) a())
    End Function
End Module
