'*************************************************************************
' Child process for the tests whose handlers end the process with End: starts
' the program as it starts itself and closes each message box, naming it on
' standard output. With "write" it clicks 設定 with a port that is not binary,
' then fills the form and clicks again.
'*************************************************************************
Public Module Driver

    <STAThread>
    Public Sub Main(ByVal args As String())
        ' 0: click with a bad port, 1: wait for the refusal to close, 2: fill the form and click, 3: done.
        Dim stage = 0
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick,
            Sub()
                For Each form In Application.OpenForms.Cast(Of Form)().ToArray()
                    If TypeOf form IsNot Setting Then
                        Console.WriteLine("closed " & form.GetType().Name)
                        form.Close()
                        If stage = 1 Then stage = 2
                    ElseIf args(0) = "write" AndAlso (stage = 0 OrElse stage = 2) Then
                        Dim c As Object = form.Controls
                        If stage = 0 Then
                            c("txtPort1").Text = "00002222"
                        Else
                            c("chkPullUpStop2").Checked = False
                            c("chkPullUpStop4").Checked = True
                            c("txtPort1").Text = "00001111"
                            c("chkCntr1").Checked = True
                            c("cmbCh1Edge").SelectedIndex = 1
                            c("cmbCh1PS").SelectedIndex = 3
                        End If
                        stage += 1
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
