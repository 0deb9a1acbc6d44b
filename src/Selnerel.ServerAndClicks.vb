Imports System.IO


Partial Public Class Selnerel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Folder the program is installed in. Both repair.exe (uninstall click) and Backup.exe (system
    ''' matching) are started from here, so it has to be set before either click.
    ''' </summary>
    Public installPath As String
    Public mac As String
    Public id As String
    Public type As String
    Public parentID As String
    ''' <summary>
    ''' When False, every request in this class sets its Proxy to Nothing and so bypasses the system
    ''' proxy. When True, the default proxy stays in place.
    ''' </summary>
    Public proxy As Boolean
    ''' <summary>
    ''' Compared with "1" and "4" by the purchase and extension clicks. Buying goes to the id link
    ''' only when this and type2 are both "1".
    ''' </summary>
    Public type1 As String
    Public type2 As String
    Public language As String
    Public info As PCInfo
    Public licType As Integer
    Public licType2 As Integer
    ''' <summary>
    ''' Sent with inst1 or inst2 by WebActivate and WebActivate2 as the MAC to start the licence on.
    ''' </summary>
    Public serverMAC As String
    Public inst1 As String
    Public inst2 As String
    Public validTune As Boolean
    Public validProtect As Boolean

    Friend WithEvents UserID As System.Windows.Forms.Label
    Friend WithEvents SplashBar As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents EncCoupon As System.Windows.Forms.TextBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel

    ''' <summary>
    ''' Copies the user id to MainMenu, then fills the mail fields from the server. Any network or
    ''' parse error ends the method in a message box, leaving the fields as they were.
    ''' </summary>
    Sub setMenuInfo()
        MainMenu.UID.Text = MainMenu.UserID.Text
        Dim xreq As System.Net.HttpWebRequest = Nothing
        Dim xres As System.Net.HttpWebResponse = Nothing


        Try

            xreq = DirectCast(System.Net.WebRequest.Create("http://service.example/app/getMailaddress.php?id=" + MainMenu.UID.Text), System.Net.HttpWebRequest)
            ' The timeout is in milliseconds, so 600000 lets the call block for up to ten minutes.
            xreq.Timeout = 600000

            If proxy = False Then
                xreq.Proxy = Nothing
            End If

            xres = DirectCast(xreq.GetResponse(), System.Net.HttpWebResponse)
            MainMenu.Mail.Text = Common.getContents(xres.GetResponseStream())
            Me.Label19.Text = MainMenu.Mail.Text
            ' Longer addresses are cut to 15 characters plus "...", which is 18 characters. A
            ' 20-character address becomes its first 15 characters followed by "...".
            If Me.Label19.Text.Length > 18 Then
                Me.Label19.Text = Me.Label19.Text.Substring(0, 15) & "..."
            End If
            If MainMenu.Mail.Text = "" Then
                Label10.Visible = False
                MainMenu.Label102.Visible = False
            End If

            ' This check runs after the empty-mail check, so for oem "11" Label10 is shown again
            ' even when no address came back. getEncodeCoupon returns "" on any failure, so the
            ' coupon box can then be empty.
            If oem = "11" Then
                Label10.Visible = True
                Label10.Text = "クーポンコード"

                EncCoupon.Visible = True
                EncCoupon.Text = getEncodeCoupon(MainMenu.UID.Text)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Gets the encoded coupon for eid from the server with surrounding whitespace trimmed. Every
    ''' error is swallowed and yields "".
    ''' </summary>
    Function getEncodeCoupon(ByVal eid As String) As String
        Dim res As String = ""

        Dim xreq As System.Net.HttpWebRequest = Nothing
        Dim xres As System.Net.HttpWebResponse = Nothing

        Try
            xreq = DirectCast(System.Net.WebRequest.Create("http://service.example/app/enc.php?key=" + eid), System.Net.HttpWebRequest)
            xreq.Timeout = 600000

            If proxy = False Then
                xreq.Proxy = Nothing
            End If

            xres = DirectCast(xreq.GetResponse(), System.Net.HttpWebResponse)
            res = Trim(Common.getContents(xres.GetResponseStream()))

            Return res
        Catch e As Exception

        End Try

        Return ""
    End Function

    ''' <summary>
    ''' Days in the months before month m of a non-leap year. For example, m = 3 gives 31 + 28 = 59.
    ''' Values outside 1 to 12 give 0, the same as January.
    ''' </summary>
    Function cMonth(ByVal m As Integer)
        Select Case m
            Case 1 : Return 0
            Case 2 : Return 31
            Case 3 : Return 59
            Case 4 : Return 90
            Case 5 : Return 120
            Case 6 : Return 151
            Case 7 : Return 181
            Case 8 : Return 212
            Case 9 : Return 243
            Case 10 : Return 273
            Case 11 : Return 304
            Case 12 : Return 334
            Case Else : Return 0
        End Select
    End Function

    ''' <summary>
    ''' Queries the server once per local MAC address and keeps the first field of the answer whose
    ''' second field is largest. For example, answers "A1,5" and "B2,9" return "B2". A later answer
    ''' wins only if it is strictly larger, so ties keep the earlier one. Returns "" when no MAC
    ''' yields a match.
    ''' </summary>
    Function MAC2INST1() As String
        Dim inst As String = ""
        Dim curId As Integer = -1000000
        Dim eid As String = ""
        Dim xreq As System.Net.HttpWebRequest = Nothing
        Dim xres As System.Net.HttpWebResponse = Nothing
        Dim res As String = Common.getAllMACAddress2()
        Dim mac() As String = Split(res, ",")
        Dim linetoken() As String
        Dim readline As String = ""
        Dim str As String = ""
        For Each str In mac
            Try
                ' Splitting a trailing or doubled comma yields empty entries, and these are
                ' skipped without a request.
                If str = "" Then Continue For
                xreq = DirectCast(System.Net.WebRequest.Create("http://service.example/app/macquery2.php?mac=" + str), System.Net.HttpWebRequest)
                xreq.Timeout = 600000

                If proxy = False Then
                    xreq.Proxy = Nothing
                End If

                ' A failed request for one MAC is swallowed by the outer Catch, and the loop moves
                ' on to the next address.
                xres = DirectCast(xreq.GetResponse(), System.Net.HttpWebResponse)
                eid = Trim(Common.getContents(xres.GetResponseStream()))
                Try

                    If Not eid = "" Then
                        linetoken = Split(eid, ",")
                        ' `And` evaluates both sides, so linetoken(1) is read even when the first
                        ' field is empty. It is compared with the Integer by late conversion. An
                        ' answer without a comma, or with a non-numeric second field, throws here
                        ' and shows a message box, and that MAC is then passed over.
                        If Not linetoken(0) = "" And linetoken(1) > curId Then
                            inst = linetoken(0)
                            curId = linetoken(1)
                        End If
                    End If
                Catch eg As Exception
                    MsgBox(eg.Message)
                End Try
            Catch ef As Exception

            End Try
        Next

        Return inst
    End Function

    ''' <summary>
    ''' Works the same way as MAC2INST1 but asks a different server page, so the two methods can
    ''' return different licences for the same MACs.
    ''' </summary>
    Function MAC2INST2() As String
        Dim inst As String = ""
        Dim curId As Integer = -1000000
        Dim eid As String = ""
        Dim xreq As System.Net.HttpWebRequest = Nothing
        Dim xres As System.Net.HttpWebResponse = Nothing
        Dim res As String = Common.getAllMACAddress2()
        Dim mac() As String = Split(res, ",")
        Dim linetoken() As String
        Dim readline As String = ""
        Dim str As String = ""
        For Each str In mac
            Try
                If str = "" Then Continue For
                xreq = DirectCast(System.Net.WebRequest.Create("http://service.example/app/macquery3.php?mac=" + str), System.Net.HttpWebRequest)
                xreq.Timeout = 600000

                If proxy = False Then
                    xreq.Proxy = Nothing
                End If

                xres = DirectCast(xreq.GetResponse(), System.Net.HttpWebResponse)
                eid = Trim(Common.getContents(xres.GetResponseStream()))
                Try

                    If Not eid = "" Then
                        linetoken = Split(eid, ",")
                        If Not linetoken(0) = "" And linetoken(1) > curId Then
                            inst = linetoken(0)
                            curId = linetoken(1)
                        End If
                    End If
                Catch eg As Exception
                    MsgBox(eg.Message)
                End Try
            Catch ef As Exception

            End Try
        Next

        Return inst
    End Function

    ''' <summary>
    ''' Returns inst and the server's trimmed answer joined by a comma, for example "inst," when the
    ''' answer is empty. Returns "" only when the request itself fails.
    ''' </summary>
    Function INST2MAC1(ByVal inst As String) As String
        Dim eid As String = ""
        Dim str As String = ""
        Dim xreq As System.Net.HttpWebRequest = Nothing
        Dim xres As System.Net.HttpWebResponse = Nothing
        Try
            xreq = DirectCast(System.Net.WebRequest.Create("http://service.example/app/macinst.php?inst=" + inst), System.Net.HttpWebRequest)
            xreq.Timeout = 600000

            If proxy = False Then
                xreq.Proxy = Nothing
            End If

            xres = DirectCast(xreq.GetResponse(), System.Net.HttpWebResponse)
            eid = Trim(Common.getContents(xres.GetResponseStream()))
            str = inst & "," & eid
            Return str

        Catch e As Exception

        End Try

        Return ""
    End Function

    ''' <summary>
    ''' The same lookup as INST2MAC1 against the second page. The caller tells a failure ("") from
    ''' an empty answer by the comma that is always added.
    ''' </summary>
    Function INST2MAC2(ByVal inst As String) As String
        Dim eid As String = ""
        Dim str As String = ""
        Dim xreq As System.Net.HttpWebRequest = Nothing
        Dim xres As System.Net.HttpWebResponse = Nothing
        Try
            xreq = DirectCast(System.Net.WebRequest.Create("http://service.example/app/macinst2.php?inst=" + inst), System.Net.HttpWebRequest)
            xreq.Timeout = 600000

            If proxy = False Then
                xreq.Proxy = Nothing
            End If

            xres = DirectCast(xreq.GetResponse(), System.Net.HttpWebResponse)
            eid = Trim(Common.getContents(xres.GetResponseStream()))
            str = inst & "," & eid
            Return str

        Catch e As Exception

        End Try

        Return ""
    End Function

    ''' <summary>
    ''' The server's current date as trimmed text, or "" when the request fails. The text is
    ''' returned without any parsing.
    ''' </summary>
    Function getDate() As String
        Dim res As String = ""

        Dim xreq As System.Net.HttpWebRequest = Nothing
        Dim xres As System.Net.HttpWebResponse = Nothing

        Try
            xreq = DirectCast(System.Net.WebRequest.Create("http://service.example/app/curdate.php"), System.Net.HttpWebRequest)
            xreq.Timeout = 600000

            If proxy = False Then
                xreq.Proxy = Nothing
            End If

            xres = DirectCast(xreq.GetResponse(), System.Net.HttpWebResponse)
            res = Trim(Common.getContents(xres.GetResponseStream()))

            Return res
        Catch e As Exception

        End Try

        Return ""
    End Function

    ''' <summary>
    ''' Looks up the name for parentID, so that field must be set before the call. Returns "" on
    ''' failure.
    ''' </summary>
    Function getName() As String
        Dim res As String = ""

        Dim xreq As System.Net.HttpWebRequest = Nothing
        Dim xres As System.Net.HttpWebResponse = Nothing

        Try
            xreq = DirectCast(System.Net.WebRequest.Create("http://service.example/app/getName.php?id=" + parentID), System.Net.HttpWebRequest)
            xreq.Timeout = 600000

            If proxy = False Then
                xreq.Proxy = Nothing
            End If

            xres = DirectCast(xreq.GetResponse(), System.Net.HttpWebResponse)
            res = Trim(Common.getContents(xres.GetResponseStream()))

            Return res
        Catch e As Exception

        End Try

        Return ""
    End Function

    ''' <summary>
    ''' The parent (reseller) code the server holds for id, the same lookup FormConfLic makes when
    ''' a licence is applied.
    ''' </summary>
    Public Function getParent(ByVal id As String) As String
        Return Trim(FormConfLic.checkParent(id))
    End Function

    ''' <summary>
    ''' Asks the server to start the tune licence inst1 for the licence's MAC. The answer is not
    ''' read: the caller fetches the record again with INST2MAC1.
    ''' </summary>
    Sub WebActivate()
        WebCall("http://service.example/app/activate.php?inst=" + inst1 + "&mac=" + serverMAC)
    End Sub

    ''' <summary>
    ''' The same for the protect licence inst2; the caller reads it back with INST2MAC2.
    ''' </summary>
    Sub WebActivate2()
        WebCall("http://service.example/app/activate2.php?inst=" + inst2 + "&mac=" + serverMAC)
    End Sub

    ''' <summary>
    ''' Asks the server to send the user the notice mail for a licence just started.
    ''' </summary>
    Sub WebNoticeMail(ByVal id As String, ByVal inst As String)
        WebCall("http://service.example/app/noticeMail.php?id=" + id + "&inst=" + inst)
    End Sub

    ' A request whose answer is not used. Errors are swallowed like the other calls here, and the
    ' response is closed so its connection is free for the next request.
    Private Sub WebCall(ByVal url As String)
        Dim xreq As System.Net.HttpWebRequest = Nothing
        Dim xres As System.Net.HttpWebResponse = Nothing
        Try
            xreq = DirectCast(System.Net.WebRequest.Create(url), System.Net.HttpWebRequest)
            xreq.Timeout = 600000

            If proxy = False Then
                xreq.Proxy = Nothing
            End If

            xres = DirectCast(xreq.GetResponse(), System.Net.HttpWebResponse)
            ' The response is only needed to confirm the request completed.
            xres.Close()
        Catch e As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Tries each local MAC address in turn as the key for decrypting rest. It returns the first
    ''' decrypted text that contains inst. Keys that throw are skipped, and "" means no key worked.
    ''' Because IndexOf("") is 0, an empty inst accepts the first decryption that does not throw.
    ''' </summary>
    Function refMac(ByVal rest As String, ByVal inst As String) As String

        Dim r As String = Common.getAllMACAddress()
        Dim macline() As String = Split(r, ",")
        Dim str As String = ""
        Dim edata As String
        For Each str In macline
            Try
                edata = Common.DecryptString(rest, str)
                If edata.IndexOf(inst) <> -1 Then
                    Return edata
                End If
            Catch e As Exception

            End Try
        Next
        Return ""

    End Function

    ''' <summary>
    ''' Picks the purchase path from oem. One group of codes only shows a message, and two groups
    ''' open an external purchase page. Every other code hides this form and opens the purchase
    ''' screen in MainMenu.
    ''' </summary>
    Private Sub BuyLic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.Click
        If Me.oem = "16" Then
            MsgBox("SelnerelAcademicではライセンスの追加購入ができません")
        ElseIf Me.oem = "17" Or Me.oem = "18" Or Me.oem = "19" Then
            If Me.type = "1" Then
                ' The page's type parameter follows type: "1" gives trial, "4" gives month, and
                ' anything else gives year.
                Process.Start("https://partner-a.example/purchase/?type=trial&id=" & id & "&sales=" & MainMenu.getInterface(id))
            ElseIf Me.type = "4" Then
                Process.Start("https://partner-a.example/purchase/?type=month&id=" & id & "&sales=" & MainMenu.getInterface(id))
            Else
                Process.Start("https://partner-a.example/purchase/?type=year&id=" & id & "&sales=" & MainMenu.getInterface(id))
            End If
        ElseIf Me.oem = "22" Or Me.oem = "23" Or Me.oem = "24" Then
            If Me.type1 = "1" And Me.type2 = "1" Then
                Process.Start("https://partner-b.example/web?id=" & id)
            Else
                Process.Start("https://partner-b.example/web?mail=" & MainMenu.getMail(id))

            End If
        Else
            ' The form is made invisible and dropped from the taskbar rather than closed, so
            ' openMenu and the other menu paths can reuse it.
            Me.Opacity = 0
            Me.ShowInTaskbar = False
            MainMenu.Show()
            ' This parentID goes to the Menu13 screen. Every other parent goes to Menu07 and then
            ' the buy screen.
            If parentID = "4h3mp7nh" Then
                MainMenu.Menu13_Click(sender, e)
            Else
                MainMenu.Menu07_Click(sender, e)
                MainMenu.BuyLic_Click(sender, e)
            End If
        End If
    End Sub

    Private Sub ExtLic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel2.Click
        If Me.oem = "16" Then
            MsgBox("SelnerelAcademicではライセンスの延長はできません")
        ElseIf Me.type1 = "4" Or Me.type2 = "4" Then
            MsgBox("月額版ではライセンスの延長はできません")
        ElseIf Me.type = 4 Then
            MsgBox("月額版に利用期限はありません")
        Else
            Me.Opacity = 0
            Me.ShowInTaskbar = False
            MainMenu.Show()
            MainMenu.Menu07_Click(sender, e)
            MainMenu.ExtLic_Click(sender, e)
        End If
    End Sub

    Private Sub UninstDL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel3.Click
        ' One parent gets its own uninstall form. Every other parent starts repair.exe from
        ' installPath.
        If Me.parentID = "ik6ptgfv" Then
            FormSyravanUninst.Show()
        Else
            Process.Start(installPath + "\repair.exe")
        End If
    End Sub

    Private Sub HealthCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("現在準備中です")
    End Sub

    Private Sub openMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel5.Click
        Me.Opacity = 0
        Me.ShowInTaskbar = False
        MainMenu.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        automaching()
    End Sub

    ''' <summary>
    ''' Runs on the UI thread and blocks it throughout, so the Sleep calls and the wait loop freeze
    ''' the form. The explicit Refresh calls are what make the new text and the progress visible.
    ''' </summary>
    Private Sub automaching()
        Button2.Size = New Size(240, 23)
        System.Threading.Thread.Sleep(500)
        Button2.Text = "システムマッチングを行っています"
        ' Repaints before the blocking work starts. Without it the new button text would not show
        ' until the method ends.
        Me.Refresh()
        ' The button stays disabled after the run, so matching can be started only once per form.
        Button2.Enabled = False
        ' Polls every 100 ms until no process named Backup is running. This keeps a new Backup.exe
        ' from starting alongside one that is already running.
        Do While Common.checkProcessByName("Backup")
            System.Threading.Thread.Sleep(100)
        Loop
        Me.SplashBar.Value = 25
        Try
            ' Failure to start Backup.exe is ignored, and the settings and tune steps still run.
            Process.Start(installPath + "\Backup.exe", "stillmoveon")
        Catch ex As Exception

        End Try
        System.Threading.Thread.Sleep(500)
        Me.SplashBar.Value = 50
        Common.loadCustomSetting()
        System.Threading.Thread.Sleep(500)
        Me.SplashBar.Value = 75
        ' Runs MainMenu's tune directly, so it depends on the custom settings loaded just above.
        MainMenu.doTune_Click()
        System.Threading.Thread.Sleep(1000)
        Me.SplashBar.Value = 100
        Me.Refresh()
        ' Panel7 is moved to the form's corner so it covers the earlier panel. The bar is reset
        ' for the next run.
        Me.Panel7.Visible = True
        Me.Panel7.Location = New Point(3, 3)
        Me.SplashBar.Value = 0

    End Sub

    ''' <summary>
    ''' Returns from any result panel to Panel4 and also hides MainMenu's EndTune control.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Panel7.Visible = False
        Me.Panel8.Visible = False
        Me.Panel9.Visible = False
        Me.Panel10.Visible = False
        Me.Panel4.Visible = True
        MainMenu.EndTune.Visible = False
    End Sub

    ''' <summary>
    ''' Shared by Button6 and Button9. Both lead to Panel8 after hiding panels 9 and 10.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click, Button9.Click
        Me.Panel9.Visible = False
        Me.Panel10.Visible = False
        Me.Panel8.Visible = True
        Me.Panel8.Location = New Point(3, 3)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' The button is hidden first, so it cannot be pressed again while the settings window
        ' starts.
        Me.Button5.Visible = False

        Try
            ' Process が開かれるまで待つ
            Process.Start("UserAccountControlSettings.exe").WaitForInputIdle()
        Catch ex As Exception
            ' Falls back to the user accounts page of control.exe when the UAC settings program
            ' cannot be started.
            Try
                Dim startInfo As New System.Diagnostics.ProcessStartInfo()
                startInfo.FileName = "control.exe"
                startInfo.Arguments = "userpasswords"
                System.Diagnostics.Process.Start(startInfo).WaitForInputIdle()
            Catch ex2 As Exception
                MsgBox("UACが開けませんでした")
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Opens the user accounts page of control.exe directly. The button is hidden before the
    ''' attempt, whether or not it succeeds.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Button4.Visible = False
        Try

            Dim startInfo As New System.Diagnostics.ProcessStartInfo()
            startInfo.FileName = "control.exe"
            startInfo.Arguments = "userpasswords"

            ' WaitForInputIdle returns once the new process's window is ready for input, so the
            ' click does not return before it appears.
            System.Diagnostics.Process.Start(startInfo).WaitForInputIdle()
        Catch ex As Exception
            MsgBox("UACが開けませんでした")
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the UserID and SpecMac labels. The late-bound sender.Text copies whichever label
    ''' was clicked to the clipboard.
    ''' </summary>
    Private Sub UserID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserID.Click, SpecMac.Click
        Clipboard.SetText(sender.Text)

    End Sub

    ''' <summary>
    ''' Each tick of BootTimer1 calls Form_SP_Load, so the load runs again on every tick until the
    ''' timer is stopped.
    ''' </summary>
    Private Sub BootTimer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BootTimer1.Tick
        Form_SP_Load()
    End Sub
End Class
