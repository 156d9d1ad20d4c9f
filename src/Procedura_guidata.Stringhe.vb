' Packs text into 16-bit register values and back, keeping the length in the high byte of the
' first register and the characters after it, two per register. The click handler moves the wizard
' to the configuration test screen.
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    Private Sub btnTestCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestCfg.Click

        stato = Schermata.TEST_CFG

        nuovaTab()

        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        ' Forward is disabled while Timer4 runs, so only Back stays available.
        Timer4.Start()
    End Sub




    Private Sub setUnsignedLong(ByRef reply As Integer(), ByVal ind As Integer, _
                                ByVal v As ULong)

        Dim tempULong As ULong = v
        ' Example: v = 65537 gives reply(ind) = 1 and reply(ind + 1) = 1; a quotient above
        ' Integer.MaxValue makes CInt throw OverflowException.
        reply(ind) = CInt(tempULong \ 65536L)

        reply(ind + 1) = CInt(tempULong Mod 65536L)

    End Sub

    Private Sub ConvertiStringaInRegistri(ByVal stringa As String, _
                                          ByVal nr_reg_ToWrite As Short, _
                                          ByRef registri_ok() As Integer, _
                                          Optional ByVal lunghezza As Integer = 0)
        Dim c As Integer
        Dim str_letta(nr_reg_ToWrite * 2) As Char
        Dim temp_str_ok() As Char
        ReDim registri_ok(nr_reg_ToWrite)
        Dim lett As Integer

        ' lett must not exceed stringa.Length or nr_reg_ToWrite * 2 - 1, or the copy below indexes
        ' past an array.
        If lunghezza = 0 Then
            lett = stringa.Length
        Else
            lett = lunghezza
        End If

        temp_str_ok = stringa.ToCharArray


        For c = 0 To (nr_reg_ToWrite * 2 - 1)
            str_letta(c) = vbNullChar
        Next

        'aggiunto +1
        For c = 0 To (lett - 1)
            ' Characters start at index 1, leaving the high byte of register 0 free for the length
            ' written at the end.
            str_letta(c + 1) = temp_str_ok(c)

        Next


        For c = 0 To (nr_reg_ToWrite - 1)

            registri_ok(c) = Asc(str_letta(c * 2)) * 256 + Asc(str_letta(c * 2 + 1))

        Next

        ' Example: "AB" in 2 registers gives 65 first, then 2 * 256 + 65 = 577.
        registri_ok(0) = (registri_ok(0) And &HFF) + lett * 256

    End Sub
    Private Function ConvertiRegistriInStringa(ByVal nr_reg_ToRead As Short, _
                                         ByRef registri_letti() As Integer) As String
        Dim c As Integer
        Dim str_letta As String = ""
        Dim temp_dim As Integer

        temp_dim = (registri_letti(0) And &HFF00) \ 256

        If temp_dim = 0 Then
            Return ""
        End If

        str_letta = Chr(registri_letti(0) And &HFF)


        For c = 1 To (nr_reg_ToRead - 1)
            ' A zero byte ends the text early; the result is then cut to the stored length.
            If ((registri_letti(c) And &HFF00) \ 256 = 0) Then Exit For

            str_letta = str_letta & Chr((registri_letti(c) And &HFF00) \ 256)

            If ((registri_letti(c) And &HFF) <> 0) Then
                str_letta = str_letta & Chr(registri_letti(c) And &HFF)
            Else
                Exit For
            End If

        Next

        If str_letta.Length <= temp_dim Then

            Return str_letta
        End If

        str_letta = str_letta.Substring(0, temp_dim)

        Return str_letta
    End Function


End Class
