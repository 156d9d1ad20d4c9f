Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Per modificarla, utilizzare il progettazione Windows Form.
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        Label341.ForeColor = System.Drawing.Color.White
        Label341.Name = "Label341"
        ComboBoxAbilitaIncrementoIN1.BackColor = System.Drawing.Color.LightSkyBlue
        ComboBoxAbilitaIncrementoIN1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(ComboBoxAbilitaIncrementoIN1, "ComboBoxAbilitaIncrementoIN1")
        ComboBoxAbilitaIncrementoIN1.ForeColor = System.Drawing.Color.Black
        ComboBoxAbilitaIncrementoIN1.FormattingEnabled = True
        ComboBoxAbilitaIncrementoIN1.Items.AddRange(New Object() {resources.GetString("ComboBoxAbilitaIncrementoIN1.Items"), resources.GetString("ComboBoxAbilitaIncrementoIN1.Items1")})
        ComboBoxAbilitaIncrementoIN1.Name = "ComboBoxAbilitaIncrementoIN1"
        resources.ApplyResources(Label342, "Label342")
        Label342.ForeColor = System.Drawing.Color.White
        Label342.Name = "Label342"
        resources.ApplyResources(Label343, "Label343")
        Label343.ForeColor = System.Drawing.Color.White
        Label343.Name = "Label343"
        resources.ApplyResources(TabPage32, "TabPage32")
        TabPage32.Controls.Add(DratefenGroupBoxAllarmeIncr4)
        TabPage32.Controls.Add(ComboBoxAbilitaIncrementoIN4)
        TabPage32.Controls.Add(Label339)
        TabPage32.Controls.Add(DratefenGroupBoxAllarmeIncr3)
        TabPage32.Controls.Add(ComboBoxAbilitaIncrementoIN3)
        TabPage32.Controls.Add(Label347)
        TabPage32.Controls.Add(Label348)
        TabPage32.Name = "TabPage32"
        TabPage32.UseVisualStyleBackColor = True
        DratefenGroupBoxAllarmeIncr4.Controls.Add(Me.ComboBoxTempoIncrementoIN4)
        DratefenGroupBoxAllarmeIncr4.Controls.Add(Me.Label336)
        DratefenGroupBoxAllarmeIncr4.Controls.Add(Me.TextBoxAlarmIncr4)
        DratefenGroupBoxAllarmeIncr4.Controls.Add(Me.NumericUpDownSoglia4)
        DratefenGroupBoxAllarmeIncr4.Controls.Add(Me.Label337)
        DratefenGroupBoxAllarmeIncr4.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(DratefenGroupBoxAllarmeIncr4, "DratefenGroupBoxAllarmeIncr4")
        DratefenGroupBoxAllarmeIncr4.Name = "DratefenGroupBoxAllarmeIncr4"
        DratefenGroupBoxAllarmeIncr4.TabStop = False
        ComboBoxTempoIncrementoIN4.BackColor = System.Drawing.Color.LightSkyBlue
        ComboBoxTempoIncrementoIN4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(ComboBoxTempoIncrementoIN4, "ComboBoxTempoIncrementoIN4")
        ComboBoxTempoIncrementoIN4.ForeColor = System.Drawing.Color.Black
        ComboBoxTempoIncrementoIN4.FormattingEnabled = True
        ComboBoxTempoIncrementoIN4.Items.AddRange(New Object() {resources.GetString("ComboBoxTempoIncrementoIN4.Items"), resources.GetString("ComboBoxTempoIncrementoIN4.Items1"), resources.GetString("ComboBoxTempoIncrementoIN4.Items2")})
        ComboBoxTempoIncrementoIN4.Name = "ComboBoxTempoIncrementoIN4"
        resources.ApplyResources(Label336, "Label336")
        Label336.ForeColor = System.Drawing.Color.White
        Label336.Name = "Label336"
        resources.ApplyResources(TextBoxAlarmIncr4, "TextBoxAlarmIncr4")
        TextBoxAlarmIncr4.Name = "TextBoxAlarmIncr4"
        NumericUpDownSoglia4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(NumericUpDownSoglia4, "NumericUpDownSoglia4")
        NumericUpDownSoglia4.ForeColor = System.Drawing.Color.Black
        NumericUpDownSoglia4.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        NumericUpDownSoglia4.Name = "NumericUpDownSoglia4"
        NumericUpDownSoglia4.Value = New Decimal(New Integer() {100, 0, 0, 0})
        resources.ApplyResources(Label337, "Label337")
        Label337.ForeColor = System.Drawing.Color.White
        Label337.Name = "Label337"
        ComboBoxAbilitaIncrementoIN4.BackColor = System.Drawing.Color.LightSkyBlue
        ComboBoxAbilitaIncrementoIN4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(ComboBoxAbilitaIncrementoIN4, "ComboBoxAbilitaIncrementoIN4")
        ComboBoxAbilitaIncrementoIN4.ForeColor = System.Drawing.Color.Black
        ComboBoxAbilitaIncrementoIN4.FormattingEnabled = True
        ComboBoxAbilitaIncrementoIN4.Items.AddRange(New Object() {resources.GetString("ComboBoxAbilitaIncrementoIN4.Items"), resources.GetString("ComboBoxAbilitaIncrementoIN4.Items1")})
        ComboBoxAbilitaIncrementoIN4.Name = "ComboBoxAbilitaIncrementoIN4"
        resources.ApplyResources(Label339, "Label339")
        Label339.ForeColor = System.Drawing.Color.White
        Label339.Name = "Label339"
        DratefenGroupBoxAllarmeIncr3.Controls.Add(Me.ComboBoxTempoIncrementoIN3)
        DratefenGroupBoxAllarmeIncr3.Controls.Add(Me.Label344)
        DratefenGroupBoxAllarmeIncr3.Controls.Add(Me.TextBoxAlarmIncr3)
        DratefenGroupBoxAllarmeIncr3.Controls.Add(Me.NumericUpDownSoglia3)
        DratefenGroupBoxAllarmeIncr3.Controls.Add(Me.Label346)
        DratefenGroupBoxAllarmeIncr3.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(DratefenGroupBoxAllarmeIncr3, "DratefenGroupBoxAllarmeIncr3")
        DratefenGroupBoxAllarmeIncr3.Name = "DratefenGroupBoxAllarmeIncr3"
        DratefenGroupBoxAllarmeIncr3.TabStop = False
        ComboBoxTempoIncrementoIN3.BackColor = System.Drawing.Color.LightSkyBlue
        ComboBoxTempoIncrementoIN3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(ComboBoxTempoIncrementoIN3, "ComboBoxTempoIncrementoIN3")
        ComboBoxTempoIncrementoIN3.ForeColor = System.Drawing.Color.Black
        ComboBoxTempoIncrementoIN3.FormattingEnabled = True
        ComboBoxTempoIncrementoIN3.Items.AddRange(New Object() {resources.GetString("ComboBoxTempoIncrementoIN3.Items"), resources.GetString("ComboBoxTempoIncrementoIN3.Items1"), resources.GetString("ComboBoxTempoIncrementoIN3.Items2")})
        ComboBoxTempoIncrementoIN3.Name = "ComboBoxTempoIncrementoIN3"
        resources.ApplyResources(Label344, "Label344")
        Label344.ForeColor = System.Drawing.Color.White
        Label344.Name = "Label344"
        resources.ApplyResources(TextBoxAlarmIncr3, "TextBoxAlarmIncr3")
        TextBoxAlarmIncr3.Name = "TextBoxAlarmIncr3"
        NumericUpDownSoglia3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(NumericUpDownSoglia3, "NumericUpDownSoglia3")
        NumericUpDownSoglia3.ForeColor = System.Drawing.Color.Black
        NumericUpDownSoglia3.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        NumericUpDownSoglia3.Name = "NumericUpDownSoglia3"
        NumericUpDownSoglia3.Value = New Decimal(New Integer() {100, 0, 0, 0})
        resources.ApplyResources(Label346, "Label346")
        Label346.ForeColor = System.Drawing.Color.White
        Label346.Name = "Label346"
        ComboBoxAbilitaIncrementoIN3.BackColor = System.Drawing.Color.LightSkyBlue
        ComboBoxAbilitaIncrementoIN3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(ComboBoxAbilitaIncrementoIN3, "ComboBoxAbilitaIncrementoIN3")
        ComboBoxAbilitaIncrementoIN3.ForeColor = System.Drawing.Color.Black
        ComboBoxAbilitaIncrementoIN3.FormattingEnabled = True
        ComboBoxAbilitaIncrementoIN3.Items.AddRange(New Object() {resources.GetString("ComboBoxAbilitaIncrementoIN3.Items"), resources.GetString("ComboBoxAbilitaIncrementoIN3.Items1")})
        ComboBoxAbilitaIncrementoIN3.Name = "ComboBoxAbilitaIncrementoIN3"
        resources.ApplyResources(Label347, "Label347")
        Label347.ForeColor = System.Drawing.Color.White
        Label347.Name = "Label347"
        resources.ApplyResources(Label348, "Label348")
        Label348.ForeColor = System.Drawing.Color.White
        Label348.Name = "Label348"
        resources.ApplyResources(TabPage37, "TabPage37")
        TabPage37.Controls.Add(DratefenGroupBox21)
        TabPage37.Controls.Add(Label380)
        TabPage37.Controls.Add(DratefenGroupBox17)
        TabPage37.Controls.Add(DratefenGroupBoxComandoCostoZero)
        TabPage37.Controls.Add(Label182)
        TabPage37.Controls.Add(ComboBoxComandoCostoZeroEnable)
        TabPage37.Controls.Add(Label183)
        TabPage37.Controls.Add(DratefenGroupBoxDurataSquillo)
        TabPage37.Name = "TabPage37"
        TabPage37.UseVisualStyleBackColor = True
        DratefenGroupBox21.Controls.Add(Me.ComboBoxRingAckDati)
        DratefenGroupBox21.Controls.Add(Me.Label374)
        DratefenGroupBox21.Controls.Add(Me.comboBoxRingAckVoce)
        DratefenGroupBox21.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(DratefenGroupBox21, "DratefenGroupBox21")
        DratefenGroupBox21.Name = "DratefenGroupBox21"
        DratefenGroupBox21.TabStop = False
        ComboBoxRingAckDati.BackColor = System.Drawing.Color.LightSkyBlue
        ComboBoxRingAckDati.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(ComboBoxRingAckDati, "ComboBoxRingAckDati")
        ComboBoxRingAckDati.ForeColor = System.Drawing.Color.Black
        ComboBoxRingAckDati.FormattingEnabled = True
        ComboBoxRingAckDati.Items.AddRange(New Object() {resources.GetString("ComboBoxRingAckDati.Items"), resources.GetString("ComboBoxRingAckDati.Items1")})
        ComboBoxRingAckDati.Name = "ComboBoxRingAckDati"
        resources.ApplyResources(Label374, "Label374")
        Label374.ForeColor = System.Drawing.Color.White
        Label374.Name = "Label374"
        comboBoxRingAckVoce.BackColor = System.Drawing.Color.LightSkyBlue
        comboBoxRingAckVoce.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(comboBoxRingAckVoce, "comboBoxRingAckVoce")
        comboBoxRingAckVoce.ForeColor = System.Drawing.Color.Black
        comboBoxRingAckVoce.FormattingEnabled = True
        comboBoxRingAckVoce.Items.AddRange(New Object() {resources.GetString("comboBoxRingAckVoce.Items"), resources.GetString("comboBoxRingAckVoce.Items1"), resources.GetString("comboBoxRingAckVoce.Items2")})
        comboBoxRingAckVoce.Name = "comboBoxRingAckVoce"
        resources.ApplyResources(Label380, "Label380")
        Label380.ForeColor = System.Drawing.Color.White
        Label380.Name = "Label380"
        DratefenGroupBox17.Controls.Add(Me.ComboBoxSmsAckDati)
        DratefenGroupBox17.Controls.Add(Me.Label375)
        DratefenGroupBox17.Controls.Add(Me.ComboBoxSmsAckVoce)
        DratefenGroupBox17.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(DratefenGroupBox17, "DratefenGroupBox17")
        DratefenGroupBox17.Name = "DratefenGroupBox17"
        DratefenGroupBox17.TabStop = False
        ComboBoxSmsAckDati.BackColor = System.Drawing.Color.LightSkyBlue
        ComboBoxSmsAckDati.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(ComboBoxSmsAckDati, "ComboBoxSmsAckDati")
        ComboBoxSmsAckDati.ForeColor = System.Drawing.Color.Black
        ComboBoxSmsAckDati.FormattingEnabled = True
        ComboBoxSmsAckDati.Items.AddRange(New Object() {resources.GetString("ComboBoxSmsAckDati.Items"), resources.GetString("ComboBoxSmsAckDati.Items1")})
        ComboBoxSmsAckDati.Name = "ComboBoxSmsAckDati"
        resources.ApplyResources(Label375, "Label375")
        Label375.ForeColor = System.Drawing.Color.White
        Label375.Name = "Label375"
        ComboBoxSmsAckVoce.BackColor = System.Drawing.Color.LightSkyBlue
        ComboBoxSmsAckVoce.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(ComboBoxSmsAckVoce, "ComboBoxSmsAckVoce")
        ComboBoxSmsAckVoce.ForeColor = System.Drawing.Color.Black
        ComboBoxSmsAckVoce.FormattingEnabled = True
        ComboBoxSmsAckVoce.Items.AddRange(New Object() {resources.GetString("ComboBoxSmsAckVoce.Items"), resources.GetString("ComboBoxSmsAckVoce.Items1"), resources.GetString("ComboBoxSmsAckVoce.Items2")})
        ComboBoxSmsAckVoce.Name = "ComboBoxSmsAckVoce"
        DratefenGroupBoxComandoCostoZero.Controls.Add(Me.txtSecondiSquillo)
        DratefenGroupBoxComandoCostoZero.Controls.Add(Me.LabelSecondiComandoCostoZero)
        DratefenGroupBoxComandoCostoZero.Controls.Add(Me.ComboBoxComandoCostoZero)
        DratefenGroupBoxComandoCostoZero.Controls.Add(Me.Label184)
        DratefenGroupBoxComandoCostoZero.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(DratefenGroupBoxComandoCostoZero, "DratefenGroupBoxComandoCostoZero")
        DratefenGroupBoxComandoCostoZero.Name = "DratefenGroupBoxComandoCostoZero"
        DratefenGroupBoxComandoCostoZero.TabStop = False
        txtSecondiSquillo.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(txtSecondiSquillo, "txtSecondiSquillo")
        txtSecondiSquillo.Name = "txtSecondiSquillo"
        txtSecondiSquillo.ReadOnly = True
        resources.ApplyResources(LabelSecondiComandoCostoZero, "LabelSecondiComandoCostoZero")
        LabelSecondiComandoCostoZero.ForeColor = System.Drawing.Color.White
        LabelSecondiComandoCostoZero.Name = "LabelSecondiComandoCostoZero"
        ComboBoxComandoCostoZero.BackColor = System.Drawing.Color.LightSkyBlue
        ComboBoxComandoCostoZero.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(ComboBoxComandoCostoZero, "ComboBoxComandoCostoZero")
        ComboBoxComandoCostoZero.ForeColor = System.Drawing.Color.Black
        ComboBoxComandoCostoZero.FormattingEnabled = True
        ComboBoxComandoCostoZero.Items.AddRange(New Object() {resources.GetString("ComboBoxComandoCostoZero.Items"), resources.GetString("ComboBoxComandoCostoZero.Items1"), resources.GetString("ComboBoxComandoCostoZero.Items2"), resources.GetString("ComboBoxComandoCostoZero.Items3"), resources.GetString("ComboBoxComandoCostoZero.Items4"), resources.GetString("ComboBoxComandoCostoZero.Items5"), resources.GetString("ComboBoxComandoCostoZero.Items6"), resources.GetString("ComboBoxComandoCostoZero.Items7"), resources.GetString("ComboBoxComandoCostoZero.Items8"), resources.GetString("ComboBoxComandoCostoZero.Items9"), resources.GetString("ComboBoxComandoCostoZero.Items10"), resources.GetString("ComboBoxComandoCostoZero.Items11"), resources.GetString("ComboBoxComandoCostoZero.Items12"), resources.GetString("ComboBoxComandoCostoZero.Items13"), resources.GetString("ComboBoxComandoCostoZero.Items14"), resources.GetString("ComboBoxComandoCostoZero.Items15"), resources.GetString("ComboBoxComandoCostoZero.Items16"), resources.GetString("ComboBoxComandoCostoZero.Items17"), resources.GetString("ComboBoxComandoCostoZero.Items18"), resources.GetString("ComboBoxComandoCostoZero.Items19"), resources.GetString("ComboBoxComandoCostoZero.Items20"), resources.GetString("ComboBoxComandoCostoZero.Items21"), resources.GetString("ComboBoxComandoCostoZero.Items22"), resources.GetString("ComboBoxComandoCostoZero.Items23"), resources.GetString("ComboBoxComandoCostoZero.Items24"), resources.GetString("ComboBoxComandoCostoZero.Items25"), resources.GetString("ComboBoxComandoCostoZero.Items26"), resources.GetString("ComboBoxComandoCostoZero.Items27"), resources.GetString("ComboBoxComandoCostoZero.Items28"), resources.GetString("ComboBoxComandoCostoZero.Items29"), resources.GetString("ComboBoxComandoCostoZero.Items30"), resources.GetString("ComboBoxComandoCostoZero.Items31"), resources.GetString("ComboBoxComandoCostoZero.Items32"), resources.GetString("ComboBoxComandoCostoZero.Items33"), resources.GetString("ComboBoxComandoCostoZero.Items34"), resources.GetString("ComboBoxComandoCostoZero.Items35"), resources.GetString("ComboBoxComandoCostoZero.Items36"), resources.GetString("ComboBoxComandoCostoZero.Items37"), resources.GetString("ComboBoxComandoCostoZero.Items38")})
        ComboBoxComandoCostoZero.Name = "ComboBoxComandoCostoZero"
        resources.ApplyResources(Label184, "Label184")
        Label184.ForeColor = System.Drawing.Color.White
        Label184.Name = "Label184"
        resources.ApplyResources(Label182, "Label182")
        Label182.ForeColor = System.Drawing.Color.White
        Label182.Name = "Label182"
        ComboBoxComandoCostoZeroEnable.BackColor = System.Drawing.Color.LightSkyBlue
        ComboBoxComandoCostoZeroEnable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(ComboBoxComandoCostoZeroEnable, "ComboBoxComandoCostoZeroEnable")
        ComboBoxComandoCostoZeroEnable.ForeColor = System.Drawing.Color.Black
        ComboBoxComandoCostoZeroEnable.FormattingEnabled = True
        ComboBoxComandoCostoZeroEnable.Items.AddRange(New Object() {resources.GetString("ComboBoxComandoCostoZeroEnable.Items"), resources.GetString("ComboBoxComandoCostoZeroEnable.Items1")})
        ComboBoxComandoCostoZeroEnable.Name = "ComboBoxComandoCostoZeroEnable"
        resources.ApplyResources(Label183, "Label183")
        Label183.ForeColor = System.Drawing.Color.White
        Label183.Name = "Label183"
        DratefenGroupBoxDurataSquillo.Controls.Add(Me.Label305)
        DratefenGroupBoxDurataSquillo.Controls.Add(Me.NumericUpDownDurataSquillo)
        DratefenGroupBoxDurataSquillo.Controls.Add(Me.Label174)
        DratefenGroupBoxDurataSquillo.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(DratefenGroupBoxDurataSquillo, "DratefenGroupBoxDurataSquillo")
        DratefenGroupBoxDurataSquillo.Name = "DratefenGroupBoxDurataSquillo"
        DratefenGroupBoxDurataSquillo.TabStop = False
        resources.ApplyResources(Label305, "Label305")
        Label305.ForeColor = System.Drawing.Color.White
        Label305.Name = "Label305"
        NumericUpDownDurataSquillo.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(NumericUpDownDurataSquillo, "NumericUpDownDurataSquillo")
        NumericUpDownDurataSquillo.ForeColor = System.Drawing.Color.Black
        NumericUpDownDurataSquillo.Maximum = New Decimal(New Integer() {65, 0, 0, 0})
        NumericUpDownDurataSquillo.Minimum = New Decimal(New Integer() {11, 0, 0, 0})
        NumericUpDownDurataSquillo.Name = "NumericUpDownDurataSquillo"
        NumericUpDownDurataSquillo.Value = New Decimal(New Integer() {11, 0, 0, 0})
        resources.ApplyResources(Label174, "Label174")
        Label174.ForeColor = System.Drawing.Color.White
        Label174.Name = "Label174"
        resources.ApplyResources(TabPage41, "TabPage41")
        TabPage41.Controls.Add(Label240)
        TabPage41.Controls.Add(comboAbilRubrica)
        TabPage41.Controls.Add(Label238)
        TabPage41.Controls.Add(DratefenGroupBoxRubricaEstesa)
        TabPage41.Name = "TabPage41"
        TabPage41.UseVisualStyleBackColor = True
        resources.ApplyResources(Label240, "Label240")
        Label240.ForeColor = System.Drawing.Color.White
        Label240.Name = "Label240"
        comboAbilRubrica.BackColor = System.Drawing.Color.LightSkyBlue
        comboAbilRubrica.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(comboAbilRubrica, "comboAbilRubrica")
        comboAbilRubrica.ForeColor = System.Drawing.Color.Black
        comboAbilRubrica.FormattingEnabled = True
        comboAbilRubrica.Items.AddRange(New Object() {resources.GetString("comboAbilRubrica.Items"), resources.GetString("comboAbilRubrica.Items1")})
        comboAbilRubrica.Name = "comboAbilRubrica"
        resources.ApplyResources(Label238, "Label238")
        Label238.ForeColor = System.Drawing.Color.White
        Label238.Name = "Label238"
        DratefenGroupBoxRubricaEstesa.Controls.Add(Me.DratefenGroupBox5)
        DratefenGroupBoxRubricaEstesa.Controls.Add(Me.DratefenGroupBoxAggiungereRubrica)
        DratefenGroupBoxRubricaEstesa.Controls.Add(Me.ProgressBar2)
        DratefenGroupBoxRubricaEstesa.Controls.Add(Me.btnCancellaTuttaRubrica)
        DratefenGroupBoxRubricaEstesa.Controls.Add(Me.btnLeggiTuttaRubrica)
        DratefenGroupBoxRubricaEstesa.Controls.Add(Me.DratefenGroupBox19)
        DratefenGroupBoxRubricaEstesa.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(DratefenGroupBoxRubricaEstesa, "DratefenGroupBoxRubricaEstesa")
        DratefenGroupBoxRubricaEstesa.Name = "DratefenGroupBoxRubricaEstesa"
        DratefenGroupBoxRubricaEstesa.TabStop = False
        DratefenGroupBox5.Controls.Add(Me.btnCancellaRubrica)
        DratefenGroupBox5.Controls.Add(Me.numUpDownIndiceRubricaCancellare)
        DratefenGroupBox5.Controls.Add(Me.Label245)
        DratefenGroupBox5.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(DratefenGroupBox5, "DratefenGroupBox5")
        DratefenGroupBox5.Name = "DratefenGroupBox5"
        DratefenGroupBox5.TabStop = False
        btnCancellaRubrica.BackColor = System.Drawing.Color.Lime
        resources.ApplyResources(btnCancellaRubrica, "btnCancellaRubrica")
        btnCancellaRubrica.Cursor = System.Windows.Forms.Cursors.Hand
        btnCancellaRubrica.ForeColor = System.Drawing.Color.Black
        btnCancellaRubrica.Name = "btnCancellaRubrica"
        btnCancellaRubrica.UseVisualStyleBackColor = False
        numUpDownIndiceRubricaCancellare.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(numUpDownIndiceRubricaCancellare, "numUpDownIndiceRubricaCancellare")
        numUpDownIndiceRubricaCancellare.ForeColor = System.Drawing.Color.Black
        numUpDownIndiceRubricaCancellare.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        numUpDownIndiceRubricaCancellare.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        numUpDownIndiceRubricaCancellare.Name = "numUpDownIndiceRubricaCancellare"
        numUpDownIndiceRubricaCancellare.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Label245, "Label245")
        Label245.ForeColor = System.Drawing.Color.White
        Label245.Name = "Label245"
        DratefenGroupBoxAggiungereRubrica.Controls.Add(Me.txtCodiceInternazionaleRubrica)
        DratefenGroupBoxAggiungereRubrica.Controls.Add(Me.Label244)
        DratefenGroupBoxAggiungereRubrica.Controls.Add(Me.Label364)
        DratefenGroupBoxAggiungereRubrica.Controls.Add(Me.txtNumeroAggiungereRubrica)
        DratefenGroupBoxAggiungereRubrica.Controls.Add(Me.Label365)
        DratefenGroupBoxAggiungereRubrica.Controls.Add(Me.ComboBoxPaeseRubrica)
        DratefenGroupBoxAggiungereRubrica.Controls.Add(Me.btnAggiungiRubrica)
        DratefenGroupBoxAggiungereRubrica.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(DratefenGroupBoxAggiungereRubrica, "DratefenGroupBoxAggiungereRubrica")
        DratefenGroupBoxAggiungereRubrica.Name = "DratefenGroupBoxAggiungereRubrica"
        DratefenGroupBoxAggiungereRubrica.TabStop = False
        txtCodiceInternazionaleRubrica.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(txtCodiceInternazionaleRubrica, "txtCodiceInternazionaleRubrica")
        txtCodiceInternazionaleRubrica.Name = "txtCodiceInternazionaleRubrica"
        txtCodiceInternazionaleRubrica.ReadOnly = True
        resources.ApplyResources(Label244, "Label244")
        Label244.ForeColor = System.Drawing.Color.White
        Label244.Name = "Label244"
        resources.ApplyResources(Label364, "Label364")
        Label364.ForeColor = System.Drawing.Color.White
        Label364.Name = "Label364"
        resources.ApplyResources(txtNumeroAggiungereRubrica, "txtNumeroAggiungereRubrica")
        txtNumeroAggiungereRubrica.Name = "txtNumeroAggiungereRubrica"
        resources.ApplyResources(Label365, "Label365")
        Label365.ForeColor = System.Drawing.Color.White
        Label365.Name = "Label365"
        ComboBoxPaeseRubrica.BackColor = System.Drawing.Color.LightSkyBlue
        ComboBoxPaeseRubrica.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(ComboBoxPaeseRubrica, "ComboBoxPaeseRubrica")
        ComboBoxPaeseRubrica.ForeColor = System.Drawing.Color.Black
        ComboBoxPaeseRubrica.FormattingEnabled = True
        ComboBoxPaeseRubrica.Items.AddRange(New Object() {resources.GetString("ComboBoxPaeseRubrica.Items"), resources.GetString("ComboBoxPaeseRubrica.Items1"), resources.GetString("ComboBoxPaeseRubrica.Items2"), resources.GetString("ComboBoxPaeseRubrica.Items3"), resources.GetString("ComboBoxPaeseRubrica.Items4"), resources.GetString("ComboBoxPaeseRubrica.Items5"), resources.GetString("ComboBoxPaeseRubrica.Items6"), resources.GetString("ComboBoxPaeseRubrica.Items7")})
        ComboBoxPaeseRubrica.Name = "ComboBoxPaeseRubrica"
        btnAggiungiRubrica.BackColor = System.Drawing.Color.Lime
        resources.ApplyResources(btnAggiungiRubrica, "btnAggiungiRubrica")
        btnAggiungiRubrica.Cursor = System.Windows.Forms.Cursors.Hand
        btnAggiungiRubrica.ForeColor = System.Drawing.Color.Black
        btnAggiungiRubrica.Name = "btnAggiungiRubrica"
        btnAggiungiRubrica.UseVisualStyleBackColor = False
        ProgressBar2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(ProgressBar2, "ProgressBar2")
        ProgressBar2.Name = "ProgressBar2"
        btnCancellaTuttaRubrica.BackColor = System.Drawing.Color.Red
        resources.ApplyResources(btnCancellaTuttaRubrica, "btnCancellaTuttaRubrica")
        btnCancellaTuttaRubrica.Cursor = System.Windows.Forms.Cursors.Hand
        btnCancellaTuttaRubrica.ForeColor = System.Drawing.Color.Black
        btnCancellaTuttaRubrica.Name = "btnCancellaTuttaRubrica"
        btnCancellaTuttaRubrica.UseVisualStyleBackColor = False
        btnLeggiTuttaRubrica.BackColor = System.Drawing.Color.Lime
        resources.ApplyResources(btnLeggiTuttaRubrica, "btnLeggiTuttaRubrica")
        btnLeggiTuttaRubrica.Cursor = System.Windows.Forms.Cursors.Hand
        btnLeggiTuttaRubrica.ForeColor = System.Drawing.Color.Black
        btnLeggiTuttaRubrica.Name = "btnLeggiTuttaRubrica"
        btnLeggiTuttaRubrica.UseVisualStyleBackColor = False
        DratefenGroupBox19.Controls.Add(Me.btnEsportaRubrica2)
        DratefenGroupBox19.Controls.Add(Me.btnImportaRubrica2)
        DratefenGroupBox19.Controls.Add(Me.btnEsportaRubrica)
        DratefenGroupBox19.Controls.Add(Me.btnImportaRubrica)
        DratefenGroupBox19.Controls.Add(Me.txtContenutoRubrica)
        DratefenGroupBox19.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(DratefenGroupBox19, "DratefenGroupBox19")
        DratefenGroupBox19.Name = "DratefenGroupBox19"
        DratefenGroupBox19.TabStop = False
        btnEsportaRubrica2.BackColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(btnEsportaRubrica2, "btnEsportaRubrica2")
        btnEsportaRubrica2.Cursor = System.Windows.Forms.Cursors.Hand
        btnEsportaRubrica2.ForeColor = System.Drawing.Color.Black
        btnEsportaRubrica2.Name = "btnEsportaRubrica2"
        btnEsportaRubrica2.UseVisualStyleBackColor = False
        btnImportaRubrica2.BackColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(btnImportaRubrica2, "btnImportaRubrica2")
        btnImportaRubrica2.Cursor = System.Windows.Forms.Cursors.Hand
        btnImportaRubrica2.ForeColor = System.Drawing.Color.Black
        btnImportaRubrica2.Name = "btnImportaRubrica2"
        btnImportaRubrica2.UseVisualStyleBackColor = False
        btnEsportaRubrica.BackColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(btnEsportaRubrica, "btnEsportaRubrica")
        btnEsportaRubrica.Cursor = System.Windows.Forms.Cursors.Hand
        btnEsportaRubrica.ForeColor = System.Drawing.Color.Black
        btnEsportaRubrica.Name = "btnEsportaRubrica"
        btnEsportaRubrica.UseVisualStyleBackColor = False
        btnImportaRubrica.BackColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(btnImportaRubrica, "btnImportaRubrica")
        btnImportaRubrica.Cursor = System.Windows.Forms.Cursors.Hand
        btnImportaRubrica.ForeColor = System.Drawing.Color.Black
        btnImportaRubrica.Name = "btnImportaRubrica"
        btnImportaRubrica.UseVisualStyleBackColor = False
        resources.ApplyResources(txtContenutoRubrica, "txtContenutoRubrica")
        txtContenutoRubrica.Name = "txtContenutoRubrica"
        txtContenutoRubrica.ReadOnly = True
        resources.ApplyResources(TabPage33, "TabPage33")
        TabPage33.Controls.Add(Me.DratefenGroupBoxDataOra)
        TabPage33.Controls.Add(Me.Label356)
        TabPage33.Name = "TabPage33"
        TabPage33.UseVisualStyleBackColor = True
        DratefenGroupBoxDataOra.Controls.Add(Me.ButtonAggiornaDataOra)
        DratefenGroupBoxDataOra.Controls.Add(Me.NumUpDownSecond)
        DratefenGroupBoxDataOra.Controls.Add(Me.Label362)
        DratefenGroupBoxDataOra.Controls.Add(Me.NumUpDownMinute)
        DratefenGroupBoxDataOra.Controls.Add(Me.NumUpDownHour)
        DratefenGroupBoxDataOra.Controls.Add(Me.Label360)
        DratefenGroupBoxDataOra.Controls.Add(Me.Label361)
        DratefenGroupBoxDataOra.Controls.Add(Me.NumUpDownYear)
        DratefenGroupBoxDataOra.Controls.Add(Me.NumUpDownMonth)
        DratefenGroupBoxDataOra.Controls.Add(Me.NumUpDownDay)
        DratefenGroupBoxDataOra.Controls.Add(Me.Label358)
        DratefenGroupBoxDataOra.Controls.Add(Me.Label357)
        DratefenGroupBoxDataOra.Controls.Add(Me.Label355)
        DratefenGroupBoxDataOra.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(DratefenGroupBoxDataOra, "DratefenGroupBoxDataOra")
        DratefenGroupBoxDataOra.Name = "DratefenGroupBoxDataOra"
        DratefenGroupBoxDataOra.TabStop = False
        ButtonAggiornaDataOra.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(ButtonAggiornaDataOra, "ButtonAggiornaDataOra")
        ButtonAggiornaDataOra.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonAggiornaDataOra.ForeColor = System.Drawing.Color.Black
        ButtonAggiornaDataOra.Name = "ButtonAggiornaDataOra"
        ButtonAggiornaDataOra.UseVisualStyleBackColor = False
        NumUpDownSecond.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(NumUpDownSecond, "NumUpDownSecond")
        NumUpDownSecond.ForeColor = System.Drawing.Color.Black
        NumUpDownSecond.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        NumUpDownSecond.Name = "NumUpDownSecond"
        resources.ApplyResources(Label362, "Label362")
        Label362.ForeColor = System.Drawing.Color.White
        Label362.Name = "Label362"
        NumUpDownMinute.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(NumUpDownMinute, "NumUpDownMinute")
        NumUpDownMinute.ForeColor = System.Drawing.Color.Black
        NumUpDownMinute.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        NumUpDownMinute.Name = "NumUpDownMinute"
        NumUpDownHour.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(NumUpDownHour, "NumUpDownHour")
        NumUpDownHour.ForeColor = System.Drawing.Color.Black
        NumUpDownHour.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        NumUpDownHour.Name = "NumUpDownHour"
        NumUpDownHour.Value = New Decimal(New Integer() {12, 0, 0, 0})
        resources.ApplyResources(Label360, "Label360")
        Label360.ForeColor = System.Drawing.Color.White
        Label360.Name = "Label360"
        resources.ApplyResources(Label361, "Label361")
        Label361.ForeColor = System.Drawing.Color.White
        Label361.Name = "Label361"
        NumUpDownYear.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(NumUpDownYear, "NumUpDownYear")
        NumUpDownYear.ForeColor = System.Drawing.Color.Black
        NumUpDownYear.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        NumUpDownYear.Name = "NumUpDownYear"
        NumUpDownYear.Value = New Decimal(New Integer() {11, 0, 0, 0})
        NumUpDownMonth.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(NumUpDownMonth, "NumUpDownMonth")
        NumUpDownMonth.ForeColor = System.Drawing.Color.Black
        NumUpDownMonth.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        NumUpDownMonth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        NumUpDownMonth.Name = "NumUpDownMonth"
        NumUpDownMonth.Value = New Decimal(New Integer() {1, 0, 0, 0})
        NumUpDownDay.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(NumUpDownDay, "NumUpDownDay")
        NumUpDownDay.ForeColor = System.Drawing.Color.Black
        NumUpDownDay.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        NumUpDownDay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        NumUpDownDay.Name = "NumUpDownDay"
        NumUpDownDay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Label358, "Label358")
        Label358.ForeColor = System.Drawing.Color.White
        Label358.Name = "Label358"
        resources.ApplyResources(Label357, "Label357")
        Label357.ForeColor = System.Drawing.Color.White
        Label357.Name = "Label357"
        resources.ApplyResources(Label355, "Label355")
        Label355.ForeColor = System.Drawing.Color.White
        Label355.Name = "Label355"
        resources.ApplyResources(Label356, "Label356")
        Label356.ForeColor = System.Drawing.Color.White
        Label356.Name = "Label356"
        TabPage5.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(TabPage5, "TabPage5")
        TabPage5.Controls.Add(Me.Label166)
        TabPage5.Controls.Add(Me.Button11)
        TabPage5.Controls.Add(Me.Label69)
        TabPage5.Controls.Add(Me.btnReportSMSfast)
        TabPage5.Controls.Add(Me.pBar1)
        TabPage5.Controls.Add(Me.Btn_InviaCfg)
        TabPage5.Controls.Add(Me.Label46)
        TabPage5.Controls.Add(Me.Label94)
        TabPage5.Controls.Add(Me.ButtonTornaMenuCfg)
        TabPage5.Controls.Add(Me.Label44)
        TabPage5.Controls.Add(Me.Label42)
        TabPage5.Controls.Add(Me.btnSaveCfgFile)
        TabPage5.ForeColor = System.Drawing.Color.Black
        TabPage5.Name = "TabPage5"
        TabPage5.UseVisualStyleBackColor = True
        resources.ApplyResources(Label166, "Label166")
        Label166.ForeColor = System.Drawing.Color.White
        Label166.Name = "Label166"
        Me.Button11.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.Button11, "Button11")
        Me.Button11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button11.Name = "Button11"
        Me.Button11.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.ForeColor = System.Drawing.Color.White
        Me.Label69.Name = "Label69"
        Me.btnReportSMSfast.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnReportSMSfast, "btnReportSMSfast")
        Me.btnReportSMSfast.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReportSMSfast.Name = "btnReportSMSfast"
        Me.btnReportSMSfast.UseVisualStyleBackColor = False
        pBar1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(pBar1, "pBar1")
        pBar1.Name = "pBar1"
        pBar1.Value = 35
        Btn_InviaCfg.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Btn_InviaCfg, "Btn_InviaCfg")
        Btn_InviaCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Btn_InviaCfg.Name = "Btn_InviaCfg"
        Btn_InviaCfg.UseVisualStyleBackColor = False
        resources.ApplyResources(Label46, "Label46")
        Label46.ForeColor = System.Drawing.Color.White
        Label46.Name = "Label46"
        resources.ApplyResources(Label94, "Label94")
        Label94.ForeColor = System.Drawing.Color.White
        Label94.Name = "Label94"
        ButtonTornaMenuCfg.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(ButtonTornaMenuCfg, "ButtonTornaMenuCfg")
        ButtonTornaMenuCfg.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonTornaMenuCfg.Name = "ButtonTornaMenuCfg"
        ButtonTornaMenuCfg.UseVisualStyleBackColor = False
        resources.ApplyResources(Label44, "Label44")
        Label44.ForeColor = System.Drawing.Color.White
        Label44.Name = "Label44"
        resources.ApplyResources(Label42, "Label42")
        Label42.ForeColor = System.Drawing.Color.White
        Label42.Name = "Label42"
        btnSaveCfgFile.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(btnSaveCfgFile, "btnSaveCfgFile")
        btnSaveCfgFile.Cursor = System.Windows.Forms.Cursors.Hand
        btnSaveCfgFile.Name = "btnSaveCfgFile"
        btnSaveCfgFile.UseVisualStyleBackColor = False
        resources.ApplyResources(TabPage28, "TabPage28")
        TabPage28.Controls.Add(Me.Label256)
        TabPage28.Controls.Add(Me.DratefenGroupBoxPasswordTascabile)
        TabPage28.Controls.Add(Me.Label255)
        TabPage28.Controls.Add(Me.ButtonViewTascabile)
        TabPage28.Controls.Add(Me.Label254)
        TabPage28.Controls.Add(Me.ComboBoxPrintPassword)
        TabPage28.Name = "TabPage28"
        TabPage28.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label256, "Label256")
        Me.Label256.ForeColor = System.Drawing.Color.White
        Me.Label256.Name = "Label256"
        DratefenGroupBoxPasswordTascabile.Controls.Add(Me.TextBoxPasswordTascabile)
        DratefenGroupBoxPasswordTascabile.Controls.Add(Me.Label66)
        DratefenGroupBoxPasswordTascabile.Controls.Add(Me.Label253)
        DratefenGroupBoxPasswordTascabile.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxPasswordTascabile, "DratefenGroupBoxPasswordTascabile")
        Me.DratefenGroupBoxPasswordTascabile.Name = "DratefenGroupBoxPasswordTascabile"
        Me.DratefenGroupBoxPasswordTascabile.TabStop = False
        resources.ApplyResources(Me.TextBoxPasswordTascabile, "TextBoxPasswordTascabile")
        Me.TextBoxPasswordTascabile.Name = "TextBoxPasswordTascabile"
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Name = "Label66"
        resources.ApplyResources(Me.Label253, "Label253")
        Me.Label253.ForeColor = System.Drawing.Color.White
        Me.Label253.Name = "Label253"
        resources.ApplyResources(Me.Label255, "Label255")
        Me.Label255.ForeColor = System.Drawing.Color.White
        Me.Label255.Name = "Label255"
        Me.ButtonViewTascabile.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.ButtonViewTascabile, "ButtonViewTascabile")
        Me.ButtonViewTascabile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonViewTascabile.Name = "ButtonViewTascabile"
        Me.ButtonViewTascabile.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label254, "Label254")
        Me.Label254.ForeColor = System.Drawing.Color.White
        Me.Label254.Name = "Label254"
        Me.ComboBoxPrintPassword.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxPrintPassword.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxPrintPassword, "ComboBoxPrintPassword")
        Me.ComboBoxPrintPassword.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxPrintPassword.FormattingEnabled = True
        Me.ComboBoxPrintPassword.Items.AddRange(New Object() {resources.GetString("ComboBoxPrintPassword.Items"), resources.GetString("ComboBoxPrintPassword.Items1")})
        Me.ComboBoxPrintPassword.Name = "ComboBoxPrintPassword"
        resources.ApplyResources(Me.TabPage26, "TabPage26")
        Me.TabPage26.Controls.Add(Me.DratefenGroupBox18)
        Me.TabPage26.Controls.Add(Me.cmbModbusCom)
        Me.TabPage26.Controls.Add(Me.Label280)
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.UseVisualStyleBackColor = True
        Me.DratefenGroupBox18.Controls.Add(Me.Label79)
        Me.DratefenGroupBox18.Controls.Add(Me.Label146)
        Me.DratefenGroupBox18.Controls.Add(Me.Label279)
        Me.DratefenGroupBox18.Controls.Add(Me.cmbModbusParity)
        Me.DratefenGroupBox18.Controls.Add(Me.cmbModbusBaud)
        Me.DratefenGroupBox18.Controls.Add(Me.numModbusAddr)
        Me.DratefenGroupBox18.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox18, "DratefenGroupBox18")
        Me.DratefenGroupBox18.Name = "DratefenGroupBox18"
        Me.DratefenGroupBox18.TabStop = False
        resources.ApplyResources(Me.Label79, "Label79")
        Me.Label79.ForeColor = System.Drawing.Color.Black
        Me.Label79.Name = "Label79"
        resources.ApplyResources(Me.Label146, "Label146")
        Me.Label146.ForeColor = System.Drawing.Color.Black
        Me.Label146.Name = "Label146"
        resources.ApplyResources(Me.Label279, "Label279")
        Me.Label279.ForeColor = System.Drawing.Color.Black
        Me.Label279.Name = "Label279"
        Me.cmbModbusParity.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbModbusParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbModbusParity, "cmbModbusParity")
        Me.cmbModbusParity.ForeColor = System.Drawing.Color.Black
        Me.cmbModbusParity.FormattingEnabled = True
        Me.cmbModbusParity.Items.AddRange(New Object() {resources.GetString("cmbModbusParity.Items"), resources.GetString("cmbModbusParity.Items1"), resources.GetString("cmbModbusParity.Items2")})
        Me.cmbModbusParity.Name = "cmbModbusParity"
        Me.cmbModbusBaud.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbModbusBaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbModbusBaud, "cmbModbusBaud")
        Me.cmbModbusBaud.ForeColor = System.Drawing.Color.Black
        Me.cmbModbusBaud.FormattingEnabled = True
        Me.cmbModbusBaud.Items.AddRange(New Object() {resources.GetString("cmbModbusBaud.Items"), resources.GetString("cmbModbusBaud.Items1"), resources.GetString("cmbModbusBaud.Items2"), resources.GetString("cmbModbusBaud.Items3"), resources.GetString("cmbModbusBaud.Items4"), resources.GetString("cmbModbusBaud.Items5"), resources.GetString("cmbModbusBaud.Items6")})
        Me.cmbModbusBaud.Name = "cmbModbusBaud"
        Me.numModbusAddr.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numModbusAddr, "numModbusAddr")
        Me.numModbusAddr.ForeColor = System.Drawing.Color.Black
        Me.numModbusAddr.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.numModbusAddr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numModbusAddr.Name = "numModbusAddr"
        Me.numModbusAddr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.cmbModbusCom.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbModbusCom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbModbusCom, "cmbModbusCom")
        Me.cmbModbusCom.ForeColor = System.Drawing.Color.Black
        Me.cmbModbusCom.FormattingEnabled = True
        Me.cmbModbusCom.Name = "cmbModbusCom"
        resources.ApplyResources(Me.Label280, "Label280")
        Me.Label280.ForeColor = System.Drawing.Color.Black
        Me.Label280.Name = "Label280"
        resources.ApplyResources(Me.TabPage27, "TabPage27")
        Me.TabPage27.Controls.Add(Me.ComboBoxAbilitaTimer1)
        Me.TabPage27.Controls.Add(Me.DratefenGroupBoxCfgTimer1)
        Me.TabPage27.Controls.Add(Me.DratefenGroupBoxTimerMinuti1)
        Me.TabPage27.Controls.Add(Me.DratefenGroupBoxTimerMensile1)
        Me.TabPage27.Controls.Add(Me.DratefenGroupBoxTimerSettimanale1)
        Me.TabPage27.Controls.Add(Me.Label367)
        Me.TabPage27.Controls.Add(Me.Label366)
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.UseVisualStyleBackColor = True
        Me.ComboBoxAbilitaTimer1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAbilitaTimer1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAbilitaTimer1, "ComboBoxAbilitaTimer1")
        Me.ComboBoxAbilitaTimer1.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAbilitaTimer1.FormattingEnabled = True
        Me.ComboBoxAbilitaTimer1.Items.AddRange(New Object() {resources.GetString("ComboBoxAbilitaTimer1.Items"), resources.GetString("ComboBoxAbilitaTimer1.Items1")})
        Me.ComboBoxAbilitaTimer1.Name = "ComboBoxAbilitaTimer1"
        Me.DratefenGroupBoxCfgTimer1.Controls.Add(Me.ComboBoxTipoTimer1)
        Me.DratefenGroupBoxCfgTimer1.Controls.Add(Me.Label369)
        Me.DratefenGroupBoxCfgTimer1.Controls.Add(Me.Label385)
        Me.DratefenGroupBoxCfgTimer1.Controls.Add(Me.TextBoxSecondiTimer1)
        Me.DratefenGroupBoxCfgTimer1.Controls.Add(Me.ComboBoxComandoTimer1)
        Me.DratefenGroupBoxCfgTimer1.Controls.Add(Me.LabelSecondiTimer1)
        Me.DratefenGroupBoxCfgTimer1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxCfgTimer1, "DratefenGroupBoxCfgTimer1")
        Me.DratefenGroupBoxCfgTimer1.Name = "DratefenGroupBoxCfgTimer1"
        Me.DratefenGroupBoxCfgTimer1.TabStop = False
        Me.ComboBoxTipoTimer1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxTipoTimer1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxTipoTimer1, "ComboBoxTipoTimer1")
        Me.ComboBoxTipoTimer1.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxTipoTimer1.FormattingEnabled = True
        Me.ComboBoxTipoTimer1.Items.AddRange(New Object() {resources.GetString("ComboBoxTipoTimer1.Items"), resources.GetString("ComboBoxTipoTimer1.Items1"), resources.GetString("ComboBoxTipoTimer1.Items2")})
        Me.ComboBoxTipoTimer1.Name = "ComboBoxTipoTimer1"
        resources.ApplyResources(Me.Label369, "Label369")
        Me.Label369.ForeColor = System.Drawing.Color.White
        Me.Label369.Name = "Label369"
        resources.ApplyResources(Me.Label385, "Label385")
        Me.Label385.ForeColor = System.Drawing.Color.White
        Me.Label385.Name = "Label385"
        Me.TextBoxSecondiTimer1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBoxSecondiTimer1, "TextBoxSecondiTimer1")
        Me.TextBoxSecondiTimer1.Name = "TextBoxSecondiTimer1"
        Me.TextBoxSecondiTimer1.ReadOnly = True
        Me.ComboBoxComandoTimer1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxComandoTimer1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxComandoTimer1, "ComboBoxComandoTimer1")
        Me.ComboBoxComandoTimer1.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxComandoTimer1.FormattingEnabled = True
    End Sub

End Class
