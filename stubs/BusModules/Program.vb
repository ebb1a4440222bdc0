''' <summary>
''' Stand-in for the surge-protection monitoring modules on the RS485 bus, for trying and testing
''' without the device. It opens one end of a socat pty pair and answers the service console's
''' frames from the state that its command line sets up:
'''   BusModules PORT ADDRESS:SPDS [ADDRESS:SPDS ...]
''' with one letter per SPD, as many as the DIP switch sets (at most 10): P programmed, U not
''' programmed; a lower-case letter (p, u) marks an SPD that is not healthy. "3:PPpU" is a module
''' at bus address 3 with four SPDs, the third programmed but not healthy, the fourth not programmed.
''' Typing m and Enter switches a master mode on or off, as pressing SYNC on a module does: the
''' master then polls every module with "MSaaT000000" every few seconds and answers for it.
''' </summary>
Module Program
    Class BusModule
        Public programmed() As Boolean
        Public healthy() As Boolean
    End Class

    Const version As String = "Version 1.0 (stand-in)"
    Private port As New System.IO.Ports.SerialPort()
    Private modules As New SortedDictionary(Of Integer, BusModule)
    Private master As Boolean
    ' A C, P or R frame waits for its SPD number; an R then waits for the "#" that confirms it.
    Private pending_frame As String = ""
    Private reset_address As Integer
    Private reset_SPD As Integer

    Sub Main(ByVal args() As String)
        port.PortName = args(0)
        For Each setting As String In args.Skip(1)
            Dim parts() As String = setting.Split(":"c)
            modules(CInt(parts(0))) = New BusModule With {
                .programmed = parts(1).Select(Function(c) Char.ToUpper(c) = "P"c).ToArray(),
                .healthy = parts(1).Select(Function(c) Char.IsUpper(c)).ToArray()}
        Next
        port.Open()
        Console.WriteLine("Bus modules at " & String.Join(", ", modules.Keys.Select(Function(a) Format(a, "00"))) & " on " & port.PortName & "; m and Enter switches the master mode on or off")
        Dim keyboard As New Threading.Thread(AddressOf read_keyboard) With {.IsBackground = True}
        keyboard.Start()
        Dim line As String = ""
        Dim next_round As Date = Now
        Do
            ' ReadExisting waits for a byte when none has arrived.
            For Each ch As Char In If(port.BytesToRead > 0, port.ReadExisting(), "")
                If ch = ControlChars.Cr Or ch = ControlChars.Lf Then
                    If line <> "" Then handle_line(line)
                    line = ""
                ElseIf ch = "#"c And reset_SPD <> 0 Then
                    confirm_reset()
                Else
                    line &= ch
                End If
            Next
            If master And Now >= next_round Then
                For Each address As Integer In modules.Keys
                    reply("MS" & Format(address, "00") & "T000000")
                    test_all(address)
                Next
                next_round = Now.AddSeconds(5)
            End If
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Private Sub read_keyboard()
        Dim line As String = Console.ReadLine()
        While line IsNot Nothing
            If line.Trim() = "m" Then
                master = Not master
                Console.WriteLine("master mode " & If(master, "on", "off"))
            End If
            line = Console.ReadLine()
        End While
    End Sub

    Private Sub reply(ByVal text As String)
        Console.WriteLine(">> " & text)
        port.Write(text & ControlChars.CrLf)
    End Sub

    ''' <summary>
    ''' A frame is "MS" or "UX", the two-digit address, a letter and "000000"; after a C, P or R
    ''' frame the next line is the SPD number.
    ''' </summary>
    Private Sub handle_line(ByVal line As String)
        Console.WriteLine("<< " & line)
        reset_SPD = 0
        If pending_frame <> "" Then
            answer_SPD(Val(pending_frame.Substring(2, 2)), pending_frame(4), Val(line))
            pending_frame = ""
            Exit Sub
        End If
        If line.Length < 5 Then Exit Sub
        Dim address As Integer = Val(line.Substring(2, 2))
        If Not modules.ContainsKey(address) Then Exit Sub
        Dim spds As Integer = modules(address).programmed.Length
        Select Case line(4)
            Case "H"c
                reply(Format(address, "00") & " SPD = " & spds)
            Case "T"c
                test_all(address)
            Case "K"c
                reply("Searching")
                reply("Count = " & spds)
                For spd As Integer = 1 To spds
                    reply(".")
                    If Not modules(address).programmed(spd - 1) Then
                        reply("SPD " & Format(spd, "00") & " - #")
                        Exit Sub
                    End If
                Next
                reply("#")
            Case "V"c
                reply(version)
            Case "C"c, "P"c, "R"c
                pending_frame = line
        End Select
    End Sub

    Private Sub test_all(ByVal address As Integer)
        reply("Checking")
        For spd As Integer = 1 To modules(address).healthy.Length
            reply(Format(spd, "00") & If(modules(address).healthy(spd - 1), " OK", " ERR"))
        Next
        reply("Status")
    End Sub

    Private Sub answer_SPD(ByVal address As Integer, ByVal command As Char, ByVal spd As Integer)
        Dim found As BusModule = modules(address)
        Dim fits As Boolean = spd >= 1 And spd <= found.healthy.Length
        Select Case command
            Case "C"c
                reply(If(fits AndAlso found.healthy(spd - 1) And found.programmed(spd - 1), "OK? OK", "OK? ERR"))
            Case "P"c
                If fits AndAlso found.healthy(spd - 1) Then
                    found.programmed(spd - 1) = True
                    reply("OK#")
                Else
                    reply("try again")
                End If
            Case "R"c
                reply("# really ?")
                reset_address = address
                reset_SPD = spd
        End Select
    End Sub

    Private Sub confirm_reset()
        Dim found As BusModule = modules(reset_address)
        If reset_SPD <= found.programmed.Length AndAlso found.programmed(reset_SPD - 1) Then
            found.programmed(reset_SPD - 1) = False
            reply("R!-OK#")
        Else
            reply("# really ? #")
        End If
        reset_SPD = 0
    End Sub
End Module
