''' <summary>
''' Drives the real forms as a user does: opens a tool from frmMain, finds controls by name,
''' clicks, and answers the MsgBox and InputBox dialogs that a click shows. Every test runs inside
''' nw-host of the stand-in LAN (stubs/lan.sh), whose addresses are below.
''' </summary>
Public MustInherit Class UiTest
    Protected Const Router As String = "10.77.0.1"
    Protected Const DnsServer As String = "10.77.1.53"
    Protected Const Neighbour As String = "10.77.0.20"
    Protected Const Silent As String = "10.77.0.99"

    <TearDown> Public Sub CloseForms()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
    End Sub

    Protected Function OpenTool(Of T As Form)(ByVal button As String) As T
        Dim main As New frmMain
        main.Show()
        Click(main, button)
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    Protected Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True).Single(), T)
    End Function

    Protected Function Items(ByVal form As Form) As List(Of String)
        Return Find(Of ListBox)(form, "ListBox1").Items.Cast(Of String)().ToList()
    End Function

    ''' <summary>
    ''' Clicks the button and returns the text of each MsgBox it shows, closing them; each InputBox
    ''' gets the next of the answers.
    ''' </summary>
    Protected Function Click(ByVal form As Form, ByVal button As String, ByVal ParamArray answers() As String) As List(Of String)
        Dim messages As New List(Of String)
        Dim pending As New Queue(Of String)(answers)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, _
            Sub()
                For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                    Dim text As Reflection.FieldInfo = dialog.GetType().GetField("msgbox_text", _
                        Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    If text IsNot Nothing Then
                        messages.Add(CStr(text.GetValue(dialog)))
                        dialog.Close()
                    Else
                        dialog.Controls.OfType(Of TextBox)().Single().Text = pending.Dequeue()
                        CType(dialog.AcceptButton, Button).PerformClick()
                    End If
                Next
            End Sub
        timer.Start()
        Find(Of Button)(form, button).PerformClick()
        timer.Dispose()
        Return messages
    End Function

    ''' <summary>Changes the stand-in LAN, as `ip ARGS` does.</summary>
    Protected Sub Ip(ByVal args As String)
        Using p As Process = Process.Start(New ProcessStartInfo("ip", args) With {.UseShellExecute = False})
            p.WaitForExit()
            Assert.That(p.ExitCode, [Is].EqualTo(0), "ip " & args)
        End Using
    End Sub
End Class
