' Brings up the start window: it scales its controls for the screen DPI, applies the language,
' brands both this form and MainMenu by the OEM code, fills the PC spec labels, registers the
' uninstall command, stops a second running copy and starts the boot timers and the helper
' process. Form_SP_Load then loads the master sheet, finds the tune and protect licence keys in
' the local cache folder or from the server, fetches their records and passes them to assign. The
' steps share module-level state (dpiFactor, language, proxy, oem, installPath, info, mac, inst1,
' inst2, parentID) that the helpers read. MainMenu is set up here before it loads.
Imports System.ServiceProcess
Imports Microsoft.Win32

Partial Public Class Selnerel
    Inherits System.Windows.Forms.Form

    ' Mono raises Load again when it makes the form's window anew (ShowInTaskbar changes); the
    ' start runs once, as under Windows.
    Private loaded As Boolean

    ' ロード時
    Private Sub Selnerel_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Return before any step repeats: a second pass would add the labels to their panels again
        ' and subtract the panel offsets a second time, moving Label2, Label3 and Label5 out of
        ' place.
        If loaded Then Return
        loaded = True

        dpiFactor = 96 / My.Forms.Form_Master.CurrentAutoScaleDimensions.Width
        ' dpiFactor is the 96-DPI baseline divided by the master form's current scale width. At
        ' 120 DPI it is 96 / 120 = 0.8, and at 96 DPI it is 1.
        scaling()

        ' The OEM branches below run after setLanguage, so any text they write (Label1, the group
        ' box captions, MainMenu labels) replaces what the language step put there.
        language = getLanguage(True, True)
        setLanguage()

        ' Shade is not in the scaling list, so this fixed pixel size is the size it keeps.
        Shade.Size = New Size(495, 272)

        '-----デザイン調整-----
        Panel1.Controls.Add(Label1)
        ' Label1 goes into Panel1 above with its coordinates left as they are, while the next
        ' three labels also have their panel's offset removed below.
        Panel2.Controls.Add(Label2)
        Panel3.Controls.Add(Label3)
        Panel5.Controls.Add(Label5)
        ' Once a label belongs to a panel, Top and Left count from the panel's corner, so the
        ' panel's position is subtracted to keep the label where it was on the form. A label at
        ' (120, 40) inside a panel at (100, 30) becomes (20, 10).
        Label2.Top -= Panel2.Top
        Label2.Left -= Panel2.Left
        Label3.Top -= Panel3.Top
        Label3.Left -= Panel3.Left
        Label5.Top -= Panel5.Top
        Label5.Left -= Panel5.Left

        ' Every web request reads proxy, and the first ones (updateFile below) follow here.
        proxy = (checkKey("Proxy") = "1")

        ' The code is compared as a string against the literals below. A value that no branch
        ' matches falls through to the final Else.
        oem = getOEM(True, True)

        ' Most branches follow one pattern: updateFile with the brand's icon file name, a title
        ' image on both forms, fixed pixel sizes of 488 x 355 for this form and 736 x 555 for
        ' MainMenu, and the brand icon on both. These sizes are set after scaling() and are not
        ' multiplied by dpiFactor.
        If oem = "1" Then
            updateFile(installPath, "nln.ico")
            PanelTitle.BackgroundImage = My.Resources._488ボタンなし
            MainMenu.PanelTitle.BackgroundImage = My.Resources._746ボタンなし
            Me.Size = New System.Drawing.Size(488, 355)
            Me.Icon = My.Resources.nln

            MainMenu.Size = New System.Drawing.Size(736, 555)
            MainMenu.Icon = My.Resources.nln   '新幹線アイコン変更

        ElseIf oem = "2" Then
            updateFile(installPath, "sksk.ico")
            PanelTitle.BackgroundImage = My.Resources.dango小
            ButtonClose.BackgroundImage = My.Resources.dangoバツ
            MainMenu.PanelTitle.BackgroundImage = My.Resources.dango中
            MainMenu.Buttonclose.BackgroundImage = My.Resources.dangoバツ
            Me.Size = New System.Drawing.Size(488, 355)
            Me.Icon = My.Resources.sksk

            MainMenu.Size = New System.Drawing.Size(736, 555)
            MainMenu.Icon = My.Resources.sksk   'だんごすぴーどんアイコン変更

        ElseIf oem = "---3" Then
            updateFile(installPath, "sb.ico")
            PanelTitle.BackgroundImage = My.Resources.shiest小
            MainMenu.PanelTitle.BackgroundImage = My.Resources.shiest中
            Me.Size = New System.Drawing.Size(488, 355)
            Me.Icon = My.Resources.sb

            MainMenu.Size = New System.Drawing.Size(736, 555)
            MainMenu.Icon = My.Resources.sb
            MainMenu.LabelMenu09.Visible = False
            MainMenu.Button14.Visible = False
            MainMenu.Menu09.Visible = False

        ElseIf oem = "4" Then
            updateFile(installPath, "kaisoku.ico")
            PanelTitle.BackgroundImage = My.Resources.快速小2
            MainMenu.PanelTitle.BackgroundImage = My.Resources.快速中
            Me.Size = New System.Drawing.Size(488, 355)
            Me.Icon = My.Resources.kaisoku

            MainMenu.Size = New System.Drawing.Size(736, 555)
            MainMenu.Icon = My.Resources.kaisoku   '快速楽PCアイコン変更

        ElseIf oem = "5" Then
            updateFile(installPath, "se.ico")
            PanelTitle.BackgroundImage = My.Resources.smile_express_Menu_50x686
            MainMenu.PanelTitle.BackgroundImage = My.Resources.smile_express_Splash_50x696
            Me.Size = New System.Drawing.Size(488, 355)
            Me.Icon = My.Resources.se

            MainMenu.Size = New System.Drawing.Size(736, 555)
            MainMenu.Icon = My.Resources.se   ' アイコン変更

        ElseIf oem = "6" Then
            updateFile(installPath, "kt.ico")
            PanelTitle.BackgroundImage = My.Resources.タキザワクン
            MainMenu.PanelTitle.BackgroundImage = My.Resources.タキザワクン
            Me.Size = New System.Drawing.Size(488, 355)
            Me.Icon = My.Resources.kt

            MainMenu.Size = New System.Drawing.Size(736, 555)
            MainMenu.Icon = My.Resources.kt  ' アイコン変更

        ElseIf oem = "7" Then
            updateFile(installPath, "sso.ico")
            PanelTitle.BackgroundImage = My.Resources.dango小
            ButtonClose.BackgroundImage = My.Resources.dangoバツ
            MainMenu.PanelTitle.BackgroundImage = My.Resources.dango中
            MainMenu.Buttonclose.BackgroundImage = My.Resources.dangoバツ

            PanelTitle.BackgroundImage = My.Resources.瞬速王小
            MainMenu.PanelTitle.BackgroundImage = My.Resources.瞬速王中
            Me.Size = New System.Drawing.Size(488, 355)
            Me.Icon = My.Resources.sso  'だんごすぴーどん瞬速王

            MainMenu.Size = New System.Drawing.Size(736, 555)
            MainMenu.Icon = My.Resources.sso  ' アイコン変更

        ElseIf oem = "8" Then
            updateFile(installPath, "rs.ico")
            PanelTitle.BackgroundImage = My.Resources.smileboost
            MainMenu.PanelTitle.BackgroundImage = My.Resources.smileboost
            Me.Size = New System.Drawing.Size(488, 355)
            Me.Icon = My.Resources.rs

            MainMenu.Size = New System.Drawing.Size(736, 555)
            MainMenu.Icon = My.Resources.rs   'アイコン

        ElseIf oem = "9" Then
            updateFile(installPath, "gt.ico")
            PanelTitle.BackgroundImage = My.Resources.GT_P
            MainMenu.PanelTitle.BackgroundImage = My.Resources.GT_Menu
            Me.Size = New System.Drawing.Size(488, 355)
            Me.Icon = My.Resources.gt
            MainMenu.Size = New System.Drawing.Size(736, 555)
            MainMenu.Icon = My.Resources.gt
            ' Only branches 9, 11, 12, 13, 17 to 19 and 22 to 24 load pages into the two browser
            ' controls. In the others, the controls keep whatever the designer gave them.
            WebBrowserBlue.Navigate("http://vendor1.example/tune/bottom.html")
            WebBrowserRed.Navigate("http://vendor1.example/tune/right.html")
            Label1.Text = "ライセンスの追加"

        ElseIf oem = "10" Then
            updateFile(installPath, "rdx.ico")
            PanelTitle.BackgroundImage = My.Resources._50_448
            PanelTitle.BackColor = Color.White
            PanelTitle.BackgroundImageLayout = ImageLayout.None
            MainMenu.PanelTitle.BackgroundImage = My.Resources._50_706
            MainMenu.PanelTitle.BackColor = Color.White
            MainMenu.PanelTitle.BackgroundImageLayout = ImageLayout.None
            Me.Size = New System.Drawing.Size(488, 355)
            Me.Icon = My.Resources.rdx
            MainMenu.Size = New System.Drawing.Size(736, 555)
            MainMenu.Icon = My.Resources.rdx

        ElseIf oem = "11" Then
            updateFile(installPath, "nf.ico")
            PanelTitle.BackgroundImage = My.Resources.gardato
            MainMenu.PanelTitle.BackgroundImage = My.Resources.gardato
            Me.Size = New System.Drawing.Size(488, 355)
            Me.Icon = My.Resources.nf
            MainMenu.Size = New System.Drawing.Size(736, 555)
            MainMenu.Icon = My.Resources.nf
            WebBrowserBlue.Navigate("http://tune-site.example/auth/partner2.php?num=0")
            WebBrowserRed.Navigate("http://dev.vendor2.example/tune/about/campaign01")
            ' Only code 11 moves WebBrowserBlue, to a fixed pixel point that is not scaled.
            WebBrowserBlue.Location = New System.Drawing.Point(3, 310)
            Label1.Text = "ライセンスの追加"

        ElseIf oem = "12" Then
            updateFile(installPath, "sv.ico")
            PanelTitle.BackgroundImage = My.Resources.sw
            MainMenu.PanelTitle.BackgroundImage = My.Resources.sw
            Me.Size = New System.Drawing.Size(488, 355)
            Me.Icon = My.Resources.sw1
            MainMenu.Size = New System.Drawing.Size(736, 555)
            MainMenu.Icon = My.Resources.sw1
            WebBrowserBlue.Navigate("http://vendor3.example/s-vaccine/banner/blue")
            WebBrowserRed.Navigate("http://vendor3.example/s-vaccine/banner/red")

        ElseIf oem = "13" Then
            updateFile(installPath, "gt.ico")
            PanelTitle.BackgroundImage = My.Resources.g_MA
            MainMenu.PanelTitle.BackgroundImage = My.Resources.g_MN
            Me.Size = New System.Drawing.Size(488, 355)
            Me.Icon = My.Resources.gt
            MainMenu.Size = New System.Drawing.Size(736, 555)
            MainMenu.Icon = My.Resources.gt
            WebBrowserBlue.Navigate("http://vendor1.example/tune/bottom.html")
            WebBrowserRed.Navigate("http://vendor1.example/tune/right.html")
            Label1.Text = "ライセンスの追加"

        ElseIf oem = "14" Then
            updateFile(installPath, "sm.ico")
            PanelTitle.BackgroundImage = My.Resources.mts
            MainMenu.PanelTitle.BackgroundImage = My.Resources.mtm
            PanelTitle.BackColor = Color.White
            MainMenu.PanelTitle.BackColor = Color.White
            Me.Size = New System.Drawing.Size(488, 355)
            Me.Icon = My.Resources.sm
            MainMenu.Size = New System.Drawing.Size(736, 555)
            MainMenu.Icon = My.Resources.sm

        ElseIf oem = "15" Then
            updateFile(installPath, "sm.ico")
            PanelTitle.BackgroundImage = My.Resources.mps
            MainMenu.PanelTitle.BackgroundImage = My.Resources.mpm
            PanelTitle.BackColor = Color.White
            MainMenu.PanelTitle.BackColor = Color.White
            Me.Size = New System.Drawing.Size(488, 355)
            Me.Icon = My.Resources.sm
            MainMenu.Size = New System.Drawing.Size(736, 555)
            MainMenu.Icon = My.Resources.sm

        ElseIf oem = "16" Then
            ' This branch calls no updateFile and sets no icon, so both forms keep the icon they
            ' already had. It only hides MainMenu's GroupBox4 and GroupBox5.
            PanelTitle.BackgroundImage = My.Resources.Academic
            MainMenu.PanelTitle.BackgroundImage = My.Resources.Academic
            ButtonClose.BackgroundImage = My.Resources.dangoバツ
            MainMenu.Buttonclose.BackgroundImage = My.Resources.dangoバツ
            Me.Size = New System.Drawing.Size(488, 355)
            MainMenu.Size = New System.Drawing.Size(736, 555)
            MainMenu.GroupBox4.Visible = False
            MainMenu.GroupBox5.Visible = False
            '"17"だと黒色文字に変更

        ElseIf oem = "17" Or oem = "18" Or oem = "19" Then
            ' Codes 17, 18 and 19 first share one layout: browser pages, image backgrounds on the
            ' four button panels with black label text on them, a different close button image and
            ' a hidden GroupBox13. The inner If then sets the icon and title and hides menu
            ' entries for each code.
            Me.Size = New System.Drawing.Size(488, 355)
            MainMenu.Size = New System.Drawing.Size(736, 555)
            WebBrowserBlue.Navigate("https://www.vendor4.example/omakase/lp/index2.php")
            WebBrowserRed.Navigate("https://www.vendor4.example/omakase/lp/")
            Panel1.BackgroundImage = My.Resources.購入
            Panel2.BackgroundImage = My.Resources.適用
            Panel3.BackgroundImage = My.Resources.アンインストール
            Panel5.BackgroundImage = My.Resources.利用開始
            Label1.ForeColor = Color.Black
            Label2.ForeColor = Color.Black
            Label3.ForeColor = Color.Black
            Label5.ForeColor = Color.Black
            ButtonClose.BackgroundImage = My.Resources.白バツ
            MainMenu.Buttonclose.BackgroundImage = My.Resources.白バツ
            MainMenu.GroupBox13.Visible = False '買い物かご
            MainMenu.Panel20.BackgroundImage = My.Resources.購入
            MainMenu.Panel21.BackgroundImage = My.Resources.適用

            ' Code 19 hides a subset of what code 17 hides. Code 17 also hides Navi02, Label7,
            ' MenuItemProtect, Menu09, LabelMenu09 and Button14.
            If oem = "17" Then  '基本ライセンス
                updateFile(installPath, "PCTune.ico")
                PanelTitle.BackgroundImage = My.Resources.Tune
                MainMenu.PanelTitle.BackgroundImage = My.Resources.Tune
                Me.Icon = My.Resources.PCTune
                MainMenu.Icon = My.Resources.PCTune
                MainMenu.MenuItemUninstall.Visible = False
                MainMenu.MenuItemCPU.Visible = False
                MainMenu.MenuItemWindows.Visible = False
                MainMenu.MenuItemSecure.Visible = False
                MainMenu.MenuItemLicence2.Visible = False
                MainMenu.Menu03.Visible = False
                MainMenu.Menu04.Visible = False
                MainMenu.Menu05.Visible = False
                MainMenu.Menu06.Visible = False
                MainMenu.Dis3.Visible = False
                MainMenu.Dis4.Visible = False
                MainMenu.Dis5.Visible = False
                MainMenu.Dis6.Visible = False
                MainMenu.LabelMenu03.Visible = False
                MainMenu.LabelMenu04.Visible = False
                MainMenu.LabelMenu05.Visible = False
                MainMenu.LabelMenu06.Visible = False
                MainMenu.Navi02.Visible = False
                MainMenu.Label7.Visible = False
                MainMenu.MenuItemProtect.Visible = False
                MainMenu.Menu09.Visible = False
                MainMenu.LabelMenu09.Visible = False
                MainMenu.Button8.Visible = False
                MainMenu.Button9.Visible = False
                MainMenu.Button10.Visible = False
                MainMenu.Button11.Visible = False
                MainMenu.Button14.Visible = False
                '一括ライセンス
            ElseIf oem = "18" Then
                ' Code 18 hides the most. Menus 01 to 06 with their Dis and LabelMenu controls,
                ' the tune and startup items, Navi01, Label1, Panel12 and Button7 to Button11 all
                ' go, while Menu09 and Button14 stay visible.
                updateFile(installPath, "PCPro.ico")
                PanelTitle.BackgroundImage = My.Resources.Pro
                MainMenu.PanelTitle.BackgroundImage = My.Resources.Pro
                Me.Icon = My.Resources.PCPro
                MainMenu.Icon = My.Resources.PCPro
                MainMenu.Label1.Visible = False
                MainMenu.Navi01.Visible = False
                MainMenu.MenuItemTune.Visible = False
                MainMenu.MenuItemStartup.Visible = False
                MainMenu.MenuItemUninstall.Visible = False
                MainMenu.MenuItemCPU.Visible = False
                MainMenu.MenuItemWindows.Visible = False
                MainMenu.MenuItemSecure.Visible = False
                MainMenu.MenuItemLicence2.Visible = False
                MainMenu.Menu01.Visible = False
                MainMenu.Menu02.Visible = False
                MainMenu.Menu03.Visible = False
                MainMenu.Menu04.Visible = False
                MainMenu.Menu05.Visible = False
                MainMenu.Menu06.Visible = False
                MainMenu.Dis1.Visible = False
                MainMenu.Dis2.Visible = False
                MainMenu.Dis3.Visible = False
                MainMenu.Dis4.Visible = False
                MainMenu.Dis5.Visible = False
                MainMenu.Dis6.Visible = False
                MainMenu.LabelMenu01.Visible = False
                MainMenu.LabelMenu02.Visible = False
                MainMenu.LabelMenu03.Visible = False
                MainMenu.LabelMenu04.Visible = False
                MainMenu.LabelMenu05.Visible = False
                MainMenu.LabelMenu06.Visible = False
                MainMenu.Panel12.Visible = False
                MainMenu.Button7.Visible = False
                MainMenu.Button8.Visible = False
                MainMenu.Button9.Visible = False
                MainMenu.Button10.Visible = False
                MainMenu.Button11.Visible = False
                '一括プレミアム
            ElseIf oem = "19" Then
                updateFile(installPath, "PCPre.ico")
                PanelTitle.BackgroundImage = My.Resources.Pre
                MainMenu.PanelTitle.BackgroundImage = My.Resources.Pre
                Me.Icon = My.Resources.PCPre
                MainMenu.Icon = My.Resources.PCPre
                MainMenu.MenuItemUninstall.Visible = False
                MainMenu.MenuItemCPU.Visible = False
                MainMenu.MenuItemWindows.Visible = False
                MainMenu.MenuItemSecure.Visible = False
                MainMenu.MenuItemLicence2.Visible = False
                MainMenu.Menu03.Visible = False
                MainMenu.Menu04.Visible = False
                MainMenu.Menu05.Visible = False
                MainMenu.Menu06.Visible = False
                MainMenu.Dis3.Visible = False
                MainMenu.Dis4.Visible = False
                MainMenu.Dis5.Visible = False
                MainMenu.Dis6.Visible = False
                MainMenu.LabelMenu03.Visible = False
                MainMenu.LabelMenu04.Visible = False
                MainMenu.LabelMenu05.Visible = False
                MainMenu.LabelMenu06.Visible = False
                MainMenu.Button8.Visible = False
                MainMenu.Button9.Visible = False
                MainMenu.Button10.Visible = False
                MainMenu.Button11.Visible = False
            End If

        ElseIf oem = "20" Then
            updateFile(installPath, "jp.ico")
            PanelTitle.BackgroundImage = My.Resources.じゃんぱらヘッダ
            MainMenu.PanelTitle.BackgroundImage = My.Resources.じゃんぱらヘッダ
            Me.Size = New System.Drawing.Size(488, 355)
            Me.Icon = My.Resources.じゃんぱらアイコン
            MainMenu.Size = New System.Drawing.Size(736, 555)
            MainMenu.Icon = My.Resources.じゃんぱらアイコン
        ElseIf oem = "22" Then
            updateFile(installPath, "vision.ico")
            Me.Size = New System.Drawing.Size(488, 355)
            Me.Icon = My.Resources.vision
            MainMenu.Size = New System.Drawing.Size(736, 555)
            MainMenu.Icon = My.Resources.vision
            PanelTitle.BackgroundImage = My.Resources.premium
            MainMenu.PanelTitle.BackgroundImage = My.Resources.premium
            WebBrowserBlue.Navigate("http://tune-site.example/app/vision/blue/1.html")
            WebBrowserRed.Navigate("http://tune-site.example/app/vision/red/1.html")
            ' Only codes 22 to 24 turn AllowNavigation on, so pages shown in the two browsers can
            ' move on to other pages. Every other branch leaves the designer's setting.
            WebBrowserBlue.AllowNavigation = True
            WebBrowserRed.AllowNavigation = True

        ElseIf oem = "23" Then
            updateFile(installPath, "vision.ico")
            Me.Size = New System.Drawing.Size(488, 355)
            Me.Icon = My.Resources.vision
            MainMenu.Size = New System.Drawing.Size(736, 555)
            MainMenu.Icon = My.Resources.vision
            PanelTitle.BackgroundImage = My.Resources.tunev
            MainMenu.PanelTitle.BackgroundImage = My.Resources.tunev
            WebBrowserBlue.Navigate("http://tune-site.example/app/vision/blue/1.html")
            WebBrowserRed.Navigate("http://tune-site.example/app/vision/red/1.html")
            WebBrowserBlue.AllowNavigation = True
            WebBrowserRed.AllowNavigation = True
        ElseIf oem = "24" Then
            updateFile(installPath, "vision.ico")
            Me.Size = New System.Drawing.Size(488, 355)
            Me.Icon = My.Resources.vision
            MainMenu.Size = New System.Drawing.Size(736, 555)
            MainMenu.Icon = My.Resources.vision
            PanelTitle.BackgroundImage = My.Resources.protect
            MainMenu.PanelTitle.BackgroundImage = My.Resources.protect
            WebBrowserBlue.Navigate("http://tune-site.example/app/vision/blue/1.html")
            WebBrowserRed.Navigate("http://tune-site.example/app/vision/red/1.html")
            WebBrowserBlue.AllowNavigation = True
            WebBrowserRed.AllowNavigation = True


            '”25”のときだけ下の処理を実行

        ElseIf oem = "25" Then
            updateFile(installPath, "mousoku.ico")
            PanelTitle.BackgroundImage = My.Resources.mousoku
            MainMenu.PanelTitle.BackgroundImage = My.Resources.mousoku
            Me.Size = New System.Drawing.Size(488, 355)
            Me.Icon = My.Resources.mousokuIco
            MainMenu.Size = New System.Drawing.Size(736, 555)
            MainMenu.Icon = My.Resources.mousokuIco
        Else

            ' The default branch sets no icon on this form and calls no updateFile. Only MainMenu
            ' gets a new icon here.
            Me.Size = New System.Drawing.Size(488, 355)
            MainMenu.Size = New System.Drawing.Size(736, 555)
            MainMenu.Icon = My.Resources.マツカゼアイコン16マルチ

            PanelTitle.BackgroundImage = My.Resources.SELNERELのみ
        End If

        ' This runs after the branch chain and applies only to codes 22 to 24. It replaces
        ' captions on both forms and hides MainMenu's GroupBox7, so these three codes share the
        ' same wording however their branches differ.
        If oem = "22" Or oem = "23" Or oem = "24" Then
            GroupBox4.Text = "VISION PCクリーナー"
            GroupBox2.Text = "VISION ウイルスブロック"
            MainMenu.Label108.Text = "使用するライセンスを指定します"
            MainMenu.Label109.Text = "ユーザIDとライセンスキーを直接入力してください"
            MainMenu.Label110.Text = "適用するライセンスが複数ある場合は１つずつキーを適用してください"
            MainMenu.GroupBox6.Text = "ユーザーIDとライセンスキーを入力"
            MainMenu.GroupBox7.Visible = False
        End If

        ' The return value is not used here.
        isAdmin(True, True)
        '-----初期化-----
        info = getPCInfo()

        ' The labels show the values from getPCInfo as they come. RAM is in MB and disk is free
        ' over total in GB, for example "120 GB/500 GB".
        LabelOS.Text = info.OSName
        LabelCPU.Text = info.CPUName
        LabelRAM.Text = info.MemorySize & " MB"
        LabelHDD.Text = info.FreeSpace & " GB/" & info.HDDSize & " GB"

        installPath = getInstallPath(True, True)
        ' This writes the UninstallString value under the Windows Uninstall key named Selnerel,
        ' pointing at repair.exe in the install folder. Writing under HKEY_LOCAL_MACHINE needs
        ' administrator rights.
        Registry.WriteKey("HKEY_LOCAL_MACHINE", "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\Selnerel", "UninstallString", "REG_SZ", installPath & "\repair.exe")

        Try
            ' If getPrimaryMAC throws, the two SplashBar lines are skipped as well. mac then keeps
            ' its earlier value and the bar keeps its designer Maximum, yet the start goes on.
            mac = getPrimaryMAC(True, True)

            SplashBar.Value = 0
            SplashBar.Maximum = 100
        Catch ex As Exception

        End Try

        ' With Maximum at 100, each value from here on reads as a percentage of the start.
        SplashBar.Value = 5

        Try
            Me.WindowState = FormWindowState.Normal

            ' ProcessName has no ".exe" extension, and GetProcessesByName counts this process too,
            ' hence "> 1". Kill ends this new copy at once, without closing events, and the copy
            ' already running stays.
            Dim name As String = Process.GetCurrentProcess().ProcessName

            ' The check applies only while the executable is named "Selnerel". Under any other
            ' process name, several copies can run side by side.
            If name = "Selnerel" And Process.GetProcessesByName(name).Length > 1 Then
                ' プロセス終了
                Process.GetCurrentProcess().Kill()
            End If

            SplashBar.Value = 10
            ' Load returns after enabling the timers, so the form can show before the slower
            ' licence work in Form_SP_Load runs.
            BootTimer1.Enabled = True
            BootTimer2.Enabled = True

            ' Any exception in this Try ends Load silently. If it comes before the timers are
            ' enabled, Form_SP_Load is never started by them.
            startTachikaze()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The rest of the start, run by the first BootTimer1 tick once the form shows its "starting"
    ''' shade: the master sheet, then the tune and protect licences of this PC, which assign puts
    ''' on both forms.
    ''' </summary>
    Sub Form_SP_Load()
        ' Both timers stop first. assign can open modal dialogs (Confirm, MsgBox), and a timer
        ' still running would tick inside them and start this again.
        BootTimer1.Enabled = False
        BootTimer2.Enabled = False

        ' The licence cache. FormConfLic deletes "inst" here after a licence change, so the next
        ' start asks the server for the key again.
        Dim target As String = FormConfLic.getProgramFolder() & "\WindowsUpdate"

        ' The master sheet is loaded before the licence lookup, and the bar moves to 30.
        Mod_Master.setMaster()
        SplashBar.Value = 30

        ' The cached key, else the newest key the server has for one of this PC's MACs.
        If System.IO.File.Exists(target & "\inst") Then inst1 = Common.loadFile(target, "inst")
        ' If loadFile yields "" or the cache file is missing, the tune key is asked from the
        ' server. The protect key below follows the same order with "inst2".
        If inst1 = "" Then inst1 = MAC2INST1()
        If System.IO.File.Exists(target & "\inst2") Then inst2 = Common.loadFile(target, "inst2")
        If inst2 = "" Then inst2 = MAC2INST2()
        SplashBar.Value = 50

        ' INST2MAC1/2 answer "" only when the server could not be reached; with no key the server
        ' still answers, and the record is the empty ",,,,,,,". con is set before assign, which
        ' may already open MainMenu for a command-line switch.
        Dim rest1 As String = INST2MAC1(inst1)
        Dim rest2 As String = INST2MAC2(inst2)
        MainMenu.con.Checked = (rest1 <> "" Or rest2 <> "")
        ' Offline, the saved record is used, if one of this PC's MACs decrypts it.
        If rest1 = "" And System.IO.File.Exists(target & "\rest") Then rest1 = refMac(Common.loadFile(target, "rest"), inst1)
        If rest2 = "" And System.IO.File.Exists(target & "\rest2") Then rest2 = refMac(Common.loadFile(target, "rest2"), inst2)
        ' mac was set during Load. If getPrimaryMAC threw there, this shows whatever value mac
        ' held before.
        SpecMac.Text = mac
        SplashBar.Value = 70

        ' assign returns the parent code, which the tiles compare before MainMenu has loaded. A
        ' record too short for it throws.
        Try
            ' On failure the message is shown, parentID keeps its previous value and the start
            ' still completes.
            parentID = assign(rest1, rest2, target)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' The bar is filled whether or not assign succeeded.
        SplashBar.Value = SplashBar.Maximum
    End Sub

    ''' <summary>
    ''' Starts the resident helper Tachikaze.exe from the install folder unless it already runs.
    ''' </summary>
    Sub startTachikaze()
        Try
            ' The check is by process name only. A start failure, such as a missing file, is
            ' ignored.
            If Not Common.checkProcessByName("Tachikaze") Then
                ' installPath has already been read in Load, before the call to startTachikaze.
                System.Diagnostics.Process.Start(installPath & "\Tachikaze.exe")
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Every control that needs screen scaling is listed here, passed to the helper for its control
    ''' type, as MainMenu.scaling does for MainMenu.
    ''' </summary>
    Public Sub scaling()

        ' Called from Load only after dpiFactor has been set. Controls not passed here, such as
        ' Shade and the panels, keep their designer sizes.
        AutoScaleLabel(Label1)
        AutoScaleLabel(Label2)
        AutoScaleLabel(Label3)
        AutoScaleLabel(Label4)
        AutoScaleLabel(Label5)
        AutoScaleLabel(Label6)
        AutoScaleLabel(Label7)
        AutoScaleLabel(Label8)
        AutoScaleLabel(Label9)
        AutoScaleLabel(Label10)
        AutoScaleLabel(Label11)
        AutoScaleLabel(Label12)
        AutoScaleLabel(Label13)
        AutoScaleLabel(Label14)
        AutoScaleLabel(Label15)
        AutoScaleLabel(Label16)
        AutoScaleLabel(Label17)
        AutoScaleLabel(Label18)
        AutoScaleLabel(Label19)
        AutoScaleLabel(Label20)
        AutoScaleLabel(Label22)
        AutoScaleLabel(Label24)
        AutoScaleLabel(Label25)
        AutoScaleLabel(UserID)
        AutoScaleLabel(SpecMac)
        AutoScaleLabel(TuneDate)
        AutoScaleLabel(TuneDay)
        AutoScaleLabel(TuneState)
        AutoScaleLabel(ProtectDate)
        AutoScaleLabel(ProtectDay)
        AutoScaleLabel(ProtectState)
        AutoScaleLabel(ShadeText)
        AutoScaleLabel(LabelOS)
        AutoScaleLabel(LabelCPU)
        AutoScaleLabel(LabelRAM)
        AutoScaleLabel(LabelHDD)

        ' OSList is the only combo box passed to the scaling helpers.
        AutoScaleCombobox(OSList)

        ' Only these buttons are scaled. ButtonClose is not in the list.
        AutoScaleButton(Button2)
        AutoScaleButton(Button3)
        AutoScaleButton(Button4)
        AutoScaleButton(Button5)
        AutoScaleButton(Button6)
        AutoScaleButton(Button9)

        ' Group boxes go through their own helper. Their captions may later be changed by the OEM
        ' step in Load.
        AutoScaleGroup(GroupBox1)
        AutoScaleGroup(GroupBox2)
        AutoScaleGroup(GroupBox3)
        AutoScaleGroup(GroupBox4)
    End Sub

End Class
