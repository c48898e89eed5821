' Builds and runs a modal settings dialog, created in code, for four cell-pack thresholds, and
' drives the blinking and help texts around it. TMV, CMV and OOB are kept in tenths and OOIRD in
' whole percent. CreateMyFormCVS loads them into combo boxes, waits in ShowDialog, then writes the
' edited texts back and calls showline. The two click handlers open the dialog only when JT and
' the selected databus device name agree. Timer1 blinks the matching button under that same
' condition, and Timer2 blinks two labels. The mouse handlers put German or English help into
' helpbox, and the version buttons show fixed message boxes.
Partial Class JLCII
    Inherits System.Windows.Forms.Form

    'CVS16 & HV²BEC cell voltages setup window
    Public Sub CreateMyFormCVS()
        ' Every call builds a new dialog and fills it from TMV, CMV, OOB and OOIRD. It then waits
        ' in ShowDialog until the user closes the dialog. After that it writes the edited combo
        ' texts back into those same values and refreshes through showline.
        Dim MyForm As New Form             'Creating a new form
        Dim OkButton As New Button           'Adding a button 
        Dim MyLabel As New Label
        MyLabel.Text = ("Parameters used by CVS16 to monitor cell packs. JLog transfers them to CVS16.")
        MyLabel.Font = New Font("Microsoft Sans Serif", 6.5!, FontStyle.Italic, GraphicsUnit.Point, CType(0, Byte))
        MyLabel.ForeColor = Color.DarkSeaGreen
        MyLabel.Width = 200
        MyLabel.Height = 40
        ' Each later control is placed from the position and size of the control above it, so
        ' resizing or moving MyLabel shifts all four blocks together.
        MyLabel.Location = New Point(10, 10)
        'First Block, TMV label
        Dim TMVlabel As New Label
        TMVlabel.Text = ("Takeoff Min (Cell) Voltage (TMV)")
        TMVlabel.Width = 200
        TMVlabel.Location = New Point(MyLabel.Left, MyLabel.Height + MyLabel.Top)
        'First Block, TMV Combobox
        Dim TMVcombo As New ComboBox
        ' The combo sits 60 pixels right of its label's left edge and rises 5 pixels into the
        ' bottom of the label. The labels are 200 pixels wide, so they overlap the combos, which
        ' is why the combos are raised to the front after all controls are added.
        TMVcombo.Location = New Point(TMVlabel.Left + 60, TMVlabel.Height + TMVlabel.Top - 5)
        TMVcombo.Width = 44
        TMVcombo.Items.AddRange(New Object() {"2.0", "2.1", "2.2", "2.3", "2.4", "2.5", "2.6", "2.7", "2.8", "2.9", "3.0", "3.1", "3.2", "3.3", "3.4", "3.5", "3.6", "3.7", "3.8", "3.9", "4.0", "4.1", "4.2"})
        ' Only an upper bound is applied to TMV, and it changes the stored value itself, not just
        ' the display. The highest value loaded is therefore 3.9, although the list offers up to
        ' 4.2.
        If TMV > 39 Then TMV = 39
        ' Dividing with / gives a Double, and assigning it to an Integer rounds to the nearest
        ' whole number, with ties going to the even one. So the whole part can come out one too
        ' high, and the next line steps it back. Example: TMV = 37 gives 3.7, which rounds to 4;
        ' 40 > 37, so TMVwhole becomes 3, and TMVtenth is 37 - 30 = 7, shown as "3.7".
        Dim TMVwhole As Integer = TMV / 10
        If TMVwhole * 10 > TMV Then TMVwhole -= 1
        ' With TMV = 34, 3.4 rounds to 3 and 30 is not above 34, so no correction happens; the
        ' tenth is 4 and the text is "3.4".
        Dim TMVtenth As Integer = TMV - (TMVwhole * 10)
        ' The code sets Text, not SelectedIndex, so a value missing from the list is still shown,
        ' and the box stays open to typed input.
        TMVcombo.Text = TMVwhole.ToString + "." + TMVtenth.ToString
        'First Block, TMV unit
        Dim TMVunit As New Label
        TMVunit.Text = ("V")
        TMVunit.Location = New Point(TMVcombo.Right + 2, TMVlabel.Height + TMVlabel.Top - 5)
        TMVunit.Font = New Font("Microsoft Sans Serif", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        'First Block, TMV description
        Dim TMVdescription As New Label
        ' The description starts under the combo, and the -5 repeats the combo's upward shift so
        ' the two stay aligned.
        TMVdescription.Location = New Point(TMVlabel.Left, TMVlabel.Height + TMVlabel.Top + TMVcombo.Height + 3 - 5)
        TMVdescription.Font = New Font("Microsoft Sans Serif", 7.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        TMVdescription.ForeColor = Color.Blue
        TMVdescription.Width = 200
        TMVdescription.Height = 50
        ' Only "DE" and "EN" are handled; for any other language value the description stays
        ' empty.
        If language = "DE" Then TMVdescription.Text = _
        "Bevor JLog CVS16 zum ersten Mal Stromfluß signalisiert: Geforderte Minimalspannung jeder Zelle."
        If language = "EN" Then TMVdescription.Text = _
        "Before JLog for the first time indicates current flow to CVS16: Required minimum voltage of each cell."

        Dim SeparatorLine1 As New Panel
        ' The separator's top counts the label height twice: once directly and once through
        ' TMVcombo.Top. Its position therefore follows the label height, and the next block's
        ' label is placed 10 pixels below it.
        SeparatorLine1.Location = New Point(TMVlabel.Left, TMVlabel.Height + TMVcombo.Height + TMVcombo.Top + TMVdescription.Height + 3 - 18)
        SeparatorLine1.Width = 182
        SeparatorLine1.Height = 1
        SeparatorLine1.BackColor = Color.Black

        'Second Block, CMV label
        Dim CMVlabel As New Label
        CMVlabel.Text = ("Cell Maximum Voltage (CMV)")
        CMVlabel.Width = 200
        ' The CMV block starts again at x = 10, 10 pixels below the first separator; the OOB and
        ' OOIRD blocks repeat this pattern.
        CMVlabel.Location = New Point(10, (SeparatorLine1.Top + SeparatorLine1.Height + 10))
        'Second Block, CMV Combobox
        Dim CMVcombo As New ComboBox
        CMVcombo.Location = New Point(CMVlabel.Left + 60, CMVlabel.Height + CMVlabel.Top - 5)
        CMVcombo.Width = 44
        CMVcombo.Items.AddRange(New Object() {"2.8", "2.9", "3.0", "3.1", "3.2", "3.3", "3.4", "3.5", "3.6", "3.7", "3.8", "3.9", "4.0", "4.1", "4.2", "4.3", "4.4"})
        ' CMV is capped at 44 to match the last entry, "4.4". The same split as for TMV follows:
        ' CMV = 42 gives 4.2, which rounds to 4 and is kept, with tenth 2, so the text is "4.2".
        If CMV > 44 Then CMV = 44
        Dim CMVwhole As Integer = CMV / 10
        If CMVwhole * 10 > CMV Then CMVwhole -= 1
        Dim CMVtenth As Integer = CMV - (CMVwhole * 10)
        CMVcombo.Text = CMVwhole.ToString + "." + CMVtenth.ToString

        'Second Block, CMV unit
        Dim CMVunit As New Label
        CMVunit.Text = ("V")
        CMVunit.Location = New Point(CMVcombo.Right + 2, CMVlabel.Height + CMVlabel.Top - 5)
        CMVunit.Font = New Font("Microsoft Sans Serif", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        'Second Block, CMV description
        Dim CMVdescription As New Label
        CMVdescription.Location = New Point(CMVlabel.Left, CMVlabel.Height + CMVlabel.Top + CMVcombo.Height + 3 - 5)
        CMVdescription.Font = New Font("Microsoft Sans Serif", 7.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        CMVdescription.ForeColor = Color.Blue
        CMVdescription.Width = 210
        CMVdescription.Height = 50
        If language = "DE" Then CMVdescription.Text = _
        "Maximal mögliche Spannung (V), die eine Zelle haben kann, von CVS16 verwendet, um ein Zellenpack zu erkennen."
        If language = "EN" Then CMVdescription.Text = _
        "Maximum voltage (V) that a cell can have. Used by CVS16 to detect a cell pack."

        Dim SeparatorLine2 As New Panel
        SeparatorLine2.Location = New Point(CMVlabel.Left, CMVlabel.Height + CMVcombo.Height + CMVcombo.Top + CMVdescription.Height + 3 - 18)
        SeparatorLine2.Width = 182
        SeparatorLine2.Height = 1
        SeparatorLine2.BackColor = Color.Black
        'Third Block, OOB label
        Dim OOBlabel As New Label
        OOBlabel.Text = ("Out Of Balance threshold (OOB)")
        OOBlabel.Width = 200
        OOBlabel.Location = New Point(10, (SeparatorLine2.Top + SeparatorLine2.Height + 10))
        'Third Block, OOB Combobox
        Dim OOBcombo As New ComboBox
        OOBcombo.Location = New Point(OOBlabel.Left + 60, OOBlabel.Height + OOBlabel.Top - 5)
        OOBcombo.Width = 44
        ' The list runs in half-percent steps from 0.5 to 10.0, which in tenths is 5 to 100.
        OOBcombo.Items.AddRange(New Object() {"0.5", "1.0", "1.5", "2.0", "2.5", "3.0", "3.5", "4.0", "4.5", "5.0", "5.5", "6.0", "6.5", "7.0", "7.5", "8.0", "8.5", "9.0", "9.5", "10.0"})
        ' OOB is clamped on both sides to 5..100, the range of the list. OOB = 15 gives 1.5, which
        ' rounds to 2 (ties to even); 20 > 15, so the whole part becomes 1 and the tenth 5, giving
        ' "1.5". OOB = 5 gives 0.5, which rounds to 0, so the text is "0.5".
        If OOB > 100 Then OOB = 100
        If OOB < 5 Then OOB = 5
        Dim OOBwhole As Integer = OOB / 10
        If OOBwhole * 10 > OOB Then OOBwhole -= 1
        Dim OOBtenth As Integer = OOB - (OOBwhole * 10)

        OOBcombo.Text = OOBwhole.ToString + "." + OOBtenth.ToString
        'Third Block, OOB unit
        Dim OOBunit As New Label
        OOBunit.Text = ("%")
        OOBunit.Location = New Point(OOBcombo.Right + 2, OOBlabel.Height + OOBlabel.Top - 5)
        OOBunit.Font = New Font("Microsoft Sans Serif", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        'Third Block, OOB description
        Dim OOBdescription As New Label
        OOBdescription.Location = New Point(OOBlabel.Left, OOBlabel.Height + OOBlabel.Top + OOBcombo.Height + 3 - 5)
        OOBdescription.Font = New Font("Microsoft Sans Serif", 7.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        OOBdescription.ForeColor = Color.Blue
        OOBdescription.Width = 210
        OOBdescription.Height = 50
        If language = "DE" Then OOBdescription.Text = _
        "Abweichung (%) einer Zelle von der mittleren Zellenspannung, ab der sie als außer Balance betrachtet wird."
        If language = "EN" Then OOBdescription.Text = _
        "Deviation (%) of a cell from the average cell voltage, from which it is considered as off-balance."

        Dim SeparatorLine3 As New Panel
        SeparatorLine3.Location = New Point(OOBlabel.Left, OOBlabel.Height + OOBcombo.Height + OOBcombo.Top + OOBdescription.Height + 3 - 18)
        SeparatorLine3.Width = 182
        SeparatorLine3.Height = 1
        SeparatorLine3.BackColor = Color.Black
        'ForthBlock, OOIRD label
        Dim OOIRDlabel As New Label
        OOIRDlabel.Text = ("Outside Of the average Inner Resistance Dynamics (OOIRD)")
        OOIRDlabel.Width = 200
        ' This label gets a height of 37 because its text is longer, and the combo and description
        ' of this block are placed from that height.
        OOIRDlabel.Height = 37
        OOIRDlabel.Location = New Point(10, (SeparatorLine3.Top + SeparatorLine3.Height + 10))
        'ForthBlock, OOIRD Combobox
        Dim OOIRDcombo As New ComboBox
        OOIRDcombo.Location = New Point(OOIRDlabel.Left + 60, OOIRDlabel.Height + OOIRDlabel.Top - 5)
        OOIRDcombo.Width = 44
        ' OOIRD counts whole percent, not tenths, so it gets a plain number list and no
        ' whole/tenth split.
        OOIRDcombo.Items.AddRange(New Object() {"5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        If OOIRD > 40 Then OOIRD = 40
        If OOIRD < 5 Then OOIRD = 5
        OOIRDcombo.Text = OOIRD.ToString

        'ForthBlock, OOIRD unit
        Dim OOIRDunit As New Label
        OOIRDunit.Text = ("%")
        OOIRDunit.Location = New Point(OOIRDcombo.Right + 2, OOIRDlabel.Height + OOIRDlabel.Top - 5)
        OOIRDunit.Font = New Font("Microsoft Sans Serif", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        'ForthBlock, OOIRD description
        Dim OOIRDdescription As New Label
        OOIRDdescription.Location = New Point(OOIRDlabel.Left, OOIRDlabel.Height + OOIRDlabel.Top + OOIRDcombo.Height + 3 - 5)
        OOIRDdescription.Font = New Font("Microsoft Sans Serif", 7.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        OOIRDdescription.ForeColor = Color.Blue
        OOIRDdescription.Width = 210
        OOIRDdescription.Height = 50
        If language = "DE" Then OOIRDdescription.Text = _
        "Abweichung (%) der Spannungsdynamik einer Zelle von der anderer Zellen, ab der sie als ""weich"" betrachtet wird."
        If language = "EN" Then OOIRDdescription.Text = _
        "Deviation (%) of the voltage dynamics of a cell from the other cells, from which it is considered as a ""soft""."

        ' The Done button sits at fixed coordinates, not under the last block, so it lines up only
        ' while the form keeps its height of 550.
        OkButton.Location = New System.Drawing.Point(145, 495)
        OkButton.Text = ("Done")
        ' As the form's CancelButton, the button closes the dialog without a Click handler, and
        ' Esc does the same. The result of ShowDialog is never checked, so the values are read
        ' back however the dialog was closed.
        MyForm.CancelButton = OkButton
        MyForm.Controls.Add(OkButton)
        MyForm.Controls.Add(MyLabel)
        MyForm.Controls.Add(TMVlabel)
        MyForm.Controls.Add(TMVcombo)
        MyForm.Controls.Add(TMVdescription)
        MyForm.Controls.Add(TMVunit)
        MyForm.Controls.Add(SeparatorLine1)
        MyForm.Controls.Add(CMVlabel)
        MyForm.Controls.Add(CMVcombo)
        MyForm.Controls.Add(CMVdescription)
        MyForm.Controls.Add(CMVunit)
        MyForm.Controls.Add(SeparatorLine2)
        MyForm.Controls.Add(OOBlabel)
        MyForm.Controls.Add(OOBcombo)
        MyForm.Controls.Add(OOBdescription)
        MyForm.Controls.Add(OOBunit)
        MyForm.Controls.Add(SeparatorLine3)
        MyForm.Controls.Add(OOIRDlabel)
        MyForm.Controls.Add(OOIRDcombo)
        MyForm.Controls.Add(OOIRDunit)
        MyForm.Controls.Add(OOIRDdescription)

        ' Controls added earlier lie in front of those added later. The wide labels would
        ' otherwise cover parts of the combos, units, descriptions and separators, so these are
        ' raised explicitly.
        TMVcombo.BringToFront()
        TMVdescription.BringToFront()

        SeparatorLine1.BringToFront()

        CMVcombo.BringToFront()
        CMVdescription.BringToFront()

        SeparatorLine2.BringToFront()

        OOBcombo.BringToFront()
        OOBunit.BringToFront()
        OOBdescription.BringToFront()

        SeparatorLine3.BringToFront()

        OOIRDcombo.BringToFront()
        OOIRDunit.BringToFront()
        OOIRDdescription.BringToFront()

        MyForm.Text = "CVS16 Properties"
        MyForm.FormBorderStyle = FormBorderStyle.FixedDialog  'Set the Form's size to fixed to make the Maximize Button disabled
        MyForm.MaximizeBox = False                        'Disable the Maximize Button
        MyForm.MinimizeBox = False                        'Disable the Minimize Button
        MyForm.StartPosition = FormStartPosition.CenterScreen
        MyForm.Width = 230
        MyForm.Height = 550

        ' ShowDialog blocks until the form closes. The controls still exist afterwards, so their
        ' Text can be read before Dispose.
        MyForm.ShowDialog()

        Try
            ' Each of the three tenths fields repeats this culture check. When the decimal
            ' separator is not a period, the text is assigned through VB's implicit string
            ' conversion, without the multiplication by 10.
            If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "." Then
                ' The fields hold tenths, so the parsed text is scaled by 10: "3.7" gives 37. Text
                ' that does not parse as a number raises an exception here, because the combo boxes
                ' accept typed text; the Catch below takes it.
                TMV = Convert.ToDouble(TMVcombo.Text) * 10
            Else
                TMV = TMVcombo.Text
            End If

            If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "." Then
                CMV = Convert.ToDouble(CMVcombo.Text) * 10
            Else
                CMV = CMVcombo.Text
            End If

            If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "." Then
                OOB = Convert.ToDouble(OOBcombo.Text) * 10
            Else
                OOB = OOBcombo.Text
            End If

            ' OOIRD holds whole percent, so it is assigned straight from its text, with no culture
            ' check and no scaling.
            OOIRD = OOIRDcombo.Text
        Catch ex As Exception When TypeOf ex Is FormatException Or TypeOf ex Is InvalidCastException Or TypeOf ex Is OverflowException
            ' Text that is not a number keeps its field, and the fields after it, as they were.
        End Try
        ' Dispose releases the form and its controls. It is reached after any of the three caught
        ' conversion errors, since those leave the Try without rethrowing.
        MyForm.Dispose()

        ' This runs once the dialog's fields have been read back, also when one of them was no number.
        showline()
    End Sub

    'CVS+HV²BEC window call
    Private Sub DB2Button_Click(sender As Object, e As EventArgs) Handles DB2Button.Click
        ' The dialog opens only when JT is 6 and DB2 shows one of the two CVS device names;
        ' otherwise the click does nothing.
        If JT = 6 Then
            If DB2.Text = "CVS16" Or DB2.Text = "CVS+HV²BEC" Then CreateMyFormCVS()
        End If
    End Sub

    'CVS+HV²BEC window call
    Private Sub CVSproperties2_Click(sender As Object, e As EventArgs) Handles CVSproperties2.Click
        ' For JT 2 or 5 the device name comes from ExtTempSensors2, or from ExtTempSensors22 when
        ' platinum is True. The dialog opens only if that name is CVS16 or CVS+HV²BEC.
        If JT = 2 Or JT = 5 Then
            If (platinum = False And (ExtTempSensors2.Text = "CVS16" Or ExtTempSensors2.Text = "CVS+HV²BEC")) Or _
               (platinum = True And (ExtTempSensors22.Text = "CVS16" Or ExtTempSensors22.Text = "CVS+HV²BEC")) Then CreateMyFormCVS()
        End If
    End Sub

    'switches CCLL filter stage 3 on or off
    Private Sub CCfilterComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CCfilterComboBox.SelectedIndexChanged
        ' AH3ena becomes True only for the exact text "CCLL Filter 3"; any other selection turns
        ' it off. showline then refreshes with the new state.
        If CCfilterComboBox.Text = "CCLL Filter 3" Then AH3ena = True Else AH3ena = False
        showline()
    End Sub

    ''' <summary>
    ''' The same help text is set on hover and on mouse-up, so it appears whether the user rests the
    ''' pointer or clicks. The handler pairs below follow the same pattern, and only "DE" and "EN"
    ''' change helpbox.
    ''' </summary>
    Private Sub CCfilterComboBox_Mousehover(sender As Object, e As EventArgs) Handles CCfilterComboBox.MouseHover
        If language = "DE" Then helpbox.Text = _
        "Hazard-Filter für ICE/EDGE LinkLive Datenimpulse. Einige Filterstufen sind fix. Die stärkste Filterstufe 3 kann hier eingeschaltet werden. Solange es ohne Datenausreißer geht, lassen Sie Filterstufe 3 ausgeschaltet."
        If language = "EN" Then helpbox.Text = _
        "Hazard filter for ICE/EDGE LinkLive data pulses. Some filter stages are fixed. The strongest filter stage 3 can be switched here. As long as there is no data outliers let filter stage 3 off."
    End Sub

    Private Sub CCfilterComboBox_Mouseup(sender As Object, e As EventArgs) Handles CCfilterComboBox.MouseUp
        If language = "DE" Then helpbox.Text = _
        "Hazard-Filter für ICE/EDGE LinkLive Datenimpulse. Einige Filterstufen sind fix. Die stärkste Filterstufe 3 kann hier eingeschaltet werden. Solange es ohne Datenausreißer geht, lassen Sie Filterstufe 3 ausgeschaltet."
        If language = "EN" Then helpbox.Text = _
        "Hazard filter for ICE/EDGE LinkLive data pulses. Some filter stages are fixed. The strongest filter stage 3 can be switched here. As long as there is no data outliers let filter stage 3 off."
    End Sub

    Private Sub iFULLbutton_Click(sender As Object, e As EventArgs) Handles iFULLbutton.Click
        ' Each version button shows fixed German and English text in one box, whatever the
        ' language setting. vbLf + vbCr separates the two halves around a dashed line.
        MsgBox("JLog2.6 als initiale Vollversion, keine software-enabled Funktion." + vbLf + vbCr + "                 ----------------------------------------------" + vbLf + vbCr + "JLog2.6 as initial full version, no software-enabled feature.")
    End Sub

    Private Sub FULLbutton_Click(sender As Object, e As EventArgs) Handles FULLbutton.Click
        MsgBox("JLog2.6, software-enabled Version, aufgerüstet auf Vollversion." + vbLf + vbCr + "                 ----------------------------------------------" + vbLf + vbCr + "JLog2.6 as software-enabled version, upgraded to full version.")
    End Sub

    Private Sub LObutton_Click(sender As Object, e As EventArgs) Handles LObutton.Click
        MsgBox("JLog2.6, software-enabled Version, aufgerüstet auf LO-Version: Logging, Alarme via Alarmleitungen und im Log. Keine Telemetrie, Boxen oder Livestream." + vbLf + vbCr + "                 ----------------------------------------------------------" + vbLf + vbCr + "JLog2.6 as software-enabled version, upgraded to LO version: Logging, alarms via alarm lines and in log. No telemetry, boxes nor live stream.")
    End Sub

    Private Sub GWbutton_Click(sender As Object, e As EventArgs) Handles GWbutton.Click
        MsgBox("JLog2.6, software-enabled Version, Basisvariante GW: Kein Logging." + vbLf + vbCr + "                 -----------------------------------------------------" + vbLf + vbCr + "JLog2.6 as software-enabled version, base variant GW: No logging.")
    End Sub

    'CVS+HV²BEC flickering
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Each tick swaps between Yellow and LawnGreen, showing CVSproperties only in the yellow
        ' phase, so the button and its properties button blink together. A starting colour other
        ' than yellow turns yellow on the first tick.
        If JT = 6 Then
            If DB2.Text = "CVS16" Or DB2.Text = "CVS+HV²BEC" Then
                If DB2Button.BackColor = Color.Yellow Then
                    DB2Button.BackColor = Color.LawnGreen
                    CVSproperties.Visible = False
                Else
                    DB2Button.BackColor = Color.Yellow
                    CVSproperties.Visible = True
                End If
            End If
        End If

        'CVS+HV²BEC flickering
        If JT = 2 Or JT = 5 Then
            ' The device test is the same as in CVSproperties2_Click. Here tempsensorsused blinks,
            ' and CVSproperties2 is visible only in its yellow phase.
            If (platinum = False And (ExtTempSensors2.Text = "CVS16" Or ExtTempSensors2.Text = "CVS+HV²BEC")) Or _
               (platinum = True And (ExtTempSensors22.Text = "CVS16" Or ExtTempSensors22.Text = "CVS+HV²BEC")) Then
                If tempsensorsused.BackColor = Color.Yellow Then
                    tempsensorsused.BackColor = Color.LawnGreen
                    CVSproperties2.Visible = False
                Else
                    tempsensorsused.BackColor = Color.Yellow
                    CVSproperties2.Visible = True
                End If
            End If

            ' HV²BEC alone and "none" get a steady colour instead of blinking. The three device
            ' texts exclude each other, so at most one branch sets the colour on a tick.
            If (platinum = False And ExtTempSensors2.Text = "HV²BEC") Or (platinum = True And ExtTempSensors22.Text = "HV²BEC") Then
                tempsensorsused.BackColor = Color.LawnGreen
            End If

            If (platinum = False And ExtTempSensors2.Text = "none") Or (platinum = True And ExtTempSensors22.Text = "none") Then
                tempsensorsused.BackColor = Color.LightGray
            End If
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Label100 blinks only while a real JLog2 entry is selected, not "none selected" or the
        ' dashed divider. Label113 blinks only while FULLbutton, GWbutton or LObutton is also
        ' visible.
        If Not JLog2select.Text = "none selected" And Not JLog2select.Text = "--------------------" Then
            If Not Label100.Visible Then Label100.Visible = True Else Label100.Visible = False
            If FULLbutton.Visible = True Or GWbutton.Visible = True Or LObutton.Visible = True Or FULLbutton.Visible = True Then
                If Not Label113.Visible Then Label113.Visible = True Else Label113.Visible = False
            End If
        End If
    End Sub

    Private Sub DB2_Mousehover(sender As Object, e As EventArgs) Handles DB2.MouseHover
        ' The databus help text is built from two lines joined by vbLf + vbCr, and the same text
        ' is repeated in DB2_Mouseup.
        If language = "DE" Then helpbox.Text = "Datenbus2 (Datenbus1 formt der Option Port für SPEKTRUM oder HiTec Telemetrie)" + vbLf + vbCr + "Hier werden komplexe Sensoren der ""JLog-Welt"" angeschlossen, CVS16, HV²BEC, MS-1"
        If language = "EN" Then helpbox.Text = "Databus2 (Databus1 builds the Option Port for SPEKTRUM or HiTec telemetry)" + vbLf + vbCr + "Here complex sensors of the ""JLog world"" are connected, CVS16, HV²BEC, MS-1"
    End Sub

    Private Sub DB2_Mouseup(sender As Object, e As EventArgs) Handles DB2.MouseUp
        If language = "DE" Then helpbox.Text = "Datenbus2 (Datenbus1 formt der Option Port für SPEKTRUM oder HiTec Telemetrie)" + vbLf + vbCr + "Hier werden komplexe Sensoren der ""JLog-Welt"" angeschlossen, CVS16, HV²BEC, MS-1"
        If language = "EN" Then helpbox.Text = "Databus2 (Databus1 builds the Option Port for SPEKTRUM or HiTec telemetry)" + vbLf + vbCr + "Here complex sensors of the ""JLog world"" are connected, CVS16, HV²BEC, MS-1"
    End Sub

    Private Sub Subdevices_Mousehover(sender As Object, e As EventArgs) Handles SubDevices.MouseHover
        ' SubDevices and subdevused share one Option Port help text on both hover and mouse-up, so
        ' either control explains the same display.
        If language = "DE" Then helpbox.Text = "Nutzungsanzeige: Datenbus1 am Option Port (für SPEKTRUM oder HiTec Telemetrie)"
        If language = "EN" Then helpbox.Text = "Use display: Databus1 on Option Port (for SPEKTRUM or HiTec telemetry)"
    End Sub

    Private Sub SubDevices_Mouseup(sender As Object, e As EventArgs) Handles SubDevices.MouseUp
        If language = "DE" Then helpbox.Text = "Nutzungsanzeige: Datenbus1 am Option Port (für SPEKTRUM oder HiTec Telemetrie)"
        If language = "EN" Then helpbox.Text = "Use display: Databus1 on Option Port (for SPEKTRUM or HiTec telemetry)"
    End Sub

    Private Sub subdevused_Mousehover(sender As Object, e As EventArgs) Handles subdevused.MouseHover
        If language = "DE" Then helpbox.Text = "Nutzungsanzeige: Datenbus1 am Option Port (für SPEKTRUM oder HiTec Telemetrie)"
        If language = "EN" Then helpbox.Text = "Use display: Databus1 on Option Port (for SPEKTRUM or HiTec telemetry)"
    End Sub

    Private Sub subdevused_Mouseup(sender As Object, e As EventArgs) Handles subdevused.MouseUp
        If language = "DE" Then helpbox.Text = "Nutzungsanzeige: Datenbus1 am Option Port (für SPEKTRUM oder HiTec Telemetrie)"
        If language = "EN" Then helpbox.Text = "Use display: Databus1 on Option Port (for SPEKTRUM or HiTec telemetry)"
    End Sub

    Private Sub Kport_Mousehover(sender As Object, e As EventArgs) Handles Kport.MouseHover
        If language = "DE" Then helpbox.Text = "Nutzungsanzeige: ""KOSMIK Port"""
        If language = "EN" Then helpbox.Text = "Use display: ""KOSMIK Port"""
    End Sub

    Private Sub Kport_Mouseup(sender As Object, e As EventArgs) Handles Kport.MouseUp
        If language = "DE" Then helpbox.Text = "Nutzungsanzeige: ""KOSMIK Port"""
        If language = "EN" Then helpbox.Text = "Use display: ""KOSMIK Port"""
    End Sub

End Class
