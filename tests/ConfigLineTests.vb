''' <summary>
''' Drives the form through FormDriver to check the comma-separated config line that the form
''' builds, saves and reads back. Settings chosen through the form's controls must show up as fixed
''' fields of the line. Generate writes the line to FilePath, and ReadFile puts every control back
''' from a saved line. Files that cannot be written or read must only add messages, leaving the form
''' as the last good read left it.
''' </summary>
Public Class ConfigLineTests

    <Fact>
    Public Sub SettingsThroughHandlersGiveTheLine()
        Using d As New FormDriver()
            d.ChooseCombination("SolleTix2.6", "JIVE JETI-EX /pw")
            d.Choose(d.Form.LOGmode, "(1) CSV")
            d.Choose(d.Form.Poles, " KIRA")
            d.Form.CapaLimit.Value = 40
            d.Form.VolLimit0.Value = 33
            d.Form.AlarmLines.Value = 1
            d.Form.MaxSpeed.Value = 20
            d.Form.MinSpeed.Value = 100
            ' Only the first 27 comma fields are compared; for example, CapaLimit 40 and VolLimit0
            ' 33 must land in the 13th and 14th fields.
            Assert.Equal(Split("9600,0,1,2,0,0,0,0,0,0,0,0,40,33,0,0,0,0,0,0,0,0,0,1,0,0,1", ","), d.Form.line.Text.Split(","c).Take(27).ToArray())
            ' MinSpeed 100 and MaxSpeed 20 must come out as fields 48 and 49, after 111 in field
            ' 47.
            Assert.Equal({111, 100, 20}, {d.Field(47), d.Field(48), d.Field(49)})
        End Using
    End Sub

    <Fact>
    Public Sub GenerateWritesTheLineAndReadFileGivesItBack()
        Dim path = FormDriver.TempPath()
        Dim written As String
        Using d As New FormDriver()
            d.ChooseCombination("SolleTix2.6", "JIVE JETI-EX /pw")
            d.Choose(d.Form.LOGmode, "(8) JLV")
            d.Choose(d.Form.Poles, "10")
            d.Form.CapaLimit.Value = 45
            d.Form.tempPAlimit.Value = 90
            d.Form.AlarmLines.Value = 2
            d.Choose(d.Form.Alinetype, "flash")
            d.Form.MaxSpeed.Value = 30
            d.Form.MinSpeed.Value = 120
            d.FilePath = path
            d.Form.Generate.PerformClick()
            written = d.Form.line.Text
            Assert.Equal({written}, File.ReadAllLines(path))
        End Using
        ' Three extra fields follow the saved line, yet after reading, the line shown must still
        ' equal the line that was written.
        File.WriteAllText(path, written & ",6,111,111" & vbCrLf)
        Using d As New FormDriver()
            d.FilePath = path
            d.Form.ReadFile.PerformClick()
            Assert.Equal(written, d.Form.line.Text)
            Assert.Equal("SolleTix2.6", d.Form.JTsel.Text)
            Assert.Equal("JIVE JETI-EX /pw", d.Form.JLog2select.Text)
            ' Telemetry was never set in the first half, so "JETI EX" must come from reading the
            ' line.
            Assert.Equal({"(8) JLV", "10", "flash", "JETI EX"}, {d.Form.LOGmode.Text, d.Form.Poles.Text, d.Form.Alinetype.Text, d.Form.Telemetry.Text})
            Assert.Equal({45D, 90D, 2D, 30D, 120D}, {d.Form.CapaLimit.Value, d.Form.tempPAlimit.Value, d.Form.AlarmLines.Value, d.Form.MaxSpeed.Value, d.Form.MinSpeed.Value})
        End Using
        File.Delete(path)
    End Sub

    <Fact>
    Public Sub FileThatCannotBeWrittenOrReadIsReportedAndChangesNothing()
        Dim path = FormDriver.TempPath()
        ' A copy of the CONFIG.txt found beside the test binaries gives a known line that can be
        ' read.
        File.WriteAllText(path, File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CONFIG.txt")))
        Using d As New FormDriver()
            d.ChooseCombination("SolleTix2.6", "JIVE JETI-EX /pw")
            ' No file can be made below a plain file.
            d.FilePath = IO.Path.Combine(path, "CONFIG.txt")
            Dim messages = d.Messages
            d.Form.Generate.PerformClick()
            ' One failed Generate must add exactly two messages.
            Assert.Equal(messages + 2, d.Messages)
            d.FilePath = path
            d.Form.ReadFile.PerformClick()
            Assert.Equal("SolleTix2", d.Form.JTsel.Text)
            ' A file held by another program can't be read; the line read before is not read again.
            Using lock As New FileStream(path, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
                messages = d.Messages
                d.Form.ReadFile.PerformClick()
            End Using
            ' Reading the locked file adds one message and leaves JTsel at "-select-", not at the
            ' "SolleTix2" read before.
            Assert.Equal(messages + 1, d.Messages)
            Assert.Equal("-select-", d.Form.JTsel.Text)
        End Using
        File.Delete(path)
    End Sub

End Class
