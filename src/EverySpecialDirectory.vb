''' <summary>
''' 特殊資料夾資料型態: frm005 的一列，名稱與實際路徑(或例外訊息)。
''' </summary>
Public Class EverySpecialDirectory
    Private _SpecialDirectoryName As String
    Private _SpecialDirectoryPath As String

    Public Sub New(ByVal Name As String, ByVal Path As String)
        _SpecialDirectoryName = Name
        _SpecialDirectoryPath = Path
    End Sub

    Public ReadOnly Property SpecialDirectoryName() As String
        Get
            Return _SpecialDirectoryName
        End Get
    End Property

    Public ReadOnly Property SpecialDirectoryPath() As String
        Get
            Return _SpecialDirectoryPath
        End Get
    End Property
End Class
