' Handles the alarm-clearing button and the help texts for the alarm and sensor controls on this
' form. ClearAlarms_Click resets the alarm limit fields, their controls and the alarm-line
' settings, but only when at least one limit or the Voltage0/Voltage00 pair counts as set. It then
' calls ProcessHardwareConfig, Handle_ClearAlarms and showline in that order.
' ClearAlarms_BackColorChanged makes the same three calls, but only when every limit field it
' tests is zero. Both handlers exit first when selb4 returns True. The other handlers write a
' German or English text into helpbox on both mouse hover and mouse up, chosen by the language
' field, and the telemetry texts also depend on CT.
Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' It never writes the limit fields or the limit controls.
    ''' </summary>
    Private Sub ClearAlarms_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearAlarms.BackColorChanged
        ' selb4 is checked before anything else, so when it returns True no control changes and
        ' none of the three trailing calls run.
        If selb4() = True Then Exit Sub
        ' This gate is the reverse of the one in ClearAlarms_Click: the handler goes on only when
        ' every tested limit is zero. For example, TPAlimit = 5 with all other values zero exits
        ' here. Unlike the click gate, this one also tests extt1 and does not look at Voltage0 or
        ' Voltage00.
        If capalim > 0 Or voltagelimit0 > 0 Or TPAlimit > 0 Or ubecdipflag > 0 Or extt1 <> 0 Or extt2 <> 0 Or extt3 <> 0 Or extt4 <> 0 Or extt5 <> 0 Then Exit Sub
        ' AlarmLines is zeroed only when CT is neither 3 nor 4, so for CT = 3 or CT = 4 its
        ' current value is kept. The alarmlin and outalarm fields are not touched on this path.
        If (CT <> 4) And (CT <> 3) Then AlarmLines.Value = 0
        ' The three calls run in the same order as at the end of ClearAlarms_Click, so both paths
        ' finish with ProcessHardwareConfig, then Handle_ClearAlarms, then showline.
        ProcessHardwareConfig()
        Handle_ClearAlarms()
        showline()
    End Sub

    ''' <summary>
    ''' Sets the alarm limits to zero, the Voltage0/Voltage00 pair to 2 and 25, and the alarm-line
    ''' values to zero, then makes the same three follow-up calls as the back-color handler. Nothing
    ''' changes when selb4 returns True or when no limit counts as set.
    ''' </summary>
    Private Sub ClearAlarms_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearAlarms.Click
        If selb4() = True Then Exit Sub
        ' The reset is reached through GoTo cont only when some limit is set; otherwise the Exit
        ' Sub below runs. Voltage0 counts as set when it is above 2, or when it equals 2 and
        ' Voltage00 is above 50. For example, Voltage0 = 2 with Voltage00 = 60 and every other
        ' limit zero goes on. Voltage0 = 2 with Voltage00 = 25 exits. That is the pair this method
        ' itself writes, so a second click with nothing else set does nothing. extt1 is not tested
        ' in this gate.
        If capalim > 0 Or voltagelimit0 > 0 Or TPAlimit > 0 Or ubecdipflag > 0 Or extt2 <> 0 Or extt3 <> 0 Or extt4 <> 0 Or extt5 <> 0 Or (Voltage0.Value = 2 And Voltage00.Value > 50) Or Voltage0.Value > 2 Then GoTo cont
        Exit Sub
