Imports System.IO
Imports System.IO.Ports
Imports Microsoft.Win32.Registry
Imports Easy
Imports Microsoft.Reporting.WinForms


Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

#Region "   Declare    "

#End Region

#Region "   Procedure  "

#Region "   GUI   "

    ''' <summary> Carica file da una posizione del PC </summary>
    Private Sub btnLoadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadFile.Click
        ' One Try covers the dialog and every read. If any line throws, the loop stops there:
        ' controls set before it keep the loaded values, the rest keep their earlier values, and
        ' the step change below does not run.
        Try
            ' A fresh dialog is built on every click, so the title, filter, starting folder and
            ' selection settings below are set again each time and nothing carries over from an
            ' earlier load.
            Dim fileAperto As OpenFileDialog
            ' Percorso is the only file this handler reads; every value below comes from it and
            ' from no other file.
            Dim Percorso As String

            ' Apart from the five settings below, the dialog keeps its defaults.
            fileAperto = New OpenFileDialog()

            ' With CheckFileExists set, the dialog returns OK only for a path that existed when it
            ' was chosen. The reads below still run later and can fail on their own.
            fileAperto.CheckFileExists = True
            ' With a single selection, FileName holds exactly one path.
            fileAperto.Multiselect = False
            ' The title comes from the resources, so it follows the UI culture that LeggiLingua
            ' set at start. A language chosen later through cambiaLingua is saved, but this text
            ' keeps the old language until the next start.
            fileAperto.Title = My.Resources.SelLoadFile
            ' wkdir is read once in Procedura_guidata_Load from the WORKING DIR key of the
            ' settings file. This handler never writes the chosen folder back, so wkdir keeps the
            ' same value across loads.
            fileAperto.InitialDirectory = wkdir
            ' There is one description and pattern pair, so the dialog lists only files with the
            ' .quadato extension.
            fileAperto.Filter = "(*.quadato) | *.quadato"

            ' On Cancel or close, no control, step value or button is touched.
            If fileAperto.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' FileName is the full path of the single selected file. Each read below passes it
                ' with section sezMain, and the last argument, an empty string, is the value a
                ' missing key yields, as for wkdir at load.
                Percorso = fileAperto.FileName

                ' Every key is read from the single section sezMain of the chosen file. Setting
                ' Text, Value, SelectedIndex or Checked raises the control's change event as each
                ' line runs. Any handler on those events therefore sees a mix of values from this
                ' file and values left from earlier.
                decodeCmb(ComboBoxTipoSIM, clsINI.INI_LEGGI(Percorso, sezMain, KeyTipoSIM, ""))
                ' decodeCmb receives the raw stored string for each combo. How that string picks
                ' an item is decided there, not in this handler.
                decodeCmb(ComboBoxOperatore, clsINI.INI_LEGGI(Percorso, sezMain, KeyOperatore, ""))
                decodeCmb(ComboBoxPin, clsINI.INI_LEGGI(Percorso, sezMain, KeyPin, ""))
                ' Text boxes take the stored string unchanged, so an empty value simply clears the
                ' box.
                TextBoxPinCode.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyPinCode, "")
                ' Text boxes take a String directly. Unlike the numeric fields and check boxes
                ' further down, these lines add no conversion that can throw.
                TextBoxNRCredito.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyNRCredito, "")
                ' The credit mode combo is read between the credit number and the credit SMS text,
                ' and neither text is checked against the mode chosen.
                decodeCmb(ComboBoxCreditMode, clsINI.INI_LEGGI(Percorso, sezMain, KeyCreditMode, ""))
                TextBoxSMSCreditText.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeySMSCreditText, "")
                TextBoxNRCentroServizi.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyNRCentroServizi, "")
                ' ComboBoxNazioneSim is filled by PopolaComboBoxNazioneSim in
                ' Procedura_guidata_Load, which runs before any click can reach this handler, so
                ' its items are already in place when the stored value is decoded.
                decodeCmb(ComboBoxNazioneSim, clsINI.INI_LEGGI(Percorso, sezMain, KeyNazioneSim, ""))

                ' Enable combos exist only for numbers 2 to 5. Number 1 is loaded just as text
                ' into TextBoxNUMIN1 below, and no enable key is read for it.
                decodeCmb(ComboBoxAbilitaNUMIN2, clsINI.INI_LEGGI(Percorso, sezMain, KeyAbilitaNUMIN2, ""))
                decodeCmb(ComboBoxAbilitaNUMIN3, clsINI.INI_LEGGI(Percorso, sezMain, KeyAbilitaNUMIN3, ""))
                decodeCmb(ComboBoxAbilitaNUMIN4, clsINI.INI_LEGGI(Percorso, sezMain, KeyAbilitaNUMIN4, ""))
                decodeCmb(ComboBoxAbilitaNUMIN5, clsINI.INI_LEGGI(Percorso, sezMain, KeyAbilitaNUMIN5, ""))

                ' Five incoming numbers, NUMIN1 to NUMIN5, are stored as plain text, and no format
                ' check on them is made here.
                TextBoxNUMIN1.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyNUMIN1, "")
                TextBoxNUMIN2.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyNUMIN2, "")
                TextBoxNUMIN3.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyNUMIN3, "")
                TextBoxNUMIN4.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyNUMIN4, "")
                TextBoxNUMIN5.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyNUMIN5, "")

                ' The outgoing numbers follow the same pattern as the incoming ones: enable combos
                ' for 2 to 5, then five text boxes.
                decodeCmb(ComboBoxAbilitaNUMOUT2, clsINI.INI_LEGGI(Percorso, sezMain, KeyAbilitaNUMOUT2, ""))
                decodeCmb(ComboBoxAbilitaNUMOUT3, clsINI.INI_LEGGI(Percorso, sezMain, KeyAbilitaNUMOUT3, ""))
                decodeCmb(ComboBoxAbilitaNUMOUT4, clsINI.INI_LEGGI(Percorso, sezMain, KeyAbilitaNUMOUT4, ""))
                decodeCmb(ComboBoxAbilitaNUMOUT5, clsINI.INI_LEGGI(Percorso, sezMain, KeyAbilitaNUMOUT5, ""))

                ' As with the incoming numbers, the outgoing ones are taken exactly as written in
                ' the file.
                TextBoxNUMOUT1.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyNUMOUT1, "")
                TextBoxNUMOUT2.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyNUMOUT2, "")
                TextBoxNUMOUT3.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyNUMOUT3, "")
                TextBoxNUMOUT4.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyNUMOUT4, "")
                TextBoxNUMOUT5.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyNUMOUT5, "")

                ' The open, close, enable and disable labels are free text, and nothing here
                ' limits their length or content.
                TextBoxLabelOpen.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyTextBoxLabelOpen, "")
                TextBoxLabelClose.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyTextBoxLabelClose, "")
                TextBoxLabelEnable.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyTextBoxLabelEnable, "")
                TextBoxLabelDisable.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyTextBoxLabelDisable, "")

                ' Four input labels, IN1 to IN4, are read, numbered like the four input alarm,
                ' delay and command groups further down.
                TextBoxLabelIN1.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyTextBoxLabelIN1, "")
                TextBoxLabelIN2.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyTextBoxLabelIN2, "")
                TextBoxLabelIN3.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyTextBoxLabelIN3, "")
                TextBoxLabelIN4.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyTextBoxLabelIN4, "")

                ' The Count and Tot labels also come in fours, numbered like the count and total
                ' alarm groups loaded later.
                TextBoxLabelCount1.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyTextBoxLabelCOUNT1, "")
                TextBoxLabelCount2.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyTextBoxLabelCOUNT2, "")
                TextBoxLabelCount3.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyTextBoxLabelCOUNT3, "")
                TextBoxLabelCount4.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyTextBoxLabelCOUNT4, "")

                TextBoxLabelTot1.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyTextBoxLabelTOT1, "")
                TextBoxLabelTot2.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyTextBoxLabelTOT2, "")
                TextBoxLabelTot3.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyTextBoxLabelTOT3, "")
                TextBoxLabelTot4.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyTextBoxLabelTOT4, "")

                ' Only two output labels are read, matching the two output types and the two
                ' output timings further down.
                TextBoxLabelOUT1.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyTextBoxLabelOUT1, "")
                TextBoxLabelOUT2.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyTextBoxLabelOUT2, "")

                ' The Vrete and Soglia labels are single fields with no numbered set.
                TextBoxLabelVrete.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyTextBoxLabelVrete, "")

                TextBoxLabelSoglia.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyTextBoxLabelSoglia, "")

                decodeCmb(ComboBoxAbilitaNUMOUT2, clsINI.INI_LEGGI(Percorso, sezMain, KeyAbilitaNUMOUT2, ""))
                decodeCmb(ComboBoxAbilitaNUMOUT3, clsINI.INI_LEGGI(Percorso, sezMain, KeyAbilitaNUMOUT3, ""))
                decodeCmb(ComboBoxAbilitaNUMOUT4, clsINI.INI_LEGGI(Percorso, sezMain, KeyAbilitaNUMOUT4, ""))
                decodeCmb(ComboBoxAbilitaNUMOUT5, clsINI.INI_LEGGI(Percorso, sezMain, KeyAbilitaNUMOUT5, ""))

                ' The enable and type combos for inputs 1 to 4 are both decoded before any delay
                ' value. A delay read that fails below therefore leaves these combos already set
                ' from the file.
                decodeCmb(ComboBoxAlarmEnableIN1, clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmEnableIN1, ""))
                decodeCmb(ComboBoxAlarmEnableIN2, clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmEnableIN2, ""))
                decodeCmb(ComboBoxAlarmEnableIN3, clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmEnableIN3, ""))
                decodeCmb(ComboBoxAlarmEnableIN4, clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmEnableIN4, ""))

                ' The type combos are read from the file just like the enables, and nothing here
                ' ties a type to whether its input alarm is enabled.
                decodeCmb(ComboBoxAlarmIN1Type, clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmIN1Type, ""))
                decodeCmb(ComboBoxAlarmIN2Type, clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmIN2Type, ""))
                decodeCmb(ComboBoxAlarmIN3Type, clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmIN3Type, ""))
                decodeCmb(ComboBoxAlarmIN4Type, clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmIN4Type, ""))

                ' NumericUpDown.Value is a Decimal, so the stored string is converted implicitly.
                ' That conversion follows the current culture's decimal separator. An empty or
                ' non-numeric value throws InvalidCastException. A number outside the control's
                ' Minimum and Maximum throws ArgumentOutOfRangeException. Either one ends the load
                ' at this line.
                NumericUpDownDelayIN1.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyDelayIN1, "")
                ' The four delays are read in a fixed order. For example, if the IN2 read throws,
                ' IN1 keeps the file's value while IN3 and IN4 keep their earlier values.
                NumericUpDownDelayIN2.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyDelayIN2, "")
                NumericUpDownDelayIN3.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyDelayIN3, "")
                NumericUpDownDelayIN4.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyDelayIN4, "")

                ' The alarm texts are reached only when all four delays converted and fitted their
                ' controls' ranges.
                TextBoxAlarmTextIN1.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmTextIN1, "")
                TextBoxAlarmTextIN2.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmTextIN2, "")
                TextBoxAlarmTextIN3.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmTextIN3, "")
                TextBoxAlarmTextIN4.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmTextIN4, "")

                ' The stored value is used as a position in the combo's item list, not as item
                ' text. Changing the item order of these combos changes what an existing file
                ' selects. A value of -1 clears the selection. Anything below -1 or at or above
                ' Items.Count throws.
                comboPesatura1.SelectedIndex = clsINI.INI_LEGGI(Percorso, sezMain, KeyPesaturaAbil1, "")
                ' For example, a stored "1" selects the second item, while a combo with only two
                ' items rejects "2" and the load ends at that line.
                comboPesatura2.SelectedIndex = clsINI.INI_LEGGI(Percorso, sezMain, KeyPesaturaAbil2, "")
                comboPesatura3.SelectedIndex = clsINI.INI_LEGGI(Percorso, sezMain, KeyPesaturaAbil3, "")
                comboPesatura4.SelectedIndex = clsINI.INI_LEGGI(Percorso, sezMain, KeyPesaturaAbil4, "")

                ' These follow the same conversion and range rules as the delay values above.
                numUpDownDecimal1.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyDecimalePesoImpulso1, "")
                ' All four decimal counts are read in a row, before the first pulse weight.
                numUpDownDecimal2.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyDecimalePesoImpulso2, "")
                numUpDownDecimal3.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyDecimalePesoImpulso3, "")
                numUpDownDecimal4.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyDecimalePesoImpulso4, "")

                ' Pulse weights are read after every decimal count, so a weight control holds its
                ' new value only when all four decimal counts were accepted.
                NumericUpDownPesoImpulsoCount1.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyPesoImpulso1, "")
                NumericUpDownPesoImpulsoCount2.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyPesoImpulso2, "")
                NumericUpDownPesoImpulsoCount3.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyPesoImpulso3, "")
                NumericUpDownPesoImpulsoCount4.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyPesoImpulso4, "")


                ' The Vrete group reads its enable combo, delay and text in the same order as the
                ' input groups.
                decodeCmb(ComboBoxAlarmEnableVrete, clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmEnableVrete, ""))
                ' This uses the same Decimal conversion and range rules as the other NumericUpDown
                ' assignments.
                NumericUpDownDelayVreteAlarm.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyDelayVreteAlarm, "")
                ' This text is read only after the Vrete delay converted, so a bad delay leaves
                ' the text from before.
                TextBoxAlarmVreteText.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmVreteText, "")

                ' The Count groups, and then the Tot groups, each read four enable combos, then
                ' four alarm values, then four texts.
                decodeCmb(ComboBoxAlarmEnableCount1, clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmEnableCount1, ""))
                decodeCmb(ComboBoxAlarmEnableCount2, clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmEnableCount2, ""))
                decodeCmb(ComboBoxAlarmEnableCount3, clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmEnableCount3, ""))
                decodeCmb(ComboBoxAlarmEnableCount4, clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmEnableCount4, ""))

                ' An alarm value outside its control's range stops the load here, before any Count
                ' text and before every Tot field.
                NumericUpDownAlarmvalueCount1.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmvalueCount1, "")
                NumericUpDownAlarmvalueCount2.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmvalueCount2, "")
                NumericUpDownAlarmvalueCount3.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmvalueCount3, "")
                NumericUpDownAlarmvalueCount4.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmvalueCount4, "")

                ' These texts are reached only after all four Count alarm values were accepted.
                TextBoxAlarmTextCount1.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmTextCount1, "")
                TextBoxAlarmTextCount2.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmTextCount2, "")
                TextBoxAlarmTextCount3.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmTextCount3, "")
                TextBoxAlarmTextCount4.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmTextCount4, "")

                decodeCmb(ComboBoxAlarmEnableTot1, clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmEnableTot1, ""))
                decodeCmb(ComboBoxAlarmEnableTot2, clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmEnableTot2, ""))
                decodeCmb(ComboBoxAlarmEnableTot3, clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmEnableTot3, ""))
                decodeCmb(ComboBoxAlarmEnableTot4, clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmEnableTot4, ""))

                ' Tot alarm values are converted like the Count ones. A file missing any of these
                ' four keys throws here, because the empty default is not a number.
                NumericUpDownAlarmValueTot1.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmValueTot1, "")
                NumericUpDownAlarmValueTot2.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmValueTot2, "")
                NumericUpDownAlarmValueTot3.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmValueTot3, "")
                NumericUpDownAlarmValueTot4.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmValueTot4, "")

                TextBoxAlarmTextTot1.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmTextTot1, "")
                TextBoxAlarmTextTot2.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmTextTot2, "")
                TextBoxAlarmTextTot3.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmTextTot3, "")
                TextBoxAlarmTextTot4.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmTextTot4, "")

                ' Both temperature enable combos are set before either limit value, so a failing
                ' limit leaves both enables loaded.
                decodeCmb(ComboBoxAlarmEnableTempMAX, clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmEnableTempMAX, ""))
                decodeCmb(ComboBoxAlarmEnableTempMIN, clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmEnableTempMIN, ""))

                ' Each temperature limit is checked only against its own control's range. This
                ' code does not compare the maximum with the minimum.
                NumericUpDownAlarmValueTempMax.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmValueTempMax, "")
                ' For example, a file with a maximum of 10 and a minimum of 20 loads both values,
                ' as long as each one lies in its own control's range.
                NumericUpDownAlarmValueTempMin.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyAlarmValueTempMin, "")

                ' The Tmax and Tmin texts are plain strings and add no conversion of their own.
                TextBoxAlarmTextTmax.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyTextBoxAlarmTextTmax, "")
                TextBoxAlarmTextTmin.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyTextBoxAlarmTextTmin, "")

                ' The hysteresis is checked only against its own control, not against the gap
                ' between the two limits.
                NumericUpDownTempHyst.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyTempHyst, "")

                ' There are two output types, matching the two output labels and the two output
                ' timings.
                decodeCmb(ComboBoxOutType1, clsINI.INI_LEGGI(Percorso, sezMain, KeyOutType1, ""))
                decodeCmb(ComboBoxOutType2, clsINI.INI_LEGGI(Percorso, sezMain, KeyOutType2, ""))
                decodeCmb(ComboBoxRedirezioneSMS, clsINI.INI_LEGGI(Percorso, sezMain, KeyRedirezioneSMS, ""))

                ' Sixteen combos, Fast0 to Fast15, each have their own key.
                ' PopolaComboboxComandiVeloci has already run in Procedura_guidata_Load before a
                ' load can reach them.
                decodeCmb(ComboBoxFast0, clsINI.INI_LEGGI(Percorso, sezMain, KeyFast0, ""))
                decodeCmb(ComboBoxFast1, clsINI.INI_LEGGI(Percorso, sezMain, KeyFast1, ""))
                decodeCmb(ComboBoxFast2, clsINI.INI_LEGGI(Percorso, sezMain, KeyFast2, ""))
                decodeCmb(ComboBoxFast3, clsINI.INI_LEGGI(Percorso, sezMain, KeyFast3, ""))
                decodeCmb(ComboBoxFast4, clsINI.INI_LEGGI(Percorso, sezMain, KeyFast4, ""))
                decodeCmb(ComboBoxFast5, clsINI.INI_LEGGI(Percorso, sezMain, KeyFast5, ""))
                decodeCmb(ComboBoxFast6, clsINI.INI_LEGGI(Percorso, sezMain, KeyFast6, ""))
                decodeCmb(ComboBoxFast7, clsINI.INI_LEGGI(Percorso, sezMain, KeyFast7, ""))
                decodeCmb(ComboBoxFast8, clsINI.INI_LEGGI(Percorso, sezMain, KeyFast8, ""))
                decodeCmb(ComboBoxFast9, clsINI.INI_LEGGI(Percorso, sezMain, KeyFast9, ""))
                decodeCmb(ComboBoxFast10, clsINI.INI_LEGGI(Percorso, sezMain, KeyFast10, ""))
                decodeCmb(ComboBoxFast11, clsINI.INI_LEGGI(Percorso, sezMain, KeyFast11, ""))
                decodeCmb(ComboBoxFast12, clsINI.INI_LEGGI(Percorso, sezMain, KeyFast12, ""))
                decodeCmb(ComboBoxFast13, clsINI.INI_LEGGI(Percorso, sezMain, KeyFast13, ""))
                decodeCmb(ComboBoxFast14, clsINI.INI_LEGGI(Percorso, sezMain, KeyFast14, ""))
                decodeCmb(ComboBoxFast15, clsINI.INI_LEGGI(Percorso, sezMain, KeyFast15, ""))

                ' These are bounded only by the range of each output's own control.
                numUpDownTemporizzazioneOut1.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyTemporizzazione1, "")
                ' For example, a stored "0" for a timing is kept only if that control's Minimum
                ' allows 0. Otherwise the load ends at this line.
                numUpDownTemporizzazioneOut2.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyTemporizzazione2, "")

                ' Like the weighting combos above, these store an item position, so the same index
                ' rules apply.
                ComboBoxAbilitaIncrementoIN1.SelectedIndex = clsINI.INI_LEGGI(Percorso, sezMain, KeyIncAbil1, "")
                ' A stored "-1" leaves the combo with nothing selected. The NumericUpDown fields
                ' have no such empty value, so an empty key there always throws.
                ComboBoxAbilitaIncrementoIN2.SelectedIndex = clsINI.INI_LEGGI(Percorso, sezMain, KeyIncAbil2, "")
                ComboBoxAbilitaIncrementoIN3.SelectedIndex = clsINI.INI_LEGGI(Percorso, sezMain, KeyIncAbil3, "")
                ComboBoxAbilitaIncrementoIN4.SelectedIndex = clsINI.INI_LEGGI(Percorso, sezMain, KeyIncAbil4, "")

                ' The thresholds are read after the increment enables and before their labels and
                ' time combos, so a bad threshold leaves the labels and time combos from before.
                NumericUpDownSoglia1.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyIncVal1, "")
                NumericUpDownSoglia2.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyIncVal2, "")
                NumericUpDownSoglia3.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyIncVal3, "")
                NumericUpDownSoglia4.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyIncVal4, "")

                TextBoxAlarmIncr1.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyIncLabel1, "")
                TextBoxAlarmIncr2.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyIncLabel2, "")
                TextBoxAlarmIncr3.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyIncLabel3, "")
                TextBoxAlarmIncr4.Text = clsINI.INI_LEGGI(Percorso, sezMain, KeyIncLabel4, "")

                ' This is a stored position again. Its meaning depends on the current item order
                ' of each combo.
                ComboBoxTempoIncrementoIN1.SelectedIndex = clsINI.INI_LEGGI(Percorso, sezMain, KeyIncTempo1, "")
                ' For example, with three items, "0", "1" and "2" are accepted and "3" throws.
                ComboBoxTempoIncrementoIN2.SelectedIndex = clsINI.INI_LEGGI(Percorso, sezMain, KeyIncTempo2, "")
                ComboBoxTempoIncrementoIN3.SelectedIndex = clsINI.INI_LEGGI(Percorso, sezMain, KeyIncTempo3, "")
                ComboBoxTempoIncrementoIN4.SelectedIndex = clsINI.INI_LEGGI(Percorso, sezMain, KeyIncTempo4, "")

                decodeCmb(ComboBoxComandoCostoZeroEnable, clsINI.INI_LEGGI(Percorso, sezMain, KeyComandoCostoZeroEnable, ""))
                decodeCmb(ComboBoxComandoCostoZero, clsINI.INI_LEGGI(Percorso, sezMain, KeyComandoCostoZero, ""))

                ' Each of the four acknowledge combos has its own key and is decoded from the raw
                ' string, like the other decodeCmb lines.
                decodeCmb(ComboBoxSmsAckDati, clsINI.INI_LEGGI(Percorso, sezMain, KeySmsAckDati, ""))
                decodeCmb(ComboBoxSmsAckVoce, clsINI.INI_LEGGI(Percorso, sezMain, KeySmsAckVoce, ""))
                decodeCmb(ComboBoxRingAckDati, clsINI.INI_LEGGI(Percorso, sezMain, KeyRingAckDati, ""))
                decodeCmb(comboBoxRingAckVoce, clsINI.INI_LEGGI(Percorso, sezMain, KeyRingAckVoce, ""))

                ' The ring duration is a Decimal like the other NumericUpDown fields, so an empty
                ' key throws here.
                NumericUpDownDurataSquillo.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyDurataSquillo, "")
                ' This is a position in the combo's items, not a text value.
                comboAbilRubrica.SelectedIndex = clsINI.INI_LEGGI(Percorso, sezMain, KeyAbilitaRubrica, "")


                ' Each date and time part is bounded only by its own control's range. No date
                ' value is built here, so a combination such as day 31 with month 2 is not
                ' rejected at this step.
                NumUpDownYear.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyAnno, "")
                ' The month is set before the day. Since neither control checks the other, the
                ' order does not change which values are accepted.
                NumUpDownMonth.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyMese, "")
                NumUpDownDay.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyGiorno, "")
                NumUpDownHour.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyOra, "")
                NumUpDownMinute.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyMinuto, "")
                NumUpDownSecond.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeySecondi, "")

                ' Checked is a Boolean, so the stored string is converted implicitly. "True" and
                ' "False" convert as written. A numeric string gives False for 0 and True for any
                ' other number, so "1" checks the box. An empty value throws and ends the load
                ' here.
                CheckBoxInviaSMSIN1.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxInviaSMSIN1, "")
                ' For example, "True" checks the box, "0" clears it, and "2" checks it because any
                ' non-zero number counts as True.
                CheckBoxInviaSMSIN2.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxInviaSMSIN2, "")
                CheckBoxInviaSMSIN3.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxInviaSMSIN3, "")
                CheckBoxInviaSMSIN4.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxInviaSMSIN4, "")

                ' The action check boxes follow the SMS boxes for the same four inputs, and the
                ' command combos come after both.
                CheckBoxEseguiAzioneIN1.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxEseguiAzioneIN1, "")
                CheckBoxEseguiAzioneIN2.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxEseguiAzioneIN2, "")
                CheckBoxEseguiAzioneIN3.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxEseguiAzioneIN3, "")
                CheckBoxEseguiAzioneIN4.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxEseguiAzioneIN4, "")

                ' The command combos go through decodeCmb with the raw stored string, unlike the
                ' combos above that take an index.
                decodeCmb(ComboBoxComandoIN1, clsINI.INI_LEGGI(Percorso, sezMain, KeyComboBoxComandoIN1, ""))
                decodeCmb(ComboBoxComandoIN2, clsINI.INI_LEGGI(Percorso, sezMain, KeyComboBoxComandoIN2, ""))
                decodeCmb(ComboBoxComandoIN3, clsINI.INI_LEGGI(Percorso, sezMain, KeyComboBoxComandoIN3, ""))
                decodeCmb(ComboBoxComandoIN4, clsINI.INI_LEGGI(Percorso, sezMain, KeyComboBoxComandoIN4, ""))

                ' This uses the same Boolean conversion as the input check boxes: an empty value
                ' throws.
                CheckBoxInviaSMSVrete.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxInviaSMSVrete, "")
                CheckBoxEsegueAzioneVRete.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxEsegueAzioneVRete, "")

                decodeCmb(ComboBoxComandoBlackout, clsINI.INI_LEGGI(Percorso, sezMain, KeyComboBoxComandoBlackout, ""))

                CheckBoxSMSCount1.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxSMSCount1, "")
                CheckBoxSMSCount2.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxSMSCount2, "")
                CheckBoxSMSCount3.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxSMSCount3, "")
                CheckBoxSMSCount4.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxSMSCount4, "")

                ' These keys are named ComandoCount while the controls are named AzioneCount, so a
                ' search by control name does not find the keys.
                CheckBoxAzioneCount1.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxComandoCount1, "")
                CheckBoxAzioneCount2.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxComandoCount2, "")
                CheckBoxAzioneCount3.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxComandoCount3, "")
                CheckBoxAzioneCount4.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxComandoCount4, "")

                ' The Count command combos take raw strings through decodeCmb, so the index rules
                ' of the SelectedIndex lines do not apply to them.
                decodeCmb(ComboBoxComandoCount1, clsINI.INI_LEGGI(Percorso, sezMain, KeyComboBoxComandoCount1, ""))
                decodeCmb(ComboBoxComandoCount2, clsINI.INI_LEGGI(Percorso, sezMain, KeyComboBoxComandoCount2, ""))
                decodeCmb(ComboBoxComandoCount3, clsINI.INI_LEGGI(Percorso, sezMain, KeyComboBoxComandoCount3, ""))
                decodeCmb(ComboBoxComandoCount4, clsINI.INI_LEGGI(Percorso, sezMain, KeyComboBoxComandoCount4, ""))

                ' Here too key and control names differ: the SMSTot keys fill the InviaSMSTOT
                ' boxes and the ComandoTot keys fill the EseguiAzioneTOT boxes.
                CheckBoxInviaSMSTOT1.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxSMSTot1, "")
                CheckBoxInviaSMSTOT2.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxSMSTot2, "")
                CheckBoxInviaSMSTOT3.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxSMSTot3, "")
                CheckBoxInviaSMSTOT4.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxSMSTot4, "")

                CheckBoxEseguiAzioneTOT1.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxComandoTot1, "")
                CheckBoxEseguiAzioneTOT2.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxComandoTot2, "")
                CheckBoxEseguiAzioneTOT3.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxComandoTot3, "")
                CheckBoxEseguiAzioneTOT4.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxComandoTot4, "")

                decodeCmb(ComboBoxComandoTot1, clsINI.INI_LEGGI(Percorso, sezMain, KeyComboBoxComandoTot1, ""))
                decodeCmb(ComboBoxComandoTot2, clsINI.INI_LEGGI(Percorso, sezMain, KeyComboBoxComandoTot2, ""))
                decodeCmb(ComboBoxComandoTot3, clsINI.INI_LEGGI(Percorso, sezMain, KeyComboBoxComandoTot3, ""))
                decodeCmb(ComboBoxComandoTot4, clsINI.INI_LEGGI(Percorso, sezMain, KeyComboBoxComandoTot4, ""))

                ' The Tmax and Tmin groups each read their SMS box, action box and command combo,
                ' and the action box key is again named Comando.
                CheckBoxInviaSMSTmax.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxInviaSMSTmax, "")
                CheckBoxAzioneTmax.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxComandoTmax, "")
                decodeCmb(ComboBoxComandoTmax, clsINI.INI_LEGGI(Percorso, sezMain, KeyComboBoxComandoTmax, ""))

                CheckBoxInviaSMSTmin.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxInviaSMSTmin, "")
                CheckBoxAzioneTmin.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxComandoTmin, "")
                decodeCmb(ComboBoxComandoTmin, clsINI.INI_LEGGI(Percorso, sezMain, KeyComboBoxComandoTmin, ""))

                ' The timers are read one field across all four timers at a time, not one timer at
                ' a time. A failure partway therefore leaves every earlier block set for all four
                ' timers and the later blocks set for none.
                decodeCmb(ComboBoxAbilitaTimer1, clsINI.INI_LEGGI(Percorso, sezMain, KeyComboBoxAbilitaTimer1, ""))
                decodeCmb(ComboBoxAbilitaTimer2, clsINI.INI_LEGGI(Percorso, sezMain, KeyComboBoxAbilitaTimer2, ""))
                decodeCmb(ComboBoxAbilitaTimer3, clsINI.INI_LEGGI(Percorso, sezMain, KeyComboBoxAbilitaTimer3, ""))
                decodeCmb(ComboBoxAbilitaTimer4, clsINI.INI_LEGGI(Percorso, sezMain, KeyComboBoxAbilitaTimer4, ""))

                decodeCmb(ComboBoxTipoTimer1, clsINI.INI_LEGGI(Percorso, sezMain, KeyComboBoxTipoTimer1, ""))
                decodeCmb(ComboBoxTipoTimer2, clsINI.INI_LEGGI(Percorso, sezMain, KeyComboBoxTipoTimer2, ""))
                decodeCmb(ComboBoxTipoTimer3, clsINI.INI_LEGGI(Percorso, sezMain, KeyComboBoxTipoTimer3, ""))
                decodeCmb(ComboBoxTipoTimer4, clsINI.INI_LEGGI(Percorso, sezMain, KeyComboBoxTipoTimer4, ""))

                decodeCmb(ComboBoxComandoTimer1, clsINI.INI_LEGGI(Percorso, sezMain, KeyComboBoxComandoTimer1, ""))
                decodeCmb(ComboBoxComandoTimer2, clsINI.INI_LEGGI(Percorso, sezMain, KeyComboBoxComandoTimer2, ""))
                decodeCmb(ComboBoxComandoTimer3, clsINI.INI_LEGGI(Percorso, sezMain, KeyComboBoxComandoTimer3, ""))
                decodeCmb(ComboBoxComandoTimer4, clsINI.INI_LEGGI(Percorso, sezMain, KeyComboBoxComandoTimer4, ""))

                ' Timer minutes, hours and days use the same Decimal conversion and per-control
                ' range limits as the other numeric fields.
                NumericUpDownTimerMinuti1.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyNumericUpDownTimerMinuti1, "")
                ' The TimerMinuti values come before the weekday boxes, and the weekly and monthly
                ' hours, minutes and day follow those boxes.
                NumericUpDownTimerMinuti2.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyNumericUpDownTimerMinuti2, "")
                NumericUpDownTimerMinuti3.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyNumericUpDownTimerMinuti3, "")
                NumericUpDownTimerMinuti4.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyNumericUpDownTimerMinuti4, "")

                ' Each weekday check box for each timer is loaded separately. A timer with every
                ' day unchecked is accepted as read.
                CheckBoxLunTimer1.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxLunTimer1, "")
                ' Seven days for four timers make 28 Boolean reads. Any one with an empty or
                ' non-Boolean value ends the load and leaves the later days and every time field
                ' unloaded.
                CheckBoxLunTimer2.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxLunTimer2, "")
                CheckBoxLunTimer3.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxLunTimer3, "")
                CheckBoxLunTimer4.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxLunTimer4, "")

                CheckBoxMarTimer1.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxMarTimer1, "")
                CheckBoxMarTimer2.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxMarTimer2, "")
                CheckBoxMarTimer3.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxMarTimer3, "")
                CheckBoxMarTimer4.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxMarTimer4, "")

                CheckBoxMerTimer1.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxMerTimer1, "")
                CheckBoxMerTimer2.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxMerTimer2, "")
                CheckBoxMerTimer3.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxMerTimer3, "")
                CheckBoxMerTimer4.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxMerTimer4, "")

                CheckBoxGioTimer1.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxGioTimer1, "")
                CheckBoxGioTimer2.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxGioTimer2, "")
                CheckBoxGioTimer3.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxGioTimer3, "")
                CheckBoxGioTimer4.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxGioTimer4, "")

                CheckBoxVenTimer1.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxVenTimer1, "")
                CheckBoxVenTimer2.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxVenTimer2, "")
                CheckBoxVenTimer3.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxVenTimer3, "")
                CheckBoxVenTimer4.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxVenTimer4, "")

                CheckBoxSabTimer1.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxSabTimer1, "")
                CheckBoxSabTimer2.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxSabTimer2, "")
                CheckBoxSabTimer3.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxSabTimer3, "")
                CheckBoxSabTimer4.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxSabTimer4, "")

                CheckBoxDomTimer1.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxDomTimer1, "")
                CheckBoxDomTimer2.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxDomTimer2, "")
                CheckBoxDomTimer3.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxDomTimer3, "")
                CheckBoxDomTimer4.Checked = clsINI.INI_LEGGI(Percorso, sezMain, KeyCheckBoxDomTimer4, "")

                ' Hours and minutes are separate controls. Each is limited only by its own range,
                ' with no combined time check.
                NumericUpDownOreTimerSettimanale1.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyNumericUpDownOreTimerSettimanale1, "")
                ' Weekly hours for all four timers are read before any weekly minutes.
                NumericUpDownOreTimerSettimanale2.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyNumericUpDownOreTimerSettimanale2, "")
                NumericUpDownOreTimerSettimanale3.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyNumericUpDownOreTimerSettimanale3, "")
                NumericUpDownOreTimerSettimanale4.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyNumericUpDownOreTimerSettimanale4, "")

                NumericUpDownMinutiTimerSettimanale1.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyNumericUpDownMinutiTimerSettimanale1, "")
                NumericUpDownMinutiTimerSettimanale2.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyNumericUpDownMinutiTimerSettimanale2, "")
                NumericUpDownMinutiTimerSettimanale3.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyNumericUpDownMinutiTimerSettimanale3, "")
                NumericUpDownMinutiTimerSettimanale4.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyNumericUpDownMinutiTimerSettimanale4, "")

                ' No month is read for the monthly timers, so the day is bounded only by its own
                ' control.
                NumericUpDownGiornoTimerMensile1.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyNumericUpDownGiornoTimerMensile1, "")
                NumericUpDownGiornoTimerMensile2.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyNumericUpDownGiornoTimerMensile2, "")
                NumericUpDownGiornoTimerMensile3.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyNumericUpDownGiornoTimerMensile3, "")
                NumericUpDownGiornoTimerMensile4.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyNumericUpDownGiornoTimerMensile4, "")

                ' Monthly hours and minutes are separate controls, as for the weekly timers.
                NumericUpDownOreTimerMensile1.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyNumericUpDownOreTimerMensile1, "")
                NumericUpDownOreTimerMensile2.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyNumericUpDownOreTimerMensile2, "")
                NumericUpDownOreTimerMensile3.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyNumericUpDownOreTimerMensile3, "")
                NumericUpDownOreTimerMensile4.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyNumericUpDownOreTimerMensile4, "")

                NumericUpDownMinutiTimerMensile1.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyNumericUpDownMinutiTimerMensile1, "")
                NumericUpDownMinutiTimerMensile2.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyNumericUpDownMinutiTimerMensile2, "")
                NumericUpDownMinutiTimerMensile3.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyNumericUpDownMinutiTimerMensile3, "")
                ' This is the last read. Only after it do the step value and the buttons change.
                NumericUpDownMinutiTimerMensile4.Value = clsINI.INI_LEGGI(Percorso, sezMain, KeyNumericUpDownMinutiTimerMensile4, "")

                ' This is reached only when every read above succeeded. A partial load therefore
                ' never advances the wizard.
                stato = Schermata.CFG_CARICATA

                ' The step value is assigned before nuovaTab is called.
                nuovaTab()

                ' After a load, the wizard sits on step 7 with only backward navigation enabled.
                btnIndietro.Enabled = True
                ' A load does not change ButtonHome, so it keeps whatever state it had before.
                btnAvanti.Enabled = False

            End If

        Catch ex As Exception
            ' The error shows the ErrLoadFile resource text together with the exception. Fields
            ' already filled are not rolled back.
            visualizzaMsgErrore(My.Resources.ErrLoadFile, ex)
        End Try
    End Sub

#End Region

#End Region

End Class
