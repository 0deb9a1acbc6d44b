Imports System.Net
Imports System.IO
Imports System.Text
Imports System.Management
Imports System.Security.Cryptography
Imports System.ServiceProcess


''' <summary>
''' Form that confirms a license key and then extends or converts the local license. The caller sets
''' id and key before showing it. Load asks the server how many days the key grants and records
''' which endpoint family answered in flag. The ExtendLicense button starts Timer1, whose single
''' tick applies the change and restarts the application.
''' </summary>
Public Class FormConfLic

    Public id As String
    Public key As String
    ''' <summary>
    ''' Holds "1" when the plain endpoints accepted the key and "2" when only the "Protect"
    ''' endpoints did. It stays empty when neither did, and the Timer1 tick uses it to choose which
    ''' endpoints to call again.
    ''' </summary>
    Public flag As String


    Private Sub FormConfLic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Common.AutoScaleLabel(Label1)
        Common.AutoScaleLabel(Label2)
        Common.AutoScaleButton(ExtendLicense)
        Common.AutoScaleButton(Back)

        ' WebCheckState returns "" on any network failure. Assigning "" or any other non-numeric
        ' reply to the Integer i throws, which is what moves control to the "Protect" attempt in
        ' the Catch below.
        Try
            Dim i As Integer
            i = WebCheckState(Common.getLetterOrDigit(id), Common.getLetterOrDigit(key), "")

            If Selnerel.language = "tw" Then
                Label2.Text = "正在使用　" & key & "　註冊碼" & vbCrLf & "使用期限延長" & i & "日。升級至正式版本"
            ElseIf i = "0" Then
                Label2.Text = "ライセンスキー　" & key & "　を使用し" & vbCrLf & "月額版を導入します。"
            Else
                Label2.Text = "ライセンスキー　" & key & "　を使用し" & vbCrLf & "利用期間を" & i & "日延長します。"
            End If
            ExtendLicense.Visible = True
            Label1.Visible = True
            Back.Visible = False
            flag = "1"
        Catch ex As Exception
            ' This is the second attempt, against the "Protect" endpoint variants. It runs only
            ' when the plain check threw.
            Try
                Dim i As Integer
                i = WebCheckState(Common.getLetterOrDigit(id), Common.getLetterOrDigit(key), "Protect")

                If Selnerel.language = "tw" Then
                    Label2.Text = "正在使用　" & key & "　註冊碼" & vbCrLf & "使用期限延長" & i & "日。升級至正式版本"
                ElseIf i = "0" Then
                    Label2.Text = "ライセンスキー　" & key & "　を使用し" & vbCrLf & "月額版を導入します。"
                Else
                    Label2.Text = "ライセンスキー　" & key & "　を使用し" & vbCrLf & "利用期間を" & i & "日延長します。"
                End If
                ExtendLicense.Visible = True
                Label1.Visible = True
                Back.Visible = False
                flag = "2"
            Catch ex2 As Exception
                Label2.Text = "正規のライセンスでは無いようです。" & vbCrLf & "正しいライセンスを指定してください"

                ExtendLicense.Visible = False
                Label1.Visible = False
                Back.Visible = True
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' If "C:\Program Files (x86)" exists, the result is the ProgramFiles special folder with "
    ''' (x86)" appended. Otherwise the special folder is returned unchanged.
    ''' </summary>
    Public Function getProgramFolder() As String

        If Directory.Exists("C:\Program Files (x86)") Then
            Return Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & " (x86)"
        Else
            Return Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
        End If

    End Function

    Public Function MergeLicense(ByVal id As String, _
                                ByVal pass As String, _
                                ByVal m As String, _
                                ByVal term As String, _
                                ByVal irhn As String, _
                                ByVal mode As String) As String

        ' term is the total day count computed by the Timer1 tick, for example 120 when 90 new
        ' days are added to 30 remaining.
        Dim data As String = "id=" & id & "&pass=" & pass & "&mac=" & m & "&term=" & term
        ' The irhn flag is sent only when the value is neither empty nor "N/F". The Timer1 tick
        ' forces it to "1" when the remaining days are negative.
        If irhn = "" = False And irhn = "N/F" = False Then data = data & "&irhn=1"
        Dim ret As String = ""

        Dim webReq As HttpWebRequest = Nothing
        Dim webRes As HttpWebResponse = Nothing
        Try
            ' The mode suffix picks the server script: "" gives mergeLicense.php and "Protect"
            ' gives mergeLicenseProtect.php.
            webReq = CType(WebRequest.Create( _
            "http://licensing.example/app/mergeLicense" & mode & ".php?" _
            & Uri.EscapeUriString(data)), HttpWebRequest)

            ' 10 * 60 * 1000 ms is a ten-minute timeout.
            webReq.Timeout = 10 * 60 * 1000
            ' When Selnerel.proxy is False, clearing Proxy makes the request go direct instead of
            ' through the default system proxy.
            If Selnerel.proxy = False Then
                webReq.Proxy = Nothing
            End If
            webRes = CType(webReq.GetResponse(), HttpWebResponse)
            ret = Common.getContents(webRes.GetResponseStream())

        Catch ex As System.Exception
        End Try

        ' Every failure is swallowed, so callers get "" instead of an exception. The Timer1 tick
        ' ignores this return value.
        Return ret
    End Function


    ''' <summary>
    ''' Sends id, pass and the machine address to the move script for the given mode. The Timer1
    ''' tick calls this when the key grants 0 days.
    ''' </summary>
    Public Function MoveLicense(ByVal id As String, _
                                ByVal pass As String, _
                                ByVal m As String, _
                                ByVal mode As String) As String

        Dim data As String = "id=" & id & "&pass=" & pass & "&mac=" & m
        Dim ret As String = ""

        Dim webReq As HttpWebRequest = Nothing
        Dim webRes As HttpWebResponse = Nothing
        Try
            webReq = CType(WebRequest.Create( _
            "http://licensing.example/app/moveLicense" & mode & ".php?" _
            & Uri.EscapeUriString(data)), HttpWebRequest)

            webReq.Timeout = 10 * 60 * 1000
            If Selnerel.proxy = False Then
                webReq.Proxy = Nothing
            End If
            webRes = CType(webReq.GetResponse(), HttpWebResponse)
            ret = Common.getContents(webRes.GetResponseStream())

        Catch ex As System.Exception
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Returns the server's raw reply, which callers parse as a day count, or "" when the request
    ''' fails for any reason.
    ''' </summary>
    Public Function WebCheckState(ByVal id As String, ByVal pass As String, ByVal mode As String) As String
        Dim data As String = "id=" & id & "&pass=" & pass
        Dim ret As String = ""
        Dim webReq As HttpWebRequest = Nothing
        Dim webRes As HttpWebResponse = Nothing

        Try
            webReq = CType(WebRequest.Create("http://licensing.example/app/checkTerm" & mode & ".php?" + Uri.EscapeUriString(data)), HttpWebRequest)
            webReq.Timeout = 10 * 60 * 1000
            If Selnerel.proxy = False Then webReq.Proxy = Nothing
            webRes = CType(webReq.GetResponse(), HttpWebResponse)
            ret = Common.getContents(webRes.GetResponseStream())

        Catch ex As System.Exception

        End Try
        Return ret

    End Function

    ''' <summary>
    ''' Returns the server's reply for the account, which the Timer1 tick compares against fixed
    ''' codes to choose an OEM setting. It returns "" on failure, which falls to Case Else.
    ''' </summary>
    Public Function checkParent(ByVal id As String) As String

        Dim data As String = "id=" & id
        Dim ret As String = ""

        Dim webReq As HttpWebRequest = Nothing
        Dim webRes As HttpWebResponse = Nothing
        Try
            webReq = CType(WebRequest.Create( _
            "http://licensing.example/app/checkParent.php?" _
            & Uri.EscapeUriString(data)), HttpWebRequest)

            webReq.Timeout = 10 * 60 * 1000
            If Selnerel.proxy = False Then
                webReq.Proxy = Nothing
            End If
            webRes = CType(webReq.GetResponse(), HttpWebResponse)
            ret = Common.getContents(webRes.GetResponseStream())

        Catch ex As System.Exception

        End Try

        Return ret
    End Function

    Private Sub Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Back.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' This only moves PictureBox1 into view and enables Timer1. The slow server work runs later in
    ''' the tick.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtendLicense.Click

        PictureBox1.Location = New Point(149, 74)
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is disabled first so the license update runs exactly once per click.
        Timer1.Enabled = False
        ' Reads the stored IRHN setting, which MergeLicense later receives as its irhn argument.
        Dim conf As String = Common.checkKey("IRHN")
        Dim dataint As Integer = 0

        ' An empty server address means the update cannot proceed, and the Else branch starts
        ' repair.exe instead.
        If Selnerel.serverMAC <> "" Then

            If flag = "1" Then
                Dim rest As String
                ' The key is checked again here rather than reusing the value shown in Load.
                ' CInt(rest) below throws if this reply is not numeric.
                rest = WebCheckState(Common.getLetterOrDigit(id), Common.getLetterOrDigit(key), "")
                Dim parent As String
                parent = checkParent(Common.getLetterOrDigit(id))
                ' Each known parent code writes its own OEM DWORD value; 13 is not used. The first
                ' ten codes also refresh an icon file in the install path. Any other reply,
                ' including "", writes 0.
                Select Case parent

                    Case "i85xpswr"
                        Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "OEM", "REG_DWORD", "1")
                        Common.updateFile(Selnerel.installPath, "nln.ico")
                    Case "i22utc6w"
                        Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "OEM", "REG_DWORD", "2")
                        Common.updateFile(Selnerel.installPath, "sksk.ico")
                    Case "4gtbg4t"
                        Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "OEM", "REG_DWORD", "3")
                        Common.updateFile(Selnerel.installPath, "sb.ico")
                    Case "cs8zfyg"
                        Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "OEM", "REG_DWORD", "4")
                        Common.updateFile(Selnerel.installPath, "kaisoku.ico")
                    Case "632hf6yp"
                        Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "OEM", "REG_DWORD", "5")
                        Common.updateFile(Selnerel.installPath, "se.ico")
                    Case "ik6ptgfv"
                        Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "OEM", "REG_DWORD", "6")
                        Common.updateFile(Selnerel.installPath, "kt.ico")
                    Case "yats7vm"
                        Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "OEM", "REG_DWORD", "7")
                        Common.updateFile(Selnerel.installPath, "sso.ico")
                    Case "42tua6vf"
                        Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "OEM", "REG_DWORD", "8")
                        Common.updateFile(Selnerel.installPath, "rs.ico")
                    Case "d7vhzs2c"
                        Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "OEM", "REG_DWORD", "9")
                        Common.updateFile(Selnerel.installPath, "gt.ico")
                    Case "4h3mp7nh"
                        Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "OEM", "REG_DWORD", "10")
                        Common.updateFile(Selnerel.installPath, "rdx.ico")
                    Case "e5ptz26d"
                        Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "OEM", "REG_DWORD", "11")
                    Case "pzubpbkp"
                        Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "OEM", "REG_DWORD", "12")
                    Case "ueu647hz"
                        Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "OEM", "REG_DWORD", "14")
                    Case "j68arp7m"
                        Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "OEM", "REG_DWORD", "15")
                    Case "vadps8c8"
                        Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "OEM", "REG_DWORD", "16")

                    Case Else
                        Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "OEM", "REG_DWORD", "0")
                End Select

                ' Assigning 0 to the Text property stores "0", so the CInt calls below do not fail
                ' on an empty label.
                If MainMenu.restDay.Text = "" Then
                    MainMenu.restDay.Text = 0
                End If
                ' With negative remaining days, for example -5 with 90 granted, the total is just
                ' 90 and conf becomes "1". With 30 remaining the total is 120.
                If CInt(MainMenu.restDay.Text) < 0 Then
                    dataint = CInt(rest)
                    conf = "1"
                Else
                    dataint = CInt(rest) + CInt(MainMenu.restDay.Text)
                End If

                ' A nonzero grant is merged with the computed total. A 0-day grant moves the
                ' license and rewrites Account.txt instead.
                If rest = "0" = False Then
                    MergeLicense(Common.getLetterOrDigit(id), Common.getLetterOrDigit(key), Selnerel.serverMAC, CStr(dataint), conf, "")
                Else
                    MoveLicense(Common.getLetterOrDigit(id), Common.getLetterOrDigit(key), Selnerel.serverMAC, "")
                    Try
                        ' The old file is deleted first so the writer below creates a fresh
                        ' Shift-JIS file holding the user ID and key.
                        System.IO.File.Delete(Selnerel.installPath & "\Account.txt")
                    Catch ex As Exception
                        MsgBox(Selnerel.installPath & "\Account.txtが削除できません。")
                    End Try
                    Try
                        Dim sw As New System.IO.StreamWriter(Selnerel.installPath & "\Account.txt", False, System.Text.Encoding.GetEncoding("shift_jis"))

                        sw.Write("UserID  :" & id & vbCrLf)
                        sw.Write("Tune License:" & key & vbCrLf)

                        sw.Close()
                    Catch ex As Exception

                    End Try

                End If

            ElseIf flag = "2" Then
                ' This mirrors the flag "1" path against the "Protect" endpoints. It uses
                ' restDay2, skips the OEM step and does not rewrite Account.txt.
                Dim rest2 As String
                rest2 = WebCheckState(Common.getLetterOrDigit(id), Common.getLetterOrDigit(key), "Protect")

                If MainMenu.restDay2.Text = "" Then
                    MainMenu.restDay2.Text = 0
                End If
                If CInt(MainMenu.restDay2.Text) < 0 Then
                    dataint = CInt(rest2)
                    conf = "1"
                Else
                    dataint = CInt(rest2) + CInt(MainMenu.restDay2.Text)
                End If


                If rest2 = "0" = False Then
                    MergeLicense(Common.getLetterOrDigit(id), Common.getLetterOrDigit(key), Selnerel.serverMAC, CStr(dataint), conf, "Protect")
                Else

                    MoveLicense(Common.getLetterOrDigit(id), Common.getLetterOrDigit(key), Selnerel.serverMAC, "Protect")
                End If
            End If

            MsgBox("ライセンスの更新が完了しました。再起動します")

            Dim inst As String
            ' Deletes the "inst" entry under the WindowsUpdate folder of the program folder chosen
            ' by getProgramFolder.
            inst = getProgramFolder() & "\WindowsUpdate"
            Common.deleteFile(inst, "inst")

            MainMenu.closeLic()
            ' MainMenu is updated with the new total before the restart.
            MainMenu.restDay.Text = dataint
            MainMenu.InfoTuneDay.Text = "残り" & dataint & "日"
            MainMenu.EXP.Text = MainMenu.InfoTuneDay.Text

            Application.Restart()
        Else

            MsgBox("ライセンスの延長に失敗しました" & vbCrLf & "所定のインストーラーを使ってインストール作業を行ってください")
            ' Without a server address, the installed repair.exe is started and this application
            ' exits.
            System.Diagnostics.Process.Start(Selnerel.installPath & "\repair.exe")
            Application.Exit()
        End If
    End Sub

End Class
