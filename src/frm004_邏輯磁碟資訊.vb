' Binds the array from DriveInfo.GetDrives directly to a DataGridView, giving one row per drive
' and one column per public DriveInfo property.
Imports System.IO

Public Class frm004_邏輯磁碟資訊

    ''' <summary>
    ''' Reading a property of a drive that is not ready throws, and the grid reports this through
    ''' DataError; the empty handler keeps the grid's default error dialog from appearing.
    ''' </summary>
    Private Sub btnGetDriveInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnGetDriveInfo.Click

        ' 準備在發生問題時處理錯誤
        AddHandler drivesDataGridView.DataError, _
                   New DataGridViewDataErrorEventHandler(AddressOf Me.drivesDataGridView_DataError)
        '將搜尋 DriveInfo 磁碟
        drivesDataGridView.DataSource = DriveInfo.GetDrives()
    End Sub

    'DataGridView 的資料錯誤
    Private Sub drivesDataGridView_DataError(ByVal sender As Object, _
                                             ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub


End Class
