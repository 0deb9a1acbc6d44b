''' <summary>
''' The registry as the rest of the code uses it. A hive is given by name ("HKEY_LOCAL_MACHINE" or
''' "HKLM", and so on), a key by its path under the hive; a leading or trailing "\" is ignored.
''' Data goes in and out as text: DWORD and QWORD as unsigned decimal, REG_BINARY as space-separated
''' hex pairs ("41 1f 00"), REG_MULTI_SZ as lines joined by vbCrLf, REG_EXPAND_SZ unexpanded, so
''' that WriteKey given what ReadKey and ReadType returned writes the same value back (the .ger
''' rollback files rely on it).
''' Inside this module "Registry" is the module itself, so the framework's types are written in full.
''' </summary>
Module Registry

    Private Function getHive(ByVal hive As String) As Microsoft.Win32.RegistryKey
        Select Case UCase(hive)
            Case "HKEY_LOCAL_MACHINE", "HKLM" : Return Microsoft.Win32.Registry.LocalMachine
            Case "HKEY_CURRENT_USER", "HKCU" : Return Microsoft.Win32.Registry.CurrentUser
            Case "HKEY_USERS", "HKU" : Return Microsoft.Win32.Registry.Users
            Case "HKEY_CLASSES_ROOT", "HKCR" : Return Microsoft.Win32.Registry.ClassesRoot
            Case "HKEY_CURRENT_CONFIG", "HKCC" : Return Microsoft.Win32.Registry.CurrentConfig
        End Select
        Throw New ArgumentException("Unknown registry hive: " & hive)
    End Function

    Private Function openKey(ByVal hive As String, ByVal key As String, ByVal writable As Boolean) As Microsoft.Win32.RegistryKey
        Return getHive(hive).OpenSubKey(key.Trim("\"c), writable)
    End Function

    ''' <summary>
    ''' The value's data as text. "N/F" when the value or its key does not exist, and "N/V" when the
    ''' default value (name "") of an existing key is not set. Never Nothing.
    ''' </summary>
    Public Function ReadKey(ByVal hive As String, ByVal key As String, ByVal name As String) As String
        Using k As Microsoft.Win32.RegistryKey = openKey(hive, key, False)
            If k Is Nothing Then Return "N/F"
            Dim v As Object = k.GetValue(name, Nothing, Microsoft.Win32.RegistryValueOptions.DoNotExpandEnvironmentNames)
            If v Is Nothing Then
                If name = "" Then Return "N/V"
                Return "N/F"
            End If
            If TypeOf v Is Byte() Then Return String.Join(" ", CType(v, Byte()).Select(Function(b) b.ToString("x2")))
            If TypeOf v Is String() Then Return String.Join(vbCrLf, CType(v, String()))
            If TypeOf v Is Integer Then Return (CLng(v) And &HFFFFFFFFL).ToString()
            If TypeOf v Is Long Then Return BitConverter.ToUInt64(BitConverter.GetBytes(CLng(v)), 0).ToString()
            Return v.ToString()
        End Using
    End Function

    ''' <summary>
    ''' The value's kind as "REG_SZ", "REG_EXPAND_SZ", "REG_BINARY", "REG_DWORD", "REG_QWORD",
    ''' "REG_MULTI_SZ" or "REG_NONE"; "N/F" when the value or its key does not exist.
    ''' </summary>
    Public Function ReadType(ByVal hive As String, ByVal key As String, ByVal name As String) As String
        Using k As Microsoft.Win32.RegistryKey = openKey(hive, key, False)
            If k Is Nothing OrElse k.GetValue(name) Is Nothing Then Return "N/F"
            Select Case k.GetValueKind(name)
                Case Microsoft.Win32.RegistryValueKind.String : Return "REG_SZ"
                Case Microsoft.Win32.RegistryValueKind.ExpandString : Return "REG_EXPAND_SZ"
                Case Microsoft.Win32.RegistryValueKind.Binary : Return "REG_BINARY"
                Case Microsoft.Win32.RegistryValueKind.DWord : Return "REG_DWORD"
                Case Microsoft.Win32.RegistryValueKind.QWord : Return "REG_QWORD"
                Case Microsoft.Win32.RegistryValueKind.MultiString : Return "REG_MULTI_SZ"
                Case Else : Return "REG_NONE"
            End Select
        End Using
    End Function

    ''' <summary>
    ''' Creates the key if needed and sets the value with the given kind (the text forms of
    ''' ReadKey). Any other kind is written as REG_SZ. "N/V" for the default value unsets it again,
    ''' as ReadKey reported it. Errors such as access denied go to the caller.
    ''' </summary>
    Public Sub WriteKey(ByVal hive As String, ByVal key As String, ByVal name As String, ByVal kind As String, ByVal value As Object)
        Using k As Microsoft.Win32.RegistryKey = getHive(hive).CreateSubKey(key.Trim("\"c))
            If name = "" And CStr(value) = "N/V" Then
                k.DeleteValue("", False)
                Return
            End If
            Select Case kind
                Case "REG_DWORD"
                    Dim n As Long = CLng(value)
                    If n > Integer.MaxValue Then n -= 4294967296L
                    k.SetValue(name, CInt(n), Microsoft.Win32.RegistryValueKind.DWord)
                Case "REG_QWORD"
                    Dim d As Decimal = CDec(value)
                    If d > Long.MaxValue Then d -= 18446744073709551616D
                    k.SetValue(name, CLng(d), Microsoft.Win32.RegistryValueKind.QWord)
                Case "REG_BINARY", "REG_NONE"
                    Dim bytes As Byte() = CStr(value).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(h) Convert.ToByte(h, 16)).ToArray()
                    If kind = "REG_BINARY" Then
                        k.SetValue(name, bytes, Microsoft.Win32.RegistryValueKind.Binary)
                    Else
                        k.SetValue(name, bytes, Microsoft.Win32.RegistryValueKind.None)
                    End If
                Case "REG_EXPAND_SZ"
                    k.SetValue(name, CStr(value), Microsoft.Win32.RegistryValueKind.ExpandString)
                Case "REG_MULTI_SZ"
                    k.SetValue(name, Split(CStr(value), vbCrLf), Microsoft.Win32.RegistryValueKind.MultiString)
                Case Else
                    k.SetValue(name, CStr(value), Microsoft.Win32.RegistryValueKind.String)
            End Select
        End Using
    End Sub

    ''' <summary>
    ''' Writes the value with the kind it has now, or as REG_SZ when it does not exist yet.
    ''' </summary>
    Public Sub WriteKeyWithSameType(ByVal hive As String, ByVal key As String, ByVal name As String, ByVal value As Object)
        Dim kind As String = ReadType(hive, key, name)
        If kind = "N/F" Then kind = "REG_SZ"
        WriteKey(hive, key, name, kind, value)
    End Sub

    ''' <summary>
    ''' Deletes the key subKey under parent with everything below it. A missing key does nothing.
    ''' </summary>
    Public Sub DeleteKey(ByVal hive As String, ByVal parent As String, ByVal subKey As String)
        Using k As Microsoft.Win32.RegistryKey = openKey(hive, parent, True)
            If k IsNot Nothing Then k.DeleteSubKeyTree(subKey, False)
        End Using
    End Sub

    ''' <summary>
    ''' Deletes the named value. A missing value or key does nothing.
    ''' </summary>
    Public Sub DeleteValue(ByVal hive As String, ByVal key As String, ByVal name As String)
        Using k As Microsoft.Win32.RegistryKey = openKey(hive, key, True)
            If k IsNot Nothing Then k.DeleteValue(name, False)
        End Using
    End Sub

    ''' <summary>
    ''' The names of the key's direct subkeys; an empty array when the key does not exist.
    ''' </summary>
    Public Function GetSubKeyNames(ByVal hive As String, ByVal key As String) As String()
        Using k As Microsoft.Win32.RegistryKey = openKey(hive, key, False)
            If k Is Nothing Then Return New String() {}
            Return k.GetSubKeyNames()
        End Using
    End Function

    ''' <summary>
    ''' The names of the key's values; an empty array when the key does not exist.
    ''' </summary>
    Public Function GetValueNames(ByVal hive As String, ByVal key As String) As String()
        Using k As Microsoft.Win32.RegistryKey = openKey(hive, key, False)
            If k Is Nothing Then Return New String() {}
            Return k.GetValueNames()
        End Using
    End Function

    ''' <summary>
    ''' The current user's SID, as used under HKEY_USERS. It throws where the SID cannot be had
    ''' (under Mono); Mod_Master catches that.
    ''' </summary>
    Public Function getUserSid() As String
        Return System.Security.Principal.WindowsIdentity.GetCurrent().User.Value
    End Function

End Module
