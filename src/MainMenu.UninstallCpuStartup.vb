' Lists and edits Windows startup entries, running-process priorities and installed-program
' uninstall commands in the grids of the MainMenu form, and opens a report page and the uninstall
' applet. setStartUpList merges "flag,name,command,state" lines from several collectors, including
' getStartUpListFromReg, with states decrypted from startup.conf and fills StartUpList.
' setProcessList fills ProcessList from running processes; getChangeOnProcess then reads the
' edited priorities, applies the ones that differ from process.conf through setPriority and
' returns the new text that ProcessFix_Click saves. The methods rely on fixed grid column
' positions and on Selnerel.installPath, where the conf and data files live.
Partial Public Class MainMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the uninstall command stored in column 6 of the Installed row whose "Column1" cell was
    ''' clicked. Rows marked "重要" are refused, "通常" rows need confirmation and any other row runs at
    ''' once.
    ''' </summary>
    Private Sub Installed_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Installed.CellContentClick
        Dim dg As DataGridView = CType(sender, DataGridView)

        Try
            If (dg.Columns(e.ColumnIndex).Name = "Column1") Then
                Dim path As String = CStr(dg.Rows(e.RowIndex).Cells(6).Value).Replace(ControlChars.Quote, "")
                Dim exe As String = path.Substring(0, path.ToLower.IndexOf(".exe") + 4)  ' 実行ファイル名
                Dim arg As String = path.Substring(path.ToLower.IndexOf(".exe") + 4, path.Length - path.ToLower.IndexOf(".exe") - 4)
                If (dg.Rows(e.RowIndex).Cells(1).Value = "重要") Then
                    MsgBox("Windowsの動作に必要ソフトは削除できません")
                Else
                    If (dg.Rows(e.RowIndex).Cells(1).Value = "通常") Then
                        Dim msg As String = "このソフトは" + vbCrLf
                        ' The confirmation names the program by column 4 when it has text, and
                        ' otherwise by column 3.
                        If (dg.Rows(e.RowIndex).Cells(4).Value <> "") Then
                            msg &= dg.Rows(e.RowIndex).Cells(4).Value
                        Else
                            msg &= dg.Rows(e.RowIndex).Cells(3).Value
                        End If
                        msg += vbCrLf + "です。本当に削除しますか？"

                        '本当に実行しますか？のメッセージを表示
                        Confirm.Message.Text = msg
                        ' Confirm is a shared dialog, so its texts are set again on each use. Its
                        ' Cancel button is shown only while this question is open and is hidden
                        ' again afterwards.
                        Confirm.nextItem.Text = ""
                        Confirm.Submit.Text = "いいえ"
                        Confirm.Cancel.Text = "はい"
                        Confirm.Cancel.Visible = True
                        Confirm.ShowDialog()
                        Confirm.Cancel.Visible = False

                        ' The command is started only when Confirm closes with OK.
                        If (Confirm.DialogResult = DialogResult.OK) Then

                            Dim p As System.Diagnostics.Process = New System.Diagnostics.Process
                            p.StartInfo.FileName = exe
                            p.StartInfo.Arguments = arg
                            p.Start()
                        End If
                    Else
                        ' Rows that are neither "重要" nor "通常" start the uninstaller without
                        ' asking.
                        Dim p As System.Diagnostics.Process = New System.Diagnostics.Process
                        p.StartInfo.FileName = exe
                        p.StartInfo.Arguments = arg
                        p.Start()
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any failure, such as a Substring out of range or a Process.Start error, is only
            ' shown as a message.
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub loadMaster()
        Dim data As String = ""

        '新しいデータを読み込む
        If (System.IO.File.Exists(Selnerel.installPath + "\software.dll") = True) Then
            ' softwareRatings receives the decrypted text split into CRLF lines, one entry per
            ' line.
            data = DecryptString(loadFile(Selnerel.installPath, "software.dll"), "<decryption-key>")
            ' softwareRatings is replaced only when software.dll exists; otherwise it keeps its
            ' previous value.
            softwareRatings = Split(data, vbCrLf)
        End If

    End Sub

    Private Sub ReloadBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReloadBtn.Click
        ' Rebuilds the installed-program grid through InstalledList.
        InstalledList()
    End Sub


    Private Sub UninstallBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UninstallBtn.Click
        ' appwiz.cpl is the Control Panel programs applet, so uninstalling is left to Windows
        ' here.
        System.Diagnostics.Process.Start("appwiz.cpl")
    End Sub

    ''' <summary>
    ''' Builds a query string from getPCInfo and WMI and opens it in the embedded ReportBrowser.
    ''' </summary>
    Public Sub setreport()
        Try
            Dim info As PCInfo = getPCInfo()

            ' OS名取得
            Dim os As String = info.OSName.Replace("Microsoft ", "").Replace("Microsoft® ", "")

            ' CPU名とデータバス幅を取得
            Dim cpu As String = Trim(info.CPUName) + " " + Trim(info.CPUType) + "bit"
            Dim mem As String = info.MemorySize & " MB"
            Dim mbName As String = ""
            Dim Vendor As String = ""
            Dim Ver As String = ""

            Dim objWMI As Object = CreateObject("WbemScripting.SWbemLocator")
            Dim objItems As Object = objWMI.ConnectServer.ExecQuery("Select * From Win32_ComputerSystemProduct")
            Dim objItm As Object
            ' If WMI returns several products, the values from the last one are kept. With none,
            ' the three values stay empty.
            For Each objItm In objItems
                mbName = objItm.Name
                Vendor = objItm.Vendor
                Ver = objItm.Version
            Next

            ReportBrowser.Navigate("http://support.example/app/help/bug.php?id=" + Selnerel.id + _
                "&mac=" + Selnerel.mac + _
                "&cpu=" + cpu + _
                "&mem=" + mem + _
                "&os=" + os + _
                "&model=" + mbName + _
                "&vendor=" + Vendor + _
                "&version=" + Ver _
            )
            ReportBrowser.Select()
            ' The browser's right-click menu is turned off after navigation starts.
            ReportBrowser.IsWebBrowserContextMenuEnabled = False
            ' Releases the late-bound WMI references; on any failure above the page is not opened
            ' and the error is shown.
            objItems = Nothing
            objItm = Nothing
            objWMI = Nothing
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Rebuilds ProcessList with one row per running program that has a readable executable outside
    ''' the system folder. Cell 0 holds the priority text, cell 1 the icon, cell 2 the name, cell 3
    ''' the path and cell 4 the company.
    ''' </summary>
    Public Sub setProcessList()
        ProcessList.Rows.Clear()

        ' CRLF-joined paths already added. The duplicate test searches for a substring, so a path
        ' contained in an earlier entry also counts as listed.
        Dim listedExes As String = ""
        ' Icon used when getExeIcon returns Nothing for a process.
        Dim fallbackIcon As System.Drawing.Icon = getExeIcon("C:\Windows\system32\command.com")

        Dim processes() As System.Diagnostics.Process
        processes = System.Diagnostics.Process.GetProcesses()
        ' Lower-cased so the containment test on lower-cased paths ignores case.
        Dim winDir As String = Environment.GetFolderPath(Environment.SpecialFolder.System).ToLower

        For i = 0 To processes.Length - 1
            Dim rw As New DataGridViewRow
            Dim exe As String = ""
            Dim priorityName As String = ""
            rw.CreateCells(ProcessList)

            Try
                rw.Cells(2).Value = processes(i).ProcessName
            Catch ex As InvalidOperationException
                ' The process has ended since the list was taken (Mono reads the name only now).
                Continue For
            End Try
            ' The "Idle" pseudo-process has no module or priority to show.
            If processes(i).ProcessName = "Idle" Then
                Continue For
            End If

            Try
                ' Process is looked up again by Id. If it has ended, the outer Catch skips the
                ' rest of the setup for this row.
                Dim proc As System.Diagnostics.Process = System.Diagnostics.Process.GetProcessById(processes(i).Id)

                ' 実行ファイル名取得
                Try
                    ' Anything before the drive letter is cut, e.g. "\??\C:\x.exe" gives ":" at
                    ' index 5, so Substring(4) keeps "C:\x.exe". When access is denied, exe stays
                    ' "".
                    exe = proc.MainModule.FileName
                    If (exe.IndexOf(":") > 1) Then
                        exe = exe.Substring(exe.IndexOf(":") - 1)
                    End If
                Catch exx As System.ComponentModel.Win32Exception

                End Try

                ' 優先度読み込み
                Try
                    ' A process whose priority cannot be read is left out of the list entirely.
                    priorityName = proc.PriorityClass.ToString
                Catch e As System.ComponentModel.Win32Exception
                    Continue For
                End Try

                Try
                    ' Both RealTime and High are shown as "高", so saving such a row later writes
                    ' High. Any other value leaves cell 0 empty.
                    Select Case priorityName
                        Case "RealTime"
                            rw.Cells(0).Value = "高"
                        Case "High"
                            rw.Cells(0).Value = "高"
                        Case "AboveNormal"
                            rw.Cells(0).Value = "通常以上"
                        Case "Normal"
                            rw.Cells(0).Value = "通常"
                        Case "BelowNormal"
                            rw.Cells(0).Value = "通常以下"
                        Case "Idle"
                            rw.Cells(0).Value = "低"
                        Case Else
                            ' 上書きしない
                    End Select
                Catch ex As Exception
                    ' 無視して続行
                End Try

                ' 実行ファイル名をもとにアイコンと企業名を取得
                rw.Cells(3).Value = exe
                If getExeIcon(exe) IsNot Nothing Then
                    rw.Cells(1).Value = getExeIcon(exe.Replace(ControlChars.Quote, "")).ToBitmap
                Else
                    rw.Cells(1).Value = fallbackIcon.ToBitmap
                End If

                ' A row without a path is never added, because Continue For skips the add below.
                If exe = "" Then
                    Continue For
                Else
                    Dim AppVersion As FileVersionInfo = FileVersionInfo.GetVersionInfo(exe)

                    Dim ProcName As String = proc.ProcessName
                    ' The file description is preferred over the bare process name when the file
                    ' has one.
                    If AppVersion.FileDescription <> "" Then ProcName = AppVersion.FileDescription
                    rw.Cells(2).Value = ProcName
                    rw.Cells(4).Value = AppVersion.CompanyName

                End If
            Catch ex As Exception

            End Try

            ' 重複の回避
            If listedExes.IndexOf(exe) = -1 Then
                ' An unknown system folder (GetFolderPath gives "" under Mono) leaves nothing out.
                If winDir <> "" And exe.ToLower.IndexOf(winDir) >= 0 Then

                Else
                    ' Rows are added only once per path and only when the path is not inside the
                    ' system folder.
                    ProcessList.Rows.Add(rw)
                    listedExes = listedExes + exe + vbCrLf
                End If
            End If

        Next
        ' Sorted by the name column so the list order does not follow process ids.
        ProcessList.Sort(ProcessList.Columns(2), ComponentModel.ListSortDirection.Ascending)

    End Sub

    ''' <summary>
    ''' Returns one "priority,path" line per grid row, with the Win32 priority value. For rows whose
    ''' value differs from the one saved in process.conf, it also changes the running processes.
    ''' </summary>
    Public Function getChangeOnProcess(ByVal grid As DataGridView) As String
        Dim result As String = String.Empty
        Dim intRowCount As Integer = 0
        Dim savedConf As String = ""
        Dim savedLines() As String = Nothing
        ' Without process.conf nothing is applied and only the text is returned.
        If (System.IO.File.Exists(Selnerel.installPath + "\process.conf") = True) Then
            savedConf = loadFile(Selnerel.installPath, "process.conf")
            savedLines = Split(savedConf, vbCrLf)
        End If
        For Each row As DataGridViewRow In grid.Rows
            ' GetEditedFormattedValue also picks up a combo value still being edited, so an
            ' uncommitted change counts.
            Dim priorityText As String = row.Cells(0).GetEditedFormattedValue(intRowCount, Nothing)
            Dim exe As String = row.Cells(3).Value    '実行ファイル名
            Dim prio As Integer = 0
            ' prio gets the Win32 priority-class values that ProcessPriorityClass uses
            ' (256 RealTime, 128 High, 32768 AboveNormal, 32 Normal, 16384 BelowNormal, 64 Idle),
            ' so setPriority can assign prio directly. A row whose text matches no case gets 0.
            Select Case priorityText
                Case "リアルタイム"
                    prio = ProcessPriorityClass.RealTime
                Case "高"
                    prio = ProcessPriorityClass.High
                Case "通常以上"
                    prio = ProcessPriorityClass.AboveNormal
                Case "通常"
                    prio = ProcessPriorityClass.Normal
                Case "通常以下"
                    prio = ProcessPriorityClass.BelowNormal
                Case "低"
                    prio = ProcessPriorityClass.Idle
            End Select
            ' Saved lines have the form "priority,path". For example, saved "32,C:\a.exe" with the
            ' row now "高" (128) calls setPriority("C:\a.exe", 128).
            If savedConf <> "" Then
                For i As Integer = 0 To savedLines.Length - 1
                    If savedLines(i) <> "" Then
                        Dim detail() As String = Split(savedLines(i), ",")
                        If exe = detail(1) And prio <> CDbl(detail(0)) Then
                            ' 優先度を書き換え
                            setPriority(exe, prio)
                        End If
                    End If
                Next
            End If
            ' Every row is written, changed or not, and a row without a matching priority is
            ' written with 0.
            result = result & prio & "," & exe & vbCrLf
            intRowCount += 1
        Next

        Return result
    End Function

    ''' <summary>
    ''' Sets the priority on every running process whose main module path equals path exactly. Case
    ''' differences do not match.
    ''' </summary>
    Sub setPriority(ByVal path As String, ByVal priority As Integer)
        For Each p As Process In Process.GetProcesses()
            Try
                ' Processes whose module or priority cannot be read throw here and are skipped by
                ' the Catch.
                If p.MainModule.FileName = path And p.PriorityClass <> priority Then
                    p.PriorityClass = priority
                End If
            Catch ex As Exception
                ' 対象外なので何もしない
            End Try
        Next
    End Sub

    ''' <summary>
    ''' getChangeOnProcess runs before saveFile, so changes are compared against the previously
    ''' saved process.conf before it is overwritten.
    ''' </summary>
    Sub ProcessFix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles doCPU.Click
        ' プロセス情報を保存
        saveFile(Selnerel.installPath, "process.conf", getChangeOnProcess(ProcessList))
        ' EndCPU is shown once the settings are saved.
        EndCPU.Visible = True
    End Sub

    Sub ProcessLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reLoad.Click, Button33.Click
        ' Removes row 0 once for every row, which empties the grid before setProcessList rebuilds
        ' it.
        For i As Integer = 0 To ProcessList.RowCount - 1 Step 1
            ProcessList.Rows.RemoveAt(0)
        Next
        setProcessList()
    End Sub

    ''' <summary>
    ''' Adds a chosen executable to ProcessList with priority "通常", so it is saved with the next
    ''' ProcessFix_Click. It does not check whether the path is already listed.
    ''' </summary>
    Private Sub AddProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles indexExe.Click, Button34.Click
        Dim ofDialog As New OpenFileDialog()

        'はじめのファイル名を指定する
        'はじめに「ファイル名」で表示される文字列を指定する
        ofDialog.FileName = ""
        'はじめに表示されるフォルダを指定する
        '指定しない（空の文字列）の時は、現在のディレクトリが表示される
        ofDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
        'オブジェクトを指定するフィルタ
        ofDialog.Filter = "アプリケーション(*.exe;*.com)|*.exe;*.com|すべてのファイル(*.*)|*.*"
        'デフォルトで表示されるフィルタを指定
        ofDialog.FilterIndex = 1
        'タイトルを設定する
        ofDialog.Title = "優先度を変更するソフトウエアを選択してください"

        If ofDialog.ShowDialog() = DialogResult.OK Then
            Dim fallbackIcon As System.Drawing.Icon = getExeIcon("C:\Windows\system32\command.com")

            Dim filepath As String = ofDialog.FileName
            Dim rw As New DataGridViewRow
            rw.CreateCells(ProcessList)

            rw.Cells(0).Value = "通常"

            ' 実行ファイル名をもとにアイコンと企業名を取得
            rw.Cells(3).Value = filepath
            If getExeIcon(filepath) IsNot Nothing Then
                rw.Cells(1).Value = getExeIcon(filepath.Replace(ControlChars.Quote, "")).ToBitmap
            Else
                rw.Cells(1).Value = fallbackIcon.ToBitmap
            End If

            ' Files without version info fall back to "名称不明" and "不明" below.
            Dim AppVersion As FileVersionInfo = FileVersionInfo.GetVersionInfo(filepath)

            If AppVersion.FileDescription <> "" Then
                rw.Cells(2).Value = AppVersion.FileDescription
            Else
                rw.Cells(2).Value = "名称不明"
            End If
            If AppVersion.CompanyName <> "" Then
                rw.Cells(4).Value = AppVersion.CompanyName
            Else
                rw.Cells(4).Value = "不明"
            End If

            ProcessList.Rows.Add(rw)
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds StartUpList. The grid is hidden while rows are added and sorted, then shown again.
    ''' </summary>
    Public Sub setStartUpList()
        StartUpList.Visible = False
        StartUpList.Rows.Clear()

        Dim entries(), savedStates() As String
        Dim data As String = ""
        '新しいデータを読み込む
        If (System.IO.File.Exists(Selnerel.installPath + "\startup.conf") = True) Then
            data = DecryptString(loadFile(Selnerel.installPath, "startup.conf"), "<decryption-key>")
        End If
        ' With no startup.conf the list is empty, and every row shows as enabled.
        savedStates = Split(data, vbCrLf)

        Dim fallbackIcon As System.Drawing.Icon = Nothing
        Dim programs As String
        Dim winDir As String = ""
        programs = ""
        Try
            ' Any exception from the collectors below ends collection, keeping only the text
            ' gathered so far.
            fallbackIcon = getExeIcon(Environment.GetFolderPath(Environment.SpecialFolder.System) & "\command.com")
            winDir = Environment.GetFolderPath(Environment.SpecialFolder.System).ToLower


            ' レジストリから
            programs = programs + getStartUpListFromDir("S")    ' Startup folders
            ' Each collector returns lines "flag,name,command,state", with the flag letter marking
            ' the source ("C" for current user, "L" for the local machine).
            programs = programs + getStartUpListFromReg("HKEY_CURRENT_USER", "C")
            programs = programs + getStartUpListFromReg("HKEY_LOCAL_MACHINE", "L")
            programs = programs + getStartUpListFromDisabledReg()
            programs = programs + getStartUpListFromDisabledFile()

        Catch ex As Exception
        End Try

        entries = programs.Split(ControlChars.Cr)

        For Each str As String In entries
            Try
                Dim fields() As String = str.Split(",")
                ' Entries whose command contains a comma split into more than four fields and are
                ' skipped.
                If fields.Length = 4 Then

                    Dim flag As String = fields(0)
                    Dim exename As String = fields(1)
                    Dim path As String = fields(2)

                    '"を削除してからの処理
                    Dim lastBackslash As Integer = path.LastIndexOf("\"c)
                    ' Arguments after the first space following the last backslash are cut. For
                    ' example `"C:\Program Files\App\a.exe" -s` becomes `"C:\Program
                    ' Files\App\a.exe"` before the quotes are removed.
                    If lastBackslash > 0 Then
                        If path.IndexOf(" ", lastBackslash) > 0 Then
                            path = path.Substring(0, path.IndexOf(" ", lastBackslash))
                        End If
                    End If

                    Try
                        ' 存在しないものは除く
                        path = path.Replace(ControlChars.Quote, "")
                        ' Entries whose file no longer exists are not shown.
                        If System.IO.File.Exists(path) = False Then
                            Continue For
                        End If
                        If flag.Length = 2 Then
                            flag = flag.Substring(1, 1)
                        End If
                    Catch ex As Exception

                    End Try

                    Try
                        ' An unknown system folder (GetFolderPath gives "" under Mono) leaves nothing out.
                        If winDir = "" Or path.ToLower.IndexOf(winDir) < 0 Then
                            Dim rw As New DataGridViewRow

                            Try
                                ' 表示登録
                                rw.CreateCells(StartUpList)
                                ' Column 0 gets the entry's state field. Columns 8–11 keep the
                                ' flag, value name, raw command and state, so the entry can be
                                ' written back.
                                rw.Cells(0).Value = fields(3)
                                If getExeIcon(path) IsNot Nothing Then
                                    rw.Cells(2).Value = getExeIcon(path).ToBitmap
                                Else
                                    rw.Cells(2).Value = fallbackIcon.ToBitmap
                                End If
                                Dim AppVersion As FileVersionInfo = FileVersionInfo.GetVersionInfo(path)
                                rw.Cells(3).Value = exename
                                If AppVersion.FileDescription <> "" Then rw.Cells(3).Value = AppVersion.FileDescription
                                ' Entries whose description is "system" are dropped.
                                If rw.Cells(3).Value = "system" Then
                                    Continue For
                                End If
                                rw.Cells(6).Value = path
                                rw.Cells(7).Value = AppVersion.CompanyName
                                rw.Cells(8).Value = flag
                                rw.Cells(9).Value = exename
                                rw.Cells(10).Value = fields(2)
                                rw.Cells(11).Value = fields(3)
                            Catch exx As Exception

                            End Try

                            Dim found As Boolean = False
                            Try
                                ' 表示初期化
                                For i As Integer = 0 To savedStates.Length - 1
                                    If savedStates(i) <> "" Then
                                        Dim itmData() As String = Split(savedStates(i), ",")
                                        If rw.Cells(3).Value = itmData(0) Then
                                            If itmData(1) = "有効" Then
                                                rw.Cells(1).Value = True
                                            Else
                                                rw.Cells(1).Value = False
                                            End If
                                            rw.Cells(4).Value = itmData(2)
                                            rw.Cells(5).Value = itmData(3)
                                            found = True
                                        End If
                                    End If
                                    If found = False Then rw.Cells(1).Value = True
                                    rw.Cells(1).ReadOnly = True
                                Next
                            Catch exx As Exception

                            End Try


                            Try
                                ' A name holding a path keeps only the part from its last
                                ' backslash, backslash included.
                                Dim ch2 As Object = rw.Cells(3).Value.LastIndexOf("\"c)
                                If ch2 > 0 Then
                                    rw.Cells(3).Value = rw.Cells(3).Value.Substring(ch2)
                                End If
                            Catch exx As Exception

                            End Try

                            Try
                                StartUpList.Rows.Add(rw)
                            Catch exx As Exception

                            End Try


                        End If
                    Catch ex As Exception

                    End Try

                End If
            Catch ex As Exception

            End Try

        Next
        ' Sorted by the name column once all rows are in.
        StartUpList.Sort(StartUpList.Columns(3), ComponentModel.ListSortDirection.Ascending)
        StartUpList.Visible = True
    End Sub

    ''' <summary>
    ''' Reads every value under the hive's Run key and returns one "flag,name,command,True" line per
    ''' value, ended by CRLF.
    ''' </summary>
    Public Function getStartUpListFromReg(ByVal hive As String, ByVal flag As String) As String
        ' スタートアップデータ読み込み
        Dim lines As String = ""
        Dim runCommand As String = ""
        Dim valueNames() As String

        Try
            ' If the key cannot be read, the Catch returns the lines gathered so far, which may be
            ' empty.
            valueNames = GetValueNames(hive, "Software\Microsoft\Windows\CurrentVersion\Run\")
            For i = 0 To valueNames.Length - 1
                runCommand = ReadKey(hive, "Software\Microsoft\Windows\CurrentVersion\Run", valueNames(i))
                lines += flag + "," + valueNames(i) + "," + runCommand + ",True" + vbCrLf
            Next
        Catch ex As Exception

        End Try

        Return lines

    End Function


End Class
