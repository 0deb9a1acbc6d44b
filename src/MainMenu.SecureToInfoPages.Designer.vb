Partial Class MainMenu
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeSecureToInfoPages()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainMenu))
        '
        'ButtonSecESET
        '
        Me.ButtonSecESET.FlatAppearance.BorderSize = 0
        Me.ButtonSecESET.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSecESET.ForeColor = System.Drawing.Color.White
        Me.ButtonSecESET.Location = New System.Drawing.Point(362, 232)
        Me.ButtonSecESET.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonSecESET.Name = "ButtonSecESET"
        Me.ButtonSecESET.Size = New System.Drawing.Size(28, 28)
        Me.ButtonSecESET.TabIndex = 169
        Me.ButtonSecESET.UseVisualStyleBackColor = True
        Me.ButtonSecESET.Visible = False
        '
        'ButtonSecBit
        '
        Me.ButtonSecBit.BackgroundImage = My.Resources.Resources.bit
        Me.ButtonSecBit.FlatAppearance.BorderSize = 0
        Me.ButtonSecBit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSecBit.ForeColor = System.Drawing.Color.White
        Me.ButtonSecBit.Location = New System.Drawing.Point(362, 202)
        Me.ButtonSecBit.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonSecBit.Name = "ButtonSecBit"
        Me.ButtonSecBit.Size = New System.Drawing.Size(28, 28)
        Me.ButtonSecBit.TabIndex = 168
        Me.ButtonSecBit.UseVisualStyleBackColor = True
        Me.ButtonSecBit.Visible = False
        '
        'ButtonSecAvira
        '
        Me.ButtonSecAvira.BackgroundImage = My.Resources.Resources.avira
        Me.ButtonSecAvira.FlatAppearance.BorderSize = 0
        Me.ButtonSecAvira.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSecAvira.ForeColor = System.Drawing.Color.White
        Me.ButtonSecAvira.Location = New System.Drawing.Point(362, 172)
        Me.ButtonSecAvira.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonSecAvira.Name = "ButtonSecAvira"
        Me.ButtonSecAvira.Size = New System.Drawing.Size(28, 28)
        Me.ButtonSecAvira.TabIndex = 167
        Me.ButtonSecAvira.UseVisualStyleBackColor = True
        Me.ButtonSecAvira.Visible = False
        '
        'ButtonSecAVG
        '
        Me.ButtonSecAVG.BackgroundImage = My.Resources.Resources.avg
        Me.ButtonSecAVG.FlatAppearance.BorderSize = 0
        Me.ButtonSecAVG.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSecAVG.ForeColor = System.Drawing.Color.White
        Me.ButtonSecAVG.Location = New System.Drawing.Point(362, 142)
        Me.ButtonSecAVG.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonSecAVG.Name = "ButtonSecAVG"
        Me.ButtonSecAVG.Size = New System.Drawing.Size(28, 28)
        Me.ButtonSecAVG.TabIndex = 166
        Me.ButtonSecAVG.UseVisualStyleBackColor = True
        Me.ButtonSecAVG.Visible = False
        '
        'ButtonSecAvast
        '
        Me.ButtonSecAvast.BackgroundImage = My.Resources.Resources.avast
        Me.ButtonSecAvast.FlatAppearance.BorderSize = 0
        Me.ButtonSecAvast.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSecAvast.ForeColor = System.Drawing.Color.White
        Me.ButtonSecAvast.Location = New System.Drawing.Point(362, 112)
        Me.ButtonSecAvast.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonSecAvast.Name = "ButtonSecAvast"
        Me.ButtonSecAvast.Size = New System.Drawing.Size(28, 28)
        Me.ButtonSecAvast.TabIndex = 165
        Me.ButtonSecAvast.UseVisualStyleBackColor = True
        Me.ButtonSecAvast.Visible = False
        '
        'ButtonSecAgnitum
        '
        Me.ButtonSecAgnitum.BackgroundImage = My.Resources.Resources.agni
        Me.ButtonSecAgnitum.FlatAppearance.BorderSize = 0
        Me.ButtonSecAgnitum.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSecAgnitum.ForeColor = System.Drawing.Color.White
        Me.ButtonSecAgnitum.Location = New System.Drawing.Point(362, 82)
        Me.ButtonSecAgnitum.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonSecAgnitum.Name = "ButtonSecAgnitum"
        Me.ButtonSecAgnitum.Size = New System.Drawing.Size(28, 28)
        Me.ButtonSecAgnitum.TabIndex = 164
        Me.ButtonSecAgnitum.UseVisualStyleBackColor = True
        Me.ButtonSecAgnitum.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(84, 219)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(126, 20)
        Me.Label4.TabIndex = 163
        Me.Label4.Text = "現在使用していない"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(15, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(269, 160)
        Me.Label3.TabIndex = 162
        Me.Label3.Text = "セキュリティソフトはその性質上" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "通常のアンインストールを行っても" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "一部のデータが残ったままになります。" & Global.Microsoft.VisualBasic.ChrW(13) & _
            Global.Microsoft.VisualBasic.ChrW(10) & "これが残っている影響でWindowsの" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "パフォーマンスが悪化することがあります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "右のスペースには今までに導入した事のある" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "セキュリティソフトが表示" & _
            "されています。"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.Black
        Me.Label91.Location = New System.Drawing.Point(348, 52)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(269, 20)
        Me.Label91.TabIndex = 161
        Me.Label91.Text = "インストール履歴のあるセキュリティソフト"
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.DimGray
        Me.Panel14.Location = New System.Drawing.Point(343, 47)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(2, 372)
        Me.Panel14.TabIndex = 57
        '
        'Button31
        '
        Me.Button31.BackgroundImage = My.Resources.Resources.diagnosisSW
        Me.Button31.FlatAppearance.BorderSize = 0
        Me.Button31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button31.ForeColor = System.Drawing.Color.White
        Me.Button31.Location = New System.Drawing.Point(10, 5)
        Me.Button31.Margin = New System.Windows.Forms.Padding(0)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(28, 28)
        Me.Button31.TabIndex = 158
        Me.Button31.UseVisualStyleBackColor = True
        '
        'LinkOneCare
        '
        Me.LinkOneCare.AutoSize = True
        Me.LinkOneCare.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkOneCare.LinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LinkOneCare.Location = New System.Drawing.Point(397, 296)
        Me.LinkOneCare.Name = "LinkOneCare"
        Me.LinkOneCare.Size = New System.Drawing.Size(125, 20)
        Me.LinkOneCare.TabIndex = 3
        Me.LinkOneCare.TabStop = True
        Me.LinkOneCare.Text = "Microsoft Essential"
        Me.LinkOneCare.Visible = False
        '
        'LinkAntivir
        '
        Me.LinkAntivir.AutoSize = True
        Me.LinkAntivir.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkAntivir.LinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LinkAntivir.Location = New System.Drawing.Point(397, 176)
        Me.LinkAntivir.Name = "LinkAntivir"
        Me.LinkAntivir.Size = New System.Drawing.Size(41, 20)
        Me.LinkAntivir.TabIndex = 3
        Me.LinkAntivir.TabStop = True
        Me.LinkAntivir.Text = "Avira"
        Me.LinkAntivir.Visible = False
        '
        'LinkESET
        '
        Me.LinkESET.AutoSize = True
        Me.LinkESET.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkESET.LinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LinkESET.Location = New System.Drawing.Point(397, 236)
        Me.LinkESET.Name = "LinkESET"
        Me.LinkESET.Size = New System.Drawing.Size(47, 20)
        Me.LinkESET.TabIndex = 1
        Me.LinkESET.TabStop = True
        Me.LinkESET.Text = "E-SET"
        Me.LinkESET.Visible = False
        '
        'LinkAgnitum
        '
        Me.LinkAgnitum.AutoSize = True
        Me.LinkAgnitum.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkAgnitum.LinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LinkAgnitum.Location = New System.Drawing.Point(397, 86)
        Me.LinkAgnitum.Name = "LinkAgnitum"
        Me.LinkAgnitum.Size = New System.Drawing.Size(62, 20)
        Me.LinkAgnitum.TabIndex = 1
        Me.LinkAgnitum.TabStop = True
        Me.LinkAgnitum.Text = "Agnitum"
        Me.LinkAgnitum.Visible = False
        '
        'LinkAVG
        '
        Me.LinkAVG.AutoSize = True
        Me.LinkAVG.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkAVG.LinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LinkAVG.Location = New System.Drawing.Point(397, 146)
        Me.LinkAVG.Name = "LinkAVG"
        Me.LinkAVG.Size = New System.Drawing.Size(36, 20)
        Me.LinkAVG.TabIndex = 1
        Me.LinkAVG.TabStop = True
        Me.LinkAVG.Text = "AVG"
        Me.LinkAVG.Visible = False
        '
        'LinkAvast
        '
        Me.LinkAvast.AutoSize = True
        Me.LinkAvast.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkAvast.LinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LinkAvast.Location = New System.Drawing.Point(397, 116)
        Me.LinkAvast.Name = "LinkAvast"
        Me.LinkAvast.Size = New System.Drawing.Size(49, 20)
        Me.LinkAvast.TabIndex = 1
        Me.LinkAvast.TabStop = True
        Me.LinkAvast.Text = "Avast!"
        Me.LinkAvast.Visible = False
        '
        'LinkNorman
        '
        Me.LinkNorman.AutoSize = True
        Me.LinkNorman.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkNorman.LinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LinkNorman.Location = New System.Drawing.Point(397, 326)
        Me.LinkNorman.Name = "LinkNorman"
        Me.LinkNorman.Size = New System.Drawing.Size(60, 20)
        Me.LinkNorman.TabIndex = 1
        Me.LinkNorman.TabStop = True
        Me.LinkNorman.Text = "Norman"
        Me.LinkNorman.Visible = False
        '
        'LinkBitDefender
        '
        Me.LinkBitDefender.AutoSize = True
        Me.LinkBitDefender.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkBitDefender.LinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LinkBitDefender.Location = New System.Drawing.Point(397, 206)
        Me.LinkBitDefender.Name = "LinkBitDefender"
        Me.LinkBitDefender.Size = New System.Drawing.Size(85, 20)
        Me.LinkBitDefender.TabIndex = 1
        Me.LinkBitDefender.TabStop = True
        Me.LinkBitDefender.Text = "BitDefender"
        Me.LinkBitDefender.Visible = False
        '
        'LinkTrendMicro
        '
        Me.LinkTrendMicro.AutoSize = True
        Me.LinkTrendMicro.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkTrendMicro.LinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LinkTrendMicro.Location = New System.Drawing.Point(397, 386)
        Me.LinkTrendMicro.Name = "LinkTrendMicro"
        Me.LinkTrendMicro.Size = New System.Drawing.Size(83, 20)
        Me.LinkTrendMicro.TabIndex = 1
        Me.LinkTrendMicro.TabStop = True
        Me.LinkTrendMicro.Text = "Trend Micro"
        Me.LinkTrendMicro.Visible = False
        '
        'LinkMcAfee
        '
        Me.LinkMcAfee.AutoSize = True
        Me.LinkMcAfee.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkMcAfee.LinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LinkMcAfee.Location = New System.Drawing.Point(397, 266)
        Me.LinkMcAfee.Name = "LinkMcAfee"
        Me.LinkMcAfee.Size = New System.Drawing.Size(56, 20)
        Me.LinkMcAfee.TabIndex = 1
        Me.LinkMcAfee.TabStop = True
        Me.LinkMcAfee.Text = "McAfee"
        Me.LinkMcAfee.Visible = False
        '
        'LinkNorton
        '
        Me.LinkNorton.AutoSize = True
        Me.LinkNorton.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkNorton.LinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LinkNorton.Location = New System.Drawing.Point(397, 356)
        Me.LinkNorton.Name = "LinkNorton"
        Me.LinkNorton.Size = New System.Drawing.Size(53, 20)
        Me.LinkNorton.TabIndex = 1
        Me.LinkNorton.TabStop = True
        Me.LinkNorton.Text = "Norton"
        Me.LinkNorton.Visible = False
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.DimGray
        Me.Panel10.Location = New System.Drawing.Point(5, 39)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(650, 2)
        Me.Panel10.TabIndex = 56
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(41, 11)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(535, 23)
        Me.Label14.TabIndex = 55
        Me.Label14.Text = "インストール履歴のあるセキュリティソフトを完全にアンインストールします"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label90.Location = New System.Drawing.Point(15, 220)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(300, 200)
        Me.Label90.TabIndex = 160
        Me.Label90.Text = resources.GetString("Label90.Text")
        '
        'Func07
        '
        Me.Func07.BackColor = System.Drawing.Color.White
        Me.Func07.Controls.Add(Me.GroupBox9)
        Me.Func07.Controls.Add(Me.GroupBox8)
        Me.Func07.Controls.Add(Me.GroupBox5)
        Me.Func07.Controls.Add(Me.GroupBox4)
        Me.Func07.Controls.Add(Me.GroupBox12)
        Me.Func07.Location = New System.Drawing.Point(4, 4)
        Me.Func07.Margin = New System.Windows.Forms.Padding(0)
        Me.Func07.Name = "Func07"
        Me.Func07.Size = New System.Drawing.Size(666, 446)
        Me.Func07.TabIndex = 7
        Me.Func07.Text = "ライセンス"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.restDay2)
        Me.GroupBox9.Controls.Add(Me.Label126)
        Me.GroupBox9.Controls.Add(Me.InfoProtectState)
        Me.GroupBox9.Controls.Add(Me.Label130)
        Me.GroupBox9.Controls.Add(Me.InfoProtectDate)
        Me.GroupBox9.Controls.Add(Me.Label132)
        Me.GroupBox9.Controls.Add(Me.InfoProtectDay)
        Me.GroupBox9.Controls.Add(Me.Label134)
        Me.GroupBox9.Controls.Add(Me.InfoProtectKey)
        Me.GroupBox9.Controls.Add(Me.Label136)
        Me.GroupBox9.Location = New System.Drawing.Point(448, 7)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(217, 175)
        Me.GroupBox9.TabIndex = 258
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Protectライセンス情報"
        '
        'restDay2
        '
        Me.restDay2.AutoSize = True
        Me.restDay2.Location = New System.Drawing.Point(211, 103)
        Me.restDay2.Name = "restDay2"
        Me.restDay2.Size = New System.Drawing.Size(0, 18)
        Me.restDay2.TabIndex = 11
        Me.restDay2.Visible = False
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(436, 103)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(0, 18)
        Me.Label126.TabIndex = 10
        Me.Label126.Visible = False
        '
        'InfoProtectState
        '
        Me.InfoProtectState.AutoSize = True
        Me.InfoProtectState.Location = New System.Drawing.Point(78, 137)
        Me.InfoProtectState.Name = "InfoProtectState"
        Me.InfoProtectState.Size = New System.Drawing.Size(0, 18)
        Me.InfoProtectState.TabIndex = 7
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(19, 138)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(32, 18)
        Me.Label130.TabIndex = 6
        Me.Label130.Text = "状態"
        '
        'InfoProtectDate
        '
        Me.InfoProtectDate.AutoSize = True
        Me.InfoProtectDate.Location = New System.Drawing.Point(78, 101)
        Me.InfoProtectDate.Name = "InfoProtectDate"
        Me.InfoProtectDate.Size = New System.Drawing.Size(0, 18)
        Me.InfoProtectDate.TabIndex = 5
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(19, 102)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(44, 18)
        Me.Label132.TabIndex = 4
        Me.Label132.Text = "失効日"
        '
        'InfoProtectDay
        '
        Me.InfoProtectDay.AutoSize = True
        Me.InfoProtectDay.Location = New System.Drawing.Point(78, 65)
        Me.InfoProtectDay.Name = "InfoProtectDay"
        Me.InfoProtectDay.Size = New System.Drawing.Size(0, 18)
        Me.InfoProtectDay.TabIndex = 3
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(19, 66)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(32, 18)
        Me.Label134.TabIndex = 2
        Me.Label134.Text = "残り"
        '
        'InfoProtectKey
        '
        Me.InfoProtectKey.AutoSize = True
        Me.InfoProtectKey.Location = New System.Drawing.Point(78, 29)
        Me.InfoProtectKey.Name = "InfoProtectKey"
        Me.InfoProtectKey.Size = New System.Drawing.Size(0, 18)
        Me.InfoProtectKey.TabIndex = 1
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(19, 30)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(30, 18)
        Me.Label136.TabIndex = 0
        Me.Label136.Text = "Key"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label43)
        Me.GroupBox8.Controls.Add(Me.InfoTuneState)
        Me.GroupBox8.Controls.Add(Me.Label119)
        Me.GroupBox8.Controls.Add(Me.InfoTuneKey)
        Me.GroupBox8.Controls.Add(Me.InfoTuneDate)
        Me.GroupBox8.Controls.Add(Me.Label121)
        Me.GroupBox8.Controls.Add(Me.InfoTuneDay)
        Me.GroupBox8.Controls.Add(Me.Label123)
        Me.GroupBox8.Controls.Add(Me.Label125)
        Me.GroupBox8.Location = New System.Drawing.Point(229, 7)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(217, 175)
        Me.GroupBox8.TabIndex = 257
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Tuneライセンス情報"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(436, 103)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(0, 18)
        Me.Label43.TabIndex = 10
        Me.Label43.Visible = False
        '
        'InfoTuneState
        '
        Me.InfoTuneState.AutoSize = True
        Me.InfoTuneState.Location = New System.Drawing.Point(83, 138)
        Me.InfoTuneState.Name = "InfoTuneState"
        Me.InfoTuneState.Size = New System.Drawing.Size(0, 18)
        Me.InfoTuneState.TabIndex = 7
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(19, 138)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(32, 18)
        Me.Label119.TabIndex = 6
        Me.Label119.Text = "状態"
        '
        'InfoTuneKey
        '
        Me.InfoTuneKey.AutoSize = True
        Me.InfoTuneKey.Location = New System.Drawing.Point(83, 30)
        Me.InfoTuneKey.Name = "InfoTuneKey"
        Me.InfoTuneKey.Size = New System.Drawing.Size(0, 18)
        Me.InfoTuneKey.TabIndex = 3
        '
        'InfoTuneDate
        '
        Me.InfoTuneDate.AutoSize = True
        Me.InfoTuneDate.Location = New System.Drawing.Point(83, 102)
        Me.InfoTuneDate.Name = "InfoTuneDate"
        Me.InfoTuneDate.Size = New System.Drawing.Size(0, 18)
        Me.InfoTuneDate.TabIndex = 5
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(19, 102)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(44, 18)
        Me.Label121.TabIndex = 4
        Me.Label121.Text = "失効日"
        '
        'InfoTuneDay
        '
        Me.InfoTuneDay.AutoSize = True
        Me.InfoTuneDay.Location = New System.Drawing.Point(83, 66)
        Me.InfoTuneDay.Name = "InfoTuneDay"
        Me.InfoTuneDay.Size = New System.Drawing.Size(0, 18)
        Me.InfoTuneDay.TabIndex = 3
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(19, 66)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(32, 18)
        Me.Label123.TabIndex = 2
        Me.Label123.Text = "残り"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(19, 30)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(30, 18)
        Me.Label125.TabIndex = 0
        Me.Label125.Text = "Key"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label106)
        Me.GroupBox5.Controls.Add(Me.Panel20)
        Me.GroupBox5.Location = New System.Drawing.Point(5, 187)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(318, 236)
        Me.GroupBox5.TabIndex = 258
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "ライセンスの購入"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(18, 37)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(140, 18)
        Me.Label106.TabIndex = 259
        Me.Label106.Text = "ライセンスを購入します"
        '
        'Panel20
        '
        Me.Panel20.BackgroundImage = My.Resources.Resources._10589585_677630005662330_1730830127_n
        Me.Panel20.Controls.Add(Me.Label105)
        Me.Panel20.Location = New System.Drawing.Point(39, 80)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(247, 137)
        Me.Panel20.TabIndex = 128
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.BackColor = System.Drawing.Color.Black
        Me.Label105.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.White
        Me.Label105.Location = New System.Drawing.Point(7, 4)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(178, 20)
        Me.Label105.TabIndex = 130
        Me.Label105.Text = "○　製品版ライセンスを購入"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label103)
        Me.GroupBox4.Controls.Add(Me.Panel21)
        Me.GroupBox4.Location = New System.Drawing.Point(329, 187)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(330, 236)
        Me.GroupBox4.TabIndex = 257
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "ライセンスの適用"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(6, 37)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(320, 18)
        Me.Label103.TabIndex = 258
        Me.Label103.Text = "購入した製品版ライセンスを使って利用期限を延長します"
        '
        'Panel21
        '
        Me.Panel21.BackgroundImage = My.Resources.Resources._10589892_677629998995664_2015205860_n
        Me.Panel21.Controls.Add(Me.Label104)
        Me.Panel21.Location = New System.Drawing.Point(45, 80)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(247, 137)
        Me.Panel21.TabIndex = 131
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.BackColor = System.Drawing.Color.Black
        Me.Label104.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.White
        Me.Label104.Location = New System.Drawing.Point(6, 4)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(217, 20)
        Me.Label104.TabIndex = 129
        Me.Label104.Text = "○　製品版ライセンスを適用・更新"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.LabelParent)
        Me.GroupBox12.Controls.Add(Me.restDay)
        Me.GroupBox12.Controls.Add(Me.Mail)
        Me.GroupBox12.Controls.Add(Me.Label102)
        Me.GroupBox12.Controls.Add(Me.Label35)
        Me.GroupBox12.Controls.Add(Me.UID)
        Me.GroupBox12.Controls.Add(Me.Label19)
        Me.GroupBox12.Controls.Add(Me.InfoMAC)
        Me.GroupBox12.Location = New System.Drawing.Point(4, 6)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(222, 175)
        Me.GroupBox12.TabIndex = 256
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "アカウント情報"
        '
        'LabelParent
        '
        Me.LabelParent.AutoSize = True
        Me.LabelParent.Location = New System.Drawing.Point(65, 138)
        Me.LabelParent.Name = "LabelParent"
        Me.LabelParent.Size = New System.Drawing.Size(0, 18)
        Me.LabelParent.TabIndex = 11
        Me.LabelParent.Visible = False
        '
        'restDay
        '
        Me.restDay.AutoSize = True
        Me.restDay.Location = New System.Drawing.Point(436, 103)
        Me.restDay.Name = "restDay"
        Me.restDay.Size = New System.Drawing.Size(0, 18)
        Me.restDay.TabIndex = 10
        Me.restDay.Visible = False
        '
        'Mail
        '
        Me.Mail.AutoSize = True
        Me.Mail.Location = New System.Drawing.Point(65, 103)
        Me.Mail.Name = "Mail"
        Me.Mail.Size = New System.Drawing.Size(0, 18)
        Me.Mail.TabIndex = 9
        Me.Mail.Visible = False
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(6, 103)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(31, 18)
        Me.Label102.TabIndex = 8
        Me.Label102.Text = "Mail"
        Me.Label102.Visible = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(6, 66)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(34, 18)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = "MAC"
        '
        'UID
        '
        Me.UID.AutoSize = True
        Me.UID.Location = New System.Drawing.Point(65, 30)
        Me.UID.Name = "UID"
        Me.UID.Size = New System.Drawing.Size(0, 18)
        Me.UID.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 30)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(49, 18)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "UserID"
        '
        'InfoMAC
        '
        Me.InfoMAC.AutoSize = True
        Me.InfoMAC.Location = New System.Drawing.Point(65, 67)
        Me.InfoMAC.Name = "InfoMAC"
        Me.InfoMAC.Size = New System.Drawing.Size(0, 18)
        Me.InfoMAC.TabIndex = 1
        '
        'Func08
        '
        Me.Func08.BackColor = System.Drawing.Color.White
        Me.Func08.Controls.Add(Me.Button55)
        Me.Func08.Controls.Add(Me.Label2)
        Me.Func08.Controls.Add(Me.RestoreHistory)
        Me.Func08.Controls.Add(Me.Rest)
        Me.Func08.Controls.Add(Me.Button49)
        Me.Func08.Controls.Add(Me.Label94)
        Me.Func08.Controls.Add(Me.Label93)
        Me.Func08.Controls.Add(Me.Button2)
        Me.Func08.Location = New System.Drawing.Point(4, 4)
        Me.Func08.Margin = New System.Windows.Forms.Padding(0)
        Me.Func08.Name = "Func08"
        Me.Func08.Size = New System.Drawing.Size(666, 446)
        Me.Func08.TabIndex = 8
        Me.Func08.Text = "RollBack"
        '
        'Button55
        '
        Me.Button55.BackgroundImage = My.Resources.Resources.バケツ
        Me.Button55.FlatAppearance.BorderSize = 0
        Me.Button55.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button55.ForeColor = System.Drawing.Color.White
        Me.Button55.Location = New System.Drawing.Point(483, 19)
        Me.Button55.Margin = New System.Windows.Forms.Padding(0)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(167, 191)
        Me.Button55.TabIndex = 262
        Me.Button55.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 358)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(370, 23)
        Me.Label2.TabIndex = 163
        Me.Label2.Text = "▼をクリックして戻したい時期を選択してください。"
        '
        'RestoreHistory
        '
        Me.RestoreHistory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RestoreHistory.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RestoreHistory.FormattingEnabled = True
        Me.RestoreHistory.Location = New System.Drawing.Point(10, 393)
        Me.RestoreHistory.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RestoreHistory.Name = "RestoreHistory"
        Me.RestoreHistory.Size = New System.Drawing.Size(270, 32)
        Me.RestoreHistory.TabIndex = 161
        '
        'Rest
        '
        Me.Rest.BackColor = System.Drawing.Color.DarkGray
        Me.Rest.Location = New System.Drawing.Point(532, 397)
        Me.Rest.Name = "Rest"
        Me.Rest.Size = New System.Drawing.Size(118, 30)
        Me.Rest.TabIndex = 162
        Me.Rest.Text = "実行"
        Me.Rest.UseVisualStyleBackColor = False
        '
        'Button49
        '
        Me.Button49.BackgroundImage = My.Resources.Resources.diagnosisSW
        Me.Button49.FlatAppearance.BorderSize = 0
        Me.Button49.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button49.ForeColor = System.Drawing.Color.White
        Me.Button49.Location = New System.Drawing.Point(10, 5)
        Me.Button49.Margin = New System.Windows.Forms.Padding(0)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(28, 28)
        Me.Button49.TabIndex = 160
        Me.Button49.UseVisualStyleBackColor = True
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.Black
        Me.Label94.Location = New System.Drawing.Point(40, 9)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(280, 23)
        Me.Label94.TabIndex = 159
        Me.Label94.Text = "システムを任意の時期の状態に戻します"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label93.Location = New System.Drawing.Point(6, 53)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(520, 230)
        Me.Label93.TabIndex = 17
        Me.Label93.Text = resources.GetString("Label93.Text")
        '
        'Button2
        '
        Me.Button2.BackgroundImage = My.Resources.Resources.speedupSW
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(501, 397)
        Me.Button2.Margin = New System.Windows.Forms.Padding(0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(28, 28)
        Me.Button2.TabIndex = 16
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Func09
        '
        Me.Func09.BackColor = System.Drawing.Color.White
        Me.Func09.Controls.Add(Me.Panel17)
        Me.Func09.Controls.Add(Me.Button50)
        Me.Func09.Controls.Add(Me.Label95)
        Me.Func09.Controls.Add(Me.doUpdate)
        Me.Func09.Controls.Add(Me.Label96)
        Me.Func09.Location = New System.Drawing.Point(4, 4)
        Me.Func09.Margin = New System.Windows.Forms.Padding(0)
        Me.Func09.Name = "Func09"
        Me.Func09.Size = New System.Drawing.Size(666, 446)
        Me.Func09.TabIndex = 9
        Me.Func09.Text = "Update"
        '
        'Panel17
        '
        Me.Panel17.BackgroundImage = CType(resources.GetObject("Panel17.BackgroundImage"), System.Drawing.Image)
        Me.Panel17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel17.Location = New System.Drawing.Point(398, 53)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(263, 241)
        Me.Panel17.TabIndex = 201
        '
        'Button50
        '
        Me.Button50.BackgroundImage = My.Resources.Resources.diagnosisSW
        Me.Button50.FlatAppearance.BorderSize = 0
        Me.Button50.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button50.ForeColor = System.Drawing.Color.White
        Me.Button50.Location = New System.Drawing.Point(10, 5)
        Me.Button50.Margin = New System.Windows.Forms.Padding(0)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(28, 28)
        Me.Button50.TabIndex = 162
        Me.Button50.UseVisualStyleBackColor = True
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.Black
        Me.Label95.Location = New System.Drawing.Point(40, 9)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(355, 23)
        Me.Label95.TabIndex = 161
        Me.Label95.Text = "手動による操作で本ソフトを最新版に更新します。"
        '
        'doUpdate
        '
        Me.doUpdate.BackColor = System.Drawing.Color.DarkGray
        Me.doUpdate.Location = New System.Drawing.Point(10, 196)
        Me.doUpdate.Name = "doUpdate"
        Me.doUpdate.Size = New System.Drawing.Size(350, 30)
        Me.doUpdate.TabIndex = 200
        Me.doUpdate.Text = "▶手動アップデートファイルのダウンロードを開始する"
        Me.doUpdate.UseVisualStyleBackColor = False
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.Black
        Me.Label96.Location = New System.Drawing.Point(11, 61)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(367, 345)
        Me.Label96.TabIndex = 163
        Me.Label96.Text = resources.GetString("Label96.Text")
        '
        'Func10
        '
        Me.Func10.BackColor = System.Drawing.Color.White
        Me.Func10.Controls.Add(Me.ReportBrowser)
        Me.Func10.Location = New System.Drawing.Point(4, 4)
        Me.Func10.Margin = New System.Windows.Forms.Padding(0)
        Me.Func10.Name = "Func10"
        Me.Func10.Size = New System.Drawing.Size(666, 446)
        Me.Func10.TabIndex = 10
        Me.Func10.Text = "Report"
        '
        'ReportBrowser
        '
        Me.ReportBrowser.AllowWebBrowserDrop = False
        Me.ReportBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportBrowser.IsWebBrowserContextMenuEnabled = False
        Me.ReportBrowser.Location = New System.Drawing.Point(0, 0)
        Me.ReportBrowser.Margin = New System.Windows.Forms.Padding(0)
        Me.ReportBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.ReportBrowser.Name = "ReportBrowser"
        Me.ReportBrowser.ScrollBarsEnabled = False
        Me.ReportBrowser.Size = New System.Drawing.Size(666, 446)
        Me.ReportBrowser.TabIndex = 0
        Me.ReportBrowser.WebBrowserShortcutsEnabled = False
        '
        'Func11
        '
        Me.Func11.BackColor = System.Drawing.Color.White
        Me.Func11.Controls.Add(Me.Panel18)
        Me.Func11.Controls.Add(Me.Panel11)
        Me.Func11.Controls.Add(Me.Version)
        Me.Func11.Controls.Add(Me.Label15)
        Me.Func11.Location = New System.Drawing.Point(4, 4)
        Me.Func11.Margin = New System.Windows.Forms.Padding(0)
        Me.Func11.Name = "Func11"
        Me.Func11.Size = New System.Drawing.Size(666, 446)
        Me.Func11.TabIndex = 11
        Me.Func11.Text = "Version"
        '
        'Panel18
        '
        Me.Panel18.BackgroundImage = CType(resources.GetObject("Panel18.BackgroundImage"), System.Drawing.Image)
        Me.Panel18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel18.Location = New System.Drawing.Point(505, 282)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(161, 144)
        Me.Panel18.TabIndex = 50
        '
        'Panel11
        '
        Me.Panel11.BackgroundImage = CType(resources.GetObject("Panel11.BackgroundImage"), System.Drawing.Image)
        Me.Panel11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel11.Location = New System.Drawing.Point(297, 188)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(54, 51)
        Me.Panel11.TabIndex = 49
        '
        'Version
        '
        Me.Version.AutoSize = True
        Me.Version.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Version.Location = New System.Drawing.Point(317, 246)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(0, 23)
        Me.Version.TabIndex = 48
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(284, 246)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(34, 23)
        Me.Label15.TabIndex = 47
        Me.Label15.Text = "Ver"
        '
        'Func12
        '
        Me.Func12.BackColor = System.Drawing.Color.White
        Me.Func12.Controls.Add(Me.GroupBox3)
        Me.Func12.Controls.Add(Me.GroupBox2)
        Me.Func12.Controls.Add(Me.GroupBox1)
        Me.Func12.Location = New System.Drawing.Point(4, 4)
        Me.Func12.Margin = New System.Windows.Forms.Padding(0)
        Me.Func12.Name = "Func12"
        Me.Func12.Size = New System.Drawing.Size(666, 446)
        Me.Func12.TabIndex = 12
        Me.Func12.Text = "Info"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.DiskCheck)
        Me.GroupBox3.Controls.Add(Me.DiskList)
        Me.GroupBox3.Controls.Add(Me.Label55)
        Me.GroupBox3.Controls.Add(Me.con)
        Me.GroupBox3.Location = New System.Drawing.Point(32, 256)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(596, 150)
        Me.GroupBox3.TabIndex = 16
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ディスク情報"
        '
        'DiskCheck
        '
        Me.DiskCheck.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiskCheck.Location = New System.Drawing.Point(418, 67)
        Me.DiskCheck.Name = "DiskCheck"
        Me.DiskCheck.Size = New System.Drawing.Size(155, 23)
        Me.DiskCheck.TabIndex = 23
        Me.DiskCheck.Text = "ディスクの検査を行う"
        Me.DiskCheck.UseVisualStyleBackColor = True
        '
        'DiskList
        '
        Me.DiskList.FormattingEnabled = True
        Me.DiskList.Location = New System.Drawing.Point(22, 67)
        Me.DiskList.Name = "DiskList"
        Me.DiskList.Size = New System.Drawing.Size(376, 26)
        Me.DiskList.TabIndex = 22
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(19, 30)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(92, 18)
        Me.Label55.TabIndex = 21
        Me.Label55.Text = "サーバアクセス"
        Me.Label55.Visible = False
        '
        'con
        '
        Me.con.AutoSize = True
        Me.con.Location = New System.Drawing.Point(117, 33)
        Me.con.Name = "con"
        Me.con.Size = New System.Drawing.Size(15, 14)
        Me.con.TabIndex = 10
        Me.con.UseVisualStyleBackColor = True
        Me.con.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Note)
        Me.GroupBox2.Controls.Add(Me.Label53)
        Me.GroupBox2.Controls.Add(Me.Label52)
        Me.GroupBox2.Controls.Add(Me.Label51)
        Me.GroupBox2.Controls.Add(Me.Label50)
        Me.GroupBox2.Controls.Add(Me.ParentID)
        Me.GroupBox2.Controls.Add(Me.EXP)
        Me.GroupBox2.Controls.Add(Me.Label49)
        Me.GroupBox2.Controls.Add(Me.UserID)
        Me.GroupBox2.Controls.Add(Me.LicKey)
        Me.GroupBox2.Location = New System.Drawing.Point(520, 409)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(110, 17)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ライセンス情報"
        Me.GroupBox2.Visible = False
        '
        'Note
        '
        Me.Note.AutoSize = True
        Me.Note.Location = New System.Drawing.Point(119, 125)
        Me.Note.Name = "Note"
        Me.Note.Size = New System.Drawing.Size(0, 18)
        Me.Note.TabIndex = 20
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(19, 125)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(32, 18)
        Me.Label53.TabIndex = 19
        Me.Label53.Text = "種別"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(19, 94)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(56, 18)
        Me.Label52.TabIndex = 18
        Me.Label52.Text = "有効期限"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(19, 158)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(56, 18)
        Me.Label51.TabIndex = 17
        Me.Label51.Text = "販社情報"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(19, 61)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(92, 18)
        Me.Label50.TabIndex = 16
        Me.Label50.Text = "ライセンスキー"
        '
        'ParentID
        '
        Me.ParentID.AutoSize = True
        Me.ParentID.Location = New System.Drawing.Point(119, 158)
        Me.ParentID.Name = "ParentID"
        Me.ParentID.Size = New System.Drawing.Size(0, 18)
        Me.ParentID.TabIndex = 13
        '
        'EXP
        '
        Me.EXP.AutoSize = True
        Me.EXP.Location = New System.Drawing.Point(119, 94)
        Me.EXP.Name = "EXP"
        Me.EXP.Size = New System.Drawing.Size(0, 18)
        Me.EXP.TabIndex = 14
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(19, 30)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(56, 18)
        Me.Label49.TabIndex = 15
        Me.Label49.Text = "ユーザー"
        '
        'UserID
        '
        Me.UserID.AutoSize = True
        Me.UserID.Location = New System.Drawing.Point(119, 30)
        Me.UserID.Name = "UserID"
        Me.UserID.Size = New System.Drawing.Size(0, 18)
        Me.UserID.TabIndex = 11
        '
        'LicKey
        '
        Me.LicKey.AutoSize = True
        Me.LicKey.Location = New System.Drawing.Point(119, 62)
        Me.LicKey.Name = "LicKey"
        Me.LicKey.Size = New System.Drawing.Size(0, 18)
        Me.LicKey.TabIndex = 12
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.Label47)
        Me.GroupBox1.Controls.Add(Me.Label46)
        Me.GroupBox1.Controls.Add(Me.Label54)
        Me.GroupBox1.Controls.Add(Me.Label45)
        Me.GroupBox1.Controls.Add(Me.MACAddress)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Controls.Add(Me.CPUName)
        Me.GroupBox1.Controls.Add(Me.OSName)
        Me.GroupBox1.Controls.Add(Me.SystemName)
        Me.GroupBox1.Controls.Add(Me.MemorySize)
        Me.GroupBox1.Location = New System.Drawing.Point(32, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(596, 237)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "PC情報"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(19, 155)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(32, 18)
        Me.Label48.TabIndex = 14
        Me.Label48.Text = "備考"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(19, 124)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(71, 18)
        Me.Label47.TabIndex = 13
        Me.Label47.Text = "PCユーザー"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(19, 92)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(25, 18)
        Me.Label46.TabIndex = 12
        Me.Label46.Text = "OS"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(19, 190)
    End Sub

End Class
