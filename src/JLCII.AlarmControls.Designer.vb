Partial Class JLCII
    Inherits System.Windows.Forms.Form

    Friend WithEvents CapaLimit As System.Windows.Forms.NumericUpDown
    Friend WithEvents VolLimit0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents VolLimit1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents tempPAlimit As System.Windows.Forms.NumericUpDown
    Friend WithEvents UbecDip As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents ClearAlarms As System.Windows.Forms.Button
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents ExtTemp1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ET1gt As System.Windows.Forms.CheckBox
    Friend WithEvents ET1lt As System.Windows.Forms.CheckBox
    Friend WithEvents ET2lt As System.Windows.Forms.CheckBox
    Friend WithEvents ET2gt As System.Windows.Forms.CheckBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents ExtTemp2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ET5lt As System.Windows.Forms.CheckBox
    Friend WithEvents ET5gt As System.Windows.Forms.CheckBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents ExtTemp5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ET4lt As System.Windows.Forms.CheckBox
    Friend WithEvents ET4gt As System.Windows.Forms.CheckBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents ExtTemp4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ET3lt As System.Windows.Forms.CheckBox
    Friend WithEvents ET3gt As System.Windows.Forms.CheckBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents ExtTemp3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents rpmPoles As System.Windows.Forms.ComboBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents rpmBL As System.Windows.Forms.CheckBox
    Friend WithEvents rpmMot As System.Windows.Forms.CheckBox
    Friend WithEvents rpmSENSOR As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label41 As System.Windows.Forms.Label

End Class
