Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>A mail server on a free loopback port that takes one message and keeps what it received.</summary>
Friend NotInheritable Class SmtpListener
    Implements IDisposable

    Private ReadOnly Listener As New TcpListener(IPAddress.Loopback, 0)
    Private ReadOnly Worker As Thread
    Public ReadOnly Received As New List(Of String)
    Public ReadOnly Data As New Text.StringBuilder

    Public Sub New()
        Listener.Start()
        Worker = New Thread(AddressOf Serve) With {.IsBackground = True}
        Worker.Start()
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(Listener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    ''' <summary>The text part of the message, decoded from base64.</summary>
    Public ReadOnly Property Body As String
        Get
            Dim part As String = Data.ToString().Split({"text/plain"}, StringSplitOptions.None)(1)
            Dim lines As String() = part.Split({vbLf & vbLf, vbCrLf & vbCrLf}, StringSplitOptions.None)
            Return Text.Encoding.UTF8.GetString(Convert.FromBase64String(lines(1).Trim()))
        End Get
    End Property

    Private Sub Serve()
        Try
            Using client As TcpClient = Listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream)
                Dim writer As New StreamWriter(stream) With {.AutoFlush = True, .NewLine = vbCrLf}
                writer.WriteLine("220 localhost")
                Dim inData As Boolean = False
                Do
                    Dim line As String = reader.ReadLine()
                    If line Is Nothing Then Exit Do
                    If inData Then
                        If line = "." Then
                            inData = False
                            writer.WriteLine("250 OK")
                        Else
                            Data.AppendLine(line)
                        End If
                        Continue Do
                    End If
                    Received.Add(line)
                    If line.StartsWith("DATA") Then
                        inData = True
                        writer.WriteLine("354 go on")
                    ElseIf line.StartsWith("QUIT") Then
                        writer.WriteLine("221 bye")
                        Exit Do
                    Else
                        writer.WriteLine("250 OK")
                    End If
                Loop
            End Using
        Catch ex As IOException
        Catch ex As SocketException
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Listener.Stop()
        Worker.Join(2000)
    End Sub
End Class
