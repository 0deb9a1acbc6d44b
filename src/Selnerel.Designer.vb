<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Selnerel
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
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Selnerel))
        Me.OSList = New System.Windows.Forms.ComboBox()
        Me.SpecMac = New System.Windows.Forms.Label()
        Me.BootTimer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BootTimer2 = New System.Windows.Forms.Timer(Me.components)
        Me.UserID = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.EncCoupon = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TuneDate = New System.Windows.Forms.Label()
        Me.TuneDay = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TuneState = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ProtectState = New System.Windows.Forms.Label()
        Me.ProtectDate = New System.Windows.Forms.Label()
        Me.ProtectDay = New System.Windows.Forms.Label()
        Me.SplashBar = New System.Windows.Forms.ProgressBar()
        Me.Shade = New System.Windows.Forms.Panel()
        Me.ShadeText = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Menu01 = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PanelParent = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LabelHDD = New System.Windows.Forms.Label()
        Me.LabelRAM = New System.Windows.Forms.Label()
        Me.LabelCPU = New System.Windows.Forms.Label()
        Me.LabelOS = New System.Windows.Forms.Label()
        Me.WebBrowserRed = New System.Windows.Forms.WebBrowser()
        Me.WebBrowserBlue = New System.Windows.Forms.WebBrowser()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PanelTitle = New System.Windows.Forms.Panel()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Shade.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.PanelParent.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.PanelTitle.SuspendLayout()
        Me.SuspendLayout()
        '
        'OSList
        '
        Me.OSList.Enabled = False
        Me.OSList.Font = New System.Drawing.Font("MS UI Gothic", 10.2!)
        Me.OSList.FormattingEnabled = True
        Me.OSList.Location = New System.Drawing.Point(999, 16)
        Me.OSList.Margin = New System.Windows.Forms.Padding(2)
        Me.OSList.Name = "OSList"
        Me.OSList.Size = New System.Drawing.Size(70, 22)
        Me.OSList.TabIndex = 119
        '
        'SpecMac
        '
        Me.SpecMac.AutoSize = True
        Me.SpecMac.Location = New System.Drawing.Point(106, 42)
        Me.SpecMac.Name = "SpecMac"
        Me.SpecMac.Size = New System.Drawing.Size(0, 18)
        Me.SpecMac.TabIndex = 120
        '
        'BootTimer1
        '
        Me.BootTimer1.Interval = 1000
        '
        'BootTimer2
        '
        Me.BootTimer2.Interval = 2000
        '
        'UserID
        '
        Me.UserID.AutoSize = True
        Me.UserID.Location = New System.Drawing.Point(106, 21)
        Me.UserID.Name = "UserID"
        Me.UserID.Size = New System.Drawing.Size(0, 18)
        Me.UserID.TabIndex = 121
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(10, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(178, 20)
        Me.Label1.TabIndex = 125
        Me.Label1.Text = "○　製品版ライセンスを購入"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(258, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(217, 20)
        Me.Label2.TabIndex = 128
        Me.Label2.Text = "○　製品版ライセンスを適用・更新"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(10, 147)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(139, 20)
        Me.Label3.TabIndex = 131
        Me.Label3.Text = "○　アンインストール"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(755, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 134
        Me.Label4.Text = "○　高速化診断"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(258, 147)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(165, 20)
        Me.Label5.TabIndex = 137
        Me.Label5.Text = "○　本ソフトの利用を開始"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.EncCoupon)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.SpecMac)
        Me.GroupBox1.Controls.Add(Me.UserID)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(5, -1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(232, 90)
        Me.GroupBox1.TabIndex = 140
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "アカウント情報"
        '
        'EncCoupon
        '
        Me.EncCoupon.Location = New System.Drawing.Point(112, 62)
        Me.EncCoupon.Name = "EncCoupon"
        Me.EncCoupon.Size = New System.Drawing.Size(114, 25)
        Me.EncCoupon.TabIndex = 148
        Me.EncCoupon.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(106, 67)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(0, 18)
        Me.Label19.TabIndex = 147
        Me.Label19.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(20, 67)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 18)
        Me.Label10.TabIndex = 146
        Me.Label10.Text = "Mail"
        Me.Label10.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(20, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(34, 18)
        Me.Label7.TabIndex = 145
        Me.Label7.Text = "MAC"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 18)
        Me.Label6.TabIndex = 144
        Me.Label6.Text = "ユーザーID"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(20, 42)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 18)
        Me.Label9.TabIndex = 147
        Me.Label9.Text = "失効日"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 18)
        Me.Label8.TabIndex = 146
        Me.Label8.Text = "残り日数"
        '
        'TuneDate
        '
        Me.TuneDate.AutoSize = True
        Me.TuneDate.Location = New System.Drawing.Point(106, 43)
        Me.TuneDate.Name = "TuneDate"
        Me.TuneDate.Size = New System.Drawing.Size(0, 18)
        Me.TuneDate.TabIndex = 123
        '
        'TuneDay
        '
        Me.TuneDay.AutoSize = True
        Me.TuneDay.Location = New System.Drawing.Point(106, 21)
        Me.TuneDay.Name = "TuneDay"
        Me.TuneDay.Size = New System.Drawing.Size(0, 18)
        Me.TuneDay.TabIndex = 122
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Black
        Me.Panel6.Controls.Add(Me.GroupBox4)
        Me.Panel6.Controls.Add(Me.GroupBox2)
        Me.Panel6.Controls.Add(Me.GroupBox1)
        Me.Panel6.Location = New System.Drawing.Point(498, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(247, 275)
        Me.Panel6.TabIndex = 141
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.TuneState)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.TuneDay)
        Me.GroupBox4.Controls.Add(Me.TuneDate)
        Me.GroupBox4.ForeColor = System.Drawing.Color.White
        Me.GroupBox4.Location = New System.Drawing.Point(5, 92)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(232, 90)
        Me.GroupBox4.TabIndex = 142
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Tune機能"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(20, 63)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(32, 18)
        Me.Label22.TabIndex = 149
        Me.Label22.Text = "状態"
        '
        'TuneState
        '
        Me.TuneState.AutoSize = True
        Me.TuneState.Location = New System.Drawing.Point(106, 65)
        Me.TuneState.Name = "TuneState"
        Me.TuneState.Size = New System.Drawing.Size(0, 18)
        Me.TuneState.TabIndex = 148
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(20, 42)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(44, 18)
        Me.Label24.TabIndex = 147
        Me.Label24.Text = "失効日"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(20, 21)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(56, 18)
        Me.Label25.TabIndex = 146
        Me.Label25.Text = "残り日数"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.ProtectState)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.ProtectDate)
        Me.GroupBox2.Controls.Add(Me.ProtectDay)
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(5, 183)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(232, 88)
        Me.GroupBox2.TabIndex = 141
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Protect機能"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(20, 63)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(32, 18)
        Me.Label20.TabIndex = 149
        Me.Label20.Text = "状態"
        '
        'ProtectState
        '
        Me.ProtectState.AutoSize = True
        Me.ProtectState.Location = New System.Drawing.Point(106, 65)
        Me.ProtectState.Name = "ProtectState"
        Me.ProtectState.Size = New System.Drawing.Size(0, 18)
        Me.ProtectState.TabIndex = 148
        '
        'ProtectDate
        '
        Me.ProtectDate.AutoSize = True
        Me.ProtectDate.Location = New System.Drawing.Point(106, 42)
        Me.ProtectDate.Name = "ProtectDate"
        Me.ProtectDate.Size = New System.Drawing.Size(0, 18)
        Me.ProtectDate.TabIndex = 123
        '
        'ProtectDay
        '
        Me.ProtectDay.AutoSize = True
        Me.ProtectDay.Location = New System.Drawing.Point(106, 19)
        Me.ProtectDay.Name = "ProtectDay"
        Me.ProtectDay.Size = New System.Drawing.Size(0, 18)
        Me.ProtectDay.TabIndex = 122
        '
        'SplashBar
        '
        Me.SplashBar.Location = New System.Drawing.Point(1, 275)
        Me.SplashBar.Name = "SplashBar"
        Me.SplashBar.Size = New System.Drawing.Size(734, 31)
        Me.SplashBar.TabIndex = 142
        '
        'Shade
        '
        Me.Shade.BackColor = System.Drawing.Color.Black
        Me.Shade.Controls.Add(Me.ShadeText)
        Me.Shade.Controls.Add(Me.PictureBox1)
        Me.Shade.Location = New System.Drawing.Point(2, 3)
        Me.Shade.Name = "Shade"
        Me.Shade.Size = New System.Drawing.Size(0, 0)
        Me.Shade.TabIndex = 0
        '
        'ShadeText
        '
        Me.ShadeText.AutoSize = True
        Me.ShadeText.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ShadeText.ForeColor = System.Drawing.Color.White
        Me.ShadeText.Location = New System.Drawing.Point(173, 173)
        Me.ShadeText.Name = "ShadeText"
        Me.ShadeText.Size = New System.Drawing.Size(116, 48)
        Me.ShadeText.TabIndex = 0
        Me.ShadeText.Text = "起動中"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(203, 86)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(49, 46)
        Me.PictureBox1.TabIndex = 143
        Me.PictureBox1.TabStop = False
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.LightGray
        Me.Panel7.Controls.Add(Me.Button1)
        Me.Panel7.Controls.Add(Me.Menu01)
        Me.Panel7.Controls.Add(Me.Label11)
        Me.Panel7.Controls.Add(Me.Button3)
        Me.Panel7.Location = New System.Drawing.Point(503, 312)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(494, 272)
        Me.Panel7.TabIndex = 146
        Me.Panel7.Visible = False
        '
        'Button1
        '
        Me.Button1.BackgroundImage = My.Resources.Resources._10579353_677629732329024_768670178_n
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(217, 181)
        Me.Button1.Margin = New System.Windows.Forms.Padding(0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(111, 65)
        Me.Button1.TabIndex = 9
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Menu01
        '
        Me.Menu01.BackgroundImage = CType(resources.GetObject("Menu01.BackgroundImage"), System.Drawing.Image)
        Me.Menu01.FlatAppearance.BorderSize = 0
        Me.Menu01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Menu01.Location = New System.Drawing.Point(19, 211)
        Me.Menu01.Margin = New System.Windows.Forms.Padding(0)
        Me.Menu01.Name = "Menu01"
        Me.Menu01.Size = New System.Drawing.Size(185, 35)
        Me.Menu01.TabIndex = 8
        Me.Menu01.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(15, 25)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(459, 127)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "システムマッチングが終了しました。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "フルオートで行える水準の安定・高速" & _
            "化調整は完了しました。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OKをクリック後、以下の" & _
            "６つのアイコンの各ツールを使用して" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "マニュアル調整による微調整（ボ" & _
            "トルネックの除去）を行うことで" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "一層のパフォーマンスの向上が行えます"
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button3.Location = New System.Drawing.Point(376, 223)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "OK"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.LightGray
        Me.Panel8.Controls.Add(Me.Label12)
        Me.Panel8.Controls.Add(Me.Button2)
        Me.Panel8.Location = New System.Drawing.Point(3, 312)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(494, 272)
        Me.Panel8.TabIndex = 145
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(16, 25)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(456, 127)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "PCのシステムマッチングを行います。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "この作業の所要時間には個体差が" & _
            "あり、十数秒から十数分掛かります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※注意　" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "シ" & _
            "ステムマッチングの途中でWEBブラウザがシャットダウンされます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "保存すべき作業がある場合はOKボタンを押す" & _
            "前に保存して下さい。"
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.Location = New System.Drawing.Point(203, 202)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "OK"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(33, 454)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(350, 23)
        Me.Label13.TabIndex = 144
        Me.Label13.Text = "マッチングを進行しています・・・・・・・・1/3"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(33, 329)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(280, 46)
        Me.Label14.TabIndex = 143
        Me.Label14.Text = "システムのマッチング中です。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "処理が完了するまで暫くお待ち下さい。"
        '
        'PanelParent
        '
        Me.PanelParent.Controls.Add(Me.Panel4)
        Me.PanelParent.Controls.Add(Me.GroupBox3)
        Me.PanelParent.Controls.Add(Me.WebBrowserRed)
        Me.PanelParent.Controls.Add(Me.WebBrowserBlue)
        Me.PanelParent.Controls.Add(Me.Panel10)
        Me.PanelParent.Controls.Add(Me.Panel9)
        Me.PanelParent.Controls.Add(Me.Panel7)
        Me.PanelParent.Controls.Add(Me.Panel8)
        Me.PanelParent.Controls.Add(Me.SplashBar)
        Me.PanelParent.Controls.Add(Me.Shade)
        Me.PanelParent.Controls.Add(Me.Panel6)
        Me.PanelParent.Controls.Add(Me.Label13)
        Me.PanelParent.Controls.Add(Me.OSList)
        Me.PanelParent.Controls.Add(Me.Label14)
        Me.PanelParent.Controls.Add(Me.Label1)
        Me.PanelParent.Controls.Add(Me.Label2)
        Me.PanelParent.Controls.Add(Me.Label5)
        Me.PanelParent.Controls.Add(Me.Label3)
        Me.PanelParent.Controls.Add(Me.Panel5)
        Me.PanelParent.Controls.Add(Me.Label4)
        Me.PanelParent.Controls.Add(Me.Panel1)
        Me.PanelParent.Controls.Add(Me.Panel3)
        Me.PanelParent.Controls.Add(Me.Panel2)
        Me.PanelParent.Location = New System.Drawing.Point(-3, 44)
        Me.PanelParent.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelParent.Name = "PanelParent"
        Me.PanelParent.Size = New System.Drawing.Size(1077, 1024)
        Me.PanelParent.TabIndex = 147
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = CType(resources.GetObject("Panel4.BackgroundImage"), System.Drawing.Image)
        Me.Panel4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel4.Location = New System.Drawing.Point(2, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(0, 0)
        Me.Panel4.TabIndex = 149
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.LabelHDD)
        Me.GroupBox3.Controls.Add(Me.LabelRAM)
        Me.GroupBox3.Controls.Add(Me.LabelCPU)
        Me.GroupBox3.Controls.Add(Me.LabelOS)
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(855, 211)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(144, 95)
        Me.GroupBox3.TabIndex = 150
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "PC情報"
        Me.GroupBox3.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(20, 93)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 18)
        Me.Label15.TabIndex = 147
        Me.Label15.Text = "HDD:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(20, 69)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(39, 18)
        Me.Label16.TabIndex = 146
        Me.Label16.Text = "RAM:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(20, 45)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(37, 18)
        Me.Label17.TabIndex = 145
        Me.Label17.Text = "CPU:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(20, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(30, 18)
        Me.Label18.TabIndex = 144
        Me.Label18.Text = "OS:"
        '
        'LabelHDD
        '
        Me.LabelHDD.AutoSize = True
        Me.LabelHDD.Location = New System.Drawing.Point(62, 93)
        Me.LabelHDD.Name = "LabelHDD"
        Me.LabelHDD.Size = New System.Drawing.Size(53, 18)
        Me.LabelHDD.TabIndex = 123
        Me.LabelHDD.Text = "Label19"
        '
        'LabelRAM
        '
        Me.LabelRAM.AutoSize = True
        Me.LabelRAM.Location = New System.Drawing.Point(62, 69)
        Me.LabelRAM.Name = "LabelRAM"
        Me.LabelRAM.Size = New System.Drawing.Size(53, 18)
        Me.LabelRAM.TabIndex = 122
        Me.LabelRAM.Text = "Label20"
        '
        'LabelCPU
        '
        Me.LabelCPU.AutoSize = True
        Me.LabelCPU.Location = New System.Drawing.Point(62, 45)
        Me.LabelCPU.Name = "LabelCPU"
        Me.LabelCPU.Size = New System.Drawing.Size(53, 18)
        Me.LabelCPU.TabIndex = 120
        Me.LabelCPU.Text = "Label21"
        '
        'LabelOS
        '
        Me.LabelOS.AutoSize = True
        Me.LabelOS.Location = New System.Drawing.Point(62, 21)
        Me.LabelOS.Name = "LabelOS"
        Me.LabelOS.Size = New System.Drawing.Size(53, 18)
        Me.LabelOS.TabIndex = 121
        Me.LabelOS.Text = "Label22"
        '
        'WebBrowserRed
        '
        Me.WebBrowserRed.AllowNavigation = False
        Me.WebBrowserRed.AllowWebBrowserDrop = False
        Me.WebBrowserRed.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowserRed.Location = New System.Drawing.Point(742, 3)
        Me.WebBrowserRed.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserRed.Name = "WebBrowserRed"
        Me.WebBrowserRed.ScriptErrorsSuppressed = True
        Me.WebBrowserRed.ScrollBarsEnabled = False
        Me.WebBrowserRed.Size = New System.Drawing.Size(107, 305)
        Me.WebBrowserRed.TabIndex = 154
        '
        'WebBrowserBlue
        '
        Me.WebBrowserBlue.AllowNavigation = False
        Me.WebBrowserBlue.AllowWebBrowserDrop = False
        Me.WebBrowserBlue.Location = New System.Drawing.Point(3, 863)
        Me.WebBrowserBlue.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserBlue.Name = "WebBrowserBlue"
        Me.WebBrowserBlue.ScriptErrorsSuppressed = True
        Me.WebBrowserBlue.ScrollBarsEnabled = False
        Me.WebBrowserBlue.Size = New System.Drawing.Size(852, 80)
        Me.WebBrowserBlue.TabIndex = 150
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.LightGray
        Me.Panel10.Controls.Add(Me.Button5)
        Me.Panel10.Controls.Add(Me.Button9)
        Me.Panel10.Controls.Add(Me.Button8)
        Me.Panel10.Location = New System.Drawing.Point(503, 590)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(494, 272)
        Me.Panel10.TabIndex = 153
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button5.Location = New System.Drawing.Point(406, 246)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 11
        Me.Button5.Text = "UACを開く"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button9.Location = New System.Drawing.Point(406, 246)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(75, 23)
        Me.Button9.TabIndex = 4
        Me.Button9.Text = "次へ"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.BackgroundImage = CType(resources.GetObject("Button8.BackgroundImage"), System.Drawing.Image)
        Me.Button8.FlatAppearance.BorderSize = 0
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Location = New System.Drawing.Point(0, 0)
        Me.Button8.Margin = New System.Windows.Forms.Padding(0)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(494, 272)
        Me.Button8.TabIndex = 8
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.LightGray
        Me.Panel9.Controls.Add(Me.Button4)
        Me.Panel9.Controls.Add(Me.Button6)
        Me.Panel9.Controls.Add(Me.Button7)
        Me.Panel9.Location = New System.Drawing.Point(3, 590)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(494, 272)
        Me.Panel9.TabIndex = 152
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button4.Location = New System.Drawing.Point(409, 246)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 10
        Me.Button4.Text = "UACを開く"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button6.Location = New System.Drawing.Point(409, 246)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 23)
        Me.Button6.TabIndex = 4
        Me.Button6.Text = "次へ"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.BackgroundImage = CType(resources.GetObject("Button7.BackgroundImage"), System.Drawing.Image)
        Me.Button7.FlatAppearance.BorderSize = 0
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Location = New System.Drawing.Point(-1, -2)
        Me.Button7.Margin = New System.Windows.Forms.Padding(0)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(501, 272)
        Me.Button7.TabIndex = 9
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = My.Resources.Resources._10579353_677629732329024_768670178_n
        Me.Panel5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel5.Location = New System.Drawing.Point(250, 141)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(247, 137)
        Me.Panel5.TabIndex = 139
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.BackgroundImage = My.Resources.Resources._10589585_677630005662330_1730830127_n
        Me.Panel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(246, 137)
        Me.Panel1.TabIndex = 127
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = My.Resources.Resources._10590057_677630002328997_1647348483_n
        Me.Panel3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel3.Location = New System.Drawing.Point(2, 141)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(247, 137)
        Me.Panel3.TabIndex = 133
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = My.Resources.Resources._10589892_677629998995664_2015205860_n
        Me.Panel2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel2.Location = New System.Drawing.Point(250, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(247, 137)
        Me.Panel2.TabIndex = 130
        '
        'PanelTitle
        '
        Me.PanelTitle.BackgroundImage = My.Resources.Resources.ボタンなし小
        Me.PanelTitle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelTitle.Controls.Add(Me.ButtonClose)
        Me.PanelTitle.Location = New System.Drawing.Point(-3, -3)
        Me.PanelTitle.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelTitle.Name = "PanelTitle"
        Me.PanelTitle.Size = New System.Drawing.Size(740, 50)
        Me.PanelTitle.TabIndex = 148
        '
        'ButtonClose
        '
        Me.ButtonClose.BackColor = System.Drawing.Color.Transparent
        Me.ButtonClose.BackgroundImage = CType(resources.GetObject("ButtonClose.BackgroundImage"), System.Drawing.Image)
        Me.ButtonClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonClose.FlatAppearance.BorderSize = 0
        Me.ButtonClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonClose.Location = New System.Drawing.Point(462, 6)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(20, 20)
        Me.ButtonClose.TabIndex = 149
        Me.ButtonClose.UseVisualStyleBackColor = False
        '
        'Selnerel
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(488, 350)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelTitle)
        Me.Controls.Add(Me.PanelParent)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Selnerel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Shade.ResumeLayout(False)
        Me.Shade.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.PanelParent.ResumeLayout(False)
        Me.PanelParent.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.PanelTitle.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents OSList As System.Windows.Forms.ComboBox
    Friend WithEvents SpecMac As System.Windows.Forms.Label
    Friend WithEvents BootTimer1 As System.Windows.Forms.Timer
    Friend WithEvents BootTimer2 As System.Windows.Forms.Timer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TuneDate As System.Windows.Forms.Label
    Friend WithEvents TuneDay As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TuneState As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ProtectState As System.Windows.Forms.Label
    Friend WithEvents ProtectDate As System.Windows.Forms.Label
    Friend WithEvents ProtectDay As System.Windows.Forms.Label
    Friend WithEvents Shade As System.Windows.Forms.Panel
    Friend WithEvents ShadeText As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Menu01 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PanelParent As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents LabelHDD As System.Windows.Forms.Label
    Friend WithEvents LabelRAM As System.Windows.Forms.Label
    Friend WithEvents LabelCPU As System.Windows.Forms.Label
    Friend WithEvents LabelOS As System.Windows.Forms.Label
    Friend WithEvents WebBrowserRed As System.Windows.Forms.WebBrowser
    Friend WithEvents WebBrowserBlue As System.Windows.Forms.WebBrowser
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents PanelTitle As System.Windows.Forms.Panel
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
End Class
