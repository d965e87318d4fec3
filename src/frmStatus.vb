''' <summary>
''' Shows a status message and pumps events so it paints immediately.
''' </summary>
Public Class frmStatus

    Public Overloads Sub Show(ByVal Message As String)
        Me.lblStatus.Text = Message
        Me.Show()
        Application.DoEvents()
    End Sub

End Class
