<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetContatore
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblAttuale = New System.Windows.Forms.Label()
        Me.lblNuovo = New System.Windows.Forms.Label()
        Me.numNewVal = New System.Windows.Forms.NumericUpDown()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        CType(Me.numNewVal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblAttuale
        '
        Me.lblAttuale.Location = New System.Drawing.Point(12, 15)
        Me.lblAttuale.Name = "lblAttuale"
        Me.lblAttuale.Size = New System.Drawing.Size(290, 20)
        Me.lblAttuale.TabIndex = 3
        '
        'lblNuovo
        '
        Me.lblNuovo.Location = New System.Drawing.Point(12, 50)
        Me.lblNuovo.Name = "lblNuovo"
        Me.lblNuovo.Size = New System.Drawing.Size(100, 20)
        Me.lblNuovo.TabIndex = 4
        Me.lblNuovo.Text = "New value"
        '
        'numNewVal
        '
        Me.numNewVal.Location = New System.Drawing.Point(120, 48)
        Me.numNewVal.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.numNewVal.Name = "numNewVal"
        Me.numNewVal.Size = New System.Drawing.Size(182, 20)
        Me.numNewVal.TabIndex = 0
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(40, 90)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(100, 32)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnAnnulla
        '
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Location = New System.Drawing.Point(174, 90)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(100, 32)
        Me.btnAnnulla.TabIndex = 2
        Me.btnAnnulla.Text = "Cancel"
        Me.btnAnnulla.UseVisualStyleBackColor = True
        '
        'frmSetContatore
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(314, 134)
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.numNewVal)
        Me.Controls.Add(Me.lblNuovo)
        Me.Controls.Add(Me.lblAttuale)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetContatore"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Set value"
        CType(Me.numNewVal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblAttuale As System.Windows.Forms.Label
    Friend WithEvents lblNuovo As System.Windows.Forms.Label
    Friend WithEvents numNewVal As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
End Class
