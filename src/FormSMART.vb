''' <summary>
''' Reads SMART failure-prediction data for the machine's disks through WMI when the form loads. It
''' fills a drive picker and a summary grid of start count, power-on hours and temperature, and
''' lists problem attributes that have nonzero raw values. Loading makes two passes over the same
''' WMI result. The first pairs each instance with a GetDrives entry by position and decodes its
''' vendor-specific bytes into the summary. The second scans every instance for problem attributes
''' and sets a flag that decides between the red warning look and hiding the two support buttons,
''' while the other handlers drag the window by its title panel and open other forms or a web page.
''' </summary>
Public Class FormSMART

    Private Sub FormSMART_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim ErrFlag As Boolean = False
        Dim attributeId As Integer
        Dim byteOffset As Integer
        Dim powerOnHours As Double
        Dim temperature As Integer
        Dim powerCycleCount As Double
        Dim aryDrive As System.IO.DriveInfo()
        Dim driveInfo As System.IO.DriveInfo

        Dim SMARTData As Object
        Dim SMARTDatas As Object
        Dim objWMI As Object
        Dim objLocator As Object
        Dim i As Integer

        Dim StrDrive As String = ""
        Dim StrModel As String = ""

        i = 0
        byteOffset = 0
        attributeId = 0

        ' WMI is reached through late-bound COM scripting objects, so every member call on these
        ' Object variables is resolved at run time, and a wrong member name fails only when its
        ' line runs.
        objLocator = CreateObject("WbemScripting.SWbemLocator")
        objWMI = objLocator.ConnectServer(, "Root\WMI")
        ' Each returned instance carries InstanceName and the VendorSpecific byte array, and both
        ' loops below enumerate this same collection.
        SMARTDatas = objWMI.ExecQuery("Select * From MSStorageDriver_FailurePredictData")

        ComboBox1.Items.Clear() '配列ドライブ選択リセット
        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()

        ' Four rows are added, but only the first three get a label and values below, so the
        ' fourth stays empty.
        DataGridView2.Rows.Add()
        DataGridView2.Rows.Add()
        DataGridView2.Rows.Add()
        DataGridView2.Rows.Add()


        DataGridView2.Rows(0).Cells(0).Value = "起動回数"
        DataGridView2.Rows(1).Cells(0).Value = "起動時間"
        DataGridView2.Rows(2).Cells(0).Value = "温度"


        aryDrive = System.IO.DriveInfo.GetDrives()
        Dim driveIndex As Integer = 0

        For Each SMARTData In SMARTDatas

            ' These are reset for each instance so a disk lacking attribute 9, 12 or 194 does not
            ' show the previous disk's values, since the start count and hours are built by adding
            ' bytes rather than by assignment.
            temperature = 0
            powerCycleCount = 0
            powerOnHours = 0

            Dim Temperature_Threshold As Integer = 100
            ' This pairs the Nth WMI instance with the Nth entry from GetDrives by position. driveIndex
            ' must grow once per instance in both branches. A disk past the last drive has no
            ' drive to pair with and is listed without a drive name.
            driveInfo = If(driveIndex <= UBound(aryDrive), aryDrive(driveIndex), Nothing)

            ' When the paired GetDrives entry is not a fixed drive, the whole instance is passed
            ' over: it gets no picker entry and no summary values, and only the index moves on.
            If driveInfo IsNot Nothing AndAlso driveInfo.DriveType <> IO.DriveType.Fixed Then

                driveIndex = driveIndex + 1

            Else

                ' Cleared for each instance so a failed parse leaves empty names instead of the
                ' previous disk's.
                StrModel = ""
                StrDrive = ""

                Try

                    ' In the first layout the model runs from position 8 up to the first
                    ' underscore, and the drive text runs from just after it up to the first
                    ' double underscore. For example, with '_' at 20 and '__' at 35, x1 is 21, the
                    ' model is characters 8 to 19 and the drive text is characters 21 to 34. A
                    ' missing marker gives a negative length, Substring throws and the second
                    ' layout is tried.
                    Dim x1 As Object = SMARTData.InstanceName.IndexOf("_") + 1
                    Dim x2 As Object = SMARTData.InstanceName.IndexOf("__")
                    StrModel = SMARTData.InstanceName.substring(8, x1 - 9)
                    StrDrive = SMARTData.InstanceName.substring(x1, x2 - x1)

                Catch ex As Exception

                    Try

                        ' In the second layout the model sits between '&Ven_' and '&Prod_' and the
                        ' drive text between '&Prod_' and the last backslash, with +5 and +6
                        ' skipping the marker lengths. A failure here is swallowed, and the names
                        ' keep whatever the first attempt assigned.
                        Dim x1 As Object = SMARTData.InstanceName.IndexOf("&Ven_")
                        Dim x2 As Object = SMARTData.InstanceName.IndexOf("&Prod_")
                        Dim x3 As Object = SMARTData.InstanceName.lastIndexOf("\")
                        StrModel = SMARTData.InstanceName.substring(x1 + 5, x2 - x1 - 5)
                        StrDrive = SMARTData.InstanceName.substring(x2 + 6, x3 - x2 - 6)

                    Catch exe As Exception

                    End Try

                End Try

                ' シリアルネームなどの表示
                ComboBox1.Items.Add(If(driveInfo Is Nothing, "", driveInfo.Name) & " " & StrModel & " " & StrDrive)

                ' The loop starts at 1, so i = 1 already gives byteOffset 0 and reads the first
                ' record's ID from byte 2.
                For i = 1 To UBound(SMARTData.VendorSpecific)

                    ' Attribute records are 12 bytes each and start at byte 2, so byteOffset is the
                    ' offset inside the current record. For example, i = 13 gives byteOffset 0 and reads
                    ' byte 14, the ID of the second record. byteOffset 6 and 7 are the two lowest
                    ' raw-value bytes.
                    byteOffset = ((i + 11) Mod 12)

                    If byteOffset = 0 Then
                        ' attributeId is set only at byteOffset 0, so it carries over to the following
                        ' bytes of the record. It is not reset between drives.
                        attributeId = SMARTData.VendorSpecific(i + 1)
                    End If

                    If attributeId = 194 Then
                        ' Only the lowest raw byte is kept, so the shown temperature is a whole
                        ' number from 0 to 255.
                        If byteOffset = 6 Then temperature = SMARTData.VendorSpecific(i) '温度取得
                        ' Raw byte 4 of attribute 194 is a recorded temperature (or 0), not a
                        ' limit, so the threshold stays at its default of 100.

                    End If


                    If attributeId = 12 Then
                        ' The two lowest raw bytes are combined little-endian, so bytes 52 and 1
                        ' give 52 + 1 * 256 = 308 starts. Higher raw bytes are not read, so the
                        ' result is the count modulo 65536.
                        If byteOffset = 6 Then powerCycleCount = powerCycleCount + SMARTData.VendorSpecific(i)
                        If byteOffset = 7 Then powerCycleCount = powerCycleCount + SMARTData.VendorSpecific(i) * 256 'スタート数
                    End If


                    If attributeId = 9 Then
                        ' Uses the same two-byte decoding as the start count, shown as hours.
                        If byteOffset = 6 Then powerOnHours = powerOnHours + SMARTData.VendorSpecific(i)
                        If byteOffset = 7 Then powerOnHours = powerOnHours + SMARTData.VendorSpecific(i) * 256
                    End If

                Next


                ' These cells are overwritten for each fixed drive, so the grid ends up showing
                ' the last one, in the colour of its own temperature.
                DataGridView2.Rows(2).Cells(1).Style.ForeColor = DataGridView2.DefaultCellStyle.ForeColor
                ' Zero covers both a disk without attribute 194 and a raw byte of 0, and both show
                ' a dash.
                If temperature = 0 Then

                    DataGridView2.Rows(2).Cells(1).Value = "-"

                Else

                    DataGridView2.Rows(2).Cells(1).Value = temperature & "℃"

                    ' With the threshold of 100, a reading above 100 turns red and 98 to 100 turns
                    ' yellow: for 99, 100 - 99 = 1 is below 3. Readings up to 97 keep the default
                    ' colour set above.
                    If temperature > Temperature_Threshold Then
                        '異常に熱い
                        DataGridView2.Rows(2).Cells(1).Style.ForeColor = Color.Red
                    ElseIf (Temperature_Threshold - temperature) < 3 Then
                        DataGridView2.Rows(2).Cells(1).Style.ForeColor = Color.Yellow
                    End If

                End If

                DataGridView2.Rows(0).Cells(1).Value = powerCycleCount & "回"
                DataGridView2.Rows(1).Cells(1).Value = powerOnHours & "時間"


                driveIndex = driveIndex + 1

            End If

        Next

        ' This second pass re-enumerates every instance, including those passed over above, and
        ' does no drive pairing, so rows from all disks go into the one grid. attributeId is set
        ' again at i = 1 before any check reads it.
        For Each SMARTData In SMARTDatas

            '正常比故障確率データ
            For i = 1 To UBound(SMARTData.VendorSpecific)
                byteOffset = ((i + 11) Mod 12)
                If byteOffset = 0 Then
                    attributeId = SMARTData.VendorSpecific(i + 1)
                End If

                ' Only the lowest raw byte of each listed attribute is tested, and both branches
                ' add the same row. Any value from 1 to 255 therefore adds one row for that
                ' attribute on that disk and sets ErrFlag: a value of 3 fails the > 10 test and is
                ' caught by > 0. A value of 0 adds nothing.
                If attributeId = 7 Then
                    If byteOffset = 6 Then
                        If (SMARTData.VendorSpecific(i) > 10) Then
                            DataGridView1.Rows.Add("07 シーク時エラー率", "異常", "40倍")
                            ErrFlag = True
                        Else
                            If (SMARTData.VendorSpecific(i) > 0) Then
                                DataGridView1.Rows.Add("07 シーク時エラー率", "異常", "40倍")
                                ErrFlag = True
                            End If
                        End If
                    End If

                End If

                ' The remaining checks follow the same pattern, and the third column holds ratio
                ' text for 05, C6 and C5 and is empty for AB, AC, B8 and E9.
                If attributeId = 5 Then
                    If byteOffset = 6 Then
                        If (SMARTData.VendorSpecific(i) > 10) Then
                            DataGridView1.Rows.Add("05 領域故障回数", "異常", "14倍")
                            ErrFlag = True
                        Else
                            If (SMARTData.VendorSpecific(i) > 0) Then
                                DataGridView1.Rows.Add("05 領域故障回数", "異常", "14倍")
                                ErrFlag = True
                            End If
                        End If
                    End If
                End If

                If attributeId = 198 Then
                    If byteOffset = 6 Then
                        If (SMARTData.VendorSpecific(i) > 10) Then
                            DataGridView1.Rows.Add("C6 不良領域", "異常", "20倍")
                            ErrFlag = True
                        Else
                            If (SMARTData.VendorSpecific(i) > 0) Then
                                DataGridView1.Rows.Add("C6 不良領域", "異常", "20倍")
                                ErrFlag = True
                            End If
                        End If
                    End If

                End If


                If attributeId = 197 Then
                    If byteOffset = 6 Then
                        If (SMARTData.VendorSpecific(i) > 10) Then
                            DataGridView1.Rows.Add("C5 不良判定保留領域", "異常", "16倍")
                            ErrFlag = True
                        Else
                            If (SMARTData.VendorSpecific(i) > 0) Then
                                DataGridView1.Rows.Add("C5 不良判定保留領域", "異常", "16倍")
                                ErrFlag = True
                            End If
                        End If
                    End If
                End If


                If attributeId = 171 Then
                    If byteOffset = 6 Then
                        If (SMARTData.VendorSpecific(i) > 10) Then
                            DataGridView1.Rows.Add("AB 書込失敗", "異常", "")
                            ErrFlag = True
                        Else
                            If (SMARTData.VendorSpecific(i) > 0) Then
                                DataGridView1.Rows.Add("AB 書込失敗", "異常", "")
                                ErrFlag = True
                            End If
                        End If
                    End If
                End If

                If attributeId = 172 Then
                    If byteOffset = 6 Then
                        If (SMARTData.VendorSpecific(i) > 10) Then
                            DataGridView1.Rows.Add("AC 消去失敗", "異常", "")
                            ErrFlag = True
                        Else
                            If (SMARTData.VendorSpecific(i) > 0) Then
                                DataGridView1.Rows.Add("AC 消去失敗", "異常", "")
                                ErrFlag = True
                            End If
                        End If
                    End If
                End If

                If attributeId = 184 Then
                    If byteOffset = 6 Then
                        If (SMARTData.VendorSpecific(i) > 10) Then
                            DataGridView1.Rows.Add("B8 誤り検出", "異常", "")
                            ErrFlag = True
                        Else
                            If (SMARTData.VendorSpecific(i) > 0) Then
                                DataGridView1.Rows.Add("B8 誤り検出", "異常", "")
                                ErrFlag = True
                            End If
                        End If
                    End If
                End If

                If attributeId = 233 Then
                    If byteOffset = 6 Then
                        If (SMARTData.VendorSpecific(i) > 10) Then
                            DataGridView1.Rows.Add("E9 消耗指数", "異常", "")
                            ErrFlag = True
                        Else
                            If (SMARTData.VendorSpecific(i) > 0) Then
                                DataGridView1.Rows.Add("E9 消耗指数", "異常", "")
                                ErrFlag = True
                            End If
                        End If
                    End If
                End If

            Next

        Next

        ' Update only repaints areas already invalidated, and the grid contents were set by the
        ' rows added above.
        DataGridView1.Update()
        DataGridView2.Update()

        ' Dropping the references lets the COM wrappers be released once collected, and nothing
        ' below uses them.
        SMARTDatas = Nothing
        SMARTData = Nothing
        objWMI = Nothing
        objLocator = Nothing

        ' ErrFlag is set by a nonzero checked attribute on any disk. When it is set, the form
        ' switches to a red background, warning texts and a different panel image. Otherwise
        ' Button3 and Button4 are hidden, so the web page and the extra close action are offered
        ' only with the warning.
        If ErrFlag Then

            '故障危険

            Panel3.BackgroundImage = My.Resources.HDD02
            Me.BackColor = Color.Red
            Label3.ForeColor = Color.Yellow
            Label3.Text = "ハードディスクが" & vbCrLf & "故障する危険があります"
            Label2.ForeColor = Color.White
            Label2.Text = "早急に修理・診断する必要があります。" & vbCrLf & "すぐに交換をお勧めします。"
            '故障危険

        Else

            Button3.Visible = False
            Button4.Visible = False

        End If

    End Sub


    Private Sub PanelClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' True only between a left-button press and release on the title panel.
    ''' </summary>
    Private IsDragging As Boolean
    ''' <summary>
    ''' Cursor position inside the title panel at the moment the drag started.
    ''' </summary>
    Private DiffPoint As Point

    Private Sub PanelTitle_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelTitle.MouseUp
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            IsDragging = False
        End If
    End Sub

    Private Sub PanelTitle_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelTitle.MouseMove
        If IsDragging Then
            ' e.X and e.Y are relative to the panel, which moves with the form, so shifting by
            ' their change since the press keeps the grabbed point under the cursor. Pressed at
            ' (10, 5) and now at (14, 5), the form moves 4 pixels right.
            Me.Location = New Point(Me.Location.X + e.X - DiffPoint.X, Me.Location.Y + e.Y - DiffPoint.Y)
        End If
    End Sub

    Private Sub PanelTitle_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelTitle.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            IsDragging = True
            DiffPoint = New Point(e.X, e.Y)
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' The caption is set before Show so the opened form already carries the selected picker
        ' text.
        My.Forms.FormSMARTD.Text = ComboBox1.Text
        My.Forms.FormSMARTD.Show()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        My.Forms.FormSMARTS.Show()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' Opens a web address with the default handler, appending the id value of the Selnerel
        ' form as a query parameter.
        System.Diagnostics.Process.Start("https://www.support.example/request-support/?id=" & My.Forms.Selnerel.id)
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' Does the same as the title panel's close control, ending this form.
        Me.Close()
    End Sub
End Class
