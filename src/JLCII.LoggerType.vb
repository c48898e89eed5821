' Wires the form's logger-model and hardware-option controls to shared state and help text.
' Choosing a model in JTsel sets the model code JT, clears dependent selections and hides
' extended-temperature and display-button controls. Buttons and checkboxes toggle flags such as
' l4u and then call showline, and Mopto calls ProcessHardwareConfig first. The wiring-picture
' handler enlarges the form and loads an image chosen by JT. Hover and mouse-up handlers write
' German or English help into helpbox according to language.
Imports System.IO.Ports
Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    Friend WithEvents SolleTix2select As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Help text is written only when language is exactly "DE" or "EN"; any other value leaves
    ''' helpbox showing whatever it held before. MouseUp repeats the hover text, so the help is
    ''' shown again after a click.
    ''' </summary>
    Private Sub Kbutton_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Kbutton.MouseHover
        If language = "DE" Then helpbox.Text = "Nutzungsanzeige: ""KOSMIK Port"""
        If language = "EN" Then helpbox.Text = "Use display: ""KOSMIK Port"""
    End Sub

    Private Sub Kbutton_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles Kbutton.MouseUp
        If language = "DE" Then helpbox.Text = "Nutzungsanzeige: ""KOSMIK Port"""
        If language = "EN" Then helpbox.Text = "Use display: ""KOSMIK Port"""
    End Sub

    Private Sub PitotLabel3_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pitotlabel3.MouseHover
        ' Chr(10) is a line feed, which breaks the help into a heading line and two indented item
        ' lines.
        If language = "DE" Then helpbox.Text = "Zwei Elemente, um den Geschwindigkeitsmessbereich zu konfigurieren:" + Chr(10) + "  Lötbrücke am SM#2560" + Chr(10) + "  Spannungsmessbereich des A/D-Wandlers in SolleTix"
        If language = "EN" Then helpbox.Text = "Two elements to configure the speed measuring range:" + Chr(10) + "  Solder bridge on SM#2560" + Chr(10) + "  Voltage range of the ADC in SolleTix"

    End Sub

    Private Sub PitotLabel3_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pitotlabel3.MouseUp
        If language = "DE" Then helpbox.Text = "Zwei Elemente, um den Geschwindigkeitsmessbereich zu konfigurieren:" + Chr(10) + "  Lötbrücke am SM#2560" + Chr(10) + "  Spannungsmessbereich des A/D-Wandlers in SolleTix"
        If language = "EN" Then helpbox.Text = "Two elements to configure the speed measuring range:" + Chr(10) + "  Solder bridge on SM#2560" + Chr(10) + "  Voltage range of the ADC in SolleTix"
    End Sub

    ''' <summary>
    ''' Maps the combo text to JT: "-select-" gives 0, "SolleTix2" gives 2, "SolleTix2.5" gives 5
    ''' and "SolleTix2.6" gives 6. Any other text leaves JT unchanged. For example, picking
    ''' "SolleTix2.5" sets JT to 5 before the resets below run.
    ''' </summary>
    Private Sub JTsel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JTsel.SelectedIndexChanged
        If JTsel.Text = "-select-" Then JT = 0
        If JTsel.Text = "SolleTix2" Then JT = 2
        If JTsel.Text = "SolleTix2.5" Then JT = 5
        If JTsel.Text = "SolleTix2.6" Then JT = 6
        ' The logger selection is reset on every model change, so a choice made for the previous
        ' model does not carry over.
        JLog2select.Text = "none selected"
        ' The platinum flag decides which sensor combo is active. The CVS16 and HV²BEC options are
        ' reset to "none" in that combo, so the user must choose them again for the new model.
        If Not platinum Then
            If (ExtTempSensors2.Text = "CVS16" Or ExtTempSensors2.Text = "HV²BEC" Or ExtTempSensors2.Text = "CVS+HV²BEC") Then
                ExtTempSensors2.Text = "none"
            End If
        End If
        If platinum Then
            If (ExtTempSensors22.Text = "CVS16" Or ExtTempSensors22.Text = "HV²BEC" Or ExtTempSensors22.Text = "CVS+HV²BEC") Then
                ExtTempSensors22.Text = "none"
            End If

        End If
        ' These controls are hidden on every model change, whatever the new JT is. ExtTemp2 and
        ' ET2gt are also disabled, not just hidden.
        Label36.Visible = False
        Label37.Visible = False
        ExtTemp2.Visible = False
        ET2gt.Visible = False
        ExtTemp2.Enabled = False
        ET2gt.Enabled = False
        ClearAlarms.Visible = False

        iFULLbutton.Visible = False
        FULLbutton.Visible = False
        LObutton.Visible = False
        GWbutton.Visible = False
        Label113.Visible = False

    End Sub

    Private Sub tempsensorsused_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tempsensorsused.Click

        ' The CVS form opens only for JT 2 or 5, and only when ExtTempSensors2 holds a CVS option.
        ' JT 6 and the ExtTempSensors22 combo are not checked here.
        If JT = 2 Or JT = 5 Then
            If ExtTempSensors2.Text = "CVS16" Or ExtTempSensors2.Text = "CVS+HV²BEC" Then
                CreateMyFormCVS()
            End If
        End If

    End Sub

    Private Sub Mopto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mopto.CheckedChanged
        ' The hardware configuration is processed first, and showline runs after it.
        ProcessHardwareConfig()
        showline()
    End Sub

    Private Sub Mopto_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mopto.MouseHover
        If language = "DE" Then helpbox.Text = "JETI MEZON BEC oder opto"
        If language = "EN" Then helpbox.Text = "JETI MEZON BEC or opto"
    End Sub

    Private Sub Mopto_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mopto.MouseUp
        If language = "DE" Then helpbox.Text = "JETI MEZON BEC oder opto"
        If language = "EN" Then helpbox.Text = "JETI MEZON BEC or opto"
    End Sub

    Private Sub PictureBoxSolleTix2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxJLog2.Click
        ' The current size is stored in MeW and MeH before the form grows to the full primary
        ' screen width. Its height is the screen height less 30 pixels, and it is moved to the
        ' top-left corner.
        MeW = Me.Width
        MeH = Me.Height
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0

        WebBrowser3.Size = New System.Drawing.Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
        WebBrowser3.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        ' When JT is 0, Label104 keeps its previous text and no new URL is assigned, so the
        ' browser shows whatever it last loaded.
        If JT = 6 Then
            Label104.Text = "SolleTix2.6"
        End If
        If JT = 5 Then
            Label104.Text = "SolleTix2.5"
        End If
        If JT = 2 Then
            Label104.Text = "SolleTix2"
        End If
        Label104.Visible = True
        ' JT 5 and JT 6 share the same wiring image.
        If (JT = 5 Or JT = 6) Then
            WebBrowser3.Url = New Uri("http://datalogger.example/wp-content/uploads/v25/wiring/v25-JR.jpg", UriKind.Absolute)
        End If
        If (JT = 2) Then
            WebBrowser3.Url = New Uri("http://datalogger.example/wp-content/uploads/autodownload/wiring/v2overview.png", UriKind.Absolute)
        End If
        ' The browser is brought to the front first and the labels after it, so the labels end up
        ' drawn on top of the full-screen browser.
        WebBrowser3.BringToFront()
        Label104.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()
    End Sub

    Private Sub LCV4ubec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LCV4ubec.Click
        ' Toggles l4u and shows its state by colour: LawnGreen means on and LightGray means off.
        ' showline runs on every toggle.
        If l4u Then
            l4u = False
            LCV4ubec.BackColor = Color.LightGray
        Else
            l4u = True

            LCV4ubec.BackColor = Color.LawnGreen
        End If
        showline()

        If l4u Then
            ' The firmware warning appears only when the option is switched on. Chr(13)+Chr(10)
            ' places the German and English text on separate lines.
            MsgBox("Nur mit speziellen Firmwareversionen!" + Chr(13) + Chr(10) + "With special firmware versions only!")
        End If

    End Sub

    Private Sub LCV4ubec_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles LCV4ubec.MouseHover
        If language = "DE" Then helpbox.Text = "LCV (Lowest Cell Voltage) statt Ubec im Voltage Display des zweiten Current Sensor, wenn CVS16 ein Cell Pack erkannt hat."
        If language = "EN" Then helpbox.Text = "LCV (Lowest Cell Voltage) in place of Ubec in the voltage display of the 2nd current sensor - if a cell pack have been recognized by CVS16."
    End Sub

    Private Sub LCV4ubec_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles LCV4ubec.MouseUp
        If language = "DE" Then helpbox.Text = "LCV (Lowest Cell Voltage) statt Ubec im Voltage Display des zweiten Current Sensor, wenn CVS16 ein Cell Pack erkannt hat."
        If language = "EN" Then helpbox.Text = "LCV (Lowest Cell Voltage) in place of Ubec in the voltage display of the 2nd current sensor - if a cell pack have been recognized by CVS16."
    End Sub

    ''' <summary>
    ''' Clicking or hovering either the selector or its label shows the same help through
    ''' HBWidleHELP.
    ''' </summary>
    Private Sub HBWidleVal_Select_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HBWidleVal_Select.Click
        HBWidleHELP()
    End Sub

    Private Sub HBWidleVal_Select_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles HBWidleVal_Select.MouseHover
        HBWidleHELP()
    End Sub

    Private Sub HBWidleValLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HBWidleValLabel.Click
        HBWidleHELP()
    End Sub

    Private Sub HBWidleValLabel_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles HBWidleValLabel.MouseHover
        HBWidleHELP()
    End Sub

    ''' <summary>
    ''' Sets helpbox to the C200 idle-value explanation in the current language, and does nothing
    ''' for languages other than DE and EN.
    ''' </summary>
    Private Sub HBWidleHELP()
        If language = "DE" Then helpbox.Text = "Beim Powerup muss SolleTix die Ruhespannung der Meßbrücke im C200 feststellen. Diese ist etwas exemplarabhängig von der Kombination C200/SolleTix. Außerdem spielt es eine Rolle, in welcher Orientierung zum Erdmagnetfeld sich der C200 dabei befindet. Der Vorgang ist zeitaufwändig, weil der Ausgang einer mathematischen Prozedur so nah als möglich an Null zu bringen ist." + Chr(13) + Chr(10) + "Mit ""C200 IdleVal Offset"" kann man den Startwert der Nullpunktermittlung verschieben und dadurch den Zeitbedarf minimieren."
        If language = "EN" Then helpbox.Text = "At powerup SolleTix determines the idle voltage of the measuring bridge in C200. This is something copy depending on the combination C200/SolleTix. It also plays a role in which orientation to Earth's magnetic field the C200 is during that. The process is time-consuming because the output of a mathematical procedure is to get as close as possible to zero." + Chr(13) + Chr(10) + "By ""C200 IdleVal Offset"" you can move the start value of zero point determination and thereby minimize the time required."
    End Sub

    Private Sub Mopto_Mouseup(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    ''' <summary>
    ''' Each change of the offset value calls showline again.
    ''' </summary>
    Private Sub HBWidleVal_Select_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HBWidleVal_Select.ValueChanged
        showline()
    End Sub
End Class
