' Declares the state of the Procedura_guidata form: Friend WithEvents references to its controls,
' objects of types HexImage, SerialCommandProcessor, Controlli.clsSeriale and Controlli.clsModbus,
' three Integer-keyed dictionaries, a long run of String Key fields and eight Shared default_ini_
' strings. No field here has an initializer, so every reference starts as Nothing, every Integer
' and UInteger as 0 and every Boolean as False. Any method that reads one of these fields must run
' after the code that assigns it. The Shared fields are the only state common to all instances of
' the form; every other field belongs to one window.
Imports System

Imports System.Collections.Generic
Imports System.Threading

Imports System.Xml.XPath
Imports System.Xml.Xsl
Imports System.ComponentModel.ComponentResourceManager
Imports System.Xml.Serialization

Imports Controlli.ClsConstants
Imports System.Drawing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents Label141 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Count3, Count4 and Count1 blocks declare the same eleven control fields with matching
    ''' name stems (alarm, command and SMS group boxes, command combo, seconds box and label, alarm
    ''' text, action and SMS check boxes, alarm value, alarm enable combo), so a change made to one
    ''' counter's controls usually needs the same change to the other two. Because these are
    ''' WithEvents fields, assigning a new control moves any Handles-clause handlers to it, and
    ''' setting one to Nothing detaches them.
    ''' </summary>
    Friend WithEvents DratefenGroupBoxAlarmCount3 As DratefenGroupBox
    Friend WithEvents DratefenGroupBoxComandoCount3 As DratefenGroupBox
    Friend WithEvents ComboBoxComandoCount3 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxSecondiCount3 As System.Windows.Forms.TextBox
    Friend WithEvents LabelSecondiCount3 As System.Windows.Forms.Label
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBoxSMSCount3 As DratefenGroupBox
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAlarmTextCount3 As System.Windows.Forms.TextBox
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents Label239 As System.Windows.Forms.Label
    Friend WithEvents Label257 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxAzioneCount3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSMSCount3 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownAlarmvalueCount3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label263 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxAlarmEnableCount3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label264 As System.Windows.Forms.Label
    Friend WithEvents Label266 As System.Windows.Forms.Label
    ''' <summary>
    ''' Same control set as the Count3 block, for the fields suffixed Count4.
    ''' </summary>
    Friend WithEvents DratefenGroupBoxAlarmCount4 As DratefenGroupBox
    Friend WithEvents DratefenGroupBoxComandoCount4 As DratefenGroupBox
    Friend WithEvents ComboBoxComandoCount4 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxSecondiCount4 As System.Windows.Forms.TextBox
    Friend WithEvents LabelSecondiCount4 As System.Windows.Forms.Label
    Friend WithEvents Label268 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBoxSMSCount4 As DratefenGroupBox
    Friend WithEvents Label272 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAlarmTextCount4 As System.Windows.Forms.TextBox
    Friend WithEvents Label273 As System.Windows.Forms.Label
    Friend WithEvents Label274 As System.Windows.Forms.Label
    Friend WithEvents Label275 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxAzioneCount4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSMSCount4 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownAlarmvalueCount4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label276 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxAlarmEnableCount4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label277 As System.Windows.Forms.Label
    Friend WithEvents Label278 As System.Windows.Forms.Label
    ''' <summary>
    ''' Same control set again, for the fields suffixed Count1.
    ''' </summary>
    Friend WithEvents DratefenGroupBoxAlarmCount1 As DratefenGroupBox
    Friend WithEvents DratefenGroupBoxComandoCount1 As DratefenGroupBox
    Friend WithEvents ComboBoxComandoCount1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxSecondiCount1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelSecondiCount1 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBoxSMSCount1 As DratefenGroupBox
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAlarmTextCount1 As System.Windows.Forms.TextBox
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents Label345 As System.Windows.Forms.Label
    Friend WithEvents Label480 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxAzioneCount1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSMSCount1 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownAlarmvalueCount1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label491 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxAlarmEnableCount1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label494 As System.Windows.Forms.Label
    Friend WithEvents Label495 As System.Windows.Forms.Label
    ''' <summary>
    ''' Only the alarm and command group boxes are declared here with the Tot1 suffix; no Tot1
    ''' combo, text or check box field appears in this declaration list.
    ''' </summary>
    Friend WithEvents DratefenGroupBoxAlarmTot1 As DratefenGroupBox
    Friend WithEvents DratefenGroupBoxComandoTot1 As DratefenGroupBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal kept between Minimum and Maximum, and assigning a value
    ''' outside that range throws ArgumentOutOfRangeException. Values loaded from a file must
    ''' therefore be clamped before they are pushed into this control, numUpDownDecimal3 or the
    ''' Count4 counterparts below.
    ''' </summary>
    Friend WithEvents NumericUpDownPesoImpulsoCount3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label338 As System.Windows.Forms.Label
    Friend WithEvents Label349 As System.Windows.Forms.Label
    Friend WithEvents numUpDownDecimal3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents comboPesatura3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label363 As System.Windows.Forms.Label
    Friend WithEvents Label460 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Count4 weight controls mirror NumericUpDownPesoImpulsoCount3, numUpDownDecimal3 and
    ''' comboPesatura3, so the two sets need matching handling.
    ''' </summary>
    Friend WithEvents DratefenGroupBoxPesatura4 As DratefenGroupBox
    Friend WithEvents NumericUpDownPesoImpulsoCount4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label461 As System.Windows.Forms.Label
    Friend WithEvents Label462 As System.Windows.Forms.Label
    Friend WithEvents numUpDownDecimal4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents comboPesatura4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label465 As System.Windows.Forms.Label
    Friend WithEvents Label305 As System.Windows.Forms.Label
    ''' <summary>
    ''' The same Minimum/Maximum rule applies here: setting Value out of range throws instead of
    ''' clamping.
    ''' </summary>
    Friend WithEvents NumericUpDownDurataSquillo As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBoxDurataSquillo As DratefenGroupBox
    ''' <summary>
    ''' DsSMScomandi is typed through the EasyQuadaTo namespace rather than an Imports. A
    ''' BindingSource passes edits from bound controls to its underlying rows only when EndEdit is
    ''' called or the current position changes, so saving straight after an edit without EndEdit can
    ''' miss the last change.
    ''' </summary>
    Friend WithEvents DsSMScomandi As EasyQuadaTo.dsSMScomandi
    Friend WithEvents DataTable1BindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' Two export/import button pairs, the second pair suffixed 2. As WithEvents fields they can
    ''' take Click handlers through Handles clauses.
    ''' </summary>
    Friend WithEvents btnEsportaRubrica As System.Windows.Forms.Button
    Friend WithEvents btnImportaRubrica As System.Windows.Forms.Button
    Friend WithEvents btnEsportaRubrica2 As System.Windows.Forms.Button
    Friend WithEvents btnImportaRubrica2 As System.Windows.Forms.Button

