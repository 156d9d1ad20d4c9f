Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the program's help file, which lies beside the program, with the system's viewer.
    ''' </summary>
    Private Sub showHelp()
        Dim file As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Procedura_guidata).Assembly.Location), My.Resources.HelpFile)
        Try
            If Not System.IO.File.Exists(file) Then Throw New IO.FileNotFoundException(file)
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                ' Mono's shell start does not hand a document on to xdg-open, so xdg-open is
                ' started by name. It may wait for the viewer to close; a viewer it can't find or
                ' start comes back as a non-zero exit code.
                Dim p As Process = Process.Start(New ProcessStartInfo("xdg-open", """" & file & """") With {.UseShellExecute = False})
                p.EnableRaisingEvents = True
                AddHandler p.Exited, Sub()
                                         If p.ExitCode <> 0 AndAlso Not IsDisposed Then BeginInvoke(New Action(Of String)(AddressOf visualizzaMsg), My.Resources.HelpNonAperto & file)
                                     End Sub
            Else
                Process.Start(file)
            End If
        Catch ex As Exception
            visualizzaMsg(My.Resources.HelpNonAperto & file)
        End Try
    End Sub

    ''' <summary>
    ''' Compares the newest published version with the running one. The settings file says where
    ''' updates are published (UPDATE: a folder or an http address) and the file there that holds
    ''' the newest version number (UPDATE-NAME).
    ''' </summary>
    Private Sub checkVersione()
        Dim dove As String = clsINI.INI_LEGGI(inifile, sezGenerale, keyUpdate, "")
        Dim nome As String = clsINI.INI_LEGGI(inifile, sezGenerale, keyUpdateName, "")
        If dove = "" OrElse nome = "" Then
            visualizzaMsg(My.Resources.versioneNonImpostata)
            Return
        End If

        Dim ultima As Version = Nothing
        Try
            Dim testo As String
            If dove.StartsWith("http://", StringComparison.OrdinalIgnoreCase) OrElse dove.StartsWith("https://", StringComparison.OrdinalIgnoreCase) Then
                dove = dove.TrimEnd("/"c) & "/" & nome
                Dim req As Net.WebRequest = Net.WebRequest.Create(dove)
                req.Timeout = 10000
                Using risp As Net.WebResponse = req.GetResponse(), lettore As New IO.StreamReader(risp.GetResponseStream())
                    testo = lettore.ReadToEnd()
                End Using
            Else
                dove = IO.Path.Combine(dove, nome)
                testo = System.IO.File.ReadAllText(dove)
            End If
            ultima = New Version(testo.Trim())
        Catch ex As Exception
            visualizzaMsg(My.Resources.versioneNonLetta & dove)
            Return
        End Try

        If ultima > GetType(Procedura_guidata).Assembly.GetName().Version Then
            visualizzaMsg(My.Resources.nuovaVersione & ultima.ToString())
        Else
            visualizzaMsg(My.Resources.versioneAggiornata)
        End If
    End Sub

End Class
