Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla utilizzando l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        Me.TextBoxLabelIN4.Name = "TextBoxLabelIN4"
        resources.ApplyResources(Me.TextBoxLabelIN3, "TextBoxLabelIN3")
        Me.TextBoxLabelIN3.Name = "TextBoxLabelIN3"
        resources.ApplyResources(Me.TextBoxLabelIN1, "TextBoxLabelIN1")
        Me.TextBoxLabelIN1.Name = "TextBoxLabelIN1"
        resources.ApplyResources(Me.TextBoxLabelIN2, "TextBoxLabelIN2")
        Me.TextBoxLabelIN2.Name = "TextBoxLabelIN2"
        resources.ApplyResources(Me.Label78, "Label78")
        Me.Label78.ForeColor = System.Drawing.Color.White
        Me.Label78.Name = "Label78"
        resources.ApplyResources(Me.Label209, "Label209")
        Me.Label209.ForeColor = System.Drawing.Color.White
        Me.Label209.Name = "Label209"
        resources.ApplyResources(Me.Label212, "Label212")
        Me.Label212.ForeColor = System.Drawing.Color.White
        Me.Label212.Name = "Label212"
        resources.ApplyResources(Me.Label219, "Label219")
        Me.Label219.ForeColor = System.Drawing.Color.White
        Me.Label219.Name = "Label219"
        resources.ApplyResources(Me.TextBoxLabelDisable, "TextBoxLabelDisable")
        Me.TextBoxLabelDisable.Name = "TextBoxLabelDisable"
        resources.ApplyResources(Me.TextBoxLabelEnable, "TextBoxLabelEnable")
        Me.TextBoxLabelEnable.Name = "TextBoxLabelEnable"
        resources.ApplyResources(Me.TextBoxLabelOpen, "TextBoxLabelOpen")
        Me.TextBoxLabelOpen.Name = "TextBoxLabelOpen"
        resources.ApplyResources(Me.TextBoxLabelClose, "TextBoxLabelClose")
        Me.TextBoxLabelClose.Name = "TextBoxLabelClose"
        resources.ApplyResources(Me.Label283, "Label283")
        Me.Label283.ForeColor = System.Drawing.Color.White
        Me.Label283.Name = "Label283"
        resources.ApplyResources(Me.Label284, "Label284")
        Me.Label284.ForeColor = System.Drawing.Color.White
        Me.Label284.Name = "Label284"
        resources.ApplyResources(Me.Label282, "Label282")
        Me.Label282.ForeColor = System.Drawing.Color.White
        Me.Label282.Name = "Label282"
        resources.ApplyResources(Me.Label281, "Label281")
        Me.Label281.ForeColor = System.Drawing.Color.White
        Me.Label281.Name = "Label281"
        resources.ApplyResources(Me.Label116, "Label116")
        Me.Label116.ForeColor = System.Drawing.Color.White
        Me.Label116.Name = "Label116"
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Controls.Add(Me.ComboBoxTipoSIM)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.Label67)
        Me.TabPage2.Controls.Add(Me.GroupBoxIngresso1)
        Me.TabPage2.ForeColor = System.Drawing.Color.Black
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.ComboBoxTipoSIM.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxTipoSIM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxTipoSIM, "ComboBoxTipoSIM")
        Me.ComboBoxTipoSIM.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxTipoSIM.FormattingEnabled = True
        Me.ComboBoxTipoSIM.Items.AddRange(New Object() {resources.GetString("ComboBoxTipoSIM.Items"), resources.GetString("ComboBoxTipoSIM.Items1")})
        Me.ComboBoxTipoSIM.Name = "ComboBoxTipoSIM"
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Name = "Label12"
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Label67.ForeColor = System.Drawing.Color.White
        Me.Label67.Name = "Label67"
        Me.GroupBoxIngresso1.Controls.Add(Me.ComboBoxOperatore)
        Me.GroupBoxIngresso1.Controls.Add(Me.Label198)
        Me.GroupBoxIngresso1.Controls.Add(Me.DratefenGroupBoxAltroOperatore)
        Me.GroupBoxIngresso1.Controls.Add(Me.DratefenGroupBoxPINCode)
        Me.GroupBoxIngresso1.Controls.Add(Me.ComboBoxPin)
        Me.GroupBoxIngresso1.Controls.Add(Me.Label1)
        Me.GroupBoxIngresso1.Controls.Add(Me.Label8)
        Me.GroupBoxIngresso1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBoxIngresso1, "GroupBoxIngresso1")
        Me.GroupBoxIngresso1.Name = "GroupBoxIngresso1"
        Me.GroupBoxIngresso1.TabStop = False
        Me.ComboBoxOperatore.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxOperatore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxOperatore, "ComboBoxOperatore")
        Me.ComboBoxOperatore.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxOperatore.FormattingEnabled = True
        Me.ComboBoxOperatore.Items.AddRange(New Object() {resources.GetString("ComboBoxOperatore.Items"), resources.GetString("ComboBoxOperatore.Items1"), resources.GetString("ComboBoxOperatore.Items2"), resources.GetString("ComboBoxOperatore.Items3")})
        Me.ComboBoxOperatore.Name = "ComboBoxOperatore"
        resources.ApplyResources(Me.Label198, "Label198")
        Me.Label198.ForeColor = System.Drawing.Color.White
        Me.Label198.Name = "Label198"
        Me.DratefenGroupBoxAltroOperatore.Controls.Add(Me.DratefenGroupBoxTestoSMSCredito)
        Me.DratefenGroupBoxAltroOperatore.Controls.Add(Me.TextBoxNRCentroServizi)
        Me.DratefenGroupBoxAltroOperatore.Controls.Add(Me.Label89)
        Me.DratefenGroupBoxAltroOperatore.Controls.Add(Me.ComboBoxCreditMode)
        Me.DratefenGroupBoxAltroOperatore.Controls.Add(Me.Label99)
        Me.DratefenGroupBoxAltroOperatore.Controls.Add(Me.Label59)
        Me.DratefenGroupBoxAltroOperatore.Controls.Add(Me.TextBoxNRCredito)
        Me.DratefenGroupBoxAltroOperatore.Controls.Add(Me.Label63)
        Me.DratefenGroupBoxAltroOperatore.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxAltroOperatore, "DratefenGroupBoxAltroOperatore")
        Me.DratefenGroupBoxAltroOperatore.Name = "DratefenGroupBoxAltroOperatore"
        Me.DratefenGroupBoxAltroOperatore.TabStop = False
        Me.DratefenGroupBoxTestoSMSCredito.Controls.Add(Me.Label179)
        Me.DratefenGroupBoxTestoSMSCredito.Controls.Add(Me.TextBoxSMSCreditText)
        Me.DratefenGroupBoxTestoSMSCredito.Controls.Add(Me.Label85)
        Me.DratefenGroupBoxTestoSMSCredito.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxTestoSMSCredito, "DratefenGroupBoxTestoSMSCredito")
        Me.DratefenGroupBoxTestoSMSCredito.Name = "DratefenGroupBoxTestoSMSCredito"
        Me.DratefenGroupBoxTestoSMSCredito.TabStop = False
        resources.ApplyResources(Me.Label179, "Label179")
        Me.Label179.ForeColor = System.Drawing.Color.White
        Me.Label179.Name = "Label179"
        resources.ApplyResources(Me.TextBoxSMSCreditText, "TextBoxSMSCreditText")
        Me.TextBoxSMSCreditText.Name = "TextBoxSMSCreditText"
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.ForeColor = System.Drawing.Color.White
        Me.Label85.Name = "Label85"
        resources.ApplyResources(Me.TextBoxNRCentroServizi, "TextBoxNRCentroServizi")
        Me.TextBoxNRCentroServizi.Name = "TextBoxNRCentroServizi"
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.ForeColor = System.Drawing.Color.White
        Me.Label89.Name = "Label89"
        Me.ComboBoxCreditMode.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxCreditMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxCreditMode, "ComboBoxCreditMode")
        Me.ComboBoxCreditMode.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxCreditMode.FormattingEnabled = True
        Me.ComboBoxCreditMode.Items.AddRange(New Object() {resources.GetString("ComboBoxCreditMode.Items"), resources.GetString("ComboBoxCreditMode.Items1")})
        Me.ComboBoxCreditMode.Name = "ComboBoxCreditMode"
        resources.ApplyResources(Me.Label99, "Label99")
        Me.Label99.ForeColor = System.Drawing.Color.White
        Me.Label99.Name = "Label99"
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Name = "Label59"
        resources.ApplyResources(Me.TextBoxNRCredito, "TextBoxNRCredito")
        Me.TextBoxNRCredito.Name = "TextBoxNRCredito"
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Name = "Label63"
        Me.DratefenGroupBoxPINCode.Controls.Add(Me.Label40)
        Me.DratefenGroupBoxPINCode.Controls.Add(Me.TextBoxPinCode)
        Me.DratefenGroupBoxPINCode.Controls.Add(Me.Label56)
        Me.DratefenGroupBoxPINCode.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxPINCode, "DratefenGroupBoxPINCode")
        Me.DratefenGroupBoxPINCode.Name = "DratefenGroupBoxPINCode"
        Me.DratefenGroupBoxPINCode.TabStop = False
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Name = "Label40"
        resources.ApplyResources(Me.TextBoxPinCode, "TextBoxPinCode")
        Me.TextBoxPinCode.Name = "TextBoxPinCode"
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Name = "Label56"
        Me.ComboBoxPin.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxPin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxPin, "ComboBoxPin")
        Me.ComboBoxPin.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxPin.FormattingEnabled = True
        Me.ComboBoxPin.Items.AddRange(New Object() {resources.GetString("ComboBoxPin.Items"), resources.GetString("ComboBoxPin.Items1")})
        Me.ComboBoxPin.Name = "ComboBoxPin"
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Name = "Label1"
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Name = "Label8"
        Me.TabPage3.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Controls.Add(Me.TextBoxCodiceInternazionale)
        Me.TabPage3.Controls.Add(Me.Label314)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.ComboBoxNazioneSim)
        Me.TabPage3.Controls.Add(Me.Label86)
        Me.TabPage3.Controls.Add(Me.DratefenGroupBox7)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.Label105)
        Me.TabPage3.Controls.Add(Me.TextBoxNUMIN1)
        Me.TabPage3.ForeColor = System.Drawing.Color.White
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.TextBoxCodiceInternazionale.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.TextBoxCodiceInternazionale, "TextBoxCodiceInternazionale")
        Me.TextBoxCodiceInternazionale.Name = "TextBoxCodiceInternazionale"
        Me.TextBoxCodiceInternazionale.ReadOnly = True
        resources.ApplyResources(Me.Label314, "Label314")
        Me.Label314.ForeColor = System.Drawing.Color.White
        Me.Label314.Name = "Label314"
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Name = "Label9"
        Me.ComboBoxNazioneSim.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxNazioneSim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxNazioneSim, "ComboBoxNazioneSim")
        Me.ComboBoxNazioneSim.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxNazioneSim.FormattingEnabled = True
        Me.ComboBoxNazioneSim.Name = "ComboBoxNazioneSim"
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.ForeColor = System.Drawing.Color.White
        Me.Label86.Name = "Label86"
        Me.DratefenGroupBox7.Controls.Add(Me.ComboBoxAbilitaNUMIN5)
        Me.DratefenGroupBox7.Controls.Add(Me.Label167)
        Me.DratefenGroupBox7.Controls.Add(Me.ComboBoxAbilitaNUMIN4)
        Me.DratefenGroupBox7.Controls.Add(Me.Label164)
        Me.DratefenGroupBox7.Controls.Add(Me.ComboBoxAbilitaNUMIN3)
        Me.DratefenGroupBox7.Controls.Add(Me.Label165)
        Me.DratefenGroupBox7.Controls.Add(Me.ComboBoxAbilitaNUMIN2)
        Me.DratefenGroupBox7.Controls.Add(Me.Label163)
        Me.DratefenGroupBox7.Controls.Add(Me.TextBoxNUMIN5)
        Me.DratefenGroupBox7.Controls.Add(Me.Label152)
        Me.DratefenGroupBox7.Controls.Add(Me.TextBoxNUMIN4)
        Me.DratefenGroupBox7.Controls.Add(Me.Label153)
        Me.DratefenGroupBox7.Controls.Add(Me.TextBoxNUMIN3)
        Me.DratefenGroupBox7.Controls.Add(Me.Label137)
        Me.DratefenGroupBox7.Controls.Add(Me.TextBoxNUMIN2)
        Me.DratefenGroupBox7.Controls.Add(Me.Label136)
        Me.DratefenGroupBox7.Controls.Add(Me.Label103)
        Me.DratefenGroupBox7.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox7, "DratefenGroupBox7")
        Me.DratefenGroupBox7.Name = "DratefenGroupBox7"
        Me.DratefenGroupBox7.TabStop = False
        Me.ComboBoxAbilitaNUMIN5.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAbilitaNUMIN5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAbilitaNUMIN5, "ComboBoxAbilitaNUMIN5")
        Me.ComboBoxAbilitaNUMIN5.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAbilitaNUMIN5.FormattingEnabled = True
        Me.ComboBoxAbilitaNUMIN5.Items.AddRange(New Object() {resources.GetString("ComboBoxAbilitaNUMIN5.Items"), resources.GetString("ComboBoxAbilitaNUMIN5.Items1")})
        Me.ComboBoxAbilitaNUMIN5.Name = "ComboBoxAbilitaNUMIN5"
        resources.ApplyResources(Me.Label167, "Label167")
        Me.Label167.ForeColor = System.Drawing.Color.White
        Me.Label167.Name = "Label167"
        Me.ComboBoxAbilitaNUMIN4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAbilitaNUMIN4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAbilitaNUMIN4, "ComboBoxAbilitaNUMIN4")
        Me.ComboBoxAbilitaNUMIN4.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAbilitaNUMIN4.FormattingEnabled = True
        Me.ComboBoxAbilitaNUMIN4.Items.AddRange(New Object() {resources.GetString("ComboBoxAbilitaNUMIN4.Items"), resources.GetString("ComboBoxAbilitaNUMIN4.Items1")})
        Me.ComboBoxAbilitaNUMIN4.Name = "ComboBoxAbilitaNUMIN4"
        resources.ApplyResources(Me.Label164, "Label164")
        Me.Label164.ForeColor = System.Drawing.Color.White
        Me.Label164.Name = "Label164"
        Me.ComboBoxAbilitaNUMIN3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAbilitaNUMIN3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAbilitaNUMIN3, "ComboBoxAbilitaNUMIN3")
        Me.ComboBoxAbilitaNUMIN3.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAbilitaNUMIN3.FormattingEnabled = True
        Me.ComboBoxAbilitaNUMIN3.Items.AddRange(New Object() {resources.GetString("ComboBoxAbilitaNUMIN3.Items"), resources.GetString("ComboBoxAbilitaNUMIN3.Items1")})
        Me.ComboBoxAbilitaNUMIN3.Name = "ComboBoxAbilitaNUMIN3"
        resources.ApplyResources(Me.Label165, "Label165")
        Me.Label165.ForeColor = System.Drawing.Color.White
        Me.Label165.Name = "Label165"
        Me.ComboBoxAbilitaNUMIN2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAbilitaNUMIN2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAbilitaNUMIN2, "ComboBoxAbilitaNUMIN2")
        Me.ComboBoxAbilitaNUMIN2.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAbilitaNUMIN2.FormattingEnabled = True
        Me.ComboBoxAbilitaNUMIN2.Items.AddRange(New Object() {resources.GetString("ComboBoxAbilitaNUMIN2.Items"), resources.GetString("ComboBoxAbilitaNUMIN2.Items1")})
        Me.ComboBoxAbilitaNUMIN2.Name = "ComboBoxAbilitaNUMIN2"
        resources.ApplyResources(Me.Label163, "Label163")
        Me.Label163.ForeColor = System.Drawing.Color.White
        Me.Label163.Name = "Label163"
        resources.ApplyResources(Me.TextBoxNUMIN5, "TextBoxNUMIN5")
        Me.TextBoxNUMIN5.Name = "TextBoxNUMIN5"
        resources.ApplyResources(Me.Label152, "Label152")
        Me.Label152.ForeColor = System.Drawing.Color.White
        Me.Label152.Name = "Label152"
        resources.ApplyResources(Me.TextBoxNUMIN4, "TextBoxNUMIN4")
        Me.TextBoxNUMIN4.Name = "TextBoxNUMIN4"
        resources.ApplyResources(Me.Label153, "Label153")
        Me.Label153.ForeColor = System.Drawing.Color.White
        Me.Label153.Name = "Label153"
        resources.ApplyResources(Me.TextBoxNUMIN3, "TextBoxNUMIN3")
        Me.TextBoxNUMIN3.Name = "TextBoxNUMIN3"
        resources.ApplyResources(Me.Label137, "Label137")
        Me.Label137.ForeColor = System.Drawing.Color.White
        Me.Label137.Name = "Label137"
        resources.ApplyResources(Me.TextBoxNUMIN2, "TextBoxNUMIN2")
        Me.TextBoxNUMIN2.Name = "TextBoxNUMIN2"
        resources.ApplyResources(Me.Label136, "Label136")
        Me.Label136.ForeColor = System.Drawing.Color.White
        Me.Label136.Name = "Label136"
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.ForeColor = System.Drawing.Color.White
        Me.Label103.Name = "Label103"
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Name = "Label7"
        resources.ApplyResources(Me.Label105, "Label105")
        Me.Label105.ForeColor = System.Drawing.Color.White
        Me.Label105.Name = "Label105"
        resources.ApplyResources(Me.TextBoxNUMIN1, "TextBoxNUMIN1")
        Me.TextBoxNUMIN1.Name = "TextBoxNUMIN1"
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.BackColor = System.Drawing.Color.Transparent
        Me.TabPage4.Controls.Add(Me.Label154)
        Me.TabPage4.Controls.Add(Me.DratefenGroupBox8)
        Me.TabPage4.Controls.Add(Me.Label77)
        Me.TabPage4.Controls.Add(Me.TextBoxNUMOUT1)
        Me.TabPage4.Controls.Add(Me.Label74)
        Me.TabPage4.ForeColor = System.Drawing.Color.Black
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label154, "Label154")
        Me.Label154.ForeColor = System.Drawing.Color.White
        Me.Label154.Name = "Label154"
        Me.DratefenGroupBox8.Controls.Add(Me.ComboBoxAbilitaNUMOUT5)
        Me.DratefenGroupBox8.Controls.Add(Me.Label155)
        Me.DratefenGroupBox8.Controls.Add(Me.ComboBoxAbilitaNUMOUT4)
        Me.DratefenGroupBox8.Controls.Add(Me.Label188)
        Me.DratefenGroupBox8.Controls.Add(Me.ComboBoxAbilitaNUMOUT3)
        Me.DratefenGroupBox8.Controls.Add(Me.Label190)
        Me.DratefenGroupBox8.Controls.Add(Me.ComboBoxAbilitaNUMOUT2)
        Me.DratefenGroupBox8.Controls.Add(Me.Label191)
        Me.DratefenGroupBox8.Controls.Add(Me.TextBoxNUMOUT5)
        Me.DratefenGroupBox8.Controls.Add(Me.Label64)
        Me.DratefenGroupBox8.Controls.Add(Me.TextBoxNUMOUT4)
        Me.DratefenGroupBox8.Controls.Add(Me.Label70)
        Me.DratefenGroupBox8.Controls.Add(Me.TextBoxNUMOUT3)
        Me.DratefenGroupBox8.Controls.Add(Me.Label71)
        Me.DratefenGroupBox8.Controls.Add(Me.TextBoxNUMOUT2)
        Me.DratefenGroupBox8.Controls.Add(Me.Label72)
        Me.DratefenGroupBox8.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox8, "DratefenGroupBox8")
        Me.DratefenGroupBox8.Name = "DratefenGroupBox8"
        Me.DratefenGroupBox8.TabStop = False
        Me.ComboBoxAbilitaNUMOUT5.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAbilitaNUMOUT5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAbilitaNUMOUT5, "ComboBoxAbilitaNUMOUT5")
        Me.ComboBoxAbilitaNUMOUT5.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAbilitaNUMOUT5.FormattingEnabled = True
        Me.ComboBoxAbilitaNUMOUT5.Items.AddRange(New Object() {resources.GetString("ComboBoxAbilitaNUMOUT5.Items"), resources.GetString("ComboBoxAbilitaNUMOUT5.Items1")})
        Me.ComboBoxAbilitaNUMOUT5.Name = "ComboBoxAbilitaNUMOUT5"
        resources.ApplyResources(Me.Label155, "Label155")
        Me.Label155.ForeColor = System.Drawing.Color.White
        Me.Label155.Name = "Label155"
        Me.ComboBoxAbilitaNUMOUT4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAbilitaNUMOUT4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAbilitaNUMOUT4, "ComboBoxAbilitaNUMOUT4")
        Me.ComboBoxAbilitaNUMOUT4.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAbilitaNUMOUT4.FormattingEnabled = True
        Me.ComboBoxAbilitaNUMOUT4.Items.AddRange(New Object() {resources.GetString("ComboBoxAbilitaNUMOUT4.Items"), resources.GetString("ComboBoxAbilitaNUMOUT4.Items1")})
        Me.ComboBoxAbilitaNUMOUT4.Name = "ComboBoxAbilitaNUMOUT4"
        resources.ApplyResources(Me.Label188, "Label188")
        Me.Label188.ForeColor = System.Drawing.Color.White
        Me.Label188.Name = "Label188"
        Me.ComboBoxAbilitaNUMOUT3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAbilitaNUMOUT3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAbilitaNUMOUT3, "ComboBoxAbilitaNUMOUT3")
        Me.ComboBoxAbilitaNUMOUT3.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAbilitaNUMOUT3.FormattingEnabled = True
        Me.ComboBoxAbilitaNUMOUT3.Items.AddRange(New Object() {resources.GetString("ComboBoxAbilitaNUMOUT3.Items"), resources.GetString("ComboBoxAbilitaNUMOUT3.Items1")})
        Me.ComboBoxAbilitaNUMOUT3.Name = "ComboBoxAbilitaNUMOUT3"
        resources.ApplyResources(Me.Label190, "Label190")
        Me.Label190.ForeColor = System.Drawing.Color.White
        Me.Label190.Name = "Label190"
        Me.ComboBoxAbilitaNUMOUT2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAbilitaNUMOUT2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAbilitaNUMOUT2, "ComboBoxAbilitaNUMOUT2")
        Me.ComboBoxAbilitaNUMOUT2.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAbilitaNUMOUT2.FormattingEnabled = True
        Me.ComboBoxAbilitaNUMOUT2.Items.AddRange(New Object() {resources.GetString("ComboBoxAbilitaNUMOUT2.Items"), resources.GetString("ComboBoxAbilitaNUMOUT2.Items1")})
        Me.ComboBoxAbilitaNUMOUT2.Name = "ComboBoxAbilitaNUMOUT2"
        resources.ApplyResources(Me.Label191, "Label191")
        Me.Label191.ForeColor = System.Drawing.Color.White
        Me.Label191.Name = "Label191"
        resources.ApplyResources(Me.TextBoxNUMOUT5, "TextBoxNUMOUT5")
        Me.TextBoxNUMOUT5.Name = "TextBoxNUMOUT5"
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.ForeColor = System.Drawing.Color.White
        Me.Label64.Name = "Label64"
        resources.ApplyResources(Me.TextBoxNUMOUT4, "TextBoxNUMOUT4")
        Me.TextBoxNUMOUT4.Name = "TextBoxNUMOUT4"
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.ForeColor = System.Drawing.Color.White
        Me.Label70.Name = "Label70"
        resources.ApplyResources(Me.TextBoxNUMOUT3, "TextBoxNUMOUT3")
        Me.TextBoxNUMOUT3.Name = "TextBoxNUMOUT3"
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.ForeColor = System.Drawing.Color.White
        Me.Label71.Name = "Label71"
        resources.ApplyResources(Me.TextBoxNUMOUT2, "TextBoxNUMOUT2")
        Me.TextBoxNUMOUT2.Name = "TextBoxNUMOUT2"
        resources.ApplyResources(Me.Label72, "Label72")
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Name = "Label72"
        resources.ApplyResources(Me.Label77, "Label77")
        Me.Label77.ForeColor = System.Drawing.Color.White
        Me.Label77.Name = "Label77"
        resources.ApplyResources(Me.TextBoxNUMOUT1, "TextBoxNUMOUT1")
        Me.TextBoxNUMOUT1.Name = "TextBoxNUMOUT1"
        resources.ApplyResources(Me.Label74, "Label74")
        Me.Label74.ForeColor = System.Drawing.Color.White
        Me.Label74.Name = "Label74"
        resources.ApplyResources(Me.TabPage11, "TabPage11")
        Me.TabPage11.Controls.Add(Me.Label73)
        Me.TabPage11.Controls.Add(Me.ComboBoxAlarmEnableIN1)
        Me.TabPage11.Controls.Add(Me.DratefenGroupBoxAllarme1)
        Me.TabPage11.Controls.Add(Me.Label476)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Name = "Label73"
        Me.ComboBoxAlarmEnableIN1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAlarmEnableIN1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAlarmEnableIN1, "ComboBoxAlarmEnableIN1")
        Me.ComboBoxAlarmEnableIN1.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAlarmEnableIN1.FormattingEnabled = True
        Me.ComboBoxAlarmEnableIN1.Items.AddRange(New Object() {resources.GetString("ComboBoxAlarmEnableIN1.Items"), resources.GetString("ComboBoxAlarmEnableIN1.Items1")})
        Me.ComboBoxAlarmEnableIN1.Name = "ComboBoxAlarmEnableIN1"
        Me.DratefenGroupBoxAllarme1.Controls.Add(Me.LabelSecondiIN1)
        Me.DratefenGroupBoxAllarme1.Controls.Add(Me.LabelComandoDaEseguire1)
        Me.DratefenGroupBoxAllarme1.Controls.Add(Me.TextBoxSecondiIN1)
        Me.DratefenGroupBoxAllarme1.Controls.Add(Me.ComboBoxComandoIN1)
        Me.DratefenGroupBoxAllarme1.Controls.Add(Me.Label118)
        Me.DratefenGroupBoxAllarme1.Controls.Add(Me.Label119)
        Me.DratefenGroupBoxAllarme1.Controls.Add(Me.Label132)
        Me.DratefenGroupBoxAllarme1.Controls.Add(Me.CheckBoxEseguiAzioneIN1)
        Me.DratefenGroupBoxAllarme1.Controls.Add(Me.CheckBoxInviaSMSIN1)
        Me.DratefenGroupBoxAllarme1.Controls.Add(Me.LabelTestoSMS1)
        Me.DratefenGroupBoxAllarme1.Controls.Add(Me.Label473)
        Me.DratefenGroupBoxAllarme1.Controls.Add(Me.TextBoxAlarmTextIN1)
        Me.DratefenGroupBoxAllarme1.Controls.Add(Me.ComboBoxAlarmIN1Type)
        Me.DratefenGroupBoxAllarme1.Controls.Add(Me.NumericUpDownDelayIN1)
        Me.DratefenGroupBoxAllarme1.Controls.Add(Me.Label474)
        Me.DratefenGroupBoxAllarme1.Controls.Add(Me.Label475)
        Me.DratefenGroupBoxAllarme1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxAllarme1, "DratefenGroupBoxAllarme1")
        Me.DratefenGroupBoxAllarme1.Name = "DratefenGroupBoxAllarme1"
        Me.DratefenGroupBoxAllarme1.TabStop = False
        resources.ApplyResources(Me.LabelSecondiIN1, "LabelSecondiIN1")
        Me.LabelSecondiIN1.ForeColor = System.Drawing.Color.White
        Me.LabelSecondiIN1.Name = "LabelSecondiIN1"
        resources.ApplyResources(Me.LabelComandoDaEseguire1, "LabelComandoDaEseguire1")
        Me.LabelComandoDaEseguire1.ForeColor = System.Drawing.Color.White
        Me.LabelComandoDaEseguire1.Name = "LabelComandoDaEseguire1"
        Me.TextBoxSecondiIN1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBoxSecondiIN1, "TextBoxSecondiIN1")
        Me.TextBoxSecondiIN1.Name = "TextBoxSecondiIN1"
        Me.TextBoxSecondiIN1.ReadOnly = True
        Me.ComboBoxComandoIN1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxComandoIN1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxComandoIN1, "ComboBoxComandoIN1")
        Me.ComboBoxComandoIN1.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxComandoIN1.FormattingEnabled = True
        Me.ComboBoxComandoIN1.Items.AddRange(New Object() {resources.GetString("ComboBoxComandoIN1.Items"), resources.GetString("ComboBoxComandoIN1.Items1"), resources.GetString("ComboBoxComandoIN1.Items2"), resources.GetString("ComboBoxComandoIN1.Items3"), resources.GetString("ComboBoxComandoIN1.Items4"), resources.GetString("ComboBoxComandoIN1.Items5"), resources.GetString("ComboBoxComandoIN1.Items6"), resources.GetString("ComboBoxComandoIN1.Items7"), resources.GetString("ComboBoxComandoIN1.Items8"), resources.GetString("ComboBoxComandoIN1.Items9"), resources.GetString("ComboBoxComandoIN1.Items10"), resources.GetString("ComboBoxComandoIN1.Items11"), resources.GetString("ComboBoxComandoIN1.Items12"), resources.GetString("ComboBoxComandoIN1.Items13"), resources.GetString("ComboBoxComandoIN1.Items14"), resources.GetString("ComboBoxComandoIN1.Items15"), resources.GetString("ComboBoxComandoIN1.Items16"), resources.GetString("ComboBoxComandoIN1.Items17"), resources.GetString("ComboBoxComandoIN1.Items18"), resources.GetString("ComboBoxComandoIN1.Items19"), resources.GetString("ComboBoxComandoIN1.Items20"), resources.GetString("ComboBoxComandoIN1.Items21"), resources.GetString("ComboBoxComandoIN1.Items22"), resources.GetString("ComboBoxComandoIN1.Items23"), resources.GetString("ComboBoxComandoIN1.Items24"), resources.GetString("ComboBoxComandoIN1.Items25"), resources.GetString("ComboBoxComandoIN1.Items26"), resources.GetString("ComboBoxComandoIN1.Items27"), resources.GetString("ComboBoxComandoIN1.Items28"), resources.GetString("ComboBoxComandoIN1.Items29"), resources.GetString("ComboBoxComandoIN1.Items30"), resources.GetString("ComboBoxComandoIN1.Items31"), resources.GetString("ComboBoxComandoIN1.Items32"), resources.GetString("ComboBoxComandoIN1.Items33"), resources.GetString("ComboBoxComandoIN1.Items34"), resources.GetString("ComboBoxComandoIN1.Items35"), resources.GetString("ComboBoxComandoIN1.Items36"), resources.GetString("ComboBoxComandoIN1.Items37"), resources.GetString("ComboBoxComandoIN1.Items38")})
        Me.ComboBoxComandoIN1.Name = "ComboBoxComandoIN1"
        resources.ApplyResources(Me.Label118, "Label118")
        Me.Label118.ForeColor = System.Drawing.Color.White
        Me.Label118.Name = "Label118"
        resources.ApplyResources(Me.Label119, "Label119")
        Me.Label119.ForeColor = System.Drawing.Color.White
        Me.Label119.Name = "Label119"
        resources.ApplyResources(Me.Label132, "Label132")
        Me.Label132.ForeColor = System.Drawing.Color.White
        Me.Label132.Name = "Label132"
        resources.ApplyResources(Me.CheckBoxEseguiAzioneIN1, "CheckBoxEseguiAzioneIN1")
        Me.CheckBoxEseguiAzioneIN1.Name = "CheckBoxEseguiAzioneIN1"
        Me.CheckBoxEseguiAzioneIN1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxInviaSMSIN1, "CheckBoxInviaSMSIN1")
        Me.CheckBoxInviaSMSIN1.Name = "CheckBoxInviaSMSIN1"
        Me.CheckBoxInviaSMSIN1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.LabelTestoSMS1, "LabelTestoSMS1")
        Me.LabelTestoSMS1.ForeColor = System.Drawing.Color.White
        Me.LabelTestoSMS1.Name = "LabelTestoSMS1"
        resources.ApplyResources(Me.Label473, "Label473")
        Me.Label473.ForeColor = System.Drawing.Color.White
        Me.Label473.Name = "Label473"
        resources.ApplyResources(Me.TextBoxAlarmTextIN1, "TextBoxAlarmTextIN1")
        Me.TextBoxAlarmTextIN1.Name = "TextBoxAlarmTextIN1"
        Me.ComboBoxAlarmIN1Type.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAlarmIN1Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAlarmIN1Type, "ComboBoxAlarmIN1Type")
        Me.ComboBoxAlarmIN1Type.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAlarmIN1Type.FormattingEnabled = True
        Me.ComboBoxAlarmIN1Type.Items.AddRange(New Object() {resources.GetString("ComboBoxAlarmIN1Type.Items"), resources.GetString("ComboBoxAlarmIN1Type.Items1")})
        Me.ComboBoxAlarmIN1Type.Name = "ComboBoxAlarmIN1Type"
        Me.NumericUpDownDelayIN1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownDelayIN1, "NumericUpDownDelayIN1")
        Me.NumericUpDownDelayIN1.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownDelayIN1.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownDelayIN1.Name = "NumericUpDownDelayIN1"
        resources.ApplyResources(Me.Label474, "Label474")
        Me.Label474.ForeColor = System.Drawing.Color.White
        Me.Label474.Name = "Label474"
        resources.ApplyResources(Me.Label475, "Label475")
        Me.Label475.ForeColor = System.Drawing.Color.White
        Me.Label475.Name = "Label475"
        resources.ApplyResources(Me.Label476, "Label476")
        Me.Label476.ForeColor = System.Drawing.Color.White
        Me.Label476.Name = "Label476"
        resources.ApplyResources(Me.TabPage12, "TabPage12")
        Me.TabPage12.Controls.Add(Me.Label91)
        Me.TabPage12.Controls.Add(Me.ComboBoxAlarmEnableIN2)
        Me.TabPage12.Controls.Add(Me.DratefenGroupBoxAllarme2)
        Me.TabPage12.Controls.Add(Me.Label261)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.ForeColor = System.Drawing.Color.White
        Me.Label91.Name = "Label91"
        Me.ComboBoxAlarmEnableIN2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAlarmEnableIN2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAlarmEnableIN2, "ComboBoxAlarmEnableIN2")
        Me.ComboBoxAlarmEnableIN2.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAlarmEnableIN2.FormattingEnabled = True
        Me.ComboBoxAlarmEnableIN2.Items.AddRange(New Object() {resources.GetString("ComboBoxAlarmEnableIN2.Items"), resources.GetString("ComboBoxAlarmEnableIN2.Items1")})
        Me.ComboBoxAlarmEnableIN2.Name = "ComboBoxAlarmEnableIN2"
        Me.DratefenGroupBoxAllarme2.Controls.Add(Me.LabelSecondiIN2)
        Me.DratefenGroupBoxAllarme2.Controls.Add(Me.LabelComandoDaEseguire2)
        Me.DratefenGroupBoxAllarme2.Controls.Add(Me.TextBoxSecondiIN2)
        Me.DratefenGroupBoxAllarme2.Controls.Add(Me.ComboBoxComandoIN2)
        Me.DratefenGroupBoxAllarme2.Controls.Add(Me.Label126)
        Me.DratefenGroupBoxAllarme2.Controls.Add(Me.Label127)
        Me.DratefenGroupBoxAllarme2.Controls.Add(Me.Label128)
        Me.DratefenGroupBoxAllarme2.Controls.Add(Me.CheckBoxEseguiAzioneIN2)
        Me.DratefenGroupBoxAllarme2.Controls.Add(Me.CheckBoxInviaSMSIN2)
        Me.DratefenGroupBoxAllarme2.Controls.Add(Me.LabelTestoSMS2)
        Me.DratefenGroupBoxAllarme2.Controls.Add(Me.Label134)
        Me.DratefenGroupBoxAllarme2.Controls.Add(Me.TextBoxAlarmTextIN2)
        Me.DratefenGroupBoxAllarme2.Controls.Add(Me.ComboBoxAlarmIN2Type)
        Me.DratefenGroupBoxAllarme2.Controls.Add(Me.NumericUpDownDelayIN2)
        Me.DratefenGroupBoxAllarme2.Controls.Add(Me.Label259)
        Me.DratefenGroupBoxAllarme2.Controls.Add(Me.Label260)
        Me.DratefenGroupBoxAllarme2.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxAllarme2, "DratefenGroupBoxAllarme2")
        Me.DratefenGroupBoxAllarme2.Name = "DratefenGroupBoxAllarme2"
        Me.DratefenGroupBoxAllarme2.TabStop = False
        resources.ApplyResources(Me.LabelSecondiIN2, "LabelSecondiIN2")
        Me.LabelSecondiIN2.ForeColor = System.Drawing.Color.White
        Me.LabelSecondiIN2.Name = "LabelSecondiIN2"
        resources.ApplyResources(Me.LabelComandoDaEseguire2, "LabelComandoDaEseguire2")
        Me.LabelComandoDaEseguire2.ForeColor = System.Drawing.Color.White
        Me.LabelComandoDaEseguire2.Name = "LabelComandoDaEseguire2"
        Me.TextBoxSecondiIN2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBoxSecondiIN2, "TextBoxSecondiIN2")
        Me.TextBoxSecondiIN2.Name = "TextBoxSecondiIN2"
        Me.TextBoxSecondiIN2.ReadOnly = True
        Me.ComboBoxComandoIN2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxComandoIN2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxComandoIN2, "ComboBoxComandoIN2")
        Me.ComboBoxComandoIN2.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxComandoIN2.FormattingEnabled = True
        Me.ComboBoxComandoIN2.Items.AddRange(New Object() {resources.GetString("ComboBoxComandoIN2.Items"), resources.GetString("ComboBoxComandoIN2.Items1"), resources.GetString("ComboBoxComandoIN2.Items2"), resources.GetString("ComboBoxComandoIN2.Items3"), resources.GetString("ComboBoxComandoIN2.Items4"), resources.GetString("ComboBoxComandoIN2.Items5"), resources.GetString("ComboBoxComandoIN2.Items6"), resources.GetString("ComboBoxComandoIN2.Items7"), resources.GetString("ComboBoxComandoIN2.Items8"), resources.GetString("ComboBoxComandoIN2.Items9"), resources.GetString("ComboBoxComandoIN2.Items10"), resources.GetString("ComboBoxComandoIN2.Items11"), resources.GetString("ComboBoxComandoIN2.Items12"), resources.GetString("ComboBoxComandoIN2.Items13"), resources.GetString("ComboBoxComandoIN2.Items14"), resources.GetString("ComboBoxComandoIN2.Items15"), resources.GetString("ComboBoxComandoIN2.Items16"), resources.GetString("ComboBoxComandoIN2.Items17"), resources.GetString("ComboBoxComandoIN2.Items18"), resources.GetString("ComboBoxComandoIN2.Items19"), resources.GetString("ComboBoxComandoIN2.Items20"), resources.GetString("ComboBoxComandoIN2.Items21"), resources.GetString("ComboBoxComandoIN2.Items22"), resources.GetString("ComboBoxComandoIN2.Items23"), resources.GetString("ComboBoxComandoIN2.Items24"), resources.GetString("ComboBoxComandoIN2.Items25"), resources.GetString("ComboBoxComandoIN2.Items26"), resources.GetString("ComboBoxComandoIN2.Items27"), resources.GetString("ComboBoxComandoIN2.Items28"), resources.GetString("ComboBoxComandoIN2.Items29"), resources.GetString("ComboBoxComandoIN2.Items30"), resources.GetString("ComboBoxComandoIN2.Items31"), resources.GetString("ComboBoxComandoIN2.Items32"), resources.GetString("ComboBoxComandoIN2.Items33"), resources.GetString("ComboBoxComandoIN2.Items34"), resources.GetString("ComboBoxComandoIN2.Items35"), resources.GetString("ComboBoxComandoIN2.Items36"), resources.GetString("ComboBoxComandoIN2.Items37"), resources.GetString("ComboBoxComandoIN2.Items38")})
        Me.ComboBoxComandoIN2.Name = "ComboBoxComandoIN2"
        resources.ApplyResources(Me.Label126, "Label126")
        Me.Label126.ForeColor = System.Drawing.Color.White
        Me.Label126.Name = "Label126"
        resources.ApplyResources(Me.Label127, "Label127")
        Me.Label127.ForeColor = System.Drawing.Color.White
        Me.Label127.Name = "Label127"
        resources.ApplyResources(Me.Label128, "Label128")
        Me.Label128.ForeColor = System.Drawing.Color.White
        Me.Label128.Name = "Label128"
        resources.ApplyResources(Me.CheckBoxEseguiAzioneIN2, "CheckBoxEseguiAzioneIN2")
        Me.CheckBoxEseguiAzioneIN2.Name = "CheckBoxEseguiAzioneIN2"
        Me.CheckBoxEseguiAzioneIN2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxInviaSMSIN2, "CheckBoxInviaSMSIN2")
        Me.CheckBoxInviaSMSIN2.Name = "CheckBoxInviaSMSIN2"
        Me.CheckBoxInviaSMSIN2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.LabelTestoSMS2, "LabelTestoSMS2")
        Me.LabelTestoSMS2.ForeColor = System.Drawing.Color.White
        Me.LabelTestoSMS2.Name = "LabelTestoSMS2"
        resources.ApplyResources(Me.Label134, "Label134")
        Me.Label134.ForeColor = System.Drawing.Color.White
        Me.Label134.Name = "Label134"
        resources.ApplyResources(Me.TextBoxAlarmTextIN2, "TextBoxAlarmTextIN2")
        Me.TextBoxAlarmTextIN2.Name = "TextBoxAlarmTextIN2"
        Me.ComboBoxAlarmIN2Type.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAlarmIN2Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAlarmIN2Type, "ComboBoxAlarmIN2Type")
        Me.ComboBoxAlarmIN2Type.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAlarmIN2Type.FormattingEnabled = True
        Me.ComboBoxAlarmIN2Type.Items.AddRange(New Object() {resources.GetString("ComboBoxAlarmIN2Type.Items"), resources.GetString("ComboBoxAlarmIN2Type.Items1")})
        Me.ComboBoxAlarmIN2Type.Name = "ComboBoxAlarmIN2Type"
        Me.NumericUpDownDelayIN2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownDelayIN2, "NumericUpDownDelayIN2")
        Me.NumericUpDownDelayIN2.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownDelayIN2.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownDelayIN2.Name = "NumericUpDownDelayIN2"
        resources.ApplyResources(Me.Label259, "Label259")
        Me.Label259.ForeColor = System.Drawing.Color.White
        Me.Label259.Name = "Label259"
        resources.ApplyResources(Me.Label260, "Label260")
        Me.Label260.ForeColor = System.Drawing.Color.White
        Me.Label260.Name = "Label260"
        resources.ApplyResources(Me.Label261, "Label261")
        Me.Label261.ForeColor = System.Drawing.Color.White
        Me.Label261.Name = "Label261"
        resources.ApplyResources(Me.TabPage200, "TabPage200")
        Me.TabPage200.Controls.Add(Me.Label262)
        Me.TabPage200.Controls.Add(Me.ComboBoxAlarmEnableIN3)
        Me.TabPage200.Controls.Add(Me.DratefenGroupBoxAllarme3)
        Me.TabPage200.Controls.Add(Me.Label484)
        Me.TabPage200.Name = "TabPage200"
        Me.TabPage200.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label262, "Label262")
        Me.Label262.ForeColor = System.Drawing.Color.White
        Me.Label262.Name = "Label262"
        Me.ComboBoxAlarmEnableIN3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAlarmEnableIN3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAlarmEnableIN3, "ComboBoxAlarmEnableIN3")
        Me.ComboBoxAlarmEnableIN3.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAlarmEnableIN3.FormattingEnabled = True
        Me.ComboBoxAlarmEnableIN3.Items.AddRange(New Object() {resources.GetString("ComboBoxAlarmEnableIN3.Items"), resources.GetString("ComboBoxAlarmEnableIN3.Items1")})
        Me.ComboBoxAlarmEnableIN3.Name = "ComboBoxAlarmEnableIN3"
        Me.DratefenGroupBoxAllarme3.Controls.Add(Me.LabelSecondiIN3)
        Me.DratefenGroupBoxAllarme3.Controls.Add(Me.LabelComandoDaEseguire3)
        Me.DratefenGroupBoxAllarme3.Controls.Add(Me.TextBoxSecondiIN3)
        Me.DratefenGroupBoxAllarme3.Controls.Add(Me.ComboBoxComandoIN3)
        Me.DratefenGroupBoxAllarme3.Controls.Add(Me.Label477)
        Me.DratefenGroupBoxAllarme3.Controls.Add(Me.Label478)
        Me.DratefenGroupBoxAllarme3.Controls.Add(Me.Label479)
        Me.DratefenGroupBoxAllarme3.Controls.Add(Me.CheckBoxEseguiAzioneIN3)
        Me.DratefenGroupBoxAllarme3.Controls.Add(Me.CheckBoxInviaSMSIN3)
        Me.DratefenGroupBoxAllarme3.Controls.Add(Me.LabelTestoSMS3)
        Me.DratefenGroupBoxAllarme3.Controls.Add(Me.Label481)
        Me.DratefenGroupBoxAllarme3.Controls.Add(Me.TextBoxAlarmTextIN3)
        Me.DratefenGroupBoxAllarme3.Controls.Add(Me.ComboBoxAlarmIN3Type)
        Me.DratefenGroupBoxAllarme3.Controls.Add(Me.NumericUpDownDelayIN3)
        Me.DratefenGroupBoxAllarme3.Controls.Add(Me.Label482)
        Me.DratefenGroupBoxAllarme3.Controls.Add(Me.Label483)
        Me.DratefenGroupBoxAllarme3.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxAllarme3, "DratefenGroupBoxAllarme3")
        Me.DratefenGroupBoxAllarme3.Name = "DratefenGroupBoxAllarme3"
        Me.DratefenGroupBoxAllarme3.TabStop = False
        resources.ApplyResources(Me.LabelSecondiIN3, "LabelSecondiIN3")
        Me.LabelSecondiIN3.ForeColor = System.Drawing.Color.White
        Me.LabelSecondiIN3.Name = "LabelSecondiIN3"
        resources.ApplyResources(Me.LabelComandoDaEseguire3, "LabelComandoDaEseguire3")
        Me.LabelComandoDaEseguire3.ForeColor = System.Drawing.Color.White
        Me.LabelComandoDaEseguire3.Name = "LabelComandoDaEseguire3"
        Me.TextBoxSecondiIN3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBoxSecondiIN3, "TextBoxSecondiIN3")
        Me.TextBoxSecondiIN3.Name = "TextBoxSecondiIN3"
        Me.TextBoxSecondiIN3.ReadOnly = True
        Me.ComboBoxComandoIN3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxComandoIN3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxComandoIN3, "ComboBoxComandoIN3")
        Me.ComboBoxComandoIN3.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxComandoIN3.FormattingEnabled = True
        Me.ComboBoxComandoIN3.Items.AddRange(New Object() {resources.GetString("ComboBoxComandoIN3.Items"), resources.GetString("ComboBoxComandoIN3.Items1"), resources.GetString("ComboBoxComandoIN3.Items2"), resources.GetString("ComboBoxComandoIN3.Items3"), resources.GetString("ComboBoxComandoIN3.Items4"), resources.GetString("ComboBoxComandoIN3.Items5"), resources.GetString("ComboBoxComandoIN3.Items6"), resources.GetString("ComboBoxComandoIN3.Items7"), resources.GetString("ComboBoxComandoIN3.Items8"), resources.GetString("ComboBoxComandoIN3.Items9"), resources.GetString("ComboBoxComandoIN3.Items10"), resources.GetString("ComboBoxComandoIN3.Items11"), resources.GetString("ComboBoxComandoIN3.Items12"), resources.GetString("ComboBoxComandoIN3.Items13"), resources.GetString("ComboBoxComandoIN3.Items14"), resources.GetString("ComboBoxComandoIN3.Items15"), resources.GetString("ComboBoxComandoIN3.Items16"), resources.GetString("ComboBoxComandoIN3.Items17"), resources.GetString("ComboBoxComandoIN3.Items18"), resources.GetString("ComboBoxComandoIN3.Items19"), resources.GetString("ComboBoxComandoIN3.Items20"), resources.GetString("ComboBoxComandoIN3.Items21"), resources.GetString("ComboBoxComandoIN3.Items22"), resources.GetString("ComboBoxComandoIN3.Items23"), resources.GetString("ComboBoxComandoIN3.Items24"), resources.GetString("ComboBoxComandoIN3.Items25"), resources.GetString("ComboBoxComandoIN3.Items26"), resources.GetString("ComboBoxComandoIN3.Items27"), resources.GetString("ComboBoxComandoIN3.Items28"), resources.GetString("ComboBoxComandoIN3.Items29"), resources.GetString("ComboBoxComandoIN3.Items30"), resources.GetString("ComboBoxComandoIN3.Items31"), resources.GetString("ComboBoxComandoIN3.Items32"), resources.GetString("ComboBoxComandoIN3.Items33"), resources.GetString("ComboBoxComandoIN3.Items34"), resources.GetString("ComboBoxComandoIN3.Items35"), resources.GetString("ComboBoxComandoIN3.Items36"), resources.GetString("ComboBoxComandoIN3.Items37"), resources.GetString("ComboBoxComandoIN3.Items38")})
        Me.ComboBoxComandoIN3.Name = "ComboBoxComandoIN3"
        resources.ApplyResources(Me.Label477, "Label477")
        Me.Label477.ForeColor = System.Drawing.Color.White
        Me.Label477.Name = "Label477"
        resources.ApplyResources(Me.Label478, "Label478")
        Me.Label478.ForeColor = System.Drawing.Color.White
        Me.Label478.Name = "Label478"
        resources.ApplyResources(Me.Label479, "Label479")
        Me.Label479.ForeColor = System.Drawing.Color.White
        Me.Label479.Name = "Label479"
        resources.ApplyResources(Me.CheckBoxEseguiAzioneIN3, "CheckBoxEseguiAzioneIN3")
        Me.CheckBoxEseguiAzioneIN3.Name = "CheckBoxEseguiAzioneIN3"
        Me.CheckBoxEseguiAzioneIN3.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxInviaSMSIN3, "CheckBoxInviaSMSIN3")
        Me.CheckBoxInviaSMSIN3.Name = "CheckBoxInviaSMSIN3"
        Me.CheckBoxInviaSMSIN3.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.LabelTestoSMS3, "LabelTestoSMS3")
        Me.LabelTestoSMS3.ForeColor = System.Drawing.Color.White
        Me.LabelTestoSMS3.Name = "LabelTestoSMS3"
        resources.ApplyResources(Me.Label481, "Label481")
        Me.Label481.ForeColor = System.Drawing.Color.White
        Me.Label481.Name = "Label481"
        resources.ApplyResources(Me.TextBoxAlarmTextIN3, "TextBoxAlarmTextIN3")
        Me.TextBoxAlarmTextIN3.Name = "TextBoxAlarmTextIN3"
        Me.ComboBoxAlarmIN3Type.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAlarmIN3Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAlarmIN3Type, "ComboBoxAlarmIN3Type")
        Me.ComboBoxAlarmIN3Type.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAlarmIN3Type.FormattingEnabled = True
        Me.ComboBoxAlarmIN3Type.Items.AddRange(New Object() {resources.GetString("ComboBoxAlarmIN3Type.Items"), resources.GetString("ComboBoxAlarmIN3Type.Items1")})
        Me.ComboBoxAlarmIN3Type.Name = "ComboBoxAlarmIN3Type"
        Me.NumericUpDownDelayIN3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownDelayIN3, "NumericUpDownDelayIN3")
        Me.NumericUpDownDelayIN3.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownDelayIN3.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownDelayIN3.Name = "NumericUpDownDelayIN3"
        resources.ApplyResources(Me.Label482, "Label482")
        Me.Label482.ForeColor = System.Drawing.Color.White
        Me.Label482.Name = "Label482"
        resources.ApplyResources(Me.Label483, "Label483")
        Me.Label483.ForeColor = System.Drawing.Color.White
        Me.Label483.Name = "Label483"
        resources.ApplyResources(Me.Label484, "Label484")
        Me.Label484.ForeColor = System.Drawing.Color.White
        Me.Label484.Name = "Label484"
        resources.ApplyResources(Me.TabPage210, "TabPage210")
        Me.TabPage210.Controls.Add(Me.Label265)
        Me.TabPage210.Controls.Add(Me.ComboBoxAlarmEnableIN4)
        Me.TabPage210.Controls.Add(Me.DratefenGroupBoxAllarme4)
        Me.TabPage210.Controls.Add(Me.Label488)
        Me.TabPage210.Name = "TabPage210"
        Me.TabPage210.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label265, "Label265")
        Me.Label265.ForeColor = System.Drawing.Color.White
        Me.Label265.Name = "Label265"
        Me.ComboBoxAlarmEnableIN4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAlarmEnableIN4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAlarmEnableIN4, "ComboBoxAlarmEnableIN4")
        Me.ComboBoxAlarmEnableIN4.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAlarmEnableIN4.FormattingEnabled = True
        Me.ComboBoxAlarmEnableIN4.Items.AddRange(New Object() {resources.GetString("ComboBoxAlarmEnableIN4.Items"), resources.GetString("ComboBoxAlarmEnableIN4.Items1")})
        Me.ComboBoxAlarmEnableIN4.Name = "ComboBoxAlarmEnableIN4"
        Me.DratefenGroupBoxAllarme4.Controls.Add(Me.LabelSecondiIN4)
        Me.DratefenGroupBoxAllarme4.Controls.Add(Me.LabelComandoDaEseguire4)
        Me.DratefenGroupBoxAllarme4.Controls.Add(Me.TextBoxSecondiIN4)
        Me.DratefenGroupBoxAllarme4.Controls.Add(Me.ComboBoxComandoIN4)
        Me.DratefenGroupBoxAllarme4.Controls.Add(Me.Label269)
        Me.DratefenGroupBoxAllarme4.Controls.Add(Me.Label270)
        Me.DratefenGroupBoxAllarme4.Controls.Add(Me.Label271)
        Me.DratefenGroupBoxAllarme4.Controls.Add(Me.CheckBoxEseguiAzioneIN4)
        Me.DratefenGroupBoxAllarme4.Controls.Add(Me.CheckBoxInviaSMSIN4)
        Me.DratefenGroupBoxAllarme4.Controls.Add(Me.LabelTestoSMS4)
        Me.DratefenGroupBoxAllarme4.Controls.Add(Me.Label485)
        Me.DratefenGroupBoxAllarme4.Controls.Add(Me.TextBoxAlarmTextIN4)
        Me.DratefenGroupBoxAllarme4.Controls.Add(Me.ComboBoxAlarmIN4Type)
        Me.DratefenGroupBoxAllarme4.Controls.Add(Me.NumericUpDownDelayIN4)
        Me.DratefenGroupBoxAllarme4.Controls.Add(Me.Label486)
        Me.DratefenGroupBoxAllarme4.Controls.Add(Me.Label487)
    End Sub

End Class
