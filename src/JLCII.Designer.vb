Partial Class JLCII
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Maingear As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Poles As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LOGmode As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents SYSmode As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Baudrate As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SaveCFG As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Pinion As System.Windows.Forms.NumericUpDown
    Friend WithEvents Reset As System.Windows.Forms.CheckBox
    Friend WithEvents line As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents helpbox As System.Windows.Forms.RichTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LogStop As System.Windows.Forms.CheckBox
    Friend WithEvents ReadFile As System.Windows.Forms.Button
    Friend WithEvents Generate As System.Windows.Forms.Button
    Friend WithEvents DE As System.Windows.Forms.Button
    Friend WithEvents EN As System.Windows.Forms.Button
    Friend WithEvents DEbutton As System.Windows.Forms.RadioButton
    Friend WithEvents ENbutton As System.Windows.Forms.RadioButton
    Friend WithEvents ReadCFG As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents HPW As System.Windows.Forms.CheckBox
    Friend WithEvents R1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents R01 As System.Windows.Forms.NumericUpDown
    Friend WithEvents R001 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents HZR001 As System.Windows.Forms.NumericUpDown
    Friend WithEvents HZR01 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents gearbutton As System.Windows.Forms.CheckBox
    Friend WithEvents ratiobutton As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents SWversion As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.CapaLimit = New System.Windows.Forms.NumericUpDown()
        Me.VolLimit0 = New System.Windows.Forms.NumericUpDown()
        Me.VolLimit1 = New System.Windows.Forms.NumericUpDown()
        Me.tempPAlimit = New System.Windows.Forms.NumericUpDown()
        Me.UbecDip = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ClearAlarms = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.ExtTemp1 = New System.Windows.Forms.NumericUpDown()
        Me.ET1gt = New System.Windows.Forms.CheckBox()
        Me.ET1lt = New System.Windows.Forms.CheckBox()
        Me.ET2lt = New System.Windows.Forms.CheckBox()
        Me.ET2gt = New System.Windows.Forms.CheckBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.ExtTemp2 = New System.Windows.Forms.NumericUpDown()
        Me.ET5lt = New System.Windows.Forms.CheckBox()
        Me.ET5gt = New System.Windows.Forms.CheckBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.ExtTemp5 = New System.Windows.Forms.NumericUpDown()
        Me.ET4lt = New System.Windows.Forms.CheckBox()
        Me.ET4gt = New System.Windows.Forms.CheckBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.ExtTemp4 = New System.Windows.Forms.NumericUpDown()
        Me.ET3lt = New System.Windows.Forms.CheckBox()
        Me.ET3gt = New System.Windows.Forms.CheckBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.ExtTemp3 = New System.Windows.Forms.NumericUpDown()
        Me.rpmPoles = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.rpmBL = New System.Windows.Forms.CheckBox()
        Me.rpmMot = New System.Windows.Forms.CheckBox()
        Me.rpmSENSOR = New System.Windows.Forms.NumericUpDown()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.ExtTempSensors = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.AlarmLines = New System.Windows.Forms.NumericUpDown()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Telemetry = New System.Windows.Forms.ComboBox()
        Me.Telemetry_CC = New System.Windows.Forms.ComboBox()
        Me.Telemetry_Jbase = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.SubDevices = New System.Windows.Forms.ComboBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.K43text = New System.Windows.Forms.RichTextBox()
        Me.K42text = New System.Windows.Forms.RichTextBox()
        Me.COMtext = New System.Windows.Forms.RichTextBox()
        Me.K41text = New System.Windows.Forms.RichTextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.extRPMaffecting = New System.Windows.Forms.CheckBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.MPXubat = New System.Windows.Forms.ComboBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.MPXimot = New System.Windows.Forms.ComboBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.MPXtpa = New System.Windows.Forms.ComboBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.MPXrpmu = New System.Windows.Forms.ComboBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.MPXerpm = New System.Windows.Forms.ComboBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.MPXibec = New System.Windows.Forms.ComboBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.MPXubec = New System.Windows.Forms.ComboBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.MPXcapa = New System.Windows.Forms.ComboBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.FTDIbaudrate = New System.Windows.Forms.ComboBox()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.MPXt5 = New System.Windows.Forms.ComboBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.MPXt4 = New System.Windows.Forms.ComboBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.MPXt3 = New System.Windows.Forms.ComboBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.MPXt2 = New System.Windows.Forms.ComboBox()
        Me.MPXt1 = New System.Windows.Forms.ComboBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.MPXTHR = New System.Windows.Forms.ComboBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.MPXrpmM = New System.Windows.Forms.ComboBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.MPXPWM = New System.Windows.Forms.ComboBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.warning19k2 = New System.Windows.Forms.Button()
        Me.Alarmsused = New System.Windows.Forms.Button()
        Me.tempsensorsused = New System.Windows.Forms.Button()
        Me.rpmsensorused = New System.Windows.Forms.Button()
        Me.subdevused = New System.Windows.Forms.Button()
        Me.COMused = New System.Windows.Forms.Button()
        Me.Alinetype = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.jlogselector = New System.Windows.Forms.ComboBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.JLog1Tx = New System.Windows.Forms.RichTextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.ImotCal = New System.Windows.Forms.NumericUpDown()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Voltage0 = New System.Windows.Forms.NumericUpDown()
        Me.Voltage00 = New System.Windows.Forms.NumericUpDown()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.BaseLog = New System.Windows.Forms.CheckBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.busmaster = New System.Windows.Forms.Button()
        Me.Sniffer = New System.Windows.Forms.Button()
        Me.PoleDis = New System.Windows.Forms.RichTextBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.BaudrateCorr = New System.Windows.Forms.NumericUpDown()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Tselect = New System.Windows.Forms.ComboBox()
        Me.V1select = New System.Windows.Forms.ComboBox()
        Me.V2select = New System.Windows.Forms.ComboBox()
        Me.JLog2select = New System.Windows.Forms.ComboBox()
        Me.Sdescriptor = New System.Windows.Forms.TextBox()
        Me.JLog20select = New System.Windows.Forms.ComboBox()
        Me.V20select = New System.Windows.Forms.ComboBox()
        Me.ExtTempSensors_reduced = New System.Windows.Forms.ComboBox()
        Me.ExtTempSensors2 = New System.Windows.Forms.ComboBox()
        Me.ExtTempSensors22 = New System.Windows.Forms.ComboBox()
        Me.Telemetry_reduced = New System.Windows.Forms.ComboBox()
        Me.Telemetry_reduced_CC = New System.Windows.Forms.ComboBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser()
        Me.WebBrowser22 = New System.Windows.Forms.WebBrowser()
        Me.WebBrowser3 = New System.Windows.Forms.WebBrowser()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.WebBrowser4 = New System.Windows.Forms.WebBrowser()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.WebBrowser5 = New System.Windows.Forms.WebBrowser()
        Me.WebBrowser6 = New System.Windows.Forms.WebBrowser()
        Me.WebBrowser7 = New System.Windows.Forms.WebBrowser()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.WebBrowser8 = New System.Windows.Forms.WebBrowser()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.PitotBridge = New System.Windows.Forms.CheckBox()
        Me.Pitotlabel1 = New System.Windows.Forms.Label()
        Me.Pitotlabel2 = New System.Windows.Forms.Label()
        Me.PitotRange = New System.Windows.Forms.CheckBox()
        Me.PitotlabelRb = New System.Windows.Forms.Label()
        Me.PitotlabelRa = New System.Windows.Forms.Label()
        Me.Pitotlabel3 = New System.Windows.Forms.Label()
        Me.PitotSpeed = New System.Windows.Forms.TextBox()
        Me.telemetry_JTX = New System.Windows.Forms.ComboBox()
        Me.telemetry_JTX_CC = New System.Windows.Forms.ComboBox()
        Me.telemetry_JR = New System.Windows.Forms.ComboBox()
        Me.telemetry_FR = New System.Windows.Forms.ComboBox()
        Me.telemetry_JR_CC = New System.Windows.Forms.ComboBox()
        Me.telemetry_FR_CC = New System.Windows.Forms.ComboBox()
        Me.BaudrateShow = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.HoTTbutton = New System.Windows.Forms.Button()
        Me.telemetryHoTT = New System.Windows.Forms.ComboBox()
        Me.Telemetry_reduced2 = New System.Windows.Forms.ComboBox()
        Me.Telemetry_reduced3 = New System.Windows.Forms.ComboBox()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.HVBEC = New System.Windows.Forms.ComboBox()
        Me.HVBEClabel = New System.Windows.Forms.Label()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.PictureBox26 = New System.Windows.Forms.PictureBox()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.MinSpeed = New System.Windows.Forms.NumericUpDown()
        Me.MaxSpeed = New System.Windows.Forms.NumericUpDown()
        Me.MaxSpeedLabel = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.MinSpeedLabel = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Maingear = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Poles = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LOGmode = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SYSmode = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Baudrate = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SaveCFG = New System.Windows.Forms.SaveFileDialog()
        Me.Pinion = New System.Windows.Forms.NumericUpDown()
        Me.Reset = New System.Windows.Forms.CheckBox()
        Me.line = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.helpbox = New System.Windows.Forms.RichTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LogStop = New System.Windows.Forms.CheckBox()
        Me.ReadFile = New System.Windows.Forms.Button()
        Me.Generate = New System.Windows.Forms.Button()
        Me.DE = New System.Windows.Forms.Button()
        Me.EN = New System.Windows.Forms.Button()
        Me.DEbutton = New System.Windows.Forms.RadioButton()
        Me.ENbutton = New System.Windows.Forms.RadioButton()
        Me.ReadCFG = New System.Windows.Forms.OpenFileDialog()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.HPW = New System.Windows.Forms.CheckBox()
        Me.R1 = New System.Windows.Forms.NumericUpDown()
        Me.R01 = New System.Windows.Forms.NumericUpDown()
        Me.R001 = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.HZR001 = New System.Windows.Forms.NumericUpDown()
        Me.HZR01 = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.gearbutton = New System.Windows.Forms.CheckBox()
        Me.ratiobutton = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.SWversion = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.SBUSbutton = New System.Windows.Forms.Button()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.Expert1 = New System.Windows.Forms.Button()
        Me.Standard1 = New System.Windows.Forms.Button()
        Me.AdapterNeeded = New System.Windows.Forms.Button()
        Me.SBUSregister = New System.Windows.Forms.Button()
        Me.JETIEXconf = New System.Windows.Forms.ComboBox()
        Me.Labeljetiexconf = New System.Windows.Forms.Label()
        Me.LabelSBUSregister = New System.Windows.Forms.Label()
        Me.JETIexTextBox = New System.Windows.Forms.RichTextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.VoltageBox = New System.Windows.Forms.PictureBox()
        Me.Expert2 = New System.Windows.Forms.Button()
        Me.Standard2 = New System.Windows.Forms.Button()
        Me.mAhPreWarnButton = New System.Windows.Forms.Button()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.UDwiring = New System.Windows.Forms.Button()
        Me.RatioByGear = New System.Windows.Forms.Button()
        Me.RatioNumerical = New System.Windows.Forms.Button()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.DB2Button = New System.Windows.Forms.Button()
        Me.DB2 = New System.Windows.Forms.ComboBox()
        Me.DB2label = New System.Windows.Forms.Label()
        Me.Kport = New System.Windows.Forms.ComboBox()
        Me.Kbutton = New System.Windows.Forms.Button()
        Me.KportLabel = New System.Windows.Forms.Label()
        Me.OptPortLabel = New System.Windows.Forms.Label()
        Me.GWbutton = New System.Windows.Forms.Button()
        Me.LObutton = New System.Windows.Forms.Button()
        Me.FULLbutton = New System.Windows.Forms.Button()
        Me.iFULLbutton = New System.Windows.Forms.Button()
        Me.CVSproperties = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.DisplayItems = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.CCfilterComboBox = New System.Windows.Forms.ComboBox()
        Me.CCfilterLabel = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.JTsel = New System.Windows.Forms.ComboBox()
        Me.CVSproperties2 = New System.Windows.Forms.Label()
        Me.Mopto = New System.Windows.Forms.CheckBox()
        Me.MoptoLabel = New System.Windows.Forms.Label()
        Me.PictureBoxJLog2 = New System.Windows.Forms.PictureBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.LCV4ubec = New System.Windows.Forms.Button()
        Me.HBWidleVal_Select = New System.Windows.Forms.NumericUpDown()
        Me.HBWidleValLabel = New System.Windows.Forms.Label()
        Me.HVv3Button = New System.Windows.Forms.Button()
        Me.HVv3Label = New System.Windows.Forms.Label()
        CType(Me.CapaLimit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VolLimit0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VolLimit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tempPAlimit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExtTemp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExtTemp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExtTemp5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExtTemp4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExtTemp3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rpmSENSOR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AlarmLines, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImotCal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Voltage0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Voltage00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BaudrateCorr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MinSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaxSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Maingear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pinion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HZR001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HZR01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HBWidleVal_Select, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VoltageBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxJLog2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CapaLimit
        '
        Me.CapaLimit.Location = New System.Drawing.Point(424, 35)
        Me.CapaLimit.Maximum = New Decimal(New Integer() {65000, 0, 0, 0})
        Me.CapaLimit.Name = "CapaLimit"
        Me.CapaLimit.Size = New System.Drawing.Size(60, 20)
        Me.CapaLimit.TabIndex = 0
        '
        'VolLimit0
        '
        Me.VolLimit0.Location = New System.Drawing.Point(384, 64)
        Me.VolLimit0.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.VolLimit0.Name = "VolLimit0"
        Me.VolLimit0.Size = New System.Drawing.Size(60, 20)
        Me.VolLimit0.TabIndex = 1
        '
        'VolLimit1
        '
        Me.VolLimit1.Location = New System.Drawing.Point(502, 64)
        Me.VolLimit1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.VolLimit1.Name = "VolLimit1"
        Me.VolLimit1.Size = New System.Drawing.Size(60, 20)
        Me.VolLimit1.TabIndex = 2
        '
        'tempPAlimit
        '
        Me.tempPAlimit.Location = New System.Drawing.Point(424, 90)
        Me.tempPAlimit.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.tempPAlimit.Name = "tempPAlimit"
        Me.tempPAlimit.Size = New System.Drawing.Size(60, 20)
        Me.tempPAlimit.TabIndex = 3
        '
        'UbecDip
        '
        Me.UbecDip.Location = New System.Drawing.Point(424, 116)
        Me.UbecDip.Name = "UbecDip"
        Me.UbecDip.Size = New System.Drawing.Size(60, 20)
        Me.UbecDip.TabIndex = 4
        Me.UbecDip.UseVisualStyleBackColor = True
        Me.UbecDip.Text = ""
        '
        'Label24
        '
        Me.Label24.AutoSize = False
        Me.Label24.Location = New System.Drawing.Point(320, 64)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(60, 18)
        Me.Label24.TabIndex = 5
        Me.Label24.Text = "Volt limit"
        '
        'Label25
        '
        Me.Label25.AutoSize = False
        Me.Label25.Location = New System.Drawing.Point(566, 64)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(50, 18)
        Me.Label25.TabIndex = 6
        Me.Label25.Text = "V (0.01)"
        '
        'Label26
        '
        Me.Label26.AutoSize = False
        Me.Label26.Location = New System.Drawing.Point(320, 35)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(100, 18)
        Me.Label26.TabIndex = 7
        Me.Label26.Text = "CapMax"
        '
        'Label27
        '
        Me.Label27.AutoSize = False
        Me.Label27.Location = New System.Drawing.Point(320, 90)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(100, 18)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "Temp PA limit"
        '
        'Label28
        '
        Me.Label28.AutoSize = False
        Me.Label28.Location = New System.Drawing.Point(488, 90)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(24, 18)
        Me.Label28.TabIndex = 9
        Me.Label28.Text = "°C"
        '
        'Label29
        '
        Me.Label29.AutoSize = False
        Me.Label29.Location = New System.Drawing.Point(320, 116)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(100, 18)
        Me.Label29.TabIndex = 10
        Me.Label29.Text = "UBEC dip"
        '
        'Label30
        '
        Me.Label30.AutoSize = False
        Me.Label30.Location = New System.Drawing.Point(488, 116)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(100, 18)
        Me.Label30.TabIndex = 11
        Me.Label30.Text = "alarm"
        '
        'ClearAlarms
        '
        Me.ClearAlarms.Location = New System.Drawing.Point(320, 353)
        Me.ClearAlarms.Name = "ClearAlarms"
        Me.ClearAlarms.Size = New System.Drawing.Size(80, 23)
        Me.ClearAlarms.TabIndex = 12
        Me.ClearAlarms.UseVisualStyleBackColor = False
        Me.ClearAlarms.Text = "Clear alarms"
        '
        'Label34
        '
        Me.Label34.AutoSize = False
        Me.Label34.Location = New System.Drawing.Point(524, 142)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(24, 18)
        Me.Label34.TabIndex = 13
        Me.Label34.Text = "°C"
        '
        'Label35
        '
        Me.Label35.AutoSize = False
        Me.Label35.Location = New System.Drawing.Point(320, 142)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(60, 18)
        Me.Label35.TabIndex = 14
        Me.Label35.Text = "ExtTemp1"
        '
        'Label200
        '
        Me.Label200.AutoSize = False
        Me.Label200.Location = New System.Drawing.Point(320, 300)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(140, 18)
        Me.Label200.TabIndex = 15
        Me.Label200.Text = "> above  < below"
        '
        'ExtTemp1
        '
        Me.ExtTemp1.Location = New System.Drawing.Point(384, 142)
        Me.ExtTemp1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.ExtTemp1.Minimum = New Decimal(New Integer() {2, 0, 0, -2147483648})
        Me.ExtTemp1.Name = "ExtTemp1"
        Me.ExtTemp1.Size = New System.Drawing.Size(60, 20)
        Me.ExtTemp1.TabIndex = 16
        '
        'ET1gt
        '
        Me.ET1gt.Location = New System.Drawing.Point(448, 142)
        Me.ET1gt.Name = "ET1gt"
        Me.ET1gt.Size = New System.Drawing.Size(34, 20)
        Me.ET1gt.TabIndex = 17
        Me.ET1gt.UseVisualStyleBackColor = True
        Me.ET1gt.Text = ">"
        '
        'ET1lt
        '
        Me.ET1lt.Location = New System.Drawing.Point(486, 142)
        Me.ET1lt.Name = "ET1lt"
        Me.ET1lt.Size = New System.Drawing.Size(34, 20)
        Me.ET1lt.TabIndex = 18
        Me.ET1lt.UseVisualStyleBackColor = True
        Me.ET1lt.Text = "<"
        '
        'ET2lt
        '
        Me.ET2lt.Location = New System.Drawing.Point(506, 196)
        Me.ET2lt.Name = "ET2lt"
        Me.ET2lt.Size = New System.Drawing.Size(34, 20)
        Me.ET2lt.TabIndex = 19
        Me.ET2lt.UseVisualStyleBackColor = True
        Me.ET2lt.Text = "<"
        '
        'ET2gt
        '
        Me.ET2gt.Location = New System.Drawing.Point(468, 196)
        Me.ET2gt.Name = "ET2gt"
        Me.ET2gt.Size = New System.Drawing.Size(34, 20)
        Me.ET2gt.TabIndex = 20
        Me.ET2gt.UseVisualStyleBackColor = True
        Me.ET2gt.Text = ">"
        '
        'Label36
        '
        Me.Label36.AutoSize = False
        Me.Label36.Location = New System.Drawing.Point(544, 196)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(24, 18)
        Me.Label36.TabIndex = 21
        Me.Label36.Text = "°C"
        '
        'Label37
        '
        Me.Label37.AutoSize = False
        Me.Label37.Location = New System.Drawing.Point(320, 196)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(80, 18)
        Me.Label37.TabIndex = 22
        Me.Label37.Text = "HV²BECtemp"
        '
        'ExtTemp2
        '
        Me.ExtTemp2.Location = New System.Drawing.Point(404, 196)
        Me.ExtTemp2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.ExtTemp2.Minimum = New Decimal(New Integer() {2, 0, 0, -2147483648})
        Me.ExtTemp2.Name = "ExtTemp2"
        Me.ExtTemp2.Size = New System.Drawing.Size(60, 20)
        Me.ExtTemp2.TabIndex = 23
        '
        'ET5lt
        '
        Me.ET5lt.Location = New System.Drawing.Point(486, 274)
        Me.ET5lt.Name = "ET5lt"
        Me.ET5lt.Size = New System.Drawing.Size(34, 20)
        Me.ET5lt.TabIndex = 24
        Me.ET5lt.UseVisualStyleBackColor = True
        Me.ET5lt.Text = "<"
        '
        'ET5gt
        '
        Me.ET5gt.Location = New System.Drawing.Point(448, 274)
        Me.ET5gt.Name = "ET5gt"
        Me.ET5gt.Size = New System.Drawing.Size(34, 20)
        Me.ET5gt.TabIndex = 25
        Me.ET5gt.UseVisualStyleBackColor = True
        Me.ET5gt.Text = ">"
        '
        'Label42
        '
        Me.Label42.AutoSize = False
        Me.Label42.Location = New System.Drawing.Point(524, 274)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(24, 18)
        Me.Label42.TabIndex = 26
        Me.Label42.Text = "°C"
        '
        'Label43
        '
        Me.Label43.AutoSize = False
        Me.Label43.Location = New System.Drawing.Point(320, 274)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(60, 18)
        Me.Label43.TabIndex = 27
        Me.Label43.Text = "ExtTemp3"
        '
        'ExtTemp5
        '
        Me.ExtTemp5.Location = New System.Drawing.Point(384, 274)
        Me.ExtTemp5.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.ExtTemp5.Minimum = New Decimal(New Integer() {2, 0, 0, -2147483648})
        Me.ExtTemp5.Name = "ExtTemp5"
        Me.ExtTemp5.Size = New System.Drawing.Size(60, 20)
        Me.ExtTemp5.TabIndex = 28
        '
        'ET4lt
        '
        Me.ET4lt.Location = New System.Drawing.Point(486, 248)
        Me.ET4lt.Name = "ET4lt"
        Me.ET4lt.Size = New System.Drawing.Size(34, 20)
        Me.ET4lt.TabIndex = 29
        Me.ET4lt.UseVisualStyleBackColor = True
        Me.ET4lt.Text = "<"
        '
        'ET4gt
        '
        Me.ET4gt.Location = New System.Drawing.Point(448, 248)
        Me.ET4gt.Name = "ET4gt"
        Me.ET4gt.Size = New System.Drawing.Size(34, 20)
        Me.ET4gt.TabIndex = 30
        Me.ET4gt.UseVisualStyleBackColor = True
        Me.ET4gt.Text = ">"
        '
        'Label44
        '
        Me.Label44.AutoSize = False
        Me.Label44.Location = New System.Drawing.Point(524, 248)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(24, 18)
        Me.Label44.TabIndex = 31
        Me.Label44.Text = "°C"
        '
        'Label45
        '
        Me.Label45.AutoSize = False
        Me.Label45.Location = New System.Drawing.Point(320, 248)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(60, 18)
        Me.Label45.TabIndex = 32
        Me.Label45.Text = "ExtTemp2"
        '
        'ExtTemp4
        '
        Me.ExtTemp4.Location = New System.Drawing.Point(384, 248)
        Me.ExtTemp4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.ExtTemp4.Minimum = New Decimal(New Integer() {2, 0, 0, -2147483648})
        Me.ExtTemp4.Name = "ExtTemp4"
        Me.ExtTemp4.Size = New System.Drawing.Size(60, 20)
        Me.ExtTemp4.TabIndex = 33
        '
        'ET3lt
        '
        Me.ET3lt.Location = New System.Drawing.Point(486, 222)
        Me.ET3lt.Name = "ET3lt"
        Me.ET3lt.Size = New System.Drawing.Size(34, 20)
        Me.ET3lt.TabIndex = 34
        Me.ET3lt.UseVisualStyleBackColor = True
        Me.ET3lt.Text = "<"
        '
        'ET3gt
        '
        Me.ET3gt.Location = New System.Drawing.Point(448, 222)
        Me.ET3gt.Name = "ET3gt"
        Me.ET3gt.Size = New System.Drawing.Size(34, 20)
        Me.ET3gt.TabIndex = 35
        Me.ET3gt.UseVisualStyleBackColor = True
        Me.ET3gt.Text = ">"
        '
        'Label38
        '
        Me.Label38.AutoSize = False
        Me.Label38.Location = New System.Drawing.Point(524, 222)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(24, 18)
        Me.Label38.TabIndex = 36
        Me.Label38.Text = "°C"
        '
        'Label39
        '
        Me.Label39.AutoSize = False
        Me.Label39.Location = New System.Drawing.Point(320, 222)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(60, 18)
        Me.Label39.TabIndex = 37
        Me.Label39.Text = "ExtTemp1"
        '
        'ExtTemp3
        '
        Me.ExtTemp3.Location = New System.Drawing.Point(384, 222)
        Me.ExtTemp3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.ExtTemp3.Minimum = New Decimal(New Integer() {2, 0, 0, -2147483648})
        Me.ExtTemp3.Name = "ExtTemp3"
        Me.ExtTemp3.Size = New System.Drawing.Size(60, 20)
        Me.ExtTemp3.TabIndex = 38
        '
        'rpmPoles
        '
        Me.rpmPoles.FormattingEnabled = True
        Me.rpmPoles.Items.AddRange(New Object() {"2", "4", "6", "8", "10", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.rpmPoles.Location = New System.Drawing.Point(798, 253)
        Me.rpmPoles.Name = "rpmPoles"
        Me.rpmPoles.Size = New System.Drawing.Size(140, 21)
        Me.rpmPoles.TabIndex = 39
        '
        'Label40
        '
        Me.Label40.AutoSize = False
        Me.Label40.Location = New System.Drawing.Point(724, 253)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(70, 18)
        Me.Label40.TabIndex = 40
        Me.Label40.Text = "rpm poles"
        '
        'rpmBL
        '
        Me.rpmBL.Location = New System.Drawing.Point(826, 227)
        Me.rpmBL.Name = "rpmBL"
        Me.rpmBL.Size = New System.Drawing.Size(60, 20)
        Me.rpmBL.TabIndex = 41
        Me.rpmBL.UseVisualStyleBackColor = True
        Me.rpmBL.Text = "BL"
        '
        'rpmMot
        '
        Me.rpmMot.Location = New System.Drawing.Point(728, 227)
        Me.rpmMot.Name = "rpmMot"
        Me.rpmMot.Size = New System.Drawing.Size(60, 20)
        Me.rpmMot.TabIndex = 42
        Me.rpmMot.UseVisualStyleBackColor = True
        Me.rpmMot.Text = "Motor"
        '
        'rpmSENSOR
        '
        Me.rpmSENSOR.Location = New System.Drawing.Point(828, 198)
        Me.rpmSENSOR.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.rpmSENSOR.Name = "rpmSENSOR"
        Me.rpmSENSOR.Size = New System.Drawing.Size(60, 20)
        Me.rpmSENSOR.TabIndex = 43
        '
        'Label41
        '
        Me.Label41.AutoSize = False
        Me.Label41.Location = New System.Drawing.Point(724, 198)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(100, 18)
        Me.Label41.TabIndex = 44
        Me.Label41.Text = "rpm sensor PPR"
        '
        'ExtTempSensors
        '
        Me.ExtTempSensors.FormattingEnabled = True
        Me.ExtTempSensors.Items.AddRange(New Object() {"none", "analog", "digital", "Pitot", "BID", "Voltage", "Volt+digiTmp", "C200"})
        Me.ExtTempSensors.Location = New System.Drawing.Point(808, 6)
        Me.ExtTempSensors.Name = "ExtTempSensors"
        Me.ExtTempSensors.Size = New System.Drawing.Size(140, 21)
        Me.ExtTempSensors.TabIndex = 45
        '
        'Label46
        '
        Me.Label46.AutoSize = False
        Me.Label46.Location = New System.Drawing.Point(724, 6)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(80, 18)
        Me.Label46.TabIndex = 46
        Me.Label46.Text = "Ext. sensors"
        '
        'AlarmLines
        '
        Me.AlarmLines.Location = New System.Drawing.Point(390, 326)
        Me.AlarmLines.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.AlarmLines.Name = "AlarmLines"
        Me.AlarmLines.Size = New System.Drawing.Size(60, 20)
        Me.AlarmLines.TabIndex = 47
        '
        'Label47
        '
        Me.Label47.AutoSize = False
        Me.Label47.Location = New System.Drawing.Point(320, 326)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(66, 18)
        Me.Label47.TabIndex = 48
        Me.Label47.Text = "Alarm lines"
        '
        'Telemetry
        '
        Me.Telemetry.FormattingEnabled = True
        Me.Telemetry.Items.AddRange(New Object() {"-", "OF livestream", "JETI EX", "HoTTv4", "HiTec", "SPEKTRUM", "JR", "FrSky S.Port", "MPX", "JETI v1", "Unidisplay"})
        Me.Telemetry.Location = New System.Drawing.Point(960, 35)
        Me.Telemetry.Name = "Telemetry"
        Me.Telemetry.Size = New System.Drawing.Size(140, 21)
        Me.Telemetry.TabIndex = 49
        '
        'Telemetry_CC
        '
        Me.Telemetry_CC.FormattingEnabled = True
        Me.Telemetry_CC.Items.AddRange(New Object() {"-", "OF livestream", "JETI EX", "JETI v1", "MPX", "Unidisplay"})
        Me.Telemetry_CC.Location = New System.Drawing.Point(960, 35)
        Me.Telemetry_CC.Name = "Telemetry_CC"
        Me.Telemetry_CC.Size = New System.Drawing.Size(140, 21)
        Me.Telemetry_CC.TabIndex = 50
        '
        'Telemetry_Jbase
        '
        Me.Telemetry_Jbase.FormattingEnabled = True
        Me.Telemetry_Jbase.Items.AddRange(New Object() {"-", "OF livestream", "JETI v1", "MPX", "Unidisplay"})
        Me.Telemetry_Jbase.Location = New System.Drawing.Point(960, 35)
        Me.Telemetry_Jbase.Name = "Telemetry_Jbase"
        Me.Telemetry_Jbase.Size = New System.Drawing.Size(140, 21)
        Me.Telemetry_Jbase.TabIndex = 51
        '
        'Label48
        '
        Me.Label48.AutoSize = False
        Me.Label48.Location = New System.Drawing.Point(1044, 6)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(200, 18)
        Me.Label48.TabIndex = 52
        Me.Label48.Text = "Telemetry/LiveStream"
        '
        'SubDevices
        '
        Me.SubDevices.FormattingEnabled = True
        Me.SubDevices.Items.AddRange(New Object() {"-", "none", "HiTec Rx", "TM1000", "HV²BEC", "BID", "HTS-SS", "present"})
        Me.SubDevices.Location = New System.Drawing.Point(808, 306)
        Me.SubDevices.Name = "SubDevices"
        Me.SubDevices.Size = New System.Drawing.Size(140, 21)
        Me.SubDevices.TabIndex = 53
        '
        'Label49
        '
        Me.Label49.AutoSize = False
        Me.Label49.Location = New System.Drawing.Point(724, 306)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(80, 18)
        Me.Label49.TabIndex = 54
        Me.Label49.Text = "Sub-devices"
        '
        'K43text
        '
        Me.K43text.ReadOnly = True
        Me.K43text.Location = New System.Drawing.Point(1064, 254)
        Me.K43text.Name = "K43text"
        Me.K43text.Size = New System.Drawing.Size(180, 22)
        Me.K43text.TabIndex = 55
        '
        'K42text
        '
        Me.K42text.ReadOnly = True
        Me.K42text.Location = New System.Drawing.Point(1064, 282)
        Me.K42text.Name = "K42text"
        Me.K42text.Size = New System.Drawing.Size(180, 22)
        Me.K42text.TabIndex = 56
        '
        'COMtext
        '
        Me.COMtext.ReadOnly = True
        Me.COMtext.Location = New System.Drawing.Point(1064, 338)
        Me.COMtext.Name = "COMtext"
        Me.COMtext.Size = New System.Drawing.Size(180, 22)
        Me.COMtext.TabIndex = 57
        '
        'K41text
        '
        Me.K41text.ReadOnly = True
        Me.K41text.Location = New System.Drawing.Point(1064, 310)
        Me.K41text.Name = "K41text"
        Me.K41text.Size = New System.Drawing.Size(180, 22)
        Me.K41text.TabIndex = 58
        '
        'Label50
        '
        Me.Label50.AutoSize = False
        Me.Label50.Location = New System.Drawing.Point(960, 254)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(100, 18)
        Me.Label50.TabIndex = 59
        Me.Label50.Text = "K43"
        '
        'Label51
        '
        Me.Label51.AutoSize = False
        Me.Label51.Location = New System.Drawing.Point(960, 282)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(100, 18)
        Me.Label51.TabIndex = 60
        Me.Label51.Text = "K42"
        '
        'Label52
        '
        Me.Label52.AutoSize = False
        Me.Label52.Location = New System.Drawing.Point(960, 310)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(100, 18)
        Me.Label52.TabIndex = 61
        Me.Label52.Text = "K41"
        '
        'Label53
        '
        Me.Label53.AutoSize = False
        Me.Label53.Location = New System.Drawing.Point(960, 338)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(100, 18)
        Me.Label53.TabIndex = 62
        Me.Label53.Text = "COM"
        '
        'Label54
        '
        Me.Label54.AutoSize = False
        Me.Label54.Location = New System.Drawing.Point(960, 62)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(100, 18)
        Me.Label54.TabIndex = 63
        Me.Label54.Text = "COM port"
        '
        'Label55
        '
        Me.Label55.AutoSize = False
        Me.Label55.Location = New System.Drawing.Point(1064, 62)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(100, 18)
        Me.Label55.TabIndex = 64
        Me.Label55.Text = "use"
        '
        'Label56
        '
        Me.Label56.AutoSize = False
        Me.Label56.Location = New System.Drawing.Point(320, 597)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(100, 18)
        Me.Label56.TabIndex = 65
        Me.Label56.Text = "Ports"
        '
        'Label57
        '
        Me.Label57.AutoSize = False
        Me.Label57.Location = New System.Drawing.Point(640, 253)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(80, 18)
        Me.Label57.TabIndex = 66
        Me.Label57.Text = "rpm sensor"
        '
        'Label58
        '
        Me.Label58.AutoSize = False
        Me.Label58.Location = New System.Drawing.Point(684, 227)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(40, 18)
        Me.Label58.TabIndex = 67
        Me.Label58.Text = "Motor"
        '
        'Label59
        '
        Me.Label59.AutoSize = False
        Me.Label59.Location = New System.Drawing.Point(960, 366)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(100, 18)
        Me.Label59.TabIndex = 68
        Me.Label59.Text = "JLog1 Tx"
        '
        'Label60
        '
        Me.Label60.AutoSize = False
        Me.Label60.Location = New System.Drawing.Point(8, 433)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(80, 18)
        Me.Label60.TabIndex = 69
        Me.Label60.Text = "ext. rpm stop"
        '
        'extRPMaffecting
        '
        Me.extRPMaffecting.Location = New System.Drawing.Point(92, 433)
        Me.extRPMaffecting.Name = "extRPMaffecting"
        Me.extRPMaffecting.Size = New System.Drawing.Size(60, 20)
        Me.extRPMaffecting.TabIndex = 70
        Me.extRPMaffecting.UseVisualStyleBackColor = True
        Me.extRPMaffecting.Text = ""
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Location = New System.Drawing.Point(692, 506)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(48, 22)
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel11.Location = New System.Drawing.Point(640, 812)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(140, 3)
        Me.Panel11.TabIndex = 71
        '
        'Label61
        '
        Me.Label61.AutoSize = False
        Me.Label61.Location = New System.Drawing.Point(640, 227)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(40, 18)
        Me.Label61.TabIndex = 72
        Me.Label61.Text = "rpm"
        '
        'Label62
        '
        Me.Label62.AutoSize = False
        Me.Label62.Location = New System.Drawing.Point(792, 227)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(30, 18)
        Me.Label62.TabIndex = 73
        Me.Label62.Text = "BL"
        '
        'MPXubat
        '
        Me.MPXubat.FormattingEnabled = True
        Me.MPXubat.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.MPXubat.Location = New System.Drawing.Point(1044, 420)
        Me.MPXubat.Name = "MPXubat"
        Me.MPXubat.Size = New System.Drawing.Size(60, 21)
        Me.MPXubat.TabIndex = 74
        '
        'Label63
        '
        Me.Label63.AutoSize = False
        Me.Label63.Location = New System.Drawing.Point(960, 420)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(80, 18)
        Me.Label63.TabIndex = 75
        Me.Label63.Text = "U-Bat"
        '
        'MPXimot
        '
        Me.MPXimot.FormattingEnabled = True
        Me.MPXimot.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.MPXimot.Location = New System.Drawing.Point(1044, 447)
        Me.MPXimot.Name = "MPXimot"
        Me.MPXimot.Size = New System.Drawing.Size(60, 21)
        Me.MPXimot.TabIndex = 76
        '
        'Label64
        '
        Me.Label64.AutoSize = False
        Me.Label64.Location = New System.Drawing.Point(960, 447)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(80, 18)
        Me.Label64.TabIndex = 77
        Me.Label64.Text = "I-Mot"
        '
        'MPXtpa
        '
        Me.MPXtpa.FormattingEnabled = True
        Me.MPXtpa.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.MPXtpa.Location = New System.Drawing.Point(1044, 501)
        Me.MPXtpa.Name = "MPXtpa"
        Me.MPXtpa.Size = New System.Drawing.Size(60, 21)
        Me.MPXtpa.TabIndex = 78
        '
        'Label65
        '
        Me.Label65.AutoSize = False
        Me.Label65.Location = New System.Drawing.Point(960, 501)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(80, 18)
        Me.Label65.TabIndex = 79
        Me.Label65.Text = "Temp PA"
        '
        'MPXrpmu
        '
        Me.MPXrpmu.FormattingEnabled = True
        Me.MPXrpmu.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.MPXrpmu.Location = New System.Drawing.Point(1044, 474)
        Me.MPXrpmu.Name = "MPXrpmu"
        Me.MPXrpmu.Size = New System.Drawing.Size(60, 21)
        Me.MPXrpmu.TabIndex = 80
        '
        'Label66
        '
        Me.Label66.AutoSize = False
        Me.Label66.Location = New System.Drawing.Point(960, 474)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(80, 18)
        Me.Label66.TabIndex = 81
        Me.Label66.Text = "rpm Uni"
        '
        'MPXerpm
        '
        Me.MPXerpm.FormattingEnabled = True
        Me.MPXerpm.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.MPXerpm.Location = New System.Drawing.Point(1044, 609)
        Me.MPXerpm.Name = "MPXerpm"
        Me.MPXerpm.Size = New System.Drawing.Size(60, 21)
        Me.MPXerpm.TabIndex = 82
        '
        'Label67
        '
        Me.Label67.AutoSize = False
        Me.Label67.Location = New System.Drawing.Point(960, 609)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(80, 18)
        Me.Label67.TabIndex = 83
        Me.Label67.Text = "Vario/e-rpm"
        '
        'MPXibec
        '
        Me.MPXibec.FormattingEnabled = True
        Me.MPXibec.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.MPXibec.Location = New System.Drawing.Point(1044, 582)
        Me.MPXibec.Name = "MPXibec"
        Me.MPXibec.Size = New System.Drawing.Size(60, 21)
        Me.MPXibec.TabIndex = 84
        '
        'Label68
        '
        Me.Label68.AutoSize = False
        Me.Label68.Location = New System.Drawing.Point(960, 582)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(80, 18)
        Me.Label68.TabIndex = 85
        Me.Label68.Text = "I-BEC"
        '
        'MPXubec
        '
        Me.MPXubec.FormattingEnabled = True
        Me.MPXubec.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.MPXubec.Location = New System.Drawing.Point(1044, 555)
        Me.MPXubec.Name = "MPXubec"
        Me.MPXubec.Size = New System.Drawing.Size(60, 21)
        Me.MPXubec.TabIndex = 86
        '
        'Label69
        '
        Me.Label69.AutoSize = False
        Me.Label69.Location = New System.Drawing.Point(960, 555)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(80, 18)
        Me.Label69.TabIndex = 87
        Me.Label69.Text = "U-BEC"
        '
        'MPXcapa
        '
        Me.MPXcapa.FormattingEnabled = True
        Me.MPXcapa.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.MPXcapa.Location = New System.Drawing.Point(1044, 528)
        Me.MPXcapa.Name = "MPXcapa"
        Me.MPXcapa.Size = New System.Drawing.Size(60, 21)
        Me.MPXcapa.TabIndex = 88
        '
        'Label70
        '
        Me.Label70.AutoSize = False
        Me.Label70.Location = New System.Drawing.Point(960, 528)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(80, 18)
        Me.Label70.TabIndex = 89
        Me.Label70.Text = "Capacity"
        '
        'Label72
        '
        Me.Label72.AutoSize = False
        Me.Label72.Location = New System.Drawing.Point(960, 394)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(100, 18)
        Me.Label72.TabIndex = 90
        Me.Label72.Text = "MPX addresses"
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel12.Location = New System.Drawing.Point(960, 636)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(140, 3)
        Me.Panel12.TabIndex = 91
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel13.Location = New System.Drawing.Point(1104, 636)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(140, 3)
        Me.Panel13.TabIndex = 92
        '
        'Label73
        '
        Me.Label73.AutoSize = False
        Me.Label73.Location = New System.Drawing.Point(1064, 394)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(90, 18)
        Me.Label73.TabIndex = 93
        Me.Label73.Text = "(- = none)"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Location = New System.Drawing.Point(796, 506)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(48, 22)
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel14.Location = New System.Drawing.Point(960, 658)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(140, 3)
        Me.Panel14.TabIndex = 94
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel15.Location = New System.Drawing.Point(1104, 658)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(140, 3)
        Me.Panel15.TabIndex = 95
        '
        'FTDIbaudrate
        '
        Me.FTDIbaudrate.FormattingEnabled = True
        Me.FTDIbaudrate.Items.AddRange(New Object() {"19200", "38400", "57600", "115200"})
        Me.FTDIbaudrate.Location = New System.Drawing.Point(1044, 88)
        Me.FTDIbaudrate.Name = "FTDIbaudrate"
        Me.FTDIbaudrate.Size = New System.Drawing.Size(140, 21)
        Me.FTDIbaudrate.TabIndex = 96
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel16.Location = New System.Drawing.Point(960, 680)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(140, 3)
        Me.Panel16.TabIndex = 97
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel17.Location = New System.Drawing.Point(1104, 680)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(140, 3)
        Me.Panel17.TabIndex = 98
        '
        'Label74
        '
        Me.Label74.AutoSize = False
        Me.Label74.Location = New System.Drawing.Point(960, 88)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(80, 18)
        Me.Label74.TabIndex = 99
        Me.Label74.Text = "FTDI baud"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Location = New System.Drawing.Point(848, 506)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(48, 22)
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Location = New System.Drawing.Point(900, 506)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(48, 22)
        '
        'Label75
        '
        Me.Label75.AutoSize = False
        Me.Label75.Location = New System.Drawing.Point(1108, 528)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(80, 18)
        Me.Label75.TabIndex = 100
        Me.Label75.Text = "ExtTemp5"
        '
        'MPXt5
        '
        Me.MPXt5.FormattingEnabled = True
        Me.MPXt5.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.MPXt5.Location = New System.Drawing.Point(1192, 528)
        Me.MPXt5.Name = "MPXt5"
        Me.MPXt5.Size = New System.Drawing.Size(60, 21)
        Me.MPXt5.TabIndex = 101
        '
        'Label76
        '
        Me.Label76.AutoSize = False
        Me.Label76.Location = New System.Drawing.Point(1108, 501)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(80, 18)
        Me.Label76.TabIndex = 102
        Me.Label76.Text = "ExtTemp4"
        '
        'MPXt4
        '
        Me.MPXt4.FormattingEnabled = True
        Me.MPXt4.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.MPXt4.Location = New System.Drawing.Point(1192, 501)
        Me.MPXt4.Name = "MPXt4"
        Me.MPXt4.Size = New System.Drawing.Size(60, 21)
        Me.MPXt4.TabIndex = 103
        '
        'Label77
        '
        Me.Label77.AutoSize = False
        Me.Label77.Location = New System.Drawing.Point(1108, 474)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(80, 18)
        Me.Label77.TabIndex = 104
        Me.Label77.Text = "ExtTemp3"
        '
        'MPXt3
        '
        Me.MPXt3.FormattingEnabled = True
        Me.MPXt3.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.MPXt3.Location = New System.Drawing.Point(1192, 474)
        Me.MPXt3.Name = "MPXt3"
        Me.MPXt3.Size = New System.Drawing.Size(60, 21)
        Me.MPXt3.TabIndex = 105
        '
        'Label78
        '
        Me.Label78.AutoSize = False
        Me.Label78.Location = New System.Drawing.Point(1108, 447)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(80, 18)
        Me.Label78.TabIndex = 106
        Me.Label78.Text = "ExtTemp2"
        '
        'MPXt2
        '
        Me.MPXt2.FormattingEnabled = True
        Me.MPXt2.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.MPXt2.Location = New System.Drawing.Point(1192, 447)
        Me.MPXt2.Name = "MPXt2"
        Me.MPXt2.Size = New System.Drawing.Size(60, 21)
        Me.MPXt2.TabIndex = 107
        '
        'MPXt1
        '
        Me.MPXt1.FormattingEnabled = True
        Me.MPXt1.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.MPXt1.Location = New System.Drawing.Point(1192, 420)
        Me.MPXt1.Name = "MPXt1"
        Me.MPXt1.Size = New System.Drawing.Size(60, 21)
        Me.MPXt1.TabIndex = 108
        '
        'Label79
        '
        Me.Label79.AutoSize = False
        Me.Label79.Location = New System.Drawing.Point(1108, 420)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(80, 18)
        Me.Label79.TabIndex = 109
        Me.Label79.Text = "ExtTemp1"
        '
        'MPXTHR
        '
        Me.MPXTHR.FormattingEnabled = True
        Me.MPXTHR.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.MPXTHR.Location = New System.Drawing.Point(1192, 555)
        Me.MPXTHR.Name = "MPXTHR"
        Me.MPXTHR.Size = New System.Drawing.Size(60, 21)
        Me.MPXTHR.TabIndex = 110
        '
        'Label80
        '
        Me.Label80.AutoSize = False
        Me.Label80.Location = New System.Drawing.Point(1108, 555)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(80, 18)
        Me.Label80.TabIndex = 111
        Me.Label80.Text = "Throttle"
        '
        'MPXrpmM
        '
        Me.MPXrpmM.FormattingEnabled = True
        Me.MPXrpmM.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.MPXrpmM.Location = New System.Drawing.Point(1192, 609)
        Me.MPXrpmM.Name = "MPXrpmM"
        Me.MPXrpmM.Size = New System.Drawing.Size(60, 21)
        Me.MPXrpmM.TabIndex = 112
        '
        'Label81
        '
        Me.Label81.AutoSize = False
        Me.Label81.Location = New System.Drawing.Point(1108, 609)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(80, 18)
        Me.Label81.TabIndex = 113
        Me.Label81.Text = "rpm Mot"
        '
        'MPXPWM
        '
        Me.MPXPWM.FormattingEnabled = True
        Me.MPXPWM.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.MPXPWM.Location = New System.Drawing.Point(1192, 582)
        Me.MPXPWM.Name = "MPXPWM"
        Me.MPXPWM.Size = New System.Drawing.Size(60, 21)
        Me.MPXPWM.TabIndex = 114
        '
        'Label82
        '
        Me.Label82.AutoSize = False
        Me.Label82.Location = New System.Drawing.Point(1108, 582)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(80, 18)
        Me.Label82.TabIndex = 115
        Me.Label82.Text = "PWM"
        '
        'warning19k2
        '
        Me.warning19k2.Location = New System.Drawing.Point(404, 353)
        Me.warning19k2.Name = "warning19k2"
        Me.warning19k2.Size = New System.Drawing.Size(80, 23)
        Me.warning19k2.TabIndex = 116
        Me.warning19k2.UseVisualStyleBackColor = False
        Me.warning19k2.Text = "19k2!"
        '
        'Alarmsused
        '
        Me.Alarmsused.Location = New System.Drawing.Point(320, 6)
        Me.Alarmsused.Name = "Alarmsused"
        Me.Alarmsused.Size = New System.Drawing.Size(80, 23)
        Me.Alarmsused.TabIndex = 117
        Me.Alarmsused.UseVisualStyleBackColor = False
        Me.Alarmsused.Text = "Alarms"
        '
        'tempsensorsused
        '
        Me.tempsensorsused.Location = New System.Drawing.Point(640, 6)
        Me.tempsensorsused.Name = "tempsensorsused"
        Me.tempsensorsused.Size = New System.Drawing.Size(80, 23)
        Me.tempsensorsused.TabIndex = 118
        Me.tempsensorsused.UseVisualStyleBackColor = False
        Me.tempsensorsused.Text = "Sensors"
        '
        'rpmsensorused
        '
        Me.rpmsensorused.Location = New System.Drawing.Point(640, 198)
        Me.rpmsensorused.Name = "rpmsensorused"
        Me.rpmsensorused.Size = New System.Drawing.Size(80, 23)
        Me.rpmsensorused.TabIndex = 119
        Me.rpmsensorused.UseVisualStyleBackColor = False
        Me.rpmsensorused.Text = "rpm"
        '
        'subdevused
        '
        Me.subdevused.Location = New System.Drawing.Point(640, 306)
        Me.subdevused.Name = "subdevused"
        Me.subdevused.Size = New System.Drawing.Size(80, 23)
        Me.subdevused.TabIndex = 120
        Me.subdevused.UseVisualStyleBackColor = False
        Me.subdevused.Text = "Sub-dev"
        '
        'COMused
        '
        Me.COMused.Location = New System.Drawing.Point(960, 6)
        Me.COMused.Name = "COMused"
        Me.COMused.Size = New System.Drawing.Size(80, 23)
        Me.COMused.TabIndex = 121
        Me.COMused.UseVisualStyleBackColor = False
        Me.COMused.Text = "COM"
        '
        'Alinetype
        '
        Me.Alinetype.FormattingEnabled = True
        Me.Alinetype.Items.AddRange(New Object() {"switch", "flash", "intval", "Morse"})
        Me.Alinetype.Location = New System.Drawing.Point(508, 326)
        Me.Alinetype.Name = "Alinetype"
        Me.Alinetype.Size = New System.Drawing.Size(90, 21)
        Me.Alinetype.TabIndex = 122
        '
        'Label21
        '
        Me.Label21.AutoSize = False
        Me.Label21.Location = New System.Drawing.Point(454, 326)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(50, 18)
        Me.Label21.TabIndex = 123
        Me.Label21.Text = "Line type"
        '
        'jlogselector
        '
        Me.jlogselector.FormattingEnabled = True
        Me.jlogselector.Items.AddRange(New Object() {"-none selected-", "JLog1 2.4 ... 2.6[.n]", "SPECIAL: JLog2 3.2.2G GPS", "SPECIAL: JLog2 3.2.2VG V4T0 GPS", "SPECIAL: JLog2 3.2.2BIDG +GPS", "SPECIAL: JLog2 3.2.2S GPS", "SPECIAL: JLog2 3.2.2VS V4T0 GPS", "SPECIAL: JLog2 3.2.2BIDS +GPS", "SPECIAL: JLog2 3.2.2GT", "SPECIAL: JLog2 3.2.2HSSG2 +GPS"})
        Me.jlogselector.Location = New System.Drawing.Point(8, 138)
        Me.jlogselector.Name = "jlogselector"
        Me.jlogselector.Size = New System.Drawing.Size(140, 21)
        Me.jlogselector.TabIndex = 124
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox6.Location = New System.Drawing.Point(640, 534)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(48, 22)
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel18.Location = New System.Drawing.Point(960, 702)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(140, 3)
        Me.Panel18.TabIndex = 125
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel19.Location = New System.Drawing.Point(1104, 702)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(140, 3)
        Me.Panel19.TabIndex = 126
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel20.Location = New System.Drawing.Point(960, 724)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(140, 3)
        Me.Panel20.TabIndex = 127
        '
        'JLog1Tx
        '
        Me.JLog1Tx.ReadOnly = True
        Me.JLog1Tx.Location = New System.Drawing.Point(1064, 366)
        Me.JLog1Tx.Name = "JLog1Tx"
        Me.JLog1Tx.Size = New System.Drawing.Size(180, 22)
        Me.JLog1Tx.TabIndex = 128
        '
        'Label83
        '
        Me.Label83.AutoSize = False
        Me.Label83.Location = New System.Drawing.Point(92, 300)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(100, 18)
        Me.Label83.TabIndex = 129
        Me.Label83.Text = "JLog1 / JLog2"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox7.Location = New System.Drawing.Point(692, 534)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(48, 22)
        '
        'Label23
        '
        Me.Label23.AutoSize = False
        Me.Label23.Location = New System.Drawing.Point(448, 64)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(50, 18)
        Me.Label23.TabIndex = 130
        Me.Label23.Text = "V (0.1)"
        '
        'Label32
        '
        Me.Label32.AutoSize = False
        Me.Label32.Location = New System.Drawing.Point(424, 623)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(100, 18)
        Me.Label32.TabIndex = 131
        Me.Label32.Text = "Notes"
        '
        'Label86
        '
        Me.Label86.AutoSize = False
        Me.Label86.Location = New System.Drawing.Point(8, 112)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(290, 18)
        Me.Label86.TabIndex = 132
        Me.Label86.Text = "<- choose logger type and combination first"
        '
        'ImotCal
        '
        Me.ImotCal.Location = New System.Drawing.Point(112, 459)
        Me.ImotCal.Maximum = New Decimal(New Integer() {63, 0, 0, 0})
        Me.ImotCal.Minimum = New Decimal(New Integer() {63, 0, 0, -2147483648})
        Me.ImotCal.Name = "ImotCal"
        Me.ImotCal.Size = New System.Drawing.Size(60, 20)
        Me.ImotCal.TabIndex = 133
        '
        'Label87
        '
        Me.Label87.AutoSize = False
        Me.Label87.Location = New System.Drawing.Point(8, 459)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(100, 18)
        Me.Label87.TabIndex = 134
        Me.Label87.Text = "Imot calibration"
        '
        'Label88
        '
        Me.Label88.AutoSize = False
        Me.Label88.Location = New System.Drawing.Point(176, 459)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(40, 18)
        Me.Label88.TabIndex = 135
        Me.Label88.Text = "steps"
        '
        'Label89
        '
        Me.Label89.AutoSize = False
        Me.Label89.Location = New System.Drawing.Point(528, 597)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(100, 18)
        Me.Label89.TabIndex = 136
        Me.Label89.Text = "MPX"
        '
        'Label90
        '
        Me.Label90.AutoSize = False
        Me.Label90.Location = New System.Drawing.Point(488, 353)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(100, 18)
        Me.Label90.TabIndex = 137
        Me.Label90.Text = "Alarms"
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox12.Location = New System.Drawing.Point(796, 534)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(48, 22)
        '
        'Label91
        '
        Me.Label91.AutoSize = False
        Me.Label91.Location = New System.Drawing.Point(320, 168)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(60, 18)
        Me.Label91.TabIndex = 138
        Me.Label91.Text = "LCV"
        '
        'Voltage0
        '
        Me.Voltage0.Location = New System.Drawing.Point(384, 168)
        Me.Voltage0.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.Voltage0.Name = "Voltage0"
        Me.Voltage0.Size = New System.Drawing.Size(60, 20)
        Me.Voltage0.TabIndex = 139
        '
        'Voltage00
        '
        Me.Voltage00.Location = New System.Drawing.Point(492, 168)
        Me.Voltage00.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Voltage00.Name = "Voltage00"
        Me.Voltage00.Size = New System.Drawing.Size(60, 20)
        Me.Voltage00.TabIndex = 140
        '
        'Label92
        '
        Me.Label92.AutoSize = False
        Me.Label92.Location = New System.Drawing.Point(448, 168)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(40, 18)
        Me.Label92.TabIndex = 141
        Me.Label92.Text = "V/100"
        '
        'BaseLog
        '
        Me.BaseLog.Location = New System.Drawing.Point(424, 542)
        Me.BaseLog.Name = "BaseLog"
        Me.BaseLog.Size = New System.Drawing.Size(60, 20)
        Me.BaseLog.TabIndex = 142
        Me.BaseLog.UseVisualStyleBackColor = True
        Me.BaseLog.Text = ""
        '
        'Label93
        '
        Me.Label93.AutoSize = False
        Me.Label93.Location = New System.Drawing.Point(320, 542)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(100, 18)
        Me.Label93.TabIndex = 143
        Me.Label93.Text = "Base log"
        '
        'busmaster
        '
        Me.busmaster.Location = New System.Drawing.Point(320, 568)
        Me.busmaster.Name = "busmaster"
        Me.busmaster.Size = New System.Drawing.Size(80, 23)
        Me.busmaster.TabIndex = 144
        Me.busmaster.UseVisualStyleBackColor = False
        Me.busmaster.Text = "Busmaster"
        '
        'Sniffer
        '
        Me.Sniffer.Location = New System.Drawing.Point(404, 568)
        Me.Sniffer.Name = "Sniffer"
        Me.Sniffer.Size = New System.Drawing.Size(80, 23)
        Me.Sniffer.TabIndex = 145
        Me.Sniffer.UseVisualStyleBackColor = False
        Me.Sniffer.Text = "Sniffer"
        '
        'PoleDis
        '
        Me.PoleDis.ReadOnly = True
        Me.PoleDis.Location = New System.Drawing.Point(256, 246)
        Me.PoleDis.Name = "PoleDis"
        Me.PoleDis.Size = New System.Drawing.Size(36, 22)
        Me.PoleDis.TabIndex = 146
        '
        'Label94
        '
        Me.Label94.AutoSize = False
        Me.Label94.Location = New System.Drawing.Point(320, 623)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(100, 18)
        Me.Label94.TabIndex = 147
        Me.Label94.Text = "Pole display"
        '
        'Label95
        '
        Me.Label95.AutoSize = False
        Me.Label95.Location = New System.Drawing.Point(8, 569)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(100, 18)
        Me.Label95.TabIndex = 148
        Me.Label95.Text = "Version"
        '
        'BaudrateCorr
        '
        Me.BaudrateCorr.Location = New System.Drawing.Point(112, 485)
        Me.BaudrateCorr.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.BaudrateCorr.Minimum = New Decimal(New Integer() {7, 0, 0, -2147483648})
        Me.BaudrateCorr.Name = "BaudrateCorr"
        Me.BaudrateCorr.Size = New System.Drawing.Size(60, 20)
        Me.BaudrateCorr.TabIndex = 149
        '
        'Label96
        '
        Me.Label96.AutoSize = False
        Me.Label96.Location = New System.Drawing.Point(8, 485)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(100, 18)
        Me.Label96.TabIndex = 150
        Me.Label96.Text = "Baud correction"
        '
        'Tselect
        '
        Me.Tselect.FormattingEnabled = True
        Me.Tselect.Items.AddRange(New Object() {"JLog1", "JLog2"})
        Me.Tselect.Location = New System.Drawing.Point(8, 138)
        Me.Tselect.Name = "Tselect"
        Me.Tselect.Size = New System.Drawing.Size(140, 21)
        Me.Tselect.TabIndex = 151
        '
        'V1select
        '
        Me.V1select.FormattingEnabled = True
        Me.V1select.Items.AddRange(New Object() {"2.4 ... 2.6[.n]"})
        Me.V1select.Location = New System.Drawing.Point(152, 138)
        Me.V1select.Name = "V1select"
        Me.V1select.Size = New System.Drawing.Size(140, 21)
        Me.V1select.TabIndex = 152
        '
        'V2select
        '
        Me.V2select.FormattingEnabled = True
        Me.V2select.Items.AddRange(New Object() {"3.2.2"})
        Me.V2select.Location = New System.Drawing.Point(152, 138)
        Me.V2select.Name = "V2select"
        Me.V2select.Size = New System.Drawing.Size(140, 21)
        Me.V2select.TabIndex = 153
        '
        'JLog2select
        '
        Me.JLog2select.FormattingEnabled = True
        Me.JLog2select.Items.AddRange(New Object() {"none selected", "--------------------", "JIVE JETI-EX /pw", "      AC-3X JETI-EX /pw", "       HiFei KKIIIpro JETI-EX /pw", "    MEZON JETI-EX /pw", "     Platinum V3 JETI-EX /pw", "        Platinum V4 JETI-EX /pw", "  KOSMIK/JIVE Pro JETI-EX /pw", "   Graupner/SJ BLC+T JETI-EX /pw", "JIVE HoTTv4", "       HiFei KKIIIpro HoTTv4", "      AC-3X HoTTv4", "    MEZON HoTTv4", "     Platinum V3 HoTTv4", "        Platinum V4 HoTTv4", "  KOSMIK/JIVE Pro HoTTv4", "   Graupner/SJ BLC+T HoTTv4", "JIVE Futaba(S.BUS2)", "       HiFei KKIIIpro Futaba(S.BUS2)", "      AC-3X Futaba(S.BUS2)", "    MEZON Futaba(S.BUS2)", "     Platinum V3 Futaba(S.BUS2)", "        Platinum V4 Futaba(S.BUS2)", "  KOSMIK/JIVE Pro Futaba(S.BUS2)", "   Graupner/SJ BLC+T Futaba(S.BUS2)", "JIVE HiTec", "       HiFei KKIIIpro HiTec", "      AC-3X HiTec", "    MEZON HiTec", "     Platinum V3 HiTec", "        Platinum V4 HiTec", "  KOSMIK/JIVE Pro HiTec", "   Graupner/SJ BLC+T HiTec", "JIVE SPEKTRUM,JETIv1,Unidisplay", "       HiFei KKIIIpro SPEKTRUM,JETIv1,Unidisplay", "      AC-3X SPEKTRUM,JETIv1,Unidisplay", "    MEZON SPEKTRUM,JETIv1,Unidisplay", "     Platinum V3 SPEKTRUM,JETIv1,Unidisplay", "        Platinum V4 SPEKTRUM,JETIv1,Unidisplay", "  KOSMIK/JIVE Pro SPEKTRUM,JETIv1,Unidisplay", "   Graupner/SJ BLC+T SPEKTRUM,JETIv1,Unidisplay", "JIVE JR,MPX,Unidisplay", "       HiFei KKIIIpro JR,MPX,Unidisplay", "      AC-3X JR,MPX,Unidisplay", "    MEZON JR,MPX,Unidisplay", "     Platinum V3 JR,MPX,Unidisplay", "        Platinum V4 JR,MPX,Unidisplay", "  KOSMIK/JIVE Pro JR,MPX,Unidisplay", "   Graupner/SJ BLC+T JR,MPX,Unidisplay", "JIVE FrSky S.Port", "       HiFei KKIIIpro FrSky S.Port", "      AC-3X FrSky S.Port", "    MEZON FrSky S.Port", "     Platinum V3 FrSky S.Port", "        Platinum V4 FrSky S.Port", "  KOSMIK/JIVE Pro FrSky S.Port", "   Graupner/SJ BLC+T FrSky S.Port", " Castle Creations ICE/EDGE FrSky S.Port", " Castle Creations ICE/EDGE JETI-EX /pw", " Castle Creations ICE/EDGE HoTTv4", " Castle Creations ICE/EDGE Futaba(S.BUS2)", " Castle Creations ICE/EDGE HiTec", " Castle Creations ICE/EDGE SPEKTRUM", " Castle Creations ICE/EDGE JR,MPX,Unidisplay", "JLog2 4.0.0 C200 current sensor HoTTv4", "JLog2 4.0.0 C200 current sensor Futaba(S.BUS2)"})
        Me.JLog2select.Location = New System.Drawing.Point(8, 59)
        Me.JLog2select.Name = "JLog2select"
        Me.JLog2select.Size = New System.Drawing.Size(290, 21)
        Me.JLog2select.TabIndex = 154
        '
        'Sdescriptor
        '
        Me.Sdescriptor.Location = New System.Drawing.Point(8, 86)
        Me.Sdescriptor.Name = "Sdescriptor"
        Me.Sdescriptor.Size = New System.Drawing.Size(290, 20)
        Me.Sdescriptor.TabIndex = 155
        '
        'JLog20select
        '
        Me.JLog20select.FormattingEnabled = True
        Me.JLog20select.Location = New System.Drawing.Point(8, 138)
        Me.JLog20select.Name = "JLog20select"
        Me.JLog20select.Size = New System.Drawing.Size(140, 21)
        Me.JLog20select.TabIndex = 156
        '
        'V20select
        '
        Me.V20select.FormattingEnabled = True
        Me.V20select.Location = New System.Drawing.Point(152, 138)
        Me.V20select.Name = "V20select"
        Me.V20select.Size = New System.Drawing.Size(140, 21)
        Me.V20select.TabIndex = 157
        '
        'ExtTempSensors_reduced
        '
        Me.ExtTempSensors_reduced.FormattingEnabled = True
        Me.ExtTempSensors_reduced.Items.AddRange(New Object() {"none", "analog", "digital", "Pitot", "BID", "Voltage", "Volt+digiTmp"})
        Me.ExtTempSensors_reduced.Location = New System.Drawing.Point(808, 6)
        Me.ExtTempSensors_reduced.Name = "ExtTempSensors_reduced"
        Me.ExtTempSensors_reduced.Size = New System.Drawing.Size(140, 21)
        Me.ExtTempSensors_reduced.TabIndex = 158
        '
        'ExtTempSensors2
        '
        Me.ExtTempSensors2.FormattingEnabled = True
        Me.ExtTempSensors2.Items.AddRange(New Object() {"none", "digital", "CVS16", "HV²BEC", "CVS+HV²BEC"})
        Me.ExtTempSensors2.Location = New System.Drawing.Point(808, 6)
        Me.ExtTempSensors2.Name = "ExtTempSensors2"
        Me.ExtTempSensors2.Size = New System.Drawing.Size(140, 21)
        Me.ExtTempSensors2.TabIndex = 159
        '
        'ExtTempSensors22
        '
        Me.ExtTempSensors22.FormattingEnabled = True
        Me.ExtTempSensors22.Items.AddRange(New Object() {"none", "digital", "CVS16", "HV²BEC", "CVS+HV²BEC", "C200"})
        Me.ExtTempSensors22.Location = New System.Drawing.Point(808, 6)
        Me.ExtTempSensors22.Name = "ExtTempSensors22"
        Me.ExtTempSensors22.Size = New System.Drawing.Size(140, 21)
        Me.ExtTempSensors22.TabIndex = 160
        '
        'Telemetry_reduced
        '
        Me.Telemetry_reduced.FormattingEnabled = True
        Me.Telemetry_reduced.Items.AddRange(New Object() {"-", "OF livestream", "HoTTv4", "Unidisplay", "JETI v1", "MPX"})
        Me.Telemetry_reduced.Location = New System.Drawing.Point(960, 35)
        Me.Telemetry_reduced.Name = "Telemetry_reduced"
        Me.Telemetry_reduced.Size = New System.Drawing.Size(140, 21)
        Me.Telemetry_reduced.TabIndex = 161
        '
        'Telemetry_reduced_CC
        '
        Me.Telemetry_reduced_CC.FormattingEnabled = True
        Me.Telemetry_reduced_CC.Items.AddRange(New Object() {"-", "OF livestream", "HoTTv4", "JETI v1", "MPX", "Unidisplay"})
        Me.Telemetry_reduced_CC.Location = New System.Drawing.Point(960, 35)
        Me.Telemetry_reduced_CC.Name = "Telemetry_reduced_CC"
        Me.Telemetry_reduced_CC.Size = New System.Drawing.Size(140, 21)
        Me.Telemetry_reduced_CC.TabIndex = 162
        '
        'PictureBox13
        '
        Me.PictureBox13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox13.Location = New System.Drawing.Point(848, 534)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(48, 22)
        '
        'PictureBox14
        '
        Me.PictureBox14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox14.Location = New System.Drawing.Point(900, 534)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(48, 22)
        '
        'WebBrowser1
        '
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Url = New System.Uri("http://datalogger.example/", System.UriKind.Absolute)
        Me.WebBrowser1.Visible = False
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(1270, 985)
        '
        'Label31
        '
        Me.Label31.AutoSize = False
        Me.Label31.Location = New System.Drawing.Point(424, 649)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(100, 18)
        Me.Label31.TabIndex = 163
        Me.Label31.Text = "JLog home"
        '
        'Label97
        '
        Me.Label97.AutoSize = False
        Me.Label97.BackColor = System.Drawing.Color.Orange
        Me.Label97.Location = New System.Drawing.Point(1190, 2)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(70, 18)
        Me.Label97.TabIndex = 164
        Me.Label97.Text = "X close"
        '
        'WebBrowser2
        '
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Url = New System.Uri("http://datalogger.example/manual/", System.UriKind.Absolute)
        Me.WebBrowser2.Visible = False
        Me.WebBrowser2.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.Size = New System.Drawing.Size(1270, 985)
        '
        'WebBrowser22
        '
        Me.WebBrowser22.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser22.Url = New System.Uri("http://datalogger.example/manual/en/", System.UriKind.Absolute)
        Me.WebBrowser22.Visible = False
        Me.WebBrowser22.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser22.Name = "WebBrowser22"
        Me.WebBrowser22.Size = New System.Drawing.Size(1270, 985)
        '
        'WebBrowser3
        '
        Me.WebBrowser3.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser3.Url = New System.Uri("http://downloads.example/wiring/", System.UriKind.Absolute)
        Me.WebBrowser3.Visible = False
        Me.WebBrowser3.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser3.Name = "WebBrowser3"
        Me.WebBrowser3.Size = New System.Drawing.Size(1270, 985)
        '
        'Label99
        '
        Me.Label99.AutoSize = False
        Me.Label99.Location = New System.Drawing.Point(640, 618)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(100, 18)
        Me.Label99.TabIndex = 165
        Me.Label99.Text = "Wiring"
        '
        'Label100
        '
        Me.Label100.AutoSize = False
        Me.Label100.Location = New System.Drawing.Point(744, 618)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(100, 18)
        Me.Label100.TabIndex = 166
        Me.Label100.Text = "Manual"
        '
        'PictureBox15
        '
        Me.PictureBox15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox15.Location = New System.Drawing.Point(640, 562)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(48, 22)
        '
        'PictureBox18
        '
        Me.PictureBox18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox18.Location = New System.Drawing.Point(692, 562)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(48, 22)
        '
        'Label101
        '
        Me.Label101.AutoSize = False
        Me.Label101.Location = New System.Drawing.Point(848, 590)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(50, 18)
        Me.Label101.TabIndex = 167
        Me.Label101.Text = "Picture"
        '
        'Label102
        '
        Me.Label102.AutoSize = False
        Me.Label102.Location = New System.Drawing.Point(320, 2)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(300, 18)
        Me.Label102.TabIndex = 168
        Me.Label102.Text = "View"
        '
        'Label103
        '
        Me.Label103.AutoSize = False
        Me.Label103.Location = New System.Drawing.Point(902, 590)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(50, 18)
        Me.Label103.TabIndex = 169
        Me.Label103.Text = "View"
        '
        'Label104
        '
        Me.Label104.AutoSize = False
        Me.Label104.Location = New System.Drawing.Point(320, 2)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(300, 18)
        Me.Label104.TabIndex = 170
        Me.Label104.Text = "JLog"
        '
        'Label105
        '
        Me.Label105.AutoSize = False
        Me.Label105.Location = New System.Drawing.Point(960, 2)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(200, 18)
        Me.Label105.TabIndex = 171
        Me.Label105.Text = "JLC browser view"
        '
        'Label98
        '
        Me.Label98.AutoSize = False
        Me.Label98.Location = New System.Drawing.Point(320, 675)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(100, 18)
        Me.Label98.TabIndex = 172
        Me.Label98.Text = "Help page"
        '
        'Label106
        '
        Me.Label106.AutoSize = False
        Me.Label106.Location = New System.Drawing.Point(424, 675)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(100, 18)
        Me.Label106.TabIndex = 173
        Me.Label106.Text = "Downloads"
        '
        'WebBrowser4
        '
        Me.WebBrowser4.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser4.Url = New System.Uri("http://downloads.example/", System.UriKind.Absolute)
        Me.WebBrowser4.Visible = False
        Me.WebBrowser4.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser4.Name = "WebBrowser4"
        Me.WebBrowser4.Size = New System.Drawing.Size(1270, 985)
        '
        'Label107
        '
        Me.Label107.AutoSize = False
        Me.Label107.Location = New System.Drawing.Point(320, 2)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(300, 18)
        Me.Label107.TabIndex = 174
        Me.Label107.Text = "JLog home"
        '
        'Label108
        '
        Me.Label108.AutoSize = False
        Me.Label108.Location = New System.Drawing.Point(320, 2)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(300, 18)
        Me.Label108.TabIndex = 175
        Me.Label108.Text = "Downloads"
        '
        'WebBrowser5
        '
        Me.WebBrowser5.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser5.Url = New System.Uri("http://datalogger.example/telemetry/", System.UriKind.Absolute)
        Me.WebBrowser5.Visible = False
        Me.WebBrowser5.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser5.Name = "WebBrowser5"
        Me.WebBrowser5.Size = New System.Drawing.Size(1270, 985)
        '
        'WebBrowser6
        '
        Me.WebBrowser6.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser6.Url = New System.Uri("http://datalogger.example/sensors/", System.UriKind.Absolute)
        Me.WebBrowser6.Visible = False
        Me.WebBrowser6.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser6.Name = "WebBrowser6"
        Me.WebBrowser6.Size = New System.Drawing.Size(1270, 985)
        '
        'WebBrowser7
        '
        Me.WebBrowser7.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser7.Url = New System.Uri("http://datalogger.example/alarms/", System.UriKind.Absolute)
        Me.WebBrowser7.Visible = False
        Me.WebBrowser7.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser7.Name = "WebBrowser7"
        Me.WebBrowser7.Size = New System.Drawing.Size(1270, 985)
        '
        'Label109
        '
        Me.Label109.AutoSize = False
        Me.Label109.Location = New System.Drawing.Point(320, 2)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(300, 18)
        Me.Label109.TabIndex = 176
        Me.Label109.Text = "View"
        '
        'Label110
        '
        Me.Label110.AutoSize = False
        Me.Label110.Location = New System.Drawing.Point(320, 2)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(300, 18)
        Me.Label110.TabIndex = 177
        Me.Label110.Text = "View"
        '
        'WebBrowser8
        '
        Me.WebBrowser8.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser8.Url = New System.Uri("http://datalogger.example/home/", System.UriKind.Absolute)
        Me.WebBrowser8.Visible = False
        Me.WebBrowser8.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser8.Name = "WebBrowser8"
        Me.WebBrowser8.Size = New System.Drawing.Size(1270, 985)
        '
        'Label112
        '
        Me.Label112.AutoSize = False
        Me.Label112.Location = New System.Drawing.Point(640, 644)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(100, 18)
        Me.Label112.TabIndex = 178
        Me.Label112.Text = ""
        '
        'Label111
        '
        Me.Label111.AutoSize = False
        Me.Label111.Location = New System.Drawing.Point(320, 2)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(300, 18)
        Me.Label111.TabIndex = 179
        Me.Label111.Text = "Home page"
        '
        'PictureBox20
        '
        Me.PictureBox20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox20.Location = New System.Drawing.Point(744, 562)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(48, 22)
        '
        'PitotBridge
        '
        Me.PitotBridge.Location = New System.Drawing.Point(862, 146)
        Me.PitotBridge.Name = "PitotBridge"
        Me.PitotBridge.Size = New System.Drawing.Size(60, 20)
        Me.PitotBridge.TabIndex = 180
        Me.PitotBridge.UseVisualStyleBackColor = True
        Me.PitotBridge.Text = "bridge"
        '
        'Pitotlabel1
        '
        Me.Pitotlabel1.AutoSize = False
        Me.Pitotlabel1.Location = New System.Drawing.Point(640, 146)
        Me.Pitotlabel1.Name = "Pitotlabel1"
        Me.Pitotlabel1.Size = New System.Drawing.Size(70, 18)
        Me.Pitotlabel1.TabIndex = 181
        Me.Pitotlabel1.Text = "Pitot range"
        '
        'Pitotlabel2
        '
        Me.Pitotlabel2.AutoSize = False
        Me.Pitotlabel2.Location = New System.Drawing.Point(778, 146)
        Me.Pitotlabel2.Name = "Pitotlabel2"
        Me.Pitotlabel2.Size = New System.Drawing.Size(80, 18)
        Me.Pitotlabel2.TabIndex = 182
        Me.Pitotlabel2.Text = "Pitot bridge"
        '
        'PitotRange
        '
        Me.PitotRange.Location = New System.Drawing.Point(714, 146)
        Me.PitotRange.Name = "PitotRange"
        Me.PitotRange.Size = New System.Drawing.Size(60, 20)
        Me.PitotRange.TabIndex = 183
        Me.PitotRange.UseVisualStyleBackColor = True
        Me.PitotRange.Text = "range"
        '
        'PitotlabelRb
        '
        Me.PitotlabelRb.AutoSize = False
        Me.PitotlabelRb.Location = New System.Drawing.Point(724, 172)
        Me.PitotlabelRb.Name = "PitotlabelRb"
        Me.PitotlabelRb.Size = New System.Drawing.Size(30, 18)
        Me.PitotlabelRb.TabIndex = 184
        Me.PitotlabelRb.Text = "Rb"
        '
        'PitotlabelRa
        '
        Me.PitotlabelRa.AutoSize = False
        Me.PitotlabelRa.Location = New System.Drawing.Point(724, 172)
        Me.PitotlabelRa.Name = "PitotlabelRa"
        Me.PitotlabelRa.Size = New System.Drawing.Size(30, 18)
        Me.PitotlabelRa.TabIndex = 185
        Me.PitotlabelRa.Text = "Ra"
        '
        'Pitotlabel3
        '
        Me.Pitotlabel3.AutoSize = False
        Me.Pitotlabel3.Location = New System.Drawing.Point(640, 172)
        Me.Pitotlabel3.Name = "Pitotlabel3"
        Me.Pitotlabel3.Size = New System.Drawing.Size(80, 18)
        Me.Pitotlabel3.TabIndex = 186
        Me.Pitotlabel3.Text = "Speed range"
        '
        'PitotSpeed
        '
        Me.PitotSpeed.Location = New System.Drawing.Point(758, 172)
        Me.PitotSpeed.Name = "PitotSpeed"
        Me.PitotSpeed.Size = New System.Drawing.Size(100, 20)
        Me.PitotSpeed.TabIndex = 187
        '
        'telemetry_JTX
        '
        Me.telemetry_JTX.FormattingEnabled = True
        Me.telemetry_JTX.Items.AddRange(New Object() {"-", "OF livestream", "S.BUS2", "JETI v1", "MPX", "Unidisplay"})
        Me.telemetry_JTX.Location = New System.Drawing.Point(960, 35)
        Me.telemetry_JTX.Name = "telemetry_JTX"
        Me.telemetry_JTX.Size = New System.Drawing.Size(140, 21)
        Me.telemetry_JTX.TabIndex = 188
        '
        'telemetry_JTX_CC
        '
        Me.telemetry_JTX_CC.FormattingEnabled = True
        Me.telemetry_JTX_CC.Items.AddRange(New Object() {"-", "OF livestream", "S.BUS2", "JETI v1", "MPX", "Unidisplay"})
        Me.telemetry_JTX_CC.Location = New System.Drawing.Point(960, 35)
        Me.telemetry_JTX_CC.Name = "telemetry_JTX_CC"
        Me.telemetry_JTX_CC.Size = New System.Drawing.Size(140, 21)
        Me.telemetry_JTX_CC.TabIndex = 189
        '
        'telemetry_JR
        '
        Me.telemetry_JR.FormattingEnabled = True
        Me.telemetry_JR.Items.AddRange(New Object() {"-", "OF livestream", "JR", "JETI v1", "MPX", "Unidisplay"})
        Me.telemetry_JR.Location = New System.Drawing.Point(960, 35)
        Me.telemetry_JR.Name = "telemetry_JR"
        Me.telemetry_JR.Size = New System.Drawing.Size(140, 21)
        Me.telemetry_JR.TabIndex = 190
        '
        'telemetry_FR
        '
        Me.telemetry_FR.FormattingEnabled = True
        Me.telemetry_FR.Items.AddRange(New Object() {"-", "OF livestream", "FrSky S.Port", "JETI v1", "MPX", "Unidisplay"})
        Me.telemetry_FR.Location = New System.Drawing.Point(960, 35)
        Me.telemetry_FR.Name = "telemetry_FR"
        Me.telemetry_FR.Size = New System.Drawing.Size(140, 21)
        Me.telemetry_FR.TabIndex = 191
        '
        'telemetry_JR_CC
        '
        Me.telemetry_JR_CC.FormattingEnabled = True
        Me.telemetry_JR_CC.Items.AddRange(New Object() {"-", "OF livestream", "JR", "JETI v1", "MPX", "Unidisplay"})
        Me.telemetry_JR_CC.Location = New System.Drawing.Point(960, 35)
        Me.telemetry_JR_CC.Name = "telemetry_JR_CC"
        Me.telemetry_JR_CC.Size = New System.Drawing.Size(140, 21)
        Me.telemetry_JR_CC.TabIndex = 192
        '
        'telemetry_FR_CC
        '
        Me.telemetry_FR_CC.FormattingEnabled = True
        Me.telemetry_FR_CC.Items.AddRange(New Object() {"-", "OF livestream", "FrSky S.Port", "JETI v1", "MPX", "Unidisplay"})
        Me.telemetry_FR_CC.Location = New System.Drawing.Point(960, 35)
        Me.telemetry_FR_CC.Name = "telemetry_FR_CC"
        Me.telemetry_FR_CC.Size = New System.Drawing.Size(140, 21)
        Me.telemetry_FR_CC.TabIndex = 193
        '
        'BaudrateShow
        '
        Me.BaudrateShow.FormattingEnabled = True
        Me.BaudrateShow.Location = New System.Drawing.Point(112, 165)
        Me.BaudrateShow.Name = "BaudrateShow"
        Me.BaudrateShow.Size = New System.Drawing.Size(140, 21)
        Me.BaudrateShow.TabIndex = 194
        '
        'Label10
        '
        Me.Label10.AutoSize = False
        Me.Label10.Location = New System.Drawing.Point(8, 165)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 18)
        Me.Label10.TabIndex = 195
        Me.Label10.Text = "JIVE baud"
        '
        'HoTTbutton
        '
        Me.HoTTbutton.Location = New System.Drawing.Point(1044, 199)
        Me.HoTTbutton.Name = "HoTTbutton"
        Me.HoTTbutton.Size = New System.Drawing.Size(80, 23)
        Me.HoTTbutton.TabIndex = 196
        Me.HoTTbutton.UseVisualStyleBackColor = False
        Me.HoTTbutton.Text = "HoTT"
        '
        'telemetryHoTT
        '
        Me.telemetryHoTT.FormattingEnabled = True
        Me.telemetryHoTT.Items.AddRange(New Object() {"-", "OF livestream", "HiTec", "JETI v1", "MPX", "Unidisplay", "HoTTv4", "S.BUS2", "JR", "FrSky S.Port"})
        Me.telemetryHoTT.Location = New System.Drawing.Point(960, 35)
        Me.telemetryHoTT.Name = "telemetryHoTT"
        Me.telemetryHoTT.Size = New System.Drawing.Size(140, 21)
        Me.telemetryHoTT.TabIndex = 197
        '
        'Telemetry_reduced2
        '
        Me.Telemetry_reduced2.FormattingEnabled = True
        Me.Telemetry_reduced2.Items.AddRange(New Object() {"-", "OF livestream", "SPEKTRUM", "Unidisplay", "JETI v1", "MPX"})
        Me.Telemetry_reduced2.Location = New System.Drawing.Point(960, 35)
        Me.Telemetry_reduced2.Name = "Telemetry_reduced2"
        Me.Telemetry_reduced2.Size = New System.Drawing.Size(140, 21)
        Me.Telemetry_reduced2.TabIndex = 198
        '
        'Telemetry_reduced3
        '
        Me.Telemetry_reduced3.FormattingEnabled = True
        Me.Telemetry_reduced3.Items.AddRange(New Object() {"-", "SPEKTRUM"})
        Me.Telemetry_reduced3.Location = New System.Drawing.Point(960, 35)
        Me.Telemetry_reduced3.Name = "Telemetry_reduced3"
        Me.Telemetry_reduced3.Size = New System.Drawing.Size(140, 21)
        Me.Telemetry_reduced3.TabIndex = 199
        '
        'PictureBox22
        '
        Me.PictureBox22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox22.Location = New System.Drawing.Point(796, 562)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(48, 22)
        '
        'PictureBox24
        '
        Me.PictureBox24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox24.Location = New System.Drawing.Point(848, 562)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(48, 22)
        '
        'HVBEC
        '
        Me.HVBEC.FormattingEnabled = True
        Me.HVBEC.Location = New System.Drawing.Point(744, 119)
        Me.HVBEC.Name = "HVBEC"
        Me.HVBEC.Size = New System.Drawing.Size(140, 21)
        Me.HVBEC.TabIndex = 200
        '
        'HVBEClabel
        '
        Me.HVBEClabel.AutoSize = False
        Me.HVBEClabel.Location = New System.Drawing.Point(640, 119)
        Me.HVBEClabel.Name = "HVBEClabel"
        Me.HVBEClabel.Size = New System.Drawing.Size(100, 18)
        Me.HVBEClabel.TabIndex = 201
        Me.HVBEClabel.Text = "HV²BEC voltage"
        '
        'PictureBox25
        '
        Me.PictureBox25.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox25.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox25.Location = New System.Drawing.Point(900, 562)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(48, 22)
        '
        'PictureBox26
        '
        Me.PictureBox26.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox26.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox26.Location = New System.Drawing.Point(640, 590)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(48, 22)
        '
        'PictureBox27
        '
        Me.PictureBox27.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox27.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox27.Location = New System.Drawing.Point(692, 590)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(48, 22)
        '
        'PictureBox28
        '
        Me.PictureBox28.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox28.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox28.Location = New System.Drawing.Point(744, 590)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(48, 22)
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel21.Location = New System.Drawing.Point(1104, 724)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(140, 3)
        Me.Panel21.TabIndex = 202
        '
        'Label33
        '
        Me.Label33.AutoSize = False
        Me.Label33.Location = New System.Drawing.Point(320, 382)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(100, 18)
        Me.Label33.TabIndex = 203
        Me.Label33.Text = "Speed limits"
        '
        'MinSpeed
        '
        Me.MinSpeed.Location = New System.Drawing.Point(424, 408)
        Me.MinSpeed.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.MinSpeed.Name = "MinSpeed"
        Me.MinSpeed.Size = New System.Drawing.Size(60, 20)
        Me.MinSpeed.TabIndex = 204
        '
        'MaxSpeed
        '
        Me.MaxSpeed.Location = New System.Drawing.Point(424, 434)
        Me.MaxSpeed.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.MaxSpeed.Name = "MaxSpeed"
        Me.MaxSpeed.Size = New System.Drawing.Size(60, 20)
        Me.MaxSpeed.TabIndex = 205
        '
        'MaxSpeedLabel
        '
        Me.MaxSpeedLabel.AutoSize = False
        Me.MaxSpeedLabel.Location = New System.Drawing.Point(320, 434)
        Me.MaxSpeedLabel.Name = "MaxSpeedLabel"
        Me.MaxSpeedLabel.Size = New System.Drawing.Size(100, 18)
        Me.MaxSpeedLabel.TabIndex = 206
        Me.MaxSpeedLabel.Text = "Max speed"
        '
        'Label114
        '
        Me.Label114.AutoSize = False
        Me.Label114.Location = New System.Drawing.Point(488, 408)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(40, 18)
        Me.Label114.TabIndex = 207
        Me.Label114.Text = "km/h"
        '
        'MinSpeedLabel
        '
        Me.MinSpeedLabel.AutoSize = False
        Me.MinSpeedLabel.Location = New System.Drawing.Point(320, 408)
        Me.MinSpeedLabel.Name = "MinSpeedLabel"
        Me.MinSpeedLabel.Size = New System.Drawing.Size(100, 18)
        Me.MinSpeedLabel.TabIndex = 208
        Me.MinSpeedLabel.Text = "Min speed"
        '
        'Label116
        '
        Me.Label116.AutoSize = False
        Me.Label116.Location = New System.Drawing.Point(488, 434)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(40, 18)
        Me.Label116.TabIndex = 209
        Me.Label116.Text = "km/h"
        '
        'Label117
        '
        Me.Label117.AutoSize = False
        Me.Label117.Location = New System.Drawing.Point(404, 6)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(60, 18)
        Me.Label117.TabIndex = 210
        Me.Label117.Text = "Alarms"
        '
        'Label11
        '
        Me.Label11.AutoSize = False
        Me.Label11.Location = New System.Drawing.Point(320, 649)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 18)
        Me.Label11.TabIndex = 211
        Me.Label11.Text = "Home page"
        '
        'Label8
        '
        Me.Label8.AutoSize = False
        Me.Label8.Location = New System.Drawing.Point(126, 329)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 18)
        Me.Label8.TabIndex = 212
        Me.Label8.Text = "Main gear"
        '
        'Maingear
        '
        Me.Maingear.Location = New System.Drawing.Point(190, 329)
        Me.Maingear.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Maingear.Name = "Maingear"
        Me.Maingear.Size = New System.Drawing.Size(60, 20)
        Me.Maingear.TabIndex = 213
        '
        'Label7
        '
        Me.Label7.AutoSize = False
        Me.Label7.Location = New System.Drawing.Point(8, 329)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 18)
        Me.Label7.TabIndex = 214
        Me.Label7.Text = "Pinion"
        '
        'Poles
        '
        Me.Poles.FormattingEnabled = True
        Me.Poles.Items.AddRange(New Object() {"2", "4", "6", "8", "10", "12", "14", "16", " KIRA", " FUN", " KBM", " Align250SP", " Align400x", " Align450x", " Align500x", " Align600x", " Align650x", " HK2221", " HK3026-1600", " HK3026-1900", " TANGO", " A40", " A50 ET", " HK3026-1000", " HK3026-1210", " HK4015", " HK4020", " HK4025", " HK4035-xxx", " HK4225", " Align700M", " Align700MX", " PYRO", " HK3026-880", " HK3026-1400", " HKIII 4025", " HK4035-560", " ORBIT 25-08", " ORBIT 30-12", " PYRO xxx", " PYRO 600-11", " PYRO 600-12", " PYRO 650", " PYRO 700", " KORA", " KORATOP", " PYRO 600-8", " PYRO 600-9", " DANCER"})
        Me.Poles.Location = New System.Drawing.Point(112, 246)
        Me.Poles.Name = "Poles"
        Me.Poles.Size = New System.Drawing.Size(140, 21)
        Me.Poles.TabIndex = 215
        '
        'Label6
        '
        Me.Label6.AutoSize = False
        Me.Label6.Location = New System.Drawing.Point(8, 246)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 18)
        Me.Label6.TabIndex = 216
        Me.Label6.Text = "Poles"
        '
        'LOGmode
        '
        Me.LOGmode.FormattingEnabled = True
        Me.LOGmode.Items.AddRange(New Object() {"(0) OF/LV", "(1) CSV", "(2) SER", "(8) JLV"})
        Me.LOGmode.Location = New System.Drawing.Point(112, 219)
        Me.LOGmode.Name = "LOGmode"
        Me.LOGmode.Size = New System.Drawing.Size(140, 21)
        Me.LOGmode.TabIndex = 217
        '
        'Label5
        '
        Me.Label5.AutoSize = False
        Me.Label5.Location = New System.Drawing.Point(8, 219)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 18)
        Me.Label5.TabIndex = 218
        Me.Label5.Text = "Log mode"
        '
        'SYSmode
        '
        Me.SYSmode.FormattingEnabled = True
        Me.SYSmode.Items.AddRange(New Object() {"NEWLOG", "SEQLOG"})
        Me.SYSmode.Location = New System.Drawing.Point(112, 192)
        Me.SYSmode.Name = "SYSmode"
        Me.SYSmode.Size = New System.Drawing.Size(140, 21)
        Me.SYSmode.TabIndex = 219
        '
        'Label4
        '
        Me.Label4.AutoSize = False
        Me.Label4.Location = New System.Drawing.Point(8, 192)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 18)
        Me.Label4.TabIndex = 220
        Me.Label4.Text = "System mode"
        '
        'Baudrate
        '
        Me.Baudrate.FormattingEnabled = True
        Me.Baudrate.Items.AddRange(New Object() {"JIVE", "CMT", "19200", "38400", "57600", "115200"})
        Me.Baudrate.Location = New System.Drawing.Point(112, 165)
        Me.Baudrate.Name = "Baudrate"
        Me.Baudrate.Size = New System.Drawing.Size(140, 21)
        Me.Baudrate.TabIndex = 221
        '
        'Label1
        '
        Me.Label1.AutoSize = False
        Me.Label1.Location = New System.Drawing.Point(8, 165)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 18)
        Me.Label1.TabIndex = 222
        Me.Label1.Text = "Baud rate"
        '
        'SaveCFG
        '
        Me.SaveCFG.FileName = "CONFIG.txt"
        '
        'Pinion
        '
        Me.Pinion.Location = New System.Drawing.Point(62, 329)
        Me.Pinion.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.Pinion.Name = "Pinion"
        Me.Pinion.Size = New System.Drawing.Size(60, 20)
        Me.Pinion.TabIndex = 223
        '
        'Reset
        '
        Me.Reset.Location = New System.Drawing.Point(72, 407)
        Me.Reset.Name = "Reset"
        Me.Reset.Size = New System.Drawing.Size(60, 20)
        Me.Reset.TabIndex = 224
        Me.Reset.UseVisualStyleBackColor = True
        Me.Reset.Text = ""
        '
        'line
        '
        Me.line.Location = New System.Drawing.Point(8, 962)
        Me.line.Name = "line"
        Me.line.Size = New System.Drawing.Size(1254, 20)
        Me.line.TabIndex = 225
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Location = New System.Drawing.Point(320, 701)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(140, 3)
        Me.Panel1.TabIndex = 226
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel3.Location = New System.Drawing.Point(640, 768)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(140, 3)
        Me.Panel3.TabIndex = 227
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel4.Location = New System.Drawing.Point(784, 768)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(140, 3)
        Me.Panel4.TabIndex = 228
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel2.Location = New System.Drawing.Point(464, 701)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(140, 3)
        Me.Panel2.TabIndex = 229
        '
        'Label9
        '
        Me.Label9.AutoSize = False
        Me.Label9.Location = New System.Drawing.Point(8, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 18)
        Me.Label9.TabIndex = 230
        Me.Label9.Text = "Logger type"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel5.Location = New System.Drawing.Point(640, 790)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(140, 3)
        Me.Panel5.TabIndex = 231
        '
        'Label12
        '
        Me.Label12.AutoSize = False
        Me.Label12.Location = New System.Drawing.Point(8, 33)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(200, 18)
        Me.Label12.TabIndex = 232
        Me.Label12.Text = "Hardware / telemetry"
        '
        'helpbox
        '
        Me.helpbox.Location = New System.Drawing.Point(8, 595)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(300, 190)
        Me.helpbox.TabIndex = 233
        '
        'Label13
        '
        Me.Label13.AutoSize = False
        Me.Label13.Location = New System.Drawing.Point(156, 433)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 18)
        Me.Label13.TabIndex = 234
        Me.Label13.Text = "HPW"
        '
        'Label15
        '
        Me.Label15.AutoSize = False
        Me.Label15.Location = New System.Drawing.Point(8, 407)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(60, 18)
        Me.Label15.TabIndex = 235
        Me.Label15.Text = "Log reset"
        '
        'Label14
        '
        Me.Label14.AutoSize = False
        Me.Label14.Location = New System.Drawing.Point(136, 407)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 18)
        Me.Label14.TabIndex = 236
        Me.Label14.Text = "Log stop"
        '
        'LogStop
        '
        Me.LogStop.Location = New System.Drawing.Point(200, 407)
        Me.LogStop.Name = "LogStop"
        Me.LogStop.Size = New System.Drawing.Size(60, 20)
        Me.LogStop.TabIndex = 237
        Me.LogStop.UseVisualStyleBackColor = True
        Me.LogStop.Text = ""
        '
        'ReadFile
        '
        Me.ReadFile.Location = New System.Drawing.Point(92, 540)
        Me.ReadFile.Name = "ReadFile"
        Me.ReadFile.Size = New System.Drawing.Size(80, 23)
        Me.ReadFile.TabIndex = 238
        Me.ReadFile.UseVisualStyleBackColor = False
        Me.ReadFile.Text = "Read File"
        '
        'Generate
        '
        Me.Generate.Location = New System.Drawing.Point(8, 540)
        Me.Generate.Name = "Generate"
        Me.Generate.Size = New System.Drawing.Size(80, 23)
        Me.Generate.TabIndex = 239
        Me.Generate.UseVisualStyleBackColor = False
        Me.Generate.Text = "Generate"
        '
        'DE
        '
        Me.DE.Location = New System.Drawing.Point(8, 511)
        Me.DE.Name = "DE"
        Me.DE.Size = New System.Drawing.Size(80, 23)
        Me.DE.TabIndex = 240
        Me.DE.UseVisualStyleBackColor = False
        Me.DE.Text = "DE"
        '
        'EN
        '
        Me.EN.Location = New System.Drawing.Point(92, 511)
        Me.EN.Name = "EN"
        Me.EN.Size = New System.Drawing.Size(80, 23)
        Me.EN.TabIndex = 241
        Me.EN.UseVisualStyleBackColor = False
        Me.EN.Text = "EN"
        '
        'DEbutton
        '
        Me.DEbutton.Location = New System.Drawing.Point(176, 511)
        Me.DEbutton.Name = "DEbutton"
        Me.DEbutton.Size = New System.Drawing.Size(45, 20)
        Me.DEbutton.TabIndex = 242
        Me.DEbutton.Text = "DE"
        Me.DEbutton.Checked = True
        '
        'ENbutton
        '
        Me.ENbutton.Location = New System.Drawing.Point(225, 511)
        Me.ENbutton.Name = "ENbutton"
        Me.ENbutton.Size = New System.Drawing.Size(45, 20)
        Me.ENbutton.TabIndex = 243
        Me.ENbutton.Text = "EN"
        '
        'ReadCFG
        '
        Me.ReadCFG.FileName = "CONFIG.txt"
        '
        'Label2
        '
        Me.Label2.AutoSize = False
        Me.Label2.Location = New System.Drawing.Point(8, 219)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 18)
        Me.Label2.TabIndex = 244
        Me.Label2.Text = "Log mode"
        '
        'HPW
        '
        Me.HPW.Location = New System.Drawing.Point(200, 433)
        Me.HPW.Name = "HPW"
        Me.HPW.Size = New System.Drawing.Size(60, 20)
        Me.HPW.TabIndex = 245
        Me.HPW.UseVisualStyleBackColor = True
        Me.HPW.Text = ""
        '
        'R1
        '
        Me.R1.Location = New System.Drawing.Point(62, 381)
        Me.R1.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.R1.Name = "R1"
        Me.R1.Size = New System.Drawing.Size(60, 20)
        Me.R1.TabIndex = 246
        '
        'R01
        '
        Me.R01.Location = New System.Drawing.Point(138, 381)
        Me.R01.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.R01.Name = "R01"
        Me.R01.Size = New System.Drawing.Size(60, 20)
        Me.R01.TabIndex = 247
        '
        'R001
        '
        Me.R001.Location = New System.Drawing.Point(214, 381)
        Me.R001.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.R001.Name = "R001"
        Me.R001.Size = New System.Drawing.Size(60, 20)
        Me.R001.TabIndex = 248
        '
        'Label18
        '
        Me.Label18.AutoSize = False
        Me.Label18.Location = New System.Drawing.Point(8, 381)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(50, 18)
        Me.Label18.TabIndex = 249
        Me.Label18.Text = "Ratio"
        '
        'Label19
        '
        Me.Label19.AutoSize = False
        Me.Label19.Location = New System.Drawing.Point(126, 381)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(8, 18)
        Me.Label19.TabIndex = 250
        Me.Label19.Text = "."
        '
        'Label20
        '
        Me.Label20.AutoSize = False
        Me.Label20.Location = New System.Drawing.Point(202, 381)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(8, 18)
        Me.Label20.TabIndex = 251
        Me.Label20.Text = ""
        '
        'HZR001
        '
        Me.HZR001.Location = New System.Drawing.Point(186, 355)
        Me.HZR001.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.HZR001.Name = "HZR001"
        Me.HZR001.Size = New System.Drawing.Size(60, 20)
        Me.HZR001.TabIndex = 252
        '
        'HZR01
        '
        Me.HZR01.Location = New System.Drawing.Point(122, 355)
        Me.HZR01.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.HZR01.Name = "HZR01"
        Me.HZR01.Size = New System.Drawing.Size(60, 20)
        Me.HZR01.TabIndex = 253
        '
        'Label16
        '
        Me.Label16.AutoSize = False
        Me.Label16.Location = New System.Drawing.Point(8, 355)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(110, 18)
        Me.Label16.TabIndex = 254
        Me.Label16.Text = "2nd gear .1 / .01"
        '
        'gearbutton
        '
        Me.gearbutton.Location = New System.Drawing.Point(52, 274)
        Me.gearbutton.Name = "gearbutton"
        Me.gearbutton.Size = New System.Drawing.Size(60, 20)
        Me.gearbutton.TabIndex = 255
        Me.gearbutton.UseVisualStyleBackColor = True
        Me.gearbutton.Text = "gear"
        '
        'ratiobutton
        '
        Me.ratiobutton.Location = New System.Drawing.Point(160, 274)
        Me.ratiobutton.Name = "ratiobutton"
        Me.ratiobutton.Size = New System.Drawing.Size(60, 20)
        Me.ratiobutton.TabIndex = 256
        Me.ratiobutton.UseVisualStyleBackColor = True
        Me.ratiobutton.Text = "ratio"
        '
        'Label3
        '
        Me.Label3.AutoSize = False
        Me.Label3.Location = New System.Drawing.Point(8, 274)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 18)
        Me.Label3.TabIndex = 257
        Me.Label3.Text = "Gear"
        '
        'Label17
        '
        Me.Label17.AutoSize = False
        Me.Label17.Location = New System.Drawing.Point(116, 274)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 18)
        Me.Label17.TabIndex = 258
        Me.Label17.Text = "Ratio"
        '
        'Label22
        '
        Me.Label22.AutoSize = False
        Me.Label22.Location = New System.Drawing.Point(640, 280)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(100, 18)
        Me.Label22.TabIndex = 259
        Me.Label22.Text = "rpm options"
        '
        'SWversion
        '
        Me.SWversion.Location = New System.Drawing.Point(112, 569)
        Me.SWversion.Name = "SWversion"
        Me.SWversion.Size = New System.Drawing.Size(140, 20)
        Me.SWversion.TabIndex = 260
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Location = New System.Drawing.Point(744, 506)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 22)
        '
        'Label118
        '
        Me.Label118.AutoSize = False
        Me.Label118.Location = New System.Drawing.Point(468, 6)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(80, 18)
        Me.Label118.TabIndex = 261
        Me.Label118.Text = "Alarm lines"
        '
        'Label119
        '
        Me.Label119.AutoSize = False
        Me.Label119.Location = New System.Drawing.Point(552, 6)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(80, 18)
        Me.Label119.TabIndex = 262
        Me.Label119.Text = "Alarm type"
        '
        'SBUSbutton
        '
        Me.SBUSbutton.Location = New System.Drawing.Point(960, 199)
        Me.SBUSbutton.Name = "SBUSbutton"
        Me.SBUSbutton.Size = New System.Drawing.Size(80, 23)
        Me.SBUSbutton.TabIndex = 263
        Me.SBUSbutton.UseVisualStyleBackColor = False
        Me.SBUSbutton.Text = "S.BUS"
        '
        'PictureBox29
        '
        Me.PictureBox29.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox29.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox29.Location = New System.Drawing.Point(796, 590)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(48, 22)
        '
        'Expert1
        '
        Me.Expert1.Location = New System.Drawing.Point(640, 361)
        Me.Expert1.Name = "Expert1"
        Me.Expert1.Size = New System.Drawing.Size(80, 23)
        Me.Expert1.TabIndex = 264
        Me.Expert1.UseVisualStyleBackColor = False
        Me.Expert1.Text = "Expert"
        '
        'Standard1
        '
        Me.Standard1.Location = New System.Drawing.Point(724, 361)
        Me.Standard1.Name = "Standard1"
        Me.Standard1.Size = New System.Drawing.Size(80, 23)
        Me.Standard1.TabIndex = 265
        Me.Standard1.UseVisualStyleBackColor = False
        Me.Standard1.Text = "Standard"
        '
        'AdapterNeeded
        '
        Me.AdapterNeeded.Location = New System.Drawing.Point(744, 477)
        Me.AdapterNeeded.Name = "AdapterNeeded"
        Me.AdapterNeeded.Size = New System.Drawing.Size(80, 23)
        Me.AdapterNeeded.TabIndex = 266
        Me.AdapterNeeded.UseVisualStyleBackColor = False
        Me.AdapterNeeded.Text = "Adapter"
        '
        'SBUSregister
        '
        Me.SBUSregister.Location = New System.Drawing.Point(1074, 170)
        Me.SBUSregister.Name = "SBUSregister"
        Me.SBUSregister.Size = New System.Drawing.Size(80, 23)
        Me.SBUSregister.TabIndex = 267
        Me.SBUSregister.UseVisualStyleBackColor = False
        Me.SBUSregister.Text = "Register"
        '
        'JETIEXconf
        '
        Me.JETIEXconf.FormattingEnabled = True
        Me.JETIEXconf.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.JETIEXconf.Location = New System.Drawing.Point(1064, 115)
        Me.JETIEXconf.Name = "JETIEXconf"
        Me.JETIEXconf.Size = New System.Drawing.Size(140, 21)
        Me.JETIEXconf.TabIndex = 268
        '
        'Labeljetiexconf
        '
        Me.Labeljetiexconf.AutoSize = False
        Me.Labeljetiexconf.Location = New System.Drawing.Point(960, 115)
        Me.Labeljetiexconf.Name = "Labeljetiexconf"
        Me.Labeljetiexconf.Size = New System.Drawing.Size(100, 18)
        Me.Labeljetiexconf.TabIndex = 269
        Me.Labeljetiexconf.Text = "JETI EX config"
        '
        'LabelSBUSregister
        '
        Me.LabelSBUSregister.AutoSize = False
        Me.LabelSBUSregister.Location = New System.Drawing.Point(960, 170)
        Me.LabelSBUSregister.Name = "LabelSBUSregister"
        Me.LabelSBUSregister.Size = New System.Drawing.Size(110, 18)
        Me.LabelSBUSregister.TabIndex = 270
        Me.LabelSBUSregister.Text = "S.BUS2 register"
        '
        'JETIexTextBox
        '
        Me.JETIexTextBox.ReadOnly = True
        Me.JETIexTextBox.Location = New System.Drawing.Point(960, 142)
        Me.JETIexTextBox.Name = "JETIexTextBox"
        Me.JETIexTextBox.Size = New System.Drawing.Size(150, 22)
        Me.JETIexTextBox.TabIndex = 271
        '
        'Label71
        '
        Me.Label71.AutoSize = False
        Me.Label71.Location = New System.Drawing.Point(424, 597)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(100, 18)
        Me.Label71.TabIndex = 272
        Me.Label71.Text = "Sensors"
        '
        'VoltageBox
        '
        Me.VoltageBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.VoltageBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.VoltageBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VoltageBox.Location = New System.Drawing.Point(556, 168)
        Me.VoltageBox.Name = "VoltageBox"
        Me.VoltageBox.Size = New System.Drawing.Size(48, 22)
        '
        'Expert2
        '
        Me.Expert2.Location = New System.Drawing.Point(808, 361)
        Me.Expert2.Name = "Expert2"
        Me.Expert2.Size = New System.Drawing.Size(80, 23)
        Me.Expert2.TabIndex = 273
        Me.Expert2.UseVisualStyleBackColor = False
        Me.Expert2.Text = "Expert"
        '
        'Standard2
        '
        Me.Standard2.Location = New System.Drawing.Point(640, 390)
        Me.Standard2.Name = "Standard2"
        Me.Standard2.Size = New System.Drawing.Size(80, 23)
        Me.Standard2.TabIndex = 274
        Me.Standard2.UseVisualStyleBackColor = False
        Me.Standard2.Text = "Standard"
        '
        'mAhPreWarnButton
        '
        Me.mAhPreWarnButton.Location = New System.Drawing.Point(488, 35)
        Me.mAhPreWarnButton.Name = "mAhPreWarnButton"
        Me.mAhPreWarnButton.Size = New System.Drawing.Size(80, 23)
        Me.mAhPreWarnButton.TabIndex = 275
        Me.mAhPreWarnButton.UseVisualStyleBackColor = False
        Me.mAhPreWarnButton.Text = "mAh pre-warn"
        '
        'Label84
        '
        Me.Label84.AutoSize = False
        Me.Label84.Location = New System.Drawing.Point(640, 448)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(100, 18)
        Me.Label84.TabIndex = 276
        Me.Label84.Text = "Unidisplay wiring"
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox10.Location = New System.Drawing.Point(744, 534)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(48, 22)
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox11.Location = New System.Drawing.Point(640, 506)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(48, 22)
        '
        'Label85
        '
        Me.Label85.AutoSize = False
        Me.Label85.Location = New System.Drawing.Point(640, 477)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(100, 18)
        Me.Label85.TabIndex = 277
        Me.Label85.Text = "Adapter"
        '
        'UDwiring
        '
        Me.UDwiring.Location = New System.Drawing.Point(744, 448)
        Me.UDwiring.Name = "UDwiring"
        Me.UDwiring.Size = New System.Drawing.Size(80, 23)
        Me.UDwiring.TabIndex = 278
        Me.UDwiring.UseVisualStyleBackColor = False
        Me.UDwiring.Text = "UD wiring"
        '
        'RatioByGear
        '
        Me.RatioByGear.Location = New System.Drawing.Point(8, 300)
        Me.RatioByGear.Name = "RatioByGear"
        Me.RatioByGear.Size = New System.Drawing.Size(80, 23)
        Me.RatioByGear.TabIndex = 279
        Me.RatioByGear.UseVisualStyleBackColor = False
        Me.RatioByGear.Text = "by gear"
        '
        'RatioNumerical
        '
        Me.RatioNumerical.Location = New System.Drawing.Point(8, 300)
        Me.RatioNumerical.Name = "RatioNumerical"
        Me.RatioNumerical.Size = New System.Drawing.Size(80, 23)
        Me.RatioNumerical.TabIndex = 280
        Me.RatioNumerical.UseVisualStyleBackColor = False
        Me.RatioNumerical.Text = "numerical"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel10.Location = New System.Drawing.Point(784, 790)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(140, 3)
        Me.Panel10.TabIndex = 281
        '
        'DB2Button
        '
        Me.DB2Button.Location = New System.Drawing.Point(868, 61)
        Me.DB2Button.Name = "DB2Button"
        Me.DB2Button.Size = New System.Drawing.Size(80, 23)
        Me.DB2Button.TabIndex = 282
        Me.DB2Button.UseVisualStyleBackColor = False
        Me.DB2Button.Text = "DB2"
        '
        'DB2
        '
        Me.DB2.FormattingEnabled = True
        Me.DB2.Items.AddRange(New Object() {"-", "CVS16", "HV²BEC", "CVS+HV²BEC"})
        Me.DB2.Location = New System.Drawing.Point(724, 61)
        Me.DB2.Name = "DB2"
        Me.DB2.Size = New System.Drawing.Size(140, 21)
        Me.DB2.TabIndex = 283
        '
        'DB2label
        '
        Me.DB2label.AutoSize = False
        Me.DB2label.Location = New System.Drawing.Point(640, 61)
        Me.DB2label.Name = "DB2label"
        Me.DB2label.Size = New System.Drawing.Size(80, 18)
        Me.DB2label.TabIndex = 284
        Me.DB2label.Text = "Databus 2"
        '
        'Kport
        '
        Me.Kport.FormattingEnabled = True
        Me.Kport.Items.AddRange(New Object() {"-", "KOSMIK", "BLC+T"})
        Me.Kport.Location = New System.Drawing.Point(724, 90)
        Me.Kport.Name = "Kport"
        Me.Kport.Size = New System.Drawing.Size(140, 21)
        Me.Kport.TabIndex = 285
        '
        'Kbutton
        '
        Me.Kbutton.Location = New System.Drawing.Point(868, 90)
        Me.Kbutton.Name = "Kbutton"
        Me.Kbutton.Size = New System.Drawing.Size(80, 23)
        Me.Kbutton.TabIndex = 286
        Me.Kbutton.UseVisualStyleBackColor = False
        Me.Kbutton.Text = "K"
        '
        'KportLabel
        '
        Me.KportLabel.AutoSize = False
        Me.KportLabel.Location = New System.Drawing.Point(640, 90)
        Me.KportLabel.Name = "KportLabel"
        Me.KportLabel.Size = New System.Drawing.Size(80, 18)
        Me.KportLabel.TabIndex = 287
        Me.KportLabel.Text = "KOSMIK port"
        '
        'OptPortLabel
        '
        Me.OptPortLabel.AutoSize = False
        Me.OptPortLabel.Location = New System.Drawing.Point(960, 228)
        Me.OptPortLabel.Name = "OptPortLabel"
        Me.OptPortLabel.Size = New System.Drawing.Size(100, 18)
        Me.OptPortLabel.TabIndex = 288
        Me.OptPortLabel.Text = "Option port"
        '
        'GWbutton
        '
        Me.GWbutton.Location = New System.Drawing.Point(744, 419)
        Me.GWbutton.Name = "GWbutton"
        Me.GWbutton.Size = New System.Drawing.Size(80, 23)
        Me.GWbutton.TabIndex = 289
        Me.GWbutton.UseVisualStyleBackColor = False
        Me.GWbutton.Text = "GW"
        '
        'LObutton
        '
        Me.LObutton.Location = New System.Drawing.Point(744, 419)
        Me.LObutton.Name = "LObutton"
        Me.LObutton.Size = New System.Drawing.Size(80, 23)
        Me.LObutton.TabIndex = 290
        Me.LObutton.UseVisualStyleBackColor = False
        Me.LObutton.Text = "LO"
        '
        'FULLbutton
        '
        Me.FULLbutton.Location = New System.Drawing.Point(744, 419)
        Me.FULLbutton.Name = "FULLbutton"
        Me.FULLbutton.Size = New System.Drawing.Size(80, 23)
        Me.FULLbutton.TabIndex = 291
        Me.FULLbutton.UseVisualStyleBackColor = False
        Me.FULLbutton.Text = "FULL"
        '
        'iFULLbutton
        '
        Me.iFULLbutton.Location = New System.Drawing.Point(744, 419)
        Me.iFULLbutton.Name = "iFULLbutton"
        Me.iFULLbutton.Size = New System.Drawing.Size(80, 23)
        Me.iFULLbutton.TabIndex = 292
        Me.iFULLbutton.UseVisualStyleBackColor = False
        Me.iFULLbutton.Text = "iFULL"
        '
        'CVSproperties
        '
        Me.CVSproperties.AutoSize = False
        Me.CVSproperties.Location = New System.Drawing.Point(640, 35)
        Me.CVSproperties.Name = "CVSproperties"
        Me.CVSproperties.Size = New System.Drawing.Size(100, 18)
        Me.CVSproperties.TabIndex = 293
        Me.CVSproperties.Text = "CVS16 properties"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.DisplayItems})
        Me.ShapeContainer1.Location = New System.Drawing.Point(640, 722)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Size = New System.Drawing.Size(300, 40)
        '
        'DisplayItems
        '
        Me.DisplayItems.BorderColor = System.Drawing.Color.SteelBlue
        Me.DisplayItems.Location = New System.Drawing.Point(2, 2)
        Me.DisplayItems.Name = "DisplayItems"
        Me.DisplayItems.Size = New System.Drawing.Size(295, 34)
        '
        'CCfilterComboBox
        '
        Me.CCfilterComboBox.FormattingEnabled = True
        Me.CCfilterComboBox.Items.AddRange(New Object() {"CCLL Filter 2", "CCLL Filter 3"})
        Me.CCfilterComboBox.Location = New System.Drawing.Point(424, 486)
        Me.CCfilterComboBox.Name = "CCfilterComboBox"
        Me.CCfilterComboBox.Size = New System.Drawing.Size(100, 21)
        Me.CCfilterComboBox.TabIndex = 294
        '
        'CCfilterLabel
        '
        Me.CCfilterLabel.AutoSize = False
        Me.CCfilterLabel.Location = New System.Drawing.Point(320, 486)
        Me.CCfilterLabel.Name = "CCfilterLabel"
        Me.CCfilterLabel.Size = New System.Drawing.Size(100, 18)
        Me.CCfilterLabel.TabIndex = 295
        Me.CCfilterLabel.Text = "CC filter"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'Label113
        '
        Me.Label113.AutoSize = False
        Me.Label113.Location = New System.Drawing.Point(640, 419)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(100, 18)
        Me.Label113.TabIndex = 296
        Me.Label113.Text = "Edition"
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 700
        '
        'Label115
        '
        Me.Label115.AutoSize = False
        Me.Label115.Location = New System.Drawing.Point(848, 618)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(100, 18)
        Me.Label115.TabIndex = 297
        Me.Label115.Text = "Wiring"
        '
        'Label120
        '
        Me.Label120.AutoSize = False
        Me.Label120.Location = New System.Drawing.Point(640, 670)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(100, 18)
        Me.Label120.TabIndex = 298
        Me.Label120.Text = "Diagrams"
        '
        'Label121
        '
        Me.Label121.AutoSize = False
        Me.Label121.Location = New System.Drawing.Point(744, 670)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(100, 18)
        Me.Label121.TabIndex = 299
        Me.Label121.Text = "Logger"
        '
        'JTsel
        '
        Me.JTsel.FormattingEnabled = True
        Me.JTsel.Items.AddRange(New Object() {"-select-", "SolleTix2", "SolleTix2.5", "SolleTix2.6"})
        Me.JTsel.Location = New System.Drawing.Point(112, 6)
        Me.JTsel.Name = "JTsel"
        Me.JTsel.Size = New System.Drawing.Size(140, 21)
        Me.JTsel.TabIndex = 300
        '
        'CVSproperties2
        '
        Me.CVSproperties2.AutoSize = False
        Me.CVSproperties2.Location = New System.Drawing.Point(640, 35)
        Me.CVSproperties2.Name = "CVSproperties2"
        Me.CVSproperties2.Size = New System.Drawing.Size(100, 18)
        Me.CVSproperties2.TabIndex = 301
        Me.CVSproperties2.Text = "CVS16 properties"
        '
        'Mopto
        '
        Me.Mopto.Location = New System.Drawing.Point(734, 335)
        Me.Mopto.Name = "Mopto"
        Me.Mopto.Size = New System.Drawing.Size(60, 20)
        Me.Mopto.TabIndex = 302
        Me.Mopto.UseVisualStyleBackColor = True
        Me.Mopto.Text = "opto"
        '
        'MoptoLabel
        '
        Me.MoptoLabel.AutoSize = False
        Me.MoptoLabel.Location = New System.Drawing.Point(640, 335)
        Me.MoptoLabel.Name = "MoptoLabel"
        Me.MoptoLabel.Size = New System.Drawing.Size(90, 18)
        Me.MoptoLabel.TabIndex = 303
        Me.MoptoLabel.Text = "MEZON opto"
        '
        'PictureBoxJLog2
        '
        Me.PictureBoxJLog2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBoxJLog2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxJLog2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxJLog2.Location = New System.Drawing.Point(640, 506)
        Me.PictureBoxJLog2.Name = "PictureBoxJLog2"
        Me.PictureBoxJLog2.Size = New System.Drawing.Size(48, 22)
        '
        'Label122
        '
        Me.Label122.AutoSize = False
        Me.Label122.Location = New System.Drawing.Point(848, 670)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(100, 18)
        Me.Label122.TabIndex = 304
        Me.Label122.Text = "Diagrams"
        '
        'Label123
        '
        Me.Label123.AutoSize = False
        Me.Label123.Location = New System.Drawing.Point(640, 696)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(100, 18)
        Me.Label123.TabIndex = 305
        Me.Label123.Text = "Connections"
        '
        'Label124
        '
        Me.Label124.AutoSize = False
        Me.Label124.Location = New System.Drawing.Point(744, 696)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(100, 18)
        Me.Label124.TabIndex = 306
        Me.Label124.Text = "Manual (DE)"
        '
        'Label125
        '
        Me.Label125.AutoSize = False
        Me.Label125.Location = New System.Drawing.Point(848, 696)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(100, 18)
        Me.Label125.TabIndex = 307
        Me.Label125.Text = "Telemetry manual"
        '
        'LCV4ubec
        '
        Me.LCV4ubec.Location = New System.Drawing.Point(320, 513)
        Me.LCV4ubec.Name = "LCV4ubec"
        Me.LCV4ubec.Size = New System.Drawing.Size(80, 23)
        Me.LCV4ubec.TabIndex = 308
        Me.LCV4ubec.UseVisualStyleBackColor = False
        Me.LCV4ubec.Text = "LCV4 UBEC"
        '
        'HBWidleVal_Select
        '
        Me.HBWidleVal_Select.Location = New System.Drawing.Point(424, 460)
        Me.HBWidleVal_Select.Maximum = New Decimal(New Integer() {39, 0, 0, 0})
        Me.HBWidleVal_Select.Minimum = New Decimal(New Integer() {39, 0, 0, -2147483648})
        Me.HBWidleVal_Select.Name = "HBWidleVal_Select"
        Me.HBWidleVal_Select.Size = New System.Drawing.Size(60, 20)
        Me.HBWidleVal_Select.TabIndex = 309
        '
        'HBWidleValLabel
        '
        Me.HBWidleValLabel.AutoSize = False
        Me.HBWidleValLabel.Location = New System.Drawing.Point(320, 460)
        Me.HBWidleValLabel.Name = "HBWidleValLabel"
        Me.HBWidleValLabel.Size = New System.Drawing.Size(100, 18)
        Me.HBWidleValLabel.TabIndex = 310
        Me.HBWidleValLabel.Text = "HBW idle"
        '
        'HVv3Button
        '
        Me.HVv3Button.Location = New System.Drawing.Point(404, 513)
        Me.HVv3Button.Name = "HVv3Button"
        Me.HVv3Button.Size = New System.Drawing.Size(80, 23)
        Me.HVv3Button.TabIndex = 311
        Me.HVv3Button.UseVisualStyleBackColor = False
        Me.HVv3Button.Text = "HV v3"
        '
        'HVv3Label
        '
        Me.HVv3Label.AutoSize = False
        Me.HVv3Label.Location = New System.Drawing.Point(488, 513)
        Me.HVv3Label.Name = "HVv3Label"
        Me.HVv3Label.Size = New System.Drawing.Size(100, 18)
        Me.HVv3Label.TabIndex = 312
        Me.HVv3Label.Text = "HV BEC v3"
        '
        'JLCII
        '
        Me.ClientSize = New System.Drawing.Size(1270, 990)
        Me.Controls.Add(Me.Label97)
        Me.Controls.Add(Me.Label105)
        Me.Controls.Add(Me.Label104)
        Me.Controls.Add(Me.Label107)
        Me.Controls.Add(Me.Label108)
        Me.Controls.Add(Me.Label109)
        Me.Controls.Add(Me.Label110)
        Me.Controls.Add(Me.Label111)
        Me.Controls.Add(Me.Label102)
        Me.Controls.Add(Me.CapaLimit)
        Me.Controls.Add(Me.VolLimit0)
        Me.Controls.Add(Me.VolLimit1)
        Me.Controls.Add(Me.tempPAlimit)
        Me.Controls.Add(Me.UbecDip)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.ClearAlarms)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label200)
        Me.Controls.Add(Me.ExtTemp1)
        Me.Controls.Add(Me.ET1gt)
        Me.Controls.Add(Me.ET1lt)
        Me.Controls.Add(Me.ET2lt)
        Me.Controls.Add(Me.ET2gt)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.ExtTemp2)
        Me.Controls.Add(Me.ET5lt)
        Me.Controls.Add(Me.ET5gt)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.ExtTemp5)
        Me.Controls.Add(Me.ET4lt)
        Me.Controls.Add(Me.ET4gt)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.ExtTemp4)
        Me.Controls.Add(Me.ET3lt)
        Me.Controls.Add(Me.ET3gt)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.ExtTemp3)
        Me.Controls.Add(Me.rpmPoles)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.rpmBL)
        Me.Controls.Add(Me.rpmMot)
        Me.Controls.Add(Me.rpmSENSOR)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.ExtTempSensors)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.AlarmLines)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.Telemetry)
        Me.Controls.Add(Me.Telemetry_CC)
        Me.Controls.Add(Me.Telemetry_Jbase)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.SubDevices)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.K43text)
        Me.Controls.Add(Me.K42text)
        Me.Controls.Add(Me.COMtext)
        Me.Controls.Add(Me.K41text)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.Label59)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.extRPMaffecting)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.MPXubat)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.MPXimot)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.MPXtpa)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.MPXrpmu)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.MPXerpm)
        Me.Controls.Add(Me.Label67)
        Me.Controls.Add(Me.MPXibec)
        Me.Controls.Add(Me.Label68)
        Me.Controls.Add(Me.MPXubec)
        Me.Controls.Add(Me.Label69)
        Me.Controls.Add(Me.MPXcapa)
        Me.Controls.Add(Me.Label70)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Label73)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.FTDIbaudrate)
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.Panel17)
        Me.Controls.Add(Me.Label74)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.Label75)
        Me.Controls.Add(Me.MPXt5)
        Me.Controls.Add(Me.Label76)
        Me.Controls.Add(Me.MPXt4)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.MPXt3)
        Me.Controls.Add(Me.Label78)
        Me.Controls.Add(Me.MPXt2)
        Me.Controls.Add(Me.MPXt1)
        Me.Controls.Add(Me.Label79)
        Me.Controls.Add(Me.MPXTHR)
        Me.Controls.Add(Me.Label80)
        Me.Controls.Add(Me.MPXrpmM)
        Me.Controls.Add(Me.Label81)
        Me.Controls.Add(Me.MPXPWM)
        Me.Controls.Add(Me.Label82)
        Me.Controls.Add(Me.warning19k2)
        Me.Controls.Add(Me.Alarmsused)
        Me.Controls.Add(Me.tempsensorsused)
        Me.Controls.Add(Me.rpmsensorused)
        Me.Controls.Add(Me.subdevused)
        Me.Controls.Add(Me.COMused)
        Me.Controls.Add(Me.Alinetype)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.jlogselector)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.Panel18)
        Me.Controls.Add(Me.Panel19)
        Me.Controls.Add(Me.Panel20)
        Me.Controls.Add(Me.JLog1Tx)
        Me.Controls.Add(Me.Label83)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label86)
        Me.Controls.Add(Me.ImotCal)
        Me.Controls.Add(Me.Label87)
        Me.Controls.Add(Me.Label88)
        Me.Controls.Add(Me.Label89)
        Me.Controls.Add(Me.Label90)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.Label91)
        Me.Controls.Add(Me.Voltage0)
        Me.Controls.Add(Me.Voltage00)
        Me.Controls.Add(Me.Label92)
        Me.Controls.Add(Me.BaseLog)
        Me.Controls.Add(Me.Label93)
        Me.Controls.Add(Me.busmaster)
        Me.Controls.Add(Me.Sniffer)
        Me.Controls.Add(Me.PoleDis)
        Me.Controls.Add(Me.Label94)
        Me.Controls.Add(Me.Label95)
        Me.Controls.Add(Me.BaudrateCorr)
        Me.Controls.Add(Me.Label96)
        Me.Controls.Add(Me.Tselect)
        Me.Controls.Add(Me.V1select)
        Me.Controls.Add(Me.V2select)
        Me.Controls.Add(Me.JLog2select)
        Me.Controls.Add(Me.Sdescriptor)
        Me.Controls.Add(Me.JLog20select)
        Me.Controls.Add(Me.V20select)
        Me.Controls.Add(Me.ExtTempSensors_reduced)
        Me.Controls.Add(Me.ExtTempSensors2)
        Me.Controls.Add(Me.ExtTempSensors22)
        Me.Controls.Add(Me.Telemetry_reduced)
        Me.Controls.Add(Me.Telemetry_reduced_CC)
        Me.Controls.Add(Me.PictureBox13)
        Me.Controls.Add(Me.PictureBox14)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label99)
        Me.Controls.Add(Me.Label100)
        Me.Controls.Add(Me.PictureBox15)
        Me.Controls.Add(Me.PictureBox18)
        Me.Controls.Add(Me.Label101)
        Me.Controls.Add(Me.Label103)
        Me.Controls.Add(Me.Label98)
        Me.Controls.Add(Me.Label106)
        Me.Controls.Add(Me.Label112)
        Me.Controls.Add(Me.PictureBox20)
        Me.Controls.Add(Me.PitotBridge)
        Me.Controls.Add(Me.Pitotlabel1)
        Me.Controls.Add(Me.Pitotlabel2)
        Me.Controls.Add(Me.PitotRange)
        Me.Controls.Add(Me.PitotlabelRb)
        Me.Controls.Add(Me.PitotlabelRa)
        Me.Controls.Add(Me.Pitotlabel3)
        Me.Controls.Add(Me.PitotSpeed)
        Me.Controls.Add(Me.telemetry_JTX)
        Me.Controls.Add(Me.telemetry_JTX_CC)
        Me.Controls.Add(Me.telemetry_JR)
        Me.Controls.Add(Me.telemetry_FR)
        Me.Controls.Add(Me.telemetry_JR_CC)
        Me.Controls.Add(Me.telemetry_FR_CC)
        Me.Controls.Add(Me.BaudrateShow)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.HoTTbutton)
        Me.Controls.Add(Me.telemetryHoTT)
        Me.Controls.Add(Me.Telemetry_reduced2)
        Me.Controls.Add(Me.Telemetry_reduced3)
        Me.Controls.Add(Me.PictureBox22)
        Me.Controls.Add(Me.PictureBox24)
        Me.Controls.Add(Me.HVBEC)
        Me.Controls.Add(Me.HVBEClabel)
        Me.Controls.Add(Me.PictureBox25)
        Me.Controls.Add(Me.PictureBox26)
        Me.Controls.Add(Me.PictureBox27)
        Me.Controls.Add(Me.PictureBox28)
        Me.Controls.Add(Me.Panel21)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.MinSpeed)
        Me.Controls.Add(Me.MaxSpeed)
        Me.Controls.Add(Me.MaxSpeedLabel)
        Me.Controls.Add(Me.Label114)
        Me.Controls.Add(Me.MinSpeedLabel)
        Me.Controls.Add(Me.Label116)
        Me.Controls.Add(Me.Label117)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Maingear)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Poles)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LOGmode)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.SYSmode)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Baudrate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Pinion)
        Me.Controls.Add(Me.Reset)
        Me.Controls.Add(Me.line)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.helpbox)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.LogStop)
        Me.Controls.Add(Me.ReadFile)
        Me.Controls.Add(Me.Generate)
        Me.Controls.Add(Me.DE)
        Me.Controls.Add(Me.EN)
        Me.Controls.Add(Me.DEbutton)
        Me.Controls.Add(Me.ENbutton)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.HPW)
        Me.Controls.Add(Me.R1)
        Me.Controls.Add(Me.R01)
        Me.Controls.Add(Me.R001)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.HZR001)
        Me.Controls.Add(Me.HZR01)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.gearbutton)
        Me.Controls.Add(Me.ratiobutton)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.SWversion)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label118)
        Me.Controls.Add(Me.Label119)
        Me.Controls.Add(Me.SBUSbutton)
        Me.Controls.Add(Me.PictureBox29)
        Me.Controls.Add(Me.Expert1)
        Me.Controls.Add(Me.Standard1)
        Me.Controls.Add(Me.AdapterNeeded)
        Me.Controls.Add(Me.SBUSregister)
        Me.Controls.Add(Me.JETIEXconf)
        Me.Controls.Add(Me.Labeljetiexconf)
        Me.Controls.Add(Me.LabelSBUSregister)
        Me.Controls.Add(Me.JETIexTextBox)
        Me.Controls.Add(Me.Label71)
        Me.Controls.Add(Me.VoltageBox)
        Me.Controls.Add(Me.Expert2)
        Me.Controls.Add(Me.Standard2)
        Me.Controls.Add(Me.mAhPreWarnButton)
        Me.Controls.Add(Me.Label84)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.Label85)
        Me.Controls.Add(Me.UDwiring)
        Me.Controls.Add(Me.RatioByGear)
        Me.Controls.Add(Me.RatioNumerical)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.DB2Button)
        Me.Controls.Add(Me.DB2)
        Me.Controls.Add(Me.DB2label)
        Me.Controls.Add(Me.Kport)
        Me.Controls.Add(Me.Kbutton)
        Me.Controls.Add(Me.KportLabel)
        Me.Controls.Add(Me.OptPortLabel)
        Me.Controls.Add(Me.GWbutton)
        Me.Controls.Add(Me.LObutton)
        Me.Controls.Add(Me.FULLbutton)
        Me.Controls.Add(Me.iFULLbutton)
        Me.Controls.Add(Me.CVSproperties)
        Me.Controls.Add(Me.CCfilterComboBox)
        Me.Controls.Add(Me.CCfilterLabel)
        Me.Controls.Add(Me.Label113)
        Me.Controls.Add(Me.Label115)
        Me.Controls.Add(Me.Label120)
        Me.Controls.Add(Me.Label121)
        Me.Controls.Add(Me.JTsel)
        Me.Controls.Add(Me.CVSproperties2)
        Me.Controls.Add(Me.Mopto)
        Me.Controls.Add(Me.MoptoLabel)
        Me.Controls.Add(Me.PictureBoxJLog2)
        Me.Controls.Add(Me.Label122)
        Me.Controls.Add(Me.Label123)
        Me.Controls.Add(Me.Label124)
        Me.Controls.Add(Me.Label125)
        Me.Controls.Add(Me.LCV4ubec)
        Me.Controls.Add(Me.HBWidleVal_Select)
        Me.Controls.Add(Me.HBWidleValLabel)
        Me.Controls.Add(Me.HVv3Button)
        Me.Controls.Add(Me.HVv3Label)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.WebBrowser2)
        Me.Controls.Add(Me.WebBrowser22)
        Me.Controls.Add(Me.WebBrowser3)
        Me.Controls.Add(Me.WebBrowser4)
        Me.Controls.Add(Me.WebBrowser5)
        Me.Controls.Add(Me.WebBrowser6)
        Me.Controls.Add(Me.WebBrowser7)
        Me.Controls.Add(Me.WebBrowser8)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "JLCII"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "JLC - JLog configuration"
        CType(Me.CapaLimit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VolLimit0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VolLimit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tempPAlimit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExtTemp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExtTemp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExtTemp5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExtTemp4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExtTemp3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rpmSENSOR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AlarmLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImotCal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Voltage0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Voltage00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BaudrateCorr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MinSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaxSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Maingear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pinion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HZR001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HZR01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HBWidleVal_Select, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VoltageBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxJLog2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
