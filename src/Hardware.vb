''' <summary>
''' The PC as the program shows and tunes it: file icons and a snapshot of the OS, CPU, memory and
''' system drive.
''' </summary>
Module Hardware

    ''' <summary>
    ''' The icon of the file, or Nothing when there is none or the path is not a readable file.
    ''' Never throws.
    ''' </summary>
    Public Function getExeIcon(ByVal path As String) As Icon
        Try
            Return Icon.ExtractAssociatedIcon(path)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' A fresh snapshot taken through WMI (root\cimv2).
    ''' </summary>
    Public Function getPCInfo() As PCInfo
        Dim info As New PCInfo
        Dim drive As String = "C:"
        Dim wmi As Object = CreateObject("WbemScripting.SWbemLocator").ConnectServer()

        For Each o As Object In wmi.ExecQuery("Select * From Win32_OperatingSystem")
            info.OSName = o.Caption
            drive = o.SystemDrive
            ' The word after "Windows" in the caption: "XP", "Vista", "7", "8", "8.1", "10", ...
            Dim ver As String = System.Text.RegularExpressions.Regex.Match(info.OSName, "Windows\s+([\w.]+)").Groups(1).Value
            ' XP has no OSArchitecture and its code carries no bit width.
            If ver = "XP" Or ver = "" Then
                info.OSText = ver
            Else
                info.OSText = ver & "(" & Val(o.OSArchitecture) & ")"
            End If
        Next
        For Each o As Object In wmi.ExecQuery("Select * From Win32_Processor")
            info.CPUName = o.Name
            info.CPUType = CStr(o.DataWidth)
        Next
        For Each o As Object In wmi.ExecQuery("Select * From Win32_ComputerSystem")
            info.MemorySize = CLng(o.TotalPhysicalMemory) \ 1048576
        Next
        For Each o As Object In wmi.ExecQuery("Select * From Win32_LogicalDisk")
            If o.DeviceID = drive Then
                info.HDDSize = CLng(o.Size) \ 1073741824
                info.FreeSpace = CLng(o.FreeSpace) \ 1073741824
            End If
        Next
        Return info
    End Function

End Module

''' <summary>
''' What getPCInfo found. OSText is the short OS code the code compares and the master sheet's OS
''' columns are named by: "XP", else "&lt;version&gt;(&lt;bits&gt;)" such as "Vista(32)", "7(64)",
''' "8(32)". MemorySize is in MB, FreeSpace and HDDSize (of the system drive) in GB.
''' </summary>
Public Structure PCInfo
    Public OSName As String
    Public OSText As String
    Public CPUName As String
    Public CPUType As String
    Public MemorySize As Long
    Public FreeSpace As Long
    Public HDDSize As Long
End Structure
