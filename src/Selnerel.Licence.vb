' Parses a tune licence record and a protect licence record, each passed in as a comma-separated
' string, and shows their state on this form and on MainMenu. It returns the oem code found in the
' records. assign first reads both records and applies layout for particular oem codes and ids.
' When an expiry reads 0000-00-00 it runs first-time activation through the Confirm dialog and the
' web activation calls; otherwise it computes the days left from a server date or the local clock,
' and writes each record back encrypted with the server MAC through Common.saveFile. Results go
' into shared members such as inst1, inst2, type1, type2, licType, licType2, validTune and
' validProtect. saveCnt picks the header image, and command-line switches decide whether MainMenu
' opens in place of this form.
Imports System
Imports System.IO
Imports System.IO.Directory
Imports System.IO.File
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Management
Imports System.Security.Cryptography
Imports System.Object
Imports Microsoft.Win32

Partial Public Class Selnerel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' rest1 carries the tune record and rest2 the protect record, with up to eight fields each:
    ''' instance key, server MAC, user id, expiry, second expiry, type, oem and assembly date.
    ''' target is the location given to Common.saveFile. No return type is declared, so the function
    ''' returns Object, holding the local oem string.
    ''' </summary>
    Function assign(ByVal rest1 As String, ByVal rest2 As String, ByVal target As String)
        ' restDay and restDay2 stay 0 unless an expiry date is actually parsed. A perpetual,
        ' monthly or absent licence therefore counts as having no days left in the command-line
        ' checks at the end.
        Dim restDay, restDay2 As Integer
        restDay = 0
        restDay2 = 0
        Dim serverMAC As String
        serverMAC = ""
        Dim ExpirationDate, ProtectExpiration, ProtectExpiration2 As String
        Dim oem As String
        oem = ""
        Dim ExpirationDate2 As String
        ExpirationDate2 = ""
        ExpirationDate = ""
        ProtectExpiration = ""
        ProtectExpiration2 = ""
        Dim dtAssembly As String
        dtAssembly = ""
        ' saveCnt tracks which licences are valid: 0 for none, 1 for tune only, 2 for protect only
        ' and 3 for both. The header image is chosen from it when no oem code matches.
        Dim saveCnt As Integer
        saveCnt = 0
        ' Seven commas is the eight-field record with every field empty, so it is handled like no
        ' record at all. Fields are cut with Split(","), so no field value can itself contain a
        ' comma.
        If rest1 <> "" And rest1 <> ",,,,,,," Then
            Dim tmp() As String = rest1.Split(",")
            ' An empty first field blanks rest1, and every later rest1 test then skips the tune
            ' record. Fields 1 to 4 are read outside any Try, so a non-empty record with fewer
            ' than five fields throws out of assign. A missing field 5, 6 or 7 only raises a
            ' message box and keeps the default.
            If tmp(0) <> "" Then
                inst1 = tmp(0)
                serverMAC = tmp(1)
                id = tmp(2)
                UserID.Text = id
                ExpirationDate = tmp(3)
                ExpirationDate2 = tmp(4)
                Try
                    type1 = tmp(5)
                    ' type is filled only from the tune record; the Type registry value written
                    ' later comes from it, never from type2.
                    type = type1
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
                Try
                    oem = tmp(6)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
                Try
                    dtAssembly = tmp(7)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            Else
                rest1 = ""
            End If
        End If
        ' The protect record replaces serverMAC and id only with non-empty values, and it fills
        ' UserID only if the tune record left it blank. When the two ids differ, this form keeps
        ' the tune id and MainMenu gets the protect id.
        If rest2 <> "" And rest2 <> ",,,,,,," Then
            Dim tmp2() As String = rest2.Split(",")
            If tmp2(0) <> "" Then
                inst2 = tmp2(0)
                If tmp2(1) <> "" Then
                    serverMAC = tmp2(1)
                End If
                If tmp2(2) <> "" Then
                    id = tmp2(2)
                End If
                If UserID.Text = "" Then
                    UserID.Text = id
                End If
                ' The protect expiry fields are taken as they stand, even when empty. An empty
                ' expiry later fails the day computation and ends the program.
                ProtectExpiration = tmp2(3)
                ProtectExpiration2 = tmp2(4)
                Try
                    type2 = tmp2(5)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
                Try
                    ' Whenever the protect record has a seventh field, it replaces the tune
                    ' record's oem, even with an empty string.
                    oem = tmp2(6)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

                Try
                    dtAssembly = tmp2(7)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            Else
                rest2 = ""
            End If
        End If
        ' The merged MAC is copied to the form's member before any activation reply can change the
        ' local variable. Later encryption uses the local variable, not this member.
        Me.serverMAC = serverMAC
        MainMenu.UserID.Text = id
        MainMenu.InfoMAC.Text = serverMAC
        MainMenu.InfoTuneKey.Text = inst1
        MainMenu.InfoProtectKey.Text = inst2
        MainMenu.LabelParent.Text = oem
        ' getName is asked for a display name only when an oem code is present.
        If oem <> "" Then
            MainMenu.ParentID.Text = getName()
        End If
        ' These oem codes jump straight to L0 and skip both the shortcut setup and the id-based
        ' layout changes.
        If oem = "gbfijhn" Or _
            oem = "3zdhyues" Or _
            oem = "ef4ugh76" Then
            GoTo L0
        End If
        If oem = "t8injff" Or _
            oem = "pt4f3sg4" Then
            GoTo L0
        End If
        ' For this oem code, shortcuts to Selnerel.exe in installPath are made on the desktop and
        ' in a Selnerel folder under the all-users Programs folder. IEShortCut is set to 1 only
        ' after both saves succeed, so a failure part-way leaves it unset and the setup runs again
        ' on the next call.
        If oem = "74m6hk5j" Then
            If Common.checkKey("IEShortCut") = "1" Then
            Else
                Dim ws_shell, lnk_ie
                Dim urlfile, fldr_desktop
                ws_shell = CreateObject("Wscript.Shell")
                fldr_desktop = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)

                lnk_ie = ws_shell.CreateShortcut(fldr_desktop & "\SELNEREL-TUNE.lnk")
                Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "OEM", "REG_DWORD", "0")
                lnk_ie.TargetPath = installPath & "\Selnerel.exe"
                lnk_ie.WorkingDirectory = installPath
                lnk_ie.Save
                Dim commonProgramsPath As String
                ' The Programs path is read from the Explorer Shell Folders registry key. The
                ' subfolder is created when missing so the shortcut save has a directory to write
                ' into.
                commonProgramsPath = Registry.ReadKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "Common Programs")
                commonProgramsPath = commonProgramsPath & "\Selnerel"
                If Not System.IO.Directory.Exists(commonProgramsPath) Then
                    System.IO.Directory.CreateDirectory(commonProgramsPath)
                End If
                urlfile = ws_shell.CreateShortcut(commonProgramsPath & "\Selnerel.lnk")
                urlfile.TargetPath = installPath & "\Selnerel.exe"
                urlfile.WorkingDirectory = installPath
                urlfile.Save
                Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "IEShortCut", "REG_DWORD", "1")
            End If
            GoTo L0
        End If

        ' These ids or oem codes hide the user-id label and field and two MainMenu groups. They
        ' then move GroupBox4 and GroupBox5 to the top row so no gap is left.
        If id = "nijyb3bw" Or oem = "nijyb3bw" Or _
            id = "pu54wexb" Or oem = "pu54wexb" Then
            Label6.Visible = False
            UserID.Visible = False
            MainMenu.GroupBox8.Visible = False
            MainMenu.GroupBox12.Visible = False
            MainMenu.GroupBox4.Location = New System.Drawing.Point(329, 6)
            MainMenu.GroupBox5.Location = New System.Drawing.Point(5, 6)
        ElseIf id = "mjrwv78e" Then
            Me.Text = "SELNEREL-TUNE  mod-v10"
            MainMenu.Text = "SELNEREL-TUNE  mod-v10"
            UserID.Visible = False
            Label6.Visible = False
            MainMenu.GroupBox8.Visible = True
            MainMenu.GroupBox12.Visible = False
            MainMenu.GroupBox4.Location = New System.Drawing.Point(329, 6)
            MainMenu.GroupBox5.Location = New System.Drawing.Point(5, 6)
        End If
