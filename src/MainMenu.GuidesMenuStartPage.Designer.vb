Partial Public Class MainMenu
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeGuidesMenuAndStartPage()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainMenu))
        '
        'appLic1
        '
        Me.appLic1.BackColor = System.Drawing.Color.DarkGray
        Me.appLic1.Location = New System.Drawing.Point(177, 186)
        Me.appLic1.Name = "appLic1"
        Me.appLic1.Size = New System.Drawing.Size(84, 25)
        Me.appLic1.TabIndex = 253
        Me.appLic1.Text = "決定"
        Me.appLic1.UseVisualStyleBackColor = False
        '
        'InstPower
        '
        Me.InstPower.BackColor = System.Drawing.Color.White
        Me.InstPower.Controls.Add(Me.Panel9)
        Me.InstPower.Controls.Add(Me.Button47)
        Me.InstPower.Controls.Add(Me.Label72)
        Me.InstPower.Controls.Add(Me.Label88)
        Me.InstPower.Controls.Add(Me.Panel13)
        Me.InstPower.Controls.Add(Me.Button48)
        Me.InstPower.Controls.Add(Me.Label89)
        Me.InstPower.Controls.Add(Me.Panel8)
        Me.InstPower.Controls.Add(Me.Label66)
        Me.InstPower.Location = New System.Drawing.Point(255, 653)
        Me.InstPower.Name = "InstPower"
        Me.InstPower.Size = New System.Drawing.Size(62, 46)
        Me.InstPower.TabIndex = 173
        Me.InstPower.Visible = False
        '
        'Panel9
        '
        Me.Panel9.BackgroundImage = My.Resources.Resources.電源素材01
        Me.Panel9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel9.Location = New System.Drawing.Point(3, 3)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(185, 180)
        Me.Panel9.TabIndex = 161
        '
        'Button47
        '
        Me.Button47.BackgroundImage = My.Resources.Resources.deleteSW
        Me.Button47.FlatAppearance.BorderSize = 0
        Me.Button47.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button47.Location = New System.Drawing.Point(527, 359)
        Me.Button47.Margin = New System.Windows.Forms.Padding(0)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(28, 28)
        Me.Button47.TabIndex = 186
        Me.Button47.UseVisualStyleBackColor = True
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label72.Location = New System.Drawing.Point(203, 281)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(321, 60)
        Me.Label72.TabIndex = 168
        Me.Label72.Text = "①・③では「常にオン」「高パフォーマンス」などの" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "バッテリー動作時でもパフォーマンスが" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "低下しない設定を選んでください。"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label88.Location = New System.Drawing.Point(480, 364)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(48, 20)
        Me.Label88.TabIndex = 187
        Me.Label88.Text = "続いて"
        '
        'Panel13
        '
        Me.Panel13.BackgroundImage = My.Resources.Resources.電源素材03
        Me.Panel13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel13.Location = New System.Drawing.Point(3, 184)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(196, 207)
        Me.Panel13.TabIndex = 163
        '
        'Button48
        '
        Me.Button48.BackgroundImage = My.Resources.Resources.winSW
        Me.Button48.FlatAppearance.BorderSize = 0
        Me.Button48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button48.Location = New System.Drawing.Point(437, 360)
        Me.Button48.Margin = New System.Windows.Forms.Padding(0)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(28, 28)
        Me.Button48.TabIndex = 184
        Me.Button48.UseVisualStyleBackColor = True
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label89.Location = New System.Drawing.Point(396, 365)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(35, 20)
        Me.Label89.TabIndex = 185
        Me.Label89.Text = "戻る"
        '
        'Panel8
        '
        Me.Panel8.BackgroundImage = My.Resources.Resources.電源素材02
        Me.Panel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel8.Location = New System.Drawing.Point(194, 3)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(283, 179)
        Me.Panel8.TabIndex = 162
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Red
        Me.Label66.Location = New System.Drawing.Point(205, 189)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(243, 92)
        Me.Label66.TabIndex = 164
        Me.Label66.Text = "Windows XP: 　 ①→②" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Windows Vista: ③" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Windows 7: 　　③" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Windows 8: 　　③→④→⑤→⑥"
        '
        'InstUAC
        '
        Me.InstUAC.BackColor = System.Drawing.Color.White
        Me.InstUAC.Controls.Add(Me.Button45)
        Me.InstUAC.Controls.Add(Me.Label67)
        Me.InstUAC.Controls.Add(Me.Label86)
        Me.InstUAC.Controls.Add(Me.Label13)
        Me.InstUAC.Controls.Add(Me.Button46)
        Me.InstUAC.Controls.Add(Me.Panel3)
        Me.InstUAC.Controls.Add(Me.Label87)
        Me.InstUAC.Controls.Add(Me.Panel5)
        Me.InstUAC.Location = New System.Drawing.Point(187, 653)
        Me.InstUAC.Name = "InstUAC"
        Me.InstUAC.Size = New System.Drawing.Size(62, 46)
        Me.InstUAC.TabIndex = 172
        Me.InstUAC.Visible = False
        '
        'Button45
        '
        Me.Button45.BackgroundImage = My.Resources.Resources.deleteSW
        Me.Button45.FlatAppearance.BorderSize = 0
        Me.Button45.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button45.Location = New System.Drawing.Point(525, 360)
        Me.Button45.Margin = New System.Windows.Forms.Padding(0)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(28, 28)
        Me.Button45.TabIndex = 182
        Me.Button45.UseVisualStyleBackColor = True
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Red
        Me.Label67.Location = New System.Drawing.Point(12, 273)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(184, 60)
        Me.Label67.TabIndex = 163
        Me.Label67.Text = "Windows Vista: ①→②→③" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Windows 7: 　　②→③" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Windows 8: 　　②→③"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label86.Location = New System.Drawing.Point(478, 365)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(48, 20)
        Me.Label86.TabIndex = 183
        Me.Label86.Text = "続いて"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(1, 366)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(262, 20)
        Me.Label13.TabIndex = 160
        Me.Label13.Text = "Windows再起動後にUACが無効化されます"
        '
        'Button46
        '
        Me.Button46.BackgroundImage = My.Resources.Resources.winSW
        Me.Button46.FlatAppearance.BorderSize = 0
        Me.Button46.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button46.Location = New System.Drawing.Point(435, 361)
        Me.Button46.Margin = New System.Windows.Forms.Padding(0)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(28, 28)
        Me.Button46.TabIndex = 180
        Me.Button46.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = My.Resources.Resources.UAC素材02
        Me.Panel3.Location = New System.Drawing.Point(269, 147)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(288, 212)
        Me.Panel3.TabIndex = 162
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label87.Location = New System.Drawing.Point(394, 366)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(35, 20)
        Me.Label87.TabIndex = 181
        Me.Label87.Text = "戻る"
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = My.Resources.Resources.UAC素材01
        Me.Panel5.Location = New System.Drawing.Point(3, 9)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(413, 261)
        Me.Panel5.TabIndex = 161
        '
        'InstPrinter
        '
        Me.InstPrinter.BackColor = System.Drawing.Color.White
        Me.InstPrinter.Controls.Add(Me.Button43)
        Me.InstPrinter.Controls.Add(Me.Label71)
        Me.InstPrinter.Controls.Add(Me.Label84)
        Me.InstPrinter.Controls.Add(Me.Label70)
        Me.InstPrinter.Controls.Add(Me.Button44)
        Me.InstPrinter.Controls.Add(Me.Label69)
        Me.InstPrinter.Controls.Add(Me.Label85)
        Me.InstPrinter.Controls.Add(Me.Label68)
        Me.InstPrinter.Controls.Add(Me.Panel6)
        Me.InstPrinter.Controls.Add(Me.Panel7)
        Me.InstPrinter.Controls.Add(Me.Label65)
        Me.InstPrinter.Location = New System.Drawing.Point(127, 652)
        Me.InstPrinter.Name = "InstPrinter"
        Me.InstPrinter.Size = New System.Drawing.Size(57, 47)
        Me.InstPrinter.TabIndex = 172
        Me.InstPrinter.Visible = False
        '
        'Button43
        '
        Me.Button43.BackgroundImage = My.Resources.Resources.deleteSW
        Me.Button43.FlatAppearance.BorderSize = 0
        Me.Button43.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button43.Location = New System.Drawing.Point(527, 360)
        Me.Button43.Margin = New System.Windows.Forms.Padding(0)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(28, 28)
        Me.Button43.TabIndex = 178
        Me.Button43.UseVisualStyleBackColor = True
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label71.Location = New System.Drawing.Point(263, 238)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(204, 40)
        Me.Label71.TabIndex = 167
        Me.Label71.Text = "プルダウンしたメニューの中から" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "デバイスの削除を選択します。"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label84.Location = New System.Drawing.Point(480, 365)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(48, 20)
        Me.Label84.TabIndex = 179
        Me.Label84.Text = "続いて"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label70.Location = New System.Drawing.Point(169, 92)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(256, 60)
        Me.Label70.TabIndex = 166
        Me.Label70.Text = "表示されているプリンタ一覧から、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "現在は使用していないプリンタを選択して" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "右クリックしてください。"
        '
        'Button44
        '
        Me.Button44.BackgroundImage = My.Resources.Resources.winSW
        Me.Button44.FlatAppearance.BorderSize = 0
        Me.Button44.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button44.Location = New System.Drawing.Point(437, 361)
        Me.Button44.Margin = New System.Windows.Forms.Padding(0)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(28, 28)
        Me.Button44.TabIndex = 176
        Me.Button44.UseVisualStyleBackColor = True
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("メイリオ", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Red
        Me.Label69.Location = New System.Drawing.Point(240, 212)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(31, 28)
        Me.Label69.TabIndex = 165
        Me.Label69.Text = "②"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label85.Location = New System.Drawing.Point(396, 366)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(35, 20)
        Me.Label85.TabIndex = 177
        Me.Label85.Text = "戻る"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("メイリオ", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Red
        Me.Label68.Location = New System.Drawing.Point(143, 69)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(31, 28)
        Me.Label68.TabIndex = 164
        Me.Label68.Text = "①"
        '
        'Panel6
        '
        Me.Panel6.BackgroundImage = My.Resources.Resources.プリンタ素材02
        Me.Panel6.Location = New System.Drawing.Point(16, 207)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(218, 179)
        Me.Panel6.TabIndex = 162
        '
        'Panel7
        '
        Me.Panel7.BackgroundImage = My.Resources.Resources.プリンタ素材01
        Me.Panel7.Location = New System.Drawing.Point(16, 69)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(121, 136)
        Me.Panel7.TabIndex = 161
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label65.Location = New System.Drawing.Point(12, 19)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(453, 40)
        Me.Label65.TabIndex = 160
        Me.Label65.Text = "接続されていないカメラやスキャナがプリンタ設定の一覧に存在する場合、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（特にAdobeソフト" & _
            "ウエア）の起動速度が極端に遅くなる場合があります。"
        '
        'InstIME
        '
        Me.InstIME.BackColor = System.Drawing.Color.White
        Me.InstIME.Controls.Add(Me.Button42)
        Me.InstIME.Controls.Add(Me.Label83)
        Me.InstIME.Controls.Add(Me.Button41)
        Me.InstIME.Controls.Add(Me.Panel4)
        Me.InstIME.Controls.Add(Me.Label82)
        Me.InstIME.Controls.Add(Me.Label64)
        Me.InstIME.Location = New System.Drawing.Point(59, 651)
        Me.InstIME.Name = "InstIME"
        Me.InstIME.Size = New System.Drawing.Size(62, 48)
        Me.InstIME.TabIndex = 171
        Me.InstIME.Visible = False
        '
        'Button42
        '
        Me.Button42.BackgroundImage = My.Resources.Resources.deleteSW
        Me.Button42.FlatAppearance.BorderSize = 0
        Me.Button42.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button42.Location = New System.Drawing.Point(525, 361)
        Me.Button42.Margin = New System.Windows.Forms.Padding(0)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(28, 28)
        Me.Button42.TabIndex = 174
        Me.Button42.UseVisualStyleBackColor = True
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label83.Location = New System.Drawing.Point(478, 366)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(48, 20)
        Me.Label83.TabIndex = 175
        Me.Label83.Text = "続いて"
        '
        'Button41
        '
        Me.Button41.BackgroundImage = My.Resources.Resources.winSW
        Me.Button41.FlatAppearance.BorderSize = 0
        Me.Button41.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button41.Location = New System.Drawing.Point(435, 362)
        Me.Button41.Margin = New System.Windows.Forms.Padding(0)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(28, 28)
        Me.Button41.TabIndex = 172
        Me.Button41.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = My.Resources.Resources.IME素材
        Me.Panel4.Location = New System.Drawing.Point(16, 127)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(397, 234)
        Me.Panel4.TabIndex = 161
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label82.Location = New System.Drawing.Point(394, 367)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(35, 20)
        Me.Label82.TabIndex = 173
        Me.Label82.Text = "戻る"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label64.Location = New System.Drawing.Point(12, 19)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(546, 80)
        Me.Label64.TabIndex = 160
        Me.Label64.Text = "WindowsXPにOffice2007をインストールするとIME2007が導入されますが" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "XPでは十分な漢字置換速度が出ない為、" & _
            "IME2002に戻すことでよりスムーズな" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "文字入力ができるようになります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "既定の言語を【IME Sta" & _
            "ndard 2002 Ver8.1】に変更し、Windowsを再起動してください。"
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.MenuItemLicence2, Me.MenuItemPCInfo, Me.MenuItemVersion, Me.BrowserProtectBToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1488, 26)
        Me.MenuStrip.TabIndex = 2
        Me.MenuStrip.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemTools, Me.MenuItemTune, Me.MenuItemStartup, Me.MenuItemUninstall, Me.MenuItemCPU, Me.MenuItemWindows, Me.MenuItemSecure, Me.MenuItemProtect, Me.MenuItemPurchase, Me.MenuItemLicense, Me.MenuItemRollback, Me.MenuItemReport})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.ShortcutKeyDisplayString = "T"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(74, 22)
        Me.ToolStripMenuItem1.Text = "ツール(&T)"
        '
        'MenuItemTools
        '
        Me.MenuItemTools.Image = My.Resources.Resources.infoBS
        Me.MenuItemTools.Name = "MenuItemTools"
        Me.MenuItemTools.ShortcutKeyDisplayString = "D"
        Me.MenuItemTools.Size = New System.Drawing.Size(268, 22)
        Me.MenuItemTools.Text = "ツールの説明(&D)"
        '
        'MenuItemTune
        '
        Me.MenuItemTune.Image = My.Resources.Resources.tuneSW
        Me.MenuItemTune.Name = "MenuItemTune"
        Me.MenuItemTune.ShortcutKeyDisplayString = "T"
        Me.MenuItemTune.Size = New System.Drawing.Size(268, 22)
        Me.MenuItemTune.Text = "チューニング設定(&T)"
        '
        'MenuItemStartup
        '
        Me.MenuItemStartup.Image = My.Resources.Resources.startupSW
        Me.MenuItemStartup.Name = "MenuItemStartup"
        Me.MenuItemStartup.ShortcutKeyDisplayString = "S"
        Me.MenuItemStartup.Size = New System.Drawing.Size(268, 22)
        Me.MenuItemStartup.Text = "スタートアップ設定(&S)"
        '
        'MenuItemUninstall
        '
        Me.MenuItemUninstall.Image = My.Resources.Resources.uninstallSW
        Me.MenuItemUninstall.Name = "MenuItemUninstall"
        Me.MenuItemUninstall.ShortcutKeyDisplayString = "U"
        Me.MenuItemUninstall.Size = New System.Drawing.Size(268, 22)
        Me.MenuItemUninstall.Text = "アンインストール支援(&U)"
        '
        'MenuItemCPU
        '
        Me.MenuItemCPU.Image = My.Resources.Resources.cpuSW
        Me.MenuItemCPU.Name = "MenuItemCPU"
        Me.MenuItemCPU.ShortcutKeyDisplayString = "C"
        Me.MenuItemCPU.Size = New System.Drawing.Size(268, 22)
        Me.MenuItemCPU.Text = "CPU優先度最適化(&C)"
        '
        'MenuItemWindows
        '
        Me.MenuItemWindows.Image = My.Resources.Resources.winSW
        Me.MenuItemWindows.Name = "MenuItemWindows"
        Me.MenuItemWindows.ShortcutKeyDisplayString = "W"
        Me.MenuItemWindows.Size = New System.Drawing.Size(268, 22)
        Me.MenuItemWindows.Text = "Windows設定最適化(&W)"
        '
        'MenuItemSecure
        '
        Me.MenuItemSecure.Image = My.Resources.Resources.deleteSW
        Me.MenuItemSecure.Name = "MenuItemSecure"
        Me.MenuItemSecure.ShortcutKeyDisplayString = "Q"
        Me.MenuItemSecure.Size = New System.Drawing.Size(268, 22)
        Me.MenuItemSecure.Text = "セキュリティソフト干渉解決(&Q)"
        '
        'MenuItemProtect
        '
        Me.MenuItemProtect.Image = My.Resources.Resources.protect41
        Me.MenuItemProtect.Name = "MenuItemProtect"
        Me.MenuItemProtect.ShortcutKeyDisplayString = "N"
        Me.MenuItemProtect.Size = New System.Drawing.Size(268, 22)
        Me.MenuItemProtect.Text = "プロテクト機構(&N)"
        '
        'MenuItemPurchase
        '
        Me.MenuItemPurchase.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.MenuItemPurchase.Image = My.Resources.Resources._10647728_702560626502601_1170199561_n
        Me.MenuItemPurchase.Name = "MenuItemPurchase"
        Me.MenuItemPurchase.ShortcutKeyDisplayString = "P"
        Me.MenuItemPurchase.Size = New System.Drawing.Size(268, 22)
        Me.MenuItemPurchase.Text = "ライセンス購入(&P)"
        Me.MenuItemPurchase.Visible = False
        '
        'MenuItemLicense
        '
        Me.MenuItemLicense.Image = My.Resources.Resources.licenseSW
        Me.MenuItemLicense.Name = "MenuItemLicense"
        Me.MenuItemLicense.ShortcutKeyDisplayString = "L"
        Me.MenuItemLicense.Size = New System.Drawing.Size(268, 22)
        Me.MenuItemLicense.Text = "ライセンス管理（&L）"
        '
        'MenuItemRollback
        '
        Me.MenuItemRollback.Image = My.Resources.Resources.roolbackSW
        Me.MenuItemRollback.Name = "MenuItemRollback"
        Me.MenuItemRollback.ShortcutKeyDisplayString = "R"
        Me.MenuItemRollback.Size = New System.Drawing.Size(268, 22)
        Me.MenuItemRollback.Text = "ロールバック(&R)"
        '
        'MenuItemReport
        '
        Me.MenuItemReport.Image = My.Resources.Resources.mailSW
        Me.MenuItemReport.Name = "MenuItemReport"
        Me.MenuItemReport.ShortcutKeyDisplayString = "B"
        Me.MenuItemReport.Size = New System.Drawing.Size(268, 22)
        Me.MenuItemReport.Text = "バグ報告・改善要望(B)"
        '
        'MenuItemLicence2
        '
        Me.MenuItemLicence2.Name = "MenuItemLicence2"
        Me.MenuItemLicence2.Size = New System.Drawing.Size(121, 22)
        Me.MenuItemLicence2.Text = "ライセンス情報(&L)"
        '
        'MenuItemPCInfo
        '
        Me.MenuItemPCInfo.Name = "MenuItemPCInfo"
        Me.MenuItemPCInfo.Size = New System.Drawing.Size(76, 22)
        Me.MenuItemPCInfo.Text = "PC情報(&P)"
        '
        'MenuItemVersion
        '
        Me.MenuItemVersion.Name = "MenuItemVersion"
        Me.MenuItemVersion.ShortcutKeyDisplayString = "V"
        Me.MenuItemVersion.Size = New System.Drawing.Size(98, 22)
        Me.MenuItemVersion.Text = "バージョン(&V)"
        '
        'BrowserProtectBToolStripMenuItem
        '
        Me.BrowserProtectBToolStripMenuItem.Name = "BrowserProtectBToolStripMenuItem"
        Me.BrowserProtectBToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.BrowserProtectBToolStripMenuItem.Text = "BrowserProtect(&B)"
        Me.BrowserProtectBToolStripMenuItem.Visible = False
        '
        'Study
        '
        Me.Study.BackColor = System.Drawing.Color.White
        Me.Study.Controls.Add(Me.StudyImage)
        Me.Study.Controls.Add(Me.PanelStudy)
        Me.Study.Controls.Add(Me.GroupStudy2)
        Me.Study.Controls.Add(Me.GroupStudy1)
        Me.Study.Location = New System.Drawing.Point(742, 468)
        Me.Study.Name = "Study"
        Me.Study.Size = New System.Drawing.Size(668, 474)
        Me.Study.TabIndex = 0
        '
        'StudyImage
        '
        Me.StudyImage.BackgroundImage = My.Resources.Resources._1558815_570071553084843_1228781935_n
        Me.StudyImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StudyImage.Location = New System.Drawing.Point(0, 232)
        Me.StudyImage.Name = "StudyImage"
        Me.StudyImage.Size = New System.Drawing.Size(668, 241)
        Me.StudyImage.TabIndex = 55
        '
        'PanelStudy
        '
        Me.PanelStudy.BackColor = System.Drawing.Color.Black
        Me.PanelStudy.Controls.Add(Me.Label112)
        Me.PanelStudy.Controls.Add(Me.StudyTitle)
        Me.PanelStudy.Location = New System.Drawing.Point(0, 0)
        Me.PanelStudy.Name = "PanelStudy"
        Me.PanelStudy.Size = New System.Drawing.Size(674, 40)
        Me.PanelStudy.TabIndex = 5
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.Red
        Me.Label112.Location = New System.Drawing.Point(6, 11)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(42, 24)
        Me.Label112.TabIndex = 15
        Me.Label112.Text = "注意"
        '
        'StudyTitle
        '
        Me.StudyTitle.AutoSize = True
        Me.StudyTitle.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StudyTitle.ForeColor = System.Drawing.Color.White
        Me.StudyTitle.Location = New System.Drawing.Point(44, 11)
        Me.StudyTitle.Name = "StudyTitle"
        Me.StudyTitle.Size = New System.Drawing.Size(490, 23)
        Me.StudyTitle.TabIndex = 13
        Me.StudyTitle.Text = "ダウンロード済みのアップデートプログラムの更新を完了させて下さい"
        '
        'GroupStudy2
        '
        Me.GroupStudy2.Controls.Add(Me.Button37)
        Me.GroupStudy2.Controls.Add(Me.Panel16)
        Me.GroupStudy2.Controls.Add(Me.Panel1)
        Me.GroupStudy2.Controls.Add(Me.Button29)
        Me.GroupStudy2.Controls.Add(Me.Label101)
        Me.GroupStudy2.Controls.Add(Me.Label116)
        Me.GroupStudy2.Controls.Add(Me.Label113)
        Me.GroupStudy2.Controls.Add(Me.Label117)
        Me.GroupStudy2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupStudy2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupStudy2.ForeColor = System.Drawing.Color.Red
        Me.GroupStudy2.Location = New System.Drawing.Point(0, 48)
        Me.GroupStudy2.Name = "GroupStudy2"
        Me.GroupStudy2.Size = New System.Drawing.Size(671, 188)
        Me.GroupStudy2.TabIndex = 258
        Me.GroupStudy2.TabStop = False
        Me.GroupStudy2.Text = "重要なお知らせ"
        Me.GroupStudy2.Visible = False
        '
        'Button37
        '
        Me.Button37.BackColor = System.Drawing.Color.White
        Me.Button37.BackgroundImage = CType(resources.GetObject("Button37.BackgroundImage"), System.Drawing.Image)
        Me.Button37.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button37.FlatAppearance.BorderSize = 0
        Me.Button37.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button37.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button37.ForeColor = System.Drawing.Color.Black
        Me.Button37.Location = New System.Drawing.Point(490, 130)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(161, 26)
        Me.Button37.TabIndex = 254
        Me.Button37.Text = "アンインストール　　　　　"
        Me.Button37.UseVisualStyleBackColor = False
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.Black
        Me.Panel16.Location = New System.Drawing.Point(13, 157)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(640, 1)
        Me.Panel16.TabIndex = 262
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(13, 89)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(640, 1)
        Me.Panel1.TabIndex = 261
        '
        'Button29
        '
        Me.Button29.BackgroundImage = CType(resources.GetObject("Button29.BackgroundImage"), System.Drawing.Image)
        Me.Button29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button29.FlatAppearance.BorderSize = 0
        Me.Button29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button29.Location = New System.Drawing.Point(608, 159)
        Me.Button29.Margin = New System.Windows.Forms.Padding(0)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(28, 28)
        Me.Button29.TabIndex = 260
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.Black
        Me.Label101.Location = New System.Drawing.Point(9, 161)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(555, 20)
        Me.Label101.TabIndex = 259
        Me.Label101.Text = "アンインストール完了後、右のアイコンをクリックしてソフトウエアの利用を開始して下さい"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label116.ForeColor = System.Drawing.Color.Black
        Me.Label116.Location = New System.Drawing.Point(8, 93)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(456, 60)
        Me.Label116.TabIndex = 257
        Me.Label116.Text = "下図の「A」および「B」の場所をチェックし、複数のセキュリティソフトが" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "見つかった場合は、一旦全て" & _
            "のセキュリティソフトをアンインストールし" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "改めて正規のセキュリティソフトをインストールしてください。"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.Black
        Me.Label113.Location = New System.Drawing.Point(9, 26)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(477, 20)
        Me.Label113.TabIndex = 256
        Me.Label113.Text = "複数のセキュリティ（アンチウイルス）ソフトをインストールしていませんか？"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.Red
        Me.Label117.Location = New System.Drawing.Point(9, 46)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(425, 40)
        Me.Label117.TabIndex = 17
        Me.Label117.Text = "複数のセキュリティソフトを導入していると相互に監視し合ってしまい" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PCのパフォーマンスが極端に悪くなって" & _
            "いる場合があります！"
        '
        'GroupStudy1
        '
        Me.GroupStudy1.BackColor = System.Drawing.Color.White
        Me.GroupStudy1.Controls.Add(Me.ButtonStudy)
        Me.GroupStudy1.Controls.Add(Me.LabelStudy2)
        Me.GroupStudy1.Controls.Add(Me.Label115)
        Me.GroupStudy1.Controls.Add(Me.Label114)
        Me.GroupStudy1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupStudy1.ForeColor = System.Drawing.Color.Red
        Me.GroupStudy1.Location = New System.Drawing.Point(-1, 48)
        Me.GroupStudy1.Name = "GroupStudy1"
        Me.GroupStudy1.Size = New System.Drawing.Size(672, 188)
        Me.GroupStudy1.TabIndex = 257
        Me.GroupStudy1.TabStop = False
        Me.GroupStudy1.Text = "重要なお知らせ　その１"
        '
        'ButtonStudy
        '
        Me.ButtonStudy.BackColor = System.Drawing.Color.White
        Me.ButtonStudy.BackgroundImage = CType(resources.GetObject("ButtonStudy.BackgroundImage"), System.Drawing.Image)
        Me.ButtonStudy.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonStudy.FlatAppearance.BorderSize = 0
        Me.ButtonStudy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonStudy.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonStudy.ForeColor = System.Drawing.Color.Black
        Me.ButtonStudy.Location = New System.Drawing.Point(536, 152)
        Me.ButtonStudy.Name = "ButtonStudy"
        Me.ButtonStudy.Size = New System.Drawing.Size(115, 26)
        Me.ButtonStudy.TabIndex = 254
        Me.ButtonStudy.Text = "次へ"
        Me.ButtonStudy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonStudy.UseVisualStyleBackColor = False
        '
        'LabelStudy2
        '
        Me.LabelStudy2.AutoSize = True
        Me.LabelStudy2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelStudy2.ForeColor = System.Drawing.Color.Black
        Me.LabelStudy2.Location = New System.Drawing.Point(10, 30)
        Me.LabelStudy2.Name = "LabelStudy2"
        Me.LabelStudy2.Size = New System.Drawing.Size(507, 46)
        Me.LabelStudy2.TabIndex = 256
        Me.LabelStudy2.Text = "Adobeソフト／Java環境／WindowsUpdateのアップデートプログラムを" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ダウンロード後、イ" & _
            "ンストールせずに放置していませんか？"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.Black
        Me.Label115.Location = New System.Drawing.Point(10, 113)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(540, 69)
        Me.Label115.TabIndex = 255
        Me.Label115.Text = "下図の「A」および「B」の場所にインストール待ちのアイコンが無いか確認し" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "有った場合はアイコンをクリックして更新インストールを完了させてから" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "右の▶▶ボタンをクリック" & _
            "してください"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.Red
        Me.Label114.Location = New System.Drawing.Point(10, 81)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(550, 23)
        Me.Label114.TabIndex = 17
        Me.Label114.Text = "アップデートのインストールを行わないと、十分な高速化効果が得られません！"
        '
        'FuncTab
        '
        Me.FuncTab.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.FuncTab.Controls.Add(Me.Func00)
        Me.FuncTab.Controls.Add(Me.Func01)
        Me.FuncTab.Controls.Add(Me.Func02)
        Me.FuncTab.Controls.Add(Me.Func03)
        Me.FuncTab.Controls.Add(Me.Func04)
        Me.FuncTab.Controls.Add(Me.Func05)
        Me.FuncTab.Controls.Add(Me.Func06)
        Me.FuncTab.Controls.Add(Me.Func07)
        Me.FuncTab.Controls.Add(Me.Func08)
        Me.FuncTab.Controls.Add(Me.Func09)
        Me.FuncTab.Controls.Add(Me.Func10)
        Me.FuncTab.Controls.Add(Me.Func11)
        Me.FuncTab.Controls.Add(Me.Func12)
        Me.FuncTab.Controls.Add(Me.TabPage1)
        Me.FuncTab.Controls.Add(Me.TabPageBP)
        Me.FuncTab.Controls.Add(Me.TabPagePurchase)
        Me.FuncTab.ItemSize = New System.Drawing.Size(5, 0)
        Me.FuncTab.Location = New System.Drawing.Point(61, 65)
        Me.FuncTab.Margin = New System.Windows.Forms.Padding(0)
        Me.FuncTab.Multiline = True
        Me.FuncTab.Name = "FuncTab"
        Me.FuncTab.Padding = New System.Drawing.Point(0, 0)
        Me.FuncTab.SelectedIndex = 0
        Me.FuncTab.ShowToolTips = True
        Me.FuncTab.Size = New System.Drawing.Size(674, 490)
        Me.FuncTab.TabIndex = 0
        '
        'Func00
        '
        Me.Func00.BackColor = System.Drawing.Color.White
        Me.Func00.Controls.Add(Me.Label7)
        Me.Func00.Controls.Add(Me.Navi02)
        Me.Func00.Controls.Add(Me.DisLic)
        Me.Func00.Controls.Add(Me.Panel12)
        Me.Func00.Controls.Add(Me.Dis7)
        Me.Func00.Controls.Add(Me.Dis6)
        Me.Func00.Controls.Add(Me.Dis5)
        Me.Func00.Controls.Add(Me.Dis4)
        Me.Func00.Controls.Add(Me.Dis3)
        Me.Func00.Controls.Add(Me.Dis2)
        Me.Func00.Controls.Add(Me.Dis1)
        Me.Func00.Controls.Add(Me.Label12)
        Me.Func00.Controls.Add(Me.Button15)
        Me.Func00.Controls.Add(Me.LabelMenu10)
        Me.Func00.Controls.Add(Me.Button14)
        Me.Func00.Controls.Add(Me.LabelMenu09)
        Me.Func00.Controls.Add(Me.Button13)
        Me.Func00.Controls.Add(Me.LabelMenu08)
        Me.Func00.Controls.Add(Me.Button12)
        Me.Func00.Controls.Add(Me.LabelMenu07)
        Me.Func00.Controls.Add(Me.Button11)
        Me.Func00.Controls.Add(Me.LabelMenu06)
        Me.Func00.Controls.Add(Me.Button10)
        Me.Func00.Controls.Add(Me.LabelMenu05)
        Me.Func00.Controls.Add(Me.Button9)
        Me.Func00.Controls.Add(Me.LabelMenu04)
        Me.Func00.Controls.Add(Me.Button8)
        Me.Func00.Controls.Add(Me.LabelMenu03)
        Me.Func00.Controls.Add(Me.Button7)
        Me.Func00.Controls.Add(Me.LabelMenu02)
        Me.Func00.Controls.Add(Me.LabelMenu01)
        Me.Func00.Controls.Add(Me.Label1)
        Me.Func00.Controls.Add(Me.Navi03)
        Me.Func00.Controls.Add(Me.Navi01)
        Me.Func00.Controls.Add(Me.LabelMenu13)
        Me.Func00.Controls.Add(Me.Button56)
        Me.Func00.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Func00.Location = New System.Drawing.Point(4, 4)
        Me.Func00.Margin = New System.Windows.Forms.Padding(0)
        Me.Func00.Name = "Func00"
        Me.Func00.Size = New System.Drawing.Size(666, 436)
        Me.Func00.TabIndex = 0
        Me.Func00.Text = "初期ページ"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(55, 235)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(347, 20)
        Me.Label7.TabIndex = 58
        Me.Label7.Text = "保護ツール　ウイルスやスパイウエア等の駆除・感染予防"
        '
        'Navi02
        '
        Me.Navi02.BackgroundImage = My.Resources.Resources._sub
        Me.Navi02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Navi02.ForeColor = System.Drawing.Color.White
        Me.Navi02.Location = New System.Drawing.Point(11, 235)
        Me.Navi02.Margin = New System.Windows.Forms.Padding(0)
        Me.Navi02.Name = "Navi02"
        Me.Navi02.Size = New System.Drawing.Size(41, 22)
        Me.Navi02.TabIndex = 57
        Me.Navi02.UseVisualStyleBackColor = True
        '
        'DisLic
        '
        Me.DisLic.AutoSize = True
        Me.DisLic.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DisLic.ForeColor = System.Drawing.Color.Red
        Me.DisLic.Location = New System.Drawing.Point(594, 330)
        Me.DisLic.Name = "DisLic"
        Me.DisLic.Size = New System.Drawing.Size(70, 23)
        Me.DisLic.TabIndex = 54
        Me.DisLic.Text = "利用不可"
        Me.DisLic.Visible = False
        '
        'Panel12
        '
        Me.Panel12.BackgroundImage = My.Resources.Resources.tuneSW
        Me.Panel12.Location = New System.Drawing.Point(13, 44)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(28, 28)
        Me.Panel12.TabIndex = 53
        '
        'Dis7
        '
        Me.Dis7.AutoSize = True
        Me.Dis7.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Dis7.ForeColor = System.Drawing.Color.Red
        Me.Dis7.Location = New System.Drawing.Point(594, 363)
        Me.Dis7.Name = "Dis7"
        Me.Dis7.Size = New System.Drawing.Size(70, 23)
        Me.Dis7.TabIndex = 52
        Me.Dis7.Text = "利用不可"
        Me.Dis7.Visible = False
        '
        'Dis6
        '
        Me.Dis6.AutoSize = True
        Me.Dis6.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Dis6.ForeColor = System.Drawing.Color.Red
        Me.Dis6.Location = New System.Drawing.Point(594, 203)
        Me.Dis6.Name = "Dis6"
        Me.Dis6.Size = New System.Drawing.Size(70, 23)
        Me.Dis6.TabIndex = 51
        Me.Dis6.Text = "利用不可"
        Me.Dis6.Visible = False
        '
        'Dis5
        '
        Me.Dis5.AutoSize = True
        Me.Dis5.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Dis5.ForeColor = System.Drawing.Color.Red
        Me.Dis5.Location = New System.Drawing.Point(594, 172)
        Me.Dis5.Name = "Dis5"
        Me.Dis5.Size = New System.Drawing.Size(70, 23)
        Me.Dis5.TabIndex = 50
        Me.Dis5.Text = "利用不可"
        Me.Dis5.Visible = False
        '
        'Dis4
        '
        Me.Dis4.AutoSize = True
        Me.Dis4.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Dis4.ForeColor = System.Drawing.Color.Red
        Me.Dis4.Location = New System.Drawing.Point(594, 139)
        Me.Dis4.Name = "Dis4"
        Me.Dis4.Size = New System.Drawing.Size(70, 23)
        Me.Dis4.TabIndex = 49
        Me.Dis4.Text = "利用不可"
        Me.Dis4.Visible = False
        '
        'Dis3
        '
        Me.Dis3.AutoSize = True
        Me.Dis3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Dis3.ForeColor = System.Drawing.Color.Red
        Me.Dis3.Location = New System.Drawing.Point(594, 108)
        Me.Dis3.Name = "Dis3"
        Me.Dis3.Size = New System.Drawing.Size(70, 23)
        Me.Dis3.TabIndex = 48
        Me.Dis3.Text = "利用不可"
        Me.Dis3.Visible = False
        '
        'Dis2
        '
        Me.Dis2.AutoSize = True
        Me.Dis2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Dis2.ForeColor = System.Drawing.Color.Red
        Me.Dis2.Location = New System.Drawing.Point(594, 77)
        Me.Dis2.Name = "Dis2"
        Me.Dis2.Size = New System.Drawing.Size(70, 23)
        Me.Dis2.TabIndex = 47
        Me.Dis2.Text = "利用不可"
        Me.Dis2.Visible = False
        '
        'Dis1
        '
        Me.Dis1.AutoSize = True
        Me.Dis1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Dis1.ForeColor = System.Drawing.Color.Red
        Me.Dis1.Location = New System.Drawing.Point(594, 46)
        Me.Dis1.Name = "Dis1"
        Me.Dis1.Size = New System.Drawing.Size(70, 23)
        Me.Dis1.TabIndex = 46
        Me.Dis1.Text = "利用不可"
        Me.Dis1.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(57, 299)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(282, 20)
        Me.Label12.TabIndex = 37
        Me.Label12.Text = "管理用ツール　必要に応じて利用してください"
        '
        'Button15
        '
        Me.Button15.BackgroundImage = My.Resources.Resources.mailSW
        Me.Button15.FlatAppearance.BorderSize = 0
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Location = New System.Drawing.Point(13, 393)
        Me.Button15.Margin = New System.Windows.Forms.Padding(0)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(28, 28)
        Me.Button15.TabIndex = 35
        Me.Button15.UseVisualStyleBackColor = True
        '
        'LabelMenu10
        '
        Me.LabelMenu10.AutoSize = True
        Me.LabelMenu10.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMenu10.ForeColor = System.Drawing.Color.Black
        Me.LabelMenu10.Location = New System.Drawing.Point(44, 395)
        Me.LabelMenu10.Name = "LabelMenu10"
        Me.LabelMenu10.Size = New System.Drawing.Size(265, 23)
        Me.LabelMenu10.TabIndex = 36
        Me.LabelMenu10.Text = "不具合報告および改善要求はこちらへ"
        '
        'Button14
        '
        Me.Button14.BackgroundImage = My.Resources.Resources.protect4
        Me.Button14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button14.FlatAppearance.BorderSize = 0
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Location = New System.Drawing.Point(13, 265)
        Me.Button14.Margin = New System.Windows.Forms.Padding(0)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(28, 28)
        Me.Button14.TabIndex = 33
        Me.Button14.UseVisualStyleBackColor = True
        '
        'LabelMenu09
        '
        Me.LabelMenu09.AutoSize = True
        Me.LabelMenu09.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMenu09.ForeColor = System.Drawing.Color.Black
        Me.LabelMenu09.Location = New System.Drawing.Point(44, 267)
        Me.LabelMenu09.Name = "LabelMenu09"
        Me.LabelMenu09.Size = New System.Drawing.Size(550, 23)
        Me.LabelMenu09.TabIndex = 34
        Me.LabelMenu09.Text = "ウイルスやブラウザジャッカーの駆除・感染予防・不正通信の監視を行います。"
        '
        'Button13
        '
        Me.Button13.BackgroundImage = My.Resources.Resources.roolbackSW
        Me.Button13.FlatAppearance.BorderSize = 0
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Location = New System.Drawing.Point(13, 361)
        Me.Button13.Margin = New System.Windows.Forms.Padding(0)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(28, 28)
        Me.Button13.TabIndex = 31
        Me.Button13.UseVisualStyleBackColor = True
        '
        'LabelMenu08
        '
        Me.LabelMenu08.AutoSize = True
        Me.LabelMenu08.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMenu08.ForeColor = System.Drawing.Color.Black
        Me.LabelMenu08.Location = New System.Drawing.Point(44, 363)
        Me.LabelMenu08.Name = "LabelMenu08"
        Me.LabelMenu08.Size = New System.Drawing.Size(475, 23)
        Me.LabelMenu08.TabIndex = 32
        Me.LabelMenu08.Text = "最適化によって不具合が生じた場合に最適化前へロールバックします"
        '
        'Button12
        '
        Me.Button12.BackgroundImage = My.Resources.Resources.licenseSW
        Me.Button12.FlatAppearance.BorderSize = 0
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Location = New System.Drawing.Point(13, 328)
    End Sub

End Class
