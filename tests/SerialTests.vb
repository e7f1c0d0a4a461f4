Imports Xunit

' Runs against the board's stand-in: stubs/with-board.sh starts it and sets EASYLCD_LOG.
Public Class SerialTests
    Implements IDisposable
    Private Const Port = "/dev/ttyUSB-easylcd"
    Private ReadOnly form As Form1 = FormTests.Start()

    ' Mono's SerialPort ignores the form's container, so the port is closed here, not by the form.
    Public Sub Dispose() Implements IDisposable.Dispose
        form.SerialPort1.Close()
        form.Dispose()
    End Sub

    Private Shared Function LastCommands(count As Integer) As String()
        Return IO.File.ReadAllLines(Environment.GetEnvironmentVariable("EASYLCD_LOG")).Reverse().Take(count).Reverse().ToArray()
    End Function

    Private Sub Open()
        form.portisim.Text = Port
        form.openport.PerformClick()
    End Sub

    Private Shared Function WaitFor(done As Func(Of Boolean), seconds As Integer) As Boolean
        Dim deadline = Now.AddSeconds(seconds)
        Do Until done() OrElse Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return done()
    End Function

    <Fact>
    Public Sub PortScanListsTheSerialPorts()
        form.Command2.PerformClick()
        Assert.StartsWith("PORT SCANNING", form.DURUM.Text)
        Assert.Equal(My.Computer.Ports.SerialPortNames, form.portisim.Items.Cast(Of String)())
        Assert.Contains(Port, form.portisim.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub OpenPortOpensAndClosePortClosesTheBoardsPort()
        Open()
        Assert.True(form.SerialPort1.IsOpen)
        Assert.Equal(" PORT AÇILDI", form.DURUM.Text)
        Assert.Equal(Color.GreenYellow, form.DURUM.BackColor)

        form.closeport.PerformClick()
        Assert.False(form.SerialPort1.IsOpen)
        Assert.Equal(" PORT KAPANDI", form.DURUM.Text)
        Assert.Equal(Color.Red, form.DURUM.BackColor)
    End Sub

    <Fact>
    Public Sub OpenPortReportsAWrongOrAlreadyOpenPort()
        form.portisim.Text = "COM1"
        form.openport.PerformClick()
        Assert.Contains("Yanlış COM PORT    hata no: 57", form.DURUM.Text)
        Assert.Equal(Color.Red, form.DURUM.BackColor)

        Open()
        form.openport.PerformClick()
        Assert.Contains("PORT HALA AÇIK    hata no: 5 ", form.DURUM.Text)
        Assert.Equal(Color.Red, form.DURUM.BackColor)
        Assert.True(form.SerialPort1.IsOpen)
    End Sub

    <Fact>
    Public Sub SendDeliversTheTextAndShowsTheAnswer()
        form.sendbuton.PerformClick()
        Assert.StartsWith("  port açık değil   hata no: 5 ", form.DURUM.Text)

        Open()
        For Each sent In {"LCDWR 1,1-MERHABA", "LCDCB"}
            form.Text2.Text = sent
            form.sendbuton.PerformClick()
            Assert.True(WaitFor(Function() form.textaktar2 = "R" AndAlso form.Text1.Text = "R", 5))
            Assert.Equal({sent}, LastCommands(1))
        Next
    End Sub

    <Fact>
    Public Sub AnimationRunsItsWholeSequence()
        Open()
        form.ListBox1.SelectedIndex = 0
        form.aniButton.PerformClick()
        Assert.True(WaitFor(Function() Not form.Timer1.Enabled, 120))
        Assert.Equal(Color.Red, form.aniButton.BackColor)
        Dim sent = LastCommands(58)
        Assert.Equal("LCDDD", sent(0))
        Assert.Equal("LCDER", sent(57))
        Assert.Equal("LCDNC 3-" & String.Concat(FormTests.CodesOf(form.ListBox1.Items(0)).Select(Function(c) "<" & c & ">")), sent(6))
    End Sub

    <Fact>
    Public Sub AnimationOnAClosedPortReportsTheError()
        Dim boxes As New List(Of String)
        Using closer As New Timer With {.Interval = 100, .Enabled = True}
            AddHandler closer.Tick, Sub()
                                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot form).ToArray()
                                            boxes.Add(box.Text)
                                            box.Close()
                                        Next
                                    End Sub
            form.aniButton.PerformClick()
        End Using
        Assert.Single(boxes)
        Assert.StartsWith("  port açık değil   hata no: 5 ", form.DURUM.Text)
        Assert.Equal(Color.Red, form.DURUM.BackColor)
    End Sub

End Class
