' Applies and reverts a fixed set of Windows registry and service settings, and fetches per-id
' text from a web endpoint. Tune walks the rows of the Form_Master.Master grid and writes each
' row's value for the selected OS into the registry location held in columns 2 to 5, then records
' it in column 6. Detune writes column 7 back, or deletes the value when column 7 holds "N/F".
' Both rewrite the SharedSection part of the SubSystems "Windows" value: Tune saves the prior
' setting under the program's own key and Detune reads it back through Common.checkKey, so a
' restore needs an earlier Tune. The four get functions share one HTTP GET pattern that returns an
' empty string on any failure.
Imports System.Net

Partial Public Class MainMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Work is split across two Try blocks with empty Catch clauses. A throw inside the first block
    ''' skips the rest of that block, but the service block after it still runs.
    ''' </summary>
    Sub Tune()
        Try
            Dim optOutNames As String()
            Dim num As Integer = 1
            Dim Txt As String = ""
            Dim txt2 As String
            Dim windowsOnAt As Integer
            Dim tunedValue As String
            Dim applyRow As Boolean

            'レジストリ変更
            optOutNames = Mod_Master.getConf(Selnerel.info.OSText)
            For i As Integer = 0 To Form_Master.Master.RowCount - 1
                applyRow = True
                For Each optOutName As String In optOutNames
                    If (CStr(Form_Master.Master.Item(1, i).Value) = optOutName) Then
                        applyRow = False
                    End If
                Next
                If (applyRow = True) Then
                    ' The column is 8 plus the OS list selection, so SelectedIndex 2 reads column
                    ' 10. "N/U" marks a setting not used for that OS, so nothing is written and
                    ' column 6 keeps its old value.
                    tunedValue = Form_Master.Master.Item(8 + Selnerel.OSList.SelectedIndex, i).Value
                    Try
                        If (tunedValue <> "N/U") Then
                            Call Registry.WriteKey(Form_Master.Master.Item(2, i).Value, Form_Master.Master.Item(3, i).Value, Form_Master.Master.Item(4, i).Value, Form_Master.Master.Item(5, i).Value, tunedValue)
                            ' Column 6 is updated only after WriteKey returns. If the write
                            ' throws, the row still looks untouched when Detune compares columns 6
                            ' and 7.
                            Form_Master.Master.Item(6, i).Value = tunedValue
                        End If
                    Catch ex As Exception
                        If (CStr(Form_Master.Master.Item(1, i).Value) <> "USBポーリング間隔変更") Then
                        End If
                    End Try
                End If
                ' A 33 ms pause per row means a 100-row grid adds about 3.3 seconds.
                System.Threading.Thread.Sleep(33)
                ' num counts consecutive rows that share a column 1 name and resets to 1 when the
                ' name changes. For example, names A, A, B give 1, 2, 1.
                txt2 = Form_Master.Master.Item(1, i).Value
                If (txt2 = Txt) Then
                    num = num + 1
                Else
                    num = 1
                End If
                Txt = txt2
            Next

            'CSRSS変更
            Dim windowsValue As String
            Dim sharedSectionStart As Integer
            Dim dataAfterValue As String,
            dataBeforeValue As String,
            sharedSection As String,
            newWindowsValue As String

            ' The code expects the returned string to contain both markers. If "Windows
            ' SharedSection=" is absent, IndexOf gives -1 and sharedSectionStart becomes 21.
            windowsValue = Registry.ReadKey("HKEY_LOCAL_MACHINE", "SYSTEM\CurrentControlSet\Control\Session Manager\SubSystems", "Windows")
            ' 22 is the length of "Windows SharedSection=", so sharedSectionStart points at the first character
            ' of the value after the equals sign.
            sharedSectionStart = windowsValue.IndexOf("Windows SharedSection=") + 22
            windowsOnAt = windowsValue.IndexOf("Windows=On")
            ' The value is cut into three parts: the prefix up to and including the equals sign,
            ' the trimmed settings, and the tail starting at "Windows=On".
            dataBeforeValue = windowsValue.Substring(0, sharedSectionStart)
            ' The value runs up to "Windows=On". If that marker is missing, windowsOnAt is -1, Substring
            ' throws, and the outer Catch skips every fixed write below as well.
            sharedSection = Trim(windowsValue.Substring(sharedSectionStart, windowsOnAt - sharedSectionStart))
            dataAfterValue = windowsValue.Substring(windowsOnAt)
            ' The current value is copied to the program's own key for Detune, unless it is already
            ' the tuned value written below, so a second run keeps the saved original.
            If (sharedSection <> "2048,20480,1024") Then
                Call Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "SharedSection", "REG_SZ", sharedSection)
            End If
            ' For example, "...SharedSection=1024,3072,512 Windows=On..." becomes the prefix, then
            ' "2048,20480,1024", then one space, then "Windows=On...". The space restores the
            ' separator that Trim removed.
            newWindowsValue = dataBeforeValue + "2048,20480,1024" + " " + dataAfterValue

            ' Unlike WriteKey, no type argument is passed here; only the hive, path, name and new
            ' string are supplied.
            Call Registry.WriteKeyWithSameType("HKEY_LOCAL_MACHINE", "SYSTEM\CurrentControlSet\Control\Session Manager\SubSystems", "Windows", newWindowsValue)

            ' These fixed writes run on every Tune, whatever the grid holds. Detune deletes the
            ' three LanmanWorkstation values and the three Explorer policy values, but it does not
            ' touch HungAppTimeout, UserFilter, ShowStartSearchBand or the prefetch values.
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "SYSTEM\CurrentControlSet\services\LanmanWorkstation\Parameters", "IRPStackSize", "REG_DWORD", "30")
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "SYSTEM\CurrentControlSet\services\LanmanWorkstation\Parameters", "MaxMpxCt", "REG_DWORD", "255")
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "SYSTEM\CurrentControlSet\services\LanmanWorkstation\Parameters", "MaxWorkItems", "REG_DWORD", "1024")
            Registry.WriteKey("HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "LinkResolveIgnoreLinkInfo", "REG_DWORD", "1")
            Registry.WriteKey("HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoResolveSearch", "REG_DWORD", "1")
            Registry.WriteKey("HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoResolveTrack", "REG_DWORD", "1")
            Registry.WriteKey("HKEY_CURRENT_USER", "Control Panel\Desktop", "HungAppTimeout", "REG_SZ", "30000")
            ' The REG_BINARY data is passed as one string of space-separated hex byte pairs.
            Registry.WriteKey("HKEY_CURRENT_USER", "Software\Microsoft\Internet Explorer\BrowserEmulation\ClearableListData", "UserFilter", "REG_BINARY", "41 1f 00 00 53 08 ad ba 01 00 00 00 2e 00 00 00 01 00 00 00 01 00 00 00 0c 00 00 00 72 94 75 02 43 51 cd 01 01 00 00 00 08 00 75 00 6e 00 65 00 78 00 74 00 2e 00 6a 00 70 00")

            'XPデスクトップ検索
            If (Selnerel.info.OSText = "XP") Then
                Call Registry.WriteKey("HKEY_CURRENT_USER", "Software\Microsoft\Windows Desktop Search\DS", "ShowStartSearchBand", "REG_DWORD", "0")
            End If

            'キャッシュ削除
            If (Selnerel.id = "pw4xntjk" Or Selnerel.parentID = "88iyhy7n" Or Selnerel.parentID = "inc123") Then
                Registry.WriteKey("HKEY_LOCAL_MACHINE", "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management\PrefetchParameters", "EnablePrefetcher", "REG_DWORD", "0")
                Registry.WriteKey("HKEY_LOCAL_MACHINE", "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management\PrefetchParameters", "EnableSuperfetch", "REG_DWORD", "0")
            End If
        Catch ex As Exception
        End Try

        'サービス無効
        Try
            ' All disable calls share one Try, so a throw from any of them skips every call after
            ' it.
            disableService("Windows CardSpace")
            disableService("Error Reporting Service")
            If (Selnerel.info.OSText = "XP") Then
                disableService("Alerter")
                disableService("ClipBook")
                disableService("Help and Support")
                disableService("Indexing Service")

                'インデックス無効
                Try
                    Dim FilePath As String
                    ' The search index database is deleted inside its own Try, so a missing or
                    ' locked file is ignored.
                    FilePath = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\Microsoft\Search\Data\Applications\Windows\Windows.edb"
                    IO.File.Delete(FilePath)
                Catch ex As Exception
                End Try
            Else
                disableService("Certificate Propagation")
                disableService("ReadyBoost")
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The grid loop and the fixed deletions are not wrapped in a Try. An exception there reaches
    ''' the caller, and the SharedSection restore and service steps do not run.
    ''' </summary>
    Sub Detune()
        Dim num As Integer = 1
        Dim Txt As String = ""

        'レジストリ変更
        For i As Integer = 0 To Form_Master.Master.RowCount - 1
            ' "N/U" rows are skipped entirely, and column 6 keeps whatever value it had.
            If (CStr(Form_Master.Master.Item(7, i).Value) <> "N/U") Then
                ' The registry is touched only when the current value in column 6 differs from the
                ' original in column 7.
                If (CStr(Form_Master.Master.Item(6, i).Value) <> CStr(Form_Master.Master.Item(7, i).Value)) Then
                    ' "N/F" in column 7 means the value did not exist before tuning, so it is
                    ' deleted instead of rewritten.
                    If (CStr(Form_Master.Master.Item(7, i).Value) <> "N/F") Then
                        Call Registry.WriteKey(Form_Master.Master.Item(2, i).Value, Form_Master.Master.Item(3, i).Value, Form_Master.Master.Item(4, i).Value, Form_Master.Master.Item(5, i).Value, Form_Master.Master.Item(7, i).Value)
                    Else
                        Call Registry.DeleteValue(Form_Master.Master.Item(2, i).Value, Form_Master.Master.Item(3, i).Value, Form_Master.Master.Item(4, i).Value)
                    End If
                End If
                ' Column 6 is set to column 7 even when no write was needed, so after Detune the
                ' grid shows the original value in every used row.
                Form_Master.Master.Item(6, i).Value = Form_Master.Master.Item(7, i).Value
            End If
            System.Threading.Thread.Sleep(33)
            Dim txt2 As String = Form_Master.Master.Item(1, i).Value
            If (txt2 = Txt) Then
                num = num + 1
            Else
                num = 1
            End If
            Txt = txt2
        Next

        ' These values are removed rather than restored to any earlier value.
        Registry.DeleteValue("HKEY_LOCAL_MACHINE", "SYSTEM\CurrentControlSet\services\LanmanWorkstation\Parameters", "IRPStackSize")
        Registry.DeleteValue("HKEY_LOCAL_MACHINE", "SYSTEM\CurrentControlSet\services\LanmanWorkstation\Parameters", "MaxMpxCt")
        Registry.DeleteValue("HKEY_LOCAL_MACHINE", "SYSTEM\CurrentControlSet\services\LanmanWorkstation\Parameters", "MaxWorkItems")
        Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "LinkResolveIgnoreLinkInfo")
        Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoResolveSearch")
        Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoResolveTrack")

        Try
            'CSRSS変更
            Dim windowsValue As String
            Dim sharedSectionStart As Integer, windowsOnAt As Integer
            Dim dataAfterValue As String,
                dataBeforeValue As String,
                sharedSection As String,
                newWindowsValue As String

            windowsValue = Registry.ReadKey("HKEY_LOCAL_MACHINE", "SYSTEM\CurrentControlSet\Control\Session Manager\SubSystems", "Windows")
            sharedSectionStart = windowsValue.IndexOf("Windows SharedSection=") + 22
            windowsOnAt = windowsValue.IndexOf("Windows=On")
            dataBeforeValue = windowsValue.Substring(0, sharedSectionStart)
            sharedSection = Trim(windowsValue.Substring(sharedSectionStart, windowsOnAt - sharedSectionStart))
            dataAfterValue = windowsValue.Substring(windowsOnAt)
            ' "N/F" from checkKey means no SharedSection was saved. In that case the Windows value
            ' is left as it is, including any tuned setting.
            If (Common.checkKey("SharedSection") <> "N/F") Then
                newWindowsValue = dataBeforeValue + Common.checkKey("SharedSection") + " " + dataAfterValue
                Registry.WriteKeyWithSameType("HKEY_LOCAL_MACHINE", "SYSTEM\CurrentControlSet\Control\Session Manager\SubSystems", "Windows", newWindowsValue)
            End If
        Catch ex As Exception
        End Try

        Try
            'サービス有効
            Common.enableService("WebClient")
            Common.enableService("Windows CardSpace")
            Common.enableService("Error Reporting Service")
            Common.enableService("TCP/IP NetBIOS Helper")
            If (Selnerel.info.OSText = "XP") Then
                Common.enableService("Alerter")
                Common.enableService("ClipBook")
                Common.enableService("Help and Support")
                Common.enableService("Indexing Service")
            Else
                Common.enableService("Certificate Propagation")
                Common.enableService("ReadyBoost")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub doRemove_Click(sender As System.Object, e As System.EventArgs) Handles doRemove.Click
        ' The removal tool's download address is handed to the shell, which opens it with the
        ' default handler.
        Process.Start("http://tuneup.example/app/download/RemoveSelnerel.exe")
    End Sub

    ''' <summary>
    ''' Sends the id as an unencoded query parameter and returns the trimmed response body. The
    ''' timeout is 600000 ms, or ten minutes. When Selnerel.proxy is False, setting Proxy to Nothing
    ''' sends the request directly, without any proxy. Any exception jumps to ERROR_ and returns "",
    ''' including a timeout, a DNS failure or an HTTP error status, which GetResponse raises as a
    ''' WebException.
    ''' </summary>
    Public Function getInterface(id As String) As String
        Dim req As HttpWebRequest = Nothing
        Dim res As HttpWebResponse = Nothing
        Dim res_str As String
        Dim contents As String = ""

        Try
            req = HttpWebRequest.Create("http://tuneup.example/app/getInterface.php?id=" + id)
            req.Timeout = 600000 '600秒
            If (Selnerel.proxy = False) Then
                req.Proxy = Nothing
            End If
            res = req.GetResponse()
            contents = Trim(Common.getContents(res.GetResponseStream()))
            res_str = contents

        Catch ex As Exception
            GoTo ERROR_
        End Try

        Return res_str

ERROR_:
        Return ""
    End Function
    ''' <summary>
    ''' Same request and error pattern as getInterface, sent to the mail-address endpoint.
    ''' </summary>
    Public Function getMail(id As String) As String
        Dim req As HttpWebRequest = Nothing
        Dim res As HttpWebResponse = Nothing
        Dim res_str As String
        Dim contents As String = ""

        Try
            req = HttpWebRequest.Create("http://tuneup.example/app/getMailaddress.php?id=" + id)
            req.Timeout = 600000 '600秒
            If (Selnerel.proxy = False) Then
                req.Proxy = Nothing
            End If
            res = req.GetResponse()
            contents = Trim(Common.getContents(res.GetResponseStream()))
            res_str = contents

        Catch ex As Exception
            GoTo ERROR_
        End Try

        Return res_str

