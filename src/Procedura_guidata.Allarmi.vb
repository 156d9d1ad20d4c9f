' Keeps the alarm and timer pages of the Procedura_guidata form consistent with the user's choices
' by enabling, disabling, showing and hiding their controls. Each alarm source here (input 4,
' Vrete, counters 1 to 4, totals 1 to 4, maximum and minimum temperature) has its own refresh
' method with the same three steps. An enable combo at index 0 disables the source's group box,
' two checkboxes switch the SMS and command sub-controls, and the command combo's index decides
' whether a seconds box is shown and filled. The timer methods replace the checkbox step with a
' choice of schedule group. Every seconds box copies one of the two shared spinners,
' numUpDownTemporizzazioneOut1 or numUpDownTemporizzazioneOut2, and the SelectedIndexChanged
' handlers only rerun the matching refresh method.
Imports System

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the whole state of the input 4 alarm panel from its controls on every call, so the
    ''' result depends only on the current selections and not on the order of calls.
    ''' </summary>
    Private Sub AlarmIN4()
        ' Only index 0 disables the group. Any other index enables it, including -1 when the combo
        ' has no selection yet.
        If ComboBoxAlarmEnableIN4.SelectedIndex = 0 Then
            DratefenGroupBoxAllarme4.Enabled = False
        Else
            DratefenGroupBoxAllarme4.Enabled = True
        End If
        ' The SMS label and text box are switched together, so the label never looks active while
        ' its text box is locked.
        If CheckBoxInviaSMSIN4.Checked = True Then
            LabelTestoSMS4.Enabled = True
            TextBoxAlarmTextIN4.Enabled = True
        Else
            LabelTestoSMS4.Enabled = False
            TextBoxAlarmTextIN4.Enabled = False
        End If
        ' The action checkbox switches the command combo and both the seconds label and box. The
        ' later visibility step still runs even when the checkbox is cleared, so a disabled
        ' seconds box can still be visible.
        If CheckBoxEseguiAzioneIN4.Checked = True Then
            LabelComandoDaEseguire4.Enabled = True
            ComboBoxComandoIN4.Enabled = True
            TextBoxSecondiIN4.Enabled = True
            LabelSecondiIN4.Enabled = True
        Else
            LabelComandoDaEseguire4.Enabled = False
            ComboBoxComandoIN4.Enabled = False
            TextBoxSecondiIN4.Enabled = False
            LabelSecondiIN4.Enabled = False
        End If

        ' Indices 3 and 7 read the first shared spinner, and 4 and 8 read the second. For example,
        ' index 7 with numUpDownTemporizzazioneOut1.Value = 5 shows "5", and index 4 with
        ' numUpDownTemporizzazioneOut2.Value = 10 shows "10".
        If ComboBoxComandoIN4.SelectedIndex = 3 Or ComboBoxComandoIN4.SelectedIndex = 7 Then
            ' The Decimal value is converted to text under the current culture. The conversion
            ' overwrites whatever the user typed in the box each time this method runs with one of
            ' these indices.
            TextBoxSecondiIN4.Text = numUpDownTemporizzazioneOut1.Value
            LabelSecondiIN4.Visible = True
            TextBoxSecondiIN4.Visible = True
        ElseIf ComboBoxComandoIN4.SelectedIndex = 4 Or ComboBoxComandoIN4.SelectedIndex = 8 Then
            TextBoxSecondiIN4.Text = numUpDownTemporizzazioneOut2.Value
            LabelSecondiIN4.Visible = True
            TextBoxSecondiIN4.Visible = True
        Else
            ' For every other index, including -1, the seconds controls are hidden but their Text
            ' is left as it was. A value shown for an earlier index therefore stays in the hidden
            ' box.
            TextBoxSecondiIN4.Visible = False
            LabelSecondiIN4.Visible = False
            TextBoxSecondiIN4.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Refreshes the Vrete alarm panel in the same three steps as AlarmIN4. The command combo for
    ''' this panel is the one named Blackout.
    ''' </summary>
    Private Sub AlarmVrete()
        ' As with the other sources, any index other than 0, including -1, enables the group.
        If ComboBoxAlarmEnableVrete.SelectedIndex = 0 Then
            DratefenGroupBoxAllarmeVrete.Enabled = False
        Else
            DratefenGroupBoxAllarmeVrete.Enabled = True
        End If
        ' The SMS checkbox switches LabelSMSAllarme and TextBoxAlarmVreteText together.
        If CheckBoxInviaSMSVrete.Checked = True Then
            LabelSMSAllarme.Enabled = True
            TextBoxAlarmVreteText.Enabled = True
        Else
            LabelSMSAllarme.Enabled = False
            TextBoxAlarmVreteText.Enabled = False
        End If
        ' The action checkbox here switches the label, the combo and the seconds label only.
        ' TextBoxSecondiVrete keeps whatever Enabled state it already had and is governed only by
        ' the visibility step below.
        If CheckBoxEsegueAzioneVRete.Checked = True Then
            LabelComandoVrete.Enabled = True
            ComboBoxComandoBlackout.Enabled = True
            LabelSecondiBlackout.Enabled = True
        Else
            LabelComandoVrete.Enabled = False
            ComboBoxComandoBlackout.Enabled = False
            LabelSecondiBlackout.Enabled = False
        End If

        ' Uses the same index mapping as the other sources: 3 or 7 copies the first spinner, and 4
        ' or 8 copies the second.
        If ComboBoxComandoBlackout.SelectedIndex = 3 Or ComboBoxComandoBlackout.SelectedIndex = 7 Then
            TextBoxSecondiVrete.Text = numUpDownTemporizzazioneOut1.Value
            LabelSecondiBlackout.Visible = True
            TextBoxSecondiVrete.Visible = True
        ElseIf ComboBoxComandoBlackout.SelectedIndex = 4 Or ComboBoxComandoBlackout.SelectedIndex = 8 Then
            TextBoxSecondiVrete.Text = numUpDownTemporizzazioneOut2.Value
            LabelSecondiBlackout.Visible = True
            TextBoxSecondiVrete.Visible = True
        Else
            ' Hides the seconds box and label for any other command index. The box keeps its last
            ' text.
            TextBoxSecondiVrete.Visible = False
            LabelSecondiBlackout.Visible = False
            TextBoxSecondiVrete.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Refreshes the panel for counter 1. Unlike AlarmIN4, the SMS and command parts are switched
    ''' as whole group boxes, so everything placed inside each group follows its checkbox at once.
    ''' </summary>
    Private Sub alarmcount1()
        ' Index 0 disables the whole counter group. -1 or any higher index enables it.
        If ComboBoxAlarmEnableCount1.SelectedIndex = 0 Then
            DratefenGroupBoxAlarmCount1.Enabled = False
        Else
            DratefenGroupBoxAlarmCount1.Enabled = True
        End If
        ' Enables or disables the entire SMS sub-group from the checkbox.
        If CheckBoxSMSCount1.Checked = True Then
            DratefenGroupBoxSMSCount1.Enabled = True
        Else
            DratefenGroupBoxSMSCount1.Enabled = False
        End If

        ' Enables or disables the entire command sub-group. The seconds visibility below is still
        ' decided even when this group is disabled.
        If CheckBoxAzioneCount1.Checked = True Then
            DratefenGroupBoxComandoCount1.Enabled = True
        Else
            DratefenGroupBoxComandoCount1.Enabled = False
        End If


        ' With index 3 or 7 and the first spinner at 30, TextBoxSecondiCount1 becomes "30" and
        ' both seconds controls are shown.
        If ComboBoxComandoCount1.SelectedIndex = 3 Or ComboBoxComandoCount1.SelectedIndex = 7 Then
            TextBoxSecondiCount1.Text = numUpDownTemporizzazioneOut1.Value
            LabelSecondiCount1.Visible = True
            TextBoxSecondiCount1.Visible = True
        ElseIf ComboBoxComandoCount1.SelectedIndex = 4 Or ComboBoxComandoCount1.SelectedIndex = 8 Then
            TextBoxSecondiCount1.Text = numUpDownTemporizzazioneOut2.Value
            LabelSecondiCount1.Visible = True
            TextBoxSecondiCount1.Visible = True
        Else
            ' For any other index the controls are hidden, and the previous text stays in the box.
            TextBoxSecondiCount1.Visible = False
            LabelSecondiCount1.Visible = False
            TextBoxSecondiCount1.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Refreshes counter 2 exactly as alarmcount1 does counter 1, reading only the Count2 controls.
    ''' </summary>
    Private Sub alarmcount2()
        If ComboBoxAlarmEnableCount2.SelectedIndex = 0 Then
            DratefenGroupBoxAlarmCount2.Enabled = False
        Else
            DratefenGroupBoxAlarmCount2.Enabled = True
        End If
        If CheckBoxSMSCount2.Checked = True Then
            DratefenGroupBoxSMSCount2.Enabled = True
        Else
            DratefenGroupBoxSMSCount2.Enabled = False
        End If

        If CheckBoxAzioneCount2.Checked = True Then
            DratefenGroupBoxComandoCount2.Enabled = True
        Else
            DratefenGroupBoxComandoCount2.Enabled = False
        End If

        ' The same 3/7 and 4/8 mapping selects which shared spinner fills TextBoxSecondiCount2.
        If ComboBoxComandoCount2.SelectedIndex = 3 Or ComboBoxComandoCount2.SelectedIndex = 7 Then
            TextBoxSecondiCount2.Text = numUpDownTemporizzazioneOut1.Value
            LabelSecondiCount2.Visible = True
            TextBoxSecondiCount2.Visible = True
        ElseIf ComboBoxComandoCount2.SelectedIndex = 4 Or ComboBoxComandoCount2.SelectedIndex = 8 Then
            TextBoxSecondiCount2.Text = numUpDownTemporizzazioneOut2.Value
            LabelSecondiCount2.Visible = True
            TextBoxSecondiCount2.Visible = True
        Else
            TextBoxSecondiCount2.Visible = False
            LabelSecondiCount2.Visible = False
            TextBoxSecondiCount2.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Refreshes counter 3 with the same group-box switching and spinner mapping as the other
    ''' counters.
    ''' </summary>
    Private Sub alarmcount3()
        If ComboBoxAlarmEnableCount3.SelectedIndex = 0 Then
            DratefenGroupBoxAlarmCount3.Enabled = False
        Else
            DratefenGroupBoxAlarmCount3.Enabled = True
        End If
        If CheckBoxSMSCount3.Checked = True Then
            DratefenGroupBoxSMSCount3.Enabled = True
        Else
            DratefenGroupBoxSMSCount3.Enabled = False
        End If
        If CheckBoxAzioneCount3.Checked = True Then
            DratefenGroupBoxComandoCount3.Enabled = True
        Else
            DratefenGroupBoxComandoCount3.Enabled = False
        End If

        ' Because the spinner value is copied at refresh time, a later change to either spinner is
        ' not reflected here until this method runs again.
        If ComboBoxComandoCount3.SelectedIndex = 3 Or ComboBoxComandoCount3.SelectedIndex = 7 Then
            TextBoxSecondiCount3.Text = numUpDownTemporizzazioneOut1.Value
            LabelSecondiCount3.Visible = True
            TextBoxSecondiCount3.Visible = True
        ElseIf ComboBoxComandoCount3.SelectedIndex = 4 Or ComboBoxComandoCount3.SelectedIndex = 8 Then
            TextBoxSecondiCount3.Text = numUpDownTemporizzazioneOut2.Value
            LabelSecondiCount3.Visible = True
            TextBoxSecondiCount3.Visible = True
        Else
            TextBoxSecondiCount3.Visible = False
            LabelSecondiCount3.Visible = False
            TextBoxSecondiCount3.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Refreshes counter 4 in the same way as counters 1 to 3.
    ''' </summary>
    Private Sub alarmcount4()
        If ComboBoxAlarmEnableCount4.SelectedIndex = 0 Then
            DratefenGroupBoxAlarmCount4.Enabled = False
        Else
            DratefenGroupBoxAlarmCount4.Enabled = True
        End If
        If CheckBoxSMSCount4.Checked = True Then
            DratefenGroupBoxSMSCount4.Enabled = True
        Else
            DratefenGroupBoxSMSCount4.Enabled = False
        End If
        If CheckBoxAzioneCount4.Checked = True Then
            DratefenGroupBoxComandoCount4.Enabled = True
        Else
            DratefenGroupBoxComandoCount4.Enabled = False
        End If

        ' Index 3 or 7 copies numUpDownTemporizzazioneOut1, and 4 or 8 copies
        ' numUpDownTemporizzazioneOut2. Any other index hides the seconds controls.
        If ComboBoxComandoCount4.SelectedIndex = 3 Or ComboBoxComandoCount4.SelectedIndex = 7 Then
            TextBoxSecondiCount4.Text = numUpDownTemporizzazioneOut1.Value
            LabelSecondiCount4.Visible = True
            TextBoxSecondiCount4.Visible = True
        ElseIf ComboBoxComandoCount4.SelectedIndex = 4 Or ComboBoxComandoCount4.SelectedIndex = 8 Then
            TextBoxSecondiCount4.Text = numUpDownTemporizzazioneOut2.Value
            LabelSecondiCount4.Visible = True
            TextBoxSecondiCount4.Visible = True
        Else
            TextBoxSecondiCount4.Visible = False
            LabelSecondiCount4.Visible = False
            TextBoxSecondiCount4.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Each handler below forwards a command-combo change to its source's refresh method. The
    ''' method also re-applies the enable and checkbox states, not just the seconds controls.
    ''' </summary>
    Private Sub ComboBoxComandoIN1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxComandoIN1.SelectedIndexChanged
        AlarmIN1()
    End Sub

    Private Sub ComboBoxComandoIN2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxComandoIN2.SelectedIndexChanged
        AlarmIN2()
    End Sub

    Private Sub ComboBoxComandoIN3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxComandoIN3.SelectedIndexChanged
        AlarmIN3()
    End Sub
    Private Sub ComboBoxComandoIN4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxComandoIN4.SelectedIndexChanged
        AlarmIN4()
    End Sub

    Private Sub ComboBoxComandoBlackout_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxComandoBlackout.SelectedIndexChanged
        AlarmVrete()
    End Sub

    ''' <summary>
    ''' The counter handlers map one to one: Count1 calls alarmcount1 and so on up to Count4.
    ''' </summary>
    Private Sub ComboBoxComandoCount1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxComandoCount1.SelectedIndexChanged
        alarmcount1()
    End Sub
    Private Sub ComboBoxComandoCount2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxComandoCount2.SelectedIndexChanged
        alarmcount2()
    End Sub

    Private Sub ComboBoxComandoCount3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxComandoCount3.SelectedIndexChanged
        alarmcount3()
    End Sub

    Private Sub ComboBoxComandoCount4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxComandoCount4.SelectedIndexChanged
        alarmcount4()
    End Sub

    ''' <summary>
    ''' Refreshes total 1 the same way as the counter methods, with whole SMS and command group
    ''' boxes driven by the TOT1 checkboxes.
    ''' </summary>
    Private Sub alarmtot1()
        ' Index 0 disables the total group, and every other index, including -1, enables it.
        If ComboBoxAlarmEnableTot1.SelectedIndex = 0 Then
            DratefenGroupBoxAlarmTot1.Enabled = False
        Else
            DratefenGroupBoxAlarmTot1.Enabled = True
        End If
        If CheckBoxInviaSMSTOT1.Checked = True Then
            DratefenGroupBoxSMSTot1.Enabled = True
        Else
            DratefenGroupBoxSMSTot1.Enabled = False
        End If
        If CheckBoxEseguiAzioneTOT1.Checked = True Then
            DratefenGroupBoxComandoTot1.Enabled = True
        Else
            DratefenGroupBoxComandoTot1.Enabled = False
        End If


        ' Seconds box logic as for the counters. Index 3 with the first spinner at 12 fills
        ' TextBoxSecondiTot1 with "12" and shows it.
        If ComboBoxComandoTot1.SelectedIndex = 3 Or ComboBoxComandoTot1.SelectedIndex = 7 Then
            TextBoxSecondiTot1.Text = numUpDownTemporizzazioneOut1.Value
            LabelSecondiTot1.Visible = True
            TextBoxSecondiTot1.Visible = True
        ElseIf ComboBoxComandoTot1.SelectedIndex = 4 Or ComboBoxComandoTot1.SelectedIndex = 8 Then
            TextBoxSecondiTot1.Text = numUpDownTemporizzazioneOut2.Value
            LabelSecondiTot1.Visible = True
            TextBoxSecondiTot1.Visible = True
        Else
            TextBoxSecondiTot1.Visible = False
            LabelSecondiTot1.Visible = False
            TextBoxSecondiTot1.Visible = False

        End If
    End Sub
    ''' <summary>
    ''' Refreshes total 2 with the same steps as alarmtot1, reading only the Tot2 controls.
    ''' </summary>
    Private Sub alarmtot2()
        If ComboBoxAlarmEnableTot2.SelectedIndex = 0 Then
            DratefenGroupBoxAlarmTot2.Enabled = False
        Else
            DratefenGroupBoxAlarmTot2.Enabled = True
        End If
        If CheckBoxInviaSMSTOT2.Checked = True Then
            DratefenGroupBoxSMSTot2.Enabled = True
        Else
            DratefenGroupBoxSMSTot2.Enabled = False
        End If
        If CheckBoxEseguiAzioneTOT2.Checked = True Then
            DratefenGroupBoxComandoTot2.Enabled = True
        Else
            DratefenGroupBoxComandoTot2.Enabled = False
        End If
        ' The index mapping to the two spinners is identical to every other source in this class.
        If ComboBoxComandoTot2.SelectedIndex = 3 Or ComboBoxComandoTot2.SelectedIndex = 7 Then
            TextBoxSecondiTot2.Text = numUpDownTemporizzazioneOut1.Value
            LabelSecondiTot2.Visible = True
            TextBoxSecondiTot2.Visible = True
        ElseIf ComboBoxComandoTot2.SelectedIndex = 4 Or ComboBoxComandoTot2.SelectedIndex = 8 Then
            TextBoxSecondiTot2.Text = numUpDownTemporizzazioneOut2.Value
            LabelSecondiTot2.Visible = True
            TextBoxSecondiTot2.Visible = True
        Else
            TextBoxSecondiTot2.Visible = False
            LabelSecondiTot2.Visible = False
            TextBoxSecondiTot2.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Refreshes total 3 with the same steps as the other totals.
    ''' </summary>
    Private Sub alarmtot3()
        If ComboBoxAlarmEnableTot3.SelectedIndex = 0 Then
            DratefenGroupBoxAlarmTot3.Enabled = False
        Else
            DratefenGroupBoxAlarmTot3.Enabled = True
        End If
        If CheckBoxInviaSMSTOT3.Checked = True Then
            DratefenGroupBoxSMSTot3.Enabled = True
        Else
            DratefenGroupBoxSMSTot3.Enabled = False
        End If
        If CheckBoxEseguiAzioneTOT3.Checked = True Then
            DratefenGroupBoxComandoTot3.Enabled = True
        Else
            DratefenGroupBoxComandoTot3.Enabled = False
        End If
        ' The seconds box is rewritten from a spinner whenever the command index is 3, 4, 7 or 8.
        ' Any other index leaves its text untouched and hides it.
        If ComboBoxComandoTot3.SelectedIndex = 3 Or ComboBoxComandoTot3.SelectedIndex = 7 Then
            TextBoxSecondiTot3.Text = numUpDownTemporizzazioneOut1.Value
            LabelSecondiTot3.Visible = True
            TextBoxSecondiTot3.Visible = True
        ElseIf ComboBoxComandoTot3.SelectedIndex = 4 Or ComboBoxComandoTot3.SelectedIndex = 8 Then
            TextBoxSecondiTot3.Text = numUpDownTemporizzazioneOut2.Value
            LabelSecondiTot3.Visible = True
            TextBoxSecondiTot3.Visible = True
        Else
            TextBoxSecondiTot3.Visible = False
            LabelSecondiTot3.Visible = False
            TextBoxSecondiTot3.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Refreshes total 4 with the same steps as the other totals.
    ''' </summary>
    Private Sub alarmtot4()
        If ComboBoxAlarmEnableTot4.SelectedIndex = 0 Then
            DratefenGroupBoxAlarmTot4.Enabled = False
        Else
            DratefenGroupBoxAlarmTot4.Enabled = True
        End If
        If CheckBoxInviaSMSTOT4.Checked = True Then
            DratefenGroupBoxSMSTot4.Enabled = True

        Else
            DratefenGroupBoxSMSTot4.Enabled = False
        End If
        If CheckBoxEseguiAzioneTOT4.Checked = True Then
            DratefenGroupBoxComandoTot4.Enabled = True
        Else
            DratefenGroupBoxComandoTot4.Enabled = False
        End If

        ' Same 3/7 to first spinner and 4/8 to second spinner mapping.
        If ComboBoxComandoTot4.SelectedIndex = 3 Or ComboBoxComandoTot4.SelectedIndex = 7 Then
            TextBoxSecondiTot4.Text = numUpDownTemporizzazioneOut1.Value
            LabelSecondiTot4.Visible = True
            TextBoxSecondiTot4.Visible = True
        ElseIf ComboBoxComandoTot4.SelectedIndex = 4 Or ComboBoxComandoTot4.SelectedIndex = 8 Then
            TextBoxSecondiTot4.Text = numUpDownTemporizzazioneOut2.Value
            LabelSecondiTot4.Visible = True
            TextBoxSecondiTot4.Visible = True
        Else
            TextBoxSecondiTot4.Visible = False
            LabelSecondiTot4.Visible = False
            TextBoxSecondiTot4.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' The total handlers map Tot1 to alarmtot1 through Tot4 to alarmtot4.
    ''' </summary>
    Private Sub ComboBoxComandoTot1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxComandoTot1.SelectedIndexChanged
        alarmtot1()
    End Sub

    Private Sub ComboBoxComandoTot2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxComandoTot2.SelectedIndexChanged
        alarmtot2()
    End Sub

    Private Sub ComboBoxComandoTot3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxComandoTot3.SelectedIndexChanged
        alarmtot3()
    End Sub

    Private Sub ComboBoxComandoTot4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxComandoTot4.SelectedIndexChanged
        alarmtot4()
    End Sub

    ''' <summary>
    ''' Refreshes the maximum-temperature alarm panel. Like AlarmIN4, it switches individual
    ''' controls rather than sub-group boxes.
    ''' </summary>
    Private Sub AlarmTmax()
        ' Any index other than 0, including -1, enables the maximum-temperature group.
        If ComboBoxAlarmEnableTempMAX.SelectedIndex = 0 Then
            DratefenGroupBoxAllarmeTempMAX.Enabled = False
        Else
            DratefenGroupBoxAllarmeTempMAX.Enabled = True
        End If
        If CheckBoxInviaSMSTmax.Checked = True Then
            LabelTestoSMSTmax.Enabled = True
            TextBoxAlarmTextTmax.Enabled = True
        Else
            LabelTestoSMSTmax.Enabled = False
            TextBoxAlarmTextTmax.Enabled = False
        End If
        ' The action checkbox switches only the command label and combo. The seconds label and box
        ' are left to the visibility step, so they can be shown while the action is off.
        If CheckBoxAzioneTmax.Checked = True Then
            LabelComandoTmax.Enabled = True
            ComboBoxComandoTmax.Enabled = True
        Else
            LabelComandoTmax.Enabled = False
            ComboBoxComandoTmax.Enabled = False
        End If

        ' With index 8 and the first spinner at 4, TextBoxSecondiTmax becomes "4" and is shown.
        ' Index 4 or 8 would instead use the second spinner.
        If ComboBoxComandoTmax.SelectedIndex = 3 Or ComboBoxComandoTmax.SelectedIndex = 7 Then
            TextBoxSecondiTmax.Text = numUpDownTemporizzazioneOut1.Value
            LabelSecondiTmax.Visible = True
            TextBoxSecondiTmax.Visible = True
        ElseIf ComboBoxComandoTmax.SelectedIndex = 4 Or ComboBoxComandoTmax.SelectedIndex = 8 Then
            TextBoxSecondiTmax.Text = numUpDownTemporizzazioneOut2.Value
            LabelSecondiTmax.Visible = True
            TextBoxSecondiTmax.Visible = True
        Else
            TextBoxSecondiTmax.Visible = False
            LabelSecondiTmax.Visible = False
            TextBoxSecondiTmax.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Refreshes the minimum-temperature alarm panel in the same way as AlarmTmax. It then copies
    ''' the hysteresis value at the end.
    ''' </summary>
    Private Sub AlarmTmin()
        If ComboBoxAlarmEnableTempMIN.SelectedIndex = 0 Then
            DratefenGroupBoxAllarmeTempMIN.Enabled = False
        Else
            DratefenGroupBoxAllarmeTempMIN.Enabled = True
        End If
        ' Only TextBoxAlarmTextTmin follows the SMS checkbox here. No label is switched for this
        ' source.
        If CheckBoxInviaSMSTmin.Checked = True Then
            TextBoxAlarmTextTmin.Enabled = True
            TextBoxAlarmTextTmin.Enabled = True
        Else
            TextBoxAlarmTextTmin.Enabled = False
            TextBoxAlarmTextTmin.Enabled = False
        End If
        ' As in AlarmTmax, only the command label and combo follow the action checkbox.
        If CheckBoxAzioneTmin.Checked = True Then
            LabelComandoTmin.Enabled = True
            ComboBoxComandoTmin.Enabled = True
        Else
            LabelComandoTmin.Enabled = False
            ComboBoxComandoTmin.Enabled = False
        End If

        ' Same spinner mapping as the other sources, writing into TextBoxSecondiTmin.
        If ComboBoxComandoTmin.SelectedIndex = 3 Or ComboBoxComandoTmin.SelectedIndex = 7 Then
            TextBoxSecondiTmin.Text = numUpDownTemporizzazioneOut1.Value
            LabelSecondiTmin.Visible = True
            TextBoxSecondiTmin.Visible = True
        ElseIf ComboBoxComandoTmin.SelectedIndex = 4 Or ComboBoxComandoTmin.SelectedIndex = 8 Then
            TextBoxSecondiTmin.Text = numUpDownTemporizzazioneOut2.Value
            LabelSecondiTmin.Visible = True
            TextBoxSecondiTmin.Visible = True
        Else
            TextBoxSecondiTmin.Visible = False
            LabelSecondiTmin.Visible = False
            TextBoxSecondiTmin.Visible = False

        End If

        ' Copies the value of NumericUpDownTempHyst into the Text of NumericUpDownTempHyst2
        ' through implicit conversion. Because this line runs on every refresh of the
        ' minimum-temperature panel, a minimum-temperature command change resets the second
        ' control to match the first.
        NumericUpDownTempHyst2.Text = NumericUpDownTempHyst.Value
    End Sub

    ''' <summary>
    ''' Both temperature handlers just rerun their refresh method, so all controls of that panel are
    ''' re-derived from their current state.
    ''' </summary>
    Private Sub ComboBoxComandoTmax_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxComandoTmax.SelectedIndexChanged
        AlarmTmax()
    End Sub
    Private Sub ComboBoxComandoTmin_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxComandoTmin.SelectedIndexChanged
        AlarmTmin()
    End Sub

    ''' <summary>
    ''' Refreshes the panel for timer 1. It has no SMS or action checkbox. Instead, a timer-type
    ''' combo picks one of three schedule groups, and the command combo drives the seconds controls
    ''' as for the alarms.
    ''' </summary>
    Private Sub alarmtimer1()
        ' Index 0 disables the configuration group and all three schedule groups. Any other index,
        ' including -1, enables the configuration group.
        If ComboBoxAbilitaTimer1.SelectedIndex = 0 Then
            DratefenGroupBoxCfgTimer1.Enabled = False
            DratefenGroupBoxTimerMinuti1.Enabled = False
            DratefenGroupBoxTimerSettimanale1.Enabled = False
            DratefenGroupBoxTimerMensile1.Enabled = False
        Else
            DratefenGroupBoxCfgTimer1.Enabled = True

        End If
        ' This block runs after the one above and sets the three schedule groups again. Their
        ' final Enabled state therefore always follows ComboBoxTipoTimer1, even when the timer is
        ' disabled. Index 0 enables DratefenGroupBoxTimerMinuti1, index 1 enables
        ' DratefenGroupBoxTimerSettimanale1, and any other index, including -1, enables
        ' DratefenGroupBoxTimerMensile1.
        If ComboBoxTipoTimer1.SelectedIndex = 0 Then
            DratefenGroupBoxTimerMinuti1.Enabled = True
            DratefenGroupBoxTimerSettimanale1.Enabled = False
            DratefenGroupBoxTimerMensile1.Enabled = False
        ElseIf ComboBoxTipoTimer1.SelectedIndex = 1 Then
            DratefenGroupBoxTimerMinuti1.Enabled = False
            DratefenGroupBoxTimerSettimanale1.Enabled = True
            DratefenGroupBoxTimerMensile1.Enabled = False
        Else
            DratefenGroupBoxTimerMinuti1.Enabled = False
            DratefenGroupBoxTimerSettimanale1.Enabled = False
            DratefenGroupBoxTimerMensile1.Enabled = True
        End If

        ' The seconds box uses the same mapping as the alarms: 3 or 7 copies the first spinner, 4
        ' or 8 copies the second, and anything else hides it.
        If ComboBoxComandoTimer1.SelectedIndex = 3 Or ComboBoxComandoTimer1.SelectedIndex = 7 Then
            TextBoxSecondiTimer1.Text = numUpDownTemporizzazioneOut1.Value
            LabelSecondiTimer1.Visible = True
            TextBoxSecondiTimer1.Visible = True
        ElseIf ComboBoxComandoTimer1.SelectedIndex = 4 Or ComboBoxComandoTimer1.SelectedIndex = 8 Then
            TextBoxSecondiTimer1.Text = numUpDownTemporizzazioneOut2.Value
            LabelSecondiTimer1.Visible = True
            TextBoxSecondiTimer1.Visible = True
        Else
            TextBoxSecondiTimer1.Visible = False
            LabelSecondiTimer1.Visible = False
            TextBoxSecondiTimer1.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Refreshes timer 2 with the same three steps as alarmtimer1, using the Timer2 controls.
    ''' </summary>
    Private Sub alarmtimer2()
        ' As for timer 1, index 0 also disables all three schedule groups, and the timer-type
        ' block that follows sets them again.
        If ComboBoxAbilitaTimer2.SelectedIndex = 0 Then
            DratefenGroupBoxCfgTimer2.Enabled = False
            DratefenGroupBoxTimerMinuti2.Enabled = False
            DratefenGroupBoxTimerSettimanale2.Enabled = False
            DratefenGroupBoxTimerMensile2.Enabled = False
        Else
            DratefenGroupBoxCfgTimer2.Enabled = True

        End If
        ' Index 0 selects the minutes group, index 1 the weekly group, and anything else,
        ' including -1, the monthly group.
        If ComboBoxTipoTimer2.SelectedIndex = 0 Then
            DratefenGroupBoxTimerMinuti2.Enabled = True
            DratefenGroupBoxTimerSettimanale2.Enabled = False
            DratefenGroupBoxTimerMensile2.Enabled = False
        ElseIf ComboBoxTipoTimer2.SelectedIndex = 1 Then
            DratefenGroupBoxTimerMinuti2.Enabled = False
            DratefenGroupBoxTimerSettimanale2.Enabled = True
            DratefenGroupBoxTimerMensile2.Enabled = False
        Else
            DratefenGroupBoxTimerMinuti2.Enabled = False
            DratefenGroupBoxTimerSettimanale2.Enabled = False
            DratefenGroupBoxTimerMensile2.Enabled = True
        End If
        ' Index 3 with the first spinner at 60 writes "60" into TextBoxSecondiTimer2 and shows it
        ' along with LabelSeconditimer2.
        If ComboBoxComandoTimer2.SelectedIndex = 3 Or ComboBoxComandoTimer2.SelectedIndex = 7 Then
            TextBoxSecondiTimer2.Text = numUpDownTemporizzazioneOut1.Value
            LabelSeconditimer2.Visible = True
            TextBoxSecondiTimer2.Visible = True
        ElseIf ComboBoxComandoTimer2.SelectedIndex = 4 Or ComboBoxComandoTimer2.SelectedIndex = 8 Then
            TextBoxSecondiTimer2.Text = numUpDownTemporizzazioneOut2.Value
            LabelSeconditimer2.Visible = True
            TextBoxSecondiTimer2.Visible = True
        Else
            TextBoxSecondiTimer2.Visible = False
            LabelSeconditimer2.Visible = False
            TextBoxSecondiTimer2.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Refreshes timer 3 with the same three steps as alarmtimer1 and alarmtimer2.
    ''' </summary>
    Private Sub alarmtimer3()
        If ComboBoxAbilitaTimer3.SelectedIndex = 0 Then
            DratefenGroupBoxCfgTimer3.Enabled = False
            DratefenGroupBoxTimerMinuti3.Enabled = False
            DratefenGroupBoxTimerSettimanale3.Enabled = False
            DratefenGroupBoxTimerMensile3.Enabled = False
        Else
            DratefenGroupBoxCfgTimer3.Enabled = True

        End If
        ' The timer-type choice decides the final Enabled state of the three schedule groups,
        ' whatever the enable combo set just above.
        If ComboBoxTipoTimer3.SelectedIndex = 0 Then
            DratefenGroupBoxTimerMinuti3.Enabled = True
            DratefenGroupBoxTimerSettimanale3.Enabled = False
            DratefenGroupBoxTimerMensile3.Enabled = False
        ElseIf ComboBoxTipoTimer3.SelectedIndex = 1 Then
            DratefenGroupBoxTimerMinuti3.Enabled = False
            DratefenGroupBoxTimerSettimanale3.Enabled = True
            DratefenGroupBoxTimerMensile3.Enabled = False
        Else
            DratefenGroupBoxTimerMinuti3.Enabled = False
            DratefenGroupBoxTimerSettimanale3.Enabled = False
            DratefenGroupBoxTimerMensile3.Enabled = True
        End If
        ' Index 4 or 8 copies the second spinner instead of the first. Any index other than 3, 4,
        ' 7 or 8 hides the seconds controls and leaves their text unchanged.
        If ComboBoxComandoTimer3.SelectedIndex = 3 Or ComboBoxComandoTimer3.SelectedIndex = 7 Then
            TextBoxSecondiTimer3.Text = numUpDownTemporizzazioneOut1.Value
            LabelSeconditimer3.Visible = True
            TextBoxSecondiTimer3.Visible = True
        ElseIf ComboBoxComandoTimer3.SelectedIndex = 4 Or ComboBoxComandoTimer3.SelectedIndex = 8 Then
            TextBoxSecondiTimer3.Text = numUpDownTemporizzazioneOut2.Value
            LabelSeconditimer3.Visible = True
            TextBoxSecondiTimer3.Visible = True
        Else
            TextBoxSecondiTimer3.Visible = False
            LabelSeconditimer3.Visible = False
            TextBoxSecondiTimer3.Visible = False

        End If

    End Sub

End Class
