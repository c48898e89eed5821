' Shows context help in the helpbox control for six telemetry option controls on this form, in
' German or English. Each control has a MouseHover and a MouseUp handler, twelve in all, and every
' one overwrites helpbox.Text using the same two shared values read at event time. The value of
' language picks the German or English wording. The value of CT picks between a short add-on note
' (CT 115, 125, 45 or 55) and a longer multi-line COM port description. The handlers keep no state
' of their own, so whichever event fired last decides what the box shows.
Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the COM port help when a mouse button is released over telemetry_JTX. The signature
    ''' takes plain EventArgs, which VB's relaxed delegate conversion accepts for MouseUp, so the
    ''' button and position are not read here and every button gives the same text. It only writes
    ''' helpbox.Text and changes nothing else on the form.
    ''' </summary>
    Private Sub telemetry_JTX_Mouseup(sender As Object, e As System.EventArgs) Handles telemetry_JTX.MouseUp
        ' German branch. This is a plain string equality, so under the default Option Compare
        ' Binary a value such as "de" or "DE " matches neither this test nor the EN test below. In
        ' that case the box keeps whatever text it held before.
        If language = "DE" Then
            ' Or does not short-circuit in VB, so all four comparisons are evaluated, but the
            ' result equals OrElse. Example: CT = 45 takes the short add-on text, while CT = 46 or
            ' CT = 0 falls to Else and gets the long text.
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                ' Short single-line text that presents the COM port output as an optional add-on
                ' beside the SPEKTRUM data stream, not as a requirement for that telemetry to
                ' work.
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                ' Six lines joined with vbCr, a lone carriage return with no line feed, and no
                ' separator after the last line. Doubled quotes inside the literal yield real
                ' quote marks around Box, GAM and ESC, and the leading spaces indent the sub-lines
                ' under the first line.
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr & _
                               "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr & _
                               "  SmartBox: Nur im Text-Mode" & vbCr & _
                               "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr & _
                               "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & _
                               "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If

        ' A separate If rather than ElseIf, so this test runs even after the German branch has
        ' written the box. Since language cannot equal both values, at most one assignment happens
        ' per call, and swapping the two blocks would change nothing.
        If language = "EN" Then
            ' Same four CT values as the German test. Both language branches must list the same
            ' set, or one language would show the short note where the other shows the long text.
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                ' English counterpart of the short German note, so the advice given does not
                ' depend on the language setting.
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                ' English version of the six-line COM port text, built with the same vbCr
                ' separators so both languages break at the same points.
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr & _
                              "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr & _
                              "  SmartBox: Text mode only" & vbCr & _
                              "  Futaba    Telemetry connected to S.BUS2 port" & vbCr & _
                              "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & _
                              "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills the box when the pointer rests on telemetry_JTX. Windows Forms raises MouseHover once
    ''' per entry, after the system hover delay, and not again until the pointer leaves and returns.
    ''' The MouseUp handler above covers a click made before that delay has passed, and both give
    ''' identical text through copied literals.
    ''' </summary>
    Private Sub telemetry_JTX_Mousehover(sender As Object, e As System.EventArgs) Handles telemetry_JTX.MouseHover
        If language = "DE" Then
            ' Worked case: with CT = 125 and language = "EN", the German test above is already
            ' false, so nothing in this block runs. The English block below then sets the short
            ' note.
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                ' Identical to the German long text in the MouseUp handler. A wording change has
                ' to be made in every copy across the twelve handlers, or hover and click would
                ' show different help.
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr & _
                               "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr & _
                               "  SmartBox: Nur im Text-Mode" & vbCr & _
                               "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr & _
                               "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & _
                               "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If

        ' Evaluated for any language value. For "DE" this test is false, and the German text
        ' written above stays in the box.
        If language = "EN" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr & _
                              "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr & _
                              "  SmartBox: Text mode only" & vbCr & _
                              "  Futaba    Telemetry connected to S.BUS2 port" & vbCr & _
                              "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & _
                              "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Hover help for telemetry_JTX_CC, the second control of the JTX pair. It shares its text with
    ''' telemetry_JTX, so hovering over either member shows the same help.
    ''' </summary>
    Private Sub telemetry_JTX_CC_Mousehover(sender As Object, e As System.EventArgs) Handles telemetry_JTX_CC.MouseHover
        If language = "DE" Then
            ' CT is read at event time, not cached. If CT changes while the form is open, the next
            ' hover picks the matching text with no refresh call.
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr & _
                               "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr & _
                               "  SmartBox: Nur im Text-Mode" & vbCr & _
                               "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr & _
                               "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & _
                               "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If

        ' If language is Nothing, VB treats it as an empty string in = comparisons, so both this
        ' test and the DE test are false. The handler then leaves the box untouched.
        If language = "EN" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr & _
                               "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr & _
                               "  SmartBox: Text mode only" & vbCr & _
                               "  Futaba    Telemetry connected to S.BUS2 port" & vbCr & _
                               "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & _
                               "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Click help for telemetry_JTX_CC. It overwrites rather than appends, so repeated clicks leave
    ''' the box unchanged. A click after hovering a different control replaces that control's text.
    ''' </summary>
    Private Sub telemetry_JTX_CC_Mouseup(sender As Object, e As System.EventArgs) Handles telemetry_JTX_CC.MouseUp
        If language = "DE" Then
            ' CT = 55 matches the last alternative, so the short note is shown. Values that merely
            ' lie between the listed numbers, such as 50 or 120, take the long text.
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr & _
                               "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr & _
                               "  SmartBox: Nur im Text-Mode" & vbCr & _
                               "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr & _
                               "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & _
                               "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If

        ' Both blocks test language afresh on each call, so a language switch takes effect at the
        ' next hover or click over any of the six controls.
        If language = "EN" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                ' The Futaba lines describe eight sensor registrations as fixed help text. Nothing
                ' in this handler checks how many sensors are actually registered.
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr & _
                               "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr & _
                               "  SmartBox: Text mode only" & vbCr & _
                               "  Futaba    Telemetry connected to S.BUS2 port" & vbCr & _
                               "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & _
                               "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Hover help for telemetry_JR. Although the name differs from the JTX pair, it sets exactly
    ''' the same texts, so the help does not change when the pointer moves from a JTX control to a
    ''' JR control.
    ''' </summary>
    Private Sub telemetry_JR_Mousehover(sender As Object, e As System.EventArgs) Handles telemetry_JR.MouseHover
        If language = "DE" Then
            ' Exact value equality only, with no range check. 115 and 125 select the short text,
            ' but 116 through 124 do not.
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr & _
                               "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr & _
                               "  SmartBox: Nur im Text-Mode" & vbCr & _
                               "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr & _
                               "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & _
                               "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If

        ' Windows Forms raises mouse events on the UI thread that owns the form, so helpbox.Text
        ' is set here directly without Invoke.
        If language = "EN" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr & _
                               "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr & _
                               "  SmartBox: Text mode only" & vbCr & _
                               "  Futaba    Telemetry connected to S.BUS2 port" & vbCr & _
                               "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & _
                               "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Click help for telemetry_JR. Same decision table as every other handler: DE or EN picks the
    ''' wording, CT in 115, 125, 45 or 55 picks the short note, and any other CT gets the long COM
    ''' port text.
    ''' </summary>
    Private Sub telemetry_JR_Mouseup(sender As Object, e As System.EventArgs) Handles telemetry_JR.MouseUp
        If language = "DE" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr & _
                               "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr & _
                               "  SmartBox: Nur im Text-Mode" & vbCr & _
                               "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr & _
                               "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & _
                               "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If

        If language = "EN" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr & _
                               "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr & _
                               "  SmartBox: Text mode only" & vbCr & _
                               "  Futaba    Telemetry connected to S.BUS2 port" & vbCr & _
                               "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & _
                               "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Hover help for telemetry_JR_CC. Together with telemetry_JR it forms the JR pair, and both
    ''' members show identical text.
    ''' </summary>
    Private Sub telemetry_JR_CC_Mousehover(sender As Object, e As System.EventArgs) Handles telemetry_JR_CC.MouseHover
        If language = "DE" Then
            ' With language = "DE" and CT = 115, the first alternative already matches and the box
            ' shows the German short note. The English block below then finds language not equal
            ' to "EN" and does nothing.
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr & _
                               "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr & _
                               "  SmartBox: Nur im Text-Mode" & vbCr & _
                               "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr & _
                               "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & _
                               "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If

        If language = "EN" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr & _
                               "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr & _
                               "  SmartBox: Text mode only" & vbCr & _
                               "  Futaba    Telemetry connected to S.BUS2 port" & vbCr & _
                               "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & _
                               "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Click help for telemetry_JR_CC. No handler here ever clears the box, so its text changes
    ''' only when another of these handlers, or other code, writes helpbox.Text.
    ''' </summary>
    Private Sub telemetry_JR_CC_Mouseup(sender As Object, e As System.EventArgs) Handles telemetry_JR_CC.MouseUp
        If language = "DE" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr & _
                               "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr & _
                               "  SmartBox: Nur im Text-Mode" & vbCr & _
                               "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr & _
                               "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & _
                               "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If

        If language = "EN" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr & _
                               "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr & _
                               "  SmartBox: Text mode only" & vbCr & _
                               "  Futaba    Telemetry connected to S.BUS2 port" & vbCr & _
                               "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & _
                               "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Hover help for telemetry_FR. The FR pair uses the same COM port text as the JTX and JR
    ''' pairs, and nothing in these handlers tells the three pairs apart.
    ''' </summary>
    Private Sub telemetry_FR_Mousehover(sender As Object, e As System.EventArgs) Handles telemetry_FR.MouseHover
        If language = "DE" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr & _
                               "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr & _
                               "  SmartBox: Nur im Text-Mode" & vbCr & _
                               "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr & _
                               "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & _
                               "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If

        If language = "EN" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr & _
                               "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr & _
                               "  SmartBox: Text mode only" & vbCr & _
                               "  Futaba    Telemetry connected to S.BUS2 port" & vbCr & _
                               "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & _
                               "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Click help for telemetry_FR. With language = "EN", CT = 45 gives the English short note and
    ''' CT = 30 gives the English six-line text.
    ''' </summary>
    Private Sub telemetry_FR_Mouseup(sender As Object, e As System.EventArgs) Handles telemetry_FR.MouseUp
        If language = "DE" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr & _
                               "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr & _
                               "  SmartBox: Nur im Text-Mode" & vbCr & _
                               "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr & _
                               "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & _
                               "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If

        If language = "EN" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr & _
                               "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr & _
                               "  SmartBox: Text mode only" & vbCr & _
                               "  Futaba    Telemetry connected to S.BUS2 port" & vbCr & _
                               "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & _
                               "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Hover help for telemetry_FR_CC, the last of the six controls wired to this help. It follows
    ''' the same two-step choice: language first, then CT.
    ''' </summary>
    Private Sub telemetry_FR_CC_Mousehover(sender As Object, e As System.EventArgs) Handles telemetry_FR_CC.MouseHover
        If language = "DE" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr & _
                               "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr & _
                               "  SmartBox: Nur im Text-Mode" & vbCr & _
                               "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr & _
                               "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & _
                               "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If

        If language = "EN" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr & _
                               "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr & _
                               "  SmartBox: Text mode only" & vbCr & _
                               "  Futaba    Telemetry connected to S.BUS2 port" & vbCr & _
                               "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & _
                               "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Click help for telemetry_FR_CC. Like the other eleven handlers, it ignores sender and e, so
    ''' the text depends only on language and CT at the moment of the click.
    ''' </summary>
    Private Sub telemetry_FR_CC_Mouseup(sender As Object, e As System.EventArgs) Handles telemetry_FR_CC.MouseUp
        If language = "DE" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr & _
                               "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr & _
                               "  SmartBox: Nur im Text-Mode" & vbCr & _
                               "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr & _
                               "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & _
                               "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If

        If language = "EN" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                ' The same four CT values are tested in each language block of every handler.
                ' Adding a fifth value means editing all twenty-four tests, or some controls or
                ' events would disagree on which text to show.
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr & _
                               "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr & _
                               "  SmartBox: Text mode only" & vbCr & _
                               "  Futaba    Telemetry connected to S.BUS2 port" & vbCr & _
                               "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr & _
                               "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If

    End Sub
End Class
