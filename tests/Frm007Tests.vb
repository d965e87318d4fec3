Public Class Frm007Tests
    Inherits UiTest

    Private ReadOnly Pass As Drawing.Color = Drawing.Color.FromArgb(0, 192, 0)
    Private ReadOnly Fail As Drawing.Color = Drawing.Color.FromArgb(192, 64, 0)
    Private Const Footer As String = "http://oblebex.example"
    Private form As frm007_連線網際網路診斷

    Private Function Analyse(ByVal neighbour As String) As List(Of String)
        form = OpenTool(Of frm007_連線網際網路診斷)("Button6")
        Return Click(form, "btnConnect", neighbour)
    End Function

    Private Function Steps() As String()
        Return {"Label2", "Label3", "Label1", "Label4", "Label5", "Label6"}.Select(Function(n) Find(Of Label)(form, n).Text).ToArray()
    End Function

    Private Function Panels() As Drawing.Color()
        Return {"Panel1", "Panel2", "Panel3", "Panel4"}.Select(Function(n) Find(Of Panel)(form, n).BackColor).ToArray()
    End Function

    <Test> Public Sub AllSixStepsPassOnTheStandInLan()
        Assert.That(Analyse(Neighbour), [Is].Empty)
        Assert.That(Steps(), [Is].All.EqualTo("OK"))
        Assert.That(Panels(), [Is].All.EqualTo(Pass))
        Assert.That(Items(form), Does.Contain("恭喜您，您應該可以正常連線到網際網路。"))
        Assert.That(Items(form).Last(), [Is].EqualTo(Footer))
    End Sub

    <Test> Public Sub NeighbourStepFailsAloneAndTheRunGoesOn()
        Analyse("")
        Assert.That(Steps(), [Is].EqualTo({"OK", "OK", "OK", "放棄", "OK", "OK"}))
        Assert.That(Panels()(1), [Is].EqualTo(Fail))
        Analyse(Silent)
        Assert.That(Steps(), [Is].EqualTo({"OK", "OK", "OK", "失敗", "OK", "OK"}))
        Assert.That(Panels()(1), [Is].EqualTo(Fail))
    End Sub

    <Test> Public Sub SilentDnsServerFailsStepSix()
        Ip("-n nw-dns link set eth0 down")
        Try
            Analyse(Neighbour)
        Finally
            Ip("-n nw-dns link set eth0 up")
        End Try
        Assert.That(Find(Of Label)(form, "Label6").Text, [Is].EqualTo("失敗"))
        Assert.That(Panels()(3), [Is].EqualTo(Fail))
        Assert.That(Items(form).Last(), [Is].EqualTo(Footer))
    End Sub

    <Test> Public Sub NoAdapterWithGatewayAndDnsEndsTheRunAtStepFive()
        Ip("route del default")
        Try
            Analyse(Neighbour)
        Finally
            Ip("route add default via " & Router)
        End Try
        Assert.That(Steps(), [Is].EqualTo({"OK", "OK", "OK", "OK", "失敗", "%"}))
        Assert.That(Items(form), Does.Contain("無法取得閘道器IP，請查驗您的網卡的 TCP/IP 設定。"))
    End Sub

    <Test> Public Sub UnknownOwnAddressEndsTheRunAtStepTwo()
        Dim hosts As String = IO.File.ReadAllText("/etc/hosts")
        IO.File.WriteAllText("/etc/hosts", "127.0.0.1 localhost" & vbLf)
        Dim messages As List(Of String)
        Try
            messages = Analyse(Neighbour)
        Finally
            IO.File.WriteAllText("/etc/hosts", hosts)
        End Try
        Assert.That(messages, [Is].Not.Empty)
        Assert.That(Steps(), [Is].EqualTo({"OK", "失敗", "%", "%", "%", "%"}))
        Assert.That(Items(form), Does.Contain("取得本機 IP失敗。"))
    End Sub

    <Test> Public Sub AdapterInfoListsEachAdapterWithItsDnsServerAndGateway()
        form = OpenTool(Of frm007_連線網際網路診斷)("Button6")
        Click(form, "Button2")
        Dim lines As List(Of String) = Items(form)
        Dim eth0 As Integer = lines.IndexOf("網卡: eth0")
        Assert.That(lines.Where(Function(l) l.StartsWith("網卡: ")).Count(), [Is].EqualTo(Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces().Length))
        Assert.That(lines.Skip(eth0 + 1).TakeWhile(Function(l) l <> "").Where(Function(l) l.StartsWith("   DNS Server") OrElse l.StartsWith("   閘道")).Select(Function(l) l.Split(":"c).Last().Trim()), _
            [Is].EqualTo({DnsServer, Router}))
    End Sub
End Class
