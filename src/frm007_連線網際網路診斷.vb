' Runs a step-by-step network check on a form: the loopback address, the machine's own IP, the
' local network, a neighbour IP the user types in, the gateway and a DNS server. Each step and its
' advice is logged into ListBox1. The Connect handler runs the steps in order and stops at the
' first failure of steps 1, 2, 3, 5 or 6, calling 版權頁 before it leaves. Step 4 can fail or be
' skipped without ending the run. 取回網路組態DNS supplies the gateway and DNS addresses for steps 5 and
' 6, both taken from the same adapter.
Imports System.Net
Imports System.Net.NetworkInformation


Public Class frm007_連線網際網路診斷
    Private Sub btnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.Click
        ' These two colours differ from the plain Color.Green that the panels are reset to, so a
        ' neutral panel can be told apart from a passed one.
        Dim SuccessColor As Color = Color.FromArgb(0, 192, 0)
        Dim FailColor As Color = Color.FromArgb(192, 64, 0)

        Dim TmpMsg As String = ""

        ' Each run resets all four panels. Panel1 is set to FailColor at step 1 and only turns
        ' SuccessColor when step 3 passes, so any earlier exit leaves it marked as failed.
        Panel1.BackColor = Color.Green
        Panel2.BackColor = Color.Green
        Panel3.BackColor = Color.Green
        Panel4.BackColor = Color.Green
        Me.ListBox1.Items.Clear()
        '-----------------------------
        With Me.ListBox1
            .Items.Add("分析開始....")
            .Items.Add("...")


            .Items.Add("1. 測試本機 127.0.0.1 ...")
            Panel1.BackColor = FailColor
            ' Selecting the last item scrolls the list to the newest line.
            .SelectedIndex = .Items.Count - 1
            ' All checks run on the UI thread, so DoEvents lets the list, labels and panels
            ' repaint before the next blocking call.
            Application.DoEvents()

            Dim TestIP As String = "127.0.0.1"
            Me.RadioButton2.Checked = True
            Me.Label2.Text = "測試中..."
            Application.DoEvents()

            TmpMsg = ""
            ' Success is judged only by the return value. Any text left in TmpMsg is shown on
            ' failure, which is why TmpMsg is cleared before each call.
            If IP連線測試(TestIP, TmpMsg) Then
                Me.Label2.Text = "OK"
                .Items.Add("本機 127.0.0.1 測試成功")
            Else
                Panel1.BackColor = FailColor

                Me.Label2.Text = "失敗"
                .Items.Add("本機 127.0.0.1 測試失敗")
                If TmpMsg <> "" Then
                    .Items.Add(TmpMsg)
                End If
                .Items.Add("建議: ")
                .Items.Add("請檢查本機是驅動程式是否正確，防火牆有放行。")
                .Items.Add("請到控制台> 系統 > 硬體 > 裝置管理員 > 網路介面卡，檢查驅動程式。")
                .Items.Add("必要時，您也可以移除網卡驅動程式，然後再重新安裝。")

                .Items.Add("測試結束。")
                .SelectedIndex = .Items.Count - 1
                Panel1.BackColor = FailColor
                Beep()
                版權頁()
                Exit Sub
            End If
            Application.DoEvents()
            .Items.Add("...")
            Me.RadioButton3.Checked = True
            Me.Label3.Text = "測試中..."
            .Items.Add("")
            .Items.Add("2. 測試本機電腦IP...")
            .Items.Add("正在取得本機電腦IP...")
            Dim MyIP As String = GetIPaddress()
            ' Failure is detected only by this exact returned text; any other string is used as
            ' the local address.
            If MyIP = "無法取得IP，" Then
                Me.Label3.Text = "失敗"
                .Items.Add("取得本機 IP失敗。")

                .Items.Add("建議: ")
                .Items.Add("請檢查網路線是否有正確插入網卡，Hub 或 IP分享器端往路線是否正確插入，燈號是否正常。")
                .Items.Add("必要時，您也可以將 HUB 或 IP 分享器 關閉再重新打開。")

                Panel1.BackColor = FailColor
                版權頁()

                Exit Sub
            End If
            .Items.Add("本機 IP: " & MyIP)
            Application.DoEvents()
            TmpMsg = ""
            If IP連線測試(MyIP, TmpMsg) Then
                Me.Label3.Text = "OK"
                .Items.Add("連線本機:" & MyIP & "測試成功")
                .SelectedIndex = .Items.Count - 1
            Else

                Me.Label3.Text = "失敗"
                .Items.Add("連線本機:" & MyIP & "測試失敗")
                If TmpMsg <> "" Then
                    .Items.Add(TmpMsg)
                End If
                .Items.Add("建議: ")
                .Items.Add("請確認防火牆有放行。")

                .Items.Add("請檢查網路線是否有正確插入網卡，Hub 或 IP分享器端往路線是否正確插入，燈號是否正常。")
                .Items.Add("必要時，您也可以將 HUB 或 IP 分享器 關閉再重新打開。")
                .SelectedIndex = .Items.Count - 1
                Application.DoEvents()
                Beep()
                Panel1.BackColor = FailColor
                版權頁()
                Exit Sub
            End If

            Application.DoEvents()
            .Items.Add("...")
            .Items.Add("3. 測試本機網路是否啟動。")
            Me.RadioButton1.Checked = True
            Application.DoEvents()
            ' Passing step 3 is the only place Panel1 is set to SuccessColor.
            If 測試本機網路(TmpMsg) Then
                Me.Label1.Text = "OK"
                .Items.Add("本機網路測試成功")

                Panel1.BackColor = SuccessColor
            Else
                Me.Label1.Text = "失敗"
                .Items.Add("本機網路測試失敗，請確認您本機網路有啟動。")
                .Items.Add("建議: ")

                .Items.Add("請到控制台> 系統 > 硬體 > 裝置管理員 > 網路介面卡，檢查驅動程式。")
                .Items.Add("必要時，您也可以移除網卡驅動程式，然後再重新安裝。")
                .Items.Add("測試結束。")
                If TmpMsg <> "" Then
                    .Items.Add(TmpMsg)
                End If
                Panel1.BackColor = FailColor
                版權頁()
                Exit Sub
            End If
            Application.DoEvents()

            Me.RadioButton4.Checked = True
            .Items.Add("")
            .Items.Add("4. 測試網路上的芳鄰。")
            Try
                ' InputBox returns an empty string when the user cancels or enters nothing. Step 4
                ' is then marked abandoned, and the run still goes on to step 5.
                MyIP = InputBox("請輸入區網內其他電腦的IP", "測試網路上的芳鄰")
                If MyIP = "" Then
                    Me.Label4.Text = "放棄"
                    .Items.Add("使用者放棄測試網路上的芳鄰。")
                    Panel2.BackColor = FailColor
                End If
            Catch ex As Exception
                Panel2.BackColor = FailColor
                MsgBox(ex.Message)
            End Try


            ' MyIP is reused here for the neighbour address, replacing the local IP from step 2.
            If MyIP <> "" Then


                .Items.Add("芳鄰的電腦 IP: " & MyIP)

                Application.DoEvents()
                TmpMsg = ""
                If IP連線測試(MyIP, TmpMsg) Then
                    Me.Label4.Text = "OK"
                    .Items.Add("網路上的芳鄰:" & MyIP & "測試成功")
                    .SelectedIndex = .Items.Count - 1
                    Panel2.BackColor = SuccessColor
                Else

                    Me.Label4.Text = "失敗"
                    .Items.Add("網路上的芳鄰:" & MyIP & "測試失敗")
                    If TmpMsg <> "" Then
                        .Items.Add(TmpMsg)
                    End If
                    .Items.Add("請確認網路上芳鄰的IP正確，防火牆有放行。")
                    .SelectedIndex = .Items.Count - 1
                    Panel2.BackColor = FailColor
                    Application.DoEvents()
                    Beep()
                End If

            End If
            Dim MyNetworkINI As String = ""
            Dim MyDNS As String = ""
            Dim MyGateWay As String = ""
            Me.RadioButton5.Checked = True
            .Items.Add("")
            .Items.Add("5.測試閘道器")
            ' Both the gateway and the DNS address come from the first adapter that has at least
            ' one of each. If none is found, the run stops here, because step 6 would have no
            ' address to test.
            If 取回網路組態DNS(MyNetworkINI, MyGateWay, MyDNS, 0) Then
                .Items.Add("現用網卡: " & MyNetworkINI)
                .Items.Add("目前閘道器IP: " & MyGateWay)
            Else
                Me.Label5.Text = "失敗"
                .Items.Add("測試失敗")
                .Items.Add("無法取得閘道器IP，請查驗您的網卡的 TCP/IP 設定。")
                版權頁()
                Panel3.BackColor = FailColor
                Exit Sub
            End If
            Application.DoEvents()
            TmpMsg = ""
            If IP連線測試(MyGateWay, TmpMsg) Then
                Me.Label5.Text = "OK"
                .Items.Add("閘道器:" & MyGateWay & "測試成功")
                .SelectedIndex = .Items.Count - 1
                Panel3.BackColor = SuccessColor
            Else

                Me.Label5.Text = "失敗"
                .Items.Add("連線閘道器IP :" & MyGateWay & "測試失敗")
                If TmpMsg <> "" Then
                    .Items.Add(TmpMsg)
                End If
                .Items.Add("請查驗您的 IP 分享器，或與您的 ISP 連絡。。")
                .Items.Add("測試結束。")
                .SelectedIndex = .Items.Count - 1
                Application.DoEvents()
                Beep()
                版權頁()
                Panel3.BackColor = FailColor
                Exit Sub
            End If

            Application.DoEvents()
            Application.DoEvents()

            Me.RadioButton6.Checked = True
            TmpMsg = ""
            .Items.Add("")
            .Items.Add("6. 測試網際網路 。")
            Application.DoEvents()
            TmpMsg = ""
            ' Reaching the adapter's first DNS server is treated as proof that the Internet can be
            ' reached.
            If IP連線測試(MyDNS, TmpMsg) Then
                Me.Label6.Text = "OK"
                .Items.Add("連線到 DNS :" & MyDNS & "測試成功。")
                .Items.Add("")
                .Items.Add("恭喜您，您應該可以正常連線到網際網路。")
                .Items.Add("測試結束。")
                Panel4.BackColor = SuccessColor
                .SelectedIndex = .Items.Count - 1
            Else

                Me.Label6.Text = "失敗"
                .Items.Add("連線 DNS :" & MyDNS & "測試失敗")
                If TmpMsg <> "" Then
                    .Items.Add(TmpMsg)
                End If
                .Items.Add("建議: ")
                .Items.Add("如果區網內，只有您這台電腦無法連上 DNS ，請查驗您網卡 TCP/IP DNS 的設定。")
                .Items.Add("如果區網內，其他電腦也無法連上 DNS ，請與您的ISP 連絡。")
                .Items.Add("測試結束。")
                .SelectedIndex = .Items.Count - 1
                Application.DoEvents()
                Beep()
                版權頁()
                Panel4.BackColor = FailColor
                Exit Sub
            End If
            版權頁()
            Application.DoEvents()

        End With
    End Sub
    ''' <summary>
    ''' Appends the closing block to ListBox1 and scrolls to it; the Connect handler calls this on
    ''' every exit path.
    ''' </summary>
    Sub 版權頁()
        With ListBox1
            .Items.Add("")
            .Items.Add("旭麗國際感謝您使用本軟體。")
            .Items.Add("更多優質軟體，請上我們網站。")
            .Items.Add("http://oblebex.example")

            .SelectedIndex = ListBox1.Items.Count - 1
        End With

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the adapter description, gateway and DNS found by 取回網路組態DNS in a message box, and does
    ''' nothing if no adapter qualifies.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim MyNetworkINI As String = ""
        Dim MyDNS As String = ""
        Dim MyGateWay As String = ""
        If 取回網路組態DNS(MyNetworkINI, MyGateWay, MyDNS, 0) Then
            MsgBox(MyNetworkINI & " " & MyGateWay & " " & MyDNS)
        End If
    End Sub
    ''' <summary>
    ''' Lists, for each adapter with at least one DNS server, its description followed by every DNS
    ''' address on an indented line.
    ''' </summary>
    Private Sub DisplayDnsAddresses()

        ' Create a list of network interfaces.
        Dim adapters As NetworkInterface() = _
            NetworkInterface.GetAllNetworkInterfaces()

        For Each adapter As NetworkInterface In adapters
            Dim properties As IPInterfaceProperties = adapter.GetIPProperties()
            Dim dnsServers As IPAddressCollection = properties.DnsAddresses

            If dnsServers.Count > 0 Then
                ListBox1.Items.Add(adapter.Description)
                For Each dns As IPAddress In dnsServers
                    ListBox1.Items.Add("  DNS Servers ............................. : " + dns.ToString())
                Next
            End If
        Next 'adapter

    End Sub
    ''' <summary>
    ''' Returns True for the first adapter that has at least one DNS server and at least one
    ''' gateway. It fills NetINI with that adapter's description, DNSIP with its first DNS address
    ''' and GateWayIP with its first gateway. Example: if adapter A has a DNS server but no gateway,
    ''' it is skipped; if adapter B then has two DNS servers and one gateway, B's first DNS and its
    ''' gateway are returned.
    ''' </summary>
    Public Function 取回網路組態DNS(ByRef NetINI As String, ByRef GateWayIP As String, ByRef DNSIP As String, ByVal TF As Integer) As Boolean
        ' Create a list of network interfaces.
        Dim adapters As NetworkInterface() = _
            NetworkInterface.GetAllNetworkInterfaces()

        For Each adapter As NetworkInterface In adapters
            Dim properties As IPInterfaceProperties = adapter.GetIPProperties()
            Dim dnsServers As IPAddressCollection = properties.DnsAddresses

            If dnsServers.Count > 0 Then

                ' The check inside this loop does not use dns, so the first pass either returns or
                ' finds no gateway; the loop only ensures that adapters without DNS servers are
                ' never picked.
                For Each dns As IPAddress In dnsServers

                    If properties.GatewayAddresses.Count > 0 Then
                        NetINI = adapter.Description
                        DNSIP = properties.DnsAddresses(0).ToString
                        GateWayIP = properties.GatewayAddresses(0).Address.ToString()
                        Return True
                    End If
                Next
            End If
        Next 'adapter
        ' When no adapter qualifies, the ByRef arguments keep whatever values the caller passed
        ' in.
        Return False

    End Function

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Writes the DNS configuration into the same ListBox1 that the diagnosis log uses.
        DisplayDnsConfiguration(Me.ListBox1)
    End Sub
End Class
