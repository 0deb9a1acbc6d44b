''' <summary>
''' Shown when the install folder cannot be found. Button1 lets the user pick the folder, and
''' Button2 closes the dialog with OK; the choice is left in folder ("" when none was picked).
''' </summary>
Public Class FormInstError

    Public folder As String = ""

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Using dlg As New FolderBrowserDialog()
            dlg.Description = Label1.Text
            If dlg.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                folder = dlg.SelectedPath
            End If
        End Using
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
