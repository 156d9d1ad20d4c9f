Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        '
        'RichTextBox46
        '
        resources.ApplyResources(Me.RichTextBox46, "RichTextBox46")
        Me.RichTextBox46.Name = "RichTextBox46"
        '
        'ComboBox18
        '
        resources.ApplyResources(Me.ComboBox18, "ComboBox18")
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Items.AddRange(New Object() {resources.GetString("ComboBox18.Items"), resources.GetString("ComboBox18.Items1")})
        Me.ComboBox18.Name = "ComboBox18"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.ComboBox19)
        Me.GroupBox21.Controls.Add(Me.RichTextBox47)
        Me.GroupBox21.Controls.Add(Me.TextBox9)
        Me.GroupBox21.Controls.Add(Me.PictureBox8)
        Me.GroupBox21.Controls.Add(Me.RichTextBox48)
        resources.ApplyResources(Me.GroupBox21, "GroupBox21")
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.TabStop = False
        '
        'ComboBox19
        '
        resources.ApplyResources(Me.ComboBox19, "ComboBox19")
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Items.AddRange(New Object() {resources.GetString("ComboBox19.Items"), resources.GetString("ComboBox19.Items1")})
        Me.ComboBox19.Name = "ComboBox19"
        '
        'RichTextBox47
        '
        Me.RichTextBox47.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox47, "RichTextBox47")
        Me.RichTextBox47.Name = "RichTextBox47"
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBox9, "TextBox9")
        Me.TextBox9.ForeColor = System.Drawing.Color.Red
        Me.TextBox9.Name = "TextBox9"
        '
        'PictureBox8
        '
        resources.ApplyResources(Me.PictureBox8, "PictureBox8")
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.TabStop = False
        '
        'RichTextBox48
        '
        Me.RichTextBox48.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox48, "RichTextBox48")
        Me.RichTextBox48.Name = "RichTextBox48"
        '
        'RichTextBox49
        '
        Me.RichTextBox49.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox49, "RichTextBox49")
        Me.RichTextBox49.Name = "RichTextBox49"
        '
        'TabPage19
        '
        Me.TabPage19.Controls.Add(Me.GroupBox22)
        Me.TabPage19.Controls.Add(Me.RichTextBox51)
        resources.ApplyResources(Me.TabPage19, "TabPage19")
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.UseVisualStyleBackColor = True
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.ComboBox20)
        Me.GroupBox22.Controls.Add(Me.RichTextBox50)
        resources.ApplyResources(Me.GroupBox22, "GroupBox22")
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.TabStop = False
        '
        'ComboBox20
        '
        resources.ApplyResources(Me.ComboBox20, "ComboBox20")
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Items.AddRange(New Object() {resources.GetString("ComboBox20.Items"), resources.GetString("ComboBox20.Items1")})
        Me.ComboBox20.Name = "ComboBox20"
        '
        'RichTextBox50
        '
        Me.RichTextBox50.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox50, "RichTextBox50")
        Me.RichTextBox50.Name = "RichTextBox50"
        '
        'RichTextBox51
        '
        Me.RichTextBox51.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox51, "RichTextBox51")
        Me.RichTextBox51.Name = "RichTextBox51"
        '
        'TabPage20
        '
        Me.TabPage20.Controls.Add(Me.GroupBox23)
        Me.TabPage20.Controls.Add(Me.RichTextBox54)
        Me.TabPage20.Controls.Add(Me.GroupBox24)
        resources.ApplyResources(Me.TabPage20, "TabPage20")
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.RichTextBox52)
        Me.GroupBox23.Controls.Add(Me.ComboBox21)
        Me.GroupBox23.Controls.Add(Me.RichTextBox53)
        resources.ApplyResources(Me.GroupBox23, "GroupBox23")
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.TabStop = False
        '
        'RichTextBox52
        '
        Me.RichTextBox52.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox52, "RichTextBox52")
        Me.RichTextBox52.Name = "RichTextBox52"
        '
        'ComboBox21
        '
        resources.ApplyResources(Me.ComboBox21, "ComboBox21")
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.Items.AddRange(New Object() {resources.GetString("ComboBox21.Items"), resources.GetString("ComboBox21.Items1")})
        Me.ComboBox21.Name = "ComboBox21"
        '
        'RichTextBox53
        '
        Me.RichTextBox53.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox53, "RichTextBox53")
        Me.RichTextBox53.Name = "RichTextBox53"
        '
        'RichTextBox54
        '
        Me.RichTextBox54.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox54, "RichTextBox54")
        Me.RichTextBox54.Name = "RichTextBox54"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.RichTextBox55)
        Me.GroupBox24.Controls.Add(Me.RichTextBox56)
        Me.GroupBox24.Controls.Add(Me.RichTextBox57)
        Me.GroupBox24.Controls.Add(Me.TextBox10)
        Me.GroupBox24.Controls.Add(Me.TrackBar2)
        resources.ApplyResources(Me.GroupBox24, "GroupBox24")
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.TabStop = False
        '
        'RichTextBox55
        '
        Me.RichTextBox55.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox55, "RichTextBox55")
        Me.RichTextBox55.Name = "RichTextBox55"
        '
        'RichTextBox56
        '
        Me.RichTextBox56.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox56, "RichTextBox56")
        Me.RichTextBox56.Name = "RichTextBox56"
        '
        'RichTextBox57
        '
        Me.RichTextBox57.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox57, "RichTextBox57")
        Me.RichTextBox57.Name = "RichTextBox57"
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBox10, "TextBox10")
        Me.TextBox10.ForeColor = System.Drawing.Color.Red
        Me.TextBox10.Name = "TextBox10"
        '
        'TrackBar2
        '
        Me.TrackBar2.BackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.TrackBar2, "TrackBar2")
        Me.TrackBar2.LargeChange = 1
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Value = 10
        '
        'TabPage21
        '
        Me.TabPage21.Controls.Add(Me.GroupBox25)
        Me.TabPage21.Controls.Add(Me.GroupBox26)
        Me.TabPage21.Controls.Add(Me.RichTextBox60)
        resources.ApplyResources(Me.TabPage21, "TabPage21")
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.ComboBox22)
        Me.GroupBox25.Controls.Add(Me.RichTextBox58)
        resources.ApplyResources(Me.GroupBox25, "GroupBox25")
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.TabStop = False
        '
        'ComboBox22
        '
        resources.ApplyResources(Me.ComboBox22, "ComboBox22")
        Me.ComboBox22.FormattingEnabled = True
        Me.ComboBox22.Items.AddRange(New Object() {resources.GetString("ComboBox22.Items"), resources.GetString("ComboBox22.Items1")})
        Me.ComboBox22.Name = "ComboBox22"
        '
        'RichTextBox58
        '
        Me.RichTextBox58.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox58, "RichTextBox58")
        Me.RichTextBox58.Name = "RichTextBox58"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.ComboBox23)
        Me.GroupBox26.Controls.Add(Me.RichTextBox59)
        resources.ApplyResources(Me.GroupBox26, "GroupBox26")
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.TabStop = False
        '
        'ComboBox23
        '
        resources.ApplyResources(Me.ComboBox23, "ComboBox23")
        Me.ComboBox23.FormattingEnabled = True
        Me.ComboBox23.Items.AddRange(New Object() {resources.GetString("ComboBox23.Items"), resources.GetString("ComboBox23.Items1"), resources.GetString("ComboBox23.Items2")})
        Me.ComboBox23.Name = "ComboBox23"
        '
        'RichTextBox59
        '
        Me.RichTextBox59.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox59, "RichTextBox59")
        Me.RichTextBox59.Name = "RichTextBox59"
        '
        'RichTextBox60
        '
        Me.RichTextBox60.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox60, "RichTextBox60")
        Me.RichTextBox60.Name = "RichTextBox60"
        '
        'TabPage22
        '
        Me.TabPage22.Controls.Add(Me.RichTextBox61)
        Me.TabPage22.Controls.Add(Me.Label32)
        Me.TabPage22.Controls.Add(Me.TextBox11)
        Me.TabPage22.Controls.Add(Me.GroupBox27)
        Me.TabPage22.Controls.Add(Me.GroupBox28)
        Me.TabPage22.Controls.Add(Me.RichTextBox68)
        resources.ApplyResources(Me.TabPage22, "TabPage22")
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.UseVisualStyleBackColor = True
        '
        'RichTextBox61
        '
        Me.RichTextBox61.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox61, "RichTextBox61")
        Me.RichTextBox61.Name = "RichTextBox61"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        '
        'TextBox11
        '
        resources.ApplyResources(Me.TextBox11, "TextBox11")
        Me.TextBox11.Name = "TextBox11"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.ComboBox24)
        Me.GroupBox27.Controls.Add(Me.RichTextBox62)
        Me.GroupBox27.Controls.Add(Me.RichTextBox63)
        Me.GroupBox27.Controls.Add(Me.TextBox12)
        Me.GroupBox27.Controls.Add(Me.RichTextBox64)
        Me.GroupBox27.Controls.Add(Me.NumericUpDown11)
        resources.ApplyResources(Me.GroupBox27, "GroupBox27")
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.TabStop = False
        '
        'ComboBox24
        '
        resources.ApplyResources(Me.ComboBox24, "ComboBox24")
        Me.ComboBox24.FormattingEnabled = True
        Me.ComboBox24.Items.AddRange(New Object() {resources.GetString("ComboBox24.Items"), resources.GetString("ComboBox24.Items1"), resources.GetString("ComboBox24.Items2"), resources.GetString("ComboBox24.Items3"), resources.GetString("ComboBox24.Items4"), resources.GetString("ComboBox24.Items5"), resources.GetString("ComboBox24.Items6"), resources.GetString("ComboBox24.Items7")})
        Me.ComboBox24.Name = "ComboBox24"
        '
        'RichTextBox62
        '
        Me.RichTextBox62.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox62, "RichTextBox62")
        Me.RichTextBox62.Name = "RichTextBox62"
        '
        'RichTextBox63
        '
        Me.RichTextBox63.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox63, "RichTextBox63")
        Me.RichTextBox63.Name = "RichTextBox63"
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBox12, "TextBox12")
        Me.TextBox12.ForeColor = System.Drawing.Color.Red
        Me.TextBox12.Name = "TextBox12"
        '
        'RichTextBox64
        '
        Me.RichTextBox64.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox64, "RichTextBox64")
        Me.RichTextBox64.Name = "RichTextBox64"
        '
        'NumericUpDown11
        '
        resources.ApplyResources(Me.NumericUpDown11, "NumericUpDown11")
        Me.NumericUpDown11.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown11.Name = "NumericUpDown11"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.ComboBox25)
        Me.GroupBox28.Controls.Add(Me.RichTextBox65)
        Me.GroupBox28.Controls.Add(Me.RichTextBox66)
        Me.GroupBox28.Controls.Add(Me.TextBox13)
        Me.GroupBox28.Controls.Add(Me.RichTextBox67)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown12)
        resources.ApplyResources(Me.GroupBox28, "GroupBox28")
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.TabStop = False
        '
        'ComboBox25
        '
        resources.ApplyResources(Me.ComboBox25, "ComboBox25")
        Me.ComboBox25.FormattingEnabled = True
        Me.ComboBox25.Items.AddRange(New Object() {resources.GetString("ComboBox25.Items"), resources.GetString("ComboBox25.Items1"), resources.GetString("ComboBox25.Items2"), resources.GetString("ComboBox25.Items3"), resources.GetString("ComboBox25.Items4"), resources.GetString("ComboBox25.Items5"), resources.GetString("ComboBox25.Items6"), resources.GetString("ComboBox25.Items7"), resources.GetString("ComboBox25.Items8")})
        Me.ComboBox25.Name = "ComboBox25"
        '
        'RichTextBox65
        '
        Me.RichTextBox65.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox65, "RichTextBox65")
        Me.RichTextBox65.Name = "RichTextBox65"
        '
        'RichTextBox66
        '
        Me.RichTextBox66.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox66, "RichTextBox66")
        Me.RichTextBox66.Name = "RichTextBox66"
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBox13, "TextBox13")
        Me.TextBox13.ForeColor = System.Drawing.Color.Red
        Me.TextBox13.Name = "TextBox13"
        '
        'RichTextBox67
        '
        Me.RichTextBox67.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox67, "RichTextBox67")
        Me.RichTextBox67.Name = "RichTextBox67"
        '
        'NumericUpDown12
        '
        resources.ApplyResources(Me.NumericUpDown12, "NumericUpDown12")
        Me.NumericUpDown12.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown12.Name = "NumericUpDown12"
        '
        'RichTextBox68
        '
        Me.RichTextBox68.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox68, "RichTextBox68")
        Me.RichTextBox68.Name = "RichTextBox68"
        '
        'TabPage23
        '
        Me.TabPage23.Controls.Add(Me.GroupBox29)
        Me.TabPage23.Controls.Add(Me.GroupBox30)
        Me.TabPage23.Controls.Add(Me.GroupBox31)
        Me.TabPage23.Controls.Add(Me.GroupBox32)
        Me.TabPage23.Controls.Add(Me.GroupBox33)
        Me.TabPage23.Controls.Add(Me.RichTextBox74)
        resources.ApplyResources(Me.TabPage23, "TabPage23")
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.ComboBox26)
        Me.GroupBox29.Controls.Add(Me.RichTextBox69)
        resources.ApplyResources(Me.GroupBox29, "GroupBox29")
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.TabStop = False
        '
        'ComboBox26
        '
        resources.ApplyResources(Me.ComboBox26, "ComboBox26")
        Me.ComboBox26.FormattingEnabled = True
        Me.ComboBox26.Items.AddRange(New Object() {resources.GetString("ComboBox26.Items"), resources.GetString("ComboBox26.Items1")})
        Me.ComboBox26.Name = "ComboBox26"
        '
        'RichTextBox69
        '
        Me.RichTextBox69.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox69, "RichTextBox69")
        Me.RichTextBox69.Name = "RichTextBox69"
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.NumericUpDown13)
        Me.GroupBox30.Controls.Add(Me.RichTextBox70)
        resources.ApplyResources(Me.GroupBox30, "GroupBox30")
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.TabStop = False
        '
        'NumericUpDown13
        '
        Me.NumericUpDown13.BackColor = System.Drawing.Color.Black
        Me.NumericUpDown13.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.NumericUpDown13, "NumericUpDown13")
        Me.NumericUpDown13.ForeColor = System.Drawing.Color.Red
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NumericUpDown13.Minimum = New Decimal(New Integer() {19999999, 0, 0, -2147483648})
        Me.NumericUpDown13.Name = "NumericUpDown13"
        '
        'RichTextBox70
        '
        Me.RichTextBox70.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox70, "RichTextBox70")
        Me.RichTextBox70.Name = "RichTextBox70"
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.NumericUpDown14)
        Me.GroupBox31.Controls.Add(Me.RichTextBox71)
        resources.ApplyResources(Me.GroupBox31, "GroupBox31")
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.TabStop = False
        '
        'NumericUpDown14
        '
        Me.NumericUpDown14.BackColor = System.Drawing.Color.Black
        Me.NumericUpDown14.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.NumericUpDown14, "NumericUpDown14")
        Me.NumericUpDown14.ForeColor = System.Drawing.Color.Red
        Me.NumericUpDown14.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NumericUpDown14.Minimum = New Decimal(New Integer() {19999999, 0, 0, -2147483648})
        Me.NumericUpDown14.Name = "NumericUpDown14"
        '
        'RichTextBox71
        '
        Me.RichTextBox71.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox71, "RichTextBox71")
        Me.RichTextBox71.Name = "RichTextBox71"
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.ComboBox27)
        Me.GroupBox32.Controls.Add(Me.RichTextBox72)
        resources.ApplyResources(Me.GroupBox32, "GroupBox32")
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.TabStop = False
        '
        'ComboBox27
        '
        resources.ApplyResources(Me.ComboBox27, "ComboBox27")
        Me.ComboBox27.FormattingEnabled = True
        Me.ComboBox27.Items.AddRange(New Object() {resources.GetString("ComboBox27.Items"), resources.GetString("ComboBox27.Items1"), resources.GetString("ComboBox27.Items2"), resources.GetString("ComboBox27.Items3")})
        Me.ComboBox27.Name = "ComboBox27"
        '
        'RichTextBox72
        '
        Me.RichTextBox72.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox72, "RichTextBox72")
        Me.RichTextBox72.Name = "RichTextBox72"
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.ComboBox28)
        Me.GroupBox33.Controls.Add(Me.RichTextBox73)
        resources.ApplyResources(Me.GroupBox33, "GroupBox33")
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.TabStop = False
        '
        'ComboBox28
        '
        resources.ApplyResources(Me.ComboBox28, "ComboBox28")
        Me.ComboBox28.FormattingEnabled = True
        Me.ComboBox28.Items.AddRange(New Object() {resources.GetString("ComboBox28.Items"), resources.GetString("ComboBox28.Items1")})
        Me.ComboBox28.Name = "ComboBox28"
        '
        'RichTextBox73
        '
        Me.RichTextBox73.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox73, "RichTextBox73")
        Me.RichTextBox73.Name = "RichTextBox73"
        '
        'RichTextBox74
        '
        Me.RichTextBox74.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox74, "RichTextBox74")
        Me.RichTextBox74.Name = "RichTextBox74"
        '
        'Procedura_guidata
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Controls.Add(Me.ButtonHome)
        Me.Controls.Add(Me.btnAvanti)
        Me.Controls.Add(Me.btnIndietro)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.txtStato)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Tab)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.Black
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Procedura_guidata"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsSMScomandi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab.ResumeLayout(False)
        Me.TabPage0.ResumeLayout(False)
        Me.TabPage0.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage100.ResumeLayout(False)
        Me.TabPage100.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage29.ResumeLayout(False)
        Me.TabPage29.PerformLayout()
        Me.TabPage30.ResumeLayout(False)
        Me.TabPage30.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.DratefenGroupBox11.ResumeLayout(False)
        Me.DratefenGroupBox11.PerformLayout()
        Me.DratefenGroupBox4.ResumeLayout(False)
        Me.DratefenGroupBox4.PerformLayout()
        CType(Me.PictureBoxLedSMSRINGErr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxNoGSM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLedRing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLedCredit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLedRegistrazione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLedSMS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBox3.ResumeLayout(False)
        Me.DratefenGroupBox3.PerformLayout()
        Me.DratefenGroupBox2.ResumeLayout(False)
        Me.DratefenGroupBox2.PerformLayout()
        CType(Me.NumericTaratura, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBox1.ResumeLayout(False)
        Me.DratefenGroupBox1.PerformLayout()
        Me.DratefenGroupBox16.ResumeLayout(False)
        Me.DratefenGroupBox16.PerformLayout()
        Me.DratefenGroupBox15.ResumeLayout(False)
        Me.DratefenGroupBox15.PerformLayout()
        Me.DratefenGroupBox14.ResumeLayout(False)
        Me.DratefenGroupBox14.PerformLayout()
        Me.gbTestConf1.ResumeLayout(False)
        Me.gbTestConf1.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBoxIngresso1.ResumeLayout(False)
        Me.GroupBoxIngresso1.PerformLayout()
        Me.DratefenGroupBoxAltroOperatore.ResumeLayout(False)
        Me.DratefenGroupBoxAltroOperatore.PerformLayout()
        Me.DratefenGroupBoxTestoSMSCredito.ResumeLayout(False)
        Me.DratefenGroupBoxTestoSMSCredito.PerformLayout()
        Me.DratefenGroupBoxPINCode.ResumeLayout(False)
        Me.DratefenGroupBoxPINCode.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.DratefenGroupBox7.ResumeLayout(False)
        Me.DratefenGroupBox7.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.DratefenGroupBox8.ResumeLayout(False)
        Me.DratefenGroupBox8.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.DratefenGroupBoxAllarme1.ResumeLayout(False)
        Me.DratefenGroupBoxAllarme1.PerformLayout()
        CType(Me.NumericUpDownDelayIN1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.DratefenGroupBoxAllarme2.ResumeLayout(False)
        Me.DratefenGroupBoxAllarme2.PerformLayout()
        CType(Me.NumericUpDownDelayIN2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage200.ResumeLayout(False)
        Me.TabPage200.PerformLayout()
        Me.DratefenGroupBoxAllarme3.ResumeLayout(False)
        Me.DratefenGroupBoxAllarme3.PerformLayout()
        CType(Me.NumericUpDownDelayIN3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage210.ResumeLayout(False)
        Me.TabPage210.PerformLayout()
        Me.DratefenGroupBoxAllarme4.ResumeLayout(False)
        Me.DratefenGroupBoxAllarme4.PerformLayout()
        CType(Me.NumericUpDownDelayIN4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage140.ResumeLayout(False)
        Me.TabPage140.PerformLayout()
        Me.DratefenGroupBoxAllarmeVrete.ResumeLayout(False)
        Me.DratefenGroupBoxAllarmeVrete.PerformLayout()
        CType(Me.NumericUpDownDelayVreteAlarm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage150.ResumeLayout(False)
        Me.TabPage150.PerformLayout()
        Me.DratefenGroupBoxAlarmCount1.ResumeLayout(False)
        Me.DratefenGroupBoxAlarmCount1.PerformLayout()
        Me.DratefenGroupBoxComandoCount1.ResumeLayout(False)
        Me.DratefenGroupBoxComandoCount1.PerformLayout()
        Me.DratefenGroupBoxSMSCount1.ResumeLayout(False)
        Me.DratefenGroupBoxSMSCount1.PerformLayout()
        CType(Me.NumericUpDownAlarmvalueCount1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage35.ResumeLayout(False)
        Me.TabPage35.PerformLayout()
        Me.DratefenGroupBoxAlarmCount2.ResumeLayout(False)
        Me.DratefenGroupBoxAlarmCount2.PerformLayout()
        Me.DratefenGroupBoxComandoCount2.ResumeLayout(False)
        Me.DratefenGroupBoxComandoCount2.PerformLayout()
        Me.DratefenGroupBoxSMSCount2.ResumeLayout(False)
        Me.DratefenGroupBoxSMSCount2.PerformLayout()
        CType(Me.NumericUpDownAlarmvalueCount2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage24.ResumeLayout(False)
        Me.TabPage24.PerformLayout()
        Me.DratefenGroupBoxAlarmCount3.ResumeLayout(False)
        Me.DratefenGroupBoxAlarmCount3.PerformLayout()
        Me.DratefenGroupBoxComandoCount3.ResumeLayout(False)
        Me.DratefenGroupBoxComandoCount3.PerformLayout()
        Me.DratefenGroupBoxSMSCount3.ResumeLayout(False)
        Me.DratefenGroupBoxSMSCount3.PerformLayout()
        CType(Me.NumericUpDownAlarmvalueCount3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage38.ResumeLayout(False)
        Me.TabPage38.PerformLayout()
        Me.DratefenGroupBoxAlarmCount4.ResumeLayout(False)
        Me.DratefenGroupBoxAlarmCount4.PerformLayout()
        Me.DratefenGroupBoxComandoCount4.ResumeLayout(False)
        Me.DratefenGroupBoxComandoCount4.PerformLayout()
        Me.DratefenGroupBoxSMSCount4.ResumeLayout(False)
        Me.DratefenGroupBoxSMSCount4.PerformLayout()
        CType(Me.NumericUpDownAlarmvalueCount4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage160.ResumeLayout(False)
        Me.TabPage160.PerformLayout()
        Me.DratefenGroupBoxAlarmTot1.ResumeLayout(False)
        Me.DratefenGroupBoxAlarmTot1.PerformLayout()
        Me.DratefenGroupBoxComandoTot1.ResumeLayout(False)
        Me.DratefenGroupBoxComandoTot1.PerformLayout()
        Me.DratefenGroupBoxSMSTot1.ResumeLayout(False)
        Me.DratefenGroupBoxSMSTot1.PerformLayout()
        CType(Me.NumericUpDownAlarmValueTot1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage36.ResumeLayout(False)
        Me.TabPage36.PerformLayout()
        Me.DratefenGroupBoxAlarmTot2.ResumeLayout(False)
        Me.DratefenGroupBoxAlarmTot2.PerformLayout()
        Me.DratefenGroupBoxComandoTot2.ResumeLayout(False)
        Me.DratefenGroupBoxComandoTot2.PerformLayout()
        Me.DratefenGroupBoxSMSTot2.ResumeLayout(False)
        Me.DratefenGroupBoxSMSTot2.PerformLayout()
        CType(Me.NumericUpDownAlarmValueTot2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage25.ResumeLayout(False)
        Me.TabPage25.PerformLayout()
        Me.DratefenGroupBoxAlarmTot3.ResumeLayout(False)
        Me.DratefenGroupBoxAlarmTot3.PerformLayout()
        Me.DratefenGroupBoxComandoTot3.ResumeLayout(False)
        Me.DratefenGroupBoxComandoTot3.PerformLayout()
        Me.DratefenGroupBoxSMSTot3.ResumeLayout(False)
        Me.DratefenGroupBoxSMSTot3.PerformLayout()
        CType(Me.NumericUpDownAlarmValueTot3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage40.ResumeLayout(False)
        Me.TabPage40.PerformLayout()
        Me.DratefenGroupBoxAlarmTot4.ResumeLayout(False)
        Me.DratefenGroupBoxAlarmTot4.PerformLayout()
        Me.DratefenGroupBoxComandoTot4.ResumeLayout(False)
        Me.DratefenGroupBoxComandoTot4.PerformLayout()
        Me.DratefenGroupBoxSMSTot4.ResumeLayout(False)
        Me.DratefenGroupBoxSMSTot4.PerformLayout()
        CType(Me.NumericUpDownAlarmValueTot4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage170.ResumeLayout(False)
        Me.TabPage170.PerformLayout()
        Me.DratefenGroupBoxAllarmeTempMAX.ResumeLayout(False)
        Me.DratefenGroupBoxAllarmeTempMAX.PerformLayout()
        CType(Me.NumericUpDownAlarmValueTempMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownTempHyst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage39.ResumeLayout(False)
        Me.TabPage39.PerformLayout()
        Me.DratefenGroupBoxAllarmeTempMIN.ResumeLayout(False)
        Me.DratefenGroupBoxAllarmeTempMIN.PerformLayout()
        CType(Me.NumericUpDownAlarmValueTempMin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage180.ResumeLayout(False)
        Me.TabPage180.PerformLayout()
        Me.DratefenGroupBox13.ResumeLayout(False)
        Me.DratefenGroupBox13.PerformLayout()
        Me.TabPage190.ResumeLayout(False)
        Me.TabPage190.PerformLayout()
        CType(Me.numUpDownTemporizzazioneOut2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDownTemporizzazioneOut1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage31.ResumeLayout(False)
        Me.TabPage31.PerformLayout()
        Me.DratefenGroupBoxAllarmeIncr2.ResumeLayout(False)
        Me.DratefenGroupBoxAllarmeIncr2.PerformLayout()
        CType(Me.NumericUpDownSoglia2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBoxAllarmeIncr1.ResumeLayout(False)
        Me.DratefenGroupBoxAllarmeIncr1.PerformLayout()
        CType(Me.NumericUpDownSoglia1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage32.ResumeLayout(False)
        Me.TabPage32.PerformLayout()
        Me.DratefenGroupBoxAllarmeIncr4.ResumeLayout(False)
        Me.DratefenGroupBoxAllarmeIncr4.PerformLayout()
        CType(Me.NumericUpDownSoglia4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBoxAllarmeIncr3.ResumeLayout(False)
        Me.DratefenGroupBoxAllarmeIncr3.PerformLayout()
        CType(Me.NumericUpDownSoglia3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage37.ResumeLayout(False)
        Me.TabPage37.PerformLayout()
        Me.DratefenGroupBox21.ResumeLayout(False)
        Me.DratefenGroupBox21.PerformLayout()
        Me.DratefenGroupBox17.ResumeLayout(False)
        Me.DratefenGroupBox17.PerformLayout()
        Me.DratefenGroupBoxComandoCostoZero.ResumeLayout(False)
        Me.DratefenGroupBoxComandoCostoZero.PerformLayout()
        Me.DratefenGroupBoxDurataSquillo.ResumeLayout(False)
        Me.DratefenGroupBoxDurataSquillo.PerformLayout()
        CType(Me.NumericUpDownDurataSquillo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage41.ResumeLayout(False)
        Me.TabPage41.PerformLayout()
        Me.DratefenGroupBoxRubricaEstesa.ResumeLayout(False)
        Me.DratefenGroupBox5.ResumeLayout(False)
        Me.DratefenGroupBox5.PerformLayout()
        CType(Me.numUpDownIndiceRubricaCancellare, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBoxAggiungereRubrica.ResumeLayout(False)
        Me.DratefenGroupBoxAggiungereRubrica.PerformLayout()
        Me.DratefenGroupBox19.ResumeLayout(False)
        Me.DratefenGroupBox19.PerformLayout()
        Me.TabPage33.ResumeLayout(False)
        Me.TabPage33.PerformLayout()
        Me.DratefenGroupBoxDataOra.ResumeLayout(False)
        Me.DratefenGroupBoxDataOra.PerformLayout()
        CType(Me.NumUpDownSecond, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDownMinute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDownHour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDownYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDownMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDownDay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage28.ResumeLayout(False)
        Me.TabPage28.PerformLayout()
        Me.DratefenGroupBoxPasswordTascabile.ResumeLayout(False)
        Me.DratefenGroupBoxPasswordTascabile.PerformLayout()
        Me.TabPage26.ResumeLayout(False)
        Me.TabPage26.PerformLayout()
        Me.DratefenGroupBox18.ResumeLayout(False)
        Me.DratefenGroupBox18.PerformLayout()
        CType(Me.numModbusAddr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage27.ResumeLayout(False)
        Me.TabPage27.PerformLayout()
        Me.DratefenGroupBoxCfgTimer1.ResumeLayout(False)
        Me.DratefenGroupBoxCfgTimer1.PerformLayout()
        Me.DratefenGroupBoxTimerMinuti1.ResumeLayout(False)
        Me.DratefenGroupBoxTimerMinuti1.PerformLayout()
        CType(Me.NumericUpDownTimerMinuti1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBoxTimerMensile1.ResumeLayout(False)
        Me.DratefenGroupBoxTimerMensile1.PerformLayout()
        CType(Me.NumericUpDownMinutiTimerMensile1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownOreTimerMensile1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownGiornoTimerMensile1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBoxTimerSettimanale1.ResumeLayout(False)
        Me.DratefenGroupBoxTimerSettimanale1.PerformLayout()
        CType(Me.NumericUpDownMinutiTimerSettimanale1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownOreTimerSettimanale1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage34.ResumeLayout(False)
        Me.TabPage34.PerformLayout()
        Me.DratefenGroupBoxCfgTimer2.ResumeLayout(False)
        Me.DratefenGroupBoxCfgTimer2.PerformLayout()
        Me.DratefenGroupBoxTimerMinuti2.ResumeLayout(False)
        Me.DratefenGroupBoxTimerMinuti2.PerformLayout()
        CType(Me.NumericUpDownTimerMinuti2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBoxTimerMensile2.ResumeLayout(False)
        Me.DratefenGroupBoxTimerMensile2.PerformLayout()
        CType(Me.NumericUpDownMinutiTimerMensile2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownOreTimerMensile2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownGiornoTimerMensile2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBoxTimerSettimanale2.ResumeLayout(False)
        Me.DratefenGroupBoxTimerSettimanale2.PerformLayout()
        CType(Me.NumericUpDownMinutiTimerSettimanale2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownOreTimerSettimanale2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage42.ResumeLayout(False)
        Me.TabPage42.PerformLayout()
        Me.DratefenGroupBoxCfgTimer3.ResumeLayout(False)
        Me.DratefenGroupBoxCfgTimer3.PerformLayout()
        Me.DratefenGroupBoxTimerMinuti3.ResumeLayout(False)
        Me.DratefenGroupBoxTimerMinuti3.PerformLayout()
        CType(Me.NumericUpDownTimerMinuti3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBoxTimerMensile3.ResumeLayout(False)
        Me.DratefenGroupBoxTimerMensile3.PerformLayout()
        CType(Me.NumericUpDownMinutiTimerMensile3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownOreTimerMensile3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownGiornoTimerMensile3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBoxTimerSettimanale3.ResumeLayout(False)
        Me.DratefenGroupBoxTimerSettimanale3.PerformLayout()
        CType(Me.NumericUpDownMinutiTimerSettimanale3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownOreTimerSettimanale3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage43.ResumeLayout(False)
        Me.TabPage43.PerformLayout()
        Me.DratefenGroupBoxCfgTimer4.ResumeLayout(False)
        Me.DratefenGroupBoxCfgTimer4.PerformLayout()
        Me.DratefenGroupBoxTimerMinuti4.ResumeLayout(False)
        Me.DratefenGroupBoxTimerMinuti4.PerformLayout()
        CType(Me.NumericUpDownTimerMinuti4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBoxTimerMensile4.ResumeLayout(False)
        Me.DratefenGroupBoxTimerMensile4.PerformLayout()
        CType(Me.NumericUpDownMinutiTimerMensile4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownOreTimerMensile4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownGiornoTimerMensile4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBoxTimerSettimanale4.ResumeLayout(False)
        Me.DratefenGroupBoxTimerSettimanale4.PerformLayout()
        CType(Me.NumericUpDownMinutiTimerSettimanale4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownOreTimerSettimanale4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage45.ResumeLayout(False)
        Me.TabPage45.PerformLayout()
        Me.TabPage46.ResumeLayout(False)
        Me.TabPage46.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage47.ResumeLayout(False)
        Me.TabPage47.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage48.ResumeLayout(False)
        Me.TabPage48.PerformLayout()
        Me.DratefenGroupBoxPesatura1.ResumeLayout(False)
        Me.DratefenGroupBoxPesatura1.PerformLayout()
        CType(Me.NumericUpDownPesoImpulsoCount1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDownDecimal1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage49.ResumeLayout(False)
        Me.TabPage49.PerformLayout()
        Me.DratefenGroupBoxPesatura2.ResumeLayout(False)
        Me.DratefenGroupBoxPesatura2.PerformLayout()
        CType(Me.NumericUpDownPesoImpulsoCount2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDownDecimal2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage50.ResumeLayout(False)
        Me.TabPage50.PerformLayout()
        Me.DratefenGroupBoxPesatura3.ResumeLayout(False)
        Me.DratefenGroupBoxPesatura3.PerformLayout()
        CType(Me.NumericUpDownPesoImpulsoCount3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDownDecimal3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage51.ResumeLayout(False)
        Me.TabPage51.PerformLayout()
        Me.DratefenGroupBoxPesatura4.ResumeLayout(False)
        Me.DratefenGroupBoxPesatura4.PerformLayout()
        CType(Me.NumericUpDownPesoImpulsoCount4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDownDecimal4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage52.ResumeLayout(False)
        Me.TabPage52.PerformLayout()
        Me.DratefenGroupBox12.ResumeLayout(False)
        Me.DratefenGroupBox12.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage15.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage16.ResumeLayout(False)
        Me.TabPage16.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage17.ResumeLayout(False)
        Me.TabPage17.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage18.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage19.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.TabPage20.ResumeLayout(False)
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage21.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.TabPage22.ResumeLayout(False)
        Me.TabPage22.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage23.ResumeLayout(False)
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox30.ResumeLayout(False)
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox31.ResumeLayout(False)
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox33.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
