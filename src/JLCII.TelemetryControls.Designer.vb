Partial Class JLCII
    Inherits System.Windows.Forms.Form

    Friend WithEvents WebBrowser5 As System.Windows.Forms.WebBrowser
    Friend WithEvents WebBrowser6 As System.Windows.Forms.WebBrowser
    Friend WithEvents WebBrowser7 As System.Windows.Forms.WebBrowser
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents WebBrowser8 As System.Windows.Forms.WebBrowser
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents PitotBridge As System.Windows.Forms.CheckBox
    Friend WithEvents Pitotlabel1 As System.Windows.Forms.Label
    Friend WithEvents Pitotlabel2 As System.Windows.Forms.Label
    Friend WithEvents PitotRange As System.Windows.Forms.CheckBox
    Friend WithEvents PitotlabelRb As System.Windows.Forms.Label
    Friend WithEvents PitotlabelRa As System.Windows.Forms.Label
    Friend WithEvents Pitotlabel3 As System.Windows.Forms.Label
    Friend WithEvents PitotSpeed As System.Windows.Forms.TextBox
    Friend WithEvents telemetry_JTX As System.Windows.Forms.ComboBox
    Friend WithEvents telemetry_JTX_CC As System.Windows.Forms.ComboBox
    Friend WithEvents telemetry_JR As System.Windows.Forms.ComboBox
    Friend WithEvents telemetry_FR As System.Windows.Forms.ComboBox
    Friend WithEvents telemetry_JR_CC As System.Windows.Forms.ComboBox
    Friend WithEvents telemetry_FR_CC As System.Windows.Forms.ComboBox
    Friend WithEvents BaudrateShow As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents HoTTbutton As System.Windows.Forms.Button
    Friend WithEvents telemetryHoTT As System.Windows.Forms.ComboBox
    Friend WithEvents Telemetry_reduced2 As System.Windows.Forms.ComboBox
    Friend WithEvents Telemetry_reduced3 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents HVBEC As System.Windows.Forms.ComboBox
    Friend WithEvents HVBEClabel As System.Windows.Forms.Label
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox26 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents MinSpeed As System.Windows.Forms.NumericUpDown
    Friend WithEvents MaxSpeed As System.Windows.Forms.NumericUpDown
    Friend WithEvents MaxSpeedLabel As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents MinSpeedLabel As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label

End Class
