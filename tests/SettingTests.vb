''' <summary>
''' Tests the Setting form against a board file standing in for the device. Each test writes its own
''' file and points USBIO_BOARD at it. The in-process tests check what Load shows, which controls a
''' product ID disables, and that the mode boxes exclude each other. Paths whose handlers call End
''' run Driver in a child process instead, and the test checks the boxes it closed and the file it
''' left.
''' </summary>
Public Class SettingTests

    ''' <summary>
    ''' Order matters: LoadShowsTheBoardValues compares their Checked values, in this order, against
    ''' a fixed array.
    ''' </summary>
    Private Shared ReadOnly Modes As String() = {"chkPwm", "chkPwm2", "chkOscillo", "chkCntr1"}

    Private Shared Function NewBoard(ByVal ParamArray lines As String()) As String
        ' A random name gives each test its own board file, and the file is not deleted
        ' afterwards.
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        File.WriteAllLines(path, lines)
        Return path
    End Function

    ' Opens the form on a new board file as the program does: its Load reads the board.
    Private Shared Function Open(ByVal ParamArray lines As String()) As Setting
        ' The variable stays set in this process after the test ends, so each Open must set it
        ' again before the form's Load reads it.
        Environment.SetEnvironmentVariable("USBIO_BOARD", NewBoard(lines))
        Dim form As New Setting()
        form.Show()
        Return form
    End Function

    ' Runs Driver.Main under mono with the board file, and returns what it printed once it ended. Its
    ' exit code is not checked: after End, Mono may crash in a form's finalizer and exit with 255.
    Private Shared Function RunChild(ByVal mode As String, ByVal board As String) As String
        ' The mode is passed as the child's args(0), and the path is quoted in case it holds
        ' spaces.
        Dim info As New ProcessStartInfo("mono", """" & New Uri(GetType(Driver).Assembly.CodeBase).LocalPath & """ " & mode)
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        info.EnvironmentVariables("USBIO_BOARD") = board
        Using child = Process.Start(info)
            ' Output is read while waiting, so a full pipe cannot stop the child from ending.
            Dim output = child.StandardOutput.ReadToEndAsync()
            Dim ended = child.WaitForExit(60000)
            If Not ended Then child.Kill()
            Assert.True(ended, "the program did not end by itself")
            Return output.Result
        End Using
    End Function

    <Fact>
    Public Sub LoadShowsTheBoardValues()
        ' The values are stored as numbers and shown as eight binary digits: InputPort1=5 shows as
        ' 00000101, and OutDefPort2=&H81 (129) shows as 10000001.
        Using form = Open("ProductID=&H111", "ADCount=3", "PullUpStop=9", "InputPort1=5", "OutDefPort2=&H81",
                          "PwmEnable=4", "Cntr1=&H22", "Cntr2=&H31")
            Dim c As Object = form.Controls
            Assert.Equal("3", c("txtADCount").Text)
            Assert.True(c("chkPullUpStop2").Checked)
            Assert.True(c("chkPullUpStop4").Checked)
            Assert.Equal("00000101", c("txtPort1").Text)
            Assert.Equal("10000001", c("txtOut2").Text)
            Assert.Equal({False, True, False, False}, Modes.Select(Function(name) CBool(c(name).Checked)))
            Assert.Equal(1, c("cmbCh1Edge").SelectedIndex)
            Assert.Equal(2, c("cmbCh1PS").SelectedIndex)
            Assert.True(c("chkCntr2").Checked)
            Assert.Equal(3, c("cmbCh2PS").SelectedIndex)
        End Using
    End Sub

    <Theory>
    <InlineData(&H111, "")>
    <InlineData(&H110, "chkPullUpStop4 chkPwm2 txtPort4 txtOut4")>
    <InlineData(&H120, "txtADCount chkPullUpStop4 txtPort3 txtPort4 txtOut3 txtOut4 chkPwm chkPwm2 chkOscillo chkCntr1 cmbCh1Edge cmbCh1PS chkCntr2 cmbCh2PS")>
    <InlineData(&H121, "txtADCount chkPullUpStop4 txtPort3 txtPort4 txtOut1 txtOut2 txtOut3 txtOut4 chkPwm chkPwm2 chkOscillo chkCntr1 cmbCh1Edge cmbCh1PS chkCntr2 cmbCh2PS")>
    Public Sub ProductDisablesItsControls(ByVal productId As Integer, ByVal disabled As String)
        ' An empty string splits to one empty name, which matches no control, so for &H111 every
        ' control must be enabled.
        Dim names = disabled.Split(" "c)
        Using form = Open("ProductID=" & productId)
            For Each control As Control In form.Controls
                If TypeOf control IsNot Label Then
                    Assert.True(control.Enabled <> names.Contains(control.Name), control.Name)
                End If
            Next
        End Using
    End Sub

    <Fact>
    Public Sub CheckingAModeClearsTheOthers()
        Using form = Open("ProductID=&H111")
            Dim c As Object = form.Controls
            For Each mode In Modes
                For Each other In Modes.Where(Function(name) name <> mode)
                    ' Checking the other box first means that checking the mode is what must clear
                    ' it.
                    c(other).Checked = True
                    c(mode).Checked = True
                    Assert.False(c(other).Checked, mode & " left " & other & " checked")
                Next
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SettingWritesTheFormToTheBoardAndEnds()
        Dim board = NewBoard("ProductID=&H111", "ADCount=3", "PullUpStop=1", "PwmEnable=1", "Cntr2=&H31")
        Assert.Contains("closed MessageBoxForm", RunChild("write", board))
        ' Fields follow ST_CTL_PROPERTY order. The first click's port 00002222 left no trace in
        ' the file. The second click's port 00001111 was written as InputPort1=15.
        Assert.Equal({"ProductID=&H111", "ADCount=3", "PullUpStop=8", "InputPort1=15", "InputPort2=0", "InputPort3=0",
                      "InputPort4=0", "OutDefPort1=0", "OutDefPort2=0", "OutDefPort3=0", "OutDefPort4=0", "PwmEnable=0",
                      "Cntr1=51", "Cntr2=49"}, File.ReadAllLines(board))
    End Sub

    <Fact>
    Public Sub NoBoardSaysSoAndEnds()
        ' No file is created, so openDevice finds no board, and the file must still be absent at
        ' the end.
        Dim board = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Assert.Contains("closed MessageBoxForm", RunChild("load", board))
        Assert.False(File.Exists(board))
    End Sub

End Class
