Partial Class JLCII
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds confline, the one line that saveconfig writes to CONFIG.txt, from the settings, and
    ''' shows it in line. Fields 0 to 55 are comma separated integers, packed exactly as readline
    ''' takes them apart.
    ''' </summary>
    Private Sub showline()
        Dim f(55) As Integer
        f(0) = baud
        f(1) = smodeline Or (smode And 1)
        f(2) = lmode Or If(mAhpw, 32, 0)
        f(3) = npoles Or If(CVSena, 128, 0)
        If usegear Then
            f(4) = If(hzr01val = 0 And hzr001val = 0, 0, 1)
        Else
            f(4) = 2
        End If
        f(5) = r1v
        f(6) = r01v * 10 + r001v
        f(7) = tpinion
        f(8) = tgear
        f(9) = hzr01val * 10 + hzr001val
        f(10) = (setlogstop And 1) Or ((hpwflag And 1) << 1) Or LSextrpm Or brc
        f(11) = logreset
        f(12) = capalim
        f(13) = voltagelimit0
        f(14) = voltagelimit1
        f(15) = TPAlimit
        f(16) = ubecdipflag
        f(17) = extt1
        f(18) = extt2
        f(19) = extt3
        f(20) = extt4
        f(21) = extt5
        f(22) = If(ET1lt.Checked, 1, 0) Or If(ET2lt.Checked, 2, 0) Or If(ET3lt.Checked, 4, 0) Or If(ET4lt.Checked, 8, 0) Or If(ET5lt.Checked, 16, 0)
        f(23) = outalarm
        Select Case tempsensor
            Case "analog" : f(24) = 1
            Case "digital" : f(24) = 2
            Case "Pitot" : f(24) = 3
            Case "BID" : f(24) = 4
            Case "Voltage" : f(24) = 9
            Case "Volt+digiTmp" : f(24) = 10
        End Select
        If tempsensor = "Pitot" Then
            f(25) = 5 + If(PitotRange.Checked, 1, 0) + If(PitotBridge.Checked, 2, 0)
        ElseIf SubDevices.Text = "present" Then
            f(25) = 1
        End If
        Select Case COMuse
            Case "OF livestream" : f(26) = 0
            Case "JETI v1", "JETI EX" : f(26) = 1
            Case "MPX" : f(26) = 2
            Case "Unidisplay" : f(26) = 3
            Case "HoTTv4" : f(26) = 5
            Case "S.BUS2" : f(26) = 6
            Case "JR" : f(26) = 7
            Case "FrSky S.Port" : f(26) = 8
            Case Else : f(26) = 9
        End Select
        If HVBECena Then f(26) += 16
        If Mopto.Checked Then f(26) += 32
        If ExtTempSensors.Text = "C200" Or ExtTempSensors22.Text = "C200" Then f(26) += 64
        f(27) = rpmSENSEtype
        f(28) = PPR
        f(29) = rpmpolenumber + If(motor, 64, 0) + If(BL, 128, 0)
        ' Slots in readline's order, fields 30 to 45; the handlers check mpxsensors for duplicates.
        Dim mpx() As Integer = {mpxubatval, mpximotval, mpxrpmuval, mpxtpaval, mpxcapaval, mpxubecval, mpxibecval, mpxerpmval, mpxt1val, mpxt2val, mpxt3val, mpxt4val, mpxt5val, mpxthrval, mpxpwmval, mpxrpmmval}
        For k As Integer = 0 To 15
            mpxsensors(k) = mpx(k)
            f(30 + k) = mpx(k)
        Next
        f(46) = ftdispeed
        If COMuse = "JETI EX" Then f(46) += CInt(Val(JeConf)) * 8
        If COMuse = "S.BUS2" And SBreg Then f(46) += 16
        f(47) = pCT
        f(48) = minspeedval
        f(49) = maxspeedval
        f(50) = TMV + If(AH3ena, 128, 0)
        f(51) = CMV
        f(52) = OOB
        f(53) = OOIRD + If(l4u, 128, 0)
        f(54) = SwENAstatus
        If ExtTempSensors.Text = "C200" Then
            If JT = 2 Or JT = 5 Then f(54) = CInt(HBWidleVal_Select.Value) + 600
            If JT = 6 Then f(55) = CInt(HBWidleVal_Select.Value) + 600
        End If

        confline = String.Join(",", f)
        line.Text = confline
    End Sub

    ''' <summary>
    ''' The logger leaves its mark after field 55 of the first line of CONFIG.txt: field 56 the
    ''' logger type JT (2, 5 or 6), field 57 the combination code CT and field 58 pCT. The mark
    ''' selects the logger type in JTsel and the first JLog2select entry that gives this CT and pCT
    ''' for it, as a manual choice would. A line without a mark, or with one that fits no entry,
    ''' leaves the reset selection.
    ''' </summary>
    Private Sub recognize_jlogtype()
        If conflineRead Is Nothing Then Exit Sub
        Dim fields() As String = conflineRead.Split(","c)
        If fields.Length < 59 Then Exit Sub
        Dim markJT As Integer = CInt(Val(fields(56)))
        Dim markCT As Integer = CInt(Val(fields(57)))
        Dim markpCT As Integer = CInt(Val(fields(58)))
        Dim typename As String
        Select Case markJT
            Case 2 : typename = "SolleTix2"
            Case 5 : typename = "SolleTix2.5"
            Case 6 : typename = "SolleTix2.6"
            Case Else : Exit Sub
        End Select
        JTsel.Text = typename

        ' Trying an entry runs its handler. The JSend/BID notices are held back while trying, and
        ' AC-3X entries, which switch the logger type to 2.6, are tried only for that type.
        Dim msgsent As Boolean = IFmsgSent2
        Dim found As String = Nothing
        IFmsgSent2 = True
        For Each entry As String In JLog2select.Items
            If entry = "none selected" Or entry.StartsWith("-") Then Continue For
            If markJT <> 6 And entry.Contains("AC-3X") Then Continue For
            JLog2select.Text = "none selected"
            JLog2select.Text = entry
            If JT = markJT And CT = markCT And pCT = markpCT Then
                found = entry
                Exit For
            End If
        Next
        IFmsgSent2 = msgsent
        JLog2select.Text = "none selected"
        If found Is Nothing Then
            JTsel.Text = "-select-"
            Exit Sub
        End If
        JLog2select.Text = found
        jlogtype = CT
    End Sub

End Class
