'*************************************************************************
' Stand-in for the USB I/O board's driver library (USB_IO_Family32.ioCtl).
' The board and its driver cannot be had here: the one board is a plain text
' file named by the environment variable USBIO_BOARD, with one Name=value
' line for ProductID and for each field of ST_CTL_PROPERTY (decimal or &H hex).
' No variable, or no such file, means no board.
'*************************************************************************
Public Class ioCtl

    Public Structure ST_CTL_PROPERTY
        Public ADCount As Byte
        Public PullUpStop As Byte
        Public InputPort1 As Byte
        Public InputPort2 As Byte
        Public InputPort3 As Byte
        Public InputPort4 As Byte
        Public OutDefPort1 As Byte
        Public OutDefPort2 As Byte
        Public OutDefPort3 As Byte
        Public OutDefPort4 As Byte
        Public PwmEnable As Byte
        Public Cntr1 As Byte
        Public Cntr2 As Byte
    End Structure

    ' Product ID of each board found by openDevice.
    Public gProductID(0) As Integer

    Private boardFile As String

    ' Returns the number of boards found: 1 when the board file exists, else 0.
    Public Function openDevice() As Integer
        boardFile = Environment.GetEnvironmentVariable("USBIO_BOARD")
        If String.IsNullOrEmpty(boardFile) OrElse Not File.Exists(boardFile) Then Return 0
        gProductID(0) = ReadBoard()("ProductID")
        Return 1
    End Function

    Public Sub getProperty(ByRef pt As ST_CTL_PROPERTY, ByVal index As Integer)
        Dim values = ReadBoard()
        ' A ValueType variable keeps one box, so SetValue changes it and not a copy.
        Dim boxed As ValueType = pt
        For Each field In GetType(ST_CTL_PROPERTY).GetFields()
            If values.ContainsKey(field.Name) Then field.SetValue(boxed, CByte(values(field.Name)))
        Next
        pt = DirectCast(boxed, ST_CTL_PROPERTY)
    End Sub

    Public Sub wrtProperty(ByVal pt As ST_CTL_PROPERTY, ByVal index As Integer)
        Dim lines As New List(Of String) From {"ProductID=&H" & Hex(gProductID(index))}
        For Each field In GetType(ST_CTL_PROPERTY).GetFields()
            lines.Add(field.Name & "=" & field.GetValue(pt))
        Next
        File.WriteAllLines(boardFile, lines)
    End Sub

    ' The file is read and written whole at each call, so nothing stays open.
    Public Sub closeDevice()
    End Sub

    Private Function ReadBoard() As Dictionary(Of String, Integer)
        Dim values As New Dictionary(Of String, Integer)
        For Each line In File.ReadAllLines(boardFile)
            Dim parts = line.Split("="c)
            If parts.Length = 2 Then values(parts(0).Trim()) = CInt(parts(1).Trim())
        Next
        Return values
    End Function

End Class
