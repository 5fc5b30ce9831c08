Imports System.Net.Sockets

Public Class UpdateTests

    ''' <summary>The stand-in update server of stubs/updateserver, as the README starts it.</summary>
    Private Shared Function StartUpdateServer(port As Integer) As Process
        ' Walks up from the test binaries' folder until it finds one that contains
        ' stubs/updateserver.
        Dim folder = AppDomain.CurrentDomain.BaseDirectory
        Do Until IO.Directory.Exists(IO.Path.Combine(folder, "stubs", "updateserver"))
            folder = IO.Path.GetDirectoryName(folder.TrimEnd(IO.Path.DirectorySeparatorChar))
        Loop
        ' Serves that folder over HTTP on loopback at the given port. UseShellExecute False starts
        ' python3 directly.
        Dim server = Process.Start(New ProcessStartInfo("python3", "-m http.server " & port & " --bind 127.0.0.1 --directory " & IO.Path.Combine(folder, "stubs", "updateserver")) With {.UseShellExecute = False})
        ' Tries a TCP connection up to 100 times, 100 ms apart, which is about ten seconds, and
        ' returns the process whether or not one succeeded.
        For i = 1 To 100
            Try
                Using New TcpClient("127.0.0.1", port)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Return server
    End Function

    <Fact>
    Public Sub CheckForUpdatesShowsTheServersMessageOrThatThereIsNone()
        App.Run(Sub()
                    App.WriteDemoDataFile()
                    Dim pf = App.StartMainForm()
                    ' Port 0 lets the system choose a free port, and the listener is stopped at
                    ' once so that the server can bind to it.
                    Dim free As New TcpListener(Net.IPAddress.Loopback, 0)
                    free.Start()
                    Dim port = CType(free.LocalEndpoint, Net.IPEndPoint).Port
                    free.Stop()
                    ' Points the update check at the local server for this run only, since Reload
                    ' below discards the change.
                    Global.MivoLin.My.MySettings.Default("UpdateMessagesUrl") = "http://127.0.0.1:" & port & "/calveto_messages.dat"
                    Dim messages As New List(Of String)
                    Dim answer = Sub(f As Form)
                                     messages.Add(App.MessageText(f))
                                     f.DialogResult = DialogResult.OK
                                 End Sub
                    Dim server = StartUpdateServer(port)
                    Try
                        App.Expect(answer)
                        pf.CheckForSoftwareUpdatesToolStripMenuItem.PerformClick()
                    Finally
                        ' Killed in Finally so the server stops even if the first check throws.
                        ' Waiting for exit leaves nothing listening for the second check.
                        server.Kill()
                        server.WaitForExit()
                    End Try
                    App.Expect(answer)
                    pf.CheckForSoftwareUpdatesToolStripMenuItem.PerformClick()
                    Global.MivoLin.My.MySettings.Default.Reload()
                    ' The first message is read from the served file, and the second comes from
                    ' the check made once the server is gone.
                    Assert.Equal({" Stand-in update server - version 2.0.4 is the newest release.", "No updates were found"}, messages)
                End Sub)
    End Sub

End Class
