Public Class DiskTests
    Inherits UiTest

    <Test> Public Sub DiskInfoListsEveryReadyDriveAndClosesItsStatusWindow()
        Dim form As frm003_本機磁碟資訊 = OpenTool(Of frm003_本機磁碟資訊)("Button2")
        Click(form, "btnGetDriveInfo")
        Dim text As String = Find(Of TextBox)(form, "txtResult").Text
        Dim ready = IO.DriveInfo.GetDrives().Where(Function(d) d.IsReady).ToList()
        Assert.That(ready, [Is].Not.Empty)
        Assert.That(ready.Select(Function(d) "磁碟機代號：" & d.Name), [Is].All.Matches(Of String)(Function(line) text.Contains(line)))
        Assert.That(Application.OpenForms.OfType(Of frmStatus)(), [Is].Empty)
    End Sub

    <Test> Public Sub LogicalDiskInfoFillsTheGrid()
        Dim form As frm004_邏輯磁碟資訊 = OpenTool(Of frm004_邏輯磁碟資訊)("Button3")
        Click(form, "btnGetDriveInfo")
        Dim grid As DataGridView = Find(Of DataGridView)(form, "drivesDataGridView")
        Assert.That(grid.Rows.Count, [Is].EqualTo(IO.DriveInfo.GetDrives().Length))
        Assert.That(grid.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.DataPropertyName), Does.Contain("Name"))
    End Sub

    <Test> Public Sub SystemFoldersShowsTheEightFolders()
        Dim form As frm005_系統資料夾 = OpenTool(Of frm005_系統資料夾)("Button4")
        Click(form, "btnShowSpecialDirectory")
        Dim grid As DataGridView = Find(Of DataGridView)(form, "DataGridView1")
        Dim folders As New List(Of Func(Of String)) From {
            Function() My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData,
            Function() My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData,
            Function() My.Computer.FileSystem.SpecialDirectories.Desktop,
            Function() My.Computer.FileSystem.SpecialDirectories.MyDocuments,
            Function() My.Computer.FileSystem.SpecialDirectories.MyMusic,
            Function() My.Computer.FileSystem.SpecialDirectories.MyPictures,
            Function() My.Computer.FileSystem.SpecialDirectories.Programs,
            Function() My.Computer.FileSystem.SpecialDirectories.Temp}
        Dim expected = folders.Select(Function(folder)
                                          Try
                                              Return folder()
                                          Catch ex As Exception
                                              Return ex.Message
                                          End Try
                                      End Function)
        Assert.That(grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value), [Is].EqualTo( _
            {"所有使用者的應用程式資料目錄", "目前使用者的應用程式資料目錄", "桌面", "我的文件", "我的音樂", "我的圖片", "程式集", "暫存目錄"}))
        Assert.That(grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(1).Value), [Is].EqualTo(expected))
    End Sub
End Class
