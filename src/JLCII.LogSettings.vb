' Handlers for the logging-settings controls of the JLCII form. Each stores the chosen value in a
' form field and, in most cases, calls showline afterwards. Every handler first calls selb4 and
' returns at once when it gives True, so no field changes then. The log-mode handler sets lmode
' and turns whole groups of controls on or off. It saves three button colours in flags while SER
' mode greys them and restores them when another mode is chosen. The gear and ratio handlers keep
' tooth counts, fine steps and direct ratio fields within a limit of 50, and the two check boxes
' choosing between them stay mutually exclusive.
Imports System.IO
Imports System.IO.Ports

Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    Private Sub LOGmode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LOGmode.SelectedIndexChanged
        If selb4() Then Exit Sub

        Dim logmodeval As String
        logmodeval = LOGmode.Text
        ' lmode changes only when the text matches one of the four entries exactly. Any other text
        ' keeps the previous lmode, and the enabling blocks below then act on that old value.
        If logmodeval = "(0) OF/LV" Then lmode = 0
        If logmodeval = "(1) CSV" Then lmode = 1
        If logmodeval = "(2) SER" Then
            Alinetype.Enabled = False
            lmode = 2
            ' The alarm line count is set to 0 before AlarmLines is disabled further down, so no
            ' alarm lines stay set while that control is locked.
            AlarmLines.Value = 0 ' bypass the questions

            'Empfangsteilstationen ausschalten
            'nur Transmitter
            PictureBox4.Enabled = False
            PictureBox4.Visible = False
            Label85.Visible = False

            K41text.Enabled = False
            K42text.Enabled = False
            K43text.Enabled = False
            COMtext.Enabled = False
            Poles.Enabled = False
            PoleDis.Enabled = False
            Pinion.Enabled = False
            Maingear.Enabled = False
            HZR01.Enabled = False
            HZR001.Enabled = False
            R01.Enabled = False
            R001.Enabled = False
            gearbutton.Enabled = False
            R1.Enabled = False
            R01.Enabled = False
            R001.Enabled = False
            ratiobutton.Enabled = False
            HPW.Enabled = False
            LogStop.Enabled = False
            extRPMaffecting.Enabled = False
            CapaLimit.Enabled = False
            VolLimit0.Enabled = False
            VolLimit1.Enabled = False
            tempPAlimit.Enabled = False
            UbecDip.Enabled = False
            ExtTemp1.Enabled = False
            Voltage0.Enabled = False
            Voltage00.Enabled = False
            ET1gt.Enabled = False
            ET1lt.Enabled = False
            ExtTemp2.Enabled = False
            ET2gt.Enabled = False
            ET2lt.Enabled = False
            ExtTemp3.Enabled = False
            ET3gt.Enabled = False
            ET3lt.Enabled = False
            ExtTemp4.Enabled = False
            ET4gt.Enabled = False
            ET4lt.Enabled = False
            ExtTemp5.Enabled = False
            ET5gt.Enabled = False
            ET5lt.Enabled = False
            ' The colour is saved only while CACsaved is False, so choosing SER a second time
            ' keeps the first saved colour. The restore block below clears the flag again.
            If ClearAlarms.BackColor.Name = "Red" And Not CACsaved Then
                CAcolorRed = True
                CACsaved = True
            ElseIf Not ClearAlarms.BackColor.Name = "Red" And Not CACsaved Then
                CAcolorRed = False
                CACsaved = True
            End If
            ClearAlarms.Enabled = False
            AlarmLines.Enabled = False
            SubDevices.Enabled = False
            ExtTempSensors.Enabled = False
            ExtTempSensors_reduced.Enabled = False
            Telemetry.Enabled = False
            Telemetry_reduced.Enabled = False
            Telemetry_reduced2.Enabled = False
            FTDIbaudrate.Enabled = False
            rpmSENSOR.Enabled = False
            rpmMot.Enabled = False
            rpmBL.Enabled = False
            rpmPoles.Enabled = False
            ' The same one-time save is needed here because the adapter hint is painted LightGray
            ' right after. Without the flag, a second SER selection would record LightGray and
            ' lose the orange.
            If AdapterNeeded.BackColor.Name = "Orange" And Not ANCsaved Then
                ANcolorOrange = True
                ANCsaved = True
            ElseIf Not AdapterNeeded.BackColor.Name = "Orange" And Not ANCsaved Then
                ANcolorOrange = False
                ANCsaved = True
            End If
            AdapterNeeded.BackColor = Color.LightGray
            ' The 19k2 warning follows the same save pattern and is also hidden.
            If warning19k2.BackColor.Name = "Yellow" And Not w19k2csaved Then
                w19k2yellow = True
                w19k2csaved = True
            ElseIf Not warning19k2.BackColor.Name = "Yellow" And Not w19k2csaved Then
                w19k2yellow = False
                w19k2csaved = True
            End If
            warning19k2.BackColor = Color.LightGray
            warning19k2.Visible = False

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

        End If
        If logmodeval = "(8) JLV" Then lmode = 8

        ' Modes 0, 1 and 8 share this restore path. The differences for modes 0 and 8 are applied
        ' after this block.
        If lmode = 0 Or lmode = 1 Or lmode = 8 Then
            K41text.Enabled = True
            K42text.Enabled = True
            K43text.Enabled = True
            COMtext.Enabled = True
            Poles.Enabled = True
            PoleDis.Enabled = True
            Pinion.Enabled = True
            Maingear.Enabled = True
            HZR01.Enabled = True
            HZR001.Enabled = True
            R01.Enabled = True
            R001.Enabled = True
            gearbutton.Enabled = True
            R1.Enabled = True
            R01.Enabled = True
            R001.Enabled = True
            ratiobutton.Enabled = True
            HPW.Enabled = True
            LogStop.Enabled = True
            CapaLimit.Enabled = True
            VolLimit0.Enabled = True
            VolLimit1.Enabled = True
            tempPAlimit.Enabled = True
            UbecDip.Enabled = True
            ' A colour other than red is not painted back, since the SER block never changed this
            ' button's colour. Either way the flag is cleared, so the next SER selection saves
            ' afresh.
            If CACsaved And CAcolorRed Then
                ClearAlarms.BackColor = Color.Red
                CACsaved = False
            ElseIf CACsaved And (Not CAcolorRed) Then
                CACsaved = False
            End If
            ClearAlarms.Enabled = True
            ' An orange adapter hint brings back the label hidden by SER mode and enables the
            ' picture. PictureBox4.Visible is not set on this branch.
            If ANCsaved And ANcolorOrange Then
                AdapterNeeded.BackColor = Color.Orange
                AdapterNeeded.Enabled = True
                PictureBox4.Enabled = True
                Label85.Visible = True
                ANCsaved = False
            ElseIf ANCsaved And (Not ANcolorOrange) Then
                AdapterNeeded.BackColor = Color.LightGray
                PictureBox4.Enabled = False
                PictureBox4.Visible = False
                Label85.Visible = False
                ANCsaved = False
            End If
            AlarmLines.Enabled = True
            SubDevices.Enabled = True
            If w19k2csaved And w19k2yellow Then
                warning19k2.BackColor = Color.Yellow
                warning19k2.Visible = True
            ElseIf w19k2csaved And Not w19k2yellow Then
                warning19k2.BackColor = Color.LightGray
                warning19k2.Visible = False
            End If
            ' Unlike the other two flags, this one is cleared unconditionally after the restore.
            w19k2csaved = False
            ExtTempSensors.Enabled = True
            ExtTempSensors_reduced.Enabled = True
            ' Temperature input 1 and the voltage fields are available for analog sensors or for
            ' the listed CT values. Inputs 3 to 5 and the less-than box of input 2 are available only
            ' with digital sensors. Input 2 itself is the HV²BEC limit; its greater-than box stays
            ' locked as ProcessHardwareConfig leaves it.
            If ExtTempSensors.Text = "analog" Or CT = 1 Or CT = 23 Or CT = 16 Or CT = 6 Or CT = 8 Or CT = 180 Or CT = 101 Then
                ExtTemp1.Enabled = True
                Voltage0.Enabled = True
                Voltage00.Enabled = True
                ET1gt.Enabled = True
                ET1lt.Enabled = True
            End If

            Label200.Visible = False
            If L35disabled Then
                Label35.Visible = True
                L35disabled = False
            End If

            If ExtTempSensors.Text = "digital" Or ExtTempSensors_reduced.Text = "digital" Then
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
            End If
            If HVBECena Then ExtTemp2.Enabled = True

            ' The listed JLog2 GPS and GT variants lock all three telemetry selectors. For every
            ' other selector text the first two are enabled, and Telemetry_reduced2 stays disabled
            ' in both cases.
            If jlogselector.Text = "SPECIAL: JLog2 3.2.2G GPS" Or jlogselector.Text = "SPECIAL: JLog2 3.2.2VG V4T0 GPS" Or jlogselector.Text = "SPECIAL: JLog2 3.2.2BIDG +GPS" Or jlogselector.Text = "SPECIAL: JLog2 3.2.2S GPS" Or jlogselector.Text = "SPECIAL: JLog2 3.2.2VS V4T0 GPS" Or jlogselector.Text = "SPECIAL: JLog2 3.2.2BIDS +GPS" Or jlogselector.Text = "SPECIAL: JLog2 3.2.2GT" Or jlogselector.Text = "SPECIAL: JLog2 3.2.2HSSG2 +GPS" Then
                Telemetry.Enabled = False
                Telemetry_reduced.Enabled = False
                Telemetry_reduced2.Enabled = False
            Else
                Telemetry.Enabled = True
                Telemetry_reduced.Enabled = True
                Telemetry_reduced2.Enabled = False
            End If
            rpmSENSOR.Enabled = True
            ' The rpm options form a chain. extRPMaffecting and rpmMot need rpmSENSOR above 0,
            ' extRPMaffecting also log stop, rpmBL needs rpmMot checked, and rpmPoles needs rpmBL
            ' checked.
            If rpmSENSOR.Value > 0 Then
                If LogStop.Checked Then extRPMaffecting.Enabled = True
                rpmMot.Enabled = True
            End If
            If rpmMot.Checked Then rpmBL.Enabled = True
            If rpmBL.Checked Then rpmPoles.Enabled = True

            ' The MPX field choices open only when telemetry is MPX and HSS is 0. Otherwise they
            ' keep their current state, which after SER mode is disabled.
            If Telemetry.Text = "MPX" And HSS = 0 Then
                MPXubat.Enabled = True
                MPXimot.Enabled = True
                MPXrpmu.Enabled = True
                MPXtpa.Enabled = True
                MPXcapa.Enabled = True
                MPXubec.Enabled = True
                MPXibec.Enabled = True
                MPXTHR.Enabled = True
                MPXPWM.Enabled = True
                MPXrpmM.Enabled = True
                MPXerpm.Enabled = True
                MPXt1.Enabled = True
                MPXt2.Enabled = True
                MPXt3.Enabled = True
                MPXt4.Enabled = True
                MPXt5.Enabled = True
            End If

            ' FTDIbaudrate is usable here only with no telemetry or with the OF livestream, and
            ' the mode 0/8 check below narrows this further. Example: lmode 1 with Telemetry "-"
            ' leaves it enabled, while lmode 0 with "-" enables it here and disables it again just
            ' after.
            If Telemetry.Text <> "OF livestream" And Telemetry.Text <> "-" Then
                FTDIbaudrate.Enabled = False
            Else
                FTDIbaudrate.Enabled = True
            End If
        End If
        ' In modes 0 and 8, SubDevices is turned off again after the shared block enabled it, so
        ' only CSV mode leaves it editable.
        If lmode = 0 Or lmode = 8 Then
            If Telemetry.Text <> "OF livestream" Then FTDIbaudrate.Enabled = False
            SubDevices.Enabled = False
        End If
        ' Alinetype is re-enabled only for modes 0 and 8, and only when AlarmLines is enabled. In
        ' CSV mode it keeps its current state.
        If lmode = 0 Or lmode = 8 Then

            If AlarmLines.Enabled Then
                Alinetype.Enabled = True
            End If
        End If
        ' The JLog1 transmit label reports the 9600 baud live stream only for the JLog1 selector
        ' outside SER mode.
        If jlogselector.Text = "JLog1 2.4 ... 2.6[.n]" And Not lmode = 2 Then
            JLog1Tx.Text = "live stream output 9600 baud (FTDI)"
        Else : JLog1Tx.Text = "unused"
        End If

        showline()
    End Sub

    Private Sub Poles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Poles.SelectedIndexChanged
        If selb4() Then Exit Sub

        ' The first change arriving while started is False is absorbed: it only sets started,
        ' leaving npoles and PoleDis untouched and skipping showline.
        If started Then
            ' 99 marks "no name matched". The names below carry a leading space, so they must
            ' match the list entries exactly, and several names map to the same count.
            npoles = 99
            Dim motorname As String
            motorname = Poles.Text
            If motorname = " KIRA" Then npoles = 2
            If motorname = " FUN" Then npoles = 2
            If motorname = " KBM" Then npoles = 4
            If motorname = " Align250SP" Then npoles = 6
            If motorname = " Align400x" Then npoles = 6
            If motorname = " Align450x" Then npoles = 6
            If motorname = " Align500x" Then npoles = 6
            If motorname = " Align600x" Then npoles = 6
            If motorname = " Align650x" Then npoles = 6
            If motorname = " HK2221" Then npoles = 6
            If motorname = " HK3026-1600" Then npoles = 6
            If motorname = " HK3026-1900" Then npoles = 6
            If motorname = " TANGO" Then npoles = 6
            If motorname = " A40" Then npoles = 8
            If motorname = " A50 ET" Then npoles = 8
            If motorname = " HK3026-1000" Then npoles = 8
            If motorname = " HK3026-1210" Then npoles = 8
            If motorname = " HK4015" Then npoles = 8
            If motorname = " HK4020" Then npoles = 8
            If motorname = " HK4025" Then npoles = 8
            If motorname = " HK4035-xxx" Then npoles = 8
            If motorname = " HK4225" Then npoles = 8
            If motorname = " Align700M" Then npoles = 10
            If motorname = " Align700MX" Then npoles = 10
            If motorname = " PYRO" Then npoles = 10
            If motorname = " HK3026-880" Then npoles = 10
            If motorname = " HK3026-1400" Then npoles = 10
            If motorname = " HKIII 4025" Then npoles = 10
            If motorname = " HK4035-560" Then npoles = 10
            If motorname = " ORBIT 25-08" Then npoles = 10
            If motorname = " ORBIT 30-12" Then npoles = 10
            If motorname = " PYRO xxx" Then npoles = 10
            If motorname = " PYRO 600-11" Then npoles = 10
            If motorname = " PYRO 600-12" Then npoles = 10
            If motorname = " PYRO 650" Then npoles = 10
            If motorname = " PYRO 700" Then npoles = 10
            If motorname = " KORA" Then npoles = 14
            If motorname = " KORATOP" Then npoles = 14
            If motorname = " PYRO 600-8" Then npoles = 14
            If motorname = " PYRO 600-9" Then npoles = 14
            If motorname = " DANCER" Then npoles = 16

            ' No known motor matched, so the text itself is converted to the count. This lets a
            ' plain number such as 12 be used as the pole count.
            If npoles = 99 Then npoles = Poles.Text

            PoleDis.Text = npoles.ToString
            showline()
        Else : started = True
        End If
    End Sub

    Private Sub Pinion_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pinion.ValueChanged
        If selb4() Then Exit Sub

        ' The previous count is kept so a refused value can be rolled back.
        Dim th As Integer = tpinion
        tpinion = Pinion.Value
        ' A pinion larger than the main gear, or a ratio above 50, is refused. The / operator
        ' divides as Double: 120 teeth over 2 gives 60 and is refused, while 100 over 2 gives
        ' exactly 50 and is accepted. A zero pinion yields Infinity against a non-zero gear and is
        ' refused rather than throwing.
        If tpinion > tgear Or tgear / tpinion > 50 Then
            ' There is no beep while justreading_tpinion is 1, but the rollback still happens.
            If justreading_tpinion <> 1 Then Beep()
            tpinion = th
            ' Writing the old value back to the control runs this handler again with that value.
            Pinion.Value = tpinion
        End If

        showline()

    End Sub

    Private Sub Maingear_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Maingear.ValueChanged
        If selb4() Then Exit Sub

        Dim th As Integer = tgear
        tgear = Maingear.Value
        ' The tpinion > 0 guard skips the ratio check while no pinion is set, so any gear count is
        ' accepted then.
        If tpinion > 0 And (tpinion > tgear Or tgear / tpinion > 50) Then
            If justreading_tgear <> 1 Then Beep()
            tgear = th
            Maingear.Value = tgear
        End If
        ' Any change of the main gear clears both fine steps, which also runs their own handlers.
        HZR01.Value = 0
        HZR001.Value = 0

        showline()

    End Sub

    Private Sub HZR01_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HZR01.ValueChanged
        If selb4() Then Exit Sub

        ' The limit here is >= 50, so at a ratio of exactly 50, which the pinion and gear handlers
        ' accept, the fine step is still forced to 0. With tgear 100 and tpinion 2, any HZR01
        ' entry is refused.
        If tgear / tpinion >= 50 Then
            If justreading_hzr01val <> 1 Then Beep()
            hzr01val = 0
            HZR01.Value = 0
        Else : hzr01val = HZR01.Value
        End If
        showline()

    End Sub

    Private Sub HZR001_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HZR001.ValueChanged
        If selb4() Then Exit Sub

        ' Same rule for the second fine step, with its own beep suppression flag.
        If tgear / tpinion >= 50 Then
            If justreading_hzr001val <> 1 Then Beep()
            hzr001val = 0
            HZR001.Value = 0
        Else : hzr001val = HZR001.Value
        End If
        showline()

    End Sub

    Private Sub R1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R1.ValueChanged
        If selb4() Then Exit Sub

        r1v = R1.Value
        ' A whole ratio of 50 or more allows no fractional part, so both fine fields are cleared
        ' here without a beep. Their handlers then run and see the same r1v.
        If r1v >= 50 Then
            r01v = 0
            r001v = 0
            R01.Value = 0
            R001.Value = 0
        End If

        showline()

    End Sub

    Private Sub R01_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R01.ValueChanged
        If selb4() Then Exit Sub

        r01v = R01.Value
        ' The test uses the stored r1v, not R1.Value, so it relies on R1's handler having already
        ' run.
        If r1v >= 50 Then
            If justreading_r01v <> 1 Then Beep()
            r01v = 0
            r001v = 0
            R01.Value = 0
            R001.Value = 0
        End If

        showline()
    End Sub

    Private Sub R001_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R001.ValueChanged
        If selb4() Then Exit Sub

        r001v = R001.Value
        ' showline runs before the limit check, so it can see a value that is refused just after.
        ' Resetting R01 and R001 below raises their handlers, which call showline again.
        showline()
        If r1v >= 50 Then
            If justreading_r001v <> 1 Then Beep()
            r01v = 0
            r001v = 0
            R01.Value = 0
            R001.Value = 0
        End If

    End Sub

    ' These four also handle CheckedChanged: Mono raises only that event when code sets Checked,
    ' as readline does. Running twice on a click sets the same state again.
    Private Sub gearbutton_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gearbutton.CheckStateChanged, gearbutton.CheckedChanged
        If selb4() Then Exit Sub

        ' CheckState converts to True for both Checked and Indeterminate. Setting ratiobutton to
        ' the opposite state raises its handler, which sets this box to the state it already has,
        ' so the exchange stops after one round.
        If gearbutton.CheckState Then
            usegear = True
            Pinion.Enabled = True
            Maingear.Enabled = True
            HZR01.Enabled = True
            HZR001.Enabled = True
            R1.Enabled = False
            R01.Enabled = False
            R001.Enabled = False
            ratiobutton.Checked = False
        Else
            usegear = False
            Pinion.Enabled = False
            Maingear.Enabled = False
            HZR01.Enabled = False
            HZR001.Enabled = False
            R1.Enabled = True
            R01.Enabled = True
            R001.Enabled = True
            ratiobutton.Checked = True
        End If
        showline()

    End Sub

    Private Sub ratiobutton_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ratiobutton.CheckStateChanged, ratiobutton.CheckedChanged
        If selb4() Then Exit Sub

        ' This mirrors the gear handler: checking this box selects the direct ratio fields and
        ' unchecks gearbutton.
        If ratiobutton.CheckState Then
            usegear = False
            Pinion.Enabled = False
            Maingear.Enabled = False
            HZR01.Enabled = False
            HZR001.Enabled = False
            R1.Enabled = True
            R01.Enabled = True
            R001.Enabled = True
            gearbutton.Checked = False
        Else
            usegear = True
            Pinion.Enabled = True
            Maingear.Enabled = True
            HZR01.Enabled = True
            HZR001.Enabled = True
            R1.Enabled = False
            R01.Enabled = False
            R001.Enabled = False
            gearbutton.Checked = True
        End If
        showline()

    End Sub

    Private Sub LogStop_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogStop.CheckStateChanged, LogStop.CheckedChanged
        If selb4() Then Exit Sub

        ' setlogstop receives the numeric CheckState: 0 when unchecked, 1 when checked.
        setlogstop = LogStop.CheckState
        ' Turning log stop off also unticks and locks extRPMaffecting and zeroes LSextrpm. Turning
        ' it on re-enables that box only when PPR is above 0, a different test from the rpmSENSOR
        ' value the log-mode handler uses.
        If Not LogStop.Checked Then
            extRPMaffecting.Checked = False
            extRPMaffecting.Enabled = False
            LSextrpm = 0
        Else : If PPR > 0 Then extRPMaffecting.Enabled = True
        End If
        showline()

    End Sub

    Private Sub Reset_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reset.CheckStateChanged, Reset.CheckedChanged
        If selb4() Then Exit Sub

        ' Stored as the numeric CheckState, like setlogstop.
        logreset = Reset.CheckState
        showline()

    End Sub

    Private Sub HPW_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HPW.CheckedChanged
        If selb4() Then Exit Sub

        ' Only CheckedChanged is handled here, unlike the three boxes above, which also handle
        ' CheckStateChanged.
        hpwflag = HPW.CheckState
        showline()
    End Sub

End Class
