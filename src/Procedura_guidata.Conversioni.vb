' Converts between pairs of 16-bit register values and 32-bit floats or 64-bit unsigned values,
' handles the instrument-load button and Modbus send errors, and checks enabled numbers against
' the international code. getFloat and setFloat are inverses, and both put the high word at ind
' and the low word at ind+1.
Imports System.Data.SqlClient
Imports System.Text
Imports Controlli

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds a Single from two registers, low byte first: reply(ind)=16256 and reply(ind+1)=0
    ''' give bytes {0,0,128,63}, which BitConverter reads as 1.0 on a little-endian machine. An
    ''' empty array yields 0.
    ''' </summary>
    Private Function getFloat(ByRef reply As Integer(), ByVal ind As Integer) As Single
        Dim val(3) As Byte
        If reply.Length <> 0 Then
            val(1) = reply(ind + 1) \ 256
            val(0) = reply(ind + 1) Mod 256
            val(3) = reply(ind + 0) \ 256
            val(2) = reply(ind + 0) Mod 256
            Dim res As Single = BitConverter.ToSingle(val, 0)
            Return res
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Splits s into the two registers that getFloat reads back, so reply must have an element at
    ''' ind+1.
    ''' </summary>
    Private Sub setFloat(ByRef reply As Integer(), ByVal ind As Integer, ByVal s As Single)
        Dim val() As Byte = BitConverter.GetBytes(s)
        reply(ind + 1) = val(1) * 256 + val(0)
        reply(ind + 0) = val(3) * 256 + val(2)
    End Sub
    Private Sub sendModbusError(ByRef ex As Exception, ByVal sh As Boolean)
        ' The port is closed first, so it ends up closed whether or not the message is shown.
        If mCom.Serial_isOpen Then mCom.Serial_Close()
        If (sh) Then
            visualizzaMsgErrore(My.Resources.SendErr, ex)
        End If
    End Sub
    Private Sub btnLoadStrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadStrum.Click
        ' Both load buttons stay disabled until receiveModbus returns, so a second load cannot
        ' start in the meantime.
        btnLoadFile.Enabled = False
        btnLoadStrum.Enabled = False
        Me.pBar2.Value = 0
        Me.pBar2.Visible = True
        If receiveModbus() Then
            stato = Schermata.CFG_CARICATA
            nuovaTab()
            Me.btnIndietro.Enabled = True
            Me.btnAvanti.Enabled = False

        Else
            stato = Schermata.CONNESSIONE
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            Me.btnIndietro.Enabled = True
            Me.btnAvanti.Enabled = False
        End If
        btnLoadFile.Enabled = True
        btnLoadStrum.Enabled = True
        Me.pBar2.Value = 0
        Me.pBar2.Visible = False
    End Sub
    Private Function getUnsignedLong(ByRef reply() As Integer, ByVal ind As Integer) As UInt64
        ' High word first, so registers 1 and 2 give 65538.
        Return reply(ind) * 65536L + reply(ind + 1)
    End Function
    Private Sub checkNUMIN_uguali()
        Dim flag As Boolean = True
        If Me.ComboBoxAbilitaNUMIN2.SelectedIndex = 1 Then
            If Not (Me.TextBoxNUMIN2.Text.StartsWith(Me.TextBoxCodiceInternazionale.Text)) Then
                flag = False
            End If
        End If
        If Me.ComboBoxAbilitaNUMIN3.SelectedIndex = 1 Then
            If Not (Me.TextBoxNUMIN3.Text.StartsWith(Me.TextBoxCodiceInternazionale.Text)) Then
                flag = False
            End If
        End If
        If Me.ComboBoxAbilitaNUMIN4.SelectedIndex = 1 Then
            If Not (Me.TextBoxNUMIN4.Text.StartsWith(Me.TextBoxCodiceInternazionale.Text)) Then
                flag = False
            End If
        End If
        If Me.ComboBoxAbilitaNUMIN5.SelectedIndex = 1 Then
            If Not (Me.TextBoxNUMIN5.Text.StartsWith(Me.TextBoxCodiceInternazionale.Text)) Then
                flag = False
            End If
        End If
        ' If any enabled number (index 1) does not start with the international code, the nation
        ' selection resets to its first entry.
        If flag = False Then
            ComboBoxNazioneSim.SelectedIndex = 0
        End If
    End Sub
End Class
