''' <summary>
''' Each test writes a line to a temporary file and reads it through the form's Read File button,
''' whose open dialog the driver answers with that path, then checks the selections, limits and line
''' shown. The first 56 fields are settings; a trailing mark picks the logger and combination, and
''' the reset selection stays when the mark is missing or matches nothing.
''' </summary>
Public Class ReadFileTests

    ''' <summary>
    ''' The first line of CONFIG.txt next to the test assembly; Settings is its first 56 fields
    ''' without the mark.
    ''' </summary>
    Private Shared ReadOnly Sample As String = File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CONFIG.txt"))(0)
    Private Shared ReadOnly Settings As String = String.Join(",", Sample.Split(","c).Take(56))

    ''' <summary>Reads the line through Read File and returns the driver for the checks.</summary>
    Private Shared Function Read(text As String) As FormDriver
        Dim path = FormDriver.TempPath()
        File.WriteAllText(path, text & vbCrLf)
        Dim d As New FormDriver() With {.FilePath = path}
        ' FilePath makes the driver type the path into the dialog and press Open; the file is
        ' removed once the click returns.
        d.Form.ReadFile.PerformClick()
        File.Delete(path)
        Return d
    End Function

    <Fact>
    Public Sub MarkedSampleSelectsItsLoggerAndCombination()
        Using d = Read(Sample)
            Assert.Equal("SolleTix2", d.Form.JTsel.Text)
            Assert.Equal("JIVE HoTTv4", d.Form.JLog2select.Text)
            Assert.True(d.Form.Telemetry_reduced.Visible)
            Assert.Equal("HoTTv4", d.Form.Telemetry_reduced.Text)
            Assert.Equal({"(1) CSV", "8"}, {d.Form.LOGmode.Text, d.Form.Poles.Text})
            Assert.Equal({9D, 5D, 7D, 30D, 36D, 40D, 80D, 25D}, {d.Form.R1.Value, d.Form.R01.Value, d.Form.R001.Value, d.Form.CapaLimit.Value, d.Form.VolLimit0.Value, d.Form.VolLimit1.Value, d.Form.tempPAlimit.Value, d.Form.MaxSpeed.Value})
            Assert.True(d.Form.LogStop.Checked And d.Form.ratiobutton.Checked)
            ' The shown line holds only the 56 settings, not the mark.
            Assert.Equal(Settings, d.Form.line.Text)
            ' The start notice and the SD card reminder; trying other entries shows nothing.
            Assert.Equal(2, d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub LineWithoutMarkKeepsTheResetSelection()
        Using d = Read(Settings)
            Assert.Equal("-select-", d.Form.JTsel.Text)
            Assert.Equal("none selected", d.Form.JLog2select.Text)
            Assert.Equal({"(1) CSV", "8"}, {d.Form.LOGmode.Text, d.Form.Poles.Text})
            Assert.Equal({30D, 36D}, {d.Form.CapaLimit.Value, d.Form.VolLimit0.Value})
        End Using
    End Sub

    <Fact>
    Public Sub MarkThatFitsNoEntryKeepsTheResetSelection()
        ' A three-field mark that fits no entry must leave the selection and limits as reset.
        Using d = Read(Settings & ",6,112,62")
            Assert.Equal("-select-", d.Form.JTsel.Text)
            Assert.Equal("none selected", d.Form.JLog2select.Text)
            Assert.Equal(30D, d.Form.CapaLimit.Value)
        End Using
    End Sub

    <Fact>
    Public Sub CancelledOpenDialogChangesNothing()
        Using d As New FormDriver()
            d.Choose(d.Form.LOGmode, "(1) CSV")
            Dim before = d.Form.line.Text
            ' FilePath is Nothing here, so the driver closes the dialog, as a cancel would.
            d.Form.ReadFile.PerformClick()
            Assert.Equal(before, d.Form.line.Text)
            Assert.Equal("(1) CSV", d.Form.LOGmode.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FlagsAndOffsetsComeBackUnchanged()
        ' C200 flag with HoTTv4 (64 + 5) and the HBWidle value 15 (+600) on JT 2; this combination
        ' has no alarm lines, and its pCT is 0.
        Dim fields = Settings.Split(","c)
        fields(26) = "69"
        fields(54) = "615"
        fields(23) = "0"
        fields(47) = "0"
        Dim crafted = String.Join(",", fields)
        Using d = Read(crafted & ",2,81,0")
            Assert.Equal("C200", d.Form.ExtTempSensors.Text)
            Assert.Equal(15D, d.Form.HBWidleVal_Select.Value)
            Assert.Equal("JLog2 4.0.0 C200 current sensor HoTTv4", d.Form.JLog2select.Text)
            ' The line shown must equal the crafted settings, so the flags and offsets survive
            ' reading.
            Assert.Equal(crafted, d.Form.line.Text)
        End Using
    End Sub

End Class