cont:
        ' Each limit is cleared twice, first in its field here and then in its control below.
        ' voltagelimit1 is reset even though the gate above does not test it.
        capalim = 0
        voltagelimit0 = 0
        voltagelimit1 = 0
        TPAlimit = 0
        ubecdipflag = 0
        ' The controls are written in the same order as the fields above. UbecDip takes False
        ' where ubecdipflag takes 0.
        CapaLimit.Value = 0
        VolLimit0.Value = 0
        VolLimit1.Value = 0
        tempPAlimit.Value = 0
        UbecDip.Checked = False
        ' Voltage0 = 2 with Voltage00 = 25 is a pair the gate treats as not set, because 2 is not
        ' above 2 and 25 is not above 50.
        Voltage0.Value = 2
        Voltage00.Value = 25
        ' AlarmLines, alarmlin and outalarm are zeroed here for every CT value. The CT test
        ' further down repeats these same three writes.
        AlarmLines.Value = 0
        alarmlin = 0
        outalarm = 0
        ' Only the ExtTemp2 to ExtTemp5 controls are written. The extt2 to extt5 fields read by
        ' the gate are not assigned in this method, and ExtTemp1 and extt1 keep their values.
        ExtTemp2.Value = 0      'HV2BEC temp limit
        ExtTemp3.Value = 0      'JLogII ext temp1
        ExtTemp4.Value = 0      'JLogII ext temp2
        ExtTemp5.Value = 0      'JLogII ext temp3
        ' For CT other than 3 or 4 these writes repeat the ones above with the same values, so the
        ' result is zero for every CT.
        If (CT <> 4) And (CT <> 3) Then
            AlarmLines.Value = 0
            alarmlin = 0
            outalarm = 0
        End If
        ' These calls run only after every field and control above has been written, so they see
        ' the cleared values.
        ProcessHardwareConfig()
        Handle_ClearAlarms()
        showline()
    End Sub

    ''' <summary>
    ''' Every help handler in this class sets helpbox only when language is "DE" or "EN"; for any
    ''' other value the previous help text stays in place. The two If lines are independent, but at
    ''' most one can match.
    ''' </summary>
    Private Sub ClearAlarms_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearAlarms.MouseHover
        If language = "DE" Then helpbox.Text = "Löscht alle logischen Alarme"
        If language = "EN" Then helpbox.Text = "Clears all logical alarms."
    End Sub

    ''' <summary>
    ''' Hover and mouse-up handlers come in pairs with identical text, so the help also appears when
    ''' a mouse button is released over the control, not only after hovering.
    ''' </summary>
    Private Sub ExtTemp1_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtTemp1.MouseHover
        ' vbLf + vbCr inserts a line feed followed by a carriage return, which is the reverse
        ' order of vbCrLf. Most multi-part help texts in this class use this same sequence.
        If language = "DE" Then helpbox.Text = "Externer Temperatursensor 1bla (°C), analoger oder digitaler Sensor." + vbLf + vbCr + "Alarm löst aus, wenn der Wert > oder < als die Alarmschwelle ist."
        If language = "EN" Then helpbox.Text = "External temperature sensor 1bla (°C), analog or digital sensor." + vbLf + vbCr + "Alarm triggered if value is > or < than the trigger value."
    End Sub

    ''' <summary>
    ''' Mouse-up twin of ExtTemp1_Mousehover. The strings are copies, so an edit to one handler has
    ''' to be repeated in the other to keep both events showing the same text.
    ''' </summary>
    Private Sub ExtTemp1_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtTemp1.MouseUp
        If language = "DE" Then helpbox.Text = "Externer Temperatursensor 1bla (°C), analoger oder digitaler Sensor." + vbLf + vbCr + "Alarm löst aus, wenn der Wert > oder < als die Alarmschwelle ist."
        If language = "EN" Then helpbox.Text = "External temperature sensor 1bla (°C), analog or digital sensor." + vbLf + vbCr + "Alarm triggered if value is > or < than the trigger value."
    End Sub

    ''' <summary>
    ''' The German and English texts differ in length here: only the English one adds a second
    ''' sentence after vbLf + vbCr.
    ''' </summary>
    Private Sub ExtTemp2_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtTemp2.MouseHover
        If language = "DE" Then helpbox.Text = "Temperaturalarmschwelle HV²BEC (°C), (Alarm bei Überschreiten)"
        If language = "EN" Then helpbox.Text = "Temperature alarm threshold HV²BEC (°C) (alarm when exceeding)" + vbLf + vbCr + "Alarm triggered if value is > or < than the trigger value."
    End Sub

    ''' <summary>
    ''' Mouse-up twin of ExtTemp2_Mousehover, with the same uneven German and English texts.
    ''' </summary>
    Private Sub ExtTemp2_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtTemp2.MouseUp
        If language = "DE" Then helpbox.Text = "Temperaturalarmschwelle HV²BEC (°C), (Alarm bei Überschreiten)"
        If language = "EN" Then helpbox.Text = "Temperature alarm threshold HV²BEC (°C) (alarm when exceeding)" + vbLf + vbCr + "Alarm triggered if value is > or < than the trigger value."
    End Sub

    ''' <summary>
    ''' ExtTemp3, ExtTemp4 and ExtTemp5 share one text pattern that differs only in the sensor
    ''' number 1, 2 or 3 in both languages.
    ''' </summary>
    Private Sub ExtTemp3_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtTemp3.MouseHover
        If language = "DE" Then helpbox.Text = "JLog-eigener Temperatursensor 1 (°C), digitaler Sensor." + vbLf + vbCr + "Alarm löst aus, wenn der Wert > oder < als die Alarmschwelle ist."
        If language = "EN" Then helpbox.Text = "JLog-own temperature sensor 1 (°C), digital sensor." + vbLf + vbCr + "Alarm triggered if value is > or < than the trigger value."
    End Sub

    ''' <summary>
    ''' Mouse-up twin of ExtTemp3_Mousehover; the sensor number 1 must match it.
    ''' </summary>
    Private Sub ExtTemp3_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtTemp3.MouseUp
        If language = "DE" Then helpbox.Text = "JLog-eigener Temperatursensor 1 (°C), digitaler Sensor." + vbLf + vbCr + "Alarm löst aus, wenn der Wert > oder < als die Alarmschwelle ist."
        If language = "EN" Then helpbox.Text = "JLog-own temperature sensor 1 (°C), digital sensor." + vbLf + vbCr + "Alarm triggered if value is > or < than the trigger value."
    End Sub

    ''' <summary>
    ''' Same pattern as ExtTemp3 with sensor number 2.
    ''' </summary>
    Private Sub ExtTemp4_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtTemp4.MouseHover
        If language = "DE" Then helpbox.Text = "JLog-eigener Temperatursensor 2 (°C), digitaler Sensor." + vbLf + vbCr + "Alarm löst aus, wenn der Wert > oder < als die Alarmschwelle ist."
        If language = "EN" Then helpbox.Text = "JLog-own temperature sensor 2 (°C), digital sensor." + vbLf + vbCr + "Alarm triggered if value is > or < than the trigger value."
    End Sub

    ''' <summary>
    ''' Mouse-up twin of ExtTemp4_Mousehover; the sensor number 2 must match it.
    ''' </summary>
    Private Sub ExtTemp4_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtTemp4.MouseUp
        If language = "DE" Then helpbox.Text = "JLog-eigener Temperatursensor 2 (°C), digitaler Sensor." + vbLf + vbCr + "Alarm löst aus, wenn der Wert > oder < als die Alarmschwelle ist."
        If language = "EN" Then helpbox.Text = "JLog-own temperature sensor 2 (°C), digital sensor." + vbLf + vbCr + "Alarm triggered if value is > or < than the trigger value."
    End Sub

    ''' <summary>
    ''' Same pattern as ExtTemp3 with sensor number 3.
    ''' </summary>
    Private Sub ExtTemp5_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtTemp5.MouseHover
        If language = "DE" Then helpbox.Text = "JLog-eigener Temperatursensor 3 (°C), digitaler Sensor." + vbLf + vbCr + "Alarm löst aus, wenn der Wert > oder < als die Alarmschwelle ist."
        If language = "EN" Then helpbox.Text = "JLog-own temperature sensor 3 (°C), digital sensor." + vbLf + vbCr + "Alarm triggered if value is > or < than the trigger value."
    End Sub

    ''' <summary>
    ''' Mouse-up twin of ExtTemp5_Mousehover; the sensor number 3 must match it.
    ''' </summary>
    Private Sub ExtTemp5_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtTemp5.MouseUp
        If language = "DE" Then helpbox.Text = "JLog-eigener Temperatursensor 3 (°C), digitaler Sensor." + vbLf + vbCr + "Alarm löst aus, wenn der Wert > oder < als die Alarmschwelle ist."
        If language = "EN" Then helpbox.Text = "JLog-own temperature sensor 3 (°C), digital sensor." + vbLf + vbCr + "Alarm triggered if value is > or < than the trigger value."
    End Sub

    Private Sub AlarmLines_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles AlarmLines.MouseHover
        ' A doubled quote inside a VB string literal yields one quote character, so the box shows
        ' the word TTL enclosed in quotes.
        If language = "DE" Then helpbox.Text = "Anzahl der Alarmausgangsleitungen, die Sie verwenden wollen." + vbLf + vbCr + "Der Alarmpegel ist ""TTL"", low-aktives Signal."
        If language = "EN" Then helpbox.Text = "Number of alarm lines you wish to use." + vbLf + vbCr + "Signal level is ""TTL"", low-active signal."
    End Sub

    ''' <summary>
    ''' Mouse-up twin of AlarmLines_Mousehover with identical strings.
    ''' </summary>
    Private Sub AlarmLines_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles AlarmLines.MouseUp
        If language = "DE" Then helpbox.Text = "Anzahl der Alarmausgangsleitungen, die Sie verwenden wollen." + vbLf + vbCr + "Der Alarmpegel ist ""TTL"", low-aktives Signal."
        If language = "EN" Then helpbox.Text = "Number of alarm lines you wish to use." + vbLf + vbCr + "Signal level is ""TTL"", low-active signal."
    End Sub

    ''' <summary>
    ''' Only the break after the first sentence uses vbLf + vbCr. The later lines are joined with
    ''' vbCr alone, so this text mixes both break styles.
    ''' </summary>
    Private Sub Alinetype_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Alinetype.MouseHover
        If language = "DE" Then helpbox.Text = "Signaltyp der ersten Alarmausgangsleitung (low-aktiv). Die zweite Leitung ist immer ""switched""." + vbLf + vbCr + """switch(ed)"": geschaltet,  ""interval"": 3x on272-off96 off1396 ms" + vbCr + """flash"": 8x on16-off96 off1604 ms" + vbCr + """Morse"": ""C""=Capacity  ""U""=Voltage  ""T""=FET Temperature  ""M""=BEC voltage drop" + vbCr + """N""=dropped below/""K""=exceeded (external) temperature threshold  ""V""=stall speed/""B""==max speed"

        ' The English text leaves out the German word after "switch(ed)" but is otherwise built
        ' the same way, with the same breaks and timing figures.
        If language = "EN" Then helpbox.Text = "Signal type of the 1st alarm line (low-active). The 2nd line is always ""switched""." + vbLf + vbCr + """switch(ed)"",  ""interval"": 3x on272-off96 off1396 ms" + vbCr + """flash"": 8x on16-off96 off1604 ms" + vbCr + """Morse"": ""C""=Capacity  ""U""=Voltage  ""T""=FET Temperature  ""M""=BEC voltage drop" + vbCr + """N""=dropped below/""K""=exceeded (external) temperature threshold  ""V""=stall speed/""B""==max speed"

    End Sub

    ''' <summary>
    ''' Mouse-up twin of Alinetype_Mousehover. Both long strings are repeated here verbatim and must
    ''' be kept in step with it.
    ''' </summary>
    Private Sub Alinetype_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles Alinetype.MouseUp
        If language = "DE" Then helpbox.Text = "Signaltyp der ersten Alarmausgangsleitung (low-aktiv). Die zweite Leitung ist immer ""switched""." + vbLf + vbCr + """switch(ed)"": geschaltet,  ""interval"": 3x on272-off96 off1396 ms" + vbCr + """flash"": 8x on16-off96 off1604 ms" + vbCr + """Morse"": ""C""=Capacity  ""U""=Voltage  ""T""=FET Temperature  ""M""=BEC voltage drop" + vbCr + """N""=dropped below/""K""=exceeded (external) temperature threshold  ""V""=stall speed/""B""==max speed"

        If language = "EN" Then helpbox.Text = "Signal type of the 1st alarm line (low-active). The 2nd line is always ""switched""." + vbLf + vbCr + """switch(ed)"",  ""interval"": 3x on272-off96 off1396 ms" + vbCr + """flash"": 8x on16-off96 off1604 ms" + vbCr + """Morse"": ""C""=Capacity  ""U""=Voltage  ""T""=FET Temperature  ""M""=BEC voltage drop" + vbCr + """N""=dropped below/""K""=exceeded (external) temperature threshold  ""V""=stall speed/""B""==max speed"

    End Sub

    ''' <summary>
    ''' There are three variants of the sensor help: ExtTempSensors, ExtTempSensors_reduced, and
    ''' ExtTempSensors2 with ExtTempSensors22. These handlers only set text; they do not decide
    ''' which control is visible.
    ''' </summary>
    Private Sub ExtTempSensors_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtTempSensors.MouseHover
        If language = "DE" Then helpbox.Text = "JLog-eigene Temperatursensoren oder Staurohr oder Hall Core Stromsensor" + vbLf + vbCr + "Es kann EIN analoger Temperatursensor angeschlossen werden oder bis zu drei digitale."
        If language = "EN" Then helpbox.Text = "JLog-own temperature sensors or pitot tube or hall core current sensor" + vbLf + vbCr + "There can be ONE analog temperature sensor connected or up to three digital ones."

    End Sub

    ''' <summary>
    ''' Mouse-up twin of ExtTempSensors_Mousehover with identical two-part texts.
    ''' </summary>
    Private Sub ExtTempSensors_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtTempSensors.MouseUp
        If language = "DE" Then helpbox.Text = "JLog-eigene Temperatursensoren oder Staurohr oder Hall Core Stromsensor" + vbLf + vbCr + "Es kann EIN analoger Temperatursensor angeschlossen werden oder bis zu drei digitale."
        If language = "EN" Then helpbox.Text = "JLog-own temperature sensors or pitot tube or hall core current sensor" + vbLf + vbCr + "There can be ONE analog temperature sensor connected or up to three digital ones."

    End Sub

    ''' <summary>
    ''' Shortest of the sensor-help variants: a single line with no line break in either language.
    ''' </summary>
    Private Sub ExtTempSensors_reduced_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtTempSensors_reduced.MouseHover
        If language = "DE" Then helpbox.Text = "JLog-eigene digitale Temperatursensoren, angeschlossen an COM, - bis zu drei."
        If language = "EN" Then helpbox.Text = "JLog-own digital temperature sensors connected to COM, up to three."
    End Sub

    ''' <summary>
    ''' Mouse-up twin of ExtTempSensors_reduced_Mousehover.
    ''' </summary>
    Private Sub ExtTempSensors_reduced_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtTempSensors_reduced.MouseUp
        If language = "DE" Then helpbox.Text = "JLog-eigene digitale Temperatursensoren, angeschlossen an COM, - bis zu drei."
        If language = "EN" Then helpbox.Text = "JLog-own digital temperature sensors connected to COM, up to three."
    End Sub

    ''' <summary>
    ''' Four parts joined by three vbLf + vbCr breaks in each language.
    ''' </summary>
    Private Sub ExtTempSensors2_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtTempSensors2.MouseHover
        If language = "DE" Then helpbox.Text = "JLog-eigene Temperatursensoren oder Staurohr oder CVS16 oder HV²BEC oder CVS16+HV²BEC" + vbLf + vbCr + "Es kann EIN analoger Temperatursensor angeschlossen werden oder bis zu drei digitale." + vbLf + vbCr + "CVS16 ist nicht offiziell unterstützt auf diesem JLog-Typ, weil ein Eigenbaukabel benötigt wird." + vbLf + vbCr + "Kein CVS16 oder HV²BEC mit Telemetrie SPEKTRUM oder HiTec oder ESC Castle Creations ICE/EDGE!"
        If language = "EN" Then helpbox.Text = "JLog-own temperature sensors or pitot tube or CVS16 or HV²BEC or CVS16+HV²BEC" + vbLf + vbCr + "There can be ONE analog temperature sensor connected or up to three digital ones." + vbLf + vbCr + "CVS16 is not officially supported on this JLog model because it needs a DIY cable." + vbLf + vbCr + "No CVS16 or HV²BEC with telemetry SPEKTRUM or HiTec or ESC Castle Creations ICE/EDGE!"
    End Sub

    ''' <summary>
    ''' Mouse-up twin of ExtTempSensors2_Mousehover with the same four-part strings.
    ''' </summary>
    Private Sub ExtTempSensors2_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtTempSensors2.MouseUp
        If language = "DE" Then helpbox.Text = "JLog-eigene Temperatursensoren oder Staurohr oder CVS16 oder HV²BEC oder CVS16+HV²BEC" + vbLf + vbCr + "Es kann EIN analoger Temperatursensor angeschlossen werden oder bis zu drei digitale." + vbLf + vbCr + "CVS16 ist nicht offiziell unterstützt auf diesem JLog-Typ, weil ein Eigenbaukabel benötigt wird." + vbLf + vbCr + "Kein CVS16 oder HV²BEC mit Telemetrie SPEKTRUM oder HiTec oder ESC Castle Creations ICE/EDGE!"
        If language = "EN" Then helpbox.Text = "JLog-own temperature sensors or pitot tube or CVS16 or HV²BEC or CVS16+HV²BEC" + vbLf + vbCr + "There can be ONE analog temperature sensor connected or up to three digital ones." + vbLf + vbCr + "CVS16 is not officially supported on this JLog model because it needs a DIY cable." + vbLf + vbCr + "No CVS16 or HV²BEC with telemetry SPEKTRUM or HiTec or ESC Castle Creations ICE/EDGE!"
    End Sub

    ''' <summary>
    ''' Same text as ExtTempSensors2 plus a fifth part, added in both languages after one more vbLf
    ''' + vbCr break.
    ''' </summary>
    Private Sub ExtTempSensors22_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtTempSensors22.MouseHover
        If language = "DE" Then helpbox.Text = "JLog-eigene Temperatursensoren oder Staurohr oder CVS16 oder HV²BEC oder CVS16+HV²BEC" + vbLf + vbCr + "Es kann EIN analoger Temperatursensor angeschlossen werden oder bis zu drei digitale." + vbLf + vbCr + "CVS16 ist nicht offiziell unterstützt auf diesem JLog-Typ, weil ein Eigenbaukabel benötigt wird." + vbLf + vbCr + "Kein CVS16 oder HV²BEC mit Telemetrie SPEKTRUM oder HiTec oder ESC Castle Creations ICE/EDGE!" + vbLf + vbCr + "C200 Hall core als Addon zum Hobbywing Platinum V3."
        If language = "EN" Then helpbox.Text = "JLog-own temperature sensors or pitot tube or CVS16 or HV²BEC or CVS16+HV²BEC" + vbLf + vbCr + "There can be ONE analog temperature sensor connected or up to three digital ones." + vbLf + vbCr + "CVS16 is not officially supported on this JLog model because it needs a DIY cable." + vbLf + vbCr + "No CVS16 or HV²BEC with telemetry SPEKTRUM or HiTec or ESC Castle Creations ICE/EDGE!" + vbLf + vbCr + "C200 Hall core as addon to the Hobbywing Platinum V3."

    End Sub

    ''' <summary>
    ''' Mouse-up twin of ExtTempSensors22_Mousehover, including its fifth part.
    ''' </summary>
    Private Sub ExtTempSensors22_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtTempSensors22.MouseUp
        If language = "DE" Then helpbox.Text = "JLog-eigene Temperatursensoren oder Staurohr oder CVS16 oder HV²BEC oder CVS16+HV²BEC" + vbLf + vbCr + "Es kann EIN analoger Temperatursensor angeschlossen werden oder bis zu drei digitale." + vbLf + vbCr + "CVS16 ist nicht offiziell unterstützt auf diesem JLog-Typ, weil ein Eigenbaukabel benötigt wird." + vbLf + vbCr + "Kein CVS16 oder HV²BEC mit Telemetrie SPEKTRUM oder HiTec oder ESC Castle Creations ICE/EDGE!" + vbLf + vbCr + "C200 Hall core als Addon zum Hobbywing Platinum V3."
        If language = "EN" Then helpbox.Text = "JLog-own temperature sensors or pitot tube or CVS16 or HV²BEC or CVS16+HV²BEC" + vbLf + vbCr + "There can be ONE analog temperature sensor connected or up to three digital ones." + vbLf + vbCr + "CVS16 is not officially supported on this JLog model because it needs a DIY cable." + vbLf + vbCr + "No CVS16 or HV²BEC with telemetry SPEKTRUM or HiTec or ESC Castle Creations ICE/EDGE!" + vbLf + vbCr + "C200 Hall core as addon to the Hobbywing Platinum V3."

    End Sub

    ''' <summary>
    ''' The text is chosen by CT. A CT of 115, 125, 45 or 55 gives the short add-on text, and any
    ''' other CT gives the long COM-port text. For example, CT = 45 shows the add-on text and CT = 3
    ''' shows the COM-port text. The language test comes first, so for a language other than DE or
    ''' EN, CT is never read.
    ''' </summary>
    Private Sub Telemetry_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Telemetry.MouseHover
        If language = "DE" Then
            If (CT = 115) Or (CT = 125) Or (CT = 45) Or (CT = 55) Then
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                ' This text is joined with & instead of + as in the other handlers. Every operand
                ' is a String, so both operators give the same result. The sub-lines begin with
                ' spaces to indent them under the first line.
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr & "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr & "  SmartBox: Nur im Text-Mode" & vbCr & "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr & "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If
        ' The EN block repeats the DE block's CT test with the same four values. A change to that
        ' value set has to be made in both blocks of all four telemetry handlers.
        If language = "EN" Then
            If (CT = 115) Or (CT = 125) Or (CT = 45) Or (CT = 55) Then
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr & "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr & "  SmartBox: Text mode only" & vbCr & "  Futaba    Telemetry connected to S.BUS2 port" & vbCr & "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Mouse-up twin of Telemetry_Mousehover, with the same CT branching in both language blocks.
    ''' </summary>
    Private Sub Telemetry_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles Telemetry.MouseUp
        If language = "DE" Then
            If (CT = 115) Or (CT = 125) Or (CT = 45) Or (CT = 55) Then
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr & "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr & "  SmartBox: Nur im Text-Mode" & vbCr & "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr & "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If
        If language = "EN" Then
            If (CT = 115) Or (CT = 125) Or (CT = 45) Or (CT = 55) Then
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr & "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr & "  SmartBox: Text mode only" & vbCr & "  Futaba    Telemetry connected to S.BUS2 port" & vbCr & "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Telemetry_CC gets the same texts and CT values as Telemetry, so the two controls show
    ''' identical help.
    ''' </summary>
    Private Sub Telemetry_CC_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Telemetry_CC.MouseHover
        If language = "DE" Then
            If (CT = 115) Or (CT = 125) Or (CT = 45) Or (CT = 55) Then
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr & "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr & "  SmartBox: Nur im Text-Mode" & vbCr & "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr & "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If
        ' Same four CT values as the DE block above; for any other CT the COM-port text is shown.
        If language = "EN" Then
            If (CT = 115) Or (CT = 125) Or (CT = 45) Or (CT = 55) Then
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr & "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr & "  SmartBox: Text mode only" & vbCr & "  Futaba    Telemetry connected to S.BUS2 port" & vbCr & "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mouse-up twin of Telemetry_CC_Mousehover. Its four CT checks per language must match those
    ''' in the other three telemetry handlers.
    ''' </summary>
    Private Sub Telemetry_CC_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles Telemetry_CC.MouseUp
        If language = "DE" Then
            If (CT = 115) Or (CT = 125) Or (CT = 45) Or (CT = 55) Then
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr & "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr & "  SmartBox: Nur im Text-Mode" & vbCr & "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr & "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If
        ' EN branch with the same CT values as the DE branch, so switching language never changes
        ' which of the two texts is chosen.
        If language = "EN" Then
            If (CT = 115) Or (CT = 125) Or (CT = 45) Or (CT = 55) Then
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr & "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr & "  SmartBox: Text mode only" & vbCr & "  Futaba    Telemetry connected to S.BUS2 port" & vbCr & "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If
    End Sub

End Class
