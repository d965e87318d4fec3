Public Class Frm006Tests
    Inherits UiTest

    Private form As frm006_SQL連線測試

    Private Function Test(ByVal server As String) As List(Of String)
        CloseForms()
        form = OpenTool(Of frm006_SQL連線測試)("Button5")
        Find(Of TextBox)(form, "txt_SQLServer").Text = server
        Return Click(form, "btnConnect")
    End Function

    Private Function Steps() As String()
        Return {"Label2", "Label3", "Label4"}.Select(Function(n) Find(Of Label)(form, n).Text).ToArray()
    End Function

    <Test> Public Sub NamedInstanceOfTheStandInConnects()
        Test("localhost\SQLEXPRESS")
        Assert.That(Steps(), [Is].All.EqualTo("OK"))
        Assert.That(Items(form), Does.Contain("連線到localhost\SQLEXPRESS 正常"))
    End Sub

    <Test> Public Sub ServerNamesAndTheirFailures()
        Test("tcp:localhost,14330")
        Assert.That(Steps(), [Is].All.EqualTo("OK"))

        Test("tcp:localhost,14339")
        Assert.That(Steps(), [Is].EqualTo({"OK", "OK", "失敗"}))
        Dim log As List(Of String) = Items(form)
        Dim failed As Integer = log.IndexOf("連線到 SQL Server tcp:localhost,14339 失敗")
        Assert.That(log.Skip(failed + 1), [Is].EqualTo({log(failed + 1), "測試結束。"}))
        Assert.That(log(failed + 1), [Is].Not.Empty)

        Test(Silent & "\SQLEXPRESS")
        Assert.That(Steps(), [Is].EqualTo({"OK", "失敗", ""}))
        Assert.That(Items(form), Does.Contain("連線主機:" & Silent & "測試失敗").And.Not.Contain("正在測試 SQL伺服器 連線..."))

        Assert.That(Test(" ").Single(), Does.StartWith("請輸入伺服器名稱"))
        Assert.That(Items(form), [Is].Empty)
    End Sub
End Class