#Region "Variables..."

    ''' <summary>
    ''' VB names are case-insensitive, so inside this class the identifier HexImage, in any casing,
    ''' names this field. VB's rule for a member named like its own type still lets Shared members
    ''' of the HexImage type be reached through that name.
    ''' </summary>
    Private hexImage As HexImage
    ''' <summary>
    ''' Starts as Nothing; any call through it before assignment throws NullReferenceException.
    ''' </summary>
    Private serialCommProc As SerialCommandProcessor

    ''' <summary>
    ''' These three are UInteger. VB checks integer overflow unless the project turns the check off,
    ''' so subtracting below zero, e.g. 0UI - 1UI, raises OverflowException instead of wrapping.
    ''' </summary>
    Private appLength As UInteger
    Private deletingPage As UInteger
    Private writingAddr As UInteger
    ''' <summary>
    ''' Signed Integer, unlike the three UInteger fields above it.
    ''' </summary>
    Private counter As Integer

    ''' <summary>
    ''' Declared without WithEvents, so the dialog's FileOk event cannot be bound with a Handles
    ''' clause; a handler has to be attached with AddHandler after the dialog is created.
    ''' </summary>
    Private openFileDialog1 As OpenFileDialog
    ''' <summary>
    ''' Both start at their defaults, 0 and False, on each new form instance.
    ''' </summary>
    Private barvalue As Integer
    Private fileOk As Boolean

    ''' <summary>
    ''' An array field with no size is Nothing until ReDim or an assignment gives it storage.
    ''' Reading Length or an element before that throws NullReferenceException, not
    ''' IndexOutOfRangeException.
    ''' </summary>
    Private postiOccupati() As Integer 'Per gestire le Sim no
    ''' <summary>
    ''' Nothing until assigned, like postiOccupati.
    ''' </summary>
    Private simNumeri As String()

    ''' <summary>
    ''' All three dictionaries are Nothing until created with New. Once created, reading a missing
    ''' key through the indexer throws KeyNotFoundException, so TryGetValue or ContainsKey is needed
    ''' for lookups that may miss. Add with a key already present throws ArgumentException, while
    ''' assigning through the indexer overwrites the old value.
    ''' </summary>
    Private comandiVelociId As Dictionary(Of Integer, Integer) 'Dictionary per gestire il posizionamento combobox Tab Fast
    ''' <summary>
    ''' Same creation and lookup rules as comandiVelociId; the two maps here use Integer keys and
    ''' String values.
    ''' </summary>
    Private codiciInternazionali As Dictionary(Of Integer, String)
    Private statoInternazionali As Dictionary(Of Integer, String)


    ''' <summary>
    ''' Dim at class level gives Private access, the same as the Private fields around it.
    ''' </summary>
    Dim cult As String  'Culture

    ''' <summary>
    ''' mode starts at 0 and flag_test_configurazione at False on each new instance.
    ''' </summary>
    Dim mode As Integer
    Dim flag_test_configurazione As Boolean

    ''' <summary>
    ''' Public, so any code holding the form can overwrite this path directly, with no check on the
    ''' value.
    ''' </summary>
    Public inifile As String

