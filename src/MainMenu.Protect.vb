' Removes listed programs and browser add-ons and records which protection modules are switched
' on. deletePrograms prepares a backup folder tree under the install path, then passes each name
' to deleteProgram and each Chrome extension folder name to deleteExtension. The shared protection
' flag is set before the work starts: protect, the Babylon, Hao and Ask routines and doProtect all
' run after the button handler has set it. protect depends on checkPrograms filling
' FormClean.TextBox1 first, and it reads the detected names back from that box.
Imports Microsoft.Win32
Imports System.IO
Imports System.Text.RegularExpressions

Partial Public Class MainMenu
    Inherits System.Windows.Forms.Form

    Public Sub deletePrograms()
        ' A file named "backup" would make the CreateDirectory call below fail, so any such file
        ' is removed first. Its error is swallowed, including the usual case where no file exists.
        Try
            File.Delete(Selnerel.installPath & "\backup")
        Catch ex As Exception

        End Try

        ' Each folder creation sits in its own Try, so one failure does not stop the later ones.
        ' CreateDirectory does nothing when the folder already exists, so running this again on a
        ' populated backup tree is harmless.
        Try
            Directory.CreateDirectory(Selnerel.installPath & "\backup")
        Catch ex As Exception

        End Try

        Try
            ' The three subfolders are named after the standard Windows program and data roots.
            ' This keeps a separate area for each root inside the backup folder.
            Directory.CreateDirectory(Selnerel.installPath & "\backup\Program Files")
        Catch ex As Exception

        End Try
        Try
            Directory.CreateDirectory(Selnerel.installPath & "\backup\Program Files (x86)")
        Catch ex As Exception

        End Try
        Try
            Directory.CreateDirectory(Selnerel.installPath & "\backup\ProgramData")
        Catch ex As Exception

        End Try

        ' Each name is passed straight to deleteProgram in this fixed order. Some names appear
        ' more than once, so deleteProgram runs once per occurrence with the same argument.
        deleteProgram("ASP")
        deleteProgram("Advanced Fix 2012")
        deleteProgram("AdvancedSystemOptimizer_3")
        deleteProgram("Advanced Registry Optimizer")
        deleteProgram("AVS4YOU")
        deleteProgram("Auslogics")
        deleteProgram("Baidu")
        deleteProgram("Babylon")
        deleteProgram("Computer Speed Optimizer")
        deleteProgram("DLCleaner")
        deleteProgram("probit software")
        deleteProgram("SmartTweak Software")
        deleteProgram("Optimizer Pro")
        deleteProgram("IST Cleaner Pro")
        deleteProgram("Max Utilities")
        deleteProgram("Optimizer Elite Max")
        deleteProgram("Optimizer Pro")
        deleteProgram("Weskysoft")
        deleteProgram("PC Booster")
        deleteProgram("PC Cleaner")
        deleteProgram("PC Cleaners")
        deleteProgram("PC Fix Speed")
        deleteProgram("PC HealthBoost")
        deleteProgram("pc optimizer pro")
        deleteProgram("pc performer")
        deleteProgram("pcpowerspeed")
        deleteProgram("Ascentive")
        deleteProgram("MasterTools")
        deleteProgram("PC Speed Maximizer")
        deleteProgram("PC Speed Up")
        deleteProgram("ZeoBIT")
        deleteProgram("Weskysoft")
        deleteProgram("RCP")
        deleteProgram("RegCure")
        deleteProgram("RegClean Pro")
        deleteProgram("Enigma Software Group")
        deleteProgram("Uniblue")
        deleteProgram("RegistryNuke 2012")
        deleteProgram("Registry Dr")
        deleteProgram("registry helper")
        deleteProgram("Registry Mechanic")
        deleteProgram("WinZip Registry Optimizer")
        deleteProgram("reviversoft")
        deleteProgram("Registry Winner")
        deleteProgram("RegTweaker")
        deleteProgram("reguse")
        deleteProgram("RegUtility")
        deleteProgram("reimage")
        deleteProgram("Fighters")
        deleteProgram("SearchProtect")
        deleteProgram("Smart PC Cleaner")
        deleteProgram("SmartPCFixer")
        deleteProgram("SmartTweak Software")
        deleteProgram("speedypc software")
        deleteProgram("SweetPCFix")
        deleteProgram("iolo")
        deleteProgram("pcspeedup")
        deleteProgram("WinZip System Utilities Suite")
        deleteProgram("TuneUp Utilities 2012")
        deleteProgram("UniOptimizer")
        deleteProgram("Weskysoft")
        deleteProgram("vtools")
        deleteProgram("WinMaximizer")
        deleteProgram("WinThruster")
        deleteProgram("WiseFixer")
        deleteProgram("wise pc engineer")
        deleteProgram("XcomTools")
        deleteProgram("Mapsgalaxy")
        deleteProgram("Netcrawl")
        deleteProgram("~BabylonToolbar")
        deleteProgram("~Babylon")
        deleteProgram("AskPartnerNetwork")
        deleteProgram("Ask.com")
        deleteProgram("RebateInformer")
        deleteProgram("VNT")
        deleteProgram("24x7Help")
        deleteProgram("Adblocker")
        deleteProgram("AdvanceElite")
        deleteProgram("Amazon")
        deleteProgram("Amazon Browser Bar")
        deleteProgram("AnyProtectEx")
        deleteProgram("appbarioJP")
        deleteProgram("Apps Hat")
        deleteProgram("Appupdater")
        deleteProgram("Ask.com")
        deleteProgram("Iminent ")
        deleteProgram("SearchModule ")
        deleteProgram("SaveSenseLive")
        deleteProgram("SearchPredict")
        deleteProgram("YTDownloader")
        deleteProgram("AtHelper")
        deleteProgram("AVG Secure Search")
        deleteProgram("BabylonToolbar")
        deleteProgram("BesstSaveForYoou")
        deleteProgram("BestSaveiForYou")
        deleteProgram("BitGuard")
        deleteProgram("BlOackUTuibeAd")
        deleteProgram("BlockAndSurf-soft")
        deleteProgram("BlocKUTubEADi")
        deleteProgram("BlockuUTuBeAD")
        deleteProgram("BlueOcean")
        deleteProgram("BonanzaDeals")
        deleteProgram("BroweserDefender")
        deleteProgram("BrowserProtect")
        deleteProgram("Browsersafeguard")
        deleteProgram("buenosearch LTD")
        deleteProgram("ClearThink")
        deleteProgram("ClickAndMark-soft")
        deleteProgram("Clover")
        deleteProgram("ConduitEngine")
        deleteProgram("ConVoeRotSPDF")
        deleteProgram("cooUponpEak")
        deleteProgram("DayzWeather for Windows")
        deleteProgram("DeAlExppress")
        deleteProgram("DealPly")
        deleteProgram("DealPlyLive")
        deleteProgram("DefaultTab")
        deleteProgram("Delta")
        deleteProgram("DIGGieCOupon")
        deleteProgram("DioawnSave")
        deleteProgram("DownSave")
        deleteProgram("DVDVideoSoftTB")
        deleteProgram("dvdvideosofttoolbar")
        deleteProgram("eDealsPop")
        deleteProgram("EoRezo")
        deleteProgram("Euphonix")
        deleteProgram("ExpressFiles")
        deleteProgram("EZDownloader")
        deleteProgram("facemoods.com")
        deleteProgram("FastPlayer")
        deleteProgram("FileCure")
        deleteProgram("FlasHCouuppon")
        deleteProgram("Freeven pro")
        deleteProgram("fst_jp_85")
        deleteProgram("Funmoods")
        deleteProgram("GlobalUpdate")
        deleteProgram("Gorillaprice")
        deleteProgram("GreatSaver")
        deleteProgram("Greener Web")
        deleteProgram("HD+V1.0")
        deleteProgram("HomeTab")
        deleteProgram("I Want This")
        deleteProgram("IB Updater")
        deleteProgram("IePluginService")
        deleteProgram("iLivid")
        deleteProgram("Iminent")
        deleteProgram("IminentToolbar")
        deleteProgram("Inbox")
        deleteProgram("Inbox Toolbar")
        deleteProgram("InboxAce_1g")
        deleteProgram("InboxAce_2g")
        deleteProgram("Incredibar")
        deleteProgram("Incredibar.com")
        deleteProgram("Jword")
        deleteProgram("Klip Pal")
        deleteProgram("LiveIconJnt")
        deleteProgram("LiveSupport")
        deleteProgram("LLess2pay")
        deleteProgram("MediaBuzzV1")
        deleteProgram("MediaPlayerplus")
        deleteProgram("metaCrawler")
        deleteProgram("Minibar")
        deleteProgram("mixiDJ")
        deleteProgram("Mobogenie")
        deleteProgram("Movies Toolbar")
        deleteProgram("Music Toolbar")
        deleteProgram("myBabylon_English")
        deleteProgram("MyPC Backup")
        deleteProgram("NextCoup")
        deleteProgram("OfferBoulevard")
        deleteProgram("OnlineVault")
        deleteProgram("PassShow-soft")
        deleteProgram("PCData")
        deleteProgram("PdfMMaKer")
        deleteProgram("PennyBee")
        deleteProgram("pennybeepro2")
        deleteProgram("PepperZip")
        deleteProgram("Performancer")
        deleteProgram("PicRec")
        deleteProgram("Plus-HD-9.6")
        deleteProgram("PortalMore")
        deleteProgram("PowerfulBrowse")
        deleteProgram("priCeechop")
        deleteProgram("PriceGong")
        deleteProgram("PriceMeterLiveUpdate")
        deleteProgram("PriiceDeouwNloadaEr")
        deleteProgram("RebateInformer")
        deleteProgram("Reimage")
        deleteProgram("Reimage Repair")
        deleteProgram("Re-markit")
        deleteProgram("Rewin_Cinematic 1.1")
        deleteProgram("Right Backup")
        deleteProgram("RightSurf")
        deleteProgram("RobboSaVero")
        deleteProgram("RoyalCoupoon")
        deleteProgram("sAfeweb")
        deleteProgram("SalesCChecakeR")
        deleteProgram("SalesChEccKer")
        deleteProgram("Salus")
        deleteProgram("saVenshare")
        deleteProgram("saveu neet")
        deleteProgram("SearchNewTab")
        deleteProgram("SearchProtect\Main")
        deleteProgram("SearchYa")
        deleteProgram("SearchYa!")
        deleteProgram("SecretSauce")
        deleteProgram("Settings Manager")
        deleteProgram("ShopperPro")
        deleteProgram("SiteRanker")
        deleteProgram("Sk-Enhancer")
        deleteProgram("SkypeEmoticons")
        deleteProgram("SmartTweak")
        deleteProgram("SNT")
        deleteProgram("SO_Booster")
        deleteProgram("Softonic_Japan")
        deleteProgram("Softonic-Eng7")
        deleteProgram("Softonic-IT")
        deleteProgram("Software Version Updater")
        deleteProgram("Speed Analysis 2")
        deleteProgram("SpeedUpMyComputer")
        deleteProgram("Splashtop")
        deleteProgram("suorFkeepieT")
        deleteProgram("SupTab")
        deleteProgram("surf aand! keep")
        deleteProgram("surfkieepiotu")
        deleteProgram("SweetIM")
        deleteProgram("SWIFT BROWSE")
        deleteProgram("Systweak")
        deleteProgram("TermTutor")
        deleteProgram("TheFreeHD-Sport TV V10")
        deleteProgram("TornTV.com")
        deleteProgram("Trovi Search")
        deleteProgram("TTakeeTeheaCoupon")
        deleteProgram("tuto4pc_jp_1")
        deleteProgram("tuto4pc_jp_21")
        deleteProgram("tuto4pc_jp_26")
        deleteProgram("Universal Updater")
        deleteProgram("ver5BlockAndSurf")
        deleteProgram("video MediaPlay-Air")
        deleteProgram("videos MediaPlay-Air")
        deleteProgram("View-Password-soft")
        deleteProgram("VuuPC")
        deleteProgram("WbSvCouponApp")
        deleteProgram("Web Assistant")
        deleteProgram("webget")
        deleteProgram("websavue")
        deleteProgram("WebSearch")
        deleteProgram("WebSpades")
        deleteProgram("WindowsMangerProtect")
        deleteProgram("winferno")
        deleteProgram("WinRST")
        deleteProgram("WiseEnhance")
        deleteProgram("wisen wizard")
        deleteProgram("WPM")
        deleteProgram("WWebsaveu")
        deleteProgram("YoutubeAdblocker")
        deleteProgram("YoutubeMP3Extension")
        deleteProgram("YouuTubeAduBLoccKei")
        deleteProgram("Powersuite")
        deleteProgram("SpeedUpMyPC")
        deleteProgram("DriverScanner")
        deleteProgram("MaxiDisk")
        deleteProgram("RegistryBooster")
        deleteProgram("PC Mechanic")
        deleteProgram("SystemTweaker")
        deleteProgram("OnlineVault")
        deleteProgram("RebateInformer")
        deleteProgram("OLBPre")
        deleteProgram("ParetoLogic")
        deleteProgram("ReviverSoft")
        deleteProgram("PrivacyKeeper")
        deleteProgram("WinZip Malware Protector")
        deleteProgram("SparkTrust")
        deleteProgram("SparkTrust PC Cleaner Plus")
        deleteProgram("SpeedCat")
        ' Only the call for this one entry runs with protection False. The flag goes back to True
        ' before the extension removals, so every other deleteProgram call in this method sees
        ' True.
        protection = False
        deleteProgram("sMedio")
        protection = True
        ' Each argument is a Chrome extension folder name and is used only as part of a path by
        ' deleteExtension.
        deleteExtension("epfdmjiafaachinlbnfenehjeandnoib")
        deleteExtension("fmgebhpdkcbbpfedmdgedpaifjifkgnn")
        deleteExtension("nmhhinlghojjiodlhndfnobnmhfnnmnm")
        deleteExtension("glenojdoollfjgdngcfnefeakkkbimfm")
        deleteExtension("bbmlkmfceaifdeehcdonbbmcclkaamfn")
        deleteExtension("nmbfajakikocjokokbbmnhlnkembjpfb")
        deleteExtension("jljcjkdjhgmblijiagkehdhfjglpllbm")
        deleteExtension("bhnfhbncbmphlifejocjmbgpfkiggebi")
        deleteExtension("hjdpeepgddaoofeillnapijhbngemcko")
        deleteExtension("aaaaagfgdnjcdkncmfkfinnjaiapdblg")
        deleteExtension("aaaaahaeginbdcckocjkhbciadcafnep")
        deleteExtension("khkiloalhbddkkmkaibgcfdcepnkhifm")
        deleteExtension("laeoegahkfbdkbnflojgkfbofjbeicjg")
        deleteExtension("hoebgaopkioeocplbjpgpeplnfcmhmia")
        deleteExtension("aehecggjjeknagklgmlmmcjpjaeadikf")
        deleteExtension("ekbpbamnnhgpfkpgbnnaceehebghjdao")
        deleteExtension("gbdabnfmdemcjjadpkpjibhhacggangd")
        deleteExtension("cgenhbfaalgclnmpgajphofddjijppkl")
        deleteExtension("hoidflomjnnnbiemmkjdjkkialmhbago")
        deleteExtension("jfkgkgpaboodamhhmmmlipfhmcdfofkb")
    End Sub

    ''' <summary>
    ''' extensionId has no declared type, so it arrives as Object and is joined into the path by
    ''' string concatenation. Only the Default profile under the local application data folder is
    ''' searched; other Chrome profiles are not touched.
    ''' </summary>
    Public Sub deleteExtension(ByVal extensionId)
        Dim appData As String = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        Try
            ' The existence check skips absent extensions without raising an exception. The
            ' recursive delete removes the extension folder and everything under it. Any failure,
            ' such as a file in use, is swallowed silently, so the caller cannot tell whether the
            ' folder was removed.
            If Directory.Exists(appData & "\Google\Chrome\User Data\Default\Extensions\" & extensionId) Then
                System.IO.Directory.Delete(appData & "\Google\Chrome\User Data\Default\Extensions\" & extensionId, True)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets protection to True and clears the result box before protect runs. The clearing matters
    ''' because protect treats any text in that box as detected software. The three named delete
    ''' routines run only after protect returns, which happens after any FormClean dialog it shows
    ''' has been closed.
    ''' </summary>
    Private Sub Button60_Click(sender As System.Object, e As System.EventArgs) Handles Button60.Click
        protection = True
        FormClean.TextBox1.Text = ""
        protect()
        deleteBabylon()
        deleteHao()
        deleteAsk()
    End Sub

    ''' <summary>
    ''' protect chooses one of three outcomes from the detection result and Selnerel.parentID. With
    ''' detections and the matching parentID, getUTM decides between showing the removal dialog and
    ''' deleting directly. With detections and any other parentID, the dialog is always shown. With
    ''' no detections, a "nothing found" dialog is shown.
    ''' </summary>
    Public Sub protect()
        checkPrograms()
        ' checkPrograms runs first and this test reads TextBox1 afterwards. Button60_Click clears
        ' the box beforehand, so a non-empty result comes from this run only.
        If FormClean.TextBox1.Text <> "" Then
            ' This branch applies only when parentID equals this exact literal, and getUTM's
            ' result is compared as the string "0".
            If Selnerel.parentID = "j68arp7m" Then
                If getUTM(Selnerel.id) = "0" Then
                    ' The label reads "Adware was detected. Removing it…". The close box and
                    ' Button1 are hidden, and the animation picture is shown, so the user cannot
                    ' dismiss the dialog through those controls.
                    FormClean.Label1.Text = "アドウェアが検出されました。駆除しています・・・"
                    FormClean.ControlBox = False
                    FormClean.PictureBox1.Visible = True
                    FormClean.Button1.Visible = False
                    ' ShowDialog is modal and blocks until FormClean closes. The Focus and Update
                    ' calls after it run only once the dialog is gone.
                    FormClean.ShowDialog()
                    FormClean.Focus()
                    FormClean.Update()
                    FormClean.PictureBox1.Update()
                Else
                    ' The loop stops one line short of the end because the last entry of Lines is
                    ' skipped. For example, text "A" newline "B" newline gives Lines = {"A", "B",
                    ' ""}, Length 3, so i runs 0 to 1 and only A and B reach deleteProgram. If the
                    ' text does not end with a line break, its final name is skipped as well.
                    For i = 0 To FormClean.TextBox1.Lines.Length - 2 Step 1
                        deleteProgram(FormClean.TextBox1.Lines(i))
                    Next
                End If
            Else
                ' For other parentID values the same "adware detected" dialog is shown, but
                ' ControlBox and Button1 keep whatever state they already have.
                FormClean.Label1.Text = "アドウェアが検出されました。駆除しています・・・"
                FormClean.PictureBox1.Visible = True
                FormClean.ShowDialog()
                FormClean.Focus()
                FormClean.Update()
                FormClean.PictureBox1.Update()
            End If
        Else
            ' The close box is disabled only for the matching parentID; for others it is left as
            ' it is.
            If Selnerel.parentID = "j68arp7m" Then
                FormClean.ControlBox = False
            End If
            ' The label reads "No software to remove was found." The embedded browser loads a
            ' fixed page, the animation is hidden and Button1 is shown so the user can dismiss the
            ' dialog.
            FormClean.Label1.Text = "駆除対象のソフトは見つかりませんでした。"
            FormClean.WebBrowser1.Url = New Uri("https://www.vendor.example/utm/mlp02/")
            FormClean.PictureBox1.Visible = False
            FormClean.Button1.Visible = True
            FormClean.ShowDialog()
            FormClean.Focus()
            FormClean.Update()
        End If
    End Sub

    ''' <summary>
    ''' Sets protection to True and runs doProtect, then shows "Removal is complete" once doProtect
    ''' returns.
    ''' </summary>
    Private Sub Button59_Click(sender As System.Object, e As System.EventArgs) Handles Button59.Click
        protection = True
        doProtect()
        MsgBox("駆除が完了しました", MsgBoxStyle.OkOnly)
    End Sub

    ''' <summary>
    ''' Runs the same doProtect steps with protection set to False and reports "Restore is
    ''' complete". The flag is the only difference from Button59_Click, so how each browser routine
    ''' behaves depends on what it does with protection.
    ''' </summary>
    Private Sub restoreProtect(sender As System.Object, e As System.EventArgs) Handles Button24.Click
        protection = False
        doProtect()
        MsgBox("リストアが完了しました", MsgBoxStyle.OkOnly)
    End Sub

    ''' <summary>
    ''' The progress bar moves in fixed steps of 0, 25, 50, 75 and 100. These steps mark the three
    ''' browser stages and the registry stage, whether or not a stage actually did any work.
    ''' </summary>
    Public Sub doProtect()
        Me.ProgressBar3.Value = 0
        ' Each browser routine runs only when its checkbox is ticked. The order is fixed: IE
        ' first, then FF, then GC.
        If Me.CheckModule2IE.Checked = True Then
            initIE()
        End If
        Me.ProgressBar3.Value = 25
        If Me.CheckModule2FF.Checked = True Then
            initFF()
        End If
        Me.ProgressBar3.Value = 50
        If Me.CheckModule2GC.Checked = True Then
            initGC()
        End If
        Me.ProgressBar3.Value = 75
        ' After the browser routines, each checkbox state is saved as a DWORD of 1 or 0 under the
        ' same key. The values are written on both the removal and restore paths, so the stored
        ' settings always match the form at the time the button was pressed.
        If Me.CheckModule2IE.Checked = True Then
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "module2IE", "REG_DWORD", "1")
        Else
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "module2IE", "REG_DWORD", "0")
        End If
        If Me.CheckModule2FF.Checked = True Then
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "module2FF", "REG_DWORD", "1")
        Else
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "module2FF", "REG_DWORD", "0")
        End If
        If Me.CheckModule2GC.Checked = True Then
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "module2GC", "REG_DWORD", "1")
        Else
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "module2GC", "REG_DWORD", "0")
        End If
        Me.ProgressBar3.Value = 100
    End Sub

    ''' <summary>
    ''' Saves only the module3 checkbox as 1 or 0 under the same key as the other module flags. No
    ''' removal or restore work runs here.
    ''' </summary>
    Private Sub Button61_Click(sender As System.Object, e As System.EventArgs) Handles Button61.Click
        If Me.CheckModule3.Checked = True Then
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "module3", "REG_DWORD", "1")
        Else
            Registry.WriteKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "module3", "REG_DWORD", "0")
        End If
    End Sub

End Class
