' Shows one shared help text for six telemetry option controls on this form. Each control has a
' MouseHover and a MouseUp handler, and each writes into helpbox a text chosen from two fields
' that the handlers only read: language and CT. language picks German or English wording. CT picks
' either a short add-on note (for 115, 125, 45 or 55) or a longer COM port description with HoTT,
' SmartBox and Futaba notes. The handlers keep no state of their own, and whatever they write
' stays in helpbox until other code changes it.
Partial Public Class JLCII
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs when the pointer rests over Telemetry_Jbase for the system hover time. Windows Forms
    ''' raises MouseHover once per entry, so the text is written again only after the pointer leaves
    ''' and comes back. The result depends only on language and CT, never on sender or e, so any
    ''' control wired here would get the same text.
    ''' </summary>
    Private Sub Telemetry_Jbase_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Telemetry_Jbase.MouseHover
        ' The German and English blocks are two separate If statements rather than If/ElseIf.
        ' language can equal at most one of "DE" and "EN", so at most one assignment runs. For any
        ' other value, neither block runs and helpbox keeps whatever text it already had.
        If language = "DE" Then
            ' Or on Boolean operands does not short-circuit, so all four comparisons are
            ' evaluated. This is harmless here because none has side effects. Example: CT = 45
            ' fails the first two tests, matches the third and selects the add-on note; CT = 46
            ' matches none and falls through to the COM port text.
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                ' The add-on note is a single line and replaces the whole content of helpbox
                ' rather than appending to it, so no earlier help text survives.
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                ' The long text is built from string literals joined with vbCr, a carriage return
                ' alone. Each doubled quote inside a literal yields one quote character, so GAM,
                ' ESC and Box appear in quotes in the box.
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr &
                    "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr &
                    "  SmartBox: Nur im Text-Mode" & vbCr &
                    "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr &
                    "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr &
                    "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If
        ' The English block mirrors the German one line for line, with the same four CT values. If
        ' the CT list or a text changes, both languages in all twelve handlers must be changed the
        ' same way, or the controls and events will start to disagree.
        If language = "EN" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                ' English counterpart of the single-line add-on note. It likewise overwrites
                ' helpbox completely.
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                ' English counterpart of the multi-line COM port text, split into the same lines
                ' in the same order as the German one, using vbCr between lines.
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr &
                    "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr &
                    "  SmartBox: Text mode only" & vbCr &
                    "  Futaba    Telemetry connected to S.BUS2 port" & vbCr &
                    "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr &
                    "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs when any mouse button is released over Telemetry_Jbase; e is never inspected, so left,
    ''' right and middle clicks behave alike. MouseUp supplies MouseEventArgs, but the parameter is
    ''' declared as EventArgs, which Visual Basic accepts through relaxed delegate conversion.
    ''' Writing the hover text again here brings the help back after a click if other code changed
    ''' helpbox in the meantime.
    ''' </summary>
    Private Sub Telemetry_Jbase_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles Telemetry_Jbase.MouseUp
        ' Same German branch as in the hover handler. Because the text is identical, a hover
        ' followed by a click leaves helpbox unchanged in content.
        If language = "DE" Then
            ' Same four CT values as every other handler. A CT outside this set, for example 0
            ' before anything assigns it, yields the COM port text.
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr &
                    "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr &
                    "  SmartBox: Nur im Text-Mode" & vbCr &
                    "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr &
                    "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr &
                    "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If
        ' English branch reached only when language is exactly "EN". The = comparison on strings
        ' follows the project's Option Compare setting, which decides whether "en" would also
        ' match.
        If language = "EN" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr &
                    "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr &
                    "  SmartBox: Text mode only" & vbCr &
                    "  Futaba    Telemetry connected to S.BUS2 port" & vbCr &
                    "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr &
                    "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hover handler for Telemetry_reduced. Its body is a copy of the Telemetry_Jbase handlers, so
    ''' the reduced variant of the control gets no text of its own. What is shown still depends only
    ''' on language and CT.
    ''' </summary>
    Private Sub Telemetry_reduced_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Telemetry_reduced.MouseHover
        If language = "DE" Then
            ' Example: with language "DE" and CT = 125, the second comparison matches and the
            ' German add-on note is shown. With CT = 120, none match and the German COM port text
            ' is shown instead.
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                ' The COM port text has six lines. The first is the port summary, followed by two
                ' indented lines for HoTT and SmartBox and three for Futaba, including a
                ' continuation line with no label.
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr &
                    "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr &
                    "  SmartBox: Nur im Text-Mode" & vbCr &
                    "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr &
                    "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr &
                    "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If
        ' Reached independently of the German block above. If language were changed between the
        ' two tests by other code running on the same thread, which cannot happen inside this
        ' handler, both branches could not run anyway, since the value is read only here.
        If language = "EN" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr &
                    "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr &
                    "  SmartBox: Text mode only" & vbCr &
                    "  Futaba    Telemetry connected to S.BUS2 port" & vbCr &
                    "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr &
                    "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If
    End Sub

    ''' <summary>
    ''' MouseUp handler for Telemetry_reduced, with the same body as its hover handler. The text
    ''' shown after a click matches the text shown on hover for the same language and CT.
    ''' </summary>
    Private Sub Telemetry_reduced_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles Telemetry_reduced.MouseUp
        If language = "DE" Then
            ' The CT test is evaluated afresh on every event, so a change to CT takes effect on
            ' the next hover or click without anything being reset here.
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr &
                    "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr &
                    "  SmartBox: Nur im Text-Mode" & vbCr &
                    "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr &
                    "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr &
                    "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If
        ' English branch for the Telemetry_reduced click, identical in text to the Telemetry_Jbase
        ' click.
        If language = "EN" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr &
                    "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr &
                    "  SmartBox: Text mode only" & vbCr &
                    "  Futaba    Telemetry connected to S.BUS2 port" & vbCr &
                    "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr &
                    "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Hover handler for Telemetry_reduced_CC. It too carries the shared body unchanged, so this
    ''' control shows exactly what Telemetry_Jbase and Telemetry_reduced show for the same language
    ''' and CT.
    ''' </summary>
    Private Sub Telemetry_reduced_CC_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Telemetry_reduced_CC.MouseHover
        If language = "DE" Then
            ' The add-on note is chosen for exactly 115, 125, 45 and 55; every other value,
            ' negative or large, leads to the COM port text. No range check applies.
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr &
                    "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr &
                    "  SmartBox: Nur im Text-Mode" & vbCr &
                    "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr &
                    "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr &
                    "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If
        ' English branch. When language is neither value, this handler and every other one in the
        ' class leave helpbox untouched, so the box can keep help text from an unrelated control.
        If language = "EN" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr &
                    "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr &
                    "  SmartBox: Text mode only" & vbCr &
                    "  Futaba    Telemetry connected to S.BUS2 port" & vbCr &
                    "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr &
                    "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If
    End Sub

    ''' <summary>
    ''' MouseUp handler for Telemetry_reduced_CC. Like the other click handlers, it ignores which
    ''' button was released and where the pointer was.
    ''' </summary>
    Private Sub Telemetry_reduced_CC_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles Telemetry_reduced_CC.MouseUp
        If language = "DE" Then
            ' The same four-value test; the click and hover versions choose the same branch for
            ' any CT.
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr &
                    "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr &
                    "  SmartBox: Nur im Text-Mode" & vbCr &
                    "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr &
                    "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr &
                    "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If
        ' English click text for Telemetry_reduced_CC, matching its hover text word for word.
        If language = "EN" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr &
                    "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr &
                    "  SmartBox: Text mode only" & vbCr &
                    "  Futaba    Telemetry connected to S.BUS2 port" & vbCr &
                    "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr &
                    "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Hover handler for Telemetry_reduced2, again with the shared body. Because all six controls
    ''' share one text, describing one control differently means replacing that control's two
    ''' handlers, not editing a common routine.
    ''' </summary>
    Private Sub Telemetry_reduced2_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Telemetry_reduced2.MouseHover
        If language = "DE" Then
            ' The value of CT alone decides between the two texts. The language test above only
            ' picks which wording of that choice is shown.
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr &
                    "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr &
                    "  SmartBox: Nur im Text-Mode" & vbCr &
                    "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr &
                    "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr &
                    "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If
        ' English block for Telemetry_reduced2. Evaluated even after the German block has run, but
        ' it cannot assign because language cannot also be "EN".
        If language = "EN" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr &
                    "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr &
                    "  SmartBox: Text mode only" & vbCr &
                    "  Futaba    Telemetry connected to S.BUS2 port" & vbCr &
                    "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr &
                    "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If
    End Sub

    ''' <summary>
    ''' MouseUp handler for Telemetry_reduced2, which restores the same help after a click as the
    ''' hover handler shows.
    ''' </summary>
    Private Sub Telemetry_reduced2_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles Telemetry_reduced2.MouseUp
        If language = "DE" Then
            ' Example: with language "EN", the German block is skipped entirely, and CT = 55
            ' selects the English add-on note in the block below.
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr &
                    "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr &
                    "  SmartBox: Nur im Text-Mode" & vbCr &
                    "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr &
                    "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr &
                    "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If
        ' English click branch for Telemetry_reduced2. The text is identical to the other English
        ' branches in this class.
        If language = "EN" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr &
                    "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr &
                    "  SmartBox: Text mode only" & vbCr &
                    "  Futaba    Telemetry connected to S.BUS2 port" & vbCr &
                    "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr &
                    "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hover handler for Telemetry_reduced3, the fifth control with the shared body. Nothing here
    ''' reads the control's own state, so whether it is checked, enabled or visible has no effect on
    ''' the text.
    ''' </summary>
    Private Sub Telemetry_reduced3_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Telemetry_reduced3.MouseHover
        If language = "DE" Then
            ' Same add-on selection. An edit to this list that is not repeated in all twelve
            ' handlers would make the help depend on which control the pointer is over.
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr &
                    "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr &
                    "  SmartBox: Nur im Text-Mode" & vbCr &
                    "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr &
                    "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr &
                    "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If
        ' English hover text for Telemetry_reduced3.
        If language = "EN" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr &
                    "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr &
                    "  SmartBox: Text mode only" & vbCr &
                    "  Futaba    Telemetry connected to S.BUS2 port" & vbCr &
                    "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr &
                    "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If
    End Sub

    ''' <summary>
    ''' MouseUp handler for Telemetry_reduced3. Assigning the same string that helpbox already holds
    ''' still sets Text again, so the box shows the full text from its start.
    ''' </summary>
    Private Sub Telemetry_reduced3_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles Telemetry_reduced3.MouseUp
        If language = "DE" Then
            ' CT is only compared, never changed, so repeated hovers and clicks are idempotent for
            ' a given CT and language.
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr &
                    "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr &
                    "  SmartBox: Nur im Text-Mode" & vbCr &
                    "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr &
                    "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr &
                    "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If
        ' English click branch for Telemetry_reduced3.
        If language = "EN" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr &
                    "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr &
                    "  SmartBox: Text mode only" & vbCr &
                    "  Futaba    Telemetry connected to S.BUS2 port" & vbCr &
                    "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr &
                    "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If
    End Sub
    ''' <summary>
    ''' The Handles clause names telemetryHoTT with a lower-case t while the method name starts with
    ''' an upper-case T. Visual Basic identifiers are case-insensitive, so the event still binds.
    ''' Despite the name, this control gets the same shared text as the others, not a HoTT-only
    ''' text.
    ''' </summary>
    Private Sub TelemetryHoTT_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles telemetryHoTT.MouseHover
        If language = "DE" Then
            ' For the four listed CT values, even this control shows the add-on note rather than
            ' the HoTT line contained in the longer text.
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr &
                    "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr &
                    "  SmartBox: Nur im Text-Mode" & vbCr &
                    "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr &
                    "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr &
                    "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If
        ' English hover text for telemetryHoTT. Its HoTT line appears only in the COM port branch.
        If language = "EN" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr &
                    "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr &
                    "  SmartBox: Text mode only" & vbCr &
                    "  Futaba    Telemetry connected to S.BUS2 port" & vbCr &
                    "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr &
                    "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If
    End Sub

    ''' <summary>
    ''' MouseUp handler for telemetryHoTT, the last of the twelve. Its body matches every other
    ''' handler, so clicking this control shows the same help as hovering over any of the six.
    ''' </summary>
    Private Sub TelemetryHoTT_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles telemetryHoTT.MouseUp
        If language = "DE" Then
            ' Same four-value CT test as elsewhere. Keep it in step with the other eleven copies.
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(Option): Livestream oder Unidisplay oder JETIv1/JETIbox zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = "COM Port: Genutzt für 1-Wire-Telemetrien Multiplex, JETI, HoTT, Futaba, JR, FrSky oder OpenFormat Livestream oder zum Anschluß einer ""Box"", JETIbox(3 Typen), HoTT SmartBox, Unidisplay" & vbCr &
                    "  HoTT:     JLog als HoTT Sensor ""GAM"" oder ""ESC"", je nach JLog-Firmware" & vbCr &
                    "  SmartBox: Nur im Text-Mode" & vbCr &
                    "  Futaba    Telemetrie wird an den S.BUS2 Port angeschlossen" & vbCr &
                    "  Futaba:   JLog stellt sich als 8 Sensoren dar, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr &
                    "            JLog wird daher 8x registriert am Sender/T-Box, in einer Registrierungssitzung!"
            End If
        End If
        ' English click branch for telemetryHoTT. If language is neither "DE" nor "EN", this
        ' handler, like the rest, writes nothing.
        If language = "EN" Then
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Then
                helpbox.Text = "Addon(optional): Livestream or Unidisplay or JETIv1/JETIbox in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "COM port: Used for 1-wire telemetries Multiplex, JETI, HoTT, Futaba, JR, FrSky or OpenFormat live stream or to connect a ""box"", JETIbox(3 types), HoTT SmartBox, Unidisplay" & vbCr &
                    "  HoTT:     JLog as HoTT sensor ""GAM"" or ""ESC"" depending on JLog firmware" & vbCr &
                    "  SmartBox: Text mode only" & vbCr &
                    "  Futaba    Telemetry connected to S.BUS2 port" & vbCr &
                    "  Futaba    JLog presents itself as 8 sensors, 1xCURRENT_F1678/1xRPM_SBS-01RM/4xTEMP125-F1713/1xCURRENT_F1678,/1xTEMP125-F1713" & vbCr &
                    "            Hence JLog registers itself 8x on the tranmitter/T-Box, in one registration session!"
            End If
        End If
    End Sub

End Class
