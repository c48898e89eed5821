' Part of the JLCII form that reacts to mouse and value events on the settings controls. The
' MouseUp and MouseHover handlers put bilingual help text into helpbox, picked by the shared
' language field and, for the adapter notice, by CT. The ExtTemp value handlers copy each
' control's value into extt1 to extt5 and skip the value -1, using last_et1 to last_et5 to tell
' the direction of travel. The ETnGT/ETnLT pairs keep one box of each pair checked and record the
' choice in ext2c to ext5c as 0 or 1. Each value or check change ends by calling showline,
' Handle_ClearAlarms or ProcessHardwareConfig to bring the rest of the form up to date.
Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the values "DE" and "EN" of language are handled, so for any other value helpbox keeps
    ''' whatever text it had before.
    ''' </summary>
    Private Sub MPXt3Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles MPXt3.MouseUp

        If (language = "DE") Then helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" & vbCrLf & "Die Adresse bestimmt die Position des Wertes im Sender-Display." & vbCrLf & vbLf & "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        If (language = "EN") Then helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" & vbCrLf & "The address defines the values position in the senser's display." & vbCrLf & vbLf & "Take heed of the reference notes in the manual concerning M-Link telemetry!"

    End Sub
    ''' <summary>
    ''' Hover and MouseUp set the same text, so the help shows up whether the user points at the
    ''' control or clicks it; edits to the wording must go into both handlers and into the MPXt4 and
    ''' MPXt5 copies below.
    ''' </summary>
    Private Sub MPXt3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MPXt3.MouseHover

        If (language = "DE") Then helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" & vbCrLf & "Die Adresse bestimmt die Position des Wertes im Sender-Display." & vbCrLf & vbLf & "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        If (language = "EN") Then helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" & vbCrLf & "The address defines the values position in the senser's display." & vbCrLf & vbLf & "Take heed of the reference notes in the manual concerning M-Link telemetry!"

    End Sub
    Private Sub MPXt4Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles MPXt4.MouseUp

        If (language = "DE") Then helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" & vbCrLf & "Die Adresse bestimmt die Position des Wertes im Sender-Display." & vbCrLf & vbLf & "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        If (language = "EN") Then helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" & vbCrLf & "The address defines the values position in the senser's display." & vbCrLf & vbLf & "Take heed of the reference notes in the manual concerning M-Link telemetry!"

    End Sub
    Private Sub MPXt4_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MPXt4.MouseHover

        If (language = "DE") Then helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" & vbCrLf & "Die Adresse bestimmt die Position des Wertes im Sender-Display." & vbCrLf & vbLf & "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        If (language = "EN") Then helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" & vbCrLf & "The address defines the values position in the senser's display." & vbCrLf & vbLf & "Take heed of the reference notes in the manual concerning M-Link telemetry!"

    End Sub
    Private Sub MPXt5Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles MPXt5.MouseUp

        If (language = "DE") Then helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" & vbCrLf & "Die Adresse bestimmt die Position des Wertes im Sender-Display." & vbCrLf & vbLf & "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        If (language = "EN") Then helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" & vbCrLf & "The address defines the values position in the senser's display." & vbCrLf & vbLf & "Take heed of the reference notes in the manual concerning M-Link telemetry!"

    End Sub
    Private Sub MPXt5_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MPXt5.MouseHover

        If (language = "DE") Then helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" & vbCrLf & "Die Adresse bestimmt die Position des Wertes im Sender-Display." & vbCrLf & vbLf & "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        If (language = "EN") Then helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" & vbCrLf & "The address defines the values position in the senser's display." & vbCrLf & vbLf & "Take heed of the reference notes in the manual concerning M-Link telemetry!"

    End Sub

    ''' <summary>
    ''' The German text is written first without any language test, and only "EN" replaces it
    ''' afterwards, so every language other than English, not only "DE", ends up with the German
    ''' notice.
    ''' </summary>
    Private Sub AdapterNeededMouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdapterNeeded.MouseUp

        ' CT values 1, 23, 16 and 6 select the notice about measuring a voltage on K4-2; every
        ' other CT gets the notice about several sensors or alarm lines.
        If (CT = 1 Or CT = 23 Or CT = 16 Or CT = 6) Then
            helpbox.Text = "Es wird ein Adapter benötigt, da die ""Voltage-Version"" ""V4T0"" an K4-2 eine Spannung misst und daher die Versorgungsspannung für einen weiteren Sensor von K5-3 zu beziehen ist." & vbCrLf & "Außerdem wird ein Spannungsteiler 1:5 vor K4-2 benötigt!"
        Else
            helpbox.Text = "Es wird ein Adapter benötigt, da mehr als ein Sensor oder zwei Alarmausgänge angeschlossen werden! Die Versorgungsspannung für den Sensor muss damit von K5-3 bezogen werden, dem JIVE-Anschluss des Loggers." & vbCrLf & vbLf & "(Mehr als einen optionalen Sensor oder Sensor(en) UND Alarmleitung anzuschließen, unterstützen zwar JLC/JLog, beruht aber auf einem Eigenbauadapter. Siehe die Bedienungsanleitung zum Thema ""Adapter"".)"
        End If
        ' The English branch repeats the same CT test, so both languages always pick the matching
        ' notice for the current CT.
        If (language = "EN") Then
            If (CT = 1 Or CT = 23 Or CT = 16 Or CT = 6) Then
                helpbox.Text = "An adaptor is needed because the ""voltage version"" ""V4T0"" meters a voltage on K4-2 and thus the supply voltage for another sensor is to be obtained from K5-3." & vbCrLf & "Also a voltage devider 1:5 is needed in front of K4-2!"
            Else
                helpbox.Text = "An adaptor is needed because more than one sensor or two alarm lines are connected! Hereby obtaining the sensor's supply voltage from K5-3 - from the JIVE connector of the logger." & vbCrLf & vbLf & "(Connecting more than one optional sensor or sensor(s) AND a alarm line is supported by JLC/JLog though but based on a homebrew adaptor. See the manual regarding ""Adaptor"".)"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same logic as the MouseUp handler above, so a change to the CT list or the wording has to be
    ''' made in both places.
    ''' </summary>
    Private Sub AdapterNeededMouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdapterNeeded.MouseHover

        If (CT = 1 Or CT = 23 Or CT = 16 Or CT = 6) Then
            helpbox.Text = "Es wird ein Adapter benötigt, da die ""Voltage-Version"" ""V4T0"" an K4-2 eine Spannung misst und daher die Versorgungsspannung für einen weiteren Sensor von K5-3 zu beziehen ist." & vbCrLf & "Außerdem wird ein Spannungsteiler 1:5 vor K4-2 benötigt!"
        Else
            helpbox.Text = "Es wird ein Adapter benötigt, da mehr als ein Sensor oder zwei Alarmausgänge angeschlossen werden! Die Versorgungsspannung für den Sensor muss damit von K5-3 bezogen werden, dem JIVE-Anschluss des Loggers." & vbCrLf & vbLf & "(Mehr als einen optionalen Sensor oder Sensor(en) UND Alarmleitung anzuschließen, unterstützen zwar JLC/JLog, beruht aber auf einem Eigenbauadapter. Siehe die Bedienungsanleitung zum Thema ""Adapter"".)"
        End If
        If (language = "EN") Then
            If (CT = 1 Or CT = 23 Or CT = 16 Or CT = 6) Then
                helpbox.Text = "An adaptor is needed because the ""voltage version"" ""V4T0"" meters a voltage on K4-2 and thus the supply voltage for another sensor is to be obtained from K5-3." & vbCrLf & "Also a voltage devider 1:5 is needed in front of K4-2!"
            Else
                helpbox.Text = "An adaptor is needed because more than one sensor or two alarm lines are connected! Hereby obtaining the sensor's supply voltage from K5-3 - from the JIVE connector of the logger." & vbCrLf & vbLf & "(Connecting more than one optional sensor or sensor(s) AND a alarm line is supported by JLC/JLog though but based on a homebrew adaptor. See the manual regarding ""Adaptor"".)"
            End If
        End If
    End Sub

    ''' <summary>
    ''' As with the MPX handlers, only "DE" and "EN" change helpbox.
    ''' </summary>
    Private Sub FTDIbaudrate_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles FTDIbaudrate.MouseUp

        If (language = "DE") Then helpbox.Text = "Baudrate des OpenFormat Livestreams aus dem FTDI."
        If (language = "EN") Then helpbox.Text = "Baud rate of the OpenFormat live stream out of the FTDI."

    End Sub
    Private Sub FTDIbaudrate_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles FTDIbaudrate.MouseHover

        If (language = "DE") Then helpbox.Text = "Baudrate des OpenFormat Livestreams aus dem FTDI."
        If (language = "EN") Then helpbox.Text = "Baud rate of the OpenFormat live stream out of the FTDI."

    End Sub

    ''' <summary>
    ''' Copies the control's value into extt1, steps over -1 when a digital sensor or jlogtype 23310
    ''' or 23311 is in use, then clears alarms and redraws.
    ''' </summary>
    Private Sub ExtTemp1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtTemp1.ValueChanged
        ' When selb4() returns True the handler leaves at once, before extt1, last_et1 or the
        ' alarms are touched.
        If (selb4()) Then Exit Sub
        extt1 = ExtTemp1.Value
        ' Stepping down into -1 while the previous value was not -2 jumps on to -2; for example
        ' last_et1 = 0, the user steps to -1, extt1 and the control both become -2. Because extt1
        ' is changed here, the next line no longer sees -1 in the same pass.
        If (extt1 = -1 And (ExtTempSensors.Text = "digital" Or jlogtype = 23310 Or jlogtype = 23311) And last_et1 <> -2) Then extt1 = -2 : ExtTemp1.Value = -2
        ' Stepping up from -2 to -1 jumps on to 0 instead, so in this mode -1 can never stay
        ' selected. Should the assignment to ExtTemp1.Value re-enter this handler, the new value
        ' (-2 or 0) matches neither rule and is only recorded.
        If (extt1 = -1 And (ExtTempSensors.Text = "digital" Or jlogtype = 23310 Or jlogtype = 23311) And last_et1 = -2) Then extt1 = 0 : ExtTemp1.Value = 0
        ' last_et1 must be updated after both rules, since it is what tells the two directions
        ' apart on the next change.
        last_et1 = extt1
        ' Alarms are cleared before showline runs, so the redrawn line reflects the new sensor
        ' value without stale alarm settings.
        Handle_ClearAlarms()
        showline()
    End Sub
    ''' <summary>
    ''' Unlike ExtTemp1, sensors 2 to 5 skip -1 regardless of ExtTempSensors.Text or jlogtype.
    ''' </summary>
    Private Sub ExtTemp2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtTemp2.ValueChanged
        If (selb4()) Then Exit Sub
        extt2 = ExtTemp2.Value
        ' From any value other than -2, reaching -1 moves on to -2; from -2 it moves on to 0,
        ' using last_et2 exactly as ExtTemp1 uses last_et1.
        If (extt2 = -1 And last_et2 <> -2) Then extt2 = -2 : ExtTemp2.Value = -2
        If (extt2 = -1 And last_et2 = -2) Then extt2 = 0 : ExtTemp2.Value = 0
        last_et2 = extt2
        Handle_ClearAlarms()
        showline()

    End Sub
    Private Sub ExtTemp3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtTemp3.ValueChanged
        If (selb4()) Then Exit Sub
        extt3 = ExtTemp3.Value
        If (extt3 = -1 And last_et3 <> -2) Then extt3 = -2 : ExtTemp3.Value = -2
        If (extt3 = -1 And last_et3 = -2) Then extt3 = 0 : ExtTemp3.Value = 0
        last_et3 = extt3
        Handle_ClearAlarms()
        showline()

    End Sub
    Private Sub ExtTemp4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtTemp4.ValueChanged
        If (selb4()) Then Exit Sub
        extt4 = ExtTemp4.Value
        If (extt4 = -1 And last_et4 <> -2) Then extt4 = -2 : ExtTemp4.Value = -2
        If (extt4 = -1 And last_et4 = -2) Then extt4 = 0 : ExtTemp4.Value = 0
        last_et4 = extt4
        Handle_ClearAlarms()
        showline()

    End Sub
    Private Sub ExtTemp5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtTemp5.ValueChanged
        If (selb4()) Then Exit Sub
        extt5 = ExtTemp5.Value
        If (extt5 = -1 And last_et5 <> -2) Then extt5 = -2 : ExtTemp5.Value = -2
        If (extt5 = -1 And last_et5 = -2) Then extt5 = 0 : ExtTemp5.Value = 0
        last_et5 = extt5
        Handle_ClearAlarms()
        showline()

    End Sub

    Private Sub ET1gt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ET1gt.CheckedChanged

    End Sub
    Private Sub ET1lt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ET1lt.CheckedChanged

    End Sub
    ''' <summary>
    ''' The gt/lt boxes of each sensor form a pair where unchecking one checks the other, so
    ''' normally exactly one of them is checked.
    ''' </summary>
    Private Sub ET2gt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ET2gt.CheckedChanged
        ' In this single-line If, ext2c = 0 runs only in the Then branch; the Else branch just
        ' re-checks the partner and leaves ext2c alone, so the code is set by whichever box
        ' becomes checked.
        If (ET2gt.Checked) Then ET2lt.Checked = False : ext2c = 0 Else ET2lt.Checked = True
        showline()

    End Sub
    Private Sub ET2lt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ET2lt.CheckedChanged
        If (selb4()) Then Exit Sub
        ' ET2gt.Checked = False is assigned before ext2c = 1, so the partner's handler, which only
        ' re-checks this box in its Else branch, runs first and cannot overwrite the 1 written
        ' here.
        If (ET2lt.Checked) Then ET2gt.Checked = False : ext2c = 1 Else ET2gt.Checked = True
        showline()

    End Sub
    Private Sub ET3gt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ET3gt.CheckedChanged
        If (selb4()) Then Exit Sub
        ' Example: the user checks ET3gt; ET3lt is unchecked, its handler sets ET3lt back to
        ' checked only if ET3gt were unchecked, which it is not, then ext3c becomes 0 and showline
        ' redraws.
        If (ET3gt.Checked) Then ET3lt.Checked = False : ext3c = 0 Else ET3lt.Checked = True
        showline()

    End Sub
    Private Sub ET3lt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ET3lt.CheckedChanged
        If (selb4()) Then Exit Sub
        ' ext3c = 1 marks the lt choice; the same 0/1 coding is used for sensors 4 and 5 below.
        If (ET3lt.Checked) Then ET3gt.Checked = False : ext3c = 1 Else ET3gt.Checked = True
        showline()

    End Sub
    Private Sub ET4gt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ET4gt.CheckedChanged
        If (selb4()) Then Exit Sub
        If (ET4gt.Checked) Then ET4lt.Checked = False : ext4c = 0 Else ET4lt.Checked = True
        showline()

    End Sub
    Private Sub ET4lt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ET4lt.CheckedChanged
        If (selb4()) Then Exit Sub
        ' Unchecking ET4lt directly re-checks ET4gt, whose handler then sets ext4c to 0, so the
        ' pair never ends with both boxes cleared.
        If (ET4lt.Checked) Then ET4gt.Checked = False : ext4c = 1 Else ET4gt.Checked = True
        showline()

    End Sub
    Private Sub ET5gt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ET5gt.CheckedChanged
        If (selb4()) Then Exit Sub
        If (ET5gt.Checked) Then ET5lt.Checked = False : ext5c = 0 Else ET5lt.Checked = True
        showline()

    End Sub
    Private Sub ET5lt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ET5lt.CheckedChanged
        If (selb4()) Then Exit Sub
        ' showline is called at the end of every pair handler, so it may run more than once for a
        ' single click when the partner's handler also fires.
        If (ET5lt.Checked) Then ET5gt.Checked = False : ext5c = 1 Else ET5gt.Checked = True
        showline()
    End Sub
    ''' <summary>
    ''' alarmlin takes the new number of alarm lines, and ProcessHardwareConfig is called right
    ''' after instead of showline, so the hardware settings get re-evaluated for the new count.
    ''' </summary>
    Private Sub AlarmLines_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AlarmLines.ValueChanged
        If (selb4()) Then Exit Sub
        ' alarmlin is set before ProcessHardwareConfig so that call works with the new count
        ' rather than the previous one.
        alarmlin = AlarmLines.Value
        ProcessHardwareConfig()
    End Sub
End Class
