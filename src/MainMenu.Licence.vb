Imports System.Net
Partial Public Class MainMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The checks run from top to bottom, and the first one that matches opens a purchase page and
    ''' exits. Most checks compare one value with both Selnerel.id and Selnerel.parentID, so an
    ''' install and the installs under it reach the same page. Branches that call
    ''' WebBrowser1.Navigate show the page inside LicP1. Branches that call Process.Start hand the
    ''' address to the default browser. The code after the last check runs only when nothing
    ''' matched.
    ''' </summary>
    Public Sub BuyLic_Click(sender As Object, e As EventArgs) Handles Panel20.Click, Button57.Click

        ' All three licence panels are hidden first, so the only panel left showing is the one a
        ' branch sets visible.
        closeLic()

        ' The parent lookup runs before any check, even when an early branch exits. Only the two
        ' checks near the end read it.
        Dim parent As String = Selnerel.getParent(Selnerel.parentID)

        If Selnerel.id = "mjrwv78e" Or Selnerel.parentID = "mjrwv78e" Then
            System.Diagnostics.Process.Start("http://n.shop.vector.co.jp/service/catalogue/selnerel_tune/")
            Exit Sub
        End If

        ' This check reads only parentID, so an install whose own id equals this value does not
        ' match here.
        If Selnerel.parentID = "2px57tx" Then
            LicP1.Visible = True
            WebBrowser1.Navigate("http://order.example/auth/orderR01.php?id=" & UID.Text)
            Exit Sub
        End If

        If Selnerel.parentID = "68egdt6r" Or Selnerel.parentID = "x8vke5r4" Then
            LicP1.Visible = True
            Dim url As String = "http://order.example/auth/orderR02.php?id=" & UID.Text
            WebBrowser1.Navigate(url)
            Exit Sub
        End If

        If Selnerel.id = "nijyb3bw" Or Selnerel.parentID = "nijyb3bw" Then
            System.Diagnostics.Process.Start("http://order.example/registration/?ref=nijyb3bw")
            Exit Sub
        End If

        If Selnerel.id = "pu54wexb" Or Selnerel.parentID = "pu54wexb" Then
            System.Diagnostics.Process.Start("http://order.example/registration/?ref=pu54wexb")
            Exit Sub
        End If

        If Selnerel.id = "i22utc6w" Or Selnerel.parentID = "i22utc6w" Then
            LicP1.Visible = True
            WebBrowser1.Navigate("http://order.example/auth/orderR03.php?id=" & UID.Text)
            Exit Sub
        End If

        If Selnerel.id = "74m6hk5j" Or Selnerel.parentID = "74m6hk5j" Then
            LicP1.Visible = True
            WebBrowser1.Navigate("http://order.example/auth/orderR04.php?id=" & UID.Text)
            Exit Sub
        End If

        If Selnerel.id = "ik6ptgfv" Or Selnerel.parentID = "ik6ptgfv" Then
            LicP1.Visible = True
            WebBrowser1.Navigate("http://order.example/auth/orderR05.php?id=" & UID.Text)
            Exit Sub
        End If

        If Selnerel.id = "632hf6yp" Or Selnerel.parentID = "632hf6yp" Then
            LicP1.Visible = True
            WebBrowser1.Navigate("http://order.example/auth/orderR06.php?id=" & UID.Text)
            Exit Sub
        End If

        If Selnerel.id = "cs8zfyg" Or Selnerel.parentID = "cs8zfyg" Then
            LicP1.Visible = True
            WebBrowser1.Navigate("http://order.example/auth/orderR07.php?id=" & UID.Text)
            Exit Sub
        End If

        If Selnerel.id = "yats7vm" Or Selnerel.parentID = "yats7vm" Then
            LicP1.Visible = True
            WebBrowser1.Navigate("http://reseller-a.example/kessai/")
            Exit Sub
        End If

        If Selnerel.id = "42tua6vf" Or Selnerel.parentID = "42tua6vf" Then
            LicP1.Visible = True
            WebBrowser1.Navigate("http://order.example/auth/orderR08.php?id=" & UID.Text)
            Exit Sub
        End If

        If Selnerel.id = "hagyzhs" Or Selnerel.parentID = "hagyzhs" Then
            LicP1.Visible = True
            WebBrowser1.Navigate("http://order.example/auth/orderR09.php?id=" & UID.Text)
            Exit Sub
        End If
        ' Either of the two values, as id or as parentID, leads to the same order page.
        If Selnerel.id = "pjuwhhfs" Or Selnerel.parentID = "pjuwhhfs" Or Selnerel.id = "7xnx6jc" Or Selnerel.parentID = "7xnx6jc" Then
            LicP1.Visible = True
            WebBrowser1.Navigate("http://order.example/auth/orderR10.php?id=" & UID.Text)
            Exit Sub
        End If

        ' This check also compares FormConfLic.checkParent of the parent id, so a match one step
        ' further up the chain reaches this page as well.
        If Selnerel.id = "d7vhzs2c" Or Selnerel.parentID = "d7vhzs2c" Or Selnerel.id = "yhpm2f" Or Selnerel.parentID = "yhpm2f" Or FormConfLic.checkParent(Selnerel.parentID) = "yhpm2f" Then
            LicP1.Visible = True
            WebBrowser1.Navigate("http://order.example/auth/orderR11.php?id=" & UID.Text)
            Exit Sub
        End If

        If Selnerel.id = "6nihjwxt" Or Selnerel.parentID = "6nihjwxt" Then
            LicP1.Visible = True
            WebBrowser1.Navigate("http://order.example/auth/orderR12.php?id=" & UID.Text)
            Exit Sub
        End If

        If Selnerel.id = "4h3mp7nh" Or Selnerel.parentID = "4h3mp7nh" Then
            LicP1.Visible = True
            WebBrowser1.Navigate("http://order.example/auth/orderR13.php?id=" & UID.Text)
            Exit Sub
        End If

        If Selnerel.id = "bjk7p5d7" Or Selnerel.parentID = "bjk7p5d7" Then
            ' This branch makes LicP1 visible, as its neighbours do. It then opens the page with
            ' Process.Start instead of loading it into WebBrowser1.
            LicP1.Visible = True
            System.Diagnostics.Process.Start("http://www.dmm.com/dc/pcsoft/-/list/=/article=keyword/id=100502/")
            Exit Sub
        End If

        If Selnerel.id = "tzirsu6s" Or Selnerel.parentID = "tzirsu6s" Then
            LicP1.Visible = True
            ' When type1 and type2 are both "1", the user id goes in the query. Any other
            ' combination sends the mail address that getMail returns.
            If Selnerel.type1 = "1" And Selnerel.type2 = "1" Then
                System.Diagnostics.Process.Start("https://reseller-b.example/web?id=" & UID.Text)
            Else
                System.Diagnostics.Process.Start("https://reseller-b.example/web?mail=" & getMail(UID.Text))
            End If
            Exit Sub
        End If

        If Selnerel.id = "cucr5upk" Or Selnerel.parentID = "cucr5upk" Then
            LicP1.Visible = True
            ' The query carries the id, the mail address and the telephone number. getMail and
            ' getTel each make their own lookup on UID.Text before the page loads.
            WebBrowser1.Navigate("http://order.example/auth/orderR14.php?id=" & UID.Text & "&mail=" & getMail(UID.Text) & "&tel=" & getTel(UID.Text))
            Exit Sub
        End If

        If Selnerel.parentID = "ueu647hz" Or Selnerel.id = "ueu647hz" Then
            LicP1.Visible = True
            WebBrowser1.Navigate("http://order.example/auth/orderR15.php?id=" & UID.Text)
            Exit Sub
        End If

        If Selnerel.parentID = "j68arp7m" Or Selnerel.id = "j68arp7m" Then
            LicP1.Visible = True
            WebBrowser1.Navigate("http://order.example/auth/orderR16.php?id=" & UID.Text)
            Exit Sub
        End If

        ' This check and the next compare the parent fetched at the start instead of id. The next
        ' check also accepts three values of parentID directly.
        If parent = "cv2dggf" Then
            LicP1.Visible = True
            WebBrowser1.Navigate("http://order.example/auth/orderR17.php?id=" & UID.Text)
            Exit Sub
        End If

        If parent = "r5jj3cw" Or Selnerel.parentID = "cu3phrc5" Or Selnerel.parentID = "gabd5cgx" Or Selnerel.parentID = "einxx3vg" Then
            LicP1.Visible = True
            WebBrowser1.Navigate("http://order.example/auth/orderR18.php?id=" & UID.Text)
            Exit Sub
        End If


        ' The oem value is tested only after every id-based check has failed, so an id match
        ' always wins over oem.
        If Selnerel.oem = "11" Then
            LicP1.Visible = True
            System.Diagnostics.Process.Start("http://reseller-c.example/product/about/campaign01")
            Exit Sub
        End If

        If Selnerel.oem = "17" Or Selnerel.oem = "18" Or Selnerel.oem = "19" Then
            ' A type of "1" selects the trial page and "4" the monthly page. Any other value,
            ' including an empty one, selects the yearly page. getInterface supplies the sales
            ' parameter.
            If Selnerel.type = "1" Then
                System.Diagnostics.Process.Start("https://reseller-d.example/service/?type=trial&id=" & UID.Text & "&sales=" & getInterface(UID.Text))
            ElseIf Selnerel.type = "4" Then
                System.Diagnostics.Process.Start("https://reseller-d.example/service/?type=month&id=" & UID.Text & "&sales=" & getInterface(UID.Text))
            Else
                System.Diagnostics.Process.Start("https://reseller-d.example/service/?type=year&id=" & UID.Text & "&sales=" & getInterface(UID.Text))
            End If

            Exit Sub
        End If

        ' This is the fallback for every install that no check matched. The id and the password
        ' from getPassword both go into the query; when getPassword fails, the pass parameter is
        ' empty.
        LicP1.Visible = True
        Dim password As String = getPassword(UID.Text)

        System.Diagnostics.Process.Start("http://order.example/auth/purchasewhich.php?id=" & UID.Text & "&pass=" & password)
    End Sub

    ''' <summary>
    ''' Sends the id to the server and returns the response body as the password. Any exception,
    ''' including a timeout, returns "". Timeout is in milliseconds, so 600000 allows ten minutes.
    ''' </summary>
    Function getPassword(id As String) As String
        Dim res1 As String = ""
        Dim req As HttpWebRequest = Nothing
        Dim res As HttpWebResponse = Nothing
        Try
            req = CType(WebRequest.Create("http://order.example/app/getPassword.php?id=" & id), HttpWebRequest)
            req.Timeout = 600000
            ' When Selnerel.proxy is False, the request goes direct instead of through the default
            ' proxy. licenseList follows the same rule.
            If Not Selnerel.proxy Then
                req.Proxy = Nothing
            End If
            res = CType(req.GetResponse(), HttpWebResponse)
            res1 = Common.getContents(res.GetResponseStream)

        Catch ex As Exception
        End Try

        Return res1
    End Function

    Public Sub ExtLic_Click(sender As Object, e As EventArgs) Handles Panel21.Click
        closeLic()
        LicP2.Visible = True

        ' For every install but one id, both id boxes are filled from UID. For that id they keep
        ' whatever they already held.
        If Not Selnerel.id = "mjrwv78e" Then
            UID1.Text = UID.Text
            UID2.Text = UID.Text
        End If

    End Sub

    Private Sub authLic_Click(sender As Object, e As EventArgs) Handles authLic.Click
        ' The server's password for UID2 is compared with UPS.Text as plain strings. On a match,
        ' the licence panel opens and reflesh fills it.
        Dim pass = getPassword(UID2.Text)
        If pass = UPS.Text Then
            closeLic()
            LicP3.Visible = True
            ' reflesh relies on UID2 and UPS, because licenseList builds its request from those
            ' two boxes.
            reflesh()
        Else
            MsgBox("パスワードが正しくありません")
        End If
    End Sub

    Private Sub appLic1_Click(sender As Object, e As EventArgs) Handles appLic1.Click
        ' FormConfLic gets its id and key through fields before ShowDialog, which blocks until
        ' that form closes.
        If KEY.Text <> "" Then
            FormConfLic.id = UID1.Text
            FormConfLic.key = KEY.Text
            FormConfLic.ShowDialog()
        Else
            MsgBox("ライセンスキーを入力してください")
        End If
    End Sub

    ''' <summary>
    ''' Works like appLic1_Click, but the id comes from UID2 and the key from licensekey, which a
    ''' row selection in License fills.
    ''' </summary>
    Private Sub appLic2_Click(sender As Object, e As EventArgs) Handles appLic2.Click
        If licensekey.Text <> "" Then
            FormConfLic.id = UID2.Text
            FormConfLic.key = licensekey.Text
            FormConfLic.ShowDialog()
        Else
            MsgBox("ライセンスを選択してください")
        End If

    End Sub

    Sub closeLic()
        LicP1.Visible = False
        LicP2.Visible = False
        LicP3.Visible = False
    End Sub

    ''' <summary>
    ''' Rebuilds the License grid from licenseList. Records are separated by "$$$" and their fields
    ''' by commas. Field 2 is the licence type: "4" is monthly, "0" or "3" is product, and "1" or
    ''' "2" is trial. Only unused licences become rows.
    ''' </summary>
    Sub reflesh()
        ' The loop bound is evaluated once, so removing row 0 RowCount times empties the grid.
        For i As Integer = 0 To License.RowCount - 1
            License.Rows.RemoveAt(0)
        Next

        ' list is not a local, so the fetched text stays available after this call.
        list = Trim(licenseList())

        Dim lineA() = Split(list, "$$$")
        For Each strTemp In lineA
            If Not strTemp = "" Then
                ' The rows read fields up to index 8. A record with fewer than eight fields throws
                ' while field 7 is read, and no Try surrounds that read.
                Dim array() As String = strTemp.Split(",")

                Dim newRow As New DataGridViewRow
                newRow.CreateCells(License)

                ' A type outside these values leaves the type cell empty. Trial rows also make the
                ' selection cell read-only.
                If array(2) = "4" Then
                    newRow.Cells(1).Value = "月額版"
                ElseIf array(2) = "0" Or array(2) = "3" Then
                    newRow.Cells(1).Value = "製品版"
                ElseIf array(2) = "1" Or array(2) = "2" Then
                    newRow.Cells(1).Value = "試用版"
                    newRow.Cells(0).ReadOnly = True
                End If

                newRow.Cells(2).Value = array(3)

                ' "0000-00-00" stands for no date and leaves the cell empty. Other dates have
                ' their dashes replaced, so YYYY-MM-DD becomes YYYY/MM/DD.
                If Not array(4) = "0000-00-00" Then
                    newRow.Cells(4).Value = array(4).Replace("-", "/")
                End If


                If Not array(5) = "0000-00-00" Then
                    newRow.Cells(5).Value = array(5).Replace("-", "/")
                End If

                ' Cell 6 shows field 6 unless field 6 is blank or the licence is monthly. In those
                ' cases it shows field 1.
                If Not Trim(array(6)) = "" And Not array(2) = "4" Then
                    newRow.Cells(6).Value = array(6)
                Else
                    newRow.Cells(6).Value = array(1)
                End If

                newRow.Cells(7).Value = array(7)

                ' Field 8 is optional. "1" appends 高速 and any other value appends 保護, so type "0"
                ' with field 8 "1" reads 製品版高速. A missing field throws, and the catch leaves the
                ' text unchanged.
                Try
                    If array(8) = "1" Then
                        newRow.Cells(1).Value = newRow.Cells(1).Value & "高速"
                    Else
                        newRow.Cells(1).Value = newRow.Cells(1).Value & "保護"
                    End If
                Catch ex As Exception

                End Try

                ' A record becomes a row only when field 0 is empty and the type is not "1". Field
                ' 0 containing ":" is labelled 使用中, and any other value is labelled 使用済. Those
                ' rows are built but never added.
                If Not array(0) = "" Or array(2) = "1" Then
                    If array(0).Contains(":") Then
                        newRow.Cells(3).Value = "使用中"
                    Else
                        newRow.Cells(3).Value = "使用済"
                        newRow.Cells(5).Value = ""
                        newRow.Cells(6).Value = ""
                    End If
                    newRow.Cells(0).ReadOnly = True
                Else
                    newRow.Cells(3).Value = "未使用"
                    License.Rows.Add(newRow)
                End If
            End If
        Next

        ' The first row is selected and its key copied into licensekey, so appLic2 has a key even
        ' if no row is clicked.
        If License.RowCount > 0 Then
            License.Rows(0).Selected = True
            licensekey.Text = License.Rows(0).Cells(2).Value
        End If
    End Sub

    ''' <summary>
    ''' Requests the licence records for UID2 with the password in UPS. It returns the trimmed body,
    ''' or "" when any step throws.
    ''' </summary>
    Function licenseList() As String
        Dim res1 As String = ""

        Dim req As HttpWebRequest = Nothing
        Dim res As HttpWebResponse = Nothing
        Try
            req = CType(WebRequest.Create("http://order.example/app/licenseList.php?id=" & UID2.Text & "&pass=" & UPS.Text), HttpWebRequest)
            req.Timeout = 600000
            If Not Selnerel.proxy Then
                req.Proxy = Nothing
            End If
            res = CType(req.GetResponse(), HttpWebResponse)
            res1 = Trim(Common.getContents(res.GetResponseStream))

            Return res1
        Catch ex As Exception
        End Try

        Return ""
    End Function

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles License.CellContentClick
        Dim dg As DataGridView = CType(sender, DataGridView)

        ' Clicking content in a row copies that row's key column into licensekey, which
        ' appLic2_Click later reads.
        licensekey.Text = dg.Rows(e.RowIndex).Cells(2).Value

    End Sub

    Private Sub Button37_Click(sender As Object, e As EventArgs) Handles Button37.Click
        ' Hands appwiz.cpl to the shell, which opens the Windows list of installed programs.
        System.Diagnostics.Process.Start("appwiz.cpl")
    End Sub

#Region "BAVP"

    Private Sub BrowserProtectBToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BrowserProtectBToolStripMenuItem.Click
        ' The other install panels are closed before the image, icon and subtitle are switched to
        ' this item.
        closeinst()
        setImage(14)
        SubIcon.BackgroundImage = My.Resources.infoBS
        SubTitle.Text = "Selnerel-Protect β版"
    End Sub
#End Region


End Class
