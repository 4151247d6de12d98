' A9000Sim: a plain stand-in for the A9000M2 mixer, a device we don't have. It is for trying and
' testing the program only and is not part of it. It speaks the program's serial protocol on one
' end of a pty pair (socat links the program's COMn to it) and keeps a memory image of the 9 EEPROM
' slots: an upload stores what the program writes, a download sends it back. Scene and speaker-EQ
' uploads and firmware updates are stored beside the image. Every frame is logged to stderr.
'
' Usage: mono A9000Sim.exe DEVICE [--image FILE] [--baud N] [--level N]
'   DEVICE   the stand-in's end of the pty pair
'   --image  image file, 9 records [slot BE16][length BE16][data] (the program's SetDataAll.bin
'            format); read at start if present, rewritten after each uploaded slot. Scene n
'            (0-based, as sent) goes to FILE.scene<n>, speaker EQ presets to FILE.speq, a verified
'            firmware image to FILE.fw.
'   --baud   the mixer's line rate (default 57600): output is paced to it, and the serial test
'            frame is answered only when the program tests this rate
'   --level  the noise canceller's measured reference level reported for Get Level (default 46)
Imports System.Collections.Concurrent
Imports System.Collections.Generic
Imports System.IO
Imports System.Linq
Imports System.Text
Imports System.Threading

