' Event handlers for part of the main configuration form. Hover and click handlers fill helpbox
' with a German or English hint chosen by language. Button pairs swap visibility to switch between
' a standard and an expert view, and toggle buttons flip a boolean field and recolour themselves.
' Handlers that change a setting (SBUSregister, JETIEXconf, mAhPreWarnButton, DB2) first update
' their shared field or control and then call ProcessHardwareConfig and showline. One handler
' enlarges the form to the primary screen and overlays a browser showing a wiring picture.
Option Explicit On

Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

#Region "Definitions"

    ''' <summary>
    ''' Hover and click give the same hint so it appears either way. The two language tests are
    ''' independent, so any language value other than "DE" or "EN" leaves helpbox showing whatever
    ''' it held before.
    ''' </summary>
    Private Sub Minspeed_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MinSpeed.MouseHover
        If language = "DE" Then helpbox.Text = "Alarmwert für Minimalgeschwindigkeit (Stall) in km/h (Staurohr (Prandtl Probe))" & vbLf & vbLf _
         & "Alarm via Telemetrie, sofern möglich."
        If language = "EN" Then helpbox.Text = "Trigger value for minimum (stall) speed in km/h (pitot tube (Prandtl probe))" & vbLf & vbLf _
        & "Alarm via telemetry, if possible."
    End Sub
    Private Sub Minspeed_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MinSpeed.MouseClick
        If language = "DE" Then helpbox.Text = "Alarmwert für Minimalgeschwindigkeit (Stall) in km/h (Staurohr (Prandtl Probe))" & vbLf & vbLf _
         & "Alarm via Telemetrie, sofern möglich."
        If language = "EN" Then helpbox.Text = "Trigger value for minimum (stall) speed in km/h (pitot tube (Prandtl probe))" & vbLf & vbLf _
        & "Alarm via telemetry, if possible."
    End Sub
    ''' <summary>
    ''' The hint marks this alarm value as "(/10)", unlike the minimum speed hint, so the number
    ''' typed into MaxSpeed is not in plain km/h.
    ''' </summary>
    Private Sub Maxspeed_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaxSpeed.MouseHover
        If language = "DE" Then helpbox.Text = "Alarmwert (/10)  für Maximalgeschwindigkeit in km/h (Staurohr (Prandtl Probe))" & vbLf & vbLf _
         & "Alarm via Telemetrie, sofern möglich."
        If language = "EN" Then helpbox.Text = "Trigger value (/10) for maximum speed in km/h (pitot tube (Prandtl probe))" & vbLf & vbLf _
         & "Alarm via telemetry, if possible."
    End Sub
    Private Sub Maxspeed_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaxSpeed.MouseClick
        If language = "DE" Then helpbox.Text = "Alarmwert (/10)  für Maximalgeschwindigkeit in km/h (Staurohr (Prandtl Probe))" & vbLf & vbLf _
         & "Alarm via Telemetrie, sofern möglich."
        If language = "EN" Then helpbox.Text = "Trigger value (/10) for maximum speed in km/h (pitot tube (Prandtl probe))" & vbLf & vbLf _
         & "Alarm via telemetry, if possible."
    End Sub


    ''' <summary>
    ''' Expert1 and Standard1 act as one switch: each click hides the clicked button and shows its
    ''' partner, so exactly one of the pair stays visible.
    ''' </summary>
    Private Sub Expert1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Expert1.Click
        Expert1.Visible = False
        Standard1.Visible = True
    End Sub
    Private Sub Standard1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Standard1.Click
        Expert1.Visible = True
        Standard1.Visible = False
    End Sub
    Private Sub Expert2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Expert2.Click
        ' And binds tighter than Or, so this reads (CT 110–119) or (CT 40–49). For example, CT =
        ' 115 or CT = 45 switches to Standard2, while CT = 60 makes the click do nothing and
        ' Expert2 stays visible.
        If CT > 109 And CT < 120 Or (CT > 39 And CT < 50) Then
            Expert2.Visible = False
            Standard2.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Going back to Expert2 has no CT check, so the reverse switch always works.
    ''' </summary>
    Private Sub Standard2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Standard2.Click
        Expert2.Visible = True
        Standard2.Visible = False
    End Sub
    Private Sub SBUSregister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SBUSregister.Click
        ' Toggles the registration flag. Red marks it as on and light gray as off, so the button
        ' colour always shows the current SBreg value.
        If SBreg = False Then
            SBreg = True
            SBUSregister.BackColor = System.Drawing.Color.Red
        Else
            SBreg = False
            SBUSregister.BackColor = System.Drawing.Color.LightGray
        End If

        ' Called after the flag flips, in the same order as the other setting handlers: the field
        ' is updated first, then ProcessHardwareConfig, then showline.
        ProcessHardwareConfig()
        showline()
    End Sub
    ''' <summary>
    ''' Only explains the registration mode. Turning the mode on or off happens in the Click handler
    ''' above.
    ''' </summary>
    Private Sub SBUSregister_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles SBUSregister.MouseHover
        If language = "DE" Then helpbox.Text = "Bringe JLog2[.x] in den S.BUS2 Registrierungsmodus. (JLog2[.x] S.BUS2-Anschluss am Sender/Robbe T-Box.)" & vbLf & _
