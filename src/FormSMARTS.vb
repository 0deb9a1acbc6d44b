''' <summary>
''' Disk-check settings window, opened by the 設定 button on FormSMART. MainMenu puts the user's
''' mail address into TextBox1 before the disk check starts.
''' </summary>
Public Class FormSMARTS

End Class