L0:
        If oem = "mjrwv78e" Then
            MainMenu.Text = "SELNEREL-TUNE  mod-v10"
        End If

        ' Both licence flags are cleared on every call and raised again only by the checks below,
        ' so a value from an earlier call does not carry over.
        licType = 0
        licType2 = 0
        ' The edition note is chosen in priority order. A tune type of 1 or 2 marks a trial even
        ' if the protect type is monthly. Type 4 or 5 in either record marks the monthly edition
        ' and hides GroupBox4. Anything else, including two empty types, shows the product
        ' edition.
        Try
            If type1 = "1" Or type1 = "2" Then
                MainMenu.Note.Text = "試用版"
            ElseIf type1 = "4" Or type2 = "4" Then
                MainMenu.Note.Text = "月額版"
                MainMenu.GroupBox4.Visible = False
            ElseIf type1 = "5" Or type2 = "5" Then
                MainMenu.Note.Text = "月額版"
                MainMenu.GroupBox4.Visible = False
            Else
                MainMenu.Note.Text = "製品版"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
L1:

        Dim MAC As String = getPrimaryMAC(False, False)

        ' An empty serverMAC means neither record supplied one. All licence display is then
        ' skipped, and only the IRHN check in the final Else branch runs.
        If serverMAC <> "" Then
            If rest1 <> "" And rest1 <> ",,,,,,," Then
                Try
                    ' The tune record is written back at once, encrypted with serverMAC as the
                    ' key, before any activation can change it. Write errors are swallowed so that
                    ' the display still goes ahead.
                    Common.saveFile(target, "inst", inst1)
                    Common.saveFile(target, "rest", EncryptString(rest1, serverMAC))
                Catch ex As Exception
                End Try
                ' A second expiry of -1 marks a perpetual licence: licType is set directly and
                ' restDay is never computed. The same holds for the two monthly branches that
                ' follow.
                If ExpirationDate2 = "-1" Then
                    TuneDate.Text = "永年版"
                    TuneDay.Text = ""
                    MainMenu.EXP.Text = "永年版"
                    licType = 1
                ElseIf type1 = "5" Then
                    TuneDate.Text = "月額版"
                    TuneDay.Text = ""
                    TuneState.Text = "無効"
                    MainMenu.EXP.Text = "月額版"
                    MainMenu.InfoTuneDay.Text = "月額版"
                    MainMenu.InfoTuneState.Text = "無効"
                    Label24.Visible = False
                    Label25.Visible = False
                    MainMenu.Label121.Visible = False
                    MainMenu.Label123.Visible = False
                    licType = 1

                    Label8.Visible = False
                    Panel5.Enabled = False
                ElseIf type1 = "4" Then
                    TuneDate.Text = "月額版"
                    TuneDay.Text = ""
                    TuneState.Text = "有効"
                    MainMenu.EXP.Text = "月額版"
                    MainMenu.InfoTuneDay.Text = "月額版"
                    MainMenu.InfoTuneState.Text = "有効"
                    Label24.Visible = False
                    Label25.Visible = False

                    MainMenu.Label121.Visible = False
                    MainMenu.Label123.Visible = False

                    licType = 1

                    Label8.Visible = False
                    validTune = True
                    saveCnt = 1
                    Try
                        If ExpirationDate = "0000-00-00" Then
                            ' Submit is relabelled as No and Cancel as Yes. Activation runs only
                            ' when ShowDialog returns OK, so the DialogResult each button carries
                            ' decides the outcome.
                            Confirm.Message.Text = "高速化機構の利用を開始しますか？" & vbNewLine & _
                            "「はい」をクリックすると本体が起動します" & vbNewLine & _
                            "「いいえ」をクリックすれば利用期限は減りません"
                            Confirm.nextItem.Text = ""
                            Confirm.Submit.Text = "いいえ"
                            Confirm.Cancel.Text = "はい"
                            Confirm.Cancel.Visible = True
                            If Confirm.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                                ' The OS text decides which instruction panel replaces Panel4.
                                ' Vista comes first, then 7 or 8 matched through the "7(" and "8("
                                ' substrings, and any other text shows Panel8.
                                Panel4.Visible = False
                                If info.OSText.Contains("Vista") = True Then
                                    Panel9.Visible = True
                                    Panel9.Location = New System.Drawing.Point(3, 3)

                                ElseIf info.OSText.Contains("7(") = True Or info.OSText.Contains("8(") = True Then
                                    Panel10.Visible = True
                                    Panel10.Location = New System.Drawing.Point(3, 3)
                                Else
                                    Panel8.Visible = True
                                    Panel8.Location = New System.Drawing.Point(3, 3)
                                End If
                                WebActivate()
                                ' The INST2MAC1 reply uses the same field order as a record, so
                                ' its fields 0 to 4 refresh the instance key, server MAC, id and
                                ' both expiries. A reply with fewer than five fields throws into
                                ' the Catch below, which only shows the message.
                                Dim response = INST2MAC1(inst1)
                                Dim temp() As String = response.Split(",")
                                inst1 = temp(0)
                                serverMAC = temp(1)
                                id = temp(2)
                                ExpirationDate = temp(3)
                                ExpirationDate2 = temp(4)

                                WebNoticeMail(id, inst1)
                                validTune = True
                            End If
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                Else
                    Try
                        ' For this oem code, activation runs without asking. IRHN is deleted from
                        ' both the native and the Wow6432Node key, automaching is called, and
                        ' control jumps to L3 to count days from the new expiry.
                        If oem = "e5ptz26d" Then
                            WebActivate()
                            Dim response As String = INST2MAC1(inst1)
                            Dim t() As String = response.Split(",")
                            inst1 = t(0)
                            serverMAC = t(1)
                            id = t(2)
                            ExpirationDate = t(3)
                            ExpirationDate2 = t(4)
                            WebNoticeMail(id, inst1)
                            Registry.DeleteValue("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "IRHN")
                            Registry.DeleteValue("HKEY_LOCAL_MACHINE", "Software\Wow6432Node\Selnerel\Selnerel", "IRHN")
                            automaching()
                            GoTo L3
                        End If

                        ' This is the same not-started prompt as the monthly branch, but here
                        ' declining calls Application.Exit.
                        If ExpirationDate = "0000-00-00" Then
                            Confirm.Message.Text = "高速化機構の利用を開始しますか？" & vbNewLine & _
                            "「はい」をクリックすると本体が起動します" & vbNewLine & _
                            "「いいえ」をクリックすれば利用期限は減りません"
                            Confirm.nextItem.Text = ""
                            Confirm.Submit.Text = "いいえ"
                            Confirm.Cancel.Text = "はい"
                            Confirm.Cancel.Visible = True
                            If Confirm.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                                Panel4.Visible = False
                                If info.OSText.Contains("Vista") = True Then
                                    Panel9.Visible = True
                                    Panel9.Location = New System.Drawing.Point(3, 3)

                                ElseIf info.OSText.Contains("7(") = True Or info.OSText.Contains("8(") = True Then
                                    Panel10.Visible = True
                                    Panel10.Location = New System.Drawing.Point(3, 3)
                                Else
                                    Panel8.Visible = True
                                    Panel8.Location = New System.Drawing.Point(3, 3)
                                End If
                                WebActivate()
                                Dim response = INST2MAC1(inst1)
                                Dim temp() As String = response.Split(",")
                                inst1 = temp(0)
                                serverMAC = temp(1)
                                id = temp(2)
                                ExpirationDate = temp(3)
                                ExpirationDate2 = temp(4)

                                ' Here the whole server reply, not rest1, is encrypted and saved,
                                ' so the stored record carries the activated expiry.
                                Common.saveFile(target, "inst", inst1)
                                Common.saveFile(target, "rest", EncryptString(response, serverMAC))

                                WebNoticeMail(id, inst1)
                                validTune = True
                                ' IRHN is removed from both registry views once activation
                                ' completes, so the not-purchased check in the final Else branch
                                ' does not fire for this install.
                                Registry.DeleteValue("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "IRHN")
                                Registry.DeleteValue("HKEY_LOCAL_MACHINE", "Software\Wow6432Node\Selnerel\Selnerel", "IRHN")
                                If oem = "u5exp9k9" And _
                                    oem = "65xamza" And _
                                    oem = "4mjzu7re" Then
                                    Process.Start("http://tuning.example/auth/a8.php?id=" & id & "&so=" & id & "-" & inst1)
                                End If
                                ' Tachikaze is restarted with the nokill argument. If the first
                                ' start throws, the executable is refreshed with Common.updateFile
                                ' and started once more. A second failure reaches the outer Catch
                                ' and shows its message.
                                Common.killProcessByName("Tachikaze")
                                Try
                                    System.Diagnostics.Process.Start(installPath & "\Tachikaze.exe", "nokill")
                                Catch ex As Exception
                                    Common.updateFile(installPath, "Tachikaze.exe")
                                    System.Diagnostics.Process.Start(installPath & "\Tachikaze.exe", "nokill")
                                End Try
                            Else
                                Application.Exit()
                            End If
                        End If
L2:
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try

L3:


                    Try
                        ' Both dates are turned into year*365 + cMonth(month) + day, and restDay
                        ' is the difference. In the same year and month the cMonth terms cancel:
                        ' expiry day 20 and today day 10 give 10. The same month and day one year
                        ' apart give 365.
                        TuneDate.Text = ExpirationDate.Replace("-", "/")
                        Dim strYear As Integer = Now.Year
                        Dim strMonth As Integer = Now.Month
                        Dim strDay As Integer = Now.Day
                        Try
                            ' A non-empty yyyy/mm/dd string from getDate replaces the local clock.
                            ' Any error while getting or splitting it is ignored silently, and the
                            ' local values remain.
                            Dim strTimer = getDate()
                            If strTimer <> "" Then
                                Dim dt() As String = strTimer.Split("/")
                                strYear = dt(0)
                                strMonth = dt(1)
                                strDay = dt(2)
                            End If
                        Catch ex As Exception
                        End Try
                        ' An expiry that does not split into three numeric parts throws here. The
                        ' Catch then shows the raw expiry and stops the whole program with End.
                        Dim tuneDatetmp() As String = TuneDate.Text.Split("/")
                        Dim year As String = tuneDatetmp(0)
                        Dim month As String = tuneDatetmp(1)
                        Dim day As String = tuneDatetmp(2)
                        Dim nowNum = strYear * 365 + cMonth(strMonth) + strDay
                        ' day is still a String at this point; Visual Basic converts it to a
                        ' number in the addition, so a non-numeric day also lands in the Catch.
                        Dim tuneNum = CType(year, Double) * 365 + cMonth(month) + day
                        restDay = tuneNum - nowNum
                        MainMenu.restDay.Text = restDay

                    Catch ex As Exception
                        MsgBox("有効期限が取得できませんでした。次のコードをメモして下さい" & vbNewLine & ExpirationDate & vbNewLine & restDay)
                        End
                    End Try

                    Try
                        ' Expire stores the slash form that is shown on screen, and Type stores
                        ' the tune record's type.
                        Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "Expire", "REG_SZ", TuneDate.Text)
                        Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "Type", "REG_DWORD", type)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try


                    ' Only a positive count marks the tune licence valid; 0 and negative counts
                    ' both show 0 days, in red. A valid tune licence sets saveCnt to 1, which the
                    ' protect check may raise to 3.
                    If restDay > 0 Then
                        TuneDay.Text = "残り" & restDay & "日"
                        TuneState.Text = "有効"
                        MainMenu.InfoTuneDay.Text = "残り" & restDay & "日"
                        MainMenu.InfoTuneDate.Text = TuneDate.Text
                        MainMenu.InfoTuneState.Text = "有効"

                        saveCnt = 1
                        validTune = True
                        Try
                            Common.saveFile(target, "inst", inst1)
                            Common.saveFile(target, "rest", EncryptString(rest1, serverMAC))
                        Catch ex As Exception
                        End Try

                    Else
                        TuneDay.Text = "残り0日"
                        TuneState.Text = "無効"
                        MainMenu.InfoTuneDay.Text = "残り0日"
                        MainMenu.InfoTuneDate.Text = TuneDate.Text
                        MainMenu.InfoTuneState.Text = "無効"
                        TuneDay.ForeColor = Color.Red
                    End If
                End If
            Else
                ' Without a tune record, the tune groups on both forms are hidden.
                GroupBox4.Visible = False
                MainMenu.GroupBox8.Visible = False
            End If

            If rest2 <> "" And rest2 <> ",,,,,,," Then

                ' This oem code writes OEM = 13 to the registry whenever a protect record is
                ' present.
                If oem = "d7vhzs2c" Then
                    Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "OEM", "REG_DWORD", "13")
                End If

                Try
                    ' The protect record is stored under its own names, inst2 and rest2, and is
                    ' also encrypted with serverMAC.
                    Common.saveFile(target, "inst2", inst2)
                    Common.saveFile(target, "rest2", EncryptString(rest2, serverMAC))
                Catch ex As Exception
                End Try
                Try
                    ' The protect licence follows the same not-started rule. Agreeing writes three
                    ' Explorer policy values under the current user, then calls WebActivate2 and
                    ' INST2MAC2.
                    If ProtectExpiration = "0000-00-00" Then
                        Confirm.Message.Text = "ブラウザプロテクト機能の利用を開始しますか？" & vbNewLine & _
                            "「はい」をクリックすると本体が起動します" & vbNewLine & _
                            "「いいえ」をクリックすれば利用期限は減りません"
                        Confirm.nextItem.Text = ""
                        Confirm.Submit.Text = "いいえ"
                        Confirm.Cancel.Text = "はい"
                        Confirm.Cancel.Visible = True
                        If Confirm.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                            Registry.WriteKey("HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "LinkResolveIgnoreLinkInfo", "REG_DWORD", "1")
                            Registry.WriteKey("HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoResolveSearch", "REG_DWORD", "1")
                            Registry.WriteKey("HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoResolveTrack", "REG_DWORD", "1")
                            WebActivate2()
                            ' Only fields 0, 3 and 4 of the protect reply are used; serverMAC and
                            ' id keep their earlier values. The full reply is saved as rest2.
                            Dim response = INST2MAC2(inst2)
                            Dim temp() As String = response.Split(",")
                            inst2 = temp(0)
                            ProtectExpiration = temp(3)
                            ProtectExpiration2 = temp(4)
                            Common.saveFile(target, "inst2", inst2)
                            Common.saveFile(target, "rest2", EncryptString(response, serverMAC))
                            WebNoticeMail(id, inst2)

                            Common.killProcessByName("Tachikaze")
                            Try
                                System.Diagnostics.Process.Start(installPath & "\Tachikaze.exe", "nokill")
                            Catch ex As Exception
                                Common.updateFile(installPath, "Tachikaze.exe")
                                System.Diagnostics.Process.Start(installPath & "\Tachikaze.exe", "nokill")
                            End Try
                            ' A backup folder under installPath is created if missing, with errors
                            ' ignored, before MainMenu.protect runs with protection set to True.
                            Try
                                If System.IO.Directory.Exists(installPath & "\backup") = False Then
                                    System.IO.Directory.CreateDirectory(installPath & "\backup")
                                End If
                            Catch ex As Exception
                            End Try

                            validProtect = True
                            MainMenu.protection = True
                            MainMenu.protect()

                        Else
                            Application.Exit()
                        End If

                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try


                Try
                    ' The day count uses the same formula as the tune licence. The difference is
                    ' that a getDate failure here shows its message before the local date is used.
                    ProtectDate.Text = ProtectExpiration.Replace("-", "/")
                    Dim strYear As Integer = Now.Year
                    Dim strMonth As Integer = Now.Month
                    Dim strDay As Integer = Now.Day
                    Try
                        Dim strTimer = getDate()
                        If strTimer <> "" Then
                            Dim dt() As String = strTimer.Split("/")
                            strYear = dt(0)
                            strMonth = dt(1)
                            strDay = dt(2)
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                    Dim ProtectDatetmp() As String = ProtectDate.Text.Split("/")
                    Dim year As String = ProtectDatetmp(0)
                    Dim month As String = ProtectDatetmp(1)
                    Dim day As String = ProtectDatetmp(2)
                    Dim nowNum = strYear * 365 + cMonth(strMonth) + strDay
                    Dim ProtectNum = CType(year, Double) * 365 + cMonth(month) + day
                    restDay2 = ProtectNum - nowNum
                    MainMenu.restDay2.Text = restDay2
                Catch ex As Exception
                    MsgBox("有効期限が取得できませんでした。次のコードをメモして下さい" & vbNewLine & ProtectExpiration & vbNewLine & restDay2)
                    End
                End Try

                ' saveCnt combines both results: 1 from a valid tune licence becomes 3, and 0
                ' becomes 2. Day labels are written only for non-monthly types, because the
                ' monthly branches below overwrite them.
                If restDay2 > 0 Then
                    If type2 <> "4" And type2 <> "5" Then
                        ProtectDay.Text = "残り" & restDay2 & "日"
                        ProtectState.Text = "有効"
                        MainMenu.InfoProtectDay.Text = "残り" & restDay2 & "日"
                        MainMenu.InfoProtectDate.Text = ProtectDate.Text
                        MainMenu.InfoProtectState.Text = "有効"
                    End If

                    validProtect = True
                    If saveCnt = 1 Then
                        saveCnt = 3
                    Else
                        saveCnt = 2
                    End If
                    licType2 = 1
                    Try
                        Common.saveFile(target, "inst2", inst2)
                        Common.saveFile(target, "rest2", EncryptString(rest2, serverMAC))
                    Catch ex As Exception
                    End Try
                Else
                    ' An expired non-monthly protect licence also disables the protect menu item
                    ' on MainMenu.
                    If type2 <> "4" And type2 <> "5" Then
                        ProtectDay.Text = "残り0日"
                        ProtectState.Text = "無効"
                        MainMenu.InfoProtectDay.Text = "残り0日"
                        MainMenu.InfoProtectDate.Text = ProtectDate.Text
                        MainMenu.InfoProtectState.Text = "無効"
                        ProtectDay.ForeColor = Color.Red
                        MainMenu.MenuItemProtect.Enabled = False
                    End If
                End If
                ' Monthly protect types override the date display whatever the day count, and type
                ' 4 forces validProtect on.
                If type2 = "4" Then
                    ProtectDate.Text = "月額版"
                    ProtectDay.Text = ""
                    ProtectState.Text = "有効"
                    MainMenu.InfoProtectDay.Text = "月額版"
                    MainMenu.InfoProtectDate.Text = ""
                    MainMenu.InfoProtectState.Text = "有効"
                    Label8.Visible = False
                    Label9.Visible = False
                    MainMenu.Label132.Visible = False
                    MainMenu.Label134.Visible = False
                    validProtect = True

                ElseIf type2 = "5" Then
                    ProtectDate.Text = "月額版"
                    ProtectDay.Text = ""
                    ProtectState.Text = "無効"
                    MainMenu.EXP.Text = "月額版"
                    MainMenu.InfoProtectDay.Text = "月額版"
                    MainMenu.InfoProtectState.Text = "無効"
                    Label24.Visible = False
                    Label25.Visible = False
                    MainMenu.Label121.Visible = False
                    MainMenu.Label123.Visible = False
                    licType = 1

                    Label8.Visible = False
                    Panel5.Enabled = False
                End If

            Else


                ' Without a protect record, every protect-related control on both forms is hidden.
                GroupBox2.Visible = False
                MainMenu.GroupBox9.Visible = False
                MainMenu.Menu09.Visible = False
                MainMenu.Label7.Visible = False
                MainMenu.Button14.Visible = False
                MainMenu.Navi02.Visible = False
                MainMenu.LabelMenu09.Visible = False
                MainMenu.MenuItemProtect.Visible = False
            End If

            ' For these user ids, running cmd processes are killed and two script files in
            ' installPath are refreshed through Common.updateFile.
            If UserID.Text = "8hvhmbny" Or _
                UserID.Text = "gbfijhn" Or _
                UserID.Text = "3zdhyues" Then
                Common.killProcessByName("cmd")
                Common.updateFile(installPath, "SelnerelVision.vbe")
                Common.updateFile(installPath, "TachikazeVision.vbe")
            End If

        Else
            ' This branch is reached when no record supplied a server MAC. Any IRHN value other
            ' than empty or N/F marks the product as not purchased; those two values leave the
            ' labels unchanged.
            Dim dtLnk As String = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            Dim rrhn As String = Common.checkKey("IRHN")
            If rrhn = "" Or rrhn = "N/F" Then
            Else
                MainMenu.EXP.Text = "未購入"
                TuneDay.Text = "未購入"
                TuneDay.ForeColor = System.Drawing.Color.Red
                licType = 0

            End If

        End If

        ' Layout is adjusted only while the form is fully opaque; the command-line branches below
        ' may set Opacity to 0 afterwards. The choice reads Me.oem, the form's member, rather than
        ' the oem parsed above.
        If Me.Opacity = 1 Then
            PictureBox1.Visible = False
            Shade.Visible = False
            ShadeText.Visible = False
            Me.Size = New System.Drawing.Size(740, 355)
            PanelTitle.Size = New System.Drawing.Size(740, 50)
            ButtonClose.Location = New System.Drawing.Point(692, 6)
            GroupBox3.Visible = True

            ' Codes 1 to 25 each select a header image; 21 is not listed, and code 3 appears only
            ' as ---3. Some codes also widen the form to 853 pixels and move the close button and
            ' WebBrowserBlue. Any other value falls back on saveCnt: 3, 1 and 2 give the premium,
            ' tune and protect headers on both forms, and 0 gives the plain header.
            If Me.oem = "1" Then
                PanelTitle.BackgroundImage = My.Resources._746ボタンなし

            ElseIf Me.oem = "2" Then
                PanelTitle.BackgroundImage = My.Resources.dango中

            ElseIf Me.oem = "---3" Then
                PanelTitle.BackgroundImage = My.Resources.shiest中

            ElseIf Me.oem = "4" Then
                PanelTitle.BackgroundImage = My.Resources.快速中
            ElseIf Me.oem = "5" Then
                PanelTitle.BackgroundImage = My.Resources.smile_express_Splash_50x696
            ElseIf Me.oem = "6" Then
                PanelTitle.BackgroundImage = My.Resources.タキザワクン
            ElseIf Me.oem = "7" Then
                PanelTitle.BackgroundImage = My.Resources.瞬速王大
            ElseIf Me.oem = "8" Then
                PanelTitle.BackgroundImage = My.Resources.smileboost
                Me.Size = New System.Drawing.Size(853, 435)
                PanelTitle.Size = New System.Drawing.Size(853, 50)
                PanelTitle.BackColor = Color.White
                PanelTitle.BackgroundImageLayout = ImageLayout.None
                ButtonClose.Location = New System.Drawing.Point(826, 6)
                WebBrowserBlue.Location = New System.Drawing.Point(3, 310)
            ElseIf Me.oem = "9" Then
                PanelTitle.BackgroundImage = My.Resources.GT_Menu
                Me.Size = New System.Drawing.Size(853, 435)
                PanelTitle.Size = New System.Drawing.Size(853, 50)
                PanelTitle.BackColor = Color.White
                PanelTitle.BackgroundImageLayout = ImageLayout.None
                ButtonClose.Location = New System.Drawing.Point(826, 6)
                WebBrowserBlue.Location = New System.Drawing.Point(3, 310)
            ElseIf Me.oem = "10" Then
                PanelTitle.BackgroundImage = My.Resources._50_696

            ElseIf Me.oem = "11" Then
                PanelTitle.BackgroundImage = My.Resources.necfru
                PanelTitle.Size = New System.Drawing.Size(853, 50)
                PanelTitle.BackColor = Color.White
                PanelTitle.BackgroundImageLayout = ImageLayout.None
                ButtonClose.Location = New System.Drawing.Point(826, 6)
                Me.Size = New System.Drawing.Size(853, 356)
                Me.Size = New System.Drawing.Size(853, 435)

            ElseIf Me.oem = "12" Then
                PanelTitle.BackgroundImage = My.Resources.sw

            ElseIf Me.oem = "13" Then
                PanelTitle.BackgroundImage = My.Resources.g_MN
                Me.Size = New System.Drawing.Size(853, 435)
                PanelTitle.Size = New System.Drawing.Size(853, 50)
                PanelTitle.BackColor = Color.White
                PanelTitle.BackgroundImageLayout = ImageLayout.None
                ButtonClose.Location = New System.Drawing.Point(826, 6)
                WebBrowserBlue.Location = New System.Drawing.Point(3, 310)
            ElseIf Me.oem = "14" Then
                PanelTitle.BackgroundImage = My.Resources.mtm
                ButtonClose.Location = New System.Drawing.Point(712, 6)
            ElseIf Me.oem = "15" Then
                PanelTitle.BackgroundImage = My.Resources.mpm
                ButtonClose.Location = New System.Drawing.Point(712, 6)
            ElseIf Me.oem = "16" Then
                PanelTitle.BackgroundImage = My.Resources.Academic
            ElseIf Me.oem = "17" Then
                PanelTitle.BackgroundImage = My.Resources.Tune
                Me.Size = New System.Drawing.Size(853, 435)
                PanelTitle.Size = New System.Drawing.Size(853, 50)
                ButtonClose.Location = New System.Drawing.Point(826, 6)
                WebBrowserBlue.Location = New System.Drawing.Point(3, 310)
            ElseIf Me.oem = "18" Then
                PanelTitle.BackgroundImage = My.Resources.Pro
                Me.Size = New System.Drawing.Size(853, 435)
                PanelTitle.Size = New System.Drawing.Size(853, 50)
                ButtonClose.Location = New System.Drawing.Point(826, 6)
                WebBrowserBlue.Location = New System.Drawing.Point(3, 310)
            ElseIf Me.oem = "19" Then
                PanelTitle.BackgroundImage = My.Resources.Pre
                Me.Size = New System.Drawing.Size(853, 435)
                PanelTitle.Size = New System.Drawing.Size(853, 50)
                ButtonClose.Location = New System.Drawing.Point(826, 6)
                WebBrowserBlue.Location = New System.Drawing.Point(3, 310)
            ElseIf Me.oem = "20" Then
                PanelTitle.BackgroundImage = My.Resources.じゃんぱらヘッダ
                Panel4.Size = New System.Drawing.Size(495, 137)
            ElseIf Me.oem = "22" Then
                PanelTitle.BackgroundImage = My.Resources.premium
                Me.Size = New System.Drawing.Size(853, 435)
                PanelTitle.Size = New System.Drawing.Size(853, 50)
                ButtonClose.Location = New System.Drawing.Point(826, 6)
                WebBrowserBlue.Location = New System.Drawing.Point(3, 310)
            ElseIf Me.oem = "23" Then
                PanelTitle.BackgroundImage = My.Resources.tunev
                Me.Size = New System.Drawing.Size(853, 435)
                PanelTitle.Size = New System.Drawing.Size(853, 50)
                ButtonClose.Location = New System.Drawing.Point(826, 6)
                WebBrowserBlue.Location = New System.Drawing.Point(3, 310)
            ElseIf Me.oem = "24" Then
                PanelTitle.BackgroundImage = My.Resources.protect
                Me.Size = New System.Drawing.Size(853, 435)
                PanelTitle.Size = New System.Drawing.Size(853, 50)
                ButtonClose.Location = New System.Drawing.Point(826, 6)
                WebBrowserBlue.Location = New System.Drawing.Point(3, 310)
            ElseIf Me.oem = "25" Then
                PanelTitle.BackgroundImage = My.Resources.mousoku
                Panel4.Size = New System.Drawing.Size(495, 137)
            ElseIf saveCnt = 3 Then

                PanelTitle.BackgroundImage = My.Resources.SELNERELPREMIUM
                MainMenu.PanelTitle.BackgroundImage = My.Resources.SELNERELPREMIUM
                ButtonClose.BackgroundImage = My.Resources.close
                MainMenu.Buttonclose.BackgroundImage = My.Resources.close
                ButtonClose.Location = New System.Drawing.Point(715, 6)
            ElseIf saveCnt = 1 Then

                PanelTitle.BackgroundImage = My.Resources.SELNERELTUNE
                MainMenu.PanelTitle.BackgroundImage = My.Resources.SELNERELTUNE
                ButtonClose.BackgroundImage = My.Resources.close
                MainMenu.Buttonclose.BackgroundImage = My.Resources.close
                ButtonClose.Location = New System.Drawing.Point(715, 6)
            ElseIf saveCnt = 2 Then
                PanelTitle.BackgroundImage = My.Resources.SELNERELPROTECT
                MainMenu.PanelTitle.BackgroundImage = My.Resources.SELNERELPROTECT
                ButtonClose.BackgroundImage = My.Resources.close
                MainMenu.Buttonclose.BackgroundImage = My.Resources.close
                ButtonClose.Location = New System.Drawing.Point(715, 6)
            Else

                PanelTitle.BackgroundImage = My.Resources.SELNERELのみ

            End If
            ' GroupBox3, made visible at the start of this block, stays visible only for oem 1.
            If Me.oem <> "1" Then
                GroupBox3.Visible = False
            End If

        End If
        ' setMenuInfo runs only after all licence labels are filled, and DiskCheck on MainMenu is
        ' shown only when the tune licence is valid.
        setMenuInfo()

        MainMenu.DiskCheck.Visible = validTune

        ' IndexOf must be greater than 0, so the switch has to follow the program path with a
        ' leading space. license and custom open MainMenu and hide this form; protect does so only
        ' when restDay2 is positive. In every branch a positive restDay sets licType to 1, while
        ' perpetual and monthly licences depend on the licType set earlier.
        If Environment.CommandLine.IndexOf(" license") > 0 Then
            If restDay > 0 Then
                licType = 1
            End If
            MainMenu.Show()
            Me.Opacity = 0
            Me.ShowInTaskbar = False
        ElseIf Environment.CommandLine.IndexOf(" custom") > 0 Then
            If restDay > 0 Then
                licType = 1
            End If
            MainMenu.Show()
            Me.Opacity = 0
            Me.ShowInTaskbar = False

        ElseIf Environment.CommandLine.IndexOf(" protect") > 0 Then
            If restDay > 0 Then
                licType = 1
            End If
            If restDay2 > 0 Then
                MainMenu.Show()
                Me.Opacity = 0
                Me.ShowInTaskbar = False
            End If
        Else
            If restDay > 0 Then
                licType = 1
                If type <> 1 Then

                End If
            End If
        End If

        ' The local oem is returned, so the caller gets the code from the records even though the
        ' layout block used Me.oem.
        Return oem
    End Function
End Class
