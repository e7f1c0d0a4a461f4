' Windows form that drives an LCD module through a serial port: the user lists and opens a port,
' sends typed or list-picked commands, and can run a scripted demo of 59 steps. Incoming bytes are
' read on the port's event thread, handed to the UI thread by BeginInvoke, appended to the shared
' buffer textaktar2 and scanned for reply letters that set cont. Timer1 advances the demo one step
' each time cont holds 1 or 4, and Timer2 keeps mirroring the buffer into Text1. At load, char.txt
' and command.txt fill the two lists, and choosing a char.txt line fills the eight boxes that demo
' step 7 sends as a character pattern. The port has to be opened before sending or starting the
' demo, or Write raises an error that the error handlers show in DURUM.
Imports System.IO.Ports
Imports System.Threading
Public Class Form1
    ''' <summary>
    ''' Receive buffer: ReceivedText appends to it, and sendbuton_Click and animasyon copy it to
    ''' Text1 and then empty it.
    ''' </summary>
    Public textaktar2 As String
    Public textaktar As String
    Public textlen As Integer
    Public temptxt As String
    Public temp1int As Integer
    Public temp2int As Integer
    Public tekst As String
    ''' <summary>
    ''' Demo step counter: aniButton_Click resets it to 0 and Timer1_Tick increments it before each
    ''' animasyon call.
    ''' </summary>
    Public say As Integer
    ''' <summary>
    ''' Last reply code set by ReceivedText (R=1, P=2, H=3, C=4); most demo steps reset it to 0 so
    ''' the next step waits for a new reply.
    ''' </summary>
    Public cont As Integer
    Dim pause As Integer
    Dim deger As Integer
    Dim deger1 As Integer

    ''' <summary>
    ''' Busy-waits on the millisecond part of the clock (0–999) rather than sleeping; a target past
    ''' 1000 is split into a wait up to 900 and a second wait up to the overflow. Example: at 700 ms
    ''' with deger=500 the target 1200 becomes deger1=201 and deger=900.
    ''' </summary>
    Private Sub Delay(deger As Single)

        pause = DateTime.Now.Millisecond
        DURUM.Text = pause
        deger = pause + deger
        Text2.Text = deger
        Me.Refresh()
        If deger > 1000 Then
            deger1 = deger - 1000 + 1
            deger = 900
        End If

        ' Spins on the UI thread, updating DURUM each pass, until the millisecond counter reaches
        ' the target.
        Do Until pause >= deger
            pause = DateTime.Now.Millisecond
            DURUM.Text = pause
        Loop

        If deger1 > 0 Then
            pause = DateTime.Now.Millisecond
            DURUM.Text = pause

            Do Until pause >= deger1
                pause = DateTime.Now.Millisecond
                DURUM.Text = pause
            Loop

        End If


    End Sub
    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        Dim portstr As String
        DURUM.Text = "PORT SCANNING" + vbCrLf + "Com-1 , Com-20 between"
        DURUM.BackColor = Drawing.Color.Yellow
        Me.Refresh()
        Thread.Sleep(500)
        DURUM.BackColor = Drawing.Color.White

        portisim.Items.Clear()
        ' Lists whatever serial port names the system reports, so the list can be empty or hold
        ' names outside COM1–COM20.
        For Each portstr In My.Computer.Ports.SerialPortNames
            portisim.Items.Add(portstr)
        Next

    End Sub

    Private Sub openport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openport.Click
        ' Any failure below, such as a non-numeric baud, stop-bits or data-bits text or an unknown
        ' port name, jumps to Hatasi.
        On Error GoTo Hatasi
        SerialPort1.PortName = portisim.Text
        SerialPort1.BaudRate = Combo1.Text

        ' Only "None" and "Odd" are handled; any other Combo2 text leaves the port's current
        ' parity unchanged.
        If Combo2.Text = "None" Then
            SerialPort1.Parity = Parity.None
        End If
        If Combo2.Text = "Odd" Then
            SerialPort1.Parity = Parity.Odd
        End If
        ' The combo text is converted to the StopBits enum by its numeric value, so it has to hold
        ' a number.
        SerialPort1.StopBits = Combo3.Text
        SerialPort1.DataBits = datasec.Text
        SerialPort1.ReadTimeout = 500
        SerialPort1.WriteTimeout = 500
        SerialPort1.Open()
        DURUM.Text = " PORT AÇILDI"
        DURUM.BackColor = Drawing.Color.GreenYellow
        Exit Sub
Hatasi:
        ' Picks the status message by Err.Number: 5 and 57 get their own text, and every other
        ' number gets the generic one, all on red.
        If Err.Number = 5 Then
            DURUM.Text = "  Açık olan Port'u tekrar açtınız. PORT HALA AÇIK    hata no: " & Err.Number & _
              "     " & ErrorToString()
            DURUM.BackColor = Drawing.Color.Red
        End If
        If Err.Number = 57 Then
            DURUM.Text = "  Yanlış COM PORT    hata no: " & Err.Number & _
               "       " & ErrorToString()
            DURUM.BackColor = Drawing.Color.Red
        End If
        If Err.Number <> 5 And Err.Number <> 57 Then
            DURUM.Text = "  PORT AÇILAMADI    hata no: " & Err.Number & _
               "       " & ErrorToString()
            DURUM.BackColor = Drawing.Color.Red
        End If

    End Sub

    Private Sub SerialPort1_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived

        ' DataReceived fires on a worker thread, so the data is read there with ReadExisting and
        ' the string is posted to the UI thread, where ReceivedText may touch controls and the
        ' shared fields.
        Me.BeginInvoke(New Action(Of String)(AddressOf ReceivedText), SerialPort1.ReadExisting())

    End Sub

    Private Sub ReceivedText(ByVal gel As String)

        tekst = gel
        textaktar2 = textaktar2 + tekst
        ' The checks are case-insensitive and ordered, so a chunk holding both R and C sets 1; a
        ' chunk holding none of the four letters leaves cont as it was.
        If InStr(gel, "R", CompareMethod.Text) Then
            cont = 1
        ElseIf InStr(gel, "P", CompareMethod.Text) Then
            cont = 2
        ElseIf InStr(gel, "H", CompareMethod.Text) Then
            cont = 3
        ElseIf InStr(gel, "C", CompareMethod.Text) Then
            cont = 4
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Only reply codes 1 and 4 advance the demo; 2, 3 and 0 leave the step counter where it
        ' is.
        If cont = 1 Then
            say = say + 1

            animasyon(say)
        End If
        If cont = 4 Then
            say = say + 1

            animasyon(say)
        End If
    End Sub

    Private Sub sendbuton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sendbuton.Click

        On Error GoTo Hatasi
        Timer2.Enabled = True
        ' Text2 is written exactly as typed, with no terminator added.
        SerialPort1.Write(Text2.Text)


        ' ReceivedText runs on this same UI thread through BeginInvoke, so the reply to this write
        ' cannot arrive before the handler returns; Text1 shows what came before, and Timer2 then
        ' shows the new reply.
        Text1.Text = (textaktar2)
        textaktar2 = ""
        Exit Sub

Hatasi:
        DURUM.Text = "  port açık değil   hata no: " & Err.Number & _
               "       " & ErrorToString()
        DURUM.BackColor = Drawing.Color.Red

    End Sub
    ''' <summary>
    ''' Runs one demo step per call: it waits 900 ms on the UI thread, shows and clears the receive
    ''' buffer, then sends the command for the given step.
    ''' </summary>
    Private Sub animasyon(ByVal say)

        System.Threading.Thread.Sleep(900)
        Text1.Text = (textaktar2)
        textaktar2 = ""
        ' Step 60 matches no branch, so the demo ends here with Timer1 stopped and the button
        ' turned red.
        If say > 59 Then
            Timer1.Enabled = False
            aniButton.BackColor = Drawing.Color.Red
        End If

        If say = 1 Then
            cont = 0
            ' Hex(65) gives "41" and LTrim(Str(65)) gives "65", so the line reads "LCDWR 1,1-A
            ' HEX 41 DEC 65".
            SerialPort1.Write("LCDWR 1,1-A  HEX " + Hex(65) + " DEC " + LTrim(Str(65)))

        ElseIf say = 2 Then
            ' Steps 2 and 48 do not reset cont, so the next timer tick moves on without waiting
            ' for another reply.
            SerialPort1.Write("")

        ElseIf say = 3 Then
            cont = 0
            ' Chr(3) puts character code 3 in the text, the same number that step 7 passes to
            ' LCDNC.
            SerialPort1.Write("LCDWR 2,1-NEW CHARACTER " + Chr(3) + "")
        ElseIf say = 4 Then
            cont = 0

            SerialPort1.Write("LCDWR 2,15-" + Chr(3) + "")
        ElseIf say = 5 Then
            cont = 0
            SerialPort1.Write("LCDWR 3,1-A" + Chr(3) + "IK")
        ElseIf say = 6 Then
            cont = 0
            SerialPort1.Write("LCDWR 2,1-CHANGE CHAR.  " + Chr(3) + "")

        ElseIf say = 7 Then
            cont = 0

            ' Each of the eight boxes has to hold a numeric character code, because Chr converts
            ' its string to an integer; the boxes are filled by ListBox1_SelectedIndexChanged.
            SerialPort1.Write("LCDNC 3-" + Chr(TextBox2.Text) + Chr(TextBox3.Text) + Chr(TextBox4.Text) + Chr(TextBox5.Text) + Chr(TextBox6.Text) + Chr(TextBox7.Text) + Chr(TextBox8.Text) + Chr(TextBox9.Text))
        ElseIf say = 8 Then
            cont = 0

            SerialPort1.Write("LCDWR 1,1-DISP. WILL CLOSE")


        ElseIf say = 9 Then
            cont = 0

            SerialPort1.Write("LCDDC")


        ElseIf say = 10 Then
            cont = 0

            SerialPort1.Write("LCDWR 1,1-DISP.  OPENED   ")

        ElseIf say = 11 Then
            cont = 0

            SerialPort1.Write("LCDDO")

        ElseIf say = 12 Then
            cont = 0

            SerialPort1.Write("LCDWR 1,1-CUR.UNDER    ")

        ElseIf say = 13 Then
            cont = 0

            SerialPort1.Write("LCDCU")

        ElseIf say = 14 Then
            cont = 0

            SerialPort1.Write("LCDWR 1,1-CUR.HIDDEN   ")

        ElseIf say = 15 Then
            cont = 0

            SerialPort1.Write("LCDCH")
        ElseIf say = 16 Then
            cont = 0

            SerialPort1.Write("LCDWR 1,1-CUR.BOX      ")

        ElseIf say = 17 Then
            cont = 0

            SerialPort1.Write("LCDCB")
        ElseIf say = 18 Then
            cont = 0

            SerialPort1.Write("LCDWR 1,1-CUR SHIFT L<=")

        ElseIf say = 19 Then
            cont = 0

            SerialPort1.Write("LCDCL")
        ElseIf say = 20 Then
            cont = 0

            SerialPort1.Write("LCDCL")
        ElseIf say = 21 Then
            cont = 0

            SerialPort1.Write("LCDCL")
        ElseIf say = 22 Then
            cont = 0

            SerialPort1.Write("LCDWR 1,1-CUR SHIFT R=>")

        ElseIf say = 23 Then
            cont = 0

            SerialPort1.Write("LCDCR")

        ElseIf say = 24 Then
            cont = 0

            SerialPort1.Write("LCDCR")

        ElseIf say = 25 Then
            cont = 0

            SerialPort1.Write("LCDCR")

        ElseIf say = 26 Then
            cont = 0

            SerialPort1.Write("LCDWR 1,1-DISP. SHIFT R==>")

        ElseIf say = 27 Then
            cont = 0

            SerialPort1.Write("LCDSR")

        ElseIf say = 28 Then
            cont = 0

            SerialPort1.Write("LCDSR")

        ElseIf say = 29 Then
            cont = 0

            SerialPort1.Write("LCDSR")
        ElseIf say = 30 Then
            cont = 0

            SerialPort1.Write("LCDWR 1,1-DISP. SHIFT L<==")

        ElseIf say = 31 Then
            cont = 0

            SerialPort1.Write("LCDSL")
        ElseIf say = 32 Then
            cont = 0

            SerialPort1.Write("LCDSL")

        ElseIf say = 33 Then
            cont = 0

            SerialPort1.Write("LCDSL")

        ElseIf say = 34 Then
            cont = 0

            SerialPort1.Write("LCDWR 1,1-CURSOR HOME     ")

        ElseIf say = 35 Then
            cont = 0

            SerialPort1.Write("LCDHO")

        ElseIf say = 36 Then
            cont = 0

            SerialPort1.Write("LCDWR 1,1-BACKLIGHT CLOSE ")

        ElseIf say = 37 Then
            cont = 0

            SerialPort1.Write("LCDBC")

        ElseIf say = 38 Then
            cont = 0

            SerialPort1.Write("LCDWR 1,1-BACKLIGHT OPEN  ")
        ElseIf say = 39 Then
            cont = 0

            SerialPort1.Write("LCDBO")
        ElseIf say = 40 Then
            cont = 0

            SerialPort1.Write("LCDWR 1,1-BACKLIGHT  %10  ")
        ElseIf say = 41 Then
            cont = 0

            SerialPort1.Write("LCDBL 1")

        ElseIf say = 42 Then
            cont = 0

            SerialPort1.Write("LCDWR 1,1-BACKLIGHT  %90  ")
        ElseIf say = 43 Then
            cont = 0

            SerialPort1.Write("LCDBL 9")

        ElseIf say = 44 Then
            cont = 0

            SerialPort1.Write("LCDWR 1,1-BACKLIGHT  %40  ")
        ElseIf say = 45 Then
            cont = 0

            SerialPort1.Write("LCDBL 4")

        ElseIf say = 46 Then
            cont = 0

            SerialPort1.Write("LCDWR 1,1-EEPROM RECORDING")

        ElseIf say = 47 Then
            cont = 0

            SerialPort1.Write("LCDWR 2,1-                ")

        ElseIf say = 48 Then

            SerialPort1.Write("")

        ElseIf say = 49 Then
            cont = 0

            SerialPort1.Write("LCDSC 2,3-")

        ElseIf say = 50 Then
            cont = 0

            SerialPort1.Write("LCDWR 3,1-A" + Chr(3) + "IK")


        ElseIf say = 51 Then
            cont = 0

            SerialPort1.Write("LCDWR 1,1-" + Chr(3) + "  READ CH. EPROM ")

        ElseIf say = 52 Then
            cont = 0

            SerialPort1.Write("LCDDD")

        ElseIf say = 53 Then
            cont = 0

            SerialPort1.Write("LCDCB")

        ElseIf say = 54 Then
            cont = 0

            SerialPort1.Write("LCDWR 1,1-READ   CHARACTER")

        ElseIf say = 55 Then
            cont = 0

            SerialPort1.Write("LCDRC 1,14-")


        ElseIf say = 56 Then
            cont = 0

            SerialPort1.Write("LCDDD")


        ElseIf say = 57 Then
            cont = 0

            SerialPort1.Write("LCDDD")


        ElseIf say = 58 Then
            cont = 0

            SerialPort1.Write("LCDCB")


        ElseIf say = 59 Then
            cont = 0

            SerialPort1.Write("LCDER")

        End If

    End Sub

    Private Sub aniButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aniButton.Click
        On Error GoTo Hatasi
        aniButton.BackColor = Drawing.Color.Green
        say = 0

        ' LCDDD is sent first; its reply has to contain R or C before Timer1 will run step 1.
        SerialPort1.Write("LCDDD")
        Timer1.Enabled = True
        Exit Sub

Hatasi:
        ' If the port is closed, Write fails and jumps here; the number appears in a message box
        ' and DURUM ends up with the combined text.
        DURUM.Text = ErrorToString()
        MsgBox("Error Number: " & Err.Number.ToString)
        DURUM.Text = "  port açık değil   hata no: " & Err.Number & _
               "       " & ErrorToString()
        DURUM.BackColor = Drawing.Color.Red

    End Sub



    Private Sub closeport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closeport.Click
        SerialPort1.Close()
        DURUM.Text = " PORT KAPANDI"
        DURUM.BackColor = Drawing.Color.Red
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim str1 As String
        ' Both files are read with file number 1 from the current working directory, one list item
        ' per line, and file 1 is closed before it is reused.
        FileOpen(1, "char.txt", OpenMode.Input, OpenAccess.Read, OpenShare.Default, 24)
        Do While Not EOF(1)
            str1 = LineInput(1)
            ListBox1.Items.Add(str1)
        Loop
        FileClose(1)
        FileOpen(1, "command.txt", OpenMode.Input, OpenAccess.Read, OpenShare.Default, 24)
        Do While Not EOF(1)
            str1 = LineInput(1)
            ListBox2.Items.Add(str1)
        Loop
        FileClose(1)

        ' Selects the second line, which fires ListBox1_SelectedIndexChanged to fill
        ' TextBox2–TextBox9, so char.txt needs at least two lines.
        ListBox1.SelectedIndex = 1

    End Sub


    Private Sub ListBox2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox2.DoubleClick
        Dim istr1 As Integer
        textaktar = ListBox2.SelectedItem
        ' komut listesinde ilk TAB'a kadar command oluşturur.
        istr1 = InStr(textaktar, Chr(9), CompareMethod.Text)
        If (istr1 > 0) And (istr1 > 3) Then
            Text2.Text = Mid(textaktar, 1, istr1 - 1)
        End If

    End Sub

    ''' <summary>
    ''' Skips the first two characters, then splits the rest at commas: the first seven fields go to
    ''' TextBox2–TextBox8 and the remainder goes to TextBox9. For example,
    ''' "XX31,17,17,31,17,17,17,0" gives 31 to TextBox2 and 0 to TextBox9.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        textaktar = ListBox1.SelectedItem
        textlen = Len(textaktar)
        textlen = textlen - 2
        textaktar = Mid(textaktar, 3, textlen)
        ' textlen tracks the length of what remains, so each Mid takes exactly the text after the
        ' comma; with fewer than seven commas, InStr returns 0 and Mid gets a length of -1, which
        ' raises an error.
        temp1int = InStr(textaktar, ",", CompareMethod.Text)
        temptxt = Mid(textaktar, 1, temp1int - 1)
        textlen = textlen - temp1int
        textaktar = Mid(textaktar, temp1int + 1, textlen)
        TextBox2.Text = temptxt
        temp1int = InStr(textaktar, ",", CompareMethod.Text)
        temptxt = Mid(textaktar, 1, temp1int - 1)
        textlen = textlen - temp1int
        textaktar = Mid(textaktar, temp1int + 1, textlen)
        TextBox3.Text = temptxt
        temp1int = InStr(textaktar, ",", CompareMethod.Text)
        temptxt = Mid(textaktar, 1, temp1int - 1)
        textlen = textlen - temp1int
        textaktar = Mid(textaktar, temp1int + 1, textlen)
        TextBox4.Text = temptxt

        temp1int = InStr(textaktar, ",", CompareMethod.Text)
        temptxt = Mid(textaktar, 1, temp1int - 1)
        textlen = textlen - temp1int
        textaktar = Mid(textaktar, temp1int + 1, textlen)
        TextBox5.Text = temptxt

        temp1int = InStr(textaktar, ",", CompareMethod.Text)
        temptxt = Mid(textaktar, 1, temp1int - 1)
        textlen = textlen - temp1int
        textaktar = Mid(textaktar, temp1int + 1, textlen)
        TextBox6.Text = temptxt
        temp1int = InStr(textaktar, ",", CompareMethod.Text)
        temptxt = Mid(textaktar, 1, temp1int - 1)
        textlen = textlen - temp1int
        textaktar = Mid(textaktar, temp1int + 1, textlen)
        TextBox7.Text = temptxt
        temp1int = InStr(textaktar, ",", CompareMethod.Text)
        temptxt = Mid(textaktar, 1, temp1int - 1)
        textlen = textlen - temp1int
        textaktar = Mid(textaktar, temp1int + 1, textlen)
        TextBox8.Text = temptxt

        TextBox9.Text = textaktar
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Shows the buffer as it grows between the clears done by sendbuton_Click and animasyon.
        Text1.Text = textaktar2
    End Sub
End Class
