' Removes a fixed set of unwanted programs from the main form by deleting registry keys and
' values, adding Explorer run-block policy entries, ending processes, and moving files and folders
' aside or back according to the protection flag. Each removal routine groups its steps into
' separate Try blocks, so a failure skips only the rest of that group and the next group still
' runs. killProcessByName ends processes by image name and waits for them. stopProcess ends any
' process whose executable path contains a given text. checkPrograms passes a long fixed list of
' names to checkProgram, one at a time.
Imports System.Management
Imports System.Security.AccessControl
Imports Microsoft.Win32
Imports System.Runtime.InteropServices

Partial Public Class MainMenu
    Inherits System.Windows.Forms.Form

    Public Sub deleteAsk()
        Dim localAppData, appDataFolder As String
        ' With LocalApplicationData at C:\Users\name\AppData\Local, cutting at the last backslash
        ' leaves C:\Users\name\AppData, which the moves below combine with subfolder strings such
        ' as "\VNT\".
        localAppData = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        appDataFolder = localAppData.Substring(0, localAppData.LastIndexOf("\"))
        ' This Substring call runs before the Try, so a path with no backslash (LastIndexOf
        ' returns -1) throws to the caller instead of reaching the message box.
        Try
            'keys
            Try
                ' Every registry removal sits in this one Try, so the first call that throws skips
                ' every later call, both machine and user hive, and the empty Catch hides it. The
                ' arguments are the hive name, the parent path, and then the value name for
                ' DeleteValue or the subkey name for DeleteKey. Changes under HKEY_LOCAL_MACHINE
                ' normally need an elevated process.
                Registry.DeleteValue("HKEY_LOCAL_MACHINE", "Software\Microsoft\Internet Explorer\Toolbar", "{D4027C7F-154A-4066-A1AD-4243D8127440}")
                Registry.DeleteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Windows\CurrentVersion\Explorer\Browser Helper Objects", "{D4027C7F-154A-4066-A1AD-4243D8127440}")
                Registry.DeleteKey("HKEY_LOCAL_MACHINE", "Software\Microsoft\Windows\CurrentVersion\Uninstall", "{86D4B82A-ABED-442A-BE86-96357B70F4FE}")
                Registry.DeleteKey("HKEY_LOCAL_MACHINE", "Software\Classes\Interface", "{AC71B60E-94C9-4EDE-BA46-E146747BB67E}")
                Registry.DeleteKey("HKEY_LOCAL_MACHINE", "Software\Classes\TypeLib", "{2996F0E7-292B-4CAE-893F-47B8B1C05B56}")
                Registry.DeleteKey("HKEY_LOCAL_MACHINE", "Software\Classes\AppID", "{9B0CB95C-933A-4B8C-B6D4-EDCD19A43874}")
                Registry.DeleteKey("HKEY_LOCAL_MACHINE", "Software\Classes\AppID", "GenericAskToolbar.DLL")
                Registry.DeleteKey("HKEY_LOCAL_MACHINE", "Software\Classes", "GenericAskToolbar.ToolbarWnd")
                Registry.DeleteKey("HKEY_LOCAL_MACHINE", "Software\Classes", "GenericAskToolbar.ToolbarWnd.1")
                ' Wow6432Node is the registry view that 32-bit programs see on 64-bit Windows, so
                ' these calls repeat the removals for 32-bit copies of the same keys.
                Registry.DeleteKey("HKEY_LOCAL_MACHINE", "Software\Wow6432Node", "APN")
                Registry.DeleteKey("HKEY_LOCAL_MACHINE", "Software\Wow6432Node", "AskToolbar")
                Registry.DeleteKey("HKEY_LOCAL_MACHINE", "Software\Wow6432Node\Classes\Interface", "{AC71B60E-94C9-4EDE-BA46-E146747BB67E}")
                Registry.DeleteKey("HKEY_LOCAL_MACHINE", "Software\Wow6432Node\Microsoft\Internet Explorer\Low Rights\ElevationPolicy", "{A5AA24EA-11B8-4113-95AE-9ED71DEAF12A}")
                Registry.DeleteKey("HKEY_LOCAL_MACHINE", "Software", "AskPartnerNetwork")
                ' This key name under Extensions is the same ID as the extension folder moved in
                ' the files block, so any change to one should be made to both.
                Registry.DeleteKey("HKEY_LOCAL_MACHINE", "Software\Google\Chrome\Extensions", "aaaaojmikegpiepcfdkkjaplodkpfmlo")


                ' These calls touch only the current user's hive, so registry entries in other
                ' profiles stay in place.
                Registry.DeleteKey("HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Ext\Stats", "{201f27d4-3704-41d6-89c1-aa35e39143ed}")
                Registry.DeleteKey("HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Ext\Settings", "{201f27d4-3704-41d6-89c1-aa35e39143ed}")
                Registry.DeleteKey("HKEY_CURRENT_USER", "Software\Microsoft\Internet Explorer\Low Rights\ElevationPolicy", "{A5AA24EA-11B8-4113-95AE-9ED71DEAF12A}")
                Registry.DeleteKey("HKEY_CURRENT_USER", "Software", "APN")
                Registry.DeleteKey("HKEY_CURRENT_USER", "Software", "APN DTX")
                Registry.DeleteKey("HKEY_CURRENT_USER", "Software\AppDataLow\Software", "AskToolbar")
                Registry.DeleteKey("HKEY_CURRENT_USER", "Software", "Ask.com")

            Catch ex As Exception
            End Try

            'files and folders
            Try
                ' True moves the items away; False puts previously moved items back. Both branches
                ' must list the same folder and name pairs so each move has a matching restore.
                ' localAppData & "Low\" is the LocalLow folder beside Local.
                If protection Then
                    'VNT
                    moveFile(appDataFolder, "\VNT\", "vntldr.exe")
                    ' A throw in any move jumps to the empty Catch below and skips the moves after
                    ' it, so the order here decides which items are still handled. Every directory
                    ' move in this file passes False as its fourth argument.
                    moveFile(appDataFolder, "\Tasks\", "Scheduled Update for Ask Toolbar")
                    moveDirectory(localAppData, "Low\", "AskToolbar", False)
                    moveDirectory(localAppData, "\Google\Chrome\User Data\Default\Extensions\", "aaaaojmikegpiepcfdkkjaplodkpfmlo", False)
                    moveDirectory(appDataFolder, "\", "Ask", False)
                    moveDirectory(appDataFolder, "\", "APN", False)
                    moveDirectory(appDataFolder, "\", "AskPartnerNetwork", False)
                Else
                    'VNT
                    restoreFile(appDataFolder, "\VNT\", "vntldr.exe")
                    ' The restore calls mirror the moves above in the same order but take no
                    ' fourth argument.
                    restoreFile(appDataFolder, "\Tasks\", "Scheduled Update for Ask Toolbar")
                    restoreDirectory(localAppData, "Low\", "AskToolbar")
                    restoreDirectory(localAppData, "\Google\Chrome\User Data\Default\Extensions\", "aaaaojmikegpiepcfdkkjaplodkpfmlo")
                    restoreDirectory(appDataFolder, "\", "Ask")
                    restoreDirectory(appDataFolder, "\", "APN")
                    restoreDirectory(appDataFolder, "\", "AskPartnerNetwork")
                End If

            Catch ex As Exception
            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Public Sub deleteBabylon()
        Dim desktopFolder, profileFolder As String
        desktopFolder = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        profileFolder = desktopFolder.Substring(0, desktopFolder.LastIndexOf("\"))
        Try

            'keys
            Try
                ' Setting DisallowRun to 1 turns on the Explorer policy that refuses to start
                ' programs whose file names are listed as values under the DisallowRun subkey. The
                ' values are named "1" and "2", so a further entry needs a new name such as "3".
                ' The policy matches only the executable's file name and applies to programs
                ' launched through the Explorer shell.
                Registry.WriteKey("HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "DisallowRun", "REG_DWORD", "1")
                Registry.WriteKey("HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer\DisallowRun", "1", "REG_SZ", "MyBabylonTB.exe")
                Registry.WriteKey("HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer\DisallowRun", "2", "REG_SZ", "tb_Delta_Search.exe")

            Catch ex As Exception
            End Try


            'files and folders
            Try
                ' These calls scan the Run keys rather than files. Any value whose data contains
                ' the search text is deleted, so the program is no longer started at logon, for
                ' the current user and for the whole machine.
                deleteBabylonRunValues("HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Run\")
                deleteBabylonRunValues("HKEY_LOCAL_MACHINE", "Software\Microsoft\Windows\CurrentVersion\Run\")

            Catch ex As Exception
            End Try

            'process, files and folders
            Try
                ' The processes are ended before deleteProgram runs, so their files are not held
                ' open by a running copy. Each name is an image name without the ".exe" extension.
                killProcessByName("Babylon")
                killProcessByName("BabylonHelper64")
                killProcessByName("BabylonTC")


            Catch ex As Exception
            End Try
            ' This call is outside the inner Try blocks, so its exceptions reach the outer Catch
            ' and are shown in a message box.
            deleteProgram("Babylon")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Public Sub deleteHao()
        Dim desktopFolder, profileFolder As String
        desktopFolder = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        ' With the desktop at C:\Users\name\Desktop, profileFolder becomes C:\Users\name. As in
        ' deleteAsk, this runs before the Try, so a path without a backslash throws to the caller.
        profileFolder = desktopFolder.Substring(0, desktopFolder.LastIndexOf("\"))
        ' Unlike the other two removal routines, this outer Catch is empty, so failures here are
        ' never reported.
        Try

            'keys
            Try
                ' The uninstall entry's values are deleted one by one before the whole key is
                ' removed below. That key removal is in its own Try, so it is still attempted when
                ' one of these value deletions throws.
                Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Uninstall\hao123desk-international", "DisplayIcon")
                Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Uninstall\hao123desk-international", "DisplayName")
                Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Uninstall\hao123desk-international", "DisplayVersion")
                Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Uninstall\hao123desk-international", "HelpLink")
                Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Uninstall\hao123desk-international", "Publisher")
                Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Uninstall\hao123desk-international", "UninstallString")
                Registry.DeleteValue("HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Internet Settings\Connections", "SavedLegacySettings")
            Catch ex As Exception
            End Try
            Try
                Registry.DeleteKey("HKEY_CURRENT_USER", "Software\Microsoft\Windows\CurrentVersion\Uninstall", "hao123desk-international")

            Catch ex As Exception
            End Try
            Try
                ' This write has its own Try so the file steps still run if it fails. The URL
                ' string is stored exactly as written, including its trailing space.
                Registry.WriteKey("HKEY_CURRENT_USER", "Software\Microsoft\Windows\Internet Explorer\Main", "Search Page", "REG_SZ", "http://www.microsoft.com/isapi/redir.dll?prd=ie&ar=iesearch ")

            Catch ex As Exception
            End Try

            'files and folders
            Try
                If protection Then
                    moveDirectory(profileFolder, "\Application Data\", "baidu", False)
                    ' This folder name contains non-ASCII characters, so the source file must be
                    ' saved in an encoding that keeps them, or the literal will no longer match
                    ' the folder on disk.
                    moveDirectory(profileFolder, "\Start Menu\Programs\", "日本hao123", False)
                Else
                    restoreDirectory(profileFolder, "\Application Data\", "baidu")
                    restoreDirectory(profileFolder, "\Start Menu\Programs\", "日本hao123")
                End If

            Catch ex As Exception
            End Try

            'process, files and folders
            Try
                ' The file moves are in a separate Try from the folder moves, so a folder failure
                ' does not stop them. The same pairs must appear in both branches.
                If protection Then
                    moveFile(profileFolder, "\Desktop\", "hao123.lnk")
                    moveFile(profileFolder, "\Local Settings\Temp\", "bdg1.tmp")
                    moveFile(profileFolder, "\Local Settings\Temp\", "bdg2.tmp")
                Else
                    restoreFile(profileFolder, "\Desktop\", "hao123.lnk")
                    restoreFile(profileFolder, "\Local Settings\Temp\", "bdg1.tmp")
                    restoreFile(profileFolder, "\Local Settings\Temp\", "bdg2.tmp")
                End If
            Catch ex As Exception
            End Try

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Deletes every value under area\key whose data contains the search text. The callers pass the
    ''' hive name and a Run key path ending in a backslash.
    ''' </summary>
    Public Sub deleteBabylonRunValues(ByVal area As String, ByVal key As String)
        Dim names() As String
        Dim x As Integer
        Try
            ' The names array is a snapshot taken before any deletion, so deleting a value inside
            ' the loop does not shift the indexes of the names still to be checked.
            names = Registry.GetValueNames(area, key)
            For x = 0 To names.Length() - 1
                ' String.IndexOf here is case-sensitive, so data spelled in different case is
                ' kept. If ReadKey returns Nothing or any call throws, the Catch ends the whole
                ' scan and the remaining values go unchecked.
                If Registry.ReadKey(area, key, names(x)).IndexOf("BabylonToolbar") <> -1 Then
                    Registry.DeleteValue(area, key, names(x))
                End If
            Next
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Ends every running process with the given image name, one at a time, and waits for each to
    ''' exit. The Try wraps the whole loop, so if one Kill is refused, the processes after it are
    ''' left running.
    ''' </summary>
    Public Sub killProcessByName(ByVal name As String)
        Dim processes() As Process
        Dim proc As Process
        Try
            processes = Process.GetProcessesByName(name)
            For Each proc In processes
                proc.Kill()
                ' WaitForExit has no timeout, so a process that does not terminate blocks the
                ' calling thread, and with it the form.
                proc.WaitForExit()
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Ends every process whose full executable path contains pathPart, matched case-sensitively, so a
    ''' short pathPart can match unrelated programs. Unlike killProcessByName, it does not wait for the
    ''' process to exit.
    ''' </summary>
    Public Sub stopProcess(ByVal pathPart As String)
        ' GetProcesses returns a snapshot, so processes in it may have exited by the time the loop
        ' reaches them.
        Dim processes() As Process = Process.GetProcesses
        Dim filePath As String
        Dim i As Integer
        Dim proc As Process
        For i = 0 To processes.Length - 1
            filePath = ""
            ' The Idle process has no executable module, so reading its MainModule would only
            ' fail. It is skipped by name.
            If processes(i).ProcessName = "Idle" Then
                Continue For
            End If
            Try
                ' Looking the process up again by Id throws when it has already exited. The outer
                ' Catch absorbs that and the loop moves on to the next process.
                proc = Process.GetProcessById(processes(i).Id)
                Try
                    ' MainModule throws Win32Exception for processes this program cannot inspect,
                    ' such as protected or higher-privilege processes. The inner Catch skips those
                    ' without ending them.
                    filePath = proc.MainModule.FileName
                    If filePath.IndexOf(pathPart) <> -1 Then
                        proc.Kill()
                    End If
                Catch ex As System.ComponentModel.Win32Exception
                End Try
            Catch e As Exception
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Calls checkProgram once for each name, in this fixed order. Several names appear more than
    ''' once, such as the ones on the lines for "Optimizer Pro", "Weskysoft", "Ask.com" and
    ''' "RebateInformer", so checkProgram runs again for each repeat. The names are passed exactly
    ''' as written, with their case.
    ''' </summary>
    Public Sub checkPrograms()
        checkProgram("Advanced Fix 2012")
        checkProgram("AdvancedSystemOptimizer_3")
        checkProgram("Advanced Registry Optimizer")
        checkProgram("AVS4YOU")
        checkProgram("Auslogics")
        checkProgram("Baidu")
        checkProgram("Babylon")
        checkProgram("Computer Speed Optimizer")
        checkProgram("DLCleaner")
        checkProgram("probit software")
        checkProgram("SmartTweak Software")
        checkProgram("Optimizer Pro")
        checkProgram("IST Cleaner Pro")
        checkProgram("Max Utilities")
        checkProgram("Optimizer Elite Max")
        ' This repeats the name passed a few lines above, so checkProgram handles it twice during
        ' one checkPrograms run.
        checkProgram("Optimizer Pro")
        checkProgram("Weskysoft")
        checkProgram("PC Booster")
        checkProgram("PC Cleaner")
        checkProgram("PC Cleaners")
        checkProgram("PC Fix Speed")
        checkProgram("PC HealthBoost")
        checkProgram("pc optimizer pro")
        checkProgram("pc performer")
        checkProgram("pcpowerspeed")
        checkProgram("Ascentive")
        checkProgram("MasterTools")
        checkProgram("PC Speed Maximizer")
        checkProgram("PC Speed Up")
        checkProgram("ZeoBIT")
        checkProgram("Weskysoft")
        checkProgram("RCP")
        checkProgram("RegCure")
        checkProgram("RegClean Pro")
        checkProgram("Enigma Software Group")
        checkProgram("Uniblue")
        checkProgram("RegistryNuke 2012")
        checkProgram("Registry Dr")
        checkProgram("registry helper")
        checkProgram("Registry Mechanic")
        checkProgram("WinZip Registry Optimizer")
        checkProgram("reviversoft")
        checkProgram("Registry Winner")
        checkProgram("RegTweaker")
        checkProgram("reguse")
        checkProgram("RegUtility")
        checkProgram("reimage")
        checkProgram("Fighters")
        checkProgram("SearchProtect")
        checkProgram("Smart PC Cleaner")
        checkProgram("SmartPCFixer")
        checkProgram("SmartTweak Software")
        checkProgram("speedypc software")
        checkProgram("SweetPCFix")
        checkProgram("iolo")
        checkProgram("pcspeedup")
        checkProgram("WinZip System Utilities Suite")
        checkProgram("TuneUp Utilities 2012")
        checkProgram("UniOptimizer")
        checkProgram("Weskysoft")
        checkProgram("vtools")
        checkProgram("WinMaximizer")
        checkProgram("WinThruster")
        checkProgram("WiseFixer")
        checkProgram("wise pc engineer")
        checkProgram("XcomTools")
        checkProgram("Mapsgalaxy")
        checkProgram("Netcrawl")
        checkProgram("~BabylonToolbar")
        checkProgram("~Babylon")
        checkProgram("AskPartnerNetwork")
        checkProgram("Ask.com")
        checkProgram("RebateInformer")
        checkProgram("VNT")
        checkProgram("24x7Help")
        checkProgram("Adblocker")
        checkProgram("AdvanceElite")
        checkProgram("Amazon")
        checkProgram("Amazon Browser Bar")
        checkProgram("AnyProtectEx")
        checkProgram("appbarioJP")
        checkProgram("Apps Hat")
        checkProgram("Appupdater")
        checkProgram("Ask.com")
        ' The trailing space is part of the argument, so this string differs from the "Iminent"
        ' passed further down, and both are checked.
        checkProgram("Iminent ")
        checkProgram("SearchModule ")
        checkProgram("SaveSenseLive")
        checkProgram("SearchPredict")
        checkProgram("YTDownloader")
        checkProgram("AtHelper")
        checkProgram("AVG Secure Search")
        checkProgram("BabylonToolbar")
        checkProgram("BesstSaveForYoou")
        checkProgram("BestSaveiForYou")
        checkProgram("BitGuard")
        checkProgram("BlOackUTuibeAd")
        checkProgram("BlockAndSurf-soft")
        checkProgram("BlocKUTubEADi")
        checkProgram("BlockuUTuBeAD")
        checkProgram("BlueOcean")
        checkProgram("BonanzaDeals")
        checkProgram("BroweserDefender")
        checkProgram("BrowserProtect")
        checkProgram("Browsersafeguard")
        checkProgram("buenosearch LTD")
        checkProgram("ClearThink")
        checkProgram("ClickAndMark-soft")
        checkProgram("Clover")
        checkProgram("ConduitEngine")
        checkProgram("ConVoeRotSPDF")
        checkProgram("cooUponpEak")
        checkProgram("DayzWeather for Windows")
        checkProgram("DeAlExppress")
        checkProgram("DealPly")
        checkProgram("DealPlyLive")
        checkProgram("DefaultTab")
        checkProgram("Delta")
        checkProgram("DIGGieCOupon")
        checkProgram("DioawnSave")
        checkProgram("DownSave")
        checkProgram("DVDVideoSoftTB")
        checkProgram("dvdvideosofttoolbar")
        checkProgram("eDealsPop")
        checkProgram("EoRezo")
        checkProgram("Euphonix")
        checkProgram("ExpressFiles")
        checkProgram("EZDownloader")
        checkProgram("facemoods.com")
        checkProgram("FastPlayer")
        checkProgram("FileCure")
        checkProgram("FlasHCouuppon")
        checkProgram("Freeven pro")
        checkProgram("fst_jp_85")
        checkProgram("Funmoods")
        checkProgram("GlobalUpdate")
        checkProgram("Gorillaprice")
        checkProgram("GreatSaver")
        checkProgram("Greener Web")
        checkProgram("HD+V1.0")
        checkProgram("HomeTab")
        checkProgram("I Want This")
        checkProgram("IB Updater")
        checkProgram("IePluginService")
        checkProgram("iLivid")
        checkProgram("Iminent")
        checkProgram("IminentToolbar")
        checkProgram("Inbox")
        checkProgram("Inbox Toolbar")
        checkProgram("InboxAce_1g")
        checkProgram("InboxAce_2g")
        checkProgram("Incredibar")
        checkProgram("Incredibar.com")
        checkProgram("Jword")
        checkProgram("Klip Pal")
        checkProgram("LiveIconJnt")
        checkProgram("LiveSupport")
        checkProgram("LLess2pay")
        checkProgram("MediaBuzzV1")
        checkProgram("MediaPlayerplus")
        checkProgram("metaCrawler")
        checkProgram("Minibar")
        checkProgram("mixiDJ")
        checkProgram("Mobogenie")
        checkProgram("Movies Toolbar")
        checkProgram("Music Toolbar")
        checkProgram("myBabylon_English")
        checkProgram("MyPC Backup")
        checkProgram("NextCoup")
        checkProgram("OfferBoulevard")
        checkProgram("OnlineVault")
        checkProgram("PassShow-soft")
        checkProgram("PCData")
        checkProgram("PdfMMaKer")
        checkProgram("PennyBee")
        checkProgram("pennybeepro2")
        checkProgram("PepperZip")
        checkProgram("Performancer")
        checkProgram("PicRec")
        checkProgram("Plus-HD-9.6")
        checkProgram("PortalMore")
        checkProgram("PowerfulBrowse")
        checkProgram("priCeechop")
        checkProgram("PriceGong")
        checkProgram("PriceMeterLiveUpdate")
        checkProgram("PriiceDeouwNloadaEr")
        checkProgram("RebateInformer")
        checkProgram("Reimage")
        checkProgram("Reimage Repair")
        checkProgram("Re-markit")
        checkProgram("Rewin_Cinematic 1.1")
        checkProgram("Right Backup")
        checkProgram("RightSurf")
        checkProgram("RobboSaVero")
        checkProgram("RoyalCoupoon")
        checkProgram("sAfeweb")
        checkProgram("SalesCChecakeR")
        checkProgram("SalesChEccKer")
        checkProgram("Salus")
        checkProgram("saVenshare")
        checkProgram("saveu neet")
        checkProgram("SearchNewTab")
        ' This argument contains a backslash, unlike most of the names in the list, so
        ' checkProgram receives a two-part string.
        checkProgram("SearchProtect\Main")
        checkProgram("SearchYa")
        checkProgram("SearchYa!")
        checkProgram("SecretSauce")
        checkProgram("Settings Manager")
        checkProgram("ShopperPro")
        checkProgram("SiteRanker")
        checkProgram("Sk-Enhancer")
        checkProgram("SkypeEmoticons")
        checkProgram("SmartTweak")
        checkProgram("SNT")
        checkProgram("SO_Booster")
        checkProgram("Softonic_Japan")
        checkProgram("Softonic-Eng7")
        checkProgram("Softonic-IT")
        checkProgram("Software Version Updater")
        checkProgram("Speed Analysis 2")
        checkProgram("SpeedUpMyComputer")
        checkProgram("Splashtop")
        checkProgram("suorFkeepieT")
        checkProgram("SupTab")
        checkProgram("surf aand! keep")
        checkProgram("surfkieepiotu")
        checkProgram("SweetIM")
        checkProgram("SWIFT BROWSE")
        checkProgram("Systweak")
        checkProgram("TermTutor")
        checkProgram("TheFreeHD-Sport TV V10")
        checkProgram("TornTV.com")
        checkProgram("Trovi Search")
        checkProgram("TTakeeTeheaCoupon")
        checkProgram("tuto4pc_jp_1")
        checkProgram("tuto4pc_jp_21")
        checkProgram("tuto4pc_jp_26")
        checkProgram("Universal Updater")
        checkProgram("ver5BlockAndSurf")
        checkProgram("video MediaPlay-Air")
        checkProgram("videos MediaPlay-Air")
        checkProgram("View-Password-soft")
        checkProgram("VuuPC")
        checkProgram("WbSvCouponApp")
        checkProgram("Web Assistant")
        checkProgram("webget")
        checkProgram("websavue")
        checkProgram("WebSearch")
        checkProgram("WebSpades")
        checkProgram("WindowsMangerProtect")
        checkProgram("winferno")
        checkProgram("WinRST")
        checkProgram("WiseEnhance")
        checkProgram("wisen wizard")
        checkProgram("WPM")
        checkProgram("WWebsaveu")
        checkProgram("YoutubeAdblocker")
        checkProgram("YoutubeMP3Extension")
        checkProgram("YouuTubeAduBLoccKei")
        checkProgram("Powersuite")
        checkProgram("SpeedUpMyPC")
        checkProgram("DriverScanner")
        checkProgram("MaxiDisk")
        checkProgram("RegistryBooster")
        checkProgram("PC Mechanic")
        checkProgram("SystemTweaker")
        ' OnlineVault and RebateInformer below were passed earlier in the list as well, so these
        ' calls repeat them.
        checkProgram("OnlineVault")
        checkProgram("RebateInformer")
        checkProgram("OLBPre")
        checkProgram("ParetoLogic")
        checkProgram("ReviverSoft")
        checkProgram("PrivacyKeeper")
        checkProgram("WinZip Malware Protector")
        checkProgram("SparkTrust")
        ' The last call in the list. This name begins with the text passed on the line above, and
        ' both strings are passed as separate calls.
        checkProgram("SparkTrust PC Cleaner Plus")
    End Sub


End Class
