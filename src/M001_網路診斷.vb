''' <summary>
''' Gathers local network diagnostics for a Windows Forms UI: whether any connection is available,
''' whether a host answers ping, the machine's first DNS-resolved address, and a per-adapter DNS,
''' DHCP and gateway listing written into a ListBox. The two test functions show the wait cursor and
''' call DoEvents so it paints before the blocking check, and pass exception text back through a
''' ByRef Message instead of throwing. The methods share no state and can be called in any order.
''' </summary>
Module M001_網路診斷
    Public Function 測試本機網路(ByRef Message As String) As Boolean
        Cursor.Current = Cursors.WaitCursor
        Try
            ' Cleared first so that a non-empty Message afterwards means the check threw, in which
            ' case the function returns its default False.
            Message = ""
            Application.DoEvents()
            If My.Computer.Network.IsAvailable Then
                測試本機網路 = True
            Else
                測試本機網路 = False
            End If
        Catch ex As Exception
            Message = ex.Message
        End Try
        Cursor.Current = Cursors.Default
    End Function

    Public Function IP連線測試(ByVal IP As String, ByRef Message As String) As Boolean
        Cursor.Current = Cursors.WaitCursor
        Try
            Application.DoEvents()
            ' Any exception from Ping is caught below and turns into False with Message set, while
            ' a normal True or False leaves Message untouched.
            If My.Computer.Network.Ping(IP) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Message = ex.Message
            Return False
        End Try
    End Function

    Public Function GetIPaddress() As String
        Dim hostEntry As System.Net.IPHostEntry
        Dim myIPs() As System.Net.IPAddress
        Try
            hostEntry = System.Net.Dns.GetHostEntry(System.Environment.MachineName)
            myIPs = hostEntry.AddressList
            ' Only the first resolved address is returned, so with several adapters or IPv6 the
            ' result depends on resolver ordering.
            Return myIPs(0).ToString
        Catch exp As Exception
            ' On failure a message box is shown and fixed text is returned, so callers always get
            ' a string.
            MsgBox(exp.Message)
            Return "無法取得IP，"
        End Try
    End Function

    Public Sub DisplayDnsConfiguration( _
                      ByVal listbox1 As ListBox)
        ' Get information for each network adapter.
        With listbox1
            .Items.Clear()
            For Each adapter As System.Net.NetworkInformation.NetworkInterface In _
                    System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
                Dim properties As System.Net.NetworkInformation.IPInterfaceProperties = adapter.GetIPProperties
                ' A blank line separates adapters, and the DHCP, DNS and gateway sections add one
                ' line per address and none when empty.
                .Items.Add("")
                .Items.Add("網卡: " & adapter.Description)
                .Items.Add("   DNS 尾碼................................. : " & properties.DnsSuffix)
                .Items.Add("   DNS Enabled ............................. : " & properties.IsDnsEnabled)
                .Items.Add("   Dynamically configured DNS .............. : " & properties.IsDynamicDnsEnabled)

                Dim addresses As System.Net.NetworkInformation.IPAddressCollection = properties.DhcpServerAddresses
                For Each ip As System.Net.IPAddress In addresses
                    .Items.Add("   DHCPAddress ................................. : " & ip.ToString())
                Next
                Dim dnsAddresses As System.Net.NetworkInformation.IPAddressCollection = properties.DnsAddresses
                If dnsAddresses.Count > 0 Then
                    For Each dns As System.Net.IPAddress In dnsAddresses
                        listbox1.Items.Add("   DNS Server ................................. : " & dns.ToString())
                    Next
                End If

                Dim gateways As System.Net.NetworkInformation.GatewayIPAddressInformationCollection = properties.GatewayAddresses
                If gateways.Count > 0 Then
                    For Each gateway As System.Net.NetworkInformation.GatewayIPAddressInformation In gateways
                        listbox1.Items.Add("   閘道:................................. : " & gateway.Address.ToString())
                    Next
                End If
            Next

        End With
    End Sub

End Module
