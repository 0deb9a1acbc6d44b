' Stands in for Windows WMI as the program reaches it: CreateObject("WbemScripting.SWbemLocator")
' .ConnectServer(, namespace) .ExecQuery("Select * From <Class>") -> a set of items whose properties
' the code reads late bound. As in WMI scripting, uint64 values (sizes, memory) come back as strings.
' root\cimv2, from this machine:
'   Win32_ComputerSystemProduct  Name, Vendor, Version (/sys/class/dmi/id; "" where absent)
'   Win32_OperatingSystem        Caption (environment variable SELNEREL_OS_CAPTION, so a run can stand
'                                in for a given Windows version; else this machine's OS name),
'                                OSArchitecture ("64-bit"/"32-bit"), SystemDrive ("C:")
'   Win32_Processor              Name (/proc/cpuinfo), DataWidth (64/32)
'   Win32_ComputerSystem         TotalPhysicalMemory (/proc/meminfo, bytes)
'   Win32_LogicalDisk            the drive of "/" as DeviceID "C:": Size, FreeSpace (bytes)
' Root\WMI:
'   MSStorageDriver_FailurePredictData  one item per file in the folder named by the environment
'       variable SELNEREL_SMART_DIR, in name order: InstanceName = the file name, URL-unescaped
'       (write "\" as %5C), VendorSpecific = the file's bytes as the 512-byte Byte() block.
'       No folder, no disks.
' Any other class or namespace gives an empty set.
<ComVisible(True), ProgId("WbemScripting.SWbemLocator")>
Public Class SWbemLocator
    Public Function ConnectServer(Optional strServer As String = ".", Optional strNamespace As String = "root\cimv2") As SWbemServices
        Return New SWbemServices(strNamespace)
    End Function
End Class

Public Class SWbemServices
    Private ReadOnly ns As String

    Friend Sub New(strNamespace As String)
        ns = strNamespace.ToLowerInvariant()
    End Sub

    Public Function ExecQuery(strQuery As String) As List(Of Object)
        Dim cls = Split(Trim(Mid(strQuery, InStr(1, strQuery, " From ", CompareMethod.Text) + 6)), " ")(0)
        Dim is64 = Environment.Is64BitOperatingSystem
        Dim items As New List(Of Object)
        Select Case ns & ":" & cls.ToLowerInvariant()
            Case "root\wmi:msstoragedriver_failurepredictdata"
                Dim dir = Environment.GetEnvironmentVariable("SELNEREL_SMART_DIR")
                If dir <> "" AndAlso Directory.Exists(dir) Then
                    For Each f In Directory.GetFiles(dir).OrderBy(Function(x) x, StringComparer.Ordinal)
                        Dim b = File.ReadAllBytes(f)
                        ReDim Preserve b(511)
                        items.Add(New MSStorageDriver_FailurePredictData With {.InstanceName = Uri.UnescapeDataString(Path.GetFileName(f)), .VendorSpecific = b})
                    Next
                End If
            Case "root\cimv2:win32_computersystemproduct"
                items.Add(New Win32_ComputerSystemProduct With {.Name = Dmi("product_name"), .Vendor = Dmi("sys_vendor"), .Version = Dmi("product_version")})
            Case "root\cimv2:win32_operatingsystem"
                Dim caption = Environment.GetEnvironmentVariable("SELNEREL_OS_CAPTION")
                If caption = "" Then caption = LineValue("/etc/os-release", "PRETTY_NAME=").Trim(""""c)
                If caption = "" Then caption = Environment.OSVersion.VersionString
                items.Add(New Win32_OperatingSystem With {.Caption = caption, .OSArchitecture = If(is64, "64-bit", "32-bit"), .SystemDrive = "C:"})
            Case "root\cimv2:win32_processor"
                items.Add(New Win32_Processor With {.Name = LineValue("/proc/cpuinfo", "model name").TrimStart(" "c, vbTab(0), ":"c), .DataWidth = If(is64, 64, 32)})
            Case "root\cimv2:win32_computersystem"
                Dim kb = Split(Trim(LineValue("/proc/meminfo", "MemTotal:")), " ")(0)
                items.Add(New Win32_ComputerSystem With {.TotalPhysicalMemory = CStr(CLng(Val(kb)) * 1024)})
            Case "root\cimv2:win32_logicaldisk"
                Dim d As New DriveInfo("/")
                items.Add(New Win32_LogicalDisk With {.DeviceID = "C:", .Size = CStr(d.TotalSize), .FreeSpace = CStr(d.AvailableFreeSpace)})
        End Select
        Return items
    End Function

    ' The rest of the first line of file that starts with key, or "".
    Private Shared Function LineValue(file As String, key As String) As String
        Try
            Dim l = IO.File.ReadAllLines(file).FirstOrDefault(Function(x) x.StartsWith(key))
            If l IsNot Nothing Then Return l.Substring(key.Length).Trim()
        Catch ex As Exception
        End Try
        Return ""
    End Function

    Private Shared Function Dmi(name As String) As String
        Try
            Return File.ReadAllText("/sys/class/dmi/id/" & name).Trim()
        Catch ex As Exception
            Return ""
        End Try
    End Function
End Class

Public Class Win32_ComputerSystemProduct
    Public Property Name As String
    Public Property Vendor As String
    Public Property Version As String
End Class

Public Class Win32_OperatingSystem
    Public Property Caption As String
    Public Property OSArchitecture As String
    Public Property SystemDrive As String
End Class

Public Class Win32_Processor
    Public Property Name As String
    Public Property DataWidth As Integer
End Class

Public Class Win32_ComputerSystem
    Public Property TotalPhysicalMemory As String
End Class

Public Class Win32_LogicalDisk
    Public Property DeviceID As String
    Public Property Size As String
    Public Property FreeSpace As String
End Class

Public Class MSStorageDriver_FailurePredictData
    Public Property InstanceName As String
    Public Property VendorSpecific As Byte()
End Class
