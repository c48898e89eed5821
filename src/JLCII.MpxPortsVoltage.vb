' Event handlers of the JLCII form that turn control changes into configuration fields and then
' call showline. The MPX address lists keep every sensor address unique through the shared
' mpxsensors table: a rejected pick is rolled back into its list, and 16 marks a slot as unused.
' The serial speed code (ftdispeedclean) and the alarm line offset (altypeoffset) are combined
' into ftdispeed by two separate handlers. Other handlers encode the motor current calibration,
' clamp and convert the lowest cell voltage alarm, show adapter pictures and fill helpbox with
' German or English hints. Most setting handlers first call selb4, which blocks input until a JLog
' type is chosen.
Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the RPM list apart from the shared MPX handler. It stores the pick in mpxrpmmval and
    ''' mpxsensors(15) first, and tests for a clash only afterwards.
    ''' </summary>
    Private Sub MPXrpmM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MPXrpmM.SelectedIndexChanged
        ' selb4 shows its own message and returns True while no JLog type is chosen, so nothing is
        ' stored before that.
        If selb4() Then Exit Sub
        Dim backup As Integer
        ' The old address is kept so a clashing choice can be rolled back into both the field and
        ' the list text.
        backup = mpxrpmmval
        ' "-" means no address; 16 is the value that every uniqueness loop here treats as an
        ' unused slot.
        If MPXrpmM.Text = "-" Then
            mpxrpmmval = 16
        Else
            mpxrpmmval = CInt(MPXrpmM.Text)
        End If
        ' Slot 15 already holds the new value when the loop runs. That is why the loop skips i =
        ' 15; otherwise every pick would clash with itself.
        mpxsensors(15) = mpxrpmmval
        ' The warning for addresses 0 and 1 appears only when COMuse is "MPX", and it does not
        ' stop the choice.
        If (COMuse = "MPX" And (mpxsensors(15) = 0 Or mpxsensors(15) = 1)) Then
            MsgBox("Adressen 0 und 1 werden häufig vom Empfänger verwendet!" & vbLf & "Addresses 0 and 1 often used by the receiver!")
        End If
        ' Slots holding 16 are skipped, so any number of sensors can be switched off at once.
        ' Example: slot 3 holds 7 and 7 is picked here, so mpxrpmmval and the list text return to
        ' the backup.
        For i As Integer = 0 To 15
            If (mpxsensors(i) <> 16 And Not i = 15) Then
                If mpxsensors(i) = mpxrpmmval Then
                    ' After the rollback, the remaining iterations compare against the restored
                    ' value, not the rejected one.
                    mpxrpmmval = backup
                    If backup = 16 Then
                        ' Writing Text can select a list item and so raise this event again, this
                        ' time with the old address.
                        MPXrpmM.Text = "-"
                    Else
                        MPXrpmM.Text = backup.ToString
                    End If
                    ' The clash message is shown only for MPX; in other COMuse modes the rollback
                    ' happens silently.
                    If COMuse = "MPX" Then
                        MsgBox("Sensoradressen müssen eindeutig sein. Wählen Sie eine andere Adresse!" & vbLf & "Sensor addresses have to be unique. Choose another address!")
                    End If
                End If

            End If
        Next
        ' showline runs in every case, including after a rejected choice.
        showline()
    End Sub

    ''' <summary>
    ''' The other fifteen MPX lists, as MPXrpmM: the address ("-" is 16) goes into the list's value
    ''' and its slot of mpxsensors, in readline's order (fields 30 to 44). An address that another
    ''' slot holds is refused and the previous choice restored. readline sets the values itself.
    ''' </summary>
    Private Sub MPXaddress_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MPXubat.SelectedIndexChanged, MPXimot.SelectedIndexChanged, MPXrpmu.SelectedIndexChanged, MPXtpa.SelectedIndexChanged, MPXcapa.SelectedIndexChanged, MPXubec.SelectedIndexChanged, MPXibec.SelectedIndexChanged, MPXerpm.SelectedIndexChanged, MPXt1.SelectedIndexChanged, MPXt2.SelectedIndexChanged, MPXt3.SelectedIndexChanged, MPXt4.SelectedIndexChanged, MPXt5.SelectedIndexChanged, MPXTHR.SelectedIndexChanged, MPXPWM.SelectedIndexChanged
        ' ReadButtonPressed also ends the handler, so list changes made while a configuration is
        ' being read are neither tested nor stored here.
        If selb4() Or ReadButtonPressed Then Exit Sub
        Dim box As ComboBox = sender
        ' The array order must match mpxsensors slots 0 to 14 and the Select Case below; inserting
        ' a list anywhere else shifts every slot. Example: MPXt1 is at position 8, so it owns
        ' mpxsensors(8) and mpxt1val.
        Dim slot As Integer = Array.IndexOf(New ComboBox() {MPXubat, MPXimot, MPXrpmu, MPXtpa, MPXcapa, MPXubec, MPXibec, MPXerpm, MPXt1, MPXt2, MPXt3, MPXt4, MPXt5, MPXTHR, MPXPWM}, box)
        Dim address As Integer = 16
        ' CInt throws on any text other than a number, so the lists may hold only numbers and "-".
        If box.Text <> "-" Then address = CInt(box.Text)
        ' Advisory only: the choice still goes through after this message.
        If (COMuse = "MPX" And (address = 0 Or address = 1)) Then
            MsgBox("Adressen 0 und 1 werden häufig vom Empfänger verwendet!" & vbLf & "Addresses 0 and 1 often used by the receiver!")
        End If
        For i As Integer = 0 To 15
            ' The own slot is skipped, so picking the current address again passes, and 16 never
            ' clashes. Example: MPXubec (slot 5) set to 4 while mpxsensors(2) is 4 gets its text
            ' back from mpxsensors(5).
            If mpxsensors(i) <> 16 And i <> slot And mpxsensors(i) = address Then
                ' Restoring the text re-enters here with the previous address, which is no clash.
                If mpxsensors(slot) = 16 Then box.Text = "-" Else box.Text = mpxsensors(slot).ToString
                If COMuse = "MPX" Then
                    MsgBox("Sensoradressen müssen eindeutig sein. Wählen Sie eine andere Adresse!" & vbLf & "Sensor addresses have to be unique. Choose another address!")
                End If
                ' Returning here skips both the field write and showline, so every value stays as
                ' it was.
                Exit Sub
            End If
        Next
        ' showline copies the values into mpxsensors.
        Select Case slot
            Case 0 : mpxubatval = address
            Case 1 : mpximotval = address
            Case 2 : mpxrpmuval = address
            Case 3 : mpxtpaval = address
            Case 4 : mpxcapaval = address
            Case 5 : mpxubecval = address
            Case 6 : mpxibecval = address
            Case 7 : mpxerpmval = address
            Case 8 : mpxt1val = address
            Case 9 : mpxt2val = address
            Case 10 : mpxt3val = address
            Case 11 : mpxt4val = address
            Case 12 : mpxt5val = address
            Case 13 : mpxthrval = address
            Case 14 : mpxpwmval = address
        End Select
        ' showline has to follow the field write so that mpxsensors holds the new address before
        ' the next clash test.
        showline()
    End Sub

    Private Sub FTDIbaudrate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FTDIbaudrate.SelectedIndexChanged
        If selb4() Then Exit Sub
        ' CInt turns the baud text into a number. Values other than the four cases below stay as
        ' the raw baud number in ftdispeedclean.
        ftdispeedclean = CInt(FTDIbaudrate.Text)
        COMtext.Text = "OpenFormat live stream at " & FTDIbaudrate.Text & " baud"
        ' Maps 19200, 38400, 57600 and 115200 to codes 1 to 4. Example: 57600 gives 3, and with
        ' Alinetype "flash" ftdispeed becomes 3 + 32 = 35.
        Select Case ftdispeedclean
            Case 19200
                ftdispeedclean = 1
            Case 38400
                ftdispeedclean = 2
            Case 57600
                ftdispeedclean = 3
            Case 115200
                ftdispeedclean = 4
        End Select
        ' The warning and the yellow label appear only for code 1 in "OF livestream" mode. Every
        ' other case hides the label, so switching away clears it.
        If (ftdispeedclean = 1 And COMuse = "OF livestream") Then
            MsgBox("Verwenden Sie keine langsame SD-Karte mit dieser Baudrate für den Livestream!" & vbLf & "Don't use a slow SD card with this baudrate for the live stream!")
            warning19k2.BackColor = Color.Yellow
            warning19k2.Visible = True
        Else
            warning19k2.BackColor = Color.LightGray
            warning19k2.Visible = False
        End If
        ' The Alinetype handler computes the same sum. Both must start from ftdispeedclean, never
        ' from ftdispeed, or the offset would be added twice.
        ftdispeed = ftdispeedclean + altypeoffset
        showline()
    End Sub

    Private Sub AdapterNeeded_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdapterNeeded.Click
        ' CT below 90, except 80 to 88, shows the adapter box, and only when tempsensor is a
        ' voltage type and the box is not open yet. CT 80 to 88 and CT of 90 or more go to
        ' SolleTix25_Adaptor.
        If CT < 90 And Not (CT >= 80 And CT <= 88) Then
            If Not VoltageBox.Visible And (tempsensor = "Voltage" Or tempsensor = "Volt+digiTmp") Then
                VoltageBox.Visible = True
                VoltageBox.BringToFront()
            End If
            ' no more adapter possible
        Else
            ' VB's And and Or evaluate both operands, so rpmSENSOR.Value is read every time this
            ' condition is tested.
            If Not (tempsensor = "Voltage" And alarmlin = 0 And rpmSENSOR.Value = 0) Or tempsensor = "Voltage" Or tempsensor = "Volt+digiTmp" Then SolleTix25_Adaptor()
        End If
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        ' Unlike AdapterNeeded_Click, CT 80 to 88 takes the VoltageBox branch here.
        If CT < 90 Then
            If Not VoltageBox.Visible And (tempsensor = "Voltage" Or tempsensor = "Volt+digiTmp") Then 'Only allow if no conflicting use is selected and sensor types match
                VoltageBox.Visible = True
                VoltageBox.BringToFront()
            End If
            ' no more adapter possible
        Else
            If Not (tempsensor = "Voltage" And alarmlin = 0 And rpmSENSOR.Value = 0) Or tempsensor = "Voltage" Or tempsensor = "Volt+digiTmp" Then SolleTix25_Adaptor()
        End If
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        ' Clicking a shown picture hides it; PictureBox12, 13, 14 and 20 close themselves in the
        ' same way.
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox12.Click
        PictureBox12.Visible = False
    End Sub

    Private Sub PictureBox13_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox13.Click
        PictureBox13.Visible = False
    End Sub
    Private Sub PictureBox14_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox14.Click
        PictureBox14.Visible = False
    End Sub
    Private Sub PictureBox20_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox20.Click
        PictureBox20.Visible = False
    End Sub

    'From here on only help text handling
    Private Sub PictureBox4_MouseUp(sender As Object, e As EventArgs) Handles PictureBox4.MouseUp
        ' Help text is set only for "DE" and "EN"; any other language value leaves helpbox as it
        ' was. MouseUp and MouseHover write the same text, so a click also shows it.
        If language = "DE" Then helpbox.Text = "Klicken Sie auf das Thumbnail, um die Adapterschaltung zu sehen."
        If language = "EN" Then helpbox.Text = "Click on the thumbnail to see the adaptor's schematic."
    End Sub
    Private Sub PictureBox4_MouseHover(sender As Object, e As EventArgs) Handles PictureBox4.MouseHover
        If language = "DE" Then helpbox.Text = "Klicken Sie auf das Thumbnail, um die Adapterschaltung zu sehen."
        If language = "EN" Then helpbox.Text = "Click on the thumbnail to see the adaptor's schematic."
    End Sub
    Private Sub PictureBox6_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox6.Click
        ' PictureBox6 only opens PictureBox7; PictureBox7 closes on its own click.
        PictureBox7.Visible = True
    End Sub
    Private Sub PictureBox7_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox7.Click
        ' A hidden WinForms control receives no clicks, so a click here finds PictureBox7 visible
        ' and hides it.
        If Not PictureBox7.Visible Then
            PictureBox7.Visible = True
        Else
            PictureBox7.Visible = False
        End If
    End Sub
    Private Sub PictureBox6_MouseUp(sender As Object, e As EventArgs) Handles PictureBox6.MouseUp
        ' The MouseHover copy below must be kept in step with this text.
        If language = "DE" Then helpbox.Text = "Klicken Sie auf das Thumbnail, um die Anschlußschaltung zu sehen."
        If language = "EN" Then helpbox.Text = "Click on the thumbnail to see the connection schematic."
    End Sub
    Private Sub PictureBox6_MouseHover(sender As Object, e As EventArgs) Handles PictureBox6.MouseHover
        If language = "DE" Then helpbox.Text = "Klicken Sie auf das Thumbnail, um die Anschlußchaltung zu sehen."
        If language = "EN" Then helpbox.Text = "Click on the thumbnail to see the connection schematic."
    End Sub
    Private Sub JLog1Tx_MouseUp(sender As Object, e As EventArgs) Handles JLog1Tx.MouseUp
        ' Same pattern as the picture hints: Click-free hint on mouse release and on hover.
        If language = "DE" Then helpbox.Text = "Verwendung der TX-Ausganges."
        If language = "EN" Then helpbox.Text = "Use of the Tx output."
    End Sub
    Private Sub JLog1Tx_MouseHover(sender As Object, e As EventArgs) Handles JLog1Tx.MouseHover
        If language = "DE" Then helpbox.Text = "Verwendung der TX-Ausganges."
        If language = "EN" Then helpbox.Text = "Use of the Tx output."
    End Sub
    Private Sub Alinetype_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Alinetype.SelectedIndexChanged
        If selb4() Then Exit Sub
        ' The offsets 0, 32, 64 and 128 lie above the speed codes 1 to 4, so the sum keeps both
        ' apart. Example: "Morse" with 115200 gives 4 + 128 = 132. Any other text keeps the
        ' previous offset and linetype.
        Select Case Alinetype.Text
            Case "switch"
                altypeoffset = 0
                linetype = " (switched)"
            Case "flash"
                altypeoffset = 32
                linetype = " (flash)"
            Case "intval"
                altypeoffset = 64
                linetype = " (interval)"
            Case "Morse"
                altypeoffset = 128
                linetype = " (Morse)"
        End Select
        ftdispeed = ftdispeedclean + altypeoffset
        ' Unlike the baud rate handler, this one also calls ProcessHardwareConfig before showline.
        ProcessHardwareConfig()
        showline()
    End Sub
    Private Sub jlogselector_SelectedIndexChanged(sender As Object, e As EventArgs) Handles jlogselector.SelectedIndexChanged
    End Sub
    Private Sub ImotCal_ValueChanged(sender As Object, e As EventArgs) Handles ImotCal.ValueChanged
        ' Encodes the value as sign and magnitude: the magnitude is shifted left by one and 128
        ' marks a negative value. Example: -5 gives 10 + 128 = 138, +5 gives 10, and 0 gives 0.
        ImotCalVal = Convert.ToInt32(ImotCal.Value)
        If ImotCalVal < 0 Then
            smodeline = -1 * ImotCalVal
        Else : smodeline = ImotCalVal
        End If
        ' The shift leaves bit 0 clear. Magnitudes up to 63 stay below 128, so they never touch
        ' the sign bit.
        smodeline <<= 1
        If ImotCalVal < 0 Then smodeline = smodeline + 128
        showline()
    End Sub
    Private Sub ImotCal_Click(sender As Object, e As EventArgs) Handles ImotCal.Click
        ' CT chooses the text: 110 to 119, 120 to 129, 81 to 83 or 86 or 88 (And binds tighter
        ' than Or), and 40 to 59. Any other CT leaves helpbox unchanged.
        If language = "DE" Then
            If CT > 109 And CT < 120 Then helpbox.Text = "Motorstrom-Kalibrator, um eine Abweichung des entsprechenden Shunts im JIVE auszugleichen." & vbCrLf & vbLf & "Wirkt auf I-Motor, I-Motor/Int und, über die Berechnung im JLog, auf Capacity(mAh)." & vbCrLf & "Die Wirkung ist u.U. nicht linear zur Abweichung in mAh, da die Rohstrommessung des JIVE kalibriert wird."
            If CT > 119 And CT < 130 Then helpbox.Text = "Motorstrom-Kalibrator, um eine Abweichung des entsprechenden Shunts im Castle Creations ESC auszugleichen." & vbCrLf & vbLf & "Wirkt auf I-Motor und, über die Berechnung in JLog, auf Capacity(mAh)."
            If CT >= 81 And CT < 84 Or CT = 86 Or CT = 88 Then helpbox.Text = "Motorstrom-Kalibrator, um eine Abweichung des Stromsensors C200 auszugleichen." & vbCrLf & vbLf & "Wirkt auf I-Motor und, über die Berechnung in JLog, auf Capacity(mAh)."
            If CT > 39 And CT < 60 Then helpbox.Text = "Kalibrator, um eine Abweichung der Messungen, I-Motor, Capacity(mAh), eines KOSMIK oder Graupner/SJ BLC+T auszugleichen." & vbCrLf & vbLf & "Wirkt gleichermaßen auf I-Motor und Capacity(mAh)."
        End If
        If language = "EN" Then
            If CT > 109 And CT < 120 Then helpbox.Text = "Motor current calibrator to compensate a deviation of the corresponding shunt in the JIVE." & vbCrLf & vbLf & "Acts on I-Motor, I-Motor/Int and, by calculation in JLog, on Capacity(mAh)." & vbCrLf & "The effect may not be linear to a deviation in mAh because the raw current value from the JIVE is calibrated."
            If CT > 119 And CT < 130 Then helpbox.Text = "Motor current calibrator to compensate a deviation of the corresponding shunt in the Castle Creations ESC." & vbCrLf & vbLf & "Acts on I-Motor and, by calculation in JLog, on Capacity(mAh)."
            If CT >= 81 And CT < 84 Or CT = 86 Or CT = 88 Then helpbox.Text = "Motor current calibrator to compensate a deviation of the current sensor C200." & vbCrLf & vbLf & "Acts on I-Motor and, by calculation in JLog, on Capacity(mAh)."
            If CT > 39 And CT < 60 Then helpbox.Text = "Calibrator to compensate deviation of measurements, I-Motor, Capacity(mAh), by a KOSMIK or a Grauper/SJ BLC+T." & vbCrLf & vbLf & "Acts equally on I-Motor and Capacity(mAh)."
        End If
    End Sub
    Private Sub ImotCal_MouseHover(sender As Object, e As EventArgs) Handles ImotCal.MouseHover
        ' These are the same texts as in ImotCal_Click; edit both places together.
        If language = "DE" Then
            If CT > 109 And CT < 120 Then helpbox.Text = "Motorstrom-Kalibrator, um eine Abweichung des entsprechenden Shunts im JIVE auszugleichen." & vbCrLf & vbLf & "Wirkt auf I-Motor, I-Motor/Int und, über die Berechnung im JLog, auf Capacity(mAh)." & vbCrLf & "Die Wirkung ist u.U. nicht linear zur Abweichung in mAh, da die Rohstrommessung des JIVE kalibriert wird."
            If CT > 119 And CT < 130 Then helpbox.Text = "Motorstrom-Kalibrator, um eine Abweichung des entsprechenden Shunts im Castle Creations ESC auszugleichen." & vbCrLf & vbLf & "Wirkt auf I-Motor und, über die Berechnung in JLog, auf Capacity(mAh)."
            If CT >= 81 And CT < 84 Or CT = 86 Or CT = 88 Then helpbox.Text = "Motorstrom-Kalibrator, um eine Abweichung des Stromsensors C200 auszugleichen." & vbCrLf & vbLf & "Wirkt auf I-Motor und, über die Berechnung in JLog, auf Capacity(mAh)."
            If CT > 39 And CT < 60 Then helpbox.Text = "Kalibrator, um eine Abweichung der Messungen, I-Motor, Capacity(mAh), eines KOSMIK oder Graupner/SJ BLC+T auszugleichen." & vbCrLf & vbLf & "Wirkt gleichermaßen auf I-Motor und Capacity(mAh)."
        End If
        If language = "EN" Then
            If CT > 109 And CT < 120 Then helpbox.Text = "Motor current calibrator to compensate a deviation of the corresponding shunt in the JIVE." & vbCrLf & vbLf & "Acts on I-Motor, I-Motor/Int and, by calculation in JLog, on Capacity(mAh)." & vbCrLf & "The effect may not be linear to a deviation in mAh because the raw current value from the JIVE is calibrated."
            If CT > 119 And CT < 130 Then helpbox.Text = "Motor current calibrator to compensate a deviation of the corresponding shunt in the Castle Creations ESC." & vbCrLf & vbLf & "Acts on I-Motor and, by calculation in JLog, on Capacity(mAh)."
            If CT >= 81 And CT < 84 Or CT = 86 Or CT = 88 Then helpbox.Text = "Motor current calibrator to compensate a deviation of the current sensor C200." & vbCrLf & vbLf & "Acts on I-Motor and, by calculation in JLog, on Capacity(mAh)."
            If CT > 39 And CT < 60 Then helpbox.Text = "Calibrator to compensate deviation of measurements, I-Motor, Capacity(mAh), by a KOSMIK or a Grauper/SJ BLC+T." & vbCrLf & vbLf & "Acts equally on I-Motor and Capacity(mAh)."
        End If
    End Sub
    Private Sub jlogselector_MouseHover(sender As Object, e As EventArgs) Handles jlogselector.MouseHover
        ' The doubled quotes put literal quotation marks around the file names.
        If language = "DE" Then helpbox.Text = "CONFIG.txt einlesen, JLC erkennt JLog-Typ und Firmware-Version daraus selbst," & vbCrLf & "oder hier Typ/FW auswählen." & vbCrLf & vbLf & "Die Firmware-Version finden Sie auf der mSD-Karte in JLog2:""version.txt""  bzw. JLog1:""serial+sw.txt"""
        If language = "EN" Then helpbox.Text = "By loading CONFIG.txt JLC identifies JLog type and firmware version" & vbCrLf & "-- or select type/FW here." & vbCrLf & vbLf & "The firmware version can be found on the mSD card in JLog2:""version.txt""  or JLog1:""serial+sw.txt"" respectively."
    End Sub
    Private Sub Voltage0_ValueChanged(sender As Object, e As EventArgs) Handles Voltage0.ValueChanged
        ' Both parts are read, so the pair is checked together whichever box changed.
        v0 = Convert.ToInt32(Voltage0.Value)
        v00 = Convert.ToInt32(Voltage00.Value)
        ' LCV max 35V
        If v0 = 3 And v00 > 50 Then
            v00 = 50
            Voltage00.Value = v00
        End If
        If v0 = 2 And v00 < 25 Then
            v00 = 25
            Voltage00.Value = v00
        End If
        If v0 < 2 Then
            v0 = 2
            v00 = 25
            Voltage0.Value = v0
            Voltage00.Value = v00
        End If
        ' LCV counts hundredths of a volt above 2.25 V. Example: 3.10 V gives 85, 2.25 V gives 0,
        ' and 3.50 V gives 125.
        Dim LCV As Integer = v0 * 100 + v00 - 225           '-225
        ' CInt rounds to nearest, so the step down turns divPartFile into the floor. Example: 85 /
        ' 100 rounds to 1, 100 > 85 steps it to 0, the remainder is 85 and cellFile is 85. For
        ' 125: 1, no step, remainder 25, cellFile 125.
        Dim divPartFile As Integer = CInt(LCV / 100)
        If (divPartFile * 100 > LCV) Then divPartFile = divPartFile - 1
        Dim modPartFile As Integer = LCV - divPartFile * 100
        If divPartFile * 100 + modPartFile > LCV Then modPartFile = modPartFile - 5
        cellFile = divPartFile * 100 + modPartFile
        ' extt1 receives the converted value before showline runs; alarms are cleared after the
        ' display update.
        extt1 = cellFile
        showline()
        Handle_ClearAlarms()
    End Sub

    Private Sub Voltage00_ValueChanged(sender As Object, e As EventArgs) Handles Voltage00.ValueChanged
        ' This mirrors Voltage0_ValueChanged line for line; any change to the clamps or the
        ' conversion must be made in both handlers.
        v00 = Convert.ToInt32(Voltage00.Value)
        v0 = Convert.ToInt32(Voltage0.Value)
        If v0 = 3 And v00 > 50 Then
            v00 = 50
            Voltage00.Value = v00
        End If
        If v0 = 2 And v00 < 25 Then
            v00 = 25
            Voltage00.Value = v00
        End If
        If v0 < 2 Then
            v0 = 2
            v00 = 25
            Voltage0.Value = v0
            Voltage00.Value = v00
        End If
        Dim LCV As Integer = v0 * 100 + v00 - 225     '-225
        Dim divPartFile As Integer = CInt(LCV / 100)
        If (divPartFile * 100 > LCV) Then divPartFile = divPartFile - 1
        Dim modPartFile As Integer = LCV - divPartFile * 100
        If divPartFile * 100 + modPartFile > LCV Then modPartFile = modPartFile - 5
        cellFile = divPartFile * 100 + modPartFile
        extt1 = cellFile
        showline()
        Handle_ClearAlarms()
    End Sub
    Private Sub BaseLog_CheckedChanged(sender As Object, e As EventArgs) Handles BaseLog.CheckedChanged
        ' blog is stored for every CT; only CT 3 and 4 derive a baud preset from it.
        blog = BaseLog.Checked
        If (CT = 3 Or CT = 4) Then       'cTX needs different preset depending on JLB baseLog
            If blog Then
                baud = 1
            Else : baud = 0
            End If
        End If
        ' showline runs even when baud was left untouched.
        showline()
    End Sub
    Private Function selb4() As Boolean
        ' While justselecting is set, handlers pass even with no type chosen. selb4 only reports;
        ' each caller must Exit Sub on True itself.
        If Not jlogtypeselected And Not justselecting Then
            MsgBox("Wählen Sie zuerst einen JLog-Typ!" & vbLf & "Select a JLog type at first!")
            Return True
        End If
        Return False
    End Function
    Private Sub Voltage0_Click(sender As Object, e As EventArgs) Handles Voltage0.Click
        If language = "DE" Then helpbox.Text = "CVS16 LCV: Lowest Cell Voltage (Alarm bei Unterschreiten)" & vbCrLf & "Ganzzahliger Teil."
        If language = "EN" Then helpbox.Text = "CVS16 LCV: Lowest Cell Voltage  (alarm if dropping below)" & vbCrLf & "Integer part."
    End Sub
    Private Sub Voltage0_MouseHover(sender As Object, e As EventArgs) Handles Voltage0.MouseHover
        If language = "DE" Then helpbox.Text = "CVS16 LCV: Lowest Cell Voltage (Alarm bei Unterschreiten)" & vbCrLf & "Ganzzahliger Teil."
        If language = "EN" Then helpbox.Text = "CVS16 LCV: Lowest Cell Voltage  (alarm if dropping below)" & vbCrLf & "Integer part."
    End Sub
    Private Sub Voltage00_Click(sender As Object, e As EventArgs) Handles Voltage00.Click
        If language = "DE" Then helpbox.Text = "CVS16 LCV: Lowest Cell Voltage (Alarm bei Unterschreiten)" & vbCrLf & "Gebrochener Teil, V/100."
        If language = "EN" Then helpbox.Text = "CVS16 LCV: Lowest Cell Voltage  (alarm if dropping below)" & vbCrLf & "Fractional part, V/100."
    End Sub
    Private Sub Voltage00_MouseHover(sender As Object, e As EventArgs) Handles Voltage00.MouseHover
        If language = "DE" Then helpbox.Text = "CVS16 LCV: Lowest Cell Voltage (Alarm bei Unterschreiten)" & vbCrLf & "Gebrochener Teil, V/100."
        If language = "EN" Then helpbox.Text = "CVS16 LCV: Lowest Cell Voltage  (alarm if dropping below)" & vbCrLf & "Fractional part, V/100."
    End Sub
    Private Sub Baselog_Click(sender As Object, e As EventArgs) Handles BaseLog.Click
        If language = "DE" Then helpbox.Text = "Logging durch JTX JLog-Base An/Aus. Das Loggen durch die Bodenstation ist optional." & vbCrLf & "JLog-Air loggt bereits."
        If language = "EN" Then helpbox.Text = "Logging by JTX JLog-Base ON/OFF. Logging by the ground station is optional." & vbCrLf & "JLog-Air is already logging."
    End Sub
    Private Sub Baselog_MouseHover(sender As Object, e As EventArgs) Handles BaseLog.MouseHover
        If language = "DE" Then helpbox.Text = "Logging durch JTX JLog-Base An/Aus. Das Loggen durch die Bodenstation ist optional." & vbCrLf & "JLog-Air loggt bereits."
        If language = "EN" Then helpbox.Text = "Logging by JTX JLog-Base ON/OFF. Logging by the ground station is optional." & vbCrLf & "JLog-Air is already logging."
    End Sub
    Private Sub busmaster_Click(sender As Object, e As EventArgs) Handles busmaster.Click
        If language = "DE" Then
            ' HSS = 0 picks the text with only SPEED and ALTITUDE on 14 and 15. Any other HSS
            ' lists six addresses, 10 to 15.
            If HSS = 0 Then
                helpbox.Text = "JLog ist der Busmaster, der SM GPS-Logger einziger (Multi-)Sensor auf dem Multiplex Sensor Bus." & vbCrLf & "Konfigurieren Sie den GPS-Logger so, dass er SPEED auf der MSB-Adresse 14 und ALTITUDE auf 15 sendet." & vbCrLf & vbLf & "Ein Multiplex M-Link-Empfänger wird nicht gebraucht und kann nicht angeschlossen werden."
            Else : helpbox.Text = "JLog ist der Busmaster, der SM GPS-Logger einziger (Multi-)Sensor auf dem Multiplex Sensor Bus." & vbCrLf & "Konfigurieren Sie den GPS-Logger so, dass er SPEED auf der MSB-Adresse 14, ALTITUDE auf 15, VARIO auf 13, ENTFERNUNG auf 12, STRECKE auf 11, RICHTUNG auf 10 sendet." & vbCrLf & vbLf & "Ein Multiplex M-Link-Empfänger wird nicht gebraucht und kann nicht angeschlossen werden."
            End If
        End If
        If language = "EN" Then
            If HSS = 0 Then
                helpbox.Text = "JLog is the busmaster, the SM GPS-Logger the only (multi-)sensor." & vbCrLf & "Configure the GPS-Logger that way that it sends SPEED on MSB address 14 and ALTITUDE on 15." & vbCrLf & vbLf & "A Multiplex M-Link receiver is not needed and cannot be connected."
            Else : helpbox.Text = "JLog is the busmaster, the SM GPS-Logger the only (multi-)sensor." & vbCrLf & "Configure the GPS-Logger that way that it sends SPEED on MSB address 14, ALTITUDE on 15, VARIO on 13, DISTANCE on 12, DRIVE on 11, DIRECTION on 10." & vbCrLf & vbLf & "A Multiplex M-Link receiver is not needed and cannot be connected."
            End If
        End If
    End Sub
    Private Sub busmaster_MouseHover(sender As Object, e As EventArgs) Handles busmaster.MouseHover
        If language = "DE" Then
            ' The same HSS choice as in busmaster_Click; keep both copies alike.
            If HSS = 0 Then
                helpbox.Text = "JLog ist der Busmaster, der SM GPS-Logger einziger (Multi-)Sensor auf dem Multiplex Sensor Bus." & vbCrLf & "Konfigurieren Sie den GPS-Logger so, dass er SPEED auf der MSB-Adresse 14 und ALTITUDE auf 15 sendet." & vbCrLf & vbLf & "Ein Multiplex M-Link-Empfänger wird nicht gebraucht und kann nicht angeschlossen werden."
            Else : helpbox.Text = "JLog ist der Busmaster, der SM GPS-Logger einziger (Multi-)Sensor auf dem Multiplex Sensor Bus." & vbCrLf & "Konfigurieren Sie den GPS-Logger so, dass er SPEED auf der MSB-Adresse 14, ALTITUDE auf 15, VARIO auf 13, ENTFERNUNG auf 12, STRECKE auf 11, RICHTUNG auf 10 sendet." & vbCrLf & vbLf & "Ein Multiplex M-Link-Empfänger wird nicht gebraucht und kann nicht angeschlossen werden."
            End If
        End If
        If language = "EN" Then
            If HSS = 0 Then
                helpbox.Text = "JLog is the busmaster, the SM GPS-Logger the only (multi-)sensor." & vbCrLf & "Configure the GPS-Logger that way that it sends SPEED on MSB address 14 and ALTITUDE on 15." & vbCrLf & vbLf & "A Multiplex M-Link receiver is not needed and cannot be connected."
            Else : helpbox.Text = "JLog is the busmaster, the SM GPS-Logger the only (multi-)sensor." & vbCrLf & "Configure the GPS-Logger that way that it sends SPEED on MSB address 14, ALTITUDE on 15, VARIO on 13, DISTANCE on 12, DRIVE on 11, DIRECTION on 10." & vbCrLf & vbLf & "A Multiplex M-Link receiver is not needed and cannot be connected."
            End If
        End If
    End Sub
    Private Sub Sniffer_Click(sender As Object, e As EventArgs) Handles Sniffer.Click
        ' These texts name addresses 2 and 3, while the busmaster texts use 14 and 15; keep the
        ' Click and MouseHover copies in both languages identical.
        If language = "DE" Then helpbox.Text = "JLog und der SM GPS-Logger sind Multisensoren auf dem Multiplex Sensor Bus. JLog sniffert SPEED und ALTITUDE des GPS-Loggers vom Bus." & vbCrLf & "Konfigurieren Sie den GPS-Logger so, dass er SPEED auf der MSB-Adresse 2 und ALTITUDE auf 3 sendet." & vbCrLf & vbLf & "Ein Multiplex M-Link-Empfänger MUSS angeschlossen sein, er agiert als Busmaster und sendet Busdaten als Telemetrie."
        If language = "EN" Then helpbox.Text = "JLog and the SM GPS-Logger are multi-sensors on the Multiplex Sensor Bus. JLog sniffers SPEED and ALTITUDE data of the GPS-Logger from the bus." & vbCrLf & "Configure the GPS-Logger that way that it sends SPEED on MSB address 2 and ALTITUDE on 3." & vbCrLf & vbLf & "A Multiplex M-Link receiver HAVE to be connected, acting as busmaster and transmitting bus data via telemetry."
    End Sub
    Private Sub Sniffer_MouseHover(sender As Object, e As EventArgs) Handles Sniffer.MouseHover
        If language = "DE" Then helpbox.Text = "JLog und der SM GPS-Logger sind Multisensoren auf dem Multiplex Sensor Bus. JLog sniffert SPEED und ALTITUDE des GPS-Loggers vom Bus." & vbCrLf & "Konfigurieren Sie den GPS-Logger so, dass er SPEED auf der MSB-Adresse 2 und ALTITUDE auf 3 sendet." & vbCrLf & vbLf & "Ein Multiplex M-Link-Empfänger MUSS angeschlossen sein, er agiert als Busmaster und sendet Busdaten als Telemetrie."
        If language = "EN" Then helpbox.Text = "JLog and the SM GPS-Logger are multi-sensors on the Multiplex Sensor Bus. JLog sniffers SPEED and ALTITUDE data of the GPS-Logger from the bus." & vbCrLf & "Configure the GPS-Logger that way that it sends SPEED on MSB address 2 and ALTITUDE on 3." & vbCrLf & vbLf & "A Multiplex M-Link receiver HAVE to be connected, acting as busmaster and transmitting bus data via telemetry."
    End Sub

End Class
