' Shows help text in the form's helpbox when the pointer rests on, or a mouse button is released
' over, one of the settings controls: the RPM sensor options, the pin-use labels and the telemetry
' address fields. Each of these controls has a MouseHover and a MouseUp handler, bound through
' Handles clauses, and each handler writes a fixed message. The field language picks the message:
' "DE" gives German, "EN" gives English, and any other value leaves helpbox showing whatever it
' held before. No handler reads or changes the value of the control it is attached to. Each
' handler holds its own copy of its strings, so a wording change has to be made in every copy.
Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' MouseHover fires once the pointer has rested on rpmSENSOR for the system hover time, so the
    ''' help appears without a click. The two checks are separate Ifs, not ElseIf, but since
    ''' language can equal only one value, at most one block runs. Example: with language = "EN" the
    ''' first test fails and the English text is set; with language = "FR" both tests fail and
    ''' helpbox keeps its previous text.
    ''' </summary>
    Private Sub rpmSENSOR_Mousehover(sender As Object, e As EventArgs) Handles rpmSENSOR.MouseHover
        If language = "DE" Then
            ' The text gives the setting's range: 0 means no sensor, and any value above 0 is the
            ' number of pulses per revolution, so 2 would mean two pulses each turn. These lines
            ' are joined with vbLf followed by vbCr, not vbCrLf as in the address messages further
            ' down, so copied text keeps whichever separator it came with.
            helpbox.Text = "JLog-eigener Drehzahlsensor" + vbLf + vbCr + """0""==kein Sensor   "">0""==Sensor angeschlossen" + vbLf + "Der Wert >0 gibt die Anzahl der Impulse pro Umdrehung an."
        End If
        If language = "EN" Then
            ' The English wording says the same as the German one; if one of them changes, the
            ' other and both copies in the MouseUp handler need the same change.
            helpbox.Text = "JLog-own RPM sensor" + vbLf + vbCr + """0""==no sensor   "">0""==sensor connected" + vbLf + "A value >0 defines the number of pulses per revolution."
        End If
    End Sub

    ''' <summary>
    ''' In WinForms, MouseHover fires only once per entry into a control. This MouseUp handler lets
    ''' a click show the help again after something else has overwritten helpbox. It declares
    ''' EventArgs although MouseUp passes MouseEventArgs, which VB's relaxed delegate conversion
    ''' accepts, so the button and position are not available here unless the signature changes.
    ''' </summary>
    Private Sub rpmSENSOR_Mouseup(sender As Object, e As EventArgs) Handles rpmSENSOR.MouseUp
        If language = "DE" Then
            ' Must match the hover text word for word, or the help would read differently
            ' depending on whether the user hovered or clicked.
            helpbox.Text = "JLog-eigener Drehzahlsensor" + vbLf + vbCr + """0""==kein Sensor   "">0""==Sensor angeschlossen" + vbLf + "Der Wert >0 gibt die Anzahl der Impulse pro Umdrehung an."
        End If
        If language = "EN" Then
            helpbox.Text = "JLog-own RPM sensor" + vbLf + vbCr + """0""==no sensor   "">0""==sensor connected" + vbLf + "A value >0 defines the number of pulses per revolution."
        End If
    End Sub

    ''' <summary>
    ''' Help for the rpmMot option. The 2000 RPM figure exists here only as text, and nothing in
    ''' this handler compares any speed against it, so changing the figure means editing four
    ''' strings: both languages in both handlers.
    ''' </summary>
    Private Sub rpmMot_Mousehover(sender As Object, e As EventArgs) Handles rpmMot.MouseHover
        If language = "DE" Then
            ' Each doubled quote inside the literal produces a single quote character, so the user
            ' sees the label name "Mot" in quotes.
            helpbox.Text = "Wenn die mittlere Drehzahl 2000 UPM übersteigt, aktivieren Sie ""Mot""."
        End If
        If language = "EN" Then
            helpbox.Text = "If the average RPM exceeds 2000 check ""Mot""."
        End If
    End Sub

    ''' <summary>
    ''' Click counterpart of the rpmMot hover help. If language is neither "DE" nor "EN", the click
    ''' changes nothing.
    ''' </summary>
    Private Sub rpmMot_Mouseup(sender As Object, e As EventArgs) Handles rpmMot.MouseUp
        If language = "DE" Then
            helpbox.Text = "Wenn die mittlere Drehzahl 2000 UPM übersteigt, aktivieren Sie ""Mot""."
        End If
        If language = "EN" Then
            helpbox.Text = "If the average RPM exceeds 2000 check ""Mot""."
        End If
    End Sub

    ''' <summary>
    ''' Help for rpmBL. The message says that with BL checked, the PPR value is ignored and the
    ''' motor's pole count is used instead. This handler only reports that behaviour; it does not
    ''' enable or disable any input.
    ''' </summary>
    Private Sub rpmBL_Mousehover(sender As Object, e As EventArgs) Handles rpmBL.MouseHover
        If language = "DE" Then
            ' The German and English versions both describe the switch from pulses per revolution
            ' to pole count, and both join their lines with vbLf + vbCr.
            helpbox.Text = "Ist der Drehzahlsensor für einen bürstenlosen Motor, aktivieren Sie ""BL""." + vbLf + vbCr + """PPR"" (Pulse Per Revolution) wird nun nicht mehr gewertet, stattdessen die Polzahl des Motors."
        End If
        If language = "EN" Then
            helpbox.Text = "If the RPM sensor type is one for brushless motors check ""BL""." + vbLf + vbCr + """PPR"" (Pulse Per Revolution) is ignored and instead the number of poles of the motor is used."
        End If
    End Sub

    ''' <summary>
    ''' Repeats the rpmBL help on button release, so the click and the hover show identical wording.
    ''' </summary>
    Private Sub rpmBL_Mouseup(sender As Object, e As EventArgs) Handles rpmBL.MouseUp
        If language = "DE" Then
            helpbox.Text = "Ist der Drehzahlsensor für einen bürstenlosen Motor, aktivieren Sie ""BL""." + vbLf + vbCr + """PPR"" (Pulse Per Revolution) wird nun nicht mehr gewertet, stattdessen die Polzahl des Motors."
        End If
        If language = "EN" Then
            helpbox.Text = "If the RPM sensor type is one for brushless motors check ""BL""." + vbLf + vbCr + """PPR"" (Pulse Per Revolution) is ignored and instead the number of poles of the motor is used."
        End If
    End Sub

    ''' <summary>
    ''' Help for rpmPoles, which the BL message names as the value used in place of PPR. In both
    ''' languages it is a single line with no separators.
    ''' </summary>
    Private Sub rpmPoles_Mousehover(sender As Object, e As EventArgs) Handles rpmPoles.MouseHover
        If language = "DE" Then
            helpbox.Text = "Anzahl der magnetischen Pole des bürstenlosen Motors."
        End If
        If language = "EN" Then
            helpbox.Text = "Number of magnetic poles the brushless motor has."
        End If
    End Sub

    ''' <summary>
    ''' Click counterpart of the pole-count help. Like every handler here, it writes helpbox without
    ''' clearing it first, so an unmatched language leaves the earlier text visible.
    ''' </summary>
    Private Sub rpmPoles_Mouseup(sender As Object, e As EventArgs) Handles rpmPoles.MouseUp
        If language = "DE" Then
            helpbox.Text = "Anzahl der magnetischen Pole des bürstenlosen Motors."
        End If
        If language = "EN" Then
            helpbox.Text = "Number of magnetic poles the brushless motor has."
        End If
    End Sub

    ''' <summary>
    ''' Help for extRPMaffecting. The text applies only when LogStop is configured: while the
    ''' external RPM is above 0, LogStop does not occur, or is left if it is active. The handler
    ''' states this rule but does not enforce it.
    ''' </summary>
    Private Sub extRPMaffecting_Mousehover(sender As Object, e As EventArgs) Handles extRPMaffecting.MouseHover
        If language = "DE" Then
            helpbox.Text = "Mit konfiguriertem LogStop: LogStop tritt nicht ein bzw. wird verlassen, solange die externe Drehzahl >0 ist."
        End If
        If language = "EN" Then
            helpbox.Text = "With LogStop configured: LogStop does not occur or is left as long as the external RPM is >0."
        End If
    End Sub

    ''' <summary>
    ''' Repeats the LogStop rule on button release so that a click restores the message after
    ''' another control has replaced it.
    ''' </summary>
    Private Sub extRPMaffecting_Mouseup(sender As Object, e As EventArgs) Handles extRPMaffecting.MouseUp
        If language = "DE" Then
            helpbox.Text = "Mit konfiguriertem LogStop: LogStop tritt nicht ein bzw. wird verlassen, solange die externe Drehzahl >0 ist."
        End If
        If language = "EN" Then
            helpbox.Text = "With LogStop configured: LogStop does not occur or is left as long as the external RPM is >0."
        End If
    End Sub

    ''' <summary>
    ''' K43text, K42text and K41text use messages that differ only in the pin name. Each only says
    ''' the label shows how that pin is used, so another pin label would need a pair of handlers
    ''' like these with its own name.
    ''' </summary>
    Private Sub K43text_Mousehover(sender As Object, e As EventArgs) Handles K43text.MouseHover
        If language = "DE" Then
            helpbox.Text = "Zeigt die Nutzung des Anschlusses K43 an."
        End If
        If language = "EN" Then
            helpbox.Text = "Displays the use of pin K43."
        End If
    End Sub

    ''' <summary>
    ''' Click version of the K43 help, with the same two strings as the hover handler above.
    ''' </summary>
    Private Sub K43text_Mouseup(sender As Object, e As EventArgs) Handles K43text.MouseUp
        If language = "DE" Then
            helpbox.Text = "Zeigt die Nutzung des Anschlusses K43 an."
        End If
        If language = "EN" Then
            helpbox.Text = "Displays the use of pin K43."
        End If
    End Sub

    ''' <summary>
    ''' Hover help for the K42 pin label, built the same way as the K43 pair.
    ''' </summary>
    Private Sub K42text_Mousehover(sender As Object, e As EventArgs) Handles K42text.MouseHover
        If language = "DE" Then
            helpbox.Text = "Zeigt die Nutzung des Anschlusses K42 an."
        End If
        If language = "EN" Then
            helpbox.Text = "Displays the use of pin K42."
        End If
    End Sub

    ''' <summary>
    ''' Shows the K42 pin help on button release; the text matches its hover twin.
    ''' </summary>
    Private Sub K42text_Mouseup(sender As Object, e As EventArgs) Handles K42text.MouseUp
        If language = "DE" Then
            helpbox.Text = "Zeigt die Nutzung des Anschlusses K42 an."
        End If
        If language = "EN" Then
            helpbox.Text = "Displays the use of pin K42."
        End If
    End Sub

    ''' <summary>
    ''' Hover help for the K41 pin label, the last of the three numbered pins.
    ''' </summary>
    Private Sub K41text_Mousehover(sender As Object, e As EventArgs) Handles K41text.MouseHover
        If language = "DE" Then
            helpbox.Text = "Zeigt die Nutzung des Anschlusses K41 an."
        End If
        If language = "EN" Then
            helpbox.Text = "Displays the use of pin K41."
        End If
    End Sub

    ''' <summary>
    ''' Click counterpart of the K41 help, so a click brings the message back after MouseHover has
    ''' already fired once.
    ''' </summary>
    Private Sub K41text_Mouseup(sender As Object, e As EventArgs) Handles K41text.MouseUp
        If language = "DE" Then
            helpbox.Text = "Zeigt die Nutzung des Anschlusses K41 an."
        End If
        If language = "EN" Then
            helpbox.Text = "Displays the use of pin K41."
        End If
    End Sub

    ''' <summary>
    ''' Hover help for COMtext. The German text names the connector COM, while the English text
    ''' names the pins COM-3 and COM-4.
    ''' </summary>
    Private Sub COMtext_Mousehover(sender As Object, e As EventArgs) Handles COMtext.MouseHover
        If language = "DE" Then
            helpbox.Text = "Zeigt die Nutzung des Anschlusses COM an."
        End If
        If language = "EN" Then
            ' The English strings in this handler and in the MouseUp handler below are separate
            ' literals, so any edit to one has to be carried over to the other.
            helpbox.Text = "Displays the use of the pins COM-3/-4."
        End If
    End Sub

    ''' <summary>
    ''' Click counterpart of the COM help, reached through the Handles clause on COMtext.MouseUp.
    ''' </summary>
    Private Sub COMtext_Mouseup(sender As Object, e As EventArgs) Handles COMtext.MouseUp
        If language = "DE" Then
            helpbox.Text = "Zeigt die Nutzung des Anschlusses COM an."
        End If
        If language = "EN" Then
            helpbox.Text = "Displays the use of pins COM-3/-4."
        End If
    End Sub

    ''' <summary>
    ''' From here to the end of the class, every address control shows this same message on MouseUp
    ''' and on MouseHover. The text is repeated in every handler rather than shared, so a wording
    ''' change means editing every copy in both languages.
    ''' </summary>
    Private Sub MPXubat_Mouseup(sender As Object, e As EventArgs) Handles MPXubat.MouseUp
        If language = "DE" Then
            ' The message asks for a unique address for each sensor and says the address sets
            ' where the value appears on the transmitter display. Nothing here checks the entered
            ' addresses; the handler only informs. vbCrLf followed by vbLf adds an extra break
            ' before the closing note about the manual.
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCrLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCrLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCrLf + "The address defines the values position in the senser's display." + vbCrLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' In this pair the MouseUp handler comes before the MouseHover handler. Order in the source
    ''' has no effect, because each Handles clause binds the method to its own event.
    ''' </summary>
    Private Sub MPXubat_MouseHover(sender As Object, e As EventArgs) Handles MPXubat.MouseHover
        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCrLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCrLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCrLf + "The address defines the values position in the senser's display." + vbCrLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Address help for MPXimot on release, with the same text as every other address field.
    ''' </summary>
    Private Sub MPXimot_Mouseup(sender As Object, e As EventArgs) Handles MPXimot.MouseUp
        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCrLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCrLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCrLf + "The address defines the values position in the senser's display." + vbCrLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Hover help for MPXimot. If the pointer stays inside the control, the event does not repeat,
    ''' so the text is written once per entry.
    ''' </summary>
    Private Sub MPXimot_MouseHover(sender As Object, e As EventArgs) Handles MPXimot.MouseHover
        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCrLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCrLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCrLf + "The address defines the values position in the senser's display." + vbCrLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Address help for MPXrpmu on button release.
    ''' </summary>
    Private Sub MPXrpmu_Mouseup(sender As Object, e As EventArgs) Handles MPXrpmu.MouseUp
        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCrLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCrLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCrLf + "The address defines the values position in the senser's display." + vbCrLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Hover counterpart for MPXrpmu. Both handlers write identical strings, so whichever event
    ''' comes last leaves the same result.
    ''' </summary>
    Private Sub MPXrpmu_MouseHover(sender As Object, e As EventArgs) Handles MPXrpmu.MouseHover
        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCrLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCrLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCrLf + "The address defines the values position in the senser's display." + vbCrLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' The method name has no underscore, but the Handles clause binds it to MPXtpa.MouseUp.
    ''' Renaming the method is harmless; changing the Handles target would move the help to another
    ''' control.
    ''' </summary>
    Private Sub MPXtpaMouseup(sender As Object, e As EventArgs) Handles MPXtpa.MouseUp
        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCrLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCrLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCrLf + "The address defines the values position in the senser's display." + vbCrLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Hover help for MPXtpa, matching its MouseUp handler above.
    ''' </summary>
    Private Sub MPXtpa_MouseHover(sender As Object, e As EventArgs) Handles MPXtpa.MouseHover
        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCrLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCrLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCrLf + "The address defines the values position in the senser's display." + vbCrLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Address help for MPXcapa on release; like the other address handlers, it takes EventArgs and
    ''' ignores both arguments.
    ''' </summary>
    Private Sub MPXcapaMouseup(sender As Object, e As EventArgs) Handles MPXcapa.MouseUp
        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCrLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCrLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCrLf + "The address defines the values position in the senser's display." + vbCrLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Hover counterpart for MPXcapa.
    ''' </summary>
    Private Sub MPXcapa_MouseHover(sender As Object, e As EventArgs) Handles MPXcapa.MouseHover
        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCrLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCrLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCrLf + "The address defines the values position in the senser's display." + vbCrLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Address help for MPXubec on button release.
    ''' </summary>
    Private Sub MPXubecMouseup(sender As Object, e As EventArgs) Handles MPXubec.MouseUp
        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCrLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCrLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCrLf + "The address defines the values position in the senser's display." + vbCrLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Hover help for MPXubec; with language set to something other than "DE" or "EN", it leaves
    ''' helpbox unchanged.
    ''' </summary>
    Private Sub MPXubec_MouseHover(sender As Object, e As EventArgs) Handles MPXubec.MouseHover
        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCrLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCrLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCrLf + "The address defines the values position in the senser's display." + vbCrLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Address help for MPXibec on release, written the same way as MPXubec.
    ''' </summary>
    Private Sub MPXibecMouseup(sender As Object, e As EventArgs) Handles MPXibec.MouseUp
        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCrLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCrLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCrLf + "The address defines the values position in the senser's display." + vbCrLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Hover counterpart for MPXibec.
    ''' </summary>
    Private Sub MPXibec_MouseHover(sender As Object, e As EventArgs) Handles MPXibec.MouseHover
        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCrLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCrLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCrLf + "The address defines the values position in the senser's display." + vbCrLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Address help for MPXTHR on release. Despite the different control, the message is the same
    ''' generic address text, not one about the value itself.
    ''' </summary>
    Private Sub MPXTHRMouseup(sender As Object, e As EventArgs) Handles MPXTHR.MouseUp
        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCrLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCrLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCrLf + "The address defines the values position in the senser's display." + vbCrLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Hover counterpart for MPXTHR.
    ''' </summary>
    Private Sub MPXTHR_MouseHover(sender As Object, e As EventArgs) Handles MPXTHR.MouseHover
        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCrLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCrLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCrLf + "The address defines the values position in the senser's display." + vbCrLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Address help for MPXPWM on button release.
    ''' </summary>
    Private Sub MPXPWMMouseup(sender As Object, e As EventArgs) Handles MPXPWM.MouseUp
        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCrLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCrLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCrLf + "The address defines the values position in the senser's display." + vbCrLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Hover counterpart for MPXPWM; it keeps both language strings identical to the release
    ''' handler.
    ''' </summary>
    Private Sub MPXPWM_MouseHover(sender As Object, e As EventArgs) Handles MPXPWM.MouseHover
        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCrLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCrLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCrLf + "The address defines the values position in the senser's display." + vbCrLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Address help for MPXrpmM on release. Its name differs from MPXrpmu only in the last letter,
    ''' so check the Handles target when editing either one.
    ''' </summary>
    Private Sub MPXrpmMMouseup(sender As Object, e As EventArgs) Handles MPXrpmM.MouseUp
        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCrLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCrLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCrLf + "The address defines the values position in the senser's display." + vbCrLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Hover counterpart for MPXrpmM.
    ''' </summary>
    Private Sub MPXrpmM_MouseHover(sender As Object, e As EventArgs) Handles MPXrpmM.MouseHover
        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCrLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCrLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCrLf + "The address defines the values position in the senser's display." + vbCrLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Address help for MPXerpm on button release.
    ''' </summary>
    Private Sub MPXerpmMouseup(sender As Object, e As EventArgs) Handles MPXerpm.MouseUp
        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCrLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCrLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCrLf + "The address defines the values position in the senser's display." + vbCrLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Hover counterpart for MPXerpm, with the same message as every other address field.
    ''' </summary>
    Private Sub MPXerpm_MouseHover(sender As Object, e As EventArgs) Handles MPXerpm.MouseHover
        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCrLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCrLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCrLf + "The address defines the values position in the senser's display." + vbCrLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Address help for MPXt1 on release.
    ''' </summary>
    Private Sub MPXt1Mouseup(sender As Object, e As EventArgs) Handles MPXt1.MouseUp
        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCrLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCrLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCrLf + "The address defines the values position in the senser's display." + vbCrLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Hover counterpart for MPXt1.
    ''' </summary>
    Private Sub MPXt1_MouseHover(sender As Object, e As EventArgs) Handles MPXt1.MouseHover
        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCrLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCrLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCrLf + "The address defines the values position in the senser's display." + vbCrLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Address help for MPXt2 on release, the last address field handled here.
    ''' </summary>
    Private Sub MPXt2Mouseup(sender As Object, e As EventArgs) Handles MPXt2.MouseUp
        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCrLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCrLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCrLf + "The address defines the values position in the senser's display." + vbCrLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Hover counterpart for MPXt2. A new address field would need its own pair of handlers with
    ''' these same four strings.
    ''' </summary>
    Private Sub MPXt2_MouseHover(sender As Object, e As EventArgs) Handles MPXt2.MouseHover
        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCrLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCrLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCrLf + "The address defines the values position in the senser's display." + vbCrLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

End Class
