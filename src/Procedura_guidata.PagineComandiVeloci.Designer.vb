Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        Me.TabPage190.Controls.Add(Me.Label229)
        Me.TabPage190.Controls.Add(Me.Label232)
        Me.TabPage190.Controls.Add(Me.ComboBoxFast10)
        Me.TabPage190.Controls.Add(Me.Label234)
        Me.TabPage190.Controls.Add(Me.Label236)
        Me.TabPage190.Controls.Add(Me.ComboBoxFast9)
        Me.TabPage190.Controls.Add(Me.Label192)
        Me.TabPage190.Controls.Add(Me.ComboBoxFast4)
        Me.TabPage190.Controls.Add(Me.Label199)
        Me.TabPage190.Controls.Add(Me.ComboBoxFast7)
        Me.TabPage190.Controls.Add(Me.Label210)
        Me.TabPage190.Controls.Add(Me.ComboBoxFast6)
        Me.TabPage190.Controls.Add(Me.Label211)
        Me.TabPage190.Controls.Add(Me.Label213)
        Me.TabPage190.Controls.Add(Me.ComboBoxFast5)
        Me.TabPage190.Controls.Add(Me.Label243)
        Me.TabPage190.Controls.Add(Me.ComboBoxFast0)
        Me.TabPage190.Controls.Add(Me.Label230)
        Me.TabPage190.Controls.Add(Me.Label233)
        Me.TabPage190.Controls.Add(Me.Label197)
        Me.TabPage190.Controls.Add(Me.ComboBoxFast3)
        Me.TabPage190.Controls.Add(Me.Label195)
        Me.TabPage190.Controls.Add(Me.Label189)
        Me.TabPage190.Controls.Add(Me.ComboBoxFast2)
        Me.TabPage190.Controls.Add(Me.Label186)
        Me.TabPage190.Controls.Add(Me.Label180)
        Me.TabPage190.Controls.Add(Me.ComboBoxFast1)
        Me.TabPage190.Name = "TabPage190"
        Me.TabPage190.UseVisualStyleBackColor = True
        '
        'Label384
        '
        resources.ApplyResources(Me.Label384, "Label384")
        Me.Label384.ForeColor = System.Drawing.Color.White
        Me.Label384.Name = "Label384"
        '
        'Label382
        '
        resources.ApplyResources(Me.Label382, "Label382")
        Me.Label382.ForeColor = System.Drawing.Color.White
        Me.Label382.Name = "Label382"
        '
        'numUpDownTemporizzazioneOut2
        '
        Me.numUpDownTemporizzazioneOut2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numUpDownTemporizzazioneOut2, "numUpDownTemporizzazioneOut2")
        Me.numUpDownTemporizzazioneOut2.ForeColor = System.Drawing.Color.Black
        Me.numUpDownTemporizzazioneOut2.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numUpDownTemporizzazioneOut2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numUpDownTemporizzazioneOut2.Name = "numUpDownTemporizzazioneOut2"
        Me.numUpDownTemporizzazioneOut2.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label383
        '
        resources.ApplyResources(Me.Label383, "Label383")
        Me.Label383.ForeColor = System.Drawing.Color.White
        Me.Label383.Name = "Label383"
        '
        'Label309
        '
        resources.ApplyResources(Me.Label309, "Label309")
        Me.Label309.ForeColor = System.Drawing.Color.White
        Me.Label309.Name = "Label309"
        '
        'numUpDownTemporizzazioneOut1
        '
        Me.numUpDownTemporizzazioneOut1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numUpDownTemporizzazioneOut1, "numUpDownTemporizzazioneOut1")
        Me.numUpDownTemporizzazioneOut1.ForeColor = System.Drawing.Color.Black
        Me.numUpDownTemporizzazioneOut1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numUpDownTemporizzazioneOut1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numUpDownTemporizzazioneOut1.Name = "numUpDownTemporizzazioneOut1"
        Me.numUpDownTemporizzazioneOut1.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label247
        '
        resources.ApplyResources(Me.Label247, "Label247")
        Me.Label247.ForeColor = System.Drawing.Color.White
        Me.Label247.Name = "Label247"
        '
        'Label249
        '
        resources.ApplyResources(Me.Label249, "Label249")
        Me.Label249.ForeColor = System.Drawing.Color.White
        Me.Label249.Name = "Label249"
        '
        'Label248
        '
        resources.ApplyResources(Me.Label248, "Label248")
        Me.Label248.ForeColor = System.Drawing.Color.White
        Me.Label248.Name = "Label248"
        '
        'Label215
        '
        resources.ApplyResources(Me.Label215, "Label215")
        Me.Label215.ForeColor = System.Drawing.Color.White
        Me.Label215.Name = "Label215"
        '
        'ComboBoxFast12
        '
        Me.ComboBoxFast12.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxFast12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxFast12, "ComboBoxFast12")
        Me.ComboBoxFast12.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxFast12.FormattingEnabled = True
        Me.ComboBoxFast12.Items.AddRange(New Object() {resources.GetString("ComboBoxFast12.Items"), resources.GetString("ComboBoxFast12.Items1"), resources.GetString("ComboBoxFast12.Items2"), resources.GetString("ComboBoxFast12.Items3"), resources.GetString("ComboBoxFast12.Items4"), resources.GetString("ComboBoxFast12.Items5"), resources.GetString("ComboBoxFast12.Items6"), resources.GetString("ComboBoxFast12.Items7"), resources.GetString("ComboBoxFast12.Items8"), resources.GetString("ComboBoxFast12.Items9"), resources.GetString("ComboBoxFast12.Items10"), resources.GetString("ComboBoxFast12.Items11"), resources.GetString("ComboBoxFast12.Items12"), resources.GetString("ComboBoxFast12.Items13"), resources.GetString("ComboBoxFast12.Items14"), resources.GetString("ComboBoxFast12.Items15"), resources.GetString("ComboBoxFast12.Items16"), resources.GetString("ComboBoxFast12.Items17"), resources.GetString("ComboBoxFast12.Items18"), resources.GetString("ComboBoxFast12.Items19"), resources.GetString("ComboBoxFast12.Items20"), resources.GetString("ComboBoxFast12.Items21"), resources.GetString("ComboBoxFast12.Items22"), resources.GetString("ComboBoxFast12.Items23"), resources.GetString("ComboBoxFast12.Items24"), resources.GetString("ComboBoxFast12.Items25"), resources.GetString("ComboBoxFast12.Items26"), resources.GetString("ComboBoxFast12.Items27"), resources.GetString("ComboBoxFast12.Items28"), resources.GetString("ComboBoxFast12.Items29"), resources.GetString("ComboBoxFast12.Items30"), resources.GetString("ComboBoxFast12.Items31"), resources.GetString("ComboBoxFast12.Items32"), resources.GetString("ComboBoxFast12.Items33"), resources.GetString("ComboBoxFast12.Items34"), resources.GetString("ComboBoxFast12.Items35"), resources.GetString("ComboBoxFast12.Items36"), resources.GetString("ComboBoxFast12.Items37"), resources.GetString("ComboBoxFast12.Items38")})
        Me.ComboBoxFast12.Name = "ComboBoxFast12"
        '
        'Label218
        '
        resources.ApplyResources(Me.Label218, "Label218")
        Me.Label218.ForeColor = System.Drawing.Color.White
        Me.Label218.Name = "Label218"
        '
        'ComboBoxFast15
        '
        Me.ComboBoxFast15.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxFast15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxFast15, "ComboBoxFast15")
        Me.ComboBoxFast15.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxFast15.FormattingEnabled = True
        Me.ComboBoxFast15.Items.AddRange(New Object() {resources.GetString("ComboBoxFast15.Items"), resources.GetString("ComboBoxFast15.Items1"), resources.GetString("ComboBoxFast15.Items2"), resources.GetString("ComboBoxFast15.Items3"), resources.GetString("ComboBoxFast15.Items4"), resources.GetString("ComboBoxFast15.Items5"), resources.GetString("ComboBoxFast15.Items6"), resources.GetString("ComboBoxFast15.Items7"), resources.GetString("ComboBoxFast15.Items8"), resources.GetString("ComboBoxFast15.Items9"), resources.GetString("ComboBoxFast15.Items10"), resources.GetString("ComboBoxFast15.Items11"), resources.GetString("ComboBoxFast15.Items12"), resources.GetString("ComboBoxFast15.Items13"), resources.GetString("ComboBoxFast15.Items14"), resources.GetString("ComboBoxFast15.Items15"), resources.GetString("ComboBoxFast15.Items16"), resources.GetString("ComboBoxFast15.Items17"), resources.GetString("ComboBoxFast15.Items18"), resources.GetString("ComboBoxFast15.Items19"), resources.GetString("ComboBoxFast15.Items20"), resources.GetString("ComboBoxFast15.Items21"), resources.GetString("ComboBoxFast15.Items22"), resources.GetString("ComboBoxFast15.Items23"), resources.GetString("ComboBoxFast15.Items24"), resources.GetString("ComboBoxFast15.Items25"), resources.GetString("ComboBoxFast15.Items26"), resources.GetString("ComboBoxFast15.Items27"), resources.GetString("ComboBoxFast15.Items28"), resources.GetString("ComboBoxFast15.Items29"), resources.GetString("ComboBoxFast15.Items30"), resources.GetString("ComboBoxFast15.Items31"), resources.GetString("ComboBoxFast15.Items32"), resources.GetString("ComboBoxFast15.Items33"), resources.GetString("ComboBoxFast15.Items34"), resources.GetString("ComboBoxFast15.Items35"), resources.GetString("ComboBoxFast15.Items36"), resources.GetString("ComboBoxFast15.Items37"), resources.GetString("ComboBoxFast15.Items38")})
        Me.ComboBoxFast15.Name = "ComboBoxFast15"
        '
        'Label220
        '
        resources.ApplyResources(Me.Label220, "Label220")
        Me.Label220.ForeColor = System.Drawing.Color.White
        Me.Label220.Name = "Label220"
        '
        'ComboBoxFast14
        '
        Me.ComboBoxFast14.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxFast14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxFast14, "ComboBoxFast14")
        Me.ComboBoxFast14.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxFast14.FormattingEnabled = True
        Me.ComboBoxFast14.Items.AddRange(New Object() {resources.GetString("ComboBoxFast14.Items"), resources.GetString("ComboBoxFast14.Items1"), resources.GetString("ComboBoxFast14.Items2"), resources.GetString("ComboBoxFast14.Items3"), resources.GetString("ComboBoxFast14.Items4"), resources.GetString("ComboBoxFast14.Items5"), resources.GetString("ComboBoxFast14.Items6"), resources.GetString("ComboBoxFast14.Items7"), resources.GetString("ComboBoxFast14.Items8"), resources.GetString("ComboBoxFast14.Items9"), resources.GetString("ComboBoxFast14.Items10"), resources.GetString("ComboBoxFast14.Items11"), resources.GetString("ComboBoxFast14.Items12"), resources.GetString("ComboBoxFast14.Items13"), resources.GetString("ComboBoxFast14.Items14"), resources.GetString("ComboBoxFast14.Items15"), resources.GetString("ComboBoxFast14.Items16"), resources.GetString("ComboBoxFast14.Items17"), resources.GetString("ComboBoxFast14.Items18"), resources.GetString("ComboBoxFast14.Items19"), resources.GetString("ComboBoxFast14.Items20"), resources.GetString("ComboBoxFast14.Items21"), resources.GetString("ComboBoxFast14.Items22"), resources.GetString("ComboBoxFast14.Items23"), resources.GetString("ComboBoxFast14.Items24"), resources.GetString("ComboBoxFast14.Items25"), resources.GetString("ComboBoxFast14.Items26"), resources.GetString("ComboBoxFast14.Items27"), resources.GetString("ComboBoxFast14.Items28"), resources.GetString("ComboBoxFast14.Items29"), resources.GetString("ComboBoxFast14.Items30"), resources.GetString("ComboBoxFast14.Items31"), resources.GetString("ComboBoxFast14.Items32"), resources.GetString("ComboBoxFast14.Items33"), resources.GetString("ComboBoxFast14.Items34"), resources.GetString("ComboBoxFast14.Items35"), resources.GetString("ComboBoxFast14.Items36"), resources.GetString("ComboBoxFast14.Items37"), resources.GetString("ComboBoxFast14.Items38")})
        Me.ComboBoxFast14.Name = "ComboBoxFast14"
        '
        'Label221
        '
        resources.ApplyResources(Me.Label221, "Label221")
        Me.Label221.ForeColor = System.Drawing.Color.White
        Me.Label221.Name = "Label221"
        '
        'Label223
        '
        resources.ApplyResources(Me.Label223, "Label223")
        Me.Label223.ForeColor = System.Drawing.Color.White
        Me.Label223.Name = "Label223"
        '
        'ComboBoxFast13
        '
        Me.ComboBoxFast13.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxFast13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxFast13, "ComboBoxFast13")
        Me.ComboBoxFast13.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxFast13.FormattingEnabled = True
        Me.ComboBoxFast13.Items.AddRange(New Object() {resources.GetString("ComboBoxFast13.Items"), resources.GetString("ComboBoxFast13.Items1"), resources.GetString("ComboBoxFast13.Items2"), resources.GetString("ComboBoxFast13.Items3"), resources.GetString("ComboBoxFast13.Items4"), resources.GetString("ComboBoxFast13.Items5"), resources.GetString("ComboBoxFast13.Items6"), resources.GetString("ComboBoxFast13.Items7"), resources.GetString("ComboBoxFast13.Items8"), resources.GetString("ComboBoxFast13.Items9"), resources.GetString("ComboBoxFast13.Items10"), resources.GetString("ComboBoxFast13.Items11"), resources.GetString("ComboBoxFast13.Items12"), resources.GetString("ComboBoxFast13.Items13"), resources.GetString("ComboBoxFast13.Items14"), resources.GetString("ComboBoxFast13.Items15"), resources.GetString("ComboBoxFast13.Items16"), resources.GetString("ComboBoxFast13.Items17"), resources.GetString("ComboBoxFast13.Items18"), resources.GetString("ComboBoxFast13.Items19"), resources.GetString("ComboBoxFast13.Items20"), resources.GetString("ComboBoxFast13.Items21"), resources.GetString("ComboBoxFast13.Items22"), resources.GetString("ComboBoxFast13.Items23"), resources.GetString("ComboBoxFast13.Items24"), resources.GetString("ComboBoxFast13.Items25"), resources.GetString("ComboBoxFast13.Items26"), resources.GetString("ComboBoxFast13.Items27"), resources.GetString("ComboBoxFast13.Items28"), resources.GetString("ComboBoxFast13.Items29"), resources.GetString("ComboBoxFast13.Items30"), resources.GetString("ComboBoxFast13.Items31"), resources.GetString("ComboBoxFast13.Items32"), resources.GetString("ComboBoxFast13.Items33"), resources.GetString("ComboBoxFast13.Items34"), resources.GetString("ComboBoxFast13.Items35"), resources.GetString("ComboBoxFast13.Items36"), resources.GetString("ComboBoxFast13.Items37"), resources.GetString("ComboBoxFast13.Items38")})
        Me.ComboBoxFast13.Name = "ComboBoxFast13"
        '
        'Label225
        '
        resources.ApplyResources(Me.Label225, "Label225")
        Me.Label225.ForeColor = System.Drawing.Color.White
        Me.Label225.Name = "Label225"
        '
        'ComboBoxFast8
        '
        Me.ComboBoxFast8.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxFast8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxFast8, "ComboBoxFast8")
        Me.ComboBoxFast8.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxFast8.FormattingEnabled = True
        Me.ComboBoxFast8.Items.AddRange(New Object() {resources.GetString("ComboBoxFast8.Items"), resources.GetString("ComboBoxFast8.Items1"), resources.GetString("ComboBoxFast8.Items2"), resources.GetString("ComboBoxFast8.Items3"), resources.GetString("ComboBoxFast8.Items4"), resources.GetString("ComboBoxFast8.Items5"), resources.GetString("ComboBoxFast8.Items6"), resources.GetString("ComboBoxFast8.Items7"), resources.GetString("ComboBoxFast8.Items8"), resources.GetString("ComboBoxFast8.Items9"), resources.GetString("ComboBoxFast8.Items10"), resources.GetString("ComboBoxFast8.Items11"), resources.GetString("ComboBoxFast8.Items12"), resources.GetString("ComboBoxFast8.Items13"), resources.GetString("ComboBoxFast8.Items14"), resources.GetString("ComboBoxFast8.Items15"), resources.GetString("ComboBoxFast8.Items16"), resources.GetString("ComboBoxFast8.Items17"), resources.GetString("ComboBoxFast8.Items18"), resources.GetString("ComboBoxFast8.Items19"), resources.GetString("ComboBoxFast8.Items20"), resources.GetString("ComboBoxFast8.Items21"), resources.GetString("ComboBoxFast8.Items22"), resources.GetString("ComboBoxFast8.Items23"), resources.GetString("ComboBoxFast8.Items24"), resources.GetString("ComboBoxFast8.Items25"), resources.GetString("ComboBoxFast8.Items26"), resources.GetString("ComboBoxFast8.Items27"), resources.GetString("ComboBoxFast8.Items28"), resources.GetString("ComboBoxFast8.Items29"), resources.GetString("ComboBoxFast8.Items30"), resources.GetString("ComboBoxFast8.Items31"), resources.GetString("ComboBoxFast8.Items32"), resources.GetString("ComboBoxFast8.Items33"), resources.GetString("ComboBoxFast8.Items34"), resources.GetString("ComboBoxFast8.Items35"), resources.GetString("ComboBoxFast8.Items36"), resources.GetString("ComboBoxFast8.Items37"), resources.GetString("ComboBoxFast8.Items38")})
        Me.ComboBoxFast8.Name = "ComboBoxFast8"
        '
        'Label227
        '
        resources.ApplyResources(Me.Label227, "Label227")
        Me.Label227.ForeColor = System.Drawing.Color.White
        Me.Label227.Name = "Label227"
        '
        'ComboBoxFast11
        '
        Me.ComboBoxFast11.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxFast11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxFast11, "ComboBoxFast11")
        Me.ComboBoxFast11.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxFast11.FormattingEnabled = True
        Me.ComboBoxFast11.Items.AddRange(New Object() {resources.GetString("ComboBoxFast11.Items"), resources.GetString("ComboBoxFast11.Items1"), resources.GetString("ComboBoxFast11.Items2"), resources.GetString("ComboBoxFast11.Items3"), resources.GetString("ComboBoxFast11.Items4"), resources.GetString("ComboBoxFast11.Items5"), resources.GetString("ComboBoxFast11.Items6"), resources.GetString("ComboBoxFast11.Items7"), resources.GetString("ComboBoxFast11.Items8"), resources.GetString("ComboBoxFast11.Items9"), resources.GetString("ComboBoxFast11.Items10"), resources.GetString("ComboBoxFast11.Items11"), resources.GetString("ComboBoxFast11.Items12"), resources.GetString("ComboBoxFast11.Items13"), resources.GetString("ComboBoxFast11.Items14"), resources.GetString("ComboBoxFast11.Items15"), resources.GetString("ComboBoxFast11.Items16"), resources.GetString("ComboBoxFast11.Items17"), resources.GetString("ComboBoxFast11.Items18"), resources.GetString("ComboBoxFast11.Items19"), resources.GetString("ComboBoxFast11.Items20"), resources.GetString("ComboBoxFast11.Items21"), resources.GetString("ComboBoxFast11.Items22"), resources.GetString("ComboBoxFast11.Items23"), resources.GetString("ComboBoxFast11.Items24"), resources.GetString("ComboBoxFast11.Items25"), resources.GetString("ComboBoxFast11.Items26"), resources.GetString("ComboBoxFast11.Items27"), resources.GetString("ComboBoxFast11.Items28"), resources.GetString("ComboBoxFast11.Items29"), resources.GetString("ComboBoxFast11.Items30"), resources.GetString("ComboBoxFast11.Items31"), resources.GetString("ComboBoxFast11.Items32"), resources.GetString("ComboBoxFast11.Items33"), resources.GetString("ComboBoxFast11.Items34"), resources.GetString("ComboBoxFast11.Items35"), resources.GetString("ComboBoxFast11.Items36"), resources.GetString("ComboBoxFast11.Items37"), resources.GetString("ComboBoxFast11.Items38")})
        Me.ComboBoxFast11.Name = "ComboBoxFast11"
        '
        'Label229
        '
        resources.ApplyResources(Me.Label229, "Label229")
        Me.Label229.ForeColor = System.Drawing.Color.White
        Me.Label229.Name = "Label229"
        '
        'Label232
        '
        resources.ApplyResources(Me.Label232, "Label232")
        Me.Label232.ForeColor = System.Drawing.Color.White
        Me.Label232.Name = "Label232"
        '
        'ComboBoxFast10
        '
        Me.ComboBoxFast10.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxFast10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxFast10, "ComboBoxFast10")
        Me.ComboBoxFast10.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxFast10.FormattingEnabled = True
        Me.ComboBoxFast10.Items.AddRange(New Object() {resources.GetString("ComboBoxFast10.Items"), resources.GetString("ComboBoxFast10.Items1"), resources.GetString("ComboBoxFast10.Items2"), resources.GetString("ComboBoxFast10.Items3"), resources.GetString("ComboBoxFast10.Items4"), resources.GetString("ComboBoxFast10.Items5"), resources.GetString("ComboBoxFast10.Items6"), resources.GetString("ComboBoxFast10.Items7"), resources.GetString("ComboBoxFast10.Items8"), resources.GetString("ComboBoxFast10.Items9"), resources.GetString("ComboBoxFast10.Items10"), resources.GetString("ComboBoxFast10.Items11"), resources.GetString("ComboBoxFast10.Items12"), resources.GetString("ComboBoxFast10.Items13"), resources.GetString("ComboBoxFast10.Items14"), resources.GetString("ComboBoxFast10.Items15"), resources.GetString("ComboBoxFast10.Items16"), resources.GetString("ComboBoxFast10.Items17"), resources.GetString("ComboBoxFast10.Items18"), resources.GetString("ComboBoxFast10.Items19"), resources.GetString("ComboBoxFast10.Items20"), resources.GetString("ComboBoxFast10.Items21"), resources.GetString("ComboBoxFast10.Items22"), resources.GetString("ComboBoxFast10.Items23"), resources.GetString("ComboBoxFast10.Items24"), resources.GetString("ComboBoxFast10.Items25"), resources.GetString("ComboBoxFast10.Items26"), resources.GetString("ComboBoxFast10.Items27"), resources.GetString("ComboBoxFast10.Items28"), resources.GetString("ComboBoxFast10.Items29"), resources.GetString("ComboBoxFast10.Items30"), resources.GetString("ComboBoxFast10.Items31"), resources.GetString("ComboBoxFast10.Items32"), resources.GetString("ComboBoxFast10.Items33"), resources.GetString("ComboBoxFast10.Items34"), resources.GetString("ComboBoxFast10.Items35"), resources.GetString("ComboBoxFast10.Items36"), resources.GetString("ComboBoxFast10.Items37"), resources.GetString("ComboBoxFast10.Items38")})
        Me.ComboBoxFast10.Name = "ComboBoxFast10"
        '
        'Label234
        '
        resources.ApplyResources(Me.Label234, "Label234")
        Me.Label234.ForeColor = System.Drawing.Color.White
        Me.Label234.Name = "Label234"
        '
        'Label236
        '
        resources.ApplyResources(Me.Label236, "Label236")
        Me.Label236.ForeColor = System.Drawing.Color.White
        Me.Label236.Name = "Label236"
        '
        'ComboBoxFast9
        '
        Me.ComboBoxFast9.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxFast9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxFast9, "ComboBoxFast9")
        Me.ComboBoxFast9.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxFast9.FormattingEnabled = True
        Me.ComboBoxFast9.Items.AddRange(New Object() {resources.GetString("ComboBoxFast9.Items"), resources.GetString("ComboBoxFast9.Items1"), resources.GetString("ComboBoxFast9.Items2"), resources.GetString("ComboBoxFast9.Items3"), resources.GetString("ComboBoxFast9.Items4"), resources.GetString("ComboBoxFast9.Items5"), resources.GetString("ComboBoxFast9.Items6"), resources.GetString("ComboBoxFast9.Items7"), resources.GetString("ComboBoxFast9.Items8"), resources.GetString("ComboBoxFast9.Items9"), resources.GetString("ComboBoxFast9.Items10"), resources.GetString("ComboBoxFast9.Items11"), resources.GetString("ComboBoxFast9.Items12"), resources.GetString("ComboBoxFast9.Items13"), resources.GetString("ComboBoxFast9.Items14"), resources.GetString("ComboBoxFast9.Items15"), resources.GetString("ComboBoxFast9.Items16"), resources.GetString("ComboBoxFast9.Items17"), resources.GetString("ComboBoxFast9.Items18"), resources.GetString("ComboBoxFast9.Items19"), resources.GetString("ComboBoxFast9.Items20"), resources.GetString("ComboBoxFast9.Items21"), resources.GetString("ComboBoxFast9.Items22"), resources.GetString("ComboBoxFast9.Items23"), resources.GetString("ComboBoxFast9.Items24"), resources.GetString("ComboBoxFast9.Items25"), resources.GetString("ComboBoxFast9.Items26"), resources.GetString("ComboBoxFast9.Items27"), resources.GetString("ComboBoxFast9.Items28"), resources.GetString("ComboBoxFast9.Items29"), resources.GetString("ComboBoxFast9.Items30"), resources.GetString("ComboBoxFast9.Items31"), resources.GetString("ComboBoxFast9.Items32"), resources.GetString("ComboBoxFast9.Items33"), resources.GetString("ComboBoxFast9.Items34"), resources.GetString("ComboBoxFast9.Items35"), resources.GetString("ComboBoxFast9.Items36"), resources.GetString("ComboBoxFast9.Items37"), resources.GetString("ComboBoxFast9.Items38")})
        Me.ComboBoxFast9.Name = "ComboBoxFast9"
        '
        'Label192
        '
        resources.ApplyResources(Me.Label192, "Label192")
        Me.Label192.ForeColor = System.Drawing.Color.White
        Me.Label192.Name = "Label192"
        '
        'ComboBoxFast4
        '
        Me.ComboBoxFast4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxFast4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxFast4, "ComboBoxFast4")
        Me.ComboBoxFast4.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxFast4.FormattingEnabled = True
        Me.ComboBoxFast4.Items.AddRange(New Object() {resources.GetString("ComboBoxFast4.Items"), resources.GetString("ComboBoxFast4.Items1"), resources.GetString("ComboBoxFast4.Items2"), resources.GetString("ComboBoxFast4.Items3"), resources.GetString("ComboBoxFast4.Items4"), resources.GetString("ComboBoxFast4.Items5"), resources.GetString("ComboBoxFast4.Items6"), resources.GetString("ComboBoxFast4.Items7"), resources.GetString("ComboBoxFast4.Items8"), resources.GetString("ComboBoxFast4.Items9"), resources.GetString("ComboBoxFast4.Items10"), resources.GetString("ComboBoxFast4.Items11"), resources.GetString("ComboBoxFast4.Items12"), resources.GetString("ComboBoxFast4.Items13"), resources.GetString("ComboBoxFast4.Items14"), resources.GetString("ComboBoxFast4.Items15"), resources.GetString("ComboBoxFast4.Items16"), resources.GetString("ComboBoxFast4.Items17"), resources.GetString("ComboBoxFast4.Items18"), resources.GetString("ComboBoxFast4.Items19"), resources.GetString("ComboBoxFast4.Items20"), resources.GetString("ComboBoxFast4.Items21"), resources.GetString("ComboBoxFast4.Items22"), resources.GetString("ComboBoxFast4.Items23"), resources.GetString("ComboBoxFast4.Items24"), resources.GetString("ComboBoxFast4.Items25"), resources.GetString("ComboBoxFast4.Items26"), resources.GetString("ComboBoxFast4.Items27"), resources.GetString("ComboBoxFast4.Items28"), resources.GetString("ComboBoxFast4.Items29"), resources.GetString("ComboBoxFast4.Items30"), resources.GetString("ComboBoxFast4.Items31"), resources.GetString("ComboBoxFast4.Items32"), resources.GetString("ComboBoxFast4.Items33"), resources.GetString("ComboBoxFast4.Items34"), resources.GetString("ComboBoxFast4.Items35"), resources.GetString("ComboBoxFast4.Items36"), resources.GetString("ComboBoxFast4.Items37"), resources.GetString("ComboBoxFast4.Items38")})
        Me.ComboBoxFast4.Name = "ComboBoxFast4"
        '
        'Label199
        '
        resources.ApplyResources(Me.Label199, "Label199")
        Me.Label199.ForeColor = System.Drawing.Color.White
        Me.Label199.Name = "Label199"
        '
        'ComboBoxFast7
        '
        Me.ComboBoxFast7.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxFast7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxFast7, "ComboBoxFast7")
        Me.ComboBoxFast7.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxFast7.FormattingEnabled = True
        Me.ComboBoxFast7.Items.AddRange(New Object() {resources.GetString("ComboBoxFast7.Items"), resources.GetString("ComboBoxFast7.Items1"), resources.GetString("ComboBoxFast7.Items2"), resources.GetString("ComboBoxFast7.Items3"), resources.GetString("ComboBoxFast7.Items4"), resources.GetString("ComboBoxFast7.Items5"), resources.GetString("ComboBoxFast7.Items6"), resources.GetString("ComboBoxFast7.Items7"), resources.GetString("ComboBoxFast7.Items8"), resources.GetString("ComboBoxFast7.Items9"), resources.GetString("ComboBoxFast7.Items10"), resources.GetString("ComboBoxFast7.Items11"), resources.GetString("ComboBoxFast7.Items12"), resources.GetString("ComboBoxFast7.Items13"), resources.GetString("ComboBoxFast7.Items14"), resources.GetString("ComboBoxFast7.Items15"), resources.GetString("ComboBoxFast7.Items16"), resources.GetString("ComboBoxFast7.Items17"), resources.GetString("ComboBoxFast7.Items18"), resources.GetString("ComboBoxFast7.Items19"), resources.GetString("ComboBoxFast7.Items20"), resources.GetString("ComboBoxFast7.Items21"), resources.GetString("ComboBoxFast7.Items22"), resources.GetString("ComboBoxFast7.Items23"), resources.GetString("ComboBoxFast7.Items24"), resources.GetString("ComboBoxFast7.Items25"), resources.GetString("ComboBoxFast7.Items26"), resources.GetString("ComboBoxFast7.Items27"), resources.GetString("ComboBoxFast7.Items28"), resources.GetString("ComboBoxFast7.Items29"), resources.GetString("ComboBoxFast7.Items30"), resources.GetString("ComboBoxFast7.Items31"), resources.GetString("ComboBoxFast7.Items32"), resources.GetString("ComboBoxFast7.Items33"), resources.GetString("ComboBoxFast7.Items34"), resources.GetString("ComboBoxFast7.Items35"), resources.GetString("ComboBoxFast7.Items36"), resources.GetString("ComboBoxFast7.Items37"), resources.GetString("ComboBoxFast7.Items38")})
        Me.ComboBoxFast7.Name = "ComboBoxFast7"
        '
        'Label210
        '
        resources.ApplyResources(Me.Label210, "Label210")
        Me.Label210.ForeColor = System.Drawing.Color.White
        Me.Label210.Name = "Label210"
        '
        'ComboBoxFast6
        '
        Me.ComboBoxFast6.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxFast6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxFast6, "ComboBoxFast6")
        Me.ComboBoxFast6.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxFast6.FormattingEnabled = True
        Me.ComboBoxFast6.Items.AddRange(New Object() {resources.GetString("ComboBoxFast6.Items"), resources.GetString("ComboBoxFast6.Items1"), resources.GetString("ComboBoxFast6.Items2"), resources.GetString("ComboBoxFast6.Items3"), resources.GetString("ComboBoxFast6.Items4"), resources.GetString("ComboBoxFast6.Items5"), resources.GetString("ComboBoxFast6.Items6"), resources.GetString("ComboBoxFast6.Items7"), resources.GetString("ComboBoxFast6.Items8"), resources.GetString("ComboBoxFast6.Items9"), resources.GetString("ComboBoxFast6.Items10"), resources.GetString("ComboBoxFast6.Items11"), resources.GetString("ComboBoxFast6.Items12"), resources.GetString("ComboBoxFast6.Items13"), resources.GetString("ComboBoxFast6.Items14"), resources.GetString("ComboBoxFast6.Items15"), resources.GetString("ComboBoxFast6.Items16"), resources.GetString("ComboBoxFast6.Items17"), resources.GetString("ComboBoxFast6.Items18"), resources.GetString("ComboBoxFast6.Items19"), resources.GetString("ComboBoxFast6.Items20"), resources.GetString("ComboBoxFast6.Items21"), resources.GetString("ComboBoxFast6.Items22"), resources.GetString("ComboBoxFast6.Items23"), resources.GetString("ComboBoxFast6.Items24"), resources.GetString("ComboBoxFast6.Items25"), resources.GetString("ComboBoxFast6.Items26"), resources.GetString("ComboBoxFast6.Items27"), resources.GetString("ComboBoxFast6.Items28"), resources.GetString("ComboBoxFast6.Items29"), resources.GetString("ComboBoxFast6.Items30"), resources.GetString("ComboBoxFast6.Items31"), resources.GetString("ComboBoxFast6.Items32"), resources.GetString("ComboBoxFast6.Items33"), resources.GetString("ComboBoxFast6.Items34"), resources.GetString("ComboBoxFast6.Items35"), resources.GetString("ComboBoxFast6.Items36"), resources.GetString("ComboBoxFast6.Items37"), resources.GetString("ComboBoxFast6.Items38")})
        Me.ComboBoxFast6.Name = "ComboBoxFast6"
        '
        'Label211
        '
        resources.ApplyResources(Me.Label211, "Label211")
        Me.Label211.ForeColor = System.Drawing.Color.White
        Me.Label211.Name = "Label211"
        '
        'Label213
        '
        resources.ApplyResources(Me.Label213, "Label213")
        Me.Label213.ForeColor = System.Drawing.Color.White
        Me.Label213.Name = "Label213"
        '
        'ComboBoxFast5
        '
        Me.ComboBoxFast5.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxFast5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxFast5, "ComboBoxFast5")
        Me.ComboBoxFast5.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxFast5.FormattingEnabled = True
        Me.ComboBoxFast5.Items.AddRange(New Object() {resources.GetString("ComboBoxFast5.Items"), resources.GetString("ComboBoxFast5.Items1"), resources.GetString("ComboBoxFast5.Items2"), resources.GetString("ComboBoxFast5.Items3"), resources.GetString("ComboBoxFast5.Items4"), resources.GetString("ComboBoxFast5.Items5"), resources.GetString("ComboBoxFast5.Items6"), resources.GetString("ComboBoxFast5.Items7"), resources.GetString("ComboBoxFast5.Items8"), resources.GetString("ComboBoxFast5.Items9"), resources.GetString("ComboBoxFast5.Items10"), resources.GetString("ComboBoxFast5.Items11"), resources.GetString("ComboBoxFast5.Items12"), resources.GetString("ComboBoxFast5.Items13"), resources.GetString("ComboBoxFast5.Items14"), resources.GetString("ComboBoxFast5.Items15"), resources.GetString("ComboBoxFast5.Items16"), resources.GetString("ComboBoxFast5.Items17"), resources.GetString("ComboBoxFast5.Items18"), resources.GetString("ComboBoxFast5.Items19"), resources.GetString("ComboBoxFast5.Items20"), resources.GetString("ComboBoxFast5.Items21"), resources.GetString("ComboBoxFast5.Items22"), resources.GetString("ComboBoxFast5.Items23"), resources.GetString("ComboBoxFast5.Items24"), resources.GetString("ComboBoxFast5.Items25"), resources.GetString("ComboBoxFast5.Items26"), resources.GetString("ComboBoxFast5.Items27"), resources.GetString("ComboBoxFast5.Items28"), resources.GetString("ComboBoxFast5.Items29"), resources.GetString("ComboBoxFast5.Items30"), resources.GetString("ComboBoxFast5.Items31"), resources.GetString("ComboBoxFast5.Items32"), resources.GetString("ComboBoxFast5.Items33"), resources.GetString("ComboBoxFast5.Items34"), resources.GetString("ComboBoxFast5.Items35"), resources.GetString("ComboBoxFast5.Items36"), resources.GetString("ComboBoxFast5.Items37"), resources.GetString("ComboBoxFast5.Items38")})
        Me.ComboBoxFast5.Name = "ComboBoxFast5"
        '
        'Label243
        '
        resources.ApplyResources(Me.Label243, "Label243")
        Me.Label243.ForeColor = System.Drawing.Color.White
        Me.Label243.Name = "Label243"
        '
        'ComboBoxFast0
        '
        Me.ComboBoxFast0.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxFast0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxFast0, "ComboBoxFast0")
        Me.ComboBoxFast0.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxFast0.FormattingEnabled = True
        Me.ComboBoxFast0.Items.AddRange(New Object() {resources.GetString("ComboBoxFast0.Items"), resources.GetString("ComboBoxFast0.Items1"), resources.GetString("ComboBoxFast0.Items2"), resources.GetString("ComboBoxFast0.Items3"), resources.GetString("ComboBoxFast0.Items4"), resources.GetString("ComboBoxFast0.Items5"), resources.GetString("ComboBoxFast0.Items6"), resources.GetString("ComboBoxFast0.Items7"), resources.GetString("ComboBoxFast0.Items8"), resources.GetString("ComboBoxFast0.Items9"), resources.GetString("ComboBoxFast0.Items10"), resources.GetString("ComboBoxFast0.Items11"), resources.GetString("ComboBoxFast0.Items12"), resources.GetString("ComboBoxFast0.Items13"), resources.GetString("ComboBoxFast0.Items14"), resources.GetString("ComboBoxFast0.Items15"), resources.GetString("ComboBoxFast0.Items16"), resources.GetString("ComboBoxFast0.Items17"), resources.GetString("ComboBoxFast0.Items18"), resources.GetString("ComboBoxFast0.Items19"), resources.GetString("ComboBoxFast0.Items20"), resources.GetString("ComboBoxFast0.Items21"), resources.GetString("ComboBoxFast0.Items22"), resources.GetString("ComboBoxFast0.Items23"), resources.GetString("ComboBoxFast0.Items24"), resources.GetString("ComboBoxFast0.Items25"), resources.GetString("ComboBoxFast0.Items26"), resources.GetString("ComboBoxFast0.Items27"), resources.GetString("ComboBoxFast0.Items28"), resources.GetString("ComboBoxFast0.Items29"), resources.GetString("ComboBoxFast0.Items30"), resources.GetString("ComboBoxFast0.Items31"), resources.GetString("ComboBoxFast0.Items32"), resources.GetString("ComboBoxFast0.Items33"), resources.GetString("ComboBoxFast0.Items34"), resources.GetString("ComboBoxFast0.Items35"), resources.GetString("ComboBoxFast0.Items36"), resources.GetString("ComboBoxFast0.Items37"), resources.GetString("ComboBoxFast0.Items38")})
        Me.ComboBoxFast0.Name = "ComboBoxFast0"
        '
        'Label230
        '
        resources.ApplyResources(Me.Label230, "Label230")
        Me.Label230.ForeColor = System.Drawing.Color.White
        Me.Label230.Name = "Label230"
        '
        'Label233
        '
        resources.ApplyResources(Me.Label233, "Label233")
        Me.Label233.ForeColor = System.Drawing.Color.White
        Me.Label233.Name = "Label233"
        '
        'Label197
        '
        resources.ApplyResources(Me.Label197, "Label197")
        Me.Label197.ForeColor = System.Drawing.Color.White
        Me.Label197.Name = "Label197"
        '
        'ComboBoxFast3
        '
        Me.ComboBoxFast3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxFast3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxFast3, "ComboBoxFast3")
        Me.ComboBoxFast3.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxFast3.FormattingEnabled = True
        Me.ComboBoxFast3.Items.AddRange(New Object() {resources.GetString("ComboBoxFast3.Items"), resources.GetString("ComboBoxFast3.Items1"), resources.GetString("ComboBoxFast3.Items2"), resources.GetString("ComboBoxFast3.Items3"), resources.GetString("ComboBoxFast3.Items4"), resources.GetString("ComboBoxFast3.Items5"), resources.GetString("ComboBoxFast3.Items6"), resources.GetString("ComboBoxFast3.Items7"), resources.GetString("ComboBoxFast3.Items8"), resources.GetString("ComboBoxFast3.Items9"), resources.GetString("ComboBoxFast3.Items10"), resources.GetString("ComboBoxFast3.Items11"), resources.GetString("ComboBoxFast3.Items12"), resources.GetString("ComboBoxFast3.Items13"), resources.GetString("ComboBoxFast3.Items14"), resources.GetString("ComboBoxFast3.Items15"), resources.GetString("ComboBoxFast3.Items16"), resources.GetString("ComboBoxFast3.Items17"), resources.GetString("ComboBoxFast3.Items18"), resources.GetString("ComboBoxFast3.Items19"), resources.GetString("ComboBoxFast3.Items20"), resources.GetString("ComboBoxFast3.Items21"), resources.GetString("ComboBoxFast3.Items22"), resources.GetString("ComboBoxFast3.Items23"), resources.GetString("ComboBoxFast3.Items24"), resources.GetString("ComboBoxFast3.Items25"), resources.GetString("ComboBoxFast3.Items26"), resources.GetString("ComboBoxFast3.Items27"), resources.GetString("ComboBoxFast3.Items28"), resources.GetString("ComboBoxFast3.Items29"), resources.GetString("ComboBoxFast3.Items30"), resources.GetString("ComboBoxFast3.Items31"), resources.GetString("ComboBoxFast3.Items32"), resources.GetString("ComboBoxFast3.Items33"), resources.GetString("ComboBoxFast3.Items34"), resources.GetString("ComboBoxFast3.Items35"), resources.GetString("ComboBoxFast3.Items36"), resources.GetString("ComboBoxFast3.Items37"), resources.GetString("ComboBoxFast3.Items38")})
        Me.ComboBoxFast3.Name = "ComboBoxFast3"
        '
        'Label195
        '
        resources.ApplyResources(Me.Label195, "Label195")
        Me.Label195.ForeColor = System.Drawing.Color.White
        Me.Label195.Name = "Label195"
        '
        'Label189
        '
        resources.ApplyResources(Me.Label189, "Label189")
        Me.Label189.ForeColor = System.Drawing.Color.White
        Me.Label189.Name = "Label189"
        '
        'ComboBoxFast2
        '
        Me.ComboBoxFast2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxFast2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxFast2, "ComboBoxFast2")
        Me.ComboBoxFast2.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxFast2.FormattingEnabled = True
        Me.ComboBoxFast2.Items.AddRange(New Object() {resources.GetString("ComboBoxFast2.Items"), resources.GetString("ComboBoxFast2.Items1"), resources.GetString("ComboBoxFast2.Items2"), resources.GetString("ComboBoxFast2.Items3"), resources.GetString("ComboBoxFast2.Items4"), resources.GetString("ComboBoxFast2.Items5"), resources.GetString("ComboBoxFast2.Items6"), resources.GetString("ComboBoxFast2.Items7"), resources.GetString("ComboBoxFast2.Items8"), resources.GetString("ComboBoxFast2.Items9"), resources.GetString("ComboBoxFast2.Items10"), resources.GetString("ComboBoxFast2.Items11"), resources.GetString("ComboBoxFast2.Items12"), resources.GetString("ComboBoxFast2.Items13"), resources.GetString("ComboBoxFast2.Items14"), resources.GetString("ComboBoxFast2.Items15"), resources.GetString("ComboBoxFast2.Items16"), resources.GetString("ComboBoxFast2.Items17"), resources.GetString("ComboBoxFast2.Items18"), resources.GetString("ComboBoxFast2.Items19"), resources.GetString("ComboBoxFast2.Items20"), resources.GetString("ComboBoxFast2.Items21"), resources.GetString("ComboBoxFast2.Items22"), resources.GetString("ComboBoxFast2.Items23"), resources.GetString("ComboBoxFast2.Items24"), resources.GetString("ComboBoxFast2.Items25"), resources.GetString("ComboBoxFast2.Items26"), resources.GetString("ComboBoxFast2.Items27"), resources.GetString("ComboBoxFast2.Items28"), resources.GetString("ComboBoxFast2.Items29"), resources.GetString("ComboBoxFast2.Items30"), resources.GetString("ComboBoxFast2.Items31"), resources.GetString("ComboBoxFast2.Items32"), resources.GetString("ComboBoxFast2.Items33"), resources.GetString("ComboBoxFast2.Items34"), resources.GetString("ComboBoxFast2.Items35"), resources.GetString("ComboBoxFast2.Items36"), resources.GetString("ComboBoxFast2.Items37"), resources.GetString("ComboBoxFast2.Items38")})
        Me.ComboBoxFast2.Name = "ComboBoxFast2"
        '
        'Label186
        '
        resources.ApplyResources(Me.Label186, "Label186")
        Me.Label186.ForeColor = System.Drawing.Color.White
        Me.Label186.Name = "Label186"
        '
        'Label180
        '
        resources.ApplyResources(Me.Label180, "Label180")
        Me.Label180.ForeColor = System.Drawing.Color.White
        Me.Label180.Name = "Label180"
        '
        'ComboBoxFast1
        '
        Me.ComboBoxFast1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxFast1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxFast1, "ComboBoxFast1")
        Me.ComboBoxFast1.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxFast1.FormattingEnabled = True
        Me.ComboBoxFast1.Items.AddRange(New Object() {resources.GetString("ComboBoxFast1.Items"), resources.GetString("ComboBoxFast1.Items1"), resources.GetString("ComboBoxFast1.Items2"), resources.GetString("ComboBoxFast1.Items3"), resources.GetString("ComboBoxFast1.Items4"), resources.GetString("ComboBoxFast1.Items5"), resources.GetString("ComboBoxFast1.Items6"), resources.GetString("ComboBoxFast1.Items7"), resources.GetString("ComboBoxFast1.Items8"), resources.GetString("ComboBoxFast1.Items9"), resources.GetString("ComboBoxFast1.Items10"), resources.GetString("ComboBoxFast1.Items11"), resources.GetString("ComboBoxFast1.Items12"), resources.GetString("ComboBoxFast1.Items13"), resources.GetString("ComboBoxFast1.Items14"), resources.GetString("ComboBoxFast1.Items15"), resources.GetString("ComboBoxFast1.Items16"), resources.GetString("ComboBoxFast1.Items17"), resources.GetString("ComboBoxFast1.Items18"), resources.GetString("ComboBoxFast1.Items19"), resources.GetString("ComboBoxFast1.Items20"), resources.GetString("ComboBoxFast1.Items21"), resources.GetString("ComboBoxFast1.Items22"), resources.GetString("ComboBoxFast1.Items23"), resources.GetString("ComboBoxFast1.Items24"), resources.GetString("ComboBoxFast1.Items25"), resources.GetString("ComboBoxFast1.Items26"), resources.GetString("ComboBoxFast1.Items27"), resources.GetString("ComboBoxFast1.Items28"), resources.GetString("ComboBoxFast1.Items29"), resources.GetString("ComboBoxFast1.Items30"), resources.GetString("ComboBoxFast1.Items31"), resources.GetString("ComboBoxFast1.Items32"), resources.GetString("ComboBoxFast1.Items33"), resources.GetString("ComboBoxFast1.Items34"), resources.GetString("ComboBoxFast1.Items35"), resources.GetString("ComboBoxFast1.Items36"), resources.GetString("ComboBoxFast1.Items37"), resources.GetString("ComboBoxFast1.Items38")})
        Me.ComboBoxFast1.Name = "ComboBoxFast1"
        '
        'TabPage31
        '
        resources.ApplyResources(Me.TabPage31, "TabPage31")
        Me.TabPage31.Controls.Add(Me.DratefenGroupBoxAllarmeIncr2)
        Me.TabPage31.Controls.Add(Me.ComboBoxAbilitaIncrementoIN2)
        Me.TabPage31.Controls.Add(Me.Label335)
        Me.TabPage31.Controls.Add(Me.DratefenGroupBoxAllarmeIncr1)
        Me.TabPage31.Controls.Add(Me.ComboBoxAbilitaIncrementoIN1)
        Me.TabPage31.Controls.Add(Me.Label342)
        Me.TabPage31.Controls.Add(Me.Label343)
        Me.TabPage31.Name = "TabPage31"
        Me.TabPage31.UseVisualStyleBackColor = True
        '
        'DratefenGroupBoxAllarmeIncr2
        '
        Me.DratefenGroupBoxAllarmeIncr2.Controls.Add(Me.ComboBoxTempoIncrementoIN2)
        Me.DratefenGroupBoxAllarmeIncr2.Controls.Add(Me.Label148)
        Me.DratefenGroupBoxAllarmeIncr2.Controls.Add(Me.TextBoxAlarmIncr2)
        Me.DratefenGroupBoxAllarmeIncr2.Controls.Add(Me.NumericUpDownSoglia2)
        Me.DratefenGroupBoxAllarmeIncr2.Controls.Add(Me.Label334)
        Me.DratefenGroupBoxAllarmeIncr2.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxAllarmeIncr2, "DratefenGroupBoxAllarmeIncr2")
        Me.DratefenGroupBoxAllarmeIncr2.Name = "DratefenGroupBoxAllarmeIncr2"
        Me.DratefenGroupBoxAllarmeIncr2.TabStop = False
        '
        'ComboBoxTempoIncrementoIN2
        '
        Me.ComboBoxTempoIncrementoIN2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxTempoIncrementoIN2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxTempoIncrementoIN2, "ComboBoxTempoIncrementoIN2")
        Me.ComboBoxTempoIncrementoIN2.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxTempoIncrementoIN2.FormattingEnabled = True
        Me.ComboBoxTempoIncrementoIN2.Items.AddRange(New Object() {resources.GetString("ComboBoxTempoIncrementoIN2.Items"), resources.GetString("ComboBoxTempoIncrementoIN2.Items1"), resources.GetString("ComboBoxTempoIncrementoIN2.Items2")})
        Me.ComboBoxTempoIncrementoIN2.Name = "ComboBoxTempoIncrementoIN2"
        '
        'Label148
        '
        resources.ApplyResources(Me.Label148, "Label148")
        Me.Label148.ForeColor = System.Drawing.Color.White
        Me.Label148.Name = "Label148"
        '
        'TextBoxAlarmIncr2
        '
        resources.ApplyResources(Me.TextBoxAlarmIncr2, "TextBoxAlarmIncr2")
        Me.TextBoxAlarmIncr2.Name = "TextBoxAlarmIncr2"
        '
        'NumericUpDownSoglia2
        '
        Me.NumericUpDownSoglia2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownSoglia2, "NumericUpDownSoglia2")
        Me.NumericUpDownSoglia2.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownSoglia2.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.NumericUpDownSoglia2.Name = "NumericUpDownSoglia2"
        Me.NumericUpDownSoglia2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label334
        '
        resources.ApplyResources(Me.Label334, "Label334")
        Me.Label334.ForeColor = System.Drawing.Color.White
        Me.Label334.Name = "Label334"
        '
        'ComboBoxAbilitaIncrementoIN2
        '
        Me.ComboBoxAbilitaIncrementoIN2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAbilitaIncrementoIN2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxAbilitaIncrementoIN2, "ComboBoxAbilitaIncrementoIN2")
        Me.ComboBoxAbilitaIncrementoIN2.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAbilitaIncrementoIN2.FormattingEnabled = True
        Me.ComboBoxAbilitaIncrementoIN2.Items.AddRange(New Object() {resources.GetString("ComboBoxAbilitaIncrementoIN2.Items"), resources.GetString("ComboBoxAbilitaIncrementoIN2.Items1")})
        Me.ComboBoxAbilitaIncrementoIN2.Name = "ComboBoxAbilitaIncrementoIN2"
        '
        'Label335
        '
        resources.ApplyResources(Me.Label335, "Label335")
        Me.Label335.ForeColor = System.Drawing.Color.White
        Me.Label335.Name = "Label335"
        '
        'DratefenGroupBoxAllarmeIncr1
        '
        Me.DratefenGroupBoxAllarmeIncr1.Controls.Add(Me.ComboBoxTempoIncrementoIN1)
        Me.DratefenGroupBoxAllarmeIncr1.Controls.Add(Me.Label340)
        Me.DratefenGroupBoxAllarmeIncr1.Controls.Add(Me.TextBoxAlarmIncr1)
        Me.DratefenGroupBoxAllarmeIncr1.Controls.Add(Me.NumericUpDownSoglia1)
        Me.DratefenGroupBoxAllarmeIncr1.Controls.Add(Me.Label341)
        Me.DratefenGroupBoxAllarmeIncr1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxAllarmeIncr1, "DratefenGroupBoxAllarmeIncr1")
        Me.DratefenGroupBoxAllarmeIncr1.Name = "DratefenGroupBoxAllarmeIncr1"
        Me.DratefenGroupBoxAllarmeIncr1.TabStop = False
        '
        'ComboBoxTempoIncrementoIN1
        '
        Me.ComboBoxTempoIncrementoIN1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxTempoIncrementoIN1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxTempoIncrementoIN1, "ComboBoxTempoIncrementoIN1")
        Me.ComboBoxTempoIncrementoIN1.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxTempoIncrementoIN1.FormattingEnabled = True
        Me.ComboBoxTempoIncrementoIN1.Items.AddRange(New Object() {resources.GetString("ComboBoxTempoIncrementoIN1.Items"), resources.GetString("ComboBoxTempoIncrementoIN1.Items1"), resources.GetString("ComboBoxTempoIncrementoIN1.Items2")})
        Me.ComboBoxTempoIncrementoIN1.Name = "ComboBoxTempoIncrementoIN1"
        '
        'Label340
        '
        resources.ApplyResources(Me.Label340, "Label340")
        Me.Label340.ForeColor = System.Drawing.Color.White
        Me.Label340.Name = "Label340"
        '
        'TextBoxAlarmIncr1
        '
        resources.ApplyResources(Me.TextBoxAlarmIncr1, "TextBoxAlarmIncr1")
        Me.TextBoxAlarmIncr1.Name = "TextBoxAlarmIncr1"
        '
        'NumericUpDownSoglia1
        '
        Me.NumericUpDownSoglia1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownSoglia1, "NumericUpDownSoglia1")
        Me.NumericUpDownSoglia1.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownSoglia1.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.NumericUpDownSoglia1.Name = "NumericUpDownSoglia1"
        Me.NumericUpDownSoglia1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label341
        '
        resources.ApplyResources(Me.Label341, "Label341")
    End Sub
End Class
