Imports System.Net
Imports System.Threading
Imports EasyQuadaTo

''' <summary>The Help menu and the update check of the Help menu.</summary>
Public Class AiutoVersioneTests

    ''' <summary>
    ''' The help is opened twice. On the first run the viewer exits with 0, so the test expects the
    ''' help file's path as its argument and no message. On the second run it exits with 3, so the
    ''' test expects the HelpNonAperto text followed by the same path.
    ''' </summary>
    <Fact>
    Public Sub HelpHandsTheHelpFileToTheViewerAndSaysWhenItCannotOpenIt()
        ' A stand-in xdg-open first on PATH records the file it is given and exits with the code
        ' written in codice.
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        ' The script writes its first argument to this file, so the file appearing shows that the
        ' viewer was launched.
        Dim aperto As String = Path.Combine(dir, "aperto")
        ' The exit code is read from codice on every run, so the two clicks below can get
        ' different results without the script being rewritten.
        File.WriteAllText(Path.Combine(dir, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > " & aperto & vbLf & "exit $(cat " & dir & "/codice)" & vbLf)
        ' WriteAllText creates the script without execute permission. WaitForExit makes sure chmod
        ' has finished before the wizard looks the name up on PATH.
        Diagnostics.Process.Start("chmod", "+x " & Path.Combine(dir, "xdg-open")).WaitForExit()
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH")
        ' Putting dir first means this script is found before any other xdg-open. PATH belongs to
        ' the whole process, so the Finally block puts it back.
        Environment.SetEnvironmentVariable("PATH", dir & ":" & oldPath)
        Try
            Ui.Run(Sub()
                       Dim f As Procedura_guidata = Ui.Wizard()
                       ' The expected argument is the HelpFile resource, resolved as a path next
                       ' to the wizard's assembly.
                       Dim help As String = Path.Combine(Path.GetDirectoryName(GetType(Procedura_guidata).Assembly.Location), Global.EasyQuadaTo.My.Resources.HelpFile)
                       Using d As New Dialoghi()
                           File.WriteAllText(Path.Combine(dir, "codice"), "0")
                           f.HelpToolStripMenuItem1.PerformClick()
                           Ui.Attendi(Function() File.Exists(aperto), 5)
                           ' The pause and DoEvents give a message time to appear after a
                           ' successful exit, so that Assert.Empty below would catch one.
                           Thread.Sleep(300)
                           Application.DoEvents()
                           Assert.True(File.Exists(help))
                           ' Trim removes the newline that echo adds after the path.
                           Assert.Equal(help, File.ReadAllText(aperto).Trim())
                           Assert.Empty(d.Testi)

                           ' A non-zero exit code makes the viewer report failure. This time
                           ' btnHelp is clicked instead of the menu item, and it is expected to
                           ' report the same way.
                           File.WriteAllText(Path.Combine(dir, "codice"), "3")
                           f.btnHelp.PerformClick()
                           Ui.Attendi(Function() d.Testi.Count > 0, 5)
                           ' The message is the resource text with the help path appended
                           ' directly, with no separator.
                           Assert.Equal({Global.EasyQuadaTo.My.Resources.HelpNonAperto & help}, d.Testi)
                       End Using
                       f.Dispose()
                   End Sub)
        Finally
            Environment.SetEnvironmentVariable("PATH", oldPath)
            ' The recursive delete removes the script, codice and aperto together.
            Directory.Delete(dir, True)
        End Try
    End Sub

    ''' <summary>
    ''' The update check is run twice: once against a local HTTP server that offers a newer version,
    ''' and once against a folder that holds the current version. Both messages are checked in
    ''' order.
    ''' </summary>
    <Fact>
    Public Sub UpdateCheckReportsANewerVersionOverHttpAndUpToDateFromAFolder()
        Dim corrente As Version = GetType(Procedura_guidata).Assembly.GetName().Version
        ' Raising the major number makes nuova newer than the current version, whatever its minor
        ' part is.
        Dim nuova As New Version(corrente.Major + 1, 0)

        ' A server on this machine, on a free port, answers /latest.txt once.
        Dim libera As New Sockets.TcpListener(IPAddress.Loopback, 0)
        libera.Start()
        ' Binding to port 0 lets the system pick a free port. The listener is then stopped so that
        ' HttpListener can take that port.
        Dim porta As Integer = CType(libera.LocalEndpoint, IPEndPoint).Port
        libera.Stop()
        Dim server As New HttpListener()
        ' HttpListener requires the prefix to end with "/".
        server.Prefixes.Add("http://127.0.0.1:" & porta & "/")
        server.Start()
        Dim servi As New Thread(Sub()
                                    Try
                                        ' GetContext blocks until the single request this thread
                                        ' serves arrives.
                                        Dim c As HttpListenerContext = server.GetContext()
                                        ' Only /latest.txt gets the version, followed by a
                                        ' newline, and status 200. Any other path gets an empty
                                        ' body and 404.
                                        Dim corpo As Byte() = Text.Encoding.ASCII.GetBytes(If(c.Request.Url.AbsolutePath = "/latest.txt", nuova.ToString() & vbLf, ""))
                                        c.Response.StatusCode = If(c.Request.Url.AbsolutePath = "/latest.txt", 200, 404)
                                        c.Response.OutputStream.Write(corpo, 0, corpo.Length)
                                        c.Response.Close()
                                    Catch ex As Exception
                                        ' The server was closed before any request came.
                                    End Try
                                End Sub) With {.IsBackground = True}
        servi.Start()

        Dim cartella As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        File.WriteAllText(Path.Combine(cartella, "version.txt"), corrente.ToString())
        Try
            Ui.Run(Sub()
                       Using d As New Dialoghi()
                           Dim f As Procedura_guidata = Ui.Wizard(Ui.Ini("UPDATE=http://127.0.0.1:" & porta & "/" & vbCrLf & "UPDATE-NAME=latest.txt"))
                           f.ControllaAggiornamentoToolStripMenuItem1.PerformClick()
                           f.Dispose()
                           f = Ui.Wizard(Ui.Ini("UPDATE=" & cartella & vbCrLf & "UPDATE-NAME=version.txt"))
                           f.ControllaAggiornamentoToolStripMenuItem1.PerformClick()
                           f.Dispose()
                           ' The first text is nuovaVersione followed by the new version, from the
                           ' HTTP check. The second is versioneAggiornata, from the folder check.
                           Assert.Equal({Global.EasyQuadaTo.My.Resources.nuovaVersione & nuova.ToString(), Global.EasyQuadaTo.My.Resources.versioneAggiornata}, d.Testi)
                       End Using
                   End Sub)
        Finally
            ' Closing the server makes a GetContext that is still waiting throw, and the thread
            ' swallows that exception.
            server.Close()
            Directory.Delete(cartella, True)
        End Try
    End Sub

    ''' <summary>
    ''' Without UPDATE set, the check shows versioneNonImpostata. With UPDATE set to a folder that
    ''' does not exist, it shows versioneNonLetta followed by the file path it tried to read.
    ''' </summary>
    <Fact>
    Public Sub UpdateCheckWithoutSettingOrReachablePlaceShowsOnlyAMessage()
        ' A random name under the temp folder is never created, so reading version.txt from it
        ' fails.
        Dim manca As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Ui.Run(Sub()
                   Using d As New Dialoghi()
                       Dim f As Procedura_guidata = Ui.Wizard()
                       f.ControllaAggiornamentoToolStripMenuItem1.PerformClick()
                       f.Dispose()
                       f = Ui.Wizard(Ui.Ini("UPDATE=" & manca & vbCrLf & "UPDATE-NAME=version.txt"))
                       f.ControllaAggiornamentoToolStripMenuItem1.PerformClick()
                       f.Dispose()
                       Assert.Equal({Global.EasyQuadaTo.My.Resources.versioneNonImpostata, Global.EasyQuadaTo.My.Resources.versioneNonLetta & Path.Combine(manca, "version.txt")}, d.Testi)
                   End Using
               End Sub)
    End Sub

End Class
