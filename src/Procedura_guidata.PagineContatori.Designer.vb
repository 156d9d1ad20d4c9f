Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        Dim Tmp() As Integer
        Dim Tmp1 As Decimal
        Dim objectArray1() As Object
        Me.DratefenGroupBoxAllarme4.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxAllarme4, "DratefenGroupBoxAllarme4")
        Me.DratefenGroupBoxAllarme4.Name = "DratefenGroupBoxAllarme4"
        Me.DratefenGroupBoxAllarme4.TabStop = False
        resources.ApplyResources(Me.LabelSecondiIN4, "LabelSecondiIN4")
        Me.LabelSecondiIN4.ForeColor = System.Drawing.Color.White
        Me.LabelSecondiIN4.Name = "LabelSecondiIN4"
        resources.ApplyResources(Me.LabelComandoDaEseguire4, "LabelComandoDaEseguire4")
        Me.LabelComandoDaEseguire4.ForeColor = System.Drawing.Color.White
        Me.LabelComandoDaEseguire4.Name = "LabelComandoDaEseguire4"
        Me.TextBoxSecondiIN4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBoxSecondiIN4, "TextBoxSecondiIN4")
        Me.TextBoxSecondiIN4.Name = "TextBoxSecondiIN4"
        Me.TextBoxSecondiIN4.ReadOnly = True
        Me.ComboBoxComandoIN4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxComandoIN4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxComandoIN4, "ComboBoxComandoIN4")
        Me.ComboBoxComandoIN4.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxComandoIN4.FormattingEnabled = True
        objectArray1 = New Object() {resources.GetString("ComboBoxComandoIN4.Items"), resources.GetString("ComboBoxComandoIN4.Items1"), resources.GetString("ComboBoxComandoIN4.Items2"), resources.GetString("ComboBoxComandoIN4.Items3"), resources.GetString("ComboBoxComandoIN4.Items4"), resources.GetString("ComboBoxComandoIN4.Items5"), resources.GetString("ComboBoxComandoIN4.Items6"), resources.GetString("ComboBoxComandoIN4.Items7"), resources.GetString("ComboBoxComandoIN4.Items8"), resources.GetString("ComboBoxComandoIN4.Items9"), resources.GetString("ComboBoxComandoIN4.Items10"), resources.GetString("ComboBoxComandoIN4.Items11"), resources.GetString("ComboBoxComandoIN4.Items12"), resources.GetString("ComboBoxComandoIN4.Items13"), resources.GetString("ComboBoxComandoIN4.Items14"), resources.GetString("ComboBoxComandoIN4.Items15"), resources.GetString("ComboBoxComandoIN4.Items16"), resources.GetString("ComboBoxComandoIN4.Items17"), resources.GetString("ComboBoxComandoIN4.Items18"), resources.GetString("ComboBoxComandoIN4.Items19"), resources.GetString("ComboBoxComandoIN4.Items20"), resources.GetString("ComboBoxComandoIN4.Items21"), resources.GetString("ComboBoxComandoIN4.Items22"), resources.GetString("ComboBoxComandoIN4.Items23"), resources.GetString("ComboBoxComandoIN4.Items24"), resources.GetString("ComboBoxComandoIN4.Items25"), resources.GetString("ComboBoxComandoIN4.Items26"), resources.GetString("ComboBoxComandoIN4.Items27"), resources.GetString("ComboBoxComandoIN4.Items28"), resources.GetString("ComboBoxComandoIN4.Items29"), resources.GetString("ComboBoxComandoIN4.Items30"), resources.GetString("ComboBoxComandoIN4.Items31"), resources.GetString("ComboBoxComandoIN4.Items32"), resources.GetString("ComboBoxComandoIN4.Items33"), resources.GetString("ComboBoxComandoIN4.Items34"), resources.GetString("ComboBoxComandoIN4.Items35"), resources.GetString("ComboBoxComandoIN4.Items36"), resources.GetString("ComboBoxComandoIN4.Items37"), resources.GetString("ComboBoxComandoIN4.Items38")}
        Me.ComboBoxComandoIN4.Items.AddRange(objectArray1)
        Me.ComboBoxComandoIN4.Name = "ComboBoxComandoIN4"
        resources.ApplyResources(Me.Label269, "Label269")
        Me.Label269.ForeColor = System.Drawing.Color.White
        Me.Label269.Name = "Label269"
        resources.ApplyResources(Me.Label270, "Label270")
        Me.Label270.ForeColor = System.Drawing.Color.White
        Me.Label270.Name = "Label270"
        resources.ApplyResources(Me.Label271, "Label271")
        Me.Label271.ForeColor = System.Drawing.Color.White
        Me.Label271.Name = "Label271"
        resources.ApplyResources(Me.CheckBoxEseguiAzioneIN4, "CheckBoxEseguiAzioneIN4")
        Me.CheckBoxEseguiAzioneIN4.Name = "CheckBoxEseguiAzioneIN4"
        Me.CheckBoxEseguiAzioneIN4.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxInviaSMSIN4, "CheckBoxInviaSMSIN4")
        Me.CheckBoxInviaSMSIN4.Name = "CheckBoxInviaSMSIN4"
        Me.CheckBoxInviaSMSIN4.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.LabelTestoSMS4, "LabelTestoSMS4")
        Me.LabelTestoSMS4.ForeColor = System.Drawing.Color.White
        Me.LabelTestoSMS4.Name = "LabelTestoSMS4"
        resources.ApplyResources(Me.Label485, "Label485")
        Me.Label485.ForeColor = System.Drawing.Color.White
        Me.Label485.Name = "Label485"
        resources.ApplyResources(Me.TextBoxAlarmTextIN4, "TextBoxAlarmTextIN4")
        Me.TextBoxAlarmTextIN4.Name = "TextBoxAlarmTextIN4"
        Me.ComboBoxAlarmIN4Type.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAlarmIN4Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAlarmIN4Type, "ComboBoxAlarmIN4Type")
        Me.ComboBoxAlarmIN4Type.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAlarmIN4Type.FormattingEnabled = True
        objectArray1 = New Object() {resources.GetString("ComboBoxAlarmIN4Type.Items"), resources.GetString("ComboBoxAlarmIN4Type.Items1")}
        Me.ComboBoxAlarmIN4Type.Items.AddRange(objectArray1)
        Me.ComboBoxAlarmIN4Type.Name = "ComboBoxAlarmIN4Type"
        Me.NumericUpDownDelayIN4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownDelayIN4, "NumericUpDownDelayIN4")
        Me.NumericUpDownDelayIN4.ForeColor = System.Drawing.Color.Black
        Tmp = New Integer() {99, 0, 0, 0}
        Tmp1 = New Decimal(Tmp)
        Me.NumericUpDownDelayIN4.Maximum = Tmp1
        Me.NumericUpDownDelayIN4.Name = "NumericUpDownDelayIN4"
        resources.ApplyResources(Me.Label486, "Label486")
        Me.Label486.ForeColor = System.Drawing.Color.White
        Me.Label486.Name = "Label486"
        resources.ApplyResources(Me.Label487, "Label487")
        Me.Label487.ForeColor = System.Drawing.Color.White
        Me.Label487.Name = "Label487"
        resources.ApplyResources(Me.Label488, "Label488")
        Me.Label488.ForeColor = System.Drawing.Color.White
        Me.Label488.Name = "Label488"
        resources.ApplyResources(Me.TabPage140, "TabPage140")
        Me.TabPage140.Controls.Add(Me.DratefenGroupBoxAllarmeVrete)
        Me.TabPage140.Controls.Add(Me.Label88)
        Me.TabPage140.Controls.Add(Me.ComboBoxAlarmEnableVrete)
        Me.TabPage140.Controls.Add(Me.Label151)
        Me.TabPage140.Name = "TabPage140"
        Me.TabPage140.UseVisualStyleBackColor = True
        Me.DratefenGroupBoxAllarmeVrete.Controls.Add(Me.LabelSecondiBlackout)
        Me.DratefenGroupBoxAllarmeVrete.Controls.Add(Me.LabelComandoVrete)
        Me.DratefenGroupBoxAllarmeVrete.Controls.Add(Me.TextBoxSecondiVrete)
        Me.DratefenGroupBoxAllarmeVrete.Controls.Add(Me.ComboBoxComandoBlackout)
        Me.DratefenGroupBoxAllarmeVrete.Controls.Add(Me.Label112)
        Me.DratefenGroupBoxAllarmeVrete.Controls.Add(Me.Label489)
        Me.DratefenGroupBoxAllarmeVrete.Controls.Add(Me.Label490)
        Me.DratefenGroupBoxAllarmeVrete.Controls.Add(Me.CheckBoxEsegueAzioneVRete)
        Me.DratefenGroupBoxAllarmeVrete.Controls.Add(Me.CheckBoxInviaSMSVrete)
        Me.DratefenGroupBoxAllarmeVrete.Controls.Add(Me.LabelSMSAllarme)
        Me.DratefenGroupBoxAllarmeVrete.Controls.Add(Me.TextBoxAlarmVreteText)
        Me.DratefenGroupBoxAllarmeVrete.Controls.Add(Me.Label109)
        Me.DratefenGroupBoxAllarmeVrete.Controls.Add(Me.NumericUpDownDelayVreteAlarm)
        Me.DratefenGroupBoxAllarmeVrete.Controls.Add(Me.Label111)
        Me.DratefenGroupBoxAllarmeVrete.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxAllarmeVrete, "DratefenGroupBoxAllarmeVrete")
        Me.DratefenGroupBoxAllarmeVrete.Name = "DratefenGroupBoxAllarmeVrete"
        Me.DratefenGroupBoxAllarmeVrete.TabStop = False
        resources.ApplyResources(Me.LabelSecondiBlackout, "LabelSecondiBlackout")
        Me.LabelSecondiBlackout.ForeColor = System.Drawing.Color.White
        Me.LabelSecondiBlackout.Name = "LabelSecondiBlackout"
        resources.ApplyResources(Me.LabelComandoVrete, "LabelComandoVrete")
        Me.LabelComandoVrete.ForeColor = System.Drawing.Color.White
        Me.LabelComandoVrete.Name = "LabelComandoVrete"
        Me.TextBoxSecondiVrete.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBoxSecondiVrete, "TextBoxSecondiVrete")
        Me.TextBoxSecondiVrete.Name = "TextBoxSecondiVrete"
        Me.TextBoxSecondiVrete.ReadOnly = True
        Me.ComboBoxComandoBlackout.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxComandoBlackout.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxComandoBlackout, "ComboBoxComandoBlackout")
        Me.ComboBoxComandoBlackout.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxComandoBlackout.FormattingEnabled = True
        objectArray1 = New Object() {resources.GetString("ComboBoxComandoBlackout.Items"), resources.GetString("ComboBoxComandoBlackout.Items1"), resources.GetString("ComboBoxComandoBlackout.Items2"), resources.GetString("ComboBoxComandoBlackout.Items3"), resources.GetString("ComboBoxComandoBlackout.Items4"), resources.GetString("ComboBoxComandoBlackout.Items5"), resources.GetString("ComboBoxComandoBlackout.Items6"), resources.GetString("ComboBoxComandoBlackout.Items7"), resources.GetString("ComboBoxComandoBlackout.Items8"), resources.GetString("ComboBoxComandoBlackout.Items9"), resources.GetString("ComboBoxComandoBlackout.Items10"), resources.GetString("ComboBoxComandoBlackout.Items11"), resources.GetString("ComboBoxComandoBlackout.Items12"), resources.GetString("ComboBoxComandoBlackout.Items13"), resources.GetString("ComboBoxComandoBlackout.Items14"), resources.GetString("ComboBoxComandoBlackout.Items15"), resources.GetString("ComboBoxComandoBlackout.Items16"), resources.GetString("ComboBoxComandoBlackout.Items17"), resources.GetString("ComboBoxComandoBlackout.Items18"), resources.GetString("ComboBoxComandoBlackout.Items19"), resources.GetString("ComboBoxComandoBlackout.Items20"), resources.GetString("ComboBoxComandoBlackout.Items21"), resources.GetString("ComboBoxComandoBlackout.Items22"), resources.GetString("ComboBoxComandoBlackout.Items23"), resources.GetString("ComboBoxComandoBlackout.Items24"), resources.GetString("ComboBoxComandoBlackout.Items25"), resources.GetString("ComboBoxComandoBlackout.Items26"), resources.GetString("ComboBoxComandoBlackout.Items27"), resources.GetString("ComboBoxComandoBlackout.Items28"), resources.GetString("ComboBoxComandoBlackout.Items29"), resources.GetString("ComboBoxComandoBlackout.Items30"), resources.GetString("ComboBoxComandoBlackout.Items31"), resources.GetString("ComboBoxComandoBlackout.Items32"), resources.GetString("ComboBoxComandoBlackout.Items33"), resources.GetString("ComboBoxComandoBlackout.Items34"), resources.GetString("ComboBoxComandoBlackout.Items35"), resources.GetString("ComboBoxComandoBlackout.Items36"), resources.GetString("ComboBoxComandoBlackout.Items37"), resources.GetString("ComboBoxComandoBlackout.Items38")}
        Me.ComboBoxComandoBlackout.Items.AddRange(objectArray1)
        Me.ComboBoxComandoBlackout.Name = "ComboBoxComandoBlackout"
        resources.ApplyResources(Me.Label112, "Label112")
        Me.Label112.ForeColor = System.Drawing.Color.White
        Me.Label112.Name = "Label112"
        resources.ApplyResources(Me.Label489, "Label489")
        Me.Label489.ForeColor = System.Drawing.Color.White
        Me.Label489.Name = "Label489"
        resources.ApplyResources(Me.Label490, "Label490")
        Me.Label490.ForeColor = System.Drawing.Color.White
        Me.Label490.Name = "Label490"
        resources.ApplyResources(Me.CheckBoxEsegueAzioneVRete, "CheckBoxEsegueAzioneVRete")
        Me.CheckBoxEsegueAzioneVRete.Name = "CheckBoxEsegueAzioneVRete"
        Me.CheckBoxEsegueAzioneVRete.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxInviaSMSVrete, "CheckBoxInviaSMSVrete")
        Me.CheckBoxInviaSMSVrete.Name = "CheckBoxInviaSMSVrete"
        Me.CheckBoxInviaSMSVrete.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.LabelSMSAllarme, "LabelSMSAllarme")
        Me.LabelSMSAllarme.ForeColor = System.Drawing.Color.White
        Me.LabelSMSAllarme.Name = "LabelSMSAllarme"
        resources.ApplyResources(Me.TextBoxAlarmVreteText, "TextBoxAlarmVreteText")
        Me.TextBoxAlarmVreteText.Name = "TextBoxAlarmVreteText"
        resources.ApplyResources(Me.Label109, "Label109")
        Me.Label109.ForeColor = System.Drawing.Color.White
        Me.Label109.Name = "Label109"
        Me.NumericUpDownDelayVreteAlarm.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownDelayVreteAlarm, "NumericUpDownDelayVreteAlarm")
        Me.NumericUpDownDelayVreteAlarm.ForeColor = System.Drawing.Color.Black
        Tmp = New Integer() {999, 0, 0, 0}
        Tmp1 = New Decimal(Tmp)
        Me.NumericUpDownDelayVreteAlarm.Maximum = Tmp1
        Tmp = New Integer() {1, 0, 0, 0}
        Tmp1 = New Decimal(Tmp)
        Me.NumericUpDownDelayVreteAlarm.Minimum = Tmp1
        Me.NumericUpDownDelayVreteAlarm.Name = "NumericUpDownDelayVreteAlarm"
        Tmp = New Integer() {2, 0, 0, 0}
        Tmp1 = New Decimal(Tmp)
        Me.NumericUpDownDelayVreteAlarm.Value = Tmp1
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.ForeColor = System.Drawing.Color.White
        Me.Label111.Name = "Label111"
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.ForeColor = System.Drawing.Color.White
        Me.Label88.Name = "Label88"
        Me.ComboBoxAlarmEnableVrete.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAlarmEnableVrete.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAlarmEnableVrete, "ComboBoxAlarmEnableVrete")
        Me.ComboBoxAlarmEnableVrete.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAlarmEnableVrete.FormattingEnabled = True
        objectArray1 = New Object() {resources.GetString("ComboBoxAlarmEnableVrete.Items"), resources.GetString("ComboBoxAlarmEnableVrete.Items1")}
        Me.ComboBoxAlarmEnableVrete.Items.AddRange(objectArray1)
        Me.ComboBoxAlarmEnableVrete.Name = "ComboBoxAlarmEnableVrete"
        resources.ApplyResources(Me.Label151, "Label151")
        Me.Label151.ForeColor = System.Drawing.Color.White
        Me.Label151.Name = "Label151"
        resources.ApplyResources(Me.TabPage150, "TabPage150")
        Me.TabPage150.Controls.Add(Me.DratefenGroupBoxAlarmCount1)
        Me.TabPage150.Controls.Add(Me.ComboBoxAlarmEnableCount1)
        Me.TabPage150.Controls.Add(Me.Label494)
        Me.TabPage150.Controls.Add(Me.Label495)
        Me.TabPage150.Name = "TabPage150"
        Me.TabPage150.UseVisualStyleBackColor = True
        Me.DratefenGroupBoxAlarmCount1.Controls.Add(Me.DratefenGroupBoxComandoCount1)
        Me.DratefenGroupBoxAlarmCount1.Controls.Add(Me.DratefenGroupBoxSMSCount1)
        Me.DratefenGroupBoxAlarmCount1.Controls.Add(Me.Label145)
        Me.DratefenGroupBoxAlarmCount1.Controls.Add(Me.Label345)
        Me.DratefenGroupBoxAlarmCount1.Controls.Add(Me.Label480)
        Me.DratefenGroupBoxAlarmCount1.Controls.Add(Me.CheckBoxAzioneCount1)
        Me.DratefenGroupBoxAlarmCount1.Controls.Add(Me.CheckBoxSMSCount1)
        Me.DratefenGroupBoxAlarmCount1.Controls.Add(Me.NumericUpDownAlarmvalueCount1)
        Me.DratefenGroupBoxAlarmCount1.Controls.Add(Me.Label491)
        Me.DratefenGroupBoxAlarmCount1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxAlarmCount1, "DratefenGroupBoxAlarmCount1")
        Me.DratefenGroupBoxAlarmCount1.Name = "DratefenGroupBoxAlarmCount1"
        Me.DratefenGroupBoxAlarmCount1.TabStop = False
        Me.DratefenGroupBoxComandoCount1.Controls.Add(Me.ComboBoxComandoCount1)
        Me.DratefenGroupBoxComandoCount1.Controls.Add(Me.TextBoxSecondiCount1)
        Me.DratefenGroupBoxComandoCount1.Controls.Add(Me.LabelSecondiCount1)
        Me.DratefenGroupBoxComandoCount1.Controls.Add(Me.Label140)
        Me.DratefenGroupBoxComandoCount1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxComandoCount1, "DratefenGroupBoxComandoCount1")
        Me.DratefenGroupBoxComandoCount1.Name = "DratefenGroupBoxComandoCount1"
        Me.DratefenGroupBoxComandoCount1.TabStop = False
        Me.ComboBoxComandoCount1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxComandoCount1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxComandoCount1, "ComboBoxComandoCount1")
        Me.ComboBoxComandoCount1.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxComandoCount1.FormattingEnabled = True
        objectArray1 = New Object() {resources.GetString("ComboBoxComandoCount1.Items"), resources.GetString("ComboBoxComandoCount1.Items1"), resources.GetString("ComboBoxComandoCount1.Items2"), resources.GetString("ComboBoxComandoCount1.Items3"), resources.GetString("ComboBoxComandoCount1.Items4"), resources.GetString("ComboBoxComandoCount1.Items5"), resources.GetString("ComboBoxComandoCount1.Items6"), resources.GetString("ComboBoxComandoCount1.Items7"), resources.GetString("ComboBoxComandoCount1.Items8"), resources.GetString("ComboBoxComandoCount1.Items9"), resources.GetString("ComboBoxComandoCount1.Items10"), resources.GetString("ComboBoxComandoCount1.Items11"), resources.GetString("ComboBoxComandoCount1.Items12"), resources.GetString("ComboBoxComandoCount1.Items13"), resources.GetString("ComboBoxComandoCount1.Items14"), resources.GetString("ComboBoxComandoCount1.Items15"), resources.GetString("ComboBoxComandoCount1.Items16"), resources.GetString("ComboBoxComandoCount1.Items17"), resources.GetString("ComboBoxComandoCount1.Items18"), resources.GetString("ComboBoxComandoCount1.Items19"), resources.GetString("ComboBoxComandoCount1.Items20"), resources.GetString("ComboBoxComandoCount1.Items21"), resources.GetString("ComboBoxComandoCount1.Items22"), resources.GetString("ComboBoxComandoCount1.Items23"), resources.GetString("ComboBoxComandoCount1.Items24"), resources.GetString("ComboBoxComandoCount1.Items25"), resources.GetString("ComboBoxComandoCount1.Items26"), resources.GetString("ComboBoxComandoCount1.Items27"), resources.GetString("ComboBoxComandoCount1.Items28"), resources.GetString("ComboBoxComandoCount1.Items29"), resources.GetString("ComboBoxComandoCount1.Items30"), resources.GetString("ComboBoxComandoCount1.Items31"), resources.GetString("ComboBoxComandoCount1.Items32"), resources.GetString("ComboBoxComandoCount1.Items33"), resources.GetString("ComboBoxComandoCount1.Items34"), resources.GetString("ComboBoxComandoCount1.Items35"), resources.GetString("ComboBoxComandoCount1.Items36"), resources.GetString("ComboBoxComandoCount1.Items37"), resources.GetString("ComboBoxComandoCount1.Items38")}
        Me.ComboBoxComandoCount1.Items.AddRange(objectArray1)
        Me.ComboBoxComandoCount1.Name = "ComboBoxComandoCount1"
        Me.TextBoxSecondiCount1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBoxSecondiCount1, "TextBoxSecondiCount1")
        Me.TextBoxSecondiCount1.Name = "TextBoxSecondiCount1"
        Me.TextBoxSecondiCount1.ReadOnly = True
        resources.ApplyResources(Me.LabelSecondiCount1, "LabelSecondiCount1")
        Me.LabelSecondiCount1.ForeColor = System.Drawing.Color.White
        Me.LabelSecondiCount1.Name = "LabelSecondiCount1"
        resources.ApplyResources(Me.Label140, "Label140")
        Me.Label140.ForeColor = System.Drawing.Color.White
        Me.Label140.Name = "Label140"
        Me.DratefenGroupBoxSMSCount1.Controls.Add(Me.Label143)
        Me.DratefenGroupBoxSMSCount1.Controls.Add(Me.TextBoxAlarmTextCount1)
        Me.DratefenGroupBoxSMSCount1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxSMSCount1, "DratefenGroupBoxSMSCount1")
        Me.DratefenGroupBoxSMSCount1.Name = "DratefenGroupBoxSMSCount1"
        Me.DratefenGroupBoxSMSCount1.TabStop = False
        resources.ApplyResources(Me.Label143, "Label143")
        Me.Label143.ForeColor = System.Drawing.Color.White
        Me.Label143.Name = "Label143"
        resources.ApplyResources(Me.TextBoxAlarmTextCount1, "TextBoxAlarmTextCount1")
        Me.TextBoxAlarmTextCount1.Name = "TextBoxAlarmTextCount1"
        resources.ApplyResources(Me.Label145, "Label145")
        Me.Label145.ForeColor = System.Drawing.Color.White
        Me.Label145.Name = "Label145"
        resources.ApplyResources(Me.Label345, "Label345")
        Me.Label345.ForeColor = System.Drawing.Color.White
        Me.Label345.Name = "Label345"
        resources.ApplyResources(Me.Label480, "Label480")
        Me.Label480.ForeColor = System.Drawing.Color.White
        Me.Label480.Name = "Label480"
        resources.ApplyResources(Me.CheckBoxAzioneCount1, "CheckBoxAzioneCount1")
        Me.CheckBoxAzioneCount1.Name = "CheckBoxAzioneCount1"
        Me.CheckBoxAzioneCount1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxSMSCount1, "CheckBoxSMSCount1")
        Me.CheckBoxSMSCount1.Name = "CheckBoxSMSCount1"
        Me.CheckBoxSMSCount1.UseVisualStyleBackColor = True
        Me.NumericUpDownAlarmvalueCount1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownAlarmvalueCount1, "NumericUpDownAlarmvalueCount1")
        Me.NumericUpDownAlarmvalueCount1.ForeColor = System.Drawing.Color.Black
        Tmp = New Integer() {-55967296, 0, 0, 0}
        Tmp1 = New Decimal(Tmp)
        Me.NumericUpDownAlarmvalueCount1.Maximum = Tmp1
        Me.NumericUpDownAlarmvalueCount1.Name = "NumericUpDownAlarmvalueCount1"
        resources.ApplyResources(Me.Label491, "Label491")
        Me.Label491.ForeColor = System.Drawing.Color.White
        Me.Label491.Name = "Label491"
        Me.ComboBoxAlarmEnableCount1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAlarmEnableCount1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAlarmEnableCount1, "ComboBoxAlarmEnableCount1")
        Me.ComboBoxAlarmEnableCount1.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAlarmEnableCount1.FormattingEnabled = True
        objectArray1 = New Object() {resources.GetString("ComboBoxAlarmEnableCount1.Items"), resources.GetString("ComboBoxAlarmEnableCount1.Items1")}
        Me.ComboBoxAlarmEnableCount1.Items.AddRange(objectArray1)
        Me.ComboBoxAlarmEnableCount1.Name = "ComboBoxAlarmEnableCount1"
        resources.ApplyResources(Me.Label494, "Label494")
        Me.Label494.ForeColor = System.Drawing.Color.White
        Me.Label494.Name = "Label494"
        resources.ApplyResources(Me.Label495, "Label495")
        Me.Label495.ForeColor = System.Drawing.Color.White
        Me.Label495.Name = "Label495"
        resources.ApplyResources(Me.TabPage35, "TabPage35")
        Me.TabPage35.Controls.Add(Me.DratefenGroupBoxAlarmCount2)
        Me.TabPage35.Controls.Add(Me.ComboBoxAlarmEnableCount2)
        Me.TabPage35.Controls.Add(Me.Label133)
        Me.TabPage35.Controls.Add(Me.Label141)
        Me.TabPage35.Name = "TabPage35"
        Me.TabPage35.UseVisualStyleBackColor = True
        Me.DratefenGroupBoxAlarmCount2.Controls.Add(Me.DratefenGroupBoxComandoCount2)
        Me.DratefenGroupBoxAlarmCount2.Controls.Add(Me.DratefenGroupBoxSMSCount2)
        Me.DratefenGroupBoxAlarmCount2.Controls.Add(Me.Label120)
        Me.DratefenGroupBoxAlarmCount2.Controls.Add(Me.Label121)
        Me.DratefenGroupBoxAlarmCount2.Controls.Add(Me.Label122)
        Me.DratefenGroupBoxAlarmCount2.Controls.Add(Me.CheckBoxAzioneCount2)
        Me.DratefenGroupBoxAlarmCount2.Controls.Add(Me.CheckBoxSMSCount2)
        Me.DratefenGroupBoxAlarmCount2.Controls.Add(Me.NumericUpDownAlarmvalueCount2)
        Me.DratefenGroupBoxAlarmCount2.Controls.Add(Me.Label129)
        Me.DratefenGroupBoxAlarmCount2.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxAlarmCount2, "DratefenGroupBoxAlarmCount2")
        Me.DratefenGroupBoxAlarmCount2.Name = "DratefenGroupBoxAlarmCount2"
        Me.DratefenGroupBoxAlarmCount2.TabStop = False
        Me.DratefenGroupBoxComandoCount2.Controls.Add(Me.ComboBoxComandoCount2)
        Me.DratefenGroupBoxComandoCount2.Controls.Add(Me.TextBoxSecondiCount2)
        Me.DratefenGroupBoxComandoCount2.Controls.Add(Me.LabelSecondiCount2)
        Me.DratefenGroupBoxComandoCount2.Controls.Add(Me.Label90)
        Me.DratefenGroupBoxComandoCount2.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxComandoCount2, "DratefenGroupBoxComandoCount2")
        Me.DratefenGroupBoxComandoCount2.Name = "DratefenGroupBoxComandoCount2"
        Me.DratefenGroupBoxComandoCount2.TabStop = False
        Me.ComboBoxComandoCount2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxComandoCount2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxComandoCount2, "ComboBoxComandoCount2")
        Me.ComboBoxComandoCount2.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxComandoCount2.FormattingEnabled = True
        objectArray1 = New Object() {resources.GetString("ComboBoxComandoCount2.Items"), resources.GetString("ComboBoxComandoCount2.Items1"), resources.GetString("ComboBoxComandoCount2.Items2"), resources.GetString("ComboBoxComandoCount2.Items3"), resources.GetString("ComboBoxComandoCount2.Items4"), resources.GetString("ComboBoxComandoCount2.Items5"), resources.GetString("ComboBoxComandoCount2.Items6"), resources.GetString("ComboBoxComandoCount2.Items7"), resources.GetString("ComboBoxComandoCount2.Items8"), resources.GetString("ComboBoxComandoCount2.Items9"), resources.GetString("ComboBoxComandoCount2.Items10"), resources.GetString("ComboBoxComandoCount2.Items11"), resources.GetString("ComboBoxComandoCount2.Items12"), resources.GetString("ComboBoxComandoCount2.Items13"), resources.GetString("ComboBoxComandoCount2.Items14"), resources.GetString("ComboBoxComandoCount2.Items15"), resources.GetString("ComboBoxComandoCount2.Items16"), resources.GetString("ComboBoxComandoCount2.Items17"), resources.GetString("ComboBoxComandoCount2.Items18"), resources.GetString("ComboBoxComandoCount2.Items19"), resources.GetString("ComboBoxComandoCount2.Items20"), resources.GetString("ComboBoxComandoCount2.Items21"), resources.GetString("ComboBoxComandoCount2.Items22"), resources.GetString("ComboBoxComandoCount2.Items23"), resources.GetString("ComboBoxComandoCount2.Items24"), resources.GetString("ComboBoxComandoCount2.Items25"), resources.GetString("ComboBoxComandoCount2.Items26"), resources.GetString("ComboBoxComandoCount2.Items27"), resources.GetString("ComboBoxComandoCount2.Items28"), resources.GetString("ComboBoxComandoCount2.Items29"), resources.GetString("ComboBoxComandoCount2.Items30"), resources.GetString("ComboBoxComandoCount2.Items31"), resources.GetString("ComboBoxComandoCount2.Items32"), resources.GetString("ComboBoxComandoCount2.Items33"), resources.GetString("ComboBoxComandoCount2.Items34"), resources.GetString("ComboBoxComandoCount2.Items35"), resources.GetString("ComboBoxComandoCount2.Items36"), resources.GetString("ComboBoxComandoCount2.Items37"), resources.GetString("ComboBoxComandoCount2.Items38")}
        Me.ComboBoxComandoCount2.Items.AddRange(objectArray1)
        Me.ComboBoxComandoCount2.Name = "ComboBoxComandoCount2"
        Me.TextBoxSecondiCount2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBoxSecondiCount2, "TextBoxSecondiCount2")
        Me.TextBoxSecondiCount2.Name = "TextBoxSecondiCount2"
        Me.TextBoxSecondiCount2.ReadOnly = True
        resources.ApplyResources(Me.LabelSecondiCount2, "LabelSecondiCount2")
        Me.LabelSecondiCount2.ForeColor = System.Drawing.Color.White
        Me.LabelSecondiCount2.Name = "LabelSecondiCount2"
        resources.ApplyResources(Me.Label90, "Label90")
        Me.Label90.ForeColor = System.Drawing.Color.White
        Me.Label90.Name = "Label90"
        Me.DratefenGroupBoxSMSCount2.Controls.Add(Me.Label110)
        Me.DratefenGroupBoxSMSCount2.Controls.Add(Me.TextBoxAlarmTextCount2)
        Me.DratefenGroupBoxSMSCount2.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxSMSCount2, "DratefenGroupBoxSMSCount2")
        Me.DratefenGroupBoxSMSCount2.Name = "DratefenGroupBoxSMSCount2"
        Me.DratefenGroupBoxSMSCount2.TabStop = False
        resources.ApplyResources(Me.Label110, "Label110")
        Me.Label110.ForeColor = System.Drawing.Color.White
        Me.Label110.Name = "Label110"
        resources.ApplyResources(Me.TextBoxAlarmTextCount2, "TextBoxAlarmTextCount2")
        Me.TextBoxAlarmTextCount2.Name = "TextBoxAlarmTextCount2"
        resources.ApplyResources(Me.Label120, "Label120")
        Me.Label120.ForeColor = System.Drawing.Color.White
        Me.Label120.Name = "Label120"
        resources.ApplyResources(Me.Label121, "Label121")
        Me.Label121.ForeColor = System.Drawing.Color.White
        Me.Label121.Name = "Label121"
        resources.ApplyResources(Me.Label122, "Label122")
        Me.Label122.ForeColor = System.Drawing.Color.White
        Me.Label122.Name = "Label122"
        resources.ApplyResources(Me.CheckBoxAzioneCount2, "CheckBoxAzioneCount2")
        Me.CheckBoxAzioneCount2.Name = "CheckBoxAzioneCount2"
        Me.CheckBoxAzioneCount2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxSMSCount2, "CheckBoxSMSCount2")
        Me.CheckBoxSMSCount2.Name = "CheckBoxSMSCount2"
        Me.CheckBoxSMSCount2.UseVisualStyleBackColor = True
        Me.NumericUpDownAlarmvalueCount2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownAlarmvalueCount2, "NumericUpDownAlarmvalueCount2")
        Me.NumericUpDownAlarmvalueCount2.ForeColor = System.Drawing.Color.Black
        Tmp = New Integer() {-55967296, 0, 0, 0}
        Tmp1 = New Decimal(Tmp)
        Me.NumericUpDownAlarmvalueCount2.Maximum = Tmp1
        Me.NumericUpDownAlarmvalueCount2.Name = "NumericUpDownAlarmvalueCount2"
        resources.ApplyResources(Me.Label129, "Label129")
        Me.Label129.ForeColor = System.Drawing.Color.White
        Me.Label129.Name = "Label129"
        Me.ComboBoxAlarmEnableCount2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAlarmEnableCount2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAlarmEnableCount2, "ComboBoxAlarmEnableCount2")
        Me.ComboBoxAlarmEnableCount2.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAlarmEnableCount2.FormattingEnabled = True
        objectArray1 = New Object() {resources.GetString("ComboBoxAlarmEnableCount2.Items"), resources.GetString("ComboBoxAlarmEnableCount2.Items1")}
        Me.ComboBoxAlarmEnableCount2.Items.AddRange(objectArray1)
        Me.ComboBoxAlarmEnableCount2.Name = "ComboBoxAlarmEnableCount2"
        resources.ApplyResources(Me.Label133, "Label133")
        Me.Label133.ForeColor = System.Drawing.Color.White
        Me.Label133.Name = "Label133"
        resources.ApplyResources(Me.Label141, "Label141")
        Me.Label141.ForeColor = System.Drawing.Color.White
        Me.Label141.Name = "Label141"
        resources.ApplyResources(Me.TabPage24, "TabPage24")
        Me.TabPage24.Controls.Add(Me.DratefenGroupBoxAlarmCount3)
        Me.TabPage24.Controls.Add(Me.ComboBoxAlarmEnableCount3)
        Me.TabPage24.Controls.Add(Me.Label264)
        Me.TabPage24.Controls.Add(Me.Label266)
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.UseVisualStyleBackColor = True
        Me.DratefenGroupBoxAlarmCount3.Controls.Add(Me.DratefenGroupBoxComandoCount3)
        Me.DratefenGroupBoxAlarmCount3.Controls.Add(Me.DratefenGroupBoxSMSCount3)
        Me.DratefenGroupBoxAlarmCount3.Controls.Add(Me.Label185)
        Me.DratefenGroupBoxAlarmCount3.Controls.Add(Me.Label239)
        Me.DratefenGroupBoxAlarmCount3.Controls.Add(Me.Label257)
        Me.DratefenGroupBoxAlarmCount3.Controls.Add(Me.CheckBoxAzioneCount3)
        Me.DratefenGroupBoxAlarmCount3.Controls.Add(Me.CheckBoxSMSCount3)
        Me.DratefenGroupBoxAlarmCount3.Controls.Add(Me.NumericUpDownAlarmvalueCount3)
        Me.DratefenGroupBoxAlarmCount3.Controls.Add(Me.Label263)
        Me.DratefenGroupBoxAlarmCount3.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxAlarmCount3, "DratefenGroupBoxAlarmCount3")
        Me.DratefenGroupBoxAlarmCount3.Name = "DratefenGroupBoxAlarmCount3"
        Me.DratefenGroupBoxAlarmCount3.TabStop = False
        Me.DratefenGroupBoxComandoCount3.Controls.Add(Me.ComboBoxComandoCount3)
        Me.DratefenGroupBoxComandoCount3.Controls.Add(Me.TextBoxSecondiCount3)
        Me.DratefenGroupBoxComandoCount3.Controls.Add(Me.LabelSecondiCount3)
        Me.DratefenGroupBoxComandoCount3.Controls.Add(Me.Label144)
        Me.DratefenGroupBoxComandoCount3.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxComandoCount3, "DratefenGroupBoxComandoCount3")
        Me.DratefenGroupBoxComandoCount3.Name = "DratefenGroupBoxComandoCount3"
        Me.DratefenGroupBoxComandoCount3.TabStop = False
        Me.ComboBoxComandoCount3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxComandoCount3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxComandoCount3, "ComboBoxComandoCount3")
        Me.ComboBoxComandoCount3.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxComandoCount3.FormattingEnabled = True
        objectArray1 = New Object() {resources.GetString("ComboBoxComandoCount3.Items"), resources.GetString("ComboBoxComandoCount3.Items1"), resources.GetString("ComboBoxComandoCount3.Items2"), resources.GetString("ComboBoxComandoCount3.Items3"), resources.GetString("ComboBoxComandoCount3.Items4"), resources.GetString("ComboBoxComandoCount3.Items5"), resources.GetString("ComboBoxComandoCount3.Items6"), resources.GetString("ComboBoxComandoCount3.Items7"), resources.GetString("ComboBoxComandoCount3.Items8"), resources.GetString("ComboBoxComandoCount3.Items9"), resources.GetString("ComboBoxComandoCount3.Items10"), resources.GetString("ComboBoxComandoCount3.Items11"), resources.GetString("ComboBoxComandoCount3.Items12"), resources.GetString("ComboBoxComandoCount3.Items13"), resources.GetString("ComboBoxComandoCount3.Items14"), resources.GetString("ComboBoxComandoCount3.Items15"), resources.GetString("ComboBoxComandoCount3.Items16"), resources.GetString("ComboBoxComandoCount3.Items17"), resources.GetString("ComboBoxComandoCount3.Items18"), resources.GetString("ComboBoxComandoCount3.Items19"), resources.GetString("ComboBoxComandoCount3.Items20"), resources.GetString("ComboBoxComandoCount3.Items21"), resources.GetString("ComboBoxComandoCount3.Items22"), resources.GetString("ComboBoxComandoCount3.Items23"), resources.GetString("ComboBoxComandoCount3.Items24"), resources.GetString("ComboBoxComandoCount3.Items25"), resources.GetString("ComboBoxComandoCount3.Items26"), resources.GetString("ComboBoxComandoCount3.Items27"), resources.GetString("ComboBoxComandoCount3.Items28"), resources.GetString("ComboBoxComandoCount3.Items29"), resources.GetString("ComboBoxComandoCount3.Items30"), resources.GetString("ComboBoxComandoCount3.Items31"), resources.GetString("ComboBoxComandoCount3.Items32"), resources.GetString("ComboBoxComandoCount3.Items33"), resources.GetString("ComboBoxComandoCount3.Items34"), resources.GetString("ComboBoxComandoCount3.Items35"), resources.GetString("ComboBoxComandoCount3.Items36"), resources.GetString("ComboBoxComandoCount3.Items37"), resources.GetString("ComboBoxComandoCount3.Items38")}
        Me.ComboBoxComandoCount3.Items.AddRange(objectArray1)
        Me.ComboBoxComandoCount3.Name = "ComboBoxComandoCount3"
        Me.TextBoxSecondiCount3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBoxSecondiCount3, "TextBoxSecondiCount3")
        Me.TextBoxSecondiCount3.Name = "TextBoxSecondiCount3"
        Me.TextBoxSecondiCount3.ReadOnly = True
        resources.ApplyResources(Me.LabelSecondiCount3, "LabelSecondiCount3")
        Me.LabelSecondiCount3.ForeColor = System.Drawing.Color.White
        Me.LabelSecondiCount3.Name = "LabelSecondiCount3"
        resources.ApplyResources(Me.Label144, "Label144")
        Me.Label144.ForeColor = System.Drawing.Color.White
        Me.Label144.Name = "Label144"
        Me.DratefenGroupBoxSMSCount3.Controls.Add(Me.Label168)
        Me.DratefenGroupBoxSMSCount3.Controls.Add(Me.TextBoxAlarmTextCount3)
        Me.DratefenGroupBoxSMSCount3.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxSMSCount3, "DratefenGroupBoxSMSCount3")
        Me.DratefenGroupBoxSMSCount3.Name = "DratefenGroupBoxSMSCount3"
        Me.DratefenGroupBoxSMSCount3.TabStop = False
        resources.ApplyResources(Me.Label168, "Label168")
        Me.Label168.ForeColor = System.Drawing.Color.White
        Me.Label168.Name = "Label168"
        resources.ApplyResources(Me.TextBoxAlarmTextCount3, "TextBoxAlarmTextCount3")
        Me.TextBoxAlarmTextCount3.Name = "TextBoxAlarmTextCount3"
        resources.ApplyResources(Me.Label185, "Label185")
        Me.Label185.ForeColor = System.Drawing.Color.White
        Me.Label185.Name = "Label185"
        resources.ApplyResources(Me.Label239, "Label239")
        Me.Label239.ForeColor = System.Drawing.Color.White
        Me.Label239.Name = "Label239"
        resources.ApplyResources(Me.Label257, "Label257")
        Me.Label257.ForeColor = System.Drawing.Color.White
        Me.Label257.Name = "Label257"
        resources.ApplyResources(Me.CheckBoxAzioneCount3, "CheckBoxAzioneCount3")
        Me.CheckBoxAzioneCount3.Name = "CheckBoxAzioneCount3"
        Me.CheckBoxAzioneCount3.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxSMSCount3, "CheckBoxSMSCount3")
        Me.CheckBoxSMSCount3.Name = "CheckBoxSMSCount3"
        Me.CheckBoxSMSCount3.UseVisualStyleBackColor = True
        Me.NumericUpDownAlarmvalueCount3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownAlarmvalueCount3, "NumericUpDownAlarmvalueCount3")
        Me.NumericUpDownAlarmvalueCount3.ForeColor = System.Drawing.Color.Black
        Tmp = New Integer() {-55967296, 0, 0, 0}
        Tmp1 = New Decimal(Tmp)
        Me.NumericUpDownAlarmvalueCount3.Maximum = Tmp1
        Me.NumericUpDownAlarmvalueCount3.Name = "NumericUpDownAlarmvalueCount3"
        resources.ApplyResources(Me.Label263, "Label263")
        Me.Label263.ForeColor = System.Drawing.Color.White
        Me.Label263.Name = "Label263"
        Me.ComboBoxAlarmEnableCount3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAlarmEnableCount3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAlarmEnableCount3, "ComboBoxAlarmEnableCount3")
        Me.ComboBoxAlarmEnableCount3.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAlarmEnableCount3.FormattingEnabled = True
        objectArray1 = New Object() {resources.GetString("ComboBoxAlarmEnableCount3.Items"), resources.GetString("ComboBoxAlarmEnableCount3.Items1")}
        Me.ComboBoxAlarmEnableCount3.Items.AddRange(objectArray1)
        Me.ComboBoxAlarmEnableCount3.Name = "ComboBoxAlarmEnableCount3"
        resources.ApplyResources(Me.Label264, "Label264")
        Me.Label264.ForeColor = System.Drawing.Color.White
        Me.Label264.Name = "Label264"
        resources.ApplyResources(Me.Label266, "Label266")
        Me.Label266.ForeColor = System.Drawing.Color.White
        Me.Label266.Name = "Label266"
        resources.ApplyResources(Me.TabPage38, "TabPage38")
        Me.TabPage38.Controls.Add(Me.DratefenGroupBoxAlarmCount4)
        Me.TabPage38.Controls.Add(Me.ComboBoxAlarmEnableCount4)
        Me.TabPage38.Controls.Add(Me.Label277)
        Me.TabPage38.Controls.Add(Me.Label278)
        Me.TabPage38.Name = "TabPage38"
        Me.TabPage38.UseVisualStyleBackColor = True
        Me.DratefenGroupBoxAlarmCount4.Controls.Add(Me.DratefenGroupBoxComandoCount4)
        Me.DratefenGroupBoxAlarmCount4.Controls.Add(Me.DratefenGroupBoxSMSCount4)
        Me.DratefenGroupBoxAlarmCount4.Controls.Add(Me.Label273)
        Me.DratefenGroupBoxAlarmCount4.Controls.Add(Me.Label274)
        Me.DratefenGroupBoxAlarmCount4.Controls.Add(Me.Label275)
        Me.DratefenGroupBoxAlarmCount4.Controls.Add(Me.CheckBoxAzioneCount4)
        Me.DratefenGroupBoxAlarmCount4.Controls.Add(Me.CheckBoxSMSCount4)
        Me.DratefenGroupBoxAlarmCount4.Controls.Add(Me.NumericUpDownAlarmvalueCount4)
        Me.DratefenGroupBoxAlarmCount4.Controls.Add(Me.Label276)
        Me.DratefenGroupBoxAlarmCount4.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxAlarmCount4, "DratefenGroupBoxAlarmCount4")
        Me.DratefenGroupBoxAlarmCount4.Name = "DratefenGroupBoxAlarmCount4"
        Me.DratefenGroupBoxAlarmCount4.TabStop = False
        Me.DratefenGroupBoxComandoCount4.Controls.Add(Me.ComboBoxComandoCount4)
        Me.DratefenGroupBoxComandoCount4.Controls.Add(Me.TextBoxSecondiCount4)
        Me.DratefenGroupBoxComandoCount4.Controls.Add(Me.LabelSecondiCount4)
        Me.DratefenGroupBoxComandoCount4.Controls.Add(Me.Label268)
        Me.DratefenGroupBoxComandoCount4.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxComandoCount4, "DratefenGroupBoxComandoCount4")
        Me.DratefenGroupBoxComandoCount4.Name = "DratefenGroupBoxComandoCount4"
        Me.DratefenGroupBoxComandoCount4.TabStop = False
        Me.ComboBoxComandoCount4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxComandoCount4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxComandoCount4, "ComboBoxComandoCount4")
        Me.ComboBoxComandoCount4.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxComandoCount4.FormattingEnabled = True
        objectArray1 = New Object() {resources.GetString("ComboBoxComandoCount4.Items"), resources.GetString("ComboBoxComandoCount4.Items1"), resources.GetString("ComboBoxComandoCount4.Items2"), resources.GetString("ComboBoxComandoCount4.Items3"), resources.GetString("ComboBoxComandoCount4.Items4"), resources.GetString("ComboBoxComandoCount4.Items5"), resources.GetString("ComboBoxComandoCount4.Items6"), resources.GetString("ComboBoxComandoCount4.Items7"), resources.GetString("ComboBoxComandoCount4.Items8"), resources.GetString("ComboBoxComandoCount4.Items9"), resources.GetString("ComboBoxComandoCount4.Items10"), resources.GetString("ComboBoxComandoCount4.Items11"), resources.GetString("ComboBoxComandoCount4.Items12"), resources.GetString("ComboBoxComandoCount4.Items13"), resources.GetString("ComboBoxComandoCount4.Items14"), resources.GetString("ComboBoxComandoCount4.Items15"), resources.GetString("ComboBoxComandoCount4.Items16"), resources.GetString("ComboBoxComandoCount4.Items17"), resources.GetString("ComboBoxComandoCount4.Items18"), resources.GetString("ComboBoxComandoCount4.Items19"), resources.GetString("ComboBoxComandoCount4.Items20"), resources.GetString("ComboBoxComandoCount4.Items21"), resources.GetString("ComboBoxComandoCount4.Items22"), resources.GetString("ComboBoxComandoCount4.Items23"), resources.GetString("ComboBoxComandoCount4.Items24"), resources.GetString("ComboBoxComandoCount4.Items25"), resources.GetString("ComboBoxComandoCount4.Items26"), resources.GetString("ComboBoxComandoCount4.Items27"), resources.GetString("ComboBoxComandoCount4.Items28"), resources.GetString("ComboBoxComandoCount4.Items29"), resources.GetString("ComboBoxComandoCount4.Items30"), resources.GetString("ComboBoxComandoCount4.Items31"), resources.GetString("ComboBoxComandoCount4.Items32"), resources.GetString("ComboBoxComandoCount4.Items33"), resources.GetString("ComboBoxComandoCount4.Items34"), resources.GetString("ComboBoxComandoCount4.Items35"), resources.GetString("ComboBoxComandoCount4.Items36"), resources.GetString("ComboBoxComandoCount4.Items37"), resources.GetString("ComboBoxComandoCount4.Items38")}
        Me.ComboBoxComandoCount4.Items.AddRange(objectArray1)
        Me.ComboBoxComandoCount4.Name = "ComboBoxComandoCount4"
        Me.TextBoxSecondiCount4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBoxSecondiCount4, "TextBoxSecondiCount4")
        Me.TextBoxSecondiCount4.Name = "TextBoxSecondiCount4"
        Me.TextBoxSecondiCount4.ReadOnly = True
        resources.ApplyResources(Me.LabelSecondiCount4, "LabelSecondiCount4")
        Me.LabelSecondiCount4.ForeColor = System.Drawing.Color.White
        Me.LabelSecondiCount4.Name = "LabelSecondiCount4"
        resources.ApplyResources(Me.Label268, "Label268")
        Me.Label268.ForeColor = System.Drawing.Color.White
        Me.Label268.Name = "Label268"
        Me.DratefenGroupBoxSMSCount4.Controls.Add(Me.Label272)
        Me.DratefenGroupBoxSMSCount4.Controls.Add(Me.TextBoxAlarmTextCount4)
        Me.DratefenGroupBoxSMSCount4.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxSMSCount4, "DratefenGroupBoxSMSCount4")
        Me.DratefenGroupBoxSMSCount4.Name = "DratefenGroupBoxSMSCount4"
        Me.DratefenGroupBoxSMSCount4.TabStop = False
        resources.ApplyResources(Me.Label272, "Label272")
        Me.Label272.ForeColor = System.Drawing.Color.White
        Me.Label272.Name = "Label272"
        resources.ApplyResources(Me.TextBoxAlarmTextCount4, "TextBoxAlarmTextCount4")
        Me.TextBoxAlarmTextCount4.Name = "TextBoxAlarmTextCount4"
        resources.ApplyResources(Me.Label273, "Label273")
        Me.Label273.ForeColor = System.Drawing.Color.White
        Me.Label273.Name = "Label273"
        resources.ApplyResources(Me.Label274, "Label274")
        Me.Label274.ForeColor = System.Drawing.Color.White
        Me.Label274.Name = "Label274"
        resources.ApplyResources(Me.Label275, "Label275")
        Me.Label275.ForeColor = System.Drawing.Color.White
        Me.Label275.Name = "Label275"
        resources.ApplyResources(Me.CheckBoxAzioneCount4, "CheckBoxAzioneCount4")
        Me.CheckBoxAzioneCount4.Name = "CheckBoxAzioneCount4"
        Me.CheckBoxAzioneCount4.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxSMSCount4, "CheckBoxSMSCount4")
        Me.CheckBoxSMSCount4.Name = "CheckBoxSMSCount4"
        Me.CheckBoxSMSCount4.UseVisualStyleBackColor = True
        Me.NumericUpDownAlarmvalueCount4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownAlarmvalueCount4, "NumericUpDownAlarmvalueCount4")
        Me.NumericUpDownAlarmvalueCount4.ForeColor = System.Drawing.Color.Black
        Tmp = New Integer() {-55967296, 0, 0, 0}
        Tmp1 = New Decimal(Tmp)
        Me.NumericUpDownAlarmvalueCount4.Maximum = Tmp1
        Me.NumericUpDownAlarmvalueCount4.Name = "NumericUpDownAlarmvalueCount4"
        resources.ApplyResources(Me.Label276, "Label276")
        Me.Label276.ForeColor = System.Drawing.Color.White
        Me.Label276.Name = "Label276"
        Me.ComboBoxAlarmEnableCount4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAlarmEnableCount4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAlarmEnableCount4, "ComboBoxAlarmEnableCount4")
        Me.ComboBoxAlarmEnableCount4.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAlarmEnableCount4.FormattingEnabled = True
        objectArray1 = New Object() {resources.GetString("ComboBoxAlarmEnableCount4.Items"), resources.GetString("ComboBoxAlarmEnableCount4.Items1")}
        Me.ComboBoxAlarmEnableCount4.Items.AddRange(objectArray1)
        Me.ComboBoxAlarmEnableCount4.Name = "ComboBoxAlarmEnableCount4"
        resources.ApplyResources(Me.Label277, "Label277")
        Me.Label277.ForeColor = System.Drawing.Color.White
        Me.Label277.Name = "Label277"
        resources.ApplyResources(Me.Label278, "Label278")
        Me.Label278.ForeColor = System.Drawing.Color.White
        Me.Label278.Name = "Label278"
        resources.ApplyResources(Me.TabPage160, "TabPage160")
        Me.TabPage160.Controls.Add(Me.DratefenGroupBoxAlarmTot1)
        Me.TabPage160.Controls.Add(Me.ComboBoxAlarmEnableTot1)
        Me.TabPage160.Controls.Add(Me.Label158)
        Me.TabPage160.Controls.Add(Me.Label159)
        Me.TabPage160.Name = "TabPage160"
        Me.TabPage160.UseVisualStyleBackColor = True
        Me.DratefenGroupBoxAlarmTot1.Controls.Add(Me.DratefenGroupBoxComandoTot1)
        Me.DratefenGroupBoxAlarmTot1.Controls.Add(Me.DratefenGroupBoxSMSTot1)
        Me.DratefenGroupBoxAlarmTot1.Controls.Add(Me.NumericUpDownAlarmValueTot1)
        Me.DratefenGroupBoxAlarmTot1.Controls.Add(Me.Label157)
        Me.DratefenGroupBoxAlarmTot1.Controls.Add(Me.Label511)
        Me.DratefenGroupBoxAlarmTot1.Controls.Add(Me.Label512)
        Me.DratefenGroupBoxAlarmTot1.Controls.Add(Me.Label513)
        Me.DratefenGroupBoxAlarmTot1.Controls.Add(Me.CheckBoxEseguiAzioneTOT1)
        Me.DratefenGroupBoxAlarmTot1.Controls.Add(Me.CheckBoxInviaSMSTOT1)
        Me.DratefenGroupBoxAlarmTot1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxAlarmTot1, "DratefenGroupBoxAlarmTot1")
        Me.DratefenGroupBoxAlarmTot1.Name = "DratefenGroupBoxAlarmTot1"
        Me.DratefenGroupBoxAlarmTot1.TabStop = False
        Me.DratefenGroupBoxComandoTot1.Controls.Add(Me.ComboBoxComandoTot1)
        Me.DratefenGroupBoxComandoTot1.Controls.Add(Me.TextBoxSecondiTot1)
        Me.DratefenGroupBoxComandoTot1.Controls.Add(Me.LabelSecondiTot1)
        Me.DratefenGroupBoxComandoTot1.Controls.Add(Me.Label139)
        Me.DratefenGroupBoxComandoTot1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxComandoTot1, "DratefenGroupBoxComandoTot1")
        Me.DratefenGroupBoxComandoTot1.Name = "DratefenGroupBoxComandoTot1"
        Me.DratefenGroupBoxComandoTot1.TabStop = False
        Me.ComboBoxComandoTot1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxComandoTot1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxComandoTot1, "ComboBoxComandoTot1")
        Me.ComboBoxComandoTot1.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxComandoTot1.FormattingEnabled = True

    End Sub

End Class
