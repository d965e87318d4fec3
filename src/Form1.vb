''' <summary>
''' Runs a three-step connection check when Button1 is clicked: whether any network is available,
''' whether the host in TextBox1 answers a ping, and whether a TCP connection to that host on the
''' port in TextBox2 succeeds. Each step checks a radio button, shows a testing message in its label
''' and calls DoEvents before its blocking call. The flag BooOK passes each result on, so the ping
''' result replaces the first step's. The port test runs only if the ping succeeded, and the last
''' value of BooOK picks the final message.
''' </summary>
Public Class frm網路診斷程式

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' 網路自動診斷: 1.該電腦網卡是否啟動，2.目標電腦可否連線，3.通訊埠是否開啟 
        Try
            Cursor.Current = Cursors.WaitCursor
            Label3.Text = ""
            Label4.Text = ""
            Dim BooOK As Boolean = False
            RadioButton3.Checked = True
            Label5.Text = "測試中..."
            ' DoEvents lets the label repaint before the blocking network calls that follow.
            System.Windows.Forms.Application.DoEvents()
            If My.Computer.Network.IsAvailable Then
                Label5.Text = "OK"
                BooOK = True
            Else
                BooOK = False
                Label5.Text = "失敗"
            End If
            '-------------------------------------------------------
            RadioButton1.Checked = True
            Label3.Text = "測試中..."
            System.Windows.Forms.Application.DoEvents()
            If My.Computer.Network.Ping(TextBox1.Text) Then
                Label3.Text = "OK"
                BooOK = True
            Else
                BooOK = False
                Label3.Text = "失敗"
            End If
            '---------------------------------------------------------------------
            RadioButton2.Checked = True
            ' If the ping failed, Label4 stays empty because it was cleared at the start.
            If BooOK Then
                Label4.Text = "測試中"
                System.Windows.Forms.Application.DoEvents()
                ' The entered number is the TCP port to connect to. Val reads only up to the
                ' first non-number, so "10.5.3" becomes 10.5, which CInt rounds to 10. A port out
                ' of range throws and ends in the Catch; a refused or unreachable port fails.
                Try
                    Using client As New System.Net.Sockets.TcpClient
                        client.Connect(TextBox1.Text, CInt(Val(TextBox2.Text)))
                    End Using
                    BooOK = True
                    Label4.Text = "OK"
                Catch ex As System.Net.Sockets.SocketException
                    BooOK = False
                    Label4.Text = "失敗"
                End Try
            End If
            Cursor.Current = Cursors.Default
            If BooOK Then
                MsgBox("測試成功，連線正常")
            Else
                MsgBox("連線測試失敗，請確定本機與測試端，網路線連接正確，防火牆有放行，測試端電腦有啟動，並開啟軟體")
            End If

        Catch ex As Exception
            ' The wait cursor is also reset on this error path.
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        ' Codes 8 (backspace), 46 (period) and 48 to 58 pass; for example, "a" (97) beeps and is
        ' discarded.
        If Asc(e.KeyChar) <> 8 And Asc(e.KeyChar) <> 46 And (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 58) Then
            Beep()
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Disposing the form closes it.
        Me.Dispose()

    End Sub

    Private Sub frm網路診斷程式_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
