Partial Class MainMenu
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeStartAndTunePages()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainMenu))
        '
        'Button12
        '
        Me.Button12.Margin = New System.Windows.Forms.Padding(0)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(28, 28)
        Me.Button12.TabIndex = 29
        Me.Button12.UseVisualStyleBackColor = True
        '
        'LabelMenu07
        '
        Me.LabelMenu07.AutoSize = True
        Me.LabelMenu07.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMenu07.ForeColor = System.Drawing.Color.Black
        Me.LabelMenu07.Location = New System.Drawing.Point(44, 330)
        Me.LabelMenu07.Name = "LabelMenu07"
        Me.LabelMenu07.Size = New System.Drawing.Size(325, 23)
        Me.LabelMenu07.TabIndex = 30
        Me.LabelMenu07.Text = "ライセンスの購入・適用・延長処理を行います"
        '
        'Button11
        '
        Me.Button11.BackgroundImage = My.Resources.Resources.deleteSW
        Me.Button11.FlatAppearance.BorderSize = 0
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Location = New System.Drawing.Point(13, 201)
        Me.Button11.Margin = New System.Windows.Forms.Padding(0)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(28, 28)
        Me.Button11.TabIndex = 27
        Me.Button11.UseVisualStyleBackColor = True
        '
        'LabelMenu06
        '
        Me.LabelMenu06.AutoSize = True
        Me.LabelMenu06.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMenu06.ForeColor = System.Drawing.Color.Black
        Me.LabelMenu06.Location = New System.Drawing.Point(44, 203)
        Me.LabelMenu06.Name = "LabelMenu06"
        Me.LabelMenu06.Size = New System.Drawing.Size(550, 23)
        Me.LabelMenu06.TabIndex = 28
        Me.LabelMenu06.Text = "導入履歴のあるセキュリティソフトを完全に消去しシステムへの干渉を止めます"
        '
        'Button10
        '
        Me.Button10.BackgroundImage = My.Resources.Resources.winSW
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Location = New System.Drawing.Point(13, 170)
        Me.Button10.Margin = New System.Windows.Forms.Padding(0)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(28, 28)
        Me.Button10.TabIndex = 25
        Me.Button10.UseVisualStyleBackColor = True
        '
        'LabelMenu05
        '
        Me.LabelMenu05.AutoSize = True
        Me.LabelMenu05.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMenu05.ForeColor = System.Drawing.Color.Black
        Me.LabelMenu05.Location = New System.Drawing.Point(44, 172)
        Me.LabelMenu05.Name = "LabelMenu05"
        Me.LabelMenu05.Size = New System.Drawing.Size(420, 23)
        Me.LabelMenu05.TabIndex = 26
        Me.LabelMenu05.Text = "Windows標準機能の設定で高速化が可能な項目を表示します"
        '
        'Button9
        '
        Me.Button9.BackgroundImage = My.Resources.Resources.cpuSW
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Location = New System.Drawing.Point(13, 137)
        Me.Button9.Margin = New System.Windows.Forms.Padding(0)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(28, 28)
        Me.Button9.TabIndex = 23
        Me.Button9.UseVisualStyleBackColor = True
        '
        'LabelMenu04
        '
        Me.LabelMenu04.AutoSize = True
        Me.LabelMenu04.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMenu04.ForeColor = System.Drawing.Color.Black
        Me.LabelMenu04.Location = New System.Drawing.Point(44, 139)
        Me.LabelMenu04.Name = "LabelMenu04"
        Me.LabelMenu04.Size = New System.Drawing.Size(535, 23)
        Me.LabelMenu04.TabIndex = 24
        Me.LabelMenu04.Text = "よく使うプログラムに対するCPU優先度を高める事で作業効率を向上させます"
        '
        'Button8
        '
        Me.Button8.BackgroundImage = My.Resources.Resources.uninstallSW
        Me.Button8.FlatAppearance.BorderSize = 0
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Location = New System.Drawing.Point(13, 106)
        Me.Button8.Margin = New System.Windows.Forms.Padding(0)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(28, 28)
        Me.Button8.TabIndex = 21
        Me.Button8.UseVisualStyleBackColor = True
        '
        'LabelMenu03
        '
        Me.LabelMenu03.AutoSize = True
        Me.LabelMenu03.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMenu03.ForeColor = System.Drawing.Color.Black
        Me.LabelMenu03.Location = New System.Drawing.Point(44, 108)
        Me.LabelMenu03.Name = "LabelMenu03"
        Me.LabelMenu03.Size = New System.Drawing.Size(555, 23)
        Me.LabelMenu03.TabIndex = 22
        Me.LabelMenu03.Text = "Windowsの安定動作を阻害しているプログラムのアンインストールを支援します"
        '
        'Button7
        '
        Me.Button7.BackgroundImage = My.Resources.Resources.startupSW
        Me.Button7.FlatAppearance.BorderSize = 0
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Location = New System.Drawing.Point(13, 75)
        Me.Button7.Margin = New System.Windows.Forms.Padding(0)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(28, 28)
        Me.Button7.TabIndex = 19
        Me.Button7.UseVisualStyleBackColor = True
        '
        'LabelMenu02
        '
        Me.LabelMenu02.AutoSize = True
        Me.LabelMenu02.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMenu02.ForeColor = System.Drawing.Color.Black
        Me.LabelMenu02.Location = New System.Drawing.Point(44, 77)
        Me.LabelMenu02.Name = "LabelMenu02"
        Me.LabelMenu02.Size = New System.Drawing.Size(555, 23)
        Me.LabelMenu02.TabIndex = 20
        Me.LabelMenu02.Text = "Windows起動時に自動起動するプログラムを厳選しパフォーマンスを改善します"
        '
        'LabelMenu01
        '
        Me.LabelMenu01.AutoSize = True
        Me.LabelMenu01.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMenu01.ForeColor = System.Drawing.Color.Black
        Me.LabelMenu01.Location = New System.Drawing.Point(44, 46)
        Me.LabelMenu01.Name = "LabelMenu01"
        Me.LabelMenu01.Size = New System.Drawing.Size(490, 23)
        Me.LabelMenu01.TabIndex = 18
        Me.LabelMenu01.Text = "多くの最適化項目を選択してシステムのパフォーマンスを最大化します"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(57, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(412, 20)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "高速化ツール　全て設定する事で最高のパフォーマンスを発揮します"
        '
        'Navi03
        '
        Me.Navi03.BackgroundImage = My.Resources.Resources._sub
        Me.Navi03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Navi03.ForeColor = System.Drawing.Color.White
        Me.Navi03.Location = New System.Drawing.Point(13, 299)
        Me.Navi03.Margin = New System.Windows.Forms.Padding(0)
        Me.Navi03.Name = "Navi03"
        Me.Navi03.Size = New System.Drawing.Size(41, 22)
        Me.Navi03.TabIndex = 16
        Me.Navi03.UseVisualStyleBackColor = True
        '
        'Navi01
        '
        Me.Navi01.BackgroundImage = My.Resources.Resources.main
        Me.Navi01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Navi01.ForeColor = System.Drawing.Color.White
        Me.Navi01.Location = New System.Drawing.Point(13, 11)
        Me.Navi01.Margin = New System.Windows.Forms.Padding(0)
        Me.Navi01.Name = "Navi01"
        Me.Navi01.Size = New System.Drawing.Size(41, 22)
        Me.Navi01.TabIndex = 12
        Me.Navi01.UseVisualStyleBackColor = True
        '
        'LabelMenu13
        '
        Me.LabelMenu13.AutoSize = True
        Me.LabelMenu13.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMenu13.ForeColor = System.Drawing.Color.Black
        Me.LabelMenu13.Location = New System.Drawing.Point(57, 426)
        Me.LabelMenu13.Name = "LabelMenu13"
        Me.LabelMenu13.Size = New System.Drawing.Size(235, 23)
        Me.LabelMenu13.TabIndex = 56
        Me.LabelMenu13.Text = "ライセンスの購入処理を行います"
        Me.LabelMenu13.Visible = False
        '
        'Button56
        '
        Me.Button56.BackgroundImage = My.Resources.Resources._10647728_702560626502601_1170199561_n
        Me.Button56.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button56.FlatAppearance.BorderSize = 0
        Me.Button56.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button56.Location = New System.Drawing.Point(13, 423)
        Me.Button56.Margin = New System.Windows.Forms.Padding(0)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(28, 28)
        Me.Button56.TabIndex = 55
        Me.Button56.UseVisualStyleBackColor = True
        Me.Button56.Visible = False
        '
        'Func01
        '
        Me.Func01.BackColor = System.Drawing.Color.White
        Me.Func01.Controls.Add(Me.ProgressBar1)
        Me.Func01.Controls.Add(Me.Button5)
        Me.Func01.Controls.Add(Me.GroupUpdate)
        Me.Func01.Controls.Add(Me.GroupBrowser)
        Me.Func01.Controls.Add(Me.Panel2)
        Me.Func01.Controls.Add(Me.GroupModule)
        Me.Func01.Controls.Add(Me.GroupService)
        Me.Func01.Controls.Add(Me.GroupClean)
        Me.Func01.Controls.Add(Me.Button3)
        Me.Func01.Controls.Add(Me.doTune)
        Me.Func01.Controls.Add(Me.Label20)
        Me.Func01.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Func01.Location = New System.Drawing.Point(4, 4)
        Me.Func01.Margin = New System.Windows.Forms.Padding(0)
        Me.Func01.Name = "Func01"
        Me.Func01.Size = New System.Drawing.Size(666, 436)
        Me.Func01.TabIndex = 1
        Me.Func01.Text = "高速化"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(7, 397)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(484, 28)
        Me.ProgressBar1.TabIndex = 159
        '
        'Button5
        '
        Me.Button5.BackgroundImage = My.Resources.Resources.diagnosisSW
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(10, 5)
        Me.Button5.Margin = New System.Windows.Forms.Padding(0)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(28, 28)
        Me.Button5.TabIndex = 158
        Me.Button5.UseVisualStyleBackColor = True
        '
        'GroupUpdate
        '
        Me.GroupUpdate.Controls.Add(Me.Button63)
        Me.GroupUpdate.Controls.Add(Me.Label8)
        Me.GroupUpdate.Controls.Add(Me.CheckWinVersion)
        Me.GroupUpdate.Controls.Add(Me.Button22)
        Me.GroupUpdate.Controls.Add(Me.Button19)
        Me.GroupUpdate.Controls.Add(Me.CheckWinUpdate)
        Me.GroupUpdate.Controls.Add(Me.Button20)
        Me.GroupUpdate.Controls.Add(Me.CheckAdobeFlash)
        Me.GroupUpdate.Controls.Add(Me.Button21)
        Me.GroupUpdate.Controls.Add(Me.CheckAdobeReader)
        Me.GroupUpdate.Controls.Add(Me.CheckJava)
        Me.GroupUpdate.Controls.Add(Me.Label38)
        Me.GroupUpdate.Controls.Add(Me.Label28)
        Me.GroupUpdate.Controls.Add(Me.Label29)
        Me.GroupUpdate.Controls.Add(Me.Label30)
        Me.GroupUpdate.Location = New System.Drawing.Point(7, 133)
        Me.GroupUpdate.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupUpdate.Name = "GroupUpdate"
        Me.GroupUpdate.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupUpdate.Size = New System.Drawing.Size(220, 153)
        Me.GroupUpdate.TabIndex = 47
        Me.GroupUpdate.TabStop = False
        Me.GroupUpdate.Text = "自動アップデート設定"
        '
        'Button63
        '
        Me.Button63.BackgroundImage = CType(resources.GetObject("Button63.BackgroundImage"), System.Drawing.Image)
        Me.Button63.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button63.FlatAppearance.BorderSize = 0
        Me.Button63.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button63.Location = New System.Drawing.Point(4, 120)
        Me.Button63.Margin = New System.Windows.Forms.Padding(0)
        Me.Button63.Name = "Button63"
        Me.Button63.Size = New System.Drawing.Size(25, 25)
        Me.Button63.TabIndex = 42
        Me.Button63.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(25, 125)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 18)
        Me.Label8.TabIndex = 41
        Me.Label8.Text = "Windows10移行"
        '
        'CheckWinVersion
        '
        Me.CheckWinVersion.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckWinVersion.FormattingEnabled = True
        Me.CheckWinVersion.Items.AddRange(New Object() {"有効", "無効"})
        Me.CheckWinVersion.Location = New System.Drawing.Point(133, 123)
        Me.CheckWinVersion.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckWinVersion.Name = "CheckWinVersion"
        Me.CheckWinVersion.Size = New System.Drawing.Size(84, 25)
        Me.CheckWinVersion.TabIndex = 40
        '
        'Button22
        '
        Me.Button22.BackgroundImage = CType(resources.GetObject("Button22.BackgroundImage"), System.Drawing.Image)
        Me.Button22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button22.FlatAppearance.BorderSize = 0
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button22.Location = New System.Drawing.Point(4, 96)
        Me.Button22.Margin = New System.Windows.Forms.Padding(0)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(20, 20)
        Me.Button22.TabIndex = 39
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.BackgroundImage = CType(resources.GetObject("Button19.BackgroundImage"), System.Drawing.Image)
        Me.Button19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button19.FlatAppearance.BorderSize = 0
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button19.Location = New System.Drawing.Point(4, 70)
        Me.Button19.Margin = New System.Windows.Forms.Padding(0)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(20, 20)
        Me.Button19.TabIndex = 36
        Me.Button19.UseVisualStyleBackColor = True
        '
        'CheckWinUpdate
        '
        Me.CheckWinUpdate.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckWinUpdate.FormattingEnabled = True
        Me.CheckWinUpdate.Items.AddRange(New Object() {"自動更新", "自動DL", "更新停止"})
        Me.CheckWinUpdate.Location = New System.Drawing.Point(133, 96)
        Me.CheckWinUpdate.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckWinUpdate.Name = "CheckWinUpdate"
        Me.CheckWinUpdate.Size = New System.Drawing.Size(84, 25)
        Me.CheckWinUpdate.TabIndex = 38
        '
        'Button20
        '
        Me.Button20.BackgroundImage = CType(resources.GetObject("Button20.BackgroundImage"), System.Drawing.Image)
        Me.Button20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button20.FlatAppearance.BorderSize = 0
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button20.Location = New System.Drawing.Point(4, 45)
        Me.Button20.Margin = New System.Windows.Forms.Padding(0)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(20, 20)
        Me.Button20.TabIndex = 35
        Me.Button20.UseVisualStyleBackColor = True
        '
        'CheckAdobeFlash
        '
        Me.CheckAdobeFlash.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckAdobeFlash.FormattingEnabled = True
        Me.CheckAdobeFlash.Items.AddRange(New Object() {"自動DL", "更新停止"})
        Me.CheckAdobeFlash.Location = New System.Drawing.Point(133, 70)
        Me.CheckAdobeFlash.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckAdobeFlash.Name = "CheckAdobeFlash"
        Me.CheckAdobeFlash.Size = New System.Drawing.Size(84, 25)
        Me.CheckAdobeFlash.TabIndex = 37
        '
        'Button21
        '
        Me.Button21.BackgroundImage = CType(resources.GetObject("Button21.BackgroundImage"), System.Drawing.Image)
        Me.Button21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button21.FlatAppearance.BorderSize = 0
        Me.Button21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button21.Location = New System.Drawing.Point(3, 19)
        Me.Button21.Margin = New System.Windows.Forms.Padding(0)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(20, 20)
        Me.Button21.TabIndex = 34
        Me.Button21.UseVisualStyleBackColor = True
        '
        'CheckAdobeReader
        '
        Me.CheckAdobeReader.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckAdobeReader.FormattingEnabled = True
        Me.CheckAdobeReader.Items.AddRange(New Object() {"自動更新", "自動DL", "更新停止"})
        Me.CheckAdobeReader.Location = New System.Drawing.Point(133, 44)
        Me.CheckAdobeReader.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckAdobeReader.Name = "CheckAdobeReader"
        Me.CheckAdobeReader.Size = New System.Drawing.Size(84, 25)
        Me.CheckAdobeReader.TabIndex = 36
        '
        'CheckJava
        '
        Me.CheckJava.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckJava.FormattingEnabled = True
        Me.CheckJava.Items.AddRange(New Object() {"自動DL", "更新停止"})
        Me.CheckJava.Location = New System.Drawing.Point(133, 18)
        Me.CheckJava.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckJava.Name = "CheckJava"
        Me.CheckJava.Size = New System.Drawing.Size(84, 25)
        Me.CheckJava.TabIndex = 35
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(25, 98)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(106, 18)
        Me.Label38.TabIndex = 34
        Me.Label38.Text = "Windows Update"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(25, 72)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(78, 18)
        Me.Label28.TabIndex = 21
        Me.Label28.Text = "Adobe Flash"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(25, 47)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(89, 18)
        Me.Label29.TabIndex = 20
        Me.Label29.Text = "Adobe Reader"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(25, 22)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(34, 18)
        Me.Label30.TabIndex = 19
        Me.Label30.Text = "Java"
        '
        'GroupBrowser
        '
        Me.GroupBrowser.Controls.Add(Me.Button18)
        Me.GroupBrowser.Controls.Add(Me.Button17)
        Me.GroupBrowser.Controls.Add(Me.Button16)
        Me.GroupBrowser.Controls.Add(Me.CheckGCAddon)
        Me.GroupBrowser.Controls.Add(Me.CheckGCCookie)
        Me.GroupBrowser.Controls.Add(Me.CheckGCTemp)
        Me.GroupBrowser.Controls.Add(Me.CheckGCHist)
        Me.GroupBrowser.Controls.Add(Me.CheckFFAddon)
        Me.GroupBrowser.Controls.Add(Me.CheckFFCookie)
        Me.GroupBrowser.Controls.Add(Me.CheckFFTemp)
        Me.GroupBrowser.Controls.Add(Me.CheckFFHist)
        Me.GroupBrowser.Controls.Add(Me.CheckIEAddon)
        Me.GroupBrowser.Controls.Add(Me.CheckIECookie)
        Me.GroupBrowser.Controls.Add(Me.Label27)
        Me.GroupBrowser.Controls.Add(Me.Label26)
        Me.GroupBrowser.Controls.Add(Me.Label25)
        Me.GroupBrowser.Controls.Add(Me.Label24)
        Me.GroupBrowser.Controls.Add(Me.Label23)
        Me.GroupBrowser.Controls.Add(Me.Label22)
        Me.GroupBrowser.Controls.Add(Me.Label21)
        Me.GroupBrowser.Controls.Add(Me.CheckIETemp)
        Me.GroupBrowser.Controls.Add(Me.CheckIEHist)
        Me.GroupBrowser.Location = New System.Drawing.Point(234, 38)
        Me.GroupBrowser.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBrowser.Name = "GroupBrowser"
        Me.GroupBrowser.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBrowser.Size = New System.Drawing.Size(421, 94)
        Me.GroupBrowser.TabIndex = 21
        Me.GroupBrowser.TabStop = False
        Me.GroupBrowser.Text = "ブラウザのメンテナンス"
        '
        'Button18
        '
        Me.Button18.BackgroundImage = CType(resources.GetObject("Button18.BackgroundImage"), System.Drawing.Image)
        Me.Button18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button18.FlatAppearance.BorderSize = 0
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Location = New System.Drawing.Point(4, 68)
        Me.Button18.Margin = New System.Windows.Forms.Padding(0)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(19, 24)
        Me.Button18.TabIndex = 33
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.BackgroundImage = CType(resources.GetObject("Button17.BackgroundImage"), System.Drawing.Image)
        Me.Button17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button17.FlatAppearance.BorderSize = 0
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Location = New System.Drawing.Point(4, 47)
        Me.Button17.Margin = New System.Windows.Forms.Padding(0)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(19, 24)
        Me.Button17.TabIndex = 32
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.BackgroundImage = CType(resources.GetObject("Button16.BackgroundImage"), System.Drawing.Image)
        Me.Button16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button16.FlatAppearance.BorderSize = 0
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Location = New System.Drawing.Point(3, 25)
        Me.Button16.Margin = New System.Windows.Forms.Padding(0)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(19, 24)
        Me.Button16.TabIndex = 15
        Me.Button16.UseVisualStyleBackColor = True
        '
        'CheckGCAddon
        '
        Me.CheckGCAddon.AutoSize = True
        Me.CheckGCAddon.Checked = True
        Me.CheckGCAddon.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckGCAddon.Location = New System.Drawing.Point(373, 74)
        Me.CheckGCAddon.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckGCAddon.Name = "CheckGCAddon"
        Me.CheckGCAddon.Size = New System.Drawing.Size(15, 14)
        Me.CheckGCAddon.TabIndex = 31
        Me.CheckGCAddon.UseVisualStyleBackColor = True
        '
        'CheckGCCookie
        '
        Me.CheckGCCookie.AutoSize = True
        Me.CheckGCCookie.Checked = True
        Me.CheckGCCookie.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckGCCookie.Location = New System.Drawing.Point(311, 74)
        Me.CheckGCCookie.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckGCCookie.Name = "CheckGCCookie"
        Me.CheckGCCookie.Size = New System.Drawing.Size(15, 14)
        Me.CheckGCCookie.TabIndex = 30
        Me.CheckGCCookie.UseVisualStyleBackColor = True
        '
        'CheckGCTemp
        '
        Me.CheckGCTemp.AutoSize = True
        Me.CheckGCTemp.Checked = True
        Me.CheckGCTemp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckGCTemp.Location = New System.Drawing.Point(177, 74)
        Me.CheckGCTemp.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckGCTemp.Name = "CheckGCTemp"
        Me.CheckGCTemp.Size = New System.Drawing.Size(15, 14)
        Me.CheckGCTemp.TabIndex = 29
        Me.CheckGCTemp.UseVisualStyleBackColor = True
        '
        'CheckGCHist
        '
        Me.CheckGCHist.AutoSize = True
        Me.CheckGCHist.Checked = True
        Me.CheckGCHist.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckGCHist.Location = New System.Drawing.Point(242, 74)
        Me.CheckGCHist.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckGCHist.Name = "CheckGCHist"
        Me.CheckGCHist.Size = New System.Drawing.Size(15, 14)
        Me.CheckGCHist.TabIndex = 28
        Me.CheckGCHist.UseVisualStyleBackColor = True
        '
        'CheckFFAddon
        '
        Me.CheckFFAddon.AutoSize = True
        Me.CheckFFAddon.Checked = True
        Me.CheckFFAddon.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckFFAddon.Location = New System.Drawing.Point(373, 53)
        Me.CheckFFAddon.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckFFAddon.Name = "CheckFFAddon"
        Me.CheckFFAddon.Size = New System.Drawing.Size(15, 14)
        Me.CheckFFAddon.TabIndex = 27
        Me.CheckFFAddon.UseVisualStyleBackColor = True
        '
        'CheckFFCookie
        '
        Me.CheckFFCookie.AutoSize = True
        Me.CheckFFCookie.Checked = True
        Me.CheckFFCookie.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckFFCookie.Location = New System.Drawing.Point(311, 53)
        Me.CheckFFCookie.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckFFCookie.Name = "CheckFFCookie"
        Me.CheckFFCookie.Size = New System.Drawing.Size(15, 14)
        Me.CheckFFCookie.TabIndex = 26
        Me.CheckFFCookie.UseVisualStyleBackColor = True
        '
        'CheckFFTemp
        '
        Me.CheckFFTemp.AutoSize = True
        Me.CheckFFTemp.Checked = True
        Me.CheckFFTemp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckFFTemp.Location = New System.Drawing.Point(177, 53)
        Me.CheckFFTemp.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckFFTemp.Name = "CheckFFTemp"
        Me.CheckFFTemp.Size = New System.Drawing.Size(15, 14)
        Me.CheckFFTemp.TabIndex = 25
        Me.CheckFFTemp.UseVisualStyleBackColor = True
        '
        'CheckFFHist
        '
        Me.CheckFFHist.AutoSize = True
        Me.CheckFFHist.Checked = True
        Me.CheckFFHist.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckFFHist.Location = New System.Drawing.Point(242, 53)
        Me.CheckFFHist.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckFFHist.Name = "CheckFFHist"
        Me.CheckFFHist.Size = New System.Drawing.Size(15, 14)
        Me.CheckFFHist.TabIndex = 24
        Me.CheckFFHist.UseVisualStyleBackColor = True
        '
        'CheckIEAddon
        '
        Me.CheckIEAddon.AutoSize = True
        Me.CheckIEAddon.Checked = True
        Me.CheckIEAddon.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckIEAddon.Location = New System.Drawing.Point(373, 32)
        Me.CheckIEAddon.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckIEAddon.Name = "CheckIEAddon"
        Me.CheckIEAddon.Size = New System.Drawing.Size(15, 14)
        Me.CheckIEAddon.TabIndex = 23
        Me.CheckIEAddon.UseVisualStyleBackColor = True
        '
        'CheckIECookie
        '
        Me.CheckIECookie.AutoSize = True
        Me.CheckIECookie.Checked = True
        Me.CheckIECookie.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckIECookie.Location = New System.Drawing.Point(311, 32)
        Me.CheckIECookie.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckIECookie.Name = "CheckIECookie"
        Me.CheckIECookie.Size = New System.Drawing.Size(15, 14)
        Me.CheckIECookie.TabIndex = 22
        Me.CheckIECookie.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(24, 71)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(98, 18)
        Me.Label27.TabIndex = 21
        Me.Label27.Text = "Google Chrome"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(24, 50)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(91, 18)
        Me.Label26.TabIndex = 20
        Me.Label26.Text = "Mozilla Firefox"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(24, 29)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(108, 18)
        Me.Label25.TabIndex = 19
        Me.Label25.Text = "Internet Explorer"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(354, 10)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 18)
        Me.Label24.TabIndex = 18
        Me.Label24.Text = "アドオン"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(289, 10)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(56, 18)
        Me.Label23.TabIndex = 17
        Me.Label23.Text = "クッキー"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(234, 10)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(32, 18)
        Me.Label22.TabIndex = 16
        Me.Label22.Text = "履歴"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(144, 10)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(80, 18)
        Me.Label21.TabIndex = 15
        Me.Label21.Text = "一時ファイル"
        '
        'CheckIETemp
        '
        Me.CheckIETemp.AutoSize = True
        Me.CheckIETemp.Checked = True
        Me.CheckIETemp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckIETemp.Location = New System.Drawing.Point(177, 32)
        Me.CheckIETemp.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckIETemp.Name = "CheckIETemp"
        Me.CheckIETemp.Size = New System.Drawing.Size(15, 14)
        Me.CheckIETemp.TabIndex = 14
        Me.CheckIETemp.UseVisualStyleBackColor = True
        '
        'CheckIEHist
        '
        Me.CheckIEHist.AutoSize = True
        Me.CheckIEHist.Checked = True
        Me.CheckIEHist.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckIEHist.Location = New System.Drawing.Point(242, 32)
        Me.CheckIEHist.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckIEHist.Name = "CheckIEHist"
        Me.CheckIEHist.Size = New System.Drawing.Size(15, 14)
        Me.CheckIEHist.TabIndex = 13
        Me.CheckIEHist.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DimGray
        Me.Panel2.Location = New System.Drawing.Point(5, 33)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(650, 2)
        Me.Panel2.TabIndex = 44
        '
        'GroupModule
        '
        Me.GroupModule.Controls.Add(Me.CheckAdobe)
        Me.GroupModule.Controls.Add(Me.CheckMonitor)
        Me.GroupModule.Controls.Add(Me.CheckOffice)
        Me.GroupModule.Controls.Add(Me.CheckTune)
        Me.GroupModule.Location = New System.Drawing.Point(7, 286)
        Me.GroupModule.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupModule.Name = "GroupModule"
        Me.GroupModule.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupModule.Size = New System.Drawing.Size(220, 101)
        Me.GroupModule.TabIndex = 20
        Me.GroupModule.TabStop = False
        Me.GroupModule.Text = "Selnerelモジュールの動作"
        '
        'CheckAdobe
        '
        Me.CheckAdobe.AutoSize = True
        Me.CheckAdobe.Checked = True
        Me.CheckAdobe.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckAdobe.Location = New System.Drawing.Point(6, 76)
        Me.CheckAdobe.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckAdobe.Name = "CheckAdobe"
        Me.CheckAdobe.Size = New System.Drawing.Size(119, 22)
        Me.CheckAdobe.TabIndex = 14
        Me.CheckAdobe.Text = "Adobe CSの修復"
        Me.CheckAdobe.UseVisualStyleBackColor = True
        '
        'CheckMonitor
        '
        Me.CheckMonitor.AutoSize = True
        Me.CheckMonitor.Checked = True
        Me.CheckMonitor.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckMonitor.Location = New System.Drawing.Point(6, 37)
        Me.CheckMonitor.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckMonitor.Name = "CheckMonitor"
        Me.CheckMonitor.Size = New System.Drawing.Size(111, 22)
        Me.CheckMonitor.TabIndex = 14
        Me.CheckMonitor.Text = "CPU優先度制御"
        Me.CheckMonitor.UseVisualStyleBackColor = True
        '
        'CheckOffice
        '
        Me.CheckOffice.AutoSize = True
        Me.CheckOffice.Checked = True
        Me.CheckOffice.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckOffice.Location = New System.Drawing.Point(6, 56)
        Me.CheckOffice.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckOffice.Name = "CheckOffice"
        Me.CheckOffice.Size = New System.Drawing.Size(153, 22)
        Me.CheckOffice.TabIndex = 13
        Me.CheckOffice.Text = "Microsoft Officeの修復"
        Me.CheckOffice.UseVisualStyleBackColor = True
        '
        'CheckTune
        '
        Me.CheckTune.AutoSize = True
        Me.CheckTune.Checked = True
        Me.CheckTune.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckTune.Location = New System.Drawing.Point(6, 18)
        Me.CheckTune.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckTune.Name = "CheckTune"
        Me.CheckTune.Size = New System.Drawing.Size(123, 22)
        Me.CheckTune.TabIndex = 13
        Me.CheckTune.Text = "高速安定化の実行"
        Me.CheckTune.UseVisualStyleBackColor = True
        '
        'GroupService
        '
        Me.GroupService.Controls.Add(Me.CheckWebClient)
        Me.GroupService.Controls.Add(Me.CheckWinDef)
        Me.GroupService.Controls.Add(Me.CheckWinSearch)
        Me.GroupService.Controls.Add(Me.CheckIP)
        Me.GroupService.Controls.Add(Me.CheckHomeP)
        Me.GroupService.Controls.Add(Me.CheckHomeL)
        Me.GroupService.Controls.Add(Me.CheckPeer3)
        Me.GroupService.Controls.Add(Me.CheckPeer2)
        Me.GroupService.Controls.Add(Me.CheckPeer1)
        Me.GroupService.Controls.Add(Me.CheckWMP)
        Me.GroupService.Controls.Add(Me.CheckReal)
        Me.GroupService.Controls.Add(Me.CheckQuick)
        Me.GroupService.Controls.Add(Me.CheckiTune)
        Me.GroupService.Location = New System.Drawing.Point(234, 133)
        Me.GroupService.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupService.Name = "GroupService"
        Me.GroupService.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupService.Size = New System.Drawing.Size(421, 254)
        Me.GroupService.TabIndex = 18
        Me.GroupService.TabStop = False
        Me.GroupService.Text = "動作遅延の原因になるサービスの停止"
        '
        'CheckWebClient
        '
        Me.CheckWebClient.AutoSize = True
        Me.CheckWebClient.Checked = True
        Me.CheckWebClient.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckWebClient.Location = New System.Drawing.Point(214, 46)
        Me.CheckWebClient.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckWebClient.Name = "CheckWebClient"
        Me.CheckWebClient.Size = New System.Drawing.Size(89, 22)
        Me.CheckWebClient.TabIndex = 20
        Me.CheckWebClient.Text = "Web Client"
        Me.CheckWebClient.UseVisualStyleBackColor = True
        '
        'CheckWinDef
        '
        Me.CheckWinDef.AutoSize = True
        Me.CheckWinDef.Checked = True
        Me.CheckWinDef.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckWinDef.Location = New System.Drawing.Point(214, 25)
        Me.CheckWinDef.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckWinDef.Name = "CheckWinDef"
        Me.CheckWinDef.Size = New System.Drawing.Size(136, 22)
        Me.CheckWinDef.TabIndex = 19
        Me.CheckWinDef.Text = "Windows Defender"
        Me.CheckWinDef.UseVisualStyleBackColor = True
        '
        'CheckWinSearch
        '
        Me.CheckWinSearch.AutoSize = True
        Me.CheckWinSearch.Checked = True
        Me.CheckWinSearch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckWinSearch.Location = New System.Drawing.Point(6, 89)
        Me.CheckWinSearch.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckWinSearch.Name = "CheckWinSearch"
        Me.CheckWinSearch.Size = New System.Drawing.Size(123, 22)
        Me.CheckWinSearch.TabIndex = 18
        Me.CheckWinSearch.Text = "Windows Search"
        Me.CheckWinSearch.UseVisualStyleBackColor = True
        '
        'CheckIP
        '
        Me.CheckIP.AutoSize = True
        Me.CheckIP.Checked = True
        Me.CheckIP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckIP.Location = New System.Drawing.Point(6, 208)
        Me.CheckIP.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckIP.Name = "CheckIP"
        Me.CheckIP.Size = New System.Drawing.Size(77, 22)
        Me.CheckIP.TabIndex = 17
        Me.CheckIP.Text = "IPHelper"
        Me.CheckIP.UseVisualStyleBackColor = True
        '
        'CheckHomeP
        '
        Me.CheckHomeP.AutoSize = True
        Me.CheckHomeP.Checked = True
        Me.CheckHomeP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckHomeP.Location = New System.Drawing.Point(6, 189)
        Me.CheckHomeP.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckHomeP.Name = "CheckHomeP"
        Me.CheckHomeP.Size = New System.Drawing.Size(149, 22)
        Me.CheckHomeP.TabIndex = 16
        Me.CheckHomeP.Text = "HomeGroup Provider"
        Me.CheckHomeP.UseVisualStyleBackColor = True
        '
        'CheckHomeL
        '
        Me.CheckHomeL.AutoSize = True
        Me.CheckHomeL.Checked = True
        Me.CheckHomeL.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckHomeL.Location = New System.Drawing.Point(6, 169)
        Me.CheckHomeL.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckHomeL.Name = "CheckHomeL"
        Me.CheckHomeL.Size = New System.Drawing.Size(141, 22)
        Me.CheckHomeL.TabIndex = 15
        Me.CheckHomeL.Text = "HomeGroup Listner"
        Me.CheckHomeL.UseVisualStyleBackColor = True
        '
        'CheckPeer3
        '
        Me.CheckPeer3.AutoSize = True
        Me.CheckPeer3.Checked = True
        Me.CheckPeer3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckPeer3.Location = New System.Drawing.Point(6, 150)
        Me.CheckPeer3.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckPeer3.Name = "CheckPeer3"
        Me.CheckPeer3.Size = New System.Drawing.Size(227, 22)
        Me.CheckPeer3.TabIndex = 14
        Me.CheckPeer3.Text = "Peer Networking Identify Manager"
        Me.CheckPeer3.UseVisualStyleBackColor = True
        '
        'CheckPeer2
        '
        Me.CheckPeer2.AutoSize = True
        Me.CheckPeer2.Checked = True
        Me.CheckPeer2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckPeer2.Location = New System.Drawing.Point(6, 131)
        Me.CheckPeer2.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckPeer2.Name = "CheckPeer2"
        Me.CheckPeer2.Size = New System.Drawing.Size(180, 22)
        Me.CheckPeer2.TabIndex = 13
        Me.CheckPeer2.Text = "Peer Networking Grouping"
        Me.CheckPeer2.UseVisualStyleBackColor = True
        '
        'CheckPeer1
        '
        Me.CheckPeer1.AutoSize = True
        Me.CheckPeer1.Checked = True
        Me.CheckPeer1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckPeer1.Location = New System.Drawing.Point(6, 112)
        Me.CheckPeer1.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckPeer1.Name = "CheckPeer1"
        Me.CheckPeer1.Size = New System.Drawing.Size(207, 22)
        Me.CheckPeer1.TabIndex = 12
        Me.CheckPeer1.Text = "Peer Name Resolution Protocol"
        Me.CheckPeer1.UseVisualStyleBackColor = True
        '
        'CheckWMP
        '
        Me.CheckWMP.AutoSize = True
        Me.CheckWMP.Checked = True
        Me.CheckWMP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckWMP.Location = New System.Drawing.Point(6, 67)
        Me.CheckWMP.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckWMP.Name = "CheckWMP"
        Me.CheckWMP.Size = New System.Drawing.Size(191, 22)
        Me.CheckWMP.TabIndex = 11
        Me.CheckWMP.Text = "WMA　　　 (動画再生用常駐)"
        Me.CheckWMP.UseVisualStyleBackColor = True
        '
        'CheckReal
        '
        Me.CheckReal.AutoSize = True
        Me.CheckReal.Checked = True
        Me.CheckReal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckReal.Location = New System.Drawing.Point(214, 68)
        Me.CheckReal.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckReal.Name = "CheckReal"
        Me.CheckReal.Size = New System.Drawing.Size(190, 22)
        Me.CheckReal.TabIndex = 10
        Me.CheckReal.Text = "RealPlayer  (動画再生用常駐)"
        Me.CheckReal.UseVisualStyleBackColor = True
        Me.CheckReal.Visible = False
        '
        'CheckQuick
        '
        Me.CheckQuick.AutoSize = True
        Me.CheckQuick.Checked = True
        Me.CheckQuick.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckQuick.Location = New System.Drawing.Point(6, 46)
        Me.CheckQuick.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckQuick.Name = "CheckQuick"
        Me.CheckQuick.Size = New System.Drawing.Size(191, 22)
        Me.CheckQuick.TabIndex = 9
        Me.CheckQuick.Text = "QuickTime  (動画再生用常駐)"
        Me.CheckQuick.UseVisualStyleBackColor = True
        '
        'CheckiTune
        '
        Me.CheckiTune.AutoSize = True
        Me.CheckiTune.Checked = True
        Me.CheckiTune.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckiTune.Location = New System.Drawing.Point(6, 25)
        Me.CheckiTune.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckiTune.Name = "CheckiTune"
        Me.CheckiTune.Size = New System.Drawing.Size(198, 22)
        Me.CheckiTune.TabIndex = 8
        Me.CheckiTune.Text = "Bonjour　　(Apple製品用常駐)"
        Me.CheckiTune.UseVisualStyleBackColor = True
        '
        'GroupClean
        '
        Me.GroupClean.Controls.Add(Me.CheckOptDrive)
        Me.GroupClean.Controls.Add(Me.CheckPrinter)
        Me.GroupClean.Controls.Add(Me.CheckFile)
        Me.GroupClean.Controls.Add(Me.CheckReg)
        Me.GroupClean.Location = New System.Drawing.Point(7, 38)
        Me.GroupClean.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupClean.Name = "GroupClean"
        Me.GroupClean.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupClean.Size = New System.Drawing.Size(220, 95)
        Me.GroupClean.TabIndex = 17
        Me.GroupClean.TabStop = False
        Me.GroupClean.Text = "不要データのクリーニング"
        '
        'CheckOptDrive
        '
        Me.CheckOptDrive.AutoSize = True
        Me.CheckOptDrive.Checked = True
        Me.CheckOptDrive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckOptDrive.Location = New System.Drawing.Point(6, 69)
        Me.CheckOptDrive.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckOptDrive.Name = "CheckOptDrive"
        Me.CheckOptDrive.Size = New System.Drawing.Size(171, 22)
        Me.CheckOptDrive.TabIndex = 7
        Me.CheckOptDrive.Text = "光学ドライブへの書き込み"
        Me.CheckOptDrive.UseVisualStyleBackColor = True
        '
        'CheckPrinter
        '
        Me.CheckPrinter.AutoSize = True
        Me.CheckPrinter.Checked = True
        Me.CheckPrinter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckPrinter.Location = New System.Drawing.Point(6, 50)
        Me.CheckPrinter.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckPrinter.Name = "CheckPrinter"
        Me.CheckPrinter.Size = New System.Drawing.Size(147, 22)
        Me.CheckPrinter.TabIndex = 6
        Me.CheckPrinter.Text = "不要なプリンタジョブ"
        Me.CheckPrinter.UseVisualStyleBackColor = True
        '
        'CheckFile
        '
        Me.CheckFile.AutoSize = True
        Me.CheckFile.Checked = True
        Me.CheckFile.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckFile.Location = New System.Drawing.Point(6, 32)
        Me.CheckFile.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckFile.Name = "CheckFile"
        Me.CheckFile.Size = New System.Drawing.Size(135, 22)
        Me.CheckFile.TabIndex = 5
        Me.CheckFile.Text = "不要な一時ファイル"
        Me.CheckFile.UseVisualStyleBackColor = True
        '
        'CheckReg
        '
        Me.CheckReg.AutoSize = True
        Me.CheckReg.Checked = True
        Me.CheckReg.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckReg.Location = New System.Drawing.Point(6, 14)
        Me.CheckReg.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckReg.Name = "CheckReg"
        Me.CheckReg.Size = New System.Drawing.Size(147, 22)
        Me.CheckReg.TabIndex = 4
        Me.CheckReg.Text = "不要なレジストリキー"
        Me.CheckReg.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackgroundImage = My.Resources.Resources.speedupSW
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.ForeColor = System.Drawing.Color.White
    End Sub

End Class
