' Keeps a settings form's dependent controls in step with the combo boxes and check boxes that
' govern them, and fills the lookup tables and lists the form uses. Weighting combos disable their
' group box and reset its two numeric fields on index 0. Alarm handlers call shared refresh
' routines that recompute every dependent control from the current state. Three dictionaries are
' keyed by the same zero-based index that the matching combo box uses, so a selected index serves
' directly as the lookup key. Small helpers turn an integer offset into whole hours or days by
' integer division.
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

#Region "Impulsi"
    ''' <summary>
    ''' Runs on every selection change, including changes made from code, so loading saved settings
    ''' into comboPesatura2 also resets or enables its group box.
    ''' </summary>
    Private Sub comboPesatura2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboPesatura2.SelectedIndexChanged

        If (comboPesatura2.SelectedIndex = 0) Then 'If the combo box is disabled or peso is selected , we will disable its groupbox
            DratefenGroupBoxPesatura2.Enabled = False
            ' The reset makes a disabled group hold fixed values (count 1, no decimals) rather
            ' than stale ones; each assigned value must lie within the control's Minimum and
            ' Maximum or NumericUpDown throws.
            NumericUpDownPesoImpulsoCount2.Value = 1
            numUpDownDecimal2.Value = 0
        Else
            DratefenGroupBoxPesatura2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule as comboPesatura2, applied to the third set of weighting controls: index 0
    ''' disables and resets, and any other index, including -1 for no selection, enables.
    ''' </summary>
    Private Sub comboPesatura3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboPesatura3.SelectedIndexChanged
        If (comboPesatura3.SelectedIndex = 0) Then
            DratefenGroupBoxPesatura3.Enabled = False
            NumericUpDownPesoImpulsoCount3.Value = 1
            numUpDownDecimal3.Value = 0
        Else
            DratefenGroupBoxPesatura3.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule again for the fourth set; the three handlers are independent, so changing one
    ''' combo never touches another group.
    ''' </summary>
    Private Sub comboPesatura4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboPesatura4.SelectedIndexChanged
        If (comboPesatura4.SelectedIndex = 0) Then
            DratefenGroupBoxPesatura4.Enabled = False
            NumericUpDownPesoImpulsoCount4.Value = 1
            numUpDownDecimal4.Value = 0
        Else
            DratefenGroupBoxPesatura4.Enabled = True
        End If
    End Sub


#End Region

#Region "Allarmi"
    ''' <summary>
    ''' Delegates to AlarmIN3, which rebuilds the enabled and visible state of all IN3 alarm
    ''' controls from scratch rather than just the action fields.
    ''' </summary>
    Private Sub CheckBoxEseguiAzioneIN3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxEseguiAzioneIN3.CheckedChanged
        Call AlarmIN3()
    End Sub

    Private Sub ComboBoxSmsAckDati_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSmsAckDati.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' The ring-duration group depends on two combos, so both handlers test the same pair; the
    ''' group is enabled when either combo sits at index 2 and disabled otherwise, including when
    ''' both are unselected (-1).
    ''' </summary>
    Private Sub ComboBoxSmsAckVoce_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSmsAckVoce.SelectedIndexChanged
        If ComboBoxSmsAckVoce.SelectedIndex = 2 Or comboBoxRingAckVoce.SelectedIndex = 2 Then
            DratefenGroupBoxDurataSquillo.Enabled = True
        Else
            DratefenGroupBoxDurataSquillo.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the handler above so that the result is the same whichever of the two combos changed
    ''' last.
    ''' </summary>
    Private Sub comboBoxRingAckVoce_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxRingAckVoce.SelectedIndexChanged
        If ComboBoxSmsAckVoce.SelectedIndex = 2 Or comboBoxRingAckVoce.SelectedIndex = 2 Then
            DratefenGroupBoxDurataSquillo.Enabled = True
        Else
            DratefenGroupBoxDurataSquillo.Enabled = False
        End If
    End Sub
#End Region
#Region "Allarmi_T"

    ''' <summary>
    ''' The SMS and action check boxes for Tmax both call AlarmTmax, so a change to either one
    ''' re-runs the same routine against the current state of both.
    ''' </summary>
    Private Sub CheckBoxInviaSMSTmax_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxInviaSMSTmax.CheckedChanged
        Call AlarmTmax()
    End Sub

    Private Sub CheckBoxAzioneTmax_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxAzioneTmax.CheckedChanged
        Call AlarmTmax()
    End Sub

    ''' <summary>
    ''' The Tmin pair works the same way, with both check boxes routed to AlarmTmin.
    ''' </summary>
    Private Sub CheckBoxInviaSMSTmin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxInviaSMSTmin.CheckedChanged
        Call AlarmTmin()
    End Sub

    Private Sub CheckBoxAzioneTmin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxAzioneTmin.CheckedChanged
        Call AlarmTmin()
    End Sub