"JLog2[.x] registriert sich als 8 Futaba-Sensoren, 1x Stromsensor F1678, 1x RPM-Sensor SBS-01, 4x TEMP125-F1713, 1x (zweiter)" & _
"Stromsensor F1678, 1x TEMP125-F1713, in der Reihenfolge." & vbLf & _
"Sender, Robbe T-Box: Drücken Sie also 8x ""Registrieren"" bzw. so oft, bis keine weitere Registrierung erfolgt." & vbLf & _
"JLog betrachtet die Registrierung erst nach dem 8. Sensor als abgeschlossen, sonst löscht er die erhaltenen StartSlot-Adressen!" & vbLf & _
"Der Logger muss nach dem Registrieren neu gestartet werden!"

        If language = "EN" Then helpbox.Text = "Bring JLog2[.x] in S.BUS2 registration mode. (JLog2[.x]'s S.BUS2 interface to the transmitter/Robbe T-Box.)" & vbLf & _
"JLog2[.x] registers itself as 8 Futaba sensors, 1x Current Sensor F1678, 1x RPM Sensor SBS-01, 4x TEMP125-F1713, 1x (2nd)Current Sensor F1678, 1x TEMP125-F1713, in that order." & vbLf & _
"Transmitter, Robbe T-Box: So press 8x ""Register"" or until no further registration is done." & vbLf & _
"JLog considers the registration only after the 8th sensor to be completed, otherwise it deletes received start slot addresses!" & vbLf & _
"The logger must be restarted after registration!"
    End Sub


    Private Sub JETIEXconf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JETIEXconf.SelectedIndexChanged
        ' The combo text is copied into JeConf before the two calls, so if they read JeConf they
        ' see the new selection rather than the old one.
        JeConf = JETIEXconf.Text
        ProcessHardwareConfig()
        showline()
    End Sub
    Private Sub JETIEXconf_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles JETIEXconf.MouseHover
        ' The same text is set from four handlers (mouse hover and mouse up on both the combo and
        ' its text box), so all four must be edited together when the wording changes.
        If language = "DE" Then helpbox.Text = "JETI EX Sensorkonfiguration (Auswahl)" & vbLf & "  Einige Displays werden umdefiniert je nach konfigurierten JLog-eigenen Sensoren."
        If language = "EN" Then helpbox.Text = "JETI EX sensor configuration (selection)" & vbLf & "  Some displays are redefined depending on the configured JLog-own sensors."
    End Sub
    Private Sub JETIEXconf_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles JETIEXconf.MouseUp
        If language = "DE" Then helpbox.Text = "JETI EX Sensorkonfiguration (Auswahl)" & vbLf & "  Einige Displays werden umdefiniert je nach konfigurierten JLog-eigenen Sensoren."
        If language = "EN" Then helpbox.Text = "JETI EX sensor configuration (selection)" & vbLf & "  Some displays are redefined depending on the configured JLog-own sensors."
    End Sub
    Private Sub JETIexTextBox_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles JETIexTextBox.MouseHover
        If language = "DE" Then helpbox.Text = "JETI EX Sensorkonfiguration (Auswahl)" & vbLf & "  Einige Displays werden umdefiniert je nach konfigurierten JLog-eigenen Sensoren."
        If language = "EN" Then helpbox.Text = "JETI EX sensor configuration (selection)" & vbLf & "  Some displays are redefined depending on the configured JLog-own sensors."
    End Sub
    Private Sub JETIexTextBox_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles JETIexTextBox.MouseUp
        If language = "DE" Then helpbox.Text = "JETI EX Sensorkonfiguration (Auswahl)" & vbLf & "  Einige Displays werden umdefiniert je nach konfigurierten JLog-eigenen Sensoren."
        If language = "EN" Then helpbox.Text = "JETI EX sensor configuration (selection)" & vbLf & "  Some displays are redefined depending on the configured JLog-own sensors."
    End Sub


    ''' <summary>
    ''' Labels 117, 118 and 119 share one hint, and each shows it on both hover and click.
    ''' </summary>
    Private Sub Label117_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label117.MouseHover
        If language = "DE" Then helpbox.Text = "Alarme via Telemetrie und Alarm Lines, nicht im Log."
        If language = "EN" Then helpbox.Text = "Alarms by telemetry or alarm lines, not in log."
    End Sub
    Private Sub Label117_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label117.Click
        If language = "DE" Then helpbox.Text = "Alarme via Telemetrie und Alarm Lines, nicht im Log."
        If language = "EN" Then helpbox.Text = "Alarms by telemetry or alarm lines, not in log."
    End Sub
    Private Sub Label118_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label118.MouseHover
        If language = "DE" Then helpbox.Text = "Alarme via Telemetrie und Alarm Lines, nicht im Log."
        If language = "EN" Then helpbox.Text = "Alarms by telemetry or alarm lines, not in log."
    End Sub
    Private Sub Label118_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label118.Click
        If language = "DE" Then helpbox.Text = "Alarme via Telemetrie und Alarm Lines, nicht im Log."
        If language = "EN" Then helpbox.Text = "Alarms by telemetry or alarm lines, not in log."
    End Sub
    Private Sub Label119_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label119.MouseHover
        If language = "DE" Then helpbox.Text = "Alarme via Telemetrie und Alarm Lines, nicht im Log."
        If language = "EN" Then helpbox.Text = "Alarms by telemetry or alarm lines, not in log."
    End Sub
    Private Sub Label119_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label119.Click
        If language = "DE" Then helpbox.Text = "Alarme via Telemetrie und Alarm Lines, nicht im Log."
        If language = "EN" Then helpbox.Text = "Alarms by telemetry or alarm lines, not in log."
    End Sub

    ''' <summary>
    ''' Clicking the box hides it. Nothing in these handlers makes it visible again.
    ''' </summary>
    Private Sub VoltageBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VoltageBox.Click
        VoltageBox.Visible = False
    End Sub

    Private Sub mAhPreWarnButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mAhPreWarnButton.Click
        ' Toggles the pre-warning mode. It also relabels the capacity field, because with
        ' pre-warning on the entered value means nominal capacity and not the alarm threshold.
        If mAhpw = True Then
            mAhpw = False
            Label26.Text = "CapMax"
            mAhPreWarnButton.BackColor = Color.Teal
        Else
            ' The help text below describes the numbers. With a nominal capacity of 5000 mAh,
            ' pre-warning runs from 3000 mAh (60 %) to 4000 mAh (80 %), and the final alarm starts
            ' at 4000 mAh.
            mAhpw = True
            Label26.Text = "NominalCap"
            mAhPreWarnButton.BackColor = Color.LightGreen
                ' The explanation is pushed into helpbox only when the mode is switched on,
                ' because the new meaning of the value needs explaining at that point. Switching
                ' it off leaves helpbox unchanged.
                If language = "DE" Then helpbox.Text = "Mit mAh-Vorwarnung. Der gewählte Wert ist hier the nominale Akkukapazität, nicht die Alarmschwelle. Vorwarnung" & _
               " zwischen 60 und 80% des gewählten Wertes, ab 80% endgültiger mAh-Alarm. Mit dem Typ ""flash"" auf Alarmleitung 1 werden" & _
               " 3 Flashes während der Vorwarnung erzeugt, 8 Flashes (Standard), ab 80% bzw., wenn andere Alarme aktiv sind." & _
               " In einer Telemetrie wird eine mAh-Vorwarnung wie ein normaler mAh-Alarm behandelt."
                If language = "EN" Then helpbox.Text = "With mAh pre-warning. The selected value is here the nominal battery capacity, not the alarm threshold. Warning at 60 to 80% of the selected value," & _
                " from 80% on the final mAh alarm. With ""flash"" as type of alarm line 1 three flashes are generated during the warning," & _
                " 8 Flashes (default) if 80% or if other alarms are active. In a telemetry a mAh pre-warning is treated as a normal mAh alarm."
        End If

        ' Recomputed after either branch, so the switch itself counts as a configuration change.
        ProcessHardwareConfig()
        showline()

    End Sub
    Private Sub mAhPreWarnButton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles mAhPreWarnButton.MouseHover
        If language = "DE" Then helpbox.Text = "Mit mAh-Vorwarnung. Der gewählte Wert ist hier the nominale Akkukapazität, nicht die Alarmschwelle. Vorwarnung" & _
        " zwischen 60 und 80% des gewählten Wertes, ab 80% endgültiger mAh-Alarm. Mit dem Typ ""flash"" auf Alarmleitung 1 werden" & _
        " 3 Flashes während der Vorwarnung erzeugt, 8 Flashes (Standard), ab 80% bzw., wenn andere Alarme aktiv sind." & _
        " In einer Telemetrie wird eine mAh-Vorwarnung wie ein normaler mAh-Alarm behandelt."
        If language = "EN" Then helpbox.Text = "With mAh pre-warning. The selected value is here the nominal battery capacity, not the alarm threshold. Warning at 60 to 80% of the selected value," & _
         " from 80% on the final mAh alarm. With ""flash"" as type of alarm line 1 three flashes are generated during the warning," & _
         " 8 Flashes (default) if 80% or if other alarms are active. In a telemetry a mAh pre-warning is treated as a normal mAh alarm."
    End Sub

    Private Sub AdapterNeededMouseup(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AdapterNeeded.MouseUp
    End Sub
    Private Sub UDwiring_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UDwiring.Click

        ' The form's width and height are stored in MeW and MeH before the form is resized.
        MeW = Me.Width
        MeH = Me.Height
        ' Fills the primary screen, with the height reduced by 30 pixels. The browser below gets
        ' the same size, so it covers the whole client area.
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        WebBrowser3.Size = New System.Drawing.Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
        WebBrowser3.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        ' The overlay label text is set here and not left at its design value.
        Label104.Text = "JLog2.6"
        Label104.Visible = True
        ' Loads the picture from a fixed absolute address, so showing it needs network access to
        ' that host.
        WebBrowser3.Url = New System.Uri("http://files.example/wp-content/uploads/JLog25/wiring/JLog25_Unidisplay.jpg", System.UriKind.Absolute)
        ' The browser is brought to the front first and the labels after it. Each later
        ' BringToFront call ends above the earlier ones, so the labels stay visible on top of the
        ' picture. Reversing the order would hide them.
        WebBrowser3.BringToFront()
        Label104.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()

    End Sub

    ''' <summary>
    ''' Switches to gear-based ratio entry. The two buttons swap visibility, gearbutton is enabled
    ''' and checked, and usegear records the choice.
    ''' </summary>
    Private Sub RatioByGear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RatioByGear.Click
        RatioByGear.Visible = False
        RatioNumerical.Visible = True
        gearbutton.Enabled = True
        gearbutton.Checked = True
        usegear = True
    End Sub
    ''' <summary>
    ''' The mirror of the handler above: it shows RatioByGear again, enables and checks ratiobutton,
    ''' and clears usegear.
    ''' </summary>
    Private Sub RatioNumerical_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RatioNumerical.Click
        RatioByGear.Visible = True
        RatioNumerical.Visible = False
        ratiobutton.Enabled = True
        ratiobutton.Checked = True
        usegear = False
    End Sub
    Private Sub SubDevices_Mouseup(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SubDevices.MouseUp
    End Sub
    Private Sub rpmPoles_Mouseup(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rpmPoles.MouseUp
    End Sub

#End Region

    ''' <summary>
    ''' Runs the configuration pass, clears alarms and refreshes the display before the
    ''' option-specific enabling below, so the later steps act on the new selection.
    ''' </summary>
    Private Sub DB2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DB2.SelectedIndexChanged
        ProcessHardwareConfig()
        ProcessHardwareConfig()
        Handle_ClearAlarms()
        showline()
        ' The CVS form is rebuilt only when CVSena is set and ReadButtonPressed is False. If
        ' either condition fails, the selection change does not touch that form.
        If CVSena = True Then
            If ReadButtonPressed = False Then
                CreateMyFormCVS()
            End If
        End If
        ' Inclusive range 80–88. Only inside it are the voltage-limit and UbecDip controls enabled
        ' per selection. Outside it, all three are enabled whatever DB2 shows.
        If CT >= 80 And CT <= 88 Then
            ' The two voltage-limit fields are enabled only for the two options named here. For
            ' example, with CT = 85 and DB2 on the combined option, both are enabled, and with any
            ' other option at CT = 85 both are disabled.
            If (DB2.Text = "CVS16") Or (DB2.Text = "CVS+HV²BEC") Then
                VolLimit0.Enabled = True
                VolLimit1.Enabled = True
            Else
                VolLimit0.Enabled = False
                VolLimit1.Enabled = False
            End If
            ' UbecDip follows the same pattern. It is enabled only when the selected option
            ' includes the BEC entry, either alone or combined.
            If (DB2.Text = "HV²BEC") Or (DB2.Text = "CVS+HV²BEC") Then
                UbecDip.Enabled = True
            Else
                UbecDip.Enabled = False
            End If
        Else
            ' At CT = 90 (or any value outside 80–88), every option leaves all three controls
            ' enabled.
            VolLimit0.Enabled = True
            VolLimit1.Enabled = True
            UbecDip.Enabled = True
        End If
        'a little info for the HV²BEC users
        If (DB2.Text = "HV²BEC") Or (DB2.Text = "CVS+HV²BEC") Then
            ' A modal two-language notice appears whenever the selection lands on either BEC
            ' option. Because it runs last, the configuration and enabling above are already
            ' applied while the message is open.
            MsgBox("Achtung! Neuere Versionen des HV²BEC, insbesondere ""HV2MINI v3"", verwenden einen Main Chip, dessen Bus-Adressierung durch den Hersteller kurzfristig geändert wurde!" & vbLf _
                   & "Sollte JLog keine Daten vom BEC lesen, benötigen Sie eine geänderte Firmware für JLog." & vbLf & _
"Bitte kontaktieren Sie mich unter support@mail.example, um diese JLog-Firmware zu erhalten!" & vbLf & _
"--------------------------------------------------------------------------------" & vbLf & _
                   "Attention! Latest versions of the HV²BEC, especially ""HV2MINI v3"", have a main chip with different bus adressing, short term changed by its manufacturer!" & vbLf _
                   & "Should JLog not read data from BEC, you will need a modified firmware for JLog." & vbLf & _
"Please contact me at support@mail.example to get this JLog firmware!")
        End If
    End Sub

End Class
