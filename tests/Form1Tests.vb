Public Class Form1Tests
    Inherits UiTest

    Private Function Diagnose(ByVal target As String, ByRef form As frm網路診斷程式, Optional ByVal port As String = "10200") As List(Of String)
        CloseForms()
        form = OpenTool(Of frm網路診斷程式)("Button1")
        Find(Of TextBox)(form, "TextBox1").Text = target
        Find(Of TextBox)(form, "TextBox2").Text = port
        Return Click(form, "Button1")
    End Function

    <Test> Public Sub OpenPortPassesAllThreeStepsAndAClosedPortFails()
        Dim form As frm網路診斷程式 = Nothing
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim port As String = CStr(CType(listener.LocalEndpoint, Net.IPEndPoint).Port)
        Dim messages As List(Of String) = Diagnose("127.0.0.1", form, port)
        Assert.That({"Label5", "Label3", "Label4"}.Select(Function(n) Find(Of Label)(form, n).Text), [Is].All.EqualTo("OK"))
        Assert.That(messages, [Is].EqualTo({"測試成功，連線正常"}))

        listener.Stop()
        messages = Diagnose("127.0.0.1", form, port)
        Assert.That({"Label5", "Label3", "Label4"}.Select(Function(n) Find(Of Label)(form, n).Text), [Is].EqualTo({"OK", "OK", "失敗"}))
        Assert.That(messages.Single(), Does.StartWith("連線測試失敗"))
    End Sub

    <Test> Public Sub SilentTargetFailsAndSkipsThePortStep()
        Dim form As frm網路診斷程式 = Nothing
        Dim messages As List(Of String) = Diagnose(Silent, form)
        Assert.That(Find(Of Label)(form, "Label3").Text, [Is].EqualTo("失敗"))
        Assert.That(Find(Of Label)(form, "Label4").Text, [Is].Empty)
        Assert.That(messages.Single(), Does.StartWith("連線測試失敗"))
    End Sub

    <Test> Public Sub UnresolvableTargetEndsInTheErrorMessage()
        Dim form As frm網路診斷程式 = Nothing
        Dim messages As List(Of String) = Diagnose("no-such-host.invalid", form)
        Assert.That(Find(Of Label)(form, "Label3").Text, [Is].EqualTo("測試中..."))
        Assert.That(messages.Single(), [Is].Not.Empty.And.Not.EqualTo("測試成功，連線正常").And.Not.StartWith("連線測試失敗"))
    End Sub

    <Test> Public Sub PortBoxTakesDigitsAndRefusesALetter()
        Dim form As frm網路診斷程式 = OpenTool(Of frm網路診斷程式)("Button1")
        Dim box As TextBox = Find(Of TextBox)(form, "TextBox2")
        Dim onKeyPress As Reflection.MethodInfo = GetType(Control).GetMethod("OnKeyPress", _
            Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim refused = Function(c As Char)
                          Dim e As New KeyPressEventArgs(c)
                          onKeyPress.Invoke(box, {e})
                          Return e.Handled
                      End Function
        Assert.That("0123456789." & ChrW(8), [Is].All.Matches(Of Char)(Function(c) Not refused(c)))
        Assert.That(refused("a"c), [Is].True)
    End Sub
End Class
