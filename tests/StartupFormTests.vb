' The forms' default instances are shared state, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Tests that the start-up form shows this machine's details; each test drives the form on an STA
''' thread through RunOnSta.
''' </summary>
Public Class StartupFormTests

    ' Runs body on a new single-threaded apartment thread, as the program's UI thread is.
    Friend Shared Sub RunOnSta(body As Action)
        ' An exception on the new thread would not reach the test, so it is kept here and rethrown
        ' after Join.
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    body()
                                Catch ex As Exception
                                    failure = ex
                                End Try
                            End Sub)
        ' The apartment state has to be set before Start.
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        ' Rethrowing through ExceptionDispatchInfo keeps the original stack trace.
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    <Fact>
    Public Sub StartupFormShowsThisMachinesPCInformation()
        RunOnSta(Sub()
                     ' The form the program starts with: the default instance (My.Forms.Selnerel).
                     Dim form As Global.Selnerel.Selnerel = Global.Selnerel.My.MyProject.Forms.Selnerel
                     Try
                         form.Show()
                         ' info is filled while Show runs the form's Load.
                         Dim info = form.info

                         Assert.Equal(info.OSName, form.LabelOS.Text)
                         Assert.Equal(info.CPUName, form.LabelCPU.Text)
                         Assert.Equal(info.MemorySize & " MB", form.LabelRAM.Text)
                         Assert.Equal(info.FreeSpace & " GB/" & info.HDDSize & " GB", form.LabelHDD.Text)

                         ' What Load showed is a snapshot of this machine.
                         Dim again = Global.Selnerel.getPCInfo()
                         Assert.Equal(again.OSName, info.OSName)
                         Assert.Equal(again.CPUName, info.CPUName)
                         Assert.Equal(again.MemorySize, info.MemorySize)
                         Assert.Equal(again.HDDSize, info.HDDSize)
                         Assert.False(String.IsNullOrWhiteSpace(info.OSName))
                         Assert.True(info.HDDSize > 0)

                         ' The CPU name is checked only when /proc/cpuinfo has a model name line,
                         ' with runs of spaces collapsed on both sides.
                         Dim cpu = Regex.Match(File.ReadAllText("/proc/cpuinfo"), "^model name\s*:\s*(.+)$", RegexOptions.Multiline)
                         If cpu.Success Then
                             Assert.Equal(Regex.Replace(cpu.Groups(1).Value.Trim(), "\s+", " "), Regex.Replace(Trim(info.CPUName), "\s+", " "))
                         End If
                         Dim kb = CLng(Regex.Match(File.ReadAllText("/proc/meminfo"), "^MemTotal:\s*(\d+)", RegexOptions.Multiline).Groups(1).Value)
                         ' MemTotal is in kB; the range is its MB value plus or minus about 1% and
                         ' 1, e.g. 8000000 kB gives 7812 MB and a range of 7733 to 7891.
                         Assert.InRange(CLng(info.MemorySize), kb \ 1024 - kb \ 102400 - 1, kb \ 1024 + kb \ 102400 + 1)
                     Finally
                         ' The shown form is disposed even when an assertion fails.
                         form.Dispose()
                     End Try
                 End Sub)
    End Sub
End Class
