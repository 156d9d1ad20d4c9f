Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        Me.ComboBoxComandoTimer4.Items.AddRange(New Object() {resources.GetString("ComboBoxComandoTimer4.Items"), resources.GetString("ComboBoxComandoTimer4.Items1"), resources.GetString("ComboBoxComandoTimer4.Items2"), resources.GetString("ComboBoxComandoTimer4.Items3"), resources.GetString("ComboBoxComandoTimer4.Items4"), resources.GetString("ComboBoxComandoTimer4.Items5"), resources.GetString("ComboBoxComandoTimer4.Items6"), resources.GetString("ComboBoxComandoTimer4.Items7"), resources.GetString("ComboBoxComandoTimer4.Items8"), resources.GetString("ComboBoxComandoTimer4.Items9"), resources.GetString("ComboBoxComandoTimer4.Items10"), resources.GetString("ComboBoxComandoTimer4.Items11"), resources.GetString("ComboBoxComandoTimer4.Items12"), resources.GetString("ComboBoxComandoTimer4.Items13"), resources.GetString("ComboBoxComandoTimer4.Items14"), resources.GetString("ComboBoxComandoTimer4.Items15"), resources.GetString("ComboBoxComandoTimer4.Items16"), resources.GetString("ComboBoxComandoTimer4.Items17"), resources.GetString("ComboBoxComandoTimer4.Items18"), resources.GetString("ComboBoxComandoTimer4.Items19"), resources.GetString("ComboBoxComandoTimer4.Items20"), resources.GetString("ComboBoxComandoTimer4.Items21"), resources.GetString("ComboBoxComandoTimer4.Items22"), resources.GetString("ComboBoxComandoTimer4.Items23"), resources.GetString("ComboBoxComandoTimer4.Items24"), resources.GetString("ComboBoxComandoTimer4.Items25"), resources.GetString("ComboBoxComandoTimer4.Items26"), resources.GetString("ComboBoxComandoTimer4.Items27"), resources.GetString("ComboBoxComandoTimer4.Items28"), resources.GetString("ComboBoxComandoTimer4.Items29"), resources.GetString("ComboBoxComandoTimer4.Items30"), resources.GetString("ComboBoxComandoTimer4.Items31"), resources.GetString("ComboBoxComandoTimer4.Items32"), resources.GetString("ComboBoxComandoTimer4.Items33"), resources.GetString("ComboBoxComandoTimer4.Items34"), resources.GetString("ComboBoxComandoTimer4.Items35"), resources.GetString("ComboBoxComandoTimer4.Items36"), resources.GetString("ComboBoxComandoTimer4.Items37"), resources.GetString("ComboBoxComandoTimer4.Items38")})
        Me.ComboBoxComandoTimer4.Name = "ComboBoxComandoTimer4"
        resources.ApplyResources(Me.LabelSeconditimer4, "LabelSeconditimer4")
        Me.LabelSeconditimer4.ForeColor = System.Drawing.Color.White
        Me.LabelSeconditimer4.Name = "LabelSeconditimer4"
        Me.DratefenGroupBoxTimerMinuti4.Controls.Add(Me.NumericUpDownTimerMinuti4)
        Me.DratefenGroupBoxTimerMinuti4.Controls.Add(Me.Label435)
        Me.DratefenGroupBoxTimerMinuti4.Controls.Add(Me.Label436)
        Me.DratefenGroupBoxTimerMinuti4.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxTimerMinuti4, "DratefenGroupBoxTimerMinuti4")
        Me.DratefenGroupBoxTimerMinuti4.Name = "DratefenGroupBoxTimerMinuti4"
        Me.DratefenGroupBoxTimerMinuti4.TabStop = False
        Me.NumericUpDownTimerMinuti4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownTimerMinuti4.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.NumericUpDownTimerMinuti4, "NumericUpDownTimerMinuti4")
        Me.NumericUpDownTimerMinuti4.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDownTimerMinuti4.Name = "NumericUpDownTimerMinuti4"
        Me.NumericUpDownTimerMinuti4.Value = New Decimal(New Integer() {60, 0, 0, 0})
        resources.ApplyResources(Me.Label435, "Label435")
        Me.Label435.ForeColor = System.Drawing.Color.White
        Me.Label435.Name = "Label435"
        resources.ApplyResources(Me.Label436, "Label436")
        Me.Label436.ForeColor = System.Drawing.Color.White
        Me.Label436.Name = "Label436"
        Me.DratefenGroupBoxTimerMensile4.Controls.Add(Me.NumericUpDownMinutiTimerMensile4)
        Me.DratefenGroupBoxTimerMensile4.Controls.Add(Me.NumericUpDownOreTimerMensile4)
        Me.DratefenGroupBoxTimerMensile4.Controls.Add(Me.Label437)
        Me.DratefenGroupBoxTimerMensile4.Controls.Add(Me.Label438)
        Me.DratefenGroupBoxTimerMensile4.Controls.Add(Me.NumericUpDownGiornoTimerMensile4)
        Me.DratefenGroupBoxTimerMensile4.Controls.Add(Me.Label439)
        Me.DratefenGroupBoxTimerMensile4.Controls.Add(Me.Label440)
        Me.DratefenGroupBoxTimerMensile4.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxTimerMensile4, "DratefenGroupBoxTimerMensile4")
        Me.DratefenGroupBoxTimerMensile4.Name = "DratefenGroupBoxTimerMensile4"
        Me.DratefenGroupBoxTimerMensile4.TabStop = False
        Me.NumericUpDownMinutiTimerMensile4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownMinutiTimerMensile4, "NumericUpDownMinutiTimerMensile4")
        Me.NumericUpDownMinutiTimerMensile4.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownMinutiTimerMensile4.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDownMinutiTimerMensile4.Name = "NumericUpDownMinutiTimerMensile4"
        Me.NumericUpDownOreTimerMensile4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownOreTimerMensile4, "NumericUpDownOreTimerMensile4")
        Me.NumericUpDownOreTimerMensile4.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownOreTimerMensile4.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.NumericUpDownOreTimerMensile4.Name = "NumericUpDownOreTimerMensile4"
        Me.NumericUpDownOreTimerMensile4.Value = New Decimal(New Integer() {12, 0, 0, 0})
        resources.ApplyResources(Me.Label437, "Label437")
        Me.Label437.ForeColor = System.Drawing.Color.White
        Me.Label437.Name = "Label437"
        resources.ApplyResources(Me.Label438, "Label438")
        Me.Label438.ForeColor = System.Drawing.Color.White
        Me.Label438.Name = "Label438"
        Me.NumericUpDownGiornoTimerMensile4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownGiornoTimerMensile4, "NumericUpDownGiornoTimerMensile4")
        Me.NumericUpDownGiornoTimerMensile4.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownGiornoTimerMensile4.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.NumericUpDownGiornoTimerMensile4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownGiornoTimerMensile4.Name = "NumericUpDownGiornoTimerMensile4"
        Me.NumericUpDownGiornoTimerMensile4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.Label439, "Label439")
        Me.Label439.ForeColor = System.Drawing.Color.White
        Me.Label439.Name = "Label439"
        resources.ApplyResources(Me.Label440, "Label440")
        Me.Label440.ForeColor = System.Drawing.Color.White
        Me.Label440.Name = "Label440"
        Me.DratefenGroupBoxTimerSettimanale4.Controls.Add(Me.NumericUpDownMinutiTimerSettimanale4)
        Me.DratefenGroupBoxTimerSettimanale4.Controls.Add(Me.NumericUpDownOreTimerSettimanale4)
        Me.DratefenGroupBoxTimerSettimanale4.Controls.Add(Me.Label442)
        Me.DratefenGroupBoxTimerSettimanale4.Controls.Add(Me.Label443)
        Me.DratefenGroupBoxTimerSettimanale4.Controls.Add(Me.CheckBoxLunTimer4)
        Me.DratefenGroupBoxTimerSettimanale4.Controls.Add(Me.CheckBoxDomTimer4)
        Me.DratefenGroupBoxTimerSettimanale4.Controls.Add(Me.Label444)
        Me.DratefenGroupBoxTimerSettimanale4.Controls.Add(Me.CheckBoxSabTimer4)
        Me.DratefenGroupBoxTimerSettimanale4.Controls.Add(Me.Label445)
        Me.DratefenGroupBoxTimerSettimanale4.Controls.Add(Me.CheckBoxVenTimer4)
        Me.DratefenGroupBoxTimerSettimanale4.Controls.Add(Me.Label446)
        Me.DratefenGroupBoxTimerSettimanale4.Controls.Add(Me.CheckBoxGioTimer4)
        Me.DratefenGroupBoxTimerSettimanale4.Controls.Add(Me.Label447)
        Me.DratefenGroupBoxTimerSettimanale4.Controls.Add(Me.CheckBoxMerTimer4)
        Me.DratefenGroupBoxTimerSettimanale4.Controls.Add(Me.Label448)
        Me.DratefenGroupBoxTimerSettimanale4.Controls.Add(Me.CheckBoxMarTimer4)
        Me.DratefenGroupBoxTimerSettimanale4.Controls.Add(Me.Label449)
        Me.DratefenGroupBoxTimerSettimanale4.Controls.Add(Me.Label450)
        Me.DratefenGroupBoxTimerSettimanale4.Controls.Add(Me.Label441)
        Me.DratefenGroupBoxTimerSettimanale4.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxTimerSettimanale4, "DratefenGroupBoxTimerSettimanale4")
        Me.DratefenGroupBoxTimerSettimanale4.Name = "DratefenGroupBoxTimerSettimanale4"
        Me.DratefenGroupBoxTimerSettimanale4.TabStop = False
        Me.NumericUpDownMinutiTimerSettimanale4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownMinutiTimerSettimanale4, "NumericUpDownMinutiTimerSettimanale4")
        Me.NumericUpDownMinutiTimerSettimanale4.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownMinutiTimerSettimanale4.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDownMinutiTimerSettimanale4.Name = "NumericUpDownMinutiTimerSettimanale4"
        Me.NumericUpDownOreTimerSettimanale4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownOreTimerSettimanale4, "NumericUpDownOreTimerSettimanale4")
        Me.NumericUpDownOreTimerSettimanale4.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownOreTimerSettimanale4.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.NumericUpDownOreTimerSettimanale4.Name = "NumericUpDownOreTimerSettimanale4"
        Me.NumericUpDownOreTimerSettimanale4.Value = New Decimal(New Integer() {12, 0, 0, 0})
        resources.ApplyResources(Me.Label442, "Label442")
        Me.Label442.ForeColor = System.Drawing.Color.White
        Me.Label442.Name = "Label442"
        resources.ApplyResources(Me.Label443, "Label443")
        Me.Label443.ForeColor = System.Drawing.Color.White
        Me.Label443.Name = "Label443"
        resources.ApplyResources(Me.CheckBoxLunTimer4, "CheckBoxLunTimer4")
        Me.CheckBoxLunTimer4.Name = "CheckBoxLunTimer4"
        Me.CheckBoxLunTimer4.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxDomTimer4, "CheckBoxDomTimer4")
        Me.CheckBoxDomTimer4.Name = "CheckBoxDomTimer4"
        Me.CheckBoxDomTimer4.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label444, "Label444")
        Me.Label444.ForeColor = System.Drawing.Color.White
        Me.Label444.Name = "Label444"
        resources.ApplyResources(Me.CheckBoxSabTimer4, "CheckBoxSabTimer4")
        Me.CheckBoxSabTimer4.Name = "CheckBoxSabTimer4"
        Me.CheckBoxSabTimer4.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label445, "Label445")
        Me.Label445.ForeColor = System.Drawing.Color.White
        Me.Label445.Name = "Label445"
        resources.ApplyResources(Me.CheckBoxVenTimer4, "CheckBoxVenTimer4")
        Me.CheckBoxVenTimer4.Name = "CheckBoxVenTimer4"
        Me.CheckBoxVenTimer4.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label446, "Label446")
        Me.Label446.ForeColor = System.Drawing.Color.White
        Me.Label446.Name = "Label446"
        resources.ApplyResources(Me.CheckBoxGioTimer4, "CheckBoxGioTimer4")
        Me.CheckBoxGioTimer4.Name = "CheckBoxGioTimer4"
        Me.CheckBoxGioTimer4.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label447, "Label447")
        Me.Label447.ForeColor = System.Drawing.Color.White
        Me.Label447.Name = "Label447"
        resources.ApplyResources(Me.CheckBoxMerTimer4, "CheckBoxMerTimer4")
        Me.CheckBoxMerTimer4.Name = "CheckBoxMerTimer4"
        Me.CheckBoxMerTimer4.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label448, "Label448")
        Me.Label448.ForeColor = System.Drawing.Color.White
        Me.Label448.Name = "Label448"
        resources.ApplyResources(Me.CheckBoxMarTimer4, "CheckBoxMarTimer4")
        Me.CheckBoxMarTimer4.Name = "CheckBoxMarTimer4"
        Me.CheckBoxMarTimer4.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label449, "Label449")
        Me.Label449.ForeColor = System.Drawing.Color.White
        Me.Label449.Name = "Label449"
        resources.ApplyResources(Me.Label450, "Label450")
        Me.Label450.ForeColor = System.Drawing.Color.White
        Me.Label450.Name = "Label450"
        resources.ApplyResources(Me.Label441, "Label441")
        Me.Label441.ForeColor = System.Drawing.Color.White
        Me.Label441.Name = "Label441"
        resources.ApplyResources(Me.Label451, "Label451")
        Me.Label451.ForeColor = System.Drawing.Color.White
        Me.Label451.Name = "Label451"
        resources.ApplyResources(Me.Label452, "Label452")
        Me.Label452.ForeColor = System.Drawing.Color.White
        Me.Label452.Name = "Label452"
        resources.ApplyResources(Me.TabPage44, "TabPage44")
        Me.TabPage44.Name = "TabPage44"
        Me.TabPage44.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TabPage45, "TabPage45")
        Me.TabPage45.Controls.Add(Me.Label560)
        Me.TabPage45.Controls.Add(Me.Label559)
        Me.TabPage45.Controls.Add(Me.Label558)
        Me.TabPage45.Controls.Add(Me.Label557)
        Me.TabPage45.Controls.Add(Me.Label556)
        Me.TabPage45.Controls.Add(Me.Label555)
        Me.TabPage45.Controls.Add(Me.Label554)
        Me.TabPage45.Controls.Add(Me.Label258)
        Me.TabPage45.Controls.Add(Me.Label237)
        Me.TabPage45.Controls.Add(Me.ButtonAvanzata)
        Me.TabPage45.Controls.Add(Me.ButtonAntifurto)
        Me.TabPage45.Controls.Add(Me.ButtonBlackout)
        Me.TabPage45.Controls.Add(Me.ButtonVending)
        Me.TabPage45.Controls.Add(Me.ButtonTimer)
        Me.TabPage45.Controls.Add(Me.ButtonCaldaie)
        Me.TabPage45.Controls.Add(Me.ButtonSolare)
        Me.TabPage45.Controls.Add(Me.ButtonCancelli)
        Me.TabPage45.Name = "TabPage45"
        Me.TabPage45.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label560, "Label560")
        Me.Label560.ForeColor = System.Drawing.Color.White
        Me.Label560.Name = "Label560"
        resources.ApplyResources(Me.Label559, "Label559")
        Me.Label559.ForeColor = System.Drawing.Color.White
        Me.Label559.Name = "Label559"
        resources.ApplyResources(Me.Label558, "Label558")
        Me.Label558.ForeColor = System.Drawing.Color.White
        Me.Label558.Name = "Label558"
        resources.ApplyResources(Me.Label557, "Label557")
        Me.Label557.ForeColor = System.Drawing.Color.White
        Me.Label557.Name = "Label557"
        resources.ApplyResources(Me.Label556, "Label556")
        Me.Label556.ForeColor = System.Drawing.Color.White
        Me.Label556.Name = "Label556"
        resources.ApplyResources(Me.Label555, "Label555")
        Me.Label555.ForeColor = System.Drawing.Color.White
        Me.Label555.Name = "Label555"
        resources.ApplyResources(Me.Label554, "Label554")
        Me.Label554.ForeColor = System.Drawing.Color.White
        Me.Label554.Name = "Label554"
        resources.ApplyResources(Me.Label258, "Label258")
        Me.Label258.ForeColor = System.Drawing.Color.White
        Me.Label258.Name = "Label258"
        resources.ApplyResources(Me.Label237, "Label237")
        Me.Label237.ForeColor = System.Drawing.Color.White
        Me.Label237.Name = "Label237"
        Me.ButtonAvanzata.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.ButtonAvanzata, "ButtonAvanzata")
        Me.ButtonAvanzata.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAvanzata.Name = "ButtonAvanzata"
        Me.ButtonAvanzata.UseVisualStyleBackColor = False
        Me.ButtonAntifurto.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.ButtonAntifurto, "ButtonAntifurto")
        Me.ButtonAntifurto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAntifurto.Name = "ButtonAntifurto"
        Me.ButtonAntifurto.UseVisualStyleBackColor = False
        Me.ButtonBlackout.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.ButtonBlackout, "ButtonBlackout")
        Me.ButtonBlackout.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonBlackout.Name = "ButtonBlackout"
        Me.ButtonBlackout.UseVisualStyleBackColor = False
        Me.ButtonVending.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.ButtonVending, "ButtonVending")
        Me.ButtonVending.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonVending.Name = "ButtonVending"
        Me.ButtonVending.UseVisualStyleBackColor = False
        Me.ButtonTimer.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.ButtonTimer, "ButtonTimer")
        Me.ButtonTimer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonTimer.Name = "ButtonTimer"
        Me.ButtonTimer.UseVisualStyleBackColor = False
        Me.ButtonCaldaie.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.ButtonCaldaie, "ButtonCaldaie")
        Me.ButtonCaldaie.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCaldaie.Name = "ButtonCaldaie"
        Me.ButtonCaldaie.UseVisualStyleBackColor = False
        Me.ButtonSolare.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.ButtonSolare, "ButtonSolare")
        Me.ButtonSolare.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSolare.Name = "ButtonSolare"
        Me.ButtonSolare.UseVisualStyleBackColor = False
        Me.ButtonCancelli.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.ButtonCancelli, "ButtonCancelli")
        Me.ButtonCancelli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCancelli.Name = "ButtonCancelli"
        Me.ButtonCancelli.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.TabPage46, "TabPage46")
        Me.TabPage46.Controls.Add(Me.Label572)
        Me.TabPage46.Controls.Add(Me.Label570)
        Me.TabPage46.Controls.Add(Me.Label571)
        Me.TabPage46.Controls.Add(Me.Label569)
        Me.TabPage46.Controls.Add(Me.Label568)
        Me.TabPage46.Controls.Add(Me.Label567)
        Me.TabPage46.Controls.Add(Me.Label566)
        Me.TabPage46.Controls.Add(Me.Label565)
        Me.TabPage46.Controls.Add(Me.Label564)
        Me.TabPage46.Controls.Add(Me.Label563)
        Me.TabPage46.Controls.Add(Me.PictureBox1)
        Me.TabPage46.Controls.Add(Me.Label562)
        Me.TabPage46.Controls.Add(Me.Label561)
        Me.TabPage46.Name = "TabPage46"
        Me.TabPage46.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label572, "Label572")
        Me.Label572.ForeColor = System.Drawing.Color.White
        Me.Label572.Name = "Label572"
        resources.ApplyResources(Me.Label570, "Label570")
        Me.Label570.ForeColor = System.Drawing.Color.White
        Me.Label570.Name = "Label570"
        resources.ApplyResources(Me.Label571, "Label571")
        Me.Label571.ForeColor = System.Drawing.Color.White
        Me.Label571.Name = "Label571"
        resources.ApplyResources(Me.Label569, "Label569")
        Me.Label569.ForeColor = System.Drawing.Color.White
        Me.Label569.Name = "Label569"
        resources.ApplyResources(Me.Label568, "Label568")
        Me.Label568.ForeColor = System.Drawing.Color.White
        Me.Label568.Name = "Label568"
        resources.ApplyResources(Me.Label567, "Label567")
        Me.Label567.ForeColor = System.Drawing.Color.White
        Me.Label567.Name = "Label567"
        resources.ApplyResources(Me.Label566, "Label566")
        Me.Label566.ForeColor = System.Drawing.Color.White
        Me.Label566.Name = "Label566"
        resources.ApplyResources(Me.Label565, "Label565")
        Me.Label565.ForeColor = System.Drawing.Color.White
        Me.Label565.Name = "Label565"
        resources.ApplyResources(Me.Label564, "Label564")
        Me.Label564.ForeColor = System.Drawing.Color.White
        Me.Label564.Name = "Label564"
        resources.ApplyResources(Me.Label563, "Label563")
        Me.Label563.ForeColor = System.Drawing.Color.White
        Me.Label563.Name = "Label563"
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        resources.ApplyResources(Me.Label562, "Label562")
        Me.Label562.ForeColor = System.Drawing.Color.White
        Me.Label562.Name = "Label562"
        resources.ApplyResources(Me.Label561, "Label561")
        Me.Label561.ForeColor = System.Drawing.Color.White
        Me.Label561.Name = "Label561"
        resources.ApplyResources(Me.TabPage47, "TabPage47")
        Me.TabPage47.Controls.Add(Me.Label578)
        Me.TabPage47.Controls.Add(Me.Label577)
        Me.TabPage47.Controls.Add(Me.Label576)
        Me.TabPage47.Controls.Add(Me.Label575)
        Me.TabPage47.Controls.Add(Me.PictureBox4)
        Me.TabPage47.Controls.Add(Me.PictureBox3)
        Me.TabPage47.Controls.Add(Me.Label574)
        Me.TabPage47.Name = "TabPage47"
        Me.TabPage47.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label578, "Label578")
        Me.Label578.ForeColor = System.Drawing.Color.White
        Me.Label578.Name = "Label578"
        resources.ApplyResources(Me.Label577, "Label577")
        Me.Label577.ForeColor = System.Drawing.Color.White
        Me.Label577.Name = "Label577"
        resources.ApplyResources(Me.Label576, "Label576")
        Me.Label576.ForeColor = System.Drawing.Color.White
        Me.Label576.Name = "Label576"
        resources.ApplyResources(Me.Label575, "Label575")
        Me.Label575.ForeColor = System.Drawing.Color.White
        Me.Label575.Name = "Label575"
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        resources.ApplyResources(Me.Label574, "Label574")
        Me.Label574.ForeColor = System.Drawing.Color.White
        Me.Label574.Name = "Label574"
        resources.ApplyResources(Me.TabPage48, "TabPage48")
        Me.TabPage48.Controls.Add(Me.Label246)
        Me.TabPage48.Controls.Add(Me.DratefenGroupBoxPesatura1)
        Me.TabPage48.Controls.Add(Me.comboPesatura1)
        Me.TabPage48.Controls.Add(Me.Label287)
        Me.TabPage48.Controls.Add(Me.Label454)
        Me.TabPage48.Name = "TabPage48"
        Me.TabPage48.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label246, "Label246")
        Me.Label246.ForeColor = System.Drawing.Color.White
        Me.Label246.Name = "Label246"
        Me.DratefenGroupBoxPesatura1.Controls.Add(Me.NumericUpDownPesoImpulsoCount1)
        Me.DratefenGroupBoxPesatura1.Controls.Add(Me.Label241)
        Me.DratefenGroupBoxPesatura1.Controls.Add(Me.Label242)
        Me.DratefenGroupBoxPesatura1.Controls.Add(Me.numUpDownDecimal1)
        Me.DratefenGroupBoxPesatura1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxPesatura1, "DratefenGroupBoxPesatura1")
        Me.DratefenGroupBoxPesatura1.Name = "DratefenGroupBoxPesatura1"
        Me.DratefenGroupBoxPesatura1.TabStop = False
        Me.NumericUpDownPesoImpulsoCount1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownPesoImpulsoCount1.DecimalPlaces = 3
        resources.ApplyResources(Me.NumericUpDownPesoImpulsoCount1, "NumericUpDownPesoImpulsoCount1")
        Me.NumericUpDownPesoImpulsoCount1.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownPesoImpulsoCount1.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownPesoImpulsoCount1.Name = "NumericUpDownPesoImpulsoCount1"
        resources.ApplyResources(Me.Label241, "Label241")
        Me.Label241.ForeColor = System.Drawing.Color.White
        Me.Label241.Name = "Label241"
        resources.ApplyResources(Me.Label242, "Label242")
        Me.Label242.ForeColor = System.Drawing.Color.White
        Me.Label242.Name = "Label242"
        Me.numUpDownDecimal1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numUpDownDecimal1, "numUpDownDecimal1")
        Me.numUpDownDecimal1.ForeColor = System.Drawing.Color.Black
        Me.numUpDownDecimal1.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.numUpDownDecimal1.Name = "numUpDownDecimal1"
        Me.comboPesatura1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.comboPesatura1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.comboPesatura1, "comboPesatura1")
        Me.comboPesatura1.ForeColor = System.Drawing.Color.Black
        Me.comboPesatura1.FormattingEnabled = True
        Me.comboPesatura1.Items.AddRange(New Object() {resources.GetString("comboPesatura1.Items"), resources.GetString("comboPesatura1.Items1")})
        Me.comboPesatura1.Name = "comboPesatura1"
        resources.ApplyResources(Me.Label287, "Label287")
        Me.Label287.ForeColor = System.Drawing.Color.White
        Me.Label287.Name = "Label287"
        Me.Label454.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Label454, "Label454")
        Me.Label454.Name = "Label454"
        resources.ApplyResources(Me.TabPage49, "TabPage49")
        Me.TabPage49.Controls.Add(Me.Label285)
        Me.TabPage49.Controls.Add(Me.DratefenGroupBoxPesatura2)
        Me.TabPage49.Controls.Add(Me.comboPesatura2)
        Me.TabPage49.Controls.Add(Me.Label307)
        Me.TabPage49.Controls.Add(Me.Label455)
        Me.TabPage49.Name = "TabPage49"
        Me.TabPage49.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label285, "Label285")
        Me.Label285.ForeColor = System.Drawing.Color.White
        Me.Label285.Name = "Label285"
        Me.DratefenGroupBoxPesatura2.Controls.Add(Me.NumericUpDownPesoImpulsoCount2)
        Me.DratefenGroupBoxPesatura2.Controls.Add(Me.Label286)
        Me.DratefenGroupBoxPesatura2.Controls.Add(Me.Label306)
        Me.DratefenGroupBoxPesatura2.Controls.Add(Me.numUpDownDecimal2)
        Me.DratefenGroupBoxPesatura2.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxPesatura2, "DratefenGroupBoxPesatura2")
        Me.DratefenGroupBoxPesatura2.Name = "DratefenGroupBoxPesatura2"
        Me.DratefenGroupBoxPesatura2.TabStop = False
        Me.NumericUpDownPesoImpulsoCount2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownPesoImpulsoCount2.DecimalPlaces = 3
        resources.ApplyResources(Me.NumericUpDownPesoImpulsoCount2, "NumericUpDownPesoImpulsoCount2")
        Me.NumericUpDownPesoImpulsoCount2.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownPesoImpulsoCount2.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownPesoImpulsoCount2.Name = "NumericUpDownPesoImpulsoCount2"
        resources.ApplyResources(Me.Label286, "Label286")
        Me.Label286.ForeColor = System.Drawing.Color.White
        Me.Label286.Name = "Label286"
        resources.ApplyResources(Me.Label306, "Label306")
        Me.Label306.ForeColor = System.Drawing.Color.White
        Me.Label306.Name = "Label306"
        Me.numUpDownDecimal2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numUpDownDecimal2, "numUpDownDecimal2")
        Me.numUpDownDecimal2.ForeColor = System.Drawing.Color.Black
        Me.numUpDownDecimal2.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.numUpDownDecimal2.Name = "numUpDownDecimal2"
        Me.comboPesatura2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.comboPesatura2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.comboPesatura2, "comboPesatura2")
        Me.comboPesatura2.ForeColor = System.Drawing.Color.Black
        Me.comboPesatura2.FormattingEnabled = True
        Me.comboPesatura2.Items.AddRange(New Object() {resources.GetString("comboPesatura2.Items"), resources.GetString("comboPesatura2.Items1")})
        Me.comboPesatura2.Name = "comboPesatura2"
        resources.ApplyResources(Me.Label307, "Label307")
        Me.Label307.ForeColor = System.Drawing.Color.White
        Me.Label307.Name = "Label307"
        Me.Label455.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Label455, "Label455")
        Me.Label455.Name = "Label455"
        resources.ApplyResources(Me.TabPage50, "TabPage50")
        Me.TabPage50.Controls.Add(Me.Label333)
        Me.TabPage50.Controls.Add(Me.DratefenGroupBoxPesatura3)
        Me.TabPage50.Controls.Add(Me.comboPesatura3)
        Me.TabPage50.Controls.Add(Me.Label363)
        Me.TabPage50.Controls.Add(Me.Label456)
        Me.TabPage50.Name = "TabPage50"
        Me.TabPage50.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label333, "Label333")
        Me.Label333.ForeColor = System.Drawing.Color.White
        Me.Label333.Name = "Label333"
        Me.DratefenGroupBoxPesatura3.Controls.Add(Me.NumericUpDownPesoImpulsoCount3)
        Me.DratefenGroupBoxPesatura3.Controls.Add(Me.Label338)
        Me.DratefenGroupBoxPesatura3.Controls.Add(Me.Label349)
        Me.DratefenGroupBoxPesatura3.Controls.Add(Me.numUpDownDecimal3)
        Me.DratefenGroupBoxPesatura3.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxPesatura3, "DratefenGroupBoxPesatura3")
        Me.DratefenGroupBoxPesatura3.Name = "DratefenGroupBoxPesatura3"
        Me.DratefenGroupBoxPesatura3.TabStop = False
        Me.NumericUpDownPesoImpulsoCount3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownPesoImpulsoCount3.DecimalPlaces = 3
        resources.ApplyResources(Me.NumericUpDownPesoImpulsoCount3, "NumericUpDownPesoImpulsoCount3")
        Me.NumericUpDownPesoImpulsoCount3.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownPesoImpulsoCount3.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownPesoImpulsoCount3.Name = "NumericUpDownPesoImpulsoCount3"
        resources.ApplyResources(Me.Label338, "Label338")
        Me.Label338.ForeColor = System.Drawing.Color.White
        Me.Label338.Name = "Label338"
        resources.ApplyResources(Me.Label349, "Label349")
        Me.Label349.ForeColor = System.Drawing.Color.White
        Me.Label349.Name = "Label349"
        Me.numUpDownDecimal3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numUpDownDecimal3, "numUpDownDecimal3")
        Me.numUpDownDecimal3.ForeColor = System.Drawing.Color.Black
        Me.numUpDownDecimal3.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.numUpDownDecimal3.Name = "numUpDownDecimal3"
        Me.comboPesatura3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.comboPesatura3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.comboPesatura3, "comboPesatura3")
        Me.comboPesatura3.ForeColor = System.Drawing.Color.Black
        Me.comboPesatura3.FormattingEnabled = True
        Me.comboPesatura3.Items.AddRange(New Object() {resources.GetString("comboPesatura3.Items"), resources.GetString("comboPesatura3.Items1")})
        Me.comboPesatura3.Name = "comboPesatura3"
        resources.ApplyResources(Me.Label363, "Label363")
        Me.Label363.ForeColor = System.Drawing.Color.White
        Me.Label363.Name = "Label363"
        Me.Label456.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Label456, "Label456")
        Me.Label456.Name = "Label456"
        resources.ApplyResources(Me.TabPage51, "TabPage51")
        Me.TabPage51.Controls.Add(Me.Label460)
        Me.TabPage51.Controls.Add(Me.DratefenGroupBoxPesatura4)
        Me.TabPage51.Controls.Add(Me.comboPesatura4)
        Me.TabPage51.Controls.Add(Me.Label465)
        Me.TabPage51.Controls.Add(Me.Label457)
        Me.TabPage51.Name = "TabPage51"
        Me.TabPage51.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label460, "Label460")
        Me.Label460.ForeColor = System.Drawing.Color.White
        Me.Label460.Name = "Label460"
        Me.DratefenGroupBoxPesatura4.Controls.Add(Me.NumericUpDownPesoImpulsoCount4)
        Me.DratefenGroupBoxPesatura4.Controls.Add(Me.Label461)
        Me.DratefenGroupBoxPesatura4.Controls.Add(Me.Label462)
        Me.DratefenGroupBoxPesatura4.Controls.Add(Me.numUpDownDecimal4)
        Me.DratefenGroupBoxPesatura4.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxPesatura4, "DratefenGroupBoxPesatura4")
        Me.DratefenGroupBoxPesatura4.Name = "DratefenGroupBoxPesatura4"
        Me.DratefenGroupBoxPesatura4.TabStop = False
        Me.NumericUpDownPesoImpulsoCount4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownPesoImpulsoCount4.DecimalPlaces = 3
        resources.ApplyResources(Me.NumericUpDownPesoImpulsoCount4, "NumericUpDownPesoImpulsoCount4")
        Me.NumericUpDownPesoImpulsoCount4.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownPesoImpulsoCount4.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownPesoImpulsoCount4.Name = "NumericUpDownPesoImpulsoCount4"
        resources.ApplyResources(Me.Label461, "Label461")
        Me.Label461.ForeColor = System.Drawing.Color.White
        Me.Label461.Name = "Label461"
        resources.ApplyResources(Me.Label462, "Label462")
        Me.Label462.ForeColor = System.Drawing.Color.White
        Me.Label462.Name = "Label462"
        Me.numUpDownDecimal4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numUpDownDecimal4, "numUpDownDecimal4")
        Me.numUpDownDecimal4.ForeColor = System.Drawing.Color.Black
        Me.numUpDownDecimal4.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.numUpDownDecimal4.Name = "numUpDownDecimal4"
        Me.comboPesatura4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.comboPesatura4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.comboPesatura4, "comboPesatura4")
        Me.comboPesatura4.ForeColor = System.Drawing.Color.Black
        Me.comboPesatura4.FormattingEnabled = True
        Me.comboPesatura4.Items.AddRange(New Object() {resources.GetString("comboPesatura4.Items"), resources.GetString("comboPesatura4.Items1")})
        Me.comboPesatura4.Name = "comboPesatura4"
        resources.ApplyResources(Me.Label465, "Label465")
        Me.Label465.ForeColor = System.Drawing.Color.White
        Me.Label465.Name = "Label465"
        Me.Label457.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Label457, "Label457")
        Me.Label457.Name = "Label457"
        resources.ApplyResources(Me.TabPage52, "TabPage52")
        Me.TabPage52.Controls.Add(Me.DratefenGroupBox12)
        Me.TabPage52.Controls.Add(Me.Label177)
        Me.TabPage52.Name = "TabPage52"
        Me.TabPage52.UseVisualStyleBackColor = True
        Me.DratefenGroupBox12.Controls.Add(Me.ComboBoxRedirezioneSMS)
        Me.DratefenGroupBox12.Controls.Add(Me.Label178)
        Me.DratefenGroupBox12.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox12, "DratefenGroupBox12")
        Me.DratefenGroupBox12.Name = "DratefenGroupBox12"
        Me.DratefenGroupBox12.TabStop = False
        Me.ComboBoxRedirezioneSMS.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxRedirezioneSMS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxRedirezioneSMS, "ComboBoxRedirezioneSMS")
        Me.ComboBoxRedirezioneSMS.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxRedirezioneSMS.FormattingEnabled = True
        Me.ComboBoxRedirezioneSMS.Items.AddRange(New Object() {resources.GetString("ComboBoxRedirezioneSMS.Items"), resources.GetString("ComboBoxRedirezioneSMS.Items1")})
        Me.ComboBoxRedirezioneSMS.Name = "ComboBoxRedirezioneSMS"
        resources.ApplyResources(Me.Label178, "Label178")
        Me.Label178.ForeColor = System.Drawing.Color.White
        Me.Label178.Name = "Label178"
        resources.ApplyResources(Me.Label177, "Label177")
        Me.Label177.ForeColor = System.Drawing.Color.White
        Me.Label177.Name = "Label177"
        Me.TabPage13.BackColor = System.Drawing.Color.LightCyan
        Me.TabPage13.Controls.Add(Me.TextBox5)
        Me.TabPage13.Controls.Add(Me.Label17)
        Me.TabPage13.Controls.Add(Me.TextBox6)
        Me.TabPage13.Controls.Add(Me.Label18)
        Me.TabPage13.Controls.Add(Me.Label19)
        Me.TabPage13.Controls.Add(Me.Button3)
        Me.TabPage13.Controls.Add(Me.Button4)
        Me.TabPage13.Controls.Add(Me.Button5)
        Me.TabPage13.Controls.Add(Me.TextBox7)
        Me.TabPage13.Controls.Add(Me.Button6)
        Me.TabPage13.Controls.Add(Me.Button7)
        Me.TabPage13.Controls.Add(Me.NumericUpDown5)
        Me.TabPage13.Controls.Add(Me.Label20)
        Me.TabPage13.Controls.Add(Me.Label21)
        Me.TabPage13.Controls.Add(Me.ComboBox13)
        Me.TabPage13.Controls.Add(Me.Label22)
        Me.TabPage13.Controls.Add(Me.ComboBox14)
        Me.TabPage13.Controls.Add(Me.ComboBox15)
        Me.TabPage13.Controls.Add(Me.Label23)
        resources.ApplyResources(Me.TabPage13, "TabPage13")
        Me.TabPage13.Name = "TabPage13"
        resources.ApplyResources(Me.TextBox5, "TextBox5")
        Me.TextBox5.Name = "TextBox5"
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        resources.ApplyResources(Me.TextBox6, "TextBox6")
        Me.TextBox6.Name = "TextBox6"
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Button5, "Button5")
        Me.Button5.Name = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TextBox7, "TextBox7")
        Me.TextBox7.Name = "TextBox7"
        resources.ApplyResources(Me.Button6, "Button6")
        Me.Button6.Name = "Button6"
        Me.Button6.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Button7, "Button7")
        Me.Button7.Name = "Button7"
        Me.Button7.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.NumericUpDown5, "NumericUpDown5")
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.NumericUpDown5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Items.AddRange(New Object() {resources.GetString("ComboBox13.Items"), resources.GetString("ComboBox13.Items1"), resources.GetString("ComboBox13.Items2")})
        resources.ApplyResources(Me.ComboBox13, "ComboBox13")
        Me.ComboBox13.Name = "ComboBox13"
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Items.AddRange(New Object() {resources.GetString("ComboBox14.Items"), resources.GetString("ComboBox14.Items1"), resources.GetString("ComboBox14.Items2"), resources.GetString("ComboBox14.Items3"), resources.GetString("ComboBox14.Items4"), resources.GetString("ComboBox14.Items5"), resources.GetString("ComboBox14.Items6"), resources.GetString("ComboBox14.Items7"), resources.GetString("ComboBox14.Items8")})
        resources.ApplyResources(Me.ComboBox14, "ComboBox14")
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox15.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox15, "ComboBox15")
        Me.ComboBox15.Name = "ComboBox15"
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        Me.TabPage14.Controls.Add(Me.Label24)
        Me.TabPage14.Controls.Add(Me.ComboBox16)
        Me.TabPage14.Controls.Add(Me.Label25)
        resources.ApplyResources(Me.TabPage14, "TabPage14")
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        resources.ApplyResources(Me.ComboBox16, "ComboBox16")
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Items.AddRange(New Object() {resources.GetString("ComboBox16.Items"), resources.GetString("ComboBox16.Items1"), resources.GetString("ComboBox16.Items2"), resources.GetString("ComboBox16.Items3"), resources.GetString("ComboBox16.Items4"), resources.GetString("ComboBox16.Items5"), resources.GetString("ComboBox16.Items6"), resources.GetString("ComboBox16.Items7"), resources.GetString("ComboBox16.Items8"), resources.GetString("ComboBox16.Items9"), resources.GetString("ComboBox16.Items10"), resources.GetString("ComboBox16.Items11"), resources.GetString("ComboBox16.Items12"), resources.GetString("ComboBox16.Items13")})
        Me.ComboBox16.Name = "ComboBox16"
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        Me.TabPage15.Controls.Add(Me.GroupBox17)
        Me.TabPage15.Controls.Add(Me.GroupBox18)
        Me.TabPage15.Controls.Add(Me.Label28)
        resources.ApplyResources(Me.TabPage15, "TabPage15")
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.UseVisualStyleBackColor = True
        Me.GroupBox17.Controls.Add(Me.RichTextBox38)
        Me.GroupBox17.Controls.Add(Me.NumericUpDown6)
        Me.GroupBox17.Controls.Add(Me.Label26)
        Me.GroupBox17.Controls.Add(Me.NumericUpDown7)
        Me.GroupBox17.Controls.Add(Me.PictureBox5)
        resources.ApplyResources(Me.GroupBox17, "GroupBox17")
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.TabStop = False
        Me.RichTextBox38.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox38, "RichTextBox38")
        Me.RichTextBox38.Name = "RichTextBox38"
        Me.NumericUpDown6.BackColor = System.Drawing.Color.Black
        Me.NumericUpDown6.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.NumericUpDown6, "NumericUpDown6")
        Me.NumericUpDown6.ForeColor = System.Drawing.Color.Red
        Me.NumericUpDown6.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        resources.ApplyResources(Me.NumericUpDown7, "NumericUpDown7")
        Me.NumericUpDown7.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
        Me.GroupBox18.Controls.Add(Me.RichTextBox39)
        Me.GroupBox18.Controls.Add(Me.NumericUpDown8)
        Me.GroupBox18.Controls.Add(Me.Label27)
        Me.GroupBox18.Controls.Add(Me.NumericUpDown9)
        Me.GroupBox18.Controls.Add(Me.PictureBox6)
        resources.ApplyResources(Me.GroupBox18, "GroupBox18")
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.TabStop = False
        Me.RichTextBox39.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox39, "RichTextBox39")
        Me.RichTextBox39.Name = "RichTextBox39"
        Me.NumericUpDown8.BackColor = System.Drawing.Color.Black
        Me.NumericUpDown8.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.NumericUpDown8, "NumericUpDown8")
        Me.NumericUpDown8.ForeColor = System.Drawing.Color.Red
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NumericUpDown8.Minimum = New Decimal(New Integer() {19999999, 0, 0, -2147483648})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        resources.ApplyResources(Me.NumericUpDown9, "NumericUpDown9")
        Me.NumericUpDown9.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        resources.ApplyResources(Me.PictureBox6, "PictureBox6")
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.TabStop = False
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        resources.ApplyResources(Me.TabPage16, "TabPage16")
        Me.TabPage16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage16.Controls.Add(Me.Label29)
        Me.TabPage16.Controls.Add(Me.GroupBox19)
        Me.TabPage16.Controls.Add(Me.Label30)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        Me.GroupBox19.Controls.Add(Me.TextBox8)
        Me.GroupBox19.Controls.Add(Me.PictureBox7)
        Me.GroupBox19.Controls.Add(Me.RichTextBox40)
        Me.GroupBox19.Controls.Add(Me.RichTextBox41)
        Me.GroupBox19.Controls.Add(Me.NumericUpDown10)
        resources.ApplyResources(Me.GroupBox19, "GroupBox19")
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.TabStop = False
        Me.TextBox8.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBox8, "TextBox8")
        Me.TextBox8.ForeColor = System.Drawing.Color.Red
        Me.TextBox8.Name = "TextBox8"
        resources.ApplyResources(Me.PictureBox7, "PictureBox7")
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.TabStop = False
        Me.RichTextBox40.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox40, "RichTextBox40")
        Me.RichTextBox40.Name = "RichTextBox40"
        Me.RichTextBox41.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox41, "RichTextBox41")
        Me.RichTextBox41.Name = "RichTextBox41"
        resources.ApplyResources(Me.NumericUpDown10, "NumericUpDown10")
        Me.NumericUpDown10.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown10.Name = "NumericUpDown10"
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        Me.TabPage17.Controls.Add(Me.RichTextBox42)
        Me.TabPage17.Controls.Add(Me.RichTextBox43)
        Me.TabPage17.Controls.Add(Me.RichTextBox44)
        Me.TabPage17.Controls.Add(Me.TrackBar1)
        Me.TabPage17.Controls.Add(Me.RichTextBox45)
        Me.TabPage17.Controls.Add(Me.ComboBox17)
        Me.TabPage17.Controls.Add(Me.Label31)
        resources.ApplyResources(Me.TabPage17, "TabPage17")
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.UseVisualStyleBackColor = True
        Me.RichTextBox42.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox42, "RichTextBox42")
        Me.RichTextBox42.Name = "RichTextBox42"
        Me.RichTextBox43.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox43, "RichTextBox43")
        Me.RichTextBox43.Name = "RichTextBox43"
        Me.RichTextBox44.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox44, "RichTextBox44")
        Me.RichTextBox44.Name = "RichTextBox44"
        Me.TrackBar1.BackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.TrackBar1, "TrackBar1")
        Me.TrackBar1.LargeChange = 1
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Value = 10
        Me.RichTextBox45.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox45, "RichTextBox45")
        Me.RichTextBox45.Name = "RichTextBox45"
        resources.ApplyResources(Me.ComboBox17, "ComboBox17")
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Items.AddRange(New Object() {resources.GetString("ComboBox17.Items"), resources.GetString("ComboBox17.Items1")})
        Me.ComboBox17.Name = "ComboBox17"
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        Me.TabPage18.Controls.Add(Me.GroupBox20)
        Me.TabPage18.Controls.Add(Me.GroupBox21)
        Me.TabPage18.Controls.Add(Me.RichTextBox49)
        resources.ApplyResources(Me.TabPage18, "TabPage18")
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.UseVisualStyleBackColor = True
        Me.GroupBox20.Controls.Add(Me.RichTextBox46)
        Me.GroupBox20.Controls.Add(Me.ComboBox18)
        resources.ApplyResources(Me.GroupBox20, "GroupBox20")
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.TabStop = False
        Me.RichTextBox46.BorderStyle = System.Windows.Forms.BorderStyle.None
    End Sub

End Class
