Partial Class MainMenu
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeProtectPagesAndSideMenu()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainMenu))
        '
        'Label54
        '
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(34, 18)
        Me.Label54.TabIndex = 20
        Me.Label54.Text = "MAC"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(19, 60)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(44, 18)
        Me.Label45.TabIndex = 11
        Me.Label45.Text = "メモリ"
        '
        'MACAddress
        '
        Me.MACAddress.AutoSize = True
        Me.MACAddress.Location = New System.Drawing.Point(119, 190)
        Me.MACAddress.Name = "MACAddress"
        Me.MACAddress.Size = New System.Drawing.Size(0, 18)
        Me.MACAddress.TabIndex = 0
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(19, 32)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(32, 18)
        Me.Label44.TabIndex = 10
        Me.Label44.Text = "CPU"
        '
        'CPUName
        '
        Me.CPUName.AutoSize = True
        Me.CPUName.Location = New System.Drawing.Point(98, 32)
        Me.CPUName.Name = "CPUName"
        Me.CPUName.Size = New System.Drawing.Size(0, 18)
        Me.CPUName.TabIndex = 2
        '
        'OSName
        '
        Me.OSName.AutoSize = True
        Me.OSName.Location = New System.Drawing.Point(98, 92)
        Me.OSName.Name = "OSName"
        Me.OSName.Size = New System.Drawing.Size(0, 18)
        Me.OSName.TabIndex = 4
        '
        'SystemName
        '
        Me.SystemName.AutoSize = True
        Me.SystemName.Location = New System.Drawing.Point(98, 124)
        Me.SystemName.Name = "SystemName"
        Me.SystemName.Size = New System.Drawing.Size(0, 18)
        Me.SystemName.TabIndex = 9
        '
        'MemorySize
        '
        Me.MemorySize.AutoSize = True
        Me.MemorySize.Location = New System.Drawing.Point(98, 60)
        Me.MemorySize.Name = "MemorySize"
        Me.MemorySize.Size = New System.Drawing.Size(0, 18)
        Me.MemorySize.TabIndex = 7
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label98)
        Me.TabPage1.Controls.Add(Me.Label99)
        Me.TabPage1.Controls.Add(Me.Button51)
        Me.TabPage1.Controls.Add(Me.Label100)
        Me.TabPage1.Controls.Add(Me.Button52)
        Me.TabPage1.Controls.Add(Me.doRemove)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(666, 446)
        Me.TabPage1.TabIndex = 13
        Me.TabPage1.Text = "Remove"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(75, 349)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(269, 20)
        Me.Label5.TabIndex = 171
        Me.Label5.Text = "誤検出したセキュリティソフトの報告を行う"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.Red
        Me.Label98.Location = New System.Drawing.Point(40, 88)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(451, 240)
        Me.Label98.TabIndex = 170
        Me.Label98.Text = resources.GetString("Label98.Text")
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.Black
        Me.Label99.Location = New System.Drawing.Point(30, 55)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(477, 20)
        Me.Label99.TabIndex = 169
        Me.Label99.Text = "【実行】をクリックするとアンインストーラーのダウンロードが開始されます。"
        '
        'Button51
        '
        Me.Button51.BackgroundImage = My.Resources.Resources.diagnosisSW
        Me.Button51.FlatAppearance.BorderSize = 0
        Me.Button51.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button51.ForeColor = System.Drawing.Color.White
        Me.Button51.Location = New System.Drawing.Point(10, 5)
        Me.Button51.Margin = New System.Windows.Forms.Padding(0)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(28, 28)
        Me.Button51.TabIndex = 168
        Me.Button51.UseVisualStyleBackColor = True
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.Black
        Me.Label100.Location = New System.Drawing.Point(40, 9)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(250, 23)
        Me.Label100.TabIndex = 167
        Me.Label100.Text = "アンインストーラーをダウンロード"
        '
        'Button52
        '
        Me.Button52.BackgroundImage = My.Resources.Resources.mailSW
        Me.Button52.FlatAppearance.BorderSize = 0
        Me.Button52.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button52.ForeColor = System.Drawing.Color.White
        Me.Button52.Location = New System.Drawing.Point(44, 345)
        Me.Button52.Margin = New System.Windows.Forms.Padding(0)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(28, 28)
        Me.Button52.TabIndex = 166
        Me.Button52.UseVisualStyleBackColor = True
        '
        'doRemove
        '
        Me.doRemove.BackColor = System.Drawing.Color.DarkGray
        Me.doRemove.Location = New System.Drawing.Point(533, 397)
        Me.doRemove.Name = "doRemove"
        Me.doRemove.Size = New System.Drawing.Size(118, 30)
        Me.doRemove.TabIndex = 165
        Me.doRemove.Text = "実行"
        Me.doRemove.UseVisualStyleBackColor = False
        '
        'TabPageBP
        '
        Me.TabPageBP.BackColor = System.Drawing.Color.White
        Me.TabPageBP.Controls.Add(Me.GroupBox13)
        Me.TabPageBP.Controls.Add(Me.GroupBox11)
        Me.TabPageBP.Controls.Add(Me.GroupBox10)
        Me.TabPageBP.Controls.Add(Me.ProgressBar3)
        Me.TabPageBP.Location = New System.Drawing.Point(4, 4)
        Me.TabPageBP.Name = "TabPageBP"
        Me.TabPageBP.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageBP.Size = New System.Drawing.Size(666, 446)
        Me.TabPageBP.TabIndex = 14
        Me.TabPageBP.Text = "BrowserProtect"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Button61)
        Me.GroupBox13.Controls.Add(Me.CheckModule3)
        Me.GroupBox13.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox13.ForeColor = System.Drawing.Color.Red
        Me.GroupBox13.Location = New System.Drawing.Point(16, 318)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(632, 75)
        Me.GroupBox13.TabIndex = 25
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "不正な通信の監視"
        '
        'Button61
        '
        Me.Button61.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button61.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button61.ForeColor = System.Drawing.Color.Black
        Me.Button61.Location = New System.Drawing.Point(483, 27)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(140, 33)
        Me.Button61.TabIndex = 14
        Me.Button61.Text = "保存"
        Me.Button61.UseVisualStyleBackColor = True
        '
        'CheckModule3
        '
        Me.CheckModule3.AutoSize = True
        Me.CheckModule3.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckModule3.ForeColor = System.Drawing.Color.Black
        Me.CheckModule3.Location = New System.Drawing.Point(37, 32)
        Me.CheckModule3.Name = "CheckModule3"
        Me.CheckModule3.Size = New System.Drawing.Size(255, 22)
        Me.CheckModule3.TabIndex = 13
        Me.CheckModule3.Text = "不正なサーバとの通信を監視・削除します"
        Me.CheckModule3.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Button59)
        Me.GroupBox11.Controls.Add(Me.Label10)
        Me.GroupBox11.Controls.Add(Me.CheckModule2IE)
        Me.GroupBox11.Controls.Add(Me.Button24)
        Me.GroupBox11.Controls.Add(Me.CheckModule2FF)
        Me.GroupBox11.Controls.Add(Me.CheckModule2GC)
        Me.GroupBox11.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox11.ForeColor = System.Drawing.Color.Red
        Me.GroupBox11.Location = New System.Drawing.Point(16, 123)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(632, 192)
        Me.GroupBox11.TabIndex = 24
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "汚染されたブラウザの初期化"
        '
        'Button59
        '
        Me.Button59.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button59.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button59.ForeColor = System.Drawing.Color.Black
        Me.Button59.Location = New System.Drawing.Point(483, 99)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(139, 33)
        Me.Button59.TabIndex = 19
        Me.Button59.Text = "実行"
        Me.Button59.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(25, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(428, 54)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "ブラウザの初期化を伴いますので、ブラウザに記憶させているアカウント情報" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（ユーザー名・パスワード等）を事前に保存した上で行って下さい。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "誤って保存前に実行し" & _
    "てしまった場合はリストアを試してください。"
        '
        'CheckModule2IE
        '
        Me.CheckModule2IE.AutoSize = True
        Me.CheckModule2IE.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckModule2IE.ForeColor = System.Drawing.Color.Black
        Me.CheckModule2IE.Location = New System.Drawing.Point(28, 89)
        Me.CheckModule2IE.Name = "CheckModule2IE"
        Me.CheckModule2IE.Size = New System.Drawing.Size(195, 22)
        Me.CheckModule2IE.TabIndex = 9
        Me.CheckModule2IE.Text = "InternetExplorerの高度な除染"
        Me.CheckModule2IE.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button24.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button24.ForeColor = System.Drawing.Color.Black
        Me.Button24.Location = New System.Drawing.Point(483, 146)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(139, 33)
        Me.Button24.TabIndex = 21
        Me.Button24.Text = "リストア"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'CheckModule2FF
        '
        Me.CheckModule2FF.AutoSize = True
        Me.CheckModule2FF.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckModule2FF.ForeColor = System.Drawing.Color.Black
        Me.CheckModule2FF.Location = New System.Drawing.Point(28, 123)
        Me.CheckModule2FF.Name = "CheckModule2FF"
        Me.CheckModule2FF.Size = New System.Drawing.Size(178, 22)
        Me.CheckModule2FF.TabIndex = 10
        Me.CheckModule2FF.Text = "FireFoxの個人設定の初期化"
        Me.CheckModule2FF.UseVisualStyleBackColor = True
        '
        'CheckModule2GC
        '
        Me.CheckModule2GC.AutoSize = True
        Me.CheckModule2GC.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckModule2GC.ForeColor = System.Drawing.Color.Black
        Me.CheckModule2GC.Location = New System.Drawing.Point(28, 157)
        Me.CheckModule2GC.Name = "CheckModule2GC"
        Me.CheckModule2GC.Size = New System.Drawing.Size(181, 22)
        Me.CheckModule2GC.TabIndex = 11
        Me.CheckModule2GC.Text = "Chromeの個人設定の初期化"
        Me.CheckModule2GC.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Button62)
        Me.GroupBox10.Controls.Add(Me.Label6)
        Me.GroupBox10.Controls.Add(Me.Button60)
        Me.GroupBox10.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox10.ForeColor = System.Drawing.Color.Red
        Me.GroupBox10.Location = New System.Drawing.Point(16, 19)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(632, 103)
        Me.GroupBox10.TabIndex = 23
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "詐欺ソフト・偽広告・嘘通知・迷惑ポップアップの駆除"
        '
        'Button62
        '
        Me.Button62.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button62.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button62.ForeColor = System.Drawing.Color.Black
        Me.Button62.Location = New System.Drawing.Point(483, 65)
        Me.Button62.Name = "Button62"
        Me.Button62.Size = New System.Drawing.Size(139, 33)
        Me.Button62.TabIndex = 21
        Me.Button62.Text = "駆除済みソフト一覧"
        Me.Button62.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(25, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(236, 18)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "該当ソフトを一括アンインストールします"
        '
        'Button60
        '
        Me.Button60.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button60.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button60.ForeColor = System.Drawing.Color.Black
        Me.Button60.Location = New System.Drawing.Point(483, 29)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(139, 33)
        Me.Button60.TabIndex = 1
        Me.Button60.Text = "実行"
        Me.Button60.UseVisualStyleBackColor = True
        '
        'ProgressBar3
        '
        Me.ProgressBar3.Location = New System.Drawing.Point(16, 400)
        Me.ProgressBar3.Name = "ProgressBar3"
        Me.ProgressBar3.Size = New System.Drawing.Size(639, 23)
        Me.ProgressBar3.TabIndex = 12
        '
        'TabPagePurchase
        '
        Me.TabPagePurchase.BackColor = System.Drawing.Color.White
        Me.TabPagePurchase.Controls.Add(Me.Label32)
        Me.TabPagePurchase.Controls.Add(Me.Button58)
        Me.TabPagePurchase.Controls.Add(Me.Button57)
        Me.TabPagePurchase.Location = New System.Drawing.Point(4, 4)
        Me.TabPagePurchase.Name = "TabPagePurchase"
        Me.TabPagePurchase.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPagePurchase.Size = New System.Drawing.Size(666, 446)
        Me.TabPagePurchase.TabIndex = 15
        Me.TabPagePurchase.Text = "ライセンス購入"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("メイリオ", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(14, 35)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(490, 92)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "引き続き当製品をご利用のお客様は、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "弊社営業担当者、または最寄りの事業所までご連絡をお願い致します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ご利用料金　１台　月額30" & _
    "0円（税抜）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Button58
        '
        Me.Button58.BackgroundImage = CType(resources.GetObject("Button58.BackgroundImage"), System.Drawing.Image)
        Me.Button58.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button58.FlatAppearance.BorderSize = 0
        Me.Button58.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button58.Location = New System.Drawing.Point(11, 239)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(218, 72)
        Me.Button58.TabIndex = 1
        Me.Button58.UseVisualStyleBackColor = True
        '
        'Button57
        '
        Me.Button57.BackgroundImage = CType(resources.GetObject("Button57.BackgroundImage"), System.Drawing.Image)
        Me.Button57.FlatAppearance.BorderSize = 0
        Me.Button57.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button57.Location = New System.Drawing.Point(3, 360)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(661, 69)
        Me.Button57.TabIndex = 0
        Me.Button57.UseVisualStyleBackColor = True
        '
        'LeftPanel
        '
        Me.LeftPanel.BackColor = System.Drawing.Color.Black
        Me.LeftPanel.Controls.Add(Me.Menu13)
        Me.LeftPanel.Controls.Add(Me.Menu10)
        Me.LeftPanel.Controls.Add(Me.Menu09)
        Me.LeftPanel.Controls.Add(Me.Menu08)
        Me.LeftPanel.Controls.Add(Me.Menu07)
        Me.LeftPanel.Controls.Add(Me.Menu06)
        Me.LeftPanel.Controls.Add(Me.Menu05)
        Me.LeftPanel.Controls.Add(Me.Menu04)
        Me.LeftPanel.Controls.Add(Me.Menu03)
        Me.LeftPanel.Controls.Add(Me.Menu02)
        Me.LeftPanel.Controls.Add(Me.Menu01)
        Me.LeftPanel.Controls.Add(Me.Menu00)
        Me.LeftPanel.Location = New System.Drawing.Point(5, 29)
        Me.LeftPanel.Name = "LeftPanel"
        Me.LeftPanel.Size = New System.Drawing.Size(51, 474)
        Me.LeftPanel.TabIndex = 3
        '
        'Menu13
        '
        Me.Menu13.BackgroundImage = My.Resources.Resources.radix_n
        Me.Menu13.FlatAppearance.BorderSize = 0
        Me.Menu13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Menu13.Location = New System.Drawing.Point(5, 459)
        Me.Menu13.Margin = New System.Windows.Forms.Padding(0)
        Me.Menu13.Name = "Menu13"
        Me.Menu13.Size = New System.Drawing.Size(38, 38)
        Me.Menu13.TabIndex = 12
        Me.Menu13.UseVisualStyleBackColor = True
        Me.Menu13.Visible = False
        '
        'Menu10
        '
        Me.Menu10.BackgroundImage = My.Resources.Resources.mailL
        Me.Menu10.FlatAppearance.BorderSize = 0
        Me.Menu10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Menu10.Location = New System.Drawing.Point(5, 422)
        Me.Menu10.Margin = New System.Windows.Forms.Padding(0)
        Me.Menu10.Name = "Menu10"
        Me.Menu10.Size = New System.Drawing.Size(38, 38)
        Me.Menu10.TabIndex = 11
        Me.Menu10.UseVisualStyleBackColor = True
        '
        'Menu09
        '
        Me.Menu09.BackgroundImage = My.Resources.Resources.protect1
        Me.Menu09.FlatAppearance.BorderSize = 0
        Me.Menu09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Menu09.Location = New System.Drawing.Point(5, 296)
        Me.Menu09.Margin = New System.Windows.Forms.Padding(0)
        Me.Menu09.Name = "Menu09"
        Me.Menu09.Size = New System.Drawing.Size(38, 38)
        Me.Menu09.TabIndex = 10
        Me.Menu09.UseVisualStyleBackColor = True
        '
        'Menu08
        '
        Me.Menu08.BackgroundImage = My.Resources.Resources.roolbuckL
        Me.Menu08.FlatAppearance.BorderSize = 0
        Me.Menu08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Menu08.Location = New System.Drawing.Point(5, 382)
        Me.Menu08.Margin = New System.Windows.Forms.Padding(0)
        Me.Menu08.Name = "Menu08"
        Me.Menu08.Size = New System.Drawing.Size(38, 38)
        Me.Menu08.TabIndex = 9
        Me.Menu08.UseVisualStyleBackColor = True
        '
        'Menu07
        '
        Me.Menu07.BackgroundImage = My.Resources.Resources.licenseL
        Me.Menu07.FlatAppearance.BorderSize = 0
        Me.Menu07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Menu07.Location = New System.Drawing.Point(5, 340)
        Me.Menu07.Margin = New System.Windows.Forms.Padding(0)
        Me.Menu07.Name = "Menu07"
        Me.Menu07.Size = New System.Drawing.Size(38, 38)
        Me.Menu07.TabIndex = 8
        Me.Menu07.UseVisualStyleBackColor = True
        '
        'Menu06
        '
        Me.Menu06.BackgroundImage = My.Resources.Resources.deleteL
        Me.Menu06.FlatAppearance.BorderSize = 0
        Me.Menu06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Menu06.Location = New System.Drawing.Point(5, 254)
        Me.Menu06.Margin = New System.Windows.Forms.Padding(0)
        Me.Menu06.Name = "Menu06"
        Me.Menu06.Size = New System.Drawing.Size(38, 38)
        Me.Menu06.TabIndex = 7
        Me.Menu06.UseVisualStyleBackColor = True
        '
        'Menu05
        '
        Me.Menu05.BackgroundImage = My.Resources.Resources.winL
        Me.Menu05.FlatAppearance.BorderSize = 0
        Me.Menu05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Menu05.Location = New System.Drawing.Point(5, 212)
        Me.Menu05.Margin = New System.Windows.Forms.Padding(0)
        Me.Menu05.Name = "Menu05"
        Me.Menu05.Size = New System.Drawing.Size(38, 38)
        Me.Menu05.TabIndex = 6
        Me.Menu05.UseVisualStyleBackColor = True
        '
        'Menu04
        '
        Me.Menu04.BackgroundImage = My.Resources.Resources.cpuL
        Me.Menu04.FlatAppearance.BorderSize = 0
        Me.Menu04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Menu04.Location = New System.Drawing.Point(5, 170)
        Me.Menu04.Margin = New System.Windows.Forms.Padding(0)
        Me.Menu04.Name = "Menu04"
        Me.Menu04.Size = New System.Drawing.Size(38, 38)
        Me.Menu04.TabIndex = 5
        Me.Menu04.UseVisualStyleBackColor = True
        '
        'Menu03
        '
        Me.Menu03.BackgroundImage = My.Resources.Resources.uninstallL
        Me.Menu03.FlatAppearance.BorderSize = 0
        Me.Menu03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Menu03.Location = New System.Drawing.Point(5, 128)
        Me.Menu03.Margin = New System.Windows.Forms.Padding(0)
        Me.Menu03.Name = "Menu03"
        Me.Menu03.Size = New System.Drawing.Size(38, 38)
        Me.Menu03.TabIndex = 4
        Me.Menu03.UseVisualStyleBackColor = True
        '
        'Menu02
        '
        Me.Menu02.BackgroundImage = My.Resources.Resources.startL
        Me.Menu02.FlatAppearance.BorderSize = 0
        Me.Menu02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Menu02.Location = New System.Drawing.Point(5, 86)
        Me.Menu02.Margin = New System.Windows.Forms.Padding(0)
        Me.Menu02.Name = "Menu02"
        Me.Menu02.Size = New System.Drawing.Size(38, 38)
        Me.Menu02.TabIndex = 3
        Me.Menu02.UseVisualStyleBackColor = True
        '
        'Menu01
        '
        Me.Menu01.BackgroundImage = My.Resources.Resources.tuneL
        Me.Menu01.FlatAppearance.BorderSize = 0
        Me.Menu01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Menu01.Location = New System.Drawing.Point(5, 44)
        Me.Menu01.Margin = New System.Windows.Forms.Padding(0)
        Me.Menu01.Name = "Menu01"
        Me.Menu01.Size = New System.Drawing.Size(38, 38)
        Me.Menu01.TabIndex = 2
        Me.Menu01.UseVisualStyleBackColor = True
        '
        'Menu00
        '
        Me.Menu00.BackgroundImage = My.Resources.Resources.infonow
        Me.Menu00.FlatAppearance.BorderSize = 0
        Me.Menu00.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Menu00.Location = New System.Drawing.Point(5, 2)
        Me.Menu00.Margin = New System.Windows.Forms.Padding(0)
        Me.Menu00.Name = "Menu00"
        Me.Menu00.Size = New System.Drawing.Size(38, 38)
        Me.Menu00.TabIndex = 1
        Me.Menu00.UseVisualStyleBackColor = True
        '
        'Mask1
        '
        Me.Mask1.Controls.Add(Me.Help)
        Me.Mask1.Controls.Add(Me.SubTitle)
        Me.Mask1.Controls.Add(Me.SubIcon)
        Me.Mask1.Location = New System.Drawing.Point(61, 29)
        Me.Mask1.Name = "Mask1"
        Me.Mask1.Size = New System.Drawing.Size(674, 40)
        Me.Mask1.TabIndex = 4
        '
        'Help
        '
        Me.Help.BackgroundImage = My.Resources.Resources.help
        Me.Help.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Help.Location = New System.Drawing.Point(640, 6)
        Me.Help.Margin = New System.Windows.Forms.Padding(0)
        Me.Help.Name = "Help"
        Me.Help.Size = New System.Drawing.Size(28, 28)
        Me.Help.TabIndex = 14
        Me.Help.UseVisualStyleBackColor = True
        Me.Help.Visible = False
        '
        'SubTitle
        '
        Me.SubTitle.AutoSize = True
        Me.SubTitle.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SubTitle.ForeColor = System.Drawing.Color.White
        Me.SubTitle.Location = New System.Drawing.Point(44, 11)
        Me.SubTitle.Name = "SubTitle"
        Me.SubTitle.Size = New System.Drawing.Size(295, 23)
        Me.SubTitle.TabIndex = 13
        Me.SubTitle.Text = "本ソフトウェアについて・実装ツール一覧"
        '
        'SubIcon
        '
        Me.SubIcon.BackgroundImage = My.Resources.Resources.infoBS
        Me.SubIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.SubIcon.FlatAppearance.BorderSize = 0
        Me.SubIcon.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SubIcon.Location = New System.Drawing.Point(6, 6)
        Me.SubIcon.Margin = New System.Windows.Forms.Padding(0)
        Me.SubIcon.Name = "SubIcon"
        Me.SubIcon.Size = New System.Drawing.Size(28, 28)
        Me.SubIcon.TabIndex = 12
        Me.SubIcon.UseVisualStyleBackColor = True
        '
        'Mask2
        '
        Me.Mask2.Location = New System.Drawing.Point(61, 57)
        Me.Mask2.Name = "Mask2"
        Me.Mask2.Size = New System.Drawing.Size(3, 445)
        Me.Mask2.TabIndex = 5
        '
        'Mask4
        '
        Me.Mask4.BackColor = System.Drawing.Color.Black
        Me.Mask4.Location = New System.Drawing.Point(732, 59)
        Me.Mask4.Name = "Mask4"
        Me.Mask4.Size = New System.Drawing.Size(3, 445)
        Me.Mask4.TabIndex = 6
        '
        'Mask3
        '
        Me.Mask3.Location = New System.Drawing.Point(62, 498)
        Me.Mask3.Name = "Mask3"
        Me.Mask3.Size = New System.Drawing.Size(674, 5)
        Me.Mask3.TabIndex = 5
        '
        'MainMenu
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1370, 772)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelTitle)
        Me.Controls.Add(Me.PanelParent)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip
        Me.MaximizeBox = False
        Me.Name = "MainMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanelTitle.ResumeLayout(False)
        Me.PanelParent.ResumeLayout(False)
        Me.PanelParent.PerformLayout()
        Me.LicP3.ResumeLayout(False)
        Me.LicP3.PerformLayout()
        CType(Me.License, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LicP1.ResumeLayout(False)
        Me.EndCPU.ResumeLayout(False)
        Me.EndCPU.PerformLayout()
        Me.EndStart.ResumeLayout(False)
        Me.EndStart.PerformLayout()
        Me.EndTune.ResumeLayout(False)
        Me.EndTune.PerformLayout()
        Me.LicP2.ResumeLayout(False)
        Me.LicP2.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.InstPower.ResumeLayout(False)
        Me.InstPower.PerformLayout()
        Me.InstUAC.ResumeLayout(False)
        Me.InstUAC.PerformLayout()
        Me.InstPrinter.ResumeLayout(False)
        Me.InstPrinter.PerformLayout()
        Me.InstIME.ResumeLayout(False)
        Me.InstIME.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.Study.ResumeLayout(False)
        Me.PanelStudy.ResumeLayout(False)
        Me.PanelStudy.PerformLayout()
        Me.GroupStudy2.ResumeLayout(False)
        Me.GroupStudy2.PerformLayout()
        Me.GroupStudy1.ResumeLayout(False)
        Me.GroupStudy1.PerformLayout()
        Me.FuncTab.ResumeLayout(False)
        Me.Func00.ResumeLayout(False)
        Me.Func00.PerformLayout()
        Me.Func01.ResumeLayout(False)
        Me.Func01.PerformLayout()
        Me.GroupUpdate.ResumeLayout(False)
        Me.GroupUpdate.PerformLayout()
        Me.GroupBrowser.ResumeLayout(False)
        Me.GroupBrowser.PerformLayout()
        Me.GroupModule.ResumeLayout(False)
        Me.GroupModule.PerformLayout()
        Me.GroupService.ResumeLayout(False)
        Me.GroupService.PerformLayout()
        Me.GroupClean.ResumeLayout(False)
        Me.GroupClean.PerformLayout()
        Me.Func02.ResumeLayout(False)
        Me.Func02.PerformLayout()
        CType(Me.StartUpList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Func03.ResumeLayout(False)
        Me.Func03.PerformLayout()
        CType(Me.Installed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Func04.ResumeLayout(False)
        Me.Func04.PerformLayout()
        CType(Me.ProcessList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Func05.ResumeLayout(False)
        Me.Func05.PerformLayout()
        Me.PanelIME.ResumeLayout(False)
        Me.PanelIME.PerformLayout()
        Me.PanelPrinter.ResumeLayout(False)
        Me.PanelPrinter.PerformLayout()
        Me.PanelPower.ResumeLayout(False)
        Me.PanelPower.PerformLayout()
        Me.PanelUAC.ResumeLayout(False)
        Me.PanelUAC.PerformLayout()
        Me.Func06.ResumeLayout(False)
        Me.Func06.PerformLayout()
        Me.Func07.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.Func08.ResumeLayout(False)
        Me.Func08.PerformLayout()
        Me.Func09.ResumeLayout(False)
        Me.Func09.PerformLayout()
        Me.Func10.ResumeLayout(False)
        Me.Func11.ResumeLayout(False)
        Me.Func11.PerformLayout()
        Me.Func12.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPageBP.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.TabPagePurchase.ResumeLayout(False)
        Me.TabPagePurchase.PerformLayout()
        Me.LeftPanel.ResumeLayout(False)
        Me.Mask1.ResumeLayout(False)
        Me.Mask1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
