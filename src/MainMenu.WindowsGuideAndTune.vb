' Drives the Windows tune page of the main menu form and saves its maintenance options. Each of
' the four section buttons (printer, power, IME, UAC) calls clearWin, shows its own instruction
' panel and opens a Windows control panel or shell window for that section. clearWin stores the
' chosen section name in WinNow.Text. The mouse-leave handlers read that text to pick a green or
' red image, while hovering shows blue. doUpdate_Click calls killProcessByName, opens a repair
' page chosen by folder checks and exits. doTune_Click writes every option to the registry with a
' progress step after each, then runs doMaint, which reads one of those values back.
Imports System.IO
Imports System.Net

Partial Public Class MainMenu
    Inherits System.Windows.Forms.Form

#Region " Windows Tune "

    ' Printer
    Private Sub WinPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles doWinPrinter.Click, WinPrinter.Click
        ' clearWin runs first so that WinNow.Text is "Printer" before any leave event fires. The
        ' four Inst lines then leave only the printer instructions visible. Every section handler
        ' sets all four panels this way, so exactly one stays shown.
        clearWin("Printer")
        WinDesc.Text = "下記の手順で不要なプリンタ設定を削除してください"
        InstIME.Visible = False
        InstUAC.Visible = False
        InstPower.Visible = False
        InstPrinter.Visible = True
        ' Declared without a type, so it is a late-bound Object. Navigate2, the size members and
        ' Visible are resolved at run time, and a failure in any of them ends up in the Catch
        ' below.
        Dim shellWindow
        Try
            ' A "new:" moniker in GetObject creates the COM object named by that class ID. If
            ' creation or any later member call throws, the printer folder is opened through
            ' control.exe instead, so the user still gets a printer window.
            shellWindow = GetObject("new:C08AFD90-F2A1-11D1-8455-00A0C91F3880")
            shellWindow.Navigate2("::{2227A280-3AEA-1069-A2DE-08002B30309D}") 'プリンタと FAX
            ' With Width 500, Height 600, Left 613 and Top 1, the window covers screen x 613 to
            ' 1113 and y 1 to 601.
            shellWindow.Width = 500
            shellWindow.Height = 600
            shellWindow.Left = 613
            shellWindow.Top = 1
            shellWindow.Visible = True
        Catch ex As Exception
            ' The fallback runs for any exception from the block above, not only when the COM
            ' object cannot be created.
            System.Diagnostics.Process.Start("control.exe", "printers")
        End Try

    End Sub

    '電源設定
    Private Sub WinPower_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WinPower.Click, doWinPower.Click
        ' The power section has no COM step and no fallback. The .cpl file is handed straight to
        ' Process.Start, so any failure to open it leaves this handler as an exception.
        clearWin("Power")
        WinDesc.Text = "下記の手順で電源設定をしてください"
        InstIME.Visible = False
        InstUAC.Visible = False
        InstPower.Visible = True
        InstPrinter.Visible = False
        System.Diagnostics.Process.Start("powercfg.cpl")
    End Sub

    ' IME
    Private Sub WinIME_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WinIME.Click, doWinIME.Click
        clearWin("IME")
        WinDesc.Text = "下記の手順でIMEを変更してください"
        InstIME.Visible = True
        InstUAC.Visible = False
        InstPower.Visible = False
        InstPrinter.Visible = False

        ' The profile keys live under HKEY_USERS, so the current user's SID is used as the first
        ' part of the path instead of HKEY_CURRENT_USER.
        Dim mySID As String = Registry.getUserSid()
        ' These two writes go to sibling profile keys under the same language ID. The first sets
        ' Enable to 0 and the second sets it to 1, turning one profile off and the other on. Both
        ' are written before the input dialog is started below. The full path is built from mySID,
        ' so it points at whichever user hive getUserSid names.
        Registry.WriteKey("HKEY_USERS", mySID & "\Software\Microsoft\CTF\TIP\{B3209488-CB34-4017-8E13-10CFCA2519FE}\LanguageProfile\0x00000411\{75E61AD7-8D9E-4436-A0BE-2098C0DDA2C1}", "Enable", "REG_DWORD", "0")
        Registry.WriteKey("HKEY_USERS", mySID & "\Software\Microsoft\CTF\TIP\{B3209488-CB34-4017-8E13-10CFCA2519FE}\LanguageProfile\0x00000411\{DAF93FA4-C39D-4AD8-BE61-16A1DFA3A1DA}", "Enable", "REG_DWORD", "1")


        ' Passing input.dll to control.exe opens the text services and input languages dialog,
        ' where the user finishes the steps shown in InstIME.
        System.Diagnostics.Process.Start("control.exe", "input.dll")


    End Sub

    ' UAC
    Private Sub WinUAC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WinUAC.Click, doWinUAC.Click
        ' The leave handler for WinUAC compares against this same "UAC" literal.
        clearWin("UAC")
        WinDesc.Text = "下記の手順でUACを無効化してください"
        InstIME.Visible = False
        InstUAC.Visible = True
        InstPower.Visible = False
        InstPrinter.Visible = False
        ' The user accounts panel holds the UAC setting the instruction panel walks through.
        System.Diagnostics.Process.Start("control.exe", "/name Microsoft.UserAccounts")
    End Sub

    ''' <summary>
    ''' Records the selected section in WinNow, which the leave handlers read, and shows that
    ''' section's button green and the other three red.
    ''' </summary>
    Private Sub clearWin(ByVal name As String)
        ' WinNow is a form control used as shared state. Its Text must match, character for
        ' character, the literals the four leave handlers compare against ("UAC", "Printer",
        ' "Power", "IME").
        WinNow.Text = name
        ' All four buttons are reset to red first, and then at most one is turned green. A name
        ' that matches none of the four leaves every button red, while WinNow still holds that
        ' name.
        WinUAC.BackgroundImage = My.Resources.赤UAC
        WinPrinter.BackgroundImage = My.Resources.赤PRI
        WinPower.BackgroundImage = My.Resources.赤BAT
        WinIME.BackgroundImage = My.Resources.赤IME
        If name = "UAC" Then
            WinUAC.BackgroundImage = My.Resources.緑UAC
        ElseIf name = "Printer" Then
            WinPrinter.BackgroundImage = My.Resources.緑PRI
        ElseIf name = "Power" Then
            WinPower.BackgroundImage = My.Resources.緑BAT
        ElseIf name = "IME" Then
            WinIME.BackgroundImage = My.Resources.緑IME
        End If
    End Sub

    ' Hidden layout buttons: XP shows the IME panel in place of the UAC panel (see initPosition).
    Private Sub debugXP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles debugXP.Click
        ' This handler and debugV78_Click toggle the two panels as a pair, so exactly one of them
        ' is visible after either button is clicked.
        PanelUAC.Visible = False
        PanelIME.Visible = True
    End Sub

    Private Sub debugV78_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles debugV78.Click
        PanelUAC.Visible = True
        PanelIME.Visible = False
    End Sub

    'UAC Hover
    Private Sub WinUAC_ON(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WinUAC.MouseHover
        ' MouseHover fires only after the pointer rests on the button, so blue appears after a
        ' short delay. The leave handler then replaces blue with green or red.
        WinUAC.BackgroundImage = My.Resources.青UAC
    End Sub

    'UAC Leave
    Private Sub WinUAC_OFF(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WinUAC.MouseLeave
        ' For example, after WinUAC_Click WinNow.Text is "UAC", so leaving this button shows
        ' green. After any other section click it shows red. The printer, power and IME leave
        ' handlers follow the same rule with their own names.
        If WinNow.Text = "UAC" Then
            WinUAC.BackgroundImage = My.Resources.緑UAC
        Else
            WinUAC.BackgroundImage = My.Resources.赤UAC
        End If
    End Sub

    'PRINT Hover
    Private Sub WinPrinter_ON(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WinPrinter.MouseHover
        WinPrinter.BackgroundImage = My.Resources.青PRI
    End Sub

    'PRINT Leave
    Private Sub WinPrinter_OFF(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WinPrinter.MouseLeave
        ' Green only while "Printer" is the current section, matching the literal clearWin
        ' receives from WinPrinter_Click.
        If WinNow.Text = "Printer" Then
            WinPrinter.BackgroundImage = My.Resources.緑PRI
        Else
            WinPrinter.BackgroundImage = My.Resources.赤PRI
        End If
    End Sub

    'Power Hover
    Private Sub WinPower_ON(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WinPower.MouseHover
        WinPower.BackgroundImage = My.Resources.青BAT
    End Sub

    'Power Leave
    Private Sub WinPower_OFF(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WinPower.MouseLeave
        ' Green only while "Power" is the current section, matching the literal clearWin receives
        ' from WinPower_Click.
        If WinNow.Text = "Power" Then
            WinPower.BackgroundImage = My.Resources.緑BAT
        Else
            WinPower.BackgroundImage = My.Resources.赤BAT
        End If
    End Sub

    'IME Hover
    Private Sub WinIME_ON(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WinIME.MouseHover
        WinIME.BackgroundImage = My.Resources.青IME
    End Sub

    'IME Leave
    Private Sub WinIME_OFF(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WinIME.MouseLeave
        ' Green only while "IME" is the current section, matching the literal clearWin receives
        ' from WinIME_Click.
        If WinNow.Text = "IME" Then
            WinIME.BackgroundImage = My.Resources.緑IME
        Else
            WinIME.BackgroundImage = My.Resources.赤IME
        End If
    End Sub
#End Region

#Region " Update Process "
    'アップデート
    Private Sub doUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles doUpdate.Click

        ' killProcessByName is called with "Tachikaze" before any page is opened and before the
        ' application exits.
        killProcessByName("Tachikaze")
        ' The page is chosen by folder checks in this order. If C:\Selnerel exists, the Vision
        ' page is opened. Otherwise, the existence of "Program Files (x86)" selects the 64-bit
        ' page over the 32-bit one.
        If Directory.Exists("C:\Selnerel") Then
            ' Passing "IExplore" as the file name relies on the shell finding Internet Explorer.
            ' If it cannot be started, the exception leaves this handler and Application.Exit is
            ' not reached.
            System.Diagnostics.Process.Start("IExplore", "http://support.example/doc/repairVision.html")
        Else
            ' For example, on a machine with no C:\Selnerel but with C:\Program Files (x86), the
            ' outer test fails and this one passes, so repair64.html opens.
            If Directory.Exists("C:\Program Files (x86)") Then
                System.Diagnostics.Process.Start("IExplore", "http://support.example/doc/repair64.html")
            Else
                System.Diagnostics.Process.Start("IExplore", "http://support.example/doc/repair32.html")
            End If
        End If
        ' Application.Exit closes the forms once this handler returns. The browser started above
        ' is a separate process and keeps running.
        Application.Exit()

    End Sub

#End Region

    ''' <summary>
    ''' Every option is written to the registry, each one followed by a progress step. doMaint runs
    ''' only after all of them have been written; the bar is then filled. The steps go up to 33, so
    ''' ProgressBar1.Maximum must be at least 33, or setting Value throws.
    ''' </summary>
    Public Sub doTune_Click()

        ' Reg here and mntReg at step 3 are both taken from CheckReg, so the two values are always
        ' written equal. Each single-line If writes the same value name in both branches, and only
        ' 1 or 0 differs.
        If CheckReg.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "Reg", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "Reg", "REG_DWORD", "0")
        ProgressBar1.Value = 1
        If CheckFile.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntTemp", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntTemp", "REG_DWORD", "0")
        ProgressBar1.Value = 2
        If CheckReg.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntReg", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntReg", "REG_DWORD", "0")
        ProgressBar1.Value = 3
        If CheckPrinter.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntPrintJob", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntPrintJob", "REG_DWORD", "0")
        ProgressBar1.Value = 4
        If CheckOffice.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntOffice", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntOffice", "REG_DWORD", "0")
        ProgressBar1.Value = 5
        If CheckAdobe.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntAdobe", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntAdobe", "REG_DWORD", "0")
        ProgressBar1.Value = 6
        ' CheckTune is the one option here that also acts at once. After storing Tune it calls
        ' Tune() when checked and Detune() when not, so exactly one of the two runs on every save.
        If CheckTune.Checked Then
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "Tune", "REG_DWORD", "1")
            Tune()
        Else
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "Tune", "REG_DWORD", "0")
            Detune()
        End If
        ProgressBar1.Value = 7
        ' Optimize is a string value, unlike the DWORD flags around it. It is written as "no" when
        ' unchecked and as an empty string when checked.
        If CheckMonitor.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "Optimize", "REG_SZ", "") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "Optimize", "REG_SZ", "no")
        ProgressBar1.Value = 8
        ' For these drop-downs, a SelectedIndex of -1 (nothing chosen) or any index without a
        ' branch writes nothing and leaves the registry as it was. Index 0 writes NoAutoUpdate 0
        ' and AUOptions 4 and enables WUAUSERV. Index 1 differs only in AUOptions 3. Index 2
        ' writes 1 to both values and calls disableService.
        If CheckWinUpdate.SelectedIndex = 0 Then
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Policies\Microsoft\Windows\WindowsUpdate\AU", "NoAutoUpdate", "REG_DWORD", "0")
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Windows\CurrentVersion\WindowsUpdate\Auto Update", "AUOptions", "REG_DWORD", "4")
            Common.enableService("WUAUSERV")
        ElseIf CheckWinUpdate.SelectedIndex = 1 Then
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Policies\Microsoft\Windows\WindowsUpdate\AU", "NoAutoUpdate", "REG_DWORD", "0")
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Windows\CurrentVersion\WindowsUpdate\Auto Update", "AUOptions", "REG_DWORD", "3")
            Common.enableService("WUAUSERV")
        ElseIf CheckWinUpdate.SelectedIndex = 2 Then
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Policies\Microsoft\Windows\WindowsUpdate\AU", "NoAutoUpdate", "REG_DWORD", "1")
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Windows\CurrentVersion\WindowsUpdate\Auto Update", "AUOptions", "REG_DWORD", "1")
            disableService("WUAUSERV")
        End If

        ' The version choice has no progress step of its own and shares step 9 with the update
        ' choice. Index 0 writes 0, 0 and 1 to the three upgrade values, and index 1 writes 1, 1
        ' and 0.
        If CheckWinVersion.SelectedIndex = 0 Then
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "SOFTWARE\Policies\Microsoft\Windows\WindowsUpdate", "DisableOSUpgrade", "REG_DWORD", "0")
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "SOFTWARE\Policies\Microsoft\Windows\Gwx", "DisableGwx", "REG_DWORD", "0")
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "\SOFTWARE\Microsoft\Windows\CurrentVersion\WindowsUpdate\OSUpgrade", "AllowOSUpgrade", "REG_DWORD", "1")
        ElseIf CheckWinVersion.SelectedIndex = 1 Then
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "SOFTWARE\Policies\Microsoft\Windows\WindowsUpdate", "DisableOSUpgrade", "REG_DWORD", "1")
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "SOFTWARE\Policies\Microsoft\Windows\Gwx", "DisableGwx", "REG_DWORD", "1")
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "\SOFTWARE\Microsoft\Windows\CurrentVersion\WindowsUpdate\OSUpgrade", "AllowOSUpgrade", "REG_DWORD", "0")
        End If
        ProgressBar1.Value = 9
        ' Index 0 sets all three Java update policy values to 1, and index 1 sets all three to 0.
        If CheckJava.SelectedIndex = 0 Then
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\JavaSoft\Java Update\Policy", "EnableJavaUpdate", "REG_DWORD", "1")
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\JavaSoft\Java Update\Policy", "NotifyDownload", "REG_DWORD", "1")
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\JavaSoft\Java Update\Policy", "NotifyInstall", "REG_DWORD", "1")
        ElseIf CheckJava.SelectedIndex = 1 Then
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\JavaSoft\Java Update\Policy", "EnableJavaUpdate", "REG_DWORD", "0")
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\JavaSoft\Java Update\Policy", "NotifyDownload", "REG_DWORD", "0")
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\JavaSoft\Java Update\Policy", "NotifyInstall", "REG_DWORD", "0")
        End If
        ProgressBar1.Value = 10
        ' Index 0, 1 and 2 map to iCheckReader values 3, 2 and 0 in that order. Any other index
        ' leaves the value untouched.
        If CheckAdobeReader.SelectedIndex = 0 Then
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Adobe\Adobe ARM\1.0\ARM", "iCheckReader", "REG_DWORD", "3")
        ElseIf CheckAdobeReader.SelectedIndex = 1 Then
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Adobe\Adobe ARM\1.0\ARM", "iCheckReader", "REG_DWORD", "2")
        ElseIf CheckAdobeReader.SelectedIndex = 2 Then
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Adobe\Adobe ARM\1.0\ARM", "iCheckReader", "REG_DWORD", "0")
        End If
        ProgressBar1.Value = 11
        ' Unlike the Reader choice, the Flash choice is not written to an Adobe key. It is stored
        ' as AdobeFlash, 1 or 0, under the program's own key.
        If CheckAdobeFlash.SelectedIndex = 0 Then
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "AdobeFlash", "REG_DWORD", "1")
        ElseIf CheckAdobeFlash.SelectedIndex = 1 Then
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "AdobeFlash", "REG_DWORD", "0")
        End If
        ProgressBar1.Value = 12
        ' From here through WebClient, each checkbox maps to one DWORD under
        ' Software\Selnerel\Selnerel: 1 when checked and 0 when not.
        If CheckIETemp.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntIETemp", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntIETemp", "REG_DWORD", "0")
        ProgressBar1.Value = 13
        If CheckFFTemp.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntFFTemp", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntFFTemp", "REG_DWORD", "0")
        ProgressBar1.Value = 14
        If CheckGCTemp.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntGCTemp", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntGCTemp", "REG_DWORD", "0")
        ProgressBar1.Value = 15
        If CheckIEHist.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntIEHist", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntIEHist", "REG_DWORD", "0")
        ProgressBar1.Value = 16
        If CheckFFHist.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntFFHist", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntFFHist", "REG_DWORD", "0")
        ProgressBar1.Value = 17
        If CheckGCHist.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntGCHist", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntGCHist", "REG_DWORD", "0")
        ProgressBar1.Value = 18
        If CheckIECookie.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntIECookie", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntIECookie", "REG_DWORD", "0")
        ProgressBar1.Value = 19
        If CheckFFCookie.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntFFCookie", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntFFCookie", "REG_DWORD", "0")
        ProgressBar1.Value = 20
        If CheckGCCookie.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntGCCookie", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntGCCookie", "REG_DWORD", "0")
        ProgressBar1.Value = 20
        If CheckIEAddon.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntIEAddon", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntIEAddon", "REG_DWORD", "0")
        ProgressBar1.Value = 20
        If CheckFFAddon.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntFFAddon", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntFFAddon", "REG_DWORD", "0")
        ProgressBar1.Value = 20
        If CheckGCAddon.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntGCAddon", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "mntGCAddon", "REG_DWORD", "0")
        ProgressBar1.Value = 21
        If CheckiTune.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "iTunes", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "iTunes", "REG_DWORD", "0")
        ProgressBar1.Value = 22
        If CheckQuick.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "QuickTime", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "QuickTime", "REG_DWORD", "0")
        ProgressBar1.Value = 23
        If CheckReal.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "RealPlayer", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "RealPlayer", "REG_DWORD", "0")
        ProgressBar1.Value = 24
        If CheckWMP.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "WMP", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "WMP", "REG_DWORD", "0")
        ProgressBar1.Value = 25
        If CheckPeer1.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "Peer1", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "Peer1", "REG_DWORD", "0")
        ProgressBar1.Value = 26
        If CheckPeer2.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "Peer2", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "Peer2", "REG_DWORD", "0")
        ProgressBar1.Value = 27
        If CheckPeer3.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "Peer3", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "Peer3", "REG_DWORD", "0")
        ProgressBar1.Value = 28
        If CheckHomeL.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "HomeL", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "HomeL", "REG_DWORD", "0")
        ProgressBar1.Value = 29
        If CheckHomeP.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "HomeP", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "HomeP", "REG_DWORD", "0")
        ProgressBar1.Value = 30
        If CheckIP.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "IPHelp", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "IPHelp", "REG_DWORD", "0")
        ProgressBar1.Value = 31
        If CheckWinSearch.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "WinSearch", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "WinSearch", "REG_DWORD", "0")
        ProgressBar1.Value = 32
        If CheckWinDef.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "WinDef", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "WinDef", "REG_DWORD", "0")
        ProgressBar1.Value = 33
        If CheckWebClient.Checked Then Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "WebClient", "REG_DWORD", "1") Else Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "WebClient", "REG_DWORD", "0")

        ' doMaint runs only after WebClient, the last write, so every saved value is in place when
        ' it reads mntReg. For example, with CheckReg checked, step 3 wrote mntReg as 1, and
        ' doMaint then calls RegClean.delete.
        doMaint()
        ' Setting Value to Maximum fills the bar whatever Maximum is, so the finished state does
        ' not depend on the 33 counted steps.
        ProgressBar1.Value = ProgressBar1.Maximum

        '完了画面
        EndTune.Visible = True


    End Sub

    ''' <summary>
    ''' Runs the one-off maintenance that the saved options ask for. Of the maintenance options,
    ''' only the registry cleaning has code in this program (RegClean, which also writes the .ger
    ''' rollback file that the rollback page lists).
    ''' </summary>
    Private Sub doMaint()
        ' The result is compared with the string "1". Any other string skips the registry
        ' cleaning, so only a checked CheckReg at save time leads to RegClean.delete.
        If Common.checkKey("mntReg") = "1" Then
            RegClean.delete()
        End If
    End Sub

End Class
