' Rebuilds the hardware-configuration page of the JLCII form from the current selections in one
' pass. ProcessHardwareConfig reads shared fields such as CT, JT, pCT, platinum, COMuse and
' tempsensor, and sets visibility, colours and texts of many controls. It also rewrites shared
' state, including CVSena, HVBECena, tempsensor, alarmlin, outalarm, TWIbus and rpmSENSEtype.
' Later sections overwrite what earlier ones wrote: the pin texts K41text, K42text and COMtext are
' reset, then refined in order by the bus, sensor, alarm and COM-port logic. The pass ends with
' Handle_ClearAlarms and then showline.
Imports System.IO
Imports System.IO.Ports
Imports Microsoft.VisualBasic.FileIO

Partial Public Class JLCII
    Inherits Form

    ''' <summary>
    ''' Takes no arguments and returns nothing; its results are the control states and class fields
    ''' it leaves behind. Two calls with unchanged inputs can still differ, because fields written
    ''' late in one pass (CVSena, HVBECena, lastjlog2, lastCOM) are read early in the next. Message
    ''' boxes shown here are gated by flags such as besseranders, IFmsgSent2, readselect1 and
    ''' readselect2, so they appear once per triggering change rather than on every pass.
    ''' </summary>
    Private Sub ProcessHardwareConfig()

        'Configuration on/off
        '---------------------
        '---------------------
        '<<JLog1
        If AC3 = True Then
            ' AC3 decides whether the tempPAlimit input and its labels Label27 and Label28 can be
            ' edited: True disables all three, False enables them. Their values are left as they
            ' are.
            tempPAlimit.Enabled = False
            Label27.Enabled = False
            Label28.Enabled = False
        Else
            tempPAlimit.Enabled = True
            Label27.Enabled = True
            Label28.Enabled = True
        End If

        ' Clears Mopto when CT is 99 or when pCT lies outside 20..39. For example, pCT = 25 with
        ' CT = 110 leaves the box as the user set it, while pCT = 40 unchecks it. This method only
        ' clears Mopto; it does not set it.
        If (CT = 99) Or (pCT < 20 Or pCT > 39) Then ' basic configs
            Mopto.Checked = False
        End If


        ' <<JLog2
        If HVBECena = True Then
            ' These HV²BEC controls read HVBECena as it stands on entry, before the
            ' DB2/ExtTempSensors2 tests further down recompute it, so a change of that selection
            ' shows up here on the following pass. ET2gt stays hidden and disabled but checked,
            ' which leaves its state fixed while only the ExtTemp2 value can be edited.
            Label36.Visible = True
            Label37.Visible = True
            ExtTemp2.Visible = True
            ET2gt.Visible = False
            ExtTemp2.Enabled = True
            ET2gt.Enabled = False
            ET2gt.Checked = True
            ' An active ExtTemp2 of 0 is raised to 100 so the field starts from a usable value;
            ' any non-zero value the user entered is kept.
            If ExtTemp2.Value = 0 Then ExtTemp2.Value = 100
        Else
            ' Turning HV²BEC off hides the ExtTemp2 row and the HVv3 button and label. It leaves
            ' ExtTemp2.Value and ET2gt.Checked as they were, so the old value is still there when
            ' the row is shown again.
            Label36.Visible = False
            Label37.Visible = False
            ExtTemp2.Visible = False
            ET2gt.Visible = False
            ExtTemp2.Enabled = False
            ET2gt.Enabled = False
            HVv3Button.Visible = False
            HVv3Label.Visible = False
        End If


        If CVSena = True Then
            ' Like the HV²BEC block, this uses CVSena from before its recomputation below. With
            ' CVS on, ET1lt is checked and both voltage inputs, Voltage0 and Voltage00, are shown
            ' with their labels.
            ET1lt.Checked = True
            Label34.Visible = True
            ' BringToFront moves Label34 to the top of the z-order so that controls overlapping it
            ' do not cover it.
            Label34.BringToFront()
            Label91.Visible = True
            Voltage0.Visible = True
            Voltage00.Visible = True
            Voltage0.Enabled = True
            Voltage00.Enabled = True
            Label92.Visible = True
            PictureBox4.Visible = False
            PictureBox4.Enabled = True
            Label85.Visible = True
        Else
            ' With CVS off, the voltage inputs are hidden and disabled, but ET1lt, PictureBox4 and
            ' Label85 are not touched here; the adapter sections further down decide PictureBox4
            ' and Label85.
            Label34.Visible = False
            Label91.Visible = False
            Voltage0.Visible = False
            Voltage00.Visible = False
            Voltage0.Enabled = False
            Voltage00.Enabled = False
            Label92.Visible = False
        End If

        ' For JT 2 or 5, CVS or HV²BEC (as set on entry) zeroes AlarmLines and rpmSENSOR. The
        ' alarm and rpm logic further down then reads 0 for both and treats them as unused.
        If (JT = 2 Or JT = 5) And (HVBECena = True Or CVSena = True) Then
            AlarmLines.Value = 0
            rpmSENSOR.Value = 0
        End If

        'force HV²BEC / CVS16 to DB2-button in package "Large or others"
        '--------------------------------------------------------------
        If platinum = False Then
            ' Recomputes CVSena and HVBECena from the add-on selection: the DB2 box for JT 6, and
            ' ExtTempSensors2 for JT 2 or 5 (ExtTempSensors22 in the platinum branch). The four
            ' tests exclude each other: "CVS16" gives CVS only, "CVS+HV²BEC" gives both, "HV²BEC"
            ' gives HV²BEC only, and "-" gives neither, as does any other text for JT 2/5. For JT
            ' 6 with a DB2 text outside these four, and for other JT values, both flags keep their
            ' previous values.
            If (JT = 6 And DB2.Text = "CVS16") Or ((JT = 2 Or JT = 5) And ExtTempSensors2.Text = "CVS16") Then
                CVSena = True
                HVBECena = False
                ' In a single-line If, every colon-separated statement after Then belongs to the
                ' condition. So CVSproperties becomes visible here only for JT 6, and
                ' CVSproperties2 only for JT 2 or 5.
                If JT = 6 Then DB2Button.BackColor = Color.LawnGreen : CVSproperties.Visible = True
                If JT = 2 Or JT = 5 Then tempsensorsused.BackColor = Color.LawnGreen : CVSproperties2.Visible = True
            End If
            If (JT = 6 And DB2.Text = "CVS+HV²BEC") Or ((JT = 2 Or JT = 5) And ExtTempSensors2.Text = "CVS+HV²BEC") Then
                CVSena = True
                HVBECena = True
                If JT = 6 Then DB2Button.BackColor = Color.LawnGreen : CVSproperties.Visible = True
                If JT = 2 Or JT = 5 Then tempsensorsused.BackColor = Color.LawnGreen : CVSproperties2.Visible = True
            End If
            If (JT = 6 And DB2.Text = "HV²BEC") Or ((JT = 2 Or JT = 5) And ExtTempSensors2.Text = "HV²BEC") Then
                CVSena = False
                HVBECena = True
                ' With HV²BEC alone, both CVS property panels are hidden whichever JT applies, and
                ' the add-on button still turns LawnGreen.
                If JT = 6 Then DB2Button.BackColor = Color.LawnGreen : CVSproperties.Visible = False : CVSproperties2.Visible = False
                If JT = 2 Or JT = 5 Then tempsensorsused.BackColor = Color.LawnGreen : CVSproperties2.Visible = False : CVSproperties.Visible = False
            End If
            ' For JT 2 or 5 this is the fall-through case: any ExtTempSensors2 text other than the
            ' three add-on names lands here.
            If (JT = 6 And DB2.Text = "-") Or ((JT = 2 Or JT = 5) And Not ExtTempSensors2.Text = "CVS16" And Not ExtTempSensors2.Text = "CVS+HV²BEC" And Not ExtTempSensors2.Text = "HV²BEC") Then
                CVSena = False
                HVBECena = False
                If JT = 6 Then DB2Button.BackColor = Color.LightGray : CVSproperties.Visible = False : CVSproperties2.Visible = False
                If JT = 2 Or JT = 5 Then
                    CVSproperties2.Visible = False : CVSproperties.Visible = False
                    ' A plain temperature-sensor choice still lights the tempsensorsused button
                    ' green; only "none" turns it grey. For example, "analog" gives LawnGreen.
                    If ExtTempSensors2.Text = "none" Then tempsensorsused.BackColor = Color.LightGray Else tempsensorsused.BackColor = Color.LawnGreen
                End If
            End If
        Else
            ' Same mapping as the non-platinum branch, except that JT 2/5 read ExtTempSensors22
            ' instead of ExtTempSensors2. The DB2 path for JT 6 is identical in both branches.
            If (JT = 6 And DB2.Text = "CVS16") Or ((JT = 2 Or JT = 5) And ExtTempSensors22.Text = "CVS16") Then
                CVSena = True
                HVBECena = False
                If JT = 6 Then DB2Button.BackColor = Color.LawnGreen : CVSproperties.Visible = True
                If JT = 2 Or JT = 5 Then tempsensorsused.BackColor = Color.LawnGreen : CVSproperties2.Visible = True
            End If
            If (JT = 6 And DB2.Text = "CVS+HV²BEC") Or ((JT = 2 Or JT = 5) And ExtTempSensors22.Text = "CVS+HV²BEC") Then
                CVSena = True
                HVBECena = True
                If JT = 6 Then DB2Button.BackColor = Color.LawnGreen : CVSproperties.Visible = True
                If JT = 2 Or JT = 5 Then tempsensorsused.BackColor = Color.LawnGreen : CVSproperties2.Visible = True
            End If
            If (JT = 6 And DB2.Text = "HV²BEC") Or ((JT = 2 Or JT = 5) And ExtTempSensors22.Text = "HV²BEC") Then
                CVSena = False
                HVBECena = True
                If JT = 6 Then DB2Button.BackColor = Color.LawnGreen : CVSproperties.Visible = False : CVSproperties2.Visible = False
                If JT = 2 Or JT = 5 Then tempsensorsused.BackColor = Color.LawnGreen : CVSproperties2.Visible = False : CVSproperties.Visible = False
            End If
            If (JT = 6 And DB2.Text = "-") Or ((JT = 2 Or JT = 5) And Not ExtTempSensors22.Text = "CVS16" And Not ExtTempSensors22.Text = "CVS+HV²BEC" And Not ExtTempSensors22.Text = "HV²BEC") Then
                CVSena = False
                HVBECena = False
                If JT = 6 Then DB2Button.BackColor = Color.LightGray : CVSproperties.Visible = False : CVSproperties2.Visible = False
                If JT = 2 Or JT = 5 Then
                    CVSproperties2.Visible = False : CVSproperties.Visible = False
                    ' Same colour rule as above, applied to ExtTempSensors22: grey only for
                    ' "none".
                    If ExtTempSensors22.Text = "none" Then tempsensorsused.BackColor = Color.LightGray Else tempsensorsused.BackColor = Color.LawnGreen
                End If
            End If
        End If


        '<<JLog2 & JLog3
        If Not CT = 99 Then
            ' DisplayItems is only shown here, for JT 5 or 6; for other JT values it keeps its
            ' previous visibility. The CC filter appears for CT 120 to 129: CT = 125 shows it,
            ' while CT = 119 or 130 hides it.
            If JT = 5 Or JT = 6 Then DisplayItems.Visible = True
            If CT > 119 And CT < 130 Then CCfilterComboBox.Visible = True : CCfilterLabel.Visible = True Else CCfilterComboBox.Visible = False : CCfilterLabel.Visible = False
        Else
            ' CT = 99 hides the display items and the CC filter regardless of JT.
            DisplayItems.Visible = False
            CCfilterComboBox.Visible = False
            CCfilterLabel.Visible = False
        End If

        'CONFIG.TXT einlesen von SD
        '----------------------------
        If readselect1 = True Then besseranders = True
        ' besseranders suppresses the manual-selection hint. It is set after a CONFIG.TXT read
        ' (readselect1 True, statement above) and cleared when the user later picks a different
        ' JLog2select entry by hand. The comparison with lastjlog2 has to run before lastjlog2 is
        ' updated below; otherwise a change would always compare equal. The texts "none selected"
        ' and the dashed separator never count as a selection.
        If besseranders = True And readselect1 = False And Not lastjlog2 = JLog2select.Text And Not CT = 99 And Not JLog2select.Text = "none selected" And Not JLog2select.Text = "--------------------" Then besseranders = False
        ' Shows the hint once per hand-made change. After the message, besseranders is set True
        ' again, so further passes with the same selection stay silent until the selection
        ' changes.
        If besseranders = False And readselect1 = False And Not CT = 99 And Not JLog2select.Text = "none selected" And Not JLog2select.Text = "--------------------" Then
            ' Bilingual hint asking the user to let the program read CONFIG.TXT from the SD card
            ' rather than choose device type and firmware by hand.
            MsgBox("Besser, Sie selektieren Device-Typ und Firmware nicht per Hand, sondern, indem Sie ""CONFIG.TXT"" von der SD durch JLC einlesen lassen. Dazu muss JLog wenigstens einmal für mindestens 6 Sekunden mit dieser SD gelaufen sein, wodurch er seine ""Duftmarke"" in ""CONFIG.txt"" hinterließ." & vbLf & "-------------------------------------------------------------------------------------" & vbLf & "Better to select device type and firmware not by hand, than to let JLC read ""CONFIG.TXT"" from the SD. JLog must be run at least once and for at least 6 seconds with this SD, so he left his ""scent mark"" in ""CONFIG.txt"".")
            besseranders = True
        End If

        'track lastjlog2
        '-------------------------------
        If Not CT = 99 And Not JLog2select.Text = "none selected" And Not JLog2select.Text = "--------------------" Then lastjlog2 = JLog2select.Text


        ' CONFIG.TXT einlesen
        '====================
        If readselect1 = True And readselect2 = True And Not CT = 99 And Not JLog2select.Text = "none selected" And Not JLog2select.Text = "--------------------" Then
            ' Runs right after a CONFIG.TXT read, when both readselect flags are set. If COMuse is
            ' "-", HSS is 0 and Telemetry_reduced2 is not "SPEKTRUM", it reminds the user to pick
            ' a telemetry system. The CT values excluded on the next line also appear in the HiTec
            ' and SPEKTRUM lists further down, where those values get their pins assigned.
            If COMuse = "-" And HSS = 0 And Not Telemetry_reduced2.Text = "SPEKTRUM" Then
                If Not CT = 115 And Not CT = 125 And Not CT = 45 And Not CT = 55 And Not CT = 85 And Not CT = 114 And Not CT = 124 And Not CT = 44 And Not CT = 54 And Not CT = 84 Then MsgBox("Falls Sie ein Telemetriesystem verwenden, vergessen Sie nicht, es in ""Telemetry/LiveStream"" auszuwählen!" & vbLf & "-----------------------------------------------------------------------" & vbLf & "If you are using a telemetry system, do not forget to select it in ""Telemetry/LiveStream""!")
            End If
            ' Clearing both flags makes the reminder one-shot per read. With readselect1 False
            ' afterwards, the besseranders logic above can react to later manual changes.
            readselect1 = False
            readselect2 = False
        End If

        If Not CT = 99 Then
            ' DB2 controls appear for JT 6, and the K-port controls for JT 5 or 6; for other JT
            ' values this does not hide them.
            If JT = 6 Then DB2.Visible = True : DB2Button.Visible = True : DB2label.Visible = True
            If JT = 5 Or JT = 6 Then Kport.Visible = True : Kbutton.Visible = True : KportLabel.Visible = True
            ' The K-port box is display-only, and its text follows CT: 40..49 gives "KOSMIK",
            ' 50..59 gives "BLC+T", anything else gives "-". For example, CT = 45 shows KOSMIK
            ' with a LawnGreen button, and CT = 60 shows "-" with a grey button. In the
            ' single-line form, Else If nests a second If inside the Else part.
            Kport.Enabled = False
            If CT > 39 And CT < 50 Then Kport.Text = "KOSMIK" Else If CT > 49 And CT < 60 Then Kport.Text = "BLC+T" Else Kport.Text = "-"
            If Not Kport.Text = "-" Then Kbutton.BackColor = Color.LawnGreen Else Kbutton.BackColor = Color.LightGray
        Else
            ' For CT = 99 everything is hidden and DB2.Text is reset to "-". On the next pass with
            ' JT 6, the DB2 tests above therefore take the "-" case and clear both CVS and HV²BEC.
            DB2.Visible = False
            DB2Button.Visible = False
            DB2label.Visible = False
            Kport.Visible = False
            Kbutton.Visible = False
            KportLabel.Visible = False
            DB2.Text = "-"
            Kport.Text = "-"
        End If

        'COM Status 
        If CT = 115 Or CT = 45 Or CT = 55 Or CT = 85 Or CT = 215 Or CT = 205 Or CT = 195 Or CT = 225 Or CT = 235 Or CT = 245 Then
            ' COMused is coloured only for these CT values; for every other CT its colour stays as
            ' it was.
            If Not COMuse = "-" Then COMused.BackColor = Color.LawnGreen Else COMused.BackColor = Color.LightGray
        End If

        'CT-model: JLog2: UD
        If (CT = 225 Or CT = 226 Or CT = 228 Or CT = 235 Or CT = 236 Or CT = 238 Or CT = 245 Or CT = 246 Or CT = 248 Or CT = 116 Or CT = 126 Or CT = 46 Or CT = 56 Or CT = 86 Or CT = 118 Or CT = 48 Or CT = 58 Or CT = 88 Or CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Or CT = 85 Or CT = 215 Or CT = 216 Or CT = 218 Or CT = 205 Or CT = 206 Or CT = 208 Or CT = 195 Or CT = 196 Or CT = 198) And COMuse = "Unidisplay" Then UDwiring.Visible = True Else UDwiring.Visible = False

        'CT-model: JLog2: Sensoren
        If CT = 225 Or CT = 235 Or CT = 245 Or CT = 115 Or CT = 45 Or CT = 55 Or CT = 85 Or CT = 215 Or CT = 205 Or CT = 195 Then Telemetry_reduced3.Text = COMuse

        'TWST-Adapter in "Series 3"
        If Not CT = 99 Then
            ' One of the two adapter pictures is shown for JT 2 and the other for JT 5 or 6. For
            ' other JT values both keep their previous visibility.
            If JT = 5 Or JT = 6 Then PictureBox10.Visible = True : PictureBox3.Visible = False
            If JT = 2 Then PictureBox3.Visible = True : PictureBox10.Visible = False
        Else
            PictureBox3.Visible = False
            PictureBox10.Visible = False
        End If

        'allow mAh prewarn
        If CT = 111 Or CT = 121 Or CT = 41 Or CT = 51 Or CT = 81 Or CT = 211 Or CT = 201 Or CT = 191 Or CT = 221 Or CT = 231 Or CT = 241 Then mAhPreWarnButton.Visible = True Else mAhPreWarnButton.Visible = False

        'Baudrate corrector for SBUS2
        If CT >= 110 And CT < 120 And Not (pCT > 19 And pCT < 40) Then ' SBUS
            ' The SBUS baud-rate corrector is offered for CT 110..119 unless pCT is in 20..39. For
            ' example, CT = 113 with pCT = 10 shows it, while CT = 113 with pCT = 25, or CT = 120,
            ' hides it. Standard2 is hidden in both branches.
            Expert2.Visible = True
            Standard2.Visible = False
            BaudrateCorr.Visible = True
            Label96.Visible = True
        Else
            Expert2.Visible = False
            Standard2.Visible = False
            BaudrateCorr.Visible = False
            Label96.Visible = False
        End If

        ' Handle_ExtTemp1-5() gets called before
        '--------------------------------------
        If tempsensor = "HV²BEC" Then
            ' HV²BEC as temperature sensor clears alarmlin, outalarm and rpmSENSOR. It keeps only
            ' the ExtTemp1 row with both comparison boxes and hides rows 2 to 5 together with
            ' their labels.
            outalarm = 0
            alarmlin = 0
            AlarmLines.Value = alarmlin
            rpmSENSOR.Value = 0
            ExtTemp1.Visible = True
            ET1gt.Visible = True
            ET1lt.Visible = True
            ExtTemp1.Enabled = True
            ET1gt.Enabled = True
            ET1lt.Enabled = True
            ExtTemp2.Visible = False
            ExtTemp3.Visible = False
            ExtTemp4.Visible = False
            ExtTemp5.Visible = False
            ET2gt.Visible = False
            ET2lt.Visible = False
            ET3gt.Visible = False
            ET3lt.Visible = False
            ET4gt.Visible = False
            ET4lt.Visible = False
            ET5gt.Visible = False
            ET5lt.Visible = False
            Label36.Visible = False
            Label37.Visible = False
            Label38.Visible = False
            Label39.Visible = False
            Label42.Visible = False
            Label43.Visible = False
            Label44.Visible = False
            Label45.Visible = False
        End If

        If tempsensor = "HV²BEC" Then
            ' HV²BEC renames the first temperature row; any other sensor restores the "ExtTemp1"
            ' caption.
            Label35.Text = "HV²BECtemp"
        Else
            Label35.Text = "ExtTemp1"
        End If

        ' ext rpm: if necessary set new alarm lines variables
        If Not (capalim > 0 Or voltagelimit0 > 0 Or TPAlimit > 0 Or ubecdipflag > 0 Or (ExtTempSensors.Text = "analog" And Not extt1 = 0) Or (ExtTempSensors.Text = "Voltage" And (Not Voltage0.Value = 0 Or Not Voltage00.Value = 0)) Or (ExtTempSensors.Text = "Volt+digiTmp" And (Not Voltage0.Value = 0 Or Not Voltage00.Value = 0)) Or ((ExtTempSensors.Text = "digital" Or Not ExtTempSensors_reduced.Text = "none") And (Not extt1 = 0 Or Not extt2 = 0 Or Not extt3 = 0 Or Not extt4 = 0 Or Not extt5 = 0)) Or (ExtTempSensors.Text = "Volt+digiTmp" And (Not extt2 = 0 Or Not extt3 = 0 Or Not extt4 = 0 Or Not extt5 = 0))) Then
            ' Resets both alarm values when no alarm source is active: no capacity, voltage or TPA
            ' limit, no ubecdipflag, and no non-zero threshold for the selected sensor mode.
            ' Example: all limits at 0, ExtTempSensors "analog", ExtTempSensors_reduced "none" and
            ' extt1 = 0 resets them; extt1 = 80 keeps the alarm lines.
            outalarm = 0
            alarmlin = 0
            AlarmLines.Value = alarmlin
        End If
        If ExtTempSensors.Text = "BID" Then
            ' A BID chip clears the alarm lines and the rpm sensor and forces tempsensor to "BID",
            ' whatever it held before.
            alarmlin = 0
            outalarm = alarmlin
            rpmSENSOR.Value = 0
            tempsensor = "BID"
        End If
        ' With a Pitot sensor, a configured rpm sensor removes the alarm line entirely.
        If ExtTempSensors.Text = "Pitot" And rpmSENSOR.Value > 0 Then
            alarmlin = 0
            outalarm = alarmlin
        End If
        ' A Pitot sensor without an rpm sensor allows at most one alarm line, so alarmlin = 2 is
        ' cut to 1.
        If ExtTempSensors.Text = "Pitot" And alarmlin > 1 Then
            alarmlin = 1
            outalarm = alarmlin
        End If

        ' PPR takes the rpm setting at this point. The later zeroing of rpmSENSOR, for unlisted CT
        ' values or "Volt+digiTmp", does not reach PPR in this pass.
        PPR = rpmSENSOR.Value

        ' removing block
        '================
        K43text.Text = "Masse / Ground"
        ' Default texts for the extension-port pins. The sections below overwrite them as buses,
        ' sensors and alarm lines are added, so the latest assignment wins.
        COMtext.Text = "ungenutzt / not in use"

        ' For these CT values K41 and K42 start out as unused. For other CT values they keep the
        ' text from the previous pass unless a later section writes them.
        If CT = 221 Or CT = 222 Or CT = 223 Or CT = 226 Or CT = 228 Or CT = 231 Or CT = 232 Or CT = 233 Or CT = 236 Or CT = 238 Or CT = 241 Or CT = 242 Or CT = 243 Or CT = 246 Or CT = 248 Or CT = 111 Or CT = 112 Or CT = 113 Or CT = 116 Or CT = 41 Or CT = 42 Or CT = 43 Or CT = 46 Or CT = 51 Or CT = 81 Or CT = 52 Or CT = 82 Or CT = 53 Or CT = 83 Or CT = 56 Or CT = 86 Or CT = 118 Or CT = 48 Or CT = 58 Or CT = 88 Then
            K42text.Text = "ungenutzt / not in use"
            K41text.Text = "ungenutzt / not in use"
        End If
        If tempsensor = "HV²BEC" Then
            ' HV²BEC replaces the unused defaults with its SMbus data and clock assignment; later
            ' sections may still overwrite these texts.
            K41text.Text = "HV²BEC SMbus==I²C (SDA)"
            K42text.Text = "HV²BEC SMbus==I²C (SCL)"
        End If

        ' For this longer CT list the alarm setting carries over into outalarm. For every other
        ' CT, alarm lines, rpm sensor and rpmSENSEtype are cleared and tempsensor drops to "none",
        ' except for the ten values in the inner test, which keep it for the digital-sensor check
        ' below. For example, CT = 115 ends with tempsensor "none", while CT = 114 keeps
        ' "digital".
        If CT = 221 Or CT = 222 Or CT = 223 Or CT = 226 Or CT = 228 Or CT = 231 Or CT = 232 Or CT = 233 Or CT = 236 Or CT = 238 Or CT = 241 Or CT = 242 Or CT = 243 Or CT = 246 Or CT = 248 Or CT = 211 Or CT = 201 Or CT = 191 Or CT = 212 Or CT = 202 Or CT = 192 Or CT = 213 Or CT = 203 Or CT = 193 Or CT = 216 Or CT = 206 Or CT = 196 Or CT = 218 Or CT = 208 Or CT = 198 Or CT = 111 Or CT = 112 Or CT = 113 Or CT = 116 Or CT = 41 Or CT = 42 Or CT = 43 Or CT = 46 Or CT = 51 Or CT = 81 Or CT = 52 Or CT = 82 Or CT = 53 Or CT = 83 Or CT = 56 Or CT = 86 Or CT = 118 Or CT = 48 Or CT = 58 Or CT = 88 Then
            outalarm = alarmlin
        Else
            alarmlin = 0
            outalarm = 0
            If Not CT = 114 And Not CT = 44 And Not CT = 54 And Not CT = 84 And Not CT = 214 And Not CT = 204 And Not CT = 194 And Not CT = 224 And Not CT = 234 And Not CT = 244 Then tempsensor = "none"
            rpmSENSOR.Value = 0
            rpmSENSEtype = 0
        End If

        'central electronics based systems
        '==================================
        If CT = 114 Or CT = 115 Or CT = 124 Or CT = 125 Or CT = 44 Or CT = 45 Or CT = 54 Or CT = 84 Or CT = 55 Or CT = 85 Or CT = 214 Or CT = 215 Or CT = 204 Or CT = 205 Or CT = 194 Or CT = 195 Or CT = 224 Or CT = 225 Or CT = 234 Or CT = 235 Or CT = 244 Or CT = 245 Then
            ' Each CT in this list gets SDA/SCL texts on K41/K42 from one of the two inner lists,
            ' and TWIbus is set. The adapter, sensor and rpm sections below that test Not TWIbus
            ' then stay inactive.
            TWIbus = True
            If CT = 114 Or CT = 124 Or CT = 44 Or CT = 54 Or CT = 84 Or CT = 214 Or CT = 204 Or CT = 194 Or CT = 224 Or CT = 234 Or CT = 244 Then
                K41text.Text = "HiTec telemetry: JLog as HTS-SS->Rx(SDA)"
                K42text.Text = "HiTec telemetry: JLog as HTS-SS->Rx(SCL)"
                ' HiTec telemetry resets the HoTT selector to "-" and disables it.
                telemetryHoTT.Text = "-" : telemetryHoTT.Enabled = False
            End If
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Or CT = 85 Or CT = 215 Or CT = 205 Or CT = 195 Or CT = 225 Or CT = 235 Or CT = 245 Then
                K41text.Text = "SPEKTRUM telemetry: ->TM1000(SDA)"
                K42text.Text = "SPEKTRUM telemetry: ->TM1000(SCL)"
                ' CT = 125 also blanks and locks Telemetry_reduced2. CT = 85 is not in the TM1000
                ' list on the next line, so SubDevices keeps its text for that value.
                If CT = 125 Then Telemetry_reduced2.Text = "-" : Telemetry_reduced2.Enabled = False
                If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Or CT = 215 Or CT = 205 Or CT = 195 Or CT = 225 Or CT = 235 Or CT = 245 Then SubDevices.Text = "TM1000"
            End If
        Else
            ' TWIbus is recomputed here on each pass, before the external CVS/HV²BEC tests below
            ' may set it again.
            TWIbus = False
        End If
        ' external CVS4/8 via SUB-D Cavity
        If platinum = False Then
            ' For JT 2 or 5, an external CVS16, HV²BEC or combined module takes K41/K42 as SDA/SCL
            ' and sets TWIbus. This overrides earlier pin texts and blocks the sensor and rpm
            ' sections below.
            If (JT = 2 Or JT = 5) And ExtTempSensors2.Text = "CVS16" Then K41text.Text = "CVS16 (SDA)" : K42text.Text = "CVS16 (SCL)" : TWIbus = True
            If (JT = 2 Or JT = 5) And ExtTempSensors2.Text = "HV²BEC" Then K41text.Text = "HV²BEC (SDA)" : K42text.Text = "HV²BEC (SCL)" : TWIbus = True
            If (JT = 2 Or JT = 5) And ExtTempSensors2.Text = "CVS+HV²BEC" Then K41text.Text = "CVS16+HV²BEC (SDA)" : K42text.Text = "CVS16+HV²BEC (SCL)" : TWIbus = True
        Else
            If (JT = 2 Or JT = 5) And ExtTempSensors22.Text = "CVS16" Then K41text.Text = "CVS16 (SDA)" : K42text.Text = "CVS16 (SCL)" : TWIbus = True
            If (JT = 2 Or JT = 5) And ExtTempSensors22.Text = "HV²BEC" Then K41text.Text = "HV²BEC (SDA)" : K42text.Text = "HV²BEC (SCL)" : TWIbus = True
            If (JT = 2 Or JT = 5) And ExtTempSensors22.Text = "CVS+HV²BEC" Then K41text.Text = "CVS16+HV²BEC (SDA)" : K42text.Text = "CVS16+HV²BEC (SCL)" : TWIbus = True
        End If

        ' For these CT values the COM pin carries digital temperature sensors. Any other
        ' temperature selection is dropped to "none", so the later sections treat these values as
        ' having no sensor.
        If CT = 114 Or CT = 44 Or CT = 54 Or CT = 84 Or CT = 214 Or CT = 204 Or CT = 194 Or CT = 224 Or CT = 234 Or CT = 244 Then
            If tempsensor = "digital" Then
                COMtext.Text = "digital temperature sensors"
            Else
                tempsensor = "none"
            End If
        End If

        ' For CT 124 and 125 COMtext is set here, but the COM-port Select further down replaces it
        ' when COMuse matches one of its cases.
        If CT = 124 Or CT = 125 Then COMtext.Text = "K2-4: Castle Creations ESC throttle out, K2-3: Rx throttle in"

        ' CT 121 to 123 and 126 put the Castle throttle output and receiver throttle input on
        ' K41/K42.
        If CT = 121 Or CT = 122 Or CT = 123 Or CT = 126 Then
            K41text.Text = "Castle Creations ESC throttle out"
            K42text.Text = "Rx throttle in"
        End If

        'connect 1-wire telemetry
        '========================
        If Not CT = 224 And Not CT = 225 And Not CT = 234 And Not CT = 235 And Not CT = 244 And Not CT = 245 And Not CT = 114 And Not CT = 124 And Not CT = 115 And Not CT = 125 And Not CT = 44 And Not CT = 45 And Not CT = 54 And Not CT = 84 And Not CT = 55 And Not CT = 85 And Not CT = 214 And Not CT = 215 And Not CT = 204 And Not CT = 205 And Not CT = 194 And Not CT = 195 Then
            ' Outside the central-electronics values, any COMuse other than "none" labels the COM
            ' pin as 1-wire telemetry; for example, COMuse "MPX" gives "telemetry 1-wire MPX". The
            ' COM-port Select below replaces this text when COMuse matches one of its cases and
            ' its entry condition holds.
            If Not COMuse = "none" Then COMtext.Text = "telemetry 1-wire " & COMuse
        End If

        ' add sensor bus
        '===============
        'plus tempsensor & 1 type sensor &
        If (CT = 221 Or CT = 222 Or CT = 223 Or CT = 226 Or CT = 228 Or CT = 231 Or CT = 232 Or CT = 233 Or CT = 236 Or CT = 238 Or CT = 241 Or CT = 242 Or CT = 243 Or CT = 246 Or CT = 248 Or CT = 211 Or CT = 201 Or CT = 191 Or CT = 212 Or CT = 202 Or CT = 192 Or CT = 213 Or CT = 203 Or CT = 193 Or CT = 216 Or CT = 206 Or CT = 196 Or CT = 218 Or CT = 208 Or CT = 198 Or CT = 111 Or CT = 112 Or CT = 113 Or CT = 116 Or CT = 41 Or CT = 42 Or CT = 43 Or CT = 46 Or CT = 51 Or CT = 81 Or CT = 52 Or CT = 82 Or CT = 53 Or CT = 83 Or CT = 56 Or CT = 86 Or CT = 118 Or CT = 48 Or CT = 58 Or CT = 88) And (Not tempsensor = "none" And Not rpmSENSOR.Value = 0) And Not TWIbus Then

            ' A listed CT with both a sensor and an rpm sensor and no TWI bus uses K41 and K42 for
            ' the two sensors. outalarm is therefore forced to 0, rpmSENSEtype becomes 2 and the
            ' adapter hint is shown.
            outalarm = 0

            rpmSENSEtype = 2
            AdapterNeeded.BackColor = Color.Orange
            AdapterNeeded.Enabled = True
            AdapterNeeded.Visible = True
            PictureBox4.Enabled = True
            Label85.Visible = True

            ' K41 carries the sensor and K42 the rpm sensor, except for "Voltage", where the
            ' divider goes on K42 and the rpm sensor moves to K41. For example, "analog" gives K41
            ' analog and K42 RPM, while "Voltage" gives K42 voltage and K41 RPM.
            If tempsensor = "analog" Then
                K41text.Text = "analog temperature sensor"
            ElseIf tempsensor = "Voltage" Or tempsensor = "Volt+digiTmp" Then
                K42text.Text = "Spannungssensor über 1:5 Teiler / voltage sensor via 1:5 divider"
            ElseIf tempsensor = "Pitot" Then
                ' Leaves pitotmsg True whatever it was before.
                If Not pitotmsg = True Then pitotmsg = True
                K41text.Text = "speed sensor: SM Prandtl Probe #2560"
            ElseIf tempsensor = "BID" Then
                K41text.Text = "BID chip (SDA)"
            ElseIf Not tempsensor = "HV²BEC" Then
                K41text.Text = "digital temperature sensor(s)"
            End If

            If Not tempsensor = "Voltage" Then K42text.Text = "RPM sensor" Else K41text.Text = "RPM sensor"
        Else
            ' Without this combination the adapter hints are hidden, except in the two voltage
            ' modes, where they are left as they were.
            If Not ExtTempSensors.Text = "Voltage" And Not ExtTempSensors.Text = "Volt+digiTmp" Then
                AdapterNeeded.Visible = False
                PictureBox4.Visible = False
                Label85.Visible = False
                VoltageBox.Visible = False
            End If
        End If
        If (CT = 221 Or CT = 222 Or CT = 223 Or CT = 226 Or CT = 228 Or CT = 231 Or CT = 232 Or CT = 233 Or CT = 236 Or CT = 238 Or CT = 241 Or CT = 242 Or CT = 243 Or CT = 246 Or CT = 248 Or CT = 211 Or CT = 201 Or CT = 191 Or CT = 212 Or CT = 202 Or CT = 192 Or CT = 213 Or CT = 203 Or CT = 193 Or CT = 216 Or CT = 206 Or CT = 196 Or CT = 218 Or CT = 208 Or CT = 198 Or CT = 111 Or CT = 112 Or CT = 113 Or CT = 116 Or CT = 41 Or CT = 42 Or CT = 43 Or CT = 46 Or CT = 51 Or CT = 81 Or CT = 52 Or CT = 82 Or CT = 53 Or CT = 83 Or CT = 56 Or CT = 86 Or CT = 118 Or CT = 48 Or CT = 58 Or CT = 88) And ((tempsensor = "Volt+digiTmp" And rpmSENSOR.Value = 0) And Not TWIbus) Then
            ' On a listed CT, "Volt+digiTmp" without an rpm sensor puts the digital sensors on K41
            ' and shows the adapter hint.
            K41text.Text = "digital temperature sensor(s)"
            AdapterNeeded.BackColor = Color.Orange
            AdapterNeeded.Enabled = True
            AdapterNeeded.Visible = True
            PictureBox4.Enabled = True
            Label85.Visible = True
        ElseIf (tempsensor = "none") And rpmSENSOR.Value = 0 And Not TWIbus Then
            ' With neither sensor nor rpm sensor and no TWI bus, the adapter hints and VoltageBox
            ' are hidden, whatever the voltage-mode rule above left.
            AdapterNeeded.Visible = False
            PictureBox4.Visible = False
            Label85.Visible = False
            VoltageBox.Visible = False
        End If

        If (CT = 221 Or CT = 222 Or CT = 223 Or CT = 226 Or CT = 228 Or CT = 231 Or CT = 232 Or CT = 233 Or CT = 236 Or CT = 238 Or CT = 241 Or CT = 242 Or CT = 243 Or CT = 246 Or CT = 248 Or CT = 211 Or CT = 201 Or CT = 191 Or CT = 212 Or CT = 202 Or CT = 192 Or CT = 213 Or CT = 203 Or CT = 193 Or CT = 216 Or CT = 206 Or CT = 196 Or CT = 218 Or CT = 208 Or CT = 198 Or CT = 111 Or CT = 112 Or CT = 113 Or CT = 116 Or CT = 41 Or CT = 42 Or CT = 43 Or CT = 46 Or CT = 51 Or CT = 81 Or CT = 52 Or CT = 82 Or CT = 53 Or CT = 83 Or CT = 56 Or CT = 86 Or CT = 118 Or CT = 48 Or CT = 58 Or CT = 88) And (alarmlin > 1 And Not TWIbus) Then
            ' On a listed CT without a TWI bus, more than one alarm line also shows the adapter
            ' hint.
            AdapterNeeded.BackColor = Color.Orange
            AdapterNeeded.Enabled = True
            AdapterNeeded.Visible = True
            PictureBox4.Enabled = True
            Label85.Visible = True
        End If

        ' add rpm sensor in "Series 1"
        '=============================
        If Not tempsensor = "none" And Not tempsensor = "HV²BEC" And rpmSENSOR.Value = 0 And Not TWIbus Then
            ' A sensor without an rpm sensor puts the sensor on K41, and K42 becomes either the
            ' sensor supply (outalarm 0) or a general alarm line. A non-zero outalarm is raised to
            ' 3, which the alarm section below maps to alarmlin 1 with the alarm text on K42. This
            ' block is not limited to a CT list.
            rpmSENSEtype = 0
            If outalarm = 0 Then K42text.Text = "Sensor-Spgs.versorgung / sensor's voltage supply"
            If outalarm > 0 Then
                AdapterNeeded.BackColor = Color.Orange
                AdapterNeeded.Enabled = True
                AdapterNeeded.Visible = True
                PictureBox4.Enabled = True
                Label85.Visible = True
                outalarm = 3
                K42text.Text = "general alarm line" & vbLf & "ALARM: all" & linetype
            Else
                If Not ExtTempSensors.Text = "Voltage" And Not ExtTempSensors.Text = "Volt+digiTmp" Then
                    AdapterNeeded.Visible = False
                    PictureBox4.Visible = False
                    Label85.Visible = False
                    VoltageBox.Visible = False
                End If
            End If

            ' Same sensor-to-pin texts as in the combined block; here "Voltage" writes K42 and
            ' replaces the supply or alarm text set just above.
            If tempsensor = "analog" Then
                K41text.Text = "analog temperature sensor"
            ElseIf tempsensor = "Voltage" Or tempsensor = "Volt+digiTmp" Then
                K42text.Text = "Spannungssensor über 1:5 Teiler / voltage sensor via 1:5 divider"
            ElseIf tempsensor = "Pitot" Then
                If Not pitotmsg = True Then pitotmsg = True
                K41text.Text = "speed sensor: SM Prandtl Probe #2560"
            ElseIf tempsensor = "BID" Then
                K41text.Text = "BID chip (SDA)"
            ElseIf Not tempsensor = "Voltage" And Not tempsensor = "HV²BEC" Then
                K41text.Text = "digital temperature sensor(s)"
            End If
        End If
        ' An rpm sensor alone sets rpmSENSEtype 1 and uses K41 as the rpm input. K42 becomes the
        ' supply or, with an alarm, the general alarm line, as in the block above.
        If tempsensor = "none" And Not rpmSENSOR.Value = 0 And Not TWIbus Then
            rpmSENSEtype = 1
            If outalarm = 0 Then K42text.Text = "Sensor-Spgs.versorgung / sensor's voltage supply"
            If outalarm > 0 Then
                AdapterNeeded.BackColor = Color.Orange
                AdapterNeeded.Enabled = True
                AdapterNeeded.Visible = True
                PictureBox4.Enabled = True
                Label85.Visible = True
                outalarm = 3
                K42text.Text = "general alarm line" & vbLf & "ALARM: all" & linetype
            Else
                If Not ExtTempSensors.Text = "Voltage" And Not ExtTempSensors.Text = "Volt+digiTmp" Then
                    AdapterNeeded.Visible = False
                    PictureBox4.Visible = False
                    Label85.Visible = False
                    VoltageBox.Visible = False
                End If
            End If
            K41text.Text = "RPM sensor"
        End If

        ' add C200 / BID / HV²BEC
        '========================
        If ExtTempSensors.Text = "C200" Then
            ' A C200 selection overrides both pin texts regardless of CT or of earlier sections.
            K42text.Text = "HiTec C200 Hall Current Sensor / voltage supply"
            K41text.Text = "HiTec C200 Hall Current Sensor / data"
        End If
        ' For a BID chip on a listed CT, K42 becomes its clock line and SubDevices shows BID.
        ' TWIbus is set here, after the sensor sections above have already run.
        If (CT = 221 Or CT = 222 Or CT = 223 Or CT = 226 Or CT = 228 Or CT = 231 Or CT = 232 Or CT = 233 Or CT = 236 Or CT = 238 Or CT = 241 Or CT = 242 Or CT = 243 Or CT = 246 Or CT = 248 Or CT = 211 Or CT = 201 Or CT = 191 Or CT = 212 Or CT = 202 Or CT = 192 Or CT = 213 Or CT = 203 Or CT = 193 Or CT = 216 Or CT = 206 Or CT = 196 Or CT = 218 Or CT = 208 Or CT = 198 Or CT = 111 Or CT = 112 Or CT = 113 Or CT = 116 Or CT = 41 Or CT = 42 Or CT = 43 Or CT = 46 Or CT = 51 Or CT = 81 Or CT = 52 Or CT = 82 Or CT = 53 Or CT = 83 Or CT = 56 Or CT = 86 Or CT = 118 Or CT = 48 Or CT = 58 Or CT = 88) And tempsensor = "BID" Then K42text.Text = "BID chip (SCL)" : TWIbus = True : SubDevices.Text = "BID" : subdevused.BackColor = Color.LawnGreen
        If tempsensor = "HV²BEC" Then SubDevices.Text = "HV²BEC" : subdevused.BackColor = Color.LawnGreen

        ' send BID,HV²BEC,C200 to IF
        '==========================
        If pCT = 63 Or pCT = 68 Or CT = 193 Or CT = 198 Or CT = 223 Or CT = 228 Then
            ' These pCT/CT values need the JSend interface, and IFmsgSent2 shows that hint once.
            ' The same flag guards the BID messages and is reset only on a pass that hits neither
            ' case, so a direct switch between the two cases shows no new message.
            If IFmsgSent2 = False Then
                MsgBox("Sie benötigen das Interface JSend." & vbLf & "-----------------------------------------" & vbLf & "You need the interface JSend.")
                IFmsgSent2 = True
            End If
        Else
            ' CT above 89 with a BID chip shows two messages: no connector exists for the chip,
            ' and BID is not available in "Series 4".
            If CT > 89 And tempsensor = "BID" Then
                If IFmsgSent2 = False Then
                    MsgBox("Es gibt keinen vorbereiteten Anschluss (Buchse) für den BID Chip!" & vbLf & "-----------------------------------------" & vbLf & "There is no prepared connector (female) for the BID chip!")
                    MsgBox("Der BID Chip ist noch nicht wieder implementiert in ""Series 4""." & vbLf & "-----------------------------------------" & vbLf & "The BID chip is not yet again implemented in ""Series 4"".")
                    IFmsgSent2 = True
                End If
            Else
                ' Re-arms the messages so the next qualifying pass shows them again.
                IFmsgSent2 = False
            End If
        End If

        ' add Pitot to IF
        '============================
        If (CT = 221 Or CT = 222 Or CT = 223 Or CT = 226 Or CT = 228 Or CT = 231 Or CT = 232 Or CT = 233 Or CT = 236 Or CT = 238 Or CT = 241 Or CT = 242 Or CT = 243 Or CT = 246 Or CT = 248 Or CT = 211 Or CT = 201 Or CT = 191 Or CT = 212 Or CT = 202 Or CT = 192 Or CT = 213 Or CT = 203 Or CT = 193 Or CT = 216 Or CT = 206 Or CT = 196 Or CT = 218 Or CT = 208 Or CT = 198 Or CT = 111 Or CT = 112 Or CT = 113 Or CT = 116 Or CT = 41 Or CT = 42 Or CT = 43 Or CT = 46 Or CT = 51 Or CT = 81 Or CT = 52 Or CT = 82 Or CT = 53 Or CT = 83 Or CT = 56 Or CT = 86 Or CT = 118 Or CT = 48 Or CT = 58 Or CT = 88) And tempsensor = "Pitot" Then
            ' IFmsgSent3 is True while a Pitot sensor is active on a listed CT and False
            ' otherwise.
            If IFmsgSent3 = False Then IFmsgSent3 = True
        Else
            IFmsgSent3 = False
        End If

        'important COM-port variables are changed
        '=========================================
        If Not COMuse = lastCOM Then
            ' A change of COMuse since the previous pass re-arms the messages tracked by IFmsgSent
            ' and IFmsgSentsbusFc. lastCOM is updated after the comparison, so the next pass
            ' compares against this one.
            IFmsgSent = False
            IFmsgSentsbusFc = False
        End If
        lastCOM = COMuse

        'Handle_Alarm1
        '==============
        If outalarm < 3 Then alarmlin = outalarm Else alarmlin = 1
        ' A voltage sensor allows one alarm line, so any non-zero outalarm becomes 1. Example: the
        ' sensor block set outalarm 3 and the statement above made alarmlin 1; here outalarm
        ' becomes 1, so K41 gets the general alarm text and K42 keeps the divider text.
        If tempsensor = "Voltage" Then
            If outalarm > 0 Then
                outalarm = 1
                alarmlin = 1
            End If
        End If
        If tempsensor = "Volt+digiTmp" Then
            ' "Volt+digiTmp" allows no alarm line and no rpm sensor, so all three values are
            ' cleared after the pin texts above were chosen.
            outalarm = 0
            alarmlin = 0
            rpmSENSOR.Value = 0
        End If


        ' AlarmLines shows the final alarmlin. outalarm picks the alarm pin texts: 1 puts the
        ' general alarm on K41, 2 puts the main alarm on K41 and the capacity alarm on K42, and 3
        ' puts the general alarm on K42. linetype is appended to each alarm text.
        AlarmLines.Value = alarmlin
        If outalarm = 1 Then K41text.Text = "general alarm line" & vbLf & "ALARM: all" & linetype
        If outalarm = 2 Then K41text.Text = "general alarm line" & vbLf & "ALARM: main" & linetype : K42text.Text = "2nd alarm line" & vbLf & "ALARM: capa (switched)"
        If outalarm = 3 Then K42text.Text = "general alarm line" & vbLf & "ALARM: all" & linetype

        'Handle_Sensoren1
        '================
        ' Handle_sbusregister
        SBUSregister.Visible = False
        ' The SBUS register and JETI EX controls start hidden on each pass; the COM-port section
        ' below shows them again only for matching CT and COMuse.
        LCV4ubec.Visible = False
        LabelSBUSregister.Visible = False
        ' Handle_JetiEXConf
        JETIEXconf.Visible = False
        Labeljetiexconf.Visible = False
        JETIexTextBox.Visible = False


        ' Handle_Sensoren3
        '=================
        If (Not CT = 114 And Not CT = 44 And Not CT = 54 And Not CT = 84 And Not CT = 214 And Not CT = 204 And Not CT = 194) Or ((CT = 114 Or CT = 44 Or CT = 54 Or CT = 84 Or CT = 214 Or CT = 204 Or CT = 194 Or CT = 224 Or CT = 234 Or CT = 244) And tempsensor = "none") Then
            ' The COM-port texts are skipped for CT 114, 44, 54, 84, 214, 204 and 194 while a
            ' temperature sensor is set, so COMtext keeps "digital temperature sensors". The
            ' second clause lets these values in only when tempsensor is "none"; 224, 234 and 244
            ' already pass the first clause. A COMuse value without a matching Case leaves COMtext
            ' as set earlier.
            Select Case COMuse
                Case "-" : COMtext.Text = "ungenutzt / not in use"
                Case "OF livestream" : COMtext.Text = "OpenFormat live stream at " & FTDIbaudrate.Text & " baud"
                Case "JETI v1" : COMtext.Text = "JETI v1 telemetry or box directly connected"
                Case "JETI EX" : COMtext.Text = "JETI EX telemetry or box directly connected"
                    ' JETI EX configuration is shown only for these CT values. JeConf "0" to "3"
                    ' selects the value list, which also depends on CVSena and HVBECena as
                    ' recomputed above; any other JeConf leaves the text box content unchanged.
                    If CT = 111 Or CT = 121 Or CT = 41 Or CT = 51 Or CT = 81 Or CT = 211 Or CT = 201 Or CT = 191 Or CT = 221 Or CT = 231 Or CT = 241 Then
                        JETIEXconf.Visible = True
                        JETIEXconf.Text = JeConf
                        Labeljetiexconf.Visible = True
                        JETIexTextBox.Visible = True
                        Select Case JeConf
                            Case "0"
                                ' Conf 0 without CVS or HV²BEC fills values 10 to 15 adaptively,
                                ' with two external temperatures, external rpm, speed, maximum
                                ' speed and motor rpm.
                                If CVSena = False And HVBECena = False Then JETIexTextBox.Text = "                    [equipment id A]" & vbLf & "Base" & vbLf & "---------" & vbLf & "1 U battery nn.n V (main battery voltage)" & vbLf & "2 I motor   nnn.n A (motor current)" & vbLf & "3 RPMuni    nnnn rpm (rotor speed)" & vbLf & "4 mAh       nnnnn mAh (used capacity)" & vbLf & "5 Ubec      n.n V (BEC output voltage)" & vbLf & "6 Ibec      nn.n A (BEC output current)" & vbLf & "7 throttle  nnn % (0..100)" & vbLf & "8 PWM       nnn % (0..100)" & vbLf & "9 temp FET  nnn °C (temp power FETs)" & vbLf & vbLf & "+" & vbLf & vbLf & "Conf 0 (JLog-own sensors + RPMmot)" & vbLf & "-------------------------------------------------------------" & vbLf & "ADAPTIVE ASSIGNMENT" & vbLf & vbLf & "10 extTemp1 [-]nn.n °C (t-sensor 1/3)" & vbLf & "11 extTemp2 [-]nn.n °C (t-sensor 2/3)" & vbLf & "12 extRPM   nnnnn rpm" & vbLf & "13 Speed    nnn km/h (Pitot SM#2560)" & vbLf & "14 MaxSpd   nnn km/h (max speed)" & vbLf & "15 RPMmot   nnnnn rpm (motor rpm)"
                                ' With CVS only, values 10 and 12 show cell data or the voltage
                                ' pins, and value 11 shows the first external temperature.
                                If CVSena = True And HVBECena = False Then JETIexTextBox.Text = "                    [equipment id A]" & vbLf & "Base" & vbLf & "---------" & vbLf & "1 U battery nn.n V (main battery voltage)" & vbLf & "2 I motor   nnn.n A (motor current)" & vbLf & "3 RPMuni    nnnn rpm (rotor speed)" & vbLf & "4 mAh       nnnnn mAh (used capacity)" & vbLf & "5 Ubec      n.n V (BEC output voltage)" & vbLf & "6 Ibec      nn.n A (BEC output current)" & vbLf & "7 throttle  nnn % (0..100)" & vbLf & "8 PWM       nnn % (0..100)" & vbLf & "9 temp FET  nnn °C (temp power FETs)" & vbLf & vbLf & "+" & vbLf & vbLf & "Conf 0 (JLog-own sensors + RPMmot)" & vbLf & "-------------------------------------------------------------" & vbLf & "DOUBLE ADAPTIVE ASSIGNMENT" & vbLf & vbLf & "10 LCV      n.nnn V if pack recognized" & vbLf & " *  VoltPin1 nn.nn V if no pack" & vbLf & "11 extTemp1 [-]nn.n °C (t-sensor 1/3)" & vbLf & "12 LCN      nn if pack recognized" & vbLf & " *  VoltPin2 nn V if no pack" & vbLf & "13 Speed    nnn km/h (Pitot SM#2560)" & vbLf & "14 MaxSpd   nnn km/h (max speed)" & vbLf & "15 RPMmot   nnnnn rpm (motor rpm)"
                                ' With HV²BEC only, value 11 becomes the HV²BEC temperature; the
                                ' other values match the plain Conf 0 list.
                                If CVSena = False And HVBECena = True Then JETIexTextBox.Text = "                    [equipment id A]" & vbLf & "Base" & vbLf & "---------" & vbLf & "1 U battery nn.n V (main battery voltage)" & vbLf & "2 I motor   nnn.n A (motor current)" & vbLf & "3 RPMuni    nnnn rpm (rotor speed)" & vbLf & "4 mAh       nnnnn mAh (used capacity)" & vbLf & "5 Ubec      n.n V (BEC output voltage)" & vbLf & "6 Ibec      nn.n A (BEC output current)" & vbLf & "7 throttle  nnn % (0..100)" & vbLf & "8 PWM       nnn % (0..100)" & vbLf & "9 temp FET  nnn °C (temp power FETs)" & vbLf & vbLf & "+" & vbLf & vbLf & "Conf 0 (JLog-own sensors + RPMmot)" & vbLf & "-------------------------------------------------------------" & vbLf & "ADAPTIVE ASSIGNMENT" & vbLf & vbLf & "10 extTemp1 [-]nn.n °C (t-sensor 1/3)" & vbLf & "11 hvbecTemp nnn °C" & vbLf & "12 extRPM   nnnnn rpm" & vbLf & "13 Speed    nnn km/h (Pitot SM#2560)" & vbLf & "14 MaxSpd   nnn km/h (max speed)" & vbLf & "15 RPMmot   nnnnn rpm (motor rpm)"
                                ' With both CVS and HV²BEC, value 15 depends on the sensors. It is
                                ' RPMmot when there is no temperature sensor (or Pitot) and
                                ' rpmSENSOR is 0, extRPM when an rpm sensor is set, and
                                ' extTemp1 when a temperature sensor is in use.
                                If CVSena = True And HVBECena = True Then
                                    If tempsensor = "none" Or tempsensor = "Pitot" Then
                                        If rpmSENSOR.Value = 0 Then
                                            JETIexTextBox.Text = "                    [equipment id A]" & vbLf & "Base" & vbLf & "---------" & vbLf & "1 U battery nn.n V (main battery voltage)" & vbLf & "2 I motor   nnn.n A (motor current)" & vbLf & "3 RPMuni    nnnn rpm (rotor speed)" & vbLf & "4 mAh       nnnnn mAh (used capacity)" & vbLf & "5 Ubec      n.n V (BEC output voltage)" & vbLf & "6 Ibec      nn.n A (BEC output current)" & vbLf & "7 throttle  nnn % (0..100)" & vbLf & "8 PWM       nnn % (0..100)" & vbLf & "9 temp FET  nnn °C (temp power FETs)" & vbLf & vbLf & "+" & vbLf & vbLf & "Conf 0 (JLog-own sensors + RPMmot)" & vbLf & "-------------------------------------------------------------" & vbLf & "DOUBLE ADAPTIVE ASSIGNMENT" & vbLf & vbLf & "10 LCV      n.nnn V if pack recognized" & vbLf & " *  VoltPin1 nn.nn V if no pack" & vbLf & "11 hvbecTemp nnn °C" & vbLf & "12 LCN      nn if pack recognized" & vbLf & " *  VoltPin2 nn V if no pack" & vbLf & "13 Speed    nnn km/h (Pitot SM#2560)" & vbLf & "14 MaxSpd   nnn km/h (max speed)" & vbLf & "15 RPMmot   nnnnn rpm (motor rpm)"
                                        Else
                                            JETIexTextBox.Text = "                    [equipment id A]" & vbLf & "Base" & vbLf & "---------" & vbLf & "1 U battery nn.n V (main battery voltage)" & vbLf & "2 I motor   nnn.n A (motor current)" & vbLf & "3 RPMuni    nnnn rpm (rotor speed)" & vbLf & "4 mAh       nnnnn mAh (used capacity)" & vbLf & "5 Ubec      n.n V (BEC output voltage)" & vbLf & "6 Ibec      nn.n A (BEC output current)" & vbLf & "7 throttle  nnn % (0..100)" & vbLf & "8 PWM       nnn % (0..100)" & vbLf & "9 temp FET  nnn °C (temp power FETs)" & vbLf & vbLf & "+" & vbLf & vbLf & "Conf 0 (JLog-own sensors)" & vbLf & "-------------------------------------------------------------" & vbLf & "DOUBLE ADAPTIVE ASSIGNMENT" & vbLf & vbLf & "10 LCV      n.nnn V if pack recognized" & vbLf & " *  VoltPin1 nn.nn V if no pack" & vbLf & "11 hvbecTemp nnn °C" & vbLf & "12 LCN      nn if pack recognized" & vbLf & " *  VoltPin2 nn V if no pack" & vbLf & "13 Speed    nnn km/h (Pitot SM#2560)" & vbLf & "14 MaxSpd   nnn km/h (max speed)" & vbLf & "15 extRPM   nnnnn rpm"
                                        End If
                                    Else
                                        JETIexTextBox.Text = "                    [equipment id A]" & vbLf & "Base" & vbLf & "---------" & vbLf & "1 U battery nn.n V (main battery voltage)" & vbLf & "2 I motor   nnn.n A (motor current)" & vbLf & "3 RPMuni    nnnn rpm (rotor speed)" & vbLf & "4 mAh       nnnnn mAh (used capacity)" & vbLf & "5 Ubec      n.n V (BEC output voltage)" & vbLf & "6 Ibec      nn.n A (BEC output current)" & vbLf & "7 throttle  nnn % (0..100)" & vbLf & "8 PWM       nnn % (0..100)" & vbLf & "9 temp FET  nnn °C (temp power FETs)" & vbLf & vbLf & "+" & vbLf & vbLf & "Conf 0 (JLog-own sensors)" & vbLf & "-------------------------------------------------------------" & vbLf & "DOUBLE ADAPTIVE ASSIGNMENT" & vbLf & vbLf & "10 LCV      n.nnn V if pack recognized" & vbLf & " *  VoltPin1 nn.nn V if no pack" & vbLf & "11 hvbecTemp nnn °C" & vbLf & "12 LCN      nn if pack recognized" & vbLf & " *  VoltPin2 nn V if no pack" & vbLf & "13 Speed    nnn km/h (Pitot SM#2560)" & vbLf & "14 MaxSpd   nnn km/h (max speed)" & vbLf & "15 extTemp1 [-]nn.n °C (t-sensor 1/3)"
                                    End If
                                End If
                            Case "1"
                                ' The Conf 1 and Conf 2 lists are fixed and do not depend on the
                                ' CVS or HV²BEC flags.
                                JETIexTextBox.Text = "                    [equipment id A]" & vbLf & "Base" & vbLf & "---------" & vbLf & "1 U battery nn.n V (main battery voltage)" & vbLf & "2 I motor   nnn.n A (motor current)" & vbLf & "3 RPMuni    nnnn rpm (rotor speed)" & vbLf & "4 mAh       nnnnn mAh (used capacity)" & vbLf & "5 Ubec      n.n V (BEC output voltage)" & vbLf & "6 Ibec      nn.n A (BEC output current)" & vbLf & "7 throttle  nnn % (0..100)" & vbLf & "8 PWM       nnn % (0..100)" & vbLf & "9 temp FET  nnn °C (temp power FETs)" & vbLf & vbLf & "+" & vbLf & vbLf & "Conf 1 (RPMmot + min/Max)" & vbLf & "----------------------------------------------" & vbLf & "FIX ASSIGNMENT" & vbLf & vbLf & "10 RPMmot   nnnnn rpm (motor rpm)" & vbLf & "11 Ubat Min nn.n V (min main voltage)" & vbLf & "12 Ubec Min n.n V (min BEC voltage)" & vbLf & "13 Imot Max nnn.n A (max motor current)" & vbLf & "14 Ibec Max nn.n A (max BEC current)" & vbLf & "15 PowerMax nnnnn W (max motor power)"
                            Case "2"
                                JETIexTextBox.Text = "                    [equipment id A]" & vbLf & "Base" & vbLf & "---------" & vbLf & "1 U battery nn.n V (main battery voltage)" & vbLf & "2 I motor   nnn.n A (motor current)" & vbLf & "3 RPMuni    nnnn rpm (rotor speed)" & vbLf & "4 mAh       nnnnn mAh (used capacity)" & vbLf & "5 Ubec      n.n V (BEC output voltage)" & vbLf & "6 Ibec      nn.n A (BEC output current)" & vbLf & "7 throttle  nnn % (0..100)" & vbLf & "8 PWM       nnn % (0..100)" & vbLf & "9 temp FET  nnn °C (temp power FETs)" & vbLf & vbLf & "+" & vbLf & vbLf & "Conf 2 (JLog-own sensors)" & vbLf & "------------------------------------------------------------" & vbLf & "FIX ASSIGNMENT" & vbLf & vbLf & "10 LCV      n.nnn V if pack on CVS" & vbLf & "11 hvbecTemp nnn °C" & vbLf & "12 LCN      nn if pack on CVS" & vbLf & "13 extTemp1 [-]nn.n °C (t-sensor 1/3)" & vbLf & "14 extTemp2 [-]nn.n °C (t-sensor 2/3)" & vbLf & "15 extRPM   nnnnn rpm"
                            Case "3"
                                ' Conf 3 reports as equipment id B with only three extra values,
                                ' and each of the four flag combinations picks which three.
                                If CVSena = False And HVBECena = False Then JETIexTextBox.Text = "                    [equipment id B]" & vbLf & "Base" & vbLf & "---------" & vbLf & "1 U battery nn.n V (main battery voltage)" & vbLf & "2 I motor   nnn.n A (motor current)" & vbLf & "3 RPMuni    nnnn rpm (rotor speed)" & vbLf & "4 mAh       nnnnn mAh (used capacity)" & vbLf & "5 Ubec      n.n V (BEC output voltage)" & vbLf & "6 Ibec      nn.n A (BEC output current)" & vbLf & "7 throttle  nnn % (0..100)" & vbLf & "8 PWM       nnn % (0..100)" & vbLf & "9 temp FET  nnn °C (temp power FETs)" & vbLf & vbLf & "Reduced number of data packets to avoid possible timeouts if together with more than 2..3 sensors behind an Expander E4 EX." & vbLf & "------------------------------------------------------------" & vbLf & "ADAPTIVE ASSIGNMENT" & vbLf & vbLf & "10 extTemp1 [-]nn.n °C (t-sensor 1/3)" & vbLf & "11 RPMmot   nnnnn rpm (motor rpm)" & vbLf & "12 extRPM   nnnnn rpm"
                                If CVSena = False And HVBECena = True Then JETIexTextBox.Text = "                    [equipment id B]" & vbLf & "Base" & vbLf & "---------" & vbLf & "1 U battery nn.n V (main battery voltage)" & vbLf & "2 I motor   nnn.n A (motor current)" & vbLf & "3 RPMuni    nnnn rpm (rotor speed)" & vbLf & "4 mAh       nnnnn mAh (used capacity)" & vbLf & "5 Ubec      n.n V (BEC output voltage)" & vbLf & "6 Ibec      nn.n A (BEC output current)" & vbLf & "7 throttle  nnn % (0..100)" & vbLf & "8 PWM       nnn % (0..100)" & vbLf & "9 temp FET  nnn °C (temp power FETs)" & vbLf & vbLf & "Reduced number of data packets to avoid possible timeouts if together with more than 2..3 sensors behind an Expander E4 EX." & vbLf & "------------------------------------------------------------" & vbLf & "ADAPTIVE ASSIGNMENT" & vbLf & vbLf & "10 extTemp1 [-]nn.n °C (t-sensor 1/3)" & vbLf & "11 hvbecTemp nnn °C" & vbLf & "12 extRPM   nnnnn rpm"
                                If CVSena = True And HVBECena = False Then JETIexTextBox.Text = "                    [equipment id B]" & vbLf & "Base" & vbLf & "---------" & vbLf & "1 U battery nn.n V (main battery voltage)" & vbLf & "2 I motor   nnn.n A (motor current)" & vbLf & "3 RPMuni    nnnn rpm (rotor speed)" & vbLf & "4 mAh       nnnnn mAh (used capacity)" & vbLf & "5 Ubec      n.n V (BEC output voltage)" & vbLf & "6 Ibec      nn.n A (BEC output current)" & vbLf & "7 throttle  nnn % (0..100)" & vbLf & "8 PWM       nnn % (0..100)" & vbLf & "9 temp FET  nnn °C (temp power FETs)" & vbLf & vbLf & "Reduced number of data packets to avoid possible timeouts if together with more than 2..3 sensors behind an Expander E4 EX." & vbLf & "------------------------------------------------------------" & vbLf & "ADAPTIVE ASSIGNMENT" & vbLf & vbLf & "10 LCV      n.nnn V if pack recognized" & vbLf & "11 RPMmot   nnnnn rpm (motor rpm)" & vbLf & "12 LCN      nn if pack recognized"
                                If CVSena = True And HVBECena = True Then JETIexTextBox.Text = "                    [equipment id B]" & vbLf & "Base" & vbLf & "---------" & vbLf & "1 U battery nn.n V (main battery voltage)" & vbLf & "2 I motor   nnn.n A (motor current)" & vbLf & "3 RPMuni    nnnn rpm (rotor speed)" & vbLf & "4 mAh       nnnnn mAh (used capacity)" & vbLf & "5 Ubec      n.n V (BEC output voltage)" & vbLf & "6 Ibec      nn.n A (BEC output current)" & vbLf & "7 throttle  nnn % (0..100)" & vbLf & "8 PWM       nnn % (0..100)" & vbLf & "9 temp FET  nnn °C (temp power FETs)" & vbLf & vbLf & "Reduced number of data packets to avoid possible timeouts if together with more than 2..3 sensors behind an Expander E4 EX." & vbLf & "------------------------------------------------------------" & vbLf & "ADAPTIVE ASSIGNMENT" & vbLf & vbLf & "10 LCV      n.nnn V if pack recognized" & vbLf & "11 hvbecTemp nnn °C" & vbLf & "12 LCN      nn if pack recognized"
                        End Select
                    End If
                Case "HoTTv4" : COMtext.Text = "HoTT v4 telemetry or Smart-Box directly connected"
                Case "Unidisplay" : COMtext.Text = "Unidisplay"
                Case "MPX" : COMtext.Text = "MPX telemetry"
                Case "S.BUS2" : COMtext.Text = "Futaba(S.BUS2) telemetry"
                    ' The SBUS register is offered only for these CT values; LCV4ubec additionally
                    ' needs both CVSena and LCV4ubecVersion.
                    If CT = 113 Or CT = 123 Or CT = 43 Or CT = 53 Or CT = 83 Or CT = 213 Or CT = 203 Or CT = 193 Or CT = 223 Or CT = 233 Or CT = 243 Then
                        SBUSregister.Visible = True
                        LabelSBUSregister.Visible = True
                        If CVSena = True And LCV4ubecVersion = True Then LCV4ubec.Visible = True Else LCV4ubec.Visible = False
                    End If
                Case "JR" : COMtext.Text = "JR telemetry"
                Case "FrSky S.Port" : COMtext.Text = "FrSky S.Port telemetry"
            End Select
        End If

        ' erase mpx boxes
        '================
        If (CT = 114 Or CT = 44 Or CT = 54 Or CT = 84 Or CT = 214 Or CT = 204 Or CT = 194 Or CT = 224 Or CT = 234 Or CT = 244) And Not tempsensor = "none" Then
            ' For these CT values with a temperature sensor, the MPX value boxes, their labels,
            ' the panels and the baud-rate display are hidden. No branch in this method shows them
            ' again.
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
            Panel12.Visible = False
            Panel13.Visible = False
            Label72.Visible = False
            BaudrateShow.Visible = False
            Label10.Visible = False
            Label74.Visible = False
            Panel16.Visible = False
            Panel17.Visible = False
        End If
        ' Called once alarmlin, outalarm and AlarmLines hold their final values for this pass.
        Handle_ClearAlarms()

        showline()  ' the line must be at the very end of this sub


    End Sub
End Class
