Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBoxComandoTot1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxSecondiTot1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelSecondiTot1 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxComandoTot2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxSecondiTot2 As System.Windows.Forms.TextBox
    Friend WithEvents LabelSecondiTot2 As System.Windows.Forms.Label
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxComandoTot3 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxSecondiTot3 As System.Windows.Forms.TextBox
    Friend WithEvents LabelSecondiTot3 As System.Windows.Forms.Label
    Friend WithEvents Label297 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxComandoTot4 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxSecondiTot4 As System.Windows.Forms.TextBox
    Friend WithEvents LabelSecondiTot4 As System.Windows.Forms.Label
    Friend WithEvents Label497 As System.Windows.Forms.Label
    Protected WithEvents DratefenGroupBoxSMSTot1 As DratefenGroupBox
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAlarmTextTot1 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownAlarmValueTot1 As System.Windows.Forms.NumericUpDown
    Protected WithEvents Label157 As System.Windows.Forms.Label
    Protected WithEvents Label511 As System.Windows.Forms.Label
    Protected WithEvents Label512 As System.Windows.Forms.Label
    Protected WithEvents Label513 As System.Windows.Forms.Label
    Protected WithEvents CheckBoxEseguiAzioneTOT1 As System.Windows.Forms.CheckBox
    Protected WithEvents CheckBoxInviaSMSTOT1 As System.Windows.Forms.CheckBox
    Protected WithEvents ComboBoxAlarmEnableTot1 As System.Windows.Forms.ComboBox
    Protected WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBoxAlarmTot2 As DratefenGroupBox
    Friend WithEvents DratefenGroupBoxComandoTot2 As DratefenGroupBox
    Friend WithEvents DratefenGroupBoxSMSTot2 As DratefenGroupBox
    Friend WithEvents NumericUpDownAlarmValueTot2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label267 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAlarmTextTot2 As System.Windows.Forms.TextBox
    Friend WithEvents Label289 As System.Windows.Forms.Label
    Friend WithEvents Label290 As System.Windows.Forms.Label
    Friend WithEvents Label291 As System.Windows.Forms.Label
    Friend WithEvents Label292 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxEseguiAzioneTOT2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxInviaSMSTOT2 As System.Windows.Forms.CheckBox
    Protected WithEvents ComboBoxAlarmEnableTot2 As System.Windows.Forms.ComboBox
    Protected WithEvents Label294 As System.Windows.Forms.Label
    Protected WithEvents Label295 As System.Windows.Forms.Label
    Protected WithEvents TabPage36 As System.Windows.Forms.TabPage
    Friend WithEvents DratefenGroupBoxAlarmTot3 As DratefenGroupBox
    Friend WithEvents DratefenGroupBoxComandoTot3 As DratefenGroupBox
    Friend WithEvents DratefenGroupBoxSMSTot3 As DratefenGroupBox
    Friend WithEvents NumericUpDownAlarmValueTot3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label299 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAlarmTextTot3 As System.Windows.Forms.TextBox
    Friend WithEvents Label300 As System.Windows.Forms.Label
    Friend WithEvents Label301 As System.Windows.Forms.Label
    Friend WithEvents Label302 As System.Windows.Forms.Label
    Friend WithEvents Label303 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxEseguiAzioneTOT3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxInviaSMSTOT3 As System.Windows.Forms.CheckBox
    Protected WithEvents ComboBoxAlarmEnableTot3 As System.Windows.Forms.ComboBox
    Protected WithEvents Label368 As System.Windows.Forms.Label
    Protected WithEvents Label376 As System.Windows.Forms.Label
    Protected WithEvents TabPage25 As System.Windows.Forms.TabPage
    Friend WithEvents DratefenGroupBoxAlarmTot4 As DratefenGroupBox
    Friend WithEvents DratefenGroupBoxComandoTot4 As DratefenGroupBox
    Friend WithEvents DratefenGroupBoxSMSTot4 As DratefenGroupBox
    Friend WithEvents NumericUpDownAlarmValueTot4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label498 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAlarmTextTot4 As System.Windows.Forms.TextBox
    Friend WithEvents Label499 As System.Windows.Forms.Label
    Friend WithEvents Label500 As System.Windows.Forms.Label
    Friend WithEvents Label501 As System.Windows.Forms.Label
    Friend WithEvents Label502 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxEseguiAzioneTOT4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxInviaSMSTOT4 As System.Windows.Forms.CheckBox
    Protected WithEvents ComboBoxAlarmEnableTot4 As System.Windows.Forms.ComboBox
    Protected WithEvents Label503 As System.Windows.Forms.Label
    Protected WithEvents Label504 As System.Windows.Forms.Label
    Friend WithEvents TabPage40 As System.Windows.Forms.TabPage
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Protected WithEvents ComboBoxAlarmEnableTempMAX As System.Windows.Forms.ComboBox
    Friend WithEvents DratefenGroupBoxAllarmeTempMAX As DratefenGroupBox
    Friend WithEvents LabelSecondiTmax As System.Windows.Forms.Label
    Friend WithEvents LabelComandoTmax As System.Windows.Forms.Label
    Friend WithEvents TextBoxSecondiTmax As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxComandoTmax As System.Windows.Forms.ComboBox
    Friend WithEvents Label528 As System.Windows.Forms.Label
    Friend WithEvents Label529 As System.Windows.Forms.Label
    Friend WithEvents Label530 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxAzioneTmax As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxInviaSMSTmax As System.Windows.Forms.CheckBox
    Friend WithEvents LabelTestoSMSTmax As System.Windows.Forms.Label
    Friend WithEvents TextBoxAlarmTextTmax As System.Windows.Forms.TextBox
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownAlarmValueTempMax As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownTempHyst As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents TabPage170 As System.Windows.Forms.TabPage
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Protected WithEvents ComboBoxAlarmEnableTempMIN As System.Windows.Forms.ComboBox
    Friend WithEvents DratefenGroupBoxAllarmeTempMIN As DratefenGroupBox
    Friend WithEvents LabelSecondiTmin As System.Windows.Forms.Label
    Friend WithEvents LabelComandoTmin As System.Windows.Forms.Label
    Friend WithEvents TextBoxSecondiTmin As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxComandoTmin As System.Windows.Forms.ComboBox
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents Label296 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxAzioneTmin As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxInviaSMSTmin As System.Windows.Forms.CheckBox
    Friend WithEvents Label310 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAlarmTextTmin As System.Windows.Forms.TextBox
    Friend WithEvents Label312 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownAlarmValueTempMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label313 As System.Windows.Forms.Label
    Friend WithEvents Label372 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownTempHyst2 As System.Windows.Forms.TextBox
    Friend WithEvents Label535 As System.Windows.Forms.Label
    Friend WithEvents Label536 As System.Windows.Forms.Label
    Friend WithEvents Label537 As System.Windows.Forms.Label
    Friend WithEvents TabPage39 As System.Windows.Forms.TabPage
    Friend WithEvents DratefenGroupBox13 As DratefenGroupBox
    Protected WithEvents ComboBoxOutType1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label228 As System.Windows.Forms.Label
    Protected WithEvents ComboBoxOutType2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents Label217 As System.Windows.Forms.Label
    Friend WithEvents TabPage180 As System.Windows.Forms.TabPage
    Friend WithEvents Label384 As System.Windows.Forms.Label
    Friend WithEvents Label382 As System.Windows.Forms.Label
    Friend WithEvents numUpDownTemporizzazioneOut2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label383 As System.Windows.Forms.Label
    Friend WithEvents Label309 As System.Windows.Forms.Label
    Friend WithEvents numUpDownTemporizzazioneOut1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label247 As System.Windows.Forms.Label
    Friend WithEvents Label249 As System.Windows.Forms.Label
    Friend WithEvents Label248 As System.Windows.Forms.Label
    Friend WithEvents Label215 As System.Windows.Forms.Label
    Protected WithEvents ComboBoxFast12 As System.Windows.Forms.ComboBox
    Friend WithEvents Label218 As System.Windows.Forms.Label
    Protected WithEvents ComboBoxFast15 As System.Windows.Forms.ComboBox
    Friend WithEvents Label220 As System.Windows.Forms.Label
    Protected WithEvents ComboBoxFast14 As System.Windows.Forms.ComboBox
    Friend WithEvents Label221 As System.Windows.Forms.Label
    Friend WithEvents Label223 As System.Windows.Forms.Label
    Protected WithEvents ComboBoxFast13 As System.Windows.Forms.ComboBox
    Friend WithEvents Label225 As System.Windows.Forms.Label
    Protected WithEvents ComboBoxFast8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label227 As System.Windows.Forms.Label
    Protected WithEvents ComboBoxFast11 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage190 As System.Windows.Forms.TabPage

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        Me.ComboBoxComandoTot1.Items.AddRange(New Object() {resources.GetString("ComboBoxComandoTot1.Items"), resources.GetString("ComboBoxComandoTot1.Items1"), resources.GetString("ComboBoxComandoTot1.Items2"), resources.GetString("ComboBoxComandoTot1.Items3"),
            resources.GetString("ComboBoxComandoTot1.Items4"), resources.GetString("ComboBoxComandoTot1.Items5"), resources.GetString("ComboBoxComandoTot1.Items6"), resources.GetString("ComboBoxComandoTot1.Items7"),
            resources.GetString("ComboBoxComandoTot1.Items8"), resources.GetString("ComboBoxComandoTot1.Items9"), resources.GetString("ComboBoxComandoTot1.Items10"), resources.GetString("ComboBoxComandoTot1.Items11"),
            resources.GetString("ComboBoxComandoTot1.Items12"), resources.GetString("ComboBoxComandoTot1.Items13"), resources.GetString("ComboBoxComandoTot1.Items14"), resources.GetString("ComboBoxComandoTot1.Items15"),
            resources.GetString("ComboBoxComandoTot1.Items16"), resources.GetString("ComboBoxComandoTot1.Items17"), resources.GetString("ComboBoxComandoTot1.Items18"), resources.GetString("ComboBoxComandoTot1.Items19"),
            resources.GetString("ComboBoxComandoTot1.Items20"), resources.GetString("ComboBoxComandoTot1.Items21"), resources.GetString("ComboBoxComandoTot1.Items22"), resources.GetString("ComboBoxComandoTot1.Items23"),
            resources.GetString("ComboBoxComandoTot1.Items24"), resources.GetString("ComboBoxComandoTot1.Items25"), resources.GetString("ComboBoxComandoTot1.Items26"), resources.GetString("ComboBoxComandoTot1.Items27"),
            resources.GetString("ComboBoxComandoTot1.Items28"), resources.GetString("ComboBoxComandoTot1.Items29"), resources.GetString("ComboBoxComandoTot1.Items30"), resources.GetString("ComboBoxComandoTot1.Items31"),
            resources.GetString("ComboBoxComandoTot1.Items32"), resources.GetString("ComboBoxComandoTot1.Items33"), resources.GetString("ComboBoxComandoTot1.Items34"), resources.GetString("ComboBoxComandoTot1.Items35"),
            resources.GetString("ComboBoxComandoTot1.Items36"), resources.GetString("ComboBoxComandoTot1.Items37"), resources.GetString("ComboBoxComandoTot1.Items38")})
        Me.ComboBoxComandoTot1.Name = "ComboBoxComandoTot1"
        '
        'TextBoxSecondiTot1
        '
        Me.TextBoxSecondiTot1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBoxSecondiTot1, "TextBoxSecondiTot1")
        Me.TextBoxSecondiTot1.Name = "TextBoxSecondiTot1"
        Me.TextBoxSecondiTot1.ReadOnly = True
        '
        'LabelSecondiTot1
        '
        resources.ApplyResources(Me.LabelSecondiTot1, "LabelSecondiTot1")
        Me.LabelSecondiTot1.ForeColor = System.Drawing.Color.White
        Me.LabelSecondiTot1.Name = "LabelSecondiTot1"
        '
        'Label139
        '
        resources.ApplyResources(Me.Label139, "Label139")
        Me.Label139.ForeColor = System.Drawing.Color.White
        Me.Label139.Name = "Label139"
        '
        'DratefenGroupBoxSMSTot1
        '
        Me.DratefenGroupBoxSMSTot1.Controls.Add(Me.Label142)
        Me.DratefenGroupBoxSMSTot1.Controls.Add(Me.TextBoxAlarmTextTot1)
        Me.DratefenGroupBoxSMSTot1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxSMSTot1, "DratefenGroupBoxSMSTot1")
        Me.DratefenGroupBoxSMSTot1.Name = "DratefenGroupBoxSMSTot1"
        Me.DratefenGroupBoxSMSTot1.TabStop = False
        '
        'Label142
        '
        resources.ApplyResources(Me.Label142, "Label142")
        Me.Label142.ForeColor = System.Drawing.Color.White
        Me.Label142.Name = "Label142"
        '
        'TextBoxAlarmTextTot1
        '
        resources.ApplyResources(Me.TextBoxAlarmTextTot1, "TextBoxAlarmTextTot1")
        Me.TextBoxAlarmTextTot1.Name = "TextBoxAlarmTextTot1"
        '
        'NumericUpDownAlarmValueTot1
        '
        Me.NumericUpDownAlarmValueTot1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownAlarmValueTot1, "NumericUpDownAlarmValueTot1")
        Me.NumericUpDownAlarmValueTot1.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownAlarmValueTot1.Maximum = New Decimal(New Integer() {-55967296, 0, 0, 0})
        Me.NumericUpDownAlarmValueTot1.Name = "NumericUpDownAlarmValueTot1"
        '
        'Label157
        '
        resources.ApplyResources(Me.Label157, "Label157")
        Me.Label157.ForeColor = System.Drawing.Color.White
        Me.Label157.Name = "Label157"
        '
        'Label511
        '
        resources.ApplyResources(Me.Label511, "Label511")
        Me.Label511.ForeColor = System.Drawing.Color.White
        Me.Label511.Name = "Label511"
        '
        'Label512
        '
        resources.ApplyResources(Me.Label512, "Label512")
        Me.Label512.ForeColor = System.Drawing.Color.White
        Me.Label512.Name = "Label512"
        '
        'Label513
        '
        resources.ApplyResources(Me.Label513, "Label513")
        Me.Label513.ForeColor = System.Drawing.Color.White
        Me.Label513.Name = "Label513"
        '
        'CheckBoxEseguiAzioneTOT1
        '
        resources.ApplyResources(Me.CheckBoxEseguiAzioneTOT1, "CheckBoxEseguiAzioneTOT1")
        Me.CheckBoxEseguiAzioneTOT1.Name = "CheckBoxEseguiAzioneTOT1"
        Me.CheckBoxEseguiAzioneTOT1.UseVisualStyleBackColor = True
        '
        'CheckBoxInviaSMSTOT1
        '
        resources.ApplyResources(Me.CheckBoxInviaSMSTOT1, "CheckBoxInviaSMSTOT1")
        Me.CheckBoxInviaSMSTOT1.Name = "CheckBoxInviaSMSTOT1"
        Me.CheckBoxInviaSMSTOT1.UseVisualStyleBackColor = True
        '
        'ComboBoxAlarmEnableTot1
        '
        Me.ComboBoxAlarmEnableTot1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAlarmEnableTot1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAlarmEnableTot1, "ComboBoxAlarmEnableTot1")
        Me.ComboBoxAlarmEnableTot1.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAlarmEnableTot1.FormattingEnabled = True
        Me.ComboBoxAlarmEnableTot1.Items.AddRange(New Object() {resources.GetString("ComboBoxAlarmEnableTot1.Items"), resources.GetString("ComboBoxAlarmEnableTot1.Items1")})
        Me.ComboBoxAlarmEnableTot1.Name = "ComboBoxAlarmEnableTot1"
        '
        'Label158
        '
        resources.ApplyResources(Me.Label158, "Label158")
        Me.Label158.ForeColor = System.Drawing.Color.White
        Me.Label158.Name = "Label158"
        '
        'Label159
        '
        resources.ApplyResources(Me.Label159, "Label159")
        Me.Label159.ForeColor = System.Drawing.Color.White
        Me.Label159.Name = "Label159"
        '
        'TabPage36
        '
        resources.ApplyResources(Me.TabPage36, "TabPage36")
        Me.TabPage36.Controls.Add(Me.DratefenGroupBoxAlarmTot2)
        Me.TabPage36.Controls.Add(Me.ComboBoxAlarmEnableTot2)
        Me.TabPage36.Controls.Add(Me.Label294)
        Me.TabPage36.Controls.Add(Me.Label295)
        Me.TabPage36.Name = "TabPage36"
        Me.TabPage36.UseVisualStyleBackColor = True
        '
        'DratefenGroupBoxAlarmTot2
        '
        Me.DratefenGroupBoxAlarmTot2.Controls.Add(Me.DratefenGroupBoxComandoTot2)
        Me.DratefenGroupBoxAlarmTot2.Controls.Add(Me.DratefenGroupBoxSMSTot2)
        Me.DratefenGroupBoxAlarmTot2.Controls.Add(Me.NumericUpDownAlarmValueTot2)
        Me.DratefenGroupBoxAlarmTot2.Controls.Add(Me.Label289)
        Me.DratefenGroupBoxAlarmTot2.Controls.Add(Me.Label290)
        Me.DratefenGroupBoxAlarmTot2.Controls.Add(Me.Label291)
        Me.DratefenGroupBoxAlarmTot2.Controls.Add(Me.Label292)
        Me.DratefenGroupBoxAlarmTot2.Controls.Add(Me.CheckBoxEseguiAzioneTOT2)
        Me.DratefenGroupBoxAlarmTot2.Controls.Add(Me.CheckBoxInviaSMSTOT2)
        Me.DratefenGroupBoxAlarmTot2.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxAlarmTot2, "DratefenGroupBoxAlarmTot2")
        Me.DratefenGroupBoxAlarmTot2.Name = "DratefenGroupBoxAlarmTot2"
        Me.DratefenGroupBoxAlarmTot2.TabStop = False
        '
        'DratefenGroupBoxComandoTot2
        '
        Me.DratefenGroupBoxComandoTot2.Controls.Add(Me.ComboBoxComandoTot2)
        Me.DratefenGroupBoxComandoTot2.Controls.Add(Me.TextBoxSecondiTot2)
        Me.DratefenGroupBoxComandoTot2.Controls.Add(Me.LabelSecondiTot2)
        Me.DratefenGroupBoxComandoTot2.Controls.Add(Me.Label156)
        Me.DratefenGroupBoxComandoTot2.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxComandoTot2, "DratefenGroupBoxComandoTot2")
        Me.DratefenGroupBoxComandoTot2.Name = "DratefenGroupBoxComandoTot2"
        Me.DratefenGroupBoxComandoTot2.TabStop = False
        '
        'ComboBoxComandoTot2
        '
        Me.ComboBoxComandoTot2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxComandoTot2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxComandoTot2, "ComboBoxComandoTot2")
        Me.ComboBoxComandoTot2.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxComandoTot2.FormattingEnabled = True
        Me.ComboBoxComandoTot2.Items.AddRange(New Object() {resources.GetString("ComboBoxComandoTot2.Items"), resources.GetString("ComboBoxComandoTot2.Items1"), resources.GetString("ComboBoxComandoTot2.Items2"), resources.GetString("ComboBoxComandoTot2.Items3"),
            resources.GetString("ComboBoxComandoTot2.Items4"), resources.GetString("ComboBoxComandoTot2.Items5"), resources.GetString("ComboBoxComandoTot2.Items6"), resources.GetString("ComboBoxComandoTot2.Items7"),
            resources.GetString("ComboBoxComandoTot2.Items8"), resources.GetString("ComboBoxComandoTot2.Items9"), resources.GetString("ComboBoxComandoTot2.Items10"), resources.GetString("ComboBoxComandoTot2.Items11"),
            resources.GetString("ComboBoxComandoTot2.Items12"), resources.GetString("ComboBoxComandoTot2.Items13"), resources.GetString("ComboBoxComandoTot2.Items14"), resources.GetString("ComboBoxComandoTot2.Items15"),
            resources.GetString("ComboBoxComandoTot2.Items16"), resources.GetString("ComboBoxComandoTot2.Items17"), resources.GetString("ComboBoxComandoTot2.Items18"), resources.GetString("ComboBoxComandoTot2.Items19"),
            resources.GetString("ComboBoxComandoTot2.Items20"), resources.GetString("ComboBoxComandoTot2.Items21"), resources.GetString("ComboBoxComandoTot2.Items22"), resources.GetString("ComboBoxComandoTot2.Items23"),
            resources.GetString("ComboBoxComandoTot2.Items24"), resources.GetString("ComboBoxComandoTot2.Items25"), resources.GetString("ComboBoxComandoTot2.Items26"), resources.GetString("ComboBoxComandoTot2.Items27"),
            resources.GetString("ComboBoxComandoTot2.Items28"), resources.GetString("ComboBoxComandoTot2.Items29"), resources.GetString("ComboBoxComandoTot2.Items30"), resources.GetString("ComboBoxComandoTot2.Items31"),
            resources.GetString("ComboBoxComandoTot2.Items32"), resources.GetString("ComboBoxComandoTot2.Items33"), resources.GetString("ComboBoxComandoTot2.Items34"), resources.GetString("ComboBoxComandoTot2.Items35"),
            resources.GetString("ComboBoxComandoTot2.Items36"), resources.GetString("ComboBoxComandoTot2.Items37"), resources.GetString("ComboBoxComandoTot2.Items38")})
        Me.ComboBoxComandoTot2.Name = "ComboBoxComandoTot2"
        '
        'TextBoxSecondiTot2
        '
        Me.TextBoxSecondiTot2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBoxSecondiTot2, "TextBoxSecondiTot2")
        Me.TextBoxSecondiTot2.Name = "TextBoxSecondiTot2"
        Me.TextBoxSecondiTot2.ReadOnly = True
        '
        'LabelSecondiTot2
        '
        resources.ApplyResources(Me.LabelSecondiTot2, "LabelSecondiTot2")
        Me.LabelSecondiTot2.ForeColor = System.Drawing.Color.White
        Me.LabelSecondiTot2.Name = "LabelSecondiTot2"
        '
        'Label156
        '
        resources.ApplyResources(Me.Label156, "Label156")
        Me.Label156.ForeColor = System.Drawing.Color.White
        Me.Label156.Name = "Label156"
        '
        'DratefenGroupBoxSMSTot2
        '
        Me.DratefenGroupBoxSMSTot2.Controls.Add(Me.Label267)
        Me.DratefenGroupBoxSMSTot2.Controls.Add(Me.TextBoxAlarmTextTot2)
        Me.DratefenGroupBoxSMSTot2.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxSMSTot2, "DratefenGroupBoxSMSTot2")
        Me.DratefenGroupBoxSMSTot2.Name = "DratefenGroupBoxSMSTot2"
        Me.DratefenGroupBoxSMSTot2.TabStop = False
        '
        'Label267
        '
        resources.ApplyResources(Me.Label267, "Label267")
        Me.Label267.ForeColor = System.Drawing.Color.White
        Me.Label267.Name = "Label267"
        '
        'TextBoxAlarmTextTot2
        '
        resources.ApplyResources(Me.TextBoxAlarmTextTot2, "TextBoxAlarmTextTot2")
        Me.TextBoxAlarmTextTot2.Name = "TextBoxAlarmTextTot2"
        '
        'NumericUpDownAlarmValueTot2
        '
        Me.NumericUpDownAlarmValueTot2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownAlarmValueTot2, "NumericUpDownAlarmValueTot2")
        Me.NumericUpDownAlarmValueTot2.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownAlarmValueTot2.Maximum = New Decimal(New Integer() {-55967296, 0, 0, 0})
        Me.NumericUpDownAlarmValueTot2.Name = "NumericUpDownAlarmValueTot2"
        '
        'Label289
        '
        resources.ApplyResources(Me.Label289, "Label289")
        Me.Label289.ForeColor = System.Drawing.Color.White
        Me.Label289.Name = "Label289"
        '
        'Label290
        '
        resources.ApplyResources(Me.Label290, "Label290")
        Me.Label290.ForeColor = System.Drawing.Color.White
        Me.Label290.Name = "Label290"
        '
        'Label291
        '
        resources.ApplyResources(Me.Label291, "Label291")
        Me.Label291.ForeColor = System.Drawing.Color.White
        Me.Label291.Name = "Label291"
        '
        'Label292
        '
        resources.ApplyResources(Me.Label292, "Label292")
        Me.Label292.ForeColor = System.Drawing.Color.White
        Me.Label292.Name = "Label292"
        '
        'CheckBoxEseguiAzioneTOT2
        '
        resources.ApplyResources(Me.CheckBoxEseguiAzioneTOT2, "CheckBoxEseguiAzioneTOT2")
        Me.CheckBoxEseguiAzioneTOT2.Name = "CheckBoxEseguiAzioneTOT2"
        Me.CheckBoxEseguiAzioneTOT2.UseVisualStyleBackColor = True
        '
        'CheckBoxInviaSMSTOT2
        '
        resources.ApplyResources(Me.CheckBoxInviaSMSTOT2, "CheckBoxInviaSMSTOT2")
        Me.CheckBoxInviaSMSTOT2.Name = "CheckBoxInviaSMSTOT2"
        Me.CheckBoxInviaSMSTOT2.UseVisualStyleBackColor = True
        '
        'ComboBoxAlarmEnableTot2
        '
        Me.ComboBoxAlarmEnableTot2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAlarmEnableTot2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAlarmEnableTot2, "ComboBoxAlarmEnableTot2")
        Me.ComboBoxAlarmEnableTot2.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAlarmEnableTot2.FormattingEnabled = True
        Me.ComboBoxAlarmEnableTot2.Items.AddRange(New Object() {resources.GetString("ComboBoxAlarmEnableTot2.Items"), resources.GetString("ComboBoxAlarmEnableTot2.Items1")})
        Me.ComboBoxAlarmEnableTot2.Name = "ComboBoxAlarmEnableTot2"
        '
        'Label294
        '
        resources.ApplyResources(Me.Label294, "Label294")
        Me.Label294.ForeColor = System.Drawing.Color.White
        Me.Label294.Name = "Label294"
        '
        'Label295
        '
        resources.ApplyResources(Me.Label295, "Label295")
        Me.Label295.ForeColor = System.Drawing.Color.White
        Me.Label295.Name = "Label295"
        '
        'TabPage25
        '
        resources.ApplyResources(Me.TabPage25, "TabPage25")
        Me.TabPage25.Controls.Add(Me.DratefenGroupBoxAlarmTot3)
        Me.TabPage25.Controls.Add(Me.ComboBoxAlarmEnableTot3)
        Me.TabPage25.Controls.Add(Me.Label368)
        Me.TabPage25.Controls.Add(Me.Label376)
        Me.TabPage25.Name = "TabPage25"
        Me.TabPage25.UseVisualStyleBackColor = True
        '
        'DratefenGroupBoxAlarmTot3
        '
        Me.DratefenGroupBoxAlarmTot3.Controls.Add(Me.DratefenGroupBoxComandoTot3)
        Me.DratefenGroupBoxAlarmTot3.Controls.Add(Me.DratefenGroupBoxSMSTot3)
        Me.DratefenGroupBoxAlarmTot3.Controls.Add(Me.NumericUpDownAlarmValueTot3)
        Me.DratefenGroupBoxAlarmTot3.Controls.Add(Me.Label300)
        Me.DratefenGroupBoxAlarmTot3.Controls.Add(Me.Label301)
        Me.DratefenGroupBoxAlarmTot3.Controls.Add(Me.Label302)
        Me.DratefenGroupBoxAlarmTot3.Controls.Add(Me.Label303)
        Me.DratefenGroupBoxAlarmTot3.Controls.Add(Me.CheckBoxEseguiAzioneTOT3)
        Me.DratefenGroupBoxAlarmTot3.Controls.Add(Me.CheckBoxInviaSMSTOT3)
        Me.DratefenGroupBoxAlarmTot3.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxAlarmTot3, "DratefenGroupBoxAlarmTot3")
        Me.DratefenGroupBoxAlarmTot3.Name = "DratefenGroupBoxAlarmTot3"
        Me.DratefenGroupBoxAlarmTot3.TabStop = False
        '
        'DratefenGroupBoxComandoTot3
        '
        Me.DratefenGroupBoxComandoTot3.Controls.Add(Me.ComboBoxComandoTot3)
        Me.DratefenGroupBoxComandoTot3.Controls.Add(Me.TextBoxSecondiTot3)
        Me.DratefenGroupBoxComandoTot3.Controls.Add(Me.LabelSecondiTot3)
        Me.DratefenGroupBoxComandoTot3.Controls.Add(Me.Label297)
        Me.DratefenGroupBoxComandoTot3.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxComandoTot3, "DratefenGroupBoxComandoTot3")
        Me.DratefenGroupBoxComandoTot3.Name = "DratefenGroupBoxComandoTot3"
        Me.DratefenGroupBoxComandoTot3.TabStop = False
        '
        'ComboBoxComandoTot3
        '
        Me.ComboBoxComandoTot3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxComandoTot3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxComandoTot3, "ComboBoxComandoTot3")
        Me.ComboBoxComandoTot3.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxComandoTot3.FormattingEnabled = True
        Me.ComboBoxComandoTot3.Items.AddRange(New Object() {resources.GetString("ComboBoxComandoTot3.Items"), resources.GetString("ComboBoxComandoTot3.Items1"), resources.GetString("ComboBoxComandoTot3.Items2"), resources.GetString("ComboBoxComandoTot3.Items3"),
            resources.GetString("ComboBoxComandoTot3.Items4"), resources.GetString("ComboBoxComandoTot3.Items5"), resources.GetString("ComboBoxComandoTot3.Items6"), resources.GetString("ComboBoxComandoTot3.Items7"),
            resources.GetString("ComboBoxComandoTot3.Items8"), resources.GetString("ComboBoxComandoTot3.Items9"), resources.GetString("ComboBoxComandoTot3.Items10"), resources.GetString("ComboBoxComandoTot3.Items11"),
            resources.GetString("ComboBoxComandoTot3.Items12"), resources.GetString("ComboBoxComandoTot3.Items13"), resources.GetString("ComboBoxComandoTot3.Items14"), resources.GetString("ComboBoxComandoTot3.Items15"),
            resources.GetString("ComboBoxComandoTot3.Items16"), resources.GetString("ComboBoxComandoTot3.Items17"), resources.GetString("ComboBoxComandoTot3.Items18"), resources.GetString("ComboBoxComandoTot3.Items19"),
            resources.GetString("ComboBoxComandoTot3.Items20"), resources.GetString("ComboBoxComandoTot3.Items21"), resources.GetString("ComboBoxComandoTot3.Items22"), resources.GetString("ComboBoxComandoTot3.Items23"),
            resources.GetString("ComboBoxComandoTot3.Items24"), resources.GetString("ComboBoxComandoTot3.Items25"), resources.GetString("ComboBoxComandoTot3.Items26"), resources.GetString("ComboBoxComandoTot3.Items27"),
            resources.GetString("ComboBoxComandoTot3.Items28"), resources.GetString("ComboBoxComandoTot3.Items29"), resources.GetString("ComboBoxComandoTot3.Items30"), resources.GetString("ComboBoxComandoTot3.Items31"),
            resources.GetString("ComboBoxComandoTot3.Items32"), resources.GetString("ComboBoxComandoTot3.Items33"), resources.GetString("ComboBoxComandoTot3.Items34"), resources.GetString("ComboBoxComandoTot3.Items35"),
            resources.GetString("ComboBoxComandoTot3.Items36"), resources.GetString("ComboBoxComandoTot3.Items37"), resources.GetString("ComboBoxComandoTot3.Items38")})
        Me.ComboBoxComandoTot3.Name = "ComboBoxComandoTot3"
        '
        'TextBoxSecondiTot3
        '
        Me.TextBoxSecondiTot3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBoxSecondiTot3, "TextBoxSecondiTot3")
        Me.TextBoxSecondiTot3.Name = "TextBoxSecondiTot3"
        Me.TextBoxSecondiTot3.ReadOnly = True
        '
        'LabelSecondiTot3
        '
        resources.ApplyResources(Me.LabelSecondiTot3, "LabelSecondiTot3")
        Me.LabelSecondiTot3.ForeColor = System.Drawing.Color.White
        Me.LabelSecondiTot3.Name = "LabelSecondiTot3"
        '
        'Label297
        '
        resources.ApplyResources(Me.Label297, "Label297")
        Me.Label297.ForeColor = System.Drawing.Color.White
        Me.Label297.Name = "Label297"
        '
        'DratefenGroupBoxSMSTot3
        '
        Me.DratefenGroupBoxSMSTot3.Controls.Add(Me.Label299)
        Me.DratefenGroupBoxSMSTot3.Controls.Add(Me.TextBoxAlarmTextTot3)
        Me.DratefenGroupBoxSMSTot3.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxSMSTot3, "DratefenGroupBoxSMSTot3")
        Me.DratefenGroupBoxSMSTot3.Name = "DratefenGroupBoxSMSTot3"
        Me.DratefenGroupBoxSMSTot3.TabStop = False
        '
        'Label299
        '
        resources.ApplyResources(Me.Label299, "Label299")
        Me.Label299.ForeColor = System.Drawing.Color.White
        Me.Label299.Name = "Label299"
        '
        'TextBoxAlarmTextTot3
        '
        resources.ApplyResources(Me.TextBoxAlarmTextTot3, "TextBoxAlarmTextTot3")
        Me.TextBoxAlarmTextTot3.Name = "TextBoxAlarmTextTot3"
        '
        'NumericUpDownAlarmValueTot3
        '
        Me.NumericUpDownAlarmValueTot3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownAlarmValueTot3, "NumericUpDownAlarmValueTot3")
        Me.NumericUpDownAlarmValueTot3.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownAlarmValueTot3.Maximum = New Decimal(New Integer() {-55967296, 0, 0, 0})
        Me.NumericUpDownAlarmValueTot3.Name = "NumericUpDownAlarmValueTot3"
        '
        'Label300
        '
        resources.ApplyResources(Me.Label300, "Label300")
        Me.Label300.ForeColor = System.Drawing.Color.White
        Me.Label300.Name = "Label300"
        '
        'Label301
        '
        resources.ApplyResources(Me.Label301, "Label301")
        Me.Label301.ForeColor = System.Drawing.Color.White
        Me.Label301.Name = "Label301"
        '
        'Label302
        '
        resources.ApplyResources(Me.Label302, "Label302")
        Me.Label302.ForeColor = System.Drawing.Color.White
        Me.Label302.Name = "Label302"
        '
        'Label303
        '
        resources.ApplyResources(Me.Label303, "Label303")
        Me.Label303.ForeColor = System.Drawing.Color.White
        Me.Label303.Name = "Label303"
        '
        'CheckBoxEseguiAzioneTOT3
        '
        resources.ApplyResources(Me.CheckBoxEseguiAzioneTOT3, "CheckBoxEseguiAzioneTOT3")
        Me.CheckBoxEseguiAzioneTOT3.Name = "CheckBoxEseguiAzioneTOT3"
        Me.CheckBoxEseguiAzioneTOT3.UseVisualStyleBackColor = True
        '
        'CheckBoxInviaSMSTOT3
        '
        resources.ApplyResources(Me.CheckBoxInviaSMSTOT3, "CheckBoxInviaSMSTOT3")
        Me.CheckBoxInviaSMSTOT3.Name = "CheckBoxInviaSMSTOT3"
        Me.CheckBoxInviaSMSTOT3.UseVisualStyleBackColor = True
        '
        'ComboBoxAlarmEnableTot3
        '
        Me.ComboBoxAlarmEnableTot3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAlarmEnableTot3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAlarmEnableTot3, "ComboBoxAlarmEnableTot3")
        Me.ComboBoxAlarmEnableTot3.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAlarmEnableTot3.FormattingEnabled = True
        Me.ComboBoxAlarmEnableTot3.Items.AddRange(New Object() {resources.GetString("ComboBoxAlarmEnableTot3.Items"), resources.GetString("ComboBoxAlarmEnableTot3.Items1")})
        Me.ComboBoxAlarmEnableTot3.Name = "ComboBoxAlarmEnableTot3"
        '
        'Label368
        '
        resources.ApplyResources(Me.Label368, "Label368")
        Me.Label368.ForeColor = System.Drawing.Color.White
        Me.Label368.Name = "Label368"
        '
        'Label376
        '
        resources.ApplyResources(Me.Label376, "Label376")
        Me.Label376.ForeColor = System.Drawing.Color.White
        Me.Label376.Name = "Label376"
        '
        'TabPage40
        '
        resources.ApplyResources(Me.TabPage40, "TabPage40")
        Me.TabPage40.Controls.Add(Me.DratefenGroupBoxAlarmTot4)
        Me.TabPage40.Controls.Add(Me.ComboBoxAlarmEnableTot4)
        Me.TabPage40.Controls.Add(Me.Label503)
        Me.TabPage40.Controls.Add(Me.Label504)
        Me.TabPage40.Name = "TabPage40"
        Me.TabPage40.UseVisualStyleBackColor = True
        '
        'DratefenGroupBoxAlarmTot4
        '
        Me.DratefenGroupBoxAlarmTot4.Controls.Add(Me.DratefenGroupBoxComandoTot4)
        Me.DratefenGroupBoxAlarmTot4.Controls.Add(Me.DratefenGroupBoxSMSTot4)
        Me.DratefenGroupBoxAlarmTot4.Controls.Add(Me.NumericUpDownAlarmValueTot4)
        Me.DratefenGroupBoxAlarmTot4.Controls.Add(Me.Label499)
        Me.DratefenGroupBoxAlarmTot4.Controls.Add(Me.Label500)
        Me.DratefenGroupBoxAlarmTot4.Controls.Add(Me.Label501)
        Me.DratefenGroupBoxAlarmTot4.Controls.Add(Me.Label502)
        Me.DratefenGroupBoxAlarmTot4.Controls.Add(Me.CheckBoxEseguiAzioneTOT4)
        Me.DratefenGroupBoxAlarmTot4.Controls.Add(Me.CheckBoxInviaSMSTOT4)
        Me.DratefenGroupBoxAlarmTot4.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxAlarmTot4, "DratefenGroupBoxAlarmTot4")
        Me.DratefenGroupBoxAlarmTot4.Name = "DratefenGroupBoxAlarmTot4"
        Me.DratefenGroupBoxAlarmTot4.TabStop = False
        '
        'DratefenGroupBoxComandoTot4
        '
        Me.DratefenGroupBoxComandoTot4.Controls.Add(Me.ComboBoxComandoTot4)
        Me.DratefenGroupBoxComandoTot4.Controls.Add(Me.TextBoxSecondiTot4)
        Me.DratefenGroupBoxComandoTot4.Controls.Add(Me.LabelSecondiTot4)
        Me.DratefenGroupBoxComandoTot4.Controls.Add(Me.Label497)
        Me.DratefenGroupBoxComandoTot4.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxComandoTot4, "DratefenGroupBoxComandoTot4")
        Me.DratefenGroupBoxComandoTot4.Name = "DratefenGroupBoxComandoTot4"
        Me.DratefenGroupBoxComandoTot4.TabStop = False
        '
        'ComboBoxComandoTot4
        '
        Me.ComboBoxComandoTot4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxComandoTot4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxComandoTot4, "ComboBoxComandoTot4")
        Me.ComboBoxComandoTot4.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxComandoTot4.FormattingEnabled = True
        Me.ComboBoxComandoTot4.Items.AddRange(New Object() {resources.GetString("ComboBoxComandoTot4.Items"), resources.GetString("ComboBoxComandoTot4.Items1"), resources.GetString("ComboBoxComandoTot4.Items2"), resources.GetString("ComboBoxComandoTot4.Items3"),
            resources.GetString("ComboBoxComandoTot4.Items4"), resources.GetString("ComboBoxComandoTot4.Items5"), resources.GetString("ComboBoxComandoTot4.Items6"), resources.GetString("ComboBoxComandoTot4.Items7"),
            resources.GetString("ComboBoxComandoTot4.Items8"), resources.GetString("ComboBoxComandoTot4.Items9"), resources.GetString("ComboBoxComandoTot4.Items10"), resources.GetString("ComboBoxComandoTot4.Items11"),
            resources.GetString("ComboBoxComandoTot4.Items12"), resources.GetString("ComboBoxComandoTot4.Items13"), resources.GetString("ComboBoxComandoTot4.Items14"), resources.GetString("ComboBoxComandoTot4.Items15"),
            resources.GetString("ComboBoxComandoTot4.Items16"), resources.GetString("ComboBoxComandoTot4.Items17"), resources.GetString("ComboBoxComandoTot4.Items18"), resources.GetString("ComboBoxComandoTot4.Items19"),
            resources.GetString("ComboBoxComandoTot4.Items20"), resources.GetString("ComboBoxComandoTot4.Items21"), resources.GetString("ComboBoxComandoTot4.Items22"), resources.GetString("ComboBoxComandoTot4.Items23"),
            resources.GetString("ComboBoxComandoTot4.Items24"), resources.GetString("ComboBoxComandoTot4.Items25"), resources.GetString("ComboBoxComandoTot4.Items26"), resources.GetString("ComboBoxComandoTot4.Items27"),
            resources.GetString("ComboBoxComandoTot4.Items28"), resources.GetString("ComboBoxComandoTot4.Items29"), resources.GetString("ComboBoxComandoTot4.Items30"), resources.GetString("ComboBoxComandoTot4.Items31"),
            resources.GetString("ComboBoxComandoTot4.Items32"), resources.GetString("ComboBoxComandoTot4.Items33"), resources.GetString("ComboBoxComandoTot4.Items34"), resources.GetString("ComboBoxComandoTot4.Items35"),
            resources.GetString("ComboBoxComandoTot4.Items36"), resources.GetString("ComboBoxComandoTot4.Items37"), resources.GetString("ComboBoxComandoTot4.Items38")})
        Me.ComboBoxComandoTot4.Name = "ComboBoxComandoTot4"
        '
        'TextBoxSecondiTot4
        '
        Me.TextBoxSecondiTot4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBoxSecondiTot4, "TextBoxSecondiTot4")
        Me.TextBoxSecondiTot4.Name = "TextBoxSecondiTot4"
        Me.TextBoxSecondiTot4.ReadOnly = True
        '
        'LabelSecondiTot4
        '
        resources.ApplyResources(Me.LabelSecondiTot4, "LabelSecondiTot4")
        Me.LabelSecondiTot4.ForeColor = System.Drawing.Color.White
        Me.LabelSecondiTot4.Name = "LabelSecondiTot4"
        '
        'Label497
        '
        resources.ApplyResources(Me.Label497, "Label497")
        Me.Label497.ForeColor = System.Drawing.Color.White
        Me.Label497.Name = "Label497"
        '
        'DratefenGroupBoxSMSTot4
        '
        Me.DratefenGroupBoxSMSTot4.Controls.Add(Me.Label498)
        Me.DratefenGroupBoxSMSTot4.Controls.Add(Me.TextBoxAlarmTextTot4)
        Me.DratefenGroupBoxSMSTot4.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxSMSTot4, "DratefenGroupBoxSMSTot4")
        Me.DratefenGroupBoxSMSTot4.Name = "DratefenGroupBoxSMSTot4"
        Me.DratefenGroupBoxSMSTot4.TabStop = False
        '
        'Label498
        '
        resources.ApplyResources(Me.Label498, "Label498")
        Me.Label498.ForeColor = System.Drawing.Color.White
        Me.Label498.Name = "Label498"
        '
        'TextBoxAlarmTextTot4
        '
        resources.ApplyResources(Me.TextBoxAlarmTextTot4, "TextBoxAlarmTextTot4")
        Me.TextBoxAlarmTextTot4.Name = "TextBoxAlarmTextTot4"
        '
        'NumericUpDownAlarmValueTot4
        '
        Me.NumericUpDownAlarmValueTot4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownAlarmValueTot4, "NumericUpDownAlarmValueTot4")
        Me.NumericUpDownAlarmValueTot4.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownAlarmValueTot4.Maximum = New Decimal(New Integer() {-55967296, 0, 0, 0})
        Me.NumericUpDownAlarmValueTot4.Name = "NumericUpDownAlarmValueTot4"
        '
        'Label499
        '
        resources.ApplyResources(Me.Label499, "Label499")
        Me.Label499.ForeColor = System.Drawing.Color.White
        Me.Label499.Name = "Label499"
        '
        'Label500
        '
        resources.ApplyResources(Me.Label500, "Label500")
        Me.Label500.ForeColor = System.Drawing.Color.White
        Me.Label500.Name = "Label500"
        '
        'Label501
        '
        resources.ApplyResources(Me.Label501, "Label501")
        Me.Label501.ForeColor = System.Drawing.Color.White
        Me.Label501.Name = "Label501"
        '
        'Label502
        '
        resources.ApplyResources(Me.Label502, "Label502")
        Me.Label502.ForeColor = System.Drawing.Color.White
        Me.Label502.Name = "Label502"
        '
        'CheckBoxEseguiAzioneTOT4
        '
        resources.ApplyResources(Me.CheckBoxEseguiAzioneTOT4, "CheckBoxEseguiAzioneTOT4")
        Me.CheckBoxEseguiAzioneTOT4.Name = "CheckBoxEseguiAzioneTOT4"
        Me.CheckBoxEseguiAzioneTOT4.UseVisualStyleBackColor = True
        '
        'CheckBoxInviaSMSTOT4
        '
        resources.ApplyResources(Me.CheckBoxInviaSMSTOT4, "CheckBoxInviaSMSTOT4")
        Me.CheckBoxInviaSMSTOT4.Name = "CheckBoxInviaSMSTOT4"
        Me.CheckBoxInviaSMSTOT4.UseVisualStyleBackColor = True
        '
        'ComboBoxAlarmEnableTot4
        '
        Me.ComboBoxAlarmEnableTot4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAlarmEnableTot4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAlarmEnableTot4, "ComboBoxAlarmEnableTot4")
        Me.ComboBoxAlarmEnableTot4.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAlarmEnableTot4.FormattingEnabled = True
        Me.ComboBoxAlarmEnableTot4.Items.AddRange(New Object() {resources.GetString("ComboBoxAlarmEnableTot4.Items"), resources.GetString("ComboBoxAlarmEnableTot4.Items1")})
        Me.ComboBoxAlarmEnableTot4.Name = "ComboBoxAlarmEnableTot4"
        '
        'Label503
        '
        resources.ApplyResources(Me.Label503, "Label503")
        Me.Label503.ForeColor = System.Drawing.Color.White
        Me.Label503.Name = "Label503"
        '
        'Label504
        '
        resources.ApplyResources(Me.Label504, "Label504")
        Me.Label504.ForeColor = System.Drawing.Color.White
        Me.Label504.Name = "Label504"
        '
        'TabPage170
        '
        resources.ApplyResources(Me.TabPage170, "TabPage170")
        Me.TabPage170.Controls.Add(Me.Label160)
        Me.TabPage170.Controls.Add(Me.ComboBoxAlarmEnableTempMAX)
        Me.TabPage170.Controls.Add(Me.DratefenGroupBoxAllarmeTempMAX)
        Me.TabPage170.Controls.Add(Me.Label76)
        Me.TabPage170.Controls.Add(Me.Label175)
        Me.TabPage170.Controls.Add(Me.Label172)
        Me.TabPage170.Controls.Add(Me.NumericUpDownTempHyst)
        Me.TabPage170.Controls.Add(Me.Label173)
        Me.TabPage170.Name = "TabPage170"
        Me.TabPage170.UseVisualStyleBackColor = True
        '
        'Label160
        '
        resources.ApplyResources(Me.Label160, "Label160")
        Me.Label160.ForeColor = System.Drawing.Color.White
        Me.Label160.Name = "Label160"
        '
        'ComboBoxAlarmEnableTempMAX
        '
        Me.ComboBoxAlarmEnableTempMAX.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAlarmEnableTempMAX.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAlarmEnableTempMAX, "ComboBoxAlarmEnableTempMAX")
        Me.ComboBoxAlarmEnableTempMAX.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAlarmEnableTempMAX.FormattingEnabled = True
        Me.ComboBoxAlarmEnableTempMAX.Items.AddRange(New Object() {resources.GetString("ComboBoxAlarmEnableTempMAX.Items"), resources.GetString("ComboBoxAlarmEnableTempMAX.Items1")})
        Me.ComboBoxAlarmEnableTempMAX.Name = "ComboBoxAlarmEnableTempMAX"
        '
        'DratefenGroupBoxAllarmeTempMAX
        '
        Me.DratefenGroupBoxAllarmeTempMAX.Controls.Add(Me.LabelSecondiTmax)
        Me.DratefenGroupBoxAllarmeTempMAX.Controls.Add(Me.LabelComandoTmax)
        Me.DratefenGroupBoxAllarmeTempMAX.Controls.Add(Me.TextBoxSecondiTmax)
        Me.DratefenGroupBoxAllarmeTempMAX.Controls.Add(Me.ComboBoxComandoTmax)
        Me.DratefenGroupBoxAllarmeTempMAX.Controls.Add(Me.Label528)
        Me.DratefenGroupBoxAllarmeTempMAX.Controls.Add(Me.Label529)
        Me.DratefenGroupBoxAllarmeTempMAX.Controls.Add(Me.Label530)
        Me.DratefenGroupBoxAllarmeTempMAX.Controls.Add(Me.CheckBoxAzioneTmax)
        Me.DratefenGroupBoxAllarmeTempMAX.Controls.Add(Me.CheckBoxInviaSMSTmax)
        Me.DratefenGroupBoxAllarmeTempMAX.Controls.Add(Me.LabelTestoSMSTmax)
        Me.DratefenGroupBoxAllarmeTempMAX.Controls.Add(Me.TextBoxAlarmTextTmax)
        Me.DratefenGroupBoxAllarmeTempMAX.Controls.Add(Me.Label161)
        Me.DratefenGroupBoxAllarmeTempMAX.Controls.Add(Me.NumericUpDownAlarmValueTempMax)
        Me.DratefenGroupBoxAllarmeTempMAX.Controls.Add(Me.Label162)
        Me.DratefenGroupBoxAllarmeTempMAX.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxAllarmeTempMAX, "DratefenGroupBoxAllarmeTempMAX")
        Me.DratefenGroupBoxAllarmeTempMAX.Name = "DratefenGroupBoxAllarmeTempMAX"
        Me.DratefenGroupBoxAllarmeTempMAX.TabStop = False
        '
        'LabelSecondiTmax
        '
        resources.ApplyResources(Me.LabelSecondiTmax, "LabelSecondiTmax")
        Me.LabelSecondiTmax.ForeColor = System.Drawing.Color.White
        Me.LabelSecondiTmax.Name = "LabelSecondiTmax"
        '
        'LabelComandoTmax
        '
        resources.ApplyResources(Me.LabelComandoTmax, "LabelComandoTmax")
        Me.LabelComandoTmax.ForeColor = System.Drawing.Color.White
        Me.LabelComandoTmax.Name = "LabelComandoTmax"
        '
        'TextBoxSecondiTmax
        '
        Me.TextBoxSecondiTmax.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBoxSecondiTmax, "TextBoxSecondiTmax")
        Me.TextBoxSecondiTmax.Name = "TextBoxSecondiTmax"
        Me.TextBoxSecondiTmax.ReadOnly = True
        '
        'ComboBoxComandoTmax
        '
        Me.ComboBoxComandoTmax.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxComandoTmax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxComandoTmax, "ComboBoxComandoTmax")
        Me.ComboBoxComandoTmax.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxComandoTmax.FormattingEnabled = True
        Me.ComboBoxComandoTmax.Items.AddRange(New Object() {resources.GetString("ComboBoxComandoTmax.Items"), resources.GetString("ComboBoxComandoTmax.Items1"), resources.GetString("ComboBoxComandoTmax.Items2"), resources.GetString("ComboBoxComandoTmax.Items3"),
            resources.GetString("ComboBoxComandoTmax.Items4"), resources.GetString("ComboBoxComandoTmax.Items5"), resources.GetString("ComboBoxComandoTmax.Items6"), resources.GetString("ComboBoxComandoTmax.Items7"),
            resources.GetString("ComboBoxComandoTmax.Items8"), resources.GetString("ComboBoxComandoTmax.Items9"), resources.GetString("ComboBoxComandoTmax.Items10"), resources.GetString("ComboBoxComandoTmax.Items11"),
            resources.GetString("ComboBoxComandoTmax.Items12"), resources.GetString("ComboBoxComandoTmax.Items13"), resources.GetString("ComboBoxComandoTmax.Items14"), resources.GetString("ComboBoxComandoTmax.Items15"),
            resources.GetString("ComboBoxComandoTmax.Items16"), resources.GetString("ComboBoxComandoTmax.Items17"), resources.GetString("ComboBoxComandoTmax.Items18"), resources.GetString("ComboBoxComandoTmax.Items19"),
            resources.GetString("ComboBoxComandoTmax.Items20"), resources.GetString("ComboBoxComandoTmax.Items21"), resources.GetString("ComboBoxComandoTmax.Items22"), resources.GetString("ComboBoxComandoTmax.Items23"),
            resources.GetString("ComboBoxComandoTmax.Items24"), resources.GetString("ComboBoxComandoTmax.Items25"), resources.GetString("ComboBoxComandoTmax.Items26"), resources.GetString("ComboBoxComandoTmax.Items27"),
            resources.GetString("ComboBoxComandoTmax.Items28"), resources.GetString("ComboBoxComandoTmax.Items29"), resources.GetString("ComboBoxComandoTmax.Items30"), resources.GetString("ComboBoxComandoTmax.Items31"),
            resources.GetString("ComboBoxComandoTmax.Items32"), resources.GetString("ComboBoxComandoTmax.Items33"), resources.GetString("ComboBoxComandoTmax.Items34"), resources.GetString("ComboBoxComandoTmax.Items35"),
            resources.GetString("ComboBoxComandoTmax.Items36"), resources.GetString("ComboBoxComandoTmax.Items37"), resources.GetString("ComboBoxComandoTmax.Items38")})
        Me.ComboBoxComandoTmax.Name = "ComboBoxComandoTmax"
        '
        'Label528
        '
        resources.ApplyResources(Me.Label528, "Label528")
        Me.Label528.ForeColor = System.Drawing.Color.White
        Me.Label528.Name = "Label528"
        '
        'Label529
        '
        resources.ApplyResources(Me.Label529, "Label529")
        Me.Label529.ForeColor = System.Drawing.Color.White
        Me.Label529.Name = "Label529"
        '
        'Label530
        '
        resources.ApplyResources(Me.Label530, "Label530")
        Me.Label530.ForeColor = System.Drawing.Color.White
        Me.Label530.Name = "Label530"
        '
        'CheckBoxAzioneTmax
        '
        resources.ApplyResources(Me.CheckBoxAzioneTmax, "CheckBoxAzioneTmax")
        Me.CheckBoxAzioneTmax.Name = "CheckBoxAzioneTmax"
        Me.CheckBoxAzioneTmax.UseVisualStyleBackColor = True
        '
        'CheckBoxInviaSMSTmax
        '
        resources.ApplyResources(Me.CheckBoxInviaSMSTmax, "CheckBoxInviaSMSTmax")
        Me.CheckBoxInviaSMSTmax.Name = "CheckBoxInviaSMSTmax"
        Me.CheckBoxInviaSMSTmax.UseVisualStyleBackColor = True
        '
        'LabelTestoSMSTmax
        '
        resources.ApplyResources(Me.LabelTestoSMSTmax, "LabelTestoSMSTmax")
        Me.LabelTestoSMSTmax.ForeColor = System.Drawing.Color.White
        Me.LabelTestoSMSTmax.Name = "LabelTestoSMSTmax"
        '
        'TextBoxAlarmTextTmax
        '
        resources.ApplyResources(Me.TextBoxAlarmTextTmax, "TextBoxAlarmTextTmax")
        Me.TextBoxAlarmTextTmax.Name = "TextBoxAlarmTextTmax"
        '
        'Label161
        '
        resources.ApplyResources(Me.Label161, "Label161")
        Me.Label161.ForeColor = System.Drawing.Color.White
        Me.Label161.Name = "Label161"
        '
        'NumericUpDownAlarmValueTempMax
        '
        Me.NumericUpDownAlarmValueTempMax.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownAlarmValueTempMax.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownAlarmValueTempMax, "NumericUpDownAlarmValueTempMax")
        Me.NumericUpDownAlarmValueTempMax.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownAlarmValueTempMax.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.NumericUpDownAlarmValueTempMax.Name = "NumericUpDownAlarmValueTempMax"
        '
        'Label162
        '
        resources.ApplyResources(Me.Label162, "Label162")
        Me.Label162.ForeColor = System.Drawing.Color.White
        Me.Label162.Name = "Label162"
        '
        'Label76
        '
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.ForeColor = System.Drawing.Color.White
        Me.Label76.Name = "Label76"
        '
        'Label175
        '
        resources.ApplyResources(Me.Label175, "Label175")
        Me.Label175.ForeColor = System.Drawing.Color.White
        Me.Label175.Name = "Label175"
        '
        'Label172
        '
        resources.ApplyResources(Me.Label172, "Label172")
        Me.Label172.ForeColor = System.Drawing.Color.White
        Me.Label172.Name = "Label172"
        '
        'NumericUpDownTempHyst
        '
        Me.NumericUpDownTempHyst.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownTempHyst.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownTempHyst, "NumericUpDownTempHyst")
        Me.NumericUpDownTempHyst.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownTempHyst.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericUpDownTempHyst.Name = "NumericUpDownTempHyst"
        '
        'Label173
        '
        resources.ApplyResources(Me.Label173, "Label173")
        Me.Label173.ForeColor = System.Drawing.Color.White
        Me.Label173.Name = "Label173"
        '
        'TabPage39
        '
        resources.ApplyResources(Me.TabPage39, "TabPage39")
        Me.TabPage39.Controls.Add(Me.Label82)
        Me.TabPage39.Controls.Add(Me.ComboBoxAlarmEnableTempMIN)
        Me.TabPage39.Controls.Add(Me.DratefenGroupBoxAllarmeTempMIN)
        Me.TabPage39.Controls.Add(Me.Label372)
        Me.TabPage39.Controls.Add(Me.NumericUpDownTempHyst2)
        Me.TabPage39.Controls.Add(Me.Label535)
        Me.TabPage39.Controls.Add(Me.Label536)
        Me.TabPage39.Controls.Add(Me.Label537)
        Me.TabPage39.Name = "TabPage39"
        Me.TabPage39.UseVisualStyleBackColor = True
        '
        'Label82
        '
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.ForeColor = System.Drawing.Color.White
        Me.Label82.Name = "Label82"
        '
        'ComboBoxAlarmEnableTempMIN
        '
        Me.ComboBoxAlarmEnableTempMIN.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAlarmEnableTempMIN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAlarmEnableTempMIN, "ComboBoxAlarmEnableTempMIN")
        Me.ComboBoxAlarmEnableTempMIN.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAlarmEnableTempMIN.FormattingEnabled = True
        Me.ComboBoxAlarmEnableTempMIN.Items.AddRange(New Object() {resources.GetString("ComboBoxAlarmEnableTempMIN.Items"), resources.GetString("ComboBoxAlarmEnableTempMIN.Items1")})
        Me.ComboBoxAlarmEnableTempMIN.Name = "ComboBoxAlarmEnableTempMIN"
        '
        'DratefenGroupBoxAllarmeTempMIN
        '
        Me.DratefenGroupBoxAllarmeTempMIN.Controls.Add(Me.LabelSecondiTmin)
        Me.DratefenGroupBoxAllarmeTempMIN.Controls.Add(Me.LabelComandoTmin)
        Me.DratefenGroupBoxAllarmeTempMIN.Controls.Add(Me.TextBoxSecondiTmin)
        Me.DratefenGroupBoxAllarmeTempMIN.Controls.Add(Me.ComboBoxComandoTmin)
        Me.DratefenGroupBoxAllarmeTempMIN.Controls.Add(Me.Label170)
        Me.DratefenGroupBoxAllarmeTempMIN.Controls.Add(Me.Label171)
        Me.DratefenGroupBoxAllarmeTempMIN.Controls.Add(Me.Label296)
        Me.DratefenGroupBoxAllarmeTempMIN.Controls.Add(Me.CheckBoxAzioneTmin)
        Me.DratefenGroupBoxAllarmeTempMIN.Controls.Add(Me.CheckBoxInviaSMSTmin)
        Me.DratefenGroupBoxAllarmeTempMIN.Controls.Add(Me.Label310)
        Me.DratefenGroupBoxAllarmeTempMIN.Controls.Add(Me.TextBoxAlarmTextTmin)
        Me.DratefenGroupBoxAllarmeTempMIN.Controls.Add(Me.Label312)
        Me.DratefenGroupBoxAllarmeTempMIN.Controls.Add(Me.NumericUpDownAlarmValueTempMin)
        Me.DratefenGroupBoxAllarmeTempMIN.Controls.Add(Me.Label313)
        Me.DratefenGroupBoxAllarmeTempMIN.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxAllarmeTempMIN, "DratefenGroupBoxAllarmeTempMIN")
        Me.DratefenGroupBoxAllarmeTempMIN.Name = "DratefenGroupBoxAllarmeTempMIN"
        Me.DratefenGroupBoxAllarmeTempMIN.TabStop = False
        '
        'LabelSecondiTmin
        '
        resources.ApplyResources(Me.LabelSecondiTmin, "LabelSecondiTmin")
        Me.LabelSecondiTmin.ForeColor = System.Drawing.Color.White
        Me.LabelSecondiTmin.Name = "LabelSecondiTmin"
        '
        'LabelComandoTmin
        '
        resources.ApplyResources(Me.LabelComandoTmin, "LabelComandoTmin")
        Me.LabelComandoTmin.ForeColor = System.Drawing.Color.White
        Me.LabelComandoTmin.Name = "LabelComandoTmin"
        '
        'TextBoxSecondiTmin
        '
        Me.TextBoxSecondiTmin.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBoxSecondiTmin, "TextBoxSecondiTmin")
        Me.TextBoxSecondiTmin.Name = "TextBoxSecondiTmin"
        Me.TextBoxSecondiTmin.ReadOnly = True
        '
        'ComboBoxComandoTmin
        '
        Me.ComboBoxComandoTmin.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxComandoTmin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxComandoTmin, "ComboBoxComandoTmin")
        Me.ComboBoxComandoTmin.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxComandoTmin.FormattingEnabled = True
        Me.ComboBoxComandoTmin.Items.AddRange(New Object() {resources.GetString("ComboBoxComandoTmin.Items"), resources.GetString("ComboBoxComandoTmin.Items1"), resources.GetString("ComboBoxComandoTmin.Items2"), resources.GetString("ComboBoxComandoTmin.Items3"),
            resources.GetString("ComboBoxComandoTmin.Items4"), resources.GetString("ComboBoxComandoTmin.Items5"), resources.GetString("ComboBoxComandoTmin.Items6"), resources.GetString("ComboBoxComandoTmin.Items7"),
            resources.GetString("ComboBoxComandoTmin.Items8"), resources.GetString("ComboBoxComandoTmin.Items9"), resources.GetString("ComboBoxComandoTmin.Items10"), resources.GetString("ComboBoxComandoTmin.Items11"),
            resources.GetString("ComboBoxComandoTmin.Items12"), resources.GetString("ComboBoxComandoTmin.Items13"), resources.GetString("ComboBoxComandoTmin.Items14"), resources.GetString("ComboBoxComandoTmin.Items15"),
            resources.GetString("ComboBoxComandoTmin.Items16"), resources.GetString("ComboBoxComandoTmin.Items17"), resources.GetString("ComboBoxComandoTmin.Items18"), resources.GetString("ComboBoxComandoTmin.Items19"),
            resources.GetString("ComboBoxComandoTmin.Items20"), resources.GetString("ComboBoxComandoTmin.Items21"), resources.GetString("ComboBoxComandoTmin.Items22"), resources.GetString("ComboBoxComandoTmin.Items23"),
            resources.GetString("ComboBoxComandoTmin.Items24"), resources.GetString("ComboBoxComandoTmin.Items25"), resources.GetString("ComboBoxComandoTmin.Items26"), resources.GetString("ComboBoxComandoTmin.Items27"),
            resources.GetString("ComboBoxComandoTmin.Items28"), resources.GetString("ComboBoxComandoTmin.Items29"), resources.GetString("ComboBoxComandoTmin.Items30"), resources.GetString("ComboBoxComandoTmin.Items31"),
            resources.GetString("ComboBoxComandoTmin.Items32"), resources.GetString("ComboBoxComandoTmin.Items33"), resources.GetString("ComboBoxComandoTmin.Items34"), resources.GetString("ComboBoxComandoTmin.Items35"),
            resources.GetString("ComboBoxComandoTmin.Items36"), resources.GetString("ComboBoxComandoTmin.Items37"), resources.GetString("ComboBoxComandoTmin.Items38")})
        Me.ComboBoxComandoTmin.Name = "ComboBoxComandoTmin"
        '
        'Label170
        '
        resources.ApplyResources(Me.Label170, "Label170")
        Me.Label170.ForeColor = System.Drawing.Color.White
        Me.Label170.Name = "Label170"
        '
        'Label171
        '
        resources.ApplyResources(Me.Label171, "Label171")
        Me.Label171.ForeColor = System.Drawing.Color.White
        Me.Label171.Name = "Label171"
        '
        'Label296
        '
        resources.ApplyResources(Me.Label296, "Label296")
        Me.Label296.ForeColor = System.Drawing.Color.White
        Me.Label296.Name = "Label296"
        '
        'CheckBoxAzioneTmin
        '
        resources.ApplyResources(Me.CheckBoxAzioneTmin, "CheckBoxAzioneTmin")
        Me.CheckBoxAzioneTmin.Name = "CheckBoxAzioneTmin"
        Me.CheckBoxAzioneTmin.UseVisualStyleBackColor = True
        '
        'CheckBoxInviaSMSTmin
        '
        resources.ApplyResources(Me.CheckBoxInviaSMSTmin, "CheckBoxInviaSMSTmin")
        Me.CheckBoxInviaSMSTmin.Name = "CheckBoxInviaSMSTmin"
        Me.CheckBoxInviaSMSTmin.UseVisualStyleBackColor = True
        '
        'Label310
        '
        resources.ApplyResources(Me.Label310, "Label310")
        Me.Label310.ForeColor = System.Drawing.Color.White
        Me.Label310.Name = "Label310"
        '
        'TextBoxAlarmTextTmin
        '
        resources.ApplyResources(Me.TextBoxAlarmTextTmin, "TextBoxAlarmTextTmin")
        Me.TextBoxAlarmTextTmin.Name = "TextBoxAlarmTextTmin"
        '
        'Label312
        '
        resources.ApplyResources(Me.Label312, "Label312")
        Me.Label312.ForeColor = System.Drawing.Color.White
        Me.Label312.Name = "Label312"
        '
        'NumericUpDownAlarmValueTempMin
        '
        Me.NumericUpDownAlarmValueTempMin.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownAlarmValueTempMin.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownAlarmValueTempMin, "NumericUpDownAlarmValueTempMin")
        Me.NumericUpDownAlarmValueTempMin.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownAlarmValueTempMin.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownAlarmValueTempMin.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.NumericUpDownAlarmValueTempMin.Name = "NumericUpDownAlarmValueTempMin"
        '
        'Label313
        '
        resources.ApplyResources(Me.Label313, "Label313")
        Me.Label313.ForeColor = System.Drawing.Color.White
        Me.Label313.Name = "Label313"
        '
        'Label372
        '
        resources.ApplyResources(Me.Label372, "Label372")
        Me.Label372.ForeColor = System.Drawing.Color.White
        Me.Label372.Name = "Label372"
        '
        'NumericUpDownTempHyst2
        '
        Me.NumericUpDownTempHyst2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownTempHyst2, "NumericUpDownTempHyst2")
        Me.NumericUpDownTempHyst2.Name = "NumericUpDownTempHyst2"
        Me.NumericUpDownTempHyst2.ReadOnly = True
        '
        'Label535
        '
        resources.ApplyResources(Me.Label535, "Label535")
        Me.Label535.ForeColor = System.Drawing.Color.White
        Me.Label535.Name = "Label535"
        '
        'Label536
        '
        resources.ApplyResources(Me.Label536, "Label536")
        Me.Label536.ForeColor = System.Drawing.Color.White
        Me.Label536.Name = "Label536"
        '
        'Label537
        '
        resources.ApplyResources(Me.Label537, "Label537")
        Me.Label537.ForeColor = System.Drawing.Color.White
        Me.Label537.Name = "Label537"
        '
        'TabPage180
        '
        resources.ApplyResources(Me.TabPage180, "TabPage180")
        Me.TabPage180.Controls.Add(Me.DratefenGroupBox13)
        Me.TabPage180.Controls.Add(Me.Label217)
        Me.TabPage180.Name = "TabPage180"
        Me.TabPage180.UseVisualStyleBackColor = True
        '
        'DratefenGroupBox13
        '
        Me.DratefenGroupBox13.Controls.Add(Me.ComboBoxOutType1)
        Me.DratefenGroupBox13.Controls.Add(Me.Label228)
        Me.DratefenGroupBox13.Controls.Add(Me.ComboBoxOutType2)
        Me.DratefenGroupBox13.Controls.Add(Me.Label176)
        Me.DratefenGroupBox13.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox13, "DratefenGroupBox13")
        Me.DratefenGroupBox13.Name = "DratefenGroupBox13"
        Me.DratefenGroupBox13.TabStop = False
        '
        'ComboBoxOutType1
        '
        Me.ComboBoxOutType1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxOutType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxOutType1, "ComboBoxOutType1")
        Me.ComboBoxOutType1.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxOutType1.FormattingEnabled = True
        Me.ComboBoxOutType1.Items.AddRange(New Object() {resources.GetString("ComboBoxOutType1.Items"), resources.GetString("ComboBoxOutType1.Items1")})
        Me.ComboBoxOutType1.Name = "ComboBoxOutType1"
        '
        'Label228
        '
        resources.ApplyResources(Me.Label228, "Label228")
        Me.Label228.ForeColor = System.Drawing.Color.White
        Me.Label228.Name = "Label228"
        '
        'ComboBoxOutType2
        '
        Me.ComboBoxOutType2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxOutType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxOutType2, "ComboBoxOutType2")
        Me.ComboBoxOutType2.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxOutType2.FormattingEnabled = True
        Me.ComboBoxOutType2.Items.AddRange(New Object() {resources.GetString("ComboBoxOutType2.Items"), resources.GetString("ComboBoxOutType2.Items1")})
        Me.ComboBoxOutType2.Name = "ComboBoxOutType2"
        '
        'Label176
        '
        resources.ApplyResources(Me.Label176, "Label176")
        Me.Label176.ForeColor = System.Drawing.Color.White
        Me.Label176.Name = "Label176"
        '
        'Label217
        '
        resources.ApplyResources(Me.Label217, "Label217")
        Me.Label217.ForeColor = System.Drawing.Color.White
        Me.Label217.Name = "Label217"
        '
        'TabPage190
        '
        resources.ApplyResources(Me.TabPage190, "TabPage190")
        Me.TabPage190.Controls.Add(Me.Label384)
        Me.TabPage190.Controls.Add(Me.Label382)
        Me.TabPage190.Controls.Add(Me.numUpDownTemporizzazioneOut2)
        Me.TabPage190.Controls.Add(Me.Label383)
        Me.TabPage190.Controls.Add(Me.Label309)
        Me.TabPage190.Controls.Add(Me.numUpDownTemporizzazioneOut1)
        Me.TabPage190.Controls.Add(Me.Label247)
        Me.TabPage190.Controls.Add(Me.Label249)
        Me.TabPage190.Controls.Add(Me.Label248)
        Me.TabPage190.Controls.Add(Me.Label215)
        Me.TabPage190.Controls.Add(Me.ComboBoxFast12)
        Me.TabPage190.Controls.Add(Me.Label218)
        Me.TabPage190.Controls.Add(Me.ComboBoxFast15)
        Me.TabPage190.Controls.Add(Me.Label220)
        Me.TabPage190.Controls.Add(Me.ComboBoxFast14)
        Me.TabPage190.Controls.Add(Me.Label221)
        Me.TabPage190.Controls.Add(Me.Label223)
        Me.TabPage190.Controls.Add(Me.ComboBoxFast13)
        Me.TabPage190.Controls.Add(Me.Label225)
        Me.TabPage190.Controls.Add(Me.ComboBoxFast8)
        Me.TabPage190.Controls.Add(Me.Label227)
        Me.TabPage190.Controls.Add(Me.ComboBoxFast11)
    End Sub
End Class