ERROR_:
        Return ""
    End Function
    ''' <summary>
    ''' Same request and error pattern as getInterface, sent to the telephone endpoint.
    ''' </summary>
    Public Function getTel(id As String) As String
        Dim req As HttpWebRequest = Nothing
        Dim res As HttpWebResponse = Nothing
        Dim res_str As String
        Dim contents As String = ""

        Try
            req = HttpWebRequest.Create("http://tuneup.example/app/getTel.php?id=" + id)
            req.Timeout = 600000 '600秒
            If (Selnerel.proxy = False) Then
                req.Proxy = Nothing
            End If
            res = req.GetResponse()
            contents = Trim(Common.getContents(res.GetResponseStream()))
            res_str = contents

        Catch ex As Exception
            GoTo ERROR_
        End Try

        Return res_str

ERROR_:
        Return ""
    End Function

    ''' <summary>
    ''' Same pattern as getInterface, but Selnerel.mac is also sent as a second, unencoded "mac"
    ''' query parameter.
    ''' </summary>
    Public Function getUTM(id As String) As String
        Dim req As HttpWebRequest = Nothing
        Dim res As HttpWebResponse = Nothing
        Dim res_str As String
        Dim contents As String = ""

        Try
            req = HttpWebRequest.Create("http://tuneup.example/app/getUTM.php?id=" + id + "&mac=" + Selnerel.mac)
            req.Timeout = 600000 '600秒
            If (Selnerel.proxy = False) Then
                req.Proxy = Nothing
            End If
            res = req.GetResponse()
            contents = Trim(Common.getContents(res.GetResponseStream()))
            res_str = contents

        Catch ex As Exception
            GoTo ERROR_
        End Try

        Return res_str

ERROR_:
        Return ""
    End Function

End Class
