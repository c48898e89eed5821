''' <summary>
''' Checks that the form starts with its main controls shown and one message, and that choosing a
''' combination fills its description, telemetry and limits.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub FormStartsAndShowsTheChosenCombination()
        Using d As New FormDriver()
            Assert.Equal(1, d.Messages)
            Assert.True(d.Form.JTsel.Visible And d.Form.JLog2select.Visible And d.Form.Generate.Visible And d.Form.ReadFile.Visible And d.Form.helpbox.Visible)
            d.ChooseCombination("SolleTix2.6", "JIVE JETI-EX /pw")
            Assert.Equal("Kontronik JIVE with JETI EX telemetry", d.Form.Sdescriptor.Text)
            Assert.True(d.Form.Telemetry.Visible)
            Assert.Equal("JETI EX", d.Form.Telemetry.Text)
            Assert.True(d.Form.CapaLimit.Visible And d.Form.VolLimit0.Visible And d.Form.tempPAlimit.Visible)
            ' Field 47 of the line must read 111 once this combination is chosen.
            Assert.Equal(111, d.Field(47))
        End Using
    End Sub

End Class
