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

    Public Function ArchivePath(ByVal ParamArray parts As String()) As String
        Return IO.Path.Combine({WorkDirectory, "Archive"}.Concat(parts).ToArray())
    End Function

End Module

''' <summary>The device stand-in (stubs/Device) on a free loopback port, chosen in F10 as the remote link.</summary>
Friend NotInheritable Class DeviceStandIn
    Implements IDisposable

    Public ReadOnly Port As Integer
    Private ReadOnly Device As Process

    Public Sub New(Optional ByVal plant As String = "plant.txt")
        Dim free As New TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Port = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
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
        Settings.Save()
    End Sub
End Class
