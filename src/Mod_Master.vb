' Builds the master settings grid from an encrypted sheet of comma-separated registry entries, and
' collects the setting names that per-OS configuration files mark False. setMaster decrypts the
' sheet, turns header fields from the seventh on into OS columns and OSList items, and expands
' [code] and * in key paths. It then reads each key's current value, pairs it with a value from an
' encrypted backup file, and fills the OS cells, replacing *001 to *006 with computed values. When
' no readable backup exists, one is written from the current values, so later runs show those
' first-seen values in column 7.
Imports System.IO
Imports System.Text
Imports System.Windows.Forms
Imports System.ServiceProcess

Imports VB = Microsoft.VisualBasic

Imports System.Security.Cryptography

Module Mod_Master

    Public Sub setMaster()
        Dim Master As String = ""

        ' Sheet gathers the expanded data lines, each ending in vbCrLf, without the header line.
        Dim Sheet As String = ""
        Dim headerFields() As String = Nothing
        Dim lines() As String = Nothing

        Try
            Try
                Master = DecryptString(loadFile(Selnerel.installPath, "Selnerel.dll"), "DECRYPTION_KEY_PLACEHOLDER")
                Form_Master.Master.AutoGenerateColumns = False
                lines = VB.Split(Master, vbCrLf)
            Catch ex As Exception
                ' If reading fails, the file is deleted, fetched again and decrypted once more. If
                ' that also fails, lines stays Nothing and each later step fails into its own
                ' message.
                Try
                    deleteFile(Selnerel.installPath, "Selnerel.dll")
                    updateFile(Selnerel.installPath, "Selnerel.dll")
                    Master = DecryptString(loadFile(Selnerel.installPath, "Selnerel.dll"), "DECRYPTION_KEY_PLACEHOLDER")
                    Form_Master.Master.AutoGenerateColumns = False
                    lines = VB.Split(Master, vbCrLf)
                Catch ex_ As Exception
                    MsgBox("データの復号化に失敗しました")
                End Try
            End Try

            Try
                ' Fields 0 to 5 of the header are fixed setting columns. Each later field names an
                ' OS and becomes both a grid column and an OSList entry.
                headerFields = VB.Split(lines(0), ",")
                For i = 6 To headerFields.Length - 1
                    Dim column As New DataGridViewTextBoxColumn()
                    column.DataPropertyName = headerFields(i)
                    column.Name = headerFields(i)
                    column.HeaderText = headerFields(i)
                    Form_Master.Master.Columns.Add(column)
                    Selnerel.OSList.Items.Add(headerFields(i))
                Next
                Selnerel.OSList.DropDownStyle = ComboBoxStyle.DropDownList
                ' The list shows the detected OS and is locked, so the user cannot pick another
                ' one here.
                Selnerel.OSList.Text = Selnerel.info.OSText
                Selnerel.OSList.Enabled = False
            Catch ex As Exception
                MsgBox("OSリストの展開に失敗しました")
            End Try

            Try
                Dim userSid As String = ""

                Try
                    ' On failure userSid stays empty, and the loop below still runs.
                    userSid = Registry.getUserSid()
                Catch ex As Exception

                End Try

                For i = 1 To lines.Length - 1
                    If lines(i) <> "" Then

                        Dim sheet_line As String = lines(i)
                        Dim fields() As String = VB.Split(sheet_line, ",")

                        Try
                            ' If getUserSid failed, "[code]" is replaced with an empty string.
                            ' The Replace runs over the whole line, so the same text in other
                            ' fields changes too, which is why the line is split again.
                            If fields(3).IndexOf("[code]") <> -1 Then
                                sheet_line = sheet_line.Replace(fields(3), fields(3).Replace("[code]", userSid))
                                fields = VB.Split(sheet_line, ",")
                            End If
                        Catch ex As Exception
                            MsgBox("[code]の展開に失敗しました")
                        End Try

                        Try
                            If fields(3).IndexOf("*") <> -1 Then
                                ' A * in the key path is a wildcard. The text before it is used to
                                ' list subkeys, and the line is repeated once per subkey. For
                                ' example, with subkeys A and B, Software\* gives Software\A and
                                ' Software\B. If no subkeys are returned, the line is dropped.
                                Dim subKeyNames() As String = Registry.GetSubKeyNames(fields(2), fields(3).Replace("*", ""))
                                For m = 0 To subKeyNames.Length - 1
                                    Sheet = Sheet & sheet_line.Replace(fields(3), fields(3).Replace("*", subKeyNames(m))) & vbCrLf
                                Next
                            Else
                                Sheet = Sheet & sheet_line & vbCrLf
                            End If
                        Catch ex As Exception
                            MsgBox("*の展開に失敗しました")
                        End Try

                    End If
                Next
            Catch ex As Exception
                MsgBox("シートの展開に失敗しました")
            End Try

        Catch ex As Exception
            MsgBox("マスタシートが読み込めませんでした")
        End Try


        Try
            Dim backupSheet() As String = Nothing

            ' Once written, the backup is moved to <ProgramFiles>\WindowsUpdate (below), so a later
            ' start reads it there when it is not in the install folder.
            Dim backupDir As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles) & "\" & "WindowsUpdate"
            Dim backupFolder As String = Selnerel.installPath
            ' The install folder is checked first, so a backup that was not moved is still found
            ' there.
            If Not System.IO.File.Exists(backupFolder & "\" & "backup") Then backupFolder = backupDir
            Dim backupPath As String = backupFolder & "\" & "backup"
            Dim sc As String = ""

            Dim hasBackup As Boolean = System.IO.File.Exists(backupPath)

            Dim isDamaged As Boolean = False

            If hasBackup Then
                Try
                    ' The backup holds one key***value line per setting, in the format built into
                    ' sc below.
                    Dim BackupMasterData As String = DecryptString(loadFile(backupFolder, "backup"), "backup")
                    backupSheet = VB.Split(BackupMasterData, vbCrLf)
                Catch ex As Exception
                    ' A backup that cannot be decrypted is written anew from the current values.
                    hasBackup = False
                    isDamaged = True
                End Try
            End If

            Dim sheetLines() As String = VB.Split(Sheet, vbCrLf)
            ' Sheet holds no header line, so its first line is a setting too.
            For i = 0 To sheetLines.Length - 1
                If sheetLines(i) <> "" Then
                    Dim fields() As String = VB.Split(sheetLines(i), ",")

                    Dim row As New DataGridViewRow
                    row.CreateCells(Form_Master.Master)

                    ' Field 2 is passed as the root, field 3 as the key path and field 4 as the
                    ' value name.
                    Dim value As String = Registry.ReadKey(fields(2), fields(3), fields(4))

                    With row
                        .Cells(0).Value = fields(0)
                        .Cells(1).Value = fields(1)
                        .Cells(2).Value = fields(2)
                        .Cells(3).Value = fields(3)
                        .Cells(4).Value = fields(4)
                        .Cells(5).Value = fields(5)

                        .Cells(6).Value = value

                        If hasBackup Then
                            ' The lookup key is the key path joined directly to the value name,
                            ' with no separator, which matches how sc builds its lines.
                            Dim backupValue As String = searchValueFromArray(backupSheet, fields(3) & fields(4))
                            If backupValue = "NotFound" Then
                                .Cells(7).Value = value
                            Else
                                .Cells(7).Value = backupValue
                            End If
                        Else
                            .Cells(7).Value = value
                        End If

                        ' sc is built for every row, but it is saved only when the backup is
                        ' missing or damaged. This leaves an existing backup unchanged.
                        sc = sc & fields(3) & fields(4) & "***" & CStr(.Cells(7).Value) & vbCrLf

                        ' Cells 0 to 7 come before the OS columns, so header field j goes to cell
                        ' j+2.
                        For j = 6 To headerFields.Length - 1
                            If fields(j).IndexOf("*") <> -1 Then
                                Select Case fields(j)
                                    Case "*001"
                                        fields(j) = Selnerel.info.MemorySize
                                    Case "*002"
                                        ' Integer division is not used, so each result is a
                                        ' Double. Memory below 128 gives (1024/16)*1024 = 65536,
                                        ' above 512 gives 226492416, and above 256 gives 131072.
                                        ' From 128 to 256, the field keeps its *002 text.
                                        Dim PageSize As Integer = 1024
                                        If Selnerel.info.MemorySize < 128 Then
                                            fields(j) = (PageSize / 16) * PageSize
                                        ElseIf Selnerel.info.MemorySize > 512 Then
                                            fields(j) = 221184 * PageSize
                                        ElseIf Selnerel.info.MemorySize > 256 Then
                                            fields(j) = (PageSize / 8) * PageSize
                                        End If
                                    Case "*003"
                                        fields(j) = value
                                    Case "*004"
                                        fields(j) = value.Replace("3072", "6144")
                                    Case "*005"
                                        ' Five percent of MemorySize taken as mebibytes, in bytes.
                                        ' For example, 1024 gives 53687091.2, which is floored to
                                        ' 53687091.
                                        Dim cache As Double = Selnerel.info.MemorySize
                                        cache = cache * 1024 * 1024 * 0.05
                                        fields(j) = Math.Floor(cache)
                                    Case "*006"
                                        ' FreeSpace below 2 or from 2 to 5 keeps 1024. Above 5 it
                                        ' gives 4096, so the field becomes "C:\pagefile.sys 4096
                                        ' 4096".
                                        Dim swap As Integer = 1024
                                        If Selnerel.info.FreeSpace < 2 Then
                                            swap = 1024
                                        ElseIf Selnerel.info.FreeSpace > 5 Then
                                            swap = 4096
                                        End If
                                        fields(j) = "C:\" & "pagefile.sys" & " " & swap & " " & swap
                                End Select
                            End If
                            .Cells(j + 2).Value = fields(j)
                        Next

                    End With

                    Form_Master.Master.Rows.Add(row)
                End If
            Next

            If (Not hasBackup) Or isDamaged Then
                ' The backup is encrypted with its own key, which differs from the master sheet's
                ' key.
                saveFile(Selnerel.installPath, "backup", EncryptString(sc, "backup"))
                Try
                    ' If the move fails, the file stays in the install folder, where the check
                    ' above finds it first.
                    IO.File.Move(Selnerel.installPath & "\" & "backup", backupDir & "\" & "backup")
                Catch ex As Exception
                End Try
            End If

        Catch ex As Exception
            MsgBox("マスタデータが生成できませんでした")
        End Try
    End Sub

    Public Function getConf(os As String) As String()
        Dim names As String = ""

        Dim sr As System.IO.StreamReader
        Dim text As String
        Dim lines() As String

        ' Only files named with the OS and a dash prefix in the conf folder are read, each as
        ' UTF-8.
        For Each file As String In IO.Directory.GetFiles(Selnerel.installPath & "\conf\", os & "-*")
            sr = New System.IO.StreamReader(file, System.Text.Encoding.UTF8)
            text = sr.ReadToEnd()
            sr.Close()

            lines = VB.Split(text, vbCrLf)
            For i = 0 To lines.Length - 1
                If lines(i) <> "" Then
                    Dim items() As String = VB.Split(lines(i), ",")
                    ' A line counts only when its first field is exactly "False". Its second field
                    ' is the name that gets collected.
                    If items(0) = "False" Then
                        names = names & items(1) & ","
                    End If
                End If
            Next
        Next

        ' Each name is followed by a comma, so the result always ends with one empty element. With
        ' no matches, the result is a single empty string.
        Return VB.Split(names, ",")
    End Function

    Public Function searchValueFromArray(lines() As String, key As String) As String
        For i As Integer = 0 To lines.Length - 1
            ' VB.Split treats all of "***" as one delimiter. For example, "Software\AValue***1"
            ' splits into "Software\AValue" and "1".
            Dim items() As String = VB.Split(lines(i), "***")

            If items(0) = key Then
                Return items(1)
            End If
        Next
        ' This sentinel is what setMaster checks for to fall back to the current registry value.
        Return "NotFound"
    End Function

End Module
