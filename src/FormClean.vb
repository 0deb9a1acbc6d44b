''' <summary>
''' Runs a one-shot cleanup dialog. The Load handler hides the extra controls, sizes the window by
''' the Selnerel.parentID and MainMenu.getUTM check, and starts Timer1. The first tick deletes each
''' program listed in TextBox1 through MainMenu.deleteProgram, updates MainMenu.ProgressBar3, and
''' then resizes the window again. The buttons, and the closing of the form, open web pages built
''' from MainMenu.getTel, with the mode set by the control used.
''' </summary>
Public Class FormClean
    Private Sub FormClean_FormClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosed

        ' When getUTM returns "1", closing opens the page with no mode parameter; the button
        ' handlers that call Me.Close also end up here.
        If MainMenu.getUTM(Selnerel.id) = "1" Then
            System.Diagnostics.Process.Start("https://www.vendor.example/utm/index.php?kno=" & MainMenu.getTel(Selnerel.id))
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Turning the timer off first makes this handler run only once for each Load.
        Timer1.Enabled = False
        Dim lineIndex As Integer
        ' Deletion runs only while the label still shows the detection text; once it becomes the
        ' completion text, later ticks go straight to the layout.
        If Label1.Text = "アドウェアが検出されました。駆除しています・・・" Then
            Me.Cursor = Cursors.WaitCursor
            MainMenu.ProgressBar3.Value = 50

            ' Stops one line short of the end, so the last line of TextBox1 is never passed to
            ' deleteProgram; with zero lines the loop does not run.
            For lineIndex = 0 To Me.TextBox1.Lines.Length - 2
                MainMenu.deleteProgram(Me.TextBox1.Lines(lineIndex))
            Next

            MainMenu.ProgressBar3.Value = 100
            Me.Cursor = Cursors.Default
            Label1.Text = "駆除が完了しました！"
        End If

        PictureBox1.Visible = False

        ' Uses And, so getUTM is called even when parentID differs; a match gives the 600-high
        ' layout with the web controls.
        If Selnerel.parentID = "j68arp7m" And MainMenu.getUTM(Selnerel.id) = "0" Then
            Button1.Visible = False
            Label2.Visible = False
            Label3.Visible = True
            WebBrowser1.Visible = True
            Button2.Visible = True
            Button3.Visible = True
            Me.Size = New Size(456, 600)
        Else
            Button1.Visible = True
            Label2.Visible = False
            Me.Size = New Size(456, 322)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Selnerel.parentID = "j68arp7m" And MainMenu.getUTM(Selnerel.id) = "0" Then
            System.Diagnostics.Process.Start("https://www.vendor.example/utm/index.php?kno=" & MainMenu.getTel(Selnerel.id) & "&mode=close")
        End If
        Me.Close()
    End Sub

    Private Sub FormClean_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.WebBrowser1.Visible = False
        Me.Button2.Visible = False
        Me.Button3.Visible = False
        Me.Label3.Visible = False

        ' A match gives the 461-high layout showing Label2; both branches keep Button1 hidden
        ' until the timer ticks.
        If Selnerel.parentID = "j68arp7m" And MainMenu.getUTM(Selnerel.id) = "0" Then
            Button1.Visible = False
            Label2.Visible = True
            Me.Size = New Size(456, 461)
        Else
            Button1.Visible = False
            Label2.Visible = False
            Me.Size = New Size(456, 322)
        End If

        Timer1.Enabled = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles Button2.Click
        System.Diagnostics.Process.Start("https://www.vendor.example/utm/index.php?kno=" & MainMenu.getTel(Selnerel.id) & "&mode=utm")
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles Button3.Click
        System.Diagnostics.Process.Start("https://www.vendor.example/utm/index.php?kno=" & MainMenu.getTel(Selnerel.id) & "&mode=close")
        Me.Close()
    End Sub
End Class
