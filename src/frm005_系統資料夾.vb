''' <summary>
''' Collects eight well-known folders from My.Computer.FileSystem.SpecialDirectories into a fixed
''' array of EverySpecialDirectory objects and shows them in a two-column DataGridView. Each folder
''' is read in its own Try, so a folder that cannot be resolved still gets a row, with the exception
''' message in place of its path. The first grid column is bound to SpecialDirectoryName and the
''' second to SpecialDirectoryPath. A second button closes the form.
''' </summary>
Public Class frm005_系統資料夾

    '特殊資料夾資料型態
    Private AllSpecialDirectory(7) As EverySpecialDirectory

    Private Sub btnShowSpecialDirectory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnShowSpecialDirectory.Click
        '所有使用者的應用程式資料目錄
        Try
            ' If the lookup throws, the Catch below stores the same name with ex.Message instead,
            ' so index 0 still becomes a row and the remaining lookups still run.
            AllSpecialDirectory(0) = New EverySpecialDirectory _
            ("所有使用者的應用程式資料目錄", My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData)
        Catch ex As Exception
            AllSpecialDirectory(0) = New EverySpecialDirectory("所有使用者的應用程式資料目錄", ex.Message)
        End Try

        '目前使用者的應用程式資料目錄
        Try
            AllSpecialDirectory(1) = New EverySpecialDirectory _
            ("目前使用者的應用程式資料目錄", My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData)
        Catch ex As Exception
            AllSpecialDirectory(1) = New EverySpecialDirectory("目前使用者的應用程式資料目錄", ex.Message)
        End Try
        '桌面
        Try
            AllSpecialDirectory(2) = New EverySpecialDirectory _
            ("桌面", My.Computer.FileSystem.SpecialDirectories.Desktop)
        Catch ex As Exception
            AllSpecialDirectory(2) = New EverySpecialDirectory("桌面", ex.Message)
        End Try

        '我的文件
        Try
            AllSpecialDirectory(3) = New EverySpecialDirectory _
            ("我的文件", My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        Catch ex As Exception
            AllSpecialDirectory(3) = New EverySpecialDirectory("我的文件", ex.Message)
        End Try

        '我的音樂
        Try
            AllSpecialDirectory(4) = New EverySpecialDirectory _
            ("我的音樂", My.Computer.FileSystem.SpecialDirectories.MyMusic)
        Catch ex As Exception
            AllSpecialDirectory(4) = New EverySpecialDirectory("我的音樂", ex.Message)
        End Try
        '我的圖片
        Try
            AllSpecialDirectory(5) = New EverySpecialDirectory _
            ("我的圖片", My.Computer.FileSystem.SpecialDirectories.MyPictures)
        Catch ex As Exception
            AllSpecialDirectory(5) = New EverySpecialDirectory("我的圖片", ex.Message)
        End Try

        '程式集
        Try
            AllSpecialDirectory(6) = New EverySpecialDirectory _
            ("程式集", My.Computer.FileSystem.SpecialDirectories.Programs)
        Catch ex As Exception
            AllSpecialDirectory(6) = New EverySpecialDirectory("程式集", ex.Message)
        End Try
        '暫存目錄
        Try
            AllSpecialDirectory(7) = New EverySpecialDirectory _
            ("暫存目錄", My.Computer.FileSystem.SpecialDirectories.Temp)
        Catch ex As Exception
            AllSpecialDirectory(7) = New EverySpecialDirectory("暫存目錄", ex.Message)
        End Try

        ' Turned off so the grid keeps only its two designer-made columns instead of adding one
        ' per property; Columns(0) and Columns(1) must already exist or the lines below throw.
        Me.DataGridView1.AutoGenerateColumns = False

        DataGridView1.Columns(0).DataPropertyName = "SpecialDirectoryName"
        DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

        DataGridView1.Columns(1).DataPropertyName = "SpecialDirectoryPath"
        DataGridView1.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        ' Set after the DataPropertyName values so the binding uses them; each array element
        ' becomes one row in index order, so row 0 is the all-users application data folder and
        ' row 7 is the temporary folder.
        DataGridView1.DataSource = AllSpecialDirectory


    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
