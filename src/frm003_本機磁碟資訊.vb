' Lists the drives reported by DriveInfo.GetDrives in a text box, building one labelled block per
' ready drive in a StringBuilder. A status form is shown with a message before the scan and closed
' after it, and the text box is filled only once the loop has ended. A second button closes the
' form.
Imports System.IO

Public Class frm003_本機磁碟資訊

    Private Sub btnGetDriveInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnGetDriveInfo.Click
        Dim dlgStatus As New frmStatus()
        dlgStatus.Show("處理中，請稍後....")

        Dim drivesStr As Text.StringBuilder = New Text.StringBuilder
        ' GetDrives is called before the Try, so an exception thrown here is not caught by the
        ' handler below.
        Dim drives() As DriveInfo = DriveInfo.GetDrives()
        Dim drive As DriveInfo
        '將搜尋 DriveInfo 磁碟
        Try

            For Each drive In drives '然後利用 For Each 找出每個 DriveInfo 物件並以磁碟機名稱得到磁碟機資訊
                ' Properties such as VolumeLabel, DriveFormat and TotalSize throw for a drive that
                ' is not ready, for example an empty optical drive, so such drives are skipped and
                ' add no text.
                If drive.IsReady Then '檢查磁碟是否可供使用。
                    '顯示磁碟機資訊
                    drivesStr.Append("磁碟機代號：")
                    drivesStr.AppendLine(drive.Name)
                    drivesStr.Append("磁碟標籤：")
                    drivesStr.AppendLine(drive.VolumeLabel)
                    drivesStr.Append("磁碟類型：")
                    drivesStr.AppendLine(drive.DriveType.ToString)
                    drivesStr.Append("磁碟格式：")
                    drivesStr.AppendLine(drive.DriveFormat)

                    drivesStr.Append("磁碟大小：")
                    ' Sizes are written as raw byte counts; AvailableFreeSpace can be smaller than
                    ' TotalFreeSpace when a disk quota limits the current user.
                    drivesStr.AppendLine(drive.TotalSize.ToString)
                    drivesStr.Append("剩餘空間：")
                    drivesStr.AppendLine(drive.AvailableFreeSpace.ToString)
                    drivesStr.Append("總剩餘空間（含磁碟配額）：")
                    drivesStr.AppendLine(drive.TotalFreeSpace.ToString)

                    drivesStr.AppendLine("------------------------------------------------------------")

                End If
            Next

        Catch ex As Exception
            ' 錯誤
            MessageBox.Show(ex.Message)

        End Try

        ' Runs after the Try, so if one drive throws, the message box appears and the text
        ' gathered for earlier drives is still shown.
        dlgStatus.Close()
        txtResult.Text = drivesStr.ToString

    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub


End Class
