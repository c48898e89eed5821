''' <summary>
''' Each test sets single controls and checks how they are packed into fields of the form's line, as
''' signs, flags and shifted values.
''' </summary>
Public Class PackingTests

    <Fact>
    Public Sub SignedAndOptionBitsArePacked()
        Using d As New FormDriver()
            d.ChooseCombination("SolleTix2.6", "JIVE JETI-EX /pw")
            ' ImotCal -5 gives 128 + 2·5 = 138, and +5 gives 10.
            d.Form.ImotCal.Value = -5
            Assert.Equal(138, d.Field(1))
            d.Form.ImotCal.Value = 5
            Assert.Equal(10, d.Field(1))
            d.Form.LogStop.CheckState = CheckState.Checked
            d.Form.HPW.Checked = True
            ' BaudrateCorr -2 adds 128 + 2·16 to LogStop's 1 and HPW's 2; +3 adds 3·16 = 48.
            d.Form.BaudrateCorr.Value = -2
            Assert.Equal(1 + 2 + 128 + 32, d.Field(10))
            d.Form.BaudrateCorr.Value = 3
            Assert.Equal(1 + 2 + 48, d.Field(10))
            d.Form.rpmSENSOR.Value = 1
            d.Form.rpmMot.Checked = True
            Assert.Equal(6 + 64, d.Field(29))
            d.Form.rpmBL.Checked = True
            Assert.Equal(6 + 64 + 128, d.Field(29))
        End Using
    End Sub

    <Fact>
    Public Sub CombinationBitsArePacked()
        Using d As New FormDriver()
            d.ChooseCombination("SolleTix2.6", "       HiFei KKIIIpro JETI-EX /pw")
            d.Form.mAhPreWarnButton.PerformClick()
            Assert.Equal(32, d.Field(2) And 32)
            Dim baudcode = d.Field(46)
            d.Choose(d.Form.JETIEXconf, "2")
            ' JETIEXconf 2 adds 16 to field 46, which still holds it after the S.BUS2 combination
            ' below.
            Assert.Equal(baudcode + 16, d.Field(46))
            d.Choose(d.Form.JLog2select, "    MEZON JETI-EX /pw")
            Assert.Equal(1, d.Field(26))
            ' Mopto adds 32 to MEZON's 1 in field 26.
            d.Form.Mopto.Checked = True
            Assert.Equal(1 + 32, d.Field(26))
            d.Choose(d.Form.JLog2select, "JIVE Futaba(S.BUS2)")
            d.Form.SBUSregister.PerformClick()
            Assert.Equal(6, d.Field(26))
            Assert.Equal(baudcode + 16, d.Field(46))
        End Using
    End Sub

End Class
