' Stand-in for the power board (a device), joined to a pseudo-terminal by socat: it reads the
' program's bytes on standard input and answers on standard output. The handshake 251 is
' answered with 180. Each frame 250, power, bar, direction is answered with the pulses the board
' counts in 100 ms: bar \ 10 while power > 0, else 0; ten of them make the Hz the program shows.
' Each handshake and frame it takes is written to standard error.
Module Program

    Sub Main()
        Dim input = Console.OpenStandardInput()
        Dim output = Console.OpenStandardOutput()
        Dim frame(3) As Integer
        Dim filled As Integer = 0
        Dim b As Integer = input.ReadByte()
        Do While b >= 0
            If filled = 0 AndAlso b = 251 Then
                Console.Error.WriteLine("handshake")
                output.WriteByte(180)
                output.Flush()
            ElseIf filled > 0 OrElse b = 250 Then
                frame(filled) = b
                filled += 1
                If filled = 4 Then
                    filled = 0
                    Console.Error.WriteLine("power=" & frame(1) & " bar=" & frame(2) & " dir=" & frame(3))
                    output.WriteByte(CByte(If(frame(1) > 0, frame(2) \ 10, 0)))
                    output.Flush()
                End If
            End If
            b = input.ReadByte()
        Loop
    End Sub

End Module
