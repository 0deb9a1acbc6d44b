' Stands in for the Windows Script Host shell as the program reaches it: CreateObject("Wscript.Shell")
' .CreateShortcut(path) -> a shortcut with TargetPath, WorkingDirectory and Save(). The shortcut file
' is this stand-in's own small text file (lines "TargetPath=..." and "WorkingDirectory=..."), not a
' Windows .lnk: CreateShortcut reads one back when the file exists (a file in another format gives
' empty fields, as a missing one does), and Save writes it.
<ComVisible(True), ProgId("WScript.Shell")>
Public Class WshShell
    Public Function CreateShortcut(pathLink As String) As WshShortcut
        Return New WshShortcut(pathLink)
    End Function
End Class

Public Class WshShortcut
    Private ReadOnly fullName As String
    Public Property TargetPath As String = ""
    Public Property WorkingDirectory As String = ""

    Friend Sub New(pathLink As String)
        fullName = pathLink
        If Not File.Exists(pathLink) Then Return
        For Each l In File.ReadAllLines(pathLink)
            If l.StartsWith("TargetPath=") Then TargetPath = l.Substring(11)
            If l.StartsWith("WorkingDirectory=") Then WorkingDirectory = l.Substring(17)
        Next
    End Sub

    Public Sub Save()
        File.WriteAllText(fullName, "TargetPath=" & TargetPath & vbLf & "WorkingDirectory=" & WorkingDirectory & vbLf)
    End Sub
End Class
