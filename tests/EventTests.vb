''' <summary>
''' Each test opens the form through FormDriver, usually picks a logger type and combination, then
''' drives one control and checks which controls show and which fields of the form's comma-separated
''' line change; Choose sets SelectedIndex so the selection handler runs.
''' </summary>
Public Class EventTests

    <Fact>
    Public Sub TelemetryChoiceBecomesThePortUse()
        Using d As New FormDriver()
            ' Only with this combination does telemetry_JR show; the MPX boxes stay hidden until
            ' MPX is picked.
            d.ChooseCombination("SolleTix2.6", "JIVE JR,MPX,Unidisplay")
            Assert.True(d.Form.telemetry_JR.Visible)
            Assert.False(d.Form.MPXubat.Visible)
            ' Field 26 follows the choice: 2 for MPX, 3 for Unidisplay, 0 for OF livestream.
            d.Choose(d.Form.telemetry_JR, "MPX")
            Assert.Equal(2, d.Field(26))
            Assert.True(d.Form.MPXubat.Visible And d.Form.MPXubat.Enabled And d.Form.MPXt5.Visible And d.Form.Label63.Visible)
            Assert.False(d.Form.FTDIbaudrate.Enabled)
            d.Choose(d.Form.telemetry_JR, "Unidisplay")
            Assert.Equal(3, d.Field(26))
            Assert.Equal("Unidisplay", d.Form.COMtext.Text)
            Assert.True(d.Form.UDwiring.Visible)
            Assert.False(d.Form.MPXubat.Visible)
            d.Choose(d.Form.telemetry_JR, "OF livestream")
            Assert.Equal(0, d.Field(26))
            Assert.True(d.Form.FTDIbaudrate.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub CombinationGivesItsTelemetryAndPins()
        Using d As New FormDriver()
            ' The leading spaces belong to the entry, since Choose finds it with Items.IndexOf.
            d.ChooseCombination("SolleTix2.6", "       HiFei KKIIIpro Futaba(S.BUS2)")
            Assert.Equal(6, d.Field(26))
            Assert.True(d.Form.telemetry_JTX.Visible)
            Assert.Equal("S.BUS2", d.Form.telemetry_JTX.Text)
            d.Choose(d.Form.JLog2select, " Castle Creations ICE/EDGE Futaba(S.BUS2)")
            Assert.Equal({"Castle Creations ESC throttle out", "Rx throttle in"}, {d.Form.K41text.Text, d.Form.K42text.Text})
        End Using
    End Sub

    <Fact>
    Public Sub CvsPropertiesKeepTheirValuesWhenTextIsNoNumber()
        Using d As New FormDriver()
            d.ChooseCombination("SolleTix2.6", "JIVE JETI-EX /pw")
            ' With FilePath set, a dialog raised by the choice gets "abc" in its last plain
            ' ComboBox instead of being closed.
            d.FilePath = "abc"
            d.Choose(d.Form.DB2, "CVS16")
            Assert.Equal({39, 43, 15, 20}, {d.Field(50), d.Field(51), d.Field(52), d.Field(53)})
        End Using
    End Sub

    <Fact>
    Public Sub ReturnFromSerGivesBackTheHvBecLimit()
        Using d As New FormDriver()
            d.ChooseCombination("SolleTix2.6", "JIVE JETI-EX /pw")
            d.Choose(d.Form.DB2, "HV²BEC")
            Assert.True(d.Form.ExtTemp2.Visible And d.Form.ExtTemp2.Enabled)
            ' SER mode disables ExtTemp2; back in CSV it is enabled again.
            d.Choose(d.Form.LOGmode, "(2) SER")
            Assert.False(d.Form.ExtTemp2.Enabled)
            d.Choose(d.Form.LOGmode, "(1) CSV")
            Assert.True(d.Form.ExtTemp2.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub MpxAddressIsTakenAndADuplicateRefused()
        Using d As New FormDriver()
            d.ChooseCombination("SolleTix2.6", "JIVE JR,MPX,Unidisplay")
            d.Choose(d.Form.telemetry_JR, "MPX")
            d.Choose(d.Form.MPXubat, "5")
            d.Choose(d.Form.MPXt3, "7")
            Assert.Equal({5, 7}, {d.Field(30), d.Field(40)})
            ' Each dialog without a ComboBox counts as a message, so the refused duplicate adds
            ' exactly one.
            Dim messages = d.Messages
            ' SelectedIndex is set directly because Choose would assert the text; address 5
            ' already belongs to MPXubat, so MPXimot falls back to "-" and field 31 to 16.
            d.Form.MPXimot.SelectedIndex = d.Form.MPXimot.Items.IndexOf("5")
            Assert.Equal("-", d.Form.MPXimot.Text)
            Assert.Equal(16, d.Field(31))
            Assert.Equal(messages + 1, d.Messages)
            ' A refused duplicate in a box that holds an address keeps its old value 7.
            d.Form.MPXt3.SelectedIndex = d.Form.MPXt3.Items.IndexOf("5")
            Assert.Equal("7", d.Form.MPXt3.Text)
            Assert.Equal(7, d.Field(40))
        End Using
    End Sub

    <Fact>
    Public Sub RpmPolesAndExternalRpmStopChangeTheLine()
        Using d As New FormDriver()
            d.ChooseCombination("SolleTix2.6", "JIVE JETI-EX /pw")
            d.Form.rpmSENSOR.Value = 1
            d.Form.rpmMot.Checked = True
            d.Form.rpmBL.Checked = True
            d.Choose(d.Form.rpmPoles, "10")
            ' Worked example: 10 poles + 64 for rpmMot + 128 for rpmBL = 202.
            Assert.Equal(10 + 64 + 128, d.Field(29))
            d.Form.LogStop.CheckState = CheckState.Checked
            d.Form.extRPMaffecting.Checked = True
            ' LogStop gives 1 and extRPMaffecting adds 4, removed again when cleared.
            Assert.Equal(1 + 4, d.Field(10))
            d.Form.extRPMaffecting.Checked = False
            Assert.Equal(1, d.Field(10))
        End Using
    End Sub

    <Fact>
    Public Sub SubDeviceTextIsFollowedByTheLine()
        Using d As New FormDriver()
            d.ChooseCombination("SolleTix2.6", "JIVE JETI-EX /pw")
            ' Setting Text alone, without a list selection, turns field 25 to 1.
            d.Form.SubDevices.Text = "present"
            Assert.Equal(1, d.Field(25))
        End Using
    End Sub

    <Fact>
    Public Sub OlderSelectorsOfferTheirLists()
        Using d As New FormDriver()
            d.Choose(d.Form.Tselect, "JLog1")
            Assert.True(d.Form.V1select.Visible)
            Assert.False(d.Form.V2select.Visible)
            ' Hidden first, so the later check proves the V1select choice shows it.
            d.Form.JLog2select.Visible = False
            d.Choose(d.Form.V1select, "2.4 ... 2.6[.n]")
            Assert.True(d.Form.JLog2select.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Label11OpensItsViewAndLabel97ClosesIt()
        Using d As New FormDriver()
            ' Labels lack PerformClick, so Click raises OnClick through reflection.
            d.Click(d.Form.Label11)
            Assert.True(d.Form.WebBrowser8.Visible And d.Form.Label111.Visible And d.Form.Label97.Visible)
            d.Click(d.Form.Label97)
            Assert.False(d.Form.WebBrowser8.Visible Or d.Form.Label111.Visible)
        End Using
    End Sub

End Class
