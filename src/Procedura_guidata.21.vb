Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the configuration from the unit into the pages; the inverse of sendModbus.
    ''' </summary>
    Private Function receiveModbus() As Boolean
        Throw New NotImplementedException()
    End Function

End Class
