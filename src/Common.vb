''' <summary>
''' Helpers shared by the forms: files, web replies, encryption, services, the program's settings
''' under HKEY_LOCAL_MACHINE\Software\Selnerel\Selnerel, processes, MAC addresses, DPI scaling, and
''' the start-up checks that Selnerel's Load calls with two flags.
''' </summary>
Module Common

    Private Const SettingsKey As String = "Software\Selnerel\Selnerel"
    Private Const ServicesKey As String = "SYSTEM\CurrentControlSet\Services"

#Region "Files and web"
    ''' <summary>
    ''' Reads a web reply to the end as UTF-8 text and closes the stream.
    ''' </summary>
    Public Function getContents(ByVal stream As IO.Stream) As String
        Using sr As New IO.StreamReader(stream, Text.Encoding.UTF8)
            Return sr.ReadToEnd()
        End Using
    End Function

    ''' <summary>
    ''' The text with every character dropped that is not a letter or a digit.
    ''' </summary>
    Public Function getLetterOrDigit(ByVal text As String) As String
        Return New String(text.Where(Function(c) Char.IsLetterOrDigit(c)).ToArray())
    End Function

    ''' <summary>
    ''' The whole text of path\name (UTF-8 unless the file starts with another byte order mark).
    ''' Throws when the file is missing.
    ''' </summary>
    Public Function loadFile(ByVal path As String, ByVal name As String) As String
        Return IO.File.ReadAllText(path & "\" & name, Text.Encoding.UTF8)
    End Function

    ''' <summary>
    ''' Writes the text to path\name as UTF-8, replacing the file and creating the folder if needed.
    ''' </summary>
    Public Sub saveFile(ByVal path As String, ByVal name As String, ByVal data As String)
        IO.Directory.CreateDirectory(path)
        IO.File.WriteAllText(path & "\" & name, data, Text.Encoding.UTF8)
    End Sub

    ''' <summary>
    ''' Deletes path\name if it exists.
    ''' </summary>
    Public Sub deleteFile(ByVal path As String, ByVal name As String)
        If IO.File.Exists(path & "\" & name) Then IO.File.Delete(path & "\" & name)
    End Sub

    ''' <summary>
    ''' Downloads the newest copy of name from the update server into path\name. The old file stays
    ''' when the download fails; errors are swallowed, and an empty path does nothing.
    ''' </summary>
    Public Sub updateFile(ByVal path As String, ByVal name As String)
        If path = "" Then Return
        Try
            Dim req As System.Net.HttpWebRequest = System.Net.WebRequest.Create("http://tuneup.example/app/download/" & name)
            req.Timeout = 600000
            If Not Selnerel.proxy Then req.Proxy = Nothing
            Using res As System.Net.WebResponse = req.GetResponse(), s As IO.Stream = res.GetResponseStream(), f As IO.FileStream = IO.File.Create(path & "\" & name)
                s.CopyTo(f)
            End Using
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Encryption"
    ' Base64 of salt (16 bytes), IV (16), AES-256-CBC cipher text, and an HMAC-SHA256 (32) over all
    ' before it. The AES and HMAC keys come from the password and the salt (PBKDF2). The HMAC is
    ' checked first, so a wrong key or damaged text always throws.

    Private Function deriveKeys(ByVal password As String, ByVal salt As Byte()) As Byte()
        Using kdf As New System.Security.Cryptography.Rfc2898DeriveBytes(password, salt, 1000)
            Return kdf.GetBytes(64)
        End Using
    End Function

    Public Function EncryptString(ByVal plain As String, ByVal key As String) As String
        Dim salt(15) As Byte
        Using rng As New System.Security.Cryptography.RNGCryptoServiceProvider()
            rng.GetBytes(salt)
        End Using
        Dim keys As Byte() = deriveKeys(key, salt)
        Using aes As System.Security.Cryptography.Aes = System.Security.Cryptography.Aes.Create()
            aes.Key = keys.Take(32).ToArray()
            aes.GenerateIV()
            Dim data As Byte() = Text.Encoding.UTF8.GetBytes(plain)
            Dim body As Byte() = salt.Concat(aes.IV).Concat(aes.CreateEncryptor().TransformFinalBlock(data, 0, data.Length)).ToArray()
            Using hmac As New System.Security.Cryptography.HMACSHA256(keys.Skip(32).ToArray())
                Return Convert.ToBase64String(body.Concat(hmac.ComputeHash(body)).ToArray())
            End Using
        End Using
    End Function

    Public Function DecryptString(ByVal cipher As String, ByVal key As String) As String
        Dim all As Byte() = Convert.FromBase64String(cipher)
        If all.Length < 80 Then Throw New System.Security.Cryptography.CryptographicException("The encrypted text is too short.")
        Dim body As Byte() = all.Take(all.Length - 32).ToArray()
        Dim keys As Byte() = deriveKeys(key, body.Take(16).ToArray())
        Using hmac As New System.Security.Cryptography.HMACSHA256(keys.Skip(32).ToArray())
            If Not hmac.ComputeHash(body).SequenceEqual(all.Skip(body.Length)) Then
                Throw New System.Security.Cryptography.CryptographicException("Wrong key or damaged text.")
            End If
        End Using
        Using aes As System.Security.Cryptography.Aes = System.Security.Cryptography.Aes.Create()
            aes.Key = keys.Take(32).ToArray()
            aes.IV = body.Skip(16).Take(16).ToArray()
            Return Text.Encoding.UTF8.GetString(aes.CreateDecryptor().TransformFinalBlock(body, 32, body.Length - 32))
        End Using
    End Function
#End Region

#Region "Services"
    ''' <summary>
    ''' Sets the service to start automatically (Start = 2), by service name or display name. A
    ''' service that does not exist is skipped. The change takes effect from the next start.
    ''' </summary>
    Public Sub enableService(ByVal serviceName As String)
        setServiceStart(serviceName, ServiceProcess.ServiceStartMode.Automatic)
    End Sub

    ''' <summary>
    ''' Disables the service (Start = 4), found as in enableService.
    ''' </summary>
    Public Sub disableService(ByVal serviceName As String)
        setServiceStart(serviceName, ServiceProcess.ServiceStartMode.Disabled)
    End Sub

    Private Sub setServiceStart(ByVal serviceName As String, ByVal start As Integer)
        For Each s As String In Registry.GetSubKeyNames("HKEY_LOCAL_MACHINE", ServicesKey)
            If String.Equals(s, serviceName, StringComparison.OrdinalIgnoreCase) OrElse _
               String.Equals(Registry.ReadKey("HKEY_LOCAL_MACHINE", ServicesKey & "\" & s, "DisplayName"), serviceName, StringComparison.OrdinalIgnoreCase) Then
                Registry.WriteKey("HKEY_LOCAL_MACHINE", ServicesKey & "\" & s, "Start", "REG_DWORD", start)
                Return
            End If
        Next
    End Sub
#End Region

#Region "Settings"
    ''' <summary>
    ''' A value of the program's settings key, "N/F" when absent.
    ''' </summary>
    Public Function checkKey(ByVal valueName As String) As String
        Return Registry.ReadKey("HKEY_LOCAL_MACHINE", SettingsKey, valueName)
    End Function

    ''' <summary>
    ''' A "1"/"0" flag under HKEY_LOCAL_MACHINE\Software\subKey; defaultValue when it is neither.
    ''' </summary>
    Public Function checkEnable(ByVal subKey As String, ByVal valueName As String, ByVal defaultValue As Boolean) As Boolean
        Select Case Registry.ReadKey("HKEY_LOCAL_MACHINE", "Software\" & subKey, valueName)
            Case "1" : Return True
            Case "0" : Return False
            Case Else : Return defaultValue
        End Select
    End Function

    ''' <summary>
    ''' Puts the tuning options that MainMenu.doTune_Click saved back into MainMenu's controls. A
    ''' value that was never saved leaves its control as it is.
    ''' </summary>
    Public Sub loadCustomSetting()
        Dim m As MainMenu = My.Forms.MainMenu
        loadCheck(m.CheckReg, "Reg")
        loadCheck(m.CheckFile, "mntTemp")
        loadCheck(m.CheckPrinter, "mntPrintJob")
        loadCheck(m.CheckOffice, "mntOffice")
        loadCheck(m.CheckAdobe, "mntAdobe")
        loadCheck(m.CheckTune, "Tune")
        Select Case checkKey("Optimize")
            Case "" : m.CheckMonitor.Checked = True
            Case "no" : m.CheckMonitor.Checked = False
        End Select
        If Registry.ReadKey("HKEY_LOCAL_MACHINE", "Software\Policies\Microsoft\Windows\WindowsUpdate\AU", "NoAutoUpdate") = "1" Then
            m.CheckWinUpdate.SelectedIndex = 2
        Else
            loadCombo(m.CheckWinUpdate, Registry.ReadKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Windows\CurrentVersion\WindowsUpdate\Auto Update", "AUOptions"), "4", "3")
        End If
        loadCombo(m.CheckWinVersion, Registry.ReadKey("HKEY_LOCAL_MACHINE", "SOFTWARE\Policies\Microsoft\Windows\WindowsUpdate", "DisableOSUpgrade"), "0", "1")
        loadCombo(m.CheckJava, Registry.ReadKey("HKEY_LOCAL_MACHINE", "Software\JavaSoft\Java Update\Policy", "EnableJavaUpdate"), "1", "0")
        loadCombo(m.CheckAdobeReader, Registry.ReadKey("HKEY_LOCAL_MACHINE", "Software\Adobe\Adobe ARM\1.0\ARM", "iCheckReader"), "3", "2", "0")
        loadCombo(m.CheckAdobeFlash, checkKey("AdobeFlash"), "1", "0")
        loadCheck(m.CheckIETemp, "mntIETemp")
        loadCheck(m.CheckFFTemp, "mntFFTemp")
        loadCheck(m.CheckGCTemp, "mntGCTemp")
        loadCheck(m.CheckIEHist, "mntIEHist")
        loadCheck(m.CheckFFHist, "mntFFHist")
        loadCheck(m.CheckGCHist, "mntGCHist")
        loadCheck(m.CheckIECookie, "mntIECookie")
        loadCheck(m.CheckFFCookie, "mntFFCookie")
        loadCheck(m.CheckGCCookie, "mntGCCookie")
        loadCheck(m.CheckIEAddon, "mntIEAddon")
        loadCheck(m.CheckFFAddon, "mntFFAddon")
        loadCheck(m.CheckGCAddon, "mntGCAddon")
        loadCheck(m.CheckiTune, "iTunes")
        loadCheck(m.CheckQuick, "QuickTime")
        loadCheck(m.CheckReal, "RealPlayer")
        loadCheck(m.CheckWMP, "WMP")
        loadCheck(m.CheckPeer1, "Peer1")
        loadCheck(m.CheckPeer2, "Peer2")
        loadCheck(m.CheckPeer3, "Peer3")
        loadCheck(m.CheckHomeL, "HomeL")
        loadCheck(m.CheckHomeP, "HomeP")
        loadCheck(m.CheckIP, "IPHelp")
        loadCheck(m.CheckWinSearch, "WinSearch")
        loadCheck(m.CheckWinDef, "WinDef")
        loadCheck(m.CheckWebClient, "WebClient")
    End Sub

    Private Sub loadCheck(ByVal c As CheckBox, ByVal valueName As String)
        Select Case checkKey(valueName)
            Case "1" : c.Checked = True
            Case "0" : c.Checked = False
        End Select
    End Sub

    ' Selects the item whose position in values matches value; no match leaves the selection.
    Private Sub loadCombo(ByVal c As ComboBox, ByVal value As String, ByVal ParamArray values() As String)
        Dim i As Integer = Array.IndexOf(values, value)
        If i >= 0 Then c.SelectedIndex = i
    End Sub
#End Region

#Region "Processes and network"
    Public Sub killProcessByName(ByVal name As String)
        Try
            For Each proc As Process In Process.GetProcessesByName(name)
                proc.Kill()
                proc.WaitForExit()
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' True while a process of that name (without ".exe") runs.
    ''' </summary>
    Public Function checkProcessByName(ByVal name As String) As Boolean
        Return Process.GetProcessesByName(name).Length > 0
    End Function

    ''' <summary>
    ''' The MAC addresses of every network adapter but loopback, up or not, as "00:1A:2B:3C:4D:5E",
    ''' joined by ",".
    ''' </summary>
    Public Function getAllMACAddress() As String
        Return String.Join(",", System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces().Select(Function(n) formatMAC(n)).Where(Function(m) m <> ""))
    End Function

    ''' <summary>
    ''' The MAC list sent to the licence server. The code shows no difference from getAllMACAddress,
    ''' so it is the same list.
    ''' </summary>
    Public Function getAllMACAddress2() As String
        Return getAllMACAddress()
    End Function

    ' The adapter's MAC as "00:1A:2B:3C:4D:5E"; "" for loopback and for adapters without a 6-byte
    ' address.
    Private Function formatMAC(ByVal n As System.Net.NetworkInformation.NetworkInterface) As String
        If n.NetworkInterfaceType = System.Net.NetworkInformation.NetworkInterfaceType.Loopback Then Return ""
        Dim b As Byte() = n.GetPhysicalAddress().GetAddressBytes()
        If b.Length <> 6 OrElse b.All(Function(x) x = 0) Then Return ""
        Return String.Join(":", b.Select(Function(x) x.ToString("X2")))
    End Function
#End Region

#Region "Start-up checks"
    ' The two flags of these helpers, as Selnerel calls them ((True, True) at start, getPrimaryMAC
    ' (False, False) when only a value is wanted): when the answer cannot be had, the first shows
    ' the user a message (for getInstallPath, the folder dialog), and the second then raises it to the
    ' caller as an exception; with both False the helper quietly returns its fallback.
    Private Sub onFailure(ByVal showMessage As Boolean, ByVal raise As Boolean, ByVal message As String)
        If showMessage Then MsgBox(message)
        If raise Then Throw New Exception(message)
    End Sub

    ''' <summary>
    ''' "tw" or "en" when the user's language is Chinese or English, else "ja" (the forms' own texts).
    ''' </summary>
    Public Function getLanguage(ByVal showMessage As Boolean, ByVal raise As Boolean) As String
        Select Case Globalization.CultureInfo.CurrentUICulture.TwoLetterISOLanguageName
            Case "zh" : Return "tw"
            Case "en" : Return "en"
            Case Else : Return "ja"
        End Select
    End Function

    ''' <summary>
    ''' The edition code: the OEM value under the settings key, "N/F" when absent.
    ''' </summary>
    Public Function getOEM(ByVal showMessage As Boolean, ByVal raise As Boolean) As String
        Return checkKey("OEM")
    End Function

    ''' <summary>
    ''' True when the program runs with administrator rights.
    ''' </summary>
    Public Function isAdmin(ByVal showMessage As Boolean, ByVal raise As Boolean) As Boolean
        Dim admin As Boolean = New System.Security.Principal.WindowsPrincipal(System.Security.Principal.WindowsIdentity.GetCurrent()).IsInRole(System.Security.Principal.WindowsBuiltInRole.Administrator)
        If Not admin Then onFailure(showMessage, raise, "管理者として実行してください。")
        Return admin
    End Function

    ''' <summary>
    ''' The install folder without a trailing "\": the folder of the running program. If that cannot
    ''' be found, FormInstError lets the user choose it.
    ''' </summary>
    Public Function getInstallPath(ByVal showMessage As Boolean, ByVal raise As Boolean) As String
        Dim path As String = ""
        Try
            path = IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location)
        Catch ex As Exception
        End Try
        If showMessage And Not IO.Directory.Exists(path) Then
            My.Forms.FormInstError.ShowDialog()
            path = My.Forms.FormInstError.folder
        End If
        If Not IO.Directory.Exists(path) Then
            onFailure(False, raise, "インストール先が見つかりません。")
            Return ""
        End If
        Return path.TrimEnd("\"c)
    End Function

    ''' <summary>
    ''' The MAC of the first working network adapter, in the form of getAllMACAddress.
    ''' </summary>
    Public Function getPrimaryMAC(ByVal showMessage As Boolean, ByVal raise As Boolean) As String
        For Each n As System.Net.NetworkInformation.NetworkInterface In System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
            If n.OperationalStatus = System.Net.NetworkInformation.OperationalStatus.Up AndAlso formatMAC(n) <> "" Then Return formatMAC(n)
        Next
        onFailure(showMessage, raise, "ネットワークアダプタのMACアドレスが取得できません。")
        Return ""
    End Function
#End Region

#Region "DPI scaling"
    ''' <summary>
    ''' 96 divided by the screen's DPI (set by Selnerel's Load). The forms that do not scale
    ''' themselves pass their controls to the helpers below, which scale the font by it, so text
    ''' keeps its 96-DPI pixel size over the fixed artwork.
    ''' </summary>
    Public dpiFactor As Double = 1

    ' The fonts made here. A control whose font is one of them, its own or inherited from a scaled
    ' group or tab, is already scaled and is left alone, so scaling twice changes nothing.
    Private scaledFonts As New HashSet(Of Font)

    Private Sub scaleFont(ByVal c As Control)
        If dpiFactor = 1 OrElse scaledFonts.Contains(c.Font) Then Return
        Dim f As New Font(c.Font.FontFamily, CSng(c.Font.Size * dpiFactor), c.Font.Style, c.Font.Unit, c.Font.GdiCharSet)
        scaledFonts.Add(f)
        c.Font = f
    End Sub

    Public Sub AutoScaleLabel(ByVal c As Label)
        scaleFont(c)
    End Sub

    Public Sub AutoScaleButton(ByVal c As Button)
        scaleFont(c)
    End Sub

    Public Sub AutoScaleCheckBox(ByVal c As CheckBox)
        scaleFont(c)
    End Sub

    Public Sub AutoScaleGroup(ByVal c As GroupBox)
        scaleFont(c)
    End Sub

    Public Sub AutoScaleLink(ByVal c As LinkLabel)
        scaleFont(c)
    End Sub

    Public Sub AutoScaleCombobox(ByVal c As ComboBox)
        scaleFont(c)
    End Sub

    Public Sub AutoScaleTab(ByVal c As TabControl)
        scaleFont(c)
    End Sub
#End Region

End Module
