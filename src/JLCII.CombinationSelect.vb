Imports System.IO
Imports System.IO.Ports
Imports System.Resources
Imports Microsoft.Win32
Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles every change of JLog2select, whether the user makes it, an assignment to its Text
    ''' inside this handler makes it, or it happens while readCT is set. Each pass resets dependent
    ''' state to defaults. It then maps the entry text and JT to CT and pCT and writes the protocol
    ''' name into one telemetry list and COMuse. Enabling and visibility are then derived from CT
    ''' alone, and the pass ends with ProcessHardwareConfig, showline and Handle_ClearAlarms.
    ''' Because Text assignments re-enter the handler, one user change can run the whole body three
    ''' times.
    ''' </summary>
    Private Sub JLog2select_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles JLog2select.SelectedIndexChanged
        ' With readCT set, neither the self-reset below nor the forced CT = 99 further down runs.
        ' A code already in CT is therefore kept whenever the chosen entry, other than "none
        ' selected", or the JT case within it assigns none.
        If Not readCT Then
            ' The reset runs only for a user change away from a real combination. CT = 99 means
            ' nothing is set yet. The two placeholder entries never trigger it, which is what
            ' stops the nested calls below from resetting again.
            If Not (CT = 99 Or JLog2select.Text = "none selected" Or JLog2select.Text = "--------------------") Then
                ' The saved text survives the nested passes. During them CT is 99, so the guard is
                ' false and this assignment is not reached again.
                savedJLog2 = JLog2select.Text
                ' No statement of this handler writes helpbox afterwards, so this message is still
                ' the help text when both nested passes have finished.
                helpbox.Text = "Self-Reset to ""none selected""!"
                ' A text that matches a list entry changes the selected index, so this line
                ' re-enters this handler with "none selected". That nested pass clears CT to 99
                ' and hides everything before the real entry is applied again.
                JLog2select.Text = "none selected"
                ' Assigning the saved text re-enters this handler a second time. Because CT is
                ' already 99 by then, the guard above is skipped, so the reset cannot recurse. The
                ' selection is therefore processed twice: once in that nested call and once more
                ' by the rest of this outer call.
                JLog2select.Text = savedJLog2
            End If
        End If
        ' Clearing foundJT0 on a real selection lets the missing-logger-type hint at the end
        ' appear again for each new attempt.
        If JT = 0 And JLog2select.Text <> "none selected" Then
            foundJT0 = False
        End If
        ' All telemetry lists and COMuse start at "-", so only the list touched by the matching
        ' branch holds a protocol name afterwards.
        COMsetever = "-" : COMuse = COMsetever : Telemetry.Text = COMsetever : Telemetry_reduced.Text = COMsetever : telemetry_JTX.Text = COMsetever : telemetryHoTT.Text = COMsetever : Telemetry_reduced2.Text = COMsetever
        ' This handler only ever hides these controls. No branch or later block here makes them
        ' visible again, and the CT 99 block repeats the same three assignments.
        SBUSregister.Visible = False : LCV4ubec.Visible = False : LabelSBUSregister.Visible = False
        JETIEXconf.Visible = False : Labeljetiexconf.Visible = False
        ' None of these nine pictures is made visible later in this handler, so after any
        ' selection they stay hidden.
        PictureBox5.Visible = False : PictureBox12.Visible = False : PictureBox13.Visible = False
        PictureBox14.Visible = False : PictureBox15.Visible = False : PictureBox22.Visible = False
        PictureBox24.Visible = False : PictureBox18.Visible = False : PictureBox20.Visible = False

        ' Like the pictures above, Label101 and PictureBox25 to PictureBox29 are only hidden here
        ' and are never shown again by this handler.
        Label101.Visible = False : PictureBox25.Visible = False : PictureBox26.Visible = False : PictureBox27.Visible = False
        PictureBox28.Visible = False : PictureBox29.Visible = False

        ' Both voltage controls go back to their defaults of 2 and 25 on every selection, whatever
        ' was set before.
        BaseLog.Visible = False : Label93.Visible = False : Voltage0.Value = 2 : Voltage00.Value = 25
        ' Voltage0 and Voltage00 were just set to 2 and 25, the pair that ClearAlarms_Click treats
        ' as not set. They are hidden along with their labels, and nothing later here shows them.
        Voltage0.Visible = False : Voltage00.Visible = False
        ' Label86 is hidden here, made visible again with the ClearAlarms setup below, and finally
        ' hidden once CT is not 99. Its end state therefore depends only on CT.
        Label91.Visible = False : Label92.Visible = False : Label86.Visible = False
        ' Label32 is hidden on every pass and is not shown again in this handler.
        Label32.Visible = False
        ' CT is 99 until a matching branch assigns a code, unless a code is being read in. Any
        ' entry or JT value that no branch covers leaves CT at 99, and the selection is then
        ' dropped further down.
        If Not readCT Then CT = 99
        ' Sniffer is hidden here and again with the FTDIbaudrate reset below. Neither it nor
        ' busmaster is shown later in this handler.
        busmaster.Visible = False : Sniffer.Visible = False
        ' All sensor lists, including ExtTempSensors2 and ExtTempSensors22, start hidden. The
        ' CT-dependent block near the end then shows at most one temperature list for the current
        ' JT.
        Telemetry.Visible = False : Telemetry_reduced.Visible = False : ExtTempSensors.Visible = False
        ExtTempSensors2.Visible = False : ExtTempSensors22.Visible = False : ExtTempSensors_reduced.Visible = False : tempsensorsused.Visible = False
        ' HSS is cleared before HVBECoff runs and again a few statements later. The only place
        ' this handler sets it to 3 is the bus-code test near the end.
        HSS = 0
        ' HVBECoff is called on every pass before any branch sets CT, so it sees CT as 99 or as
        ' the code kept through readCT.
        HVBECoff()
        ' Restores the form height only when one has been recorded. A zero InitialHeight leaves
        ' the current height as it is.
        If Not InitialHeight = 0 Then Me.Height = InitialHeight
        ' Sdescriptor is made visible, but its text is not cleared here. Only the branches and the
        ' none-selected case write it, so an entry that leaves CT at 99 keeps the previous
        ' description until the re-entering none-selected pass blanks it.
        Sdescriptor.Visible = True : subdevused.BackColor = Color.LightGray
        ' IMC and BID start false on every pass, and no branch in this handler sets either of them
        ' back to true.
        IMC = False : BID = False : HSS = 0
        ' The calibration controls are shown by default. The none-selected case and the
        ' restricted-range test further down are what hide them again.
        ImotCal.Visible = True : Label87.Visible = True : Label88.Visible = True
        ' FTDIbaudrate returns to 115200, and the three Telemetry lists named here are re-enabled,
        ' so a disabled state from an earlier selection is not carried into this one.
        FTDIbaudrate.Text = "115200" : FTDIbaudrate.Enabled = True : Sniffer.Visible = False : Telemetry.Enabled = True : Telemetry_reduced.Enabled = True : Telemetry_reduced2.Enabled = True
        ' Baudrate gets its default text and is enabled, and later in this pass it is hidden
        ' together with Label1.
        Baudrate.Text = "JIVE" : Baudrate.Enabled = True
        ' Alarm settings are reset on every change, so alarm lines from the previous combination
        ' never carry over.
        SYSmode.Enabled = True : LOGmode.Text = "(0) OF/LV" : LOGmode.Enabled = True : outalarm = 0 : alarmlin = 0 : AlarmLines.Value = 0 : Alarmsused.BackColor = Color.LightGray : AlarmLines.Enabled = True : Alinetype.Text = "Morse" : Alinetype.Enabled = True
        ' The sensor choice goes back to "none" and rpmSENSOR to 0 before any branch runs. The CT
        ' list test further down then decides whether the two sensor lists stay enabled.
        ExtTempSensors.Text = "none" : ExtTempSensors.Enabled = True : ExtTempSensors_reduced.Enabled = True : rpmSENSOR.Value = 0 : rpmSENSOR.Enabled = True
        ' SubDevices stays disabled for the whole pass. The block near the end disables it again
        ' and rewrites its text.
        SubDevices.Enabled = False : subdevused.BackColor = Color.LightGray : BID = False
        ' UbecDip is enabled by default. It is disabled again only for restricted codes when DB2
        ' holds neither of the two texts tested there.
        UbecDip.Enabled = True
        ClearAlarms.Enabled = True : ClearAlarms.Enabled = True : Label86.Visible = True
        ' pCT starts at 0, so branches that set no pCT, such as the two sensor entries at the end,
        ' leave it at 0. Mopto, AC3 and platinum are likewise only turned on by the branches that
        ' need them.
        pitotmsg = False : pCT = 0 : Mopto.Visible = False : AC3 = False : platinum = False

        ' Case values are compared as exact strings with leading spaces included, so an indented
        ' entry matches only when the list item carries the same spaces. For example, JT 5 with
        ' the first entry gives CT 111 and pCT 161. Since 111 lies outside 80 to 88, every limit
        ' is enabled, and since it is in the lock list, both sensor lists go to "none". Its last
        ' digit 1 shows Telemetry and mAhPreWarnButton, and because it lies in 110 to 119
        ' BaudrateCorr appears, while Kport reads "-".
        Select Case JLog2select.Text

            Case "--------------------"
                ' This entry is a separator. Assigning "none selected" re-enters the handler, and
                ' that nested pass sets CT to 99, so the outer pass continues with CT 99 and also
                ' ends in the none-selected layout.
                JLog2select.Text = "none selected"

            Case "none selected"
                ' CT is set to 99 even while readCT is set, so choosing this entry always ends
                ' with every dependent control hidden.
                CT = 99
                Sdescriptor.Text = ""
                ImotCal.Visible = False : Label87.Visible = False : Label88.Visible = False
                ' IFmsgSent is cleared by this case alone within this handler.
                IFmsgSent = False

            ' Each Case below writes Sdescriptor, one telemetry list and COMuse, then CT and pCT.
            ' Only the tests after the Select turn those values into enabling and visibility.
            Case "JIVE JETI-EX /pw"
                Sdescriptor.Text = "Kontronik JIVE with JETI EX telemetry"
                ' Codes ending in 1 make Telemetry the visible list below, which is why the name
                ' goes there. COMuse carries the same name unless the bus tests later replace it
                ' with "-".
                Telemetry.Text = "JETI EX"
                COMuse = "JETI EX"
                ' CT is the same on every JT for this entry, while pCT is derived from it: JT 2
                ' gives CT - 50 (111 -> 61), JT 5 gives CT + 50 (161), and JT 6 gives CT itself
                ' (111).
                Select Case JT
                    Case 2
                        pCT = 61
                        CT = 111
                    Case 5
                        pCT = 161
                        CT = 111
                    Case 6
                        pCT = 111
                        CT = 111
                End Select

            Case "      AC-3X JETI-EX /pw"
                ' The message only warns. The branch still forces JTsel to the 2.6 type and sets
                ' CT 111 regardless of the current JT.
                If (JT = 2 Or JT = 5) Then MsgBox("AC-3X nur mit JLog2.6!" & vbLf & vbCr & "--------------------------" & vbLf & vbCr & "AC-3X with JLog2.6 only!", , )
                ' The warning only informs and stays silent for JT 6. Whatever the JT, this entry
                ' ends with JTsel forced to the same type and CT fixed at the code below.
                JTsel.Text = "SolleTix2.6"
                ' The entry's own text is written back after JTsel has been changed, so
                ' JLog2select still shows this entry. The Case already running is not evaluated
                ' again because of it.
                JLog2select.Text = "      AC-3X JETI-EX /pw"
                Sdescriptor.Text = "eheli-tuning AC-3X FBL system with JETI EX telemetry"
                Telemetry.Text = "JETI EX"
                COMuse = "JETI EX"
                ' pCT and CT are fixed here and do not depend on JT, unlike the other families.
                pCT = 111
                CT = 111
                ' AC3 is set only by these fixed-code entries, and it is read once, in the test
                ' right after this Select.
                AC3 = True


            ' The Case value is joined with & from two constant parts and matches the same single
            ' text as the assignment below. Renaming the list item means changing both.
            Case "       HiFei KKIIIpro" & " JETI-EX /pw"
                JLog2select.Text = "       HiFei KKIIIpro" & " JETI-EX /pw"
                Sdescriptor.Text = "HiFei KingKong III Pro with JETI EX telemetry"
                Telemetry.Text = "JETI EX"
                COMuse = "JETI EX"
                ' For this family pCT always equals CT, and CT itself moves with the logger type
                ' in steps of 10: 191, 201 and 211 for JT 2, 5 and 6.
                Select Case JT
                    Case 2
                        pCT = 191
                        CT = 191
                    Case 5
                        pCT = 201
                        CT = 201
                    Case 6
                        pCT = 211
                        CT = 211
                End Select

            Case "    MEZON JETI-EX /pw"
                Sdescriptor.Text = "JETI MEZON with JETI EX telemetry"
                Telemetry.Text = "JETI EX"
                COMuse = "JETI EX"
                ' CT stays the same across JT, but pCT does not follow the CT ± 50 rule: JT 5
                ' gives 21 and JT 6 gives 31 for CT 111.
                Select Case JT
                    Case 2
                        ' Setting CT to 99 drops this combination for JT 2, and the list then
                        ' returns to "none selected".
                        pCT = 0       'ERROR message mit "00"
                        CT = 99
                    Case 5
                        pCT = 21
                        CT = 111
                    Case 6
                        pCT = 31
                        CT = 111
                End Select
                ' Mopto is shown only for this family. It was hidden at the start of the handler.
                Mopto.Visible = True


            Case "     Platinum V3 JETI-EX /pw"
                ' The second line tells the user which values this controller cannot supply and
                ' which sensors cover them.
                Sdescriptor.Text = "Hobbywing Platinum V3 with JETI EX telemetry" & vbCrLf & "Throttle/PWM/RPM only! Use C200 for current/mAh, CVS for voltages."
                Telemetry.Text = "JETI EX"
                COMuse = "JETI EX"
                ' Every JT maps to CT 81 here. JT 2 and 5 give pCT 61 and 161 (CT of the shared
                ' range 111 ± 50), while JT 6 gives 51.
                Select Case JT
                    Case 2
                        pCT = 61
                        CT = 81
                        ' The platinum flag later decides which temperature sensor list appears
                        ' for JT 2 and 5.
                        platinum = True
                    Case 5
                        pCT = 161
                        CT = 81
                        platinum = True
                    Case 6
                        pCT = 51
                        CT = 81
                        platinum = True
                End Select

            Case "        Platinum V4 JETI-EX /pw"
                JLog2select.Text = "        Platinum V4 JETI-EX /pw"
                Sdescriptor.Text = "Hobbywing Platinum V4 with JETI EX telemetry"
                Telemetry.Text = "JETI EX"
                COMuse = "JETI EX"
                ' Same scheme as that family, one hundred block higher: 221, 231 and 241 for JT 2,
                ' 5 and 6, with pCT equal to CT.
                Select Case JT
                    Case 2
                        pCT = 221
                        CT = 221
                    Case 5
                        pCT = 231
                        CT = 231
                    Case 6
                        pCT = 241
                        CT = 241
                End Select

            ' In this family pCT for JT 5 is CT + 50 (41 gives 91), and JT 6 uses CT itself. JT 2
            ' has no code, so CT 99 drops the selection. Codes in the 40s later make Kport show
            ' its first fixed text.
            Case "  KOSMIK/JIVE Pro JETI-EX /pw"
                Sdescriptor.Text = "Kontronik KOSMIK or JIVE Pro with JETI EX telemetry"
                Telemetry.Text = "JETI EX"
                COMuse = "JETI EX"
                Select Case JT
                    Case 2
                        pCT = 0
                        CT = 99
                    Case 5
                        pCT = 91
                        CT = 41
                    Case 6
                        pCT = 41
                        CT = 41
                End Select

            ' The same scheme starts at 51: JT 5 gives 101 and JT 6 gives 51. Codes in the 50s
            ' later make Kport show its second fixed text instead of "-".
            Case "   Graupner/SJ BLC+T JETI-EX /pw"
                Sdescriptor.Text = "Graupner/SJ BLC+T with JETI EX telemetry"
                Telemetry.Text = "JETI EX"
                COMuse = "JETI EX"
                Select Case JT
                    Case 2
                        pCT = 0
                        CT = 99
                    Case 5
                        pCT = 101
                        CT = 51
                    Case 6
                        pCT = 51
                        CT = 51
                End Select


            ' Each code of this block is one above the matching code of the first block (111 to
            ' 112, 61 to 62, 161 to 162). Last digit 2 is what makes the switch below show
            ' Telemetry_reduced.
            Case "JIVE HoTTv4"
                Sdescriptor.Text = "Kontronik JIVE with HoTTv4 telemetry"
                Telemetry_reduced.Text = "HoTTv4"
                COMuse = "HoTTv4"
                Select Case JT
                    Case 2
                        pCT = 62
                        CT = 112
                    Case 5
                        pCT = 162
                        CT = 112
                    Case 6
                        pCT = 112
                        CT = 112
                End Select


            Case "       HiFei KKIIIpro" & " HoTTv4"
                JLog2select.Text = "       HiFei KKIIIpro" & " HoTTv4"
                Sdescriptor.Text = "HiFei KingKong III Pro with HoTTv4 telemetry"
                Telemetry.Text = "HoTTv4"
                COMuse = "HoTTv4"
                Select Case JT
                    Case 2
                        pCT = 192
                        CT = 192
                    Case 5
                        pCT = 202
                        CT = 202
                    Case 6
                        pCT = 212
                        CT = 212
                End Select


            ' This entry has the same forced logger type and fixed code as the first fixed-code
            ' entry, one higher at 112, and it sets the AC3 flag in the same way.
            Case "      AC-3X HoTTv4"
                If (JT = 2 Or JT = 5) Then MsgBox("AC-3X nur mit JLog2.6!" & vbLf & vbCr & "--------------------------" & vbLf & vbCr & "AC-3X with JLog2.6 only!", , )
                JTsel.Text = "SolleTix2.6"
                JLog2select.Text = "      AC-3X HoTTv4"
                Sdescriptor.Text = "eheli-tuning AC-3X FBL system with HoTTv4 telemetry"
                Telemetry_reduced.Text = "HoTTv4"
                COMuse = "HoTTv4"
                pCT = 112
                CT = 112
                AC3 = True


            ' pCT 22 and 32 keep the pattern of 21 and 31, with the protocol digit as the last
            ' digit, while CT stays at the shared 112.
            Case "    MEZON HoTTv4"
                Sdescriptor.Text = "JETI MEZON with HoTTv4 telemetry"
                Telemetry_reduced.Text = "HoTTv4"
                COMuse = "HoTTv4"
                Select Case JT
                    Case 2
                        pCT = 0
                        CT = 99
                    Case 5
                        pCT = 22
                        CT = 112
                    Case 6
                        pCT = 32
                        CT = 112
                End Select
                Mopto.Visible = True

            ' CT 82 lies in 80 to 88, so the limits below are restricted. It is also in the lock
            ' list, so both sensor lists are forced to "none" and disabled.
            Case "     Platinum V3 HoTTv4"
                Sdescriptor.Text = "Hobbywing Platinum V3 with HoTTv4 telemetry" & vbCrLf & "Throttle/PWM/RPM only! Use C200 for current/mAh, CVS for voltages."
                Telemetry_reduced.Text = "HoTTv4"
                COMuse = "HoTTv4"
                Select Case JT
                    Case 2
                        pCT = 62
                        CT = 82
                        platinum = True
                    Case 5
                        pCT = 162
                        CT = 82
                        platinum = True
                    Case 6
                        pCT = 52
                        CT = 82
                        platinum = True
                End Select

            ' This block keeps pCT equal to CT, in steps of 10 per logger type: 222, 232 and 242.
            Case "        Platinum V4 HoTTv4"
                Sdescriptor.Text = "Hobbywing Platinum V4 with HoTTv4 telemetry"
                Telemetry_reduced.Text = "HoTTv4"
                COMuse = "HoTTv4"
                Select Case JT
                    Case 2
                        pCT = 222
                        CT = 222
                    Case 5
                        pCT = 232
                        CT = 232
                    Case 6
                        pCT = 242
                        CT = 242
                End Select


            Case "  KOSMIK/JIVE Pro HoTTv4"
                Sdescriptor.Text = "Kontronik KOSMIK or JIVE Pro with HoTTv4 telemetry"
                Telemetry_reduced.Text = "HoTTv4"
                COMuse = "HoTTv4"
                Select Case JT
                    Case 2
                        pCT = 0
                        CT = 99
                    Case 5
                        pCT = 92
                        CT = 42
                    Case 6
                        pCT = 42
                        CT = 42
                End Select

            Case "   Graupner/SJ BLC+T HoTTv4"
                Sdescriptor.Text = "Graupner/SJ BLC+T with HoTTv4 telemetry"
                Telemetry_reduced.Text = "HoTTv4"
                COMuse = "HoTTv4"
                Select Case JT
                    Case 2
                        pCT = 0
                        CT = 99
                    Case 5
                        pCT = 102
                        CT = 52
                    Case 6
                        pCT = 52
                        CT = 52
                End Select


            ' Last digit 3 makes telemetry_JTX the visible list. The JT 2 pCT is CT minus 50, so
            ' 113 gives 63.
            Case "JIVE Futaba(S.BUS2)"
                Sdescriptor.Text = "Kontronik JIVE with Futaba(S.BUS2) telemetry"
                telemetry_JTX.Text = "S.BUS2"
                COMuse = "S.BUS2"
                Select Case JT
                    Case 2
                        pCT = 63
                        CT = 113
                    Case 5
                        pCT = 163
                        CT = 113
                    Case 6
                        pCT = 113
                        CT = 113
                End Select


            Case "       HiFei KKIIIpro" & " Futaba(S.BUS2)"
                JLog2select.Text = "       HiFei KKIIIpro" & " Futaba(S.BUS2)"
                Sdescriptor.Text = "HiFei KingKong III Pro with Futaba(S.BUS2) telemetry"
                telemetry_JTX.Text = "S.BUS2"
                COMuse = "S.BUS2"
                Select Case JT
                    Case 2
                        pCT = 193
                        CT = 193
                    Case 5
                        pCT = 203
                        CT = 203
                    Case 6
                        pCT = 213
                        CT = 213
                End Select
            Case "      AC-3X Futaba(S.BUS2)"
                If (JT = 2 Or JT = 5) Then MsgBox("AC-3X nur mit JLog2.6!" & vbLf & vbCr & "--------------------------" & vbLf & vbCr & "AC-3X with JLog2.6 only!", , )
                JTsel.Text = "SolleTix2.6"
                JLog2select.Text = "      AC-3X Futaba(S.BUS2)"
                Sdescriptor.Text = "eheli-tuning AC-3X FBL system with Futaba(S.BUS2) telemetry"
                telemetry_JTX.Text = "S.BUS2"
                COMuse = "S.BUS2"
                pCT = 113
                CT = 113
                AC3 = True
            Case "    MEZON Futaba(S.BUS2)"
                Sdescriptor.Text = "JETI MEZON with Futaba(S.BUS2) telemetry"
                telemetry_JTX.Text = "S.BUS2"
                COMuse = "S.BUS2"
                Select Case JT
                    Case 2
                        pCT = 0
                        CT = 99
                    Case 5
                        pCT = 23
                        CT = 113
                    Case 6
                        pCT = 33
                        CT = 113
                End Select
                Mopto.Visible = True


            ' CT 83 restricts the limits and locks the sensor lists just as 81 and 82 do. JT 6
            ' gives pCT 53 rather than CT itself.
            Case "     Platinum V3 Futaba(S.BUS2)"
                Sdescriptor.Text = "Hobbywing Platinum V3 with Futaba(S.BUS2) telemetry" & vbCrLf & "Throttle/PWM/RPM only! Use C200 for current/mAh, CVS for voltages."
                telemetry_JTX.Text = "S.BUS2"
                COMuse = "S.BUS2"
                Select Case JT
                    Case 2
                        pCT = 63
                        CT = 83
                        platinum = True
                    Case 5
                        pCT = 163
                        CT = 83
                        platinum = True
                    Case 6
                        pCT = 53
                        CT = 83
                        platinum = True
                End Select

            Case "        Platinum V4 Futaba(S.BUS2)"
                Sdescriptor.Text = "Hobbywing Platinum V4 with Futaba(S.BUS2) telemetry"
                telemetry_JTX.Text = "S.BUS2"
                COMuse = "S.BUS2"
                Select Case JT
                    Case 2
                        pCT = 223
                        CT = 223
                    Case 5
                        pCT = 233
                        CT = 233
                    Case 6
                        pCT = 243
                        CT = 243
                End Select

            Case "  KOSMIK/JIVE Pro Futaba(S.BUS2)"
                Sdescriptor.Text = "Kontronik KOSMIK or JIVE Pro with Futaba(S.BUS2) telemetry"
                telemetry_JTX.Text = "S.BUS2"
                COMuse = "S.BUS2"
                Select Case JT
                    Case 2
                        pCT = 0
                        CT = 99
                    Case 5
                        pCT = 93
                        CT = 43
                    Case 6
                        pCT = 43
                        CT = 43
                End Select

            Case "   Graupner/SJ BLC+T Futaba(S.BUS2)"
                Sdescriptor.Text = "Graupner/SJ BLC+T with Futaba(S.BUS2) telemetry"
                telemetry_JTX.Text = "S.BUS2"
                COMuse = "S.BUS2"
                Select Case JT
                    Case 2
                        pCT = 0
                        CT = 99
                    Case 5
                        pCT = 103
                        CT = 53
                    Case 6
                        pCT = 53
                        CT = 53
                End Select

            ' Codes ending in 4 set HSS to 3 later, lose the alarm and RPM controls, and name the
            ' receiver bus as the sub-device. COMuse is then replaced with "-", so the name
            ' written here does not survive as COMuse.
            Case "JIVE HiTec"
                Sdescriptor.Text = "Kontronik JIVE with HiTec telemetry"
                telemetryHoTT.Text = "HiTec"
                COMuse = "HiTec"
                Select Case JT
                    Case 2
                        pCT = 64
                        CT = 114
                    Case 5
                        pCT = 164
                        CT = 114
                    Case 6
                        pCT = 114
                        CT = 114
                End Select

            Case "       HiFei KKIIIpro" & " HiTec"
                JLog2select.Text = "       HiFei KKIIIpro" & " HiTec"
                Sdescriptor.Text = "HiFei KingKong III Pro with HiTec telemetry"
                Telemetry.Text = "HiTec"
                COMuse = "HiTec"
                Select Case JT
                    Case 2
                        pCT = 194
                        CT = 194
                    Case 5
                        pCT = 204
                        CT = 204
                    Case 6
                        pCT = 214
                        CT = 214
                End Select
            Case "      AC-3X HiTec"
                If (JT = 2 Or JT = 5) Then MsgBox("AC-3X nur mit JLog2.6!" & vbLf & vbCr & "--------------------------" & vbLf & vbCr & "AC-3X with JLog2.6 only!", , )
                JTsel.Text = "SolleTix2.6"
                JLog2select.Text = "      AC-3X HiTec"
                Sdescriptor.Text = "eheli-tuning AC-3X FBL system with HiTec telemetry"
                telemetryHoTT.Text = "HiTec"
                COMuse = "HiTec"
                pCT = 114
                CT = 114
                AC3 = True
            Case "    MEZON HiTec"
                Sdescriptor.Text = "JETI MEZON with HiTec telemetry"
                telemetryHoTT.Text = "HiTec"
                COMuse = "HiTec"
                Select Case JT
                    Case 2
                        pCT = 0
                        CT = 99
                    Case 5
                        pCT = 24
                        CT = 114
                    Case 6
                        pCT = 34
                        CT = 114
                End Select
                Mopto.Visible = True


            ' Sdescriptor is written only inside the JT cases here. For any other JT no text is
            ' set and CT stays 99, and the re-entering none-selected pass then blanks the
            ' description.
            Case "     Platinum V3 HiTec"
                telemetryHoTT.Text = "HiTec"
                COMuse = "HiTec"
                Select Case JT
                    Case 2
                        pCT = 64
                        CT = 84
                        platinum = True
                        ' This family's description differs by logger type. Only JT 6 adds the
                        ' hint about voltages.
                        Sdescriptor.Text = "Hobbywing Platinum V3 with HiTec telemetry" & vbCrLf & "Throttle/PWM/RPM only!"
                    Case 5
                        pCT = 164
                        CT = 84
                        platinum = True
                        Sdescriptor.Text = "Hobbywing Platinum V3 with HiTec telemetry" & vbCrLf & "Throttle/PWM/RPM only!"
                    Case 6
                        pCT = 54
                        CT = 84
                        platinum = True
                        Sdescriptor.Text = "Hobbywing Platinum V3 with HiTec telemetry" & vbCrLf & "Throttle/PWM/RPM only! Use CVS for voltages."
                End Select

            ' The description is the same for all three logger types, but as in the block above it
            ' is set only within the JT cases.
            Case "        Platinum V4 HiTec"
                telemetryHoTT.Text = "HiTec"
                COMuse = "HiTec"
                Select Case JT
                    Case 2
                        pCT = 224
                        CT = 224
                        Sdescriptor.Text = "Hobbywing Platinum V4 with HiTec telemetry"
                    Case 5
                        pCT = 234
                        CT = 234
                        Sdescriptor.Text = "Hobbywing Platinum V4 with HiTec telemetry"
                    Case 6
                        pCT = 244
                        CT = 244
                        Sdescriptor.Text = "Hobbywing Platinum V4 with HiTec telemetry"
                End Select

            Case "  KOSMIK/JIVE Pro HiTec"
                Sdescriptor.Text = "Kontronik KOSMIK or JIVE Pro with HiTec telemetry"
                telemetryHoTT.Text = "HiTec"
                COMuse = "HiTec"
                Select Case JT
                    Case 2
                        pCT = 0
                        CT = 99
                    Case 5
                        pCT = 94
                        CT = 44
                    Case 6
                        pCT = 44
                        CT = 44
                End Select

            Case "   Graupner/SJ BLC+T HiTec"
                Sdescriptor.Text = "Graupner/SJ BLC+T with HiTec telemetry"
                telemetryHoTT.Text = "HiTec"
                COMuse = "HiTec"
                Select Case JT
                    Case 2
                        pCT = 0
                        CT = 99
                    Case 5
                        pCT = 104
                        CT = 54
                    Case 6
                        pCT = 54
                        CT = 54
                End Select

            ' Codes ending in 5 form the other bus group: alarms are hidden, SubDevices is named
            ' after the bus device and COMuse becomes "-". Among them 115, 45 and 55, together
            ' with 125, are the CT values for which the telemetry help handlers show the add-on
            ' text.
            Case "JIVE SPEKTRUM,JETIv1,Unidisplay"
                Sdescriptor.Text = "Kontronik JIVE with SPEKTRUM telemetry" & vbCrLf & "Also supported: Unidisplay, JETI v1, OpenFormat live stream"
                Telemetry_reduced3.Text = "SPEKTRUM"
                COMuse = "SPEKTRUM"
                Select Case JT
                    Case 2
                        pCT = 65
                        CT = 115
                    Case 5
                        pCT = 165
                        CT = 115
                    Case 6
                        pCT = 115
                        CT = 115
                End Select
            Case "       HiFei KKIIIpro" & " SPEKTRUM,JETIv1,Unidisplay"
                JLog2select.Text = "       HiFei KKIIIpro" & " SPEKTRUM,JETIv1,Unidisplay"
                Sdescriptor.Text = "HiFei KingKong III Pro with SPEKTRUM telemetry" & vbCrLf & "Also supported: Unidisplay, JETI v1, OpenFormat live stream"
                Telemetry.Text = "SPEKTRUM"
                COMuse = "SPEKTRUM"
                Select Case JT
                    Case 2
                        pCT = 195
                        CT = 195
                    Case 5
                        pCT = 205
                        CT = 205
                    Case 6
                        pCT = 215
                        CT = 215
                End Select
            Case "      AC-3X SPEKTRUM,JETIv1,Unidisplay"
                If (JT = 2 Or JT = 5) Then MsgBox("AC-3X nur mit JLog2.6!" & vbLf & vbCr & "--------------------------" & vbLf & vbCr & "AC-3X with JLog2.6 only!", , )
                JTsel.Text = "SolleTix2.6"
                JLog2select.Text = "      AC-3X SPEKTRUM,JETIv1,Unidisplay"
                Sdescriptor.Text = "eheli-tuning AC-3X FBL system with SPEKTRUM telemetry" & vbCrLf & "Also supported: Unidisplay, JETI v1, OpenFormat live stream"
                Telemetry_reduced3.Text = "SPEKTRUM"
                COMuse = "SPEKTRUM"
                pCT = 115
                CT = 115
                AC3 = True
            Case "    MEZON SPEKTRUM,JETIv1,Unidisplay"
                Sdescriptor.Text = "JETI MEZON with SPEKTRUM telemetry" & vbCrLf & "Also supported: Unidisplay, JETI v1, OpenFormat live stream"
                Telemetry_reduced3.Text = "SPEKTRUM"
                COMuse = "SPEKTRUM"
                Select Case JT
                    Case 2
                        pCT = 0
                        CT = 99
                    Case 5
                        pCT = 25
                        CT = 115
                    Case 6
                        pCT = 35
                        CT = 115
                End Select
                Mopto.Visible = True


            ' CT 85 lies in 80 to 88 but is not in the lock list. Unlike 81 to 84, 86 and 88, it
            ' therefore leaves both sensor lists editable.
            Case "     Platinum V3 SPEKTRUM,JETIv1,Unidisplay"
                Telemetry_reduced3.Text = "SPEKTRUM"
                COMuse = "SPEKTRUM"
                Select Case JT
                    Case 2
                        pCT = 65
                        CT = 85
                        platinum = True
                        Sdescriptor.Text = "Hobbywing Platinum V3 with SPEKTRUM telemetry" & vbCrLf & "Throttle/PWM/RPM only!"
                    Case 5
                        pCT = 165
                        CT = 85
                        platinum = True
                        Sdescriptor.Text = "Hobbywing Platinum V3 with SPEKTRUM telemetry" & vbCrLf & "Throttle/PWM/RPM only!"
                    Case 6
                        pCT = 55
                        CT = 85
                        platinum = True
                        Sdescriptor.Text = "Hobbywing Platinum V3 with SPEKTRUM telemetry" & vbCrLf & "Throttle/PWM/RPM only! Use CVS for voltages."
                End Select

            ' 225, 235 and 245 are the only assigned codes for which the temperature-list test
            ' near the end is false, so this block shows no temperature list and no
            ' tempsensorsused.
            Case "        Platinum V4 SPEKTRUM,JETIv1,Unidisplay"
                Telemetry_reduced3.Text = "SPEKTRUM"
                COMuse = "SPEKTRUM"
                Select Case JT
                    Case 2
                        pCT = 225
                        CT = 225
                        Sdescriptor.Text = "Hobbywing Platinum V4 with SPEKTRUM telemetry" & vbCrLf & "Also supported: Unidisplay, JETI v1, OpenFormat live stream"
                    Case 5
                        pCT = 235
                        CT = 235
                        Sdescriptor.Text = "Hobbywing Platinum V4 with SPEKTRUM telemetry" & vbCrLf & "Also supported: Unidisplay, JETI v1, OpenFormat live stream"
                    Case 6
                        pCT = 245
                        CT = 245
                        Sdescriptor.Text = "Hobbywing Platinum V4 with SPEKTRUM telemetry" & vbCrLf & "Also supported: Unidisplay, JETI v1, OpenFormat live stream"
                End Select

            Case "  KOSMIK/JIVE Pro SPEKTRUM,JETIv1,Unidisplay"
                Sdescriptor.Text = "Kontronik KOSMIK or JIVE Pro with SPEKTRUM telemetry" & vbCrLf & "Also supported: Unidisplay, JETI v1, OpenFormat live stream"
                Telemetry_reduced3.Text = "SPEKTRUM"
                COMuse = "SPEKTRUM"
                Select Case JT
                    Case 2
                        pCT = 0
                        CT = 99
                    Case 5
                        pCT = 95
                        CT = 45
                    Case 6
                        pCT = 45
                        CT = 45
                End Select

            Case "   Graupner/SJ BLC+T SPEKTRUM,JETIv1,Unidisplay"
                Sdescriptor.Text = "Graupner/SJ BLC+T with SPEKTRUM telemetry" & vbCrLf & "Also supported: Unidisplay, JETI v1, OpenFormat live stream"
                Telemetry_reduced3.Text = "SPEKTRUM"
                COMuse = "SPEKTRUM"
                Select Case JT
                    Case 2
                        pCT = 0
                        CT = 99
                    Case 5
                        pCT = 105
                        CT = 55
                    Case 6
                        pCT = 55
                        CT = 55
                End Select
            ' Last digit 6 makes telemetry_JR the visible list. pCT for JT 2 is 66, again CT minus
            ' 50.
            Case "JIVE JR,MPX,Unidisplay"
                Sdescriptor.Text = "Kontronik JIVE with JR telemetry" & vbCrLf & "Also supported: MPX telemetry, Unidisplay, OpenFormat live stream"
                telemetry_JR.Text = "JR"
                COMuse = "JR"
                Select Case JT
                    Case 2
                        pCT = 66
                        CT = 116
                    Case 5
                        pCT = 166
                        CT = 116
                    Case 6
                        pCT = 116
                        CT = 116
                End Select
            Case "       HiFei KKIIIpro JR,MPX,Unidisplay"
                JLog2select.Text = "       HiFei KKIIIpro JR,MPX,Unidisplay"
                Sdescriptor.Text = "HiFEI KKIII Pro with JR telemetry" & vbCrLf & "Also supported: MPX telemetry, Unidisplay, OpenFormat live stream"
                Telemetry.Text = "JR"
                COMuse = "JR"
                Select Case JT
                    Case 2
                        pCT = 196
                        CT = 196
                    Case 5
                        pCT = 206
                        CT = 206
                    Case 6
                        pCT = 216
                        CT = 216
                End Select
            Case "      AC-3X JR,MPX,Unidisplay"
                If (JT = 2 Or JT = 5) Then MsgBox("AC-3X nur mit JLog2.6!" & vbLf & vbCr & "--------------------------" & vbLf & vbCr & "AC-3X with JLog2.6 only!", , )
                JTsel.Text = "SolleTix2.6"
                JLog2select.Text = "      AC-3X JR,MPX,Unidisplay"
                Sdescriptor.Text = "eheli-tuning AC-3X FBL system with JR telemetry" & vbCrLf & "Also supported: Unidisplay, JETI v1, OpenFormat live stream"
                telemetry_JR.Text = "JR"
                COMuse = "JR"
                pCT = 116
                CT = 116
                AC3 = True
            Case "    MEZON JR,MPX,Unidisplay"
                Sdescriptor.Text = "JETI MEZON with JR telemetry" & vbCrLf & "Also supported: MPX telemetry, Unidisplay, OpenFormat live stream"
                telemetry_JR.Text = "JR"
                COMuse = "JR"
                Select Case JT
                    Case 2
                        pCT = 0
                        CT = 99
                    Case 5
                        pCT = 26
                        CT = 116
                    Case 6
                        pCT = 36
                        CT = 116
                End Select
                Mopto.Visible = True

            Case "     Platinum V3 JR,MPX,Unidisplay"
                Sdescriptor.Text = "Hobbywing Platinum V3 with JR telemetry" & vbCrLf & "Throttle/PWM/RPM only! Use C200 for current/mAh, CVS for voltages."
                telemetry_JR.Text = "JR"
                COMuse = "JR"
                Select Case JT
                    Case 2
                        pCT = 66
                        CT = 86
                        platinum = True
                    Case 5
                        pCT = 166
                        CT = 86
                        platinum = True
                    Case 6
                        pCT = 56
                        CT = 86
                        platinum = True
                End Select

            Case "        Platinum V4 JR,MPX,Unidisplay"
                Sdescriptor.Text = "Hobbywing Platinum V4 with JR telemetry" & vbCrLf & "Also supported: Unidisplay, JETI v1, OpenFormat live stream"
                telemetry_JR.Text = "JR"
                COMuse = "JR"
                Select Case JT
                    Case 2
                        pCT = 226
                        CT = 226
                    Case 5
                        pCT = 236
                        CT = 236
                    Case 6
                        pCT = 246
                        CT = 246
                End Select

            Case "  KOSMIK/JIVE Pro JR,MPX,Unidisplay"
                Sdescriptor.Text = "Kontronik KOSMIK or JIVE Pro with JR telemetry" & vbCrLf & "Also supported: MPX telemetry, Unidisplay, OpenFormat live stream"
                telemetry_JR.Text = "JR"
                COMuse = "JR"
                Select Case JT
                    Case 2
                        pCT = 0
                        CT = 99
                    Case 5
                        pCT = 96
                        CT = 46
                    Case 6
                        pCT = 46
                        CT = 46
                End Select

            Case "   Graupner/SJ BLC+T JR,MPX,Unidisplay"
                Sdescriptor.Text = "Graupner/SJ BLC+T with JR telemetry" & vbCrLf & "Also supported: MPX telemetry, Unidisplay, OpenFormat live stream"
                telemetry_JR.Text = "JR"
                COMuse = "JR"
                Select Case JT
                    Case 2
                        pCT = 0
                        CT = 99
                    Case 5
                        pCT = 106
                        CT = 56
                    Case 6
                        pCT = 56
                        CT = 56
                End Select

            ' Last digit 8 selects telemetry_FR. No Case in this Select assigns a code ending in
            ' 7.
            Case "JIVE FrSky S.Port"
                Sdescriptor.Text = "Kontronik JIVE with FrSky S.Port telemetry"
                telemetry_FR.Text = "FrSky S.Port"
                COMuse = "FrSky S.Port"
                Select Case JT
                    Case 2
                        pCT = 68
                        CT = 118
                    Case 5
                        pCT = 168
                        CT = 118
                    Case 6
                        pCT = 118
                        CT = 118
                End Select
            Case "       HiFei KKIIIpro" & " FrSky S.Port"
                JLog2select.Text = "       HiFei KKIIIpro" & " FrSky S.Port"
                Sdescriptor.Text = "HiFei KingKong III Pro with FrSky S.Port telemetry"
                Telemetry.Text = "FrSky S.Port"
                COMuse = "FrSky S.Port"
                Select Case JT
                    Case 2
                        pCT = 198
                        CT = 198
                    Case 5
                        pCT = 208
                        CT = 208
                    Case 6
                        pCT = 218
                        CT = 218
                End Select

            Case "      AC-3X FrSky S.Port"
                If (JT = 2 Or JT = 5) Then MsgBox("AC-3X nur mit JLog2.6!" & vbLf & vbCr & "--------------------------" & vbLf & vbCr & "AC-3X with JLog2.6 only!", , )
                JTsel.Text = "SolleTix2.6"
                JLog2select.Text = "      AC-3X FrSky S.Port"
                Sdescriptor.Text = "eheli-tuning AC-3X FBL system with FrSky S.Port telemetry"
                telemetry_FR.Text = "FrSky S.Port"
                COMuse = "FrSky S.Port"
                pCT = 118
                CT = 118
                AC3 = True
            Case "    MEZON FrSky S.Port"
                Sdescriptor.Text = "JETI MEZON with FrSky S.Port telemetry"
                telemetry_FR.Text = "FrSky S.Port"
                COMuse = "FrSky S.Port"
                Select Case JT
                    Case 2
                        pCT = 0
                        CT = 99
                    Case 5
                        pCT = 28
                        CT = 118
                    Case 6
                        pCT = 38
                        CT = 118
                End Select
                Mopto.Visible = True

            Case "     Platinum V3 FrSky S.Port"
                Sdescriptor.Text = "Hobbywing Platinum V3 with FrSky S.Port telemetry" & vbCrLf & "Throttle/PWM/RPM only! Use C200 for current/mAh, CVS for voltages."
                telemetry_FR.Text = "FrSky S.Port"
                COMuse = "FrSky S.Port"
                Select Case JT
                    Case 2
                        pCT = 68
                        CT = 88
                        platinum = True
                    Case 5
                        pCT = 168
                        CT = 88
                        platinum = True
                    Case 6
                        pCT = 58
                        CT = 88
                        platinum = True
                End Select

            Case "        Platinum V4 FrSky S.Port"
                Sdescriptor.Text = "Hobbywing Platinum V4 with FrSky S.Port telemetry"
                telemetry_FR.Text = "FrSky S.Port"
                COMuse = "FrSky S.Port"
                Select Case JT
                    Case 2
                        pCT = 228
                        CT = 228
                    Case 5
                        pCT = 238
                        CT = 238
                    Case 6
                        pCT = 248
                        CT = 248
                End Select

            Case "  KOSMIK/JIVE Pro FrSky S.Port"
                Sdescriptor.Text = "Kontronik KOSMIK or JIVE Pro with FrSky S.Port telemetry"
                telemetry_FR.Text = "FrSky S.Port"
                COMuse = "FrSky S.Port"
                Select Case JT
                    Case 2
                        pCT = 0
                        CT = 99
                    Case 5
                        pCT = 98
                        CT = 48
                    Case 6
                        pCT = 48
                        CT = 48
                End Select

            ' Codes 58 and 108 follow the other 50s codes: Kport later shows its second fixed
            ' text, and 58 is in the lock list.
            Case "   Graupner/SJ BLC+T FrSky S.Port"
                Sdescriptor.Text = "Graupner/SJ BLC+T with FrSky S.Port telemetry"
                telemetry_FR.Text = "FrSky S.Port"
                COMuse = "FrSky S.Port"
                Select Case JT
                    Case 2
                        pCT = 0
                        CT = 99
                    Case 5
                        pCT = 108
                        CT = 58
                    Case 6
                        pCT = 58
                        CT = 58
                End Select
            ' The 120s codes use the _CC list variants, and pCT follows the CT ± 50 rule, so 128
            ' gives 78 for JT 2 and 178 for JT 5. Codes 120 to 129 also lose the alarm and RPM
            ' controls further down.
            Case " Castle Creations ICE/EDGE FrSky S.Port"
                Sdescriptor.Text = "Castle Creations ICE or EDGE with FrSky S.Port"
                telemetry_FR_CC.Text = "FrSky S.Port"
                COMuse = "FrSky S.Port"
                Select Case JT
                    Case 2
                        pCT = 78
                        CT = 128
                    Case 5
                        pCT = 178
                        CT = 128
                    Case 6
                        pCT = 128
                        CT = 128
                End Select
            ' 121 is absent from the lock list, so the sensor lists stay editable. It also shows
            ' mAhPreWarnButton, as the codes ending in 1 do.
            Case " Castle Creations ICE/EDGE JETI-EX /pw"
                Sdescriptor.Text = "Castle Creations ICE or EDGE with JETI EX telemetry"
                Telemetry_CC.Text = "JETI EX"
                COMuse = "JETI EX"
                Select Case JT
                    Case 2
                        pCT = 71
                        CT = 121
                    Case 5
                        pCT = 171
                        CT = 121
                    Case 6
                        pCT = 121
                        CT = 121
                End Select
            Case " Castle Creations ICE/EDGE HoTTv4"
                Sdescriptor.Text = "Castle Creations ICE or EDGE with HoTTv4 telemetry"
                Telemetry_reduced_CC.Text = "HoTTv4"
                COMuse = "HoTTv4"
                Select Case JT
                    Case 2
                        pCT = 72
                        CT = 122
                    Case 5
                        pCT = 172
                        CT = 122
                    Case 6
                        pCT = 122
                        CT = 122
                End Select

            ' 123 shows telemetry_JTX_CC. Because it lies in 120 to 129 it loses the alarm and RPM
            ' controls but keeps the sensor lists editable.
            Case " Castle Creations ICE/EDGE Futaba(S.BUS2)"
                Sdescriptor.Text = "Castle Creations ICE or EDGE with Futaba(S.BUS2) telemetry"
                telemetry_JTX_CC.Text = "S.BUS2"
                COMuse = "S.BUS2"
                Select Case JT
                    Case 2
                        pCT = 73
                        CT = 123
                    Case 5
                        pCT = 173
                        CT = 123
                    Case 6
                        pCT = 123
                        CT = 123
                End Select

            ' Code 124 is not in the HSS test, so HSS stays 0. The sub-device test still names the
            ' receiver bus for it directly and sets COMuse to "-", and it shares telemetryHoTT
            ' with the other codes ending in 4.
            Case " Castle Creations ICE/EDGE HiTec"
                Sdescriptor.Text = "Castle Creations ICE or EDGE with HiTec telemetry"
                telemetryHoTT.Text = "HiTec"
                COMuse = "HiTec"
                Select Case JT
                    Case 2
                        pCT = 74
                        CT = 124
                    Case 5
                        pCT = 174
                        CT = 124
                    Case 6
                        pCT = 124
                        CT = 124
                End Select
            ' 125 is the one 120s code that the sub-device test also names after the second bus
            ' device, and the telemetry help shows the add-on text for it.
            Case " Castle Creations ICE/EDGE SPEKTRUM"
                Sdescriptor.Text = "Castle Creations ICE or EDGE with SPEKTRUM telemetry"
                Telemetry_reduced2.Text = "SPEKTRUM"
                COMuse = "SPEKTRUM"
                Select Case JT
                    Case 2
                        pCT = 75
                        CT = 125
                    Case 5
                        pCT = 175
                        CT = 125
                    Case 6
                        pCT = 125
                        CT = 125
                End Select

            Case " Castle Creations ICE/EDGE JR,MPX,Unidisplay"
                Sdescriptor.Text = "Castle Creations ICE or EDGE with JR telemetry" & vbCrLf & "Also supported: MPX telemetry, Unidisplay, OpenFormat live stream"
                telemetry_JR_CC.Text = "JR"
                COMuse = "JR"
                Select Case JT
                    Case 2
                        pCT = 76
                        CT = 126
                    Case 5
                        pCT = 176
                        CT = 126
                    Case 6
                        pCT = 126
                        CT = 126
                End Select
            ' These entries set CT directly without a JT switch, and they leave pCT at 0.
            Case "JLog2 4.0.0 C200 current sensor HoTTv4"
                ' These two entries pick a code regardless of JT, so the logger type cannot drop
                ' them to 99. Both 81 and 82 fall in the restricted range and in the lock list.
                Sdescriptor.Text = "R81: Current sensor C200 with HoTTv4 telemetry.  Also supported: OpenFormat live stream, Unidisplay, JETI v1 and MPX telemetry"
                Telemetry_reduced_CC.Text = "HoTTv4"
                COMuse = "HoTTv4"
                CT = 81       'hier nur übrig, wenn CT durch JLog-Firmware unzweideutig gemacht wurde.
            Case "JLog2 4.0.0 C200 current sensor Futaba(S.BUS2)"
                Sdescriptor.Text = "R82: Current sensor C200 with Futaba(S.BUS2) telemetry.  Also supported: OpenFormat live stream, Unidisplay, JETI v1 and MPX telemetry"
                telemetry_JTX_CC.Text = "S.BUS2"
                COMuse = "S.BUS2"
                CT = 82       'hier nur übrig, wenn CT durch JLog-Firmware unzweideutig gemacht wurde.
        End Select
        ' AC3 is true only after a fixed-code entry. The labels keep the state set here, while the
        ' range test just below decides the final state of tempPAlimit again.
        If AC3 = True Then
            tempPAlimit.Enabled = False : Label27.Enabled = False : Label28.Enabled = False
        Else
            tempPAlimit.Enabled = True : Label27.Enabled = True : Label28.Enabled = True
        End If
        ' Reached whenever no branch produced a code, e.g. a JT other than 2, 5 or 6, or a family
        ' that has no code for JT 2. Assigning the text re-enters this handler, and the "none
        ' selected" pass then hides all dependent controls.
        If CT = 99 Then JLog2select.Text = "none selected"
        ' Codes 80 to 88 and 131 to 138 get only throttle, PWM and RPM from the controller.
        ' Current, capacity and temperature limits stay off unless the sensor list reads "C200",
        ' and voltage limits and the UBEC dip depend on what DB2 holds.
        If ((CT < 80) Or (CT > 88)) And Not ((CT >= 131) And (CT <= 138)) Then
            ' For codes outside both restricted ranges everything is enabled again, which undoes
            ' any disabling a restricted code left from an earlier selection. CT 99 also takes
            ' this path.
            ImotCal.Visible = True : Label87.Visible = True : Label88.Visible = True
            mAhPreWarnButton.Enabled = True : CapaLimit.Enabled = True : tempPAlimit.Enabled = True
            VolLimit0.Enabled = True : VolLimit1.Enabled = True : UbecDip.Enabled = True
        Else
            If ExtTempSensors.Text = "C200" Then
                ImotCal.Visible = True : Label87.Visible = True : Label88.Visible = True
                ' Only code 81 re-enables the mAh pre-warning. Capacity limit is allowed for any
                ' code in these ranges once "C200" is chosen.
                If CT = 81 Then mAhPreWarnButton.Enabled = True
                CapaLimit.Enabled = True
            Else
                ' Without that sensor choice the calibration controls are hidden, and both the mAh
                ' pre-warning and the capacity limit are disabled.
                ImotCal.Visible = False : Label87.Visible = False : Label88.Visible = False
                mAhPreWarnButton.Enabled = False : CapaLimit.Enabled = False
            End If
            ' For restricted codes the temperature limit is disabled whatever the sensor choice.
            tempPAlimit.Enabled = False
            ' Voltage limits need one of the two DB2 entries with voltage sensing. With any other
            ' DB2 text, including "-", they stay disabled.
            If Not (DB2.Text = "CVS16" Or DB2.Text = "CVS+HV²BEC") Then
                VolLimit0.Enabled = False : VolLimit1.Enabled = False
            Else
                VolLimit0.Enabled = True : VolLimit1.Enabled = True
            End If
            ' The UBEC dip is enabled only by the two DB2 entries that include "HV²BEC".
            If Not (DB2.Text = "HV²BEC" Or DB2.Text = "CVS+HV²BEC") Then UbecDip.Enabled = False Else UbecDip.Enabled = True
        End If
        ' Label86 stays visible only while no combination is selected.
        If Not CT = 99 Then Label86.Visible = False
        If (CT >= 110 And CT <= 119) Then Baudrate.Visible = False : Label1.Visible = False Else Baudrate.Visible = False : Label1.Visible = False
        ' The baud rate correction exists only for the shared range 110 to 119.
        If (CT >= 110 And CT <= 119) Then BaudrateCorr.Visible = True : Label96.Visible = True Else BaudrateCorr.Visible = False : Label96.Visible = False

        ' Every code in this list clears the external temperature sensor choice back to "none" and
        ' locks both sensor lists. Only codes outside the list keep them editable.
        If Not (CT = 221 Or CT = 222 Or CT = 223 Or CT = 224 Or CT = 226 Or CT = 228 Or CT = 231 Or CT = 232 Or CT = 233 Or CT = 234 Or CT = 236 Or CT = 238 Or CT = 241 Or CT = 242 Or CT = 243 Or CT = 244 Or CT = 246 Or CT = 248 Or CT = 211 Or CT = 212 Or CT = 213 Or CT = 214 Or CT = 216 Or CT = 218 Or CT = 201 Or CT = 202 Or CT = 203 Or CT = 204 Or CT = 206 Or CT = 208 Or CT = 191 Or CT = 192 Or CT = 193 Or CT = 194 Or CT = 196 Or CT = 198 Or CT = 111 Or CT = 112 Or CT = 113 Or CT = 114 Or CT = 116 Or CT = 41 Or CT = 42 Or CT = 43 Or CT = 44 Or CT = 46 Or CT = 51 Or CT = 52 Or CT = 53 Or CT = 54 Or CT = 56 Or CT = 81 Or CT = 82 Or CT = 83 Or CT = 84 Or CT = 86 Or CT = 118 Or CT = 48 Or CT = 58 Or CT = 88) Then
            ExtTempSensors.Text = "none" : ExtTempSensors_reduced.Text = "none"
            ExtTempSensors.Enabled = False : ExtTempSensors_reduced.Enabled = False
            ' Label46 follows the enabled state of the lists: it is hidden when they are locked
            ' and shown otherwise.
            Label46.Visible = False
        Else
            ExtTempSensors.Enabled = True : ExtTempSensors_reduced.Enabled = True
            Label46.Visible = True
        End If
        ' Every telemetry list is hidden first, so exactly one, chosen by CT below, becomes
        ' visible.
        Telemetry_Jbase.Visible = False : Telemetry.Visible = False : Telemetry_CC.Visible = False : Telemetry_reduced.Visible = False : Telemetry_reduced_CC.Visible = False : telemetry_JTX.Visible = False
        telemetry_JTX_CC.Visible = False : telemetry_JR.Visible = False : telemetry_JR_CC.Visible = False : telemetry_FR.Visible = False : telemetry_FR_CC.Visible = False : telemetryHoTT.Visible = False : Telemetry_reduced2.Visible = False : Telemetry_reduced3.Visible = False
        ' Label84 is hidden, and no later statement of this handler shows it.
        Label84.Visible = False
        ' Everything under this test assumes CT holds a real code. The matching Else hides the
        ' same controls for CT 99.
        If CT <> 99 Then
            ' The last digit of CT picks the one telemetry list that is shown: 1, 2, 3, 4, 5, 6
            ' and 8 select Telemetry, Telemetry_reduced, telemetry_JTX, telemetryHoTT,
            ' Telemetry_reduced3, telemetry_JR and telemetry_FR. Codes 121 to 128 use the _CC
            ' variants instead, except 124, which shares telemetryHoTT.
            Select Case CT
                ' A code that matches no Case, such as one kept through readCT, leaves every
                ' telemetry list hidden, while the rest of this block still shows the alarm and
                ' limit controls.
                Case 41, 51, 81, 111, 191, 201, 211, 221, 231, 241
                    Telemetry.Visible = True
                Case 121
                    Telemetry_CC.Visible = True
                Case 42, 52, 82, 112, 192, 202, 212, 222, 232, 242
                    Telemetry_reduced.Visible = True
                Case 122
                    Telemetry_reduced_CC.Visible = True
                Case 43, 53, 83, 113, 193, 203, 213, 223, 233, 243
                    telemetry_JTX.Visible = True
                Case 44, 54, 84, 114, 124, 194, 204, 214, 224, 234, 244
                    telemetryHoTT.Visible = True
                Case 125
                    Telemetry_reduced2.Visible = True
                Case 45, 55, 85, 115, 195, 205, 215, 225, 235, 245
                    Telemetry_reduced3.Visible = True
                Case 46, 56, 86, 116, 196, 206, 216, 226, 236, 246
                    telemetry_JR.Visible = True
                Case 126
                    telemetry_JR_CC.Visible = True
                Case 48, 58, 88, 118, 198, 208, 218, 228, 238, 248
                    telemetry_FR.Visible = True
                Case 128
                    telemetry_FR_CC.Visible = True
            End Select
            ' Alarm and limit controls are shown for every real code. The bus test after this
            ' block hides the alarm part again for codes ending in 4 or 5 and for 120 to 129.
            Label54.Visible = True : Label55.Visible = True
            AlarmLines.Visible = True : Alinetype.Visible = True
            UbecDip.Visible = True
            Label29.Visible = True
            Label30.Visible = True
            CapaLimit.Visible = True
            Label26.Visible = True
            Label24.Visible = True
            VolLimit0.Visible = True : VolLimit1.Visible = True
            Label23.Visible = True
            Label25.Visible = True
            tempPAlimit.Visible = True
            Label27.Visible = True
            Label28.Visible = True
            Alarmsused.Visible = True
            COMused.Visible = True
            Label48.Visible = True : Label47.Visible = True : Label21.Visible = True
            ' Sub-device controls are offered only for logger types above 2.
            If JT > 2 Then
                SubDevices.Visible = True
                subdevused.Visible = True
                Label49.Visible = True
            End If
            ' These codes, last digit 4, put a receiver bus on the telemetry port. HSS = 3 records
            ' that, so the sub-device text below is set from it.
            If CT = 114 Or CT = 44 Or CT = 54 Or CT = 84 Or CT = 214 Or CT = 204 Or CT = 194 Or CT = 224 Or CT = 234 Or CT = 244 Then                 'HiTec-Bus-Geräte
                tempsensorsused.Visible = True
                ' For these bus codes the reduced sensor list takes the place of the full ones,
                ' and tempsensorsused is shown with it.
                ExtTempSensors_reduced.Visible = True
                ' The sub-device test below reads HSS = 3, and it clears HSS again for every code
                ' outside the bus group.
                HSS = 3

            ElseIf (CT < 120) Or (CT > 209 And CT < 219 Or CT > 199 And CT < 209 Or CT > 189 And CT < 199) Or CT <> 115 And CT <> 45 And CT <> 55 And CT <> 85 And CT <> 215 And CT <> 205 And CT <> 195 And CT <> 225 And CT <> 235 And CT <> 245 Then
                ' In this single-line form the Else belongs to the inner If. For JT 2 and 5,
                ' platinum picks ExtTempSensors22 and otherwise ExtTempSensors2 is shown. JT 6
                ' always uses ExtTempSensors.
                If JT = 2 Or JT = 5 Then If platinum = True Then ExtTempSensors22.Visible = True Else ExtTempSensors2.Visible = True
                ' With a JT other than 2, 5 or 6 no temperature list is shown, though
                ' tempsensorsused still is.
                If JT = 6 Then ExtTempSensors.Visible = True
                tempsensorsused.Visible = True
            End If
            ' The RPM controls are hidden first, so the test below only has to show them. Label22
            ' is hidden here and is not among the controls shown again.
            rpmsensorused.Visible = False : rpmSENSOR.Visible = False : Label41.Visible = False : Label61.Visible = False : rpmMot.Visible = False
            rpmBL.Visible = False : Label58.Visible = False : Label62.Visible = False : Label57.Visible = False : rpmPoles.Visible = False : Label40.Visible = False : extRPMaffecting.Visible = False : Label22.Visible = False : Label60.Visible = False
            ' RPM sensor controls are shown only for codes that are neither last digit 4 or 5 nor
            ' in 120 to 129. All of them were hidden just above, so every other code leaves them
            ' hidden.
            If Not (CT = 114 Or CT = 115 Or CT = 54 Or CT = 55 Or CT = 84 Or CT = 85 Or CT = 44 Or CT = 45) And (CT < 120 Or CT > 129) And Not (CT = 215 Or CT = 214 Or CT = 205 Or CT = 204 Or CT = 195 Or CT = 194 Or CT = 224 Or CT = 225 Or CT = 234 Or CT = 235 Or CT = 244 Or CT = 245) Then
                rpmsensorused.Visible = True : rpmSENSOR.Visible = True : Label41.Visible = True : Label61.Visible = True : rpmMot.Visible = True
                rpmBL.Visible = True : Label58.Visible = True : Label62.Visible = True : Label57.Visible = True : rpmPoles.Visible = True
                Label40.Visible = True : extRPMaffecting.Visible = True : Label60.Visible = True
                ' Bringing Label60 to the front of the z-order makes it draw over any sibling
                ' control that overlaps it.
                Label60.BringToFront()
            End If
            ' The mAh pre-warning is visible only for codes with last digit 1 plus 121.
            If CT = 111 Or CT = 121 Or CT = 41 Or CT = 51 Or CT = 81 Or CT = 211 Or CT = 201 Or CT = 191 Or CT = 221 Or CT = 231 Or CT = 241 Then mAhPreWarnButton.Visible = True Else mAhPreWarnButton.Visible = False

        Else                      'CT = 99
            ' This block hides everything the CT branch above can show, plus the configuration
            ' extras. ExtTempSensors2 and ExtTempSensors22 are not repeated here because they were
            ' hidden at the top of the pass.
            SBUSregister.Visible = False : LCV4ubec.Visible = False : LabelSBUSregister.Visible = False
            JETIEXconf.Visible = False : Labeljetiexconf.Visible = False
            Label54.Visible = False : Label55.Visible = False
            AlarmLines.Visible = False : Alinetype.Visible = False
            SubDevices.Visible = False : subdevused.Visible = False
            UbecDip.Visible = False
            Label29.Visible = False
            Label30.Visible = False
            CapaLimit.Visible = False
            Label26.Visible = False
            mAhPreWarnButton.Visible = False
            Label24.Visible = False
            VolLimit0.Visible = False : VolLimit1.Visible = False
            Label23.Visible = False
            Label25.Visible = False
            tempPAlimit.Visible = False
            Label27.Visible = False
            Label28.Visible = False
            Alarmsused.Visible = False : subdevused.Visible = False : tempsensorsused.Visible = False
            COMused.Visible = False
            Label48.Visible = False : Label47.Visible = False : Label21.Visible = False : Label49.Visible = False : Label46.Visible = False
            rpmsensorused.Visible = False : ExtTempSensors_reduced.Visible = False : ExtTempSensors.Visible = False : rpmSENSOR.Visible = False : Label41.Visible = False : Label61.Visible = False
            rpmMot.Visible = False : rpmBL.Visible = False : Label58.Visible = False : Label62.Visible = False : Label57.Visible = False : rpmPoles.Visible = False : Label40.Visible = False : extRPMaffecting.Visible = False : Label22.Visible = False
            Label60.Visible = False
        End If

        ' This runs after the visibility block, so for bus-attached codes (last digit 4 or 5) and
        ' for 120 to 129 it hides the alarm controls shown there and forces outalarm to 0.
        If CT = 114 Or CT = 115 Or CT = 44 Or CT = 45 Or CT = 54 Or CT = 84 Or CT = 55 Or CT = 85 Or (CT >= 120 And CT <= 129) Or (CT = 215 Or CT = 214 Or CT = 205 Or CT = 204 Or CT = 195 Or CT = 194 Or CT = 224 Or CT = 225 Or CT = 234 Or CT = 235 Or CT = 244 Or CT = 245) Then 'HiTec-Bus-Geräte, keine Alarme
            ' Label47 and Label21 go, while Label48 stays visible. outalarm was already zeroed by
            ' the alarm reset near the top and is zeroed once more here.
            outalarm = 0 : Alarmsused.Visible = False : AlarmLines.Visible = False : Alinetype.Visible = False : Label47.Visible = False : Label21.Visible = False
        End If
        ' Codes 120 to 129 already fail the RPM test above, so this repeats the hidden state for
        ' them. Label60 and extRPMaffecting keep the hidden state set before that test.
        If CT > 119 And CT < 130 Then
            rpmSENSOR.Visible = False : rpmsensorused.Visible = False : Label41.Visible = False : Label61.Visible = False
            rpmMot.Visible = False : rpmBL.Visible = False : Label62.Visible = False : Label57.Visible = False : Label58.Visible = False : rpmPoles.Visible = False : Label40.Visible = False
        End If
        ' Every pass resets the sub-device text to "-" on grey, so only the bus tests and the
        ' tempsensor test below can turn the button green.
        SubDevices.Enabled = False : SubDevices.Text = "-" : subdevused.BackColor = Color.LightGray     'auf "false" geschaltet, um read_ subdev vom User auszuschließen
        ' For bus-attached codes COMuse is overwritten with "-". Anything read after this point
        ' sees no port use, even though the branch above set a protocol name.
        If HSS = 3 Or (CT = 114 Or CT = 124 Or CT = 44 Or CT = 54 Or CT = 84 Or CT = 214 Or CT = 204 Or CT = 194 Or CT = 224 Or CT = 234 Or CT = 244) Then    'HiTec-Bus-Geräte
            ' The receiver-bus name replaces "-". For a code such as 114, COMuse goes from the
            ' protocol name set in the branch back to "-".
            SubDevices.Text = "HiTec Rx" : subdevused.BackColor = Color.LawnGreen : COMuse = "-"
        Else
            ' HSS is cleared for every code that is not bus-attached, so a 3 from an earlier
            ' selection cannot carry over.
            HSS = 0
            ' Codes with last digit 5, plus 125, name the other bus sub-device and also release
            ' the port by setting COMuse to "-".
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Or CT = 85 Or CT = 215 Or CT = 205 Or CT = 195 Or CT = 225 Or CT = 235 Or CT = 245 Then     'TM1000
                SubDevices.Text = "TM1000" : subdevused.BackColor = Color.LawnGreen : COMuse = "-"
            End If
        End If
        ' Checked after the bus codes, so a tempsensor value of "HV²BEC" replaces whatever
        ' sub-device text was set above. COMuse is left as it was.
        If tempsensor = "HV²BEC" Then SubDevices.Text = "HV²BEC" : subdevused.BackColor = Color.LawnGreen
        If Not CT = 99 Then
            ' The port texts, panels and labels appear only with a real code. The Else hides them
            ' plus K43text, Label50 and PictureBox2, which this block never shows.
            K41text.Visible = True : K42text.Visible = True : COMtext.Visible = True : Panel10.Visible = True : Panel11.Visible = True : Label51.Visible = True
            Label52.Visible = True : Label53.Visible = True : OptPortLabel.Visible = True : Label99.Visible = True : Label115.Visible = True : Label120.Visible = True : Label121.Visible = True : Label122.Visible = True
            Label123.Visible = True : Label124.Visible = True : Label125.Visible = True
            Label100.Visible = True
            ' The logger picture follows JT: JT 5 and 6 share one image, and JT 2 uses the other.
            If JT = 5 Or JT = 6 Then PictureBox11.Visible = True : PictureBoxJLog2.Visible = False
            ' A JT other than 2, 5 or 6 changes neither picture, so whichever was visible before
            ' stays.
            If JT = 2 Then PictureBoxJLog2.Visible = True : PictureBox11.Visible = False
        Else
            K41text.Visible = False : K42text.Visible = False : K43text.Visible = False : COMtext.Visible = False : Panel10.Visible = False : Panel11.Visible = False
            Label50.Visible = False : Label51.Visible = False : Label52.Visible = False : Label53.Visible = False : OptPortLabel.Visible = False : Label99.Visible = False : Label115.Visible = False : Label120.Visible = False : Label121.Visible = False : Label122.Visible = False
            Label123.Visible = False : Label124.Visible = False : Label125.Visible = False
            Label100.Visible = False
            PictureBox2.Visible = False : PictureBox11.Visible = False : PictureBoxJLog2.Visible = False
        End If
        If Not CT = 99 Then
            ' DB2 is offered only on JT 6, and the port selector only on JT 5 and 6. On JT 2 both
            ' stay hidden even with a valid code.
            If JT = 6 Then DB2.Visible = True : DB2Button.Visible = True : DB2label.Visible = True
            ' Kport and its button are shown for JT 5 and 6. With JT 2 and a real code they keep
            ' the visibility an earlier pass left, since only the CT 99 branch hides them.
            If JT = 5 Or JT = 6 Then Kport.Visible = True : Kbutton.Visible = True : KportLabel.Visible = True
            ' Kport is disabled on every pass with a real code, so its text comes only from the CT
            ' tens test below.
            Kport.Enabled = False
            ' Kport is derived from the tens of CT and is never user-editable here: 40 to 49 give
            ' "KOSMIK" and 50 to 59 give "BLC+T". For example, CT 43 shows "KOSMIK" and CT 113
            ' shows "-".
            If (CT > 39 And CT < 50) Then
                Kport.Text = "KOSMIK"
            ElseIf (CT > 49 And CT < 60) Then
                Kport.Text = "BLC+T"
            Else
                Kport.Text = "-"
            End If
            ' Green means the port carries a device. Both buttons fall back to grey whenever the
            ' text is "-".
            If Not Kport.Text = "-" Then Kbutton.BackColor = Color.LawnGreen Else Kbutton.BackColor = Color.LightGray
            ' DB2's text is not changed here, so the button colour only reflects the value already
            ' chosen.
            If Not DB2.Text = "-" Then DB2Button.BackColor = Color.LawnGreen Else DB2Button.BackColor = Color.LightGray
        Else
            ' With no combination selected, DB2 and Kport are both cleared to "-". The next
            ' selection therefore starts with the DB2-dependent limits disabled.
            DB2.Visible = False : DB2Button.Visible = False : DB2label.Visible = False : Kport.Visible = False : Kbutton.Visible = False : KportLabel.Visible = False
            DB2.Text = "-" : Kport.Text = "-"
        End If
        ' These three calls run only after CT, COMuse, the sub-device text and all visibility are
        ' final, so they see the finished state of this selection.
        ProcessHardwareConfig()
        ' Here showline runs before Handle_ClearAlarms, the reverse of the order in both
        ' ClearAlarms handlers, which call Handle_ClearAlarms first.
        showline()
        Handle_ClearAlarms()
        ' With no logger type chosen, the hint is shown once per selection attempt. foundJT0 is
        ' set before the text is reset, so the re-entering "none selected" pass does not show it a
        ' second time.
        If JT = 0 Then
            If foundJT0 = False Then
                ' MsgBox is modal, so the flag and the reset below run only after the user closes
                ' the message.
                MsgBox("Selektieren Sie zuerst den JLog-Typ!" & vbLf & vbLf & "Besser, Sie selektieren Device-Typ und Firmware nicht per Hand, sondern, indem Sie """ & "CONFIG.TXT" & """ von der SD durch JLC einlesen lassen. Dazu muss JLog wenigstens einmal für mindestens 6 Sekunden mit dieser SD gelaufen sein, wodurch er seine ""Duftmarke"" in ""CONFIG.txt"" hinterließ." & vbLf & "-------------------------------------------------------------------------------------" & vbLf & "Select at first a JLog type!" & vbLf & vbLf & "Better to select device type and firmware not by hand, than to let JLC read """ & "CONFIG.TXT" & """ from the SD. JLog must be run at least once and for at least 6 seconds with this SD, so he left his ""scent mark"" in ""CONFIG.txt"".", , )
                foundJT0 = True
                ' After the message the selection itself is dropped by re-entering with "none
                ' selected", even when the entry had assigned a code regardless of JT.
                JLog2select.Text = "none selected"
            End If
        Else
            ' Once a logger type is known, the flag is cleared so a later JT of 0 shows the hint
            ' again.
            foundJT0 = False
        End If
    End Sub

End Class
