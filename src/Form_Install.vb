''' <summary>
''' Builds a list of installed programs from the machine-wide Uninstall registry keys, rates each
''' one against a master list, and lets the user launch a program's uninstall command from a grid.
''' InstalledData turns the registry into comma-separated text, skipping updates and hotfixes,
''' removing duplicates and finding an icon for each entry. InstalledList splits that text, looks up
''' each name in stRec, and adds only the rows rated "不安定" or "遅延". loadMaster must run before
''' InstalledList so that stRec holds the master records. Clicking the action cell runs the
''' uninstaller, asking first for rows rated "通常".
''' </summary>
Public Class Form_Install
    ''' <summary>
    ''' Lines of the decrypted master list, each read as name, rating, info, reason; stays Nothing
    ''' until loadMaster finds software.dll.
    ''' </summary>
    Private stRec() As String = Nothing
    Public Function InstalledData() As String
        Dim result As String = ""
        Try
            Dim stRawData As String()
            stRawData = Registry.GetSubKeyNames("HKEY_LOCAL_MACHINE", "Software\Microsoft\Windows\CurrentVersion\Uninstall\")
            ' Parallel arrays indexed like stRawData; VB sizes them to Length+1. A skipped key
            ' leaves its slot Nothing, which the output loop treats as "" and passes over.
            Dim stName(stRawData.Length) As String
            Dim stImage(stRawData.Length) As String
            Dim commandKeys(stRawData.Length) As String
            Dim stCMD(stRawData.Length) As String
            Dim stGuid(stRawData.Length) As String
            Dim stFolder(stRawData.Length) As String
            For i = 0 To stRawData.Length - 1
                ' Subkeys whose names begin with "KB" are left out before any values are read.
                If stRawData(i).Substring(0, 2) = "KB" Then
                    Continue For
                End If
                ' Commas in registry values become "###" so they cannot break the comma-separated
                ' record; InstalledList turns them back into commas. A value of "N/F" is treated
                ' as missing.
                Dim displayName = Registry.ReadKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Windows\CurrentVersion\Uninstall\" + stRawData(i), "DisplayName").Replace(",", "###")
                Dim displayIcon = Registry.ReadKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Windows\CurrentVersion\Uninstall\" + stRawData(i), "DisplayIcon").Replace(",", "###")
                Dim uninstallPath = Registry.ReadKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Windows\CurrentVersion\Uninstall\" + stRawData(i), "UninstallPath").Replace(",", "###")
                Dim uninstallString = Registry.ReadKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Windows\CurrentVersion\Uninstall\" + stRawData(i), "UninstallString").Replace(",", "###")
                Dim sFolder = Registry.ReadKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Windows\CurrentVersion\Uninstall\" + stRawData(i), "InstallLocation").Replace(",", "###")
                If displayName = "N/F" Or displayName.Contains("Update for") Or displayName.Contains("Hotfix for") Or displayName.Contains("Language Pack") Or displayName.Contains("(KB") Then
                    Continue For
                End If
                Dim uninstallCommand As String = ""
                ' UninstallPath wins over UninstallString; an entry with neither has nothing to
                ' run and is dropped.
                If uninstallPath = "N/F" And uninstallString = "N/F" Then
                    Continue For
                Else
                    If Not uninstallPath = "N/F" Then
                        uninstallCommand = uninstallPath
                    ElseIf Not uninstallString = "N/F" Then
                        uninstallCommand = uninstallString
                    End If
                End If
                Dim iconPath As String = ""
                If Not displayIcon = "N/F" Then
                    ' The icon index after the comma, read above as "###", is cut off.
                    If displayIcon.LastIndexOf("###") > 0 Then
                        displayIcon = displayIcon.Substring(0, displayIcon.LastIndexOf("###"))
                    End If
                    ' The icon is kept only if Hardware.getExeIcon can load one from the path.
                    If Not Hardware.getExeIcon(displayIcon) Is Nothing Then
                        iconPath = displayIcon
                    End If
                End If
                ' Duplicate rule: an entry without an icon is dropped if its name or its command
                ' key is already kept. An entry with an icon is kept, and any earlier match loses
                ' its name, which hides it in the output loop.
                If iconPath = "" Then
                    If Array.IndexOf(stName, displayName) >= 0 Then
                        Continue For
                    End If
                    If Array.IndexOf(commandKeys, uninstallCommand.ToUpper.Replace(" ", "")) >= 0 Then
                        Continue For
                    End If
                Else
                    If Array.IndexOf(stName, displayName) >= 0 Then
                        stName(Array.IndexOf(stName, displayName)) = ""
                    End If
                    If Array.IndexOf(commandKeys, uninstallCommand.ToUpper.Replace(" ", "")) >= 0 Then
                        stName(Array.IndexOf(commandKeys, uninstallCommand.ToUpper.Replace(" ", ""))) = ""
                        commandKeys(Array.IndexOf(commandKeys, uninstallCommand.ToUpper.Replace(" ", ""))) = ""
                    End If
                End If
                stName(i) = displayName
                stImage(i) = iconPath
                ' Slot i is filled only after all checks pass, so the arrays stay aligned with the
                ' registry key names.
                commandKeys(i) = uninstallCommand.ToUpper.Replace(" ", "")
                stCMD(i) = uninstallCommand
                stGuid(i) = stRawData(i)
                stFolder(i) = sFolder
            Next
            For j = 0 To stName.Length - 1
                If stName(j) = "" Then
                    Continue For
                End If
                ' When no icon is known yet, three sources are tried in turn, and each runs only
                ' if the ones before it found nothing: first the Windows Installer cache folder
                ' named after the key, then the install folder, then the uninstall command's own
                ' executable.
                If stImage(j) = "" And System.IO.Directory.Exists("C:\WINDOWS\Installer\" + stGuid(j)) Then
                    For Each FileString In My.Computer.FileSystem.FindInFiles("C:\WINDOWS\Installer\" + stGuid(j), "", False, FileIO.SearchOption.SearchTopLevelOnly, "*.exe", "*.ico")
                        If System.IO.File.Exists(FileString) Then
                            ' A file whose icon cannot be read is skipped, and the search moves on
                            ' to the next file.
                            Try
                                If Not Hardware.getExeIcon(FileString) Is Nothing Then
                                    stImage(j) = FileString
                                    Exit For
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    Next
                End If
                If stImage(j) = "" And Not stFolder(j) = "" And System.IO.Directory.Exists(stFolder(j)) Then
                    For Each FileString In My.Computer.FileSystem.FindInFiles(stFolder(j), "", False, FileIO.SearchOption.SearchTopLevelOnly, "*.exe")
                        If System.IO.File.Exists(FileString) Then
                            Try
                                If Not Hardware.getExeIcon(FileString) Is Nothing Then
                                    stImage(j) = FileString
                                    Exit For
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    Next
                End If
                If stImage(j) = "" And Not stCMD(j) = "" Then
                    Dim exePath As String = stCMD(j)
                    If stCMD(j).IndexOf("""") >= 0 And Not stCMD(j).IndexOf("""") = stCMD(j).LastIndexOf("""") Then
                        exePath = stCMD(j).Substring(stCMD(j).IndexOf("""") + 1, stCMD(j).LastIndexOf("""") - stCMD(j).IndexOf("""") - 1)
                    ElseIf stCMD(j).IndexOf(" ") > 0 Then
                        exePath = stCMD(j).Substring(0, stCMD(j).LastIndexOf(" "))
                    End If
                    If Not Hardware.getExeIcon(exePath) Is Nothing Then
                        stImage(j) = exePath
                    End If

                End If
                ' Record format: name,icon,command,key name, one per CRLF line.
                result = result + Trim(stName(j)) + "," + stImage(j) + "," + stCMD(j) + "," + stGuid(j) + vbCrLf
            Next
        Catch ex As Exception

        End Try
        ' An exception anywhere above ends the scan and returns the records built so far.
        Return result
    End Function

    Public Sub InstalledList()
        ' Removing row 0 RowCount times empties the grid before it is rebuilt.
        For r = 0 To Installed.RowCount - 1
            Installed.Rows.RemoveAt(0)
        Next
        Dim rec As String() = Split(InstalledData(), vbCrLf)
        For Each record In rec
            If Not record = "" Then
                Try
                    ' Fields 0 to 2 have their "###" put back to commas; field 3, the key name, is
                    ' not read here.
                    Dim programFields As String() = record.Split(","c)
                    programFields(0) = programFields(0).Replace("###", ",")
                    programFields(1) = programFields(1).Replace("###", ",")
                    programFields(2) = programFields(2).Replace("###", ",")
                    Dim newRow As New DataGridViewRow()
                    newRow.CreateCells(Installed)
                    If Not programFields(1) = "" Then
                        ' Column 2 shows the icon as a bitmap; an empty icon path leaves the cell
                        ' blank.
                        newRow.Cells(2).Value = Hardware.getExeIcon(programFields(1)).ToBitmap
                    End If
                    Dim rating As String = ""
                    Dim tmpInfo As String = ""
                    Dim tmpReason As String = ""
                    ' The first master record whose name matches exactly supplies the rating, info
                    ' and reason. With no match the rating stays "", which the Else branch below
                    ' shows as "安定".
                    For i = 0 To stRec.Length - 1
                        If Not stRec(i) = "" Then
                            Dim masterFields As String() = Split(stRec(i), ",")
                            If programFields(0) = masterFields(0) Then
                                rating = masterFields(1)
                                tmpInfo = masterFields(2)
                                tmpReason = masterFields(3)
                                Exit For
                            End If
                        End If
                    Next
                    If rating = "削除" Then
                        newRow.Cells(0).Value = "【削除】"
                        newRow.Cells(1).Value = "不安定"
                        newRow.Cells(1).Style.ForeColor = Color.Red
                        newRow.Cells(1).Style.SelectionForeColor = Color.Red
                    ElseIf rating = "遅延" Then
                        newRow.Cells(0).Value = "【削除】"
                        newRow.Cells(1).Value = "遅延"
                        newRow.Cells(1).Style.ForeColor = Color.Orange
                        newRow.Cells(1).Style.SelectionForeColor = Color.Orange
                    Else
                        If rating = "重要" Then
                            newRow.Cells(1).Value = "重要"
                            newRow.Cells(1).Style.ForeColor = Color.Blue
                            newRow.Cells(1).Style.SelectionForeColor = Color.Blue
                            ' This Continue For belongs to the outer For Each, so rows rated "重要"
                            ' are dropped before any more cells are set.
                            Continue For
                        Else
                            newRow.Cells(0).Value = "【削除】"
                            newRow.Cells(1).Value = "安定"
                            newRow.Cells(1).Style.ForeColor = Color.Green
                            newRow.Cells(1).Style.SelectionForeColor = Color.Green
                        End If
                    End If
                    newRow.Cells(3).Value = programFields(0)
                    newRow.Cells(4).Value = tmpInfo
                    newRow.Cells(5).Value = tmpReason
                    newRow.Cells(6).Value = programFields(2)
                    ' Rows shown as "安定" are not added, so the grid holds only rows shown as "不安定"
                    ' or "遅延".
                    If newRow.Cells(1).Value <> "安定" Then
                        Installed.Rows.Add(newRow)
                    End If
                Catch ex As Exception
                    ' A malformed record, such as one with fewer than three fields, is shown to
                    ' the user and skipped.
                    MsgBox(record)
                End Try
            End If
        Next
        ' Sorts the rows in descending order by the text of the status column.
        Installed.Sort(Installed.Columns(1), System.ComponentModel.ListSortDirection.Descending)
    End Sub

    Private Sub Installed_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Installed.CellContentClick
        Dim dgv As DataGridView = CType(sender, DataGridView)
        Try
            If e.RowIndex >= 0 AndAlso dgv.Columns(e.ColumnIndex).Name = "Column1" Then
                Dim cmd As String = CStr(dgv.Rows(e.RowIndex).Cells(6).Value).Replace("""", "")
                Dim exeFile As String = cmd.Substring(0, cmd.ToLower.IndexOf(".exe") + 4)
                Dim optTxt As String = cmd.Substring(cmd.ToLower.IndexOf(".exe") + 4, cmd.Length - cmd.ToLower.IndexOf(".exe") - 4)
                If dgv.Rows(e.RowIndex).Cells(1).Value = "重要" Then
                    MsgBox("Windowsの動作に必要ソフトは削除できません")
                    Return
                ElseIf dgv.Rows(e.RowIndex).Cells(1).Value = "通常" Then
                    Dim item_txt As String = "このソフトは" + vbCrLf
                    If dgv.Rows(e.RowIndex).Cells(4).Value <> "" Then
                        item_txt = item_txt & dgv.Rows(e.RowIndex).Cells(4).Value
                    Else
                        item_txt = item_txt & dgv.Rows(e.RowIndex).Cells(3).Value
                    End If
                    item_txt = item_txt + vbCrLf + "です。本当に削除しますか？"
                    Confirm.Message.Text = item_txt
                    Confirm.nextItem.Text = ""
                    ' Submit is labelled "いいえ" and Cancel "はい". The uninstaller starts only when
                    ' the dialog returns OK, and Cancel is hidden again after the dialog closes.
                    Confirm.Submit.Text = "いいえ"
                    Confirm.Cancel.Text = "はい"
                    Confirm.Cancel.Visible = True
                    Confirm.ShowDialog()
                    Confirm.Cancel.Visible = False
                    If Confirm.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim p As New System.Diagnostics.Process()
                        p.StartInfo.FileName = exeFile
                        p.StartInfo.Arguments = optTxt
                        p.Start()
                    End If
                Else
                    Dim p As New System.Diagnostics.Process()
                    p.StartInfo.FileName = exeFile
                    p.StartInfo.Arguments = optTxt
                    p.Start()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub loadMaster()
        Dim stData As String = ""
        ' Each call reads soft.csv, encrypts it and writes it to software.dll, then reads that
        ' file back and decrypts it into stRec, one record per CRLF line.
        Common.saveFile(My.Forms.Selnerel.installPath, "software.dll", Common.EncryptString(Common.loadFile(My.Forms.Selnerel.installPath, "soft.csv"), "ENCRYPTION_KEY_PLACEHOLDER"))
        If System.IO.File.Exists(My.Forms.Selnerel.installPath + "\software.dll") Then
            stData = Common.DecryptString(Common.loadFile(My.Forms.Selnerel.installPath, "software.dll"), "ENCRYPTION_KEY_PLACEHOLDER")
            stRec = Split(stData, vbCrLf)
        End If
    End Sub

    Private Sub Reload2_Click(sender As System.Object, e As System.EventArgs) Handles Reload2.Click
        InstalledList()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Opens the Windows Programs and Features control panel.
        System.Diagnostics.Process.Start("appwiz.cpl")
    End Sub

    Private Sub NextButton_Click(sender As System.Object, e As System.EventArgs) Handles NextButton.Click
        ' The shared Confirm dialog is shown with whatever text it last held, and this form closes
        ' when it returns.
        Confirm.ShowDialog()
        Close()
    End Sub

End Class
