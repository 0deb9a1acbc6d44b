<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Confirm
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Submit = New System.Windows.Forms.Button()
        Me.Message = New System.Windows.Forms.Label()
        Me.nextItem = New System.Windows.Forms.Label()
        Me.password = New System.Windows.Forms.TextBox()
        Me.LabelID = New System.Windows.Forms.Label()
        Me.LabelPass = New System.Windows.Forms.Label()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.Resend = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.userid = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Submit
        '
        Me.Submit.Location = New System.Drawing.Point(174, 83)
        Me.Submit.Name = "Submit"
        Me.Submit.Size = New System.Drawing.Size(75, 35)
        Me.Submit.TabIndex = 0
        Me.Submit.Text = "続行"
        Me.Submit.UseVisualStyleBackColor = True
        '
        'Message
        '
        Me.Message.AutoSize = True
        Me.Message.Location = New System.Drawing.Point(12, 9)
        Me.Message.Name = "Message"
        Me.Message.Size = New System.Drawing.Size(188, 24)
        Me.Message.TabIndex = 1
        Me.Message.Text = "最適化が完了しました。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "続いてスタートアップの制御を行います。"
        '
        'nextItem
        '
        Me.nextItem.AutoSize = True
        Me.nextItem.Location = New System.Drawing.Point(215, 56)
        Me.nextItem.Name = "nextItem"
        Me.nextItem.Size = New System.Drawing.Size(42, 12)
        Me.nextItem.TabIndex = 2
        Me.nextItem.Text = "Startup"
        Me.nextItem.Visible = False
        '
        'password
        '
        Me.password.Location = New System.Drawing.Point(122, 50)
        Me.password.Name = "password"
        Me.password.Size = New System.Drawing.Size(125, 19)
        Me.password.TabIndex = 3
        Me.password.Visible = False
        '
        'LabelID
        '
        Me.LabelID.AutoSize = True
        Me.LabelID.Location = New System.Drawing.Point(12, 29)
        Me.LabelID.Name = "LabelID"
        Me.LabelID.Size = New System.Drawing.Size(56, 12)
        Me.LabelID.TabIndex = 4
        Me.LabelID.Text = "ユーザーID"
        Me.LabelID.Visible = False
        '
        'LabelPass
        '
        Me.LabelPass.AutoSize = True
        Me.LabelPass.Location = New System.Drawing.Point(12, 51)
        Me.LabelPass.Name = "LabelPass"
        Me.LabelPass.Size = New System.Drawing.Size(88, 12)
        Me.LabelPass.TabIndex = 6
        Me.LabelPass.Text = "ログインパスワード"
        Me.LabelPass.Visible = False
        '
        'Cancel
        '
        Me.Cancel.Location = New System.Drawing.Point(60, 83)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(75, 35)
        Me.Cancel.TabIndex = 7
        Me.Cancel.Text = "いいえ"
        Me.Cancel.UseVisualStyleBackColor = True
        Me.Cancel.Visible = False
        '
        'Resend
        '
        Me.Resend.Location = New System.Drawing.Point(174, 220)
        Me.Resend.Name = "Resend"
        Me.Resend.Size = New System.Drawing.Size(75, 35)
        Me.Resend.TabIndex = 8
        Me.Resend.Text = "再発行"
        Me.Resend.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 135)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(254, 48)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "ログインパスワードを紛失している場合は、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "下記の「再発行」ボタンをクリックすることで" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "登録済みのメールアドレスに再送さ" & _
            "れるメールを介して" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ログインパスワードを再確認することができます。"
        Me.Label1.Visible = False
        '
        'userid
        '
        Me.userid.Location = New System.Drawing.Point(122, 26)
        Me.userid.Name = "userid"
        Me.userid.Size = New System.Drawing.Size(125, 19)
        Me.userid.TabIndex = 10
        Me.userid.Visible = False
        '
        'Confirm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(331, 135)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Resend)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.LabelPass)
        Me.Controls.Add(Me.LabelID)
        Me.Controls.Add(Me.password)
        Me.Controls.Add(Me.nextItem)
        Me.Controls.Add(Me.Message)
        Me.Controls.Add(Me.Submit)
        Me.Controls.Add(Me.userid)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Confirm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Submit As System.Windows.Forms.Button
    Friend WithEvents Message As System.Windows.Forms.Label
    Friend WithEvents nextItem As System.Windows.Forms.Label
    Friend WithEvents password As System.Windows.Forms.TextBox
    Friend WithEvents LabelID As System.Windows.Forms.Label
    Friend WithEvents LabelPass As System.Windows.Forms.Label
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents Resend As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents userid As System.Windows.Forms.TextBox
End Class