#End Region

    ''' <summary>
    ''' Keys 0 to 55 follow the order of the 56 CmdFast resource strings in
    ''' PopolaComboboxComandiVeloci, so a command combo's SelectedIndex is the key that gives that
    ''' command's numeric value here. Add throws if a key is already present, so this must run only
    ''' once, against an empty dictionary.
    ''' </summary>
    Public Sub comandiVelociId_Riempi()
        ' Key 0 pairs with CmdFast0, the first item in every command combo.
        comandiVelociId.Add(0, 0)
        comandiVelociId.Add(1, 272)
        comandiVelociId.Add(2, 273)
        comandiVelociId.Add(3, 336)
        comandiVelociId.Add(4, 337)
        comandiVelociId.Add(5, 256)
        comandiVelociId.Add(6, 257)
        comandiVelociId.Add(7, 320)
        comandiVelociId.Add(8, 321)
        comandiVelociId.Add(9, 592)
        comandiVelociId.Add(10, 576)
        comandiVelociId.Add(11, 593)
        comandiVelociId.Add(12, 577)
        comandiVelociId.Add(13, 594)
        comandiVelociId.Add(14, 578)
        comandiVelociId.Add(15, 595)
        comandiVelociId.Add(16, 579)
        comandiVelociId.Add(17, 544)
        comandiVelociId.Add(18, 545)
        comandiVelociId.Add(19, 546)
        comandiVelociId.Add(20, 547)
        comandiVelociId.Add(21, 288)
        comandiVelociId.Add(22, 289)
        comandiVelociId.Add(23, 4097)
        comandiVelociId.Add(24, 4416)
        comandiVelociId.Add(25, 4368)
        comandiVelociId.Add(26, 4384)
        comandiVelociId.Add(27, 4360)
        comandiVelociId.Add(28, 4361)
        comandiVelociId.Add(29, 4362)
        comandiVelociId.Add(30, 4363)
        comandiVelociId.Add(31, 4480)
        comandiVelociId.Add(32, 868)
        comandiVelociId.Add(33, 869)
        comandiVelociId.Add(34, 870)
        comandiVelociId.Add(35, 871)
        comandiVelociId.Add(36, 836)
        comandiVelociId.Add(37, 837)
        comandiVelociId.Add(38, 838)
        comandiVelociId.Add(39, 839)
        comandiVelociId.Add(40, 3456)
        comandiVelociId.Add(41, 3200)
        comandiVelociId.Add(42, 2237)
        comandiVelociId.Add(43, 3076)
        comandiVelociId.Add(44, 3080)
        comandiVelociId.Add(45, 3088)
        comandiVelociId.Add(46, 3104)
        comandiVelociId.Add(47, 3332)
        comandiVelociId.Add(48, 3336)
        comandiVelociId.Add(49, 3344)
        comandiVelociId.Add(50, 3360)
        comandiVelociId.Add(51, 1317)
        comandiVelociId.Add(52, 1349)
        comandiVelociId.Add(53, 3136)
        comandiVelociId.Add(54, 3392)
        comandiVelociId.Add(55, 2928)
    End Sub

    ''' <summary>
    ''' Keys 0 to 93 must stay contiguous and in the same order as codiciInternazionali, because
    ''' PopolaComboBoxNazioneSim loads combo items by key and the same index then addresses both
    ''' tables. For example, key 44 gives "Italy" here and "+39" there. Calling this twice throws on
    ''' the duplicate keys.
    ''' </summary>
    Public Sub international_country_Riempi()
        ' Entry 0 is the catch-all and pairs with the bare "+" prefix at key 0 of the code table.
        statoInternazionali.Add(0, "Other")
        statoInternazionali.Add(1, "Afghanistan")
        statoInternazionali.Add(2, "Albania")
        statoInternazionali.Add(3, "Andorra")
        statoInternazionali.Add(4, "Argentine")
        statoInternazionali.Add(5, "Armenia")
        statoInternazionali.Add(6, "Australia")
        statoInternazionali.Add(7, "Austria")
        statoInternazionali.Add(8, "Bahrain")
        statoInternazionali.Add(9, "Belarus")
        statoInternazionali.Add(10, "Belgium")
        statoInternazionali.Add(11, "Bolivia")
        statoInternazionali.Add(12, "Bosnia and Herzegovina")
        statoInternazionali.Add(13, "Brazil")
        statoInternazionali.Add(14, "Brunei")
        statoInternazionali.Add(15, "Bulgaria")
        statoInternazionali.Add(16, "CANADA")
        statoInternazionali.Add(17, "Chile")
        statoInternazionali.Add(18, "China")
        statoInternazionali.Add(19, "Colombia")
        statoInternazionali.Add(20, "Costa Rica")
        statoInternazionali.Add(21, "Croatia")
        statoInternazionali.Add(22, "Cuba")
        statoInternazionali.Add(23, "Cyprus")
        statoInternazionali.Add(24, "Czech Republic")
        statoInternazionali.Add(25, "Denmark")
        statoInternazionali.Add(26, "Ecuador")
        statoInternazionali.Add(27, "Egypt")
        statoInternazionali.Add(28, "Estonia")
        statoInternazionali.Add(29, "Finland")
        statoInternazionali.Add(30, "France")
        statoInternazionali.Add(31, "Georgia")
        statoInternazionali.Add(32, "Germany")
        statoInternazionali.Add(33, "Gibraltar")
        statoInternazionali.Add(34, "Greece")
        statoInternazionali.Add(35, "Greenland")
        statoInternazionali.Add(36, "Hong Kong")
        statoInternazionali.Add(37, "Hungary")
        statoInternazionali.Add(38, "Iceland")
        statoInternazionali.Add(39, "India")
        statoInternazionali.Add(40, "Indonesia")
        statoInternazionali.Add(41, "Iran")
        statoInternazionali.Add(42, "Ireland")
        statoInternazionali.Add(43, "Israel")
        statoInternazionali.Add(44, "Italy")
        statoInternazionali.Add(45, "Japan")
        statoInternazionali.Add(46, "Kazakhstan")
        statoInternazionali.Add(47, "Korea")
        statoInternazionali.Add(48, "Latvia")
        statoInternazionali.Add(49, "Liechtenstein")
        statoInternazionali.Add(50, "Lithuania")
        statoInternazionali.Add(51, "Luxembourg")
        statoInternazionali.Add(52, "Macao")
        statoInternazionali.Add(53, "Maldives")
        statoInternazionali.Add(54, "Malta")
        statoInternazionali.Add(55, "Mexico")
        statoInternazionali.Add(56, "Moldova")
        statoInternazionali.Add(57, "Monaco")
        statoInternazionali.Add(58, "Montenegro")
        statoInternazionali.Add(59, "Netherlands")
        statoInternazionali.Add(60, "New Zealand")
        statoInternazionali.Add(61, "Norway")
        statoInternazionali.Add(62, "Pakistan")
        statoInternazionali.Add(63, "Panama")
        statoInternazionali.Add(64, "Paraguay")
        statoInternazionali.Add(65, "Peru")
        statoInternazionali.Add(66, "Philippines")
        statoInternazionali.Add(67, "Poland")
        statoInternazionali.Add(68, "Portugal")
        statoInternazionali.Add(69, "Puerto Rico")
        statoInternazionali.Add(70, "Qatar")
        statoInternazionali.Add(71, "Romania")
        statoInternazionali.Add(72, "Russian Federation")
        statoInternazionali.Add(73, "San Marino")
        statoInternazionali.Add(74, "Saudi Arabia")
        statoInternazionali.Add(75, "Serbia")
        statoInternazionali.Add(76, "Singapore")
        statoInternazionali.Add(77, "Slovak Republic")
        statoInternazionali.Add(78, "Slovenia")
        statoInternazionali.Add(79, "Spain")
        statoInternazionali.Add(80, "Sweden")
        statoInternazionali.Add(81, "Switzerland")
        statoInternazionali.Add(82, "Taiwan")
        statoInternazionali.Add(83, "Thailand")
        statoInternazionali.Add(84, "Tunisia")
        statoInternazionali.Add(85, "Turkey")
        statoInternazionali.Add(86, "Ukraine")
        statoInternazionali.Add(87, "United Arab Emirates")
        statoInternazionali.Add(88, "United Kingdom")
        statoInternazionali.Add(89, "United States of America")
        statoInternazionali.Add(90, "Uruguay")
        statoInternazionali.Add(91, "Uzbekistan")
        statoInternazionali.Add(92, "Venezuela")
        statoInternazionali.Add(93, "Viet Nam")
    End Sub

    ''' <summary>
    ''' Each key holds the dialling prefix for the country under the same key in
    ''' statoInternazionali. Keys are unique but values are not, so only the country-to-code
    ''' direction is unambiguous.
    ''' </summary>
    Public Sub international_code_Riempi()
        codiciInternazionali.Add(0, "+")
        codiciInternazionali.Add(1, "+93")
        codiciInternazionali.Add(2, "+355")
        codiciInternazionali.Add(3, "+376")
        codiciInternazionali.Add(4, "+54")
        codiciInternazionali.Add(5, "+374")
        codiciInternazionali.Add(6, "+61")
        codiciInternazionali.Add(7, "+43")
        codiciInternazionali.Add(8, "+973")
        codiciInternazionali.Add(9, "+375")
        codiciInternazionali.Add(10, "+32")
        codiciInternazionali.Add(11, "+591")
        codiciInternazionali.Add(12, "+387")
        codiciInternazionali.Add(13, "+55")
        codiciInternazionali.Add(14, "+673")
        codiciInternazionali.Add(15, "+359")
        ' "+1" also appears at keys 69 and 89, so looking up a country from this prefix alone
        ' would match three entries.
        codiciInternazionali.Add(16, "+1")
        codiciInternazionali.Add(17, "+56")
        codiciInternazionali.Add(18, "+86")
        codiciInternazionali.Add(19, "+57")
        codiciInternazionali.Add(20, "+506")
        codiciInternazionali.Add(21, "+385")
        codiciInternazionali.Add(22, "+53")
        codiciInternazionali.Add(23, "+357")
        codiciInternazionali.Add(24, "+420")
        codiciInternazionali.Add(25, "+45")
        codiciInternazionali.Add(26, "+593")
        codiciInternazionali.Add(27, "+20")
        codiciInternazionali.Add(28, "+372")
        codiciInternazionali.Add(29, "+358")
        codiciInternazionali.Add(30, "+33")
        codiciInternazionali.Add(31, "+995")
        codiciInternazionali.Add(32, "+49")
        codiciInternazionali.Add(33, "+350")
        codiciInternazionali.Add(34, "+30")
        codiciInternazionali.Add(35, "+299")
        codiciInternazionali.Add(36, "+852")
        codiciInternazionali.Add(37, "+36")
        codiciInternazionali.Add(38, "+354")
        codiciInternazionali.Add(39, "+91")
        codiciInternazionali.Add(40, "+62")
        codiciInternazionali.Add(41, "+98")
        codiciInternazionali.Add(42, "+353")
        codiciInternazionali.Add(43, "+972")
        codiciInternazionali.Add(44, "+39")
        codiciInternazionali.Add(45, "+81")
        ' "+7" is repeated at key 72, the second country with this prefix.
        codiciInternazionali.Add(46, "+7")
        codiciInternazionali.Add(47, "+82")
        codiciInternazionali.Add(48, "+371")
        codiciInternazionali.Add(49, "+423")
        codiciInternazionali.Add(50, "+370")
        codiciInternazionali.Add(51, "+352")
        codiciInternazionali.Add(52, "+853")
        codiciInternazionali.Add(53, "+960")
        codiciInternazionali.Add(54, "+356")
        codiciInternazionali.Add(55, "+52")
        codiciInternazionali.Add(56, "+373")
        codiciInternazionali.Add(57, "+377")
        codiciInternazionali.Add(58, "+382")
        codiciInternazionali.Add(59, "+31")
        codiciInternazionali.Add(60, "+64")
        codiciInternazionali.Add(61, "+47")
        codiciInternazionali.Add(62, "+92")
        codiciInternazionali.Add(63, "+507")
        codiciInternazionali.Add(64, "+595")
        codiciInternazionali.Add(65, "+51")
        codiciInternazionali.Add(66, "+63")
        codiciInternazionali.Add(67, "+48")
        codiciInternazionali.Add(68, "+351")
        codiciInternazionali.Add(69, "+1")
        codiciInternazionali.Add(70, "+974")
        codiciInternazionali.Add(71, "+40")
        codiciInternazionali.Add(72, "+7")
        codiciInternazionali.Add(73, "+378")
        codiciInternazionali.Add(74, "+966")
        codiciInternazionali.Add(75, "+381")
        codiciInternazionali.Add(76, "+65")
        codiciInternazionali.Add(77, "+421")
        codiciInternazionali.Add(78, "+386")
        codiciInternazionali.Add(79, "+34")
        codiciInternazionali.Add(80, "+46")
        codiciInternazionali.Add(81, "+41")
        codiciInternazionali.Add(82, "+886")
        codiciInternazionali.Add(83, "+66")
        codiciInternazionali.Add(84, "+216")
        codiciInternazionali.Add(85, "+90")
        codiciInternazionali.Add(86, "+380")
        codiciInternazionali.Add(87, "+971")
        codiciInternazionali.Add(88, "+44")
        codiciInternazionali.Add(89, "+1")
        codiciInternazionali.Add(90, "+598")
        codiciInternazionali.Add(91, "+998")
        codiciInternazionali.Add(92, "+58")
        codiciInternazionali.Add(93, "+84")
    End Sub

    ''' <summary>
    ''' Items are appended without clearing the list first, so running this twice lists every
    ''' country twice. It depends on international_country_Riempi having already filled
    ''' statoInternazionali.
    ''' </summary>
    Private Sub PopolaComboBoxNazioneSim()
        Dim nazione As String = ""
        Dim i As Integer
        ' The loop asks for keys 0 to Count-1, so it shows every entry only while the keys stay
        ' contiguous from 0. With a gap, missing keys are skipped and the highest ones are never
        ' reached.
        For i = 0 To statoInternazionali.Count - 1
            Try
                ' A key that is not found makes TryGetValue set nazione to Nothing, and the Add
                ' that follows throws. The empty Catch then drops that key and the loop moves on.
                statoInternazionali.TryGetValue(i, nazione)
                ComboBoxNazioneSim.Items.Add(nazione)
            Catch ex As Exception
            End Try
        Next
    End Sub

    Private Sub PopolaComboboxComandiVeloci()
        ' The array order fixes each command's position in every combo below, and position n must
        ' match key n of comandiVelociId.
        Dim comandi() As String = New String() {My.Resources.CmdFast0, My.Resources.CmdFast1, My.Resources.CmdFast2, My.Resources.CmdFast3, _
                                                My.Resources.CmdFast4, My.Resources.CmdFast5, My.Resources.CmdFast6, My.Resources.CmdFast7, _
                                                My.Resources.CmdFast8, My.Resources.CmdFast9, My.Resources.CmdFast10, My.Resources.CmdFast11, _
                                                My.Resources.CmdFast12, My.Resources.CmdFast13, My.Resources.CmdFast14, My.Resources.CmdFast15, _
                                                My.Resources.CmdFast16, My.Resources.CmdFast17, My.Resources.CmdFast18, My.Resources.CmdFast19, _
                                                My.Resources.CmdFast20, My.Resources.CmdFast21, My.Resources.CmdFast22, My.Resources.CmdFast23, _
                                                My.Resources.CmdFast24, My.Resources.CmdFast25, My.Resources.CmdFast26, My.Resources.CmdFast27, _
                                                My.Resources.CmdFast28, My.Resources.CmdFast29, My.Resources.CmdFast30, My.Resources.CmdFast31, _
                                                My.Resources.CmdFast32, My.Resources.CmdFast33, My.Resources.CmdFast34, My.Resources.CmdFast35, _
                                                My.Resources.CmdFast36, My.Resources.CmdFast37, My.Resources.CmdFast38, My.Resources.CmdFast39, _
                                                My.Resources.CmdFast40, My.Resources.CmdFast41, My.Resources.CmdFast42, My.Resources.CmdFast43, _
                                                My.Resources.CmdFast44, My.Resources.CmdFast45, My.Resources.CmdFast46, My.Resources.CmdFast47, _
                                                My.Resources.CmdFast48, My.Resources.CmdFast49, My.Resources.CmdFast50, My.Resources.CmdFast51, _
                                                My.Resources.CmdFast52, My.Resources.CmdFast53, My.Resources.CmdFast54, My.Resources.CmdFast55}

        ' Clearing before the AddRange calls makes this method safe to re-run without duplicating
        ' items. In WinForms, clearing also resets each combo's SelectedIndex to -1, so any
        ' selection has to be restored after this call.
        ComboBoxComandoIN1.Items.Clear()
        ComboBoxComandoIN2.Items.Clear()
        ComboBoxComandoIN3.Items.Clear()
        ComboBoxComandoIN4.Items.Clear()
        ComboBoxComandoBlackout.Items.Clear()
        ComboBoxComandoCount1.Items.Clear()
        ComboBoxComandoCount2.Items.Clear()
        ComboBoxComandoCount3.Items.Clear()
        ComboBoxComandoCount4.Items.Clear()
        ComboBoxComandoTot1.Items.Clear()
        ComboBoxComandoTot2.Items.Clear()
        ComboBoxComandoTot3.Items.Clear()
        ComboBoxComandoTot4.Items.Clear()
        ComboBoxComandoTmax.Items.Clear()
        ComboBoxComandoTmin.Items.Clear()
        ComboBoxFast0.Items.Clear()
        ComboBoxFast1.Items.Clear()
        ComboBoxFast2.Items.Clear()
        ComboBoxFast3.Items.Clear()
        ComboBoxFast4.Items.Clear()
        ComboBoxFast5.Items.Clear()
        ComboBoxFast6.Items.Clear()
        ComboBoxFast7.Items.Clear()
        ComboBoxFast8.Items.Clear()
        ComboBoxFast9.Items.Clear()
        ComboBoxFast10.Items.Clear()
        ComboBoxFast11.Items.Clear()
        ComboBoxFast12.Items.Clear()
        ComboBoxFast13.Items.Clear()
        ComboBoxFast14.Items.Clear()
        ComboBoxFast15.Items.Clear()
        ComboBoxComandoCostoZero.Items.Clear()
        ComboBoxComandoTimer1.Items.Clear()
        ComboBoxComandoTimer2.Items.Clear()
        ComboBoxComandoTimer3.Items.Clear()
        ComboBoxComandoTimer4.Items.Clear()

        ' Every combo receives references to the same 56 strings in the same order, so one
        ' SelectedIndex means the same command in each of them.
        ComboBoxComandoIN1.Items.AddRange(comandi)
        ComboBoxComandoIN2.Items.AddRange(comandi)
        ComboBoxComandoIN3.Items.AddRange(comandi)
        ComboBoxComandoIN4.Items.AddRange(comandi)
        ComboBoxComandoBlackout.Items.AddRange(comandi)
        ComboBoxComandoCount1.Items.AddRange(comandi)
        ComboBoxComandoCount2.Items.AddRange(comandi)
        ComboBoxComandoCount3.Items.AddRange(comandi)
        ComboBoxComandoCount4.Items.AddRange(comandi)
        ComboBoxComandoTot1.Items.AddRange(comandi)
        ComboBoxComandoTot2.Items.AddRange(comandi)
        ComboBoxComandoTot3.Items.AddRange(comandi)
        ComboBoxComandoTot4.Items.AddRange(comandi)
        ComboBoxComandoTmax.Items.AddRange(comandi)
        ComboBoxComandoTmin.Items.AddRange(comandi)
        ComboBoxFast0.Items.AddRange(comandi)
        ComboBoxFast1.Items.AddRange(comandi)
        ComboBoxFast2.Items.AddRange(comandi)
        ComboBoxFast3.Items.AddRange(comandi)
        ComboBoxFast4.Items.AddRange(comandi)
        ComboBoxFast5.Items.AddRange(comandi)
        ComboBoxFast6.Items.AddRange(comandi)
        ComboBoxFast7.Items.AddRange(comandi)
        ComboBoxFast8.Items.AddRange(comandi)
        ComboBoxFast9.Items.AddRange(comandi)
        ComboBoxFast10.Items.AddRange(comandi)
        ComboBoxFast11.Items.AddRange(comandi)
        ComboBoxFast12.Items.AddRange(comandi)
        ComboBoxFast13.Items.AddRange(comandi)
        ComboBoxFast14.Items.AddRange(comandi)
        ComboBoxFast15.Items.AddRange(comandi)
        ComboBoxComandoCostoZero.Items.AddRange(comandi)
        ComboBoxComandoTimer1.Items.AddRange(comandi)
        ComboBoxComandoTimer2.Items.AddRange(comandi)
        ComboBoxComandoTimer3.Items.AddRange(comandi)
        ComboBoxComandoTimer4.Items.AddRange(comandi)
    End Sub

    ''' <summary>
    ''' Integer division drops the remainder, so 135 gives 2. Negative inputs truncate toward zero,
    ''' so -75 gives -1.
    ''' </summary>
    Private Function CalcolaOre(ByVal offset As Integer) As Integer
        Return offset \ 60
    End Function

    ''' <summary>
    ''' The offset is returned unchanged, with no modulo, so 135 stays 135 rather than becoming 15.
    ''' </summary>
    Private Function CalcolaMinuti(ByVal offset As Integer) As Integer
        Return offset
    End Function

    ''' <summary>
    ''' 1440 equals 24 × 60, so for non-negative input the result matches CalcolaOre(offset) \ 24.
    ''' For example, 3000 gives 2.
    ''' </summary>
    Private Function CalcolaGiorno(ByVal offset As Integer) As Integer
        Return offset \ 1440
    End Function

    ''' <summary>
    ''' Recomputes the whole IN1 alarm panel from the current control values, so it can be called
    ''' after any change. Each block is independent: the enable combo drives the group box, the SMS
    ''' check box drives the text fields, the action check box drives the command fields, and the
    ''' selected command decides whether the seconds fields are visible.
    ''' </summary>
    Private Sub AlarmIN1()
        ' Only index 0 disables the group, so an unselected combo (-1) leaves it enabled.
        If ComboBoxAlarmEnableIN1.SelectedIndex = 0 Then
            DratefenGroupBoxAllarme1.Enabled = False
        Else
            DratefenGroupBoxAllarme1.Enabled = True
        End If

        If CheckBoxInviaSMSIN1.Checked Then
            LabelTestoSMS1.Enabled = True
            TextBoxAlarmTextIN1.Enabled = True
        Else
            LabelTestoSMS1.Enabled = False
            TextBoxAlarmTextIN1.Enabled = False
        End If

        ' This block changes Enabled only, while visibility is set by the command check below, so
        ' the seconds fields can be visible yet disabled when the action box is unchecked.
        If CheckBoxEseguiAzioneIN1.Checked Then
            LabelComandoDaEseguire1.Enabled = True
            ComboBoxComandoIN1.Enabled = True
            TextBoxSecondiIN1.Enabled = True
            LabelSecondiIN1.Enabled = True
        Else
            LabelComandoDaEseguire1.Enabled = False
            ComboBoxComandoIN1.Enabled = False
            TextBoxSecondiIN1.Enabled = False
            LabelSecondiIN1.Enabled = False
        End If

        ' Commands 3 and 7 copy the first output's timing value into the seconds box, and commands
        ' 4 and 8 copy the second output's. Through comandiVelociId these indices are keys 3/7
        ' (336/320) and 4/8 (337/321). The text is overwritten on every call, so typing into the
        ' box does not survive the next refresh. Any other index, including -1, hides both seconds
        ' controls.
        If ComboBoxComandoIN1.SelectedIndex = 3 Or ComboBoxComandoIN1.SelectedIndex = 7 Then
            TextBoxSecondiIN1.Text = CStr(numUpDownTemporizzazioneOut1.Value)
            LabelSecondiIN1.Visible = True
            TextBoxSecondiIN1.Visible = True
        ElseIf ComboBoxComandoIN1.SelectedIndex = 4 Or ComboBoxComandoIN1.SelectedIndex = 8 Then
            TextBoxSecondiIN1.Text = CStr(numUpDownTemporizzazioneOut2.Value)
            LabelSecondiIN1.Visible = True
            TextBoxSecondiIN1.Visible = True
        Else
            TextBoxSecondiIN1.Visible = False
            LabelSecondiIN1.Visible = False
            TextBoxSecondiIN1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same logic as AlarmIN1 for input 2. It reads the same numUpDownTemporizzazioneOut1 and
    ''' numUpDownTemporizzazioneOut2 controls, so changing those values affects the seconds text of
    ''' every input alarm the next time it refreshes.
    ''' </summary>
    Private Sub AlarmIN2()
        If ComboBoxAlarmEnableIN2.SelectedIndex = 0 Then
            DratefenGroupBoxAllarme2.Enabled = False
        Else
            DratefenGroupBoxAllarme2.Enabled = True
        End If

        If CheckBoxInviaSMSIN2.Checked Then
            LabelTestoSMS2.Enabled = True
            TextBoxAlarmTextIN2.Enabled = True
        Else
            LabelTestoSMS2.Enabled = False
            TextBoxAlarmTextIN2.Enabled = False
        End If

        If CheckBoxEseguiAzioneIN2.Checked Then
            LabelComandoDaEseguire2.Enabled = True
            ComboBoxComandoIN2.Enabled = True
            TextBoxSecondiIN2.Enabled = True
            LabelSecondiIN2.Enabled = True
        Else
            LabelComandoDaEseguire2.Enabled = False
            ComboBoxComandoIN2.Enabled = False
            TextBoxSecondiIN2.Enabled = False
            LabelSecondiIN2.Enabled = False
        End If

        If ComboBoxComandoIN2.SelectedIndex = 3 Or ComboBoxComandoIN2.SelectedIndex = 7 Then
            TextBoxSecondiIN2.Text = CStr(numUpDownTemporizzazioneOut1.Value)
            LabelSecondiIN2.Visible = True
            TextBoxSecondiIN2.Visible = True
        ElseIf ComboBoxComandoIN2.SelectedIndex = 4 Or ComboBoxComandoIN2.SelectedIndex = 8 Then
            TextBoxSecondiIN2.Text = CStr(numUpDownTemporizzazioneOut2.Value)
            LabelSecondiIN2.Visible = True
            TextBoxSecondiIN2.Visible = True
        Else
            TextBoxSecondiIN2.Visible = False
            LabelSecondiIN2.Visible = False
            TextBoxSecondiIN2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same logic for input 3; the IN3 action check box handler calls this, so toggling that box
    ''' re-applies all four rules for input 3.
    ''' </summary>
    Private Sub AlarmIN3()
        If ComboBoxAlarmEnableIN3.SelectedIndex = 0 Then
            DratefenGroupBoxAllarme3.Enabled = False
        Else
            DratefenGroupBoxAllarme3.Enabled = True
        End If

        If CheckBoxInviaSMSIN3.Checked Then
            LabelTestoSMS3.Enabled = True
            TextBoxAlarmTextIN3.Enabled = True
        Else
            LabelTestoSMS3.Enabled = False
            TextBoxAlarmTextIN3.Enabled = False
        End If

        If CheckBoxEseguiAzioneIN3.Checked Then
            LabelComandoDaEseguire3.Enabled = True
            ComboBoxComandoIN3.Enabled = True
            TextBoxSecondiIN3.Enabled = True
            LabelSecondiIN3.Enabled = True
        Else
            LabelComandoDaEseguire3.Enabled = False
            ComboBoxComandoIN3.Enabled = False
            TextBoxSecondiIN3.Enabled = False
            LabelSecondiIN3.Enabled = False
        End If

        ' CStr converts the Decimal using the current culture, so the decimal separator shown in
        ' the seconds box follows the system locale.
        If ComboBoxComandoIN3.SelectedIndex = 3 Or ComboBoxComandoIN3.SelectedIndex = 7 Then
            TextBoxSecondiIN3.Text = CStr(numUpDownTemporizzazioneOut1.Value)
            LabelSecondiIN3.Visible = True
            TextBoxSecondiIN3.Visible = True
        ElseIf ComboBoxComandoIN3.SelectedIndex = 4 Or ComboBoxComandoIN3.SelectedIndex = 8 Then
            TextBoxSecondiIN3.Text = CStr(numUpDownTemporizzazioneOut2.Value)
            LabelSecondiIN3.Visible = True
            TextBoxSecondiIN3.Visible = True
        Else
            TextBoxSecondiIN3.Visible = False
            LabelSecondiIN3.Visible = False
            TextBoxSecondiIN3.Visible = False
        End If
    End Sub

End Class
