''' <summary>
''' Runs the channel API stand-in (stubs/ChannelApi) on a free localhost port with the keys the
''' tests use, and keeps the lines it prints, one for each request it answers.
''' </summary>
Public Class ChannelApiFixture
    Implements IDisposable

    Public ReadOnly Url As String
    Private ReadOnly Server As Process
    Private ReadOnly Printed As New List(Of String)

    Public Sub New()
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Url = "http://localhost:" & CType(probe.LocalEndpoint, IPEndPoint).Port & "/"
        probe.Stop()
        Dim program = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ChannelApi.exe")
        Server = New Process With {.StartInfo = New ProcessStartInfo("mono", program & " " & Url & " connect-key action-key") With {
            .UseShellExecute = False, .RedirectStandardOutput = True}}
        AddHandler Server.OutputDataReceived, Sub(sender, e)
                                                  SyncLock Printed
                                                      Printed.Add(e.Data)
                                                  End SyncLock
                                              End Sub
        Server.Start()
        Server.BeginOutputReadLine()
        Assert.True(SpinWait.SpinUntil(Function() Lines.Count > 0, 10000))
    End Sub

    Public ReadOnly Property Lines As List(Of String)
        Get
            SyncLock Printed
                Return New List(Of String)(Printed)
            End SyncLock
        End Get
    End Property

    ''' <summary>Polls condition for up to the given seconds, handling the form's messages (the export timer's ticks) meanwhile.</summary>
    Public Shared Function WaitFor(condition As Func(Of Boolean), seconds As Integer) As Boolean
        Dim deadline = DateTime.Now.AddSeconds(seconds)
        ' As in Application.Run, so that xunit does not wait for the ticks' Async Sub to end.
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Do Until condition()
            If DateTime.Now > deadline Then Return False
            Application.DoEvents()
            Thread.Sleep(100)
        Loop
        Return True
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Kill()
    End Sub
End Class
