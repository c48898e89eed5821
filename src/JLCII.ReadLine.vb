' Reads one comma-separated configuration line and spreads its fields over the form's controls and
' shared fields, choosing each field's meaning by its position in the line. readline first hides a
' few panels and resets per-read flags, then calls readconfig and stops if didread is False. It
' then calls recognize_jlogtype and walks conflineRead one character at a time, collecting each
' field in tempstr and decoding it at the next comma. Many fields are bit-packed, and several
' depend on fields read before them: ratiotype, jumper, voltagelimit0, COMuse and
' ExtTempSensors.Text are set early and checked later. After the loop it may warn about MPX
' address clashes, then calls ProcessHardwareConfig and showline.
Option Explicit On
Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Parses conflineRead field by field in one pass: characters are copied into tempstr until a
    ''' comma, and then the Select on linecount decodes that field. Results go straight into form
    ''' controls and into shared fields that other methods read later, such as COMuse, mpxsensors2,
    ''' ftdispeed, JeConf and SBreg.
    ''' </summary>
    Private Sub readline()
        ' Index of the last character of conflineRead, taken after the trailing comma has been
        ' added, so the loop also reaches that comma.
        Dim n As Integer
        ' Field number within the line. It starts at 0, picks the Case to run and goes up by one
        ' at every comma, so the fields must appear in the fixed order the Cases expect.
        Dim linecount As Integer = 0
        ' Next write position in tempstr for the field being collected. It is set back to 0 at
        ' each comma.
        Dim tempcounter As Integer = 0

        ' These baud and panel controls are hidden at the start of every read, before any field is
        ' decoded.
        BaudrateShow.Visible = False
        Label10.Visible = False
        Label74.Visible = False
        Panel16.Visible = False
        Panel17.Visible = False

        ' Per-read state is reset here. hottdetected is set again only in field 10, so a line with
        ' fewer than eleven fields leaves it False.
        hottdetected = False
        jbcmsgshown = False
        readselect1 = True
        ' The HVv3 controls start hidden. Field 26 can only hide them again, because no step in
        ' this method makes them visible.
        HVv3Button.Visible = False
        HVv3Label.Visible = False
        ' The parse below works on conflineRead and is skipped entirely when didread is False once
        ' readconfig returns.
        readconfig()

        If didread = False Then Exit Sub
        ' Called before the loop because fields 0, 2, 10 and 46 branch on jlogtype.
        recognize_jlogtype()

        Dim charpos As Integer
        ' Set from bit 7 of field 3, then used in field 26 to pick between the CVS and plain
        ' labels.
        Dim jumper As Boolean
        ' Set in field 2 when the log mode is 2, then applied again after the loop.
        Dim serial As Boolean
        Dim HZRval As Integer
        ' lsensors1 takes the three option bits of field 10, and lsensors2 takes its signed baud
        ' correction.
        Dim lsensors1, lsensors2 As Integer
        Dim temp1, temp2, temp3 As Integer
        Dim comval As Integer
        serial = False
        jumper = False
        ' The appended comma ends the last field, so it is decoded too. For example "9600,3"
        ' becomes "9600,3," and both fields reach the Select.
        conflineRead = conflineRead & ","
        n = Len(conflineRead) - 1
        ' Every non-comma character is buffered. A comma triggers decoding, so a field is only
        ' handled once its closing comma is reached.
        For charpos = 0 To n
            If conflineRead.Chars(charpos) = "," Then
                tempcounter = 0
                ' Field numbers above 55 have no Case. They still advance linecount and clear the
                ' buffer, but change nothing.
                Select Case linecount
                    Case 0 ' Systemfrequenz
                        ' 9600 is shown as "JIVE". 38400 is shown as "CMT" only when jlogtype is
                        ' 999, and any other rate appears as the raw field text.
                        baud = Val(tempstr)
                        If baud = 9600 Then
                            Baudrate.Text = "JIVE"
                        Else
                            If baud = 38400 And jlogtype = 999 Then
                                Baudrate.Text = "CMT"
                            Else
                                Baudrate.Text = tempstr
                            End If
                        End If
                    ' Bits 1 to 6 of the masked value are the magnitude of the motor current
                    ' calibration, and bit 7 is its sign. Example: 138 gives (138 And 126) >> 1 =
                    ' 5, negative, so -5. The mask 254 drops only bit 0.
                    Case 1 ' Systemmode
                        smode = Val(tempstr)
                        smodeline = smode And 254
                        If smodeline > 127 Then
                            ImotCalVal = (-1) * ((smodeline And 126) >> 1)
                        Else
                            ImotCalVal = (smodeline And 126) >> 1
                        End If
                        ' The formula gives a magnitude from 0 to 63, so ImotCal receives a value
                        ' between -63 and 63.
                        ImotCal.Value = ImotCalVal
                        smode = smode And 1
                        smode = 0
                        Select Case smode
                            Case 0
                                SYSmode.Text = "NEWLOG"
                            Case 1
                                SYSmode.Text = "SEQLOG"
                        End Select
                    Case 2 ' Logmode
                        ' Mask 47 keeps bits 0 to 3 (the log mode) and bit 5 (the capacity
                        ' pre-warning). For example 34 gives pre-warning on and mode 2. A value of
                        ' 35 gives pre-warning on and mode 3, which matches no Case, so LOGmode
                        ' keeps its earlier text.
                        lmode = CInt(Val(tempstr)) And 47
                        If lmode And 32 Then
                            mAhpw = True
                            mAhPreWarnButton.BackColor = Color.LightGreen
                            Label26.Text = "NominalCap"
                        Else
                            mAhpw = False
                            mAhPreWarnButton.BackColor = Color.Teal
                            Label26.Text = "CapMax"
                        End If
                        ' For any CT outside this list the pre-warning is forced off and the label
                        ' goes back to "CapMax", whatever bit 5 said.
                        If Not (CT = 60 Or CT = 71 Or CT = 160 Or CT = 171 Or CT = 90 Or CT = 91 Or CT = 211 Or CT = 201 Or CT = 191 Or CT = 221 Or CT = 231 Or CT = 241) Then
                            mAhpw = 0
                            mAhPreWarnButton.BackColor = Color.Teal
                            Label26.Text = "CapMax"
                        End If
                        ' showline runs here while only fields 0 to 2 have been decoded, and it
                        ' runs again after the loop once all fields are in.
                        showline()
                        lmode = lmode And 15
                        ' For jlogtype 999, "(2) SER" is a default that stays only when lmode is
                        ' none of 0, 1, 2 or 8.
                        If jlogtype = 999 Then LOGmode.Text = "(2) SER"
                        Select Case lmode
                            Case 0
                                LOGmode.Text = "(0) OF/LV"
                            Case 1
                                LOGmode.Text = "(1) CSV"
                            Case 2
                                LOGmode.Text = "(2) SER"
                                ' Only mode 2 sets serial, and that flag makes the label get
                                ' rewritten after the loop.
                                serial = True
                            Case 8
                                LOGmode.Text = "(8) JLV"
                        End Select
                    Case 3 ' Anzahl der Polpaare
                        ' Values of 128 or more carry a flag in bit 7. For example 135 sets jumper
                        ' and leaves 7 poles for Poles and PoleDis.
                        npoles = Val(tempstr)
                        If CInt(Val(tempstr)) >= 128 Then
                            jumper = True ' werden keine Impulse gezählt, sondern die Frequenz gemessen
                            npoles = npoles - 128
                        Else
                            jumper = False
                        End If
                        Poles.Text = npoles.ToString
                        PoleDis.Text = npoles.ToString
                    Case 4 ' ratio type
                        ' Only 0, 1 and 2 are handled. Any other value leaves ratiotype and the
                        ' ratio controls as they were before this read, and fields 5 to 9 then
                        ' follow that older ratiotype.
                        If CInt(Val(tempstr)) = 2 Then
                            ratiotype = 2
                            ratiobutton.Checked = True
                            usegear = False
                            RatioByGear.Visible = True
                            RatioNumerical.Visible = False
                            ratiobutton.Enabled = True
                            ratiobutton.Checked = True
                        End If
                        If CInt(Val(tempstr)) = 1 Then
                            ratiotype = 1
                            gearbutton.Checked = True
                            usegear = True
                            RatioByGear.Visible = False
                            RatioNumerical.Visible = True
                            gearbutton.Enabled = True
                            gearbutton.Checked = True
                        End If
                        If CInt(Val(tempstr)) = 0 Then
                            ratiotype = 0
                            gearbutton.Checked = True
                            usegear = True
                            RatioByGear.Visible = False
                            RatioNumerical.Visible = True
                            gearbutton.Enabled = True
                            gearbutton.Checked = True
                        End If
                    Case 5 ' ratio integer
                        ' The numeric ratio fields 5 and 6 apply only when field 4 chose type 2.
                        ' For types 0 and 1 they are read and dropped.
                        If ratiotype = 2 Then
                            ratiovalI = Val(tempstr)
                            r1v = ratiovalI
                            R1.Value = r1v
                        End If
                    Case 6 ' ratio fraction
                        If ratiotype = 2 Then
                            ratiovalF = Val(tempstr)
                            ' Splits ratiovalF into its tens and units digits. When r01v holds
                            ' whole numbers the division can round up, so 47 / 10 = 4.7 becomes 5,
                            ' the check sees 50 > 47 and lowers it to 4, and r001v = 47 - 40 = 7.
                            r01v = ratiovalF / 10
                            If (r01v * 10) > ratiovalF Then r01v = r01v - 1
                            r001v = ratiovalF - (r01v * 10)
                            ' The justreading flags stay raised only while the controls take their
                            ' new values, so any code that checks them during that assignment can
                            ' tell the value came from this reader.
                            justreading_r01v = 1
                            justreading_r001v = 1
                            R01.Value = r01v
                            R001.Value = r001v
                            justreading_r01v = 0
                            justreading_r001v = 0
                        End If
                    Case 7 ' pinion
                        ' Pinion and main gear teeth apply to ratio types 0 and 1. Under type 2
                        ' the fields are skipped and the controls keep their values.
                        If ratiotype < 2 Then
                            tpinion = Val(tempstr)
                            justreading_tpinion = 1
                            Pinion.Value = tpinion
                            justreading_tpinion = 0
                        End If
                    Case 8 ' main gear
                        If ratiotype < 2 Then
                            tgear = Val(tempstr)
                            justreading_tgear = 1
                            Maingear.Value = tgear
                            justreading_tgear = 0
                        End If
                    Case 9 ' 2nd gear
                        ' The second gear ratio is used only by type 1. Every other type zeroes
                        ' both digit controls in the Else branch.
                        If ratiotype = 1 Then
                            HZRval = Val(tempstr)
                            justreading_hzr01val = 1
                            justreading_hzr001val = 1
                            If HZRval = 0 Then
                                HZR01.Value = 0
                                HZR001.Value = 0
                            Else
                                ' Values from 1 to 9 go into the units control only.
                                If HZRval < 10 Then
                                    HZR01.Value = 0
                                    HZR001.Value = HZRval
                                Else
                                    ' From 10 up, the first two decimal digits are used. For
                                    ' example 35 gives 3 and 5, and 123 gives 1 and 2, so any
                                    ' third digit is dropped.
                                    HZR01.Value = CInt(HZRval.ToString.Substring(0, 1))
                                    HZR001.Value = CInt(HZRval.ToString.Substring(1, 1))
                                End If
                            End If
                        Else
                            HZR01.Value = 0
                            HZR001.Value = 0
                        End If
                        ' Both flags are cleared here after either branch, though they were raised
                        ' only in the ratiotype 1 branch.
                        justreading_hzr01val = 0
                        justreading_hzr001val = 0

                    ' Bits 0 to 2 are option flags: 1 log stop, 2 HPW, 4 external rpm. Bits 4 to 6
                    ' hold the baud correction magnitude and bit 7 its sign. Example: &HB0 gives
                    ' 48 / 16 = 3, negated to -3.
                    Case 10 ' Zusatzoptionen
                        lsensors1 = CInt(Val(tempstr)) And 7
                        lsensors2 = CInt(Val(tempstr)) And 240
                        ' Bit 7 marks the correction as negative. It is removed before the divide
                        ' and applied after, so &H30 gives +3 while &HB0 gives -3. The masked
                        ' value is always a multiple of 16, so the divide is exact.
                        If (CInt(Val(tempstr)) And &HF0) >= 128 Then lsensors2 = lsensors2 - 128
                        lsensors2 = lsensors2 / 16
                        If (CInt(Val(tempstr)) And &HF0) >= 128 Then lsensors2 = lsensors2 * -1
                        BaudrateCorr.Value = lsensors2
                        ' Bit 1 of the options drives HPW on every logger type, before the
                        ' type-specific handling of bits 0 and 2.
                        If lsensors1 And 2 Then
                            HPW.Checked = True
                        Else
                            HPW.Checked = False
                        End If
                        ' On these four types the external rpm option is left alone, and only flag
                        ' combinations 0 to 3 change LogStop.
                        If Not (jlogtype = 124 Or jlogtype = 127 Or jlogtype = 1278 Or jlogtype = 999) Then
                            If lsensors1 And 4 Then
                                extRPMaffecting.Checked = True
                                LSextrpm = &H4
                            Else
                                extRPMaffecting.Checked = False
                                LSextrpm = 0
                            End If
                            ' Values 5 and 6 match neither test, so LogStop keeps its earlier
                            ' state. Value 4 first checks extRPMaffecting above and then ends with
                            ' it unchecked and disabled here.
                            If lsensors1 = 1 Or lsensors1 = 3 Or lsensors1 = 7 Then LogStop.Checked = True
                            If lsensors1 = 0 Or lsensors1 = 2 Or lsensors1 = 4 Then
                                LogStop.Checked = False
                                extRPMaffecting.Checked = False
                                extRPMaffecting.Enabled = False
                            End If
                        Else
                            If lsensors1 = 1 Or lsensors1 = 3 Then LogStop.Checked = True
                            If lsensors1 = 0 Or lsensors1 = 2 Then LogStop.Checked = False
                        End If

                        ' hottdetected depends only on CT, not on the field value. It is worked
                        ' out here because this field is where the loop happens to be.
                        hottdetected = False
                        If CT = 112 Or CT = 113 Or CT = 122 Or CT = 123 Or CT = 42 Or CT = 43 Or CT = 52 Or CT = 53 Or CT = 212 Or CT = 202 Or CT = 192 Or CT = 222 Or CT = 232 Or CT = 242 Then hottdetected = True

                    Case 11 ' recon_threshold
                        logreset = Val(tempstr)
                        ' Any nonzero value checks Reset.
                        If logreset Then
                            Reset.Checked = True
                        Else
                            Reset.Checked = False
                        End If
                    Case 12 ' capalim
                        capalim = Val(tempstr)
                        CapaLimit.Value = capalim
                    Case 13 ' voltagelimit0
                        voltagelimit0 = Val(tempstr)
                        VolLimit0.Value = voltagelimit0
                    Case 14 ' voltagelimit1
                        voltagelimit1 = Val(tempstr)
                        ' Relies on field 13 coming first: once voltagelimit0 is 0, the second
                        ' limit is forced to 0 whatever the line says.
                        If voltagelimit0 = 0 Then voltagelimit1 = 0
                        VolLimit1.Value = voltagelimit1
                    Case 15 ' TPAlimit
                        TPAlimit = Val(tempstr)
                        tempPAlimit.Value = TPAlimit
                    Case 16 ' UbecDipflag
                        ubecdipflag = Val(tempstr)
                        ' Only exactly 1 checks UbecDip. Any other value clears it.
                        If ubecdipflag = 1 Then
                            UbecDip.Checked = True
                        Else
                            UbecDip.Checked = False
                        End If
                    Case 17 ' BaseTemp0
                        ExtTemp1.Value = CInt(Val(tempstr))
                        ' Adds 225 to the first base temperature and splits the sum into hundreds
                        ' and remainder. Example: 50 gives 275, temp2 = 2.75 rounded to 3, 300 >
                        ' 275 so 2, and temp3 = 75. For 80 the sum is 305, which shows as "3" and
                        ' "5" with no leading zero.
                        temp1 = ExtTemp1.Value + 225
                        temp2 = temp1 / 100
                        If (temp2 * 100) > (ExtTemp1.Value + 225) Then temp2 = temp2 - 1
                        temp3 = (ExtTemp1.Value + 225) - (temp2 * 100)
                        If (temp2 * 100 + temp3) > (ExtTemp1.Value + 225) Then temp3 = temp3 - 1
                        Voltage0.Text = temp2.ToString
                        Voltage00.Text = temp3.ToString
                    Case 18 ' BaseTemp1
                        ExtTemp2.Value = CInt(Val(tempstr))
                    Case 19 ' BaseTemp2
                        ExtTemp3.Value = CInt(Val(tempstr))
                    Case 20 ' BaseTemp3
                        ExtTemp4.Value = CInt(Val(tempstr))
                    Case 21 ' BaseTemp4
                        ExtTemp5.Value = CInt(Val(tempstr))
                    Case 22 ' b_tcompsens
                        exttcomp = Val(tempstr)
                        ' Bits 0 to 4 each check one of the five sensor boxes. For example 5
                        ' checks ET1lt and ET3lt and clears the other three.
                        If exttcomp And 1 Then
                            ET1lt.Checked = True
                        Else
                            ET1lt.Checked = False
                        End If
                        If exttcomp And 2 Then
                            ET2lt.Checked = True
                        Else
                            ET2lt.Checked = False
                        End If
                        If exttcomp And 4 Then
                            ET3lt.Checked = True
                        Else
                            ET3lt.Checked = False
                        End If
                        If exttcomp And 8 Then
                            ET4lt.Checked = True
                        Else
                            ET4lt.Checked = False
                        End If
                        If exttcomp And 16 Then
                            ET5lt.Checked = True
                        Else
                            ET5lt.Checked = False
                        End If
                    Case 23 ' outalarm
                        outalarm = Val(tempstr)
                        ' 1 and 3 both map to one alarm line. Any value outside 0 to 3 leaves
                        ' AlarmLines unchanged.
                        Select Case outalarm
                            Case 0
                                AlarmLines.Value = 0
                            Case 1, 3
                                AlarmLines.Value = 1
                            Case 2
                                AlarmLines.Value = 2
                        End Select
                    Case 24 ' ext_temp_sensors
                        ' Values other than 0, 1, 2, 3, 4, 9 and 10 leave both texts as they were.
                        ' Field 26 may later overwrite ExtTempSensors.Text with "C200", which
                        ' fields 54 and 55 then check.
                        If CInt(Val(tempstr)) = 0 Then
                            ExtTempSensors.Text = "none"
                            ExtTempSensors_reduced.Text = "none"
                        End If
                        If CInt(Val(tempstr)) = 1 Then
                            ExtTempSensors.Text = "analog"
                            ExtTempSensors_reduced.Text = "analog"
                        End If
                        If CInt(Val(tempstr)) = 9 Then
                            ExtTempSensors.Text = "Voltage"
                            ExtTempSensors_reduced.Text = "Voltage"
                        End If
                        If CInt(Val(tempstr)) = 10 Then
                            ExtTempSensors.Text = "Volt+digiTmp"
                            ExtTempSensors_reduced.Text = "Volt+digiTmp"
                        End If
                        If CInt(Val(tempstr)) = 2 Then
                            ExtTempSensors.Text = "digital"
                            ExtTempSensors_reduced.Text = "digital"
                        End If
                        If CInt(Val(tempstr)) = 3 Then
                            ExtTempSensors.Text = "Pitot"
                            ExtTempSensors_reduced.Text = "Pitot"
                        End If
                        If CInt(Val(tempstr)) = 4 Then
                            ExtTempSensors.Text = "BID"
                            ExtTempSensors_reduced.Text = "BID"
                        End If

                    Case 25 ' subdevices
                        ' A zero field shows "BID" or "none" depending on the BID flag, which this
                        ' method does not set.
                        If CInt(Val(tempstr)) = 0 Then
                            If BID = True Then
                                SubDevices.Text = "BID"
                            Else
                                SubDevices.Text = "none"
                            End If
                        ElseIf CInt(Val(tempstr)) = &H10 Or CInt(Val(tempstr)) = &H11 Then
                            SubDevices.Text = "HTS-SS"
                        Else
                            SubDevices.Text = "present"
                        End If
                        ' Only values 5 to 8 set the two pitot boxes. Values 9 to 15 pass the
                        ' range test but match no Case, so both boxes stay unchanged.
                        If CInt(Val(tempstr)) > 4 And CInt(Val(tempstr)) < 16 Then
                            Select Case CInt(Val(tempstr))
                                Case 5
                                    PitotRange.Checked = False
                                    PitotBridge.Checked = False
                                Case 6
                                    PitotRange.Checked = True
                                    PitotBridge.Checked = False
                                Case 7
                                    PitotRange.Checked = False
                                    PitotBridge.Checked = True
                                Case 8
                                    PitotRange.Checked = True
                                    PitotBridge.Checked = True
                            End Select
                        End If
                    Case 26 ' available COM use
                        ' rememberedCOMuse keeps the raw field. comval then has its flag bits 32,
                        ' 64 and 16 removed one by one until only the protocol number is left.
                        readselect2 = True
                        rememberedCOMuse = Val(tempstr)
                        comval = Val(tempstr)
                        ' Bit 32 checks Mopto and is removed. Mopto is never unchecked here, so a
                        ' cleared bit leaves the box as it was.
                        If comval And 32 Then
                            Mopto.Checked = True
                            comval = comval - 32
                        End If
                        ' With bit 64 set, the HVv3 controls are turned off and ExtTempSensors
                        ' becomes "C200", unless bit 16 is also set, in which case this branch
                        ' changes nothing but the removal of bit 64.
                        If comval And 64 Then
                            If (comval And &H10) Then
                            Else ' HV BECv3 deprecated with 4,72, replaced by HV-SBUS
                                HVBECv3 = False
                                HVv3Button.BackColor = Color.LightGray
                                HVv3Button.Visible = False
                                HVv3Label.Visible = False
                                ExtTempSensors.Text = "C200"
                            End If
                            comval = comval - 64
                        End If
                        ' Bit 16 picks the HV²BEC labels, with or without a CVS prefix depending
                        ' on jumper from field 3. DB2 is written only for JT 6, and the
                        ' ExtTempSensors2 or ExtTempSensors22 labels only for JT 2 or 5.
                        If comval And 16 Then
                            comval = comval - 16
                            If jumper Then
                                If JT = 6 Then DB2.Text = "CVS+HV²BEC"
                                If JT = 2 Or JT = 5 Then
                                    If Not platinum Then
                                        ExtTempSensors2.Text = "CVS+HV²BEC"
                                    Else
                                        ExtTempSensors22.Text = "CVS+HV²BEC"
                                    End If
                                End If
                            Else
                                If JT = 6 Then DB2.Text = "HV²BEC"
                                If JT = 2 Or JT = 5 Then
                                    If Not platinum Then
                                        ExtTempSensors2.Text = "HV²BEC"
                                    Else
                                        ExtTempSensors22.Text = "HV²BEC"
                                    End If
                                End If
                            End If
                        Else ' HV BECv3 deprecated with 4,72, replaced by HV-SBUS
                            ' Without bit 16 the HVv3 controls are switched off. The CVS16 label
                            ' appears only when jumper is set, and for JT 6 without jumper DB2
                            ' shows "-".
                            HVBECv3 = False
                            HVv3Button.BackColor = Color.LightGray
                            HVv3Button.Visible = False
                            HVv3Label.Visible = False
                            If jumper Then
                                If JT = 6 Then DB2.Text = "CVS16"
                                If JT = 2 Or JT = 5 Then
                                    If Not platinum Then
                                        ExtTempSensors2.Text = "CVS16"
                                    Else
                                        ExtTempSensors22.Text = "CVS16"
                                    End If
                                End If
                            Else
                                If JT = 6 Then DB2.Text = "-"
                            End If
                        End If


                        ' The remaining number selects the telemetry protocol. Example 101 (&H65):
                        ' bit 32 gives Mopto and 69, bit 64 without bit 16 gives C200 and 5, bit
                        ' 16 is clear, so 5 means HoTTv4 if CT is in that list.
                        If comval = 0 Then
                            telemetryHoTT.Text = "OF livestream"
                            Telemetry_reduced.Text = "OF livestream"
                            Telemetry_reduced_CC.Text = "OF livestream"
                            Telemetry_reduced2.Text = "OF livestream"
                            telemetry_JTX.Text = "OF livestream"
                            telemetry_JTX_CC.Text = "OF livestream"
                            Telemetry.Text = "OF livestream"
                            Telemetry_CC.Text = "OF livestream"
                            Telemetry_Jbase.Text = "OF livestream"
                            telemetry_JR.Text = "OF livestream"
                            telemetry_JR_CC.Text = "OF livestream"
                            telemetry_FR.Text = "OF livestream"
                            telemetry_FR_CC.Text = "OF livestream"
                            COMuse = "OF livestream"
                        End If
                        ' Each protocol is accepted only for the CT values in its list. An
                        ' unlisted pair changes no label and leaves COMuse as it was before this
                        ' read, because COMuse is not reset at the start.
                        If comval = 1 And (CT = 115 Or CT = 45 Or CT = 55 Or CT = 116 Or CT = 126 Or CT = 46 Or CT = 56 Or CT = 118 Or CT = 128 Or CT = 48 Or CT = 58 Or CT = 38 Or CT = 215 Or CT = 216 Or CT = 218 Or CT = 205 Or CT = 206 Or CT = 208 Or CT = 105 Or CT = 106 Or CT = 108 Or CT = 228 Or CT = 238 Or CT = 248) Then
                            telemetryHoTT.Text = "JETI v1"
                            Telemetry_reduced.Text = "JETI v1"
                            Telemetry_reduced_CC.Text = "JETI v1"
                            Telemetry_reduced2.Text = "JETI v1"
                            telemetry_JTX.Text = "JETI v1"
                            telemetry_JTX_CC.Text = "JETI v1"
                            Telemetry.Text = "JETI v1"
                            Telemetry_CC.Text = "JETI v1"
                            Telemetry_Jbase.Text = "JETI v1"
                            telemetry_JR.Text = "JETI v1"
                            telemetry_JR_CC.Text = "JETI v1"
                            telemetry_FR.Text = "JETI v1"
                            telemetry_FR_CC.Text = "JETI v1"
                            COMuse = "JETI v1"
                        End If
                        ' The JETI v1 and JETI EX CT lists do not overlap. JETI EX updates only
                        ' Telemetry and Telemetry_CC, leaving the other selectors untouched.
                        If comval = 1 And (CT = 111 Or CT = 121 Or CT = 41 Or CT = 51 Or CT = 31 Or CT = 211 Or CT = 201 Or CT = 191 Or CT = 221 Or CT = 231 Or CT = 241) Then
                            Telemetry.Text = "JETI EX"
                            Telemetry_CC.Text = "JETI EX"
                            COMuse = "JETI EX"
                        End If
                        ' MPX also blanks thirteen sensor labels so that fields 30 to 42 can fill
                        ' them again. MPXTHR, MPXPWM and MPXrpmM are not blanked here.
                        If comval = 2 And (CT = 116 Or CT = 126 Or CT = 46 Or CT = 56 Or CT = 118 Or CT = 128 Or CT = 48 Or CT = 58 Or CT = 38 Or CT = 216 Or CT = 206 Or CT = 196 Or CT = 218 Or CT = 208 Or CT = 198 Or CT = 228 Or CT = 238 Or CT = 248 Or CT = 246) Then
                            telemetryHoTT.Text = "MPX"
                            Telemetry_reduced.Text = "MPX"
                            Telemetry_reduced_CC.Text = "MPX"
                            Telemetry_reduced2.Text = "MPX"
                            telemetry_JTX.Text = "MPX"
                            telemetry_JTX_CC.Text = "MPX"
                            Telemetry.Text = "MPX"
                            Telemetry_CC.Text = "MPX"
                            Telemetry_Jbase.Text = "MPX"
                            telemetry_JR.Text = "MPX"
                            telemetry_FR.Text = "MPX"
                            telemetry_JR_CC.Text = "MPX"
                            telemetry_FR_CC.Text = "MPX"
                            COMuse = "MPX"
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
                        End If
                        If comval = 3 And (CT = 115 Or CT = 45 Or CT = 55 Or CT = 116 Or CT = 126 Or CT = 46 Or CT = 56 Or CT = 118 Or CT = 128 Or CT = 48 Or CT = 58 Or CT = 38 Or CT = 215 Or CT = 216 Or CT = 218 Or CT = 205 Or CT = 206 Or CT = 108 Or CT = 195 Or CT = 196 Or CT = 198 Or CT = 228 Or CT = 238 Or CT = 248) Then
                            telemetryHoTT.Text = "Unidisplay"
                            Telemetry_reduced.Text = "Unidisplay"
                            Telemetry_reduced_CC.Text = "Unidisplay"
                            Telemetry_reduced2.Text = "Unidisplay"
                            telemetry_JTX.Text = "Unidisplay"
                            telemetry_JTX_CC.Text = "Unidisplay"
                            Telemetry.Text = "Unidisplay"
                            Telemetry_CC.Text = "Unidisplay"
                            Telemetry_Jbase.Text = "Unidisplay"
                            telemetry_JR.Text = "Unidisplay"
                            telemetry_FR.Text = "Unidisplay"
                            telemetry_JR_CC.Text = "Unidisplay"
                            telemetry_FR_CC.Text = "Unidisplay"
                            COMuse = "Unidisplay"
                        End If
                        ' HoTTv4, S.BUS2, JR and FrSky each update only the selectors that list
                        ' them, plus COMuse.
                        If comval = 5 And (CT = 112 Or CT = 122 Or CT = 42 Or CT = 52 Or CT = 32 Or CT = 212 Or CT = 202 Or CT = 192 Or CT = 222 Or CT = 232 Or CT = 242) Then
                            telemetryHoTT.Text = "HoTTv4"
                            Telemetry_reduced.Text = "HoTTv4"
                            Telemetry_reduced_CC.Text = "HoTTv4"
                            COMuse = "HoTTv4"
                        End If
                        If comval = 6 And (CT = 113 Or CT = 123 Or CT = 43 Or CT = 53 Or CT = 33 Or CT = 213 Or CT = 203 Or CT = 193 Or CT = 223 Or CT = 233 Or CT = 243) Then
                            telemetryHoTT.Text = "S.BUS2"
                            telemetry_JTX.Text = "S.BUS2"
                            telemetry_JTX_CC.Text = "S.BUS2"
                            COMuse = "S.BUS2"
                        End If

                        If comval = 7 And (CT = 116 Or CT = 126 Or CT = 46 Or CT = 56 Or CT = 36 Or CT = 216 Or CT = 206 Or CT = 196 Or CT = 226 Or CT = 236 Or CT = 246) Then
                            telemetryHoTT.Text = "JR"
                            telemetry_JR.Text = "JR"
                            telemetry_JR_CC.Text = "JR"
                            COMuse = "JR"
                        End If
                        If comval = 8 And (CT = 118 Or CT = 128 Or CT = 48 Or CT = 58 Or CT = 38 Or CT = 218 Or CT = 208 Or CT = 198 Or CT = 228 Or CT = 238 Or CT = 248) Then
                            telemetryHoTT.Text = "FrSky S.Port"
                            telemetry_FR.Text = "FrSky S.Port"
                            telemetry_FR_CC.Text = "FrSky S.Port"
                            COMuse = "FrSky S.Port"
                        End If
                        ' Value 9 clears every selector for any CT and marks the port as unused.
                        If comval = 9 Then
                            telemetryHoTT.Text = "-"
                            Telemetry_reduced.Text = "-"
                            Telemetry_reduced_CC.Text = "-"
                            Telemetry_reduced2.Text = "-"
                            telemetry_JTX.Text = "-"
                            telemetry_JTX_CC.Text = "-"
                            Telemetry.Text = "-"
                            Telemetry_CC.Text = "-"
                            Telemetry_Jbase.Text = "-"
                            telemetry_JR.Text = "-"
                            telemetry_JR_CC.Text = "-"
                            telemetry_FR.Text = "-"
                            telemetry_FR_CC.Text = "-"
                            COMtext.Text = "ungenutzt / not in use"
                            COMuse = "-"
                        End If
                    Case 27 ' rpmSENSEtype
                        rpmSENSEtype = Val(tempstr)
                    Case 28 ' rpm sensor PPR
                        PPR = Val(tempstr)
                        rpmSENSOR.Value = PPR
                    Case 29 ' rpm sensor polenumber
                        rpmpolenumber = Val(tempstr)
                        ' Bit 7 sets both rpmMot and rpmBL, and bit 6 sets rpmMot. Example: 142
                        ' gives 14 poles with both boxes, and 70 gives 6 with rpmMot. Exactly 128
                        ' fails the first test and is taken as bit 6, leaving 64. These boxes are
                        ' only ever checked here.
                        If rpmpolenumber > 128 Then
                            rpmMot.Checked = True
                            rpmBL.Checked = True
                            rpmpolenumber = rpmpolenumber - 128
                        End If
                        If rpmpolenumber > 63 Then
                            rpmMot.Checked = True
                            rpmpolenumber = rpmpolenumber - 64
                        End If
                        rpmPoles.Text = rpmpolenumber
                    Case 30 ' MPX SENSOR array 0 --> UBat
                        ' checkMPX sets the shared mpxOK for the value and slot. When it fails, 16
                        ' is stored instead, and 16 always shows as "-", whether it was read or
                        ' substituted. Fields 31 to 45 repeat this for the next slots.
                        checkMPX(Val(tempstr), 0)
                        If mpxOK Then
                            mpxubatval = Val(tempstr)
                        Else
                            mpxubatval = 16
                        End If
                        If mpxubatval = 16 Then
                            MPXubat.Text = "-"
                        Else
                            MPXubat.Text = mpxubatval.ToString
                        End If
                        ' Field N is stored in mpxsensors2(N - 30), so slots 0 to 15 follow fields
                        ' 30 to 45.
                        mpxsensors2(0) = mpxubatval
                    Case 31 ' MPX SENSOR array 1 --> Imot
                        checkMPX(Val(tempstr), 1)
                        If mpxOK Then
                            mpximotval = Val(tempstr)
                        Else
                            mpximotval = 16
                        End If
                        If mpximotval = 16 Then
                            MPXimot.Text = "-"
                        Else
                            MPXimot.Text = mpximotval.ToString
                        End If
                        mpxsensors2(1) = mpximotval
                    Case 32 ' MPX SENSOR array 2 --> rpm usr
                        checkMPX(Val(tempstr), 2)
                        If mpxOK Then
                            mpxrpmuval = Val(tempstr)
                        Else
                            mpxrpmuval = 16
                        End If
                        If mpxrpmuval = 16 Then
                            MPXrpmu.Text = "-"
                        Else
                            MPXrpmu.Text = mpxrpmuval.ToString
                        End If
                        mpxsensors2(2) = mpxrpmuval
                    Case 33 ' MPX SENSOR array 3 --> massage tpa
                        checkMPX(Val(tempstr), 3)
                        If mpxOK Then
                            mpxtpaval = Val(tempstr)
                        Else
                            mpxtpaval = 16
                        End If
                        If mpxtpaval = 16 Then
                            MPXtpa.Text = "-"
                        Else
                            MPXtpa.Text = mpxtpaval.ToString
                        End If
                        mpxsensors2(3) = mpxtpaval
                    Case 34 ' MPX SENSOR array 4 --> capa mah
                        checkMPX(Val(tempstr), 4)
                        If mpxOK Then
                            mpxcapaval = Val(tempstr)
                        Else
                            mpxcapaval = 16
                        End If
                        If mpxcapaval = 16 Then
                            MPXcapa.Text = "-"
                        Else
                            MPXcapa.Text = mpxcapaval.ToString
                        End If
                        mpxsensors2(4) = mpxcapaval
                    Case 35 ' MPX SENSOR array 5 --> UBEC
                        checkMPX(Val(tempstr), 5)
                        If mpxOK Then
                            mpxubecval = Val(tempstr)
                        Else
                            mpxubecval = 16
                        End If
                        If mpxubecval = 16 Then
                            MPXubec.Text = "-"
                        Else
                            MPXubec.Text = mpxubecval.ToString
                        End If
                        mpxsensors2(5) = mpxubecval
                    Case 36 ' MPX SENSOR array 6 --> Iubec
                        checkMPX(Val(tempstr), 6)
                        If mpxOK Then
                            mpxibecval = Val(tempstr)
                        Else
                            mpxibecval = 16
                        End If
                        If mpxibecval = 16 Then
                            MPXibec.Text = "-"
                        Else
                            MPXibec.Text = mpxibecval.ToString
                        End If
                        mpxsensors2(6) = mpxibecval
                    Case 37 ' MPX SENSOR array 7 --> Vario
                        checkMPX(Val(tempstr), 7)
                        If mpxOK Then
                            mpxerpmval = Val(tempstr)
                        Else
                            mpxerpmval = 16
                        End If
                        If mpxerpmval = 16 Then
                            MPXerpm.Text = "-"
                        Else
                            MPXerpm.Text = mpxerpmval.ToString
                        End If
                        mpxsensors2(7) = mpxerpmval
                    Case 38 ' MPX SENSOR array 8 --> T1
                        checkMPX(Val(tempstr), 8)
                        If mpxOK Then
                            mpxt1val = Val(tempstr)
                        Else
                            mpxt1val = 16
                        End If
                        If mpxt1val = 16 Then
                            MPXt1.Text = "-"
                        Else
                            MPXt1.Text = mpxt1val.ToString
                        End If
                        mpxsensors2(8) = mpxt1val
                    Case 39 ' MPX SENSOR array 9 --> T2
                        checkMPX(Val(tempstr), 9)
                        If mpxOK Then
                            mpxt2val = Val(tempstr)
                        Else
                            mpxt2val = 16
                        End If
                        If mpxt2val = 16 Then
                            MPXt2.Text = "-"
                        Else
                            MPXt2.Text = mpxt2val.ToString
                        End If
                        mpxsensors2(9) = mpxt2val
                    Case 40 ' MPX SENSOR array 10 --> T3
                        checkMPX(Val(tempstr), 10)
                        If mpxOK Then
                            mpxt3val = Val(tempstr)
                        Else
                            mpxt3val = 16
                        End If
                        If mpxt3val = 16 Then
                            MPXt3.Text = "-"
                        Else
                            MPXt3.Text = mpxt3val.ToString
                        End If
                        mpxsensors2(10) = mpxt3val
                    Case 41 ' MPX SENSOR array 11 --> T4
                        checkMPX(Val(tempstr), 11)
                        If mpxOK Then
                            mpxt4val = Val(tempstr)
                        Else
                            mpxt4val = 16
                        End If
                        If mpxt4val = 16 Then
                            MPXt4.Text = "-"
                        Else
                            MPXt4.Text = mpxt4val.ToString
                        End If
                        mpxsensors2(11) = mpxt4val
                    Case 42 ' MPX SENSOR array 12 --> T5
                        checkMPX(Val(tempstr), 12)
                        If mpxOK Then
                            mpxt5val = Val(tempstr)
                        Else
                            mpxt5val = 16
                        End If
                        If mpxt5val = 16 Then
                            MPXt5.Text = "-"
                        Else
                            MPXt5.Text = mpxt5val.ToString
                        End If
                        mpxsensors2(12) = mpxt5val
                    Case 43 ' MPX SENSOR array 13 --> THR
                        ' MPX slots 13 to 15 use labels that the MPX branch of field 26 does not
                        ' blank, so they keep their text until these fields are read.
                        checkMPX(Val(tempstr), 13)
                        If mpxOK Then
                            mpxthrval = Val(tempstr)
                        Else
                            mpxthrval = 16
                        End If
                        If mpxthrval = 16 Then
                            MPXTHR.Text = "-"
                        Else
                            MPXTHR.Text = mpxthrval.ToString
                        End If
                        mpxsensors2(13) = mpxthrval
                    Case 44 ' MPX SENSOR array 14 --> pwm
                        checkMPX(Val(tempstr), 14)
                        If mpxOK Then
                            mpxpwmval = Val(tempstr)
                        Else
                            mpxpwmval = 16
                        End If
                        If mpxpwmval = 16 Then
                            MPXPWM.Text = "-"
                        Else
                            MPXPWM.Text = mpxpwmval.ToString
                        End If
                        mpxsensors2(14) = mpxpwmval
                    Case 45 ' MPX SENSOR array 15 --> rpmm
                        checkMPX(Val(tempstr), 15)
                        If mpxOK Then
                            mpxrpmmval = Val(tempstr)
                        Else
                            mpxrpmmval = 16
                        End If
                        If mpxrpmmval = 16 Then
                            MPXrpmM.Text = "-"
                        Else
                            MPXrpmM.Text = mpxrpmmval.ToString
                        End If
                        mpxsensors2(15) = mpxrpmmval
                    Case 46 ' ftdispeed
                        ' Field 46 packs the FTDI baud code in the low bits and the alarm line
                        ' type in bits 5 to 7. It can also carry one protocol flag, which depends
                        ' on COMuse, so field 26 must come first.
                        ftdispeed = Val(tempstr)
                        If COMuse = "JETI EX" Then
                            Dim jetiex_conf As Byte
                            ' Bits 3 and 4 give JeConf 0 to 3 and are removed. Example: 74 (&H4A)
                            ' masks to &H08, so JeConf is 1 and ftdispeed becomes 66 (&H42).
                            jetiex_conf = ftdispeed And &H18
                            If jetiex_conf = &H0 Then JeConf = 0
                            If jetiex_conf = &H8 Then
                                JeConf = 1
                                ftdispeed = ftdispeed - &H8
                            End If
                            If jetiex_conf = &H10 Then
                                JeConf = 2
                                ftdispeed = ftdispeed - &H10
                            End If
                            If jetiex_conf = &H18 Then
                                JeConf = 3
                                ftdispeed = ftdispeed - &H18
                            End If
                        End If
                        If COMuse = "S.BUS2" Then
                            ' For S.BUS2, bit 4 sets the register flag and is removed. Example: 50
                            ' (&H32) sets SBreg and leaves 34 (&H22), which means flash at 38400
                            ' baud.
                            If ftdispeed And &H10 Then
                                SBreg = True
                                SBUSregister.BackColor = Color.Red
                                ftdispeed = ftdispeed - &H10
                            Else
                                SBreg = False
                                SBUSregister.BackColor = Color.LightGray
                            End If
                        End If


                        ' The value is saved after the protocol flags are removed, and it is put
                        ' back once the alarm line type has been classified.
                        rememberedftdispeed = ftdispeed

                        ' Codes 5 and 6 are treated as 4 only during classification. They are
                        ' below 32 either way, so they count as switched.
                        If ftdispeed = 5 Then ftdispeed = 4
                        If ftdispeed = 6 Then ftdispeed = 4

                        ' The ranges test bits 7, 6 and 5 from the top down. For example 66 lies
                        ' between 64 and 127, so it gives interval with offset 64.
                        If ftdispeed >= 128 Then
                            altypeoffset = 128
                            linetype = " (Morse)"
                            Alinetype.Text = "Morse"
                        End If
                        If ftdispeed >= 64 And ftdispeed < 128 Then
                            altypeoffset = 64
                            linetype = " (interval)"
                            Alinetype.Text = "intval"
                        End If
                        If ftdispeed >= 32 And ftdispeed < 64 Then
                            altypeoffset = 32
                            linetype = " (flash)"
                            Alinetype.Text = "flash"
                        End If
                        If ftdispeed < 32 Then
                            altypeoffset = 0
                            linetype = " (switched)"
                            Alinetype.Text = "switch"
                        End If
                        ftdispeed = rememberedftdispeed

                        ' Only exact codes map to a baud rate: 1 to 4, each alone or with &H20,
                        ' &H40 or &H80 added. Other results, such as 5, 6 or a protocol flag still
                        ' present, leave FTDIbaudrate unchanged.
                        Select Case ftdispeed
                            Case 1
                                FTDIbaudrate.Text = "19200"
                            Case &H21, &H41, &H81
                                FTDIbaudrate.Text = "19200"
                            Case 2
                                FTDIbaudrate.Text = "38400"
                            Case &H22, &H42, &H82
                                FTDIbaudrate.Text = "38400"
                            Case 3
                                FTDIbaudrate.Text = "57600"
                            Case &H23, &H43, &H83
                                FTDIbaudrate.Text = "57600"
                            Case 4
                                FTDIbaudrate.Text = "115200"
                            Case &H24, &H44, &H84
                                FTDIbaudrate.Text = "115200"
                        End Select

                        ' For these two logger types the COM description includes the chosen rate,
                        ' and the rate control stays editable only while Telemetry shows "OF
                        ' livestream".
                        If jlogtype = 231 Or jlogtype = 232 Then
                            COMtext.Text = "FTDI (transmits OpenFormat live stream at " & FTDIbaudrate.Text & " baud)"
                            If Telemetry.Text = "OF livestream" Then
                                FTDIbaudrate.Enabled = True
                            Else
                                FTDIbaudrate.Enabled = False
                            End If
                        End If

                    ' Field 47 is read and ignored, but it still advances the field count so that
                    ' later fields line up.
                    Case 47 ' dummy
                    Case 48 ' Speedcutoff
                        ' Fields 48 and 49 only store values. The speed controls receive them
                        ' through the assignments that run after every field.
                        minspeedval = Val(tempstr)
                    Case 49 ' Maxspeed VTX
                        maxspeedval = Val(tempstr)

                    Case 50 ' Telemetry mode vario
                        TMV = Val(tempstr)
                        ' Bit 7 of the vario telemetry mode sets AH3ena and is removed from TMV.
                        If TMV >= 128 Then
                            TMV -= 128
                            AH3ena = True
                        Else
                            AH3ena = False
                        End If
                    Case 51 ' Calibration mode vario
                        CMV = Val(tempstr)
                    Case 52 ' Temp Out Bounds
                        OOB = Val(tempstr)
                    Case 53 ' Invert Output DigiRef
                        OOIRD = Val(tempstr)
                        ' Bit 7 sets l4u and turns LCV4ubec green. It is then removed, so OOIRD
                        ' keeps only the lower seven bits.
                        If OOIRD > 127 Then
                            l4u = True
                            LCV4ubec.BackColor = Color.LawnGreen
                            OOIRD = OOIRD - 128
                        Else
                            l4u = False
                            LCV4ubec.BackColor = Color.LightGray
                        End If
                    Case 54 ' Switch enable status
                        SwENAstatus = Val(tempstr)

                        ' All four mode buttons are hidden first, so that for JT 6 exactly one of
                        ' them shows per status from 0 to 3. For other JT values, or other
                        ' statuses, none shows.
                        iFULLbutton.Visible = False : FULLbutton.Visible = False : LObutton.Visible = False : GWbutton.Visible = False
                        If JT = 6 Then
                            ' Status 1 hides the reset, log stop and external rpm rows. Statuses
                            ' 0, 2 and 3 show them.
                            Select Case SwENAstatus
                                Case 0
                                    iFULLbutton.Visible = True
                                    Reset.Visible = True
                                    Label15.Visible = True
                                    LogStop.Visible = True
                                    Label14.Visible = True
                                    extRPMaffecting.Visible = True
                                    Label60.Visible = True
                                Case 1
                                    GWbutton.Visible = True
                                    Reset.Visible = False
                                    Label15.Visible = False
                                    LogStop.Visible = False
                                    Label14.Visible = False
                                    extRPMaffecting.Visible = False
                                    Label60.Visible = False
                                Case 2
                                    LObutton.Visible = True
                                    ' Status 2 clears and disables every telemetry selector and
                                    ' sets COMuse to "-". This overrides field 26 and also stops
                                    ' the MPX warning after the loop.
                                    telemetryHoTT.Text = "-"
                                    Telemetry_reduced.Text = "-"
                                    Telemetry_reduced_CC.Text = "-"
                                    Telemetry_reduced2.Text = "-"
                                    telemetry_JTX.Text = "-"
                                    telemetry_JTX_CC.Text = "-"
                                    Telemetry.Text = "-"
                                    Telemetry_CC.Text = "-"
                                    Telemetry_Jbase.Text = "-"
                                    telemetry_JR.Text = "-"
                                    telemetry_JR_CC.Text = "-"
                                    telemetry_FR.Text = "-"
                                    telemetry_FR_CC.Text = "-"
                                    COMtext.Text = "ungenutzt / not in use"
                                    COMuse = "-"
                                    telemetryHoTT.Enabled = False
                                    Telemetry_reduced.Enabled = False
                                    Telemetry_reduced_CC.Enabled = False
                                    Telemetry_reduced2.Enabled = False
                                    telemetry_JTX.Enabled = False
                                    telemetry_JTX_CC.Enabled = False
                                    Telemetry.Enabled = False
                                    Telemetry_CC.Enabled = False
                                    Telemetry_Jbase.Enabled = False
                                    telemetry_JR.Enabled = False
                                    telemetry_JR_CC.Enabled = False
                                    telemetry_FR.Enabled = False
                                    telemetry_FR_CC.Enabled = False
                                    Reset.Visible = True
                                    Label15.Visible = True
                                    LogStop.Visible = True
                                    Label14.Visible = True
                                    extRPMaffecting.Visible = True
                                    Label60.Visible = True
                                Case 3
                                    FULLbutton.Visible = True
                                    Reset.Visible = True
                                    Label15.Visible = True
                                    LogStop.Visible = True
                                    Label14.Visible = True
                                    extRPMaffecting.Visible = True
                                    Label60.Visible = True
                            End Select
                        End If

                        ' For JT 5 or 2, this same field is read as the idle value, but only when
                        ' ExtTempSensors shows "C200", which only field 26 sets.
                        If JT = 5 Or JT = 2 Then
                            If ExtTempSensors.Text = "C200" Then
                                ' Values strictly between 560 and 640 are offset by 600, so 615
                                ' gives 15 and the range becomes -39 to 39. Anything else,
                                ' including 560 and 640, gives 0.
                                If Not (CInt(Val(tempstr)) = 0) And CInt(Val(tempstr)) < 640 And CInt(Val(tempstr)) > 560 Then
                                    HBWidleVal_Select.Value = CInt(Val(tempstr)) - 600
                                Else
                                    HBWidleVal_Select.Value = 0
                                End If
                            End If
                        End If

                    Case 55 ' HBWidle
                        ' JT 6 reads the idle value from field 55 instead, with the same "C200"
                        ' check and the same 560 to 640 range.
                        If JT = 6 Then
                            If ExtTempSensors.Text = "C200" Then
                                If Not (CInt(Val(tempstr)) = 0) And CInt(Val(tempstr)) < 640 And CInt(Val(tempstr)) > 560 Then
                                    HBWidleVal_Select.Value = CInt(Val(tempstr)) - 600
                                Else
                                    HBWidleVal_Select.Value = 0
                                End If
                            End If
                        End If

                End Select
                ' These run after every field, so MaxSpeed and MinSpeed show earlier values of
                ' maxspeedval and minspeedval until fields 48 and 49 have been decoded.
                MaxSpeed.Value = maxspeedval
                MinSpeed.Value = minspeedval
                linecount += 1
                ' cleartempstr is called before any character of the next field is stored, and
                ' tempcounter was already reset at the comma.
                cleartempstr()
            Else
                ' The character goes into tempstr at the running position, and Val reads the whole
                ' buffer when the comma arrives.
                tempstr(tempcounter) = conflineRead.Chars(charpos)
                tempcounter += 1
            End If

        Next
        ' Shown once per read, after all fields, whenever COMuse ends as "MPX". This includes the
        ' case where COMuse kept "MPX" from an earlier read because field 26 matched no CT list.
        If COMuse = "MPX" Then MsgBox("Bitte überprüfen, ob der MPX-Empfänger konfiguriert ist, ""Spannung"" und/oder ""LQI"" auf den Bus zu senden. Dann könnten die Adressen 0 und/oder 1 kollidieren!" & vbLf & vbLf & "Please check if the MPX receiver is configured to send ""voltage"" and/or ""LQI"" to the bus. The addresses 0 and/or 1 could cause a collision!")


        ' Called only after the loop, so it sees every control and field value set from this line.
        ProcessHardwareConfig()

        ' Writes the serial log mode again after ProcessHardwareConfig, so LOGmode ends as "(2)
        ' SER" whenever field 2 gave mode 2.
        If serial Then

            LOGmode.Text = "(0) OF/LV"
            LOGmode.Text = "(2) SER"
        End If

        ' The second showline call, now with every field decoded, as opposed to the call made
        ' while field 2 was being read.
        showline()


        If hottdetected Or CT = 210 Or CT = 35 Then
        Else
        End If

    End Sub


End Class
