Imports System.Net
Imports System.IO

Partial Public Class MainMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves the file at path &amp; dir &amp; target into a mirror tree under installPath\backup,
    ''' keyed by the last folder name of path, so restoreFile can move it back later. Nothing
    ''' happens when the source file does not exist. Each step has its own Try, so a failed delete
    ''' or folder creation does not stop the move from being tried.
    ''' </summary>
    Sub moveFile(path As String, dir As String, target As String)
        Try
            ' Substring keeps the last "\" and what follows, so "C:\Program Files" gives "\Program
            ' Files" and the backup lands under installPath\backup\Program Files. A path with no
            ' "\" makes LastIndexOf return -1 and Substring throw, so the outer Catch ends the
            ' method with nothing moved. dir and target are joined with no separator added, so
            ' they must carry their own.
            Dim rootFolderName As String = path.Substring(path.LastIndexOf("\"))
            If File.Exists(path & dir & target) Then
                Try
                    ' Any older backup of the same file is removed first because File.Move throws
                    ' when the destination exists, so the newest copy replaces it.
                    File.Delete(Selnerel.installPath & "\backup" & rootFolderName & dir & target)
                Catch ex As Exception
                End Try
                Try
                    ' Move also throws when the destination folder is missing, so the backup
                    ' folder chain is created; CreateDirectory does nothing if it already exists.
                    System.IO.Directory.CreateDirectory(Selnerel.installPath & "\backup" & rootFolderName & dir)
                Catch ex As Exception
                End Try
                Try
                    ' If the move fails, the original stays in place and no error reaches the
                    ' caller.
                    System.IO.File.Move(path & dir & target, Selnerel.installPath & "\backup" & rootFolderName & dir & target)
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Reverses moveFile by building the same backup path from the last folder name of path and
    ''' moving that backup back over path &amp; dir &amp; target. The caller must pass the same
    ''' three arguments moveFile got, or the backup is not found.
    ''' </summary>
    Sub restoreFile(path As String, dir As String, target As String)
        Try
            Dim rootFolderName As String = path.Substring(path.LastIndexOf("\"))
            ' This check comes before the delete, so a missing backup leaves the live file
            ' untouched.
            If Not File.Exists(Selnerel.installPath & "\backup" & rootFolderName & dir & target) Then Exit Sub
            If File.Exists(path & dir & target) Then
                Try
                    ' The live file is deleted so that Move, which will not overwrite, can put the
                    ' backup in its place. If this delete fails, the Move below fails too and both
                    ' files stay as they were.
                    File.Delete(path & dir & target)
                Catch ex As Exception
                End Try
            End If
            ' The folder is made also when it is gone with the file, as Move needs it.
            Try
                System.IO.Directory.CreateDirectory(path & dir)
            Catch ex As Exception
            End Try
            Try
                ' Move takes the backup away, so a second call with the same arguments exits at
                ' the existence check above.
                File.Move(Selnerel.installPath & "\backup" & rootFolderName & dir & target, path & dir & target)
            Catch ex As Exception
            End Try
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Button58_Click(sender As Object, e As EventArgs) Handles Button58.Click
        ' Process.Start given a URL lets the shell open it in the default browser.
        System.Diagnostics.Process.Start("http://www.office.example/corporate/office.html")
    End Sub

    Private Sub UID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoTuneKey.Click, UID.Click, MACAddress.Click, InfoProtectKey.Click
        ' One handler serves four controls. sender is typed Object, so Text is read by late
        ' binding and each control copies its own shown text. Clipboard.SetText throws on an empty
        ' string, and nothing here catches it.
        Clipboard.SetText(sender.Text)
    End Sub

    Private Sub Button62_Click(sender As Object, e As EventArgs) Handles Button62.Click
        ' checkDeleted runs first so FormClean already holds the list and heading when ShowDialog
        ' shows it. It also reports each listed item through addRid, so every click sends those
        ' requests again.
        checkDeleted()
        FormClean.ControlBox = True
        FormClean.ShowDialog()
        FormClean.Focus()
    End Sub

    ''' <summary>
    ''' Builds FormClean's text from the backup tree. Each folder name with a removal date in the
    ''' registry becomes one line of name plus date. It scans the top of installPath\backup, then
    ''' the children of its Program Files, Program Files (x86) and ProgramData folders, so a program
    ''' is found under whichever root moveFile put it.
    ''' </summary>
    Sub checkDeleted()
        Dim removedList As String = ""
        Try
            ' If the backup folder is missing, GetDirectories throws and this Catch skips only the
            ' top-level scan; the three scans below still run.
            Dim backupFolders() As String = System.IO.Directory.GetDirectories(Selnerel.installPath & "\backup")

            For Each folderName As String In backupFolders
                ' Each folder has its own Try, so a failed registry read or report skips only that
                ' folder.
                Try
                    If (folderName.LastIndexOf("\") > 0) Then
                        folderName = folderName.Substring(folderName.LastIndexOf("\") + 1)
                    End If
                    ' Mono joins the listed names with "/".
                    folderName = IO.Path.GetFileName(folderName)
                    ' The container folders and "update" are skipped, and a name already listed is
                    ' not added twice. The list is prefixed with CrLf so its first line also
                    ' starts with CrLf. The marker after the name makes the match exact, so
                    ' searching for "PC Cleaner" does not hit a line for "PC Cleaners".
                    If (Not folderName = "Program Files") And Not folderName = "Program Files (x86)" And Not folderName = "ProgramData" And Not folderName = "update" And (vbCrLf & removedList).IndexOf(vbCrLf & folderName & " 駆除日（") = -1 Then
                        ' The date is stored under the value name "rem-" plus the folder name; any
                        ' result other than "N/F" is taken as a date.
                        Dim removalDate As String = Registry.ReadKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "rem-" & folderName)

                        If Not removalDate = "N/F" Then
                            removedList = removedList & folderName & " 駆除日（" & removalDate & "）" & vbCrLf

                            ' The server is told about the removal each time the list is built,
                            ' not once per removal.
                            addRid(folderName, removalDate)
                        End If
                    End If

                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception

        End Try
        Try

            ' Same test as the top-level scan. A name already found at the top level or in an
            ' earlier folder is skipped, so each program gets one line and one report per run.
            Dim folders() As String = System.IO.Directory.GetDirectories(Selnerel.installPath & "\backup\Program Files")
            For Each target As String In folders
                Try
                    If (target.LastIndexOf("\") > 0) Then
                        target = target.Substring(target.LastIndexOf("\") + 1)
                    End If
                    target = IO.Path.GetFileName(target)
                    If (Not target = "Program Files") And Not target = "Program Files (x86)" And Not target = "ProgramData" And Not target = "update" And (vbCrLf & removedList).IndexOf(vbCrLf & target & " 駆除日（") = -1 Then
                        Dim removalDate As String = Registry.ReadKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "rem-" & target)

                        If Not removalDate = "N/F" Then
                            removedList = removedList & target & " 駆除日（" & removalDate & "）" & vbCrLf

                            addRid(target, removalDate)
                        End If
                    End If

                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception

        End Try
        Try
            Dim folders() As String = System.IO.Directory.GetDirectories(Selnerel.installPath & "\backup\Program Files (x86)")
            For Each target As String In folders
                Try
                    If (target.LastIndexOf("\") > 0) Then
                        target = target.Substring(target.LastIndexOf("\") + 1)
                    End If
                    target = IO.Path.GetFileName(target)
                    If (Not target = "Program Files") And Not target = "Program Files (x86)" And Not target = "ProgramData" And Not target = "update" And (vbCrLf & removedList).IndexOf(vbCrLf & target & " 駆除日（") = -1 Then
                        Dim removalDate As String = Registry.ReadKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "rem-" & target)

                        If Not removalDate = "N/F" Then
                            removedList = removedList & target & " 駆除日（" & removalDate & "）" & vbCrLf

                            addRid(target, removalDate)
                        End If
                    End If

                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception

        End Try
        Try
            Dim folders() As String = System.IO.Directory.GetDirectories(Selnerel.installPath & "\backup\ProgramData")
            For Each target As String In folders
                Try
                    If (target.LastIndexOf("\") > 0) Then
                        target = target.Substring(target.LastIndexOf("\") + 1)
                    End If
                    target = IO.Path.GetFileName(target)
                    If (Not target = "Program Files") And Not target = "Program Files (x86)" And Not target = "ProgramData" And Not target = "update" And (vbCrLf & removedList).IndexOf(vbCrLf & target & " 駆除日（") = -1 Then
                        Dim removalDate As String = Registry.ReadKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "rem-" & target)

                        If Not removalDate = "N/F" Then
                            removedList = removedList & target & " 駆除日（" & removalDate & "）" & vbCrLf

                            addRid(target, removalDate)
                        End If
                    End If

                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception

        End Try
        ' An empty list selects the message that nothing was removed; otherwise the other heading
        ' is shown above the list.
        FormClean.TextBox1.Text = removedList
        If FormClean.TextBox1.Text <> "" Then
            FormClean.Label1.Text = "下記ソフトを駆除しました"
        Else
            FormClean.Label1.Text = "駆除済不正ソフトはありません"
        End If
        FormClean.TextBox1.ReadOnly = True
        FormClean.Label1.Select()
    End Sub


    ''' <summary>
    ''' Reports each name in this fixed list that has a "rem-" registry value, without building any
    ''' text. Names are used exactly as written, so "Iminent " with its trailing space and "Iminent"
    ''' read different values. There is no duplicate check as in checkDeleted, so a name listed more
    ''' than once is looked up, and reported if found, once per listing.
    ''' </summary>
    Sub sendAllDeleted()
        sendDeleted("Advanced Fix 2012")
        sendDeleted("AdvancedSystemOptimizer_3")
        sendDeleted("Advanced Registry Optimizer")
        sendDeleted("AVS4YOU")
        sendDeleted("Auslogics")
        sendDeleted("Baidu")
        sendDeleted("Babylon")
        sendDeleted("Computer Speed Optimizer")
        sendDeleted("DLCleaner")
        sendDeleted("probit software")
        sendDeleted("SmartTweak Software")
        sendDeleted("Optimizer Pro")
        sendDeleted("IST Cleaner Pro")
        sendDeleted("Max Utilities")
        sendDeleted("Optimizer Elite Max")
        sendDeleted("Optimizer Pro")
        sendDeleted("Weskysoft")
        sendDeleted("PC Booster")
        sendDeleted("PC Cleaner")
        sendDeleted("PC Cleaners")
        sendDeleted("PC Fix Speed")
        sendDeleted("PC HealthBoost")
        sendDeleted("pc optimizer pro")
        sendDeleted("pc performer")
        sendDeleted("pcpowerspeed")
        sendDeleted("Ascentive")
        sendDeleted("MasterTools")
        sendDeleted("PC Speed Maximizer")
        sendDeleted("PC Speed Up")
        sendDeleted("ZeoBIT")
        sendDeleted("Weskysoft")
        sendDeleted("RCP")
        sendDeleted("RegCure")
        sendDeleted("RegClean Pro")
        sendDeleted("Enigma Software Group")
        sendDeleted("Uniblue")
        sendDeleted("RegistryNuke 2012")
        sendDeleted("Registry Dr")
        sendDeleted("registry helper")
        sendDeleted("Registry Mechanic")
        sendDeleted("WinZip Registry Optimizer")
        sendDeleted("reviversoft")
        sendDeleted("Registry Winner")
        sendDeleted("RegTweaker")
        sendDeleted("reguse")
        sendDeleted("RegUtility")
        sendDeleted("reimage")
        sendDeleted("Fighters")
        sendDeleted("SearchProtect")
        sendDeleted("Smart PC Cleaner")
        sendDeleted("SmartPCFixer")
        sendDeleted("SmartTweak Software")
        sendDeleted("speedypc software")
        sendDeleted("SweetPCFix")
        sendDeleted("iolo")
        sendDeleted("pcspeedup")
        sendDeleted("WinZip System Utilities Suite")
        sendDeleted("TuneUp Utilities 2012")
        sendDeleted("UniOptimizer")
        sendDeleted("Weskysoft")
        sendDeleted("vtools")
        sendDeleted("WinMaximizer")
        sendDeleted("WinThruster")
        sendDeleted("WiseFixer")
        sendDeleted("wise pc engineer")
        sendDeleted("XcomTools")
        sendDeleted("Mapsgalaxy")
        sendDeleted("Netcrawl")
        sendDeleted("~BabylonToolbar")
        sendDeleted("~Babylon")
        sendDeleted("AskPartnerNetwork")
        sendDeleted("Ask.com")
        sendDeleted("RebateInformer")
        sendDeleted("VNT")
        sendDeleted("24x7Help")
        sendDeleted("Adblocker")
        sendDeleted("AdvanceElite")
        sendDeleted("Amazon")
        sendDeleted("Amazon Browser Bar")
        sendDeleted("AnyProtectEx")
        sendDeleted("appbarioJP")
        sendDeleted("Apps Hat")
        sendDeleted("Appupdater")
        sendDeleted("Ask.com")
        sendDeleted("Iminent ")
        sendDeleted("SearchModule ")
        sendDeleted("SaveSenseLive")
        sendDeleted("SearchPredict")
        sendDeleted("YTDownloader")
        sendDeleted("AtHelper")
        sendDeleted("AVG Secure Search")
        sendDeleted("BabylonToolbar")
        sendDeleted("BesstSaveForYoou")
        sendDeleted("BestSaveiForYou")
        sendDeleted("BitGuard")
        sendDeleted("BlOackUTuibeAd")
        sendDeleted("BlockAndSurf-soft")
        sendDeleted("BlocKUTubEADi")
        sendDeleted("BlockuUTuBeAD")
        sendDeleted("BlueOcean")
        sendDeleted("BonanzaDeals")
        sendDeleted("BroweserDefender")
        sendDeleted("BrowserProtect")
        sendDeleted("Browsersafeguard")
        sendDeleted("buenosearch LTD")
        sendDeleted("ClearThink")
        sendDeleted("ClickAndMark-soft")
        sendDeleted("Clover")
        sendDeleted("ConduitEngine")
        sendDeleted("ConVoeRotSPDF")
        sendDeleted("cooUponpEak")
        sendDeleted("DayzWeather for Windows")
        sendDeleted("DeAlExppress")
        sendDeleted("DealPly")
        sendDeleted("DealPlyLive")
        sendDeleted("DefaultTab")
        sendDeleted("Delta")
        sendDeleted("DIGGieCOupon")
        sendDeleted("DioawnSave")
        sendDeleted("DownSave")
        sendDeleted("DVDVideoSoftTB")
        sendDeleted("dvdvideosofttoolbar")
        sendDeleted("eDealsPop")
        sendDeleted("EoRezo")
        sendDeleted("Euphonix")
        sendDeleted("ExpressFiles")
        sendDeleted("EZDownloader")
        sendDeleted("facemoods.com")
        sendDeleted("FastPlayer")
        sendDeleted("FileCure")
        sendDeleted("FlasHCouuppon")
        sendDeleted("Freeven pro")
        sendDeleted("fst_jp_85")
        sendDeleted("Funmoods")
        sendDeleted("GlobalUpdate")
        sendDeleted("Gorillaprice")
        sendDeleted("GreatSaver")
        sendDeleted("Greener Web")
        sendDeleted("HD+V1.0")
        sendDeleted("HomeTab")
        sendDeleted("I Want This")
        sendDeleted("IB Updater")
        sendDeleted("IePluginService")
        sendDeleted("iLivid")
        sendDeleted("Iminent")
        sendDeleted("IminentToolbar")
        sendDeleted("Inbox")
        sendDeleted("Inbox Toolbar")
        sendDeleted("InboxAce_1g")
        sendDeleted("InboxAce_2g")
        sendDeleted("Incredibar")
        sendDeleted("Incredibar.com")
        sendDeleted("Jword")
        sendDeleted("Klip Pal")
        sendDeleted("LiveIconJnt")
        sendDeleted("LiveSupport")
        sendDeleted("LLess2pay")
        sendDeleted("MediaBuzzV1")
        sendDeleted("MediaPlayerplus")
        sendDeleted("metaCrawler")
        sendDeleted("Minibar")
        sendDeleted("mixiDJ")
        sendDeleted("Mobogenie")
        sendDeleted("Movies Toolbar")
        sendDeleted("Music Toolbar")
        sendDeleted("myBabylon_English")
        sendDeleted("MyPC Backup")
        sendDeleted("NextCoup")
        sendDeleted("OfferBoulevard")
        sendDeleted("OnlineVault")
        sendDeleted("PassShow-soft")
        sendDeleted("PCData")
        sendDeleted("PdfMMaKer")
        sendDeleted("PennyBee")
        sendDeleted("pennybeepro2")
        sendDeleted("PepperZip")
        sendDeleted("Performancer")
        sendDeleted("PicRec")
        sendDeleted("Plus-HD-9.6")
        sendDeleted("PortalMore")
        sendDeleted("PowerfulBrowse")
        sendDeleted("priCeechop")
        sendDeleted("PriceGong")
        sendDeleted("PriceMeterLiveUpdate")
        sendDeleted("PriiceDeouwNloadaEr")
        sendDeleted("RebateInformer")
        sendDeleted("Reimage")
        sendDeleted("Reimage Repair")
        sendDeleted("Re-markit")
        sendDeleted("Rewin_Cinematic 1.1")
        sendDeleted("Right Backup")
        sendDeleted("RightSurf")
        sendDeleted("RobboSaVero")
        sendDeleted("RoyalCoupoon")
        sendDeleted("sAfeweb")
        sendDeleted("SalesCChecakeR")
        sendDeleted("SalesChEccKer")
        sendDeleted("Salus")
        sendDeleted("saVenshare")
        sendDeleted("saveu neet")
        sendDeleted("SearchNewTab")
        sendDeleted("SearchProtect\Main")
        sendDeleted("SearchYa")
        sendDeleted("SearchYa!")
        sendDeleted("SecretSauce")
        sendDeleted("Settings Manager")
        sendDeleted("ShopperPro")
        sendDeleted("SiteRanker")
        sendDeleted("Sk-Enhancer")
        sendDeleted("SkypeEmoticons")
        sendDeleted("SmartTweak")
        sendDeleted("SNT")
        sendDeleted("SO_Booster")
        sendDeleted("Softonic_Japan")
        sendDeleted("Softonic-Eng7")
        sendDeleted("Softonic-IT")
        sendDeleted("Software Version Updater")
        sendDeleted("Speed Analysis 2")
        sendDeleted("SpeedUpMyComputer")
        sendDeleted("Splashtop")
        sendDeleted("suorFkeepieT")
        sendDeleted("SupTab")
        sendDeleted("surf aand! keep")
        sendDeleted("surfkieepiotu")
        sendDeleted("SweetIM")
        sendDeleted("SWIFT BROWSE")
        sendDeleted("Systweak")
        sendDeleted("TermTutor")
        sendDeleted("TheFreeHD-Sport TV V10")
        sendDeleted("TornTV.com")
        sendDeleted("Trovi Search")
        sendDeleted("TTakeeTeheaCoupon")
        sendDeleted("tuto4pc_jp_1")
        sendDeleted("tuto4pc_jp_21")
        sendDeleted("tuto4pc_jp_26")
        sendDeleted("Universal Updater")
        sendDeleted("ver5BlockAndSurf")
        sendDeleted("video MediaPlay-Air")
        sendDeleted("videos MediaPlay-Air")
        sendDeleted("View-Password-soft")
        sendDeleted("VuuPC")
        sendDeleted("WbSvCouponApp")
        sendDeleted("Web Assistant")
        sendDeleted("webget")
        sendDeleted("websavue")
        sendDeleted("WebSearch")
        sendDeleted("WebSpades")
        sendDeleted("WindowsMangerProtect")
        sendDeleted("winferno")
        sendDeleted("WinRST")
        sendDeleted("WiseEnhance")
        sendDeleted("wisen wizard")
        sendDeleted("WPM")
        sendDeleted("WWebsaveu")
        sendDeleted("YoutubeAdblocker")
        sendDeleted("YoutubeMP3Extension")
        sendDeleted("YouuTubeAduBLoccKei")
        sendDeleted("Powersuite")
        sendDeleted("SpeedUpMyPC")
        sendDeleted("DriverScanner")
        sendDeleted("MaxiDisk")
        sendDeleted("RegistryBooster")
        sendDeleted("PC Mechanic")
        sendDeleted("SystemTweaker")
        sendDeleted("OnlineVault")
        sendDeleted("RebateInformer")
        sendDeleted("OLBPre")
        sendDeleted("ParetoLogic")
        sendDeleted("ReviverSoft")
        sendDeleted("PrivacyKeeper")
        sendDeleted("WinZip Malware Protector")
        sendDeleted("SparkTrust")
        sendDeleted("SparkTrust PC Cleaner Plus")
    End Sub

    ''' <summary>
    ''' Reads the same "rem-" value that checkDeleted uses and reports it when present; "N/F" sends
    ''' nothing.
    ''' </summary>
    Sub sendDeleted(folder As String)
        Dim removalDate As String = Registry.ReadKey("HKEY_LOCAL_MACHINE", "Software\Selnerel\Selnerel", "rem-" & folder)

        If Not removalDate = "N/F" Then
            addRid(folder, removalDate)
        End If
    End Sub


    ''' <summary>
    ''' Sends one removal report to the server as an HTTP GET. Every error, including a timeout or
    ''' no network, is caught and dropped, so a failed report is neither retried nor shown.
    ''' </summary>
    Sub addRid(name As String, day As String)

        Dim rResult As String = ""
        'WebRequest関連用変数
        Dim req As HttpWebRequest = Nothing
        Dim res As HttpWebResponse = Nothing
        Try

            ' The name and date are escaped with EscapeDataString since they may hold spaces, "!",
            ' "\" or non-ASCII text; Selnerel.id and Selnerel.inst2 are inserted as they are.
            req = CType(WebRequest.Create("http://tune.example/app/addRid.php?uid=" & Selnerel.id & "&key=" & Selnerel.inst2 & "&ridName=" & Uri.EscapeDataString(name) & "&ridDate=" & Uri.EscapeDataString(day)), HttpWebRequest)
            ' Timeout is in milliseconds, so 600000 lets GetResponse wait up to ten minutes before
            ' throwing.
            req.Timeout = 600000
            ' Setting Proxy to Nothing makes the request bypass the system default proxy; when
            ' Selnerel.proxy is True, the default proxy stays in use.
            If Not Selnerel.proxy Then
                req.Proxy = Nothing
            End If

            ' GetResponse also throws on HTTP error statuses such as 404 or 500, which the Catch
            ' swallows like any other failure.
            res = CType(req.GetResponse(), HttpWebResponse)

            'レスポンス
            rResult = Trim(getContents(res.GetResponseStream))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DiskCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiskCheck.Click
        Dim resultSMART As String = checkSMART(Selnerel.id, Selnerel.inst1)
        FormSMARTS.TextBox1.Text = getMail(Selnerel.id)
        ' Only "etra" and "npc" open a dialog: "etra" hides Button3 and Button4 and shows Panel2,
        ' and "npc" does the reverse. Any other answer, including the "" that checkSMART returns
        ' on failure, opens nothing.
        If resultSMART = "etra" Then
            FormSMART.Button3.Visible = False
            FormSMART.Button4.Visible = False
            FormSMART.Panel2.Visible = True
            FormSMART.ShowDialog()
        ElseIf resultSMART = "npc" Then
            FormSMART.Button3.Visible = True
            FormSMART.Button4.Visible = True
            FormSMART.Panel2.Visible = False
            FormSMART.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Asks the server about id and key and returns the trimmed response body; id and key go into
    ''' the query unescaped. Unlike addRid, a failure is shown in a message box and then "" is
    ''' returned.
    ''' </summary>
    Function checkSMART(id As String, key As String) As String
        Dim resultMsg As String = ""
        Dim req As HttpWebRequest = Nothing
        Dim res As HttpWebResponse = Nothing
        Try


            req = CType(WebRequest.Create("http://tune.example/app/checkSMART.php?id=" & id & "&key=" & key), HttpWebRequest)
            req.Timeout = 600000
            If Not Selnerel.proxy Then
                req.Proxy = Nothing
            End If

            res = CType(req.GetResponse(), HttpWebResponse)

            'レスポンス
            resultMsg = Trim(getContents(res.GetResponseStream))
            Return resultMsg

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Only forwards the click to doTune_Click, which takes no arguments.
    ''' </summary>
    Private Sub doTune_Click_Handler(ByVal sender As Object, ByVal e As EventArgs) Handles doTune.Click
        doTune_Click()
    End Sub

End Class
