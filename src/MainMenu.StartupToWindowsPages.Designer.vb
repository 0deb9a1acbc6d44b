Partial Public Class MainMenu
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeStartupToWindowsPages()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(501, 397)
        Me.Button3.Margin = New System.Windows.Forms.Padding(0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(28, 28)
        Me.Button3.TabIndex = 15
        Me.Button3.UseVisualStyleBackColor = True
        '
        'doTune
        '
        Me.doTune.BackColor = System.Drawing.Color.DarkGray
        Me.doTune.Location = New System.Drawing.Point(532, 397)
        Me.doTune.Name = "doTune"
        Me.doTune.Size = New System.Drawing.Size(118, 30)
        Me.doTune.TabIndex = 100
        Me.doTune.Text = "実行"
        Me.doTune.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(36, 9)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(475, 23)
        Me.Label20.TabIndex = 46
        Me.Label20.Text = "最適化したい項目にチェックを入れチューニングを実行してください"
        '
        'Func02
        '
        Me.Func02.BackColor = System.Drawing.Color.White
        Me.Func02.Controls.Add(Me.ProgressBar2)
        Me.Func02.Controls.Add(Me.Button4)
        Me.Func02.Controls.Add(Me.Label31)
        Me.Func02.Controls.Add(Me.Button25)
        Me.Func02.Controls.Add(Me.doStartup)
        Me.Func02.Controls.Add(Me.StartUpList)
        Me.Func02.Location = New System.Drawing.Point(4, 4)
        Me.Func02.Margin = New System.Windows.Forms.Padding(0)
        Me.Func02.Name = "Func02"
        Me.Func02.Size = New System.Drawing.Size(666, 446)
        Me.Func02.TabIndex = 2
        Me.Func02.Text = "StartUp"
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(5, 397)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(484, 28)
        Me.ProgressBar2.TabIndex = 160
        '
        'Button4
        '
        Me.Button4.BackgroundImage = My.Resources.Resources.diagnosisSW
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(10, 5)
        Me.Button4.Margin = New System.Windows.Forms.Padding(0)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(28, 28)
        Me.Button4.TabIndex = 157
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(37, 7)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(573, 60)
        Me.Label31.TabIndex = 155
        Me.Label31.Text = "Windowsは起動直後にスタートアップに登録されたプログラムが自動起動されます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "不要なものや使用頻度の低いものを無" & _
            "効化する事でWindowsの安定動作性を向上させましょう。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "推奨設定が✔になっているものは無効化しない方が無難です"
        '
        'Button25
        '
        Me.Button25.BackgroundImage = My.Resources.Resources.speedupSW
        Me.Button25.FlatAppearance.BorderSize = 0
        Me.Button25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button25.ForeColor = System.Drawing.Color.White
        Me.Button25.Location = New System.Drawing.Point(501, 397)
        Me.Button25.Margin = New System.Windows.Forms.Padding(0)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(28, 28)
        Me.Button25.TabIndex = 154
        Me.Button25.UseVisualStyleBackColor = True
        '
        'doStartup
        '
        Me.doStartup.BackColor = System.Drawing.Color.DarkGray
        Me.doStartup.Location = New System.Drawing.Point(532, 397)
        Me.doStartup.Name = "doStartup"
        Me.doStartup.Size = New System.Drawing.Size(118, 30)
        Me.doStartup.TabIndex = 153
        Me.doStartup.Text = "実行"
        Me.doStartup.UseVisualStyleBackColor = False
        '
        'StartUpList
        '
        Me.StartUpList.AllowUserToAddRows = False
        Me.StartUpList.AllowUserToDeleteRows = False
        Me.StartUpList.AllowUserToOrderColumns = True
        Me.StartUpList.AllowUserToResizeRows = False
        Me.StartUpList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.StartUpList.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.StartUpList.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StartUpList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.StartUpList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.StartUpList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.enable, Me.Recommend, Me.iconImage, Me.StartupName, Me.IfDisabled, Me.Info, Me.exepath, Me.comp, Me.inRegistry, Me.ExeName, Me.fullPath, Me.Current})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.StartUpList.DefaultCellStyle = DataGridViewCellStyle2
        Me.StartUpList.Location = New System.Drawing.Point(-2, 71)
        Me.StartUpList.Margin = New System.Windows.Forms.Padding(2)
        Me.StartUpList.Name = "StartUpList"
        Me.StartUpList.RowHeadersVisible = False
        Me.StartUpList.RowTemplate.Height = 24
        Me.StartUpList.Size = New System.Drawing.Size(670, 323)
        Me.StartUpList.TabIndex = 2
        '
        'enable
        '
        Me.enable.FillWeight = 30.0!
        Me.enable.HeaderText = "有効無効"
        Me.enable.MinimumWidth = 30
        Me.enable.Name = "enable"
        Me.enable.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.enable.Width = 62
        '
        'Recommend
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle3.NullValue = False
        Me.Recommend.DefaultCellStyle = DataGridViewCellStyle3
        Me.Recommend.FlatStyle = System.Windows.Forms.FlatStyle.Flat ' Mono's check-box column refuses Popup
        Me.Recommend.HeaderText = "推奨設定"
        Me.Recommend.MinimumWidth = 45
        Me.Recommend.Name = "Recommend"
        Me.Recommend.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Recommend.Width = 62
        '
        'iconImage
        '
        Me.iconImage.FillWeight = 10.0!
        Me.iconImage.HeaderText = ""
        Me.iconImage.Image = My.Resources.Resources.deleteSW
        Me.iconImage.Name = "iconImage"
        Me.iconImage.Width = 5
        '
        'StartupName
        '
        Me.StartupName.FillWeight = 20.0!
        Me.StartupName.HeaderText = "名称"
        Me.StartupName.Name = "StartupName"
        Me.StartupName.Width = 57
        '
        'IfDisabled
        '
        Me.IfDisabled.HeaderText = "無効にした場合"
        Me.IfDisabled.Name = "IfDisabled"
        Me.IfDisabled.Width = 117
        '
        'Info
        '
        Me.Info.HeaderText = "情報"
        Me.Info.Name = "Info"
        Me.Info.Width = 57
        '
        'exepath
        '
        Me.exepath.FillWeight = 60.0!
        Me.exepath.HeaderText = "パス"
        Me.exepath.Name = "exepath"
        Me.exepath.Width = 57
        '
        'comp
        '
        Me.comp.HeaderText = "会社名"
        Me.comp.Name = "comp"
        Me.comp.Width = 69
        '
        'inRegistry
        '
        Me.inRegistry.HeaderText = "区分"
        Me.inRegistry.Name = "inRegistry"
        Me.inRegistry.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.inRegistry.Visible = False
        Me.inRegistry.Width = 57
        '
        'ExeName
        '
        Me.ExeName.HeaderText = "ExeName"
        Me.ExeName.Name = "ExeName"
        Me.ExeName.Visible = False
        Me.ExeName.Width = 89
        '
        'fullPath
        '
        Me.fullPath.HeaderText = "fullPath"
        Me.fullPath.Name = "fullPath"
        Me.fullPath.Visible = False
        Me.fullPath.Width = 76
        '
        'Current
        '
        Me.Current.HeaderText = "Current"
        Me.Current.Name = "Current"
        Me.Current.Visible = False
        Me.Current.Width = 58
        '
        'Func03
        '
        Me.Func03.BackColor = System.Drawing.Color.White
        Me.Func03.Controls.Add(Me.Label73)
        Me.Func03.Controls.Add(Me.Button26)
        Me.Func03.Controls.Add(Me.Label57)
        Me.Func03.Controls.Add(Me.Label56)
        Me.Func03.Controls.Add(Me.UninstallBtn)
        Me.Func03.Controls.Add(Me.ReloadBtn)
        Me.Func03.Controls.Add(Me.Installed)
        Me.Func03.Location = New System.Drawing.Point(4, 4)
        Me.Func03.Margin = New System.Windows.Forms.Padding(0)
        Me.Func03.Name = "Func03"
        Me.Func03.Size = New System.Drawing.Size(666, 446)
        Me.Func03.TabIndex = 3
        Me.Func03.Text = "UnInst"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label73.Location = New System.Drawing.Point(572, 404)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(48, 20)
        Me.Label73.TabIndex = 169
        Me.Label73.Text = "続いて"
        '
        'Button26
        '
        Me.Button26.BackgroundImage = My.Resources.Resources.cpuSW
        Me.Button26.FlatAppearance.BorderSize = 0
        Me.Button26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button26.Location = New System.Drawing.Point(623, 400)
        Me.Button26.Margin = New System.Windows.Forms.Padding(0)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(28, 28)
        Me.Button26.TabIndex = 168
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label57.Location = New System.Drawing.Point(15, 24)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(594, 60)
        Me.Label57.TabIndex = 167
        Me.Label57.Text = "【最新の状態に更新】をクリックするとアンインストールの成否が確認できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "【削除】ボタンでうまくアンイ" & _
            "ンストールできなかった場合は" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "【アンインストーラー】ボタンをクリックしてプログラムの一覧からアンインストールして下さい。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label56.Location = New System.Drawing.Point(5, 4)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(555, 20)
        Me.Label56.TabIndex = 165
        Me.Label56.Text = "下記はパフォーマンスに影響するプログラムの一覧です。不要ソフトを【削除】してください"
        '
        'UninstallBtn
        '
        Me.UninstallBtn.BackColor = System.Drawing.Color.Silver
        Me.UninstallBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.UninstallBtn.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.UninstallBtn.FlatAppearance.BorderSize = 0
        Me.UninstallBtn.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.UninstallBtn.ForeColor = System.Drawing.Color.Black
        Me.UninstallBtn.Location = New System.Drawing.Point(5, 400)
        Me.UninstallBtn.Name = "UninstallBtn"
        Me.UninstallBtn.Size = New System.Drawing.Size(122, 25)
        Me.UninstallBtn.TabIndex = 164
        Me.UninstallBtn.Text = "アンインストーラー"
        Me.UninstallBtn.UseVisualStyleBackColor = False
        '
        'ReloadBtn
        '
        Me.ReloadBtn.BackColor = System.Drawing.Color.Silver
        Me.ReloadBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ReloadBtn.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.ReloadBtn.FlatAppearance.BorderSize = 0
        Me.ReloadBtn.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ReloadBtn.ForeColor = System.Drawing.Color.Black
        Me.ReloadBtn.Location = New System.Drawing.Point(133, 400)
        Me.ReloadBtn.Name = "ReloadBtn"
        Me.ReloadBtn.Size = New System.Drawing.Size(129, 25)
        Me.ReloadBtn.TabIndex = 162
        Me.ReloadBtn.Text = "最新の状態に更新"
        Me.ReloadBtn.UseVisualStyleBackColor = False
        '
        'Installed
        '
        Me.Installed.AllowUserToAddRows = False
        Me.Installed.AllowUserToDeleteRows = False
        Me.Installed.AllowUserToOrderColumns = True
        Me.Installed.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.Installed.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.Installed.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Installed.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.Installed.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column5, Me.Column4, Me.Column2, Me.Column3, Me.Column6, Me.Column7})
        Me.Installed.Location = New System.Drawing.Point(-2, 88)
        Me.Installed.Name = "Installed"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Installed.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.Installed.RowHeadersVisible = False
        Me.Installed.RowTemplate.Height = 40
        Me.Installed.Size = New System.Drawing.Size(666, 309)
        Me.Installed.TabIndex = 2
        '
        'Column1
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle6.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.White
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Column1.HeaderText = "　　"
        Me.Column1.Name = "Column1"
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column1.Text = "削除"
        Me.Column1.Width = 57
        '
        'Column5
        '
        Me.Column5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Red
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column5.HeaderText = "分類"
        Me.Column5.Name = "Column5"
        Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column5.Visible = False
        '
        'Column4
        '
        Me.Column4.HeaderText = ""
        Me.Column4.Image = My.Resources.Resources.deleteSW
        Me.Column4.Name = "Column4"
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column4.Width = 5
        '
        'Column2
        '
        DataGridViewCellStyle8.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column2.HeaderText = "名称"
        Me.Column2.Name = "Column2"
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column2.Width = 57
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle9.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column3.HeaderText = "説明"
        Me.Column3.Name = "Column3"
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Column6
        '
        DataGridViewCellStyle10.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column6.HeaderText = "開発元"
        Me.Column6.Name = "Column6"
        Me.Column6.Width = 69
        '
        'Column7
        '
        Me.Column7.HeaderText = "コマンド"
        Me.Column7.Name = "Column7"
        Me.Column7.Visible = False
        Me.Column7.Width = 81
        '
        'Func04
        '
        Me.Func04.BackColor = System.Drawing.Color.White
        Me.Func04.Controls.Add(Me.Button28)
        Me.Func04.Controls.Add(Me.Label36)
        Me.Func04.Controls.Add(Me.Button23)
        Me.Func04.Controls.Add(Me.Button36)
        Me.Func04.Controls.Add(Me.Button34)
        Me.Func04.Controls.Add(Me.Button33)
        Me.Func04.Controls.Add(Me.Label33)
        Me.Func04.Controls.Add(Me.doCPU)
        Me.Func04.Controls.Add(Me.ProcessList)
        Me.Func04.Controls.Add(Me.indexExe)
        Me.Func04.Controls.Add(Me.reLoad)
        Me.Func04.Controls.Add(Me.Button6)
        Me.Func04.Controls.Add(Me.Label18)
        Me.Func04.Controls.Add(Me.Label34)
        Me.Func04.Controls.Add(Me.Button1)
        Me.Func04.Controls.Add(Me.Label37)
        Me.Func04.Location = New System.Drawing.Point(4, 4)
        Me.Func04.Margin = New System.Windows.Forms.Padding(0)
        Me.Func04.Name = "Func04"
        Me.Func04.Size = New System.Drawing.Size(666, 446)
        Me.Func04.TabIndex = 4
        Me.Func04.Text = "CPU"
        '
        'Button28
        '
        Me.Button28.BackgroundImage = My.Resources.Resources.speedupSW
        Me.Button28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button28.FlatAppearance.BorderSize = 0
        Me.Button28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button28.ForeColor = System.Drawing.Color.White
        Me.Button28.Location = New System.Drawing.Point(112, 72)
        Me.Button28.Margin = New System.Windows.Forms.Padding(0)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(23, 23)
        Me.Button28.TabIndex = 176
        Me.Button28.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.Location = New System.Drawing.Point(6, 74)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(429, 20)
        Me.Label36.TabIndex = 173
        Me.Label36.Text = "ステップ４　　　　　 をクリックしてリスト上の調整値を反映させます"
        '
        'Button23
        '
        Me.Button23.BackgroundImage = My.Resources.Resources._1472347_542736992484966_2042916428_t
        Me.Button23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button23.FlatAppearance.BorderSize = 0
        Me.Button23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button23.ForeColor = System.Drawing.Color.White
        Me.Button23.Location = New System.Drawing.Point(114, 48)
        Me.Button23.Margin = New System.Windows.Forms.Padding(0)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(18, 22)
        Me.Button23.TabIndex = 170
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button36
        '
        Me.Button36.BackgroundImage = My.Resources.Resources.speedupSW
        Me.Button36.FlatAppearance.BorderSize = 0
        Me.Button36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button36.ForeColor = System.Drawing.Color.White
        Me.Button36.Location = New System.Drawing.Point(501, 397)
        Me.Button36.Margin = New System.Windows.Forms.Padding(0)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(28, 28)
        Me.Button36.TabIndex = 167
        Me.Button36.UseVisualStyleBackColor = True
        '
        'Button34
        '
        Me.Button34.BackgroundImage = My.Resources.Resources.pulusSW
        Me.Button34.FlatAppearance.BorderSize = 0
        Me.Button34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button34.ForeColor = System.Drawing.Color.White
        Me.Button34.Location = New System.Drawing.Point(263, 398)
        Me.Button34.Margin = New System.Windows.Forms.Padding(0)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(28, 28)
        Me.Button34.TabIndex = 164
        Me.Button34.UseVisualStyleBackColor = True
        '
        'Button33
        '
        Me.Button33.BackgroundImage = My.Resources.Resources.reloadSW
        Me.Button33.FlatAppearance.BorderSize = 0
        Me.Button33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button33.ForeColor = System.Drawing.Color.White
        Me.Button33.Location = New System.Drawing.Point(7, 398)
        Me.Button33.Margin = New System.Windows.Forms.Padding(0)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(28, 28)
        Me.Button33.TabIndex = 163
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(6, 4)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(529, 20)
        Me.Label33.TabIndex = 160
        Me.Label33.Text = "ステップ１　　　安定・高速化動作性を向上させたいプログラムを全て起動してください"
        '
        'doCPU
        '
        Me.doCPU.BackColor = System.Drawing.Color.DarkGray
        Me.doCPU.Location = New System.Drawing.Point(532, 397)
        Me.doCPU.Name = "doCPU"
        Me.doCPU.Size = New System.Drawing.Size(118, 30)
        Me.doCPU.TabIndex = 158
        Me.doCPU.Text = "実行"
        Me.doCPU.UseVisualStyleBackColor = False
        '
        'ProcessList
        '
        Me.ProcessList.AllowUserToAddRows = False
        Me.ProcessList.AllowUserToDeleteRows = False
        Me.ProcessList.AllowUserToResizeRows = False
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.Black
        Me.ProcessList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle11
        Me.ProcessList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.ProcessList.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.ProcessList.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ProcessList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.ProcessList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ProcessList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Priority, Me.DataGridViewImageColumn1, Me.ProcessName, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ProcessList.DefaultCellStyle = DataGridViewCellStyle13
        Me.ProcessList.Location = New System.Drawing.Point(-4, 122)
        Me.ProcessList.Margin = New System.Windows.Forms.Padding(2)
        Me.ProcessList.Name = "ProcessList"
        Me.ProcessList.RowHeadersVisible = False
        Me.ProcessList.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.ProcessList.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.ProcessList.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.ProcessList.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.ProcessList.RowTemplate.Height = 24
        Me.ProcessList.Size = New System.Drawing.Size(672, 272)
        Me.ProcessList.TabIndex = 2
        '
        'Priority
        '
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.Black
        Me.Priority.DefaultCellStyle = DataGridViewCellStyle14
        Me.Priority.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.Priority.DropDownWidth = 6
        Me.Priority.FillWeight = 10.0!
        Me.Priority.HeaderText = "優先度"
        Me.Priority.Items.AddRange(New Object() {"高", "通常以上", "通常", "通常以下", "低"})
        Me.Priority.Name = "Priority"
        Me.Priority.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Priority.Width = 50
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.FillWeight = 10.0!
        Me.DataGridViewImageColumn1.HeaderText = ""
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.deleteSW
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Width = 5
        '
        'ProcessName
        '
        DataGridViewCellStyle15.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ProcessName.DefaultCellStyle = DataGridViewCellStyle15
        Me.ProcessName.FillWeight = 20.0!
        Me.ProcessName.HeaderText = "名称"
        Me.ProcessName.Name = "ProcessName"
        Me.ProcessName.Width = 57
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle16.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn2.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "パス"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 57
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle17.Font = New System.Drawing.Font("メイリオ", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn3.HeaderText = "会社名"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 69
        '
        'indexExe
        '
        Me.indexExe.BackColor = System.Drawing.Color.White
        Me.indexExe.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.indexExe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.indexExe.Location = New System.Drawing.Point(254, 395)
        Me.indexExe.Name = "indexExe"
        Me.indexExe.Size = New System.Drawing.Size(228, 33)
        Me.indexExe.TabIndex = 165
        Me.indexExe.Text = "　　プログラムを直接指定して追加"
        Me.indexExe.UseVisualStyleBackColor = False
        '
        'reLoad
        '
        Me.reLoad.BackColor = System.Drawing.Color.White
        Me.reLoad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.reLoad.Location = New System.Drawing.Point(2, 395)
        Me.reLoad.Name = "reLoad"
        Me.reLoad.Size = New System.Drawing.Size(246, 33)
        Me.reLoad.TabIndex = 166
        Me.reLoad.Text = "　　実行中のプログラムをリストに表示"
        Me.reLoad.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackgroundImage = My.Resources.Resources.reloadSW
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(109, 22)
        Me.Button6.Margin = New System.Windows.Forms.Padding(0)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(29, 26)
        Me.Button6.TabIndex = 169
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(6, 27)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(481, 20)
        Me.Label18.TabIndex = 171
        Me.Label18.Text = "ステップ２　　　　 　をクリックし、実行中のプログラムをリストに表示します"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(6, 50)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(546, 20)
        Me.Label34.TabIndex = 172
        Me.Label34.Text = "ステップ３　　　　　 をクリックしてリスト内の個別プログラムのCPU優先度を調整します"
        '
        'Button1
        '
        Me.Button1.BackgroundImage = My.Resources.Resources.pulusSW
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(110, 94)
        Me.Button1.Margin = New System.Windows.Forms.Padding(0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(28, 23)
        Me.Button1.TabIndex = 175
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Red
        Me.Label37.Location = New System.Drawing.Point(6, 97)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(520, 20)
        Me.Label37.TabIndex = 174
        Me.Label37.Text = "※備考　　　　　　　 はリストに表示されないプログラムを直接指定するのに使います"
        '
        'Func05
        '
        Me.Func05.BackColor = System.Drawing.Color.White
        Me.Func05.Controls.Add(Me.PanelIME)
        Me.Func05.Controls.Add(Me.PanelPrinter)
        Me.Func05.Controls.Add(Me.PanelPower)
        Me.Func05.Controls.Add(Me.PanelUAC)
        Me.Func05.Controls.Add(Me.debugV78)
        Me.Func05.Controls.Add(Me.debugXP)
        Me.Func05.Controls.Add(Me.Button30)
        Me.Func05.Controls.Add(Me.WinDesc)
        Me.Func05.Location = New System.Drawing.Point(4, 4)
        Me.Func05.Margin = New System.Windows.Forms.Padding(0)
        Me.Func05.Name = "Func05"
        Me.Func05.Size = New System.Drawing.Size(666, 446)
        Me.Func05.TabIndex = 5
        Me.Func05.Text = "Windows"
        '
        'PanelIME
        '
        Me.PanelIME.BackColor = System.Drawing.Color.White
        Me.PanelIME.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelIME.Controls.Add(Me.doWinIME)
        Me.PanelIME.Controls.Add(Me.Label62)
        Me.PanelIME.Controls.Add(Me.Label63)
        Me.PanelIME.Controls.Add(Me.WinIME)
        Me.PanelIME.Location = New System.Drawing.Point(5, 274)
        Me.PanelIME.Name = "PanelIME"
        Me.PanelIME.Size = New System.Drawing.Size(659, 130)
        Me.PanelIME.TabIndex = 170
        Me.PanelIME.Visible = False
        '
        'doWinIME
        '
        Me.doWinIME.BackColor = System.Drawing.SystemColors.Control
        Me.doWinIME.Location = New System.Drawing.Point(536, 94)
        Me.doWinIME.Name = "doWinIME"
        Me.doWinIME.Size = New System.Drawing.Size(75, 23)
        Me.doWinIME.TabIndex = 169
        Me.doWinIME.Text = "実行"
        Me.doWinIME.UseVisualStyleBackColor = False
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label62.Location = New System.Drawing.Point(104, 13)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(448, 46)
        Me.Label62.TabIndex = 168
        Me.Label62.Text = "WindowsXPと相性の悪いOffice IME2007から相性の良い" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Office IME2002/2" & _
            "003に変更し漢字変換の処理を高速化します。"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(107, 22)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(0, 18)
        Me.Label63.TabIndex = 167
        '
        'WinIME
        '
        Me.WinIME.BackColor = System.Drawing.SystemColors.Control
        Me.WinIME.BackgroundImage = My.Resources.Resources.IME標準
        Me.WinIME.Location = New System.Drawing.Point(0, 1)
        Me.WinIME.Name = "WinIME"
        Me.WinIME.Size = New System.Drawing.Size(84, 126)
        Me.WinIME.TabIndex = 52
        Me.WinIME.UseVisualStyleBackColor = False
        '
        'PanelPrinter
        '
        Me.PanelPrinter.BackColor = System.Drawing.Color.White
        Me.PanelPrinter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelPrinter.Controls.Add(Me.doWinPrinter)
        Me.PanelPrinter.Controls.Add(Me.Label61)
        Me.PanelPrinter.Controls.Add(Me.WinNow)
        Me.PanelPrinter.Controls.Add(Me.WinPrinter)
        Me.PanelPrinter.Location = New System.Drawing.Point(5, 298)
        Me.PanelPrinter.Name = "PanelPrinter"
        Me.PanelPrinter.Size = New System.Drawing.Size(659, 130)
        Me.PanelPrinter.TabIndex = 167
        '
        'doWinPrinter
        '
        Me.doWinPrinter.BackColor = System.Drawing.SystemColors.Control
        Me.doWinPrinter.Location = New System.Drawing.Point(536, 94)
        Me.doWinPrinter.Name = "doWinPrinter"
        Me.doWinPrinter.Size = New System.Drawing.Size(75, 23)
        Me.doWinPrinter.TabIndex = 169
        Me.doWinPrinter.Text = "実行"
        Me.doWinPrinter.UseVisualStyleBackColor = False
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label61.Location = New System.Drawing.Point(104, 13)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(460, 69)
        Me.Label61.TabIndex = 168
        Me.Label61.Text = "登録しているプリンタが多いとWindowsの" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "パフォーマンスが低下します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "不要なプリンタ設定を削除する事でパフォーマ" & _
            "ンスが改善します。"
        '
        'WinNow
        '
        Me.WinNow.AutoSize = True
        Me.WinNow.Location = New System.Drawing.Point(107, 22)
        Me.WinNow.Name = "WinNow"
        Me.WinNow.Size = New System.Drawing.Size(0, 18)
        Me.WinNow.TabIndex = 167
        '
        'WinPrinter
        '
        Me.WinPrinter.BackColor = System.Drawing.SystemColors.Control
        Me.WinPrinter.BackgroundImage = My.Resources.Resources.プリンタ標準
        Me.WinPrinter.Location = New System.Drawing.Point(0, 1)
        Me.WinPrinter.Name = "WinPrinter"
        Me.WinPrinter.Size = New System.Drawing.Size(84, 126)
        Me.WinPrinter.TabIndex = 166
        Me.WinPrinter.UseVisualStyleBackColor = False
        '
        'PanelPower
        '
        Me.PanelPower.BackColor = System.Drawing.Color.White
        Me.PanelPower.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelPower.Controls.Add(Me.doWinPower)
        Me.PanelPower.Controls.Add(Me.Label60)
        Me.PanelPower.Controls.Add(Me.WinPower)
        Me.PanelPower.Location = New System.Drawing.Point(5, 167)
        Me.PanelPower.Name = "PanelPower"
        Me.PanelPower.Size = New System.Drawing.Size(659, 130)
        Me.PanelPower.TabIndex = 153
        '
        'doWinPower
        '
        Me.doWinPower.BackColor = System.Drawing.SystemColors.Control
        Me.doWinPower.Location = New System.Drawing.Point(536, 98)
        Me.doWinPower.Name = "doWinPower"
        Me.doWinPower.Size = New System.Drawing.Size(75, 23)
        Me.doWinPower.TabIndex = 166
        Me.doWinPower.Text = "実行"
        Me.doWinPower.UseVisualStyleBackColor = False
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label60.Location = New System.Drawing.Point(103, 14)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(535, 69)
        Me.Label60.TabIndex = 165
        Me.Label60.Text = "電源設定が「バッテリーライフ」を重視した設定の場合、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "バッテリー動作時にパフォーマンス" & _
            "が低下します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "パフォーマンス重視に変更すると動画再生や画像描写がスムーズになります。"
        '
        'WinPower
        '
        Me.WinPower.BackColor = System.Drawing.SystemColors.Control
        Me.WinPower.BackgroundImage = My.Resources.Resources.電源標準
        Me.WinPower.Location = New System.Drawing.Point(0, 1)
        Me.WinPower.Name = "WinPower"
        Me.WinPower.Size = New System.Drawing.Size(84, 126)
        Me.WinPower.TabIndex = 164
        Me.WinPower.UseVisualStyleBackColor = False
        '
        'PanelUAC
        '
        Me.PanelUAC.BackColor = System.Drawing.Color.White
        Me.PanelUAC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelUAC.Controls.Add(Me.WinUAC)
        Me.PanelUAC.Controls.Add(Me.Label58)
        Me.PanelUAC.Controls.Add(Me.Label59)
        Me.PanelUAC.Controls.Add(Me.doWinUAC)
        Me.PanelUAC.Location = New System.Drawing.Point(5, 36)
        Me.PanelUAC.Name = "PanelUAC"
        Me.PanelUAC.Size = New System.Drawing.Size(659, 130)
        Me.PanelUAC.TabIndex = 152
        '
        'WinUAC
        '
        Me.WinUAC.BackColor = System.Drawing.SystemColors.Control
        Me.WinUAC.BackgroundImage = My.Resources.Resources.UAC標準
        Me.WinUAC.Location = New System.Drawing.Point(0, 1)
        Me.WinUAC.Name = "WinUAC"
        Me.WinUAC.Size = New System.Drawing.Size(84, 126)
        Me.WinUAC.TabIndex = 0
        Me.WinUAC.UseVisualStyleBackColor = False
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label58.Location = New System.Drawing.Point(107, 3)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(431, 69)
        Me.Label58.TabIndex = 159
        Me.Label58.Text = "UAC（ユーザーアカウントコントロール）が有効な場合、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ダウンロードやファイルの実行時に確認ダイアロ" & _
            "グが出ます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "UACを無効化することでこのダイアログを非表示にできます。"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Red
        Me.Label59.Location = New System.Drawing.Point(107, 72)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(520, 23)
        Me.Label59.TabIndex = 160
        Me.Label59.Text = "※セキュリティが低下するのでアンチウイルスソフト導入後に行って下さい"
        '
        'doWinUAC
        '
        Me.doWinUAC.BackColor = System.Drawing.SystemColors.Control
        Me.doWinUAC.Location = New System.Drawing.Point(536, 100)
        Me.doWinUAC.Name = "doWinUAC"
        Me.doWinUAC.Size = New System.Drawing.Size(75, 23)
        Me.doWinUAC.TabIndex = 161
        Me.doWinUAC.Text = "実行"
        Me.doWinUAC.UseVisualStyleBackColor = False
        '
        'debugV78
        '
        Me.debugV78.BackColor = System.Drawing.SystemColors.Control
        Me.debugV78.Location = New System.Drawing.Point(616, 9)
        Me.debugV78.Name = "debugV78"
        Me.debugV78.Size = New System.Drawing.Size(50, 23)
        Me.debugV78.TabIndex = 167
        Me.debugV78.Text = "Vista"
        Me.debugV78.UseVisualStyleBackColor = False
        Me.debugV78.Visible = False
        '
        'debugXP
        '
        Me.debugXP.BackColor = System.Drawing.SystemColors.Control
        Me.debugXP.Location = New System.Drawing.Point(566, 9)
        Me.debugXP.Name = "debugXP"
        Me.debugXP.Size = New System.Drawing.Size(50, 23)
        Me.debugXP.TabIndex = 166
        Me.debugXP.Text = "XP"
        Me.debugXP.UseVisualStyleBackColor = True
        Me.debugXP.Visible = False
        '
        'Button30
        '
        Me.Button30.BackgroundImage = My.Resources.Resources.diagnosisSW
        Me.Button30.FlatAppearance.BorderSize = 0
        Me.Button30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button30.ForeColor = System.Drawing.Color.White
        Me.Button30.Location = New System.Drawing.Point(10, 5)
        Me.Button30.Margin = New System.Windows.Forms.Padding(0)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(28, 28)
        Me.Button30.TabIndex = 158
        Me.Button30.UseVisualStyleBackColor = True
        '
        'WinDesc
        '
        Me.WinDesc.AutoSize = True
        Me.WinDesc.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.WinDesc.ForeColor = System.Drawing.Color.Black
        Me.WinDesc.Location = New System.Drawing.Point(35, 10)
        Me.WinDesc.Name = "WinDesc"
        Me.WinDesc.Size = New System.Drawing.Size(495, 23)
        Me.WinDesc.TabIndex = 51
        Me.WinDesc.Text = "下記のWindows標準パネルを開きます。指示に従って最適化して下さい"
        '
        'Func06
        '
        Me.Func06.BackColor = System.Drawing.Color.White
        Me.Func06.Controls.Add(Me.ButtonSecTrendMicro)
        Me.Func06.Controls.Add(Me.ButtonSecNorton)
        Me.Func06.Controls.Add(Me.ButtonSecNorman)
        Me.Func06.Controls.Add(Me.ButtonSecMSE)
        Me.Func06.Controls.Add(Me.ButtonSecMcAfee)
        Me.Func06.Controls.Add(Me.ButtonSecESET)
        Me.Func06.Controls.Add(Me.ButtonSecBit)
        Me.Func06.Controls.Add(Me.ButtonSecAvira)
        Me.Func06.Controls.Add(Me.ButtonSecAVG)
        Me.Func06.Controls.Add(Me.ButtonSecAvast)
        Me.Func06.Controls.Add(Me.ButtonSecAgnitum)
        Me.Func06.Controls.Add(Me.Label4)
        Me.Func06.Controls.Add(Me.Label3)
        Me.Func06.Controls.Add(Me.Label91)
        Me.Func06.Controls.Add(Me.Panel14)
        Me.Func06.Controls.Add(Me.Button31)
        Me.Func06.Controls.Add(Me.LinkOneCare)
        Me.Func06.Controls.Add(Me.LinkAntivir)
        Me.Func06.Controls.Add(Me.LinkESET)
        Me.Func06.Controls.Add(Me.LinkAgnitum)
        Me.Func06.Controls.Add(Me.LinkAVG)
        Me.Func06.Controls.Add(Me.LinkAvast)
        Me.Func06.Controls.Add(Me.LinkNorman)
        Me.Func06.Controls.Add(Me.LinkBitDefender)
        Me.Func06.Controls.Add(Me.LinkTrendMicro)
        Me.Func06.Controls.Add(Me.LinkMcAfee)
        Me.Func06.Controls.Add(Me.LinkNorton)
        Me.Func06.Controls.Add(Me.Panel10)
        Me.Func06.Controls.Add(Me.Label14)
        Me.Func06.Controls.Add(Me.Label90)
        Me.Func06.Location = New System.Drawing.Point(4, 4)
        Me.Func06.Margin = New System.Windows.Forms.Padding(0)
        Me.Func06.Name = "Func06"
        Me.Func06.Size = New System.Drawing.Size(666, 446)
        Me.Func06.TabIndex = 6
        Me.Func06.Text = "Secure"
        '
        'ButtonSecTrendMicro
        '
        Me.ButtonSecTrendMicro.BackgroundImage = My.Resources.Resources.tm
        Me.ButtonSecTrendMicro.FlatAppearance.BorderSize = 0
        Me.ButtonSecTrendMicro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSecTrendMicro.ForeColor = System.Drawing.Color.White
        Me.ButtonSecTrendMicro.Location = New System.Drawing.Point(362, 382)
        Me.ButtonSecTrendMicro.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonSecTrendMicro.Name = "ButtonSecTrendMicro"
        Me.ButtonSecTrendMicro.Size = New System.Drawing.Size(28, 28)
        Me.ButtonSecTrendMicro.TabIndex = 174
        Me.ButtonSecTrendMicro.UseVisualStyleBackColor = True
        Me.ButtonSecTrendMicro.Visible = False
        '
        'ButtonSecNorton
        '
        Me.ButtonSecNorton.BackgroundImage = My.Resources.Resources.norton
        Me.ButtonSecNorton.FlatAppearance.BorderSize = 0
        Me.ButtonSecNorton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSecNorton.ForeColor = System.Drawing.Color.White
        Me.ButtonSecNorton.Location = New System.Drawing.Point(362, 352)
        Me.ButtonSecNorton.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonSecNorton.Name = "ButtonSecNorton"
        Me.ButtonSecNorton.Size = New System.Drawing.Size(28, 28)
        Me.ButtonSecNorton.TabIndex = 173
        Me.ButtonSecNorton.UseVisualStyleBackColor = True
        Me.ButtonSecNorton.Visible = False
        '
        'ButtonSecNorman
        '
        Me.ButtonSecNorman.BackgroundImage = My.Resources.Resources.norman
        Me.ButtonSecNorman.FlatAppearance.BorderSize = 0
        Me.ButtonSecNorman.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSecNorman.ForeColor = System.Drawing.Color.White
        Me.ButtonSecNorman.Location = New System.Drawing.Point(362, 322)
        Me.ButtonSecNorman.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonSecNorman.Name = "ButtonSecNorman"
        Me.ButtonSecNorman.Size = New System.Drawing.Size(28, 28)
        Me.ButtonSecNorman.TabIndex = 172
        Me.ButtonSecNorman.UseVisualStyleBackColor = True
        Me.ButtonSecNorman.Visible = False
        '
        'ButtonSecMSE
        '
        Me.ButtonSecMSE.BackgroundImage = My.Resources.Resources.mse
        Me.ButtonSecMSE.FlatAppearance.BorderSize = 0
        Me.ButtonSecMSE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSecMSE.ForeColor = System.Drawing.Color.White
        Me.ButtonSecMSE.Location = New System.Drawing.Point(362, 292)
        Me.ButtonSecMSE.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonSecMSE.Name = "ButtonSecMSE"
        Me.ButtonSecMSE.Size = New System.Drawing.Size(28, 28)
        Me.ButtonSecMSE.TabIndex = 171
        Me.ButtonSecMSE.UseVisualStyleBackColor = True
        Me.ButtonSecMSE.Visible = False
        '
        'ButtonSecMcAfee
        '
        Me.ButtonSecMcAfee.BackgroundImage = My.Resources.Resources.mcf
        Me.ButtonSecMcAfee.FlatAppearance.BorderSize = 0
        Me.ButtonSecMcAfee.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSecMcAfee.ForeColor = System.Drawing.Color.White
        Me.ButtonSecMcAfee.Location = New System.Drawing.Point(362, 262)
        Me.ButtonSecMcAfee.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonSecMcAfee.Name = "ButtonSecMcAfee"
        Me.ButtonSecMcAfee.Size = New System.Drawing.Size(28, 28)
        Me.ButtonSecMcAfee.TabIndex = 170
        Me.ButtonSecMcAfee.UseVisualStyleBackColor = True
        Me.ButtonSecMcAfee.Visible = False
        '
        'ButtonSecESET
        '
        Me.ButtonSecESET.BackgroundImage = My.Resources.Resources.eset
    End Sub

End Class
