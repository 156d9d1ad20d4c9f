Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        resources.ApplyResources(Label92, "Label92")
        Label92.ForeColor = System.Drawing.Color.White
        Label92.Name = "Label92"
        resources.ApplyResources(Label98, "Label98")
        Label98.ForeColor = System.Drawing.Color.White
        Label98.Name = "Label98"
        NumericUpDown1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown1, "NumericUpDown1")
        NumericUpDown1.ForeColor = System.Drawing.Color.Black
        NumericUpDown1.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        NumericUpDown1.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        NumericUpDown1.Name = "NumericUpDown1"
        NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Label108, "Label108")
        Label108.ForeColor = System.Drawing.Color.White
        Label108.Name = "Label108"
        NumericUpDown2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown2, "NumericUpDown2")
        NumericUpDown2.ForeColor = System.Drawing.Color.Black
        NumericUpDown2.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        NumericUpDown2.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        NumericUpDown2.Name = "NumericUpDown2"
        NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(TextBox1, "TextBox1")
        TextBox1.Name = "TextBox1"
        TextBox1.ReadOnly = True
        NumericUpDown3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown3, "NumericUpDown3")
        NumericUpDown3.ForeColor = System.Drawing.Color.Black
        NumericUpDown3.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        NumericUpDown3.Name = "NumericUpDown3"
        NumericUpDown3.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        resources.ApplyResources(TextBox2, "TextBox2")
        TextBox2.Name = "TextBox2"
        TextBox2.ReadOnly = True
        resources.ApplyResources(Label114, "Label114")
        Label114.ForeColor = System.Drawing.Color.White
        Label114.Name = "Label114"
        NumericUpDown4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown4, "NumericUpDown4")
        NumericUpDown4.ForeColor = System.Drawing.Color.Black
        NumericUpDown4.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        NumericUpDown4.Name = "NumericUpDown4"
        NumericUpDown4.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        resources.ApplyResources(Label117, "Label117")
        Label117.ForeColor = System.Drawing.Color.White
        Label117.Name = "Label117"
        resources.ApplyResources(Label83, "Label83")
        Label83.ForeColor = System.Drawing.Color.White
        Label83.Name = "Label83"
        Button2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Button2, "Button2")
        Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Button2.Name = "Button2"
        Button2.UseVisualStyleBackColor = False
        ProgressBar1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(ProgressBar1, "ProgressBar1")
        ProgressBar1.Name = "ProgressBar1"
        ProgressBar1.Value = 35
        Button8.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Button8, "Button8")
        Button8.Cursor = System.Windows.Forms.Cursors.Hand
        Button8.Name = "Button8"
        Button8.UseVisualStyleBackColor = False
        resources.ApplyResources(Label93, "Label93")
        Label93.ForeColor = System.Drawing.Color.White
        Label93.Name = "Label93"
        resources.ApplyResources(Label95, "Label95")
        Label95.ForeColor = System.Drawing.Color.White
        Label95.Name = "Label95"
        Button9.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Button9, "Button9")
        Button9.Cursor = System.Windows.Forms.Cursors.Hand
        Button9.Name = "Button9"
        Button9.UseVisualStyleBackColor = False
        resources.ApplyResources(Label96, "Label96")
        Label96.ForeColor = System.Drawing.Color.White
        Label96.Name = "Label96"
        resources.ApplyResources(Label97, "Label97")
        Label97.ForeColor = System.Drawing.Color.White
        Label97.Name = "Label97"
        Button10.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Button10, "Button10")
        Button10.Cursor = System.Windows.Forms.Cursors.Hand
        Button10.Name = "Button10"
        Button10.UseVisualStyleBackColor = False
        Timer3.Interval = 500
        Timer6.Interval = 500
        NumericUpDown22.BackColor = System.Drawing.Color.LightSkyBlue
        NumericUpDown22.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(NumericUpDown22, "NumericUpDown22")
        NumericUpDown22.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        NumericUpDown22.Name = "NumericUpDown22"
        DsSMScomandi.DataSetName = "dsSMScomandi"
        DsSMScomandi.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        DataTable1BindingSource.DataMember = "DataTable1"
        DataTable1BindingSource.DataSource = Me.DsSMScomandi
        Tab.Controls.Add(TabPage0)
        Tab.Controls.Add(TabPage1)
        Tab.Controls.Add(TabPage100)
        Tab.Controls.Add(TabPage6)
        Tab.Controls.Add(TabPage29)
        Tab.Controls.Add(TabPage30)
        Tab.Controls.Add(TabPage7)
        Tab.Controls.Add(TabPage8)
        Tab.Controls.Add(TabPage9)
        Tab.Controls.Add(TabPage10)
        Tab.Controls.Add(TabPage2)
        Tab.Controls.Add(TabPage3)
        Tab.Controls.Add(TabPage4)
        Tab.Controls.Add(TabPage11)
        Tab.Controls.Add(TabPage12)
        Tab.Controls.Add(TabPage200)
        Tab.Controls.Add(TabPage210)
        Tab.Controls.Add(TabPage140)
        Tab.Controls.Add(TabPage150)
        Tab.Controls.Add(TabPage35)
        Tab.Controls.Add(TabPage24)
        Tab.Controls.Add(TabPage38)
        Tab.Controls.Add(TabPage160)
        Tab.Controls.Add(TabPage36)
        Tab.Controls.Add(TabPage25)
        Tab.Controls.Add(TabPage40)
        Tab.Controls.Add(TabPage170)
        Tab.Controls.Add(TabPage39)
        Tab.Controls.Add(TabPage180)
        Tab.Controls.Add(TabPage190)
        Tab.Controls.Add(TabPage31)
        Tab.Controls.Add(TabPage32)
        Tab.Controls.Add(TabPage37)
        Tab.Controls.Add(TabPage41)
        Tab.Controls.Add(TabPage33)
        Tab.Controls.Add(TabPage5)
        Tab.Controls.Add(TabPage28)
        Tab.Controls.Add(TabPage26)
        Tab.Controls.Add(TabPage27)
        Tab.Controls.Add(TabPage34)
        Tab.Controls.Add(TabPage42)
        Tab.Controls.Add(TabPage43)
        Tab.Controls.Add(TabPage44)
        Tab.Controls.Add(TabPage45)
        Tab.Controls.Add(TabPage46)
        Tab.Controls.Add(TabPage47)
        Tab.Controls.Add(TabPage48)
        Tab.Controls.Add(TabPage49)
        Tab.Controls.Add(TabPage50)
        Tab.Controls.Add(TabPage51)
        Tab.Controls.Add(TabPage52)
        resources.ApplyResources(Tab, "Tab")
        Tab.Name = "Tab"
        Tab.SelectedIndex = 0
        '
        'TabPage0
        '
        TabPage0.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(TabPage0, "TabPage0")
        TabPage0.Controls.Add(Label579)
        TabPage0.Controls.Add(PictureBox2)
        TabPage0.Controls.Add(Label331)
        TabPage0.Controls.Add(Label330)
        TabPage0.Controls.Add(Label124)
        TabPage0.Controls.Add(Label_version)
        TabPage0.Controls.Add(Label123)
        TabPage0.Name = "TabPage0"
        TabPage0.UseVisualStyleBackColor = True
        '
        'Label579
        '
        resources.ApplyResources(Label579, "Label579")
        Label579.ForeColor = System.Drawing.Color.Red
        Label579.Name = "Label579"
        '
        'PictureBox2
        '
        resources.ApplyResources(PictureBox2, "PictureBox2")
        PictureBox2.Name = "PictureBox2"
        PictureBox2.TabStop = False
        '
        'Label331
        '
        resources.ApplyResources(Label331, "Label331")
        Label331.ForeColor = System.Drawing.Color.White
        Label331.Name = "Label331"
        '
        'Label330
        '
        resources.ApplyResources(Label330, "Label330")
        Label330.ForeColor = System.Drawing.Color.White
        Label330.Name = "Label330"
        '
        'Label124
        '
        resources.ApplyResources(Label124, "Label124")
        Label124.ForeColor = System.Drawing.Color.White
        Label124.Name = "Label124"
        '
        'Label_version
        '
        resources.ApplyResources(Label_version, "Label_version")
        Label_version.ForeColor = System.Drawing.Color.Red
        Label_version.Name = "Label_version"
        '
        'Label123
        '
        resources.ApplyResources(Label123, "Label123")
        Label123.ForeColor = System.Drawing.Color.White
        Label123.Name = "Label123"
        '
        'TabPage1
        '
        TabPage1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(TabPage1, "TabPage1")
        TabPage1.Controls.Add(Label322)
        TabPage1.Controls.Add(btnBootLoader)
        TabPage1.Controls.Add(Label304)
        TabPage1.Controls.Add(Label138)
        TabPage1.Controls.Add(Label135)
        TabPage1.Controls.Add(PictureBox19)
        TabPage1.Controls.Add(Label53)
        TabPage1.Controls.Add(Label193)
        TabPage1.Controls.Add(Label104)
        TabPage1.Controls.Add(Label102)
        TabPage1.Controls.Add(Label33)
        TabPage1.Controls.Add(Label13)
        TabPage1.Controls.Add(btnOffline)
        TabPage1.Controls.Add(btnRicercaAut)
        TabPage1.ForeColor = System.Drawing.Color.Black
        TabPage1.Name = "TabPage1"
        TabPage1.UseVisualStyleBackColor = True
        '
        'Label322
        '
        resources.ApplyResources(Label322, "Label322")
        Label322.BackColor = System.Drawing.Color.Transparent
        Label322.ForeColor = System.Drawing.Color.White
        Label322.Name = "Label322"
        '
        'btnBootLoader
        '
        btnBootLoader.BackColor = System.Drawing.Color.LightSkyBlue
        btnBootLoader.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(btnBootLoader, "btnBootLoader")
        btnBootLoader.Name = "btnBootLoader"
        btnBootLoader.UseVisualStyleBackColor = False
        '
        'Label304
        '
        resources.ApplyResources(Label304, "Label304")
        Label304.BackColor = System.Drawing.Color.Transparent
        Label304.ForeColor = System.Drawing.Color.White
        Label304.Name = "Label304"
        '
        'Label138
        '
        resources.ApplyResources(Label138, "Label138")
        Label138.BackColor = System.Drawing.Color.Transparent
        Label138.ForeColor = System.Drawing.Color.White
        Label138.Name = "Label138"
        '
        'Label135
        '
        resources.ApplyResources(Label135, "Label135")
        Label135.BackColor = System.Drawing.Color.Transparent
        Label135.ForeColor = System.Drawing.Color.White
        Label135.Name = "Label135"
        '
        'PictureBox19
        '
        resources.ApplyResources(PictureBox19, "PictureBox19")
        PictureBox19.Name = "PictureBox19"
        PictureBox19.TabStop = False
        '
        'Label53
        '
        resources.ApplyResources(Label53, "Label53")
        Label53.ForeColor = System.Drawing.Color.White
        Label53.Name = "Label53"
        '
        'Label193
        '
        Label193.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Label193, "Label193")
        Label193.Name = "Label193"
        '
        'Label104
        '
        resources.ApplyResources(Label104, "Label104")
        Label104.ForeColor = System.Drawing.Color.White
        Label104.Name = "Label104"
        '
        'Label102
        '
        resources.ApplyResources(Label102, "Label102")
        Label102.ForeColor = System.Drawing.Color.White
        Label102.Name = "Label102"
        '
        'Label33
        '
        resources.ApplyResources(Label33, "Label33")
        Label33.BackColor = System.Drawing.Color.Transparent
        Label33.ForeColor = System.Drawing.Color.White
        Label33.Name = "Label33"
        '
        'Label13
        '
        resources.ApplyResources(Label13, "Label13")
        Label13.BackColor = System.Drawing.Color.Transparent
        Label13.ForeColor = System.Drawing.Color.White
        Label13.Name = "Label13"
        '
        'btnOffline
        '
        btnOffline.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(btnOffline, "btnOffline")
        btnOffline.Cursor = System.Windows.Forms.Cursors.Hand
        btnOffline.Name = "btnOffline"
        btnOffline.UseVisualStyleBackColor = False
        '
        'btnRicercaAut
        '
        btnRicercaAut.BackColor = System.Drawing.Color.LightSkyBlue
        btnRicercaAut.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(btnRicercaAut, "btnRicercaAut")
        btnRicercaAut.Name = "btnRicercaAut"
        btnRicercaAut.UseVisualStyleBackColor = False
        '
        'TabPage100
        '
        TabPage100.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(TabPage100, "TabPage100")
        TabPage100.Controls.Add(Label107)
        TabPage100.Controls.Add(Label106)
        TabPage100.Controls.Add(btnStopRicAut)
        TabPage100.Controls.Add(pBarRicercaAut)
        TabPage100.ForeColor = System.Drawing.Color.Black
        TabPage100.Name = "TabPage100"
        TabPage100.UseVisualStyleBackColor = True
        '
        'Label107
        '
        resources.ApplyResources(Label107, "Label107")
        Label107.ForeColor = System.Drawing.Color.White
        Label107.Name = "Label107"
        '
        'Label106
        '
        resources.ApplyResources(Label106, "Label106")
        Label106.ForeColor = System.Drawing.Color.White
        Label106.Name = "Label106"
        '
        'btnStopRicAut
        '
        btnStopRicAut.BackColor = System.Drawing.Color.LightSkyBlue
        btnStopRicAut.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(btnStopRicAut, "btnStopRicAut")
        btnStopRicAut.Name = "btnStopRicAut"
        btnStopRicAut.UseVisualStyleBackColor = False
        '
        'pBarRicercaAut
        '
        pBarRicercaAut.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(pBarRicercaAut, "pBarRicercaAut")
        pBarRicercaAut.Name = "pBarRicercaAut"
        pBarRicercaAut.Value = 50
        '
        'TabPage6
        '
        TabPage6.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(TabPage6, "TabPage6")
        TabPage6.Controls.Add(Label125)
        TabPage6.Controls.Add(Label36)
        TabPage6.Controls.Add(Label10)
        TabPage6.Controls.Add(Label6)
        TabPage6.Controls.Add(btnTestCfg)
        TabPage6.Controls.Add(btnModCfg)
        TabPage6.Controls.Add(btnNuovaCfg)
        TabPage6.ForeColor = System.Drawing.Color.Black
        TabPage6.Name = "TabPage6"
        TabPage6.UseVisualStyleBackColor = True
        '
        'Label125
        '
        resources.ApplyResources(Label125, "Label125")
        Label125.ForeColor = System.Drawing.Color.White
        Label125.Name = "Label125"
        '
        'Label36
        '
        resources.ApplyResources(Label36, "Label36")
        Label36.ForeColor = System.Drawing.Color.White
        Label36.Name = "Label36"
        '
        'Label10
        '
        resources.ApplyResources(Label10, "Label10")
        Label10.ForeColor = System.Drawing.Color.White
        Label10.Name = "Label10"
        '
        'Label6
        '
        resources.ApplyResources(Label6, "Label6")
        Label6.ForeColor = System.Drawing.Color.White
        Label6.Name = "Label6"
        '
        'btnTestCfg
        '
        btnTestCfg.BackColor = System.Drawing.Color.LightSkyBlue
        btnTestCfg.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(btnTestCfg, "btnTestCfg")
        btnTestCfg.Name = "btnTestCfg"
        btnTestCfg.UseVisualStyleBackColor = False
        '
        'btnModCfg
        '
        btnModCfg.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(btnModCfg, "btnModCfg")
        btnModCfg.Cursor = System.Windows.Forms.Cursors.Hand
        btnModCfg.Name = "btnModCfg"
        btnModCfg.UseVisualStyleBackColor = False
        '
        'btnNuovaCfg
        '
        btnNuovaCfg.BackColor = System.Drawing.Color.LightSkyBlue
        btnNuovaCfg.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(btnNuovaCfg, "btnNuovaCfg")
        btnNuovaCfg.Name = "btnNuovaCfg"
        btnNuovaCfg.UseVisualStyleBackColor = False
        '
        'TabPage29
        '
        resources.ApplyResources(TabPage29, "TabPage29")
        TabPage29.Controls.Add(Label327)
        TabPage29.Controls.Add(txtFwCode)
        TabPage29.Controls.Add(Label326)
        TabPage29.Controls.Add(Label325)
        TabPage29.Controls.Add(txtFWVersion)
        TabPage29.Controls.Add(Label324)
        TabPage29.Controls.Add(Label323)
        TabPage29.Controls.Add(btnSendUpdateFw)
        TabPage29.Controls.Add(btnSelectFWUpdate)
        TabPage29.Name = "TabPage29"
        TabPage29.UseVisualStyleBackColor = True
        '
        'Label327
        '
        resources.ApplyResources(Label327, "Label327")
        Label327.ForeColor = System.Drawing.Color.White
        Label327.Name = "Label327"
        '
        'txtFwCode
        '
        resources.ApplyResources(txtFwCode, "txtFwCode")
        txtFwCode.Name = "txtFwCode"
        txtFwCode.ReadOnly = True
        '
        'Label326
        '
        resources.ApplyResources(Label326, "Label326")
        Label326.ForeColor = System.Drawing.Color.White
        Label326.Name = "Label326"
        '
        'Label325
        '
        resources.ApplyResources(Label325, "Label325")
        Label325.ForeColor = System.Drawing.Color.White
        Label325.Name = "Label325"
        '
        'txtFWVersion
        '
        resources.ApplyResources(txtFWVersion, "txtFWVersion")
        txtFWVersion.Name = "txtFWVersion"
        txtFWVersion.ReadOnly = True
        '
        'Label324
        '
        resources.ApplyResources(Label324, "Label324")
        Label324.ForeColor = System.Drawing.Color.White
        Label324.Name = "Label324"
        '
        'Label323
        '
        resources.ApplyResources(Label323, "Label323")
        Label323.ForeColor = System.Drawing.Color.White
        Label323.Name = "Label323"
        '
        'btnSendUpdateFw
        '
        btnSendUpdateFw.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(btnSendUpdateFw, "btnSendUpdateFw")
        btnSendUpdateFw.Cursor = System.Windows.Forms.Cursors.Hand
        btnSendUpdateFw.Name = "btnSendUpdateFw"
        btnSendUpdateFw.UseVisualStyleBackColor = False
        '
        'btnSelectFWUpdate
        '
        btnSelectFWUpdate.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(btnSelectFWUpdate, "btnSelectFWUpdate")
        btnSelectFWUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        btnSelectFWUpdate.Name = "btnSelectFWUpdate"
        btnSelectFWUpdate.UseVisualStyleBackColor = False
        '
        'TabPage30
        '
        resources.ApplyResources(TabPage30, "TabPage30")
        TabPage30.Controls.Add(Label332)
        TabPage30.Controls.Add(Label328)
        TabPage30.Controls.Add(Label321)
        TabPage30.Controls.Add(Label329)
        TabPage30.Controls.Add(stopUpdate)
        TabPage30.Controls.Add(barUpdate)
        TabPage30.Name = "TabPage30"
        TabPage30.UseVisualStyleBackColor = True
        '
        'Label332
        '
        resources.ApplyResources(Label332, "Label332")
        Label332.ForeColor = System.Drawing.Color.White
        Label332.Name = "Label332"
        '
        'Label328
        '
        resources.ApplyResources(Label328, "Label328")
        Label328.ForeColor = System.Drawing.Color.White
        Label328.Name = "Label328"
        '
        'Label321
        '
        resources.ApplyResources(Label321, "Label321")
        Label321.ForeColor = System.Drawing.Color.White
        Label321.Name = "Label321"
        '
        'Label329
        '
        resources.ApplyResources(Label329, "Label329")
        Label329.ForeColor = System.Drawing.Color.White
        Label329.Name = "Label329"
        '
        'stopUpdate
        '
        stopUpdate.BackColor = System.Drawing.Color.LightSkyBlue
        stopUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(stopUpdate, "stopUpdate")
        stopUpdate.Name = "stopUpdate"
        stopUpdate.UseVisualStyleBackColor = False
        '
        'barUpdate
        '
        barUpdate.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(barUpdate, "barUpdate")
        barUpdate.Name = "barUpdate"
        '
        'TabPage7
        '
        TabPage7.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(TabPage7, "TabPage7")
        TabPage7.Controls.Add(Label100)
        TabPage7.Controls.Add(Label35)
        TabPage7.Controls.Add(Label34)
        TabPage7.Controls.Add(pBar2)
        TabPage7.Controls.Add(btnLoadStrum)
        TabPage7.Controls.Add(btnLoadFile)
        TabPage7.ForeColor = System.Drawing.Color.Black
        TabPage7.Name = "TabPage7"
        TabPage7.UseVisualStyleBackColor = True
        '
        'Label100
        '
        resources.ApplyResources(Label100, "Label100")
        Label100.ForeColor = System.Drawing.Color.White
        Label100.Name = "Label100"
        '
        'Label35
        '
        resources.ApplyResources(Label35, "Label35")
        Label35.ForeColor = System.Drawing.Color.White
        Label35.Name = "Label35"
        '
        'Label34
        '
        resources.ApplyResources(Label34, "Label34")
        Label34.ForeColor = System.Drawing.Color.White
        Label34.Name = "Label34"
        '
        'pBar2
        '
        pBar2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(pBar2, "pBar2")
        pBar2.Name = "pBar2"
        pBar2.Value = 35
        '
        'btnLoadStrum
        '
        btnLoadStrum.BackColor = System.Drawing.Color.LightSkyBlue
        btnLoadStrum.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(btnLoadStrum, "btnLoadStrum")
        btnLoadStrum.Name = "btnLoadStrum"
        btnLoadStrum.UseVisualStyleBackColor = False
        '
        'btnLoadFile
        '
        btnLoadFile.BackColor = System.Drawing.Color.LightSkyBlue
        btnLoadFile.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(btnLoadFile, "btnLoadFile")
        btnLoadFile.Name = "btnLoadFile"
        btnLoadFile.UseVisualStyleBackColor = False
        '
        'TabPage8
        '
        TabPage8.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(TabPage8, "TabPage8")
        TabPage8.Controls.Add(Label101)
        TabPage8.Controls.Add(Label37)
        TabPage8.Controls.Add(Label5)
        TabPage8.Controls.Add(pBar3)
        TabPage8.Controls.Add(btnSendStrum)
        TabPage8.Controls.Add(btnChangeCfg)
        TabPage8.ForeColor = System.Drawing.Color.Black
        TabPage8.Name = "TabPage8"
        TabPage8.UseVisualStyleBackColor = True
        '
        'Label101
        '
        resources.ApplyResources(Label101, "Label101")
        Label101.ForeColor = System.Drawing.Color.White
        Label101.Name = "Label101"
        '
        'Label37
        '
        resources.ApplyResources(Label37, "Label37")
        Label37.ForeColor = System.Drawing.Color.White
        Label37.Name = "Label37"
        '
        'Label5
        '
        resources.ApplyResources(Label5, "Label5")
        Label5.ForeColor = System.Drawing.Color.White
        Label5.Name = "Label5"
        '
        'pBar3
        '
        pBar3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(pBar3, "pBar3")
        pBar3.Name = "pBar3"
        pBar3.Value = 35
        '
        'btnSendStrum
        '
        btnSendStrum.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(btnSendStrum, "btnSendStrum")
        btnSendStrum.Cursor = System.Windows.Forms.Cursors.Hand
        btnSendStrum.Name = "btnSendStrum"
        btnSendStrum.UseVisualStyleBackColor = False
        '
        'btnChangeCfg
        '
        btnChangeCfg.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(btnChangeCfg, "btnChangeCfg")
        btnChangeCfg.Cursor = System.Windows.Forms.Cursors.Hand
        btnChangeCfg.Name = "btnChangeCfg"
        btnChangeCfg.UseVisualStyleBackColor = False
        '
        'TabPage9
        '
        TabPage9.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(TabPage9, "TabPage9")
        TabPage9.Controls.Add(DratefenGroupBox11)
        TabPage9.Controls.Add(DratefenGroupBox4)
        TabPage9.Controls.Add(DratefenGroupBox3)
        TabPage9.Controls.Add(DratefenGroupBox2)
        TabPage9.Controls.Add(DratefenGroupBox1)
        TabPage9.Controls.Add(DratefenGroupBox16)
        TabPage9.Controls.Add(DratefenGroupBox15)
        TabPage9.Controls.Add(DratefenGroupBox14)
        TabPage9.Controls.Add(gbTestConf1)
        TabPage9.Controls.Add(Label113)
        TabPage9.Controls.Add(pBarReading)
        TabPage9.ForeColor = System.Drawing.Color.Black
        TabPage9.Name = "TabPage9"
        TabPage9.UseVisualStyleBackColor = True
        '
        'DratefenGroupBox11
        '
        DratefenGroupBox11.Controls.Add(Label224)
        DratefenGroupBox11.Controls.Add(Label222)
        DratefenGroupBox11.Controls.Add(txtOraTest)
        DratefenGroupBox11.Controls.Add(txtDataTest)
        DratefenGroupBox11.Controls.Add(btnSetPcTime)
        DratefenGroupBox11.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(DratefenGroupBox11, "DratefenGroupBox11")
        DratefenGroupBox11.Name = "DratefenGroupBox11"
        DratefenGroupBox11.TabStop = False
        '
        'Label224
        '
        resources.ApplyResources(Label224, "Label224")
        Label224.ForeColor = System.Drawing.Color.White
        Label224.Name = "Label224"
        '
        'Label222
        '
        resources.ApplyResources(Label222, "Label222")
        Label222.ForeColor = System.Drawing.Color.White
        Label222.Name = "Label222"
        '
        'txtOraTest
        '
        resources.ApplyResources(txtOraTest, "txtOraTest")
        txtOraTest.Name = "txtOraTest"
        txtOraTest.ReadOnly = True
        '
        'txtDataTest
        '
        resources.ApplyResources(txtDataTest, "txtDataTest")
        txtDataTest.Name = "txtDataTest"
        txtDataTest.ReadOnly = True
        '
        'btnSetPcTime
        '
        btnSetPcTime.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(btnSetPcTime, "btnSetPcTime")
        btnSetPcTime.Cursor = System.Windows.Forms.Cursors.Hand
        btnSetPcTime.ForeColor = System.Drawing.Color.Black
        btnSetPcTime.Name = "btnSetPcTime"
        btnSetPcTime.UseVisualStyleBackColor = False
        '
        'DratefenGroupBox4
        '
        DratefenGroupBox4.Controls.Add(Label320)
        DratefenGroupBox4.Controls.Add(PictureBoxLedSMSRINGErr)
        DratefenGroupBox4.Controls.Add(Label319)
        DratefenGroupBox4.Controls.Add(Label318)
        DratefenGroupBox4.Controls.Add(Label317)
        DratefenGroupBox4.Controls.Add(Label316)
        DratefenGroupBox4.Controls.Add(Label252)
        DratefenGroupBox4.Controls.Add(Label216)
        DratefenGroupBox4.Controls.Add(PictureBoxNoGSM)
        DratefenGroupBox4.Controls.Add(PictureBoxSim)
        DratefenGroupBox4.Controls.Add(PictureBoxLedRing)
        DratefenGroupBox4.Controls.Add(PictureBoxLedCredit)
        DratefenGroupBox4.Controls.Add(PictureBoxLedRegistrazione)
        DratefenGroupBox4.Controls.Add(PictureBoxLedSMS)
        DratefenGroupBox4.Controls.Add(Label45)
        DratefenGroupBox4.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(DratefenGroupBox4, "DratefenGroupBox4")
        DratefenGroupBox4.Name = "DratefenGroupBox4"
        DratefenGroupBox4.TabStop = False
        '
        'Label320
        '
        resources.ApplyResources(Label320, "Label320")
        Label320.ForeColor = System.Drawing.Color.White
        Label320.Name = "Label320"
        '
        'PictureBoxLedSMSRINGErr
        '
        resources.ApplyResources(PictureBoxLedSMSRINGErr, "PictureBoxLedSMSRINGErr")
        PictureBoxLedSMSRINGErr.InitialImage = Nothing
        PictureBoxLedSMSRINGErr.Name = "PictureBoxLedSMSRINGErr"
        PictureBoxLedSMSRINGErr.TabStop = False
        '
        'Label319
        '
        resources.ApplyResources(Label319, "Label319")
        Label319.ForeColor = System.Drawing.Color.White
        Label319.Name = "Label319"
        '
        'Label318
        '
        resources.ApplyResources(Label318, "Label318")
        Label318.ForeColor = System.Drawing.Color.White
        Label318.Name = "Label318"
        '
        'Label317
        '
        resources.ApplyResources(Label317, "Label317")
        Label317.ForeColor = System.Drawing.Color.White
        Label317.Name = "Label317"
        '
        'Label316
        '
        resources.ApplyResources(Label316, "Label316")
        Label316.ForeColor = System.Drawing.Color.White
        Label316.Name = "Label316"
        '
        'Label252
        '
        resources.ApplyResources(Label252, "Label252")
        Label252.ForeColor = System.Drawing.Color.White
        Label252.Name = "Label252"
        '
        'Label216
        '
        resources.ApplyResources(Label216, "Label216")
        Label216.ForeColor = System.Drawing.Color.White
        Label216.Name = "Label216"
        '
        'PictureBoxNoGSM
        '
        resources.ApplyResources(PictureBoxNoGSM, "PictureBoxNoGSM")
        PictureBoxNoGSM.InitialImage = Nothing
        PictureBoxNoGSM.Name = "PictureBoxNoGSM"
        PictureBoxNoGSM.TabStop = False
        '
        'PictureBoxSim
        '
        resources.ApplyResources(PictureBoxSim, "PictureBoxSim")
        PictureBoxSim.InitialImage = Nothing
        PictureBoxSim.Name = "PictureBoxSim"
        PictureBoxSim.TabStop = False
        '
        'PictureBoxLedRing
        '
        resources.ApplyResources(PictureBoxLedRing, "PictureBoxLedRing")
        PictureBoxLedRing.InitialImage = Nothing
        PictureBoxLedRing.Name = "PictureBoxLedRing"
        PictureBoxLedRing.TabStop = False
        '
        'PictureBoxLedCredit
        '
        resources.ApplyResources(PictureBoxLedCredit, "PictureBoxLedCredit")
        PictureBoxLedCredit.InitialImage = Nothing
        PictureBoxLedCredit.Name = "PictureBoxLedCredit"
        PictureBoxLedCredit.TabStop = False
        '
        'PictureBoxLedRegistrazione
        '
        resources.ApplyResources(PictureBoxLedRegistrazione, "PictureBoxLedRegistrazione")
        PictureBoxLedRegistrazione.InitialImage = Nothing
        PictureBoxLedRegistrazione.Name = "PictureBoxLedRegistrazione"
        PictureBoxLedRegistrazione.TabStop = False
        '
        'PictureBoxLedSMS
        '
        resources.ApplyResources(PictureBoxLedSMS, "PictureBoxLedSMS")
        PictureBoxLedSMS.InitialImage = Nothing
        PictureBoxLedSMS.Name = "PictureBoxLedSMS"
        PictureBoxLedSMS.TabStop = False
        '
        'Label45
        '
        resources.ApplyResources(Label45, "Label45")
        Label45.ForeColor = System.Drawing.Color.White
        Label45.Name = "Label45"
        '
        'DratefenGroupBox3
        '
        DratefenGroupBox3.Controls.Add(TextBoxPassword)
        DratefenGroupBox3.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(DratefenGroupBox3, "DratefenGroupBox3")
        DratefenGroupBox3.Name = "DratefenGroupBox3"
        DratefenGroupBox3.TabStop = False
        '
        'TextBoxPassword
        '
        resources.ApplyResources(TextBoxPassword, "TextBoxPassword")
        TextBoxPassword.Name = "TextBoxPassword"
        TextBoxPassword.ReadOnly = True
        '
        'DratefenGroupBox2
        '
        DratefenGroupBox2.Controls.Add(Label315)
        DratefenGroupBox2.Controls.Add(NumericTaratura)
        DratefenGroupBox2.Controls.Add(ButtonTaraturaTemp)
        DratefenGroupBox2.Controls.Add(TextBoxTemp)
        DratefenGroupBox2.Controls.Add(Label84)
        DratefenGroupBox2.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(DratefenGroupBox2, "DratefenGroupBox2")
        DratefenGroupBox2.Name = "DratefenGroupBox2"
        DratefenGroupBox2.TabStop = False
        '
        'Label315
        '
        resources.ApplyResources(Label315, "Label315")
        Label315.ForeColor = System.Drawing.Color.White
        Label315.Name = "Label315"
        '
        'NumericTaratura
        '
        NumericTaratura.BackColor = System.Drawing.Color.LightSkyBlue
        NumericTaratura.Cursor = System.Windows.Forms.Cursors.Hand
        NumericTaratura.DecimalPlaces = 1
        resources.ApplyResources(NumericTaratura, "NumericTaratura")
        NumericTaratura.ForeColor = System.Drawing.Color.Black
        NumericTaratura.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        NumericTaratura.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        NumericTaratura.Minimum = New Decimal(New Integer() {5, 0, 0, -2147483648})
        NumericTaratura.Name = "NumericTaratura"
        '
        'ButtonTaraturaTemp
        '
        ButtonTaraturaTemp.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(ButtonTaraturaTemp, "ButtonTaraturaTemp")
        ButtonTaraturaTemp.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonTaraturaTemp.ForeColor = System.Drawing.Color.Black
        ButtonTaraturaTemp.Name = "ButtonTaraturaTemp"
        ButtonTaraturaTemp.UseVisualStyleBackColor = False
        '
        'TextBoxTemp
        '
        resources.ApplyResources(TextBoxTemp, "TextBoxTemp")
        TextBoxTemp.Name = "TextBoxTemp"
        TextBoxTemp.ReadOnly = True
        '
        'Label84
        '
        resources.ApplyResources(Label84, "Label84")
        Label84.ForeColor = System.Drawing.Color.White
        Label84.Name = "Label84"
        '
        'DratefenGroupBox1
        '
        DratefenGroupBox1.Controls.Add(Label251)
        DratefenGroupBox1.Controls.Add(Label250)
        DratefenGroupBox1.Controls.Add(ProgressBarSignal)
        DratefenGroupBox1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(DratefenGroupBox1, "DratefenGroupBox1")
        DratefenGroupBox1.Name = "DratefenGroupBox1"
        DratefenGroupBox1.TabStop = False
        '
        'Label251
        '
        resources.ApplyResources(Label251, "Label251")
        Label251.ForeColor = System.Drawing.Color.White
        Label251.Name = "Label251"
        '
        'Label250
        '
        resources.ApplyResources(Label250, "Label250")
        Label250.ForeColor = System.Drawing.Color.White
        Label250.Name = "Label250"
        '
        'ProgressBarSignal
        '
        ProgressBarSignal.ForeColor = System.Drawing.SystemColors.HotTrack
        resources.ApplyResources(ProgressBarSignal, "ProgressBarSignal")
        ProgressBarSignal.Maximum = 7
        ProgressBarSignal.Name = "ProgressBarSignal"
        ProgressBarSignal.Value = 7
        '
        'DratefenGroupBox16
        '
        DratefenGroupBox16.Controls.Add(ButtonOpenCloseOUT2)
        DratefenGroupBox16.Controls.Add(ButtonOpenCloseOUT1)
        DratefenGroupBox16.Controls.Add(Label75)
        DratefenGroupBox16.Controls.Add(TextBoxOUT2)
        DratefenGroupBox16.Controls.Add(Label80)
        DratefenGroupBox16.Controls.Add(TextBoxOUT1)
        DratefenGroupBox16.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(DratefenGroupBox16, "DratefenGroupBox16")
        DratefenGroupBox16.Name = "DratefenGroupBox16"
        DratefenGroupBox16.TabStop = False
        '
        'ButtonOpenCloseOUT2
        '
        ButtonOpenCloseOUT2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(ButtonOpenCloseOUT2, "ButtonOpenCloseOUT2")
        ButtonOpenCloseOUT2.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonOpenCloseOUT2.ForeColor = System.Drawing.Color.Black
        ButtonOpenCloseOUT2.Name = "ButtonOpenCloseOUT2"
        ButtonOpenCloseOUT2.UseVisualStyleBackColor = False
        '
        'ButtonOpenCloseOUT1
        '
        ButtonOpenCloseOUT1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(ButtonOpenCloseOUT1, "ButtonOpenCloseOUT1")
        ButtonOpenCloseOUT1.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonOpenCloseOUT1.ForeColor = System.Drawing.Color.Black
        ButtonOpenCloseOUT1.Name = "ButtonOpenCloseOUT1"
        ButtonOpenCloseOUT1.UseVisualStyleBackColor = False
        '
        'Label75
        '
        resources.ApplyResources(Label75, "Label75")
        Label75.ForeColor = System.Drawing.Color.White
        Label75.Name = "Label75"
        '
        'TextBoxOUT2
        '
        resources.ApplyResources(TextBoxOUT2, "TextBoxOUT2")
        TextBoxOUT2.Name = "TextBoxOUT2"
        TextBoxOUT2.ReadOnly = True
        '
        'Label80
        '
        resources.ApplyResources(Label80, "Label80")
        Label80.ForeColor = System.Drawing.Color.White
        Label80.Name = "Label80"
        '
        'TextBoxOUT1
        '
        resources.ApplyResources(TextBoxOUT1, "TextBoxOUT1")
        TextBoxOUT1.Name = "TextBoxOUT1"
        TextBoxOUT1.ReadOnly = True
        '
        'DratefenGroupBox15
        '
        DratefenGroupBox15.Controls.Add(Button13)
        DratefenGroupBox15.Controls.Add(Label54)
        DratefenGroupBox15.Controls.Add(Button14)
        DratefenGroupBox15.Controls.Add(Button15)
        DratefenGroupBox15.Controls.Add(TextBoxTot4)
        DratefenGroupBox15.Controls.Add(Button16)
        DratefenGroupBox15.Controls.Add(Label61)
        DratefenGroupBox15.Controls.Add(TextBoxTot3)
        DratefenGroupBox15.Controls.Add(Label62)
        DratefenGroupBox15.Controls.Add(TextBoxTot2)
        DratefenGroupBox15.Controls.Add(Label65)
        DratefenGroupBox15.Controls.Add(TextBoxTot1)
        DratefenGroupBox15.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(DratefenGroupBox15, "DratefenGroupBox15")
        DratefenGroupBox15.Name = "DratefenGroupBox15"
        DratefenGroupBox15.TabStop = False
        '
        'Button13
        '
        Button13.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Button13, "Button13")
        Button13.Cursor = System.Windows.Forms.Cursors.Hand
        Button13.ForeColor = System.Drawing.Color.Black
        Button13.Name = "Button13"
        Button13.UseVisualStyleBackColor = False
        '
        'Label54
        '
        resources.ApplyResources(Label54, "Label54")
        Label54.ForeColor = System.Drawing.Color.White
        Label54.Name = "Label54"
        '
        'Button14
        '
        Button14.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Button14, "Button14")
        Button14.Cursor = System.Windows.Forms.Cursors.Hand
        Button14.ForeColor = System.Drawing.Color.Black
        Button14.Name = "Button14"
        Button14.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Button15.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Button15, "Button15")
        Button15.Cursor = System.Windows.Forms.Cursors.Hand
        Button15.ForeColor = System.Drawing.Color.Black
        Button15.Name = "Button15"
        Button15.UseVisualStyleBackColor = False
        '
        'TextBoxTot4
        '
        resources.ApplyResources(TextBoxTot4, "TextBoxTot4")
        TextBoxTot4.Name = "TextBoxTot4"
        TextBoxTot4.ReadOnly = True
        '
        'Button16
        '
        Button16.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Button16, "Button16")
        Button16.Cursor = System.Windows.Forms.Cursors.Hand
        Button16.ForeColor = System.Drawing.Color.Black
        Button16.Name = "Button16"
        Button16.UseVisualStyleBackColor = False
        '
        'Label61
        '
        resources.ApplyResources(Label61, "Label61")
        Label61.ForeColor = System.Drawing.Color.White
        Label61.Name = "Label61"
        '
        'TextBoxTot3
        '
        resources.ApplyResources(TextBoxTot3, "TextBoxTot3")
        TextBoxTot3.Name = "TextBoxTot3"
        TextBoxTot3.ReadOnly = True
        '
        'Label62
        '
        resources.ApplyResources(Label62, "Label62")
        Label62.ForeColor = System.Drawing.Color.White
        Label62.Name = "Label62"
        '
        'TextBoxTot2
        '
        resources.ApplyResources(TextBoxTot2, "TextBoxTot2")
        TextBoxTot2.Name = "TextBoxTot2"
        TextBoxTot2.ReadOnly = True
        '
        'Label65
        '
        resources.ApplyResources(Label65, "Label65")
        Label65.ForeColor = System.Drawing.Color.White
        Label65.Name = "Label65"
        '
        'TextBoxTot1
        '
        resources.ApplyResources(TextBoxTot1, "TextBoxTot1")
        TextBoxTot1.Name = "TextBoxTot1"
        TextBoxTot1.ReadOnly = True
        '
        'DratefenGroupBox14
        '
        DratefenGroupBox14.Controls.Add(ButtonResetCount4)
        DratefenGroupBox14.Controls.Add(ButtonResetCount3)
        DratefenGroupBox14.Controls.Add(ButtonResetCount2)
        DratefenGroupBox14.Controls.Add(ButtonResetCount1)
        DratefenGroupBox14.Controls.Add(Label15)
        DratefenGroupBox14.Controls.Add(TextBoxCount4)
        DratefenGroupBox14.Controls.Add(Label16)
        DratefenGroupBox14.Controls.Add(TextBoxCount3)
        DratefenGroupBox14.Controls.Add(Label47)
        DratefenGroupBox14.Controls.Add(TextBoxCount2)
        DratefenGroupBox14.Controls.Add(Label48)
        DratefenGroupBox14.Controls.Add(TextBoxCount1)
        DratefenGroupBox14.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(DratefenGroupBox14, "DratefenGroupBox14")
        DratefenGroupBox14.Name = "DratefenGroupBox14"
        DratefenGroupBox14.TabStop = False
        '
        'ButtonResetCount4
        '
        ButtonResetCount4.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(ButtonResetCount4, "ButtonResetCount4")
        ButtonResetCount4.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonResetCount4.ForeColor = System.Drawing.Color.Black
        ButtonResetCount4.Name = "ButtonResetCount4"
        ButtonResetCount4.UseVisualStyleBackColor = False
        '
        'ButtonResetCount3
        '
        ButtonResetCount3.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(ButtonResetCount3, "ButtonResetCount3")
        ButtonResetCount3.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonResetCount3.ForeColor = System.Drawing.Color.Black
        ButtonResetCount3.Name = "ButtonResetCount3"
        ButtonResetCount3.UseVisualStyleBackColor = False
        '
        'ButtonResetCount2
        '
        ButtonResetCount2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(ButtonResetCount2, "ButtonResetCount2")
        ButtonResetCount2.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonResetCount2.ForeColor = System.Drawing.Color.Black
        ButtonResetCount2.Name = "ButtonResetCount2"
        ButtonResetCount2.UseVisualStyleBackColor = False
        '
        'ButtonResetCount1
        '
        ButtonResetCount1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(ButtonResetCount1, "ButtonResetCount1")
        ButtonResetCount1.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonResetCount1.ForeColor = System.Drawing.Color.Black
        ButtonResetCount1.Name = "ButtonResetCount1"
        ButtonResetCount1.UseVisualStyleBackColor = False
        '
        'Label15
        '
        resources.ApplyResources(Label15, "Label15")
        Label15.ForeColor = System.Drawing.Color.White
        Label15.Name = "Label15"
        '
        'TextBoxCount4
        '
        resources.ApplyResources(TextBoxCount4, "TextBoxCount4")
        TextBoxCount4.Name = "TextBoxCount4"
        TextBoxCount4.ReadOnly = True
        '
        'Label16
        '
        resources.ApplyResources(Label16, "Label16")
        Label16.ForeColor = System.Drawing.Color.White
        Label16.Name = "Label16"
        '
        'TextBoxCount3
        '
        resources.ApplyResources(TextBoxCount3, "TextBoxCount3")
        TextBoxCount3.Name = "TextBoxCount3"
        TextBoxCount3.ReadOnly = True
        '
        'Label47
        '
        resources.ApplyResources(Label47, "Label47")
        Label47.ForeColor = System.Drawing.Color.White
        Label47.Name = "Label47"
        '
        'TextBoxCount2
        '
        resources.ApplyResources(TextBoxCount2, "TextBoxCount2")
        TextBoxCount2.Name = "TextBoxCount2"
        TextBoxCount2.ReadOnly = True
        '
        'Label48
        '
        resources.ApplyResources(Label48, "Label48")
        Label48.ForeColor = System.Drawing.Color.White
        Label48.Name = "Label48"
        '
        'TextBoxCount1
        '
        resources.ApplyResources(TextBoxCount1, "TextBoxCount1")
        TextBoxCount1.Name = "TextBoxCount1"
        TextBoxCount1.ReadOnly = True
        '
        'gbTestConf1
        '
        gbTestConf1.Controls.Add(Label11)
        gbTestConf1.Controls.Add(TextBoxIN4)
        gbTestConf1.Controls.Add(Label4)
        gbTestConf1.Controls.Add(TextBoxIN3)
        gbTestConf1.Controls.Add(Label2)
        gbTestConf1.Controls.Add(TextBoxIN2)
        gbTestConf1.Controls.Add(Label3)
        gbTestConf1.Controls.Add(TextBoxIN1)
        gbTestConf1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(gbTestConf1, "gbTestConf1")
        gbTestConf1.Name = "gbTestConf1"
        gbTestConf1.TabStop = False
        '
        'Label11
        '
        resources.ApplyResources(Label11, "Label11")
        Label11.ForeColor = System.Drawing.Color.White
        Label11.Name = "Label11"
        '
        'TextBoxIN4
        '
        resources.ApplyResources(TextBoxIN4, "TextBoxIN4")
        TextBoxIN4.Name = "TextBoxIN4"
        TextBoxIN4.ReadOnly = True
        '
        'Label4
        '
        resources.ApplyResources(Label4, "Label4")
        Label4.ForeColor = System.Drawing.Color.White
        Label4.Name = "Label4"
        '
        'TextBoxIN3
        '
        resources.ApplyResources(TextBoxIN3, "TextBoxIN3")
        TextBoxIN3.Name = "TextBoxIN3"
        TextBoxIN3.ReadOnly = True
        '
        'Label2
        '
        resources.ApplyResources(Label2, "Label2")
        Label2.ForeColor = System.Drawing.Color.White
        Label2.Name = "Label2"
        '
        'TextBoxIN2
        '
        resources.ApplyResources(TextBoxIN2, "TextBoxIN2")
        TextBoxIN2.Name = "TextBoxIN2"
        TextBoxIN2.ReadOnly = True
        '
        'Label3
        '
        resources.ApplyResources(Label3, "Label3")
        Label3.ForeColor = System.Drawing.Color.White
        Label3.Name = "Label3"
        '
        'TextBoxIN1
        '
        resources.ApplyResources(TextBoxIN1, "TextBoxIN1")
        TextBoxIN1.Name = "TextBoxIN1"
        TextBoxIN1.ReadOnly = True
        '
        'Label113
        '
        resources.ApplyResources(Label113, "Label113")
        Label113.ForeColor = System.Drawing.Color.White
        Label113.Name = "Label113"
        '
        'pBarReading
        '
        pBarReading.ForeColor = System.Drawing.SystemColors.HotTrack
        resources.ApplyResources(pBarReading, "pBarReading")
        pBarReading.Name = "pBarReading"
        pBarReading.Value = 50
        '
        'TabPage10
        '
        resources.ApplyResources(TabPage10, "TabPage10")
        TabPage10.Controls.Add(TextBoxLabelSoglia)
        TabPage10.Controls.Add(LabelSoglia)
        TabPage10.Controls.Add(TextBoxLabelVrete)
        TabPage10.Controls.Add(Label308)
        TabPage10.Controls.Add(Label214)
        TabPage10.Controls.Add(TextBoxLabelTot3)
        TabPage10.Controls.Add(TextBoxLabelTot4)
        TabPage10.Controls.Add(Label181)
        TabPage10.Controls.Add(Label187)
        TabPage10.Controls.Add(TextBoxLabelTot2)
        TabPage10.Controls.Add(TextBoxLabelTot1)
        TabPage10.Controls.Add(Label194)
        TabPage10.Controls.Add(Label196)
        TabPage10.Controls.Add(TextBoxLabelCount3)
        TabPage10.Controls.Add(TextBoxLabelCount4)
        TabPage10.Controls.Add(Label226)
        TabPage10.Controls.Add(Label231)
        TabPage10.Controls.Add(TextBoxLabelCount2)
        TabPage10.Controls.Add(TextBoxLabelCount1)
        TabPage10.Controls.Add(TextBoxLabelOUT1)
        TabPage10.Controls.Add(TextBoxLabelOUT2)
        TabPage10.Controls.Add(Label235)
        TabPage10.Controls.Add(Label288)
        TabPage10.Controls.Add(Label293)
        TabPage10.Controls.Add(Label298)
        TabPage10.Controls.Add(TextBoxLabelIN4)
        TabPage10.Controls.Add(TextBoxLabelIN3)
        TabPage10.Controls.Add(TextBoxLabelIN1)
        TabPage10.Controls.Add(TextBoxLabelIN2)
        TabPage10.Controls.Add(Label78)
        TabPage10.Controls.Add(Label209)
        TabPage10.Controls.Add(Label212)
        TabPage10.Controls.Add(Label219)
        TabPage10.Controls.Add(TextBoxLabelDisable)
        TabPage10.Controls.Add(TextBoxLabelEnable)
        TabPage10.Controls.Add(TextBoxLabelOpen)
        TabPage10.Controls.Add(TextBoxLabelClose)
        TabPage10.Controls.Add(Label283)
        TabPage10.Controls.Add(Label284)
        TabPage10.Controls.Add(Label282)
        TabPage10.Controls.Add(Label281)
        TabPage10.Controls.Add(Label116)
        TabPage10.Name = "TabPage10"
        TabPage10.UseVisualStyleBackColor = True
        '
        'TextBoxLabelSoglia
        '
        resources.ApplyResources(TextBoxLabelSoglia, "TextBoxLabelSoglia")
        TextBoxLabelSoglia.Name = "TextBoxLabelSoglia"
        '
        'LabelSoglia
        '
        resources.ApplyResources(LabelSoglia, "LabelSoglia")
        LabelSoglia.ForeColor = System.Drawing.Color.White
        LabelSoglia.Name = "LabelSoglia"
        '
        'TextBoxLabelVrete
        '
        resources.ApplyResources(TextBoxLabelVrete, "TextBoxLabelVrete")
        TextBoxLabelVrete.Name = "TextBoxLabelVrete"
        '
        'Label308
        '
        resources.ApplyResources(Label308, "Label308")
        Label308.ForeColor = System.Drawing.Color.White
        Label308.Name = "Label308"
        '
        'Label214
        '
        resources.ApplyResources(Label214, "Label214")
        Label214.ForeColor = System.Drawing.Color.White
        Label214.Name = "Label214"
        '
        'TextBoxLabelTot3
        '
        resources.ApplyResources(TextBoxLabelTot3, "TextBoxLabelTot3")
        TextBoxLabelTot3.Name = "TextBoxLabelTot3"
        '
        'TextBoxLabelTot4
        '
        resources.ApplyResources(TextBoxLabelTot4, "TextBoxLabelTot4")
        TextBoxLabelTot4.Name = "TextBoxLabelTot4"
        '
        'Label181
        '
        resources.ApplyResources(Label181, "Label181")
        Label181.ForeColor = System.Drawing.Color.White
        Label181.Name = "Label181"
        '
        'Label187
        '
        resources.ApplyResources(Label187, "Label187")
        Label187.ForeColor = System.Drawing.Color.White
        Label187.Name = "Label187"
        '
        'TextBoxLabelTot2
        '
        resources.ApplyResources(TextBoxLabelTot2, "TextBoxLabelTot2")
        TextBoxLabelTot2.Name = "TextBoxLabelTot2"
        '
        'TextBoxLabelTot1
        '
        resources.ApplyResources(TextBoxLabelTot1, "TextBoxLabelTot1")
        TextBoxLabelTot1.Name = "TextBoxLabelTot1"
        '
        'Label194
        '
        resources.ApplyResources(Label194, "Label194")
        Label194.ForeColor = System.Drawing.Color.White
        Label194.Name = "Label194"
        '
        'Label196
        '
        resources.ApplyResources(Label196, "Label196")
        Label196.ForeColor = System.Drawing.Color.White
        Label196.Name = "Label196"
        '
        'TextBoxLabelCount3
        '
        resources.ApplyResources(TextBoxLabelCount3, "TextBoxLabelCount3")
        TextBoxLabelCount3.Name = "TextBoxLabelCount3"
        '
        'TextBoxLabelCount4
        '
        resources.ApplyResources(TextBoxLabelCount4, "TextBoxLabelCount4")
        TextBoxLabelCount4.Name = "TextBoxLabelCount4"
        '
        'Label226
        '
        resources.ApplyResources(Label226, "Label226")
        Label226.ForeColor = System.Drawing.Color.White
        Label226.Name = "Label226"
        '
        'Label231
        '
        resources.ApplyResources(Label231, "Label231")
        Label231.ForeColor = System.Drawing.Color.White
        Label231.Name = "Label231"
        '
        'TextBoxLabelCount2
        '
        resources.ApplyResources(TextBoxLabelCount2, "TextBoxLabelCount2")
        TextBoxLabelCount2.Name = "TextBoxLabelCount2"
        '
        'TextBoxLabelCount1
        '
        resources.ApplyResources(TextBoxLabelCount1, "TextBoxLabelCount1")
        TextBoxLabelCount1.Name = "TextBoxLabelCount1"
        '
        'TextBoxLabelOUT1
        '
        resources.ApplyResources(TextBoxLabelOUT1, "TextBoxLabelOUT1")
        TextBoxLabelOUT1.Name = "TextBoxLabelOUT1"
        '
        'TextBoxLabelOUT2
        '
        resources.ApplyResources(TextBoxLabelOUT2, "TextBoxLabelOUT2")
        TextBoxLabelOUT2.Name = "TextBoxLabelOUT2"
        '
        'Label235
        '
        resources.ApplyResources(Label235, "Label235")
        Label235.ForeColor = System.Drawing.Color.White
        Label235.Name = "Label235"
        '
        'Label288
        '
        resources.ApplyResources(Label288, "Label288")
        Label288.ForeColor = System.Drawing.Color.White
        Label288.Name = "Label288"
        '
        'Label293
        '
        resources.ApplyResources(Label293, "Label293")
        Label293.ForeColor = System.Drawing.Color.White
        Label293.Name = "Label293"
        '
        'Label298
        '
        resources.ApplyResources(Label298, "Label298")
        Label298.ForeColor = System.Drawing.Color.White
        Label298.Name = "Label298"
        '
        'TextBoxLabelIN4
        '
        resources.ApplyResources(TextBoxLabelIN4, "TextBoxLabelIN4")
    End Sub
End Class
