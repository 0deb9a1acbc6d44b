' Drives the main window's menu: each menu button, its label and the matching menu items and
' buttons switch FuncTab to one page, set the page icon and set the title in the chosen language.
' Some pages also refresh their data when opened. Every page switch first calls closeinst to hide
' overlay panels, then calls setImage, which selects the tab and redraws all menu buttons from the
' selected index, the licence fields in Selnerel and con.Checked. The hover handlers draw a
' temporary image on the button under the mouse, and the leave handler restores every button by
' calling setImage with the current tab index, so FuncTab.SelectedIndex is the only record of
' which page is active. Locked pages send the click on to Menu07_Click.
Imports System.IO.Directory
Imports System.IO.DirectoryInfo
Imports System.IO.File
Imports Microsoft.Win32
Imports System.Configuration
Partial Public Class MainMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each branch is a separate If rather than ElseIf, but sender can equal only one control, so
    ''' at most one image is set. Because sender is typed Object, BackgroundImage is set through
    ''' late binding at run time. A locked page shows the shared mausover image, matching the lock
    ''' tests in setImage.
    ''' </summary>
    Private Sub MenuMouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu00.MouseHover, Menu01.MouseHover, Menu02.MouseHover, Menu03.MouseHover, Menu04.MouseHover, Menu05.MouseHover, Menu06.MouseHover, Menu07.MouseHover, Menu08.MouseHover, Menu09.MouseHover, Menu10.MouseHover, Menu13.MouseHover
        ' Menu00 has no locked state, so its hover image never depends on the licence.
        If sender.Equals(Menu00) Then
            sender.BackgroundImage = My.Resources.infoLM
        End If
        If sender.Equals(Menu01) Then
            ' Menu01 and Menu08 are locked by licType = 0 alone; Menu02 to Menu06 are also locked
            ' when parentID equals one fixed value.
            If Selnerel.licType = 0 Then
                sender.BackgroundImage = My.Resources.mausover
            Else
                sender.BackgroundImage = My.Resources.tuneLM
            End If
        End If
        If sender.Equals(Menu02) Then
            ' VB's Or evaluates both sides, and either one being true locks the page. Example:
            ' licType 1 together with that parentID still shows mausover.
            If Selnerel.licType = 0 Or Selnerel.parentID = "4h3mp7nh" Then
                sender.BackgroundImage = My.Resources.mausover
            Else
                sender.BackgroundImage = My.Resources.startupLM
            End If
        End If
        If sender.Equals(Menu03) Then
            If Selnerel.licType = 0 Or Selnerel.parentID = "4h3mp7nh" Then
                sender.BackgroundImage = My.Resources.mausover
            Else
                sender.BackgroundImage = My.Resources.uninstallLM
            End If
        End If
        If sender.Equals(Menu04) Then
            If Selnerel.licType = 0 Or Selnerel.parentID = "4h3mp7nh" Then
                sender.BackgroundImage = My.Resources.mausover
            Else
                sender.BackgroundImage = My.Resources.cpuLM
            End If
        End If
        If sender.Equals(Menu05) Then
            If Selnerel.licType = 0 Or Selnerel.parentID = "4h3mp7nh" Then
                sender.BackgroundImage = My.Resources.mausover
            Else
                sender.BackgroundImage = My.Resources.winLM
            End If
        End If
        If sender.Equals(Menu06) Then
            If Selnerel.licType = 0 Or Selnerel.parentID = "4h3mp7nh" Then
                sender.BackgroundImage = My.Resources.mausover
            Else
                sender.BackgroundImage = My.Resources.deleteLM
            End If
        End If
        If sender.Equals(Menu07) Then
            ' Menu07 and Menu10 depend only on con.Checked, not on the licence type; when it is
            ' unchecked they show deletecannot, the same image setImage gives them.
            If con.Checked Then
                sender.BackgroundImage = My.Resources.lisenceLM
            Else
                sender.BackgroundImage = My.Resources.deletecannot
            End If
        End If
        If sender.Equals(Menu08) Then
            If Selnerel.licType = 0 Then
                sender.BackgroundImage = My.Resources.mausover
            Else
                sender.BackgroundImage = My.Resources.roolbackLM
            End If
        End If
        If sender.Equals(Menu09) Then
            ' Only licType2 = 1 gets the protect3 hover; any other value, 0 included, shows
            ' disProtect.
            If Selnerel.licType2 = 1 Then
                sender.BackgroundImage = My.Resources.protect3
            Else
                sender.BackgroundImage = My.Resources.disProtect
            End If
        End If
        If sender.Equals(Menu10) Then
            If con.Checked Then
                sender.BackgroundImage = My.Resources.mailLM
            Else
                sender.BackgroundImage = My.Resources.deletecannot
            End If
        End If
        If sender.Equals(Menu13) Then
            ' When con is unchecked the hover image is radix_n, which is also the normal image
            ' setImage gives Menu13, so the button looks unchanged.
            If con.Checked Then
                sender.BackgroundImage = My.Resources.radix_o
            Else
                sender.BackgroundImage = My.Resources.radix_n
            End If
        End If
    End Sub

    Private Sub MenuMouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu00.MouseLeave, Menu01.MouseLeave, Menu02.MouseLeave, Menu03.MouseLeave, Menu04.MouseLeave, Menu05.MouseLeave, Menu06.MouseLeave, Menu07.MouseLeave, Menu08.MouseLeave, Menu09.MouseLeave, Menu10.MouseLeave, Menu13.MouseLeave
        ' No previous image is saved. Leaving any button redraws all of them from the current tab,
        ' which undoes the hover without knowing which button it was on. This works because
        ' setImage accepts the same index it writes back to FuncTab.SelectedIndex.
        setImage(FuncTab.SelectedIndex)
    End Sub
    Private Sub LabelMouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelMenu01.MouseHover, LabelMenu02.MouseHover, LabelMenu03.MouseHover, LabelMenu04.MouseHover, LabelMenu05.MouseHover, LabelMenu06.MouseHover, LabelMenu07.MouseHover, LabelMenu08.MouseHover, LabelMenu09.MouseHover, LabelMenu10.MouseHover, LabelMenu13.MouseHover
        ' sender is Object, so ForeColor is set late-bound; the label turns blue while the mouse
        ' is over it.
        sender.forecolor = Color.Blue
    End Sub

    Private Sub LabelMouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelMenu01.MouseLeave, LabelMenu02.MouseLeave, LabelMenu03.MouseLeave, LabelMenu04.MouseLeave, LabelMenu05.MouseLeave, LabelMenu06.MouseLeave, LabelMenu07.MouseLeave, LabelMenu08.MouseLeave, LabelMenu09.MouseLeave, LabelMenu10.MouseLeave, LabelMenu13.MouseLeave
        ' Always resets to black, whatever colour the label had before the hover.
        sender.forecolor = Color.Black
    End Sub


    ''' <summary>
    ''' Makes page number menu current and redraws every menu button. The number is also the FuncTab
    ''' index: 0 to 8 and 10 match Menu00 to Menu08 and Menu10, 11 and 12 are the version and PC
    ''' information pages, 14 highlights Menu09 and 15 highlights Menu13. A button gets its "now"
    ''' image when it is current, its "cannot" image when locked, and its normal image otherwise.
    ''' </summary>
    Private Sub setImage(ByVal menu As Integer)
        ' The tab is selected first, so the page switches even for numbers that no button tests,
        ' such as 11 and 12; those leave every button in its normal or locked look.
        FuncTab.SelectedIndex = menu
        ' Example with licType 1, a different parentID and con checked: setImage(3) gives Menu03
        ' uninstallnow2, and the other buttons get their normal images. With licType 0, Menu01 to
        ' Menu06 and Menu08 get their cannot images, while Menu00, Menu07, Menu10 and Menu13 keep
        ' their normal ones.
        If menu = 0 Then
            Menu00.BackgroundImage = My.Resources.infonow
        Else
            Menu00.BackgroundImage = My.Resources.infoL
        End If

        ' For the licence-locked pages the current-page test comes first, so a locked page would
        ' still show as current if setImage were called with its number; the click handlers send
        ' locked clicks to Menu07_Click instead.
        If menu = 1 Then
            Menu01.BackgroundImage = My.Resources.tunenow
        Else
            If Selnerel.licType = 0 Then
                Menu01.BackgroundImage = My.Resources.tunecannot
            Else
                Menu01.BackgroundImage = My.Resources.tuneL
            End If
        End If
        If menu = 2 Then
            Menu02.BackgroundImage = My.Resources.startupnow
        Else
            If Selnerel.licType = 0 Or Selnerel.parentID = "4h3mp7nh" Then
                Menu02.BackgroundImage = My.Resources.startupcannot
            Else
                Menu02.BackgroundImage = My.Resources.startL
            End If
        End If
        If menu = 3 Then
            Menu03.BackgroundImage = My.Resources.uninstallnow2
        Else
            If Selnerel.licType = 0 Or Selnerel.parentID = "4h3mp7nh" Then
                Menu03.BackgroundImage = My.Resources.uninstallcannot
            Else
                Menu03.BackgroundImage = My.Resources.uninstallL
            End If
        End If
        If menu = 4 Then
            Menu04.BackgroundImage = My.Resources.cpunow
        Else
            If Selnerel.licType = 0 Or Selnerel.parentID = "4h3mp7nh" Then
                Menu04.BackgroundImage = My.Resources.cpucannot
            Else
                Menu04.BackgroundImage = My.Resources.cpuL
            End If
        End If
        If menu = 5 Then
            Menu05.BackgroundImage = My.Resources.winnow
        Else
            If Selnerel.licType = 0 Or Selnerel.parentID = "4h3mp7nh" Then
                Menu05.BackgroundImage = My.Resources.wincannot
            Else
                Menu05.BackgroundImage = My.Resources.winL
            End If
        End If
        If menu = 6 Then
            Menu06.BackgroundImage = My.Resources.deletenow
        Else
            If Selnerel.licType = 0 Or Selnerel.parentID = "4h3mp7nh" Then
                Menu06.BackgroundImage = My.Resources.deletecannot
            Else
                Menu06.BackgroundImage = My.Resources.deleteL
            End If
        End If
        ' Here the order is reversed: con.Checked is tested before the page number, so with con
        ' unchecked Menu07 shows deletecannot even while the licence page is current.
        If Not con.Checked Then
            Menu07.BackgroundImage = My.Resources.deletecannot
        ElseIf menu = 7 Then
            Menu07.BackgroundImage = My.Resources.lisencenow
        Else
            Menu07.BackgroundImage = My.Resources.licenseL
        End If

        If menu = 8 Then
            Menu08.BackgroundImage = My.Resources.roolbacknow
        Else
            If Selnerel.licType = 0 Then
                Menu08.BackgroundImage = My.Resources.roolbackcannot
            Else
                Menu08.BackgroundImage = My.Resources.roolbuckL
            End If
        End If

        ' Menu09 is highlighted by 14, not 9, and licType2 = 0 is tested before the page number,
        ' so a disabled button never shows protect2.
        If Selnerel.licType2 = 0 Then
            Menu09.BackgroundImage = My.Resources.disProtect
        ElseIf menu = 14 Then
            Menu09.BackgroundImage = My.Resources.protect2
        Else
            Menu09.BackgroundImage = My.Resources.protect1
        End If
        ' Same order as Menu07: an unchecked con overrides the current-page image.
        If Not con.Checked Then
            Menu10.BackgroundImage = My.Resources.deletecannot
        ElseIf menu = 10 Then
            Menu10.BackgroundImage = My.Resources.mailnow
        Else
            Menu10.BackgroundImage = My.Resources.mailL
        End If

        ' Menu13 is highlighted by 15 and has no locked image in this method.
        If menu = 15 Then
            Menu13.BackgroundImage = My.Resources.radix_c
        Else
            Menu13.BackgroundImage = My.Resources.radix_n
        End If
    End Sub
    '#####################################################
    '###########                            ##############
    '###########            MENU 00         ##############
    '###########                            ##############
    '#####################################################

    Public Sub Menu00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu00.Click, MenuItemTools.Click, Button29.Click, Help.Click
        ' closeinst runs before setImage so that an instruction, result or licence panel left open
        ' on PanelParent does not cover the newly selected page.
        closeinst()
        setImage(0)
        SubIcon.BackgroundImage = My.Resources.infoBS
        ' Any language value other than en and tw falls through to the Japanese text; every page
        ' title in this file uses the same three-way choice.
        If Selnerel.language = "en" Then
            SubTitle.Text = "About this software/components of the software"
        ElseIf Selnerel.language = "tw" Then
            SubTitle.Text = "關於軟體・安裝工具一覽"
        Else
            SubTitle.Text = "本ソフトウェアについて・実装ツール一覧"
        End If
    End Sub
    '#####################################################
    '###########                            ##############
    '###########            MENU 01         ##############
    '###########                            ##############
    '#####################################################
    Public Sub Menu01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu01.Click, LabelMenu01.Click, MenuItemTune.Click, Panel12.Click, Panel15.Click
        closeinst()
        ' Custom settings are reloaded on every click, before the lock check, so they load even
        ' when the click ends on the licence page.
        Common.loadCustomSetting()
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = 100
        If Selnerel.licType = 0 Then
            ' A locked click is redirected: Menu07_Click runs closeinst again and shows the
            ' licence page, receiving the original sender and e.
            Menu07_Click(sender, e)
        Else
            setImage(1)
            SubIcon.BackgroundImage = My.Resources.tuneBS
            If Selnerel.language = "en" Then
                SubTitle.Text = "Tune up Windows"
            ElseIf Selnerel.language = "tw" Then
                SubTitle.Text = "Windowsの動作設定の最適化（オートチューニング・メンテナンス）"
            Else
                SubTitle.Text = "Windowsの動作設定の最適化（オートチューニング・メンテナンス）"
            End If
        End If
    End Sub

    '#####################################################
    '###########                            ##############
    '###########            MENU 02         ##############
    '###########                            ##############
    '#####################################################
    Public Sub Menu02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu02.Click, LabelMenu02.Click, MenuItemStartup.Click, Button7.Click, Button32.Click, Button35.Click
        closeinst()
        ' ProgressBar2 is reset on every click, even when the click is then redirected to the
        ' licence page.
        ProgressBar2.Value = 0
        ProgressBar2.Maximum = 100
        If Selnerel.licType = 0 Or Selnerel.parentID = "4h3mp7nh" Then
            Menu07_Click(sender, e)
        Else
            setImage(2)
            SubIcon.BackgroundImage = My.Resources.startupBS
            If Selnerel.language = "en" Then
                SubTitle.Text = "Configure Startup process"
            ElseIf Selnerel.language = "tw" Then
                SubTitle.Text = "スタートアップ項目の選択"
            Else
                SubTitle.Text = "スタートアップ項目の選択"
            End If
            ' The startup list is refilled only on an unlocked visit, after the title is set; a
            ' locked click never reaches it.
            setStartUpList()
        End If
    End Sub
    '#####################################################
    '###########                            ##############
    '###########            MENU 03         ##############
    '###########                            ##############
    '#####################################################
    Public Sub Menu03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu03.Click, LabelMenu03.Click, MenuItemUninstall.Click, Button8.Click, Button38.Click
        closeinst()
        If Selnerel.licType = 0 Or Selnerel.parentID = "4h3mp7nh" Then
            Menu07_Click(sender, e)
        Else
            setImage(3)
            SubIcon.BackgroundImage = My.Resources.uninstallBS
            If Selnerel.language = "en" Then
                SubTitle.Text = "Uninstall support"
            ElseIf Selnerel.language = "tw" Then
                SubTitle.Text = "アンインストール支援"
            Else
                SubTitle.Text = "アンインストール支援"
            End If
            ' Both calls run on every unlocked visit, loadMaster first, so the uninstall list is
            ' rebuilt each time the page opens.
            loadMaster()
            InstalledList()
        End If
    End Sub
    '#####################################################
    '###########                            ##############
    '###########            MENU 04         ##############
    '###########                            ##############
    '#####################################################

    Public Sub Menu04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu04.Click, LabelMenu04.Click, MenuItemCPU.Click, Button9.Click, Button40.Click, Button26.Click
        closeinst()
        If Selnerel.licType = 0 Or Selnerel.parentID = "4h3mp7nh" Then
            Menu07_Click(sender, e)
        Else
            setImage(4)
            SubIcon.BackgroundImage = My.Resources.cpuBS
            If Selnerel.language = "en" Then
                SubTitle.Text = "Setting CPU priority"
            ElseIf Selnerel.language = "tw" Then
                SubTitle.Text = "CPU優先度の設定"
            Else
                SubTitle.Text = "CPU優先度の設定"
            End If
            ' The process list is rebuilt on each unlocked visit, so it is refreshed every time
            ' the page opens.
            setProcessList()
        End If
    End Sub
    '#####################################################
    '###########                            ##############
    '###########            MENU 05         ##############
    '###########                            ##############
    '#####################################################

    Public Sub Menu05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu05.Click, LabelMenu05.Click, MenuItemWindows.Click, Button10.Click, Button39.Click, Button41.Click, Button46.Click, Button44.Click, Button48.Click
        closeinst()
        If Selnerel.licType = 0 Or Selnerel.parentID = "4h3mp7nh" Then
            Menu07_Click(sender, e)
        Else
            setImage(5)
            SubIcon.BackgroundImage = My.Resources.winBS
            If Selnerel.language = "en" Then
                SubTitle.Text = "Optimizing Windows Setup"
            ElseIf Selnerel.language = "tw" Then
                SubTitle.Text = "Windows設定の最適化"
            Else
                SubTitle.Text = "Windows設定の最適化"
            End If
            ' Each visit sets the four setting icons to their 赤 images and gives their panels a
            ' single border, whatever an earlier visit left them showing.
            WinUAC.BackgroundImage = My.Resources.赤UAC
            WinPrinter.BackgroundImage = My.Resources.赤PRI
            WinPower.BackgroundImage = My.Resources.赤BAT
            WinIME.BackgroundImage = My.Resources.赤IME

            PanelUAC.BorderStyle = BorderStyle.FixedSingle
            PanelPrinter.BorderStyle = BorderStyle.FixedSingle
            PanelPower.BorderStyle = BorderStyle.FixedSingle
            PanelIME.BorderStyle = BorderStyle.FixedSingle
        End If
    End Sub
    '#####################################################
    '###########                            ##############
    '###########            MENU 06         ##############
    '###########                            ##############
    '#####################################################

    Public Sub Menu06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu06.Click, LabelMenu06.Click, MenuItemSecure.Click, Button11.Click, Button42.Click, Button43.Click, Button45.Click, Button47.Click
        ' Button42/43/45/47 are the "next" buttons of the four Windows-settings instruction panels.
        closeinst()
        ' Same lock as Menu02 to Menu05 in MenuMouseHover and setImage for Menu06.
        If Selnerel.licType = 0 Or Selnerel.parentID = "4h3mp7nh" Then
            Menu07_Click(sender, e)
        Else
            setImage(6)
            SubIcon.BackgroundImage = My.Resources.deleteBS
            If Selnerel.language = "en" Then
                SubTitle.Text = "Resolve security software conflicts"
            ElseIf Selnerel.language = "tw" Then
                SubTitle.Text = "解決防毒軟體干擾設定"
            Else
                SubTitle.Text = "セキュリティソフト干渉解決"
            End If
        End If
    End Sub
    '#####################################################
    '###########                            ##############
    '###########            MENU 07         ##############
    '###########                            ##############
    '#####################################################

    Public Sub Menu07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu07.Click, LabelMenu07.Click, MenuItemLicense.Click, MenuItemLicence2.Click, Button12.Click
        ' The licence page has no lock: every locked handler sends the user here. closeinst also
        ' closes LicP1 to LicP3, so callers that want one of them open it after this call.
        closeinst()
        ' Every locked handler ends here. setImage(7) draws Menu07 as current only when
        ' con.Checked is true.
        setImage(7)
        SubIcon.BackgroundImage = My.Resources.lisenceBS
        If Selnerel.language = "en" Then
            SubTitle.Text = "License management"
        ElseIf Selnerel.language = "tw" Then
            SubTitle.Text = "註冊碼管理"
        Else
            SubTitle.Text = "ライセンス管理"
        End If
    End Sub
    '#####################################################
    '###########                            ##############
    '###########            MENU 08         ##############
    '###########                            ##############
    '#####################################################

    Public Sub Menu08_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu08.Click, LabelMenu08.Click, MenuItemRollback.Click, Button13.Click
        closeinst()
        ' Menu08 checks licType alone, as in MenuMouseHover and setImage.
        If Selnerel.licType = 0 Then
            Menu07_Click(sender, e)
        Else
            setImage(8)
            SubIcon.BackgroundImage = My.Resources.roolbackBS
            If Selnerel.language = "en" Then
                SubTitle.Text = "Rollback"
            ElseIf Selnerel.language = "tw" Then
                SubTitle.Text = "系統還原"
            Else
                SubTitle.Text = "ロールバック"
            End If
            ' The rollback list is rebuilt on every visit from the .ger files in the install
            ' folder.
            setRestoreList()
        End If
    End Sub
    '#####################################################
    '###########                            ##############
    '###########            MENU 09         ##############
    '###########                            ##############
    '#####################################################

    Public Sub Menu09_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu09.Click, LabelMenu09.Click, MenuItemProtect.Click, Button14.Click
        closeinst()
        ' Menu09 is locked by licType2, as in MenuMouseHover and setImage. The protect page
        ' itself is opened by its own menu handler.
        If Selnerel.licType2 = 0 Then
            Menu07_Click(sender, e)
        Else
            ' The original sender and e are passed on, so that handler runs exactly as it would
            ' for its own click.
            BrowserProtectBToolStripMenuItem_Click(sender, e)
        End If
    End Sub
    '#####################################################
    '###########                            ##############
    '###########            MENU 10         ##############
    '###########                            ##############
    '#####################################################

    Public Sub Menu10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu10.Click, LabelMenu10.Click, MenuItemReport.Click, Button15.Click, Button52.Click, Label5.Click
        ' Button52 and Label5 are the report link on the Remove page. The report form itself is
        ' loaded by setreport in Form_Load.
        closeinst()
        ' The report page opens whatever con.Checked is; only the button image depends on it.
        setImage(10)
        SubIcon.BackgroundImage = My.Resources.mailBS
        If Selnerel.language = "en" Then
            SubTitle.Text = "Bug Report/Feature Request"
        ElseIf Selnerel.language = "tw" Then
            SubTitle.Text = "錯誤報告・改善建議"
        Else
            SubTitle.Text = "バグ報告・改善要望"
        End If
    End Sub
    '#####################################################
    '###########                            ##############
    '###########            MENU 13         ##############
    '###########                            ##############
    '#####################################################

    Public Sub Menu13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu13.Click, LabelMenu13.Click, MenuItemPurchase.Click, Button56.Click
        ' The purchase page has no locked state, as in setImage.
        closeinst()
        ' 15 is the purchase page's tab index and the value setImage uses to highlight Menu13.
        setImage(15)
        SubIcon.BackgroundImage = My.Resources.lisenceBS
        If Selnerel.language = "en" Then
            SubTitle.Text = "Purchase license"
        ElseIf Selnerel.language = "tw" Then
            SubTitle.Text = "購買註冊碼"
        Else
            SubTitle.Text = "ライセンス購入"
        End If
    End Sub

    Private Sub MenuItemVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemVersion.Click
        closeinst()
        ' 11 selects the version tab; no menu button is drawn as current for it.
        setImage(11)
        SubIcon.BackgroundImage = My.Resources.バージョンアイコン
        If Selnerel.language = "en" Then
            SubTitle.Text = "Version"
        ElseIf Selnerel.language = "tw" Then
            SubTitle.Text = "版本"
        Else
            SubTitle.Text = "バージョン"
        End If
        ' Application.ProductVersion comes from the running assembly's version attributes, so this
        ' label changes only when the program is built with a new version.
        Version.Text = Application.ProductVersion
    End Sub

    Private Sub MenuItemPCInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemPCInfo.Click
        closeinst()
        ' 12 selects the PC information tab; as with 11, no menu button is drawn as current.
        setImage(12)
        SubIcon.BackgroundImage = My.Resources.infoBS
        If Selnerel.language = "en" Then
            SubTitle.Text = "PC information"
        ElseIf Selnerel.language = "tw" Then
            SubTitle.Text = "PC資訊"
        Else
            SubTitle.Text = "PC情報"
        End If
        ' The same values setreport sends, from the PC information the launcher read.
        CPUName.Text = Trim(Selnerel.info.CPUName) + " " + Trim(Selnerel.info.CPUType) + "bit"
        ' & converts the number to text before the unit is added, so a MemorySize of 4096 shows as
        ' 4096 MB.
        MemorySize.Text = Selnerel.info.MemorySize & " MB"
        OSName.Text = Selnerel.info.OSName
        ' Unlike the other fields, this value comes from the process environment: it is the
        ' logged-on user's name, not a value from Selnerel.info.
        SystemName.Text = Environment.UserName
        MACAddress.Text = Selnerel.mac
    End Sub

    ''' <summary>
    ''' Hides the overlay panels on PanelParent (the Windows-settings instructions, the three
    ''' "done" panels and the licence panels), so they do not cover the page chosen next.
    ''' </summary>
    Private Sub closeinst()
        ' The panels are only hidden, not disposed, so a later handler can show one again by
        ' setting Visible back to True.
        InstIME.Visible = False
        InstUAC.Visible = False
        InstPower.Visible = False
        InstPrinter.Visible = False
        EndTune.Visible = False
        EndStart.Visible = False
        EndCPU.Visible = False
        closeLic()
    End Sub
End Class