Module A9000Sim
    Const DLE As Byte = &H10, STX As Byte = &H2, ETX As Byte = &H3
    ReadOnly Rates() As Integer = {9600, 19200, 38400, 57600, 115200}

    Dim imagePath As String = ""
    Dim baud As Integer = 57600
    Dim level As Integer = 46

    ReadOnly image As New SortedDictionary(Of Integer, List(Of Byte))    ' EEPROM slots 0..8
    ReadOnly upload As New SortedDictionary(Of Integer, List(Of Byte))   ' slots being written
    ReadOnly scene As New SortedDictionary(Of Integer, List(Of Byte))    ' the scene being written
    ReadOnly speq As New SortedDictionary(Of Integer, List(Of Byte))     ' speaker EQ presets
    Dim mode As Integer                                                  ' 1 all, 2 scene, 3 SP-EQ
    Dim sceneNo As Integer
    Dim fw() As Byte, fwLen As Long, fwSum As Long, fwGot As Long

    ReadOnly frames As New BlockingCollection(Of Byte())    ' frames decoded by the reader thread
    ReadOnly pending As New Queue(Of Byte())                ' EEPROM read replies still to send
    Dim port As FileStream

    Sub Main(args As String())
        For i = 1 To args.Length - 2 Step 2
            Select Case args(i)
                Case "--image" : imagePath = args(i + 1)
                Case "--baud" : baud = CInt(args(i + 1))
                Case "--level" : level = CInt(args(i + 1))
            End Select
        Next
        For s = 0 To 8
            image(s) = New List(Of Byte)
        Next
        If imagePath <> "" AndAlso File.Exists(imagePath) Then
            Dim d = File.ReadAllBytes(imagePath), p = 0
            While p + 4 <= d.Length
                Dim n = d(p + 2) * 256 + d(p + 3)
                image(d(p) * 256 + d(p + 1)) = d.Skip(p + 4).Take(n).ToList()
                p += 4 + n
            End While
            Log("image read: " & String.Join(" ", image.Select(Function(kv) $"{kv.Key}:{kv.Value.Count}")))
        End If
        ' Reading and writing go through two streams, as one stream's buffer can't do both on a tty.
        Dim rd As New FileStream(args(0), FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
        port = New FileStream(args(0), FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
        Dim reader As New Thread(Sub() ReadFrames(rd)) With {.IsBackground = True}
        reader.Start()
        Log($"ready on {args(0)} at {baud} bps")
        While Not frames.IsCompleted
            Dim f As Byte() = Nothing
            If frames.TryTake(f, If(pending.Count > 0, 0, 200)) Then
                Try
                    Handle(f)
                Catch ex As Exception
                    Log("frame not handled: " & ex.Message)
                End Try
            ElseIf pending.Count > 0 Then
                Send(pending.Dequeue(), False)
            End If
        End While
    End Sub

    ''' <summary>Decodes DLE STX data DLE ETX sum(high, low); a doubled DLE is one data byte counted twice.</summary>
    Sub ReadFrames(rd As Stream)
        Dim buf(4095) As Byte, f As New List(Of Byte), st = 0, sum = 0, chk = 0
        Try
            Do
                Dim n = rd.Read(buf, 0, buf.Length)
                If n <= 0 Then Exit Do
                For i = 0 To n - 1
                    Dim b = buf(i)
                    Select Case st
                        Case 0
                            If b = DLE Then st = 1
                        Case 1
                            st = If(b = STX, 2, 0)
                            f.Clear() : sum = 0
                        Case 2
                            If b = DLE Then
                                st = 3
                            Else
                                f.Add(b) : sum += b
                            End If
                        Case 3
                            If b = DLE Then
                                f.Add(b) : sum += 2 * DLE : st = 2
                            ElseIf b = STX Then
                                f.Clear() : sum = 0 : st = 2
                            Else
                                st = If(b = ETX, 4, 0)
                            End If
                        Case 4
                            chk = b * 256 : st = 5
                        Case 5
                            st = 0
                            If (chk Or b) = (sum And &HFFFF) Then
                                frames.Add(f.ToArray())
                            Else
                                Log("RX checksum error, dropped: " & Dump(f.ToArray()))
                            End If
                    End Select
                Next
            Loop
        Catch ex As Exception
            Log("port closed: " & ex.Message)
        End Try
        frames.CompleteAdding()
    End Sub

    Sub Handle(f As Byte())
        Log("RX " & Dump(f))
        If f.Length >= 8 AndAlso f(1) = 0 AndAlso (f(0) = &H10 OrElse f(0) = &H11) Then
            Firmware(f)
            Return
        End If
        Select Case f(0)
            Case &H50       ' start of a transfer: FreeData = 1 all data, 2 one scene
                mode = U16(f, 6)
                pending.Clear()
                upload.Clear()
                ' FreeData = size of the whole image; bytes 8-10 = version minor 0, major 1, set data 0
                Send(Packet(&H51, 0, image.Values.Sum(Function(d) 4 + d.Count), {0, 1, 0}))
            Case &H30       ' read one slot: sent as 128-byte packets, the last with status &H100
                Dim s = U16(f, 8), d = image(s).ToArray(), pos = 0, seq = 0
                Do
                    Dim n = Math.Min(128, d.Length - pos)
                    pending.Enqueue(Packet(&H40, If(pos + n >= d.Length, &H100, 0), seq, LE(s).Concat(d.Skip(pos).Take(n))))
                    pos += n : seq += 1
                Loop While pos < d.Length
            Case &H52       ' one scene follows: FreeData = scene, bytes 9-16 = the slots' modules
                sceneNo = U16(f, 6)
                scene.Clear()
                Send(Packet(&H53, 0, sceneNo, {}))
            Case &H31       ' write: data at 10, Length - 10 bytes (a scene packet is always 74 long)
                Dim s = U16(f, 8), store = If(mode = 2, scene, upload)
                If Not store.ContainsKey(s) Then store(s) = New List(Of Byte)
                store(s).AddRange(f.Skip(10).Take(U16(f, 2) - 10))
                If U16(f, 4) = &H100 Then
                    If mode = 2 Then
                        Save(".scene" & sceneNo, Records(scene))
                    Else
                        image(s) = upload(s)
                        upload.Remove(s)
                        Save("", Records(image))
                    End If
                End If
                Send(Packet(&H41, 0, U16(f, 6), {}))
            Case &H54       ' speaker EQ presets follow: FreeData = count
                mode = 3
                speq.Clear()
                Send(Packet(&H55, 0, U16(f, 6), {0, 0}))
            Case &H32       ' one speaker EQ packet: bytes 8-9 = preset, data at 10
                Dim p = U16(f, 8)
                If Not speq.ContainsKey(p) Then speq(p) = New List(Of Byte)
                speq(p).AddRange(f.Skip(10).Take(U16(f, 2) - 10))
                If U16(f, 4) = &H100 Then Save(".speq", speq.Values.SelectMany(Function(d) d).ToArray())
                Send(Packet(&H42, 0, U16(f, 6), {}))
            Case &H60       ' cancel: stop what is being sent
                pending.Clear()
                mode = 0
                Send(Packet(&H61, 0, 0, {}))
            Case &HE0       ' serial test "TESTppb": b = 5 - rate index; a mixer at another rate hears nothing
                If f.Length = 9 AndAlso f(8) - AscW("0"c) = 5 - Array.IndexOf(Rates, baud) Then Send(f)
            Case &HF3       ' noise canceller level request [F3 01 ch]: answered [C2 01 level]
                Send({&HC2, 1, CByte(level)})
            Case Else       ' live control [cmd][len][data]: taken and echoed
                Send(f)
        End Select
    End Sub

    ''' <summary>Firmware protocol: START (0x10) clears, DATA (0x11) writes 128-byte blocks, then the sum is checked.</summary>
    Sub Firmware(f As Byte())
        If f(0) = &H10 Then
            fwLen = U32(f, 12) : fwSum = U32(f, 16) : fwGot = 0
            fw = Enumerable.Repeat(CByte(&HFF), CInt(fwLen)).ToArray()
            Send(Packet(&H25, 1, 0, Encoding.ASCII.GetBytes($"ROM cleared: version {U16(f, 6)}, {fwLen} bytes from {U32(f, 8):X}")), True)
            Send(Packet(&H20, 1, 0, {}), True)
        Else
            Dim pos = U16(f, 6) * 128, n = U16(f, 2) - 8
            Array.Copy(f, 8, fw, pos, n)
            fwGot = Math.Max(fwGot, pos + n)
            Send(Packet(&H20, 1, 0, {}), True)
            If fwGot >= fwLen Then
                Dim sum = fw.Sum(Function(b) CLng(b)) And &HFFFFFFFFL, ok = If(sum = fwSum, 1, 0)
                Send(Packet(&H25, ok, 0, Encoding.ASCII.GetBytes($"Verify {If(ok = 1, "OK", "NG")}: sum {sum:X8}, expected {fwSum:X8}")), True)
                Send(Packet(&H21, ok, 0, {}), True)
                If ok = 1 Then Save(".fw", fw)
            End If
        End If
    End Sub

    ''' <summary>[cmd LE16][length LE16 = whole packet][status LE16][free LE16] + rest; the firmware frames share it.</summary>
    Function Packet(cmd As Integer, sts As Integer, free As Integer, rest As IEnumerable(Of Byte)) As Byte()
        Dim r = rest.ToArray()
        Return LE(cmd).Concat(LE(8 + r.Length)).Concat(LE(sts)).Concat(LE(free)).Concat(r).ToArray()
    End Function

    ''' <summary>Frames the packet; the checksum goes low byte first on the main protocol, high byte first on the firmware one.</summary>
    Sub Send(p As Byte(), Optional firmwareFrame As Boolean = False)
        Dim o As New List(Of Byte) From {DLE, STX}, sum = 0
        For Each b In p
            o.Add(b) : sum += b
            If b = DLE Then o.Add(b) : sum += b
        Next
        o.AddRange({DLE, ETX})
        If firmwareFrame Then o.AddRange({CByte((sum >> 8) And 255), CByte(sum And 255)}) Else o.AddRange({CByte(sum And 255), CByte((sum >> 8) And 255)})
        port.Write(o.ToArray(), 0, o.Count)
        port.Flush()
        Log("TX " & Dump(p))
        Thread.Sleep(o.Count * 10000 \ baud)    ' the time the bytes take on the line (8N1)
    End Sub

    Function Records(store As IDictionary(Of Integer, List(Of Byte))) As Byte()
        Return store.SelectMany(Function(kv) BE(kv.Key).Concat(BE(kv.Value.Count)).Concat(kv.Value)).ToArray()
    End Function

    Sub Save(suffix As String, data As Byte())
        If imagePath = "" Then Return
        File.WriteAllBytes(imagePath & suffix, data)
        Log($"saved {imagePath}{suffix} ({data.Length} bytes)")
    End Sub

    Function U16(f As Byte(), i As Integer) As Integer
        Return f(i) + f(i + 1) * 256
    End Function

    Function U32(f As Byte(), i As Integer) As Long
        Return U16(f, i) + U16(f, i + 2) * 65536L
    End Function

    Function LE(v As Integer) As Byte()
        Return {CByte(v And 255), CByte((v >> 8) And 255)}
    End Function

    Function BE(v As Integer) As Byte()
        Return {CByte((v >> 8) And 255), CByte(v And 255)}
    End Function

    Function Dump(d As Byte()) As String
        Return BitConverter.ToString(d).Replace("-", " ")
    End Function

    Sub Log(s As String)
        Console.Error.WriteLine(s)
    End Sub
End Module
