' Handles the form's sensor-selection controls: the external temperature-sensor combo boxes and
' the RPM pulse controls. Several combo boxes mirror one choice. ExtTempSensors is the master and
' ExtTempSensors_reduced offers a subset, while ExtTempSensors2 or ExtTempSensors22 holds the
' extended list, picked by platinum. The extended and reduced handlers copy their choice into
' ExtTempSensors, whose handler checks it against CT, shows or hides the threshold controls and
' resets alarm and RPM state where needed. The RPM handlers keep PPR, motor and BL consistent with
' their checkboxes, and most handlers end by calling ProcessHardwareConfig() so the derived
' configuration follows each change.
Imports System.IO.Ports
Imports Microsoft.VisualBasic.PowerPacks.Vs


Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the master choice against CT and rebuilds the dependent controls. It may write
    ''' ExtTempSensors.Text several times, which can raise this event again, so ETSsaved and
    ''' ts_lastselection carry the last accepted choice between passes.
    ''' </summary>
    Private Sub ExtTempSensors_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtTempSensors.SelectedIndexChanged

        ' When selb4() returns True the handler returns at once and no field or control below is
        ' touched.
        If selb4() Then Exit Sub

        ' Mirror the choice into the extended combo box in use; platinum picks ExtTempSensors22
        ' over ExtTempSensors2.
        If Not platinum Then
            ExtTempSensors2.Text = ExtTempSensors.Text
        Else
            ExtTempSensors22.Text = ExtTempSensors.Text
        End If

        ' The reduced combo box is only synced for the two choices it shares, "digital" and
        ' "none"; any other choice leaves its text unchanged.
        If ExtTempSensors.Text = "digital" Or ExtTempSensors.Text = "none" Then ExtTempSensors_reduced.Text = ExtTempSensors.Text

        pitotmsg = False

        ' A CT outside both 80..88 and 131..138 enables all the limit controls. Example: CT = 85
        ' lies in 80..88, so the Else branch runs instead and enables them only selectively.
        If (CT < 80 Or CT > 88) And Not (CT >= 131 And CT <= 138) Then
            ImotCal.Visible = True
            Label87.Visible = True
            Label88.Visible = True
            mAhPreWarnButton.Enabled = True
            CapaLimit.Enabled = True
            tempPAlimit.Enabled = True
            VolLimit0.Enabled = True
            VolLimit1.Enabled = True
            UbecDip.Enabled = True
            ' On this path "C200" is not kept: both branches put back ETSsaved, the choice
            ' accepted on the previous pass.
            If ExtTempSensors.Text = "C200" Then
                If CT > 219 And CT < 249 Then  'geht nur mit AVO
                    ExtTempSensors.Text = ETSsaved
                Else
                    ExtTempSensors.Text = ETSsaved
                End If
            End If
        Else
            ' Inside the two CT ranges the calibration labels and capacity limit follow the "C200"
            ' choice, and the pre-warning button is enabled for it only when CT is 81.
            If ExtTempSensors.Text = "C200" Then
                ImotCal.Visible = True
                Label87.Visible = True
                Label88.Visible = True
                If CT = 81 Then mAhPreWarnButton.Enabled = True
                CapaLimit.Enabled = True
            Else
                ImotCal.Visible = False
                Label87.Visible = False
                Label88.Visible = False
                mAhPreWarnButton.Enabled = False
                CapaLimit.Enabled = False
            End If
            tempPAlimit.Enabled = False
            ' The voltage limits and UbecDip are enabled only for the DB2 entries tested here; any
            ' other DB2 text disables them.
            If Not (DB2.Text = "CVS16" Or DB2.Text = "CVS+HV²BEC") Then
                VolLimit0.Enabled = False
                VolLimit1.Enabled = False
            Else
                VolLimit0.Enabled = True
                VolLimit1.Enabled = True
            End If
            If Not (DB2.Text = "HV²BEC" Or DB2.Text = "CVS+HV²BEC") Then
                UbecDip.Enabled = False
            Else
                UbecDip.Enabled = True
            End If
        End If
        ' ETSsaved is written after the "C200" check, so a later rejected "C200" falls back to
        ' this value.
        ETSsaved = ExtTempSensors.Text

        ' For these ten CT values "analog" is refused. The previous choice is restored if it was
        ' neither "analog" nor "none"; otherwise "none" is set. Either way the RPM pulses and
        ' alarm lines are then zeroed.
        If (CT = 224 Or CT = 234 Or CT = 244 Or CT = 214 Or CT = 204 Or CT = 194 Or CT = 114 Or CT = 44 Or CT = 54 Or CT = 84) _
           And ExtTempSensors.Text = "analog" Then
            If ts_lastselection <> "analog" And ts_lastselection <> "none" Then
                ExtTempSensors.Text = ts_lastselection

                If ExtTempSensors.Text = "digital" Or ExtTempSensors.Text = "Volt+digiTmp" Then
                    MsgBox("Digitale Sensoren: 1-Draht-Bus (plus Stromversorgung): Jeder Sensor hat eine weltweit eindeutige ID (ROMcode). Sie müssen einmalig herausfinden, welcher Sensor welcher der 3 Temperaturen zugeordnet ist!" & vbLf _
                        & vbLf + Chr(13) + "Digital sensors: 1-wire-bus (plus power supply): Each sensor has a world-wide unique ID (ROMcode). You one-time need to find out which sensor belongs to which of the 3 temperatures!")

                    ' An extt1 of -1 is replaced by -2 in both the field and the ExtTemp1 control;
                    ' any other value is left alone. The same step repeats further down.
                    If extt1 = -1 Then
                        extt1 = -2
                        ExtTemp1.Value = -2
                    End If

                End If
            Else
                ExtTempSensors.Text = "none"
            End If
            tempsensor = ExtTempSensors.Text
            rpmSENSOR.Value = 0
            AlarmLines.Value = 0
            alarmlin = 0
            outalarm = 0
            Alarmsused.BackColor = Color.LightGray
        End If

        ' Written after the correction above, so for those ten CT values ts_lastselection does not
        ' keep "analog".
        ts_lastselection = ExtTempSensors.Text

        ' CT must be in this list for any external temperature sensor to be allowed. Any other CT
        ' forces "none", disables both combo boxes and zeroes the RPM and alarm settings. Example:
        ' CT = 1 is not listed, so the combo boxes are greyed out. The list holds the same values
        ' as the one tested further below.
        If Not (CT = 221) And Not (CT = 222) And Not (CT = 223) And Not (CT = 224) And Not (CT = 226) And Not (CT = 228) And Not (CT = 231) And Not (CT = 232) And Not (CT = 233) And Not (CT = 234) And Not (CT = 236) And Not (CT = 238) And Not (CT = 241) And Not (CT = 242) And Not (CT = 243) And Not (CT = 244) And Not (CT = 246) And Not (CT = 248) And Not (CT = 211) And Not (CT = 201) And Not (CT = 191) And Not (CT = 212) And Not (CT = 202) And Not (CT = 192) And Not (CT = 213) And Not (CT = 203) And Not (CT = 193) And Not (CT = 214) And Not (CT = 204) And Not (CT = 194) And Not (CT = 216) And Not (CT = 206) And Not (CT = 196) And Not (CT = 218) And Not (CT = 208) And Not (CT = 198) And Not (CT = 111) And Not (CT = 112) And Not (CT = 113) And Not (CT = 114) And Not (CT = 116) And Not (CT = 41) And Not (CT = 42) And Not (CT = 43) And Not (CT = 44) And Not (CT = 46) And Not (CT = 51) And Not (CT = 52) And Not (CT = 53) And Not (CT = 54) And Not (CT = 56) And Not (CT = 81) And Not (CT = 82) And Not (CT = 83) And Not (CT = 84) And Not (CT = 86) And Not (CT = 118) And Not (CT = 48) And Not (CT = 58) And Not (CT = 88) Then
            ExtTempSensors.Text = "none"
            ExtTempSensors_reduced.Text = "none"
            ExtTempSensors.Enabled = False
            ExtTempSensors_reduced.Enabled = False
            tempsensor = ExtTempSensors.Text

            rpmSENSOR.Value = 0
            AlarmLines.Value = 0
            alarmlin = 0
            outalarm = 0
            Alarmsused.BackColor = Color.LightGray

        Else
            ExtTempSensors.Enabled = True
            ExtTempSensors_reduced.Enabled = True
        End If

        ' For the ten CT values handled earlier, only "digital" or "none" may remain; any other
        ' choice becomes "none" here.
        If (CT = 224 Or CT = 234 Or CT = 244 Or CT = 214 Or CT = 204 Or CT = 194 Or CT = 114 Or CT = 44 Or CT = 54 Or CT = 84) _
           And ExtTempSensors.Text <> "none" Then
            If ExtTempSensors.Text <> "digital" Then
                ExtTempSensors.Text = "none"
            End If
        End If

        ' For a listed CT, a "digital" or "Volt+digiTmp" choice shows the bilingual notice that
        ' each 1-wire sensor's ROM code must be matched once to one of the three temperatures.
        If (CT = 221 Or CT = 222 Or CT = 223 Or CT = 224 Or CT = 226 Or CT = 228 Or CT = 231 Or CT = 232 Or CT = 233 Or CT = 234 Or CT = 236 Or CT = 238 Or CT = 241 Or CT = 242 Or CT = 243 Or CT = 244 Or CT = 246 Or CT = 248 Or CT = 211 Or CT = 201 Or CT = 191 Or CT = 212 Or CT = 202 Or CT = 192 Or CT = 213 Or CT = 203 Or CT = 193 Or CT = 214 Or CT = 204 Or CT = 194 Or CT = 216 Or CT = 206 Or CT = 196 Or CT = 218 Or CT = 208 Or CT = 198 Or CT = 111 Or CT = 112 Or CT = 113 Or CT = 114 Or CT = 116 Or CT = 41 Or CT = 42 Or CT = 43 Or CT = 44 Or CT = 46 Or CT = 51 Or CT = 81 Or CT = 52 Or CT = 82 Or CT = 53 Or CT = 83 Or CT = 54 Or CT = 84 Or CT = 56 Or CT = 86 Or CT = 118 Or CT = 48 Or CT = 58 Or CT = 88) _
           And ExtTempSensors.Text <> "none" Then
            If ExtTempSensors.Text = "digital" Or ExtTempSensors.Text = "Volt+digiTmp" Then
                MsgBox("Digitale Sensoren: 1-Draht-Bus (plus Stromversorgung): Jeder Sensor hat eine weltweit eindeutige ID (ROMcode). Sie müssen einmalig herausfinden, welcher Sensor welcher der 3 Temperaturen zugeordnet ist!" & vbLf _
                    & vbLf + Chr(13) + "Digital sensors: 1-wire-bus (plus power supply): Each sensor has a world-wide unique ID (ROMcode). You one-time need to find out which sensor belongs to which of the 3 temperatures!")
                If extt1 = -1 Then
                    extt1 = -2
                    ExtTemp1.Value = -2
                End If
            End If
        End If

        ' tempsensor takes the final text, after every correction above.
        tempsensor = ExtTempSensors.Text

        ' The visibility blocks below run in order, and later blocks override earlier ones. For
        ' "analog", this block shows ExtTemp3 and a later block hides ExtTemp2, 4 and 5.
        If ExtTempSensors.Text = "analog" Then
            Label38.Visible = True
            Label39.Visible = True
            Label39.Text = "ExtTemp1"
            ExtTemp3.Visible = True
            ET3gt.Visible = True
            ET3lt.Visible = True
            ExtTemp3.Enabled = True
            ET3gt.Enabled = True
            ET3lt.Enabled = True
            tempsensorsused.BackColor = Color.LawnGreen

        End If

        ' Choices without temperature inputs ("none", "Pitot", "BID") hide every ExtTemp threshold
        ' control and its labels.
        If ExtTempSensors.Text = "none" Or ExtTempSensors.Text = "Pitot" Or ExtTempSensors.Text = "BID" Then
            Label34.Visible = False
            Label35.Visible = False
            ExtTemp1.Visible = False
            ET1gt.Visible = False
            ET1lt.Visible = False
            Label36.Visible = False
            Label37.Visible = False
            Label38.Visible = False
            Label39.Visible = False
            Label42.Visible = False
            Label43.Visible = False
            Label44.Visible = False
            Label45.Visible = False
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
        End If

        ' With platinum and "C200" in ExtTempSensors22, all temperature controls are hidden and
        ' ExtTemp1 is disabled. Alarm lines and RPM pulses are cleared, whatever ExtTempSensors
        ' shows.
        If platinum And ExtTempSensors22.Text = "C200" Then
            outalarm = 0
            alarmlin = 0
            AlarmLines.Value = alarmlin
            rpmSENSOR.Value = 0
            ExtTemp1.Visible = False
            ET1gt.Visible = False
            ET1lt.Visible = False
            ExtTemp1.Enabled = False
            ET1gt.Enabled = False
            ET1lt.Enabled = False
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

        ' Digital choices show and enable ExtTemp2 to ExtTemp5 with their gt/lt controls and
        ' retitle the labels. ExtTemp1's own visibility is not changed in this block.
        If ExtTempSensors.Text = "digital" Or ExtTempSensors.Text = "Volt+digiTmp" Then
            Label38.Visible = True
            Label39.Visible = True
            Label39.Text = "ExtTemp1"
            Label42.Visible = True
            Label43.Visible = True
            Label43.Text = "ExtTemp3"
            Label44.Visible = True
            Label45.Visible = True
            Label45.Text = "ExtTemp2"
            ExtTemp3.Visible = True
            ET3gt.Visible = True
            ET3lt.Visible = True
            ExtTemp4.Visible = True
            ET4gt.Visible = True
            ET4lt.Visible = True
            ExtTemp5.Visible = True
            ET5gt.Visible = True
            ET5lt.Visible = True
            ExtTemp2.Enabled = True
            ET2gt.Enabled = True
            ET2lt.Enabled = True
            ExtTemp3.Enabled = True
            ET3gt.Enabled = True
            ET3lt.Enabled = True
            ExtTemp4.Enabled = True
            ET4gt.Enabled = True
            ET4lt.Enabled = True
            ExtTemp5.Enabled = True
            ET5gt.Enabled = True
            ET5lt.Enabled = True
            tempsensorsused.BackColor = Color.LawnGreen
        End If

        ' For "analog" this leaves only ExtTemp1 and ExtTemp3 in use. "Voltage" hides ExtTemp2, 4
        ' and 5 but leaves ExtTemp3 as an earlier pass set it.
        If ExtTempSensors.Text = "analog" Or ExtTempSensors.Text = "Voltage" Then
            Label36.Visible = False
            Label37.Visible = False
            Label42.Visible = False
            Label43.Visible = False
            Label44.Visible = False
            Label45.Visible = False
            ExtTemp2.Visible = False
            ET2gt.Visible = False
            ET2lt.Visible = False
            ExtTemp4.Visible = False
            ET4gt.Visible = False
            ET4lt.Visible = False
            ExtTemp5.Visible = False
            ET5gt.Visible = False
            ET5lt.Visible = False
            ExtTemp2.Enabled = False
            ET2gt.Enabled = False
            ET2lt.Enabled = False
            ExtTemp4.Enabled = False
            ET4gt.Enabled = False
            ET4lt.Enabled = False
            ExtTemp5.Enabled = False
            ET5gt.Enabled = False
            ET5lt.Enabled = False
        End If
        ' The green indicator is set only for analog or digital choices and greyed only for
        ' "none"; any other choice keeps the previous colour.
        If ExtTempSensors.Text = "none" Then tempsensorsused.BackColor = Color.LightGray

        ' exttempsensors_last holds the accepted choice before ProcessHardwareConfig() rebuilds
        ' the configuration from it.
        exttempsensors_last = ExtTempSensors.Text
        ProcessHardwareConfig()
    End Sub

    ''' <summary>
    ''' Forwards the reduced choice to ExtTempSensors, whose handler does the checks, and to the
    ''' extended box in use. It does not call ProcessHardwareConfig() itself.
    ''' </summary>
    Private Sub ExtTempSensors_reduced_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtTempSensors_reduced.SelectedIndexChanged
        ExtTempSensors.Text = ExtTempSensors_reduced.Text
        If Not platinum Then
            ExtTempSensors2.Text = ExtTempSensors_reduced.Text
        Else
            ExtTempSensors22.Text = ExtTempSensors_reduced.Text
        End If

    End Sub


    ''' <summary>
    ''' Handles the extended list used when platinum is False. The three bus-device entries are
    ''' accepted only for JT 2 or 5 and when COMuse is neither of the two excluded values. Otherwise
    ''' every one of them is rejected and savedETS2, the last accepted entry, is restored.
    ''' </summary>
    Private Sub ExtTempSensors2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtTempSensors2.SelectedIndexChanged
        ' Both entries that include the BEC show a bilingual warning that newer BEC units use a
        ' changed bus address and may need other logger firmware.
        If ExtTempSensors2.Text = "HV²BEC" Or ExtTempSensors2.Text = "CVS+HV²BEC" Then
            MsgBox("Achtung! Neuere Versionen des HV²BEC, insbesondere ""HV2MINI v3"", verwenden einen Main Chip, dessen Bus-Adressierung durch den Hersteller kurzfristig geändert wurde!" & vbLf _
                & "Sollte JLog keine Daten vom BEC lesen, benötigen Sie eine geänderte Firmware für JLog." & vbLf _
                & "Bitte kontaktieren Sie mich unter firmware@logger-support.example, um diese JLog-Firmware zu erhalten!" & vbLf _
                & "--------------------------------------------------------------------------------" & vbLf _
                & "Attention! Latest versions of the HV²BEC, especially ""HV2MINI v3"", have a main chip with different bus adressing, short term changed by its manufacturer!" & vbLf _
                & "Should JLog not read data from BEC, you will need a modified firmware for JLog." & vbLf _
                & "Please contact me at firmware@logger-support.example to get this JLog firmware!")
        End If
        If ExtTempSensors2.Text = "CVS16" Or ExtTempSensors2.Text = "HV²BEC" Or ExtTempSensors2.Text = "CVS+HV²BEC" Then
            If (ExtTempSensors2.Text = "CVS16" Or ExtTempSensors2.Text = "CVS+HV²BEC") Then
                ' The CVS part needs JT 2 or 5, CT outside 120..129 and an allowed COMuse. Only
                ' then are CVSena set and the extra form built by CreateMyFormCVS(), and HVBECena
                ' follows whether the combined entry was chosen.
                If (JT = 2 Or JT = 5) And Not (CT > 119 And CT < 130) And Not COMuse = "HiTec" And Not COMuse = "SPEKTRUM" Then
                    CVSena = True
                    MsgBox("CVS16 ist nicht offiziell unterstützt auf diesem JLog-Typ, weil ein Eigenbaukabel benötigt wird." & vbLf _
                         & vbLf + "CVS16 is not officially supported on this JLog model because it needs a DIY cable.")
                    If ExtTempSensors2.Text = "CVS+HV²BEC" Then
                        HVBECena = True
                    Else
                        HVBECena = False
                        HVv3Button.Visible = False
                        HVv3Label.Visible = False
                        HVBECv3 = False
                    End If
                    CreateMyFormCVS()
                End If
            End If
            ' Acceptance test for all three bus-device entries. Example: JT = 2 and CT = 125 fail
            ' because 125 lies in 120..129, so the Else branch clears every device flag and
            ' restores savedETS2.
            If (JT = 2 Or JT = 5) And (Not (CT > 119 And CT < 130) Or (CT > 219 And CT < 249)) And Not (COMuse = "HiTec") And Not (COMuse = "SPEKTRUM") Then
                If ExtTempSensors2.Text = "HV²BEC" Then
                    HVBECena = True
                    CVSena = False
                End If
                ' savedETS2 is only updated on accepted entries, so it always serves as the
                ' fallback when a later entry is rejected.
                savedETS2 = ExtTempSensors2.Text
                ExtTempSensors.Text = ExtTempSensors2.Text
            Else
                CVSena = False
                HVBECena = False
                HVv3Button.Visible = False
                HVv3Label.Visible = False
                HVBECv3 = False
                ' Writing the restored text back may raise this handler again, now with the
                ' earlier accepted entry.
                ExtTempSensors2.Text = savedETS2
                ExtTempSensors.Text = ExtTempSensors2.Text
            End If
        Else
            CVSena = False
            HVBECena = False
            HVv3Button.Visible = False
            HVv3Label.Visible = False
            HVBECv3 = False
            savedETS2 = ExtTempSensors2.Text
            ExtTempSensors.Text = ExtTempSensors2.Text
        End If

        ' Any entry except "none" marks temperature sensors as used.
        If Not ExtTempSensors2.Text = "none" Then
            tempsensorsused.BackColor = Color.LawnGreen
        Else
            tempsensorsused.BackColor = Color.LightGray
        End If

        ' Bus-device entries reach ExtTempSensors only through the branches above; every other
        ' entry is copied again here.
        If Not ExtTempSensors2.Text = "CVS16" And Not ExtTempSensors2.Text = "HV²BEC" And Not ExtTempSensors2.Text = "CVS+HV²BEC" _
            Then ExtTempSensors.Text = ExtTempSensors2.Text

        If ExtTempSensors2.Text = "digital" Or ExtTempSensors2.Text = "none" Then ExtTempSensors_reduced.Text = ExtTempSensors2.Text

        ProcessHardwareConfig()
        showline()

    End Sub

    ''' <summary>
    ''' Applies the same rules as the ExtTempSensors2 handler to the list used when platinum is
    ''' True. The only difference is that the final copy into ExtTempSensors also skips "C200".
    ''' </summary>
    Private Sub ExtTempSensors22_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtTempSensors22.SelectedIndexChanged
        If ExtTempSensors22.Text = "CVS16" Or ExtTempSensors22.Text = "HV²BEC" Or ExtTempSensors22.Text = "CVS+HV²BEC" Then
            If (ExtTempSensors22.Text = "CVS16" Or ExtTempSensors22.Text = "CVS+HV²BEC") Then
                If (JT = 2 Or JT = 5) And Not (CT > 119 And CT < 130) And Not COMuse = "HiTec" And Not COMuse = "SPEKTRUM" Then
                    CVSena = True
                    MsgBox("CVS16 ist nicht offiziell unterstützt auf diesem JLog-Typ, weil ein Eigenbaukabel benötigt wird." & vbLf _
                         & vbLf + "CVS16 is not officially supported on this JLog model because it needs a DIY cable.")
                    If ExtTempSensors22.Text = "CVS+HV²BEC" Then
                        HVBECena = True
                    Else
                        HVBECena = False
                        HVv3Button.Visible = False
                        HVv3Label.Visible = False
                        HVBECv3 = False
                    End If
                    CreateMyFormCVS()
                End If
            End If
            If (JT = 2 Or JT = 5) And (Not (CT > 119 And CT < 130) Or (CT > 219 And CT < 249)) And Not (COMuse = "HiTec") And Not (COMuse = "SPEKTRUM") Then
                If ExtTempSensors22.Text = "HV²BEC" Then
                    HVBECena = True
                    CVSena = False
                End If
                savedETS2 = ExtTempSensors22.Text
                ExtTempSensors.Text = ExtTempSensors22.Text
            Else
                CVSena = False
                HVBECena = False
                HVv3Button.Visible = False
                HVv3Label.Visible = False
                HVBECv3 = False
                ExtTempSensors22.Text = savedETS2
                ExtTempSensors.Text = ExtTempSensors22.Text
            End If
        Else
            CVSena = False
            HVBECena = False
            HVv3Button.Visible = False
            HVv3Label.Visible = False
            HVBECv3 = False
            savedETS2 = ExtTempSensors22.Text
            ExtTempSensors.Text = ExtTempSensors22.Text
        End If

        If Not ExtTempSensors22.Text = "none" Then
            tempsensorsused.BackColor = Color.LawnGreen
        Else
            tempsensorsused.BackColor = Color.LightGray
        End If

        If Not ExtTempSensors22.Text = "CVS16" And Not ExtTempSensors22.Text = "HV²BEC" And Not ExtTempSensors22.Text = "CVS+HV²BEC" And Not ExtTempSensors22.Text = "C200" _
            Then ExtTempSensors.Text = ExtTempSensors22.Text
        If ExtTempSensors22.Text = "digital" Or ExtTempSensors22.Text = "none" Then ExtTempSensors_reduced.Text = ExtTempSensors22.Text
        ProcessHardwareConfig()
        showline()
    End Sub

    ''' <summary>
    ''' Derives PPR from rpmSENSOR. For CT 1, 6, 16 or 23, pulses are allowed only while no external
    ''' temperature sensor is chosen, and a non-zero alarm-line count is then cleared.
    ''' </summary>
    Private Sub rpmSENSOR_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rpmSENSOR.ValueChanged

        If selb4() Then Exit Sub

        If CT = 1 Or CT = 23 Or CT = 16 Or CT = 6 Then 'We only have pulsecounts for opto-coupler input (TG/RX/RSM)
            If ExtTempSensors.Text = "none" Then
                If Not AlarmLines.Value = 0 Then
                    AlarmLines.Value = 0
                    alarmlin = 0
                    outalarm = 0
                    Alarmsused.BackColor = Color.LightGray
                End If
                PPR = Convert.ToInt32(rpmSENSOR.Value)
            Else
                ' With a temperature sensor chosen the spinner is reset and the handler returns
                ' before PPR or ProcessHardwareConfig() is touched.
                rpmSENSOR.Value = 0
                Exit Sub
            End If
        Else
            ' For CT 51, a non-zero pulse count with a temperature sensor chosen clears the alarm
            ' lines. For every CT outside the first group, PPR ends up with the spinner value.
            If CT = 51 Then
                If Not ExtTempSensors.Text = "none" And rpmSENSOR.Value > 0 Then
                    AlarmLines.Value = 0
                    alarmlin = 0
                    outalarm = 0
                    Alarmsused.BackColor = Color.LightGray
                End If
                PPR = Convert.ToInt32(rpmSENSOR.Value) 'Cycle Freq sensor can handle some more pulses
            End If
            PPR = Convert.ToInt32(rpmSENSOR.Value) 'dig tempsensors can give us rpm, too
        End If


        ' A PPR of 0 turns off every RPM option, including logging of external RPM, and sets
        ' LSextrpm back to 0.
        If PPR = 0 Then
            motor = False
            rpmMot.Checked = False
            BL = False
            rpmBL.Checked = False
            rpmMot.Enabled = False
            rpmBL.Enabled = False
            rpmPoles.Enabled = False
            extRPMaffecting.Checked = False 'default to not log extern rpm
            extRPMaffecting.Enabled = False
            LSextrpm = 0 ' default to log according to throttle value
        Else
            rpmMot.Enabled = True
            ' extRPMaffecting is re-enabled only when LogStop is checked.
            If LogStop.Checked Then extRPMaffecting.Enabled = True
            ' While rpmBL is checked the pulse count is pinned to 1. Example: entering 3 with
            ' rpmBL checked ends with rpmSENSOR at 1 and PPR = 1.
            If rpmBL.Checked Then
                rpmSENSOR.Value = 1
                PPR = 1
            End If
        End If

        ProcessHardwareConfig()
    End Sub


    ''' <summary>
    ''' motor can only become True while PPR &gt; 0; checking rpmMot with PPR = 0 unchecks it again.
    ''' Unchecking also clears BL and disables the BL and pole controls, so BL never stays True
    ''' without motor.
    ''' </summary>
    Private Sub rpmMot_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rpmMot.CheckedChanged

        If selb4() Then Exit Sub
        If rpmMot.Checked Then
            If PPR > 0 Then
                motor = True
                rpmBL.Enabled = True
            Else
                motor = False
                rpmMot.Checked = False
            End If
        Else
            motor = False
            BL = False
            rpmBL.Checked = False
            rpmBL.Enabled = False
            rpmPoles.Enabled = False
        End If

        ProcessHardwareConfig()
    End Sub


    ''' <summary>
    ''' Checking rpmBL sets BL, enables rpmPoles and forces rpmSENSOR and PPR to 1. Changing the
    ''' spinner value raises rpmSENSOR_ValueChanged, which keeps PPR at 1 while rpmBL stays checked.
    ''' </summary>
    Private Sub rpmBL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rpmBL.CheckedChanged

        If selb4() Then Exit Sub
        If rpmBL.Checked Then
            BL = True
            rpmPoles.Enabled = True
            rpmSENSOR.Value = 1
            PPR = 1
        Else
            BL = False
            rpmPoles.Enabled = False
        End If
        ProcessHardwareConfig()
    End Sub


End Class
