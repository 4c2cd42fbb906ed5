' Stand-in for the board (Arduino, Teensy 4.0, Pi Pico or MAX32625PICO): plays the board's side of
' the serial protocol on standard input and output, with a plain model of the board. A pause of a
' few milliseconds ends a frame, as the PC writes each frame in one write.
' Options: --part 001|002 (their UART frames differ), --board arduino|pico|teensy|max,
' --rev <hex sketch revision>, --i2c <hex addresses holding a device, comma-separated>.
Imports System.Collections.Concurrent
Imports System.Diagnostics
Imports System.IO
Imports System.Threading

Module Board
    Private part As String = "002"
    Private boardBits As Integer = &H80
    Private revision As Integer = &H11
    ''' <summary>An I2C device of 256 registers at each address, and its register pointer.</summary>
    Private ReadOnly devices As New Dictionary(Of Integer, Byte())
    Private ReadOnly pointers As New Dictionary(Of Integer, Integer)
    ''' <summary>The last GPIO byte: bits 7/6 drive D7/D6, bits 5..0 the levels (pull-ups) of D7..D2.</summary>
    Private gpio As Integer = &HC0
    Private ReadOnly logClock As New Stopwatch
    Private logging As Boolean
    Private ReadOnly logEntries As New List(Of Long)

    Private ReadOnly output As Stream = Console.OpenStandardOutput()
    Private ReadOnly chunks As New BlockingCollection(Of Byte())

    Sub Main(args As String())
        Dim adds As String = "50"
        For i As Integer = 0 To args.Length - 2 Step 2
            Select Case args(i)
                Case "--part" : part = args(i + 1)
                Case "--board" : boardBits = Array.IndexOf({"arduino", "pico", "teensy", "max"}, args(i + 1).ToLower()) << 6
                Case "--rev" : revision = Convert.ToInt32(args(i + 1), 16)
                Case "--i2c" : adds = args(i + 1)
            End Select
        Next
        For Each a As String In adds.Split(","c)
            If a.Trim() <> "" Then devices(Convert.ToInt32(a.Trim(), 16)) = New Byte(255) {} : pointers(Convert.ToInt32(a.Trim(), 16)) = 0
        Next
        Dim reader As New Thread(AddressOf ReadInput) With {.IsBackground = True}
        reader.Start()
        Dim first As Byte() = Nothing
        While chunks.TryTake(first, Timeout.Infinite)
            If first.Length = 0 Then Exit While
            Dim frame As New List(Of Byte)(first)
            Dim more As Byte() = Nothing
            While chunks.TryTake(more, 5)
                If more.Length = 0 Then Exit While
                frame.AddRange(more)
            End While
            Dim reply As Byte() = Answer(frame.ToArray())
            output.Write(reply, 0, reply.Length)
            output.Flush()
        End While
    End Sub

    Private Sub ReadInput()
        Dim input As Stream = Console.OpenStandardInput()
        Dim buf(4095) As Byte
        Dim n As Integer = input.Read(buf, 0, buf.Length)
        While n > 0
            Dim chunk(n - 1) As Byte
            Array.Copy(buf, chunk, n)
            chunks.Add(chunk)
            n = input.Read(buf, 0, buf.Length)
        End While
        chunks.Add(New Byte() {})
    End Sub

    ''' <summary>The board's answer to one frame.</summary>
    Function Answer(f As Byte()) As Byte()
        Dim res As New List(Of Byte)
        Select Case f(0)
            Case &HAA
                If f.Length = 1 Then Return {&HAA, CByte(boardBits Or revision)}
                If f.Length < 3 OrElse Not devices.ContainsKey(f(2)) Then Return {0}
                Dim reg As Integer = If(f.Length > 3, f(3), pointers(f(2)))
                res.Add(&HFF)
                For i As Integer = 1 To f(1)
                    res.Add(devices(f(2))(reg))
                    reg = (reg + 1) Mod 256
                Next
                pointers(f(2)) = reg
            Case &HA5
                If f.Length < 3 OrElse Not devices.ContainsKey(f(2)) Then Return {0}
                If f.Length > 3 Then
                    For i As Integer = 4 To f.Length - 1
                        devices(f(2))((f(3) + i - 4) Mod 256) = f(i)
                    Next
                    pointers(f(2)) = f(3)
                End If
                res.Add(&HFF)
            Case &HA6
                If f.Length < 3 Then Return {&H40}
                res.Add(&HF7)
                res.Add(0)
                For Each a As Integer In devices.Keys
                    If a >= f(1) AndAlso a <= f(2) Then res.Add(CByte(a))
                Next
                res.Sort(2, res.Count - 2, Nothing)
                res(1) = CByte(res.Count - 2)
            Case &HA7, &H96
                res.Add(&HFF)
            Case &H55
                If f.Length < 3 Then Return {&H40}
                Dim hold As Integer = f(1) * 256 + f(2)
                res.Add(&HFD)
                For i As Integer = 3 To f.Length - 1
                    SetPins(f(i))
                    If boardBits = 0 Then Thread.Sleep(hold) Else Thread.Sleep(TimeSpan.FromTicks(hold * 10L))
                    Dim pins As Integer = ReadPins()
                    ' A1 and A0 can only read 0 or 1023 in this model, copied from bits 1 and 0 of
                    ' the last pattern byte. A board's analog input gives any value in that range.
                    Dim a1 As Integer = If((pins And 2) <> 0, 1023, 0)
                    Dim a0 As Integer = If((pins And 1) <> 0, 1023, 0)
                    res.AddRange({CByte(pins), CByte(a1 \ 256), CByte(a1 Mod 256), CByte(a0 \ 256), CByte(a0 Mod 256)})
                Next
            Case &HC3
                If f.Length < 3 Then Return {&H40}
                res.Add(If(f(1) = 1, &HFA, &HF0))
            Case &H69
                If f.Length < 5 Then Return {&H40}
                res.Add(If(f(1) = 0 AndAlso f(2) = 0, &HFB, &HFC))
            Case &H3C
                If f.Length < 3 Then Return {&H40}
                res.Add(&HFF)
                If f(1) = 1 Then
                    logEntries.Clear()
                    logClock.Restart()
                    logging = True
                    logEntries.Add((ReadPins() >> 2) And 15)
                    res.AddRange({0, 0})
                Else
                    logging = False
                    res.AddRange({CByte(logEntries.Count \ 256), CByte(logEntries.Count Mod 256)})
                    For Each entry As Long In logEntries
                        Dim t As Long = entry >> 4
                        res.AddRange({CByte((t >> 24) And 255), CByte((t >> 16) And 255), CByte((t >> 8) And 255), CByte(t And 255), CByte(entry And 15)})
                    Next
                End If
            Case &H5A
                If f.Length < 2 Then Return {&H40}
                res.Add(&HFF)
                For i As Integer = 2 To f.Length - 1
                    res.Add(f(i))
                Next
            Case &H81
                If f.Length < 2 Then Return {&H40}
                Dim n As Integer
                Dim data As New List(Of Byte)
                If part = "001" Then
                    n = f(f.Length - 1)
                    For i As Integer = 2 To f.Length - 2 : data.Add(f(i)) : Next
                Else
                    n = f(1)
                    For i As Integer = 3 To f.Length - 1 : data.Add(f(i)) : Next
                End If
                res.Add(&HFF)
                For i As Integer = 0 To n - 1
                    res.Add(If(i < data.Count, data(i), CByte(0)))
                Next
            Case &H42
                If f.Length < 4 OrElse Not {&HAA, &HA5, &H55}.Contains(f(2)) Then Return {&H40}
                Dim inner As New List(Of Byte) From {f(2)}
                If f(2) = &HAA Then inner.Add(f(3)) Else inner.Add(0)
                For i As Integer = 4 To f.Length - 1 : inner.Add(f(i)) : Next
                If f(2) = &H55 Then inner.RemoveAt(1)
                Dim result As Byte() = Answer(inner.ToArray())
                res.AddRange({&HF8, CByte(5 + result.Length), 1, &HF8, CByte(result.Length)})
                res.AddRange(result)
            Case Else
                res.Add(&H40)
        End Select
        Return res.ToArray()
    End Function

    Private Sub SetPins(value As Byte)
        gpio = value
        LogLevels()
    End Sub

    ''' <summary>Bits 5..0 = D7..D2: a driven pin reads its level, an undriven one its pull-up.</summary>
    Private Function ReadPins() As Integer
        Return gpio And &H3F
    End Function

    ''' <summary>Records D7..D4 with the time in quarter microseconds, where they changed.</summary>
    Private Sub LogLevels()
        If Not logging OrElse logEntries.Count >= 4096 Then Return
        Dim levels As Integer = (ReadPins() >> 2) And 15
        If logEntries.Count > 0 AndAlso (logEntries(logEntries.Count - 1) And 15) = levels Then Return
        Dim quarters As Long = logClock.Elapsed.Ticks * 4 \ 10
        logEntries.Add((quarters << 4) Or levels)
    End Sub
End Module
