Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

#Region "Metodi privati"

    ''' <summary>
    ''' Fills every wizard control from the default settings file for the current Tipo_applicazione.
    ''' All reads run one after another in a single Try, so the first bad value stops every read
    ''' below it. Controls above that point keep the values just read, and controls below it keep
    ''' whatever they held before. Nothing is written back to the file.
    ''' </summary>
    Private Sub loadCfgDefFromFile()
        ' Declared without an initial value, but every branch of the If chain below, the Else
        ' included, assigns it. It therefore always holds a path before the first INI_LEGGI call.
        ' Being local, it is chosen again from the current Tipo_applicazione on each call of the
        ' Sub.
        Dim file As String

        ' The file choice and all the reads share this one handler. Moving a line changes which
        ' controls are already filled when a later read fails.
        Try
            ' scegli il file ini della configurazione di default
            If Tipo_applicazione = Applicazione.AVANZATA Then
                ' Each listed application maps to exactly one file. The chain is tested top-down
                ' and the first match wins.
                file = default_ini_avanzata

            ElseIf Tipo_applicazione = Applicazione.ANTIFURTO Then
                ' Each ElseIf reads Tipo_applicazione again and compares it with a single enum
                ' member. No two branches test the same member, so reordering the chain changes
                ' only how many comparisons run before a match, not which file is picked.
                file = default_ini_antifurto

            ElseIf Tipo_applicazione = Applicazione.BLACKOUT Then
                ' The choice depends only on Tipo_applicazione as it stands when this Sub runs.
                ' Changing the application type afterwards does not refresh the controls until the
                ' Sub is called again.
                file = default_ini_blackout

            ElseIf Tipo_applicazione = Applicazione.CALDAIE Then
                file = default_ini_boiler

            ElseIf Tipo_applicazione = Applicazione.CANCELLI Then
                file = default_ini_gate

            ElseIf Tipo_applicazione = Applicazione.SOLARE Then
                file = default_ini_solare

            ElseIf Tipo_applicazione = Applicazione.TIMER Then
                ' TIMER is the last type with a branch of its own. Any value that gets past this
                ' test falls into the Else below.
                file = default_ini_timers

            Else
                ' Every value not matched above lands here, not only the vending one. A new
                ' Applicazione member added without its own branch therefore loads the vending
                ' defaults without any error.
                file = default_ini_vending
            End If

            ' file della configurazione di default 
            decodeCmb(ComboBoxTipoSIM, clsINI.INI_LEGGI(file, sezMain, KeyTipoSIM, ""))
            ' Combos in this first block get the raw string from the file through decodeCmb. The
            ' combos set later through SelectedIndex convert the string with CInt first. Their
            ' keys must therefore hold numbers, while these keys are passed on as text.
            decodeCmb(ComboBoxOperatore, clsINI.INI_LEGGI(file, sezMain, KeyOperatore, ""))
            ' Every read uses the same file and the single section sezMain. All default keys for
            ' one application therefore live in one section, and each field costs a separate
            ' INI_LEGGI call.
            decodeCmb(ComboBoxPin, clsINI.INI_LEGGI(file, sezMain, KeyPin, ""))
            ' Text fields take the string exactly as read. A missing key yields the "" default,
            ' which empties the box and raises no error, unlike the numeric, index and boolean
            ' fields further down.
            TextBoxPinCode.Text = clsINI.INI_LEGGI(file, sezMain, KeyPinCode, "")
            ' The credit field is stored and loaded as plain text. Nothing here checks its format.
            TextBoxNRCredito.Text = clsINI.INI_LEGGI(file, sezMain, KeyNRCredito, "")
            decodeCmb(ComboBoxCreditMode, clsINI.INI_LEGGI(file, sezMain, KeyCreditMode, ""))
            TextBoxSMSCreditText.Text = clsINI.INI_LEGGI(file, sezMain, KeySMSCreditText, "")
            TextBoxNRCentroServizi.Text = clsINI.INI_LEGGI(file, sezMain, KeyNRCentroServizi, "")
            decodeCmb(ComboBoxNazioneSim, clsINI.INI_LEGGI(file, sezMain, KeyNazioneSim, ""))
            ' Enable combos exist only for inputs 2 to 5. Input 1 has no enable key in this list,
            ' and its number in TextBoxNUMIN1 is loaded with no condition just below.
            decodeCmb(ComboBoxAbilitaNUMIN2, clsINI.INI_LEGGI(file, sezMain, KeyAbilitaNUMIN2, ""))
            decodeCmb(ComboBoxAbilitaNUMIN3, clsINI.INI_LEGGI(file, sezMain, KeyAbilitaNUMIN3, ""))
            decodeCmb(ComboBoxAbilitaNUMIN4, clsINI.INI_LEGGI(file, sezMain, KeyAbilitaNUMIN4, ""))
            decodeCmb(ComboBoxAbilitaNUMIN5, clsINI.INI_LEGGI(file, sezMain, KeyAbilitaNUMIN5, ""))
            ' All five input numbers are loaded whatever their enable combos were set to. An entry
            ' whose combo was decoded from a disabling value still shows the number from the file.
            TextBoxNUMIN1.Text = clsINI.INI_LEGGI(file, sezMain, KeyNUMIN1, "")
            TextBoxNUMIN2.Text = clsINI.INI_LEGGI(file, sezMain, KeyNUMIN2, "")
            TextBoxNUMIN3.Text = clsINI.INI_LEGGI(file, sezMain, KeyNUMIN3, "")
            TextBoxNUMIN4.Text = clsINI.INI_LEGGI(file, sezMain, KeyNUMIN4, "")
            TextBoxNUMIN5.Text = clsINI.INI_LEGGI(file, sezMain, KeyNUMIN5, "")
            ' The outputs use the same layout as the inputs: enable keys only for 2 to 5, and
            ' numbers for 1 to 5.
            decodeCmb(ComboBoxAbilitaNUMOUT2, clsINI.INI_LEGGI(file, sezMain, KeyAbilitaNUMOUT2, ""))
            decodeCmb(ComboBoxAbilitaNUMOUT3, clsINI.INI_LEGGI(file, sezMain, KeyAbilitaNUMOUT3, ""))
            decodeCmb(ComboBoxAbilitaNUMOUT4, clsINI.INI_LEGGI(file, sezMain, KeyAbilitaNUMOUT4, ""))
            decodeCmb(ComboBoxAbilitaNUMOUT5, clsINI.INI_LEGGI(file, sezMain, KeyAbilitaNUMOUT5, ""))
            TextBoxNUMOUT1.Text = clsINI.INI_LEGGI(file, sezMain, KeyNUMOUT1, "")
            TextBoxNUMOUT2.Text = clsINI.INI_LEGGI(file, sezMain, KeyNUMOUT2, "")
            TextBoxNUMOUT3.Text = clsINI.INI_LEGGI(file, sezMain, KeyNUMOUT3, "")
            TextBoxNUMOUT4.Text = clsINI.INI_LEGGI(file, sezMain, KeyNUMOUT4, "")
            TextBoxNUMOUT5.Text = clsINI.INI_LEGGI(file, sezMain, KeyNUMOUT5, "")
            ' From here down to TextBoxLabelSoglia every key is a free text label. Like the other
            ' text boxes, any string is accepted, and a missing key blanks the label without
            ' stopping the load.
            TextBoxLabelOpen.Text = clsINI.INI_LEGGI(file, sezMain, KeyTextBoxLabelOpen, "")
            TextBoxLabelClose.Text = clsINI.INI_LEGGI(file, sezMain, KeyTextBoxLabelClose, "")
            TextBoxLabelEnable.Text = clsINI.INI_LEGGI(file, sezMain, KeyTextBoxLabelEnable, "")
            TextBoxLabelDisable.Text = clsINI.INI_LEGGI(file, sezMain, KeyTextBoxLabelDisable, "")
            TextBoxLabelIN1.Text = clsINI.INI_LEGGI(file, sezMain, KeyTextBoxLabelIN1, "")
            TextBoxLabelIN2.Text = clsINI.INI_LEGGI(file, sezMain, KeyTextBoxLabelIN2, "")
            TextBoxLabelIN3.Text = clsINI.INI_LEGGI(file, sezMain, KeyTextBoxLabelIN3, "")
            TextBoxLabelIN4.Text = clsINI.INI_LEGGI(file, sezMain, KeyTextBoxLabelIN4, "")
            ' Counter and total labels come in sets of four numbered 1 to 4. The same numbering is
            ' used by the delay, weighting, pulse and alarm controls loaded further down, and only
            ' the digit in the names ties them together.
            TextBoxLabelCount1.Text = clsINI.INI_LEGGI(file, sezMain, KeyTextBoxLabelCOUNT1, "")
            TextBoxLabelCount2.Text = clsINI.INI_LEGGI(file, sezMain, KeyTextBoxLabelCOUNT2, "")
            TextBoxLabelCount3.Text = clsINI.INI_LEGGI(file, sezMain, KeyTextBoxLabelCOUNT3, "")
            TextBoxLabelCount4.Text = clsINI.INI_LEGGI(file, sezMain, KeyTextBoxLabelCOUNT4, "")
            TextBoxLabelTot1.Text = clsINI.INI_LEGGI(file, sezMain, KeyTextBoxLabelTOT1, "")
            TextBoxLabelTot2.Text = clsINI.INI_LEGGI(file, sezMain, KeyTextBoxLabelTOT2, "")
            TextBoxLabelTot3.Text = clsINI.INI_LEGGI(file, sezMain, KeyTextBoxLabelTOT3, "")
            TextBoxLabelTot4.Text = clsINI.INI_LEGGI(file, sezMain, KeyTextBoxLabelTOT4, "")
            ' Only two output labels are read here, against the five output numbers above.
            TextBoxLabelOUT1.Text = clsINI.INI_LEGGI(file, sezMain, KeyTextBoxLabelOUT1, "")
            TextBoxLabelOUT2.Text = clsINI.INI_LEGGI(file, sezMain, KeyTextBoxLabelOUT2, "")
            TextBoxLabelVrete.Text = clsINI.INI_LEGGI(file, sezMain, KeyTextBoxLabelVrete, "")
            TextBoxLabelSoglia.Text = clsINI.INI_LEGGI(file, sezMain, KeyTextBoxLabelSoglia, "")
            decodeCmb(ComboBoxAbilitaNUMOUT2, clsINI.INI_LEGGI(file, sezMain, KeyAbilitaNUMOUT2, ""))
            decodeCmb(ComboBoxAbilitaNUMOUT3, clsINI.INI_LEGGI(file, sezMain, KeyAbilitaNUMOUT3, ""))
            decodeCmb(ComboBoxAbilitaNUMOUT4, clsINI.INI_LEGGI(file, sezMain, KeyAbilitaNUMOUT4, ""))
            decodeCmb(ComboBoxAbilitaNUMOUT5, clsINI.INI_LEGGI(file, sezMain, KeyAbilitaNUMOUT5, ""))
            ' Each input has an alarm enable and an alarm type. They are read as two groups of
            ' four rather than one input at a time.
            decodeCmb(ComboBoxAlarmEnableIN1, clsINI.INI_LEGGI(file, sezMain, KeyAlarmEnableIN1, ""))
            decodeCmb(ComboBoxAlarmEnableIN2, clsINI.INI_LEGGI(file, sezMain, KeyAlarmEnableIN2, ""))
            decodeCmb(ComboBoxAlarmEnableIN3, clsINI.INI_LEGGI(file, sezMain, KeyAlarmEnableIN3, ""))
            decodeCmb(ComboBoxAlarmEnableIN4, clsINI.INI_LEGGI(file, sezMain, KeyAlarmEnableIN4, ""))
            decodeCmb(ComboBoxAlarmIN1Type, clsINI.INI_LEGGI(file, sezMain, KeyAlarmIN1Type, ""))
            decodeCmb(ComboBoxAlarmIN2Type, clsINI.INI_LEGGI(file, sezMain, KeyAlarmIN2Type, ""))
            decodeCmb(ComboBoxAlarmIN3Type, clsINI.INI_LEGGI(file, sezMain, KeyAlarmIN3Type, ""))
            ' This is the last decodeCmb before the first numeric conversion. If every read above
            ' succeeded, a file that lacks the next numeric key still leaves all fields up to here
            ' loaded.
            decodeCmb(ComboBoxAlarmIN4Type, clsINI.INI_LEGGI(file, sezMain, KeyAlarmIN4Type, ""))
            ' From here on every numeric key must be present. CDec of the "" default throws
            ' InvalidCastException, which skips all remaining fields. CDec parses with the current
            ' culture, so the decimal separator in the file must match the machine's locale. For
            ' example, "1.5" is not read as one and a half under a locale that uses a comma for
            ' decimals. The NumericUpDown Value setter also throws ArgumentOutOfRangeException
            ' when the number lies outside the control's Minimum..Maximum, so file values must fit
            ' the ranges set on each control.
            NumericUpDownDelayIN1.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyDelayIN1, ""))
            ' The Value setter raises ValueChanged only when the new number differs from the
            ' current one. Any handler on these controls therefore runs partway through this load
            ' and sees later fields still holding their old values.
            NumericUpDownDelayIN2.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyDelayIN2, ""))
            NumericUpDownDelayIN3.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyDelayIN3, ""))
            NumericUpDownDelayIN4.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyDelayIN4, ""))
            ' The input alarm texts sit between the delays and the weighting combos. A missing
            ' text key blanks the message, but the index read that follows still needs its own
            ' key.
            TextBoxAlarmTextIN1.Text = clsINI.INI_LEGGI(file, sezMain, KeyAlarmTextIN1, "")
            TextBoxAlarmTextIN2.Text = clsINI.INI_LEGGI(file, sezMain, KeyAlarmTextIN2, "")
            TextBoxAlarmTextIN3.Text = clsINI.INI_LEGGI(file, sezMain, KeyAlarmTextIN3, "")
            TextBoxAlarmTextIN4.Text = clsINI.INI_LEGGI(file, sezMain, KeyAlarmTextIN4, "")
            ' The file holds the raw SelectedIndex, not an item text. The number must be a whole
            ' index from -1 (no selection) to Items.Count - 1, otherwise the setter throws and the
            ' fields below stay unfilled. Because the index is stored, reordering the items of
            ' these combos changes what every default file selects.
            comboPesatura1.SelectedIndex = CInt(clsINI.INI_LEGGI(file, sezMain, KeyPesaturaAbil1, ""))
            ' For example, on a combo with two items a stored 1 selects the second item and a
            ' stored 2 throws. Text that is not a number fails earlier, in CInt, with
            ' InvalidCastException. A changed index also raises SelectedIndexChanged during the
            ' load.
            comboPesatura2.SelectedIndex = CInt(clsINI.INI_LEGGI(file, sezMain, KeyPesaturaAbil2, ""))
            comboPesatura3.SelectedIndex = CInt(clsINI.INI_LEGGI(file, sezMain, KeyPesaturaAbil3, ""))
            comboPesatura4.SelectedIndex = CInt(clsINI.INI_LEGGI(file, sezMain, KeyPesaturaAbil4, ""))
            ' In both groups of four, each counter's decimal setting is assigned before its pulse
            ' weight. A handler that reacts to a decimal change therefore sees the pulse weight
            ' still at its previous value.
            numUpDownDecimal1.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyDecimalePesoImpulso1, ""))
            numUpDownDecimal2.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyDecimalePesoImpulso2, ""))
            numUpDownDecimal3.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyDecimalePesoImpulso3, ""))
            numUpDownDecimal4.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyDecimalePesoImpulso4, ""))
            ' Pulse weights take whatever number the file gives. The Value setter checks it only
            ' against Minimum and Maximum, so the number of digits written in the file does not by
            ' itself cause a failure.
            NumericUpDownPesoImpulsoCount1.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyPesoImpulso1, ""))
            NumericUpDownPesoImpulsoCount2.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyPesoImpulso2, ""))
            NumericUpDownPesoImpulsoCount3.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyPesoImpulso3, ""))
            NumericUpDownPesoImpulsoCount4.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyPesoImpulso4, ""))
            ' The Vrete alarm has one enable, one delay and one text, read in that order. Unlike
            ' the four inputs, it has no type combo.
            decodeCmb(ComboBoxAlarmEnableVrete, clsINI.INI_LEGGI(file, sezMain, KeyAlarmEnableVrete, ""))
            NumericUpDownDelayVreteAlarm.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyDelayVreteAlarm, ""))
            TextBoxAlarmVreteText.Text = clsINI.INI_LEGGI(file, sezMain, KeyAlarmVreteText, "")
            ' Counter alarms are loaded one field kind at a time: four enables, then four alarm
            ' values, then four texts.
            decodeCmb(ComboBoxAlarmEnableCount1, clsINI.INI_LEGGI(file, sezMain, KeyAlarmEnableCount1, ""))
            decodeCmb(ComboBoxAlarmEnableCount2, clsINI.INI_LEGGI(file, sezMain, KeyAlarmEnableCount2, ""))
            decodeCmb(ComboBoxAlarmEnableCount3, clsINI.INI_LEGGI(file, sezMain, KeyAlarmEnableCount3, ""))
            decodeCmb(ComboBoxAlarmEnableCount4, clsINI.INI_LEGGI(file, sezMain, KeyAlarmEnableCount4, ""))
            ' An alarm value outside its control's range stops the load here. The four counter
            ' enables above have already changed, while the counter texts below and everything
            ' after them keep their previous contents.
            NumericUpDownAlarmvalueCount1.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyAlarmvalueCount1, ""))
            NumericUpDownAlarmvalueCount2.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyAlarmvalueCount2, ""))
            NumericUpDownAlarmvalueCount3.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyAlarmvalueCount3, ""))
            NumericUpDownAlarmvalueCount4.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyAlarmvalueCount4, ""))
            TextBoxAlarmTextCount1.Text = clsINI.INI_LEGGI(file, sezMain, KeyAlarmTextCount1, "")
            TextBoxAlarmTextCount2.Text = clsINI.INI_LEGGI(file, sezMain, KeyAlarmTextCount2, "")
            TextBoxAlarmTextCount3.Text = clsINI.INI_LEGGI(file, sezMain, KeyAlarmTextCount3, "")
            TextBoxAlarmTextCount4.Text = clsINI.INI_LEGGI(file, sezMain, KeyAlarmTextCount4, "")
            ' The totals repeat the counter layout exactly: four enables, four values, four texts.
            decodeCmb(ComboBoxAlarmEnableTot1, clsINI.INI_LEGGI(file, sezMain, KeyAlarmEnableTot1, ""))
            decodeCmb(ComboBoxAlarmEnableTot2, clsINI.INI_LEGGI(file, sezMain, KeyAlarmEnableTot2, ""))
            decodeCmb(ComboBoxAlarmEnableTot3, clsINI.INI_LEGGI(file, sezMain, KeyAlarmEnableTot3, ""))
            decodeCmb(ComboBoxAlarmEnableTot4, clsINI.INI_LEGGI(file, sezMain, KeyAlarmEnableTot4, ""))
            NumericUpDownAlarmValueTot1.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyAlarmValueTot1, ""))
            NumericUpDownAlarmValueTot2.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyAlarmValueTot2, ""))
            NumericUpDownAlarmValueTot3.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyAlarmValueTot3, ""))
            NumericUpDownAlarmValueTot4.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyAlarmValueTot4, ""))
            TextBoxAlarmTextTot1.Text = clsINI.INI_LEGGI(file, sezMain, KeyAlarmTextTot1, "")
            TextBoxAlarmTextTot2.Text = clsINI.INI_LEGGI(file, sezMain, KeyAlarmTextTot2, "")
            TextBoxAlarmTextTot3.Text = clsINI.INI_LEGGI(file, sezMain, KeyAlarmTextTot3, "")
            TextBoxAlarmTextTot4.Text = clsINI.INI_LEGGI(file, sezMain, KeyAlarmTextTot4, "")
            ' The temperature alarms differ from the numbered groups. There is one enable each for
            ' maximum and minimum, and both are read before the two values.
            decodeCmb(ComboBoxAlarmEnableTempMAX, clsINI.INI_LEGGI(file, sezMain, KeyAlarmEnableTempMAX, ""))
            decodeCmb(ComboBoxAlarmEnableTempMIN, clsINI.INI_LEGGI(file, sezMain, KeyAlarmEnableTempMIN, ""))
            ' Maximum and minimum temperatures are loaded independently. Nothing here checks that
            ' the maximum is above the minimum or that the hysteresis fits between them.
            NumericUpDownAlarmValueTempMax.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyAlarmValueTempMax, ""))
            NumericUpDownAlarmValueTempMin.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyAlarmValueTempMin, ""))
            TextBoxAlarmTextTmax.Text = clsINI.INI_LEGGI(file, sezMain, KeyTextBoxAlarmTextTmax, "")
            TextBoxAlarmTextTmin.Text = clsINI.INI_LEGGI(file, sezMain, KeyTextBoxAlarmTextTmin, "")
            ' The hysteresis is read after both temperature texts. An invalid hysteresis therefore
            ' still leaves the temperature values and texts loaded.
            NumericUpDownTempHyst.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyTempHyst, ""))
            ' There are two output types, matching the two output labels read above and the two
            ' output timings read below.
            decodeCmb(ComboBoxOutType1, clsINI.INI_LEGGI(file, sezMain, KeyOutType1, ""))
            decodeCmb(ComboBoxOutType2, clsINI.INI_LEGGI(file, sezMain, KeyOutType2, ""))
            decodeCmb(ComboBoxRedirezioneSMS, clsINI.INI_LEGGI(file, sezMain, KeyRedirezioneSMS, ""))
            ' Sixteen combos numbered 0 to 15 each have their own key. Adding another one needs
            ' its control, its key identifier and its own line here, because nothing loops over
            ' them.
            decodeCmb(ComboBoxFast0, clsINI.INI_LEGGI(file, sezMain, KeyFast0, ""))
            decodeCmb(ComboBoxFast1, clsINI.INI_LEGGI(file, sezMain, KeyFast1, ""))
            decodeCmb(ComboBoxFast2, clsINI.INI_LEGGI(file, sezMain, KeyFast2, ""))
            decodeCmb(ComboBoxFast3, clsINI.INI_LEGGI(file, sezMain, KeyFast3, ""))
            decodeCmb(ComboBoxFast4, clsINI.INI_LEGGI(file, sezMain, KeyFast4, ""))
            decodeCmb(ComboBoxFast5, clsINI.INI_LEGGI(file, sezMain, KeyFast5, ""))
            decodeCmb(ComboBoxFast6, clsINI.INI_LEGGI(file, sezMain, KeyFast6, ""))
            decodeCmb(ComboBoxFast7, clsINI.INI_LEGGI(file, sezMain, KeyFast7, ""))
            decodeCmb(ComboBoxFast8, clsINI.INI_LEGGI(file, sezMain, KeyFast8, ""))
            decodeCmb(ComboBoxFast9, clsINI.INI_LEGGI(file, sezMain, KeyFast9, ""))
            decodeCmb(ComboBoxFast10, clsINI.INI_LEGGI(file, sezMain, KeyFast10, ""))
            decodeCmb(ComboBoxFast11, clsINI.INI_LEGGI(file, sezMain, KeyFast11, ""))
            decodeCmb(ComboBoxFast12, clsINI.INI_LEGGI(file, sezMain, KeyFast12, ""))
            decodeCmb(ComboBoxFast13, clsINI.INI_LEGGI(file, sezMain, KeyFast13, ""))
            decodeCmb(ComboBoxFast14, clsINI.INI_LEGGI(file, sezMain, KeyFast14, ""))
            decodeCmb(ComboBoxFast15, clsINI.INI_LEGGI(file, sezMain, KeyFast15, ""))
            ' Only outputs 1 and 2 have a timing value, in line with the two output types above.
            numUpDownTemporizzazioneOut1.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyTemporizzazione1, ""))
            numUpDownTemporizzazioneOut2.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyTemporizzazione2, ""))
            ' The same rule as for the weighting combos applies: each value is a direct index into
            ' the item list and must be within -1..Items.Count - 1.
            ComboBoxAbilitaIncrementoIN1.SelectedIndex = CInt(clsINI.INI_LEGGI(file, sezMain, KeyIncAbil1, ""))
            ' These combos share one fixed order across the four inputs. An index stored for IN1
            ' has the same meaning for IN2 only while their item lists are identical.
            ComboBoxAbilitaIncrementoIN2.SelectedIndex = CInt(clsINI.INI_LEGGI(file, sezMain, KeyIncAbil2, ""))
            ComboBoxAbilitaIncrementoIN3.SelectedIndex = CInt(clsINI.INI_LEGGI(file, sezMain, KeyIncAbil3, ""))
            ComboBoxAbilitaIncrementoIN4.SelectedIndex = CInt(clsINI.INI_LEGGI(file, sezMain, KeyIncAbil4, ""))
            ' Each threshold is loaded whatever index its enable combo has just received. The two
            ' are not cross-checked.
            NumericUpDownSoglia1.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyIncVal1, ""))
            NumericUpDownSoglia2.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyIncVal2, ""))
            NumericUpDownSoglia3.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyIncVal3, ""))
            NumericUpDownSoglia4.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyIncVal4, ""))
            ' The increment alarm texts are plain text and follow the same rules as the other text
            ' boxes. A missing key blanks the text and the load continues.
            TextBoxAlarmIncr1.Text = clsINI.INI_LEGGI(file, sezMain, KeyIncLabel1, "")
            TextBoxAlarmIncr2.Text = clsINI.INI_LEGGI(file, sezMain, KeyIncLabel2, "")
            TextBoxAlarmIncr3.Text = clsINI.INI_LEGGI(file, sezMain, KeyIncLabel3, "")
            TextBoxAlarmIncr4.Text = clsINI.INI_LEGGI(file, sezMain, KeyIncLabel4, "")
            ' These are also raw indexes. Their meaning depends on the order of the items in each
            ' time combo.
            ComboBoxTempoIncrementoIN1.SelectedIndex = CInt(clsINI.INI_LEGGI(file, sezMain, KeyIncTempo1, ""))
            ComboBoxTempoIncrementoIN2.SelectedIndex = CInt(clsINI.INI_LEGGI(file, sezMain, KeyIncTempo2, ""))
            ComboBoxTempoIncrementoIN3.SelectedIndex = CInt(clsINI.INI_LEGGI(file, sezMain, KeyIncTempo3, ""))
            ComboBoxTempoIncrementoIN4.SelectedIndex = CInt(clsINI.INI_LEGGI(file, sezMain, KeyIncTempo4, ""))
            ' The zero-cost command is an enable and command pair, loaded in that order like the
            ' other enable and value pairs.
            decodeCmb(ComboBoxComandoCostoZeroEnable, clsINI.INI_LEGGI(file, sezMain, KeyComandoCostoZeroEnable, ""))
            decodeCmb(ComboBoxComandoCostoZero, clsINI.INI_LEGGI(file, sezMain, KeyComandoCostoZero, ""))
            ' Acknowledgement settings are split into data and voice combos for SMS and for ring.
            ' The ring duration two lines below is a NumericUpDown and follows the range rule.
            decodeCmb(ComboBoxSmsAckDati, clsINI.INI_LEGGI(file, sezMain, KeySmsAckDati, ""))
            decodeCmb(ComboBoxSmsAckVoce, clsINI.INI_LEGGI(file, sezMain, KeySmsAckVoce, ""))
            decodeCmb(ComboBoxRingAckDati, clsINI.INI_LEGGI(file, sezMain, KeyRingAckDati, ""))
            decodeCmb(comboBoxRingAckVoce, clsINI.INI_LEGGI(file, sezMain, KeyRingAckVoce, ""))
            NumericUpDownDurataSquillo.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyDurataSquillo, ""))
            ' comboAbilRubrica is set by raw index like the weighting combos, so its key must hold
            ' a whole number within the combo's item range.
            comboAbilRubrica.SelectedIndex = CInt(clsINI.INI_LEGGI(file, sezMain, KeyAbilitaRubrica, ""))
            ' Date and time parts are set one by one with no check that together they form a real
            ' date. For example, day 31 with month 2 is accepted as long as each number fits its
            ' own control's range.
            NumUpDownYear.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyAnno, ""))
            ' Month, day, hour, minute and second are assigned after the year, in that order. A
            ' ValueChanged handler on any part sees the parts after it still at their old values.
            NumUpDownMonth.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyMese, ""))
            NumUpDownDay.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyGiorno, ""))
            NumUpDownHour.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyOra, ""))
            NumUpDownMinute.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyMinuto, ""))
            ' Seconds is the last numeric read before the boolean block. A failure at any date
            ' part leaves every check box below untouched.
            NumUpDownSecond.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeySecondi, ""))
            ' CBool accepts "True"/"False" and numeric strings, where 0 gives False and any other
            ' number gives True. A missing key gives "", which throws InvalidCastException and
            ' stops the load here.
            CheckBoxInviaSMSIN1.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxInviaSMSIN1, ""))
            ' Inputs, counters and totals each get an SMS check box, an action check box and a
            ' command combo, read in groups of four. Vrete and the two temperatures get the same
            ' three fields, read one at a time. Setting Checked raises CheckedChanged only when
            ' the state changes.
            CheckBoxInviaSMSIN2.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxInviaSMSIN2, ""))
            CheckBoxInviaSMSIN3.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxInviaSMSIN3, ""))
            CheckBoxInviaSMSIN4.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxInviaSMSIN4, ""))
            CheckBoxEseguiAzioneIN1.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxEseguiAzioneIN1, ""))
            CheckBoxEseguiAzioneIN2.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxEseguiAzioneIN2, ""))
            CheckBoxEseguiAzioneIN3.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxEseguiAzioneIN3, ""))
            CheckBoxEseguiAzioneIN4.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxEseguiAzioneIN4, ""))
            decodeCmb(ComboBoxComandoIN1, clsINI.INI_LEGGI(file, sezMain, KeyComboBoxComandoIN1, ""))
            decodeCmb(ComboBoxComandoIN2, clsINI.INI_LEGGI(file, sezMain, KeyComboBoxComandoIN2, ""))
            decodeCmb(ComboBoxComandoIN3, clsINI.INI_LEGGI(file, sezMain, KeyComboBoxComandoIN3, ""))
            decodeCmb(ComboBoxComandoIN4, clsINI.INI_LEGGI(file, sezMain, KeyComboBoxComandoIN4, ""))
            ' The Vrete action takes its command from ComboBoxComandoBlackout. No separate Vrete
            ' command combo is read here.
            CheckBoxInviaSMSVrete.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxInviaSMSVrete, ""))
            CheckBoxEsegueAzioneVRete.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxEsegueAzioneVRete, ""))
            decodeCmb(ComboBoxComandoBlackout, clsINI.INI_LEGGI(file, sezMain, KeyComboBoxComandoBlackout, ""))
            CheckBoxSMSCount1.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxSMSCount1, ""))
            CheckBoxSMSCount2.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxSMSCount2, ""))
            CheckBoxSMSCount3.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxSMSCount3, ""))
            CheckBoxSMSCount4.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxSMSCount4, ""))
            ' The action check boxes for counters read keys named with Comando, not Azione.
            ' Searching the code by control name does not find the matching key.
            CheckBoxAzioneCount1.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxComandoCount1, ""))
            CheckBoxAzioneCount2.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxComandoCount2, ""))
            CheckBoxAzioneCount3.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxComandoCount3, ""))
            CheckBoxAzioneCount4.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxComandoCount4, ""))
            decodeCmb(ComboBoxComandoCount1, clsINI.INI_LEGGI(file, sezMain, KeyComboBoxComandoCount1, ""))
            decodeCmb(ComboBoxComandoCount2, clsINI.INI_LEGGI(file, sezMain, KeyComboBoxComandoCount2, ""))
            decodeCmb(ComboBoxComandoCount3, clsINI.INI_LEGGI(file, sezMain, KeyComboBoxComandoCount3, ""))
            decodeCmb(ComboBoxComandoCount4, clsINI.INI_LEGGI(file, sezMain, KeyComboBoxComandoCount4, ""))
            CheckBoxInviaSMSTOT1.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxSMSTot1, ""))
            CheckBoxInviaSMSTOT2.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxSMSTot2, ""))
            CheckBoxInviaSMSTOT3.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxSMSTot3, ""))
            CheckBoxInviaSMSTOT4.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxSMSTot4, ""))
            ' The same naming gap applies to the totals: the EseguiAzione controls read
            ' KeyCheckBoxComandoTot keys.
            CheckBoxEseguiAzioneTOT1.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxComandoTot1, ""))
            CheckBoxEseguiAzioneTOT2.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxComandoTot2, ""))
            CheckBoxEseguiAzioneTOT3.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxComandoTot3, ""))
            CheckBoxEseguiAzioneTOT4.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxComandoTot4, ""))
            decodeCmb(ComboBoxComandoTot1, clsINI.INI_LEGGI(file, sezMain, KeyComboBoxComandoTot1, ""))
            decodeCmb(ComboBoxComandoTot2, clsINI.INI_LEGGI(file, sezMain, KeyComboBoxComandoTot2, ""))
            decodeCmb(ComboBoxComandoTot3, clsINI.INI_LEGGI(file, sezMain, KeyComboBoxComandoTot3, ""))
            decodeCmb(ComboBoxComandoTot4, clsINI.INI_LEGGI(file, sezMain, KeyComboBoxComandoTot4, ""))
            CheckBoxInviaSMSTmax.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxInviaSMSTmax, ""))
            ' The maximum-temperature action reads KeyCheckBoxComandoTmax, in the same way as the
            ' counter and total actions.
            CheckBoxAzioneTmax.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxComandoTmax, ""))
            decodeCmb(ComboBoxComandoTmax, clsINI.INI_LEGGI(file, sezMain, KeyComboBoxComandoTmax, ""))
            CheckBoxInviaSMSTmin.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxInviaSMSTmin, ""))
            CheckBoxAzioneTmin.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxComandoTmin, ""))
            decodeCmb(ComboBoxComandoTmin, clsINI.INI_LEGGI(file, sezMain, KeyComboBoxComandoTmin, ""))
            ' The timers are loaded in stages: four enables, four types, four commands and four
            ' minute counts. Then come the weekday flags and finally the weekly and monthly
            ' schedules.
            decodeCmb(ComboBoxAbilitaTimer1, clsINI.INI_LEGGI(file, sezMain, KeyComboBoxAbilitaTimer1, ""))
            decodeCmb(ComboBoxAbilitaTimer2, clsINI.INI_LEGGI(file, sezMain, KeyComboBoxAbilitaTimer2, ""))
            decodeCmb(ComboBoxAbilitaTimer3, clsINI.INI_LEGGI(file, sezMain, KeyComboBoxAbilitaTimer3, ""))
            decodeCmb(ComboBoxAbilitaTimer4, clsINI.INI_LEGGI(file, sezMain, KeyComboBoxAbilitaTimer4, ""))
            decodeCmb(ComboBoxTipoTimer1, clsINI.INI_LEGGI(file, sezMain, KeyComboBoxTipoTimer1, ""))
            decodeCmb(ComboBoxTipoTimer2, clsINI.INI_LEGGI(file, sezMain, KeyComboBoxTipoTimer2, ""))
            decodeCmb(ComboBoxTipoTimer3, clsINI.INI_LEGGI(file, sezMain, KeyComboBoxTipoTimer3, ""))
            decodeCmb(ComboBoxTipoTimer4, clsINI.INI_LEGGI(file, sezMain, KeyComboBoxTipoTimer4, ""))
            decodeCmb(ComboBoxComandoTimer1, clsINI.INI_LEGGI(file, sezMain, KeyComboBoxComandoTimer1, ""))
            decodeCmb(ComboBoxComandoTimer2, clsINI.INI_LEGGI(file, sezMain, KeyComboBoxComandoTimer2, ""))
            decodeCmb(ComboBoxComandoTimer3, clsINI.INI_LEGGI(file, sezMain, KeyComboBoxComandoTimer3, ""))
            decodeCmb(ComboBoxComandoTimer4, clsINI.INI_LEGGI(file, sezMain, KeyComboBoxComandoTimer4, ""))
            ' Timer values follow the same range rule as every other NumericUpDown. A minute count
            ' above the control's Maximum aborts the load of the weekly and monthly fields below.
            NumericUpDownTimerMinuti1.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyNumericUpDownTimerMinuti1, ""))
            ' Each minute count is applied to its own control with no link to the timer type
            ' decoded above.
            NumericUpDownTimerMinuti2.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyNumericUpDownTimerMinuti2, ""))
            NumericUpDownTimerMinuti3.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyNumericUpDownTimerMinuti3, ""))
            NumericUpDownTimerMinuti4.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyNumericUpDownTimerMinuti4, ""))
            ' One key per weekday and per timer. Each of the 28 keys must exist and hold a value
            ' CBool accepts.
            CheckBoxLunTimer1.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxLunTimer1, ""))
            ' The weekday flags are read one day prefix at a time across the four timers, from Lun
            ' to Dom. A bad value for a later day leaves the earlier days already set for all four
            ' timers.
            CheckBoxLunTimer2.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxLunTimer2, ""))
            CheckBoxLunTimer3.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxLunTimer3, ""))
            CheckBoxLunTimer4.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxLunTimer4, ""))
            CheckBoxMarTimer1.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxMarTimer1, ""))
            CheckBoxMarTimer2.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxMarTimer2, ""))
            CheckBoxMarTimer3.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxMarTimer3, ""))
            CheckBoxMarTimer4.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxMarTimer4, ""))
            CheckBoxMerTimer1.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxMerTimer1, ""))
            CheckBoxMerTimer2.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxMerTimer2, ""))
            CheckBoxMerTimer3.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxMerTimer3, ""))
            CheckBoxMerTimer4.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxMerTimer4, ""))
            CheckBoxGioTimer1.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxGioTimer1, ""))
            CheckBoxGioTimer2.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxGioTimer2, ""))
            CheckBoxGioTimer3.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxGioTimer3, ""))
            CheckBoxGioTimer4.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxGioTimer4, ""))
            CheckBoxVenTimer1.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxVenTimer1, ""))
            CheckBoxVenTimer2.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxVenTimer2, ""))
            CheckBoxVenTimer3.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxVenTimer3, ""))
            CheckBoxVenTimer4.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxVenTimer4, ""))
            CheckBoxSabTimer1.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxSabTimer1, ""))
            CheckBoxSabTimer2.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxSabTimer2, ""))
            CheckBoxSabTimer3.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxSabTimer3, ""))
            CheckBoxSabTimer4.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxSabTimer4, ""))
            CheckBoxDomTimer1.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxDomTimer1, ""))
            CheckBoxDomTimer2.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxDomTimer2, ""))
            CheckBoxDomTimer3.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxDomTimer3, ""))
            CheckBoxDomTimer4.Checked = CBool(clsINI.INI_LEGGI(file, sezMain, KeyCheckBoxDomTimer4, ""))
            ' Weekly and monthly schedule fields are all loaded whatever timer type was decoded
            ' above. The file must therefore supply valid values even for the schedule kind a
            ' timer does not use.
            NumericUpDownOreTimerSettimanale1.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyNumericUpDownOreTimerSettimanale1, ""))
            ' Hours and minutes for the weekly schedule are separate controls, each with its own
            ' range. The pair is never combined or checked as a time of day.
            NumericUpDownOreTimerSettimanale2.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyNumericUpDownOreTimerSettimanale2, ""))
            NumericUpDownOreTimerSettimanale3.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyNumericUpDownOreTimerSettimanale3, ""))
            NumericUpDownOreTimerSettimanale4.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyNumericUpDownOreTimerSettimanale4, ""))
            NumericUpDownMinutiTimerSettimanale1.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyNumericUpDownMinutiTimerSettimanale1, ""))
            NumericUpDownMinutiTimerSettimanale2.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyNumericUpDownMinutiTimerSettimanale2, ""))
            NumericUpDownMinutiTimerSettimanale3.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyNumericUpDownMinutiTimerSettimanale3, ""))
            NumericUpDownMinutiTimerSettimanale4.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyNumericUpDownMinutiTimerSettimanale4, ""))
            ' The monthly day is its own NumericUpDown with no link to any month length. For
            ' example, a stored 31 loads whenever the control's Maximum is at least 31.
            NumericUpDownGiornoTimerMensile1.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyNumericUpDownGiornoTimerMensile1, ""))
            NumericUpDownGiornoTimerMensile2.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyNumericUpDownGiornoTimerMensile2, ""))
            NumericUpDownGiornoTimerMensile3.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyNumericUpDownGiornoTimerMensile3, ""))
            NumericUpDownGiornoTimerMensile4.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyNumericUpDownGiornoTimerMensile4, ""))
            NumericUpDownOreTimerMensile1.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyNumericUpDownOreTimerMensile1, ""))
            NumericUpDownOreTimerMensile2.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyNumericUpDownOreTimerMensile2, ""))
            NumericUpDownOreTimerMensile3.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyNumericUpDownOreTimerMensile3, ""))
            NumericUpDownOreTimerMensile4.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyNumericUpDownOreTimerMensile4, ""))
            ' These four reads end the load. Only when the value for timer 4 is accepted has every
            ' control in this list been updated.
            NumericUpDownMinutiTimerMensile1.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyNumericUpDownMinutiTimerMensile1, ""))
            NumericUpDownMinutiTimerMensile2.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyNumericUpDownMinutiTimerMensile2, ""))
            NumericUpDownMinutiTimerMensile3.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyNumericUpDownMinutiTimerMensile3, ""))
            NumericUpDownMinutiTimerMensile4.Value = CDec(clsINI.INI_LEGGI(file, sezMain, KeyNumericUpDownMinutiTimerMensile4, ""))


        Catch ex As Exception
            ' Every failure ends here: a missing key, an unparsable or out-of-range number, or a
            ' bad index. The user sees the one ErrLoadFileDef message together with the exception.
            ' The Sub then returns normally and sets no flag, so the caller cannot tell a partial
            ' load from a complete one.
            visualizzaMsgErrore(My.Resources.Resources.ErrLoadFileDef, ex)
        End Try

    End Sub

#End Region

End Class