#End Region
#Region "Variabili Classe sviluppo 20/2/2013"

    ''' <summary>
    ''' Neither field is WithEvents, so events raised by these objects reach this form only through
    ''' AddHandler. Both are Nothing until assigned.
    ''' </summary>
    Private mCom As Controlli.clsSeriale
    Private mRtu As Controlli.clsModbus
    ''' <summary>
    ''' Removing a TabPage from a TabControl does not dispose it, so references held in this array
    ''' stay usable and the pages can be added back later.
    ''' </summary>
    Private tabs() As TabPage
    Private stato As Integer

    ''' <summary>
    ''' The ricaut fields start at Nothing or 0. ricautComs has no storage until an array is
    ''' assigned, so reading from it first throws NullReferenceException.
    ''' </summary>
    Private ricautComs() As String
    Private ricautIndCom As Integer
    Private ricautBaud As Integer
    Private ricautParity As Integer

    Private ricautAddr As Integer

    ''' <summary>
    ''' Starts at 0 on each new instance.
    ''' </summary>
    Private indice_comando As Integer

#End Region

#Region "Variables Lavorative 20/02/2013"

    ''' <summary>
    ''' Nothing until assigned, like every String field in this class.
    ''' </summary>
    Private sezMain As String  ' sezione padre

   'Key delle traduzioni
    Private KeyTextBoxLabelOpen As String
    ''' <summary>
    ''' Every Key field is a String without an initializer. VB's &amp; and = treat a Nothing string
    ''' as empty, but calling a member such as Trim or Length on one throws NullReferenceException,
    ''' so a key read before assignment behaves differently depending on how it is used.
    ''' </summary>
    Private KeyTextBoxLabelClose As String
    Private KeyTextBoxLabelEnable As String
    Private KeyTextBoxLabelDisable As String
    Private KeyTextBoxLabelIN1 As String
    Private KeyTextBoxLabelIN2 As String
    Private KeyTextBoxLabelIN3 As String
    Private KeyTextBoxLabelIN4 As String
    Private KeyTextBoxLabelCOUNT1 As String
    Private KeyTextBoxLabelCOUNT2 As String
    Private KeyTextBoxLabelCOUNT3 As String
    Private KeyTextBoxLabelCOUNT4 As String
    Private KeyTextBoxLabelTOT1 As String
    Private KeyTextBoxLabelTOT2 As String
    Private KeyTextBoxLabelTOT3 As String
    Private KeyTextBoxLabelTOT4 As String
    Private KeyTextBoxLabelOUT1 As String
    Private KeyTextBoxLabelOUT2 As String
    Private KeyTextBoxLabelVrete As String
    Private KeyTextBoxLabelSoglia As String

    ''' <summary>
    ''' SIM and credit keys, following the same Nothing-until-assigned rule as the label keys above.
    ''' </summary>
    Private KeyTipoSIM As String
    Private KeyOperatore As String
    Private KeyPin As String
    Private KeyPinCode As String
    Private KeyNRCredito As String
    Private KeyCreditMode As String
    Private KeySMSCreditText As String
    Private KeyNRCentroServizi As String
    Private KeyNazioneSim As String

    ''' <summary>
    ''' Number keys run from 1 to 5, but the matching Abilita keys start at 2, so slot 1 of each
    ''' list has no enable key of its own.
    ''' </summary>
    Private KeyNUMIN1 As String
    Private KeyNUMIN2 As String
    Private KeyNUMIN3 As String
    Private KeyNUMIN4 As String
    Private KeyNUMIN5 As String
    Private KeyAbilitaNUMIN2 As String
    Private KeyAbilitaNUMIN3 As String
    Private KeyAbilitaNUMIN4 As String
    Private KeyAbilitaNUMIN5 As String
    Private KeyNUMOUT1 As String
    Private KeyNUMOUT2 As String
    Private KeyNUMOUT3 As String
    Private KeyNUMOUT4 As String
    Private KeyNUMOUT5 As String
    Private KeyAbilitaNUMOUT2 As String
    Private KeyAbilitaNUMOUT3 As String
    Private KeyAbilitaNUMOUT4 As String
    Private KeyAbilitaNUMOUT5 As String

    ''' <summary>
    ''' Input keys come in four parallel sets of four (enable, type, delay, text), indexed 1 to 4.
    ''' </summary>
    Private KeyAlarmEnableIN1 As String
    Private KeyAlarmEnableIN2 As String
    Private KeyAlarmEnableIN3 As String
    Private KeyAlarmEnableIN4 As String

    Private KeyAlarmIN1Type As String
    Private KeyAlarmIN2Type As String
    Private KeyAlarmIN3Type As String
    Private KeyAlarmIN4Type As String

    Private KeyDelayIN1 As String
    Private KeyDelayIN2 As String
    Private KeyDelayIN3 As String
    Private KeyDelayIN4 As String

    Private KeyAlarmTextIN1 As String
    Private KeyAlarmTextIN2 As String
    Private KeyAlarmTextIN3 As String
    Private KeyAlarmTextIN4 As String

    ''' <summary>
    ''' Weight keys repeat the 1-to-4 pattern in three parallel sets: enable, pulse weight and
    ''' decimals.
    ''' </summary>
    Private KeyPesaturaAbil1 As String
    Private KeyPesaturaAbil2 As String
    Private KeyPesaturaAbil3 As String
    Private KeyPesaturaAbil4 As String

    Private KeyPesoImpulso1 As String
    Private KeyPesoImpulso2 As String
    Private KeyPesoImpulso3 As String
    Private KeyPesoImpulso4 As String

    Private KeyDecimalePesoImpulso1 As String
    Private KeyDecimalePesoImpulso2 As String
    Private KeyDecimalePesoImpulso3 As String
    Private KeyDecimalePesoImpulso4 As String

    ''' <summary>
    ''' Three keys for the Vrete alarm, with no index suffix.
    ''' </summary>
    Private KeyAlarmEnableVrete As String
    Private KeyDelayVreteAlarm As String
    Private KeyAlarmVreteText As String

    ''' <summary>
    ''' Counter keys form three parallel sets of four (enable, value, text), matching the
    ''' Count-suffixed controls declared above.
    ''' </summary>
    Private KeyAlarmEnableCount1 As String
    Private KeyAlarmEnableCount2 As String
    Private KeyAlarmEnableCount3 As String
    Private KeyAlarmEnableCount4 As String

    Private KeyAlarmvalueCount1 As String
    Private KeyAlarmvalueCount2 As String
    Private KeyAlarmvalueCount3 As String
    Private KeyAlarmvalueCount4 As String

    Private KeyAlarmTextCount1 As String
    Private KeyAlarmTextCount2 As String
    Private KeyAlarmTextCount3 As String
    Private KeyAlarmTextCount4 As String

    ''' <summary>
    ''' Tot keys repeat the counter pattern, indexed 1 to 4.
    ''' </summary>
    Private KeyAlarmEnableTot1 As String
    Private KeyAlarmEnableTot2 As String
    Private KeyAlarmEnableTot3 As String
    Private KeyAlarmEnableTot4 As String

    Private KeyAlarmValueTot1 As String
    Private KeyAlarmValueTot2 As String
    Private KeyAlarmValueTot3 As String
    Private KeyAlarmValueTot4 As String

    Private KeyAlarmTextTot1 As String
    Private KeyAlarmTextTot2 As String
    Private KeyAlarmTextTot3 As String
    Private KeyAlarmTextTot4 As String

    ''' <summary>
    ''' Temperature keys cover separate maximum and minimum enable, value and text fields, plus one
    ''' hysteresis key shared by both.
    ''' </summary>
    Private KeyAlarmEnableTempMAX As String
    Private KeyTextBoxAlarmTextTmax As String
    Private KeyTextBoxAlarmTextTmin As String
    Private KeyAlarmEnableTempMIN As String
    Private KeyAlarmValueTempMax As String
    Private KeyAlarmValueTempMin As String
    Private KeyTempHyst As String

    ''' <summary>
    ''' Output, redirection and zero-cost command keys, each a single field with no index.
    ''' </summary>
    Private KeyOutType1 As String
    Private KeyOutType2 As String
    Private KeyRedirezioneSMS As String
    Private KeyComandoCostoZeroEnable As String
    Private KeyComandoCostoZero As String
    Private KeySecondiComandoCostoZero As String

    ''' <summary>
    ''' One key for the NumericUpDownDurataSquillo setting.
    ''' </summary>
    Private KeyDurataSquillo As String


    ''' <summary>
    ''' KeyFast0 to KeyFast15 are sixteen fields indexed from 0, unlike most groups here, which
    ''' start at 1.
    ''' </summary>
    Private KeyFast0 As String
    Private KeyFast1 As String
    Private KeyFast2 As String
    Private KeyFast3 As String
    Private KeyFast4 As String
    Private KeyFast5 As String
    Private KeyFast6 As String
    Private KeyFast7 As String
    Private KeyFast8 As String
    Private KeyFast9 As String
    Private KeyFast10 As String
    Private KeyFast11 As String
    Private KeyFast12 As String
    Private KeyFast13 As String
    Private KeyFast14 As String
    Private KeyFast15 As String

    ''' <summary>
    ''' Two temporizzazione keys, indexed 1 and 2.
    ''' </summary>
    Private KeyTemporizzazione1 As String
    Private KeyTemporizzazione2 As String

    ''' <summary>
    ''' KeySecondi0 to KeySecondi15 match KeyFast0 to KeyFast15 one for one by index; the unnumbered
    ''' KeySecondi further down is a separate field.
    ''' </summary>
    Private KeySecondi0 As String
    Private KeySecondi1 As String
    Private KeySecondi2 As String
    Private KeySecondi3 As String
    Private KeySecondi4 As String
    Private KeySecondi5 As String
    Private KeySecondi6 As String
    Private KeySecondi7 As String
    Private KeySecondi8 As String
    Private KeySecondi9 As String
    Private KeySecondi10 As String
    Private KeySecondi11 As String
    Private KeySecondi12 As String
    Private KeySecondi13 As String
    Private KeySecondi14 As String
    Private KeySecondi15 As String

    ''' <summary>
    ''' Six date and time component keys, from year down to seconds.
    ''' </summary>
    Private KeyAnno As String
    Private KeyMese As String
    Private KeyGiorno As String
    Private KeyOra As String
    Private KeyMinuto As String
    Private KeySecondi As String

    ''' <summary>
    ''' Inc keys form four parallel sets (enable, value, label, time), indexed 1 to 4.
    ''' </summary>
    Private KeyIncAbil1 As String
    Private KeyIncAbil2 As String
    Private KeyIncAbil3 As String
    Private KeyIncAbil4 As String

    Private KeyIncVal1 As String
    Private KeyIncVal2 As String
    Private KeyIncVal3 As String
    Private KeyIncVal4 As String

    Private KeyIncLabel1 As String
    Private KeyIncLabel2 As String
    Private KeyIncLabel3 As String
    Private KeyIncLabel4 As String

    Private KeyIncTempo1 As String
    Private KeyIncTempo2 As String
    Private KeyIncTempo3 As String
    Private KeyIncTempo4 As String
    ''' <summary>
    ''' Acknowledge keys are split by SMS versus ring and by data versus voice, giving four
    ''' combinations, plus the phone-book enable key.
    ''' </summary>
    Private KeySmsAckDati As String
    Private KeySmsAckVoce As String
    Private KeyRingAckDati As String
    Private KeyRingAckVoce As String
    Private KeyAbilitaRubrica As String

    ''' <summary>
    ''' Per-input keys for send-SMS, action and command, three sets indexed 1 to 4.
    ''' </summary>
    Private KeyCheckBoxInviaSMSIN1 As String
    Private KeyCheckBoxInviaSMSIN2 As String
    Private KeyCheckBoxInviaSMSIN3 As String
    Private KeyCheckBoxInviaSMSIN4 As String

    Private KeyCheckBoxEseguiAzioneIN1 As String
    Private KeyCheckBoxEseguiAzioneIN2 As String
    Private KeyCheckBoxEseguiAzioneIN3 As String
    Private KeyCheckBoxEseguiAzioneIN4 As String

    Private KeyComboBoxComandoIN1 As String
    Private KeyComboBoxComandoIN2 As String
    Private KeyComboBoxComandoIN3 As String
    Private KeyComboBoxComandoIN4 As String

    ''' <summary>
    ''' The Vrete and blackout action keys have no index suffix.
    ''' </summary>
    Private KeyCheckBoxInviaSMSVrete As String
    Private KeyCheckBoxEsegueAzioneVRete As String
    Private KeyComboBoxComandoBlackout As String

    ''' <summary>
    ''' Counter and Tot action keys each form three sets of four: SMS check box, command check box
    ''' and command combo.
    ''' </summary>
    Private KeyCheckBoxSMSCount1 As String
    Private KeyCheckBoxSMSCount2 As String
    Private KeyCheckBoxSMSCount3 As String
    Private KeyCheckBoxSMSCount4 As String
    Private KeyCheckBoxComandoCount1 As String
    Private KeyCheckBoxComandoCount2 As String
    Private KeyCheckBoxComandoCount3 As String
    Private KeyCheckBoxComandoCount4 As String
    Private KeyComboBoxComandoCount1 As String
    Private KeyComboBoxComandoCount2 As String
    Private KeyComboBoxComandoCount3 As String
    Private KeyComboBoxComandoCount4 As String

    Private KeyCheckBoxSMSTot1 As String
    Private KeyCheckBoxSMSTot2 As String
    Private KeyCheckBoxSMSTot3 As String
    Private KeyCheckBoxSMSTot4 As String
    Private KeyCheckBoxComandoTot1 As String
    Private KeyCheckBoxComandoTot2 As String
    Private KeyCheckBoxComandoTot3 As String
    Private KeyCheckBoxComandoTot4 As String
    Private KeyComboBoxComandoTot1 As String
    Private KeyComboBoxComandoTot2 As String
    Private KeyComboBoxComandoTot3 As String
    Private KeyComboBoxComandoTot4 As String

    ''' <summary>
    ''' Tmax and Tmin each get their own send-SMS, command check box and command combo keys.
    ''' </summary>
    Private KeyCheckBoxInviaSMSTmax As String
    Private KeyCheckBoxComandoTmax As String
    Private KeyComboBoxComandoTmax As String
    Private KeyCheckBoxInviaSMSTmin As String
    Private KeyCheckBoxComandoTmin As String
    Private KeyComboBoxComandoTmin As String
    ''' <summary>
    ''' Timer keys come in sets of four indexed 1 to 4: enable, type, command and minutes, then one
    ''' check-box key per weekday (Lun to Dom) for each timer.
    ''' </summary>
    Private KeyComboBoxAbilitaTimer1 As String
    Private KeyComboBoxAbilitaTimer2 As String
    Private KeyComboBoxAbilitaTimer3 As String
    Private KeyComboBoxAbilitaTimer4 As String
    Private KeyComboBoxTipoTimer1 As String
    Private KeyComboBoxTipoTimer2 As String
    Private KeyComboBoxTipoTimer3 As String
    Private KeyComboBoxTipoTimer4 As String
    Private KeyComboBoxComandoTimer1 As String
    Private KeyComboBoxComandoTimer2 As String
    Private KeyComboBoxComandoTimer3 As String
    Private KeyComboBoxComandoTimer4 As String
    Private KeyNumericUpDownTimerMinuti1 As String
    Private KeyNumericUpDownTimerMinuti2 As String
    Private KeyNumericUpDownTimerMinuti3 As String
    Private KeyNumericUpDownTimerMinuti4 As String
    Private KeyCheckBoxLunTimer1 As String
    Private KeyCheckBoxLunTimer2 As String
    Private KeyCheckBoxLunTimer3 As String
    Private KeyCheckBoxLunTimer4 As String
    Private KeyCheckBoxMarTimer1 As String
    Private KeyCheckBoxMarTimer2 As String
    Private KeyCheckBoxMarTimer3 As String
    Private KeyCheckBoxMarTimer4 As String
    Private KeyCheckBoxMerTimer1 As String
    Private KeyCheckBoxMerTimer2 As String
    Private KeyCheckBoxMerTimer3 As String
    Private KeyCheckBoxMerTimer4 As String
    Private KeyCheckBoxGioTimer1 As String
    Private KeyCheckBoxGioTimer2 As String
    Private KeyCheckBoxGioTimer3 As String
    Private KeyCheckBoxGioTimer4 As String
    Private KeyCheckBoxVenTimer1 As String
    Private KeyCheckBoxVenTimer2 As String
    Private KeyCheckBoxVenTimer3 As String
    Private KeyCheckBoxVenTimer4 As String
    Private KeyCheckBoxSabTimer1 As String
    Private KeyCheckBoxSabTimer2 As String
    Private KeyCheckBoxSabTimer3 As String
    Private KeyCheckBoxSabTimer4 As String
    Private KeyCheckBoxDomTimer1 As String
    Private KeyCheckBoxDomTimer2 As String
    Private KeyCheckBoxDomTimer3 As String
    Private KeyCheckBoxDomTimer4 As String
    ''' <summary>
    ''' Weekly timers store hour and minute; monthly timers add a day key, each again for timers 1
    ''' to 4.
    ''' </summary>
    Private KeyNumericUpDownOreTimerSettimanale1 As String
    Private KeyNumericUpDownOreTimerSettimanale2 As String
    Private KeyNumericUpDownOreTimerSettimanale3 As String
    Private KeyNumericUpDownOreTimerSettimanale4 As String
    Private KeyNumericUpDownMinutiTimerSettimanale1 As String
    Private KeyNumericUpDownMinutiTimerSettimanale2 As String
    Private KeyNumericUpDownMinutiTimerSettimanale3 As String
    Private KeyNumericUpDownMinutiTimerSettimanale4 As String
    Private KeyNumericUpDownGiornoTimerMensile1 As String
    Private KeyNumericUpDownGiornoTimerMensile2 As String
    Private KeyNumericUpDownGiornoTimerMensile3 As String
    Private KeyNumericUpDownGiornoTimerMensile4 As String
    Private KeyNumericUpDownOreTimerMensile1 As String
    Private KeyNumericUpDownOreTimerMensile2 As String
    Private KeyNumericUpDownOreTimerMensile3 As String
    Private KeyNumericUpDownOreTimerMensile4 As String
    Private KeyNumericUpDownMinutiTimerMensile1 As String
    Private KeyNumericUpDownMinutiTimerMensile2 As String
    Private KeyNumericUpDownMinutiTimerMensile3 As String
    Private KeyNumericUpDownMinutiTimerMensile4 As String
    ''' <summary>
    ''' Deferred-action keys hold enable, command, day, month, year, hour and minute as separate
    ''' fields, so a full date-time is split across seven strings.
    ''' </summary>
    Private KeyComboBoxAbilitaAzionePosticipata As String

    Private KeyComboBoxComandoPosticipato As String
    Private KeyNumericUpDownGiornoAzionePosticipata As String
    Private KeyNumericUpDownMeseAzionePosticipata As String
    Private KeyNumericUpDownAnnoAzionePosticipata As String
    Private KeyNumericUpDownOraComandoPosticipato As String
    Private KeyNumericUpDownMinutiComandoPosticipato As String


    ''' <summary>
    ''' Shared fields hold one value for the whole application domain and can be read without a form
    ''' instance. Changing one through any instance changes it for all of them, and each starts as
    ''' Nothing until assigned.
    ''' </summary>
    Public Shared default_ini_avanzata As String
    Public Shared default_ini_antifurto As String
    Public Shared default_ini_solare As String
    Public Shared default_ini_vending As String
    Public Shared default_ini_timers As String
    Public Shared default_ini_blackout As String
    Public Shared default_ini_boiler As String
    Public Shared default_ini_gate As String

#End Region

#Region " Variables "
    ''' <summary>
    ''' dimVALIS is a separate count with nothing tying it to VALIs.Length, so a loop bounded by
    ''' dimVALIS throws IndexOutOfRangeException if the count exceeds the array's real size.
    ''' </summary>
    Private VALIs As Integer()
    Private dimVALIS As Integer
    ''' <summary>
    ''' Nothing until assigned; combining it into a path before assignment yields no directory part.
    ''' </summary>
    Private wkdir As String

    ''' <summary>
    ''' The ra_ fields start at Nothing, 0 and False. ra_values needs an array assigned before use,
    ''' and ra_index, if used to index it, must stay below ra_values.Length.
    ''' </summary>
    Private ra_values() As String
    Private ra_index As Integer
    Private ra_addr As Integer
    Private ra_addr_max As Integer
    Private ra_total As Integer
    Private ra_tent As Integer
    Private ra_newAddr As Boolean
    ''' <summary>
    ''' offline starts as False and firmwareVers as 0 on each new instance.
    ''' </summary>
    Private offline As Boolean
    Private firmwareVers As Integer


#End Region
End Class
