' Fills a three-column grid with fifteen drive attribute rows when the form loads: a hex code, a
' label, and a raw value read from WMI. It queries MSStorageDriver_FailurePredictData in the local
' Root\WMI namespace through late-bound scripting objects. It picks the instance whose position
' matches the selection in FormSMART's ComboBox1, then walks that instance's VendorSpecific byte
' array in twelve-byte blocks. Each block whose code matches a row writes a 16-bit value into that
' row's third cell. The code treats list index N in FormSMART as the Nth instance returned by this
' query, so that form must hold a selection before this one loads.
Option Strict Off
Imports System.Management

Public Class FormSMARTD
    Private Sub FormSMARTD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These are declared without types, so they are Object, and Option Strict Off lets
        ' ConnectServer, ExecQuery and VendorSpecific be called late-bound on the COM objects.
        Dim objLocator
        Dim objItem
        Dim objItems
        Dim objWMI
        Dim i, j, k As Integer
        Dim attributeId As Integer

        k = 0
        j = 0
        attributeId = 0
        objLocator = CreateObject("WbemScripting.SWbemLocator")
        ' Leaving out the first argument of ConnectServer connects to the local machine; the query
        ' yields one object per drive reporting failure prediction data, and nothing is read until
        ' the loop below enumerates it.
        objWMI = objLocator.ConnectServer(, "Root\WMI")
        objItems = objWMI.ExecQuery("Select * From MSStorageDriver_FailurePredictData")

        ' Starting from an empty grid guarantees exactly fifteen rows for the fixed indexes 0 to
        ' 14 used below; the grid must already have at least three columns for the Cells(0) to
        ' Cells(2) writes.
        DataGridView1.Rows.Clear()

        DataGridView1.Rows.Add()
        DataGridView1.Rows.Add()
        DataGridView1.Rows.Add()
        DataGridView1.Rows.Add()
        DataGridView1.Rows.Add()
        DataGridView1.Rows.Add()
        DataGridView1.Rows.Add()
        DataGridView1.Rows.Add()
        DataGridView1.Rows.Add()
        DataGridView1.Rows.Add()
        DataGridView1.Rows.Add()
        DataGridView1.Rows.Add()
        DataGridView1.Rows.Add()
        DataGridView1.Rows.Add()
        DataGridView1.Rows.Add()

        ' Each code is the attribute number in hexadecimal and matches an attributeId test in the
        ' loop, for example row 8, "C2", is 194 and row 14, "CA", is 202, so this row order and
        ' the row index in each test must stay in step.
        DataGridView1.Rows(0).Cells(0).Value = "01"
        DataGridView1.Rows(1).Cells(0).Value = "03"
        DataGridView1.Rows(2).Cells(0).Value = "04"
        DataGridView1.Rows(3).Cells(0).Value = "05"
        DataGridView1.Rows(4).Cells(0).Value = "07"
        DataGridView1.Rows(5).Cells(0).Value = "09"
        DataGridView1.Rows(6).Cells(0).Value = "0A"
        DataGridView1.Rows(7).Cells(0).Value = "0C"
        DataGridView1.Rows(8).Cells(0).Value = "C2"
        DataGridView1.Rows(9).Cells(0).Value = "C3"
        DataGridView1.Rows(10).Cells(0).Value = "C5"
        DataGridView1.Rows(11).Cells(0).Value = "C6"
        DataGridView1.Rows(12).Cells(0).Value = "C7"
        DataGridView1.Rows(13).Cells(0).Value = "C8"
        DataGridView1.Rows(14).Cells(0).Value = "CA"

        ' Labels for the same fifteen rows, in the same order as the codes above.
        DataGridView1.Rows(0).Cells(1).Value = "読み取りエラー率"
        DataGridView1.Rows(1).Cells(1).Value = "スピンアップ所要時間"
        DataGridView1.Rows(2).Cells(1).Value = "スピンドル停止回数"
        DataGridView1.Rows(3).Cells(1).Value = "領域故障回数"
        DataGridView1.Rows(4).Cells(1).Value = "シーク時エラー率"
        DataGridView1.Rows(5).Cells(1).Value = "稼働時間"
        DataGridView1.Rows(6).Cells(1).Value = "スピン再試行回数"
        DataGridView1.Rows(7).Cells(1).Value = "電源投入回数"
        DataGridView1.Rows(8).Cells(1).Value = "温度"
        DataGridView1.Rows(9).Cells(1).Value = "エラー訂正回数"
        DataGridView1.Rows(10).Cells(1).Value = "不良判定保留領域"
        DataGridView1.Rows(11).Cells(1).Value = "不良領域"
        DataGridView1.Rows(12).Cells(1).Value = "データ転送失敗回数"
        DataGridView1.Rows(13).Cells(1).Value = "書き込みエラー率"
        DataGridView1.Rows(14).Cells(1).Value = "回転速度維持トルク"

        ' i counts instances in enumeration order; when ComboBox1 has no selection its
        ' SelectedIndex is -1, no instance matches, and the value column stays empty.
        i = 0
        For Each objItem In objItems
            If i = FormSMART.ComboBox1.SelectedIndex Then
                ' j starts at 1, so byte 0 is skipped; k = (j + 11) Mod 12 is the position inside
                ' a twelve-byte block: j = 1 gives 12 Mod 12 = 0, j = 7 gives 6, j = 8 gives 7,
                ' and j = 13 starts the next block at 0.
                For j = 1 To UBound(objItem.VendorSpecific)
                    k = (j + 11) Mod 12
                    If k = 0 Then
                        ' At the start of each block, the byte one place further on is read as the
                        ' attribute code. It stays in attributeId until the next block, so k = 6 and k =
                        ' 7 apply to that code.
                        attributeId = objItem.VendorSpecific((j + 1))
                    End If
                    ' attributeId starts at 0 but is set at j = 1 before any test runs. The bytes
                    ' at k = 6 and k = 7 form a little-endian 16-bit value: low 42 and high 1 give
                    ' 42 + 1 * 256 = 298. The k = 6 write replaces any earlier value, so a code
                    ' repeated in a later block overwrites the row, and a code never seen leaves
                    ' its cell empty.
                    If attributeId = 1 Then
                        If k = 6 Then DataGridView1.Rows(0).Cells(2).Value = objItem.VendorSpecific(j)
                        If k = 7 Then DataGridView1.Rows(0).Cells(2).Value = DataGridView1.Rows(0).Cells(2).Value + (objItem.VendorSpecific(j) * 256)
                    End If
                    If attributeId = 3 Then
                        If k = 6 Then DataGridView1.Rows(1).Cells(2).Value = objItem.VendorSpecific(j)
                        If k = 7 Then DataGridView1.Rows(1).Cells(2).Value = DataGridView1.Rows(1).Cells(2).Value + (objItem.VendorSpecific(j) * 256)
                    End If
                    If attributeId = 4 Then
                        If k = 6 Then DataGridView1.Rows(2).Cells(2).Value = objItem.VendorSpecific(j)
                        If k = 7 Then DataGridView1.Rows(2).Cells(2).Value = DataGridView1.Rows(2).Cells(2).Value + (objItem.VendorSpecific(j) * 256)
                    End If
                    If attributeId = 5 Then
                        If k = 6 Then DataGridView1.Rows(3).Cells(2).Value = objItem.VendorSpecific(j)
                        If k = 7 Then DataGridView1.Rows(3).Cells(2).Value = DataGridView1.Rows(3).Cells(2).Value + (objItem.VendorSpecific(j) * 256)
                    End If
                    If attributeId = 7 Then
                        If k = 6 Then DataGridView1.Rows(4).Cells(2).Value = objItem.VendorSpecific(j)
                        If k = 7 Then DataGridView1.Rows(4).Cells(2).Value = DataGridView1.Rows(4).Cells(2).Value + (objItem.VendorSpecific(j) * 256)
                    End If
                    If attributeId = 9 Then
                        If k = 6 Then DataGridView1.Rows(5).Cells(2).Value = objItem.VendorSpecific(j)
                        If k = 7 Then DataGridView1.Rows(5).Cells(2).Value = DataGridView1.Rows(5).Cells(2).Value + (objItem.VendorSpecific(j) * 256)
                    End If
                    If attributeId = 10 Then
                        If k = 6 Then DataGridView1.Rows(6).Cells(2).Value = objItem.VendorSpecific(j)
                        If k = 7 Then DataGridView1.Rows(6).Cells(2).Value = DataGridView1.Rows(6).Cells(2).Value + (objItem.VendorSpecific(j) * 256)
                    End If
                    If attributeId = 12 Then
                        If k = 6 Then DataGridView1.Rows(7).Cells(2).Value = objItem.VendorSpecific(j)
                        If k = 7 Then DataGridView1.Rows(7).Cells(2).Value = DataGridView1.Rows(7).Cells(2).Value + (objItem.VendorSpecific(j) * 256)
                    End If
                    ' The same pattern covers codes 194 to 202, mapped to rows 8 to 14; any code
                    ' in the data outside the fifteen tested is passed over without effect.
                    If attributeId = 194 Then
                        If k = 6 Then DataGridView1.Rows(8).Cells(2).Value = objItem.VendorSpecific(j)
                        If k = 7 Then DataGridView1.Rows(8).Cells(2).Value = DataGridView1.Rows(8).Cells(2).Value + (objItem.VendorSpecific(j) * 256)
                    End If
                    If attributeId = 195 Then
                        If k = 6 Then DataGridView1.Rows(9).Cells(2).Value = objItem.VendorSpecific(j)
                        If k = 7 Then DataGridView1.Rows(9).Cells(2).Value = DataGridView1.Rows(9).Cells(2).Value + (objItem.VendorSpecific(j) * 256)
                    End If
                    If attributeId = 197 Then
                        If k = 6 Then DataGridView1.Rows(10).Cells(2).Value = objItem.VendorSpecific(j)
                        If k = 7 Then DataGridView1.Rows(10).Cells(2).Value = DataGridView1.Rows(10).Cells(2).Value + (objItem.VendorSpecific(j) * 256)
                    End If
                    If attributeId = 198 Then
                        If k = 6 Then DataGridView1.Rows(11).Cells(2).Value = objItem.VendorSpecific(j)
                        If k = 7 Then DataGridView1.Rows(11).Cells(2).Value = DataGridView1.Rows(11).Cells(2).Value + (objItem.VendorSpecific(j) * 256)
                    End If
                    If attributeId = 199 Then
                        If k = 6 Then DataGridView1.Rows(12).Cells(2).Value = objItem.VendorSpecific(j)
                        If k = 7 Then DataGridView1.Rows(12).Cells(2).Value = DataGridView1.Rows(12).Cells(2).Value + (objItem.VendorSpecific(j) * 256)
                    End If
                    If attributeId = 200 Then
                        If k = 6 Then DataGridView1.Rows(13).Cells(2).Value = objItem.VendorSpecific(j)
                        If k = 7 Then DataGridView1.Rows(13).Cells(2).Value = DataGridView1.Rows(13).Cells(2).Value + (objItem.VendorSpecific(j) * 256)
                    End If
                    If attributeId = 202 Then
                        If k = 6 Then DataGridView1.Rows(14).Cells(2).Value = objItem.VendorSpecific(j)
                        If k = 7 Then DataGridView1.Rows(14).Cells(2).Value = DataGridView1.Rows(14).Cells(2).Value + (objItem.VendorSpecific(j) * 256)
                    End If
                Next

            End If
            ' Incremented for every instance, matched or not, so i keeps pace with the positions
            ' in FormSMART's list.
            i = i + 1
        Next
    End Sub
End Class
