' Stand-in for the EasyLCD display board, a device that is not rebuilt here. stubs/with-board.sh runs it
' at the far end of a pseudo-terminal pair: it takes each read as one command, writes it to the log named
' by its argument, one line each (control characters as <code>), and answers "R".
Module Board
    Sub Main(args As String())
        Dim input = Console.OpenStandardInput()
        Dim output = Console.OpenStandardOutput()
        Dim buffer(4095) As Byte
        Dim n = input.Read(buffer, 0, buffer.Length)
        Do While n > 0
            Dim line As New Text.StringBuilder
            For i = 0 To n - 1
                line.Append(If(buffer(i) < 32, "<" & buffer(i) & ">", ChrW(buffer(i))))
            Next
            IO.File.AppendAllText(args(0), line.ToString() & vbLf)
            output.Write({CByte(AscW("R"c))}, 0, 1)
            output.Flush()
            n = input.Read(buffer, 0, buffer.Length)
        Loop
    End Sub
End Module
