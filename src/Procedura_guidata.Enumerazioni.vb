' Holds the wizard form's two enumerations and some of its control event handlers. alarmtimer4
' reads the enable, type and command combo boxes for timer 4 and turns the matching group boxes,
' label and seconds text box on or off. Each ComboBoxComandoTimerN change handler forwards to its
' own alarmtimerN routine, so the timer panel is refreshed whenever the user picks a command. The
' Leave handlers on the NUMIN and NUMOUT text boxes make sure each entered number starts with "+"
' once focus moves away.
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The members take implicit integer values from 0 in declaration order, so CANCELLI is 0 and
    ''' NESSUNA is 8; inserting or reordering members changes the value of every member after that
    ''' point.
    ''' </summary>
    Public Enum Applicazione
        CANCELLI
        SOLARE
        CALDAIE
        TIMER
        VENDING
        BLACKOUT
        ANTIFURTO
        AVANZATA
        NESSUNA
    End Enum

    ''' <summary>
    ''' The values are implicit and sequential from 0, so INTRO is 0 and CONNESSIONE is 1. Adding a
    ''' member in the middle shifts the integer value of every later screen.
    ''' </summary>
    Public Enum Schermata

        INTRO
        CONNESSIONE
        RICERCA_AUTOMATICA
        MENU_CFG
        AGGIORNAMENTO_SW
        AGGIORNAMENTO_SW2
        LEGGI_CFG_ESISTENTE
        CFG_CARICATA
        TEST_CFG
        ETICHETTE
        CONFIGURAZIONE_SIM
        RUBRICA_COMANDI
        RUBRICA_ALLARMI
        ALLARME_IN1
        ALLARME_IN2
        ALLARME_IN3
        ALLARME_IN4
        ALLARME_PRESENZA_RETE
        ALLARME_COUNT1
        ALLARME_COUNT2
        ALLARME_COUNT3
        ALLARME_COUNT4
        ALLARME_TOT1
        ALLARME_TOT2
        ALLARME_TOT3
        ALLARME_TOT4
        ALLARME_TMAX
        ALLARME_TMIN
        CFG_USCITE_DIGITALI
        COMANDI_VELOCI
        CFG_ALLARME_INCREMENTI_IN1IN2
        CFG_ALLARME_INCREMENTI_IN3IN4
        COMANDO_SQUILLO_CONFERME
        RUBRICA_ESTESA
        DATA_ORA
        CFG_COMPLETATA
        CFG_TASCABILE_FAST
        CONNESSIONE_MANUALE
        CFG_TIMER1
        CFG_TIMER2
        CFG_TIMER3
        CFG_TIMER4
        VUOTO1
        MENU_APPLICAZIONI
        CONNESSIONI_ANTIFURTO
        CONNESSIONI_ANTIFURTO2
        PESATURA_IN1
        PESATURA_IN2
        PESATURA_IN3
        PESATURA_IN4
        REDIREZIONE_SMS

    End Enum

    ''' <summary>
    ''' Three independent checks run in order: the enable combo, then the timer type combo, then the
    ''' command combo. Each check reads only the current SelectedIndex values.
    ''' </summary>
    Private Sub alarmtimer4()

        ' Index 0 disables the configuration box and all three schedule boxes; any other index
        ' enables only the configuration box.
        If ComboBoxAbilitaTimer4.SelectedIndex = 0 Then 'timer disabilitato

            DratefenGroupBoxCfgTimer4.Enabled = False
            DratefenGroupBoxTimerMinuti4.Enabled = False
            DratefenGroupBoxTimerSettimanale4.Enabled = False
            DratefenGroupBoxTimerMensile4.Enabled = False

        Else
            DratefenGroupBoxCfgTimer4.Enabled = True
        End If


        ' Index 0 enables the minutes box and 1 enables the weekly box. Every other index,
        ' including -1 when nothing is selected, falls through to the monthly box.
        If ComboBoxTipoTimer4.SelectedIndex = 0 Then 'timer minuti

            DratefenGroupBoxTimerMinuti4.Enabled = True
            DratefenGroupBoxTimerSettimanale4.Enabled = False
            DratefenGroupBoxTimerMensile4.Enabled = False

        Else
            If ComboBoxTipoTimer4.SelectedIndex = 1 Then 'timer settimanale

                DratefenGroupBoxTimerMinuti4.Enabled = False
                DratefenGroupBoxTimerSettimanale4.Enabled = True
                DratefenGroupBoxTimerMensile4.Enabled = False


            Else 'timer mensile

                DratefenGroupBoxTimerMinuti4.Enabled = False
                DratefenGroupBoxTimerSettimanale4.Enabled = False
                DratefenGroupBoxTimerMensile4.Enabled = True

            End If

        End If

        ' Commands 3 and 7 drive output 1 and commands 4 and 8 drive output 2. The seconds box
        ' copies that output's pulse duration, so a numUpDownTemporizzazioneOut1.Value of 5 with
        ' command 7 shows "5". The Decimal reaches Text through an implicit conversion.
        If ComboBoxComandoTimer4.SelectedIndex = 3 Or ComboBoxComandoTimer4.SelectedIndex = 7 Then 'out digitale 1 comandati in impulsivo
            TextBoxSecondiTimer4.Text = numUpDownTemporizzazioneOut1.Value
            LabelSeconditimer4.Visible = True
            TextBoxSecondiTimer4.Visible = True
        Else
            If ComboBoxComandoTimer4.SelectedIndex = 4 Or ComboBoxComandoTimer4.SelectedIndex = 8 Then 'out digitale 2 comandati in impulsivo
                TextBoxSecondiTimer4.Text = numUpDownTemporizzazioneOut2.Value
                LabelSeconditimer4.Visible = True
                TextBoxSecondiTimer4.Visible = True
            Else
                ' For any other command, including -1, both the seconds label and the text box are
                ' hidden, and the text keeps its last value.
                TextBoxSecondiTimer4.Visible = False
                LabelSeconditimer4.Visible = False
                TextBoxSecondiTimer4.Visible = False
            End If
        End If

    End Sub


    ''' <summary>
    ''' The same pattern applies to all four timers: a change of command re-runs that timer's
    ''' routine, so the seconds field follows the chosen output.
    ''' </summary>
    Private Sub ComboBoxComandoTimer1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxComandoTimer1.SelectedIndexChanged
        alarmtimer1()
    End Sub


    Private Sub ComboBoxComandoTimer2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxComandoTimer2.SelectedIndexChanged
        alarmtimer2()
    End Sub


    Private Sub ComboBoxComandoTimer3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxComandoTimer3.SelectedIndexChanged
        alarmtimer3()
    End Sub


    Private Sub ComboBoxComandoTimer4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxComandoTimer4.SelectedIndexChanged
        alarmtimer4()
    End Sub

    ''' <summary>
    ''' The "+" is added only if it is missing, so "123" becomes "+123" and "+123" is left as it is.
    ''' Empty text becomes "+".
    ''' </summary>
    Private Sub TextBoxNUMIN1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxNUMIN1.Leave
        If Not TextBoxNUMIN1.Text.StartsWith("+") Then
            TextBoxNUMIN1.Text = "+" & TextBoxNUMIN1.Text
        End If
    End Sub

    Private Sub TextBoxNUMIN2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxNUMIN2.Leave
        If Not TextBoxNUMIN2.Text.StartsWith("+") Then
            TextBoxNUMIN2.Text = "+" & TextBoxNUMIN2.Text
        End If
    End Sub

    Private Sub TextBoxNUMIN3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxNUMIN3.Leave
        If Not TextBoxNUMIN3.Text.StartsWith("+") Then
            TextBoxNUMIN3.Text = "+" & TextBoxNUMIN3.Text
        End If
    End Sub

    Private Sub TextBoxNUMIN4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxNUMIN4.Leave
        If Not TextBoxNUMIN4.Text.StartsWith("+") Then
            TextBoxNUMIN4.Text = "+" & TextBoxNUMIN4.Text
        End If
    End Sub

    Private Sub TextBoxNUMIN5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxNUMIN5.Leave
        If Not TextBoxNUMIN5.Text.StartsWith("+") Then
            TextBoxNUMIN5.Text = "+" & TextBoxNUMIN5.Text
        End If
    End Sub

    ''' <summary>
    ''' The output-number boxes follow the same rule as the input boxes, and the check runs each
    ''' time focus leaves the box.
    ''' </summary>
    Private Sub TextBoxNUMOUT1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxNUMOUT1.Leave
        If Not TextBoxNUMOUT1.Text.StartsWith("+") Then
            TextBoxNUMOUT1.Text = "+" & TextBoxNUMOUT1.Text
        End If
    End Sub

    Private Sub TextBoxNUMOUT2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxNUMOUT2.Leave
        If Not TextBoxNUMOUT2.Text.StartsWith("+") Then
            TextBoxNUMOUT2.Text = "+" & TextBoxNUMOUT2.Text
        End If
    End Sub

    Private Sub TextBoxNUMOUT3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxNUMOUT3.Leave
        If Not TextBoxNUMOUT3.Text.StartsWith("+") Then
            TextBoxNUMOUT3.Text = "+" & TextBoxNUMOUT3.Text
        End If
    End Sub

    Private Sub TextBoxNUMOUT4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxNUMOUT4.Leave
        If Not TextBoxNUMOUT4.Text.StartsWith("+") Then
            TextBoxNUMOUT4.Text = "+" & TextBoxNUMOUT4.Text
        End If
    End Sub

    ''' <summary>
    ''' StartsWith looks at the very first character with no trimming, so " +1" does not match and
    ''' becomes "+ +1".
    ''' </summary>
    Private Sub TextBoxNUMOUT5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxNUMOUT5.Leave
        If Not TextBoxNUMOUT5.Text.StartsWith("+") Then
            TextBoxNUMOUT5.Text = "+" & TextBoxNUMOUT5.Text
        End If
    End Sub

End Class
