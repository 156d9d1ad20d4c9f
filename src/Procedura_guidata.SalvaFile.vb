Imports System.IO
Imports EasyQuadaTo.Controlli
Imports Microsoft.Reporting.WinForms
Imports System.Security.Permissions
Imports EasyQuadaTo.ProceduraCompleta

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Saves every wizard field as a key in section sezMain of the file the user picks. Nothing is
    ''' written if the dialog is cancelled. Any exception stops the save at that point and is
    ''' reported through visualizzaMsgErrore.
    ''' </summary>
    Private Sub btnSaveCfgFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveCfgFile.Click
        ' Everything from building the dialog to the last key write sits inside this one Try. An
        ' error at any step, including dialog setup, goes to the single Catch below and is shown
        ' with the ErrSaveFile resource text.
        Try
            ' A new SaveFileDialog is built on each click, so no path or setting from an earlier
            ' save carries over. The chosen path is kept only in a local variable of this method.
            Dim dialog As New SaveFileDialog()
            ' The title text comes from the project resources, so it follows whichever resource
            ' culture the application loads rather than being fixed here.
            dialog.Title = My.Resources.SelSaveFile
            ' The dialog opens in the folder held by wkdir. This method only reads that field and
            ' never stores the folder the user actually picked, so every later save starts from
            ' the same place again.
            dialog.InitialDirectory = wkdir
            ' The filter has one entry. The text before the bar is the description shown in the
            ' type list, and the text after it is the pattern that limits the list to files ending
            ' in .quadato.
            dialog.Filter = "(*.quadato) | *.quadato"
            ' SaveFileDialog asks before overwriting an existing file by default, so reaching the
            ' delete below means the user already agreed to replace it.
            If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' The full path the user confirmed. The delete, the create and every key write
                ' below use this one string, so changing where the configuration goes means
                ' changing only this value.
                Dim tmpStrFileName As String = dialog.FileName

                ' Deleting first makes the new file start empty. A key that an older file held,
                ' but that this method no longer writes, cannot carry over into the new save.
                If File.Exists(tmpStrFileName) Then
                    ' File.Delete throws if the file is read-only or another process holds it
                    ' open. That exception reaches the Catch before any new file exists, so
                    ' nothing is written in that case.
                    File.Delete(tmpStrFileName)
                End If

                ' File.Create makes a zero-length file, or empties one if it reappeared after the
                ' check above. It throws if the folder has vanished or cannot be written.
                Dim creator As FileStream = File.Create(tmpStrFileName)
                ' File.Create returns an open stream that does not share the file. It must be
                ' closed here, or the key writes below could not open the same file.
                creator.Close()

                'Scrive la sezione e la key 
                INI_SCRIVI(tmpStrFileName, sezMain, KeyTipoSIM, encodeCmb(ComboBoxTipoSIM))
                ' Most combo boxes are saved through encodeCmb, but a few further down save
                ' SelectedIndex. The code that reads the file back must decode each key the same
                ' way it was written here.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyOperatore, encodeCmb(ComboBoxOperatore))
                ' The PIN choice goes through encodeCmb, while the PIN code on the next line is
                ' the raw text box string. Nothing here checks its length or whether it holds only
                ' digits.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyPin, encodeCmb(ComboBoxPin))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyPinCode, TextBoxPinCode.Text)
                ' Raw text box value: no trimming or format check happens before writing, so
                ' spaces or letters the user typed reach the file exactly as entered.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNRCredito, TextBoxNRCredito.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCreditMode, encodeCmb(ComboBoxCreditMode))
                ' The SMS credit text is free text taken unchanged from its box. An empty box
                ' still writes the key, with an empty value.
                INI_SCRIVI(tmpStrFileName, sezMain, KeySMSCreditText, TextBoxSMSCreditText.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNRCentroServizi, TextBoxNRCentroServizi.Text)
                ' The nation setting is one more encodeCmb key. Reading the file back must apply
                ' the matching decoding, as for every other encodeCmb key in this method.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNazioneSim, encodeCmb(ComboBoxNazioneSim))

                ' All five numbers are written even when their text box is blank, in which case
                ' the key holds an empty value.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNUMIN1, TextBoxNUMIN1.Text)
                ' In this block the digit at the end of each key always matches the digit of its
                ' text box. A mismatch would silently swap two numbers in the saved file.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNUMIN2, TextBoxNUMIN2.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNUMIN3, TextBoxNUMIN3.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNUMIN4, TextBoxNUMIN4.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNUMIN5, TextBoxNUMIN5.Text)

                ' Only numbers 2 to 5 have an enable key; number 1 is saved without one. The
                ' output numbers below follow the same pattern.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAbilitaNUMIN2, encodeCmb(ComboBoxAbilitaNUMIN2))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAbilitaNUMIN3, encodeCmb(ComboBoxAbilitaNUMIN3))

                ' Numbers 4 and 5 use the same encodeCmb encoding as numbers 2 and 3. The blank
                ' line between the pairs has no effect on what the file holds.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAbilitaNUMIN4, encodeCmb(ComboBoxAbilitaNUMIN4))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAbilitaNUMIN5, encodeCmb(ComboBoxAbilitaNUMIN5))

                ' The NUMOUT keys are written only after all NUMIN numbers and their enable keys.
                ' Like the inputs, a blank box still produces its key, with an empty value.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNUMOUT1, TextBoxNUMOUT1.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNUMOUT2, TextBoxNUMOUT2.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNUMOUT3, TextBoxNUMOUT3.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNUMOUT4, TextBoxNUMOUT4.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNUMOUT5, TextBoxNUMOUT5.Text)

                ' These enable keys come from their own combo boxes. None of them depends on
                ' whether the matching NUMOUT text box is empty.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAbilitaNUMOUT2, encodeCmb(ComboBoxAbilitaNUMOUT2))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAbilitaNUMOUT3, encodeCmb(ComboBoxAbilitaNUMOUT3))

                INI_SCRIVI(tmpStrFileName, sezMain, KeyAbilitaNUMOUT4, encodeCmb(ComboBoxAbilitaNUMOUT4))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAbilitaNUMOUT5, encodeCmb(ComboBoxAbilitaNUMOUT5))

                ' The label texts from here to KeyTextBoxLabelSoglia are free text, written
                ' exactly as typed, including empty strings.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyTextBoxLabelOpen, TextBoxLabelOpen.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyTextBoxLabelClose, TextBoxLabelClose.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyTextBoxLabelEnable, TextBoxLabelEnable.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyTextBoxLabelDisable, TextBoxLabelDisable.Text)
                ' Only four IN label keys exist, which matches the four IN alarm channels saved
                ' further down, not the five NUMIN numbers above.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyTextBoxLabelIN1, TextBoxLabelIN1.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyTextBoxLabelIN2, TextBoxLabelIN2.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyTextBoxLabelIN3, TextBoxLabelIN3.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyTextBoxLabelIN4, TextBoxLabelIN4.Text)

                ' The controls are TextBoxLabelCount1 to 4, but the keys are KeyTextBoxLabelCOUNT1
                ' to 4; the TOT block below is the same. These are separate identifiers, so
                ' renaming one does not rename the other.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyTextBoxLabelCOUNT1, TextBoxLabelCount1.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyTextBoxLabelCOUNT2, TextBoxLabelCount2.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyTextBoxLabelCOUNT3, TextBoxLabelCount3.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyTextBoxLabelCOUNT4, TextBoxLabelCount4.Text)

                INI_SCRIVI(tmpStrFileName, sezMain, KeyTextBoxLabelTOT1, TextBoxLabelTot1.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyTextBoxLabelTOT2, TextBoxLabelTot2.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyTextBoxLabelTOT3, TextBoxLabelTot3.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyTextBoxLabelTOT4, TextBoxLabelTot4.Text)

                ' Only two OUT label keys are written. This matches the two KeyOutType keys and
                ' the two KeyTemporizzazione keys saved later in this method.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyTextBoxLabelOUT1, TextBoxLabelOUT1.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyTextBoxLabelOUT2, TextBoxLabelOUT2.Text)

                ' The Vrete label and the threshold label are single keys each, with no numbered
                ' variants.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyTextBoxLabelVrete, TextBoxLabelVrete.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyTextBoxLabelSoglia, TextBoxLabelSoglia.Text)


                ' Each alarm group writes all four channels whatever their enable setting. A
                ' disabled channel still keeps its type, delay and text in the file.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmEnableIN1, encodeCmb(ComboBoxAlarmEnableIN1))
                ' The IN alarm enable keys for channels 2 to 4 follow the same encodeCmb encoding
                ' as channel 1 just above.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmEnableIN2, encodeCmb(ComboBoxAlarmEnableIN2))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmEnableIN3, encodeCmb(ComboBoxAlarmEnableIN3))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmEnableIN4, encodeCmb(ComboBoxAlarmEnableIN4))

                ' The alarm type of each IN channel is saved through encodeCmb, one key per
                ' channel, even when that channel's enable key says it is off.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmIN1Type, encodeCmb(ComboBoxAlarmIN1Type))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmIN2Type, encodeCmb(ComboBoxAlarmIN2Type))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmIN3Type, encodeCmb(ComboBoxAlarmIN3Type))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmIN4Type, encodeCmb(ComboBoxAlarmIN4Type))

                ' NumericUpDown.Value is a Decimal and is passed straight to INI_SCRIVI. How it
                ' becomes text in the file, including any decimal separator, is decided inside
                ' that method, not here.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyDelayIN1, NumericUpDownDelayIN1.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyDelayIN2, NumericUpDownDelayIN2.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyDelayIN3, NumericUpDownDelayIN3.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyDelayIN4, NumericUpDownDelayIN4.Value)

                ' The alarm texts are raw strings, so a channel whose alarm is disabled can still
                ' carry text in the file.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmTextIN1, TextBoxAlarmTextIN1.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmTextIN2, TextBoxAlarmTextIN2.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmTextIN3, TextBoxAlarmTextIN3.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmTextIN4, TextBoxAlarmTextIN4.Text)



                ' These keys store the raw SelectedIndex rather than going through encodeCmb. The
                ' index is -1 when nothing is selected, and the order of the combo's items becomes
                ' part of the file format: reordering the list changes what an existing file
                ' means.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyPesaturaAbil1, comboPesatura1.SelectedIndex)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyPesaturaAbil2, comboPesatura2.SelectedIndex)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyPesaturaAbil3, comboPesatura3.SelectedIndex)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyPesaturaAbil4, comboPesatura4.SelectedIndex)

                ' Each pulse weight has a partner KeyDecimalePesoImpulso key, taken from
                ' numUpDownDecimal of the same counter. Reading a counter back therefore needs
                ' both keys.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyPesoImpulso1, NumericUpDownPesoImpulsoCount1.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyPesoImpulso2, NumericUpDownPesoImpulsoCount2.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyPesoImpulso3, NumericUpDownPesoImpulsoCount3.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyPesoImpulso4, NumericUpDownPesoImpulsoCount4.Value)

                ' The value's range comes only from the limits set on numUpDownDecimal; this
                ' method writes whatever the control holds.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyDecimalePesoImpulso1, numUpDownDecimal1.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyDecimalePesoImpulso2, numUpDownDecimal2.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyDecimalePesoImpulso3, numUpDownDecimal3.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyDecimalePesoImpulso4, numUpDownDecimal4.Value)

                ' The Vrete alarm is saved as one enable, one delay and one text, mirroring a
                ' single IN channel's enable, delay and text keys.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmEnableVrete, encodeCmb(ComboBoxAlarmEnableVrete))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyDelayVreteAlarm, NumericUpDownDelayVreteAlarm.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmVreteText, TextBoxAlarmVreteText.Text)


                ' The enable keys for the four counter alarms are encodeCmb values, written for
                ' every counter whatever its threshold or text.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmEnableCount1, encodeCmb(ComboBoxAlarmEnableCount1))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmEnableCount2, encodeCmb(ComboBoxAlarmEnableCount2))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmEnableCount3, encodeCmb(ComboBoxAlarmEnableCount3))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmEnableCount4, encodeCmb(ComboBoxAlarmEnableCount4))

                ' Count thresholds are written for all four counters even when their alarm is
                ' disabled.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmvalueCount1, NumericUpDownAlarmvalueCount1.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmvalueCount2, NumericUpDownAlarmvalueCount2.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmvalueCount3, NumericUpDownAlarmvalueCount3.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmvalueCount4, NumericUpDownAlarmvalueCount4.Value)

                ' The counter alarm texts are free text, one key per counter, written even when
                ' empty.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmTextCount1, TextBoxAlarmTextCount1.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmTextCount2, TextBoxAlarmTextCount2.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmTextCount3, TextBoxAlarmTextCount3.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmTextCount4, TextBoxAlarmTextCount4.Text)

                ' The TOT alarm group has the same layout as the counter group above: four
                ' enables, four Decimal thresholds, then four texts.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmEnableTot1, encodeCmb(ComboBoxAlarmEnableTot1))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmEnableTot2, encodeCmb(ComboBoxAlarmEnableTot2))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmEnableTot3, encodeCmb(ComboBoxAlarmEnableTot3))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmEnableTot4, encodeCmb(ComboBoxAlarmEnableTot4))

                ' The thresholds are Decimal values handed straight to INI_SCRIVI, like every
                ' NumericUpDown value in this method.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmValueTot1, NumericUpDownAlarmValueTot1.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmValueTot2, NumericUpDownAlarmValueTot2.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmValueTot3, NumericUpDownAlarmValueTot3.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmValueTot4, NumericUpDownAlarmValueTot4.Value)

                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmTextTot1, TextBoxAlarmTextTot1.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmTextTot2, TextBoxAlarmTextTot2.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmTextTot3, TextBoxAlarmTextTot3.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmTextTot4, TextBoxAlarmTextTot4.Text)

                ' Maximum and minimum temperature have separate enable keys, so the file can hold
                ' any combination of the two switched on or off.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmEnableTempMAX, encodeCmb(ComboBoxAlarmEnableTempMAX))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmEnableTempMIN, encodeCmb(ComboBoxAlarmEnableTempMIN))

                ' The limits are written as the controls hold them. Nothing here checks that the
                ' maximum lies above the minimum.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmValueTempMax, NumericUpDownAlarmValueTempMax.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAlarmValueTempMin, NumericUpDownAlarmValueTempMin.Value)

                ' The maximum and minimum alarm texts are free-text keys, independent of each
                ' other and of their enable keys.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyTextBoxAlarmTextTmax, TextBoxAlarmTextTmax.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyTextBoxAlarmTextTmin, TextBoxAlarmTextTmin.Text)
                ' A single hysteresis key serves both the maximum and the minimum temperature
                ' alarm.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyTempHyst, NumericUpDownTempHyst.Value)

                ' There are only two output types, matching the two OUT labels and the two
                ' KeyTemporizzazione values.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyOutType1, encodeCmb(ComboBoxOutType1))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyOutType2, encodeCmb(ComboBoxOutType2))

                INI_SCRIVI(tmpStrFileName, sezMain, KeyRedirezioneSMS, encodeCmb(ComboBoxRedirezioneSMS))
                ' KeyDurataSquillo is written again further down from the same
                ' NumericUpDownDurataSquillo. Both calls carry the same value, so a change to one
                ' line must be repeated on the other.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyDurataSquillo, NumericUpDownDurataSquillo.Value)

                ' Sixteen keys, KeyFast0 to KeyFast15, each taken from its own combo box.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyFast0, encodeCmb(ComboBoxFast0))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyFast1, encodeCmb(ComboBoxFast1))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyFast2, encodeCmb(ComboBoxFast2))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyFast3, encodeCmb(ComboBoxFast3))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyFast4, encodeCmb(ComboBoxFast4))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyFast5, encodeCmb(ComboBoxFast5))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyFast6, encodeCmb(ComboBoxFast6))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyFast7, encodeCmb(ComboBoxFast7))
                ' Key and combo box suffixes match one to one in this run. Swapping a digit would
                ' move a Fast setting into another slot without any error.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyFast8, encodeCmb(ComboBoxFast8))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyFast9, encodeCmb(ComboBoxFast9))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyFast10, encodeCmb(ComboBoxFast10))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyFast11, encodeCmb(ComboBoxFast11))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyFast12, encodeCmb(ComboBoxFast12))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyFast13, encodeCmb(ComboBoxFast13))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyFast14, encodeCmb(ComboBoxFast14))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyFast15, encodeCmb(ComboBoxFast15))

                ' The two timing values are Decimals from their own controls, paired by number
                ' with KeyOutType1 and KeyOutType2.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyTemporizzazione1, numUpDownTemporizzazioneOut1.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyTemporizzazione2, numUpDownTemporizzazioneOut2.Value)

                ' Stored as SelectedIndex like the pesatura keys, so the same -1 and item-order
                ' rule applies here and to KeyIncTempo below.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyIncAbil1, ComboBoxAbilitaIncrementoIN1.SelectedIndex)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyIncAbil2, ComboBoxAbilitaIncrementoIN2.SelectedIndex)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyIncAbil3, ComboBoxAbilitaIncrementoIN3.SelectedIndex)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyIncAbil4, ComboBoxAbilitaIncrementoIN4.SelectedIndex)

                ' The KeyIncVal keys take their values from the NumericUpDownSoglia controls, so
                ' key and control names share no stem. Searching by either name alone will not
                ' find both.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyIncVal1, NumericUpDownSoglia1.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyIncVal2, NumericUpDownSoglia2.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyIncVal3, NumericUpDownSoglia3.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyIncVal4, NumericUpDownSoglia4.Value)

                ' The KeyIncLabel keys are filled from the TextBoxAlarmIncr boxes, again under a
                ' different name stem, written as typed.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyIncLabel1, TextBoxAlarmIncr1.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyIncLabel2, TextBoxAlarmIncr2.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyIncLabel3, TextBoxAlarmIncr3.Text)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyIncLabel4, TextBoxAlarmIncr4.Text)

                INI_SCRIVI(tmpStrFileName, sezMain, KeyIncTempo1, ComboBoxTempoIncrementoIN1.SelectedIndex)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyIncTempo2, ComboBoxTempoIncrementoIN2.SelectedIndex)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyIncTempo3, ComboBoxTempoIncrementoIN3.SelectedIndex)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyIncTempo4, ComboBoxTempoIncrementoIN4.SelectedIndex)

                'ABILITAZIONE COMANDO COSTO ZERO
                INI_SCRIVI(tmpStrFileName, sezMain, KeyComandoCostoZeroEnable, encodeCmb(ComboBoxComandoCostoZeroEnable))

                'SCRITTURA comando di richiesta COSTO SIM
                INI_SCRIVI(tmpStrFileName, sezMain, KeyComandoCostoZero, encodeCmb(ComboBoxComandoCostoZero))

                'Durata Squillo
                INI_SCRIVI(tmpStrFileName, sezMain, KeyDurataSquillo, NumericUpDownDurataSquillo.Value)


                'SMS ACK dati
                INI_SCRIVI(tmpStrFileName, sezMain, KeySmsAckDati, encodeCmb(ComboBoxSmsAckDati))

                'SMS ACK voce
                INI_SCRIVI(tmpStrFileName, sezMain, KeySmsAckVoce, encodeCmb(ComboBoxSmsAckVoce))

                'RING ACK dati
                INI_SCRIVI(tmpStrFileName, sezMain, KeyRingAckDati, encodeCmb(ComboBoxRingAckDati))

                'RING ACK voce
                INI_SCRIVI(tmpStrFileName, sezMain, KeyRingAckVoce, encodeCmb(comboBoxRingAckVoce))

                ' Also a raw SelectedIndex, with the same -1 and item-order rule.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAbilitaRubrica, comboAbilRubrica.SelectedIndex)

                ' The date and time are six separate keys, each taken from its control as it
                ' stands. Nothing here checks that they form a real date, so day 31 with month 2
                ' is saved unchanged.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyAnno, NumUpDownYear.Value)
                ' Each of the six values is a Decimal taken straight from its NumericUpDown. Any
                ' limit on year, month, day, hour, minute or second comes only from that control's
                ' Minimum and Maximum.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyMese, NumUpDownMonth.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyGiorno, NumUpDownDay.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyOra, NumUpDownHour.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyMinuto, NumUpDownMinute.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeySecondi, NumUpDownSecond.Value)

                ' Check box states are written as Booleans, one key per box.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxInviaSMSIN1, CheckBoxInviaSMSIN1.Checked)
                ' The keys for channels 2 to 4 follow channel 1. Each box writes its own Boolean,
                ' with no link to that channel's enable key.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxInviaSMSIN2, CheckBoxInviaSMSIN2.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxInviaSMSIN3, CheckBoxInviaSMSIN3.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxInviaSMSIN4, CheckBoxInviaSMSIN4.Checked)

                ' The action flags sit beside the SMS flags, so each IN channel can store either,
                ' both or neither.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxEseguiAzioneIN1, CheckBoxEseguiAzioneIN1.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxEseguiAzioneIN2, CheckBoxEseguiAzioneIN2.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxEseguiAzioneIN3, CheckBoxEseguiAzioneIN3.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxEseguiAzioneIN4, CheckBoxEseguiAzioneIN4.Checked)

                ' With these commands every IN channel carries three keys: an SMS flag, an action
                ' flag and an encodeCmb command choice.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyComboBoxComandoIN1, encodeCmb(ComboBoxComandoIN1))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyComboBoxComandoIN2, encodeCmb(ComboBoxComandoIN2))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyComboBoxComandoIN3, encodeCmb(ComboBoxComandoIN3))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyComboBoxComandoIN4, encodeCmb(ComboBoxComandoIN4))

                ' The mains voltage alarm has a single channel, so it gets one SMS flag, one
                ' action flag and one command instead of four.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxInviaSMSVrete, CheckBoxInviaSMSVrete.Checked)
                ' The control is spelled CheckBoxEsegueAzioneVRete, and its command key on the
                ' next line is KeyComboBoxComandoBlackout rather than a Vrete name. Search for
                ' both spellings when changing this group.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxEsegueAzioneVRete, CheckBoxEsegueAzioneVRete.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyComboBoxComandoBlackout, encodeCmb(ComboBoxComandoBlackout))

                ' The counter alarm channels repeat the SMS flag, action flag and command triple,
                ' four counters each.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxSMSCount1, CheckBoxSMSCount1.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxSMSCount2, CheckBoxSMSCount2.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxSMSCount3, CheckBoxSMSCount3.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxSMSCount4, CheckBoxSMSCount4.Checked)

                ' The CheckBoxAzioneCount controls feed keys named KeyCheckBoxComandoCount.
                ' Control and key names differ, so each pair must be kept together by hand.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxComandoCount1, CheckBoxAzioneCount1.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxComandoCount2, CheckBoxAzioneCount2.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxComandoCount3, CheckBoxAzioneCount3.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxComandoCount4, CheckBoxAzioneCount4.Checked)

                INI_SCRIVI(tmpStrFileName, sezMain, KeyComboBoxComandoCount1, encodeCmb(ComboBoxComandoCount1))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyComboBoxComandoCount2, encodeCmb(ComboBoxComandoCount2))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyComboBoxComandoCount3, encodeCmb(ComboBoxComandoCount3))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyComboBoxComandoCount4, encodeCmb(ComboBoxComandoCount4))


                ' CheckBoxInviaSMSTOT feeds KeyCheckBoxSMSTot and, below, CheckBoxEseguiAzioneTOT
                ' feeds KeyCheckBoxComandoTot. This is the same name mismatch as in the counter
                ' group.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxSMSTot1, CheckBoxInviaSMSTOT1.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxSMSTot2, CheckBoxInviaSMSTOT2.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxSMSTot3, CheckBoxInviaSMSTOT3.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxSMSTot4, CheckBoxInviaSMSTOT4.Checked)

                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxComandoTot1, CheckBoxEseguiAzioneTOT1.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxComandoTot2, CheckBoxEseguiAzioneTOT2.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxComandoTot3, CheckBoxEseguiAzioneTOT3.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxComandoTot4, CheckBoxEseguiAzioneTOT4.Checked)

                INI_SCRIVI(tmpStrFileName, sezMain, KeyComboBoxComandoTot1, encodeCmb(ComboBoxComandoTot1))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyComboBoxComandoTot2, encodeCmb(ComboBoxComandoTot2))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyComboBoxComandoTot3, encodeCmb(ComboBoxComandoTot3))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyComboBoxComandoTot4, encodeCmb(ComboBoxComandoTot4))

                ' The maximum temperature alarm stores the same single triple as the Vrete alarm:
                ' an SMS flag, an action flag from CheckBoxAzioneTmax, and a command.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxInviaSMSTmax, CheckBoxInviaSMSTmax.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxComandoTmax, CheckBoxAzioneTmax.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyComboBoxComandoTmax, encodeCmb(ComboBoxComandoTmax))

                ' The minimum temperature alarm repeats that triple with its own controls and
                ' keys, independent of the maximum.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxInviaSMSTmin, CheckBoxInviaSMSTmin.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxComandoTmin, CheckBoxAzioneTmin.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyComboBoxComandoTmin, encodeCmb(ComboBoxComandoTmin))


                ' Every timer saves its interval, weekly and monthly fields whatever type it is
                ' set to. The file therefore holds every field for every timer.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyComboBoxAbilitaTimer1, encodeCmb(ComboBoxAbilitaTimer1))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyComboBoxAbilitaTimer2, encodeCmb(ComboBoxAbilitaTimer2))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyComboBoxAbilitaTimer3, encodeCmb(ComboBoxAbilitaTimer3))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyComboBoxAbilitaTimer4, encodeCmb(ComboBoxAbilitaTimer4))

                ' The timer type is saved through encodeCmb. Since every field below is written
                ' anyway, the type is the only key that says which fields apply.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyComboBoxTipoTimer1, encodeCmb(ComboBoxTipoTimer1))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyComboBoxTipoTimer2, encodeCmb(ComboBoxTipoTimer2))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyComboBoxTipoTimer3, encodeCmb(ComboBoxTipoTimer3))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyComboBoxTipoTimer4, encodeCmb(ComboBoxTipoTimer4))

                ' Each timer's command is an encodeCmb value, written even when that timer's
                ' enable key says it is off.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyComboBoxComandoTimer1, encodeCmb(ComboBoxComandoTimer1))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyComboBoxComandoTimer2, encodeCmb(ComboBoxComandoTimer2))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyComboBoxComandoTimer3, encodeCmb(ComboBoxComandoTimer3))
                INI_SCRIVI(tmpStrFileName, sezMain, KeyComboBoxComandoTimer4, encodeCmb(ComboBoxComandoTimer4))


                ' The interval in minutes for each timer is a Decimal from its NumericUpDown,
                ' within whatever limits that control sets.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNumericUpDownTimerMinuti1, NumericUpDownTimerMinuti1.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNumericUpDownTimerMinuti2, NumericUpDownTimerMinuti2.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNumericUpDownTimerMinuti3, NumericUpDownTimerMinuti3.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNumericUpDownTimerMinuti4, NumericUpDownTimerMinuti4.Value)

                ' Day selection uses one Boolean key per day check box and per timer: seven days
                ' times four timers gives 28 keys.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxLunTimer1, CheckBoxLunTimer1.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxLunTimer2, CheckBoxLunTimer2.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxLunTimer3, CheckBoxLunTimer3.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxLunTimer4, CheckBoxLunTimer4.Checked)

                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxMarTimer1, CheckBoxMarTimer1.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxMarTimer2, CheckBoxMarTimer2.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxMarTimer3, CheckBoxMarTimer3.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxMarTimer4, CheckBoxMarTimer4.Checked)

                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxMerTimer1, CheckBoxMerTimer1.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxMerTimer2, CheckBoxMerTimer2.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxMerTimer3, CheckBoxMerTimer3.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxMerTimer4, CheckBoxMerTimer4.Checked)

                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxGioTimer1, CheckBoxGioTimer1.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxGioTimer2, CheckBoxGioTimer2.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxGioTimer3, CheckBoxGioTimer3.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxGioTimer4, CheckBoxGioTimer4.Checked)

                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxVenTimer1, CheckBoxVenTimer1.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxVenTimer2, CheckBoxVenTimer2.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxVenTimer3, CheckBoxVenTimer3.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxVenTimer4, CheckBoxVenTimer4.Checked)

                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxSabTimer1, CheckBoxSabTimer1.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxSabTimer2, CheckBoxSabTimer2.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxSabTimer3, CheckBoxSabTimer3.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxSabTimer4, CheckBoxSabTimer4.Checked)

                ' Sunday closes the seven day groups. Each group is ordered timer 1 to 4, so the
                ' 28 day keys run day by day, not timer by timer.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxDomTimer1, CheckBoxDomTimer1.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxDomTimer2, CheckBoxDomTimer2.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxDomTimer3, CheckBoxDomTimer3.Checked)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyCheckBoxDomTimer4, CheckBoxDomTimer4.Checked)

                ' The weekly hour and minute are separate keys per timer. The monthly timer below
                ' adds a day-of-month key alongside its own hour and minute.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNumericUpDownOreTimerSettimanale1, NumericUpDownOreTimerSettimanale1.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNumericUpDownOreTimerSettimanale2, NumericUpDownOreTimerSettimanale2.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNumericUpDownOreTimerSettimanale3, NumericUpDownOreTimerSettimanale3.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNumericUpDownOreTimerSettimanale4, NumericUpDownOreTimerSettimanale4.Value)

                INI_SCRIVI(tmpStrFileName, sezMain, KeyNumericUpDownMinutiTimerSettimanale1, NumericUpDownMinutiTimerSettimanale1.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNumericUpDownMinutiTimerSettimanale2, NumericUpDownMinutiTimerSettimanale2.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNumericUpDownMinutiTimerSettimanale3, NumericUpDownMinutiTimerSettimanale3.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNumericUpDownMinutiTimerSettimanale4, NumericUpDownMinutiTimerSettimanale4.Value)

                ' The day of month is saved as the control holds it. Nothing here compares it with
                ' the length of any month.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNumericUpDownGiornoTimerMensile1, NumericUpDownGiornoTimerMensile1.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNumericUpDownGiornoTimerMensile2, NumericUpDownGiornoTimerMensile2.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNumericUpDownGiornoTimerMensile3, NumericUpDownGiornoTimerMensile3.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNumericUpDownGiornoTimerMensile4, NumericUpDownGiornoTimerMensile4.Value)

                ' The monthly hour and minute have their own keys, separate from the weekly hour
                ' and minute above, so one timer can store different times for each.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNumericUpDownOreTimerMensile1, NumericUpDownOreTimerMensile1.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNumericUpDownOreTimerMensile2, NumericUpDownOreTimerMensile2.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNumericUpDownOreTimerMensile3, NumericUpDownOreTimerMensile3.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNumericUpDownOreTimerMensile4, NumericUpDownOreTimerMensile4.Value)

                INI_SCRIVI(tmpStrFileName, sezMain, KeyNumericUpDownMinutiTimerMensile1, NumericUpDownMinutiTimerMensile1.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNumericUpDownMinutiTimerMensile2, NumericUpDownMinutiTimerMensile2.Value)
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNumericUpDownMinutiTimerMensile3, NumericUpDownMinutiTimerMensile3.Value)
                ' This is the final key. After it the method ends with no confirmation message, so
                ' a successful save gives the user no visible signal.
                INI_SCRIVI(tmpStrFileName, sezMain, KeyNumericUpDownMinutiTimerMensile4, NumericUpDownMinutiTimerMensile4.Value)

            End If
        Catch ex As Exception
            ' Keys written before the failure stay in the file, and any previous file at that path
            ' was already deleted. A failure part-way through therefore leaves a file holding only
            ' the keys written up to that call. If Delete or Create fails, no key is written at
            ' all.
            visualizzaMsgErrore(My.Resources.ErrSaveFile, ex)
        End Try

    End Sub


End Class
