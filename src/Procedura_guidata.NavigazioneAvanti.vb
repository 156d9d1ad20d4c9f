Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form


#Region "STATI"


    ''' <summary>
    ''' Advances the wizard one page. Each application type has its own chain of stato values; a
    ''' press moves stato to the successor for the current type, then calls nuovaTab. The numbers
    ''' are page identifiers, not positions: 50 sits between 10 and 11, and 9 comes near the end.
    ''' Each test compares stato with a single value, so the order of the ElseIf branches does not
    ''' change the path; only the from/to pairs do. If the current type has no branch for stato, or
    ''' Tipo_applicazione is none of the listed values, stato and both buttons stay as they are, but
    ''' nuovaTab still runs. Every step taken enables Back.
    ''' </summary>
    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click


        'STATI COMUNI A TUTTE LE APPLICAZIONI
        If Tipo_applicazione = Applicazione.NESSUNA Then
            ' Every type starts the same way: 0 goes to 1 with Next disabled. No branch in this
            ' handler starts from 1 or from 3, so Next changes nothing on those pages.
            If stato = Schermata.INTRO Then
                ' Leaving INTRO is the same in all eight type branches, so a change to the first
                ' step has to be copied into each one. It is one of only two kinds of step that
                ' switch Next off; the other is the step into CFG_COMPLETATA.
                stato = Schermata.CONNESSIONE
                ' Back is switched on even though Next is switched off. This handler therefore
                ' never leaves the connection page with both buttons disabled.
                btnIndietro.Enabled = True
                ' Next is forced off when the connection page opens. This handler has no branch
                ' whose source is CONNESSIONE, so pressing Next there would only call nuovaTab
                ' again.
                btnAvanti.Enabled = False
                ' The status box is reset to the not-connected resource string each time INTRO is
                ' left, overwriting whatever text it held. Only this step, in each type branch,
                ' writes txtStato.
                txtStato.Text = My.Resources.Resources.StNonConnesso
            ElseIf stato = Schermata.CONFIGURAZIONE_SIM Then
                ' 10, 50, 11, 12 and 29 are the common opening of every type. Inserting a page
                ' there means editing the same pair in all eight branches.
                stato = Schermata.REDIREZIONE_SMS
                ' Both buttons are written on every step instead of relying on their previous
                ' values. After any move, Next is on unless the target is CONNESSIONE or
                ' CFG_COMPLETATA.
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.REDIREZIONE_SMS Then
                ' The steps from REDIREZIONE_SMS to RUBRICA_COMANDI, and from RUBRICA_COMANDI to
                ' RUBRICA_ALLARMI, are identical in all eight type branches.
                stato = Schermata.RUBRICA_COMANDI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.RUBRICA_COMANDI Then
                ' For NESSUNA the common opening is the whole path. This type also has no branch
                ' from MENU_APPLICAZIONI.
                stato = Schermata.RUBRICA_ALLARMI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.RUBRICA_ALLARMI Then
                ' For NESSUNA the chain ends at 29. There is no branch from 29, yet Next stays
                ' enabled, so further presses only call nuovaTab again.
                stato = Schermata.COMANDI_VELOCI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            End If
        ElseIf Tipo_applicazione = Applicazione.AVANZATA Then
            ' AVANZATA takes the longest path. It reuses pages from other types: 13-16 from
            ' ANTIFURTO, 46-48 from SOLARE, 18-21 from VENDING and 26-27 from CALDAIE. Path: 29,
            ' 13, 14, 15, 16, 17, 46, 47, 48, 49, 18 through 28, 30, 31, 32, 33, 38, 39, 40, 41,
            ' 9, 34, 35.
            If stato = Schermata.INTRO Then
                ' AVANZATA has no branch from MENU_APPLICAZIONI. Its first step therefore leads
                ' from INTRO to CONNESSIONE, and the next move this handler makes starts from
                ' CONFIGURAZIONE_SIM.
                stato = Schermata.CONNESSIONE
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
                txtStato.Text = My.Resources.Resources.StNonConnesso
            ElseIf stato = Schermata.CONFIGURAZIONE_SIM Then
                stato = Schermata.REDIREZIONE_SMS
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.REDIREZIONE_SMS Then
                stato = Schermata.RUBRICA_COMANDI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.RUBRICA_COMANDI Then
                stato = Schermata.RUBRICA_ALLARMI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.RUBRICA_ALLARMI Then
                ' Up to COMANDI_VELOCI, AVANZATA follows the same pairs as NESSUNA. The two types
                ' differ only in what follows COMANDI_VELOCI.
                stato = Schermata.COMANDI_VELOCI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.COMANDI_VELOCI Then
                ' Only AVANZATA and ANTIFURTO go from COMANDI_VELOCI to the input alarm pages.
                ' Every other type with a branch from COMANDI_VELOCI goes straight to
                ' ALLARME_PRESENZA_RETE.
                stato = Schermata.ALLARME_IN1
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_IN1 Then
                stato = Schermata.ALLARME_IN2
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_IN2 Then
                stato = Schermata.ALLARME_IN3
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_IN3 Then
                ' The four input alarm pages form a straight chain, ALLARME_IN1 to ALLARME_IN4.
                ' Their pairs are the same in AVANZATA and ANTIFURTO.
                stato = Schermata.ALLARME_IN4
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_IN4 Then
                ' After ALLARME_IN4 the chain rejoins the mains page, ALLARME_PRESENZA_RETE. All
                ' seven types that reach COMANDI_VELOCI and move on from it pass through this
                ' page.
                stato = Schermata.ALLARME_PRESENZA_RETE
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_PRESENZA_RETE Then
                ' The successor of ALLARME_PRESENZA_RETE is where the types split most. AVANZATA
                ' and SOLARE go to PESATURA_IN1 and VENDING to ALLARME_COUNT1. CALDAIE goes to
                ' ALLARME_TMAX, BLACKOUT to COMANDO_SQUILLO_CONFERME, and CANCELLI, ANTIFURTO and
                ' TIMER to CFG_USCITE_DIGITALI.
                stato = Schermata.PESATURA_IN1
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.PESATURA_IN1 Then
                stato = Schermata.PESATURA_IN2
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.PESATURA_IN2 Then
                stato = Schermata.PESATURA_IN3
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.PESATURA_IN3 Then
                ' The step from PESATURA_IN3 to PESATURA_IN4 exists only in this branch. SOLARE
                ' leaves PESATURA_IN3 for another page and has no pair starting at PESATURA_IN4.
                stato = Schermata.PESATURA_IN4
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.PESATURA_IN4 Then
                ' From 49, AVANZATA joins pages 18-21, which it shares with VENDING. It then
                ' continues through 22-25, which no other type visits.
                stato = Schermata.ALLARME_COUNT1
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_COUNT1 Then
                ' The counter alarm pages, ALLARME_COUNT1 to ALLARME_COUNT4, are chained with the
                ' same pairs in AVANZATA and VENDING.
                stato = Schermata.ALLARME_COUNT2
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_COUNT2 Then
                stato = Schermata.ALLARME_COUNT3
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_COUNT3 Then
                stato = Schermata.ALLARME_COUNT4
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_COUNT4 Then
                ' Only AVANZATA continues from ALLARME_COUNT4 into the totals pages. VENDING
                ' leaves ALLARME_COUNT4 for COMANDO_SQUILLO_CONFERME, so ALLARME_TOT1 to
                ' ALLARME_TOT4 appear in no other path.
                stato = Schermata.ALLARME_TOT1
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_TOT1 Then
                stato = Schermata.ALLARME_TOT2
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_TOT2 Then
                stato = Schermata.ALLARME_TOT3
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_TOT3 Then
                stato = Schermata.ALLARME_TOT4
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_TOT4 Then
                ' After the totals, AVANZATA enters the two temperature pages. CALDAIE reaches
                ' those pages straight from ALLARME_PRESENZA_RETE.
                stato = Schermata.ALLARME_TMAX
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_TMAX Then
                ' From ALLARME_TMAX to ALLARME_TMIN, and from ALLARME_TMIN to CFG_USCITE_DIGITALI,
                ' the pairs are the same as in CALDAIE.
                stato = Schermata.ALLARME_TMIN
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_TMIN Then
                stato = Schermata.CFG_USCITE_DIGITALI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CFG_USCITE_DIGITALI Then
                ' AVANZATA goes from 28 to 30 and 31 before 32. CANCELLI, ANTIFURTO, CALDAIE and
                ' TIMER go from 28 straight to 32.
                stato = Schermata.CFG_ALLARME_INCREMENTI_IN1IN2
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CFG_ALLARME_INCREMENTI_IN1IN2 Then
                ' The two increment alarm pages are chained the same way in AVANZATA and SOLARE,
                ' and both end on COMANDO_SQUILLO_CONFERME.
                stato = Schermata.CFG_ALLARME_INCREMENTI_IN3IN4
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CFG_ALLARME_INCREMENTI_IN3IN4 Then
                ' Every type except NESSUNA passes COMANDO_SQUILLO_CONFERME, so it is the last
                ' page all seven of those types share before the offline-dependent step.
                stato = Schermata.COMANDO_SQUILLO_CONFERME
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.COMANDO_SQUILLO_CONFERME Then
                stato = Schermata.RUBRICA_ESTESA
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
                ' Leaving 32, the two group boxes follow offline as it is at this moment. This
                ' handler sets them only on this step, so a later change of offline is not applied
                ' by Next until the user passes 32 again. Every type repeats this block, but the
                ' page it leads to differs: 33, 38 or 9.
                If offline = True Then
                    ' When offline is True, both group boxes are disabled; any other value enables
                    ' them. Either way, their state after this step no longer depends on what it
                    ' was before.
                    DratefenGroupBoxRubricaEstesa.Enabled = False
                    DratefenGroupBoxDataOra.Enabled = False
                Else
                    DratefenGroupBoxRubricaEstesa.Enabled = True
                    DratefenGroupBoxDataOra.Enabled = True
                End If
            ElseIf stato = Schermata.RUBRICA_ESTESA Then
                ' From RUBRICA_ESTESA both AVANZATA and CANCELLI enter the four timer pages. These
                ' pages are chained identically in every type that uses them.
                stato = Schermata.CFG_TIMER1
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CFG_TIMER1 Then
                stato = Schermata.CFG_TIMER2
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CFG_TIMER2 Then
                stato = Schermata.CFG_TIMER3
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CFG_TIMER3 Then
                ' The chain runs from CFG_TIMER3 to CFG_TIMER4. In AVANZATA, CANCELLI, SOLARE and
                ' TIMER, the pairs from CFG_TIMER1 to CFG_TIMER4 are written out the same way.
                stato = Schermata.CFG_TIMER4
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CFG_TIMER4 Then
                ' 41 goes to 9, so page 9 comes after the 38-41 group even though its number is
                ' lower. Types without 38-41 go from 32 straight to 9.
                stato = Schermata.ETICHETTE
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ETICHETTE Then
                ' The step from ETICHETTE to DATA_ORA is the same in all seven types that reach
                ' ETICHETTE.
                stato = Schermata.DATA_ORA
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.DATA_ORA Then
                ' Pressing Next on DATA_ORA always lands on CFG_COMPLETATA, in every type that has
                ' a DATA_ORA branch.
                stato = Schermata.CFG_COMPLETATA
                ' Back stays on at the final page, so the user can still step backward from
                ' CFG_COMPLETATA.
                btnIndietro.Enabled = True
                ' 35 is the last page in every type. Next is disabled here and only Back stays
                ' active.
                btnAvanti.Enabled = False
            End If
        ElseIf Tipo_applicazione = Applicazione.CANCELLI Then
            ' CANCELLI: 43, 3, then 10, 50, 11, 12, 29, 17, 28, 32, 33, 38, 39, 40, 41, 9, 34, 35.
            If stato = Schermata.INTRO Then
                ' This is the same INTRO step as in the other branches. For CANCELLI the next move
                ' this handler makes starts from MENU_APPLICAZIONI.
                stato = Schermata.CONNESSIONE
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
                txtStato.Text = My.Resources.Resources.StNonConnesso
            ElseIf stato = Schermata.MENU_APPLICAZIONI Then
                ' Every type except NESSUNA and AVANZATA has a lead-in here: 43 goes to 3.
                ' ANTIFURTO uses 44, 45, 3 instead.
                stato = Schermata.MENU_CFG
                ' Entering MENU_CFG leaves both buttons on. From here the path continues only once
                ' stato reaches CONFIGURAZIONE_SIM, because this handler has no pair that starts
                ' from MENU_CFG.
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CONFIGURAZIONE_SIM Then
                stato = Schermata.REDIREZIONE_SMS
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.REDIREZIONE_SMS Then
                stato = Schermata.RUBRICA_COMANDI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.RUBRICA_COMANDI Then
                stato = Schermata.RUBRICA_ALLARMI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.RUBRICA_ALLARMI Then
                ' The common opening pairs, from CONFIGURAZIONE_SIM through to COMANDI_VELOCI, are
                ' repeated unchanged in this branch.
                stato = Schermata.COMANDI_VELOCI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.COMANDI_VELOCI Then
                ' CANCELLI skips the input alarm pages and goes straight from COMANDI_VELOCI to
                ' the mains page.
                stato = Schermata.ALLARME_PRESENZA_RETE
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_PRESENZA_RETE Then
                ' CANCELLI, ANTIFURTO and TIMER all move from ALLARME_PRESENZA_RETE to
                ' CFG_USCITE_DIGITALI.
                stato = Schermata.CFG_USCITE_DIGITALI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CFG_USCITE_DIGITALI Then
                stato = Schermata.COMANDO_SQUILLO_CONFERME
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.COMANDO_SQUILLO_CONFERME Then
                ' Only CANCELLI and AVANZATA leave COMANDO_SQUILLO_CONFERME for RUBRICA_ESTESA, so
                ' only these two types have a Next step into the extended address book page.
                stato = Schermata.RUBRICA_ESTESA
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
                ' This is the same offline block as in AVANZATA. The group boxes take the value
                ' offline has at the moment this step runs.
                If offline = True Then
                    DratefenGroupBoxRubricaEstesa.Enabled = False
                    DratefenGroupBoxDataOra.Enabled = False
                Else
                    DratefenGroupBoxRubricaEstesa.Enabled = True
                    DratefenGroupBoxDataOra.Enabled = True
                End If
            ElseIf stato = Schermata.RUBRICA_ESTESA Then
                ' As in AVANZATA, the extended address book leads into the timer chain. The four
                ' timer pairs that follow are copies of the ones there.
                stato = Schermata.CFG_TIMER1
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CFG_TIMER1 Then
                stato = Schermata.CFG_TIMER2
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CFG_TIMER2 Then
                stato = Schermata.CFG_TIMER3
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CFG_TIMER3 Then
                stato = Schermata.CFG_TIMER4
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CFG_TIMER4 Then
                ' Leaving CFG_TIMER4 for ETICHETTE is how every timer-using type rejoins the
                ' common ending.
                stato = Schermata.ETICHETTE
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ETICHETTE Then
                stato = Schermata.DATA_ORA
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.DATA_ORA Then
                ' CFG_COMPLETATA ends the CANCELLI path with Next off.
                stato = Schermata.CFG_COMPLETATA
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
            End If
        ElseIf Tipo_applicazione = Applicazione.SOLARE Then
            ' SOLARE: 43, 3, then the common opening, 17, 46, 47, 48, 30, 31, 32, 38, 39, 40, 41,
            ' 9, 34, 35. It skips 49 and 33.
            If stato = Schermata.INTRO Then
                ' SOLARE repeats the INTRO and MENU_APPLICAZIONI steps unchanged from CANCELLI.
                stato = Schermata.CONNESSIONE
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
                txtStato.Text = My.Resources.Resources.StNonConnesso
            ElseIf stato = Schermata.MENU_APPLICAZIONI Then
                stato = Schermata.MENU_CFG
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CONFIGURAZIONE_SIM Then
                stato = Schermata.REDIREZIONE_SMS
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.REDIREZIONE_SMS Then
                stato = Schermata.RUBRICA_COMANDI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.RUBRICA_COMANDI Then
                stato = Schermata.RUBRICA_ALLARMI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.RUBRICA_ALLARMI Then
                stato = Schermata.COMANDI_VELOCI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.COMANDI_VELOCI Then
                ' Like CANCELLI, SOLARE goes from COMANDI_VELOCI straight to
                ' ALLARME_PRESENZA_RETE.
                stato = Schermata.ALLARME_PRESENZA_RETE
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_PRESENZA_RETE Then
                ' SOLARE enters the weighing pages straight from the mains page. It reuses the
                ' same PESATURA pairs as AVANZATA, but stops one page earlier.
                stato = Schermata.PESATURA_IN1
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.PESATURA_IN1 Then
                stato = Schermata.PESATURA_IN2
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.PESATURA_IN2 Then
                ' This is the last weighing step SOLARE takes. The branch below it leaves
                ' PESATURA_IN3 for the increment alarms, not for PESATURA_IN4.
                stato = Schermata.PESATURA_IN3
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.PESATURA_IN3 Then
                ' SOLARE leaves 48 for 30, while AVANZATA goes on to 49. A page added after 48
                ' must therefore be linked separately in each of the two branches.
                stato = Schermata.CFG_ALLARME_INCREMENTI_IN1IN2
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CFG_ALLARME_INCREMENTI_IN1IN2 Then
                ' The increment alarm pair is identical to the one in AVANZATA. Changing the order
                ' of these two pages means editing both branches.
                stato = Schermata.CFG_ALLARME_INCREMENTI_IN3IN4
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CFG_ALLARME_INCREMENTI_IN3IN4 Then
                stato = Schermata.COMANDO_SQUILLO_CONFERME
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.COMANDO_SQUILLO_CONFERME Then
                ' Unlike AVANZATA and CANCELLI, SOLARE goes from 32 directly to 38 and never shows
                ' 33. The offline settings are therefore applied on the step into 38.
                stato = Schermata.CFG_TIMER1
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
                ' The group boxes are set here even though this type's Next path contains no
                ' RUBRICA_ESTESA. DratefenGroupBoxDataOra is still relevant because DATA_ORA comes
                ' later in this path.
                If offline = True Then
                    DratefenGroupBoxRubricaEstesa.Enabled = False
                    DratefenGroupBoxDataOra.Enabled = False
                Else
                    DratefenGroupBoxRubricaEstesa.Enabled = True
                    DratefenGroupBoxDataOra.Enabled = True
                End If
            ElseIf stato = Schermata.CFG_TIMER1 Then
                ' From here to CFG_COMPLETATA, SOLARE follows the same pairs as CANCELLI and
                ' TIMER.
                stato = Schermata.CFG_TIMER2
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CFG_TIMER2 Then
                stato = Schermata.CFG_TIMER3
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CFG_TIMER3 Then
                stato = Schermata.CFG_TIMER4
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CFG_TIMER4 Then
                ' CFG_TIMER4 hands over to ETICHETTE, as in every timer-using type.
                stato = Schermata.ETICHETTE
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ETICHETTE Then
                stato = Schermata.DATA_ORA
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.DATA_ORA Then
                ' The SOLARE path ends with Next off and Back on.
                stato = Schermata.CFG_COMPLETATA
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
            End If
        ElseIf Tipo_applicazione = Applicazione.ANTIFURTO Then
            ' ANTIFURTO: 44, 45, 3, then the common opening, 13, 14, 15, 16, 17, 28, 32, 9, 34,
            ' 35.
            If stato = Schermata.INTRO Then
                ' ANTIFURTO repeats the INTRO step. Unlike most types, its lead-in to MENU_CFG
                ' starts from CONNESSIONI_ANTIFURTO, not from MENU_APPLICAZIONI.
                stato = Schermata.CONNESSIONE
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
                txtStato.Text = My.Resources.Resources.StNonConnesso
            ElseIf stato = Schermata.CONNESSIONI_ANTIFURTO Then
                ' Only ANTIFURTO uses 44 and 45. It has no branch from 43, so Next does nothing on
                ' page 43 for this type.
                stato = Schermata.CONNESSIONI_ANTIFURTO2
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CONNESSIONI_ANTIFURTO2 Then
                ' The second ANTIFURTO connection page ends on MENU_CFG, the same page the
                ' MENU_APPLICAZIONI step reaches in other types. From there, the common opening is
                ' picked up again at CONFIGURAZIONE_SIM.
                stato = Schermata.MENU_CFG
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CONFIGURAZIONE_SIM Then
                stato = Schermata.REDIREZIONE_SMS
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.REDIREZIONE_SMS Then
                stato = Schermata.RUBRICA_COMANDI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.RUBRICA_COMANDI Then
                stato = Schermata.RUBRICA_ALLARMI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.RUBRICA_ALLARMI Then
                stato = Schermata.COMANDI_VELOCI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.COMANDI_VELOCI Then
                ' ANTIFURTO shares the input alarm chain with AVANZATA. This is its only detour
                ' between COMANDI_VELOCI and the mains page.
                stato = Schermata.ALLARME_IN1
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_IN1 Then
                stato = Schermata.ALLARME_IN2
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_IN2 Then
                stato = Schermata.ALLARME_IN3
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_IN3 Then
                stato = Schermata.ALLARME_IN4
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_IN4 Then
                ' After the input alarms, ANTIFURTO reaches ALLARME_PRESENZA_RETE and then goes
                ' straight to the digital outputs, skipping every measurement page that AVANZATA
                ' visits.
                stato = Schermata.ALLARME_PRESENZA_RETE
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_PRESENZA_RETE Then
                stato = Schermata.CFG_USCITE_DIGITALI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CFG_USCITE_DIGITALI Then
                ' The step from CFG_USCITE_DIGITALI to COMANDO_SQUILLO_CONFERME is the same in
                ' ANTIFURTO, CANCELLI, CALDAIE, TIMER and AVANZATA.
                stato = Schermata.COMANDO_SQUILLO_CONFERME
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.COMANDO_SQUILLO_CONFERME Then
                ' ANTIFURTO skips the extended address book and the timers entirely, going from
                ' COMANDO_SQUILLO_CONFERME to ETICHETTE.
                stato = Schermata.ETICHETTE
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
                ' The offline setting is still applied to both group boxes, because DATA_ORA
                ' follows two steps later.
                If offline = True Then
                    DratefenGroupBoxRubricaEstesa.Enabled = False
                    DratefenGroupBoxDataOra.Enabled = False
                Else
                    DratefenGroupBoxRubricaEstesa.Enabled = True
                    DratefenGroupBoxDataOra.Enabled = True
                End If
            ElseIf stato = Schermata.ETICHETTE Then
                stato = Schermata.DATA_ORA
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.DATA_ORA Then
                ' ANTIFURTO ends on CFG_COMPLETATA, like every other type that reaches DATA_ORA.
                stato = Schermata.CFG_COMPLETATA
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
            End If
        ElseIf Tipo_applicazione = Applicazione.BLACKOUT Then
            ' BLACKOUT has the shortest path after the opening: 29, 17, 32, 9, 34, 35.
            If stato = Schermata.INTRO Then
                stato = Schermata.CONNESSIONE
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
                txtStato.Text = My.Resources.Resources.StNonConnesso
            ElseIf stato = Schermata.MENU_APPLICAZIONI Then
                ' BLACKOUT has the standard MENU_APPLICAZIONI lead-in.
                stato = Schermata.MENU_CFG
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CONFIGURAZIONE_SIM Then
                stato = Schermata.REDIREZIONE_SMS
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.REDIREZIONE_SMS Then
                stato = Schermata.RUBRICA_COMANDI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.RUBRICA_COMANDI Then
                stato = Schermata.RUBRICA_ALLARMI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.RUBRICA_ALLARMI Then
                stato = Schermata.COMANDI_VELOCI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.COMANDI_VELOCI Then
                ' BLACKOUT goes from COMANDI_VELOCI straight to the mains page, as CANCELLI does.
                stato = Schermata.ALLARME_PRESENZA_RETE
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_PRESENZA_RETE Then
                ' BLACKOUT is the only type that moves from ALLARME_PRESENZA_RETE directly to
                ' COMANDO_SQUILLO_CONFERME. It therefore never shows CFG_USCITE_DIGITALI.
                stato = Schermata.COMANDO_SQUILLO_CONFERME
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.COMANDO_SQUILLO_CONFERME Then
                ' From COMANDO_SQUILLO_CONFERME, BLACKOUT joins the common ending at ETICHETTE.
                stato = Schermata.ETICHETTE
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
                ' The offline block is repeated here unchanged. The boxes follow offline as it
                ' stands when the step runs.
                If offline = True Then
                    DratefenGroupBoxRubricaEstesa.Enabled = False
                    DratefenGroupBoxDataOra.Enabled = False
                Else
                    DratefenGroupBoxRubricaEstesa.Enabled = True
                    DratefenGroupBoxDataOra.Enabled = True
                End If
            ElseIf stato = Schermata.ETICHETTE Then
                stato = Schermata.DATA_ORA
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.DATA_ORA Then
                ' The BLACKOUT path ends with Next switched off.
                stato = Schermata.CFG_COMPLETATA
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
            End If
        ElseIf Tipo_applicazione = Applicazione.CALDAIE Then
            ' CALDAIE: 29, 17, 26, 27, 28, 32, 9, 34, 35.
            If stato = Schermata.INTRO Then
                stato = Schermata.CONNESSIONE
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
                txtStato.Text = My.Resources.Resources.StNonConnesso
            ElseIf stato = Schermata.MENU_APPLICAZIONI Then
                ' CALDAIE has the standard MENU_APPLICAZIONI lead-in.
                stato = Schermata.MENU_CFG
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CONFIGURAZIONE_SIM Then
                stato = Schermata.REDIREZIONE_SMS
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.REDIREZIONE_SMS Then
                stato = Schermata.RUBRICA_COMANDI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.RUBRICA_COMANDI Then
                stato = Schermata.RUBRICA_ALLARMI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.RUBRICA_ALLARMI Then
                stato = Schermata.COMANDI_VELOCI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.COMANDI_VELOCI Then
                ' CALDAIE goes straight from COMANDI_VELOCI to the mains page.
                stato = Schermata.ALLARME_PRESENZA_RETE
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_PRESENZA_RETE Then
                ' Only CALDAIE enters the temperature pages directly from ALLARME_PRESENZA_RETE.
                ' AVANZATA reaches them only after the totals pages.
                stato = Schermata.ALLARME_TMAX
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_TMAX Then
                stato = Schermata.ALLARME_TMIN
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_TMIN Then
                ' After ALLARME_TMIN, CALDAIE goes to the digital outputs, matching the AVANZATA
                ' pair.
                stato = Schermata.CFG_USCITE_DIGITALI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CFG_USCITE_DIGITALI Then
                stato = Schermata.COMANDO_SQUILLO_CONFERME
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.COMANDO_SQUILLO_CONFERME Then
                ' CALDAIE, like ANTIFURTO, BLACKOUT and VENDING, jumps from
                ' COMANDO_SQUILLO_CONFERME to ETICHETTE without visiting the timer pages.
                stato = Schermata.ETICHETTE
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
                ' Same offline block: both boxes are disabled only when offline is True.
                If offline = True Then
                    DratefenGroupBoxRubricaEstesa.Enabled = False
                    DratefenGroupBoxDataOra.Enabled = False
                Else
                    DratefenGroupBoxRubricaEstesa.Enabled = True
                    DratefenGroupBoxDataOra.Enabled = True
                End If
            ElseIf stato = Schermata.ETICHETTE Then
                stato = Schermata.DATA_ORA
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.DATA_ORA Then
                ' CALDAIE ends on CFG_COMPLETATA with Next off.
                stato = Schermata.CFG_COMPLETATA
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
            End If
        ElseIf Tipo_applicazione = Applicazione.TIMER Then
            ' TIMER: 29, 17, 28, 32, 38, 39, 40, 41, 9, 34, 35. This is the CANCELLI path without
            ' page 33.
            If stato = Schermata.INTRO Then
                stato = Schermata.CONNESSIONE
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
                txtStato.Text = My.Resources.Resources.StNonConnesso
            ElseIf stato = Schermata.MENU_APPLICAZIONI Then
                ' TIMER has the standard MENU_APPLICAZIONI lead-in.
                stato = Schermata.MENU_CFG
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CONFIGURAZIONE_SIM Then
                stato = Schermata.REDIREZIONE_SMS
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.REDIREZIONE_SMS Then
                stato = Schermata.RUBRICA_COMANDI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.RUBRICA_COMANDI Then
                stato = Schermata.RUBRICA_ALLARMI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.RUBRICA_ALLARMI Then
                stato = Schermata.COMANDI_VELOCI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.COMANDI_VELOCI Then
                ' TIMER goes from COMANDI_VELOCI straight to the mains page.
                stato = Schermata.ALLARME_PRESENZA_RETE
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_PRESENZA_RETE Then
                ' TIMER then goes to the digital outputs. Its pairs match CANCELLI all the way to
                ' COMANDO_SQUILLO_CONFERME.
                stato = Schermata.CFG_USCITE_DIGITALI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CFG_USCITE_DIGITALI Then
                stato = Schermata.COMANDO_SQUILLO_CONFERME
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.COMANDO_SQUILLO_CONFERME Then
                ' Here TIMER departs from CANCELLI. It skips RUBRICA_ESTESA and enters CFG_TIMER1
                ' directly, as SOLARE does.
                stato = Schermata.CFG_TIMER1
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
                ' The offline block is applied on the step into the timer pages, because this
                ' branch has no RUBRICA_ESTESA step.
                If offline = True Then
                    DratefenGroupBoxRubricaEstesa.Enabled = False
                    DratefenGroupBoxDataOra.Enabled = False
                Else
                    DratefenGroupBoxRubricaEstesa.Enabled = True
                    DratefenGroupBoxDataOra.Enabled = True
                End If
            ElseIf stato = Schermata.CFG_TIMER1 Then
                ' The timer chain is copied unchanged from the other timer-using branches.
                stato = Schermata.CFG_TIMER2
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CFG_TIMER2 Then
                stato = Schermata.CFG_TIMER3
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CFG_TIMER3 Then
                stato = Schermata.CFG_TIMER4
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CFG_TIMER4 Then
                ' CFG_TIMER4 leads to ETICHETTE, so TIMER joins the common ending.
                stato = Schermata.ETICHETTE
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ETICHETTE Then
                stato = Schermata.DATA_ORA
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.DATA_ORA Then
                ' The TIMER path ends on CFG_COMPLETATA.
                stato = Schermata.CFG_COMPLETATA
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
            End If
        ElseIf Tipo_applicazione = Applicazione.VENDING Then
            ' VENDING: 29, 17, 18, 19, 20, 21, 32, 9, 34, 35.
            If stato = Schermata.INTRO Then
                stato = Schermata.CONNESSIONE
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
                txtStato.Text = My.Resources.Resources.StNonConnesso
            ElseIf stato = Schermata.MENU_APPLICAZIONI Then
                ' VENDING has the standard MENU_APPLICAZIONI lead-in.
                stato = Schermata.MENU_CFG
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.CONFIGURAZIONE_SIM Then
                stato = Schermata.REDIREZIONE_SMS
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.REDIREZIONE_SMS Then
                stato = Schermata.RUBRICA_COMANDI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.RUBRICA_COMANDI Then
                stato = Schermata.RUBRICA_ALLARMI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.RUBRICA_ALLARMI Then
                stato = Schermata.COMANDI_VELOCI
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.COMANDI_VELOCI Then
                ' VENDING goes from COMANDI_VELOCI straight to the mains page.
                stato = Schermata.ALLARME_PRESENZA_RETE
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_PRESENZA_RETE Then
                ' VENDING enters the counter alarm chain straight from ALLARME_PRESENZA_RETE.
                ' AVANZATA reaches the same chain only after the weighing pages.
                stato = Schermata.ALLARME_COUNT1
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_COUNT1 Then
                stato = Schermata.ALLARME_COUNT2
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_COUNT2 Then
                stato = Schermata.ALLARME_COUNT3
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_COUNT3 Then
                stato = Schermata.ALLARME_COUNT4
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.ALLARME_COUNT4 Then
                ' Leaving ALLARME_COUNT4 splits VENDING from AVANZATA. VENDING goes to
                ' COMANDO_SQUILLO_CONFERME, skipping the totals, temperature and output pages.
                stato = Schermata.COMANDO_SQUILLO_CONFERME
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.COMANDO_SQUILLO_CONFERME Then
                stato = Schermata.ETICHETTE
                ' In VENDING, BLACKOUT, CALDAIE and ANTIFURTO, the step out of 32 lands on 9.
                ' These types never show pages 33 or 38-41, yet the offline settings are applied
                ' the same way.
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
                ' The offline block applies here too. The DATA_ORA group box is the one this path
                ' will show.
                If offline = True Then
                    DratefenGroupBoxRubricaEstesa.Enabled = False
                    DratefenGroupBoxDataOra.Enabled = False
                Else
                    DratefenGroupBoxRubricaEstesa.Enabled = True
                    DratefenGroupBoxDataOra.Enabled = True
                End If
            ElseIf stato = Schermata.ETICHETTE Then
                ' The VENDING ending follows the same ETICHETTE, DATA_ORA and CFG_COMPLETATA pairs
                ' as every other type.
                stato = Schermata.DATA_ORA
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            ElseIf stato = Schermata.DATA_ORA Then
                ' The last step disables Next, leaving only Back usable on CFG_COMPLETATA.
                stato = Schermata.CFG_COMPLETATA
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
            End If
        End If
        ' Runs after stato has been updated, so it sees the new state. It also runs when no branch
        ' matched and stato is unchanged.
        nuovaTab()


    End Sub


#End Region


End Class
