' Sets bilingual help text in helpbox for the hardware, firmware and baud-rate selectors, turns
' the baud-rate correction spinner into the byte brc, and opens full-screen WebBrowser overlays
' for documents and wiring images. Each opening handler first stores the form's width and height
' in MeW and MeH, then stretches the form to the primary screen minus 30 pixels, sizes a browser
' to match and brings it and its overlay labels to the front. Label97_Click is the shared close
' action: it puts MeW and MeH back and hides every overlay browser and label. The wiring image
' chosen depends on the form state JT, CT, pCT, platinum and AC3, which the click handlers only
' read.
Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    Private Sub JLog20select_SelectedIndexChanged(sender As Object, e As EventArgs) Handles JLog20select.SelectedIndexChanged

    End Sub

    Private Sub JLTS()

    End Sub

    Private Sub jbchandler()


    End Sub

    Private Sub BaudrateCorr_ValueChanged(sender As Object, e As EventArgs) Handles BaudrateCorr.ValueChanged
        ' Stores the signed spinner value as sign plus magnitude, with 128 as the negative flag
        ' and the magnitude times 16 above it. For example, -2 gives 2*16+128 = 160 and +2 gives
        ' 32. Magnitudes up to 7 stay below 128, so the flag never collides with them. Zero gives
        ' 0.
        If BaudrateCorr.Value < 0 Then brc = BaudrateCorr.Value * -16 + 128 Else brc = BaudrateCorr.Value * 16
        ' showline runs only after brc has been updated, so it sees the new correction.
        showline()
    End Sub

    Private Sub BaudrateCorr_MouseUp(sender As Object, e As EventArgs) Handles BaudrateCorr.MouseUp
        ' Only "DE" and "EN" produce text. Any other language value leaves helpbox showing
        ' whatever it held before. The two Ifs are independent, but at most one can match.
        If language = "DE" Then helpbox.Text = "Selten: Die Taktfrequenz eines Prozessors im JIVE kann abweichen, wodurch JLog den Datenstrom nur noch teilweise versteht. Hier kann die Baudrate von JLog entsprechend angepasst werden. Mit einem untersuchten JIVE-Exemplar waren -2 erforderlich. Nur wirksam, wenn die Baudrate als ""JIVE"" bzw. 9600 eingestellt ist."
        If language = "EN" Then helpbox.Text = "Rare: The clock speed of a processor in the JIVE may vary, so JLog is only partially able to read the data stream. Here, JLog's baud rate can be adjusted accordingly. With an examined exemplar of a JIVE -2 were required. Effective only when the baud rate is set to ""JIVE"" or 9600 respectively."
    End Sub
    ''' <summary>
    ''' Hover repeats the mouse-up text, so the help appears without clicking. The two handlers must
    ''' be edited together to stay in step.
    ''' </summary>
    Private Sub BaudrateCorr_MouseHover(sender As Object, e As EventArgs) Handles BaudrateCorr.MouseHover
        If language = "DE" Then helpbox.Text = "Selten: Die Taktfrequenz eines Prozessors im JIVE kann abweichen, wodurch JLog den Datenstrom nur noch teilweise versteht. Hier kann die Baudrate von JLog entsprechend angepasst werden. Mit einem untersuchten JIVE-Exemplar waren -2 erforderlich. Nur wirksam, wenn die Baudrate als ""JIVE"" bzw. 9600 eingestellt ist."
        If language = "EN" Then helpbox.Text = "Rare: The clock speed of a processor in the JIVE may vary, so JLog is only partially able to read the data stream. Here, JLog's baud rate can be adjusted accordingly. With an examined exemplar of a JIVE -2 were required. Effective only when the baud rate is set to ""JIVE"" or 9600 respectively."

    End Sub

    ''' <summary>
    ''' Help for the hardware-type selector, set on mouse-up and again on hover below.
    ''' </summary>
    Private Sub Tselect_MouseUp(sender As Object, e As EventArgs) Handles Tselect.MouseUp
        If language = "DE" Then helpbox.Text = "Wählen Sie hier den Hardwaretyp des JLog."
        If language = "EN" Then helpbox.Text = "Select here the hardware type of the JLog."
    End Sub
    Private Sub Tselect_MouseHover(sender As Object, e As EventArgs) Handles Tselect.MouseHover
        If language = "DE" Then helpbox.Text = "Wählen Sie hier den Hardwaretyp des JLog."
        If language = "EN" Then helpbox.Text = "Select here the hardware type of the JLog."

    End Sub

    ''' <summary>
    ''' V1select, V2select, V20select and JLog2select all share this one firmware-version text.
    ''' Changing it means editing all eight handlers.
    ''' </summary>
    Private Sub V1select_MouseUp(sender As Object, e As EventArgs) Handles V1select.MouseUp
        If language = "DE" Then helpbox.Text = "Wählen Sie hier die Firmware-Version."
        If language = "EN" Then helpbox.Text = "Select here the firmware version."
    End Sub
    Private Sub V1select_MouseHover(sender As Object, e As EventArgs) Handles V1select.MouseHover
        If language = "DE" Then helpbox.Text = "Wählen Sie hier die Firmware-Version."
        If language = "EN" Then helpbox.Text = "Select here the firmware version."

    End Sub
    Private Sub V2select_MouseUp(sender As Object, e As EventArgs) Handles V2select.MouseUp
        If language = "DE" Then helpbox.Text = "Wählen Sie hier die Firmware-Version."
        If language = "EN" Then helpbox.Text = "Select here the firmware version."
    End Sub
    Private Sub V2select_MouseHover(sender As Object, e As EventArgs) Handles V2select.MouseHover
        If language = "DE" Then helpbox.Text = "Wählen Sie hier die Firmware-Version."
        If language = "EN" Then helpbox.Text = "Select here the firmware version."

    End Sub
    Private Sub V20select_MouseUp(sender As Object, e As EventArgs) Handles V20select.MouseUp
        If language = "DE" Then helpbox.Text = "Wählen Sie hier die Firmware-Version."
        If language = "EN" Then helpbox.Text = "Select here the firmware version."
    End Sub
    Private Sub V20select_MouseHover(sender As Object, e As EventArgs) Handles V20select.MouseHover
        If language = "DE" Then helpbox.Text = "Wählen Sie hier die Firmware-Version."
        If language = "EN" Then helpbox.Text = "Select here the firmware version."

    End Sub
    Private Sub JLog2select_MouseUp(sender As Object, e As EventArgs) Handles JLog2select.MouseUp
        If language = "DE" Then helpbox.Text = "Wählen Sie hier die Firmware-Version."
        If language = "EN" Then helpbox.Text = "Select here the firmware version."
    End Sub
    Private Sub JLog2select_MouseHover(sender As Object, e As EventArgs) Handles JLog2select.MouseHover
        If language = "DE" Then helpbox.Text = "Wählen Sie hier die Firmware-Version."
        If language = "EN" Then helpbox.Text = "Select here the firmware version."

    End Sub
    ''' <summary>
    ''' Gives JLog20select its own wording for the special-version choice. Its SelectedIndexChanged
    ''' handler above has no body.
    ''' </summary>
    Private Sub JLog20select_MouseUp(sender As Object, e As EventArgs) Handles JLog20select.MouseUp
        If language = "DE" Then helpbox.Text = "Wählen Sie hier eine Firmware-SPEZIALversion, wenn zutreffend."
        If language = "EN" Then helpbox.Text = "Select here a SPECIAL firmware version if applicable."
    End Sub
    Private Sub JLog20select_MouseHover(sender As Object, e As EventArgs) Handles JLog20select.MouseHover
        If language = "DE" Then helpbox.Text = "Wählen Sie hier eine Firmware-SPEZIALversion, wenn zutreffend."
        If language = "EN" Then helpbox.Text = "Select here a SPECIAL firmware version if applicable."
    End Sub

    ''' <summary>
    ''' Opens WebBrowser1 with close label Label97, Label105 and caption Label107 as a full-screen
    ''' overlay. Label97_Click undoes it.
    ''' </summary>
    Private Sub Label31_Click(sender As System.Object, e As System.EventArgs) Handles Label31.Click
        WebBrowser1.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        Label107.Visible = True
        ' The size is saved before the form is enlarged, because Label97_Click restores exactly
        ' these two values. Only width and height are kept, not the position.
        MeW = Me.Width
        MeH = Me.Height
        ' The height is 30 pixels short of the primary screen. The browser below is given the same
        ' size so it fills the enlarged form.
        Me.Width = Windows.Forms.Screen.PrimaryScreen.Bounds.Width
        Me.Height = Windows.Forms.Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        WebBrowser1.Size = New System.Drawing.Size(Windows.Forms.Screen.PrimaryScreen.Bounds.Width, Windows.Forms.Screen.PrimaryScreen.Bounds.Height - 30)
        ' The browser comes forward first and the labels after it, so the labels end up on top of
        ' the browser and stay clickable. Reversing the order would hide the close label.
        WebBrowser1.BringToFront()
        Label107.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()

    End Sub

    ''' <summary>
    ''' Same overlay steps as Label31_Click, but for WebBrowser4 with caption Label108.
    ''' </summary>
    Private Sub Label106_Click(sender As System.Object, e As System.EventArgs) Handles Label106.Click
        WebBrowser4.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        Label108.Visible = True
        MeW = Me.Width
        MeH = Me.Height
        Me.Width = Windows.Forms.Screen.PrimaryScreen.Bounds.Width
        Me.Height = Windows.Forms.Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        WebBrowser4.Size = New System.Drawing.Size(Windows.Forms.Screen.PrimaryScreen.Bounds.Width, Windows.Forms.Screen.PrimaryScreen.Bounds.Height - 30)
        WebBrowser4.BringToFront()
        Label108.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()

    End Sub

    ''' <summary>
    ''' Shared close for every overlay. It restores the saved size and hides all browsers and
    ''' labels, whichever one was opened, so any overlay can be closed here. Top and Left stay at 0.
    ''' </summary>
    Private Sub Label97_Click(sender As System.Object, e As System.EventArgs) Handles Label97.Click
        Me.Width = MeW
        Me.Height = MeH
        WebBrowser1.Visible = False
        WebBrowser2.Visible = False
        WebBrowser22.Visible = False
        WebBrowser3.Visible = False
        WebBrowser4.Visible = False
        WebBrowser5.Visible = False
        WebBrowser6.Visible = False
        WebBrowser7.Visible = False
        WebBrowser8.Visible = False
        Label97.Visible = False
        Label102.Visible = False
        Label107.Visible = False
        Label108.Visible = False
        Label109.Visible = False
        Label110.Visible = False
        Label111.Visible = False
        Label103.Visible = False
        Label104.Visible = False
        Label105.Visible = False
    End Sub

    ''' <summary>
    ''' Chooses the browser and caption by language. "DE" gets WebBrowser6 with Label109, and every
    ''' other value, not just "EN", gets WebBrowser7 with Label110.
    ''' </summary>
    Private Sub Label98_Click(sender As System.Object, e As System.EventArgs) Handles Label98.Click
        If language = "DE" Then
            WebBrowser6.Visible = True
            Label109.Visible = True
        Else
            WebBrowser7.Visible = True
            Label110.Visible = True
        End If
        Label97.Visible = True
        Label105.Visible = True
        ' Saves the size before maximizing, like the other openers, so Label97_Click can restore
        ' it.
        MeW = Me.Width
        MeH = Me.Height
        Me.Width = Windows.Forms.Screen.PrimaryScreen.Bounds.Width
        Me.Height = Windows.Forms.Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        ' Repeats the language test so sizing and z-order go to the same browser that was made
        ' visible above.
        If language = "DE" Then
            WebBrowser6.Size = New System.Drawing.Size(Windows.Forms.Screen.PrimaryScreen.Bounds.Width, Windows.Forms.Screen.PrimaryScreen.Bounds.Height - 30)
            WebBrowser6.BringToFront()
            Label109.BringToFront()
        Else
            WebBrowser7.Size = New System.Drawing.Size(Windows.Forms.Screen.PrimaryScreen.Bounds.Width, Windows.Forms.Screen.PrimaryScreen.Bounds.Height - 30)
            WebBrowser7.BringToFront()
            Label110.BringToFront()

        End If

        Label97.BringToFront()
        Label105.BringToFront()

    End Sub

    ''' <summary>
    ''' Shows the wiring image in WebBrowser3. The form is enlarged and the browser made visible
    ''' before any URL is picked. If no case below matches, the overlay still opens and keeps
    ''' whatever page it last loaded.
    ''' </summary>
    Private Sub Label99_Click(sender As System.Object, e As System.EventArgs) Handles Label99.Click
        MeW = Me.Width
        MeH = Me.Height
        Me.Width = Windows.Forms.Screen.PrimaryScreen.Bounds.Width
        Me.Height = Windows.Forms.Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        WebBrowser3.Size = New System.Drawing.Size(Windows.Forms.Screen.PrimaryScreen.Bounds.Width, Windows.Forms.Screen.PrimaryScreen.Bounds.Height - 30)
        WebBrowser3.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        Label104.Visible = True

        ' AC3 is checked first and overrides every JT value. In that case Label104 keeps its
        ' previous text.
        If AC3 Then
            WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload26/wiring/AC3X.png", UriKind.Absolute)
        ElseIf JT = 2 Then
            Label104.Text = "JLog2"
            If platinum = False Then
                ' pCT values not listed leave the Url unchanged. Several pairs share an image, for
                ' example 61 and 62, and also 66.
                Select Case pCT
                    Case 61, 62
                        WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/2013/01/JLog2+JETIMPXHoTTv4JR+JIVE2.jpg", UriKind.Absolute)
                    Case 71, 72
                        WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/2013/01/JLog2+JETIMPXHoTTv4JR+CC1.jpg", UriKind.Absolute)
                    Case 63
                        WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/2013/01/JLog2+SBUS2+JIVE__JSend1.jpg", UriKind.Absolute)
                    Case 73
                        WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/2013/01/JLog2+SBUS2+CC__JSend1.jpg", UriKind.Absolute)
                    Case 64
                        WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/2013/01/JLog2+HiTec+JIVE__JSend2.jpg", UriKind.Absolute)
                    Case 74
                        WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/2013/01/JLog2+HiTec+CC__JSend+JCC2.jpg", UriKind.Absolute)
                    Case 65
                        WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/2013/01/JLog2+bootloader-SBL3SPEK+SPEKTRUM+JIVE.jpg", UriKind.Absolute)
                    Case 75
                        WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/2013/01/JLog2+bootloaderSBL3SPEK+SPEKTRUM+CC.jpg", UriKind.Absolute)
                    Case 66
                        WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/2013/01/JLog2+JETIMPXHoTTv4JR+JIVE2.jpg", UriKind.Absolute)
                    Case 76
                        WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/2013/01/JLog2+JETIMPXHoTTv4JR+CC1.jpg", UriKind.Absolute)
                    Case 68
                        WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload/wiring/JLog2-JIVE-FrSky.png", UriKind.Absolute)
                    Case 78
                        WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload/wiring/JLog2-CC-FrSky.png", UriKind.Absolute)
                    Case 81
                        WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/2013/01/JLog2+JHoTTv4+C200__JSend.jpg", UriKind.Absolute)
                    Case 82
                        WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/2013/01/JLog2+SBUS2+C200__JSend.jpg", UriKind.Absolute)

                End Select
            Else
                WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload26/wiring/26-P_E-.jpg", UriKind.Absolute)
            End If
        Else
            ' Any JT other than 2 comes here. Label104 is relabelled only for 6 and 5, so other JT
            ' values keep the old caption.
            If JT = 6 Then
                Label104.Text = "JLog2.6"
            ElseIf JT = 5 Then
                Label104.Text = "JLog2.5"
            End If

            ' This branch selects on CT, not pCT. The pCT check after End If can still replace the
            ' image picked here.
            If Not platinum Then
                Select Case CT
                    Case 81
                        WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload26/wiring/26-P_E-.jpg", UriKind.Absolute)
                        ' JLog2.6 Digital programming lead-DE
                    Case 51, 52, 56
                    WebBrowser3.Url = _
                        New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload26/wiring/26-G_E-2.jpg", UriKind.Absolute)
                        ' JLog2.6 an MEZON G
                    Case 58
                        WebBrowser3.Url = _
                        New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload26/wiring/26-G_FR-.jpg", UriKind.Absolute)
                        ' JLog2.6 an FR MEZON G
                    Case 53
                        WebBrowser3.Url = _
                        New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload26/wiring/26-G_Fc-.jpg", UriKind.Absolute)
                        ' JLog2.6 an Futaba MEZON G
                    Case 54
                        WebBrowser3.Url = _
                        New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload/wiring/JLog25_BLC+T_HiTec.jpg", UriKind.Absolute)
                    Case 55
                        WebBrowser3.Url = _
                        New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload/wiring/JLog25_BLC+T_SPEKTRUM.jpg", UriKind.Absolute)
                    Case 111, 112
                        WebBrowser3.Url = _
                        New Uri("http://downloads.example/wp-content/uploads/JLog26/wiring/JLog25_JIVE_JETI-HoTT-JR-MPX.jpg", UriKind.Absolute)
                        ' JLog2.5 an JHott.... Mezon
                    Case 121, 122
                        WebBrowser3.Url = _
                        New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload26/wiring/26-CC_E-3.jpg", UriKind.Absolute)
                        ' JLog2.5 an HoTT.... P200
                    Case 41, 42
                        WebBrowser3.Url = _
                        New Uri("http://downloads.example/wp-content/uploads/JLog26/wiring/JLog25_KOSMIK_JETI-HoTT-JR-MPX.jpg", UriKind.Absolute)
                        ' JLog2.5 an HoTT.... Kosmik
                    Case 113
                        WebBrowser3.Url = _
                        New Uri("http://downloads.example/wp-content/uploads/JLog26/wiring/JLog25_JIVE_S.BUS2.jpg", UriKind.Absolute)
                        ' JLog2.5 an S.Bus2.... Mezon
                    Case 123
                        WebBrowser3.Url = _
                        New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload26/wiring/26-CC_Fc-3.jpg", UriKind.Absolute)
                        ' JLog2.5 an S.Bus2.... P200
                    Case 43
                        WebBrowser3.Url = _
                        New Uri("http://downloads.example/wp-content/uploads/JLog26/wiring/JLog25_KOSMIK_S.BUS2.jpg", UriKind.Absolute)
                        ' JLog2.5 an S.Bus2.... Kosmik
                    Case 114
                        WebBrowser3.Url = _
                        New Uri("http://downloads.example/wp-content/uploads/JLog26/wiring/JLog25_JIVE_HiTec.jpg", UriKind.Absolute)
                        ' JLog2.5 an HiTec.... Mezon
                    Case 124
                        WebBrowser3.Url = _
                        New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload26/wiring/26-CC_H-3.jpg", UriKind.Absolute)
                        ' JLog2.5 an HiTec.... P200
                    Case 44
                        WebBrowser3.Url = _
                        New Uri("http://downloads.example/wp-content/uploads/JLog26/wiring/JLog25_KOSMIK_HiTec.jpg", UriKind.Absolute)
                        ' JLog2.5 an Hitec.... Kosmik
                    Case 115
                        WebBrowser3.Url = _
                        New Uri("http://downloads.example/wp-content/uploads/JLog26/wiring/JLog25_JIVE_SPEKTRUM.jpg", UriKind.Absolute)
                        ' JLog2.5 an SPEKTRUM.... Mezon
                    Case 125
                        WebBrowser3.Url = _
                        New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload26/wiring/26-CC_S-3.jpg", UriKind.Absolute)
                        ' JLog2.5 an SPEKTRUM.... P200
                    Case 45
                        WebBrowser3.Url = _
                        New Uri("http://downloads.example/wp-content/uploads/JLog26/wiring/JLog25_KOSMIK_SPEKTRUM.jpg", UriKind.Absolute)
                        ' JLog2.5 an SPEKTRUM.... Kosmik
                    Case 116
                        WebBrowser3.Url = _
                        New Uri("http://downloads.example/wp-content/uploads/JLog26/wiring/JLog25_JIVE_JETI-HoTT-JR-MPX.jpg", UriKind.Absolute)
                    Case 118
                        WebBrowser3.Url = _
                        New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload26/wiring/26-J_FR-.jpg", UriKind.Absolute)
                        ' JLog2.5 an MEZON G FR
                    Case 126
                        WebBrowser3.Url = _
                        New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload26/wiring/26-CC_E-3.jpg", UriKind.Absolute)
                        ' JLog2.5 an MEZON P200
                    Case 128
                        WebBrowser3.Url = _
                        New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload26/wiring/26-CC_FR-3.jpg", UriKind.Absolute)
                        ' JLog2.5 an MEZON N FR
                    Case 46
                        WebBrowser3.Url = _
                        New Uri("http://downloads.example/wp-content/uploads/JLog26/wiring/JLog25_KOSMIK_JETI-HoTT-JR-MPX.jpg", UriKind.Absolute)
                    Case 48
                        WebBrowser3.Url = _
                        New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload26/wiring/26-K_FR-.jpg", UriKind.Absolute)
                End Select
            Else
                WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload26/wiring/26-P_E-.jpg", UriKind.Absolute)
            End If
        End If
        ' Runs after the choice above and overrides it. For JT 5 or 6, without platinum or AC3,
        ' any pCT in the listed pairs 21–28 and 31–38 replaces the CT-based image. For example,
        ' JT=5, CT=54, pCT=31 first loads the case-54 image, then this Select swaps it for the
        ' case 21/31 image. Other pCT values keep the earlier choice.
        If platinum = False And AC3 = False Then
            If JT = 5 Or JT = 6 Then
                Select Case pCT
                    Case 21, 31 ' JETI
                        WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/JLog26/wiring/MEZON-JETI.jpg", UriKind.Absolute)
                    Case 22, 32 ' HoTT
                        WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/JLog26/wiring/MEZON-HOTT.jpg", UriKind.Absolute)
                    Case 23, 33 'Futaba
                        WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/JLog26/wiring/MEZON-FUTABA.jpg", UriKind.Absolute)
                    Case 24, 34 ' Hitec
                        WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/JLog26/wiring/MEZON-HITEC.jpg", UriKind.Absolute)
                    Case 25, 35 ' Spektrum
                        WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/JLog26/wiring/MEZON-SPEKTRUM.jpg", UriKind.Absolute)
                    Case 26, 36 ' JR
                        WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/JLog26/wiring/MEZON-JR-MPX.jpg", UriKind.Absolute)
                    Case 28, 38 ' FRSKY
                        WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/JLog26/wiring/MEZON-FRSKY.jpg", UriKind.Absolute)
                End Select
            End If
        End If
        ' Browser first, then the labels, so the caption and close labels sit above the image.
        WebBrowser3.BringToFront()
        Label104.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()
    End Sub

    ''' <summary>
    ''' Second wiring view in WebBrowser3. Unlike Label99_Click, it decides the URL before touching
    ''' the window. Unsupported combinations beep and return with the form size and overlays
    ''' unchanged.
    ''' </summary>
    Private Sub Label115_Click(sender As System.Object, e As System.EventArgs) Handles Label115.Click
        ' The caption is set before pCT is checked. For JT 2 the caption is also written before a
        ' possible beep, so Label104 text can change even though no overlay opens.
        If JT = 6 Then
            Label104.Text = "JLog2.6"
        ElseIf JT = 5 Then
            Label104.Text = "JLog2.5"
        End If
        If JT = 5 Or JT = 6 Then
            ' These fourteen pCT values share one image pair, chosen by platinum. Anything else
            ' falls to the checks below, so JT 5 or 6 always ends with some URL and never beeps.
            If pCT = 51 Or pCT = 52 Or pCT = 53 Or pCT = 54 Or pCT = 55 Or pCT = 56 Or pCT = 58 Or _
                pCT = 161 Or pCT = 162 Or pCT = 163 Or pCT = 164 Or pCT = 165 Or pCT = 166 Or pCT = 168 Then
                If platinum = False Then
                    WebBrowser3.Url = _
                    New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload26/wiring/26-G_E-3.jpg", UriKind.Absolute)
                    ' JLog2.6 an MEZON G
                Else
                    WebBrowser3.Url = _
                    New Uri("http://downloads.example/wp-content/uploads/JLog26/wiring/JLog26.png", UriKind.Absolute)
                    ' JLog2.6 an MEZON G (Schalterversion)
                End If
            Else
                ' 125 is tested before the range, but it lies outside 21–39 anyway. The range
                ' catches, for example, pCT=31 and sends it to the general image. Every remaining
                ' value, such as 121, gets the default image.
                If pCT = 125 Then
                    WebBrowser3.Url = _
                    New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload26/wiring/26-CC_S-4.jpg", UriKind.Absolute)
                ElseIf pCT > 20 And pCT < 40 Then
                    WebBrowser3.Url = _
                    New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload26/wiring/MEZON.png", UriKind.Absolute)
                Else
                    WebBrowser3.Url = _
                    New Uri("http://downloads.example/wp-content/uploads/JLog26/wiring/JLog26.png", UriKind.Absolute)
                    ' JLog2.6 an MEZON ,mit Option: Schalterprogrammierbar (Ohne Applied Power und AC3)
                End If
            End If
        ElseIf JT = 2 Then
            Label104.Text = "JLog2"
            ' For JT 2 only eleven pCT values have an image. The order matters little because the
            ' tests are disjoint.
            If pCT = 61 Or pCT = 62 Or pCT = 66 Or pCT = 68 Then
                WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/2011/07/C2-22.jpg", UriKind.Absolute)
            ElseIf pCT = 73 Then
                WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload/wiring/4.0.0CC_Fc-N-2.jpg", UriKind.Absolute)
                ' JLog2 an P200_Fc-N
            ElseIf pCT = 74 Then
                WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload/wiring/4.0.0CC_H-N-2.jpg", UriKind.Absolute)
                ' JLog2 an P200_HiTec-N
            ElseIf pCT = 75 Then
                WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload/wiring/4.0.0CC_S-N-2.jpg", UriKind.Absolute)
                ' JLog2 an P200_Spektrum-N
            ElseIf pCT = 63 Then
                WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload/wiring/4.0.0J_Fc-N-2.jpg", UriKind.Absolute)
            ElseIf pCT = 81 Or pCT = 82 Then
                WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload/wiring/4.0.0CS_H4-N-2.jpg", UriKind.Absolute)
            ElseIf pCT = 65 Then
                WebBrowser3.Url = New Uri("http://downloads.example/wp-content/uploads/JLog_autodownload/wiring/4.0.0J_S-N-2.jpg", UriKind.Absolute)
            ElseIf Not pCT = 61 And Not pCT = 62 And Not pCT = 66 And Not pCT = 68 And Not pCT = 73 And Not pCT = 74 And Not pCT = 75 And Not pCT = 63 And Not pCT = 81 And Not pCT = 82 And Not pCT = 65 Then
                ' Exiting here skips the resize, so MeW and MeH keep their last saved values.
                Beep()
                Exit Sub
            End If
        Else
            ' Any JT other than 2, 5 or 6 has no image. The beep is the only feedback.
            Beep()
            Exit Sub
        End If
        ' The size is saved only once a URL is known, then the same maximize and z-order steps
        ' follow as in the other openers, so Label97_Click can close this view too.
        MeW = Me.Width
        MeH = Me.Height
        Me.Width = Windows.Forms.Screen.PrimaryScreen.Bounds.Width
        Me.Height = Windows.Forms.Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        WebBrowser3.Size = New System.Drawing.Size(Windows.Forms.Screen.PrimaryScreen.Bounds.Width, Windows.Forms.Screen.PrimaryScreen.Bounds.Height - 30)
        WebBrowser3.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        Label104.Visible = True
        WebBrowser3.BringToFront()
        Label104.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()
    End Sub

End Class
