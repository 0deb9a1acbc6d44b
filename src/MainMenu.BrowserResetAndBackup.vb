' Resets browser settings, and backs up or restores browser profiles and installed program
' folders, for the MainMenu form. initIE stops the browser, deletes policy, tab and toolbar
' registry entries and writes fixed start and search pages. initGC, initFF and deleteProgram read
' the shared protection flag: when it is set, each moves live data into a backup tree under
' Selnerel.installPath, and when it is clear, each moves that data back. moveDirectory and
' restoreDirectory map a live folder to the same backup path, installPath\backup plus the root's
' last segment plus the relative path, so a folder moved by one is found by the other.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.IO
Imports System.Math

Imports System.ServiceProcess
Imports System.Management
Imports System.Security.AccessControl
Imports System.Security.Principal


Partial Public Class MainMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each registry group below has its own inner Try, so a failed call skips only the rest of
    ''' that group. The numbered MsgBox prefixes show which group failed.
    ''' </summary>
    Public Sub initIE()
        'IE　デフォルト化

        ' IEのプロセスを終了させる
        killProcessByName("iexplore")
        ' killProcessByName runs outside this Try, so anything it throws reaches the caller before
        ' any registry change is made.
        Try
            'ie　タブ　
            Try
                ' DeleteKey takes the hive, the parent path and the subkey name, and the same
                ' subkey is removed under both the per-user and the machine hive.
                Registry.DeleteKey("HKEY_CURRENT_USER", "Software\Microsoft\Internet Explorer", "TabbedBrowsing")
                Registry.DeleteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Internet Explorer", "TabbedBrowsing")
            Catch ex As Exception
            End Try

            'ie　about　
            Try
                Registry.DeleteKey("HKEY_CURRENT_USER", "SOFTWARE\Microsoft\Internet Explorer\AboutURLs", "Tabs")
                Registry.DeleteKey("HKEY_LOCAL_MACHINE", "SOFTWARE\Microsoft\Internet Explorer\AboutURLs", "Tabs")
                ' The third call uses the Wow6432Node path, which is the 32-bit view of the
                ' machine hive on 64-bit Windows.
                Registry.DeleteKey("HKEY_LOCAL_MACHINE", "SOFTWARE\Wow6432Node\Microsoft\Internet Explorer\AboutURLs\Tabs", "Tabs")


                Registry.DeleteKey("HKEY_CLASSES_ROOT", "CLSID\{2EECD738-5844-4a99-B4B6-146BF802613B}", "InprocServer32")

            Catch ex As Exception

            End Try


            'ie　ツールバー
            Try
                ' Both toolbar subkeys are cleared under each hive. A throw from the first call
                ' skips all the later calls in this group.
                Registry.DeleteKey("HKEY_CURRENT_USER", "Software\Microsoft\Internet Explorer\Toolbar\WebBrowser", "ShellBrowser")
                Registry.DeleteKey("HKEY_CURRENT_USER", "Software\Microsoft\Internet Explorer\Toolbar\WebBrowser", "WebBrowser")
                Registry.DeleteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Internet Explorer\Toolbar\WebBrowser", "ShellBrowser")
                Registry.DeleteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Internet Explorer\Toolbar\WebBrowser", "WebBrowser")

            Catch ex As Exception

            End Try
            'ie　レイアウト
            Try
                ' Policy values are removed one by one and the keys are left in place. If any call
                ' throws, every later call in this group is skipped, including the search
                ' assistant check, and the "2:" message is shown.
                Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Policies\Microsoft\Internet Explorer\Control Panel", "ResetWebSettings")
                Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Policies\Microsoft\Internet Explorer\Control Panel", "HomePage")
                Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Policies\Microsoft\Internet Explorer\Control Panel", "Cache")
                Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Policies\Microsoft\Internet Explorer\Control Panel", "History")
                Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Policies\Microsoft\Internet Explorer\Control Panel", "Advanced")

                Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Policies\Microsoft\Internet Explorer\Restrictions", "NoBrowserOptions")
                Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Policies\Microsoft\Internet Explorer\Control Panel", "DisallowCpl")
                Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Policies\Microsoft\Internet Explorer\Control Panel", "GeneralTab")
                Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Policies\Microsoft\Internet Explorer\Control Panel", "SecurityTab")
                Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Policies\Microsoft\Internet Explorer\Control Panel", "PrivacyTab")
                Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Policies\Microsoft\Internet Explorer\Control Panel", "ContentTab")
                Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Policies\Microsoft\Internet Explorer\Control Panel", "ConnectionsTab")
                Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Policies\Microsoft\Internet Explorer\Control Panel", "ProgramsTab")
                Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Policies\Microsoft\Internet Explorer\Control Panel", "AdvancedTab")

                ' These two layout values sit in the normal settings key, not the policy key.
                Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Microsoft\Internet Explorer\Toolbar\WebBrowser", "ITBarLayout")
                Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Microsoft\Internet Explorer\Toolbar\WebBrowser", "ITBar7Layout")
                'ie　レイアウト
                Registry.DeleteValue("HKEY_LOCAL_MACHINE", "Software\Policies\Microsoft\Internet Explorer\Control Panel", "ResetWebSettings")
                Registry.DeleteValue("HKEY_LOCAL_MACHINE", "Software\Policies\Microsoft\Internet Explorer\Control Panel", "HomePage")
                Registry.DeleteValue("HKEY_LOCAL_MACHINE", "Software\Policies\Microsoft\Internet Explorer\Control Panel", "Cache")
                Registry.DeleteValue("HKEY_LOCAL_MACHINE", "Software\Policies\Microsoft\Internet Explorer\Control Panel", "History")
                Registry.DeleteValue("HKEY_LOCAL_MACHINE", "Software\Policies\Microsoft\Internet Explorer\Control Panel", "Advanced")

                Registry.DeleteValue("HKEY_LOCAL_MACHINE", "Software\Policies\Microsoft\Internet Explorer\Restrictions", "NoBrowserOptions")
                'ie　レイアウト
                Registry.DeleteValue("HKEY_LOCAL_MACHINE", "Software\Policies\Microsoft\Internet Explorer\Control Panel", "DisallowCpl")
                Registry.DeleteValue("HKEY_LOCAL_MACHINE", "Software\Policies\Microsoft\Internet Explorer\Control Panel", "GeneralTab")
                Registry.DeleteValue("HKEY_LOCAL_MACHINE", "Software\Policies\Microsoft\Internet Explorer\Control Panel", "SecurityTab")
                Registry.DeleteValue("HKEY_LOCAL_MACHINE", "Software\Policies\Microsoft\Internet Explorer\Control Panel", "PrivacyTab")
                Registry.DeleteValue("HKEY_LOCAL_MACHINE", "Software\Policies\Microsoft\Internet Explorer\Control Panel", "ContentTab")
                Registry.DeleteValue("HKEY_LOCAL_MACHINE", "Software\Policies\Microsoft\Internet Explorer\Control Panel", "ConnectionsTab")
                Registry.DeleteValue("HKEY_LOCAL_MACHINE", "Software\Policies\Microsoft\Internet Explorer\Control Panel", "ProgramsTab")
                Registry.DeleteValue("HKEY_LOCAL_MACHINE", "Software\Policies\Microsoft\Internet Explorer\Control Panel", "AdvancedTab")


                Registry.DeleteValue("HKEY_LOCAL_MACHINE", "Software\Microsoft\Internet Explorer\Toolbar\WebBrowser", "ITBarLayout")
                Registry.DeleteValue("HKEY_LOCAL_MACHINE", "Software\Microsoft\Internet Explorer\Toolbar\WebBrowser", "ITBar7Layout")


                'ie　babylon
                Dim searchAssistant As String = Registry.ReadKey("HKEY_CURRENT_USER", "Software\Microsoft\Internet Explorer\Search", "SearchAssistant")
                ' IndexOf is case-sensitive, so the value is removed only when it holds the
                ' substring in exactly this case.
                If searchAssistant.IndexOf("babylon") <> -1 Then
                    Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Microsoft\Internet Explorer\Search", "SearchAssistant")
                    ' The value is deleted first, then a subkey of the same name, because the
                    ' entry may exist in either form.
                    Registry.DeleteKey("HKEY_CURRENT_USER", "Software\Microsoft\Internet Explorer\Search", "SearchAssistant")
                End If
            Catch ex As Exception
                MsgBox("2:" & ex.Message)
            End Try

            ' Machine-wide pages are written in their own Try, so a failed write here, for example
            ' with no rights to the machine hive, still lets the per-user writes below run.
            Try
                'local　IE　お気に入り　
                Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Internet Explorer\Main", "Start Page", "REG_SZ", "http://www.msn.co.jp")
                Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Internet Explorer\Main", "Default_Page_URL", "REG_SZ", "http://www.msn.co.jp")

                'local  検索
                Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Internet Explorer\Main", "Search Page", "REG_SZ", "http://www.microsoft.com/isapi/redir.dll?prd=ie&ar=iesearch")
                Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Internet Explorer\Main", "Default_Search_URL", "REG_SZ", "http://www.microsoft.com/isapi/redir.dll?prd=ie&ar=iesearch")
            Catch ex As Exception
                MsgBox("3LM:" & ex.Message)
            End Try


            Try
                ' Writes a DWORD 0 to the per-user Homepage policy value before the per-user pages
                ' are set.
                Registry.WriteKey("HKEY_CURRENT_USER", "Software\Policies\Microsoft\Internet Explorer\Control Panel", "Homepage", "REG_DWORD", 0)

                'CU　IE　お気に入り　
                Registry.WriteKey("HKEY_CURRENT_USER", "Software\Microsoft\Internet Explorer\Main", "Start Page", "REG_SZ", "http://www.msn.co.jp")
                Registry.WriteKey("HKEY_CURRENT_USER", "Software\Microsoft\Internet Explorer\Main", "Default_Page_URL", "REG_SZ", "http://www.msn.co.jp")

                'CU  検索
                Registry.WriteKey("HKEY_CURRENT_USER", "Software\Microsoft\Internet Explorer\Main", "Search Page", "REG_SZ", "http://www.microsoft.com/isapi/redir.dll?prd=ie&ar=iesearch")
                Registry.WriteKey("HKEY_CURRENT_USER", "Software\Microsoft\Internet Explorer\Main", "Default_Search_URL", "REG_SZ", "http://www.microsoft.com/isapi/redir.dll?prd=ie&ar=iesearch")

            Catch ex As Exception
                MsgBox("3CU:" + ex.Message)
            End Try
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Unlike initIE, the process kills here are wrapped, so a failure to stop them is shown and
    ''' the profile step still runs.
    ''' </summary>
    Public Sub initGC()
        'Google Chrome　デフォルト化

        ' Google Chromeのプロセスを終了させる
        Try
            killProcessByName("Chrome")
            killProcessByName("GoogleUpdate")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        'appdata　ローカル
        Dim appData As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData)
        'デスクトップ
        Dim desktop As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory)
        'ユーザー
        Dim userPath As String = desktop.Substring(0, desktop.LastIndexOf("\"))
        'chrome　ユーザーフォルダー
        'appdata　ローカル/Google/Chrome/Userdataの中のdefaultをバックアップへ移動（または復元）
        Try
            ' When protection is set, the Default profile moves from
            ' LocalApplicationData\Google\Chrome\User Data into
            ' installPath\backup\Local\Google\Chrome\User Data. Otherwise it is moved back from
            ' there.
            If protection Then
                moveDirectory(appData, "\Google\Chrome\User Data\", "Default")
            Else
                restoreDirectory(appData, "\Google\Chrome\User Data\", "Default")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' The Run value is removed whichever way protection points, so restoring the profile does
        ' not bring the autostart entry back.
        Try
            'Google Update の自動起動（Run）をレジストリから消去
            Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Run\", "Google Update")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Works like initGC, but the profile lives under the roaming application data folder. Any
    ''' exception is swallowed with no message.
    ''' </summary>
    Public Sub initFF()
        'FireFox デフォルト化

        ' FireFoxのプロセスを終了させる
        killProcessByName("Firefox")

        'appdata　ローアミング
        Dim appData As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData)
        'デスクトップ
        Dim desktop As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory)
        'ユーザー
        Dim userPath As String = desktop.Substring(0, desktop.LastIndexOf("\"))
        'プロファイル　ローアミング>mozilla>ファイル　profiles
        Try
            ' The Profiles folder and profiles.ini are moved or restored together, so the index
            ' file and the folders it lists stay in step.
            If protection = True Then
                moveDirectory(appData, "\Mozilla\Firefox\", "Profiles")
                moveFile(appData, "\Mozilla\Firefox\", "profiles.ini")
            Else
                restoreDirectory(appData, "\Mozilla\Firefox\", "Profiles")
                restoreFile(appData, "\Mozilla\Firefox\", "profiles.ini")
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Appends the name once for each of the three roots where a folder of that name exists, so it
    ''' can appear up to three times.
    ''' </summary>
    Public Sub checkProgram(programName As String)
        If System.IO.Directory.Exists("C:\Program Files\" & programName) Then
            FormClean.TextBox1.Text += programName & vbNewLine
        End If
        If System.IO.Directory.Exists("C:\Program Files (x86)\" & programName) Then
            FormClean.TextBox1.Text += programName & vbNewLine
        End If
        If System.IO.Directory.Exists("C:\ProgramData\" & programName) Then
            FormClean.TextBox1.Text += programName & vbNewLine
        End If
    End Sub


    ''' <summary>
    ''' Stops the program, deletes desktop shortcuts aimed at it, then moves or restores its folder
    ''' under each program root. Every step is wrapped so one failure does not stop the next.
    ''' </summary>
    Public Sub deleteProgram(programName As String)
        'パスフォルダ
        Dim root As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles)
        'プログラムを一旦止める
        Try
            stopProcess(programName)
        Catch ex As Exception

        End Try

        'ショートカット削除
        Try
            'ショートカット　デスクトップ
            Dim shortcutFiles As String() = IO.Directory.GetFiles(System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory),
                            "*.lnk", IO.SearchOption.AllDirectories)
            ' CreateShortcut on an existing .lnk path loads that shortcut, which makes its
            ' TargetPath readable.
            Dim objShell = CreateObject("Wscript.Shell")
            For Each LnkName As String In shortcutFiles


                Dim shortcut = objShell.CreateShortcut(LnkName)
                ' The match is a case-sensitive substring test on the whole target path. So "App"
                ' matches a target such as C:\Program Files\App2\run.exe too.
                If shortcut.TargetPath.Contains(programName) Then
                    IO.File.Delete(LnkName)
                End If
            Next
        Catch ex As Exception
        End Try

        'ショートカット　publicデスクトップ
        If Selnerel.info.OSText <> "XP" Then
            ' If any shortcut throws, for example when a file cannot be deleted, the rest of the
            ' loop is abandoned, because the Catch is outside it.
            Try
                ' 探すフォルダ、拡張子、探索方法を指定する
                Dim shortcutFiles As String() = IO.Directory.GetFiles("C:\Users\Public\Desktop",
                            "*.lnk", IO.SearchOption.AllDirectories)
                Dim objShell = CreateObject("Wscript.Shell")
                For Each LnkName As String In shortcutFiles


                    Dim shortcut = objShell.CreateShortcut(LnkName)
                    If shortcut.TargetPath.Contains(programName) Then
                        IO.File.Delete(LnkName)
                    End If
                Next
            Catch ex As Exception
            End Try
        End If

        '$--------プログラムファイル
        Try
            ' root comes from SpecialFolder.ProgramFiles here. overWrite True replaces any older
            ' backup of this program.
            If protection Then
                moveDirectory(root, "\", programName, True)
            Else
                restoreDirectory(root, "\", programName)
            End If
        Catch ex As Exception

        End Try

        ' If the special folder above already resolved to this path, the folder has been moved and
        ' moveDirectory finds nothing to do here.
        root = "C:\Program Files"
        '$--------プログラムファイル else
        Try
            If protection Then
                moveDirectory(root, "\", programName, True)
            Else
                restoreDirectory(root, "\", programName)
            End If
        Catch ex As Exception

        End Try

        '同名のファイル　削除
        Try
            ' A plain file with the program's name is deleted outright, with no backup, whether
            ' protection is set or not.
            If IO.File.Exists(root & "\" & programName) Then
                IO.File.Delete(root & "\" & programName)
            End If
        Catch ex As Exception

        End Try

        ' Each root keeps its own backup branch by its last segment, for example \Program Files
        ' (x86) or \ProgramData, so same-named folders under different roots do not collide.
        root = "C:\Program Files (x86)"
        '$--------プログラムファイル else
        Try
            If protection Then
                moveDirectory(root, "\", programName, True)
            Else
                restoreDirectory(root, "\", programName)
            End If
        Catch ex As Exception

        End Try

        '同名のファイル　削除
        Try
            If IO.File.Exists(root & "\" & programName) Then
                IO.File.Delete(root & "\" & programName)
            End If
        Catch ex As Exception

        End Try

        root = "C:\ProgramData"
        '$--------プログラムファイル else
        Try
            If protection Then
                moveDirectory(root, "\", programName, True)
            Else
                restoreDirectory(root, "\", programName)
            End If
        Catch ex As Exception

        End Try

        '同名のファイル　削除
        Try
            If IO.File.Exists(root & "\" & programName) Then
                IO.File.Delete(root & "\" & programName)
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Moves path &amp; dir &amp; target into installPath\backup &amp; rootFolderName &amp; dir
    ''' &amp; target. With overWrite False, it moves only when no backup exists yet, so the first
    ''' backup is kept. With overWrite True, it always replaces the backup.
    ''' </summary>
    Public Sub moveDirectory(path As String, dir As String, target As String, Optional overWrite As Boolean = False)
        Try
            ' The separator is kept, so "C:\Users\x\AppData\Local" gives "\Local", and the pieces
            ' join without adding another backslash.
            Dim rootFolderName = path.Substring(path.LastIndexOf("\"))
            If IO.Directory.Exists(path & dir & target) Then

                ' With overWrite False and a backup already present, nothing happens and the live
                ' folder stays where it is.
                If overWrite Or Not IO.Directory.Exists(Selnerel.installPath & "\backup" & rootFolderName & dir & target) Then
                    'データが古かったら削除してから追加
                    Try
                        ' Directory.Move throws when the destination exists, so any old backup is
                        ' deleted first. When there is none, the Delete throws and the Catch
                        ' absorbs it.
                        IO.Directory.Delete(Selnerel.installPath & "\backup" & rootFolderName & dir & target, True)
                    Catch ex As Exception

                    End Try
                    'フォルダがない場合作成
                    Try
                        ' Move needs the destination's parent to exist. CreateDirectory makes each
                        ' missing level and does nothing when the parent is already there.
                        IO.Directory.CreateDirectory(Selnerel.installPath & "\backup" & rootFolderName & dir)
                    Catch ex As Exception

                    End Try
                    'レジストリ登録
                    Try
                        ' The value name is "rem-" plus the target and holds the date from
                        ' Selnerel.getDate(). The same pair goes to addRid. This is recorded
                        ' before the move below runs.
                        Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "rem-" + target, "REG_SZ", Selnerel.getDate())
                        addRid(target, Selnerel.getDate())
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                    'データ移行
                    Try
                        ' Directory.Move works only within one volume, so the backup tree must sit
                        ' on the same drive as the source folder.
                        IO.Directory.Move(path & dir & target, Selnerel.installPath & "\backup" & rootFolderName & dir & target)
                    Catch ex As Exception

                    End Try
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reverses moveDirectory for the same path, dir and target. The backup is moved back, not
    ''' copied, so a second restore finds no backup and returns early.
    ''' </summary>
    Public Sub restoreDirectory(path As String, dir As String, target As String)
        Try

            ' Computed the same way as in moveDirectory, so both methods resolve to the same
            ' backup folder.
            Dim rootFolderName = path.Substring(path.LastIndexOf("\"))

            ' With no backup there is nothing to restore, and the live folder stays.
            If Not IO.Directory.Exists(Selnerel.installPath & "\backup" & rootFolderName & dir & target) Then Exit Sub
            ' Any live folder is deleted first because Move cannot write over an existing
            ' destination.
            If IO.Directory.Exists(path & dir & target) Then

                '元々のデータがある場合削除してから追加
                Try
                    IO.Directory.Delete(path & dir & target, True)
                Catch ex As Exception

                End Try
            End If
            ' The parent is made also when the live folder is gone with it, as Move needs it.
            'フォルダがない場合作成
            Try
                IO.Directory.CreateDirectory(path & dir)
            Catch ex As Exception

            End Try

            'データ復元

            Try
                ' If this move fails, the Catch hides it, and the live folder deleted above is not
                ' brought back.
                IO.Directory.Move(Selnerel.installPath & "\backup" & rootFolderName & dir & target, path & dir & target)
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub


End Class
