' Startup code for the main configuration form. The constructor builds the designer controls and
' then hooks a process-wide handler that shows any unhandled exception in a message box. The Load
' handler shows a bilingual help notice, puts default text into the selection boxes, and disables
' or hides most controls, so the form opens in a reduced state. It also copies the gear and ratio
' spinner values into fields and calls showline. The many form-level fields are state that all
' parts of the partial class share. The two selection handlers at the end check selb4, update baud
' or smode, and then call showline to refresh the display.
Imports System.IO
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Runtime.InteropServices

Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    'lines below necessary for updating textboxes and labels whilst commuincating with JLog2
    Delegate Sub controlvalueDelegate(ByVal controlname As String, _
                                      ByVal text As String, ByVal prop As String)

    ''' <summary>
    ''' Signature for setting a named property of a control to a string value. A delegate of this
    ''' shape can be passed to Control.Invoke so the update runs on the thread that owns the
    ''' control.
    ''' </summary>
    Delegate Sub updatetextDelegate(ByVal control As System.Windows.Forms.Control, _
                                     ByVal value As String, ByVal prop As String)
    ''' <summary>
    ''' Same pattern for a true/false image state. Control.Invoke can marshal it onto the UI thread.
    ''' </summary>
    Delegate Sub updateImageDelegate(ByVal control As System.Windows.Forms.Control, _
                                     ByVal value As Boolean)
    ''' <summary>
    ''' Same pattern for a radio button's checked state, marshalled the same way as the two
    ''' delegates above.
    ''' </summary>
    Delegate Sub UpdateRadiobutton(ByVal control As System.Windows.Forms.Control, _
                                     ByVal value As Boolean)

    Dim genericcoffset As Integer


    'lines below are generic = nothing to do with connected JLog2
    Dim ts0 As Boolean
    Dim lf As Boolean
    Dim min As Boolean
    Dim max As Boolean
    Dim CT As Integer = 99
    Dim CTo As Integer = 0
    Dim ts As String

    Dim ts_lastselection As String = "none"
    Dim v0 As Integer = 0
    Dim v00 As Integer = 0
    Dim blog As Boolean = False
    Dim justselecting As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run before anything touches the controls, because it creates them;
    ''' the Load handler relies on this. The handler below is registered for the whole AppDomain, so
    ''' it sees unhandled exceptions from any thread, not only the form's.
    ''' </summary>
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.   
        InitializeComponent()
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

        ' Installiere den Eigenen Ausnahmehandler für die aktuelle Domäne
        AddHandler AppDomain.CurrentDomain.UnhandledException, _
                   AddressOf OnUnhandledException

    End Sub

    ' Allgemeiner Ausnahmehandler
    Private Sub OnUnhandledException(ByVal sender As Object, _
                   ByVal e As UnhandledExceptionEventArgs)

        ' ExceptionObject is typed Object, so ToString also works when something other than an
        ' Exception was thrown. For an Exception it includes the type, message and stack trace.
        ' Showing the box does not stop the runtime from ending the process afterwards.
        MessageBox.Show(e.ExceptionObject.ToString, _
                        "Ich hau' in'n Sack.. / Houston we have a problem..", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Exclamation)

    End Sub
    ''' <summary>
    ''' Shown to the user through the SWversion label during Load.
    ''' </summary>
    Dim SWver As String = "7.0.4.5 Jan 24, 2018"
    Dim LCV4ubecVersion As Boolean = True
    Dim ImotCalVal As Integer = 0
    Dim IMC As Boolean = False

    ''' <summary>
    ''' The message box at the start is modal, so none of the defaults below are applied until the
    ''' user dismisses it.
    ''' </summary>
    Private Sub JLCII_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        MsgBox("Beachten Sie die Hilfe-Funktionen! Wenn Sie mit der Maus über einem JLC-Desktop-Element stehen oder hineinklicken, erscheint in der Textbox unten links eine passende Hilfe. Außerdem befinden sich einige Links auf dem Desktop von JLC, die direkt in die JLog Home Page zeigen und JLC temporär in einen Browser verwandeln." & vbLf & _
               "-------------------------------------------------------------------------------------" & vbLf & _
               "Note the Help Function! If you hover the mouse pointer over a or click into a JLC desktop item, a suitable help appears in the text box at the bottom left. In addition, some links on the desktop of JLC point directly into the JLog home page and JLC temporarily transforms into a browser.")

        busmaster.Visible = False
        Sniffer.Visible = False

        ' If a seeded text matches an item in a combo box's list, the box selects that item. Its
        ' SelectedIndexChanged handler, such as Baudrate's below, can then run during Load. For
        ' this entry it would set baud to 9600, the field's own default.
        Baudrate.Text = "JIVE"
        SYSmode.Text = "NEWLOG"

        ' SYSmode keeps the text "NEWLOG", which the SYSmode handler maps to smode = 0, even
        ' though the user cannot see it.
        SYSmode.Visible = False
        Label4.Visible = False

        LOGmode.Text = "(0) OF/LV"
        Poles.Text = "6"
        PoleDis.Text = "6"
        SubDevices.Text = "none"
        ExtTempSensors.Text = "none"
        Telemetry.Text = "-"
        FTDIbaudrate.Text = "115200"
        Alinetype.Text = "Morse"


        ' "-" is the placeholder shown in every sensor slot box until a real assignment is chosen.
        MPXubat.Text = "-"
        MPXimot.Text = "-"
        MPXrpmu.Text = "-"
        MPXtpa.Text = "-"
        MPXcapa.Text = "-"
        MPXubec.Text = "-"
        MPXibec.Text = "-"
        MPXerpm.Text = "-"
        MPXt1.Text = "-"
        MPXt2.Text = "-"
        MPXt3.Text = "-"
        MPXt4.Text = "-"
        MPXt5.Text = "-"

        PictureBox4.Enabled = False
        PictureBox4.Visible = False
        Label85.Visible = False

        ' These slot boxes are both disabled here and hidden further down. Code elsewhere must
        ' switch both Enabled and Visible back on before the user can edit them.
        MPXubat.Enabled = False
        MPXimot.Enabled = False
        MPXrpmu.Enabled = False
        MPXtpa.Enabled = False
        MPXcapa.Enabled = False
        MPXubec.Enabled = False
        MPXibec.Enabled = False
        MPXTHR.Enabled = False
        MPXPWM.Enabled = False
        MPXrpmM.Enabled = False
        MPXerpm.Enabled = False
        MPXt1.Enabled = False
        MPXt2.Enabled = False
        MPXt3.Enabled = False
        MPXt4.Enabled = False
        MPXt5.Enabled = False

        ' A pole count of 6 matches the npoles and rpmpolenumber field defaults and the Poles and
        ' PoleDis boxes above.
        rpmPoles.Text = "6"
        rpmMot.Enabled = False
        rpmBL.Enabled = False
        rpmPoles.Enabled = False

        SWversion.Text = SWver

        Pinion.Enabled = False
        Maingear.Enabled = False
        HZR01.Enabled = False
        HZR001.Enabled = False

        ' The spinners' current values are cached into fields before showline runs, so the first
        ' display is computed from the designer values rather than from the fields' zero defaults.
        tpinion = Pinion.Value
        tgear = Maingear.Value
        hzr01val = HZR01.Value
        hzr001val = HZR001.Value

        ' showline runs once here, after the fields it may read have been filled.
        showline()

        UbecDip.Checked = False

        ExtTemp1.Enabled = False
        Voltage0.Enabled = False
        Voltage00.Enabled = False
        ExtTemp2.Enabled = False
        ExtTemp3.Enabled = False
        ExtTemp4.Enabled = False
        ExtTemp5.Enabled = False

        ' Connector descriptions are preset in both languages, although they are hidden further
        ' down.
        K43text.Text = "Masse / Ground"
        K42text.Text = "ungenutzt / not in use"
        K41text.Text = "ungenutzt / not in use"
        COMtext.Text = "ungenutzt / not in use"

        extRPMaffecting.Checked = False
        extRPMaffecting.Enabled = False

        ' LightGray is the neutral colour these status boxes start with, before any feature is
        ' marked as in use.
        Alarmsused.BackColor = Color.LightGray
        tempsensorsused.BackColor = Color.LightGray
        rpmsensorused.BackColor = Color.LightGray
        subdevused.BackColor = Color.LightGray
        COMused.BackColor = Color.LightGray

        ' The alarm-related labels and the pre-warning button start hidden.
        Label23.Visible = False
        Label24.Visible = False
        Label25.Visible = False
        Label26.Visible = False
        mAhPreWarnButton.Visible = False
        Label27.Visible = False
        Label28.Visible = False
        Label29.Visible = False
        Label30.Visible = False
        Label34.Visible = False
        Label35.Visible = False
        Label200.Visible = False
        Label36.Visible = False
        Label37.Visible = False
        Label38.Visible = False
        Label39.Visible = False
        Label40.Visible = False
        Label41.Visible = False
        Label42.Visible = False
        Label43.Visible = False
        Label44.Visible = False
        Label45.Visible = False

        PictureBox3.Visible = False
        PictureBox10.Visible = False
        ClearAlarms.Visible = False
        Label54.Visible = False
        CapaLimit.Visible = False
        VolLimit0.Visible = False
        VolLimit1.Visible = False
        tempPAlimit.Visible = False
        UbecDip.Visible = False
        ClearAlarms.Visible = False


        ' The external temperature limit boxes and their comparison labels start hidden, together
        ' with their limit controls.
        ExtTemp1.Visible = False
        ExtTemp2.Visible = False
        ExtTemp3.Visible = False
        ExtTemp4.Visible = False
        ExtTemp5.Visible = False
        ET1gt.Visible = False
        ET1lt.Visible = False
        ExtTemp2.Visible = False
        ET2gt.Visible = False
        ET2lt.Visible = False
        ExtTemp3.Visible = False
        ET3gt.Visible = False
        ET3lt.Visible = False
        ExtTemp4.Visible = False
        ET4gt.Visible = False
        ET4lt.Visible = False
        ExtTemp5.Visible = False
        ET5gt.Visible = False
        ET5lt.Visible = False

        PictureBox2.Visible = False
        PictureBox11.Visible = False
        Label99.Visible = False
        Label115.Visible = False
        Label120.Visible = False
        Label121.Visible = False
        Label122.Visible = False
        Label123.Visible = False
        Label124.Visible = False
        Label125.Visible = False
        Label100.Visible = False
        Panel10.Visible = False
        Panel11.Visible = False

        Label50.Visible = False
        Label51.Visible = False
        Label52.Visible = False
        Label53.Visible = False
        OptPortLabel.Visible = False
        K43text.Visible = False
        K42text.Visible = False
        K41text.Visible = False
        COMtext.Visible = False
        Label59.Visible = False
        AdapterNeeded.Visible = False
        PictureBox6.Visible = False
        JLog1Tx.Visible = False
        ' The text is set while the control is hidden, so it is already correct once the control
        ' is shown.
        JLog1Tx.Text = "Live stream output 9600Bd"
        Label55.Visible = False
        Label47.Visible = False
        Label21.Visible = False
        Label74.Visible = False
        Alarmsused.Visible = False
        AlarmLines.Visible = False
        Alinetype.Visible = False
        subdevused.Visible = False
        SubDevices.Visible = False
        FTDIbaudrate.Visible = False
        Label46.Visible = False
        Label48.Visible = False
        Panel16.Visible = False
        Panel17.Visible = False
        Panel12.Visible = False
        Panel13.Visible = False

        Label72.Visible = False
        Label41.Visible = False
        Label62.Visible = False
        Label57.Visible = False
        Label40.Visible = False
        rpmsensorused.Visible = False
        rpmSENSOR.Visible = False
        rpmMot.Visible = False
        rpmBL.Visible = False
        rpmPoles.Visible = False
        MPXubat.Visible = False
        MPXimot.Visible = False
        MPXrpmu.Visible = False
        MPXtpa.Visible = False
        MPXcapa.Visible = False
        MPXubec.Visible = False
        MPXibec.Visible = False
        MPXTHR.Visible = False
        MPXPWM.Visible = False
        MPXrpmM.Visible = False
        MPXerpm.Visible = False
        MPXt1.Visible = False
        MPXt2.Visible = False
        MPXt3.Visible = False
        MPXt4.Visible = False
        MPXt5.Visible = False
        Label63.Visible = False
        Label64.Visible = False
        Label66.Visible = False
        Label65.Visible = False
        Label70.Visible = False
        Label69.Visible = False
        Label73.Visible = False
        Label68.Visible = False
        Label80.Visible = False
        Label82.Visible = False
        Label81.Visible = False
        Label67.Visible = False
        Label79.Visible = False
        Label75.Visible = False
        Label78.Visible = False
        Label77.Visible = False
        Label76.Visible = False
        Label89.Visible = False

        Label49.Visible = False
        Label61.Visible = False
        Label57.Visible = False
        Label58.Visible = False
        tempsensorsused.Visible = False
        ExtTempSensors.Visible = False
        COMused.Visible = False
        Telemetry.Visible = False
        PictureBox7.Visible = False
        extRPMaffecting.Visible = False
        Label60.Visible = False
        Label22.Visible = False
        Label83.Visible = True
        Label32.Visible = True
        Label86.Visible = True

        ' Places the form at the top-left corner of the screen.
        Me.Top = 0
        Me.Left = 0

        'Some Browser items removed
        Label97.Visible = False
        Label102.Visible = False
        Label107.Visible = False
        Label108.Visible = False
        Label109.Visible = False
        Label110.Visible = False
        Label111.Visible = False
        Label103.Visible = False
        Label104.Visible = False
        Label105.Visible = False
        ' All embedded browser panes start hidden, so the desktop shows only the configuration
        ' controls at first.
        WebBrowser1.Visible = False
        WebBrowser2.Visible = False
        WebBrowser22.Visible = False
        WebBrowser3.Visible = False
        WebBrowser4.Visible = False
        WebBrowser5.Visible = False
        WebBrowser6.Visible = False
        WebBrowser7.Visible = False
        WebBrowser8.Visible = False
        jlogselector.Visible = False


        ' Default texts for the reduced selection boxes. The telemetry entries are overwritten
        ' again further down.
        ExtTempSensors_reduced.Text = "none"
        Telemetry_reduced.Text = "Unidisplay"
        Telemetry_reduced2.Text = "Unidisplay"
        Tselect.Text = "JLog2"


        Pitotlabel1.Visible = False
        Pitotlabel2.Visible = False
        Pitotlabel3.Visible = False
        PitotBridge.Visible = False
        PitotRange.Visible = False
        ' Default pitot options: bridge unchecked and range checked, both hidden.
        PitotBridge.Checked = False
        PitotRange.Checked = True
        PitotlabelRa.Visible = False
        PitotlabelRb.Visible = False
        PitotSpeed.Visible = False

        telemetry_JTX.Visible = False
        BaudrateShow.Visible = False
        Label10.Visible = False


        ' The HoTT and SBUS buttons start hidden, disabled and grey, so they cannot be clicked
        ' until something re-enables them.
        HoTTbutton.Visible = False
        HoTTbutton.BackColor = Color.LightGray
        HoTTbutton.Enabled = False

        SBUSbutton.Visible = False
        SBUSbutton.BackColor = Color.LightGray
        SBUSbutton.Enabled = False

        telemetryHoTT.Text = "-"
        telemetryHoTT.Visible = False

        Telemetry_reduced2.Visible = False
        Telemetry_reduced3.Visible = False
        Label84.Visible = False

        HVBEC.Visible = False
        HVBEClabel.Visible = False
        Expert1.Visible = False
        Standard1.Visible = False
        Expert2.Visible = False
        Standard2.Visible = False

        BaudrateCorr.Visible = False
        Label96.Visible = False

        JLog2select.Text = "none selected"


        ImotCal.Visible = False
        Label87.Visible = False
        Label88.Visible = False


        ' These assignments come after the earlier ones, so every telemetry selector, including
        ' the two set to "Unidisplay" above, actually starts at "-".
        Telemetry.Text = "-"
        Telemetry_reduced.Text = "-"
        telemetry_JTX.Text = "-"
        telemetryHoTT.Text = "-"
        Telemetry_reduced2.Text = "-"
        Telemetry_reduced3.Text = "-"
        telemetry_JR.Text = "-"
        telemetry_FR.Text = "-"
        telemetry_FR_CC.Text = "-"

        SBUSregister.Visible = False
        LCV4ubec.Visible = False
        LabelSBUSregister.Visible = False
        JETIEXconf.Visible = False
        Labeljetiexconf.Visible = False
        JETIexTextBox.Visible = False
        VoltageBox.Visible = False

        Label84.Visible = False
        UDwiring.Visible = False
        HPW.Visible = False


        'These values are set slightly different (no ComboxBoxes)
        Label2.Visible = False
        LOGmode.Visible = False
        Label5.Visible = False
        Standard1.Visible = False
        Label83.Visible = False
        Label22.Visible = False

        gearbutton.Visible = False
        ratiobutton.Visible = False
        RatioByGear.Visible = False
        ' The numeric ratio entry is the visible default. The gear-based view stays hidden, and
        ' its radio button is disabled and unchecked further down.
        RatioNumerical.Visible = True

        K43text.Visible = False
        Label50.Visible = False
        DB2.Visible = False
        DB2Button.Visible = False
        DB2label.Visible = False
        CVSproperties.Visible = False
        CVSproperties2.Visible = False
        Kport.Visible = False
        Kbutton.Visible = False
        KportLabel.Visible = False

        DB2.Text = "-"
        Kport.Text = "-"

        iFULLbutton.Visible = False
        FULLbutton.Visible = False
        LObutton.Visible = False
        GWbutton.Visible = False
        ' Preselects the second filter entry by its display text.
        CCfilterComboBox.Text = "CCLL Filter 2"
        CCfilterComboBox.Visible = False
        CCfilterLabel.Visible = False

        Label35.Visible = False
        Label34.Visible = False
        ExtTemp1.Visible = False
        ET1gt.Visible = False
        ET1lt.Visible = False

        RatioByGear.Visible = False
        RatioNumerical.Visible = True
        ratiobutton.Enabled = False
        ratiobutton.Checked = False
        Label113.Visible = False

        JTsel.Text = "-select-"

        ExtTempSensors2.Text = "none"
        ExtTempSensors2.Visible = False
        ExtTempSensors22.Text = "none"
        ExtTempSensors22.Visible = False

        Mopto.Visible = False
        PictureBoxJLog2.Visible = False

        HBWidleVal_Select.Visible = False
        HBWidleValLabel.Visible = False

        ' The HVBECv3 flag and its grey, hidden button start in agreement, both meaning "off".
        HVBECv3 = False
        HVv3Button.BackColor = Color.LightGray
        HVv3Button.Visible = False
        HVv3Label.Visible = False

    End Sub

    '----IMPORTANT-----useful for pal90tf version (sibling of "normal" c5alarmt1)
    Dim BID As Boolean = False
    ''' <summary>
    ''' The fields below hold the configuration as it is being edited. Many are read and written by
    ''' handlers in the other parts of the class.
    ''' </summary>
    Dim BIDever As Boolean = False
    Dim mpxOK As Boolean = False
    Dim jlogtypeselected As Boolean = True
    Private started As Boolean = False
    ''' <summary>
    ''' 9600 matches the rate the Baudrate handler assigns for the default entry seeded in Load.
    ''' </summary>
    Dim baud As Integer = 9600
    ''' <summary>
    ''' Follows SYSmode: 0 for "NEWLOG", 1 for "SEQLOG".
    ''' </summary>
    Dim smode As Integer = 0
    Dim smodeline As Integer = 0
    Dim lmode As Integer = 0
    Dim npoles As Integer = 6
    ''' <summary>
    ''' Each justreading_ field sits next to the value field it shadows, such as tpinion or
    ''' hzr01val. All of them start at 0.
    ''' </summary>
    Dim justreading_tpinion As Integer = 0
    Dim justreading_tgear As Integer = 0

    Dim hzr01val As Integer = 0
    Dim justreading_hzr01val As Integer = 0
    Dim hzr001val As Integer = 0
    Dim justreading_hzr001val As Integer = 0

    Dim r1v As Integer = 0
    Dim r01v As Integer = 0
    Dim justreading_r01v As Integer = 0
    Dim r001v As Integer = 0
    Dim justreading_r001v As Integer = 0
    Dim usegear As Boolean = True
    Dim ratiovalI As Integer = 1
    Dim ratiovalF As Integer = 0

    Dim setlogstop As Integer = 0
    Dim LSextrpm As Integer = 0

    Dim logreset As Integer = 0

    Dim hpwflag As Integer = 0

    Dim capalim As Integer = 0
    Dim voltagelimit0 As Integer = 0
    Dim voltagelimit1 As Integer = 0
    Dim TPAlimit As Integer = 0
    Dim ubecdipflag As Integer = 0

    Dim ratiotype As Integer = 0

    ''' <summary>
    ''' The interface language starts as German.
    ''' </summary>
    Dim language As String = "DE"

    Dim popup As Integer = 0
    Dim didread As Boolean = False
    Dim extt1 As Integer = 0
    Dim extt2 As Integer = 0
    Dim extt3 As Integer = 0
    Dim extt4 As Integer = 0
    Dim extt5 As Integer = 0
    Dim ext1c As Boolean = False
    Dim ext2c As Boolean = False
    Dim ext3c As Boolean = False
    Dim ext4c As Boolean = False
    Dim ext5c As Boolean = False
    Dim exttcomp As Integer = 0

    Dim alarmlin As Integer = 0
    Dim outalarm As Integer = 0
    Dim generalalarmstring As String = ""
    Dim capalarmstring As String = ""
    Dim ubecalarmstring As String = ""

    Dim tempsensor As String = "none"
    Dim PPR As Integer = 0

    Dim motor As Boolean = False
    Dim BL As Boolean = False

    Dim rpmpolenumber As Integer = 6


    '--------things for (es-)cape
    Dim COMuse As String = "-"
    ''' <summary>
    ''' COMuselast is initialised from COMuse, so both start as "-" and a first comparison between
    ''' them finds no change.
    ''' </summary>
    Dim COMsetever As String = "-"
    Dim COMuselast As String = COMuse
    Dim ftdispeed As Integer = 4
    Dim ftdispeedclean As Integer = 4
    Dim altypeoffset As Integer = &H80
    ''' <summary>
    ''' The leading space is part of the value, so it can be appended directly after other text. The
    ''' word matches the Alinetype default set in Load.
    ''' </summary>
    Dim linetype As String = " (Morse)"
    Dim TWIbus As Boolean = False
    Dim needsadapter As Boolean = False

    '----ossuent and timing of mpx values in c5alarmt1 for (es-)cape 
    ' O = offset from max alarmlin
    ' S = plus alarmlin timing of (lin*O)+1
    ' with humidity

    Dim mpxubatval As Integer = 16
    Dim mpximotval As Integer = 16
    Dim mpxrpmuval As Integer = 16
    Dim mpxtpaval As Integer = 16
    Dim mpxcapaval As Integer = 16
    Dim mpxubecval As Integer = 16
    Dim mpxibecval As Integer = 16
    Dim mpxthrval As Integer = 16
    Dim mpxpwmval As Integer = 16
    Dim mpxrpmmval As Integer = 16
    Dim mpxerpmval As Integer = 16
    Dim mpxt1val As Integer = 16
    Dim mpxt2val As Integer = 16
    Dim mpxt3val As Integer = 16
    Dim mpxt4val As Integer = 16
    Dim mpxt5val As Integer = 16

    ''' <summary>
    ''' In VB, an upper bound of 16 gives 17 elements, indices 0 to 16. The value 16 used by the
    ''' slot fields above is therefore also a valid index into these arrays.
    ''' </summary>
    Dim mpxsensors(16) As Integer
    Dim mpxsensors2(16) As Integer

    Dim jlogtype As Integer = 0

    Dim jbcena As Boolean = False
    Dim jbcena_readfile As Boolean = False

    Dim brc As Integer = 0
    Dim exts_again As Boolean = False

    Dim hottdetected As Boolean = False
    Dim HoTT As Boolean = False
    Dim brshowvisiblelast As Boolean = False
    Dim fbrvisiblelast As Boolean = False

    Dim brsvckdever As Boolean = False
    Dim jbcmsgshown As Boolean = False

    Dim COMuseLastset As String = ""

    Dim hott2mpx1st As Boolean = False

    Dim HSS As Integer = 0
    Dim HVBECnumber As Integer = 0

    Dim CMextTnotice As Boolean = False
    Dim L35disabled As Boolean = False

    Dim InitialHeight As Integer = 0
    Dim minspeedval As Integer = 0
    Dim maxspeedval As Integer = 0

    Private IFmsgSent As Boolean = False
    Private IFmsgSent2 As Boolean = False
    Private IFmsgSent3 As Boolean = False
    Private IFmsgSentsbusFc As Boolean = False
    Dim pitotmsg As Boolean = False

    Dim readselect1 As Boolean = False
    Dim readselect2 As Boolean = False

    Dim besseranders As Boolean = True
    Dim CVSena As Boolean = False
    Dim HVBECena As Boolean = False
    Dim HVBECv3 As Boolean = False

    Dim AH3ena As Boolean = False

    Dim TMV As Integer = 39
    Dim CMV As Integer = 43
    Dim OOB As Integer = 15
    Dim OOIRD As Integer = 20

    Dim cellFile As Integer = 0
    Dim pCT As Integer = 0
    Dim JT As Integer = 0
    Dim savedETS2 As String = "none"
    Dim foundJT0 As Boolean = True

    Dim ReadButtonPressed As Boolean = False

    Dim l4u As Boolean = False

    Dim AC3 As Boolean = False

    Dim prevmodestring As String = ""

    Dim CAcolorRed As Boolean = False
    Dim CACsaved As Boolean = False
    Dim ANcolorOrange As Boolean = False
    Dim ANCsaved As Boolean = False
    Dim w19k2yellow As Boolean = False
    Dim w19k2csaved As Boolean = False

    ''' <summary>
    ''' An upper bound of 7 gives an eight-character buffer, indices 0 to 7.
    ''' </summary>
    Dim tempstr(7) As Char

    Dim platinum As Boolean = False

    Dim readCT As Boolean = True
    Dim last_et1 As Integer = 0
    Dim last_et2 As Integer = 0
    Dim last_et3 As Integer = 0
    Dim last_et4 As Integer = 0
    Dim last_et5 As Integer = 0

    Dim ETSsaved As String = "none"

    Dim rpmSENSEtype As Integer = 0

    Dim SBreg As Boolean = False
    Dim JeConf As String = "0"
    Dim mAhpw As Boolean = False

    '------------------------------------stop here!!--------------------------------------------

    Private Sub Baudrate_SelectedIndexChanged(ByVal sender As Object, _
                                              ByVal e As EventArgs) Handles Baudrate.SelectedIndexChanged
        ' When selb4 returns True, the handler leaves before baud, jbchandler or showline are
        ' touched.
        If selb4() = True Then Exit Sub
        Dim baudval As String = Baudrate.Text
        If Not baudval = "" Then
            ' The first named entry maps to 9600 and the second to 38400. Any other entry goes
            ' through VB's implicit String-to-Integer conversion, so choosing "19200" gives baud =
            ' 19200. An empty text leaves baud unchanged.
            If baudval = "JIVE" Then
                baud = 9600
            ElseIf baudval = "CMT" Then
                baud = 38400
                ' The net effect of the three assignments is LOGmode showing "(2) SER". Because
                ' the text changes at each step, each assignment can raise that control's change
                ' events.
                LOGmode.Text = "(2) SER"
                LOGmode.Text = "(0) OF/LV"
                LOGmode.Text = "(2) SER"  '-----------make sure this value must be set

            Else
                baud = baudval
            End If
        End If
        ' jbchandler runs with the new baud before showline redraws, and it also runs when the
        ' text was empty and baud kept its old value.
        jbchandler()
        showline()

    End Sub

    Private Sub SYSmode_SelectedIndexChanged(ByVal sender As Object, _
                                             ByVal e As EventArgs) Handles SYSmode.SelectedIndexChanged
        ' The same guard as in the Baudrate handler: selb4 returning True skips the whole update.
        If selb4() = True Then Exit Sub
        Dim sysmodeval As String = SYSmode.Text
        ' Only these two texts change smode. Any other text leaves smode at its previous value.
        If sysmodeval = "NEWLOG" Then smode = 0
        If sysmodeval = "SEQLOG" Then
            ' The box has only an OK button, so the user cannot cancel. smode becomes 1 once the
            ' box is dismissed.
            MsgBox("SEQLOG-Mode:" & vbLf & "Sind Sie sicher?!" & vbLf & "Are you sure?!")
            'MsgBox() refreshes the timer1, sets tx1 high, which disables the prog switch!!!!!!
            smode = 1

        End If

        ' Stores the current text whether or not it was one of the two recognised values.
        prevmodestring = sysmodeval

        ' The display is refreshed even when smode did not change.
        Call showline()

    End Sub

End Class
