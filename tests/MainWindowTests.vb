Public Class MainWindowTests
    Inherits UiTest

    <Test> Public Sub EachButtonOpensItsTool()
        Dim tools As New Dictionary(Of String, Type) From {
            {"Button1", GetType(frm網路診斷程式)}, {"Button2", GetType(frm003_本機磁碟資訊)},
            {"Button3", GetType(frm004_邏輯磁碟資訊)}, {"Button4", GetType(frm005_系統資料夾)},
            {"Button5", GetType(frm006_SQL連線測試)}, {"Button6", GetType(frm007_連線網際網路診斷)}}
        Dim main As New frmMain
        main.Show()
        For Each tool In tools
            Click(main, tool.Key)
            Assert.That(Application.OpenForms.Cast(Of Form)().Any(Function(f) f.GetType() Is tool.Value AndAlso f.Visible), tool.Value.Name)
        Next
        Click(main, "Button7")
        Assert.That(main.IsDisposed, "結束 closes the main window")
    End Sub
End Class
