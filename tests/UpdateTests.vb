Imports System.Net
Imports System.Threading.Tasks

''' <summary>The silent update check against a loopback server.</summary>
Public Class UpdateTests
    ''' <summary>
    ''' Binding to port 0 makes the OS pick an unused loopback port, which is read back and released
    ''' so the test can listen on it.
    ''' </summary>
    Private Shared Function FreePort() As Integer
        Dim l As New Sockets.TcpListener(IPAddress.Loopback, 0)
        l.Start()
        FreePort = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
    End Function

    ''' <summary>Serves the version text at every address until stopped.</summary>
    Private Shared Function Serve(version As String, prefix As String) As HttpListener
        Dim server As New HttpListener()
        server.Prefixes.Add(prefix)
        server.Start()
        ' GetContext throws once the listener is stopped, and the empty Catch ends the serving
        ' loop quietly.
        Task.Run(Sub()
                     Try
                         Do
                             Dim ctx As HttpListenerContext = server.GetContext()
                             Dim body As Byte() = Text.Encoding.ASCII.GetBytes(version)
                             ctx.Response.OutputStream.Write(body, 0, body.Length)
                             ctx.Response.Close()
                         Loop
                     Catch ex As Exception
                     End Try
                 End Sub)
        Return server
    End Function

    Private Shared Function CheckAgainst(version As String) As Boolean
        Dim prefix As String = "http://127.0.0.1:" & FreePort() & "/"
        ' A Nothing version starts no listener, so the port has nothing answering it.
        Dim server As HttpListener = If(version Is Nothing, Nothing, Serve(version, prefix))
        My.Settings.u_ver = prefix & "vers/webr.txt"
        Try
            SelfServices.CheckLatestVer(True)
        Finally
            If server IsNot Nothing Then server.Stop()
            ' Restored in Finally so later tests get the declared default even if the check
            ' throws.
            My.Settings.u_ver = CStr(My.Settings.Properties("u_ver").DefaultValue)
        End Try
        Return My.Forms.Main.lNews.Visible
    End Function

    <Fact>
    Public Sub SilentCheckShowsTheNewsLabelOnlyForANewerVersion()
        StartTests.ShownMain()

        Assert.True(CheckAgainst("1.1"))
        Assert.Equal("New version found: v1.1", My.Forms.Main.lNews.Text)
        ' The label is still visible from the previous call, so False here means the check hid it.
        Assert.False(CheckAgainst("1.0"))
    End Sub

    <Fact>
    Public Sub SilentCheckWithNoServerLeavesTheLabelHidden()
        StartTests.ShownMain()
        ' Starting visible means a False result shows that the failed check hid the label.
        My.Forms.Main.lNews.Visible = True

        Assert.False(CheckAgainst(Nothing))
    End Sub
End Class
