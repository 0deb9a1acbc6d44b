' Lays out the main form and fills the Installed grid with installed programs that the
' softwareRatings list marks for removal. scaling passes each listed control to the AutoScale
' helper for its kind, and initPosition sets OS-dependent heights and panel visibility and then
' fixed bounds for the floating panels. InstalledList clears the grid and calls InstalledData,
' which scans the machine-wide Uninstall registry key and returns one comma-separated line per
' program. InstalledList then decodes each line and looks up its rating before building a row. The
' two sides share a text format in which commas inside values travel as "###".
Option Strict Off
Option Explicit On

Imports System
Imports System.Net.Dns
Imports System.Runtime.InteropServices
Imports System.ServiceProcess
Imports System.Management
Imports System.IO
Imports System.IO.Directory
Imports System.Security.AccessControl
Imports Microsoft.Win32
Imports Microsoft.Win32.Registry
Imports System.Text.Encoding

Partial Public Class MainMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resizes the form's controls by handing each one to the helper that matches its control type:
    ''' labels, check boxes, combo boxes, buttons, links and group boxes.
    ''' </summary>
    Public Sub scaling()

        AutoScaleTab(FuncTab)
        AutoScaleLabel(Label1)
        AutoScaleLabel(Label2)
        AutoScaleLabel(Label3)
        AutoScaleLabel(Label4)
        AutoScaleLabel(Label5)
        AutoScaleLabel(LabelMenu01)
        AutoScaleLabel(LabelMenu02)
        AutoScaleLabel(LabelMenu03)
        AutoScaleLabel(LabelMenu04)
        AutoScaleLabel(LabelMenu05)
        AutoScaleLabel(LabelMenu06)
        AutoScaleLabel(LabelMenu07)
        AutoScaleLabel(LabelMenu08)
        AutoScaleLabel(LabelMenu09)
        AutoScaleLabel(LabelMenu10)
        AutoScaleLabel(LabelMenu13)
        AutoScaleLabel(Label12)
        AutoScaleLabel(Label13)
        AutoScaleLabel(Label14)
        AutoScaleLabel(Label15)
        AutoScaleLabel(Label16)
        AutoScaleLabel(Label17)
        AutoScaleLabel(Label18)
        AutoScaleLabel(Label19)
        AutoScaleLabel(Label20)
        AutoScaleLabel(Label21)
        AutoScaleLabel(Label22)
        AutoScaleLabel(Label23)
        AutoScaleLabel(Label24)
        AutoScaleLabel(Label25)
        AutoScaleLabel(Label26)
        AutoScaleLabel(Label27)
        AutoScaleLabel(Label28)
        AutoScaleLabel(Label29)
        AutoScaleLabel(Label30)
        AutoScaleLabel(Label31)
        AutoScaleLabel(Label32)
        AutoScaleLabel(Label33)
        AutoScaleLabel(Label34)
        AutoScaleLabel(Label35)
        AutoScaleLabel(Label36)
        AutoScaleLabel(Label37)
        AutoScaleLabel(Label38)
        AutoScaleLabel(Label41)
        AutoScaleLabel(Label42)
        AutoScaleLabel(Label43)
        AutoScaleLabel(Label44)
        AutoScaleLabel(Label45)
        AutoScaleLabel(Label46)
        AutoScaleLabel(Label47)
        AutoScaleLabel(Label48)
        AutoScaleLabel(Label49)
        AutoScaleLabel(Label50)
        AutoScaleLabel(Label51)
        AutoScaleLabel(Label52)
        AutoScaleLabel(Label53)
        AutoScaleLabel(Label54)
        AutoScaleLabel(Label56)
        AutoScaleLabel(Label57)
        AutoScaleLabel(Label58)
        AutoScaleLabel(Label59)
        AutoScaleLabel(Label60)
        AutoScaleLabel(Label61)
        AutoScaleLabel(Label62)
        AutoScaleLabel(Label63)
        AutoScaleLabel(Label64)
        AutoScaleLabel(Label65)
        AutoScaleLabel(Label66)
        AutoScaleLabel(Label67)
        AutoScaleLabel(Label68)
        AutoScaleLabel(Label69)
        AutoScaleLabel(Label70)
        AutoScaleLabel(Label71)
        AutoScaleLabel(Label72)
        AutoScaleLabel(Label73)
        AutoScaleLabel(Label74)
        AutoScaleLabel(Label75)
        AutoScaleLabel(Label76)
        AutoScaleLabel(Label77)
        AutoScaleLabel(Label78)
        AutoScaleLabel(Label79)
        AutoScaleLabel(Label80)
        AutoScaleLabel(Label81)
        AutoScaleLabel(Label82)
        AutoScaleLabel(Label83)
        AutoScaleLabel(Label84)
        AutoScaleLabel(Label85)
        AutoScaleLabel(Label86)
        AutoScaleLabel(Label87)
        AutoScaleLabel(Label88)
        AutoScaleLabel(Label89)
        AutoScaleLabel(Label90)
        AutoScaleLabel(Label91)
        AutoScaleLabel(Label93)
        AutoScaleLabel(Label94)
        AutoScaleLabel(Label95)
        AutoScaleLabel(Label96)
        AutoScaleLabel(Label98)
        AutoScaleLabel(Label99)
        AutoScaleLabel(Label100)
        AutoScaleLabel(Label101)
        AutoScaleLabel(Label102)
        AutoScaleLabel(Label103)
        AutoScaleLabel(Label104)
        AutoScaleLabel(Label105)
        AutoScaleLabel(Label106)
        AutoScaleLabel(Label107)
        AutoScaleLabel(Label108)
        AutoScaleLabel(Label109)
        AutoScaleLabel(Label110)
        AutoScaleLabel(Label111)
        AutoScaleLabel(Label112)
        AutoScaleLabel(Label113)
        AutoScaleLabel(Label114)
        AutoScaleLabel(Label115)
        AutoScaleLabel(Label116)
        AutoScaleLabel(Label117)
        AutoScaleLabel(InfoTuneDate)
        AutoScaleLabel(SubTitle)
        AutoScaleLabel(Dis1)
        AutoScaleLabel(Dis2)
        AutoScaleLabel(Dis3)
        AutoScaleLabel(Dis4)
        AutoScaleLabel(Dis5)
        AutoScaleLabel(Dis6)
        AutoScaleLabel(Dis7)
        AutoScaleLabel(Version)
        AutoScaleLabel(StudyTitle)
        AutoScaleLabel(LabelStudy2)


        ' These controls are check boxes, so AutoScaleCheckBox is used instead of AutoScaleLabel.
        AutoScaleCheckBox(CheckIEAddon)
        AutoScaleCheckBox(CheckFFAddon)
        AutoScaleCheckBox(CheckGCAddon)
        AutoScaleCheckBox(CheckAdobe)
        AutoScaleCheckBox(CheckFFCookie)
        AutoScaleCheckBox(CheckFFHist)
        AutoScaleCheckBox(CheckFFTemp)
        AutoScaleCheckBox(CheckFile)
        AutoScaleCheckBox(CheckGCCookie)
        AutoScaleCheckBox(CheckGCHist)
        AutoScaleCheckBox(CheckGCTemp)
        AutoScaleCheckBox(CheckHomeL)
        AutoScaleCheckBox(CheckHomeP)
        AutoScaleCheckBox(CheckIECookie)
        AutoScaleCheckBox(CheckIEHist)
        AutoScaleCheckBox(CheckIETemp)
        AutoScaleCheckBox(CheckIP)
        AutoScaleCheckBox(CheckiTune)
        AutoScaleCheckBox(CheckMonitor)
        AutoScaleCheckBox(CheckOffice)
        AutoScaleCheckBox(CheckOptDrive)
        AutoScaleCheckBox(CheckPeer1)
        AutoScaleCheckBox(CheckPeer2)
        AutoScaleCheckBox(CheckPeer3)
        AutoScaleCheckBox(CheckPrinter)
        AutoScaleCheckBox(CheckQuick)
        AutoScaleCheckBox(CheckReal)
        AutoScaleCheckBox(CheckReg)
        AutoScaleCheckBox(CheckTune)
        AutoScaleCheckBox(CheckWinDef)
        AutoScaleCheckBox(CheckWinSearch)
        AutoScaleCheckBox(CheckWMP)
        AutoScaleCheckBox(CheckWebClient)

        ' Despite their Check prefix these six controls go through the combo box helper.
        AutoScaleCombobox(CheckWinUpdate)
        AutoScaleCombobox(CheckWinVersion)
        AutoScaleCombobox(CheckAdobeFlash)
        AutoScaleCombobox(CheckAdobeReader)
        AutoScaleCombobox(CheckJava)
        AutoScaleCombobox(RestoreHistory)

        AutoScaleButton(doCPU)
        AutoScaleButton(doRemove)
        AutoScaleButton(doStartup)
        AutoScaleButton(doTune)
        AutoScaleButton(doUpdate)
        AutoScaleButton(doWinIME)
        AutoScaleButton(doWinPower)
        AutoScaleButton(doWinUAC)
        AutoScaleButton(appLic1)
        AutoScaleButton(appLic2)
        AutoScaleButton(authLic)
        AutoScaleButton(Rest)
        AutoScaleButton(UninstallBtn)
        AutoScaleButton(ReloadBtn)
        AutoScaleButton(reLoad)
        AutoScaleButton(indexExe)
        AutoScaleButton(ButtonStudy)
        AutoScaleButton(Button29)
        AutoScaleButton(Button37)
        AutoScaleButton(Button55)

        AutoScaleButton(ButtonSecAgnitum)
        AutoScaleButton(ButtonSecAvast)
        AutoScaleButton(ButtonSecAVG)
        AutoScaleButton(ButtonSecAvira)
        AutoScaleButton(ButtonSecBit)
        AutoScaleButton(ButtonSecESET)
        AutoScaleButton(ButtonSecMcAfee)
        AutoScaleButton(ButtonSecMSE)
        AutoScaleButton(ButtonSecNorman)
        AutoScaleButton(ButtonSecNorton)
        AutoScaleButton(ButtonSecTrendMicro)

        ' Link labels have their own helper.
        AutoScaleLink(LinkAgnitum)
        AutoScaleLink(LinkAntivir)
        AutoScaleLink(LinkAvast)
        AutoScaleLink(LinkAVG)
        AutoScaleLink(LinkAntivir)
        AutoScaleLink(LinkBitDefender)
        AutoScaleLink(LinkESET)
        AutoScaleLink(LinkMcAfee)
        AutoScaleLink(LinkNorman)
        AutoScaleLink(LinkNorton)
        AutoScaleLink(LinkOneCare)
        AutoScaleLink(LinkTrendMicro)

        ' Group boxes come last, after the controls listed above them.
        AutoScaleGroup(GroupBox1)
        AutoScaleGroup(GroupBox2)
        AutoScaleGroup(GroupBox3)
        AutoScaleGroup(GroupBox4)
        AutoScaleGroup(GroupBox5)
        AutoScaleGroup(GroupBox6)
        AutoScaleGroup(GroupBox7)
        AutoScaleGroup(GroupBox8)
        AutoScaleGroup(GroupBox12)
        AutoScaleGroup(GroupBrowser)
        AutoScaleGroup(GroupClean)
        AutoScaleGroup(GroupModule)
        AutoScaleGroup(GroupService)
        AutoScaleGroup(GroupUpdate)
        AutoScaleGroup(GroupStudy1)
        AutoScaleGroup(GroupStudy2)
    End Sub

    ''' <summary>
    ''' Closing this form ends the whole application, not just this window.
    ''' </summary>
    Private Sub Form_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.FormClosed
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Chooses the service group's height and whether the UAC or IME panel is shown from the OS
    ''' text in Selnerel.info, then places the floating panels at fixed pixel positions.
    ''' </summary>
    Public Sub initPosition()

        ' For "8(32)" and "8(64)" the service group gets 254 pixels of height; every other OS gets
        ' 113.
        If Selnerel.info.OSText = "8(32)" Or Selnerel.info.OSText = "8(64)" Then
            GroupService.Height = 254
        ElseIf Selnerel.info.OSText = "XP" Then
            GroupService.Height = 113
            PanelUAC.Visible = False
            PanelIME.Visible = True
        Else
            GroupService.Height = 113
        End If

        ' The IME panel is moved to (5, 36) whatever the OS, so it sits at that point whenever it
        ' is visible.
        PanelIME.Location = New Point(5, 36)
        InstIME.Size = New Size(563, 392)
        InstUAC.Size = New Size(563, 392)
        InstPower.Size = New Size(563, 392)
        InstPrinter.Size = New Size(563, 392)
        InstIME.Location = New Point(172, 105)
        InstUAC.Location = New Point(172, 105)
        InstPower.Location = New Point(172, 105)
        InstPrinter.Location = New Point(172, 105)
        EndTune.Location = New Point(67, 462)
        EndStart.Location = New Point(67, 462)
        EndCPU.Location = New Point(67, 462)

        ' The three licence panels share one location and size, so they stack exactly on top of
        ' each other.
        LicP1.Location = New Point(62, 69)
        LicP2.Location = New Point(62, 69)
        LicP3.Location = New Point(62, 69)
        LicP1.Size = New Size(666, 428)
        LicP2.Size = New Size(666, 428)
        LicP3.Size = New Size(666, 428)

    End Sub

    ''' <summary>
    ''' Builds the program list as lines of "displayName,iconPath,uninstallCommand,subKeyName"
    ''' separated by CRLF. It works in two passes: the first reads and filters registry entries and
    ''' drops duplicates, and the second looks for an icon for each entry that survived.
    ''' </summary>
    Public Function InstalledData() As String
        Dim RetString As String = ""

        ' Only the machine-wide key under HKEY_LOCAL_MACHINE is read. Per-user uninstall entries
        ' are not.
        Const hiveName As String = "HKEY_LOCAL_MACHINE"
        Const uninstallKey As String = "Software\Microsoft\Windows\CurrentVersion\Uninstall\"
        Dim iconPath As String
        Dim InstFolder As String


        ' Any exception that reaches the outer Catch ends the scan and returns the lines built so
        ' far. The lines are built only in the second pass, so a failure during the first pass
        ' returns an empty string.
        Try
            Dim subKeyNames As String()

            ' Throughout this method a registry value read as "N/F" is treated as missing.
            subKeyNames = Registry.GetSubKeyNames(hiveName, uninstallKey)

            Dim DispName As String

            ' VB array bounds are upper indexes, so each array has subKeyNames.Length + 1
            ' slots. Slot i always belongs to subkey i, which keeps installLocations to subKeys
            ' aligned. Skipped subkeys leave their slots Nothing.
            Dim installLocations(subKeyNames.Length) As String

            Dim displayNames(subKeyNames.Length) As String
            Dim iconPaths(subKeyNames.Length) As String
            Dim normalizedPaths(subKeyNames.Length) As String
            Dim uninstallPaths(subKeyNames.Length) As String
            Dim subKeys(subKeyNames.Length) As String

            ' Pass one: each kept subkey fills slot i of every parallel array. A subkey that is
            ' skipped leaves its slots as Nothing.
            For i As Integer = 0 To subKeyNames.Length - 1
                ' Subkeys whose names start with "KB" are skipped before any value is read.
                If subKeyNames(i).Substring(0, 2) = "KB" Then Continue For
                ' Commas are encoded as "###" so they cannot split fields in the comma-separated
                ' output. InstalledList turns them back into commas.
                DispName = Registry.ReadKey(hiveName, uninstallKey & subKeyNames(i), "DisplayName").Replace(",", "###")
                iconPath = Registry.ReadKey(hiveName, uninstallKey & subKeyNames(i), "DisplayIcon").Replace(",", "###")
                Dim UninstallFolder As String = Registry.ReadKey(hiveName, uninstallKey & subKeyNames(i), "UninstallPath").Replace(",", "###")
                Dim UninstallExec As String = Registry.ReadKey(hiveName, uninstallKey & subKeyNames(i), "UninstallString").Replace(",", "###")
                InstFolder = Registry.ReadKey(hiveName, uninstallKey & subKeyNames(i), "InstallLocation").Replace(",", "###")

                ' Entries without a display name are dropped, and so are Windows updates, hotfixes
                ' and language packs, which are recognised by these substrings.
                If DispName = "N/F" Or DispName.Contains("Update for") Or DispName.Contains("Hotfix for") Or DispName.Contains("Language Pack") Or DispName.Contains("(KB") Then Continue For


                Dim uninstallCommand As String = ""

                ' An entry needs an uninstall command to be listed. UninstallPath is preferred,
                ' and UninstallString is used only when UninstallPath is missing.
                If UninstallFolder = "N/F" And UninstallExec = "N/F" Then
                    Continue For
                Else
                    If UninstallFolder <> "N/F" Then
                        uninstallCommand = UninstallFolder
                    ElseIf UninstallExec <> "N/F" Then
                        uninstallCommand = UninstallExec
                    End If
                End If

                Dim foundIconPath As String = ""

                ' DisplayIcon often has the form "path,index". For example "C:\App\a.exe,0"
                ' becomes "C:\App\a.exe###0" and is cut back to "C:\App\a.exe".
                If iconPath <> "N/F" Then
                    ' The icon index after the comma, read above as "###", is cut off.
                    If iconPath.LastIndexOf("###") > 0 Then
                        iconPath = iconPath.Substring(0, iconPath.LastIndexOf("###"))
                    End If
                    ' The path is accepted only when getExeIcon returns an Icon.
                    If TypeOf getExeIcon(iconPath) Is Icon Then
                        foundIconPath = iconPath
                    End If
                End If

                ' Duplicate handling. An entry without an icon is dropped when an earlier entry
                ' already has the same display name or the same normalised uninstall command.
                If foundIconPath = "" Then
                    If Array.IndexOf(displayNames, DispName) >= 0 Then Continue For
                    ' Commands are compared upper-cased with all spaces removed, so "c:\app\Un
                    ' Install.exe" and "C:\APP\UNINSTALL.EXE" count as the same command.
                    If Array.IndexOf(normalizedPaths, uninstallCommand.ToUpper.Replace(" ", "")) >= 0 Then
                        Continue For
                    End If
                Else
                    ' An entry with an icon wins over an earlier entry that has the same name. The
                    ' earlier entry's name is blanked, and pass two then skips it.
                    If Array.IndexOf(displayNames, DispName) >= 0 Then
                        displayNames(Array.IndexOf(displayNames, DispName)) = ""
                    End If

                    ' An entry with an icon also wins over an earlier entry with the same command.
                    ' Blanking that entry's normalised path too stops it from matching again
                    ' later.
                    If Array.IndexOf(normalizedPaths, uninstallCommand.ToUpper.Replace(" ", "")) >= 0 Then
                        displayNames(Array.IndexOf(normalizedPaths, uninstallCommand.ToUpper.Replace(" ", ""))) = ""
                        normalizedPaths(Array.IndexOf(normalizedPaths, uninstallCommand.ToUpper.Replace(" ", ""))) = ""
                    End If
                End If

                ' The entry is stored at its own index i, so all six arrays stay aligned by
                ' subkey.
                displayNames(i) = DispName
                iconPaths(i) = foundIconPath
                normalizedPaths(i) = uninstallCommand.ToUpper.Replace(" ", "")
                uninstallPaths(i) = uninstallCommand
                subKeys(i) = subKeyNames(i)
                installLocations(i) = InstFolder

            Next

            ' Pass two: find an icon for any entry that has none, then append the entry's line to
            ' the result.
            For i As Integer = 0 To displayNames.Length - 1
                ' In VB a Nothing string equals "", so this skips both the slots left unset in
                ' pass one and the entries blanked as duplicates.
                If displayNames(i) = "" Then Continue For

                ' First fallback: look in the Windows Installer cache folder named after the
                ' subkey, at its top level only, for .exe or .ico files.
                If iconPaths(i) = "" And Directory.Exists("C:\WINDOWS\Installer\" & subKeys(i)) Then
                    For Each FileEntry As String In My.Computer.FileSystem.FindInFiles( _
                        "C:\WINDOWS\Installer\" & subKeys(i), "", False, FileIO.SearchOption.SearchTopLevelOnly, _
                        "*.exe", "*.ico")

                        If File.Exists(FileEntry) Then
                            ' A file that makes getExeIcon throw is ignored so the search can go
                            ' on with the next file.
                            Try
                                If TypeOf getExeIcon(FileEntry) Is Icon Then
                                    iconPaths(i) = FileEntry
                                    ' GoTo leaves the file loop at the first file that yields an
                                    ' icon.
                                    GoTo SkipSearch
                                End If
                            Catch ex As Exception
                            End Try
                        End If

                    Next
                End If
SkipSearch:

                ' Second fallback: the first .exe at the top level of the recorded install folder
                ' that yields an icon.
                If iconPaths(i) = "" And Not installLocations(i) = "" And Directory.Exists(installLocations(i)) Then
                    For Each FileEntry As String In My.Computer.FileSystem.FindInFiles( _
                        installLocations(i), "", False, FileIO.SearchOption.SearchTopLevelOnly, _
                        "*.exe")

                        If File.Exists(FileEntry) Then
                            Try
                                If TypeOf getExeIcon(FileEntry) Is Icon Then
                                    iconPaths(i) = FileEntry
                                    GoTo SkipSearch2
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    Next
                End If
SkipSearch2:

                ' Last fallback: take an executable path out of the uninstall command itself.
                If iconPaths(i) = "" And Not uninstallPaths(i) = "" Then
                    Dim uninstallExe As String = uninstallPaths(i)
                    If uninstallPaths(i).IndexOf("""") >= 0 And Not uninstallPaths(i).IndexOf("""") = uninstallPaths(i).LastIndexOf("""") Then
                        uninstallExe = uninstallPaths(i).Substring(uninstallPaths(i).IndexOf("""") + 1, uninstallPaths(i).LastIndexOf("""") - uninstallPaths(i).IndexOf("""") - 1)
                    ElseIf uninstallPaths(i).IndexOf(" ") > 0 Then
                        uninstallExe = uninstallPaths(i).Substring(0, uninstallPaths(i).LastIndexOf(" "))
                    End If

                    ' If even this path yields no icon, the icon field stays empty.
                    If TypeOf getExeIcon(uninstallExe) Is Icon Then iconPaths(i) = uninstallExe
                End If

                ' The name is trimmed before it is appended. The uninstall command keeps its "###"
                ' encoding for InstalledList to decode, and an empty icon field is still written,
                ' so every line has four fields.
                RetString = RetString & Trim(displayNames(i)) & "," & iconPaths(i) & "," & uninstallPaths(i) & "," & subKeys(i) & vbCrLf
            Next

        Catch ex As Exception

        End Try

        ' Returns the lines built so far, or "" if nothing was built.
        Return RetString

    End Function

    ''' <summary>
    ''' Rebuilds the Installed grid. Each program from InstalledData gets an icon and the rating
    ''' found in softwareRatings, and only programs rated "削除" or "遅延" are added as rows.
    ''' </summary>
    Public Sub InstalledList()

        ' Icon taken from command.com in the system folder. It is used when reading a program's
        ' own icon throws.
        Dim fallbackIcon As Icon = getExeIcon(Environment.GetFolderPath(Environment.SpecialFolder.System) & "\command.com")
        Dim Cnt As Integer
        Dim InstalledArr As String()

        ' RowCount is read once when the loop starts, so removing row 0 that many times empties
        ' the grid.
        For Cnt = 0 To Installed.RowCount - 1
            Installed.Rows.RemoveAt(0)
        Next


        ' Splitting on CRLF leaves an empty last element after the final line. The check on
        ' LineStr below skips it.
        InstalledArr = Split(InstalledData(), vbCrLf)

        For Each LineStr As String In InstalledArr

            If LineStr <> "" Then

                Try
                    Dim LineArray As String() = LineStr.Split(",")
                    ' Fields 0 to 2 (name, icon path and uninstall command) get their commas back.
                    ' Field 3, the subkey name, is not used here.
                    LineArray(0) = LineArray(0).Replace("###", ",")
                    LineArray(1) = LineArray(1).Replace("###", ",")
                    LineArray(2) = LineArray(2).Replace("###", ",")

                    Dim DataGridViewRow1 As New DataGridViewRow
                    ' CreateCells gives the new row the grid's column layout: 0 action, 1 rating,
                    ' 2 icon, 3 name, 4 reg name, 5 GUID name, 6 uninstall command.
                    DataGridViewRow1.CreateCells(Installed)

                    Try
                        ' Quote marks are removed from the icon path before it is loaded. If the
                        ' path is empty or yields no Icon, cell 2 stays empty.
                        If LineArray(1) <> "" AndAlso TypeOf getExeIcon(LineArray(1).Replace("""", "")) Is Icon Then
                            DataGridViewRow1.Cells(2).Value = getExeIcon(LineArray(1).Replace("""", "")).ToBitmap()
                        End If
                    Catch ex As Exception
                        ' The fallback icon is used only when loading the icon throws, not when it
                        ' simply returns no Icon.
                        DataGridViewRow1.Cells(2).Value = fallbackIcon.ToBitmap()
                    End Try

                    '安定性の取得
                    Dim rating As String = ""
                    Dim stRegName As String = ""
                    Dim stGUIDName As String = ""

                    ' Each softwareRatings line is "name,rating,reg name,GUID name" and is matched
                    ' on the exact display name; the first match wins. A matching line with fewer
                    ' than four fields throws, and the outer Try then drops the program.
                    For i As Integer = 0 To softwareRatings.Length - 1
                        If softwareRatings(i) <> "" Then
                            Dim StArray As String() = Split(softwareRatings(i), ",")
                            If LineArray(0) = StArray(0) Then
                                rating = StArray(1)
                                stRegName = StArray(2)
                                stGUIDName = StArray(3)
                                Exit For
                            End If
                        End If
                    Next

                    ' "削除" (remove) shows a remove action and the status "不安定" (unstable) in red.
                    If rating = "削除" Then
                        DataGridViewRow1.Cells(0).Value = "【削除】"
                        DataGridViewRow1.Cells(1).Value = "不安定"
                        DataGridViewRow1.Cells(1).Style.ForeColor = Color.Red
                        DataGridViewRow1.Cells(1).Style.SelectionForeColor = Color.Red
                    ElseIf rating = "遅延" Then
                        DataGridViewRow1.Cells(0).Value = "【削除】"
                        DataGridViewRow1.Cells(1).Value = "遅延"
                        DataGridViewRow1.Cells(1).Style.ForeColor = Color.Orange
                        DataGridViewRow1.Cells(1).Style.SelectionForeColor = Color.Orange
                    ElseIf rating = "重要" Then
                        DataGridViewRow1.Cells(1).Value = "重要"
                        DataGridViewRow1.Cells(1).Style.ForeColor = Color.Blue
                        DataGridViewRow1.Cells(1).Style.SelectionForeColor = Color.Blue
                        ' Continue For skips the rest of this program, so programs rated "重要" are
                        ' never added to the grid.
                        Continue For
                    Else
                        DataGridViewRow1.Cells(0).Value = "【削除】"
                        DataGridViewRow1.Cells(1).Value = "安定"
                        DataGridViewRow1.Cells(1).Style.ForeColor = Color.Green
                        DataGridViewRow1.Cells(1).Style.SelectionForeColor = Color.Green
                    End If

                    ' Cells 4 and 5 stay empty strings when no ratings line matched.
                    DataGridViewRow1.Cells(3).Value = LineArray(0)
                    DataGridViewRow1.Cells(4).Value = stRegName
                    DataGridViewRow1.Cells(5).Value = stGUIDName
                    DataGridViewRow1.Cells(6).Value = LineArray(2)

                    ' Rows with the status "安定" are left out, so the grid lists only the "不安定" and
                    ' "遅延" programs.
                    If DataGridViewRow1.Cells(1).Value <> "安定" Then Installed.Rows.Add(DataGridViewRow1)
                Catch ex As Exception
                End Try
            End If
        Next

        ' Sorts by the rating text in column 1 in descending order, which groups the rows by
        ' status.
        Installed.Sort(Installed.Columns(1), System.ComponentModel.ListSortDirection.Descending)

    End Sub

End Class
