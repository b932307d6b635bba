' Stand-in for the PRITEVIO device, which is not here: it plays the device on a pseudo-terminal.
' socat makes the terminal pair; the port name from the command line (default /dev/ttyUSB0) is
' the end that QuickParam opens, and this program reads and answers the other end.
' Usage: DeviceStandIn.exe [port] [memory file]
' Frames are 20 bytes: FF, key, flags (80 = write), array, element, bytes 5..15, and four CRC bytes
' (MSB-first CRC-32 of polynomial 465DA707 over bytes 1..15, low byte first). The memory file
' holds one line per stored frame payload: "C5 05 00: 0A 00 ..." (key, array, element, bytes 5..15;
' for C9, index, sub-index and the 14 characters of bytes 2..15). Every write is saved back to it.
Module Device
    Const Polynomial As UInteger = &H465DA707UI
    ReadOnly Memory As New SortedDictionary(Of String, Byte())
    Dim MemoryFile As String
    ' The three frames of the factory init (bytes 2..7) and the stage code each one answers.
    ReadOnly InitFrames As Byte()() = {New Byte() {0, 0, 0, 0, 0, 0}, New Byte() {&HA3, &HCC, &HB1, &H1A, &H7D, &H3C}, New Byte() {&H27, &H8, &H10, &HAA, &HEC, &H5F}}
    ReadOnly InitCodes As Byte() = {1, &HA, &HB}
    Dim InitStage As Integer = 0

    Sub Main(args As String())
        Dim port As String = If(args.Length > 0, args(0), "/dev/ttyUSB0")
        MemoryFile = If(args.Length > 1, args(1), "device-memory.txt")
        If File.Exists(MemoryFile) Then
            For Each line In File.ReadAllLines(MemoryFile)
                If line.Contains(":") AndAlso Not line.StartsWith("#") Then Memory(line.Split(":"c)(0).Trim()) = line.Split(":"c)(1).Split({" "c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(h) Convert.ToByte(h, 16)).ToArray()
            Next
        End If
        Dim deviceEnd As String = Path.Combine(Path.GetTempPath(), "QuickParam-device-" & Path.GetFileName(port))
        If File.Exists(deviceEnd) Then File.Delete(deviceEnd)
        Dim socat = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & port & " pty,raw,echo=0,link=" & deviceEnd) With {.UseShellExecute = False})
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() If Not socat.HasExited Then socat.Kill()
        Do Until File.Exists(deviceEnd)
            Threading.Thread.Sleep(50)
        Loop
        Console.WriteLine("device on " & port)
        Using line As New FileStream(deviceEnd, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
            Dim frame As New List(Of Byte)
            Dim buffer(63) As Byte
            Do
                Dim count As Integer = line.Read(buffer, 0, buffer.Length)
                If count <= 0 Then Exit Do
                frame.AddRange(buffer.Take(count))
                ' A frame starts with FF and ends with a CRC that fits; anything else is skipped.
                Do While frame.Count >= 20
                    Dim request As Byte() = frame.Take(20).ToArray()
                    If request(0) = &HFF AndAlso Crc(request) = BitConverter.ToUInt32(request, 16) Then
                        frame.RemoveRange(0, 20)
                        Dim reply As Byte() = Answer(request)
                        If reply IsNot Nothing Then
                            line.Write(reply, 0, 20)
                            line.Flush()
                        End If
                    Else
                        frame.RemoveAt(0)
                    End If
                Loop
            Loop
        End Using
    End Sub

    Function Crc(frame As Byte()) As UInteger
        Dim register As UInteger = 0
        For i As Integer = 1 To 15
            register = register Xor (CUInt(frame(i)) << 24)
            For bit As Integer = 1 To 8
                register = If((register And &H80000000UI) <> 0, (register << 1) Xor Polynomial, register << 1)
            Next
        Next
        Return register
    End Function

    ' The ack byte the program expects for a parameter array; Nothing where no array is known.
    Function Ack(array As Integer) As Byte?
        Select Case array
            Case 0, 19 To 22, 24 : Return 6
            Case 1 To 4 : Return 3
            Case 5 To 9, 15 To 18, 23 : Return 5
        End Select
        Return Nothing
    End Function

    Function Answer(request As Byte()) As Byte()
        Dim reply(19) As Byte
        reply(0) = &HFF
        ' Memory is kept by key and array/element (bytes 3, 4), for C9 by index/sub-index (bytes 2, 3).
        Dim at As Integer = If(request(1) = &HC9, 2, 3)
        Dim key As String = String.Format("{0:X2} {1:X2} {2:X2}", request(1), request(at), request(at + 1))
        Select Case request(1)
            Case &HC5, &HD7
                ' Parameters (C5 -> C3), and production number and date (D7 -> D9, ack 0).
                Dim ackByte As Byte? = If(request(1) = &HD7, CByte(0), Ack(request(3)))
                If ackByte Is Nothing Then Return Nothing
                If (request(2) And &H80) <> 0 Then
                    Memory(key) = request.Skip(5).Take(11).ToArray()
                    Save()
                End If
                reply(1) = If(request(1) = &HC5, &HC3, &HD9)
                reply(2) = ackByte.Value
                reply(3) = request(3)
                reply(4) = request(4)
                If Memory.ContainsKey(key) Then Memory(key).Take(11).ToArray().CopyTo(reply, 5)
            Case &HC9
                ' Hardware information: 14 characters for index byte 2, sub-index byte 3.
                reply(1) = &HC7
                If Memory.ContainsKey(key) Then Memory(key).Take(14).ToArray().CopyTo(reply, 2)
            Case &HF5
                ' Factory init: each stage answers only after the one before it.
                reply(1) = &HF5
                If Not request.Skip(2).Take(6).SequenceEqual(InitFrames(InitStage)) Then InitStage = 0
                If request.Skip(2).Take(6).SequenceEqual(InitFrames(InitStage)) Then
                    reply(2) = InitCodes(InitStage)
                    reply(3) = InitCodes(InitStage)
                    InitStage = (InitStage + 1) Mod 3
                    If InitStage = 0 Then
                        For Each stored In Memory.Keys.Where(Function(k) k.StartsWith("C5")).ToList()
                            Memory.Remove(stored)
                        Next
                        Save()
                    End If
                End If
            Case Else
                Return Nothing
        End Select
        BitConverter.GetBytes(Crc(reply)).CopyTo(reply, 16)
        Return reply
    End Function

    Sub Save()
        File.WriteAllLines(MemoryFile, Memory.Select(Function(entry) entry.Key & ": " & String.Join(" ", entry.Value.Select(Function(b) b.ToString("X2")))))
    End Sub
End Module
