' Sets up the borderless main menu window when it loads, showing, hiding or moving controls
' according to the license type, OEM code and the parent ID read from a label. It then loads
' images, reports and custom settings, and restores checkbox states. Finally it opens a menu page
' chosen by command-line switches. The title panel's mouse handlers share IsDragging and DiffPoint
' so the window can be dragged, and the close button ends the application.
Imports System.Runtime.InteropServices
Imports System.Management
Imports System.Net.Sockets

Partial Public Class MainMenu
    Inherits System.Windows.Forms.Form

    Public Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every branch below and the later page selection read parentID, so it must be copied from
        ' the label first.
        Selnerel.parentID = LabelParent.Text
        If Selnerel.licType = 0 Then
            ' With licType 0, only OEM codes 17, 18 and 19 skip InitDisable. That is why the Then
            ' part is empty.
            If Selnerel.oem = "17" Or Selnerel.oem = "18" Or Selnerel.oem = "19" Then
            Else
                InitDisable()
            End If
        ElseIf Selnerel.parentID = "4h3mp7nh" Or Selnerel.parentID = "ueu647hz" Then
            InitRadix()
        ElseIf Selnerel.parentID = "xafs6rk" Then
            ' After the common radix setup, this branch hides the purchase and license entries and
            ' moves the remaining controls up into the freed space.
            InitRadix()
            Menu07.Visible = False
            Menu13.Visible = False
            Button12.Visible = False
            Button56.Visible = False
            LabelMenu07.Visible = False
            LabelMenu13.Visible = False
            MenuItemPurchase.Visible = False
            MenuItemLicense.Visible = False
            Button13.Location = New Point(13, 106)
            Button15.Location = New Point(13, 137)
            LabelMenu08.Location = New Point(44, 108)
            LabelMenu10.Location = New Point(44, 139)
            Menu08.Location = New Point(5, 402)
            Menu10.Location = New Point(5, 439)
        ElseIf Selnerel.parentID = "j68arp7m" Then
            InitRadix()
            Menu09.Visible = True
            Label7.Visible = True
            LabelMenu09.Visible = True
            Button14.Visible = True
            Navi02.Visible = True
            GroupBox13.Visible = False
        Else
            ' For type 4, GroupBox5 is hidden unless the parent ID or OEM code is one of the
            ' listed exceptions.
            If Selnerel.type = 4 And Selnerel.parentID <> "ik6ptgfv" And Selnerel.parentID <> "6nihjwxt" _
           And Selnerel.parentID <> "2px57tx" And Selnerel.parentID <> "68egdt6r" And Selnerel.oem <> "9" _
           And Selnerel.oem <> "13" And Selnerel.oem <> "17" And Selnerel.oem <> "18" And Selnerel.oem <> "19" Then
                GroupBox5.Visible = False
            End If
        End If
        setImage(0)
        setreport()
        Common.loadCustomSetting()
        initPosition()
        scaling()
        ProgressBar3.Maximum = 100
        ProgressBar3.Value = 0
        GroupStudy1.Visible = False
        GroupStudy2.Visible = False
        StudyImage.BackgroundImage = My.Resources._1079492_570071606418171_405229810_n
        ' This page opens before the command-line checks, so a switch below can replace it with
        ' another page.
        If Selnerel.parentID = "4h3mp7nh" Then
            Call Menu00_Click(sender, e)
        End If
        ' Each checkbox takes its stored flag under the same key, and defaults to unchecked when
        ' no flag is stored.
        CheckModule2IE.Checked = Common.checkEnable("Selnerel\Selnerel", "module2IE", False)
        CheckModule2FF.Checked = Common.checkEnable("Selnerel\Selnerel", "module2FF", False)
        CheckModule2GC.Checked = Common.checkEnable("Selnerel\Selnerel", "module2GC", False)
        CheckModule3.Checked = Common.checkEnable("Selnerel\Selnerel", "module3", False)
        ' CommandLine starts with the program path, so a match is never at index 0. A switch such
        ' as " license" must follow a space; for "app.exe license" the index is 7. Only the first
        ' matching switch, in the order license, custom, protect, opens a page.
        If System.Environment.CommandLine.IndexOf(" license") > 0 Then
            If Selnerel.parentID = "4h3mp7nh" Or Selnerel.parentID = "d7vhzs2c" Or Selnerel.parentID = "yhpm2f" Or FormConfLic.checkParent(Selnerel.parentID) = "yhpm2f" Then
                Call Menu13_Click(sender, e)
            Else
                Call Menu07_Click(sender, e)
            End If
        ElseIf System.Environment.CommandLine.IndexOf(" custom") > 0 Then
            Call Menu01_Click(sender, e)
        ElseIf System.Environment.CommandLine.IndexOf(" protect") > 0 Then
            Call Menu09_Click(sender, e)
        End If
    End Sub

    Private Sub PanelTitle_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTitle.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsDragging = False
        End If
    End Sub
    Private Sub PanelTitle_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTitle.MouseMove
        If (IsDragging) Then
            Dim pos As Point = Me.Location
            ' Say the form is at (100,100) and was grabbed at (10,5); a move at (14,8) puts it at
            ' (104,103).
            Me.Location = New Point(pos.X + e.X - DiffPoint.X, pos.Y + e.Y - DiffPoint.Y) 'フォーム移動
        End If
    End Sub
    Private Sub PanelTitle_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTitle.MouseDown
        ' The form has no border, so the title panel is the drag handle. DiffPoint is where it was
        ' grabbed, which MouseMove subtracts to keep that point under the cursor.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsDragging = True
            DiffPoint = New Point(e.X, e.Y)
        End If
    End Sub

    Private Sub Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonclose.Click
        ' Application.Exit closes all open forms, not only this one.
        Application.Exit()
    End Sub
End Class
