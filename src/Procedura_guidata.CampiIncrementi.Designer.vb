Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    Friend WithEvents DratefenGroupBox12 As EasyQuadaTo.DratefenGroupBox
    Friend WithEvents Label178 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxRedirezioneSMS As System.Windows.Forms.ComboBox
    Friend WithEvents Label177 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBoxAllarmeIncr2 As EasyQuadaTo.DratefenGroupBox
    Friend WithEvents ComboBoxTempoIncrementoIN2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAlarmIncr2 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownSoglia2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label334 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxAbilitaIncrementoIN2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label335 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBoxAllarmeIncr1 As EasyQuadaTo.DratefenGroupBox
    Friend WithEvents ComboBoxTempoIncrementoIN1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label340 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAlarmIncr1 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownSoglia1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label341 As System.Windows.Forms.Label
End Class
