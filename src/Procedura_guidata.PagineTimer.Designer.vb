Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        Me.ComboBoxComandoTimer1.Items.AddRange(New Object() {resources.GetString("ComboBoxComandoTimer1.Items"), resources.GetString("ComboBoxComandoTimer1.Items1"), resources.GetString("ComboBoxComandoTimer1.Items2"), resources.GetString("ComboBoxComandoTimer1.Items3"), resources.GetString("ComboBoxComandoTimer1.Items4"), resources.GetString("ComboBoxComandoTimer1.Items5"), resources.GetString("ComboBoxComandoTimer1.Items6"), resources.GetString("ComboBoxComandoTimer1.Items7"), resources.GetString("ComboBoxComandoTimer1.Items8"), resources.GetString("ComboBoxComandoTimer1.Items9"), resources.GetString("ComboBoxComandoTimer1.Items10"), resources.GetString("ComboBoxComandoTimer1.Items11"), resources.GetString("ComboBoxComandoTimer1.Items12"), resources.GetString("ComboBoxComandoTimer1.Items13"), resources.GetString("ComboBoxComandoTimer1.Items14"), resources.GetString("ComboBoxComandoTimer1.Items15"), resources.GetString("ComboBoxComandoTimer1.Items16"), resources.GetString("ComboBoxComandoTimer1.Items17"), resources.GetString("ComboBoxComandoTimer1.Items18"), resources.GetString("ComboBoxComandoTimer1.Items19"), resources.GetString("ComboBoxComandoTimer1.Items20"), resources.GetString("ComboBoxComandoTimer1.Items21"), resources.GetString("ComboBoxComandoTimer1.Items22"), resources.GetString("ComboBoxComandoTimer1.Items23"), resources.GetString("ComboBoxComandoTimer1.Items24"), resources.GetString("ComboBoxComandoTimer1.Items25"), resources.GetString("ComboBoxComandoTimer1.Items26"), resources.GetString("ComboBoxComandoTimer1.Items27"), resources.GetString("ComboBoxComandoTimer1.Items28"), resources.GetString("ComboBoxComandoTimer1.Items29"), resources.GetString("ComboBoxComandoTimer1.Items30"), resources.GetString("ComboBoxComandoTimer1.Items31"), resources.GetString("ComboBoxComandoTimer1.Items32"), resources.GetString("ComboBoxComandoTimer1.Items33"), resources.GetString("ComboBoxComandoTimer1.Items34"), resources.GetString("ComboBoxComandoTimer1.Items35"), resources.GetString("ComboBoxComandoTimer1.Items36"), resources.GetString("ComboBoxComandoTimer1.Items37"), resources.GetString("ComboBoxComandoTimer1.Items38")})
        Me.ComboBoxComandoTimer1.Name = "ComboBoxComandoTimer1"
        resources.ApplyResources(Me.LabelSecondiTimer1, "LabelSecondiTimer1")
        Me.LabelSecondiTimer1.ForeColor = System.Drawing.Color.White
        Me.LabelSecondiTimer1.Name = "LabelSecondiTimer1"
        Me.DratefenGroupBoxTimerMinuti1.Controls.Add(Me.NumericUpDownTimerMinuti1)
        Me.DratefenGroupBoxTimerMinuti1.Controls.Add(Me.Label390)
        Me.DratefenGroupBoxTimerMinuti1.Controls.Add(Me.Label393)
        Me.DratefenGroupBoxTimerMinuti1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxTimerMinuti1, "DratefenGroupBoxTimerMinuti1")
        Me.DratefenGroupBoxTimerMinuti1.Name = "DratefenGroupBoxTimerMinuti1"
        Me.DratefenGroupBoxTimerMinuti1.TabStop = False
        Me.NumericUpDownTimerMinuti1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownTimerMinuti1.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.NumericUpDownTimerMinuti1, "NumericUpDownTimerMinuti1")
        Me.NumericUpDownTimerMinuti1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDownTimerMinuti1.Name = "NumericUpDownTimerMinuti1"
        Me.NumericUpDownTimerMinuti1.Value = New Decimal(New Integer() {60, 0, 0, 0})
        resources.ApplyResources(Me.Label390, "Label390")
        Me.Label390.ForeColor = System.Drawing.Color.White
        Me.Label390.Name = "Label390"
        resources.ApplyResources(Me.Label393, "Label393")
        Me.Label393.ForeColor = System.Drawing.Color.White
        Me.Label393.Name = "Label393"
        Me.DratefenGroupBoxTimerMensile1.Controls.Add(Me.NumericUpDownMinutiTimerMensile1)
        Me.DratefenGroupBoxTimerMensile1.Controls.Add(Me.NumericUpDownOreTimerMensile1)
        Me.DratefenGroupBoxTimerMensile1.Controls.Add(Me.Label351)
        Me.DratefenGroupBoxTimerMensile1.Controls.Add(Me.Label352)
        Me.DratefenGroupBoxTimerMensile1.Controls.Add(Me.NumericUpDownGiornoTimerMensile1)
        Me.DratefenGroupBoxTimerMensile1.Controls.Add(Me.Label391)
        Me.DratefenGroupBoxTimerMensile1.Controls.Add(Me.Label392)
        Me.DratefenGroupBoxTimerMensile1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxTimerMensile1, "DratefenGroupBoxTimerMensile1")
        Me.DratefenGroupBoxTimerMensile1.Name = "DratefenGroupBoxTimerMensile1"
        Me.DratefenGroupBoxTimerMensile1.TabStop = False
        Me.NumericUpDownMinutiTimerMensile1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownMinutiTimerMensile1, "NumericUpDownMinutiTimerMensile1")
        Me.NumericUpDownMinutiTimerMensile1.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownMinutiTimerMensile1.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDownMinutiTimerMensile1.Name = "NumericUpDownMinutiTimerMensile1"
        Me.NumericUpDownOreTimerMensile1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownOreTimerMensile1, "NumericUpDownOreTimerMensile1")
        Me.NumericUpDownOreTimerMensile1.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownOreTimerMensile1.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.NumericUpDownOreTimerMensile1.Name = "NumericUpDownOreTimerMensile1"
        Me.NumericUpDownOreTimerMensile1.Value = New Decimal(New Integer() {12, 0, 0, 0})
        resources.ApplyResources(Me.Label351, "Label351")
        Me.Label351.ForeColor = System.Drawing.Color.White
        Me.Label351.Name = "Label351"
        resources.ApplyResources(Me.Label352, "Label352")
        Me.Label352.ForeColor = System.Drawing.Color.White
        Me.Label352.Name = "Label352"
        Me.NumericUpDownGiornoTimerMensile1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownGiornoTimerMensile1, "NumericUpDownGiornoTimerMensile1")
        Me.NumericUpDownGiornoTimerMensile1.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownGiornoTimerMensile1.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.NumericUpDownGiornoTimerMensile1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownGiornoTimerMensile1.Name = "NumericUpDownGiornoTimerMensile1"
        Me.NumericUpDownGiornoTimerMensile1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.Label391, "Label391")
        Me.Label391.ForeColor = System.Drawing.Color.White
        Me.Label391.Name = "Label391"
        resources.ApplyResources(Me.Label392, "Label392")
        Me.Label392.ForeColor = System.Drawing.Color.White
        Me.Label392.Name = "Label392"
        Me.DratefenGroupBoxTimerSettimanale1.Controls.Add(Me.NumericUpDownMinutiTimerSettimanale1)
        Me.DratefenGroupBoxTimerSettimanale1.Controls.Add(Me.NumericUpDownOreTimerSettimanale1)
        Me.DratefenGroupBoxTimerSettimanale1.Controls.Add(Me.Label387)
        Me.DratefenGroupBoxTimerSettimanale1.Controls.Add(Me.Label388)
        Me.DratefenGroupBoxTimerSettimanale1.Controls.Add(Me.CheckBoxLunTimer1)
        Me.DratefenGroupBoxTimerSettimanale1.Controls.Add(Me.CheckBoxDomTimer1)
        Me.DratefenGroupBoxTimerSettimanale1.Controls.Add(Me.Label370)
        Me.DratefenGroupBoxTimerSettimanale1.Controls.Add(Me.CheckBoxSabTimer1)
        Me.DratefenGroupBoxTimerSettimanale1.Controls.Add(Me.Label371)
        Me.DratefenGroupBoxTimerSettimanale1.Controls.Add(Me.CheckBoxVenTimer1)
        Me.DratefenGroupBoxTimerSettimanale1.Controls.Add(Me.Label373)
        Me.DratefenGroupBoxTimerSettimanale1.Controls.Add(Me.CheckBoxGioTimer1)
        Me.DratefenGroupBoxTimerSettimanale1.Controls.Add(Me.Label381)
        Me.DratefenGroupBoxTimerSettimanale1.Controls.Add(Me.CheckBoxMerTimer1)
        Me.DratefenGroupBoxTimerSettimanale1.Controls.Add(Me.Label379)
        Me.DratefenGroupBoxTimerSettimanale1.Controls.Add(Me.CheckBoxMarTimer1)
        Me.DratefenGroupBoxTimerSettimanale1.Controls.Add(Me.Label378)
        Me.DratefenGroupBoxTimerSettimanale1.Controls.Add(Me.Label377)
        Me.DratefenGroupBoxTimerSettimanale1.Controls.Add(Me.Label350)
        Me.DratefenGroupBoxTimerSettimanale1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxTimerSettimanale1, "DratefenGroupBoxTimerSettimanale1")
        Me.DratefenGroupBoxTimerSettimanale1.Name = "DratefenGroupBoxTimerSettimanale1"
        Me.DratefenGroupBoxTimerSettimanale1.TabStop = False
        Me.NumericUpDownMinutiTimerSettimanale1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownMinutiTimerSettimanale1, "NumericUpDownMinutiTimerSettimanale1")
        Me.NumericUpDownMinutiTimerSettimanale1.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownMinutiTimerSettimanale1.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDownMinutiTimerSettimanale1.Name = "NumericUpDownMinutiTimerSettimanale1"
        Me.NumericUpDownOreTimerSettimanale1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownOreTimerSettimanale1, "NumericUpDownOreTimerSettimanale1")
        Me.NumericUpDownOreTimerSettimanale1.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownOreTimerSettimanale1.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.NumericUpDownOreTimerSettimanale1.Name = "NumericUpDownOreTimerSettimanale1"
        Me.NumericUpDownOreTimerSettimanale1.Value = New Decimal(New Integer() {12, 0, 0, 0})
        resources.ApplyResources(Me.Label387, "Label387")
        Me.Label387.ForeColor = System.Drawing.Color.White
        Me.Label387.Name = "Label387"
        resources.ApplyResources(Me.Label388, "Label388")
        Me.Label388.ForeColor = System.Drawing.Color.White
        Me.Label388.Name = "Label388"
        resources.ApplyResources(Me.CheckBoxLunTimer1, "CheckBoxLunTimer1")
        Me.CheckBoxLunTimer1.Name = "CheckBoxLunTimer1"
        Me.CheckBoxLunTimer1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxDomTimer1, "CheckBoxDomTimer1")
        Me.CheckBoxDomTimer1.Name = "CheckBoxDomTimer1"
        Me.CheckBoxDomTimer1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label370, "Label370")
        Me.Label370.ForeColor = System.Drawing.Color.White
        Me.Label370.Name = "Label370"
        resources.ApplyResources(Me.CheckBoxSabTimer1, "CheckBoxSabTimer1")
        Me.CheckBoxSabTimer1.Name = "CheckBoxSabTimer1"
        Me.CheckBoxSabTimer1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label371, "Label371")
        Me.Label371.ForeColor = System.Drawing.Color.White
        Me.Label371.Name = "Label371"
        resources.ApplyResources(Me.CheckBoxVenTimer1, "CheckBoxVenTimer1")
        Me.CheckBoxVenTimer1.Name = "CheckBoxVenTimer1"
        Me.CheckBoxVenTimer1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label373, "Label373")
        Me.Label373.ForeColor = System.Drawing.Color.White
        Me.Label373.Name = "Label373"
        resources.ApplyResources(Me.CheckBoxGioTimer1, "CheckBoxGioTimer1")
        Me.CheckBoxGioTimer1.Name = "CheckBoxGioTimer1"
        Me.CheckBoxGioTimer1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label381, "Label381")
        Me.Label381.ForeColor = System.Drawing.Color.White
        Me.Label381.Name = "Label381"
        resources.ApplyResources(Me.CheckBoxMerTimer1, "CheckBoxMerTimer1")
        Me.CheckBoxMerTimer1.Name = "CheckBoxMerTimer1"
        Me.CheckBoxMerTimer1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label379, "Label379")
        Me.Label379.ForeColor = System.Drawing.Color.White
        Me.Label379.Name = "Label379"
        resources.ApplyResources(Me.CheckBoxMarTimer1, "CheckBoxMarTimer1")
        Me.CheckBoxMarTimer1.Name = "CheckBoxMarTimer1"
        Me.CheckBoxMarTimer1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label378, "Label378")
        Me.Label378.ForeColor = System.Drawing.Color.White
        Me.Label378.Name = "Label378"
        resources.ApplyResources(Me.Label377, "Label377")
        Me.Label377.ForeColor = System.Drawing.Color.White
        Me.Label377.Name = "Label377"
        resources.ApplyResources(Me.Label350, "Label350")
        Me.Label350.ForeColor = System.Drawing.Color.White
        Me.Label350.Name = "Label350"
        resources.ApplyResources(Me.Label367, "Label367")
        Me.Label367.ForeColor = System.Drawing.Color.White
        Me.Label367.Name = "Label367"
        resources.ApplyResources(Me.Label366, "Label366")
        Me.Label366.ForeColor = System.Drawing.Color.White
        Me.Label366.Name = "Label366"
        resources.ApplyResources(Me.TabPage34, "TabPage34")
        Me.TabPage34.Controls.Add(Me.ComboBoxAbilitaTimer2)
        Me.TabPage34.Controls.Add(Me.DratefenGroupBoxCfgTimer2)
        Me.TabPage34.Controls.Add(Me.DratefenGroupBoxTimerMinuti2)
        Me.TabPage34.Controls.Add(Me.DratefenGroupBoxTimerMensile2)
        Me.TabPage34.Controls.Add(Me.DratefenGroupBoxTimerSettimanale2)
        Me.TabPage34.Controls.Add(Me.Label409)
        Me.TabPage34.Controls.Add(Me.Label410)
        Me.TabPage34.Name = "TabPage34"
        Me.TabPage34.UseVisualStyleBackColor = True
        Me.ComboBoxAbilitaTimer2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAbilitaTimer2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAbilitaTimer2, "ComboBoxAbilitaTimer2")
        Me.ComboBoxAbilitaTimer2.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAbilitaTimer2.FormattingEnabled = True
        Me.ComboBoxAbilitaTimer2.Items.AddRange(New Object() {resources.GetString("ComboBoxAbilitaTimer2.Items"), resources.GetString("ComboBoxAbilitaTimer2.Items1")})
        Me.ComboBoxAbilitaTimer2.Name = "ComboBoxAbilitaTimer2"
        Me.DratefenGroupBoxCfgTimer2.Controls.Add(Me.ComboBoxTipoTimer2)
        Me.DratefenGroupBoxCfgTimer2.Controls.Add(Me.Label353)
        Me.DratefenGroupBoxCfgTimer2.Controls.Add(Me.Label354)
        Me.DratefenGroupBoxCfgTimer2.Controls.Add(Me.TextBoxSecondiTimer2)
        Me.DratefenGroupBoxCfgTimer2.Controls.Add(Me.ComboBoxComandoTimer2)
        Me.DratefenGroupBoxCfgTimer2.Controls.Add(Me.LabelSeconditimer2)
        Me.DratefenGroupBoxCfgTimer2.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxCfgTimer2, "DratefenGroupBoxCfgTimer2")
        Me.DratefenGroupBoxCfgTimer2.Name = "DratefenGroupBoxCfgTimer2"
        Me.DratefenGroupBoxCfgTimer2.TabStop = False
        Me.ComboBoxTipoTimer2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxTipoTimer2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxTipoTimer2, "ComboBoxTipoTimer2")
        Me.ComboBoxTipoTimer2.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxTipoTimer2.FormattingEnabled = True
        Me.ComboBoxTipoTimer2.Items.AddRange(New Object() {resources.GetString("ComboBoxTipoTimer2.Items"), resources.GetString("ComboBoxTipoTimer2.Items1"), resources.GetString("ComboBoxTipoTimer2.Items2")})
        Me.ComboBoxTipoTimer2.Name = "ComboBoxTipoTimer2"
        resources.ApplyResources(Me.Label353, "Label353")
        Me.Label353.ForeColor = System.Drawing.Color.White
        Me.Label353.Name = "Label353"
        resources.ApplyResources(Me.Label354, "Label354")
        Me.Label354.ForeColor = System.Drawing.Color.White
        Me.Label354.Name = "Label354"
        Me.TextBoxSecondiTimer2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBoxSecondiTimer2, "TextBoxSecondiTimer2")
        Me.TextBoxSecondiTimer2.Name = "TextBoxSecondiTimer2"
        Me.TextBoxSecondiTimer2.ReadOnly = True
        Me.ComboBoxComandoTimer2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxComandoTimer2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxComandoTimer2, "ComboBoxComandoTimer2")
        Me.ComboBoxComandoTimer2.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxComandoTimer2.FormattingEnabled = True
        Me.ComboBoxComandoTimer2.Items.AddRange(New Object() {resources.GetString("ComboBoxComandoTimer2.Items"), resources.GetString("ComboBoxComandoTimer2.Items1"), resources.GetString("ComboBoxComandoTimer2.Items2"), resources.GetString("ComboBoxComandoTimer2.Items3"), resources.GetString("ComboBoxComandoTimer2.Items4"), resources.GetString("ComboBoxComandoTimer2.Items5"), resources.GetString("ComboBoxComandoTimer2.Items6"), resources.GetString("ComboBoxComandoTimer2.Items7"), resources.GetString("ComboBoxComandoTimer2.Items8"), resources.GetString("ComboBoxComandoTimer2.Items9"), resources.GetString("ComboBoxComandoTimer2.Items10"), resources.GetString("ComboBoxComandoTimer2.Items11"), resources.GetString("ComboBoxComandoTimer2.Items12"), resources.GetString("ComboBoxComandoTimer2.Items13"), resources.GetString("ComboBoxComandoTimer2.Items14"), resources.GetString("ComboBoxComandoTimer2.Items15"), resources.GetString("ComboBoxComandoTimer2.Items16"), resources.GetString("ComboBoxComandoTimer2.Items17"), resources.GetString("ComboBoxComandoTimer2.Items18"), resources.GetString("ComboBoxComandoTimer2.Items19"), resources.GetString("ComboBoxComandoTimer2.Items20"), resources.GetString("ComboBoxComandoTimer2.Items21"), resources.GetString("ComboBoxComandoTimer2.Items22"), resources.GetString("ComboBoxComandoTimer2.Items23"), resources.GetString("ComboBoxComandoTimer2.Items24"), resources.GetString("ComboBoxComandoTimer2.Items25"), resources.GetString("ComboBoxComandoTimer2.Items26"), resources.GetString("ComboBoxComandoTimer2.Items27"), resources.GetString("ComboBoxComandoTimer2.Items28"), resources.GetString("ComboBoxComandoTimer2.Items29"), resources.GetString("ComboBoxComandoTimer2.Items30"), resources.GetString("ComboBoxComandoTimer2.Items31"), resources.GetString("ComboBoxComandoTimer2.Items32"), resources.GetString("ComboBoxComandoTimer2.Items33"), resources.GetString("ComboBoxComandoTimer2.Items34"), resources.GetString("ComboBoxComandoTimer2.Items35"), resources.GetString("ComboBoxComandoTimer2.Items36"), resources.GetString("ComboBoxComandoTimer2.Items37"), resources.GetString("ComboBoxComandoTimer2.Items38")})
        Me.ComboBoxComandoTimer2.Name = "ComboBoxComandoTimer2"
        resources.ApplyResources(Me.LabelSeconditimer2, "LabelSeconditimer2")
        Me.LabelSeconditimer2.ForeColor = System.Drawing.Color.White
        Me.LabelSeconditimer2.Name = "LabelSeconditimer2"
        Me.DratefenGroupBoxTimerMinuti2.Controls.Add(Me.NumericUpDownTimerMinuti2)
        Me.DratefenGroupBoxTimerMinuti2.Controls.Add(Me.Label386)
        Me.DratefenGroupBoxTimerMinuti2.Controls.Add(Me.Label394)
        Me.DratefenGroupBoxTimerMinuti2.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxTimerMinuti2, "DratefenGroupBoxTimerMinuti2")
        Me.DratefenGroupBoxTimerMinuti2.Name = "DratefenGroupBoxTimerMinuti2"
        Me.DratefenGroupBoxTimerMinuti2.TabStop = False
        Me.NumericUpDownTimerMinuti2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownTimerMinuti2.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.NumericUpDownTimerMinuti2, "NumericUpDownTimerMinuti2")
        Me.NumericUpDownTimerMinuti2.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDownTimerMinuti2.Name = "NumericUpDownTimerMinuti2"
        Me.NumericUpDownTimerMinuti2.Value = New Decimal(New Integer() {60, 0, 0, 0})
        resources.ApplyResources(Me.Label386, "Label386")
        Me.Label386.ForeColor = System.Drawing.Color.White
        Me.Label386.Name = "Label386"
        resources.ApplyResources(Me.Label394, "Label394")
        Me.Label394.ForeColor = System.Drawing.Color.White
        Me.Label394.Name = "Label394"
        Me.DratefenGroupBoxTimerMensile2.Controls.Add(Me.NumericUpDownMinutiTimerMensile2)
        Me.DratefenGroupBoxTimerMensile2.Controls.Add(Me.NumericUpDownOreTimerMensile2)
        Me.DratefenGroupBoxTimerMensile2.Controls.Add(Me.Label395)
        Me.DratefenGroupBoxTimerMensile2.Controls.Add(Me.Label396)
        Me.DratefenGroupBoxTimerMensile2.Controls.Add(Me.NumericUpDownGiornoTimerMensile2)
        Me.DratefenGroupBoxTimerMensile2.Controls.Add(Me.Label397)
        Me.DratefenGroupBoxTimerMensile2.Controls.Add(Me.Label398)
        Me.DratefenGroupBoxTimerMensile2.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxTimerMensile2, "DratefenGroupBoxTimerMensile2")
        Me.DratefenGroupBoxTimerMensile2.Name = "DratefenGroupBoxTimerMensile2"
        Me.DratefenGroupBoxTimerMensile2.TabStop = False
        Me.NumericUpDownMinutiTimerMensile2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownMinutiTimerMensile2, "NumericUpDownMinutiTimerMensile2")
        Me.NumericUpDownMinutiTimerMensile2.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownMinutiTimerMensile2.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDownMinutiTimerMensile2.Name = "NumericUpDownMinutiTimerMensile2"
        Me.NumericUpDownOreTimerMensile2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownOreTimerMensile2, "NumericUpDownOreTimerMensile2")
        Me.NumericUpDownOreTimerMensile2.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownOreTimerMensile2.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.NumericUpDownOreTimerMensile2.Name = "NumericUpDownOreTimerMensile2"
        Me.NumericUpDownOreTimerMensile2.Value = New Decimal(New Integer() {12, 0, 0, 0})
        resources.ApplyResources(Me.Label395, "Label395")
        Me.Label395.ForeColor = System.Drawing.Color.White
        Me.Label395.Name = "Label395"
        resources.ApplyResources(Me.Label396, "Label396")
        Me.Label396.ForeColor = System.Drawing.Color.White
        Me.Label396.Name = "Label396"
        Me.NumericUpDownGiornoTimerMensile2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownGiornoTimerMensile2, "NumericUpDownGiornoTimerMensile2")
        Me.NumericUpDownGiornoTimerMensile2.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownGiornoTimerMensile2.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.NumericUpDownGiornoTimerMensile2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownGiornoTimerMensile2.Name = "NumericUpDownGiornoTimerMensile2"
        Me.NumericUpDownGiornoTimerMensile2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.Label397, "Label397")
        Me.Label397.ForeColor = System.Drawing.Color.White
        Me.Label397.Name = "Label397"
        resources.ApplyResources(Me.Label398, "Label398")
        Me.Label398.ForeColor = System.Drawing.Color.White
        Me.Label398.Name = "Label398"
        Me.DratefenGroupBoxTimerSettimanale2.Controls.Add(Me.NumericUpDownMinutiTimerSettimanale2)
        Me.DratefenGroupBoxTimerSettimanale2.Controls.Add(Me.NumericUpDownOreTimerSettimanale2)
        Me.DratefenGroupBoxTimerSettimanale2.Controls.Add(Me.Label400)
        Me.DratefenGroupBoxTimerSettimanale2.Controls.Add(Me.Label401)
        Me.DratefenGroupBoxTimerSettimanale2.Controls.Add(Me.CheckBoxLunTimer2)
        Me.DratefenGroupBoxTimerSettimanale2.Controls.Add(Me.CheckBoxDomTimer2)
        Me.DratefenGroupBoxTimerSettimanale2.Controls.Add(Me.Label402)
        Me.DratefenGroupBoxTimerSettimanale2.Controls.Add(Me.CheckBoxSabTimer2)
        Me.DratefenGroupBoxTimerSettimanale2.Controls.Add(Me.Label403)
        Me.DratefenGroupBoxTimerSettimanale2.Controls.Add(Me.CheckBoxVenTimer2)
        Me.DratefenGroupBoxTimerSettimanale2.Controls.Add(Me.Label404)
        Me.DratefenGroupBoxTimerSettimanale2.Controls.Add(Me.CheckBoxGioTimer2)
        Me.DratefenGroupBoxTimerSettimanale2.Controls.Add(Me.Label405)
        Me.DratefenGroupBoxTimerSettimanale2.Controls.Add(Me.CheckBoxMerTimer2)
        Me.DratefenGroupBoxTimerSettimanale2.Controls.Add(Me.Label406)
        Me.DratefenGroupBoxTimerSettimanale2.Controls.Add(Me.CheckBoxMarTimer2)
        Me.DratefenGroupBoxTimerSettimanale2.Controls.Add(Me.Label407)
        Me.DratefenGroupBoxTimerSettimanale2.Controls.Add(Me.Label408)
        Me.DratefenGroupBoxTimerSettimanale2.Controls.Add(Me.Label399)
        Me.DratefenGroupBoxTimerSettimanale2.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxTimerSettimanale2, "DratefenGroupBoxTimerSettimanale2")
        Me.DratefenGroupBoxTimerSettimanale2.Name = "DratefenGroupBoxTimerSettimanale2"
        Me.DratefenGroupBoxTimerSettimanale2.TabStop = False
        Me.NumericUpDownMinutiTimerSettimanale2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownMinutiTimerSettimanale2, "NumericUpDownMinutiTimerSettimanale2")
        Me.NumericUpDownMinutiTimerSettimanale2.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownMinutiTimerSettimanale2.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDownMinutiTimerSettimanale2.Name = "NumericUpDownMinutiTimerSettimanale2"
        Me.NumericUpDownOreTimerSettimanale2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownOreTimerSettimanale2, "NumericUpDownOreTimerSettimanale2")
        Me.NumericUpDownOreTimerSettimanale2.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownOreTimerSettimanale2.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.NumericUpDownOreTimerSettimanale2.Name = "NumericUpDownOreTimerSettimanale2"
        Me.NumericUpDownOreTimerSettimanale2.Value = New Decimal(New Integer() {12, 0, 0, 0})
        resources.ApplyResources(Me.Label400, "Label400")
        Me.Label400.ForeColor = System.Drawing.Color.White
        Me.Label400.Name = "Label400"
        resources.ApplyResources(Me.Label401, "Label401")
        Me.Label401.ForeColor = System.Drawing.Color.White
        Me.Label401.Name = "Label401"
        resources.ApplyResources(Me.CheckBoxLunTimer2, "CheckBoxLunTimer2")
        Me.CheckBoxLunTimer2.Name = "CheckBoxLunTimer2"
        Me.CheckBoxLunTimer2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxDomTimer2, "CheckBoxDomTimer2")
        Me.CheckBoxDomTimer2.Name = "CheckBoxDomTimer2"
        Me.CheckBoxDomTimer2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label402, "Label402")
        Me.Label402.ForeColor = System.Drawing.Color.White
        Me.Label402.Name = "Label402"
        resources.ApplyResources(Me.CheckBoxSabTimer2, "CheckBoxSabTimer2")
        Me.CheckBoxSabTimer2.Name = "CheckBoxSabTimer2"
        Me.CheckBoxSabTimer2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label403, "Label403")
        Me.Label403.ForeColor = System.Drawing.Color.White
        Me.Label403.Name = "Label403"
        resources.ApplyResources(Me.CheckBoxVenTimer2, "CheckBoxVenTimer2")
        Me.CheckBoxVenTimer2.Name = "CheckBoxVenTimer2"
        Me.CheckBoxVenTimer2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label404, "Label404")
        Me.Label404.ForeColor = System.Drawing.Color.White
        Me.Label404.Name = "Label404"
        resources.ApplyResources(Me.CheckBoxGioTimer2, "CheckBoxGioTimer2")
        Me.CheckBoxGioTimer2.Name = "CheckBoxGioTimer2"
        Me.CheckBoxGioTimer2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label405, "Label405")
        Me.Label405.ForeColor = System.Drawing.Color.White
        Me.Label405.Name = "Label405"
        resources.ApplyResources(Me.CheckBoxMerTimer2, "CheckBoxMerTimer2")
        Me.CheckBoxMerTimer2.Name = "CheckBoxMerTimer2"
        Me.CheckBoxMerTimer2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label406, "Label406")
        Me.Label406.ForeColor = System.Drawing.Color.White
        Me.Label406.Name = "Label406"
        resources.ApplyResources(Me.CheckBoxMarTimer2, "CheckBoxMarTimer2")
        Me.CheckBoxMarTimer2.Name = "CheckBoxMarTimer2"
        Me.CheckBoxMarTimer2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label407, "Label407")
        Me.Label407.ForeColor = System.Drawing.Color.White
        Me.Label407.Name = "Label407"
        resources.ApplyResources(Me.Label408, "Label408")
        Me.Label408.ForeColor = System.Drawing.Color.White
        Me.Label408.Name = "Label408"
        resources.ApplyResources(Me.Label399, "Label399")
        Me.Label399.ForeColor = System.Drawing.Color.White
        Me.Label399.Name = "Label399"
        resources.ApplyResources(Me.Label409, "Label409")
        Me.Label409.ForeColor = System.Drawing.Color.White
        Me.Label409.Name = "Label409"
        resources.ApplyResources(Me.Label410, "Label410")
        Me.Label410.ForeColor = System.Drawing.Color.White
        Me.Label410.Name = "Label410"
        resources.ApplyResources(Me.TabPage42, "TabPage42")
        Me.TabPage42.Controls.Add(Me.ComboBoxAbilitaTimer3)
        Me.TabPage42.Controls.Add(Me.DratefenGroupBoxCfgTimer3)
        Me.TabPage42.Controls.Add(Me.DratefenGroupBoxTimerMinuti3)
        Me.TabPage42.Controls.Add(Me.DratefenGroupBoxTimerMensile3)
        Me.TabPage42.Controls.Add(Me.DratefenGroupBoxTimerSettimanale3)
        Me.TabPage42.Controls.Add(Me.Label430)
        Me.TabPage42.Controls.Add(Me.Label431)
        Me.TabPage42.Name = "TabPage42"
        Me.TabPage42.UseVisualStyleBackColor = True
        Me.ComboBoxAbilitaTimer3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAbilitaTimer3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAbilitaTimer3, "ComboBoxAbilitaTimer3")
        Me.ComboBoxAbilitaTimer3.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAbilitaTimer3.FormattingEnabled = True
        Me.ComboBoxAbilitaTimer3.Items.AddRange(New Object() {resources.GetString("ComboBoxAbilitaTimer3.Items"), resources.GetString("ComboBoxAbilitaTimer3.Items1")})
        Me.ComboBoxAbilitaTimer3.Name = "ComboBoxAbilitaTimer3"
        Me.DratefenGroupBoxCfgTimer3.Controls.Add(Me.ComboBoxTipoTimer3)
        Me.DratefenGroupBoxCfgTimer3.Controls.Add(Me.Label411)
        Me.DratefenGroupBoxCfgTimer3.Controls.Add(Me.Label412)
        Me.DratefenGroupBoxCfgTimer3.Controls.Add(Me.TextBoxSecondiTimer3)
        Me.DratefenGroupBoxCfgTimer3.Controls.Add(Me.ComboBoxComandoTimer3)
        Me.DratefenGroupBoxCfgTimer3.Controls.Add(Me.LabelSeconditimer3)
        Me.DratefenGroupBoxCfgTimer3.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxCfgTimer3, "DratefenGroupBoxCfgTimer3")
        Me.DratefenGroupBoxCfgTimer3.Name = "DratefenGroupBoxCfgTimer3"
        Me.DratefenGroupBoxCfgTimer3.TabStop = False
        Me.ComboBoxTipoTimer3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxTipoTimer3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxTipoTimer3, "ComboBoxTipoTimer3")
        Me.ComboBoxTipoTimer3.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxTipoTimer3.FormattingEnabled = True
        Me.ComboBoxTipoTimer3.Items.AddRange(New Object() {resources.GetString("ComboBoxTipoTimer3.Items"), resources.GetString("ComboBoxTipoTimer3.Items1"), resources.GetString("ComboBoxTipoTimer3.Items2")})
        Me.ComboBoxTipoTimer3.Name = "ComboBoxTipoTimer3"
        resources.ApplyResources(Me.Label411, "Label411")
        Me.Label411.ForeColor = System.Drawing.Color.White
        Me.Label411.Name = "Label411"
        resources.ApplyResources(Me.Label412, "Label412")
        Me.Label412.ForeColor = System.Drawing.Color.White
        Me.Label412.Name = "Label412"
        Me.TextBoxSecondiTimer3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBoxSecondiTimer3, "TextBoxSecondiTimer3")
        Me.TextBoxSecondiTimer3.Name = "TextBoxSecondiTimer3"
        Me.TextBoxSecondiTimer3.ReadOnly = True
        Me.ComboBoxComandoTimer3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxComandoTimer3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxComandoTimer3, "ComboBoxComandoTimer3")
        Me.ComboBoxComandoTimer3.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxComandoTimer3.FormattingEnabled = True
        Me.ComboBoxComandoTimer3.Items.AddRange(New Object() {resources.GetString("ComboBoxComandoTimer3.Items"), resources.GetString("ComboBoxComandoTimer3.Items1"), resources.GetString("ComboBoxComandoTimer3.Items2"), resources.GetString("ComboBoxComandoTimer3.Items3"), resources.GetString("ComboBoxComandoTimer3.Items4"), resources.GetString("ComboBoxComandoTimer3.Items5"), resources.GetString("ComboBoxComandoTimer3.Items6"), resources.GetString("ComboBoxComandoTimer3.Items7"), resources.GetString("ComboBoxComandoTimer3.Items8"), resources.GetString("ComboBoxComandoTimer3.Items9"), resources.GetString("ComboBoxComandoTimer3.Items10"), resources.GetString("ComboBoxComandoTimer3.Items11"), resources.GetString("ComboBoxComandoTimer3.Items12"), resources.GetString("ComboBoxComandoTimer3.Items13"), resources.GetString("ComboBoxComandoTimer3.Items14"), resources.GetString("ComboBoxComandoTimer3.Items15"), resources.GetString("ComboBoxComandoTimer3.Items16"), resources.GetString("ComboBoxComandoTimer3.Items17"), resources.GetString("ComboBoxComandoTimer3.Items18"), resources.GetString("ComboBoxComandoTimer3.Items19"), resources.GetString("ComboBoxComandoTimer3.Items20"), resources.GetString("ComboBoxComandoTimer3.Items21"), resources.GetString("ComboBoxComandoTimer3.Items22"), resources.GetString("ComboBoxComandoTimer3.Items23"), resources.GetString("ComboBoxComandoTimer3.Items24"), resources.GetString("ComboBoxComandoTimer3.Items25"), resources.GetString("ComboBoxComandoTimer3.Items26"), resources.GetString("ComboBoxComandoTimer3.Items27"), resources.GetString("ComboBoxComandoTimer3.Items28"), resources.GetString("ComboBoxComandoTimer3.Items29"), resources.GetString("ComboBoxComandoTimer3.Items30"), resources.GetString("ComboBoxComandoTimer3.Items31"), resources.GetString("ComboBoxComandoTimer3.Items32"), resources.GetString("ComboBoxComandoTimer3.Items33"), resources.GetString("ComboBoxComandoTimer3.Items34"), resources.GetString("ComboBoxComandoTimer3.Items35"), resources.GetString("ComboBoxComandoTimer3.Items36"), resources.GetString("ComboBoxComandoTimer3.Items37"), resources.GetString("ComboBoxComandoTimer3.Items38")})
        Me.ComboBoxComandoTimer3.Name = "ComboBoxComandoTimer3"
        resources.ApplyResources(Me.LabelSeconditimer3, "LabelSeconditimer3")
        Me.LabelSeconditimer3.ForeColor = System.Drawing.Color.White
        Me.LabelSeconditimer3.Name = "LabelSeconditimer3"
        Me.DratefenGroupBoxTimerMinuti3.Controls.Add(Me.NumericUpDownTimerMinuti3)
        Me.DratefenGroupBoxTimerMinuti3.Controls.Add(Me.Label414)
        Me.DratefenGroupBoxTimerMinuti3.Controls.Add(Me.Label415)
        Me.DratefenGroupBoxTimerMinuti3.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxTimerMinuti3, "DratefenGroupBoxTimerMinuti3")
        Me.DratefenGroupBoxTimerMinuti3.Name = "DratefenGroupBoxTimerMinuti3"
        Me.DratefenGroupBoxTimerMinuti3.TabStop = False
        Me.NumericUpDownTimerMinuti3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownTimerMinuti3.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.NumericUpDownTimerMinuti3, "NumericUpDownTimerMinuti3")
        Me.NumericUpDownTimerMinuti3.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDownTimerMinuti3.Name = "NumericUpDownTimerMinuti3"
        Me.NumericUpDownTimerMinuti3.Value = New Decimal(New Integer() {60, 0, 0, 0})
        resources.ApplyResources(Me.Label414, "Label414")
        Me.Label414.ForeColor = System.Drawing.Color.White
        Me.Label414.Name = "Label414"
        resources.ApplyResources(Me.Label415, "Label415")
        Me.Label415.ForeColor = System.Drawing.Color.White
        Me.Label415.Name = "Label415"
        Me.DratefenGroupBoxTimerMensile3.Controls.Add(Me.NumericUpDownMinutiTimerMensile3)
        Me.DratefenGroupBoxTimerMensile3.Controls.Add(Me.NumericUpDownOreTimerMensile3)
        Me.DratefenGroupBoxTimerMensile3.Controls.Add(Me.Label416)
        Me.DratefenGroupBoxTimerMensile3.Controls.Add(Me.Label417)
        Me.DratefenGroupBoxTimerMensile3.Controls.Add(Me.NumericUpDownGiornoTimerMensile3)
        Me.DratefenGroupBoxTimerMensile3.Controls.Add(Me.Label418)
        Me.DratefenGroupBoxTimerMensile3.Controls.Add(Me.Label419)
        Me.DratefenGroupBoxTimerMensile3.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxTimerMensile3, "DratefenGroupBoxTimerMensile3")
        Me.DratefenGroupBoxTimerMensile3.Name = "DratefenGroupBoxTimerMensile3"
        Me.DratefenGroupBoxTimerMensile3.TabStop = False
        Me.NumericUpDownMinutiTimerMensile3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownMinutiTimerMensile3, "NumericUpDownMinutiTimerMensile3")
        Me.NumericUpDownMinutiTimerMensile3.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownMinutiTimerMensile3.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDownMinutiTimerMensile3.Name = "NumericUpDownMinutiTimerMensile3"
        Me.NumericUpDownOreTimerMensile3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownOreTimerMensile3, "NumericUpDownOreTimerMensile3")
        Me.NumericUpDownOreTimerMensile3.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownOreTimerMensile3.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.NumericUpDownOreTimerMensile3.Name = "NumericUpDownOreTimerMensile3"
        Me.NumericUpDownOreTimerMensile3.Value = New Decimal(New Integer() {12, 0, 0, 0})
        resources.ApplyResources(Me.Label416, "Label416")
        Me.Label416.ForeColor = System.Drawing.Color.White
        Me.Label416.Name = "Label416"
        resources.ApplyResources(Me.Label417, "Label417")
        Me.Label417.ForeColor = System.Drawing.Color.White
        Me.Label417.Name = "Label417"
        Me.NumericUpDownGiornoTimerMensile3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownGiornoTimerMensile3, "NumericUpDownGiornoTimerMensile3")
        Me.NumericUpDownGiornoTimerMensile3.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownGiornoTimerMensile3.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.NumericUpDownGiornoTimerMensile3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownGiornoTimerMensile3.Name = "NumericUpDownGiornoTimerMensile3"
        Me.NumericUpDownGiornoTimerMensile3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.Label418, "Label418")
        Me.Label418.ForeColor = System.Drawing.Color.White
        Me.Label418.Name = "Label418"
        resources.ApplyResources(Me.Label419, "Label419")
        Me.Label419.ForeColor = System.Drawing.Color.White
        Me.Label419.Name = "Label419"
        Me.DratefenGroupBoxTimerSettimanale3.Controls.Add(Me.NumericUpDownMinutiTimerSettimanale3)
        Me.DratefenGroupBoxTimerSettimanale3.Controls.Add(Me.NumericUpDownOreTimerSettimanale3)
        Me.DratefenGroupBoxTimerSettimanale3.Controls.Add(Me.Label421)
        Me.DratefenGroupBoxTimerSettimanale3.Controls.Add(Me.Label422)
        Me.DratefenGroupBoxTimerSettimanale3.Controls.Add(Me.CheckBoxLunTimer3)
        Me.DratefenGroupBoxTimerSettimanale3.Controls.Add(Me.CheckBoxDomTimer3)
        Me.DratefenGroupBoxTimerSettimanale3.Controls.Add(Me.Label423)
        Me.DratefenGroupBoxTimerSettimanale3.Controls.Add(Me.CheckBoxSabTimer3)
        Me.DratefenGroupBoxTimerSettimanale3.Controls.Add(Me.Label424)
        Me.DratefenGroupBoxTimerSettimanale3.Controls.Add(Me.CheckBoxVenTimer3)
        Me.DratefenGroupBoxTimerSettimanale3.Controls.Add(Me.Label425)
        Me.DratefenGroupBoxTimerSettimanale3.Controls.Add(Me.CheckBoxGioTimer3)
        Me.DratefenGroupBoxTimerSettimanale3.Controls.Add(Me.Label426)
        Me.DratefenGroupBoxTimerSettimanale3.Controls.Add(Me.CheckBoxMerTimer3)
        Me.DratefenGroupBoxTimerSettimanale3.Controls.Add(Me.Label427)
        Me.DratefenGroupBoxTimerSettimanale3.Controls.Add(Me.CheckBoxMarTimer3)
        Me.DratefenGroupBoxTimerSettimanale3.Controls.Add(Me.Label428)
        Me.DratefenGroupBoxTimerSettimanale3.Controls.Add(Me.Label429)
        Me.DratefenGroupBoxTimerSettimanale3.Controls.Add(Me.Label420)
        Me.DratefenGroupBoxTimerSettimanale3.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxTimerSettimanale3, "DratefenGroupBoxTimerSettimanale3")
        Me.DratefenGroupBoxTimerSettimanale3.Name = "DratefenGroupBoxTimerSettimanale3"
        Me.DratefenGroupBoxTimerSettimanale3.TabStop = False
        Me.NumericUpDownMinutiTimerSettimanale3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownMinutiTimerSettimanale3, "NumericUpDownMinutiTimerSettimanale3")
        Me.NumericUpDownMinutiTimerSettimanale3.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownMinutiTimerSettimanale3.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDownMinutiTimerSettimanale3.Name = "NumericUpDownMinutiTimerSettimanale3"
        Me.NumericUpDownOreTimerSettimanale3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownOreTimerSettimanale3, "NumericUpDownOreTimerSettimanale3")
        Me.NumericUpDownOreTimerSettimanale3.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownOreTimerSettimanale3.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.NumericUpDownOreTimerSettimanale3.Name = "NumericUpDownOreTimerSettimanale3"
        Me.NumericUpDownOreTimerSettimanale3.Value = New Decimal(New Integer() {12, 0, 0, 0})
        resources.ApplyResources(Me.Label421, "Label421")
        Me.Label421.ForeColor = System.Drawing.Color.White
        Me.Label421.Name = "Label421"
        resources.ApplyResources(Me.Label422, "Label422")
        Me.Label422.ForeColor = System.Drawing.Color.White
        Me.Label422.Name = "Label422"
        resources.ApplyResources(Me.CheckBoxLunTimer3, "CheckBoxLunTimer3")
        Me.CheckBoxLunTimer3.Name = "CheckBoxLunTimer3"
        Me.CheckBoxLunTimer3.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxDomTimer3, "CheckBoxDomTimer3")
        Me.CheckBoxDomTimer3.Name = "CheckBoxDomTimer3"
        Me.CheckBoxDomTimer3.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label423, "Label423")
        Me.Label423.ForeColor = System.Drawing.Color.White
        Me.Label423.Name = "Label423"
        resources.ApplyResources(Me.CheckBoxSabTimer3, "CheckBoxSabTimer3")
        Me.CheckBoxSabTimer3.Name = "CheckBoxSabTimer3"
        Me.CheckBoxSabTimer3.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label424, "Label424")
        Me.Label424.ForeColor = System.Drawing.Color.White
        Me.Label424.Name = "Label424"
        resources.ApplyResources(Me.CheckBoxVenTimer3, "CheckBoxVenTimer3")
        Me.CheckBoxVenTimer3.Name = "CheckBoxVenTimer3"
        Me.CheckBoxVenTimer3.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label425, "Label425")
        Me.Label425.ForeColor = System.Drawing.Color.White
        Me.Label425.Name = "Label425"
        resources.ApplyResources(Me.CheckBoxGioTimer3, "CheckBoxGioTimer3")
        Me.CheckBoxGioTimer3.Name = "CheckBoxGioTimer3"
        Me.CheckBoxGioTimer3.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label426, "Label426")
        Me.Label426.ForeColor = System.Drawing.Color.White
        Me.Label426.Name = "Label426"
        resources.ApplyResources(Me.CheckBoxMerTimer3, "CheckBoxMerTimer3")
        Me.CheckBoxMerTimer3.Name = "CheckBoxMerTimer3"
        Me.CheckBoxMerTimer3.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label427, "Label427")
        Me.Label427.ForeColor = System.Drawing.Color.White
        Me.Label427.Name = "Label427"
        resources.ApplyResources(Me.CheckBoxMarTimer3, "CheckBoxMarTimer3")
        Me.CheckBoxMarTimer3.Name = "CheckBoxMarTimer3"
        Me.CheckBoxMarTimer3.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label428, "Label428")
        Me.Label428.ForeColor = System.Drawing.Color.White
        Me.Label428.Name = "Label428"
        resources.ApplyResources(Me.Label429, "Label429")
        Me.Label429.ForeColor = System.Drawing.Color.White
        Me.Label429.Name = "Label429"
        resources.ApplyResources(Me.Label420, "Label420")
        Me.Label420.ForeColor = System.Drawing.Color.White
        Me.Label420.Name = "Label420"
        resources.ApplyResources(Me.Label430, "Label430")
        Me.Label430.ForeColor = System.Drawing.Color.White
        Me.Label430.Name = "Label430"
        resources.ApplyResources(Me.Label431, "Label431")
        Me.Label431.ForeColor = System.Drawing.Color.White
        Me.Label431.Name = "Label431"
        resources.ApplyResources(Me.TabPage43, "TabPage43")
        Me.TabPage43.Controls.Add(Me.ComboBoxAbilitaTimer4)
        Me.TabPage43.Controls.Add(Me.DratefenGroupBoxCfgTimer4)
        Me.TabPage43.Controls.Add(Me.DratefenGroupBoxTimerMinuti4)
        Me.TabPage43.Controls.Add(Me.DratefenGroupBoxTimerMensile4)
        Me.TabPage43.Controls.Add(Me.DratefenGroupBoxTimerSettimanale4)
        Me.TabPage43.Controls.Add(Me.Label451)
        Me.TabPage43.Controls.Add(Me.Label452)
        Me.TabPage43.Name = "TabPage43"
        Me.TabPage43.UseVisualStyleBackColor = True
        Me.ComboBoxAbilitaTimer4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAbilitaTimer4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAbilitaTimer4, "ComboBoxAbilitaTimer4")
        Me.ComboBoxAbilitaTimer4.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAbilitaTimer4.FormattingEnabled = True
        Me.ComboBoxAbilitaTimer4.Items.AddRange(New Object() {resources.GetString("ComboBoxAbilitaTimer4.Items"), resources.GetString("ComboBoxAbilitaTimer4.Items1")})
        Me.ComboBoxAbilitaTimer4.Name = "ComboBoxAbilitaTimer4"
        Me.DratefenGroupBoxCfgTimer4.Controls.Add(Me.ComboBoxTipoTimer4)
        Me.DratefenGroupBoxCfgTimer4.Controls.Add(Me.Label432)
        Me.DratefenGroupBoxCfgTimer4.Controls.Add(Me.Label433)
        Me.DratefenGroupBoxCfgTimer4.Controls.Add(Me.TextBoxSecondiTimer4)
        Me.DratefenGroupBoxCfgTimer4.Controls.Add(Me.ComboBoxComandoTimer4)
        Me.DratefenGroupBoxCfgTimer4.Controls.Add(Me.LabelSeconditimer4)
        Me.DratefenGroupBoxCfgTimer4.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxCfgTimer4, "DratefenGroupBoxCfgTimer4")
        Me.DratefenGroupBoxCfgTimer4.Name = "DratefenGroupBoxCfgTimer4"
        Me.DratefenGroupBoxCfgTimer4.TabStop = False
        Me.ComboBoxTipoTimer4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxTipoTimer4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxTipoTimer4, "ComboBoxTipoTimer4")
        Me.ComboBoxTipoTimer4.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxTipoTimer4.FormattingEnabled = True
        Me.ComboBoxTipoTimer4.Items.AddRange(New Object() {resources.GetString("ComboBoxTipoTimer4.Items"), resources.GetString("ComboBoxTipoTimer4.Items1"), resources.GetString("ComboBoxTipoTimer4.Items2")})
        Me.ComboBoxTipoTimer4.Name = "ComboBoxTipoTimer4"
        resources.ApplyResources(Me.Label432, "Label432")
        Me.Label432.ForeColor = System.Drawing.Color.White
        Me.Label432.Name = "Label432"
        resources.ApplyResources(Me.Label433, "Label433")
        Me.Label433.ForeColor = System.Drawing.Color.White
        Me.Label433.Name = "Label433"
        Me.TextBoxSecondiTimer4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBoxSecondiTimer4, "TextBoxSecondiTimer4")
        Me.TextBoxSecondiTimer4.Name = "TextBoxSecondiTimer4"
        Me.TextBoxSecondiTimer4.ReadOnly = True
        Me.ComboBoxComandoTimer4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxComandoTimer4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxComandoTimer4, "ComboBoxComandoTimer4")
        Me.ComboBoxComandoTimer4.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxComandoTimer4.FormattingEnabled = True
    End Sub

End Class
