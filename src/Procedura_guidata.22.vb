Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the program's help file with the system's viewer.
    ''' </summary>
    Private Sub showHelp()
        Throw New NotImplementedException()
    End Sub

    ''' <summary>
    ''' Compares the newest published version with the running one.
    ''' </summary>
    Private Sub checkVersione()
        Throw New NotImplementedException()
    End Sub

End Class
