''' <summary>
''' The uninstall page the start-up form opens instead of running repair.exe directly for one
''' parent code. Button1 starts the uninstaller in the install folder and closes this page.
''' </summary>
Public Class FormSyravanUninst

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Process.Start(Selnerel.installPath + "\repair.exe")
        Me.Close()
    End Sub
End Class
