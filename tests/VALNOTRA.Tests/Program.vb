Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets

''' <summary>Starts the program and its device stand-in the way a user does.</summary>
Friend Module Program

    Public ReadOnly Property Settings As Global.VALNOTRA.My.MySettings
        Get
            Return Global.VALNOTRA.My.MySettings.Default
        End Get
    End Property

    Public ReadOnly Property Forms As Global.VALNOTRA.My.MyProject.MyForms
        Get
            Return Global.VALNOTRA.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Splash and login as profile n (0 the administrator); returns the main window.</summary>
    Public Function Start(ByVal profilo As Integer) As MDIMain
        Using New Dialogs(Sub(f)
                              If TypeOf f Is frmPassword Then
                                  CType(f, frmPassword).cmbProfilo.SelectedIndex = profilo
                                  CType(f, frmPassword).btnOK.PerformClick()
                              End If
                          End Sub)
            Forms.frmSplashScreen.Show()
        End Using
        Return Forms.MDIMain
    End Function

    Public Function FreePort() As Integer
        Dim free As New TcpListener(IPAddress.Loopback, 0)
        free.Start()
        FreePort = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
    End Function

    Public Function ArchivePath(ByVal ParamArray parts As String()) As String
        Return IO.Path.Combine({Application.StartupPath, "Archive"}.Concat(parts).ToArray())
    End Function

    Public Function Hex16(ByVal value As Double) As String
        Return BitConverter.DoubleToInt64Bits(value).ToString("X16")
    End Function

    ''' <summary>Adds a day to an utenza's month file, in the layout a download writes.</summary>
    Public Sub WriteDay(ByVal utenza As Integer, ByVal day As Date, ByVal ParamArray bands As Double())
        Dim file As String = ArchivePath("Utenza_" & utenza.ToString("000"), day.ToString("yyyy_MM") & ".csv")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(file))
        IO.File.AppendAllText(file, day.ToString("dd / MM / yyyy") & ";" & String.Join(";", bands.Select(AddressOf Hex16)) & ";" & vbCrLf)
    End Sub

    ''' <summary>A plant Totals file of a day: 24 hourly values.</summary>
    Public Sub WriteTotals(ByVal day As Date, ByVal hourly As Double)
        Dim file As String = ArchivePath("Totals", day.Year.ToString(), day.ToString("MM_dd") & ".csv")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(file))
        IO.File.WriteAllLines(file, Enumerable.Repeat(Hex16(hourly), 24))
    End Sub

    ''' <summary>Two utenze, over the end of October 2026, with 3 November missing.</summary>
    Public Sub WriteArchive()
        If IO.Directory.Exists(ArchivePath()) Then IO.Directory.Delete(ArchivePath(), True)
        WriteDay(0, #10/31/2026#, 10, 20, 30, 40)
        WriteDay(0, #11/1/2026#, 11, 22, 33, 44)
        WriteDay(0, #11/2/2026#, 13, 24, 36, 48)
        WriteDay(0, #11/4/2026#, 20, 30, 40, 50)
        WriteDay(1, #11/1/2026#, 100, 100, 100, 100)
        WriteDay(1, #11/2/2026#, 105, 101, 102, 103)
        WriteTotals(#11/1/2026#, 0.5)
        WriteTotals(#11/2/2026#, 1.0)
    End Sub

End Module

''' <summary>The device stand-in (stubs/Device) on a free loopback port, chosen in F10 as the remote link.</summary>
Friend NotInheritable Class DeviceStandIn
    Implements IDisposable

    Public ReadOnly Port As Integer
    Private ReadOnly Device As Process
    Private ReadOnly SavedPort As String = Settings.IP_Port

    Public Sub New(Optional ByVal plant As String = "plant.txt")
        Port = FreePort()
        Device = Process.Start(New ProcessStartInfo("mono", "Device.exe " & Port & " " & plant) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Device.StandardOutput.ReadLine()
        Settings.Ser_Rem = False
        Settings.IP_Port = Port.ToString()
        Settings.Save()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Device.HasExited Then Device.Kill()
        Device.WaitForExit()
        Settings.Ser_Rem = True
        Settings.IP_Port = SavedPort
        Settings.Save()
    End Sub
End Class

''' <summary>
''' The serial port stand-in: COM1 in the program's folder, a pty that socat joins to a TCP port on
''' this machine, chosen in F10 as the serial link.
''' </summary>
Friend NotInheritable Class SerialStandIn
    Implements IDisposable

    Private ReadOnly Bridge As Process
    Private ReadOnly Link As String = IO.Path.Combine(Application.StartupPath, "COM1")

    Public Sub New(ByVal port As Integer)
        IO.File.Delete(Link)
        Bridge = Process.Start(New ProcessStartInfo("socat", "pty,link=" & Link & ",raw,echo=0,ignoreeof TCP:127.0.0.1:" & port) With {.UseShellExecute = False})
        For i As Integer = 1 To 50
            If IO.File.Exists(Link) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Settings.Ser_Rem = True
        Settings.PortaComPC = 0
        Settings.Save()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Bridge.HasExited Then Bridge.Kill()
        Bridge.WaitForExit()
        IO.File.Delete(Link)
    End Sub
End Class

''' <summary>The modem stand-in (stubs/Modem) on a free loopback port, keeping what it receives in Folder.</summary>
Friend NotInheritable Class ModemStandIn
    Implements IDisposable

    Public ReadOnly Port As Integer
    Public ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "modem-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Modem As Process

    Public Sub New()
        Port = FreePort()
        Dim ready As New Threading.ManualResetEvent(False)
        Modem = New Process With {.StartInfo = New ProcessStartInfo("mono", "Modem.exe " & Port & " " & Folder) With {.UseShellExecute = False, .RedirectStandardOutput = True}}
        AddHandler Modem.OutputDataReceived, Sub(s, e) ready.Set()
        Modem.Start()
        Modem.BeginOutputReadLine()
        ready.WaitOne(10000)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Modem.HasExited Then Modem.Kill()
        Modem.WaitForExit()
    End Sub
End Class

''' <summary>
''' Stands between the program and the device stand-in, on a port of its own chosen in F10: it hands
''' each frame on and the reply back, but answers NACK, as the device does to a frame it cannot take,
''' to the frames that refuse picks.
''' </summary>
Friend NotInheritable Class RefusingLink
    Implements IDisposable

    Private ReadOnly Listener As New TcpListener(IPAddress.Loopback, 0)
    Private ReadOnly Refuse As Func(Of String, Boolean)
    Private ReadOnly DevicePort As Integer

    Public Sub New(ByVal device As DeviceStandIn, ByVal refuse As Func(Of String, Boolean))
        Me.Refuse = refuse
        DevicePort = device.Port
        Listener.Start()
        Listener.BeginAcceptTcpClient(AddressOf Serve, Nothing)
        Settings.IP_Port = CType(Listener.LocalEndpoint, IPEndPoint).Port.ToString()
        Settings.Save()
    End Sub

    Private Sub Serve(ByVal accepted As IAsyncResult)
        Try
            Dim program As NetworkStream = Listener.EndAcceptTcpClient(accepted).GetStream()
            Listener.BeginAcceptTcpClient(AddressOf Serve, Nothing)
            Using device As New TcpClient("127.0.0.1", DevicePort)
                Dim frame As String = String.Empty
                Do
                    Dim b As Integer = program.ReadByte()
                    If b < 0 Then Exit Do
                    frame &= ChrW(b)
                    If b <> 3 Then Continue Do
                    If Refuse(frame) Then
                        program.Write(New Byte() {&HF, 3}, 0, 2)
                    Else
                        device.GetStream().Write(Text.Encoding.ASCII.GetBytes(frame), 0, frame.Length)
                        Do
                            b = device.GetStream().ReadByte()
                            program.WriteByte(CByte(b))
                        Loop Until b = 3
                    End If
                    frame = String.Empty
                Loop
            End Using
        Catch ex As Exception
            ' The link was closed, or one side hung up.
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Listener.Stop()
    End Sub
End Class
