' Swaps background images and label colors on four menu panels as the mouse rests on and leaves
' them, lets the window be dragged by its title panel, and closes the program from a button. Each
' hover or leave handler picks one of two image sets by whether the public oem string is "17",
' "18" or "19". Only the other set also flips the matching label between black and white. Dragging
' uses two shared fields: MouseDown sets the flag and records the press offset, MouseMove shifts
' the form while the flag is set, and MouseUp clears it.
Imports Microsoft.Win32

Partial Public Class Selnerel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compared only as text against "17", "18" and "19". Any other value, Nothing included,
    ''' selects the numbered image set.
    ''' </summary>
    Public oem As String
    ''' <summary>
    ''' True only between a left press and a left release on PanelTitle, so plain mouse movement
    ''' over the panel does nothing.
    ''' </summary>
    Dim IsDragging As Boolean
    ''' <summary>
    ''' Cursor position inside PanelTitle at the moment of the press, in the panel's own client
    ''' coordinates.
    ''' </summary>
    Dim DiffPoint As Point

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel

    Private Sub MenuMousehover1(sender As Object, e As EventArgs) Handles Panel1.MouseHover
        ' MouseHover fires only after the cursor rests for the system hover delay, while
        ' MouseLeave fires on exit. In the oem branch Label1's color is left untouched.
        If oem = "17" Or oem = "18" Or oem = "19" Then
            Panel1.BackgroundImage = My.Resources.購入マウスオーバー
        Else
            Panel1.BackgroundImage = My.Resources._10590006_679134145511916_284026246_n
            Label1.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Pairs with MenuMousehover1: it restores the non-hover image and turns the label back from
    ''' black to white.
    ''' </summary>
    Private Sub MenuMouseLeave1(sender As Object, e As EventArgs) Handles Panel1.MouseLeave
        If oem = "17" Or oem = "18" Or oem = "19" Then
            Panel1.BackgroundImage = My.Resources.購入
        Else
            Panel1.BackgroundImage = My.Resources._10589585_677630005662330_1730830127_n
            Label1.ForeColor = Color.White
        End If
    End Sub

    Private Sub MenuMousehover2(sender As Object, e As EventArgs) Handles Panel2.MouseHover
        If oem = "17" Or oem = "18" Or oem = "19" Then
            Panel2.BackgroundImage = My.Resources.適用マウスオーバー
        Else
            Panel2.BackgroundImage = My.Resources._10573333_679134148845249_1324249080_n
            Label2.ForeColor = Color.Black
        End If
    End Sub

    Private Sub MenuMouseLeave2(sender As Object, e As EventArgs) Handles Panel2.MouseLeave
        If oem = "17" Or oem = "18" Or oem = "19" Then
            Panel2.BackgroundImage = My.Resources.適用
        Else
            Panel2.BackgroundImage = My.Resources._10589892_677629998995664_2015205860_n
            Label2.ForeColor = Color.White
        End If
    End Sub

    Private Sub MenuMousehover3(sender As Object, e As EventArgs) Handles Panel3.MouseHover
        If oem = "17" Or oem = "18" Or oem = "19" Then
            Panel3.BackgroundImage = My.Resources.アンインストールマウスオーバー
        Else
            Panel3.BackgroundImage = My.Resources._10603063_679134248845239_691656595_n
            Label3.ForeColor = Color.Black
        End If
    End Sub

    Private Sub MenuMouseLeave3(sender As Object, e As EventArgs) Handles Panel3.MouseLeave
        If oem = "17" Or oem = "18" Or oem = "19" Then
            Panel3.BackgroundImage = My.Resources.アンインストール
        Else
            Panel3.BackgroundImage = My.Resources._10590057_677630002328997_1647348483_n
            Label3.ForeColor = Color.White
        End If

    End Sub
    Private Sub MenuMousehover5(sender As Object, e As EventArgs) Handles Panel5.MouseHover
        If oem = "17" Or oem = "18" Or oem = "19" Then
            Panel5.BackgroundImage = My.Resources.利用開始マウスオーバー
        Else
            Panel5.BackgroundImage = My.Resources._10602587_679134182178579_1562990259_n
            Label5.ForeColor = Color.Black
        End If
    End Sub

    Private Sub MenuMouseLeave5(sender As Object, e As EventArgs) Handles Panel5.MouseLeave
        If oem = "17" Or oem = "18" Or oem = "19" Then
            Panel5.BackgroundImage = My.Resources.利用開始
        Else
            Panel5.BackgroundImage = My.Resources._10579353_677629732329024_768670178_n
            Label5.ForeColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' The form has no title bar of its own, so PanelTitle is the drag handle: a left press starts
    ''' the drag that MouseMove follows and MouseUp ends.
    ''' </summary>
    Private Sub PanelTitle_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelTitle.MouseDown
        ' Other buttons neither start nor end a drag.
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            IsDragging = True
            DiffPoint = New Point(e.X, e.Y)
        End If
    End Sub

    Private Sub PanelTitle_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelTitle.MouseUp
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' マウスを離したときの処理
            'ドラッグ終了
            IsDragging = False
        End If
    End Sub

    Private Sub PanelTitle_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelTitle.MouseMove
        If IsDragging Then
            ' e is relative to the panel, so the form moves by the cursor's offset from the press
            ' point. Example: the form is at (100,50), the press was at (10,5) and the cursor is
            ' now at (14,8). The form moves to (104,53), which puts the cursor back at (10,5)
            ' inside the panel.
            Me.Location = New Point(Me.Location.X + e.X - DiffPoint.X,
                                    Me.Location.Y + e.Y - DiffPoint.Y)
        End If
    End Sub

    Private Sub Close_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        ' Ends the whole application, closing every open form, not just this one.
        Application.Exit()
    End Sub

End Class
