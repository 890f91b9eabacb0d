' Stand-in for the plant's device (the master of the RS-485 line that VALNOTRA talks to). A device
' is not rebuilt here: this plain program answers, on 127.0.0.1 only, the frames that
' Funzioni_Programma (ReadAddress, WriteAddress, SendString) and MDIMain.CreaStringaToSend send,
' so that the program's own code runs. Everything it answers comes from its plant file or from
' what the program wrote.
'
'   mono Device.exe [port] [plant file]        (defaults: 10001, plant.txt beside Device.exe)
'
' Frames: STX + body + checksum (sum of the body's characters mod 256, two uppercase hex digits) +
' ETX. A wrong checksum or an unknown body is answered NACK + ETX and changes nothing.
'   00d AAAA NN          read NN (01, 02, 04, 08, 10 hex) words from word address AAAA:
'                        STX + 4 hex digits a word + checksum + ETX
'   00D AAAA V... EOT    write 1, 2 or 4 words (4, 8 or 16 hex digits) in the order sent: ACK + ETX
'   00q AAAAAAAA 04      read the 4 words of the data memory at byte address &H2000000 + offset
' Registers: 154 node (four utenze a node, from 1), 155 utenza within the node, 156 command (set
' back to 0 when done), 157 where results go, 159 where written values are taken. Commands: 1
' credits, 3 the node's four band costs, 6 powers (W x 10, one word each), 7 energies, 4 takes four
' costs, 5 adds a credit to utenza [155], &HAA55 erases the data memory. A double is 4 words, low
' word first, holding its IEEE 754 bits. Other addresses are plain memory.
' Data memory, 8 bytes a slot, erased as all F: for each day a header slot (year, month * 256 +
' day), a second header slot, 24 slots of the plant's hourly totals, then 4 slots a utenza, in the
' plant's order, with its four band counters.
'
' The plant file, one item a line (numbers with a dot, # starts a comment):
'   meter CEMC04                         a meter (CEMC02, CEMC04 or CEMU01), in the program's order
'   utenza 1 credit 25.5 power 1200 energy 345.6    an utenza (from 1, across the plant)
'   costs 1 0.20 0.18 0.15 0.10          the four band costs of a node
'   day 2017-03-21 h0 h1 ... h23         a day of the data memory and its 24 hourly totals
'   bands 2017-03-21 1 b1 b2 b3 b4       the four band counters (kWh) of utenza 1 on that day
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module Device

    Private Const STX As Char = ChrW(2), ETX As Char = ChrW(3), EOT As Char = ChrW(4)
    Private Const ACK As String = ChrW(6) & ChrW(3), NACK As String = ChrW(&HF) & ChrW(3)
    Private ReadOnly Words(&HFFFF) As Integer
    Private ReadOnly Memory As New List(Of Integer)
    Private ReadOnly Credit As New Dictionary(Of Integer, Double)
    Private ReadOnly Power As New Dictionary(Of Integer, Double)
    Private ReadOnly Energy As New Dictionary(Of Integer, Double)
    Private ReadOnly Costs As New Dictionary(Of Integer, Double())
    Private ReadOnly Gate As New Object

    Sub Main(ByVal args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 10001)
        LoadPlant(If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "plant.txt")))
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("Device stand-in on 127.0.0.1:" & port)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim worker As New Thread(Sub() Serve(client.GetStream()))
            worker.IsBackground = True
            worker.Start()
        Loop
    End Sub

    Private Function Number(ByVal text As String) As Double
        Return Double.Parse(text, CultureInfo.InvariantCulture)
    End Function

    Private Sub LoadPlant(ByVal file As String)
        Dim utenze As Integer = 0
        Dim days As New SortedDictionary(Of Date, Double())
        Dim bands As New Dictionary(Of String, Double())
        For Each raw As String In IO.File.ReadAllLines(file)
            Dim f As String() = raw.Split("#"c)(0).Split(New Char() {" "c, ChrW(9)}, StringSplitOptions.RemoveEmptyEntries)
            If f.Length = 0 Then Continue For
            Select Case f(0)
                Case "meter"
                    utenze += If(f(1) = "CEMC02", 2, If(f(1) = "CEMC04", 4, 1))
                Case "utenza"
                    Dim u As Integer = CInt(f(1)) - 1
                    For i As Integer = 2 To f.Length - 2 Step 2
                        If f(i) = "credit" Then Credit(u) = Number(f(i + 1))
                        If f(i) = "power" Then Power(u) = Number(f(i + 1))
                        If f(i) = "energy" Then Energy(u) = Number(f(i + 1))
                    Next
                Case "costs"
                    Costs(CInt(f(1))) = {Number(f(2)), Number(f(3)), Number(f(4)), Number(f(5))}
                Case "day"
                    days(Date.Parse(f(1), CultureInfo.InvariantCulture)) = f.Skip(2).Select(AddressOf Number).ToArray()
                Case "bands"
                    bands(f(1) & " " & (CInt(f(2)) - 1)) = f.Skip(3).Select(AddressOf Number).ToArray()
            End Select
        Next
        For Each day As KeyValuePair(Of Date, Double()) In days
            Memory.AddRange({day.Key.Year, day.Key.Month * 256 + day.Key.Day, 0, 0, 0, 0, 0, 0})
            For h As Integer = 0 To 23
                Memory.AddRange(DoubleWords(day.Value(h)))
            Next
            For u As Integer = 0 To utenze - 1
                Dim counters As Double() = Nothing
                If Not bands.TryGetValue(day.Key.ToString("yyyy-MM-dd") & " " & u, counters) Then counters = {0, 0, 0, 0}
                For b As Integer = 0 To 3
                    Memory.AddRange(DoubleWords(counters(b)))
                Next
            Next
        Next
    End Sub

    Private Function DoubleWords(ByVal value As Double) As Integer()
        Dim bits As Long = BitConverter.DoubleToInt64Bits(value)
        Return Enumerable.Range(0, 4).Select(Function(k) CInt((bits >> (16 * k)) And &HFFFF)).ToArray()
    End Function

    Private Sub PutDouble(ByVal address As Integer, ByVal value As Double)
        Dim w As Integer() = DoubleWords(value)
        For k As Integer = 0 To 3
            Words(address + k) = w(k)
        Next
    End Sub

    Private Function GetDouble(ByVal address As Integer) As Double
        Dim bits As Long = 0
        For k As Integer = 3 To 0 Step -1
            bits = (bits << 16) Or Words(address + k)
        Next
        Return BitConverter.Int64BitsToDouble(bits)
    End Function

    Public Function Checksum(ByVal body As String) As String
        If body.Length <= 1 Then Return "00"
        Return (body.Sum(Function(c) AscW(c)) Mod 256).ToString("X2")
    End Function

    Private Sub Serve(ByVal stream As Stream)
        Dim frame As New StringBuilder
        Try
            Do
                Dim b As Integer = stream.ReadByte()
                If b < 0 Then Exit Do
                If b = 2 Then frame.Clear()
                frame.Append(ChrW(b))
                If b = 3 Then
                    Dim reply As Byte() = Encoding.ASCII.GetBytes(Answer(frame.ToString()))
                    stream.Write(reply, 0, reply.Length)
                    frame.Clear()
                End If
            Loop
        Catch ex As IOException
        End Try
        stream.Close()
    End Sub

    Private Function Hex4(ByVal text As String, ByVal start As Integer, ByVal length As Integer, ByRef value As Integer) As Boolean
        Return Integer.TryParse(text.Substring(start, length), NumberStyles.AllowHexSpecifier, CultureInfo.InvariantCulture, value)
    End Function

    ''' <summary>The reply to one frame, STX to ETX.</summary>
    Public Function Answer(ByVal frame As String) As String
        If frame.Length < 4 OrElse frame(0) <> STX OrElse frame(frame.Length - 1) <> ETX Then Return NACK
        Dim body As String = frame.Substring(1, frame.Length - 4)
        If Checksum(body) <> frame.Substring(frame.Length - 3, 2) Then Return NACK
        Dim address, count As Integer
        SyncLock Gate
            If body.StartsWith("00d") AndAlso body.Length = 9 AndAlso Hex4(body, 3, 4, address) AndAlso Hex4(body, 7, 2, count) _
                AndAlso {1, 2, 4, 8, 16}.Contains(count) Then
                Return Reply(Enumerable.Range(address, count).Select(Function(a) Words(a And &HFFFF)))
            ElseIf body.StartsWith("00D") AndAlso body.EndsWith(EOT) AndAlso {12, 16, 24}.Contains(body.Length) AndAlso Hex4(body, 3, 4, address) Then
                Dim values As New List(Of Integer)
                For i As Integer = 7 To body.Length - 5 Step 4
                    If Not Hex4(body, i, 4, count) Then Return NACK
                    values.Add(count)
                Next
                For i As Integer = 0 To values.Count - 1
                    Words((address + i) And &HFFFF) = values(i)
                Next
                If address = 156 Then Execute(values(0))
                Return ACK
            ElseIf body.StartsWith("00q") AndAlso body.Length = 13 AndAlso body.EndsWith("04") AndAlso Hex4(body, 3, 8, address) _
                AndAlso address >= &H2000000 Then
                Dim first As Integer = (address - &H2000000) \ 2
                Return Reply(Enumerable.Range(first, 4).Select(Function(i) If(i < Memory.Count, Memory(i), &HFFFF)))
            End If
        End SyncLock
        Return NACK
    End Function

    Private Function Reply(ByVal values As IEnumerable(Of Integer)) As String
        Dim data As String = String.Concat(values.Select(Function(v) v.ToString("X4")))
        Return STX & data & Checksum(data) & ETX
    End Function

    Private Sub Execute(ByVal command As Integer)
        Dim node As Integer = Words(154), first As Integer = (Words(154) - 1) * 4
        Dim result As Integer = Words(157), source As Integer = Words(159)
        Select Case command
            Case 1, 7
                For i As Integer = 0 To 3
                    Dim value As Double = 0
                    If command = 1 Then Credit.TryGetValue(first + i, value) Else Energy.TryGetValue(first + i, value)
                    PutDouble(result + 4 * i, value)
                Next
            Case 3
                Dim c As Double() = Nothing
                If Not Costs.TryGetValue(node, c) Then c = {0, 0, 0, 0}
                For i As Integer = 0 To 3
                    PutDouble(result + 4 * i, c(i))
                Next
            Case 4
                Costs(node) = Enumerable.Range(0, 4).Select(Function(i) GetDouble(source + 4 * i)).ToArray()
            Case 5
                Dim value As Double = 0
                Credit.TryGetValue(first + Words(155), value)
                Credit(first + Words(155)) = value + GetDouble(source)
            Case 6
                For i As Integer = 0 To 3
                    Dim value As Double = 0
                    Power.TryGetValue(first + i, value)
                    Words(result + i) = CInt(Math.Round(value * 10)) And &HFFFF
                Next
            Case &HAA55
                Memory.Clear()
        End Select
        Words(156) = 0
    End Sub

End Module
