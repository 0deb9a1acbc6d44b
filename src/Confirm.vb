''' <summary>
''' Dialog form with a resend button that sends the contents of the userid box to a web endpoint and
''' shows its reply in a message box. Submit and Cancel only set the DialogResult handed back to
''' whoever opened the form. The request runs on the UI thread, so the form stays frozen until it
''' answers or times out.
''' </summary>
Public Class Confirm

    Private Sub Submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Submit.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Visible = False
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Resend_Click(ByVal sender As System.Object, _
     ByVal e As System.EventArgs) Handles Resend.Click
        Dim request As System.Net.HttpWebRequest = Nothing
        Dim response As System.Net.HttpWebResponse = Nothing

        Try
            'リクエストを作成する
            request = CType(System.Net.WebRequest.Create( _
                "http://account-service.example/account/resend.php?id=" + Uri.EscapeDataString(userid.Text)), _
                            System.Net.HttpWebRequest)
            ' Timeout is in milliseconds, so this is ten minutes.
            request.Timeout = 600000
            ' If the proxy flag on Selnerel is False, the proxy is cleared so the request connects
            ' directly. Otherwise the default proxy applies.
            If My.Forms.Selnerel.proxy = False Then
                request.Proxy = Nothing
            End If
            'レスポンスを取得する
            response = CType(request.GetResponse(), _
                             System.Net.HttpWebResponse)

            MsgBox(Common.getContents(response.GetResponseStream()))

        Catch ex As Exception
            ' GetResponse throws on timeouts and error HTTP statuses, so those failures end up
            ' here as a message too.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Confirm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' TopMostプロパティをTrueにして、常に最前面に表示する
        Me.TopMost = True
        Me.Focus()
    End Sub

End Class
