' Shows or hides the form's clear-alarms button and its telemetry panels. Handle_ClearAlarms shows
' the button, enabled and red, only while a limit flag or sensor reading calls for it. It then
' makes at most one telemetry panel visible, chosen by the CT code. It reads only values set
' elsewhere and writes only control properties, so it can be called again whenever those values
' change.
Imports System.Drawing.Text
Imports System.Runtime.InteropServices


Partial Public Class JLCII
    Inherits System.Windows.Forms.Form


#Region "Common Handles"


    ' ------------------------------------------------------------------
    '   centralized alarm clearing buttons 
    Private Sub Handle_ClearAlarms()

        ' The button appears when any limit flag is positive or the sensor reading for the
        ' selected sensor type is nonzero. It also appears when CVS is enabled and either Voltage0
        ' is 2 with Voltage00 above 25, or Voltage0 is above 2. For example, Voltage0 2 with
        ' Voltage00 30 shows it, but 2 with 20 does not.
        If capalim > 0 Or voltagelimit0 > 0 Or TPAlimit > 0 Or ubecdipflag > 0 _
        Or (ExtTempSensors.Text = "analog" And extt3 <> 0) _
          Or (CVSena = True And ((Voltage0.Value = 2 And Voltage00.Value > 25) Or Voltage0.Value > 2)) _
          Or ((ExtTempSensors.Text = "digital" Or ExtTempSensors_reduced.Text <> "none") And (extt3 <> 0 Or extt4 <> 0 Or extt5 <> 0)) _
          Or (HVBECena = True And extt2 <> 0) Then

            ClearAlarms.Enabled = True
            ClearAlarms.Visible = True
            ClearAlarms.BackColor = Color.Red
        Else
            ClearAlarms.Enabled = False
            ClearAlarms.Visible = False
            ClearAlarms.BackColor = Color.LightGray

        End If

        ' Every panel is hidden first, so at most one stays visible; a CT value matching no case
        ' leaves all hidden.
        Telemetry_Jbase.Visible = False
        Telemetry.Visible = False
        Telemetry_CC.Visible = False
        Telemetry_reduced.Visible = False
        Telemetry_reduced_CC.Visible = False
        telemetry_JTX.Visible = False
        telemetry_JTX_CC.Visible = False
        telemetry_JR.Visible = False
        telemetry_JR_CC.Visible = False
        telemetry_FR.Visible = False
        telemetry_FR_CC.Visible = False
        telemetryHoTT.Visible = False
        Telemetry_reduced2.Visible = False
        Telemetry_reduced3.Visible = False

        ' Codes sharing a last digit share a panel, for example 43 and 243 both pick
        ' telemetry_JTX. Codes 121, 122, 123, 126 and 128 pick the _CC panels instead.
        Select Case CT
            Case 50, 110, 190, 200, 210, 220, 230, 240
                Telemetry_Jbase.Visible = True

            Case 41, 51, 81, 111, 191, 201, 211, 221, 231, 241
                Telemetry.Visible = True

            Case 121
                Telemetry_CC.Visible = True

            Case 42, 52, 82, 112, 192, 202, 212, 222, 232, 242
                Telemetry_reduced.Visible = True

            Case 122
                Telemetry_reduced_CC.Visible = True

            Case 43, 53, 83, 113, 193, 203, 213, 223, 233, 243
                telemetry_JTX.Visible = True

            Case 123
                telemetry_JTX_CC.Visible = True

            Case 46, 56, 86, 116, 196, 206, 216, 226, 236, 246
                telemetry_JR.Visible = True

            Case 48, 58, 88, 118, 198, 208, 218, 228, 238, 248
                telemetry_FR.Visible = True

            Case 126
                telemetry_JR_CC.Visible = True

            Case 128
                telemetry_FR_CC.Visible = True

            Case 44, 54, 84, 114, 124, 194, 204, 214, 224, 234, 244
                telemetryHoTT.Visible = True

            Case 125
                Telemetry_reduced2.Visible = True

            Case 45, 55, 85, 115, 195, 205, 215, 225, 235, 245
                Telemetry_reduced3.Visible = True

        End Select

    End Sub

#End Region


End Class
