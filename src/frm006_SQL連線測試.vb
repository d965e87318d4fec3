' Runs a three-stage connectivity check against the SQL Server named in txt_SQLServer and writes
' progress to ListBox1. The stages run in order: local network availability, then a ping to the
' host part parsed from the server text, then opening a SqlConnection with integrated security.
' Each stage moves the radio-button marker forward and sets its result label. The first failure
' logs a message and exits, so a later stage runs only after the earlier ones succeed.
Imports System.Data.SqlClient
Public Class frm006_SQL連線測試

    Private Sub btnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.Click
        Dim builder As SqlConnectionStringBuilder
        Dim host As String = ""

        ' An empty or whitespace-only server name stops the handler before any test runs; the
        ' prompt shows the expected host\instance form.
        If txt_SQLServer.Text.Trim = "" Then
            MsgBox("請輸入伺服器名稱(主機名稱\SQL執行各你名稱)，如 sqlhost.example\SQLEXPRESS")
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor
        ListBox1.Items.Add("分析開始....")
        ListBox1.Items.Add("...")
        ListBox1.Items.Add("正在測試本機網路....")
        ' All work runs on the UI thread, so DoEvents lets the form repaint the log and cursor
        ' before each blocking check.
        Application.DoEvents()
        Try
            Label3.Text = ""
            Label4.Text = ""
            ' RadioButton1 to RadioButton3 mark the running stage, and Label2 to Label4 hold each
            ' stage's OK or 失敗 result; clearing them here resets a rerun.
            RadioButton1.Checked = True
            Application.DoEvents()
            If My.Computer.Network.IsAvailable Then
                Label2.Text = "OK"
                ListBox1.Items.Add("本機網路測試成功")
            Else
                Label2.Text = "失敗"
                ListBox1.Items.Add("本機網路測試失敗，請確認您本機網路有啟動。")
                ListBox1.Items.Add("測試結束。")
                Exit Sub
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            ListBox1.Items.Add("本機網路測試失敗，請確認您本機網路有啟動。")
            ListBox1.Items.Add(ex.Message)
            ListBox1.Items.Add("測試結束。")
            ListBox1.SelectedIndex = ListBox1.Items.Count - 1
            Beep()
            Exit Sub
        End Try

        Application.DoEvents()

        ListBox1.Items.Add("...")
        ListBox1.Items.Add("正在測試伺服器端主機連線...")
        ListBox1.SelectedIndex = ListBox1.Items.Count - 1
        Application.DoEvents()
        Try
            Dim i As Integer
            Dim serverName As String

            ' The host is cut out of the server text in steps: doubled backslashes are collapsed,
            ' the text is uppercased, a TCP: prefix is removed, and it is cut at the instance
            ' backslash and then at the port comma. For example, "tcp:db01\SQLEXPRESS,1433"
            ' becomes "DB01\SQLEXPRESS,1433" and then "DB01".
            serverName = Replace(txt_SQLServer.Text, "\\", "\")
            serverName = Replace(UCase(serverName), "TCP:", "")

            i = InStr(serverName, "\")
            If i > 0 Then
                host = Microsoft.VisualBasic.Left(serverName, i - 1)
            Else
                host = serverName.Trim
            End If


            i = InStr(host, ",")
            If i > 0 Then
                host = Microsoft.VisualBasic.Left(host, i - 1)
            Else
                host = host.Trim
            End If

            RadioButton2.Checked = True
            Application.DoEvents()
            ' A failed ping ends the run without trying SQL.
            If My.Computer.Network.Ping(host) Then
                Label3.Text = "OK"
                ListBox1.Items.Add("連線主機:" + host + "測試成功")
                ' GoTo leaves the Try block and continues at L2.
                GoTo L2
            Else
                Label3.Text = "失敗"
                ListBox1.Items.Add("連線主機:" + host + "測試失敗")
                ListBox1.Items.Add("請確認主機" + host + "有啟動，防火牆有放行。")
                ListBox1.Items.Add("測試結束。")
                ListBox1.SelectedIndex = ListBox1.Items.Count - 1
                Beep()
                Exit Sub
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Label3.Text = "失敗"
            ListBox1.Items.Add("連線到主機: " & host & " 失敗")
            ListBox1.Items.Add(ex.Message)
            ListBox1.Items.Add("測試結束。")
            ListBox1.SelectedIndex = ListBox1.Items.Count - 1
            Exit Sub
        End Try

L2:
        Application.DoEvents()
        builder = New SqlConnectionStringBuilder
        ' The connection uses the trimmed raw text, not the parsed host, so the prefix, instance
        ' and port reach the SQL client as typed. It logs in with the current Windows user.
        builder.DataSource = txt_SQLServer.Text.Trim
        builder.IntegratedSecurity = True

        RadioButton3.Checked = True

        ListBox1.Items.Add("...")
        ListBox1.Items.Add("正在測試 SQL伺服器 連線...")
        ListBox1.SelectedIndex = ListBox1.Items.Count - 1
        Application.DoEvents()

        Try
            Using connection As New SqlConnection(builder.ConnectionString)
                connection.Open()
                ListBox1.Items.Add("連線到" + txt_SQLServer.Text + " 正常")
                ListBox1.SelectedIndex = ListBox1.Items.Count - 1
                Label4.Text = "OK"

                ' Jumping to L3 leaves the Using block, which disposes the connection; a
                ' successful Open is the whole test.
                GoTo L3
            End Using
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Label4.Text = "失敗"
            ListBox1.Items.Add("連線到 SQL Server " & txt_SQLServer.Text & " 失敗")
            ListBox1.Items.Add(ex.Message)
            ListBox1.Items.Add("測試結束。")
            ListBox1.SelectedIndex = ListBox1.Items.Count - 1
            Beep()
            Exit Sub
        End Try
L3:

        Application.DoEvents()

        ' Reached only after all three stages pass.
        Cursor.Current = Cursors.Default
        Beep()
        ListBox1.Items.Add("測試結束。")
        ListBox1.SelectedIndex = ListBox1.Items.Count - 1

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
