'*************************************************************************
' Child process for the tests whose handlers end the process with End: starts
' the program as it starts itself, fills the form and clicks 設定 when asked
' with "write", and closes each message box, naming it on standard output.
'*************************************************************************
Public Module Driver

    <STAThread>
    Public Sub Main(ByVal args As String())
        Dim typed = False
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick,
            Sub()
                For Each form In Application.OpenForms.Cast(Of Form)().ToArray()
                    If TypeOf form IsNot Setting Then
                        Console.WriteLine("closed " & form.GetType().Name)
                        form.Close()
                    ElseIf args(0) = "write" AndAlso Not typed Then
                        typed = True
                        Dim c As Object = form.Controls
                        c("chkPullUpStop2").Checked = False
                        c("chkPullUpStop4").Checked = True
                        c("txtPort1").Text = "00001111"
                        c("chkCntr1").Checked = True
                        c("cmbCh1Edge").SelectedIndex = 1
                        c("cmbCh1PS").SelectedIndex = 3
                        ' Clicked after this tick returns, so that the timer still runs under the message box.
                        Dim button As Button = c("btnSetting")
                        form.BeginInvoke(New MethodInvoker(AddressOf button.PerformClick))
                    End If
                Next
            End Sub
        timer.Start()
        GetType(Setting).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}})
    End Sub

End Module
